Imports System.IO

''' <summary>
''' A settings file in INI text form: [Section] lines followed by Key=Value lines. A missing file,
''' section or key reads as the default; a write rewrites the file and keeps every other entry.
''' </summary>
Public Class IniFile
    Private FileName As String

    Public Sub New(ByVal FileName As String)
        Me.FileName = FileName
    End Sub

    Private Function ReadLines() As ArrayList
        If Not File.Exists(FileName) Then Return New ArrayList
        Return New ArrayList(File.ReadAllLines(FileName))
    End Function

    ''' <summary>
    ''' Index of the line holding the key within the section, or -1; SectionEnd is the index after
    ''' the section's last line, or -1 when the section is missing.
    ''' </summary>
    Private Function Find(ByVal Lines As ArrayList, ByVal Section As String, ByVal Key As String, ByRef SectionEnd As Integer) As Integer
        Dim InSection As Boolean = False
        Dim Found As Integer = -1
        SectionEnd = -1
        For I As Integer = 0 To Lines.Count - 1
            Dim L As String = CStr(Lines(I)).Trim
            If L.StartsWith("[") AndAlso L.EndsWith("]") Then
                InSection = String.Equals(L.Substring(1, L.Length - 2).Trim, Section, StringComparison.OrdinalIgnoreCase)
                If InSection Then SectionEnd = I + 1
            ElseIf InSection Then
                If L <> "" Then SectionEnd = I + 1
                Dim Eq As Integer = L.IndexOf("="c)
                If Eq > 0 AndAlso Found < 0 AndAlso String.Equals(L.Substring(0, Eq).Trim, Key, StringComparison.OrdinalIgnoreCase) Then Found = I
            End If
        Next
        Return Found
    End Function

    Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
        Dim Lines As ArrayList = ReadLines()
        Dim Index As Integer = Find(Lines, Section, Key, 0)
        If Index < 0 Then Return DefaultValue
        ' Trailing spaces are kept: the mode codes ("G1 ") end in one.
        Dim L As String = CStr(Lines(Index)).TrimStart
        Return L.Substring(L.IndexOf("="c) + 1).TrimStart
    End Function

    Public Function GetBoolean(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Boolean) As Boolean
        Dim Value As String = GetString(Section, Key, "").ToLowerInvariant
        Select Case Value
            Case "true"
                Return True
            Case "false"
                Return False
            Case Else
                Return DefaultValue
        End Select
    End Function

    Public Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Lines As ArrayList = ReadLines()
        Dim SectionEnd As Integer
        Dim Index As Integer = Find(Lines, Section, Key, SectionEnd)
        Dim Entry As String = Key & "=" & Value
        If Index >= 0 Then
            Lines(Index) = Entry
        ElseIf SectionEnd >= 0 Then
            Lines.Insert(SectionEnd, Entry)
        Else
            If Lines.Count > 0 AndAlso CStr(Lines(Lines.Count - 1)).Trim <> "" Then Lines.Add("")
            Lines.Add("[" & Section & "]")
            Lines.Add(Entry)
        End If
        File.WriteAllLines(FileName, CType(Lines.ToArray(GetType(String)), String()))
    End Sub

    Public Sub WriteBoolean(ByVal Section As String, ByVal Key As String, ByVal Value As Boolean)
        WriteString(Section, Key, Value.ToString)
    End Sub
End Class
