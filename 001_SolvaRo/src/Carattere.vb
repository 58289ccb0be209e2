' Holds one drawable character or shape as an ordered list of Token objects. Index 0 is the
' origin, the next tokens form a closed bounding rectangle, and the rest are moves, straight lines
' and arcs in either direction. The shift, scale, mirror, rotate and arc-to-line methods edit the
' tokens in place. After any of them, UpdatePath must run to rebuild the cached point and type
' arrays, which Draw and the hit tests turn back into GraphicsPath objects. Selection follows the
' attached Tool: an inactive tool forces the item unselected and makes hit tests fail. Clone makes
' a deep copy through binary serialization, so fields marked NonSerialized come back at their
' defaults.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Serializable so that Clone can round-trip it; the tokens and the Tool it references must be
''' serializable as well for Clone to succeed.
''' </summary>
<Serializable()> _
Public Class Carattere



  ''' <summary>
  ''' KeyCode of an item that is no font character (a drawn or converted shape).
  ''' </summary>
  Public Enum KeyCodes
    UserDefined = -1
  End Enum

  'dichiarazione degli eventi
  Public Event SelChange(ByVal Selected As Boolean)

  'Vars
  Public Width As Single = 0
  ''' <summary>
  ''' Width and Height are the nominal size the constructor uses to place the bounds; SetHeight and
  ''' DeformAspectRatio scale them together with the tokens.
  ''' </summary>
  Public Height As Single = 0
  Public Tokens As New ArrayList
  Public FontName As String = Nothing
  ''' <summary>
  ''' Assigning Nothing to an Integer gives 0, so KeyCode and Row start at 0.
  ''' </summary>
  Public KeyCode As Integer = Nothing
  Public Row As Integer = Nothing


  'path buffers
  Private G100Points As PointF()
  ''' <summary>
  ''' Each points/types pair holds the PathData of one run mode as built by UpdatePath; they are
  ''' kept as plain arrays and rebuilt into paths whenever they are drawn or hit-tested.
  ''' </summary>
  Private G100Types As Byte()

  Private G1Points As PointF()
  Private G1Types As Byte()

  Private G2Points As PointF()
  Private G2Types As Byte()

  Private G3Points As PointF()
  Private G3Types As Byte()

  'graphicsPath per 2 funzioni Click e CharOriginInROI e settore cached Selected
  Private BoundsPoints As PointF()
  Private BoundsTypes As Byte()
  <NonSerialized()> Private RegionRectBounds As Region
  ''' <summary>
  ''' Excluded from serialization, so a clone starts unselected and without highlight.
  ''' </summary>
  <NonSerialized()> Private MySelected As Boolean = False
  <NonSerialized()> Public HighLightBorders As Boolean = False

  'Variabili angolo trattamento
  Public Tool As Tool = Nothing

  ''' <summary>
  ''' Running total in degrees of all Rotate calls; every mirror and flip negates it.
  ''' </summary>
  Private CurrentAngle As Single = 0

  ''' <summary>
  ''' Reading can change state: if the Tool is inactive the getter clears the flag and raises
  ''' SelChange(False) when it was set. The setter refuses to select while the tool is inactive and
  ''' raises SelChange only on a real change, except that a selected item with an inactive tool is
  ''' always cleared with SelChange(False), whatever value is assigned.
  ''' </summary>
  Public Property Selected() As Boolean
    Get
      Dim WasSelected As Boolean = MySelected
      If Not Tool Is Nothing Then
        If Not Tool.Active Then
          MySelected = False
        End If
      End If

      If WasSelected <> MySelected Then RaiseEvent SelChange(MySelected)
      Return MySelected
    End Get
    Set(ByVal newValue As Boolean)

      Dim BeforeTrue As Boolean = True
      Dim WasSelected As Boolean = MySelected

      If WasSelected = False Then
        If Not Tool Is Nothing Then
          If Not Tool.Active Then
            MySelected = False
            Exit Property
          End If
        End If

        If MySelected = newValue Then Exit Property

        MySelected = newValue
        RaiseEvent SelChange(newValue)

      ElseIf WasSelected = BeforeTrue Then
        If Not Tool Is Nothing Then
          If Not Tool.Active Then
            MySelected = False
            RaiseEvent SelChange(False)
            Exit Property
          End If
        End If

        If MySelected = newValue Then Exit Property

        MySelected = newValue
        RaiseEvent SelChange(newValue)

      End If
    End Set
  End Property

  Public ReadOnly Property GetAngle() As Single
    Get
      Return CurrentAngle
    End Get
  End Property

  'proprietà
  Public ReadOnly Property GetText() As System.Text.StringBuilder
    Get
      ' Each token's text goes on its own CRLF-terminated line, so the result also ends with a
      ' line break.
      Dim S As New System.Text.StringBuilder(100)
      Dim S_Tok As Token

      For Each S_Tok In Tokens
        S.Append(S_Tok.GetText & vbCrLf)
      Next
      Return S
    End Get
  End Property

  ''' <summary>
  ''' Tokens(0) is the origin token; on an empty list the ArrayList index raises, which the
  ''' constructor avoids by always adding it first.
  ''' </summary>
  Public ReadOnly Property GetOrigin() As PointF
    Get
      Dim PointI As PointF
      PointI.X = Tokens(0).X
      PointI.Y = Tokens(0).Y
      Return PointI   'il primo set è sempre origine oggetto
    End Get
  End Property

  Public ReadOnly Property GetOX() As Single
    Get
      Return GetOrigin.X
    End Get
  End Property

  Public ReadOnly Property GetOY() As Single
    Get
      Return GetOrigin.Y
    End Get
  End Property

  ''' <summary>
  ''' Requires Tool to be set.
  ''' </summary>
  Public ReadOnly Property GetToolID() As Integer
    Get
      Return Tool.ID
    End Get
  End Property

  Public Overrides Function ToString() As String
    Return "Object"
  End Function

  ''' <summary>
  ''' Replaces each G2/G3 arc token with the tokens returned by Arco.ArcToLine, built from the
  ''' previous token as start and the arc token itself; StepAngle is passed through as the
  ''' subdivision step.
  ''' </summary>
  Public Function ConvertToLine(ByVal StepAngle As Single)
    'funzione che ridefinisce il carattere con solo tratti rettilinei
    Dim ArcLines As ArrayList
    Dim I As Integer = 0

    Do Until I > Tokens.Count - 1

      Select Case DirectCast(Tokens(I), Token).RunMode

        Case GlobalConst.G2, GlobalConst.G3 'solo se è cerchio 
          ' The arc's start is the previous token, so an arc cannot sit at index 0; that slot
          ' holds the origin.
          Dim S_Arco As New Geom2D.Arco(Tokens(I - 1), Tokens(I))
          ArcLines = S_Arco.ArcToLine(StepAngle)
          Tokens.RemoveAt(I)
          Tokens.InsertRange(I, ArcLines)
          I += ArcLines.Count

        Case Else
          I += 1
      End Select

    Loop
  End Function

  ''' <summary>
  ''' Works on a clone so the caller's arcs stay intact. Arcs are flattened with step 5; from the
  ''' first non-reserved index on, only G100 and G1 tokens widen the box, with Primary limits taken
  ''' from Y and Secondary limits from X. Example: G1 points (2,1) and (5,-3) give PrimaryMax 1,
  ''' PrimaryMin -3, SecondaryMax 5 and SecondaryMin 2.
  ''' </summary>
  Public Function GetLimits() As Limits

    Dim Copy As Carattere = Me.Clone
    Dim S_Tok As Token
    Dim R As New Limits

    ' With nothing beyond the origin and bounds, a default Limits is returned.
    If Copy.Tokens.Count <= GlobalConst.NO_OF_RESERVED_TOKENS Then Return R
    Copy.ConvertToLine(5)

    ' The seed values come from the first token after the reserved ones, even if the loop then
    ' skips that token for its run mode.
    S_Tok = Copy.Tokens(GlobalConst.NO_OF_RESERVED_TOKENS)

    R.PrimaryMax = S_Tok.Y
    R.PrimaryMin = S_Tok.Y
    R.SecondaryMax = S_Tok.X
    R.SecondaryMin = S_Tok.X

    For I As Integer = GlobalConst.NO_OF_RESERVED_TOKENS To Copy.Tokens.Count - 1
      S_Tok = Copy.Tokens(I)
      If S_Tok.RunMode <> GlobalConst.G100 AndAlso S_Tok.RunMode <> GlobalConst.G1 Then Continue For

      If S_Tok.Y > R.PrimaryMax Then R.PrimaryMax = S_Tok.Y
      If S_Tok.Y < R.PrimaryMin Then R.PrimaryMin = S_Tok.Y
      If S_Tok.X > R.SecondaryMax Then R.SecondaryMax = S_Tok.X
      If S_Tok.X < R.SecondaryMin Then R.SecondaryMin = S_Tok.X

    Next
    Return R
  End Function

  ''' <summary>
  ''' Resets every buffer to two empty start points, so Draw (which only tests Length &gt; 0) and
  ''' IsInRegion always find arrays to build paths from. All ten fields share the same two arrays,
  ''' so none may be edited in place.
  ''' </summary>
  Public Sub FlushGraphicBuffer()
    Dim EmptyPoints() As PointF = {PointF.Empty, PointF.Empty}
    Dim EmptyBytes() As Byte = {0, 0}

    BoundsPoints = EmptyPoints
    BoundsTypes = EmptyBytes
    G100Points = EmptyPoints
    G100Types = EmptyBytes
    G1Points = EmptyPoints
    G1Types = EmptyBytes
    G2Points = EmptyPoints
    G2Types = EmptyBytes
    G3Points = EmptyPoints
    G3Types = EmptyBytes

  End Sub

  ''' <summary>
  ''' Serializes to memory and reads it back, giving a copy that shares no tokens with the original;
  ''' NonSerialized fields revert to defaults, so the copy is unselected and not highlighted.
  ''' </summary>
  Public Function Clone() As Carattere 'creazione db deph clone
    Dim Formatter As New BinaryFormatter()
    Dim StreamData As New MemoryStream()

    Formatter.Serialize(StreamData, Me)
    ' Rewinds so Deserialize reads from the start of what was just written.
    StreamData.Position = 0
    Clone = Formatter.Deserialize(StreamData)

  End Function

  ''' <summary>
  ''' Rebuilds the five cached buffers from the tokens. With fewer than two tokens it returns False
  ''' and leaves the old buffers untouched. Call it after any geometry change and before Draw or
  ''' IsMouseOnRegion.
  ''' </summary>
  Public Function UpdatePath() As Boolean

    If Tokens.Count < 2 Then Return False

    Dim GraphBounds As New GraphicsPath
    Dim Path100 As New GraphicsPath
    Dim Path1 As New GraphicsPath
    Dim path2 As New GraphicsPath
    Dim path3 As New GraphicsPath
    Dim I As Integer

    ' Starting at 2 skips the origin and makes the first bounds corner the start of the first
    ' edge, since each edge runs from Tokens(I - 1) to Tokens(I); the fifth corner repeats the
    ' first and closes the rectangle.
    I = 2
    Do Until I > Tokens.Count - 1

      Select Case DirectCast(Tokens(I), Token).RunMode
        Case GlobalConst.BOUNDS 'bounds
          GraphBounds.AddLine(Tokens(I - 1).x, Tokens(I - 1).y, Tokens(I).x, Tokens(I).y)

        Case GlobalConst.G100 'MoveXY 
          Path100.StartFigure()

          ' The first move after the bounds gets only a 0.01 stub in Path100 instead of a rapid
          ' line drawn from a bounds corner.
          If DirectCast(Tokens(I - 1), Token).RunMode = GlobalConst.BOUNDS Then
            Path100.AddLine(Tokens(I).x, Tokens(I).y, Tokens(I).x + 0.01F, Tokens(I).y + 0.01F)

            Path1.StartFigure()
            Path1.AddLine(Tokens(I).x, Tokens(I).y, Tokens(I).x + 0.01F, Tokens(I).y + 0.01F)

          Else
            Path100.AddLine(Tokens(I - 1).x, Tokens(I - 1).y, Tokens(I).x, Tokens(I).y)
            ' Path1 also gets a 0.01 stub at every move target, so each landing point of a move
            ' shows in the G1 layer.
            Path1.StartFigure()
            Path1.AddLine(Tokens(I).x, Tokens(I).y, Tokens(I).x + 0.01F, Tokens(I).y + 0.01F)

          End If

        Case GlobalConst.G1 'MoviXY digit

          ' Each G1 segment is its own figure, running from the previous token to this one, so
          ' consecutive segments are not joined.
          Path1.StartFigure()
          Path1.AddLine(Tokens(I - 1).x, Tokens(I - 1).y, Tokens(I).x, Tokens(I).y)

        Case GlobalConst.G2 'cerchioOrario
          Dim S_Arco As New Geom2D.Arco(Tokens(I - 1), Tokens(I))
          ' When Arco.Draw returns 1, the stored radius is raised by 0.0005 and kept, so the token
          ' itself changes on that call.
          If S_Arco.Draw(path2, True) = 1 Then Tokens(I).R += 0.0005

        Case GlobalConst.G3 'CerchioAntiorario
          Dim S_Arco As New Geom2D.Arco(Tokens(I - 1), Tokens(I))
          If S_Arco.Draw(path3, True) = 1 Then Tokens(I).R += 0.0005

      End Select
      I += 1
    Loop

    'assegnazione dei pathData
    G100Points = Path100.PathData.Points
    G100Types = Path100.PathData.Types

    G1Points = Path1.PathData.Points
    G1Types = Path1.PathData.Types

    G2Points = path2.PathData.Points
    G2Types = path2.PathData.Types

    G3Points = path3.PathData.Points
    G3Types = path3.PathData.Types

    BoundsPoints = GraphBounds.PathData.Points
    BoundsTypes = GraphBounds.PathData.Types

    ' Only the point and type arrays are kept, so the paths can be disposed here.
    GraphBounds.Dispose()
    Path100.Dispose()
    Path1.Dispose()
    path2.Dispose()
    path3.Dispose()
    Return True

  End Function

  ''' <summary>
  ''' Mirrors about the horizontal line through the origin using Y' = 2·OY − Y. With OY 10, a token
  ''' at Y 13 goes to 7 and the origin stays put. SwapMode is called on every token and the angle is
  ''' negated, because a mirror reverses the turning sense.
  ''' </summary>
  Public Sub FlipY()
    Dim OriginY As Single
    Dim S_Tok As Token

    OriginY = GetOrigin.Y
    OriginY *= 2
    For Each S_Tok In Me.Tokens
      S_Tok.Y = OriginY - S_Tok.Y
      S_Tok.SwapMode()
    Next

    CurrentAngle *= -1

  End Sub

  Public Sub FlipX()
    Dim OriginX As Single
    Dim S_Tok As Token

    OriginX = GetOrigin.X
    OriginX *= 2

    For Each S_Tok In Me.Tokens
      S_Tok.X = OriginX - S_Tok.X
      S_Tok.SwapMode()
    Next

    CurrentAngle *= -1

  End Sub
  ''' <summary>
  ''' Mirrors about Y = 0 rather than about the origin, so the origin moves unless it lies on that
  ''' axis.
  ''' </summary>
  Public Sub MirrorY()
    Dim S_Tok As Token
    For Each S_Tok In Me.Tokens
      S_Tok.Y = -S_Tok.Y
      S_Tok.SwapMode()
    Next

    CurrentAngle *= -1

  End Sub

  Public Sub MirrorX()
    Dim S_Tok As Token
    For Each S_Tok In Me.Tokens
      S_Tok.X = -S_Tok.X
      S_Tok.SwapMode()
    Next

    CurrentAngle *= -1
  End Sub

  ''' <summary>
  ''' Rotates every token, origin included, by Alpha degrees about the origin, or about Point when
  ''' that is a PointF; radii are kept. Example with Alpha 90 and a token 1 unit right of the pivot:
  ''' ShiftedX 1 and ShiftedY 0 give new Y = pivot Y + 1 and new X = pivot X + 0.
  ''' </summary>
  Public Sub Rotate(ByVal Alpha As Single, Optional ByRef Point As Object = Nothing)

    Dim SenAlpha As Single
    Dim CosAlpha As Single
    Dim PointO As PointF
    Dim ShiftedX As Single
    Dim ShiftedY As Single
    Dim S_Token As Token

    ' The angle is summed in degrees before Alpha is converted to radians for Sin and Cos.
    CurrentAngle += Alpha
    Alpha = (Math.PI / 180) * Alpha
    SenAlpha = Math.Sin(Alpha)
    CosAlpha = Math.Cos(Alpha)
    PointO = GetOrigin

    If Point IsNot Nothing AndAlso TypeOf Point Is PointF Then
      PointO.X = Point.X
      PointO.Y = Point.Y
    End If

    For Each S_Token In Tokens
      ShiftedX = S_Token.X - PointO.X
      ShiftedY = S_Token.Y - PointO.Y
      ' The rotated Y is passed before the rotated X, the same order the Token calls in
      ' ReSetBounds and the constructor use.
      S_Token.SetT(S_Token.RunMode, PointO.Y + (ShiftedX * SenAlpha + (ShiftedY * CosAlpha)), _
                   PointO.X + (ShiftedX * CosAlpha - ShiftedY * SenAlpha), S_Token.R, Single.NaN)
    Next

  End Sub

  'Gestione funzioni
  Public Function IsOriginInRect(ByVal GraphicObj As Object, ByVal Graphic As Graphics, ByVal Rectangle As Rectangle) As Boolean

    'calcoli di compensazione dello zoom in base allo zoom
    Dim Origin As PointF = GetOrigin
    Dim ScaledRect As RectangleF = Nothing
    Dim CurrentRegion As Region
    Dim ElementArray() As Single


    ' Elements holds m11, m12, m21, m22, dx, dy; only the scales m11 and m22 and the offsets dx
    ' and dy are undone. Example: with scale 2 and dx 100, a rectangle at device X 300 maps to X
    ' 100.
    ElementArray = Graphic.Transform.Elements

    'resetto il ROI in base agli zoomComodo
    ScaledRect.X = (Rectangle.X - ElementArray(4)) / ElementArray(0)
    ScaledRect.Y = (Rectangle.Y - ElementArray(5)) / ElementArray(3)
    ScaledRect.Width = Rectangle.Width / ElementArray(0)
    ScaledRect.Height = Rectangle.Height / ElementArray(3)

    ' Negative sizes, from a rectangle dragged leftward or upward or from a negative scale, are
    ' normalized: moving X by the width and flipping its sign covers the same area. Example: X 50
    ' with Width -20 becomes X 30 with Width 20.
    If ScaledRect.Width <= 0 Then
      ScaledRect.X += ScaledRect.Width
      ScaledRect.Width *= -1

    End If

    If ScaledRect.Height <= 0 Then
      ScaledRect.Y += ScaledRect.Height
      ScaledRect.Height *= -1

    End If

    CurrentRegion = New Region(ScaledRect)

    'Agiungo ed oppure la condizione del Tool 
    Try
      ' An inactive tool makes the origin count as outside; the Finally disposes the region even
      ' though the Try returns.
      If Tool Is Nothing Then
        Return CurrentRegion.IsVisible(Origin)
      Else
        Return (Tool.Active) AndAlso CurrentRegion.IsVisible(Origin)
      End If
    Finally
      CurrentRegion.Dispose()
    End Try
  End Function

  ''' <summary>
  ''' Needs BoundsPoints and BoundsTypes from UpdatePath or FlushGraphicBuffer; X and Y must be in
  ''' the same coordinates as the tokens.
  ''' </summary>
  Private Function IsInRegion(ByVal X As Single, ByVal Y As Single) As Boolean
    Dim GP As GraphicsPath
    Dim Region As Region
    GP = New GraphicsPath(BoundsPoints, BoundsTypes)
    Region = New Region(GP)

    'Agiungo ed oppure la condizione del Tool 
    Try
      If Tool Is Nothing Then
        Return Region.IsVisible(X, Y)
      Else
        Return (Tool.Active) AndAlso Region.IsVisible(X, Y)
      End If
    Finally
      Region.Dispose()
      GP.Dispose()
    End Try

  End Function

  Public Function IsMouseOnRegion(ByVal GraphicObj As Object, ByVal Graphic As Graphics) As Boolean
    'Ritorna true se le coordinate del mouse in rispetto al formGrafix sono all'interno della Region dell'oggetto.
    Dim MousePoint As PointF

    ' The mouse position is converted into token coordinates before testing it against the bounds
    ' region.
    MousePoint = MouseCoordinates(GraphicObj, Graphic)
    Return IsInRegion(MousePoint.X, MousePoint.Y)

  End Function

  ''' <summary>
  ''' Reads Cursor.Position in screen coordinates and maps it into GraphicObj's client area with a
  ''' late-bound PointToClient. It then undoes the Graphics scale and offset the same way
  ''' IsOriginInRect does.
  ''' </summary>
  Private Function MouseCoordinates(ByVal GraphicObj As Object, ByVal Graphic As Graphics) As PointF
    'Funziona per il mouse all'interno del graphic e nel suo font(compensate dal'utilizzo della transform)
    Dim ClientPoint As Point
    Dim ElementArray() As Single

    ElementArray = Graphic.Transform.Elements

    'Punto del mouse senza zoom
    ClientPoint = GraphicObj.PointToClient(Cursor.Position)

    'punto compensato da ritornare
    MouseCoordinates.X = (ClientPoint.X - ElementArray(4)) / ElementArray(0)
    MouseCoordinates.Y = (ClientPoint.Y - ElementArray(5)) / ElementArray(3)

  End Function

  Public Sub Draw(ByVal Gr As System.Drawing.Graphics, ByVal Pen As System.Drawing.Pen)
    ' One pen for every layer, with rapid moves hidden and bounds drawn.
    Draw(Gr, Pen, Pen, Pen, Pen, Pen)
  End Sub

  ''' <summary>
  ''' Draws from the cached buffers, so UpdatePath or FlushGraphicBuffer must have run first.
  ''' Drawing order is highlight fill, G1, G2, G3, optional rapid moves, then bounds.
  ''' </summary>
  Public Sub Draw(ByVal Gr As System.Drawing.Graphics, ByVal PenBounds As System.Drawing.Pen, _
                  ByVal PenG100 As System.Drawing.Pen, ByVal PenG1 As System.Drawing.Pen, _
                  ByVal PenG2 As System.Drawing.Pen, ByVal PenG3 As System.Drawing.Pen, _
                  Optional ByVal DrawRapid As Boolean = False, Optional ByVal DrawBounds As Boolean = True, _
                  Optional ByVal UseInternalCharPenSize As Boolean = False, _
                  Optional ByVal AlphaBlending As Integer = 255, _
                  Optional ByVal ShowModes As Boolean = False, _
                  Optional ByVal ShowHideTool As Boolean = True)
    'disegna il percorso del char

    Dim Path100Pen As Pen
    Dim PathBoundsPen As Pen
    Dim Path1Pen As Pen
    Dim Path2Pen As Pen
    Dim Path3Pen As Pen

    ' Pens are cloned so the colour and width changes below never reach the caller's pens; the
    ' clones are disposed at the end.
    Path100Pen = PenG100.Clone
    PathBoundsPen = PenBounds.Clone
    Path1Pen = PenG1.Clone
    Path2Pen = PenG2.Clone
    Path3Pen = PenG3.Clone

    ' Colour precedence: fixed ShowModes colours first, otherwise the tool's VideoColor; then
    ' transparent for a hidden inactive tool, and finally red for a selected item. AlphaBlending
    ' applies only to the ShowModes and selection colours.
    If ShowModes Then

      Path1Pen.Color = Color.FromArgb(AlphaBlending, 255, 255, 255)
      Path2Pen.Color = Color.FromArgb(AlphaBlending, 255, 128, 64)
      Path3Pen.Color = Color.FromArgb(AlphaBlending, 0, 0, 255)

    ElseIf Not Tool Is Nothing Then

      Path1Pen.Color = Tool.VideoColor
      Path2Pen.Color = Tool.VideoColor
      Path3Pen.Color = Tool.VideoColor

    End If

    If Not Tool Is Nothing AndAlso Not Tool.Active And Not ShowHideTool Then
      Path100Pen.Color = Color.Transparent
      PathBoundsPen.Color = Color.Transparent
      Path1Pen.Color = Color.Transparent
      Path2Pen.Color = Color.Transparent
      Path3Pen.Color = Color.Transparent
    End If

    If Tokens.Count >= 2 Then

      'pen bounds set
      If UseInternalCharPenSize Then
        ' UseInternalCharPenSize needs a Tool, since its Diameter sets the stroke width.
        Path1Pen.Width = Tool.Diameter
        Path2Pen.Width = Tool.Diameter
        Path3Pen.Width = Tool.Diameter
      End If

      ' Reading Selected clears the selection, and may raise SelChange, when the tool is inactive,
      ' so a hidden item never turns red.
      If Selected Then
        Path1Pen.Color = Color.FromArgb(AlphaBlending, 255, 0, 0)  'sovrascrito, non molto efficente!
        Path2Pen.Color = Color.FromArgb(AlphaBlending, 255, 0, 0)  'sovrascrito, non molto efficente!
        Path3Pen.Color = Color.FromArgb(AlphaBlending, 255, 0, 0)  'sovrascrito, non molto efficente!
      End If

      If HighLightBorders Then
        Dim GP As New GraphicsPath(BoundsPoints, BoundsTypes)
        Dim HighlightBrush As New SolidBrush(Color.FromArgb(200, 255, 255, 0))
        Gr.FillPath(HighlightBrush, GP)
        HighlightBrush.Dispose()
        GP.Dispose()
      End If

      If G1Types.Length > 0 Then
        Dim Path1 As New GraphicsPath(G1Points, G1Types)
        Gr.DrawPath(Path1Pen, Path1)
        Path1.Dispose()
      End If

      If G2Types.Length > 0 Then
        Dim Path2 As New GraphicsPath(G2Points, G2Types)
        Gr.DrawPath(Path2Pen, Path2)
        Path2.Dispose()
      End If

      If G3Types.Length > 0 Then
        Dim Path3 As New GraphicsPath(G3Points, G3Types)
        Gr.DrawPath(Path3Pen, Path3)
        Path3.Dispose()
      End If

      If DrawRapid Then
        If G100Types.Length > 0 Then
          Dim Path100 As New GraphicsPath(G100Points, G100Types)
          Gr.DrawPath(Path100Pen, Path100)
          Path100.Dispose()
        End If
      End If

      If DrawBounds Then
        If BoundsTypes.Length > 0 Then
          Dim PathBounds As New GraphicsPath(BoundsPoints, BoundsTypes)
          Gr.DrawPath(PathBoundsPen, PathBounds)
          PathBounds.Dispose()
        End If
      End If

    End If

    Path100Pen.Dispose()
    PathBoundsPen.Dispose()
    Path1Pen.Dispose()
    Path2Pen.Dispose()
    Path3Pen.Dispose()

  End Sub

  ''' <summary>
  ''' Scales sizes, coordinates and radii by Value / Height about (0, 0), not about the origin;
  ''' Value ≤ 0 is ignored. Example: Height 10 and Value 5 give factor 0.5, so a token at (4, 6)
  ''' goes to (2, 3).
  ''' </summary>
  Public Sub SetHeight(ByVal Value As Single)

    Dim Factor As Double
    Dim S_Tok As Token

    If Value > 0 Then
      Factor = Value / Height
      Height *= Factor
      Width *= Factor
      For Each S_Tok In Tokens
        S_Tok.X *= Factor
        S_Tok.Y *= Factor
        S_Tok.R *= Factor
      Next
    End If

  End Sub

  ''' <summary>
  ''' Arcs are flattened first because a circular arc stretched along X alone would no longer be a
  ''' circle that a single radius could describe. PercentValue 150 gives factor 1.5 on Width and on
  ''' every X; Height and Y stay unchanged.
  ''' </summary>
  Public Sub DeformAspectRatio(ByVal PercentValue As Single, ByVal StepAngle As Single)
    Dim Factor As Double
    Dim S_Tok As Token

    ConvertToLine(StepAngle)

    Factor = PercentValue / 100
    Width *= Factor
    For Each S_Tok In Tokens
      S_Tok.X *= Factor
    Next

  End Sub
  ''' <summary>
  ''' Moves every token by P minus the current origin, first to zero and then to P. Example: origin
  ''' (3, 4) and P (10, 10) shift all tokens by (7, 6).
  ''' </summary>
  Public Sub SetOrigin(ByVal P As PointF)
    Me.ShiftX(-Me.GetOrigin.X)
    Me.ShiftY(-Me.GetOrigin.Y)

    Me.ShiftX(P.X)
    Me.ShiftY(P.Y)
  End Sub

  ''' <summary>
  ''' ShiftX and ShiftY move every token, origin and bounds included.
  ''' </summary>
  Public Sub ShiftX(ByVal Offset As Single)
    Dim S_Tok As Token
    For Each S_Tok In Tokens
      S_Tok.X += Offset
    Next
  End Sub
  Public Sub ShiftY(ByVal Offset As Single)
    Dim S_Tok As Token
    For Each S_Tok In Tokens
      S_Tok.Y += Offset
    Next
  End Sub
  ''' <summary>
  ''' Only move, line and arc tokens are moved, so the drawing slides while the origin and bounds
  ''' stay put.
  ''' </summary>
  Public Sub ShiftRelX(ByVal Offset As Single)
    Dim S_Tok As Token
    For Each S_Tok In Tokens
      If S_Tok.RunMode = GlobalConst.G1 Or S_Tok.RunMode = GlobalConst.G2 Or S_Tok.RunMode = GlobalConst.G3 Or S_Tok.RunMode = GlobalConst.G100 Then
        S_Tok.X += Offset
      End If
    Next
  End Sub
  Public Sub ShiftRelY(ByVal Offset As Single)
    Dim S_Tok As Token
    For Each S_Tok In Tokens
      If S_Tok.RunMode = GlobalConst.G1 Or S_Tok.RunMode = GlobalConst.G2 Or S_Tok.RunMode = GlobalConst.G3 Or S_Tok.RunMode = GlobalConst.G100 Then
        S_Tok.Y += Offset
      End If
    Next
  End Sub


  ''' <summary>
  ''' Stores a new Token holding only the RunMode, R, X and Y of T, so later edits to T do not reach
  ''' the list.
  ''' </summary>
  Public Sub AddToken(ByVal T As Token)
    Dim NewToken As Token
    NewToken = New Token
    NewToken.RunMode = T.RunMode
    NewToken.R = T.R
    NewToken.X = T.X
    NewToken.Y = T.Y
    Tokens.Add(NewToken)
  End Sub
  ''' <summary>
  ''' X and Y are half width and half height; the corners are placed around (0, 0), not around the
  ''' origin.
  ''' </summary>
  Public Sub ReSetBounds(ByVal X As Single, ByVal Y As Single)

    'array of points, se non esiste
    If Tokens.Count <= 1 Then
      ' With only the origin present, five corners are appended; the fifth repeats the first so
      ' UpdatePath draws the closing edge.
      AddToken(New Token(GlobalConst.BOUNDS, Y, X, 0, Single.NaN))
      AddToken(New Token(GlobalConst.BOUNDS, Y, -X, 0, Single.NaN))
      AddToken(New Token(GlobalConst.BOUNDS, -Y, -X, 0, Single.NaN))
      AddToken(New Token(GlobalConst.BOUNDS, -Y, X, 0, Single.NaN))
      AddToken(New Token(GlobalConst.BOUNDS, Y, X, 0, Single.NaN))
      Exit Sub
    End If

    ' Otherwise indices 1 to 5 are taken to be the bounds and overwritten in place.
    Tokens(1).SetT(GlobalConst.BOUNDS, Y, X, 0)
    Tokens(2).SetT(GlobalConst.BOUNDS, Y, -X, 0)
    Tokens(3).SetT(GlobalConst.BOUNDS, -Y, -X, 0)
    Tokens(4).SetT(GlobalConst.BOUNDS, -Y, X, 0)
    Tokens(5).SetT(GlobalConst.BOUNDS, Y, X, 0)

  End Sub

  ''' <summary>
  ''' Keeps the origin and bounds and drops every token from index NO_OF_RESERVED_TOKENS on.
  ''' </summary>
  Public Sub ClearIsoCode()
    'tolgo tutti i token dopo SCR_SEQ_END
    If Tokens.Count > GlobalConst.NO_OF_RESERVED_TOKENS Then Tokens.RemoveRange(GlobalConst.NO_OF_RESERVED_TOKENS, Tokens.Count - GlobalConst.NO_OF_RESERVED_TOKENS)
  End Sub

  'Costruttori vecchia milanesata
  Public Sub New(ByVal Widht As Single, ByVal Height As Single)
    Me.Width = Widht
    Me.Height = Height
    Me.Tokens.Clear()
    ' The origin token must come first: GetOrigin reads index 0, and ReSetBounds appends its
    ' corners only when the list holds at most one token.
    Me.AddToken(New Token(GlobalConst.ORIGIN, 0, 0, 0, Single.NaN))
    Me.ReSetBounds(Me.Width / 2, Me.Height / 2)
  End Sub

End Class
