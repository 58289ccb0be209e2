Imports System.IO
Imports System.Reflection

''' <summary>
''' Issue 7: File > Import from DXF (the Converting dialog running Dtog and Rayconv through Cmd) and
''' Insert > Polygon (Transmit, driven with xdotool), each in a MillWriter process of its own.
''' </summary>
Public Class ImportTests
    ''' <summary>An ASCII DXF of these group code / value pairs in an ENTITIES section.</summary>
    Private Shared Function Dxf(ByVal ParamArray Entities() As String) As String
        Dim Name = TempFile(".dxf")
        File.WriteAllText(Name, String.Join(vbCrLf, {"0", "SECTION", "2", "ENTITIES"}.Concat(Entities).Concat({"0", "ENDSEC", "0", "EOF", ""})))
        Return Name
    End Function

    ''' <summary>The path tokens (index 6 on) relative to the item's origin: "G1 20,-15", arcs with "R10".</summary>
    Private Shared Function PathOf(ByVal C As Carattere) As String
        Dim O = C.GetOrigin
        Return String.Join(" ", C.Tokens.Cast(Of Token).Skip(6).Select(Function(T) String.Format(Globalization.CultureInfo.InvariantCulture,
            "G{0} {1:0.##},{2:0.##}{3}", T.RunMode, T.X - O.X, T.Y - O.Y, If(T.RunMode > 1, " R" & Math.Round(T.R, 2), ""))))
    End Function

    ''' <summary>Pumps until Done or Seconds pass.</summary>
    Private Shared Function WaitFor(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Integer = 30) As Boolean
        Dim Until = Date.Now.AddSeconds(Seconds)
        While Not Done() AndAlso Date.Now < Until
            UI.Pump(50)
        End While
        Return Done()
    End Function

    ''' <summary>
    ''' File > Import from DXF: the file dialog gets DxfFile and Open, then Steps run on the Converting
    ''' dialog inside its own loop (message boxes answered and recorded); returns its status lines
    ''' ("percent text").
    ''' </summary>
    Private Shared Function Import(ByVal F As MainForm, ByVal DxfFile As String, ByVal Steps As Action(Of Converting)) As List(Of String)
        Dim Failure As Exception = Nothing, Shown = False
        Dim Log As New List(Of String)
        UI.Answer = Function(D)
                        If TypeOf D Is Converting Then
                            Dim C = DirectCast(D, Converting)
                            Shown = True
                            AddHandler C.Status.TextChanged, Sub() Log.Add(C.ProgressBar1.Value & " " & C.Status.Text)
                            D.BeginInvoke(New MethodInvoker(Sub()
                                                                Try
                                                                    Steps(C)
                                                                Catch ex As Exception
                                                                    Failure = ex
                                                                End Try
                                                                If D.Visible Then D.Close()
                                                            End Sub))
                            Return True
                        End If
                        If D.Text <> F.DxfFileDialog.Title Then Return False
                        UI.AllControls(D).OfType(Of ComboBox).First(Function(C) C.DropDownStyle <> ComboBoxStyle.DropDownList).Text = DxfFile
                        Return UI.Click(D, "Open")
                    End Function
        ' Mono keeps the file dialog's form from one ShowDialog to the next: have it answered again.
        CType(GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F.DxfFileDialog), Form).Tag = Nothing
        F.MnuImportFromDxf.PerformClick()
        UI.Answer = Nothing
        File.Delete(DxfFile)
        If Failure IsNot Nothing Then Throw New Exception("Converting: " & Failure.Message, Failure)
        Assert.True(Shown, "Converting did not open")
        Return Log
    End Function

    ''' <summary>A private field of Owner (declared in Owner's own class).</summary>
    Private Shared Function Field(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Return CType(Owner.GetType.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner), T)
    End Function

    ''' <summary>The temporary files of the dialog's conversion (Dtog's output, Rayconv's, the console text).</summary>
    Private Shared Function Temps(ByVal D As Converting) As String()
        Return {"Temp1", "Temp2", "Temp3"}.Select(Function(N) Field(Of String)(Field(Of DxfConvert)(D, "DxfConvert"), N)).ToArray
    End Function

    ''' <summary>Runs the scenario with the temporary folder in a path that holds a space.</summary>
    Private Shared Sub RunSpacedTemp(ByVal Name As String)
        Dim Spaced = Path.Combine(Path.GetTempPath, "MillWriter Tests Temp")
        Dim Before = Environment.GetEnvironmentVariable("TMPDIR")
        Directory.CreateDirectory(Spaced)
        Environment.SetEnvironmentVariable("TMPDIR", Spaced)
        Try
            Scenario.Run(Name)
        Finally
            Environment.SetEnvironmentVariable("TMPDIR", Before)
        End Try
    End Sub

    <Fact>
    Public Sub ImportFromDxfAddsTheRectangleAndArcAsOneItemCentredWhereTheMouseWas()
        RunSpacedTemp("ImportTests.ImportRectangleAndArc")
    End Sub

    Public Shared Sub ImportRectangleAndArc(ByVal F As MainForm)
        ' A 40 x 20 rectangle and a half circle of radius 10 on its top side: 40 x 30 in all.
        Dim Line = Function(X1 As Integer, Y1 As Integer, X2 As Integer, Y2 As Integer) {"0", "LINE", "10", CStr(X1), "20", CStr(Y1), "11", CStr(X2), "21", CStr(Y2)}
        Dim Name = Dxf(Line(0, 0, 40, 0).Concat(Line(40, 0, 40, 20)).Concat(Line(40, 20, 0, 20)).Concat(Line(0, 20, 0, 0)).Concat(
                       {"0", "ARC", "10", "20", "20", "20", "40", "10", "50", "0", "51", "180"}).ToArray)
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, 30, 10))
        Dim Output As String = Nothing
        Dim Log = Import(F, Name, Sub(D)
                                      D.Start.PerformClick()
                                      Assert.False(D.Start.Enabled)
                                      Assert.True(WaitFor(Function() Not D.Visible), "the dialog stayed open: " & D.Status.Text)
                                      Output = D.OutPutWindow.Text
                                      Assert.All(Temps(D), Sub(T) Assert.False(File.Exists(T), T))
                                  End Sub)
        Assert.Equal({"10 Status: reading the DXF file...", "15 Status: drawing read, converting the paths...", "33 Status: paths converted, reading them...",
                      "66 Status: building the item...", "100 Status: done, the drawing has been added."}, Log)
        Assert.Equal("Drawing read.", Output)
        Dim C = Assert.Single(Items(F.Project))
        Assert.True(C.Selected)
        Assert.Equal(30, C.GetOrigin.X, 0)
        Assert.Equal(10, C.GetOrigin.Y, 0)
        Assert.Equal("Noname", C.FontName)
        Assert.Same(F.Project.ToolTable.Tol(0), C.Tool)
        Assert.Equal({40.0F, 30.0F}, {C.Width, C.Height})
        Assert.Equal("G0 -20,-15 G1 20,-15 G1 20,5 G1 -20,5 G1 -20,-15 G0 10,5 G3 0,15 R10 G3 -10,5 R10", PathOf(C))
        Assert.Equal(Cursors.Cross, F.Project.Draw.Cursor)
    End Sub

    <Fact>
    Public Sub ImportFromDxfReportsADrawingWithNothingToConvertOrAFileItCannotReadAndCloseEndsTheConversion()
        Scenario.Run("ImportTests.ImportFailures")
    End Sub

    Public Shared Sub ImportFailures(ByVal F As MainForm)
        Dim Messages = Function() UI.Answered.Where(Function(A) Not A.StartsWith("Import")).ToList
        ' No drawable entity: the status says so, no message, the dialog stays open; Close closes it.
        Dim Log = Import(F, Dxf("0", "POINT", "10", "1", "20", "2"),
                         Sub(D)
                             D.Start.PerformClick()
                             Assert.True(WaitFor(Function() D.ProgressBar1.Value = 0 AndAlso D.Status.Text.Contains("no entity")), D.Status.Text)
                             UI.Pump(1200)
                             Assert.True(D.Visible)
                             Assert.False(D.Start.Enabled)
                             Assert.Empty(Messages())
                             Assert.All(Temps(D), Sub(T) Assert.False(File.Exists(T), T))
                             D.BtnClose.PerformClick()
                             Assert.False(D.Visible)
                         End Sub)
        Assert.Equal("0 Status: the drawing has no entity that can be converted.", Log.Last)
        ' Not a DXF: Dtog's failure is told in a message and the status.
        Log = Import(F, Dxf("not a DXF"),
                     Sub(D)
                         D.Start.PerformClick()
                         Assert.True(WaitFor(Function() Messages().Count > 0), D.Status.Text)
                         Assert.Contains("The DXF converter (Dtog) could not read the drawing.", Assert.Single(Messages()))
                         Assert.True(D.Visible)
                         Assert.All(Temps(D), Sub(T) Assert.False(File.Exists(T), T))
                     End Sub)
        Assert.Equal("0 Status: conversion failed.", Log.Last)
        ' Close while Dtog still reads: the file, once chosen, made a pipe that no one writes.
        Dim Pipe = Dxf()
        UI.Answered.Clear()
        Import(F, Pipe, Sub(D)
                            File.Delete(Pipe)
                            Process.Start(New ProcessStartInfo("mkfifo", Pipe) With {.UseShellExecute = False}).WaitForExit()
                            D.Start.PerformClick()
                            Try
                                UI.Pump(1200)
                                Assert.Equal("Status: reading the DXF file...", D.Status.Text)
                                Dim Shell = Field(Of Process)(Field(Of DxfConvert)(D, "DxfConvert"), "DtoG")
                                Assert.False(Shell.HasExited)
                                D.BtnClose.PerformClick()
                                Assert.False(D.Visible)
                                UI.Pump(1500)
                                Assert.Empty(Messages())
                                Assert.True(Shell.HasExited)
                                Assert.All(Temps(D), Sub(T) Assert.False(File.Exists(T), T))
                            Finally
                                ' Dtog, the shell's child, is left waiting under Mono (Kill finds no process
                                ' named Dtog there): let it read an end.
                                Process.Start("timeout", "5 sh -c "": > '" & Pipe & "'""").WaitForExit()
                            End Try
                        End Sub)
        Assert.Empty(Items(F.Project))
        Assert.Equal(Cursors.Cross, F.Project.Draw.Cursor)
    End Sub

    <Fact>
    Public Sub InsertPolygonAddsTheHexagonTypedIntoThePolygonTool()
        RunSpacedTemp("ImportTests.InsertHexagon")
    End Sub

    Public Shared Sub InsertHexagon(ByVal F As MainForm)
        ' Transmit's window is another process: xdotool clicks it (no window manager: the click gives
        ' it the focus, on the selected sides box) and types 6 sides, Tab, size 40, Return.
        Dim Typist = Process.Start(New ProcessStartInfo("sh", "-c ""W=$(timeout 30 xdotool search --sync --name '^Polygon$' | head -1) && " &
                                                        "xdotool mousemove --window $W 10 95 click 1 sleep 0.3 type 6 && xdotool sleep 0.2 key Tab sleep 0.2 type 40 && xdotool sleep 0.2 key Return""") With {.UseShellExecute = False})
        F.MnuPoligon.PerformClick()
        Assert.True(WaitFor(Function() Items(F.Project).Count > 0), "no polygon added")
        If Not Typist.WaitForExit(5000) Then Typist.Kill()
        Dim C = Items(F.Project).Single
        Dim O = C.GetOrigin
        Dim P = C.Tokens.Cast(Of Token).Skip(6).ToList
        ' A rapid to the first corner and six sides of 20 back to it, 40 across the corners.
        Assert.Equal({0, 1, 1, 1, 1, 1, 1}, P.Select(Function(T) CInt(T.RunMode)))
        Assert.Equal({P(0).X, P(0).Y}, {P(6).X, P(6).Y})
        Assert.All(Enumerable.Range(1, 6), Sub(I) Assert.Equal(20, Math.Sqrt((P(I).X - P(I - 1).X) ^ 2 + (P(I).Y - P(I - 1).Y) ^ 2), 3))
        Assert.Equal(40, C.Width, 3)
        Assert.Equal(20 * Math.Sqrt(3), C.Height, 3)
        ' Centred on its origin (pasted where xdotool left the pointer).
        Assert.Equal(0, P.Max(Function(T) T.X - O.X) + P.Min(Function(T) T.X - O.X), 3)
        Assert.Equal(0, P.Max(Function(T) T.Y - O.Y) + P.Min(Function(T) T.Y - O.Y), 3)
        Assert.Equal(CInt(Carattere.KeyCodes.UserDefined), C.KeyCode)
        Assert.False(File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Poligon.txt"))
        Assert.Equal(Cursors.Cross, F.Project.Draw.Cursor)
    End Sub
End Class
