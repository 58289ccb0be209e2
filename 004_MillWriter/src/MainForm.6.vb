' Menu handlers for the main window. Each one acts on the shared Project object or opens a dialog
' or an external program. The view and zoom handlers change Project's scale and shift values and
' then call Project.Refresh so the drawing shows the change. The predefined-shape handlers build a
' Carattere from Token moves, give it tool 0 from Project.ToolTable and call UpdatePath. They then
' wrap it in a Stringa and call Copy followed by Paste(True) to insert it. The machine handlers
' build paths under a Machines folder in the application base directory, named after
' Project.MachineName. The language choice and the manual lookup share the "Language" value stored
' with SaveSetting.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports SolvaRo
Imports DoNetRun
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Imaging

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Dichiarazioni variabili "
#End Region

#Region " Event Handling "
    Private Delegate Sub FilenameChangeEventHandler(ByVal Filename As String)

#Region " Appearance "
    Private Sub MnuStringProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStringProperties.Click
        Properties.Show()
    End Sub
#End Region

#Region " Import - Export "
    Private Sub MnuImportFromDxf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuImportFromDxf.Click
        ' Cancelling the file dialog leaves the project untouched. Otherwise the modal Converting
        ' dialog gets the project, the chosen DXF path, an empty third argument and the working
        ' directory.
        If DxfFileDialog.ShowDialog() = DialogResult.Cancel Then Exit Sub
        Dim ConvertingForm As New Converting(Project, DxfFileDialog.FileName, "", WorkingDirectory)
        ConvertingForm.ShowDialog()
    End Sub
#End Region

#Region " View "
    Private Sub MnuResetView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuResetView.Click
        ' Puts the pan offsets back to zero and the scale back to 1, then redraws so the view
        ' shows the reset at once.
        Project.GraphicHShift = 0
        Project.GraphicVShift = 0
        Project.GraphicScale = 1
        Project.Refresh()
    End Sub
#End Region

#Region " Modify "
    Private Sub MnuConvertToLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuConvertToLines.Click
        Dim N As String
        ' InputBox returns an empty string when cancelled, so a cancelled or blank answer exits
        ' without a message.
        N = InputBox(Language.Items(7), "")
        N = N.Trim
        If N = "" Then Return

        If Input_Validate.IsNumber(N) Then
            Dim Num As Single = Convert.ToSingle(N)
            ' Accepts 1 to 360 inclusive. For example, "0.5" or "400" show the Items(3) warning
            ' and "45" is passed to ConvertToLines. Non-numeric text shows the same warning.
            If Num < 1 Or Num > 360 Then
                MsgBox(Language.Items(3), MsgBoxStyle.Exclamation)
            Else
                Project.ConvertToLines(Num)
            End If
        Else
            MsgBox(Language.Items(3), MsgBoxStyle.Exclamation)
        End If
    End Sub
#End Region

#Region " Tools "
    Private Sub MnuModes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuModes.Click
        ' The selection is cleared before ShowModes is toggled, and Refresh redraws in the new
        ' mode.
        Project.UnSelectAll()
        Project.ShowModes = Not Project.ShowModes
        Project.Refresh()
    End Sub

    Private Sub MnuZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuZoomIn.Click
        ' Zoom in multiplies by 1.25 and zoom out divides by 1.25, so one step of each returns to
        ' the same scale. For example, 1 becomes 1.25, then 1.5625.
        Project.GraphicScale *= 1.25
        Project.Refresh()
    End Sub

    Private Sub MnuZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuZoomOut.Click
        Project.GraphicScale /= 1.25
        Project.Refresh()
    End Sub

    Private Sub MnuEditMachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditMachine.Click
        Dim ScriptPath As String = ""
        Dim MachinePath As String = AppDomain.CurrentDomain.BaseDirectory & "Machines"
        ' For MachineName "M1" this gives the base directory followed by Machines\M1\M1.vb.
        ScriptPath = MachinePath & "\" & Project.MachineName & "\" & Project.MachineName & ".vb"
        If File.Exists(ScriptPath) Then
            ' The Items(8) message is shown first. The script is then opened with its associated
            ' program. If that throws, Notepad is tried with the path in quotes so spaces survive.
            ' If Notepad also fails, its exception message is shown.
            MsgBox(Language.Items(8), MsgBoxStyle.Exclamation)
            Try
                System.Diagnostics.Process.Start(ScriptPath)
            Catch Ex As Exception
                Try
                    Dim NotepadProcess As New System.Diagnostics.Process
                    NotepadProcess.StartInfo.FileName = "Notepad.exe"
                    NotepadProcess.StartInfo.Arguments = """" & ScriptPath & """"
                    NotepadProcess.Start()
                Catch Ex1 As Exception
                    MsgBox(Ex1.Message)
                    Exit Sub
                End Try
            End Try
        Else
            ' When the script file does not exist, only the critical message is shown and nothing
            ' is launched.
            MsgBox(Language.Items(9), MsgBoxStyle.Critical)
        End If
    End Sub

