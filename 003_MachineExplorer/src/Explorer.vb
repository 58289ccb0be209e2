Partial Public Class Explorer

    Private MachinesPath As String = AppDomain.CurrentDomain.BaseDirectory & "Machines\"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Explorer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MakeNodes(MachineTree)
        MachineTree.ExpandAll()
    End Sub

    ''' <summary>
    ''' Opens a file node as MillWriter's Edit machine does: with the program the file type is
    ''' associated with, else with Notepad. Folder nodes only expand or collapse.
    ''' </summary>
    Private Sub OpenFile(ByVal Node As TreeNode)
        If Node Is Nothing OrElse Node.Parent Is Nothing Then Exit Sub
        Dim FileName As String = MachinesPath & Node.Parent.Text & "\" & Node.Text
        Try
            Process.Start(FileName)
        Catch Ex As Exception
            Try
                ' Quoted, so that a path with spaces (or, under Mono, backslashes) stays one argument.
                Process.Start("Notepad.exe", """" & FileName & """")
            Catch Ex1 As Exception
                MsgBox(Ex1.Message, MsgBoxStyle.Exclamation, "Machine Explorer Info")
            End Try
        End Try
    End Sub

    Private Sub MachineTree_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles MachineTree.NodeMouseDoubleClick
        OpenFile(e.Node)
    End Sub

    ''' <summary>
    ''' Only file nodes can be renamed; a machine folder keeps its name.
    ''' </summary>
    Private Sub MachineTree_BeforeLabelEdit(ByVal sender As Object, ByVal e As NodeLabelEditEventArgs) Handles MachineTree.BeforeLabelEdit
        If e.Node.Parent Is Nothing Then e.CancelEdit = True
    End Sub

    ''' <summary>
    ''' e.Label is Nothing when the edit ended without a change.
    ''' </summary>
    Private Sub MachineTree_AfterLabelEdit(ByVal sender As Object, ByVal e As NodeLabelEditEventArgs) Handles MachineTree.AfterLabelEdit
        If e.Label Is Nothing OrElse e.Label = e.Node.Text Then Exit Sub
        Dim Folder As String = MachinesPath & e.Node.Parent.Text & "\"
        Try
            If Not IsValidFileName(e.Label) Then
                Throw New Exception("""" & e.Label & """ is not a valid file name: it may not be empty or contain / \ : * ? "" < >.")
            ElseIf IO.File.Exists(Folder & e.Label) Then
                Throw New Exception("A file named """ & e.Label & """ already exists.")
            End If
            IO.File.Move(Folder & e.Node.Text, Folder & e.Label)
            e.Node.Text = e.Label
            UpdateIcons(MachineTree)
        Catch Ex As Exception
            e.CancelEdit = True
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, "Machine Explorer Info")
        End Try
    End Sub

End Class
