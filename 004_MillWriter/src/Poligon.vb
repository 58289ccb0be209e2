''' <summary>
''' Runs two external programs in turn and brings their output into the project as one user-defined
''' character. Run starts Transmit.exe and a 500 ms timer. On each tick HoldOn checks whether
''' Transmit has exited, then runs Rayconv.exe, which is given Poligon.txt from the application
''' folder and the temporary file named by Temp1. CreateCar has GetObj parse that temporary file,
''' centres the shape and pastes it into the project. Each failure path and the success path put
''' back the cross cursor that Run replaced with the wait cursor.
''' </summary>
Public Class Poligon
    Dim Project As SolvaRo.Project
    Dim Transmit As New Process
    Dim RayConv As New Process
    Dim Temp1 As String
    Dim Timer As New System.Windows.Forms.Timer
    Private ERROR_FILE_NOT_FOUND As Integer = 2
    Private ERROR_ACCESS_DENIED As Integer = 5
    ''' <summary>
    ''' Does nothing until Transmit has exited, so Transmit is polled rather than waited on. A
    ''' nonzero Transmit exit code ends the run without any message and deletes the temporary file.
    ''' </summary>
    Private Sub HoldOn(ByVal Sender As Object, ByVal e As EventArgs)
        Try
            If Transmit.HasExited = False Then
                Return
            End If
            If Transmit.ExitCode <> 0 Then
                Timer.Stop()
                Transmit.Close()
                If System.IO.File.Exists(Temp1) = True Then System.IO.File.Delete(Temp1)
                Project.Draw.Cursor = Cursors.Cross
                Return
            End If
            ' The timer is stopped before Rayconv starts, so no further tick enters this handler
            ' while the loop below spins until Rayconv exits.
            Timer.Stop()
            Transmit.Close()
            RayConv.Start()
            Do Until RayConv.HasExited
            Loop
            If RayConv.ExitCode <> 0 Then
                MsgBox("Raiconv Error")
                RayConv.Close()
                If System.IO.File.Exists(Temp1) = True Then System.IO.File.Delete(Temp1)
                Project.Draw.Cursor = Cursors.Cross
                Return
            End If
            RayConv.Close()
            ' Only a zero exit code from both programs reaches this point. Afterwards the
            ' temporary output and Poligon.txt are both deleted, so neither file is left behind.
            CreateCar(Temp1)
            If System.IO.File.Exists(Temp1) = True Then
                System.IO.File.Delete(Temp1)
            End If
            If System.IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Poligon.txt") = True Then
                System.IO.File.Delete(AppDomain.CurrentDomain.BaseDirectory & "Poligon.txt")
            End If
            Project.Draw.Cursor = Cursors.Cross
            Timer.Enabled = False
        Catch ex As Exception
            Project.Draw.Cursor = Cursors.Cross
            Timer.Enabled = False
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only prepares and starts the work, and the result arrives later through HoldOn. Rayconv gets
    ''' three arguments: the quoted Poligon.txt path, the quoted temporary path, and 1. Transmit
    ''' gets no arguments.
    ''' </summary>
    Public Sub Run(Optional ByVal WorkingDirectory As String = "")
        Dim AppPar As String = """" + AppDomain.CurrentDomain.BaseDirectory + "Poligon.txt" + """"
        Project.Draw.Cursor = Cursors.WaitCursor
        ' GetTempFileName creates an empty file and returns its path, which HoldOn and GetObj
        ' later use through Temp1.
        Temp1 = IO.Path.GetTempFileName
        Try
            ' Select the application and start arguments.
            Transmit.StartInfo.FileName = "Transmit.exe"
            Transmit.StartInfo.WorkingDirectory = WorkingDirectory
            Transmit.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            RayConv.StartInfo.FileName = "Rayconv.exe"
            RayConv.StartInfo.Arguments = AppPar + " """ + Temp1 + """ 1"
            RayConv.StartInfo.WorkingDirectory = WorkingDirectory
            RayConv.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Transmit.Start()
            Timer.Enabled = True
            Timer.Start()
        Catch ex As Exception
            Project.Draw.Cursor = Cursors.Cross
            Timer.Enabled = False
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Leaves the project unchanged when GetObj returns Nothing.
    ''' </summary>
    Private Sub CreateCar(ByVal SourceFile As String)
        Dim Obj As SolvaRo.Carattere = GetObj(SourceFile)
        If Obj Is Nothing Then Return
        Dim ShapeHeight As Single
        Dim L As SolvaRo.Limits = Obj.GetLimits
        Dim ShapeWidth As Single
        Dim OffsetX, OffsetY
        Dim WorkObject As SolvaRo.Stringa

        ' Width comes from the secondary axis and height from the primary axis, and Abs keeps both
        ' non-negative.
        ShapeWidth = Math.Abs(L.SecondaryMax - L.SecondaryMin)
        ShapeHeight = Math.Abs(L.PrimaryMax - L.PrimaryMin)
        ' The shift moves the box centre to the origin. For example, SecondaryMin 2 and
        ' SecondaryMax 10 give OffsetX = -6, so the outline then spans -4 to 4.
        OffsetX = -(L.SecondaryMin + ((L.SecondaryMax - L.SecondaryMin) / 2))
        OffsetY = -(L.PrimaryMin + ((L.PrimaryMax - L.PrimaryMin) / 2))
        Obj.Width = ShapeWidth
        Obj.Height = ShapeHeight
        Obj.ReSetBounds(ShapeWidth / 2, ShapeHeight / 2)
        Obj.ShiftRelX(OffsetX)
        Obj.ShiftRelY(OffsetY)
        Obj.Tool = Project.ToolTable.Tol(0)
        Obj.FontName = "Noname"
        Obj.Row = 0
        Obj.KeyCode = SolvaRo.Carattere.KeyCodes.UserDefined
        ' Mirroring follows the project's invert flags and comes after the shifts, so it acts on
        ' the centred outline.
        If Project.InvertX = True Then Obj.MirrorX()
        If Project.InvertY = True Then Obj.MirrorY()
        Obj.UpdatePath()
        WorkObject = New SolvaRo.Stringa(SolvaRo.StringType.CarType)
        WorkObject.AddCar(Obj)
        ' The character reaches the project only through Copy followed by Paste(True).
        Project.Copy(WorkObject)
        Project.Paste(True)
    End Sub
    ''' <summary>
    ''' If any read or parse step throws, this shows the message, restores the cursor and returns
    ''' Nothing.
    ''' </summary>
    Private Function GetObj(ByVal SourceFile As String) As SolvaRo.Carattere
        Dim SR As New System.IO.StreamReader(SourceFile)
        Dim T As New SolvaRo.Token
        Dim C As New SolvaRo.Carattere(0, 0)
        Dim NumFmt As New SolvaRo.Format(" {0,9:0.000} ", "")
        Dim S As String
        Dim Fields() As String
        Try
            Do Until SR.Peek = -1
                S = SR.ReadLine
                S = S.Replace("#", vbCrLf)
                S = S.Trim
                ' After trimming, every space is removed, so "G1, 1, 2, 3" splits into G1, 1, 2
                ' and 3.
                S = S.Replace(" ", "")
                Fields = Strings.Split(S, ",", -1, CompareMethod.Text)
                ' Only G100, G1, G2 and G3 lines become tokens, and G100 maps to a G0 token. Other
                ' lines are ignored. A matching line with fewer than four fields throws, which
                ' ends the whole parse through the Catch.
                Select Case Fields(0)
                    Case "G100"
                        T.SetT(SolvaRo.Token.Type.G0, NumFmt.Format(Fields(1)), NumFmt.Format(Fields(2)), NumFmt.Format(Fields(3)), Single.NaN)
                        C.AddToken(T)
                    Case "G1"
                        T.SetT(SolvaRo.Token.Type.G1, NumFmt.Format(Fields(1)), NumFmt.Format(Fields(2)), NumFmt.Format(Fields(3)), Single.NaN)
                        C.AddToken(T)
                    Case "G2"
                        T.SetT(SolvaRo.Token.Type.G2, NumFmt.Format(Fields(1)), NumFmt.Format(Fields(2)), NumFmt.Format(Fields(3)), Single.NaN)
                        C.AddToken(T)
                    Case "G3"
                        T.SetT(SolvaRo.Token.Type.G3, NumFmt.Format(Fields(1)), NumFmt.Format(Fields(2)), NumFmt.Format(Fields(3)), Single.NaN)
                        C.AddToken(T)
                End Select
            Loop

            SR.Close()
            Return C
        Catch ex As Exception
            SR.Close()
            Project.Draw.Cursor = Cursors.Cross
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    Public Sub New(ByVal Project As SolvaRo.Project)
        Me.Project = Project
        ' The timer is created disabled, and only Run switches it on.
        Timer.Interval = 500
        Timer.Enabled = False
        AddHandler Timer.Tick, AddressOf HoldOn
    End Sub
End Class
