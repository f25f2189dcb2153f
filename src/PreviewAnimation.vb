''' <summary>
''' Plays one action's frames as a looping preview over the stage picture, with optional collision
''' boxes and projectiles drawn on top. The animation timer does all the stepping: each tick counts
''' how long the current frame has shown, advances currentFrameID when that count passes the frame's
''' duration, spawns the new frame's projectiles and moves them, then asks for a repaint. The Paint
''' handler builds a fresh bitmap from the shared state on every repaint. Load must run before the
''' first paint, because it loads the sprite sheet and sets maxFrameID and characterY.
''' </summary>
Public Class PreviewAnimation
    Dim animAction As Action
    ''' <summary>
    ''' The screen size in game units, used to place the character near the floor and to bound
    ''' projectiles; every draw doubles these units into screen pixels.
    ''' </summary>
    Const UNSCALED_SCREEN_WIDTH As Integer = 192 * 2
    Const UNSCALED_SCREEN_HEIGHT As Integer = 113 * 2

    Dim backgroundPoint As Point
    Dim background As Image

    ''' <summary>
    ''' Index into animAction.frames, kept between 0 and maxFrameID by the timer and the step
    ''' buttons.
    ''' </summary>
    Dim currentFrameID As Integer
    Dim maxFrameID As Integer
    ''' <summary>
    ''' Timer ticks spent on the current frame; reset to 0 whenever the frame advances.
    ''' </summary>
    Dim frameDurationCounter As Integer
    Dim spritesheet, frameSprite As Image
    Dim drawUnit As GraphicsUnit
    Dim clipArea, drawArea As Rectangle

    'Collision Box Variables
    Dim hurtBrush As SolidBrush
    Dim hitBrush As SolidBrush

    'Projectile Variables
    Dim activeProjectiles As List(Of LoadedProjectile)

    'Character Variables
    Dim characterX As Integer
    ''' <summary>
    ''' Only characterY is ever set; characterX keeps its default 0, so the character is drawn from
    ''' the left edge.
    ''' </summary>
    Dim characterY As Integer

    Public Sub New(characterName As String, previewedAction As Action)
        InitializeComponent()

        animAction = previewedAction
        Me.Text = characterName + ": " + animAction.name + " - Preview Animation"
        drawUnit = GraphicsUnit.Pixel

        ' Same colours as the editor's collision boxes.
        hurtBrush = New SolidBrush(Color.FromArgb(60, 0, 0, 255))
        hitBrush = New SolidBrush(Color.FromArgb(60, 255, 0, 0))
        activeProjectiles = New List(Of LoadedProjectile)

        ' The stage is the picture that the designer puts in picGameScreen, drawn from its corner.
        background = picGameScreen.Image
        backgroundPoint = New Point(0, 0)
    End Sub

    Private Sub PreviewAnimation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These styles are set on the form itself, before any drawing starts.
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()

        'Load Spritesheet
        spritesheet = Image.FromFile("characters/" & animAction.filepath)
        ' This is the last valid frame index; an action with no frames gives -1.
        maxFrameID = animAction.frames.Count - 1

        'Setup character variables
        characterY = UNSCALED_SCREEN_HEIGHT - animAction.height
        ' The character is raised 15 units off the bottom: with an action height of 60, 226 - 60 -
        ' 15 = 151.
        characterY = characterY - 15

        picGameScreen.Invalidate()
    End Sub

    ''' <summary>
    ''' The combined bitmap is rebuilt on every paint and disposed straight after drawing, so no
    ''' frame image outlives one repaint.
    ''' </summary>
    Private Sub drawScreen(sender As Object, e As PaintEventArgs) Handles picGameScreen.Paint
        Dim combinedImage As Bitmap

        combinedImage = combineImages()
        e.Graphics.DrawImage(combinedImage, backgroundPoint)
        combinedImage.Dispose()
    End Sub


#Region "Button Events"
    ''' <summary>
    ''' Suppose a frame's duration is 3: the counter goes 1, 2, 3, 4, and the frame advances on the
    ''' 4th tick. Projectiles keep moving and the screen keeps repainting even while playback is
    ''' paused.
    ''' </summary>
    Private Sub timeAnimationFrame(sender As Object, e As EventArgs) Handles tmrAnimation.Tick
        If btnPlayPause.Checked = True Then '/// Running Animation Logic
            frameDurationCounter = frameDurationCounter + 1

            If frameDurationCounter > animAction.frames(currentFrameID).duration Then
                'Next frame!
                If currentFrameID >= maxFrameID Then 'We have finished the animation on game time
                    currentFrameID = 0       'Restart the animation (looped)
                    ' Turning Play off here also re-enables the step buttons through playOrPause.
                    If btnLoop.Checked = False Then
                        btnPlayPause.Checked = False
                    End If
                Else 'Not last frame. Next!
                    currentFrameID = currentFrameID + 1
                End If

                ' Projectiles spawn only when this tick logic enters a frame, including the wrap
                ' back to frame 0; stepping by hand never spawns them.
                If btnShowProjeciles.Checked = True Then
                    'Animation has been switched to a new frame. Spawn its projectiles.
                    For Each projectile In animAction.frames(currentFrameID).projectiles
                        loadProjectile(projectile)
                    Next
                End If

                frameDurationCounter = 0 'Reset duration counter
            End If

        End If

        updateProjectiles()
        picGameScreen.Invalidate()
    End Sub

    Private Sub showCollisionBoxes(sender As ToolStripButton, e As EventArgs) Handles btnShowBoxes.Click
        ' While playing, the timer already repaints on every tick.
        If btnPlayPause.Checked = False Then
            picGameScreen.Invalidate()
        End If
    End Sub

    Private Sub disableProjectiles(sender As ToolStripButton, e As EventArgs) Handles btnShowProjeciles.Click
        ' Turning projectiles back on starts from an empty list rather than restoring the old
        ' ones.
        If sender.Checked = False Then
            activeProjectiles.Clear()
        End If
    End Sub

    Private Sub playOrPause(sender As ToolStripButton, e As EventArgs) Handles btnPlayPause.CheckedChanged
        ' The step buttons are disabled while playing, so manual steps can't clash with the
        ' timer's frame changes.
        If sender.Checked = True Then
            btnStepForward.Enabled = False
            btnStepBackward.Enabled = False
        Else
            btnStepForward.Enabled = True
            btnStepBackward.Enabled = True
        End If
    End Sub

    Private Sub stopPlayback(sender As ToolStripButton, e As EventArgs) Handles btnStop.Click
        ' Stop rewinds to the first frame but leaves the duration counter and live projectiles as
        ' they are.
        currentFrameID = 0
        picGameScreen.Invalidate()
        btnPlayPause.Checked = False 'This will trigger the playOrPause event
    End Sub

    Private Sub stepForward(sender As ToolStripButton, e As EventArgs) Handles btnStepForward.Click
        currentFrameID = currentFrameID + 1

        ' The frame index wraps: with maxFrameID 5, stepping past frame 5 returns to frame 0.
        If currentFrameID > maxFrameID Then
            currentFrameID = 0
        End If

        picGameScreen.Invalidate()
    End Sub

    Private Sub stepBackward(sender As ToolStripButton, e As EventArgs) Handles btnStepBackward.Click
        currentFrameID = currentFrameID - 1

        ' Stepping back from frame 0 wraps to the last frame.
        If currentFrameID < 0 Then
            currentFrameID = maxFrameID
        End If

        picGameScreen.Invalidate()
    End Sub

    Private Sub closeForm(sender As ToolStripButton, e As EventArgs) Handles btnReturnToEditor.Click
        Me.Close()
    End Sub
