''' <summary>
''' Holds byte codes for motion modes and the BOUNDS and ORIGIN markers, plus size and flag
''' constants. GetMode turns a code into its label text followed by a space, and any other value
''' into UNKNOWN_MODE.
''' </summary>
Public Class GlobalConst
    Public Function GetMode(ByVal Value As Byte) As String
        Select Case Value
            Case G1
                Return "G1 "
            Case G2
                Return "G2 "
            Case G3
                Return "G3 "
            ' G100 holds 0 and is labelled G0.
            Case G100
                Return "G0 "
            Case BOUNDS
                Return "BOUNDS "
            Case ORIGIN
                Return "ORIGIN "
            Case Else
                Return "UNKNOWN_MODE "
        End Select
    End Function

    Public Const INVALID As String = "INVALID"
    Public Const G100 As Byte = 0
    Public Const G1 As Byte = 1
    Public Const G2 As Byte = 2
    Public Const G3 As Byte = 3
    Public Const BOUNDS As Byte = 4
    Public Const ORIGIN As Byte = 5
    Public Const BUFF_SIZE As Integer = 65536
    Public Const NO_OF_RESERVED_TOKENS As Integer = 6
    Public Const HIGHT_SPEED As Integer = 1
    Public Const HIGHT_QUALITY As Integer = 2
    Public Const ANTIALIAS As Integer = 4

End Class
