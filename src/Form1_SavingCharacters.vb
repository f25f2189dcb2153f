' Reads and writes character XML files for the editor, and keeps the sprite preview and the tab
' fields in step with the loaded character. Loading first checks the file's verification code with
' tryXML. It then parses the file twice through setAttributes: once into tempActionList on a clone
' of the open character, to check the format and the external files, and again into the live
' action list only if both checks pass. Parsing goes from actions down to input steps, frames,
' hurtboxes, hitboxes and projectiles, and any malformed piece makes its parent return Nothing.
' Saving writes the same element and attribute names under sidewalk_champion, and ends with the
' verification element the loader looks for.
Imports System.Xml
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Sprite Preview"
    ''' <summary>
    ''' Draws one frame of the current action from the sprite sheet. The frames sit side by side,
    ''' each one action width wide, so frame N starts at x = width * N. For example, width 96 and
    ''' frame 3 give a source rectangle starting at x 288.
    ''' </summary>
    Private Sub updateSprite(canvas As Graphics, frame As Integer)
        ' Clearing first stops the previous frame from showing through when the new one is
        ' smaller.
        canvas.Clear(Color.PowderBlue)

        Dim sourceRect As Rectangle
        ' The source rectangle always starts at y 0, so each frame is taken from the top row of
        ' the sheet.
        Dim sourceX As Integer = activeCharacter.actionList(activeAction).width * frame
        ' canvasOffset is set on load to CANVAS_HEIGHT minus the action height, so the frame's
        ' bottom edge lines up with the canvas bottom.
        Dim destRect As New Rectangle(0, canvasOffset, activeCharacter.actionList(activeAction).width, activeCharacter.actionList(activeAction).height)
        sourceRect = New Rectangle(sourceX, 0, activeCharacter.actionList(activeAction).width, activeCharacter.actionList(activeAction).height)

        canvas.FillRectangle(Brushes.Lime, 0, canvasOffset, activeCharacter.actionList(activeAction).width, activeCharacter.actionList(activeAction).height)
        ' The destination is the frame's own size, so the copy is unscaled and drawn at
        ' canvasOffset. The lime fill behind it shows the frame's bounds.
        canvas.DrawImage(sprite, destRect, sourceRect, GraphicsUnit.Pixel)
    End Sub
#End Region

#Region "Field Updates"
    ''' <summary>
    ''' Refreshes only the fields of the visible tab. Nothing happens until a file has loaded,
    ''' because the field updates read from activeCharacter's action data.
    ''' </summary>
    Private Sub updateCurrentTab()
        If loadedFile = True Then
            ' Any tab index outside the four Tabs cases is ignored.
            Select Case tabControl.SelectedIndex
                Case Tabs.Character
                    updateCharFields()
                Case Tabs.Action
                    updateActionFields()
                Case Tabs.Frame
                    updateFrameFields()
                Case Tabs.CollisionBoxes
                    updateBoxFields()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Repeated changes to the same spinner pop the top of undoStack before saveEditData runs
    ''' again, so a run of clicks on one control does not pile up an entry per click. The Count &gt;
    ''' 1 test keeps the bottom entry from ever being popped.
    ''' </summary>
    Private Sub updateNumericUpDown(sender As NumericUpDown)
        If sender.Name = lastControlName And undoStack.Count > 1 Then
            undoStack.Pop()
        End If

        saveEditData()
        ' Remembered so the next change can tell whether it comes from the same control.
        lastControlName = sender.Name
    End Sub
#End Region

