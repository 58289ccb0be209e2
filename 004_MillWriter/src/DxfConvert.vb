' Converts a DWG/DXF drawing with two external tools and adds the result to the project as one
' shape. Run creates three temporary files, starts Dtog.exe through the command shell with its
' console text redirected into one of them, and enables a 500 ms timer. HoldOn polls on each tick
' and forwards the latest output line; once Dtog has exited, it runs Rayconv.exe on Dtog's output
' in the same tick. GetObj then parses Rayconv's lines into a Carattere, and CreateCar centres it,
' applies the project's mirroring and pastes it. Kill stops the timer, ends the processes and
' deletes the files; progress goes out through the three events.
#Region "Imports"
Imports System.Threading
Imports System.Text
Imports System.Diagnostics
Imports System.IO
Imports System.Drawing
Imports System.Globalization.CultureInfo
Imports SolvaRo
Imports System
#End Region

Public Class DxfConvert
    ''' <summary>
    ''' Raised with -1 from every failure path and with 0 at the end of the tick that completes the
    ''' pipeline.
    ''' </summary>
    Event ExitCode(ByVal Result As Int32)
    Event DtogOutPut(ByVal Result As String)
    Event CurrentState(ByVal Msg As String, ByVal PercentCompleted As Int32)

#Region "Variables and Declarations"

    ''' <summary>
    ''' Every message is read from this list by fixed index, from 1 to 11, so it must hold at least
    ''' twelve entries.
    ''' </summary>
    Private Language As ListBox
    Private Project As Project
    ''' <summary>
    ''' Runs the command shell, which in turn launches Dtog.exe; Kill depends on this and finds the
    ''' real converter by its process name.
    ''' </summary>
    Private DtoG As New Process
    Private RayConv As New Process
    ''' <summary>
    ''' Temp1 receives Dtog's output and is Rayconv's input, Temp2 receives Rayconv's output for
    ''' GetObj, and Temp3 captures Dtog's console text through the shell redirection.
    ''' </summary>
    Private Temp1 As String
    Private Temp2 As String
    Private Temp3 As String
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, which lets HoldOn set
    ''' Project.Draw.Cursor and show message boxes directly.
    ''' </summary>
    Private Timer As New System.Windows.Forms.Timer

    Private ERROR_FILE_NOT_FOUND As Int32 = 2
    Private ERROR_ACCESS_DENIED As Int32 = 5

#End Region


