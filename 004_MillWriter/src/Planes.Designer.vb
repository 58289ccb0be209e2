Partial Public Class Planes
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
  Friend WithEvents LblPrimaryAxes As System.Windows.Forms.Label
  Friend WithEvents TxtPrimaryAxes As System.Windows.Forms.TextBox
  Friend WithEvents LblSecondaryAxes As System.Windows.Forms.Label
  Friend WithEvents TxtSecondaryAxes As System.Windows.Forms.TextBox
  Friend WithEvents LblSlaveAxes As System.Windows.Forms.Label
  Friend WithEvents TxtSlaveAxes As System.Windows.Forms.TextBox
  Friend WithEvents CheckInvertY As System.Windows.Forms.CheckBox
  Friend WithEvents CheckInvertX As System.Windows.Forms.CheckBox
  Friend WithEvents PlaneProperties As System.Windows.Forms.GroupBox
  Friend WithEvents BtnOk As System.Windows.Forms.Button
  Friend WithEvents Combinations As System.Windows.Forms.ComboBox
  Friend WithEvents Machine As System.Windows.Forms.Label
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Planes))
    Me.LblPrimaryAxes = New System.Windows.Forms.Label
    Me.TxtPrimaryAxes = New System.Windows.Forms.TextBox
    Me.LblSecondaryAxes = New System.Windows.Forms.Label
    Me.TxtSecondaryAxes = New System.Windows.Forms.TextBox
    Me.LblSlaveAxes = New System.Windows.Forms.Label
    Me.TxtSlaveAxes = New System.Windows.Forms.TextBox
    Me.CheckInvertY = New System.Windows.Forms.CheckBox
    Me.CheckInvertX = New System.Windows.Forms.CheckBox
    Me.PlaneProperties = New System.Windows.Forms.GroupBox
    Me.BtnOk = New System.Windows.Forms.Button
    Me.Combinations = New System.Windows.Forms.ComboBox
    Me.Machine = New System.Windows.Forms.Label
    Me.PlaneProperties.SuspendLayout()
    Me.SuspendLayout()
    '
    'LblPrimaryAxes
    '
    Me.LblPrimaryAxes.AccessibleDescription = resources.GetString("LblPrimaryAxes.AccessibleDescription")
    Me.LblPrimaryAxes.AccessibleName = resources.GetString("LblPrimaryAxes.AccessibleName")
    Me.LblPrimaryAxes.Anchor = CType(resources.GetObject("LblPrimaryAxes.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.LblPrimaryAxes.AutoSize = CType(resources.GetObject("LblPrimaryAxes.AutoSize"), Boolean)
    Me.LblPrimaryAxes.Dock = CType(resources.GetObject("LblPrimaryAxes.Dock"), System.Windows.Forms.DockStyle)
    Me.LblPrimaryAxes.Enabled = CType(resources.GetObject("LblPrimaryAxes.Enabled"), Boolean)
    Me.LblPrimaryAxes.Font = CType(resources.GetObject("LblPrimaryAxes.Font"), System.Drawing.Font)
    Me.LblPrimaryAxes.Image = CType(resources.GetObject("LblPrimaryAxes.Image"), System.Drawing.Image)
    Me.LblPrimaryAxes.ImageAlign = CType(resources.GetObject("LblPrimaryAxes.ImageAlign"), System.Drawing.ContentAlignment)
    Me.LblPrimaryAxes.ImageIndex = CType(resources.GetObject("LblPrimaryAxes.ImageIndex"), Integer)
    Me.LblPrimaryAxes.ImeMode = CType(resources.GetObject("LblPrimaryAxes.ImeMode"), System.Windows.Forms.ImeMode)
    Me.LblPrimaryAxes.Location = CType(resources.GetObject("LblPrimaryAxes.Location"), System.Drawing.Point)
    Me.LblPrimaryAxes.Name = "LblPrimaryAxes"
    Me.LblPrimaryAxes.RightToLeft = CType(resources.GetObject("LblPrimaryAxes.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.LblPrimaryAxes.Size = CType(resources.GetObject("LblPrimaryAxes.Size"), System.Drawing.Size)
    Me.LblPrimaryAxes.TabIndex = CType(resources.GetObject("LblPrimaryAxes.TabIndex"), Integer)
    Me.LblPrimaryAxes.Text = resources.GetString("LblPrimaryAxes.Text")
    Me.LblPrimaryAxes.TextAlign = CType(resources.GetObject("LblPrimaryAxes.TextAlign"), System.Drawing.ContentAlignment)
    Me.LblPrimaryAxes.Visible = CType(resources.GetObject("LblPrimaryAxes.Visible"), Boolean)
    '
    'TxtPrimaryAxes
    '
    Me.TxtPrimaryAxes.AccessibleDescription = resources.GetString("TxtPrimaryAxes.AccessibleDescription")
    Me.TxtPrimaryAxes.AccessibleName = resources.GetString("TxtPrimaryAxes.AccessibleName")
    Me.TxtPrimaryAxes.Anchor = CType(resources.GetObject("TxtPrimaryAxes.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.TxtPrimaryAxes.AutoSize = CType(resources.GetObject("TxtPrimaryAxes.AutoSize"), Boolean)
    Me.TxtPrimaryAxes.BackgroundImage = CType(resources.GetObject("TxtPrimaryAxes.BackgroundImage"), System.Drawing.Image)
    Me.TxtPrimaryAxes.Dock = CType(resources.GetObject("TxtPrimaryAxes.Dock"), System.Windows.Forms.DockStyle)
    Me.TxtPrimaryAxes.Enabled = CType(resources.GetObject("TxtPrimaryAxes.Enabled"), Boolean)
    Me.TxtPrimaryAxes.Font = CType(resources.GetObject("TxtPrimaryAxes.Font"), System.Drawing.Font)
    Me.TxtPrimaryAxes.ImeMode = CType(resources.GetObject("TxtPrimaryAxes.ImeMode"), System.Windows.Forms.ImeMode)
    Me.TxtPrimaryAxes.Location = CType(resources.GetObject("TxtPrimaryAxes.Location"), System.Drawing.Point)
    Me.TxtPrimaryAxes.MaxLength = CType(resources.GetObject("TxtPrimaryAxes.MaxLength"), Integer)
    Me.TxtPrimaryAxes.Multiline = CType(resources.GetObject("TxtPrimaryAxes.Multiline"), Boolean)
    Me.TxtPrimaryAxes.Name = "TxtPrimaryAxes"
    Me.TxtPrimaryAxes.PasswordChar = CType(resources.GetObject("TxtPrimaryAxes.PasswordChar"), Char)
    Me.TxtPrimaryAxes.RightToLeft = CType(resources.GetObject("TxtPrimaryAxes.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.TxtPrimaryAxes.ScrollBars = CType(resources.GetObject("TxtPrimaryAxes.ScrollBars"), System.Windows.Forms.ScrollBars)
    Me.TxtPrimaryAxes.Size = CType(resources.GetObject("TxtPrimaryAxes.Size"), System.Drawing.Size)
    Me.TxtPrimaryAxes.TabIndex = CType(resources.GetObject("TxtPrimaryAxes.TabIndex"), Integer)
    Me.TxtPrimaryAxes.Text = resources.GetString("TxtPrimaryAxes.Text")
    Me.TxtPrimaryAxes.TextAlign = CType(resources.GetObject("TxtPrimaryAxes.TextAlign"), System.Windows.Forms.HorizontalAlignment)
    Me.TxtPrimaryAxes.Visible = CType(resources.GetObject("TxtPrimaryAxes.Visible"), Boolean)
    Me.TxtPrimaryAxes.WordWrap = CType(resources.GetObject("TxtPrimaryAxes.WordWrap"), Boolean)
    '
    'LblSecondaryAxes
    '
    Me.LblSecondaryAxes.AccessibleDescription = resources.GetString("LblSecondaryAxes.AccessibleDescription")
    Me.LblSecondaryAxes.AccessibleName = resources.GetString("LblSecondaryAxes.AccessibleName")
    Me.LblSecondaryAxes.Anchor = CType(resources.GetObject("LblSecondaryAxes.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.LblSecondaryAxes.AutoSize = CType(resources.GetObject("LblSecondaryAxes.AutoSize"), Boolean)
    Me.LblSecondaryAxes.Dock = CType(resources.GetObject("LblSecondaryAxes.Dock"), System.Windows.Forms.DockStyle)
    Me.LblSecondaryAxes.Enabled = CType(resources.GetObject("LblSecondaryAxes.Enabled"), Boolean)
    Me.LblSecondaryAxes.Font = CType(resources.GetObject("LblSecondaryAxes.Font"), System.Drawing.Font)
    Me.LblSecondaryAxes.Image = CType(resources.GetObject("LblSecondaryAxes.Image"), System.Drawing.Image)
    Me.LblSecondaryAxes.ImageAlign = CType(resources.GetObject("LblSecondaryAxes.ImageAlign"), System.Drawing.ContentAlignment)
    Me.LblSecondaryAxes.ImageIndex = CType(resources.GetObject("LblSecondaryAxes.ImageIndex"), Integer)
    Me.LblSecondaryAxes.ImeMode = CType(resources.GetObject("LblSecondaryAxes.ImeMode"), System.Windows.Forms.ImeMode)
    Me.LblSecondaryAxes.Location = CType(resources.GetObject("LblSecondaryAxes.Location"), System.Drawing.Point)
    Me.LblSecondaryAxes.Name = "LblSecondaryAxes"
    Me.LblSecondaryAxes.RightToLeft = CType(resources.GetObject("LblSecondaryAxes.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.LblSecondaryAxes.Size = CType(resources.GetObject("LblSecondaryAxes.Size"), System.Drawing.Size)
    Me.LblSecondaryAxes.TabIndex = CType(resources.GetObject("LblSecondaryAxes.TabIndex"), Integer)
    Me.LblSecondaryAxes.Text = resources.GetString("LblSecondaryAxes.Text")
    Me.LblSecondaryAxes.TextAlign = CType(resources.GetObject("LblSecondaryAxes.TextAlign"), System.Drawing.ContentAlignment)
    Me.LblSecondaryAxes.Visible = CType(resources.GetObject("LblSecondaryAxes.Visible"), Boolean)
    '
    'TxtSecondaryAxes
    '
    Me.TxtSecondaryAxes.AccessibleDescription = resources.GetString("TxtSecondaryAxes.AccessibleDescription")
    Me.TxtSecondaryAxes.AccessibleName = resources.GetString("TxtSecondaryAxes.AccessibleName")
    Me.TxtSecondaryAxes.Anchor = CType(resources.GetObject("TxtSecondaryAxes.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.TxtSecondaryAxes.AutoSize = CType(resources.GetObject("TxtSecondaryAxes.AutoSize"), Boolean)
    Me.TxtSecondaryAxes.BackgroundImage = CType(resources.GetObject("TxtSecondaryAxes.BackgroundImage"), System.Drawing.Image)
    Me.TxtSecondaryAxes.Dock = CType(resources.GetObject("TxtSecondaryAxes.Dock"), System.Windows.Forms.DockStyle)
    Me.TxtSecondaryAxes.Enabled = CType(resources.GetObject("TxtSecondaryAxes.Enabled"), Boolean)
    Me.TxtSecondaryAxes.Font = CType(resources.GetObject("TxtSecondaryAxes.Font"), System.Drawing.Font)
    Me.TxtSecondaryAxes.ImeMode = CType(resources.GetObject("TxtSecondaryAxes.ImeMode"), System.Windows.Forms.ImeMode)
    Me.TxtSecondaryAxes.Location = CType(resources.GetObject("TxtSecondaryAxes.Location"), System.Drawing.Point)
    Me.TxtSecondaryAxes.MaxLength = CType(resources.GetObject("TxtSecondaryAxes.MaxLength"), Integer)
    Me.TxtSecondaryAxes.Multiline = CType(resources.GetObject("TxtSecondaryAxes.Multiline"), Boolean)
    Me.TxtSecondaryAxes.Name = "TxtSecondaryAxes"
    Me.TxtSecondaryAxes.PasswordChar = CType(resources.GetObject("TxtSecondaryAxes.PasswordChar"), Char)
    Me.TxtSecondaryAxes.RightToLeft = CType(resources.GetObject("TxtSecondaryAxes.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.TxtSecondaryAxes.ScrollBars = CType(resources.GetObject("TxtSecondaryAxes.ScrollBars"), System.Windows.Forms.ScrollBars)
    Me.TxtSecondaryAxes.Size = CType(resources.GetObject("TxtSecondaryAxes.Size"), System.Drawing.Size)
    Me.TxtSecondaryAxes.TabIndex = CType(resources.GetObject("TxtSecondaryAxes.TabIndex"), Integer)
    Me.TxtSecondaryAxes.Text = resources.GetString("TxtSecondaryAxes.Text")
    Me.TxtSecondaryAxes.TextAlign = CType(resources.GetObject("TxtSecondaryAxes.TextAlign"), System.Windows.Forms.HorizontalAlignment)
    Me.TxtSecondaryAxes.Visible = CType(resources.GetObject("TxtSecondaryAxes.Visible"), Boolean)
    Me.TxtSecondaryAxes.WordWrap = CType(resources.GetObject("TxtSecondaryAxes.WordWrap"), Boolean)
    '
    'LblSlaveAxes
    '
    Me.LblSlaveAxes.AccessibleDescription = resources.GetString("LblSlaveAxes.AccessibleDescription")
    Me.LblSlaveAxes.AccessibleName = resources.GetString("LblSlaveAxes.AccessibleName")
    Me.LblSlaveAxes.Anchor = CType(resources.GetObject("LblSlaveAxes.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.LblSlaveAxes.AutoSize = CType(resources.GetObject("LblSlaveAxes.AutoSize"), Boolean)
    Me.LblSlaveAxes.Dock = CType(resources.GetObject("LblSlaveAxes.Dock"), System.Windows.Forms.DockStyle)
    Me.LblSlaveAxes.Enabled = CType(resources.GetObject("LblSlaveAxes.Enabled"), Boolean)
    Me.LblSlaveAxes.Font = CType(resources.GetObject("LblSlaveAxes.Font"), System.Drawing.Font)
    Me.LblSlaveAxes.Image = CType(resources.GetObject("LblSlaveAxes.Image"), System.Drawing.Image)
    Me.LblSlaveAxes.ImageAlign = CType(resources.GetObject("LblSlaveAxes.ImageAlign"), System.Drawing.ContentAlignment)
    Me.LblSlaveAxes.ImageIndex = CType(resources.GetObject("LblSlaveAxes.ImageIndex"), Integer)
    Me.LblSlaveAxes.ImeMode = CType(resources.GetObject("LblSlaveAxes.ImeMode"), System.Windows.Forms.ImeMode)
    Me.LblSlaveAxes.Location = CType(resources.GetObject("LblSlaveAxes.Location"), System.Drawing.Point)
    Me.LblSlaveAxes.Name = "LblSlaveAxes"
    Me.LblSlaveAxes.RightToLeft = CType(resources.GetObject("LblSlaveAxes.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.LblSlaveAxes.Size = CType(resources.GetObject("LblSlaveAxes.Size"), System.Drawing.Size)
    Me.LblSlaveAxes.TabIndex = CType(resources.GetObject("LblSlaveAxes.TabIndex"), Integer)
    Me.LblSlaveAxes.Text = resources.GetString("LblSlaveAxes.Text")
    Me.LblSlaveAxes.TextAlign = CType(resources.GetObject("LblSlaveAxes.TextAlign"), System.Drawing.ContentAlignment)
    Me.LblSlaveAxes.Visible = CType(resources.GetObject("LblSlaveAxes.Visible"), Boolean)
    '
    'TxtSlaveAxes
    '
    Me.TxtSlaveAxes.AccessibleDescription = resources.GetString("TxtSlaveAxes.AccessibleDescription")
    Me.TxtSlaveAxes.AccessibleName = resources.GetString("TxtSlaveAxes.AccessibleName")
    Me.TxtSlaveAxes.Anchor = CType(resources.GetObject("TxtSlaveAxes.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.TxtSlaveAxes.AutoSize = CType(resources.GetObject("TxtSlaveAxes.AutoSize"), Boolean)
    Me.TxtSlaveAxes.BackgroundImage = CType(resources.GetObject("TxtSlaveAxes.BackgroundImage"), System.Drawing.Image)
    Me.TxtSlaveAxes.Dock = CType(resources.GetObject("TxtSlaveAxes.Dock"), System.Windows.Forms.DockStyle)
    Me.TxtSlaveAxes.Enabled = CType(resources.GetObject("TxtSlaveAxes.Enabled"), Boolean)
    Me.TxtSlaveAxes.Font = CType(resources.GetObject("TxtSlaveAxes.Font"), System.Drawing.Font)
    Me.TxtSlaveAxes.ImeMode = CType(resources.GetObject("TxtSlaveAxes.ImeMode"), System.Windows.Forms.ImeMode)
    Me.TxtSlaveAxes.Location = CType(resources.GetObject("TxtSlaveAxes.Location"), System.Drawing.Point)
    Me.TxtSlaveAxes.MaxLength = CType(resources.GetObject("TxtSlaveAxes.MaxLength"), Integer)
    Me.TxtSlaveAxes.Multiline = CType(resources.GetObject("TxtSlaveAxes.Multiline"), Boolean)
    Me.TxtSlaveAxes.Name = "TxtSlaveAxes"
    Me.TxtSlaveAxes.PasswordChar = CType(resources.GetObject("TxtSlaveAxes.PasswordChar"), Char)
    Me.TxtSlaveAxes.RightToLeft = CType(resources.GetObject("TxtSlaveAxes.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.TxtSlaveAxes.ScrollBars = CType(resources.GetObject("TxtSlaveAxes.ScrollBars"), System.Windows.Forms.ScrollBars)
    Me.TxtSlaveAxes.Size = CType(resources.GetObject("TxtSlaveAxes.Size"), System.Drawing.Size)
    Me.TxtSlaveAxes.TabIndex = CType(resources.GetObject("TxtSlaveAxes.TabIndex"), Integer)
    Me.TxtSlaveAxes.Text = resources.GetString("TxtSlaveAxes.Text")
    Me.TxtSlaveAxes.TextAlign = CType(resources.GetObject("TxtSlaveAxes.TextAlign"), System.Windows.Forms.HorizontalAlignment)
    Me.TxtSlaveAxes.Visible = CType(resources.GetObject("TxtSlaveAxes.Visible"), Boolean)
    Me.TxtSlaveAxes.WordWrap = CType(resources.GetObject("TxtSlaveAxes.WordWrap"), Boolean)
    '
    'CheckInvertY
    '
    Me.CheckInvertY.AccessibleDescription = resources.GetString("CheckInvertY.AccessibleDescription")
    Me.CheckInvertY.AccessibleName = resources.GetString("CheckInvertY.AccessibleName")
    Me.CheckInvertY.Anchor = CType(resources.GetObject("CheckInvertY.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.CheckInvertY.Appearance = CType(resources.GetObject("CheckInvertY.Appearance"), System.Windows.Forms.Appearance)
    Me.CheckInvertY.BackgroundImage = CType(resources.GetObject("CheckInvertY.BackgroundImage"), System.Drawing.Image)
    Me.CheckInvertY.CheckAlign = CType(resources.GetObject("CheckInvertY.CheckAlign"), System.Drawing.ContentAlignment)
    Me.CheckInvertY.Dock = CType(resources.GetObject("CheckInvertY.Dock"), System.Windows.Forms.DockStyle)
    Me.CheckInvertY.Enabled = CType(resources.GetObject("CheckInvertY.Enabled"), Boolean)
    Me.CheckInvertY.FlatStyle = CType(resources.GetObject("CheckInvertY.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.CheckInvertY.Font = CType(resources.GetObject("CheckInvertY.Font"), System.Drawing.Font)
    Me.CheckInvertY.Image = CType(resources.GetObject("CheckInvertY.Image"), System.Drawing.Image)
    Me.CheckInvertY.ImageAlign = CType(resources.GetObject("CheckInvertY.ImageAlign"), System.Drawing.ContentAlignment)
    Me.CheckInvertY.ImageIndex = CType(resources.GetObject("CheckInvertY.ImageIndex"), Integer)
    Me.CheckInvertY.ImeMode = CType(resources.GetObject("CheckInvertY.ImeMode"), System.Windows.Forms.ImeMode)
    Me.CheckInvertY.Location = CType(resources.GetObject("CheckInvertY.Location"), System.Drawing.Point)
    Me.CheckInvertY.Name = "CheckInvertY"
    Me.CheckInvertY.RightToLeft = CType(resources.GetObject("CheckInvertY.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.CheckInvertY.Size = CType(resources.GetObject("CheckInvertY.Size"), System.Drawing.Size)
    Me.CheckInvertY.TabIndex = CType(resources.GetObject("CheckInvertY.TabIndex"), Integer)
    Me.CheckInvertY.Text = resources.GetString("CheckInvertY.Text")
    Me.CheckInvertY.TextAlign = CType(resources.GetObject("CheckInvertY.TextAlign"), System.Drawing.ContentAlignment)
    Me.CheckInvertY.Visible = CType(resources.GetObject("CheckInvertY.Visible"), Boolean)
    '
    'CheckInvertX
    '
    Me.CheckInvertX.AccessibleDescription = resources.GetString("CheckInvertX.AccessibleDescription")
    Me.CheckInvertX.AccessibleName = resources.GetString("CheckInvertX.AccessibleName")
    Me.CheckInvertX.Anchor = CType(resources.GetObject("CheckInvertX.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.CheckInvertX.Appearance = CType(resources.GetObject("CheckInvertX.Appearance"), System.Windows.Forms.Appearance)
    Me.CheckInvertX.BackgroundImage = CType(resources.GetObject("CheckInvertX.BackgroundImage"), System.Drawing.Image)
    Me.CheckInvertX.CheckAlign = CType(resources.GetObject("CheckInvertX.CheckAlign"), System.Drawing.ContentAlignment)
    Me.CheckInvertX.Dock = CType(resources.GetObject("CheckInvertX.Dock"), System.Windows.Forms.DockStyle)
    Me.CheckInvertX.Enabled = CType(resources.GetObject("CheckInvertX.Enabled"), Boolean)
    Me.CheckInvertX.FlatStyle = CType(resources.GetObject("CheckInvertX.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.CheckInvertX.Font = CType(resources.GetObject("CheckInvertX.Font"), System.Drawing.Font)
    Me.CheckInvertX.Image = CType(resources.GetObject("CheckInvertX.Image"), System.Drawing.Image)
    Me.CheckInvertX.ImageAlign = CType(resources.GetObject("CheckInvertX.ImageAlign"), System.Drawing.ContentAlignment)
    Me.CheckInvertX.ImageIndex = CType(resources.GetObject("CheckInvertX.ImageIndex"), Integer)
    Me.CheckInvertX.ImeMode = CType(resources.GetObject("CheckInvertX.ImeMode"), System.Windows.Forms.ImeMode)
    Me.CheckInvertX.Location = CType(resources.GetObject("CheckInvertX.Location"), System.Drawing.Point)
    Me.CheckInvertX.Name = "CheckInvertX"
    Me.CheckInvertX.RightToLeft = CType(resources.GetObject("CheckInvertX.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.CheckInvertX.Size = CType(resources.GetObject("CheckInvertX.Size"), System.Drawing.Size)
    Me.CheckInvertX.TabIndex = CType(resources.GetObject("CheckInvertX.TabIndex"), Integer)
    Me.CheckInvertX.Text = resources.GetString("CheckInvertX.Text")
    Me.CheckInvertX.TextAlign = CType(resources.GetObject("CheckInvertX.TextAlign"), System.Drawing.ContentAlignment)
    Me.CheckInvertX.Visible = CType(resources.GetObject("CheckInvertX.Visible"), Boolean)
    '
    'PlaneProperties
    '
    Me.PlaneProperties.AccessibleDescription = resources.GetString("PlaneProperties.AccessibleDescription")
    Me.PlaneProperties.AccessibleName = resources.GetString("PlaneProperties.AccessibleName")
    Me.PlaneProperties.Anchor = CType(resources.GetObject("PlaneProperties.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.PlaneProperties.BackgroundImage = CType(resources.GetObject("PlaneProperties.BackgroundImage"), System.Drawing.Image)
    Me.PlaneProperties.Controls.Add(Me.TxtSecondaryAxes)
    Me.PlaneProperties.Controls.Add(Me.LblSlaveAxes)
    Me.PlaneProperties.Controls.Add(Me.TxtSlaveAxes)
    Me.PlaneProperties.Controls.Add(Me.TxtPrimaryAxes)
    Me.PlaneProperties.Controls.Add(Me.CheckInvertX)
    Me.PlaneProperties.Controls.Add(Me.LblSecondaryAxes)
    Me.PlaneProperties.Controls.Add(Me.CheckInvertY)
    Me.PlaneProperties.Controls.Add(Me.LblPrimaryAxes)
    Me.PlaneProperties.Dock = CType(resources.GetObject("PlaneProperties.Dock"), System.Windows.Forms.DockStyle)
    Me.PlaneProperties.Enabled = CType(resources.GetObject("PlaneProperties.Enabled"), Boolean)
    Me.PlaneProperties.Font = CType(resources.GetObject("PlaneProperties.Font"), System.Drawing.Font)
    Me.PlaneProperties.ImeMode = CType(resources.GetObject("PlaneProperties.ImeMode"), System.Windows.Forms.ImeMode)
    Me.PlaneProperties.Location = CType(resources.GetObject("PlaneProperties.Location"), System.Drawing.Point)
    Me.PlaneProperties.Name = "PlaneProperties"
    Me.PlaneProperties.RightToLeft = CType(resources.GetObject("PlaneProperties.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.PlaneProperties.Size = CType(resources.GetObject("PlaneProperties.Size"), System.Drawing.Size)
    Me.PlaneProperties.TabIndex = CType(resources.GetObject("PlaneProperties.TabIndex"), Integer)
    Me.PlaneProperties.TabStop = False
    Me.PlaneProperties.Text = resources.GetString("PlaneProperties.Text")
    Me.PlaneProperties.Visible = CType(resources.GetObject("PlaneProperties.Visible"), Boolean)
    '
    'BtnOk
    '
    Me.BtnOk.AccessibleDescription = resources.GetString("BtnOk.AccessibleDescription")
    Me.BtnOk.AccessibleName = resources.GetString("BtnOk.AccessibleName")
    Me.BtnOk.Anchor = CType(resources.GetObject("BtnOk.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.BtnOk.BackgroundImage = CType(resources.GetObject("BtnOk.BackgroundImage"), System.Drawing.Image)
    Me.BtnOk.Dock = CType(resources.GetObject("BtnOk.Dock"), System.Windows.Forms.DockStyle)
    Me.BtnOk.Enabled = CType(resources.GetObject("BtnOk.Enabled"), Boolean)
    Me.BtnOk.FlatStyle = CType(resources.GetObject("BtnOk.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.BtnOk.Font = CType(resources.GetObject("BtnOk.Font"), System.Drawing.Font)
    Me.BtnOk.Image = CType(resources.GetObject("BtnOk.Image"), System.Drawing.Image)
    Me.BtnOk.ImageAlign = CType(resources.GetObject("BtnOk.ImageAlign"), System.Drawing.ContentAlignment)
    Me.BtnOk.ImageIndex = CType(resources.GetObject("BtnOk.ImageIndex"), Integer)
    Me.BtnOk.ImeMode = CType(resources.GetObject("BtnOk.ImeMode"), System.Windows.Forms.ImeMode)
    Me.BtnOk.Location = CType(resources.GetObject("BtnOk.Location"), System.Drawing.Point)
    Me.BtnOk.Name = "BtnOk"
    Me.BtnOk.RightToLeft = CType(resources.GetObject("BtnOk.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.BtnOk.Size = CType(resources.GetObject("BtnOk.Size"), System.Drawing.Size)
    Me.BtnOk.TabIndex = CType(resources.GetObject("BtnOk.TabIndex"), Integer)
    Me.BtnOk.Text = resources.GetString("BtnOk.Text")
    Me.BtnOk.TextAlign = CType(resources.GetObject("BtnOk.TextAlign"), System.Drawing.ContentAlignment)
    Me.BtnOk.Visible = CType(resources.GetObject("BtnOk.Visible"), Boolean)
    '
    'Combinations
    '
    Me.Combinations.AccessibleDescription = resources.GetString("Combinations.AccessibleDescription")
    Me.Combinations.AccessibleName = resources.GetString("Combinations.AccessibleName")
    Me.Combinations.Anchor = CType(resources.GetObject("Combinations.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.Combinations.BackgroundImage = CType(resources.GetObject("Combinations.BackgroundImage"), System.Drawing.Image)
    Me.Combinations.Dock = CType(resources.GetObject("Combinations.Dock"), System.Windows.Forms.DockStyle)
    Me.Combinations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.Combinations.Enabled = CType(resources.GetObject("Combinations.Enabled"), Boolean)
    Me.Combinations.Font = CType(resources.GetObject("Combinations.Font"), System.Drawing.Font)
    Me.Combinations.ImeMode = CType(resources.GetObject("Combinations.ImeMode"), System.Windows.Forms.ImeMode)
    Me.Combinations.IntegralHeight = CType(resources.GetObject("Combinations.IntegralHeight"), Boolean)
    Me.Combinations.ItemHeight = CType(resources.GetObject("Combinations.ItemHeight"), Integer)
    Me.Combinations.Location = CType(resources.GetObject("Combinations.Location"), System.Drawing.Point)
    Me.Combinations.MaxDropDownItems = CType(resources.GetObject("Combinations.MaxDropDownItems"), Integer)
    Me.Combinations.MaxLength = CType(resources.GetObject("Combinations.MaxLength"), Integer)
    Me.Combinations.Name = "Combinations"
    Me.Combinations.RightToLeft = CType(resources.GetObject("Combinations.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.Combinations.Size = CType(resources.GetObject("Combinations.Size"), System.Drawing.Size)
    Me.Combinations.TabIndex = CType(resources.GetObject("Combinations.TabIndex"), Integer)
    Me.Combinations.Text = resources.GetString("Combinations.Text")
    Me.Combinations.Visible = CType(resources.GetObject("Combinations.Visible"), Boolean)
    '
    'Machine
    '
    Me.Machine.AccessibleDescription = resources.GetString("Machine.AccessibleDescription")
    Me.Machine.AccessibleName = resources.GetString("Machine.AccessibleName")
    Me.Machine.Anchor = CType(resources.GetObject("Machine.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.Machine.AutoSize = CType(resources.GetObject("Machine.AutoSize"), Boolean)
    Me.Machine.Dock = CType(resources.GetObject("Machine.Dock"), System.Windows.Forms.DockStyle)
    Me.Machine.Enabled = CType(resources.GetObject("Machine.Enabled"), Boolean)
    Me.Machine.Font = CType(resources.GetObject("Machine.Font"), System.Drawing.Font)
    Me.Machine.Image = CType(resources.GetObject("Machine.Image"), System.Drawing.Image)
    Me.Machine.ImageAlign = CType(resources.GetObject("Machine.ImageAlign"), System.Drawing.ContentAlignment)
    Me.Machine.ImageIndex = CType(resources.GetObject("Machine.ImageIndex"), Integer)
    Me.Machine.ImeMode = CType(resources.GetObject("Machine.ImeMode"), System.Windows.Forms.ImeMode)
    Me.Machine.Location = CType(resources.GetObject("Machine.Location"), System.Drawing.Point)
    Me.Machine.Name = "Machine"
    Me.Machine.RightToLeft = CType(resources.GetObject("Machine.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.Machine.Size = CType(resources.GetObject("Machine.Size"), System.Drawing.Size)
    Me.Machine.TabIndex = CType(resources.GetObject("Machine.TabIndex"), Integer)
    Me.Machine.Text = resources.GetString("Machine.Text")
    Me.Machine.TextAlign = CType(resources.GetObject("Machine.TextAlign"), System.Drawing.ContentAlignment)
    Me.Machine.Visible = CType(resources.GetObject("Machine.Visible"), Boolean)
    '
    'Planes
    '
    Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
    Me.AccessibleName = resources.GetString("$this.AccessibleName")
    Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
    Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
    Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
    Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
    Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
    Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
    Me.Controls.Add(Me.Machine)
    Me.Controls.Add(Me.Combinations)
    Me.Controls.Add(Me.BtnOk)
    Me.Controls.Add(Me.PlaneProperties)
    Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
    Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
    Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
    Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
    Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
    Me.Name = "Planes"
    Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.ShowInTaskbar = False
    Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
    Me.Text = resources.GetString("$this.Text")
    Me.TopMost = True
    Me.PlaneProperties.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
