Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 銀行引用のビジネスロジッククラスです (called by NkyBankInyoBusinessLogicGW).
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyBankInyoBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>引用元の銀行情報を取得する</summary>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyBankInyoResultData
        ' Each call builds its own data-access object, and SelectData's result for the user
        ' context is returned with no further processing.
        Dim dac As New NkyBankInyoResultDac()
        Return dac.SelectData(userContext)
    End Function

    ''' <summary>引用した銀行情報を洗い替えする</summary>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyBankInyoResultData)
        ' The whole resultData is handed to DeleteInsertData; no connection, transaction or error
        ' handling is added here.
        Dim dac As New NkyBankInyoResultDac()
        dac.DeleteInsertData(userContext, resultData)
    End Sub

End Class
