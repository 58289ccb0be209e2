#Region " Imports "

Imports System
Imports System.IO

Imports System.Drawing.Imaging

Imports MillWriter.Editor3D
Imports MillWriter.Editor3D.Codes

#End Region

#Region " MainForm "

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " MainForm Menu "

#Region " Menu files "


#Region " Open file "


#End Region

#Region " Exit "

#End Region

#End Region

#Region " WorkSpaces "



#Region " Reset view "


#End Region

#Region " Move items "


#End Region

#Region " Rapid movement "


#End Region

#Region " Convert to lines "


#End Region

#Region " Modes "

#End Region

#Region " Zoom "


#End Region

#End Region

#Region " Tools "


#Region " Edit machine "


#End Region

#Region " Custom functions "

#End Region

#Region " Deform "


#End Region

#Region " Play "


#End Region

#End Region

#Region " Macros "


#End Region

#End Region

#Region " Status Bar "

#End Region

#Region " Language "

#End Region

End Class

#End Region
