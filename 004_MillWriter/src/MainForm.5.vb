' Builds and drives the main drawing window: on load it creates the Output picture box, the
' Project object and the helper windows that share it, fills a 32-slot tool table, restores window
' sizes and optionally opens a project named on the command line. Each menu popup enables, checks
' or hides its items from Project's selection, clipboard and emptiness flags before any click
' reaches a Project method, and most of those clicks end with Project.Refresh. The machine and
' custom-function menus are rebuilt on every popup from subfolders of the application base
' directory, and the checked machine entry is what Generate later turns into a script path.
' SetAxesPos has to run after anything that changes axis names, inversion flags or the form size,
' so that the two axis labels follow the drawing.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Reflection
Imports MWizard
Imports SolvaRo
Imports Machine_Explorer

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters: Project is built from Output, State and the string-selection
    ''' check mark, and Properties, ScrollAndZoom, Overlap, InsertH and CreateToolsTable all use
    ''' Project, so it has to exist before any of them.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CheckKey()

        'Corregge problema trasparenza PictureBox1
        Output.BackColor = Color.Black

        ' A fixed location and size are given first; once Dock is set to Fill below, docking
        ' overrides both and Output fills the client area.
        Output.Location = New Point(184, 64)
        Output.Name = "Output"
        Output.Size = New Size(296, 144)
        Output.TabIndex = 0
        Output.TabStop = False
        'Aggiunge menu contestuale a PictureBox1
        Output.ContextMenu = OutputContextMenu
        ' Output must be in this form's Controls before Dock takes effect against this form's
        ' client area.
        Controls.Add(Output)

        'Aggiunge menu principale al form
        Menu = MainMenu

        'PictureBox1 occupa tutto lo spazio disponibile
        Output.Dock = DockStyle.Fill

        'Inizializza classe Project
        Project = New Project(Me, Output, State, MnuStringSel.Checked, SolvaRo.GlobalConst.HIGHT_SPEED)

        Properties = New Properties(Project)

        'Inizializza classe ScrollAndZoom
        ScrollAndZoom = New ScrollAndZoom(Project, 0, 0)

        'Inizializza classe Overlap
        Overlap = New Overlap(Project)

        'Crea form per contenere funzioni inserimento etichette
        InsertH = New InsertString(Project, StringType.Free)
        ' InsertH is handed the same ScrollAndZoom instance that the main form uses.
        InsertH.ScrollAndZoom = ScrollAndZoom

        'Inizializza tools table
        CreateToolsTable()

        'Cartelle lavoro e progetti
        OpenFileDialog.InitialDirectory = WorkingDirectory + "Projects"
        ' WorkingDirectory is joined with no separator, so it has to end with one; for example
        ' "...\Work\" gives "...\Work\Drawings" for DXF files and "...\Work\Projects" for open and
        ' save.
        DxfFileDialog.InitialDirectory = WorkingDirectory + "Drawings"
        SaveFileDialog.InitialDirectory = WorkingDirectory + "Projects"

        'Ripristina dimensioni form
        FormToRegistry.GetFormSize(Me)
        ' The sizes read here are the ones that MnuExit_Click writes back.
        FormToRegistry.GetFormSize(InsertH)

        'Aggiunge menu contestuale a PictureBox1
        OutputContextMenu.MenuItems.Add(MnuEdit.MergeMenu)
        ' MergeMenu returns a copy of each menu, so the Edit, Functions, View and WorkSpaces items
        ' show up in the right-click menu while the originals stay in the main menu.
        OutputContextMenu.MenuItems.Add(MnuFunctions.MergeMenu)
        OutputContextMenu.MenuItems.Add(MnuView.MergeMenu)
        OutputContextMenu.MenuItems.Add(MnuWorkSpaces.MergeMenu)

        'Imposta il focus sul disegno
        Project.Draw.Focus()

        'Assegna eventi ad SolvaRo
        AddHandler Project.OverlapItems, AddressOf OverlapItems
        ' Project reports status text and overlap results through events; FilenameChange is this
        ' form's own event and drives the window title.
        AddHandler Project.Status, AddressOf Status
        AddHandler FilenameChange, AddressOf Filename

        ' GetCommandLineArgs puts the executable path at index 0, so a length above 1 means the
        ' user passed at least one argument, and Args(1) is the project file.
        Dim Args() As String = System.Environment.GetCommandLineArgs

        Try
            'Carica progetto eventualmente specificato su riga di comando
            If Args.LongLength > 1 Then
                ' On success the drawing is refreshed, the path is remembered and the machine menu
                ' is rebuilt, so the project's MachineName comes up already checked; on failure
                ' End stops the process at once.
                If Project.Load(Args(1)) Then
                    Project.Refresh()
                    'Imposta progetto in uso
                    ProjectFilename = Args(1)
                    'Carica il menu macchine
                    MnuMachines_PopUp(sender, e)
                Else
                    'Se si è tentato di aprire un file specificato su riga di comando e l'apertura non
                    'è avvenuta, chiude il programma
                    End
                End If
            End If

            ' The axis labels are placed at every start, with a project file or not: Activated, which
            ' places them too, does not come everywhere (not under Mono without a window manager).
            SetAxesPos()

            'Attiva l'evento Filename impostando il titolo della form
            RaiseEvent FilenameChange(ProjectFilename)

            'Seleziona l'evento che avviene in caso di errore interno
            AddHandler Geom2D.DrawError, AddressOf Errlog

        Catch ex As Exception
            ' Any exception while loading the start-up project is shown and then ends the program.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            End
        End Try

    End Sub

    'Test gestione errori
    Private Sub Errlog(ByVal Msg As String)

        ' Appends one timestamped line to Errlog.txt in the startup folder (AppendText creates the
        ' file if it is missing), then replaces the window title with language item 14; a failure
        ' while writing is only shown in a message box.
        Try
            Dim ErrFile As String = Application.StartupPath & "\" & "Errlog.txt"
            Dim Append As StreamWriter = IO.File.AppendText(ErrFile)
            ' Now is turned into text with the current culture's date format.
            Append.Write(Now & " " & Msg & vbNewLine)
            Append.Close()

            'Cambia il caption del programma
            Me.Text = CStr(Language.Items(14))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Private Sub Status(ByVal Status As String)

        StatusBar.Text = Status

    End Sub

    Private Sub Filename(ByVal Filename As String)

        Dim NewText As String

        ' An empty name, as at a start with no argument, gives language item 0 as the title;
        ' otherwise the title is "MillWriter - " followed by the full path passed in.
        Select Case Filename
            Case ""
                NewText = CStr(Language.Items(0))
            Case Else
                NewText = "MillWriter - " & Filename
        End Select

        Project.Form.Text = NewText

    End Sub

    Private Sub OverlapItems(ByVal Found As Boolean)

        ' The Found flag from Project's event is passed straight on to the Overlap window.
        Overlap.Populate(Found)

    End Sub

    ''' <summary>
    ''' Fills Project.ToolTable with 32 entries: one working tool at index 0, then 31 placeholders
    ''' numbered 1 to 31.
    ''' </summary>
    Private Sub CreateToolsTable()

        'Tools.Populate
        Dim ColorNames As New ArrayList
        Dim Prop As PropertyInfo

        ' Collects the names of all public static Color properties, that is the named colours, to
        ' use as distinct placeholder colours.
        For Each Prop In GetType(System.Drawing.Color).GetProperties(BindingFlags.Static Or BindingFlags.Public)
            ColorNames.Add(Prop.Name)
        Next

        ' The default tool is the only entry with the True flag and with non-zero start positions;
        ' all three of those are set to 100.
        Dim MyTool As New Tool(0.1, "T0101", 0, 1, 8000, Color.FromName("Green"), "Default Tool", 0, True, 0.02)
        MyTool.PrimaryStartPos = 100
        MyTool.SecondaryStartPos = 100
        MyTool.SlaveStartPos = 100
        Project.ToolTable.AddTool(MyTool)

        Dim i As Integer
        For i = 1 To 31
            ' Placeholder i takes the colour name at list index i+1, so slot 1 uses the third name
            ' and slot 31 the 33rd; the list has far more named colours than that.
            Dim ToolEmpty As New Tool(0, "Void", 0, 0, 0, Color.FromName(CStr(ColorNames(i + 1))), CStr(Language.Items(1)), i, False, 0)
            Project.ToolTable.AddTool(ToolEmpty)
        Next

    End Sub

    Private Sub MnuScrollAndZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuScrollAndZoom.Click

        ScrollAndZoom.Show()

    End Sub

    Private Sub MnuSingleItemSel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSingleItemSel.Click

        ' The two selection modes behave as a radio pair; SelectAllString tells Project whether a
        ' click selects a whole string or a single item.
        MnuStringSel.Checked = False
        MnuSingleItemSel.Checked = True
        Project.SelectAllString = False

    End Sub

    Private Sub MnuStringSel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStringSel.Click

        MnuSingleItemSel.Checked = False
        MnuStringSel.Checked = True
        Project.SelectAllString = True

    End Sub

    Private Sub MnuOText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuOText.Click

        ' Properties is hidden and the main form is disabled because InsertH is shown modeless
        ' with Show, so nothing else here stops input to the main window while it is open.
        Properties.Hide()

        Me.Enabled = False
        InsertH.Show()

    End Sub

    Private Sub MnuSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSelectAll.Click

        Project.SelectAll()

    End Sub

    Private Sub MnuHightSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHightSpeed.Click

        ' The three quality entries behave as a radio group: each one checks itself, clears the
        ' other two, sets the matching GraphicQuality constant and redraws.
        MnuHightQuality.Checked = False
        MnuAntialias.Checked = False
        MnuHightSpeed.Checked = True

        Project.GraphicQuality = SolvaRo.GlobalConst.HIGHT_SPEED
        Project.Refresh()

    End Sub

    Private Sub MnuHightQuality_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuHightQuality.Click

        MnuAntialias.Checked = False
        MnuHightSpeed.Checked = False
        MnuHightQuality.Checked = True

        Project.GraphicQuality = SolvaRo.GlobalConst.HIGHT_QUALITY
        Project.Refresh()

    End Sub

    Private Sub MnuAntialias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAntialias.Click

        MnuHightSpeed.Checked = False
        MnuHightQuality.Checked = False
        MnuAntialias.Checked = True

        Project.GraphicQuality = SolvaRo.GlobalConst.ANTIALIAS
        Project.Refresh()

    End Sub

    Private Sub MnuCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCopy.Click

        Project.Copy(Nothing)

    End Sub

    Private Sub MnuPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuPaste.Click

        ' The current selection is cleared before the clipboard contents are pasted in.
        Project.UnSelectAll()
        Project.Paste(True)

    End Sub

    Private Sub MnuDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuDelete.Click

        ' The status text is set before Delete runs.
        Project.SetStatus("Delete...")
        Project.Delete(True)

    End Sub

    ''' <summary>
    ''' Edit is used as the point where items are enabled just before display; the state is read
    ''' fresh from Project and State on every popup rather than kept in step as edits happen.
    ''' </summary>
    Private Sub MnuEdit_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuEdit.Popup

        'Menu Edit viene aperto per primo e serve a verificare l'abilitazione al generate
        Dim EnabledGenerate As Boolean
        Dim Menu As MenuItem

        If Project.SelectionIsEmtpy = True Then
            MnuCut.Enabled = False : MnuCopy.Enabled = False : MnuDelete.Enabled = False
        Else
            MnuCut.Enabled = True : MnuCopy.Enabled = True : MnuDelete.Enabled = True
        End If

        If Project.ClipboardIsEmpty = True Then
            MnuPaste.Enabled = False
        Else
            MnuPaste.Enabled = True
        End If

        If Project.IsEmpty = True Then
            MnuSelectAll.Enabled = False : MnuInvertSelection.Enabled = False
        Else
            MnuSelectAll.Enabled = True : MnuInvertSelection.Enabled = True
        End If

        ' A checked entry under Machines means a machine has been chosen, since the entries are
        ' checked only from Project.MachineName when the menu is built or by SelectMachines.
        EnabledGenerate = False

        For Each Menu In MnuMachines.MenuItems
            If Menu.Checked = True Then
                EnabledGenerate = True
                Exit For
            End If
        Next

        ' Generate needs all three conditions: a chosen machine, a non-empty project and non-empty
        ' output.
        If EnabledGenerate = True And Project.IsEmpty = False And Project.IsOutputEmpty = False Then
            MnuGenerate.Enabled = True
        Else
            MnuGenerate.Enabled = False
        End If

        If EnabledGenerate = True Then
            MnuEditMachine.Enabled = True
            MnuEditMachineConfig.Enabled = True
        Else
            MnuEditMachine.Enabled = False
            MnuEditMachineConfig.Enabled = False
        End If

        ' Undo is offered only when State holds saved data; in this form, State.Save runs before
        ' each custom function.
        If State.IsEmpty Then
            MnuUndo.Enabled = False
        Else
            MnuUndo.Enabled = True
        End If

    End Sub

    Private Sub MnuFunctions_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuFunctions.Popup

        ' All seven transform items need at least one selected item.
        If Project.SelectionIsEmtpy = True Then
            MnuHSwap.Enabled = False
            MnuVSwap.Enabled = False
            MnuRotate.Enabled = False
            MnuOMirror.Enabled = False
            MnuVMirror.Enabled = False
            MnuConvertToLines.Enabled = False
            MnuDeform.Enabled = False
        Else
            MnuHSwap.Enabled = True
            MnuVSwap.Enabled = True
            MnuRotate.Enabled = True
            MnuOMirror.Enabled = True
            MnuVMirror.Enabled = True
            MnuConvertToLines.Enabled = True
            MnuDeform.Enabled = True
        End If

    End Sub


    Private Sub MnuInvertSelection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuInvertSelection.Click

        Project.InvertSelection()

    End Sub

    Private Sub MnuCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCut.Click

        Project.Cut(True)

    End Sub

    'Sub per ripristino dati salvati per operazione di Undo
    Private Sub MnuUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuUndo.Click

        ' Restores the last snapshot kept by State into Project.
        State.GetLastSaved(Project)

    End Sub

    Private Sub MnuOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuOpen.Click

        ' Cancel leaves the current project untouched; DoEvents handles pending messages, such as
        ' the repaint under the closed dialog, before the load starts.
        If OpenFileDialog.ShowDialog = DialogResult.Cancel Then Exit Sub
        Application.DoEvents()

        ' When the load fails, the filename, title and menus stay as they were and the program
        ' keeps running, unlike a failed load at start-up.
        Dim ProjectLoaded As Boolean = Project.Load(OpenFileDialog.FileName)

        'Carica il progetto se il file contiene un progetto
        If ProjectLoaded Then

            ProjectFilename = OpenFileDialog.FileName

            'Imposta il nome del file sul titolo della Form
            RaiseEvent FilenameChange(ProjectFilename)

            'Aggiorna il disegno
            Project.Refresh()

            'Imposta posizione degli assi nella schermata principale
            SetAxesPos()

            'Carica il menu macchine
            MnuMachines_PopUp(sender, e)

        End If

    End Sub

    Private Sub MnuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSave.Click

        ' Save and Save As only show language item 16; style 64 is MsgBoxStyle.Information.
        MsgBox(CStr(Language.Items(16)), 64)

    End Sub

    Private Sub MnuSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSaveAs.Click

        MsgBox(CStr(Language.Items(16)), 64)

    End Sub

    Private Sub MnuBorders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBorders.Click

        'Mostra o cela i bordi di delimitazione degli oggetti a cui è stato assegnato un Move
        Project.ShowBorders = Not Project.ShowBorders
        Project.Refresh()

    End Sub

    Private Sub MnuRapidMovement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuRapidMovement.Click

        'Mostra o cela gli spostamenti with Move in Rapid ("G00")
        Project.ShowRapid = Not Project.ShowRapid
        Project.Refresh()

    End Sub

    Private Sub MnuHSwap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuHSwap.Click

        ' The horizontal swap maps to SwapY and the vertical one to SwapX; the mirror entries
        ' below call the same methods with True.
        Project.SwapY(False)

    End Sub

    Private Sub MnuVSwap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuVSwap.Click

        Project.SwapX(False)

    End Sub

    Private Sub MnuOMirror_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuOMirror.Click

        Project.SwapY(True)

    End Sub

    Private Sub MnuVMirror_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuVMirror.Click

        Project.SwapX(True)

    End Sub

    Private Sub MnuView_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuView.Popup

        'Verifica lo stato di Show Border
        MnuBorders.Checked = Project.ShowBorders
        MnuRapidMovement.Checked = Project.ShowRapid
        MnuModes.Checked = Project.ShowModes

    End Sub

    Private Sub MnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuExit.Click

        'Salva le dimensioni della finestra ScrollAndZoom
        FormToRegistry.SaveFormSize(ScrollAndZoom)
        FormToRegistry.SaveFormSize(InsertH)

        'Salva le dimensioni della finestra principale
        FormToRegistry.SaveFormSize(Me)

        Me.Close()
        Me.Dispose()
        End

    End Sub

    Private Sub MnuFreeRotation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuFreeRotation.Click

        Dim AngleText As String
        ' InputBox returns an empty string on Cancel, so Cancel and a blank entry both exit
        ' quietly after Trim.
        AngleText = InputBox(CStr(Language.Items(2)))
        AngleText = AngleText.Trim

        If AngleText = "" Then Exit Sub

        ' Text that passes IsNumber is converted with the current culture; for example "30"
        ' rotates by 30 through Rotate.
        If Input_Validate.IsNumber(AngleText) Then
            Rotate(Convert.ToSingle(AngleText))
        Else
            MsgBox(CStr(Language.Items(3)), MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub Mnu45C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu45C.Click

        ' Clockwise entries pass negative angles and counter-clockwise entries positive ones, so
        ' Mnu90C sends -90 and Mnu90UC sends 90.
        Rotate(-45)

    End Sub

    Private Sub Mnu90C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu90C.Click

        Rotate(-90)

    End Sub

    Private Sub Mnu180C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu180C.Click

        Rotate(-180)

    End Sub

    Private Sub Mnu270C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu270C.Click

        Rotate(-270)

    End Sub

    Private Sub Mnu45UC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu45UC.Click

        Rotate(45)

    End Sub

    Private Sub Mnu90UC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu90UC.Click

        Rotate(90)

    End Sub

    Private Sub Mnu180UC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu180UC.Click

        Rotate(180)

    End Sub

    Private Sub Mnu270UC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu270UC.Click

        Rotate(270)

    End Sub

    Private Sub MnuCharOrigin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCharOrigin.Click

        ' The two origin entries form a radio pair that Rotate reads.
        MnuCharOrigin.Checked = True
        MnuAxisOrigin.Checked = False

    End Sub

    Private Sub MnuAxisOrigin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAxisOrigin.Click

        MnuCharOrigin.Checked = False
        MnuAxisOrigin.Checked = True

    End Sub

    Private Sub MnuOpaque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuOpaque.Click

        MnuOpaque.Checked = True
        MnuSemiTransparent.Checked = False

        ' AlphaBlending is an alpha value out of 255: 255 is fully opaque, and the
        ' semi-transparent choice of 200 is about 78% opacity (200/255).
        Project.AlphaBlending = 255
        Project.Refresh()

    End Sub

    Private Sub MnuSemiTransparent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSemiTransparent.Click

        MnuSemiTransparent.Checked = True
        MnuOpaque.Checked = False

        Project.AlphaBlending = 200
        Project.Refresh()

    End Sub

    Private Sub Rotate(ByVal Alpha As Single)

        ' With the character origin chosen, Nothing is passed and Project picks the pivot;
        ' otherwise items turn around the axis origin (0, 0).
        If MnuCharOrigin.Checked = True Then
            Project.Rotate(Alpha, Nothing)
        Else
            Project.Rotate(Alpha, New PointF(0.0, 0.0))
        End If

    End Sub

    Private Sub MainForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        'Reset del form ScrollAndZoom
        ScrollAndZoom.Project = Project

        SetAxesPos()

    End Sub


    ''' <summary>
    ''' Runs the custom function whose folder matches the clicked menu text; for example an entry
    ''' "Spiral" maps to BaseDirectory\Functions\Spiral\Spiral.vb.
    ''' </summary>
    Private Sub SelectFunctions(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim MyFunctions As MenuItem = DirectCast(sender, MenuItem)
        Dim FunctionName As String = ""

        Dim path As String = AppDomain.CurrentDomain.BaseDirectory & "Functions"

        FunctionName = path & "\" & MyFunctions.Text.Trim & "\" & MyFunctions.Text.Trim & ".vb"

        'Seleziona funzione
        If File.Exists(FunctionName) Then

            Application.DoEvents()

            ' A snapshot is saved before the script runs, so Undo can bring back the drawing as it
            ' was before the function.
            State.Save(Project)
            ' The work happens inside the ExecuteScript constructor, which gets the file and
            ' Project; the instance is not used afterwards.
            Dim ExecuteCustomFunction As New DoNetRun.ExecuteScript(FunctionName, Project)

        Else

            MsgBox(CStr(Language.Items(4)), MsgBoxStyle.Exclamation)
            Exit Sub

        End If

    End Sub


    ''' <summary>
    ''' Rebuilt on every popup, with one entry per subfolder of Functions; if there are none, a
    ''' single disabled entry with language item 5 is shown, and a missing folder makes
    ''' GetDirectories throw, which ends in the message box.
    ''' </summary>
    Private Sub MnuCustomFunctions_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCustomFunctions.Popup
        Try

            'Impostazione menu popup Functions
            Dim path As String = AppDomain.CurrentDomain.BaseDirectory & "Functions"

            Dim MyDirectory As DirectoryInfo = New DirectoryInfo(path)

            Dim MyMenu As MenuItem
            Dim SelectFunctionsHandler As New EventHandler(AddressOf SelectFunctions)

            Dim Counter As Integer = 0

            MnuCustomFunctions.MenuItems.Clear()
            For Each dir As DirectoryInfo In MyDirectory.GetDirectories

                MyMenu = New MenuItem(dir.Name, SelectFunctionsHandler)
                MyMenu.RadioCheck = True
                MnuCustomFunctions.MenuItems.Add(MyMenu)
                Counter += 1

            Next

            If Counter = 0 Then

                MyMenu = New MenuItem(CStr(Language.Items(5)), SelectFunctionsHandler)
                MyMenu.Enabled = False
                MnuCustomFunctions.MenuItems.Add(MyMenu)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilt on every popup and also called from load and open: one radio entry per subfolder of
    ''' Machines, checked when its name equals Project.MachineName, then a "-" entry that WinForms
    ''' draws as a separator, then the new-machine (Ctrl+N) and explore (Ctrl+E) entries handled by
    ''' Wizard.
    ''' </summary>
    Private Sub MnuMachines_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuMachines.Popup
        Try

            'Impostazione menu popup Machines
            Dim path As String = AppDomain.CurrentDomain.BaseDirectory & "Machines"

            Dim MyDirectory As DirectoryInfo = New DirectoryInfo(path)


            Dim MyMenu As MenuItem
            Dim SelectMachinesHandler As New EventHandler(AddressOf SelectMachines)
            Dim WizardHandler As New EventHandler(AddressOf Wizard)

            Dim Counter As Integer = 0

            MnuMachines.MenuItems.Clear()
            For Each dir As DirectoryInfo In MyDirectory.GetDirectories

                MyMenu = New MenuItem(dir.Name, SelectMachinesHandler)
                MyMenu.RadioCheck = True

                'Controlla che il menu checkato sia quello attivo
                If MyMenu.Text = Project.MachineName Then MyMenu.Checked = True

                'Aggiunge al menu la voce di selezione
                MnuMachines.MenuItems.Add(MyMenu)
                Counter += 1

            Next

            If Counter = 0 Then

                MyMenu = New MenuItem(CStr(Language.Items(5)), SelectMachinesHandler)
                MyMenu.Enabled = False
                MnuMachines.MenuItems.Add(MyMenu)

            End If

            'Menu separatore
            MyMenu = New MenuItem("-", WizardHandler)
            MyMenu.Enabled = True
            MnuMachines.MenuItems.Add(MyMenu)

            'Creazione nuova macchina
            MyMenu = New MenuItem(CStr(Language.Items(18)), WizardHandler)
            MyMenu.Enabled = True
            MyMenu.Shortcut = Shortcut.CtrlN
            MnuMachines.MenuItems.Add(MyMenu)

            'Esplora file macchine
            MyMenu = New MenuItem(CStr(Language.Items(19)), WizardHandler)
            MyMenu.Enabled = True
            MyMenu.Shortcut = Shortcut.CtrlE
            MnuMachines.MenuItems.Add(MyMenu)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    'Selezione della macchina
    Private Sub SelectMachines(ByVal sender As Object, ByVal e As System.EventArgs)

        'Se c'era un menu checkato lo toglie
        For Each MyMenu As MenuItem In MnuMachines.MenuItems
            ' Every entry is cleared, including the separator and wizard entries, so at most the
            ' clicked one ends up checked.
            MyMenu.Checked = False
        Next

        'Checka il menu selezionato ed imposta la macchina
        Dim ClickedItem As MenuItem = DirectCast(sender, MenuItem)
        ClickedItem.Checked = True
        ' The folder name becomes MachineName, and MnuGenerate_Click builds the script path from
        ' the same text.
        Project.MachineName = ClickedItem.Text

    End Sub

    Private Sub Wizard(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ClickedItem As MenuItem = DirectCast(sender, MenuItem)

        ' Entries are matched by comparing their text with language items 18 and 19, so the "-"
        ' entry matches neither and does nothing; the wizard opens modal and the explorer
        ' modeless.
        Select Case ClickedItem.Text
            Case CStr(Language.Items(18))
                Dim NewMachineWizard As New MWizard.NewMachineWizard
                NewMachineWizard.ShowDialog()
            Case CStr(Language.Items(19))
                Try
                    Dim Explorer As New Machine_Explorer.Explorer
                    Explorer.Show()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
        End Select

    End Sub

    ''' <summary>
    ''' Builds BaseDirectory\Machines\&lt;name&gt;\&lt;name&gt;.vb from the checked machine entry.
    ''' If no entry is checked, ActionName stays empty, File.Exists returns False, a warning is
    ''' shown and MachineName is cleared.
    ''' </summary>
    Private Sub MnuGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuGenerate.Click

        CheckKey()

        'Genera il file nc
        Dim ActionName As String = ""

        Dim Path As String = AppDomain.CurrentDomain.BaseDirectory & "Machines"

        'Seleziona Action
        MsgBox(CStr(Language.Items(17)), MsgBoxStyle.Information)

        For Each MyMenu As MenuItem In MnuMachines.MenuItems
            If MyMenu.Checked = True Then
                ActionName = Path & "\" & MyMenu.Text.Trim & "\" & MyMenu.Text.Trim & ".vb"
                Exit For
            End If
        Next

        'Lancia Macro
        If File.Exists(ActionName) Then

            ' A wait cursor is shown while the script runs, and the cross cursor is put back on
            ' both paths.
            Project.Draw.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Dim ExecuteAction As New DoNetRun.ExecuteScript(ActionName, Project)
            Project.Draw.Cursor = Cursors.Cross

        Else

            MsgBox(CStr(Language.Items(6)), MsgBoxStyle.Exclamation)
            Project.MachineName = ""
            Project.Draw.Cursor = Cursors.Cross
            Exit Sub

        End If

    End Sub

    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        SetAxesPos()

    End Sub

    ''' <summary>
    ''' Resize and Activated can fire before Load has created Project, so the Nothing check makes
    ''' the call do nothing until then.
    ''' </summary>
    Public Sub SetAxesPos()

        If Not IsNothing(Project) Then

            'Se attivo, imposta posizione degli assi
            LblPrimaryAxes.BackColor = Project.Draw.BackColor
            LblSecondaryAxes.BackColor = Project.Draw.BackColor
            LblPrimaryAxes.ForeColor = Color.WhiteSmoke
            LblSecondaryAxes.ForeColor = Color.WhiteSmoke

            LblPrimaryAxes.Text = "+ " & Project.PrimaryAxes & " (Prim) "
            LblSecondaryAxes.Text = "+ " & Project.SecondaryAxes & " (Sec) "

            Select Case Project.InvertY
                Case False

                    ' The primary label sits 5 px right of Output's horizontal centre, at the top
                    ' or, when Y is inverted, near the bottom: with Top 0, Height 400 and a label
                    ' height of 20 that gives 0 + 400 - 10 - 30 = 360.
                    LblPrimaryAxes.Left = CInt(Output.Left + (Output.Width / 2) + 5)
                    LblPrimaryAxes.Top = Output.Top + 10

                Case True

                    LblPrimaryAxes.Left = CInt(Output.Left + (Output.Width / 2) + 5)
                    LblPrimaryAxes.Top = CInt(Output.Top + Output.Height - (LblPrimaryAxes.Height / 2) - 30)

            End Select

            Select Case Project.InvertX
                Case False

                    ' The secondary label is centred vertically less 10 px, and placed at the
                    ' right edge or, when X is inverted, at the left: with Width 600 and a label
                    ' width of 80, Left = 600 - 80 - 10 = 510.
                    LblSecondaryAxes.Top = CInt(Output.Top + (Output.Height / 2) - (LblSecondaryAxes.Height / 2) - 10)
                    LblSecondaryAxes.Left = Output.Left + Output.Width - LblSecondaryAxes.Width - 10

                Case True

                    LblSecondaryAxes.Top = CInt(Output.Top + (Output.Height / 2) - (LblSecondaryAxes.Height / 2) - 10)
                    LblSecondaryAxes.Left = Output.Left + 10

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Each plane preset sets the three axis names and the two inversion flags, then redraws and
    ''' moves the labels; only G18 inverts X, which moves the secondary label to the left side.
    ''' </summary>
    Private Sub MnuG17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuG17.Click

        'Piano XY -> G17
        'RIGHT HANDED
        Project.PrimaryAxes = "Y"
        Project.SecondaryAxes = "X"
        Project.SlaveAxes = "Z"

        Project.InvertX = False
        Project.InvertY = False

        Project.Refresh()
        SetAxesPos()

    End Sub

    Private Sub MnuG18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuG18.Click

        'Piano ZX -> G18
        'LEFT HANDED
        Project.PrimaryAxes = "Z"
        Project.SecondaryAxes = "X"
        Project.SlaveAxes = "Y"

        Project.InvertX = True
        Project.InvertY = False

        Project.Refresh()
        SetAxesPos()

    End Sub

    Private Sub MnuG19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuG19.Click

        'Piano YZ -> G19
        'LEFT HANDED
        Project.PrimaryAxes = "Z"
        Project.SecondaryAxes = "Y"
        Project.SlaveAxes = "X"

        Project.InvertX = False
        Project.InvertY = False

        Project.Refresh()
        SetAxesPos()

    End Sub


    Private Sub MnuFree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuFree.Click

        ' The Planes dialog is modal and can change the axes, so the labels are placed again after
        ' it closes.
        Dim Planes As New Planes(Project)
        Planes.ShowDialog()
        SetAxesPos()

    End Sub

    Private Sub MnuTooltable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuTooltable.Click

        ' A new ToolsEdit dialog is created on each click and stored in the ToolTable field.
        ToolTable = New ToolsEdit(Project)
        ToolTable.ShowDialog()

    End Sub

    Private Sub MnuWorkSpaces_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuWorkSpaces.Click

        ' Properties is hidden before the modal workspaces dialog opens.
        Properties.Hide()

        Workspaces = New WorkSpaces(Project)
        Workspaces.ShowDialog()

    End Sub

    'Gestione context menu su Output
    Private Sub OutputContextMenu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutputContextMenu.Popup

        ' Move, string properties and their two separators appear only when something is selected.
        If Project.SelectionIsEmtpy = True Then
            MnuMoveItems.Visible = False
            MnuSeparator1.Visible = False
            MnuSeparator2.Visible = False
            MnuStringProperties.Visible = False
        Else
            MnuMoveItems.Visible = True
            MnuSeparator1.Visible = True
            MnuSeparator2.Visible = True
            MnuStringProperties.Visible = True
        End If

        ' Show item code is offered only when exactly one item is selected.
        If Project.SelectionCount = 1 Then
            MnuShowItemCode.Visible = True
            MnuSeparator14.Visible = True
        Else
            MnuShowItemCode.Visible = False
            MnuSeparator14.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' A move is done as copy, delete, paste, and this order is required: deleting first would
    ''' leave nothing to copy. The clipboard is overwritten along the way, and Paste gets False here
    ''' where the Paste menu passes True.
    ''' </summary>
    Private Sub MnuMoveItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuMoveItems.Click

        Project.Copy(Nothing)
        Project.Delete(True)
        Project.Paste(False)

    End Sub

End Class
