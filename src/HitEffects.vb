''' <summary>
''' Three hit effects; Neither is 0, so unassigned variables hold Neither.
''' </summary>
Enum HitEffects
    Neither
    Launch
    Knockdown
End Enum
