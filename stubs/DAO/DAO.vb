' Stand-in for the DAO interop library (the Microsoft Access database engine), which cannot be had
' here. It holds only the members that MillWriter's Module1.Decode uses; opening a database says that
' no database engine is present.
Namespace DAO
    Public Interface DBEngine
        Function OpenDatabase(ByVal Name As String) As Database
    End Interface

    Public Class DBEngineClass
        Implements DBEngine

        Public Function OpenDatabase(ByVal Name As String) As Database Implements DBEngine.OpenDatabase
            Throw New NotSupportedException("No database engine is present: " & Name & " cannot be opened.")
        End Function
    End Class

    Public Interface Database
        Function OpenRecordset(ByVal Name As String) As Recordset
        Sub Close()
    End Interface

    Public Interface Recordset
        Property Index As String
        ReadOnly Property Fields As Fields
        Sub Move(ByVal Rows As Integer)
        Sub MoveFirst()
        Sub Close()
    End Interface

    Public Interface Fields
        Default ReadOnly Property Item(ByVal Index As Object) As Field
    End Interface

    Public Interface Field
        Property Value As Object
    End Interface
End Namespace
