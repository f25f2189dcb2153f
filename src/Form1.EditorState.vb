Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Whether or not a new character file has been loaded for editing
    Dim loadedFile As Boolean = False

    Dim tempActionList As List(Of Action) = New List(Of Action)
    'Settings for XML-writing
    Dim xmlSettings As XmlWriterSettings = New XmlWriterSettings()
    'Stack of edits that were previous to the edit currently in this editor
    Dim undoStack As Stack(Of EditSlot) = New Stack(Of EditSlot)
    'Stack of edits that succeeded the undo'd edits
    Dim redoStack As Stack(Of EditSlot) = New Stack(Of EditSlot)
    'Whether or not the loaded data has unsaved edits
    Dim unsavedData As Boolean = False
    Dim lastControlName As String = ""

    'Character object as defined by the XML files
    Dim activeCharacter As Character = New Character

    'Our default actions necessary for a functional character.  We'll use this dictionary on load and save.
    'Store values as key-value pairs consisting of action name and action ID (index within action list)
    Dim defaultActions As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)

    'We'll store our brushes here for the color of the different boxes
    ' An alpha of 60 out of 255 draws boxes about a quarter opaque, so the frame underneath stays
    ' visible. Hitboxes use the same alpha in red.
    Dim hurtBrush As SolidBrush = New SolidBrush(Color.FromArgb(60, 0, 0, 255))
    Dim hitBrush As SolidBrush = New SolidBrush(Color.FromArgb(60, 255, 0, 0))
    'Value that tells which mode of mouse-input function to execute when clicking in the sprite canvas.
    Dim editMode As Integer = BoxEditMode.Move
    Dim hurtTopLeft As Point = New Point
    Dim hitTopLeft As Point = New Point
    'Stores boxes for copy/paste functionality
    Dim hurtCopy As List(Of Hurtbox) = New List(Of Hurtbox)
    Dim hitCopy As List(Of Hitbox) = New List(Of Hitbox)
    'Source animation for the copied collision boxes
    Dim copyActionID As Integer = 0
    'Boolean that tracks whether the mouse is being held down for the purpose of moving/scaling a box
    Dim mouseHeld As Boolean = False
    'The mouse's location any time the mouse is clicked
    Dim lastMousePoint As Point = New Point
    'To track keyboard input length
    Dim keysPressed As Integer = 0

    'ID's of the active action/frame (in the animation) selected by the user
    Dim activeAction As Integer = 0
    Dim activeFrame As Integer = 0
    Dim maxFrame As Integer = 0

    'ID of the active projectile selected by the user (may be unnecessary)
    Dim activeProjectile As Integer = 0
    'ID of the current box in memory.
    Dim activeBoxID As Integer = 0
    'Track whether the current box is a hitbox or hurtbox.
    Dim activeBoxType As Integer = BoxType.Hurtbox

    Public Sub New()
        InitializeComponent()
    End Sub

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
End Class
