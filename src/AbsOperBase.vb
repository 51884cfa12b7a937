Public MustInherit Class AbsOperBase
    'take out the absolute value as much as possible
    Public Function removeAbs(ByVal insideAbs As algebraSolved06.ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
        'if variables inside absolute value then we shouldn't do anything
        Dim res As New algebraSolved06.StepHolder(Nothing)
        If insideAbs.hasVariableNoConst = False Then
            If insideAbs.numberOfTerms = 1 Then
                Dim term As New ExprStr(insideAbs.getExpr(0).str)
                res.startPoly = beforeabs
                res.endPoly = afterabs
                Dim desc As String = "The_Real_Number_System.htm#Absolute_Value"
                'start include sign with htm; absoluteValue#
                Dim absStr As String
                ' The explicit "+" shows that an absolute value is never negative.
                absStr = "+" & term.absNoSign
                Dim explanation As String = "The absolute value of #" & term.str & "# is #" & (absStr) & "#, so the absolute value symbols can be removed."
                'end include sign with htm; absoluteValue#
                If (((beforeabs = "" Or beforeabs = "+") And afterabs = "")) Then
                    res.add(absStr, explanation, 1, insideAbs.str, desc, False, False, False)
                Else
                    ' Surrounding terms need brackets so the explicit "+" stays apart from them; a
                    ' lone leading "+" with nothing after needs none.
                    res.add("(" & absStr & ")", explanation, 1, insideAbs.str, desc, False, False, False)
                End If
                res.setTutorialLastStep(2, desc)
                res.setTutorialLastStep(3, desc)
            End If
        End If
        ' Holds no step when the contents have variables or more than one term.
        Return res
    End Function
End Class
