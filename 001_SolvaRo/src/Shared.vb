Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Globalization
''' <summary>
''' Wraps culture-aware number formatting with a stored default format and culture, plus
''' invariant-culture parsing back to Double.
''' </summary>
Public Class Format
    Private MyStringFormat As String
    Private MyCulture As String

    ''' <summary>
    ''' Narrows the Double to Single and formats it with the format and culture given to the
    ''' constructor. With the default format " {0,9:0.000} ", 3.14159 becomes the value rounded to
    ''' three decimals, right-aligned in nine characters and framed by one space on each side; the
    ''' culture picks the decimal separator.
    ''' </summary>
    Public Function Format(ByVal Value As Double)
        Dim SingleValue As Single = Value
        Return Format(SingleValue, MyStringFormat, MyCulture, False)
    End Function

    ''' <summary>
    ''' The CultureInfo is built before the Try, so an unknown culture name throws to the caller.
    ''' Only a failure inside String.Format, such as a malformed format string, is turned into the
    ''' text "INVALID".
    ''' </summary>
    Public Function Format(ByVal Value As Single, ByVal StringFormat As String, ByVal Culture As String, Optional ByVal UseUserOverride As Boolean = False) As String
        Dim TheCulture As New System.Globalization.CultureInfo(Culture, UseUserOverride)
        Try
            Return String.Format(TheCulture, StringFormat, Value)
        Catch ex As Exception
            Return "INVALID"
        End Try
    End Function

    ''' <summary>
    ''' Parses with the invariant culture so the result does not depend on the machine's regional
    ''' settings; any text that fails to convert yields Double.NaN instead of throwing.
    ''' </summary>
    Public Function Format(ByVal Value As String) As Double
        Try
            Return Convert.ToDouble(Value, CultureInfo.InvariantCulture)
        Catch ex As Exception
            Return Double.NaN
        End Try
    End Function


    ''' <summary>
    ''' Stores the defaults that the one-argument Double overload of Format uses.
    ''' </summary>
    Public Sub New(Optional DefaultStringFormat As String = " {0,9:0.000} ", Optional DefaultCulture As String = "")
        MyStringFormat = DefaultStringFormat
        MyCulture = DefaultCulture
    End Sub
End Class

