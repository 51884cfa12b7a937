''' <summary>
''' The integral that IOperations.integrate passes along.
''' </summary>
Public Class IntegralStr
End Class
