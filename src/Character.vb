''' <summary>
''' Holds a character's stats, mug file path, actions and a string-to-integer table of default
''' actions. Clone copies the scalars, deep-copies each action through Action.Clone and rebuilds the
''' table in a new dictionary, so the copy can be edited on its own.
''' </summary>
Public Class Character
    Public name As String
    Public stamina As Integer
    Public speed As Integer
    Public stunThreshold As Integer
    Public mugFile As String
    Public actionList As List(Of Action)
    Public defaultActions As Dictionary(Of String, Integer)

    Public Sub New()
        actionList = New List(Of Action)
        defaultActions = New Dictionary(Of String, Integer)
    End Sub

    Public Function Clone() As Character
        Dim newCharacter As New Character()
        With newCharacter
            .name = name
            .stamina = stamina
            .speed = speed
            .stunThreshold = stunThreshold
            .mugFile = mugFile
        End With
        For Each a As Action In actionList
            newCharacter.actionList.Add(a.Clone())
        Next

        ' Keys(n) and Values(n) walk the same unchanged dictionary, so each position pairs a key
        ' with its own value, and Add never meets a duplicate.
        For n As Integer = 0 To defaultActions.Count - 1
            newCharacter.defaultActions.Add(defaultActions.Keys(n), defaultActions.Values(n))
        Next

        Return newCharacter
    End Function
End Class
