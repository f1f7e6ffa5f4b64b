' Site-master Dac used through INkyDac by the result Dacs. It names its dataset "NkyJigyoshoData",
' reads every period row of one client, and deletes all of that client's rows. It also inserts the
' rows of the M_NkyJigyosho table of a given dataset. Callers pair DeleteInfo with InsertInfo on
' one connection and transaction to replace a client's rows wholesale. When no connection is
' given, each method runs on its own.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>事業所マスタのDac</summary>
''' <remarks></remarks>
<ClassVersion("11.0.0")> _
Public Class NkyJigyoshoDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセットを取得または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' This string is the key FindDataset uses in the result datasets.
            ' NkyJigyoshoHistoryDac returns the same one, so both Dacs fill the same typed set.
            Return "NkyJigyoshoData"
        End Get
    End Property

    ''' <summary>
    ''' 事業所マスタを検索します。
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">外部トランザクションのSqlConnection（省略可）</param>
    ''' <param name="trans">外部トランザクションの SqlTransaction（省略可）</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>抽出したデータセット</returns>
    ''' <remarks></remarks>
    Public Overloads Function SelectInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
        ) As DataSet Implements INkyDac.SelectInfo
        ' パラメータ設定
        Dim prmCol As New DacBase.ParameterCollection

        Dim sql As New StringBuilder

        'SELECT文（本DacのテーブルのみSELECTする）
        sql.Append("SELECT A.JimushoID ")
        sql.Append("      ,A.NaibuID ")
        sql.Append("      ,A.JigyoshoID ")
        sql.Append("      ,A.StartYmd ")
        sql.Append("      ,A.EndYmd ")
        sql.Append("      ,A.JigyoshoCode ")
        sql.Append("      ,A.JigyoshoName ")
        sql.Append("      ,A.JigyoshoHyojiName ")
        sql.Append("      ,A.RowVersion ")
        sql.Append("      ,A.LastUpdateUserID ")
        sql.Append("      ,A.LastUpdateTime ")
        ' Only A columns are selected; the joined C table contributes no values to the result.
        sql.Append("  FROM M_NkyJigyosho AS A")
        ' Every site period is returned once: with the rate row (HokenShubetsu = 1,
        ' ShahoToukyu = 0) of the same client whose period covers its StartYmd, or without one.
        sql.Append("        LEFT OUTER JOIN M_NkyRyoritsu AS C ON A.JigyoshoID = C.JigyoshoID")
        sql.Append("        AND A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID")
        ' The HokenShubetsu, ShahoToukyu and period tests sit in the ON clause, not the WHERE, so
        ' they narrow which rate rows join without dropping site rows that have none.
        sql.Append("        AND (C.HokenShubetsu = 1) AND (C.ShahoToukyu = 0) AND (A.StartYmd BETWEEN C.StartYmd AND C.EndYmd)")
        ' There is no date filter, unlike NkyJigyoshoHistoryDac. Every period row of the client is
        ' read, matching DeleteInfo, which removes every row of the client.
        sql.Append("        WHERE (A.JimushoID = @JimushoID) ")
        sql.Append("        AND (A.NaibuID = @NaibuID) ")

        Dim strSQL As String = sql.ToString
        ' パラメータ情報の設定
        prmCol.Add("@JimushoID", JimushoID)
        ' NaibuID is passed as an Integer, JimushoID as a String.
        prmCol.Add("@NaibuID", NaibuID)

        ' SELECT文の実行
        If con Is Nothing Then
            ' 単一トランザクションのSELECT文
            Return Me.ExecSelect(strSQL, prmCol, AddressOf GeDBTableInfo, DataVersion)
        Else
            ' 外部トランザクションのSELECT文
            Return Me.ExecSelect(con, trans, strSQL, prmCol, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Supplies the typed NkyJigyoshoData that ExecSelect fills. CaseSensitive = True makes string
    ''' comparisons inside the dataset, such as Select filters and constraints, case sensitive.
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As New NkyJigyoshoData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 事業所マスタを削除します。
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">外部トランザクションのSqlConnection(省略可)</param>
    ''' <param name="trans">外部トランザクションのSqlTransaction(省略可)</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>削除件数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
    ) As Integer Implements INkyDac.DeleteInfo

        ' パラメータの設定
        Dim prmCol As New DacBase.ParameterCollection
        ' SQL文の設定
        Dim sql As String = ""

        '事業所マスタの削除'
        sql = ""
        ' Removes every period row of the client regardless of dates, so a following InsertInfo
        ' has to supply the client's full set of rows.
        sql += "DELETE FROM M_NkyJigyosho "
        sql += "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        ' パラメータ項目の定義
        prmCol.Add("@JimushoID")
        ' The parameters are declared without values and filled in just below, which has the same
        ' effect as Add with a value.
        prmCol.Add("@NaibuID")
        'パラメータ設定
        Dim recCnt As Integer = 0
        ' パラメータ情報の設定
        prmCol.Item("@JimushoID").Value = JimushoID
        prmCol.Item("@NaibuID").Value = NaibuID
        ' recCnt starts at 0 and receives a single ExecDelete result, so the return value is that
        ' one count.
        If con Is Nothing Then
            ' 単一トランザクションのDELETE文
            recCnt += Me.ExecDelete(sql, prmCol, DataVersion)
        Else
            ' 外部トランザクションのDELETE文
            recCnt += Me.ExecDelete(con, trans, sql, prmCol, DataVersion)
        End If
        Return recCnt

    End Function

    ''' <summary>
    ''' 事業所マスタに挿入します。
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">外部トランザクションのSqlConnection(省略可)</param>
    ''' <param name="trans">外部トランザクションのSqlTransaction(省略可)</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>追加件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo( _
        ByVal ds As DataSet, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal dataVersion As Integer = 0, _
        Optional ByVal userId As String = "" _
    ) As Integer Implements INkyDac.InsertInfo

        'INSERT文の実行
        For Each drw As DataRow In ds.Tables("M_NkyJigyosho").Rows

            '更新者ID/更新日時のセット
            drw("LastUpdateUserID") = userId
            ' Every row of M_NkyJigyosho is stamped with the caller's user ID and the local time
            ' before the insert. The stamps are written into the caller's dataset, so they remain
            ' visible there after the call.
            drw("LastUpdateTime") = DateTime.Now

        Next

        ' Both branches insert from the M_NkyJigyosho table of ds. The one with a connection joins
        ' the caller's transaction, which is how the result Dacs keep it with the preceding
        ' delete.
        If con Is Nothing Then
            ' 単一トランザクションのINSERT文
            Return MyBase.ExecInsert(ds, "M_NkyJigyosho", "M_NkyJigyosho", dataVersion)
        Else
            ' 外部トランザクションのINSERT文
            Return MyBase.ExecInsert(ds, "M_NkyJigyosho", "M_NkyJigyosho", con, trans, dataVersion)
        End If


    End Function

End Class
