''' <summary>
''' Holds one animation frame's display length in updates and its hitboxes.
''' </summary>
Public Class ProjectileFrame

    Public duration As Integer
    Public hitboxes As New List(Of Hitbox)

End Class
