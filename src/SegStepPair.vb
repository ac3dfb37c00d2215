''' <summary>
''' Pairs a name string with a stepId string in public, mutable fields.
''' </summary>
Public Class SegStepPair
    Public name As String
    Public stepId As String
End Class
