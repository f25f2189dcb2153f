Public Class AddNewAction

    ''' <summary>
    ''' Set only by a click on OK with valid input; the caller reads it once the dialog closes.
    ''' </summary>
    Public confirmedCreation As Boolean = False

    'The Accept button has been pressed
    Private Sub clickOK(sender As Button, e As EventArgs) Handles btnOK.Click
        If verifyAction() = True Then
            confirmedCreation = True
            Close()
        End If
    End Sub

    'The Cancel button has been pressed
    Private Sub clickCancel(sender As Button, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    'Validates all input data the user gave; width and height are kept in range by their boxes
    Private Function verifyAction() As Boolean
        Dim validated = True

        'Actions HAVE to have a name
        If txtName.Text = "" Then
            MessageBox.Show("The action must have a name.", "Missing Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
            validated = False
        End If

        'The spritesheet's filepath HAS to be a valid image
        Try
            Image.FromFile("characters/" + txtFilepath.Text).Dispose()
        Catch ex As Exception
            MessageBox.Show("This spritesheet does not exist or is not a valid image file:" + Environment.NewLine +
                            Environment.NewLine + "characters/" + txtFilepath.Text, "Invalid Spritesheet", MessageBoxButtons.OK, MessageBoxIcon.Error)
            validated = False
        End Try

        Return validated
    End Function

End Class
