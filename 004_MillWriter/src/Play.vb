''' <summary>
''' A dialog that shows and edits a project's sort settings and lets the user step through the
''' sorted items one at a time. On load it copies the project's sort flags into the option controls.
''' After that, every control change raises ChangeConfig, which runs Rebuild. Rebuild writes the
''' flags back to the project, fetches the sorted list again and highlights its first item. The Up
''' and Down buttons move the highlight by one position, and deactivating the form clears every
''' highlight.
''' </summary>
Public Class Play
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' MyClass.New runs InitializeComponent first, so the controls exist before the project is
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal Project As Solvaro.Project)
        MyClass.New()
        Me.Project = Project
    End Sub

    ''' <summary>
    ''' Load and Rebuild dereference this field, so it must be set before the form is shown; the
    ''' parameterless constructor leaves it Nothing.
    ''' </summary>
    Public Project As solvaro.project


#Region "Methods"

    ''' <summary>
    ''' Items holds the list returned by Project.SortItems, and Current is the zero-based index of
    ''' the highlighted entry in it.
    ''' </summary>
    Dim Items As ArrayList
    Dim Current As Integer = 0

    Private Sub Play_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Project
            .UnSelectAll()
            Me.LeftToRight.Checked = .SortLeftToRight
            Me.RightToL.Checked = Not .SortLeftToRight
            Me.UpToDown.Checked = .SortUptoDown
            Me.DownToUp.Checked = Not .SortUptoDown
            Me.PreserveToolOrder.Checked = .SortPreserveTool
            ' The low-to-high and high-to-low choices only matter when tool order is preserved, so
            ' they are enabled only then.
            Me.LowToHigh.Enabled = .SortPreserveTool
            Me.HighToLow.Enabled = .SortPreserveTool
            Me.LowToHigh.Checked = .SortLowIdToHighId
            Me.HighToLow.Checked = Not .SortLowIdToHighId
            Me.InsertionOrderSorting.Checked = .SortingEnabled
        End With
        If Me.InsertionOrderSorting.Checked = True Then
            Me.MainPanel.Enabled = True
            Project.SortingEnabled = True
        Else
            Me.MainPanel.Enabled = False
            Project.SortingEnabled = False
        End If
        ' Setting Checked above already fires the CheckedChanged handlers, but ChangeConfig has no
        ' subscriber yet, so no rebuild runs mid-load; one explicit Rebuild follows.
        AddHandler Me.ChangeConfig, AddressOf Rebuild
        Me.Rebuild()
    End Sub

    Private Sub Rebuild()
        With Project
            .SortLeftToRight = Me.LeftToRight.Checked
            .SortUptoDown = Me.UpToDown.Checked
            .SortPreserveTool = Me.PreserveToolOrder.Checked
            .SortLowIdToHighId = Me.LowToHigh.Checked
            .SortingEnabled = Me.InsertionOrderSorting.Checked
        End With
        If Not Items Is Nothing Then
            Items.Clear()
        End If
        ' Current is reset to 0 because a new list may have a different length.
        Items = Project.SortItems
        Current = 0
        HiLight()
    End Sub

    Private Sub HiLight()
        If Items Is Nothing Then
            Exit Sub
        End If
        If Items.Count = 0 Then
            Exit Sub
        End If
        ' An out-of-range step is undone and the method exits without redrawing. For example, with
        ' 3 items, Up moves Current from 2 to 3, this resets it to 2, and item 2 stays
        ' highlighted.
        If Current > (Items.Count - 1) Then
            Current = Current - 1
            Exit Sub
        End If
        If Current < 0 Then
            Current = Current + 1
            Exit Sub
        End If
        ' Every border is cleared first so that exactly one item is highlighted.
        For Each Item As solvaro.Carattere In Items
            Item.HighLightBorders = False
        Next
        Dim Chr As solvaro.carattere = Items(Current)
        Chr.HighLightBorders = True
        Project.Refresh()
    End Sub

#End Region
    Private Sub PreserveToolOrder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreserveToolOrder.CheckedChanged
        Me.LowToHigh.Enabled = Me.PreserveToolOrder.Checked
        Me.HighToLow.Enabled = Me.PreserveToolOrder.Checked
        RaiseEvent ChangeConfig()
    End Sub

    Public Event ChangeConfig()

    ''' <summary>
    ''' Up moves forward in the sort order; HiLight keeps the index within range.
    ''' </summary>
    Private Sub Up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Up.Click
        Current = Current + 1
        HiLight()
    End Sub

    Private Sub Down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Down.Click
        Current = Current - 1
        HiLight()
    End Sub

    Private Sub LeftToRight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftToRight.CheckedChanged
        RaiseEvent ChangeConfig()
    End Sub

    Private Sub RightToLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightToL.CheckedChanged
        RaiseEvent ChangeConfig()
    End Sub

    Private Sub UpToDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpToDown.CheckedChanged
        RaiseEvent ChangeConfig()
    End Sub

    Private Sub DownToUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownToUp.CheckedChanged
        RaiseEvent ChangeConfig()
    End Sub

    Private Sub LowToHigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowToHigh.CheckedChanged
        RaiseEvent ChangeConfig()
    End Sub

    Private Sub HighToLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighToLow.CheckedChanged
        RaiseEvent ChangeConfig()
    End Sub

    ''' <summary>
    ''' Highlights are cleared when focus leaves the form, so none stays drawn on the project.
    ''' </summary>
    Private Sub Play_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        For Each Item As solvaro.Carattere In Items
            Item.HighLightBorders = False
        Next
        Project.Refresh()
    End Sub

    ''' <summary>
    ''' MainPanel holds the detailed sort options, which are usable only while insertion-order
    ''' sorting is on.
    ''' </summary>
    Private Sub EnableSorting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertionOrderSorting.CheckedChanged
        If Me.InsertionOrderSorting.Checked = True Then
            Me.MainPanel.Enabled = True
            Project.SortingEnabled = True
        Else
            Me.MainPanel.Enabled = False
            Project.SortingEnabled = False
        End If
        RaiseEvent ChangeConfig()
    End Sub
End Class
