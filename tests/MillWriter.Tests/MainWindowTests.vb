Imports System.IO
Imports System.Reflection

''' <summary>
''' The main window's jobs (issue 4), each through MainForm's menus in a MillWriter process of its own
''' (Scenario.Run): the test method starts the scenarios, the Public Shared Sub of the same name
''' drives the window.
''' </summary>
Public Class MainWindowTests
    Private Const NotValid As String = "The value entered is not valid."

#Region " Helpers "
    ''' <summary>An empty HOME of its own for the settings of one test (emptied at each run).</summary>
    Private Shared Function NewHome(ByVal Name As String) As String
        Dim H = Scenario.Home & "." & Name
        If Directory.Exists(H) Then Directory.Delete(H, True)
        Directory.CreateDirectory(H)
        Return H
    End Function

    ''' <summary>The drawing point that the mouse at the pixel of (X, Y) stands for.</summary>
    Private Shared Function Snapped(ByVal F As MainForm, ByVal X As Single, ByVal Y As Single) As PointF
        ' S is the scale from drawing units to pixels: GraphicScale divided by millimetres per
        ' pixel. Px is the pixel the mouse lands on for (X, Y), and the math runs back from it:
        ' the client area's centre is the drawing origin, and Y grows upward while pixel rows grow
        ' downward. For example, with S = 2, a client width of 400 and Px.X = 260, X = (260 − 200)
        ' / 2 = 30. Assertions compare against this value rather than against (X, Y), because it
        ' is what the window derives from that pixel.
        Dim S As Double = F.Project.GraphicScale / ScreenScale.MmPerPixel, Px = PixelOf(F.Project, X, Y)
        Return New PointF(CSng((Px.X - F.Output.ClientSize.Width / 2) / S), CSng((F.Output.ClientSize.Height / 2 - Px.Y) / S))
    End Function

    ''' <summary>Opens a menu as the user does, so its Popup handler sets its items.</summary>
    Private Shared Sub Popup(ByVal M As Menu)
        ' OnPopup is protected, so reflection raises the Popup event without showing the menu. The
        ' handlers that enable and check items then run as they would for a user.
        M.GetType.GetMethod("OnPopup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(M, {EventArgs.Empty})
    End Sub

    ''' <summary>The captions (without ampersands) of the items that are enabled.</summary>
    Private Shared Function Enabled(ByVal ParamArray Items() As MenuItem) As String
        ' Captions keep the order of the arguments, and the result is empty when none is enabled.
        ' So "|" from two groups means both are wholly disabled.
        Return String.Join(",", From M In Items Where M.Enabled Select M.Text.Replace("&", ""))
    End Function

    ''' <summary>Origins of the selected items, rounded, as "X Y" joined by commas.</summary>
    Private Shared Function Selected(ByVal F As MainForm) As String
        ' Walks strings in order and each string's items in order, so the result lists string by
        ' string. It is empty when nothing is selected.
        Return String.Join(",", From S As Stringa In F.Project.Stringhe From C As Carattere In S.Car Where C.Selected Select Place(C.GetOrigin))
    End Function

    Private Shared Function Place(ByVal P As PointF) As String
        ' Rounding to two decimals hides float noise from flips and rotations, so a value like
        ' 29.99999 reads as "30" in string comparisons.
        Return Math.Round(P.X, 2) & " " & Math.Round(P.Y, 2)
    End Function

    ''' <summary>Clicks the menu item; the InputBox it opens (unless Text is empty) gets this text and OK. Returns the messages shown after it.</summary>
    Private Shared Function Typed(ByVal Item As MenuItem, ByVal Text As String) As List(Of String)
        ' The handler puts Text in the dialog's first text box and presses OK. A dialog without a
        ' text box, such as a message box, gets False.
        UI.Answer = Function(D)
                        Dim Box = UI.AllControls(D).OfType(Of TextBox).FirstOrDefault
                        If Box Is Nothing Then Return False
                        Box.Text = Text
                        Return UI.Click(D, "OK")
                    End Function
        ' Cleared first so that Answered holds only what this click brought up.
        UI.Answered.Clear()
        Item.PerformClick()
        ' Reset so that later dialogs are not filled with this text.
        UI.Answer = Nothing
        ' With a non-empty Text, the first entry is the InputBox itself and is skipped. An empty
        ' list then means the value was taken without any complaint. With an empty Text, no
        ' InputBox is expected and nothing is skipped.
        Return UI.Answered.Skip(If(Text = "", 0, 1)).ToList
    End Function

    ''' <summary>File > Open; the file dialog gets this file name and Open, or Cancel for Nothing.</summary>
    Private Shared Sub Open(ByVal F As MainForm, ByVal File As String)
        UI.Answer = Function(D)
                        ' The file name box is the editable combo box, the one with DropDown
                        ' style.
                        Dim Name = UI.AllControls(D).OfType(Of ComboBox).FirstOrDefault(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown)
                        If File Is Nothing OrElse Name Is Nothing Then Return False
                        Name.Text = File
                        Return UI.Click(D, "Open")
                    End Function
        ' Mono shows the same form at each ShowDialog: it is to be answered again.
        Dim Shown = TryCast(GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(F.OpenFileDialog), Form)
        ' Resetting the reused form's Tag lets it be answered again. If the private field does not
        ' exist, the null-conditional leaves Shown as Nothing and nothing is reset.
        If Shown IsNot Nothing Then Shown.Tag = Nothing
        UI.Answered.Clear()
        F.MnuOpen.PerformClick()
        UI.Answer = Nothing
    End Sub

    ''' <summary>The labels name the axes; the primary one sits right of the vertical axis at the top,
    ''' the secondary one above the horizontal axis at the right edge, or at the left one with X inverted.</summary>
    Private Shared Sub AxesLabels(ByVal F As MainForm, ByVal Primary As String, ByVal Secondary As String, ByVal SecondaryLeft As Boolean)
        Dim O = F.Output.Bounds, P = F.LblPrimaryAxes, S = F.LblSecondaryAxes
        ' Both captions are checked in one string, so a failure shows both. Each caption ends with
        ' a space.
        Assert.Equal("+ " & Primary & " (Prim) |+ " & Secondary & " (Sec) ", P.Text & "|" & S.Text)
        ' The range of 4 to 6 pixels past the centre absorbs the integer halving of an odd width.
        Assert.InRange(P.Left, O.Left + O.Width \ 2 + 4, O.Left + O.Width \ 2 + 6)
        Assert.Equal(O.Top + 10, P.Top)
        ' The label is centred 10 pixels above the middle. For example, Top 0, Height 400 and
        ' label height 13 give 200 − 6.5 − 10 = 183.5, which CInt rounds to the even 184.
        Assert.Equal(CInt(O.Top + O.Height / 2 - S.Height / 2 - 10), S.Top)
        ' Keeps a 10-pixel margin from whichever edge is chosen.
        Assert.Equal(If(SecondaryLeft, O.Left + 10, O.Right - 10 - S.Width), S.Left)
    End Sub

    ''' <summary>An L: from its origin 4 along the secondary axis, then 2 along the primary one.</summary>
    Private Shared Function Ell(ByVal F As MainForm, ByVal X As Single, ByVal Y As Single) As Carattere
        Dim C As New Carattere(4, 2)
        C.AddToken(New Token(0, 0, 0, 0))
        C.AddToken(New Token(1, 0, 4, 0))
        C.AddToken(New Token(1, 2, 4, 0))
        C.ShiftX(X) : C.ShiftY(Y)
        ' The tool is taken from the project's own table, so it is the same instance as the table
        ' entry. UpdatePath comes after every change to tokens, place and tool.
        C.Tool = F.Project.ToolTable.Tol(0)
        C.UpdatePath()
        Return C
    End Function

    ''' <summary>The L's far corner relative to its origin.</summary>
    Private Shared Function Corner(ByVal C As Carattere) As PointF
        ' The tokens are compared in drawing coordinates, so subtracting the origin gives the
        ' shape alone. That keeps a flip or turn of the L apart from a move of its origin. A fresh
        ' Ell gives 4 2.
        Dim Last As Token = C.Tokens(C.Tokens.Count - 1)
        Return New PointF(Last.X - C.GetOX, Last.Y - C.GetOY)
    End Function

    Private Shared Function Pose(ByVal C As Carattere) As String
        ' A fresh Ell at (30, 10) reads "30 10 / 4 2".
        Return Place(C.GetOrigin) & " / " & Place(Corner(C))
    End Function

    Private Shared Function Turned(ByVal P As PointF, ByVal Degrees As Double) As PointF
        ' Degrees are converted to radians for a counterclockwise turn about (0, 0). For example,
        ' (4, 2) turned by 90 gives (−2, 4). Cos 90° comes out as a tiny non-zero value, which
        ' Place's rounding removes.
        Dim A = Degrees * Math.PI / 180
        Return New PointF(CSng(P.X * Math.Cos(A) - P.Y * Math.Sin(A)), CSng(P.X * Math.Sin(A) + P.Y * Math.Cos(A)))
    End Function
#End Region

#Region " 1. Start "
    <Fact>
    Public Sub StartShowsTheWindowAndTheProjectNamedAndEndsOnAFileThatIsNoProject()
        ' With no file argument the window starts untitled.
        Scenario.Run("MainWindowTests.Start")
        Scenario.Run("MainWindowTests.StartWithSample", "Projects\Sample.dw2")
        ' The output this returns is expected to show the message after a "| " marker. Stroke.bin
        ' is a font file, not a project.
        Dim Text = Scenario.RunIn(Scenario.Home, True, "MainWindowTests.Start", "Fonts\Stroke.bin")
        Assert.Contains("| Unable to open the project Fonts\Stroke.bin", Text)
    End Sub

    Public Shared Sub Start(ByVal F As MainForm)
        Assert.Equal("MillWriter - Untitled", F.Text)
        ' The default plane has Y as the primary axis and X as the secondary one, not inverted.
        AxesLabels(F, "Y", "X", False)
        ' The axes cross at the centre of the drawing, as it paints itself.
        Using B As New Bitmap(F.Output.Width, F.Output.Height), G = Graphics.FromImage(B)
            ' Calling OnPaint on a bitmap's Graphics captures the drawing without anything shown
            ' on screen.
            GetType(Control).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.Output, {New PaintEventArgs(G, New Rectangle(Point.Empty, B.Size))})
            ' Any pixel that is not black counts as drawn. Row 20 and column 20 are expected to
            ' cross only the axis lines.
            Dim Centre = PixelOf(F.Project, 0, 0), Lit = Function(X As Integer, Y As Integer) B.GetPixel(X, Y).ToArgb <> Color.Black.ToArgb
            ' Assert.Single fails if anything else on that row is drawn. The range allows the line
            ' to fall one pixel before the centre pixel.
            Assert.InRange(Assert.Single(Enumerable.Range(0, B.Width).Where(Function(X) Lit(X, 20))), Centre.X - 1, Centre.X)
            Assert.InRange(Assert.Single(Enumerable.Range(0, B.Height).Where(Function(Y) Lit(20, Y))), Centre.Y - 1, Centre.Y)
        End Using
    End Sub

    Public Shared Sub StartWithSample(ByVal F As MainForm)
        ' The title shows the path in the form it was given on the command line.
        Assert.Equal("MillWriter - Projects\Sample.dw2", F.Text)
        Assert.NotEmpty(Items(F.Project))
        Assert.Equal("Standard", F.MnuMachines.MenuItems.Cast(Of MenuItem).Single(Function(M) M.Checked).Text)
        ' The secondary label sits on the left exactly when the project inverts X.
        AxesLabels(F, F.Project.PrimaryAxes, F.Project.SecondaryAxes, F.Project.InvertX)
    End Sub
