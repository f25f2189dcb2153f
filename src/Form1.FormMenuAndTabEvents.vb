' Wires the main form's events to the character editor: load-time setup, close confirmation,
' keyboard routing, menu commands, and the edit handlers of the Character, Action and Frame Data
' tabs. Most field handlers compare the control's value with activeCharacter, write a change into
' the model, call saveEditData, then refresh the tab through updateCharFields, updateActionFields
' or updateFrameFields. Empty or invalid text is not stored; the control is refilled from the
' stored value instead. The shared selection fields activeAction, activeFrame, activeBoxID and
' activeProjectile index into activeCharacter.actionList and are reset when the selected action or
' frame changes. Key events pass through a press counter and focus tests, so arrow, Shift and Ctrl
' presses drive the canvases unless a text box needs them.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Control"
    ''' <summary>
    ''' Turns on user painting with double buffering before anything is drawn, then fills the
    ''' default action list and applies the XML settings. The three Graphics objects are taken from
    ''' their picture boxes once and kept in fields for the drawing code elsewhere in the class.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()
        initializeDefaultActionList()
        setXmlSettings()

        actionCanvas = tabAction_picX_Offset.CreateGraphics()
        frameCanvas = tabFrame_picProjectile.CreateGraphics()
        boxesCanvas = tabBoxes_spriteBox.CreateGraphics()
    End Sub

    Private Sub confirmCloseProgram(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Moving focus makes an edited text box raise Leave and commit its value before
        ' unsavedData is checked.
        menuStrip.Focus()
        Dim result As DialogResult

        If unsavedData Then
            ' The default button is Button2 (No), so pressing Enter at this prompt keeps the
            ' program open.
            result = MessageBox.Show("You have unsaved edits." & Environment.NewLine & "Are you sure you wish to close the program?", "Unsaved Data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

            If result = DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    'Each time a new tab is selected, updates what information is displayed
    Private Sub switchTab(sender As TabControl, e As EventArgs) Handles tabControl.SelectedIndexChanged
        updateCurrentTab()
    End Sub

    'Redirects control of keyboard input using custom functions and overides
    Private Sub redirectKeyInput(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim manualFocus As Boolean

        ' Counts each KeyDown since the last KeyUp; pressControlKey resets it and treats a Ctrl
        ' release as a command only when the count is 1, meaning no other key was pressed with it.
        keysPressed += 1

        If callGeneralShortcut(e) Then
            ' The shortcut is handled, so the key does not reach the focused control.
            e.SuppressKeyPress = True
            Exit Sub

        ElseIf loadedFile _
        And Not e.Modifiers = Keys.Alt Then
            ' Keys are redirected only once a file is loaded and Alt is not the only modifier, so
            ' Alt combinations are left to normal handling.
            manualFocus = False

            ' The Character tab matches no case and leaves its keys to the focused control.
            Select Case tabControl.SelectedIndex
                Case Tabs.Action  'Character Action tab
                    ' Arrow keys move the X offset only while neither text box on the Action tab
                    ' has focus, so typing in those boxes is unaffected.
                    manualFocus = Not tabAction_txtName.Focused _
                    And Not tabAction_txtFilepath.Focused

                    If manualFocus Then
                        changeX_Offset(e)
                        e.Handled = True
                    End If

                Case Tabs.Frame  'Frame Data tab
                    ' With the sound effect path box focused, only Shift is redirected and every
                    ' other key goes to the box. For example, Left there moves the caret, while
                    ' Shift still reaches pressKeyFrame.
                    manualFocus = Not tabFrame_txtSfxFilepath.Focused _
                    Or (tabFrame_txtSfxFilepath.Focused _
                    And e.KeyCode = Keys.ShiftKey)

                    If manualFocus Then
                        pressKeyFrame(e)
                        e.Handled = True
                    End If

                Case Tabs.CollisionBoxes  '(Boxes tab)
                        ' The Boxes tab has no text box exception; every key goes to pressBoxKey.
                        pressBoxKey(e)
                        e.Handled = True
            End Select
        End If

    End Sub

    'Redirects control over releasing keyboard input
    Private Sub releaseKey(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Dim manualFocus As Boolean

            ' Repeats the per-tab focus rules of redirectKeyInput, so a release is acted on only
            ' for keys that were redirected on the way down.
            manualFocus = (tabControl.SelectedIndex = Tabs.Action _
            And Not tabAction_txtName.Focused _
            And Not tabAction_txtFilepath.Focused) _
            Or (tabControl.SelectedIndex = Tabs.Frame _
            And (Not tabFrame_txtSfxFilepath.Focused _
            Or (tabFrame_txtSfxFilepath.Focused _
            And e.KeyCode = Keys.ShiftKey))) _
            Or tabControl.SelectedIndex = Tabs.CollisionBoxes

            If manualFocus _
            AndAlso (e.KeyCode = Keys.Up _
            Or e.KeyCode = Keys.Left _
            Or e.KeyCode = Keys.Down _
            Or e.KeyCode = Keys.Right) Then
                ' Runs on release rather than on press, so holding an arrow through many repeated
                ' KeyDown moves ends in a single saveEditData call.
                saveEditData()
        End If

    End Sub

    'Listens for control key to trigger certain event
    'Tabs that need these functions override them within their events
    Private Sub pressControlKey(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        ' Ctrl released on its own, with no other key pressed since the last release, cycles
        ' projectiles on the Frame tab or toggles the box type on the Boxes tab.
        If loadedFile _
        And e.KeyCode = Keys.ControlKey _
        And keysPressed = 1 Then

            If tabControl.SelectedIndex = Tabs.Frame Then
                ctrlCycleProjectiles()

            ElseIf tabControl.SelectedIndex = Tabs.CollisionBoxes Then
                ctrlToggleBoxType()
            End If
        End If

        ' Reset on every KeyUp, whether or not a file is loaded, so the next KeyDown counts from 1
        ' again.
        keysPressed = 0
    End Sub
#End Region

#Region "MenuBar"
    Private Sub newCharacterFromMenu(sender As Object, e As EventArgs) Handles menuFileOptionNewCharacter.Click
        newCharacter()
    End Sub

    Private Sub loadCharacterFromMenu(sender As Object, e As EventArgs) Handles menuFileOptionLoad.Click
        loadCharacter()
    End Sub

    Private Sub closeProgramFromMenu(sender As Object, e As EventArgs) Handles menuFileOptionExit.Click
        ' Application.Exit raises FormClosing, so confirmCloseProgram still asks about unsaved
        ' edits.
        Application.Exit()
    End Sub

    Private Sub focusOnMenuStrip(sender As ToolStripMenuItem, e As EventArgs) Handles menuFile.Click, menuEdit.Click, menuAction.Click, menuHelp.Click
        ' Taking focus commits any pending text box edit through its Leave handler.
        menuStrip.Focus()
    End Sub

    Private Sub saveFileFromMenu(sender As ToolStripMenuItem, e As EventArgs) Handles menuFileOptionSaveCharacter.Click
        ' Writes to charFilepath, the current character path, unlike saveFileAs.
        saveAllCharacterData(charFilepath)
    End Sub

    Private Sub saveFileAsFromMenu(sender As ToolStripMenuItem, e As EventArgs) Handles menuFileOptionSaveCharacterAs.Click
        saveFileAs()
    End Sub

    Private Sub undoFromMenu(sender As ToolStripMenuItem, e As EventArgs) Handles menuEditOptionUndo.Click
        undoLastEdit()
    End Sub

    Private Sub redoFromMenu(sender As ToolStripMenuItem, e As EventArgs) Handles menuEditOptionRedo.Click
        redoLatestEdit()
    End Sub

    Private Sub editInputsFromMenu(sender As ToolStripMenuItem, e As EventArgs) Handles menuActionOptionEditInputs.Click
        editInputs()
    End Sub

    Private Sub previewAnimationFromMenu(sender As ToolStripMenuItem, e As EventArgs) Handles menuActionOptionPreviewAnimation.Click
        previewAnimation()
    End Sub

#End Region

#Region "Character Tab"
    '
    'LEFT FEILDS
    '

    'Changes the name of the current character
    'Errors if you attempt to change character name to nothing
    Private Sub changeCharacterName(sender As TextBox, e As EventArgs) Handles tabChar_txtName.Leave
        ' Comparing a String with Nothing in VB treats Nothing as the empty string, so a blank
        ' name fails this test and the else branch restores the stored name.
        If sender.Text <> Nothing Then
            If sender.Text <> activeCharacter.name Then

                activeCharacter.name = sender.Text
                saveEditData()
            End If
        Else
            tabChar_txtName.Text = activeCharacter.name
        End If

        ' Runs in both branches so the form shows the name now held in activeCharacter.
        updateCharFields()
    End Sub

    'Changes the mugshot of the current character
    'Errors if you try to give the character an invalid file
    Private Sub changeMugshot(sender As TextBox, e As EventArgs) Handles tabChar_txtMugshot.Leave
        If sender.Text <> activeCharacter.mugFile Then
            ' Only a path that checkMugshot accepts is stored; any other text is replaced by the
            ' current mugFile, so the box never keeps an unstored invalid path.
            If checkMugshot(sender.Text, False) Then

                activeCharacter.mugFile = sender.Text
                saveEditData()

                updateCharFields()

            Else
                sender.Text = activeCharacter.mugFile

            End If
        End If
    End Sub

    'Changes the stamina stat of the current character
    Private Sub changeStamina(sender As NumericUpDown, e As EventArgs) Handles tabChar_numStamina.ValueChanged
        ' ValueChanged also fires when code fills the control. The loadedFile guard and the
        ' comparison with the stored stamina keep such refreshes from writing back or calling
        ' updateNumericUpDown.
        If loadedFile _
        AndAlso sender.Value <> activeCharacter.stamina Then

            activeCharacter.stamina = sender.Value
            updateNumericUpDown(sender)
        End If
    End Sub

    'Changes the speed stat of the current character
    Private Sub changeSpeed(sender As NumericUpDown, e As EventArgs) Handles tabChar_numSpeed.ValueChanged
        ' Same guard as changeStamina, applied to the speed stat.
        If loadedFile _
        AndAlso sender.Value <> activeCharacter.speed Then

            activeCharacter.speed = sender.Value
            updateNumericUpDown(sender)
        End If
    End Sub

    Private Sub changeStunThreshold(sender As NumericUpDown, e As EventArgs) Handles tabChar_numStunThreshold.ValueChanged
        ' Same guard as changeStamina, applied to the stun threshold.
        If loadedFile _
        AndAlso sender.Value <> activeCharacter.stunThreshold Then

            activeCharacter.stunThreshold = sender.Value
            updateNumericUpDown(sender)
        End If

    End Sub

    '
    'RIGHT FIELDS
    '

    'Switches between three different default action modes
    Private Sub changeDefaultAction(sender As ComboBox, e As EventArgs) Handles _
    tabChar_cmbTripped.DropDownClosed, tabChar_cmbBlockHigh.DropDownClosed, tabChar_cmbBlockLow.DropDownClosed, _
    tabChar_cmbBlockStanding.DropDownClosed, tabChar_cmbChipKO.DropDownClosed, tabChar_cmbCrouchDown.DropDownClosed, _
    tabChar_cmbCrouchingIdle.DropDownClosed, tabChar_cmbCrouchingRecoil.DropDownClosed, tabChar_cmbDizzy.DropDownClosed, _
    tabChar_cmbFalling.DropDownClosed, tabChar_cmbIntro.DropDownClosed, tabChar_cmbJumpBack.DropDownClosed, _
    tabChar_cmbJumpForward.DropDownClosed, tabChar_cmbJumpUp.DropDownClosed, tabChar_cmbJumpingRecoil.DropDownClosed, _
    tabChar_cmbKnockdown.DropDownClosed, tabChar_cmbLaunched.DropDownClosed, tabChar_cmbRecover.DropDownClosed, _
    tabChar_cmbStanding.DropDownClosed, tabChar_cmbStandingRecoil.DropDownClosed, tabChar_cmbVictory.DropDownClosed, _
    tabChar_cmbWalking.DropDownClosed
        'Updates participating default action
        For Each i In tabChar_grpDefaultActions.Controls
            ' Every ComboBox in the group is checked, not just the sender; each one's Tag is its
            ' key in defaultActions and its SelectedIndex is the action index stored under that
            ' key.
            If TypeOf (i) Is ComboBox Then
                If Not i.SelectedIndex = activeCharacter.defaultActions(i.Tag) Then

                    activeCharacter.defaultActions(i.Tag) = i.SelectedIndex
                    ' saveEditData runs once for each combo box whose value differs from the
                    ' stored one.
                    saveEditData()
                End If
            End If
        Next

        'Resets default action mode to revert make any accidental changes
        updateCharFields()
    End Sub

#End Region

#Region "Action Tab"
    '
    'LEFT FIELDS
    '

    'Changes the name of the selected action
    Private Sub changeActionName(sender As TextBox, e As EventArgs) Handles tabAction_txtName.Leave
        ' An empty name is not accepted; the box is refilled from the stored action name.
        If sender.Text = "" Then
            sender.Text = activeCharacter.actionList(activeAction).name

        ElseIf sender.Text <> activeCharacter.actionList(activeAction).name Then
            activeCharacter.actionList(activeAction).name = sender.Text
            saveEditData()
            updateCharFields()
        End If
    End Sub

    Private Sub selectActionFromList(sender As ListBox, e As EventArgs) Handles tabAction_listActions.Click
        ' The frame, box and projectile selection are reset before loadNewSprite and
        ' updateActionFields read them.
        activeFrame = 0
        activeBoxID = 0
        activeProjectile = 0
        activeAction = sender.SelectedIndex
        loadNewSprite()
        updateActionFields()
    End Sub

    Private Sub addNewAction(sender As Button, e As EventArgs) Handles tabAction_btnAddNewAction.Click
        Dim newAction As Action = New Action
        Dim newFrame As Frame = New Frame
        Dim dialog As AddNewAction = New AddNewAction

        ' ShowDialog blocks until the dialog closes; confirmedCreation separates a confirmed
        ' creation from a cancel, after which nothing changes.
        dialog.ShowDialog()

        If dialog.confirmedCreation Then
            newAction.name = dialog.txtName.Text
            newAction.filepath = dialog.txtFilepath.Text
            newAction.width = dialog.numWidth.Value
            newAction.height = dialog.numHeight.Value
            newAction.condition = 0
            newAction.priority = 1
            newAction.meterGain = 0
            newAction.meterNeeded = 0
            newAction.proximity = 0
            newAction.counterStartFrame = 0

            ' Each new action starts with one frame lasting 1, with no movement, not cancelable
            ' and no sound file.
            newFrame.duration = 1
            newFrame.move_x = 0
            newFrame.move_y = 0
            newFrame.cancelable = 0
            newFrame.sfxFilepath = ""
            newAction.frames.Add(newFrame)

            activeCharacter.actionList.Add(newAction)
            ' The new action is appended, so it is selected by the last index: with 5 existing
            ' actions it becomes index 5.
            activeAction = activeCharacter.actionList.Count - 1

            saveEditData()
            loadNewSprite()
            updateActionFields()
        End If
    End Sub

    Private Sub removeAction(sender As Button, e As EventArgs) Handles tabAction_btnRemoveAction.Click
        Dim result As DialogResult = MessageBox.Show("Delete the selected action?", "Delete Action", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            ' Default actions are remapped before RemoveAt, while the deleted action is still in
            ' actionList and its index can be found.
            fixDeletedDefaultActions(activeCharacter.actionList(activeAction))
            activeCharacter.actionList.RemoveAt(activeAction)

            ' Selects the previous action: deleting index 3 selects index 2, while deleting index
            ' 0 keeps 0 so the following action moves into that slot.
            If activeAction > 0 Then
                activeAction -= 1
            End If

            loadNewSprite()
            activeFrame = 0
            activeBoxID = 0
            activeProjectile = 0
            saveEditData()
            updateActionFields()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds defaultActions so its stored indices match actionList after a deletion. Keys and
    ''' values are copied into parallel lists in the dictionary's enumeration order, adjusted, then
    ''' written back under the same keys after Clear. Example: deleting index 2, a default at 5
    ''' becomes 4, one at 1 stays 1, and one at 2 becomes 0.
    ''' </summary>
    Private Sub fixDeletedDefaultActions(deletedAction As Action)
        Dim defaultActionIDs As List(Of Integer) = New List(Of Integer)
        Dim defaultActionNames As List(Of String) = New List(Of String)
        Dim actionIndex As Integer

        For Each actionID In activeCharacter.defaultActions.Values
            defaultActionIDs.Add(actionID)
        Next

        For Each actionName In activeCharacter.defaultActions.Keys
            defaultActionNames.Add(actionName)
        Next

        For i = 0 To activeCharacter.defaultActions.Count - 1
            actionIndex = activeCharacter.defaultActions.Values(i)

            ' The match is by name, so a default pointing at any action that shares the deleted
            ' action's name is also reset to 0.
            If activeCharacter.actionList(actionIndex).name = deletedAction.name Then
                defaultActionIDs(i) = 0
            ElseIf actionIndex > activeCharacter.actionList.IndexOf(deletedAction) Then
                ' RemoveAt moves every later action down by one.
                defaultActionIDs(i) = actionIndex - 1
            End If
        Next

        activeCharacter.defaultActions.Clear()

        For i = 0 To defaultActionIDs.Count - 1
            activeCharacter.defaultActions.Add(defaultActionNames(i), defaultActionIDs(i))
        Next
    End Sub

    Private Sub inputActionSpritesheet(sender As TextBox, e As EventArgs) Handles tabAction_txtFilepath.Leave
        If sender.Text = "" Then
            sender.Text = activeCharacter.actionList(activeAction).filepath

        ElseIf checkSpriteFilepath(sender.Text) = True Then
            activeCharacter.actionList(activeAction).filepath = sender.Text
            saveEditData()

            ' The previous sprite is disposed before the new sheet is loaded from the characters
            ' folder, a path relative to the working directory.
            sprite.Dispose()
            sprite = Image.FromFile("characters/" & sender.Text)

            updateActionFields()

        Else
            sender.Text = activeCharacter.actionList(activeAction).filepath

        End If
    End Sub

    ''' <summary>
    ''' Handles both DropDownClosed and Leave so a selection changed with the keyboard, without
    ''' opening the list, is also recorded.
    ''' </summary>
    Private Sub inputActionCondition(sender As ComboBox, e As EventArgs) Handles tabAction_cmbCondition.DropDownClosed, tabAction_cmbCondition.Leave
        If loadedFile _
        And sender.SelectedIndex <> activeCharacter.actionList(activeAction).condition Then

            activeCharacter.actionList(activeAction).condition = tabAction_cmbCondition.SelectedIndex
            saveEditData()
            updateActionFields()
        End If
    End Sub

    Private Sub inputActionMultiHit(sender As CheckBox, e As EventArgs) Handles tabAction_chkMultihit.Click
        ' CInt(True) is -1 in VB, so multiHit holds -1 when checked and 0 when unchecked.
        If CInt(sender.Checked) <> activeCharacter.actionList(activeAction).multiHit Then

            activeCharacter.actionList(activeAction).multiHit = CInt(sender.Checked)
            saveEditData()
        End If
    End Sub

    Private Sub inputActionDimensions(sender As NumericUpDown, e As EventArgs) Handles tabAction_numWidth.Leave, tabAction_numHeight.Leave
        If loadedFile Then

            ' A cleared box gets both Text and Value reset from the stored width, so the
            ' comparison below sees the stored size rather than a blank.
            If tabAction_numWidth.Text = "" Then
                tabAction_numWidth.Text = activeCharacter.actionList(activeAction).width
                tabAction_numWidth.Value = activeCharacter.actionList(activeAction).width
            End If

            If tabAction_numHeight.Text = "" Then
                tabAction_numHeight.Text = activeCharacter.actionList(activeAction).height
                tabAction_numHeight.Value = activeCharacter.actionList(activeAction).height
            End If

            If tabAction_numWidth.Value <> activeCharacter.actionList(activeAction).width _
            Or tabAction_numHeight.Value <> activeCharacter.actionList(activeAction).height Then

                ' Projectiles and the boxes of every frame are fitted to the new size before
                ' width, height and canvasOffset change, so fixOffboundBoxes receives the offset
                ' of the old height.
                moveOffboundProjectiles(tabAction_numHeight.Value)
                For i = 0 To activeCharacter.actionList(activeAction).frames.Count - 1
                    fixOffboundBoxes(i, tabAction_numWidth.Value, tabAction_numHeight.Value, canvasOffset)
                Next
                activeCharacter.actionList(activeAction).width = tabAction_numWidth.Value
                activeCharacter.actionList(activeAction).height = tabAction_numHeight.Value
                ' The offset is recomputed after the new height is stored. For example, an action
                ' height of 100 gives 126.
                canvasOffset = CANVAS_HEIGHT - activeCharacter.actionList(activeAction).height
                saveEditData()
                updateActionFields()

            End If
        End If
    End Sub

    Private Sub inputX_Offset(sender As NumericUpDown, e As EventArgs) Handles tabAction_numX_Offset.ValueChanged
        If loadedFile _
        And sender.Minimum <= sender.Value <= sender.Maximum Then
            activeCharacter.actionList(activeAction).x_offset = sender.Value
            updateActionFields()
        End If
    End Sub

    '
    'RIGHT FIELDS
    '

    Private Sub buttonEditInputs(sender As Button, e As EventArgs) Handles tabAction_btnEditInputs.Click
        editInputs()
    End Sub

    Private Sub buttonPreviewAnimation(sender As Button, e As EventArgs) Handles tabAction_btnPreviewAnimation.Click
        previewAnimation()
    End Sub

    Private Sub repaintActionCanvas(sender As PictureBox, e As PaintEventArgs) Handles tabAction_picX_Offset.Paint
        If Not loadedFile Then Exit Sub
        ' The sprite and the X offset marker are drawn into an off-screen bitmap of canvas size
        ' and copied to the screen in one DrawImage, so the picture box never shows a half-drawn
        ' image.
        Dim bitmap As Bitmap = New Bitmap(CANVAS_WIDTH, CANVAS_HEIGHT)
        Dim buffer As Graphics = Graphics.FromImage(bitmap)

        updateSprite(buffer, 0)
        drawX_Offset(buffer)
        buffer.Dispose()
        buffer = Nothing

        e.Graphics.DrawImage(bitmap, 0, 0)
        bitmap.Dispose()

    End Sub

#End Region

#Region "Frame Data Tab"
    Private Sub cycleFrame(sender As NumericUpDown, e As EventArgs) Handles tabFrame_numCycleFrame.ValueChanged
        ' Wrapping applies only when Maximum exceeds 1. The end values act as wrap points:
        ' reaching Maximum jumps to 1 and reaching Minimum jumps to Maximum - 1. With Minimum 0
        ' and Maximum 4, stepping up from 3 shows 1 and stepping down from 1 shows 3. Setting
        ' Value raises ValueChanged again, which then takes the plain path.
        If sender.Maximum > 1 Then
            ' Box and projectile selection return to the first entry of the newly shown frame.
            activeBoxID = 0
            activeProjectile = 0
            If sender.Value = sender.Maximum Then
                sender.Value = 1
            ElseIf sender.Value = sender.Minimum Then
                sender.Value = sender.Maximum - 1
            End If
            ' The control counts from 1 while activeFrame is zero-based, so a shown value of 3
            ' selects frame index 2.
            activeFrame = sender.Value - 1
            updateFrameFields()
        End If
    End Sub

#End Region

End Class
