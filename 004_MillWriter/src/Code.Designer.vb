Partial Class Code
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Codes As System.Windows.Forms.RichTextBox

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Code))
        Me.Codes = New System.Windows.Forms.RichTextBox
        Me.OK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Codes
        '
        Me.Codes.AccessibleDescription = resources.GetString("Codes.AccessibleDescription")
        Me.Codes.AccessibleName = resources.GetString("Codes.AccessibleName")
        Me.Codes.Anchor = CType(resources.GetObject("Codes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Codes.AutoSize = CType(resources.GetObject("Codes.AutoSize"), Boolean)
        Me.Codes.BackgroundImage = CType(resources.GetObject("Codes.BackgroundImage"), System.Drawing.Image)
        Me.Codes.BulletIndent = CType(resources.GetObject("Codes.BulletIndent"), Integer)
        Me.Codes.Dock = CType(resources.GetObject("Codes.Dock"), System.Windows.Forms.DockStyle)
        Me.Codes.Enabled = CType(resources.GetObject("Codes.Enabled"), Boolean)
        Me.Codes.Font = CType(resources.GetObject("Codes.Font"), System.Drawing.Font)
        Me.Codes.ImeMode = CType(resources.GetObject("Codes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Codes.Location = CType(resources.GetObject("Codes.Location"), System.Drawing.Point)
        Me.Codes.MaxLength = CType(resources.GetObject("Codes.MaxLength"), Integer)
        Me.Codes.Multiline = CType(resources.GetObject("Codes.Multiline"), Boolean)
        Me.Codes.Name = "Codes"
        Me.Codes.ReadOnly = True
        Me.Codes.RightMargin = CType(resources.GetObject("Codes.RightMargin"), Integer)
        Me.Codes.RightToLeft = CType(resources.GetObject("Codes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Codes.ScrollBars = CType(resources.GetObject("Codes.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
        Me.Codes.Size = CType(resources.GetObject("Codes.Size"), System.Drawing.Size)
        Me.Codes.TabIndex = CType(resources.GetObject("Codes.TabIndex"), Integer)
        Me.Codes.Text = resources.GetString("Codes.Text")
        Me.Codes.Visible = CType(resources.GetObject("Codes.Visible"), Boolean)
        Me.Codes.WordWrap = CType(resources.GetObject("Codes.WordWrap"), Boolean)
        Me.Codes.ZoomFactor = CType(resources.GetObject("Codes.ZoomFactor"), Single)
        '
        'OK
        '
        Me.OK.AccessibleDescription = resources.GetString("OK.AccessibleDescription")
        Me.OK.AccessibleName = resources.GetString("OK.AccessibleName")
        Me.OK.Anchor = CType(resources.GetObject("OK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OK.BackgroundImage = CType(resources.GetObject("OK.BackgroundImage"), System.Drawing.Image)
        Me.OK.Dock = CType(resources.GetObject("OK.Dock"), System.Windows.Forms.DockStyle)
        Me.OK.Enabled = CType(resources.GetObject("OK.Enabled"), Boolean)
        Me.OK.FlatStyle = CType(resources.GetObject("OK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.OK.Font = CType(resources.GetObject("OK.Font"), System.Drawing.Font)
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.ImageAlign = CType(resources.GetObject("OK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.OK.ImageIndex = CType(resources.GetObject("OK.ImageIndex"), Integer)
        Me.OK.ImeMode = CType(resources.GetObject("OK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OK.Location = CType(resources.GetObject("OK.Location"), System.Drawing.Point)
        Me.OK.Name = "OK"
        Me.OK.RightToLeft = CType(resources.GetObject("OK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OK.Size = CType(resources.GetObject("OK.Size"), System.Drawing.Size)
        Me.OK.TabIndex = CType(resources.GetObject("OK.TabIndex"), Integer)
        Me.OK.Text = resources.GetString("OK.Text")
        Me.OK.TextAlign = CType(resources.GetObject("OK.TextAlign"), System.Drawing.ContentAlignment)
        Me.OK.Visible = CType(resources.GetObject("OK.Visible"), Boolean)
        '
        'Code
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Codes)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Code"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
