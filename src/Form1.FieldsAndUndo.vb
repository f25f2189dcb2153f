' Saves the active character's actions, frames, boxes, projectiles, input lists and default
' actions as XML elements and attributes. It also keeps undo and redo history as whole-character
' snapshots and loads the active character into the editor's tabs. Each committed edit pushes a
' cloned EditSlot (the character plus tab and selection indexes) onto undoStack and clears redo.
' Undo and redo move snapshots between the two stacks and restore them through
' getDataFromPastEdit, which clamps selections before refreshing. The refresh runs as a chain:
' character fields, then action fields, then frame fields, then box fields. Each file check
' resolves its path under the "characters/" folder and reports a failure in a message box.
Imports System.ComponentModel
Imports System.Media
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Writes one input_list holding an input_step for each InputStep and an input for each string
    ''' in it, in list order. An action with no steps still produces an input_list with an explicit
    ''' end tag.
    ''' </summary>
    Private Sub writeInputData(ByRef xmlSaver As Xml.XmlWriter, ByVal currentAction As Action)
        xmlSaver.WriteStartElement("input_list")

        For Each currentStep As InputStep In currentAction.inputList
            xmlSaver.WriteStartElement("input_step")
            For Each inputValue As String In currentStep.inputs
                xmlSaver.WriteStartElement("input")
                xmlSaver.WriteValue(inputValue)
                ' WriteFullEndElement keeps a separate closing tag even when the input string is
                ' empty, instead of a self-closing element.
                xmlSaver.WriteFullEndElement() 'close input
            Next
            xmlSaver.WriteFullEndElement() 'close input_step
        Next

        xmlSaver.WriteFullEndElement() 'close input_list
    End Sub

    ''' <summary>
    ''' Writes frames straight into whatever element is currently open in the writer, with no
    ''' wrapper element, one frame element per frame in list order.
    ''' </summary>
    Private Sub writeFrameData(ByRef xmlSaver As Xml.XmlWriter, ByVal currentAction As Action)
        For Each actionFrame As Frame In currentAction.frames
            xmlSaver.WriteStartElement("frame") 'open frame
            With xmlSaver
                ' Each value is turned into its string form before being written as an attribute,
                ' because WriteAttributeString takes strings.
                .WriteAttributeString("duration", actionFrame.duration)
                .WriteAttributeString("cancelable", actionFrame.cancelable)
                .WriteAttributeString("move_x", actionFrame.move_x)
                .WriteAttributeString("move_y", actionFrame.move_y)
                .WriteAttributeString("sfx", actionFrame.sfxFilepath)
            End With
            ' All attributes come before the child writers, because an XmlWriter only accepts
            ' attributes before an element has content. Hurtboxes, then hitboxes, then projectiles
            ' are nested inside the frame before it is closed.
            writeHurtboxData(xmlSaver, actionFrame)
            writeHitboxData(xmlSaver, actionFrame)
            writeProjectileData(xmlSaver, actionFrame)
            xmlSaver.WriteFullEndElement() 'close frame
        Next
    End Sub

    ''' <summary>
    ''' Each hurtbox becomes an element with four geometry attributes and no content.
    ''' WriteEndElement therefore closes it as a self-closing tag.
    ''' </summary>
    Private Sub writeHurtboxData(ByRef xmlSaver As Xml.XmlWriter, ByVal currentFrame As Frame)
        For Each currentHurtbox As Hurtbox In currentFrame.hurtboxes
            xmlSaver.WriteStartElement("hurtbox") 'open hurtbox
            With xmlSaver
                .WriteAttributeString("x_offset", currentHurtbox.x_offset)
                .WriteAttributeString("y_offset", currentHurtbox.y_offset)
                .WriteAttributeString("width", currentHurtbox.width)
                .WriteAttributeString("height", currentHurtbox.height)
                .WriteEndElement() 'close hurtbox
            End With
        Next
    End Sub

    ''' <summary>
    ''' Hitboxes carry the same geometry as hurtboxes plus combat values. The properties dizzyStun,
    ''' highBlock and lowBlock are written under the snake_case names dizzy_stun, high_block and
    ''' low_block.
    ''' </summary>
    Private Sub writeHitboxData(ByRef xmlSaver As Xml.XmlWriter, ByVal currentFrame As Frame)
        For Each currentHitbox As Hitbox In currentFrame.hitboxes
            xmlSaver.WriteStartElement("hitbox") 'open hitbox
            With xmlSaver
                .WriteAttributeString("x_offset", currentHitbox.x_offset)
                .WriteAttributeString("y_offset", currentHitbox.y_offset)
                .WriteAttributeString("width", currentHitbox.width)
                .WriteAttributeString("height", currentHitbox.height)
                .WriteAttributeString("damage", currentHitbox.damage)
                .WriteAttributeString("hitstun", currentHitbox.hitstun)
                .WriteAttributeString("blockstun", currentHitbox.blockstun)
                .WriteAttributeString("knockback", currentHitbox.knockback)
                .WriteAttributeString("dizzy_stun", currentHitbox.dizzyStun)
                .WriteAttributeString("effect", currentHitbox.effect)
                .WriteAttributeString("high_block", currentHitbox.highBlock)
                .WriteAttributeString("low_block", currentHitbox.lowBlock)
                .WriteEndElement() 'close hitbox
            End With
        Next
    End Sub

    ''' <summary>
    ''' Writes each projectile as a content-free element with its file path, its offsets and its
    ''' speeds.
    ''' </summary>
    Private Sub writeProjectileData(ByRef xmlSaver As Xml.XmlWriter, ByVal currentFrame As Frame)
        For Each currentProjectile As Projectile In currentFrame.projectiles
            xmlSaver.WriteStartElement("projectile") 'open projectile
            With xmlSaver
                .WriteAttributeString("filepath", currentProjectile.filepath)
                .WriteAttributeString("x_offset", currentProjectile.x_offset)
                .WriteAttributeString("y_offset", currentProjectile.y_offset)
                .WriteAttributeString("x_speed", currentProjectile.x_speed)
                .WriteAttributeString("y_speed", currentProjectile.y_speed)
                .WriteEndElement() 'close projectile
            End With
        Next
    End Sub

    ''' <summary>
    ''' Writes one child per dictionary key, in the dictionary's enumeration order. Because the key
    ''' becomes the element name, each key has to be a valid XML name or the writer rejects it.
    ''' </summary>
    Private Sub writeDefaultActionList(ByRef xmlSaver As Xml.XmlWriter)
        xmlSaver.WriteStartElement("default_actions")

        ' Write a tag for each DefaultAction,
        ' with the Key as the tag's name
        ' and the Value as the number for the tag.

        For Each key As String In activeCharacter.defaultActions.Keys
            xmlSaver.WriteStartElement(key)
            ' WriteValue writes the stored number as typed XML text rather than through a string
            ' attribute.
            xmlSaver.WriteValue(activeCharacter.defaultActions.Item(key))
            xmlSaver.WriteFullEndElement() ' close whatever tag we just made
        Next

        xmlSaver.WriteFullEndElement() 'close default_actions
    End Sub

    ''' <summary>
    ''' Runs after a change has been applied, so the snapshot holds the state after the edit. The
    ''' top of undoStack is therefore always the current state.
    ''' </summary>
    Private Sub saveEditData()
        ' Any other edit ends a run of changes to one number box.
        lastControlName = ""
        Dim currentEdit As EditSlot = getEditData()
        undoStack.Push(currentEdit.Clone())
        ' The bottom snapshot is the base state. Undo is only offered once there is an older
        ' snapshot beneath the current one to return to.
        If undoStack.Count > 1 Then menuEditOptionUndo.Enabled = True
        ' A fresh edit breaks the redo path, so any redone states are dropped.
        clearRedo()
        unsavedData = True
    End Sub

    ' Edit Data -----------------------------------------------------------'
    '----------------------------------------------------------------------'

    Private Function getEditData() As EditSlot
        ' Captures a cloned character together with the tab and every selection index. A later
        ' restore can then return the user to the place where the edit happened.
        getEditData = New EditSlot
        With getEditData
            .charData = activeCharacter.Clone()
            .tabID = tabControl.SelectedIndex
            .actionID = activeAction
            .frameID = activeFrame
            .projectileID = activeProjectile
            .boxType = activeBoxType
            .boxID = activeBoxID
        End With
    End Function

    ''' <summary>
    ''' Example: with undoStack [A, B, C] and C current, C is copied to redo and popped. B's
    ''' character data is restored using C's tab and selections, leaving [A, B]. One more undo
    ''' leaves [A] and disables Undo.
    ''' </summary>
    Private Sub undoLastEdit()
        redoStack.Push(undoStack.Peek().Clone())
        menuEditOptionRedo.Enabled = True
        ' Arguments are evaluated left to right, so Pop removes the current state before Peek
        ' reads the older one beneath it. The popped slot supplies the view and the peeked slot
        ' supplies the data.
        getDataFromPastEdit(undoStack.Pop().Clone(), undoStack.Peek().Clone())
        If undoStack.Count < 2 Then menuEditOptionUndo.Enabled = False
    End Sub

    Private Sub clearUndo()
        undoStack.Clear()
        menuEditOptionUndo.Enabled = False
    End Sub

    ''' <summary>
    ''' The top redo snapshot supplies both the character and the view, then moves back onto
    ''' undoStack as the current state. Example: after the undo above, redo [C] restores C, undo
    ''' becomes [A, B, C], and redo empties so Redo is disabled.
    ''' </summary>
    Private Sub redoLatestEdit()
        getDataFromPastEdit(redoStack.Peek().Clone(), redoStack.Peek().Clone())
        undoStack.Push(redoStack.Pop().Clone())
        menuEditOptionUndo.Enabled = True
        If redoStack.Count < 1 Then menuEditOptionRedo.Enabled = False
    End Sub

    Private Sub clearRedo()
        redoStack.Clear()
        menuEditOptionRedo.Enabled = False
    End Sub

    ''' <summary>
    ''' currentEdit decides which tab and selections are shown, while pastEdit supplies the
    ''' character data that is loaded.
    ''' </summary>
    Private Sub getDataFromPastEdit(ByVal currentEdit As EditSlot, ByVal pastEdit As EditSlot)
        ' An undo or redo ends a run of changes to one number box.
        lastControlName = ""
        activeCharacter = pastEdit.charData.Clone()

        ' Get action ID for each section of the program
        Select Case currentEdit.tabID
            ' Selections deeper than the tab being returned to are reset. The Character and Action
            ' tabs keep only the action, the Frame tab also keeps frame and projectile, and the
            ' box tab keeps everything.
            Case Tabs.Character, Tabs.Action ' Character, Action Specs
                activeAction = currentEdit.actionID
                activeFrame = 0
                activeProjectile = 0
                activeBoxType = BoxType.Hurtbox
                activeBoxID = 0
            Case Tabs.Frame ' Animation Specs
                activeAction = currentEdit.actionID
                activeFrame = currentEdit.frameID
                activeProjectile = currentEdit.projectileID
                activeBoxType = BoxType.Hurtbox
                activeBoxID = 0
            Case Tabs.CollisionBoxes ' Boxes
                activeAction = currentEdit.actionID
                activeFrame = currentEdit.frameID
                activeProjectile = currentEdit.projectileID
                activeBoxType = currentEdit.boxType
                activeBoxID = currentEdit.boxID
        End Select

        ' Clamping is required because the restored character can have fewer actions, frames or
        ' boxes than the snapshot whose indexes are reused. The refresh chain indexes those lists
        ' directly.
        fixOffboundSelections()
        ' The tab is switched only after the selection indexes are settled and clamped.
        tabControl.SelectedIndex = currentEdit.tabID
        ' Undo and redo both count as changes that have not been saved yet.
        unsavedData = True
        updateCharFields()

    End Sub

    ''' <summary>
    ''' Clamps each selection index from action downward, because each list's size depends on the
    ''' item chosen above it. It only lowers indexes that are too high and never raises one.
    ''' </summary>
    Private Sub fixOffboundSelections()
        Dim numActions As Integer = activeCharacter.actionList.Count
        Dim numFrames As Integer
        Dim numHurtbox As Integer
        Dim numHitbox As Integer
        Dim numProjectiles As Integer

        If activeAction > numActions - 1 Then activeAction = numActions - 1
        ' Reading the frame count relies on activeAction being a valid index after the clamp
        ' above, which needs at least one action.
        numFrames = activeCharacter.actionList(activeAction).frames.Count

        If activeFrame > numFrames - 1 Then activeFrame = numFrames - 1
        numProjectiles = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count

        ' A frame may have no projectiles. Index 0 then stays as a placeholder, and
        ' checkNoProjectiles keeps it from being read.
        If activeProjectile > numProjectiles - 1 Then
            If numProjectiles <= 0 Then
                activeProjectile = 0
            Else
                activeProjectile = numProjectiles - 1
            End If
        End If

        numHurtbox = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count
        numHitbox = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count

        ' With 3 hitboxes and activeBoxID 5 the ID becomes 2, and with none it becomes 0.
        If activeBoxType = BoxType.Hurtbox And activeBoxID > numHurtbox - 1 Then
            If numHurtbox <= 0 Then
                activeBoxID = 0
            Else
                activeBoxID = numHurtbox - 1
            End If
        ElseIf activeBoxType = BoxType.Hitbox And activeBoxID > numHitbox - 1 Then
            If numHitbox <= 0 Then
                activeBoxID = 0
            Else
                activeBoxID = numHitbox - 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts the refresh chain. Loading the character tab cascades into the action, frame and box
    ''' fields.
    ''' </summary>
    Private Sub updateCharFields()

        ' Character Tab ----------------------------------------------------'
        '-------------------------------------------------------------------'
        tabChar_txtName.Text = activeCharacter.name
        Me.Text = activeCharacter.name + " - Character Editor"
        tabChar_numStamina.Text = activeCharacter.stamina
        tabChar_numSpeed.Text = activeCharacter.speed
        tabChar_numStunThreshold.Text = activeCharacter.stunThreshold
        tabChar_txtMugshot.Text = activeCharacter.mugFile
        ' The old image is disposed only after the new one has replaced it, so the picture box
        ' never holds a disposed image. If FromFile throws, the old image stays in place.
        Dim oldMugshot As Image = tabChar_picMugshot.Image
        tabChar_picMugshot.Image = Image.FromFile("characters/" + activeCharacter.mugFile)
        If oldMugshot IsNot Nothing Then oldMugshot.Dispose()
        tabChar.Refresh()
        updateDefaultActions()
        updateActionFields()
    End Sub

    ''' <summary>
    ''' Each ComboBox in the group has a Tag that is a key of defaultActions. Its items are rebuilt
    ''' from the action names so that item indexes match actionList indexes.
    ''' </summary>
    Private Sub updateDefaultActions()

        For Each groupControl In tabChar_grpDefaultActions.Controls
            If TypeOf groupControl Is ComboBox Then
                groupControl.Items.clear()
                For Each charAction As Action In activeCharacter.actionList
                    groupControl.Items.Add(charAction.name)
                Next
                ' The stored number is used as an action index. It therefore has to be within 0 to
                ' actionList.Count - 1, and the Tag has to exist as a key.
                groupControl.SelectedIndex = activeCharacter.defaultActions.Item(groupControl.Tag)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Checks the image by loading it and disposing it at once, returning False on any exception.
    ''' showInvalidPath chooses between a message that gives the full path and a short generic one.
    ''' </summary>
    Private Function checkMugshot(ByVal filepath As String, showInvalidPath As Boolean) As Boolean
        Try
            Dim file = Image.FromFile("characters/" + filepath)
            file.Dispose()
            checkMugshot = True
        Catch ex As Exception
            If showInvalidPath Then
                MessageBox.Show("The character's mugshot doesn't exist or is not a valid image file:" + Environment.NewLine +
                                Environment.NewLine + "characters/" + filepath, "Invalid Mugshot", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Invalid filepath.", "Invalid Mugshot", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            checkMugshot = False
        End Try
    End Function


    ' Action Tab ------------------------------------------------------'
    '-------------------------------------------------------------------'
    Private Sub updateActionFields()
        ' Loads the action tab's fields, then rebuilds the action list, reloads the sprite,
        ' redraws the offset view and continues down to the frame fields.
        tabAction_txtName.Text = activeCharacter.actionList(activeAction).name
        tabAction_txtFilepath.Text = activeCharacter.actionList(activeAction).filepath
        tabAction_numWidth.Value = activeCharacter.actionList(activeAction).width
        tabAction_numHeight.Value = activeCharacter.actionList(activeAction).height
        tabAction_cmbCondition.SelectedIndex = activeCharacter.actionList(activeAction).condition
        tabAction_chkMultihit.Checked = activeCharacter.actionList(activeAction).multiHit
        ' The range is set before Value because NumericUpDown rejects a value outside Minimum to
        ' Maximum. Example: a width of 64 allows offsets from -64 to 64.
        tabAction_numX_Offset.Maximum = activeCharacter.actionList(activeAction).width
        tabAction_numX_Offset.Minimum = -1 * activeCharacter.actionList(activeAction).width
        tabAction_numX_Offset.Value = activeCharacter.actionList(activeAction).x_offset

        ' The list box is rebuilt before SelectedIndex is set, so the index points at the current
        ' names.
        updateActionListBox()
        tabAction_listActions.SelectedIndex = activeAction
        ' At least one action must remain, so Remove is disabled when only one action is left.
        If activeCharacter.actionList.Count <= 1 Then
            tabAction_btnRemoveAction.Enabled = False
        Else
            tabAction_btnRemoveAction.Enabled = True
        End If
        ' The sprite and canvasOffset are refreshed before the offset picture is invalidated,
        ' because the drawing uses both.
        loadNewSprite()
        tabAction_picX_Offset.Invalidate()
        updateFrameFields()
    End Sub

    Private Sub updateActionListBox()
        tabAction_listActions.Items.Clear() 'clear it before refreshing it

        For Each charAction As Action In activeCharacter.actionList
            tabAction_listActions.Items.Add(charAction.name)
        Next
    End Sub

    ''' <summary>
    ''' The previous sprite is disposed before loading the new one, which assumes sprite already
    ''' holds an image.
    ''' </summary>
    Private Sub loadNewSprite()
        sprite.Dispose()
        sprite = Image.FromFile("characters/" + activeCharacter.actionList(activeAction).filepath)
        ' Sprites sit on the canvas bottom. With a sprite height of 120, the sprite top and every
        ' drawn offset start at y 106.
        canvasOffset = CANVAS_HEIGHT - activeCharacter.actionList(activeAction).height 'for x offset and basically everything drawn
    End Sub

    ''' <summary>
    ''' Probes the spritesheet the same way checkMugshot does. No return type is declared, so the
    ''' Boolean comes back as an Object.
    ''' </summary>
    Private Function checkSpriteFilepath(ByVal filepath As String)
        Try
            Dim file = Image.FromFile("characters/" + filepath)
            file.Dispose()
            checkSpriteFilepath = True
        Catch ex As Exception
            MessageBox.Show("This spritesheet does not exist or is not a valid image file:" + Environment.NewLine +
                            Environment.NewLine + "characters/" + filepath, "Invalid Spritesheet", MessageBoxButtons.OK, MessageBoxIcon.Error)
            checkSpriteFilepath = False
        End Try
    End Function

    ''' <summary>
    ''' Keeps each projectile's position on the canvas when the action's height changes. Example:
    ''' canvasOffset 100 and a height increase of 20 give newY 80 and offset -20, so every y_offset
    ''' grows by 20 and 80 + (y + 20) equals 100 + y.
    ''' </summary>
    Private Sub moveOffboundProjectiles(newHeight As Integer)
        Dim newY As Integer = CANVAS_HEIGHT - newHeight
        ' canvasOffset must still hold the old origin here, so this has to run before
        ' loadNewSprite recomputes it.
        Dim offset As Integer = newY - canvasOffset

        For Each actionFrame As Frame In activeCharacter.actionList(activeAction).frames
            For Each frameProjectile As Projectile In actionFrame.projectiles
                With frameProjectile
                    .y_offset -= offset
                End With
            Next
        Next

    End Sub

    ''' <summary>
    ''' The arrow keys move the offset by one within the range -width to width, then the action
    ''' fields are reloaded.
    ''' </summary>
    Private Sub changeX_Offset(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Left And activeCharacter.actionList(activeAction).x_offset > tabAction_numX_Offset.Minimum Then
            activeCharacter.actionList(activeAction).x_offset -= 1
        End If

        If e.KeyCode = Keys.Right And activeCharacter.actionList(activeAction).x_offset < activeCharacter.actionList(activeAction).width Then
            activeCharacter.actionList(activeAction).x_offset += 1
        End If

        updateActionFields()
    End Sub

    ''' <summary>
    ''' Shades the strip between the sprite's edge and its start marker, down to the canvas bottom.
    ''' A positive offset is measured from the left edge and a negative one from the right. Example:
    ''' width 64 and offset -10 give a strip at x 54 that is 10 wide, with the line at x 54.
    ''' </summary>
    Private Sub drawX_Offset(ByVal canvas As Graphics)
        ' An alpha of 100 keeps the tint translucent over the sprite. The brush is disposed at the
        ' end, while Pens.White is a shared system pen and is left alone.
        Dim pinkTint As New SolidBrush(Color.FromArgb(100, 255, 0, 255))
        Dim linePoint As Point
        Dim endPoint As Point
        Dim displayDimensions As Rectangle

        ' Draw Start Marker on the canvas

        ' For positive Offset
        If activeCharacter.actionList(activeAction).x_offset >= 0 Then
            displayDimensions = New Rectangle(0, canvasOffset, activeCharacter.actionList(activeAction).x_offset, activeCharacter.actionList(activeAction).height)
            linePoint = New Point(activeCharacter.actionList(activeAction).x_offset, canvasOffset)
            endPoint = New Point(activeCharacter.actionList(activeAction).x_offset, CANVAS_HEIGHT)
        Else ' for negative offset
            displayDimensions = New Rectangle(activeCharacter.actionList(activeAction).width + activeCharacter.actionList(activeAction).x_offset, canvasOffset, -1 * activeCharacter.actionList(activeAction).x_offset, activeCharacter.actionList(activeAction).height)
            linePoint = New Point(activeCharacter.actionList(activeAction).width + activeCharacter.actionList(activeAction).x_offset, canvasOffset)
            endPoint = New Point(activeCharacter.actionList(activeAction).width + activeCharacter.actionList(activeAction).x_offset, CANVAS_HEIGHT)
        End If

        canvas.FillRectangle(pinkTint, displayDimensions)
        canvas.DrawLine(Pens.White, linePoint, endPoint)
        pinkTint.Dispose()
    End Sub

    ''' <summary>
    ''' The dialog works on a clone, so Cancel leaves the action untouched. On OK the edited action
    ''' replaces it and a snapshot is saved.
    ''' </summary>
    Private Sub editInputs()
        Dim inputForm As New EditInputs(activeCharacter.actionList(activeAction).Clone())
        inputForm.ShowDialog()
        If inputForm.clickedOK Then
            activeCharacter.actionList(activeAction) = inputForm.editedAction
            saveEditData()
        End If
    End Sub

    ''' <summary>
    ''' Show opens the preview without blocking, so the editor stays usable while it is open.
    ''' </summary>
    Private Sub previewAnimation()
        Dim preview As New PreviewAnimation(activeCharacter.name, activeCharacter.actionList(activeAction))
        preview.Show()
    End Sub

    ' Animation Tab ----------------------------------------------------'
    '--------------------------------------------------------------------'

    Private Sub updateFrameFields()
        ' The frame counter label shows the total number of frames. The cycle box shows the
        ' zero-based activeFrame plus one.
        tabFrame_lblMaxFrame.Text = "/ " + activeCharacter.actionList(activeAction).frames.Count.ToString
        tabFrame_numCycleFrame.Maximum = activeCharacter.actionList(activeAction).frames.Count + 1  'NOTE: 1-based
        tabFrame_numCycleFrame.Value = activeFrame + 1  'NOTE: 1-based

        tabFrame_numDuration.Value = activeCharacter.actionList(activeAction).frames(activeFrame).duration
        tabFrame_cmbCancelable.SelectedIndex = activeCharacter.actionList(activeAction).frames(activeFrame).cancelable
        tabFrame_numMoveX.Value = activeCharacter.actionList(activeAction).frames(activeFrame).move_x
        tabFrame_numMoveY.Value = activeCharacter.actionList(activeAction).frames(activeFrame).move_y
        tabFrame_txtSfxFilepath.Text = activeCharacter.actionList(activeAction).frames(activeFrame).sfxFilepath

        ' At least one frame must remain, so removing the last frame is disabled when only one is
        ' left.
        If activeCharacter.actionList(activeAction).frames.Count <= 1 Then
            tabFrame_btnRemoveLastFrame.Enabled = False
        Else
            tabFrame_btnRemoveLastFrame.Enabled = True
        End If

        ' Projectile fields are loaded only when the frame has at least one projectile. The
        ' boundaries are set before the values so that each value fits its range.
        If Not checkNoProjectiles() Then
            updateProjectileNumBoundaries()
            tabFrame_numProjectX.Value = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).x_offset
            tabFrame_numProjectY.Value = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).y_offset
            tabFrame_numProjectSpeedX.Value = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).x_speed
            tabFrame_numProjectSpeedY.Value = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).y_speed
            tabFrame_txtProjectileFilepath.Text = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile).filepath
            tabFrame_picProjectile.Cursor = Cursors.NoMove2D
            ' Order matters when the previous frame had no projectiles and left the range at 0 to
            ' 0. Example: with 2 projectiles and activeProjectile 1, Maximum becomes 2, Value
            ' becomes 2 and then Minimum rises to 1, each inside the range current at that moment.
            tabFrame_numCycleProjectiles.Maximum = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count
            tabFrame_numCycleProjectiles.Value = activeProjectile + 1
            tabFrame_numCycleProjectiles.Minimum = 1
            updateProjectileNumBoundaries()
        End If
        ' The label reads the cycle maximum, so a frame without projectiles shows "/ 0".
        tabFrame_lblMaxProjectile.Text = "/ " + tabFrame_numCycleProjectiles.Maximum.ToString
        tabFrame_picProjectile.Invalidate()
        updateBoxFields()
    End Sub

    ''' <summary>
    ''' The X maximum keeps the projectile inside the canvas width. The Y minimum of -canvasOffset
    ''' lets it reach the canvas top, and the Y maximum keeps its bottom inside the sprite's height.
    ''' Example: canvasOffset 100, height 120 and projectile height 20 give a Y range of -100 to
    ''' 100.
    ''' </summary>
    Private Sub updateProjectileNumBoundaries()
        Dim currentProjectile = activeCharacter.actionList(activeAction).frames(activeFrame).projectiles(activeProjectile)
        tabFrame_numProjectX.Maximum = CANVAS_WIDTH - currentProjectile.width
        tabFrame_numProjectY.Minimum = -1 * canvasOffset
        tabFrame_numProjectY.Maximum = activeCharacter.actionList(activeAction).height - currentProjectile.height 'NOTE: Projectiles can have negative y_offset
    End Sub

    ' Returns true if the current frame contains no projectiles, else returns false
    Private Function checkNoProjectiles() As Boolean
        ' The empty state disables every projectile control and zeroes the values. Minimum is
        ' lowered to 0 before Value and Maximum so the value 0 is accepted.
        If activeCharacter.actionList(activeAction).frames(activeFrame).projectiles.Count <= 0 Then
            For Each numerical As Control In tabFrame_pnlProjectDimensions.Controls
                numerical.Enabled = False
            Next
            tabFrame_pnlProjectDimensions.Enabled = False
            tabFrame_btnRemoveProjectile.Enabled = False
            tabFrame_txtProjectileFilepath.Enabled = False
            tabFrame_picProjectile.Cursor = Cursors.No
            tabFrame_numCycleProjectiles.Minimum = 0
            tabFrame_numCycleProjectiles.Value = 0
            tabFrame_numCycleProjectiles.Maximum = 0

            For Each numerical In tabFrame_pnlProjectDimensions.Controls
                If TypeOf numerical Is NumericUpDown Then
                    numerical.Value = 0
                End If
            Next

            tabFrame_txtProjectileFilepath.Text = ""
            Return True
        End If

        ' Controls are enabled again here, because a previous frame with no projectiles may have
        ' left them disabled.
        For Each numerical As Control In tabFrame_pnlProjectDimensions.Controls
            numerical.Enabled = True
        Next
        tabFrame_pnlProjectDimensions.Enabled = True
        tabFrame_btnRemoveProjectile.Enabled = True
        tabFrame_txtProjectileFilepath.Enabled = True

        Return False
    End Function

    ''' <summary>
    ''' Tests the sound by starting it in the background and stopping it at once. Play throws if the
    ''' file can't be opened or played. Stopping also ends any other sound playing through
    ''' My.Computer.Audio.
    ''' </summary>
    Private Function checkSfxFile(ByVal filepath As String) As Boolean
        Try
            My.Computer.Audio.Play("characters/" + filepath, AudioPlayMode.Background)
            My.Computer.Audio.Stop()
            checkSfxFile = True
        Catch ex As Exception
            MessageBox.Show("This sound file doesn't exist or is not a valid audio file:" + Environment.NewLine +
                    Environment.NewLine + "characters/" + filepath, "Invalid SFX", MessageBoxButtons.OK, MessageBoxIcon.Error)
            checkSfxFile = False
        End Try
    End Function

    ''' <summary>
    ''' Runs in two stages, and the result stays True unless one of them fails. The spritesheet
    ''' stage runs only after parsing succeeds, because loadProjectileXML needs a readable file, so
    ''' at most one message is shown.
    ''' </summary>
    Private Function checkProjectileXML(ByVal filepath As String) As Boolean
        checkProjectileXML = True

        ' Check if the file can be parsed
        If Not tryXML("characters/" + filepath, "f849udjQMoh7") Then
            Dim errorMessage As String =
                "This projectile file doesn't exist or is in incorrect format:" + Environment.NewLine +
                Environment.NewLine +
                "characters/" + filepath
            MessageBox.Show(errorMessage, "Invalid Projectile", MessageBoxButtons.OK, MessageBoxIcon.Error)
            checkProjectileXML = False
        End If

        ' Check if its spritesheet file can be found
        If checkProjectileXML Then
            Dim loadedProjectile = loadProjectileXML(filepath)
            ' The spritesheet path inside the projectile file is also resolved under the
            ' "characters/" folder.
            If Not My.Computer.FileSystem.FileExists("characters/" + loadedProjectile.spritesheet) Then
                Dim errorMessage As String =
                "The spritesheet for " + filepath + " doesn't exist:" + Environment.NewLine +
                Environment.NewLine +
                "characters/" + loadedProjectile.spritesheet
                MessageBox.Show(errorMessage, "Invalid Projectile Spritesheet", MessageBoxButtons.OK, MessageBoxIcon.Error)
                checkProjectileXML = False
            End If
        End If

    End Function

End Class
