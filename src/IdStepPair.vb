''' <summary>
''' Pairs an id string with a stepId string in public fields, which stay Nothing until assigned.
''' </summary>
Public Class IdStepPair
    Public id As String
    Public stepId As String

    Public Sub New()
    End Sub
End Class
