''' <summary>
''' A polynomial as text. Its terms split at + or - outside parentheses, not first or after an
''' operator or "("; pi and e are no variable.
''' </summary>
Public Class ComplexPolyStr
    Public str As String
    Public numberOfTerms As Integer
    Public hasVariableNoConst As Boolean
    Private terms As New List(Of String)

    Public Sub New(ByVal text As String)
        Dim depth, start As Integer
        str = text
        For i As Integer = 0 To text.Length - 1
            If text(i) = "(" Then depth += 1
            If text(i) = ")" Then depth -= 1
            If i > 0 AndAlso depth = 0 AndAlso "+-".Contains(text(i)) _
                AndAlso Not "+-*/^(".Contains(text(i - 1)) Then
                terms.Add(text.Substring(start, i - start))
                start = i
            End If
        Next
        terms.Add(text.Substring(start))
        numberOfTerms = terms.Count
        hasVariableNoConst = text.Replace("pi", "").Replace("e", "").Any(AddressOf Char.IsLetter)
    End Sub

    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return New ExprStr(terms(i))
    End Function
End Class
