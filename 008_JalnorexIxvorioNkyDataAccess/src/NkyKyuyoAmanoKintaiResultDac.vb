' Gathers data from several DACs into one NkyKyuyoAmanoKintaiResultData and writes parts of it
' back. SelectCommonData merges each DAC's result into the sub-dataset that FindDataset returns
' for that DAC's TypeDataSetId, then records a maximum CSV column count. SelectLayoutData reads
' layout rows for one category ID. DeleteInsertData opens its own connection and transaction,
' deletes the stored rows and inserts the held ones for each DAC involved, and commits only when
' all of them succeed. Any failure in the two read methods, and any failure inside the
' transaction, reaches callers as a Pap05DBException with the original as its inner exception.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoAmanoKintaiResultData
Imports System.Data
Imports System.Data.SqlClient


' -----------------------------------------------------------------
' <summary>
''' 基本情報DACクラス
''' </summary>
' -----------------------------------------------------------------
<ClassVersion("1.5.1")> _
Public Class NkyKyuyoAmanoKintaiResultDac
    Inherits DacBase
    '20140214 Add Start
#Region "データ取得処理"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     データを取得します。</summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns>データセットtable</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function SelectCommonData(ByVal userContext As NkyUserContextData) As NkyKyuyoAmanoKintaiResultData

        ' Every exception raised in this block is wrapped in Pap05DBException, including one
        ' caused by FindDataset returning Nothing.
        Try

            ' Reads run in order: basic info, then employment categories, then the list DAC.
            ' NkyKoyouKbnHistoryDac goes through the INkyHistoryDac overload, so its rows are
            ' limited to ranges that contain the context's business date.
            Dim retDs As New NkyKyuyoAmanoKintaiResultData
            Dim ListDac As New NkyKyuyoAmanoListDac
            Dim BasicInfoDac As New NkyBasicInfoHistoryDac
            Dim KoyouKbnDac As New NkyKoyouKbnHistoryDac

            ' 従業員基本情報の取得
            SelectDataEach(retDs, New NkyBasicInfoHistoryDac, userContext)

            ' 従業員区分マスタ情報の取得
            SelectDataEach(retDs, New NkyKoyouKbnHistoryDac, userContext)

            '屋号ID取得
            SelectDataEach(retDs, New NkyKyuyoAmanoListDac, userContext)


            ' A separate list DAC instance supplies the column count for the office, with no
            ' caller connection and a version argument of 0.
            retDs.MaxCsvColumn = (New NkyKyuyoAmanoListDac).GetMaxCsvColumn(userContext.JimushoID, Nothing, Nothing, 0)
            Return retDs

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function
#End Region

#Region "データ取得処理Each"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''      データを取得します。</summary>
    ''' <param name="dac">Dacインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoAmanoKintaiResultData _
                                    , ByVal dac As INkyHistoryDac _
                                    , ByVal userContext As NkyUserContextData)
        ' The business date is formatted as an eight-digit year-month-day string to match the
        ' string the history DACs compare against StartYmd and EndYmd. Merge adds the returned
        ' rows to the sub-dataset; where a primary key is defined, a row with an existing key
        ' overwrites the one already there instead of being duplicated. FindDataset must return an
        ' entry for TypeDataSetId, or Merge is called on Nothing.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                                                      userContext.JimushoID _
                                                     , userContext.Komonsaki.NaibuID _
                                                     , userContext.GyomuDate.ToString("yyyyMMdd") _
                                                     , Nothing _
                                                     , Nothing _
                                                     , userContext.SubSystemVersion))
    End Sub
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''      データを取得します。</summary>
    ''' <param name="dac">Dacインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoAmanoKintaiResultData _
                                    , ByVal dac As INkyDac _
                                    , ByVal userContext As NkyUserContextData)
        ' The INkyDac overload passes no business date, so DACs reached this way return every row
        ' their own filter allows; for NkyKoyouRyoritsuDac that is all rows of the office.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                                             userContext.JimushoID _
                                            , userContext.Komonsaki.NaibuID _
                                            , Nothing _
                                            , Nothing _
                                            , userContext.SubSystemVersion))
    End Sub
#End Region

