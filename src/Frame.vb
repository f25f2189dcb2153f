''' <summary>
''' Holds one frame of an action: duration, cancel value, movement, sound path, and its hurtbox,
''' hitbox and projectile lists. Clone copies the scalar fields to a new Frame, then fills its new
''' lists with each box's Clone in the same order. List edits on the copy therefore leave this
''' frame's lists unchanged.
''' </summary>
Public Class Frame
    ' Duration is stored as the length of the frame * 100, as that's the measurement in ms.
    Public duration As Integer
    Public cancelable As Integer
    Public move_x As Integer
    Public move_y As Integer
    Public sfxFilepath As String

    Public hurtboxes As List(Of Hurtbox)
    Public hitboxes As List(Of Hitbox)
    Public projectiles As List(Of Projectile)

    ''' <summary>
    ''' Lists start empty, never Nothing, so for a frame with no boxes Clone's loops simply run zero
    ''' times.
    ''' </summary>
    Public Sub New()
        hurtboxes = New List(Of Hurtbox)
        hitboxes = New List(Of Hitbox)
        projectiles = New List(Of Projectile)
    End Sub

    Public Function Clone() As Frame
        Dim newFrame As New Frame()
        With newFrame
            .duration = duration
            .cancelable = cancelable
            .move_x = move_x
            .move_y = move_y
            .sfxFilepath = sfxFilepath
        End With
        For Each hurt As Hurtbox In hurtboxes
            newFrame.hurtboxes.Add(hurt.Clone())
        Next
        For Each hit As Hitbox In hitboxes
            newFrame.hitboxes.Add(hit.Clone())
        Next
        For Each proj As Projectile In projectiles
            newFrame.projectiles.Add(proj.Clone())
        Next
        Return newFrame
    End Function
End Class
