Partial Public Class NewMachineWizard
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewMachineWizard))
        Me.Panel001 = New System.Windows.Forms.Panel
        Me.Panel001Image = New System.Windows.Forms.Panel
        Me.Panel001PictureBox = New System.Windows.Forms.PictureBox
        Me.Msg002 = New System.Windows.Forms.Label
        Me.Msg001 = New System.Windows.Forms.Label
        Me.PanelBtn = New System.Windows.Forms.Panel
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnNext = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.Panel002 = New System.Windows.Forms.Panel
        Me.Options = New System.Windows.Forms.GroupBox
        Me.MachineList = New System.Windows.Forms.ComboBox
        Me.MainBox = New System.Windows.Forms.GroupBox
        Me.MachineClone2 = New System.Windows.Forms.RadioButton
        Me.MachineClone1 = New System.Windows.Forms.RadioButton
        Me.MachineCreate = New System.Windows.Forms.RadioButton
        Me.Panel002Top = New System.Windows.Forms.Panel
        Me.Msg004 = New System.Windows.Forms.Label
        Me.Msg003 = New System.Windows.Forms.Label
        Me.Language = New System.Windows.Forms.ListBox
        Me.Panel003 = New System.Windows.Forms.Panel
        Me.LabelsBox = New System.Windows.Forms.GroupBox
        Me.LblSlave = New System.Windows.Forms.Label
        Me.LblSecondary = New System.Windows.Forms.Label
        Me.LblPrimary = New System.Windows.Forms.Label
        Me.TxtSlave = New System.Windows.Forms.TextBox
        Me.TxtSecondary = New System.Windows.Forms.TextBox
        Me.TxtPrimary = New System.Windows.Forms.TextBox
        Me.LblFilename = New System.Windows.Forms.Label
        Me.TxtConfigName = New System.Windows.Forms.TextBox
        Me.Msg007 = New System.Windows.Forms.Label
        Me.MachineName = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Msg005 = New System.Windows.Forms.Label
        Me.Msg006 = New System.Windows.Forms.Label
        Me.Panel004 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ConfigureLater = New System.Windows.Forms.RadioButton
        Me.ConfigureNow = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Msg008 = New System.Windows.Forms.Label
        Me.Msg009 = New System.Windows.Forms.Label
        Me.Panel001.SuspendLayout()
        Me.Panel001Image.SuspendLayout()
        Me.PanelBtn.SuspendLayout()
        Me.Panel002.SuspendLayout()
        Me.Options.SuspendLayout()
        Me.MainBox.SuspendLayout()
        Me.Panel002Top.SuspendLayout()
        Me.Panel003.SuspendLayout()
        Me.LabelsBox.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel004.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel001
        '
        Me.Panel001.AccessibleDescription = resources.GetString("Panel001.AccessibleDescription")
        Me.Panel001.AccessibleName = resources.GetString("Panel001.AccessibleName")
        Me.Panel001.Anchor = CType(resources.GetObject("Panel001.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel001.AutoScroll = CType(resources.GetObject("Panel001.AutoScroll"), Boolean)
        Me.Panel001.AutoScrollMargin = CType(resources.GetObject("Panel001.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel001.AutoScrollMinSize = CType(resources.GetObject("Panel001.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel001.BackColor = System.Drawing.Color.White
        Me.Panel001.BackgroundImage = CType(resources.GetObject("Panel001.BackgroundImage"), System.Drawing.Image)
        Me.Panel001.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel001.Controls.Add(Me.Panel001Image)
        Me.Panel001.Controls.Add(Me.Msg002)
        Me.Panel001.Controls.Add(Me.Msg001)
        Me.Panel001.Dock = CType(resources.GetObject("Panel001.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel001.Enabled = CType(resources.GetObject("Panel001.Enabled"), Boolean)
        Me.Panel001.Font = CType(resources.GetObject("Panel001.Font"), System.Drawing.Font)
        Me.Panel001.ImeMode = CType(resources.GetObject("Panel001.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel001.Location = CType(resources.GetObject("Panel001.Location"), System.Drawing.Point)
        Me.Panel001.Name = "Panel001"
        Me.Panel001.RightToLeft = CType(resources.GetObject("Panel001.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel001.Size = CType(resources.GetObject("Panel001.Size"), System.Drawing.Size)
        Me.Panel001.TabIndex = CType(resources.GetObject("Panel001.TabIndex"), Integer)
        Me.Panel001.Text = resources.GetString("Panel001.Text")
        Me.Panel001.Visible = CType(resources.GetObject("Panel001.Visible"), Boolean)
        '
        'Panel001Image
        '
        Me.Panel001Image.AccessibleDescription = resources.GetString("Panel001Image.AccessibleDescription")
        Me.Panel001Image.AccessibleName = resources.GetString("Panel001Image.AccessibleName")
        Me.Panel001Image.Anchor = CType(resources.GetObject("Panel001Image.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel001Image.AutoScroll = CType(resources.GetObject("Panel001Image.AutoScroll"), Boolean)
        Me.Panel001Image.AutoScrollMargin = CType(resources.GetObject("Panel001Image.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel001Image.AutoScrollMinSize = CType(resources.GetObject("Panel001Image.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel001Image.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel001Image.BackgroundImage = CType(resources.GetObject("Panel001Image.BackgroundImage"), System.Drawing.Image)
        Me.Panel001Image.Controls.Add(Me.Panel001PictureBox)
        Me.Panel001Image.Dock = CType(resources.GetObject("Panel001Image.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel001Image.Enabled = CType(resources.GetObject("Panel001Image.Enabled"), Boolean)
        Me.Panel001Image.Font = CType(resources.GetObject("Panel001Image.Font"), System.Drawing.Font)
        Me.Panel001Image.ImeMode = CType(resources.GetObject("Panel001Image.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel001Image.Location = CType(resources.GetObject("Panel001Image.Location"), System.Drawing.Point)
        Me.Panel001Image.Name = "Panel001Image"
        Me.Panel001Image.RightToLeft = CType(resources.GetObject("Panel001Image.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel001Image.Size = CType(resources.GetObject("Panel001Image.Size"), System.Drawing.Size)
        Me.Panel001Image.TabIndex = CType(resources.GetObject("Panel001Image.TabIndex"), Integer)
        Me.Panel001Image.Text = resources.GetString("Panel001Image.Text")
        Me.Panel001Image.Visible = CType(resources.GetObject("Panel001Image.Visible"), Boolean)
        '
        'Panel001PictureBox
        '
        Me.Panel001PictureBox.AccessibleDescription = resources.GetString("Panel001PictureBox.AccessibleDescription")
        Me.Panel001PictureBox.AccessibleName = resources.GetString("Panel001PictureBox.AccessibleName")
        Me.Panel001PictureBox.Anchor = CType(resources.GetObject("Panel001PictureBox.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel001PictureBox.BackgroundImage = CType(resources.GetObject("Panel001PictureBox.BackgroundImage"), System.Drawing.Image)
        Me.Panel001PictureBox.Dock = CType(resources.GetObject("Panel001PictureBox.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel001PictureBox.Enabled = CType(resources.GetObject("Panel001PictureBox.Enabled"), Boolean)
        Me.Panel001PictureBox.Font = CType(resources.GetObject("Panel001PictureBox.Font"), System.Drawing.Font)
        Me.Panel001PictureBox.Image = CType(resources.GetObject("Panel001PictureBox.Image"), System.Drawing.Image)
        Me.Panel001PictureBox.ImeMode = CType(resources.GetObject("Panel001PictureBox.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel001PictureBox.Location = CType(resources.GetObject("Panel001PictureBox.Location"), System.Drawing.Point)
        Me.Panel001PictureBox.Name = "Panel001PictureBox"
        Me.Panel001PictureBox.RightToLeft = CType(resources.GetObject("Panel001PictureBox.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel001PictureBox.Size = CType(resources.GetObject("Panel001PictureBox.Size"), System.Drawing.Size)
        Me.Panel001PictureBox.SizeMode = CType(resources.GetObject("Panel001PictureBox.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.Panel001PictureBox.TabIndex = CType(resources.GetObject("Panel001PictureBox.TabIndex"), Integer)
        Me.Panel001PictureBox.TabStop = False
        Me.Panel001PictureBox.Text = resources.GetString("Panel001PictureBox.Text")
        Me.Panel001PictureBox.Visible = CType(resources.GetObject("Panel001PictureBox.Visible"), Boolean)
        '
        'Msg002
        '
        Me.Msg002.AccessibleDescription = resources.GetString("Msg002.AccessibleDescription")
        Me.Msg002.AccessibleName = resources.GetString("Msg002.AccessibleName")
        Me.Msg002.Anchor = CType(resources.GetObject("Msg002.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg002.AutoSize = CType(resources.GetObject("Msg002.AutoSize"), Boolean)
        Me.Msg002.Dock = CType(resources.GetObject("Msg002.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg002.Enabled = CType(resources.GetObject("Msg002.Enabled"), Boolean)
        Me.Msg002.Font = CType(resources.GetObject("Msg002.Font"), System.Drawing.Font)
        Me.Msg002.Image = CType(resources.GetObject("Msg002.Image"), System.Drawing.Image)
        Me.Msg002.ImageAlign = CType(resources.GetObject("Msg002.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg002.ImageIndex = CType(resources.GetObject("Msg002.ImageIndex"), Integer)
        Me.Msg002.ImeMode = CType(resources.GetObject("Msg002.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg002.Location = CType(resources.GetObject("Msg002.Location"), System.Drawing.Point)
        Me.Msg002.Name = "Msg002"
        Me.Msg002.RightToLeft = CType(resources.GetObject("Msg002.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg002.Size = CType(resources.GetObject("Msg002.Size"), System.Drawing.Size)
        Me.Msg002.TabIndex = CType(resources.GetObject("Msg002.TabIndex"), Integer)
        Me.Msg002.Text = resources.GetString("Msg002.Text")
        Me.Msg002.TextAlign = CType(resources.GetObject("Msg002.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg002.Visible = CType(resources.GetObject("Msg002.Visible"), Boolean)
        '
        'Msg001
        '
        Me.Msg001.AccessibleDescription = resources.GetString("Msg001.AccessibleDescription")
        Me.Msg001.AccessibleName = resources.GetString("Msg001.AccessibleName")
        Me.Msg001.Anchor = CType(resources.GetObject("Msg001.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg001.AutoSize = CType(resources.GetObject("Msg001.AutoSize"), Boolean)
        Me.Msg001.Dock = CType(resources.GetObject("Msg001.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg001.Enabled = CType(resources.GetObject("Msg001.Enabled"), Boolean)
        Me.Msg001.Font = CType(resources.GetObject("Msg001.Font"), System.Drawing.Font)
        Me.Msg001.Image = CType(resources.GetObject("Msg001.Image"), System.Drawing.Image)
        Me.Msg001.ImageAlign = CType(resources.GetObject("Msg001.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg001.ImageIndex = CType(resources.GetObject("Msg001.ImageIndex"), Integer)
        Me.Msg001.ImeMode = CType(resources.GetObject("Msg001.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg001.Location = CType(resources.GetObject("Msg001.Location"), System.Drawing.Point)
        Me.Msg001.Name = "Msg001"
        Me.Msg001.RightToLeft = CType(resources.GetObject("Msg001.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg001.Size = CType(resources.GetObject("Msg001.Size"), System.Drawing.Size)
        Me.Msg001.TabIndex = CType(resources.GetObject("Msg001.TabIndex"), Integer)
        Me.Msg001.Text = resources.GetString("Msg001.Text")
        Me.Msg001.TextAlign = CType(resources.GetObject("Msg001.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg001.Visible = CType(resources.GetObject("Msg001.Visible"), Boolean)
        '
        'PanelBtn
        '
        Me.PanelBtn.AccessibleDescription = resources.GetString("PanelBtn.AccessibleDescription")
        Me.PanelBtn.AccessibleName = resources.GetString("PanelBtn.AccessibleName")
        Me.PanelBtn.Anchor = CType(resources.GetObject("PanelBtn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelBtn.AutoScroll = CType(resources.GetObject("PanelBtn.AutoScroll"), Boolean)
        Me.PanelBtn.AutoScrollMargin = CType(resources.GetObject("PanelBtn.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelBtn.AutoScrollMinSize = CType(resources.GetObject("PanelBtn.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelBtn.BackgroundImage = CType(resources.GetObject("PanelBtn.BackgroundImage"), System.Drawing.Image)
        Me.PanelBtn.Controls.Add(Me.BtnCancel)
        Me.PanelBtn.Controls.Add(Me.BtnNext)
        Me.PanelBtn.Controls.Add(Me.BtnBack)
        Me.PanelBtn.Dock = CType(resources.GetObject("PanelBtn.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelBtn.Enabled = CType(resources.GetObject("PanelBtn.Enabled"), Boolean)
        Me.PanelBtn.Font = CType(resources.GetObject("PanelBtn.Font"), System.Drawing.Font)
        Me.PanelBtn.ImeMode = CType(resources.GetObject("PanelBtn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelBtn.Location = CType(resources.GetObject("PanelBtn.Location"), System.Drawing.Point)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.RightToLeft = CType(resources.GetObject("PanelBtn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelBtn.Size = CType(resources.GetObject("PanelBtn.Size"), System.Drawing.Size)
        Me.PanelBtn.TabIndex = CType(resources.GetObject("PanelBtn.TabIndex"), Integer)
        Me.PanelBtn.Text = resources.GetString("PanelBtn.Text")
        Me.PanelBtn.Visible = CType(resources.GetObject("PanelBtn.Visible"), Boolean)
        '
        'BtnCancel
        '
        Me.BtnCancel.AccessibleDescription = resources.GetString("BtnCancel.AccessibleDescription")
        Me.BtnCancel.AccessibleName = resources.GetString("BtnCancel.AccessibleName")
        Me.BtnCancel.Anchor = CType(resources.GetObject("BtnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCancel.BackgroundImage = CType(resources.GetObject("BtnCancel.BackgroundImage"), System.Drawing.Image)
        Me.BtnCancel.Dock = CType(resources.GetObject("BtnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnCancel.Enabled = CType(resources.GetObject("BtnCancel.Enabled"), Boolean)
        Me.BtnCancel.FlatStyle = CType(resources.GetObject("BtnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnCancel.Font = CType(resources.GetObject("BtnCancel.Font"), System.Drawing.Font)
        Me.BtnCancel.Image = CType(resources.GetObject("BtnCancel.Image"), System.Drawing.Image)
        Me.BtnCancel.ImageAlign = CType(resources.GetObject("BtnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnCancel.ImageIndex = CType(resources.GetObject("BtnCancel.ImageIndex"), Integer)
        Me.BtnCancel.ImeMode = CType(resources.GetObject("BtnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnCancel.Location = CType(resources.GetObject("BtnCancel.Location"), System.Drawing.Point)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.RightToLeft = CType(resources.GetObject("BtnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnCancel.Size = CType(resources.GetObject("BtnCancel.Size"), System.Drawing.Size)
        Me.BtnCancel.TabIndex = CType(resources.GetObject("BtnCancel.TabIndex"), Integer)
        Me.BtnCancel.Text = resources.GetString("BtnCancel.Text")
        Me.BtnCancel.TextAlign = CType(resources.GetObject("BtnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnCancel.Visible = CType(resources.GetObject("BtnCancel.Visible"), Boolean)
        '
        'BtnNext
        '
        Me.BtnNext.AccessibleDescription = resources.GetString("BtnNext.AccessibleDescription")
        Me.BtnNext.AccessibleName = resources.GetString("BtnNext.AccessibleName")
        Me.BtnNext.Anchor = CType(resources.GetObject("BtnNext.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNext.BackgroundImage = CType(resources.GetObject("BtnNext.BackgroundImage"), System.Drawing.Image)
        Me.BtnNext.Dock = CType(resources.GetObject("BtnNext.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnNext.Enabled = CType(resources.GetObject("BtnNext.Enabled"), Boolean)
        Me.BtnNext.FlatStyle = CType(resources.GetObject("BtnNext.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnNext.Font = CType(resources.GetObject("BtnNext.Font"), System.Drawing.Font)
        Me.BtnNext.Image = CType(resources.GetObject("BtnNext.Image"), System.Drawing.Image)
        Me.BtnNext.ImageAlign = CType(resources.GetObject("BtnNext.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnNext.ImageIndex = CType(resources.GetObject("BtnNext.ImageIndex"), Integer)
        Me.BtnNext.ImeMode = CType(resources.GetObject("BtnNext.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnNext.Location = CType(resources.GetObject("BtnNext.Location"), System.Drawing.Point)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.RightToLeft = CType(resources.GetObject("BtnNext.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnNext.Size = CType(resources.GetObject("BtnNext.Size"), System.Drawing.Size)
        Me.BtnNext.TabIndex = CType(resources.GetObject("BtnNext.TabIndex"), Integer)
        Me.BtnNext.Text = resources.GetString("BtnNext.Text")
        Me.BtnNext.TextAlign = CType(resources.GetObject("BtnNext.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnNext.Visible = CType(resources.GetObject("BtnNext.Visible"), Boolean)
        '
        'BtnBack
        '
        Me.BtnBack.AccessibleDescription = resources.GetString("BtnBack.AccessibleDescription")
        Me.BtnBack.AccessibleName = resources.GetString("BtnBack.AccessibleName")
        Me.BtnBack.Anchor = CType(resources.GetObject("BtnBack.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnBack.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBack.BackgroundImage = CType(resources.GetObject("BtnBack.BackgroundImage"), System.Drawing.Image)
        Me.BtnBack.Dock = CType(resources.GetObject("BtnBack.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnBack.Enabled = CType(resources.GetObject("BtnBack.Enabled"), Boolean)
        Me.BtnBack.FlatStyle = CType(resources.GetObject("BtnBack.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnBack.Font = CType(resources.GetObject("BtnBack.Font"), System.Drawing.Font)
        Me.BtnBack.Image = CType(resources.GetObject("BtnBack.Image"), System.Drawing.Image)
        Me.BtnBack.ImageAlign = CType(resources.GetObject("BtnBack.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnBack.ImageIndex = CType(resources.GetObject("BtnBack.ImageIndex"), Integer)
        Me.BtnBack.ImeMode = CType(resources.GetObject("BtnBack.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnBack.Location = CType(resources.GetObject("BtnBack.Location"), System.Drawing.Point)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.RightToLeft = CType(resources.GetObject("BtnBack.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnBack.Size = CType(resources.GetObject("BtnBack.Size"), System.Drawing.Size)
        Me.BtnBack.TabIndex = CType(resources.GetObject("BtnBack.TabIndex"), Integer)
        Me.BtnBack.Text = resources.GetString("BtnBack.Text")
        Me.BtnBack.TextAlign = CType(resources.GetObject("BtnBack.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnBack.Visible = CType(resources.GetObject("BtnBack.Visible"), Boolean)
        '
        'Panel002
        '
        Me.Panel002.AccessibleDescription = resources.GetString("Panel002.AccessibleDescription")
        Me.Panel002.AccessibleName = resources.GetString("Panel002.AccessibleName")
        Me.Panel002.Anchor = CType(resources.GetObject("Panel002.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel002.AutoScroll = CType(resources.GetObject("Panel002.AutoScroll"), Boolean)
        Me.Panel002.AutoScrollMargin = CType(resources.GetObject("Panel002.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel002.AutoScrollMinSize = CType(resources.GetObject("Panel002.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel002.BackColor = System.Drawing.SystemColors.Control
        Me.Panel002.BackgroundImage = CType(resources.GetObject("Panel002.BackgroundImage"), System.Drawing.Image)
        Me.Panel002.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel002.Controls.Add(Me.Options)
        Me.Panel002.Controls.Add(Me.MainBox)
        Me.Panel002.Controls.Add(Me.Panel002Top)
        Me.Panel002.Dock = CType(resources.GetObject("Panel002.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel002.Enabled = CType(resources.GetObject("Panel002.Enabled"), Boolean)
        Me.Panel002.Font = CType(resources.GetObject("Panel002.Font"), System.Drawing.Font)
        Me.Panel002.ImeMode = CType(resources.GetObject("Panel002.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel002.Location = CType(resources.GetObject("Panel002.Location"), System.Drawing.Point)
        Me.Panel002.Name = "Panel002"
        Me.Panel002.RightToLeft = CType(resources.GetObject("Panel002.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel002.Size = CType(resources.GetObject("Panel002.Size"), System.Drawing.Size)
        Me.Panel002.TabIndex = CType(resources.GetObject("Panel002.TabIndex"), Integer)
        Me.Panel002.Text = resources.GetString("Panel002.Text")
        Me.Panel002.Visible = CType(resources.GetObject("Panel002.Visible"), Boolean)
        '
        'Options
        '
        Me.Options.AccessibleDescription = resources.GetString("Options.AccessibleDescription")
        Me.Options.AccessibleName = resources.GetString("Options.AccessibleName")
        Me.Options.Anchor = CType(resources.GetObject("Options.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Options.BackgroundImage = CType(resources.GetObject("Options.BackgroundImage"), System.Drawing.Image)
        Me.Options.Controls.Add(Me.MachineList)
        Me.Options.Dock = CType(resources.GetObject("Options.Dock"), System.Windows.Forms.DockStyle)
        Me.Options.Enabled = CType(resources.GetObject("Options.Enabled"), Boolean)
        Me.Options.Font = CType(resources.GetObject("Options.Font"), System.Drawing.Font)
        Me.Options.ForeColor = System.Drawing.Color.SteelBlue
        Me.Options.ImeMode = CType(resources.GetObject("Options.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Options.Location = CType(resources.GetObject("Options.Location"), System.Drawing.Point)
        Me.Options.Name = "Options"
        Me.Options.RightToLeft = CType(resources.GetObject("Options.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Options.Size = CType(resources.GetObject("Options.Size"), System.Drawing.Size)
        Me.Options.TabIndex = CType(resources.GetObject("Options.TabIndex"), Integer)
        Me.Options.TabStop = False
        Me.Options.Text = resources.GetString("Options.Text")
        Me.Options.Visible = CType(resources.GetObject("Options.Visible"), Boolean)
        '
        'MachineList
        '
        Me.MachineList.AccessibleDescription = resources.GetString("MachineList.AccessibleDescription")
        Me.MachineList.AccessibleName = resources.GetString("MachineList.AccessibleName")
        Me.MachineList.Anchor = CType(resources.GetObject("MachineList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.MachineList.BackgroundImage = CType(resources.GetObject("MachineList.BackgroundImage"), System.Drawing.Image)
        Me.MachineList.Dock = CType(resources.GetObject("MachineList.Dock"), System.Windows.Forms.DockStyle)
        Me.MachineList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MachineList.Enabled = CType(resources.GetObject("MachineList.Enabled"), Boolean)
        Me.MachineList.Font = CType(resources.GetObject("MachineList.Font"), System.Drawing.Font)
        Me.MachineList.ImeMode = CType(resources.GetObject("MachineList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.MachineList.IntegralHeight = CType(resources.GetObject("MachineList.IntegralHeight"), Boolean)
        Me.MachineList.ItemHeight = CType(resources.GetObject("MachineList.ItemHeight"), Integer)
        Me.MachineList.Location = CType(resources.GetObject("MachineList.Location"), System.Drawing.Point)
        Me.MachineList.MaxDropDownItems = CType(resources.GetObject("MachineList.MaxDropDownItems"), Integer)
        Me.MachineList.MaxLength = CType(resources.GetObject("MachineList.MaxLength"), Integer)
        Me.MachineList.Name = "MachineList"
        Me.MachineList.RightToLeft = CType(resources.GetObject("MachineList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.MachineList.Size = CType(resources.GetObject("MachineList.Size"), System.Drawing.Size)
        Me.MachineList.TabIndex = CType(resources.GetObject("MachineList.TabIndex"), Integer)
        Me.MachineList.Text = resources.GetString("MachineList.Text")
        Me.MachineList.Visible = CType(resources.GetObject("MachineList.Visible"), Boolean)
        '
        'MainBox
        '
        Me.MainBox.AccessibleDescription = resources.GetString("MainBox.AccessibleDescription")
        Me.MainBox.AccessibleName = resources.GetString("MainBox.AccessibleName")
        Me.MainBox.Anchor = CType(resources.GetObject("MainBox.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.MainBox.BackgroundImage = CType(resources.GetObject("MainBox.BackgroundImage"), System.Drawing.Image)
        Me.MainBox.Controls.Add(Me.MachineClone2)
        Me.MainBox.Controls.Add(Me.MachineClone1)
        Me.MainBox.Controls.Add(Me.MachineCreate)
        Me.MainBox.Dock = CType(resources.GetObject("MainBox.Dock"), System.Windows.Forms.DockStyle)
        Me.MainBox.Enabled = CType(resources.GetObject("MainBox.Enabled"), Boolean)
        Me.MainBox.Font = CType(resources.GetObject("MainBox.Font"), System.Drawing.Font)
        Me.MainBox.ForeColor = System.Drawing.Color.SteelBlue
        Me.MainBox.ImeMode = CType(resources.GetObject("MainBox.ImeMode"), System.Windows.Forms.ImeMode)
        Me.MainBox.Location = CType(resources.GetObject("MainBox.Location"), System.Drawing.Point)
        Me.MainBox.Name = "MainBox"
        Me.MainBox.RightToLeft = CType(resources.GetObject("MainBox.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.MainBox.Size = CType(resources.GetObject("MainBox.Size"), System.Drawing.Size)
        Me.MainBox.TabIndex = CType(resources.GetObject("MainBox.TabIndex"), Integer)
        Me.MainBox.TabStop = False
        Me.MainBox.Text = resources.GetString("MainBox.Text")
        Me.MainBox.Visible = CType(resources.GetObject("MainBox.Visible"), Boolean)
        '
        'MachineClone2
        '
        Me.MachineClone2.AccessibleDescription = resources.GetString("MachineClone2.AccessibleDescription")
        Me.MachineClone2.AccessibleName = resources.GetString("MachineClone2.AccessibleName")
        Me.MachineClone2.Anchor = CType(resources.GetObject("MachineClone2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.MachineClone2.Appearance = CType(resources.GetObject("MachineClone2.Appearance"), System.Windows.Forms.Appearance)
        Me.MachineClone2.BackgroundImage = CType(resources.GetObject("MachineClone2.BackgroundImage"), System.Drawing.Image)
        Me.MachineClone2.CheckAlign = CType(resources.GetObject("MachineClone2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.MachineClone2.Dock = CType(resources.GetObject("MachineClone2.Dock"), System.Windows.Forms.DockStyle)
        Me.MachineClone2.Enabled = CType(resources.GetObject("MachineClone2.Enabled"), Boolean)
        Me.MachineClone2.FlatStyle = CType(resources.GetObject("MachineClone2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.MachineClone2.Font = CType(resources.GetObject("MachineClone2.Font"), System.Drawing.Font)
        Me.MachineClone2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MachineClone2.Image = CType(resources.GetObject("MachineClone2.Image"), System.Drawing.Image)
        Me.MachineClone2.ImageAlign = CType(resources.GetObject("MachineClone2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.MachineClone2.ImageIndex = CType(resources.GetObject("MachineClone2.ImageIndex"), Integer)
        Me.MachineClone2.ImeMode = CType(resources.GetObject("MachineClone2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.MachineClone2.Location = CType(resources.GetObject("MachineClone2.Location"), System.Drawing.Point)
        Me.MachineClone2.Name = "MachineClone2"
        Me.MachineClone2.RightToLeft = CType(resources.GetObject("MachineClone2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.MachineClone2.Size = CType(resources.GetObject("MachineClone2.Size"), System.Drawing.Size)
        Me.MachineClone2.TabIndex = CType(resources.GetObject("MachineClone2.TabIndex"), Integer)
        Me.MachineClone2.Text = resources.GetString("MachineClone2.Text")
        Me.MachineClone2.TextAlign = CType(resources.GetObject("MachineClone2.TextAlign"), System.Drawing.ContentAlignment)
        Me.MachineClone2.Visible = CType(resources.GetObject("MachineClone2.Visible"), Boolean)
        '
        'MachineClone1
        '
        Me.MachineClone1.AccessibleDescription = resources.GetString("MachineClone1.AccessibleDescription")
        Me.MachineClone1.AccessibleName = resources.GetString("MachineClone1.AccessibleName")
        Me.MachineClone1.Anchor = CType(resources.GetObject("MachineClone1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.MachineClone1.Appearance = CType(resources.GetObject("MachineClone1.Appearance"), System.Windows.Forms.Appearance)
        Me.MachineClone1.BackgroundImage = CType(resources.GetObject("MachineClone1.BackgroundImage"), System.Drawing.Image)
        Me.MachineClone1.CheckAlign = CType(resources.GetObject("MachineClone1.CheckAlign"), System.Drawing.ContentAlignment)
        Me.MachineClone1.Dock = CType(resources.GetObject("MachineClone1.Dock"), System.Windows.Forms.DockStyle)
        Me.MachineClone1.Enabled = CType(resources.GetObject("MachineClone1.Enabled"), Boolean)
        Me.MachineClone1.FlatStyle = CType(resources.GetObject("MachineClone1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.MachineClone1.Font = CType(resources.GetObject("MachineClone1.Font"), System.Drawing.Font)
        Me.MachineClone1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MachineClone1.Image = CType(resources.GetObject("MachineClone1.Image"), System.Drawing.Image)
        Me.MachineClone1.ImageAlign = CType(resources.GetObject("MachineClone1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.MachineClone1.ImageIndex = CType(resources.GetObject("MachineClone1.ImageIndex"), Integer)
        Me.MachineClone1.ImeMode = CType(resources.GetObject("MachineClone1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.MachineClone1.Location = CType(resources.GetObject("MachineClone1.Location"), System.Drawing.Point)
        Me.MachineClone1.Name = "MachineClone1"
        Me.MachineClone1.RightToLeft = CType(resources.GetObject("MachineClone1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.MachineClone1.Size = CType(resources.GetObject("MachineClone1.Size"), System.Drawing.Size)
        Me.MachineClone1.TabIndex = CType(resources.GetObject("MachineClone1.TabIndex"), Integer)
        Me.MachineClone1.Text = resources.GetString("MachineClone1.Text")
        Me.MachineClone1.TextAlign = CType(resources.GetObject("MachineClone1.TextAlign"), System.Drawing.ContentAlignment)
        Me.MachineClone1.Visible = CType(resources.GetObject("MachineClone1.Visible"), Boolean)
        '
        'MachineCreate
        '
        Me.MachineCreate.AccessibleDescription = resources.GetString("MachineCreate.AccessibleDescription")
        Me.MachineCreate.AccessibleName = resources.GetString("MachineCreate.AccessibleName")
        Me.MachineCreate.Anchor = CType(resources.GetObject("MachineCreate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.MachineCreate.Appearance = CType(resources.GetObject("MachineCreate.Appearance"), System.Windows.Forms.Appearance)
        Me.MachineCreate.BackgroundImage = CType(resources.GetObject("MachineCreate.BackgroundImage"), System.Drawing.Image)
        Me.MachineCreate.CheckAlign = CType(resources.GetObject("MachineCreate.CheckAlign"), System.Drawing.ContentAlignment)
        Me.MachineCreate.Dock = CType(resources.GetObject("MachineCreate.Dock"), System.Windows.Forms.DockStyle)
        Me.MachineCreate.Enabled = CType(resources.GetObject("MachineCreate.Enabled"), Boolean)
        Me.MachineCreate.FlatStyle = CType(resources.GetObject("MachineCreate.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.MachineCreate.Font = CType(resources.GetObject("MachineCreate.Font"), System.Drawing.Font)
        Me.MachineCreate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MachineCreate.Image = CType(resources.GetObject("MachineCreate.Image"), System.Drawing.Image)
        Me.MachineCreate.ImageAlign = CType(resources.GetObject("MachineCreate.ImageAlign"), System.Drawing.ContentAlignment)
        Me.MachineCreate.ImageIndex = CType(resources.GetObject("MachineCreate.ImageIndex"), Integer)
        Me.MachineCreate.ImeMode = CType(resources.GetObject("MachineCreate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.MachineCreate.Location = CType(resources.GetObject("MachineCreate.Location"), System.Drawing.Point)
        Me.MachineCreate.Name = "MachineCreate"
        Me.MachineCreate.RightToLeft = CType(resources.GetObject("MachineCreate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.MachineCreate.Size = CType(resources.GetObject("MachineCreate.Size"), System.Drawing.Size)
        Me.MachineCreate.TabIndex = CType(resources.GetObject("MachineCreate.TabIndex"), Integer)
        Me.MachineCreate.Text = resources.GetString("MachineCreate.Text")
        Me.MachineCreate.TextAlign = CType(resources.GetObject("MachineCreate.TextAlign"), System.Drawing.ContentAlignment)
        Me.MachineCreate.Visible = CType(resources.GetObject("MachineCreate.Visible"), Boolean)
        '
        'Panel002Top
        '
        Me.Panel002Top.AccessibleDescription = resources.GetString("Panel002Top.AccessibleDescription")
        Me.Panel002Top.AccessibleName = resources.GetString("Panel002Top.AccessibleName")
        Me.Panel002Top.Anchor = CType(resources.GetObject("Panel002Top.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel002Top.AutoScroll = CType(resources.GetObject("Panel002Top.AutoScroll"), Boolean)
        Me.Panel002Top.AutoScrollMargin = CType(resources.GetObject("Panel002Top.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel002Top.AutoScrollMinSize = CType(resources.GetObject("Panel002Top.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel002Top.BackColor = System.Drawing.Color.White
        Me.Panel002Top.BackgroundImage = CType(resources.GetObject("Panel002Top.BackgroundImage"), System.Drawing.Image)
        Me.Panel002Top.Controls.Add(Me.Msg004)
        Me.Panel002Top.Controls.Add(Me.Msg003)
        Me.Panel002Top.Dock = CType(resources.GetObject("Panel002Top.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel002Top.Enabled = CType(resources.GetObject("Panel002Top.Enabled"), Boolean)
        Me.Panel002Top.Font = CType(resources.GetObject("Panel002Top.Font"), System.Drawing.Font)
        Me.Panel002Top.ImeMode = CType(resources.GetObject("Panel002Top.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel002Top.Location = CType(resources.GetObject("Panel002Top.Location"), System.Drawing.Point)
        Me.Panel002Top.Name = "Panel002Top"
        Me.Panel002Top.RightToLeft = CType(resources.GetObject("Panel002Top.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel002Top.Size = CType(resources.GetObject("Panel002Top.Size"), System.Drawing.Size)
        Me.Panel002Top.TabIndex = CType(resources.GetObject("Panel002Top.TabIndex"), Integer)
        Me.Panel002Top.Text = resources.GetString("Panel002Top.Text")
        Me.Panel002Top.Visible = CType(resources.GetObject("Panel002Top.Visible"), Boolean)
        '
        'Msg004
        '
        Me.Msg004.AccessibleDescription = resources.GetString("Msg004.AccessibleDescription")
        Me.Msg004.AccessibleName = resources.GetString("Msg004.AccessibleName")
        Me.Msg004.Anchor = CType(resources.GetObject("Msg004.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg004.AutoSize = CType(resources.GetObject("Msg004.AutoSize"), Boolean)
        Me.Msg004.Dock = CType(resources.GetObject("Msg004.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg004.Enabled = CType(resources.GetObject("Msg004.Enabled"), Boolean)
        Me.Msg004.Font = CType(resources.GetObject("Msg004.Font"), System.Drawing.Font)
        Me.Msg004.Image = CType(resources.GetObject("Msg004.Image"), System.Drawing.Image)
        Me.Msg004.ImageAlign = CType(resources.GetObject("Msg004.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg004.ImageIndex = CType(resources.GetObject("Msg004.ImageIndex"), Integer)
        Me.Msg004.ImeMode = CType(resources.GetObject("Msg004.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg004.Location = CType(resources.GetObject("Msg004.Location"), System.Drawing.Point)
        Me.Msg004.Name = "Msg004"
        Me.Msg004.RightToLeft = CType(resources.GetObject("Msg004.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg004.Size = CType(resources.GetObject("Msg004.Size"), System.Drawing.Size)
        Me.Msg004.TabIndex = CType(resources.GetObject("Msg004.TabIndex"), Integer)
        Me.Msg004.Text = resources.GetString("Msg004.Text")
        Me.Msg004.TextAlign = CType(resources.GetObject("Msg004.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg004.Visible = CType(resources.GetObject("Msg004.Visible"), Boolean)
        '
        'Msg003
        '
        Me.Msg003.AccessibleDescription = resources.GetString("Msg003.AccessibleDescription")
        Me.Msg003.AccessibleName = resources.GetString("Msg003.AccessibleName")
        Me.Msg003.Anchor = CType(resources.GetObject("Msg003.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg003.AutoSize = CType(resources.GetObject("Msg003.AutoSize"), Boolean)
        Me.Msg003.Dock = CType(resources.GetObject("Msg003.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg003.Enabled = CType(resources.GetObject("Msg003.Enabled"), Boolean)
        Me.Msg003.Font = CType(resources.GetObject("Msg003.Font"), System.Drawing.Font)
        Me.Msg003.Image = CType(resources.GetObject("Msg003.Image"), System.Drawing.Image)
        Me.Msg003.ImageAlign = CType(resources.GetObject("Msg003.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg003.ImageIndex = CType(resources.GetObject("Msg003.ImageIndex"), Integer)
        Me.Msg003.ImeMode = CType(resources.GetObject("Msg003.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg003.Location = CType(resources.GetObject("Msg003.Location"), System.Drawing.Point)
        Me.Msg003.Name = "Msg003"
        Me.Msg003.RightToLeft = CType(resources.GetObject("Msg003.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg003.Size = CType(resources.GetObject("Msg003.Size"), System.Drawing.Size)
        Me.Msg003.TabIndex = CType(resources.GetObject("Msg003.TabIndex"), Integer)
        Me.Msg003.Text = resources.GetString("Msg003.Text")
        Me.Msg003.TextAlign = CType(resources.GetObject("Msg003.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg003.Visible = CType(resources.GetObject("Msg003.Visible"), Boolean)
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
        'Panel003
        '
        Me.Panel003.AccessibleDescription = resources.GetString("Panel003.AccessibleDescription")
        Me.Panel003.AccessibleName = resources.GetString("Panel003.AccessibleName")
        Me.Panel003.Anchor = CType(resources.GetObject("Panel003.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel003.AutoScroll = CType(resources.GetObject("Panel003.AutoScroll"), Boolean)
        Me.Panel003.AutoScrollMargin = CType(resources.GetObject("Panel003.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel003.AutoScrollMinSize = CType(resources.GetObject("Panel003.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel003.BackColor = System.Drawing.SystemColors.Control
        Me.Panel003.BackgroundImage = CType(resources.GetObject("Panel003.BackgroundImage"), System.Drawing.Image)
        Me.Panel003.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel003.Controls.Add(Me.LabelsBox)
        Me.Panel003.Controls.Add(Me.Msg007)
        Me.Panel003.Controls.Add(Me.MachineName)
        Me.Panel003.Controls.Add(Me.Panel2)
        Me.Panel003.Dock = CType(resources.GetObject("Panel003.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel003.Enabled = CType(resources.GetObject("Panel003.Enabled"), Boolean)
        Me.Panel003.Font = CType(resources.GetObject("Panel003.Font"), System.Drawing.Font)
        Me.Panel003.ImeMode = CType(resources.GetObject("Panel003.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel003.Location = CType(resources.GetObject("Panel003.Location"), System.Drawing.Point)
        Me.Panel003.Name = "Panel003"
        Me.Panel003.RightToLeft = CType(resources.GetObject("Panel003.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel003.Size = CType(resources.GetObject("Panel003.Size"), System.Drawing.Size)
        Me.Panel003.TabIndex = CType(resources.GetObject("Panel003.TabIndex"), Integer)
        Me.Panel003.Text = resources.GetString("Panel003.Text")
        Me.Panel003.Visible = CType(resources.GetObject("Panel003.Visible"), Boolean)
        '
        'LabelsBox
        '
        Me.LabelsBox.AccessibleDescription = resources.GetString("LabelsBox.AccessibleDescription")
        Me.LabelsBox.AccessibleName = resources.GetString("LabelsBox.AccessibleName")
        Me.LabelsBox.Anchor = CType(resources.GetObject("LabelsBox.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelsBox.BackgroundImage = CType(resources.GetObject("LabelsBox.BackgroundImage"), System.Drawing.Image)
        Me.LabelsBox.Controls.Add(Me.LblSlave)
        Me.LabelsBox.Controls.Add(Me.LblSecondary)
        Me.LabelsBox.Controls.Add(Me.LblPrimary)
        Me.LabelsBox.Controls.Add(Me.TxtSlave)
        Me.LabelsBox.Controls.Add(Me.TxtSecondary)
        Me.LabelsBox.Controls.Add(Me.TxtPrimary)
        Me.LabelsBox.Controls.Add(Me.LblFilename)
        Me.LabelsBox.Controls.Add(Me.TxtConfigName)
        Me.LabelsBox.Dock = CType(resources.GetObject("LabelsBox.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelsBox.Enabled = CType(resources.GetObject("LabelsBox.Enabled"), Boolean)
        Me.LabelsBox.Font = CType(resources.GetObject("LabelsBox.Font"), System.Drawing.Font)
        Me.LabelsBox.ImeMode = CType(resources.GetObject("LabelsBox.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelsBox.Location = CType(resources.GetObject("LabelsBox.Location"), System.Drawing.Point)
        Me.LabelsBox.Name = "LabelsBox"
        Me.LabelsBox.RightToLeft = CType(resources.GetObject("LabelsBox.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelsBox.Size = CType(resources.GetObject("LabelsBox.Size"), System.Drawing.Size)
        Me.LabelsBox.TabIndex = CType(resources.GetObject("LabelsBox.TabIndex"), Integer)
        Me.LabelsBox.TabStop = False
        Me.LabelsBox.Text = resources.GetString("LabelsBox.Text")
        Me.LabelsBox.Visible = CType(resources.GetObject("LabelsBox.Visible"), Boolean)
        '
        'LblSlave
        '
        Me.LblSlave.AccessibleDescription = resources.GetString("LblSlave.AccessibleDescription")
        Me.LblSlave.AccessibleName = resources.GetString("LblSlave.AccessibleName")
        Me.LblSlave.Anchor = CType(resources.GetObject("LblSlave.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblSlave.AutoSize = CType(resources.GetObject("LblSlave.AutoSize"), Boolean)
        Me.LblSlave.Dock = CType(resources.GetObject("LblSlave.Dock"), System.Windows.Forms.DockStyle)
        Me.LblSlave.Enabled = CType(resources.GetObject("LblSlave.Enabled"), Boolean)
        Me.LblSlave.Font = CType(resources.GetObject("LblSlave.Font"), System.Drawing.Font)
        Me.LblSlave.Image = CType(resources.GetObject("LblSlave.Image"), System.Drawing.Image)
        Me.LblSlave.ImageAlign = CType(resources.GetObject("LblSlave.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblSlave.ImageIndex = CType(resources.GetObject("LblSlave.ImageIndex"), Integer)
        Me.LblSlave.ImeMode = CType(resources.GetObject("LblSlave.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblSlave.Location = CType(resources.GetObject("LblSlave.Location"), System.Drawing.Point)
        Me.LblSlave.Name = "LblSlave"
        Me.LblSlave.RightToLeft = CType(resources.GetObject("LblSlave.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblSlave.Size = CType(resources.GetObject("LblSlave.Size"), System.Drawing.Size)
        Me.LblSlave.TabIndex = CType(resources.GetObject("LblSlave.TabIndex"), Integer)
        Me.LblSlave.Text = resources.GetString("LblSlave.Text")
        Me.LblSlave.TextAlign = CType(resources.GetObject("LblSlave.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblSlave.Visible = CType(resources.GetObject("LblSlave.Visible"), Boolean)
        '
        'LblSecondary
        '
        Me.LblSecondary.AccessibleDescription = resources.GetString("LblSecondary.AccessibleDescription")
        Me.LblSecondary.AccessibleName = resources.GetString("LblSecondary.AccessibleName")
        Me.LblSecondary.Anchor = CType(resources.GetObject("LblSecondary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblSecondary.AutoSize = CType(resources.GetObject("LblSecondary.AutoSize"), Boolean)
        Me.LblSecondary.Dock = CType(resources.GetObject("LblSecondary.Dock"), System.Windows.Forms.DockStyle)
        Me.LblSecondary.Enabled = CType(resources.GetObject("LblSecondary.Enabled"), Boolean)
        Me.LblSecondary.Font = CType(resources.GetObject("LblSecondary.Font"), System.Drawing.Font)
        Me.LblSecondary.Image = CType(resources.GetObject("LblSecondary.Image"), System.Drawing.Image)
        Me.LblSecondary.ImageAlign = CType(resources.GetObject("LblSecondary.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblSecondary.ImageIndex = CType(resources.GetObject("LblSecondary.ImageIndex"), Integer)
        Me.LblSecondary.ImeMode = CType(resources.GetObject("LblSecondary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblSecondary.Location = CType(resources.GetObject("LblSecondary.Location"), System.Drawing.Point)
        Me.LblSecondary.Name = "LblSecondary"
        Me.LblSecondary.RightToLeft = CType(resources.GetObject("LblSecondary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblSecondary.Size = CType(resources.GetObject("LblSecondary.Size"), System.Drawing.Size)
        Me.LblSecondary.TabIndex = CType(resources.GetObject("LblSecondary.TabIndex"), Integer)
        Me.LblSecondary.Text = resources.GetString("LblSecondary.Text")
        Me.LblSecondary.TextAlign = CType(resources.GetObject("LblSecondary.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblSecondary.Visible = CType(resources.GetObject("LblSecondary.Visible"), Boolean)
        '
        'LblPrimary
        '
        Me.LblPrimary.AccessibleDescription = resources.GetString("LblPrimary.AccessibleDescription")
        Me.LblPrimary.AccessibleName = resources.GetString("LblPrimary.AccessibleName")
        Me.LblPrimary.Anchor = CType(resources.GetObject("LblPrimary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblPrimary.AutoSize = CType(resources.GetObject("LblPrimary.AutoSize"), Boolean)
        Me.LblPrimary.Dock = CType(resources.GetObject("LblPrimary.Dock"), System.Windows.Forms.DockStyle)
        Me.LblPrimary.Enabled = CType(resources.GetObject("LblPrimary.Enabled"), Boolean)
        Me.LblPrimary.Font = CType(resources.GetObject("LblPrimary.Font"), System.Drawing.Font)
        Me.LblPrimary.Image = CType(resources.GetObject("LblPrimary.Image"), System.Drawing.Image)
        Me.LblPrimary.ImageAlign = CType(resources.GetObject("LblPrimary.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblPrimary.ImageIndex = CType(resources.GetObject("LblPrimary.ImageIndex"), Integer)
        Me.LblPrimary.ImeMode = CType(resources.GetObject("LblPrimary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblPrimary.Location = CType(resources.GetObject("LblPrimary.Location"), System.Drawing.Point)
        Me.LblPrimary.Name = "LblPrimary"
        Me.LblPrimary.RightToLeft = CType(resources.GetObject("LblPrimary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblPrimary.Size = CType(resources.GetObject("LblPrimary.Size"), System.Drawing.Size)
        Me.LblPrimary.TabIndex = CType(resources.GetObject("LblPrimary.TabIndex"), Integer)
        Me.LblPrimary.Text = resources.GetString("LblPrimary.Text")
        Me.LblPrimary.TextAlign = CType(resources.GetObject("LblPrimary.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblPrimary.Visible = CType(resources.GetObject("LblPrimary.Visible"), Boolean)
        '
        'TxtSlave
        '
        Me.TxtSlave.AccessibleDescription = resources.GetString("TxtSlave.AccessibleDescription")
        Me.TxtSlave.AccessibleName = resources.GetString("TxtSlave.AccessibleName")
        Me.TxtSlave.Anchor = CType(resources.GetObject("TxtSlave.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtSlave.AutoSize = CType(resources.GetObject("TxtSlave.AutoSize"), Boolean)
        Me.TxtSlave.BackgroundImage = CType(resources.GetObject("TxtSlave.BackgroundImage"), System.Drawing.Image)
        Me.TxtSlave.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSlave.Dock = CType(resources.GetObject("TxtSlave.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtSlave.Enabled = CType(resources.GetObject("TxtSlave.Enabled"), Boolean)
        Me.TxtSlave.Font = CType(resources.GetObject("TxtSlave.Font"), System.Drawing.Font)
        Me.TxtSlave.ImeMode = CType(resources.GetObject("TxtSlave.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtSlave.Location = CType(resources.GetObject("TxtSlave.Location"), System.Drawing.Point)
        Me.TxtSlave.MaxLength = CType(resources.GetObject("TxtSlave.MaxLength"), Integer)
        Me.TxtSlave.Multiline = CType(resources.GetObject("TxtSlave.Multiline"), Boolean)
        Me.TxtSlave.Name = "TxtSlave"
        Me.TxtSlave.PasswordChar = CType(resources.GetObject("TxtSlave.PasswordChar"), Char)
        Me.TxtSlave.RightToLeft = CType(resources.GetObject("TxtSlave.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtSlave.ScrollBars = CType(resources.GetObject("TxtSlave.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtSlave.Size = CType(resources.GetObject("TxtSlave.Size"), System.Drawing.Size)
        Me.TxtSlave.TabIndex = CType(resources.GetObject("TxtSlave.TabIndex"), Integer)
        Me.TxtSlave.Text = resources.GetString("TxtSlave.Text")
        Me.TxtSlave.TextAlign = CType(resources.GetObject("TxtSlave.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TxtSlave.Visible = CType(resources.GetObject("TxtSlave.Visible"), Boolean)
        Me.TxtSlave.WordWrap = CType(resources.GetObject("TxtSlave.WordWrap"), Boolean)
        '
        'TxtSecondary
        '
        Me.TxtSecondary.AccessibleDescription = resources.GetString("TxtSecondary.AccessibleDescription")
        Me.TxtSecondary.AccessibleName = resources.GetString("TxtSecondary.AccessibleName")
        Me.TxtSecondary.Anchor = CType(resources.GetObject("TxtSecondary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtSecondary.AutoSize = CType(resources.GetObject("TxtSecondary.AutoSize"), Boolean)
        Me.TxtSecondary.BackgroundImage = CType(resources.GetObject("TxtSecondary.BackgroundImage"), System.Drawing.Image)
        Me.TxtSecondary.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSecondary.Dock = CType(resources.GetObject("TxtSecondary.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtSecondary.Enabled = CType(resources.GetObject("TxtSecondary.Enabled"), Boolean)
        Me.TxtSecondary.Font = CType(resources.GetObject("TxtSecondary.Font"), System.Drawing.Font)
        Me.TxtSecondary.ImeMode = CType(resources.GetObject("TxtSecondary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtSecondary.Location = CType(resources.GetObject("TxtSecondary.Location"), System.Drawing.Point)
        Me.TxtSecondary.MaxLength = CType(resources.GetObject("TxtSecondary.MaxLength"), Integer)
        Me.TxtSecondary.Multiline = CType(resources.GetObject("TxtSecondary.Multiline"), Boolean)
        Me.TxtSecondary.Name = "TxtSecondary"
        Me.TxtSecondary.PasswordChar = CType(resources.GetObject("TxtSecondary.PasswordChar"), Char)
        Me.TxtSecondary.RightToLeft = CType(resources.GetObject("TxtSecondary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtSecondary.ScrollBars = CType(resources.GetObject("TxtSecondary.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtSecondary.Size = CType(resources.GetObject("TxtSecondary.Size"), System.Drawing.Size)
        Me.TxtSecondary.TabIndex = CType(resources.GetObject("TxtSecondary.TabIndex"), Integer)
        Me.TxtSecondary.Text = resources.GetString("TxtSecondary.Text")
        Me.TxtSecondary.TextAlign = CType(resources.GetObject("TxtSecondary.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TxtSecondary.Visible = CType(resources.GetObject("TxtSecondary.Visible"), Boolean)
        Me.TxtSecondary.WordWrap = CType(resources.GetObject("TxtSecondary.WordWrap"), Boolean)
        '
        'TxtPrimary
        '
        Me.TxtPrimary.AccessibleDescription = resources.GetString("TxtPrimary.AccessibleDescription")
        Me.TxtPrimary.AccessibleName = resources.GetString("TxtPrimary.AccessibleName")
        Me.TxtPrimary.Anchor = CType(resources.GetObject("TxtPrimary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtPrimary.AutoSize = CType(resources.GetObject("TxtPrimary.AutoSize"), Boolean)
        Me.TxtPrimary.BackgroundImage = CType(resources.GetObject("TxtPrimary.BackgroundImage"), System.Drawing.Image)
        Me.TxtPrimary.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPrimary.Dock = CType(resources.GetObject("TxtPrimary.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtPrimary.Enabled = CType(resources.GetObject("TxtPrimary.Enabled"), Boolean)
        Me.TxtPrimary.Font = CType(resources.GetObject("TxtPrimary.Font"), System.Drawing.Font)
        Me.TxtPrimary.ImeMode = CType(resources.GetObject("TxtPrimary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtPrimary.Location = CType(resources.GetObject("TxtPrimary.Location"), System.Drawing.Point)
        Me.TxtPrimary.MaxLength = CType(resources.GetObject("TxtPrimary.MaxLength"), Integer)
        Me.TxtPrimary.Multiline = CType(resources.GetObject("TxtPrimary.Multiline"), Boolean)
        Me.TxtPrimary.Name = "TxtPrimary"
        Me.TxtPrimary.PasswordChar = CType(resources.GetObject("TxtPrimary.PasswordChar"), Char)
        Me.TxtPrimary.RightToLeft = CType(resources.GetObject("TxtPrimary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtPrimary.ScrollBars = CType(resources.GetObject("TxtPrimary.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtPrimary.Size = CType(resources.GetObject("TxtPrimary.Size"), System.Drawing.Size)
        Me.TxtPrimary.TabIndex = CType(resources.GetObject("TxtPrimary.TabIndex"), Integer)
        Me.TxtPrimary.Text = resources.GetString("TxtPrimary.Text")
        Me.TxtPrimary.TextAlign = CType(resources.GetObject("TxtPrimary.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TxtPrimary.Visible = CType(resources.GetObject("TxtPrimary.Visible"), Boolean)
        Me.TxtPrimary.WordWrap = CType(resources.GetObject("TxtPrimary.WordWrap"), Boolean)
        '
        'LblFilename
        '
        Me.LblFilename.AccessibleDescription = resources.GetString("LblFilename.AccessibleDescription")
        Me.LblFilename.AccessibleName = resources.GetString("LblFilename.AccessibleName")
        Me.LblFilename.Anchor = CType(resources.GetObject("LblFilename.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblFilename.AutoSize = CType(resources.GetObject("LblFilename.AutoSize"), Boolean)
        Me.LblFilename.Dock = CType(resources.GetObject("LblFilename.Dock"), System.Windows.Forms.DockStyle)
        Me.LblFilename.Enabled = CType(resources.GetObject("LblFilename.Enabled"), Boolean)
        Me.LblFilename.Font = CType(resources.GetObject("LblFilename.Font"), System.Drawing.Font)
        Me.LblFilename.Image = CType(resources.GetObject("LblFilename.Image"), System.Drawing.Image)
        Me.LblFilename.ImageAlign = CType(resources.GetObject("LblFilename.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblFilename.ImageIndex = CType(resources.GetObject("LblFilename.ImageIndex"), Integer)
        Me.LblFilename.ImeMode = CType(resources.GetObject("LblFilename.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblFilename.Location = CType(resources.GetObject("LblFilename.Location"), System.Drawing.Point)
        Me.LblFilename.Name = "LblFilename"
        Me.LblFilename.RightToLeft = CType(resources.GetObject("LblFilename.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblFilename.Size = CType(resources.GetObject("LblFilename.Size"), System.Drawing.Size)
        Me.LblFilename.TabIndex = CType(resources.GetObject("LblFilename.TabIndex"), Integer)
        Me.LblFilename.Text = resources.GetString("LblFilename.Text")
        Me.LblFilename.TextAlign = CType(resources.GetObject("LblFilename.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblFilename.Visible = CType(resources.GetObject("LblFilename.Visible"), Boolean)
        '
        'TxtConfigName
        '
        Me.TxtConfigName.AccessibleDescription = resources.GetString("TxtConfigName.AccessibleDescription")
        Me.TxtConfigName.AccessibleName = resources.GetString("TxtConfigName.AccessibleName")
        Me.TxtConfigName.Anchor = CType(resources.GetObject("TxtConfigName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtConfigName.AutoSize = CType(resources.GetObject("TxtConfigName.AutoSize"), Boolean)
        Me.TxtConfigName.BackgroundImage = CType(resources.GetObject("TxtConfigName.BackgroundImage"), System.Drawing.Image)
        Me.TxtConfigName.Dock = CType(resources.GetObject("TxtConfigName.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtConfigName.Enabled = CType(resources.GetObject("TxtConfigName.Enabled"), Boolean)
        Me.TxtConfigName.Font = CType(resources.GetObject("TxtConfigName.Font"), System.Drawing.Font)
        Me.TxtConfigName.ImeMode = CType(resources.GetObject("TxtConfigName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtConfigName.Location = CType(resources.GetObject("TxtConfigName.Location"), System.Drawing.Point)
        Me.TxtConfigName.MaxLength = CType(resources.GetObject("TxtConfigName.MaxLength"), Integer)
        Me.TxtConfigName.Multiline = CType(resources.GetObject("TxtConfigName.Multiline"), Boolean)
        Me.TxtConfigName.Name = "TxtConfigName"
        Me.TxtConfigName.PasswordChar = CType(resources.GetObject("TxtConfigName.PasswordChar"), Char)
        Me.TxtConfigName.RightToLeft = CType(resources.GetObject("TxtConfigName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtConfigName.ScrollBars = CType(resources.GetObject("TxtConfigName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtConfigName.Size = CType(resources.GetObject("TxtConfigName.Size"), System.Drawing.Size)
        Me.TxtConfigName.TabIndex = CType(resources.GetObject("TxtConfigName.TabIndex"), Integer)
        Me.TxtConfigName.Text = resources.GetString("TxtConfigName.Text")
        Me.TxtConfigName.TextAlign = CType(resources.GetObject("TxtConfigName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TxtConfigName.Visible = CType(resources.GetObject("TxtConfigName.Visible"), Boolean)
        Me.TxtConfigName.WordWrap = CType(resources.GetObject("TxtConfigName.WordWrap"), Boolean)
        '
        'Msg007
        '
        Me.Msg007.AccessibleDescription = resources.GetString("Msg007.AccessibleDescription")
        Me.Msg007.AccessibleName = resources.GetString("Msg007.AccessibleName")
        Me.Msg007.Anchor = CType(resources.GetObject("Msg007.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg007.AutoSize = CType(resources.GetObject("Msg007.AutoSize"), Boolean)
        Me.Msg007.Dock = CType(resources.GetObject("Msg007.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg007.Enabled = CType(resources.GetObject("Msg007.Enabled"), Boolean)
        Me.Msg007.Font = CType(resources.GetObject("Msg007.Font"), System.Drawing.Font)
        Me.Msg007.Image = CType(resources.GetObject("Msg007.Image"), System.Drawing.Image)
        Me.Msg007.ImageAlign = CType(resources.GetObject("Msg007.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg007.ImageIndex = CType(resources.GetObject("Msg007.ImageIndex"), Integer)
        Me.Msg007.ImeMode = CType(resources.GetObject("Msg007.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg007.Location = CType(resources.GetObject("Msg007.Location"), System.Drawing.Point)
        Me.Msg007.Name = "Msg007"
        Me.Msg007.RightToLeft = CType(resources.GetObject("Msg007.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg007.Size = CType(resources.GetObject("Msg007.Size"), System.Drawing.Size)
        Me.Msg007.TabIndex = CType(resources.GetObject("Msg007.TabIndex"), Integer)
        Me.Msg007.Text = resources.GetString("Msg007.Text")
        Me.Msg007.TextAlign = CType(resources.GetObject("Msg007.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg007.Visible = CType(resources.GetObject("Msg007.Visible"), Boolean)
        '
        'MachineName
        '
        Me.MachineName.AccessibleDescription = resources.GetString("MachineName.AccessibleDescription")
        Me.MachineName.AccessibleName = resources.GetString("MachineName.AccessibleName")
        Me.MachineName.Anchor = CType(resources.GetObject("MachineName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.MachineName.AutoSize = CType(resources.GetObject("MachineName.AutoSize"), Boolean)
        Me.MachineName.BackgroundImage = CType(resources.GetObject("MachineName.BackgroundImage"), System.Drawing.Image)
        Me.MachineName.Dock = CType(resources.GetObject("MachineName.Dock"), System.Windows.Forms.DockStyle)
        Me.MachineName.Enabled = CType(resources.GetObject("MachineName.Enabled"), Boolean)
        Me.MachineName.Font = CType(resources.GetObject("MachineName.Font"), System.Drawing.Font)
        Me.MachineName.ImeMode = CType(resources.GetObject("MachineName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.MachineName.Location = CType(resources.GetObject("MachineName.Location"), System.Drawing.Point)
        Me.MachineName.MaxLength = CType(resources.GetObject("MachineName.MaxLength"), Integer)
        Me.MachineName.Multiline = CType(resources.GetObject("MachineName.Multiline"), Boolean)
        Me.MachineName.Name = "MachineName"
        Me.MachineName.PasswordChar = CType(resources.GetObject("MachineName.PasswordChar"), Char)
        Me.MachineName.RightToLeft = CType(resources.GetObject("MachineName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.MachineName.ScrollBars = CType(resources.GetObject("MachineName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.MachineName.Size = CType(resources.GetObject("MachineName.Size"), System.Drawing.Size)
        Me.MachineName.TabIndex = CType(resources.GetObject("MachineName.TabIndex"), Integer)
        Me.MachineName.Text = resources.GetString("MachineName.Text")
        Me.MachineName.TextAlign = CType(resources.GetObject("MachineName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.MachineName.Visible = CType(resources.GetObject("MachineName.Visible"), Boolean)
        Me.MachineName.WordWrap = CType(resources.GetObject("MachineName.WordWrap"), Boolean)
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = resources.GetString("Panel2.AccessibleDescription")
        Me.Panel2.AccessibleName = resources.GetString("Panel2.AccessibleName")
        Me.Panel2.Anchor = CType(resources.GetObject("Panel2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel2.AutoScroll = CType(resources.GetObject("Panel2.AutoScroll"), Boolean)
        Me.Panel2.AutoScrollMargin = CType(resources.GetObject("Panel2.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel2.AutoScrollMinSize = CType(resources.GetObject("Panel2.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.Msg005)
        Me.Panel2.Controls.Add(Me.Msg006)
        Me.Panel2.Dock = CType(resources.GetObject("Panel2.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel2.Enabled = CType(resources.GetObject("Panel2.Enabled"), Boolean)
        Me.Panel2.Font = CType(resources.GetObject("Panel2.Font"), System.Drawing.Font)
        Me.Panel2.ImeMode = CType(resources.GetObject("Panel2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel2.Location = CType(resources.GetObject("Panel2.Location"), System.Drawing.Point)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = CType(resources.GetObject("Panel2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel2.Size = CType(resources.GetObject("Panel2.Size"), System.Drawing.Size)
        Me.Panel2.TabIndex = CType(resources.GetObject("Panel2.TabIndex"), Integer)
        Me.Panel2.Text = resources.GetString("Panel2.Text")
        Me.Panel2.Visible = CType(resources.GetObject("Panel2.Visible"), Boolean)
        '
        'Msg005
        '
        Me.Msg005.AccessibleDescription = resources.GetString("Msg005.AccessibleDescription")
        Me.Msg005.AccessibleName = resources.GetString("Msg005.AccessibleName")
        Me.Msg005.Anchor = CType(resources.GetObject("Msg005.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg005.AutoSize = CType(resources.GetObject("Msg005.AutoSize"), Boolean)
        Me.Msg005.Dock = CType(resources.GetObject("Msg005.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg005.Enabled = CType(resources.GetObject("Msg005.Enabled"), Boolean)
        Me.Msg005.Font = CType(resources.GetObject("Msg005.Font"), System.Drawing.Font)
        Me.Msg005.Image = CType(resources.GetObject("Msg005.Image"), System.Drawing.Image)
        Me.Msg005.ImageAlign = CType(resources.GetObject("Msg005.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg005.ImageIndex = CType(resources.GetObject("Msg005.ImageIndex"), Integer)
        Me.Msg005.ImeMode = CType(resources.GetObject("Msg005.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg005.Location = CType(resources.GetObject("Msg005.Location"), System.Drawing.Point)
        Me.Msg005.Name = "Msg005"
        Me.Msg005.RightToLeft = CType(resources.GetObject("Msg005.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg005.Size = CType(resources.GetObject("Msg005.Size"), System.Drawing.Size)
        Me.Msg005.TabIndex = CType(resources.GetObject("Msg005.TabIndex"), Integer)
        Me.Msg005.Text = resources.GetString("Msg005.Text")
        Me.Msg005.TextAlign = CType(resources.GetObject("Msg005.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg005.Visible = CType(resources.GetObject("Msg005.Visible"), Boolean)
        '
        'Msg006
        '
        Me.Msg006.AccessibleDescription = resources.GetString("Msg006.AccessibleDescription")
        Me.Msg006.AccessibleName = resources.GetString("Msg006.AccessibleName")
        Me.Msg006.Anchor = CType(resources.GetObject("Msg006.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg006.AutoSize = CType(resources.GetObject("Msg006.AutoSize"), Boolean)
        Me.Msg006.Dock = CType(resources.GetObject("Msg006.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg006.Enabled = CType(resources.GetObject("Msg006.Enabled"), Boolean)
        Me.Msg006.Font = CType(resources.GetObject("Msg006.Font"), System.Drawing.Font)
        Me.Msg006.Image = CType(resources.GetObject("Msg006.Image"), System.Drawing.Image)
        Me.Msg006.ImageAlign = CType(resources.GetObject("Msg006.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg006.ImageIndex = CType(resources.GetObject("Msg006.ImageIndex"), Integer)
        Me.Msg006.ImeMode = CType(resources.GetObject("Msg006.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg006.Location = CType(resources.GetObject("Msg006.Location"), System.Drawing.Point)
        Me.Msg006.Name = "Msg006"
        Me.Msg006.RightToLeft = CType(resources.GetObject("Msg006.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg006.Size = CType(resources.GetObject("Msg006.Size"), System.Drawing.Size)
        Me.Msg006.TabIndex = CType(resources.GetObject("Msg006.TabIndex"), Integer)
        Me.Msg006.Text = resources.GetString("Msg006.Text")
        Me.Msg006.TextAlign = CType(resources.GetObject("Msg006.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg006.Visible = CType(resources.GetObject("Msg006.Visible"), Boolean)
        '
        'Panel004
        '
        Me.Panel004.AccessibleDescription = resources.GetString("Panel004.AccessibleDescription")
        Me.Panel004.AccessibleName = resources.GetString("Panel004.AccessibleName")
        Me.Panel004.Anchor = CType(resources.GetObject("Panel004.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel004.AutoScroll = CType(resources.GetObject("Panel004.AutoScroll"), Boolean)
        Me.Panel004.AutoScrollMargin = CType(resources.GetObject("Panel004.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel004.AutoScrollMinSize = CType(resources.GetObject("Panel004.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel004.BackColor = System.Drawing.SystemColors.Control
        Me.Panel004.BackgroundImage = CType(resources.GetObject("Panel004.BackgroundImage"), System.Drawing.Image)
        Me.Panel004.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel004.Controls.Add(Me.Label1)
        Me.Panel004.Controls.Add(Me.GroupBox1)
        Me.Panel004.Controls.Add(Me.Panel3)
        Me.Panel004.Dock = CType(resources.GetObject("Panel004.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel004.Enabled = CType(resources.GetObject("Panel004.Enabled"), Boolean)
        Me.Panel004.Font = CType(resources.GetObject("Panel004.Font"), System.Drawing.Font)
        Me.Panel004.ImeMode = CType(resources.GetObject("Panel004.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel004.Location = CType(resources.GetObject("Panel004.Location"), System.Drawing.Point)
        Me.Panel004.Name = "Panel004"
        Me.Panel004.RightToLeft = CType(resources.GetObject("Panel004.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel004.Size = CType(resources.GetObject("Panel004.Size"), System.Drawing.Size)
        Me.Panel004.TabIndex = CType(resources.GetObject("Panel004.TabIndex"), Integer)
        Me.Panel004.Text = resources.GetString("Panel004.Text")
        Me.Panel004.Visible = CType(resources.GetObject("Panel004.Visible"), Boolean)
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
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.ConfigureLater)
        Me.GroupBox1.Controls.Add(Me.ConfigureNow)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ForeColor = System.Drawing.Color.SteelBlue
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
        'ConfigureLater
        '
        Me.ConfigureLater.AccessibleDescription = resources.GetString("ConfigureLater.AccessibleDescription")
        Me.ConfigureLater.AccessibleName = resources.GetString("ConfigureLater.AccessibleName")
        Me.ConfigureLater.Anchor = CType(resources.GetObject("ConfigureLater.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConfigureLater.Appearance = CType(resources.GetObject("ConfigureLater.Appearance"), System.Windows.Forms.Appearance)
        Me.ConfigureLater.BackgroundImage = CType(resources.GetObject("ConfigureLater.BackgroundImage"), System.Drawing.Image)
        Me.ConfigureLater.CheckAlign = CType(resources.GetObject("ConfigureLater.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ConfigureLater.Dock = CType(resources.GetObject("ConfigureLater.Dock"), System.Windows.Forms.DockStyle)
        Me.ConfigureLater.Enabled = CType(resources.GetObject("ConfigureLater.Enabled"), Boolean)
        Me.ConfigureLater.FlatStyle = CType(resources.GetObject("ConfigureLater.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ConfigureLater.Font = CType(resources.GetObject("ConfigureLater.Font"), System.Drawing.Font)
        Me.ConfigureLater.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfigureLater.Image = CType(resources.GetObject("ConfigureLater.Image"), System.Drawing.Image)
        Me.ConfigureLater.ImageAlign = CType(resources.GetObject("ConfigureLater.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ConfigureLater.ImageIndex = CType(resources.GetObject("ConfigureLater.ImageIndex"), Integer)
        Me.ConfigureLater.ImeMode = CType(resources.GetObject("ConfigureLater.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConfigureLater.Location = CType(resources.GetObject("ConfigureLater.Location"), System.Drawing.Point)
        Me.ConfigureLater.Name = "ConfigureLater"
        Me.ConfigureLater.RightToLeft = CType(resources.GetObject("ConfigureLater.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConfigureLater.Size = CType(resources.GetObject("ConfigureLater.Size"), System.Drawing.Size)
        Me.ConfigureLater.TabIndex = CType(resources.GetObject("ConfigureLater.TabIndex"), Integer)
        Me.ConfigureLater.Text = resources.GetString("ConfigureLater.Text")
        Me.ConfigureLater.TextAlign = CType(resources.GetObject("ConfigureLater.TextAlign"), System.Drawing.ContentAlignment)
        Me.ConfigureLater.Visible = CType(resources.GetObject("ConfigureLater.Visible"), Boolean)
        '
        'ConfigureNow
        '
        Me.ConfigureNow.AccessibleDescription = resources.GetString("ConfigureNow.AccessibleDescription")
        Me.ConfigureNow.AccessibleName = resources.GetString("ConfigureNow.AccessibleName")
        Me.ConfigureNow.Anchor = CType(resources.GetObject("ConfigureNow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConfigureNow.Appearance = CType(resources.GetObject("ConfigureNow.Appearance"), System.Windows.Forms.Appearance)
        Me.ConfigureNow.BackgroundImage = CType(resources.GetObject("ConfigureNow.BackgroundImage"), System.Drawing.Image)
        Me.ConfigureNow.CheckAlign = CType(resources.GetObject("ConfigureNow.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ConfigureNow.Checked = True
        Me.ConfigureNow.Dock = CType(resources.GetObject("ConfigureNow.Dock"), System.Windows.Forms.DockStyle)
        Me.ConfigureNow.Enabled = CType(resources.GetObject("ConfigureNow.Enabled"), Boolean)
        Me.ConfigureNow.FlatStyle = CType(resources.GetObject("ConfigureNow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ConfigureNow.Font = CType(resources.GetObject("ConfigureNow.Font"), System.Drawing.Font)
        Me.ConfigureNow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfigureNow.Image = CType(resources.GetObject("ConfigureNow.Image"), System.Drawing.Image)
        Me.ConfigureNow.ImageAlign = CType(resources.GetObject("ConfigureNow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ConfigureNow.ImageIndex = CType(resources.GetObject("ConfigureNow.ImageIndex"), Integer)
        Me.ConfigureNow.ImeMode = CType(resources.GetObject("ConfigureNow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConfigureNow.Location = CType(resources.GetObject("ConfigureNow.Location"), System.Drawing.Point)
        Me.ConfigureNow.Name = "ConfigureNow"
        Me.ConfigureNow.RightToLeft = CType(resources.GetObject("ConfigureNow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConfigureNow.Size = CType(resources.GetObject("ConfigureNow.Size"), System.Drawing.Size)
        Me.ConfigureNow.TabIndex = CType(resources.GetObject("ConfigureNow.TabIndex"), Integer)
        Me.ConfigureNow.TabStop = True
        Me.ConfigureNow.Text = resources.GetString("ConfigureNow.Text")
        Me.ConfigureNow.TextAlign = CType(resources.GetObject("ConfigureNow.TextAlign"), System.Drawing.ContentAlignment)
        Me.ConfigureNow.Visible = CType(resources.GetObject("ConfigureNow.Visible"), Boolean)
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = resources.GetString("Panel3.AccessibleDescription")
        Me.Panel3.AccessibleName = resources.GetString("Panel3.AccessibleName")
        Me.Panel3.Anchor = CType(resources.GetObject("Panel3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel3.AutoScroll = CType(resources.GetObject("Panel3.AutoScroll"), Boolean)
        Me.Panel3.AutoScrollMargin = CType(resources.GetObject("Panel3.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel3.AutoScrollMinSize = CType(resources.GetObject("Panel3.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.Msg008)
        Me.Panel3.Controls.Add(Me.Msg009)
        Me.Panel3.Dock = CType(resources.GetObject("Panel3.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel3.Enabled = CType(resources.GetObject("Panel3.Enabled"), Boolean)
        Me.Panel3.Font = CType(resources.GetObject("Panel3.Font"), System.Drawing.Font)
        Me.Panel3.ImeMode = CType(resources.GetObject("Panel3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel3.Location = CType(resources.GetObject("Panel3.Location"), System.Drawing.Point)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.RightToLeft = CType(resources.GetObject("Panel3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel3.Size = CType(resources.GetObject("Panel3.Size"), System.Drawing.Size)
        Me.Panel3.TabIndex = CType(resources.GetObject("Panel3.TabIndex"), Integer)
        Me.Panel3.Text = resources.GetString("Panel3.Text")
        Me.Panel3.Visible = CType(resources.GetObject("Panel3.Visible"), Boolean)
        '
        'Msg008
        '
        Me.Msg008.AccessibleDescription = resources.GetString("Msg008.AccessibleDescription")
        Me.Msg008.AccessibleName = resources.GetString("Msg008.AccessibleName")
        Me.Msg008.Anchor = CType(resources.GetObject("Msg008.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg008.AutoSize = CType(resources.GetObject("Msg008.AutoSize"), Boolean)
        Me.Msg008.Dock = CType(resources.GetObject("Msg008.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg008.Enabled = CType(resources.GetObject("Msg008.Enabled"), Boolean)
        Me.Msg008.Font = CType(resources.GetObject("Msg008.Font"), System.Drawing.Font)
        Me.Msg008.Image = CType(resources.GetObject("Msg008.Image"), System.Drawing.Image)
        Me.Msg008.ImageAlign = CType(resources.GetObject("Msg008.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg008.ImageIndex = CType(resources.GetObject("Msg008.ImageIndex"), Integer)
        Me.Msg008.ImeMode = CType(resources.GetObject("Msg008.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg008.Location = CType(resources.GetObject("Msg008.Location"), System.Drawing.Point)
        Me.Msg008.Name = "Msg008"
        Me.Msg008.RightToLeft = CType(resources.GetObject("Msg008.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg008.Size = CType(resources.GetObject("Msg008.Size"), System.Drawing.Size)
        Me.Msg008.TabIndex = CType(resources.GetObject("Msg008.TabIndex"), Integer)
        Me.Msg008.Text = resources.GetString("Msg008.Text")
        Me.Msg008.TextAlign = CType(resources.GetObject("Msg008.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg008.Visible = CType(resources.GetObject("Msg008.Visible"), Boolean)
        '
        'Msg009
        '
        Me.Msg009.AccessibleDescription = resources.GetString("Msg009.AccessibleDescription")
        Me.Msg009.AccessibleName = resources.GetString("Msg009.AccessibleName")
        Me.Msg009.Anchor = CType(resources.GetObject("Msg009.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Msg009.AutoSize = CType(resources.GetObject("Msg009.AutoSize"), Boolean)
        Me.Msg009.Dock = CType(resources.GetObject("Msg009.Dock"), System.Windows.Forms.DockStyle)
        Me.Msg009.Enabled = CType(resources.GetObject("Msg009.Enabled"), Boolean)
        Me.Msg009.Font = CType(resources.GetObject("Msg009.Font"), System.Drawing.Font)
        Me.Msg009.Image = CType(resources.GetObject("Msg009.Image"), System.Drawing.Image)
        Me.Msg009.ImageAlign = CType(resources.GetObject("Msg009.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Msg009.ImageIndex = CType(resources.GetObject("Msg009.ImageIndex"), Integer)
        Me.Msg009.ImeMode = CType(resources.GetObject("Msg009.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Msg009.Location = CType(resources.GetObject("Msg009.Location"), System.Drawing.Point)
        Me.Msg009.Name = "Msg009"
        Me.Msg009.RightToLeft = CType(resources.GetObject("Msg009.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Msg009.Size = CType(resources.GetObject("Msg009.Size"), System.Drawing.Size)
        Me.Msg009.TabIndex = CType(resources.GetObject("Msg009.TabIndex"), Integer)
        Me.Msg009.Text = resources.GetString("Msg009.Text")
        Me.Msg009.TextAlign = CType(resources.GetObject("Msg009.TextAlign"), System.Drawing.ContentAlignment)
        Me.Msg009.Visible = CType(resources.GetObject("Msg009.Visible"), Boolean)
        '
        'NewMachineWizard
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Panel004)
        Me.Controls.Add(Me.Panel003)
        Me.Controls.Add(Me.Panel002)
        Me.Controls.Add(Me.Language)
        Me.Controls.Add(Me.PanelBtn)
        Me.Controls.Add(Me.Panel001)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "NewMachineWizard"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.Panel001.ResumeLayout(False)
        Me.Panel001Image.ResumeLayout(False)
        Me.PanelBtn.ResumeLayout(False)
        Me.Panel002.ResumeLayout(False)
        Me.Options.ResumeLayout(False)
        Me.MainBox.ResumeLayout(False)
        Me.Panel002Top.ResumeLayout(False)
        Me.Panel003.ResumeLayout(False)
        Me.LabelsBox.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel004.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