#End Region

#Region " 2. File "
    <Fact>
    Public Sub FileOpensTheSampleSavingIsNotAvailableAndExitAsksAndKeepsTheWindowPlace()
        Scenario.Run("MainWindowTests.OpenAndSave")
        ' A fresh HOME ensures that the window place read back comes only from this run's exit.
        Dim Home = NewHome("Exit")
        Dim Text = Scenario.RunIn(Home, True, "MainWindowTests.MoveAndExit")
        Assert.Contains("EXITING", Text)
        ' The output after "DIALOGS:" holds one entry per dialog: the save question, then the
        ' demo's refusal. Only the first line of the refusal is checked, because more output
        ' follows it.
        Dim Dialogs = Text.Substring(Text.IndexOf("DIALOGS:")).Split({"||"}, StringSplitOptions.None)
        Assert.Equal(2, Dialogs.Length)
        Assert.EndsWith("| Press OK to save the project before closing; otherwise MillWriter closes without saving.", Dialogs(0).Trim)
        Assert.EndsWith("| Saving is not available in this demo version.", Dialogs(1).Split({vbLf}, StringSplitOptions.None)(0).Trim)
        ' A second process in the same HOME reads back the place saved at exit.
        Scenario.RunIn(Home, False, "MainWindowTests.PlaceCameBack")
    End Sub

    Public Shared Sub OpenAndSave(ByVal F As MainForm)
        ' The full path is used because the title shows the path exactly as it was opened.
        Dim Sample = Path.GetFullPath("Projects/Sample.dw2")
        ' Cancel, or a file that is no project, leaves the window as it was.
        Open(F, Nothing)
        Open(F, Path.GetFullPath("Fonts/Stroke.bin"))
        ' The last message shown is the refusal to open the font file. The asserts below show that
        ' nothing changed.
        Assert.Contains("Unable to open the project", UI.Answered.Last)
        Assert.Equal("MillWriter - Untitled", F.Text)
        Assert.Empty(Items(F.Project))

        Open(F, Sample)
        Assert.Equal("MillWriter - " & Sample, F.Text)
        Assert.NotEmpty(Items(F.Project))
        ' Each item uses the tool table's own entry of its tool.
        Assert.All(Items(F.Project), Sub(C) Assert.Same(F.Project.ToolTable.Tol(C.Tool.ID), C.Tool))
        ' Popping up the menu lets its handler check the project's machine.
        Popup(F.MnuMachines)
        Assert.Equal(F.Project.MachineName, F.MnuMachines.MenuItems.Cast(Of MenuItem).Single(Function(M) M.Checked).Text)
        Assert.Equal("Standard", F.Project.MachineName)

        ' Cleared so that only the two save clicks are counted. Each must bring the refusal.
        UI.Answered.Clear()
        F.MnuSave.PerformClick()
        F.MnuSaveAs.PerformClick()
        Assert.Equal(2, UI.Answered.Where(Function(A) A.Contains("Saving is not available in this demo version.")).Count)
    End Sub

    Public Shared Sub MoveAndExit(ByVal F As MainForm)
        F.SetBounds(40, 30, 700, 500)
        ' Pumping messages lets the new bounds take effect before exit stores them.
        UI.Pump(200)
        ' OK to the question saves, which the demo refuses; then the program ends.
        UI.Answer = Function(D) UI.Answered.Last.Contains("Press OK") AndAlso UI.Click(D, "OK")
        ' The test process looks for this marker to prove that the run reached the exit.
        Console.WriteLine("EXITING")
        F.MnuExit.PerformClick()
        ' Exit should end the process inside PerformClick, so reaching this line is itself the
        ' failure.
        Assert.True(False, "Exit did not end the program.")
    End Sub

    Public Shared Sub PlaceCameBack(ByVal F As MainForm)
        Assert.Equal(New Rectangle(40, 30, 700, 500), F.Bounds)
    End Sub
