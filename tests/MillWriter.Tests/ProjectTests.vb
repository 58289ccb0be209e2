Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class ProjectTests
    Private Shared Function Selected(ByVal P As Project) As String
        Return String.Join(",", From S As Stringa In P.Stringhe From C As Carattere In S.Car Where C.Selected Select C.GetOrigin.X)
    End Function

    <Fact>
    Public Sub SelectionFollowsMenusClicksAndRubberBand()
        UI.Run(Sub()
                   Dim P = NewProject()
                   AddString(P, Square(P, -30, 0), Square(P, -10, 0))
                   AddString(P, Square(P, 30, 0))
                   P.SelectAll()
                   Assert.Equal(3, P.SelectionCount)
                   P.UnSelectAll()
                   Assert.True(P.SelectionIsEmtpy)
                   CType(P.Stringhe(0), Stringa).Car(0).Selected = True
                   P.InvertSelection()
                   Assert.Equal("-10,30", Selected(P))

                   ClickAt(P, 30, 0)
                   Assert.Equal("30", Selected(P))
                   Assert.Equal(30, P.GetSingleSelectedItem.GetOrigin.X)
                   ClickAt(P, 0, 40)
                   Assert.True(P.SelectionIsEmtpy)
                   P.SelectAllString = True
                   ClickAt(P, -30, 0)
                   Assert.Equal("-30,-10", Selected(P))
                   Assert.Null(P.GetSingleSelectedItem)

                   ' A band from (-20, 10) to (40, -10) holds the origins of the last two items.
                   P.SelectAllString = False
                   UI.Mouse(P.Draw, "MouseDown", PixelOf(P, -20, 10))
                   UI.Mouse(P.Draw, "MouseMove", PixelOf(P, 40, -10))
                   UI.Mouse(P.Draw, "MouseUp", PixelOf(P, 40, -10))
                   Assert.Equal("-10,30", Selected(P))

                   ' Items of an inactive tool never count as selected.
                   P.ToolTable.Tol(0).Active = True
                   CType(P.Stringhe(1), Stringa).Car(0).Tool = P.ToolTable.Tol(1)
                   P.ToolTable.Tol(1).Active = False
                   P.SelectAll()
                   Assert.Equal("-30,-10", Selected(P))
                   Assert.False(P.IsOutputEmpty)
               End Sub)
    End Sub

    <Fact>
    Public Sub OverlappingItemsAreOfferedToTheOverlapWindow()
        UI.Run(Sub()
                   Dim P = NewProject()
                   Dim Found As Boolean = False
                   AddHandler P.OverlapItems, Sub(F) Found = F
                   AddString(P, Square(P, 0, 0), Square(P, 2, 2))
                   ClickAt(P, 1, 1)
                   Assert.True(Found)
                   Assert.Equal(2, P.Overlap_Items.Count)
                   ClickAt(P, -4.5F, -4.5F)
                   Assert.False(Found)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingMovesTheSelectedItemsAndUndoPutsThemBack()
        UI.Run(Sub()
                   Dim P = NewProject()
                   AddString(P, Square(P, 30, 0), Square(P, -30, 0))
                   CType(P.Stringhe(0), Stringa).Car(0).Selected = True

                   ' Copy and paste where the mouse last was; cut; delete drops the emptied string.
                   P.Copy(Nothing)
                   Assert.False(P.ClipboardIsEmpty)
                   UI.Mouse(P.Draw, "MouseMove", PixelOf(P, 0, 40))
                   P.Paste(True)
                   Assert.Equal(3, Origins(P).Count)
                   Dim Pasted = P.GetSingleSelectedItem.GetOrigin
                   Assert.Equal(0, Pasted.X, 0)
                   Assert.Equal(40, Pasted.Y, 0)
                   P.Delete(True)
                   Assert.Equal(1, P.Stringhe.Count)
                   P.State.GetLastSaved(P)
                   Assert.Equal(2, P.Stringhe.Count)
                   P.State.GetLastSaved(P)
                   Assert.Equal(1, P.Stringhe.Count)
                   P.SelectAll()
                   P.Cut(True)
                   Assert.True(P.IsEmpty)
                   P.Paste(False)
                   Assert.Equal(2, P.SelectionCount)

                   ' Rotation about a point and about each item's own origin.
                   P.Rotate(90, New PointF(10, 0))
                   Dim O = Origins(P)
                   Assert.Equal({-30.0F, -10.0F, -30.0F, -70.0F}, {O(0).X, O(0).Y, O(1).X, O(1).Y}.Select(Function(V) CSng(Math.Round(V))))
                   Dim C As Carattere = CType(P.Stringhe(0), Stringa).Car(0)
                   Dim First As Token = C.Tokens(6)
                   P.Rotate(90, Nothing)
                   Assert.Equal(O(0).X, C.GetOrigin.X, 3)
                   Assert.Equal(180, C.GetAngle, 3)

                   ' Swap flips about the item's own origin; mirror about the axis.
                   P.UnSelectAll()
                   C.Selected = True
                   Dim Before As Single = CType(C.Tokens(6), Token).X - C.GetOrigin.X
                   P.SwapX(False)
                   Assert.Equal(-Before, CType(C.Tokens(6), Token).X - C.GetOrigin.X, 3)
                   P.SwapY(True)
                   Assert.Equal(10, C.GetOrigin.Y, 3)
                   P.SwapX(True)
                   Assert.Equal(-O(0).X, C.GetOrigin.X, 3)

                   ' Shift, deform and convert to lines.
                   P.HShift = 5 : P.VShift = -2
                   Dim Start = C.GetOrigin
                   P.Shift()
                   Assert.Equal(Start.X + 5, C.GetOrigin.X, 3)
                   Assert.Equal(Start.Y - 2, C.GetOrigin.Y, 3)
                   Dim Width = C.Width
                   P.DeformAspectRatio(50, 15)
                   Assert.Equal(Width / 2, C.Width, 3)
                   Assert.Equal(Start.X + 5, C.GetOrigin.X, 3)
                   Dim Ring As New Carattere(10, 10)
                   Ring.AddToken(New Token(0, 0, 5, 0))
                   Ring.AddToken(New Token(3, 0, -5, 5))
                   Ring.AddToken(New Token(3, 0, 5, 5))
                   Ring.Tool = P.ToolTable.Tol(0)
                   Ring.UpdatePath()
                   AddString(P, Ring)
                   P.UnSelectAll()
                   Ring.Selected = True
                   P.ConvertToLines(30)
                   Assert.DoesNotContain(Ring.Tokens.Cast(Of Token), Function(T) T.RunMode = 2 OrElse T.RunMode = 3)
                   Assert.Equal(6 + 1 + 2 * 6, Ring.Tokens.Count)

                   ' Each step saved its state: undo walks back to the ring before conversion.
                   P.State.GetLastSaved(P)
                   Dim Restored As Carattere = CType(P.Stringhe(P.Stringhe.Count - 1), Stringa).Car(0)
                   Assert.Equal(2, Restored.Tokens.Cast(Of Token).Count(Function(T) T.RunMode = 3))
               End Sub)
    End Sub

    <Fact>
    Public Sub SortingOrdersTheActiveItemsAsTheOptionsSay()
        UI.Run(Sub()
                   Dim P = NewProject()
                   AddString(P, Square(P, 30, 0), Square(P, -30, 20), Square(P, 0, -20, ToolId:=1))
                   Assert.Equal({30.0F, -30.0F, 0.0F}, P.SortItems.Cast(Of Carattere).Select(Function(C) C.GetOrigin.X))
                   P.SortingEnabled = True
                   P.SortPreserveTool = False
                   Assert.Equal({-30.0F, 0.0F, 30.0F}, P.SortItems.Cast(Of Carattere).Select(Function(C) C.GetOrigin.X))
                   P.SortLeftToRight = False
                   Assert.Equal({30.0F, 0.0F, -30.0F}, P.SortItems.Cast(Of Carattere).Select(Function(C) C.GetOrigin.X))
                   P.ToolTable.Tol(1).Active = False
                   Assert.Equal(2, P.SortItems.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadPutsAProjectFileInPlaceAndRefusesBadFiles()
        UI.Run(Sub()
                   Dim Source = NewProject()
                   AddString(Source, Square(Source, 12, 7, ToolId:=1))
                   Dim Data As New Project.ProjectFile With {.Stringhe = Source.Stringhe, .ToolTable = Source.ToolTable,
                       .MachineName = "Standard", .PrimaryAxes = "X", .SecondaryAxes = "Y", .SlaveAxes = "Z"}
                   Dim Path = TempFile(".dw2")
                   Using FS As New FileStream(Path, FileMode.Create)
                       Call New BinaryFormatter().Serialize(FS, Data)
                   End Using

                   Dim P = NewProject()
                   Dim Labels As Integer = 0
                   AddHandler P.LabelChange, Sub() Labels += 1
                   Assert.True(P.Load(Path))
                   Assert.Equal("Standard", P.MachineName)
                   Assert.Equal("X", P.PrimaryAxes)
                   Assert.Equal("Y", P.SecondaryAxes)
                   Assert.True(Labels > 0)
                   Dim C As Carattere = CType(P.Stringhe(0), Stringa).Car(0)
                   Assert.Equal(New PointF(12, 7), C.GetOrigin)
                   Assert.Same(P.ToolTable.Tol(1), C.Tool)
                   Assert.Equal("T0202", C.Tool.Label)

                   Dim Damaged = TempFile(".dw2")
                   File.WriteAllBytes(Damaged, File.ReadAllBytes(Path).Take(200).ToArray)
                   Assert.False(P.Load(Damaged))
                   Assert.False(P.Load(TempFile(".dw2")))
                   Assert.Equal(2, UI.Answered.Count)
                   Assert.Equal("Standard", P.MachineName)
               End Sub)
    End Sub
End Class
