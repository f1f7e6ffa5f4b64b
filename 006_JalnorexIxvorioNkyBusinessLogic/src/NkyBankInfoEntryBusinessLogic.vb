Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 銀行情報登録のビジネスロジッククラスです (called by NkyBankInfoEntryBusinessLogicGW).
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyBankInfoEntryBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>銀行情報を取得する</summary>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyBankInfoEntryResultData
        ' A fresh data-access object per call means nothing is shared with SetData; the result is
        ' returned unchanged.
        Dim dac As New NkyBankInfoEntryResultDac()
        Return dac.SelectData(userContext)
    End Function

    ''' <summary>銀行情報を洗い替えする</summary>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyBankInfoEntryResultData)
        ' Unlike the basic-info SetData, no connection or transaction is passed, so this call gets
        ' no commit-or-rollback wrapper from this class.
        Dim dac As New NkyBankInfoEntryResultDac()
        dac.DeleteInsertData(userContext, resultData)
    End Sub

End Class
