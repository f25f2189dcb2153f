''' <summary>
''' Two box kinds; Hurtbox is 0, so unassigned variables hold Hurtbox.
''' </summary>
Enum BoxType
    Hurtbox
    Hitbox
End Enum
