Imports System.Reflection

''' <summary>
''' The dialogs of issue 5, each opened through the menu that opens it in a MillWriter process of
''' its own (Scenario.Run) and driven through its own controls.
''' </summary>
Public Class DialogsTests
    ''' <summary>
    ''' Holds an exception thrown by the steps a Modal call queues. Modal clears it first and
    ''' rethrows it once the menu click returns, since an assertion failing inside the dialog's
    ''' message loop would otherwise not surface from the test method.
    ''' </summary>
    Private Shared Failure As Exception

    ''' <summary>
    ''' Opens a modal dialog through Menu and runs Steps inside its own message loop, so that the
    ''' message boxes they raise are answered (Cancel) and recorded in UI.Answered; closes it after.
    ''' </summary>
    Private Shared Sub Modal(Of T As Form)(ByVal Menu As MenuItem, ByVal Steps As Action(Of T))
        ' Set only when the answer hook meets a form of type T, so the final assertion fails when
        ' the menu opened no such dialog.
        Dim Shown As Boolean = False
        Failure = Nothing
        ' The hook is offered each form the harness meets; it returns False for any form that is
        ' not a T.
        UI.Answer = Function(D)
                        If TypeOf D IsNot T Then Return False
                        Shown = True
                        ' BeginInvoke queues the steps on the dialog, so they run once its own
                        ' modal loop pumps messages rather than inside the hook. The Catch keeps
                        ' an assertion failure in Failure instead of letting it escape from that
                        ' loop.
                        D.BeginInvoke(New MethodInvoker(Sub()
                                                            Try
                                                                Steps(DirectCast(D, T))
                                                            Catch ex As Exception
                                                                Failure = ex
                                                            End Try
                                                            ' Closing here lets the modal call, and with it
                                                            ' PerformClick, return when the steps left the
                                                            ' dialog open. A dialog the steps already closed and
                                                            ' disposed, as About's button does, is left alone.
                                                            If Not D.IsDisposed AndAlso D.Visible Then D.Close()
                                                        End Sub))
                        Return True
                    End Function
        ' Returns only after the dialog has closed, since the menu shows it modally.
        Menu.PerformClick()
        ' Cleared at once so that message boxes later in the same scenario are not matched against
        ' this dialog type.
        UI.Answer = Nothing
        ' The message names the dialog whose steps failed, and the original is kept as the inner
        ' exception.
        If Failure IsNot Nothing Then Throw New Exception(GetType(T).Name & ": " & Failure.Message, Failure)
        Assert.True(Shown, GetType(T).Name & " did not open")
    End Sub

    ''' <summary>Raises a control's or menu's event as the user's action would (OnClick, OnPopup...).</summary>
    Private Shared Sub Raise(ByVal Target As Object, ByVal Name As String, Optional ByVal Args As EventArgs = Nothing)
        ' The runtime type of Args chooses the overload. EventArgs.Empty finds OnClick(EventArgs)
        ' or OnPopup(EventArgs), while a KeyPressEventArgs, which the scale box test passes with
        ' ChrW(13), finds OnKeyPress(KeyPressEventArgs).
        Args = If(Args, EventArgs.Empty)
        ' NonPublic is needed because the On methods are protected members of the control classes.
        Target.GetType.GetMethod("On" & Name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance,
                                 Nothing, {Args.GetType}, Nothing).Invoke(Target, {Args})
    End Sub

    ''' <summary>Insert > Circle with the mouse last over (X, Y): a selected 1 x 1 circle there.</summary>
    Private Shared Function Circle(ByVal F As MainForm, ByVal X As Single, ByVal Y As Single) As Carattere
        ' The mouse move sets the point where the insert puts the circle; PixelOf turns drawing
        ' coordinates into pixels of the output control.
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, X, Y))
        F.MnuCircle.PerformClick()
        Return F.Project.GetSingleSelectedItem
    End Function

    Private Shared Sub Popup(ByVal F As MainForm)
        ' Raising Popup lets the context menu's handler set which of its items are visible for the
        ' current selection. The tests read Visible only after this.
        Raise(F.OutputContextMenu, "Popup")
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndLibraryVersions()
        ' Scenario.Run starts a MillWriter process of its own and calls the shared Sub named here,
        ' by class and method, with the main form. A second argument is a project to open first.
        Scenario.Run("DialogsTests.About")
    End Sub

    ''' <summary>
    ''' Each expected version is read from the loaded assembly, so the dialog is checked against the
    ''' build under test. Button1 both closes and disposes the dialog, which is why Modal checks
    ''' IsDisposed before closing.
    ''' </summary>
    Public Shared Sub About(ByVal F As MainForm)
        Modal(Of About)(F.MnuAbout, Sub(D)
                                        Assert.Contains("MillWriter V.1.1.8 (" & GetType(MainForm).Assembly.GetName.Version.ToString & ")", D.App.Text)
                                        Assert.Contains("SolvaRo.dll  : " & GetType(Project).Assembly.GetName.Version.ToString, D.Info.Text)
                                        Assert.Contains("DoNetRun.dll    : " & GetType(DoNetRun.ExecuteScript).Assembly.GetName.Version.ToString, D.Info.Text)
                                        D.Button1.PerformClick()
                                        Assert.True(D.IsDisposed)
                                    End Sub)
    End Sub

    <Fact>
    Public Sub ShowItemCodeListsTheTokensOfTheOneSelectedItem()
        Scenario.Run("DialogsTests.ShowItemCode", "Projects/Sample.dw2")
    End Sub

    ''' <summary>Sample.dw2: two strings of tool 0 (heights 10 and 6) and a circle of tool 1, height 20, at (62, -22).</summary>
    Public Shared Sub ShowItemCode(ByVal F As MainForm)
        ' Offered and working only while exactly one item is selected.
        F.MnuSelectAll.PerformClick()
        ' With all three sample items selected, the popup hides Show item code, and clicking it
        ' anyway raises no message box.
        Popup(F)
        Assert.False(F.MnuShowItemCode.Visible)
        F.MnuShowItemCode.PerformClick()
        Assert.Empty(UI.Answered)
        ' A click at the circle's centre selects it alone; the font name confirms it is the circle
        ' and not one of the strings.
        ClickAt(F.Project, 62, -22)
        Dim C = F.Project.GetSingleSelectedItem
        Assert.Equal("CIRCLE", C.FontName)
        Popup(F)
        Assert.True(F.MnuShowItemCode.Visible)
        Dim Lines As String() = Nothing
        ' Height 20 gives radius 10 about (62, -22). The bounds run over X 52 to 72 and Y -32 to
        ' -12 and close on their first corner. The rapid goes to the rightmost point (72, -22),
        ' and four G3 arcs of R 10 pass the top, left and bottom points back to it.
        Modal(Of Code)(F.MnuShowItemCode, Sub(D)
                                              ' Carriage returns are dropped and blank lines
                                              ' skipped, so the list does not depend on the line
                                              ' endings the dialog uses.
                                              Lines = D.Codes.Text.Replace(vbCr, "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                                              D.OK.PerformClick()
                                          End Sub)
        ' Origin, the bounds' corners, a rapid to the circle and its four quarter arcs.
        Assert.Equal({"ORIGIN  Y:-22 X:62 Z:NaN", "BOUNDS  Y:-12 X:72 Z:NaN", "BOUNDS  Y:-12 X:52 Z:NaN", "BOUNDS  Y:-32 X:52 Z:NaN",
                      "BOUNDS  Y:-32 X:72 Z:NaN", "BOUNDS  Y:-12 X:72 Z:NaN", "G0  Y:-22 X:72 Z:NaN", "G3  Y:-12 X:62 Z:NaN R:10",
                      "G3  Y:-22 X:52 Z:NaN R:10", "G3  Y:-32 X:62 Z:NaN R:10", "G3  Y:-22 X:72 Z:NaN R:10"}, Lines)
    End Sub

    <Fact>
    Public Sub DeformScalesTheWidthAndTurnsArcsToLinesAndRefusesBadValues()
        Scenario.Run("DialogsTests.Deform")
    End Sub

    Public Shared Sub Deform(ByVal F As MainForm)
        ' The origin is kept to check afterwards that the deform scales about the item's own
        ' origin.
        Dim C = Circle(F, 20, 0), Origin = C.GetOrigin
        Modal(Of Deform)(F.MnuDeform, Sub(D)
                                          ' Each case gives the width text, the step text and the
                                          ' index of the expected Language message. A non-number
                                          ' width or step gives message 0; a width of 900 or a
                                          ' step of 0 gives message 1. Answered is cleared before
                                          ' each try, so Assert.Single also proves that exactly
                                          ' one message was raised.
                                          For Each Bad In {({"abc", "15", 0}), ({"900", "15", 1}), ({"50", "0", 1}), ({"50", "x", 0})}
                                              D.Width2.Text = CStr(Bad(0)) : D.StepAngle.Text = CStr(Bad(1))
                                              UI.Answered.Clear()
                                              D.BtnOk.PerformClick()
                                              Assert.True(D.Visible)
                                              Assert.Contains(CStr(D.Language.Items(CInt(Bad(2)))), Assert.Single(UI.Answered))
                                          Next
                                          ' The refused tries changed nothing, since the circle
                                          ' still has its nine tokens. The width field keeps the
                                          ' 50 of the last case, so the OK that follows applies 50
                                          ' % with a 90 degree step.
                                          Assert.Equal(9, C.Tokens.Count)
                                          D.StepAngle.Text = "90"
                                          D.BtnOk.PerformClick()
                                          Assert.False(D.Visible)
                                      End Sub)
        ' Each half circle became two lines; half the width, about the item's own origin.
        Assert.Equal({0, 0, 0, 0, 0, 0, 0, 1, 1, 1, 1}, C.Tokens.Cast(Of Token).Select(Function(T) If(T.RunMode = 1, 1, 0)))
        ' Nine tokens became eleven: seven that are not lines, and four lines (RunMode 1), two for
        ' each half arc at 90 degrees. The 1 wide circle is now 0.5 wide.
        Assert.Equal(0.5, C.Width, 3)
        Assert.Equal(Origin, C.GetOrigin)
        ' Empty fields take 100 % and 15 degrees.
        Dim C2 = Circle(F, -20, 0)
        Modal(Of Deform)(F.MnuDeform, Sub(D)
                                          D.Width2.Text = "" : D.StepAngle.Text = ""
                                          D.BtnOk.PerformClick()
                                      End Sub)
        ' The origin and five bounds, one rapid, and 360 / 15 = 24 lines at the default step.
        Assert.Equal(6 + 1 + 24, C2.Tokens.Count)
        Assert.Equal(1, C2.Width, 3)
        ' The first circle keeps its eleven tokens, because the second deform acts only on the
        ' selection, which the new insert moved to C2.
        Assert.Equal(11, C.Tokens.Count)
    End Sub

    <Fact>
    Public Sub OverlapListsTheItemsUnderAClickAndCheckingOneSelectsIt()
        Scenario.Run("DialogsTests.Overlap", "Projects/Sample.dw2")
    End Sub

    Public Shared Sub Overlap(ByVal F As MainForm)
        ' A copy of the sample's circle pasted 4 mm to its right, then a click where both lie.
        ClickAt(F.Project, 62, -22)
        Dim Low = F.Project.GetSingleSelectedItem
        F.MnuCopy.PerformClick()
        UI.Mouse(F.Output, "MouseMove", PixelOf(F.Project, 66, -22))
        F.MnuPaste.PerformClick()
        Dim High = F.Project.GetSingleSelectedItem
        ClickAt(F.Project, 64, -22)
        ' The window lists the sample circle first and the pasted copy second, with only the
        ' copy's row checked.
        Dim L = F.Overlap.OverlapItems
        Assert.True(F.Overlap.Visible)
        Assert.Equal({Low, High}, L.Items.Cast(Of Carattere))
        Assert.Equal({1}, L.CheckedIndices.Cast(Of Integer))
        ' A click on an item's line checks it (CheckOnClick) and selects it; another unchecks it.
        Dim Row = Function(I As Integer) New Point(10, L.GetItemRectangle(I).Top + 2)
        ' Checking the first row adds the sample circle to the selection, so both circles are
        ' selected.
        UI.Mouse(L, "MouseDown", Row(0)) : UI.Mouse(L, "MouseUp", Row(0))
        Assert.True(Low.Selected)
        Assert.True(High.Selected)
        ' Clicking the copy's row again unchecks it and drops it from the selection, leaving the
        ' sample circle selected alone.
        UI.Mouse(L, "MouseDown", Row(1)) : UI.Mouse(L, "MouseUp", Row(1))
        Assert.False(High.Selected)
        Assert.Same(Low, F.Project.GetSingleSelectedItem)
        ' A click on fewer than two items hides the window; closing only hides it.
        ClickAt(F.Project, 0, 40)
        Assert.False(F.Overlap.Visible)
        ClickAt(F.Project, 64, -22)
        Assert.True(F.Overlap.Visible)
        ' The close is turned into a hide, so the same instance serves the next click.
        F.Overlap.Close()
        Assert.False(F.Overlap.IsDisposed)
        Assert.False(F.Overlap.Visible)
    End Sub

    <Fact>
    Public Sub TheOverlapWindowHidesWhenDeleteOrUndoChangesTheItems()
        Scenario.Run("DialogsTests.OverlapGone")
    End Sub

    Public Shared Sub OverlapGone(ByVal F As MainForm)
        Dim P = F.Project
        ' Square builds the two squares from (0, 0) and (2, 2); the click at (1, 1) finds both, as
        ' the visible window shows.
        AddString(P, Square(P, 0, 0), Square(P, 2, 2))
        ClickAt(P, 1, 1)
        Assert.True(F.Overlap.Visible)
        F.MnuDelete.PerformClick()
        Assert.False(F.Overlap.Visible)
        F.MnuUndo.PerformClick()
        ClickAt(P, 1, 1)
        ' After Undo, copy and paste leave the window shown. Undoing the paste changes the items
        ' again and hides it.
        F.MnuCopy.PerformClick()
        F.MnuPaste.PerformClick()
        Assert.True(F.Overlap.Visible)
        F.MnuUndo.PerformClick()
        Assert.False(F.Overlap.Visible)
    End Sub

    <Fact>
    Public Sub FreePlaneSetsTheLabelsAndInversionRefusesDuplicatesAndOffersTheMachinesCombinations()
        Scenario.Run("DialogsTests.FreePlane")
    End Sub

    Public Shared Sub FreePlane(ByVal F As MainForm)
        Dim P = F.Project
        ' No machine: no combinations; duplicate labels are refused.
        Modal(Of Planes)(F.MnuFree, Sub(D)
                                        Assert.False(D.Combinations.Visible)
                                        ' The slave label repeats the primary one, so OK raises a
                                        ' single message and keeps the dialog open.
                                        D.TxtPrimaryAxes.Text = "A" : D.TxtSecondaryAxes.Text = "B" : D.TxtSlaveAxes.Text = "A"
                                        UI.Answered.Clear()
                                        D.BtnOk.PerformClick()
                                        Assert.Contains("Labels duplicate.", Assert.Single(UI.Answered))
                                        Assert.True(D.Visible)
                                        ' The spaces around U are trimmed, so the project gets
                                        ' "U".
                                        D.TxtPrimaryAxes.Text = " U " : D.TxtSecondaryAxes.Text = "V" : D.TxtSlaveAxes.Text = "W"
                                        D.CheckInvertX.Checked = True
                                        D.BtnOk.PerformClick()
                                    End Sub)
        Assert.Equal({"U", "V", "W"}, {P.PrimaryAxes, P.SecondaryAxes, P.SlaveAxes})
        Assert.Equal("+ U (Prim) ", F.LblPrimaryAxes.Text)
        Assert.True(P.InvertX)
        Assert.False(P.InvertY)
        ' Machines > Standard: its script's {{Y; X; Z}} line is offered and fills the labels.
        Raise(F.MnuMachines, "Popup")
        F.MnuMachines.MenuItems.Cast(Of MenuItem).First(Function(M) M.Text = "Standard").PerformClick()
        Modal(Of Planes)(F.MnuFree, Sub(D)
                                        Assert.True(D.Combinations.Visible)
                                        Assert.Equal("Standard", D.Machine.Text)
                                        ' The entry is the {{Y; X; Z}} line of the Standard
                                        ' script, shown as "Y X Z". The labels keep the project's
                                        ' U, V and W until a combination is picked.
                                        Assert.Equal({"Y X Z"}, D.Combinations.Items.Cast(Of String))
                                        Assert.Equal({"U", "V", "W"}, {D.TxtPrimaryAxes.Text, D.TxtSecondaryAxes.Text, D.TxtSlaveAxes.Text})
                                        Assert.True(D.CheckInvertX.Checked)
                                        ' Going through -1 makes index 0 a real change, even if it
                                        ' was already selected, so the selection handler runs and
                                        ' fills the three labels.
                                        D.Combinations.SelectedIndex = -1
                                        D.Combinations.SelectedIndex = 0
                                        Assert.Equal({"Y", "X", "Z"}, {D.TxtPrimaryAxes.Text, D.TxtSecondaryAxes.Text, D.TxtSlaveAxes.Text})
                                        D.CheckInvertX.Checked = False
                                        D.CheckInvertY.Checked = True
                                        D.BtnOk.PerformClick()
                                    End Sub)
        Assert.Equal({"Y", "X", "Z"}, {P.PrimaryAxes, P.SecondaryAxes, P.SlaveAxes})
        Assert.False(P.InvertX)
        Assert.True(P.InvertY)
    End Sub

    <Fact>
    Public Sub TheMainWindowTakesClicksAgainAfterCustomPlaneToolTableItemCodeAndDeform()
        Scenario.Run("DialogsTests.ClicksAfterOk", "Projects/Sample.dw2")
    End Sub

    ''' <summary>
    ''' Clicks the drawing at (X, Y) with the X server's own pointer (xdotool): unlike UI.Mouse, this
    ''' click reaches the item only while the window takes input.
    ''' </summary>
    Private Shared Sub PointerClick(ByVal F As MainForm, ByVal X As Single, ByVal Y As Single)
        ' PointToScreen turns the drawing pixel into screen coordinates for the external pointer
        ' tool. Starting it without the shell runs the executable directly.
        Dim At = F.Project.Draw.PointToScreen(PixelOf(F.Project, X, Y))
        Dim Xdo = Process.Start(New ProcessStartInfo("xdotool", "mousemove " & At.X & " " & At.Y & " click 1") With {.UseShellExecute = False})
        ' Messages are pumped while the tool runs, and for 300 ms more after it exits, so the form
        ' handles the click before the caller checks.
        While Not Xdo.HasExited
            UI.Pump(50)
        End While
        UI.Pump(300)
    End Sub

    Public Shared Sub ClicksAfterOk(ByVal F As MainForm)
        ' Check first clicks empty space to clear the selection, then clicks the ring with the
        ' real pointer. If the main form were left disabled after a dialog, it would not take that
        ' click and the ring would stay unselected.
        Dim Ring = Items(F.Project).Single(Function(C) C.FontName = "CIRCLE")
        Dim Check = Sub(Dialog As String)
                        ClickAt(F.Project, 0, -60)
                        Assert.False(Ring.Selected)
                        PointerClick(F, 62, -22)
                        Assert.True(Ring.Selected, "the click after " & Dialog & " > OK selected nothing")
                    End Sub
        ' The order matters: each Check leaves the ring as the only selected item, which Show item
        ' code needs, since it works only with exactly one item selected.
        Modal(Of Planes)(F.MnuFree, Sub(D) D.BtnOk.PerformClick())
        Check("Custom plane")
        Modal(Of ToolsEdit)(F.MnuTooltable, Sub(D) D.BtnOk.PerformClick())
        Check("Tool table")
        Modal(Of Code)(F.MnuShowItemCode, Sub(D) D.OK.PerformClick())
        Check("Show item code")
        Modal(Of Deform)(F.MnuDeform, Sub(D) D.BtnOk.PerformClick())
        Check("Deform")
    End Sub

    <Fact>
    Public Sub PlayLightsTheItemsOneByOneInTheOrderTheSortOptionsGive()
        Scenario.Run("DialogsTests.Play")
    End Sub

    Public Shared Sub Play(ByVal F As MainForm)
        Circle(F, 30, 0) : Circle(F, -30, 0) : Circle(F, 0, 0)
        Modal(Of Play)(F.MnuPlay, Sub(D)
                                      ' Each step lights one item: Next forward, Previous back, stopping at the ends.
                                      Dim Lit = Function() String.Join("+", From C In Items(F.Project) Where C.HighLightBorders Select Math.Round(C.GetOrigin.X))
                                      Dim Walk = Function() As String
                                                     Dim Seen As New List(Of String)
                                                     ' Four readings are taken with Next between them,
                                                     ' then one Previous; the fourth reading shows that
                                                     ' Next stops at the last item.
                                                     For I = 1 To 4 : Seen.Add(Lit()) : D.Up.PerformClick() : Next
                                                     D.Down.PerformClick()
                                                     Return String.Join(" ", Seen) & " <" & Lit()
                                                 End Function
                                      ' Before a sort option is checked, the panel is disabled and
                                      ' the walk follows the insertion order: 30, -30, 0. It stops
                                      ' on 0, and Previous goes back to -30.
                                      Assert.False(D.MainPanel.Enabled)
                                      Assert.Equal("30 -30 0 0 <-30", Walk())
                                      ' Checking this option enables the panel and orders the
                                      ' items by X from the left: -30, 0, 30. Each change restarts
                                      ' the walk at the first item of the new order.
                                      D.InsertionOrderSorting.Checked = True
                                      Assert.True(D.MainPanel.Enabled)
                                      Assert.Equal("-30 0 30 30 <0", Walk())
                                      D.RightToL.Checked = True
                                      Assert.Equal("30 0 -30 -30 <0", Walk())
                                  End Sub)
        ' The choices made in the dialog stay in the project after it closes.
        Assert.True(F.Project.SortingEnabled)
        Assert.False(F.Project.SortLeftToRight)
    End Sub

    <Fact>
    Public Sub StringPropertiesShowsAndAppliesTheSelectionsToolHeightAndOrigin()
        Scenario.Run("DialogsTests.StringProperties", "Projects/Sample.dw2")
    End Sub

    Public Shared Sub StringProperties(ByVal F As MainForm)
        ' Properties is the main form's own window, opened through the context menu rather than
        ' through Modal.
        Dim D = F.Properties
        Dim Shown = Function() String.Join("|", D.ToolsList.Text, D.TxtHeight.Text, D.TxtOriginPrimary.Text, D.TxtOriginSecondary.Text)
        Popup(F)
        Assert.False(F.MnuStringProperties.Visible)
        F.MnuSelectAll.PerformClick()
        Popup(F)
        F.MnuStringProperties.PerformClick()
        Assert.True(D.Visible)
        ' The three items differ in every field, so each field shows "varies".
        Assert.Equal("varies|varies|varies|varies", Shown())
        ' A field left at "varies" keeps each item's own value: only the tool is applied here.
        D.ToolsList.SelectedIndex = 1
        D.BtnApply.PerformClick()
        Assert.All(Items(F.Project), Sub(C) Assert.Equal(1, C.Tool.ID))
        ' The heights stay 10, 6 and 20, so the untouched height field was not applied.
        Assert.Equal({10.0F, 6.0F, 20.0F}, Items(F.Project).Select(Function(C) C.Height).Distinct)
        ' One item: its own values, applied; origin Y is the primary axis.
        ClickAt(F.Project, 62, -22)
        Dim Ring = F.Project.GetSingleSelectedItem
        ' Origin (62, -22) shows -22 as primary and 62 as secondary: primary is the point's Y and
        ' secondary its X, as WorkSpaces also builds origins.
        Assert.Equal("[ID:  1] T0202|20|-22|62", Shown())
        D.ToolsList.SelectedIndex = 0
        D.TxtHeight.Text = "5"
        D.TxtOriginSecondary.Text = "40"
        D.BtnApply.PerformClick()
        Assert.Equal(0, Ring.Tool.ID)
        Assert.Equal(5, Ring.Height, 3)
        Assert.Equal(New PointF(40, -22), Ring.GetOrigin)
        ' A non-number is refused when the field is left, and the text goes back.
        Raise(D.TxtOriginPrimary, "GotFocus")
        D.TxtOriginPrimary.Text = "abc"
        UI.Answered.Clear()
        Raise(D.TxtOriginPrimary, "Leave")
        Assert.Contains(CStr(D.Language.Items(2)), Assert.Single(UI.Answered))
        ' The refused text goes back to the value the box held before the edit.
        Assert.Equal("-22", D.TxtOriginPrimary.Text)
        ' With nothing selected the boxes show the void marker, which is left without a message.
        ClickAt(F.Project, 0, -60)
        Assert.Equal(CStr(D.Language.Items(1)), D.TxtOriginPrimary.Text)
        UI.Answered.Clear()
        Raise(D.TxtOriginPrimary, "GotFocus")
        Raise(D.TxtOriginPrimary, "Leave")
        Assert.Empty(UI.Answered)
    End Sub

    <Fact>
    Public Sub ScrollAndZoomScrollsShiftsZoomsScalesAndResets()
        Scenario.Run("DialogsTests.ScrollAndZoom")
    End Sub

    Public Shared Sub ScrollAndZoom(ByVal F As MainForm)
        ' The circle at the origin is selected, and the shift mode below moves it.
        Dim P = F.Project, D = F.ScrollAndZoom
        Dim C = Circle(F, 0, 0)
        F.MnuScrollAndZoom.PerformClick()
        Assert.True(D.Visible)
        ' Scroll mode moves the view by the increment, opposite to the arrow vertically.
        Dim Moves As New List(Of String)
        ' Each of the eight arrows moves by the increment of 10. North lowers the vertical shift,
        ' so V moves opposite to the arrow while H follows it.
        For Each Arrow In {D.N, D.NE, D.E, D.SE, D.S, D.SW, D.W, D.NW}
            Dim H = P.GraphicHShift, V = P.GraphicVShift
            Raise(Arrow, "Click")
            Moves.Add((P.GraphicHShift - H) & "," & (P.GraphicVShift - V))
        Next
        Assert.Equal("0,-10 10,-10 10,0 10,10 0,10 -10,10 -10,0 -10,-10", String.Join(" ", Moves))
        ' The eight moves cancel out, so this extra east move leaves the view at (10, 0), which
        ' the shift and reset checks below rely on.
        Raise(D.E, "Click")
        ' Shift mode moves the selection instead, and disables zoom, scale and reset.
        Dim Start = C.GetOrigin
        D.ShiftBtn.PerformClick()
        Assert.False(D.ZoomControl.Enabled)
        D.ScrollIncrement.SelectedIndex = 3
        ' Index 3 gives a step of 1: NE, then W twice, moves the circle by -1 in X and +1 in Y,
        ' while the view stays at (10, 0).
        Raise(D.NE, "Click")
        Raise(D.W, "Click")
        Raise(D.W, "Click")
        Assert.Equal(New PointF(Start.X - 1, Start.Y + 1), C.GetOrigin)
        Assert.Equal({10.0F, 0.0F}, {P.GraphicHShift, P.GraphicVShift})
        D.ScrollBtn.PerformClick()
        Assert.True(D.ZoomControl.Enabled)
        ' Zoom by the chosen factor; the scale box follows.
        D.ZoomFactor.SelectedIndex = 2
        ' Factor index 2 zooms from scale 1 to 1.5, shown as 150%; index 0 then divides by 1.1
        ' when zooming out.
        D.ZoomIn.PerformClick()
        Assert.Equal(1.5, P.GraphicScale, 4)
        Assert.Equal("150%", D.ScaleFactor.Text)
        D.ZoomFactor.SelectedIndex = 0
        D.ZoomOut.PerformClick()
        Assert.Equal(1.5 / 1.1, P.GraphicScale, 4)
        ' A scale typed in percent, 1 to 3000; anything else goes back to the last one accepted.
        Moves.Clear()
        ' Each entry is committed with Enter: 250 gives 2.5, 3001 and abc keep 2.5, 3000 gives 30
        ' and 1 gives 0.01.
        For Each Typed In {"250", "3001", "abc", "3000", "1"}
            D.ScaleFactor.Text = Typed
            Raise(D.ScaleFactor, "KeyPress", New KeyPressEventArgs(ChrW(13)))
            Moves.Add(P.GraphicScale.ToString)
        Next
        Assert.Equal({"2.5", "2.5", "2.5", "30", "0.01"}, Moves)
        ' Reset asks first: Cancel keeps the view, OK puts it back on the origin.
        D.Reset.PerformClick()
        Assert.Equal(10.0F, P.GraphicHShift)
        ' This hook clicks OK, so Reset puts both shifts back to 0; the last message recorded
        ' carries Language item 0.
        UI.Answer = Function(M) UI.Click(M, "OK")
        D.Reset.PerformClick()
        UI.Answer = Nothing
        Assert.Equal({0.0F, 0.0F}, {P.GraphicHShift, P.GraphicVShift})
        Assert.Contains(CStr(D.Language.Items(0)), UI.Answered.Last)
    End Sub

    <Fact>
    Public Sub ToolTableEditsTheToolsAndShowsOrHidesItemsOfDisabledTools()
        Scenario.Run("DialogsTests.ToolTable", "Projects/Sample.dw2")
    End Sub

    ''' <summary>Pixels of this colour drawn around the sample's circle of tool 1 at (62, -22).</summary>
    Private Shared Function Drawn(ByVal F As MainForm, ByVal Colour As Color) As Integer
        ' Counts pixels in a 121 by 121 square centred on the circle, in an image of the output
        ' control drawn with DrawToBitmap.
        Dim Centre = PixelOf(F.Project, 62, -22), N As Integer = 0
        Using B As New Bitmap(F.Output.Width, F.Output.Height)
            F.Output.DrawToBitmap(B, New Rectangle(Point.Empty, B.Size))
            For X = Centre.X - 60 To Centre.X + 60
                For Y = Centre.Y - 60 To Centre.Y + 60
                    If B.GetPixel(X, Y).ToArgb = Colour.ToArgb Then N += 1
                Next
            Next
        End Using
        Return N
    End Function

    Public Shared Sub ToolTable(ByVal F As MainForm)
        Dim T As Tool = F.Project.ToolTable.Tol(1)
        Assert.True(Drawn(F, Color.Red) > 20)
        Modal(Of ToolsEdit)(F.MnuTooltable, Sub(D)
                                                ' Row 1 of the grid is tool 1, the circle's tool,
                                                ' which is drawn red at first. Columns 1, 2, 3 and
                                                ' 12 take its active flag, label, diameter and video
                                                ' colour.
                                                D.DataGrid1(1, 1) = False
                                                D.DataGrid1(1, 2) = "T0303"
                                                D.DataGrid1(1, 3) = 2.5F
                                                D.DataGrid1(1, 12) = Color.Blue
                                                D.ShowDisabled.Checked = False
                                                D.BtnOk.PerformClick()
                                            End Sub)
        Assert.Equal({"False", "T0303", "2.5", Color.Blue.ToString}, {T.Active.ToString, T.Label, T.Diameter.ToString, T.VideoColor.ToString})
        ' With the tool inactive and disabled tools hidden, the square holds no pixel of either
        ' colour.
        Assert.Equal(0, Drawn(F, Color.Blue) + Drawn(F, Color.Red))
        ' Its items are neither selected nor output.
        Dim Ring = Items(F.Project).Single(Function(C) C.Tool Is T)
        F.MnuSelectAll.PerformClick()
        Assert.False(Ring.Selected)
        Assert.DoesNotContain(Ring, F.Project.SortItems.Cast(Of Carattere))
        ' The dialog remembers that disabled tools are hidden. Here Modal closes it without OK,
        ' yet once the box is checked the ring is drawn again, now in blue.
        Modal(Of ToolsEdit)(F.MnuTooltable, Sub(D)
                                                Assert.False(D.ShowDisabled.Checked)
                                                D.ShowDisabled.Checked = True
                                            End Sub)
        Assert.True(Drawn(F, Color.Blue) > 20)
    End Sub
End Class
