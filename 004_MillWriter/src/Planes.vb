' Edits a project's three axis labels and two invert flags. On load it fills a combo box with
' label triples read from the script file named after the project's machine, then shows the
' project's current values. Picking a combo entry splits it into the three text boxes. OK writes
' the values back, refreshes the project and closes. Project must be set before the form loads.
Partial Public Class Planes
  Public Project As SolvaRo.Project

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub

  Public Sub New(ByVal Project As SolvaRo.Project)
    Me.New()
    Me.Project = Project
  End Sub

  Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
    ' Or evaluates all three comparisons, so any equal pair (two blanks included) stops the save
    ' and leaves the project unchanged.
    If TxtPrimaryAxes.Text.Trim = TxtSecondaryAxes.Text.Trim Or TxtPrimaryAxes.Text.Trim = TxtSlaveAxes.Text.Trim Or _
      TxtSecondaryAxes.Text.Trim = TxtSlaveAxes.Text.Trim Then
      MsgBox("Labels duplicate.", MsgBoxStyle.Exclamation)
      Exit Sub
    End If
    Project.PrimaryAxes = TxtPrimaryAxes.Text.Trim
    Project.SecondaryAxes = TxtSecondaryAxes.Text.Trim
    Project.SlaveAxes = TxtSlaveAxes.Text.Trim
    Project.InvertY = CheckInvertY.Checked
    Project.InvertX = CheckInvertX.Checked
    Project.Refresh()
    Me.Close()
  End Sub

  Private Sub Planes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' This runs first because selecting index 0 fills the text boxes through the change handler;
    ' the lines below then replace those values with the project's saved ones.
    GetAxisFromMachine(Combinations)
    TxtPrimaryAxes.Text = Project.PrimaryAxes
    TxtSecondaryAxes.Text = Project.SecondaryAxes
    TxtSlaveAxes.Text = Project.SlaveAxes
    CheckInvertY.Checked = Project.InvertY
    CheckInvertX.Checked = Project.InvertX
  End Sub


  Public Function GetAxisFromMachine(ByVal Combo As System.Windows.Forms.ComboBox) As Boolean
    Dim MachinesPath, ScriptText, AxisLabel As String
    Dim AxisFilePath As String
    MachinesPath = (System.AppDomain.CurrentDomain.BaseDirectory() & "Machines")
    Machine.Text = Project.MachineName
    Try
      AxisFilePath = MachinesPath & "\" & Project.MachineName.Trim() & "\" & Project.MachineName.Trim() & ".vb"
      Dim oSR As System.IO.StreamReader
      oSR = System.IO.File.OpenText(AxisFilePath)
      ScriptText = oSR.ReadToEnd
      oSR.Close()
      ' This matches {{a;b;c}} blocks with three semicolon-free parts. For example, {{ X ; Y ; Z
      ' }} becomes the item "X Y Z".
      Dim oRE As New System.Text.RegularExpressions.Regex("[{][{][^;]+[;][^;]+[;][^;]+[}][}]")
      Dim oMC As System.Text.RegularExpressions.MatchCollection
      oMC = oRE.Matches(ScriptText)
      Dim N As Int32
      N = 0
      Combo.Items.Clear()
      For Each oMatch As System.Text.RegularExpressions.Match In oMC
        AxisLabel = oMatch.Value
        AxisLabel = AxisLabel.Replace("{", "")
        AxisLabel = AxisLabel.Replace("}", "")
        AxisLabel = AxisLabel.Replace(" ", "")
        AxisLabel = AxisLabel.Replace(";", " ")
        Combo.Items.Add(AxisLabel)
        N = N + 1
      Next
      If N <> 0 Then
        Combo.Visible = True
        Machine.Visible = True
        Combo.SelectedIndex = 0
      End If
    Catch ex As System.Exception
      Combo.Visible = False
      Machine.Visible = False
    End Try
  End Function

  Private Sub Combinations_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combinations.SelectedIndexChanged
    Try
      Dim Axes() As String
      Axes = Split(Me.Combinations.Text, " ", -1, CompareMethod.Text)
      ' An entry with fewer than three parts throws here and is silently ignored, leaving the
      ' earlier boxes already changed.
      TxtPrimaryAxes.Text = Axes(0)
      TxtSecondaryAxes.Text = Axes(1)
      TxtSlaveAxes.Text = Axes(2)
    Catch ex As Exception
    End Try
  End Sub
End Class
