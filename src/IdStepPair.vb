''' <summary>
''' Pairs an id string with a stepId string in public, unvalidated fields.
''' </summary>
Public Class IdStepPair
    Public id As String
    Public stepId As String
End Class
