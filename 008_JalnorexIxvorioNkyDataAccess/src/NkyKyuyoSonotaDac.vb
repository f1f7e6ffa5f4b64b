' Reads, deletes and inserts the M_NkyKyuyoSonota rows for one JimushoID and NaibuID pair, with no
' date condition, so each call covers every row of that pair. SelectInfo runs hand-written SQL
' into a case-sensitive NkyKyuyoSonotaData. DeleteInfo removes the whole set for the pair.
' InsertInfo stamps audit columns on the caller's rows and then hands the dataset to the DacBase
' ExecInsert. A supplied connection and transaction are passed through so the statements can share
' the caller's transaction.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.AsyncDataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与その他マスタ
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyKyuyoSonotaDac : Inherits DacBase : Implements INkyDac

    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "NkyKyuyoSonotaData"
        End Get
    End Property

    ''' <summary>
    ''' 情報を取得する処理を行います。<br/>
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim param As New ParameterCollection
        Dim sql As New Text.StringBuilder
        ' No StartYmd or EndYmd filter is applied, so rows of every period come back for the pair,
        ' ordered by KoumokuKbn and then KoumokuID.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoSonota ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")
        Dim txt As String = sql.ToString

        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return ExecSelect(txt, param, AddressOf GetNkyKyuyoSonota, DataVersion)
        Else
            Return ExecSelect(con, trans, txt, param, AddressOf GetNkyKyuyoSonota, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' CaseSensitive = True makes string comparisons in filters, sorts and lookups on the returned
    ''' dataset case-sensitive.
    ''' </summary>
    Private Function GetNkyKyuyoSonota() As DataSet
        Dim ds As New NkyKyuyoSonotaData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 情報を削除する処理を行います。<br/>
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim param As New ParameterCollection
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyKyuyoSonota "
        ' Deletes every row for the pair regardless of its period or item.
        sql += "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID)   "
        '削除対象のキーをパラメータに設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)


        If con Is Nothing Then
            Return ExecDelete(sql, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, param, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 登録・更新処理を行います。<br/>
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        ' The stamps are written into the caller's dataset, so they stay visible after the call,
        ' and rows in the Unchanged state become Modified. DateTime.Now is read once per row from
        ' the application clock, so rows can receive slightly different times. A dataset without
        ' M_NkyKyuyoSonota fails here, before any insert.
        For Each rw As DataRow In ds.Tables("M_NkyKyuyoSonota").Rows
            rw.Item("LastUpdateUserID") = userID
            rw.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            ' The table name is passed to ExecInsert twice, and the dataset goes in whole rather
            ' than row by row as in the hand-written history insert.
            Return ExecInsert(ds, "M_NkyKyuyoSonota", "M_NkyKyuyoSonota", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoSonota", "M_NkyKyuyoSonota", con, trans, dataVersion)
        End If
    End Function
End Class