#End Region

#Region " 3. Edit "
    <Fact>
    Public Sub EditSelectsCopiesCutsPastesDeletesUndoesAndEnablesItsItems()
        Scenario.Run("MainWindowTests.Edit")
    End Sub

    Public Shared Sub Edit(ByVal F As MainForm)
        Dim P = F.Project
        ' Menus pops up both menus and lists the enabled captions of each group, joined with "|".
        Dim EditItems = {F.MnuUndo, F.MnuCut, F.MnuCopy, F.MnuPaste, F.MnuDelete, F.MnuSelectAll, F.MnuInvertSelection, F.MnuGenerate, F.MnuEditMachine, F.MnuEditMachineConfig}
        Dim FunctionItems = {F.MnuOMirror, F.MnuVMirror, F.MnuHSwap, F.MnuVSwap, F.MnuRotate, F.MnuConvertToLines, F.MnuDeform}
        Dim Menus = Function() As String
                        Popup(F.MnuEdit) : Popup(F.MnuFunctions)
                        Return Enabled(EditItems) & "|" & Enabled(FunctionItems)
                    End Function
        ' With an empty project, neither menu has anything enabled.
        Assert.Equal("|", Menus())

        ' The first string holds the squares at −30 and −10, the second the one at 30.
        AddString(P, Square(P, -30, 0), Square(P, -10, 0))
        AddString(P, Square(P, 30, 0))
        P.Refresh()
        ' Items alone enable only the selection commands. Every function needs a selection.
        Assert.Equal("Select all,Invert selection|", Menus())
        F.MnuSelectAll.PerformClick()
        Assert.Equal("-30 0,-10 0,30 0", Selected(F))
        ' Paste and Undo stay off: nothing has been copied and nothing done.
        Assert.Equal("Cut,Copy,Delete,Select all,Invert selection", Menus().Split("|"c)(0))
        Assert.True(FunctionItems.All(Function(M) M.Enabled))

        ' A click takes the item, or its whole string; a band takes the items whose origins it holds.
        F.MnuStringSel.PerformClick()
        Assert.Equal("False,True", F.MnuSingleItemSel.Checked & "," & F.MnuStringSel.Checked)
        ' In string mode, clicking the square at −30 also takes −10, which shares its string.
        ClickAt(F.Project, -30, 0)
        Assert.Equal("-30 0,-10 0", Selected(F))
        F.MnuSingleItemSel.PerformClick()
        Assert.Equal("True,False", F.MnuSingleItemSel.Checked & "," & F.MnuStringSel.Checked)
        ClickAt(F.Project, -30, 0)
        Assert.Equal("-30 0", Selected(F))
        ' The band runs from x −20 to 40 and from y 10 to −10. It holds the origins at −10 and 30
        ' but not the one at −30, and the result shows it replaces the earlier selection.
        UI.Mouse(F.Output, "MouseDown", PixelOf(F.Project, -20, 10))
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, 40, -10))
        UI.Mouse(F.Output, "MouseUp", PixelOf(F.Project, 40, -10))
        Assert.Equal("-10 0,30 0", Selected(F))
        F.MnuInvertSelection.PerformClick()
        Assert.Equal("-30 0", Selected(F))

        ' Copy and paste where the mouse was last; undo; cut, paste, delete, undo.
        F.MnuCopy.PerformClick()
        Assert.Contains("Paste", Menus())
        ' The last mouse position over the drawing is where Paste puts the items.
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, 0, 40))
        F.MnuPaste.PerformClick()
        ' The pasted copy becomes the only selection.
        Assert.Equal(Place(Snapped(F, 0, 40)), Selected(F))
        Assert.Equal(4, Items(F.Project).Count)
        ' Pasting makes Undo available, and undoing removes the copy again.
        Assert.StartsWith("Undo,", Menus())
        F.MnuUndo.PerformClick()
        Assert.Equal(3, Items(F.Project).Count)
        ' The restore hands back the strings it put in place.
        P.State.Save(P)
        Dim Restored = P.State.GetLastSaved(P)
        ' Assert.Same requires the very collection the project holds, not an equal one.
        Assert.Same(P.Stringhe, Restored)
        ' Select all then invert leaves nothing selected. The click then takes only the square at
        ' 30, since single-item mode is on.
        F.MnuSelectAll.PerformClick()
        F.MnuInvertSelection.PerformClick()
        ClickAt(F.Project, 30, 0)
        F.MnuCut.PerformClick()
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, 0, 40))
        ' Cut took the square at 30 away, leaving the two squares of the first string.
        Assert.Equal("-30 0,-10 0", String.Join(",", Items(F.Project).Select(Function(C) Place(C.GetOrigin))))
        F.MnuPaste.PerformClick()
        Assert.Equal(Place(Snapped(F, 0, 40)), Selected(F))
        F.MnuDelete.PerformClick()
        Assert.Equal(2, Items(F.Project).Count)
        ' Deleting the pasted item also removes its string, leaving only the first string.
        Assert.Equal(1, P.Stringhe.Count)
        F.MnuUndo.PerformClick()
        ' Undo brings the pasted item back last in order, at the snapped mouse point.
        Assert.Equal("-30 0,-10 0," & Place(Snapped(F, 0, 40)), String.Join(",", Items(F.Project).Select(Function(C) Place(C.GetOrigin))))
        ' A click on empty drawing clears the selection.
        ClickAt(F.Project, -60, -60)
        Assert.Equal("", Selected(F))

        ' Generate and the machine's scripts once a machine is chosen.
        Popup(F.MnuMachines)
        F.MnuMachines.MenuItems.Cast(Of MenuItem).First(Function(M) M.Text = "Standard").PerformClick()
        ' With a machine chosen, generation and machine editing are enabled. Paste stays on
        ' because the cut item is still on the clipboard. The function group is empty because
        ' nothing is selected.
        Assert.Equal("Undo,Paste,Select all,Invert selection,Generate G-code,Edit machine script...,Edit machine settings...|", Menus())
    End Sub
