' A four-page Windows Forms wizard that creates a new machine folder under the application's
' Machines directory. The folder is built either from templates embedded in the assembly or by
' copying an existing machine. ShowPage is the one place that switches panels, button states and
' CurrentPage and raises PageChange, and Back and Next move only through it. BtnNext_Click checks
' each page before moving on. On page 4, CreateMachine builds the folder and, unless the source's
' labels are kept, ApplyLabels rewrites the script's labels and settings file name. User-facing
' texts are read by index from the Language list box.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Text.RegularExpressions

Partial Public Class NewMachineWizard
    Inherits System.Windows.Forms.Form


#Region "  Form Controls  "
    Friend WithEvents TxtSecondary As System.Windows.Forms.TextBox
    Friend WithEvents Panel001 As System.Windows.Forms.Panel
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents Msg002 As System.Windows.Forms.Label
    Friend WithEvents Msg001 As System.Windows.Forms.Label

    Friend WithEvents Panel002 As System.Windows.Forms.Panel
    Friend WithEvents Panel002Top As System.Windows.Forms.Panel
    Friend WithEvents MachineList As System.Windows.Forms.ComboBox
    Friend WithEvents MainBox As System.Windows.Forms.GroupBox
    Friend WithEvents Options As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Used as a table of texts by index: items 0 and 1 are the Next captions, and items 2 to 6, 10
    ''' and 11 are the messages shown by BtnNext_Click and CreateMachine.
    ''' </summary>
    Friend WithEvents Language As System.Windows.Forms.ListBox
    Friend WithEvents MachineClone2 As System.Windows.Forms.RadioButton
    Friend WithEvents MachineCreate As System.Windows.Forms.RadioButton
    Friend WithEvents Msg004 As System.Windows.Forms.Label
    Friend WithEvents Msg003 As System.Windows.Forms.Label
    Friend WithEvents Panel001Image As System.Windows.Forms.Panel
    Friend WithEvents Panel001PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Panel003 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Msg006 As System.Windows.Forms.Label
    Friend WithEvents Msg005 As System.Windows.Forms.Label
    Friend WithEvents MachineName As System.Windows.Forms.TextBox
    Friend WithEvents Msg007 As System.Windows.Forms.Label
    Friend WithEvents MachineClone1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel004 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Msg008 As System.Windows.Forms.Label
    Friend WithEvents Msg009 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ConfigureLater As System.Windows.Forms.RadioButton
    Friend WithEvents ConfigureNow As System.Windows.Forms.RadioButton
    Friend WithEvents LabelsBox As System.Windows.Forms.GroupBox
    Friend WithEvents TxtPrimary As System.Windows.Forms.TextBox
    Friend WithEvents TxtConfigName As System.Windows.Forms.TextBox


    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Designer components are disposed only on an explicit Dispose call, not on the finalizer
    ''' path.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtSlave As System.Windows.Forms.TextBox
    Friend WithEvents LblPrimary As System.Windows.Forms.Label
    Friend WithEvents LblSecondary As System.Windows.Forms.Label
    Friend WithEvents LblSlave As System.Windows.Forms.Label
    Friend WithEvents LblFilename As System.Windows.Forms.Label

#End Region
    ''' <summary>
    ''' Assigned only after a successful creation with ConfigureNow checked, just before this form
    ''' closes.
    ''' </summary>
    Public Explorer As Machine_Explorer.Explorer


    ''' <summary>
    ''' Holds 1 to 4; change it only through ShowPage so the panels, buttons and PageChange stay in
    ''' step.
    ''' </summary>
    Public CurrentPage As Integer = 1

    Public Event PageChange As PageChangeEventHandler

    ''' <summary>
    ''' Ends with a backslash so a machine name can be appended directly, as CreateMachine and the
    ''' page 3 existence check do.
    ''' </summary>
    Private MachinesPath As String = AppDomain.CurrentDomain.BaseDirectory & "Machines\"

    Private Sub NewMachineWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first machine is selected only when FillMachineList reports success; otherwise
        ' nothing is selected, and page 2 then refuses a clone with message 3.
        If FillMachineList(MachineList) Then MachineList.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shows one page over the others' area and raises PageChange with its number.
    ''' </summary>
    Private Sub ShowPage(ByVal Page As Integer)
        CurrentPage = Page
        Panel001.Visible = (Page = 1)
        Panel002.Visible = (Page = 2)
        Panel003.Visible = (Page = 3)
        Panel004.Visible = (Page = 4)
        ' Page 1 disables Back, so BtnBack_Click never asks for page 0.
        BtnBack.Enabled = (Page > 1)
        ' Page 4 is the last page, so its Next carries the finishing caption from item 1.
        If Page = 4 Then
            BtnNext.Text = Language.Items(1)
        Else
            BtnNext.Text = Language.Items(0)
        End If
        ' Raised after the panels switch, so handlers see the new page already visible.
        RaiseEvent PageChange(Page)
    End Sub

    Private Function Labels() As String()
        ' Trimmed, so "A " and "A" count as the same label in LabelsAreValid and are written
        ' without the space.
        Return New String() {TxtPrimary.Text.Trim, TxtSecondary.Text.Trim, TxtSlave.Text.Trim}
    End Function

    ''' <summary>
    ''' The three labels are filled in and differ from each other.
    ''' </summary>
    Private Function LabelsAreValid() As Boolean
        Dim L() As String = Labels()
        ' For example, "X", "Y", "X" fails on L(0) <> L(2); And evaluates every test, which has no
        ' side effects here.
        Return L(0) <> "" And L(1) <> "" And L(2) <> "" And L(0) <> L(1) And L(0) <> L(2) And L(1) <> L(2)
    End Function

    Private Function ConfigName() As String
        ' The typed name always gets the .ini extension: "Setup" and "Setup.txt" both give
        ' "Setup.ini". It is used only when LabelsBox is enabled, which is when page 3 has
        ' validated it.
        Return IO.Path.ChangeExtension(TxtConfigName.Text.Trim, ".ini")
    End Function

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        ShowPage(CurrentPage - 1)
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each page is checked before the next one shows; a refusal shows its Language message and
    ''' keeps the page. The Next of page 4 creates the machine and ends the wizard.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        ' Index into Language of the refusal message; the first failing check wins, so on page 3
        ' an existing folder (5) is reported before any label problem.
        Dim Refused As Integer = -1
        If CurrentPage = 2 AndAlso Not (MachineCreate.Checked Or MachineClone1.Checked Or MachineClone2.Checked) Then
            Refused = 2
        ElseIf CurrentPage = 2 AndAlso Not MachineCreate.Checked AndAlso MachineList.SelectedIndex < 0 Then
            Refused = 3
        ElseIf CurrentPage = 3 AndAlso Not IsValidFileName(MachineName.Text) Then
            Refused = 4
        ElseIf CurrentPage = 3 AndAlso IO.Directory.Exists(MachinesPath & MachineName.Text.Trim) Then
            Refused = 5
        ElseIf CurrentPage = 3 AndAlso LabelsBox.Enabled AndAlso Not LabelsAreValid() Then
            Refused = 6
        ElseIf CurrentPage = 3 AndAlso LabelsBox.Enabled AndAlso Not IsValidFileName(TxtConfigName.Text) Then
            Refused = 10
        End If

        If Refused >= 0 Then
            MsgBox(Language.Items(Refused), MsgBoxStyle.Exclamation)
        ElseIf CurrentPage < 4 Then
            ' Runs each time page 2 is left, so going back and changing the choice also resets
            ' whether page 3 asks for labels.
            If CurrentPage = 2 Then
                ' A clone that keeps the source's labels and settings takes none from page 3.
                If Not MachineCreate.Checked Then MachineName.Text = SuggestFileName(MachineList.Text)
                LabelsBox.Enabled = Not MachineClone1.Checked
            End If
            ShowPage(CurrentPage + 1)
        ElseIf CreateMachine() Then
            If ConfigureNow.Checked Then
                Explorer = New Machine_Explorer.Explorer
                Explorer.Show()
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Creates Machines\name\ from the sample machine built into this library, or as a copy of the
    ''' chosen machine with its script renamed name.vb. A failure is shown and keeps the wizard open.
    ''' </summary>
    Private Function CreateMachine() As Boolean
        Dim Folder As String = MachinesPath & MachineName.Text.Trim & "\"
        Dim Script As String = Folder & MachineName.Text.Trim & ".vb"
        Try
            If MachineCreate.Checked Then
                ' The template branch writes the embedded Standard.vb as the script and
                ' Standard.ini under the chosen settings name.
                IO.Directory.CreateDirectory(Folder)
                IO.File.WriteAllText(Script, Template("Standard.vb"))
                IO.File.WriteAllText(Folder & ConfigName(), Template("Standard.ini"))
            Else
                ' Copies the chosen machine's whole folder; the copied script still carries the
                ' source's name, hence the move below, which throws into the Catch if that file is
                ' absent.
                CopyDirectory(MachinesPath & MachineList.Text, Folder, Language)
                IO.File.Move(Folder & MachineList.Text & ".vb", Script)
            End If
            ' Machines made from the template also pass through here, so the template's labels and
            ' settings name are replaced too.
            If Not MachineClone1.Checked Then ApplyLabels(Folder, Script)
            Return True
        Catch ex As Exception
            ' Any file or resource failure is reported as message 11 followed by the exception
            ' text.
            MsgBox(Language.Items(11) & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function

    Private Function Template(ByVal Name As String) As String
        ' An unknown resource name yields Nothing for the stream, so the StreamReader constructor
        ' throws and CreateMachine reports it.
        Dim Reader As New IO.StreamReader(GetType(NewMachineWizard).Assembly.GetManifestResourceStream(Name))
        Try
            Return Reader.ReadToEnd
        Finally
            Reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Writes the labels of page 3 into the script's {{primary; secondary; slave}} lines and
    ''' ValidCombination calls, and the settings file name into its "name.ini" text, renaming the
    ''' file it named when the folder holds it.
    ''' </summary>
    Private Sub ApplyLabels(ByVal Folder As String, ByVal Script As String)
        Dim Text As String = IO.File.ReadAllText(Script)
        ' Only the first quoted *.ini string in the script is taken as the old settings name; with
        ' no match the group value is empty and nothing is renamed.
        Dim OldConfig As String = Regex.Match(Text, """([^""]+\.ini)""", RegexOptions.IgnoreCase).Groups(1).Value
        ' The rename keeps the settings file in step with the name written into the script below;
        ' if the target already exists, Move throws and CreateMachine reports it.
        If OldConfig <> "" AndAlso OldConfig <> ConfigName() AndAlso IO.File.Exists(Folder & OldConfig) Then
            IO.File.Move(Folder & OldConfig, Folder & ConfigName())
        End If
        ' "$" doubled: the replacements are plain text.
        Text = Regex.Replace(Text, """[^""]+\.ini""", ("""" & ConfigName() & """").Replace("$", "$$"), RegexOptions.IgnoreCase)
        ' Matches {{a; b; c}} with exactly three non-empty, semicolon-separated parts; labels "L",
        ' "R", "T" give {{L; R; T}}, and a label "A$1" stays literally A$1 instead of being read
        ' as group 1.
        Text = Regex.Replace(Text, "[{][{][^;]+[;][^;]+[;][^;]+[}][}]", ("{{" & String.Join("; ", Labels) & "}}").Replace("$", "$$"))
        ' Spaces after the commas are optional in the pattern, but the replacement always writes
        ' one, for example ValidCombination("L", "R", "T").
        Text = Regex.Replace(Text, "ValidCombination\(""[^""]*"", *""[^""]*"", *""[^""]*""\)", ("ValidCombination(""" & String.Join(""", """, Labels) & """)").Replace("$", "$$"))
        IO.File.WriteAllText(Script, Text)
    End Sub
End Class

''' <summary>
''' The type of NewMachineWizard.PageChange: Page is the number of the page just shown.
''' </summary>
Public Delegate Sub PageChangeEventHandler(ByVal Page As Integer)
