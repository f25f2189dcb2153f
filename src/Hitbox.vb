''' <summary>
''' Adds hit values to a CollisionBox: damage, hitstun, blockstun, knockback, dizzyStun, effect, and
''' high and low block values. As in the base class, most fields have a property over the same
''' storage. Blockstun and dizzyStun have none, so property-only consumers such as data binding
''' cannot reach those two. Clone copies every field, both the four inherited ones and the eight
''' declared here, onto a new Hitbox.
''' </summary>
Public Class Hitbox : Inherits CollisionBox
    Public damage As Integer
    Public Property hitDamage As Integer
        Get
            Return damage
        End Get
        Set(value As Integer)
            damage = value
        End Set
    End Property
    Public hitstun As Integer
    Public Property hitHitstun As Integer
        Get
            Return hitstun
        End Get
        Set(value As Integer)
            hitstun = value
        End Set
    End Property
    Public blockstun As Integer
    Public knockback As Integer
    Public Property hitKnockback As Integer
        Get
            Return knockback
        End Get
        Set(value As Integer)
            knockback = value
        End Set
    End Property
    Public dizzyStun As Integer
    Public effect As Integer
    Public Property hitEffect As Integer
        Get
            Return effect
        End Get
        Set(value As Integer)
            effect = value
        End Set
    End Property
    Public highBlock As Integer
    Public lowBlock As Integer
    Public Property hitLowBlock As Integer
        Get
            Return lowBlock
        End Get
        Set(value As Integer)
            lowBlock = value
        End Set
    End Property
    Public Property hitHighBlock As Integer
        Get
            Return highBlock
        End Get
        Set(value As Integer)
            highBlock = value
        End Set
    End Property

    ''' <summary>
    ''' Every copied field is an Integer value, so the returned Hitbox shares no state with this
    ''' one, and changing either leaves the other untouched.
    ''' </summary>
    Public Function Clone() As Hitbox
        Dim newHitbox As New Hitbox()
        With newHitbox
            .x_offset = x_offset
            .y_offset = y_offset
            .width = width
            .height = height
            .damage = damage
            .hitstun = hitstun
            .blockstun = blockstun
            .knockback = knockback
            .dizzyStun = dizzyStun
            .effect = effect
            .highBlock = highBlock
            .lowBlock = lowBlock
        End With
        Return newHitbox
    End Function
End Class
