''' <summary>
''' Holds a projectile's file path, spritesheet, offsets, speeds and size; Clone builds a separate
''' copy field by field.
''' </summary>
Public Class Projectile
    Public filepath As String
    Public spritesheet As String
    Public x_offset As Integer
    Public y_offset As Integer
    Public x_speed As Integer
    Public y_speed As Integer
    Public width As Integer
    Public height As Integer

    ''' <summary>
    ''' The fields are Strings, which are immutable, and Integers, so later changes to the copy
    ''' never reach this instance.
    ''' </summary>
    Public Function Clone() As Projectile
        Dim newProj As New Projectile()
        With newProj
            .filepath = filepath
            .spritesheet = spritesheet
            .x_offset = x_offset
            .y_offset = y_offset
            .x_speed = x_speed
            .y_speed = y_speed
            .width = width
            .height = height
        End With
        Return newProj
    End Function
End Class
