''' <summary>
''' Values 0 to 3 follow declaration order; reordering changes them.
''' </summary>
Enum Tabs
    Character
    Action
    Frame
    CollisionBoxes
End Enum
