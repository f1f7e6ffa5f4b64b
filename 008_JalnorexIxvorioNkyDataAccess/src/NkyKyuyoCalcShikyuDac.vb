' Reads, inserts, deletes and updates rows of T_NkyKyuyoCalcShikyu through the DacBase Exec
' helpers. SelectInfo and DeleteInfo filter on the JimushoID and NaibuID pair alone, so both act
' on the same row set across every Tsuki, Kai and other key value. InsertInfo and UpdateInfo walk
' a dataset table named T_NkyKyuyoMeisaiShikyu, while their SQL targets T_NkyKyuyoCalcShikyu. Each
' method takes an optional connection and transaction. When a connection is passed, the work runs
' on it. Otherwise the connection-less DacBase overload is used.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Only TypeDataSetId, SelectInfo, InsertInfo and DeleteInfo carry Implements clauses for INkyDac.
''' UpdateInfo has none and can be called only through the class type.
''' </summary>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyKyuyoCalcShikyuDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセットのテーブルの種類ID
    ''' </summary>
    ''' <returns>データセットのテーブルの種類ID</returns>
    ''' <remarks>データセットがテーブルID(XML)のルート要素と一致する</remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId

        Get
            ' The string equals the name of the typed dataset class that GeDBTableInfo
            ' instantiates.
            Return "NkyKyuyoMeisaiShikyuData"
        End Get

    End Property

    ''' <summary>
    '''履歴Shikyu　情報の取得
    '''</summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        'パラメータークラスの作成
        Dim pc As New DacBase.ParameterCollection

        ' Columns are listed explicitly, including RowVersion and the last-update pair. The result
        ' therefore carries every column that UpdateInfo reads back from a row.
        Dim sql As New Text.StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuSetteichi ")
        sql.Append("      ,KoumokuSetteichiKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,KoumokuKeisanShiki ")
        sql.Append("      ,ShikyuHasuShori ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KazeiTaisho ")
        sql.Append("      ,HikazeiTaisho ")
        sql.Append("      ,ChinginShukeiKbn ")
        sql.Append("      ,HoushuShukeiKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        ' There is no Tsuki, Kai, KanriID or layout filter, so one call returns every stored row
        ' for the JimushoID and NaibuID pair.
        sql.Append("  FROM T_NkyKyuyoCalcShikyu ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")

        'PKのバインド
        pc.Add("@JimushoID", JimushoID)
        ' Values are bound as parameters rather than concatenated into the SQL text. NaibuID is
        ' bound as an Integer.
        pc.Add("@NaibuID", NaibuID)

        ' With no connection, the overload without one is used. With a connection, trans is passed
        ' along so the read can run inside the caller's transaction.
        If con Is Nothing Then
            ' GeDBTableInfo is handed over as a delegate rather than called here. DataVersion is
            ' forwarded unchanged.
            Return ExecSelect(sql.ToString(), pc, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sql.ToString(), pc, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' データセットを作成する
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <remarks>テーブル情報が取得されたDataSet</remarks>
    Private Function GeDBTableInfo() As DataSet
        ' A new typed dataset is created on each call, so separate SelectInfo calls never share an
        ' instance made here.
        Dim data As DataSet = New NkyKyuyoMeisaiShikyuData
        ' String comparisons inside the dataset, such as Select filters, sorting and unique
        ' constraints, distinguish upper and lower case.
        data.CaseSensitive = True
        Return data
    End Function

    ''' <summary>
    ''' 履歴Shikyu情報の追加
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo
        ' If ds has no table by this name, Tables returns Nothing and reading Rows throws. An
        ' empty table skips the loop, and ExecInsert is still called.
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisaiShikyu").Rows
            ' The stamps are written into the caller's own rows, so they stay set in ds after the
            ' call.
            row.Item("LastUpdateUserID") = userID
            ' The time comes from the application machine's local clock. UpdateInfo instead takes
            ' GETDATE() from the database server.
            row.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            ' The dataset table and the database table have different names. Rows are read from
            ' T_NkyKyuyoMeisaiShikyu in ds and go to T_NkyKyuyoCalcShikyu.
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiShikyu", "T_NkyKyuyoCalcShikyu", dataVersion)
        Else
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiShikyu", "T_NkyKyuyoCalcShikyu", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    '''履歴Shikyu　情報の削除
    '''</summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim pc As New DacBase.ParameterCollection

        'SQL文の作成
        Dim sql As String = ""
        ' TABLOCKX takes an exclusive lock on the whole table, not just the matched rows. Other
        ' sessions needing locks on T_NkyKyuyoCalcShikyu wait until the statement, or the caller's
        ' enclosing transaction, ends.
        sql &= "DELETE FROM T_NkyKyuyoCalcShikyu WITH (TABLOCKX) "
        sql &= "  WHERE JimushoID = @JimushoID "
        ' The filter is the same pair SelectInfo uses, so this removes the same row set SelectInfo
        ' returns.
        sql &= "  AND NaibuID = @NaibuID "


        'パラメータークラスの作成
        pc.Add("@JimushoID")
        ' Parameters are declared by name first and receive their values below through the name
        ' indexer.
        pc.Add("@NaibuID")

        Dim effectedRows = 0


        ''>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        'データを更新(物理削除)
        ''>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>

        'パラメーターの設定
        pc("@JimushoID").Value = JimushoID
        pc("@NaibuID").Value = NaibuID


        If con Is Nothing Then
            ' effectedRows starts at 0 and receives one ExecDelete result, so the method returns
            ' that result unchanged.
            effectedRows += ExecDelete(sql, pc, DataVersion)
        Else
            effectedRows += ExecDelete(con, trans, sql, pc, DataVersion)
        End If


        Return effectedRows
    End Function

    ''' <summary>
    '''履歴Shikyu　情報の更新(未使用)
    '''</summary>
    Public Function UpdateInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer
        'パラメータークラスの作成
        Dim pc As New DacBase.ParameterCollection

        'SQL文の作成
        Dim sql As New Text.StringBuilder
        ' One statement text serves every dataset row. The parameter collection is built once, and
        ' only its values change per row.
        sql.Append("UPDATE T_NkyKyuyoCalcShikyu ")
        sql.Append("     SET    KoumokuKbn = @KoumokuKbn ")
        sql.Append("           ,KoumokuID = @KoumokuID ")
        sql.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
        sql.Append("           ,KoumokuKeisanKbn = @KoumokuKeisanKbn ")
        sql.Append("           ,KoumokuKeisanShiki = @KoumokuKeisanShiki ")
        sql.Append("           ,ShikyuHasuShori = @ShikyuHasuShori ")
        sql.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
        sql.Append("           ,KazeiTaisho = @KazeiTaisho ")
        sql.Append("           ,HikazeiTaisho = @HikazeiTaisho ")
        sql.Append("           ,ChinginShukeiKbn = @ChinginShukeiKbn ")
        sql.Append("           ,HoushuShukeiKbn = @HoushuShukeiKbn ")
        sql.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
        ' LastUpdateTime comes from the database server clock, whereas LastUpdateUserID comes from
        ' the UserID argument.
        sql.Append("           ,LastUpdateTime = GETDATE() ")
        ' Rows are matched on JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID and
        ' KoumokuLayoutID. KoumokuKbn and KoumokuID appear only in the SET list.
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("        AND NaibuID = @NaibuID ")
        sql.Append("        AND Tsuki = @Tsuki ")
        sql.Append("        AND Kai = @Kai ")
        sql.Append("        AND KanriID = @KanriID ")
        sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        'キー項目(WHERE句に使用する項目）
        pc.Add("@JimushoID")
        pc.Add("@NaibuID")
        pc.Add("@Tsuki")
        pc.Add("@Kai")
        pc.Add("@KanriID")
        pc.Add("@KoyouKbnID")
        pc.Add("@KoumokuLayoutID")

        pc.Add("@KoumokuKbn")
        pc.Add("@KoumokuID")
        pc.Add("@KoumokuDisplayName")
        pc.Add("@KoumokuSetteichi")
        pc.Add("@KoumokuSetteichiKbn")
        pc.Add("@KoumokuZokuseiCode")
        pc.Add("@KoumokuKeisanKbn")
        pc.Add("@KoumokuKeisanShiki")
        pc.Add("@ShikyuHasuShori")
        pc.Add("@TitlePrintKbn")
        pc.Add("@KazeiTaisho")
        pc.Add("@HikazeiTaisho")
        pc.Add("@ChinginShukeiKbn")
        pc.Add("@HoushuShukeiKbn")
        pc.Add("@LastUpdateUserID")

        Dim effectedRows As Integer = 0

        '-------------------------------------------------
        '　テーブルの行数分ループする
        '-------------------------------------------------
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisaiShikyu").Rows

            '実データの引数設定
            pc("@JimushoID").Value = row.Item("JimushoID")
            pc("@NaibuID").Value = row.Item("NaibuID")
            pc("@Tsuki").Value = row.Item("Tsuki")
            pc("@Kai").Value = row.Item("Kai")
            pc("@KanriID").Value = row.Item("KanriID")
            pc("@KoyouKbnID").Value = row.Item("KoyouKbnID")
            pc("@KoumokuLayoutID").Value = row.Item("KoumokuLayoutID")
            pc("@KoumokuKbn").Value = row.Item("KoumokuKbn")
            pc("@KoumokuID").Value = row.Item("KoumokuID")
            pc("@KoumokuDisplayName").Value = row.Item("KoumokuDisplayName")
            pc("@KoumokuSetteichi").Value = row.Item("KoumokuSetteichi")
            pc("@KoumokuSetteichiKbn").Value = row.Item("KoumokuSetteichiKbn")
            pc("@KoumokuZokuseiCode").Value = row.Item("KoumokuZokuseiCode")
            pc("@KoumokuKeisanKbn").Value = row.Item("KoumokuKeisanKbn")
            pc("@KoumokuKeisanShiki").Value = row.Item("KoumokuKeisanShiki")
            pc("@ShikyuHasuShori").Value = row.Item("ShikyuHasuShori")
            pc("@TitlePrintKbn").Value = row.Item("TitlePrintKbn")
            pc("@KazeiTaisho").Value = row.Item("KazeiTaisho")
            pc("@HikazeiTaisho").Value = row.Item("HikazeiTaisho")
            pc("@ChinginShukeiKbn").Value = row.Item("ChinginShukeiKbn")
            pc("@HoushuShukeiKbn").Value = row.Item("HoushuShukeiKbn")

            ' The same UserID is written for every row, and the row's own LastUpdateUserID column
            ' is not read.
            pc("@LastUpdateUserID").Value = UserID


            If con Is Nothing Then
                effectedRows += ExecUpdate(sql.ToString, pc, DataVersion)
            Else
                effectedRows += ExecUpdate(con, trans, sql.ToString, pc, DataVersion)
            End If
        Next

        ' This is the sum over all rows. For example, three rows each updating one record return
        ' 3, and an empty table returns 0.
        Return effectedRows
    End Function

End Class
