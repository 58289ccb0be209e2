Imports System.Math
Imports System.Convert
Imports System.Resources

Public Class Deform

    Public Project As SolvaRo.Project

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie die Initialisierungen nach dem Aufruf von InitializeComponent() hinzu.

    End Sub
    ''' <summary>
    ''' Project must be set before OK; the parameterless constructor leaves it Nothing.
    ''' </summary>
    Public Sub New(ByVal Project As SolvaRo.Project)
        Me.New()
        Me.Project = Project
    End Sub

    Private Sub BtnOk_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
            Handles BtnOk.Click
        Dim Width As Single
        Dim Angle As Single
        ' An empty field gets its default written back, so the user sees the value used.
        If Width2.Text = "" Then Width2.Text = "100"
        If Not Input_Validate.IsNumber(Width2.Text) Then
            ' Language holds the localized messages: Items(0) for a non-number, Items(1) for out
            ' of range.
            MsgBox(Language.Items(0), MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            Width = Convert.ToSingle(Width2.Text)
            If Width < 1 Or Width > 800 Then
                MsgBox(Language.Items(1), MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If Me.StepAngle.Text = "" Then Me.StepAngle.Text = "15"
        If Not Input_Validate.IsNumber(Me.StepAngle.Text) Then
            MsgBox(Language.Items(0), MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            Angle = Convert.ToSingle(Me.StepAngle.Text)
            If Angle < 1 Or Angle > 360 Then
                MsgBox(Language.Items(1), MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' Runs only after both fields pass their checks, so the project is never deformed with a
        ' rejected value.
        Project.DeformAspectRatio(Width, Angle)
        Close()
    End Sub

    Private Sub Deform_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
            Handles MyBase.Load
        ' Preselects the fifth of the nine width entries.
        Width2.SelectedIndex = 4
    End Sub

End Class
