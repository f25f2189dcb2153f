''' <summary>
''' None is 0, the default for an unset variable.
''' </summary>
Enum deletedInEdit
    None
    Action
    Frame
    CollisionBox
End Enum
