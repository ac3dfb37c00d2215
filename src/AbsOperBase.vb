Public MustInherit Class AbsOperBase
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Removes the absolute value symbols around a constant of a single term.
    ''' </summary>
    ''' <param name="insideAbs">The contents of the abs.</param>
    ''' <param name="beforeabs">Text before the abs</param>
    ''' <param name="afterabs">Text after the abs</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, _
        ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
        Dim absStr As String
        Dim comment As String
        Dim mult As New StepHolder(Nothing)
        ' Only a single constant term is rewritten; other input returns the holder with no step
        ' added.
        If insideAbs.hasVariableNoConst = False Then
            If insideAbs.numberOfTerms = 1 Then
                Dim url As String
                Dim absNumber As New ExprStr(insideAbs.getExpr(0).str)
                mult.startPoly = beforeabs
                mult.endPoly = afterabs
                url = "The_Real_Number_System.htm#Absolute_Value"
                ' The result always carries an explicit "+" sign.
                absStr = "+" & absNumber.absNoSign()
                comment = "The absolute value of #" & absNumber.str & _
                    "# is #" & absStr & "#, so the absolute value " & _
                    "symbols can be removed."
                ' Parentheses are kept unless nothing follows and the text before is empty or "+",
                ' so the signed result stays grouped against surrounding text.
                If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then
                    mult.add(absStr, comment, 1, insideAbs.str, url, False, False, False)
                Else
                    mult.add("(" & absStr & ")", comment, 1, insideAbs.str, url, False, False, False)
                End If
                ' Both tutorial notes reuse the step's help page.
                mult.setTutorialLastStep(2, url)
                mult.setTutorialLastStep(3, url)
            End If
        End If
        Return mult
    End Function

End Class
