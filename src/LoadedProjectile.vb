''' <summary>
''' Turns a projectile template into a live instance. loadAttributes copies size and speed, places
''' it relative to the character, loads the spritesheet, and reads each frame's duration and
''' hitboxes from an XML file; it must run before updateFrame or draw. After that, updateFrame
''' advances the animation once per call and draw renders the current frame. Frames from
''' firstLoopFrameID to firstCollisionFrameID - 1 repeat until collided is set. The collision frames
''' then play once, and collisionAnimationFinished is raised when the last frame's time runs out.
''' </summary>
Public Class LoadedProjectile
    Inherits Projectile

    Private spritesheetImage As Image
    Private frameDurationCounter As Integer = 0
    Private firstLoopFrameID As Integer
    Private firstCollisionFrameID As Integer
    Public currentFrameID As Integer = 0
    Public frames As New List(Of ProjectileFrame)

    Public exactX_Offset As Double
    Public exactY_Offset As Double

    Public collided As Boolean
    Public collisionAnimationFinished As Boolean

    Public Sub loadAttributes(oldProjectile As Projectile, characterX As Integer, characterY As Integer)
        filepath = oldProjectile.filepath
        spritesheetImage = Image.FromFile("characters/" & oldProjectile.spritesheet)
        width = oldProjectile.width
        height = oldProjectile.height
        x_speed = oldProjectile.x_speed
        y_speed = oldProjectile.y_speed
        x_offset = characterX + oldProjectile.x_offset 'keep in mind x_offset is in sprite pixels
        y_offset = characterY + oldProjectile.y_offset

        exactX_Offset = x_offset
        exactY_Offset = y_offset

        Dim projectileFile As XDocument = XDocument.Load("characters/" & filepath)

        firstLoopFrameID = projectileFile.<sidewalk_champion>.<projectile>.@first_loop_frame
        firstCollisionFrameID = projectileFile.<sidewalk_champion>.<projectile>.@first_collision_frame

        ' Frames are stored in document order, so a frame's list index is its ID and also its
        ' column in the spritesheet.
        For Each frameSet In projectileFile.<sidewalk_champion>.<projectile>...<frame>
            Dim newFrame As New ProjectileFrame
            newFrame.duration = frameSet.@duration
            For Each Box In frameSet...<hitbox>
                Dim newHitbox As New Hitbox
                newHitbox.x_offset = Box.@x_offset
                newHitbox.y_offset = Box.@y_offset
                newHitbox.width = Box.@width
                newHitbox.height = Box.@height
                newHitbox.damage = Box.@damage
                newHitbox.hitstun = Box.@hitstun
                newHitbox.blockstun = Box.@blockstun
                newHitbox.knockback = Box.@knockback
                newHitbox.dizzyStun = Box.@dizzy_stun
                newHitbox.effect = Box.@effect
                newHitbox.highBlock = Box.@high_block
                newHitbox.lowBlock = Box.@low_block
                newFrame.hitboxes.Add(newHitbox)
            Next

            frames.Add(newFrame)
        Next

    End Sub

    Public Sub updateFrame()
        frameDurationCounter += 1
        ' Once currentFrameID reaches the collision frames, collided has no further effect here;
        ' the jump also restarts the duration count.
        If collided And currentFrameID < firstCollisionFrameID Then 'send to first collision frame
            currentFrameID = firstCollisionFrameID
            frameDurationCounter = 0
        ElseIf frameDurationCounter > frames.Item(currentFrameID).duration Then
            ' The ID is not advanced here, so the last frame keeps being drawn.
            If currentFrameID >= frames.Count - 1 Then 'last frame
                collisionAnimationFinished = True
            ElseIf currentFrameID = firstCollisionFrameID - 1 Then   'last loop frame
                currentFrameID = firstLoopFrameID     'circle back to first loop frame
            Else
                currentFrameID += 1 'go to next frame
            End If
            frameDurationCounter = 0
        End If
    End Sub

    Public Sub draw(ByRef canvas As Graphics)

        ' Frames sit side by side in one row, each width pixels wide.
        Dim spritesheetPortion As New Rectangle(width * currentFrameID, 0, width, height)

        ' Position and size are doubled to scale sprite pixels onto the canvas.
        Dim canvasRectangle As New Rectangle(x_offset * 2, y_offset * 2, width * 2, height * 2)
        canvas.DrawImage(spritesheetImage, canvasRectangle, spritesheetPortion, GraphicsUnit.Pixel)
    End Sub
End Class
