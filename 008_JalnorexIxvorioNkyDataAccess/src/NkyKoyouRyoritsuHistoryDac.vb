' Provides the INkyHistoryDac view of the employment-rate master M_NkyKoyouRyoritsu. It uses the
' same TypeDataSetId as NkyKoyouRyoritsuDac, so both work on the same NkyKoyouRyoritsuData. The
' contract passes an internal ID and a business date, but SelectInfo and DeleteInfo filter only by
' office, so an office's whole rate history is read and replaced together. InsertInfo stamps the
' audit columns onto the caller's rows and hands the whole table to the base class's DataSet-based
' insert instead of binding one statement per row.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKoyouRyoritsuData
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text


' -----------------------------------------------------------------
' <summary>
''' 雇用率_抽象IF
''' </summary>
' -----------------------------------------------------------------
<ClassVersion("11.0.0")> _
Public Class NkyKoyouRyoritsuHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

#Region "Public Property"
    ''' <summary>取り扱うTypeDataSetID</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            TypeDataSetId = "NkyKoyouRyoritsuData"
        End Get
    End Property
#End Region

#Region "雇用率履歴抽出"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     雇用率履歴データセット内容を抽出します。</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">サブシステム区分</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        'パラメータコレクション作成
        Dim prmCol As New ParameterCollection

        'SQL文字列作成
        Dim sql As New StringBuilder()
        ' Only @JimushoID is bound; NaibuID and GyomuYmd play no part in this query, so every
        ' period of the office's rates is returned.
        sql.Append("  SELECT JimushoID ")
        sql.Append("      ,JigyoshoKbn ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,ZentaiRyoritsu ")
        sql.Append("      ,Ryoritsu ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKoyouRyoritsu ")
        sql.Append("  WHERE JimushoID = @JimushoID ")

        Dim selectSql As String = sql.ToString()

        'パラメータコレクションにパラメータを追加(項目名指定)
        prmCol.Add("@JimushoID", JimushoID)


        'SELECT文実行
        If con Is Nothing Then
            ' When con is Nothing the base overload without a connection is used; otherwise the
            ' read runs under the caller's trans.
            SelectInfo = MyBase.ExecSelect(selectSql, prmCol, AddressOf GetNkyKoyouRyoritsu, DataVersion)
        Else
            SelectInfo = MyBase.ExecSelect(con, trans, selectSql, prmCol, AddressOf GetNkyKoyouRyoritsu, DataVersion)
        End If

    End Function
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     データセットを作成します。</summary>
    ''' <returns>DataSet</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Private Function GetNkyKoyouRyoritsu() As DataSet
        Dim ds As NkyKoyouRyoritsuData

        ds = New NkyKoyouRyoritsuData
        ' Each call gets a fresh typed instance whose string comparisons are case-sensitive.
        ds.CaseSensitive = True

        Return ds
    End Function
#End Region

#Region "雇用率履歴追加処理"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     雇用率履歴データセット内容を追加します。</summary>
    ''' <param name="ds">保存対象データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">サブシステム区分</param>
    ''' <param name="userId">ユーザID</param>
    ''' <returns>int：処理件数</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing _
                       , Optional ByVal trans As SqlTransaction = Nothing _
                       , Optional ByVal dataVersion As Integer = 0, Optional ByVal userId As String = "") As Integer Implements INkyHistoryDac.InsertInfo


        ' Rows are stamped in place, so after the call the caller's DataSet holds the new
        ' LastUpdateUserID and LastUpdateTime. Deleted rows are skipped because reading or writing
        ' their fields throws DeletedRowInaccessibleException.
        Dim dr As DataRow
        For Each dr In ds.Tables("M_NkyKoyouRyoritsu").Rows
            If dr.RowState <> DataRowState.Deleted Then
                dr("LastUpdateUserID") = userId
                ' This timestamp comes from the application's clock, whereas the inserts in the
                ' other DACs use the database's GETDATE().
                dr("LastUpdateTime") = System.DateTime.Now
            End If
        Next


        ' The table is passed by name, and the return value is whatever count the base DataSet
        ' insert reports.
        If con Is Nothing Then
            InsertInfo = MyBase.ExecInsert(ds, "M_NkyKoyouRyoritsu", "M_NkyKoyouRyoritsu", dataVersion)
        Else
            InsertInfo = MyBase.ExecInsert(ds, "M_NkyKoyouRyoritsu", "M_NkyKoyouRyoritsu", con, trans, dataVersion)
        End If

    End Function
#End Region

#Region "雇用率履歴削除処理"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     雇用率履歴データセット内容を削除します。</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">サブシステム区分</param>
    ''' <returns>int：処理件数</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        'パラメータコレクション作成
        Dim prmCol As New ParameterCollection

        'SQL文字列作成
        Dim sql As String
        sql = ""
        sql += "DELETE FROM M_NkyKoyouRyoritsu "
        ' Every row of the office is removed, so DeleteInfo followed by InsertInfo replaces the
        ' office's complete rate history rather than one dated slice of it.
        sql += "  WHERE (JimushoID = @JimushoID) "

        'パラメータコレクションにパラメータを追加
        prmCol.Add("@JimushoID", JimushoID)


        'DELETE文実行
        If con Is Nothing Then
            DeleteInfo = MyBase.ExecDelete(sql, prmCol, DataVersion)
        Else
            DeleteInfo = MyBase.ExecDelete(con, trans, sql, prmCol, DataVersion)
        End If

    End Function

#End Region

End Class
