Partial Public Class ToolsEdit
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

    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents ShowDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LanguageTips As System.Windows.Forms.ListBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ToolsEdit))
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LanguageTips = New System.Windows.Forms.ListBox
        Me.ShowDisabled = New System.Windows.Forms.CheckBox
        Me.BtnOk = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGrid1
        '
        Me.DataGrid1.AccessibleDescription = resources.GetString("DataGrid1.AccessibleDescription")
        Me.DataGrid1.AccessibleName = resources.GetString("DataGrid1.AccessibleName")
        Me.DataGrid1.Anchor = CType(resources.GetObject("DataGrid1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.BackgroundImage = CType(resources.GetObject("DataGrid1.BackgroundImage"), System.Drawing.Image)
        Me.DataGrid1.CaptionFont = CType(resources.GetObject("DataGrid1.CaptionFont"), System.Drawing.Font)
        Me.DataGrid1.CaptionText = resources.GetString("DataGrid1.CaptionText")
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Dock = CType(resources.GetObject("DataGrid1.Dock"), System.Windows.Forms.DockStyle)
        Me.DataGrid1.Enabled = CType(resources.GetObject("DataGrid1.Enabled"), Boolean)
        Me.DataGrid1.Font = CType(resources.GetObject("DataGrid1.Font"), System.Drawing.Font)
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.ImeMode = CType(resources.GetObject("DataGrid1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DataGrid1.Location = CType(resources.GetObject("DataGrid1.Location"), System.Drawing.Point)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.RightToLeft = CType(resources.GetObject("DataGrid1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DataGrid1.Size = CType(resources.GetObject("DataGrid1.Size"), System.Drawing.Size)
        Me.DataGrid1.TabIndex = CType(resources.GetObject("DataGrid1.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.DataGrid1, resources.GetString("DataGrid1.ToolTip"))
        Me.DataGrid1.Visible = CType(resources.GetObject("DataGrid1.Visible"), Boolean)
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
        Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
        Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
        Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.LanguageTips)
        Me.Panel1.Controls.Add(Me.ShowDisabled)
        Me.Panel1.Controls.Add(Me.BtnOk)
        Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
        Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
        Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
        Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
        '
        'LanguageTips
        '
        Me.LanguageTips.AccessibleDescription = resources.GetString("LanguageTips.AccessibleDescription")
        Me.LanguageTips.AccessibleName = resources.GetString("LanguageTips.AccessibleName")
        Me.LanguageTips.Anchor = CType(resources.GetObject("LanguageTips.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LanguageTips.BackgroundImage = CType(resources.GetObject("LanguageTips.BackgroundImage"), System.Drawing.Image)
        Me.LanguageTips.ColumnWidth = CType(resources.GetObject("LanguageTips.ColumnWidth"), Integer)
        Me.LanguageTips.Dock = CType(resources.GetObject("LanguageTips.Dock"), System.Windows.Forms.DockStyle)
        Me.LanguageTips.Enabled = CType(resources.GetObject("LanguageTips.Enabled"), Boolean)
        Me.LanguageTips.Font = CType(resources.GetObject("LanguageTips.Font"), System.Drawing.Font)
        Me.LanguageTips.HorizontalExtent = CType(resources.GetObject("LanguageTips.HorizontalExtent"), Integer)
        Me.LanguageTips.HorizontalScrollbar = CType(resources.GetObject("LanguageTips.HorizontalScrollbar"), Boolean)
        Me.LanguageTips.ImeMode = CType(resources.GetObject("LanguageTips.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LanguageTips.IntegralHeight = CType(resources.GetObject("LanguageTips.IntegralHeight"), Boolean)
        Me.LanguageTips.ItemHeight = CType(resources.GetObject("LanguageTips.ItemHeight"), Integer)
        Me.LanguageTips.Items.AddRange(New Object() {resources.GetString("LanguageTips.Items"), resources.GetString("LanguageTips.Items1"), resources.GetString("LanguageTips.Items2"), resources.GetString("LanguageTips.Items3"), resources.GetString("LanguageTips.Items4"), resources.GetString("LanguageTips.Items5"), resources.GetString("LanguageTips.Items6"), resources.GetString("LanguageTips.Items7"), resources.GetString("LanguageTips.Items8"), resources.GetString("LanguageTips.Items9"), resources.GetString("LanguageTips.Items10"), resources.GetString("LanguageTips.Items11"), resources.GetString("LanguageTips.Items12")})
        Me.LanguageTips.Location = CType(resources.GetObject("LanguageTips.Location"), System.Drawing.Point)
        Me.LanguageTips.Name = "LanguageTips"
        Me.LanguageTips.RightToLeft = CType(resources.GetObject("LanguageTips.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LanguageTips.ScrollAlwaysVisible = CType(resources.GetObject("LanguageTips.ScrollAlwaysVisible"), Boolean)
        Me.LanguageTips.Size = CType(resources.GetObject("LanguageTips.Size"), System.Drawing.Size)
        Me.LanguageTips.TabIndex = CType(resources.GetObject("LanguageTips.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.LanguageTips, resources.GetString("LanguageTips.ToolTip"))
        Me.LanguageTips.Visible = CType(resources.GetObject("LanguageTips.Visible"), Boolean)
        '
        'ShowDisabled
        '
        Me.ShowDisabled.AccessibleDescription = resources.GetString("ShowDisabled.AccessibleDescription")
        Me.ShowDisabled.AccessibleName = resources.GetString("ShowDisabled.AccessibleName")
        Me.ShowDisabled.Anchor = CType(resources.GetObject("ShowDisabled.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ShowDisabled.Appearance = CType(resources.GetObject("ShowDisabled.Appearance"), System.Windows.Forms.Appearance)
        Me.ShowDisabled.BackgroundImage = CType(resources.GetObject("ShowDisabled.BackgroundImage"), System.Drawing.Image)
        Me.ShowDisabled.CheckAlign = CType(resources.GetObject("ShowDisabled.CheckAlign"), System.Drawing.ContentAlignment)
        Me.ShowDisabled.Dock = CType(resources.GetObject("ShowDisabled.Dock"), System.Windows.Forms.DockStyle)
        Me.ShowDisabled.Enabled = CType(resources.GetObject("ShowDisabled.Enabled"), Boolean)
        Me.ShowDisabled.FlatStyle = CType(resources.GetObject("ShowDisabled.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ShowDisabled.Font = CType(resources.GetObject("ShowDisabled.Font"), System.Drawing.Font)
        Me.ShowDisabled.Image = CType(resources.GetObject("ShowDisabled.Image"), System.Drawing.Image)
        Me.ShowDisabled.ImageAlign = CType(resources.GetObject("ShowDisabled.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ShowDisabled.ImageIndex = CType(resources.GetObject("ShowDisabled.ImageIndex"), Integer)
        Me.ShowDisabled.ImeMode = CType(resources.GetObject("ShowDisabled.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ShowDisabled.Location = CType(resources.GetObject("ShowDisabled.Location"), System.Drawing.Point)
        Me.ShowDisabled.Name = "ShowDisabled"
        Me.ShowDisabled.RightToLeft = CType(resources.GetObject("ShowDisabled.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowDisabled.Size = CType(resources.GetObject("ShowDisabled.Size"), System.Drawing.Size)
        Me.ShowDisabled.TabIndex = CType(resources.GetObject("ShowDisabled.TabIndex"), Integer)
        Me.ShowDisabled.Text = resources.GetString("ShowDisabled.Text")
        Me.ShowDisabled.TextAlign = CType(resources.GetObject("ShowDisabled.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ShowDisabled, resources.GetString("ShowDisabled.ToolTip"))
        Me.ShowDisabled.Visible = CType(resources.GetObject("ShowDisabled.Visible"), Boolean)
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
        Me.ToolTip1.SetToolTip(Me.BtnOk, resources.GetString("BtnOk.ToolTip"))
        Me.BtnOk.Visible = CType(resources.GetObject("BtnOk.Visible"), Boolean)
        '
        'ToolsEdit
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ToolsEdit"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
