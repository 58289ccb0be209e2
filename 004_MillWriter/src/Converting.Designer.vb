Partial Class Converting
    Inherits System.Windows.Forms.Form

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Status As System.Windows.Forms.Label
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents OutPutWindow As System.Windows.Forms.TextBox
    Friend WithEvents Start As System.Windows.Forms.Button
    Friend WithEvents Optimal As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Language As System.Windows.Forms.ListBox

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Converting))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Status = New System.Windows.Forms.Label
        Me.BtnClose = New System.Windows.Forms.Button
        Me.OutPutWindow = New System.Windows.Forms.TextBox
        Me.Optimal = New System.Windows.Forms.CheckBox
        Me.Start = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Language = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.AccessibleDescription = resources.GetString("ProgressBar1.AccessibleDescription")
        Me.ProgressBar1.AccessibleName = resources.GetString("ProgressBar1.AccessibleName")
        Me.ProgressBar1.Anchor = CType(resources.GetObject("ProgressBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.BackgroundImage = CType(resources.GetObject("ProgressBar1.BackgroundImage"), System.Drawing.Image)
        Me.ProgressBar1.Dock = CType(resources.GetObject("ProgressBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.ProgressBar1.Enabled = CType(resources.GetObject("ProgressBar1.Enabled"), Boolean)
        Me.ProgressBar1.Font = CType(resources.GetObject("ProgressBar1.Font"), System.Drawing.Font)
        Me.ProgressBar1.ImeMode = CType(resources.GetObject("ProgressBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ProgressBar1.Location = CType(resources.GetObject("ProgressBar1.Location"), System.Drawing.Point)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.RightToLeft = CType(resources.GetObject("ProgressBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ProgressBar1.Size = CType(resources.GetObject("ProgressBar1.Size"), System.Drawing.Size)
        Me.ProgressBar1.TabIndex = CType(resources.GetObject("ProgressBar1.TabIndex"), Integer)
        Me.ProgressBar1.Text = resources.GetString("ProgressBar1.Text")
        Me.ProgressBar1.Visible = CType(resources.GetObject("ProgressBar1.Visible"), Boolean)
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
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'Status
        '
        Me.Status.AccessibleDescription = resources.GetString("Status.AccessibleDescription")
        Me.Status.AccessibleName = resources.GetString("Status.AccessibleName")
        Me.Status.Anchor = CType(resources.GetObject("Status.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Status.AutoSize = CType(resources.GetObject("Status.AutoSize"), Boolean)
        Me.Status.Dock = CType(resources.GetObject("Status.Dock"), System.Windows.Forms.DockStyle)
        Me.Status.Enabled = CType(resources.GetObject("Status.Enabled"), Boolean)
        Me.Status.Font = CType(resources.GetObject("Status.Font"), System.Drawing.Font)
        Me.Status.Image = CType(resources.GetObject("Status.Image"), System.Drawing.Image)
        Me.Status.ImageAlign = CType(resources.GetObject("Status.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Status.ImageIndex = CType(resources.GetObject("Status.ImageIndex"), Integer)
        Me.Status.ImeMode = CType(resources.GetObject("Status.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Status.Location = CType(resources.GetObject("Status.Location"), System.Drawing.Point)
        Me.Status.Name = "Status"
        Me.Status.RightToLeft = CType(resources.GetObject("Status.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Status.Size = CType(resources.GetObject("Status.Size"), System.Drawing.Size)
        Me.Status.TabIndex = CType(resources.GetObject("Status.TabIndex"), Integer)
        Me.Status.Text = resources.GetString("Status.Text")
        Me.Status.TextAlign = CType(resources.GetObject("Status.TextAlign"), System.Drawing.ContentAlignment)
        Me.Status.Visible = CType(resources.GetObject("Status.Visible"), Boolean)
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleDescription = resources.GetString("BtnClose.AccessibleDescription")
        Me.BtnClose.AccessibleName = resources.GetString("BtnClose.AccessibleName")
        Me.BtnClose.Anchor = CType(resources.GetObject("BtnClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.BackgroundImage = CType(resources.GetObject("BtnClose.BackgroundImage"), System.Drawing.Image)
        Me.BtnClose.Dock = CType(resources.GetObject("BtnClose.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnClose.Enabled = CType(resources.GetObject("BtnClose.Enabled"), Boolean)
        Me.BtnClose.FlatStyle = CType(resources.GetObject("BtnClose.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnClose.Font = CType(resources.GetObject("BtnClose.Font"), System.Drawing.Font)
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.ImageAlign = CType(resources.GetObject("BtnClose.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnClose.ImageIndex = CType(resources.GetObject("BtnClose.ImageIndex"), Integer)
        Me.BtnClose.ImeMode = CType(resources.GetObject("BtnClose.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnClose.Location = CType(resources.GetObject("BtnClose.Location"), System.Drawing.Point)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.RightToLeft = CType(resources.GetObject("BtnClose.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnClose.Size = CType(resources.GetObject("BtnClose.Size"), System.Drawing.Size)
        Me.BtnClose.TabIndex = CType(resources.GetObject("BtnClose.TabIndex"), Integer)
        Me.BtnClose.Text = resources.GetString("BtnClose.Text")
        Me.BtnClose.TextAlign = CType(resources.GetObject("BtnClose.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnClose.Visible = CType(resources.GetObject("BtnClose.Visible"), Boolean)
        '
        'OutPutWindow
        '
        Me.OutPutWindow.AccessibleDescription = resources.GetString("OutPutWindow.AccessibleDescription")
        Me.OutPutWindow.AccessibleName = resources.GetString("OutPutWindow.AccessibleName")
        Me.OutPutWindow.Anchor = CType(resources.GetObject("OutPutWindow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OutPutWindow.AutoSize = CType(resources.GetObject("OutPutWindow.AutoSize"), Boolean)
        Me.OutPutWindow.BackColor = System.Drawing.SystemColors.Control
        Me.OutPutWindow.BackgroundImage = CType(resources.GetObject("OutPutWindow.BackgroundImage"), System.Drawing.Image)
        Me.OutPutWindow.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OutPutWindow.Dock = CType(resources.GetObject("OutPutWindow.Dock"), System.Windows.Forms.DockStyle)
        Me.OutPutWindow.Enabled = CType(resources.GetObject("OutPutWindow.Enabled"), Boolean)
        Me.OutPutWindow.Font = CType(resources.GetObject("OutPutWindow.Font"), System.Drawing.Font)
        Me.OutPutWindow.ImeMode = CType(resources.GetObject("OutPutWindow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OutPutWindow.Location = CType(resources.GetObject("OutPutWindow.Location"), System.Drawing.Point)
        Me.OutPutWindow.MaxLength = CType(resources.GetObject("OutPutWindow.MaxLength"), Integer)
        Me.OutPutWindow.Multiline = CType(resources.GetObject("OutPutWindow.Multiline"), Boolean)
        Me.OutPutWindow.Name = "OutPutWindow"
        Me.OutPutWindow.PasswordChar = CType(resources.GetObject("OutPutWindow.PasswordChar"), Char)
        Me.OutPutWindow.ReadOnly = True
        Me.OutPutWindow.RightToLeft = CType(resources.GetObject("OutPutWindow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OutPutWindow.ScrollBars = CType(resources.GetObject("OutPutWindow.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.OutPutWindow.Size = CType(resources.GetObject("OutPutWindow.Size"), System.Drawing.Size)
        Me.OutPutWindow.TabIndex = CType(resources.GetObject("OutPutWindow.TabIndex"), Integer)
        Me.OutPutWindow.Text = resources.GetString("OutPutWindow.Text")
        Me.OutPutWindow.TextAlign = CType(resources.GetObject("OutPutWindow.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.OutPutWindow.Visible = CType(resources.GetObject("OutPutWindow.Visible"), Boolean)
        Me.OutPutWindow.WordWrap = CType(resources.GetObject("OutPutWindow.WordWrap"), Boolean)
        '
        'Optimal
        '
        Me.Optimal.AccessibleDescription = resources.GetString("Optimal.AccessibleDescription")
        Me.Optimal.AccessibleName = resources.GetString("Optimal.AccessibleName")
        Me.Optimal.Anchor = CType(resources.GetObject("Optimal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Optimal.Appearance = CType(resources.GetObject("Optimal.Appearance"), System.Windows.Forms.Appearance)
        Me.Optimal.BackgroundImage = CType(resources.GetObject("Optimal.BackgroundImage"), System.Drawing.Image)
        Me.Optimal.CheckAlign = CType(resources.GetObject("Optimal.CheckAlign"), System.Drawing.ContentAlignment)
        Me.Optimal.Dock = CType(resources.GetObject("Optimal.Dock"), System.Windows.Forms.DockStyle)
        Me.Optimal.Enabled = CType(resources.GetObject("Optimal.Enabled"), Boolean)
        Me.Optimal.FlatStyle = CType(resources.GetObject("Optimal.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Optimal.Font = CType(resources.GetObject("Optimal.Font"), System.Drawing.Font)
        Me.Optimal.Image = CType(resources.GetObject("Optimal.Image"), System.Drawing.Image)
        Me.Optimal.ImageAlign = CType(resources.GetObject("Optimal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Optimal.ImageIndex = CType(resources.GetObject("Optimal.ImageIndex"), Integer)
        Me.Optimal.ImeMode = CType(resources.GetObject("Optimal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Optimal.Location = CType(resources.GetObject("Optimal.Location"), System.Drawing.Point)
        Me.Optimal.Name = "Optimal"
        Me.Optimal.RightToLeft = CType(resources.GetObject("Optimal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Optimal.Size = CType(resources.GetObject("Optimal.Size"), System.Drawing.Size)
        Me.Optimal.TabIndex = CType(resources.GetObject("Optimal.TabIndex"), Integer)
        Me.Optimal.Text = resources.GetString("Optimal.Text")
        Me.Optimal.TextAlign = CType(resources.GetObject("Optimal.TextAlign"), System.Drawing.ContentAlignment)
        Me.Optimal.Visible = CType(resources.GetObject("Optimal.Visible"), Boolean)
        '
        'Start
        '
        Me.Start.AccessibleDescription = resources.GetString("Start.AccessibleDescription")
        Me.Start.AccessibleName = resources.GetString("Start.AccessibleName")
        Me.Start.Anchor = CType(resources.GetObject("Start.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Start.BackgroundImage = CType(resources.GetObject("Start.BackgroundImage"), System.Drawing.Image)
        Me.Start.Dock = CType(resources.GetObject("Start.Dock"), System.Windows.Forms.DockStyle)
        Me.Start.Enabled = CType(resources.GetObject("Start.Enabled"), Boolean)
        Me.Start.FlatStyle = CType(resources.GetObject("Start.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Start.Font = CType(resources.GetObject("Start.Font"), System.Drawing.Font)
        Me.Start.Image = CType(resources.GetObject("Start.Image"), System.Drawing.Image)
        Me.Start.ImageAlign = CType(resources.GetObject("Start.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Start.ImageIndex = CType(resources.GetObject("Start.ImageIndex"), Integer)
        Me.Start.ImeMode = CType(resources.GetObject("Start.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Start.Location = CType(resources.GetObject("Start.Location"), System.Drawing.Point)
        Me.Start.Name = "Start"
        Me.Start.RightToLeft = CType(resources.GetObject("Start.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Start.Size = CType(resources.GetObject("Start.Size"), System.Drawing.Size)
        Me.Start.TabIndex = CType(resources.GetObject("Start.TabIndex"), Integer)
        Me.Start.Text = resources.GetString("Start.Text")
        Me.Start.TextAlign = CType(resources.GetObject("Start.TextAlign"), System.Drawing.ContentAlignment)
        Me.Start.Visible = CType(resources.GetObject("Start.Visible"), Boolean)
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
        Me.Language.Visible = CType(resources.GetObject("Language.Visible"), Boolean)
        '
        'Converting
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
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Start)
        Me.Controls.Add(Me.Optimal)
        Me.Controls.Add(Me.OutPutWindow)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Converting"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
