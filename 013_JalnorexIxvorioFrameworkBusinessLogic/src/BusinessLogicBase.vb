''' <summary>
''' Base class of every business logic class (Nky.BusinessLogic and the framework's Fwk*Logic).
''' A business logic class is created by its service gateway with its parameterless constructor
''' and its public methods are called by name with the user context as first argument.
''' </summary>
<ClassVersion("1.0.0")>
Public MustInherit Class BusinessLogicBase

    Public Sub New()
    End Sub

End Class
