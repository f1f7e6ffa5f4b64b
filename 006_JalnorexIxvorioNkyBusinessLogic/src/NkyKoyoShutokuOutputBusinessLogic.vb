' Fetches NkyKoyoShutokuOutputResultData for the ShikakuFrom–ShikakuTo bounds and the common
' selection info through a new DAC.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersionAttribute("1.0.0")>
Public Class NkyKoyoShutokuOutputBusinessLogic : Inherits BusinessLogicBase


    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal ShikakuFrom As Date, ByVal ShikakuTo As Date, ByVal CmmInfo As NkyCommonSelectCustomInfo) As NkyKoyoShutokuOutputResultData
        Dim dac As New NkyKoyoShutokuOutputResultDac()
        ' The bounds are typed Date here, so callers must convert any string input first.
        Return dac.SelectData(userContext, ShikakuFrom, ShikakuTo, CmmInfo)
    End Function

End Class
