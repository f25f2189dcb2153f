''' <summary>
''' Four tab identifiers valued 0 to 3, with Character first and default.
''' </summary>
Enum Tabs
    Character
    Action
    Frame
    CollisionBoxes
End Enum
