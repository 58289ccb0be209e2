Imports System.IO

''' <summary>
''' MainForm reads the command line when it loads and ends the process when a file named there does
''' not open, so it runs in a child process of its own: this assembly started as a program, with the
''' scenario to run named in MW_SCENARIO and the command line as the user would give it.
''' </summary>
Public Module Program
    Public Function Main() As Integer
        Dim Name = Environment.GetEnvironmentVariable("MW_SCENARIO").Split("."c)
        Dim Method = GetType(Program).Assembly.GetType("MillWriter.Tests." & Name(0)).GetMethod(Name(1))
        Try
            UI.Run(Sub()
                       Dim F As New MainForm
                       F.Show()
                       UI.Pump(300)
                       Method.Invoke(Nothing, New Object() {F})
                   End Sub)
            Console.WriteLine("SCENARIO PASSED")
            Return 0
        Catch ex As Exception
            Console.WriteLine("SCENARIO FAILED: " & If(ex.InnerException, ex).ToString)
            Return 1
        End Try
    End Function
End Module

Public Module Scenario
    ''' <summary>Settings (window sizes, language) go to this HOME, kept apart from the user's.</summary>
    Public ReadOnly Home As String = Path.Combine(Path.GetTempPath, "MillWriter.Tests.Home")

    ''' <summary>
    ''' Runs Class.Method(MainForm) in a fresh MillWriter process and returns what it printed; the
    ''' test fails with that text unless the scenario passed.
    ''' </summary>
    Public Function Run(ByVal Name As String, ByVal ParamArray Arguments() As String) As String
        Dim Exe = New Uri(GetType(Scenario).Assembly.CodeBase).LocalPath
        Dim Info As New ProcessStartInfo("mono", """" & Exe & """ " & String.Join(" ", Arguments.Select(Function(A) """" & A & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .WorkingDirectory = Path.GetDirectoryName(Exe)}
        Info.EnvironmentVariables("MW_SCENARIO") = Name
        Info.EnvironmentVariables("MONO_IOMAP") = "all"
        Info.EnvironmentVariables("HOME") = Home
        Using P = Process.Start(Info)
            Dim Err = P.StandardError.ReadToEndAsync
            Dim Out = P.StandardOutput.ReadToEndAsync
            If Not P.WaitForExit(180000) Then P.Kill()
            P.WaitForExit()
            Dim Text = Out.Result & Err.Result
            Assert.True(Text.Contains("SCENARIO PASSED"), "exit " & P.ExitCode & ": " & Text)
            Return Text
        End Using
    End Function
End Module
