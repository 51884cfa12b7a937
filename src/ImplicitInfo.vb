''' <summary>
''' What IOperations.derivative passes along for implicit differentiation.
''' </summary>
Public Class ImplicitInfo
End Class
