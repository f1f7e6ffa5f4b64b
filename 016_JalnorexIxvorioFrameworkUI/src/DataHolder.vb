''' <summary>
''' Base class of the objects a screen hands to the screen it opens (FormController.Open and
''' ShowDialog); the opened screen finds it in FormBase.DataHolder.
''' </summary>
<ClassVersion("1.0.0")>
Public Class DataHolder

    Public Sub New()
    End Sub

End Class
