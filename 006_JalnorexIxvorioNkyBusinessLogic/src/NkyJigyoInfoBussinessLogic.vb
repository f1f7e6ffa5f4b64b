' Pairs a read and a save of NkyJigyoResultData, both routed through NkyJigyoResultDac together
' with the user context. Each method creates its own DAC, so the class holds no state and the two
' methods need no set order.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")>
Public Class NkyJigyoInfoBussinessLogic : Inherits BusinessLogicBase

    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyJigyoResultData

        Dim dac As New NkyJigyoResultDac()
        Return dac.SelectData(userContext)

    End Function
    ''' <summary>
    ''' データ登録処理
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="resultData"></param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyJigyoResultData)
        '登録処理
        Dim dac As New NkyJigyoResultDac()

        ' The whole result object goes to the DAC in one call. This class does no checking or
        ' changing of its own before the data is stored.
        dac.DeleteInsertData(userContext, resultData)
    End Sub
End Class
