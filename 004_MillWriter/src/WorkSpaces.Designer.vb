Partial Class WorkSpaces
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Language As System.Windows.Forms.ListBox
    Friend WithEvents WorkSetList As System.Windows.Forms.ListBox
    Friend WithEvents BtnRemove As System.Windows.Forms.Button
    Friend WithEvents NewWorkSet As System.Windows.Forms.GroupBox
    Friend WithEvents RadCircle As System.Windows.Forms.RadioButton
    Friend WithEvents RadRectangle As System.Windows.Forms.RadioButton
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblWidth As System.Windows.Forms.Label
    Friend WithEvents TxtWidth As System.Windows.Forms.TextBox
    Friend WithEvents LblHeight As System.Windows.Forms.Label
    Friend WithEvents TxtHeight As System.Windows.Forms.TextBox
    Friend WithEvents LblOriginSecondary As System.Windows.Forms.Label
    Friend WithEvents TxtOriginSecondary As System.Windows.Forms.TextBox
    Friend WithEvents LblOriginPrimary As System.Windows.Forms.Label
    Friend WithEvents TxtOriginPrimary As System.Windows.Forms.TextBox
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Language = New System.Windows.Forms.ListBox
        Me.WorkSetList = New System.Windows.Forms.ListBox
        Me.BtnRemove = New System.Windows.Forms.Button
        Me.NewWorkSet = New System.Windows.Forms.GroupBox
        Me.RadCircle = New System.Windows.Forms.RadioButton
        Me.RadRectangle = New System.Windows.Forms.RadioButton
        Me.LblName = New System.Windows.Forms.Label
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.LblWidth = New System.Windows.Forms.Label
        Me.TxtWidth = New System.Windows.Forms.TextBox
        Me.LblHeight = New System.Windows.Forms.Label
        Me.TxtHeight = New System.Windows.Forms.TextBox
        Me.LblOriginSecondary = New System.Windows.Forms.Label
        Me.TxtOriginSecondary = New System.Windows.Forms.TextBox
        Me.LblOriginPrimary = New System.Windows.Forms.Label
        Me.TxtOriginPrimary = New System.Windows.Forms.TextBox
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.NewWorkSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'Language
        '
        Me.Language.Items.AddRange(New Object() {"Please type a number.", "The size must be greater than 0.", "Radius", "Width"})
        Me.Language.Location = New System.Drawing.Point(0, 0)
        Me.Language.Name = "Language"
        Me.Language.Size = New System.Drawing.Size(10, 10)
        Me.Language.Visible = False
        '
        'WorkSetList
        '
        Me.WorkSetList.Location = New System.Drawing.Point(12, 12)
        Me.WorkSetList.Name = "WorkSetList"
        Me.WorkSetList.Size = New System.Drawing.Size(180, 199)
        Me.WorkSetList.TabIndex = 0
        '
        'BtnRemove
        '
        Me.BtnRemove.Location = New System.Drawing.Point(12, 222)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(90, 26)
        Me.BtnRemove.TabIndex = 1
        Me.BtnRemove.Text = "Remove"
        '
        'NewWorkSet
        '
        Me.NewWorkSet.Controls.Add(Me.RadCircle)
        Me.NewWorkSet.Controls.Add(Me.RadRectangle)
        Me.NewWorkSet.Controls.Add(Me.LblName)
        Me.NewWorkSet.Controls.Add(Me.TxtName)
        Me.NewWorkSet.Controls.Add(Me.LblWidth)
        Me.NewWorkSet.Controls.Add(Me.TxtWidth)
        Me.NewWorkSet.Controls.Add(Me.LblHeight)
        Me.NewWorkSet.Controls.Add(Me.TxtHeight)
        Me.NewWorkSet.Controls.Add(Me.LblOriginSecondary)
        Me.NewWorkSet.Controls.Add(Me.TxtOriginSecondary)
        Me.NewWorkSet.Controls.Add(Me.LblOriginPrimary)
        Me.NewWorkSet.Controls.Add(Me.TxtOriginPrimary)
        Me.NewWorkSet.Controls.Add(Me.BtnAdd)
        Me.NewWorkSet.Location = New System.Drawing.Point(204, 6)
        Me.NewWorkSet.Name = "NewWorkSet"
        Me.NewWorkSet.Size = New System.Drawing.Size(214, 210)
        Me.NewWorkSet.TabIndex = 2
        Me.NewWorkSet.TabStop = False
        Me.NewWorkSet.Text = "New workspace"
        '
        'RadCircle
        '
        Me.RadCircle.Checked = True
        Me.RadCircle.Location = New System.Drawing.Point(10, 18)
        Me.RadCircle.Name = "RadCircle"
        Me.RadCircle.Size = New System.Drawing.Size(90, 22)
        Me.RadCircle.TabIndex = 0
        Me.RadCircle.TabStop = True
        Me.RadCircle.Text = "Circle"
        '
        'RadRectangle
        '
        Me.RadRectangle.Location = New System.Drawing.Point(104, 18)
        Me.RadRectangle.Name = "RadRectangle"
        Me.RadRectangle.Size = New System.Drawing.Size(100, 22)
        Me.RadRectangle.TabIndex = 1
        Me.RadRectangle.Text = "Rectangle"
        '
        'LblName
        '
        Me.LblName.Location = New System.Drawing.Point(10, 50)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(70, 16)
        Me.LblName.Text = "Name"
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(84, 47)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(120, 20)
        Me.TxtName.TabIndex = 2
        '
        'LblWidth
        '
        Me.LblWidth.Location = New System.Drawing.Point(10, 78)
        Me.LblWidth.Name = "LblWidth"
        Me.LblWidth.Size = New System.Drawing.Size(70, 16)
        Me.LblWidth.Text = "Radius"
        '
        'TxtWidth
        '
        Me.TxtWidth.Location = New System.Drawing.Point(84, 75)
        Me.TxtWidth.Name = "TxtWidth"
        Me.TxtWidth.Size = New System.Drawing.Size(120, 20)
        Me.TxtWidth.TabIndex = 3
        Me.TxtWidth.Text = "50"
        '
        'LblHeight
        '
        Me.LblHeight.Location = New System.Drawing.Point(10, 106)
        Me.LblHeight.Name = "LblHeight"
        Me.LblHeight.Size = New System.Drawing.Size(70, 16)
        Me.LblHeight.Text = "Height"
        '
        'TxtHeight
        '
        Me.TxtHeight.Enabled = False
        Me.TxtHeight.Location = New System.Drawing.Point(84, 103)
        Me.TxtHeight.Name = "TxtHeight"
        Me.TxtHeight.Size = New System.Drawing.Size(120, 20)
        Me.TxtHeight.TabIndex = 4
        Me.TxtHeight.Text = "50"
        '
        'LblOriginSecondary
        '
        Me.LblOriginSecondary.Location = New System.Drawing.Point(10, 134)
        Me.LblOriginSecondary.Name = "LblOriginSecondary"
        Me.LblOriginSecondary.Size = New System.Drawing.Size(70, 16)
        Me.LblOriginSecondary.Text = "X"
        '
        'TxtOriginSecondary
        '
        Me.TxtOriginSecondary.Location = New System.Drawing.Point(84, 131)
        Me.TxtOriginSecondary.Name = "TxtOriginSecondary"
        Me.TxtOriginSecondary.Size = New System.Drawing.Size(120, 20)
        Me.TxtOriginSecondary.TabIndex = 5
        Me.TxtOriginSecondary.Text = "0"
        '
        'LblOriginPrimary
        '
        Me.LblOriginPrimary.Location = New System.Drawing.Point(10, 162)
        Me.LblOriginPrimary.Name = "LblOriginPrimary"
        Me.LblOriginPrimary.Size = New System.Drawing.Size(70, 16)
        Me.LblOriginPrimary.Text = "Y"
        '
        'TxtOriginPrimary
        '
        Me.TxtOriginPrimary.Location = New System.Drawing.Point(84, 159)
        Me.TxtOriginPrimary.Name = "TxtOriginPrimary"
        Me.TxtOriginPrimary.Size = New System.Drawing.Size(120, 20)
        Me.TxtOriginPrimary.TabIndex = 6
        Me.TxtOriginPrimary.Text = "0"
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(114, 184)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(90, 22)
        Me.BtnAdd.TabIndex = 7
        Me.BtnAdd.Text = "Add"
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnClose.Location = New System.Drawing.Point(328, 222)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(90, 26)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "Close"
        '
        'WorkSpaces
        '
        Me.AcceptButton = Me.BtnAdd
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(430, 260)
        Me.Controls.Add(Me.Language)
        Me.Controls.Add(Me.WorkSetList)
        Me.Controls.Add(Me.BtnRemove)
        Me.Controls.Add(Me.NewWorkSet)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WorkSpaces"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Workspaces"
        Me.NewWorkSet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
