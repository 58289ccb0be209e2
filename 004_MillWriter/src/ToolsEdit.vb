' Shows the project's tool table in an editable grid and writes the results back into the project.
' The two-argument constructor must be used, because every handler reads Project. Load binds the
' grid straight to Project.ToolTable.Tol and builds a thirteen-column style whose axis headers
' come from the project. Closing re-points every character's tool at the entry with the same index
' in that table, then refreshes the project. Selecting a cell shows a tooltip taken from
' LanguageTips by column number.
Imports System.drawing
Partial Public Class ToolsEdit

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

    Public Project As SolvaRo.Project

    Private Sub ToolsEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGrid1.SuspendLayout()
        ' The grid edits the table's objects in place, so changes reach the project without a
        ' copy-back step.
        DataGrid1.DataSource = Project.ToolTable.Tol
        Dim TableStyle As New DataGridTableStyle()
        Dim C As DataGridBoolColumn
        Dim cs As DataGridTextBoxColumn
        ' A DataGrid applies a table style only when its MappingName matches the bound list's type
        ' name, so this style takes effect only if Tol is an ArrayList.
        TableStyle.MappingName = "ArrayList"
        TableStyle.HeaderFont = New Font("Verdana", 7, FontStyle.Bold)
        ToolTip1.AutoPopDelay = 8000
        ToolTip1.AutomaticDelay = 8000
        'Aggiungo le colonne
        cs = New DataGridTextBoxColumn()
        ' Column order here sets the column numbers that CurrentCellChanged uses, running from ID
        ' at 0 to VideoColor at 12.
        cs.MappingName = "ID" : cs.HeaderText = "ID" : cs.Width = 20 : cs.ReadOnly = True : TableStyle.GridColumnStyles.Add(cs)
        C = New DataGridBoolColumn()
        C.MappingName = "Active" : C.HeaderText = "Enabled" : C.AllowNull = False : C.Width = 50 : TableStyle.GridColumnStyles.Add(C)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "Label" : cs.HeaderText = "Tool" : cs.Width = 50 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "Diameter" : cs.HeaderText = "Dia" : cs.Width = 30 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "Feed" : cs.HeaderText = "Feed" : cs.Width = 35 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        ' Headers include the project's axis names, so a primary axis named "X" gives the header
        ' "init (X)".
        cs.MappingName = "PrimaryStartPos" : cs.HeaderText = "init (" & Project.PrimaryAxes.Trim & ")" : cs.Width = 70 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "SecondaryStartPos" : cs.HeaderText = "Init (" & Project.SecondaryAxes.Trim & ")" : cs.Width = 70 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "SlaveStartPos" : cs.HeaderText = "Init (" & Project.SlaveAxes.Trim & ")" : cs.Width = 70 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "SlaveWorkPos" : cs.HeaderText = "Work (" & Project.SlaveAxes.Trim & ")" : cs.Width = 70 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "SlaveReleasePos" : cs.HeaderText = "Rel (" & Project.SlaveAxes.Trim & ")" : cs.Width = 70 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "Spindle" : cs.HeaderText = "Rpm" : cs.Width = 40 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "Description" : cs.HeaderText = "Description" : cs.Width = 100 : TableStyle.GridColumnStyles.Add(cs)
        cs = New DataGridTextBoxColumn()
        cs.MappingName = "VideoColor" : cs.HeaderText = "Color" : cs.Width = 80 : TableStyle.GridColumnStyles.Add(cs)

        TableStyle.PreferredRowHeight = 18
        DataGrid1.TableStyles.Clear()
        DataGrid1.TableStyles.Add(TableStyle)
        DataGrid1.TableStyles(0).AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        ' Setting Checked raises CheckedChanged, which writes the same value back to the project.
        ShowDisabled.Checked = Project.ShowHideTool
        DataGrid1.ResumeLayout()
    End Sub

    Private Sub ToolsEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim S As SolvaRo.Stringa, Car As SolvaRo.Carattere
        For Each S In Project.Stringhe
            For Each Car In S.Car
                ' Tool.ID is used as a position in Tol, so this assumes each tool's ID equals its
                ' index in the list.
                Car.Tool = Project.ToolTable.Tol(Car.Tool.ID)
            Next
        Next
        Project.Refresh()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub


    Private Sub ShowDisabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDisabled.CheckedChanged
        Project.ShowHideTool = ShowDisabled.Checked
    End Sub

    Private Sub ToolsEdit_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the OK button 20 pixels from the right edge, so a 600-wide form with a 75-wide
        ' button gives Left = 505.
        BtnOk.Left = Me.Width - BtnOk.Width - 20
    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged
        Project.SetStatus(CStr(DataGrid1.CurrentCell.ColumnNumber))
        Select Case DataGrid1.CurrentCell.ColumnNumber
            ' Columns 0 to 12 are the thirteen columns added in Load, and LanguageTips needs at
            ' least that many items.
            Case 0 To 12
                ToolTip1.SetToolTip(DataGrid1, CStr(LanguageTips.Items(DataGrid1.CurrentCell.ColumnNumber)))

            Case Else
                ToolTip1.SetToolTip(DataGrid1, "Unknown")
        End Select
    End Sub

    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        ' Clicking clears the tooltip so the previous column's tip does not stay visible.
        ToolTip1.SetToolTip(DataGrid1, "")
    End Sub
End Class
