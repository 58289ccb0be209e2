' Runs a DxfConvert conversion and shows its progress. The parameterised constructor stores the
' file, parameter and directory, Load creates the converter and hooks its events, and Start passes
' the stored values to Run. Progress and output events update the form, and the exit-code event
' ends the run.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports MWizard

Partial Public Class Converting
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	Public Sub New()
        MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

#End Region


	''' <summary>
	''' Chains to the designer constructor first so the controls exist before the fields are stored.
	''' </summary>
	Sub New(ByVal OutputProject As SolvaRo.Project, ByVal FileName As String, Optional ByVal Param As String = "", Optional ByVal WorkingDirectory As String = "")
		Me.New()
		Me.Project = OutputProject
		Me.FileName = FileName
		Me.Param = Param
		Me.WorkingDirectory = WorkingDirectory
	End Sub

	Private Project As SolvaRo.Project
    Private DxfConvert As DxfConvert
	Private FileName As String
	Private Param As String
	Private WorkingDirectory As String

    ''' <summary>
    ''' Handlers are attached here, so any button click on the shown form finds DxfConvert set.
    ''' </summary>
    Private Sub Converting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DxfConvert = New DxfConvert(Project, Language)
        AddHandler DxfConvert.CurrentState, AddressOf SetStatus
        AddHandler DxfConvert.ExitCode, AddressOf ConversionEnded
        AddHandler DxfConvert.DtogOutPut, AddressOf Output
    End Sub
	Private Sub SetStatus(ByVal Msg As String, ByVal PercentCompleted As Integer)
		' PercentCompleted must lie within the bar's Minimum and Maximum, or this assignment
		' throws.
		ProgressBar1.Value = PercentCompleted
        Status.Text = Language.Items.Item(0) & " " & Msg
		Application.DoEvents()
	End Sub
	Private Sub ConversionEnded(ByVal ExitCode As Integer)
		' -1 kills the converter and leaves the form open; any other code closes it.
		If ExitCode = -1 Then
			DxfConvert.Kill()
		Else
			Close()
		End If
	End Sub
    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        DxfConvert.Kill()
        Me.Close()
    End Sub
    Private Sub Output(ByVal Line As String)
        OutPutWindow.Text = Line
        Application.DoEvents()
    End Sub


    Private Sub Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start.Click
        OutPutWindow.Text = ""
        OutPutWindow.TextAlign = HorizontalAlignment.Left
        OutPutWindow.Multiline = False
        OutPutWindow.Top -= 8
        OutPutWindow.Left += 2
        OutPutWindow.ForeColor = Color.Green
        DxfConvert.Run(FileName, Param, WorkingDirectory, Optimal.Checked)
        Start.Enabled = False
    End Sub

End Class
