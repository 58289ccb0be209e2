Partial Public Class Explorer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MachineTree As System.Windows.Forms.TreeView
    Friend WithEvents Icons As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MachineTree = New System.Windows.Forms.TreeView()
        Me.Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'MachineTree
        '
        Me.MachineTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MachineTree.ImageIndex = 0
        Me.MachineTree.ImageList = Me.Icons
        Me.MachineTree.LabelEdit = True
        Me.MachineTree.Location = New System.Drawing.Point(0, 0)
        Me.MachineTree.Name = "MachineTree"
        Me.MachineTree.SelectedImageIndex = 0
        Me.MachineTree.Size = New System.Drawing.Size(292, 373)
        Me.MachineTree.TabIndex = 0
        '
        'Icons
        '
        'Blank placeholders: 0 folder, 1 code, 2 settings, 3 other file.
        Me.Icons.Images.AddRange(New System.Drawing.Image() {New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16)})
        '
        'Explorer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 373)
        Me.Controls.Add(Me.MachineTree)
        Me.Name = "Explorer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Machine Explorer"
        Me.ResumeLayout(False)

    End Sub

End Class
