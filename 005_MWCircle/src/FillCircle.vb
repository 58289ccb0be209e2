' Constructing a FillCircle creates a MainForm for the given Project and shows it.
Imports Microsoft.VisualBasic
Imports System.Windows.Forms 
Imports System.Drawing.Drawing2D 
Imports System.Runtime.Serialization.Formatters.Binary
Imports SolvaRo

Public Class FillCircle
	
	Sub New(P As Project)
		Dim d As New MainForm (P)
		d.Show()
	End Sub

End Class
