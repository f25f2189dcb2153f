Public Class EditSlot
    ' Determines whether this slot is detached or linked to an Action.
    Public charData As Character
    ' Determines which tab the data comes from.
    Public tabID As Integer
    Public actionID As Integer
    Public frameID As Integer
    ' Determines whether this is pointing to a projectile.
    Public projectileID As Integer
    ' Determines if the data is a hurtbox, hitbox, or projectile.
    Public boxType As Integer
    ' Determines which box has been selected.
    Public boxID As Integer

    Public Sub New()
        charData = New Character
    End Sub

    Public Function Clone() As EditSlot
        Dim newSlot As New EditSlot()
        With newSlot
            ' Deep copy, so edits to the cloned slot's character leave this slot's data untouched.
            .charData = charData.Clone()
            .tabID = tabID
            .actionID = actionID
            .frameID = frameID
            .projectileID = projectileID
            .boxType = boxType
            .boxID = boxID
        End With
        Return newSlot
    End Function
End Class
