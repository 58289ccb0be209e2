Partial Class InsertString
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

    Friend WithEvents LblFont As System.Windows.Forms.Label
    Friend WithEvents FontList As System.Windows.Forms.ComboBox
    Friend WithEvents LblText As System.Windows.Forms.Label
    Friend WithEvents TxtText As System.Windows.Forms.TextBox
    Friend WithEvents LblHeight As System.Windows.Forms.Label
    Friend WithEvents TxtHeight As System.Windows.Forms.TextBox
    Friend WithEvents LblTool As System.Windows.Forms.Label
    Friend WithEvents ToolsList As System.Windows.Forms.ComboBox
    Friend WithEvents BtnInsert As System.Windows.Forms.Button
    Friend WithEvents BtnScrollAndZoom As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Language As System.Windows.Forms.ListBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblFont = New System.Windows.Forms.Label
        Me.FontList = New System.Windows.Forms.ComboBox
        Me.LblText = New System.Windows.Forms.Label
        Me.TxtText = New System.Windows.Forms.TextBox
        Me.LblHeight = New System.Windows.Forms.Label
        Me.TxtHeight = New System.Windows.Forms.TextBox
        Me.LblTool = New System.Windows.Forms.Label
        Me.ToolsList = New System.Windows.Forms.ComboBox
        Me.BtnInsert = New System.Windows.Forms.Button
        Me.BtnScrollAndZoom = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.Language = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'LblFont
        '
        Me.LblFont.Location = New System.Drawing.Point(12, 15)
        Me.LblFont.Name = "LblFont"
        Me.LblFont.Size = New System.Drawing.Size(90, 16)
        Me.LblFont.Text = "Font"
        '
        'FontList
        '
        Me.FontList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FontList.Location = New System.Drawing.Point(108, 12)
        Me.FontList.Name = "FontList"
        Me.FontList.Size = New System.Drawing.Size(210, 21)
        Me.FontList.TabIndex = 0
        '
        'LblText
        '
        Me.LblText.Location = New System.Drawing.Point(12, 45)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(90, 16)
        Me.LblText.Text = "Text"
        '
        'TxtText
        '
        Me.TxtText.Location = New System.Drawing.Point(108, 42)
        Me.TxtText.Name = "TxtText"
        Me.TxtText.Size = New System.Drawing.Size(210, 20)
        Me.TxtText.TabIndex = 1
        '
        'LblHeight
        '
        Me.LblHeight.Location = New System.Drawing.Point(12, 75)
        Me.LblHeight.Name = "LblHeight"
        Me.LblHeight.Size = New System.Drawing.Size(90, 16)
        Me.LblHeight.Text = "Height"
        '
        'TxtHeight
        '
        Me.TxtHeight.Location = New System.Drawing.Point(108, 72)
        Me.TxtHeight.Name = "TxtHeight"
        Me.TxtHeight.Size = New System.Drawing.Size(80, 20)
        Me.TxtHeight.TabIndex = 2
        Me.TxtHeight.Text = "10"
        '
        'LblTool
        '
        Me.LblTool.Location = New System.Drawing.Point(12, 105)
        Me.LblTool.Name = "LblTool"
        Me.LblTool.Size = New System.Drawing.Size(90, 16)
        Me.LblTool.Text = "Tool"
        '
        'ToolsList
        '
        Me.ToolsList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolsList.Location = New System.Drawing.Point(108, 102)
        Me.ToolsList.Name = "ToolsList"
        Me.ToolsList.Size = New System.Drawing.Size(210, 21)
        Me.ToolsList.TabIndex = 3
        '
        'BtnInsert
        '
        Me.BtnInsert.Location = New System.Drawing.Point(12, 140)
        Me.BtnInsert.Name = "BtnInsert"
        Me.BtnInsert.Size = New System.Drawing.Size(90, 26)
        Me.BtnInsert.TabIndex = 4
        Me.BtnInsert.Text = "Insert"
        '
        'BtnScrollAndZoom
        '
        Me.BtnScrollAndZoom.Location = New System.Drawing.Point(110, 140)
        Me.BtnScrollAndZoom.Name = "BtnScrollAndZoom"
        Me.BtnScrollAndZoom.Size = New System.Drawing.Size(110, 26)
        Me.BtnScrollAndZoom.TabIndex = 5
        Me.BtnScrollAndZoom.Text = "Scroll and zoom"
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(228, 140)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(90, 26)
        Me.BtnClose.TabIndex = 6
        Me.BtnClose.Text = "Close"
        '
        'Language
        '
        Me.Language.Items.AddRange(New Object() {"Please choose a font and a tool.", "The height must be a number greater than 0 and not over 1000.", "The font has no character for: ", "Unable to read the font "})
        Me.Language.Location = New System.Drawing.Point(0, 0)
        Me.Language.Name = "Language"
        Me.Language.Size = New System.Drawing.Size(10, 10)
        Me.Language.Visible = False
        '
        'InsertString
        '
        Me.AcceptButton = Me.BtnInsert
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(330, 178)
        Me.Controls.Add(Me.LblFont)
        Me.Controls.Add(Me.FontList)
        Me.Controls.Add(Me.LblText)
        Me.Controls.Add(Me.TxtText)
        Me.Controls.Add(Me.LblHeight)
        Me.Controls.Add(Me.TxtHeight)
        Me.Controls.Add(Me.LblTool)
        Me.Controls.Add(Me.ToolsList)
        Me.Controls.Add(Me.BtnInsert)
        Me.Controls.Add(Me.BtnScrollAndZoom)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.Language)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(100, 100)
        Me.MaximizeBox = False
        Me.Name = "InsertString"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Insert text"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
