Imports System.Windows.Forms
Imports System.Text.RegularExpressions

Module Ext_Functions
    Public Function GetFolderList() As String
        Dim obj As IO.DirectoryInfo
        Dim sPath As String
        Dim sList As String

        Try
            sPath = AppDomain.CurrentDomain.BaseDirectory & "Machines"
            With New IO.DirectoryInfo(sPath)
                For Each obj In .GetDirectories()
                    ' Each name ends with CRLF; with no subfolders sList is never assigned and
                    ' Nothing is returned.
                    sList = sList & obj.Name & vbCrLf
                Next
            End With
            Return sList
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    Public Function FillMachineList(ByRef MachineList As ComboBox) As Boolean
        Dim obj As IO.DirectoryInfo
        Dim sPath As String
        Dim sScript As String
        Dim iCount As Integer

        Try
            MachineList.Items.Clear()
            sPath = AppDomain.CurrentDomain.BaseDirectory & "Machines"
            With New IO.DirectoryInfo(sPath)
                iCount = 0
                For Each obj In .GetDirectories()
                    ' A folder counts as a machine only if it holds a file named after itself, as
                    ' in Machines\Port12\Port12.vb.
                    sScript = sPath & "\" & obj.Name & "\" & obj.Name & ".vb"
                    If IO.File.Exists(sScript) Then
                        MachineList.Items.Add(obj.Name)
                        iCount = iCount + 1
                    End If
                Next

                ' False when no machine was found, leaving the list empty.
                If iCount <= 0 Then
                    Return False
                End If
            End With
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''   Function Name:      CopyDirectory()
    ''   Function Purpose:   Copy Machines
    ''   Changed:            4/25/07
    Public Function CopyDirectory(ByVal Src As String, ByVal Dest As String, ByVal Language As ListBox) As Boolean
        Dim Obj As String
        '' Make sure directories exist

        If Not IO.Directory.Exists(Src) Then
            ' Error texts come from fixed positions 7 to 9 of the Language list.
            Throw New IO.DirectoryNotFoundException(Language.Items(7))
        End If

        If Src = Dest Then
            Throw New Exception(Language.Items(8))
        End If

        ' The destination must not exist yet, so the copy never merges into an existing folder.
        If IO.Directory.Exists(Dest) Then
            Throw New Exception(Language.Items(9))
        End If

        If Dest.Substring(Dest.Length - 1, 1) <> IO.Path.DirectorySeparatorChar Then
            Dest &= IO.Path.DirectorySeparatorChar
        End If

        If Not IO.Directory.Exists(Dest) Then
            IO.Directory.CreateDirectory(Dest)
        End If


        For Each Obj In IO.Directory.GetFileSystemEntries(Src)
            ''If Directory then Recurse copy
            If IO.Directory.Exists(Obj) Then
                ' Subfolder targets are new, since their parent was just created.
                CopyDirectory(Obj, Dest & IO.Path.GetFileName(Obj), Language)
                '' Else, copy file
            Else
                IO.File.Copy(Obj, Dest & IO.Path.GetFileName(Obj), True)
            End If
        Next

        Return True
    End Function


    ' General purpose function to determine whether a string is a
    ' valid Windows file name
    ' Return true if the passed string is valid, false
    ' if it contains characters that cannot be used
    ' in a Windows file name

    Public Function IsValidFileName(ByVal sFilename As String) As Boolean

        ' Reject empty filename
        If sFilename.Trim = "" Then
            Return False
        End If

        ' Check for illegal characters
        If sFilename Like "*[/\\:*?""<>|" & ChrW(1) & "-" & ChrW(31) & "]*" Then
            Return False
        End If

        Return True

    End Function

    '---------------------------------------------------------------------------
    '       Procedure:      SuggestFileName
    '       Purpose:        Suggest a machine/port name based on an existing
    '                       name.  Ex: If "Port12" is passed, returns "Copy of
    '                       Port12."
    '       Parameters:
    '           FileToClone (String): Name on which to base the suggested name.
    '           CopyName (String): Suggested string to mean "copy".
    '           Conjunction (String): Suggested conjunction ("of" or "from").
    '           DefaultName (String): Name to suggest if something goes wrong.
    '       Returns: str (String): Suggested machine/port name based on an
    '                              existing name.
    '       Dependencies: GetFolderList
    '---------------------------------------------------------------------------
    Public Function _
      SuggestFileName( _
        ByVal FileToClone As String, _
        Optional ByVal CopyName As String = "Copy", _
        Optional ByVal Conjunction As String = "of", _
        Optional ByVal DefaultName As String = "New Name") _
      As String

        Dim m As Match
        Dim rx As Regex
        Dim ms As MatchCollection
        Dim cnt As Integer
        Dim ntemp As Integer
        Dim nOpen As Integer
        Dim nClose As Integer

        Dim sList As String
        Dim sPrefix As String
        Dim sSuffix As String
        Dim sMiddle As String
        Dim sCapture As String

        Try

            ' If the source file does not exist, return the file name as is.
            If IO.Directory.Exists(AppDomain.CurrentDomain.BaseDirectory & "Machines\" & FileToClone) = False Then
                ' With no folder of that name under Machines, the name is returned unchanged.
                Return (FileToClone)
            End If

            sList = GetFolderList()

            '   Regular Expression for pattern:
            ' ("Copy")(of)(<FileName>)
            sPrefix = "(" & CopyName & "){0,1}"
            ' Each part is optional, so a match can be a plain "Port12" or "Copy (3) of Port12";
            ' only parts with parentheses give a number below.
            sMiddle = "([ ]){0,}([(]){0,1}[0123456789]{0,}([)]){0,1}([ ]){0,}(" & Conjunction & "){0,1}"
            sSuffix = "([ ]){0,}(" & Regex.Escape(FileToClone) & "){1}"

            rx = New Regex(sPrefix & sMiddle & sSuffix)
            ' sList holds one folder name per line, so matches are found across the whole list in
            ' one pass.
            ms = rx.Matches(sList)

            ntemp = 0
            cnt = 0

            For Each m In ms
                ' Only the part before the name is read, so parentheses in the name itself count
                ' for nothing.
                sCapture = Left(m.Value, m.Length - FileToClone.Length)
                nOpen = InStr(sCapture, "(")
                nClose = InStr(sCapture, ")")

                ' A match without parentheses has both positions at 0 and is skipped; otherwise
                ' the digits between them are read, e.g. "Copy (12) of X" has "(" at 6 and ")" at
                ' 9, giving Mid from 7 for 2 characters, "12".
                If nClose > nOpen Then
                    ntemp = Convert.ToInt32(Mid$(sCapture, nOpen + 1, nClose - nOpen - 1))
                    If ntemp > cnt Then
                        cnt = ntemp
                    End If
                End If
            Next
            ' The suggestion is one above the highest number found, e.g. folders "Copy (2) of
            ' Port12" and "Copy (5) of Port12" give "Copy (6) of Port12"; with no numbered copy it
            ' is "Copy (1) of Port12".
            cnt = cnt + 1


            Return (CopyName & " (" & cnt.ToString.Trim & ")" & " " & Conjunction & " " & FileToClone)

        Catch myEx As Exception
            MsgBox(myEx.Message)
            Return (DefaultName)
        End Try

    End Function
    
End Module
