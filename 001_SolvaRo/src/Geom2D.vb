' Computes circular arcs given two endpoints and a radius, using lines in slope-intercept form,
' circles and a quadratic solver for line–circle and circle–circle crossings. Arco.Update puts a
' circle of the arc's radius around each endpoint and intersects the two to get the two candidate
' centres. It then picks one centre by RunMode and measures the start angle and sweep about it
' with SetAngles. Draw and ArcToLine use the result to build a GraphicsPath arc or a list of
' straight G1 moves. Geometric failures such as parallel lines or circles that do not meet do not
' throw: they set the module-wide GeomError flag, which Update reads, clears and reports through
' its return code and the DrawError event.
Option Explicit On
Imports System.Math
Imports System.Globalization
Imports System.Drawing

Public Module Geom2D

    ''' <summary>
    ''' Shared by every object in the module. Punto, Linea, eq2grado and SetAngles set it when a
    ''' construction has no solution. Only Arco.Update reads it, and Update and the Arco
    ''' constructors reset it, so a flag raised by one object can be seen by whichever Arco checks
    ''' next.
    ''' </summary>
    Private GeomError As Boolean = False

    Event DrawError(ByVal Message As String)

    Sub RaiseError(ByVal Message As String)
        RaiseEvent DrawError(Message)
    End Sub

    ''' <summary>
    ''' A mutable point. Traslation, UnTraslation and Swap change it in place, so Update works on
    ''' copies when the original must survive.
    ''' </summary>
    Public Class Punto
        Public X As Double
        Public Y As Double
        Public Overrides Function ToString() As String
            ' Labels Y as primary and X as secondary, and ends with CR LF so several points can be
            ' joined one per line.
            Return "Primary: " & Y.ToString & " Secondary: " & X.ToString & Chr(13) & Chr(10)
        End Function

        Public Sub New(ByVal X As Double, ByVal Y As Double)
            Me.X = X
            Me.Y = Y
        End Sub

        ''' <summary>
        ''' Intersection of two lines from their m and q. For y=2x+1 and y=-x+4, X=(4-1)/(2+1)=1 and
        ''' Y=-1+4=3. A vertical line (infinite m) fixes X at its P1.X, and the other line gives Y.
        ''' Equal slopes set GeomError and leave the point at (0,0).
        ''' </summary>
        Public Sub New(ByVal L1 As Linea, ByVal L2 As Linea)

            If L1.m <> L2.m Then
                If Not Double.IsInfinity(L1.m) And Not Double.IsInfinity(L2.m) Then
                    X = (L2.q - L1.q) / (L1.m - L2.m)
                    Y = L2.m * X + L2.q
                Else
                    If Double.IsInfinity(L1.m) Then
                        X = L1.P1.X
                        Y = L2.m * X + L2.q
                    End If
                    If Double.IsInfinity(L2.m) Then
                        X = L2.P1.X
                        Y = L1.m * X + L1.q
                    End If
                End If
            Else
                GeomError = True
            End If
        End Sub

        Function Traslation(ByVal NewOrigin As Punto) As Boolean
            X -= NewOrigin.X
            Y -= NewOrigin.Y
        End Function

        Function UnTraslation(ByVal NewOrigin As Punto) As Boolean
            X += NewOrigin.X
            Y += NewOrigin.Y
        End Function

        ''' <summary>
        ''' DuePunti pairs this swap with a sign change to give a pair of circles a quarter turn and
        ''' then turn them back.
        ''' </summary>
        Function Swap() As Boolean
            Dim temp As Double
            temp = X
            X = Y
            Y = temp
        End Function

    End Class

    ''' <summary>
    ''' Keeps a line both as two points and as slope m and intercept q. The intersection code reads
    ''' only m and q; PuntoMedio and Lunghezza read only the points.
    ''' </summary>
    Public Class Linea
        Public P1, P2 As Punto
        Public m, q As Double


        Public Function DeltaX() As Double
            Return P2.X - P1.X
        End Function

        Public Function DeltaY() As Double
            Return P2.Y - P1.Y
        End Function

        Public Function PuntoMedio() As Punto
            PuntoMedio = New Punto((P1.X + P2.X) / 2, (P1.Y + P2.Y) / 2)
        End Function

        Public Function Lunghezza() As Double
            Return Sqrt((DeltaX() ^ 2) + (DeltaY() ^ 2))
        End Function

        ''' <summary>
        ''' P1 (1,1) and P2 (3,5) give m=4/2=2 and q=-2+1=-1. Equal X values make DeltaX zero, so m
        ''' becomes infinite, or NaN if the points coincide, instead of raising an error.
        ''' </summary>
        Public Sub New(ByVal P1 As Punto, ByVal P2 As Punto)
            ' retta passante per due punti
            Me.P1 = P1
            Me.P2 = P2
            m = DeltaY() / DeltaX()
            q = -m * P1.X + P1.Y
        End Sub

        ''' <summary>
        ''' Rebuilds two points on y=mx+q: (0,q), and either the X intercept (-q/m,0) or (1,q) for a
        ''' horizontal line. An infinite slope sets GeomError and leaves P2 as Nothing.
        ''' </summary>
        Public Sub New(ByVal m As Double, ByVal q As Double)
            ' retta data in forma esplicita
            Me.m = m
            Me.q = q
            P1 = New Punto(0, q)

            If m = 0 Then
                P2 = New Punto(1, q)
            ElseIf Not (Double.IsInfinity(m)) Then
                P2 = New Punto(-q / m, 0)
            Else
                GeomError = True
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Holds its centre by reference, so a circle built on an existing Punto shares that object.
    ''' DuePunti turns such centres in place and restores them.
    ''' </summary>
    Public Class Circonferenza
        Public Centro As Punto
        Public Raggio As Double
        Public Sub New(ByVal Centro As Punto, ByVal Raggio As Double)
            Me.Centro = Centro
            Me.Raggio = Raggio
        End Sub
    End Class

    Public Class DuePunti
        Public P1, P2 As Punto

        Public Function Linea() As Linea
            Return New Linea(P1, P2)
        End Function

        ''' <summary>
        ''' Substitutes y=mx+q into (x-cx)²+(y-cy)²=r². Example: y=0 against radius 5 at the origin
        ''' gives a=1, b=0, c0=-25, so the points are (5,0) and (-5,0). A tangent line gives two
        ''' equal points; no real root gives NaN points with GeomError set.
        ''' </summary>
        Public Sub New(ByVal L As Linea, ByVal C As Circonferenza)
            ' dati retta e circonferenza ne calcola le intersezioni
            Dim a, b, c0 As Double
            Dim cc As Double = C.Centro.X * C.Centro.X + C.Centro.Y * _
                    C.Centro.Y - C.Raggio * C.Raggio
            Dim eq As eq2grado
            ' Only the line's m and q enter the equation. For any finite slope a is at least 1, so
            ' the solver's 2*a is never zero.
            a = 1 + L.m * L.m
            b = 2 * (L.m * L.q - C.Centro.X - C.Centro.Y * L.m)
            c0 = L.q * L.q - 2 * C.Centro.Y * L.q + cc
            eq = New eq2grado(a, b, c0)
            P1 = New Punto(eq.s(0), L.m * eq.s(0) + L.q)
            P2 = New Punto(eq.s(1), L.m * eq.s(1) + L.q)
        End Sub

        ''' <summary>
        ''' Subtracting the two circle equations leaves the radical line a·x+b·y+c=0, and its
        ''' crossings with C1 are the common points. Example: centres (0,0) and (0,6), both radius
        ''' 5: i1=-25, i2=11, a=0, b=12, c=-36. The line is y=3 and the points are (4,3) and (-4,3).
        ''' </summary>
        Public Sub New(ByVal C1 As Circonferenza, ByVal C2 As Circonferenza)
            ' dati due circonferenze ne calcola le intersezioni
            Dim L As Linea
            Dim i1, i2, a, b, c As Double
            Dim DP As DuePunti
            Dim D As Double

            ' b is twice this difference, so it must not be zero before dividing by it. When the
            ' centres' Y values are within 0.00005, both centres are mapped (x,y)→(y,-x) in place,
            ' which makes their Y values differ whenever their X values do.
            D = C2.Centro.Y - C1.Centro.Y
            If Abs(D) < 0.00005 Then D = 0

            If D = 0 Then
                C1.Centro.Swap()
                C2.Centro.Swap()
                C1.Centro.Y *= -1
                C2.Centro.Y *= -1
            End If

            ' calcola i parametri in ocrrispondenza del vincolo 
            ' che relazione le due circonferenze
            i1 = C1.Centro.X * C1.Centro.X + C1.Centro.Y * _
                C1.Centro.Y - C1.Raggio * C1.Raggio
            i2 = C2.Centro.X * C2.Centro.X + C2.Centro.Y * _
                    C2.Centro.Y - C2.Raggio * C2.Raggio
            ' a, b, c sono i coefficienti della retta radicale
            a = 2 * (C2.Centro.X - C1.Centro.X)
            b = 2 * (C2.Centro.Y - C1.Centro.Y)
            c = i1 - i2

            L = New Linea(-a / b, -c / b)

            ' Sposta la retta attraverso i due centri
            L.P1 = New Linea(C1.Centro, C2.Centro).PuntoMedio()

            DP = New DuePunti(L, C1)

            P1 = DP.P1
            P2 = DP.P2

            ' Undoes the quarter turn. Each centre has Y negated and is then swapped, which
            ' restores it. Each result point is swapped and then has X negated, mapping (u,v) back
            ' to (-v,u).
            If D = 0 Then
                C1.Centro.Y *= -1
                C2.Centro.Y *= -1
                C1.Centro.Swap()
                C2.Centro.Swap()
                P1.Swap()
                P2.Swap()
                P1.X *= -1
                P2.X *= -1
            End If
        End Sub
    End Class

    Public Class eq2grado
        Public a As Double
        Public b As Double
        Public c As Double
        Public s(2) As Double

        Private Function Solve() As Boolean
            Dim Delta As Double
            ' Zero or positive Delta gives two roots, equal when Delta is zero. Negative Delta
            ' marks both slots NaN and sets GeomError. The roots are computed only here at
            ' construction.
            Delta = b * b - 4 * a * c
            If Delta >= 0 Then
                s(0) = (-b + Sqrt(Delta)) / (2 * a)
                s(1) = (-b - Sqrt(Delta)) / (2 * a)
            Else
                GeomError = True
                s(0) = Double.NaN
                s(1) = Double.NaN
            End If
        End Function

        Public Sub New(ByVal a As Double, ByVal b As Double, ByVal c As Double)
            Me.a = a
            Me.b = b
            Me.c = c
            Solve()
        End Sub
    End Class

    ''' <summary>
    ''' Centre, start angle and sweep are recomputed by Update on every draw, origin read or split
    ''' into lines, so changes to Raggio or RunMode take effect on the next call.
    ''' </summary>
    Public Class Arco

        Private StartPoint As New Punto(0, 0)
        Private EndPoint As New Punto(0, 0)
        Public Raggio As Double = 0
        Public RunMode As Byte
        Private CentroArco As New Punto(0, 0)
        ''' <summary>
        ''' Degrees throughout. SetAngles leaves StartAngle in 0..360 and gives SweepAngle a
        ''' magnitude of at most 180.
        ''' </summary>
        Private Angle As Double = 0
        Private SweepAngle As Double = 0
        Private StartAngle As Double = 0

        Private Function RadToDeg(ByVal Angle As Double) As Double
            Return Angle * (180 / PI)
        End Function

        Private Function DegToRad(ByVal Angle As Double) As Double
            Return Angle * (PI / 180)
        End Function

        ''' <summary>
        ''' Reruns Update on each read. If Update fails before choosing a centre, the previous one
        ''' is returned, which is (0,0) at first.
        ''' </summary>
        Public ReadOnly Property GetOrigin() As PointF
            Get
                Update()
                Return New PointF(CentroArco.X, CentroArco.Y)
            End Get
        End Property

        ''' <summary>
        ''' Adds the arc through its bounding square (centre ± radius) with the degree angles AddArc
        ''' expects. Returns Update's code: 1 means the radius was enlarged, and 2 means nothing was
        ''' added. With StartFigure False the arc joins the figure already open in the path.
        ''' </summary>
        Public Function Draw(ByVal p As System.Drawing.Drawing2D.GraphicsPath, Optional ByVal StartFigure As Boolean = True) As Integer
            Dim r As Integer = Update()

            If r = 2 Then Return r

            Dim x0, y0, w, h, st, sw As Single

            x0 = Convert.ToSingle((CentroArco.X - Raggio), System.Globalization.CultureInfo.InvariantCulture)
            y0 = Convert.ToSingle((CentroArco.Y - Raggio), System.Globalization.CultureInfo.InvariantCulture)
            w = Convert.ToSingle((Raggio * 2), System.Globalization.CultureInfo.InvariantCulture)
            h = Convert.ToSingle((Raggio * 2), System.Globalization.CultureInfo.InvariantCulture)
            st = Convert.ToSingle((StartAngle), System.Globalization.CultureInfo.InvariantCulture)
            sw = Convert.ToSingle((SweepAngle), System.Globalization.CultureInfo.InvariantCulture)
            If StartFigure Then p.StartFigure()
            p.AddArc(x0, y0, w, h, st, sw)
            Return r
        End Function

        ''' <summary>
        ''' Splits the arc into chords of at most StepAngle degrees, returned as G1 tokens whose
        ''' last one is always EndPoint. Sweep 90 with step 30 gives Pezzi 3 and TollValue 0: points
        ''' at +30 and +60, then EndPoint in place of the third. Sweep 100 gives 3 and 0.333, so all
        ''' three points are emitted and EndPoint is appended.
        ''' </summary>
        Public Function ArcToLine(ByVal StepAngle As Single) As ArrayList

            Dim Pezzi As Integer
            Dim AngCorrente As Double
            Dim AngStep As Double
            Dim ArcPoint As Punto
            Dim TollValue As Double
            Dim L As New ArrayList
            Dim t As Token

            Update()

            StepAngle = Abs(StepAngle)

            If Abs(StepAngle) >= Abs(SweepAngle) Then
                t = New Token(GlobalConst.G1, EndPoint.Y, EndPoint.X, 0, Single.NaN)
                L.Add(t)
                Return L
            End If

            Pezzi = CType(Fix(SweepAngle / StepAngle), Integer)
            TollValue = (SweepAngle / StepAngle) - Pezzi
            Pezzi = Abs(Pezzi)

            AngCorrente = DegToRad(StartAngle)
            ' The sign of the sweep makes a negative SweepAngle walk downward from StartAngle.
            AngStep = DegToRad(StepAngle) * Sign(SweepAngle)

            For i As Integer = 1 To Pezzi
                AngCorrente += AngStep
                ArcPoint = New Punto(Raggio * Cos(AngCorrente), Raggio * Sin(AngCorrente))

                ' The point is found around (0,0) and then moved by the centre.
                ArcPoint.UnTraslation(New Punto(GetOrigin.X, GetOrigin.Y))

                If i = Pezzi Then
                    If Abs(TollValue) <= 0.00005 Then
                        t = New Token(GlobalConst.G1, EndPoint.Y, EndPoint.X, 0, Single.NaN)
                        L.Add(t)
                        Return L
                    End If
                End If
                t = New Token(GlobalConst.G1, ArcPoint.Y, ArcPoint.X, 0, Single.NaN)
                L.Add(t)
            Next i

            t = New Token(GlobalConst.G1, EndPoint.Y, EndPoint.X, 0, Single.NaN)
            L.Add(t)

            Return L
        End Function

        ''' <summary>
        ''' P1 and P2 are already relative to the candidate centre. Coordinates within 0.00005 of
        ''' zero are snapped to zero in the objects passed in, so points near an axis get exact 90
        ''' or 270.
        ''' </summary>
        Private Function SetAngles(ByVal P1 As Punto, ByVal P2 As Punto) As Boolean
            Dim m As Double
            StartAngle = Double.NaN
            Dim EndAngle As Double = Double.NaN
            Angle = Double.NaN

            Try
                If Abs(P1.X) < 0.00005 Then
                    P1.X = 0
                End If

                If Abs(P1.Y) < 0.00005 Then
                    P1.Y = 0
                End If

                If Abs(P2.X) < 0.00005 Then
                    P2.X = 0
                End If

                If Abs(P2.Y) < 0.00005 Then
                    P2.Y = 0
                End If

                If P1.X = 0 And P1.Y = 0 Then
                    GeomError = True
                    Exit Try
                End If

                If P1.X = 0 Then
                    If P1.Y >= 0 Then
                        StartAngle = 90
                    Else
                        StartAngle = 270
                    End If
                End If

                If P2.X = 0 Then
                    If P2.Y >= 0 Then
                        EndAngle = 90
                    Else
                        EndAngle = 270
                    End If
                End If

                If Abs(P1.X - P2.X) < 0.00005 And Abs(P1.Y - P2.Y) < 0.00005 Then
                    StartAngle = 0
                    EndAngle = 360
                    Angle = 360
                    Exit Try
                End If

                ' Atan only returns -90..90, so the quadrant is fixed afterwards. (-1,1) gives
                ' -45, and since m and Y differ in sign it becomes 135. (-1,-1) gives 45+180=225.
                ' (-1,0) has matching zero signs, and its negative X lifts 0 to 180.
                If Double.IsNaN(StartAngle) = True Then
                    m = P1.Y / P1.X
                    StartAngle = RadToDeg(Math.Atan(m))
                    If Sign(m) <> Sign(P1.Y) Then
                        StartAngle += 180
                    ElseIf Sign(P1.X) < 0 Then
                        StartAngle += 180
                    End If
                End If

                If Double.IsNaN(EndAngle) = True Then
                    m = P2.Y / P2.X
                    EndAngle = RadToDeg(Atan(m))
                    If Sign(m) <> Sign(P2.Y) Then
                        EndAngle += 180
                    ElseIf Sign(P2.X) < 0 Then
                        EndAngle += 180
                    End If
                End If

                ' For example, (1,-1) gives -45, which becomes 315.
                If StartAngle < 0 Then
                    StartAngle += 360
                End If

                If EndAngle < 0 Then
                    EndAngle += 360
                End If

                Angle = EndAngle - StartAngle

                If Angle > 180 Then
                    If Abs(Angle - 180) < 0.00005 Then
                        Angle = 180
                    End If
                Else
                    If Abs(Angle + 180) < 0.00005 Then
                        Angle = 180
                    End If
                End If

                ' Wraps by 360 to the side of magnitude at most 180: start 350 and end 10 give
                ' -340, which becomes +20. Values near ±180 were snapped to +180 above. For that
                ' exact half circle RunMode G2 gets -180 and every other mode +180.
                Select Case Abs(Angle)
                    Case Is > 180
                        If Sign(Angle) = 1 Then
                            Angle = Angle - 360
                        Else
                            Angle = Angle + 360
                        End If
                        SweepAngle = Angle
                    Case Is < 180
                        SweepAngle = Angle
                    Case 180
                        If RunMode = GlobalConst.G2 Then
                            SweepAngle = -Angle
                        Else
                            SweepAngle = Angle
                        End If
                End Select

            Catch
            End Try

        End Function

        ''' <summary>
        ''' The two crossings of circles of radius Raggio around the endpoints are the possible
        ''' centres: endpoints (0,0) and (0,6) with radius 5 give (4,3) and (-4,3). If the circles
        ''' miss, Raggio is raised once by 0.0005 and kept, and the result is 1. A second miss
        ''' raises DrawError and returns 2 before any centre is chosen.
        ''' </summary>
        Private Function Update() As Integer
            Dim C1 As New Circonferenza(StartPoint, Raggio)
            Dim C2 As New Circonferenza(EndPoint, Raggio)
            ' The circles share StartPoint and EndPoint by reference. DuePunti may turn them a
            ' quarter turn but restores them before returning.
            Dim DP As DuePunti = New DuePunti(C1, C2)
            Update = 0
            If GeomError Then
                GeomError = False
                Raggio += 0.0005
                C1 = New Circonferenza(StartPoint, Raggio)
                C2 = New Circonferenza(EndPoint, Raggio)
                DP = New DuePunti(C1, C2)
                If GeomError Then
                    RaiseError("Geom Error detected and NOT recovered.")
                    GeomError = False
                    Update = 2
                    Exit Function
                End If
                Update = 1
            End If
            Dim P1, P2 As Punto

            ' These are copies because Traslation and SetAngles change the points they receive,
            ' and StartPoint and EndPoint must stay absolute.
            P1 = New Punto(StartPoint.X, StartPoint.Y)
            P2 = New Punto(EndPoint.X, EndPoint.Y)
            P1.Traslation(DP.P1)
            P2.Traslation(DP.P1)

            SetAngles(P1, P2)

            ' Switching to the other centre
            ' reverses the sweep's sign, so mode 2 keeps the centre with a negative Angle and
            ' mode 3 the one with a positive Angle. Other modes leave CentroArco as it was.
            If RunMode = GlobalConst.G2 Then
                If Angle > 0 Then
                    CentroArco = DP.P2
                    P1.UnTraslation(DP.P1)
                    P2.UnTraslation(DP.P1)
                    P1.Traslation(DP.P2)
                    P2.Traslation(DP.P2)
                    SetAngles(P1, P2)
                Else
                    CentroArco = DP.P1
                End If
            ElseIf RunMode = GlobalConst.G3 Then
                If Angle > 0 Then
                    CentroArco = DP.P1
                Else
                    CentroArco = DP.P2
                    P1.UnTraslation(DP.P1)
                    P2.UnTraslation(DP.P1)
                    P1.Traslation(DP.P2)
                    P2.Traslation(DP.P2)
                    SetAngles(P1, P2)
                End If
            End If

            ' Catches flags raised after the intersection step, such as SetAngles finding the
            ' start point on the centre.
            If GeomError Then
                RaiseError("Geom Error detected and NOT recovered (2)")
                GeomError = False
                Update = 2
            End If

        End Function

        ''' <summary>
        ''' Resets the shared GeomError so a flag left by earlier work is not charged to this arc.
        ''' Nothing is computed until Update runs.
        ''' </summary>
        Public Sub New(ByVal P1x As Double, ByVal P1y As Double, ByVal P2x As Double, ByVal P2y As Double, ByVal R As Double, ByVal RunMode As Byte)
            StartPoint.X = P1x
            StartPoint.Y = P1y
            EndPoint.X = P2x
            EndPoint.Y = P2y
            Raggio = R
            CentroArco = New Punto(0.0, 0.0)
            Me.RunMode = RunMode
            GeomError = False
        End Sub

        Public Sub New(ByVal PrevToken As Token, ByVal CurToken As Token)
            StartPoint.X = PrevToken.X
            StartPoint.Y = PrevToken.Y
            EndPoint.X = CurToken.X
            EndPoint.Y = CurToken.Y
            Raggio = CurToken.R
            CentroArco = New Punto(0.0, 0.0)
            RunMode = CurToken.RunMode
            GeomError = False
        End Sub

    End Class
End Module
