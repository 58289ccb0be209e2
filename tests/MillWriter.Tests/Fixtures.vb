''' <summary>
''' A project as MainForm sets it up (a form, the drawing PictureBox, tool 0 active), and items to
''' put in it. Call from UI.Run.
''' </summary>
Public Module Fixtures
    Public Function NewProject() As Project
        Dim F As New Form With {.ClientSize = New Size(400, 300), .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
        Dim Draw As New PictureBox With {.Dock = DockStyle.Fill}
        F.Controls.Add(Draw)
        F.Show()
        Dim P As New Project(F, Draw, New State(10), False, 1)
        P.ToolTable.AddTool(New Tool(0.1, "T0101", 0, 1, 8000, Color.Green, "Default Tool", 0, True, 0.02))
        P.ToolTable.AddTool(New Tool(1, "T0202", -2, 3, 6000, Color.Red, "Second", 1, True, 0.05))
        For Each T As Tool In P.ToolTable.Tol
            T.PrimaryStartPos = 100 : T.SecondaryStartPos = 100 : T.SlaveStartPos = 100
        Next
        Return P
    End Function

    ''' <summary>A square of side Size centred on (X, Y): a rapid to a corner, then four feed lines.</summary>
    Public Function Square(ByVal P As Project, ByVal X As Single, ByVal Y As Single, Optional ByVal Size As Single = 10, Optional ByVal ToolId As Integer = 0) As Carattere
        Dim C As New Carattere(Size, Size)
        Dim H As Single = Size / 2
        C.AddToken(New Token(0, -H, -H, 0))
        C.AddToken(New Token(1, -H, H, 0))
        C.AddToken(New Token(1, H, H, 0))
        C.AddToken(New Token(1, H, -H, 0))
        C.AddToken(New Token(1, -H, -H, 0))
        C.ShiftX(X)
        C.ShiftY(Y)
        C.Tool = P.ToolTable.Tol(ToolId)
        C.UpdatePath()
        Return C
    End Function

    ''' <summary>Adds one string holding these items (the items themselves, not clones).</summary>
    Public Function AddString(ByVal P As Project, ByVal ParamArray Items() As Carattere) As Stringa
        Dim S As New Stringa(StringType.HORIZONTAL_GCODE)
        S.Car.AddRange(Items)
        P.Stringhe.Add(S)
        Return S
    End Function

    Public Function TempFile(ByVal Extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & Extension)
    End Function

    ''' <summary>The origins of every item, string by string.</summary>
    Public Function Origins(ByVal P As Project) As List(Of PointF)
        Return (From S As Stringa In P.Stringhe From C As Carattere In S.Car Select C.GetOrigin).ToList
    End Function
    ''' <summary>The client pixel of Draw where a drawing point is painted at the project's view.</summary>
    Public Function PixelOf(ByVal P As Project, ByVal X As Single, ByVal Y As Single) As Point
        Dim S As Double = P.GraphicScale / ScreenScale.MmPerPixel
        Return New Point(CInt(P.Draw.ClientSize.Width / 2 + X * S), CInt(P.Draw.ClientSize.Height / 2 - Y * S))
    End Function

    Public Sub ClickAt(ByVal P As Project, ByVal X As Single, ByVal Y As Single)
        UI.Mouse(P.Draw, "MouseDown", PixelOf(P, X, Y))
        UI.Mouse(P.Draw, "MouseUp", PixelOf(P, X, Y))
    End Sub

    Public Function Items(ByVal P As Project) As List(Of Carattere)
        Return (From S As Stringa In P.Stringhe From C As Carattere In S.Car Select C).ToList
    End Function
End Module
