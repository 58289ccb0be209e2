''' <summary>
''' Keeps the axis-label triples a machine accepts and looks a requested triple up among them,
''' beside two IComparer types for sorting. The lookup compares Primary, Secondary and Slave without
''' regard to case. When nothing matches, it shows every accepted triple in a message box and
''' returns -1. SimpleComparer orders objects by a property named at run time through reflection.
''' ComplexComparer orders Carattere items by origin position, optionally keeping items of different
''' tools grouped by tool ID.
''' </summary>
Public Class ValidCombination
    Public Primary As String
    Public Secondary As String
    Public Slave As String
    Public Overloads Overrides Function ToString() As String
        ' One triple per line, ending in CR LF, so IndexOf can stack them in its message.
        Return "Primary Axis: (" & Primary & ") Secondary Axis: (" & Secondary & ") Slave Axis: (" & Slave & ")" & Chr(13) & Chr(10)
    End Function

    Public Sub New(ByVal Primary As String, ByVal Secondary As String, ByVal Slave As String)
        Me.Primary = Primary
        Me.Secondary = Secondary
        Me.Slave = Slave
    End Sub
End Class

Public Class ValidLabels
    Public Items As New ArrayList

    ''' <summary>
    ''' Duplicates are kept, and IndexOf returns the first match.
    ''' </summary>
    Public Overloads Function Add(ByVal ValidCombination As ValidCombination)
        Items.Add(ValidCombination)
    End Function

    ''' <summary>
    ''' A match on all three labels returns its index at once. The message box appears only when no
    ''' entry matches; for an empty list it shows the heading alone.
    ''' </summary>
    Public Overloads Function IndexOf(ByVal ValidCombination As ValidCombination) As Integer
        Dim Idx As Integer
        Dim T As ValidCombination
        Dim ErrorString As String = ""

        For Idx = 0 To Items.Count - 1
            T = CType(Items(Idx), ValidCombination)
            If T.Primary.ToUpper = ValidCombination.Primary.ToUpper And _
               T.Secondary.ToUpper = ValidCombination.Secondary.ToUpper And _
                T.Slave.ToUpper = ValidCombination.Slave.ToUpper Then
                Return Idx
            Else
                ErrorString &= T.ToString
            End If
        Next

        MsgBox("Labels not defined or not in the correct order; Valid combinations for this machine are:" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ErrorString, MsgBoxStyle.Exclamation)
        Return -1
    End Function

    Public Sub New()
        Items.Clear()
    End Sub

End Class

Public Class SimpleComparer
    Implements System.Collections.IComparer
    Private _propertyToSort As String
    Private _sortOrder As System.Windows.Forms.SortOrder

    Public Sub New(ByVal propertyToSort As String)
        Me.New(propertyToSort, System.Windows.Forms.SortOrder.Ascending)
    End Sub

    Public Sub New(ByVal propertyToSort As String, ByVal sortOrder As System.Windows.Forms.SortOrder)
        _propertyToSort = propertyToSort
        _sortOrder = sortOrder
    End Sub

    ''' <summary>
    ''' Reads y's value through x's PropertyInfo, so y must be of a type that has that property.
    ''' Values are compared late bound with = and &gt;, so they must support those operators.
    ''' SortOrder None makes every pair equal; Ascending returns 1 when x is greater, and Descending
    ''' flips it.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
          Implements System.Collections.IComparer.Compare
        Dim PropertyInfo As System.Reflection.PropertyInfo = _
            x.GetType().GetProperty(Me.PropertyToSort)

        If Me.SortOrder = Windows.Forms.SortOrder.None _
              OrElse PropertyInfo.GetValue(x, Nothing) = _
                     PropertyInfo.GetValue(y, Nothing) Then
            Return 0
        Else
            If PropertyInfo.GetValue(x, Nothing) > _
                     PropertyInfo.GetValue(y, Nothing) Then
                If Me.SortOrder = Windows.Forms.SortOrder.Ascending Then
                    Return 1
                Else
                    Return -1
                End If
            Else
                If Me.SortOrder = Windows.Forms.SortOrder.Ascending Then
                    Return -1
                Else
                    Return 1
                End If
            End If
        End If
    End Function

    Public Property SortOrder() As System.Windows.Forms.SortOrder
        Get
            Return _sortOrder
        End Get
        Set(ByVal Value As System.Windows.Forms.SortOrder)
            _sortOrder = Value
        End Set
    End Property

    Public Property PropertyToSort() As String
        Get
            Return _propertyToSort
        End Get
        Set(ByVal Value As String)
            _propertyToSort = Value
        End Set
    End Property

