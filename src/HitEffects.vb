''' <summary>
''' Values follow declaration order; Neither is 0, the unset default.
''' </summary>
Enum HitEffects
    Neither
    Launch
    Knockdown
End Enum
