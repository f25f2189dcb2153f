Imports Character_Editor

''' <summary>
''' Drives the AddNewAction dialog in three ways: nested inside CreateNewCharacter after Ctrl+N,
''' from the Action tab's add button, and shown on its own. Each test first opens a DialogDriver and
''' registers handlers by form name through OnDialog; those handlers fill in and confirm whichever
''' form appears. The test then checks the editor's loaded character, the file saved at the driver's
''' FilePath, or the message captions the driver collected. fillAction is the shared filler for
''' AddNewAction.
''' </summary>
Public Class AddNewActionTests

    ''' <summary>
    ''' Always enters a 40 by 60 size, so callers pass only a name and a sheet; the cast fails for
    ''' any other form, so register it only under "AddNewAction".
    ''' </summary>
    Private Shared Sub fillAction(f As Form, name As String, sheet As String)
        Dim dialog = CType(f, AddNewAction)
        dialog.txtName.Text = name
        dialog.txtFilepath.Text = sheet
        dialog.numWidth.Value = 40
        dialog.numHeight.Value = 60
        dialog.btnOK.PerformClick()
    End Sub

    <Fact>
    Public Sub NewCharacterMadeThroughTheDialogsIsSavedAndLoaded()
        Using dialogs As New DialogDriver
            Dim chars = NewWorkFolder()
            Dim editor = StartEditor()
            dialogs.FilePath = Path.Combine(chars, "hero.xml")
            dialogs.OnDialog("AddNewAction") = Sub(f) fillAction(f, "Idle", "sheet.png")
            ' The handlers nest: btnAddEditAction inside CreateNewCharacter opens AddNewAction,
            ' which fillAction answers before the outer OK is clicked.
            dialogs.OnDialog("CreateNewCharacter") = Sub(f)
                                                         Dim create = CType(f, CreateNewCharacter)
                                                         TypeAndLeave(create.txtCharName, "Hero")
                                                         TypeAndLeave(create.txtMugshot, "mug.png")
                                                         create.btnAddEditAction.PerformClick()
                                                         create.btnOK.PerformClick()
                                                     End Sub
            PressKey(editor, Keys.Control Or Keys.N)
            Pump()
            ' No captions means no refusal was raised, so name, mugshot and action all passed
            ' their checks.
            Assert.Empty(dialogs.Captions)
            Assert.True(editor.tabControl.Visible)
            Assert.Equal("Hero - Character Editor", editor.Text)
            Dim idle = Loaded(editor).actionList.Single()
            ' The new action is expected to hold a single frame.
            Assert.Equal({"Idle", "sheet.png", "40", "60", "1"}, {idle.name, idle.filepath, idle.width.ToString(), idle.height.ToString(), idle.frames.Count.ToString()})
            Assert.Contains("mugshot=""mug.png""", File.ReadAllText(dialogs.FilePath))
        End Using
    End Sub

    <Fact>
    Public Sub NewCharacterWithoutNameMugshotOrActionWritesNothing()
        Using dialogs As New DialogDriver
            Dim chars = NewWorkFolder()
            Dim editor = StartEditor()
            dialogs.FilePath = Path.Combine(chars, "nobody.xml")
            dialogs.OnDialog("CreateNewCharacter") = Sub(f)
                                                         Dim create = CType(f, CreateNewCharacter)
                                                         ' OK with every field empty should raise one message
                                                         ' per missing field; Cancel then closes without
                                                         ' writing a file.
                                                         create.btnOK.PerformClick()
                                                         create.btnCancel.PerformClick()
                                                     End Sub
            editor.menuFileOptionNewCharacter.PerformClick()
            Assert.Equal({"Missing Name", "Missing Mugsot", "Missing Action"}, dialogs.Captions.ToArray())
            Assert.False(File.Exists(dialogs.FilePath))
            Assert.False(editor.tabControl.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AddNewActionButtonAddsAndSelectsTheAction()
        Using dialogs As New DialogDriver
            Dim editor = StartWithTester(dialogs)
            dialogs.OnDialog("AddNewAction") = Sub(f) fillAction(f, "Throw", "sheet.png")
            editor.tabControl.SelectedIndex = 1
            editor.tabAction_btnAddNewAction.PerformClick()
            ' The tester already has Punch and Kick, so Throw is appended third and selected at
            ' index 2.
            Assert.Equal({"Punch", "Kick", "Throw"}, editor.tabAction_listActions.Items.Cast(Of String)().ToArray())
            Assert.Equal(2, editor.tabAction_listActions.SelectedIndex)
            Assert.Equal("Throw", editor.tabAction_txtName.Text)
            Assert.Single(Loaded(editor).actionList(2).frames)
        End Using
    End Sub

    <Fact>
    Public Sub InvalidInputKeepsTheDialogOpenAndUnconfirmed()
        Using dialogs As New DialogDriver
            NewWorkFolder()
            Dim dialog As New AddNewAction
            dialog.Show()
            ' Each entry is a name, a sheet path and the one caption expected; the same dialog is
            ' reused, so captions are cleared each pass and it must stay visible and unconfirmed
            ' after every refusal.
            For Each entry In {({"", "sheet.png", "Missing Name"}), ({"Throw", "none.png", "Invalid Spritesheet"}), ({"Throw", "fake.wav", "Invalid Spritesheet"})}
                dialogs.Captions.Clear()
                dialog.txtName.Text = entry(0)
                dialog.txtFilepath.Text = entry(1)
                dialog.btnOK.PerformClick()
                Assert.Equal({entry(2)}, dialogs.Captions.ToArray())
                Assert.False(dialog.confirmedCreation)
                Assert.True(dialog.Visible)
            Next
        End Using
    End Sub
End Class