#End Region

#Region " 4. Insert "
    <Fact>
    Public Sub InsertPutsTextPointCircleLineAndWorkspacesInTheDrawing()
        Scenario.Run("MainWindowTests.Insert")
    End Sub

    Public Shared Sub Insert(ByVal F As MainForm)
        Dim P = F.Project
        Dim Second As Tool = P.ToolTable.Tol(3)
        ' Activating the tool at index 3 adds it to the dialog's tool list, which then holds two
        ' entries.
        Second.Active = True
        F.MnuOText.PerformClick()
        Dim T = F.InsertH
        Assert.True(T.Visible)
        ' The text dialog stays open while the main window is disabled, until Close.
        Assert.False(F.Enabled)
        Assert.Equal("Stroke", T.FontList.Text)
        Assert.Equal(2, T.ToolsList.Items.Count)
        T.ToolsList.SelectedItem = Second
        T.TxtText.Text = "Mill"
        T.TxtHeight.Text = "0"
        UI.Answered.Clear()
        T.BtnInsert.PerformClick()
        ' A height of 0 brings exactly one message and inserts nothing.
        Assert.Contains("The height must be a number greater than 0", Assert.Single(UI.Answered))
        Assert.Empty(Items(F.Project))
        T.TxtHeight.Text = "20"
        ' The text goes where the mouse was last over the drawing.
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, 10, -5))
        T.BtnInsert.PerformClick()
        Dim Word = Items(F.Project)
        ' Each character of "Mill" becomes one item, and the key codes come back in upper case.
        Assert.Equal("M,I,L,L", String.Join(",", Word.Select(Function(C) ChrW(C.KeyCode))))
        Assert.All(Word, Sub(C)
                             ' The height is compared to 20 within three decimals.
                             Assert.Equal(20, C.Height, 3)
                             Assert.Same(Second, C.Tool)
                             Assert.Equal("Stroke", C.FontName)
                             Assert.True(C.Selected)
                         End Sub)
        ' The first letter starts at the snapped mouse point, and the following letters advance
        ' along X.
        Assert.Equal(Place(Snapped(F, 10, -5)), Place(Word(0).GetOrigin))
        Assert.True(Word(1).GetOX > Word(0).GetOX)
        T.BtnClose.PerformClick()
        Assert.False(T.Visible)
        Assert.True(F.Enabled)

        ' Point, circle and line go where the mouse was last, with the first tool.
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, 0, 40))
        ' Added clicks the item and expects no complaint, exactly one new item, and that item
        ' last. It must sit at the snapped mouse point, be selected, and use the first table tool.
        Dim Added = Function(Item As MenuItem, Text As String) As Carattere
                        Dim Count = Items(F.Project).Count
                        Assert.Empty(Typed(Item, Text))
                        Assert.Equal(Count + 1, Items(F.Project).Count)
                        Dim C = Items(F.Project).Last
                        Assert.Equal(Place(Snapped(F, 0, 40)) & "|True", Place(C.GetOrigin) & "|" & C.Selected)
                        Assert.Same(P.ToolTable.Tol(0), C.Tool)
                        Return C
                    End Function
        Assert.Equal("POINT", Added(F.MnuPoint, "").FontName)
        Assert.Equal("CIRCLE", Added(F.MnuCircle, "").FontName)
        ' The line asks for a length: 1000 is accepted and stored as the Width.
        Dim Line = Added(F.MnuLine, "1000")
        Assert.Equal("LINE|1000", Line.FontName & "|" & Line.Width)
        ' 2000 is refused. The message's last "|" part is the not-valid text.
        Assert.Equal(NotValid, Assert.Single(Typed(F.MnuLine, "2000")).Split("|"c).Last.Trim)
        ' Four letters plus the point, circle and line make 7. The refused line added nothing.
        Assert.Equal(7, Items(F.Project).Count)

        ' A rectangular workspace, added in the Workspaces dialog.
        UI.Answer = Function(D)
                        Dim W = TryCast(D, WorkSpaces)
                        If W Is Nothing Then Return False
                        ' BeginInvoke queues the input so that it runs inside the dialog's message
                        ' loop once the dialog is shown.
                        W.BeginInvoke(New MethodInvoker(Sub()
                                                            W.TxtName.Text = "Plate"
                                                            W.RadRectangle.Checked = True
                                                            W.TxtWidth.Text = "100"
                                                            W.TxtHeight.Text = "60"
                                                            W.TxtOriginSecondary.Text = "5"
                                                            W.TxtOriginPrimary.Text = "-5"
                                                            W.BtnAdd.PerformClick()
                                                            W.BtnClose.PerformClick()
                                                        End Sub))
                        Return True
                    End Function
        F.MnuWorkSpaces.PerformClick()
        UI.Answer = Nothing
        Dim Space As WorkSet = Assert.Single(P.WorkSets.Cast(Of WorkSet))
        ' In the default plane, the secondary origin 5 is stored as X and the primary −5 as Y.
        Assert.Equal("Plate Rectangle 100 60 5 -5", String.Join(" ", Space.Name, Space.Type, Space.Width, Space.Height, Space.X, Space.Y))
    End Sub