End Class

Public Class ComplexComparer
    Implements System.Collections.IComparer

    Dim InvertX As Boolean
    Dim InvertY As Boolean
    Dim PreserveToolOrder As Boolean
    Dim NaturalIdSort As Boolean

    ''' <summary>
    ''' Nothing sorts after every item. Without PreserveToolOrder only position counts. With it,
    ''' items whose tool IDs and labels both differ are ordered by ID, lower first when
    ''' NaturalIdSort is True: IDs 2 and 1 return 1, placing the ID 2 item second. A same ID or same
    ''' label falls back to position.
    ''' </summary>
    Public Function Compare(ByVal Item1 As Object, ByVal Item2 As Object) As Integer _
          Implements System.Collections.IComparer.Compare
        Dim C1, C2 As Carattere

        If Item1 Is Nothing And Item2 Is Nothing Then Return 0
        If Item1 Is Nothing Then Return 1
        If Item2 Is Nothing Then Return -1

        C1 = CType(Item1, Carattere)
        C2 = CType(Item2, Carattere)
        If Not (PreserveToolOrder) Then Return Check(C1, C2)

        Select Case C1.Tool.ID
            Case Is = C2.Tool.ID
                Return Check(C1, C2)
            Case Is > C2.Tool.ID
                If C1.Tool.Label = C2.Tool.Label Then
                    Return Check(C1, C2)
                Else
                    If NaturalIdSort = True Then
                        Return 1
                    Else
                        Return -1
                    End If
                End If
            Case Is < C2.Tool.ID
                If C1.Tool.Label = C2.Tool.Label Then
                    Return Check(C1, C2)
                Else
                    If NaturalIdSort = True Then
                        Return -1
                    Else
                        Return 1
                    End If
                End If
        End Select

    End Function

    ''' <summary>
    ''' Origins whose X values differ by less than 0.0001 count as one column, ordered by larger Y
    ''' first unless InvertY is set. Otherwise smaller X comes first unless InvertX is set. Origins
    ''' within 0.0001 on both axes return 0.
    ''' </summary>
    Private Function Check(ByVal C1 As Carattere, ByVal C2 As Carattere) As Integer

        If (Math.Abs(C1.GetOrigin.X - C2.GetOrigin.X) < 0.0001) Then
            If (Math.Abs(C1.GetOrigin.Y - C2.GetOrigin.Y) < 0.0001) Then
                Return 0
            End If
            If (C1.GetOrigin.Y > C2.GetOrigin.Y) Then
                If Not InvertY Then
                    Return -1
                Else
                    Return 1
                End If
            Else
                If Not InvertY Then
                    Return 1
                Else
                    Return -1
                End If
            End If
        End If

        If (C1.GetOrigin.X > C2.GetOrigin.X) Then
            If Not InvertX Then
                Return 1
            Else
                Return -1
            End If
        Else
            If Not InvertX Then
                Return -1
            Else
                Return 1
            End If
        End If
    End Function

    ''' <summary>
    ''' InvertY comes before InvertX in the parameter list. With the defaults, setting only
    ''' PreserveToolOrder groups items by ascending tool ID.
    ''' </summary>
    Sub New(Optional ByVal InvertY As Boolean = False, Optional ByVal InvertX As Boolean = False, Optional ByVal PreserveToolOrder As Boolean = False, Optional ByVal NaturalIdSort As Boolean = True)
        Me.InvertY = InvertY
        Me.InvertX = InvertX
        Me.PreserveToolOrder = PreserveToolOrder
        Me.NaturalIdSort = NaturalIdSort
    End Sub

End Class
