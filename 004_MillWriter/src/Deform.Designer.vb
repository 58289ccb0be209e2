Partial Class Deform
    Inherits System.Windows.Forms.Form

    'Die Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents NewHeight As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StepAngle As System.Windows.Forms.TextBox
    Friend WithEvents Deformation As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Language As System.Windows.Forms.ListBox
    Friend WithEvents Width2 As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Deform))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BtnOk = New System.Windows.Forms.Button
        Me.NewHeight = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.StepAngle = New System.Windows.Forms.TextBox
        Me.Deformation = New System.Windows.Forms.GroupBox
        Me.Width2 = New System.Windows.Forms.ComboBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Language = New System.Windows.Forms.ListBox
        Me.Deformation.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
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
        'NewHeight
        '
        Me.NewHeight.AccessibleDescription = resources.GetString("NewHeight.AccessibleDescription")
        Me.NewHeight.AccessibleName = resources.GetString("NewHeight.AccessibleName")
        Me.NewHeight.Anchor = CType(resources.GetObject("NewHeight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NewHeight.AutoSize = CType(resources.GetObject("NewHeight.AutoSize"), Boolean)
        Me.NewHeight.Dock = CType(resources.GetObject("NewHeight.Dock"), System.Windows.Forms.DockStyle)
        Me.NewHeight.Enabled = CType(resources.GetObject("NewHeight.Enabled"), Boolean)
        Me.NewHeight.Font = CType(resources.GetObject("NewHeight.Font"), System.Drawing.Font)
        Me.NewHeight.Image = CType(resources.GetObject("NewHeight.Image"), System.Drawing.Image)
        Me.NewHeight.ImageAlign = CType(resources.GetObject("NewHeight.ImageAlign"), System.Drawing.ContentAlignment)
        Me.NewHeight.ImageIndex = CType(resources.GetObject("NewHeight.ImageIndex"), Integer)
        Me.NewHeight.ImeMode = CType(resources.GetObject("NewHeight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NewHeight.Location = CType(resources.GetObject("NewHeight.Location"), System.Drawing.Point)
        Me.NewHeight.Name = "NewHeight"
        Me.NewHeight.RightToLeft = CType(resources.GetObject("NewHeight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NewHeight.Size = CType(resources.GetObject("NewHeight.Size"), System.Drawing.Size)
        Me.NewHeight.TabIndex = CType(resources.GetObject("NewHeight.TabIndex"), Integer)
        Me.NewHeight.Text = resources.GetString("NewHeight.Text")
        Me.NewHeight.TextAlign = CType(resources.GetObject("NewHeight.TextAlign"), System.Drawing.ContentAlignment)
        Me.NewHeight.Visible = CType(resources.GetObject("NewHeight.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'StepAngle
        '
        Me.StepAngle.AccessibleDescription = resources.GetString("StepAngle.AccessibleDescription")
        Me.StepAngle.AccessibleName = resources.GetString("StepAngle.AccessibleName")
        Me.StepAngle.Anchor = CType(resources.GetObject("StepAngle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StepAngle.AutoSize = CType(resources.GetObject("StepAngle.AutoSize"), Boolean)
        Me.StepAngle.BackgroundImage = CType(resources.GetObject("StepAngle.BackgroundImage"), System.Drawing.Image)
        Me.StepAngle.Dock = CType(resources.GetObject("StepAngle.Dock"), System.Windows.Forms.DockStyle)
        Me.StepAngle.Enabled = CType(resources.GetObject("StepAngle.Enabled"), Boolean)
        Me.StepAngle.Font = CType(resources.GetObject("StepAngle.Font"), System.Drawing.Font)
        Me.StepAngle.ImeMode = CType(resources.GetObject("StepAngle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StepAngle.Location = CType(resources.GetObject("StepAngle.Location"), System.Drawing.Point)
        Me.StepAngle.MaxLength = CType(resources.GetObject("StepAngle.MaxLength"), Integer)
        Me.StepAngle.Multiline = CType(resources.GetObject("StepAngle.Multiline"), Boolean)
        Me.StepAngle.Name = "StepAngle"
        Me.StepAngle.PasswordChar = CType(resources.GetObject("StepAngle.PasswordChar"), Char)
        Me.StepAngle.RightToLeft = CType(resources.GetObject("StepAngle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StepAngle.ScrollBars = CType(resources.GetObject("StepAngle.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.StepAngle.Size = CType(resources.GetObject("StepAngle.Size"), System.Drawing.Size)
        Me.StepAngle.TabIndex = CType(resources.GetObject("StepAngle.TabIndex"), Integer)
        Me.StepAngle.Text = resources.GetString("StepAngle.Text")
        Me.StepAngle.TextAlign = CType(resources.GetObject("StepAngle.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.StepAngle.Visible = CType(resources.GetObject("StepAngle.Visible"), Boolean)
        Me.StepAngle.WordWrap = CType(resources.GetObject("StepAngle.WordWrap"), Boolean)
        '
        'Deformation
        '
        Me.Deformation.AccessibleDescription = resources.GetString("Deformation.AccessibleDescription")
        Me.Deformation.AccessibleName = resources.GetString("Deformation.AccessibleName")
        Me.Deformation.Anchor = CType(resources.GetObject("Deformation.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Deformation.BackgroundImage = CType(resources.GetObject("Deformation.BackgroundImage"), System.Drawing.Image)
        Me.Deformation.Controls.Add(Me.Width2)
        Me.Deformation.Controls.Add(Me.PictureBox2)
        Me.Deformation.Controls.Add(Me.NewHeight)
        Me.Deformation.Dock = CType(resources.GetObject("Deformation.Dock"), System.Windows.Forms.DockStyle)
        Me.Deformation.Enabled = CType(resources.GetObject("Deformation.Enabled"), Boolean)
        Me.Deformation.Font = CType(resources.GetObject("Deformation.Font"), System.Drawing.Font)
        Me.Deformation.ImeMode = CType(resources.GetObject("Deformation.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Deformation.Location = CType(resources.GetObject("Deformation.Location"), System.Drawing.Point)
        Me.Deformation.Name = "Deformation"
        Me.Deformation.RightToLeft = CType(resources.GetObject("Deformation.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Deformation.Size = CType(resources.GetObject("Deformation.Size"), System.Drawing.Size)
        Me.Deformation.TabIndex = CType(resources.GetObject("Deformation.TabIndex"), Integer)
        Me.Deformation.TabStop = False
        Me.Deformation.Text = resources.GetString("Deformation.Text")
        Me.Deformation.Visible = CType(resources.GetObject("Deformation.Visible"), Boolean)
        '
        'Width2
        '
        Me.Width2.AccessibleDescription = resources.GetString("Width2.AccessibleDescription")
        Me.Width2.AccessibleName = resources.GetString("Width2.AccessibleName")
        Me.Width2.Anchor = CType(resources.GetObject("Width2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Width2.BackgroundImage = CType(resources.GetObject("Width2.BackgroundImage"), System.Drawing.Image)
        Me.Width2.Dock = CType(resources.GetObject("Width2.Dock"), System.Windows.Forms.DockStyle)
        Me.Width2.Enabled = CType(resources.GetObject("Width2.Enabled"), Boolean)
        Me.Width2.Font = CType(resources.GetObject("Width2.Font"), System.Drawing.Font)
        Me.Width2.ImeMode = CType(resources.GetObject("Width2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Width2.IntegralHeight = CType(resources.GetObject("Width2.IntegralHeight"), Boolean)
        Me.Width2.ItemHeight = CType(resources.GetObject("Width2.ItemHeight"), Integer)
        Me.Width2.Items.AddRange(New Object() {resources.GetString("Width2.Items"), resources.GetString("Width2.Items1"), resources.GetString("Width2.Items2"), resources.GetString("Width2.Items3"), resources.GetString("Width2.Items4"), resources.GetString("Width2.Items5"), resources.GetString("Width2.Items6"), resources.GetString("Width2.Items7"), resources.GetString("Width2.Items8")})
        Me.Width2.Location = CType(resources.GetObject("Width2.Location"), System.Drawing.Point)
        Me.Width2.MaxDropDownItems = CType(resources.GetObject("Width2.MaxDropDownItems"), Integer)
        Me.Width2.MaxLength = CType(resources.GetObject("Width2.MaxLength"), Integer)
        Me.Width2.Name = "Width2"
        Me.Width2.RightToLeft = CType(resources.GetObject("Width2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Width2.Size = CType(resources.GetObject("Width2.Size"), System.Drawing.Size)
        Me.Width2.TabIndex = CType(resources.GetObject("Width2.TabIndex"), Integer)
        Me.Width2.Text = resources.GetString("Width2.Text")
        Me.Width2.Visible = CType(resources.GetObject("Width2.Visible"), Boolean)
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
        Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.StepAngle)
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
        Me.Language.Items.AddRange(New Object() {resources.GetString("Language.Items"), resources.GetString("Language.Items1")})
        Me.Language.Location = CType(resources.GetObject("Language.Location"), System.Drawing.Point)
        Me.Language.Name = "Language"
        Me.Language.RightToLeft = CType(resources.GetObject("Language.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Language.ScrollAlwaysVisible = CType(resources.GetObject("Language.ScrollAlwaysVisible"), Boolean)
        Me.Language.Size = CType(resources.GetObject("Language.Size"), System.Drawing.Size)
        Me.Language.TabIndex = CType(resources.GetObject("Language.TabIndex"), Integer)
        Me.Language.Visible = CType(resources.GetObject("Language.Visible"), Boolean)
        '
        'Deform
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
        Me.Controls.Add(Me.Deformation)
        Me.Controls.Add(Me.BtnOk)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Deform"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.Deformation.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
