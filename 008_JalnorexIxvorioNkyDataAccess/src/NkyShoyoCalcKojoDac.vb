' Reads, inserts, deletes and updates rows of table T_NkyShoyoCalcKojo through the Exec helpers of
' the DacBase base class. Each public method takes an optional connection and transaction. When
' con is Nothing, the method calls the helper overload without a connection. Otherwise it passes
' the caller's connection and transaction, so several calls can run in one transaction. Rows
' travel in the typed dataset NkyShoyoMeisaiKojoData, whose table is named T_NkyShoyoMeisaiKojo,
' while every SQL statement targets T_NkyShoyoCalcKojo. DataVersion is handed unchanged to every
' Exec call.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports System.Data.SqlClient

''' <summary>
''' NkyShoyoCalcKojoDacクラス
''' </summary>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyShoyoCalcKojoDac
    Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>
    ''' DataSet名称
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Returns the name of the typed dataset class that GeDBTableInfo creates, not the name
            ' of the database table the SQL uses.
            Return "NkyShoyoMeisaiKojoData"
        End Get
    End Property

    ''' <summary>
    ''' 年末調整計算時控除マスタテーブル(T_NkyShoyoCalcKojo)データセットを取得する。
    ''' </summary>
    ''' <param name="JimushoID">
    ''' 事務所ID
    ''' </param>
    ''' <param name="NaibuID">
    ''' 内部ID
    ''' </param>
    ''' <param name="con">
    ''' コネクション
    ''' </param>
    ''' <param name="trans">
    ''' トランザクション
    ''' </param>
    ''' <param name="DataVersion">
    ''' データベースの更新チェックに使用するバージョン番号
    ''' </param>
    ''' <returns>
    ''' マスタテーブルデータを格納したデータセット
    ''' </returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                               ByVal NaibuID As Integer, _
                                               Optional ByVal con As SqlConnection = Nothing, _
                                               Optional ByVal trans As SqlTransaction = Nothing, _
                                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        '---- SQL生成用パラメータークラスのインスタンスを取得 ----
        Dim prams As New ParameterCollection

        'SQL生成文字用クラスのインスタンスを取得
        Dim SqlStr As New StringBuilder

        ' Selects the columns UpdateInfo writes back, plus RowVersion and LastUpdateTime;
        ' RowVersion is read here but never written by this class.
        SqlStr.Append("SELECT JimushoID ")
        SqlStr.Append("      ,NaibuID ")
        SqlStr.Append("      ,Tsuki ")
        SqlStr.Append("      ,Kai ")
        SqlStr.Append("      ,KanriID ")
        SqlStr.Append("      ,KoyouKbnID ")
        SqlStr.Append("      ,KoumokuLayoutID ")

        SqlStr.Append("      ,KoumokuKbn ")
        SqlStr.Append("      ,KoumokuID ")
        SqlStr.Append("      ,KoumokuDisplayName ")
        SqlStr.Append("      ,KoumokuSetteichi ")
        SqlStr.Append("      ,KoumokuSetteichiKbn ")
        SqlStr.Append("      ,KoumokuZokuseiCode ")
        SqlStr.Append("      ,KoumokuKeisanKbn ")
        SqlStr.Append("      ,KoumokuKeisanShiki ")
        SqlStr.Append("      ,KojoHasuShori ")
        SqlStr.Append("      ,TitlePrintKbn ")

        SqlStr.Append("      ,RowVersion ")
        SqlStr.Append("      ,LastUpdateUserID ")
        SqlStr.Append("      ,LastUpdateTime ")
        SqlStr.Append("  FROM T_NkyShoyoCalcKojo ")
        ' Filters only on JimushoID and NaibuID, so every row for that pair comes back whatever
        ' its Tsuki, Kai, KanriID, KoyouKbnID or KoumokuLayoutID. With no ORDER BY, the row order
        ' is not fixed.
        SqlStr.Append("  WHERE JimushoID = @JimushoID ")
        SqlStr.Append("  AND NaibuID = @NaibuID ")

        Dim sql As String = SqlStr.ToString

        ' Parameters are added with their values in one step here, while DeleteInfo and UpdateInfo
        ' add names first and assign values afterwards.
        prams.Add("@JimushoID", JimushoID)
        prams.Add("@NaibuID", NaibuID)

        ' GeDBTableInfo is passed as a delegate that supplies a fresh empty typed dataset for the
        ' result. Passing con and trans runs the read on the caller's connection inside its
        ' transaction.
        If (con Is Nothing) Then
            Return Me.ExecSelect(sql, prams, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, prams, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データベースからDataTable取得
    ''' </summary>
    ''' <returns>DataSet</returns>
    Private Function GeDBTableInfo() As DataSet
        ' A new instance per call, so results of separate selects never share a dataset.
        ' CaseSensitive makes string comparisons inside the dataset, such as Select filters and
        ' constraints, case sensitive.
        Dim ds As New NkyShoyoMeisaiKojoData
        ds.CaseSensitive = True         '大文字小文字区別の対応

        Return ds
    End Function

    ''' <summary>
    ''' 年末調整計算時控除マスタテーブル(T_NkyShoyoCalcKojo)にデータを挿入する。
    ''' </summary>
    ''' <param name="ds">
    ''' マスタテーブルデータを格納したデータセット
    ''' </param>
    ''' <param name="con">
    ''' コネクション
    ''' </param>
    ''' <param name="trans">
    ''' トランザクション
    ''' </param>
    ''' <param name="dataVersion">
    ''' データベースの更新チェックに使用するバージョン番号
    ''' </param>
    ''' <param name="userID">
    ''' ログインユーザを表すID
    ''' </param>
    ''' <returns>
    ''' 処理件数
    ''' </returns>
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
                                   Optional ByVal con As SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlTransaction = Nothing, _
                                   Optional ByVal dataVersion As Integer = 0, _
                                   Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        'ユーザーID,時間の設定
        Dim dr As DataRow
        ' Stamps every row in table T_NkyShoyoMeisaiKojo before inserting. If ds has no table by
        ' that name, Tables returns Nothing and the loop throws. The time is the client's local
        ' clock, whereas UpdateInfo uses the server's GETDATE().
        For Each dr In ds.Tables("T_NkyShoyoMeisaiKojo").Rows
            dr.Item("LastUpdateUserID") = userID
            dr.Item("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' ExecInsert gets the source table name inside the dataset and the target database
            ' table name separately, because the two differ.
            Return Me.ExecInsert(ds, "T_NkyShoyoMeisaiKojo", "T_NkyShoyoCalcKojo", dataVersion)
        Else
            Return Me.ExecInsert(ds, "T_NkyShoyoMeisaiKojo", "T_NkyShoyoCalcKojo", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 年末調整計算時控除マスタテーブル(T_NkyShoyoCalcKojo)のデータを削除する。
    ''' </summary>
    ''' <param name="JimushoID">
    ''' 事務所ID
    ''' </param>
    ''' <param name="NaibuID">
    ''' 内部ID
    ''' </param>
    ''' <param name="con">
    ''' コネクション
    ''' </param>
    ''' <param name="trans">
    ''' トランザクション
    ''' </param>
    ''' <param name="DataVersion">
    ''' データベースの更新チェックに使用するバージョン番号
    ''' </param>
    ''' <returns>
    ''' 処理件数
    ''' </returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                            ByVal NaibuID As Integer, _
                            Optional ByVal con As SqlConnection = Nothing, _
                            Optional ByVal trans As SqlTransaction = Nothing, _
                            Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        'SQL生成用パラメータークラスのインスタンスを取得
        Dim prams As New ParameterCollection

        Dim SqlStr As String = ""

        ' TABLOCKX takes an exclusive lock on the whole table for this statement. Other sessions
        ' touching any row of the table wait until the surrounding transaction ends.
        SqlStr += "DELETE FROM T_NkyShoyoCalcKojo WITH (TABLOCKX) "
        SqlStr += "  WHERE JimushoID = @JimushoID "
        SqlStr += "  AND NaibuID = @NaibuID "

        ' One statement removes every row for the JimushoID and NaibuID pair, matching what
        ' SelectInfo returns for the same pair.
        prams.Add("@JimushoID")
        prams.Add("@NaibuID")

        ' Only one ExecDelete call runs, so the returned value is just that call's result.
        Dim i As Integer = 0

        prams.Items("@JimushoID").Value = JimushoID
        prams.Items("@NaibuID").Value = NaibuID
        If (con Is Nothing) Then
            i += Me.ExecDelete(SqlStr, prams, DataVersion)
        Else
            i += Me.ExecDelete(con, trans, SqlStr, prams, DataVersion)
        End If
        Return i
    End Function

    ''' <summary>
    ''' 年末調整計算時控除マスタテーブル(T_NkyShoyoCalcKojo)を更新する。
    ''' </summary>
    ''' <param name="ds">
    ''' マスタテーブルデータを格納したデータセット
    ''' </param>
    ''' <param name="con">
    ''' コネクション
    ''' </param>
    ''' <param name="trans">
    ''' トランザクション
    ''' </param>
    ''' <param name="DataVersion">
    ''' データベースの更新チェックに使用するバージョン番号
    ''' </param>
    ''' <returns>
    ''' 処理件数
    ''' </returns>
    Public Function UpdateInfo(ByVal ds As DataSet, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0, _
                                Optional ByVal UserID As String = "") As Integer

        'SQL生成用パラメータークラスのインスタンスを取得
        Dim prams As New ParameterCollection

        'SQL生成文字用クラスのインスタンスを取得
        Dim SqlStr As New StringBuilder

        ' The key columns are also in the SET list, but they receive the same values the WHERE
        ' clause matches on, so a row's key never changes. The seven columns in the WHERE clause,
        ' JimushoID through KoumokuLayoutID, identify the row to update.
        SqlStr.Append("UPDATE T_NkyShoyoCalcKojo")
        SqlStr.Append("   SET JimushoID = @JimushoID")
        SqlStr.Append("      ,NaibuID = @NaibuID")
        SqlStr.Append("      ,Tsuki = @Tsuki")
        SqlStr.Append("      ,Kai = @Kai")
        SqlStr.Append("      ,KanriID = @KanriID")
        SqlStr.Append("      ,KoyouKbnID = @KoyouKbnID")

        SqlStr.Append("      ,KoumokuLayoutID = @KoumokuLayoutID")
        SqlStr.Append("      ,KoumokuKbn = @KoumokuKbn")
        SqlStr.Append("      ,KoumokuID = @KoumokuID")
        SqlStr.Append("      ,KoumokuDisplayName = @KoumokuDisplayName")
        SqlStr.Append("      ,KoumokuSetteichi = @KoumokuSetteichi")
        SqlStr.Append("      ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn")
        SqlStr.Append("      ,KoumokuZokuseiCode = @KoumokuZokuseiCode")
        SqlStr.Append("      ,KoumokuKeisanKbn = @KoumokuKeisanKbn")
        SqlStr.Append("      ,KoumokuKeisanShiki = @KoumokuKeisanShiki")
        SqlStr.Append("      ,KojoHasuShori = @KojoHasuShori")
        SqlStr.Append("      ,TitlePrintKbn = @TitlePrintKbn")

        SqlStr.Append("      ,LastUpdateUserID = @LastUpdateUserID")
        ' The update time comes from the database server clock, so no parameter is needed for it.
        SqlStr.Append("      ,LastUpdateTime =  GETDATE()")
        SqlStr.Append("  WHERE JimushoID = @JimushoID ")
        SqlStr.Append("        AND NaibuID = @NaibuID ")
        SqlStr.Append("        AND Tsuki = @Tsuki ")
        SqlStr.Append("        AND Kai = @Kai ")
        SqlStr.Append("        AND KanriID = @KanriID ")
        SqlStr.Append("        AND KoyouKbnID = @KoyouKbnID ")
        SqlStr.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        Dim sql As String = SqlStr.ToString

        ' The parameters are created once, outside the loop. Each row overwrites every value
        ' before the statement runs, so no value carries over from the previous row.
        prams.Add("@JimushoID")
        prams.Add("@NaibuID")
        prams.Add("@Tsuki")
        prams.Add("@Kai")
        prams.Add("@KanriID")
        prams.Add("@KoyouKbnID")

        prams.Add("@KoumokuLayoutID")
        prams.Add("@KoumokuKbn")
        prams.Add("@KoumokuID")
        prams.Add("@KoumokuDisplayName")
        prams.Add("@KoumokuSetteichi")
        prams.Add("@KoumokuSetteichiKbn")
        prams.Add("@KoumokuZokuseiCode")
        prams.Add("@KoumokuKeisanKbn")
        prams.Add("@KoumokuKeisanShiki")
        prams.Add("@KojoHasuShori")
        prams.Add("@TitlePrintKbn")


        prams.Add("@LastUpdateUserID")

        Dim i As Integer = 0

        ' Every row in the table is sent as its own UPDATE regardless of its RowState, including
        ' unchanged rows. For three rows, i ends as the sum of the three ExecUpdate results.
        For Each dr As DataRow In ds.Tables("T_NkyShoyoMeisaiKojo").Rows
            prams.Items("@JimushoID").Value = dr.Item("JimushoID")
            prams.Items("@NaibuID").Value = dr.Item("NaibuID")
            prams.Items("@Tsuki").Value = dr.Item("Tsuki")
            prams.Items("@Kai").Value = dr.Item("Kai")
            prams.Items("@KanriID").Value = dr.Item("KanriID")
            prams.Items("@KoyouKbnID").Value = dr.Item("KoyouKbnID")
            prams.Items("@KoumokuLayoutID").Value = dr.Item("KoumokuLayoutID")
            prams.Items("@KoumokuKbn").Value = dr.Item("KoumokuKbn")
            prams.Items("@KoumokuID").Value = dr.Item("KoumokuID")
            prams.Items("@KoumokuDisplayName").Value = dr.Item("KoumokuDisplayName")
            prams.Items("@KoumokuSetteichi").Value = dr.Item("KoumokuSetteichi")
            prams.Items("@KoumokuSetteichiKbn").Value = dr.Item("KoumokuSetteichiKbn")
            prams.Items("@KoumokuZokuseiCode").Value = dr.Item("KoumokuZokuseiCode")
            prams.Items("@KoumokuKeisanKbn").Value = dr.Item("KoumokuKeisanKbn")
            prams.Items("@KoumokuKeisanShiki").Value = dr.Item("KoumokuKeisanShiki")
            prams.Items("@KojoHasuShori").Value = dr.Item("KojoHasuShori")
            prams.Items("@TitlePrintKbn").Value = dr.Item("TitlePrintKbn")
            prams.Items("@LastUpdateUserID").Value = dr.Item("LastUpdateUserID")

            ' This overwrites the value copied from the row on the previous line, so the stored
            ' LastUpdateUserID always comes from the UserID argument. With the default, that is an
            ' empty string.
            prams.Items("@LastUpdateUserID").Value = UserID

            ' Passing con and trans on each iteration puts all row updates on the caller's
            ' connection and transaction.
            If (con Is Nothing) Then
                i += Me.ExecUpdate(sql, prams, DataVersion)
            Else
                i += Me.ExecUpdate(con, trans, sql, prams, DataVersion)
            End If
        Next

        ' Returns the count accumulated over all rows, or 0 when the table has no rows.
        Return i
    End Function
End Class
