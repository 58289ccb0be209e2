Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.MainMenu = New System.Windows.Forms.MainMenu()
        Me.MnuFile = New System.Windows.Forms.MenuItem()
        Me.MnuOpen = New System.Windows.Forms.MenuItem()
        Me.MnuSave = New System.Windows.Forms.MenuItem()
        Me.MnuSaveAs = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MnuImportFromDxf = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MnuExit = New System.Windows.Forms.MenuItem()
        Me.MnuEdit = New System.Windows.Forms.MenuItem()
        Me.MnuUndo = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator02 = New System.Windows.Forms.MenuItem()
        Me.MnuCut = New System.Windows.Forms.MenuItem()
        Me.MnuCopy = New System.Windows.Forms.MenuItem()
        Me.MnuPaste = New System.Windows.Forms.MenuItem()
        Me.MnuDelete = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator03 = New System.Windows.Forms.MenuItem()
        Me.MnuSelectAll = New System.Windows.Forms.MenuItem()
        Me.MnuInvertSelection = New System.Windows.Forms.MenuItem()
        Me.MnuMouseSel = New System.Windows.Forms.MenuItem()
        Me.MnuSingleItemSel = New System.Windows.Forms.MenuItem()
        Me.MnuStringSel = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator7 = New System.Windows.Forms.MenuItem()
        Me.MnuEditMachine = New System.Windows.Forms.MenuItem()
        Me.MnuEditMachineConfig = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator12 = New System.Windows.Forms.MenuItem()
        Me.MnuGenerate = New System.Windows.Forms.MenuItem()
        Me.MnuView = New System.Windows.Forms.MenuItem()
        Me.MnuZoomIn = New System.Windows.Forms.MenuItem()
        Me.MnuZoomOut = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator10 = New System.Windows.Forms.MenuItem()
        Me.MnuScrollAndZoom = New System.Windows.Forms.MenuItem()
        Me.MnuTooltable = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator8 = New System.Windows.Forms.MenuItem()
        Me.MnuBorders = New System.Windows.Forms.MenuItem()
        Me.MnuRapidMovement = New System.Windows.Forms.MenuItem()
        Me.MnuModes = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator11 = New System.Windows.Forms.MenuItem()
        Me.MnuPlay = New System.Windows.Forms.MenuItem()
        Me.MnuInsert = New System.Windows.Forms.MenuItem()
        Me.MnuOText = New System.Windows.Forms.MenuItem()
        Me.MnuVText = New System.Windows.Forms.MenuItem()
        Me.MnuRText = New System.Windows.Forms.MenuItem()
        Me.MnuPoint = New System.Windows.Forms.MenuItem()
        Me.MnuCircle = New System.Windows.Forms.MenuItem()
        Me.MnuLine = New System.Windows.Forms.MenuItem()
        Me.MnuPoligon = New System.Windows.Forms.MenuItem()
        Me.mnuSeparator15 = New System.Windows.Forms.MenuItem()
        Me.MnuWorkSpaces = New System.Windows.Forms.MenuItem()
        Me.MnuFunctions = New System.Windows.Forms.MenuItem()
        Me.MnuOMirror = New System.Windows.Forms.MenuItem()
        Me.MnuVMirror = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator04 = New System.Windows.Forms.MenuItem()
        Me.MnuHSwap = New System.Windows.Forms.MenuItem()
        Me.MnuVSwap = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator5 = New System.Windows.Forms.MenuItem()
        Me.MnuRotate = New System.Windows.Forms.MenuItem()
        Me.Mnu45C = New System.Windows.Forms.MenuItem()
        Me.Mnu90C = New System.Windows.Forms.MenuItem()
        Me.Mnu180C = New System.Windows.Forms.MenuItem()
        Me.Mnu270C = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator06 = New System.Windows.Forms.MenuItem()
        Me.Mnu45UC = New System.Windows.Forms.MenuItem()
        Me.Mnu90UC = New System.Windows.Forms.MenuItem()
        Me.Mnu180UC = New System.Windows.Forms.MenuItem()
        Me.Mnu270UC = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator07 = New System.Windows.Forms.MenuItem()
        Me.MnuFreeRotation = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator08 = New System.Windows.Forms.MenuItem()
        Me.MnuSpinPoint = New System.Windows.Forms.MenuItem()
        Me.MnuAxisOrigin = New System.Windows.Forms.MenuItem()
        Me.MnuCharOrigin = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator9 = New System.Windows.Forms.MenuItem()
        Me.MnuConvertToLines = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator13 = New System.Windows.Forms.MenuItem()
        Me.MnuDeform = New System.Windows.Forms.MenuItem()
        Me.MnuCustomFunctions = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MnuOptions = New System.Windows.Forms.MenuItem()
        Me.MnuGraphicQuality = New System.Windows.Forms.MenuItem()
        Me.MnuHightSpeed = New System.Windows.Forms.MenuItem()
        Me.MnuHightQuality = New System.Windows.Forms.MenuItem()
        Me.MnuAntialias = New System.Windows.Forms.MenuItem()
        Me.MnuAlphaBlending = New System.Windows.Forms.MenuItem()
        Me.MnuOpaque = New System.Windows.Forms.MenuItem()
        Me.MnuSemiTransparent = New System.Windows.Forms.MenuItem()
        Me.MnuLanguage = New System.Windows.Forms.MenuItem()
        Me.MnuLanguageEnglish = New System.Windows.Forms.MenuItem()
        Me.MnuLanguageItalian = New System.Windows.Forms.MenuItem()
        Me.MnuMachines = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MnuPlanes = New System.Windows.Forms.MenuItem()
        Me.MnuG17 = New System.Windows.Forms.MenuItem()
        Me.MnuG18 = New System.Windows.Forms.MenuItem()
        Me.MnuG19 = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator6 = New System.Windows.Forms.MenuItem()
        Me.MnuFree = New System.Windows.Forms.MenuItem()
        Me.MnuHelp = New System.Windows.Forms.MenuItem()
        Me.MnuContents = New System.Windows.Forms.MenuItem()
        Me.MnuAbout = New System.Windows.Forms.MenuItem()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.LblPrimaryAxes = New System.Windows.Forms.Label()
        Me.LblSecondaryAxes = New System.Windows.Forms.Label()
        Me.OutputContextMenu = New System.Windows.Forms.ContextMenu()
        Me.MnuStringProperties = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator1 = New System.Windows.Forms.MenuItem()
        Me.MnuMoveItems = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator2 = New System.Windows.Forms.MenuItem()
        Me.MnuResetView = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator3 = New System.Windows.Forms.MenuItem()
        Me.MnuShowItemCode = New System.Windows.Forms.MenuItem()
        Me.MnuSeparator14 = New System.Windows.Forms.MenuItem()
        Me.DxfFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.StatusBar = New System.Windows.Forms.StatusBar()
        Me.Language = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuFile, Me.MnuEdit, Me.MnuView, Me.MnuInsert, Me.MnuFunctions, Me.MnuCustomFunctions, Me.MnuOptions, Me.MnuMachines, Me.MnuPlanes, Me.MnuHelp})
        Me.MainMenu.RightToLeft = CType(resources.GetObject("MainMenu.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'MnuFile
        '
        Me.MnuFile.Enabled = CType(resources.GetObject("MnuFile.Enabled"), Boolean)
        Me.MnuFile.Index = 0
        Me.MnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuOpen, Me.MnuSave, Me.MnuSaveAs, Me.MenuItem3, Me.MnuImportFromDxf, Me.MenuItem4, Me.MnuExit})
        Me.MnuFile.Shortcut = CType(resources.GetObject("MnuFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuFile.ShowShortcut = CType(resources.GetObject("MnuFile.ShowShortcut"), Boolean)
        Me.MnuFile.Text = resources.GetString("MnuFile.Text")
        Me.MnuFile.Visible = CType(resources.GetObject("MnuFile.Visible"), Boolean)
        '
        'MnuOpen
        '
        Me.MnuOpen.Enabled = CType(resources.GetObject("MnuOpen.Enabled"), Boolean)
        Me.MnuOpen.Index = 0
        Me.MnuOpen.RadioCheck = True
        Me.MnuOpen.Shortcut = CType(resources.GetObject("MnuOpen.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuOpen.ShowShortcut = CType(resources.GetObject("MnuOpen.ShowShortcut"), Boolean)
        Me.MnuOpen.Text = resources.GetString("MnuOpen.Text")
        Me.MnuOpen.Visible = CType(resources.GetObject("MnuOpen.Visible"), Boolean)
        '
        'MnuSave
        '
        Me.MnuSave.Enabled = CType(resources.GetObject("MnuSave.Enabled"), Boolean)
        Me.MnuSave.Index = 1
        Me.MnuSave.Shortcut = CType(resources.GetObject("MnuSave.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSave.ShowShortcut = CType(resources.GetObject("MnuSave.ShowShortcut"), Boolean)
        Me.MnuSave.Text = resources.GetString("MnuSave.Text")
        Me.MnuSave.Visible = CType(resources.GetObject("MnuSave.Visible"), Boolean)
        '
        'MnuSaveAs
        '
        Me.MnuSaveAs.Enabled = CType(resources.GetObject("MnuSaveAs.Enabled"), Boolean)
        Me.MnuSaveAs.Index = 2
        Me.MnuSaveAs.Shortcut = CType(resources.GetObject("MnuSaveAs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSaveAs.ShowShortcut = CType(resources.GetObject("MnuSaveAs.ShowShortcut"), Boolean)
        Me.MnuSaveAs.Text = resources.GetString("MnuSaveAs.Text")
        Me.MnuSaveAs.Visible = CType(resources.GetObject("MnuSaveAs.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'MnuImportFromDxf
        '
        Me.MnuImportFromDxf.Enabled = CType(resources.GetObject("MnuImportFromDxf.Enabled"), Boolean)
        Me.MnuImportFromDxf.Index = 4
        Me.MnuImportFromDxf.Shortcut = CType(resources.GetObject("MnuImportFromDxf.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuImportFromDxf.ShowShortcut = CType(resources.GetObject("MnuImportFromDxf.ShowShortcut"), Boolean)
        Me.MnuImportFromDxf.Text = resources.GetString("MnuImportFromDxf.Text")
        Me.MnuImportFromDxf.Visible = CType(resources.GetObject("MnuImportFromDxf.Visible"), Boolean)
        '
        'MenuItem4
        '
        Me.MenuItem4.Enabled = CType(resources.GetObject("MenuItem4.Enabled"), Boolean)
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Shortcut = CType(resources.GetObject("MenuItem4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem4.ShowShortcut = CType(resources.GetObject("MenuItem4.ShowShortcut"), Boolean)
        Me.MenuItem4.Text = resources.GetString("MenuItem4.Text")
        Me.MenuItem4.Visible = CType(resources.GetObject("MenuItem4.Visible"), Boolean)
        '
        'MnuExit
        '
        Me.MnuExit.Enabled = CType(resources.GetObject("MnuExit.Enabled"), Boolean)
        Me.MnuExit.Index = 6
        Me.MnuExit.Shortcut = CType(resources.GetObject("MnuExit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuExit.ShowShortcut = CType(resources.GetObject("MnuExit.ShowShortcut"), Boolean)
        Me.MnuExit.Text = resources.GetString("MnuExit.Text")
        Me.MnuExit.Visible = CType(resources.GetObject("MnuExit.Visible"), Boolean)
        '
        'MnuEdit
        '
        Me.MnuEdit.Enabled = CType(resources.GetObject("MnuEdit.Enabled"), Boolean)
        Me.MnuEdit.Index = 1
        Me.MnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuUndo, Me.MnuSeparator02, Me.MnuCut, Me.MnuCopy, Me.MnuPaste, Me.MnuDelete, Me.MnuSeparator03, Me.MnuSelectAll, Me.MnuInvertSelection, Me.MnuMouseSel, Me.MnuSeparator7, Me.MnuEditMachine, Me.MnuEditMachineConfig, Me.MnuSeparator12, Me.MnuGenerate})
        Me.MnuEdit.Shortcut = CType(resources.GetObject("MnuEdit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuEdit.ShowShortcut = CType(resources.GetObject("MnuEdit.ShowShortcut"), Boolean)
        Me.MnuEdit.Text = resources.GetString("MnuEdit.Text")
        Me.MnuEdit.Visible = CType(resources.GetObject("MnuEdit.Visible"), Boolean)
        '
        'MnuUndo
        '
        Me.MnuUndo.Enabled = CType(resources.GetObject("MnuUndo.Enabled"), Boolean)
        Me.MnuUndo.Index = 0
        Me.MnuUndo.Shortcut = CType(resources.GetObject("MnuUndo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuUndo.ShowShortcut = CType(resources.GetObject("MnuUndo.ShowShortcut"), Boolean)
        Me.MnuUndo.Text = resources.GetString("MnuUndo.Text")
        Me.MnuUndo.Visible = CType(resources.GetObject("MnuUndo.Visible"), Boolean)
        '
        'MnuSeparator02
        '
        Me.MnuSeparator02.Enabled = CType(resources.GetObject("MnuSeparator02.Enabled"), Boolean)
        Me.MnuSeparator02.Index = 1
        Me.MnuSeparator02.Shortcut = CType(resources.GetObject("MnuSeparator02.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator02.ShowShortcut = CType(resources.GetObject("MnuSeparator02.ShowShortcut"), Boolean)
        Me.MnuSeparator02.Text = resources.GetString("MnuSeparator02.Text")
        Me.MnuSeparator02.Visible = CType(resources.GetObject("MnuSeparator02.Visible"), Boolean)
        '
        'MnuCut
        '
        Me.MnuCut.Enabled = CType(resources.GetObject("MnuCut.Enabled"), Boolean)
        Me.MnuCut.Index = 2
        Me.MnuCut.Shortcut = CType(resources.GetObject("MnuCut.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuCut.ShowShortcut = CType(resources.GetObject("MnuCut.ShowShortcut"), Boolean)
        Me.MnuCut.Text = resources.GetString("MnuCut.Text")
        Me.MnuCut.Visible = CType(resources.GetObject("MnuCut.Visible"), Boolean)
        '
        'MnuCopy
        '
        Me.MnuCopy.Enabled = CType(resources.GetObject("MnuCopy.Enabled"), Boolean)
        Me.MnuCopy.Index = 3
        Me.MnuCopy.Shortcut = CType(resources.GetObject("MnuCopy.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuCopy.ShowShortcut = CType(resources.GetObject("MnuCopy.ShowShortcut"), Boolean)
        Me.MnuCopy.Text = resources.GetString("MnuCopy.Text")
        Me.MnuCopy.Visible = CType(resources.GetObject("MnuCopy.Visible"), Boolean)
        '
        'MnuPaste
        '
        Me.MnuPaste.Enabled = CType(resources.GetObject("MnuPaste.Enabled"), Boolean)
        Me.MnuPaste.Index = 4
        Me.MnuPaste.Shortcut = CType(resources.GetObject("MnuPaste.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuPaste.ShowShortcut = CType(resources.GetObject("MnuPaste.ShowShortcut"), Boolean)
        Me.MnuPaste.Text = resources.GetString("MnuPaste.Text")
        Me.MnuPaste.Visible = CType(resources.GetObject("MnuPaste.Visible"), Boolean)
        '
        'MnuDelete
        '
        Me.MnuDelete.Enabled = CType(resources.GetObject("MnuDelete.Enabled"), Boolean)
        Me.MnuDelete.Index = 5
        Me.MnuDelete.Shortcut = CType(resources.GetObject("MnuDelete.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuDelete.ShowShortcut = CType(resources.GetObject("MnuDelete.ShowShortcut"), Boolean)
        Me.MnuDelete.Text = resources.GetString("MnuDelete.Text")
        Me.MnuDelete.Visible = CType(resources.GetObject("MnuDelete.Visible"), Boolean)
        '
        'MnuSeparator03
        '
        Me.MnuSeparator03.Enabled = CType(resources.GetObject("MnuSeparator03.Enabled"), Boolean)
        Me.MnuSeparator03.Index = 6
        Me.MnuSeparator03.Shortcut = CType(resources.GetObject("MnuSeparator03.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator03.ShowShortcut = CType(resources.GetObject("MnuSeparator03.ShowShortcut"), Boolean)
        Me.MnuSeparator03.Text = resources.GetString("MnuSeparator03.Text")
        Me.MnuSeparator03.Visible = CType(resources.GetObject("MnuSeparator03.Visible"), Boolean)
        '
        'MnuSelectAll
        '
        Me.MnuSelectAll.Enabled = CType(resources.GetObject("MnuSelectAll.Enabled"), Boolean)
        Me.MnuSelectAll.Index = 7
        Me.MnuSelectAll.Shortcut = CType(resources.GetObject("MnuSelectAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSelectAll.ShowShortcut = CType(resources.GetObject("MnuSelectAll.ShowShortcut"), Boolean)
        Me.MnuSelectAll.Text = resources.GetString("MnuSelectAll.Text")
        Me.MnuSelectAll.Visible = CType(resources.GetObject("MnuSelectAll.Visible"), Boolean)
        '
        'MnuInvertSelection
        '
        Me.MnuInvertSelection.Enabled = CType(resources.GetObject("MnuInvertSelection.Enabled"), Boolean)
        Me.MnuInvertSelection.Index = 8
        Me.MnuInvertSelection.Shortcut = CType(resources.GetObject("MnuInvertSelection.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuInvertSelection.ShowShortcut = CType(resources.GetObject("MnuInvertSelection.ShowShortcut"), Boolean)
        Me.MnuInvertSelection.Text = resources.GetString("MnuInvertSelection.Text")
        Me.MnuInvertSelection.Visible = CType(resources.GetObject("MnuInvertSelection.Visible"), Boolean)
        '
        'MnuMouseSel
        '
        Me.MnuMouseSel.Enabled = CType(resources.GetObject("MnuMouseSel.Enabled"), Boolean)
        Me.MnuMouseSel.Index = 9
        Me.MnuMouseSel.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuSingleItemSel, Me.MnuStringSel})
        Me.MnuMouseSel.Shortcut = CType(resources.GetObject("MnuMouseSel.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuMouseSel.ShowShortcut = CType(resources.GetObject("MnuMouseSel.ShowShortcut"), Boolean)
        Me.MnuMouseSel.Text = resources.GetString("MnuMouseSel.Text")
        Me.MnuMouseSel.Visible = CType(resources.GetObject("MnuMouseSel.Visible"), Boolean)
        '
        'MnuSingleItemSel
        '
        Me.MnuSingleItemSel.Checked = True
        Me.MnuSingleItemSel.Enabled = CType(resources.GetObject("MnuSingleItemSel.Enabled"), Boolean)
        Me.MnuSingleItemSel.Index = 0
        Me.MnuSingleItemSel.RadioCheck = True
        Me.MnuSingleItemSel.Shortcut = CType(resources.GetObject("MnuSingleItemSel.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSingleItemSel.ShowShortcut = CType(resources.GetObject("MnuSingleItemSel.ShowShortcut"), Boolean)
        Me.MnuSingleItemSel.Text = resources.GetString("MnuSingleItemSel.Text")
        Me.MnuSingleItemSel.Visible = CType(resources.GetObject("MnuSingleItemSel.Visible"), Boolean)
        '
        'MnuStringSel
        '
        Me.MnuStringSel.Enabled = CType(resources.GetObject("MnuStringSel.Enabled"), Boolean)
        Me.MnuStringSel.Index = 1
        Me.MnuStringSel.RadioCheck = True
        Me.MnuStringSel.Shortcut = CType(resources.GetObject("MnuStringSel.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuStringSel.ShowShortcut = CType(resources.GetObject("MnuStringSel.ShowShortcut"), Boolean)
        Me.MnuStringSel.Text = resources.GetString("MnuStringSel.Text")
        Me.MnuStringSel.Visible = CType(resources.GetObject("MnuStringSel.Visible"), Boolean)
        '
        'MnuSeparator7
        '
        Me.MnuSeparator7.Enabled = CType(resources.GetObject("MnuSeparator7.Enabled"), Boolean)
        Me.MnuSeparator7.Index = 10
        Me.MnuSeparator7.Shortcut = CType(resources.GetObject("MnuSeparator7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator7.ShowShortcut = CType(resources.GetObject("MnuSeparator7.ShowShortcut"), Boolean)
        Me.MnuSeparator7.Text = resources.GetString("MnuSeparator7.Text")
        Me.MnuSeparator7.Visible = CType(resources.GetObject("MnuSeparator7.Visible"), Boolean)
        '
        'MnuEditMachine
        '
        Me.MnuEditMachine.Enabled = CType(resources.GetObject("MnuEditMachine.Enabled"), Boolean)
        Me.MnuEditMachine.Index = 11
        Me.MnuEditMachine.Shortcut = CType(resources.GetObject("MnuEditMachine.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuEditMachine.ShowShortcut = CType(resources.GetObject("MnuEditMachine.ShowShortcut"), Boolean)
        Me.MnuEditMachine.Text = resources.GetString("MnuEditMachine.Text")
        Me.MnuEditMachine.Visible = CType(resources.GetObject("MnuEditMachine.Visible"), Boolean)
        '
        'MnuEditMachineConfig
        '
        Me.MnuEditMachineConfig.Enabled = CType(resources.GetObject("MnuEditMachineConfig.Enabled"), Boolean)
        Me.MnuEditMachineConfig.Index = 12
        Me.MnuEditMachineConfig.Shortcut = CType(resources.GetObject("MnuEditMachineConfig.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuEditMachineConfig.ShowShortcut = CType(resources.GetObject("MnuEditMachineConfig.ShowShortcut"), Boolean)
        Me.MnuEditMachineConfig.Text = resources.GetString("MnuEditMachineConfig.Text")
        Me.MnuEditMachineConfig.Visible = CType(resources.GetObject("MnuEditMachineConfig.Visible"), Boolean)
        '
        'MnuSeparator12
        '
        Me.MnuSeparator12.Enabled = CType(resources.GetObject("MnuSeparator12.Enabled"), Boolean)
        Me.MnuSeparator12.Index = 13
        Me.MnuSeparator12.Shortcut = CType(resources.GetObject("MnuSeparator12.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator12.ShowShortcut = CType(resources.GetObject("MnuSeparator12.ShowShortcut"), Boolean)
        Me.MnuSeparator12.Text = resources.GetString("MnuSeparator12.Text")
        Me.MnuSeparator12.Visible = CType(resources.GetObject("MnuSeparator12.Visible"), Boolean)
        '
        'MnuGenerate
        '
        Me.MnuGenerate.Enabled = CType(resources.GetObject("MnuGenerate.Enabled"), Boolean)
        Me.MnuGenerate.Index = 14
        Me.MnuGenerate.Shortcut = CType(resources.GetObject("MnuGenerate.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuGenerate.ShowShortcut = CType(resources.GetObject("MnuGenerate.ShowShortcut"), Boolean)
        Me.MnuGenerate.Text = resources.GetString("MnuGenerate.Text")
        Me.MnuGenerate.Visible = CType(resources.GetObject("MnuGenerate.Visible"), Boolean)
        '
        'MnuView
        '
        Me.MnuView.Enabled = CType(resources.GetObject("MnuView.Enabled"), Boolean)
        Me.MnuView.Index = 2
        Me.MnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuZoomIn, Me.MnuZoomOut, Me.MnuSeparator10, Me.MnuScrollAndZoom, Me.MnuTooltable, Me.MnuSeparator8, Me.MnuBorders, Me.MnuRapidMovement, Me.MnuModes, Me.MnuSeparator11, Me.MnuPlay})
        Me.MnuView.Shortcut = CType(resources.GetObject("MnuView.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuView.ShowShortcut = CType(resources.GetObject("MnuView.ShowShortcut"), Boolean)
        Me.MnuView.Text = resources.GetString("MnuView.Text")
        Me.MnuView.Visible = CType(resources.GetObject("MnuView.Visible"), Boolean)
        '
        'MnuZoomIn
        '
        Me.MnuZoomIn.Enabled = CType(resources.GetObject("MnuZoomIn.Enabled"), Boolean)
        Me.MnuZoomIn.Index = 0
        Me.MnuZoomIn.Shortcut = CType(resources.GetObject("MnuZoomIn.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuZoomIn.ShowShortcut = CType(resources.GetObject("MnuZoomIn.ShowShortcut"), Boolean)
        Me.MnuZoomIn.Text = resources.GetString("MnuZoomIn.Text")
        Me.MnuZoomIn.Visible = CType(resources.GetObject("MnuZoomIn.Visible"), Boolean)
        '
        'MnuZoomOut
        '
        Me.MnuZoomOut.Enabled = CType(resources.GetObject("MnuZoomOut.Enabled"), Boolean)
        Me.MnuZoomOut.Index = 1
        Me.MnuZoomOut.Shortcut = CType(resources.GetObject("MnuZoomOut.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuZoomOut.ShowShortcut = CType(resources.GetObject("MnuZoomOut.ShowShortcut"), Boolean)
        Me.MnuZoomOut.Text = resources.GetString("MnuZoomOut.Text")
        Me.MnuZoomOut.Visible = CType(resources.GetObject("MnuZoomOut.Visible"), Boolean)
        '
        'MnuSeparator10
        '
        Me.MnuSeparator10.Enabled = CType(resources.GetObject("MnuSeparator10.Enabled"), Boolean)
        Me.MnuSeparator10.Index = 2
        Me.MnuSeparator10.Shortcut = CType(resources.GetObject("MnuSeparator10.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator10.ShowShortcut = CType(resources.GetObject("MnuSeparator10.ShowShortcut"), Boolean)
        Me.MnuSeparator10.Text = resources.GetString("MnuSeparator10.Text")
        Me.MnuSeparator10.Visible = CType(resources.GetObject("MnuSeparator10.Visible"), Boolean)
        '
        'MnuScrollAndZoom
        '
        Me.MnuScrollAndZoom.Enabled = CType(resources.GetObject("MnuScrollAndZoom.Enabled"), Boolean)
        Me.MnuScrollAndZoom.Index = 3
        Me.MnuScrollAndZoom.Shortcut = CType(resources.GetObject("MnuScrollAndZoom.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuScrollAndZoom.ShowShortcut = CType(resources.GetObject("MnuScrollAndZoom.ShowShortcut"), Boolean)
        Me.MnuScrollAndZoom.Text = resources.GetString("MnuScrollAndZoom.Text")
        Me.MnuScrollAndZoom.Visible = CType(resources.GetObject("MnuScrollAndZoom.Visible"), Boolean)
        '
        'MnuTooltable
        '
        Me.MnuTooltable.Enabled = CType(resources.GetObject("MnuTooltable.Enabled"), Boolean)
        Me.MnuTooltable.Index = 4
        Me.MnuTooltable.Shortcut = CType(resources.GetObject("MnuTooltable.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuTooltable.ShowShortcut = CType(resources.GetObject("MnuTooltable.ShowShortcut"), Boolean)
        Me.MnuTooltable.Text = resources.GetString("MnuTooltable.Text")
        Me.MnuTooltable.Visible = CType(resources.GetObject("MnuTooltable.Visible"), Boolean)
        '
        'MnuSeparator8
        '
        Me.MnuSeparator8.Enabled = CType(resources.GetObject("MnuSeparator8.Enabled"), Boolean)
        Me.MnuSeparator8.Index = 5
        Me.MnuSeparator8.Shortcut = CType(resources.GetObject("MnuSeparator8.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator8.ShowShortcut = CType(resources.GetObject("MnuSeparator8.ShowShortcut"), Boolean)
        Me.MnuSeparator8.Text = resources.GetString("MnuSeparator8.Text")
        Me.MnuSeparator8.Visible = CType(resources.GetObject("MnuSeparator8.Visible"), Boolean)
        '
        'MnuBorders
        '
        Me.MnuBorders.Checked = True
        Me.MnuBorders.Enabled = CType(resources.GetObject("MnuBorders.Enabled"), Boolean)
        Me.MnuBorders.Index = 6
        Me.MnuBorders.RadioCheck = True
        Me.MnuBorders.Shortcut = CType(resources.GetObject("MnuBorders.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuBorders.ShowShortcut = CType(resources.GetObject("MnuBorders.ShowShortcut"), Boolean)
        Me.MnuBorders.Text = resources.GetString("MnuBorders.Text")
        Me.MnuBorders.Visible = CType(resources.GetObject("MnuBorders.Visible"), Boolean)
        '
        'MnuRapidMovement
        '
        Me.MnuRapidMovement.Enabled = CType(resources.GetObject("MnuRapidMovement.Enabled"), Boolean)
        Me.MnuRapidMovement.Index = 7
        Me.MnuRapidMovement.RadioCheck = True
        Me.MnuRapidMovement.Shortcut = CType(resources.GetObject("MnuRapidMovement.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuRapidMovement.ShowShortcut = CType(resources.GetObject("MnuRapidMovement.ShowShortcut"), Boolean)
        Me.MnuRapidMovement.Text = resources.GetString("MnuRapidMovement.Text")
        Me.MnuRapidMovement.Visible = CType(resources.GetObject("MnuRapidMovement.Visible"), Boolean)
        '
        'MnuModes
        '
        Me.MnuModes.Enabled = CType(resources.GetObject("MnuModes.Enabled"), Boolean)
        Me.MnuModes.Index = 8
        Me.MnuModes.RadioCheck = True
        Me.MnuModes.Shortcut = CType(resources.GetObject("MnuModes.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuModes.ShowShortcut = CType(resources.GetObject("MnuModes.ShowShortcut"), Boolean)
        Me.MnuModes.Text = resources.GetString("MnuModes.Text")
        Me.MnuModes.Visible = CType(resources.GetObject("MnuModes.Visible"), Boolean)
        '
        'MnuSeparator11
        '
        Me.MnuSeparator11.Enabled = CType(resources.GetObject("MnuSeparator11.Enabled"), Boolean)
        Me.MnuSeparator11.Index = 9
        Me.MnuSeparator11.Shortcut = CType(resources.GetObject("MnuSeparator11.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator11.ShowShortcut = CType(resources.GetObject("MnuSeparator11.ShowShortcut"), Boolean)
        Me.MnuSeparator11.Text = resources.GetString("MnuSeparator11.Text")
        Me.MnuSeparator11.Visible = CType(resources.GetObject("MnuSeparator11.Visible"), Boolean)
        '
        'MnuPlay
        '
        Me.MnuPlay.Enabled = CType(resources.GetObject("MnuPlay.Enabled"), Boolean)
        Me.MnuPlay.Index = 10
        Me.MnuPlay.Shortcut = CType(resources.GetObject("MnuPlay.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuPlay.ShowShortcut = CType(resources.GetObject("MnuPlay.ShowShortcut"), Boolean)
        Me.MnuPlay.Text = resources.GetString("MnuPlay.Text")
        Me.MnuPlay.Visible = CType(resources.GetObject("MnuPlay.Visible"), Boolean)
        '
        'MnuInsert
        '
        Me.MnuInsert.Enabled = CType(resources.GetObject("MnuInsert.Enabled"), Boolean)
        Me.MnuInsert.Index = 3
        Me.MnuInsert.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuOText, Me.MnuVText, Me.MnuRText, Me.MnuPoint, Me.MnuCircle, Me.MnuLine, Me.MnuPoligon, Me.mnuSeparator15, Me.MnuWorkSpaces})
        Me.MnuInsert.Shortcut = CType(resources.GetObject("MnuInsert.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuInsert.ShowShortcut = CType(resources.GetObject("MnuInsert.ShowShortcut"), Boolean)
        Me.MnuInsert.Text = resources.GetString("MnuInsert.Text")
        Me.MnuInsert.Visible = CType(resources.GetObject("MnuInsert.Visible"), Boolean)
        '
        'MnuOText
        '
        Me.MnuOText.Enabled = CType(resources.GetObject("MnuOText.Enabled"), Boolean)
        Me.MnuOText.Index = 0
        Me.MnuOText.Shortcut = CType(resources.GetObject("MnuOText.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuOText.ShowShortcut = CType(resources.GetObject("MnuOText.ShowShortcut"), Boolean)
        Me.MnuOText.Text = resources.GetString("MnuOText.Text")
        Me.MnuOText.Visible = CType(resources.GetObject("MnuOText.Visible"), Boolean)
        '
        'MnuVText
        '
        Me.MnuVText.Enabled = CType(resources.GetObject("MnuVText.Enabled"), Boolean)
        Me.MnuVText.Index = 1
        Me.MnuVText.Shortcut = CType(resources.GetObject("MnuVText.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuVText.ShowShortcut = CType(resources.GetObject("MnuVText.ShowShortcut"), Boolean)
        Me.MnuVText.Text = resources.GetString("MnuVText.Text")
        Me.MnuVText.Visible = CType(resources.GetObject("MnuVText.Visible"), Boolean)
        '
        'MnuRText
        '
        Me.MnuRText.Enabled = CType(resources.GetObject("MnuRText.Enabled"), Boolean)
        Me.MnuRText.Index = 2
        Me.MnuRText.Shortcut = CType(resources.GetObject("MnuRText.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuRText.ShowShortcut = CType(resources.GetObject("MnuRText.ShowShortcut"), Boolean)
        Me.MnuRText.Text = resources.GetString("MnuRText.Text")
        Me.MnuRText.Visible = CType(resources.GetObject("MnuRText.Visible"), Boolean)
        '
        'MnuPoint
        '
        Me.MnuPoint.Enabled = CType(resources.GetObject("MnuPoint.Enabled"), Boolean)
        Me.MnuPoint.Index = 3
        Me.MnuPoint.Shortcut = CType(resources.GetObject("MnuPoint.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuPoint.ShowShortcut = CType(resources.GetObject("MnuPoint.ShowShortcut"), Boolean)
        Me.MnuPoint.Text = resources.GetString("MnuPoint.Text")
        Me.MnuPoint.Visible = CType(resources.GetObject("MnuPoint.Visible"), Boolean)
        '
        'MnuCircle
        '
        Me.MnuCircle.Enabled = CType(resources.GetObject("MnuCircle.Enabled"), Boolean)
        Me.MnuCircle.Index = 4
        Me.MnuCircle.Shortcut = CType(resources.GetObject("MnuCircle.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuCircle.ShowShortcut = CType(resources.GetObject("MnuCircle.ShowShortcut"), Boolean)
        Me.MnuCircle.Text = resources.GetString("MnuCircle.Text")
        Me.MnuCircle.Visible = CType(resources.GetObject("MnuCircle.Visible"), Boolean)
        '
        'MnuLine
        '
        Me.MnuLine.Enabled = CType(resources.GetObject("MnuLine.Enabled"), Boolean)
        Me.MnuLine.Index = 5
        Me.MnuLine.Shortcut = CType(resources.GetObject("MnuLine.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuLine.ShowShortcut = CType(resources.GetObject("MnuLine.ShowShortcut"), Boolean)
        Me.MnuLine.Text = resources.GetString("MnuLine.Text")
        Me.MnuLine.Visible = CType(resources.GetObject("MnuLine.Visible"), Boolean)
        '
        'MnuPoligon
        '
        Me.MnuPoligon.Enabled = CType(resources.GetObject("MnuPoligon.Enabled"), Boolean)
        Me.MnuPoligon.Index = 6
        Me.MnuPoligon.Shortcut = CType(resources.GetObject("MnuPoligon.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuPoligon.ShowShortcut = CType(resources.GetObject("MnuPoligon.ShowShortcut"), Boolean)
        Me.MnuPoligon.Text = resources.GetString("MnuPoligon.Text")
        Me.MnuPoligon.Visible = CType(resources.GetObject("MnuPoligon.Visible"), Boolean)
        '
        'mnuSeparator15
        '
        Me.mnuSeparator15.Enabled = CType(resources.GetObject("mnuSeparator15.Enabled"), Boolean)
        Me.mnuSeparator15.Index = 7
        Me.mnuSeparator15.Shortcut = CType(resources.GetObject("mnuSeparator15.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSeparator15.ShowShortcut = CType(resources.GetObject("mnuSeparator15.ShowShortcut"), Boolean)
        Me.mnuSeparator15.Text = resources.GetString("mnuSeparator15.Text")
        Me.mnuSeparator15.Visible = CType(resources.GetObject("mnuSeparator15.Visible"), Boolean)
        '
        'MnuWorkSpaces
        '
        Me.MnuWorkSpaces.Enabled = CType(resources.GetObject("MnuWorkSpaces.Enabled"), Boolean)
        Me.MnuWorkSpaces.Index = 8
        Me.MnuWorkSpaces.Shortcut = CType(resources.GetObject("MnuWorkSpaces.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuWorkSpaces.ShowShortcut = CType(resources.GetObject("MnuWorkSpaces.ShowShortcut"), Boolean)
        Me.MnuWorkSpaces.Text = resources.GetString("MnuWorkSpaces.Text")
        Me.MnuWorkSpaces.Visible = CType(resources.GetObject("MnuWorkSpaces.Visible"), Boolean)
        '
        'MnuFunctions
        '
        Me.MnuFunctions.Enabled = CType(resources.GetObject("MnuFunctions.Enabled"), Boolean)
        Me.MnuFunctions.Index = 4
        Me.MnuFunctions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuOMirror, Me.MnuVMirror, Me.MnuSeparator04, Me.MnuHSwap, Me.MnuVSwap, Me.MnuSeparator5, Me.MnuRotate, Me.MnuSeparator9, Me.MnuConvertToLines, Me.MnuSeparator13, Me.MnuDeform})
        Me.MnuFunctions.Shortcut = CType(resources.GetObject("MnuFunctions.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuFunctions.ShowShortcut = CType(resources.GetObject("MnuFunctions.ShowShortcut"), Boolean)
        Me.MnuFunctions.Text = resources.GetString("MnuFunctions.Text")
        Me.MnuFunctions.Visible = CType(resources.GetObject("MnuFunctions.Visible"), Boolean)
        '
        'MnuOMirror
        '
        Me.MnuOMirror.Enabled = CType(resources.GetObject("MnuOMirror.Enabled"), Boolean)
        Me.MnuOMirror.Index = 0
        Me.MnuOMirror.Shortcut = CType(resources.GetObject("MnuOMirror.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuOMirror.ShowShortcut = CType(resources.GetObject("MnuOMirror.ShowShortcut"), Boolean)
        Me.MnuOMirror.Text = resources.GetString("MnuOMirror.Text")
        Me.MnuOMirror.Visible = CType(resources.GetObject("MnuOMirror.Visible"), Boolean)
        '
        'MnuVMirror
        '
        Me.MnuVMirror.Enabled = CType(resources.GetObject("MnuVMirror.Enabled"), Boolean)
        Me.MnuVMirror.Index = 1
        Me.MnuVMirror.Shortcut = CType(resources.GetObject("MnuVMirror.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuVMirror.ShowShortcut = CType(resources.GetObject("MnuVMirror.ShowShortcut"), Boolean)
        Me.MnuVMirror.Text = resources.GetString("MnuVMirror.Text")
        Me.MnuVMirror.Visible = CType(resources.GetObject("MnuVMirror.Visible"), Boolean)
        '
        'MnuSeparator04
        '
        Me.MnuSeparator04.Enabled = CType(resources.GetObject("MnuSeparator04.Enabled"), Boolean)
        Me.MnuSeparator04.Index = 2
        Me.MnuSeparator04.Shortcut = CType(resources.GetObject("MnuSeparator04.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator04.ShowShortcut = CType(resources.GetObject("MnuSeparator04.ShowShortcut"), Boolean)
        Me.MnuSeparator04.Text = resources.GetString("MnuSeparator04.Text")
        Me.MnuSeparator04.Visible = CType(resources.GetObject("MnuSeparator04.Visible"), Boolean)
        '
        'MnuHSwap
        '
        Me.MnuHSwap.Enabled = CType(resources.GetObject("MnuHSwap.Enabled"), Boolean)
        Me.MnuHSwap.Index = 3
        Me.MnuHSwap.Shortcut = CType(resources.GetObject("MnuHSwap.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuHSwap.ShowShortcut = CType(resources.GetObject("MnuHSwap.ShowShortcut"), Boolean)
        Me.MnuHSwap.Text = resources.GetString("MnuHSwap.Text")
        Me.MnuHSwap.Visible = CType(resources.GetObject("MnuHSwap.Visible"), Boolean)
        '
        'MnuVSwap
        '
        Me.MnuVSwap.Enabled = CType(resources.GetObject("MnuVSwap.Enabled"), Boolean)
        Me.MnuVSwap.Index = 4
        Me.MnuVSwap.Shortcut = CType(resources.GetObject("MnuVSwap.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuVSwap.ShowShortcut = CType(resources.GetObject("MnuVSwap.ShowShortcut"), Boolean)
        Me.MnuVSwap.Text = resources.GetString("MnuVSwap.Text")
        Me.MnuVSwap.Visible = CType(resources.GetObject("MnuVSwap.Visible"), Boolean)
        '
        'MnuSeparator5
        '
        Me.MnuSeparator5.Enabled = CType(resources.GetObject("MnuSeparator5.Enabled"), Boolean)
        Me.MnuSeparator5.Index = 5
        Me.MnuSeparator5.Shortcut = CType(resources.GetObject("MnuSeparator5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator5.ShowShortcut = CType(resources.GetObject("MnuSeparator5.ShowShortcut"), Boolean)
        Me.MnuSeparator5.Text = resources.GetString("MnuSeparator5.Text")
        Me.MnuSeparator5.Visible = CType(resources.GetObject("MnuSeparator5.Visible"), Boolean)
        '
        'MnuRotate
        '
        Me.MnuRotate.Enabled = CType(resources.GetObject("MnuRotate.Enabled"), Boolean)
        Me.MnuRotate.Index = 6
        Me.MnuRotate.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu45C, Me.Mnu90C, Me.Mnu180C, Me.Mnu270C, Me.MnuSeparator06, Me.Mnu45UC, Me.Mnu90UC, Me.Mnu180UC, Me.Mnu270UC, Me.MnuSeparator07, Me.MnuFreeRotation, Me.MnuSeparator08, Me.MnuSpinPoint})
        Me.MnuRotate.Shortcut = CType(resources.GetObject("MnuRotate.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuRotate.ShowShortcut = CType(resources.GetObject("MnuRotate.ShowShortcut"), Boolean)
        Me.MnuRotate.Text = resources.GetString("MnuRotate.Text")
        Me.MnuRotate.Visible = CType(resources.GetObject("MnuRotate.Visible"), Boolean)
        '
        'Mnu45C
        '
        Me.Mnu45C.Enabled = CType(resources.GetObject("Mnu45C.Enabled"), Boolean)
        Me.Mnu45C.Index = 0
        Me.Mnu45C.Shortcut = CType(resources.GetObject("Mnu45C.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Mnu45C.ShowShortcut = CType(resources.GetObject("Mnu45C.ShowShortcut"), Boolean)
        Me.Mnu45C.Text = resources.GetString("Mnu45C.Text")
        Me.Mnu45C.Visible = CType(resources.GetObject("Mnu45C.Visible"), Boolean)
        '
        'Mnu90C
        '
        Me.Mnu90C.Enabled = CType(resources.GetObject("Mnu90C.Enabled"), Boolean)
        Me.Mnu90C.Index = 1
        Me.Mnu90C.Shortcut = CType(resources.GetObject("Mnu90C.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Mnu90C.ShowShortcut = CType(resources.GetObject("Mnu90C.ShowShortcut"), Boolean)
        Me.Mnu90C.Text = resources.GetString("Mnu90C.Text")
        Me.Mnu90C.Visible = CType(resources.GetObject("Mnu90C.Visible"), Boolean)
        '
        'Mnu180C
        '
        Me.Mnu180C.Enabled = CType(resources.GetObject("Mnu180C.Enabled"), Boolean)
        Me.Mnu180C.Index = 2
        Me.Mnu180C.Shortcut = CType(resources.GetObject("Mnu180C.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Mnu180C.ShowShortcut = CType(resources.GetObject("Mnu180C.ShowShortcut"), Boolean)
        Me.Mnu180C.Text = resources.GetString("Mnu180C.Text")
        Me.Mnu180C.Visible = CType(resources.GetObject("Mnu180C.Visible"), Boolean)
        '
        'Mnu270C
        '
        Me.Mnu270C.Enabled = CType(resources.GetObject("Mnu270C.Enabled"), Boolean)
        Me.Mnu270C.Index = 3
        Me.Mnu270C.Shortcut = CType(resources.GetObject("Mnu270C.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Mnu270C.ShowShortcut = CType(resources.GetObject("Mnu270C.ShowShortcut"), Boolean)
        Me.Mnu270C.Text = resources.GetString("Mnu270C.Text")
        Me.Mnu270C.Visible = CType(resources.GetObject("Mnu270C.Visible"), Boolean)
        '
        'MnuSeparator06
        '
        Me.MnuSeparator06.Enabled = CType(resources.GetObject("MnuSeparator06.Enabled"), Boolean)
        Me.MnuSeparator06.Index = 4
        Me.MnuSeparator06.Shortcut = CType(resources.GetObject("MnuSeparator06.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator06.ShowShortcut = CType(resources.GetObject("MnuSeparator06.ShowShortcut"), Boolean)
        Me.MnuSeparator06.Text = resources.GetString("MnuSeparator06.Text")
        Me.MnuSeparator06.Visible = CType(resources.GetObject("MnuSeparator06.Visible"), Boolean)
        '
        'Mnu45UC
        '
        Me.Mnu45UC.Enabled = CType(resources.GetObject("Mnu45UC.Enabled"), Boolean)
        Me.Mnu45UC.Index = 5
        Me.Mnu45UC.Shortcut = CType(resources.GetObject("Mnu45UC.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Mnu45UC.ShowShortcut = CType(resources.GetObject("Mnu45UC.ShowShortcut"), Boolean)
        Me.Mnu45UC.Text = resources.GetString("Mnu45UC.Text")
        Me.Mnu45UC.Visible = CType(resources.GetObject("Mnu45UC.Visible"), Boolean)
        '
        'Mnu90UC
        '
        Me.Mnu90UC.Enabled = CType(resources.GetObject("Mnu90UC.Enabled"), Boolean)
        Me.Mnu90UC.Index = 6
        Me.Mnu90UC.Shortcut = CType(resources.GetObject("Mnu90UC.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Mnu90UC.ShowShortcut = CType(resources.GetObject("Mnu90UC.ShowShortcut"), Boolean)
        Me.Mnu90UC.Text = resources.GetString("Mnu90UC.Text")
        Me.Mnu90UC.Visible = CType(resources.GetObject("Mnu90UC.Visible"), Boolean)
        '
        'Mnu180UC
        '
        Me.Mnu180UC.Enabled = CType(resources.GetObject("Mnu180UC.Enabled"), Boolean)
        Me.Mnu180UC.Index = 7
        Me.Mnu180UC.Shortcut = CType(resources.GetObject("Mnu180UC.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Mnu180UC.ShowShortcut = CType(resources.GetObject("Mnu180UC.ShowShortcut"), Boolean)
        Me.Mnu180UC.Text = resources.GetString("Mnu180UC.Text")
        Me.Mnu180UC.Visible = CType(resources.GetObject("Mnu180UC.Visible"), Boolean)
        '
        'Mnu270UC
        '
        Me.Mnu270UC.Enabled = CType(resources.GetObject("Mnu270UC.Enabled"), Boolean)
        Me.Mnu270UC.Index = 8
        Me.Mnu270UC.Shortcut = CType(resources.GetObject("Mnu270UC.Shortcut"), System.Windows.Forms.Shortcut)
        Me.Mnu270UC.ShowShortcut = CType(resources.GetObject("Mnu270UC.ShowShortcut"), Boolean)
        Me.Mnu270UC.Text = resources.GetString("Mnu270UC.Text")
        Me.Mnu270UC.Visible = CType(resources.GetObject("Mnu270UC.Visible"), Boolean)
        '
        'MnuSeparator07
        '
        Me.MnuSeparator07.Enabled = CType(resources.GetObject("MnuSeparator07.Enabled"), Boolean)
        Me.MnuSeparator07.Index = 9
        Me.MnuSeparator07.Shortcut = CType(resources.GetObject("MnuSeparator07.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator07.ShowShortcut = CType(resources.GetObject("MnuSeparator07.ShowShortcut"), Boolean)
        Me.MnuSeparator07.Text = resources.GetString("MnuSeparator07.Text")
        Me.MnuSeparator07.Visible = CType(resources.GetObject("MnuSeparator07.Visible"), Boolean)
        '
        'MnuFreeRotation
        '
        Me.MnuFreeRotation.Enabled = CType(resources.GetObject("MnuFreeRotation.Enabled"), Boolean)
        Me.MnuFreeRotation.Index = 10
        Me.MnuFreeRotation.Shortcut = CType(resources.GetObject("MnuFreeRotation.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuFreeRotation.ShowShortcut = CType(resources.GetObject("MnuFreeRotation.ShowShortcut"), Boolean)
        Me.MnuFreeRotation.Text = resources.GetString("MnuFreeRotation.Text")
        Me.MnuFreeRotation.Visible = CType(resources.GetObject("MnuFreeRotation.Visible"), Boolean)
        '
        'MnuSeparator08
        '
        Me.MnuSeparator08.Enabled = CType(resources.GetObject("MnuSeparator08.Enabled"), Boolean)
        Me.MnuSeparator08.Index = 11
        Me.MnuSeparator08.Shortcut = CType(resources.GetObject("MnuSeparator08.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator08.ShowShortcut = CType(resources.GetObject("MnuSeparator08.ShowShortcut"), Boolean)
        Me.MnuSeparator08.Text = resources.GetString("MnuSeparator08.Text")
        Me.MnuSeparator08.Visible = CType(resources.GetObject("MnuSeparator08.Visible"), Boolean)
        '
        'MnuSpinPoint
        '
        Me.MnuSpinPoint.Enabled = CType(resources.GetObject("MnuSpinPoint.Enabled"), Boolean)
        Me.MnuSpinPoint.Index = 12
        Me.MnuSpinPoint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuAxisOrigin, Me.MnuCharOrigin})
        Me.MnuSpinPoint.Shortcut = CType(resources.GetObject("MnuSpinPoint.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSpinPoint.ShowShortcut = CType(resources.GetObject("MnuSpinPoint.ShowShortcut"), Boolean)
        Me.MnuSpinPoint.Text = resources.GetString("MnuSpinPoint.Text")
        Me.MnuSpinPoint.Visible = CType(resources.GetObject("MnuSpinPoint.Visible"), Boolean)
        '
        'MnuAxisOrigin
        '
        Me.MnuAxisOrigin.Checked = True
        Me.MnuAxisOrigin.Enabled = CType(resources.GetObject("MnuAxisOrigin.Enabled"), Boolean)
        Me.MnuAxisOrigin.Index = 0
        Me.MnuAxisOrigin.RadioCheck = True
        Me.MnuAxisOrigin.Shortcut = CType(resources.GetObject("MnuAxisOrigin.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuAxisOrigin.ShowShortcut = CType(resources.GetObject("MnuAxisOrigin.ShowShortcut"), Boolean)
        Me.MnuAxisOrigin.Text = resources.GetString("MnuAxisOrigin.Text")
        Me.MnuAxisOrigin.Visible = CType(resources.GetObject("MnuAxisOrigin.Visible"), Boolean)
        '
        'MnuCharOrigin
        '
        Me.MnuCharOrigin.Enabled = CType(resources.GetObject("MnuCharOrigin.Enabled"), Boolean)
        Me.MnuCharOrigin.Index = 1
        Me.MnuCharOrigin.RadioCheck = True
        Me.MnuCharOrigin.Shortcut = CType(resources.GetObject("MnuCharOrigin.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuCharOrigin.ShowShortcut = CType(resources.GetObject("MnuCharOrigin.ShowShortcut"), Boolean)
        Me.MnuCharOrigin.Text = resources.GetString("MnuCharOrigin.Text")
        Me.MnuCharOrigin.Visible = CType(resources.GetObject("MnuCharOrigin.Visible"), Boolean)
        '
        'MnuSeparator9
        '
        Me.MnuSeparator9.Enabled = CType(resources.GetObject("MnuSeparator9.Enabled"), Boolean)
        Me.MnuSeparator9.Index = 7
        Me.MnuSeparator9.Shortcut = CType(resources.GetObject("MnuSeparator9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator9.ShowShortcut = CType(resources.GetObject("MnuSeparator9.ShowShortcut"), Boolean)
        Me.MnuSeparator9.Text = resources.GetString("MnuSeparator9.Text")
        Me.MnuSeparator9.Visible = CType(resources.GetObject("MnuSeparator9.Visible"), Boolean)
        '
        'MnuConvertToLines
        '
        Me.MnuConvertToLines.Enabled = CType(resources.GetObject("MnuConvertToLines.Enabled"), Boolean)
        Me.MnuConvertToLines.Index = 8
        Me.MnuConvertToLines.Shortcut = CType(resources.GetObject("MnuConvertToLines.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuConvertToLines.ShowShortcut = CType(resources.GetObject("MnuConvertToLines.ShowShortcut"), Boolean)
        Me.MnuConvertToLines.Text = resources.GetString("MnuConvertToLines.Text")
        Me.MnuConvertToLines.Visible = CType(resources.GetObject("MnuConvertToLines.Visible"), Boolean)
        '
        'MnuSeparator13
        '
        Me.MnuSeparator13.Enabled = CType(resources.GetObject("MnuSeparator13.Enabled"), Boolean)
        Me.MnuSeparator13.Index = 9
        Me.MnuSeparator13.Shortcut = CType(resources.GetObject("MnuSeparator13.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator13.ShowShortcut = CType(resources.GetObject("MnuSeparator13.ShowShortcut"), Boolean)
        Me.MnuSeparator13.Text = resources.GetString("MnuSeparator13.Text")
        Me.MnuSeparator13.Visible = CType(resources.GetObject("MnuSeparator13.Visible"), Boolean)
        '
        'MnuDeform
        '
        Me.MnuDeform.Enabled = CType(resources.GetObject("MnuDeform.Enabled"), Boolean)
        Me.MnuDeform.Index = 10
        Me.MnuDeform.Shortcut = CType(resources.GetObject("MnuDeform.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuDeform.ShowShortcut = CType(resources.GetObject("MnuDeform.ShowShortcut"), Boolean)
        Me.MnuDeform.Text = resources.GetString("MnuDeform.Text")
        Me.MnuDeform.Visible = CType(resources.GetObject("MnuDeform.Visible"), Boolean)
        '
        'MnuCustomFunctions
        '
        Me.MnuCustomFunctions.Enabled = CType(resources.GetObject("MnuCustomFunctions.Enabled"), Boolean)
        Me.MnuCustomFunctions.Index = 5
        Me.MnuCustomFunctions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        Me.MnuCustomFunctions.Shortcut = CType(resources.GetObject("MnuCustomFunctions.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuCustomFunctions.ShowShortcut = CType(resources.GetObject("MnuCustomFunctions.ShowShortcut"), Boolean)
        Me.MnuCustomFunctions.Text = resources.GetString("MnuCustomFunctions.Text")
        Me.MnuCustomFunctions.Visible = CType(resources.GetObject("MnuCustomFunctions.Visible"), Boolean)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'MnuOptions
        '
        Me.MnuOptions.Enabled = CType(resources.GetObject("MnuOptions.Enabled"), Boolean)
        Me.MnuOptions.Index = 6
        Me.MnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuGraphicQuality, Me.MnuAlphaBlending, Me.MnuLanguage})
        Me.MnuOptions.Shortcut = CType(resources.GetObject("MnuOptions.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuOptions.ShowShortcut = CType(resources.GetObject("MnuOptions.ShowShortcut"), Boolean)
        Me.MnuOptions.Text = resources.GetString("MnuOptions.Text")
        Me.MnuOptions.Visible = CType(resources.GetObject("MnuOptions.Visible"), Boolean)
        '
        'MnuGraphicQuality
        '
        Me.MnuGraphicQuality.Enabled = CType(resources.GetObject("MnuGraphicQuality.Enabled"), Boolean)
        Me.MnuGraphicQuality.Index = 0
        Me.MnuGraphicQuality.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuHightSpeed, Me.MnuHightQuality, Me.MnuAntialias})
        Me.MnuGraphicQuality.Shortcut = CType(resources.GetObject("MnuGraphicQuality.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuGraphicQuality.ShowShortcut = CType(resources.GetObject("MnuGraphicQuality.ShowShortcut"), Boolean)
        Me.MnuGraphicQuality.Text = resources.GetString("MnuGraphicQuality.Text")
        Me.MnuGraphicQuality.Visible = CType(resources.GetObject("MnuGraphicQuality.Visible"), Boolean)
        '
        'MnuHightSpeed
        '
        Me.MnuHightSpeed.Checked = True
        Me.MnuHightSpeed.Enabled = CType(resources.GetObject("MnuHightSpeed.Enabled"), Boolean)
        Me.MnuHightSpeed.Index = 0
        Me.MnuHightSpeed.RadioCheck = True
        Me.MnuHightSpeed.Shortcut = CType(resources.GetObject("MnuHightSpeed.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuHightSpeed.ShowShortcut = CType(resources.GetObject("MnuHightSpeed.ShowShortcut"), Boolean)
        Me.MnuHightSpeed.Text = resources.GetString("MnuHightSpeed.Text")
        Me.MnuHightSpeed.Visible = CType(resources.GetObject("MnuHightSpeed.Visible"), Boolean)
        '
        'MnuHightQuality
        '
        Me.MnuHightQuality.Enabled = CType(resources.GetObject("MnuHightQuality.Enabled"), Boolean)
        Me.MnuHightQuality.Index = 1
        Me.MnuHightQuality.RadioCheck = True
        Me.MnuHightQuality.Shortcut = CType(resources.GetObject("MnuHightQuality.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuHightQuality.ShowShortcut = CType(resources.GetObject("MnuHightQuality.ShowShortcut"), Boolean)
        Me.MnuHightQuality.Text = resources.GetString("MnuHightQuality.Text")
        Me.MnuHightQuality.Visible = CType(resources.GetObject("MnuHightQuality.Visible"), Boolean)
        '
        'MnuAntialias
        '
        Me.MnuAntialias.Enabled = CType(resources.GetObject("MnuAntialias.Enabled"), Boolean)
        Me.MnuAntialias.Index = 2
        Me.MnuAntialias.RadioCheck = True
        Me.MnuAntialias.Shortcut = CType(resources.GetObject("MnuAntialias.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuAntialias.ShowShortcut = CType(resources.GetObject("MnuAntialias.ShowShortcut"), Boolean)
        Me.MnuAntialias.Text = resources.GetString("MnuAntialias.Text")
        Me.MnuAntialias.Visible = CType(resources.GetObject("MnuAntialias.Visible"), Boolean)
        '
        'MnuAlphaBlending
        '
        Me.MnuAlphaBlending.Enabled = CType(resources.GetObject("MnuAlphaBlending.Enabled"), Boolean)
        Me.MnuAlphaBlending.Index = 1
        Me.MnuAlphaBlending.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuOpaque, Me.MnuSemiTransparent})
        Me.MnuAlphaBlending.Shortcut = CType(resources.GetObject("MnuAlphaBlending.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuAlphaBlending.ShowShortcut = CType(resources.GetObject("MnuAlphaBlending.ShowShortcut"), Boolean)
        Me.MnuAlphaBlending.Text = resources.GetString("MnuAlphaBlending.Text")
        Me.MnuAlphaBlending.Visible = CType(resources.GetObject("MnuAlphaBlending.Visible"), Boolean)
        '
        'MnuOpaque
        '
        Me.MnuOpaque.Checked = True
        Me.MnuOpaque.Enabled = CType(resources.GetObject("MnuOpaque.Enabled"), Boolean)
        Me.MnuOpaque.Index = 0
        Me.MnuOpaque.RadioCheck = True
        Me.MnuOpaque.Shortcut = CType(resources.GetObject("MnuOpaque.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuOpaque.ShowShortcut = CType(resources.GetObject("MnuOpaque.ShowShortcut"), Boolean)
        Me.MnuOpaque.Text = resources.GetString("MnuOpaque.Text")
        Me.MnuOpaque.Visible = CType(resources.GetObject("MnuOpaque.Visible"), Boolean)
        '
        'MnuSemiTransparent
        '
        Me.MnuSemiTransparent.Enabled = CType(resources.GetObject("MnuSemiTransparent.Enabled"), Boolean)
        Me.MnuSemiTransparent.Index = 1
        Me.MnuSemiTransparent.RadioCheck = True
        Me.MnuSemiTransparent.Shortcut = CType(resources.GetObject("MnuSemiTransparent.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSemiTransparent.ShowShortcut = CType(resources.GetObject("MnuSemiTransparent.ShowShortcut"), Boolean)
        Me.MnuSemiTransparent.Text = resources.GetString("MnuSemiTransparent.Text")
        Me.MnuSemiTransparent.Visible = CType(resources.GetObject("MnuSemiTransparent.Visible"), Boolean)
        '
        'MnuLanguage
        '
        Me.MnuLanguage.Enabled = CType(resources.GetObject("MnuLanguage.Enabled"), Boolean)
        Me.MnuLanguage.Index = 2
        Me.MnuLanguage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuLanguageEnglish, Me.MnuLanguageItalian})
        Me.MnuLanguage.Shortcut = CType(resources.GetObject("MnuLanguage.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuLanguage.ShowShortcut = CType(resources.GetObject("MnuLanguage.ShowShortcut"), Boolean)
        Me.MnuLanguage.Text = resources.GetString("MnuLanguage.Text")
        Me.MnuLanguage.Visible = CType(resources.GetObject("MnuLanguage.Visible"), Boolean)
        '
        'MnuLanguageEnglish
        '
        Me.MnuLanguageEnglish.Enabled = CType(resources.GetObject("MnuLanguageEnglish.Enabled"), Boolean)
        Me.MnuLanguageEnglish.Index = 0
        Me.MnuLanguageEnglish.Shortcut = CType(resources.GetObject("MnuLanguageEnglish.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuLanguageEnglish.ShowShortcut = CType(resources.GetObject("MnuLanguageEnglish.ShowShortcut"), Boolean)
        Me.MnuLanguageEnglish.Text = resources.GetString("MnuLanguageEnglish.Text")
        Me.MnuLanguageEnglish.Visible = CType(resources.GetObject("MnuLanguageEnglish.Visible"), Boolean)
        '
        'MnuLanguageItalian
        '
        Me.MnuLanguageItalian.Enabled = CType(resources.GetObject("MnuLanguageItalian.Enabled"), Boolean)
        Me.MnuLanguageItalian.Index = 1
        Me.MnuLanguageItalian.Shortcut = CType(resources.GetObject("MnuLanguageItalian.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuLanguageItalian.ShowShortcut = CType(resources.GetObject("MnuLanguageItalian.ShowShortcut"), Boolean)
        Me.MnuLanguageItalian.Text = resources.GetString("MnuLanguageItalian.Text")
        Me.MnuLanguageItalian.Visible = CType(resources.GetObject("MnuLanguageItalian.Visible"), Boolean)
        '
        'MnuMachines
        '
        Me.MnuMachines.Enabled = CType(resources.GetObject("MnuMachines.Enabled"), Boolean)
        Me.MnuMachines.Index = 7
        Me.MnuMachines.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2})
        Me.MnuMachines.Shortcut = CType(resources.GetObject("MnuMachines.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuMachines.ShowShortcut = CType(resources.GetObject("MnuMachines.ShowShortcut"), Boolean)
        Me.MnuMachines.Text = resources.GetString("MnuMachines.Text")
        Me.MnuMachines.Visible = CType(resources.GetObject("MnuMachines.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'MnuPlanes
        '
        Me.MnuPlanes.Enabled = CType(resources.GetObject("MnuPlanes.Enabled"), Boolean)
        Me.MnuPlanes.Index = 8
        Me.MnuPlanes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuG17, Me.MnuG18, Me.MnuG19, Me.MnuSeparator6, Me.MnuFree})
        Me.MnuPlanes.Shortcut = CType(resources.GetObject("MnuPlanes.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuPlanes.ShowShortcut = CType(resources.GetObject("MnuPlanes.ShowShortcut"), Boolean)
        Me.MnuPlanes.Text = resources.GetString("MnuPlanes.Text")
        Me.MnuPlanes.Visible = CType(resources.GetObject("MnuPlanes.Visible"), Boolean)
        '
        'MnuG17
        '
        Me.MnuG17.Enabled = CType(resources.GetObject("MnuG17.Enabled"), Boolean)
        Me.MnuG17.Index = 0
        Me.MnuG17.Shortcut = CType(resources.GetObject("MnuG17.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuG17.ShowShortcut = CType(resources.GetObject("MnuG17.ShowShortcut"), Boolean)
        Me.MnuG17.Text = resources.GetString("MnuG17.Text")
        Me.MnuG17.Visible = CType(resources.GetObject("MnuG17.Visible"), Boolean)
        '
        'MnuG18
        '
        Me.MnuG18.Enabled = CType(resources.GetObject("MnuG18.Enabled"), Boolean)
        Me.MnuG18.Index = 1
        Me.MnuG18.Shortcut = CType(resources.GetObject("MnuG18.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuG18.ShowShortcut = CType(resources.GetObject("MnuG18.ShowShortcut"), Boolean)
        Me.MnuG18.Text = resources.GetString("MnuG18.Text")
        Me.MnuG18.Visible = CType(resources.GetObject("MnuG18.Visible"), Boolean)
        '
        'MnuG19
        '
        Me.MnuG19.Enabled = CType(resources.GetObject("MnuG19.Enabled"), Boolean)
        Me.MnuG19.Index = 2
        Me.MnuG19.Shortcut = CType(resources.GetObject("MnuG19.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuG19.ShowShortcut = CType(resources.GetObject("MnuG19.ShowShortcut"), Boolean)
        Me.MnuG19.Text = resources.GetString("MnuG19.Text")
        Me.MnuG19.Visible = CType(resources.GetObject("MnuG19.Visible"), Boolean)
        '
        'MnuSeparator6
        '
        Me.MnuSeparator6.Enabled = CType(resources.GetObject("MnuSeparator6.Enabled"), Boolean)
        Me.MnuSeparator6.Index = 3
        Me.MnuSeparator6.Shortcut = CType(resources.GetObject("MnuSeparator6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator6.ShowShortcut = CType(resources.GetObject("MnuSeparator6.ShowShortcut"), Boolean)
        Me.MnuSeparator6.Text = resources.GetString("MnuSeparator6.Text")
        Me.MnuSeparator6.Visible = CType(resources.GetObject("MnuSeparator6.Visible"), Boolean)
        '
        'MnuFree
        '
        Me.MnuFree.Enabled = CType(resources.GetObject("MnuFree.Enabled"), Boolean)
        Me.MnuFree.Index = 4
        Me.MnuFree.Shortcut = CType(resources.GetObject("MnuFree.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuFree.ShowShortcut = CType(resources.GetObject("MnuFree.ShowShortcut"), Boolean)
        Me.MnuFree.Text = resources.GetString("MnuFree.Text")
        Me.MnuFree.Visible = CType(resources.GetObject("MnuFree.Visible"), Boolean)
        '
        'MnuHelp
        '
        Me.MnuHelp.Enabled = CType(resources.GetObject("MnuHelp.Enabled"), Boolean)
        Me.MnuHelp.Index = 9
        Me.MnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuContents, Me.MnuAbout})
        Me.MnuHelp.Shortcut = CType(resources.GetObject("MnuHelp.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuHelp.ShowShortcut = CType(resources.GetObject("MnuHelp.ShowShortcut"), Boolean)
        Me.MnuHelp.Text = resources.GetString("MnuHelp.Text")
        Me.MnuHelp.Visible = CType(resources.GetObject("MnuHelp.Visible"), Boolean)
        '
        'MnuContents
        '
        Me.MnuContents.Enabled = CType(resources.GetObject("MnuContents.Enabled"), Boolean)
        Me.MnuContents.Index = 0
        Me.MnuContents.Shortcut = CType(resources.GetObject("MnuContents.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuContents.ShowShortcut = CType(resources.GetObject("MnuContents.ShowShortcut"), Boolean)
        Me.MnuContents.Text = resources.GetString("MnuContents.Text")
        Me.MnuContents.Visible = CType(resources.GetObject("MnuContents.Visible"), Boolean)
        '
        'MnuAbout
        '
        Me.MnuAbout.Enabled = CType(resources.GetObject("MnuAbout.Enabled"), Boolean)
        Me.MnuAbout.Index = 1
        Me.MnuAbout.Shortcut = CType(resources.GetObject("MnuAbout.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuAbout.ShowShortcut = CType(resources.GetObject("MnuAbout.ShowShortcut"), Boolean)
        Me.MnuAbout.Text = resources.GetString("MnuAbout.Text")
        Me.MnuAbout.Visible = CType(resources.GetObject("MnuAbout.Visible"), Boolean)
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "dw2"
        Me.OpenFileDialog.Filter = resources.GetString("OpenFileDialog.Filter")
        Me.OpenFileDialog.Title = resources.GetString("OpenFileDialog.Title")
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "dw2"
        Me.SaveFileDialog.Filter = resources.GetString("SaveFileDialog.Filter")
        Me.SaveFileDialog.Title = resources.GetString("SaveFileDialog.Title")
        '
        'LblPrimaryAxes
        '
        Me.LblPrimaryAxes.AccessibleDescription = resources.GetString("LblPrimaryAxes.AccessibleDescription")
        Me.LblPrimaryAxes.AccessibleName = resources.GetString("LblPrimaryAxes.AccessibleName")
        Me.LblPrimaryAxes.Anchor = CType(resources.GetObject("LblPrimaryAxes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblPrimaryAxes.AutoSize = CType(resources.GetObject("LblPrimaryAxes.AutoSize"), Boolean)
        Me.LblPrimaryAxes.BackColor = System.Drawing.Color.White
        Me.LblPrimaryAxes.Dock = CType(resources.GetObject("LblPrimaryAxes.Dock"), System.Windows.Forms.DockStyle)
        Me.LblPrimaryAxes.Enabled = CType(resources.GetObject("LblPrimaryAxes.Enabled"), Boolean)
        Me.LblPrimaryAxes.Font = CType(resources.GetObject("LblPrimaryAxes.Font"), System.Drawing.Font)
        Me.LblPrimaryAxes.Image = CType(resources.GetObject("LblPrimaryAxes.Image"), System.Drawing.Image)
        Me.LblPrimaryAxes.ImageAlign = CType(resources.GetObject("LblPrimaryAxes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblPrimaryAxes.ImageIndex = CType(resources.GetObject("LblPrimaryAxes.ImageIndex"), Integer)
        Me.LblPrimaryAxes.ImeMode = CType(resources.GetObject("LblPrimaryAxes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblPrimaryAxes.Location = CType(resources.GetObject("LblPrimaryAxes.Location"), System.Drawing.Point)
        Me.LblPrimaryAxes.Name = "LblPrimaryAxes"
        Me.LblPrimaryAxes.RightToLeft = CType(resources.GetObject("LblPrimaryAxes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblPrimaryAxes.Size = CType(resources.GetObject("LblPrimaryAxes.Size"), System.Drawing.Size)
        Me.LblPrimaryAxes.TabIndex = CType(resources.GetObject("LblPrimaryAxes.TabIndex"), Integer)
        Me.LblPrimaryAxes.Text = resources.GetString("LblPrimaryAxes.Text")
        Me.LblPrimaryAxes.TextAlign = CType(resources.GetObject("LblPrimaryAxes.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblPrimaryAxes.Visible = CType(resources.GetObject("LblPrimaryAxes.Visible"), Boolean)
        '
        'LblSecondaryAxes
        '
        Me.LblSecondaryAxes.AccessibleDescription = resources.GetString("LblSecondaryAxes.AccessibleDescription")
        Me.LblSecondaryAxes.AccessibleName = resources.GetString("LblSecondaryAxes.AccessibleName")
        Me.LblSecondaryAxes.Anchor = CType(resources.GetObject("LblSecondaryAxes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LblSecondaryAxes.AutoSize = CType(resources.GetObject("LblSecondaryAxes.AutoSize"), Boolean)
        Me.LblSecondaryAxes.BackColor = System.Drawing.Color.White
        Me.LblSecondaryAxes.Dock = CType(resources.GetObject("LblSecondaryAxes.Dock"), System.Windows.Forms.DockStyle)
        Me.LblSecondaryAxes.Enabled = CType(resources.GetObject("LblSecondaryAxes.Enabled"), Boolean)
        Me.LblSecondaryAxes.Font = CType(resources.GetObject("LblSecondaryAxes.Font"), System.Drawing.Font)
        Me.LblSecondaryAxes.Image = CType(resources.GetObject("LblSecondaryAxes.Image"), System.Drawing.Image)
        Me.LblSecondaryAxes.ImageAlign = CType(resources.GetObject("LblSecondaryAxes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LblSecondaryAxes.ImageIndex = CType(resources.GetObject("LblSecondaryAxes.ImageIndex"), Integer)
        Me.LblSecondaryAxes.ImeMode = CType(resources.GetObject("LblSecondaryAxes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LblSecondaryAxes.Location = CType(resources.GetObject("LblSecondaryAxes.Location"), System.Drawing.Point)
        Me.LblSecondaryAxes.Name = "LblSecondaryAxes"
        Me.LblSecondaryAxes.RightToLeft = CType(resources.GetObject("LblSecondaryAxes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LblSecondaryAxes.Size = CType(resources.GetObject("LblSecondaryAxes.Size"), System.Drawing.Size)
        Me.LblSecondaryAxes.TabIndex = CType(resources.GetObject("LblSecondaryAxes.TabIndex"), Integer)
        Me.LblSecondaryAxes.Text = resources.GetString("LblSecondaryAxes.Text")
        Me.LblSecondaryAxes.TextAlign = CType(resources.GetObject("LblSecondaryAxes.TextAlign"), System.Drawing.ContentAlignment)
        Me.LblSecondaryAxes.Visible = CType(resources.GetObject("LblSecondaryAxes.Visible"), Boolean)
        '
        'OutputContextMenu
        '
        Me.OutputContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuStringProperties, Me.MnuSeparator1, Me.MnuMoveItems, Me.MnuSeparator2, Me.MnuResetView, Me.MnuSeparator3, Me.MnuShowItemCode, Me.MnuSeparator14})
        Me.OutputContextMenu.RightToLeft = CType(resources.GetObject("OutputContextMenu.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'MnuStringProperties
        '
        Me.MnuStringProperties.Enabled = CType(resources.GetObject("MnuStringProperties.Enabled"), Boolean)
        Me.MnuStringProperties.Index = 0
        Me.MnuStringProperties.Shortcut = CType(resources.GetObject("MnuStringProperties.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuStringProperties.ShowShortcut = CType(resources.GetObject("MnuStringProperties.ShowShortcut"), Boolean)
        Me.MnuStringProperties.Text = resources.GetString("MnuStringProperties.Text")
        Me.MnuStringProperties.Visible = CType(resources.GetObject("MnuStringProperties.Visible"), Boolean)
        '
        'MnuSeparator1
        '
        Me.MnuSeparator1.Enabled = CType(resources.GetObject("MnuSeparator1.Enabled"), Boolean)
        Me.MnuSeparator1.Index = 1
        Me.MnuSeparator1.Shortcut = CType(resources.GetObject("MnuSeparator1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator1.ShowShortcut = CType(resources.GetObject("MnuSeparator1.ShowShortcut"), Boolean)
        Me.MnuSeparator1.Text = resources.GetString("MnuSeparator1.Text")
        Me.MnuSeparator1.Visible = CType(resources.GetObject("MnuSeparator1.Visible"), Boolean)
        '
        'MnuMoveItems
        '
        Me.MnuMoveItems.Enabled = CType(resources.GetObject("MnuMoveItems.Enabled"), Boolean)
        Me.MnuMoveItems.Index = 2
        Me.MnuMoveItems.Shortcut = CType(resources.GetObject("MnuMoveItems.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuMoveItems.ShowShortcut = CType(resources.GetObject("MnuMoveItems.ShowShortcut"), Boolean)
        Me.MnuMoveItems.Text = resources.GetString("MnuMoveItems.Text")
        Me.MnuMoveItems.Visible = CType(resources.GetObject("MnuMoveItems.Visible"), Boolean)
        '
        'MnuSeparator2
        '
        Me.MnuSeparator2.Enabled = CType(resources.GetObject("MnuSeparator2.Enabled"), Boolean)
        Me.MnuSeparator2.Index = 3
        Me.MnuSeparator2.Shortcut = CType(resources.GetObject("MnuSeparator2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator2.ShowShortcut = CType(resources.GetObject("MnuSeparator2.ShowShortcut"), Boolean)
        Me.MnuSeparator2.Text = resources.GetString("MnuSeparator2.Text")
        Me.MnuSeparator2.Visible = CType(resources.GetObject("MnuSeparator2.Visible"), Boolean)
        '
        'MnuResetView
        '
        Me.MnuResetView.Enabled = CType(resources.GetObject("MnuResetView.Enabled"), Boolean)
        Me.MnuResetView.Index = 4
        Me.MnuResetView.Shortcut = CType(resources.GetObject("MnuResetView.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuResetView.ShowShortcut = CType(resources.GetObject("MnuResetView.ShowShortcut"), Boolean)
        Me.MnuResetView.Text = resources.GetString("MnuResetView.Text")
        Me.MnuResetView.Visible = CType(resources.GetObject("MnuResetView.Visible"), Boolean)
        '
        'MnuSeparator3
        '
        Me.MnuSeparator3.Enabled = CType(resources.GetObject("MnuSeparator3.Enabled"), Boolean)
        Me.MnuSeparator3.Index = 5
        Me.MnuSeparator3.Shortcut = CType(resources.GetObject("MnuSeparator3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator3.ShowShortcut = CType(resources.GetObject("MnuSeparator3.ShowShortcut"), Boolean)
        Me.MnuSeparator3.Text = resources.GetString("MnuSeparator3.Text")
        Me.MnuSeparator3.Visible = CType(resources.GetObject("MnuSeparator3.Visible"), Boolean)
        '
        'MnuShowItemCode
        '
        Me.MnuShowItemCode.Enabled = CType(resources.GetObject("MnuShowItemCode.Enabled"), Boolean)
        Me.MnuShowItemCode.Index = 6
        Me.MnuShowItemCode.Shortcut = CType(resources.GetObject("MnuShowItemCode.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuShowItemCode.ShowShortcut = CType(resources.GetObject("MnuShowItemCode.ShowShortcut"), Boolean)
        Me.MnuShowItemCode.Text = resources.GetString("MnuShowItemCode.Text")
        Me.MnuShowItemCode.Visible = CType(resources.GetObject("MnuShowItemCode.Visible"), Boolean)
        '
        'MnuSeparator14
        '
        Me.MnuSeparator14.Enabled = CType(resources.GetObject("MnuSeparator14.Enabled"), Boolean)
        Me.MnuSeparator14.Index = 7
        Me.MnuSeparator14.Shortcut = CType(resources.GetObject("MnuSeparator14.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuSeparator14.ShowShortcut = CType(resources.GetObject("MnuSeparator14.ShowShortcut"), Boolean)
        Me.MnuSeparator14.Text = resources.GetString("MnuSeparator14.Text")
        Me.MnuSeparator14.Visible = CType(resources.GetObject("MnuSeparator14.Visible"), Boolean)
        '
        'DxfFileDialog
        '
        Me.DxfFileDialog.DefaultExt = "dxf"
        Me.DxfFileDialog.Filter = resources.GetString("DxfFileDialog.Filter")
        Me.DxfFileDialog.Title = resources.GetString("DxfFileDialog.Title")
        '
        'StatusBar
        '
        Me.StatusBar.AccessibleDescription = resources.GetString("StatusBar.AccessibleDescription")
        Me.StatusBar.AccessibleName = resources.GetString("StatusBar.AccessibleName")
        Me.StatusBar.Anchor = CType(resources.GetObject("StatusBar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StatusBar.BackgroundImage = CType(resources.GetObject("StatusBar.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar.Dock = CType(resources.GetObject("StatusBar.Dock"), System.Windows.Forms.DockStyle)
        Me.StatusBar.Enabled = CType(resources.GetObject("StatusBar.Enabled"), Boolean)
        Me.StatusBar.Font = CType(resources.GetObject("StatusBar.Font"), System.Drawing.Font)
        Me.StatusBar.ImeMode = CType(resources.GetObject("StatusBar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StatusBar.Location = CType(resources.GetObject("StatusBar.Location"), System.Drawing.Point)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.RightToLeft = CType(resources.GetObject("StatusBar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StatusBar.Size = CType(resources.GetObject("StatusBar.Size"), System.Drawing.Size)
        Me.StatusBar.TabIndex = CType(resources.GetObject("StatusBar.TabIndex"), Integer)
        Me.StatusBar.Text = resources.GetString("StatusBar.Text")
        Me.StatusBar.Visible = CType(resources.GetObject("StatusBar.Visible"), Boolean)
        '
        'Language
        '
        Me.Language.AccessibleDescription = resources.GetString("Language.AccessibleDescription")
        Me.Language.AccessibleName = resources.GetString("Language.AccessibleName")
        Me.Language.Anchor = CType(resources.GetObject("Language.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Language.BackgroundImage = CType(resources.GetObject("Language.BackgroundImage"), System.Drawing.Image)
        Me.Language.ColumnWidth = CType(resources.GetObject("Language.ColumnWidth"), Integer)
        Me.Language.Dock = CType(resources.GetObject("Language.Dock"), System.Windows.Forms.DockStyle)
        Me.Language.Enabled = CType(resources.GetObject("Language.Enabled"), Boolean)
        Me.Language.Font = CType(resources.GetObject("Language.Font"), System.Drawing.Font)
        Me.Language.HorizontalExtent = CType(resources.GetObject("Language.HorizontalExtent"), Integer)
        Me.Language.HorizontalScrollbar = CType(resources.GetObject("Language.HorizontalScrollbar"), Boolean)
        Me.Language.ImeMode = CType(resources.GetObject("Language.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Language.IntegralHeight = CType(resources.GetObject("Language.IntegralHeight"), Boolean)
        Me.Language.ItemHeight = CType(resources.GetObject("Language.ItemHeight"), Integer)
        Me.Language.Items.AddRange(New Object() {resources.GetString("Language.Items"), resources.GetString("Language.Items1"), resources.GetString("Language.Items2"), resources.GetString("Language.Items3"), resources.GetString("Language.Items4"), resources.GetString("Language.Items5"), resources.GetString("Language.Items6"), resources.GetString("Language.Items7"), resources.GetString("Language.Items8"), resources.GetString("Language.Items9"), resources.GetString("Language.Items10"), resources.GetString("Language.Items11"), resources.GetString("Language.Items12"), resources.GetString("Language.Items13"), resources.GetString("Language.Items14"), resources.GetString("Language.Items15"), resources.GetString("Language.Items16"), resources.GetString("Language.Items17"), resources.GetString("Language.Items18"), resources.GetString("Language.Items19")})
        Me.Language.Location = CType(resources.GetObject("Language.Location"), System.Drawing.Point)
        Me.Language.Name = "Language"
        Me.Language.RightToLeft = CType(resources.GetObject("Language.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Language.ScrollAlwaysVisible = CType(resources.GetObject("Language.ScrollAlwaysVisible"), Boolean)
        Me.Language.Size = CType(resources.GetObject("Language.Size"), System.Drawing.Size)
        Me.Language.TabIndex = CType(resources.GetObject("Language.TabIndex"), Integer)
        Me.Language.Visible = CType(resources.GetObject("Language.Visible"), Boolean)
        '
        'MainForm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Language)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.LblSecondaryAxes)
        Me.Controls.Add(Me.LblPrimaryAxes)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "MainForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
