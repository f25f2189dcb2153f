Public Class EditInputs
    ''' <summary>
    ''' Set to True only by confirmChanges, so after the form closes a caller can tell OK from
    ''' Cancel or the window's close box.
    ''' </summary>
    Public clickedOK As Boolean = False
    Public editedAction As Action
    ''' <summary>
    ''' A separate list from the action's own, so adding or removing steps reaches the action only
    ''' when OK hands this list over.
    ''' </summary>
    Dim inputList As New List(Of InputStep)
    ''' <summary>
    ''' Zero-based index of the step being shown; numCycleInputSteps shows it one-based, so step
    ''' index 2 appears as 3.
    ''' </summary>
    Dim currentInputStep As Integer = 0
    ''' <summary>
    ''' Index, within the current step's inputs, of the item selected in listInputs; deleteInput
    ''' removes the input at this index.
    ''' </summary>
    Dim currentInput As Integer = 0

    Private Sub cycleInputSteps(sender As NumericUpDown, e As EventArgs) Handles numCycleInputSteps.ValueChanged
        If inputList.Count > 0 Then
            ' The counter is one-based, so a value of 3 selects index 2. The count check matters
            ' because the empty state sets the counter to 0, which would give index -1 here.
            currentInputStep = sender.Value - 1
            updateInputListBox()
        End If
    End Sub

    Private Sub addInputStep(sender As Button, e As EventArgs) Handles btnAddInputStep.Click
        Dim newStep As New InputStep
        inputList.Add(newStep)
        ' The new step becomes current; checkNoInputSteps then sets the counter to it, enables the
        ' input buttons on the first step, and the list box is refreshed.
        currentInputStep = inputList.Count - 1

        checkNoInputSteps()
        updateInputListBox()
    End Sub

    Private Sub removeInputStep(sender As Object, e As EventArgs) Handles btnRemoveInputStep.Click
        inputList.RemoveAt(currentInputStep)
        ' Removing the last step moves the index back one: with 3 steps and index 2, the count
        ' drops to 2, so the index becomes 1. Removing the only step leaves -1 until addInputStep
        ' resets it.
        If currentInputStep = inputList.Count Then
            currentInputStep -= 1
        End If
        If Not checkNoInputSteps() Then
            updateInputListBox()
        End If
    End Sub

    Private Sub addInput(sender As DuoPictureBox, e As EventArgs) Handles picDown.Click, picUp.Click, picLeft.Click, picRight.Click, picPunchLight.Click, picPunchMedium.Click, picPunchHard.Click, picKickLight.Click, picKickMedium.Click, picKickHard.Click
        If inputList.Count > 0 Then
            ' The Tag names the input, and an input already in this step is not added again.
            If Not inputList.Item(currentInputStep).inputs.Contains(sender.Tag) Then
                inputList.Item(currentInputStep).inputs.Add(sender.Tag)
            End If

            updateInputListBox()
        End If
    End Sub

    Private Sub hoverInputButton(sender As DuoPictureBox, e As EventArgs) Handles picDown.MouseEnter, picUp.MouseEnter, picLeft.MouseEnter, picRight.MouseEnter,
picKickHard.MouseEnter, picKickLight.MouseEnter, picKickMedium.MouseEnter,
picPunchHard.MouseEnter, picPunchLight.MouseEnter, picPunchMedium.MouseEnter,
picDown.MouseLeave, picUp.MouseLeave, picLeft.MouseLeave, picRight.MouseLeave,
picKickHard.MouseLeave, picKickLight.MouseLeave, picKickMedium.MouseLeave,
picPunchHard.MouseLeave, picPunchLight.MouseLeave, picPunchMedium.MouseLeave
        ' Enter and leave both call this, so each pair of toggles puts the image back as it was.
        sender.toggleImage()
    End Sub

    Private Sub showInputBorder(sender As DuoPictureBox, e As EventArgs) Handles picDown.MouseDown, picUp.MouseDown, picLeft.MouseDown, picRight.MouseDown,
picKickHard.MouseDown, picKickLight.MouseDown, picKickMedium.MouseDown,
picPunchHard.MouseDown, picPunchLight.MouseDown, picPunchMedium.MouseDown
        ' The border appears only when the click would add a new input. The buttons are disabled
        ' while there are no steps, so this never runs on an empty list.
        If Not inputList.Item(currentInputStep).inputs.Contains(sender.Tag) Then
            sender.BorderStyle = BorderStyle.FixedSingle
        End If
    End Sub

    Private Sub hideInputBorder(sender As DuoPictureBox, e As EventArgs) Handles picDown.MouseUp, picUp.MouseUp, picLeft.MouseUp, picRight.MouseUp,
