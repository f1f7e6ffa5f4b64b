' Fetches NkyKintaiShikyuKojoKeisanOutputResultData by handing TekiyoYMD, the common selection
' info and a parameter Hashtable to a new DAC.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersionAttribute("1.0.32")>
Public Class NkyKintaiShikyuKojoKeisanOutputBusinessLogic : Inherits BusinessLogicBase

    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal paramList As Hashtable) As NkyKintaiShikyuKojoKeisanOutputResultData


        Dim dac As New NkyKintaiShikyuKojoKeisanOutputResultDac()
        ' paramList passes through untouched. Its keys are read only by the DAC.
        Return dac.SelectData(userContext, TekiyoYMD, commonSelectCustomInfo, paramList)

    End Function

End Class