#End Region

#Region "Draw Picture Events"
    Private Sub loadProjectile(oldProjectile As Projectile)
        ' Each spawn creates a new LoadedProjectile placed from the character's current position,
        ' so the action's own Projectile data is not moved.
        Dim newProjectile As New LoadedProjectile
        newProjectile.loadAttributes(oldProjectile, characterX, characterY)
        activeProjectiles.Add(newProjectile)
    End Sub

    Private Function combineImages() As Bitmap
        ' The bitmap matches picGameScreen's size, and the caller disposes it. Layers are drawn in
        ' order, so boxes cover the sprite and projectiles cover both.
        Dim flattenedImage As Bitmap = New Bitmap(picGameScreen.Width, picGameScreen.Height)
        Dim flattenedImageGraphic As Graphics = Graphics.FromImage(flattenedImage)

        flattenedImageGraphic.DrawImage(background, backgroundPoint)
        drawCharacterSprite(flattenedImageGraphic)
        If btnShowBoxes.Checked = True Then
            drawCollisionBoxes(flattenedImageGraphic)
        End If

        If btnShowProjeciles.Checked = True Then
            For Each proj In activeProjectiles
                proj.draw(flattenedImageGraphic)
            Next
        End If

        flattenedImageGraphic.Dispose()
        flattenedImageGraphic = Nothing

        Return flattenedImage
    End Function

    Private Sub drawCharacterSprite(ByRef canvas As Graphics)
        ' Frames sit side by side on the sheet: with a width of 40, frame 2 is cut from x 80.
        clipArea = New Rectangle(animAction.width * currentFrameID, 0, animAction.width, animAction.height)
        ' The previous cut frame is disposed before it is replaced, so only one frame bitmap is
        ' held at a time.
        If frameSprite IsNot Nothing Then frameSprite.Dispose()
        frameSprite = New Bitmap(animAction.width, animAction.height)
        Using frameCanvas As Graphics = Graphics.FromImage(frameSprite)
            frameCanvas.DrawImage(spritesheet, New Rectangle(0, 0, animAction.width, animAction.height), clipArea, drawUnit)
        End Using

        ' Doubled like every other draw here: characterY 111 is drawn from pixel 222.
        drawArea = New Rectangle(characterX * 2, characterY * 2, animAction.width * 2, animAction.height * 2)
        canvas.DrawImage(frameSprite, drawArea)
    End Sub

    Private Sub drawCollisionBoxes(ByRef canvas As Graphics)
        For Each hurtbox In animAction.frames(currentFrameID).hurtboxes
            ' Box offsets are relative to the character's top-left in game units and are doubled
            ' with it: x_offset 5 at characterX 0 starts at pixel 10.
            Dim collisionArea As Rectangle = New Rectangle(characterX * 2 + (hurtbox.x_offset * 2), characterY * 2 + (hurtbox.y_offset * 2), hurtbox.width * 2, hurtbox.height * 2)

            canvas.FillRectangle(hurtBrush, collisionArea)
            canvas.DrawRectangle(Pens.Black, collisionArea)
        Next

        For Each hitbox In animAction.frames(currentFrameID).hitboxes
            Dim collisionArea As Rectangle = New Rectangle(characterX * 2 + (hitbox.x_offset * 2), characterY * 2 + (hitbox.y_offset * 2), hitbox.width * 2, hitbox.height * 2)
            canvas.FillRectangle(hitBrush, collisionArea)
            canvas.DrawRectangle(Pens.Black, collisionArea)
        Next
    End Sub
