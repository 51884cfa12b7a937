Public Class CongruentMeasuresDoneData

    Public angId As String
    Public cAngleMesId As Integer
    Public angMes As Integer

    Public Sub New(ByVal aId As String, ByVal cAngleMes As String, ByVal angMesId As String)
        angId = aId
        ' Text converts implicitly to Integer here; non-numeric text throws
        ' InvalidCastException.
        cAngleMesId = cAngleMes

        angMes = angMesId
    End Sub
End Class
