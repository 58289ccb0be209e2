''' <summary>
''' The positioning token: a rapid move to the point.
''' </summary>
Public Enum eTypeToken As Byte
    Point = GlobalConst.G100
End Enum

''' <summary>
''' One move: RunMode holds a GlobalConst code, Y and X the target point, R the arc radius and Z an
''' optional depth that is NaN when absent; serialization is done by hand through ISerializable.
''' </summary>
<Serializable()> Public Class Token
    Implements System.Runtime.Serialization.ISerializable

    ''' <summary>
    ''' G0 maps to GlobalConst.G100, the same code as eTypeToken.Point, so a rapid move is stored as
    ''' G100 and never as a G0 value.
    ''' </summary>
    Public Enum Type As Byte
        G0 = GlobalConst.G100
        G1 = GlobalConst.G1
        G2 = GlobalConst.G2
        G3 = GlobalConst.G3
    End Enum

    Public RunMode As Byte
    Public Y, X, Z, R As Single


    Public Overridable Sub GetObjectData(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext) Implements System.Runtime.Serialization.ISerializable.GetObjectData

        If Info Is Nothing Then Throw New ArgumentNullException("info")
        Info.AddValue("RunMode", RunMode)
        Info.AddValue("Y", Y)
        Info.AddValue("X", X)
        Info.AddValue("R", R)
        Info.AddValue("Z", Z)
    End Sub

    ''' <summary>
    ''' GetObjectData writes five named entries, and this constructor reads them back by name.
    ''' </summary>
    Protected Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        If Info Is Nothing Then Throw New ArgumentNullException("info")
        RunMode = Info.GetByte("RunMode")
        Y = Info.GetSingle("Y")
        X = Info.GetSingle("X")
        R = Info.GetSingle("R")
        ' Data saved without a Z entry has fewer members, so Z loads as NaN instead of failing on
        ' the missing name.
        If Info.MemberCount = 5 Then
            Z = Info.GetSingle("Z")
        Else
            Z = Single.NaN
        End If
    End Sub
    Public Overrides Function ToString() As String
        Return New GlobalConst().GetMode(RunMode)
    End Function

    ''' <summary>
    ''' After Reset, RunMode is 0 and Z is NaN, the same state the parameterless constructor leaves.
    ''' </summary>
    Public Sub Reset()
        RunMode = 0 ' 0 end of Token Carattere
        Y = 0
        X = 0
        Z = Single.NaN
        R = 0
    End Sub

    ''' <summary>
    ''' Exchanges the two arc codes G2 and G3, and leaves every other mode unchanged.
    ''' </summary>
    Public Sub SwapMode()
        Select Case RunMode
            Case GlobalConst.G2
                RunMode = GlobalConst.G3
            Case GlobalConst.G3
                RunMode = GlobalConst.G2
        End Select
    End Sub

    ''' <summary>
    ''' Y comes before X in the parameter list, and Z falls back to NaN when omitted.
    ''' </summary>
    Public Sub SetT(ByVal RunMode As Byte, ByVal Y As Single, ByVal X As Single, ByVal R As Single, Optional ByVal Z As Single = Single.NaN)
        Me.RunMode = RunMode
        Me.Y = Y
        Me.X = X
        Me.Z = Z
        Me.R = R
    End Sub

    Public Sub New()
        Me.Reset()
    End Sub

    Public Sub New(ByVal RunMode As Byte, ByVal Y As Single, ByVal X As Single, ByVal R As Single, Optional ByVal Z As Single = Single.NaN)
        ' Reset runs first, then SetT overwrites every field.
        Me.New()
        Me.SetT(RunMode, Y, X, R, Z)
    End Sub

    ''' <summary>
    ''' Only the arc codes add R to the text, and an unset Z prints as NaN.
    ''' </summary>
    Public Function GetText() As String
        Dim Text As String
        Select Case Me.RunMode
            Case GlobalConst.G100, GlobalConst.G1
                Text = Me.ToString & " Y:" & Me.Y.ToString & " X:" & Me.X.ToString & " Z:" & Me.Z.ToString
            Case GlobalConst.G2, GlobalConst.G3
                Text = Me.ToString & " Y:" & Me.Y.ToString & " X:" & Me.X.ToString & " Z:" & Me.Z.ToString & " R:" & Me.R.ToString
            Case Else
                Text = Me.ToString & " Y:" & Me.Y.ToString & " X:" & Me.X.ToString & " Z:" & Me.Z.ToString
        End Select
        Return Text
    End Function
End Class