#Region "データ取得処理"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''      データを取得します。</summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function SelectLayoutData(ByVal userContext As NkyUserContextData, ByVal KoyouKbnID As Integer) As DataSet
        Try
            Dim LayoutDac As New NkyKyuyoAmanoLayoutDac

            ' Reads layout rows for the office, internal ID, business date and category ID, with
            ' no caller connection and a version argument of 0.
            Return LayoutDac.SelectLayoutData(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToString("yyyyMMdd"), KoyouKbnID, Nothing, Nothing, 0)

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

#End Region

#Region "データ削除追加処理"

    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     指定されたデータを削除、追加します。</summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="KoyouKbnID">データセット</param>
    ''' <param name="AmanoKintaiData">データセット</param>
    ''' <returns>int：処理件数</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal KoyouKbnID As Integer, ByVal AmanoKintaiData As NkyKyuyoAmanoKintaiResultData, ByVal IsFormClose As Boolean) As Integer

        Dim con As SqlConnection = Nothing
        Try
            ' This method owns the Pap05DB connection: the inner Finally closes it and the outer
            ' Finally disposes it, and both check for Nothing first.
            con = Connection.Create("Pap05DB")
            con.Open()
            ' One transaction covers every delete and insert below, so a failure in any of them
            ' also rolls back earlier changes, including the basic-info rewrite.
            Dim trans As SqlTransaction = con.BeginTransaction()
            Try

                '20140204 Add Start
                ' 従業員_区分履歴　削除追加登録処理
                If IsFormClose = True Then
                    ' 従業員基本情報の更新
                    DeleteInsertDataEach(AmanoKintaiData, New NkyBasicInfoHistoryDac, userContext, con, trans)
                End If
                '20140204 Add End

                DeleteInsertDataEach(AmanoKintaiData, New NkyKyuyoAmanoLayoutDac, userContext, KoyouKbnID, con, trans)


                ' Commit runs only after every DeleteInsertDataEach call has returned. IsFormClose
                ' decides whether the basic-info rewrite is included, while the layout rewrite
                ' always runs.
                trans.Commit()

            Catch ex As Exception
                ' Rollback happens before wrapping so no partial delete or insert remains.
                ' SqlException cannot be inherited, so the wrapped Pap05DBException passes through
                ' the outer Catch unchanged.
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            ' This catches a SqlException raised while opening the connection or starting the
            ' transaction; other exception types from those steps leave the method unwrapped.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Function

    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     指定されたデータを削除、追加します。</summary>
    ''' <param name="resultData">データセット</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoAmanoKintaiResultData _
                                    , ByVal dac As INkyHistoryDac _
                                    , ByVal userContext As NkyUserContextData _
                                    , ByVal con As SqlConnection _
                                    , ByVal trans As SqlTransaction)
        Dim ds As DataSet
        ' When the result has no entry for the DAC's TypeDataSetId, the DAC is skipped and nothing
        ' is deleted. Otherwise the stored rows are deleted before the held rows are inserted, so
        ' the insert rewrites the set instead of adding rows beside the old ones.
        ds = resultData.FindDataset(dac.TypeDataSetId)
        If ds IsNot Nothing Then


            ' マスタからデータを削除する
            dac.DeleteInfo( _
                     userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToString("yyyyMMdd"), con, trans, userContext.SubSystemVersion)
            ' マスタへ更新情報登録
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     指定されたデータを削除、追加します。</summary>
    ''' <param name="resultData">データセット</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoAmanoKintaiResultData _
                                    , ByVal dac As NkyKyuyoAmanoLayoutDac _
                                    , ByVal userContext As NkyUserContextData _
                                    , ByVal KoyouKbnID As Integer _
                                    , ByVal con As SqlConnection _
                                    , ByVal trans As SqlTransaction)
        Dim ds As DataSet
        ' This overload deletes by the category ID passed from DeleteInsertData instead of by
        ' business date, and otherwise keeps the same skip, delete, insert order inside the
        ' caller's transaction.
        ds = resultData.FindDataset(dac.TypeDataSetId)
        If ds IsNot Nothing Then
            ' マスタからデータを削除する
            dac.DeleteInfo( _
                     userContext.JimushoID, userContext.Komonsaki.NaibuID, KoyouKbnID, con, trans, userContext.SubSystemVersion)
            ' マスタへ更新情報登録
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

#End Region
    '20140214 Add End

End Class