#End Region

#Region " Simulation "
    Private Sub MnuPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPlay.Click
        Dim StartPlay As New Play(Project)
        StartPlay.ShowDialog()
    End Sub
#End Region

#Region " Machines Config "
    Private Sub MnuEditMachineConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditMachineConfig.Click
        ' The dialog opens in the current machine's folder, with the filter text from Items(10)
        ' and "ini" as the default extension. The chosen file is opened in Notepad with its path
        ' quoted.
        Dim MachinePath As String = AppDomain.CurrentDomain.BaseDirectory & "Machines"
        Dim ConfigFileDialog As New System.Windows.Forms.OpenFileDialog
        ConfigFileDialog.Filter = Language.Items(10)
        ConfigFileDialog.DefaultExt = "ini"
        ConfigFileDialog.InitialDirectory = MachinePath & "\" & Project.MachineName
        If ConfigFileDialog.ShowDialog() = DialogResult.Cancel Then Exit Sub
        Try
            Dim NotepadProcess As New System.Diagnostics.Process
            NotepadProcess.StartInfo.FileName = "Notepad.exe"
            NotepadProcess.StartInfo.Arguments = """" & ConfigFileDialog.FileName & """"
            NotepadProcess.Start()
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
        ConfigFileDialog.Dispose()
    End Sub
#End Region

#Region " Language "
    Private Sub MnuLanguageEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageEnglish.Click
        SetCulture("")
    End Sub

    Private Sub MnuLanguageItalian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageItalian.Click
        SetCulture("IT")
    End Sub

    Private Sub SetCulture(ByVal Culture As String)
        ' Stores the culture code through SaveSetting under the product name. MnuContents reads
        ' the same value to pick the manual. This method only saves the value and shows the
        ' Items(12) message.
        SaveSetting(Application.ProductName, "Settings", "Language", Culture)

        MsgBox(Language.Items(12), MsgBoxStyle.Information)
    End Sub
#End Region

#Region " Deform "
    Private Sub MnuDeform_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDeform.Click
        Dim TrasformationForm As New Deform(Project)
        TrasformationForm.ShowDialog()
    End Sub
#End Region

#Region " Help "
    Private Sub MnuContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuContents.Click
        Try
            ' A blank or missing setting opens Manual.pdf. A value such as "IT" opens
            ' Manual-IT.pdf. Process.Start opens the PDF with its associated viewer, and any
            ' failure shows the Items(11) message.
            Dim LanguageSetting As String = GetSetting(Application.ProductName, "Settings", "Language", "").Trim
            If LanguageSetting = "" Then
                System.Diagnostics.Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Manual.pdf")
                Exit Sub
            End If
            System.Diagnostics.Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Manual-" & LanguageSetting & ".pdf")
        Catch ex As Exception
            MsgBox(Language.Items(11))
            Exit Sub
        End Try

    End Sub

    Private Sub MnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbout.Click
        Dim AboutForm As New About()
        AboutForm.ShowDialog()
    End Sub
#End Region

#Region " Exit "
    Private Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Risposta As Integer

        ' OK runs MnuSave_Click before closing continues. Either answer lets the form close, since
        ' e.Cancel is not set here.
        Risposta = MsgBox(Language.Items(13), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "")
        If Risposta = MsgBoxResult.Ok Then
            MnuSave_Click(e, New System.EventArgs)
        End If
    End Sub

#End Region

