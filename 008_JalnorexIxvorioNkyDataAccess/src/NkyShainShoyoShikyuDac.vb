' Reads, adds and removes M_NkyShainShoyoShikyu rows for one JimushoID and NaibuID pair through
' the DacBase Exec helpers. Each public method takes an optional con and trans. When con is
' Nothing it calls the DacBase overload without them; otherwise it runs on the caller's connection
' and transaction, so several calls can share one transaction. SelectInfo returns its rows in the
' typed dataset supplied by GetNkyShainShoyoShikyu. InsertInfo writes each row of a dataset table
' with the same name as the database table, and DeleteInfo clears every row of the pair.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

<ClassVersionAttribute("1.0.0")> _
Public Class NkyShainShoyoShikyuDac
    Inherits DacBase
    Implements INkyDac

#Region "変数定義"
#End Region

#Region "INkyDac プロパティ"
    ''' <summary>
    ''' TypeDataSetIdを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Matches the name of the typed dataset class that GetNkyShainShoyoShikyu creates, so
            ' the two should be changed together.
            Return "NkyShainShoyoShikyuData"
        End Get
    End Property
#End Region

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        'パラメータクラス生成
        Dim prmCollection As New DacBase.ParameterCollection

        'SQL生成
        Dim sql As New StringBuilder
        ' InsertInfo leaves RowVersion out and sets LastUpdateTime with GETDATE(), so neither
        ' value in a returned row came from a caller's dataset.
        sql.Append("  SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyu ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShainShoyoShikyu ")
        ' Only the JimushoID and NaibuID pair filters the rows, so every Tsuki and Kai of that
        ' pair is returned in the order given below.
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("     AND NaibuID = @NaibuID ")
        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")

        Dim dataSql As String = sql.ToString()

        ' パラメータ-追加
        prmCollection.Add("@JimushoID", JimushoID)
        prmCollection.Add("@NaibuID", NaibuID)

        'SQL実行
        If con Is Nothing Then
            ' The GetDataSet delegate points ExecSelect at GetNkyShainShoyoShikyu, which supplies
            ' the typed, case-sensitive dataset for this table; DataVersion is passed through
            ' unchanged.
            Return ExecSelect(dataSql, prmCollection, New GetDataSet(AddressOf GetNkyShainShoyoShikyu), DataVersion)
        Else
            ' Passing con and trans lets the select take part in the caller's transaction, so it
            ' can see rows that an InsertInfo call on the same con and trans wrote before commit.
            Return ExecSelect(con, trans, dataSql, prmCollection, New GetDataSet(AddressOf GetNkyShainShoyoShikyu), DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 入力された賞与支給項目を保存する
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo
        'パラメータクラス生成
        Dim prmCollection As New DacBase.ParameterCollection

        'SQL生成
        Dim sql As New StringBuilder
        sql.Append(" INSERT INTO   M_NkyShainShoyoShikyu")
        sql.Append("     ( JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyu ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime )")
        sql.Append(" VALUES ")
        sql.Append("     (@JimushoID")
        sql.Append("      ,@NaibuID ")
        sql.Append("      ,@KanriID ")
        sql.Append("      ,@Tsuki ")
        sql.Append("      ,@Kai ")
        sql.Append("      ,@KoumokuKbn ")
        sql.Append("      ,@KoumokuID ")
        sql.Append("      ,@StartYmd ")
        sql.Append("      ,@EndYmd ")
        sql.Append("      ,@Shikyu ")
        sql.Append("      ,@KoumokuKeisanKbn ")
        sql.Append("      ,@LastUpdateUserID ")
        ' The time stamp comes from the database server's clock, not from the row or the client.
        sql.Append("      ,GETDATE())")

        Dim dataSql As String = sql.ToString()

        ' パラメータ-追加
        prmCollection.Add("@JimushoID")
        ' The parameters are declared once by name only; the loop below overwrites their values
        ' for each row and reuses the same SQL text.
        prmCollection.Add("@NaibuID")
        prmCollection.Add("@KanriID")
        prmCollection.Add("@Tsuki")
        prmCollection.Add("@Kai")
        prmCollection.Add("@KoumokuKbn")
        prmCollection.Add("@KoumokuID")
        prmCollection.Add("@StartYmd")
        prmCollection.Add("@EndYmd")
        prmCollection.Add("@Shikyu")
        prmCollection.Add("@KoumokuKeisanKbn")
        prmCollection.Add("@LastUpdateUserID")

        Dim sum As Integer = 0
        ' ds must hold a table named M_NkyShainShoyoShikyu, or Tables returns Nothing and the loop
        ' throws; each row of Rows gets its own INSERT statement.
        For Each row As DataRow In ds.Tables("M_NkyShainShoyoShikyu").Rows
            prmCollection("@JimushoID").Value = row("JimushoID")
            prmCollection("@NaibuID").Value = row("NaibuID")
            prmCollection("@KanriID").Value = row("KanriID")
            prmCollection("@Tsuki").Value = row("Tsuki")
            prmCollection("@Kai").Value = row("Kai")
            prmCollection("@KoumokuKbn").Value = row("KoumokuKbn")
            prmCollection("@KoumokuID").Value = row("KoumokuID")
            prmCollection("@StartYmd").Value = row("StartYmd")
            prmCollection("@EndYmd").Value = row("EndYmd")
            prmCollection("@Shikyu").Value = row("Shikyu")
            prmCollection("@KoumokuKeisanKbn").Value = row("KoumokuKeisanKbn")
            ' UserId comes from the argument, not the row, so every inserted row gets the same
            ' LastUpdateUserID; left at its default, this is the empty string.
            prmCollection("@LastUpdateUserID").Value = UserId

            If con Is Nothing Then
                ' sum adds each call's return value, e.g. three rows that each report 1 give 3,
                ' and an empty table returns 0 without any statement being run.
                sum += ExecInsert(dataSql, prmCollection, DataVersion)
            Else
                sum += ExecInsert(con, trans, dataSql, prmCollection, DataVersion)
            End If
        Next

        Return sum
    End Function

    ''' <summary>
    ''' 事業所IDと内部IDを指定して、削除を行う
    ''' </summary>
    ''' <param name="JimushoID">削除対象の事業所ID</param>
    ''' <param name="NaibuID">削除対象の内部ID</param>
    ''' <returns>削除成功した数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        'パラメータークラス生成
        Dim prmCollection As New DacBase.ParameterCollection

        Dim sql As String = ""
        sql += "DELETE FROM M_NkyShainShoyoShikyu "
        ' Removes every row of the pair across all Tsuki and Kai values; InsertInfo only adds rows
        ' and removes none.
        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID "

        ' パラメータ-追加
        prmCollection.Add("@JimushoID", JimushoID)
        prmCollection.Add("@NaibuID", NaibuID)

        'SQL実行
        If con Is Nothing Then
            Return ExecDelete(sql, prmCollection, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, prmCollection, DataVersion)
        End If

    End Function

#Region "　データセットを取得する関数群(タブ別) "
    ''' <summary>
    ''' データセットを取得するデリゲートメソッド
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNkyShainShoyoShikyu() As DataSet
        ' CaseSensitive = True makes string comparisons inside the returned dataset, such as
        ' DataTable.Select filters and unique constraints, tell upper and lower case apart.
        Dim ds As New NkyShainShoyoShikyuData
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

End Class
