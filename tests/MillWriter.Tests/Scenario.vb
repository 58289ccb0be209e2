Imports System.IO

''' <summary>
''' MainForm reads the command line when it loads and ends the process when a file named there does
''' not open, so it runs in a child process of its own: this assembly started as a program, with the
''' scenario to run named in MW_SCENARIO and the command line as the user would give it.
''' </summary>
Public Module Program
    Public Sub Main()
        Dim Name = Environment.GetEnvironmentVariable("MW_SCENARIO").Split("."c)
        Dim Method = GetType(Program).Assembly.GetType("MillWriter.Tests." & Name(0)).GetMethod(Name(1))
        ' End (a bad file named on the command line, File > Exit) ends the process at once: the
        ' dialogs answered until then are still told.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Console.WriteLine("DIALOGS: " & String.Join(" || ", UI.Answered))
        Dim Code As Integer = 0
        Try
            UI.Run(Sub()
                       Dim F As New MainForm
                       F.Show()
                       UI.Pump(300)
                       Method.Invoke(Nothing, New Object() {F})
                   End Sub)
            Console.WriteLine("SCENARIO PASSED")
        Catch ex As Exception
            Console.WriteLine("SCENARIO FAILED: " & If(ex.InnerException, ex).ToString)
            Code = 1
        End Try
        ' Returning from Main, Mono aborts the UI thread and waits for it to end; an abort that comes
        ' while a window paints is caught by WinForms and lost, and the process never ends. Exit only
        ' stops the other threads.
        Environment.Exit(Code)
    End Sub
End Module

Public Module Scenario
    ''' <summary>Settings (window sizes, language) go to this HOME, kept apart from the user's.</summary>
    Public ReadOnly Home As String = Path.Combine(Path.GetTempPath, "MillWriter.Tests.Home")

    ''' <summary>
    ''' Runs Class.Method(MainForm) in a fresh MillWriter process and returns what it printed; the
    ''' test fails with that text unless the scenario passed.
    ''' </summary>
    Public Function Run(ByVal Name As String, ByVal ParamArray Arguments() As String) As String
        Return RunIn(Home, False, Name, Arguments)
    End Function

    ''' <summary>
    ''' Run with the settings in another HOME. With Ends, for a program that ends itself (End): the
    ''' process must exit by itself, with code 0, before the scenario finishes.
    ''' </summary>
    Public Function RunIn(ByVal Home As String, ByVal Ends As Boolean, ByVal Name As String, ByVal ParamArray Arguments() As String) As String
        Dim Exe = New Uri(GetType(Scenario).Assembly.CodeBase).LocalPath
        Dim Info As New ProcessStartInfo("mono", """" & Exe & """ " & String.Join(" ", Arguments.Select(Function(A) """" & A & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .WorkingDirectory = Path.GetDirectoryName(Exe)}
        Info.EnvironmentVariables("MW_SCENARIO") = Name
        Info.EnvironmentVariables("MONO_IOMAP") = "all"
        Info.EnvironmentVariables("HOME") = Home
        ' Xvfb resets when its last client has gone and refuses connections meanwhile: the UI thread
        ' of this process stays connected to it between the children.
        UI.Run(Sub() Return)
        ' Read line by line: a program the scenario started (Notepad.exe) may keep the pipes open
        ' after the child has ended.
        Dim Output As New Text.StringBuilder
        Using P As New Process With {.StartInfo = Info}
            AddHandler P.OutputDataReceived, Sub(S, E) Append(Output, E.Data)
            AddHandler P.ErrorDataReceived, Sub(S, E) Append(Output, E.Data)
            P.Start()
            P.BeginOutputReadLine()
            P.BeginErrorReadLine()
            If Not P.WaitForExit(180000) Then P.Kill()
            P.WaitForExit(5000)
            Threading.Thread.Sleep(200)
            Dim Text As String
            SyncLock Output
                Text = Output.ToString
            End SyncLock
            If Ends Then
                Assert.True(P.ExitCode = 0 AndAlso Not Text.Contains("SCENARIO "), "exit " & P.ExitCode & ": " & Text)
            Else
                Assert.True(Text.Contains("SCENARIO PASSED"), "exit " & P.ExitCode & ": " & Text)
            End If
            Return Text
        End Using
    End Function

    Private Sub Append(ByVal Output As Text.StringBuilder, ByVal Line As String)
        If Line Is Nothing Then Exit Sub
        SyncLock Output
            Output.AppendLine(Line)
        End SyncLock
    End Sub
End Module