#Region "Load and Save Character Files"
    ''' <summary>
    ''' Returns True when the user agrees to drop unsaved edits.
    ''' </summary>
    Private Function confirmLoadCharacter() As Boolean
        ' Button2, which is No, is the default, so pressing Enter keeps the current edits.
        Dim loadWarning = MessageBox.Show("This character file has unsaved edits." + Environment.NewLine + "Are you sure you wish to load another character?",
                                          "Unsaved Data",
                                          MessageBoxButtons.YesNo,
                                          MessageBoxIcon.Exclamation,
                                          MessageBoxDefaultButton.Button2)

        If loadWarning = System.Windows.Forms.DialogResult.No Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Loads a character chosen through an open-file dialog. The logic matches the overload that
    ''' takes a path, apart from where the path comes from.
    ''' </summary>
    Private Sub loadCharacter()
        If unsavedData = True Then
            If confirmLoadCharacter() = False Then Exit Sub
        End If

        Dim fileDialog As New OpenFileDialog()
        fileDialog.Filter = "XML Files (*.xml)|*.xml"
        fileDialog.FilterIndex = 1

        ' The dialog result is not checked. A cancelled dialog leaves FileName empty, and the test
        ' below catches that.
        fileDialog.ShowDialog()

        If fileDialog.FileName <> "" Then
            Dim xmlFilepath As String = fileDialog.FileName

            ' tryXML loads the whole document just to check the verification code. The file is
            ' then loaded a second time for parsing.
            If tryXML(xmlFilepath, VERIFY_CHAR_CODE) = True Then
                Dim charFile As XDocument = XDocument.Load(xmlFilepath)

                ' This first parse goes into the scratch list and into a copy of the open
                ' character. The action list in use is only cleared and refilled after the file has
                ' parsed and all its external files have been found; a refused file puts the open
                ' character back.
                Dim openCharacter As Character = activeCharacter
                ' loadCharacterAttributesFromXML and loadDefaultActions write straight into
                ' activeCharacter, so the first parse runs on a clone. checkAllExternalFiles also
                ' reads the mugshot from that clone.
                activeCharacter = openCharacter.Clone()
                If setAttributes(charFile, tempActionList) = True Then
                    ' The external files are checked against the scratch list, because the live
                    ' action list is still the old character's.
                    If checkAllExternalFiles(tempActionList) = True Then
                        resetEditorVariables()
                        activeCharacter.actionList.Clear()
                        ' The second parse is expected to succeed, since the same document just
                        ' passed the first one. Its result is not checked.
                        setAttributes(charFile, activeCharacter.actionList)

                        charFilepath = xmlFilepath
                        ' Image.FromFile keeps its file open until disposal, so the old sheet is
                        ' released before it is replaced.
                        If sprite IsNot Nothing Then sprite.Dispose()
                        ' The action filepath is relative to a "characters" folder, which is
                        ' resolved against the working directory.
                        sprite = Image.FromFile("characters/" + activeCharacter.actionList(activeAction).filepath)
                        ' The offset depends on the action now selected. Changing activeAction
                        ' without recomputing it would put the frame in the wrong place
                        ' vertically.
                        canvasOffset = CANVAS_HEIGHT - activeCharacter.actionList(activeAction).height

                        Me.Text = activeCharacter.name + " - Character Editor"

                        loadedFile = True
                        menuFileOptionSaveCharacter.Enabled = True
                        menuFileOptionSaveCharacterAs.Enabled = True
                        menuEdit.Enabled = True
                        menuAction.Enabled = True
                        tabControl.Visible = True

                        ' The view returns to the Character tab on every load.
                        tabControl.SelectedIndex = Tabs.Character
                        ' unsavedData is set to False after saveEditData, so the state just loaded
                        ' starts out as saved whatever saveEditData does to that flag.
                        saveEditData()
                        unsavedData = False

                        updateCharFields()
                    Else
                        activeCharacter = openCharacter
                    End If
                Else
                    activeCharacter = openCharacter
                End If

                tempActionList.Clear() ' Clear after setting editor variables
            Else
                MessageBox.Show("Invalid file. Please make sure to only use files created with this editor.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the character at a given path, with no dialog. It follows the same two-pass load as
    ''' the dialog version.
    ''' </summary>
    Private Sub loadCharacter(charpath As String)
        If unsavedData = True Then
            If confirmLoadCharacter() = False Then Exit Sub
        End If

        If tryXML(charpath, VERIFY_CHAR_CODE) = True Then
            Dim charFile As XDocument = XDocument.Load(charpath)

            Dim openCharacter As Character = activeCharacter
            ' The clone is used here for the same reason as in the dialog version: the first parse
            ' writes attributes into activeCharacter.
            activeCharacter = openCharacter.Clone()
            If setAttributes(charFile, tempActionList) = True Then
                If checkAllExternalFiles(tempActionList) = True Then
                    resetEditorVariables()
                    activeCharacter.actionList.Clear()
                    setAttributes(charFile, activeCharacter.actionList)

                    charFilepath = charpath
                    If sprite IsNot Nothing Then sprite.Dispose()
                    sprite = Image.FromFile("characters/" + activeCharacter.actionList(activeAction).filepath)
                    canvasOffset = CANVAS_HEIGHT - activeCharacter.actionList(activeAction).height

                    Me.Text = activeCharacter.name + " - Character Editor"

                    loadedFile = True
                    menuFileOptionSaveCharacter.Enabled = True
                    menuFileOptionSaveCharacterAs.Enabled = True
                    menuEdit.Enabled = True
                    menuAction.Enabled = True
                    tabControl.Visible = True

                    tabControl.SelectedIndex = Tabs.Character
                    saveEditData()
                    unsavedData = False

                    updateCharFields()
                Else
                    activeCharacter = openCharacter
                End If
            Else
                activeCharacter = openCharacter
            End If

            tempActionList.Clear() ' Clear after setting editor variables
        Else
            MessageBox.Show("Invalid file. Please make sure to only use files created with this editor.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the file loads as XML and sidewalk_champion/verification has a code
    ''' attribute equal to verifyCode. Any exception, such as a missing file or malformed XML, gives
    ''' False.
    ''' </summary>
    Private Function tryXML(filepath As String, verifyCode As String) As Boolean
        Dim charFile As XDocument

        Try
            charFile = XDocument.Load(filepath)
            ' If the verification element or its code attribute is absent, @code yields Nothing
            ' and ToString throws. The Catch turns that into False.
            Dim xmlVerify As String = charFile.<sidewalk_champion>.<verification>.@code.ToString()

            If xmlVerify <> verifyCode Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Fills actions from the document and returns False on any format error. In that case it shows
    ''' the corruption message itself, so callers just return.
    ''' </summary>
    Private Function setAttributes(charFile As XDocument, ByRef actions As List(Of Action)) As Boolean
        Dim loadedSuccessfully As Boolean = True

        If loadCharacterAttributesFromXML(charFile) = False Then
            loadedSuccessfully = False
        End If

        ' The list is cleared even if the character attributes already failed, so a failed parse
        ' never leaves old actions mixed with new ones.
        actions.Clear()

        ' Once any earlier step has failed, later valid actions are no longer added. The loop
        ' still runs to its end.
        For Each element As XElement In charFile.Elements("sidewalk_champion").Elements("character").Descendants("action")
            Dim newAction As Action = loadActionFromXML(element)

            If newAction Is Nothing Then
                loadedSuccessfully = False
            ElseIf loadedSuccessfully = True Then
                actions.Add(newAction)
            End If
        Next

        ' Default actions are read even after an earlier failure, but a failure here also counts
        ' as corruption.
        If loadDefaultActions(charFile) = False Then loadedSuccessfully = False

        If loadedSuccessfully = False Then
            MessageBox.Show("The format of this character file is corrupted.",
                            "File Corrupted", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Copies the five character attributes from the character element. A missing attribute leaves
    ''' its field Nothing, which the check below rejects.
    ''' </summary>
    Private Function loadCharacterAttributesFromXML(charFile As XDocument) As Boolean
        activeCharacter.name = charFile.<sidewalk_champion>.<character>.@name
        activeCharacter.mugFile = charFile.<sidewalk_champion>.<character>.@mugshot
        activeCharacter.stamina = charFile.<sidewalk_champion>.<character>.@stamina
        activeCharacter.speed = charFile.<sidewalk_champion>.<character>.@speed
        activeCharacter.stunThreshold = charFile.<sidewalk_champion>.<character>.@stun_threshold

        ' For strings, VB's = Nothing is also true for an empty string, so empty values are
        ' rejected as well. Or evaluates every operand; it does not short-circuit.
        If activeCharacter.name = Nothing Or
           activeCharacter.mugFile = Nothing Or
           activeCharacter.stamina = Nothing Or
           activeCharacter.speed = Nothing Or
           activeCharacter.stunThreshold = Nothing Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Builds one Action from an action element, or returns Nothing if it is malformed.
    ''' </summary>
    Private Function loadActionFromXML(actionElement As XElement) As Action
        Dim newAction As New Action

        Try
            ' A missing attribute makes Attribute return Nothing, so .Value throws. Non-numeric
            ' text makes Convert.ToInt32 throw. Either way the Catch returns Nothing.
            newAction.name = actionElement.Attribute("name").Value
            newAction.filepath = actionElement.Attribute("filepath").Value
            newAction.width = Convert.ToInt32(actionElement.Attribute("width").Value)
            newAction.height = Convert.ToInt32(actionElement.Attribute("height").Value)
            newAction.x_offset = Convert.ToInt32(actionElement.Attribute("x_offset").Value)
            newAction.condition = Convert.ToInt32(actionElement.Attribute("condition").Value)
            newAction.multiHit = Convert.ToInt32(actionElement.Attribute("multi_hit").Value)
            newAction.priority = Convert.ToInt32(actionElement.Attribute("priority").Value)
            newAction.meterGain = Convert.ToInt32(actionElement.Attribute("meter_gain").Value)
            newAction.meterNeeded = Convert.ToInt32(actionElement.Attribute("meter_needed").Value)
            newAction.proximity = Convert.ToInt32(actionElement.Attribute("proximity").Value)
            newAction.counterStartFrame = Convert.ToInt32(actionElement.Attribute("start_counter_frame").Value)
        Catch ex As Exception
            Return Nothing
        End Try

        ' Read all inputs on this action
        For Each element As XElement In actionElement.Elements("input_list").Descendants("input_step")
            Dim newStep As InputStep = loadInputStepFromXML(element)
            newAction.inputList.Add(newStep)
        Next

        ' Read all frames on this action
        For Each element As XElement In actionElement.Descendants("frame")
            Dim newFrame As Frame = loadFrameFromXML(element)

            If newFrame Is Nothing Then
                Return Nothing
            Else
                newAction.frames.Add(newFrame)
            End If
        Next

        Return newAction
    End Function

    ''' <summary>
    ''' Collects the text of each input element, in document order.
    ''' </summary>
    Private Function loadInputStepFromXML(inputStepElement As XElement) As InputStep
        Dim newInputStep As New InputStep

        ' Read all inputs on this input step
        For Each element As XElement In inputStepElement.Descendants("input")
            newInputStep.inputs.Add(element.Value)
        Next

        Return newInputStep
    End Function

    ''' <summary>
    ''' Builds a Frame with its boxes and projectiles. It returns Nothing if the frame's own
    ''' attributes fail to parse or any child fails.
    ''' </summary>
    Private Function loadFrameFromXML(frameElement As XElement) As Frame
        Dim newFrame As New Frame

        Try
            newFrame.duration = Convert.ToInt32(frameElement.Attribute("duration").Value)
            newFrame.cancelable = Convert.ToInt32(frameElement.Attribute("cancelable").Value)
            newFrame.move_x = Convert.ToInt32(frameElement.Attribute("move_x").Value)
            newFrame.move_y = Convert.ToInt32(frameElement.Attribute("move_y").Value)
            ' The sfx attribute must be present, but it may be empty. checkAllSFX skips empty
            ' paths.
            newFrame.sfxFilepath = frameElement.Attribute("sfx").Value
        Catch ex As Exception
            Return Nothing
        End Try

        ' Read all hurtboxes on this frame
        For Each element As XElement In frameElement.Descendants("hurtbox")
            Dim newHurtbox As Hurtbox = loadHurtboxFromXML(element)

            If newHurtbox Is Nothing Then
                Return Nothing
            Else
                newFrame.hurtboxes.Add(newHurtbox)
            End If
        Next

        ' Read all hitboxes on this frame
        For Each element As XElement In frameElement.Descendants("hitbox")
            Dim newHitbox As Hitbox = loadHitboxFromXML(element)

            If newHitbox Is Nothing Then
                Return Nothing
            Else
                newFrame.hitboxes.Add(newHitbox)
            End If
        Next

        ' Read all projectiles on this frame
        For Each element As XElement In frameElement.Descendants("projectile")
            Dim newProjectile As Projectile = loadProjectileFromXML(element)

            If newProjectile Is Nothing Then
                Return Nothing
            Else
                newFrame.projectiles.Add(newProjectile)
            End If
        Next

        Return newFrame
    End Function

    ''' <summary>
    ''' Reads the four geometry values. Any missing or non-numeric value returns Nothing.
    ''' </summary>
    Private Function loadHurtboxFromXML(hurtElement As XElement) As Hurtbox
        Dim newHurtbox As New Hurtbox

        Try
            newHurtbox.x_offset = Convert.ToInt32(hurtElement.Attribute("x_offset").Value)
            newHurtbox.y_offset = Convert.ToInt32(hurtElement.Attribute("y_offset").Value)
            newHurtbox.width = Convert.ToInt32(hurtElement.Attribute("width").Value)
            newHurtbox.height = Convert.ToInt32(hurtElement.Attribute("height").Value)
        Catch ex As Exception
            Return Nothing
        End Try

        Return newHurtbox
    End Function

    ''' <summary>
    ''' Every one of these twelve attributes is required. One bad value rejects the hitbox and,
    ''' through loadFrameFromXML, its frame and action.
    ''' </summary>
    Private Function loadHitboxFromXML(hitElement As XElement) As Hitbox
        Dim newHitbox As New Hitbox

        Try
            newHitbox.x_offset = Convert.ToInt32(hitElement.Attribute("x_offset").Value)
            newHitbox.y_offset = Convert.ToInt32(hitElement.Attribute("y_offset").Value)
            newHitbox.width = Convert.ToInt32(hitElement.Attribute("width").Value)
            newHitbox.height = Convert.ToInt32(hitElement.Attribute("height").Value)
            newHitbox.damage = Convert.ToInt32(hitElement.Attribute("damage").Value)
            newHitbox.hitstun = Convert.ToInt32(hitElement.Attribute("hitstun").Value)
            newHitbox.blockstun = Convert.ToInt32(hitElement.Attribute("blockstun").Value)
            newHitbox.dizzyStun = Convert.ToInt32(hitElement.Attribute("dizzy_stun").Value)
            newHitbox.effect = Convert.ToInt32(hitElement.Attribute("effect").Value)
            newHitbox.highBlock = Convert.ToInt32(hitElement.Attribute("high_block").Value)
            newHitbox.lowBlock = Convert.ToInt32(hitElement.Attribute("low_block").Value)
            newHitbox.knockback = Convert.ToInt32(hitElement.Attribute("knockback").Value)
        Catch ex As Exception
            Return Nothing
        End Try

        Return newHitbox
    End Function

    ''' <summary>
    ''' Starts from the projectile's own XML file when that file passes its verification check. The
    ''' character file's five values then overwrite the same fields.
    ''' </summary>
    Private Function loadProjectileFromXML(projectElement As XElement) As Projectile
        Dim newProjectile As New Projectile
        ' A projectile file that is missing or of another kind is left for checkAllProjectiles to name.
        If tryXML("characters/" & projectElement.@filepath, "f849udjQMoh7") Then newProjectile = loadProjectileXML(projectElement.@filepath)

        Try
            ' If loadProjectileXML returned Nothing, this line throws, and the Catch returns
            ' Nothing.
            newProjectile.filepath = projectElement.Attribute("filepath").Value
            newProjectile.x_offset = Convert.ToInt32(projectElement.Attribute("x_offset").Value)
            newProjectile.y_offset = Convert.ToInt32(projectElement.Attribute("y_offset").Value)
            newProjectile.x_speed = Convert.ToInt32(projectElement.Attribute("x_speed").Value)
            newProjectile.y_speed = Convert.ToInt32(projectElement.Attribute("y_speed").Value)
        Catch ex As Exception
            Return Nothing
        End Try

        Return newProjectile
    End Function

    ''' <summary>
    ''' Fills the values of the keys already in defaultActions from same-named elements under
    ''' default_actions. Elements with other names are ignored. It stops with False at the first key
    ''' that has no element.
    ''' </summary>
    Private Function loadDefaultActions(charFile As XDocument) As Boolean
        ' Looping by index over Keys, rather than For Each over the dictionary, keeps the value
        ' assignment below out of any open enumeration.
        For keyIndex = 0 To activeCharacter.defaultActions.Keys.Count() - 1
            Dim key As String = activeCharacter.defaultActions.Keys.ElementAtOrDefault(keyIndex)

            ' The VB Value extension returns the first matching element's text, or Nothing when no
            ' element matches.
            If charFile.Elements("sidewalk_champion").Elements("character").Elements("default_actions").Descendants(key).Value Is Nothing Then
                Return False
            Else
                activeCharacter.defaultActions.Item(key) = charFile.Elements("sidewalk_champion").Elements("character").Elements("default_actions").Descendants(key).Value
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Every check runs even after one fails, so one load pass examines all missing files.
    ''' </summary>
    Private Function checkAllExternalFiles(actions As List(Of Action))
        Dim allFilesExist As Boolean = True

        If checkMugshot(activeCharacter.mugFile, True) = False Then allFilesExist = False
        If checkAllActionSprites(actions) = False Then allFilesExist = False
        If checkAllSFX(actions) = False Then allFilesExist = False
        If checkAllProjectiles(actions) = False Then allFilesExist = False

        Return allFilesExist
    End Function

    Private Function checkAllActionSprites(actions As List(Of Action)) As Boolean
        Dim allSpritesAvailable As Boolean = True

        For Each action In actions
            If checkSpriteFilepath(action.filepath) = False Then allSpritesAvailable = False
        Next

        Return allSpritesAvailable
    End Function

    Private Function checkAllSFX(actions As List(Of Action)) As Boolean
        Dim allSFXAvailable As Boolean = True

        For Each action In actions
            For Each frame In action.frames
                ' Empty sfx paths count as "no sound" and are not checked.
                If frame.sfxFilepath <> Nothing Then
                    If checkSfxFile(frame.sfxFilepath) = False Then allSFXAvailable = False
                End If
            Next
        Next

        Return allSFXAvailable
    End Function

    ''' <summary>
    ''' Validates the file of every projectile on every frame. Projectile files are checked here
    ''' rather than when they are parsed.
    ''' </summary>
    Private Function checkAllProjectiles(actions As List(Of Action))
        Dim allProjectilesValid As Boolean = True

        For Each action In actions
            For Each frame In action.frames
                If frame.projectiles.Count > 0 Then
                    For Each projectile In frame.projectiles
                        If checkProjectileXML(projectile.filepath) = False Then allProjectilesValid = False
                    Next
                End If
            Next
        Next

        Return allProjectilesValid
    End Function

    ''' <summary>
    ''' Writes the character to a path the user chooses and then makes it the current file path, so
    ''' a later plain save goes there.
    ''' </summary>
    Private Sub saveFileAs()
        Dim fileDialog As New SaveFileDialog()
        fileDialog.Filter = "XML Files (*.xml)|*.xml"
        fileDialog.FilterIndex = 1

        fileDialog.ShowDialog()

        ' A cancelled dialog leaves FileName empty, and an empty string equals Nothing in VB, so
        ' cancelling writes nothing.
        If fileDialog.FileName <> Nothing Then
            saveAllCharacterData(fileDialog.FileName)
            charFilepath = fileDialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole character in the layout the loader expects: sidewalk_champion holds
    ''' character, which holds the attributes, actions and default actions, followed by
    ''' verification.
    ''' </summary>
    Private Sub saveAllCharacterData(xmlPath As String)
        Dim xmlSaver As XmlWriter = XmlWriter.Create(xmlPath, xmlSettings)

        ' Start of document
        xmlSaver.WriteStartDocument()

        ' Root element
        xmlSaver.WriteStartElement("sidewalk_champion")

        ' Required for this file to work
        xmlSaver.WriteStartElement("character")

        writeCharacterData(xmlSaver)

        ' Closing of </character> element
        xmlSaver.WriteFullEndElement()

        ' Verification and closing of </sidewalk_champion> element.
        ' Even if action data writing fails, files can still be verified in this step
        xmlSaver.WriteStartElement("verification")
        ' This has to match the code tryXML checks for, or the editor will refuse the file it just
        ' saved.
        xmlSaver.WriteAttributeString("code", VERIFY_CHAR_CODE)
        xmlSaver.WriteEndElement()
        ' Closes sidewalk_champion. WriteFullEndElement writes an explicit end tag.
        xmlSaver.WriteFullEndElement()

        xmlSaver.WriteEndDocument()
        ' Closing flushes the writer to disk. The unsaved flag is cleared only after that.
        xmlSaver.Close()

        unsavedData = False

        MessageBox.Show("Data saved successfully.")
    End Sub

    ''' <summary>
    ''' Attributes must be written before any child element, because XmlWriter attaches them to the
    ''' open character element only while it has no content.
    ''' </summary>
    Private Sub writeCharacterData(ByRef xmlSaver As XmlWriter)
        With xmlSaver
            ' The attribute names match those read in loadCharacterAttributesFromXML.
            .WriteAttributeString("name", activeCharacter.name)
            .WriteAttributeString("stamina", activeCharacter.stamina)
            .WriteAttributeString("speed", activeCharacter.speed)
            .WriteAttributeString("stun_threshold", activeCharacter.stunThreshold)
            .WriteAttributeString("mugshot", activeCharacter.mugFile)
        End With

        ' Write all character data to the file
        writeActionData(xmlSaver)
        ' Written after the actions, as the last child of character.
        writeDefaultActionList(xmlSaver)
    End Sub

    ''' <summary>
    ''' Writes one action element per entry in the live action list, in list order, so a reload
    ''' keeps the same order.
    ''' </summary>
    Private Sub writeActionData(ByRef xmlSaver As XmlWriter)
        ' Loop through each action and write data on it
        For Each action In activeCharacter.actionList
            ' Create a new action in the XML file for this action
            xmlSaver.WriteStartElement("action")

            ' Write information on this action
            With xmlSaver
                ' The names must match those read in loadActionFromXML.
                .WriteAttributeString("name", action.name)
                .WriteAttributeString("filepath", action.filepath)
                .WriteAttributeString("width", action.width)
                .WriteAttributeString("height", action.height)
                .WriteAttributeString("x_offset", action.x_offset)
                .WriteAttributeString("condition", action.condition)
                .WriteAttributeString("multi_hit", action.multiHit)
                .WriteAttributeString("priority", action.priority)
                .WriteAttributeString("meter_gain", action.meterGain)
                .WriteAttributeString("meter_needed", action.meterNeeded)
                .WriteAttributeString("proximity", action.proximity)
                .WriteAttributeString("start_counter_frame", action.counterStartFrame)
            End With

            ' Check for and write frame and input data on each action
            writeFrameData(xmlSaver, action)
            ' Inputs are written after frames. The loader finds both by element name, so their
            ' order inside an action does not matter to it.
            writeInputData(xmlSaver, action)

            ' Closing of for </action> element
            xmlSaver.WriteFullEndElement()
        Next
    End Sub

#End Region

End Class
