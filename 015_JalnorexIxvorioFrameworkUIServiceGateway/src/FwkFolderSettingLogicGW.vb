''' <summary>
''' Gateway to FwkFolderSettingLogic: the folders set for the program (export folder …).
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkFolderSettingLogicGW
    Inherits ServiceGatewayBase

    Public Function GetFolderPath(ByVal userContext As UserContextData, ByVal folderKey As String) As String
        Return CStr(Me.Invoke(userContext, "GetFolderPath", New Object() {folderKey}))
    End Function

End Class
