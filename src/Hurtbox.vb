Public Class Hurtbox : Inherits CollisionBox

    ''' <summary>
    ''' Returns Object, so callers need a cast to Hurtbox.
    ''' </summary>
    Public Function Clone() As Object
        Dim newHurtbox As New Hurtbox()
        newHurtbox.x_offset = x_offset
        newHurtbox.y_offset = y_offset
        newHurtbox.width = width
        newHurtbox.height = height
        Return newHurtbox
    End Function
End Class
