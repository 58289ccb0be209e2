Partial Class Overlap
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OverlapItems As System.Windows.Forms.CheckedListBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Overlap))
        Me.OverlapItems = New System.Windows.Forms.CheckedListBox
        Me.SuspendLayout()
        '
        'OverlapItems
        '
        Me.OverlapItems.AccessibleDescription = resources.GetString("OverlapItems.AccessibleDescription")
        Me.OverlapItems.AccessibleName = resources.GetString("OverlapItems.AccessibleName")
        Me.OverlapItems.Anchor = CType(resources.GetObject("OverlapItems.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.OverlapItems.BackgroundImage = CType(resources.GetObject("OverlapItems.BackgroundImage"), System.Drawing.Image)
        Me.OverlapItems.CheckOnClick = True
        Me.OverlapItems.ColumnWidth = CType(resources.GetObject("OverlapItems.ColumnWidth"), Integer)
        Me.OverlapItems.Dock = CType(resources.GetObject("OverlapItems.Dock"), System.Windows.Forms.DockStyle)
        Me.OverlapItems.Enabled = CType(resources.GetObject("OverlapItems.Enabled"), Boolean)
        Me.OverlapItems.Font = CType(resources.GetObject("OverlapItems.Font"), System.Drawing.Font)
        Me.OverlapItems.HorizontalExtent = CType(resources.GetObject("OverlapItems.HorizontalExtent"), Integer)
        Me.OverlapItems.HorizontalScrollbar = CType(resources.GetObject("OverlapItems.HorizontalScrollbar"), Boolean)
        Me.OverlapItems.ImeMode = CType(resources.GetObject("OverlapItems.ImeMode"), System.Windows.Forms.ImeMode)
        Me.OverlapItems.IntegralHeight = CType(resources.GetObject("OverlapItems.IntegralHeight"), Boolean)
        Me.OverlapItems.Location = CType(resources.GetObject("OverlapItems.Location"), System.Drawing.Point)
        Me.OverlapItems.Name = "OverlapItems"
        Me.OverlapItems.RightToLeft = CType(resources.GetObject("OverlapItems.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.OverlapItems.ScrollAlwaysVisible = CType(resources.GetObject("OverlapItems.ScrollAlwaysVisible"), Boolean)
        Me.OverlapItems.Size = CType(resources.GetObject("OverlapItems.Size"), System.Drawing.Size)
        Me.OverlapItems.TabIndex = CType(resources.GetObject("OverlapItems.TabIndex"), Integer)
        Me.OverlapItems.Visible = CType(resources.GetObject("OverlapItems.Visible"), Boolean)
        '
        'Overlap
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.OverlapItems)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Overlap"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
