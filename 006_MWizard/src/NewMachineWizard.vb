Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class NewMachineWizard
    Inherits System.Windows.Forms.Form


#Region "  Form Controls  "
    Friend WithEvents TxtSecondary As System.Windows.Forms.TextBox
    Friend WithEvents Panel001 As System.Windows.Forms.Panel
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents Msg002 As System.Windows.Forms.Label
    Friend WithEvents Msg001 As System.Windows.Forms.Label

    Friend WithEvents Panel002 As System.Windows.Forms.Panel
    Friend WithEvents Panel002Top As System.Windows.Forms.Panel
    Friend WithEvents MachineList As System.Windows.Forms.ComboBox
    Friend WithEvents MainBox As System.Windows.Forms.GroupBox
    Friend WithEvents Options As System.Windows.Forms.GroupBox
    Friend WithEvents Language As System.Windows.Forms.ListBox
    Friend WithEvents MachineClone2 As System.Windows.Forms.RadioButton
    Friend WithEvents MachineCreate As System.Windows.Forms.RadioButton
    Friend WithEvents Msg004 As System.Windows.Forms.Label
    Friend WithEvents Msg003 As System.Windows.Forms.Label
    Friend WithEvents Panel001Image As System.Windows.Forms.Panel
    Friend WithEvents Panel001PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Panel003 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Msg006 As System.Windows.Forms.Label
    Friend WithEvents Msg005 As System.Windows.Forms.Label
    Friend WithEvents MachineName As System.Windows.Forms.TextBox
    Friend WithEvents Msg007 As System.Windows.Forms.Label
    Friend WithEvents MachineClone1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel004 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Msg008 As System.Windows.Forms.Label
    Friend WithEvents Msg009 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ConfigureLater As System.Windows.Forms.RadioButton
    Friend WithEvents ConfigureNow As System.Windows.Forms.RadioButton
    Friend WithEvents LabelsBox As System.Windows.Forms.GroupBox
    Friend WithEvents TxtPrimary As System.Windows.Forms.TextBox
    Friend WithEvents TxtConfigName As System.Windows.Forms.TextBox


    ''' <summary>
    ''' The WithEvents control fields stay Nothing until assigned, so no code should reach them
    ''' before InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The base Dispose must run whether or not disposing is True, so the form's own resources are
    ''' released on both paths. The components container is disposed only on an explicit Dispose
    ''' call, and only if it was ever created.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtSlave As System.Windows.Forms.TextBox
    Friend WithEvents LblPrimary As System.Windows.Forms.Label
    Friend WithEvents LblSecondary As System.Windows.Forms.Label
    Friend WithEvents LblSlave As System.Windows.Forms.Label
    Friend WithEvents LblFilename As System.Windows.Forms.Label

#End Region
    ''' <summary>
    ''' Nothing until a caller assigns it.
    ''' </summary>
    Public Explorer As Machine_Explorer.Explorer


    ''' <summary>
    ''' Pages are counted from 1. This is a plain public field, so assigning it directly does not
    ''' raise PageChange.
    ''' </summary>
    Public CurrentPage As Integer = 1

    Public Event PageChange As PageChangeEventHandler
End Class
