''' <summary>
''' A tool window that shows and edits the shared properties of every selected character in the
''' project's strings. Load subscribes to the project's selection and label events and wires the
''' text fields, then calls Populate. Populate fills each field from the first selected character
''' and replaces any value that differs among the selection with the Varies text. Edits enable
''' Apply, which saves the project state, writes each field not showing Varies to every selected
''' character, rebuilds their paths and refreshes the project. Focus, leave and Enter handlers
''' validate input and restore the text captured in LatestText.
''' </summary>
Public Class Properties

    Public Project As SolvaRo.Project
    ''' <summary>
    ''' Rebuilt by each Populate; BtnApply_Click works on this set, so Apply affects the selection
    ''' as of the last Populate.
    ''' </summary>
    Dim SelectedChar As Collection
    ''' <summary>
    ''' Varies marks a field whose value differs among the selected characters, and Void marks an
    ''' empty selection; both are read from Language at Load.
    ''' </summary>
    Dim Varies As String
    Dim Void As String
    ''' <summary>
    ''' A single value shared by all fields: OldValue sets it on focus, and CheckValue,
    ''' CheckToolValue and ReturnPress restore it.
    ''' </summary>
    Dim LatestText As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Project must be set before the form loads, because Load subscribes to its events and
    ''' Populate reads it.
    ''' </summary>
    Public Sub New(ByVal Project As SolvaRo.Project)
        Me.New()
        Me.Project = Project
    End Sub

    Private Sub Properties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TopMost = True

        Varies = Language.Items(0)
        Void = Language.Items(1)

        ' Selection changes refill the fields, and label changes retitle the origin axes.
        AddHandler Project.SelChange, AddressOf Populate
        AddHandler Project.LabelChange, AddressOf UpdateLabels
        Dim Ctrl As Control
        ' Only text boxes placed directly in GeneralInfo are wired here. ToolsList is wired below
        ' with CheckToolValue in place of CheckValue and gets no Enter handler.
        For Each Ctrl In GeneralInfo.Controls
            If TypeOf Ctrl Is TextBox Then
                AddHandler Ctrl.TextChanged, AddressOf MultiTextChanged
                AddHandler Ctrl.Leave, AddressOf CheckValue
                AddHandler Ctrl.GotFocus, AddressOf OldValue
                AddHandler Ctrl.KeyPress, AddressOf ReturnPress
            End If
        Next

        AddHandler ToolsList.TextChanged, AddressOf MultiTextChanged
        AddHandler ToolsList.Leave, AddressOf CheckToolValue
        AddHandler ToolsList.GotFocus, AddressOf OldValue
        ' The selection made before this first Show raised no SelChange that reached Populate.
        Populate()
    End Sub
    Private Sub Properties_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Cancelling the close and hiding keeps this instance and its project subscriptions alive
        ' for the next Show.
        e.Cancel = True
        Me.Hide()

    End Sub
    Sub Populate()

        ' Re-enabled on every run because an empty selection disables it below.
        ToolsList.Enabled = True
        ToolsList.Items.Clear()
        ' Tools are added in ToolTable order. Later code sets SelectedIndex from Tool.ID, so it
        ' relies on each ID matching the tool's position here.
        For Each tool As SolvaRo.Tool In Project.ToolTable.Tol
            ToolsList.Items.Add(tool)
        Next

        SelectedChar = New Collection

        Dim TokenCount As Integer = 0
        Dim [Char] As SolvaRo.Carattere

        For Each Strg As SolvaRo.Stringa In Project.Stringhe
            For Each [Char] In Strg.Car
                If [Char].Selected Then
                    SelectedChar.Add([Char])
                    ' Each selected character adds its token count minus the reserved tokens. A
                    ' character with N tokens contributes N minus NO_OF_RESERVED_TOKENS.
                    TokenCount += [Char].Tokens.Count - SolvaRo.GlobalConst.NO_OF_RESERVED_TOKENS
                End If
            Next
        Next

        Text = "Tokens: " & TokenCount.ToString

        ' With no selection, every text box shows Void, the swatch is cleared and the tool list is
        ' disabled.
        If SelectedChar.Count = 0 Then
            For Each Ctrl As Control In GeneralInfo.Controls
                If TypeOf Ctrl Is TextBox Then
                    Ctrl.Text = Void
                End If
                ToolsList.Text = Void
                PictureToolColor.BackColor = Color.Transparent
                ToolsList.Enabled = False
            Next
        Else
            ' Collection indexes start at 1, so this is the first selected character, used as the
            ' reference for every comparison below.
            [Char] = SelectedChar.Item(1)
            ' Setting SelectedIndex raises ToolsList_SelectedIndexChanged, which paints the swatch
            ' with this tool's colour.
            ToolsList.SelectedIndex = [Char].Tool.ID
            TxtDrawTable.Text = [Char].FontName
            TxtHeight.Text = [Char].Height
            TxtWidth.Text = [Char].Width
            TxtOriginPrimary.Text = [Char].GetOrigin.Y
            TxtOriginSecondary.Text = [Char].GetOrigin.X
            TxtCurrentAngle.Text = [Char].GetAngle

            'Need to check if all the selected chars has same properties

            For Each Char1 As SolvaRo.Carattere In SelectedChar
                ' Each loop compares one property of every selected character with the reference,
                ' and the first mismatch sets Varies and stops. Heights 10, 10, 12 show Varies,
                ' while 10, 10, 10 keep 10. A tool mismatch also clears the swatch, since no
                ' single colour applies.
                If Char1.Tool.ID <> [Char].Tool.ID Then
                    ToolsList.Text = Varies
                    PictureToolColor.BackColor = Color.Transparent
                    Exit For
                End If
            Next
            For Each Char1 As SolvaRo.Carattere In SelectedChar
                If Char1.FontName <> [Char].FontName Then
                    TxtDrawTable.Text = Varies
                    Exit For
                End If
            Next
            For Each Char1 As SolvaRo.Carattere In SelectedChar
                If Char1.Height <> [Char].Height Then
                    TxtHeight.Text = Varies
                    Exit For
                End If
            Next
            For Each Char1 As SolvaRo.Carattere In SelectedChar
                If Char1.Width <> [Char].Width Then
                    TxtWidth.Text = Varies
                    Exit For
                End If
            Next

            For Each Char1 As SolvaRo.Carattere In SelectedChar
                If Char1.GetOrigin.Y <> [Char].GetOrigin.Y Then
                    TxtOriginPrimary.Text = Varies
                    Exit For
                End If
            Next
            For Each Char1 As SolvaRo.Carattere In SelectedChar
                If Char1.GetOrigin.X <> [Char].GetOrigin.X Then
                    TxtOriginSecondary.Text = Varies
                    Exit For
                End If
            Next
            For Each Char1 As SolvaRo.Carattere In SelectedChar
                If Char1.GetAngle <> [Char].GetAngle Then
                    TxtCurrentAngle.Text = Varies
                    Exit For
                End If
            Next

        End If

    End Sub
    Private Sub BtnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnApply.Click

        Dim [Char] As SolvaRo.Carattere
        ' The state is saved before the loop, so it holds the values from before these edits.
        Project.SetStatus("Saving status...")
        Project.State.Save(Project)
        Project.SetStatus("Apply changes...")

        For Each [Char] In SelectedChar
            ' A field still showing Varies is skipped, so each character keeps its own value. Any
            ' other value overwrites the value of every selected character.
            If ToolsList.Text <> Varies Then [Char].Tool = ToolsList.Items(ToolsList.SelectedIndex)
            If TxtHeight.Text <> Varies Then [Char].SetHeight(TxtHeight.Text)
            ' The primary field is the Y coordinate and the secondary field is X. Each call keeps
            ' the other coordinate from the current origin, so the second call builds on the
            ' result of the first.
            If TxtOriginPrimary.Text <> Varies Then [Char].SetOrigin(New PointF([Char].GetOrigin.X, Convert.ToSingle(TxtOriginPrimary.Text)))
            If TxtOriginSecondary.Text <> Varies Then [Char].SetOrigin(New PointF(TxtOriginSecondary.Text, [Char].GetOrigin.Y))
            If TxtCurrentAngle.Text <> Varies Then
            End If
            ' The path is rebuilt after the property changes so that the drawing reflects them.
            [Char].UpdatePath()
        Next

        ' Apply stays disabled until MultiTextChanged sees another edit.
        BtnApply.Enabled = False
        Project.Refresh()

    End Sub
    Private Sub MultiTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        BtnApply.Enabled = True

    End Sub
    Private Sub CheckValue(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This handler is attached only to the text boxes in GeneralInfo, so the cast holds.
        Dim Ctrl As TextBox = sender
        ' Varies and Void pass the check, so leaving an untouched mixed or empty field raises no
        ' message.
        If Ctrl.Text <> Varies AndAlso Ctrl.Text <> Void AndAlso Not Input_Validate.IsNumber(Ctrl.Text) Then
            MsgBox(Language.Items(2), MsgBoxStyle.Exclamation)
            ' The rejected text is replaced by the value held when the field gained focus, and
            ' focus returns to the field for correction.
            Ctrl.Text = LatestText
            Ctrl.Focus()
        End If
    End Sub
    Private Sub OldValue(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Late-bound access to Text, because this handler is shared by text boxes and the tool
        ' combo box.
        LatestText = sender.Text
    End Sub
    Private Sub CheckToolValue(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Ctrl As ComboBox = sender
        ' Typed text is matched against each tool's ToString. A match selects that tool by its ID,
        ' and no match restores the previous text.
        Dim Found As Integer = -1
        If Ctrl.Text = Varies Then
            Exit Sub
        End If
        For Each Utensile As SolvaRo.Tool In ToolsList.Items
            If Utensile.ToString = ToolsList.Text Then
                Found = Utensile.ID
                ToolsList.SelectedIndex = Found
                Exit For
            End If
        Next
        If Found = -1 Then
            Ctrl.Text = LatestText
        End If
    End Sub
    Private Sub UpdateLabels()
        ' The origin labels take the project's current axis names, trimmed of surrounding spaces.
        LblOriginPrimary.Text = Project.PrimaryAxes.Trim
        LblOriginSecondary.Text = Project.SecondaryAxes.Trim
    End Sub
    Private Sub ReturnPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' A carriage return is the Enter key. A valid number applies all fields at once.
        If e.KeyChar = ControlChars.Cr Then
            ' Enter checks only the field it was pressed in. Invalid text is restored silently,
            ' without CheckValue's message.
            If Not Input_Validate.IsNumber(sender.text) Then
                sender.text = LatestText
            Else
                BtnApply_Click(sender, New System.EventArgs)
            End If
        End If
    End Sub
    Private Sub Properties_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Runs each time the window comes to the front, so the labels and the drawing stay
        ' current.
        UpdateLabels()
        Project.Refresh()

    End Sub
    Private Sub Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit.Click

        ' The tool editor runs modally while this window is hidden. ToolsList is refilled only by
        ' Populate, not on return from the dialog.
        Dim F As Object = New ToolsEdit(Project)
        Me.Hide()
        F.ShowDialog()
        Me.Show()

    End Sub
    Private Sub ToolsList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolsList.SelectedIndexChanged

        ' The swatch shows the chosen tool's display colour.
        Dim Temp As SolvaRo.Tool = ToolsList.Items(ToolsList.SelectedIndex)
        PictureToolColor.BackColor = Temp.VideoColor

    End Sub
    Private Sub PictureToolColor_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureToolColor.MouseEnter

        ' Each tooltip text is a fixed Language entry. Indexes 3 to 11 serve the controls in turn.
        ToolTip1.SetToolTip(PictureToolColor, Language.Items(3))

    End Sub
    Private Sub Edit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit.MouseEnter

        ToolTip1.SetToolTip(Edit, Language.Items(4))

    End Sub
    Private Sub TxtHeight_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHeight.MouseEnter

        ToolTip1.SetToolTip(TxtHeight, Language.Items(5))

    End Sub
    Private Sub TxtWidth_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWidth.MouseEnter

        ToolTip1.SetToolTip(TxtWidth, Language.Items(6))

    End Sub
    Private Sub TxtOriginPrimary_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOriginPrimary.MouseEnter

        ToolTip1.SetToolTip(TxtOriginPrimary, Language.Items(7))

    End Sub
    Private Sub TxtOriginSecondary_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOriginSecondary.MouseEnter

        ToolTip1.SetToolTip(TxtOriginSecondary, Language.Items(8))

    End Sub
    Private Sub TxtCurrentAngle_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCurrentAngle.MouseEnter

        ToolTip1.SetToolTip(TxtCurrentAngle, Language.Items(9))

    End Sub
    Private Sub TxtDrawTable_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDrawTable.MouseEnter

        ' The font tooltip also appends the field's current text.
        ToolTip1.SetToolTip(TxtDrawTable, Language.Items(10) & " " & TxtDrawTable.Text)

    End Sub
    Private Sub ToolsList_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolsList.MouseEnter

        ToolTip1.SetToolTip(ToolsList, Language.Items(11))

    End Sub

End Class
