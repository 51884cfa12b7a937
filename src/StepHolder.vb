''' <summary>
''' The steps an operation records, with the text before and after the part they change.
''' </summary>
Public Class StepHolder
    Public steps As ArrayList
    Public startPoly As String
    Public endPoly As String

    Public Sub New(ByVal steps As ArrayList)
        Me.steps = If(steps, New ArrayList)
    End Sub

    Public Sub add(ByVal newPoly As String, ByVal explanation As String, ByVal tutorialLevel As Integer, ByVal oldPoly As String, ByVal tutorial As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        Dim s As New StepInfo
        s.newPoly = newPoly
        s.explanation = explanation
        s.oldPoly = oldPoly
        s.tutorials(tutorialLevel - 1) = tutorial
        s.flag1 = flag1
        s.flag2 = flag2
        s.flag3 = flag3
        steps.Add(s)
    End Sub

    Public Sub setTutorialLastStep(ByVal level As Integer, ByVal tutorial As String)
        steps(steps.Count - 1).tutorials(level - 1) = tutorial
    End Sub
End Class

''' <summary>
''' One recorded step; tutorials(N - 1) is the link for level N.
''' </summary>
Public Class StepInfo
    Public newPoly As String
    Public explanation As String
    Public oldPoly As String
    Public tutorials(2) As String
    Public flag1, flag2, flag3 As Boolean
End Class
