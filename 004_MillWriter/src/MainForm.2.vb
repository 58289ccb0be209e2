Imports System.Drawing.Drawing2D
Imports Microsoft.Win32

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Menu "

#End Region
#Region " Context Menu "


#End Region

End Class
