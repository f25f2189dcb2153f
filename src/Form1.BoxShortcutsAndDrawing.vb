' Handles the box-editing keyboard shortcuts and draws a frame's hurtboxes and hitboxes onto the
' editor canvas. All methods work on the same shared selection state: the active character,
' action, frame, box type and box index, plus the vertical canvas offset. The shortcut handler and
' the type toggle change that selection and then call updateBoxFields. fixOffboundBoxes shifts
' stored box positions when the canvas offset changes. updateBoxSprites reads the selection to
' paint every box and then highlight the selected one.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Keyboard shortcuts for the collision box canvas
    Private Sub callBoxShortcuts(e As KeyEventArgs)
        ' Select, move, resize, delete and cycle need an existing box, so they are guarded here;
        ' the add shortcuts C and V below work even when the frame has no boxes.
        If checkNoBoxes() = False Then
            If e.KeyCode = Keys.Z Then
                enableMoveMode()
            End If
            If e.KeyCode = Keys.X Then
                enableResizeMode()
            End If
            If e.KeyCode = Keys.Delete Then
                deleteBox()
            End If
            If e.KeyCode = Keys.ShiftKey Then
                ' The focused control's name is saved so focus can be put back after the cycle
                ' control has held it during the update.
                Dim currentFocus As String = Me.ActiveControl.Name
                tabBoxes_numCycleBoxes.Focus()
                ' Wraps to the first box after the last one in the list of the active type.
                If (activeBoxType = BoxType.Hurtbox And activeBoxID = (activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count - 1)) Or (activeBoxType = BoxType.Hitbox And activeBoxID = (activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count - 1)) Then
                    activeBoxID = 0
                Else
                    activeBoxID = activeBoxID + 1
                End If
                updateBoxFields()
                Me.Controls.Find(currentFocus, True)(0).Focus()
            End If
        End If

        If e.KeyCode = Keys.C Then
            enableAddHurtMode()
        End If
        If e.KeyCode = Keys.V Then
            enableAddHitMode()
        End If
    End Sub
    ''' <summary>
    ''' Flips the radio buttons and the active type together so the UI and the state stay in step.
    ''' </summary>
    Private Sub ctrlToggleBoxType()
        If activeBoxType = BoxType.Hurtbox Then
            tabBoxes_radHurtbox.Checked = False
            tabBoxes_radHitbox.Checked = True
            activeBoxType = BoxType.Hitbox
        Else
            tabBoxes_radHurtbox.Checked = True
            tabBoxes_radHitbox.Checked = False
            activeBoxType = BoxType.Hurtbox
        End If
        ' An index from the previous type's list does not refer to a box in the other list, so the
        ' selection restarts at the first box.
        activeBoxID = 0
        updateBoxFields()
    End Sub

    'Shift the frame's boxes vertically when the canvas offset changes
    Private Sub fixOffboundBoxes(ByVal frameID As Integer, ByVal newWidth As Integer, ByVal newHeight As Integer, ByVal lastCanvasOffset As Integer)
        ' For example, CANVAS_HEIGHT 400 and newHeight 300 give actualOffset 100; with
        ' lastCanvasOffset 80 the difference is 20, and each box's y_offset drops by 20.
        Dim actualOffset As Integer = CANVAS_HEIGHT - newHeight
        Dim offsetDifference As Integer = actualOffset - lastCanvasOffset
        ' The frame comes from frameID, but the action is always the active one.
        For Each hurtbox As Hurtbox In activeCharacter.actionList(activeAction).frames(frameID).hurtboxes
            hurtbox.y_offset -= offsetDifference
        Next
        For Each hitbox As Hitbox In activeCharacter.actionList(activeAction).frames(frameID).hitboxes
            hitbox.y_offset -= offsetDifference
        Next

    End Sub

    ''' <summary>
    ''' Every box is filled and outlined in black first, so the selected box, painted last, sits on
    ''' top.
    ''' </summary>
    Private Sub updateBoxSprites(ByVal canvas As Graphics)
        Dim boxHeight, boxWidth, boxX, boxY As Integer
        Dim canvasBrush As Brush
        For Each hurtbox As Hurtbox In activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes
            ' Stored y values are relative, so canvasOffset is added to turn them into canvas
            ' pixels.
            canvas.FillRectangle(hurtBrush, _
                                 hurtbox.x_offset, _
                                 hurtbox.y_offset + canvasOffset, _
                                 hurtbox.width, _
                                 hurtbox.height)
            canvas.DrawRectangle(Pens.Black, _
                                  hurtbox.x_offset, _
                                  hurtbox.y_offset + canvasOffset, _
                                  hurtbox.width, _
                                  hurtbox.height)
        Next
        For Each hitbox As Hitbox In activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes
            canvas.FillRectangle(hitBrush, _
                                 hitbox.x_offset, _
                                 hitbox.y_offset + canvasOffset, _
                                 hitbox.width, _
                                 hitbox.height)
            canvas.DrawRectangle(Pens.Black, _
                                 hitbox.x_offset, _
                                 hitbox.y_offset + canvasOffset, _
                                 hitbox.width, _
                                 hitbox.height)
        Next

        ' The Count check stops activeBoxID from indexing into an empty list.
        If activeBoxType = BoxType.Hurtbox And activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes.Count > 0 Then
            canvasBrush = hurtBrush
            boxX = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).x_offset
            boxY = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).y_offset + canvasOffset
            boxWidth = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).width
            boxHeight = activeCharacter.actionList(activeAction).frames(activeFrame).hurtboxes(activeBoxID).height
            canvas.FillRectangle(canvasBrush, boxX, boxY, boxWidth, boxHeight)

        ElseIf activeBoxType = BoxType.Hitbox And activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes.Count > 0 Then
            canvasBrush = hitBrush
            boxX = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).x_offset
            boxY = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).y_offset + canvasOffset
            boxWidth = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).width
            boxHeight = activeCharacter.actionList(activeAction).frames(activeFrame).hitboxes(activeBoxID).height
            canvas.FillRectangle(canvasBrush, boxX, boxY, boxWidth, boxHeight)

        End If
        ' The white outline marks the selection and reuses the coordinates set by whichever branch
        ' ran above.
        If Not checkNoBoxes() Then canvas.DrawRectangle(Pens.White, boxX, boxY, boxWidth, boxHeight)
    End Sub
End Class