#End Region

#Region " 5. Functions "
    <Fact>
    Public Sub FunctionsFlipMirrorRotateAndConvertTheSelection()
        Scenario.Run("MainWindowTests.Functions")
    End Sub

    Public Shared Sub Functions(ByVal F As MainForm)
        ' The L starts at "30 10 / 4 2".
        Dim C = Ell(F, 30, 10)
        AddString(F.Project, C)
        F.MnuSelectAll.PerformClick()
        ' Flips about the item's origin, mirrors about the axes.
        F.MnuHSwap.PerformClick()
        ' HSwap negates only the corner's Y (2 to −2); the origin stays. VSwap then negates the
        ' corner's X.
        Assert.Equal("30 10 / 4 -2", Pose(C))
        F.MnuVSwap.PerformClick()
        Assert.Equal("30 10 / -4 -2", Pose(C))
        F.MnuOMirror.PerformClick()
        ' OMirror negates the Y of both origin and corner. VMirror then negates the X of both.
        Assert.Equal("30 -10 / -4 2", Pose(C))
        F.MnuVMirror.PerformClick()
        Assert.Equal("-30 -10 / 4 2", Pose(C))

        ' Rotations about the axis origin: the fixed angles (C clockwise), then a free one.
        Assert.True(F.MnuAxisOrigin.Checked)
        ' Rotated records origin, corner and angle before the click. The corner always turns by
        ' Degrees, while the origin turns about (0, 0) only when Pivot is set. The angle must grow
        ' by Degrees within three decimals.
        Dim Rotated = Sub(Item As MenuItem, Degrees As Double, Text As String, Pivot As Boolean)
                          Dim Before = C.GetOrigin, Rel = Corner(C), Angle = C.GetAngle
                          Assert.Empty(Typed(Item, Text))
                          Assert.Equal(Place(If(Pivot, Turned(Before, Degrees), Before)) & " / " & Place(Turned(Rel, Degrees)), Pose(C))
                          Assert.Equal(Angle + Degrees, C.GetAngle, 3)
                      End Sub
        ' Clockwise items turn by negative degrees. The eight fixed turns sum to 0, so the L ends
        ' where it started.
        For Each R In {(F.Mnu45C, -45), (F.Mnu90C, -90), (F.Mnu180C, -180), (F.Mnu270C, -270), (F.Mnu45UC, 45), (F.Mnu90UC, 90), (F.Mnu180UC, 180), (F.Mnu270UC, 270)}
            Rotated(R.Item1, R.Item2, "", True)
        Next
        Rotated(F.MnuFreeRotation, 30, "30", True)
        Dim Now = Pose(C)
        ' Text that is not a number is refused, and the pose stays as it was.
        Assert.Equal(NotValid, Assert.Single(Typed(F.MnuFreeRotation, "thirty")).Split("|"c).Last.Trim)
        Assert.Equal(Now, Pose(C))

        ' About each item's own origin: it stays, the item turns.
        F.MnuCharOrigin.PerformClick()
        Assert.Equal("False,True", F.MnuAxisOrigin.Checked & "," & F.MnuCharOrigin.Checked)
        ' About its own origin the L keeps its place, and only its corner turns.
        Rotated(F.Mnu90UC, 90, "", False)

        ' Convert to lines: a step from 1 to 360 degrees; the circle's two half arcs become a line each at 360.
        Now = Pose(C)
        ' The new circle goes to the last mouse point. The tokens after the sixth hold the run
        ' modes compared below.
        F.MnuCircle.PerformClick()
        Dim Circle = Items(F.Project).Last
        Dim Modes = Function() String.Join("", From K As Token In Circle.Tokens Skip 6 Select K.RunMode)
        Assert.Equal("033", Modes())
        ' 361 is past the range and "x" is not a number. Both are refused and the circle is left
        ' as it was.
        For Each Bad In {"361", "x"}
            Assert.Equal(NotValid, Assert.Single(Typed(F.MnuConvertToLines, Bad)).Split("|"c).Last.Trim)
        Next
        Assert.Equal("033", Modes())
        Assert.Empty(Typed(F.MnuConvertToLines, "360"))
        Assert.Equal("011", Modes())
        ' Converting the circle leaves the L untouched.
        Assert.Equal(Now, Pose(C))
    End Sub
