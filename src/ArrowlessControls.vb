Class ArrowlessRadioButton : Inherits RadioButton
    ' Disables the arrow keys so the parent form can use them as bindings.
    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        ' Returning True delivers arrow keys to KeyDown instead of moving focus. Modified keys
        ' like Shift+Left never equal Keys.Left, so they fall to the base check.
        If (keyData = Keys.Left Or keyData = Keys.Right Or
            keyData = Keys.Up Or keyData = Keys.Down) Then
            Return True
        End If
        Return MyBase.IsInputKey(keyData)
    End Function
End Class

Class ArrowlessButton : Inherits Button
    ' Disables the arrow keys so the parent form can use them as bindings.
    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        ' Same arrow handling as ArrowlessRadioButton.
        If (keyData = Keys.Left Or keyData = Keys.Right Or
            keyData = Keys.Up Or keyData = Keys.Down) Then
            Return True
        End If
        Return MyBase.IsInputKey(keyData)
    End Function
End Class

Class ArrowlessNumericUpDown : Inherits NumericUpDown
    ' Disables the arrow keys so the parent form can use them as bindings.
    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        ' Same arrow handling as ArrowlessRadioButton.
        If (keyData = Keys.Left Or keyData = Keys.Right Or
            keyData = Keys.Up Or keyData = Keys.Down) Then
            Return True
        End If
        Return MyBase.IsInputKey(keyData)
    End Function
End Class
