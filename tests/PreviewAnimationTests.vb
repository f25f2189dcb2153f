Imports Character_Editor

Public Class PreviewAnimationTests

    ' The preview of the loaded character's first action (Punch: three frames of duration 2), opened
    ' with Ctrl+P as a user would, its own timer stopped so that each tick is the test's.
    Private Shared Function openPreview(dialogs As DialogDriver) As PreviewAnimation
        Dim editor = StartWithTester(dialogs)
        PressKey(editor, Keys.Control Or Keys.P)
        Dim preview = Application.OpenForms.OfType(Of PreviewAnimation)().Single()
        preview.tmrAnimation.Stop()
        Return preview
    End Function

    Private Shared Sub tick(preview As PreviewAnimation, Optional times As Integer = 1)
        For i = 1 To times
            CallPrivate(preview, "timeAnimationFrame", preview.tmrAnimation, EventArgs.Empty)
        Next
    End Sub

    Private Shared Function frameShown(preview As PreviewAnimation) As Integer
        Return GetField(preview, "currentFrameID")
    End Function

    <Fact>
    Public Sub PreviewPlaysTheActionFramesOnTheStage()
        Using dialogs As New DialogDriver
            Dim preview = openPreview(dialogs)
            Assert.Equal("Tester: Punch - Preview Animation", preview.Text)
            preview.btnPlayPause.PerformClick()
            Assert.True(preview.btnPlayPause.Checked)
            Assert.False(preview.btnStepForward.Enabled)
            tick(preview, 3)
            Assert.Equal(1, frameShown(preview))
            ' The 40 x 60 frame is drawn doubled, from (0, 302): the character stands 15 units up.
            Using picture As Bitmap = CallPrivate(preview, "combineImages")
                Assert.Equal(Color.Lime.ToArgb(), picture.GetPixel(70, 420).ToArgb())
                Assert.NotEqual(Color.Lime.ToArgb(), picture.GetPixel(90, 420).ToArgb())
            End Using
            ' Each repaint's picture of the stage (768 x 452, 1.4 MB) is released after it is shown.
            Dim before = Process.GetCurrentProcess().WorkingSet64
            For i = 1 To 100
                preview.picGameScreen.Refresh()
            Next
            Assert.InRange(Process.GetCurrentProcess().WorkingSet64 - before, Long.MinValue, 50000000L)
        End Using
    End Sub

    <Fact>
    Public Sub StepsWrapStopRewindsAndPlayWithoutLoopEndsOnFirstFrame()
        Using dialogs As New DialogDriver
            Dim preview = openPreview(dialogs)
            preview.btnStepBackward.PerformClick()
            Assert.Equal(2, frameShown(preview))
            preview.btnStepForward.PerformClick()
            Assert.Equal(0, frameShown(preview))

            preview.btnPlayPause.PerformClick()
            tick(preview, 3)
            preview.btnStop.PerformClick()
            Assert.Equal(0, frameShown(preview))
            Assert.False(preview.btnPlayPause.Checked)
            Assert.True(preview.btnStepForward.Enabled)

            preview.btnPlayPause.PerformClick()
            tick(preview, 8)
            Assert.Equal(2, frameShown(preview))
            tick(preview)
            Assert.Equal(0, frameShown(preview))
            Assert.False(preview.btnPlayPause.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ShownProjectilesSpawnMoveAndEndAtTheScreenEdge()
        Using dialogs As New DialogDriver
            Dim preview = openPreview(dialogs)
            Dim live = CType(GetField(preview, "activeProjectiles"), List(Of LoadedProjectile))
            preview.btnShowProjeciles.PerformClick()
            preview.btnLoop.PerformClick()
            preview.btnPlayPause.PerformClick()
            ' Frame 1 holds the projectile; entering it again after the last frame spawns one.
            tick(preview, 9)
            Assert.Equal(0, frameShown(preview))
            Dim shot = live.Single()
            Assert.Equal(11, shot.x_offset)
            tick(preview, 30)
            Assert.Equal({41, 171}, {shot.x_offset, shot.y_offset})
            ' 32 wide at 1 unit a tick, it stops when it touches the right edge (384), then plays
            ' its collision frame and goes.
            Dim ticks = 0
            Do Until shot.collided OrElse ticks > 400
                tick(preview)
                ticks += 1
            Loop
            Assert.Equal(352, shot.x_offset)
            Assert.Contains(shot, live)
            tick(preview, 3)
            Assert.DoesNotContain(shot, live)
        End Using
    End Sub
End Class