Public Class ScreenScale
    ''' <summary>
    ''' Calls VideoFunc.ScreenAdapting afresh on every read; nothing is cached here.
    ''' </summary>
    Public Shared ReadOnly Property MmPerPixel As Double
        Get
            Return SolvaRo.VideoFunc.ScreenAdapting(14.095)
        End Get
    End Property
End Class


''' <summary>
''' Two pairs of minimum and maximum values, all starting at 0. ToString prints them in the form
''' {Primary Min:… Primary Max:… Secondary Min:… Secondary Max:…}.
''' </summary>
Public Class Limits
    Public PrimaryMin As Single = 0
    Public PrimaryMax As Single = 0
    Public SecondaryMin As Single = 0
    Public SecondaryMax As Single = 0

    Overrides Function ToString() As String
        Return "{Primary Min:" & PrimaryMin.ToString & " Primary Max:" & PrimaryMax.ToString & _
            " Secondary Min:" & SecondaryMin.ToString & " Secondary Max:" & SecondaryMax.ToString & "}"
    End Function
End Class


''' <summary>
''' A circular or rectangular outline built from tokens in a private Carattere. Type records which
''' constructor built it, and the size properties read it.
''' </summary>
<Serializable()> Public Class WorkSet
    Private Carattere As Carattere
    Public Type As String
    Public Name As String

    ''' <summary>
    ''' For a circle the Carattere is 2*Ray wide, so halving it gives the radius back; Ray 5 gives a
    ''' 10-wide Carattere and a Width of 5. For any other Type the Select matches nothing, so the
    ''' property returns 0.
    ''' </summary>
    ReadOnly Property Width As Single
        Get
            Select Case Type
                Case "Circle"
                    Return Carattere.Width / 2
                Case "Rectangle"
                    Return Carattere.Width
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Mirrors Width: a circle's Carattere is 2*Ray high, so this returns Ray, and a rectangle
    ''' returns its full height.
    ''' </summary>
    ReadOnly Property Height As Single
        Get
            Select Case Type
                Case "Circle"
                    Return Carattere.Height / 2
                Case "Rectangle"
                    Return Carattere.Height
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Position comes from the Carattere origin, which SetOrigin moves.
    ''' </summary>
    ReadOnly Property Y As Single
        Get
            Return Carattere.GetOrigin.Y
        End Get
    End Property
    ReadOnly Property X As Single
        Get
            Return Carattere.GetOrigin.X
        End Get
    End Property

    ''' <summary>
    ''' The first token is a G100 at (0, Ray), followed by four G3 tokens. The last G3 ends on the
    ''' same (0, Ray) values as the first token, so the outline closes.
    ''' </summary>
    Sub New(ByVal Ray As Single)
        Carattere = New Carattere(2 * Ray, 2 * Ray)
        Carattere.AddToken(New Token(GlobalConst.G100, 0, Ray, 0, Single.NaN))
        Carattere.AddToken(New Token(GlobalConst.G3, Ray, 0, Ray, Single.NaN))
        Carattere.AddToken(New Token(GlobalConst.G3, 0, -Ray, Ray, Single.NaN))
        Carattere.AddToken(New Token(GlobalConst.G3, -Ray, 0, Ray, Single.NaN))
        Carattere.AddToken(New Token(GlobalConst.G3, 0, Ray, Ray, Single.NaN))
        Carattere.UpdatePath()
        Type = "Circle"
    End Sub

    ''' <summary>
    ''' The first token is a G100 at (-Height/2, -Width/2), followed by four G1 corners. The last G1
    ''' repeats the starting values, so the rectangle closes, and the outline is centred on the
    ''' origin.
    ''' </summary>
    Sub New(ByVal Width As Single, ByVal Height As Single)
        Carattere = New Carattere(Width, Height)
        Carattere.AddToken(New Token(GlobalConst.G100, -Height / 2, -Width / 2, 0, Single.NaN))
        Carattere.AddToken(New Token(GlobalConst.G1, -Height / 2, Width / 2, 0, Single.NaN))
        Carattere.AddToken(New Token(GlobalConst.G1, Height / 2, Width / 2, 0, Single.NaN))
        Carattere.AddToken(New Token(GlobalConst.G1, Height / 2, -Width / 2, 0, Single.NaN))
        Carattere.AddToken(New Token(GlobalConst.G1, -Height / 2, -Width / 2, 0, Single.NaN))
        Carattere.UpdatePath()
        Type = "Rectangle"
    End Sub

    ''' <summary>
    ''' UpdatePath runs after the origin moves, as after every token or position change in this
    ''' code, so the path that is drawn follows the new position.
    ''' </summary>
    Sub SetOrigin(ByVal P As PointF)
        Carattere.SetOrigin(P)
        Carattere.UpdatePath()
    End Sub

    ''' <summary>
    ''' Draws the outline with a faint white dashed pen (alpha 60) for every pen role. The pen width
    ''' is the reciprocal of the horizontal DPI, and the pen is disposed once the call returns.
    ''' </summary>
    Sub Paint(ByRef sender As Object, ByRef e As PaintEventArgs)
        ' Create a pen.
        Dim Pen As Pen
        Pen = New Pen(Color.FromArgb(60, Color.White))
        Dim DashValues As Single() = {4.0F, 4.0F, 8.0F, 4.0F, 12.0F, 4.0F}
        Pen.DashPattern = DashValues

        Pen.Width = 1 / e.Graphics.DpiX
        Carattere.Draw(e.Graphics, Pen, Pen, Pen, Pen, Pen, False, False, False, 255, False, True)
        Pen.Dispose()
    End Sub

    Overrides Function ToString() As String
        Return "(" & Type & ") " & Name
    End Function
End Class

