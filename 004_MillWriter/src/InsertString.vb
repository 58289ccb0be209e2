Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Insert > Text: the typed text, each character looked up by its code in a font of Fonts\, goes into
''' the drawing through Copy and Paste. The main form is disabled while this window is shown; closing
''' only hides the window, which MainForm keeps for the next time, and enables the main form again.
''' </summary>
Public Class InsertString

    ''' <summary>
    ''' Must be set before the window is shown; the parameterless constructor leaves it Nothing.
    ''' </summary>
    Public Project As SolvaRo.Project
    ''' <summary>
    ''' The main form's Scroll and zoom window, reached from here since the main form is disabled: in
    ''' its cursor mode it moves the text just inserted, which stays selected.
    ''' </summary>
    Public ScrollAndZoom As ScrollAndZoom
    ''' <summary>
    ''' The type recorded on each inserted string; the characters are laid out in a row whatever it is.
    ''' </summary>
    Public TypeOfString As SolvaRo.StringType

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal Project As SolvaRo.Project, ByVal TypeOfString As SolvaRo.StringType)
        Me.New()
        Me.Project = Project
        Me.TypeOfString = TypeOfString
    End Sub

    Private Sub InsertString_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Every Fonts\<name>.bin is a font; the first one is preselected.
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory & "Fonts\"
        If Directory.Exists(Folder) Then
            For Each FontFile As String In Directory.GetFiles(Folder, "*.bin")
                FontList.Items.Add(Path.GetFileNameWithoutExtension(FontFile))
            Next
        End If
        If FontList.Items.Count > 0 Then FontList.SelectedIndex = 0
    End Sub

    Private Sub InsertString_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        ' The tool table and the axes may have changed (a project opened, the tools edited) since the
        ' window was last shown, so both are read again; the chosen tool stays if it is still active.
        Dim Chosen As Object = ToolsList.SelectedItem
        ToolsList.Items.Clear()
        For Each T As SolvaRo.Tool In Project.ToolTable.Tol
            If T.Active Then ToolsList.Items.Add(T)
        Next
        ToolsList.SelectedItem = Chosen
        If ToolsList.SelectedIndex < 0 AndAlso ToolsList.Items.Count > 0 Then ToolsList.SelectedIndex = 0
    End Sub

    Private Sub InsertString_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' Cancelling keeps this instance for the next Insert > Text.
        e.Cancel = True
        Me.Hide()
        Project.Form.Enabled = True
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnScrollAndZoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnScrollAndZoom.Click
        ScrollAndZoom.Show()
    End Sub

    ''' <summary>
    ''' Language holds the messages: 0 no font or tool, 1 a bad height, 2 characters the font lacks,
    ''' 3 an unreadable font. The text goes where Paste puts it, at the last mouse point over the
    ''' drawing.
    ''' </summary>
    Private Sub BtnInsert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnInsert.Click
        If FontList.SelectedIndex < 0 Or ToolsList.SelectedIndex < 0 Then
            MsgBox(Language.Items(0), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A non-number leaves Size 0, refused like any height out of range.
        Dim Size As Single
        If Input_Validate.IsNumber(TxtHeight.Text) Then Size = Convert.ToSingle(TxtHeight.Text)
        If Size <= 0 Or Size > 1000 Then
            MsgBox(Language.Items(1), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim Glyphs As SolvaRo.Stringa
        Try
            Glyphs = New SolvaRo.Stringa(AppDomain.CurrentDomain.BaseDirectory & "Fonts\" & FontList.Text & ".bin")
        Catch ex As Exception
            MsgBox(Language.Items(3) & FontList.Text & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        Dim Tool As SolvaRo.Tool = ToolsList.SelectedItem
        Dim Str As New SolvaRo.Stringa(SolvaRo.StringType.HORIZONTAL_GCODE)
        Dim Missing As String = ""
        For Each Ch As Char In TxtText.Text
            Dim I As Integer = Glyphs.IndexOfKeyCode(AscW(Ch))
            ' A font of capitals only still writes lower-case text.
            If I < 0 Then I = Glyphs.IndexOfKeyCode(AscW(Char.ToUpper(Ch)))
            If I < 0 Then
                Missing &= Ch
            Else
                Str.AddCar(Glyphs.Car(I), Size, Tool)
            End If
        Next

        If Str.Car.Count > 0 Then
            Str.TypeOfString = TypeOfString
            ' Mirrored like every item of an inverted drawing, so the text reads right on screen; Paste
            ' updates the paths.
            For Each C As SolvaRo.Carattere In Str.Car
                If Project.InvertX Then C.MirrorX()
                If Project.InvertY Then C.MirrorY()
            Next
            Project.Copy(Str)
            Project.Paste(True)
        End If
        If Missing <> "" Then MsgBox(Language.Items(2) & Missing, MsgBoxStyle.Exclamation)
    End Sub

End Class
