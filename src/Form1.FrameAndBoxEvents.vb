Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Frame Edits"
    ''' <summary>
    ''' These subs are limited to the "Frame Data Editing" tab
    ''' </summary>

    'Add a frame to the active action
    Private Sub addFrame(sender As Object, e As EventArgs) Handles tabFrame_btnAddFrame.Click
        Dim newFrame As New Frame
        ' A new frame lasts 1, has no movement or sound, and uses the first cancelable entry.
        newFrame.duration = 1
        newFrame.cancelable = 0
        newFrame.move_x = 0
        newFrame.move_y = 0
        newFrame.sfxFilepath = ""

        ' The new frame is always appended at the end, whatever frame is active.
        activeCharacter.actionList(activeAction).frames.Add(newFrame)

        'Jump to the last frame, then update the UI
        activeFrame = activeCharacter.actionList(activeAction).frames.Count - 1
        ' The edit is recorded before the fields are refreshed. The refreshed controls then hold
        ' the stored values, so their change handlers find nothing new to save.
        saveEditData()
        updateFrameFields()
    End Sub

    'Remove the last frame of the active action
    Private Sub removeLastFrame(sender As Object, e As EventArgs) Handles tabFrame_btnRemoveLastFrame.Click
        Dim userInput = MessageBox.Show("Delete the last frame?", "Delete Frame", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If userInput = DialogResult.Yes Then
            ' The selection steps back before the removal when it points at the last frame, so it
            ' does not index past the shortened list.
            If activeFrame = activeCharacter.actionList(activeAction).frames.Count - 1 Then
                activeFrame -= 1
                activeProjectile = 0
            End If

            activeCharacter.actionList(activeAction).frames.RemoveAt(activeCharacter.actionList(activeAction).frames.Count - 1)
            saveEditData()
            updateFrameFields()
        End If
    End Sub

    'When a number is input into the duration number box, save the duration value of the active frame
    Private Sub inputFrameDuration(sender As NumericUpDown, e As EventArgs) Handles tabFrame_numDuration.ValueChanged
        ' Value changes that arrive before a character is loaded are ignored, because the indices
        ' below assume a loaded character.
        If (loadedFile = True) Then
            Dim thisFrame = activeCharacter.actionList(activeAction).frames(activeFrame)
            'Look for changes in the input value against the value saved in activeCharacter
            If (sender.Value <> thisFrame.duration) Then
                thisFrame.duration = sender.Value
                saveEditData()
            End If
        End If
    End Sub

    'When the cancelable properties (or absence thereof) are clicked in the dropdown, change the cancelable property of the active frame
    Private Sub inputFrameCancelable(sender As ComboBox, e As EventArgs) Handles tabFrame_cmbCancelable.SelectedIndexChanged
        If (loadedFile = True) Then
            Dim thisFrame = activeCharacter.actionList(activeAction).frames(activeFrame)
            ' The cancelable value is the dropdown index, so the order of the dropdown items
            ' defines the stored values.
            If (sender.SelectedIndex <> thisFrame.cancelable) Then
                thisFrame.cancelable = sender.SelectedIndex
                saveEditData()
            End If
        End If
    End Sub

    'When a number is input into the move x number box, save the horizontal movement of the active frame
    Private Sub inputFrameMoveX(sender As NumericUpDown, e As EventArgs) Handles tabFrame_numMoveX.ValueChanged
        If (loadedFile = True) Then
            Dim thisFrame = activeCharacter.actionList(activeAction).frames(activeFrame)
            If (sender.Value <> thisFrame.move_x) Then
                thisFrame.move_x = sender.Value
                saveEditData()
            End If
        End If
    End Sub

    'When a number is input into the move Y number box, save the vertical movement of the active frame
    Private Sub inputFrameMoveY(sender As NumericUpDown, e As EventArgs) Handles tabFrame_numMoveY.ValueChanged
        If (loadedFile = True) Then
            Dim thisFrame = activeCharacter.actionList(activeAction).frames(activeFrame)
            If (sender.Value <> thisFrame.move_y) Then
                thisFrame.move_y = sender.Value
                saveEditData()
            End If
        End If
    End Sub

    'When a filepath is entered and the focus left the box, save the new sfx filepath to the active character (if the fp is valid)
    Private Sub changeSfxFilepath(sender As TextBox, e As EventArgs) Handles tabFrame_txtSfxFilepath.Leave
        'If the sfx textbox is empty, clear the sfx filepath
        If (sender.Text = "") Then
            ' An empty box only counts as an edit when a path was stored before.
            Dim validInput As Boolean = (activeCharacter.actionList(activeAction).frames(activeFrame).sfxFilepath <> "")
            If (validInput = True) Then
                activeCharacter.actionList(activeAction).frames(activeFrame).sfxFilepath = ""
                saveEditData()
            End If
        Else
            'Else, test to see if the filepath's file exists and can be loaded as an sfx file
            Dim validInput As Boolean = checkSfxFile(sender.Text)
            'If the file is loadable, change the old filepath to the new filepath (Otherwise, revert back to the original filepath)
            If (validInput = True) Then
                activeCharacter.actionList(activeAction).frames(activeFrame).sfxFilepath = sender.Text
                saveEditData()
            Else
                ' An unloadable path is not saved; the text goes back to the stored path.
                sender.Text = activeCharacter.actionList(activeAction).frames(activeFrame).sfxFilepath
            End If
        End If
    End Sub

    'When the 'cycle projectiles' value is increased (or decreased), the active projectile value is adjusted to alter which projectile is being displayed
    Private Sub cycleProjectiles(sender As Object, e As EventArgs) Handles tabFrame_numCycleProjectiles.ValueChanged
        ' With Minimum at zero, Value - 1 could be -1, so the index is only taken while Minimum is
        ' above zero.
        If (loadedFile = True And tabFrame_numCycleProjectiles.Minimum > 0) Then
            ' The control counts from 1, while projectile indices count from 0.
            activeProjectile = tabFrame_numCycleProjectiles.Value - 1
            updateFrameFields()
        End If
    End Sub

    'When a number is input into the x-offset number box, update the active projectile's x position (if the projectile exists)
    Private Sub inputProjectileX_Offset(sender As NumericUpDown, e As EventArgs) Handles tabFrame_numProjectX.ValueChanged
        If (loadedFile = True) Then
            'Check whether or not a projectile exists in the current frame (Do nothing if there are no available projectiles)
            If (activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count < 1) Then
                Exit Sub
            End If

            Dim thisProjectile = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile)
            If (sender.Value <> thisProjectile.x_offset) Then
                thisProjectile.x_offset = sender.Value
                saveEditData()
                updateFrameFields()
            End If
        End If
    End Sub

    'When a number is input into the y-offset number box, update the active projectile's y position (if the projectile exists)
    Private Sub inputProjectileY_Offset(sender As NumericUpDown, e As EventArgs) Handles tabFrame_numProjectY.ValueChanged
        If (loadedFile = True) Then
            'Check whether or not a projectile exists in the current frame (Do nothing if there are no available projectiles)
            If (activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count < 1) Then
                Exit Sub
            End If

            Dim thisProjectile = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile)
            If (sender.Value <> thisProjectile.y_offset) Then
                thisProjectile.y_offset = sender.Value
                saveEditData()
                updateFrameFields()
            End If
        End If
    End Sub

    'When a number is input into the x-speed number box, update the active projectile's x-speed (if the projectile exists)
    Private Sub inputProjectileX_Speed(sender As NumericUpDown, e As EventArgs) Handles tabFrame_numProjectSpeedX.ValueChanged
        If (loadedFile = True) Then
            'Check whether or not a projectile exists in the current frame (Do nothing if there are no available projectiles)
            If (activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count < 1) Then
                Exit Sub
            End If

            Dim thisProjectile = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile)
            If (sender.Value <> thisProjectile.x_speed) Then
                thisProjectile.x_speed = sender.Value
                saveEditData()
            End If
        End If
    End Sub

    'When a number is input into the y-speed number box, update the active projectile's y-speed (if the projectile exists)
    Private Sub inputProjectileY_Speed(sender As NumericUpDown, e As EventArgs) Handles tabFrame_numProjectSpeedY.ValueChanged
        If (loadedFile = True) Then
            'Check whether or not a projectile exists in the current frame (Do nothing if there are no available projectiles)
            If (activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count < 1) Then
                Exit Sub
            End If

            Dim thisProjectile = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile)
            If (sender.Value <> thisProjectile.y_speed) Then
                thisProjectile.y_speed = sender.Value
                saveEditData()
            End If
        End If
    End Sub

    'When clicking on the projectile portion of the sprite, record the click location and prepare the mouse-drag functions to track the mouse as it drags the portion of the sprite
    Private Sub clickProjectile(sender As Object, e As MouseEventArgs) Handles tabFrame_picProjectile.MouseDown
        ' Dragging is armed only when the frame has a projectile, so the MouseMove handler can
        ' index projectiles safely while mouseHeld is True.
        If (activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count > 0) Then
            'Record the position at which the user first clicks on the canvas
            lastMousePoint = e.Location
            mouseHeld = True

            'Unfocus the projectile canvas after clicking, then focus on the fake panel (possibly redundant)
            tabFrame_pnlProjectDimensions.Focus()
        End If
    End Sub

    'When dragging on the projectile portion of the sprite, offset its x and y position using the movement of the user's mouse
    Private Sub dragProjectile(sender As Object, e As MouseEventArgs) Handles tabFrame_picProjectile.MouseMove
        If (mouseHeld = True) Then
            ' The projectile dragged is the one at activeProjectile, the same one the fields show.
            Dim activeProj = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile)
            Dim projRect As New Rectangle(activeProj.x_offset, activeProj.y_offset, activeProj.width, activeProj.height)
            ' Box and projectile coordinates are measured from the ground, so the canvas bounds
            ' are shifted up by canvasOffset. With canvasOffset 40 the allowed y range runs from
            ' -40 to 186.
            Dim canvasRect As New Rectangle(0, -1 * canvasOffset, CANVAS_WIDTH, CANVAS_HEIGHT)

            ' dragObject also advances lastMousePoint, so each MouseMove applies only the newest
            ' movement.
            Dim newRectLocation = dragObject(e, projRect, canvasRect)

            'Edit projectile values to be the new rectangle dimensions
            activeProj.x_offset = newRectLocation.X
            activeProj.y_offset = newRectLocation.Y

            updateFrameFields()
        End If
    End Sub

    'On releasing the mouse cursor while clicked on the canvas, save the current edit to the list of edits
    Private Sub releaseMouseOnProjectile(sender As Object, e As MouseEventArgs) Handles tabFrame_picProjectile.MouseUp
        If (mouseHeld = True) Then
            mouseHeld = False
            saveEditData()
        End If
    End Sub

    'Add a copy of the projectile onto the canvas
    Private Sub addProjectile(sender As Object, e As EventArgs) Handles tabFrame_btnAddProjectile.Click
        Dim newFilepath = InputBox("Enter the filepath for the projectile's XML file:", "Add Projectile")
        If (newFilepath = Nothing) Then
            'Control flow for when the cancel button is clicked during input or the text box is empty (Do nothing)
        Else
            Dim newFileSuccess = checkProjectileXML(newFilepath)
            ' The projectile is only loaded after its file passes the check.
            If (newFileSuccess = True) Then
                Dim newProjectile = loadProjectileXML(newFilepath)

                newProjectile.x_offset = 0
                ' A new projectile starts at the top-left corner of the drag bounds: x 0 and y at
                ' -canvasOffset.
                newProjectile.y_offset = -1 * canvasOffset
                newProjectile.x_speed = 0
                newProjectile.y_speed = 0

                activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Add(newProjectile)

                ' Select the projectile just added so the fields show it.
                activeProjectile = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count - 1
                saveEditData()
                updateFrameFields()
            End If
        End If
    End Sub

    'Remove the active projectile from the canvas
    Private Sub removeProjectile(sender As Object, e As EventArgs) Handles tabFrame_btnRemoveProjectile.Click
        activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.RemoveAt(activeProjectile)
        ' Stepping back keeps the index inside the shortened list when the last projectile was
        ' removed. Removing projectile 0 while others remain keeps index 0.
        If (activeProjectile > 0) Then
            activeProjectile -= 1
        End If

        saveEditData()
        updateFrameFields()
    End Sub

    'Subroutine checks for active character and active animation frame, then writes in the associated image to the canvas //
    'Also writes in the image for the active projectile to the canvas (if projectile or filepath exists)
    Private Sub repaintFrameCanvas(sender As PictureBox, e As PaintEventArgs) Handles tabFrame_picProjectile.Paint
        If Not loadedFile Then Exit Sub
        ' Sprite and overlays are composed on an off-screen bitmap, which is then drawn to the
        ' control in one call.
        Dim canvas As New Bitmap(CANVAS_WIDTH, CANVAS_HEIGHT)
        Dim graphics As Graphics = Graphics.FromImage(canvas)

        updateSprite(graphics, activeFrame)
        updateProjectileSprites(graphics)

        'Write in all the graphics work into the canvas in memory before releasing all the memory to the canvas
        graphics.Dispose()
        graphics = Nothing

        e.Graphics.DrawImage(canvas, 0, 0)
        canvas.Dispose()
    End Sub

#End Region

#Region "Boxes Edits"
    ''' <summary>
    ''' These subs are limited to the "Collision Boxes" tab
    ''' </summary>

    'When the 'cycle hitboxes' value is increased (or decreased), the active hitbox value is adjusted to alter which hitbox is displayed
    Private Sub cycleBoxes(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numCycleBoxes.ValueChanged
        ' Maximum and Minimum act as wrap points one step past the real range. Values 1 to Maximum
        ' - 1 are box numbers, so with 3 boxes (Maximum 4, Minimum 0) stepping up to 4 shows box 1
        ' and stepping down to 0 shows box 3. Only a focused control, or one whose arrows are being
        ' clicked (which Mono does not focus), reacts, so values set from code do not move the
        ' selection.
        Dim clicked = Control.MouseButtons = MouseButtons.Left And sender.ClientRectangle.Contains(sender.PointToClient(Control.MousePosition))
        If (loadedFile = True And sender.Maximum > 0 And (sender.Focused = True Or clicked)) Then
            If (sender.Value = sender.Maximum) Then
                sender.Value = 1
            ElseIf (sender.Value = sender.Minimum) Then
                sender.Value = sender.Maximum - 1
            End If
            ' The control is 1-based and activeBoxID is 0-based.
            activeBoxID = sender.Value - 1
            updateBoxFields()
        End If
    End Sub

    'Check the active box type when the radio buttons are changed
    Private Sub changeBoxType(sender As ArrowlessRadioButton, e As EventArgs) Handles tabBoxes_radHitbox.Click, tabBoxes_radHurtbox.Click
        ' The box type is chosen by the radio button's caption, so renaming "Hurtboxes" changes
        ' which type is selected.
        If (sender.Text = "Hurtboxes") Then
            activeBoxType = BoxType.Hurtbox
        Else
            activeBoxType = BoxType.Hitbox
        End If

        ' The index belonged to the previous box list, so it restarts at the first box of the
        ' newly chosen type.
        activeBoxID = 0
        If (loadedFile = True) Then
            enableMoveMode()
            updateBoxFields()
        End If
    End Sub

    'When a number is input into the x-offset number box, save the x-offset value to the active box if the box exists
    Private Sub inputBoxX_Offset(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numX.ValueChanged
        If (loadedFile = True) Then
            'If the active type is hurtboxes and at least one hurtbox exists in the active frame, then test for changes to all the changed collision box properties
            If (activeBoxType = BoxType.Hurtbox And activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID)
                If (sender.Value <> thisBox.x_offset) Then
                    thisBox.x_offset = sender.Value
                    saveEditData()
                    updateBoxFields()
                End If
            ElseIf (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.x_offset) Then
                    thisBox.x_offset = sender.Value

                    saveEditData()
                    updateBoxFields()
                End If
            End If
        End If
    End Sub

    'When a number is input into the y-offset number box, save the y-offset value to the active box if the box exists
    Private Sub inputBoxY_Offset(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numY.ValueChanged
        If (loadedFile = True) Then
            'If the active type is hurtboxes and at least one hurtbox exists in the active frame, then test for changes to all the changed collision box properties
            If (activeBoxType = BoxType.Hurtbox And activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID)
                If (sender.Value <> thisBox.y_offset) Then
                    thisBox.y_offset = sender.Value
                    saveEditData()
                    updateBoxFields()
                End If
            ElseIf (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.y_offset) Then
                    thisBox.y_offset = sender.Value

                    saveEditData()
                    updateBoxFields()
                End If
            End If
        End If
    End Sub

    'When a number is input into the width number box, save the width value to the active box if the box exists
    Private Sub inputBoxWidth(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numWidth.ValueChanged
        If (loadedFile = True) Then
            'If the active type is hurtboxes and at least one hurtbox exists in the active frame, then test for changes to all the changed collision box properties
            If (activeBoxType = BoxType.Hurtbox And activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID)
                If (sender.Value <> thisBox.width) Then
                    thisBox.width = sender.Value
                    saveEditData()
                    updateBoxFields()
                End If
            ElseIf (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.width) Then
                    thisBox.width = sender.Value

                    saveEditData()
                    updateBoxFields()
                End If
            End If
        End If
    End Sub

    'When a number is input into the height number box, save the height value to the active box if the box exists
    Private Sub inputBoxHeight(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numHeight.ValueChanged
        If (loadedFile = True) Then
            'If the active type is hurtboxes and at least one hurtbox exists in the active frame, then test for changes to all the changed collision box properties
            If (activeBoxType = BoxType.Hurtbox And activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID)
                If (sender.Value <> thisBox.height) Then
                    thisBox.height = sender.Value
                    saveEditData()
                    updateBoxFields()
                End If
            ElseIf (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.height) Then
                    thisBox.height = sender.Value

                    saveEditData()
                    updateBoxFields()
                End If
            End If
        End If
    End Sub

    'When a number is input into the damage number box, save the damage value to the active box if the hitbox exists
    Private Sub inputHitDamage(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numDamage.ValueChanged
        If (loadedFile = True) Then
            If (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.damage) Then
                    thisBox.damage = sender.Value
                    saveEditData()
                End If
            End If
        End If
    End Sub

    'When a number is input into the hitstun number box, save the hitstun value to the active box if the hitbox exists
    Private Sub inputHitHitstun(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numHitstun.ValueChanged
        If (loadedFile = True) Then
            If (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.hitstun) Then
                    thisBox.hitstun = sender.Value
                    saveEditData()
                End If
            End If
        End If
    End Sub

    'When a number is input into the blockstun number box, save the blockstun value to the active box if the hitbox exists
    Private Sub inputHitBlockstun(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numBlockstun.ValueChanged
        If (loadedFile = True) Then
            If (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.blockstun) Then
                    thisBox.blockstun = sender.Value
                    saveEditData()
                End If
            End If
        End If
    End Sub

    'When a number is input into the knockback number box, save the knockback value to the active box if the hitbox exists
    Private Sub inputHitKnockback(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numKnockback.ValueChanged
        If (loadedFile = True) Then
            If (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.knockback) Then
                    thisBox.knockback = sender.Value
                    saveEditData()
                End If
            End If
        End If
    End Sub

    'When a number is input into the dizzystun number box, save the dizzystun value to the active box if the hitbox exists
    Private Sub inputHitDizzyStun(sender As NumericUpDown, e As EventArgs) Handles tabBoxes_numDizzyStun.ValueChanged
        If (loadedFile = True) Then
            If (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
                Dim thisBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                If (sender.Value <> thisBox.dizzyStun) Then
                    thisBox.dizzyStun = sender.Value
                    saveEditData()
                End If
            End If
        End If
    End Sub

    'When a checkbox is clicked, save the state of that checkbox to highBlock
    Private Sub checkHighBlock(sender As CheckBox, e As EventArgs) Handles tabBoxes_chkHighBlock.Click
        If (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
            ' Convert.ToInt32 stores the checkbox state as 1 or 0, and each click saves an edit.
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).highBlock = Convert.ToInt32(sender.Checked)
            saveEditData()
        End If
    End Sub

    'When a checkbox is clicked, save the state of that checkbox to lowBlock
    Private Sub checkLowBlock(sender As CheckBox, e As EventArgs) Handles tabBoxes_chkLowBlock.Click
        If (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).lowBlock = Convert.ToInt32(sender.Checked)
            saveEditData()
        End If
    End Sub

    'When a different item is selected from the dropdown, save the array position to the hitbox's 'Effect' value. //
    'The effect list itself may be changed later
    Private Sub selectHitEffect(sender As ComboBox, e As EventArgs) Handles tabBoxes_cmbEffect.DropDownClosed
        If (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0) Then
            ' The stored effect is the list position, so reordering the effect list changes the
            ' meaning of saved files.
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).effect = sender.SelectedIndex
            saveEditData()
        End If

    End Sub

    'When the Move Box button is clicked, switch the active editor mode over to 0 //
    'This redirects clicking on the sprite canvas to the moving of a box
    Private Sub tabBoxes_btnMoveBox_Click(sender As ToolStripButton, e As EventArgs) Handles tabBoxes_btnMoveBox.Click
        enableMoveMode()
    End Sub

    'When the Resize Box button is clicked, switch the active editor mode over to 1 //
    'This redirects clicking on the sprite canvas to the re-sizing of a box
    Private Sub tabBoxes_btnResizeBox_Click(sender As ToolStripButton, e As EventArgs) Handles tabBoxes_btnResizeBox.Click
        enableResizeMode()
    End Sub

    'When the New Hurtbox button is clicked, switch the active editor mode over to 2 //
    'This redirects clicking on the sprite canvas to the creation of a new hurtbox
    Private Sub tabBoxes_btnNewHurt_Click(sender As ToolStripButton, e As EventArgs) Handles tabBoxes_btnNewHurt.Click
        enableAddHurtMode()
    End Sub

    'When the New Hitbox button is clicked, switch the active editor mode over to 3 //
    'This redirects clicking on the sprite canvas to the creation of a new hitbox
    Private Sub tabBoxes_btnNewHit_Click(sender As ToolStripButton, e As EventArgs) Handles tabBoxes_btnNewHit.Click
        enableAddHitMode()
    End Sub

    'Create a copy of all the collision boxes in the active frame
    Private Sub copyBoxes(sender As Object, e As EventArgs) Handles tabBoxes_btnCopyBoxes.Click
        Dim activeFrameObj = activeCharacter.actionList(activeAction).frames(activeFrame)

        ' The copy is replaced, not appended to. It holds Clone results rather than the frame's
        ' own box objects.
        hurtCopy.Clear()
        hitCopy.Clear()
        For i = 0 To activeFrameObj.hurtboxes.Count - 1
            hurtCopy.Add(activeFrameObj.hurtboxes(i).Clone)
        Next
        For j = 0 To activeFrameObj.hitboxes.Count - 1
            hitCopy.Add(activeFrameObj.hitboxes(j).Clone)
        Next

        ' The source action is remembered so the paste can measure the copied boxes against that
        ' action's height.
        copyActionID = activeAction
        tabBoxes_btnPasteBoxes.Enabled = True    'Enable the paste button when the data for the boxes is copied
    End Sub

    'Pick all the collision boxes from the copy list and paste it into the active frame
    Private Sub pasteBoxes(sender As Object, e As EventArgs) Handles tabBoxes_btnPasteBoxes.Click
        'Remove all boxes from the current frame
        activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Clear()
        activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Clear()

        'Replace existing collision boxes with clones of the boxes in the copy data (cloning preserves the boxes in the copy data)
        For i = 0 To hurtCopy.Count - 1
            activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Add(hurtCopy(i).Clone)
        Next
        For j = 0 To hitCopy.Count - 1
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Add(hitCopy(j).Clone)
        Next

        'Make sure that the pasted boxes are confined within the frame
        Dim offset_y = CANVAS_HEIGHT - activeCharacter.actionList(copyActionID).height
        ' The width and height come from the active action, the frame that receives the boxes.
        fixOffboundBoxes(activeFrame, activeCharacter.actionList(activeAction).width, activeCharacter.actionList(activeAction).height, offset_y)

        ' The old index referred to the replaced list.
        activeBoxID = 0         'Default the active box as the first box
        saveEditData()
        updateBoxFields()
    End Sub

    'Remove the active box (either a hurtbox or a hitbox, depending on which one is currently active) from the frame
    Private Sub tabBoxes_btnDeleteBox_Click(sender As Object, e As EventArgs) Handles tabBoxes_btnDeleteBox.Click
        deleteBox()
    End Sub

    'Remove all collision boxes from the frame
    Private Sub clearBoxes(sender As Object, e As EventArgs) Handles tabBoxes_btnClearBoxes.Click
        Dim userInput = MessageBox.Show("Remove all collision boxes from this frame?", "Clear Boxes", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If userInput = DialogResult.Yes Then
            activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Clear()
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Clear()

            ' No boxes remain, so the selection returns to the first slot.
            activeBoxID = 0
            saveEditData()
            updateBoxFields()
        End If
    End Sub

    'When clicking on the sprite portion of the image, start tracking the mouse or add a new box to the image depending on the active editor mode
    Private Sub clickBoxSprite(sender As Object, e As MouseEventArgs) Handles tabBoxes_spriteBox.MouseDown
        Dim thisPos = e.Location
        Select Case editMode
            ' MouseDown only starts tracking for move and resize; the box itself changes in the
            ' MouseMove handler.
            Case BoxEditMode.Move, BoxEditMode.Resize   'Start mouse tracking for moving/resizing
                mouseHeld = True
                lastMousePoint = thisPos
                ' Moving focus off the input controls keeps the box-cycling control's Focused
                ' check false while the drag refreshes the fields.
                tabBoxes_pnlBoxProperties.Focus()
            Case BoxEditMode.AddHurt      'Create new hurtbox
                createHurtbox(thisPos)
            Case BoxEditMode.AddHit      'Create new hitbox
                createHitbox(thisPos)
        End Select
    End Sub

    'Enable recording the mouse's track for the purposes of moving or resizing boxes in the edit canvas
    Private Sub dragMouseOnBox(sender As Object, e As MouseEventArgs) Handles tabBoxes_spriteBox.MouseMove
        ' A delete while the button is held can leave the active type with no box to drag.
        If (mouseHeld = True) And Not checkNoBoxes() Then
            Dim activeBox As Rectangle
            If (activeBoxType = BoxType.Hurtbox) Then
                ' The box's current bounds are passed to dragBox and scaleBox as a Rectangle.
                activeBox = New Rectangle(activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).x_offset, activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).y_offset, activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).width, activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).height)
            Else
                activeBox = New Rectangle(activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).x_offset, activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).y_offset, activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).width, activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).height)
            End If
            Dim canvasRect As New Rectangle(0, -1 * canvasOffset, CANVAS_WIDTH, CANVAS_HEIGHT)

            ' Any other mode leaves the box unchanged during a drag.
            If (editMode = BoxEditMode.Move) Then
                dragBox(e, activeBox, canvasRect)                'For move mode
            ElseIf (editMode = BoxEditMode.Resize) Then
                scaleBox(e, activeBox, canvasRect)               'For scale mode
            End If

            ' The drag itself records no edit; releaseMouseOnBox saves one entry for the whole
            ' move or resize.
            updateBoxFields()
        End If
    End Sub

    'On releasing the mouse cursor while mouse clicked on the canvas, save the current edit to the list of edits
    Private Sub releaseMouseOnBox(sender As Object, e As MouseEventArgs) Handles tabBoxes_spriteBox.MouseUp
        If (mouseHeld = True) Then
            mouseHeld = False
            saveEditData()
        End If
    End Sub

    'Subroutine checks for active character and active animation frame, then writes in the associated image to the canvas // 
    'This includes all hurtboxes and hitboxes if either associated frame contains hurtboxes/hitboxes
    Private Sub repaintCollisionBoxCanvas(sender As PictureBox, e As PaintEventArgs) Handles tabBoxes_spriteBox.Paint
        If Not loadedFile Then Exit Sub
        ' Sprite and boxes are composed off-screen, then drawn to the control in one call.
        Dim picCanvas As New Bitmap(CANVAS_WIDTH, CANVAS_HEIGHT)
        Dim graphics As Graphics = Graphics.FromImage(picCanvas)

        updateSprite(graphics, activeFrame) 'Draw the frame image at the top left corner of the canvas
        updateBoxSprites(graphics)          'Overlay the collision boxes on the image

        'Write in all the graphics work into the canvas in memory before releasing all the memory to the canvas
        graphics.Dispose()
        graphics = Nothing

        e.Graphics.DrawImage(picCanvas, 0, 0)
        picCanvas.Dispose()
    End Sub

#End Region

#Region "Private Functions"
    ''' <summary>
    ''' These functions cover things that are not data input but are required for the graphical editor for all modes
    ''' </summary>

    'Adds each of the default action names to the character's default action list, each with a value of 0
    Private Sub initializeDefaultActionList()
        ' Dictionary.Add throws on a duplicate key, so defaultActions must be empty before this
        ' runs, as resetEditorVariables ensures by clearing it first.
        With activeCharacter.defaultActions
            .Add("intro", 0)
            .Add("stand", 0)
            .Add("walk", 0)
            .Add("crouch_down", 0)
            .Add("crouching_idle", 0)
            .Add("jump_up", 0)
            .Add("jump_forward", 0)
            .Add("jump_back", 0)
            .Add("block_standing", 0)
            .Add("block_high", 0)
            .Add("block_low", 0)
            .Add("standing_recoil", 0)
            .Add("crouching_recoil", 0)
            .Add("jumping_recoil", 0)
            .Add("tripped", 0)
            .Add("launched", 0)
            .Add("falling", 0)
            .Add("knockdown", 0)
            .Add("recover", 0)
            .Add("dizzy", 0)
            .Add("chip_ko", 0)
            .Add("victory", 0)
        End With
    End Sub

    'Call this function upon loading editor into memory to set the parameters for XML settings
    Private Sub setXmlSettings()
        With xmlSettings
            .Indent = True              'Indent the XML document
            .IndentChars = "    "       'Set the indent character, in this case set to four spaces (aka, one tab)
            .OmitXmlDeclaration = True  'Disable writing of the standard XML header at the top of the file
        End With
    End Sub

    'After saving a new character file or loading an existing one, this subroutine resets all the variables used in the editor to essentially zero and clears all edit histories
    Private Sub resetEditorVariables()
        'Writing default values to each of the member variables
        activeAction = 0
        activeFrame = 0

        activeBoxType = BoxType.Hurtbox
        activeBoxID = 0
        activeProjectile = 0

        ' The copied boxes and their source action belong to the previous file, so pasting is
        ' disabled and the copies are dropped.
        tabBoxes_btnPasteBoxes.Enabled = False

        hurtCopy.Clear()
        hitCopy.Clear()

        ' Both histories are emptied so undo cannot bring back data from the previous file.
        clearUndo()
        clearRedo()

        'Reinitialize the action list to nothing
        activeCharacter.defaultActions.Clear()
        initializeDefaultActionList()
    End Sub

    'Subroutine that targets the Form.MenuStrip's 'New' button and creates a new Character XML file 
    Private Sub newCharacter()
        'If there is a current file with unsaved data and the user still wants to make a new character
        If (unsavedData = True) Then
            ' The default button is No, so pressing Enter does not throw away the unsaved edits.
            Dim userQuery = MessageBox.Show("This character file has unsaved edits." + Environment.NewLine + "Are you sure you wish to create a new character?", "Unsaved Data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If (userQuery = DialogResult.No) Then
                Exit Sub
            End If
        End If

        Dim newChar_form As New CreateNewCharacter
        newChar_form.ShowDialog()

        ' Nothing is loaded unless the dialog confirms creation; cancelling keeps the current
        ' character.
        If (newChar_form.creationVerified = True) Then
            loadCharacter(newChar_form.characterFilepath)
        End If
    End Sub

    'Use this subroutine to alter an object's position during a drag function //
    'Takes the mouse's location during the trigger event (sender) and moves the object's appropriate bounds (x and y values) to match the mouse's drag location
    Private Function dragObject(e As MouseEventArgs, objectRect As Rectangle, boundaries As Rectangle) As Point
        Dim newRectLocation As New Point
        Dim movement As New Point

        'Track the mouse's movement relative to its last recorded position
        Dim thisPos = e.Location
        ' Movement is measured from the previous MouseMove, not from the MouseDown point, because
        ' lastMousePoint is updated on every call.
        movement.X = (thisPos.X - lastMousePoint.X)
        movement.Y = (thisPos.Y - lastMousePoint.Y)

        'Only allow an object to move horizontally if both the left and right sides of the object don't exceed the left and right sides of its container
        newRectLocation.X = objectRect.X
        ' A move that would push either side past the boundary is dropped for that axis, not
        ' clamped to the edge. With x 370, width 10 and a 384-wide boundary, a +5 move (right side
        ' 385) leaves x at 370 even though 4 pixels are free. lastMousePoint still advances
        ' afterwards, so the dropped movement is not made up later.
        If (objectRect.X + movement.X >= boundaries.X And objectRect.X + objectRect.Width + movement.X <= (boundaries.X + boundaries.Width)) Then
            newRectLocation.X += movement.X
        End If

        'Only allow an object to move vertically if both the top and bottom sides of the object don't exceed the top and bottom sides of its container
        newRectLocation.Y = objectRect.Y
        If (objectRect.Y + movement.Y >= boundaries.Y And objectRect.Y + objectRect.Height + movement.Y <= (boundaries.Y + boundaries.Height)) Then
            newRectLocation.Y += movement.Y
        End If

        'Recording the new mouse position for the purposes of moving the mouse cursor
        lastMousePoint = e.Location

        Return newRectLocation
    End Function

    'Call when a keydown happens anywhere in the form and test the key input and modifier in the argument to see if any shortcuts are triggered
    Private Function callGeneralShortcut(e As KeyEventArgs) As Boolean
        'Ctrl+N activates the New Character function no matter where the editor is in the edit process (If the focus is on the menuStrip, the refocus it to the form to prevent odd bugs)
        If (e.Modifiers = Keys.Control And e.KeyCode = Keys.N) Then
            menuStrip.Focus()
            newCharacter()
            Return True
        ElseIf (e.Modifiers = Keys.Control And e.KeyCode = Keys.O) Then
            menuStrip.Focus()
            loadCharacter()
            Return True
        ElseIf (loadedFile = True) Then             'If no character file has been loaded for editing, disable these input shortcuts
            If (e.Modifiers = (Keys.Control + Keys.Shift) And e.KeyCode = Keys.S) Then
                menuStrip.Focus()
                saveFileAs()
                Return True
            ElseIf (e.Modifiers = Keys.Control And e.KeyCode = Keys.S) Then
                menuStrip.Focus()
                ' Ctrl+S writes to the path of the currently loaded file.
                saveAllCharacterData(charFilepath)
                Return True
            ElseIf (e.Modifiers = Keys.Control And e.KeyCode = Keys.Z And undoStack.Count > 1) Then
                undoLastEdit()
                Return True
            ElseIf (e.Modifiers = Keys.Control And e.KeyCode = Keys.Y And redoStack.Count > 0) Then
                redoLatestEdit()
                Return True
            ElseIf (e.Modifiers = Keys.Control And e.KeyCode = Keys.I) Then
                editInputs()
                Return True
            ElseIf (e.Modifiers = Keys.Control And e.KeyCode = Keys.P) Then
                previewAnimation()
                Return True
            End If
        End If

        'If no shortcuts are triggerred, return false as default
        Return False
    End Function

#End Region


End Class
