''' <summary>
''' Gateway to FwkVersionControlLogic: the data versions set up for a subsystem.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkVersionControlLogicGW
    Inherits ServiceGatewayBase

    Public Function GetSubSystemVersionHistory(ByVal userContext As UserContextData, ByVal subSystemID As String) As VersionControlDataCollection
        Return DirectCast(Me.Invoke(userContext, "GetSubSystemVersionHistory", New Object() {subSystemID}), VersionControlDataCollection)
    End Function

End Class
