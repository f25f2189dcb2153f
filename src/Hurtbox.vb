''' <summary>
''' CollisionBox whose Clone copies the offsets, width and height into a new Hurtbox.
''' </summary>
Public Class Hurtbox : Inherits CollisionBox

    Public Function Clone() As Hurtbox
        Dim newHurtbox As New Hurtbox()
        newHurtbox.x_offset = x_offset
        newHurtbox.y_offset = y_offset
        newHurtbox.width = width
        newHurtbox.height = height
        Return newHurtbox
    End Function
End Class
