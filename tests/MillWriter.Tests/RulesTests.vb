Imports System.IO

''' <summary>The rules the jobs rest on: arcs, item transforms and limits, sort order, labels, settings.</summary>
Public Class RulesTests
    ''' <summary>
    ''' Rounds each coordinate to three places before joining them with a comma, so the arc points
    ''' computed in floating point compare equal to short texts such as "5,-5".
    ''' </summary>
    Private Shared Function Pt(ByVal T As Token) As String
        Return Math.Round(T.X, 3) & "," & Math.Round(T.Y, 3)
    End Function

    <Fact>
    Public Sub ArcsTurnTheWayTheirModeSaysAndGrowWhenTooShort()
        ' A half circle from (0, 0) to (10, 0) of radius 5: G3 turns counter-clockwise below the chord, G2 above.
        Dim Ccw As New Geom2D.Arco(0, 0, 10, 0, 5, 3)
        ' With a radius of exactly half the 10-long chord, the centre falls on the chord's
        ' midpoint.
        Assert.Equal(New PointF(5, 0), Ccw.GetOrigin)
        ' A 90° step over the 180° sweep gives two points: the bottom of the circle, then the end
        ' point.
        Assert.Equal({"5,-5", "10,0"}, Ccw.ArcToLine(90).Cast(Of Token).Select(AddressOf Pt))
        Assert.Equal({"5,5", "10,0"}, New Geom2D.Arco(0, 0, 10, 0, 5, 2).ArcToLine(90).Cast(Of Token).Select(AddressOf Pt))
        ' A quarter arc takes the short way round; a step wider than the sweep gives one line.
        Dim Quarter As New Geom2D.Arco(5, 0, 0, 5, 5, 3)
        ' Both (0, 0) and (5, 5) lie 5 from each end. Only (0, 0) gives a 90° counter-clockwise
        ' sweep; around (5, 5) the same turn would sweep 270°.
        Assert.Equal(New PointF(0, 0), Quarter.GetOrigin)
        ' 90° of sweep in 30° steps gives three points.
        Assert.Equal(3, Quarter.ArcToLine(30).Count)
        Assert.Equal({"0,5"}, Quarter.ArcToLine(120).Cast(Of Token).Select(AddressOf Pt))
        ' A radius shorter than half the chord is widened once by 0.0005.
        Dim Short_ As New Geom2D.Arco(0, 0, 10, 0, 4.9998, 3)
        ' Half the chord is 5, so 4.9998 falls 0.0002 short, which the widening covers, and Draw
        ' returns 1.
        Assert.Equal(1, Short_.Draw(New Drawing2D.GraphicsPath))
        ' 4.9998 + 0.0005 = 5.0003, compared to six places.
        Assert.Equal(5.0003, Short_.Raggio, 6)
        ' A radius of 4 is a whole unit short of half the chord, too far for the one widening, and
        ' Draw returns 2 instead.
        Assert.Equal(2, New Geom2D.Arco(0, 0, 10, 0, 4, 3).Draw(New Drawing2D.GraphicsPath))
    End Sub

    <Fact>
    Public Sub ItemsTransformAboutTheirOriginOrTheAxesAndKeepTheirLimits()
        UI.Run(Sub()
                   Dim P = NewProject()
                   ' The limits that follow make this a 10 by 10 square, spanning 25 to 35 on the
                   ' primary axis and 15 to 25 on the secondary.
                   Dim C = Square(P, 20, 30)
                   Dim L = C.GetLimits
                   Assert.Equal({25.0F, 35.0F, 15.0F, 25.0F}, {L.PrimaryMin, L.PrimaryMax, L.SecondaryMin, L.SecondaryMax})
                   ' Limits follow arcs through their extremes, and leave the item as it was.
                   Dim Ring As New Carattere(10, 10)
                   ' A new Carattere already holds six tokens, so these three become indices 6, 7
                   ' and 8.
                   Ring.AddToken(New Token(0, 0, 5, 0))
                   Ring.AddToken(New Token(3, 0, -5, 5))
                   Ring.AddToken(New Token(3, 0, 5, 5))
                   L = Ring.GetLimits
                   Assert.Equal({-5, 5, -5, 5}, {L.PrimaryMin, L.PrimaryMax, L.SecondaryMin, L.SecondaryMax}.Select(Function(V) CInt(Math.Round(V))))
                   ' Nine is the six starting tokens plus the three added, so GetLimits added no
                   ' points while following the arcs.
                   Assert.Equal(9, Ring.Tokens.Count)
                   ' With no added path, every limit stays at 0.
                   Assert.Equal(0, New Carattere(1, 1).GetLimits.PrimaryMax)

                   ' A flip about the origin swaps G2 and G3 only.
                   Ring.Tokens(7).RunMode = 2
                   Ring.FlipX()
                   ' After the flip, the linear token keeps mode 0 and the two arcs trade modes:
                   ' index 7 goes from 2 to 3 and index 8 from 3 to 2.
                   Assert.Equal({0, 3, 2}, Ring.Tokens.Cast(Of Token).Skip(6).Select(Function(T) CInt(T.RunMode)))
                   ' The flip negates X, so the token at (5, 0) moves to (-5, 0).
                   Assert.Equal("-5,0", Pt(Ring.Tokens(6)))

                   ' Height scales about (0, 0); SetOrigin moves every token; ClearIsoCode keeps origin and bounds.
                   C.SetOrigin(New PointF(0, 0))
                   ' Scaling the 10-high square to height 5 halves it, so the width also becomes
                   ' 5.
                   C.SetHeight(5)
                   Assert.Equal(5, C.Width)
                   ' Token 6 sits at (-5, -5) once the origin is (0, 0), and halving it about (0,
                   ' 0) gives (-2.5, -2.5).
                   Assert.Equal("-2.5,-2.5", Pt(C.Tokens(6)))
                   Assert.True(C.UpdatePath())
                   C.ClearIsoCode()
                   ' Six tokens remain, the count a new Carattere starts with.
                   Assert.Equal(6, C.Tokens.Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Sorts the array in place and lists each item's origin as X/Y, with "-" where an entry is
    ''' Nothing.
    ''' </summary>
    Private Shared Function Order(ByVal Comparer As IComparer, ByVal ParamArray Items() As Object) As String
        Array.Sort(Items, Comparer)
        Return String.Join(" ", Items.Select(Function(O) If(O Is Nothing, "-", CType(O, Carattere).GetOrigin.X & "/" & CType(O, Carattere).GetOrigin.Y)))
    End Function

    <Fact>
    Public Sub ComparersOrderByColumnThenRowToolsFirstAndNothingLast()
        UI.Run(Sub()
                   Dim P = NewProject()
                   Dim Low = Square(P, 0, -5), High = Square(P, 0, 5), Right = Square(P, 10, 50), Other = Square(P, -10, 0, ToolId:=1)
                   ' The default comparer puts smaller X first, and among equal X the larger Y
                   ' first: 0/5 comes before 0/-5.
                   Assert.Equal("-10/0 0/5 0/-5 10/50", Order(New ComplexComparer, Right, Low, High, Other))
                   Assert.Equal(1, New ComplexComparer().Compare(Nothing, Low))
                   Assert.Equal(-1, New ComplexComparer().Compare(Low, Nothing))
                   ' With the first two flags set, the result is exactly the default order
                   ' reversed.
                   Assert.Equal("10/50 0/-5 0/5 -10/0", Order(New ComplexComparer(True, True), Right, Low, High, Other))
                   ' With the third flag alone, the two tool-0 squares and the tool-0 square at
                   ' 10/50 come before the tool-1 square, however far left that one lies.
                   Assert.Equal("0/5 0/-5 10/50 -10/0", Order(New ComplexComparer(, , True), Right, Low, High, Other))
                   ' With the fourth flag False as well, the order here matches the default one
                   ' again.
                   Assert.Equal("-10/0 0/5 0/-5 10/50", Order(New ComplexComparer(, , True, False), Right, Low, High, Other))
                   ' Tools with the same label count as one tool: position decides.
                   P.ToolTable.Tol(1).Label = "T0101"
                   ' With both tools labelled alike, X decides, so the square at -10 comes first.
                   Assert.Equal("-10/0 0/5", Order(New ComplexComparer(, , True), High, Other))

                   Dim ByDiameter = Function(Items As Object()) String.Join(" ", Items.Select(Function(O) CType(O, Tool).Diameter))
                   ' Diameters are given out of order (3, 1, 2), so only a working sort yields 1 2
                   ' 3.
                   Dim Tools As Object() = {New Tool(3, "A", 0, 0, 0, , , 1), New Tool(1, "B", 0, 0, 0, , , 2), New Tool(2, "C", 0, 0, 0, , , 3)}
                   Array.Sort(Tools, New SimpleComparer("Diameter"))
                   Assert.Equal("1 2 3", ByDiameter(Tools))
                   Array.Sort(Tools, New SimpleComparer("Diameter", SortOrder.Descending))
                   Assert.Equal("3 2 1", ByDiameter(Tools))
                   ' SortOrder.None makes any two items compare equal, whatever their diameters.
                   Assert.Equal(0, New SimpleComparer("Diameter", SortOrder.None).Compare(Tools(0), Tools(2)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ValidLabelsMatchSlotBySlotIgnoringCase()
        UI.Run(Sub()
                   Dim V As New ValidLabels
                   V.Add(New ValidCombination("Y", "X", "Z"))
                   V.Add(New ValidCombination("X", "Z", "Y"))
                   Assert.Equal(1, V.IndexOf(New ValidCombination("x", "z", "y")))
                   Assert.Empty(UI.Answered)
               End Sub)
    End Sub

    <Fact>
    Public Sub IniFileReadsDefaultsAndWritesInPlace()
        Dim Path = TempFile(".ini")
        Dim Ini As New IniFile(Path)
        Assert.Equal("dflt", Ini.GetString("A", "Key", "dflt"))
        Assert.True(Ini.GetBoolean("A", "Flag", True))
        File.WriteAllText(Path, "; settings" & vbCrLf & "[A]" & vbCrLf & "Key = one " & vbCrLf & "Flag=False" & vbCrLf & vbCrLf & "[B]" & vbCrLf & "Key=two" & vbCrLf)
        Assert.Equal("one ", Ini.GetString("a", "key", ""))
        Assert.False(Ini.GetBoolean("A", "Flag", True))
        Assert.Equal("two", Ini.GetString("B", "Key", ""))
        Ini.WriteString("A", "Key", "three")
        Ini.WriteBoolean("A", "New", True)
        Ini.WriteString("C", "Key", "four")
        Assert.Equal({"; settings", "[A]", "Key=three", "Flag=False", "New=True", "", "[B]", "Key=two", "", "[C]", "Key=four"}, File.ReadAllLines(Path))
    End Sub
End Class
