Partial Class ScrollAndZoom
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents N As System.Windows.Forms.PictureBox
    Friend WithEvents S As System.Windows.Forms.PictureBox
    Friend WithEvents W As System.Windows.Forms.PictureBox
    Friend WithEvents E As System.Windows.Forms.PictureBox
    Friend WithEvents NE As System.Windows.Forms.PictureBox
    Friend WithEvents SE As System.Windows.Forms.PictureBox
    Friend WithEvents SW As System.Windows.Forms.PictureBox
    Friend WithEvents ScrollControl As System.Windows.Forms.GroupBox
    Friend WithEvents NW As System.Windows.Forms.PictureBox
    Friend WithEvents ScrollImages As System.Windows.Forms.ImageList
    Friend WithEvents ZoomImages As System.Windows.Forms.ImageList
    Friend WithEvents ZoomOut As System.Windows.Forms.Button
    Friend WithEvents ZoomIn As System.Windows.Forms.Button
    Friend WithEvents Reset As System.Windows.Forms.Button
    Friend WithEvents ZoomControl As System.Windows.Forms.GroupBox
    Friend WithEvents ScrollIncrement As System.Windows.Forms.ComboBox
    Friend WithEvents ZoomFactor As System.Windows.Forms.ComboBox
    Friend WithEvents ScaleFactor As System.Windows.Forms.ComboBox
    Friend WithEvents ScrollBtn As System.Windows.Forms.RadioButton
    Friend WithEvents ScaleControl As System.Windows.Forms.GroupBox
    Friend WithEvents ModeControl As System.Windows.Forms.GroupBox
    Friend WithEvents ShiftBtn As System.Windows.Forms.RadioButton
    Friend WithEvents Language As System.Windows.Forms.ListBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ScrollAndZoom))
        Me.ScrollControl = New System.Windows.Forms.GroupBox
        Me.Reset = New System.Windows.Forms.Button
        Me.ScrollIncrement = New System.Windows.Forms.ComboBox
        Me.NW = New System.Windows.Forms.PictureBox
        Me.W = New System.Windows.Forms.PictureBox
        Me.SW = New System.Windows.Forms.PictureBox
        Me.S = New System.Windows.Forms.PictureBox
        Me.E = New System.Windows.Forms.PictureBox
        Me.SE = New System.Windows.Forms.PictureBox
        Me.N = New System.Windows.Forms.PictureBox
        Me.NE = New System.Windows.Forms.PictureBox
        Me.ZoomOut = New System.Windows.Forms.Button
        Me.ZoomIn = New System.Windows.Forms.Button
        Me.ScrollImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ZoomImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ZoomControl = New System.Windows.Forms.GroupBox
        Me.ZoomFactor = New System.Windows.Forms.ComboBox
        Me.ScaleFactor = New System.Windows.Forms.ComboBox
        Me.ScaleControl = New System.Windows.Forms.GroupBox
        Me.ModeControl = New System.Windows.Forms.GroupBox
        Me.ShiftBtn = New System.Windows.Forms.RadioButton
        Me.ScrollBtn = New System.Windows.Forms.RadioButton
        Me.Language = New System.Windows.Forms.ListBox
        Me.ScrollControl.SuspendLayout()
        Me.ZoomControl.SuspendLayout()
        Me.ScaleControl.SuspendLayout()
        Me.ModeControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'ScrollControl
        '
        Me.ScrollControl.AccessibleDescription = resources.GetString("ScrollControl.AccessibleDescription")
        Me.ScrollControl.AccessibleName = resources.GetString("ScrollControl.AccessibleName")
        Me.ScrollControl.Anchor = CType(resources.GetObject("ScrollControl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ScrollControl.BackColor = System.Drawing.SystemColors.Control
        Me.ScrollControl.BackgroundImage = CType(resources.GetObject("ScrollControl.BackgroundImage"), System.Drawing.Image)
        Me.ScrollControl.Controls.Add(Me.Reset)
        Me.ScrollControl.Controls.Add(Me.ScrollIncrement)
        Me.ScrollControl.Controls.Add(Me.NW)
        Me.ScrollControl.Controls.Add(Me.W)
        Me.ScrollControl.Controls.Add(Me.SW)
        Me.ScrollControl.Controls.Add(Me.S)
        Me.ScrollControl.Controls.Add(Me.E)
        Me.ScrollControl.Controls.Add(Me.SE)
        Me.ScrollControl.Controls.Add(Me.N)
        Me.ScrollControl.Controls.Add(Me.NE)
        Me.ScrollControl.Dock = CType(resources.GetObject("ScrollControl.Dock"), System.Windows.Forms.DockStyle)
        Me.ScrollControl.Enabled = CType(resources.GetObject("ScrollControl.Enabled"), Boolean)
        Me.ScrollControl.Font = CType(resources.GetObject("ScrollControl.Font"), System.Drawing.Font)
        Me.ScrollControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ScrollControl.ImeMode = CType(resources.GetObject("ScrollControl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ScrollControl.Location = CType(resources.GetObject("ScrollControl.Location"), System.Drawing.Point)
        Me.ScrollControl.Name = "ScrollControl"
        Me.ScrollControl.RightToLeft = CType(resources.GetObject("ScrollControl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ScrollControl.Size = CType(resources.GetObject("ScrollControl.Size"), System.Drawing.Size)
        Me.ScrollControl.TabIndex = CType(resources.GetObject("ScrollControl.TabIndex"), Integer)
        Me.ScrollControl.TabStop = False
        Me.ScrollControl.Text = resources.GetString("ScrollControl.Text")
        Me.ScrollControl.Visible = CType(resources.GetObject("ScrollControl.Visible"), Boolean)
        '
        'Reset
        '
        Me.Reset.AccessibleDescription = resources.GetString("Reset.AccessibleDescription")
        Me.Reset.AccessibleName = resources.GetString("Reset.AccessibleName")
        Me.Reset.Anchor = CType(resources.GetObject("Reset.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Reset.BackColor = System.Drawing.SystemColors.Control
        Me.Reset.BackgroundImage = CType(resources.GetObject("Reset.BackgroundImage"), System.Drawing.Image)
        Me.Reset.Dock = CType(resources.GetObject("Reset.Dock"), System.Windows.Forms.DockStyle)
        Me.Reset.Enabled = CType(resources.GetObject("Reset.Enabled"), Boolean)
        Me.Reset.FlatStyle = CType(resources.GetObject("Reset.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Reset.Font = CType(resources.GetObject("Reset.Font"), System.Drawing.Font)
        Me.Reset.Image = CType(resources.GetObject("Reset.Image"), System.Drawing.Image)
        Me.Reset.ImageAlign = CType(resources.GetObject("Reset.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Reset.ImageIndex = CType(resources.GetObject("Reset.ImageIndex"), Integer)
        Me.Reset.ImeMode = CType(resources.GetObject("Reset.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Reset.Location = CType(resources.GetObject("Reset.Location"), System.Drawing.Point)
        Me.Reset.Name = "Reset"
        Me.Reset.RightToLeft = CType(resources.GetObject("Reset.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Reset.Size = CType(resources.GetObject("Reset.Size"), System.Drawing.Size)
        Me.Reset.TabIndex = CType(resources.GetObject("Reset.TabIndex"), Integer)
        Me.Reset.Text = resources.GetString("Reset.Text")
        Me.Reset.TextAlign = CType(resources.GetObject("Reset.TextAlign"), System.Drawing.ContentAlignment)
        Me.Reset.Visible = CType(resources.GetObject("Reset.Visible"), Boolean)
        '
        'ScrollIncrement
        '
        Me.ScrollIncrement.AccessibleDescription = resources.GetString("ScrollIncrement.AccessibleDescription")
        Me.ScrollIncrement.AccessibleName = resources.GetString("ScrollIncrement.AccessibleName")
        Me.ScrollIncrement.Anchor = CType(resources.GetObject("ScrollIncrement.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ScrollIncrement.BackgroundImage = CType(resources.GetObject("ScrollIncrement.BackgroundImage"), System.Drawing.Image)
        Me.ScrollIncrement.Dock = CType(resources.GetObject("ScrollIncrement.Dock"), System.Windows.Forms.DockStyle)
        Me.ScrollIncrement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ScrollIncrement.Enabled = CType(resources.GetObject("ScrollIncrement.Enabled"), Boolean)
        Me.ScrollIncrement.Font = CType(resources.GetObject("ScrollIncrement.Font"), System.Drawing.Font)
        Me.ScrollIncrement.ImeMode = CType(resources.GetObject("ScrollIncrement.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ScrollIncrement.IntegralHeight = CType(resources.GetObject("ScrollIncrement.IntegralHeight"), Boolean)
        Me.ScrollIncrement.ItemHeight = CType(resources.GetObject("ScrollIncrement.ItemHeight"), Integer)
        Me.ScrollIncrement.Location = CType(resources.GetObject("ScrollIncrement.Location"), System.Drawing.Point)
        Me.ScrollIncrement.MaxDropDownItems = CType(resources.GetObject("ScrollIncrement.MaxDropDownItems"), Integer)
        Me.ScrollIncrement.MaxLength = CType(resources.GetObject("ScrollIncrement.MaxLength"), Integer)
        Me.ScrollIncrement.Name = "ScrollIncrement"
        Me.ScrollIncrement.RightToLeft = CType(resources.GetObject("ScrollIncrement.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ScrollIncrement.Size = CType(resources.GetObject("ScrollIncrement.Size"), System.Drawing.Size)
        Me.ScrollIncrement.TabIndex = CType(resources.GetObject("ScrollIncrement.TabIndex"), Integer)
        Me.ScrollIncrement.Text = resources.GetString("ScrollIncrement.Text")
        Me.ScrollIncrement.Visible = CType(resources.GetObject("ScrollIncrement.Visible"), Boolean)
        '
        'NW
        '
        Me.NW.AccessibleDescription = resources.GetString("NW.AccessibleDescription")
        Me.NW.AccessibleName = resources.GetString("NW.AccessibleName")
        Me.NW.Anchor = CType(resources.GetObject("NW.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NW.BackColor = System.Drawing.SystemColors.Control
        Me.NW.BackgroundImage = CType(resources.GetObject("NW.BackgroundImage"), System.Drawing.Image)
        Me.NW.Dock = CType(resources.GetObject("NW.Dock"), System.Windows.Forms.DockStyle)
        Me.NW.Enabled = CType(resources.GetObject("NW.Enabled"), Boolean)
        Me.NW.Font = CType(resources.GetObject("NW.Font"), System.Drawing.Font)
        Me.NW.Image = CType(resources.GetObject("NW.Image"), System.Drawing.Image)
        Me.NW.ImeMode = CType(resources.GetObject("NW.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NW.Location = CType(resources.GetObject("NW.Location"), System.Drawing.Point)
        Me.NW.Name = "NW"
        Me.NW.RightToLeft = CType(resources.GetObject("NW.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NW.Size = CType(resources.GetObject("NW.Size"), System.Drawing.Size)
        Me.NW.SizeMode = CType(resources.GetObject("NW.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.NW.TabIndex = CType(resources.GetObject("NW.TabIndex"), Integer)
        Me.NW.TabStop = False
        Me.NW.Tag = "7"
        Me.NW.Text = resources.GetString("NW.Text")
        Me.NW.Visible = CType(resources.GetObject("NW.Visible"), Boolean)
        '
        'W
        '
        Me.W.AccessibleDescription = resources.GetString("W.AccessibleDescription")
        Me.W.AccessibleName = resources.GetString("W.AccessibleName")
        Me.W.Anchor = CType(resources.GetObject("W.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.W.BackColor = System.Drawing.SystemColors.Control
        Me.W.BackgroundImage = CType(resources.GetObject("W.BackgroundImage"), System.Drawing.Image)
        Me.W.Dock = CType(resources.GetObject("W.Dock"), System.Windows.Forms.DockStyle)
        Me.W.Enabled = CType(resources.GetObject("W.Enabled"), Boolean)
        Me.W.Font = CType(resources.GetObject("W.Font"), System.Drawing.Font)
        Me.W.Image = CType(resources.GetObject("W.Image"), System.Drawing.Image)
        Me.W.ImeMode = CType(resources.GetObject("W.ImeMode"), System.Windows.Forms.ImeMode)
        Me.W.Location = CType(resources.GetObject("W.Location"), System.Drawing.Point)
        Me.W.Name = "W"
        Me.W.RightToLeft = CType(resources.GetObject("W.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.W.Size = CType(resources.GetObject("W.Size"), System.Drawing.Size)
        Me.W.SizeMode = CType(resources.GetObject("W.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.W.TabIndex = CType(resources.GetObject("W.TabIndex"), Integer)
        Me.W.TabStop = False
        Me.W.Tag = "6"
        Me.W.Text = resources.GetString("W.Text")
        Me.W.Visible = CType(resources.GetObject("W.Visible"), Boolean)
        '
        'SW
        '
        Me.SW.AccessibleDescription = resources.GetString("SW.AccessibleDescription")
        Me.SW.AccessibleName = resources.GetString("SW.AccessibleName")
        Me.SW.Anchor = CType(resources.GetObject("SW.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SW.BackColor = System.Drawing.SystemColors.Control
        Me.SW.BackgroundImage = CType(resources.GetObject("SW.BackgroundImage"), System.Drawing.Image)
        Me.SW.Dock = CType(resources.GetObject("SW.Dock"), System.Windows.Forms.DockStyle)
        Me.SW.Enabled = CType(resources.GetObject("SW.Enabled"), Boolean)
        Me.SW.Font = CType(resources.GetObject("SW.Font"), System.Drawing.Font)
        Me.SW.Image = CType(resources.GetObject("SW.Image"), System.Drawing.Image)
        Me.SW.ImeMode = CType(resources.GetObject("SW.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SW.Location = CType(resources.GetObject("SW.Location"), System.Drawing.Point)
        Me.SW.Name = "SW"
        Me.SW.RightToLeft = CType(resources.GetObject("SW.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SW.Size = CType(resources.GetObject("SW.Size"), System.Drawing.Size)
        Me.SW.SizeMode = CType(resources.GetObject("SW.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.SW.TabIndex = CType(resources.GetObject("SW.TabIndex"), Integer)
        Me.SW.TabStop = False
        Me.SW.Tag = "5"
        Me.SW.Text = resources.GetString("SW.Text")
        Me.SW.Visible = CType(resources.GetObject("SW.Visible"), Boolean)
        '
        'S
        '
        Me.S.AccessibleDescription = resources.GetString("S.AccessibleDescription")
        Me.S.AccessibleName = resources.GetString("S.AccessibleName")
        Me.S.Anchor = CType(resources.GetObject("S.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.S.BackColor = System.Drawing.SystemColors.Control
        Me.S.BackgroundImage = CType(resources.GetObject("S.BackgroundImage"), System.Drawing.Image)
        Me.S.Dock = CType(resources.GetObject("S.Dock"), System.Windows.Forms.DockStyle)
        Me.S.Enabled = CType(resources.GetObject("S.Enabled"), Boolean)
        Me.S.Font = CType(resources.GetObject("S.Font"), System.Drawing.Font)
        Me.S.Image = CType(resources.GetObject("S.Image"), System.Drawing.Image)
        Me.S.ImeMode = CType(resources.GetObject("S.ImeMode"), System.Windows.Forms.ImeMode)
        Me.S.Location = CType(resources.GetObject("S.Location"), System.Drawing.Point)
        Me.S.Name = "S"
        Me.S.RightToLeft = CType(resources.GetObject("S.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.S.Size = CType(resources.GetObject("S.Size"), System.Drawing.Size)
        Me.S.SizeMode = CType(resources.GetObject("S.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.S.TabIndex = CType(resources.GetObject("S.TabIndex"), Integer)
        Me.S.TabStop = False
        Me.S.Tag = "4"
        Me.S.Text = resources.GetString("S.Text")
        Me.S.Visible = CType(resources.GetObject("S.Visible"), Boolean)
        '
        'E
        '
        Me.E.AccessibleDescription = resources.GetString("E.AccessibleDescription")
        Me.E.AccessibleName = resources.GetString("E.AccessibleName")
        Me.E.Anchor = CType(resources.GetObject("E.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.E.BackColor = System.Drawing.SystemColors.Control
        Me.E.BackgroundImage = CType(resources.GetObject("E.BackgroundImage"), System.Drawing.Image)
        Me.E.Dock = CType(resources.GetObject("E.Dock"), System.Windows.Forms.DockStyle)
        Me.E.Enabled = CType(resources.GetObject("E.Enabled"), Boolean)
        Me.E.Font = CType(resources.GetObject("E.Font"), System.Drawing.Font)
        Me.E.Image = CType(resources.GetObject("E.Image"), System.Drawing.Image)
        Me.E.ImeMode = CType(resources.GetObject("E.ImeMode"), System.Windows.Forms.ImeMode)
        Me.E.Location = CType(resources.GetObject("E.Location"), System.Drawing.Point)
        Me.E.Name = "E"
        Me.E.RightToLeft = CType(resources.GetObject("E.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.E.Size = CType(resources.GetObject("E.Size"), System.Drawing.Size)
        Me.E.SizeMode = CType(resources.GetObject("E.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.E.TabIndex = CType(resources.GetObject("E.TabIndex"), Integer)
        Me.E.TabStop = False
        Me.E.Tag = "2"
        Me.E.Text = resources.GetString("E.Text")
        Me.E.Visible = CType(resources.GetObject("E.Visible"), Boolean)
        '
        'SE
        '
        Me.SE.AccessibleDescription = resources.GetString("SE.AccessibleDescription")
        Me.SE.AccessibleName = resources.GetString("SE.AccessibleName")
        Me.SE.Anchor = CType(resources.GetObject("SE.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SE.BackColor = System.Drawing.SystemColors.Control
        Me.SE.BackgroundImage = CType(resources.GetObject("SE.BackgroundImage"), System.Drawing.Image)
        Me.SE.Dock = CType(resources.GetObject("SE.Dock"), System.Windows.Forms.DockStyle)
        Me.SE.Enabled = CType(resources.GetObject("SE.Enabled"), Boolean)
        Me.SE.Font = CType(resources.GetObject("SE.Font"), System.Drawing.Font)
        Me.SE.Image = CType(resources.GetObject("SE.Image"), System.Drawing.Image)
        Me.SE.ImeMode = CType(resources.GetObject("SE.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SE.Location = CType(resources.GetObject("SE.Location"), System.Drawing.Point)
        Me.SE.Name = "SE"
        Me.SE.RightToLeft = CType(resources.GetObject("SE.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SE.Size = CType(resources.GetObject("SE.Size"), System.Drawing.Size)
        Me.SE.SizeMode = CType(resources.GetObject("SE.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.SE.TabIndex = CType(resources.GetObject("SE.TabIndex"), Integer)
        Me.SE.TabStop = False
        Me.SE.Tag = "3"
        Me.SE.Text = resources.GetString("SE.Text")
        Me.SE.Visible = CType(resources.GetObject("SE.Visible"), Boolean)
        '
        'N
        '
        Me.N.AccessibleDescription = resources.GetString("N.AccessibleDescription")
        Me.N.AccessibleName = resources.GetString("N.AccessibleName")
        Me.N.Anchor = CType(resources.GetObject("N.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.N.BackColor = System.Drawing.SystemColors.Control
        Me.N.BackgroundImage = CType(resources.GetObject("N.BackgroundImage"), System.Drawing.Image)
        Me.N.Dock = CType(resources.GetObject("N.Dock"), System.Windows.Forms.DockStyle)
        Me.N.Enabled = CType(resources.GetObject("N.Enabled"), Boolean)
        Me.N.Font = CType(resources.GetObject("N.Font"), System.Drawing.Font)
        Me.N.Image = CType(resources.GetObject("N.Image"), System.Drawing.Image)
        Me.N.ImeMode = CType(resources.GetObject("N.ImeMode"), System.Windows.Forms.ImeMode)
        Me.N.Location = CType(resources.GetObject("N.Location"), System.Drawing.Point)
        Me.N.Name = "N"
        Me.N.RightToLeft = CType(resources.GetObject("N.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.N.Size = CType(resources.GetObject("N.Size"), System.Drawing.Size)
        Me.N.SizeMode = CType(resources.GetObject("N.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.N.TabIndex = CType(resources.GetObject("N.TabIndex"), Integer)
        Me.N.TabStop = False
        Me.N.Tag = "0"
        Me.N.Text = resources.GetString("N.Text")
        Me.N.Visible = CType(resources.GetObject("N.Visible"), Boolean)
        '
        'NE
        '
        Me.NE.AccessibleDescription = resources.GetString("NE.AccessibleDescription")
        Me.NE.AccessibleName = resources.GetString("NE.AccessibleName")
        Me.NE.Anchor = CType(resources.GetObject("NE.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NE.BackColor = System.Drawing.SystemColors.Control
        Me.NE.BackgroundImage = CType(resources.GetObject("NE.BackgroundImage"), System.Drawing.Image)
        Me.NE.Dock = CType(resources.GetObject("NE.Dock"), System.Windows.Forms.DockStyle)
        Me.NE.Enabled = CType(resources.GetObject("NE.Enabled"), Boolean)
        Me.NE.Font = CType(resources.GetObject("NE.Font"), System.Drawing.Font)
        Me.NE.Image = CType(resources.GetObject("NE.Image"), System.Drawing.Image)
        Me.NE.ImeMode = CType(resources.GetObject("NE.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NE.Location = CType(resources.GetObject("NE.Location"), System.Drawing.Point)
        Me.NE.Name = "NE"
        Me.NE.RightToLeft = CType(resources.GetObject("NE.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NE.Size = CType(resources.GetObject("NE.Size"), System.Drawing.Size)
        Me.NE.SizeMode = CType(resources.GetObject("NE.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.NE.TabIndex = CType(resources.GetObject("NE.TabIndex"), Integer)
        Me.NE.TabStop = False
        Me.NE.Tag = "1"
        Me.NE.Text = resources.GetString("NE.Text")
        Me.NE.Visible = CType(resources.GetObject("NE.Visible"), Boolean)
        '
        'ZoomOut
        '
        Me.ZoomOut.AccessibleDescription = resources.GetString("ZoomOut.AccessibleDescription")
        Me.ZoomOut.AccessibleName = resources.GetString("ZoomOut.AccessibleName")
        Me.ZoomOut.Anchor = CType(resources.GetObject("ZoomOut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ZoomOut.BackColor = System.Drawing.SystemColors.Control
        Me.ZoomOut.BackgroundImage = CType(resources.GetObject("ZoomOut.BackgroundImage"), System.Drawing.Image)
        Me.ZoomOut.Dock = CType(resources.GetObject("ZoomOut.Dock"), System.Windows.Forms.DockStyle)
        Me.ZoomOut.Enabled = CType(resources.GetObject("ZoomOut.Enabled"), Boolean)
        Me.ZoomOut.FlatStyle = CType(resources.GetObject("ZoomOut.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ZoomOut.Font = CType(resources.GetObject("ZoomOut.Font"), System.Drawing.Font)
        Me.ZoomOut.Image = CType(resources.GetObject("ZoomOut.Image"), System.Drawing.Image)
        Me.ZoomOut.ImageAlign = CType(resources.GetObject("ZoomOut.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ZoomOut.ImageIndex = CType(resources.GetObject("ZoomOut.ImageIndex"), Integer)
        Me.ZoomOut.ImeMode = CType(resources.GetObject("ZoomOut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ZoomOut.Location = CType(resources.GetObject("ZoomOut.Location"), System.Drawing.Point)
        Me.ZoomOut.Name = "ZoomOut"
        Me.ZoomOut.RightToLeft = CType(resources.GetObject("ZoomOut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ZoomOut.Size = CType(resources.GetObject("ZoomOut.Size"), System.Drawing.Size)
        Me.ZoomOut.TabIndex = CType(resources.GetObject("ZoomOut.TabIndex"), Integer)
        Me.ZoomOut.Text = resources.GetString("ZoomOut.Text")
        Me.ZoomOut.TextAlign = CType(resources.GetObject("ZoomOut.TextAlign"), System.Drawing.ContentAlignment)
        Me.ZoomOut.Visible = CType(resources.GetObject("ZoomOut.Visible"), Boolean)
        '
        'ZoomIn
        '
        Me.ZoomIn.AccessibleDescription = resources.GetString("ZoomIn.AccessibleDescription")
        Me.ZoomIn.AccessibleName = resources.GetString("ZoomIn.AccessibleName")
        Me.ZoomIn.Anchor = CType(resources.GetObject("ZoomIn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ZoomIn.BackColor = System.Drawing.SystemColors.Control
        Me.ZoomIn.BackgroundImage = CType(resources.GetObject("ZoomIn.BackgroundImage"), System.Drawing.Image)
        Me.ZoomIn.Dock = CType(resources.GetObject("ZoomIn.Dock"), System.Windows.Forms.DockStyle)
        Me.ZoomIn.Enabled = CType(resources.GetObject("ZoomIn.Enabled"), Boolean)
        Me.ZoomIn.FlatStyle = CType(resources.GetObject("ZoomIn.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ZoomIn.Font = CType(resources.GetObject("ZoomIn.Font"), System.Drawing.Font)
        Me.ZoomIn.Image = CType(resources.GetObject("ZoomIn.Image"), System.Drawing.Image)
        Me.ZoomIn.ImageAlign = CType(resources.GetObject("ZoomIn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ZoomIn.ImageIndex = CType(resources.GetObject("ZoomIn.ImageIndex"), Integer)
        Me.ZoomIn.ImeMode = CType(resources.GetObject("ZoomIn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ZoomIn.Location = CType(resources.GetObject("ZoomIn.Location"), System.Drawing.Point)
        Me.ZoomIn.Name = "ZoomIn"
        Me.ZoomIn.RightToLeft = CType(resources.GetObject("ZoomIn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ZoomIn.Size = CType(resources.GetObject("ZoomIn.Size"), System.Drawing.Size)
        Me.ZoomIn.TabIndex = CType(resources.GetObject("ZoomIn.TabIndex"), Integer)
        Me.ZoomIn.Text = resources.GetString("ZoomIn.Text")
        Me.ZoomIn.TextAlign = CType(resources.GetObject("ZoomIn.TextAlign"), System.Drawing.ContentAlignment)
        Me.ZoomIn.Visible = CType(resources.GetObject("ZoomIn.Visible"), Boolean)
        '
        'ScrollImages
        '
        Me.ScrollImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ScrollImages.ImageSize = CType(resources.GetObject("ScrollImages.ImageSize"), System.Drawing.Size)
        Me.ScrollImages.ImageStream = CType(resources.GetObject("ScrollImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ScrollImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'ZoomImages
        '
        Me.ZoomImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ZoomImages.ImageSize = CType(resources.GetObject("ZoomImages.ImageSize"), System.Drawing.Size)
        Me.ZoomImages.ImageStream = CType(resources.GetObject("ZoomImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ZoomImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'ZoomControl
        '
        Me.ZoomControl.AccessibleDescription = resources.GetString("ZoomControl.AccessibleDescription")
        Me.ZoomControl.AccessibleName = resources.GetString("ZoomControl.AccessibleName")
        Me.ZoomControl.Anchor = CType(resources.GetObject("ZoomControl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ZoomControl.BackgroundImage = CType(resources.GetObject("ZoomControl.BackgroundImage"), System.Drawing.Image)
        Me.ZoomControl.Controls.Add(Me.ZoomFactor)
        Me.ZoomControl.Controls.Add(Me.ZoomOut)
        Me.ZoomControl.Controls.Add(Me.ZoomIn)
        Me.ZoomControl.Dock = CType(resources.GetObject("ZoomControl.Dock"), System.Windows.Forms.DockStyle)
        Me.ZoomControl.Enabled = CType(resources.GetObject("ZoomControl.Enabled"), Boolean)
        Me.ZoomControl.Font = CType(resources.GetObject("ZoomControl.Font"), System.Drawing.Font)
        Me.ZoomControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoomControl.ImeMode = CType(resources.GetObject("ZoomControl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ZoomControl.Location = CType(resources.GetObject("ZoomControl.Location"), System.Drawing.Point)
        Me.ZoomControl.Name = "ZoomControl"
        Me.ZoomControl.RightToLeft = CType(resources.GetObject("ZoomControl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ZoomControl.Size = CType(resources.GetObject("ZoomControl.Size"), System.Drawing.Size)
        Me.ZoomControl.TabIndex = CType(resources.GetObject("ZoomControl.TabIndex"), Integer)
        Me.ZoomControl.TabStop = False
        Me.ZoomControl.Text = resources.GetString("ZoomControl.Text")
        Me.ZoomControl.Visible = CType(resources.GetObject("ZoomControl.Visible"), Boolean)
        '
        'ZoomFactor
        '
        Me.ZoomFactor.AccessibleDescription = resources.GetString("ZoomFactor.AccessibleDescription")
        Me.ZoomFactor.AccessibleName = resources.GetString("ZoomFactor.AccessibleName")
        Me.ZoomFactor.Anchor = CType(resources.GetObject("ZoomFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ZoomFactor.BackgroundImage = CType(resources.GetObject("ZoomFactor.BackgroundImage"), System.Drawing.Image)
        Me.ZoomFactor.Dock = CType(resources.GetObject("ZoomFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.ZoomFactor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZoomFactor.Enabled = CType(resources.GetObject("ZoomFactor.Enabled"), Boolean)
        Me.ZoomFactor.Font = CType(resources.GetObject("ZoomFactor.Font"), System.Drawing.Font)
        Me.ZoomFactor.ImeMode = CType(resources.GetObject("ZoomFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ZoomFactor.IntegralHeight = CType(resources.GetObject("ZoomFactor.IntegralHeight"), Boolean)
        Me.ZoomFactor.ItemHeight = CType(resources.GetObject("ZoomFactor.ItemHeight"), Integer)
        Me.ZoomFactor.Location = CType(resources.GetObject("ZoomFactor.Location"), System.Drawing.Point)
        Me.ZoomFactor.MaxDropDownItems = CType(resources.GetObject("ZoomFactor.MaxDropDownItems"), Integer)
        Me.ZoomFactor.MaxLength = CType(resources.GetObject("ZoomFactor.MaxLength"), Integer)
        Me.ZoomFactor.Name = "ZoomFactor"
        Me.ZoomFactor.RightToLeft = CType(resources.GetObject("ZoomFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ZoomFactor.Size = CType(resources.GetObject("ZoomFactor.Size"), System.Drawing.Size)
        Me.ZoomFactor.TabIndex = CType(resources.GetObject("ZoomFactor.TabIndex"), Integer)
        Me.ZoomFactor.Text = resources.GetString("ZoomFactor.Text")
        Me.ZoomFactor.Visible = CType(resources.GetObject("ZoomFactor.Visible"), Boolean)
        '
        'ScaleFactor
        '
        Me.ScaleFactor.AccessibleDescription = resources.GetString("ScaleFactor.AccessibleDescription")
        Me.ScaleFactor.AccessibleName = resources.GetString("ScaleFactor.AccessibleName")
        Me.ScaleFactor.Anchor = CType(resources.GetObject("ScaleFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ScaleFactor.BackgroundImage = CType(resources.GetObject("ScaleFactor.BackgroundImage"), System.Drawing.Image)
        Me.ScaleFactor.Dock = CType(resources.GetObject("ScaleFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.ScaleFactor.Enabled = CType(resources.GetObject("ScaleFactor.Enabled"), Boolean)
        Me.ScaleFactor.Font = CType(resources.GetObject("ScaleFactor.Font"), System.Drawing.Font)
        Me.ScaleFactor.ImeMode = CType(resources.GetObject("ScaleFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ScaleFactor.IntegralHeight = CType(resources.GetObject("ScaleFactor.IntegralHeight"), Boolean)
        Me.ScaleFactor.ItemHeight = CType(resources.GetObject("ScaleFactor.ItemHeight"), Integer)
        Me.ScaleFactor.Items.AddRange(New Object() {resources.GetString("ScaleFactor.Items"), resources.GetString("ScaleFactor.Items1"), resources.GetString("ScaleFactor.Items2"), resources.GetString("ScaleFactor.Items3"), resources.GetString("ScaleFactor.Items4"), resources.GetString("ScaleFactor.Items5"), resources.GetString("ScaleFactor.Items6"), resources.GetString("ScaleFactor.Items7"), resources.GetString("ScaleFactor.Items8")})
        Me.ScaleFactor.Location = CType(resources.GetObject("ScaleFactor.Location"), System.Drawing.Point)
        Me.ScaleFactor.MaxDropDownItems = CType(resources.GetObject("ScaleFactor.MaxDropDownItems"), Integer)
        Me.ScaleFactor.MaxLength = CType(resources.GetObject("ScaleFactor.MaxLength"), Integer)
        Me.ScaleFactor.Name = "ScaleFactor"
        Me.ScaleFactor.RightToLeft = CType(resources.GetObject("ScaleFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ScaleFactor.Size = CType(resources.GetObject("ScaleFactor.Size"), System.Drawing.Size)
        Me.ScaleFactor.TabIndex = CType(resources.GetObject("ScaleFactor.TabIndex"), Integer)
        Me.ScaleFactor.Text = resources.GetString("ScaleFactor.Text")
        Me.ScaleFactor.Visible = CType(resources.GetObject("ScaleFactor.Visible"), Boolean)
        '
        'ScaleControl
        '
        Me.ScaleControl.AccessibleDescription = resources.GetString("ScaleControl.AccessibleDescription")
        Me.ScaleControl.AccessibleName = resources.GetString("ScaleControl.AccessibleName")
        Me.ScaleControl.Anchor = CType(resources.GetObject("ScaleControl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ScaleControl.BackgroundImage = CType(resources.GetObject("ScaleControl.BackgroundImage"), System.Drawing.Image)
        Me.ScaleControl.Controls.Add(Me.ScaleFactor)
        Me.ScaleControl.Dock = CType(resources.GetObject("ScaleControl.Dock"), System.Windows.Forms.DockStyle)
        Me.ScaleControl.Enabled = CType(resources.GetObject("ScaleControl.Enabled"), Boolean)
        Me.ScaleControl.Font = CType(resources.GetObject("ScaleControl.Font"), System.Drawing.Font)
        Me.ScaleControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ScaleControl.ImeMode = CType(resources.GetObject("ScaleControl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ScaleControl.Location = CType(resources.GetObject("ScaleControl.Location"), System.Drawing.Point)
        Me.ScaleControl.Name = "ScaleControl"
        Me.ScaleControl.RightToLeft = CType(resources.GetObject("ScaleControl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ScaleControl.Size = CType(resources.GetObject("ScaleControl.Size"), System.Drawing.Size)
        Me.ScaleControl.TabIndex = CType(resources.GetObject("ScaleControl.TabIndex"), Integer)
        Me.ScaleControl.TabStop = False
        Me.ScaleControl.Text = resources.GetString("ScaleControl.Text")
        Me.ScaleControl.Visible = CType(resources.GetObject("ScaleControl.Visible"), Boolean)
        '
        'ModeControl
        '
        Me.ModeControl.AccessibleDescription = resources.GetString("ModeControl.AccessibleDescription")
        Me.ModeControl.AccessibleName = resources.GetString("ModeControl.AccessibleName")
        Me.ModeControl.Anchor = CType(resources.GetObject("ModeControl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ModeControl.BackgroundImage = CType(resources.GetObject("ModeControl.BackgroundImage"), System.Drawing.Image)
        Me.ModeControl.Controls.Add(Me.ShiftBtn)
        Me.ModeControl.Controls.Add(Me.ScrollBtn)
        Me.ModeControl.Controls.Add(Me.Language)
        Me.ModeControl.Dock = CType(resources.GetObject("ModeControl.Dock"), System.Windows.Forms.DockStyle)
        Me.ModeControl.Enabled = CType(resources.GetObject("ModeControl.Enabled"), Boolean)
        Me.ModeControl.Font = CType(resources.GetObject("ModeControl.Font"), System.Drawing.Font)
        Me.ModeControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ModeControl.ImeMode = CType(resources.GetObject("ModeControl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ModeControl.Location = CType(resources.GetObject("ModeControl.Location"), System.Drawing.Point)
        Me.ModeControl.Name = "ModeControl"
        Me.ModeControl.RightToLeft = CType(resources.GetObject("ModeControl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ModeControl.Size = CType(resources.GetObject("ModeControl.Size"), System.Drawing.Size)
        Me.ModeControl.TabIndex = CType(resources.GetObject("ModeControl.TabIndex"), Integer)
        Me.ModeControl.TabStop = False
        Me.ModeControl.Text = resources.GetString("ModeControl.Text")
        Me.ModeControl.Visible = CType(resources.GetObject("ModeControl.Visible"), Boolean)
        '
        'ShiftBtn
        '
        Me.ShiftBtn.AccessibleDescription = resources.GetString("ShiftBtn.AccessibleDescription")
        Me.ShiftBtn.AccessibleName = resources.GetString("ShiftBtn.AccessibleName")
        Me.ShiftBtn.Anchor = CType(resources.GetObject("ShiftBtn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ShiftBtn.Appearance = CType(resources.GetObject("ShiftBtn.Appearance"), System.Windows.Forms.Appearance)
        Me.ShiftBtn.BackgroundImage = CType(resources.GetObject("ShiftBtn.BackgroundImage"), System.Drawing.Image)
        Me.ShiftBtn.CheckAlign = CType(resources.GetObject("ShiftBtn.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ShiftBtn.Dock = CType(resources.GetObject("ShiftBtn.Dock"), System.Windows.Forms.DockStyle)
        Me.ShiftBtn.Enabled = CType(resources.GetObject("ShiftBtn.Enabled"), Boolean)
        Me.ShiftBtn.FlatStyle = CType(resources.GetObject("ShiftBtn.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ShiftBtn.Font = CType(resources.GetObject("ShiftBtn.Font"), System.Drawing.Font)
        Me.ShiftBtn.Image = CType(resources.GetObject("ShiftBtn.Image"), System.Drawing.Image)
        Me.ShiftBtn.ImageAlign = CType(resources.GetObject("ShiftBtn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ShiftBtn.ImageIndex = CType(resources.GetObject("ShiftBtn.ImageIndex"), Integer)
        Me.ShiftBtn.ImeMode = CType(resources.GetObject("ShiftBtn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ShiftBtn.Location = CType(resources.GetObject("ShiftBtn.Location"), System.Drawing.Point)
        Me.ShiftBtn.Name = "ShiftBtn"
        Me.ShiftBtn.RightToLeft = CType(resources.GetObject("ShiftBtn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShiftBtn.Size = CType(resources.GetObject("ShiftBtn.Size"), System.Drawing.Size)
        Me.ShiftBtn.TabIndex = CType(resources.GetObject("ShiftBtn.TabIndex"), Integer)
        Me.ShiftBtn.Text = resources.GetString("ShiftBtn.Text")
        Me.ShiftBtn.TextAlign = CType(resources.GetObject("ShiftBtn.TextAlign"), System.Drawing.ContentAlignment)
        Me.ShiftBtn.Visible = CType(resources.GetObject("ShiftBtn.Visible"), Boolean)
        '
        'ScrollBtn
        '
        Me.ScrollBtn.AccessibleDescription = resources.GetString("ScrollBtn.AccessibleDescription")
        Me.ScrollBtn.AccessibleName = resources.GetString("ScrollBtn.AccessibleName")
        Me.ScrollBtn.Anchor = CType(resources.GetObject("ScrollBtn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ScrollBtn.Appearance = CType(resources.GetObject("ScrollBtn.Appearance"), System.Windows.Forms.Appearance)
        Me.ScrollBtn.BackgroundImage = CType(resources.GetObject("ScrollBtn.BackgroundImage"), System.Drawing.Image)
        Me.ScrollBtn.CheckAlign = CType(resources.GetObject("ScrollBtn.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ScrollBtn.Checked = True
        Me.ScrollBtn.Dock = CType(resources.GetObject("ScrollBtn.Dock"), System.Windows.Forms.DockStyle)
        Me.ScrollBtn.Enabled = CType(resources.GetObject("ScrollBtn.Enabled"), Boolean)
        Me.ScrollBtn.FlatStyle = CType(resources.GetObject("ScrollBtn.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ScrollBtn.Font = CType(resources.GetObject("ScrollBtn.Font"), System.Drawing.Font)
        Me.ScrollBtn.Image = CType(resources.GetObject("ScrollBtn.Image"), System.Drawing.Image)
        Me.ScrollBtn.ImageAlign = CType(resources.GetObject("ScrollBtn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ScrollBtn.ImageIndex = CType(resources.GetObject("ScrollBtn.ImageIndex"), Integer)
        Me.ScrollBtn.ImeMode = CType(resources.GetObject("ScrollBtn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ScrollBtn.Location = CType(resources.GetObject("ScrollBtn.Location"), System.Drawing.Point)
        Me.ScrollBtn.Name = "ScrollBtn"
        Me.ScrollBtn.RightToLeft = CType(resources.GetObject("ScrollBtn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ScrollBtn.Size = CType(resources.GetObject("ScrollBtn.Size"), System.Drawing.Size)
        Me.ScrollBtn.TabIndex = CType(resources.GetObject("ScrollBtn.TabIndex"), Integer)
        Me.ScrollBtn.TabStop = True
        Me.ScrollBtn.Text = resources.GetString("ScrollBtn.Text")
        Me.ScrollBtn.TextAlign = CType(resources.GetObject("ScrollBtn.TextAlign"), System.Drawing.ContentAlignment)
        Me.ScrollBtn.Visible = CType(resources.GetObject("ScrollBtn.Visible"), Boolean)
        '
        'Language
        '
        Me.Language.AccessibleDescription = resources.GetString("Language.AccessibleDescription")
        Me.Language.AccessibleName = resources.GetString("Language.AccessibleName")
        Me.Language.Anchor = CType(resources.GetObject("Language.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Language.BackgroundImage = CType(resources.GetObject("Language.BackgroundImage"), System.Drawing.Image)
        Me.Language.ColumnWidth = CType(resources.GetObject("Language.ColumnWidth"), Integer)
        Me.Language.Dock = CType(resources.GetObject("Language.Dock"), System.Windows.Forms.DockStyle)
        Me.Language.Enabled = CType(resources.GetObject("Language.Enabled"), Boolean)
        Me.Language.Font = CType(resources.GetObject("Language.Font"), System.Drawing.Font)
        Me.Language.HorizontalExtent = CType(resources.GetObject("Language.HorizontalExtent"), Integer)
        Me.Language.HorizontalScrollbar = CType(resources.GetObject("Language.HorizontalScrollbar"), Boolean)
        Me.Language.ImeMode = CType(resources.GetObject("Language.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Language.IntegralHeight = CType(resources.GetObject("Language.IntegralHeight"), Boolean)
        Me.Language.ItemHeight = CType(resources.GetObject("Language.ItemHeight"), Integer)
        Me.Language.Items.AddRange(New Object() {resources.GetString("Language.Items")})
        Me.Language.Location = CType(resources.GetObject("Language.Location"), System.Drawing.Point)
        Me.Language.Name = "Language"
        Me.Language.RightToLeft = CType(resources.GetObject("Language.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Language.ScrollAlwaysVisible = CType(resources.GetObject("Language.ScrollAlwaysVisible"), Boolean)
        Me.Language.Size = CType(resources.GetObject("Language.Size"), System.Drawing.Size)
        Me.Language.TabIndex = CType(resources.GetObject("Language.TabIndex"), Integer)
        Me.Language.Visible = CType(resources.GetObject("Language.Visible"), Boolean)
        '
        'ScrollAndZoom
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ModeControl)
        Me.Controls.Add(Me.ScaleControl)
        Me.Controls.Add(Me.ZoomControl)
        Me.Controls.Add(Me.ScrollControl)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ScrollAndZoom"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.ScrollControl.ResumeLayout(False)
        Me.ZoomControl.ResumeLayout(False)
        Me.ScaleControl.ResumeLayout(False)
        Me.ModeControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
