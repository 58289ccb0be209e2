Imports System.IO

''' <summary>
''' Machines through MainForm's menus: the new-machine wizard and the Machine Explorer (issue 3);
''' Generate with the sample machine, the Circle function, broken function scripts and editing the
''' machine's files with the Notepad stand-in (issue 6).
''' </summary>
Public Class MachinesTests
    ''' <summary>
    ''' The test assembly's folder, taken from its CodeBase URI as a local path. The trailing "/"
    ''' lets relative names such as "Machines/Standard/" be appended directly, and the machine and
    ''' function folders that the scenarios create or read are resolved under it.
    ''' </summary>
    Private Shared ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(MachinesTests).Assembly.CodeBase).LocalPath) & "/"

    ''' <summary>Runs the scenario, then deletes the machine or function folders it made (also before, after a broken run).</summary>
    Private Shared Function RunMaking(ByVal Name As String, ByVal ParamArray Folders() As String) As String
        ' Each listed folder is deleted recursively if it exists. Running this before the scenario
        ' removes leftovers from an aborted run; otherwise the wizard would refuse the name or
        ' suggest a higher copy number. Running it again in the Finally keeps the Machines list
        ' the same for later tests.
        Dim Clean = Sub() Array.ForEach(Folders, Sub(D) If Directory.Exists(Bin & D) Then Directory.Delete(Bin & D, True))
        Clean()
        Try
            ' The scenario is named by this class and the method, so Name must match a Public
            ' Shared Sub below that takes the MainForm.
            Return Scenario.Run("MachinesTests." & Name)
        Finally
            Clean()
        End Try
    End Function

    ''' <summary>A folder's file names, in ordinal order.</summary>
    Private Shared Function Names(ByVal Folder As String) As IEnumerable(Of String)
        ' The ordinal comparer makes the order independent of culture, so upper case sorts before
        ' lower case. For example, "Copy (2) of Standard.vb" comes before "Other.ini".
        Return Directory.GetFiles(Folder).Select(AddressOf Path.GetFileName).OrderBy(Function(N) N, StringComparer.Ordinal)
    End Function

    ''' <summary>The item of a menu as its popup builds it, by caption without its ampersand.</summary>
    Private Shared Function Item(ByVal Menu As MenuItem, ByVal Text As String) As MenuItem
        ' Invoking the protected OnPopup raises the menu's Popup event as opening it would, so
        ' items built or enabled there are current before the lookup and before Enabled is
        ' asserted.
        GetType(MenuItem).GetMethod("OnPopup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Menu, {EventArgs.Empty})
        ' Access-key ampersands are stripped before comparing, so "&Finish"-style captions match
        ' their plain text. First throws if no caption matches.
        Return Menu.MenuItems.Cast(Of MenuItem).First(Function(I) I.Text.Replace("&", "") = Text)
    End Function

    ''' <summary>
    ''' Clicks Item; when its modal dialog T shows, Steps runs on it from the dialog's own loop, so the
    ''' message boxes it opens are answered. A failure in Steps closes the dialog and is thrown here.
    ''' </summary>
    Private Shared Sub WithDialog(Of T As Form)(ByVal Item As MenuItem, ByVal Steps As Action(Of T))
        ' Both are written on the dialog's loop and read only after PerformClick returns, once the
        ' modal dialog has closed.
        Dim Failure As Exception = Nothing, Ran As Boolean = False
        ' The hook is consulted for each form that is shown. Any form that is not a T gets False
        ' from it.
        UI.Answer = Function(D)
                        If TypeOf D IsNot T Then Return False
                        ' The entry just recorded is this dialog itself. Removing it keeps
                        ' UI.Answered to message boxes only, so Assert.Empty and the count of six
                        ' in Refused count only messages.
                        UI.Answered.RemoveAt(UI.Answered.Count - 1) ' the dialog itself, not a message
                        ' BeginInvoke queues Steps on the message loop that ShowDialog runs. Steps
                        ' therefore executes while the dialog is modal, and the message boxes it
                        ' opens pass through the same hook.
                        D.BeginInvoke(New MethodInvoker(Sub()
                                                            Try
                                                                Ran = True
                                                                Steps(DirectCast(D, T))
                                                            Catch ex As Exception
                                                                Failure = ex
                                                                ' Closing ends ShowDialog. Without it, a failed step
                                                                ' would leave PerformClick blocked and the test
                                                                ' would hang.
                                                                D.Close()
                                                            End Try
                                                        End Sub))
                        Return True
                    End Function
        ' This returns only when the modal dialog closes, so Steps must end it with Finish or
        ' Cancel, or the Catch does.
        Item.PerformClick()
        ' Cleared so that dialogs opened later in the same scenario are not treated as T.
        UI.Answer = Nothing
        ' The original exception stays as InnerException, keeping its stack trace.
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
        ' Ran stays False when no T was shown, for example when the item opened some other form.
        Assert.True(Ran, GetType(T).Name & " did not show")
    End Sub

    ''' <summary>Sets the wizard's controls by name as a user would (a radio button is checked), then clicks Next (or Finish).</summary>
    Private Shared Sub Fill(ByVal W As Form, ByVal ParamArray NamesAndValues() As String)
        ' Names sit at even indexes and their values follow them. With no pairs, only Next is
        ' clicked, which moves past a page that needs no input.
        For I = 0 To NamesAndValues.Length - 1 Step 2
            Dim C = UI.Find(Of Control)(W, NamesAndValues(I))
            If TypeOf C Is RadioButton Then
                ' The value is ignored for radio buttons, which is why callers pass "". Checking
                ' the button selects that option as a click would.
                CType(C, RadioButton).Checked = True
            ElseIf TypeOf C Is ComboBox Then
                CType(C, ComboBox).SelectedItem = NamesAndValues(I + 1)
            Else
                C.Text = NamesAndValues(I + 1)
            End If
        Next
        ' The same button becomes Finish on the last page, so the final Fill call completes the
        ' wizard.
        UI.Find(Of Button)(W, "BtnNext").PerformClick()
    End Sub

    Private Shared Function WizardItem(ByVal F As MainForm) As MenuItem
        Return Item(F.MnuMachines, "New machine...")
    End Function

    ''' <summary>
    ''' The arguments (joined by |) of the Notepad stand-ins now running, read from /proc since Mono
    ''' names them all "mono"; they are ended. Waits for one when asked to.
    ''' </summary>
    Private Shared Function NotepadOpened(Optional ByVal Wait As Boolean = True) As String
        ' With Wait, this makes up to 100 scans 100 ms apart, about ten seconds in all. Without
        ' Wait, it makes one scan, used in Finally blocks to end any editor left running.
        For Attempt = 1 To If(Wait, 100, 1)
            Dim Found As New List(Of String)
            ' Only the numeric entries under /proc are processes; the others are skipped.
            For Each Proc In Directory.GetDirectories("/proc").Where(Function(D) Path.GetFileName(D).All(AddressOf Char.IsDigit))
                Dim Args() As String
                Try
                    ' cmdline holds NUL-separated arguments. A process that exits between the
                    ' listing and the read throws here and is skipped.
                    Args = File.ReadAllText(Proc & "/cmdline").Split(ChrW(0))
                Catch ex As Exception
                    Continue For
                End Try
                ' Under Mono the first argument is the runtime, so the editor is found by its file
                ' name among the arguments. What follows it is what the editor was asked to open.
                Dim I = Array.FindIndex(Args, Function(A) Path.GetFileName(A) = "Notepad.exe")
                If I < 0 Then Continue For
                ' Empty entries are dropped, since the NUL that ends cmdline leaves an empty last
                ' element after Split.
                Found.Add(String.Join("|", Args.Skip(I + 1).Where(Function(A) A <> "")))
                Try
                    ' Each editor found is killed so it does not outlive the test or show up in
                    ' the next call. It may already have exited, hence the empty Catch.
                    Process.GetProcessById(CInt(Path.GetFileName(Proc))).Kill()
                Catch ex As Exception
                End Try
            Next
            ' Several editors are joined with ";", so an extra opening makes the equality
            ' assertions fail.
            If Found.Count > 0 Then Return String.Join(";", Found)
            If Wait Then UI.Pump(100)
        Next
        ' A readable value for Assert.Equal to show when no editor appeared.
        Return "(none)"
    End Function

    Private Shared Sub Check(ByVal F As MainForm, ByVal Machine As String)
        ' A machine is selected by clicking its item under Machines, and the project then carries
        ' its name.
        Item(F.MnuMachines, Machine).PerformClick()
        Assert.Equal(Machine, F.Project.MachineName)
    End Sub

    Private Shared Sub Generate(ByVal F As MainForm)
        ' Generate reports through a message box, so callers read its result from UI.Answered.
        Item(F.MnuEdit, "Generate G-code").PerformClick()
    End Sub

    ' ---- Issue 3 ----

    <Fact>
    Public Sub NewMachineWizardAddsAMachineThatIsListedTakesItsLabelsAndGenerates()
        RunMaking("NewMachine", "Machines/Test Mill")
    End Sub

    ''' <summary>
    ''' The first Fill passes the opening page, the second chooses to create a machine, and the
    ''' third fills the name, axis labels and settings file page.
    ''' </summary>
    Public Shared Sub NewMachine(ByVal F As MainForm)
        WithDialog(Of MWizard.NewMachineWizard)(WizardItem(F), Sub(W)
            Fill(W)
            Fill(W, "MachineCreate", "")
            Fill(W, "MachineName", "Test Mill", "TxtPrimary", "A", "TxtSecondary", "B", "TxtSlave", "C", "TxtConfigName", "Mill")
            ' After the labels page the button reads Finish, so the ConfigureLater page is the
            ' last on this path.
            Assert.Equal("&Finish", UI.Find(Of Button)(W, "BtnNext").Text)
            Fill(W, "ConfigureLater", "")
        End Sub)
        Assert.Empty(UI.Answered)
        Dim Folder = Bin & "Machines/Test Mill/"
        ' The script is named after the machine, and ".ini" is added to the settings name "Mill"
        ' typed in the wizard.
        Assert.Equal({"Mill.ini", "Test Mill.vb"}, Names(Folder))
        Check(F, "Test Mill")

        ' The machine takes the labels typed in the wizard.
        F.Project.PrimaryAxes = "A" : F.Project.SecondaryAxes = "B" : F.Project.SlaveAxes = "C"
        ' A size-10 square centred at (20, 30) has corners from 15 to 25 in X and 25 to 35 in Y,
        ' so its first corner is (15, 25).
        AddString(F.Project, Square(F.Project, 20, 30))
        Generate(F)
        Assert.Contains("ISO program written to", UI.Answered.Last)
        Dim Program = File.ReadAllText(Folder & "Program.iso")
        ' The opening rapid carries the start positions of 100 that NewProject gives each tool,
        ' under the new labels, followed by tool 0's code.
        Assert.Contains("G0 A   100.000 B   100.000 C   100.000  T0101", Program)
        ' The first corner (15, 25) is written with A as 25 and B as 15, in the same order the
        ' Standard machine writes "Y 25 X 15".
        Assert.Contains("   A    25.000 B    15.000", Program)
    End Sub

    <Fact>
    Public Sub CloningAMachineSuggestsCopyNOfItsNameAndKeepsOrReplacesItsLabels()
        RunMaking("Clone", "Machines/Copy (1) of Standard", "Machines/Copy (2) of Standard", "Machines/Lathe (A)", "Machines/Copy (1) of Lathe (A)")
    End Sub

    Public Shared Sub Clone(ByVal F As MainForm)
        Dim Suggested As String = ""
        WithDialog(Of MWizard.NewMachineWizard)(WizardItem(F), Sub(W)
            Fill(W)
            ' The first clone choice copies the script unchanged and disables the labels box; the
            ' second applies the labels typed on page 3.
            Fill(W, "MachineClone1", "", "MachineList", "Standard")
            Suggested = UI.Find(Of TextBox)(W, "MachineName").Text
            Assert.False(UI.Find(Of GroupBox)(W, "LabelsBox").Enabled)
            Fill(W)
            Fill(W, "ConfigureLater", "")
        End Sub)
        Assert.Equal("Copy (1) of Standard", Suggested)
        Dim Standard = File.ReadAllText(Bin & "Machines/Standard/Standard.vb")
        ' The copy's script text equals Standard's, and the settings file keeps its own name,
        ' Standard.ini.
        Assert.Equal(Standard, File.ReadAllText(Bin & "Machines/Copy (1) of Standard/Copy (1) of Standard.vb"))
        Assert.True(File.Exists(Bin & "Machines/Copy (1) of Standard/Standard.ini"))

        ' The other clone applies the labels and settings file typed on page 3.
        WithDialog(Of MWizard.NewMachineWizard)(WizardItem(F), Sub(W)
            Fill(W)
            Fill(W, "MachineClone2", "", "MachineList", "Standard")
            Suggested = UI.Find(Of TextBox)(W, "MachineName").Text
            ' "Other.ini" already ends in .ini and is used as typed.
            Fill(W, "TxtPrimary", "U", "TxtSecondary", "V", "TxtSlave", "W", "TxtConfigName", "Other.ini")
            Fill(W, "ConfigureLater", "")
        End Sub)
        Assert.Equal("Copy (2) of Standard", Suggested)
        Dim Folder = Bin & "Machines/Copy (2) of Standard/"
        Dim Script = File.ReadAllText(Folder & "Copy (2) of Standard.vb")
        ' The labels in the script's list and in its ValidCombination call are replaced by U, V
        ' and W.
        Assert.Contains("{{U; V; W}}", Script)
        Assert.Contains("ValidCombination(""U"", ""V"", ""W"")", Script)
        Assert.Contains("""Other.ini""", Script)
        ' Only these two files exist, so Standard.ini is not carried into this kind of clone.
        Assert.Equal({"Copy (2) of Standard.vb", "Other.ini"}, Names(Folder))
        Assert.Empty(UI.Answered)
        Check(F, "Copy (2) of Standard")

        ' A name holding parentheses is read as it is: its copy (1) is found.
        Directory.CreateDirectory(Bin & "Machines/Lathe (A)")
        ' Standard's script is written under the new name so that "Lathe (A)" is listed as a
        ' machine.
        File.WriteAllText(Bin & "Machines/Lathe (A)/Lathe (A).vb", Standard)
        ' Copy (1) already exists, so a correct reading of the name must step to Copy (2) rather
        ' than take "(A)" as a copy number.
        Directory.CreateDirectory(Bin & "Machines/Copy (1) of Lathe (A)")
        WithDialog(Of MWizard.NewMachineWizard)(WizardItem(F), Sub(W)
            Fill(W)
            Fill(W, "MachineClone1", "", "MachineList", "Lathe (A)")
            Suggested = UI.Find(Of TextBox)(W, "MachineName").Text
            ' Cancel creates nothing. The Finally in RunMaking removes the folders made here.
            UI.Click(W, "Cancel")
        End Sub)
        Assert.Equal("Copy (2) of Lathe (A)", Suggested)
    End Sub

    <Fact>
    Public Sub InvalidOrTakenNamesLabelsAndSettingsFilesAreRefusedAndTheWizardStaysOpen()
        RunMaking("Refused", "Machines/Copy (1) of Standard")
    End Sub

    Public Shared Sub Refused(ByVal F As MainForm)
        ' Two Nexts with no choice made reach the refusal, which keeps the page and shows a
        ' message.
        WithDialog(Of MWizard.NewMachineWizard)(WizardItem(F), Sub(W)
            Fill(W)
            Fill(W)
            Assert.Contains("Choose whether to create a new machine or to clone one.", UI.Answered.Last)
            Fill(W, "MachineCreate", "")
            ' Each case is "name|expected message". "A/B" holds a path separator, and "Standard"
            ' is an existing machine.
            For Each Case_ In {"A/B|The machine name is not valid", "Standard|A machine with this name already exists"}
                Fill(W, "MachineName", Case_.Split("|"c)(0))
                Assert.Contains(Case_.Split("|"c)(1), UI.Answered.Last)
            Next
            ' X is given twice, so the labels are refused.
            Fill(W, "MachineName", "Mill", "TxtPrimary", "X", "TxtSecondary", "X", "TxtSlave", "Z")
            Assert.Contains("Type three different axis labels.", UI.Answered.Last)
            ' Only Primary is changed, giving Y, X, Z, which are distinct. The settings name "a?b"
            ' then fails on its "?".
            Fill(W, "TxtPrimary", "Y", "TxtConfigName", "a?b")
            Assert.Contains("The settings file name is not valid", UI.Answered.Last)
            ' Every refusal above left the wizard on the labels page.
            Assert.Equal(3, W.CurrentPage)

            ' A folder that appears before Finish makes the copy fail: shown, and the wizard stays.
            UI.Click(W, "< Back")
            ' Back returns to the choice page, and this path clones Standard under the suggested
            ' name "Copy (1) of Standard".
            Fill(W, "MachineClone1", "", "MachineList", "Standard")
            Fill(W)
            ' The folder appears after the name was accepted, so the failure comes only when
            ' Finish copies the machine.
            Directory.CreateDirectory(Bin & "Machines/Copy (1) of Standard")
            Fill(W, "ConfigureLater", "")
            ' The message's lines are joined with " | " so both can be matched in one string.
            Assert.Contains("The machine could not be created: | The folder of the new machine already exists.", UI.Answered.Last.Replace(vbCrLf, " | "))
            Assert.True(W.Visible)
            Assert.Equal(4, W.CurrentPage)
            UI.Click(W, "Cancel")
        End Sub)
        ' Six messages: no choice, invalid name, taken name, repeated label, bad settings name and
        ' the failed copy.
        Assert.Equal(6, UI.Answered.Count)
        Assert.False(Directory.Exists(Bin & "Machines/Mill"))
    End Sub

    <Fact>
    Public Sub MachineExplorerListsTheMachinesFilesOpensAndRenamesThem()
        RunMaking("Explore", "Machines/Explore Test")
    End Sub

    Public Shared Sub Explore(ByVal F As MainForm)
        Dim Folder = Bin & "Machines/Explore Test/"
        Directory.CreateDirectory(Folder)
        For Each Name In {"Explore Test.vb", "a.ini", "notes.txt"}
            File.WriteAllText(Folder & Name, Name)
        Next
        Item(F.MnuMachines, "Machine explorer...").PerformClick()
        ' The explorer is not modal, so it is found among the open forms. Single fails if it is
        ' not open or is open twice.
        Dim E = Application.OpenForms.OfType(Of Machine_Explorer.Explorer).Single
        Dim Tree = UI.Find(Of TreeView)(E, "MachineTree")
        ' Every folder under Machines is a root node. Both sides are sorted because the tree's
        ' order is not asserted.
        Assert.Equal(Directory.GetDirectories(Bin & "Machines").Select(AddressOf Path.GetFileName).OrderBy(Function(N) N),
                     Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).OrderBy(Function(N) N))
        Dim Machine = Tree.Nodes.Cast(Of TreeNode).Single(Function(N) N.Text = "Explore Test")
        ' Nodes are read on each call, each as "text=image index".
        Dim Files = Function() Machine.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text & "=" & N.ImageIndex).ToList
        ' The script named after the machine comes first with image 1. The other files follow in
        ' an order not asserted, with image 2 for .ini and 3 otherwise.
        Assert.Equal("Explore Test.vb=1", Files()(0))
        Assert.Equal({"a.ini=2", "notes.txt=3"}, Files().Skip(1).OrderBy(Function(N) N))
        Dim Standard = Tree.Nodes.Cast(Of TreeNode).Single(Function(N) N.Text = "Standard").Nodes.Cast(Of TreeNode).Select(Function(N) N.Text & "=" & N.ImageIndex).ToList
        Assert.Equal("Standard.vb=1", Standard(0))
        Assert.Contains("Standard.ini=2", Standard)

        ' Double-clicking a file opens it (in Notepad, as nothing else opens it here).
        Dim Ini = Machine.Nodes.Cast(Of TreeNode).Single(Function(N) N.Text = "a.ini")
        Try
            ' OnNodeMouseDoubleClick is protected, so it is invoked by reflection with a
            ' left-button double click on the a.ini node.
            GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tree, {New TreeNodeMouseClickEventArgs(Ini, MouseButtons.Left, 2, 0, 0)})
            ' The path uses backslashes after the Bin folder, as the explorer builds it.
            Assert.Equal(Bin & "Machines\Explore Test\a.ini", NotepadOpened())
        Finally
            NotepadOpened(False)
        End Try

        ' Renaming a file renames it on disk; a name that is not valid or taken is refused.
        Dim Rename = Sub(Node As TreeNode, Name As String)
                         ' BeginEdit shows the tree's label TextBox. EndEdit(False) commits the
                         ' typed text rather than cancelling it, which is when the rename is
                         ' applied on disk.
                         Node.BeginEdit()
                         UI.AllControls(Tree).OfType(Of TextBox).Single.Text = Name
                         Node.EndEdit(False)
                     End Sub
        Dim Notes = Machine.Nodes.Cast(Of TreeNode).Single(Function(N) N.Text = "notes.txt")
        Rename(Notes, "notes.ini")
        ' The new extension changes the node's image to the .ini image.
        Assert.Equal("notes.ini=2", Notes.Text & "=" & Notes.ImageIndex)
        Assert.True(File.Exists(Folder & "notes.ini"))
        Assert.False(File.Exists(Folder & "notes.txt"))
        Rename(Ini, "a:b.ini")
        Assert.Contains("""a:b.ini"" is not a valid file name", UI.Answered.Last)
        Rename(Ini, "notes.ini")
        Assert.Contains("A file named ""notes.ini"" already exists.", UI.Answered.Last)
        ' Both refusals leave the node's text and the files on disk as they were.
        Assert.Equal("a.ini", Ini.Text)
        Assert.Equal({"Explore Test.vb", "a.ini", "notes.ini"}, Names(Folder))
        ' Closed so later code does not find the explorer still open.
        E.Close()
    End Sub

    ' ---- Issue 6 ----

    <Fact>
    Public Sub GenerateWithTheSampleMachineWritesTheItemsToolpathsOrSaysWhatIsWrong()
        ' The program is written into the Standard machine's folder and deleted in Finally, so
        ' other tests start without it.
        Dim Program = Bin & "Machines/Standard/Program.iso"
        Try
            Scenario.Run("MachinesTests.GenerateProgram")
        Finally
            File.Delete(Program)
        End Try
    End Sub

    Public Shared Sub GenerateProgram(ByVal F As MainForm)
        Dim Program = Bin & "Machines/Standard/Program.iso"
        ' Deleted first so that the read below proves this run wrote it.
        File.Delete(Program)
        ' The second square, of size 4 at (-10, 5), has corners from -12 to -8 in X and 3 to 7 in
        ' Y.
        AddString(F.Project, Square(F.Project, 20, 30), Square(F.Project, -10, 5, 4))

        ' No machine checked: Generate is disabled, and says so if it runs.
        Assert.False(Item(F.MnuEdit, "Generate G-code").Enabled)
        ' The handler runs even with the item disabled and refuses on its own.
        Generate(F)
        Assert.Contains("No machine is selected", UI.Answered.Last)

        Check(F, "Standard")
        Assert.True(Item(F.MnuEdit, "Generate G-code").Enabled)
        Generate(F)
        Assert.Contains("ISO program written to", UI.Answered.Last)
        Dim Lines = File.ReadAllLines(Program)
        ' The moves begin at the first square's corner. Each feed line writes only the axis that
        ' changes; "G0 Z 1.000" lifts between the squares, and F 0.020 is tool 0's feed.
        Dim Moves = Lines.SkipWhile(Function(L) Not L.StartsWith("   Y    25.000")).Take(13)
        Assert.Equal({"   Y    25.000 X    15.000", "G1 Z     0.000 F     0.020", "   X    25.000", "   Y    35.000", "   X    15.000", "   Y    25.000",
                      "G0 Z     1.000", "   Y     3.000 X   -12.000", "G1 Z     0.000 F     0.020", "   X    -8.000", "   Y     7.000", "   X   -12.000", "   Y     3.000"}, Moves)

        ' Labels the machine does not take (plane G19: Z Y X) are refused with the valid ones.
        File.Delete(Program)
        ' Plane G19 gives the labels Z, Y, X, while Standard accepts only Y, X, Z.
        F.MnuG19.PerformClick()
        ' Cleared so the count covers only this Generate.
        UI.Answered.Clear()
        Generate(F)
        Assert.Contains("Valid combinations for this machine are:", UI.Answered.Last)
        Assert.Contains("Primary Axis: (Y) Secondary Axis: (X) Slave Axis: (Z)", UI.Answered.Last)
        ' Generate shows exactly two messages here and writes no program.
        Assert.Equal(2, UI.Answered.Count)
        Assert.False(File.Exists(Program))
    End Sub

    <Fact>
    Public Sub CircleFunctionSetsTheSelectedCharactersOnACircleAndUndoPutsThemBack()
        Scenario.Run("MachinesTests.Circle")
    End Sub

    Public Shared Sub Circle(ByVal F As MainForm)
        ' Three size-10 squares 20 apart along X, all at Y 0.
        AddString(F.Project, Square(F.Project, 0, 0), Square(F.Project, 20, 0), Square(F.Project, 40, 0))
        F.MnuSelectAll.PerformClick()
        ' Each item is described relative to the circle centre (10, 20): its polar angle in
        ' degrees, "@" its radius, "/" its rotation.
        Dim Placed = Function() String.Join(" ", From S As Stringa In F.Project.Stringhe From C As Carattere In S.Car
                                                 Select Math.Round(Math.Atan2(C.GetOrigin.Y - 20, C.GetOrigin.X - 10) * 180 / Math.PI, 1) & "@" &
                                                        Math.Round(Math.Sqrt((C.GetOrigin.X - 10) ^ 2 + (C.GetOrigin.Y - 20) ^ 2), 2) & "/" & Math.Round(C.GetAngle, 1))
        ' The origins before any Apply, kept to check each Undo and each refused Apply.
        Dim Original = String.Join(" ", Origins(F.Project))
        Item(F.MnuCustomFunctions, "Circle").PerformClick()
        ' The Circle window is matched by its type's full name.
        Dim W = Application.OpenForms.Cast(Of Form).Single(Function(X) X.GetType.FullName = "MW_Circle.MainForm")
        ' The fields are radius, centre X, centre Y, start angle and extra space, then the
        ' direction and spacing radio buttons.
        Dim Apply = Sub(Values As String)
                        Dim V = Values.Split(","c)
                        For I = 0 To 4
                            UI.Find(Of TextBox)(W, {"Ray", "OX", "OY", "StartAngle", "ExtraSpace"}(I)).Text = V(I)
                        Next
                        UI.Find(Of RadioButton)(W, V(5)).Checked = True
                        UI.Find(Of RadioButton)(W, V(6)).Checked = True
                        UI.Click(W, "Apply")
                    End Sub
        ' Standard spacing steps by the widths (10 + 10) / (2 * 50) rad = 11.5 degrees; fixed by a third of the turn;
        ' custom by widths 50 % wider, 17.2 degrees. Each character turns tangent to the circle.
        For Each Case_ In {"50,10,20,90,0,Ccw,SpacingStd=90@50/180 101.5@50/191.5 112.9@50/202.9",
                           "50,10,20,90,0,Cw,SpacingStd=90@50/0 78.5@50/-11.5 67.1@50/-22.9",
                           "50,10,20,0,0,Ccw,SpacingFix=0@50/90 120@50/210 -120@50/330",
                           "50,10,20,90,50,Ccw,SpacingCustom=90@50/180 107.2@50/197.2 124.4@50/214.4"}
            Apply(Case_.Split("="c)(0))
            ' The rotation is the angle plus 90 for Ccw and minus 90 for Cw; for example 90 gives
            ' 180 and 0. Atan2 reports 240 as -120.
            Assert.Equal(Case_.Split("="c)(1), Placed())
            ' One Undo restores all three origins at once.
            Item(F.MnuEdit, "Undo").PerformClick()
            Assert.Equal(Original, String.Join(" ", Origins(F.Project)))
            F.MnuSelectAll.PerformClick() ' Undo leaves nothing selected
        Next

        UI.Answered.Clear()
        Apply("0,10,20,90,0,Ccw,SpacingStd")
        ' "abc" is not a number. The third Apply, made with nothing selected, gives the last
        ' message.
        Apply("50,abc,20,90,0,Ccw,SpacingStd")
        F.Project.UnSelectAll()
        Apply("50,10,20,90,0,Ccw,SpacingStd")
        ' Each message's text after "|" is cut at any colon before comparing.
        Assert.Equal({"The radius must be greater than 0.", "Please enter a number in every field.", "No characters selected"},
                     UI.Answered.Select(Function(A) A.Split("|"c)(1).Trim.Split(":"c)(0)))
        ' None of the refused applies moved an item.
        Assert.Equal(Original, String.Join(" ", Origins(F.Project)))
        W.Close()
    End Sub

    <Fact>
    Public Sub AFunctionWhoseScriptDoesNotCompileReportsItsErrorLineAndChangesNothing()
        Dim Folder = Bin & "Functions/Broken/"
        Directory.CreateDirectory(Folder)
        File.WriteAllLines(Folder & "Broken.vb", {"Module HandleIsoCode", "    Sub Main()", "        Project.MachineName = ""Ran""",
                                                  "        Project.SelectAll()", "        Project.NoSuchMember = 1", "    End Sub", "End Module"})
        Try
            Scenario.Run("MachinesTests.BrokenFunction")
        Finally
            ' Removed even when the scenario fails, so the Broken function is not listed for other
            ' tests.
            Directory.Delete(Folder, True)
        End Try
    End Sub

    Public Shared Sub BrokenFunction(ByVal F As MainForm)
        AddString(F.Project, Square(F.Project, 20, 30))
        ' Custom functions are listed by their folder names, so the script's folder gives the item
        ' "Broken".
        Item(F.MnuCustomFunctions, "Broken").PerformClick()
        Assert.Equal(2, UI.Answered.Count)
        Assert.Contains("Error on line 5", UI.Answered(0))
        ' The second message quotes the line that failed.
        Assert.Contains("Project.NoSuchMember = 1", UI.Answered(1))
        Assert.Equal("", F.Project.MachineName)
        Assert.True(F.Project.SelectionIsEmtpy)
        ' The name, selection and origin are unchanged, so no line of the script ran.
        Assert.Equal(New PointF(20, 30), Origins(F.Project).Single)
    End Sub

    <Fact>
    Public Sub EditMachineAndEditMachineConfigOpenTheScriptAndAChosenIniInNotepad()
        Scenario.Run("MachinesTests.EditMachine")
    End Sub

    Public Shared Sub EditMachine(ByVal F As MainForm)
        ' Editing the script is disabled until a machine is selected.
        Assert.False(Item(F.MnuEdit, "Edit machine script...").Enabled)
        Check(F, "Standard")
        Try
            Item(F.MnuEdit, "Edit machine script...").PerformClick()
            ' A message is shown before the editor opens.
            Assert.Contains("The machine script opens in the text editor", UI.Answered.Last)
            Assert.Equal(Bin & "Machines\Standard\Standard.vb", NotepadOpened())

            UI.Answer = Function(D)
                            ' The file dialog is picked by its editable ComboBox of exactly type
                            ' ComboBox. Other forms get False.
                            Dim Name = UI.AllControls(D).OfType(Of ComboBox).FirstOrDefault(Function(C) C.GetType Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown)
                            If Name Is Nothing Then Return False
                            Name.Text = "Standard.ini"
                            Return UI.Click(D, "Open")
                        End Function
            Item(F.MnuEdit, "Edit machine settings...").PerformClick()
            UI.Answer = Nothing
            ' The separators are normalised, since Bin ends in "/".
            Assert.Equal(Bin & "Machines/Standard/Standard.ini", NotepadOpened().Replace("\", "/"))
        Finally
            ' Ends any editor still open, without waiting.
            NotepadOpened(False)
        End Try
    End Sub
End Class