#End Region

#Region " 6. View and Options "
    <Fact>
    Public Sub ViewAndOptionsChangeTheDrawingAndItalianShowsAtTheNextStart()
        Dim Home = NewHome("Language")
        Scenario.RunIn(Home, False, "MainWindowTests.ViewAndOptions")
        Scenario.RunIn(Home, False, "MainWindowTests.Italian")
    End Sub

    Public Shared Sub ViewAndOptions(ByVal F As MainForm)
        Dim P = F.Project
        F.MnuZoomIn.PerformClick()
        F.MnuZoomIn.PerformClick()
        ' Each zoom-in multiplies the scale by 1.25: 1.25 × 1.25 = 1.5625. Zooming out divides by
        ' 1.25.
        Assert.Equal(1.5625, P.GraphicScale, 4)
        F.MnuZoomOut.PerformClick()
        Assert.Equal(1.25, P.GraphicScale, 4)
        ' The shifts are set directly so that Reset view has something to clear.
        P.GraphicHShift = 10 : P.GraphicVShift = -5
        F.MnuResetView.PerformClick()
        Assert.Equal("1 0 0", P.GraphicScale & " " & P.GraphicHShift & " " & P.GraphicVShift)

        ' Borders, rapid movements and modes toggle, and the View menu shows them checked; modes drop the selection.
        AddString(P, Square(P, 0, 0))
        F.MnuSelectAll.PerformClick()
        Dim Shown = Function() As String
                        Popup(F.MnuView)
                        Return F.MnuBorders.Checked & "," & F.MnuRapidMovement.Checked & "," & F.MnuModes.Checked & "|" & P.ShowBorders & "," & P.ShowRapid & "," & P.ShowModes
                    End Function
        ' By default borders are on and rapid movements and modes are off. The menu checks match
        ' the project flags.
        Assert.Equal("True,False,False|True,False,False", Shown())
        F.MnuBorders.PerformClick()
        F.MnuRapidMovement.PerformClick()
        F.MnuModes.PerformClick()
        Assert.Equal("False,True,True|False,True,True", Shown())
        ' Turning modes on drops the selection.
        Assert.True(P.SelectionIsEmtpy)
        F.MnuBorders.PerformClick()
        Assert.StartsWith("True,", Shown())

        ' Graphic quality and transparency: one item checked of each group.
        Dim Quality = {F.MnuHightSpeed, F.MnuHightQuality, F.MnuAntialias}
        ' Each click must set its constant and leave exactly one quality item checked. The order
        ' makes every click a change.
        For Each Q In {(F.MnuAntialias, GlobalConst.ANTIALIAS), (F.MnuHightQuality, GlobalConst.HIGHT_QUALITY), (F.MnuHightSpeed, GlobalConst.HIGHT_SPEED)}
            Q.Item1.PerformClick()
            Assert.Equal(Q.Item2, P.GraphicQuality)
            Assert.Same(Q.Item1, Quality.Single(Function(M) M.Checked))
        Next
        F.MnuSemiTransparent.PerformClick()
        ' Semi-transparent sets alpha 200, and Opaque sets 255. The two items are checked one at a
        ' time.
        Assert.Equal("200 False True", P.AlphaBlending & " " & F.MnuOpaque.Checked & " " & F.MnuSemiTransparent.Checked)
        F.MnuOpaque.PerformClick()
        Assert.Equal("255 True False", P.AlphaBlending & " " & F.MnuOpaque.Checked & " " & F.MnuSemiTransparent.Checked)

        UI.Answered.Clear()
        F.MnuLanguageItalian.PerformClick()
        Assert.Contains("The new language will be used the next time MillWriter starts.", Assert.Single(UI.Answered))
        ' The language is stored at once, but the menus stay English until the next start.
        Assert.Equal("IT", GetSetting(Application.ProductName, "Settings", "Language"))
        Assert.Equal("&Open project...", F.MnuOpen.Text)
    End Sub

    Public Shared Sub Italian(ByVal F As MainForm)
        ' The second process reads the stored language at start, so even the status bar is
        ' Italian.
        Assert.Equal("MillWriter - Senza titolo", F.Text)
        Assert.Equal("&File,&Modifica,&Visualizza,&Inserisci", String.Join(",", F.MainMenu.MenuItems.Cast(Of MenuItem).Take(4).Select(Function(M) M.Text)))
        Assert.Equal("&Apri progetto...|&Sposta qui gli elementi|Pronto", F.MnuOpen.Text & "|" & F.MnuMoveItems.Text & "|" & F.StatusBar.Text)
        F.MnuLanguageEnglish.PerformClick()
        Assert.Contains("La nuova lingua sarà usata al prossimo avvio di MillWriter.", Assert.Single(UI.Answered))
        ' Getting "" rather than the "unset" default shows the key is kept but emptied, not
        ' deleted.
        Assert.Equal("", GetSetting(Application.ProductName, "Settings", "Language", "unset"))
    End Sub
