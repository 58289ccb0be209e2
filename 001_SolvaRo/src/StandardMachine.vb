''' <summary>
''' Turns a project's sorted items, each holding a tool and a list of tokens, into machine-code text
''' collected in a StringBuilder. Run drives the whole pass: it writes the start block with the
''' first item's tool, then for each item a tool change if needed and an AddToken call for each
''' consecutive token pair, then the closing tool end and end block; GetStream then hands back the
''' text. The mode, axis and feed word properties are modal: they remember the last value in the
''' MyLastProgrammed* fields, use NaN for unknown, and drop or blank repeated words unless the
''' Repeat flags are set. Reading these properties therefore changes state, so the order of reads is
''' the order of output. The machine-specific codes, scaling and flags are plain fields that Load
''' and Save map to an INI file.
''' </summary>
Public Class StandardMachine

    ''' <summary>
    ''' Returns a run of spaces as long as S, or "" for Nothing or an empty string. Modal getters
    ''' use it when a mode code is suppressed, so the words after it keep their column; a stored
    ''' code "G01" would become three spaces. Trailing padding is later dropped by Add's TrimEnd,
    ''' and DeleteSpaces removes the rest in GetStream.
    ''' </summary>
    Private Function VoidTabString(ByVal S As String) As String
        If S Is Nothing Then Return ""
        Dim L As Integer
        L = Len(S)
        If L > 0 Then
            Return New String(" "c, L)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Modal memory of the last word written for each channel. NaN means unknown and forces the
    ''' next getter to write the word in full. Axis values are stored after any scaling and the feed
    ''' unscaled. The mode holds a GlobalConst mode constant, with G100 standing for rapid.
    ''' </summary>
    Private MyLastProgrammedFeed As Single
    Private MyLastProgrammedMode As Single
    Private MyLastProgrammedPrimary As Single
    Private MyLastProgrammedSecondary As Single
    Private MyLastProgrammedSlave As Single

    ''' <summary>
    ''' Runs in the constructor, in ProgramStart and on every read of Iso_GetToolIndex, so after a
    ''' tool index the mode word, each axis and the feed reappear even if unchanged. Its comment
    ''' line reaches the output only when ShowComment is set.
    ''' </summary>
    Public Sub ResetModes()
        AddComment("(ResetModes)")
        MyLastProgrammedFeed = Single.NaN
        MyLastProgrammedMode = Single.NaN
        MyLastProgrammedPrimary = Single.NaN
        MyLastProgrammedSecondary = Single.NaN
        MyLastProgrammedSlave = Single.NaN
    End Sub

    ''' <summary>
    ''' Stored as the feed whenever the rapid word is issued. Because any real feed differs from
    ''' 100000, the first feed requested after a rapid is written again instead of being treated as
    ''' unchanged.
    ''' </summary>
    Private Const G0_FEED As Single = 100000 ' Devo emulare un movimento infinito

    ' Deve fare in modo che StandardMachine sia indipendente inquanto a istanze, e che quindi possa agire con solo
    ' Progetto in mano

    Private Project As Project

    ''' <summary>
    ''' Output buffer: Add is the only method that appends to it, and GetStream reads it. Run never
    ''' clears it, so running twice on one instance appends a second program after the first.
    ''' </summary>
    Private S As New System.Text.StringBuilder
    ''' <summary>
    ''' Declared before the MyIso_* code fields because field initializers run in declaration order,
    ''' and those fields call G.GetMode.
    ''' </summary>
    Private G As New GlobalConst

    ''' <summary>
    ''' When enabled, Run creates the zone and passes half of WarningZoneDiameter to it (5 gives
    ''' 2.5). Any move that WarningTest reports as inside the zone uses WarningZoneFeed instead of
    ''' the tool feed.
    ''' </summary>
    Public WarningZoneEnabled As Boolean = False
    Public WarningZoneFeed As Single = 0
    Public WarningZoneDiameter As Single = 5

    ''' <summary>
    ''' When set, ProgramStart and ProgramEnd skip the coolant on and off codes; everything else is
    ''' still written.
    ''' </summary>
    Public DryRun As Boolean = False

    Public Iso_CoolantActivateCode As String = ""
    Public Iso_CoolantDeActivateCode As String = ""

    '---

    Private MyIso_G1Code As String = G.GetMode(GlobalConst.G1)
    Private MyIso_G2Code As String = G.GetMode(GlobalConst.G2)
    Private MyIso_G3Code As String = G.GetMode(GlobalConst.G3)
    Private MyIso_G0Code As String = G.GetMode(GlobalConst.G100)

    ''' <summary>
    ''' Reading has side effects: it records rapid as the last mode and sets the feed memory to
    ''' G0_FEED. When RepeatMode is False and rapid is already active, it returns only padding of
    ''' the same width and changes nothing. After ResetModes the full code is always returned. The
    ''' setter changes only the stored code, not the modal state.
    ''' </summary>
    Public Overridable Property Iso_G0Code() As String
        Get
            If Single.IsNaN(MyLastProgrammedMode) Then
                AddComment("(Last Programmed Mode Is Nothing)")
                MyLastProgrammedFeed = G0_FEED
                MyLastProgrammedMode = GlobalConst.G100
                Return MyIso_G0Code
            Else
                If RepeatMode = False AndAlso MyLastProgrammedMode = GlobalConst.G100 Then
                    Return VoidTabString(MyIso_G0Code)
                Else
                    MyLastProgrammedFeed = G0_FEED
                    MyLastProgrammedMode = GlobalConst.G100
                    Return MyIso_G0Code
                End If
            End If
        End Get
        Set(ByVal value As String)
            MyIso_G0Code = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Iso_G0Code for linear moves, but it leaves the feed memory alone. After a
    ''' rapid, the following Iso_GetFeed therefore still sees G0_FEED and writes the feed.
    ''' </summary>
    Public Property Iso_G1Code() As String
        Get
            If Single.IsNaN(MyLastProgrammedMode) Then
                AddComment("(Last Programmed Mode Is Nothing)")
                MyLastProgrammedMode = GlobalConst.G1
                Return MyIso_G1Code
            Else
                If RepeatMode = False AndAlso MyLastProgrammedMode = GlobalConst.G1 Then
                    Return VoidTabString(MyIso_G1Code)
                Else
                    MyLastProgrammedMode = GlobalConst.G1
                    Return MyIso_G1Code
                End If
            End If
        End Get
        Set(ByVal value As String)
            MyIso_G1Code = value
        End Set
    End Property

    ''' <summary>
    ''' Run may swap the stored G2 and G3 strings, so this can return the other arc code while still
    ''' recording GlobalConst.G2 as the mode.
    ''' </summary>
    Public Property Iso_G2Code() As String
        Get
            If Single.IsNaN(MyLastProgrammedMode) Then
                AddComment("(Last Programmed Mode Is Nothing)")
                MyLastProgrammedMode = GlobalConst.G2
                Return MyIso_G2Code
            Else
                If RepeatMode = False AndAlso MyLastProgrammedMode = GlobalConst.G2 Then
                    Return VoidTabString(MyIso_G2Code)
                Else
                    MyLastProgrammedMode = GlobalConst.G2
                    Return MyIso_G2Code
                End If
            End If
        End Get
        Set(ByVal value As String)
            MyIso_G2Code = value
        End Set
    End Property

    ''' <summary>
    ''' Mirror of Iso_G2Code for the other arc direction. The recorded mode stays GlobalConst.G3
    ''' even while the strings are swapped, so suppression follows the token mode and not the text.
    ''' </summary>
    Public Property Iso_G3Code() As String
        Get
            If Single.IsNaN(MyLastProgrammedMode) Then
                AddComment("(Last Programmed Mode Is Nothing)")
                MyLastProgrammedMode = GlobalConst.G3
                Return MyIso_G3Code
            Else
                If RepeatMode = False AndAlso MyLastProgrammedMode = GlobalConst.G3 Then
                    Return VoidTabString(MyIso_G3Code)
                Else
                    MyLastProgrammedMode = GlobalConst.G3
                    Return MyIso_G3Code
                End If
            End If
        End Get
        Set(ByVal value As String)
            MyIso_G3Code = value
        End Set
    End Property

    ''' <summary>
    ''' Default-property overload for a bare coordinate. It wraps the value in a rapid-mode Token
    ''' with Y set and the rest 0, then defers to the Token overload, so both forms share one modal
    ''' memory.
    ''' </summary>
    Default Public ReadOnly Property Iso_GetPrimary(ByVal Y As Single, Optional ByVal Scale As Boolean = True) As String
        Get
            Dim T As New Token(GlobalConst.G100, Y, 0, 0, 0)
            Return Iso_GetPrimary(T, Scale)
        End Get
    End Property

    ''' <summary>
    ''' Returns the primary axis letters plus the formatted Y, or "" when RepeatPrimary is False and
    ''' the value equals the last one written. Scaling applies only when ScalePrimary and Scale are
    ''' both True, and the value stored is the one written, so unscaled calls store unscaled
    ''' numbers. Example: with factor 2, Y 10 writes 20, and a later Y 10 compares 20 with 20 and
    ''' returns "".
    ''' </summary>
    Default Public ReadOnly Property Iso_GetPrimary(ByVal Token As Token, Optional ByVal Scale As Boolean = True) As String
        Get
            Dim H As Single = Token.Y
            If ScalePrimary And Scale Then H *= ScalePrimaryFactor
            If Single.IsNaN(MyLastProgrammedPrimary) Then
                AddComment("(Last Programmed Primary Is Nothing)")
                MyLastProgrammedPrimary = H
                Return Project.PrimaryAxes & Project.Format(H, "", "")
            Else
                If RepeatPrimary = False AndAlso H = MyLastProgrammedPrimary Then
                    Return ""
                Else
                    MyLastProgrammedPrimary = H
                    Return Project.PrimaryAxes & Project.Format(H, "", "")
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same wrapping as the primary overload, but the value goes into X, the secondary axis.
    ''' </summary>
    Public ReadOnly Property Iso_GetSecondary(ByVal X As Single, Optional ByVal Scale As Boolean = True) As String
        Get
            Dim T As New Token(GlobalConst.G100, 0, X, 0, 0)
            Return Iso_GetSecondary(T, Scale)
        End Get
    End Property

    ''' <summary>
    ''' Same logic as Iso_GetPrimary, but it reads Token.X, ScaleSecondary, RepeatSecondary and
    ''' SecondaryAxes, and keeps its own memory.
    ''' </summary>
    Public ReadOnly Property Iso_GetSecondary(ByVal Token As Token, Optional ByVal Scale As Boolean = True) As String
        Get
            Dim H As Single = Token.X
            If ScaleSecondary And Scale Then H *= ScaleSecondaryFactor
            If Single.IsNaN(MyLastProgrammedSecondary) Then
                AddComment("(Last Programmed Secondary Is Nothing)")
                MyLastProgrammedSecondary = H
                Return Project.SecondaryAxes & Project.Format(H, "", "")
            Else
                If RepeatSecondary = False AndAlso H = MyLastProgrammedSecondary Then
                    Return ""
                Else
                    MyLastProgrammedSecondary = H
                    Return Project.SecondaryAxes & Project.Format(H, "", "")
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Wraps Z in a rapid-mode Token and calls the Token overload.
    ''' </summary>
    Public ReadOnly Property Iso_GetSlave(ByVal Z As Single, Optional ByVal Scale As Boolean = True) As String
        Get
            Dim T As New Token(GlobalConst.G100, 0, 0, 0, Z)
            Return Iso_GetSLave(T, Scale)
        End Get
    End Property

    ''' <summary>
    ''' A NaN Z writes nothing and leaves the memory untouched, which lets tokens without a slave
    ''' value pass through AddToken without a Z word. Otherwise the logic matches Iso_GetPrimary,
    ''' using ScaleSlave, RepeatSlave and SlaveAxes.
    ''' </summary>
    Public ReadOnly Property Iso_GetSLave(ByVal Token As Token, Optional ByVal Scale As Boolean = True) As String
        Get
            If Single.IsNaN(Token.Z) Then
                AddComment("(Token Z Is Not A Number)")
                Return ""
            End If
            Dim H As Single = Token.Z
            If ScaleSlave And Scale Then H *= ScaleSlaveFactor
            If Single.IsNaN(MyLastProgrammedSlave) Then
                AddComment("(Last Programmed Slave Is Nothing)")
                MyLastProgrammedSlave = H
                Return Project.SlaveAxes & Project.Format(H, "", "")
            Else
                If RepeatSlave = False AndAlso H = MyLastProgrammedSlave Then
                    Return ""
                Else
                    MyLastProgrammedSlave = H
                    Return Project.SlaveAxes & Project.Format(H, "", "")
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Writes the tool spindle start line directly through Add, with the speed in invariant format
    ''' (a decimal point, never a comma). No return value is assigned, so the Add around this call
    ''' in InitTool receives Nothing and writes nothing more.
    ''' </summary>
    Public Overridable Function Iso_ToolSpindleStart(ByVal T As Tool) As String
        Add(Iso_ToolSpindleStartCode & " " & Iso_ToolSpindleRpmLabel & Convert.ToString(T.Spindle, System.Globalization.CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' Clears the modal memory, then writes coolant (unless DryRun), the plane code, main spindle
    ''' stop and pause, feed control and the C-axis codes, and finally initialises the first tool.
    ''' Any code left empty in the settings is skipped by Add, so it adds no line.
    ''' </summary>
    Public Overridable Sub ProgramStart(ByVal T As Tool)
        AddComment("(Program Start)")
        ResetModes()
        If Not DryRun Then Add(Iso_CoolantActivateCode)

        Add(Iso_PlanesCode)

        Add(Iso_MainSpindleStopCode)
        Add(Iso_MainSpindlePauseCode)

        Add(Iso_ControlFeedG9xCode)
        Add(Iso_AxisCEnabledCode)
        Add(Iso_AxisCPauseCode)
        InitTool(T)
    End Sub

    ''' <summary>
    ''' Written after the last EndTool in Run. Wz is disposed here because Run created it when the
    ''' warning zone was enabled.
    ''' </summary>
    Public Overridable Sub ProgramEnd()
        AddComment("(Program End)")
        If Not DryRun Then Add(Iso_CoolantDeActivateCode)
        Add(Iso_AxisCDisabledCode)
        If WarningZoneEnabled Then Wz.Dispose()
    End Sub

    ''' <summary>
    ''' Brings a tool into work: the tool index line (which resets modes and rapids to the start
    ''' positions), spindle start, a return of primary and secondary to zero, the slave lift to
    ''' release height, then transmit on if enabled. The order matters because the zero and release
    ''' moves compare against positions just written by the index line.
    ''' </summary>
    Public Overridable Sub InitTool(ByVal T As Tool)
        AddComment("(InitTool)")
        Add(Iso_GetToolIndex(T))
        Add(Iso_ToolSpindleStart(T))
        Add(Iso_GetZeroPlanRef)
        Add(Iso_GetZeroReleaseRef(T))
        If TransmitEnabled Then Add(Iso_TransmitOnCode)
    End Sub

    ''' <summary>
    ''' Lifts the slave, switches transmit off when enabled, and writes the tool index without its
    ''' label. The spindle stops only on request. The lift is requested without AlwaysRapid, so it
    ''' follows Iso_G0EnabledInTransmitMode.
    ''' </summary>
    Public Overridable Sub EndTool(ByVal T As Tool, Optional ByVal StopSpindle As Boolean = False)
        AddComment("(EndTool)")
        If TransmitEnabled Then
            Add(Iso_GetZeroReleaseRef(T, False))
            Add(Iso_TransmitOffCode)
            Add(Iso_GetToolIndex(T, False))
        Else
            Add(Iso_GetZeroReleaseRef(T, False))
            Add(Iso_GetToolIndex(T, False))
        End If
        If StopSpindle Then
            Add(Iso_ToolSpindleStopCode)
        End If
    End Sub

    ''' <summary>
    ''' Comment lines reach the output only when ShowComment is True. Many getters call this while
    ''' their own return value is still being built, so the comment lands in S before the line that
    ''' carries the getter's word.
    ''' </summary>
    Public Sub AddComment(ByVal Line As String)
        If ShowComment Then Add(Line)
    End Sub

    ''' <summary>
    ''' Appends one line ending in CrLf. Nothing, empty text and text made only of trailing
    ''' whitespace are skipped, so blanked modal words and unset codes leave no empty lines.
    ''' Trailing whitespace is trimmed first: "G1 X5   " is stored as "G1 X5" plus CrLf. Line breaks
    ''' inside the text, such as the one Iso_GetToolIndex puts after a label, are kept.
    ''' </summary>
    Public Sub Add(ByVal Line As String)
        If Line Is Nothing Then
            Exit Sub
        End If
        Dim T As String = Line.TrimEnd
        Dim L As Integer = Len(T)
        If L = 0 Then
            Exit Sub
        End If
        If L = 1 Then
            S.Append(T & ControlChars.CrLf)
            Exit Sub
        End If
        If L = 2 Then
            If T = ControlChars.CrLf Then
                S.Append(ControlChars.CrLf)
                Exit Sub
            Else
                S.Append(T & ControlChars.CrLf)
                Exit Sub
            End If
        End If
        If L > 2 Then
            If Mid(T, Len(T) - 1, 2) = ControlChars.CrLf Then
                S.Append(T)
                Exit Sub
            Else
                S.Append(T & ControlChars.CrLf)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Off by default and in Load's fallback. By default only the machine code and the demo line
    ''' reach the output.
    ''' </summary>
    Public ShowComment As Boolean = False

    '---
    Public Iso_G0EnabledInTransmitMode As Boolean = True
    ''' <summary>
    ''' Feed used for moves that would otherwise be rapid when Iso_G0EnabledInTransmitMode is False.
    ''' Those moves are then written as linear moves with this feed.
    ''' </summary>
    Public Iso_G0ReplacedFeedInTransmitMode As Single = 0
    ''' <summary>
    ''' When True, InitTool writes Iso_TransmitOnCode and EndTool writes Iso_TransmitOffCode.
    ''' </summary>
    Public TransmitEnabled As Boolean = False
    ''' <summary>
    ''' Passed by ToolChange to EndTool as StopSpindle. Run's final EndTool stops the spindle
    ''' regardless.
    ''' </summary>
    Public StopToolSpindleAtToolChange As Boolean = True
    Public Iso_TransmitOnCode As String = ""
    Public Iso_TransmitOffCode As String = ""
    Public Iso_PlanesCode As String = ""
    Public Iso_ControlFeedG9xCode As String = ""
    Public Iso_MainSpindleStartCode As String = ""
    Public Iso_MainSpindleStopCode As String = ""
    Public Iso_MainSpindlePauseCode As String = ""
    Public Iso_MainSpindleRpmLabel As String = ""
    Public Iso_ToolSpindleStartCode As String = ""
    Public Iso_ToolSpindleStopCode As String = ""
    Public Iso_ToolSpindlePauseCode As String = ""
    Public Iso_ToolSpindleRpmLabel As String = ""
    Public Iso_AxisCEnabledCode As String = ""
    Public Iso_AxisCDisabledCode As String = ""
    Public Iso_AxisCPauseCode As String = ""
    ''' <summary>
    ''' When False, Run swaps the G2 and G3 codes for its duration.
    ''' </summary>
    Public Iso_RightHandRuleCompliant As Boolean = True
    ''' <summary>
    ''' Decides where Iso_GetToolIndex puts the tool label: after the rapid line when False, on its
    ''' own line before it when True.
    ''' </summary>
    Public Iso_ToolInTurret As Boolean = False
    ''' <summary>
    ''' Prefix put before every feed value by Iso_GetFeed; Load falls back to "F".
    ''' </summary>
    Public Iso_FeedLabel As String = ""

    ''' <summary>
    ''' Resets all modal memory first, so the rapid code and every start position are written in
    ''' full and unscaled. The trimmed label is left out when ShowLabel is False. With
    ''' Iso_ToolInTurret False the label follows the move after a space. With it True the label
    ''' precedes the move on its own line, and is dropped entirely when empty.
    ''' </summary>
    Public Overridable ReadOnly Property Iso_GetToolIndex(ByVal T As Tool, Optional ByVal ShowLabel As Boolean = True) As String
        Get
            AddComment("(Iso_GetToolIndex)")
            With Project
                Dim L As String = ""
                If ShowLabel Then L = T.Label.Trim
                ResetModes()
                If Not Iso_ToolInTurret Then
                    Return Iso_G0Code & Iso_GetPrimary(T.PrimaryStartPos, False) & Iso_GetSecondary(T.SecondaryStartPos, False) & Iso_GetSlave(T.SlaveStartPos, False) & " " & L
                Else
                    If L = "" Then
                        Return Iso_G0Code & Iso_GetPrimary(T.PrimaryStartPos, False) & Iso_GetSecondary(T.SecondaryStartPos, False) & Iso_GetSlave(T.SlaveStartPos, False)
                    Else
                        Return L & ControlChars.CrLf & Iso_G0Code & Iso_GetPrimary(T.PrimaryStartPos, False) & Iso_GetSecondary(T.SecondaryStartPos, False) & Iso_GetSlave(T.SlaveStartPos, False)
                    End If
                End If
            End With
        End Get
    End Property

    ''' <summary>
    ''' Returns primary and secondary to 0, or writes nothing when both are already 0. Right after a
    ''' reset the memory is NaN, and NaN = 0 is False, so the move is written. It is a rapid unless
    ''' Iso_G0EnabledInTransmitMode is False and AlwaysRapid is not set; in that case it is a linear
    ''' move at Iso_G0ReplacedFeedInTransmitMode.
    ''' </summary>
    Public Overridable ReadOnly Property Iso_GetZeroPlanRef(Optional ByVal AlwaysRapid As Boolean = False) As String
        Get
            AddComment("(Iso_GetZeroPlanRef)")
            If MyLastProgrammedPrimary = 0 And MyLastProgrammedSecondary = 0 Then
                AddComment("(Iso_GetZeroPlanRef Not Necessary)")
                Return ""
            End If
            With Project
                If AlwaysRapid Then
                    ' The zero targets go through the scaling path, which leaves 0 unchanged, so
                    ' the memory ends at 0 and a second call writes nothing.
                    Return Iso_G0Code & Iso_GetPrimary(0) & Iso_GetSecondary(0)
                Else
                    If Not Iso_G0EnabledInTransmitMode Then
                        Return Iso_G1Code & Iso_GetPrimary(0) & Iso_GetSecondary(0) & Iso_GetFeed(Iso_G0ReplacedFeedInTransmitMode)
                    Else
                        Return Iso_G0Code & Iso_GetPrimary(0) & Iso_GetSecondary(0)
                    End If
                End If
            End With
        End Get
    End Property

    ''' <summary>
    ''' Lifts the slave to the tool's release position. It chooses between a rapid and a linear move
    ''' with the replacement feed the same way Iso_GetZeroPlanRef does.
    ''' </summary>
    Public Overridable ReadOnly Property Iso_GetZeroReleaseRef(ByVal T As Tool, Optional ByVal AlwaysRapid As Boolean = False) As String
        Get
            AddComment("(Iso_GetZeroReleaseRef)")
            ' Compared with the stored value, which is scaled, so a repeated lift to the same height
            ' writes nothing, not even the mode word.
            Dim H As Single = T.SlaveReleasePos
            If ScaleSlave Then H *= ScaleSlaveFactor
            If MyLastProgrammedSlave = H Then
                AddComment("(Last Programmed Slave Identic.)")
                Return ""
            End If
            With Project
                If AlwaysRapid Then
                    Return Iso_G0Code & Iso_GetSlave(T.SlaveReleasePos)
                Else
                    If Not Iso_G0EnabledInTransmitMode Then
                        Return Iso_G1Code & Iso_GetSlave(T.SlaveReleasePos) & Iso_GetFeed(Iso_G0ReplacedFeedInTransmitMode)
                    Else
                        Return Iso_G0Code & Iso_GetSlave(T.SlaveReleasePos)
                    End If
                End If
            End With
        End Get
    End Property

    ''' <summary>
    ''' Plunges the slave to the tool's work position as a linear move at the tool feed. It is
    ''' skipped when the scaled work position already matches the memory. AddToken calls it after
    ''' each rapid, so each reposition ends at working depth.
    ''' </summary>
    Public Overridable ReadOnly Property Iso_GetZeroWorkRef(ByVal T As Tool) As String
        Get
            AddComment("(Iso_GetZeroWorkRef)")
            Dim H As Single = T.SlaveWorkPos
            If ScaleSlave Then H *= ScaleSlaveFactor
            If MyLastProgrammedSlave = H Then
                AddComment("(Iso_GetZeroWorkRef Not Necessary)")
                Return ""
            End If
            With Project
                Return Iso_G1Code & Iso_GetSlave(T.SlaveWorkPos) & Iso_GetFeed(T.Feed)
            End With
        End Get
    End Property

    ''' <summary>
    ''' Returns the label plus the formatted feed, or "" when RepeatFeed is False and the feed
    ''' equals the last one. Feeds are never scaled. Because a rapid sets the memory to G0_FEED, the
    ''' first feed after a rapid is always written.
    ''' </summary>
    Public Overridable ReadOnly Property Iso_GetFeed(ByVal Feed As Single) As String
        Get
            AddComment("(Iso_GetFeed)")
            With Project
                If Single.IsNaN(MyLastProgrammedFeed) Then
                    AddComment("(Last Programmed Feed is Nothing)")
                    MyLastProgrammedFeed = Feed
                    Return Iso_FeedLabel & .Format(Feed, "", "")
                Else
                    If RepeatFeed = False AndAlso MyLastProgrammedFeed = Feed Then
                        Return ""
                    Else
                        MyLastProgrammedFeed = Feed
                        Return Iso_FeedLabel & .Format(Feed, "", "")
                    End If
                End If
            End With
        End Get
    End Property

    ''' <summary>
    ''' Returns "R" plus the optionally scaled Token.R for arcs, and nothing for linear or rapid
    ''' moves. Example: R 2.5 with ScaleRay and factor 2 writes 5. No Repeat flag applies here, so
    ''' every arc carries its radius.
    ''' </summary>
    Public Overridable ReadOnly Property Iso_GetRay(ByVal Token As Token) As String
        Get
            Dim Ray As Single = Token.R
            If ScaleRay Then Ray *= ScaleRayFactor
            With Me
                Select Case Token.RunMode
                    Case GlobalConst.G100, GlobalConst.G1
                        Return ""
                    Case GlobalConst.G2, GlobalConst.G3
                        Return "R" & Project.Format(Ray, "", "")
                    Case Else
                        Return "R is not defined for this Token!"
                End Select
            End With
        End Get
    End Property

    ''' <summary>
    ''' Compares IDs first, then labels: two tools with different IDs but the same label count as
    ''' one, and no end or init lines are written. Otherwise the previous tool is ended, stopping
    ''' its spindle per StopToolSpindleAtToolChange, and the new tool is initialised.
    ''' </summary>
    Public Overridable Sub ToolChange(ByVal Item As Carattere, ByVal LastTool As Tool)
        AddComment("(ToolChange)")
        If Not Item.Tool.ID = LastTool.ID Then
            If Item.Tool.Label = LastTool.Label Then
                AddComment("(Tool Change Not Necessary; ID Not Equal But Identic Labels)")
            Else
                With Me
                    AddComment("(Tool Change Start)")
                    EndTool(LastTool, .StopToolSpindleAtToolChange)
                    InitTool(Item.Tool)
                    AddComment("(Tool Change End)")
                End With
            End If
        Else
            AddComment("(Tool Change Not Necessary)")
        End If
    End Sub
    ''' <summary>
    ''' Created in Run only when WarningZoneEnabled is True. It is disposed in ProgramEnd or on
    ''' Run's empty-items exit, and WarningTest reads it only under the same flag.
    ''' </summary>
    Private Wz As WarningZone

    ''' <summary>
    ''' Decides whether the move from PrevToken to CurrToken falls in the warning zone. Coordinates
    ''' are scaled the same way as the written words, so the zone is tested in output units. When
    ''' the zone is off it returns False at once and never touches Wz.
    ''' </summary>
    Private Function WarningTest(ByVal PrevToken As Token, ByVal CurrToken As Token) As Boolean
        If Not WarningZoneEnabled Then Return False
        Dim Py As Single = PrevToken.Y
        Dim Px As Single = PrevToken.X
        Dim Pz As Single = PrevToken.Z
        Dim Cy As Single = CurrToken.Y
        Dim Cx As Single = CurrToken.X
        Dim Cz As Single = CurrToken.Z
        Dim Cr As Single = CurrToken.R
        If ScalePrimary Then
            Py *= ScalePrimaryFactor
            Cy *= ScalePrimaryFactor
        End If
        If ScaleSecondary Then
            Px *= ScaleSecondaryFactor
            Cx *= ScaleSecondaryFactor
        End If
        If ScaleSlave Then
            Pz *= ScaleSlaveFactor
            Cz *= ScaleSlaveFactor
        End If
        If ScaleRay Then
            Cr *= ScaleRayFactor
        End If
        ' Token arguments are mode, Y, X, R and Z, matching the values read above. Only the
        ' current radius gets ScaleRay.
        Dim P As New Token(PrevToken.RunMode, Py, Px, PrevToken.R, Pz)
        Dim C As New Token(CurrToken.RunMode, Cy, Cx, Cr, Cz)
        Return Wz.IsObjInRegion(P, C)
    End Function

    ''' <summary>
    ''' Writes one move for CurrToken at T's feed, or at WarningZoneFeed when WarningTest hits.
    ''' Linear and arc tokens give one line. A rapid token gives up to three: the slave lift, the
    ''' move in the plane, and the plunge back to work depth. Any other mode writes a warning line.
    ''' </summary>
    Public Overridable Sub AddToken(ByVal PrevToken As Token, ByVal CurrToken As Token, ByVal T As Tool)
        With Me
            Dim Cf As Single = T.Feed
            If PrevToken.RunMode = GlobalConst.BOUNDS Then ' Se la modalita precedente è riservata, devo cercare le vere coordinate secondarie
                AddComment("(Reserved Token Detect)")
                Dim ITokenY, ITokenX As Single
                ' Example: with ScalePrimary and factor 2, a stored primary of 20 becomes 10 here,
                ' and WarningTest multiplies it back to 20, so the zone test sees the position
                ' actually written. Z is NaN because this start point only stands for the plane
                ' position.
                ITokenY = MyLastProgrammedPrimary
                ITokenX = MyLastProgrammedSecondary
                If ScalePrimary Then
                    ITokenY /= ScalePrimaryFactor
                End If
                If ScaleSecondary Then
                    ITokenX /= ScaleSecondaryFactor
                End If
                Dim ITokenReal As New Token(GlobalConst.G100, ITokenY, ITokenX, 0, Single.NaN)
                If WarningTest(ITokenReal, CurrToken) Then Cf = WarningZoneFeed
            Else
                If WarningTest(PrevToken, CurrToken) Then Cf = WarningZoneFeed
            End If
            Select Case CurrToken.RunMode
                Case GlobalConst.G1
                    ' Concatenation is evaluated left to right, so mode, axes, radius and feed
                    ' update the modal memory in the same order they appear on the line.
                    Add(Iso_G1Code & Iso_GetPrimary(CurrToken) & Iso_GetSecondary(CurrToken) & Iso_GetSLave(CurrToken) & Iso_GetRay(CurrToken) & Iso_GetFeed(Cf))
                Case GlobalConst.G2
                    Add(Iso_G2Code & Iso_GetPrimary(CurrToken) & Iso_GetSecondary(CurrToken) & Iso_GetSLave(CurrToken) & Iso_GetRay(CurrToken) & Iso_GetFeed(Cf))
                Case GlobalConst.G3
                    Add(Iso_G3Code & Iso_GetPrimary(CurrToken) & Iso_GetSecondary(CurrToken) & Iso_GetSLave(CurrToken) & Iso_GetRay(CurrToken) & Iso_GetFeed(Cf))
                Case GlobalConst.G100
                    With Project
                        AddComment("(Rapid Mode Programmed)")
                        ' The lift comes first so the plane move happens at release height.
                        Add(Iso_GetZeroReleaseRef(T))
                        If Not Iso_G0EnabledInTransmitMode Then
                            ' WarningZoneFeed is kept when it was chosen; otherwise the move
                            ' becomes linear at Iso_G0ReplacedFeedInTransmitMode. A tool feed that
                            ' happens to equal WarningZoneFeed is also kept.
                            If Not Cf = WarningZoneFeed Then Cf = Iso_G0ReplacedFeedInTransmitMode
                            Add(Iso_G1Code & Iso_GetPrimary(CurrToken) & Iso_GetSecondary(CurrToken) & Iso_GetFeed(Cf))
                        Else
                            ' The slave word is left out because the lift above has already placed
                            ' that axis.
                            Add(Iso_G0Code & Iso_GetPrimary(CurrToken) & Iso_GetSecondary(CurrToken))
                        End If
                        ' After a rapid the feed memory is G0_FEED, so the plunge line always
                        ' carries the tool feed.
                        Add(Iso_GetZeroWorkRef(T))
                    End With
                Case Else
                    Add("(Warning! Unknown or reserved mode programmed!!)")
            End Select
        End With
    End Sub

    Public Sub Run(Optional ByVal InvertPrimaryAxesSort As Boolean = False, Optional ByVal InvertSecondaryAxesSort As Boolean = False)
        ' Always the first output line, written whatever ShowComment says.
        Add("(--DEMO VERSION--)")
        ' The stored G2 and G3 codes are swapped for this run only and swapped back at its end.
        If Not Iso_RightHandRuleCompliant Then
            SwapArcCodes()
            AddComment("(Mode G2/G3 Was Swapped)")
        End If
        Try
            AddComment("(Run)")
            ' The zone exists only for this run and receives half of WarningZoneDiameter.
            If WarningZoneEnabled Then Wz = New WarningZone(200, WarningZoneDiameter / 2, Nothing, 15, False)
            Items = SortItems()
            ' With an empty list it shows a message, disposes the zone and leaves. Finally still
            ' restores swapped codes, and only the demo line and any comments have been written.
            If Items.Count <= 0 Then
                MsgBox("No active items found; make sure that the tools in use are enabled in the tools table.")
                If WarningZoneEnabled Then Wz.Dispose()
                Exit Sub
            Else
                Dim C As Carattere
                Dim LastTool As Tool
                ' The first item's tool opens the program. LastTool stays Nothing during the first
                ' pass, so no tool change is written for it.
                C = CType(Items.Item(0), Carattere)
                ProgramStart(C.Tool)
                LastTool = Nothing
                For ItemIndex As Integer = 0 To Items.Count - 1
                    C = CType(Items.Item(ItemIndex), Carattere)
                    If Not LastTool Is Nothing Then
                        ToolChange(C, LastTool)
                    End If
                    'Impostazione del superamento delle coordinate primarie
                    Dim T1 As Integer = C.Tokens.Count \ 2
                    ' Tokens before NO_OF_RESERVED_TOKENS are never sent as the current token;
                    ' from there each pair (I - 1, I) is. When half the count reaches
                    ' NO_OF_RESERVED_TOKENS, the loop stops at that half: with 10 tokens T1 is 5
                    ' and the last pair is (4, 5). Otherwise it runs to the last token.
                    If T1 >= GlobalConst.NO_OF_RESERVED_TOKENS Then
                        For I As Integer = GlobalConst.NO_OF_RESERVED_TOKENS To T1
                            AddToken(CType(C.Tokens(I - 1), Token), CType(C.Tokens(I), Token), C.Tool)
                        Next
                    Else
                        For I As Integer = GlobalConst.NO_OF_RESERVED_TOKENS To C.Tokens.Count - 1
                            AddToken(CType(C.Tokens(I - 1), Token), CType(C.Tokens(I), Token), C.Tool)
                        Next
                    End If
                    LastTool = C.Tool
                Next
                ' The last tool is ended with its spindle stop forced on.
                EndTool(LastTool, True)
                ProgramEnd()
            End If
        Finally
            ' Restores the swapped arc codes even when an exception or the empty-items exit leaves
            ' Run early.
            If Not Iso_RightHandRuleCompliant Then SwapArcCodes()
        End Try
    End Sub

    ''' <summary>
    ''' Swaps only the stored strings, so a second call restores them, which Run relies on. The
    ''' modal memory records constants, not strings, and is not affected.
    ''' </summary>
    Private Sub SwapArcCodes()
        Dim G2Code As String = MyIso_G2Code
        MyIso_G2Code = MyIso_G3Code
        MyIso_G3Code = G2Code
    End Sub

    ''' <summary>
    ''' With DeleteSpaces, spaces are removed from the buffer itself rather than a copy. Later reads
    ''' and Add calls build on the stripped text, and comment lines lose their spaces too.
    ''' </summary>
    Public Function GetStream() As String
        If DeleteSpaces = True Then
            S.Replace(" ", "")
        End If
        Return S.ToString
    End Function

    ''' <summary>
    ''' Repeat flags: True writes every word even when unchanged. False drops an unchanged axis or
    ''' feed and replaces an unchanged mode code with spaces. The initial True values hold until
    ''' Load, which falls back to False for missing keys.
    ''' </summary>
    Public DeleteSpaces As Boolean = False
    Public RepeatMode As Boolean = True
    Public RepeatFeed As Boolean = True
    Public RepeatPrimary As Boolean = True
    Public RepeatSecondary As Boolean = True
    Public RepeatSlave As Boolean = True
    ''' <summary>
    ''' Scale switches and factors multiply axis and radius values before they are written, compared
    ''' or zone-tested; feeds are not scaled. A factor of 1 leaves values unchanged.
    ''' </summary>
    Public ScalePrimary As Boolean = False
    Public ScaleSecondary As Boolean = False
    Public ScaleSlave As Boolean = False
    Public ScaleRay As Boolean = False
    Public ScalePrimaryFactor As Single = 1
    Public ScaleSecondaryFactor As Single = 1
    Public ScaleSlaveFactor As Single = 1
    Public ScaleRayFactor As Single = 1

    ''' <summary>
    ''' Sorted items of the current run, filled by Run and read as Carattere.
    ''' </summary>
    Private Items As System.Collections.ArrayList

    ''' <summary>
    ''' ResetModes runs before Project is set; it touches only the memory fields and, with
    ''' ShowComment off by default, writes nothing. The output methods read Project, so P must not
    ''' be Nothing when Run is called.
    ''' </summary>
    Public Sub New(ByVal P As Project)
        ResetModes()
        Me.Project = P
    End Sub

    ''' <summary>
    ''' Leaves ordering and filtering to Project; Run casts each result entry to Carattere.
    ''' </summary>
    Private Function SortItems() As System.Collections.ArrayList
        Return Project.SortItems()
    End Function

    ''' <summary>
    ''' Reads every setting from the INI file, each with a fallback, and parses numbers through Conv
    ''' in invariant format. Any exception is shown in a message box and stops loading. Settings
    ''' read before the failure keep their new values, and the rest keep their old ones.
    ''' </summary>
    Public Sub Load(ByVal Filename As String)
        Try
            Dim Myini As IniFile
            Myini = New IniFile(Filename)
            WarningZoneEnabled = Myini.GetBoolean("WarningZone", "WarningZoneEnabled", False)
            WarningZoneFeed = Conv(Myini.GetString("WarningZone", "WarningZoneFeed", "0"))
            WarningZoneDiameter = Conv(Myini.GetString("WarningZone", "WarningZoneDiameter", "5"))

            DryRun = Myini.GetBoolean("Cooling", "DryRun", False)
            Iso_CoolantActivateCode = Myini.GetString("Cooling", "Iso_CoolantActivateCode", "M7")
            Iso_CoolantDeActivateCode = Myini.GetString("Cooling", "Iso_CoolantDeActivateCode", "M9")

            MyIso_G1Code = Myini.GetString("Modes", "MyIso_G1Code", G.GetMode(GlobalConst.G1))
            MyIso_G2Code = Myini.GetString("Modes", "MyIso_G2Code", G.GetMode(GlobalConst.G2))
            MyIso_G3Code = Myini.GetString("Modes", "MyIso_G3Code", G.GetMode(GlobalConst.G3))
            MyIso_G0Code = Myini.GetString("Modes", "MyIso_G0Code", G.GetMode(GlobalConst.G100))

            DeleteSpaces = Myini.GetBoolean("Formatting", "DeleteSpaces", False)
            RepeatMode = Myini.GetBoolean("Formatting", "RepeatMode", False)
            RepeatFeed = Myini.GetBoolean("Formatting", "RepeatFeed", False)
            RepeatPrimary = Myini.GetBoolean("Formatting", "RepeatPrimary", False)
            RepeatSecondary = Myini.GetBoolean("Formatting", "RepeatSecondary", False)
            RepeatSlave = Myini.GetBoolean("Formatting", "RepeatSlave", False)
            ScalePrimary = Myini.GetBoolean("Formatting", "ScalePrimary", False)
            ScaleSecondary = Myini.GetBoolean("Formatting", "ScaleSecondary", False)
            ScaleSlave = Myini.GetBoolean("Formatting", "ScaleSlave", False)
            ScaleRay = Myini.GetBoolean("Formatting", "ScaleRay", False)
            ScalePrimaryFactor = Conv(Myini.GetString("Formatting", "ScalePrimaryFactor", "1"))
            ScaleSecondaryFactor = Conv(Myini.GetString("Formatting", "ScaleSecondaryFactor", "1"))
            ScaleSlaveFactor = Conv(Myini.GetString("Formatting", "ScaleSlaveFactor", "1"))
            ScaleRayFactor = Conv(Myini.GetString("Formatting", "ScaleRayFactor", "1"))
            ShowComment = Myini.GetBoolean("Formatting", "ShowComment", False)

            Iso_G0EnabledInTransmitMode = Myini.GetBoolean("Flags", "Iso_G0EnabledInTransmitMode", True)
            Iso_G0ReplacedFeedInTransmitMode = Conv(Myini.GetString("Flags", "Iso_G0ReplacedFeedInTransmitMode", "0"))
            Iso_G0EnabledInTransmitMode = Myini.GetBoolean("Flags", "Iso_G0EnabledInTransmitMode", True)
            TransmitEnabled = Myini.GetBoolean("Flags", "TransmitEnabled", False)
            StopToolSpindleAtToolChange = Myini.GetBoolean("Flags", "StopToolSpindleAtToolChange", True)
            Iso_TransmitOnCode = Myini.GetString("Flags", "Iso_TransmitOnCode", "")
            Iso_TransmitOffCode = Myini.GetString("Flags", "Iso_TransmitOffCode", "")
            Iso_PlanesCode = Myini.GetString("Flags", "Iso_PlanesCode", "")
            Iso_ControlFeedG9xCode = Myini.GetString("Flags", "Iso_ControlFeedG9xCode", "")
            Iso_MainSpindleStartCode = Myini.GetString("Flags", "Iso_MainSpindleStartCode", "")
            Iso_MainSpindleStopCode = Myini.GetString("Flags", "Iso_MainSpindleStopCode", "")
            Iso_MainSpindlePauseCode = Myini.GetString("Flags", "Iso_MainSpindlePauseCode", "")
            Iso_MainSpindleRpmLabel = Myini.GetString("Flags", "Iso_MainSpindleRpmLabel", "")
            Iso_ToolSpindleStartCode = Myini.GetString("Flags", "Iso_ToolSpindleStartCode", "")
            Iso_ToolSpindleStopCode = Myini.GetString("Flags", "Iso_ToolSpindleStopCode", "")
            Iso_ToolSpindlePauseCode = Myini.GetString("Flags", "Iso_ToolSpindlePauseCode", "")
            Iso_ToolSpindleRpmLabel = Myini.GetString("Flags", "Iso_ToolSpindleRpmLabel", "")
            Iso_AxisCEnabledCode = Myini.GetString("Flags", "Iso_AxisCEnabledCode", "")
            Iso_AxisCDisabledCode = Myini.GetString("Flags", "Iso_AxisCDisabledCode", "")
            Iso_AxisCPauseCode = Myini.GetString("Flags", "Iso_AxisCPauseCode", "")
            Iso_FeedLabel = Myini.GetString("Flags", "Iso_FeedLabel", "F")
            Iso_RightHandRuleCompliant = Myini.GetBoolean("Flags", "Iso_RightHandRuleCompliant", True)
            Iso_ToolInTurret = Myini.GetBoolean("Flags", "Iso_ToolInTurret", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same sections and keys that Load reads. It has no exception handler, so an
    ''' IniFile failure reaches the caller.
    ''' </summary>
    Public Sub Save(ByVal Filename As String)
        Dim Myini As IniFile
        Myini = New IniFile(Filename)
        Myini.WriteBoolean("WarningZone", "WarningZoneEnabled", WarningZoneEnabled)
        Myini.WriteString("WarningZone", "WarningZoneFeed", UnConv(WarningZoneFeed))
        Myini.WriteString("WarningZone", "WarningZoneDiameter", UnConv(WarningZoneDiameter))

        Myini.WriteBoolean("Cooling", "DryRun", DryRun)
        Myini.WriteString("Cooling", "Iso_CoolantActivateCode", Iso_CoolantActivateCode)
        Myini.WriteString("Cooling", "Iso_CoolantDeActivateCode", Iso_CoolantDeActivateCode)

        ' The MyIso fields are written directly because reading the Iso_G*Code properties would
        ' change MyLastProgrammedMode and might return spaces instead of the code.
        Myini.WriteString("Modes", "MyIso_G1Code", MyIso_G1Code)
        Myini.WriteString("Modes", "MyIso_G2Code", MyIso_G2Code)
        Myini.WriteString("Modes", "MyIso_G3Code", MyIso_G3Code)
        Myini.WriteString("Modes", "MyIso_G0Code", MyIso_G0Code)

        Myini.WriteBoolean("Formatting", "DeleteSpaces", DeleteSpaces)
        Myini.WriteBoolean("Formatting", "RepeatMode", RepeatMode)
        Myini.WriteBoolean("Formatting", "RepeatFeed", RepeatFeed)
        Myini.WriteBoolean("Formatting", "RepeatPrimary", RepeatPrimary)
        Myini.WriteBoolean("Formatting", "RepeatSecondary", RepeatSecondary)
        Myini.WriteBoolean("Formatting", "RepeatSlave", RepeatSlave)
        Myini.WriteBoolean("Formatting", "ScalePrimary", ScalePrimary)
        Myini.WriteBoolean("Formatting", "ScaleSecondary", ScaleSecondary)
        Myini.WriteBoolean("Formatting", "ScaleSlave", ScaleSlave)
        Myini.WriteBoolean("Formatting", "ScaleRay", ScaleRay)
        Myini.WriteString("Formatting", "ScalePrimaryFactor", UnConv(ScalePrimaryFactor))
        Myini.WriteString("Formatting", "ScaleSecondaryFactor", UnConv(ScaleSecondaryFactor))
        Myini.WriteString("Formatting", "ScaleSlaveFactor", UnConv(ScaleSlaveFactor))
        Myini.WriteString("Formatting", "ScaleRayFactor", UnConv(ScaleRayFactor))
        Myini.WriteBoolean("Formatting", "ShowComment", ShowComment)

        Myini.WriteBoolean("Flags", "Iso_G0EnabledInTransmitMode", Iso_G0EnabledInTransmitMode)
        Myini.WriteString("Flags", "Iso_G0ReplacedFeedInTransmitMode", UnConv(Iso_G0ReplacedFeedInTransmitMode))
        Myini.WriteBoolean("Flags", "Iso_G0EnabledInTransmitMode", Iso_G0EnabledInTransmitMode)
        Myini.WriteBoolean("Flags", "TransmitEnabled", TransmitEnabled)
        Myini.WriteBoolean("Flags", "StopToolSpindleAtToolChange", StopToolSpindleAtToolChange)
        Myini.WriteString("Flags", "Iso_TransmitOnCode", Iso_TransmitOnCode)
        Myini.WriteString("Flags", "Iso_TransmitOffCode", Iso_TransmitOffCode)
        Myini.WriteString("Flags", "Iso_PlanesCode", Iso_PlanesCode)
        Myini.WriteString("Flags", "Iso_ControlFeedG9xCode", Iso_ControlFeedG9xCode)
        Myini.WriteString("Flags", "Iso_MainSpindleStartCode", Iso_MainSpindleStartCode)
        Myini.WriteString("Flags", "Iso_MainSpindleStopCode", Iso_MainSpindleStopCode)
        Myini.WriteString("Flags", "Iso_MainSpindlePauseCode", Iso_MainSpindlePauseCode)
        Myini.WriteString("Flags", "Iso_MainSpindleRpmLabel", Iso_MainSpindleRpmLabel)
        Myini.WriteString("Flags", "Iso_ToolSpindleStartCode", Iso_ToolSpindleStartCode)
        Myini.WriteString("Flags", "Iso_ToolSpindleStopCode", Iso_ToolSpindleStopCode)
        Myini.WriteString("Flags", "Iso_ToolSpindlePauseCode", Iso_ToolSpindlePauseCode)
        Myini.WriteString("Flags", "Iso_ToolSpindleRpmLabel", Iso_ToolSpindleRpmLabel)
        Myini.WriteString("Flags", "Iso_AxisCEnabledCode", Iso_AxisCEnabledCode)
        Myini.WriteString("Flags", "Iso_AxisCDisabledCode", Iso_AxisCDisabledCode)
        Myini.WriteString("Flags", "Iso_AxisCPauseCode", Iso_AxisCPauseCode)
        Myini.WriteString("Flags", "Iso_FeedLabel", Iso_FeedLabel)
        Myini.WriteBoolean("Flags", "Iso_RightHandRuleCompliant", Iso_RightHandRuleCompliant)
        Myini.WriteBoolean("Flags", "Iso_ToolInTurret", Iso_ToolInTurret)
    End Sub

    ''' <summary>
    ''' Folder under the application base directory named after Project.MachineName. It ends in a
    ''' backslash, so a file name can be appended directly.
    ''' </summary>
    Public Function DefaultPath() As String
        DefaultPath = AppDomain.CurrentDomain.BaseDirectory & "Machines\" & Project.MachineName & "\"
    End Function

    ''' <summary>
    ''' Parses with the invariant culture, so "0.5" reads the same on any locale. Bad text throws,
    ''' and Load catches it.
    ''' </summary>
    Private Function Conv(ByVal S As String) As Single
        Return Convert.ToSingle(S, System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Counterpart of Conv for Save; it always writes with a decimal point.
    ''' </summary>
    Private Function UnConv(ByVal S As Single) As String
        Return Convert.ToString(S, System.Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
