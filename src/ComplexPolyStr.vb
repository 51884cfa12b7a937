''' <summary>
''' A polynomial as text, split into its signed terms.
''' </summary>
Public Class ComplexPolyStr
    Inherits AbsOperBase
    Public str As String
    Private terms As New ArrayList

    Public Sub New(ByVal str As String)
        Me.str = str
        Dim depth As Integer = 0
        Dim start As Integer = 0
        For i As Integer = 0 To str.Length - 1
            If str(i) = "(" Then depth += 1
            If str(i) = ")" Then depth -= 1
            'a sign starts a term unless it leads, is bracketed or follows an operator
            If (str(i) = "+" Or str(i) = "-") And depth = 0 AndAlso i > 0 AndAlso "(*/^".IndexOf(str(i - 1)) < 0 Then
                terms.Add(New ExprStr(str.Substring(start, i - start)))
                start = i
            End If
        Next
        If str <> "" Then terms.Add(New ExprStr(str.Substring(start)))
    End Sub

    Public Function numberOfTerms() As Integer
        Return terms.Count
    End Function

    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return terms(i)
    End Function

    'a letter outside the constants pi and e is a variable
    Public Function hasVariableNoConst() As Boolean
        Return str.Replace("pi", "").Replace("e", "") Like "*[a-zA-Z]*"
    End Function
End Class
