''' <summary>
''' Members get values 0 to 3 in declaration order.
''' </summary>
Enum BoxEditMode
    Move
    Resize
    AddHurt
    AddHit
End Enum
