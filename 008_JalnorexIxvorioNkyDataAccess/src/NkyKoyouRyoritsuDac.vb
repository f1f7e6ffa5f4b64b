' Reads, deletes and inserts rows of M_NkyKoyouRyoritsu, the employment-rate master, one office at
' a time through the INkyDac contract, and exposes the same SELECT text through
' INkyBatchSelectDac. Reads and deletes filter only by office ID; naibuID appears in neither
' statement. InsertInfo writes the caller's non-deleted rows, one statement per row. A Nothing
' connection sends each call through the base class's connectionless overload, while a supplied
' connection and transaction let a delete and an insert share one transaction.
Option Strict On
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKoyouRyoritsuData
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text


' -----------------------------------------------------------------
' <summary>
''' 雇用率Dacクラス
''' </summary>
' -----------------------------------------------------------------
Public Class NkyKoyouRyoritsuDac
    Inherits DacBase
    Implements INkyDac, INkyBatchSelectDac

#Region "Public Property"
    ''' <summary>取り扱うTypeDataSetID</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            ' NkyKoyouRyoritsuHistoryDac returns the same ID, so both classes address the same
            ' NkyKoyouRyoritsuData entry when a result is looked up with FindDataset.
            TypeDataSetId = "NkyKoyouRyoritsuData"
        End Get
    End Property
#End Region

#Region "SQL生成"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     SQL文を作成します。</summary>
    ''' <returns>Sql分</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' This returns only the query text, with @JimushoID left unbound, so whoever runs it must
        ' supply that parameter. The text matches the one SelectInfo builds, so edit both together
        ' to keep batch reads and single reads returning the same columns.
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,JigyoshoKbn ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,ZentaiRyoritsu ")
        sql.Append("      ,Ryoritsu ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKoyouRyoritsu ")
        ' No space follows @JimushoID, so anything appended to this text must begin with a space.
        sql.Append("  WHERE JimushoID = @JimushoID")

        'Return After Sql
        Return sql.ToString()
    End Function
#End Region

#Region "雇用率情報取得"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     雇用率マスタ情報取得します。</summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">サブシステム区分</param>
    ''' <returns>雇用率マスタ情報データセット</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function SelectInfo(ByVal jimushoID As String _
                               , ByVal naibuID As Integer _
                               , Optional ByVal con As SqlConnection = Nothing _
                               , Optional ByVal trans As SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        'パラメータコレクション作成
        Dim prmCol As New ParameterCollection

        'SQL文字列作成
        Dim sql As New StringBuilder()

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,JigyoshoKbn ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,ZentaiRyoritsu ")
        sql.Append("      ,Ryoritsu ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKoyouRyoritsu ")
        ' No date condition is applied, so every period stored for the office comes back, whatever
        ' its StartYmd and EndYmd.
        sql.Append("  WHERE JimushoID = @JimushoID")

        'パラメータコレクションにパラメータを追加(項目名指定)
        prmCol.Add("@JimushoID", jimushoID)

        'SELECT文実行
        If con Is Nothing Then
            ' The con test picks the base overload; when a connection is given, trans is passed
            ' along so the read runs inside the caller's transaction.
            SelectInfo = MyBase.ExecSelect(sql.ToString(), prmCol, AddressOf GeDBTableInfo, dataVersion)
        Else
            SelectInfo = MyBase.ExecSelect(con, trans, sql.ToString(), prmCol, AddressOf GeDBTableInfo, dataVersion)
        End If

    End Function
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     データセットを作成します。</summary>
    ''' <returns>DataSet</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Private Function GeDBTableInfo() As DataSet

        ' A fresh instance per call keeps reads apart, and CaseSensitive = True makes string
        ' comparisons within the returned DataSet, such as filters and unique constraints,
        ' case-sensitive.
        Dim ds As NkyKoyouRyoritsuData

        ds = New NkyKoyouRyoritsuData
        ds.CaseSensitive = True

        Return ds
    End Function
#End Region

