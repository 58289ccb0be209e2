' Sets the current thread's UI culture from the Language value saved in this application's
' settings, so that later resource lookups use that language.
Option Explicit On 
Option Strict On

Imports System
Imports System.Threading
Imports System.Globalization

Module Culture
    Public Sub SetUICulture()
        Dim CultureCode As String = _
                GetSetting(Application.ProductName, "Settings", _
                "Language", "")

        Try
            Thread.CurrentThread.CurrentUICulture = _
                           New CultureInfo(CultureCode)
        Catch ex As Exception
            ' An unsupported code keeps the previous UI culture and only shows a warning.
            MsgBox("Culture " & CultureCode & " isn't supported", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Module
