' Loads NkyKinshuOutputResultData by passing the user context and actionKbn to a new
' NkyKinshuOutputResultDac. The class does no work of its own.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersionAttribute("1.0.0")> _
Public Class NkyKinshuOutputBusinessLogic : Inherits BusinessLogicBase


    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="actionKbn">0:ボタン押下時（金種内訳ALL） 1:金種内訳に出力対象が有 2:金種内訳に出力対象データが無い </param>
    ''' <returns>NkyKinshuOutputResultData型 </returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer) As NkyKinshuOutputResultData

        Dim dac As New NkyKinshuOutputResultDac()
        ' actionKbn is not checked here, so any value reaches the DAC as is, including one outside
        ' the documented 0–2.
        Return dac.SelectData(userContext, actionKbn)

    End Function


End Class
