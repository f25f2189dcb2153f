''' <summary>
''' Four box editing modes, valued 0 to 3 in declared order.
''' </summary>
Enum BoxEditMode
    Move
    Resize
    AddHurt
    AddHit
End Enum
