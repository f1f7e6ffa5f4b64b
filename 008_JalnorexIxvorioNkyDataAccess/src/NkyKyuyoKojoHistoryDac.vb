' Reads, deletes and inserts the rows of M_NkyKyuyoKojo for one JimushoID and NaibuID whose
' StartYmd–EndYmd range covers a given date. It works on the same table as NkyKyuyoKojoDac, but
' only on one period. SelectInfo and DeleteInfo share one date test, so with equal arguments they
' address the same rows. InsertInfo builds a single parameterised INSERT and runs it once per
' DataSet row, leaving the caller's rows unmodified. A given con and trans are passed to every
' DacBase call; without con, the connectionless overloads are used.
#Region " Imports "

Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

#End Region

''' -----------------------------------------------------------------------------
''' Namespace: Nky.DataAccess
''' Class	   : NkyKyuyoKojoHistoryDac
''' -----------------------------------------------------------------------------
''' <summary>
''' 給与計算項目マスター控除（履歴）のデータアクセスオブジェクト
''' </summary>
''' <remarks>使用箇所：Textファイル出力（給与）</remarks>
''' -----------------------------------------------------------------------------
<ClassVersion("1.0.0")> _
Public Class NkyKyuyoKojoHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

#Region " プロパティ "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データ型ID
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' This matches the NkyKyuyoKojoData class created by GetNkyKyuyoKojo, the same name
            ' NkyKyuyoKojoDac reports, since both read the same table.
            Return "NkyKyuyoKojoData"
        End Get
    End Property

#End Region

#Region " SelectInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（戻り：DataSet）
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">操作日付</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer _
           , ByVal StartYmd As String _
           , Optional ByVal con As SqlConnection = Nothing _
           , Optional ByVal trans As SqlTransaction = Nothing _
           , Optional ByVal DataVersion As Integer = 0 _
           ) As DataSet Implements INkyHistoryDac.SelectInfo

        ' The column list is the one NkyKyuyoKojoDac selects, so the results fit the same typed
        ' DataSet.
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
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' BETWEEN includes both ends. A row spanning StartYmd A to EndYmd B is selected when the
        ' argument equals A, equals B, or falls between them, and a date outside every period
        ' gives no rows.
        sql.Append("  AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        ' Orders rows by item class and then by item ID, the same order as the non-history select.
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")

        ' プレースホルダー設定
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", NaibuID)
        ' Here the placeholder is named @StartYmd, even though it is the date tested against both
        ' StartYmd and EndYmd, not a value for the column.
        prms.Add("@StartYmd", StartYmd)

        ' Without con, DacBase runs the query by itself. With con, the caller's trans, which may
        ' be Nothing, is passed through.
        If con Is Nothing Then
            Return Me.ExecSelect(sql.ToString(), prms, AddressOf GetNkyKyuyoKojo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString(), prms, AddressOf GetNkyKyuyoKojo, DataVersion)
        End If

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（戻り：DataSet）
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Function GetNkyKyuyoKojo() As DataSet

        Dim ds As New NkyKyuyoKojoData
        ' Case-sensitive comparison inside the DataSet, so keys differing only in case stay
        ' separate.
        ds.CaseSensitive = True
        Return ds

    End Function

#End Region

#Region " InsertInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 登録
    ''' </summary>
    ''' <param name="ds">DataSet</param>
    ''' <returns>影響件数</returns>
    ''' -----------------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As DataSet _
                           , Optional ByVal con As SqlConnection = Nothing _
                           , Optional ByVal trans As SqlTransaction = Nothing _
                           , Optional ByVal DataVersion As Integer = 0 _
                           , Optional ByVal UserID As String = "" _
                           ) As Integer Implements INkyHistoryDac.InsertInfo

        Dim prms As New ParameterCollection
        Dim sql As String = ""

        Dim sql2 As New StringBuilder
        ' RowVersion is not listed, so this statement never supplies a value for it.
        sql2.Append("INSERT INTO M_NkyKyuyoKojo ")
        sql2.Append("(JimushoID ")
        sql2.Append(",NaibuID ")
        sql2.Append(",KoumokuKbn ")
        sql2.Append(",KoumokuID ")
        sql2.Append(",StartYmd ")
        sql2.Append(",EndYmd ")
        sql2.Append(",KoumokuName ")
        sql2.Append(",KoumokuUseFlg ")
        sql2.Append(",KoumokuZokuseiCode ")
        sql2.Append(",KoteiHendouKbn ")
        sql2.Append(",KoteigakuHendouKbn ")
        sql2.Append(",TitlePrintKbn ")
        sql2.Append(",KeisanShikiUseFlg ")
        sql2.Append(",KeisanLevel ")
        sql2.Append(",KojoHasuShori ")
        sql2.Append(",HyojiJunjo ")
        sql2.Append(",LastUpdateUserID ")
        sql2.Append(",LastUpdateTime) ")
        sql2.Append("     VALUES ")
        sql2.Append("(@JimushoID ")
        sql2.Append(",@NaibuID ")
        sql2.Append(",@KoumokuKbn ")
        sql2.Append(",@KoumokuID ")
        sql2.Append(",@StartYmd ")
        sql2.Append(",@EndYmd ")
        sql2.Append(",@KoumokuName ")
        sql2.Append(",@KoumokuUseFlg ")
        sql2.Append(",@KoumokuZokuseiCode ")
        sql2.Append(",@KoteiHendouKbn ")
        sql2.Append(",@KoteigakuHendouKbn ")
        sql2.Append(",@TitlePrintKbn ")
        sql2.Append(",@KeisanShikiUseFlg ")
        sql2.Append(",@KeisanLevel ")
        sql2.Append(",@KojoHasuShori ")
        sql2.Append(",@HyojiJunjo ")
        sql2.Append(",@LastUpdateUserID ")
        ' LastUpdateTime comes from the server's GETDATE(), so the rows' own LastUpdateTime values
        ' are not used.
        sql2.Append(",GETDATE()) ")

        sql = sql2.ToString

        ' プレースホルダ
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@KoumokuKbn")
        prms.Add("@KoumokuID")
        prms.Add("@StartYmd")
        prms.Add("@EndYmd")
        prms.Add("@KoumokuName")
        prms.Add("@KoumokuUseFlg")
        prms.Add("@KoumokuZokuseiCode")
        prms.Add("@KoteiHendouKbn")
        prms.Add("@KoteigakuHendouKbn")
        prms.Add("@TitlePrintKbn")
        prms.Add("@KeisanShikiUseFlg")
        prms.Add("@KeisanLevel")
        prms.Add("@KojoHasuShori")
        prms.Add("@HyojiJunjo")
        prms.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0
        ' Every row is sent regardless of RowState. A missing table makes Tables return Nothing,
        ' so reading Rows throws. An empty table executes nothing and returns 0.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoKojo").Rows

            ' Values are copied straight from the row. The caller's DataSet is only read, never
            ' changed.
            prms.Items("@JimushoID").Value = dr("JimushoID")
            prms.Items("@NaibuID").Value = dr("NaibuID")
            prms.Items("@KoumokuKbn").Value = dr("KoumokuKbn")
            prms.Items("@KoumokuID").Value = dr("KoumokuID")
            prms.Items("@StartYmd").Value = dr("StartYmd")
            prms.Items("@EndYmd").Value = dr("EndYmd")
            prms.Items("@KoumokuName").Value = dr("KoumokuName")
            prms.Items("@KoumokuUseFlg").Value = dr("KoumokuUseFlg")
            prms.Items("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            prms.Items("@KoteiHendouKbn").Value = dr("KoteiHendouKbn")
            prms.Items("@KoteigakuHendouKbn").Value = dr("KoteigakuHendouKbn")
            prms.Items("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            prms.Items("@KeisanShikiUseFlg").Value = dr("KeisanShikiUseFlg")
            prms.Items("@KeisanLevel").Value = dr("KeisanLevel")
            prms.Items("@KojoHasuShori").Value = dr("KojoHasuShori")
            prms.Items("@HyojiJunjo").Value = dr("HyojiJunjo")
            ' One UserID for all rows, defaulting to the empty string.
            prms.Items("@LastUpdateUserID").Value = UserID

            ' One ExecInsert per row, through either the connectionless overload or the caller's
            ' transaction.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sql, prms, DataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sql, prms, DataVersion)
            End If

        Next

        ' Sum of the per-row results, for example 4 rows reporting 1 each return 4.
        Return cnt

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
                               , ByVal StartYmd As String _
                               , Optional ByVal con As SqlConnection = Nothing _
                               , Optional ByVal trans As SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                               ) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim prms As New ParameterCollection
        Dim sql As String = ""

        sql &= "DELETE FROM M_NkyKyuyoKojo "
        ' The same period test as SelectInfo, so only the period covering the date is removed and
        ' other periods of the pair remain.
        sql &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND @StartYmd BETWEEN StartYmd AND EndYmd"

        ' プレースホルダー設定
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            ' The affected-row count from ExecDelete is returned unchanged.
            Return Me.ExecDelete(sql, prms, DataVersion)
        Else
            Return Me.ExecDelete(con, trans, sql, prms, DataVersion)
        End If

    End Function

#End Region

End Class
