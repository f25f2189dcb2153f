''' <summary>
''' Hurtbox is 0, so an unset BoxType variable reads as Hurtbox.
''' </summary>
Enum BoxType
    Hurtbox
    Hitbox
End Enum
