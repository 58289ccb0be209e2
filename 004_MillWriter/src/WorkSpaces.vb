''' <summary>
''' Insert > Workspaces: lists the project's workspaces (circles and rectangles that the drawing paints
''' under the items), adds and removes them.
''' </summary>
Public Class WorkSpaces

    Public Project As SolvaRo.Project

    Public Sub New(ByVal Project As SolvaRo.Project)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Project = Project
    End Sub

    Private Sub WorkSpaces_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LblOriginSecondary.Text = Project.SecondaryAxes
        LblOriginPrimary.Text = Project.PrimaryAxes
        Populate()
    End Sub

    Private Sub Populate()
        WorkSetList.Items.Clear()
        For Each W As SolvaRo.WorkSet In Project.WorkSets
            WorkSetList.Items.Add(W)
        Next
    End Sub

    ''' <summary>
    ''' A circle is given by its radius alone. Language holds the two captions: 2 radius, 3 width.
    ''' </summary>
    Private Sub RadCircle_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadCircle.CheckedChanged
        If RadCircle.Checked Then LblWidth.Text = Language.Items(2) Else LblWidth.Text = Language.Items(3)
        TxtHeight.Enabled = Not RadCircle.Checked
    End Sub

    ''' <summary>
    ''' Language holds the messages: 0 a field that is no number, 1 a size not greater than 0.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAdd.Click
        For Each Field As TextBox In New TextBox() {TxtWidth, TxtHeight, TxtOriginSecondary, TxtOriginPrimary}
            If Field.Enabled AndAlso Not Input_Validate.IsNumber(Field.Text) Then
                MsgBox(Language.Items(0), MsgBoxStyle.Exclamation)
                Field.Focus()
                Exit Sub
            End If
        Next
        If Convert.ToSingle(TxtWidth.Text) <= 0 Or (TxtHeight.Enabled AndAlso Convert.ToSingle(TxtHeight.Text) <= 0) Then
            MsgBox(Language.Items(1), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim W As SolvaRo.WorkSet
        If RadCircle.Checked Then
            W = New SolvaRo.WorkSet(Convert.ToSingle(TxtWidth.Text))
        Else
            W = New SolvaRo.WorkSet(Convert.ToSingle(TxtWidth.Text), Convert.ToSingle(TxtHeight.Text))
        End If
        W.Name = TxtName.Text.Trim
        W.SetOrigin(New PointF(Convert.ToSingle(TxtOriginSecondary.Text), Convert.ToSingle(TxtOriginPrimary.Text)))
        Project.WorkSets.Add(W)
        Populate()
        Project.Refresh()
    End Sub

    Private Sub BtnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRemove.Click
        If WorkSetList.SelectedIndex < 0 Then Exit Sub
        Project.WorkSets.Remove(WorkSetList.SelectedItem)
        Populate()
        Project.Refresh()
    End Sub

End Class
