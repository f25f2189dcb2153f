Imports Character_Editor

''' <summary>
''' Drives the main editor form end to end, mostly against a tester character loaded by
''' StartWithTester into a fresh folder taken from the driver's FilePath. Tests raise control
''' events, press shortcut keys or send keystrokes and clicks, then check the loaded character
''' model, the form's controls, private fields read by GetField, and the captions of messages the
''' DialogDriver recorded. Edits pass from a control into the model when the control is left or its
''' value changes, and become undo steps that Ctrl+Z and Ctrl+Y walk through. Load and save
''' round-trip the model through the character XML, and refused input leaves both model and control
''' at their old values.
''' </summary>
Public Class EditorTests

    <Fact>
    Public Sub StartShowsEmptyEditor()
        Using dialogs As New DialogDriver
            Dim editor = StartEditor()
            Assert.True(editor.Visible)
            Assert.Equal("Character Editor", editor.Text)
            Assert.False(editor.tabControl.Visible)
            ' Before any character is loaded the tabs are hidden and the Edit and Current Action
            ' menus are disabled.
            Assert.False(editor.menuEdit.Enabled)
            Assert.False(editor.menuAction.Enabled)
            ' Menu texts carry & accelerator marks, so they are stripped before comparing.
            Assert.Equal({"File", "Edit", "Current Action", "Help"}, editor.menuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text.Replace("&", "")).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub LoadFillsAllTabs()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            ' An empty caption list means the tester loaded with no message, so every external
            ' file it names passed its check.
            Assert.Empty(dialogs.Captions)
            Assert.True(editor.tabControl.Visible)
            Assert.True(editor.menuEdit.Enabled)
            Assert.Equal("Tester", editor.tabChar_txtName.Text)
            ' The walking default points at Kick, the second action, and the combo shows that
            ' action's name.
            Assert.Equal("Kick", editor.tabChar_cmbWalking.Text)
            Assert.Equal({"Punch", "Kick"}, editor.tabAction_listActions.Items.Cast(Of String)().ToArray())
            ' The remaining checks read from the action, frame and boxes tabs, so one load fills
            ' all tabs, not only the visible one.
            Assert.Equal(60D, editor.tabAction_numHeight.Value)
            Assert.Equal(-2D, editor.tabFrame_numMoveY.Value)
            Assert.Equal("hit.wav", editor.tabFrame_txtSfxFilepath.Text)
            Assert.Equal("proj.xml", editor.tabFrame_txtProjectileFilepath.Text)
            Assert.Equal(20D, editor.tabBoxes_numWidth.Value)
        End Using
    End Sub

    <Fact>
    Public Sub LoadRefusesOtherKindsBrokenFilesAndMissingExternals()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            Dim chars = Path.GetDirectoryName(dialogs.FilePath)
            ' The refused files name another character, so what they leave behind shows.
            Dim other = Function(xml As String) xml.Replace("Tester", "Other").Replace("1000", "5")
            ' Each file differs from the tester's XML in one place; a move Y of "high" is not a
            ' number, so the file cannot be parsed.
            File.WriteAllText(Path.Combine(chars, "broken.xml"), other(CharacterXml(moveY:="high")))
            File.WriteAllText(Path.Combine(chars, "nomug.xml"), other(CharacterXml(mugshot:="none.png")))
            File.WriteAllText(Path.Combine(chars, "nosfx.xml"), other(CharacterXml(sfx:="none.wav")))
            File.WriteAllText(Path.Combine(chars, "noproj.xml"), other(CharacterXml().Replace("proj.xml", "none.xml")))
            ' proj.xml is a projectile file rather than a character and should give the generic
            ' Error caption; each other file fails one check and gives its own caption.
            For Each pair In {({"proj.xml", "Error"}), ({"broken.xml", "File Corrupted"}), ({"nomug.xml", "Invalid Mugshot"}),
                              ({"nosfx.xml", "Invalid SFX"}), ({"noproj.xml", "Invalid Projectile"})}
                dialogs.Captions.Clear()
                dialogs.FilePath = Path.Combine(chars, pair(0))
                editor.menuFileOptionLoad.PerformClick()
                Pump()
                Assert.Equal({pair(1)}, dialogs.Captions.ToArray())
            Next
            ' After five refused loads, saving still writes the tester's name and stamina of 1000
            ' to tester.xml, so no refused file replaced the loaded character or its file path.
            PressKey(editor, Keys.Control Or Keys.S)
            Assert.Contains("name=""Tester"" stamina=""1000""", File.ReadAllText(Path.Combine(chars, "tester.xml")))
            ' The rename forces a model read; the mugshot is still mug.png, not none.png from the
            ' refused file.
            TypeAndLeave(editor.tabChar_txtName, "Renamed")
            Assert.Equal({"Renamed", "mug.png"}, {Loaded(editor).name, Loaded(editor).mugFile})
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndSaveAsWriteWhatLoadsBack()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            Dim chars = Path.GetDirectoryName(dialogs.FilePath)
            TypeAndLeave(editor.tabChar_txtName, "Renamed")
            ' Ctrl+S writes back to the file the character was loaded from.
            PressKey(editor, Keys.Control Or Keys.S)
            Assert.Contains("name=""Renamed""", File.ReadAllText(Path.Combine(chars, "tester.xml")))

            dialogs.FilePath = Path.Combine(chars, "copy.xml")
            PressKey(editor, Keys.Control Or Keys.Shift Or Keys.S)
            dialogs.FilePath = Path.Combine(chars, "copy.xml")
            ' Loading the copy replaces the model, so the frame, box, projectile and default
            ' values checked next come from the written XML.
            editor.menuFileOptionLoad.PerformClick()
            Dim frame = Loaded(editor).actionList(0).frames(0)
            Assert.Equal({3, -2}, {frame.move_x, frame.move_y})
            Assert.Equal(4, frame.hitboxes(0).knockback)
            Assert.Equal(60, frame.projectiles(0).x_speed)
            Assert.Equal(1, Loaded(editor).defaultActions("victory"))

            dialogs.FilePath = Path.Combine(chars, "copy2.xml")
            editor.menuFileOptionSaveCharacterAs.PerformClick()
            ' Two saves of one model give identical text, and Save As makes the new path the
            ' editor's current file.
            Assert.Equal(File.ReadAllText(Path.Combine(chars, "copy.xml")), File.ReadAllText(Path.Combine(chars, "copy2.xml")))
            Assert.Equal(Path.Combine(chars, "copy2.xml"), GetField(editor, "charFilepath"))
        End Using
    End Sub

    <Fact>
    Public Sub UndoAndRedoStepThroughEditsOnTheirTabs()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            TypeAndLeave(editor.tabChar_txtName, "Renamed")
            editor.tabControl.SelectedIndex = 1
            TypeAndLeave(editor.tabAction_txtName, "Jab")
            editor.tabControl.SelectedIndex = 0

            ' Undo takes back the latest edit first, the action rename, and switches to tab 1
            ' where it was made, even though tab 0 is showing.
            PressKey(editor, Keys.Control Or Keys.Z)
            Assert.Equal(1, editor.tabControl.SelectedIndex)
            Assert.Equal("Punch", editor.tabAction_txtName.Text)
            editor.menuEditOptionUndo.PerformClick()
            Assert.Equal("Tester", Loaded(editor).name)
            ' With both edits undone Undo is disabled; Redo then replays them oldest first, the
            ' character name before the action name.
            Assert.False(editor.menuEditOptionUndo.Enabled)

            PressKey(editor, Keys.Control Or Keys.Y)
            Assert.Equal("Renamed", editor.tabChar_txtName.Text)
            editor.menuEditOptionRedo.PerformClick()
            Assert.Equal("Jab", Loaded(editor).actionList(0).name)
            Assert.False(editor.menuEditOptionRedo.Enabled)

            ' Typed into the name box, then Ctrl+Z with the caret back in it: the box's own undo
            ' history must not act on top of the editor's.
            editor.tabAction_txtName.Focus()
            ' Three backspaces remove "Jab" and K is typed; the name is committed only when focus
            ' moves to the list.
            XdoKeys(editor, "End BackSpace BackSpace BackSpace K")
            editor.tabAction_listActions.Focus()
            Pump()
            Assert.Equal("K", Loaded(editor).actionList(0).name)
            editor.tabAction_txtName.Focus()
            XdoKeys(editor, "ctrl+z")
            ' Jab is the editor's previous value, one whole step back, rather than a partial text
            ' from the box's own undo.
            Assert.Equal("Jab", editor.tabAction_txtName.Text)

            ' Repeated changes to one number box are one step; an edit or an undo between them ends
            ' the run.
            editor.tabControl.SelectedIndex = 0
            editor.tabChar_numSpeed.UpButton()
            editor.tabChar_numSpeed.UpButton()
            ' Speed is 80 before the clicks and one Up adds 10: two Ups give 100, and one undo
            ' returns 80, so both clicks were one step.
            PressKey(editor, Keys.Control Or Keys.Z)
            Assert.Equal(80, Loaded(editor).speed)
            editor.tabChar_numSpeed.UpButton()
            TypeAndLeave(editor.tabChar_txtName, "Between")
            ' Speed is 90 and the name is Between before the loop; each pass adds 10 and undoes it
            ' back to 90 with the name kept, so after a rename, and again after an undo, the next
            ' Up starts a fresh step instead of joining the earlier run.
            For Each afterUndo In {False, True}
                editor.tabChar_numSpeed.UpButton()
                PressKey(editor, Keys.Control Or Keys.Z)
                Assert.Equal({"90", "Between"}, {Loaded(editor).speed.ToString(), Loaded(editor).name})
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CharacterTabEditsAndRefusals()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            ' An empty name is refused without any message and the box shows the stored name
            ' again.
            TypeAndLeave(editor.tabChar_txtName, "")
            Assert.Equal("Tester", editor.tabChar_txtName.Text)
            ' An unusable mugshot path is refused with a message, and both the model and the box
            ' keep mug.png.
            TypeAndLeave(editor.tabChar_txtMugshot, "none.png")
            Assert.Equal({"Invalid Mugshot"}, dialogs.Captions.ToArray())
            Assert.Equal("mug.png", Loaded(editor).mugFile)
            Assert.Equal("mug.png", editor.tabChar_txtMugshot.Text)

            ' Number boxes write to the model as soon as their Value changes, without leaving the
            ' control.
            editor.tabChar_numStamina.Value = 1200
            editor.tabChar_numSpeed.Value = 90
            editor.tabChar_numStunThreshold.Value = 50
            Assert.Equal({1200, 90, 50}, {Loaded(editor).stamina, Loaded(editor).speed, Loaded(editor).stunThreshold})

            ' A combo choice is taken when its drop-down closes, so OnDropDownClosed is raised
            ' after setting the index; the other defaults, such as stand, stay at 0.
            editor.tabChar_cmbIntro.SelectedIndex = 1
            Raise(editor.tabChar_cmbIntro, "OnDropDownClosed")
            Assert.Equal(1, Loaded(editor).defaultActions("intro"))
            Assert.Equal(0, Loaded(editor).defaultActions("stand"))
        End Using
    End Sub

    <Fact>
    Public Sub ActionTabEditsAndRefusals()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            editor.tabControl.SelectedIndex = 1
            editor.tabAction_listActions.SelectedIndex = 1
            ' The action fields follow the list on click, so OnClick is raised after each
            ' SelectedIndex change; reselecting 0 makes Punch the action edited below.
            Raise(editor.tabAction_listActions, "OnClick")
            Assert.Equal("Kick", editor.tabAction_txtName.Text)
            editor.tabAction_listActions.SelectedIndex = 0
            Raise(editor.tabAction_listActions, "OnClick")

            TypeAndLeave(editor.tabAction_txtName, "Jab")
            TypeAndLeave(editor.tabAction_txtFilepath, "none.png")
            Assert.Equal({"Invalid Spritesheet"}, dialogs.Captions.ToArray())
            Assert.Equal("sheet.png", editor.tabAction_txtFilepath.Text)

            ' Height goes from 60 to 80, so the first hurtbox's y goes from 5 to 25 and the
            ' projectile's from 20 to 40.
            TypeAndLeave(editor.tabAction_numHeight, "80")
            Dim action = Loaded(editor).actionList(0)
            Assert.Equal({40, 80}, {action.width, action.height})
            ' Measured from the ground, so 20 pixels more height moves them 20 down in the frame.
            Assert.Equal(25, action.frames(0).hurtboxes(0).y_offset)
            Assert.Equal(40, action.frames(0).projectiles(0).y_offset)

            ' Condition 2 is taken on drop-down close, one click on multihit leaves -1 in the
            ' model, and two Right presses with the list focused leave an x offset of 2.
            editor.tabAction_cmbCondition.SelectedIndex = 2
            Raise(editor.tabAction_cmbCondition, "OnDropDownClosed")
            Raise(editor.tabAction_chkMultihit, "OnClick")
            editor.tabAction_listActions.Focus()
            PressKey(editor, Keys.Right)
            PressKey(editor, Keys.Right)
            action = Loaded(editor).actionList(0)
            Assert.Equal({"Jab", "2", "-1", "2"}, {action.name, action.condition.ToString(), action.multiHit.ToString(), action.x_offset.ToString()})

            ' Removing the first action: the defaults on Kick follow it down to 0, those on Jab reset.
            editor.tabAction_btnRemoveAction.PerformClick()
            Assert.Equal({"Kick"}, editor.tabAction_listActions.Items.Cast(Of String)().ToArray())
            Assert.Equal({0, 0}, {Loaded(editor).defaultActions("walk"), Loaded(editor).defaultActions("intro")})
            editor.tabControl.SelectedIndex = 0
            Assert.Equal("Kick", editor.tabChar_cmbVictory.Text)
            ' Saving and reloading keeps the removal. The expected captions skip the first, the
            ' spritesheet refusal, then show the Delete Action question and one message with an
            ' empty caption.
            PressKey(editor, Keys.Control Or Keys.S)
            editor.menuFileOptionLoad.PerformClick()
            Assert.Equal({"Delete Action", ""}, dialogs.Captions.Skip(1).ToArray())
            Assert.Equal("Kick", Loaded(editor).actionList.Single().name)
        End Using
    End Sub

    <Fact>
    Public Sub CanvasesDrawTheSelectedFrameOfTheSheet()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            editor.tabControl.SelectedIndex = 1
            ' Frame 1 of 40 x 60 stands on the canvas floor: x 0 to 39, y 166 to 225.
            Assert.Equal(Color.Red.ToArgb(), Pixel(editor.tabAction_picX_Offset, 30, 200).ToArgb())
            editor.tabControl.SelectedIndex = 2
            ' Setting the cycle value alone selects frame 2 and redraws the projectile canvas with
            ' it.
            editor.tabFrame_numCycleFrame.Value = 2
            Assert.Equal(Color.Lime.ToArgb(), Pixel(editor.tabFrame_picProjectile, 5, 170).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub CloseAsksBeforeDroppingUnsavedEdits()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            ' Closing straight after a load raises no question, as nothing was edited.
            editor.Close()
            Assert.Empty(dialogs.Captions)
            editor = StartWithTester(dialogs)
            TypeAndLeave(editor.tabChar_txtName, "Renamed")
            ' Answering No to the unsaved-data question keeps the editor open; Yes lets the same
            ' Close go through.
            dialogs.Answer = DialogResult.No
            editor.Close()
            Pump()
            Assert.Equal({"Unsaved Data"}, dialogs.Captions.ToArray())
            Assert.True(editor.Visible)
            dialogs.Answer = DialogResult.Yes
            editor.Close()
            Assert.False(editor.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FrameTabEditsFramesAndProjectiles()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            Dim punch = Function() Loaded(editor).actionList(0)
            editor.tabControl.SelectedIndex = 2
            editor.tabFrame_numCycleFrame.Value = 2
            ' The cycle box counts from 1 and activeFrame from 0, so frame 2 is index 1.
            Assert.Equal(1, GetField(editor, "activeFrame"))
            editor.tabFrame_btnAddFrame.Focus()
            ' With a button focused, Shift moves the selection from frame index 1 to 2.
            PressKey(editor, Keys.ShiftKey)
            Assert.Equal(2, GetField(editor, "activeFrame"))
            ' Punch has three frames, so the added one is index 3 and takes the values typed next.
            editor.tabFrame_btnAddFrame.PerformClick()
            editor.tabFrame_numDuration.Value = 5
            editor.tabFrame_numMoveX.Value = 7
            editor.tabFrame_numMoveY.Value = -4
            editor.tabFrame_cmbCancelable.SelectedIndex = 2
            Dim added = punch().frames(3)
            Assert.Equal({5, 7, -4, 2}, {added.duration, added.move_x, added.move_y, added.cancelable})
            editor.tabFrame_btnRemoveLastFrame.PerformClick()
            Assert.Equal(3, punch().frames.Count)

            ' Frame 3 gets one projectile; at its lowest place (60 high action, 16 high projectile)
            ' Down does nothing.
            dialogs.InputText = "proj.xml"
            editor.tabFrame_btnAddProjectile.PerformClick()
            ' The maximum Y is 44, the 60-high action minus the 16-high projectile.
            editor.tabFrame_numProjectY.Value = editor.tabFrame_numProjectY.Maximum
            editor.tabFrame_btnAddFrame.Focus()
            PressKey(editor, Keys.Down)
            Assert.Equal(44, punch().frames(2).projectiles(0).y_offset)

            editor.tabFrame_numCycleFrame.Value = 1
            dialogs.InputText = "proj.xml"
            editor.tabFrame_btnAddProjectile.PerformClick()
            Assert.Equal(2, punch().frames(0).projectiles.Count)
            ' A new projectile becomes the selected one, index 1 after the existing one.
            Assert.Equal(1, GetField(editor, "activeProjectile"))
            editor.tabFrame_numProjectX.Value = 30
            editor.tabFrame_numProjectSpeedX.Value = 90
            editor.tabFrame_numProjectSpeedY.Value = 15
            editor.tabFrame_btnAddFrame.Focus()
            PressKey(editor, Keys.Down)
            Raise(editor.tabFrame_picProjectile, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 40, 100, 0))
            Raise(editor.tabFrame_picProjectile, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 45, 103, 0))
            Raise(editor.tabFrame_picProjectile, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 45, 103, 0))
            Dim second = punch().frames(0).projectiles(1)
            ' Added at x 0, y -166 (the canvas top); typed x 30, one pixel down by key, dragged 5 right and 3 down.
            Assert.Equal({35, -162, 90, 15}, {second.x_offset, second.y_offset, second.x_speed, second.y_speed})
            ' One undo takes back the whole drag, so x returns to 30 while the typed speed of 15
            ' stays, and the selection stays on projectile 1.
            PressKey(editor, Keys.Control Or Keys.Z)
            Assert.Equal(1, GetField(editor, "activeProjectile"))
            Assert.Equal({30, 15}, {punch().frames(0).projectiles(1).x_offset, punch().frames(0).projectiles(1).y_speed})
            ' The second projectile is selected; frame 3 has only one, which is shown.
            editor.tabFrame_numCycleFrame.Value = 3
            Assert.Equal(44D, editor.tabFrame_numProjectY.Value)
            editor.tabFrame_numCycleFrame.Value = 1
            ' The Control key should leave projectile 1 selected, so the Y typed next goes to the
            ' second projectile.
            PressKey(editor, Keys.ControlKey)
            Assert.Equal(1, GetField(editor, "activeProjectile"))
            editor.tabFrame_numProjectY.Value = 12
            Assert.Equal(12, punch().frames(0).projectiles(1).y_offset)
            ' Removing the selected second projectile leaves the first, at x 10.
            editor.tabFrame_btnRemoveProjectile.PerformClick()
            Assert.Equal(10, punch().frames(0).projectiles.Single().x_offset)

            dialogs.InputText = "none.xml"
            ' An unusable projectile path is refused with a message and adds nothing.
            editor.tabFrame_btnAddProjectile.PerformClick()
            Assert.Equal("Invalid Projectile", dialogs.Captions.Last())
            Assert.Equal(1, punch().frames(0).projectiles.Count)

            ' With the second projectile selected, a loaded file starts at its first one.
            dialogs.InputText = "proj.xml"
            editor.tabFrame_btnAddProjectile.PerformClick()
            editor.menuFileOptionLoad.PerformClick()
            editor.tabControl.SelectedIndex = 2
            ' The first projectile's x is 10, so reading 10 shows the selection went back to index
            ' 0.
            Assert.Equal(10D, editor.tabFrame_numProjectX.Value)
        End Using
    End Sub

    <Fact>
    Public Sub SfxFieldKeepsWaveFilesOnly()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            editor.tabControl.SelectedIndex = 2
            editor.tabFrame_numCycleFrame.Value = 2
            ' A good file is set on frame 2, index 1, so the refusals have a value to fall back
            ' to.
            TypeAndLeave(editor.tabFrame_txtSfxFilepath, "hit.wav")
            Assert.Equal("hit.wav", Loaded(editor).actionList(0).frames(1).sfxFilepath)
            ' Each bad path gives an Invalid SFX message, and the box and model keep hit.wav.
            For Each bad In {"none.wav", "fake.wav"}
                TypeAndLeave(editor.tabFrame_txtSfxFilepath, bad)
                Assert.Equal("hit.wav", editor.tabFrame_txtSfxFilepath.Text)
            Next
            Assert.Equal({"Invalid SFX", "Invalid SFX"}, dialogs.Captions.ToArray())
            Assert.Equal("hit.wav", Loaded(editor).actionList(0).frames(1).sfxFilepath)
        End Using
    End Sub

    <Fact>
    Public Sub CollisionBoxesTabMakesEditsAndClearsBoxes()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            Dim frame = Function(i As Integer) Loaded(editor).actionList(0).frames(i)
            editor.tabControl.SelectedIndex = 3
            editor.tabBoxes_pnlBoxProperties.Focus()
            ' With the property panel focused, C starts a box whose corners come from the next two
            ' clicks: 140,160 and 100,100 give x 100, width 40 and height 60 whatever their order.
            PressKey(editor, Keys.C)
            For Each corner In {New Point(140, 160), New Point(100, 100)}
                Raise(editor.tabBoxes_spriteBox, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, corner.X, corner.Y, 0))
            Next
            ' The canvas floor is at y 166, so a box drawn from y 100 stands at -66. Its height is
            ' above the shown box's limit (55), and is kept.
            Dim made = frame(0).hurtboxes(1)
            Assert.Equal({100, -66, 40, 60}, {made.x_offset, made.y_offset, made.width, made.height})
            ' Right adds 1 to x, the two keys after it take the height from 60 to 61, and y is
            ' then typed as -60.
            PressKey(editor, Keys.Right)
            PressKey(editor, Keys.X)
            PressKey(editor, Keys.Down)
            editor.tabBoxes_numY.Value = -60
            Assert.Equal({101, -60, 40, 61}, {made.x_offset, made.y_offset, made.width, made.height})
            ' Shift moves the selection from the new box, index 1, to box 0.
            PressKey(editor, Keys.ShiftKey)
            Assert.Equal(0, GetField(editor, "activeBoxID"))
            Dim first = frame(0).hurtboxes(0)
            Assert.Equal({5, 5, 20, 30}, {first.x_offset, first.y_offset, first.width, first.height})
            ' Clicks on the cycle box's arrows, which do not focus it under Mono: up, up (wrapping to
            ' box 1), then down (wrapping to the last box).
            Dim cycle = editor.tabBoxes_numCycleBoxes
            ' The arrow part is the child that is not a text box: clicks a quarter down hit its up
            ' arrow, three quarters down its down arrow.
            Dim arrows = cycle.Controls.Cast(Of Control)().First(Function(c) Not TypeOf c Is TextBoxBase)
            For Each clickAt In {({arrows.Height \ 4, 1}), ({arrows.Height \ 4, 0}), ({arrows.Height * 3 \ 4, 1})}
                XdoClick(arrows, arrows.Width \ 2, clickAt(0))
                ' activeBoxID counts from 0 and the cycle value from 1, and the X field follows
                ' the selected box.
                Assert.Equal({clickAt(1), clickAt(1) + 1}, {CInt(GetField(editor, "activeBoxID")), CInt(cycle.Value)})
                Assert.Equal(frame(0).hurtboxes(clickAt(1)).x_offset, editor.tabBoxes_numX.Value)
            Next

            ' After the Control key the damage field reads 10 from the file, and the edits below
            ' land on hitbox 0.
            PressKey(editor, Keys.ControlKey)
            Assert.Equal("10", editor.tabBoxes_numDamage.Text)
            editor.tabBoxes_numDamage.Value = 20
            editor.tabBoxes_numKnockback.Value = 6
            Raise(editor.tabBoxes_chkLowBlock, "OnClick")
            editor.tabBoxes_cmbEffect.SelectedIndex = 2
            Raise(editor.tabBoxes_cmbEffect, "OnDropDownClosed")
            Dim hit = frame(0).hitboxes(0)
            Assert.Equal({20, 6, 1, 2}, {hit.damage, hit.knockback, hit.lowBlock, hit.effect})

            ' Copy takes the frame's boxes before Delete empties its hitboxes, so pasting on frame
            ' 2 gives 2 hurtboxes and 1 hitbox.
            editor.tabBoxes_btnCopyBoxes.PerformClick()
            ' Deleted while the button is held on the canvas: the rest of the drag has no box.
            Raise(editor.tabBoxes_spriteBox, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 180, 0))
            PressKey(editor, Keys.Delete)
            Raise(editor.tabBoxes_spriteBox, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 185, 0))
            Raise(editor.tabBoxes_spriteBox, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 25, 185, 0))
            Assert.Empty(frame(0).hitboxes)
            editor.tabControl.SelectedIndex = 2
            editor.tabFrame_numCycleFrame.Value = 2
            editor.tabControl.SelectedIndex = 3
            editor.tabBoxes_btnPasteBoxes.PerformClick()
            Assert.Equal({2, 1}, {frame(1).hurtboxes.Count, frame(1).hitboxes.Count})
            ' Delete and Clear each raise one question, in that order, and both removals go
            ' through.
            editor.tabBoxes_btnClearBoxes.PerformClick()
            Assert.Empty(frame(1).hurtboxes)
            Assert.Equal({"Delete Box", "Clear Boxes"}, dialogs.Captions.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub EditInputsStoresStepsOnOkOnly()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            dialogs.OnDialog("EditInputs") = Sub(f)
                                                 Dim inputs = CType(f, EditInputs)
                                                 ' The clicks inside the dialog add, re-pick and
                                                 ' delete inputs; only the state at OK reaches the
                                                 ' model.
                                                 inputs.btnAddInputStep.PerformClick()
                                                 Raise(inputs.picUp, "OnClick")
                                                 Raise(inputs.picPunchLight, "OnClick")
                                                 Raise(inputs.picPunchLight, "OnClick")
                                                 inputs.btnAddInputStep.PerformClick()
                                                 inputs.numCycleInputSteps.Value = 2
                                                 inputs.listInputs.Focus()
                                                 inputs.listInputs.SelectedIndex = 1
                                                 inputs.numCycleInputSteps.DownButton()
                                                 inputs.btnDeleteSelectedInput.PerformClick()
                                                 inputs.listInputs.Focus()
                                                 inputs.listInputs.SelectedIndex = 0
                                                 inputs.btnDeleteSelectedInput.Focus()
                                                 inputs.btnDeleteSelectedInput.PerformClick()
                                                 Raise(inputs.picKickHard, "OnClick")
                                                 inputs.numExecutionPriority.Value = 3
                                                 inputs.numMeterGain.Value = 5
                                                 inputs.chkProximity.Checked = True
                                                 inputs.btnOK.PerformClick()
                                             End Sub
            PressKey(editor, Keys.Control Or Keys.I)
            Dim punch = Loaded(editor).actionList(0)
            ' Each step's inputs are joined with +, so two steps give two strings.
            Assert.Equal({"Hard Kick", "Up+Light Punch"}, punch.inputList.Select(Function(st) String.Join("+", st.inputs)).ToArray())
            Assert.Equal({3, 5, 1}, {punch.priority, punch.meterGain, punch.proximity})
            ' OK is one step back and forward.
            PressKey(editor, Keys.Control Or Keys.Z)
            ' Before the dialog Punch had one step, down.
            Assert.Equal({"down"}, Loaded(editor).actionList(0).inputList.Select(Function(st) String.Join("+", st.inputs)).ToArray())
            PressKey(editor, Keys.Control Or Keys.Y)

            dialogs.OnDialog("EditInputs") = Sub(f)
                                                 Dim inputs = CType(f, EditInputs)
                                                 inputs.btnRemoveInputStep.PerformClick()
                                                 Raise(inputs.picDown, "OnClick")
                                                 inputs.numExecutionPriority.Value = 4
                                                 inputs.btnCancel.PerformClick()
                                             End Sub
            ' Answering OK to the Cancel Edit question drops the dialog's changes, so the steps
            ' and priority 3 stay.
            dialogs.Answer = DialogResult.OK
            editor.tabControl.SelectedIndex = 1
            editor.tabAction_btnEditInputs.PerformClick()
            Assert.Equal({"Cancel Edit"}, dialogs.Captions.ToArray())
            punch = Loaded(editor).actionList(0)
            Assert.Equal({"Hard Kick", "Up+Light Punch"}, punch.inputList.Select(Function(st) String.Join("+", st.inputs)).ToArray())
            Assert.Equal(3, punch.priority)
        End Using
    End Sub
End Class
