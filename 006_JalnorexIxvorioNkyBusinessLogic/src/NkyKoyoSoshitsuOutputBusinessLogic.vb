' Fetches NkyKoyoSoshitsuOutputResultData by passing the common selection info and the shikakuBi
' bounds to a new NkyKoyoSoshitsuOutputResultDac.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess


<ClassVersionAttribute("1.0.0")> _
Public Class NkyKoyoSoshitsuOutputBusinessLogic : Inherits BusinessLogicBase


    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal shikakuBiFrom As String, ByVal shikakuBiTo As String) As NkyKoyoSoshitsuOutputResultData

        Dim dac As New NkyKoyoSoshitsuOutputResultDac()
        ' The bounds stay strings here, unlike the Date-typed bounds in
        ' NkyKoyoShutokuOutputBusinessLogic. Any parsing of them happens in the DAC.
        Return dac.SelectData(userContext, nkyCommonSelectCustomInfo, shikakuBiFrom, shikakuBiTo)

    End Function

End Class
