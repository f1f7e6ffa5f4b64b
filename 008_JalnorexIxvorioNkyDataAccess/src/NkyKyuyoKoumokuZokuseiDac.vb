' Reads, deletes and inserts every row of M_NkyKyuyoKoumokuZokusei for one JimushoID and NaibuID,
' over all periods, ordered by KoumokuKbn and KoumokuZokuseiCode. SelectSql supplies the same
' SELECT text without parameter values, for a batch caller that binds @JimushoID and @NaibuID
' itself. InsertInfo stamps one user and one timestamp onto every row of the caller's DataSet,
' then lets DacBase insert the table. Each call either uses the connectionless DacBase overload or
' passes the caller's con and trans through.
#Region " Imports "

Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

#End Region

''' -----------------------------------------------------------------------------
''' Namespace: Nky.DataAccess
''' Class	   : NkyKyuyoKoumokuZokuseiDac
''' -----------------------------------------------------------------------------
''' <summary>
''' 給与計算項目マスター項目属性のデータアクセスオブジェクト
''' </summary>
''' <remarks>使用箇所：給与計算CSV取り込みF</remarks>
''' -----------------------------------------------------------------------------
Public Class NkyKyuyoKoumokuZokuseiDac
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
            ' This matches the NkyKyuyoKoumokuZokuseiData class that GetNkyKyuyoKoumokuZokuseiData
            ' creates for SelectInfo.
            Return "NkyKyuyoKoumokuZokuseiData"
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

        ' Keep this text in step with SelectInfo, because both paths fill the same typed DataSet.
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuZokuseiName ")
        sql.Append("      ,Comment ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoKoumokuZokusei ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' Rows are ordered by item class and attribute code. Periods of the same attribute have no
        ' defined order between them.
        sql.Append(" ORDER BY KoumokuKbn, KoumokuZokuseiCode ")

        Return sql.ToString()

    End Function

#End Region

#Region " SelectInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（戻り：DataSet）
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo(ByVal JimushoID As String _
            , ByVal NaibuID As Integer _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0 _
            ) As DataSet Implements INkyDac.SelectInfo

        Dim prms As New ParameterCollection
        Dim sql As New StringBuilder


        ' The SELECT matches SelectSql. Only the parameter binding below is added.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuZokuseiName ")
        sql.Append("      ,Comment ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoKoumokuZokusei ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' No date condition, so every stored period is returned.
        sql.Append(" ORDER BY KoumokuKbn, KoumokuZokuseiCode ")

        ' プレースホルダー設定
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        ' Without a connection, DacBase runs the query by itself. Otherwise the caller's
        ' connection and transaction are used.
        If con Is Nothing Then
            ' The delegate gives ExecSelect the empty typed DataSet to fill.
            Return Me.ExecSelect(sql.ToString(), prms, AddressOf GetNkyKyuyoKoumokuZokuseiData, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString(), prms, AddressOf GetNkyKyuyoKoumokuZokuseiData, DataVersion)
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

        sql &= "DELETE FROM M_NkyKyuyoKoumokuZokusei "
        ' Removes all periods for the pair, which matches the scope of SelectInfo.
        sql &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        ' プレースホルダー設定
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            ' The affected-row count from ExecDelete is returned.
            Return Me.ExecDelete(sql, prms, DataVersion)
        Else
            Return Me.ExecDelete(con, trans, sql, prms, DataVersion)
        End If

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
                           , Optional ByVal DataVersion As Integer = 0 _
                           , Optional ByVal UserID As String = "" _
                          ) As Integer Implements INkyDac.InsertInfo

        ' The time is read once before the loop, so every row in one call gets the same
        ' LastUpdateTime.
        Dim now As DateTime = DateTime.Now

        ' This changes the caller's rows in place. Unchanged rows become Modified by the
        ' assignment, and a missing table makes Tables return Nothing, so reading Rows throws.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoKoumokuZokusei").Rows

            ' 最終更新日付を更新
            dr("LastUpdateUserID") = UserID
            dr("LastUpdateTime") = now

        Next

        If con Is Nothing Then
            ' DacBase receives the whole DataSet and the table name for both name arguments, and
            ' its count is returned.
            Return MyBase.ExecInsert(ds, "M_NkyKyuyoKoumokuZokusei", "M_NkyKyuyoKoumokuZokusei", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyKyuyoKoumokuZokusei", "M_NkyKyuyoKoumokuZokusei", con, trans, DataVersion)
        End If

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（戻り：DataSet）
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Function GetNkyKyuyoKoumokuZokuseiData() As DataSet

        Dim ds As New NkyKyuyoKoumokuZokuseiData
        ' Case-sensitive string comparison inside the DataSet keeps codes that differ only in case
        ' distinct.
        ds.CaseSensitive = True
        Return ds

    End Function

#End Region

End Class
