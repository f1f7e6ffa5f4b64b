''' <summary>
''' The entries of the My Number work log that one call writes (CmmNumberLogInfoInputData).
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class CmmNumberLogInfoCollection
    Inherits System.Collections.ObjectModel.Collection(Of CmmNumberLogInfoInputData)
End Class
