Partial Class Play
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Up As System.Windows.Forms.Button
    Friend WithEvents Down As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LeftToRight As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DownToUp As System.Windows.Forms.RadioButton
    Friend WithEvents UpToDown As System.Windows.Forms.RadioButton
    Friend WithEvents PreserveToolOrder As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents HighToLow As System.Windows.Forms.RadioButton
    Friend WithEvents LowToHigh As System.Windows.Forms.RadioButton
    Friend WithEvents RightToL As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents InsertionOrderSorting As System.Windows.Forms.CheckBox

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Play))
        Me.Up = New System.Windows.Forms.Button
        Me.Down = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RightToL = New System.Windows.Forms.RadioButton
        Me.LeftToRight = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DownToUp = New System.Windows.Forms.RadioButton
        Me.UpToDown = New System.Windows.Forms.RadioButton
        Me.PreserveToolOrder = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.HighToLow = New System.Windows.Forms.RadioButton
        Me.LowToHigh = New System.Windows.Forms.RadioButton
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.InsertionOrderSorting = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Up
        '
        Me.Up.AccessibleDescription = resources.GetString("Up.AccessibleDescription")
        Me.Up.AccessibleName = resources.GetString("Up.AccessibleName")
        Me.Up.Anchor = CType(resources.GetObject("Up.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Up.BackgroundImage = CType(resources.GetObject("Up.BackgroundImage"), System.Drawing.Image)
        Me.Up.Dock = CType(resources.GetObject("Up.Dock"), System.Windows.Forms.DockStyle)
        Me.Up.Enabled = CType(resources.GetObject("Up.Enabled"), Boolean)
        Me.Up.FlatStyle = CType(resources.GetObject("Up.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Up.Font = CType(resources.GetObject("Up.Font"), System.Drawing.Font)
        Me.Up.Image = CType(resources.GetObject("Up.Image"), System.Drawing.Image)
        Me.Up.ImageAlign = CType(resources.GetObject("Up.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Up.ImageIndex = CType(resources.GetObject("Up.ImageIndex"), Integer)
        Me.Up.ImeMode = CType(resources.GetObject("Up.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Up.Location = CType(resources.GetObject("Up.Location"), System.Drawing.Point)
        Me.Up.Name = "Up"
        Me.Up.RightToLeft = CType(resources.GetObject("Up.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Up.Size = CType(resources.GetObject("Up.Size"), System.Drawing.Size)
        Me.Up.TabIndex = CType(resources.GetObject("Up.TabIndex"), Integer)
        Me.Up.Text = resources.GetString("Up.Text")
        Me.Up.TextAlign = CType(resources.GetObject("Up.TextAlign"), System.Drawing.ContentAlignment)
        Me.Up.Visible = CType(resources.GetObject("Up.Visible"), Boolean)
        '
        'Down
        '
        Me.Down.AccessibleDescription = resources.GetString("Down.AccessibleDescription")
        Me.Down.AccessibleName = resources.GetString("Down.AccessibleName")
        Me.Down.Anchor = CType(resources.GetObject("Down.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Down.BackgroundImage = CType(resources.GetObject("Down.BackgroundImage"), System.Drawing.Image)
        Me.Down.Dock = CType(resources.GetObject("Down.Dock"), System.Windows.Forms.DockStyle)
        Me.Down.Enabled = CType(resources.GetObject("Down.Enabled"), Boolean)
        Me.Down.FlatStyle = CType(resources.GetObject("Down.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Down.Font = CType(resources.GetObject("Down.Font"), System.Drawing.Font)
        Me.Down.Image = CType(resources.GetObject("Down.Image"), System.Drawing.Image)
        Me.Down.ImageAlign = CType(resources.GetObject("Down.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Down.ImageIndex = CType(resources.GetObject("Down.ImageIndex"), Integer)
        Me.Down.ImeMode = CType(resources.GetObject("Down.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Down.Location = CType(resources.GetObject("Down.Location"), System.Drawing.Point)
        Me.Down.Name = "Down"
        Me.Down.RightToLeft = CType(resources.GetObject("Down.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Down.Size = CType(resources.GetObject("Down.Size"), System.Drawing.Size)
        Me.Down.TabIndex = CType(resources.GetObject("Down.TabIndex"), Integer)
        Me.Down.Text = resources.GetString("Down.Text")
        Me.Down.TextAlign = CType(resources.GetObject("Down.TextAlign"), System.Drawing.ContentAlignment)
        Me.Down.Visible = CType(resources.GetObject("Down.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RightToL, Me.LeftToRight})
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'RightToL
        '
        Me.RightToL.AccessibleDescription = resources.GetString("RightToL.AccessibleDescription")
        Me.RightToL.AccessibleName = resources.GetString("RightToL.AccessibleName")
        Me.RightToL.Anchor = CType(resources.GetObject("RightToL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RightToL.Appearance = CType(resources.GetObject("RightToL.Appearance"), System.Windows.Forms.Appearance)
        Me.RightToL.BackgroundImage = CType(resources.GetObject("RightToL.BackgroundImage"), System.Drawing.Image)
        Me.RightToL.CheckAlign = CType(resources.GetObject("RightToL.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RightToL.Dock = CType(resources.GetObject("RightToL.Dock"), System.Windows.Forms.DockStyle)
        Me.RightToL.Enabled = CType(resources.GetObject("RightToL.Enabled"), Boolean)
        Me.RightToL.FlatStyle = CType(resources.GetObject("RightToL.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RightToL.Font = CType(resources.GetObject("RightToL.Font"), System.Drawing.Font)
        Me.RightToL.Image = CType(resources.GetObject("RightToL.Image"), System.Drawing.Image)
        Me.RightToL.ImageAlign = CType(resources.GetObject("RightToL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RightToL.ImageIndex = CType(resources.GetObject("RightToL.ImageIndex"), Integer)
        Me.RightToL.ImeMode = CType(resources.GetObject("RightToL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RightToL.Location = CType(resources.GetObject("RightToL.Location"), System.Drawing.Point)
        Me.RightToL.Name = "RightToL"
        Me.RightToL.RightToLeft = CType(resources.GetObject("RightToL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RightToL.Size = CType(resources.GetObject("RightToL.Size"), System.Drawing.Size)
        Me.RightToL.TabIndex = CType(resources.GetObject("RightToL.TabIndex"), Integer)
        Me.RightToL.Text = resources.GetString("RightToL.Text")
        Me.RightToL.TextAlign = CType(resources.GetObject("RightToL.TextAlign"), System.Drawing.ContentAlignment)
        Me.RightToL.Visible = CType(resources.GetObject("RightToL.Visible"), Boolean)
        '
        'LeftToRight
        '
        Me.LeftToRight.AccessibleDescription = resources.GetString("LeftToRight.AccessibleDescription")
        Me.LeftToRight.AccessibleName = resources.GetString("LeftToRight.AccessibleName")
        Me.LeftToRight.Anchor = CType(resources.GetObject("LeftToRight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LeftToRight.Appearance = CType(resources.GetObject("LeftToRight.Appearance"), System.Windows.Forms.Appearance)
        Me.LeftToRight.BackgroundImage = CType(resources.GetObject("LeftToRight.BackgroundImage"), System.Drawing.Image)
        Me.LeftToRight.CheckAlign = CType(resources.GetObject("LeftToRight.CheckAlign"), System.Drawing.ContentAlignment)
        Me.LeftToRight.Checked = True
        Me.LeftToRight.Dock = CType(resources.GetObject("LeftToRight.Dock"), System.Windows.Forms.DockStyle)
        Me.LeftToRight.Enabled = CType(resources.GetObject("LeftToRight.Enabled"), Boolean)
        Me.LeftToRight.FlatStyle = CType(resources.GetObject("LeftToRight.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.LeftToRight.Font = CType(resources.GetObject("LeftToRight.Font"), System.Drawing.Font)
        Me.LeftToRight.Image = CType(resources.GetObject("LeftToRight.Image"), System.Drawing.Image)
        Me.LeftToRight.ImageAlign = CType(resources.GetObject("LeftToRight.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LeftToRight.ImageIndex = CType(resources.GetObject("LeftToRight.ImageIndex"), Integer)
        Me.LeftToRight.ImeMode = CType(resources.GetObject("LeftToRight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LeftToRight.Location = CType(resources.GetObject("LeftToRight.Location"), System.Drawing.Point)
        Me.LeftToRight.Name = "LeftToRight"
        Me.LeftToRight.RightToLeft = CType(resources.GetObject("LeftToRight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LeftToRight.Size = CType(resources.GetObject("LeftToRight.Size"), System.Drawing.Size)
        Me.LeftToRight.TabIndex = CType(resources.GetObject("LeftToRight.TabIndex"), Integer)
        Me.LeftToRight.TabStop = True
        Me.LeftToRight.Text = resources.GetString("LeftToRight.Text")
        Me.LeftToRight.TextAlign = CType(resources.GetObject("LeftToRight.TextAlign"), System.Drawing.ContentAlignment)
        Me.LeftToRight.Visible = CType(resources.GetObject("LeftToRight.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.DownToUp, Me.UpToDown})
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'DownToUp
        '
        Me.DownToUp.AccessibleDescription = resources.GetString("DownToUp.AccessibleDescription")
        Me.DownToUp.AccessibleName = resources.GetString("DownToUp.AccessibleName")
        Me.DownToUp.Anchor = CType(resources.GetObject("DownToUp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DownToUp.Appearance = CType(resources.GetObject("DownToUp.Appearance"), System.Windows.Forms.Appearance)
        Me.DownToUp.BackgroundImage = CType(resources.GetObject("DownToUp.BackgroundImage"), System.Drawing.Image)
        Me.DownToUp.CheckAlign = CType(resources.GetObject("DownToUp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.DownToUp.Dock = CType(resources.GetObject("DownToUp.Dock"), System.Windows.Forms.DockStyle)
        Me.DownToUp.Enabled = CType(resources.GetObject("DownToUp.Enabled"), Boolean)
        Me.DownToUp.FlatStyle = CType(resources.GetObject("DownToUp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.DownToUp.Font = CType(resources.GetObject("DownToUp.Font"), System.Drawing.Font)
        Me.DownToUp.Image = CType(resources.GetObject("DownToUp.Image"), System.Drawing.Image)
        Me.DownToUp.ImageAlign = CType(resources.GetObject("DownToUp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.DownToUp.ImageIndex = CType(resources.GetObject("DownToUp.ImageIndex"), Integer)
        Me.DownToUp.ImeMode = CType(resources.GetObject("DownToUp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DownToUp.Location = CType(resources.GetObject("DownToUp.Location"), System.Drawing.Point)
        Me.DownToUp.Name = "DownToUp"
        Me.DownToUp.RightToLeft = CType(resources.GetObject("DownToUp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DownToUp.Size = CType(resources.GetObject("DownToUp.Size"), System.Drawing.Size)
        Me.DownToUp.TabIndex = CType(resources.GetObject("DownToUp.TabIndex"), Integer)
        Me.DownToUp.Text = resources.GetString("DownToUp.Text")
        Me.DownToUp.TextAlign = CType(resources.GetObject("DownToUp.TextAlign"), System.Drawing.ContentAlignment)
        Me.DownToUp.Visible = CType(resources.GetObject("DownToUp.Visible"), Boolean)
        '
        'UpToDown
        '
        Me.UpToDown.AccessibleDescription = resources.GetString("UpToDown.AccessibleDescription")
        Me.UpToDown.AccessibleName = resources.GetString("UpToDown.AccessibleName")
        Me.UpToDown.Anchor = CType(resources.GetObject("UpToDown.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.UpToDown.Appearance = CType(resources.GetObject("UpToDown.Appearance"), System.Windows.Forms.Appearance)
        Me.UpToDown.BackgroundImage = CType(resources.GetObject("UpToDown.BackgroundImage"), System.Drawing.Image)
        Me.UpToDown.CheckAlign = CType(resources.GetObject("UpToDown.CheckAlign"), System.Drawing.ContentAlignment)
        Me.UpToDown.Checked = True
        Me.UpToDown.Dock = CType(resources.GetObject("UpToDown.Dock"), System.Windows.Forms.DockStyle)
        Me.UpToDown.Enabled = CType(resources.GetObject("UpToDown.Enabled"), Boolean)
        Me.UpToDown.FlatStyle = CType(resources.GetObject("UpToDown.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.UpToDown.Font = CType(resources.GetObject("UpToDown.Font"), System.Drawing.Font)
        Me.UpToDown.Image = CType(resources.GetObject("UpToDown.Image"), System.Drawing.Image)
        Me.UpToDown.ImageAlign = CType(resources.GetObject("UpToDown.ImageAlign"), System.Drawing.ContentAlignment)
        Me.UpToDown.ImageIndex = CType(resources.GetObject("UpToDown.ImageIndex"), Integer)
        Me.UpToDown.ImeMode = CType(resources.GetObject("UpToDown.ImeMode"), System.Windows.Forms.ImeMode)
        Me.UpToDown.Location = CType(resources.GetObject("UpToDown.Location"), System.Drawing.Point)
        Me.UpToDown.Name = "UpToDown"
        Me.UpToDown.RightToLeft = CType(resources.GetObject("UpToDown.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.UpToDown.Size = CType(resources.GetObject("UpToDown.Size"), System.Drawing.Size)
        Me.UpToDown.TabIndex = CType(resources.GetObject("UpToDown.TabIndex"), Integer)
        Me.UpToDown.TabStop = True
        Me.UpToDown.Text = resources.GetString("UpToDown.Text")
        Me.UpToDown.TextAlign = CType(resources.GetObject("UpToDown.TextAlign"), System.Drawing.ContentAlignment)
        Me.UpToDown.Visible = CType(resources.GetObject("UpToDown.Visible"), Boolean)
        '
        'PreserveToolOrder
        '
        Me.PreserveToolOrder.AccessibleDescription = resources.GetString("PreserveToolOrder.AccessibleDescription")
        Me.PreserveToolOrder.AccessibleName = resources.GetString("PreserveToolOrder.AccessibleName")
        Me.PreserveToolOrder.Anchor = CType(resources.GetObject("PreserveToolOrder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PreserveToolOrder.Appearance = CType(resources.GetObject("PreserveToolOrder.Appearance"), System.Windows.Forms.Appearance)
        Me.PreserveToolOrder.BackgroundImage = CType(resources.GetObject("PreserveToolOrder.BackgroundImage"), System.Drawing.Image)
        Me.PreserveToolOrder.CheckAlign = CType(resources.GetObject("PreserveToolOrder.CheckAlign"), System.Drawing.ContentAlignment)
        Me.PreserveToolOrder.Dock = CType(resources.GetObject("PreserveToolOrder.Dock"), System.Windows.Forms.DockStyle)
        Me.PreserveToolOrder.Enabled = CType(resources.GetObject("PreserveToolOrder.Enabled"), Boolean)
        Me.PreserveToolOrder.FlatStyle = CType(resources.GetObject("PreserveToolOrder.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.PreserveToolOrder.Font = CType(resources.GetObject("PreserveToolOrder.Font"), System.Drawing.Font)
        Me.PreserveToolOrder.Image = CType(resources.GetObject("PreserveToolOrder.Image"), System.Drawing.Image)
        Me.PreserveToolOrder.ImageAlign = CType(resources.GetObject("PreserveToolOrder.ImageAlign"), System.Drawing.ContentAlignment)
        Me.PreserveToolOrder.ImageIndex = CType(resources.GetObject("PreserveToolOrder.ImageIndex"), Integer)
        Me.PreserveToolOrder.ImeMode = CType(resources.GetObject("PreserveToolOrder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PreserveToolOrder.Location = CType(resources.GetObject("PreserveToolOrder.Location"), System.Drawing.Point)
        Me.PreserveToolOrder.Name = "PreserveToolOrder"
        Me.PreserveToolOrder.RightToLeft = CType(resources.GetObject("PreserveToolOrder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PreserveToolOrder.Size = CType(resources.GetObject("PreserveToolOrder.Size"), System.Drawing.Size)
        Me.PreserveToolOrder.TabIndex = CType(resources.GetObject("PreserveToolOrder.TabIndex"), Integer)
        Me.PreserveToolOrder.Text = resources.GetString("PreserveToolOrder.Text")
        Me.PreserveToolOrder.TextAlign = CType(resources.GetObject("PreserveToolOrder.TextAlign"), System.Drawing.ContentAlignment)
        Me.PreserveToolOrder.Visible = CType(resources.GetObject("PreserveToolOrder.Visible"), Boolean)
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = resources.GetString("GroupBox3.AccessibleDescription")
        Me.GroupBox3.AccessibleName = resources.GetString("GroupBox3.AccessibleName")
        Me.GroupBox3.Anchor = CType(resources.GetObject("GroupBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackgroundImage = CType(resources.GetObject("GroupBox3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.HighToLow, Me.LowToHigh, Me.PreserveToolOrder})
        Me.GroupBox3.Dock = CType(resources.GetObject("GroupBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox3.Enabled = CType(resources.GetObject("GroupBox3.Enabled"), Boolean)
        Me.GroupBox3.Font = CType(resources.GetObject("GroupBox3.Font"), System.Drawing.Font)
        Me.GroupBox3.ImeMode = CType(resources.GetObject("GroupBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox3.Location = CType(resources.GetObject("GroupBox3.Location"), System.Drawing.Point)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = CType(resources.GetObject("GroupBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox3.Size = CType(resources.GetObject("GroupBox3.Size"), System.Drawing.Size)
        Me.GroupBox3.TabIndex = CType(resources.GetObject("GroupBox3.TabIndex"), Integer)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = resources.GetString("GroupBox3.Text")
        Me.GroupBox3.Visible = CType(resources.GetObject("GroupBox3.Visible"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'HighToLow
        '
        Me.HighToLow.AccessibleDescription = resources.GetString("HighToLow.AccessibleDescription")
        Me.HighToLow.AccessibleName = resources.GetString("HighToLow.AccessibleName")
        Me.HighToLow.Anchor = CType(resources.GetObject("HighToLow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.HighToLow.Appearance = CType(resources.GetObject("HighToLow.Appearance"), System.Windows.Forms.Appearance)
        Me.HighToLow.BackgroundImage = CType(resources.GetObject("HighToLow.BackgroundImage"), System.Drawing.Image)
        Me.HighToLow.CheckAlign = CType(resources.GetObject("HighToLow.CheckAlign"), System.Drawing.ContentAlignment)
        Me.HighToLow.Dock = CType(resources.GetObject("HighToLow.Dock"), System.Windows.Forms.DockStyle)
        Me.HighToLow.Enabled = CType(resources.GetObject("HighToLow.Enabled"), Boolean)
        Me.HighToLow.FlatStyle = CType(resources.GetObject("HighToLow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.HighToLow.Font = CType(resources.GetObject("HighToLow.Font"), System.Drawing.Font)
        Me.HighToLow.Image = CType(resources.GetObject("HighToLow.Image"), System.Drawing.Image)
        Me.HighToLow.ImageAlign = CType(resources.GetObject("HighToLow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.HighToLow.ImageIndex = CType(resources.GetObject("HighToLow.ImageIndex"), Integer)
        Me.HighToLow.ImeMode = CType(resources.GetObject("HighToLow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.HighToLow.Location = CType(resources.GetObject("HighToLow.Location"), System.Drawing.Point)
        Me.HighToLow.Name = "HighToLow"
        Me.HighToLow.RightToLeft = CType(resources.GetObject("HighToLow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HighToLow.Size = CType(resources.GetObject("HighToLow.Size"), System.Drawing.Size)
        Me.HighToLow.TabIndex = CType(resources.GetObject("HighToLow.TabIndex"), Integer)
        Me.HighToLow.Text = resources.GetString("HighToLow.Text")
        Me.HighToLow.TextAlign = CType(resources.GetObject("HighToLow.TextAlign"), System.Drawing.ContentAlignment)
        Me.HighToLow.Visible = CType(resources.GetObject("HighToLow.Visible"), Boolean)
        '
        'LowToHigh
        '
        Me.LowToHigh.AccessibleDescription = resources.GetString("LowToHigh.AccessibleDescription")
        Me.LowToHigh.AccessibleName = resources.GetString("LowToHigh.AccessibleName")
        Me.LowToHigh.Anchor = CType(resources.GetObject("LowToHigh.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LowToHigh.Appearance = CType(resources.GetObject("LowToHigh.Appearance"), System.Windows.Forms.Appearance)
        Me.LowToHigh.BackgroundImage = CType(resources.GetObject("LowToHigh.BackgroundImage"), System.Drawing.Image)
        Me.LowToHigh.CheckAlign = CType(resources.GetObject("LowToHigh.CheckAlign"), System.Drawing.ContentAlignment)
        Me.LowToHigh.Checked = True
        Me.LowToHigh.Dock = CType(resources.GetObject("LowToHigh.Dock"), System.Windows.Forms.DockStyle)
        Me.LowToHigh.Enabled = CType(resources.GetObject("LowToHigh.Enabled"), Boolean)
        Me.LowToHigh.FlatStyle = CType(resources.GetObject("LowToHigh.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.LowToHigh.Font = CType(resources.GetObject("LowToHigh.Font"), System.Drawing.Font)
        Me.LowToHigh.Image = CType(resources.GetObject("LowToHigh.Image"), System.Drawing.Image)
        Me.LowToHigh.ImageAlign = CType(resources.GetObject("LowToHigh.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LowToHigh.ImageIndex = CType(resources.GetObject("LowToHigh.ImageIndex"), Integer)
        Me.LowToHigh.ImeMode = CType(resources.GetObject("LowToHigh.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LowToHigh.Location = CType(resources.GetObject("LowToHigh.Location"), System.Drawing.Point)
        Me.LowToHigh.Name = "LowToHigh"
        Me.LowToHigh.RightToLeft = CType(resources.GetObject("LowToHigh.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LowToHigh.Size = CType(resources.GetObject("LowToHigh.Size"), System.Drawing.Size)
        Me.LowToHigh.TabIndex = CType(resources.GetObject("LowToHigh.TabIndex"), Integer)
        Me.LowToHigh.TabStop = True
        Me.LowToHigh.Text = resources.GetString("LowToHigh.Text")
        Me.LowToHigh.TextAlign = CType(resources.GetObject("LowToHigh.TextAlign"), System.Drawing.ContentAlignment)
        Me.LowToHigh.Visible = CType(resources.GetObject("LowToHigh.Visible"), Boolean)
        '
        'MainPanel
        '
        Me.MainPanel.AccessibleDescription = resources.GetString("MainPanel.AccessibleDescription")
        Me.MainPanel.AccessibleName = resources.GetString("MainPanel.AccessibleName")
        Me.MainPanel.Anchor = CType(resources.GetObject("MainPanel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.AutoScroll = CType(resources.GetObject("MainPanel.AutoScroll"), Boolean)
        Me.MainPanel.AutoScrollMargin = CType(resources.GetObject("MainPanel.AutoScrollMargin"), System.Drawing.Size)
        Me.MainPanel.AutoScrollMinSize = CType(resources.GetObject("MainPanel.AutoScrollMinSize"), System.Drawing.Size)
        Me.MainPanel.BackgroundImage = CType(resources.GetObject("MainPanel.BackgroundImage"), System.Drawing.Image)
        Me.MainPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox3, Me.GroupBox2, Me.GroupBox1})
        Me.MainPanel.Dock = CType(resources.GetObject("MainPanel.Dock"), System.Windows.Forms.DockStyle)
        Me.MainPanel.Enabled = CType(resources.GetObject("MainPanel.Enabled"), Boolean)
        Me.MainPanel.Font = CType(resources.GetObject("MainPanel.Font"), System.Drawing.Font)
        Me.MainPanel.ImeMode = CType(resources.GetObject("MainPanel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.MainPanel.Location = CType(resources.GetObject("MainPanel.Location"), System.Drawing.Point)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.RightToLeft = CType(resources.GetObject("MainPanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.MainPanel.Size = CType(resources.GetObject("MainPanel.Size"), System.Drawing.Size)
        Me.MainPanel.TabIndex = CType(resources.GetObject("MainPanel.TabIndex"), Integer)
        Me.MainPanel.Text = resources.GetString("MainPanel.Text")
        Me.MainPanel.Visible = CType(resources.GetObject("MainPanel.Visible"), Boolean)
        '
        'InsertionOrderSorting
        '
        Me.InsertionOrderSorting.AccessibleDescription = resources.GetString("InsertionOrderSorting.AccessibleDescription")
        Me.InsertionOrderSorting.AccessibleName = resources.GetString("InsertionOrderSorting.AccessibleName")
        Me.InsertionOrderSorting.Anchor = CType(resources.GetObject("InsertionOrderSorting.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.InsertionOrderSorting.Appearance = CType(resources.GetObject("InsertionOrderSorting.Appearance"), System.Windows.Forms.Appearance)
        Me.InsertionOrderSorting.BackgroundImage = CType(resources.GetObject("InsertionOrderSorting.BackgroundImage"), System.Drawing.Image)
        Me.InsertionOrderSorting.CheckAlign = CType(resources.GetObject("InsertionOrderSorting.CheckAlign"), System.Drawing.ContentAlignment)
        Me.InsertionOrderSorting.Dock = CType(resources.GetObject("InsertionOrderSorting.Dock"), System.Windows.Forms.DockStyle)
        Me.InsertionOrderSorting.Enabled = CType(resources.GetObject("InsertionOrderSorting.Enabled"), Boolean)
        Me.InsertionOrderSorting.FlatStyle = CType(resources.GetObject("InsertionOrderSorting.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.InsertionOrderSorting.Font = CType(resources.GetObject("InsertionOrderSorting.Font"), System.Drawing.Font)
        Me.InsertionOrderSorting.Image = CType(resources.GetObject("InsertionOrderSorting.Image"), System.Drawing.Image)
        Me.InsertionOrderSorting.ImageAlign = CType(resources.GetObject("InsertionOrderSorting.ImageAlign"), System.Drawing.ContentAlignment)
        Me.InsertionOrderSorting.ImageIndex = CType(resources.GetObject("InsertionOrderSorting.ImageIndex"), Integer)
        Me.InsertionOrderSorting.ImeMode = CType(resources.GetObject("InsertionOrderSorting.ImeMode"), System.Windows.Forms.ImeMode)
        Me.InsertionOrderSorting.Location = CType(resources.GetObject("InsertionOrderSorting.Location"), System.Drawing.Point)
        Me.InsertionOrderSorting.Name = "InsertionOrderSorting"
        Me.InsertionOrderSorting.RightToLeft = CType(resources.GetObject("InsertionOrderSorting.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.InsertionOrderSorting.Size = CType(resources.GetObject("InsertionOrderSorting.Size"), System.Drawing.Size)
        Me.InsertionOrderSorting.TabIndex = CType(resources.GetObject("InsertionOrderSorting.TabIndex"), Integer)
        Me.InsertionOrderSorting.Text = resources.GetString("InsertionOrderSorting.Text")
        Me.InsertionOrderSorting.TextAlign = CType(resources.GetObject("InsertionOrderSorting.TextAlign"), System.Drawing.ContentAlignment)
        Me.InsertionOrderSorting.Visible = CType(resources.GetObject("InsertionOrderSorting.Visible"), Boolean)
        '
        'Play
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.InsertionOrderSorting)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.Down)
        Me.Controls.Add(Me.Up)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Play"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