#End Region

#Region " 7. Planes "
    <Fact>
    Public Sub PlanesSetTheAxesTheirInversionAndLabels()
        Scenario.Run("MainWindowTests.Planes")
    End Sub

    Public Shared Sub Planes(ByVal F As MainForm)
        Dim P = F.Project
        Dim C = Square(P, 30, 10)
        AddString(P, C)
        ' Plane gives the three axis letters, both inversions, and the square's stored origin.
        Dim Plane = Function() P.PrimaryAxes & P.SecondaryAxes & P.SlaveAxes & " " & P.InvertX & " " & P.InvertY & " " & Place(C.GetOrigin)
        ' ZX turns the secondary axis round: the items are mirrored so that they stay where they were on screen.
        F.MnuG18.PerformClick()
        ' The stored X goes from 30 to −30, yet a click at the old screen point still finds the
        ' square.
        Assert.Equal("ZXY True False -30 10", Plane())
        AxesLabels(F, "Z", "X", True)
        ClickAt(F.Project, 30, 10)
        Assert.True(C.Selected)
        ' ZY and XY invert nothing, and the stored origin returns to 30.
        F.MnuG19.PerformClick()
        Assert.Equal("ZYX False False 30 10", Plane())
        AxesLabels(F, "Z", "Y", False)
        F.MnuG17.PerformClick()
        Assert.Equal("YXZ False False 30 10", Plane())
        AxesLabels(F, "Y", "X", False)
    End Sub

    <Fact>
    Public Sub APasteAfterAnAxisIsInvertedReadsLikeTheItemsThere()
        Scenario.Run("MainWindowTests.PasteInverted")
    End Sub

    Public Shared Sub PasteInverted(ByVal F As MainForm)
        Dim C = Ell(F, 30, 10)
        AddString(F.Project, C)
        F.MnuSelectAll.PerformClick()
        ' The copy is made before the plane inverts the secondary axis.
        F.MnuCopy.PerformClick()
        ' ZX inverts the secondary axis: the items are mirrored, and so is the clipboard.
        F.MnuG18.PerformClick()
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, 0, 0))
        F.MnuPaste.PerformClick()
        ' The pasted copy is the only selection, and its corner matches the mirrored original's.
        Assert.Equal(Place(Corner(C)), Place(Corner(F.Project.GetSingleSelectedItem)))
    End Sub
