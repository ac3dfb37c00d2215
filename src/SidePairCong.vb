''' <summary>
''' Holds two side strings and a congruent flag, which is set independently of them.
''' </summary>
Public Class SidePairCong

    Public side1 As String
    Public side2 As String
    Public congruent As Boolean

End Class
