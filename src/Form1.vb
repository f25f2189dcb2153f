<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabChar_lblChipKO As System.Windows.Forms.Label
    Friend WithEvents tabChar_cmbTripped As System.Windows.Forms.ComboBox
    Friend WithEvents tabChar_lblTripped As System.Windows.Forms.Label
    Friend WithEvents tabChar_numStunThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents tabChar_lblStunThreshold As System.Windows.Forms.Label
    Friend WithEvents tabAction_chkMultihit As System.Windows.Forms.CheckBox
    Friend WithEvents menuFileOptionSaveCharacter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileOptionNewCharacter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuFileOptionSaveCharacterAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEditOptionUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEditOptionRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuActionOptionEditInputs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuActionOptionPreviewAnimation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Reference fields without an initializer start as Nothing, so each of these must be assigned
    ''' before its members are used or a NullReferenceException follows.
    ''' </summary>
    Private charFilepath As String
    ''' <summary>
    ''' As a Const, this value is built into every place that uses it at compile time, so a change
    ''' takes effect only after a rebuild and cannot be altered while the editor runs.
    ''' </summary>
    Private Const VERIFY_CHAR_CODE As String = "dfh943ooJLM3"

    'It's a bit pointless to include templates for characters, actions, frames, etc. etc. as that would
    'require them manipulating the source code to use them.  Instead we need a "New" option where you start
    'basically from scratch, then manually setup the data and finally save that data out as a character
    'file.

    'Our default actions necessary for a functional character.  We'll use this dictionary on load and save.
    'Store values as key-value pairs consisting of action name and action ID (index within action list)
    'Prepare the canvas for our individual graphics
    Private actionCanvas As Graphics
    ''' <summary>
    ''' Graphics holds a GDI+ resource that Dispose releases; a canvas that is replaced keeps its
    ''' resource until it is disposed or collected.
    ''' </summary>
    Private frameCanvas As Graphics
    Private boxesCanvas As Graphics
    ''' <summary>
    ''' Constants cannot change at run time, so this canvas size of 384 by 226 is fixed for the
    ''' whole session.
    ''' </summary>
    Private Const CANVAS_WIDTH As Integer = 384
    Private Const CANVAS_HEIGHT As Integer = 226
    ''' <summary>
    ''' Image holds unmanaged resources that Dispose releases, as do the SolidBrush fields below.
    ''' </summary>
    Private sprite As Image
    Private canvasOffset As Integer
    'We'll store our brushes here for the color of the different boxes
    'Control variables for box editing
    'Mode-related variables
    'To track our mouse movement/location
    'To track keyboard input length
    'This will track the action that is active in the action modifier
    'Frame-related variables.
    'ID of the current box in memory.
    'Track whether the current box is a hitbox or hurtbox.

End Class
