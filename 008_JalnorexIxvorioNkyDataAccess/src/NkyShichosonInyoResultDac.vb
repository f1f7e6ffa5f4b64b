' Loads and saves the data for bulk registration of municipality seals. SelectData creates one
' result container and merges rows into its datasets from several data access objects. Each query
' is keyed by the office ID, the client's internal ID and the subsystem version from the user
' context. The history query also takes the business date. DeleteInsertData replaces the history
' rows for those keys inside one transaction.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShichosonInyoResultData

''' <summary>
'''市町村・印影一括登録Dacクラス
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyShichosonInyoResultDac
    Inherits DacBase
    ''' <summary>日付フォーマットyyyyMMdd</summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' 市町村印影の情報を取得する
    ''' </summary>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyShichosonInyoResultData
        Try
            ' Each helper below merges into the dataset whose ID matches the data access object's
            ' TypeDataSetId.
            Dim resultData = New Data.NkyShichosonInyoResultData
            '事務所DAC 処理呼出し　データをマージ
            SelectDataEach(resultData, New CmmJimushoInfoDac, userContext)
            '都道府県DAC 処理呼び出し データをマージ
            SelectDataEach(resultData, New CmmTodofukenCodeDac, userContext)
            '市町村DAC処理呼び出し データをマージ
            SelectDataEachHistory(resultData, New NkyShichosonHistoryDac, userContext)
            '市区町村
            resultData.CmmShikuchosonCode.Merge(New CmmShikuchosonCodeDac().SelectInfoExcludeGyoseiku( _
                Nothing, Nothing, userContext.SubSystemVersion))
            Return resultData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Works with any INkyDac and applies no date filter.
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyShichosonInyoResultData, _
        ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        With userContext
            resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                Nothing, Nothing, userContext.SubSystemVersion))
        End With
    End Sub


    ''' <summary>
    ''' Same as SelectDataEach but also passes GyomuDate, formatted as eight digits in year, month,
    ''' day order, so the history returned matches the business date.
    ''' </summary>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyShichosonInyoResultData, _
        ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        With userContext
            resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(.GyomuDate, STR_FORMATYMD), _
                Nothing, Nothing, userContext.SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' 市町村印影の情報を削除し、挿入する
    ''' </summary>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, _
        ByVal resultData As NkyShichosonInyoResultData) As NkyShichosonInyoResultData

        Try
            'DBコネクション作成
            Using con As SqlConnection = Connection.Create("Pap05DB")
                con.Open()
                'トランザクション取得
                Dim trans As SqlTransaction = con.BeginTransaction
                ' The delete and the insert share trans, so they commit or roll back together.
                Try
                    '更新（処理共通）
                    DeleteInsertDataEach(resultData, New NkyShichosonHistoryDac, _
                        userContext, con, trans)

                    'コミット
                    trans.Commit()

                Catch ex As Exception
                    '失敗時はロールバック
                    trans.Rollback()
                    ' The exception is rethrown after rollback, so the caller sees the failure and
                    ' no partial replacement is left in the database.
                    Throw ex
                Finally
                    If con IsNot Nothing Then
                        con.Close()
                    End If
                End Try
            End Using
        Catch ex As SqlException
            Throw ex
        End Try
    End Function

    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShichosonInyoResultData, _
        ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, _
        ByVal trans As SqlClient.SqlTransaction)
        ' If the result data holds no dataset for this ID, nothing is deleted or inserted.
        Dim Dataset = resultData.FindDataset(dac.TypeDataSetId)
        If Dataset Is Nothing Then
            Exit Sub
        End If
        ' The delete must run before the insert: rows for the same office, client and business
        ' date are cleared first, so the new rows replace them rather than duplicate them.
        With userContext
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                Format(.GyomuDate, STR_FORMATYMD), con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(Dataset, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End With
    End Sub

End Class