picKickHard.MouseUp, picKickLight.MouseUp, picKickMedium.MouseUp,
picPunchHard.MouseUp, picPunchLight.MouseUp, picPunchMedium.MouseUp
        sender.BorderStyle = BorderStyle.None
    End Sub

    Private Sub deleteInput(sender As Button, e As EventArgs) Handles btnDeleteSelectedInput.Click
        ' The delete button is enabled only after selectInput has set currentInput, so the index
        ' points at an existing item.
        inputList.Item(currentInputStep).inputs.RemoveAt(currentInput)
        ' Deleting the last item selects the one before it: with 3 inputs, removing index 2 leaves
        ' a count of 2, so currentInput becomes 1.
        If currentInput = inputList.Item(currentInputStep).inputs.Count Then
            currentInput -= 1
        End If
        updateInputListBox()
        If listInputs.Items.Count > 0 Then
            ' updateInputListBox disabled the button; setting SelectedIndex raises selectInput,
            ' which enables it again for the next deletion.
            listInputs.SelectedIndex = currentInput
        End If
    End Sub

    Private Sub selectInput(sender As ListBox, e As EventArgs) Handles listInputs.SelectedIndexChanged
        ' The index is -1 when the selection is cleared, as disableInputDeletion does, and
        ' currentInput is then left unchanged.
        If Not sender.SelectedIndex = -1 Then
            currentInput = sender.SelectedIndex
            btnDeleteSelectedInput.Enabled = True
        End If
    End Sub

    Private Sub disableInputDeletion(sender As Object, e As EventArgs) Handles listInputs.Leave
        ' Mono raises Leave before the control taking the focus is Focused, but after it is the
        ' ActiveControl.
        If ActiveControl IsNot btnDeleteSelectedInput Then
            ' Clearing the selection raises selectInput with -1, which it ignores.
            listInputs.SelectedIndex = -1
            btnDeleteSelectedInput.Enabled = False
        End If
    End Sub

    Private Sub changeMeterGained(sender As NumericUpDown, e As EventArgs) Handles numMeterGain.ValueChanged
        editedAction.meterGain = numMeterGain.Value
    End Sub

    Private Sub changeMeterNeeded(sender As NumericUpDown, e As EventArgs) Handles numMeterNeeded.ValueChanged
        editedAction.meterNeeded = numMeterNeeded.Value
    End Sub

    Private Sub enableProximityDistance(sender As CheckBox, e As EventArgs) Handles chkProximity.CheckedChanged
        If sender.Checked Then
            numProximity.Enabled = True
            editedAction.proximity = numProximity.Value
        Else
            ' A stored 0 means no proximity; getExecutionData checks it only when it is above 0.
            editedAction.proximity = 0
            numProximity.Enabled = False
        End If
    End Sub

    Private Sub checkCounterFrame(sender As CheckBox, e As EventArgs) Handles chkCounterAttack.CheckedChanged
        If sender.Checked Then
            numStartCounterFrame.Enabled = True
            lblStartCounterFrame.Enabled = True
            lblMaxFrame.Enabled = True
            ' The frame shown is one-based and stored zero-based: frame 3 is stored as 2.
            ' Unchecking stores 0, which loading reads as no counter.
            editedAction.counterStartFrame = numStartCounterFrame.Value - 1
        Else
            editedAction.counterStartFrame = 0
            numStartCounterFrame.Enabled = False
            lblStartCounterFrame.Enabled = False
            lblMaxFrame.Enabled = False
        End If
    End Sub

    Private Sub changeProximity(sender As NumericUpDown, e As EventArgs) Handles numProximity.ValueChanged
        ' While the checkbox is off the control is disabled, so value changes made during loading
        ' are not written.
        If sender.Enabled Then
            editedAction.proximity = sender.Value
        End If
    End Sub

    Private Sub changeStartCounterFrame(sender As NumericUpDown, e As EventArgs) Handles numStartCounterFrame.ValueChanged
        If sender.Enabled Then
            editedAction.counterStartFrame = sender.Value - 1
        End If
    End Sub

    Private Sub changeExecutionPriority(sender As NumericUpDown, e As EventArgs) Handles numExecutionPriority.ValueChanged
        ' editedAction stays Nothing until New assigns it, and this write is skipped while it
        ' does.
        If editedAction Is Nothing = False Then
            editedAction.priority = sender.Value
        End If
    End Sub

    Private Sub confirmChanges(sender As Button, e As EventArgs) Handles btnOK.Click
        ' Empty steps are dropped before the list goes to the action.
        discardEmptyInputSteps()
        editedAction.inputList.Clear()
        ' The action's old list is cleared, and then the action takes this form's list object.
        editedAction.inputList = inputList
        clickedOK = True
        Me.Close()
    End Sub

    Private Sub closeForm(sender As Button, e As EventArgs) Handles btnCancel.Click
        Dim result As DialogResult = MessageBox.Show("Unsaved changes will be lost.", "Cancel Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        ' vbOK and DialogResult.OK have the same value, so this is true when the user chose OK.
        If result = vbOK Then
            Me.Close()
        End If
    End Sub

    Public Sub New(currentAction As Action)
        InitializeComponent()

        editedAction = currentAction

        ' Setting the controls here raises their ValueChanged handlers, which write the loaded
        ' values back to the action.
        getExecutionData()

        Me.Text = "Edit Inputs for " + editedAction.name

        For Each inputStep As InputStep In currentAction.inputList
            inputList.Add(inputStep)
        Next

        ' Either sets up the empty state or syncs the counter and shows the first step.
        If Not checkNoInputSteps() Then
            updateInputListBox()
        End If
    End Sub

    Private Sub getExecutionData()
        numExecutionPriority.Value = editedAction.priority
        numMeterGain.Value = editedAction.meterGain
        numMeterNeeded.Value = editedAction.meterNeeded
        If editedAction.proximity > 0 Then
            numProximity.Value = editedAction.proximity
            chkProximity.Checked = True
        End If
        ' The counter start frame can be set only with more than one frame. The maximum is the
        ' frame count because the control is one-based.
        If editedAction.frames.Count > 1 Then
            numStartCounterFrame.Maximum = editedAction.frames.Count
            lblMaxFrame.Text = "/ " + editedAction.frames.Count.ToString
            chkCounterAttack.Enabled = True
        End If
        ' A stored start beyond the last frame index is reset: with 4 frames, a stored 5 becomes
        ' 0.
        If editedAction.counterStartFrame > (editedAction.frames.Count - 1) Then
            editedAction.counterStartFrame = 0
            chkCounterAttack.Checked = False
        End If
        If editedAction.counterStartFrame > 0 Then
            ' A stored 2 shows as 3. The control is still disabled here, so its handler skips this
            ' write; checking the box then stores Value - 1.
            numStartCounterFrame.Value = editedAction.counterStartFrame + 1
            chkCounterAttack.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when there are no steps. Callers then skip updateInputListBox, which would
    ''' index a step that does not exist.
    ''' </summary>
    Private Function checkNoInputSteps() As Boolean
        If inputList.Count <= 0 Then
            btnDeleteSelectedInput.Enabled = False
            btnRemoveInputStep.Enabled = False
            grpDirectional.Enabled = False
            grpPunches.Enabled = False
            grpKicks.Enabled = False
            For Each ctrl In grpDirectional.Controls
                ctrl.Enabled = False
            Next
            For Each ctrl In grpPunches.Controls
                ctrl.Enabled = False
            Next
            For Each ctrl In grpKicks.Controls
                ctrl.Enabled = False
            Next

            listInputs.Items.Clear()

            ' Minimum is lowered first so that a Value of 0 is allowed. The Value change raises
            ' cycleInputSteps, which does nothing on an empty list.
            numCycleInputSteps.Minimum = 0
            numCycleInputSteps.Value = 0
            numCycleInputSteps.Maximum = 0
            lblTotalInputSteps.Text = "/ 0"

            Return True
        Else
            btnRemoveInputStep.Enabled = True
            grpDirectional.Enabled = True
            grpPunches.Enabled = True
            grpKicks.Enabled = True
            For Each ctrl In grpDirectional.Controls
                ctrl.Enabled = True
            Next
            For Each ctrl In grpPunches.Controls
                ctrl.Enabled = True
            Next
            For Each ctrl In grpKicks.Controls
                ctrl.Enabled = True
            Next

            updateInputStepCycling()

            Return False
        End If
    End Function

    Private Sub updateInputStepCycling()
        ' Maximum is raised before Value is set so the new step number fits, and Minimum is set
        ' back to 1 only afterwards. Changing Value raises cycleInputSteps, which refreshes the
        ' list.
        numCycleInputSteps.Maximum = inputList.Count
        numCycleInputSteps.Value = currentInputStep + 1
        numCycleInputSteps.Minimum = 1
        lblTotalInputSteps.Text = "/ " + inputList.Count.ToString
    End Sub

    Private Sub updateInputListBox()
        listInputs.Items.Clear()
        ' currentInputStep must point at an existing step, which callers make sure of.
        For Each input As String In inputList.Item(currentInputStep).inputs
            listInputs.Items.Add(input)
        Next
        ' Scrolls the list so the newest input is in view.
        listInputs.TopIndex = listInputs.Items.Count - 1

        ' The refilled list has no selection, so there is nothing to delete until one is made
        ' (Mono's step arrows take no focus, so cycling the step does not leave the list).
        btnDeleteSelectedInput.Enabled = False
    End Sub

    Private Sub discardEmptyInputSteps()
        ' The loop counts down so that RemoveAt does not shift items not yet checked.
        For i = inputList.Count - 1 To 0 Step -1
            If inputList.Item(i).inputs.Count <= 0 Then
                inputList.RemoveAt(i)
            End If
        Next
    End Sub

End Class
