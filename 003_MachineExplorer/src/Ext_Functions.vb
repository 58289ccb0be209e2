' Builds a two-level tree in a TreeView from the Machines folder beside the application: each
' subfolder becomes a root node and its files become that node's children. The file named after
' its folder is listed first. MakeNodes clears and refills the tree, then calls UpdateIcons to set
' image indexes by extension. IsValidFileName checks a name on its own.
Imports System
Imports System.IO
Imports Microsoft.VisualBasic

Module Ext_Functions

    '--Add Nodes
    Public Function MakeNodes(ByVal T As TreeView) As Boolean
        Dim dirComponentFolder As DirectoryInfo
        Dim fileComponentFile As FileInfo
        Dim dirComponentSubFolder As DirectoryInfo
        Dim strRootDir As String
        Dim dirRootDirectory As DirectoryInfo
        Dim i As Integer

        Try

            strRootDir = AppDomain.CurrentDomain.BaseDirectory & "Machines"
            dirRootDirectory = New DirectoryInfo(strRootDir)
            ' i is the index of the last added root node, so i + 1 addresses the node just added;
            ' it stays -1 when there are no subfolders, which makes the function return False.
            i = -1
            T.Nodes.Clear()

            '--Scan the Rootdirectory
            For Each dirComponentFolder In dirRootDirectory.GetDirectories()
                '--Add current folder to the treeview root
                T.Nodes.Add(dirComponentFolder.Name)

                dirComponentSubFolder = New DirectoryInfo(strRootDir & "\" & dirComponentFolder.Name.Trim())
                ' For folder Alpha holding Alpha.vb, that file becomes the first child; the
                ' case-insensitive check below skips it so it is not added twice.
                If System.IO.File.Exists(strRootDir & "\" & dirComponentFolder.Name.Trim() & "\" & dirComponentFolder.Name.Trim() & ".vb") = True Then
                    T.Nodes(i + 1).Nodes.Add(dirComponentFolder.Name.Trim() & ".vb")
                End If
                For Each fileComponentFile In dirComponentSubFolder.GetFiles()
                    If fileComponentFile.Name.ToUpper <> dirComponentFolder.Name.ToUpper & ".VB" Then
                        T.Nodes(i + 1).Nodes.Add(fileComponentFile.Name)
                    End If
                Next
                i = i + 1
            Next

            '--Update Icons
            UpdateIcons(T)

            If i = -1 Then Return False
            Return True

        Catch Ex As Exception
            ' Any error, such as a missing Machines folder, is shown to the user and reported as
            ' False.
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, "Machine Explorer Info")
            Return False
        End Try
    End Function

    '--Updates the icons of files in treeview
    Public Function UpdateIcons(ByVal T As TreeView)
        Dim k As Integer
        Dim sExt As String

        For Each TN As TreeNode In T.Nodes
            For Each TS As TreeNode In TN.Nodes
                k = 0
                '--Defaults icon for file with no extension
                k = InStrRev(TS.Text, ".")
                ' k is the 1-based position of the last dot, or 0 if there is none. For setup.ini,
                ' k is 6 and Mid gives ".INI", which selects icon 2.
                If k > 0 Then
                    sExt = Mid(TS.Text, k).ToUpper
                    Select Case sExt
                        Case Is = ".INI"
                            TS.SelectedImageIndex = 2
                            TS.ImageIndex = 2
                        Case Is = ".VB"
                            TS.SelectedImageIndex = 1
                            TS.ImageIndex = 1
                        Case Else
                            TS.SelectedImageIndex = 3
                            TS.ImageIndex = 3
                    End Select
                Else
                    TS.SelectedImageIndex = 3
                    TS.ImageIndex = 3
                End If
            Next
        Next
    End Function

    Public Function IsValidFileName(ByVal sFilename As String) As Boolean
        ' Empty and whitespace-only names are rejected.
        If sFilename.Trim = "" Then Return False
        ' Rejects names containing any of / \ : * ? " < >.
        If sFilename Like "*[/\\:*?""<>]*" Then
            Return False
        End If
        Return True
    End Function

End Module
