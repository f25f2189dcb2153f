Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.menuStrip = New System.Windows.Forms.MenuStrip()
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileOptionNewCharacter = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuFileOptionLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileOptionSaveCharacter = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileOptionSaveCharacterAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuFileOptionExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuEditOptionUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuEditOptionRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuAction = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuActionOptionEditInputs = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuActionOptionPreviewAnimation = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.tabChar = New System.Windows.Forms.TabPage()
        Me.tabChar_numStunThreshold = New System.Windows.Forms.NumericUpDown()
        Me.tabChar_lblStunThreshold = New System.Windows.Forms.Label()
        Me.tabChar_txtMugshot = New System.Windows.Forms.TextBox()
        Me.tabChar_lblMugshot = New System.Windows.Forms.Label()
        Me.tabChar_picMugshot = New System.Windows.Forms.PictureBox()
        Me.tabChar_grpDefaultActions = New System.Windows.Forms.GroupBox()
        Me.tabChar_cmbTripped = New System.Windows.Forms.ComboBox()
        Me.tabChar_lblTripped = New System.Windows.Forms.Label()
        Me.tabChar_lblChipKO = New System.Windows.Forms.Label()
        Me.tabChar_lblIntro = New System.Windows.Forms.Label()
        Me.tabChar_cmbIntro = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbJumpingRecoil = New System.Windows.Forms.ComboBox()
        Me.tabChar_lblJumpingRecoil = New System.Windows.Forms.Label()
        Me.tabChar_lblDizzy = New System.Windows.Forms.Label()
        Me.tabChar_cmbDizzy = New System.Windows.Forms.ComboBox()
        Me.tabChar_lblBlockLow = New System.Windows.Forms.Label()
        Me.tabChar_lblBlockHigh = New System.Windows.Forms.Label()
        Me.tabChar_lblBlockStanding = New System.Windows.Forms.Label()
        Me.tabChar_cmbBlockLow = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbBlockHigh = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbBlockStanding = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbCrouchingIdle = New System.Windows.Forms.ComboBox()
        Me.tabChar_lblCrouchingIdle = New System.Windows.Forms.Label()
        Me.tabChar_cmbVictory = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbChipKO = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbFalling = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbLaunched = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbKnockdown = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbCrouchingRecoil = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbStandingRecoil = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbJumpBack = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbJumpForward = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbJumpUp = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbCrouchDown = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbWalking = New System.Windows.Forms.ComboBox()
        Me.tabChar_cmbStanding = New System.Windows.Forms.ComboBox()
        Me.tabChar_lblFalling = New System.Windows.Forms.Label()
        Me.tabChar_lblRecover = New System.Windows.Forms.Label()
        Me.tabChar_lblVictory = New System.Windows.Forms.Label()
        Me.tabChar_lblStandingRecoil = New System.Windows.Forms.Label()
        Me.tabChar_lblLaunched = New System.Windows.Forms.Label()
        Me.tabChar_lblKnockdown = New System.Windows.Forms.Label()
        Me.tabChar_lblCrouchingRecoil = New System.Windows.Forms.Label()
        Me.tabChar_lblJumpBack = New System.Windows.Forms.Label()
        Me.tabChar_lblJumpForward = New System.Windows.Forms.Label()
        Me.tabChar_lblJumpUp = New System.Windows.Forms.Label()
        Me.tabChar_lblCrouchDown = New System.Windows.Forms.Label()
        Me.tabChar_lblWalking = New System.Windows.Forms.Label()
        Me.tabChar_lblStanding = New System.Windows.Forms.Label()
        Me.tabChar_cmbRecover = New System.Windows.Forms.ComboBox()
        Me.tabChar_numSpeed = New System.Windows.Forms.NumericUpDown()
        Me.tabChar_numStamina = New System.Windows.Forms.NumericUpDown()
        Me.tabChar_txtName = New System.Windows.Forms.TextBox()
        Me.tabChar_lblSpeed = New System.Windows.Forms.Label()
        Me.tabChar_lblStamina = New System.Windows.Forms.Label()
        Me.tabChar_lblName = New System.Windows.Forms.Label()
        Me.tabAction = New System.Windows.Forms.TabPage()
        Me.tabAction_chkMultihit = New System.Windows.Forms.CheckBox()
        Me.tabAction_lblArrowKeyTip = New System.Windows.Forms.Label()
        Me.tabAction_btnPreviewAnimation = New System.Windows.Forms.Button()
        Me.tabAction_grpSelectAction = New System.Windows.Forms.GroupBox()
        Me.tabAction_btnRemoveAction = New System.Windows.Forms.Button()
        Me.tabAction_btnAddNewAction = New System.Windows.Forms.Button()
        Me.tabAction_listActions = New System.Windows.Forms.ListBox()
        Me.tabAction_btnEditInputs = New System.Windows.Forms.Button()
        Me.tabAction_cmbCondition = New System.Windows.Forms.ComboBox()
        Me.tabAction_lblCondition = New System.Windows.Forms.Label()
        Me.tabAction_numX_Offset = New System.Windows.Forms.NumericUpDown()
        Me.tabAction_numHeight = New System.Windows.Forms.NumericUpDown()
        Me.tabAction_numWidth = New System.Windows.Forms.NumericUpDown()
        Me.tabAction_txtFilepath = New System.Windows.Forms.TextBox()
        Me.tabAction_txtName = New System.Windows.Forms.TextBox()
        Me.tabAction_lblX_Offset = New System.Windows.Forms.Label()
        Me.tabAction_lblHeight = New System.Windows.Forms.Label()
        Me.tabAction_lblWidth = New System.Windows.Forms.Label()
        Me.tabAction_lblFilepath = New System.Windows.Forms.Label()
        Me.tabAction_lblName = New System.Windows.Forms.Label()
        Me.tabAction_picX_Offset = New System.Windows.Forms.PictureBox()
        Me.tabFrame = New System.Windows.Forms.TabPage()
        Me.tabFrame_txtSfxFilepath = New System.Windows.Forms.TextBox()
        Me.tabFrame_lblSfxFilepath = New System.Windows.Forms.Label()
        Me.tabFrame_grpProjectiles = New System.Windows.Forms.GroupBox()
        Me.tabFrame_lblMaxProjectile = New System.Windows.Forms.Label()
        Me.tabFrame_pnlProjectDimensions = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tabFrame_numProjectSpeedY = New System.Windows.Forms.NumericUpDown()
        Me.tabFrame_numProjectSpeedX = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabFrame_numProjectY = New System.Windows.Forms.NumericUpDown()
        Me.tabFrame_numProjectX = New System.Windows.Forms.NumericUpDown()
        Me.tabFrame_lblY_Offset = New System.Windows.Forms.Label()
        Me.tabFrame_lblX_Offset = New System.Windows.Forms.Label()
        Me.tabFrame_txtProjectileFilepath = New System.Windows.Forms.TextBox()
        Me.tabFrame_lblProjectileFilepath = New System.Windows.Forms.Label()
        Me.tabFrame_btnRemoveProjectile = New System.Windows.Forms.Button()
        Me.tabFrame_btnAddProjectile = New System.Windows.Forms.Button()
        Me.tabFrame_numCycleProjectiles = New System.Windows.Forms.NumericUpDown()
        Me.tabFrame_picProjectile = New System.Windows.Forms.PictureBox()
        Me.tabFrame_grpFrames = New System.Windows.Forms.GroupBox()
        Me.tabFrame_lblMaxFrame = New System.Windows.Forms.Label()
        Me.tabFrame_btnRemoveLastFrame = New System.Windows.Forms.Button()
        Me.tabFrame_btnAddFrame = New System.Windows.Forms.Button()
        Me.tabFrame_numCycleFrame = New System.Windows.Forms.NumericUpDown()
        Me.tabFrame_cmbCancelable = New System.Windows.Forms.ComboBox()
        Me.tabFrame_numMoveX = New System.Windows.Forms.NumericUpDown()
        Me.tabFrame_numMoveY = New System.Windows.Forms.NumericUpDown()
        Me.tabFrame_numDuration = New System.Windows.Forms.NumericUpDown()
        Me.tabFrame_lblMoveY = New System.Windows.Forms.Label()
        Me.tabFrame_lblMoveX = New System.Windows.Forms.Label()
        Me.tabFrame_lblCancelable = New System.Windows.Forms.Label()
        Me.tabFrame_lblDuration = New System.Windows.Forms.Label()
        Me.tabBoxes = New System.Windows.Forms.TabPage()
        Me.tabBoxes_btnPasteBoxes = New Character_Editor.ArrowlessButton()
        Me.tabBoxes_btnCopyBoxes = New Character_Editor.ArrowlessButton()
        Me.tabBoxes_btnClearBoxes = New Character_Editor.ArrowlessButton()
        Me.tabBoxes_pnlBoxProperties = New System.Windows.Forms.Panel()
        Me.tabBoxes_numHeight = New System.Windows.Forms.NumericUpDown()
        Me.tabBoxes_numWidth = New System.Windows.Forms.NumericUpDown()
        Me.tabBoxes_numY = New System.Windows.Forms.NumericUpDown()
        Me.tabBoxes_numX = New System.Windows.Forms.NumericUpDown()
        Me.tabBoxes_lblHeight = New System.Windows.Forms.Label()
        Me.tabBoxes_lblWidth = New System.Windows.Forms.Label()
        Me.tabBoxes_lblY = New System.Windows.Forms.Label()
        Me.tabBoxes_lblX = New System.Windows.Forms.Label()
        Me.pnlHitControls = New System.Windows.Forms.Panel()
        Me.tabBoxes_numDizzyStun = New Character_Editor.ArrowlessNumericUpDown()
        Me.tabBoxes_lblDizzyStun = New System.Windows.Forms.Label()
        Me.tabBoxes_numKnockback = New Character_Editor.ArrowlessNumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabBoxes_numDamage = New Character_Editor.ArrowlessNumericUpDown()
        Me.tabBoxes_numHitstun = New Character_Editor.ArrowlessNumericUpDown()
        Me.tabBoxes_numBlockstun = New Character_Editor.ArrowlessNumericUpDown()
        Me.tabBoxes_chkLowBlock = New System.Windows.Forms.CheckBox()
        Me.tabBoxes_chkHighBlock = New System.Windows.Forms.CheckBox()
        Me.tabBoxes_cmbEffect = New System.Windows.Forms.ComboBox()
        Me.tabBoxes_lblEffect = New System.Windows.Forms.Label()
        Me.tabBoxes_lblBlockstun = New System.Windows.Forms.Label()
        Me.tabBoxes_lblHitstun = New System.Windows.Forms.Label()
        Me.tabBoxes_lblDamage = New System.Windows.Forms.Label()
        Me.tabBoxes_toolBoxEdit = New System.Windows.Forms.ToolStrip()
        Me.tabBoxes_btnMoveBox = New System.Windows.Forms.ToolStripButton()
        Me.tabBoxes_btnResizeBox = New System.Windows.Forms.ToolStripButton()
        Me.tabBoxes_sepAddBox = New System.Windows.Forms.ToolStripSeparator()
        Me.tabBoxes_btnNewHurt = New System.Windows.Forms.ToolStripButton()
        Me.tabBoxes_btnNewHit = New System.Windows.Forms.ToolStripButton()
        Me.tabBoxes_sepDeleteBox = New System.Windows.Forms.ToolStripSeparator()
        Me.tabBoxes_btnDeleteBox = New System.Windows.Forms.ToolStripButton()
        Me.tabBoxes_sepControlTip = New System.Windows.Forms.ToolStripSeparator()
        Me.tabBoxes_lblControlTip = New System.Windows.Forms.ToolStripLabel()
        Me.tabBoxes_grpCycleBoxes = New System.Windows.Forms.GroupBox()
        Me.tabBoxes_lblMaxBox = New System.Windows.Forms.Label()
        Me.tabBoxes_radHitbox = New Character_Editor.ArrowlessRadioButton()
        Me.tabBoxes_radHurtbox = New Character_Editor.ArrowlessRadioButton()
        Me.tabBoxes_numCycleBoxes = New System.Windows.Forms.NumericUpDown()
        Me.tabBoxes_spriteBox = New System.Windows.Forms.PictureBox()
        Me.DocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuStrip.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.tabChar.SuspendLayout()
        CType(Me.tabChar_numStunThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabChar_picMugshot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabChar_grpDefaultActions.SuspendLayout()
        CType(Me.tabChar_numSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabChar_numStamina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAction.SuspendLayout()
        Me.tabAction_grpSelectAction.SuspendLayout()
        CType(Me.tabAction_numX_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAction_numHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAction_numWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAction_picX_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFrame.SuspendLayout()
        Me.tabFrame_grpProjectiles.SuspendLayout()
        Me.tabFrame_pnlProjectDimensions.SuspendLayout()
        CType(Me.tabFrame_numProjectSpeedY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFrame_numProjectSpeedX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFrame_numProjectY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFrame_numProjectX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFrame_numCycleProjectiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFrame_picProjectile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFrame_grpFrames.SuspendLayout()
        CType(Me.tabFrame_numCycleFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFrame_numMoveX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFrame_numMoveY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFrame_numDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBoxes.SuspendLayout()
        Me.tabBoxes_pnlBoxProperties.SuspendLayout()
        CType(Me.tabBoxes_numHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBoxes_numWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBoxes_numY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBoxes_numX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHitControls.SuspendLayout()
        CType(Me.tabBoxes_numDizzyStun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBoxes_numKnockback, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBoxes_numDamage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBoxes_numHitstun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBoxes_numBlockstun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBoxes_toolBoxEdit.SuspendLayout()
        Me.tabBoxes_grpCycleBoxes.SuspendLayout()
        CType(Me.tabBoxes_numCycleBoxes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBoxes_spriteBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'menuStrip
        '
        Me.menuStrip.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.menuStrip.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.menuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuEdit, Me.menuAction, Me.menuHelp})
        Me.menuStrip.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip.Name = "menuStrip"
        Me.menuStrip.Size = New System.Drawing.Size(790, 24)
        Me.menuStrip.TabIndex = 1
        Me.menuStrip.Text = "menuStrip"
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFileOptionNewCharacter, Me.menuFileSep1, Me.menuFileOptionLoad, Me.menuFileOptionSaveCharacter, Me.menuFileOptionSaveCharacterAs, Me.menuFileSep2, Me.menuFileOptionExit})
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(37, 20)
        Me.menuFile.Text = "File"
        '
        'menuFileOptionNewCharacter
        '
        Me.menuFileOptionNewCharacter.Name = "menuFileOptionNewCharacter"
        Me.menuFileOptionNewCharacter.ShortcutKeyDisplayString = "Ctrl+N"
        Me.menuFileOptionNewCharacter.Size = New System.Drawing.Size(249, 22)
        Me.menuFileOptionNewCharacter.Text = "New Character"
        '
        'menuFileSep1
        '
        Me.menuFileSep1.Name = "menuFileSep1"
        Me.menuFileSep1.Size = New System.Drawing.Size(246, 6)
        '
        'menuFileOptionLoad
        '
        Me.menuFileOptionLoad.Name = "menuFileOptionLoad"
        Me.menuFileOptionLoad.ShortcutKeyDisplayString = "Ctrl+O"
        Me.menuFileOptionLoad.Size = New System.Drawing.Size(249, 22)
        Me.menuFileOptionLoad.Text = "Load Character"
        '
        'menuFileOptionSaveCharacter
        '
        Me.menuFileOptionSaveCharacter.Enabled = False
        Me.menuFileOptionSaveCharacter.Name = "menuFileOptionSaveCharacter"
        Me.menuFileOptionSaveCharacter.ShortcutKeyDisplayString = "Ctrl+S"
        Me.menuFileOptionSaveCharacter.Size = New System.Drawing.Size(249, 22)
        Me.menuFileOptionSaveCharacter.Text = "Save Character"
        '
        'menuFileOptionSaveCharacterAs
        '
        Me.menuFileOptionSaveCharacterAs.Enabled = False
        Me.menuFileOptionSaveCharacterAs.Name = "menuFileOptionSaveCharacterAs"
        Me.menuFileOptionSaveCharacterAs.ShortcutKeyDisplayString = "Ctrl+Shift+S"
        Me.menuFileOptionSaveCharacterAs.Size = New System.Drawing.Size(249, 22)
        Me.menuFileOptionSaveCharacterAs.Text = "Save Character As..."
        '
        'menuFileSep2
        '
        Me.menuFileSep2.Name = "menuFileSep2"
        Me.menuFileSep2.Size = New System.Drawing.Size(246, 6)
        '
        'menuFileOptionExit
        '
        Me.menuFileOptionExit.Name = "menuFileOptionExit"
        Me.menuFileOptionExit.ShortcutKeyDisplayString = "Alt+F4"
        Me.menuFileOptionExit.Size = New System.Drawing.Size(249, 22)
        Me.menuFileOptionExit.Text = "Exit Program"
        '
        'menuEdit
        '
        Me.menuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuEditOptionUndo, Me.menuEditOptionRedo})
        Me.menuEdit.Enabled = False
        Me.menuEdit.Name = "menuEdit"
        Me.menuEdit.Size = New System.Drawing.Size(39, 20)
        Me.menuEdit.Text = "Edit"
        '
        'menuEditOptionUndo
        '
        Me.menuEditOptionUndo.Enabled = False
        Me.menuEditOptionUndo.Name = "menuEditOptionUndo"
        Me.menuEditOptionUndo.ShortcutKeyDisplayString = "Ctrl+Z"
        Me.menuEditOptionUndo.Size = New System.Drawing.Size(144, 22)
        Me.menuEditOptionUndo.Text = "Undo"
        '
        'menuEditOptionRedo
        '
        Me.menuEditOptionRedo.Enabled = False
        Me.menuEditOptionRedo.Name = "menuEditOptionRedo"
        Me.menuEditOptionRedo.ShortcutKeyDisplayString = "Ctrl+Y"
        Me.menuEditOptionRedo.Size = New System.Drawing.Size(144, 22)
        Me.menuEditOptionRedo.Text = "Redo"
        '
        'menuAction
        '
        Me.menuAction.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuActionOptionEditInputs, Me.menuActionOptionPreviewAnimation})
        Me.menuAction.Enabled = False
        Me.menuAction.Name = "menuAction"
        Me.menuAction.Size = New System.Drawing.Size(97, 20)
        Me.menuAction.Text = "Current Action"
        '
        'menuActionOptionEditInputs
        '
        Me.menuActionOptionEditInputs.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuActionOptionEditInputs.Image = My.Resources.Resources.inputs_icon_mini
        Me.menuActionOptionEditInputs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuActionOptionEditInputs.Name = "menuActionOptionEditInputs"
        Me.menuActionOptionEditInputs.ShortcutKeyDisplayString = "Ctrl+I"
        Me.menuActionOptionEditInputs.Size = New System.Drawing.Size(241, 38)
        Me.menuActionOptionEditInputs.Text = "Edit Inputs"
        '
        'menuActionOptionPreviewAnimation
        '
        Me.menuActionOptionPreviewAnimation.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuActionOptionPreviewAnimation.Image = My.Resources.Resources.preview_animation_icon1
        Me.menuActionOptionPreviewAnimation.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuActionOptionPreviewAnimation.Name = "menuActionOptionPreviewAnimation"
        Me.menuActionOptionPreviewAnimation.ShortcutKeyDisplayString = "Ctrl+P"
        Me.menuActionOptionPreviewAnimation.Size = New System.Drawing.Size(241, 38)
        Me.menuActionOptionPreviewAnimation.Text = "Preview Animation"
        '
        'menuHelp
        '
        Me.menuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentationToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Size = New System.Drawing.Size(44, 20)
        Me.menuHelp.Text = "Help"
        '
        'tabControl
        '
        Me.tabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabControl.Controls.Add(Me.tabChar)
        Me.tabControl.Controls.Add(Me.tabAction)
        Me.tabControl.Controls.Add(Me.tabFrame)
        Me.tabControl.Controls.Add(Me.tabBoxes)
        Me.tabControl.Location = New System.Drawing.Point(12, 32)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(768, 303)
        Me.tabControl.TabIndex = 2
        Me.tabControl.Visible = False
        '
        'tabChar
        '
        Me.tabChar.Controls.Add(Me.tabChar_numStunThreshold)
        Me.tabChar.Controls.Add(Me.tabChar_lblStunThreshold)
        Me.tabChar.Controls.Add(Me.tabChar_txtMugshot)
        Me.tabChar.Controls.Add(Me.tabChar_lblMugshot)
        Me.tabChar.Controls.Add(Me.tabChar_picMugshot)
        Me.tabChar.Controls.Add(Me.tabChar_grpDefaultActions)
        Me.tabChar.Controls.Add(Me.tabChar_numSpeed)
        Me.tabChar.Controls.Add(Me.tabChar_numStamina)
        Me.tabChar.Controls.Add(Me.tabChar_txtName)
        Me.tabChar.Controls.Add(Me.tabChar_lblSpeed)
        Me.tabChar.Controls.Add(Me.tabChar_lblStamina)
        Me.tabChar.Controls.Add(Me.tabChar_lblName)
        Me.tabChar.Location = New System.Drawing.Point(4, 22)
        Me.tabChar.Name = "tabChar"
        Me.tabChar.Size = New System.Drawing.Size(760, 277)
        Me.tabChar.TabIndex = 3
        Me.tabChar.Text = "Character Data"
        Me.tabChar.UseVisualStyleBackColor = True
        '
        'tabChar_numStunThreshold
        '
        Me.tabChar_numStunThreshold.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_numStunThreshold.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_numStunThreshold.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tabChar_numStunThreshold.Location = New System.Drawing.Point(113, 233)
        Me.tabChar_numStunThreshold.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.tabChar_numStunThreshold.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tabChar_numStunThreshold.Name = "tabChar_numStunThreshold"
        Me.tabChar_numStunThreshold.Size = New System.Drawing.Size(118, 29)
        Me.tabChar_numStunThreshold.TabIndex = 11
        Me.tabChar_numStunThreshold.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'tabChar_lblStunThreshold
        '
        Me.tabChar_lblStunThreshold.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_lblStunThreshold.AutoSize = True
        Me.tabChar_lblStunThreshold.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblStunThreshold.Location = New System.Drawing.Point(14, 227)
        Me.tabChar_lblStunThreshold.Name = "tabChar_lblStunThreshold"
        Me.tabChar_lblStunThreshold.Size = New System.Drawing.Size(88, 36)
        Me.tabChar_lblStunThreshold.TabIndex = 10
        Me.tabChar_lblStunThreshold.Text = "Stun " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Threshold:"
        Me.tabChar_lblStunThreshold.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabChar_txtMugshot
        '
        Me.tabChar_txtMugshot.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_txtMugshot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_txtMugshot.Location = New System.Drawing.Point(116, 60)
        Me.tabChar_txtMugshot.Name = "tabChar_txtMugshot"
        Me.tabChar_txtMugshot.Size = New System.Drawing.Size(118, 20)
        Me.tabChar_txtMugshot.TabIndex = 9
        '
        'tabChar_lblMugshot
        '
        Me.tabChar_lblMugshot.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_lblMugshot.AutoSize = True
        Me.tabChar_lblMugshot.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tabChar_lblMugshot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblMugshot.Location = New System.Drawing.Point(119, 41)
        Me.tabChar_lblMugshot.Name = "tabChar_lblMugshot"
        Me.tabChar_lblMugshot.Size = New System.Drawing.Size(113, 16)
        Me.tabChar_lblMugshot.TabIndex = 8
        Me.tabChar_lblMugshot.Text = "Mugshot Filepath:"
        Me.tabChar_lblMugshot.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabChar_picMugshot
        '
        Me.tabChar_picMugshot.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_picMugshot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabChar_picMugshot.Location = New System.Drawing.Point(10, 13)
        Me.tabChar_picMugshot.Name = "tabChar_picMugshot"
        Me.tabChar_picMugshot.Size = New System.Drawing.Size(100, 100)
        Me.tabChar_picMugshot.TabIndex = 7
        Me.tabChar_picMugshot.TabStop = False
        '
        'tabChar_grpDefaultActions
        '
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbTripped)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblTripped)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblChipKO)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblIntro)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbIntro)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbJumpingRecoil)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblJumpingRecoil)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblDizzy)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbDizzy)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblBlockLow)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblBlockHigh)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblBlockStanding)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbBlockLow)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbBlockHigh)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbBlockStanding)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbCrouchingIdle)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblCrouchingIdle)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbVictory)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbChipKO)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbFalling)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbLaunched)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbKnockdown)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbCrouchingRecoil)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbStandingRecoil)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbJumpBack)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbJumpForward)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbJumpUp)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbCrouchDown)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbWalking)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbStanding)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblFalling)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblRecover)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblVictory)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblStandingRecoil)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblLaunched)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblKnockdown)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblCrouchingRecoil)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblJumpBack)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblJumpForward)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblJumpUp)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblCrouchDown)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblWalking)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_lblStanding)
        Me.tabChar_grpDefaultActions.Controls.Add(Me.tabChar_cmbRecover)
        Me.tabChar_grpDefaultActions.Location = New System.Drawing.Point(247, 3)
        Me.tabChar_grpDefaultActions.Name = "tabChar_grpDefaultActions"
        Me.tabChar_grpDefaultActions.Size = New System.Drawing.Size(506, 270)
        Me.tabChar_grpDefaultActions.TabIndex = 6
        Me.tabChar_grpDefaultActions.TabStop = False
        Me.tabChar_grpDefaultActions.Text = "Default Actions"
        '
        'tabChar_cmbTripped
        '
        Me.tabChar_cmbTripped.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbTripped.FormattingEnabled = True
        Me.tabChar_cmbTripped.Location = New System.Drawing.Point(267, 150)
        Me.tabChar_cmbTripped.Name = "tabChar_cmbTripped"
        Me.tabChar_cmbTripped.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbTripped.TabIndex = 41
        Me.tabChar_cmbTripped.Tag = "tripped"
        '
        'tabChar_lblTripped
        '
        Me.tabChar_lblTripped.AutoSize = True
        Me.tabChar_lblTripped.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblTripped.Location = New System.Drawing.Point(290, 136)
        Me.tabChar_lblTripped.Name = "tabChar_lblTripped"
        Me.tabChar_lblTripped.Size = New System.Drawing.Size(54, 13)
        Me.tabChar_lblTripped.TabIndex = 40
        Me.tabChar_lblTripped.Text = "Tripped:"
        '
        'tabChar_lblChipKO
        '
        Me.tabChar_lblChipKO.AutoSize = True
        Me.tabChar_lblChipKO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblChipKO.Location = New System.Drawing.Point(414, 181)
        Me.tabChar_lblChipKO.Name = "tabChar_lblChipKO"
        Me.tabChar_lblChipKO.Size = New System.Drawing.Size(57, 13)
        Me.tabChar_lblChipKO.TabIndex = 39
        Me.tabChar_lblChipKO.Text = "Chip KO:"
        '
        'tabChar_lblIntro
        '
        Me.tabChar_lblIntro.AutoSize = True
        Me.tabChar_lblIntro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblIntro.Location = New System.Drawing.Point(71, 20)
        Me.tabChar_lblIntro.Name = "tabChar_lblIntro"
        Me.tabChar_lblIntro.Size = New System.Drawing.Size(37, 13)
        Me.tabChar_lblIntro.TabIndex = 38
        Me.tabChar_lblIntro.Text = "Intro:"
        '
        'tabChar_cmbIntro
        '
        Me.tabChar_cmbIntro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbIntro.FormattingEnabled = True
        Me.tabChar_cmbIntro.Location = New System.Drawing.Point(114, 16)
        Me.tabChar_cmbIntro.Name = "tabChar_cmbIntro"
        Me.tabChar_cmbIntro.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbIntro.TabIndex = 37
        Me.tabChar_cmbIntro.Tag = "intro"
        '
        'tabChar_cmbJumpingRecoil
        '
        Me.tabChar_cmbJumpingRecoil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbJumpingRecoil.FormattingEnabled = True
        Me.tabChar_cmbJumpingRecoil.Location = New System.Drawing.Point(267, 105)
        Me.tabChar_cmbJumpingRecoil.Name = "tabChar_cmbJumpingRecoil"
        Me.tabChar_cmbJumpingRecoil.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbJumpingRecoil.TabIndex = 36
        Me.tabChar_cmbJumpingRecoil.Tag = "jumping_recoil"
        '
        'tabChar_lblJumpingRecoil
        '
        Me.tabChar_lblJumpingRecoil.AutoSize = True
        Me.tabChar_lblJumpingRecoil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblJumpingRecoil.Location = New System.Drawing.Point(272, 91)
        Me.tabChar_lblJumpingRecoil.Name = "tabChar_lblJumpingRecoil"
        Me.tabChar_lblJumpingRecoil.Size = New System.Drawing.Size(97, 13)
        Me.tabChar_lblJumpingRecoil.TabIndex = 35
        Me.tabChar_lblJumpingRecoil.Text = "Jumping Recoil:"
        '
        'tabChar_lblDizzy
        '
        Me.tabChar_lblDizzy.AutoSize = True
        Me.tabChar_lblDizzy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblDizzy.Location = New System.Drawing.Point(420, 134)
        Me.tabChar_lblDizzy.Name = "tabChar_lblDizzy"
        Me.tabChar_lblDizzy.Size = New System.Drawing.Size(41, 13)
        Me.tabChar_lblDizzy.TabIndex = 34
        Me.tabChar_lblDizzy.Text = "Dizzy:"
        '
        'tabChar_cmbDizzy
        '
        Me.tabChar_cmbDizzy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbDizzy.FormattingEnabled = True
        Me.tabChar_cmbDizzy.Location = New System.Drawing.Point(390, 148)
        Me.tabChar_cmbDizzy.Name = "tabChar_cmbDizzy"
        Me.tabChar_cmbDizzy.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbDizzy.TabIndex = 33
        Me.tabChar_cmbDizzy.Tag = "dizzy"
        '
        'tabChar_lblBlockLow
        '
        Me.tabChar_lblBlockLow.AutoSize = True
        Me.tabChar_lblBlockLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblBlockLow.Location = New System.Drawing.Point(157, 181)
        Me.tabChar_lblBlockLow.Name = "tabChar_lblBlockLow"
        Me.tabChar_lblBlockLow.Size = New System.Drawing.Size(70, 13)
        Me.tabChar_lblBlockLow.TabIndex = 32
        Me.tabChar_lblBlockLow.Text = "Block Low:"
        '
        'tabChar_lblBlockHigh
        '
        Me.tabChar_lblBlockHigh.AutoSize = True
        Me.tabChar_lblBlockHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblBlockHigh.Location = New System.Drawing.Point(156, 136)
        Me.tabChar_lblBlockHigh.Name = "tabChar_lblBlockHigh"
        Me.tabChar_lblBlockHigh.Size = New System.Drawing.Size(73, 13)
        Me.tabChar_lblBlockHigh.TabIndex = 31
        Me.tabChar_lblBlockHigh.Text = "Block High:"
        '
        'tabChar_lblBlockStanding
        '
        Me.tabChar_lblBlockStanding.AutoSize = True
        Me.tabChar_lblBlockStanding.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblBlockStanding.Location = New System.Drawing.Point(144, 91)
        Me.tabChar_lblBlockStanding.Name = "tabChar_lblBlockStanding"
        Me.tabChar_lblBlockStanding.Size = New System.Drawing.Size(97, 13)
        Me.tabChar_lblBlockStanding.TabIndex = 30
        Me.tabChar_lblBlockStanding.Text = "Block Standing:"
        '
        'tabChar_cmbBlockLow
        '
        Me.tabChar_cmbBlockLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbBlockLow.FormattingEnabled = True
        Me.tabChar_cmbBlockLow.Location = New System.Drawing.Point(139, 195)
        Me.tabChar_cmbBlockLow.Name = "tabChar_cmbBlockLow"
        Me.tabChar_cmbBlockLow.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbBlockLow.TabIndex = 29
        Me.tabChar_cmbBlockLow.Tag = "block_low"
        '
        'tabChar_cmbBlockHigh
        '
        Me.tabChar_cmbBlockHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbBlockHigh.FormattingEnabled = True
        Me.tabChar_cmbBlockHigh.Location = New System.Drawing.Point(139, 150)
        Me.tabChar_cmbBlockHigh.Name = "tabChar_cmbBlockHigh"
        Me.tabChar_cmbBlockHigh.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbBlockHigh.TabIndex = 28
        Me.tabChar_cmbBlockHigh.Tag = "block_high"
        '
        'tabChar_cmbBlockStanding
        '
        Me.tabChar_cmbBlockStanding.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbBlockStanding.FormattingEnabled = True
        Me.tabChar_cmbBlockStanding.Location = New System.Drawing.Point(139, 105)
        Me.tabChar_cmbBlockStanding.Name = "tabChar_cmbBlockStanding"
        Me.tabChar_cmbBlockStanding.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbBlockStanding.TabIndex = 27
        Me.tabChar_cmbBlockStanding.Tag = "block_standing"
        '
        'tabChar_cmbCrouchingIdle
        '
        Me.tabChar_cmbCrouchingIdle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbCrouchingIdle.FormattingEnabled = True
        Me.tabChar_cmbCrouchingIdle.Location = New System.Drawing.Point(12, 150)
        Me.tabChar_cmbCrouchingIdle.Name = "tabChar_cmbCrouchingIdle"
        Me.tabChar_cmbCrouchingIdle.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbCrouchingIdle.TabIndex = 26
        Me.tabChar_cmbCrouchingIdle.Tag = "crouching_idle"
        '
        'tabChar_lblCrouchingIdle
        '
        Me.tabChar_lblCrouchingIdle.AutoSize = True
        Me.tabChar_lblCrouchingIdle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblCrouchingIdle.Location = New System.Drawing.Point(20, 136)
        Me.tabChar_lblCrouchingIdle.Name = "tabChar_lblCrouchingIdle"
        Me.tabChar_lblCrouchingIdle.Size = New System.Drawing.Size(93, 13)
        Me.tabChar_lblCrouchingIdle.TabIndex = 25
        Me.tabChar_lblCrouchingIdle.Text = "Crouching Idle:"
        '
        'tabChar_cmbVictory
        '
        Me.tabChar_cmbVictory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbVictory.FormattingEnabled = True
        Me.tabChar_cmbVictory.Location = New System.Drawing.Point(390, 240)
        Me.tabChar_cmbVictory.Name = "tabChar_cmbVictory"
        Me.tabChar_cmbVictory.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbVictory.TabIndex = 24
        Me.tabChar_cmbVictory.Tag = "victory"
        '
        'tabChar_cmbChipKO
        '
        Me.tabChar_cmbChipKO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbChipKO.FormattingEnabled = True
        Me.tabChar_cmbChipKO.Location = New System.Drawing.Point(390, 195)
        Me.tabChar_cmbChipKO.Name = "tabChar_cmbChipKO"
        Me.tabChar_cmbChipKO.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbChipKO.TabIndex = 23
        Me.tabChar_cmbChipKO.Tag = "chip_ko"
        '
        'tabChar_cmbFalling
        '
        Me.tabChar_cmbFalling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbFalling.FormattingEnabled = True
        Me.tabChar_cmbFalling.Location = New System.Drawing.Point(267, 240)
        Me.tabChar_cmbFalling.Name = "tabChar_cmbFalling"
        Me.tabChar_cmbFalling.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbFalling.TabIndex = 21
        Me.tabChar_cmbFalling.Tag = "falling"
        '
        'tabChar_cmbLaunched
        '
        Me.tabChar_cmbLaunched.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbLaunched.FormattingEnabled = True
        Me.tabChar_cmbLaunched.Location = New System.Drawing.Point(267, 195)
        Me.tabChar_cmbLaunched.Name = "tabChar_cmbLaunched"
        Me.tabChar_cmbLaunched.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbLaunched.TabIndex = 20
        Me.tabChar_cmbLaunched.Tag = "launched"
        '
        'tabChar_cmbKnockdown
        '
        Me.tabChar_cmbKnockdown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbKnockdown.FormattingEnabled = True
        Me.tabChar_cmbKnockdown.Location = New System.Drawing.Point(390, 58)
        Me.tabChar_cmbKnockdown.Name = "tabChar_cmbKnockdown"
        Me.tabChar_cmbKnockdown.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbKnockdown.TabIndex = 19
        Me.tabChar_cmbKnockdown.Tag = "knockdown"
        '
        'tabChar_cmbCrouchingRecoil
        '
        Me.tabChar_cmbCrouchingRecoil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbCrouchingRecoil.FormattingEnabled = True
        Me.tabChar_cmbCrouchingRecoil.Location = New System.Drawing.Point(267, 58)
        Me.tabChar_cmbCrouchingRecoil.Name = "tabChar_cmbCrouchingRecoil"
        Me.tabChar_cmbCrouchingRecoil.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbCrouchingRecoil.TabIndex = 18
        Me.tabChar_cmbCrouchingRecoil.Tag = "crouching_recoil"
        '
        'tabChar_cmbStandingRecoil
        '
        Me.tabChar_cmbStandingRecoil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbStandingRecoil.FormattingEnabled = True
        Me.tabChar_cmbStandingRecoil.Location = New System.Drawing.Point(139, 240)
        Me.tabChar_cmbStandingRecoil.Name = "tabChar_cmbStandingRecoil"
        Me.tabChar_cmbStandingRecoil.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbStandingRecoil.TabIndex = 17
        Me.tabChar_cmbStandingRecoil.Tag = "standing_recoil"
        '
        'tabChar_cmbJumpBack
        '
        Me.tabChar_cmbJumpBack.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbJumpBack.FormattingEnabled = True
        Me.tabChar_cmbJumpBack.Location = New System.Drawing.Point(139, 58)
        Me.tabChar_cmbJumpBack.Name = "tabChar_cmbJumpBack"
        Me.tabChar_cmbJumpBack.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbJumpBack.TabIndex = 16
        Me.tabChar_cmbJumpBack.Tag = "jump_back"
        '
        'tabChar_cmbJumpForward
        '
        Me.tabChar_cmbJumpForward.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbJumpForward.FormattingEnabled = True
        Me.tabChar_cmbJumpForward.Location = New System.Drawing.Point(12, 240)
        Me.tabChar_cmbJumpForward.Name = "tabChar_cmbJumpForward"
        Me.tabChar_cmbJumpForward.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbJumpForward.TabIndex = 16
        Me.tabChar_cmbJumpForward.Tag = "jump_forward"
        '
        'tabChar_cmbJumpUp
        '
        Me.tabChar_cmbJumpUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbJumpUp.FormattingEnabled = True
        Me.tabChar_cmbJumpUp.Location = New System.Drawing.Point(12, 195)
        Me.tabChar_cmbJumpUp.Name = "tabChar_cmbJumpUp"
        Me.tabChar_cmbJumpUp.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbJumpUp.TabIndex = 16
        Me.tabChar_cmbJumpUp.Tag = "jump_up"
        '
        'tabChar_cmbCrouchDown
        '
        Me.tabChar_cmbCrouchDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbCrouchDown.FormattingEnabled = True
        Me.tabChar_cmbCrouchDown.Location = New System.Drawing.Point(12, 103)
        Me.tabChar_cmbCrouchDown.Name = "tabChar_cmbCrouchDown"
        Me.tabChar_cmbCrouchDown.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbCrouchDown.TabIndex = 16
        Me.tabChar_cmbCrouchDown.Tag = "crouch_down"
        '
        'tabChar_cmbWalking
        '
        Me.tabChar_cmbWalking.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbWalking.FormattingEnabled = True
        Me.tabChar_cmbWalking.Location = New System.Drawing.Point(12, 58)
        Me.tabChar_cmbWalking.Name = "tabChar_cmbWalking"
        Me.tabChar_cmbWalking.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbWalking.TabIndex = 15
        Me.tabChar_cmbWalking.Tag = "walk"
        '
        'tabChar_cmbStanding
        '
        Me.tabChar_cmbStanding.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbStanding.FormattingEnabled = True
        Me.tabChar_cmbStanding.Location = New System.Drawing.Point(331, 16)
        Me.tabChar_cmbStanding.Name = "tabChar_cmbStanding"
        Me.tabChar_cmbStanding.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbStanding.TabIndex = 14
        Me.tabChar_cmbStanding.Tag = "stand"
        '
        'tabChar_lblFalling
        '
        Me.tabChar_lblFalling.AutoSize = True
        Me.tabChar_lblFalling.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblFalling.Location = New System.Drawing.Point(295, CANVAS_HEIGHT)
        Me.tabChar_lblFalling.Name = "tabChar_lblFalling"
        Me.tabChar_lblFalling.Size = New System.Drawing.Size(48, 13)
        Me.tabChar_lblFalling.TabIndex = 13
        Me.tabChar_lblFalling.Text = "Falling:"
        '
        'tabChar_lblRecover
        '
        Me.tabChar_lblRecover.AutoSize = True
        Me.tabChar_lblRecover.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblRecover.Location = New System.Drawing.Point(411, 91)
        Me.tabChar_lblRecover.Name = "tabChar_lblRecover"
        Me.tabChar_lblRecover.Size = New System.Drawing.Size(59, 13)
        Me.tabChar_lblRecover.TabIndex = 12
        Me.tabChar_lblRecover.Text = "Recover:"
        '
        'tabChar_lblVictory
        '
        Me.tabChar_lblVictory.AutoSize = True
        Me.tabChar_lblVictory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblVictory.Location = New System.Drawing.Point(418, CANVAS_HEIGHT)
        Me.tabChar_lblVictory.Name = "tabChar_lblVictory"
        Me.tabChar_lblVictory.Size = New System.Drawing.Size(50, 13)
        Me.tabChar_lblVictory.TabIndex = 10
        Me.tabChar_lblVictory.Text = "Victory:"
        '
        'tabChar_lblStandingRecoil
        '
        Me.tabChar_lblStandingRecoil.AutoSize = True
        Me.tabChar_lblStandingRecoil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblStandingRecoil.Location = New System.Drawing.Point(141, CANVAS_HEIGHT)
        Me.tabChar_lblStandingRecoil.Name = "tabChar_lblStandingRecoil"
        Me.tabChar_lblStandingRecoil.Size = New System.Drawing.Size(101, 13)
        Me.tabChar_lblStandingRecoil.TabIndex = 9
        Me.tabChar_lblStandingRecoil.Text = "Standing Recoil:"
        '
        'tabChar_lblLaunched
        '
        Me.tabChar_lblLaunched.AutoSize = True
        Me.tabChar_lblLaunched.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblLaunched.Location = New System.Drawing.Point(287, 181)
        Me.tabChar_lblLaunched.Name = "tabChar_lblLaunched"
        Me.tabChar_lblLaunched.Size = New System.Drawing.Size(67, 13)
        Me.tabChar_lblLaunched.TabIndex = 8
        Me.tabChar_lblLaunched.Text = "Launched:"
        '
        'tabChar_lblKnockdown
        '
        Me.tabChar_lblKnockdown.AutoSize = True
        Me.tabChar_lblKnockdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblKnockdown.Location = New System.Drawing.Point(404, 44)
        Me.tabChar_lblKnockdown.Name = "tabChar_lblKnockdown"
        Me.tabChar_lblKnockdown.Size = New System.Drawing.Size(77, 13)
        Me.tabChar_lblKnockdown.TabIndex = 7
        Me.tabChar_lblKnockdown.Text = "Knockdown:"
        '
        'tabChar_lblCrouchingRecoil
        '
        Me.tabChar_lblCrouchingRecoil.AutoSize = True
        Me.tabChar_lblCrouchingRecoil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblCrouchingRecoil.Location = New System.Drawing.Point(266, 44)
        Me.tabChar_lblCrouchingRecoil.Name = "tabChar_lblCrouchingRecoil"
        Me.tabChar_lblCrouchingRecoil.Size = New System.Drawing.Size(108, 13)
        Me.tabChar_lblCrouchingRecoil.TabIndex = 6
        Me.tabChar_lblCrouchingRecoil.Text = "Crouching Recoil:"
        '
        'tabChar_lblJumpBack
        '
        Me.tabChar_lblJumpBack.AutoSize = True
        Me.tabChar_lblJumpBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblJumpBack.Location = New System.Drawing.Point(156, 44)
        Me.tabChar_lblJumpBack.Name = "tabChar_lblJumpBack"
        Me.tabChar_lblJumpBack.Size = New System.Drawing.Size(73, 13)
        Me.tabChar_lblJumpBack.TabIndex = 5
        Me.tabChar_lblJumpBack.Text = "Jump Back:"
        '
        'tabChar_lblJumpForward
        '
        Me.tabChar_lblJumpForward.AutoSize = True
        Me.tabChar_lblJumpForward.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblJumpForward.Location = New System.Drawing.Point(21, CANVAS_HEIGHT)
        Me.tabChar_lblJumpForward.Name = "tabChar_lblJumpForward"
        Me.tabChar_lblJumpForward.Size = New System.Drawing.Size(89, 13)
        Me.tabChar_lblJumpForward.TabIndex = 4
        Me.tabChar_lblJumpForward.Text = "Jump Forward:"
        '
        'tabChar_lblJumpUp
        '
        Me.tabChar_lblJumpUp.AutoSize = True
        Me.tabChar_lblJumpUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblJumpUp.Location = New System.Drawing.Point(34, 181)
        Me.tabChar_lblJumpUp.Name = "tabChar_lblJumpUp"
        Me.tabChar_lblJumpUp.Size = New System.Drawing.Size(60, 13)
        Me.tabChar_lblJumpUp.TabIndex = 3
        Me.tabChar_lblJumpUp.Text = "Jump Up:"
        '
        'tabChar_lblCrouchDown
        '
        Me.tabChar_lblCrouchDown.AutoSize = True
        Me.tabChar_lblCrouchDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblCrouchDown.Location = New System.Drawing.Point(23, 89)
        Me.tabChar_lblCrouchDown.Name = "tabChar_lblCrouchDown"
        Me.tabChar_lblCrouchDown.Size = New System.Drawing.Size(87, 13)
        Me.tabChar_lblCrouchDown.TabIndex = 2
        Me.tabChar_lblCrouchDown.Text = "Crouch Down:"
        '
        'tabChar_lblWalking
        '
        Me.tabChar_lblWalking.AutoSize = True
        Me.tabChar_lblWalking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblWalking.Location = New System.Drawing.Point(36, 44)
        Me.tabChar_lblWalking.Name = "tabChar_lblWalking"
        Me.tabChar_lblWalking.Size = New System.Drawing.Size(57, 13)
        Me.tabChar_lblWalking.TabIndex = 1
        Me.tabChar_lblWalking.Text = "Walking:"
        '
        'tabChar_lblStanding
        '
        Me.tabChar_lblStanding.AutoSize = True
        Me.tabChar_lblStanding.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblStanding.Location = New System.Drawing.Point(262, 19)
        Me.tabChar_lblStanding.Name = "tabChar_lblStanding"
        Me.tabChar_lblStanding.Size = New System.Drawing.Size(61, 13)
        Me.tabChar_lblStanding.TabIndex = 0
        Me.tabChar_lblStanding.Text = "Standing:"
        '
        'tabChar_cmbRecover
        '
        Me.tabChar_cmbRecover.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabChar_cmbRecover.FormattingEnabled = True
        Me.tabChar_cmbRecover.Location = New System.Drawing.Point(389, 105)
        Me.tabChar_cmbRecover.Name = "tabChar_cmbRecover"
        Me.tabChar_cmbRecover.Size = New System.Drawing.Size(105, 21)
        Me.tabChar_cmbRecover.TabIndex = 22
        Me.tabChar_cmbRecover.Tag = "recover"
        '
        'tabChar_numSpeed
        '
        Me.tabChar_numSpeed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_numSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_numSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tabChar_numSpeed.Location = New System.Drawing.Point(113, 197)
        Me.tabChar_numSpeed.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.tabChar_numSpeed.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.tabChar_numSpeed.Name = "tabChar_numSpeed"
        Me.tabChar_numSpeed.Size = New System.Drawing.Size(118, 29)
        Me.tabChar_numSpeed.TabIndex = 5
        Me.tabChar_numSpeed.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'tabChar_numStamina
        '
        Me.tabChar_numStamina.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_numStamina.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_numStamina.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tabChar_numStamina.Location = New System.Drawing.Point(113, 161)
        Me.tabChar_numStamina.Maximum = New Decimal(New Integer() {1500, 0, 0, 0})
        Me.tabChar_numStamina.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tabChar_numStamina.Name = "tabChar_numStamina"
        Me.tabChar_numStamina.Size = New System.Drawing.Size(118, 29)
        Me.tabChar_numStamina.TabIndex = 4
        Me.tabChar_numStamina.Value = New Decimal(New Integer() {700, 0, 0, 0})
        '
        'tabChar_txtName
        '
        Me.tabChar_txtName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_txtName.Location = New System.Drawing.Point(113, 125)
        Me.tabChar_txtName.MaxLength = 20
        Me.tabChar_txtName.Name = "tabChar_txtName"
        Me.tabChar_txtName.Size = New System.Drawing.Size(118, 29)
        Me.tabChar_txtName.TabIndex = 3
        '
        'tabChar_lblSpeed
        '
        Me.tabChar_lblSpeed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_lblSpeed.AutoSize = True
        Me.tabChar_lblSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblSpeed.Location = New System.Drawing.Point(26, 199)
        Me.tabChar_lblSpeed.Name = "tabChar_lblSpeed"
        Me.tabChar_lblSpeed.Size = New System.Drawing.Size(77, 24)
        Me.tabChar_lblSpeed.TabIndex = 2
        Me.tabChar_lblSpeed.Text = "Speed:"
        '
        'tabChar_lblStamina
        '
        Me.tabChar_lblStamina.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_lblStamina.AutoSize = True
        Me.tabChar_lblStamina.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblStamina.Location = New System.Drawing.Point(13, 164)
        Me.tabChar_lblStamina.Name = "tabChar_lblStamina"
        Me.tabChar_lblStamina.Size = New System.Drawing.Size(90, 24)
        Me.tabChar_lblStamina.TabIndex = 1
        Me.tabChar_lblStamina.Text = "Stamina:"
        '
        'tabChar_lblName
        '
        Me.tabChar_lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tabChar_lblName.AutoSize = True
        Me.tabChar_lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabChar_lblName.Location = New System.Drawing.Point(32, 129)
        Me.tabChar_lblName.Name = "tabChar_lblName"
        Me.tabChar_lblName.Size = New System.Drawing.Size(71, 24)
        Me.tabChar_lblName.TabIndex = 0
        Me.tabChar_lblName.Text = "Name:"
        '
        'tabAction
        '
        Me.tabAction.Controls.Add(Me.tabAction_chkMultihit)
        Me.tabAction.Controls.Add(Me.tabAction_lblArrowKeyTip)
        Me.tabAction.Controls.Add(Me.tabAction_btnPreviewAnimation)
        Me.tabAction.Controls.Add(Me.tabAction_grpSelectAction)
        Me.tabAction.Controls.Add(Me.tabAction_btnEditInputs)
        Me.tabAction.Controls.Add(Me.tabAction_cmbCondition)
        Me.tabAction.Controls.Add(Me.tabAction_lblCondition)
        Me.tabAction.Controls.Add(Me.tabAction_numX_Offset)
        Me.tabAction.Controls.Add(Me.tabAction_numHeight)
        Me.tabAction.Controls.Add(Me.tabAction_numWidth)
        Me.tabAction.Controls.Add(Me.tabAction_txtFilepath)
        Me.tabAction.Controls.Add(Me.tabAction_txtName)
        Me.tabAction.Controls.Add(Me.tabAction_lblX_Offset)
        Me.tabAction.Controls.Add(Me.tabAction_lblHeight)
        Me.tabAction.Controls.Add(Me.tabAction_lblWidth)
        Me.tabAction.Controls.Add(Me.tabAction_lblFilepath)
        Me.tabAction.Controls.Add(Me.tabAction_lblName)
        Me.tabAction.Controls.Add(Me.tabAction_picX_Offset)
        Me.tabAction.Location = New System.Drawing.Point(4, 22)
        Me.tabAction.Name = "tabAction"
        Me.tabAction.Size = New System.Drawing.Size(760, 277)
        Me.tabAction.TabIndex = 2
        Me.tabAction.Text = "Action Data"
        Me.tabAction.UseVisualStyleBackColor = True
        '
        'tabAction_chkMultihit
        '
        Me.tabAction_chkMultihit.AutoSize = True
        Me.tabAction_chkMultihit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_chkMultihit.Location = New System.Drawing.Point(19, 243)
        Me.tabAction_chkMultihit.Name = "tabAction_chkMultihit"
        Me.tabAction_chkMultihit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabAction_chkMultihit.Size = New System.Drawing.Size(86, 24)
        Me.tabAction_chkMultihit.TabIndex = 18
        Me.tabAction_chkMultihit.Text = "Multi-Hit"
        Me.tabAction_chkMultihit.UseVisualStyleBackColor = True
        '
        'tabAction_lblArrowKeyTip
        '
        Me.tabAction_lblArrowKeyTip.AutoSize = True
        Me.tabAction_lblArrowKeyTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_lblArrowKeyTip.Location = New System.Drawing.Point(544, 243)
        Me.tabAction_lblArrowKeyTip.Name = "tabAction_lblArrowKeyTip"
        Me.tabAction_lblArrowKeyTip.Size = New System.Drawing.Size(207, 16)
        Me.tabAction_lblArrowKeyTip.TabIndex = 17
        Me.tabAction_lblArrowKeyTip.Text = "(Use the left and right arrow keys.)"
        '
        'tabAction_btnPreviewAnimation
        '
        Me.tabAction_btnPreviewAnimation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_btnPreviewAnimation.Location = New System.Drawing.Point(204, 240)
        Me.tabAction_btnPreviewAnimation.Name = "tabAction_btnPreviewAnimation"
        Me.tabAction_btnPreviewAnimation.Size = New System.Drawing.Size(143, 30)
        Me.tabAction_btnPreviewAnimation.TabIndex = 16
        Me.tabAction_btnPreviewAnimation.Text = "Preview Animation"
        Me.tabAction_btnPreviewAnimation.UseVisualStyleBackColor = True
        '
        'tabAction_grpSelectAction
        '
        Me.tabAction_grpSelectAction.Controls.Add(Me.tabAction_btnRemoveAction)
        Me.tabAction_grpSelectAction.Controls.Add(Me.tabAction_btnAddNewAction)
        Me.tabAction_grpSelectAction.Controls.Add(Me.tabAction_listActions)
        Me.tabAction_grpSelectAction.Location = New System.Drawing.Point(11, 3)
        Me.tabAction_grpSelectAction.Name = "tabAction_grpSelectAction"
        Me.tabAction_grpSelectAction.Size = New System.Drawing.Size(336, 73)
        Me.tabAction_grpSelectAction.TabIndex = 15
        Me.tabAction_grpSelectAction.TabStop = False
        Me.tabAction_grpSelectAction.Text = "Select an action"
        '
        'tabAction_btnRemoveAction
        '
        Me.tabAction_btnRemoveAction.Enabled = False
        Me.tabAction_btnRemoveAction.Location = New System.Drawing.Point(206, 41)
        Me.tabAction_btnRemoveAction.Name = "tabAction_btnRemoveAction"
        Me.tabAction_btnRemoveAction.Size = New System.Drawing.Size(112, 23)
        Me.tabAction_btnRemoveAction.TabIndex = 20
        Me.tabAction_btnRemoveAction.Text = "Remove Action"
        Me.tabAction_btnRemoveAction.UseVisualStyleBackColor = True
        '
        'tabAction_btnAddNewAction
        '
        Me.tabAction_btnAddNewAction.Location = New System.Drawing.Point(206, 16)
        Me.tabAction_btnAddNewAction.Name = "tabAction_btnAddNewAction"
        Me.tabAction_btnAddNewAction.Size = New System.Drawing.Size(112, 23)
        Me.tabAction_btnAddNewAction.TabIndex = 19
        Me.tabAction_btnAddNewAction.Text = "Add New Action"
        Me.tabAction_btnAddNewAction.UseVisualStyleBackColor = True
        '
        'tabAction_listActions
        '
        Me.tabAction_listActions.FormattingEnabled = True
        Me.tabAction_listActions.Location = New System.Drawing.Point(16, 19)
        Me.tabAction_listActions.Name = "tabAction_listActions"
        Me.tabAction_listActions.Size = New System.Drawing.Size(174, 43)
        Me.tabAction_listActions.TabIndex = 18
        '
        'tabAction_btnEditInputs
        '
        Me.tabAction_btnEditInputs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_btnEditInputs.Location = New System.Drawing.Point(111, 240)
        Me.tabAction_btnEditInputs.Name = "tabAction_btnEditInputs"
        Me.tabAction_btnEditInputs.Size = New System.Drawing.Size(90, 30)
        Me.tabAction_btnEditInputs.TabIndex = 13
        Me.tabAction_btnEditInputs.Text = "Edit Inputs"
        Me.tabAction_btnEditInputs.UseVisualStyleBackColor = True
        '
        'tabAction_cmbCondition
        '
        Me.tabAction_cmbCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabAction_cmbCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_cmbCondition.FormattingEnabled = True
        Me.tabAction_cmbCondition.Items.AddRange(New Object() {"Standing", "Crouching", "Jumping"})
        Me.tabAction_cmbCondition.Location = New System.Drawing.Point(181, 207)
        Me.tabAction_cmbCondition.Name = "tabAction_cmbCondition"
        Me.tabAction_cmbCondition.Size = New System.Drawing.Size(166, 28)
        Me.tabAction_cmbCondition.TabIndex = 12
        '
        'tabAction_lblCondition
        '
        Me.tabAction_lblCondition.AutoSize = True
        Me.tabAction_lblCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_lblCondition.Location = New System.Drawing.Point(16, 211)
        Me.tabAction_lblCondition.Name = "tabAction_lblCondition"
        Me.tabAction_lblCondition.Size = New System.Drawing.Size(154, 20)
        Me.tabAction_lblCondition.TabIndex = 11
        Me.tabAction_lblCondition.Text = "Character Condition:"
        '
        'tabAction_numX_Offset
        '
        Me.tabAction_numX_Offset.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_numX_Offset.Location = New System.Drawing.Point(470, 236)
        Me.tabAction_numX_Offset.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.tabAction_numX_Offset.Name = "tabAction_numX_Offset"
        Me.tabAction_numX_Offset.Size = New System.Drawing.Size(68, 31)
        Me.tabAction_numX_Offset.TabIndex = 10
        '
        'tabAction_numHeight
        '
        Me.tabAction_numHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_numHeight.Location = New System.Drawing.Point(181, 177)
        Me.tabAction_numHeight.Maximum = New Decimal(New Integer() {223, 0, 0, 0})
        Me.tabAction_numHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tabAction_numHeight.Name = "tabAction_numHeight"
        Me.tabAction_numHeight.Size = New System.Drawing.Size(166, 26)
        Me.tabAction_numHeight.TabIndex = 9
        Me.tabAction_numHeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tabAction_numWidth
        '
        Me.tabAction_numWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_numWidth.Location = New System.Drawing.Point(181, 146)
        Me.tabAction_numWidth.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.tabAction_numWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tabAction_numWidth.Name = "tabAction_numWidth"
        Me.tabAction_numWidth.Size = New System.Drawing.Size(166, 26)
        Me.tabAction_numWidth.TabIndex = 8
        Me.tabAction_numWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tabAction_txtFilepath
        '
        Me.tabAction_txtFilepath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_txtFilepath.Location = New System.Drawing.Point(181, 117)
        Me.tabAction_txtFilepath.MaxLength = 5000
        Me.tabAction_txtFilepath.Name = "tabAction_txtFilepath"
        Me.tabAction_txtFilepath.Size = New System.Drawing.Size(166, 22)
        Me.tabAction_txtFilepath.TabIndex = 7
        '
        'tabAction_txtName
        '
        Me.tabAction_txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_txtName.Location = New System.Drawing.Point(181, 84)
        Me.tabAction_txtName.MaxLength = 50
        Me.tabAction_txtName.Name = "tabAction_txtName"
        Me.tabAction_txtName.Size = New System.Drawing.Size(166, 26)
        Me.tabAction_txtName.TabIndex = 6
        '
        'tabAction_lblX_Offset
        '
        Me.tabAction_lblX_Offset.AutoSize = True
        Me.tabAction_lblX_Offset.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_lblX_Offset.Location = New System.Drawing.Point(368, 239)
        Me.tabAction_lblX_Offset.Name = "tabAction_lblX_Offset"
        Me.tabAction_lblX_Offset.Size = New System.Drawing.Size(96, 25)
        Me.tabAction_lblX_Offset.TabIndex = 5
        Me.tabAction_lblX_Offset.Text = "X-Offset:"
        '
        'tabAction_lblHeight
        '
        Me.tabAction_lblHeight.AutoSize = True
        Me.tabAction_lblHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_lblHeight.Location = New System.Drawing.Point(59, 179)
        Me.tabAction_lblHeight.Name = "tabAction_lblHeight"
        Me.tabAction_lblHeight.Size = New System.Drawing.Size(110, 20)
        Me.tabAction_lblHeight.TabIndex = 4
        Me.tabAction_lblHeight.Text = "Frame Height:"
        '
        'tabAction_lblWidth
        '
        Me.tabAction_lblWidth.AutoSize = True
        Me.tabAction_lblWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_lblWidth.Location = New System.Drawing.Point(65, 148)
        Me.tabAction_lblWidth.Name = "tabAction_lblWidth"
        Me.tabAction_lblWidth.Size = New System.Drawing.Size(104, 20)
        Me.tabAction_lblWidth.TabIndex = 3
        Me.tabAction_lblWidth.Text = "Frame Width:"
        '
        'tabAction_lblFilepath
        '
        Me.tabAction_lblFilepath.AutoSize = True
        Me.tabAction_lblFilepath.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_lblFilepath.Location = New System.Drawing.Point(7, 117)
        Me.tabAction_lblFilepath.Name = "tabAction_lblFilepath"
        Me.tabAction_lblFilepath.Size = New System.Drawing.Size(163, 20)
        Me.tabAction_lblFilepath.TabIndex = 2
        Me.tabAction_lblFilepath.Text = "Sprite Sheet Filepath:"
        '
        'tabAction_lblName
        '
        Me.tabAction_lblName.AutoSize = True
        Me.tabAction_lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAction_lblName.Location = New System.Drawing.Point(114, 87)
        Me.tabAction_lblName.Name = "tabAction_lblName"
        Me.tabAction_lblName.Size = New System.Drawing.Size(55, 20)
        Me.tabAction_lblName.TabIndex = 0
        Me.tabAction_lblName.Text = "Name:"
        '
        'tabAction_picX_Offset
        '
        Me.tabAction_picX_Offset.BackColor = System.Drawing.Color.PowderBlue
        Me.tabAction_picX_Offset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabAction_picX_Offset.Location = New System.Drawing.Point(365, 5)
        Me.tabAction_picX_Offset.Name = "tabAction_picX_Offset"
        Me.tabAction_picX_Offset.Size = New System.Drawing.Size(CANVAS_WIDTH, CANVAS_HEIGHT)
        Me.tabAction_picX_Offset.TabIndex = 14
        Me.tabAction_picX_Offset.TabStop = False
        '
        'tabFrame
        '
        Me.tabFrame.Controls.Add(Me.tabFrame_txtSfxFilepath)
        Me.tabFrame.Controls.Add(Me.tabFrame_lblSfxFilepath)
        Me.tabFrame.Controls.Add(Me.tabFrame_grpProjectiles)
        Me.tabFrame.Controls.Add(Me.tabFrame_grpFrames)
        Me.tabFrame.Controls.Add(Me.tabFrame_cmbCancelable)
        Me.tabFrame.Controls.Add(Me.tabFrame_numMoveX)
        Me.tabFrame.Controls.Add(Me.tabFrame_numMoveY)
        Me.tabFrame.Controls.Add(Me.tabFrame_numDuration)
        Me.tabFrame.Controls.Add(Me.tabFrame_lblMoveY)
        Me.tabFrame.Controls.Add(Me.tabFrame_lblMoveX)
        Me.tabFrame.Controls.Add(Me.tabFrame_lblCancelable)
        Me.tabFrame.Controls.Add(Me.tabFrame_lblDuration)
        Me.tabFrame.Location = New System.Drawing.Point(4, 22)
        Me.tabFrame.Name = "tabFrame"
        Me.tabFrame.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFrame.Size = New System.Drawing.Size(760, 277)
        Me.tabFrame.TabIndex = 1
        Me.tabFrame.Text = "Frame Data"
        Me.tabFrame.UseVisualStyleBackColor = True
        '
        'tabFrame_txtSfxFilepath
        '
        Me.tabFrame_txtSfxFilepath.Location = New System.Drawing.Point(112, 230)
        Me.tabFrame_txtSfxFilepath.Name = "tabFrame_txtSfxFilepath"
        Me.tabFrame_txtSfxFilepath.Size = New System.Drawing.Size(95, 20)
        Me.tabFrame_txtSfxFilepath.TabIndex = 11
        '
        'tabFrame_lblSfxFilepath
        '
        Me.tabFrame_lblSfxFilepath.AutoSize = True
        Me.tabFrame_lblSfxFilepath.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_lblSfxFilepath.Location = New System.Drawing.Point(4, 228)
        Me.tabFrame_lblSfxFilepath.Name = "tabFrame_lblSfxFilepath"
        Me.tabFrame_lblSfxFilepath.Size = New System.Drawing.Size(106, 20)
        Me.tabFrame_lblSfxFilepath.TabIndex = 10
        Me.tabFrame_lblSfxFilepath.Text = "SFX Filepath:"
        '
        'tabFrame_grpProjectiles
        '
        Me.tabFrame_grpProjectiles.Controls.Add(Me.tabFrame_lblMaxProjectile)
        Me.tabFrame_grpProjectiles.Controls.Add(Me.tabFrame_pnlProjectDimensions)
        Me.tabFrame_grpProjectiles.Controls.Add(Me.tabFrame_txtProjectileFilepath)
        Me.tabFrame_grpProjectiles.Controls.Add(Me.tabFrame_lblProjectileFilepath)
        Me.tabFrame_grpProjectiles.Controls.Add(Me.tabFrame_btnRemoveProjectile)
        Me.tabFrame_grpProjectiles.Controls.Add(Me.tabFrame_btnAddProjectile)
        Me.tabFrame_grpProjectiles.Controls.Add(Me.tabFrame_numCycleProjectiles)
        Me.tabFrame_grpProjectiles.Controls.Add(Me.tabFrame_picProjectile)
        Me.tabFrame_grpProjectiles.Location = New System.Drawing.Point(215, 1)
        Me.tabFrame_grpProjectiles.Name = "tabFrame_grpProjectiles"
        Me.tabFrame_grpProjectiles.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tabFrame_grpProjectiles.Size = New System.Drawing.Size(542, 270)
        Me.tabFrame_grpProjectiles.TabIndex = 9
        Me.tabFrame_grpProjectiles.TabStop = False
        Me.tabFrame_grpProjectiles.Text = "Cycle projectiles (CTRL)"
        '
        'tabFrame_lblMaxProjectile
        '
        Me.tabFrame_lblMaxProjectile.AutoSize = True
        Me.tabFrame_lblMaxProjectile.Location = New System.Drawing.Point(504, 39)
        Me.tabFrame_lblMaxProjectile.Name = "tabFrame_lblMaxProjectile"
        Me.tabFrame_lblMaxProjectile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_lblMaxProjectile.Size = New System.Drawing.Size(21, 13)
        Me.tabFrame_lblMaxProjectile.TabIndex = 23
        Me.tabFrame_lblMaxProjectile.Text = "/ 0"
        '
        'tabFrame_pnlProjectDimensions
        '
        Me.tabFrame_pnlProjectDimensions.Controls.Add(Me.Label4)
        Me.tabFrame_pnlProjectDimensions.Controls.Add(Me.tabFrame_numProjectSpeedY)
        Me.tabFrame_pnlProjectDimensions.Controls.Add(Me.tabFrame_numProjectSpeedX)
        Me.tabFrame_pnlProjectDimensions.Controls.Add(Me.Label3)
        Me.tabFrame_pnlProjectDimensions.Controls.Add(Me.tabFrame_numProjectY)
        Me.tabFrame_pnlProjectDimensions.Controls.Add(Me.tabFrame_numProjectX)
        Me.tabFrame_pnlProjectDimensions.Controls.Add(Me.tabFrame_lblY_Offset)
        Me.tabFrame_pnlProjectDimensions.Controls.Add(Me.tabFrame_lblX_Offset)
        Me.tabFrame_pnlProjectDimensions.Location = New System.Drawing.Point(392, 96)
        Me.tabFrame_pnlProjectDimensions.Name = "tabFrame_pnlProjectDimensions"
        Me.tabFrame_pnlProjectDimensions.Size = New System.Drawing.Size(145, 109)
        Me.tabFrame_pnlProjectDimensions.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(82, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Y-Speed:"
        '
        'tabFrame_numProjectSpeedY
        '
        Me.tabFrame_numProjectSpeedY.Enabled = False
        Me.tabFrame_numProjectSpeedY.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tabFrame_numProjectSpeedY.Location = New System.Drawing.Point(87, 79)
        Me.tabFrame_numProjectSpeedY.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.tabFrame_numProjectSpeedY.Minimum = New Decimal(New Integer() {999, 0, 0, -2147483648})
        Me.tabFrame_numProjectSpeedY.Name = "tabFrame_numProjectSpeedY"
        Me.tabFrame_numProjectSpeedY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_numProjectSpeedY.Size = New System.Drawing.Size(41, 20)
        Me.tabFrame_numProjectSpeedY.TabIndex = 44
        '
        'tabFrame_numProjectSpeedX
        '
        Me.tabFrame_numProjectSpeedX.Enabled = False
        Me.tabFrame_numProjectSpeedX.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tabFrame_numProjectSpeedX.Location = New System.Drawing.Point(19, 79)
        Me.tabFrame_numProjectSpeedX.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.tabFrame_numProjectSpeedX.Name = "tabFrame_numProjectSpeedX"
        Me.tabFrame_numProjectSpeedX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_numProjectSpeedX.Size = New System.Drawing.Size(41, 20)
        Me.tabFrame_numProjectSpeedX.TabIndex = 43
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(16, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "X-Speed:"
        '
        'tabFrame_numProjectY
        '
        Me.tabFrame_numProjectY.Enabled = False
        Me.tabFrame_numProjectY.Location = New System.Drawing.Point(87, 25)
        Me.tabFrame_numProjectY.Maximum = New Decimal(New Integer() {223, 0, 0, 0})
        Me.tabFrame_numProjectY.Minimum = New Decimal(New Integer() {233, 0, 0, -2147483648})
        Me.tabFrame_numProjectY.Name = "tabFrame_numProjectY"
        Me.tabFrame_numProjectY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_numProjectY.Size = New System.Drawing.Size(41, 20)
        Me.tabFrame_numProjectY.TabIndex = 41
        Me.tabFrame_numProjectY.Value = New Decimal(New Integer() {138, 0, 0, -2147483648})
        '
        'tabFrame_numProjectX
        '
        Me.tabFrame_numProjectX.Enabled = False
        Me.tabFrame_numProjectX.Location = New System.Drawing.Point(19, 25)
        Me.tabFrame_numProjectX.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.tabFrame_numProjectX.Name = "tabFrame_numProjectX"
        Me.tabFrame_numProjectX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_numProjectX.Size = New System.Drawing.Size(41, 20)
        Me.tabFrame_numProjectX.TabIndex = 40
        '
        'tabFrame_lblY_Offset
        '
        Me.tabFrame_lblY_Offset.AutoSize = True
        Me.tabFrame_lblY_Offset.Enabled = False
        Me.tabFrame_lblY_Offset.Location = New System.Drawing.Point(84, 9)
        Me.tabFrame_lblY_Offset.Name = "tabFrame_lblY_Offset"
        Me.tabFrame_lblY_Offset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_lblY_Offset.Size = New System.Drawing.Size(48, 13)
        Me.tabFrame_lblY_Offset.TabIndex = 39
        Me.tabFrame_lblY_Offset.Text = "Y-Offset:"
        '
        'tabFrame_lblX_Offset
        '
        Me.tabFrame_lblX_Offset.AutoSize = True
        Me.tabFrame_lblX_Offset.Enabled = False
        Me.tabFrame_lblX_Offset.Location = New System.Drawing.Point(16, 9)
        Me.tabFrame_lblX_Offset.Name = "tabFrame_lblX_Offset"
        Me.tabFrame_lblX_Offset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_lblX_Offset.Size = New System.Drawing.Size(48, 13)
        Me.tabFrame_lblX_Offset.TabIndex = 38
        Me.tabFrame_lblX_Offset.Text = "X-Offset:"
        '
        'tabFrame_txtProjectileFilepath
        '
        Me.tabFrame_txtProjectileFilepath.Enabled = False
        Me.tabFrame_txtProjectileFilepath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_txtProjectileFilepath.Location = New System.Drawing.Point(164, 242)
        Me.tabFrame_txtProjectileFilepath.Name = "tabFrame_txtProjectileFilepath"
        Me.tabFrame_txtProjectileFilepath.ReadOnly = True
        Me.tabFrame_txtProjectileFilepath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_txtProjectileFilepath.Size = New System.Drawing.Size(225, 22)
        Me.tabFrame_txtProjectileFilepath.TabIndex = 21
        '
        'tabFrame_lblProjectileFilepath
        '
        Me.tabFrame_lblProjectileFilepath.AutoSize = True
        Me.tabFrame_lblProjectileFilepath.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_lblProjectileFilepath.Location = New System.Drawing.Point(1, 240)
        Me.tabFrame_lblProjectileFilepath.Name = "tabFrame_lblProjectileFilepath"
        Me.tabFrame_lblProjectileFilepath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_lblProjectileFilepath.Size = New System.Drawing.Size(164, 24)
        Me.tabFrame_lblProjectileFilepath.TabIndex = 20
        Me.tabFrame_lblProjectileFilepath.Text = "Projectile Filepath:"
        '
        'tabFrame_btnRemoveProjectile
        '
        Me.tabFrame_btnRemoveProjectile.Enabled = False
        Me.tabFrame_btnRemoveProjectile.Location = New System.Drawing.Point(396, 48)
        Me.tabFrame_btnRemoveProjectile.Name = "tabFrame_btnRemoveProjectile"
        Me.tabFrame_btnRemoveProjectile.Size = New System.Drawing.Size(63, 23)
        Me.tabFrame_btnRemoveProjectile.TabIndex = 19
        Me.tabFrame_btnRemoveProjectile.Text = "Remove"
        Me.tabFrame_btnRemoveProjectile.UseVisualStyleBackColor = True
        '
        'tabFrame_btnAddProjectile
        '
        Me.tabFrame_btnAddProjectile.Location = New System.Drawing.Point(396, 23)
        Me.tabFrame_btnAddProjectile.Name = "tabFrame_btnAddProjectile"
        Me.tabFrame_btnAddProjectile.Size = New System.Drawing.Size(63, 23)
        Me.tabFrame_btnAddProjectile.TabIndex = 18
        Me.tabFrame_btnAddProjectile.Text = "Add"
        Me.tabFrame_btnAddProjectile.UseVisualStyleBackColor = True
        '
        'tabFrame_numCycleProjectiles
        '
        Me.tabFrame_numCycleProjectiles.Location = New System.Drawing.Point(470, 37)
        Me.tabFrame_numCycleProjectiles.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tabFrame_numCycleProjectiles.Name = "tabFrame_numCycleProjectiles"
        Me.tabFrame_numCycleProjectiles.ReadOnly = True
        Me.tabFrame_numCycleProjectiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabFrame_numCycleProjectiles.Size = New System.Drawing.Size(31, 20)
        Me.tabFrame_numCycleProjectiles.TabIndex = 17
        '
        'tabFrame_picProjectile
        '
        Me.tabFrame_picProjectile.BackColor = System.Drawing.Color.PowderBlue
        Me.tabFrame_picProjectile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabFrame_picProjectile.Cursor = System.Windows.Forms.Cursors.No
        Me.tabFrame_picProjectile.Location = New System.Drawing.Point(5, 11)
        Me.tabFrame_picProjectile.Name = "tabFrame_picProjectile"
        Me.tabFrame_picProjectile.Size = New System.Drawing.Size(CANVAS_WIDTH, CANVAS_HEIGHT)
        Me.tabFrame_picProjectile.TabIndex = 16
        Me.tabFrame_picProjectile.TabStop = False
        '
        'tabFrame_grpFrames
        '
        Me.tabFrame_grpFrames.Controls.Add(Me.tabFrame_lblMaxFrame)
        Me.tabFrame_grpFrames.Controls.Add(Me.tabFrame_btnRemoveLastFrame)
        Me.tabFrame_grpFrames.Controls.Add(Me.tabFrame_btnAddFrame)
        Me.tabFrame_grpFrames.Controls.Add(Me.tabFrame_numCycleFrame)
        Me.tabFrame_grpFrames.Location = New System.Drawing.Point(21, 8)
        Me.tabFrame_grpFrames.Name = "tabFrame_grpFrames"
        Me.tabFrame_grpFrames.Size = New System.Drawing.Size(187, 73)
        Me.tabFrame_grpFrames.TabIndex = 8
        Me.tabFrame_grpFrames.TabStop = False
        Me.tabFrame_grpFrames.Text = "Cycle frames (SHIFT)"
        '
        'tabFrame_lblMaxFrame
        '
        Me.tabFrame_lblMaxFrame.AutoSize = True
        Me.tabFrame_lblMaxFrame.Location = New System.Drawing.Point(56, 33)
        Me.tabFrame_lblMaxFrame.Name = "tabFrame_lblMaxFrame"
        Me.tabFrame_lblMaxFrame.Size = New System.Drawing.Size(21, 13)
        Me.tabFrame_lblMaxFrame.TabIndex = 3
        Me.tabFrame_lblMaxFrame.Text = "/ 1"
        '
        'tabFrame_btnRemoveLastFrame
        '
        Me.tabFrame_btnRemoveLastFrame.Enabled = False
        Me.tabFrame_btnRemoveLastFrame.Location = New System.Drawing.Point(91, 42)
        Me.tabFrame_btnRemoveLastFrame.Name = "tabFrame_btnRemoveLastFrame"
        Me.tabFrame_btnRemoveLastFrame.Size = New System.Drawing.Size(82, 23)
        Me.tabFrame_btnRemoveLastFrame.TabIndex = 2
        Me.tabFrame_btnRemoveLastFrame.Text = "Remove Last"
        Me.tabFrame_btnRemoveLastFrame.UseVisualStyleBackColor = True
        '
        'tabFrame_btnAddFrame
        '
        Me.tabFrame_btnAddFrame.Location = New System.Drawing.Point(92, 16)
        Me.tabFrame_btnAddFrame.Name = "tabFrame_btnAddFrame"
        Me.tabFrame_btnAddFrame.Size = New System.Drawing.Size(81, 23)
        Me.tabFrame_btnAddFrame.TabIndex = 1
        Me.tabFrame_btnAddFrame.Text = "Add to End"
        Me.tabFrame_btnAddFrame.UseVisualStyleBackColor = True
        '
        'tabFrame_numCycleFrame
        '
        Me.tabFrame_numCycleFrame.Location = New System.Drawing.Point(13, 31)
        Me.tabFrame_numCycleFrame.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tabFrame_numCycleFrame.Name = "tabFrame_numCycleFrame"
        Me.tabFrame_numCycleFrame.ReadOnly = True
        Me.tabFrame_numCycleFrame.Size = New System.Drawing.Size(41, 20)
        Me.tabFrame_numCycleFrame.TabIndex = 0
        Me.tabFrame_numCycleFrame.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tabFrame_cmbCancelable
        '
        Me.tabFrame_cmbCancelable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabFrame_cmbCancelable.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_cmbCancelable.FormattingEnabled = True
        Me.tabFrame_cmbCancelable.Items.AddRange(New Object() {"No", "Yes", "On Hit"})
        Me.tabFrame_cmbCancelable.Location = New System.Drawing.Point(112, 127)
        Me.tabFrame_cmbCancelable.Name = "tabFrame_cmbCancelable"
        Me.tabFrame_cmbCancelable.Size = New System.Drawing.Size(95, 28)
        Me.tabFrame_cmbCancelable.TabIndex = 7
        '
        'tabFrame_numMoveX
        '
        Me.tabFrame_numMoveX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_numMoveX.Location = New System.Drawing.Point(112, 162)
        Me.tabFrame_numMoveX.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.tabFrame_numMoveX.Minimum = New Decimal(New Integer() {256, 0, 0, -2147483648})
        Me.tabFrame_numMoveX.Name = "tabFrame_numMoveX"
        Me.tabFrame_numMoveX.Size = New System.Drawing.Size(95, 26)
        Me.tabFrame_numMoveX.TabIndex = 6
        '
        'tabFrame_numMoveY
        '
        Me.tabFrame_numMoveY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_numMoveY.Location = New System.Drawing.Point(112, 196)
        Me.tabFrame_numMoveY.Maximum = New Decimal(New Integer() {223, 0, 0, 0})
        Me.tabFrame_numMoveY.Minimum = New Decimal(New Integer() {223, 0, 0, -2147483648})
        Me.tabFrame_numMoveY.Name = "tabFrame_numMoveY"
        Me.tabFrame_numMoveY.Size = New System.Drawing.Size(95, 26)
        Me.tabFrame_numMoveY.TabIndex = 5
        '
        'tabFrame_numDuration
        '
        Me.tabFrame_numDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_numDuration.Location = New System.Drawing.Point(112, 94)
        Me.tabFrame_numDuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tabFrame_numDuration.Name = "tabFrame_numDuration"
        Me.tabFrame_numDuration.Size = New System.Drawing.Size(95, 26)
        Me.tabFrame_numDuration.TabIndex = 4
        Me.tabFrame_numDuration.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tabFrame_lblMoveY
        '
        Me.tabFrame_lblMoveY.AutoSize = True
        Me.tabFrame_lblMoveY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_lblMoveY.Location = New System.Drawing.Point(44, 198)
        Me.tabFrame_lblMoveY.Name = "tabFrame_lblMoveY"
        Me.tabFrame_lblMoveY.Size = New System.Drawing.Size(66, 20)
        Me.tabFrame_lblMoveY.TabIndex = 3
        Me.tabFrame_lblMoveY.Text = "Move Y:"
        '
        'tabFrame_lblMoveX
        '
        Me.tabFrame_lblMoveX.AutoSize = True
        Me.tabFrame_lblMoveX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_lblMoveX.Location = New System.Drawing.Point(44, 164)
        Me.tabFrame_lblMoveX.Name = "tabFrame_lblMoveX"
        Me.tabFrame_lblMoveX.Size = New System.Drawing.Size(66, 20)
        Me.tabFrame_lblMoveX.TabIndex = 2
        Me.tabFrame_lblMoveX.Text = "Move X:"
        '
        'tabFrame_lblCancelable
        '
        Me.tabFrame_lblCancelable.AutoSize = True
        Me.tabFrame_lblCancelable.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_lblCancelable.Location = New System.Drawing.Point(18, 130)
        Me.tabFrame_lblCancelable.Name = "tabFrame_lblCancelable"
        Me.tabFrame_lblCancelable.Size = New System.Drawing.Size(92, 20)
        Me.tabFrame_lblCancelable.TabIndex = 1
        Me.tabFrame_lblCancelable.Text = "Cancelable:"
        '
        'tabFrame_lblDuration
        '
        Me.tabFrame_lblDuration.AutoSize = True
        Me.tabFrame_lblDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFrame_lblDuration.Location = New System.Drawing.Point(36, 96)
        Me.tabFrame_lblDuration.Name = "tabFrame_lblDuration"
        Me.tabFrame_lblDuration.Size = New System.Drawing.Size(74, 20)
        Me.tabFrame_lblDuration.TabIndex = 0
        Me.tabFrame_lblDuration.Text = "Duration:"
        '
        'tabBoxes
        '
        Me.tabBoxes.Controls.Add(Me.tabBoxes_btnPasteBoxes)
        Me.tabBoxes.Controls.Add(Me.tabBoxes_btnCopyBoxes)
        Me.tabBoxes.Controls.Add(Me.tabBoxes_btnClearBoxes)
        Me.tabBoxes.Controls.Add(Me.tabBoxes_pnlBoxProperties)
        Me.tabBoxes.Controls.Add(Me.tabBoxes_toolBoxEdit)
        Me.tabBoxes.Controls.Add(Me.tabBoxes_grpCycleBoxes)
        Me.tabBoxes.Controls.Add(Me.tabBoxes_spriteBox)
        Me.tabBoxes.Location = New System.Drawing.Point(4, 22)
        Me.tabBoxes.Name = "tabBoxes"
        Me.tabBoxes.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBoxes.Size = New System.Drawing.Size(760, 277)
        Me.tabBoxes.TabIndex = 0
        Me.tabBoxes.Text = "Collision Box Data"
        Me.tabBoxes.UseVisualStyleBackColor = True
        '
        'tabBoxes_btnPasteBoxes
        '
        Me.tabBoxes_btnPasteBoxes.Enabled = False
        Me.tabBoxes_btnPasteBoxes.Location = New System.Drawing.Point(659, 26)
        Me.tabBoxes_btnPasteBoxes.Name = "tabBoxes_btnPasteBoxes"
        Me.tabBoxes_btnPasteBoxes.Size = New System.Drawing.Size(88, 20)
        Me.tabBoxes_btnPasteBoxes.TabIndex = 30
        Me.tabBoxes_btnPasteBoxes.Text = "Paste Boxes"
        Me.tabBoxes_btnPasteBoxes.UseVisualStyleBackColor = True
        '
        'tabBoxes_btnCopyBoxes
        '
        Me.tabBoxes_btnCopyBoxes.Location = New System.Drawing.Point(659, 5)
        Me.tabBoxes_btnCopyBoxes.Name = "tabBoxes_btnCopyBoxes"
        Me.tabBoxes_btnCopyBoxes.Size = New System.Drawing.Size(88, 21)
        Me.tabBoxes_btnCopyBoxes.TabIndex = 29
        Me.tabBoxes_btnCopyBoxes.Text = "Copy Boxes"
        Me.tabBoxes_btnCopyBoxes.UseVisualStyleBackColor = True
        '
        'tabBoxes_btnClearBoxes
        '
        Me.tabBoxes_btnClearBoxes.Location = New System.Drawing.Point(659, 46)
        Me.tabBoxes_btnClearBoxes.Name = "tabBoxes_btnClearBoxes"
        Me.tabBoxes_btnClearBoxes.Size = New System.Drawing.Size(88, 20)
        Me.tabBoxes_btnClearBoxes.TabIndex = 28
        Me.tabBoxes_btnClearBoxes.Text = "Clear Boxes"
        Me.tabBoxes_btnClearBoxes.UseVisualStyleBackColor = True
        '
        'tabBoxes_pnlBoxProperties
        '
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.tabBoxes_numHeight)
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.tabBoxes_numWidth)
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.tabBoxes_numY)
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.tabBoxes_numX)
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.tabBoxes_lblHeight)
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.tabBoxes_lblWidth)
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.tabBoxes_lblY)
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.tabBoxes_lblX)
        Me.tabBoxes_pnlBoxProperties.Controls.Add(Me.pnlHitControls)
        Me.tabBoxes_pnlBoxProperties.Location = New System.Drawing.Point(406, 73)
        Me.tabBoxes_pnlBoxProperties.Name = "tabBoxes_pnlBoxProperties"
        Me.tabBoxes_pnlBoxProperties.Size = New System.Drawing.Size(341, 168)
        Me.tabBoxes_pnlBoxProperties.TabIndex = 27
        '
        'tabBoxes_numHeight
        '
        Me.tabBoxes_numHeight.InterceptArrowKeys = False
        Me.tabBoxes_numHeight.Location = New System.Drawing.Point(282, 21)
        Me.tabBoxes_numHeight.Maximum = New Decimal(New Integer() {223, 0, 0, 0})
        Me.tabBoxes_numHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tabBoxes_numHeight.Name = "tabBoxes_numHeight"
        Me.tabBoxes_numHeight.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numHeight.TabIndex = 34
        Me.tabBoxes_numHeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tabBoxes_numWidth
        '
        Me.tabBoxes_numWidth.InterceptArrowKeys = False
        Me.tabBoxes_numWidth.Location = New System.Drawing.Point(198, 21)
        Me.tabBoxes_numWidth.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.tabBoxes_numWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tabBoxes_numWidth.Name = "tabBoxes_numWidth"
        Me.tabBoxes_numWidth.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numWidth.TabIndex = 33
        Me.tabBoxes_numWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tabBoxes_numY
        '
        Me.tabBoxes_numY.InterceptArrowKeys = False
        Me.tabBoxes_numY.Location = New System.Drawing.Point(114, 21)
        Me.tabBoxes_numY.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.tabBoxes_numY.Name = "tabBoxes_numY"
        Me.tabBoxes_numY.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numY.TabIndex = 32
        '
        'tabBoxes_numX
        '
        Me.tabBoxes_numX.InterceptArrowKeys = False
        Me.tabBoxes_numX.Location = New System.Drawing.Point(31, 21)
        Me.tabBoxes_numX.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.tabBoxes_numX.Name = "tabBoxes_numX"
        Me.tabBoxes_numX.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numX.TabIndex = 31
        '
        'tabBoxes_lblHeight
        '
        Me.tabBoxes_lblHeight.AutoSize = True
        Me.tabBoxes_lblHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblHeight.Location = New System.Drawing.Point(279, 5)
        Me.tabBoxes_lblHeight.Name = "tabBoxes_lblHeight"
        Me.tabBoxes_lblHeight.Size = New System.Drawing.Size(48, 13)
        Me.tabBoxes_lblHeight.TabIndex = 29
        Me.tabBoxes_lblHeight.Text = "Height:"
        '
        'tabBoxes_lblWidth
        '
        Me.tabBoxes_lblWidth.AutoSize = True
        Me.tabBoxes_lblWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblWidth.Location = New System.Drawing.Point(196, 5)
        Me.tabBoxes_lblWidth.Name = "tabBoxes_lblWidth"
        Me.tabBoxes_lblWidth.Size = New System.Drawing.Size(44, 13)
        Me.tabBoxes_lblWidth.TabIndex = 28
        Me.tabBoxes_lblWidth.Text = "Width:"
        '
        'tabBoxes_lblY
        '
        Me.tabBoxes_lblY.AutoSize = True
        Me.tabBoxes_lblY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblY.Location = New System.Drawing.Point(100, 5)
        Me.tabBoxes_lblY.Name = "tabBoxes_lblY"
        Me.tabBoxes_lblY.Size = New System.Drawing.Size(68, 13)
        Me.tabBoxes_lblY.TabIndex = 27
        Me.tabBoxes_lblY.Text = "Y-Position:"
        '
        'tabBoxes_lblX
        '
        Me.tabBoxes_lblX.AutoSize = True
        Me.tabBoxes_lblX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblX.Location = New System.Drawing.Point(19, 5)
        Me.tabBoxes_lblX.Name = "tabBoxes_lblX"
        Me.tabBoxes_lblX.Size = New System.Drawing.Size(68, 13)
        Me.tabBoxes_lblX.TabIndex = 26
        Me.tabBoxes_lblX.Text = "X-Position:"
        '
        'pnlHitControls
        '
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_numDizzyStun)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_lblDizzyStun)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_numKnockback)
        Me.pnlHitControls.Controls.Add(Me.Label1)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_numDamage)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_numHitstun)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_numBlockstun)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_chkLowBlock)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_chkHighBlock)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_cmbEffect)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_lblEffect)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_lblBlockstun)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_lblHitstun)
        Me.pnlHitControls.Controls.Add(Me.tabBoxes_lblDamage)
        Me.pnlHitControls.Location = New System.Drawing.Point(2, 51)
        Me.pnlHitControls.Name = "pnlHitControls"
        Me.pnlHitControls.Size = New System.Drawing.Size(338, 110)
        Me.pnlHitControls.TabIndex = 30
        '
        'tabBoxes_numDizzyStun
        '
        Me.tabBoxes_numDizzyStun.InterceptArrowKeys = False
        Me.tabBoxes_numDizzyStun.Location = New System.Drawing.Point(29, 77)
        Me.tabBoxes_numDizzyStun.Name = "tabBoxes_numDizzyStun"
        Me.tabBoxes_numDizzyStun.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numDizzyStun.TabIndex = 44
        '
        'tabBoxes_lblDizzyStun
        '
        Me.tabBoxes_lblDizzyStun.AutoSize = True
        Me.tabBoxes_lblDizzyStun.Enabled = False
        Me.tabBoxes_lblDizzyStun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblDizzyStun.Location = New System.Drawing.Point(15, 60)
        Me.tabBoxes_lblDizzyStun.Name = "tabBoxes_lblDizzyStun"
        Me.tabBoxes_lblDizzyStun.Size = New System.Drawing.Size(71, 13)
        Me.tabBoxes_lblDizzyStun.TabIndex = 43
        Me.tabBoxes_lblDizzyStun.Text = "Dizzy Stun:"
        '
        'tabBoxes_numKnockback
        '
        Me.tabBoxes_numKnockback.InterceptArrowKeys = False
        Me.tabBoxes_numKnockback.Location = New System.Drawing.Point(280, 24)
        Me.tabBoxes_numKnockback.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.tabBoxes_numKnockback.Name = "tabBoxes_numKnockback"
        Me.tabBoxes_numKnockback.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numKnockback.TabIndex = 42
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(263, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Knockback:"
        '
        'tabBoxes_numDamage
        '
        Me.tabBoxes_numDamage.InterceptArrowKeys = False
        Me.tabBoxes_numDamage.Location = New System.Drawing.Point(29, 24)
        Me.tabBoxes_numDamage.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.tabBoxes_numDamage.Name = "tabBoxes_numDamage"
        Me.tabBoxes_numDamage.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numDamage.TabIndex = 39
        '
        'tabBoxes_numHitstun
        '
        Me.tabBoxes_numHitstun.InterceptArrowKeys = False
        Me.tabBoxes_numHitstun.Location = New System.Drawing.Point(112, 24)
        Me.tabBoxes_numHitstun.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.tabBoxes_numHitstun.Name = "tabBoxes_numHitstun"
        Me.tabBoxes_numHitstun.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numHitstun.TabIndex = 38
        '
        'tabBoxes_numBlockstun
        '
        Me.tabBoxes_numBlockstun.InterceptArrowKeys = False
        Me.tabBoxes_numBlockstun.Location = New System.Drawing.Point(196, 24)
        Me.tabBoxes_numBlockstun.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.tabBoxes_numBlockstun.Name = "tabBoxes_numBlockstun"
        Me.tabBoxes_numBlockstun.Size = New System.Drawing.Size(42, 20)
        Me.tabBoxes_numBlockstun.TabIndex = 37
        '
        'tabBoxes_chkLowBlock
        '
        Me.tabBoxes_chkLowBlock.AutoSize = True
        Me.tabBoxes_chkLowBlock.Enabled = False
        Me.tabBoxes_chkLowBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_chkLowBlock.Location = New System.Drawing.Point(240, 82)
        Me.tabBoxes_chkLowBlock.Name = "tabBoxes_chkLowBlock"
        Me.tabBoxes_chkLowBlock.Size = New System.Drawing.Size(85, 17)
        Me.tabBoxes_chkLowBlock.TabIndex = 28
        Me.tabBoxes_chkLowBlock.Text = "Low Block"
        Me.tabBoxes_chkLowBlock.UseVisualStyleBackColor = True
        '
        'tabBoxes_chkHighBlock
        '
        Me.tabBoxes_chkHighBlock.AutoSize = True
        Me.tabBoxes_chkHighBlock.Enabled = False
        Me.tabBoxes_chkHighBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_chkHighBlock.Location = New System.Drawing.Point(240, 59)
        Me.tabBoxes_chkHighBlock.Name = "tabBoxes_chkHighBlock"
        Me.tabBoxes_chkHighBlock.Size = New System.Drawing.Size(88, 17)
        Me.tabBoxes_chkHighBlock.TabIndex = 27
        Me.tabBoxes_chkHighBlock.Text = "High Block"
        Me.tabBoxes_chkHighBlock.UseVisualStyleBackColor = True
        '
        'tabBoxes_cmbEffect
        '
        Me.tabBoxes_cmbEffect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tabBoxes_cmbEffect.Enabled = False
        Me.tabBoxes_cmbEffect.FormattingEnabled = True
        Me.tabBoxes_cmbEffect.Items.AddRange(New Object() {"None", "Trip", "Launch"})
        Me.tabBoxes_cmbEffect.Location = New System.Drawing.Point(117, 76)
        Me.tabBoxes_cmbEffect.Name = "tabBoxes_cmbEffect"
        Me.tabBoxes_cmbEffect.Size = New System.Drawing.Size(81, 21)
        Me.tabBoxes_cmbEffect.TabIndex = 26
        '
        'tabBoxes_lblEffect
        '
        Me.tabBoxes_lblEffect.AutoSize = True
        Me.tabBoxes_lblEffect.Enabled = False
        Me.tabBoxes_lblEffect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblEffect.Location = New System.Drawing.Point(135, 60)
        Me.tabBoxes_lblEffect.Name = "tabBoxes_lblEffect"
        Me.tabBoxes_lblEffect.Size = New System.Drawing.Size(45, 13)
        Me.tabBoxes_lblEffect.TabIndex = 25
        Me.tabBoxes_lblEffect.Text = "Effect:"
        '
        'tabBoxes_lblBlockstun
        '
        Me.tabBoxes_lblBlockstun.AutoSize = True
        Me.tabBoxes_lblBlockstun.Enabled = False
        Me.tabBoxes_lblBlockstun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblBlockstun.Location = New System.Drawing.Point(184, 7)
        Me.tabBoxes_lblBlockstun.Name = "tabBoxes_lblBlockstun"
        Me.tabBoxes_lblBlockstun.Size = New System.Drawing.Size(67, 13)
        Me.tabBoxes_lblBlockstun.TabIndex = 24
        Me.tabBoxes_lblBlockstun.Text = "Blockstun:"
        '
        'tabBoxes_lblHitstun
        '
        Me.tabBoxes_lblHitstun.AutoSize = True
        Me.tabBoxes_lblHitstun.Enabled = False
        Me.tabBoxes_lblHitstun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblHitstun.Location = New System.Drawing.Point(109, 7)
        Me.tabBoxes_lblHitstun.Name = "tabBoxes_lblHitstun"
        Me.tabBoxes_lblHitstun.Size = New System.Drawing.Size(51, 13)
        Me.tabBoxes_lblHitstun.TabIndex = 22
        Me.tabBoxes_lblHitstun.Text = "Hitstun:"
        '
        'tabBoxes_lblDamage
        '
        Me.tabBoxes_lblDamage.AutoSize = True
        Me.tabBoxes_lblDamage.Enabled = False
        Me.tabBoxes_lblDamage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBoxes_lblDamage.Location = New System.Drawing.Point(22, 7)
        Me.tabBoxes_lblDamage.Name = "tabBoxes_lblDamage"
        Me.tabBoxes_lblDamage.Size = New System.Drawing.Size(57, 13)
        Me.tabBoxes_lblDamage.TabIndex = 13
        Me.tabBoxes_lblDamage.Text = "Damage:"
        '
        'tabBoxes_toolBoxEdit
        '
        Me.tabBoxes_toolBoxEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabBoxes_toolBoxEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tabBoxes_btnMoveBox, Me.tabBoxes_btnResizeBox, Me.tabBoxes_sepAddBox, Me.tabBoxes_btnNewHurt, Me.tabBoxes_btnNewHit, Me.tabBoxes_sepDeleteBox, Me.tabBoxes_btnDeleteBox, Me.tabBoxes_sepControlTip, Me.tabBoxes_lblControlTip})
        Me.tabBoxes_toolBoxEdit.Location = New System.Drawing.Point(3, 249)
        Me.tabBoxes_toolBoxEdit.Name = "tabBoxes_toolBoxEdit"
        Me.tabBoxes_toolBoxEdit.Size = New System.Drawing.Size(754, 25)
        Me.tabBoxes_toolBoxEdit.TabIndex = 26
        Me.tabBoxes_toolBoxEdit.Text = "ToolStrip1"
        '
        'tabBoxes_btnMoveBox
        '
        Me.tabBoxes_btnMoveBox.Checked = True
        Me.tabBoxes_btnMoveBox.CheckOnClick = True
        Me.tabBoxes_btnMoveBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tabBoxes_btnMoveBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tabBoxes_btnMoveBox.Image = My.Resources.Resources.tool_move_box
        Me.tabBoxes_btnMoveBox.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tabBoxes_btnMoveBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tabBoxes_btnMoveBox.Name = "tabBoxes_btnMoveBox"
        Me.tabBoxes_btnMoveBox.Size = New System.Drawing.Size(23, 22)
        Me.tabBoxes_btnMoveBox.Text = "Move Box (Z)"
        '
        'tabBoxes_btnResizeBox
        '
        Me.tabBoxes_btnResizeBox.CheckOnClick = True
        Me.tabBoxes_btnResizeBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tabBoxes_btnResizeBox.Image = My.Resources.Resources.tool_resize_box
        Me.tabBoxes_btnResizeBox.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tabBoxes_btnResizeBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tabBoxes_btnResizeBox.Name = "tabBoxes_btnResizeBox"
        Me.tabBoxes_btnResizeBox.Size = New System.Drawing.Size(23, 22)
        Me.tabBoxes_btnResizeBox.Text = "Resize Box (X)"
        '
        'tabBoxes_sepAddBox
        '
        Me.tabBoxes_sepAddBox.Name = "tabBoxes_sepAddBox"
        Me.tabBoxes_sepAddBox.Size = New System.Drawing.Size(6, 25)
        '
        'tabBoxes_btnNewHurt
        '
        Me.tabBoxes_btnNewHurt.CheckOnClick = True
        Me.tabBoxes_btnNewHurt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tabBoxes_btnNewHurt.Image = CType(resources.GetObject("tabBoxes_btnNewHurt.Image"), System.Drawing.Image)
        Me.tabBoxes_btnNewHurt.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tabBoxes_btnNewHurt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tabBoxes_btnNewHurt.Name = "tabBoxes_btnNewHurt"
        Me.tabBoxes_btnNewHurt.Size = New System.Drawing.Size(23, 22)
        Me.tabBoxes_btnNewHurt.Text = "New Hurtbox (C)"
        '
        'tabBoxes_btnNewHit
        '
        Me.tabBoxes_btnNewHit.CheckOnClick = True
        Me.tabBoxes_btnNewHit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tabBoxes_btnNewHit.Image = CType(resources.GetObject("tabBoxes_btnNewHit.Image"), System.Drawing.Image)
        Me.tabBoxes_btnNewHit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tabBoxes_btnNewHit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tabBoxes_btnNewHit.Name = "tabBoxes_btnNewHit"
        Me.tabBoxes_btnNewHit.Size = New System.Drawing.Size(23, 22)
        Me.tabBoxes_btnNewHit.Text = "New Hitbox (V)"
        '
        'tabBoxes_sepDeleteBox
        '
        Me.tabBoxes_sepDeleteBox.Name = "tabBoxes_sepDeleteBox"
        Me.tabBoxes_sepDeleteBox.Size = New System.Drawing.Size(6, 25)
        '
        'tabBoxes_btnDeleteBox
        '
        Me.tabBoxes_btnDeleteBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tabBoxes_btnDeleteBox.Image = My.Resources.Resources.tool_delete_box
        Me.tabBoxes_btnDeleteBox.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tabBoxes_btnDeleteBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tabBoxes_btnDeleteBox.Name = "tabBoxes_btnDeleteBox"
        Me.tabBoxes_btnDeleteBox.Size = New System.Drawing.Size(23, 22)
        Me.tabBoxes_btnDeleteBox.Text = "Delete Box (delete)"
        '
        'tabBoxes_sepControlTip
        '
        Me.tabBoxes_sepControlTip.Name = "tabBoxes_sepControlTip"
        Me.tabBoxes_sepControlTip.Size = New System.Drawing.Size(6, 25)
        '
        'tabBoxes_lblControlTip
        '
        Me.tabBoxes_lblControlTip.Name = "tabBoxes_lblControlTip"
        Me.tabBoxes_lblControlTip.Size = New System.Drawing.Size(454, 22)
        Me.tabBoxes_lblControlTip.Text = "Move Mode: Click and drag the box using the mouse, or move it with the arrow keys" & _
    "."
        '
        'tabBoxes_grpCycleBoxes
        '
        Me.tabBoxes_grpCycleBoxes.Controls.Add(Me.tabBoxes_lblMaxBox)
        Me.tabBoxes_grpCycleBoxes.Controls.Add(Me.tabBoxes_radHitbox)
        Me.tabBoxes_grpCycleBoxes.Controls.Add(Me.tabBoxes_radHurtbox)
        Me.tabBoxes_grpCycleBoxes.Controls.Add(Me.tabBoxes_numCycleBoxes)
        Me.tabBoxes_grpCycleBoxes.Location = New System.Drawing.Point(408, 9)
        Me.tabBoxes_grpCycleBoxes.Name = "tabBoxes_grpCycleBoxes"
        Me.tabBoxes_grpCycleBoxes.Size = New System.Drawing.Size(242, 50)
        Me.tabBoxes_grpCycleBoxes.TabIndex = 5
        Me.tabBoxes_grpCycleBoxes.TabStop = False
        Me.tabBoxes_grpCycleBoxes.Text = "Cycle boxes (SHIFT) (CTRL to toggle box type)"
        '
        'tabBoxes_lblMaxBox
        '
        Me.tabBoxes_lblMaxBox.AutoSize = True
        Me.tabBoxes_lblMaxBox.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tabBoxes_lblMaxBox.Location = New System.Drawing.Point(45, 21)
        Me.tabBoxes_lblMaxBox.Name = "tabBoxes_lblMaxBox"
        Me.tabBoxes_lblMaxBox.Size = New System.Drawing.Size(21, 13)
        Me.tabBoxes_lblMaxBox.TabIndex = 29
        Me.tabBoxes_lblMaxBox.Text = "/ 0"
        '
        'tabBoxes_radHitbox
        '
        Me.tabBoxes_radHitbox.AutoSize = True
        Me.tabBoxes_radHitbox.Location = New System.Drawing.Point(166, 21)
        Me.tabBoxes_radHitbox.Name = "tabBoxes_radHitbox"
        Me.tabBoxes_radHitbox.Size = New System.Drawing.Size(66, 17)
        Me.tabBoxes_radHitbox.TabIndex = 28
        Me.tabBoxes_radHitbox.Text = "Hitboxes"
        Me.tabBoxes_radHitbox.UseVisualStyleBackColor = True
        '
        'tabBoxes_radHurtbox
        '
        Me.tabBoxes_radHurtbox.AutoSize = True
        Me.tabBoxes_radHurtbox.Checked = True
        Me.tabBoxes_radHurtbox.Location = New System.Drawing.Point(86, 21)
        Me.tabBoxes_radHurtbox.Name = "tabBoxes_radHurtbox"
        Me.tabBoxes_radHurtbox.Size = New System.Drawing.Size(73, 17)
        Me.tabBoxes_radHurtbox.TabIndex = 27
        Me.tabBoxes_radHurtbox.TabStop = True
        Me.tabBoxes_radHurtbox.Text = "Hurtboxes"
        Me.tabBoxes_radHurtbox.UseVisualStyleBackColor = True
        '
        'tabBoxes_numCycleBoxes
        '
        Me.tabBoxes_numCycleBoxes.InterceptArrowKeys = False
        Me.tabBoxes_numCycleBoxes.Location = New System.Drawing.Point(10, 19)
        Me.tabBoxes_numCycleBoxes.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tabBoxes_numCycleBoxes.Name = "tabBoxes_numCycleBoxes"
        Me.tabBoxes_numCycleBoxes.ReadOnly = True
        Me.tabBoxes_numCycleBoxes.Size = New System.Drawing.Size(33, 20)
        Me.tabBoxes_numCycleBoxes.TabIndex = 26
        '
        'tabBoxes_spriteBox
        '
        Me.tabBoxes_spriteBox.BackColor = System.Drawing.Color.PowderBlue
        Me.tabBoxes_spriteBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabBoxes_spriteBox.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.tabBoxes_spriteBox.Location = New System.Drawing.Point(12, 15)
        Me.tabBoxes_spriteBox.Name = "tabBoxes_spriteBox"
        Me.tabBoxes_spriteBox.Size = New System.Drawing.Size(CANVAS_WIDTH, CANVAS_HEIGHT)
        Me.tabBoxes_spriteBox.TabIndex = 0
        Me.tabBoxes_spriteBox.TabStop = False
        '
        'DocumentationToolStripMenuItem
        '
        Me.DocumentationToolStripMenuItem.Name = "DocumentationToolStripMenuItem"
        Me.DocumentationToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DocumentationToolStripMenuItem.Text = "Documentation"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 342)
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.menuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.menuStrip
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Character Editor"
        Me.menuStrip.ResumeLayout(False)
        Me.menuStrip.PerformLayout()
        Me.tabControl.ResumeLayout(False)
        Me.tabChar.ResumeLayout(False)
        Me.tabChar.PerformLayout()
        CType(Me.tabChar_numStunThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabChar_picMugshot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabChar_grpDefaultActions.ResumeLayout(False)
        Me.tabChar_grpDefaultActions.PerformLayout()
        CType(Me.tabChar_numSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabChar_numStamina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAction.ResumeLayout(False)
        Me.tabAction.PerformLayout()
        Me.tabAction_grpSelectAction.ResumeLayout(False)
        CType(Me.tabAction_numX_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAction_numHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAction_numWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAction_picX_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFrame.ResumeLayout(False)
        Me.tabFrame.PerformLayout()
        Me.tabFrame_grpProjectiles.ResumeLayout(False)
        Me.tabFrame_grpProjectiles.PerformLayout()
        Me.tabFrame_pnlProjectDimensions.ResumeLayout(False)
        Me.tabFrame_pnlProjectDimensions.PerformLayout()
        CType(Me.tabFrame_numProjectSpeedY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFrame_numProjectSpeedX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFrame_numProjectY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFrame_numProjectX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFrame_numCycleProjectiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFrame_picProjectile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFrame_grpFrames.ResumeLayout(False)
        Me.tabFrame_grpFrames.PerformLayout()
        CType(Me.tabFrame_numCycleFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFrame_numMoveX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFrame_numMoveY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFrame_numDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBoxes.ResumeLayout(False)
        Me.tabBoxes.PerformLayout()
        Me.tabBoxes_pnlBoxProperties.ResumeLayout(False)
        Me.tabBoxes_pnlBoxProperties.PerformLayout()
        CType(Me.tabBoxes_numHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBoxes_numWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBoxes_numY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBoxes_numX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHitControls.ResumeLayout(False)
        Me.pnlHitControls.PerformLayout()
        CType(Me.tabBoxes_numDizzyStun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBoxes_numKnockback, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBoxes_numDamage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBoxes_numHitstun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBoxes_numBlockstun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBoxes_toolBoxEdit.ResumeLayout(False)
        Me.tabBoxes_toolBoxEdit.PerformLayout()
        Me.tabBoxes_grpCycleBoxes.ResumeLayout(False)
        Me.tabBoxes_grpCycleBoxes.PerformLayout()
        CType(Me.tabBoxes_numCycleBoxes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBoxes_spriteBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
