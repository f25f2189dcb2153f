Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim loadedFile As Boolean = False

    Dim tempActionList As List(Of Action) = New List(Of Action)
    Dim xmlSettings As XmlWriterSettings = New XmlWriterSettings()
    Dim undoStack As Stack(Of EditSlot) = New Stack(Of EditSlot)
    Dim redoStack As Stack(Of EditSlot) = New Stack(Of EditSlot)
    Dim unsavedData As Boolean = False
    Dim lastControlName As String = ""

    Dim activeCharacter As Character = New Character

    Dim defaultActions As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)

    ''' <summary>
    ''' An alpha of 60 out of 255 draws boxes about a quarter opaque, so the frame underneath stays
    ''' visible. Hitboxes use the same alpha in red.
    ''' </summary>
    Dim hurtBrush As SolidBrush = New SolidBrush(Color.FromArgb(60, 0, 0, 255))
    Dim hitBrush As SolidBrush = New SolidBrush(Color.FromArgb(60, 255, 0, 0))
    Dim editMode As Integer = BoxEditMode.Move
    Dim hurtTopLeft As Point = New Point
    Dim hitTopLeft As Point = New Point
    'Stores boxes for copy/paste functionality
    Dim hurtCopy As List(Of Hurtbox) = New List(Of Hurtbox)
    Dim hitCopy As List(Of Hitbox) = New List(Of Hitbox)
    Dim copyActionID As Integer = 0
    Dim mouseHeld As Boolean = False
    Dim lastMousePoint As Point = New Point
    Dim keysPressed As Integer = 0

    Dim activeAction As Integer = 0
    Dim activeFrame As Integer = 0
    Dim maxFrame As Integer = 0

    Dim activeProjectile As Integer = 0
    Dim activeBoxID As Integer = 0
    Dim activeBoxType As Integer = BoxType.Hurtbox

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects such
            ' as components are left alone; AndAlso also skips the Nothing check then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block runs the base Dispose even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
End Class