#Region "雇用率情報削除"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     雇用率マスタ履歴データセット内容を削除します。</summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">サブシステム区分</param>
    ''' <returns>int：処理件数</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function DeleteInfo(ByVal jimushoID As String _
                               , ByVal naibuID As Integer _
                               , Optional ByVal con As SqlConnection = Nothing _
                               , Optional ByVal trans As SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        'パラメータコレクション作成
        Dim prmCol As New ParameterCollection

        'SQL文字列作成
        Dim sql As String
        ' One statement removes every row of the office, so a following InsertInfo can rewrite the
        ' whole set. The count is whatever the DELETE reports, which is 0 when the office had no
        ' rows.
        sql = ""
        sql += "DELETE FROM M_NkyKoyouRyoritsu "
        sql += "      WHERE JimushoID = @JimushoID"

        'パラメータコレクションにパラメータを追加
        prmCol.Add("@JimushoID")

        '処理件数初期化
        DeleteInfo = 0

        prmCol("@JimushoID").Value = jimushoID

        'DELETE文実行
        If con Is Nothing Then
            DeleteInfo += MyBase.ExecDelete(sql, prmCol, dataVersion)
        Else
            DeleteInfo += MyBase.ExecDelete(con, trans, sql, prmCol, dataVersion)
        End If

    End Function
#End Region

#Region "雇用率情報登録"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     雇用率データセット内容を追加します。</summary>
    ''' <param name="ds">保存対象データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">サブシステム区分</param>
    ''' <param name="userId">ユーザID</param>
    ''' <returns>int：処理件数</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As DataSet _
                               , Optional ByVal con As SqlConnection = Nothing _
                               , Optional ByVal trans As SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0 _
                               , Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo

        'パラメータコレクション作成
        Dim prmCol As New ParameterCollection
        ' RowVersion is not in the column list and LastUpdateTime comes from the server's
        ' GETDATE(), so LastUpdateUserID is the only audit column taken from each row, and callers
        ' must set it there.
        Dim sql As StringBuilder
        sql = New StringBuilder()
        sql.Append("INSERT INTO M_NkyKoyouRyoritsu ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,JigyoshoKbn ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,ZentaiRyoritsu ")
        sql.Append("           ,Ryoritsu ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@JigyoshoKbn ")
        sql.Append("           ,@StartYmd ")
        sql.Append("           ,@EndYmd ")
        sql.Append("           ,@ZentaiRyoritsu ")
        sql.Append("           ,@Ryoritsu ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        'パラメータコレクションにパラメータを追加(項目名指定)
        prmCol.Add("@JimushoID")
        prmCol.Add("@JigyoshoKbn")
        prmCol.Add("@StartYmd")
        prmCol.Add("@EndYmd")
        prmCol.Add("@ZentaiRyoritsu")
        prmCol.Add("@Ryoritsu")
        prmCol.Add("@LastUpdateUserID")


        '処理件数初期化
        InsertInfo = 0

        'テーブル項目入力
        With ds.Tables("M_NkyKoyouRyoritsu")

            ' Each row is inserted except rows in the Deleted state. An empty table runs nothing and
            ' returns 0; a missing table makes the With block fail.
            For Each drTarget As DataRow In .Rows
                If drTarget.RowState = DataRowState.Deleted Then Continue For
                prmCol("@JimushoID").Value = drTarget("JimushoID")
                prmCol("@JigyoshoKbn").Value = drTarget("JigyoshoKbn")
                prmCol("@StartYmd").Value = drTarget("StartYmd")
                prmCol("@EndYmd").Value = drTarget("EndYmd")
                prmCol("@ZentaiRyoritsu").Value = drTarget("ZentaiRyoritsu")
                prmCol("@Ryoritsu").Value = drTarget("Ryoritsu")
                prmCol("@LastUpdateUserID").Value = drTarget("LastUpdateUserID")

                ' Each insert adds its count, so two live rows and one deleted row give 2 when
                ' each statement inserts one record. The text is rebuilt from the StringBuilder
                ' for every row but is the same each time.
                If con Is Nothing Then
                    InsertInfo += MyBase.ExecInsert(sql.ToString(), prmCol, dataVersion)
                Else
                    InsertInfo += MyBase.ExecInsert(con, trans, sql.ToString(), prmCol, dataVersion)
                End If

            Next
        End With
    End Function
#End Region
End Class
