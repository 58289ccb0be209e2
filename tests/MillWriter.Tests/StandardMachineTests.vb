Imports System.IO

''' <summary>
''' Builds programs from small settings files and checks lines of the text they produce.
''' </summary>
Public Class StandardMachineTests
    ''' <summary>
    ''' The settings must be loaded before Run, because Run builds the text that GetStream returns.
    ''' </summary>
    Private Shared Function Generate(ByVal P As Project, ByVal Ini As String) As String
        Dim IniFile_ As String = TempFile(".ini")
        File.WriteAllText(IniFile_, Ini)
        Dim M As New StandardMachine(P)
        M.Load(IniFile_)
        M.Run()
        Return M.GetStream
    End Function

    Private Shared Function SquareProject() As Project
        Dim P = NewProject()
        AddString(P, Square(P, 20, 30))
        AddString(P, Square(P, 50, 50, ToolId:=1))
        ' The second square's tool is made inactive, so only the first square's path is expected
        ' in the output.
        P.ToolTable.Tol(1).Active = False
        P.PrimaryAxes = "A" : P.SecondaryAxes = "B" : P.SlaveAxes = "C"
        Return P
    End Function

    <Fact>
    Public Sub IniSettingsShapeTheProgram()
        UI.Run(Sub()
                   Dim Program = Generate(SquareProject(), String.Join(vbCrLf, {
                       "[Cooling]", "Iso_CoolantActivateCode=M8", "Iso_CoolantDeActivateCode=M10",
                       "[Formatting]", "RepeatMode=True", "DeleteSpaces=True", "ScaleSecondary=True", "ScaleSecondaryFactor=2",
                       "[Flags]", "Iso_FeedLabel=S"}))
                   ' Empty lines are dropped here, so the indices below count only lines that hold
                   ' text.
                   Dim Lines = Program.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                   Assert.Equal("M8", Lines(1))
                   Assert.Equal("M10", Lines.Last)
                   ' DeleteSpaces removes every space, even between an axis letter and its value.
                   Assert.DoesNotContain(" ", Program)
                   ' The tool start position is not scaled; the path is, and every move repeats its mode.
                   Assert.Equal("G0A100.000B100.000C100.000T0101", Lines(2))
                   ' Secondary values are doubled by ScaleSecondaryFactor: the square's 15 to 25
                   ' becomes 30 to 50, while the primary 25 to 35 stays as it is.
                   Assert.Equal({"G1B50.000", "G1A35.000", "G1B30.000", "G1A25.000"}, Lines.Skip(8).Take(4))
                   ' The feed is written after the S label instead of F.
                   Assert.Equal("G1C0.000S0.020", Lines(7))
               End Sub)
        ' With DryRun set, no M7 appears anywhere in the program.
        UI.Run(Sub() Assert.DoesNotContain("M7", Generate(SquareProject(), "[Cooling]" & vbCrLf & "DryRun=True")))
        ' With the slave scaled, a lift to the height already reached is not written again.
        UI.Run(Sub()
                   ' Here empty lines are kept, so the indices count them, and values are padded
                   ' to a fixed width because spaces are not deleted.
                   Dim Lines = Generate(SquareProject(), "[Formatting]" & vbCrLf & "RepeatSlave=True" & vbCrLf & "ScaleSlave=True" & vbCrLf & "ScaleSlaveFactor=2").Split({vbCrLf}, StringSplitOptions.None)
                   Assert.Equal({"   C     2.000", "   A    25.000 B    15.000", "G1 C     0.000 F     0.020"}, Lines.Skip(5).Take(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveThenLoadGivesTheSameSettings()
        UI.Run(Sub()
                   Dim P = NewProject()
                   Dim First = TempFile(".ini"), Second = TempFile(".ini")
                   File.WriteAllText(First, "[Formatting]" & vbCrLf & "ScaleRayFactor=0.5" & vbCrLf & "RepeatFeed=True" & vbCrLf & "[Flags]" & vbCrLf & "Iso_PlanesCode=G17")
                   Dim M As New StandardMachine(P)
                   M.Load(First)
                   M.WarningZoneEnabled = True
                   M.Save(Second)
                   Dim Again As New StandardMachine(P)
                   Again.Load(Second)
                   Assert.Equal(0.5F, Again.ScaleRayFactor)
                   Assert.True(Again.RepeatFeed)
                   Assert.True(Again.WarningZoneEnabled)
                   Assert.Equal("G17", Again.Iso_PlanesCode)
                   Dim Third = TempFile(".ini")
                   Again.Save(Third)
                   ' Saving settings that were just loaded must give the same file text, byte for
                   ' byte.
                   Assert.Equal(File.ReadAllText(Second), File.ReadAllText(Third))
                   ' The G2/G3 swap of a machine that is not right-hand compliant holds for its run only.
                   Dim Swapping As New StandardMachine(SquareProject())
                   Swapping.Iso_RightHandRuleCompliant = False
                   Swapping.Run()
                   Swapping.Save(Third)
                   ' After a run that swapped G2 and G3, the saved G2 code is still G2.
                   Assert.Contains("MyIso_G2Code=G2", File.ReadAllText(Third))
               End Sub)
    End Sub
End Class