''' <summary>
''' An ordered list of Carattere items laid out in rows. CurrentRow is the row that the next
''' horizontal AddCar fills, and TypeOfString holds a StringType value stored as a Byte.
''' </summary>
<Serializable()> Public Class Stringa
    Public Car As ArrayList
    Public CurrentRow As Integer
    Public TypeOfString As Byte

    Overrides Function ToString() As String
        Return "Objects"
    End Function

    ''' <summary>
    ''' Deep copy by serializing into memory and reading it back. Every object reachable from Car
    ''' must be serializable, or Serialize throws.
    ''' </summary>
    Public Function Clone() As Stringa
        Dim BF As New BinaryFormatter
        Dim MS As New MemoryStream
        BF.Serialize(MS, Me)
        MS.Position = 0
        Return BF.Deserialize(MS)
    End Function


    ''' <summary>
    ''' Sum of the widths of all items, across every row.
    ''' </summary>
    Public Function GetLenght() As Single
        Dim Lenght As Single = 0
        For Each Element As Carattere In Car
            Lenght += Element.Width
        Next
        Return Lenght
    End Function

    ''' <summary>
    ''' Sum of widths on one row only. AddCar uses it as the x offset where the next item on that
    ''' row starts.
    ''' </summary>
    Public Function GetLenght(ByVal CurrentRow As Integer) As Single
        Dim Lenght As Single = 0
        For Each Element As Carattere In Car
            If Element.Row = CurrentRow Then
                Lenght += Element.Width
            End If
        Next
        Return Lenght
    End Function

    ''' <summary>
    ''' Returns 0 when no item is on the row.
    ''' </summary>
    Public Function GetMaxHeight(ByVal Row As Integer) As Single
        Dim Max As Single = 0
        For Each Element As Carattere In Car
            If Element.Row = Row AndAlso Element.Height > Max Then
                Max = Element.Height
            End If
        Next
        Return Max
    End Function

    Public Function RecordCount() As Integer
        Return Car.Count
    End Function

    ''' <summary>
    ''' Returns True for an empty list, since no item fails the check.
    ''' </summary>
    Public Function AllSelected() As Boolean
        For Each Element As Carattere In Car
            If Not Element.Selected Then Return False
        Next
        Return True
    End Function


    ''' <summary>
    ''' Stores C.Clone, not C itself, without positioning or tool data.
    ''' </summary>
    Public Function AddCar(ByVal C As Carattere) As Boolean
        Car.Add(C.Clone)
        Return True
    End Function


    ''' <summary>
    ''' Only HORIZONTAL_GCODE places an item. The other types show a message and fall out of the
    ''' function, which then returns False. The clone takes the tool and height, and is then placed
    ''' after the items already on CurrentRow.
    ''' </summary>
    Public Function AddCar(ByVal C As Carattere, ByVal Size As Single, ByRef Tool As Tool, Optional ByVal ToolCompensation As Boolean = True) As Boolean
        Dim Car2 As Carattere
        Car2 = C.Clone
        Car2.Tool = Tool

        Car2.SetHeight(Size)

        Select Case TypeOfString
            Case StringType.HORIZONTAL_GCODE
                ' Widens the item by one tool diameter on each side. For example, width 8 with
                ' diameter 1 becomes 10, and the bounds are reset to half-extents 5 and Height/2.
                If ToolCompensation Then
                    Car2.Width += 2 * Car2.Tool.Diameter
                    Car2.ReSetBounds(Car2.Width / 2, Car2.Height / 2)
                End If
                ' Shifts by the row's current length plus half the new width; the new item is not
                ' in Car yet, so it is not counted. A row with widths 10 and 12 and a new width of
                ' 10 gives a shift of 22 + 5 = 27. The Y shift stacks rows downward: row 2 at
                ' height 10 moves by -20.
                Car2.ShiftX(Me.GetLenght(CurrentRow) + (Car2.Width) / 2)
                Car2.ShiftY(-Car2.Height * CurrentRow)
                Car2.Selected = False
                Car2.Row = CurrentRow
                Car2.UpdatePath()
                Car.Add(Car2)
                Return True
            Case StringType.VERTICAL_GCODE
                MsgBox("Not implemeted")
            Case StringType.HOLES
                MsgBox("Not implemeted")
            Case StringType.UNKNOWN
                MsgBox("Type Unknown")
        End Select
    End Function

    ''' <summary>
    ''' Valid indices are 0 to Count-1; anything else returns False and leaves the list unchanged.
    ''' </summary>
    Public Function RemoveCar(ByVal Index As Integer) As Boolean
        If Index < 0 Or Index > Car.Count - 1 Then Return False
        Car.RemoveAt(Index)
        Return True
    End Function

    ''' <summary>
    ''' CurrentRow goes back to the row of the removed item, so the next AddCar continues on that
    ''' row. On an empty list nothing happens.
    ''' </summary>
    Public Sub RemoveLastCar()
        If Car.Count > 0 Then
            CurrentRow = Car(Car.Count - 1).Row
            Car.RemoveAt(Car.Count - 1)
        End If
    End Sub


    ''' <summary>
    ''' Returns the index of the first item with a matching KeyCode, or -1 if there is none.
    ''' </summary>
    Public Function IndexOfKeyCode(ByVal Keycode As Integer) As Integer
        For I = 0 To Car.Count - 1
            If Car(I).KeyCode = Keycode Then Return I
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Rotates every item by the same Alpha about Point and rebuilds each path afterwards.
    ''' </summary>
    Public Function Rotate(ByVal Alpha As Single, Optional ByVal Point As Object = Nothing)
        For Each C As Carattere In Car
            C.Rotate(Alpha, Point)
            C.UpdatePath()
        Next
    End Function

    ''' <summary>
    ''' Reads through SavedTypesBinder, so only the types it allows can be built. Only the Car list
    ''' comes from the file; CurrentRow and TypeOfString keep their values. FileMode.Open throws if
    ''' the file does not exist, and the stream closes even when deserializing fails.
    ''' </summary>
    Public Function Load(Path As String) As Boolean
        Dim FS As New FileStream(Path, FileMode.Open)
        Dim BF As New BinaryFormatter()
        BF.Binder = New SavedTypesBinder
        Try
            Car = BF.Deserialize(FS)
        Finally
            FS.Close()
        End Try
    End Function


    ''' <summary>
    ''' Trims each token list's spare capacity, then writes only the Car list. FileMode.Create
    ''' overwrites an existing file, and the stream closes in Finally whether or not Serialize
    ''' succeeds.
    ''' </summary>
    Public Function Save(Path As String) As Boolean
        For Each C As Carattere In Car
            C.Tokens.TrimToSize()
        Next
        Dim FS As New FileStream(Path, FileMode.Create)
        Dim BF As New BinaryFormatter()
        Try
            BF.Serialize(FS, Car)
        Finally
            FS.Close()
        End Try
    End Function

    Public Sub Draw(ByVal Gr As System.Drawing.Graphics, ByVal P As System.Drawing.Pen)
        For Each C As Carattere In Car
            C.Draw(Gr, P)
        Next
    End Sub

    Public Sub Draw(ByVal Gr As System.Drawing.Graphics, ByVal PenBounds As System.Drawing.Pen, ByVal PenG100 As System.Drawing.Pen, ByVal PenG1 As System.Drawing.Pen, ByVal PenG2 As System.Drawing.Pen, ByVal PenG3 As System.Drawing.Pen, Optional ByVal DrawRapid As Boolean = True, Optional ByVal DrawBounds As Boolean = False, Optional ByVal UseInternalCharPenSize As Boolean = False, Optional ByVal AlphaBlending As Integer = 255, Optional ByVal ShowModes As Boolean = False, Optional ByVal ShowHideTool As Boolean = True)
        For Each C As Carattere In Car
            C.Draw(Gr, PenBounds, PenG100, PenG1, PenG2, PenG3, DrawRapid, DrawBounds, UseInternalCharPenSize, AlphaBlending, ShowModes, ShowHideTool)
        Next
    End Sub

    ''' <summary>
    ''' Stops at the first item that reports a hit.
    ''' </summary>
    Public Function IsMouseOnRegion(ByVal GraphicObj As Object, ByVal Graphic As System.Drawing.Graphics) As Boolean
        For I = 0 To Car.Count - 1
            If Car(I).IsMouseOnRegion(GraphicObj, Graphic) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Stops at the first item whose origin lies in the rectangle.
    ''' </summary>
    Function IsOriginInRect(ByVal GraphicObj As Object, ByVal Graphic As System.Drawing.Graphics, ByVal Rectangle As Rectangle) As Boolean
        For I = 0 To Car.Count - 1
            If Car(I).IsOriginInRect(GraphicObj, Graphic, Rectangle) Then
                Return True
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' The list starts empty on row 0, and the given type replaces the UNKNOWN placeholder.
    ''' </summary>
    Public Sub New(Optional ByVal Type As StringType = StringType.UNKNOWN)
        Car = New ArrayList()
        CurrentRow = 0
        TypeOfString = StringType.UNKNOWN
        Car.Clear()
        TypeOfString = Type
    End Sub

    ''' <summary>
    ''' Any exception from Load, such as a missing file or a type the binder rejects, propagates out
    ''' of the constructor.
    ''' </summary>
    Public Sub New(ByVal Path As String)
        Me.New(StringType.UNKNOWN)
        Load(Path)
    End Sub
End Class

''' <summary>
''' Holds one tool's settings. ID is fixed at construction, and tool 0 cannot be deactivated.
''' </summary>
<Serializable()> Public Class Tool
    Private MyID As Integer
    Private MyDiameter As Single

    Private MyDescription As String
    Private MyVideoColor As Color
    Private MyLabel As String

    Private MySlaveWorkPos As Single
    Private MySlaveReleasePos As Single

    Private MySpindle As Single

    Private MyActive As Boolean = False
    Private MyFeed As Single

    Private MyPrimaryStartPos As Single = 0
    Private MySecondaryStartPos As Single = 0
    Private MySlaveStartPos As Single = 0

    Public Property PrimaryStartPos As Single
        Get
            Return MyPrimaryStartPos
        End Get
        Set(value As Single)
            MyPrimaryStartPos = value
        End Set
    End Property

    Public Property SecondaryStartPos As Single
        Get
            Return MySecondaryStartPos
        End Get
        Set(value As Single)
            MySecondaryStartPos = value
        End Set
    End Property

    Public Property SlaveStartPos As Single
        Get
            Return MySlaveStartPos
        End Get
        Set(value As Single)
            MySlaveStartPos = value
        End Set
    End Property


    Public Property Feed As Single
        Get
            Return MyFeed
        End Get
        Set(value As Single)
            MyFeed = value
        End Set
    End Property

    ''' <summary>
    ''' When ID is 0 the value is forced to True, and the message appears only when the caller tries
    ''' to turn it off. Other IDs store the value as given.
    ''' </summary>
    Public Property Active As Boolean
        Get
            Return MyActive
        End Get
        Set(ByVal value As Boolean)
            If ID = 0 And Not value Then MsgBox("You cannot disable Tool 0.", MsgBoxStyle.Information, "Tools Info")
            If ID = 0 Then MyActive = True : Exit Property
            MyActive = value
        End Set
    End Property


    ReadOnly Property ID As Integer
        Get
            Return MyID
        End Get
    End Property

    ''' <summary>
    ''' A negative value is ignored, so the previous diameter stays, and that is 0 on a new Tool.
    ''' </summary>
    Property Diameter As Single
        Get
            Return MyDiameter
        End Get
        Set(ByVal value As Single)
            If value < 0 Then Exit Property
            MyDiameter = value
        End Set
    End Property

    Property Description As String
        Get
            Return MyDescription
        End Get
        Set(ByVal value As String)
            MyDescription = value
        End Set
    End Property

    Property VideoColor As Color
        Get
            Return MyVideoColor
        End Get
        Set(ByVal value As Color)
            MyVideoColor = value
        End Set
    End Property

    ''' <summary>
    ''' A blank or whitespace-only label is stored as "Void".
    ''' </summary>
    Property Label As String
        Get
            Return MyLabel
        End Get
        Set(ByVal value As String)
            If value.Trim = "" Then MyLabel = "Void" : Exit Property
            MyLabel = value
        End Set
    End Property

    Property SlaveWorkPos As Single
        Get
            Return MySlaveWorkPos
        End Get
        Set(ByVal value As Single)
            MySlaveWorkPos = value
        End Set
    End Property

    Property SlaveReleasePos As Single
        Get
            Return MySlaveReleasePos
        End Get
        Set(ByVal value As Single)
            MySlaveReleasePos = value
        End Set
    End Property


    Property Spindle As Single
        Get
            Return MySpindle
        End Get
        Set(ByVal value As Single)
            MySpindle = value
        End Set
    End Property

    ''' <summary>
    ''' The ID is right-aligned in three characters: ID 7 with label "Drill" gives "[ID:  7] Drill".
    ''' </summary>
    Overrides Function ToString() As String
        Return "[ID:" & String.Format("{0,3:0}", ID) & "] " & Label.Trim
    End Function

    ''' <summary>
    ''' Deep copy through an in-memory serialization round trip.
    ''' </summary>
    Public Function Clone() As Tool
        Dim BF As New BinaryFormatter
        Dim MS As New MemoryStream
        BF.Serialize(MS, Me)
        MS.Position = 0
        Return BF.Deserialize(MS)
    End Function


    ''' <summary>
    ''' MyID is set first because the Active setter reads ID; tool 0 therefore ends up active even
    ''' when Active is False. VideoColor is Object so that omitting it, or passing anything that is
    ''' not a Color, falls back to Green.
    ''' </summary>
    Sub New(ByVal Diameter As Single, ByVal Label As String, ByVal SlaveWorkPos As Single, _
            ByVal SlaveReleasePos As Single, ByVal Spindle As Single, Optional ByVal VideoColor As Object = Nothing, _
            Optional ByVal Description As String = "", Optional ByVal ID As Integer = 0, Optional ByVal Active As Boolean = False, Optional ByVal Feed As Single = 0)

        Me.MyID = ID
        Me.Diameter = Diameter
        Me.Description = Description
        If TypeOf VideoColor Is Color Then
            Me.VideoColor = VideoColor
        Else
            Me.VideoColor = Color.Green
        End If
        Me.Label = Label
        Me.SlaveWorkPos = SlaveWorkPos
        Me.SlaveReleasePos = SlaveReleasePos
        Me.Spindle = Spindle
        Me.Active = Active
        Me.Feed = Feed
    End Sub

End Class
''' <summary>
''' A collection of tools where IDs run from 0 to 255 and each ID appears only once through AddTool.
''' </summary>
<Serializable()> Public Class Tools
    Public Tol As ArrayList
    ''' <summary>
    ''' Works on a clone of T. An ID outside 0 to 255 leaves the function with the default False,
    ''' and a duplicate ID returns False without adding.
    ''' </summary>
    Function AddTool(ByVal T As Tool) As Boolean
        Dim NewTool As Tool = T.Clone
        If NewTool.ID < 0 Or NewTool.ID > 255 Then Exit Function
        For Each X As Tool In Tol
            If X.ID = NewTool.ID Then Return False
        Next
        Tol.Add(NewTool)
        Return True
    End Function

    ''' <summary>
    ''' An empty list or ID 0 returns False, so tool 0 cannot be removed here. Only the first tool
    ''' with a matching ID is removed.
    ''' </summary>
    Function RemoveTool(ByVal ID As Integer) As Boolean
        If Tol.Count <= 0 Then Exit Function
        If ID = 0 Then Exit Function
        For i = 0 To Tol.Count - 1
            If Tol.Item(i).ID = ID Then
                Tol.RemoveAt(i)
                Return True
            End If
        Next

        Return False
    End Function

    Sub New()
        Tol = New ArrayList
        Tol.Clear()

    End Sub
End Class

''' <summary>
''' Lets BinaryFormatter build only the types that drawing and project files hold: this library's
''' own, ArrayList, PointF and Color. A file naming any other type fails to load.
''' </summary>
Public Class SavedTypesBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    ''' <summary>
    ''' For this library's own assembly only the simple assembly name is compared, and GetType with
    ''' throwOnError True throws for an unknown type name. Types from other assemblies are accepted
    ''' only by exact full name.
    ''' </summary>
    Public Overrides Function BindToType(ByVal AssemblyName As String, ByVal TypeName As String) As Type
        If New System.Reflection.AssemblyName(AssemblyName).Name = GetType(SavedTypesBinder).Assembly.GetName.Name Then
            Return GetType(SavedTypesBinder).Assembly.GetType(TypeName, True)
        End If
        Select Case TypeName
            Case GetType(ArrayList).FullName
                Return GetType(ArrayList)
            Case GetType(PointF).FullName
                Return GetType(PointF)
            Case GetType(Color).FullName
                Return GetType(Color)
        End Select
        Throw New System.Runtime.Serialization.SerializationException("A saved file cannot hold the type " & TypeName & ".")
    End Function
End Class
