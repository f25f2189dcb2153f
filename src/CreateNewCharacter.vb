Imports System.IO
Imports System.Xml
Public Class CreateNewCharacter

    Const VERIFY_CHAR_CODE As String = "dfh943ooJLM3"
    ''' <summary>
    ''' These are set only after the file has been written, so a caller can read them once the
    ''' dialog closes.
    ''' </summary>
    Public creationVerified As Boolean = False
    Public characterFilepath As String
    Private newCharacter As Character = New Character
    Private addActionForm As AddNewAction = New AddNewAction

    'Add all default spritesheet actions to dictionary defaultActions
    Private Sub initializeDefaultActions() Handles MyBase.Load

        With newCharacter.defaultActions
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

    'The Accept button has been pressed
    Private Sub clickOK(sender As Button, e As EventArgs) Handles btnOK.Click
        ' Every failed check shows its own message box, so the user may see several in a row.
        Dim Verified As Boolean = verifyCreation()
        Dim SaveFd As SaveFileDialog

        'Upon validating the information given by the user, create the character with its input data
        If Verified = True Then
            SaveFd = New SaveFileDialog
            SaveFd.Filter = "XML Files (*.xml)|*.xml"
            SaveFd.FilterIndex = 1
            SaveFd.ShowDialog()
            ' A cancelled dialog leaves FileName empty, and VB's = treats Nothing and "" as equal,
            ' so cancelling keeps the form open without writing anything.
            Verified = (Not SaveFd.FileName = Nothing)

            If Verified = True Then
                writeCharacterFile(SaveFd.FileName)
                characterFilepath = SaveFd.FileName
                creationVerified = True
                Close()
            End If

        End If

    End Sub

    'The Cancel button has been pressed
    Private Sub clickCancel(sender As Button, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    'The cursor has moved out of the Name TextBox
    Private Sub inputCharacterName(sender As TextBox, e As EventArgs) Handles txtCharName.Leave
        newCharacter.name = sender.Text
    End Sub

    'The cursor has moved out of the Mugshot TextBox
    Private Sub inputMugshotFilepath(sender As TextBox, e As EventArgs) Handles txtMugshot.Leave
        ' When OK is clicked this check is skipped, but verifyCreation validates the mugshot path
        ' again, so an unchecked path is still caught before saving.
        Dim btnClicked As Boolean = Me.ActiveControl Is btnOK Or Me.ActiveControl Is btnCancel

        'The activeControl variable emulates another exit event listener that returns if the active button is btnOK OR btnCancel..
        'For some reason, those buttons steal focus from the textbox, which makes it skip validation when the button is clicked.
        If btnClicked = False Then

            If Not sender.Text = "" Then

                'If the filepath is valid, add it to the newCharacter's mugFile variable.
                'Else, erase it from textbox and revert it to mugFile's last value.
                If verifyMugshotFilepath(sender.Text) Then
                    newCharacter.mugFile = sender.Text
                    picMugshot.ImageLocation = "characters/" + newCharacter.mugFile
                Else
                    ' Reverts to the last accepted path, so mugFile only ever holds a path that
                    ' loaded as an image.
                    sender.Text = newCharacter.mugFile
                End If

            End If

        End If

    End Sub

    'The Add Action button has been clicked
    Private Sub addOrEditAction(sender As Button, e As EventArgs) Handles btnAddEditAction.Click

        'Show the AddNewAction form to collect the Action's details from the user
        addActionForm.ShowDialog()

        'The confirmedCreation variable is set by the form INSIDE that form's verification function
        If addActionForm.confirmedCreation = True Then

            'Create a new action if none exists, or change the current one with the new data.
            If newCharacter.actionList.Count < 1 Then
                newCharacter.actionList.Add(getNewAction())
                sender.Text = "Edit Action"
            Else
                ' Only one starting action is kept; a second confirmed dialog replaces it rather
                ' than adding to it.
                newCharacter.actionList.Clear()
                newCharacter.actionList.Add(getNewAction())
            End If

            'Update the Action's display name
            showActionName()

        End If

        'reset the confirmedCreation variable to keep the next input from overwriting it instantly
        addActionForm.confirmedCreation = False

    End Sub

    'Validates all input data the user gave
    Private Function verifyCreation() As Boolean
        Dim validated = True

        'Characters HAVE to have a name
        If newCharacter.name = "" Then
            MessageBox.Show("The character must have a name.", "Missing Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
            validated = False
        End If

        'Characters HAVE to have a mugshot
        If txtMugshot.Text = "" Then
            MessageBox.Show("The character must have a mugshot picture.", "Missing Mugsot", MessageBoxButtons.OK, MessageBoxIcon.Error)
            validated = False
        Else

            'The mugshot's filepath HAS to be a valid image
            If Not verifyMugshotFilepath(txtMugshot.Text) Then
                validated = False
            Else
                newCharacter.mugFile = txtMugshot.Text
                picMugshot.ImageLocation = "characters/" + newCharacter.mugFile
            End If

        End If

        'Setting up a new character without having an inital action is pointless
        If newCharacter.actionList.Count < 1 Then
            MessageBox.Show("The character must have one Action to start off with.", "Missing Action", MessageBoxButtons.OK, MessageBoxIcon.Error)
            validated = False
        End If

        Return validated
    End Function

    Private Sub writeCharacterFile(ByVal xmlPath As String)
        Dim xmlSaver As XmlWriter
        Dim xmlSettings As XmlWriterSettings = New XmlWriterSettings()

        With xmlSettings
            .Indent = True
            .IndentChars = ("    ")
            .OmitXmlDeclaration = True
        End With

        xmlSaver = XmlWriter.Create(xmlPath, xmlSettings)

        xmlSaver.WriteStartDocument()
        xmlSaver.WriteStartElement("sidewalk_champion")

        writeCharacterAttributes(xmlSaver)

        xmlSaver.WriteStartElement("verification")
        xmlSaver.WriteAttributeString("code", VERIFY_CHAR_CODE)
        xmlSaver.WriteEndElement()

        xmlSaver.WriteFullEndElement()
        xmlSaver.Close()

    End Sub

    Private Sub writeCharacterAttributes(ByRef xmlSaver As XmlWriter)
        xmlSaver.WriteStartElement("character")

        With xmlSaver
            .WriteAttributeString("name", newCharacter.name)
            .WriteAttributeString("stamina", "1000")
            .WriteAttributeString("speed", "80")
            .WriteAttributeString("stun_threshold", "100")
            .WriteAttributeString("mugshot", newCharacter.mugFile)
        End With

        writeActionAttributes(xmlSaver)
        writeDefaultActions(xmlSaver)

        xmlSaver.WriteFullEndElement()
    End Sub

    Private Sub writeActionAttributes(ByRef xmlSaver As XmlWriter)
        xmlSaver.WriteStartElement("action")

        With xmlSaver
            ' verifyCreation guarantees at least one action before this runs, and only the first
            ' action is ever written.
            .WriteAttributeString("name", newCharacter.actionList(0).name)
            .WriteAttributeString("filepath", newCharacter.actionList(0).filepath)
            .WriteAttributeString("width", CStr(newCharacter.actionList(0).width))
            .WriteAttributeString("height", CStr(newCharacter.actionList(0).height))
            ' These literals repeat the defaults set in getNewAction instead of reading them from
            ' the action, so a change in one place must be matched in the other.
            .WriteAttributeString("x_offset", "0")
            .WriteAttributeString("condition", "0")
            .WriteAttributeString("multi_hit", "0")
            .WriteAttributeString("priority", "1")
            .WriteAttributeString("meter_gain", "0")
            .WriteAttributeString("meter_needed", "0")
            .WriteAttributeString("proximity", "0")
            .WriteAttributeString("start_counter_frame", "0")
        End With

        writeFrameAttributes(xmlSaver)

        xmlSaver.WriteStartElement("input_list")
        xmlSaver.WriteFullEndElement()

        xmlSaver.WriteFullEndElement()
    End Sub

    Private Sub writeFrameAttributes(ByRef xmlSaver As XmlWriter)
        xmlSaver.WriteStartElement("frame")

        With xmlSaver
            ' Same as the action attributes: these duplicate the frame defaults in getNewAction.
            .WriteAttributeString("duration", "1")
            .WriteAttributeString("cancelable", "0")
            .WriteAttributeString("move_x", "0")
            .WriteAttributeString("move_y", "0")
            .WriteAttributeString("sfx", "")
        End With

        xmlSaver.WriteFullEndElement()
    End Sub

    Private Sub writeDefaultActions(ByRef xmlSaver As XmlWriter)
        xmlSaver.WriteStartElement("default_actions")

        For Each actionKey As String In newCharacter.defaultActions.Keys
            xmlSaver.WriteStartElement(actionKey)
            xmlSaver.WriteValue(newCharacter.defaultActions(actionKey))
            xmlSaver.WriteFullEndElement()
        Next

        xmlSaver.WriteFullEndElement()
    End Sub

    'Returns whether or not the input data is a path to a valid image file
    Private Function verifyMugshotFilepath(ByVal filepath As String) As Boolean

        Try
            ' The path is relative to the working directory's characters folder, the same base
            ' used for ImageLocation. FromFile throws on a missing file or unreadable image, and
            ' any such exception counts as invalid.
            Dim mugshot = Image.FromFile("characters/" + filepath)
            mugshot.Dispose()
            Return True
        Catch ex As Exception
            MessageBox.Show("The character's mugshot doesn't exist or is not a valid image file:" + Environment.NewLine + Environment.NewLine + "characters/" + filepath,
                            "Invalid Mugshot", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    'Creates a new action and sets it up with the data extracted from addActionList. Returns New Action.
    Private Function getNewAction() As Action
        Dim act As Action = New Action
        Dim frm As Frame = New Frame

        'The form automatically validates the input data, so it doesn't require verification here.
        act.name = addActionForm.txtName.Text
        act.filepath = addActionForm.txtFilepath.Text
        act.width = Convert.ToInt32(addActionForm.numWidth.Value)
        act.height = Convert.ToInt32(addActionForm.numHeight.Value)

        'Give the Action a default value for all the basic attributes.
        act.condition = 0
        act.priority = 1
        act.meterGain = 0
        act.meterNeeded = 0
        act.proximity = 0
        act.counterStartFrame = 0

        'Give the Action a default frame to start with. All actions HAVE to have at least one frame.
        frm.duration = 1
        frm.move_x = 0
        frm.move_y = 0
        frm.cancelable = 0
        frm.sfxFilepath = ""
        act.frames.Add(frm)

        Return act
    End Function

    'Sets the lblActionName label to the action's name.
    'If the name is too long, it gets truncated to fit the Group Box.
    Private Sub showActionName()
        Dim displayName As String = newCharacter.actionList(0).name
        Const maxChar As Integer = 23

        ' For example, a 30-character name shows its first 23 characters plus "...", 26 in all.
        ' The label's Tag records the same limit of 23.
        If displayName.Length > maxChar Then
            displayName = displayName.Substring(0, maxChar)
            displayName += "..."
        End If

        lblActionName.Text = displayName
    End Sub

End Class
