''' <summary>
''' The steps of a rewrite; each has a help page per tutorial level.
''' </summary>
Public Class StepHolder
    Public startPoly As String
    Public endPoly As String
    Public steps As New List(Of StepInfo)

    Public Class StepInfo
        Public newText As String
        Public comment As String
        Public oldText As String
        Public tutorials As New Dictionary(Of Integer, String)
    End Class

    ''' <param name="owner">Unused; removeAbs passes Nothing.</param>
    Public Sub New(ByVal owner As Object)
    End Sub

    Public Sub add(ByVal newText As String, ByVal comment As String, ByVal level As Integer, _
        ByVal oldText As String, ByVal url As String, ByVal flag1 As Boolean, _
        ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        steps.Add(New StepInfo With {.newText = newText, .comment = comment, .oldText = oldText})
        setTutorialLastStep(level, url)
    End Sub

    Public Sub setTutorialLastStep(ByVal level As Integer, ByVal url As String)
        steps(steps.Count - 1).tutorials(level) = url
    End Sub
End Class
