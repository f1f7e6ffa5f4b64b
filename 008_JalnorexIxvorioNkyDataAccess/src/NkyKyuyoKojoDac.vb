' Reads, deletes and inserts every row of M_NkyKyuyoKojo for one JimushoID and NaibuID, across all
' of the StartYmd–EndYmd periods stored for it. SelectSql returns the same SELECT text as
' SelectInfo without binding any parameters, so a batch caller can run it with its own @JimushoID
' and @NaibuID values. InsertInfo stamps the update user and time onto the caller's rows, then
' hands the whole table to DacBase instead of building an INSERT statement. As in the other DAC
' classes here, each call goes either through the connectionless DacBase overload or through the
' caller's con and trans.
#Region " Imports "

Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess

#End Region

''' -----------------------------------------------------------------------------
''' Namespace: Nky.DataAccess
''' Class	   : NkyKyuyoKojoDac
''' -----------------------------------------------------------------------------
''' <summary>
''' 給与計算項目マスター：控除のデータアクセスオブジェクト
''' </summary>
''' <remarks>使用箇所：給与計算CSV取り込みF</remarks>
''' -----------------------------------------------------------------------------
Public Class NkyKyuyoKojoDac
    Inherits DacBase
    Implements INkyDac
    Implements INkyBatchSelectDac

#Region " プロパティ "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データ型ID
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId As String Implements INkyBatchSelectDac.TypeDataSetId, INkyDac.TypeDataSetId
        Get
            ' One property serves both interfaces, and the name matches the NkyKyuyoKojoData class
            ' created in GetNkyKyuyoKojo.
            Return "NkyKyuyoKojoData"
        End Get
    End Property

#End Region

#Region " SelectSql "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（SQL）
    ''' NkyJimushoDacの一括選択メソッド[SelectInfo()]で必要
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql

        ' Keep this column list and ORDER BY identical to SelectInfo. Otherwise the batch path and
        ' the single-office path return differently shaped data into the same typed DataSet.
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KoteiHendouKbn ")
        sql.Append("      ,KoteigakuHendouKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,KojoHasuShori ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoKojo ")
        ' A caller running this text must supply @JimushoID and @NaibuID. No date filter is
        ' applied.
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")

        Return sql.ToString()

    End Function

#End Region

#Region " SelectInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（戻り：DataSet）
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo(ByVal jimushoID As String _
            , ByVal NaibuID As Integer _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0 _
           ) As DataSet Implements INkyDac.SelectInfo

        Dim prms As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KoteiHendouKbn ")
        sql.Append("      ,KoteigakuHendouKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,KojoHasuShori ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoKojo ")
        ' Without a date condition, every period of every item is returned. Rows of the same
        ' KoumokuKbn and KoumokuID with different StartYmd have no defined order among themselves.
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")

        ' プレースホルダー設定
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", NaibuID)

        ' Without a connection, the base class manages one itself. Otherwise the caller's
        ' connection and transaction are used.
        If con Is Nothing Then
            ' GetNkyKyuyoKojo provides the empty typed DataSet that ExecSelect fills.
            Return Me.ExecSelect(sql.ToString(), prms, AddressOf GetNkyKyuyoKojo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString(), prms, AddressOf GetNkyKyuyoKojo, DataVersion)
        End If

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（戻り：DataSet）
    ''' </summary>
    ''' <returns>スキーマのみの空データセット</returns>
    ''' -----------------------------------------------------------------------------
    Private Function GetNkyKyuyoKojo() As DataSet

        Dim ds As New NkyKyuyoKojoData
        ' Case-sensitive string comparison inside the DataSet keeps keys that differ only in case
        ' from matching each other.
        ds.CaseSensitive = True
        Return ds

    End Function

#End Region

#Region " InsertInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 登録
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">更新者ID</param>
    ''' <returns>影響件数</returns>
    ''' -----------------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As DataSet _
                           , Optional ByVal con As SqlConnection = Nothing _
                           , Optional ByVal trans As SqlTransaction = Nothing _
                           , Optional ByVal dataVersion As Integer = 0 _
                           , Optional ByVal userID As String = "" _
                           ) As Integer Implements INkyDac.InsertInfo

        Dim prms As New ParameterCollection

        ' The loop edits the caller's rows in place, so after the call the passed DataSet holds
        ' the new user and time. Setting values on an Unchanged row also changes its RowState to
        ' Modified.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoKojo").Rows

            ' 最終更新日付を更新
            dr("LastUpdateUserID") = userID
            ' DateTime.Now is read for each row on the client, so with many rows the stamped times
            ' can differ slightly from row to row.
            dr("LastUpdateTime") = DateTime.Now

        Next

        If con Is Nothing Then
            ' The whole table is handed to DacBase, with M_NkyKyuyoKojo given for both name
            ' arguments. How rows become INSERTs is decided there, and the count it returns is
            ' passed back.
            Return MyBase.ExecInsert(ds, "M_NkyKyuyoKojo", "M_NkyKyuyoKojo", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyKyuyoKojo", "M_NkyKyuyoKojo", con, trans, dataVersion)
        End If

    End Function

#End Region

#Region " DeleteInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 削除
    ''' </summary>
    ''' <returns>影響件数</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String _
                               , ByVal NaibuID As Integer _
                               , Optional ByVal con As SqlConnection = Nothing _
                               , Optional ByVal trans As SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                          ) As Integer Implements INkyDac.DeleteInfo

        Dim prms As New ParameterCollection
        Dim sql As String = ""

        sql &= "DELETE FROM M_NkyKyuyoKojo "
        ' Unlike the history DAC, there is no date condition here, so this removes every period
        ' for the JimushoID and NaibuID pair.
        sql &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        ' プレースホルダー設定
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            ' The count reported by ExecDelete is returned. Pass con and trans when this delete
            ' must share a transaction with a following InsertInfo.
            Return Me.ExecDelete(sql, prms, DataVersion)
        Else
            Return Me.ExecDelete(con, trans, sql, prms, DataVersion)
        End If

    End Function

#End Region

End Class
