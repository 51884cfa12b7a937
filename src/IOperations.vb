''' <summary>
''' Declares seven functions, each returning a StepHolder, that an implementing type must supply;
''' IPolyOperations inherits all seven and adds combineToSingle.
''' </summary>
Public Interface IOperations
    Function simplify() As StepHolder
    Function factor() As StepHolder
    Function derivative(ByVal var As String, ByVal implicit As ImplicitInfo, ByVal usedName As ArrayList) As StepHolder
    Function evaluateLimit(ByVal lim As String, ByVal var As String) As StepHolder
    Function integrate(ByVal var As String, ByVal intStr As IntegralStr, ByVal noBar As Boolean) As StepHolder
    Function checkConvergent(ByVal var As String, ByVal start As String, ByVal lim As String) As StepHolder
    Function simplifyForLimit(ByVal var As String) As StepHolder
End Interface

''' <summary>
''' Any IPolyOperations object can be passed wherever an IOperations is expected.
''' </summary>
Public Interface IPolyOperations
    Inherits IOperations
    Function combineToSingle() As StepHolder
End Interface
