''' <summary>
''' Takes the absolute value out of BEFORE|INSIDE|AFTER and prints each recorded step.
''' </summary>
Module Program
    Sub Main(ByVal args As String())
        Dim res As StepHolder = New ComplexPolyStr(args(1) & "|" & args(0) & "|" & args(2)).removeAbs(New ComplexPolyStr(args(0)), args(1), args(2))
        If res.steps.Count = 0 Then Console.WriteLine("No step was recorded.")
        For Each s As StepInfo In res.steps
            Console.WriteLine(res.startPoly & "|" & s.oldPoly & "|" & res.endPoly & "  =  " & res.startPoly & s.newPoly & res.endPoly)
            Console.WriteLine(s.explanation)
            Console.WriteLine(s.tutorials(0))
        Next
    End Sub
End Module
