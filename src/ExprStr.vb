''' <summary>
''' One term of a polynomial, as text.
''' </summary>
Public Class ExprStr
    Public str As String

    Public Sub New(ByVal text As String)
        str = text
    End Sub

    ''' <summary>
    ''' The term with no leading sign nor sign right after * or /; a sign in an exponent stays.
    ''' </summary>
    Public Function absNoSign() As String
        Return System.Text.RegularExpressions.Regex.Replace(str, "(^|[*/])[+-]", "$1")
    End Function
End Class
