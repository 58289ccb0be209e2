' A tool window that moves and zooms the drawing of a SolvaRo.Project. Eight picture-box arrow
' buttons inside ScrollControl share one set of hover and click handlers, and each button's Tag
' (0–7) serves as both its direction and its image index. In Scroll mode a click changes the
' project's view offsets GraphicHShift/GraphicVShift; in Shift mode it sets HShift/VShift and
' calls Project.Shift. The zoom buttons multiply or divide GraphicScale by the chosen factor, and
' the ScaleFactor box sets that scale directly as a percentage. Project must be assigned before
' the form loads, because Load and SetHandles read it and subscribe to its ScaleChange event.
Imports System.ComponentModel
Public Class ScrollAndZoom
    Inherits Form

    ''' <summary>
    ''' Every handler reads this field without a null check, so it has to be set before the window
    ''' is shown; the parameterized constructor does this.
    ''' </summary>
    Public Project As SolvaRo.Project

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ScrollAndZoom_Load(ByVal sender As Object, ByVal args As System.EventArgs) Handles MyBase.Load
        ' Increments are stored as current-culture strings, and MClick parses them back with
        ' Convert.ToSingle under the same culture.
        ScrollIncrement.Items.Add(Convert.ToString(0.001))
        ScrollIncrement.Items.Add(Convert.ToString(0.01))
        ScrollIncrement.Items.Add(Convert.ToString(0.1))
        ScrollIncrement.Items.Add(Convert.ToString(1))
        ScrollIncrement.Items.Add(Convert.ToString(10))
        ScrollIncrement.Items.Add(Convert.ToString(100))
        ScrollIncrement.Items.Add(Convert.ToString(1000))
        ' The "X" prefix is only for display; the zoom handlers strip it before parsing.
        ZoomFactor.Items.Add("X" & Convert.ToString(1.1))
        ZoomFactor.Items.Add("X" & Convert.ToString(1.25))
        ZoomFactor.Items.Add("X" & Convert.ToString(1.5))
        SetHandles()
        ZoomOut.Image = ZoomImages.Images(0)
        ZoomIn.Image = ZoomImages.Images(1)
        ZoomFactor.SelectedIndex = 0
        ' ScrollImages holds the normal arrows at 0–7, their hover versions at 8–15 and the reset
        ' icon at 16.
        Reset.Image = ScrollImages.Images(16)
        ' Index 4 makes "10" the default step.
        ScrollIncrement.SelectedIndex = 4
        ScaleFactor.Text = Project.GraphicScaleToString()

    End Sub
    Private Sub SetHandles()
        For Each shape As Control In ScrollControl.Controls
            If TypeOf shape Is PictureBox Then
                Dim p As PictureBox = shape
                AddHandler p.MouseMove, AddressOf MMove
                AddHandler p.MouseLeave, AddressOf MLeave
                AddHandler p.Click, AddressOf MClick
                ' DoubleClick is also routed here so that a fast second click still moves one more
                ' step.
                AddHandler p.DoubleClick, AddressOf MClick
                p.Image = ScrollImages.Images(CType(shape.Tag, Integer))
            End If
        Next
        ' Keeps the percentage box in step when the scale changes, for example after a zoom button
        ' click.
        AddHandler Project.ScaleChange, AddressOf ScaleChange
    End Sub
    Private Sub ScaleChange(ByVal Value As Single)
        ScaleFactor.Text = Project.GraphicScaleToString()
    End Sub
    ' Handle mouse movement over scroll button.
    Private Sub MMove(ByVal sender As Object, ByVal args As System.Windows.Forms.MouseEventArgs)

        ' Late-bound access on sender. The hover image sits 8 slots after the normal one, so Tag 2
        ' shows image 10.
        sender.Image = ScrollImages.Images(CInt(sender.tag) + 8)

    End Sub
    Private Sub MLeave(ByVal sender As Object, ByVal args As System.EventArgs) Handles NE.MouseLeave
        sender.Image = ScrollImages.Images(CInt(sender.tag))
        ' Hands focus back to the main project form once the pointer leaves a button.
        Project.Form.Focus()
    End Sub
    ' Handle scroll button click
    Sub MClick(ByVal sender As Object, ByVal args As System.EventArgs)
        Dim Increment As Single = Convert.ToSingle(ScrollIncrement.Text)
        Dim HFactor As Single = 1
        Dim VFactor As Single = 1
        Dim Direction As Object
        ' In this branch both factors stay 1, so the InvertX/InvertY flags affect only Shift mode.
        If ScrollBtn.Checked Then
            ' Calculate view offset
            Select Case (sender.tag)
                Case 0
                    Project.GraphicVShift -= Increment * VFactor
                Case 1
                    Project.GraphicVShift -= Increment * VFactor
                    Project.GraphicHShift += Increment * HFactor
                Case 2
                    Project.GraphicHShift += Increment * HFactor
                Case 3
                    Project.GraphicVShift += Increment * VFactor
                    Project.GraphicHShift += Increment * HFactor
                Case 4
                    Project.GraphicVShift += Increment * VFactor
                Case 5
                    Project.GraphicVShift += Increment * VFactor
                    Project.GraphicHShift -= Increment * HFactor
                Case 6
                    Project.GraphicHShift -= Increment * HFactor
                Case 7
                    Project.GraphicVShift -= Increment * VFactor
                    Project.GraphicHShift -= Increment * HFactor
            End Select
            Project.Refresh()
        Else
            ' Inversion flips the sign. With InvertY set, Tag 0 and increment 10 give VShift =
            ' -10.
            If Project.InvertY Then VFactor = -1
            If Project.InvertX Then HFactor = -1
            ' Calculate cursor offset
            Direction = sender.tag
            ' Here VShift and HShift are assigned, not added to, so each click sets one fresh
            ' delta for Project.Shift to apply. Tag 0 makes VShift positive, while in Scroll mode
            ' Tag 0 lowers GraphicVShift.
            If Direction = 0 Then
                Project.VShift = Increment * VFactor
                Project.HShift = 0
            ElseIf Direction = 1 Then
                Project.VShift = Increment * VFactor
                Project.HShift = Increment * HFactor
            ElseIf Direction = 2 Then
                Project.VShift = 0
                Project.HShift = Increment * HFactor
            ElseIf Direction = 3 Then
                Project.VShift = -Increment * VFactor
                Project.HShift = Increment * HFactor
            ElseIf Direction = 4 Then
                Project.VShift = -Increment * VFactor
                Project.HShift = 0
            ElseIf Direction = 5 Then
                Project.VShift = -Increment * VFactor
                Project.HShift = -Increment * HFactor
            ElseIf Direction = 6 Then
                Project.VShift = 0
                Project.HShift = -Increment * HFactor
            ElseIf Direction = 7 Then
                Project.VShift = Increment * VFactor
                Project.HShift = -Increment * HFactor
            End If
            Project.Shift()
        End If
    End Sub
    ' Handle Zoom button click
    Private Sub ZoomIn_Click(ByVal sender As System.Object, _
      ByVal args As System.EventArgs) Handles ZoomIn.Click
        ' "X1.25" parses to 1.25. Zooming in from scale 1 gives 1.25, and zooming out divides it
        ' back to 1.
        Project.GraphicScale *= Convert.ToSingle(ZoomFactor.Text.Trim().Replace("X", ""))
        Project.Draw.Invalidate()
    End Sub
    Private Sub ZoomOut_Click(ByVal sender As System.Object, _
      ByVal args As System.EventArgs) Handles ZoomOut.Click
        Project.GraphicScale /= Convert.ToSingle(ZoomFactor.Text.Trim().Replace("X", ""))
        Project.Draw.Invalidate()
    End Sub
    ' Handle ScaleFactor edit
    Dim LastText As String
    Private Sub ScaleFactor_LostFocus(ByVal sender As System.Object, _
      ByVal args As System.EventArgs) Handles ScaleFactor.LostFocus
        Dim ScaleText As String = ScaleFactor.Text.Trim().Replace("%", "")
        If Input_Validate.IsNumber(ScaleText) Then
            ' Accepts 1 to 3000 inclusive. "5000" is rejected and the box reverts to LastText.
            If Convert.ToDouble(ScaleText) < 1 _
              Or Convert.ToDouble(ScaleText) > 3000 Then
                If LastText Is Nothing Then LastText = "100%"
                ScaleFactor.Text = LastText
                Exit Sub
            End If
            ' Normalizes the text, so " 250%" becomes "250%".
            LastText = ScaleText & "%"
            ScaleFactor.Text = LastText
        Else
            If LastText Is Nothing Then LastText = "100%"
            ScaleFactor.Text = LastText
        End If
    End Sub
    Private Sub ScaleFactor_KeyPress(ByVal sender As Object, _
      ByVal args As System.Windows.Forms.KeyPressEventArgs) Handles ScaleFactor.KeyPress
        ' Enter runs validation first, so any invalid text is replaced before SelectedIndexChanged
        ' converts it.
        If args.KeyChar = ControlChars.Cr Then
            ScaleFactor_LostFocus(sender, args)
            ScaleFactor_SelectedIndexChanged(sender, args)
        End If
    End Sub
    Private Sub ScaleFactor_SelectedIndexChanged(ByVal sender As System.Object, _
      ByVal args As System.EventArgs) Handles ScaleFactor.SelectedIndexChanged
        ' "250%" becomes a GraphicScale of 2.5.
        Project.GraphicScale = Convert.ToSingle(ScaleFactor.Text.Replace("%", "")) / 100
        Project.Draw.Invalidate()
    End Sub
    ' Handle scroll Reset button
    Private Sub Reset_Click(ByVal sender As System.Object, ByVal args As System.EventArgs) Handles Reset.Click
        ' Cancel leaves the offsets unchanged.
        If MsgBox(Language.Items(0), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        Project.GraphicHShift = 0
        Project.GraphicVShift = 0
        Project.Draw.Invalidate()
        Project.Form.Focus()
    End Sub
    ' Handle form destruction
    Private Sub ScrollAndZoom_Closing(ByVal sender As System.Object, ByVal args As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the close and hiding keeps this instance and its event subscriptions alive,
        ' so it can be shown again.
        args.Cancel = True
        Me.Hide()
    End Sub
    ' Handle scroll increment selection
    Private Sub ScrollIncrement_SelectedIndexChanged(ByVal sender As System.Object, ByVal args As System.EventArgs) Handles ScrollIncrement.SelectedIndexChanged
        Project.Form.Focus()
    End Sub

    Public Sub New(ByVal Project As SolvaRo.Project, Optional ByVal Top As Integer = 0, Optional ByVal Left As Integer = 0)
        Me.New()
        ' A zero argument means "not given", so the window opens 20 pixels right of and below the
        ' main form. An explicit position of 0 therefore can't be requested.
        If Top = 0 Then Top = Project.Form.Top + 20
        If Left = 0 Then Left = Project.Form.Left + 20
        Me.Top = Top
        Me.Left = Left
        ' This assignment is safe at this point because Load only runs once the form is shown.
        Me.Project = Project
    End Sub

    Private Sub ShiftBtn_Click(ByVal sender As System.Object, ByVal args As System.EventArgs) Handles ShiftBtn.Click
        ShiftBtn.Checked = True
        ScrollBtn.Checked = False
        ' Shift mode disables the scale, zoom and reset controls, which act only on the view
        ' offsets and scale.
        ScaleControl.Enabled = False
        ZoomControl.Enabled = False
        Reset.Enabled = False
        ' The group caption shows the current mode.
        ScrollControl.Text = "Shift"
    End Sub

    Private Sub ScrollBtn_Click(ByVal sender As System.Object, ByVal args As System.EventArgs) Handles ScrollBtn.Click
        ShiftBtn.Checked = False
        ScrollBtn.Checked = True
        ScaleControl.Enabled = True
        ZoomControl.Enabled = True
        Reset.Enabled = True
        ScrollControl.Text = "Scroll"
    End Sub
End Class
