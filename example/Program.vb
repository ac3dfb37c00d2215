''' <summary>
''' Runs removeAbs on a polynomial taken from the first argument, then prints the first step it
''' returns, or a notice when none applies.
''' </summary>
Public Class Program
    Inherits AbsOperBase

    Shared Sub Main(ByVal args As String())
        Dim result = New Program().removeAbs(New ComplexPolyStr(args(0)), args(1), args(2))
        If result.steps.Count = 0 Then
            Console.WriteLine("No step applies.")
        Else
            Dim done = result.steps(0)
            Console.WriteLine(result.startPoly & done.newText & result.endPoly)
            Console.WriteLine(done.comment)
            ' Prints the tutorial page stored for level 1 of that step.
            Console.WriteLine(done.tutorials(1))
        End If
    End Sub
End Class
