Imports System.IO

Public Class ScriptTests
    Private Shared Function Script(ByVal ParamArray Lines() As String) As String
        Dim Path = TempFile(".vb")
        File.WriteAllLines(Path, Lines)
        Return Path
    End Function

    <Fact>
    Public Sub AScriptRunsWithTheProjectAsItsGlobal()
        UI.Run(Sub()
                   Dim P = NewProject()
                   AddString(P, Square(P, 0, 0))
                   Dim Unused As New DoNetRun.ExecuteScript(Script(
                       "Module HandleIsoCode",
                       "    Sub Main()",
                       "        Project.MachineName = ""Scripted "" & Project.Stringhe.Count",
                       "        Project.SelectAll()",
                       "        Project.Rotate(90, New System.Drawing.PointF(0, 0))",
                       "    End Sub",
                       "End Module"), P)
                   Assert.Equal("Scripted 1", P.MachineName)
                   Assert.Equal(1, P.SelectionCount)
                   Assert.Equal(90, P.GetSingleSelectedItem.GetAngle)
                   Assert.Empty(UI.Answered)
               End Sub)
    End Sub

    <Fact>
    Public Sub AScriptWithAnErrorReportsItsLineAndDoesNotRun()
        UI.Run(Sub()
                   Dim P = NewProject()
                   Dim Unused As New DoNetRun.ExecuteScript(Script(
                       "Module HandleIsoCode",
                       "    Sub Main()",
                       "        Project.MachineName = ""Ran""",
                       "        Project.NoSuchMember = 1",
                       "    End Sub",
                       "End Module"), P)
                   Assert.Equal("", P.MachineName)
                   Assert.Equal(2, UI.Answered.Count)
                   Assert.Contains("Error on line 4", UI.Answered(0))
                   Assert.Contains("Project.NoSuchMember = 1", UI.Answered(1))
               End Sub)
    End Sub
End Class
