' Declares the application's main window as a partial Windows Forms class that holds the shared
' editing objects (project, scroll and zoom, text insertion, constants, tool table, workspaces,
' graphic state) as public fields, alongside the output picture box, file dialogs, classic menu
' items, status bar and labels. The shared Main method starts the message loop on a new instance.
' The constructor sets the UI culture before the designer code builds the controls. Controls are
' declared WithEvents so that methods in the partial class can bind to their events with Handles
' clauses.
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.drawing.drawing2d
Imports System.Math
Imports System.Windows.Forms
Imports OPT = SolvaRo.OptionalProp
Imports SK = SolvaRo.Skeleton
Imports PH = SolvaRo.Phantom
Imports Microsoft.Win32
Imports mwt = mwizard.text
Imports Machine_Explorer
Imports SolvaRo
Imports Project_Design

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Fields"
    '====================================================

    ' Project
    Public Project As SolvaRo.Project
    ' Zoom & Scroll istance
    Public ScrollAndZoom As ScrollAndZoom
    ' Text Istance
    Public InsertH As New InsertString
    ' Global Constant
    Public Constant As SolvaRo.GlobalConst
    'Tool Table
    Public ToolTable As ToolsEdit

    'Work Spaces
    Public Workspaces As WorkSpaces

    '====================================================

    Public Properties As Properties

    ''' <summary>
    ''' Properties and Overlap have no initializer, so they stay Nothing until some code assigns
    ''' them, and any member access before that raises a NullReferenceException.
    ''' </summary>
    Public Overlap As Overlap

    'Graphic State
    Public State As New SolvaRo.State(10)
    'Settings
    Public WorkingDirectory As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Like the other initialized fields here, this value is set right after the base Form
    ''' constructor returns and before Culture.SetUICulture runs, so it already holds when the
    ''' designer code executes.
    ''' </summary>
    Public ProjectFilename As String = ""
    'Form Components
    Friend WithEvents Output As New System.Windows.Forms.PictureBox

#End Region

#Region "Project"
    ''' <summary>
    ''' The three dialogs are not created here and are Nothing until assigned. Because each
    ''' OpenFileDialog instance keeps its own filter and settings, a separate DXF dialog keeps its
    ''' choices apart from the project open dialog.
    ''' </summary>
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DxfFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Being Private, the event can be raised and handled only from inside MainForm, and outside
    ''' code cannot subscribe to it.
    ''' </summary>
    Private Event FilenameChange As FilenameChangeEventHandler



#End Region

