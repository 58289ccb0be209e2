Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' The drawing being edited: its strings, tool table and axes, the view painted on Draw and the
''' selection made there with the mouse. Drawing units are millimetres; token X is the secondary
''' axis (horizontal), token Y the primary (vertical).
''' </summary>
Public Class Project

    ''' <summary>
    ''' Contents of a project file (*.dw2): one instance written with BinaryFormatter. Fields left
    ''' Nothing keep the project's current value on Load.
    ''' </summary>
    <Serializable()> Public Class ProjectFile
        Public Stringhe As ArrayList
        Public ToolTable As Tools
        Public MachineName As String
        Public PrimaryAxes As String
        Public SecondaryAxes As String
        Public SlaveAxes As String
        Public InvertX As Boolean
        Public InvertY As Boolean
        Public WorkSets As ArrayList
    End Class

    Public Event LabelChange()
    Public Event ScaleChange(ByVal Value As Single)
    Public Event OverlapItems(ByVal Found As Boolean)
    Public Event SelChange()
    Public Event Status(ByVal Text As String)

    Public MachineName As String = ""
    Public SelectAllString As Boolean
    ''' <summary>
    ''' GlobalConst.HIGHT_SPEED, HIGHT_QUALITY or ANTIALIAS.
    ''' </summary>
    Public GraphicQuality As Integer
    Public ShowRapid As Boolean = False
    Public ShowBorders As Boolean = True
    Public AlphaBlending As Integer = 255
    Public ShowModes As Boolean = False
    Public ShowHideTool As Boolean = True

    ''' <summary>
    ''' Offsets applied to the selection by Shift, in drawing units.
    ''' </summary>
    Public HShift As Single = 0
    Public VShift As Single = 0

    Public SortingEnabled As Boolean = False
    Public SortLeftToRight As Boolean = True
    Public SortUptoDown As Boolean = True
    Public SortPreserveTool As Boolean = True
    Public SortLowIdToHighId As Boolean = True

    Private MyForm As Form
    Private WithEvents MyDraw As PictureBox
    Private MyState As State
    Private MyStringhe As New ArrayList
    Private MyToolTable As New Tools
    ''' <summary>
    ''' The workspaces (WorkSet) painted under the items; Load replaces the list.
    ''' </summary>
    Public WorkSets As New ArrayList
    Private ClipboardItems As New ArrayList
    Private MyOverlapItems As New ArrayList

    Private MyPrimaryAxes As String = "Y"
    Private MySecondaryAxes As String = "X"
    Private MySlaveAxes As String = "Z"
    Private MyInvertX As Boolean = False
    Private MyInvertY As Boolean = False

    Private MyGraphicScale As Single = 1
    Private MyGraphicHShift As Single = 0
    Private MyGraphicVShift As Single = 0
    Private PixelsPerMm As Single

    Private LastMousePoint As PointF
    Private LeftDown As Boolean = False
    Private Dragging As Boolean = False
    Private DownPoint As Point
    Private BandRect As Rectangle

