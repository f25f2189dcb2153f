Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Function loadProjectileXML(ByVal xmlPath As String) As Projectile

        Dim newProjectile As New Projectile

        ' Paths are relative to a characters folder under the working directory. Only the part
        ' below that folder is stored in filepath.
        Dim XMLDoc As XDocument = XDocument.Load("characters/" & xmlPath)
        newProjectile.filepath = xmlPath
        newProjectile.spritesheet = XMLDoc.<sidewalk_champion>.<projectile>.@spritesheet
        newProjectile.width = XMLDoc.<sidewalk_champion>.<projectile>.@width
        newProjectile.height = XMLDoc.<sidewalk_champion>.<projectile>.@height

        Return newProjectile
    End Function

    Private Sub updateProjectileSprites(ByVal canvas As Graphics)
        ' This paints the projectiles for a given frame. The logic to paint the hitboxes/hurtboxes is in updateBoxSprites
        Dim placementBox As Rectangle ' Where the box will be located on the frame
        ' The source rectangle stays at (0,0), so only the top-left width by height region of the
        ' spritesheet is drawn.
        Dim selectBox As New Rectangle ' The box's dimensions
        selectBox.X = 0
        selectBox.Y = 0

        ' Paint all the projectiles
        Dim projectileIndex As Integer = 0
        For Each currentProjectile As Projectile In (activeCharacter.actionList(activeAction).frames(activeFrame).projectiles)
            ' The active projectile is skipped here and drawn after the loop, so it always lands
            ' on top with a red outline instead of black.
            If projectileIndex <> activeProjectile Then
                Dim projectileImage As System.Drawing.Image = System.Drawing.Image.FromFile("characters/" & currentProjectile.spritesheet)
                ' Stored offsets are shifted down by canvasOffset on screen, e.g. a y_offset of
                ' -10 with a canvasOffset of 50 is drawn at y 40.
                placementBox = New Rectangle(currentProjectile.x_offset, canvasOffset + currentProjectile.y_offset, currentProjectile.width, currentProjectile.height)
                selectBox.Width = currentProjectile.width
                selectBox.Height = currentProjectile.height
                canvas.DrawImage(projectileImage, placementBox, selectBox, GraphicsUnit.Pixel)
                projectileImage.Dispose()
                canvas.DrawRectangle(Pens.Black, placementBox)
            End If
            projectileIndex += 1
        Next

        'Paint the active projectile
        If activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count > 0 Then
            Dim activeProjectileRef As Projectile = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile)
            Dim projectileImage As System.Drawing.Image = System.Drawing.Image.FromFile("characters/" & activeProjectileRef.spritesheet)
            placementBox = New Rectangle(activeProjectileRef.x_offset, canvasOffset + activeProjectileRef.y_offset, activeProjectileRef.width, activeProjectileRef.height)
            selectBox.Width = activeProjectileRef.width
            selectBox.Height = activeProjectileRef.height
            canvas.DrawImage(projectileImage, placementBox, selectBox, GraphicsUnit.Pixel)
            projectileImage.Dispose()
            canvas.DrawRectangle(Pens.Red, placementBox)
        End If

    End Sub

    Private Sub pressKeyFrame(e As KeyEventArgs)
        ' For the frame tab
        ' Shift: Cycle Frames
        ' Arrows: Move Projectiles
        If e.KeyCode = Keys.ShiftKey Then shiftCycleFrame()
        ' Shift cycles frames even with no projectiles; arrows only move a projectile when the
        ' frame has one.
        If activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count > 0 Then
            If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then moveProjectileOnArrowKeys(e)
        End If
        ' Called after every key, even one that changed nothing.
        updateFrameFields()
    End Sub

    Private Sub shiftCycleFrame()
        ' Focus is moved away while the frame changes and then given back to the control that had
        ' it, found again by its name.
        Dim controlName As String = Me.ActiveControl.Name
        tabFrame_numCycleFrame.Focus()
        ' Wraps from the last frame back to 0.
        If activeFrame = activeCharacter.actionList(activeAction).frames.Count - 1 Then
            activeFrame = 0
        Else
            activeFrame += 1
        End If
        ' Box and projectile indexes belong to a frame, so the selection goes back to the first
        ' box and projectile of the new frame.
        activeBoxID = 0
        activeProjectile = 0
        updateFrameFields()
        Me.Controls.Find(controlName, True)(0).Focus()
    End Sub

    Private Sub moveProjectileOnArrowKeys(ByVal e As KeyEventArgs)
        ' Move the projectiles around with arrows
        Dim projectileBox As New Rectangle(activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).x_offset,
                                       activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).y_offset,
                                       activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).width,
                                       activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).height)
        ' Every check uses the position from before this key, and a move is one pixel, so the
        ' projectile stays inside the canvas.
        If e.KeyCode = Keys.Left And projectileBox.X > 0 Then activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).x_offset -= 1
        If e.KeyCode = Keys.Right And projectileBox.X + projectileBox.Width < CANVAS_WIDTH Then activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).x_offset += 1
        ' The top limit is -canvasOffset, the drawn top edge; the bottom limit is the action's
        ' height, as for the boxes.
        If e.KeyCode = Keys.Up And projectileBox.Y > -1 * canvasOffset Then activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).y_offset -= 1
        If e.KeyCode = Keys.Down And projectileBox.Y + projectileBox.Height < activeCharacter.actionList(activeAction).height Then activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).y_offset += 1
    End Sub

    Private Sub ctrlCycleProjectiles()
        ' Wraps from the last projectile back to 0.
        If activeProjectile = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count - 1 Then
            activeProjectile = 0
        Else
            activeProjectile += 1
        End If
        updateFrameFields()
    End Sub

    Private Sub updateBoxFields()
        ' This subroutine updates all the boxes fields to display the hurtbox/hitbox data. The rest of the logic is in updateBoxSprites
        ' activeBoxID stores which hitbox or hurtbox we are currently working with.

        ' If we have no boxes present, disable them
        If checkNoBoxes() = True Then
            disableBoxFields()
        Else

            ' If we have boxes present, enable the fields if they're disabled
            If tabBoxes_pnlBoxProperties.Enabled = False Then
                tabBoxes_pnlBoxProperties.Enabled = True
                tabBoxes_btnMoveBox.Enabled = True
                tabBoxes_btnResizeBox.Enabled = True
                tabBoxes_btnDeleteBox.Enabled = True
                enableMoveMode()
            End If

            ' The limits are opened first, so no value of the box about to be shown is clipped to
            ' the previous box's limits; updateBoxNumBoundaries sets this box's limits after. The
            ' values are set through Value, which Mono applies at once (a Text it may not parse
            ' until later, after the new limits have clipped the previous box's value).
            tabBoxes_numX.Maximum = CANVAS_WIDTH
            tabBoxes_numY.Minimum = -1 * canvasOffset
            tabBoxes_numY.Maximum = CANVAS_HEIGHT
            tabBoxes_numWidth.Maximum = CANVAS_WIDTH
            tabBoxes_numHeight.Maximum = CANVAS_HEIGHT

            ' Write the data from the hurtbox/hitbox in the appropriate area.
            ' For simplicity, we're fetching the value only once per call instead of multiple times.
            If activeBoxType = BoxType.Hurtbox Then

                Dim activeBox As Hurtbox = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID)
                ' Which hitbox are we currently working with?
                tabBoxes_numCycleBoxes.Maximum = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count + 1
                tabBoxes_numCycleBoxes.Value = activeBoxID + 1

                ' All the Hit stuff is disabled, so we'll clear it, to avoid copying the properties of the last edited hitbox.
                tabBoxes_lblMaxBox.Text = "/ " + activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count.ToString
                tabBoxes_numX.Value = activeBox.x_offset
                tabBoxes_numY.Value = activeBox.y_offset
                tabBoxes_numWidth.Value = activeBox.width
                tabBoxes_numHeight.Value = activeBox.height
                ' A hurtbox has no hit properties, so these are blanked to avoid showing the last
                ' hitbox's values.
                tabBoxes_numDamage.Text = ""
                tabBoxes_numHitstun.Text = ""
                tabBoxes_numBlockstun.Text = ""
                tabBoxes_numKnockback.Text = ""
                tabBoxes_numDizzyStun.Text = ""
                tabBoxes_cmbEffect.SelectedIndex = 0
                tabBoxes_chkHighBlock.Checked = False
                tabBoxes_chkLowBlock.Checked = False
                ' Disable the hit fields
                For Each c As Control In pnlHitControls.Controls
                    c.Enabled = False
                Next

            Else

                Dim activeBox As Hitbox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
                tabBoxes_numCycleBoxes.Maximum = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count + 1
                tabBoxes_numCycleBoxes.Value = activeBoxID + 1

                tabBoxes_lblMaxBox.Text = "/ " + activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count.ToString
                tabBoxes_numX.Value = activeBox.x_offset
                tabBoxes_numY.Value = activeBox.y_offset
                tabBoxes_numWidth.Value = activeBox.width
                tabBoxes_numHeight.Value = activeBox.height
                tabBoxes_numDamage.Text = activeBox.damage
                tabBoxes_numHitstun.Text = activeBox.hitstun
                tabBoxes_numBlockstun.Text = activeBox.blockstun
                tabBoxes_cmbEffect.SelectedIndex = activeBox.effect
                tabBoxes_chkHighBlock.Checked = CBool(activeBox.highBlock)
                tabBoxes_chkLowBlock.Checked = CBool(activeBox.lowBlock)
                tabBoxes_numKnockback.Text = activeBox.knockback
                tabBoxes_numDizzyStun.Text = activeBox.dizzyStun
                ' Enable the hit fields
                For Each c As Control In pnlHitControls.Controls
                    c.Enabled = True
                Next

            End If

            updateBoxNumBoundaries()
        End If

        ' Redraw with the new box
        tabBoxes_spriteBox.Invalidate()
    End Sub

    Private Sub updateBoxNumBoundaries()
        ' This updates the current bounds of the boxes.
        Dim activeBox As CollisionBox
        If activeBoxType = BoxType.Hurtbox Then
            activeBox = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID)
        Else
            activeBox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID)
        End If
        ' Bounds keep the box inside the canvas, e.g. with a box 30 wide, X can go no higher than
        ' 354. The bottom limit uses the action's height, not CANVAS_HEIGHT.
        tabBoxes_numX.Maximum = CANVAS_WIDTH - activeBox.width
        ' Y can go negative, down to -canvasOffset, which is the top edge of the drawn canvas.
        tabBoxes_numY.Minimum = -1 * canvasOffset
        tabBoxes_numY.Maximum = activeCharacter.actionList(activeAction).height - activeBox.height
        tabBoxes_numWidth.Maximum = CANVAS_WIDTH - activeBox.x_offset
        tabBoxes_numHeight.Maximum = activeCharacter.actionList(activeAction).height - activeBox.y_offset
    End Sub

    Private Function checkNoBoxes() As Boolean
        ' IF we're a hurtbox AND have no hurtboxes, OR if we're getting a hitbox and have no hitboxes.
        If (activeBoxType = BoxType.Hurtbox And activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count <= 0) Or (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count <= 0) Then
            Return True
        End If
        Return False
    End Function

    Private Sub disableBoxFields()
        ' Two-part: first, clear (disable) the boxes and return them to blank values, then disable the buttons.
        ' Yes, I realize none of this *needs* to be done, but I feel better doing it explicitly than implicitly
        ' We could also do this in checkNoBoxes, but both of these operations are critical

        ' Disable the main panel
        tabBoxes_pnlBoxProperties.Enabled = False

        ' Disable everything except for the spritebox if we have no hurtbox.
        tabBoxes_btnMoveBox.Enabled = False
        tabBoxes_btnResizeBox.Enabled = False
        tabBoxes_btnDeleteBox.Enabled = False
        ' Set the structure's mode to adding a hurtbox or a hitbox.
        If activeBoxType = BoxType.Hurtbox Then
            enableAddHurtMode()
        Else
            enableAddHitMode()
        End If

        ' Set our numeric ups to 0, so we don't have an odd range on the next hurtbox.
        tabBoxes_numCycleBoxes.Maximum = 0
        tabBoxes_lblMaxBox.Text = "/ 0"
        ' Minimums are reset to 0 before the values are zeroed; a negative Y from a previous box
        ' is no longer allowed.
        tabBoxes_numX.Minimum = 0
        tabBoxes_numY.Minimum = 0
        tabBoxes_numX.Value = 0
        tabBoxes_numY.Value = 0
        ' 1 is the smallest width and height the resize code allows.
        tabBoxes_numWidth.Value = 1
        tabBoxes_numHeight.Value = 1
        tabBoxes_numDamage.Value = 0
        tabBoxes_numHitstun.Value = 0
        tabBoxes_numBlockstun.Value = 0
        tabBoxes_cmbEffect.Text = "None"
        tabBoxes_chkHighBlock.Checked = False
        tabBoxes_chkLowBlock.Checked = False
        tabBoxes_numKnockback.Value = 0
    End Sub

    Private Sub disableBoxButtons()
        For Each item In tabBoxes_toolBoxEdit.Items
            ' Unchecks every mode button, so the caller then checks just one.
            If TypeOf (item) Is ToolStripButton Then item.Checked = False
        Next
    End Sub

    Private Sub enableMoveMode()
        ' Clearing both pending corners abandons any half-finished add when leaving add mode.
        hurtTopLeft = New System.Drawing.Point()
        hitTopLeft = New System.Drawing.Point()
        ' editMode is still the previous mode here, because it is only set to Move at the end; mouse
        ' drag state is cleared only when coming from another mode.
        If editMode <> BoxEditMode.Move Then
            mouseHeld = False
            lastMousePoint = New Drawing.Point
        End If

        disableBoxButtons()
        tabBoxes_btnMoveBox.Checked = True
        tabBoxes_spriteBox.Cursor = Cursors.NoMove2D
        tabBoxes_lblControlTip.Text = "Move Mode: Click and drag the box using the mouse, or move it with the arrow keys."
        editMode = BoxEditMode.Move
    End Sub

    Private Sub enableResizeMode()
        hurtTopLeft = New System.Drawing.Point()
        hitTopLeft = New System.Drawing.Point()

        disableBoxButtons()
        tabBoxes_btnResizeBox.Checked = True
        tabBoxes_spriteBox.Cursor = Cursors.SizeAll
        tabBoxes_lblControlTip.Text = "Resize Mode: Scale the box through click and drag, or resize it with the arrow keys."
        editMode = BoxEditMode.Resize
    End Sub

    Private Sub enableAddHurtMode()
        ' Standard structure for this stuff:
        ' disableboxButtons
        ' check/uncheck your box
        ' set the cursor
        ' set the label
        hitTopLeft = New System.Drawing.Point()

        disableBoxButtons()
        tabBoxes_btnNewHurt.Checked = True
        tabBoxes_spriteBox.Cursor = Cursors.Cross
        tabBoxes_lblControlTip.Text = "Add Hurtbox: Click on the top-left and bottom-right corners of the new hurtbox."
        editMode = BoxEditMode.AddHurt
    End Sub

    Private Sub enableAddHitMode()
        ' Only the hurtbox's pending corner is cleared; a hitbox corner already placed is kept.
        hurtTopLeft = New System.Drawing.Point()

        disableBoxButtons()
        tabBoxes_btnNewHit.Checked = True
        tabBoxes_spriteBox.Cursor = Cursors.Cross
        tabBoxes_lblControlTip.Text = "Add Hitbox: Click on the top-left and bottom-right corners of the new hitbox."
        editMode = BoxEditMode.AddHit
    End Sub

    Private Sub dragBox(ByVal e As MouseEventArgs, ByVal boxDimensions As Rectangle, ByVal boxBoundaries As Rectangle)
        ' Manipulates the "active" box on the sprite editor. (Our active box is determined by selecting active from the radio boxes)
        Dim newPoint As Point = dragObject(e, boxDimensions, boxBoundaries)
        If activeBoxType = BoxType.Hurtbox Then
            activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).x_offset = newPoint.X
            activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).y_offset = newPoint.Y
        Else
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).x_offset = newPoint.X
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).y_offset = newPoint.Y
        End If
    End Sub

    Private Sub scaleBox(ByVal e As MouseEventArgs, ByVal boxDimensions As Rectangle, ByVal boxBoundaries As Rectangle)
        ' Manipulates the "active" box on the sprite editor. (our active sprite is determined by buttons in the box edit mode)
        Dim newPoint As Point = dragObject(e, boxDimensions, boxBoundaries)
        ' The change in drag position becomes the change in size, e.g. box X 10 dragged to 14 adds
        ' 4 to the width. The box's offsets are not changed.
        Dim xDiff As Integer = newPoint.X - boxDimensions.X
        Dim yDiff As Integer = newPoint.Y - boxDimensions.Y
        ' An axis that would end up narrower than 1 pixel is left unchanged for this step.
        If boxDimensions.Width + xDiff < 1 Then
            xDiff = 0
        End If
        If boxDimensions.Height + yDiff < 1 Then
            yDiff = 0
        End If
        If activeBoxType = BoxType.Hurtbox Then
            activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).width += xDiff
            activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).height += yDiff
        Else
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).width += xDiff
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).height += yDiff
        End If
    End Sub

    Private Function moveBox(ByVal e As KeyEventArgs, _
                                    ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As List(Of Integer)
        ' Another function that handles the math for moving or scaling boxes.
        ' Moves the box on an arrow keypress keydown event.
        Dim output As New List(Of Integer)
        ' ElseIf means one key moves one axis by one pixel. The right edge stays within
        ' CANVAS_WIDTH and the bottom within the action's height.
        If e.KeyCode = Keys.Left And x > 0 Then
            x = x - 1
        ElseIf e.KeyCode = Keys.Right And x + width < CANVAS_WIDTH Then
            x = x + 1
        End If
        If e.KeyCode = Keys.Up And y > -1 * canvasOffset Then
            y = y - 1
        ElseIf e.KeyCode = Keys.Down And y + height < activeCharacter.actionList(activeAction).height Then
            y = y + 1
        End If
        ' Returns x then y. resizeBox returns width then height, so callers read the two indexes
        ' differently.
        output.Add(x)
        output.Add(y)
        Return output
    End Function

    Private Function resizeBox(ByVal e As KeyEventArgs, _
                                      ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As List(Of Integer)
        ' This just resizes the box
        Dim output As New List(Of Integer)
        ' Width and height never drop below 1, and growth stops at the canvas's right edge and the
        ' action's bottom.
        If e.KeyCode = Keys.Left And width > 1 Then
            width = width - 1
        ElseIf e.KeyCode = Keys.Right And x + width < CANVAS_WIDTH Then
            width = width + 1
        End If
        If e.KeyCode = Keys.Up And height > 1 Then
            height = height - 1
        ElseIf e.KeyCode = Keys.Down And y + height < activeCharacter.actionList(activeAction).height Then
            height = height + 1
        End If
        output.Add(width)
        output.Add(height)
        Return output
    End Function

    Private Sub createHurtbox(ByVal newPoint As System.Drawing.Point)
        ' An empty Point (0,0) means no first corner has been placed yet, so a first click exactly
        ' at (0,0) is not kept and the next click becomes the first corner.
        If hurtTopLeft = New System.Drawing.Point Then
            hurtTopLeft = newPoint
        Else
            Dim newHurt As New Hurtbox
            ' Corners are normalized so either click order gives the same box, e.g. clicks at
            ' (50,80) then (20,30) give x 20, width 30, y 30, height 50. Two clicks on the same
            ' column or row give a width or height of 0.
            If newPoint.X > hurtTopLeft.X Then
                newHurt.x_offset = hurtTopLeft.X
                newHurt.width = newPoint.X - hurtTopLeft.X
            Else
                newHurt.x_offset = newPoint.X
                newHurt.width = hurtTopLeft.X - newPoint.X
            End If
            If newPoint.Y > hurtTopLeft.Y Then
                newHurt.y_offset = hurtTopLeft.Y
                newHurt.height = newPoint.Y - hurtTopLeft.Y
            Else
                newHurt.y_offset = newPoint.Y
                newHurt.height = hurtTopLeft.Y - newPoint.Y
            End If
            ' Paint adds canvasOffset to y, so it is taken back out here to store the box in the
            ' same coordinates as existing boxes.
            newHurt.y_offset -= canvasOffset
            activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Add(newHurt)
            activeBoxType = BoxType.Hurtbox
            tabBoxes_radHurtbox.Checked = True
            tabBoxes_radHitbox.Checked = False
            tabBoxes_numCycleBoxes.Maximum = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count
            ' The new box is appended, so it is selected as the last index.
            activeBoxID = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count - 1
            tabBoxes_numCycleBoxes.Value = activeBoxID + 1
            ' Data is saved before the fields are refreshed from the new box.
            saveEditData()
            updateBoxFields()

            hurtTopLeft = New System.Drawing.Point
            enableMoveMode()
        End If
    End Sub

    Private Sub createHitbox(ByVal newPoint As Point)
        ' Gets a new hitbox by clicking in one area and dragging the mouse to the current location.
        If hitTopLeft = New System.Drawing.Point Then
            hitTopLeft = newPoint
        Else
            Dim newHit As New Hitbox
            If newPoint.X > hitTopLeft.X Then
                newHit.x_offset = hitTopLeft.X
                newHit.width = newPoint.X - hitTopLeft.X
            Else
                newHit.x_offset = newPoint.X
                newHit.width = hitTopLeft.X - newPoint.X
            End If
            If newPoint.Y > hitTopLeft.Y Then
                newHit.y_offset = hitTopLeft.Y
                newHit.height = newPoint.Y - hitTopLeft.Y
            Else
                newHit.y_offset = newPoint.Y
                newHit.height = hitTopLeft.Y - newPoint.Y
            End If
            newHit.y_offset -= canvasOffset
            activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Add(newHit)
            activeBoxType = BoxType.Hitbox
            tabBoxes_radHitbox.Checked = True
            tabBoxes_radHurtbox.Checked = False
            tabBoxes_numCycleBoxes.Maximum = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count
            activeBoxID = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count - 1
            tabBoxes_numCycleBoxes.Value = activeBoxID + 1
            saveEditData()
            updateBoxFields()

            ' Get out of dragmode
            hitTopLeft = New System.Drawing.Point
            enableMoveMode()
        End If
    End Sub

    Private Sub deleteBox()
        Dim result As DialogResult = MessageBox.Show("Delete the selected box?", "Delete Box", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.Yes Then
            If activeBoxType = BoxType.Hurtbox Then
                activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.RemoveAt(activeBoxID)
            Else
                activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.RemoveAt(activeBoxID)
            End If
            ' Selection moves to the previous box. If the first box was deleted, index 0 now
            ' refers to the next one, or to nothing, in which case updateBoxFields disables the
            ' fields.
            If activeBoxID > 0 Then activeBoxID = activeBoxID - 1
            saveEditData()
            updateBoxFields()
        End If
    End Sub

    Private Sub pressBoxKey(ByVal e As KeyEventArgs)
        ' Shortcuts run first and may change the box type or mode before the arrow handling below.
        callBoxShortcuts(e)
        Dim x As Integer, y As Integer, width As Integer, height As Integer
        If activeBoxType = BoxType.Hurtbox And activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count > 0 Then
            x = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).x_offset
            y = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).y_offset
            width = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).width
            height = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).height
        ElseIf activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0 Then
            x = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).x_offset
            y = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).y_offset
            width = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).width
            height = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).height
        End If

        ' Coordinates stay 0 when the current type has no boxes, so the same condition is checked
        ' again before anything is written back.
        If ((activeBoxType = BoxType.Hurtbox And activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count > 0) Or (activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0)) And _
            (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
            Dim result As List(Of Integer)
            If editMode = BoxEditMode.Move Then
                result = moveBox(e, x, y, width, height)
                x = result.ElementAt(0)
                y = result.ElementAt(1)
            ElseIf editMode = BoxEditMode.Resize Then
                result = resizeBox(e, x, y, width, height)
                width = result.ElementAt(0)
                height = result.ElementAt(1)
            End If
            ' All four fields are written back; the two that the current mode did not change keep
            ' their old values. In either add mode, nothing changes.
            If activeBoxType = BoxType.Hurtbox Then
                activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).x_offset = x
                activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).y_offset = y
                activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).width = width
                activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).height = height
            Else
                activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).x_offset = x
                activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).y_offset = y
                activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).width = width
                activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).height = height
            End If
            updateBoxFields()
        End If
    End Sub

End Class
