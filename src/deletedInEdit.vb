''' <summary>
''' Four values with None as 0, the default for unassigned variables.
''' </summary>
Enum deletedInEdit
    None
    Action
    Frame
    CollisionBox
End Enum