#Region " Construction and parts "

    Public Sub New(ByVal Form As Form, ByVal Draw As PictureBox, ByVal State As State, ByVal SelectAllString As Boolean, ByVal GraphicQuality As Integer)
        MyForm = Form
        MyState = State
        Me.SelectAllString = SelectAllString
        Me.GraphicQuality = GraphicQuality
        PixelsPerMm = CSng(1 / ScreenScale.MmPerPixel)
        MyDraw = Draw
        MyDraw.BackColor = Color.Black
        MyDraw.Cursor = Cursors.Cross
        MyDraw.Invalidate()
    End Sub

    Public ReadOnly Property Form As Form
        Get
            Return MyForm
        End Get
    End Property

    Public ReadOnly Property Draw As PictureBox
        Get
            Return MyDraw
        End Get
    End Property

    Public ReadOnly Property State As State
        Get
            Return MyState
        End Get
    End Property

    ''' <summary>
    ''' ArrayList of Stringa. Replacing it (State.GetLastSaved) counts as a selection change.
    ''' </summary>
    Public Property Stringhe As ArrayList
        Get
            Return MyStringhe
        End Get
        Set(ByVal value As ArrayList)
            MyStringhe = value
            MyOverlapItems.Clear()
            RaiseEvent SelChange()
            RaiseEvent OverlapItems(False)
        End Set
    End Property

    Public ReadOnly Property ToolTable As Tools
        Get
            Return MyToolTable
        End Get
    End Property

    Public Property PrimaryAxes As String
        Get
            Return MyPrimaryAxes
        End Get
        Set(ByVal value As String)
            MyPrimaryAxes = value
            RaiseEvent LabelChange()
        End Set
    End Property

    Public Property SecondaryAxes As String
        Get
            Return MySecondaryAxes
        End Get
        Set(ByVal value As String)
            MySecondaryAxes = value
            RaiseEvent LabelChange()
        End Set
    End Property

    Public Property SlaveAxes As String
        Get
            Return MySlaveAxes
        End Get
        Set(ByVal value As String)
            MySlaveAxes = value
            RaiseEvent LabelChange()
        End Set
    End Property

    ''' <summary>
    ''' The view flips with the flag and every item is mirrored, so the drawing looks the same while
    ''' its machine coordinates change sign.
    ''' </summary>
    Public Property InvertX As Boolean
        Get
            Return MyInvertX
        End Get
        Set(ByVal value As Boolean)
            If value = MyInvertX Then Exit Property
            MyInvertX = value
            MirrorAll(True)
        End Set
    End Property

    Public Property InvertY As Boolean
        Get
            Return MyInvertY
        End Get
        Set(ByVal value As Boolean)
            If value = MyInvertY Then Exit Property
            MyInvertY = value
            MirrorAll(False)
        End Set
    End Property

    ''' <summary>
    ''' Mirrors every item about the primary axis (AboutX) or the secondary one, and the clipboard
    ''' too, so that a later Paste reads like the items already there.
    ''' </summary>
    Private Sub MirrorAll(ByVal AboutX As Boolean)
        Dim Items As ArrayList = AllItems()
        Items.AddRange(ItemsOf(ClipboardItems))
        For Each C As Carattere In Items
            If AboutX Then
                C.MirrorX()
            Else
                C.MirrorY()
            End If
            C.UpdatePath()
        Next
        RaiseEvent LabelChange()
        MyDraw.Invalidate()
    End Sub

    Public Sub SetStatus(ByVal Text As String)
        RaiseEvent Status(Text)
    End Sub

#End Region

#Region " View "

    ''' <summary>
    ''' 1 shows drawing units at true size on screen.
    ''' </summary>
    Public Property GraphicScale As Single
        Get
            Return MyGraphicScale
        End Get
        Set(ByVal value As Single)
            If value = MyGraphicScale Then Exit Property
            MyGraphicScale = value
            RaiseEvent ScaleChange(value)
            MyDraw.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Moves the drawing right on screen, in drawing units.
    ''' </summary>
    Public Property GraphicHShift As Single
        Get
            Return MyGraphicHShift
        End Get
        Set(ByVal value As Single)
            MyGraphicHShift = value
            MyDraw.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Moves the drawing down on screen, in drawing units.
    ''' </summary>
    Public Property GraphicVShift As Single
        Get
            Return MyGraphicVShift
        End Get
        Set(ByVal value As Single)
            MyGraphicVShift = value
            MyDraw.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' "125%" for 1.25, in the current culture, as ScrollAndZoom parses it back.
    ''' </summary>
    Public Function GraphicScaleToString() As String
        Return (MyGraphicScale * 100).ToString("0.##") & "%"
    End Function

    Public Sub Refresh()
        MyDraw.Refresh()
    End Sub

    ''' <summary>
    ''' Drawing units to client pixels: scale and translation only, the origin at the centre of
    ''' Draw shifted by GraphicHShift and GraphicVShift, primary axis up unless InvertY, secondary
    ''' axis right unless InvertX.
    ''' </summary>
    Private Function ViewMatrix() As Matrix
        Dim S As Single = MyGraphicScale * PixelsPerMm
        Dim SX As Single = S
        Dim SY As Single = -S
        If MyInvertX Then SX = -S
        If MyInvertY Then SY = S
        Return New Matrix(SX, 0, 0, SY, _
                          MyDraw.ClientSize.Width / 2.0F + MyGraphicHShift * S, _
                          MyDraw.ClientSize.Height / 2.0F + MyGraphicVShift * S)
    End Function

    ''' <summary>
    ''' A Graphics on Draw carrying the paint transform, for Carattere's hit tests.
    ''' </summary>
    Private Function ViewGraphics() As Graphics
        Dim G As Graphics = MyDraw.CreateGraphics()
        G.Transform = ViewMatrix()
        Return G
    End Function

    Private Function ToDrawing(ByVal P As Point) As PointF
        Dim M As Matrix = ViewMatrix()
        Dim Points() As PointF = {New PointF(P.X, P.Y)}
        M.Invert()
        M.TransformPoints(Points)
        Return Points(0)
    End Function

    Private Sub MyDraw_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles MyDraw.Paint
        Dim G As Graphics = e.Graphics
        Dim Alpha As Integer = Math.Max(0, Math.Min(255, AlphaBlending))
        Dim M As Matrix = ViewMatrix()
        Dim S As Single = MyGraphicScale * PixelsPerMm

        G.Clear(Color.Black)
        If (GraphicQuality And GlobalConst.ANTIALIAS) <> 0 Then
            G.SmoothingMode = SmoothingMode.AntiAlias
        ElseIf (GraphicQuality And GlobalConst.HIGHT_QUALITY) <> 0 Then
            G.SmoothingMode = SmoothingMode.HighQuality
        Else
            G.SmoothingMode = SmoothingMode.HighSpeed
        End If
        G.Transform = M

        ' The axes reach past every edge of the visible area, wherever the view is shifted.
        Dim HalfWidth As Single = Math.Max(Math.Abs(M.OffsetX), Math.Abs(MyDraw.ClientSize.Width - M.OffsetX)) / S + 1
        Dim HalfHeight As Single = Math.Max(Math.Abs(M.OffsetY), Math.Abs(MyDraw.ClientSize.Height - M.OffsetY)) / S + 1
        Dim Axis As New CartesianAxis(New PointF(2 * HalfWidth, 2 * HalfHeight))
        Axis.Paint(sender, e)

        For Each W As WorkSet In WorkSets
            W.Paint(sender, e)
        Next

        Dim PenWidth As Single = 1 / G.DpiX
        Dim PenBounds As New Pen(Color.FromArgb(Alpha, 110, 110, 110), PenWidth)
        Dim PenRapid As New Pen(Color.FromArgb(Alpha, 255, 255, 0), PenWidth)
        Dim PenPath As New Pen(Color.FromArgb(Alpha, 0, 255, 0), PenWidth)
        Try
            For Each Str As Stringa In MyStringhe
                Str.Draw(G, PenBounds, PenRapid, PenPath, PenPath, PenPath, ShowRapid, ShowBorders, False, Alpha, ShowModes, ShowHideTool)
            Next
        Finally
            PenBounds.Dispose()
            PenRapid.Dispose()
            PenPath.Dispose()
        End Try

        If Dragging Then
            G.ResetTransform()
            G.SmoothingMode = SmoothingMode.None
            Dim PenBand As New Pen(Color.White)
            Try
                PenBand.DashStyle = DashStyle.Dash
                G.DrawRectangle(PenBand, BandRect)
            Finally
                PenBand.Dispose()
            End Try
        End If
    End Sub

    Private Sub MyDraw_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyDraw.Resize
        MyDraw.Invalidate()
    End Sub

#End Region

#Region " Selection "

    ''' <summary>
    ''' The Carattere found under the pointer by the last click when there was more than one.
    ''' </summary>
    Public ReadOnly Property Overlap_Items As ArrayList
        Get
            Return MyOverlapItems
        End Get
    End Property

    Public ReadOnly Property SelectionCount As Integer
        Get
            Return SelectedItems().Count
        End Get
    End Property

    Public ReadOnly Property SelectionIsEmtpy As Boolean
        Get
            Return SelectionCount = 0
        End Get
    End Property

    Public ReadOnly Property IsEmpty As Boolean
        Get
            Return AllItems().Count = 0
        End Get
    End Property

    Public ReadOnly Property IsOutputEmpty As Boolean
        Get
            For Each C As Carattere In AllItems()
                If IsActive(C) Then Return False
            Next
            Return True
        End Get
    End Property

    Public Function GetSingleSelectedItem() As Carattere
        Dim Items As ArrayList = SelectedItems()
        If Items.Count = 1 Then Return CType(Items(0), Carattere)
        Return Nothing
    End Function

    Public Sub SelectAll()
        For Each C As Carattere In AllItems()
            C.Selected = True
        Next
        RaiseEvent SelChange()
        Refresh()
    End Sub

    Public Sub UnSelectAll()
        ClearSelection()
        RaiseEvent SelChange()
        Refresh()
    End Sub

    Public Sub InvertSelection()
        For Each C As Carattere In AllItems()
            C.Selected = Not C.Selected
        Next
        RaiseEvent SelChange()
        Refresh()
    End Sub

    Private Function AllItems() As ArrayList
        Return ItemsOf(MyStringhe)
    End Function

    ''' <summary>
    ''' The Carattere of every Stringa in Strings.
    ''' </summary>
    Private Shared Function ItemsOf(ByVal Strings As ArrayList) As ArrayList
        Dim Items As New ArrayList
        For Each Str As Stringa In Strings
            Items.AddRange(Str.Car)
        Next
        Return Items
    End Function

    ''' <summary>
    ''' Carattere.Selected is always False for an inactive tool.
    ''' </summary>
    Private Function SelectedItems() As ArrayList
        Dim Items As New ArrayList
        For Each C As Carattere In AllItems()
            If C.Selected Then Items.Add(C)
        Next
        Return Items
    End Function

    Private Shared Function IsActive(ByVal C As Carattere) As Boolean
        Return C.Tool IsNot Nothing AndAlso C.Tool.Active
    End Function

    Private Sub ClearSelection()
        For Each C As Carattere In AllItems()
            C.Selected = False
        Next
    End Sub

    Private Sub MyDraw_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyDraw.MouseDown
        ' A right click keeps this point, so Paste from the context menu lands where it opened.
        LastMousePoint = ToDrawing(e.Location)
        If e.Button = MouseButtons.Left Then
            LeftDown = True
            Dragging = False
            DownPoint = e.Location
        End If
    End Sub

    Private Sub MyDraw_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyDraw.MouseMove
        LastMousePoint = ToDrawing(e.Location)
        If Not LeftDown Then Exit Sub
        If Not Dragging AndAlso (Math.Abs(e.X - DownPoint.X) > SystemInformation.DragSize.Width OrElse _
                                 Math.Abs(e.Y - DownPoint.Y) > SystemInformation.DragSize.Height) Then
            Dragging = True
        End If
        If Dragging Then
            BandRect = Rectangle.FromLTRB(Math.Min(DownPoint.X, e.X), Math.Min(DownPoint.Y, e.Y), _
                                          Math.Max(DownPoint.X, e.X), Math.Max(DownPoint.Y, e.Y))
            MyDraw.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' A click or a rubber band replaces the selection.
    ''' </summary>
    Private Sub MyDraw_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyDraw.MouseUp
        If e.Button <> MouseButtons.Left OrElse Not LeftDown Then Exit Sub
        LeftDown = False
        If Dragging Then
            Dragging = False
            SelectInRect(BandRect)
        Else
            SelectAtMouse()
        End If
    End Sub

    Private Sub SelectInRect(ByVal Rect As Rectangle)
        Dim Found As New ArrayList
        Dim G As Graphics = ViewGraphics()
        Try
            For Each Str As Stringa In MyStringhe
                Dim Hits As New ArrayList
                For Each C As Carattere In Str.Car
                    If C.IsOriginInRect(MyDraw, G, Rect) Then Hits.Add(C)
                Next
                If SelectAllString AndAlso Hits.Count > 0 Then
                    Found.AddRange(Str.Car)
                Else
                    Found.AddRange(Hits)
                End If
            Next
        Finally
            G.Dispose()
        End Try
        ClearSelection()
        For Each C As Carattere In Found
            C.Selected = True
        Next
        RaiseEvent SelChange()
        Refresh()
    End Sub

    ''' <summary>
    ''' Selects the item under the pointer painted last, that is on top; the others under it go to
    ''' Overlap_Items for the Overlap window.
    ''' </summary>
    Private Sub SelectAtMouse()
        Dim Hits As New ArrayList
        Dim Owner As Stringa = Nothing
        Dim G As Graphics = ViewGraphics()
        Try
            For Each Str As Stringa In MyStringhe
                For Each C As Carattere In Str.Car
                    If C.IsMouseOnRegion(MyDraw, G) Then
                        Hits.Add(C)
                        Owner = Str
                    End If
                Next
            Next
        Finally
            G.Dispose()
        End Try

        ClearSelection()
        If Hits.Count > 0 Then
            If SelectAllString Then
                For Each C As Carattere In Owner.Car
                    C.Selected = True
                Next
            Else
                CType(Hits(Hits.Count - 1), Carattere).Selected = True
            End If
        End If

        MyOverlapItems.Clear()
        If Hits.Count > 1 Then MyOverlapItems.AddRange(Hits)
        RaiseEvent SelChange()
        Refresh()
        RaiseEvent OverlapItems(Hits.Count > 1)
    End Sub

#End Region

#Region " Editing "

    Public ReadOnly Property ClipboardIsEmpty As Boolean
        Get
            For Each Str As Stringa In ClipboardItems
                If Str.Car.Count > 0 Then Return False
            Next
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Nothing copies the selected items, grouped by their strings; a Stringa replaces the
    ''' clipboard. Either way the clipboard holds clones. With nothing selected the clipboard is
    ''' left as it was.
    ''' </summary>
    Public Sub Copy(ByVal S As Stringa)
        If S IsNot Nothing Then
            ClipboardItems = New ArrayList
            ClipboardItems.Add(S.Clone())
            Exit Sub
        End If

        Dim Copied As New ArrayList
        For Each Str As Stringa In MyStringhe
            Dim Part As New Stringa(CType(Str.TypeOfString, StringType))
            Part.CurrentRow = Str.CurrentRow
            For Each C As Carattere In Str.Car
                If C.Selected Then Part.Car.Add(C.Clone())
            Next
            If Part.Car.Count > 0 Then Copied.Add(Part)
        Next
        If Copied.Count > 0 Then ClipboardItems = Copied
    End Sub

    ''' <summary>
    ''' The clones become the selection, moved so that the origin of the first one lies on the
    ''' last point of the mouse over Draw; the others keep their place relative to it.
    ''' </summary>
    Public Sub Paste(ByVal SaveState As Boolean)
        If ClipboardIsEmpty Then Exit Sub
        If SaveState Then SaveUndo()
        ClearSelection()

        Dim Reference As PointF = Nothing
        For Each Str As Stringa In ClipboardItems
            If Str.Car.Count > 0 Then
                Reference = CType(Str.Car(0), Carattere).GetOrigin
                Exit For
            End If
        Next
        Dim DX As Single = LastMousePoint.X - Reference.X
        Dim DY As Single = LastMousePoint.Y - Reference.Y

        For Each Str As Stringa In ClipboardItems
            If Str.Car.Count = 0 Then Continue For
            Dim NewStr As Stringa = Str.Clone()
            For Each C As Carattere In NewStr.Car
                C.ShiftX(DX)
                C.ShiftY(DY)
                ' Cloning copied the tool too; the item must use the table's own entry.
                C.Tool = FindTool(C.Tool)
                C.UpdatePath()
                C.Selected = True
            Next
            MyStringhe.Add(NewStr)
        Next
        RaiseEvent SelChange()
        Refresh()
    End Sub

    Public Sub Cut(ByVal SaveState As Boolean)
        If SelectionIsEmtpy Then Exit Sub
        If SaveState Then SaveUndo()
        Copy(Nothing)
        Delete(False)
    End Sub

    Public Sub Delete(ByVal SaveState As Boolean)
        If SelectionIsEmtpy Then Exit Sub
        If SaveState Then SaveUndo()
        For I As Integer = MyStringhe.Count - 1 To 0 Step -1
            Dim Str As Stringa = CType(MyStringhe(I), Stringa)
            For J As Integer = Str.Car.Count - 1 To 0 Step -1
                If CType(Str.Car(J), Carattere).Selected Then Str.Car.RemoveAt(J)
            Next
            If Str.Car.Count = 0 Then MyStringhe.RemoveAt(I)
        Next
        MyOverlapItems.Clear()
        RaiseEvent SelChange()
        Refresh()
        RaiseEvent OverlapItems(False)
    End Sub

    ''' <summary>
    ''' Alpha in degrees. A PointF is the pivot for every item; Nothing turns each item about its
    ''' own origin.
    ''' </summary>
    Public Sub Rotate(ByVal Alpha As Single, ByVal Point As Object)
        Dim Items As ArrayList = StartEdit(True)
        For Each C As Carattere In Items
            C.Rotate(Alpha, Point)
        Next
        EndEdit(Items)
    End Sub

    ''' <summary>
    ''' False flips each item about the vertical line through its origin; True mirrors it about
    ''' the primary axis (X = 0).
    ''' </summary>
    Public Sub SwapX(ByVal Mirror As Boolean)
        Dim Items As ArrayList = StartEdit(True)
        For Each C As Carattere In Items
            If Mirror Then
                C.MirrorX()
            Else
                C.FlipX()
            End If
        Next
        EndEdit(Items)
    End Sub

    Public Sub SwapY(ByVal Mirror As Boolean)
        Dim Items As ArrayList = StartEdit(True)
        For Each C As Carattere In Items
            If Mirror Then
                C.MirrorY()
            Else
                C.FlipY()
            End If
        Next
        EndEdit(Items)
    End Sub

    Public Sub ConvertToLines(ByVal StepAngle As Single)
        Dim Items As ArrayList = StartEdit(True)
        For Each C As Carattere In Items
            C.ConvertToLine(StepAngle)
        Next
        EndEdit(Items)
    End Sub

    ''' <summary>
    ''' Carattere.DeformAspectRatio scales about X = 0, so each item is put back on its own origin
    ''' afterwards.
    ''' </summary>
    Public Sub DeformAspectRatio(ByVal WidthPercent As Single, ByVal StepAngle As Single)
        Dim Items As ArrayList = StartEdit(True)
        For Each C As Carattere In Items
            Dim Origin As PointF = C.GetOrigin
            C.DeformAspectRatio(WidthPercent, StepAngle)
            C.SetOrigin(Origin)
        Next
        EndEdit(Items)
    End Sub

    ''' <summary>
    ''' Moves the selection by HShift along the secondary axis and VShift along the primary one.
    ''' No undo state is kept for these small steps.
    ''' </summary>
    Public Sub Shift()
        Dim Items As ArrayList = StartEdit(False)
        For Each C As Carattere In Items
            C.ShiftX(HShift)
            C.ShiftY(VShift)
        Next
        EndEdit(Items)
    End Sub

    ''' <summary>
    ''' The selected items; when there are some and SaveState is set, the undo state is saved
    ''' before they change.
    ''' </summary>
    Private Function StartEdit(ByVal SaveState As Boolean) As ArrayList
        Dim Items As ArrayList = SelectedItems()
        If Items.Count > 0 And SaveState Then SaveUndo()
        Return Items
    End Function

    Private Sub EndEdit(ByVal Items As ArrayList)
        If Items.Count = 0 Then Exit Sub
        For Each C As Carattere In Items
            C.UpdatePath()
        Next
        ' Properties shows origin, size and angle of the selection, so it is told to read them again.
        RaiseEvent SelChange()
        Refresh()
    End Sub

    Private Sub SaveUndo()
        If MyState IsNot Nothing Then MyState.Save(Me)
    End Sub

    ''' <summary>
    ''' The table entry with the ID of T (tool 0 when T is Nothing), or T itself when the table has
    ''' no such entry.
    ''' </summary>
    Private Function FindTool(ByVal T As Tool) As Tool
        Dim ID As Integer = 0
        If T IsNot Nothing Then ID = T.ID
        For Each Entry As Tool In MyToolTable.Tol
            If Entry.ID = ID Then Return Entry
        Next
        Return T
    End Function

