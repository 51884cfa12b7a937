''' <summary>
''' Pairs a name string with a stepId string in public fields, which stay Nothing until assigned.
''' </summary>
Public Class SegStepPair
    Public name As String
    Public stepId As String

    Public Sub New()
    End Sub
End Class
