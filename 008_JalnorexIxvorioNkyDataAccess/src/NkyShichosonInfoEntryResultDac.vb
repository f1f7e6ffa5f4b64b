' Loads and saves the municipality master rows behind a registration result. The office, internal
' ID, business date and subsystem version all come from the user context. Loading merges
' NkyShichosonHistoryDac rows for that date into the matching DataSet inside
' NkyShichosonInfoEntryResultData, found by the DAC's TypeDataSetId. Saving opens one connection
' and transaction, then deletes the rows valid on the date and reinserts the rows from the result
' data. It also updates employee data for the codes in ChangeShichosonCodeList and commits only
' when every step succeeds.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 市町村情報登録結果データアクセスオブジェクト
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyShichosonInfoEntryResultDac
    Inherits DacBase

    ''' <summary>
    ''' Turns the business date into an eight-digit year, month and day string. That string is
    ''' passed as GyomuDate to the history DAC for both reading and deleting.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub
#End Region

    ''' <summary>
    ''' 市町村情報登録結果データを取得します。
    ''' </summary>
    ''' <param name="userContext">UserContext</param>
    ''' <returns>市町村情報登録結果データ</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyShichosonInfoEntryResultData
        Try
            Dim resultData As New NkyShichosonInfoEntryResultData()

            '市町村マスタ情報
            SelectDataEach(resultData, New NkyShichosonHistoryDac, userContext)

            Return resultData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 市町村情報登録結果データの中の、個々のデータを取得する
    ''' </summary>
    ''' <param name="resultData">市町村情報登録結果データ</param>
    ''' <param name="dac">個々のデータを取得するのに利用するデータアクセスオブジェクト</param>
    ''' <param name="userContext">UserContext</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShichosonInfoEntryResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' FindDataset must return a DataSet for this id, because Merge is called on its result
        ' with no check. Merging adds the fetched rows to any rows already present.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 市町村情報を更新します。
    ''' </summary>
    ''' <param name="userContext">UserContext</param>
    ''' <param name="resultData">市町村情報登録結果データ</param>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyShichosonInfoEntryResultData) As INkyDac
        Try

            ' Every step below shares this connection and the transaction begun on it.
            Using con As SqlConnection = Connection.Create("Pap05DB")
                con.Open()
                Dim trans As SqlTransaction = con.BeginTransaction
                Try
                    '市町村マスタ情報
                    DeleteInsertDataEach(resultData, New NkyShichosonHistoryDac, userContext, con, trans)

                    '社員個人_住民税に紐づく市町村マスタが削除された場合の処理
                    Dim dac As New NkyShainInfoDac
                    ' Runs inside the same transaction as the delete and insert, so a failure here
                    ' also undoes the master rewrite.
                    dac.UpdateNenchoRendoTaishoKbnByShichosonCode(userContext.JimushoID, userContext.Komonsaki.NaibuID, resultData.ChangeShichosonCodeList, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                    trans.Commit()

                Catch ex As Exception
                    ' Any exception in the steps above rolls back the delete, the insert and the
                    ' employee update before the exception is rethrown.
                    trans.Rollback()
                    Throw ex
                Finally
                    If Not con Is Nothing Then
                        con.Close()
                    End If
                End Try
            End Using

        Catch sqlex As SqlException
            Throw sqlex
        Finally

        End Try

    End Function

    ''' <summary>
    ''' 市町村情報登録結果データの中の、個々のデータを削除後、全件登録する
    ''' </summary>
    ''' <param name="resultData">市町村情報登録結果データ</param>
    ''' <param name="dac">個々のデータを取得するのに利用するデータアクセスオブジェクト</param>
    ''' <param name="userContext">UserContext</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShichosonInfoEntryResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, _
                                     ByVal con As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction)

        ' When the result data has no DataSet for the id, nothing is deleted or inserted, so the
        ' existing rows stay as they are.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If Not ds Is Nothing Then
            ' The delete runs first because it matches by period. Inserting first would let the
            ' delete also remove the new rows whose period covers the business date.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub

End Class
