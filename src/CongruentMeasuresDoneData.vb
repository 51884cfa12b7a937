''' <summary>
''' Holds a string id and two integers that the constructor implicitly converts from string
''' arguments, so non-numeric text throws.
''' </summary>
Public Class CongruentMeasuresDoneData

    Public angId As String
    Public cAngleMesId As Integer
    Public angMes As Integer

    Public Sub New(ByVal aId As String, ByVal cAngleMesId As String, ByVal angMes As String)
        angId = aId
        Me.cAngleMesId = cAngleMesId

        Me.angMes = angMes
    End Sub
End Class
