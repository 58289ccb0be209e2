' Shows an about window listing this application's version and the versions of the two libraries
' it loads, and closes on the button.
Option Explicit On
Option Strict On
Imports SolvaRo
Imports System.Drawing.Printing
Imports System.Resources

Public Class About
    Inherits System.Windows.Forms.Form

    Private Sub About_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Each version is read from the assembly that defines the named type, so it matches the
        ' library actually loaded.
        Dim SolvaRoVersion As Version = System.Reflection.Assembly.GetAssembly(GetType(SolvaRo.Project)).GetName().Version
        Dim DoNetRunVersion As Version = System.Reflection.Assembly.GetAssembly(GetType(DoNetRun.ExecuteScript)).GetName().Version

        App.Text = "MillWriter V.1.1.8 (" & _
        System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString & ")" & vbCrLf

        Info.Text = "SolvaRo.dll  : " & SolvaRoVersion.ToString() & vbCrLf & "DoNetRun.dll    : " & DoNetRunVersion.ToString() & vbCrLf
        Button1.Focus()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Dispose closes and releases the form.
        Me.Dispose()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Any exception from opening the link is ignored, so the dialog stays open.
        Try
            Process.Start("http://www.cnc-postwriter.example")
        Catch ex As Exception
        End Try

    End Sub
End Class
