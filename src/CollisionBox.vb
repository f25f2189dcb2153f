''' <summary>
''' Abstract base holding a box's offset and size in public integer fields. Each field is paired
''' with a property that reads and writes that same field, so a change made through either shows
''' through the other. The properties let property-only consumers such as WinForms data binding
''' reach the values.
''' </summary>
Public MustInherit Class CollisionBox
    Public x_offset As Integer
    Public Property boxX_offset As Integer
        Get
            Return x_offset
        End Get
        Set(value As Integer)
            x_offset = value
        End Set
    End Property
    Public y_offset As Integer
    Public Property boxY_offset As Integer
        Get
            Return y_offset
        End Get
        Set(value As Integer)
            y_offset = value
        End Set
    End Property
    Public width As Integer
    Public Property boxWidth As Integer
        Get
            Return width
        End Get
        Set(value As Integer)
            width = value
        End Set
    End Property
    Public height As Integer
    Public Property boxHeight As Integer
        Get
            Return height
        End Get
        Set(value As Integer)
            height = value
        End Set
    End Property
End Class