#End Region

#Region " Output and files "

    ''' <summary>
    ''' The items with an active tool, in insertion order or, with SortingEnabled, by
    ''' ComplexComparer. Left, right, up and down are as seen on screen, so they follow InvertX and
    ''' InvertY.
    ''' </summary>
    Public Function SortItems() As ArrayList
        Dim Items As New ArrayList
        For Each C As Carattere In AllItems()
            If IsActive(C) Then Items.Add(C)
        Next
        If Not SortingEnabled Then Return Items

        Dim Order As New ComplexComparer((Not SortUptoDown) Xor MyInvertY, (Not SortLeftToRight) Xor MyInvertX, _
                                         SortPreserveTool, SortLowIdToHighId)
        ' An insertion sort, so items the comparer finds equal keep their insertion order.
        Dim Sorted As New ArrayList
        For Each C As Carattere In Items
            Dim I As Integer = Sorted.Count
            While I > 0 AndAlso Order.Compare(Sorted(I - 1), C) > 0
                I -= 1
            End While
            Sorted.Insert(I, C)
        Next
        Return Sorted
    End Function

    ''' <summary>
    ''' Deep copy of Stringhe; the clones carry copies of their tools.
    ''' </summary>
    Public Function CloneObject() As ArrayList
        Dim Copy As New ArrayList
        For Each Str As Stringa In MyStringhe
            Copy.Add(Str.Clone())
        Next
        Return Copy
    End Function

    ''' <summary>
    ''' Empty StringFormat and Culture mean the defaults of SolvaRo.Format: " {0,9:0.000} " and
    ''' the invariant culture.
    ''' </summary>
    Public Function Format(ByVal Value As Single, ByVal StringFormat As String, ByVal Culture As String) As String
        Dim Formatter As SolvaRo.Format
        If Culture Is Nothing Then Culture = ""
        If String.IsNullOrEmpty(StringFormat) Then
            Formatter = New SolvaRo.Format(, Culture)
        Else
            Formatter = New SolvaRo.Format(StringFormat, Culture)
        End If
        Return CStr(Formatter.Format(CDbl(Value)))
    End Function

    ''' <summary>
    ''' Reads a ProjectFile. On failure the current project is left untouched. Loading clears the
    ''' undo states, which belong to the previous project.
    ''' </summary>
    Public Function Load(ByVal Filename As String) As Boolean
        Dim Data As ProjectFile
        Try
            Dim FS As New FileStream(Filename, FileMode.Open, FileAccess.Read)
            Try
                Dim BF As New BinaryFormatter()
                BF.Binder = New SavedTypesBinder
                Data = TryCast(BF.Deserialize(FS), ProjectFile)
            Finally
                FS.Close()
            End Try
            If Data Is Nothing Then Throw New InvalidDataException("Not a project file.")
            If Data.Stringhe Is Nothing Then Data.Stringhe = New ArrayList
        Catch ex As Exception
            MsgBox("Unable to open the project " & Filename & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try

        If Data.ToolTable IsNot Nothing AndAlso Data.ToolTable.Tol IsNot Nothing Then MyToolTable = Data.ToolTable
        MyStringhe = Data.Stringhe
        WorkSets = Data.WorkSets
        If WorkSets Is Nothing Then WorkSets = New ArrayList
        If Data.MachineName IsNot Nothing Then MachineName = Data.MachineName
        If Data.PrimaryAxes IsNot Nothing Then MyPrimaryAxes = Data.PrimaryAxes
        If Data.SecondaryAxes IsNot Nothing Then MySecondaryAxes = Data.SecondaryAxes
        If Data.SlaveAxes IsNot Nothing Then MySlaveAxes = Data.SlaveAxes
        ' The geometry was saved under these flags, so it is taken as it is, not mirrored.
        MyInvertX = Data.InvertX
        MyInvertY = Data.InvertY

        For Each C As Carattere In AllItems()
            C.Tool = FindTool(C.Tool)
            C.UpdatePath()
        Next
        MyOverlapItems.Clear()
        If MyState IsNot Nothing Then MyState.Clear()

        RaiseEvent LabelChange()
        RaiseEvent SelChange()
        Refresh()
        RaiseEvent OverlapItems(False)
        Return True
    End Function

#End Region

End Class