#End Region

#Region " 8. Context menu "
    <Fact>
    Public Sub MoveItemsCarriesTheSelectionToWhereTheContextMenuOpened()
        Scenario.Run("MainWindowTests.MoveItems")
    End Sub

    Public Shared Sub MoveItems(ByVal F As MainForm)
        Dim P = F.Project
        ' Both squares share one string, 10 and 5 apart.
        AddString(P, Square(P, 30, 0), Square(P, 40, 5))
        Dim Offered = Function() As String
                          Popup(F.OutputContextMenu)
                          Return String.Join(",", From M In {F.MnuStringProperties, F.MnuMoveItems, F.MnuShowItemCode} Where M.Visible Select M.Text.Replace("&", ""))
                      End Function
        ' With nothing selected, the context menu offers none of these items.
        Assert.Equal("", Offered())
        F.MnuSelectAll.PerformClick()
        ' A right button press at (−20, 15) is where the context menu opens and where the items
        ' will go.
        UI.Mouse(F.Output, "MouseDown", PixelOf(F.Project, -20, 15), MouseButtons.Right)
        Assert.Equal("Properties...,Move items here", Offered())
        F.MnuMoveItems.PerformClick()
        Dim Here = Snapped(F, -20, 15)
        ' The move keeps the squares' offset: the first lands on the snapped point and the second
        ' 10 and 5 further on.
        Assert.Equal(Place(Here) & "," & Place(New PointF(Here.X + 10, Here.Y + 5)), Selected(F))
        ' The squares are moved, not copied.
        Assert.Equal(2, Items(F.Project).Count)
        ClickAt(F.Project, -20, 15)
        ' After a click on the moved square, Show item code is offered too.
        Assert.Equal("Properties...,Move items here,Show item code...", Offered())
        F.MnuUndo.PerformClick()
        ' Undo puts both squares back at their first origins.
        Assert.Equal("30 0,40 5", String.Join(",", Items(F.Project).Select(Function(I) Place(I.GetOrigin))))
    End Sub
#End Region
End Class
