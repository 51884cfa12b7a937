''' <summary>
''' Pairs two side strings with a congruent flag, which starts False until assigned.
''' </summary>
Public Class SidePairCong
    Public side1 As String
    Public side2 As String
    Public congruent As Boolean

    Public Sub New()
    End Sub
End Class
