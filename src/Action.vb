''' <summary>
''' Stores one action's data: image path, size and offset, combat values, the input steps that
''' trigger it, and its frames. Clone makes a deep copy. It copies each scalar field onto a new
''' Action, then fills that action's new lists with the Clone of every InputStep and Frame, in
''' order. Adding to or removing from the copy's lists therefore never changes the original's lists.
''' </summary>
Public Class Action
    Public name As String
    ' Image path
    Public filepath As String
    ' Combat values
    Public width As Integer
    Public height As Integer
    Public x_offset As Integer
    Public condition As Integer
    Public multiHit As Integer
    Public priority As Integer
    Public meterGain As Integer
    Public meterNeeded As Integer
    Public proximity As Integer
    Public counterStartFrame As Integer
    Public inputList As List(Of InputStep)
    Public frames As List(Of Frame)

    ''' <summary>
    ''' Both lists start empty rather than Nothing, so Clone and other callers can loop over them
    ''' without a null check.
    ''' </summary>
    Public Sub New()
        inputList = New List(Of InputStep)
        frames = New List(Of Frame)
    End Sub

    Public Function Clone() As Action
        Dim newAction As New Action()
        With newAction
            .name = name
            .filepath = filepath
            .width = width
            .height = height
            .x_offset = x_offset
            .condition = condition
            .multiHit = multiHit
            .priority = priority
            .meterGain = meterGain
            .meterNeeded = meterNeeded
            .proximity = proximity
            .counterStartFrame = counterStartFrame
        End With
        For Each inp As InputStep In inputList
            newAction.inputList.Add(inp.Clone())
        Next
        For Each f As Frame In frames
            newAction.frames.Add(f.Clone())
        Next

        Return newAction
    End Function
End Class

Public Class InputStep
    Public inputs As List(Of String)

    ' Creates a new input frame, set to neutral by default
    Public Sub New()
        inputs = New List(Of String)
    End Sub

    ''' <summary>
    ''' Copies each string into the new step's own list, so adding or removing inputs on the copy
    ''' leaves this step's list unchanged.
    ''' </summary>
    Public Function Clone() As InputStep
        Dim newInputStep As New InputStep()
        For Each inp As String In inputs
            newInputStep.inputs.Add(inp)
        Next
        Return newInputStep
    End Function
End Class
