''' <summary>
''' Base class of the objects a screen hands to the screen it opens (FormController.Open and
''' ShowDialog); the opened screen finds it in FormBase.DataHolder.
''' </summary>
<ClassVersion("1.0.0")>
Public Class DataHolder

    Public Sub New()
    End Sub

End Class

''' <summary>
''' What a subsystem hands to the My Number screens of the common part: the people whose numbers
''' are entered (SubsystemInyoDs, one row per employee with the numbers' IDs, which the screen
''' writes back) and the kind of processing.
''' </summary>
<ClassVersion("1.0.0")>
Public Class CmmNumberRelationDataHolder
    Inherits DataHolder

    Public Property ShoriKbn As String
    Public Property SubsystemInyoDs As DataSet
    Public Property NumberIkkatsuDs As DataSet

End Class
