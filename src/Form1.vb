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

    'Filepath of the currently selected character
    Private charFilepath As String
    Private Const VERIFY_CHAR_CODE As String = "dfh943ooJLM3"

    'It's a bit pointless to include templates for characters, actions, frames, etc. etc. as that would
    'require them manipulating the source code to use them.  Instead we need a "New" option where you start
    'basically from scratch, then manually setup the data and finally save that data out as a character
    'file.

    'Prepare the canvas for our individual graphics
    Private actionCanvas As Graphics
    Private frameCanvas As Graphics
    Private boxesCanvas As Graphics
    'The default width and height of the canvas (based on the deafult screen size for snes)
    Private Const CANVAS_WIDTH As Integer = 384
    Private Const CANVAS_HEIGHT As Integer = 226
    Private sprite As Image
    'Height for the 'ground' of the canvas
    Private canvasOffset As Integer

End Class
