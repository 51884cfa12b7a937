''' <summary>
''' removeAbs through ComplexPolyStr, the term rules it rests on, and CongruentMeasuresDoneData.
''' </summary>
Public Class SolverTests
    ''' <summary>
    ''' Joins before|inside|after for the outer polynomial and parses inside on its own, as
    ''' Program.Main does with its arguments.
    ''' </summary>
    Private Function removeAbs(ByVal inside As String, ByVal before As String, ByVal after As String) As StepHolder
        Return New ComplexPolyStr(before & "|" & inside & "|" & after).removeAbs(New ComplexPolyStr(inside), before, after)
    End Function

    <Fact>
    Public Sub removeAbsRecordsOneStep()
        ' A lone numeric term with nothing around it is expected to become "+3", with all three
        ' tutorial levels holding the same link.
        Dim s As StepInfo = removeAbs("-3", "", "").steps(0)
        Assert.Equal("+3", s.newPoly)
        Assert.Equal("-3", s.oldPoly)
        Assert.Equal({"The_Real_Number_System.htm#Absolute_Value", "The_Real_Number_System.htm#Absolute_Value", "The_Real_Number_System.htm#Absolute_Value"}, s.tutorials)
        ' With text before it, the result is expected in brackets, and pi counts as a constant.
        Dim res As StepHolder = removeAbs("-2pi", "5-", "")
        s = res.steps(0)
        Assert.Equal("(+2pi)", s.newPoly)
        Assert.Equal("5-", res.startPoly)
        ' The sign after * is expected to drop too, matching ExprStr.absNoSign.
        s = removeAbs("-3*-2", "", "*x").steps(0)
        Assert.Equal("(+3*2)", s.newPoly)
    End Sub

    <Fact>
    Public Sub removeAbsLeavesVariablesAndSeveralTerms()
        ' No step is expected for a variable, several terms, or empty text, which has zero terms.
        For Each inside As String In {"x-3", "2y", "2-3", ""}
            Assert.Empty(removeAbs(inside, "", "").steps)
        Next
    End Sub

    <Fact>
    Public Sub termsSplitAtSignsOutsideBracketsAndOperators()
        ' The split falls before 3x and before the bracket; the - after * and the one inside the
        ' bracket stay in their terms.
        Dim p As New ComplexPolyStr("-2+3x*-4-(1-x)")
        Assert.Equal(3, p.numberOfTerms)
        Assert.Equal("-2", p.getExpr(0).str)
        Assert.Equal("+3x*-4", p.getExpr(1).str)
        Assert.Equal("-(1-x)", p.getExpr(2).str)
        Assert.False(New ComplexPolyStr("-2pi+3e").hasVariableNoConst)
    End Sub

    <Fact>
    Public Sub congruentMeasuresBecomeIntegers()
        Dim d As New CongruentMeasuresDoneData("a", "2", "60")
        Assert.Equal(2, d.cAngleMesId)
        Assert.Equal(60, d.angMes)
        ' A non-numeric id is expected to throw InvalidCastException.
        Assert.Throws(Of InvalidCastException)(Function() New CongruentMeasuresDoneData("a", "x", "60"))
    End Sub
End Class
