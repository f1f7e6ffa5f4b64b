Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 部課情報のビジネスロジッククラスです (called by NkyBuKaResultBusinessLogicGW).
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyBuKaResultBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>部課情報を取得する</summary>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyBukaResultData
        ' No state is kept on this class; each call makes its own data-access object and returns
        ' its result as is.
        Dim dac As New NkyBukaResultDac()
        Return dac.SelectData(userContext)
    End Function

    ''' <summary>部課情報を洗い替えする</summary>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyBukaResultData)
        ' DeleteInsertData gets only the context and data, with no transaction opened here as the
        ' basic-info SetData does.
        Dim dac As New NkyBukaResultDac()
        dac.DeleteInsertData(userContext, resultData)
    End Sub

End Class
