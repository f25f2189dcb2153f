<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditInputs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditInputs))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblExecutionPriority = New System.Windows.Forms.Label()
        Me.numExecutionPriority = New System.Windows.Forms.NumericUpDown()
        Me.pnlSpecialAttributes = New System.Windows.Forms.GroupBox()
        Me.lblMeterNeeded = New System.Windows.Forms.Label()
        Me.numMeterNeeded = New System.Windows.Forms.NumericUpDown()
        Me.lblMeterGain = New System.Windows.Forms.Label()
        Me.numMeterGain = New System.Windows.Forms.NumericUpDown()
        Me.lblMaxFrame = New System.Windows.Forms.Label()
        Me.numStartCounterFrame = New System.Windows.Forms.NumericUpDown()
        Me.lblStartCounterFrame = New System.Windows.Forms.Label()
        Me.chkCounterAttack = New System.Windows.Forms.CheckBox()
        Me.numProximity = New System.Windows.Forms.NumericUpDown()
        Me.chkProximity = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grpKicks = New System.Windows.Forms.GroupBox()
        Me.picKickHard = New Character_Editor.DuoPictureBox()
        Me.picKickMedium = New Character_Editor.DuoPictureBox()
        Me.picKickLight = New Character_Editor.DuoPictureBox()
        Me.grpPunches = New System.Windows.Forms.GroupBox()
        Me.picPunchHard = New Character_Editor.DuoPictureBox()
        Me.picPunchMedium = New Character_Editor.DuoPictureBox()
        Me.picPunchLight = New Character_Editor.DuoPictureBox()
        Me.grpDirectional = New System.Windows.Forms.GroupBox()
        Me.picDown = New Character_Editor.DuoPictureBox()
        Me.picRight = New Character_Editor.DuoPictureBox()
        Me.picLeft = New Character_Editor.DuoPictureBox()
        Me.picUp = New Character_Editor.DuoPictureBox()
        Me.btnDeleteSelectedInput = New System.Windows.Forms.Button()
        Me.grpCycleInputSteps = New System.Windows.Forms.GroupBox()
        Me.btnRemoveInputStep = New System.Windows.Forms.Button()
        Me.btnAddInputStep = New System.Windows.Forms.Button()
        Me.lblTotalInputSteps = New System.Windows.Forms.Label()
        Me.numCycleInputSteps = New System.Windows.Forms.NumericUpDown()
        Me.listInputs = New System.Windows.Forms.ListBox()
        CType(Me.numExecutionPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSpecialAttributes.SuspendLayout()
        CType(Me.numMeterNeeded, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMeterGain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStartCounterFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numProximity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grpKicks.SuspendLayout()
        CType(Me.picKickHard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKickMedium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKickLight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPunches.SuspendLayout()
        CType(Me.picPunchHard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPunchMedium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPunchLight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDirectional.SuspendLayout()
        CType(Me.picDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCycleInputSteps.SuspendLayout()
        CType(Me.numCycleInputSteps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(123, 470)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(204, 470)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblExecutionPriority
        '
        Me.lblExecutionPriority.AutoSize = True
        Me.lblExecutionPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExecutionPriority.Location = New System.Drawing.Point(103, 288)
        Me.lblExecutionPriority.Name = "lblExecutionPriority"
        Me.lblExecutionPriority.Size = New System.Drawing.Size(153, 20)
        Me.lblExecutionPriority.TabIndex = 8
        Me.lblExecutionPriority.Text = "Execution Priority:"
        '
        'numExecutionPriority
        '
        Me.numExecutionPriority.Location = New System.Drawing.Point(262, 290)
        Me.numExecutionPriority.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numExecutionPriority.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numExecutionPriority.Name = "numExecutionPriority"
        Me.numExecutionPriority.ReadOnly = True
        Me.numExecutionPriority.Size = New System.Drawing.Size(38, 20)
        Me.numExecutionPriority.TabIndex = 9
        Me.numExecutionPriority.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'pnlSpecialAttributes
        '
        Me.pnlSpecialAttributes.Controls.Add(Me.lblMeterNeeded)
        Me.pnlSpecialAttributes.Controls.Add(Me.numMeterNeeded)
        Me.pnlSpecialAttributes.Controls.Add(Me.lblMeterGain)
        Me.pnlSpecialAttributes.Controls.Add(Me.numMeterGain)
        Me.pnlSpecialAttributes.Controls.Add(Me.lblMaxFrame)
        Me.pnlSpecialAttributes.Controls.Add(Me.numStartCounterFrame)
        Me.pnlSpecialAttributes.Controls.Add(Me.lblStartCounterFrame)
        Me.pnlSpecialAttributes.Controls.Add(Me.chkCounterAttack)
        Me.pnlSpecialAttributes.Controls.Add(Me.numProximity)
        Me.pnlSpecialAttributes.Controls.Add(Me.chkProximity)
        Me.pnlSpecialAttributes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSpecialAttributes.Location = New System.Drawing.Point(8, 317)
        Me.pnlSpecialAttributes.Name = "pnlSpecialAttributes"
        Me.pnlSpecialAttributes.Size = New System.Drawing.Size(386, 129)
        Me.pnlSpecialAttributes.TabIndex = 12
        Me.pnlSpecialAttributes.TabStop = False
        Me.pnlSpecialAttributes.Text = "Special Attributes"
        '
        'lblMeterNeeded
        '
        Me.lblMeterNeeded.AutoSize = True
        Me.lblMeterNeeded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeterNeeded.Location = New System.Drawing.Point(199, 29)
        Me.lblMeterNeeded.Name = "lblMeterNeeded"
        Me.lblMeterNeeded.Size = New System.Drawing.Size(98, 16)
        Me.lblMeterNeeded.TabIndex = 24
        Me.lblMeterNeeded.Text = "Meter Needed:"
        '
        'numMeterNeeded
        '
        Me.numMeterNeeded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMeterNeeded.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numMeterNeeded.Location = New System.Drawing.Point(303, 29)
        Me.numMeterNeeded.Name = "numMeterNeeded"
        Me.numMeterNeeded.Size = New System.Drawing.Size(38, 20)
        Me.numMeterNeeded.TabIndex = 23
        '
        'lblMeterGain
        '
        Me.lblMeterGain.AutoSize = True
        Me.lblMeterGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeterGain.Location = New System.Drawing.Point(45, 29)
        Me.lblMeterGain.Name = "lblMeterGain"
        Me.lblMeterGain.Size = New System.Drawing.Size(76, 16)
        Me.lblMeterGain.TabIndex = 22
        Me.lblMeterGain.Text = "Meter Gain:"
        '
        'numMeterGain
        '
        Me.numMeterGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMeterGain.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numMeterGain.Location = New System.Drawing.Point(127, 29)
        Me.numMeterGain.Name = "numMeterGain"
        Me.numMeterGain.Size = New System.Drawing.Size(38, 20)
        Me.numMeterGain.TabIndex = 21
        '
        'lblMaxFrame
        '
        Me.lblMaxFrame.AutoSize = True
        Me.lblMaxFrame.Enabled = False
        Me.lblMaxFrame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxFrame.Location = New System.Drawing.Point(327, 94)
        Me.lblMaxFrame.Name = "lblMaxFrame"
        Me.lblMaxFrame.Size = New System.Drawing.Size(21, 13)
        Me.lblMaxFrame.TabIndex = 16
        Me.lblMaxFrame.Text = "/ 2"
        '
        'numStartCounterFrame
        '
        Me.numStartCounterFrame.Enabled = False
        Me.numStartCounterFrame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numStartCounterFrame.Location = New System.Drawing.Point(291, 92)
        Me.numStartCounterFrame.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numStartCounterFrame.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numStartCounterFrame.Name = "numStartCounterFrame"
        Me.numStartCounterFrame.Size = New System.Drawing.Size(34, 20)
        Me.numStartCounterFrame.TabIndex = 15
        Me.numStartCounterFrame.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblStartCounterFrame
        '
        Me.lblStartCounterFrame.AutoSize = True
        Me.lblStartCounterFrame.Enabled = False
        Me.lblStartCounterFrame.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartCounterFrame.Location = New System.Drawing.Point(221, 85)
        Me.lblStartCounterFrame.Name = "lblStartCounterFrame"
        Me.lblStartCounterFrame.Size = New System.Drawing.Size(68, 30)
        Me.lblStartCounterFrame.TabIndex = 14
        Me.lblStartCounterFrame.Text = "Start attack" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   on frame:"
        '
        'chkCounterAttack
        '
        Me.chkCounterAttack.AutoSize = True
        Me.chkCounterAttack.Enabled = False
        Me.chkCounterAttack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCounterAttack.Location = New System.Drawing.Point(222, 65)
        Me.chkCounterAttack.Name = "chkCounterAttack"
        Me.chkCounterAttack.Size = New System.Drawing.Size(114, 20)
        Me.chkCounterAttack.TabIndex = 13
        Me.chkCounterAttack.Text = "Counter-Attack"
        Me.chkCounterAttack.UseVisualStyleBackColor = True
        '
        'numProximity
        '
        Me.numProximity.Enabled = False
        Me.numProximity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numProximity.Location = New System.Drawing.Point(127, 81)
        Me.numProximity.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.numProximity.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numProximity.Name = "numProximity"
        Me.numProximity.Size = New System.Drawing.Size(38, 20)
        Me.numProximity.TabIndex = 12
        Me.numProximity.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkProximity
        '
        Me.chkProximity.AutoSize = True
        Me.chkProximity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProximity.Location = New System.Drawing.Point(40, 72)
        Me.chkProximity.Name = "chkProximity"
        Me.chkProximity.Size = New System.Drawing.Size(87, 36)
        Me.chkProximity.TabIndex = 11
        Me.chkProximity.Text = "Opponent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Proximity:"
        Me.chkProximity.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grpKicks)
        Me.GroupBox1.Controls.Add(Me.grpPunches)
        Me.GroupBox1.Controls.Add(Me.grpDirectional)
        Me.GroupBox1.Controls.Add(Me.btnDeleteSelectedInput)
        Me.GroupBox1.Controls.Add(Me.grpCycleInputSteps)
        Me.GroupBox1.Controls.Add(Me.listInputs)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(386, 272)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'grpKicks
        '
        Me.grpKicks.Controls.Add(Me.picKickHard)
        Me.grpKicks.Controls.Add(Me.picKickMedium)
        Me.grpKicks.Controls.Add(Me.picKickLight)
        Me.grpKicks.Enabled = False
        Me.grpKicks.Location = New System.Drawing.Point(172, 181)
        Me.grpKicks.Name = "grpKicks"
        Me.grpKicks.Size = New System.Drawing.Size(181, 63)
        Me.grpKicks.TabIndex = 11
        Me.grpKicks.TabStop = False
        Me.grpKicks.Text = "Kicks"
        '
        'picKickHard
        '
        Me.picKickHard.Image = My.Resources.Resources.ghost_kick_hard
        Me.picKickHard.Location = New System.Drawing.Point(123, 17)
        Me.picKickHard.Name = "picKickHard"
        Me.picKickHard.SecondaryImage = My.Resources.Resources.kick_hard
        Me.picKickHard.Size = New System.Drawing.Size(41, 41)
        Me.picKickHard.TabIndex = 9
        Me.picKickHard.TabStop = False
        Me.picKickHard.Tag = "Hard Kick"
        '
        'picKickMedium
        '
        Me.picKickMedium.Image = My.Resources.Resources.ghost_kick_medium
        Me.picKickMedium.Location = New System.Drawing.Point(70, 17)
        Me.picKickMedium.Name = "picKickMedium"
        Me.picKickMedium.SecondaryImage = My.Resources.Resources.kick_medium
        Me.picKickMedium.Size = New System.Drawing.Size(41, 41)
        Me.picKickMedium.TabIndex = 8
        Me.picKickMedium.TabStop = False
        Me.picKickMedium.Tag = "Medium Kick"
        '
        'picKickLight
        '
        Me.picKickLight.Image = My.Resources.Resources.ghost_kick_light
        Me.picKickLight.Location = New System.Drawing.Point(17, 17)
        Me.picKickLight.Name = "picKickLight"
        Me.picKickLight.SecondaryImage = My.Resources.Resources.kick_light
        Me.picKickLight.Size = New System.Drawing.Size(41, 41)
        Me.picKickLight.TabIndex = 7
        Me.picKickLight.TabStop = False
        Me.picKickLight.Tag = "Light Kick"
        '
        'grpPunches
        '
        Me.grpPunches.Controls.Add(Me.picPunchHard)
        Me.grpPunches.Controls.Add(Me.picPunchMedium)
        Me.grpPunches.Controls.Add(Me.picPunchLight)
        Me.grpPunches.Enabled = False
        Me.grpPunches.Location = New System.Drawing.Point(172, 108)
        Me.grpPunches.Name = "grpPunches"
        Me.grpPunches.Size = New System.Drawing.Size(181, 63)
        Me.grpPunches.TabIndex = 10
        Me.grpPunches.TabStop = False
        Me.grpPunches.Text = "Punches"
        '
        'picPunchHard
        '
        Me.picPunchHard.Image = My.Resources.Resources.ghost_punch_hard
        Me.picPunchHard.Location = New System.Drawing.Point(123, 17)
        Me.picPunchHard.Name = "picPunchHard"
        Me.picPunchHard.SecondaryImage = My.Resources.Resources.punch_hard
        Me.picPunchHard.Size = New System.Drawing.Size(41, 41)
        Me.picPunchHard.TabIndex = 6
        Me.picPunchHard.TabStop = False
        Me.picPunchHard.Tag = "Hard Punch"
        '
        'picPunchMedium
        '
        Me.picPunchMedium.Image = My.Resources.Resources.ghost_punch_medium
        Me.picPunchMedium.Location = New System.Drawing.Point(70, 17)
        Me.picPunchMedium.Name = "picPunchMedium"
        Me.picPunchMedium.SecondaryImage = My.Resources.Resources.punch_medium
        Me.picPunchMedium.Size = New System.Drawing.Size(41, 41)
        Me.picPunchMedium.TabIndex = 5
        Me.picPunchMedium.TabStop = False
        Me.picPunchMedium.Tag = "Medium Punch"
        '
        'picPunchLight
        '
        Me.picPunchLight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picPunchLight.Image = My.Resources.Resources.ghost_punch_light
        Me.picPunchLight.ImageLocation = ""
        Me.picPunchLight.Location = New System.Drawing.Point(17, 17)
        Me.picPunchLight.Name = "picPunchLight"
        Me.picPunchLight.SecondaryImage = My.Resources.Resources.punch_light
        Me.picPunchLight.Size = New System.Drawing.Size(41, 41)
        Me.picPunchLight.TabIndex = 4
        Me.picPunchLight.TabStop = False
        Me.picPunchLight.Tag = "Light Punch"
        '
        'grpDirectional
        '
        Me.grpDirectional.Controls.Add(Me.picDown)
        Me.grpDirectional.Controls.Add(Me.picRight)
        Me.grpDirectional.Controls.Add(Me.picLeft)
        Me.grpDirectional.Controls.Add(Me.picUp)
        Me.grpDirectional.Enabled = False
        Me.grpDirectional.Location = New System.Drawing.Point(34, 93)
        Me.grpDirectional.Name = "grpDirectional"
        Me.grpDirectional.Size = New System.Drawing.Size(131, 162)
        Me.grpDirectional.TabIndex = 9
        Me.grpDirectional.TabStop = False
        Me.grpDirectional.Text = "Directions"
        '
        'picDown
        '
        Me.picDown.Image = My.Resources.Resources.ghost_direction_down
        Me.picDown.Location = New System.Drawing.Point(45, 113)
        Me.picDown.Name = "picDown"
        Me.picDown.SecondaryImage = My.Resources.Resources.direction_down
        Me.picDown.Size = New System.Drawing.Size(40, 40)
        Me.picDown.TabIndex = 3
        Me.picDown.TabStop = False
        Me.picDown.Tag = "Down"
        '
        'picRight
        '
        Me.picRight.Image = My.Resources.Resources.ghost_direction_right
        Me.picRight.Location = New System.Drawing.Point(84, 67)
        Me.picRight.Name = "picRight"
        Me.picRight.SecondaryImage = My.Resources.Resources.direction_right
        Me.picRight.Size = New System.Drawing.Size(40, 40)
        Me.picRight.TabIndex = 2
        Me.picRight.TabStop = False
        Me.picRight.Tag = "Forward"
        '
        'picLeft
        '
        Me.picLeft.Image = My.Resources.Resources.ghost_direction_left
        Me.picLeft.Location = New System.Drawing.Point(6, 67)
        Me.picLeft.Name = "picLeft"
        Me.picLeft.SecondaryImage = My.Resources.Resources.direction_left
        Me.picLeft.Size = New System.Drawing.Size(40, 40)
        Me.picLeft.TabIndex = 1
        Me.picLeft.TabStop = False
        Me.picLeft.Tag = "Back"
        '
        'picUp
        '
        Me.picUp.Image = My.Resources.Resources.ghost_direction_up
        Me.picUp.Location = New System.Drawing.Point(45, 19)
        Me.picUp.Name = "picUp"
        Me.picUp.SecondaryImage = My.Resources.Resources.direction_up
        Me.picUp.Size = New System.Drawing.Size(40, 40)
        Me.picUp.TabIndex = 0
        Me.picUp.TabStop = False
        Me.picUp.Tag = "Up"
        '
        'btnDeleteSelectedInput
        '
        Me.btnDeleteSelectedInput.Enabled = False
        Me.btnDeleteSelectedInput.Location = New System.Drawing.Point(205, 79)
        Me.btnDeleteSelectedInput.Name = "btnDeleteSelectedInput"
        Me.btnDeleteSelectedInput.Size = New System.Drawing.Size(120, 23)
        Me.btnDeleteSelectedInput.TabIndex = 8
        Me.btnDeleteSelectedInput.Text = "Delete Selected Input"
        Me.btnDeleteSelectedInput.UseVisualStyleBackColor = True
        '
        'grpCycleInputSteps
        '
        Me.grpCycleInputSteps.Controls.Add(Me.btnRemoveInputStep)
        Me.grpCycleInputSteps.Controls.Add(Me.btnAddInputStep)
        Me.grpCycleInputSteps.Controls.Add(Me.lblTotalInputSteps)
        Me.grpCycleInputSteps.Controls.Add(Me.numCycleInputSteps)
        Me.grpCycleInputSteps.Location = New System.Drawing.Point(34, 18)
        Me.grpCycleInputSteps.Name = "grpCycleInputSteps"
        Me.grpCycleInputSteps.Size = New System.Drawing.Size(131, 69)
        Me.grpCycleInputSteps.TabIndex = 7
        Me.grpCycleInputSteps.TabStop = False
        Me.grpCycleInputSteps.Text = "Cycle input steps"
        '
        'btnRemoveInputStep
        '
        Me.btnRemoveInputStep.Location = New System.Drawing.Point(66, 41)
        Me.btnRemoveInputStep.Name = "btnRemoveInputStep"
        Me.btnRemoveInputStep.Size = New System.Drawing.Size(55, 23)
        Me.btnRemoveInputStep.TabIndex = 3
        Me.btnRemoveInputStep.Text = "Remove"
        Me.btnRemoveInputStep.UseVisualStyleBackColor = True
        '
        'btnAddInputStep
        '
        Me.btnAddInputStep.Location = New System.Drawing.Point(7, 41)
        Me.btnAddInputStep.Name = "btnAddInputStep"
        Me.btnAddInputStep.Size = New System.Drawing.Size(53, 23)
        Me.btnAddInputStep.TabIndex = 2
        Me.btnAddInputStep.Text = "Add"
        Me.btnAddInputStep.UseVisualStyleBackColor = True
        '
        'lblTotalInputSteps
        '
        Me.lblTotalInputSteps.AutoSize = True
        Me.lblTotalInputSteps.Location = New System.Drawing.Point(76, 19)
        Me.lblTotalInputSteps.Name = "lblTotalInputSteps"
        Me.lblTotalInputSteps.Size = New System.Drawing.Size(21, 13)
        Me.lblTotalInputSteps.TabIndex = 1
        Me.lblTotalInputSteps.Text = "/ 0"
        '
        'numCycleInputSteps
        '
        Me.numCycleInputSteps.Location = New System.Drawing.Point(31, 17)
        Me.numCycleInputSteps.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numCycleInputSteps.Name = "numCycleInputSteps"
        Me.numCycleInputSteps.ReadOnly = True
        Me.numCycleInputSteps.Size = New System.Drawing.Size(43, 20)
        Me.numCycleInputSteps.TabIndex = 0
        '
        'listInputs
        '
        Me.listInputs.FormattingEnabled = True
        Me.listInputs.Location = New System.Drawing.Point(205, 21)
        Me.listInputs.Name = "listInputs"
        Me.listInputs.Size = New System.Drawing.Size(120, 56)
        Me.listInputs.TabIndex = 6
        '
        'EditInputs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 503)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnlSpecialAttributes)
        Me.Controls.Add(Me.numExecutionPriority)
        Me.Controls.Add(Me.lblExecutionPriority)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditInputs"
        Me.Text = "Edit Inputs"
        CType(Me.numExecutionPriority, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSpecialAttributes.ResumeLayout(False)
        Me.pnlSpecialAttributes.PerformLayout()
        CType(Me.numMeterNeeded, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMeterGain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStartCounterFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numProximity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.grpKicks.ResumeLayout(False)
        CType(Me.picKickHard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKickMedium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKickLight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPunches.ResumeLayout(False)
        CType(Me.picPunchHard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPunchMedium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPunchLight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDirectional.ResumeLayout(False)
        CType(Me.picDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCycleInputSteps.ResumeLayout(False)
        Me.grpCycleInputSteps.PerformLayout()
        CType(Me.numCycleInputSteps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblExecutionPriority As System.Windows.Forms.Label
    Friend WithEvents numExecutionPriority As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlSpecialAttributes As System.Windows.Forms.GroupBox
    Friend WithEvents numProximity As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkProximity As System.Windows.Forms.CheckBox
    Friend WithEvents numStartCounterFrame As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStartCounterFrame As System.Windows.Forms.Label
    Friend WithEvents chkCounterAttack As System.Windows.Forms.CheckBox
    Friend WithEvents lblMaxFrame As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpKicks As System.Windows.Forms.GroupBox
    Friend WithEvents picKickHard As DuoPictureBox
    Friend WithEvents picKickMedium As DuoPictureBox
    Friend WithEvents picKickLight As DuoPictureBox
    Friend WithEvents grpPunches As System.Windows.Forms.GroupBox
    Friend WithEvents picPunchHard As DuoPictureBox
    Friend WithEvents picPunchMedium As DuoPictureBox
    Friend WithEvents picPunchLight As DuoPictureBox
    Friend WithEvents grpDirectional As System.Windows.Forms.GroupBox
    Friend WithEvents picDown As DuoPictureBox
    Friend WithEvents picRight As DuoPictureBox
    Friend WithEvents picLeft As DuoPictureBox
    Friend WithEvents picUp As DuoPictureBox
    Friend WithEvents btnDeleteSelectedInput As System.Windows.Forms.Button
    Friend WithEvents grpCycleInputSteps As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemoveInputStep As System.Windows.Forms.Button
    Friend WithEvents btnAddInputStep As System.Windows.Forms.Button
    Friend WithEvents lblTotalInputSteps As System.Windows.Forms.Label
    Friend WithEvents numCycleInputSteps As System.Windows.Forms.NumericUpDown
    Friend WithEvents listInputs As System.Windows.Forms.ListBox
    Friend WithEvents lblMeterNeeded As System.Windows.Forms.Label
    Friend WithEvents numMeterNeeded As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMeterGain As System.Windows.Forms.Label
    Friend WithEvents numMeterGain As System.Windows.Forms.NumericUpDown
End Class
