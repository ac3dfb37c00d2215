''' <summary>
''' Checks removeAbs through inheritance: one constant term gives a single step with a positive
''' value and a tutorial at levels 1 to 3, while a variable or several terms give none.
''' </summary>
Public Class AbsOperBaseTests
    Inherits AbsOperBase

    <Fact>
    Public Sub removesAbsOfConstant()
        Dim result = removeAbs(New ComplexPolyStr("-5"), "2*", "+1")
        Dim done = Assert.Single(result.steps)
        Assert.Equal("2*(+5)+1", result.startPoly & done.newText & result.endPoly)
        Assert.Equal("The absolute value of #-5# is #+5#, so the absolute value symbols can be removed.", done.comment)
        Assert.Equal("-5", done.oldText)
        For level As Integer = 1 To 3
            Assert.Equal("The_Real_Number_System.htm#Absolute_Value", done.tutorials(level))
        Next
    End Sub

    <Fact>
    Public Sub dropsParenthesesAndSigns()
        Assert.Equal("+2*3", removeAbs(New ComplexPolyStr("2*-3"), "+", "").steps(0).newText)
        Assert.Equal("2^-1", New ExprStr("-2^-1").absNoSign())
    End Sub

    <Fact>
    Public Sub addsNoStepForVariableOrTerms()
        Assert.Empty(removeAbs(New ComplexPolyStr("3y"), "", "").steps)
        Assert.Empty(removeAbs(New ComplexPolyStr("3-5"), "", "").steps)
        Dim poly As New ComplexPolyStr("3x^2-(1-x)+4")
        Assert.Equal(3, poly.numberOfTerms)
        ' The minus before "(" splits at depth zero; the one inside, at depth one, does not.
        Assert.Equal("-(1-x)", poly.getExpr(1).str)
        ' Removing pi and e leaves no letter, so the flag is false.
        Assert.False(New ComplexPolyStr("-2pi*e").hasVariableNoConst)
    End Sub
End Class
