' Shows the project's overlapping Carattere items as a checked list, each box mirroring the item's
' Selected flag, and writes a row's check state back to its item. Populate needs Project set
' first; closing only hides the form so it can be reused.
Option Explicit On
Option Strict On

Imports System.ComponentModel

Public Class Overlap

    Public Project As SolvaRo.Project

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal Project As SolvaRo.Project)
        Me.New()
        Me.Project = Project
    End Sub

    ''' <summary>
    ''' Cancelling the close keeps this instance alive for later Populate calls.
    ''' </summary>
    Private Sub Overlap_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub

    Public Sub Populate(ByVal Found As Boolean)

        If Not Found Then
            Me.Hide()
            Return
        End If

        OverlapItems.Items.Clear()

        Dim j As Int32
        Dim Car As SolvaRo.Carattere
        ' Items of other types are skipped, so list indexes can differ from Overlap_Items indexes.
        For j = 0 To Project.Overlap_Items.Count - 1
            If TypeOf Project.Overlap_Items.Item(j) Is SolvaRo.Carattere Then
                Car = CType(Project.Overlap_Items.Item(j), SolvaRo.Carattere)
                OverlapItems.Items.Add(Car)
                OverlapItems.SetItemChecked(OverlapItems.Items.Count - 1, Car.Selected)
            End If
        Next

        Me.Show()

    End Sub

    ''' <summary>
    ''' Copies the selected row's check state into its item's Selected flag, then calls
    ''' Project.Refresh.
    ''' </summary>
    Private Sub OverlapItems_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OverlapItems.SelectedValueChanged
        If TypeOf OverlapItems.SelectedItem Is SolvaRo.Carattere Then
            Dim Car As SolvaRo.Carattere = CType(OverlapItems.SelectedItem, SolvaRo.Carattere)
            Car.Selected = OverlapItems.GetItemChecked(OverlapItems.SelectedIndex)
            Project.Refresh()
        End If
    End Sub

End Class