#End Region

#Region "Primitive Moving of Projectiles until Proper Moving Algorythm Attached"
    Private Sub updateProjectiles()
        ' Order matters here: frames advance first, then bounds are checked, finished projectiles
        ' are removed, and only projectiles that have not collided move.
        For Each projectile In activeProjectiles
            projectile.updateFrame()
        Next

        checkCollidedProjectiles()
        removeInactiveProjectiles()
        moveAllProjectiles()
    End Sub

    Private Sub checkCollidedProjectiles()
        For Each proj In activeProjectiles
            For Each projPart In proj.frames(proj.currentFrameID).hitboxes
                ' The check is in game units. A projectile at x 370 with a part offset of 10 and
                ' width 5 reaches 385 >= 384, so it is marked collided. The top edge is not
                ' checked, and the first part out of bounds ends the inner loop.
                If (proj.x_offset + projPart.x_offset + projPart.width) >= UNSCALED_SCREEN_WIDTH Or (proj.y_offset + projPart.y_offset + projPart.height) > UNSCALED_SCREEN_HEIGHT Or (proj.x_offset + projPart.x_offset) <= 0 Then
                    proj.collided = True
                    Exit For
                End If
            Next
        Next
    End Sub

    Private Sub removeInactiveProjectiles()
        If activeProjectiles.Count > 0 Then
            ' Walking backwards lets RemoveAt delete items without shifting the indices still to
            ' be visited.
            For index = activeProjectiles.Count - 1 To 0 Step -1
                ' A collided projectile stays in the list, and keeps being drawn, until its
                ' collision animation has finished.
                If activeProjectiles(index).collisionAnimationFinished = True Then
                    activeProjectiles.RemoveAt(index)
                End If
            Next
        End If
    End Sub

    Private Sub moveAllProjectiles() '=== Not Actual physics. This is  a placeholder.
        For Each projectile In activeProjectiles
            If projectile.collided = False Then
                ' Speed is divided by 60 on each tick, and the exact offsets keep the fractions.
                ' An x_speed of 90 adds 1.5 per tick, and CInt rounds 1.5 to 2 and 3.0 to 3.
                projectile.exactX_Offset += projectile.x_speed / 60
                projectile.exactY_Offset += projectile.y_speed / 60

                projectile.x_offset = CInt(projectile.exactX_Offset)
                projectile.y_offset = CInt(projectile.exactY_Offset)
            End If
        Next
    End Sub
#End Region
End Class
