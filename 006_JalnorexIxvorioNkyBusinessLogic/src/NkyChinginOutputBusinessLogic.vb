Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 賃金台帳出力のビジネスロジッククラスです (called by NkyChinginOutputBusinessLogicGW).
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyChinginOutputBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>出力データを取得する (paramList: the print conditions of the screen)</summary>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal paramList As Hashtable) As NkyChinginOutputResultData
        ' The print conditions in paramList are passed on unchanged, with no check here, along
        ' with the user context.
        Dim dac As New NkyChinginOutputResultDac()
        Return dac.SelectData(userContext, paramList)
    End Function

    ''' <summary>基本情報を取得する</summary>
    Public Function GetBasicInfoData(ByVal userContext As NkyUserContextData) As DataSet
        ' Returns an untyped DataSet, unlike GetData; Nothing goes in for both the connection and
        ' the transaction, and JimushoID, Komonsaki.NaibuID and SubSystemVersion come from the
        ' user context.
        Dim dac As New NkyBasicInfoDac()
        Return dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)
    End Function

End Class
