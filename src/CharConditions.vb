''' <summary>
''' Members are numbered by position, so inserting one renumbers later ones.
''' </summary>
Enum CharConditions
    Any
    Stand
    Walk
    StandWalk
    Crouch
    Jump
End Enum