#Region "Private Methods"
    ''' <summary>
    ''' Returns the last line that is followed by a line break. For example, "a" &amp; vbCrLf &amp;
    ''' "bc" &amp; vbCrLf has length 7; the reverse search from index 5 finds the break at 2, and
    ''' Mid from 4 for 7-2-3=2 characters gives "bc". A string of two characters or fewer, or one
    ''' with no break before its last line, gives "".
    ''' </summary>
    Private Function GetLastLine(ByVal Str As String) As String

        Dim _Len As Integer = Len(Str)
        If _Len > 2 Then
            Dim index As Integer = (_Len - 2)
            ' Starting at _Len - 2 keeps the trailing CRLF out of the search, so the match is the
            ' break before the last line.
            Dim Position As Integer = InStrRev(Str, vbCrLf, index)
            If Position = 0 Then
                Return ""
            Else
                Return Mid(Str, Position + 2, _Len - Position - 3)
            End If
        Else
            Return ""
        End If

    End Function

    'Metodo attivato dall'evento tick del timer
    Private Sub HoldOn(ByVal Sender As System.Object, _
         ByVal e As System.EventArgs)
        ' While Dtog runs, each tick reports progress and returns. The first tick after Dtog exits
        ' runs the whole rest of the pipeline.
        Try

            'Legge lo standard output di Dtog.exe
            If DtoG.HasExited = False Then
                ' FileShare.ReadWrite lets this read succeed while the shell still holds Temp3
                ' open for writing.
                Dim stream As Stream = File.Open(Temp3, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Dim reader As New StreamReader(stream)
                Dim Risultato As String = reader.ReadToEnd
                reader.Close()

                ' Only the final complete line is sent, so listeners see Dtog's latest status
                ' rather than the whole log.
                RaiseEvent DtogOutPut(GetLastLine(Risultato))
                Exit Sub
            End If

            'Se DtoG ha generato un errore allora stop
            If DtoG.ExitCode <> 0 Then
                ' The timer is stopped before the message box, because the box's message loop
                ' would otherwise keep delivering ticks into this handler.
                Timer.Stop()
                MsgBox(Language.Items(1))
                RaiseEvent CurrentState(Language.Items(2), 0)
                RaiseEvent ExitCode(-1)
                DtoG.Close()
                Project.Draw.Cursor = Cursors.Cross
                Exit Sub
            End If

            'Dtog.exe ok
            Timer.Stop()
            ' Closing releases the process, so the timer must already be stopped; a later tick
            ' calling HasExited on it would end in the Catch.
            DtoG.Close()
            RaiseEvent CurrentState(Language.Items(3), 15)
            RaiseEvent DtogOutPut(Language.Items(4))

            Dim oFileInfo As New System.IO.FileInfo(Temp1)

            'Se il file di output da Dtog non contiene nessuna informazione allora stop
            If oFileInfo.Length <= 8 Then
                RaiseEvent CurrentState(Language.Items(5), 0)
                RaiseEvent ExitCode(-1)
                If File.Exists(Temp1) Then File.Delete(Temp1)
                Project.Draw.Cursor = Cursors.Cross
                Timer.Enabled = False
                Exit Sub
            End If

            'Lancia Rayconv.exe
            RayConv.Start()
            ' This loop waits inside the current tick until Rayconv exits, and its exit code is
            ' checked only afterwards.
            Do
            Loop Until RayConv.HasExited

            RaiseEvent CurrentState(Language.Items(6), 33)

            'Se rayconv ha generato un errore allora stop
            If RayConv.ExitCode <> 0 Then
                MsgBox(Language.Items(7))
                RaiseEvent CurrentState(Language.Items(2), 0)
                RaiseEvent ExitCode(-1)
                RayConv.Close()
                Project.Draw.Cursor = Cursors.Cross
                Exit Sub
            End If

            RayConv.Close()
            ' CreateCar reads Temp2 here, so it has to run before the temporary files are deleted
            ' below.
            CreateCar(Temp2)

            'Cancella i files temporanei
            If File.Exists(Temp1) Then File.Delete(Temp1)
            If File.Exists(Temp2) Then File.Delete(Temp2)
            If File.Exists(Temp3) Then File.Delete(Temp3)

            Project.Draw.Cursor = Cursors.Cross
            RaiseEvent ExitCode(0)
            Timer.Enabled = False

        Catch ex As Exception
            ' Any exception in a tick ends the run with the generic message, code -1 and the timer
            ' disabled.
            RaiseEvent CurrentState(Language.Items(8), 0)
            RaiseEvent ExitCode(-1)
            Project.Draw.Cursor = Cursors.Cross
            Timer.Enabled = False
            MsgBox(ex.Message)
        End Try

    End Sub
#End Region

#Region "Public Methods"
    'Se l'utente annulla la conversione DWG/DXF allora killa tutti i processi e cancella i files temporanei
    Public Sub Kill()
        ' A conversion still running must not be polled on: its killed shell would read as a failure.
        Timer.Stop()
        Project.Draw.Cursor = Cursors.Cross
        Try
            ' Killing the shell held in DtoG does not end the Dtog.exe it started, so the
            ' converter is searched for by name among all processes.
            Dim ProcessList As Process() = Process.GetProcesses
            Dim i As Int32
            For i = 0 To ProcessList.GetUpperBound(0)
                If ProcessList(i).ProcessName.ToUpper = "DTOG" Then
                    ProcessList(i).Kill()
                End If
            Next i

            If DtoG.HasExited = False Then DtoG.Kill()
            If RayConv.HasExited = False Then RayConv.Kill()
        Catch ex As Exception
            ' HasExited throws for a process never started (Rayconv) or already closed (Dtog).
        End Try
        Try
            If File.Exists(Temp1) Then File.Delete(Temp1)
            If File.Exists(Temp2) Then File.Delete(Temp2)
            If File.Exists(Temp3) Then File.Delete(Temp3)

        Catch ex As Exception

        End Try

    End Sub

    'Conversione del file DWG/DXF in file car e lo aggiunge a Project
    Public Sub Run(ByVal Filename As String, _
                   Optional ByVal Parameters As String = "", _
                   Optional ByVal WorkingDirectory As String = "", _
                   Optional ByVal ShortestPath As Boolean = False)

        ' The 1024-character capacity matches the buffer size passed to GetShortPathName.
        Dim shortPath As New StringBuilder(1024)
        Dim Result As Int32
        Project.Draw.Cursor = Cursors.WaitCursor
        ' The short form of the input path is what goes on Dtog's command line.
        Result = Interop.GetShortPathName(Filename, shortPath, 1024)
        Dim ShortFileName As String
        ShortFileName = shortPath.ToString()

        'Crea 3 files temporanei per la conversione
        Temp1 = System.IO.Path.GetTempFileName()
        Temp2 = System.IO.Path.GetTempFileName()
        Temp3 = System.IO.Path.GetTempFileName()

        Try
            ' Values below Win32NT are Win32S and Win32Windows.
            If System.Environment.OSVersion.Platform >= PlatformID.Win32NT Then
                'Use "Cmd.exe" if running Windows 2000 or higher
                DtoG.StartInfo.FileName = "Cmd.exe"

            Else
                'Use "Command.com" if running Windows 95, 98 or ME
                DtoG.StartInfo.FileName = "Command.com"
            End If
            If ShortestPath Then
                ' Going through the shell is what makes the > redirection into Temp3 possible. The
                ' two branches differ only in the 1 or 0 that ShortestPath selects.
                DtoG.StartInfo.Arguments = "/C " & "Dtog.exe """ & ShortFileName & """ """ & Temp1 & """ DTOG-LICENSE-KEY 1 " & " >""" & Temp3 & """"
            Else
                DtoG.StartInfo.Arguments = "/C " & "Dtog.exe """ & ShortFileName & """ """ & Temp1 & """ DTOG-LICENSE-KEY 0 " & " >""" & Temp3 & """"
            End If

            DtoG.StartInfo.WorkingDirectory = WorkingDirectory
            DtoG.StartInfo.CreateNoWindow = True
            DtoG.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            DtoG.StartInfo.UseShellExecute = False
            DtoG.StartInfo.RedirectStandardOutput = True

            RayConv.StartInfo.FileName = "Rayconv.exe"
            ' Rayconv reads Temp1 and writes Temp2, always with a trailing argument of 1.
            RayConv.StartInfo.Arguments = """" & Temp1 & """ """ & Temp2 & """ 1"
            RayConv.StartInfo.WorkingDirectory = WorkingDirectory
            DtoG.StartInfo.CreateNoWindow = True
            RayConv.StartInfo.WindowStyle = ProcessWindowStyle.Hidden

            RaiseEvent CurrentState(Language.Items(9), 10)

            ' Run returns right after starting the shell, and HoldOn continues the conversion from
            ' the timer ticks.
            DtoG.Start()
            Timer.Enabled = True
            Timer.Start()


        Catch ex As Exception
            RaiseEvent CurrentState(Language.Items(8), 0)
            RaiseEvent ExitCode(-1)
            Project.Draw.Cursor = Cursors.Cross
            Timer.Enabled = False
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub CreateCar(ByVal SourceFile As String)
        ' GetObj returns Nothing after reporting its own error, and in that case nothing is
        ' pasted.
        Dim MioCar As Carattere = GetObj(SourceFile)
        If MioCar Is Nothing Then Exit Sub

        Dim ShapeWidth, Height As Single
        Dim OffsetX, OffsetY As Object
        Dim strObj As Stringa
        With MioCar.GetLimits()
            ShapeWidth = Math.Abs(.SecondaryMax - .SecondaryMin)
            Height = Math.Abs(.PrimaryMax - .PrimaryMin)
            ' With SecondaryMin 10 and SecondaryMax 30, the width is 20 and OffsetX is -(10 + 10)
            ' = -20, which moves the shape's centre to 0. The Y values follow the same rule using
            ' the Primary limits.
            OffsetX = -(.SecondaryMin + ((.SecondaryMax - .SecondaryMin) / 2))
            OffsetY = -(.PrimaryMin + ((.PrimaryMax - .PrimaryMin) / 2))
        End With
        With MioCar
            .Width = ShapeWidth
            .Height = Height
            ' ReSetBounds receives half of each extent, matching a shape now centred on the
            ' origin.
            .ReSetBounds(ShapeWidth / 2, Height / 2)
            .ShiftRelX(OffsetX)
            .ShiftRelY(OffsetY)
            ' Every converted shape gets the first tool in the project's table and the same fixed
            ' font name, row and key code.
            .Tool = Project.ToolTable.Tol(0)
            .FontName = "Noname"
            .Row = 0
            .KeyCode = 0
        End With

        ' Mirroring is applied after centring, according to the project's inversion settings.
        If Project.InvertX Then MioCar.MirrorX()
        If Project.InvertY Then MioCar.MirrorY()
        MioCar.UpdatePath()
        strObj = New Stringa(StringType.Path)
        strObj.AddCar(MioCar)

        RaiseEvent CurrentState(Language.Items(10), 100)

        ' The shape goes into the project through its Copy and Paste, wrapped as a single
        ' path-type Stringa.
        Project.Copy(strObj)
        Project.Paste(True)
    End Sub

    Private Function GetObj(ByVal SourceFile As String) As Carattere
        ' Each line is stripped of spaces and split on commas. The first field picks the token
        ' type, and the next three are formatted and passed as its coordinates, with NaN as the
        ' last argument.
        Dim file As StreamReader = New StreamReader(SourceFile)
        Dim nuovo As New Token
        Dim objCaratt As New Carattere(0, 0)
        Dim numFmt As New Format(" {0,9:0.000} ", "")
        Dim istruct() As String
        Dim lin As String

        RaiseEvent CurrentState(Language.Items(11), 66)

        Try
            While (file.Peek <> -1)
                lin = file.ReadLine()
                ' Because '#' becomes a line break, a '#' at either end of the line is removed by
                ' the Trim that follows.
                lin = lin.Replace("#", System.Environment.NewLine)
                lin = lin.Trim
                lin = lin.Replace(" ", "")
                istruct = Split(lin, ",", , CompareMethod.Text)
                ' Lines whose first field matches no case are skipped. A matching line with fewer
                ' than four fields throws, and the Catch then aborts the whole parse.
                Select Case istruct(0)
                    ' Rayconv's G100 is stored as a G0 rapid move.
                    Case "G100" 'move
                        Call nuovo.SetT(SolvaRo.Token.Type.G0, numFmt.Format(istruct(1)), numFmt.Format(istruct(2)), numFmt.Format(istruct(3)), Single.NaN)
                        ' The same Token instance is refilled by SetT for every line before it is
                        ' added.
                        objCaratt.AddToken(nuovo)
                    Case "G1"
                        Call nuovo.SetT(SolvaRo.Token.Type.G1, numFmt.Format(istruct(1)), numFmt.Format(istruct(2)), numFmt.Format(istruct(3)), Single.NaN)
                        objCaratt.AddToken(nuovo)
                    Case "G2" 'arc
                        Call nuovo.SetT(SolvaRo.Token.Type.G2, numFmt.Format(istruct(1)), numFmt.Format(istruct(2)), numFmt.Format(istruct(3)), Single.NaN)
                        objCaratt.AddToken(nuovo)
                    Case "G3"
                        Call nuovo.SetT(SolvaRo.Token.Type.G3, numFmt.Format(istruct(1)), numFmt.Format(istruct(2)), numFmt.Format(istruct(3)), Single.NaN)
                        objCaratt.AddToken(nuovo)
                End Select
            End While

            file.Close()
            Return objCaratt
        Catch ex As Exception
            file.Close()
            RaiseEvent CurrentState(Language.Items(8), 0)
            RaiseEvent ExitCode(-1)
            Project.Draw.Cursor = Cursors.Cross
            MsgBox(ex.Message)
            ' Exit Function returns Nothing, which CreateCar checks for.
            Exit Function
        End Try

    End Function
#End Region

    Public Sub New(ByVal Project As SolvaRo.Project, _
                   ByVal Language As ListBox)
        Me.Project = Project

        ' The timer ticks every 500 ms once Run enables it, and HoldOn is its only handler.
        Timer.Interval = 500
        Timer.Enabled = False
        Me.Language = Language
        AddHandler Timer.Tick, AddressOf HoldOn
    End Sub

End Class
