' Checks whether one move, from a previous Token to a current one, crosses a circular zone by
' drawing it on a TestForm and intersecting GDI+ regions. IsObjInRegion stores both tokens and
' calls Form.Refresh, which repaints at once through Paint. Paint turns the move into thin
' rectangles, intersects them with the circle and sets IsInRegion, which IsObjInRegion returns.
' The constructor shows the form, and Dispose releases it.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Public Class WarningZone

    Private Form As Form
    Private Scale As Single
    Private IsInRegion As Boolean = False
    Private Ray As Single

    Private MyPath, TargetPath As GraphicsPath
    Private TargetRegion, ResultRegion As Region
    Private PrevToken, CurrToken As Token

    Private Origin As PointF = Nothing
    Private RayStepping As Single
    Private Debug As Boolean

    ''' <summary>
    ''' Set by CreateRectLine to the case taken: 0 point, 1 vertical, 2 horizontal, 3 sloped. It is
    ''' read only for the debug text and stays -1 until the first shape.
    ''' </summary>
    Private Pos As Integer = -1

    ''' <summary>
    ''' Out-of-range arguments fall back to defaults: Scale outside 10 to 1000 becomes 200, Ray
    ''' outside (0, 1000] becomes 1, and RayStep outside (0, 360) becomes 15.
    ''' </summary>
    Public Sub New(Optional ByVal Scale As Single = 200, Optional ByVal RayRegion As Single = 1, Optional ByVal Origin As Object = Nothing, Optional ByVal RayStep As Single = 15, Optional ByVal Debug As Boolean = False)
        Form = New TestForm
        Me.Scale = Scale
        Ray = Math.Abs(RayRegion)
        Me.RayStepping = RayStep
        Me.Debug = Debug
        If Me.Scale < 10 Or Me.Scale > 1000 Then Me.Scale = 200
        If Ray <= 0 Or Ray > 1000 Then Ray = 1
        If RayStepping <= 0 Or RayStepping >= 360 Then RayStepping = 15

        ' A PointF is taken as the circle centre, and the stored Origin is the ellipse's top-left
        ' corner. For example, centre (3,4) with Ray 2 gives (1,2) and a 4 by 4 box. Any other
        ' value centres the circle on (0,0).
        If TypeOf (Origin) Is PointF Then
            If Origin Is Nothing Then
                Me.Origin.Y = -Ray
                Me.Origin.X = -Ray
            Else
                Me.Origin.X = CSng(Origin.X - (Ray))
                Me.Origin.Y = CSng(Origin.Y - (Ray))
            End If
        Else
            Me.Origin.Y = -Ray
            Me.Origin.X = -Ray
        End If
        AddHandler Form.Paint, AddressOf Paint
        If Me.Debug = True Then
            Form.Width = 640
            Form.Height = 480
        End If
        Form.Show()
    End Sub
    ''' <summary>
    ''' Builds a band 0.1 wide around the segment. When both spans are below 0.001, a tiny arc is
    ''' drawn instead.
    ''' </summary>
    Private Function CreateRectLine(ByVal P As GraphicsPath, ByVal PStart As PointF, ByVal PEnd As PointF)
        Dim DY As Single = Math.Abs(PEnd.Y - PStart.Y)
        Dim DX As Single = Math.Abs(PEnd.X - PStart.X)
        Dim Theta As Single = 0
        Dim DDX, DDY As Single
        Dim Squarewidth As Single = 0.05

        If (DY < 0.001 And DX < 0.001) Then
            P.StartFigure()
            P.AddArc(PStart.X, PStart.Y, Squarewidth / 2, Squarewidth / 2, 0, 360)
            Pos = 0
        ElseIf DX < 0.001 Then
            DDX = Squarewidth
            DDY = 0
            MakeRect(P, PStart, PEnd, DDX, DDY)
            Pos = 1
        ElseIf DY < 0.001 Then
            DDX = 0
            DDY = Squarewidth
            MakeRect(P, PStart, PEnd, DDX, DDY)
            Pos = 2
        Else
            Theta = CSng(Math.Atan(DY / DX))
            ' The offset is 0.05 times (sin, -cos), perpendicular to the segment. For example,
            ' (0,0) to (3,4) gives DDY 0.03 and DDX 0.04, and 0.04*3 - 0.03*4 = 0.
            DDY = CSng(Squarewidth * Math.Cos(Theta) * (Theta / Math.Abs(Theta)) * Math.Sign(PEnd.Y - PStart.Y))
            DDX = CSng(Math.Sqrt(Squarewidth * Squarewidth - DDY * DDY) * Math.Sign(PEnd.X - PStart.X))
            MakeRect(P, PStart, PEnd, DDX, DDY)
            Pos = 3
        End If
    End Function


    Private Function ShowResult() As String
        If Debug Then
            Return "(" & Pos.ToString & ") " & ControlChars.NewLine & PrevToken.GetText & ControlChars.NewLine & CurrToken.GetText
        Else : Return ""
        End If
    End Function

    ''' <summary>
    ''' Corners 1 and 4 lie on one side of the segment and 2 and 3 on the other, so the four lines
    ''' trace the outline without crossing.
    ''' </summary>
    Private Function MakeRect(ByVal P As GraphicsPath, ByVal PStart As PointF, ByVal PEnd As PointF, ByVal DX As Single, ByVal DY As Single)
        Dim Point1 As New PointF(PStart.X - DX, PStart.Y + DY)   'Punto 1
        Dim Point2 As New PointF(PStart.X + DX, PStart.Y - DY)   'Punto 2
        Dim Point3 As New PointF(PEnd.X + DX, PEnd.Y - DY)   ' Punto 3
        Dim Point4 As New PointF(PEnd.X - DX, PEnd.Y + DY)   'Punto 4
        P.StartFigure()
        P.AddLine(Point1, Point2)
        P.AddLine(Point2, Point3)
        P.AddLine(Point3, Point4)
        P.AddLine(Point4, Point1)
    End Function

    Public Function IsObjInRegion(ByVal PrevToken As Token, ByVal CurrToken As Token) As Boolean
        Me.PrevToken = PrevToken
        Me.CurrToken = CurrToken
        ' Refresh repaints at once. If Paint exits early, the previous IsInRegion is returned.
        Form.Refresh()
        Result = Me.ShowResult
        Return IsInRegion
    End Function
    Public Sub Dispose()
        Form.Dispose()
    End Sub
    Public Result As String

    Private Sub Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim TempCarattere As Carattere
        If PrevToken Is Nothing Or CurrToken Is Nothing Then Exit Sub
        Dim g As Graphics = e.Graphics
        ' Flips Y and scales model units by Scale around the form centre. With Scale 200, the
        ' point (1,1) lands 200 px right of and above the centre.
        Dim m As New System.Drawing.Drawing2D.Matrix(Scale, 0, 0, -Scale, CSng(Form.Width / 2), CSng(Form.Height / 2))
        e.Graphics.Transform = m

        MyPath = New GraphicsPath
        Select Case CurrToken.RunMode
            Case GlobalConst.G100, GlobalConst.G1
                CreateRectLine(MyPath, New PointF(PrevToken.X, PrevToken.Y), New PointF(CurrToken.X, CurrToken.Y))

                MyPath.StartFigure()
            Case GlobalConst.G2, GlobalConst.G3
                ' The arc is flattened through a temporary Carattere. Consecutive tokens from
                ' index 6 onward each become one band.
                TempCarattere = New Carattere(1, 1)
                TempCarattere.AddToken(New Token(GlobalConst.G1, PrevToken.Y, PrevToken.X, PrevToken.R))
                TempCarattere.AddToken(New Token(CurrToken.RunMode, CurrToken.Y, CurrToken.X, CurrToken.R))
                TempCarattere.ConvertToLine(5)
                For J As Integer = 7 To TempCarattere.Tokens.Count - 1
                    Dim T2 As Token = CType(TempCarattere.Tokens.Item(J - 1), Token)
                    Dim T1 As Token = CType(TempCarattere.Tokens.Item(J), Token)
                    CreateRectLine(MyPath, New PointF(T2.X, T2.Y), New PointF(T1.X, T1.Y))
                Next
                MyPath.StartFigure()

        End Select


        TargetPath = New GraphicsPath
        TargetPath.AddEllipse(Origin.X, Origin.Y, 2 * Ray, 2 * Ray)
        TargetRegion = New Region(TargetPath)
        ResultRegion = New Region(TargetPath)
        ' ResultRegion keeps only the part of the move that lies inside the circle.
        ResultRegion.Intersect(MyPath)

        If Debug Then
            Dim myPen As New Pen(Drawing.Color.Black)
            myPen.Width = -1
            g.FillRegion(Brushes.Aquamarine, TargetRegion)
            g.FillRegion(Brushes.Red, ResultRegion)
            g.DrawPath(myPen, MyPath)
            myPen.Dispose()
            ' MsgBox blocks the paint until it is dismissed.
            MsgBox(Me.ShowResult, , "Debug region")
        End If
        ' IsEmpty is judged in the transformed Graphics, so any overlap at all counts as a hit.
        If ResultRegion.IsEmpty(g) Then
            IsInRegion = False
        Else : IsInRegion = True
        End If
        ' g belongs to the paint event; what this paint made is released here.
        m.Dispose()
        MyPath.Dispose()
        TargetPath.Dispose()
        TargetRegion.Dispose()
        ResultRegion.Dispose()
    End Sub
End Class
