' Reads, inserts, deletes and updates rows of T_NkyKyuyoCalcSonota, keyed by a JimushoID and
' NaibuID pair, through the DacBase Exec helpers. It follows the same shape as
' NkyKyuyoCalcShikyuDac. It has no KoumokuKeisanKbn, KoumokuKeisanShiki, ShikyuHasuShori,
' KazeiTaisho, HikazeiTaisho, ChinginShukeiKbn or HoushuShukeiKbn columns. SelectInfo hands
' GeDBTableInfo to ExecSelect as the dataset factory, and DeleteInfo removes the same pair-wide
' row set. InsertInfo and UpdateInfo read rows from the dataset table T_NkyKyuyoMeisaiSonota, and
' every method picks the DacBase overload by whether a connection is passed.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Only TypeDataSetId, SelectInfo, InsertInfo and DeleteInfo are mapped to INkyDac. UpdateInfo is
''' reachable only through the class type.
''' </summary>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyKyuyoCalcSonotaDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセットのテーブルの種類ID
    ''' </summary>
    ''' <returns>データセットのテーブルの種類ID</returns>
    ''' <remarks>データセットがテーブルID(XML)のルート要素と一致する</remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId

        Get
            ' The string matches the typed dataset class name that GeDBTableInfo creates.
            Return "NkyKyuyoMeisaiSonotaData"
        End Get

    End Property

    ''' <summary>
    '''履歴Sonota　情報の取得
    '''</summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        'パラメータークラスの作成
        Dim pc As New DacBase.ParameterCollection

        ' The column list is narrower than the Shikyu query. It still includes RowVersion and
        ' every column UpdateInfo reads from a row.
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
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM T_NkyKyuyoCalcSonota ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        ' Only the JimushoID and NaibuID pair is filtered, so rows for all Tsuki, Kai, KanriID and
        ' layout values come back together.
        sql.Append("  AND NaibuID = @NaibuID ")

        'PKのバインド
        pc.Add("@JimushoID", JimushoID)
        pc.Add("@NaibuID", NaibuID)

        ' A passed connection and transaction are used as given. Without a connection, the
        ' connection-less overload runs.
        If con Is Nothing Then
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
        ' A fresh typed dataset is returned per call and handed to ExecSelect through the
        ' delegate.
        Dim data As DataSet = New NkyKyuyoMeisaiSonotaData
        ' Case-sensitive comparison applies to Select filters, sorting and constraints within this
        ' dataset.
        data.CaseSensitive = True
        Return data
    End Function

    ''' <summary>
    ''' 履歴Sonota情報の追加
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo
        ' If ds lacks this table name, Tables returns Nothing and Rows throws. The stamps are
        ' written into the caller's rows and remain there after the call.
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisaiSonota").Rows
            row.Item("LastUpdateUserID") = userID
            ' This uses the local application clock, not the database clock that GETDATE() gives
            ' UpdateInfo.
            row.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            ' Rows come from the dataset table T_NkyKyuyoMeisaiSonota and go to the database table
            ' T_NkyKyuyoCalcSonota.
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiSonota", "T_NkyKyuyoCalcSonota", dataVersion)
        Else
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiSonota", "T_NkyKyuyoCalcSonota", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    '''履歴Sonota　情報の削除
    '''</summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim pc As New DacBase.ParameterCollection

        'SQL文の作成
        Dim sql As String = ""
        ' TABLOCKX locks the entire table exclusively for the statement or the enclosing
        ' transaction. Other sessions needing locks on it wait meanwhile.
        sql &= "DELETE FROM T_NkyKyuyoCalcSonota WITH (TABLOCKX) "
        sql &= "  WHERE JimushoID = @JimushoID "
        sql &= "  AND NaibuID = @NaibuID "


        'パラメータークラスの作成
        pc.Add("@JimushoID")
        ' Parameters are declared without values, and the values are assigned by name just before
        ' execution.
        pc.Add("@NaibuID")

        Dim effectedRows = 0


        ''>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        'データを更新(物理削除)
        ''>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>

        'パラメーターの設定
        pc("@JimushoID").Value = JimushoID
        pc("@NaibuID").Value = NaibuID


        If con Is Nothing Then
            effectedRows += ExecDelete(sql, pc, DataVersion)
        Else
            effectedRows += ExecDelete(con, trans, sql, pc, DataVersion)
        End If


        ' effectedRows starts at 0, so this returns the single ExecDelete result as is.
        Return effectedRows
    End Function

    ''' <summary>
    '''履歴Sonota　情報の更新(未使用)
    '''</summary>
    Public Function UpdateInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer
        'パラメータークラスの作成
        Dim pc As New DacBase.ParameterCollection

        'SQL文の作成
        Dim sql As New Text.StringBuilder
        ' Built once and sent for each dataset row with one reused parameter collection.
        ' KoumokuKbn and KoumokuID are matched as well as set, so each row updates only its
        ' own item line.
        sql.Append("UPDATE T_NkyKyuyoCalcSonota ")
        sql.Append("     SET    KoumokuKbn = @KoumokuKbn ")
        sql.Append("           ,KoumokuID = @KoumokuID ")
        sql.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
        sql.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
        ' LastUpdateUserID takes the UserID argument for every row, not the row's own column.
        sql.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime = GETDATE() ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("        AND NaibuID = @NaibuID ")
        sql.Append("        AND Tsuki = @Tsuki ")
        sql.Append("        AND Kai = @Kai ")
        sql.Append("        AND KanriID = @KanriID ")
        sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")
        sql.Append("        AND KoumokuKbn = @KoumokuKbn ")
        sql.Append("        AND KoumokuID = @KoumokuID ")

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
        pc.Add("@TitlePrintKbn")
        pc.Add("@LastUpdateUserID")

        Dim effectedRows As Integer = 0

        '-------------------------------------------------
        '　テーブルの行数分ループする
        '-------------------------------------------------
        For Each row As DataRow In ds.Tables("T_NkyKyuyoMeisaiSonota").Rows

            ' One statement is sent per row, in table order, with no row-state filter. A row in
            ' Deleted state would throw on Item access.
            pc("@JimushoID").Value = row.Item("JimushoID")
            pc("@NaibuID").Value = row.Item("NaibuID")
            pc("@Tsuki").Value = row.Item("Tsuki")
            pc("@Kai").Value = row.Item("Kai")
            pc("@KanriID").Value = row.Item("KanriID")
            pc("@KoyouKbnID").Value = row.Item("KoyouKbnID")
            pc("@KoumokuLayoutID").Value = row.Item("KoumokuLayoutID")
            ' Each of these names appears twice in the statement, so one value feeds both its SET
            ' and WHERE uses. A row therefore cannot change its own KoumokuKbn or KoumokuID here.
            pc("@KoumokuKbn").Value = row.Item("KoumokuKbn")

            pc("@KoumokuID").Value = row.Item("KoumokuID")
            pc("@KoumokuDisplayName").Value = row.Item("KoumokuDisplayName")
            pc("@KoumokuSetteichi").Value = row.Item("KoumokuSetteichi")
            pc("@KoumokuSetteichiKbn").Value = row.Item("KoumokuSetteichiKbn")
            pc("@KoumokuZokuseiCode").Value = row.Item("KoumokuZokuseiCode")
            pc("@TitlePrintKbn").Value = row.Item("TitlePrintKbn")

            ' UserID is the same for every row in the loop.
            pc("@LastUpdateUserID").Value = UserID


            If con Is Nothing Then
                effectedRows += ExecInsert(sql.ToString, pc, DataVersion)
            Else
                effectedRows += ExecInsert(con, trans, sql.ToString, pc, DataVersion)
            End If
        Next

        ' This is the sum of the per-row results, and an empty table returns 0.
        Return effectedRows
    End Function

End Class
