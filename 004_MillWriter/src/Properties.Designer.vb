Partial Class Properties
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

    Friend WithEvents GeneralInfo As System.Windows.Forms.GroupBox
    Friend WithEvents LblAngle As System.Windows.Forms.Label
    Friend WithEvents LblOriginPrimary As System.Windows.Forms.Label
    Friend WithEvents LblOriginSecondary As System.Windows.Forms.Label
    Friend WithEvents ToolsList As System.Windows.Forms.ComboBox
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents TxtDrawTable As System.Windows.Forms.TextBox
    Friend WithEvents TxtWidth As System.Windows.Forms.TextBox
    Friend WithEvents TxtHeight As System.Windows.Forms.TextBox
    Friend WithEvents TxtCurrentAngle As System.Windows.Forms.TextBox
    Friend WithEvents TxtOriginSecondary As System.Windows.Forms.TextBox
    Friend WithEvents TxtOriginPrimary As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Edit As System.Windows.Forms.Button
    Friend WithEvents PictureToolColor As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Language As System.Windows.Forms.ListBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Properties))
        Me.GeneralInfo = New System.Windows.Forms.GroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TxtWidth = New System.Windows.Forms.TextBox
        Me.TxtHeight = New System.Windows.Forms.TextBox
        Me.TxtCurrentAngle = New System.Windows.Forms.TextBox
        Me.TxtOriginSecondary = New System.Windows.Forms.TextBox
        Me.TxtOriginPrimary = New System.Windows.Forms.TextBox
        Me.LblOriginSecondary = New System.Windows.Forms.Label
        Me.LblOriginPrimary = New System.Windows.Forms.Label
        Me.LblAngle = New System.Windows.Forms.Label
        Me.TxtDrawTable = New System.Windows.Forms.TextBox
        Me.ToolsList = New System.Windows.Forms.ComboBox
        Me.BtnApply = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureToolColor = New System.Windows.Forms.PictureBox
        Me.Edit = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Language = New System.Windows.Forms.ListBox
        Me.GeneralInfo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GeneralInfo
        '
        Me.GeneralInfo.AccessibleDescription = resources.GetString("GeneralInfo.AccessibleDescription")
        Me.GeneralInfo.AccessibleName = resources.GetString("GeneralInfo.AccessibleName")
        Me.GeneralInfo.Anchor = CType(resources.GetObject("GeneralInfo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GeneralInfo.BackgroundImage = CType(resources.GetObject("GeneralInfo.BackgroundImage"), System.Drawing.Image)
        Me.GeneralInfo.Controls.Add(Me.PictureBox3)
        Me.GeneralInfo.Controls.Add(Me.PictureBox2)
        Me.GeneralInfo.Controls.Add(Me.TxtWidth)
        Me.GeneralInfo.Controls.Add(Me.TxtHeight)
        Me.GeneralInfo.Controls.Add(Me.TxtCurrentAngle)
        Me.GeneralInfo.Controls.Add(Me.TxtOriginSecondary)
        Me.GeneralInfo.Controls.Add(Me.TxtOriginPrimary)
        Me.GeneralInfo.Controls.Add(Me.LblOriginSecondary)
        Me.GeneralInfo.Controls.Add(Me.LblOriginPrimary)
        Me.GeneralInfo.Controls.Add(Me.LblAngle)
        Me.GeneralInfo.Dock = CType(resources.GetObject("GeneralInfo.Dock"), System.Windows.Forms.DockStyle)
        Me.GeneralInfo.Enabled = CType(resources.GetObject("GeneralInfo.Enabled"), Boolean)
        Me.GeneralInfo.Font = CType(resources.GetObject("GeneralInfo.Font"), System.Drawing.Font)
        Me.GeneralInfo.ImeMode = CType(resources.GetObject("GeneralInfo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GeneralInfo.Location = CType(resources.GetObject("GeneralInfo.Location"), System.Drawing.Point)
        Me.GeneralInfo.Name = "GeneralInfo"
        Me.GeneralInfo.RightToLeft = CType(resources.GetObject("GeneralInfo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GeneralInfo.Size = CType(resources.GetObject("GeneralInfo.Size"), System.Drawing.Size)
        Me.GeneralInfo.TabIndex = CType(resources.GetObject("GeneralInfo.TabIndex"), Integer)
        Me.GeneralInfo.TabStop = False
        Me.GeneralInfo.Text = resources.GetString("GeneralInfo.Text")
        Me.ToolTip1.SetToolTip(Me.GeneralInfo, resources.GetString("GeneralInfo.ToolTip"))
        Me.GeneralInfo.Visible = CType(resources.GetObject("GeneralInfo.Visible"), Boolean)
        '
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = resources.GetString("PictureBox3.AccessibleDescription")
        Me.PictureBox3.AccessibleName = resources.GetString("PictureBox3.AccessibleName")
        Me.PictureBox3.Anchor = CType(resources.GetObject("PictureBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Dock = CType(resources.GetObject("PictureBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox3.Enabled = CType(resources.GetObject("PictureBox3.Enabled"), Boolean)
        Me.PictureBox3.Font = CType(resources.GetObject("PictureBox3.Font"), System.Drawing.Font)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = CType(resources.GetObject("PictureBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox3.Location = CType(resources.GetObject("PictureBox3.Location"), System.Drawing.Point)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.RightToLeft = CType(resources.GetObject("PictureBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox3.Size = CType(resources.GetObject("PictureBox3.Size"), System.Drawing.Size)
        Me.PictureBox3.SizeMode = CType(resources.GetObject("PictureBox3.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox3.TabIndex = CType(resources.GetObject("PictureBox3.TabIndex"), Integer)
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Text = resources.GetString("PictureBox3.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox3, resources.GetString("PictureBox3.ToolTip"))
        Me.PictureBox3.Visible = CType(resources.GetObject("PictureBox3.Visible"), Boolean)
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = resources.GetString("PictureBox2.AccessibleDescription")
        Me.PictureBox2.AccessibleName = resources.GetString("PictureBox2.AccessibleName")
        Me.PictureBox2.Anchor = CType(resources.GetObject("PictureBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Dock = CType(resources.GetObject("PictureBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox2.Enabled = CType(resources.GetObject("PictureBox2.Enabled"), Boolean)
        Me.PictureBox2.Font = CType(resources.GetObject("PictureBox2.Font"), System.Drawing.Font)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = CType(resources.GetObject("PictureBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox2.Location = CType(resources.GetObject("PictureBox2.Location"), System.Drawing.Point)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.RightToLeft = CType(resources.GetObject("PictureBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox2.Size = CType(resources.GetObject("PictureBox2.Size"), System.Drawing.Size)
        Me.PictureBox2.SizeMode = CType(resources.GetObject("PictureBox2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox2.TabIndex = CType(resources.GetObject("PictureBox2.TabIndex"), Integer)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Text = resources.GetString("PictureBox2.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox2, resources.GetString("PictureBox2.ToolTip"))
        Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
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
        Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'TxtWidth
        '
        Me.TxtWidth.AccessibleDescription = resources.GetString("TxtWidth.AccessibleDescription")
        Me.TxtWidth.AccessibleName = resources.GetString("TxtWidth.AccessibleName")
        Me.TxtWidth.Anchor = CType(resources.GetObject("TxtWidth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtWidth.AutoSize = CType(resources.GetObject("TxtWidth.AutoSize"), Boolean)
        Me.TxtWidth.BackColor = System.Drawing.SystemColors.Control
        Me.TxtWidth.BackgroundImage = CType(resources.GetObject("TxtWidth.BackgroundImage"), System.Drawing.Image)
        Me.TxtWidth.Dock = CType(resources.GetObject("TxtWidth.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtWidth.Enabled = CType(resources.GetObject("TxtWidth.Enabled"), Boolean)
        Me.TxtWidth.Font = CType(resources.GetObject("TxtWidth.Font"), System.Drawing.Font)
        Me.TxtWidth.ImeMode = CType(resources.GetObject("TxtWidth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtWidth.Location = CType(resources.GetObject("TxtWidth.Location"), System.Drawing.Point)
        Me.TxtWidth.MaxLength = CType(resources.GetObject("TxtWidth.MaxLength"), Integer)
        Me.TxtWidth.Multiline = CType(resources.GetObject("TxtWidth.Multiline"), Boolean)
        Me.TxtWidth.Name = "TxtWidth"
        Me.TxtWidth.PasswordChar = CType(resources.GetObject("TxtWidth.PasswordChar"), Char)
        Me.TxtWidth.ReadOnly = True
        Me.TxtWidth.RightToLeft = CType(resources.GetObject("TxtWidth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtWidth.ScrollBars = CType(resources.GetObject("TxtWidth.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtWidth.Size = CType(resources.GetObject("TxtWidth.Size"), System.Drawing.Size)
        Me.TxtWidth.TabIndex = CType(resources.GetObject("TxtWidth.TabIndex"), Integer)
        Me.TxtWidth.Text = resources.GetString("TxtWidth.Text")
        Me.TxtWidth.TextAlign = CType(resources.GetObject("TxtWidth.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.TxtWidth, resources.GetString("TxtWidth.ToolTip"))
        Me.TxtWidth.Visible = CType(resources.GetObject("TxtWidth.Visible"), Boolean)
        Me.TxtWidth.WordWrap = CType(resources.GetObject("TxtWidth.WordWrap"), Boolean)
        '
        'TxtHeight
        '
        Me.TxtHeight.AccessibleDescription = resources.GetString("TxtHeight.AccessibleDescription")
        Me.TxtHeight.AccessibleName = resources.GetString("TxtHeight.AccessibleName")
        Me.TxtHeight.Anchor = CType(resources.GetObject("TxtHeight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtHeight.AutoSize = CType(resources.GetObject("TxtHeight.AutoSize"), Boolean)
        Me.TxtHeight.BackgroundImage = CType(resources.GetObject("TxtHeight.BackgroundImage"), System.Drawing.Image)
        Me.TxtHeight.Dock = CType(resources.GetObject("TxtHeight.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtHeight.Enabled = CType(resources.GetObject("TxtHeight.Enabled"), Boolean)
        Me.TxtHeight.Font = CType(resources.GetObject("TxtHeight.Font"), System.Drawing.Font)
        Me.TxtHeight.ImeMode = CType(resources.GetObject("TxtHeight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtHeight.Location = CType(resources.GetObject("TxtHeight.Location"), System.Drawing.Point)
        Me.TxtHeight.MaxLength = CType(resources.GetObject("TxtHeight.MaxLength"), Integer)
        Me.TxtHeight.Multiline = CType(resources.GetObject("TxtHeight.Multiline"), Boolean)
        Me.TxtHeight.Name = "TxtHeight"
        Me.TxtHeight.PasswordChar = CType(resources.GetObject("TxtHeight.PasswordChar"), Char)
        Me.TxtHeight.RightToLeft = CType(resources.GetObject("TxtHeight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtHeight.ScrollBars = CType(resources.GetObject("TxtHeight.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtHeight.Size = CType(resources.GetObject("TxtHeight.Size"), System.Drawing.Size)
        Me.TxtHeight.TabIndex = CType(resources.GetObject("TxtHeight.TabIndex"), Integer)
        Me.TxtHeight.Text = resources.GetString("TxtHeight.Text")
        Me.TxtHeight.TextAlign = CType(resources.GetObject("TxtHeight.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.TxtHeight, resources.GetString("TxtHeight.ToolTip"))
        Me.TxtHeight.Visible = CType(resources.GetObject("TxtHeight.Visible"), Boolean)
        Me.TxtHeight.WordWrap = CType(resources.GetObject("TxtHeight.WordWrap"), Boolean)
        '
        'TxtCurrentAngle
        '
        Me.TxtCurrentAngle.AccessibleDescription = resources.GetString("TxtCurrentAngle.AccessibleDescription")
        Me.TxtCurrentAngle.AccessibleName = resources.GetString("TxtCurrentAngle.AccessibleName")
        Me.TxtCurrentAngle.Anchor = CType(resources.GetObject("TxtCurrentAngle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtCurrentAngle.AutoSize = CType(resources.GetObject("TxtCurrentAngle.AutoSize"), Boolean)
        Me.TxtCurrentAngle.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCurrentAngle.BackgroundImage = CType(resources.GetObject("TxtCurrentAngle.BackgroundImage"), System.Drawing.Image)
        Me.TxtCurrentAngle.Dock = CType(resources.GetObject("TxtCurrentAngle.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtCurrentAngle.Enabled = CType(resources.GetObject("TxtCurrentAngle.Enabled"), Boolean)
        Me.TxtCurrentAngle.Font = CType(resources.GetObject("TxtCurrentAngle.Font"), System.Drawing.Font)
        Me.TxtCurrentAngle.ImeMode = CType(resources.GetObject("TxtCurrentAngle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtCurrentAngle.Location = CType(resources.GetObject("TxtCurrentAngle.Location"), System.Drawing.Point)
        Me.TxtCurrentAngle.MaxLength = CType(resources.GetObject("TxtCurrentAngle.MaxLength"), Integer)
        Me.TxtCurrentAngle.Multiline = CType(resources.GetObject("TxtCurrentAngle.Multiline"), Boolean)
        Me.TxtCurrentAngle.Name = "TxtCurrentAngle"
        Me.TxtCurrentAngle.PasswordChar = CType(resources.GetObject("TxtCurrentAngle.PasswordChar"), Char)
        Me.TxtCurrentAngle.ReadOnly = True
        Me.TxtCurrentAngle.RightToLeft = CType(resources.GetObject("TxtCurrentAngle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtCurrentAngle.ScrollBars = CType(resources.GetObject("TxtCurrentAngle.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtCurrentAngle.Size = CType(resources.GetObject("TxtCurrentAngle.Size"), System.Drawing.Size)
        Me.TxtCurrentAngle.TabIndex = CType(resources.GetObject("TxtCurrentAngle.TabIndex"), Integer)
        Me.TxtCurrentAngle.Text = resources.GetString("TxtCurrentAngle.Text")
        Me.TxtCurrentAngle.TextAlign = CType(resources.GetObject("TxtCurrentAngle.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.TxtCurrentAngle, resources.GetString("TxtCurrentAngle.ToolTip"))
        Me.TxtCurrentAngle.Visible = CType(resources.GetObject("TxtCurrentAngle.Visible"), Boolean)
        Me.TxtCurrentAngle.WordWrap = CType(resources.GetObject("TxtCurrentAngle.WordWrap"), Boolean)
        '
        'TxtOriginSecondary
        '
        Me.TxtOriginSecondary.AccessibleDescription = resources.GetString("TxtOriginSecondary.AccessibleDescription")
        Me.TxtOriginSecondary.AccessibleName = resources.GetString("TxtOriginSecondary.AccessibleName")
        Me.TxtOriginSecondary.Anchor = CType(resources.GetObject("TxtOriginSecondary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtOriginSecondary.AutoSize = CType(resources.GetObject("TxtOriginSecondary.AutoSize"), Boolean)
        Me.TxtOriginSecondary.BackgroundImage = CType(resources.GetObject("TxtOriginSecondary.BackgroundImage"), System.Drawing.Image)
        Me.TxtOriginSecondary.Dock = CType(resources.GetObject("TxtOriginSecondary.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtOriginSecondary.Enabled = CType(resources.GetObject("TxtOriginSecondary.Enabled"), Boolean)
        Me.TxtOriginSecondary.Font = CType(resources.GetObject("TxtOriginSecondary.Font"), System.Drawing.Font)
        Me.TxtOriginSecondary.ImeMode = CType(resources.GetObject("TxtOriginSecondary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtOriginSecondary.Location = CType(resources.GetObject("TxtOriginSecondary.Location"), System.Drawing.Point)
        Me.TxtOriginSecondary.MaxLength = CType(resources.GetObject("TxtOriginSecondary.MaxLength"), Integer)
        Me.TxtOriginSecondary.Multiline = CType(resources.GetObject("TxtOriginSecondary.Multiline"), Boolean)
        Me.TxtOriginSecondary.Name = "TxtOriginSecondary"
        Me.TxtOriginSecondary.PasswordChar = CType(resources.GetObject("TxtOriginSecondary.PasswordChar"), Char)
        Me.TxtOriginSecondary.RightToLeft = CType(resources.GetObject("TxtOriginSecondary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtOriginSecondary.ScrollBars = CType(resources.GetObject("TxtOriginSecondary.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtOriginSecondary.Size = CType(resources.GetObject("TxtOriginSecondary.Size"), System.Drawing.Size)
        Me.TxtOriginSecondary.TabIndex = CType(resources.GetObject("TxtOriginSecondary.TabIndex"), Integer)
        Me.TxtOriginSecondary.Text = resources.GetString("TxtOriginSecondary.Text")
        Me.TxtOriginSecondary.TextAlign = CType(resources.GetObject("TxtOriginSecondary.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.TxtOriginSecondary, resources.GetString("TxtOriginSecondary.ToolTip"))
        Me.TxtOriginSecondary.Visible = CType(resources.GetObject("TxtOriginSecondary.Visible"), Boolean)
        Me.TxtOriginSecondary.WordWrap = CType(resources.GetObject("TxtOriginSecondary.WordWrap"), Boolean)
        '
        'TxtOriginPrimary
        '
        Me.TxtOriginPrimary.AccessibleDescription = resources.GetString("TxtOriginPrimary.AccessibleDescription")
        Me.TxtOriginPrimary.AccessibleName = resources.GetString("TxtOriginPrimary.AccessibleName")
        Me.TxtOriginPrimary.Anchor = CType(resources.GetObject("TxtOriginPrimary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtOriginPrimary.AutoSize = CType(resources.GetObject("TxtOriginPrimary.AutoSize"), Boolean)
        Me.TxtOriginPrimary.BackgroundImage = CType(resources.GetObject("TxtOriginPrimary.BackgroundImage"), System.Drawing.Image)
        Me.TxtOriginPrimary.Dock = CType(resources.GetObject("TxtOriginPrimary.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtOriginPrimary.Enabled = CType(resources.GetObject("TxtOriginPrimary.Enabled"), Boolean)
        Me.TxtOriginPrimary.Font = CType(resources.GetObject("TxtOriginPrimary.Font"), System.Drawing.Font)
        Me.TxtOriginPrimary.ImeMode = CType(resources.GetObject("TxtOriginPrimary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtOriginPrimary.Location = CType(resources.GetObject("TxtOriginPrimary.Location"), System.Drawing.Point)
        Me.TxtOriginPrimary.MaxLength = CType(resources.GetObject("TxtOriginPrimary.MaxLength"), Integer)
        Me.TxtOriginPrimary.Multiline = CType(resources.GetObject("TxtOriginPrimary.Multiline"), Boolean)
        Me.TxtOriginPrimary.Name = "TxtOriginPrimary"
        Me.TxtOriginPrimary.PasswordChar = CType(resources.GetObject("TxtOriginPrimary.PasswordChar"), Char)
        Me.TxtOriginPrimary.RightToLeft = CType(resources.GetObject("TxtOriginPrimary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtOriginPrimary.ScrollBars = CType(resources.GetObject("TxtOriginPrimary.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtOriginPrimary.Size = CType(resources.GetObject("TxtOriginPrimary.Size"), System.Drawing.Size)
        Me.TxtOriginPrimary.TabIndex = CType(resources.GetObject("TxtOriginPrimary.TabIndex"), Integer)
        Me.TxtOriginPrimary.Text = resources.GetString("TxtOriginPrimary.Text")
        Me.TxtOriginPrimary.TextAlign = CType(resources.GetObject("TxtOriginPrimary.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.TxtOriginPrimary, resources.GetString("TxtOriginPrimary.ToolTip"))
        Me.TxtOriginPrimary.Visible = CType(resources.GetObject("TxtOriginPrimary.Visible"), Boolean)
        Me.TxtOriginPrimary.WordWrap = CType(resources.GetObject("TxtOriginPrimary.WordWrap"), Boolean)
        '
        'LblOriginSecondary
        '
        Me.LblOriginSecondary.AccessibleDescription = resources.GetString("LblOriginSecondary.AccessibleDescription")
        Me.LblOriginSecondary.AccessibleName = resources.GetString("LblOriginSecondary.AccessibleName")
        Me.LblOriginSecondary.Anchor = CType(resources.GetObject("LblOriginSecondary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblOriginSecondary.AutoSize = CType(resources.GetObject("LblOriginSecondary.AutoSize"), Boolean)
        Me.LblOriginSecondary.Dock = CType(resources.GetObject("LblOriginSecondary.Dock"), System.Windows.Forms.DockStyle)
        Me.LblOriginSecondary.Enabled = CType(resources.GetObject("LblOriginSecondary.Enabled"), Boolean)
        Me.LblOriginSecondary.Font = CType(resources.GetObject("LblOriginSecondary.Font"), System.Drawing.Font)
        Me.LblOriginSecondary.Image = CType(resources.GetObject("LblOriginSecondary.Image"), System.Drawing.Image)
        Me.LblOriginSecondary.ImageAlign = CType(resources.GetObject("LblOriginSecondary.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblOriginSecondary.ImageIndex = CType(resources.GetObject("LblOriginSecondary.ImageIndex"), Integer)
        Me.LblOriginSecondary.ImeMode = CType(resources.GetObject("LblOriginSecondary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblOriginSecondary.Location = CType(resources.GetObject("LblOriginSecondary.Location"), System.Drawing.Point)
        Me.LblOriginSecondary.Name = "LblOriginSecondary"
        Me.LblOriginSecondary.RightToLeft = CType(resources.GetObject("LblOriginSecondary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblOriginSecondary.Size = CType(resources.GetObject("LblOriginSecondary.Size"), System.Drawing.Size)
        Me.LblOriginSecondary.TabIndex = CType(resources.GetObject("LblOriginSecondary.TabIndex"), Integer)
        Me.LblOriginSecondary.Text = resources.GetString("LblOriginSecondary.Text")
        Me.LblOriginSecondary.TextAlign = CType(resources.GetObject("LblOriginSecondary.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LblOriginSecondary, resources.GetString("LblOriginSecondary.ToolTip"))
        Me.LblOriginSecondary.Visible = CType(resources.GetObject("LblOriginSecondary.Visible"), Boolean)
        '
        'LblOriginPrimary
        '
        Me.LblOriginPrimary.AccessibleDescription = resources.GetString("LblOriginPrimary.AccessibleDescription")
        Me.LblOriginPrimary.AccessibleName = resources.GetString("LblOriginPrimary.AccessibleName")
        Me.LblOriginPrimary.Anchor = CType(resources.GetObject("LblOriginPrimary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblOriginPrimary.AutoSize = CType(resources.GetObject("LblOriginPrimary.AutoSize"), Boolean)
        Me.LblOriginPrimary.Dock = CType(resources.GetObject("LblOriginPrimary.Dock"), System.Windows.Forms.DockStyle)
        Me.LblOriginPrimary.Enabled = CType(resources.GetObject("LblOriginPrimary.Enabled"), Boolean)
        Me.LblOriginPrimary.Font = CType(resources.GetObject("LblOriginPrimary.Font"), System.Drawing.Font)
        Me.LblOriginPrimary.Image = CType(resources.GetObject("LblOriginPrimary.Image"), System.Drawing.Image)
        Me.LblOriginPrimary.ImageAlign = CType(resources.GetObject("LblOriginPrimary.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblOriginPrimary.ImageIndex = CType(resources.GetObject("LblOriginPrimary.ImageIndex"), Integer)
        Me.LblOriginPrimary.ImeMode = CType(resources.GetObject("LblOriginPrimary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblOriginPrimary.Location = CType(resources.GetObject("LblOriginPrimary.Location"), System.Drawing.Point)
        Me.LblOriginPrimary.Name = "LblOriginPrimary"
        Me.LblOriginPrimary.RightToLeft = CType(resources.GetObject("LblOriginPrimary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblOriginPrimary.Size = CType(resources.GetObject("LblOriginPrimary.Size"), System.Drawing.Size)
        Me.LblOriginPrimary.TabIndex = CType(resources.GetObject("LblOriginPrimary.TabIndex"), Integer)
        Me.LblOriginPrimary.Text = resources.GetString("LblOriginPrimary.Text")
        Me.LblOriginPrimary.TextAlign = CType(resources.GetObject("LblOriginPrimary.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LblOriginPrimary, resources.GetString("LblOriginPrimary.ToolTip"))
        Me.LblOriginPrimary.Visible = CType(resources.GetObject("LblOriginPrimary.Visible"), Boolean)
        '
        'LblAngle
        '
        Me.LblAngle.AccessibleDescription = resources.GetString("LblAngle.AccessibleDescription")
        Me.LblAngle.AccessibleName = resources.GetString("LblAngle.AccessibleName")
        Me.LblAngle.Anchor = CType(resources.GetObject("LblAngle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblAngle.AutoSize = CType(resources.GetObject("LblAngle.AutoSize"), Boolean)
        Me.LblAngle.Dock = CType(resources.GetObject("LblAngle.Dock"), System.Windows.Forms.DockStyle)
        Me.LblAngle.Enabled = CType(resources.GetObject("LblAngle.Enabled"), Boolean)
        Me.LblAngle.Font = CType(resources.GetObject("LblAngle.Font"), System.Drawing.Font)
        Me.LblAngle.Image = CType(resources.GetObject("LblAngle.Image"), System.Drawing.Image)
        Me.LblAngle.ImageAlign = CType(resources.GetObject("LblAngle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblAngle.ImageIndex = CType(resources.GetObject("LblAngle.ImageIndex"), Integer)
        Me.LblAngle.ImeMode = CType(resources.GetObject("LblAngle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblAngle.Location = CType(resources.GetObject("LblAngle.Location"), System.Drawing.Point)
        Me.LblAngle.Name = "LblAngle"
        Me.LblAngle.RightToLeft = CType(resources.GetObject("LblAngle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblAngle.Size = CType(resources.GetObject("LblAngle.Size"), System.Drawing.Size)
        Me.LblAngle.TabIndex = CType(resources.GetObject("LblAngle.TabIndex"), Integer)
        Me.LblAngle.Text = resources.GetString("LblAngle.Text")
        Me.LblAngle.TextAlign = CType(resources.GetObject("LblAngle.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LblAngle, resources.GetString("LblAngle.ToolTip"))
        Me.LblAngle.Visible = CType(resources.GetObject("LblAngle.Visible"), Boolean)
        '
        'TxtDrawTable
        '
        Me.TxtDrawTable.AccessibleDescription = resources.GetString("TxtDrawTable.AccessibleDescription")
        Me.TxtDrawTable.AccessibleName = resources.GetString("TxtDrawTable.AccessibleName")
        Me.TxtDrawTable.Anchor = CType(resources.GetObject("TxtDrawTable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtDrawTable.AutoSize = CType(resources.GetObject("TxtDrawTable.AutoSize"), Boolean)
        Me.TxtDrawTable.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDrawTable.BackgroundImage = CType(resources.GetObject("TxtDrawTable.BackgroundImage"), System.Drawing.Image)
        Me.TxtDrawTable.Dock = CType(resources.GetObject("TxtDrawTable.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtDrawTable.Enabled = CType(resources.GetObject("TxtDrawTable.Enabled"), Boolean)
        Me.TxtDrawTable.Font = CType(resources.GetObject("TxtDrawTable.Font"), System.Drawing.Font)
        Me.TxtDrawTable.ImeMode = CType(resources.GetObject("TxtDrawTable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtDrawTable.Location = CType(resources.GetObject("TxtDrawTable.Location"), System.Drawing.Point)
        Me.TxtDrawTable.MaxLength = CType(resources.GetObject("TxtDrawTable.MaxLength"), Integer)
        Me.TxtDrawTable.Multiline = CType(resources.GetObject("TxtDrawTable.Multiline"), Boolean)
        Me.TxtDrawTable.Name = "TxtDrawTable"
        Me.TxtDrawTable.PasswordChar = CType(resources.GetObject("TxtDrawTable.PasswordChar"), Char)
        Me.TxtDrawTable.ReadOnly = True
        Me.TxtDrawTable.RightToLeft = CType(resources.GetObject("TxtDrawTable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtDrawTable.ScrollBars = CType(resources.GetObject("TxtDrawTable.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtDrawTable.Size = CType(resources.GetObject("TxtDrawTable.Size"), System.Drawing.Size)
        Me.TxtDrawTable.TabIndex = CType(resources.GetObject("TxtDrawTable.TabIndex"), Integer)
        Me.TxtDrawTable.Text = resources.GetString("TxtDrawTable.Text")
        Me.TxtDrawTable.TextAlign = CType(resources.GetObject("TxtDrawTable.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.TxtDrawTable, resources.GetString("TxtDrawTable.ToolTip"))
        Me.TxtDrawTable.Visible = CType(resources.GetObject("TxtDrawTable.Visible"), Boolean)
        Me.TxtDrawTable.WordWrap = CType(resources.GetObject("TxtDrawTable.WordWrap"), Boolean)
        '
        'ToolsList
        '
        Me.ToolsList.AccessibleDescription = resources.GetString("ToolsList.AccessibleDescription")
        Me.ToolsList.AccessibleName = resources.GetString("ToolsList.AccessibleName")
        Me.ToolsList.Anchor = CType(resources.GetObject("ToolsList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ToolsList.BackColor = System.Drawing.SystemColors.Window
        Me.ToolsList.BackgroundImage = CType(resources.GetObject("ToolsList.BackgroundImage"), System.Drawing.Image)
        Me.ToolsList.Dock = CType(resources.GetObject("ToolsList.Dock"), System.Windows.Forms.DockStyle)
        Me.ToolsList.Enabled = CType(resources.GetObject("ToolsList.Enabled"), Boolean)
        Me.ToolsList.Font = CType(resources.GetObject("ToolsList.Font"), System.Drawing.Font)
        Me.ToolsList.ImeMode = CType(resources.GetObject("ToolsList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ToolsList.IntegralHeight = CType(resources.GetObject("ToolsList.IntegralHeight"), Boolean)
        Me.ToolsList.ItemHeight = CType(resources.GetObject("ToolsList.ItemHeight"), Integer)
        Me.ToolsList.Location = CType(resources.GetObject("ToolsList.Location"), System.Drawing.Point)
        Me.ToolsList.MaxDropDownItems = CType(resources.GetObject("ToolsList.MaxDropDownItems"), Integer)
        Me.ToolsList.MaxLength = CType(resources.GetObject("ToolsList.MaxLength"), Integer)
        Me.ToolsList.Name = "ToolsList"
        Me.ToolsList.RightToLeft = CType(resources.GetObject("ToolsList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ToolsList.Size = CType(resources.GetObject("ToolsList.Size"), System.Drawing.Size)
        Me.ToolsList.Sorted = True
        Me.ToolsList.TabIndex = CType(resources.GetObject("ToolsList.TabIndex"), Integer)
        Me.ToolsList.Text = resources.GetString("ToolsList.Text")
        Me.ToolTip1.SetToolTip(Me.ToolsList, resources.GetString("ToolsList.ToolTip"))
        Me.ToolsList.Visible = CType(resources.GetObject("ToolsList.Visible"), Boolean)
        '
        'BtnApply
        '
        Me.BtnApply.AccessibleDescription = resources.GetString("BtnApply.AccessibleDescription")
        Me.BtnApply.AccessibleName = resources.GetString("BtnApply.AccessibleName")
        Me.BtnApply.Anchor = CType(resources.GetObject("BtnApply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnApply.BackgroundImage = CType(resources.GetObject("BtnApply.BackgroundImage"), System.Drawing.Image)
        Me.BtnApply.Dock = CType(resources.GetObject("BtnApply.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnApply.Enabled = CType(resources.GetObject("BtnApply.Enabled"), Boolean)
        Me.BtnApply.FlatStyle = CType(resources.GetObject("BtnApply.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnApply.Font = CType(resources.GetObject("BtnApply.Font"), System.Drawing.Font)
        Me.BtnApply.Image = CType(resources.GetObject("BtnApply.Image"), System.Drawing.Image)
        Me.BtnApply.ImageAlign = CType(resources.GetObject("BtnApply.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnApply.ImageIndex = CType(resources.GetObject("BtnApply.ImageIndex"), Integer)
        Me.BtnApply.ImeMode = CType(resources.GetObject("BtnApply.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnApply.Location = CType(resources.GetObject("BtnApply.Location"), System.Drawing.Point)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.RightToLeft = CType(resources.GetObject("BtnApply.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnApply.Size = CType(resources.GetObject("BtnApply.Size"), System.Drawing.Size)
        Me.BtnApply.TabIndex = CType(resources.GetObject("BtnApply.TabIndex"), Integer)
        Me.BtnApply.Text = resources.GetString("BtnApply.Text")
        Me.BtnApply.TextAlign = CType(resources.GetObject("BtnApply.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.BtnApply, resources.GetString("BtnApply.ToolTip"))
        Me.BtnApply.Visible = CType(resources.GetObject("BtnApply.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.PictureToolColor)
        Me.GroupBox1.Controls.Add(Me.Edit)
        Me.GroupBox1.Controls.Add(Me.ToolsList)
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
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'PictureToolColor
        '
        Me.PictureToolColor.AccessibleDescription = resources.GetString("PictureToolColor.AccessibleDescription")
        Me.PictureToolColor.AccessibleName = resources.GetString("PictureToolColor.AccessibleName")
        Me.PictureToolColor.Anchor = CType(resources.GetObject("PictureToolColor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureToolColor.BackColor = System.Drawing.Color.White
        Me.PictureToolColor.BackgroundImage = CType(resources.GetObject("PictureToolColor.BackgroundImage"), System.Drawing.Image)
        Me.PictureToolColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureToolColor.Dock = CType(resources.GetObject("PictureToolColor.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureToolColor.Enabled = CType(resources.GetObject("PictureToolColor.Enabled"), Boolean)
        Me.PictureToolColor.Font = CType(resources.GetObject("PictureToolColor.Font"), System.Drawing.Font)
        Me.PictureToolColor.Image = CType(resources.GetObject("PictureToolColor.Image"), System.Drawing.Image)
        Me.PictureToolColor.ImeMode = CType(resources.GetObject("PictureToolColor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureToolColor.Location = CType(resources.GetObject("PictureToolColor.Location"), System.Drawing.Point)
        Me.PictureToolColor.Name = "PictureToolColor"
        Me.PictureToolColor.RightToLeft = CType(resources.GetObject("PictureToolColor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureToolColor.Size = CType(resources.GetObject("PictureToolColor.Size"), System.Drawing.Size)
        Me.PictureToolColor.SizeMode = CType(resources.GetObject("PictureToolColor.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureToolColor.TabIndex = CType(resources.GetObject("PictureToolColor.TabIndex"), Integer)
        Me.PictureToolColor.TabStop = False
        Me.PictureToolColor.Text = resources.GetString("PictureToolColor.Text")
        Me.ToolTip1.SetToolTip(Me.PictureToolColor, resources.GetString("PictureToolColor.ToolTip"))
        Me.PictureToolColor.Visible = CType(resources.GetObject("PictureToolColor.Visible"), Boolean)
        '
        'Edit
        '
        Me.Edit.AccessibleDescription = resources.GetString("Edit.AccessibleDescription")
        Me.Edit.AccessibleName = resources.GetString("Edit.AccessibleName")
        Me.Edit.Anchor = CType(resources.GetObject("Edit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Edit.BackgroundImage = CType(resources.GetObject("Edit.BackgroundImage"), System.Drawing.Image)
        Me.Edit.Dock = CType(resources.GetObject("Edit.Dock"), System.Windows.Forms.DockStyle)
        Me.Edit.Enabled = CType(resources.GetObject("Edit.Enabled"), Boolean)
        Me.Edit.FlatStyle = CType(resources.GetObject("Edit.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Edit.Font = CType(resources.GetObject("Edit.Font"), System.Drawing.Font)
        Me.Edit.Image = CType(resources.GetObject("Edit.Image"), System.Drawing.Image)
        Me.Edit.ImageAlign = CType(resources.GetObject("Edit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Edit.ImageIndex = CType(resources.GetObject("Edit.ImageIndex"), Integer)
        Me.Edit.ImeMode = CType(resources.GetObject("Edit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Edit.Location = CType(resources.GetObject("Edit.Location"), System.Drawing.Point)
        Me.Edit.Name = "Edit"
        Me.Edit.RightToLeft = CType(resources.GetObject("Edit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Edit.Size = CType(resources.GetObject("Edit.Size"), System.Drawing.Size)
        Me.Edit.TabIndex = CType(resources.GetObject("Edit.TabIndex"), Integer)
        Me.Edit.Text = resources.GetString("Edit.Text")
        Me.Edit.TextAlign = CType(resources.GetObject("Edit.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Edit, resources.GetString("Edit.ToolTip"))
        Me.Edit.Visible = CType(resources.GetObject("Edit.Visible"), Boolean)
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
        Me.Language.Items.AddRange(New Object() {resources.GetString("Language.Items"), resources.GetString("Language.Items1"), resources.GetString("Language.Items2"), resources.GetString("Language.Items3"), resources.GetString("Language.Items4"), resources.GetString("Language.Items5"), resources.GetString("Language.Items6"), resources.GetString("Language.Items7"), resources.GetString("Language.Items8"), resources.GetString("Language.Items9"), resources.GetString("Language.Items10"), resources.GetString("Language.Items11")})
        Me.Language.Location = CType(resources.GetObject("Language.Location"), System.Drawing.Point)
        Me.Language.Name = "Language"
        Me.Language.RightToLeft = CType(resources.GetObject("Language.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Language.ScrollAlwaysVisible = CType(resources.GetObject("Language.ScrollAlwaysVisible"), Boolean)
        Me.Language.Size = CType(resources.GetObject("Language.Size"), System.Drawing.Size)
        Me.Language.TabIndex = CType(resources.GetObject("Language.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.Language, resources.GetString("Language.ToolTip"))
        Me.Language.Visible = CType(resources.GetObject("Language.Visible"), Boolean)
        '
        'Properties
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Language)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GeneralInfo)
        Me.Controls.Add(Me.BtnApply)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TxtDrawTable)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Properties"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.GeneralInfo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
