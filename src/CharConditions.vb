''' <summary>
''' Six conditions valued 0 to 5; Any is 0 and the default.
''' </summary>
Enum CharConditions
    Any
    Stand
    Walk
    StandWalk
    Crouch
    Jump
End Enum