#Region "Component Designer Generated Code"

    ''' <summary>
    ''' Builds the form in a fixed order: base Form constructor, then field initializers, then
    ''' culture, then designer-built controls.
    ''' </summary>
    Public Sub New()
        ' The base constructor must run first. VB runs the instance field initializers (State,
        ' InsertH, Output, WorkingDirectory and the others) immediately after this call.
        MyBase.New()

        ' Placed before InitializeComponent so that whatever culture this sets is already in force
        ' while the controls are created. Calling it afterwards would leave the already-built
        ' controls created under the previous setting.
        Culture.SetUICulture()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and other managed objects
        ' must not be touched. The Nothing check skips the container when none was assigned.
        If disposing AndAlso Not components Is Nothing Then
            ' Disposing the container releases every component that the designer code registered
            ' in it.
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own window handle and resources are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The menu uses the classic MainMenu/MenuItem API, where separators are also MenuItem objects.
    ''' Each entry is WithEvents so Click handlers can attach through Handles clauses, and removing
    ''' WithEvents would break those bindings at compile time.
    ''' </summary>
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents MnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents MnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents MnuUndo As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator02 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents MnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator03 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents MnuMouseSel As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSingleItemSel As System.Windows.Forms.MenuItem
    Friend WithEvents MnuStringSel As System.Windows.Forms.MenuItem
    Friend WithEvents MnuView As System.Windows.Forms.MenuItem
    Friend WithEvents MnuScrollAndZoom As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAxisOrigin As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator7 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuFree As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCharOrigin As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSpinPoint As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The ListBox is declared in the same WithEvents pattern as the menu items, so its events can
    ''' also be handled with Handles clauses.
    ''' </summary>
    Friend WithEvents Language As System.Windows.Forms.ListBox
    Friend WithEvents MnuFreeRotation As System.Windows.Forms.MenuItem
    Friend WithEvents MnuLine As System.Windows.Forms.MenuItem
    Friend WithEvents MnuPoligon As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSeparator15 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCircle As System.Windows.Forms.MenuItem
    Friend WithEvents MnuPoint As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator14 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuShowItemCode As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator13 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuDeform As System.Windows.Forms.MenuItem
    Friend WithEvents MnuLanguageItalian As System.Windows.Forms.MenuItem
    Friend WithEvents MnuLanguageEnglish As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator06 As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu270UC As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu180UC As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu90UC As System.Windows.Forms.MenuItem
    Friend WithEvents MnuLanguage As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The StatusBar and the menu items are Nothing until the designer code creates them, so any
    ''' code touching them must run after InitializeComponent.
    ''' </summary>
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents MnuEditMachineConfig As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator12 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator11 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuPlay As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCustomFunctions As System.Windows.Forms.MenuItem
    Friend WithEvents MnuEditMachine As System.Windows.Forms.MenuItem
    Friend WithEvents MnuZoomIn As System.Windows.Forms.MenuItem
    Friend WithEvents MnuZoomOut As System.Windows.Forms.MenuItem
    Friend WithEvents MnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator10 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuModes As System.Windows.Forms.MenuItem
    Friend WithEvents MnuConvertToLines As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator9 As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu45UC As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRapidMovement As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator2 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuMoveItems As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu270C As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu180C As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu90C As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator3 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuResetView As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator1 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuWorkSpaces As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator6 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuImportFromDxf As System.Windows.Forms.MenuItem
    Friend WithEvents MnuG19 As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu45C As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator07 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MnuBorders As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuInvertSelection As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAntialias As System.Windows.Forms.MenuItem
    Friend WithEvents MnuHightQuality As System.Windows.Forms.MenuItem
    Friend WithEvents MnuHightSpeed As System.Windows.Forms.MenuItem
    Friend WithEvents MnuGraphicQuality As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRText As System.Windows.Forms.MenuItem
    Friend WithEvents MnuVText As System.Windows.Forms.MenuItem
    Friend WithEvents MnuOText As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator08 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuInsert As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MnuContents As System.Windows.Forms.MenuItem
    Friend WithEvents MnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRotate As System.Windows.Forms.MenuItem
    Friend WithEvents MnuVSwap As System.Windows.Forms.MenuItem
    Friend WithEvents MnuHSwap As System.Windows.Forms.MenuItem
    Friend WithEvents MnuG18 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAlphaBlending As System.Windows.Forms.MenuItem
    Friend WithEvents MnuFunctions As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The ContextMenu belongs to the same classic menu API as MainMenu, and its MenuItem children
    ''' are declared in the same WithEvents way.
    ''' </summary>
    Friend WithEvents OutputContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MnuG17 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuOpaque As System.Windows.Forms.MenuItem
    Friend WithEvents MnuStringProperties As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSemiTransparent As System.Windows.Forms.MenuItem

#End Region

#Region "Main Method"
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the
    ''' clipboard, drag and drop and the common file dialogs declared above. Without this attribute,
    ''' those features can fail at run time.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Application.Run shows the new form and blocks in the message loop until that form
        ' closes. Main then returns and the process ends.
        Application.Run(New MainForm)
    End Sub
#End Region

#Region "Machine Movement State"
    ''' <summary>
    ''' This region holds more WithEvents menu items and two labels, which follow the same rules as
    ''' the controls above: they are Nothing until InitializeComponent assigns them, and they bind
    ''' their events through Handles clauses.
    ''' </summary>
    Friend WithEvents MnuOMirror As System.Windows.Forms.MenuItem
    Friend WithEvents MnuVMirror As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator5 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuPlanes As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator04 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuMachines As System.Windows.Forms.MenuItem
    Friend WithEvents MnuGenerate As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSeparator8 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The two labels are plain controls declared WithEvents like the menu entries, so their events
    ''' can be handled without wiring them by hand with AddHandler.
    ''' </summary>
    Friend WithEvents LblPrimaryAxes As System.Windows.Forms.Label
    Friend WithEvents LblSecondaryAxes As System.Windows.Forms.Label
    Friend WithEvents MnuTooltable As System.Windows.Forms.MenuItem
#End Region

End Class
