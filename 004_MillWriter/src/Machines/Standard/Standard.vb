' Machine script: Edit > Generate runs Main with the global Project and writes the ISO program.
' Axis labels this machine accepts, as primary; secondary; slave (Planes offers these lines):
' {{Y; X; Z}}
Imports SolvaRo

Module HandleIsoCode

    Sub Main()
        Dim Labels As New ValidLabels
        Labels.Add(New ValidCombination("Y", "X", "Z"))
        ' IndexOf lists the valid combinations itself when the project's labels are not one of them.
        If Labels.IndexOf(New ValidCombination(Project.PrimaryAxes, Project.SecondaryAxes, Project.SlaveAxes)) < 0 Then Exit Sub

        Dim Machine As New StandardMachine(Project)
        Machine.Load(Machine.DefaultPath & "Standard.ini")
        Machine.Run()

        Dim ProgramFile As String = Machine.DefaultPath & "Program.iso"
        System.IO.File.WriteAllText(ProgramFile, Machine.GetStream())
        MsgBox("ISO program written to " & ProgramFile, MsgBoxStyle.Information)
    End Sub

End Module
