''' <summary>
''' Keeps a bounded undo history of project snapshots. Save stores a cloned copy of the project's
''' strings plus its InvertX/InvertY flags. GetLastSaved pops the newest snapshot, mirrors its
''' characters where the flags differ from the current project, rebinds their tools and installs
''' them in the project.
''' </summary>
Public Class StateObj

    Public Lista As ArrayList
    Public InvertX, InvertY As Boolean
End Class
Public Class State

    'Strutture dati per la memorizzazione degli stati del progetto

    Private List As ArrayList
    Private MyCapacity As Integer

    Public ReadOnly Property IsEmpty() As Boolean
        Get
            If List.Count = 0 Then Return True
            Return False
        End Get
    End Property

    Public ReadOnly Property Capacity() As Integer
        Get
            Return MyCapacity
        End Get
    End Property

    Public Sub New(ByVal Capacity As Integer)
        MyCapacity = Capacity
        List = New ArrayList(MyCapacity)
    End Sub

    Public Function Save(ByVal Project As Project)
        ' Dropping the oldest entry keeps the count at Capacity: with Capacity 3 and three
        ' snapshots held, a fourth Save removes the first.
        If List.Count = Capacity Then List.RemoveAt(0)

        Dim State As New StateObj
        State.Lista = Project.CloneObject
        State.InvertX = Project.InvertX
        State.InvertY = Project.InvertY

        'FlushBuffer
        For Each Stringa As Stringa In State.Lista
            For Each c As Carattere In Stringa.Car
                c.FlushGraphicBuffer()
            Next
        Next
        List.Add(State)
    End Function

    Public Function GetLastSaved(ByVal Project As Project) As ArrayList
        'Se la lista è vuota non faccio nulla
        If List.Count = 0 Then Return Project.Stringhe

        Dim PreviousState As New StateObj
        PreviousState.InvertX = List(List.Count - 1).InvertX
        PreviousState.InvertY = List(List.Count - 1).InvertY


        PreviousState.Lista = List(List.Count - 1).Lista.Clone
        List.RemoveAt(List.Count - 1)

        'Invertire i comandi se diversi
        For Each Stringa As Stringa In PreviousState.Lista
            For Each c As Carattere In Stringa.Car
                ' Xor is true only when the flags differ, so a snapshot saved unmirrored is
                ' flipped once to match a now-mirrored project.
                If Project.InvertX Xor PreviousState.InvertX Then c.MirrorX()
                If Project.InvertY Xor PreviousState.InvertY Then c.MirrorY()
                ' Each character is pointed at the project's current Tool with the same ID.
                c.Tool = CType(Project.ToolTable.Tol(c.Tool.ID), Tool)
                c.UpdatePath()
            Next
        Next
        Project.Stringhe = PreviousState.Lista
        Project.Refresh()
        Return PreviousState.Lista
    End Function

    Public Function Clear()
        List.Clear()
    End Function
End Class