#Region " Code "
    Private Sub MnuShowItemCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuShowItemCode.Click
        Dim C As Carattere
        Dim Code1 As Code
        ' Exits when GetSingleSelectedItem returns Nothing. Otherwise the Code dialog shows the
        ' item's text.
        C = Project.GetSingleSelectedItem

        If IsNothing(C) Then
            Exit Sub
        End If
        Code1 = New Code(C.GetText.ToString)
        Code1.ShowDialog()
    End Sub
#End Region

#Region " Pre Defined Items "
    Private Sub MnuPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPoint.Click
        Dim C As Carattere
        Dim D As Single
        Dim Str As SolvaRo.Stringa
        ' Tool 0 sets the size, with diameters below 1 raised to 1. For example, 0.5 gives a 1 by
        ' 1 Carattere and 3 gives 3 by 3. The point itself is a single G0 move to the origin.
        Dim T As SolvaRo.Tool = Project.ToolTable.Tol(0)
        If T.Diameter < 1 Then D = 1 Else D = T.Diameter
        C = New Carattere(D, D)

        C.AddToken(New Token(SolvaRo.Token.Type.G0, 0, 0, 0, System.Single.NaN))
        C.Tool = Project.ToolTable.Tol(0)
        C.FontName = "POINT"
        C.UpdatePath()

        Str = New Stringa
        Str.AddCar(C)

        ' Copy followed by Paste(True) is how the new Stringa is added to the project. The same
        ' pair is used by the circle and line handlers.
        Project.Copy(Str)
        Project.Paste(True)
    End Sub

    Private Sub MnuCircle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCircle.Click
        Dim C As Carattere
        C = New Carattere(1, 1)

        ' Builds a 1 by 1 shape. A G0 move to 0.5 is followed by two G3 arcs, one ending at -0.5
        ' and one back at 0.5, each with 0.5 as its last coordinate argument.
        C.AddToken(New Token(SolvaRo.Token.Type.G0, 0, 0.5, 0, System.Single.NaN))
        C.AddToken(New Token(SolvaRo.Token.Type.G3, 0, -0.5, 0.5, System.Single.NaN))
        C.AddToken(New Token(SolvaRo.Token.Type.G3, 0, 0.5, 0.5, System.Single.NaN))

        C.Tool = Project.ToolTable.Tol(0)
        C.FontName = "CIRCLE"
        C.UpdatePath()

        Dim Str As New Stringa
        Str.AddCar(C)

        Project.Copy(Str)
        Project.Paste(True)
    End Sub

    Private Sub MnuPoligon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPoligon.Click
        ' The polygon is built by Poligon.Run, which receives the project and the working
        ' directory.
        Dim P As New Poligon(Project)
        P.Run(WorkingDirectory)
    End Sub

    Private Sub MnuLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLine.Click
        Dim N As String
        N = InputBox(Language.Items(15), "")
        N = N.Trim
        If N = "" Then Return
        If Input_Validate.IsNumber(N) Then
            Dim Num As Single = Convert.ToSingle(N)
            ' Accepts lengths above 0 up to 1000. For example, 100 gives a G0 move to -50 and a G1
            ' cut to 50, centred on the origin. The Carattere is Num wide and as high as the tool
            ' diameter, with a minimum of 1.
            If Num <= 0 Or Num > 1000 Then
                MsgBox(Language.Items(3), MsgBoxStyle.Exclamation)
            Else
                Dim C As Carattere
                Dim D As Single
                Dim Str As SolvaRo.Stringa
                Dim T As SolvaRo.Tool = Project.ToolTable.Tol(0)
                If T.Diameter < 1 Then D = 1 Else D = T.Diameter
                C = New Carattere(Num, D)
                C.AddToken(New Token(SolvaRo.Token.Type.G0, 0, -Num / 2, 0, System.Single.NaN))
                C.AddToken(New Token(SolvaRo.Token.Type.G1, 0, Num / 2, 0, System.Single.NaN))
                C.Tool = Project.ToolTable.Tol(0)
                C.FontName = "LINE"
                C.UpdatePath()

                Str = New Stringa
                Str.AddCar(C)

                Project.Copy(Str)
                Project.Paste(True)
            End If
        Else
            MsgBox(Language.Items(3), MsgBoxStyle.Exclamation)
        End If
    End Sub
#End Region

#End Region

#Region " Form & Controls "

    Private Sub CheckKey()
    End Sub

    Private Sub Language_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Language.SelectedIndexChanged

    End Sub
#End Region

End Class
