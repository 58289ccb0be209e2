Partial Class MainForm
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

    Friend WithEvents Ray As System.Windows.Forms.TextBox
    Friend WithEvents LblRay As System.Windows.Forms.Label
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents OY As System.Windows.Forms.TextBox
    Friend WithEvents OX As System.Windows.Forms.TextBox
    Friend WithEvents LblOY As System.Windows.Forms.Label
    Friend WithEvents LblOX As System.Windows.Forms.Label
    Friend WithEvents GrpSpacing As System.Windows.Forms.GroupBox
    Friend WithEvents ExtraSpace As System.Windows.Forms.TextBox
    Friend WithEvents LblStartAngle As System.Windows.Forms.Label
    Friend WithEvents StartAngle As System.Windows.Forms.TextBox
    Friend WithEvents GprCircle As System.Windows.Forms.GroupBox
    Friend WithEvents GprAngle As System.Windows.Forms.GroupBox
    Friend WithEvents SpacingCustom As System.Windows.Forms.RadioButton
    Friend WithEvents SpacingFix As System.Windows.Forms.RadioButton
    Friend WithEvents SpacingStd As System.Windows.Forms.RadioButton
    Friend WithEvents Cw As System.Windows.Forms.RadioButton
    Friend WithEvents Ccw As System.Windows.Forms.RadioButton
    Friend WithEvents Language As System.Windows.Forms.ListBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.Ray = New System.Windows.Forms.TextBox
        Me.LblRay = New System.Windows.Forms.Label
        Me.BtnApply = New System.Windows.Forms.Button
        Me.GprCircle = New System.Windows.Forms.GroupBox
        Me.LblOX = New System.Windows.Forms.Label
        Me.LblOY = New System.Windows.Forms.Label
        Me.OX = New System.Windows.Forms.TextBox
        Me.OY = New System.Windows.Forms.TextBox
        Me.GrpSpacing = New System.Windows.Forms.GroupBox
        Me.SpacingCustom = New System.Windows.Forms.RadioButton
        Me.SpacingFix = New System.Windows.Forms.RadioButton
        Me.SpacingStd = New System.Windows.Forms.RadioButton
        Me.ExtraSpace = New System.Windows.Forms.TextBox
        Me.LblStartAngle = New System.Windows.Forms.Label
        Me.StartAngle = New System.Windows.Forms.TextBox
        Me.Cw = New System.Windows.Forms.RadioButton
        Me.Ccw = New System.Windows.Forms.RadioButton
        Me.GprAngle = New System.Windows.Forms.GroupBox
        Me.Language = New System.Windows.Forms.ListBox
        Me.GprCircle.SuspendLayout()
        Me.GrpSpacing.SuspendLayout()
        Me.GprAngle.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ray
        '
        Me.Ray.AccessibleDescription = resources.GetString("Ray.AccessibleDescription")
        Me.Ray.AccessibleName = resources.GetString("Ray.AccessibleName")
        Me.Ray.Anchor = CType(resources.GetObject("Ray.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Ray.AutoSize = CType(resources.GetObject("Ray.AutoSize"), Boolean)
        Me.Ray.BackgroundImage = CType(resources.GetObject("Ray.BackgroundImage"), System.Drawing.Image)
        Me.Ray.Dock = CType(resources.GetObject("Ray.Dock"), System.Windows.Forms.DockStyle)
        Me.Ray.Enabled = CType(resources.GetObject("Ray.Enabled"), Boolean)
        Me.Ray.Font = CType(resources.GetObject("Ray.Font"), System.Drawing.Font)
        Me.Ray.ImeMode = CType(resources.GetObject("Ray.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Ray.Location = CType(resources.GetObject("Ray.Location"), System.Drawing.Point)
        Me.Ray.MaxLength = CType(resources.GetObject("Ray.MaxLength"), Integer)
        Me.Ray.Multiline = CType(resources.GetObject("Ray.Multiline"), Boolean)
        Me.Ray.Name = "Ray"
        Me.Ray.PasswordChar = CType(resources.GetObject("Ray.PasswordChar"), Char)
        Me.Ray.RightToLeft = CType(resources.GetObject("Ray.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Ray.ScrollBars = CType(resources.GetObject("Ray.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.Ray.Size = CType(resources.GetObject("Ray.Size"), System.Drawing.Size)
        Me.Ray.TabIndex = CType(resources.GetObject("Ray.TabIndex"), Integer)
        Me.Ray.Text = resources.GetString("Ray.Text")
        Me.Ray.TextAlign = CType(resources.GetObject("Ray.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.Ray.Visible = CType(resources.GetObject("Ray.Visible"), Boolean)
        Me.Ray.WordWrap = CType(resources.GetObject("Ray.WordWrap"), Boolean)
        '
        'LblRay
        '
        Me.LblRay.AccessibleDescription = resources.GetString("LblRay.AccessibleDescription")
        Me.LblRay.AccessibleName = resources.GetString("LblRay.AccessibleName")
        Me.LblRay.Anchor = CType(resources.GetObject("LblRay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblRay.AutoSize = CType(resources.GetObject("LblRay.AutoSize"), Boolean)
        Me.LblRay.Dock = CType(resources.GetObject("LblRay.Dock"), System.Windows.Forms.DockStyle)
        Me.LblRay.Enabled = CType(resources.GetObject("LblRay.Enabled"), Boolean)
        Me.LblRay.Font = CType(resources.GetObject("LblRay.Font"), System.Drawing.Font)
        Me.LblRay.Image = CType(resources.GetObject("LblRay.Image"), System.Drawing.Image)
        Me.LblRay.ImageAlign = CType(resources.GetObject("LblRay.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblRay.ImageIndex = CType(resources.GetObject("LblRay.ImageIndex"), Integer)
        Me.LblRay.ImeMode = CType(resources.GetObject("LblRay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblRay.Location = CType(resources.GetObject("LblRay.Location"), System.Drawing.Point)
        Me.LblRay.Name = "LblRay"
        Me.LblRay.RightToLeft = CType(resources.GetObject("LblRay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblRay.Size = CType(resources.GetObject("LblRay.Size"), System.Drawing.Size)
        Me.LblRay.TabIndex = CType(resources.GetObject("LblRay.TabIndex"), Integer)
        Me.LblRay.Text = resources.GetString("LblRay.Text")
        Me.LblRay.TextAlign = CType(resources.GetObject("LblRay.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblRay.Visible = CType(resources.GetObject("LblRay.Visible"), Boolean)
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
        Me.BtnApply.Visible = CType(resources.GetObject("BtnApply.Visible"), Boolean)
        '
        'GprCircle
        '
        Me.GprCircle.AccessibleDescription = resources.GetString("GprCircle.AccessibleDescription")
        Me.GprCircle.AccessibleName = resources.GetString("GprCircle.AccessibleName")
        Me.GprCircle.Anchor = CType(resources.GetObject("GprCircle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GprCircle.BackgroundImage = CType(resources.GetObject("GprCircle.BackgroundImage"), System.Drawing.Image)
        Me.GprCircle.Controls.Add(Me.LblOX)
        Me.GprCircle.Controls.Add(Me.LblOY)
        Me.GprCircle.Controls.Add(Me.OX)
        Me.GprCircle.Controls.Add(Me.OY)
        Me.GprCircle.Controls.Add(Me.Ray)
        Me.GprCircle.Controls.Add(Me.LblRay)
        Me.GprCircle.Dock = CType(resources.GetObject("GprCircle.Dock"), System.Windows.Forms.DockStyle)
        Me.GprCircle.Enabled = CType(resources.GetObject("GprCircle.Enabled"), Boolean)
        Me.GprCircle.Font = CType(resources.GetObject("GprCircle.Font"), System.Drawing.Font)
        Me.GprCircle.ImeMode = CType(resources.GetObject("GprCircle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GprCircle.Location = CType(resources.GetObject("GprCircle.Location"), System.Drawing.Point)
        Me.GprCircle.Name = "GprCircle"
        Me.GprCircle.RightToLeft = CType(resources.GetObject("GprCircle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GprCircle.Size = CType(resources.GetObject("GprCircle.Size"), System.Drawing.Size)
        Me.GprCircle.TabIndex = CType(resources.GetObject("GprCircle.TabIndex"), Integer)
        Me.GprCircle.TabStop = False
        Me.GprCircle.Text = resources.GetString("GprCircle.Text")
        Me.GprCircle.Visible = CType(resources.GetObject("GprCircle.Visible"), Boolean)
        '
        'LblOX
        '
        Me.LblOX.AccessibleDescription = resources.GetString("LblOX.AccessibleDescription")
        Me.LblOX.AccessibleName = resources.GetString("LblOX.AccessibleName")
        Me.LblOX.Anchor = CType(resources.GetObject("LblOX.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblOX.AutoSize = CType(resources.GetObject("LblOX.AutoSize"), Boolean)
        Me.LblOX.Dock = CType(resources.GetObject("LblOX.Dock"), System.Windows.Forms.DockStyle)
        Me.LblOX.Enabled = CType(resources.GetObject("LblOX.Enabled"), Boolean)
        Me.LblOX.Font = CType(resources.GetObject("LblOX.Font"), System.Drawing.Font)
        Me.LblOX.Image = CType(resources.GetObject("LblOX.Image"), System.Drawing.Image)
        Me.LblOX.ImageAlign = CType(resources.GetObject("LblOX.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblOX.ImageIndex = CType(resources.GetObject("LblOX.ImageIndex"), Integer)
        Me.LblOX.ImeMode = CType(resources.GetObject("LblOX.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblOX.Location = CType(resources.GetObject("LblOX.Location"), System.Drawing.Point)
        Me.LblOX.Name = "LblOX"
        Me.LblOX.RightToLeft = CType(resources.GetObject("LblOX.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblOX.Size = CType(resources.GetObject("LblOX.Size"), System.Drawing.Size)
        Me.LblOX.TabIndex = CType(resources.GetObject("LblOX.TabIndex"), Integer)
        Me.LblOX.Text = resources.GetString("LblOX.Text")
        Me.LblOX.TextAlign = CType(resources.GetObject("LblOX.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblOX.Visible = CType(resources.GetObject("LblOX.Visible"), Boolean)
        '
        'LblOY
        '
        Me.LblOY.AccessibleDescription = resources.GetString("LblOY.AccessibleDescription")
        Me.LblOY.AccessibleName = resources.GetString("LblOY.AccessibleName")
        Me.LblOY.Anchor = CType(resources.GetObject("LblOY.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblOY.AutoSize = CType(resources.GetObject("LblOY.AutoSize"), Boolean)
        Me.LblOY.Dock = CType(resources.GetObject("LblOY.Dock"), System.Windows.Forms.DockStyle)
        Me.LblOY.Enabled = CType(resources.GetObject("LblOY.Enabled"), Boolean)
        Me.LblOY.Font = CType(resources.GetObject("LblOY.Font"), System.Drawing.Font)
        Me.LblOY.Image = CType(resources.GetObject("LblOY.Image"), System.Drawing.Image)
        Me.LblOY.ImageAlign = CType(resources.GetObject("LblOY.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblOY.ImageIndex = CType(resources.GetObject("LblOY.ImageIndex"), Integer)
        Me.LblOY.ImeMode = CType(resources.GetObject("LblOY.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblOY.Location = CType(resources.GetObject("LblOY.Location"), System.Drawing.Point)
        Me.LblOY.Name = "LblOY"
        Me.LblOY.RightToLeft = CType(resources.GetObject("LblOY.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblOY.Size = CType(resources.GetObject("LblOY.Size"), System.Drawing.Size)
        Me.LblOY.TabIndex = CType(resources.GetObject("LblOY.TabIndex"), Integer)
        Me.LblOY.Text = resources.GetString("LblOY.Text")
        Me.LblOY.TextAlign = CType(resources.GetObject("LblOY.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblOY.Visible = CType(resources.GetObject("LblOY.Visible"), Boolean)
        '
        'OX
        '
        Me.OX.AccessibleDescription = resources.GetString("OX.AccessibleDescription")
        Me.OX.AccessibleName = resources.GetString("OX.AccessibleName")
        Me.OX.Anchor = CType(resources.GetObject("OX.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OX.AutoSize = CType(resources.GetObject("OX.AutoSize"), Boolean)
        Me.OX.BackgroundImage = CType(resources.GetObject("OX.BackgroundImage"), System.Drawing.Image)
        Me.OX.Dock = CType(resources.GetObject("OX.Dock"), System.Windows.Forms.DockStyle)
        Me.OX.Enabled = CType(resources.GetObject("OX.Enabled"), Boolean)
        Me.OX.Font = CType(resources.GetObject("OX.Font"), System.Drawing.Font)
        Me.OX.ImeMode = CType(resources.GetObject("OX.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OX.Location = CType(resources.GetObject("OX.Location"), System.Drawing.Point)
        Me.OX.MaxLength = CType(resources.GetObject("OX.MaxLength"), Integer)
        Me.OX.Multiline = CType(resources.GetObject("OX.Multiline"), Boolean)
        Me.OX.Name = "OX"
        Me.OX.PasswordChar = CType(resources.GetObject("OX.PasswordChar"), Char)
        Me.OX.RightToLeft = CType(resources.GetObject("OX.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OX.ScrollBars = CType(resources.GetObject("OX.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.OX.Size = CType(resources.GetObject("OX.Size"), System.Drawing.Size)
        Me.OX.TabIndex = CType(resources.GetObject("OX.TabIndex"), Integer)
        Me.OX.Text = resources.GetString("OX.Text")
        Me.OX.TextAlign = CType(resources.GetObject("OX.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.OX.Visible = CType(resources.GetObject("OX.Visible"), Boolean)
        Me.OX.WordWrap = CType(resources.GetObject("OX.WordWrap"), Boolean)
        '
        'OY
        '
        Me.OY.AccessibleDescription = resources.GetString("OY.AccessibleDescription")
        Me.OY.AccessibleName = resources.GetString("OY.AccessibleName")
        Me.OY.Anchor = CType(resources.GetObject("OY.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OY.AutoSize = CType(resources.GetObject("OY.AutoSize"), Boolean)
        Me.OY.BackgroundImage = CType(resources.GetObject("OY.BackgroundImage"), System.Drawing.Image)
        Me.OY.Dock = CType(resources.GetObject("OY.Dock"), System.Windows.Forms.DockStyle)
        Me.OY.Enabled = CType(resources.GetObject("OY.Enabled"), Boolean)
        Me.OY.Font = CType(resources.GetObject("OY.Font"), System.Drawing.Font)
        Me.OY.ImeMode = CType(resources.GetObject("OY.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OY.Location = CType(resources.GetObject("OY.Location"), System.Drawing.Point)
        Me.OY.MaxLength = CType(resources.GetObject("OY.MaxLength"), Integer)
        Me.OY.Multiline = CType(resources.GetObject("OY.Multiline"), Boolean)
        Me.OY.Name = "OY"
        Me.OY.PasswordChar = CType(resources.GetObject("OY.PasswordChar"), Char)
        Me.OY.RightToLeft = CType(resources.GetObject("OY.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OY.ScrollBars = CType(resources.GetObject("OY.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.OY.Size = CType(resources.GetObject("OY.Size"), System.Drawing.Size)
        Me.OY.TabIndex = CType(resources.GetObject("OY.TabIndex"), Integer)
        Me.OY.Text = resources.GetString("OY.Text")
        Me.OY.TextAlign = CType(resources.GetObject("OY.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.OY.Visible = CType(resources.GetObject("OY.Visible"), Boolean)
        Me.OY.WordWrap = CType(resources.GetObject("OY.WordWrap"), Boolean)
        '
        'GrpSpacing
        '
        Me.GrpSpacing.AccessibleDescription = resources.GetString("GrpSpacing.AccessibleDescription")
        Me.GrpSpacing.AccessibleName = resources.GetString("GrpSpacing.AccessibleName")
        Me.GrpSpacing.Anchor = CType(resources.GetObject("GrpSpacing.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GrpSpacing.BackgroundImage = CType(resources.GetObject("GrpSpacing.BackgroundImage"), System.Drawing.Image)
        Me.GrpSpacing.Controls.Add(Me.SpacingCustom)
        Me.GrpSpacing.Controls.Add(Me.SpacingFix)
        Me.GrpSpacing.Controls.Add(Me.SpacingStd)
        Me.GrpSpacing.Controls.Add(Me.ExtraSpace)
        Me.GrpSpacing.Dock = CType(resources.GetObject("GrpSpacing.Dock"), System.Windows.Forms.DockStyle)
        Me.GrpSpacing.Enabled = CType(resources.GetObject("GrpSpacing.Enabled"), Boolean)
        Me.GrpSpacing.Font = CType(resources.GetObject("GrpSpacing.Font"), System.Drawing.Font)
        Me.GrpSpacing.ImeMode = CType(resources.GetObject("GrpSpacing.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GrpSpacing.Location = CType(resources.GetObject("GrpSpacing.Location"), System.Drawing.Point)
        Me.GrpSpacing.Name = "GrpSpacing"
        Me.GrpSpacing.RightToLeft = CType(resources.GetObject("GrpSpacing.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GrpSpacing.Size = CType(resources.GetObject("GrpSpacing.Size"), System.Drawing.Size)
        Me.GrpSpacing.TabIndex = CType(resources.GetObject("GrpSpacing.TabIndex"), Integer)
        Me.GrpSpacing.TabStop = False
        Me.GrpSpacing.Text = resources.GetString("GrpSpacing.Text")
        Me.GrpSpacing.Visible = CType(resources.GetObject("GrpSpacing.Visible"), Boolean)
        '
        'SpacingCustom
        '
        Me.SpacingCustom.AccessibleDescription = resources.GetString("SpacingCustom.AccessibleDescription")
        Me.SpacingCustom.AccessibleName = resources.GetString("SpacingCustom.AccessibleName")
        Me.SpacingCustom.Anchor = CType(resources.GetObject("SpacingCustom.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SpacingCustom.Appearance = CType(resources.GetObject("SpacingCustom.Appearance"), System.Windows.Forms.Appearance)
        Me.SpacingCustom.BackgroundImage = CType(resources.GetObject("SpacingCustom.BackgroundImage"), System.Drawing.Image)
        Me.SpacingCustom.CheckAlign = CType(resources.GetObject("SpacingCustom.CheckAlign"), System.Drawing.ContentAlignment)
        Me.SpacingCustom.Dock = CType(resources.GetObject("SpacingCustom.Dock"), System.Windows.Forms.DockStyle)
        Me.SpacingCustom.Enabled = CType(resources.GetObject("SpacingCustom.Enabled"), Boolean)
        Me.SpacingCustom.FlatStyle = CType(resources.GetObject("SpacingCustom.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SpacingCustom.Font = CType(resources.GetObject("SpacingCustom.Font"), System.Drawing.Font)
        Me.SpacingCustom.Image = CType(resources.GetObject("SpacingCustom.Image"), System.Drawing.Image)
        Me.SpacingCustom.ImageAlign = CType(resources.GetObject("SpacingCustom.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SpacingCustom.ImageIndex = CType(resources.GetObject("SpacingCustom.ImageIndex"), Integer)
        Me.SpacingCustom.ImeMode = CType(resources.GetObject("SpacingCustom.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SpacingCustom.Location = CType(resources.GetObject("SpacingCustom.Location"), System.Drawing.Point)
        Me.SpacingCustom.Name = "SpacingCustom"
        Me.SpacingCustom.RightToLeft = CType(resources.GetObject("SpacingCustom.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SpacingCustom.Size = CType(resources.GetObject("SpacingCustom.Size"), System.Drawing.Size)
        Me.SpacingCustom.TabIndex = CType(resources.GetObject("SpacingCustom.TabIndex"), Integer)
        Me.SpacingCustom.Text = resources.GetString("SpacingCustom.Text")
        Me.SpacingCustom.TextAlign = CType(resources.GetObject("SpacingCustom.TextAlign"), System.Drawing.ContentAlignment)
        Me.SpacingCustom.Visible = CType(resources.GetObject("SpacingCustom.Visible"), Boolean)
        '
        'SpacingFix
        '
        Me.SpacingFix.AccessibleDescription = resources.GetString("SpacingFix.AccessibleDescription")
        Me.SpacingFix.AccessibleName = resources.GetString("SpacingFix.AccessibleName")
        Me.SpacingFix.Anchor = CType(resources.GetObject("SpacingFix.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SpacingFix.Appearance = CType(resources.GetObject("SpacingFix.Appearance"), System.Windows.Forms.Appearance)
        Me.SpacingFix.BackgroundImage = CType(resources.GetObject("SpacingFix.BackgroundImage"), System.Drawing.Image)
        Me.SpacingFix.CheckAlign = CType(resources.GetObject("SpacingFix.CheckAlign"), System.Drawing.ContentAlignment)
        Me.SpacingFix.Dock = CType(resources.GetObject("SpacingFix.Dock"), System.Windows.Forms.DockStyle)
        Me.SpacingFix.Enabled = CType(resources.GetObject("SpacingFix.Enabled"), Boolean)
        Me.SpacingFix.FlatStyle = CType(resources.GetObject("SpacingFix.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SpacingFix.Font = CType(resources.GetObject("SpacingFix.Font"), System.Drawing.Font)
        Me.SpacingFix.Image = CType(resources.GetObject("SpacingFix.Image"), System.Drawing.Image)
        Me.SpacingFix.ImageAlign = CType(resources.GetObject("SpacingFix.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SpacingFix.ImageIndex = CType(resources.GetObject("SpacingFix.ImageIndex"), Integer)
        Me.SpacingFix.ImeMode = CType(resources.GetObject("SpacingFix.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SpacingFix.Location = CType(resources.GetObject("SpacingFix.Location"), System.Drawing.Point)
        Me.SpacingFix.Name = "SpacingFix"
        Me.SpacingFix.RightToLeft = CType(resources.GetObject("SpacingFix.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SpacingFix.Size = CType(resources.GetObject("SpacingFix.Size"), System.Drawing.Size)
        Me.SpacingFix.TabIndex = CType(resources.GetObject("SpacingFix.TabIndex"), Integer)
        Me.SpacingFix.Text = resources.GetString("SpacingFix.Text")
        Me.SpacingFix.TextAlign = CType(resources.GetObject("SpacingFix.TextAlign"), System.Drawing.ContentAlignment)
        Me.SpacingFix.Visible = CType(resources.GetObject("SpacingFix.Visible"), Boolean)
        '
        'SpacingStd
        '
        Me.SpacingStd.AccessibleDescription = resources.GetString("SpacingStd.AccessibleDescription")
        Me.SpacingStd.AccessibleName = resources.GetString("SpacingStd.AccessibleName")
        Me.SpacingStd.Anchor = CType(resources.GetObject("SpacingStd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SpacingStd.Appearance = CType(resources.GetObject("SpacingStd.Appearance"), System.Windows.Forms.Appearance)
        Me.SpacingStd.BackgroundImage = CType(resources.GetObject("SpacingStd.BackgroundImage"), System.Drawing.Image)
        Me.SpacingStd.CheckAlign = CType(resources.GetObject("SpacingStd.CheckAlign"), System.Drawing.ContentAlignment)
        Me.SpacingStd.Checked = True
        Me.SpacingStd.Dock = CType(resources.GetObject("SpacingStd.Dock"), System.Windows.Forms.DockStyle)
        Me.SpacingStd.Enabled = CType(resources.GetObject("SpacingStd.Enabled"), Boolean)
        Me.SpacingStd.FlatStyle = CType(resources.GetObject("SpacingStd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SpacingStd.Font = CType(resources.GetObject("SpacingStd.Font"), System.Drawing.Font)
        Me.SpacingStd.Image = CType(resources.GetObject("SpacingStd.Image"), System.Drawing.Image)
        Me.SpacingStd.ImageAlign = CType(resources.GetObject("SpacingStd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SpacingStd.ImageIndex = CType(resources.GetObject("SpacingStd.ImageIndex"), Integer)
        Me.SpacingStd.ImeMode = CType(resources.GetObject("SpacingStd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SpacingStd.Location = CType(resources.GetObject("SpacingStd.Location"), System.Drawing.Point)
        Me.SpacingStd.Name = "SpacingStd"
        Me.SpacingStd.RightToLeft = CType(resources.GetObject("SpacingStd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SpacingStd.Size = CType(resources.GetObject("SpacingStd.Size"), System.Drawing.Size)
        Me.SpacingStd.TabIndex = CType(resources.GetObject("SpacingStd.TabIndex"), Integer)
        Me.SpacingStd.TabStop = True
        Me.SpacingStd.Text = resources.GetString("SpacingStd.Text")
        Me.SpacingStd.TextAlign = CType(resources.GetObject("SpacingStd.TextAlign"), System.Drawing.ContentAlignment)
        Me.SpacingStd.Visible = CType(resources.GetObject("SpacingStd.Visible"), Boolean)
        '
        'ExtraSpace
        '
        Me.ExtraSpace.AccessibleDescription = resources.GetString("ExtraSpace.AccessibleDescription")
        Me.ExtraSpace.AccessibleName = resources.GetString("ExtraSpace.AccessibleName")
        Me.ExtraSpace.Anchor = CType(resources.GetObject("ExtraSpace.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ExtraSpace.AutoSize = CType(resources.GetObject("ExtraSpace.AutoSize"), Boolean)
        Me.ExtraSpace.BackgroundImage = CType(resources.GetObject("ExtraSpace.BackgroundImage"), System.Drawing.Image)
        Me.ExtraSpace.Dock = CType(resources.GetObject("ExtraSpace.Dock"), System.Windows.Forms.DockStyle)
        Me.ExtraSpace.Enabled = CType(resources.GetObject("ExtraSpace.Enabled"), Boolean)
        Me.ExtraSpace.Font = CType(resources.GetObject("ExtraSpace.Font"), System.Drawing.Font)
        Me.ExtraSpace.ImeMode = CType(resources.GetObject("ExtraSpace.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ExtraSpace.Location = CType(resources.GetObject("ExtraSpace.Location"), System.Drawing.Point)
        Me.ExtraSpace.MaxLength = CType(resources.GetObject("ExtraSpace.MaxLength"), Integer)
        Me.ExtraSpace.Multiline = CType(resources.GetObject("ExtraSpace.Multiline"), Boolean)
        Me.ExtraSpace.Name = "ExtraSpace"
        Me.ExtraSpace.PasswordChar = CType(resources.GetObject("ExtraSpace.PasswordChar"), Char)
        Me.ExtraSpace.RightToLeft = CType(resources.GetObject("ExtraSpace.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ExtraSpace.ScrollBars = CType(resources.GetObject("ExtraSpace.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ExtraSpace.Size = CType(resources.GetObject("ExtraSpace.Size"), System.Drawing.Size)
        Me.ExtraSpace.TabIndex = CType(resources.GetObject("ExtraSpace.TabIndex"), Integer)
        Me.ExtraSpace.Text = resources.GetString("ExtraSpace.Text")
        Me.ExtraSpace.TextAlign = CType(resources.GetObject("ExtraSpace.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ExtraSpace.Visible = CType(resources.GetObject("ExtraSpace.Visible"), Boolean)
        Me.ExtraSpace.WordWrap = CType(resources.GetObject("ExtraSpace.WordWrap"), Boolean)
        '
        'LblStartAngle
        '
        Me.LblStartAngle.AccessibleDescription = resources.GetString("LblStartAngle.AccessibleDescription")
        Me.LblStartAngle.AccessibleName = resources.GetString("LblStartAngle.AccessibleName")
        Me.LblStartAngle.Anchor = CType(resources.GetObject("LblStartAngle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblStartAngle.AutoSize = CType(resources.GetObject("LblStartAngle.AutoSize"), Boolean)
        Me.LblStartAngle.Dock = CType(resources.GetObject("LblStartAngle.Dock"), System.Windows.Forms.DockStyle)
        Me.LblStartAngle.Enabled = CType(resources.GetObject("LblStartAngle.Enabled"), Boolean)
        Me.LblStartAngle.Font = CType(resources.GetObject("LblStartAngle.Font"), System.Drawing.Font)
        Me.LblStartAngle.Image = CType(resources.GetObject("LblStartAngle.Image"), System.Drawing.Image)
        Me.LblStartAngle.ImageAlign = CType(resources.GetObject("LblStartAngle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblStartAngle.ImageIndex = CType(resources.GetObject("LblStartAngle.ImageIndex"), Integer)
        Me.LblStartAngle.ImeMode = CType(resources.GetObject("LblStartAngle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblStartAngle.Location = CType(resources.GetObject("LblStartAngle.Location"), System.Drawing.Point)
        Me.LblStartAngle.Name = "LblStartAngle"
        Me.LblStartAngle.RightToLeft = CType(resources.GetObject("LblStartAngle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblStartAngle.Size = CType(resources.GetObject("LblStartAngle.Size"), System.Drawing.Size)
        Me.LblStartAngle.TabIndex = CType(resources.GetObject("LblStartAngle.TabIndex"), Integer)
        Me.LblStartAngle.Text = resources.GetString("LblStartAngle.Text")
        Me.LblStartAngle.TextAlign = CType(resources.GetObject("LblStartAngle.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblStartAngle.Visible = CType(resources.GetObject("LblStartAngle.Visible"), Boolean)
        '
        'StartAngle
        '
        Me.StartAngle.AccessibleDescription = resources.GetString("StartAngle.AccessibleDescription")
        Me.StartAngle.AccessibleName = resources.GetString("StartAngle.AccessibleName")
        Me.StartAngle.Anchor = CType(resources.GetObject("StartAngle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StartAngle.AutoSize = CType(resources.GetObject("StartAngle.AutoSize"), Boolean)
        Me.StartAngle.BackgroundImage = CType(resources.GetObject("StartAngle.BackgroundImage"), System.Drawing.Image)
        Me.StartAngle.Dock = CType(resources.GetObject("StartAngle.Dock"), System.Windows.Forms.DockStyle)
        Me.StartAngle.Enabled = CType(resources.GetObject("StartAngle.Enabled"), Boolean)
        Me.StartAngle.Font = CType(resources.GetObject("StartAngle.Font"), System.Drawing.Font)
        Me.StartAngle.ImeMode = CType(resources.GetObject("StartAngle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StartAngle.Location = CType(resources.GetObject("StartAngle.Location"), System.Drawing.Point)
        Me.StartAngle.MaxLength = CType(resources.GetObject("StartAngle.MaxLength"), Integer)
        Me.StartAngle.Multiline = CType(resources.GetObject("StartAngle.Multiline"), Boolean)
        Me.StartAngle.Name = "StartAngle"
        Me.StartAngle.PasswordChar = CType(resources.GetObject("StartAngle.PasswordChar"), Char)
        Me.StartAngle.RightToLeft = CType(resources.GetObject("StartAngle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartAngle.ScrollBars = CType(resources.GetObject("StartAngle.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.StartAngle.Size = CType(resources.GetObject("StartAngle.Size"), System.Drawing.Size)
        Me.StartAngle.TabIndex = CType(resources.GetObject("StartAngle.TabIndex"), Integer)
        Me.StartAngle.Text = resources.GetString("StartAngle.Text")
        Me.StartAngle.TextAlign = CType(resources.GetObject("StartAngle.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.StartAngle.Visible = CType(resources.GetObject("StartAngle.Visible"), Boolean)
        Me.StartAngle.WordWrap = CType(resources.GetObject("StartAngle.WordWrap"), Boolean)
        '
        'Cw
        '
        Me.Cw.AccessibleDescription = resources.GetString("Cw.AccessibleDescription")
        Me.Cw.AccessibleName = resources.GetString("Cw.AccessibleName")
        Me.Cw.Anchor = CType(resources.GetObject("Cw.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Cw.Appearance = CType(resources.GetObject("Cw.Appearance"), System.Windows.Forms.Appearance)
        Me.Cw.BackgroundImage = CType(resources.GetObject("Cw.BackgroundImage"), System.Drawing.Image)
        Me.Cw.CheckAlign = CType(resources.GetObject("Cw.CheckAlign"), System.Drawing.ContentAlignment)
        Me.Cw.Checked = True
        Me.Cw.Dock = CType(resources.GetObject("Cw.Dock"), System.Windows.Forms.DockStyle)
        Me.Cw.Enabled = CType(resources.GetObject("Cw.Enabled"), Boolean)
        Me.Cw.FlatStyle = CType(resources.GetObject("Cw.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Cw.Font = CType(resources.GetObject("Cw.Font"), System.Drawing.Font)
        Me.Cw.Image = CType(resources.GetObject("Cw.Image"), System.Drawing.Image)
        Me.Cw.ImageAlign = CType(resources.GetObject("Cw.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Cw.ImageIndex = CType(resources.GetObject("Cw.ImageIndex"), Integer)
        Me.Cw.ImeMode = CType(resources.GetObject("Cw.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Cw.Location = CType(resources.GetObject("Cw.Location"), System.Drawing.Point)
        Me.Cw.Name = "Cw"
        Me.Cw.RightToLeft = CType(resources.GetObject("Cw.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Cw.Size = CType(resources.GetObject("Cw.Size"), System.Drawing.Size)
        Me.Cw.TabIndex = CType(resources.GetObject("Cw.TabIndex"), Integer)
        Me.Cw.TabStop = True
        Me.Cw.Text = resources.GetString("Cw.Text")
        Me.Cw.TextAlign = CType(resources.GetObject("Cw.TextAlign"), System.Drawing.ContentAlignment)
        Me.Cw.Visible = CType(resources.GetObject("Cw.Visible"), Boolean)
        '
        'Ccw
        '
        Me.Ccw.AccessibleDescription = resources.GetString("Ccw.AccessibleDescription")
        Me.Ccw.AccessibleName = resources.GetString("Ccw.AccessibleName")
        Me.Ccw.Anchor = CType(resources.GetObject("Ccw.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Ccw.Appearance = CType(resources.GetObject("Ccw.Appearance"), System.Windows.Forms.Appearance)
        Me.Ccw.BackgroundImage = CType(resources.GetObject("Ccw.BackgroundImage"), System.Drawing.Image)
        Me.Ccw.CheckAlign = CType(resources.GetObject("Ccw.CheckAlign"), System.Drawing.ContentAlignment)
        Me.Ccw.Dock = CType(resources.GetObject("Ccw.Dock"), System.Windows.Forms.DockStyle)
        Me.Ccw.Enabled = CType(resources.GetObject("Ccw.Enabled"), Boolean)
        Me.Ccw.FlatStyle = CType(resources.GetObject("Ccw.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Ccw.Font = CType(resources.GetObject("Ccw.Font"), System.Drawing.Font)
        Me.Ccw.Image = CType(resources.GetObject("Ccw.Image"), System.Drawing.Image)
        Me.Ccw.ImageAlign = CType(resources.GetObject("Ccw.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Ccw.ImageIndex = CType(resources.GetObject("Ccw.ImageIndex"), Integer)
        Me.Ccw.ImeMode = CType(resources.GetObject("Ccw.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Ccw.Location = CType(resources.GetObject("Ccw.Location"), System.Drawing.Point)
        Me.Ccw.Name = "Ccw"
        Me.Ccw.RightToLeft = CType(resources.GetObject("Ccw.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Ccw.Size = CType(resources.GetObject("Ccw.Size"), System.Drawing.Size)
        Me.Ccw.TabIndex = CType(resources.GetObject("Ccw.TabIndex"), Integer)
        Me.Ccw.Text = resources.GetString("Ccw.Text")
        Me.Ccw.TextAlign = CType(resources.GetObject("Ccw.TextAlign"), System.Drawing.ContentAlignment)
        Me.Ccw.Visible = CType(resources.GetObject("Ccw.Visible"), Boolean)
        '
        'GprAngle
        '
        Me.GprAngle.AccessibleDescription = resources.GetString("GprAngle.AccessibleDescription")
        Me.GprAngle.AccessibleName = resources.GetString("GprAngle.AccessibleName")
        Me.GprAngle.Anchor = CType(resources.GetObject("GprAngle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GprAngle.BackgroundImage = CType(resources.GetObject("GprAngle.BackgroundImage"), System.Drawing.Image)
        Me.GprAngle.Controls.Add(Me.Ccw)
        Me.GprAngle.Controls.Add(Me.Cw)
        Me.GprAngle.Controls.Add(Me.LblStartAngle)
        Me.GprAngle.Controls.Add(Me.StartAngle)
        Me.GprAngle.Dock = CType(resources.GetObject("GprAngle.Dock"), System.Windows.Forms.DockStyle)
        Me.GprAngle.Enabled = CType(resources.GetObject("GprAngle.Enabled"), Boolean)
        Me.GprAngle.Font = CType(resources.GetObject("GprAngle.Font"), System.Drawing.Font)
        Me.GprAngle.ImeMode = CType(resources.GetObject("GprAngle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GprAngle.Location = CType(resources.GetObject("GprAngle.Location"), System.Drawing.Point)
        Me.GprAngle.Name = "GprAngle"
        Me.GprAngle.RightToLeft = CType(resources.GetObject("GprAngle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GprAngle.Size = CType(resources.GetObject("GprAngle.Size"), System.Drawing.Size)
        Me.GprAngle.TabIndex = CType(resources.GetObject("GprAngle.TabIndex"), Integer)
        Me.GprAngle.TabStop = False
        Me.GprAngle.Text = resources.GetString("GprAngle.Text")
        Me.GprAngle.Visible = CType(resources.GetObject("GprAngle.Visible"), Boolean)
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
        Me.Language.Items.AddRange(New Object() {resources.GetString("Language.Items"), resources.GetString("Language.Items1"), resources.GetString("Language.Items2")})
        Me.Language.Location = CType(resources.GetObject("Language.Location"), System.Drawing.Point)
        Me.Language.Name = "Language"
        Me.Language.RightToLeft = CType(resources.GetObject("Language.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Language.ScrollAlwaysVisible = CType(resources.GetObject("Language.ScrollAlwaysVisible"), Boolean)
        Me.Language.Size = CType(resources.GetObject("Language.Size"), System.Drawing.Size)
        Me.Language.TabIndex = CType(resources.GetObject("Language.TabIndex"), Integer)
        Me.Language.Visible = CType(resources.GetObject("Language.Visible"), Boolean)
        '
        'MainForm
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
        Me.Controls.Add(Me.GprAngle)
        Me.Controls.Add(Me.GrpSpacing)
        Me.Controls.Add(Me.GprCircle)
        Me.Controls.Add(Me.BtnApply)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "MainForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.GprCircle.ResumeLayout(False)
        Me.GrpSpacing.ResumeLayout(False)
        Me.GprAngle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
