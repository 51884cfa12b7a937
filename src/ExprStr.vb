''' <summary>
''' One term as text.
''' </summary>
Public Class ExprStr
    Public str As String

    Public Sub New(ByVal str As String)
        Me.str = str
    End Sub

    'drop the leading sign and the signs that factors carry after * or /
    Public Function absNoSign() As String
        Return str.TrimStart("+"c, "-"c).Replace("*-", "*").Replace("/-", "/")
    End Function
End Class
