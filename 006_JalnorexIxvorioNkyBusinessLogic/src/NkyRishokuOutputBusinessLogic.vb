' Fetches the data set for an employment insurance loss-of-qualification list screen by forwarding
' every argument to NkyRishokuOutputResultDac.SelectData in the same order. Option Strict On
' applies to this file, so the forwarded values must already match the access class's parameter
' types without implicit conversion.
Option Strict On
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class NkyRishokuOutputBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "publicメソッド"
    ''' <summary>
    ''' データを取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>雇用保険被保険者資格喪失届リスト作成画面データセット</returns>
    ''' <remarks>データ取得時にコミットを行います。</remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal risCmmInfo As NkyRishokuOutputCustomInfo, ByVal ShikakuFrom As String, ByVal ShikakuTo As String, ByVal listcount As Integer, ByVal CmmInfo As NkyCommonSelectCustomInfo, ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As Integer) As NkyRishokuOutputResultData

        ' 雇用保険被保険者資格喪失届リスト作成画面データセット
        Dim rdData As NkyRishokuOutputResultData
        'データアクセスクラスを呼び出し
        Dim dac As New NkyRishokuOutputResultDac

        ' jimushoID and naibuID travel as separate arguments next to userContext, so nothing here
        ' ties them to the context's own office and client.
        rdData = dac.SelectData(userContext, actionKbn, risCmmInfo, ShikakuFrom, ShikakuTo, listcount, CmmInfo, jimushoID, naibuID, kanriID)

        Return rdData
    End Function


#End Region

End Class
