' A dialog that places the selected characters of a project's strings evenly or by their widths
' around a circle with a given radius, centre and start angle. Clicking Apply checks the inputs,
' collects the selected characters in string order, saves the project state, then moves and turns
' each character so it lies along the circle. The Project field must be set through the second
' constructor before the form loads, because Load subscribes to its label-change event.
Imports SolvaRo

Public Class MainForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        SetUICulture()
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Used to bind the dialog to a project; Apply and the Load/Closed handlers all read this
    ''' Project.
    ''' </summary>
    Sub New(ByVal Project As Project)
        Me.New()
        Me.Project = Project
    End Sub

    ''' <summary>
    ''' Walks the tree depth first, adding each control's children before the control itself.
    ''' </summary>
    Sub GetAllControls(ByVal Form As Object, ByRef Controls As ArrayList)
        For Each Control As Windows.Forms.Control In Form.controls
            If Control.Controls.Count > 0 Then
                GetAllControls(Control, Controls)
            End If
            Controls.Add(Control)
        Next
    End Sub

    Function IsNumber(ByVal StrNumber As String) As Boolean
        Dim Number As Double
        Try
            Number = Convert.ToDouble(StrNumber)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub BtnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnApply.Click
        Dim Controls As New ArrayList

        'Gets all controls in form
        GetAllControls(Me, Controls)

        ' Every TextBox must parse, including ExtraSpace even when it is disabled.
        For Each Control As Windows.Forms.Control In Controls
            If TypeOf Control Is TextBox Then
                If Not IsNumber(Control.Text) Then
                    MsgBox(Language.Items(0), MsgBoxStyle.Exclamation, "Warning")
                    Exit Sub
                End If
            End If
        Next

        Dim Ray, OX, OY, StartAngle, ExtraSpacePerCent As Single, Cw As Boolean

        Ray = Convert.ToSingle(Me.Ray.Text)
        OX = Convert.ToSingle(Me.OX.Text)
        OY = Convert.ToSingle(Me.OY.Text)
        ' Degrees become radians, e.g. 90 gives π/2.
        StartAngle = Convert.ToSingle(Me.StartAngle.Text) * (Math.PI / 180)
        Cw = Me.Cw.Checked

        ExtraSpacePerCent = Convert.ToSingle(Me.ExtraSpace.Text)
        ' The percentage only counts in custom spacing; otherwise widths are used as they are.
        If SpacingCustom.Checked = False Then
            ExtraSpacePerCent = 0
        End If


        ' A zero radius would make the width-based Delta divide by zero.
        If Ray <= 0 Then
            MsgBox(Language.Items(1), MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If

        ' Collection order is the placement order: strings in project order, then characters
        ' within each string.
        Dim Caratteri As New Collection
        For Each Str As Stringa In Project.Stringhe
            For Each Car As Carattere In Str.Car
                If Car.Selected Then
                    Caratteri.Add(Car)
                End If
            Next
        Next

        If Caratteri.Count <= 0 Then
            MsgBox(Language.Items(2), MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If

        ' The state is saved before any character is moved.
        Project.State.Save(Project)
        Project.Draw.Cursor = Cursors.WaitCursor
        Project.SetStatus("Applying macro..")

        Dim AngleIncrement, NextPrevWidth, PrevWidth, SpacedWidth, TangentOffset As Single, StepSign As Single, Delta As Single
        ' Used only by fixed spacing, e.g. 4 characters give π/2 each.
        AngleIncrement = Math.PI * 2 / Caratteri.Count
        PrevWidth = 0
        SpacedWidth = 0
        NextPrevWidth = 0

        Dim First As Boolean = True
        ' StepSign sets the direction of travel for the chosen winding after axis inversion, e.g.
        ' clockwise with no inversion steps by -1. TangentOffset turns each character 90 degrees
        ' off its radius so it lies along the circle.
        If Cw Then
            If Project.InvertX Xor Project.InvertY Then
                StepSign = 1
            Else
                StepSign = -1
            End If
            If Project.InvertY Then
                TangentOffset = 90
            Else
                TangentOffset = -90
            End If
        Else
            If (Not Project.InvertX) Xor Project.InvertY Then
                StepSign = 1
            Else
                StepSign = -1
            End If
            If Project.InvertY Then
                TangentOffset = -90
            Else
                TangentOffset = 90
            End If
        End If

        For Each Car As Carattere In Caratteri
            PrevWidth = NextPrevWidth
            ' E.g. width 10 with 20 percent extra gives 12.
            SpacedWidth = Car.Width + Car.Width * ExtraSpacePerCent / 100
            If SpacingFix.Checked Then
                Delta = AngleIncrement
            Else
                ' Half the previous width plus half the current, divided by the radius, gives the
                ' angle between centres: 12 and 12 on radius 50 give 0.24 rad.
                Delta = (PrevWidth + SpacedWidth) / (2 * Ray)
            End If

            ' The first character sits exactly at the start angle.
            If Not First Then
                StartAngle = StartAngle + Delta * StepSign
            End If
            Dim Rotate As Single = Convert.ToSingle(StartAngle * (180 / Math.PI)) + TangentOffset
            Dim NewX, NewY As Single
            NewX = Convert.ToSingle(Ray * Math.Cos(StartAngle) + OX)
            NewY = Convert.ToSingle(Ray * Math.Sin(StartAngle) + OY)
            Car.SetOrigin(New PointF(NewX, NewY))
            ' Undoing the current angle first makes the next rotation absolute instead of adding
            ' to whatever angle the character had.
            Car.Rotate(-Car.GetAngle)
            Car.Rotate(Rotate)
            Car.UpdatePath()
            ' The current spaced width becomes PrevWidth for the next character; PrevWidth is 0
            ' for the first character.
            NextPrevWidth = SpacedWidth
            First = False
        Next

        Project.SetStatus("Macro complete.")
        Project.Refresh()
        Project.Draw.Cursor = Cursors.Cross
        Project.Form.Focus()
    End Sub

    Sub SetUICulture()
        ' If the stored name is not a valid culture, a warning is shown and the thread culture is
        ' left as it was.
        Dim Culture As String = GetSetting(Windows.Forms.Application.ProductName, "Settings", "Language")
        Try
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(Culture)
        Catch ex As Exception
            MsgBox("Culture " & Culture & " isn't supported", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Project As Project

    Private Sub UpdateLabels()
        ' OY takes the primary axis name and OX the secondary one.
        Me.LblOY.Text = Project.PrimaryAxes.Trim
        Me.LblOX.Text = Project.SecondaryAxes.Trim
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Paired with the RemoveHandler in Closed so the project stops calling a closed form.
        AddHandler Project.LabelChange, AddressOf UpdateLabels
    End Sub

    Private Sub MainForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        RemoveHandler Project.LabelChange, AddressOf UpdateLabels
    End Sub

    Private Sub SpacingStd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpacingStd.CheckedChanged
        ' ExtraSpace is only editable while custom spacing is chosen.
        If SpacingStd.Checked Then
            ExtraSpace.Enabled = False
        End If
    End Sub

    Private Sub SpacingCustom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpacingCustom.CheckedChanged
        If SpacingCustom.Checked Then
            ExtraSpace.Enabled = True
        End If
    End Sub

    Private Sub SpacingFix_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpacingFix.CheckedChanged
        If SpacingFix.Checked Then
            ExtraSpace.Enabled = False
        End If
    End Sub
End Class
