' Reads and saves data for a payment-slip print settings screen. GetData and SetData pass the
' screen's result set to NkyNofushoResultDac and hand it back unchanged. SetPrintSettingData works
' differently: it opens its own connection and transaction, and runs NkyBasicInfoDac's delete and
' insert inside that transaction, so the old settings are replaced in one step.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

''' <summary>
''' 納付書印刷登録処理のビジネスロジック
''' </summary>
Public Class NkyNofushoInputBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "プライベート定数"
    ''' <summary>月次給与:0</summary>
    Private Const NofushoKubunMaitsuki As String = "0"

    ''' <summary>特例:1</summary>
    Private Const NofushoKubunTokurei As String = "1"

    ''' <summary>計数欄表示データ期末月インデックス:1</summary>
    Private Const MonthIndexHankiKamiki As Integer = 1

    ''' <summary>計数欄表示データ期首月インデックス:2</summary>
    Private Const MonthIndexHankiShimoki As Integer = 2
#End Region

#Region "パブリックメソッド"
    ''' <summary>
    ''' 納付書印刷項目設定画面に表示するデータを取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns>作成した納付書印刷項目設定画面用データセットを返す。</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyNofushoResultData
        Dim dac As New NkyNofushoResultDac
        Return dac.SelectData(userContext)
    End Function

    ''' <summary>
    ''' 納付書印刷項目設定画面で設定した「金額表示方法管理テーブル」データを保存する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resData">納付書印刷項目設定画面データセット</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resData As NkyNofushoResultData)
        Dim dac As New NkyNofushoResultDac
        dac.DeleteInsertData(userContext, resData)
    End Sub

    ''' <summary>
    ''' 納付書印刷設定テーブルに値を保存する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="basicInfoData">納付書印刷項目設定画面データセット</param>
    ''' <remarks>納付書印刷設定情報テーブルを削除し、画面の情報で再登録する</remarks>
    Public Sub SetPrintSettingData(ByVal userContext As NkyUserContextData, ByVal basicInfoData As NkyBasicInfoData)
        '納付書印刷設定
        Dim basicInfoDac As New NkyBasicInfoDac
        ' The connection is opened here so that the delete and insert below can share one
        ' connection and one transaction.
        Using cn As SqlConnection = Connection.Create("Pap05DB")
            cn.Open()
            ' If either call throws, the Using block disposes the transaction before Commit, which
            ' rolls it back and leaves the earlier settings in place.
            Using tran As SqlTransaction = cn.BeginTransaction()

                '納付書印刷設定削除
                basicInfoDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, cn, tran, 0)

                '納付書印刷設定登録
                basicInfoDac.InsertInfo(basicInfoData, cn, tran, 0, "")

                ' Commit runs only after both calls succeed, so the delete is never made final
                ' without the insert.
                tran.Commit()
            End Using
            cn.Close()
        End Using
        basicInfoDac = Nothing
    End Sub

#End Region

End Class
