' Reads and deletes bonus payment detail rows for one office (JimushoID, NaibuID) and one bonus
' round (Kai) for the bulk recalculation feature. Each public method builds parameterised SQL in a
' StringBuilder and runs it through the inherited ExecSelect or ExecDelete. When con is Nothing a
' connection is created; otherwise the caller's connection and transaction are used. Methods that
' take a comma-separated KanriID list share AddKanriIDParameters, which adds one parameter per ID
' to the same ParameterCollection and returns the names for the IN clause. The private builder
' functions give ExecSelect the case-sensitive DataSet that each query's result comes back in.
Imports System.Collections.Generic
Imports System.Text

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 賞与支給明細一括再計算機能で使用するデータアクセスクラス
''' </summary>
<ClassVersion("12.1.0")> _
Public Class NkyShoyoMeisaiAllReCalcDac
    Inherits DacBase

    ''' <summary>
    ''' 賞与支給情報（選択済み社員のいずれかに設定されている最新の賞与回）を取得します。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="gyomuDate">業務処理日付</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">バージョン</param>
    ''' <returns>賞与支給情報DataSet</returns>
    Public Function SelectInfoShoyoLastKai(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal gyomuDate As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet

        '変数宣言
        Dim strSql As New StringBuilder
        Dim prmCol As New ParameterCollection
        Dim sql As String

        '■パラメータ設定
        prmCol.Add("@JimushoID", jimushoID)                     '事務所ID
        prmCol.Add("@NaibuID", naibuID)                         '内部ID
        prmCol.Add("@GyomuDate", gyomuDate)                     '業務処理日付

        '■SQL作成
        strSql.Append("SELECT TOP(1) ")
        strSql.Append("      JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,ShikyuKbnID ")
        strSql.Append("      ,Tsuki ")
        strSql.Append("      ,Kai ")
        strSql.Append("      ,StartYmd ")
        strSql.Append("      ,EndYmd ")
        strSql.Append("      ,Shikyubi ")
        strSql.Append("      ,InputFlg ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM M_NkyShoyoShikyubi ")
        strSql.Append("  WHERE (JimushoID = @JimushoID) ")
        strSql.Append("      AND (NaibuID = @NaibuID) ")
        ' A row qualifies only with ShikyuKbnID 0, Tsuki 0 and InputFlg 1, and only when the
        ' passed date lies inside its StartYmd to EndYmd range.
        strSql.Append("      AND (ShikyuKbnID = 0) ")
        strSql.Append("      AND (Tsuki = 0) ")
        strSql.Append("      AND (@GyomuDate BETWEEN StartYmd AND EndYmd) ")
        strSql.Append("      AND (InputFlg = 1) ")
        ' Together with TOP(1), the descending sort keeps only the highest Kai. For example, if
        ' rows for Kai 1 and Kai 2 both qualify, only Kai 2 is returned. If nothing qualifies, the
        ' table comes back empty.
        strSql.Append("  ORDER BY Kai DESC ")
        sql = strSql.ToString()

        ' With no connection given the overload that opens its own connection runs; otherwise the
        ' query runs inside the caller's transaction, so it sees rows that transaction has already
        ' written.
        If (con Is Nothing) Then
            ' GeShoyoShikyubiTableInfo is passed as the builder of the typed DataSet that this
            ' query's result is returned in.
            Return Me.ExecSelect(sql, prmCol, AddressOf GeShoyoShikyubiTableInfo, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, prmCol, AddressOf GeShoyoShikyubiTableInfo, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与支給情報（賞与一覧画面（賞与支給情報））を取得します。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="gyomuDate">業務処理日付</param>
    ''' <param name="kai">表示回</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">バージョン</param>
    ''' <returns>データセット</returns>
    Public Function SelectInfoShoyoShainList(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal gyomuDate As String, _
                                             ByVal kai As Integer, _
                                             Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                             Optional ByVal dataVersion As Integer = 0) As DataSet

        '変数宣言
        Dim strSql As New StringBuilder
        Dim prmCol As New ParameterCollection
        Dim sql As String

        '■パラメータ設定
        prmCol.Add("@JimushoID", jimushoID)                     '事務所ID
        prmCol.Add("@NaibuID", naibuID)                         '内部ID
        prmCol.Add("@GyomuDate", gyomuDate)                     '業務処理日付
        prmCol.Add("@Kai", kai)                                 '回

        '■SQL作成
        strSql.Append("SELECT ShainInfo.KanriID ")
        strSql.Append("      ,ShainInfo.KoyouKbnID ")
        strSql.Append("      ,ShainInfo.ShainCode ")
        strSql.Append("      ,ShainInfo.ShainName ")
        strSql.Append("      ,ShoyoShikyu.Shikyubi ")
        strSql.Append("  FROM M_NkyShainInfo ShainInfo ")
        ' This is an inner join, so an employee appears only if a Tsuki 0 detail row exists for
        ' @Kai with LockFlg 0; employees whose detail row is locked or missing are left out.
        strSql.Append("      INNER JOIN T_NkyShoyoMeisai ShoyoMeisai ")
        strSql.Append("          ON ShainInfo.JimushoID = ShoyoMeisai.JimushoID ")
        strSql.Append("              AND ShainInfo.NaibuID = ShoyoMeisai.NaibuID ")
        strSql.Append("              AND ShainInfo.KanriID = ShoyoMeisai.KanriID ")
        strSql.Append("              AND ShoyoMeisai.Tsuki = 0 ")
        strSql.Append("              AND ShoyoMeisai.Kai = @Kai ")
        strSql.Append("              AND ShoyoMeisai.LockFlg = 0 ")
        ' This is a left join, so the employee row is still returned when no per-employee pay date
        ' exists for the round; Shikyubi is then NULL.
        strSql.Append("      LEFT JOIN M_NkyShainShoyoShikyubi ShoyoShikyu ")
        strSql.Append("          ON ShainInfo.JimushoID = ShoyoShikyu.JimushoID ")
        strSql.Append("              AND ShainInfo.NaibuID = ShoyoShikyu.NaibuID ")
        strSql.Append("              AND ShainInfo.KanriID = ShoyoShikyu.KanriID ")
        strSql.Append("              AND ShoyoShikyu.Tsuki = 0 ")
        strSql.Append("              AND ShoyoShikyu.Kai = @Kai ")
        strSql.Append("  WHERE (ShainInfo.JimushoID = @JimushoID) ")
        strSql.Append("      AND (ShainInfo.NaibuID = @NaibuID) ")
        ' Only employee records whose validity range contains the business date are listed, so an
        ' employee with several history rows contributes the one valid on that date.
        strSql.Append("      AND (@GyomuDate BETWEEN ShainInfo.StartYmd AND ShainInfo.EndYmd) ")
        sql = strSql.ToString()

        If (con Is Nothing) Then
            ' GeDBTableInfo supplies an untyped DataSet with a single table named T_Data, because
            ' this join result matches no typed data class.
            Return Me.ExecSelect(sql, prmCol, AddressOf GeDBTableInfo, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, prmCol, AddressOf GeDBTableInfo, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与支給明細データを取得します（一覧取得用）。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kai">表示回</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">バージョン</param>
    ''' <returns>データセット</returns>
    Public Function SelectInfoShoyoMeisai(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kai As Integer, _
                                         ByVal kanriID As String, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal dataVersion As Integer = 0) As DataSet

        '変数宣言
        Dim prmCol As New ParameterCollection
        Dim strSql As New StringBuilder
        Dim sql As String

        'パラメータの設定
        prmCol.Add("@JimushoID", jimushoID)                         '事務所ID
        prmCol.Add("@NaibuID", naibuID)                             '内部ID
        ' The hand-written clause below does not use @Tsuki; it is added for the SQL text produced
        ' by GetSelectSQL.
        prmCol.Add("@Tsuki", 0)                                     '月
        prmCol.Add("@Kai", kai)                                     '回

        'SQL文の設定

        ''賞与支給明細はベースのKey情報以外、レイアウト４連必須情報等だけになるので、データが作成されていない場合は、SELECTで拾ってこれない
        strSql.Append(Me.GetSelectSQL(New NkyShoyoMeisaiData, prmCol, "T_NkyShoyoMeisai"))

        '管理ID
        strSql.AppendFormat("    AND KanriID IN({0})", AddKanriIDParameters(kanriID, prmCol))

        ' The KanriID clause was appended starting with AND, so the combined text is valid only if
        ' GetSelectSQL's output already ends inside a WHERE clause.
        sql = strSql.ToString()

        If (IsNothing(con)) Then
            '接続文字列によってコネクションを生成
            Return Me.ExecSelect(sql, prmCol, AddressOf GetShoyoMeisaiDataSet, dataVersion)
        Else
            'コネクションが引数で渡された場合はそれを利用
            Return Me.ExecSelect(con, trans, sql, prmCol, AddressOf GetShoyoMeisaiDataSet, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与支給明細支給項目データを取得します（一覧取得用）。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kai">表示回</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">バージョン</param>
    ''' <returns>データセット</returns>
    Public Function SelectInfoShoyoMeisaiShikyu(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kai As Integer, _
                                         ByVal kanriID As String, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal dataVersion As Integer = 0) As DataSet

        '変数宣言
        Dim prmCol As New ParameterCollection
        Dim strSql As New StringBuilder
        Dim sql As String

        'パラメータの設定
        prmCol.Add("@JimushoID", jimushoID)                         '事務所ID
        prmCol.Add("@NaibuID", naibuID)                             '内部ID
        prmCol.Add("@Kai", kai)                                     '回

        'SQL文の設定
        strSql.Append("SELECT JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,Tsuki ")
        strSql.Append("      ,Kai ")
        strSql.Append("      ,KanriID ")
        strSql.Append("      ,KoyouKbnID ")
        strSql.Append("      ,KoumokuLayoutID ")
        strSql.Append("      ,KoumokuKbn ")
        strSql.Append("      ,KoumokuID ")
        strSql.Append("      ,KoumokuDisplayName ")
        strSql.Append("      ,KoumokuSetteichi ")
        strSql.Append("      ,KoumokuSetteichiKbn ")
        strSql.Append("      ,KoumokuZokuseiCode ")
        strSql.Append("      ,KoumokuKeisanKbn ")
        strSql.Append("      ,KoumokuKeisanShiki ")
        strSql.Append("      ,ShikyuHasuShori ")
        strSql.Append("      ,TitlePrintKbn ")
        strSql.Append("      ,KazeiTaisho ")
        strSql.Append("      ,HikazeiTaisho ")
        strSql.Append("      ,ChinginShukeiKbn ")
        strSql.Append("      ,HoushuShukeiKbn ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM T_NkyShoyoMeisaiShikyu ")
        ' Unlike DeleteShoyoMeisaiInfo, these conditions do not restrict Tsuki, so rows of every
        ' Tsuki value for the round and the listed KanriIDs are returned.
        strSql.Append("  WHERE JimushoID = @JimushoID ")
        strSql.Append("    AND NaibuID = @NaibuID ")
        strSql.Append("    AND Kai = @Kai ")

        '管理ID
        strSql.AppendFormat("    AND KanriID IN({0}) ", AddKanriIDParameters(kanriID, prmCol))

        ' The IN list holds the @KanriID0, @KanriID1 … names that AddKanriIDParameters put into
        ' the same prmCol, so they sit alongside @JimushoID, @NaibuID and @Kai without clashing.
        sql = strSql.ToString()

        If (IsNothing(con)) Then
            '接続文字列によってコネクションを生成
            Return Me.ExecSelect(sql, prmCol, AddressOf GetShoyoMeisaiShikyuDataSet, dataVersion)
        Else
            'コネクションが引数で渡された場合はそれを利用
            Return Me.ExecSelect(con, trans, sql, prmCol, AddressOf GetShoyoMeisaiShikyuDataSet, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与支給明細控除項目データを取得します（一覧取得用）。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kai">表示回</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">バージョン</param>
    ''' <returns>データセット</returns>
    Public Function SelectInfoShoyoMeisaiKojo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kai As Integer, _
                                         ByVal kanriID As String, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal dataVersion As Integer = 0) As DataSet

        '変数宣言
        Dim prmCol As New ParameterCollection
        Dim strSql As New StringBuilder
        Dim sql As String

        'パラメータの設定
        prmCol.Add("@JimushoID", jimushoID)                         '事務所ID
        prmCol.Add("@NaibuID", naibuID)                             '内部ID
        prmCol.Add("@Kai", kai)                                     '回

        'SQL文の設定
        strSql.Append("SELECT JimushoID ")
        strSql.Append("      ,NaibuID ")
        strSql.Append("      ,Tsuki ")
        strSql.Append("      ,Kai ")
        strSql.Append("      ,KanriID ")
        strSql.Append("      ,KoyouKbnID ")
        strSql.Append("      ,KoumokuLayoutID ")
        strSql.Append("      ,KoumokuKbn ")
        strSql.Append("      ,KoumokuID ")
        strSql.Append("      ,KoumokuDisplayName ")
        strSql.Append("      ,KoumokuSetteichi ")
        strSql.Append("      ,KoumokuSetteichiKbn ")
        strSql.Append("      ,KoumokuZokuseiCode ")
        strSql.Append("      ,KoumokuKeisanKbn ")
        strSql.Append("      ,KoumokuKeisanShiki ")
        strSql.Append("      ,KojoHasuShori ")
        strSql.Append("      ,TitlePrintKbn ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM T_NkyShoyoMeisaiKojo ")
        ' The filter follows the same pattern as the Shikyu query. The column list has
        ' KojoHasuShori in place of ShikyuHasuShori and omits the tax and aggregation flag
        ' columns.
        strSql.Append("  WHERE JimushoID = @JimushoID ")
        strSql.Append("    AND NaibuID = @NaibuID ")
        strSql.Append("    AND Kai = @Kai ")

        '管理ID
        strSql.AppendFormat("    AND KanriID IN({0}) ", AddKanriIDParameters(kanriID, prmCol))

        sql = strSql.ToString()

        If (IsNothing(con)) Then
            '接続文字列によってコネクションを生成
            Return Me.ExecSelect(sql, prmCol, AddressOf GetShoyoMeisaiKojoDataSet, dataVersion)
        Else
            'コネクションが引数で渡された場合はそれを利用
            Return Me.ExecSelect(con, trans, sql, prmCol, AddressOf GetShoyoMeisaiKojoDataSet, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与支給明細その他項目データを取得します（一覧取得用）。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kai">表示回</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">バージョン</param>
    ''' <returns>データセット</returns>
    Public Function SelectInfoShoyoMeisaiSonota(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kai As Integer, _
                                         ByVal kanriID As String, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal dataVersion As Integer = 0) As DataSet

        '変数宣言
        Dim prmCol As New ParameterCollection
        Dim strSql As New StringBuilder
        Dim sql As String

        'パラメータの設定
        prmCol.Add("@JimushoID", jimushoID)                         '事務所ID
        prmCol.Add("@NaibuID", naibuID)                             '内部ID
        prmCol.Add("@Kai", kai)                                     '回

        'SQL文の設定
        strSql.Append("SELECT JimushoID")
        strSql.Append("      ,NaibuID")
        strSql.Append("      ,Tsuki")
        strSql.Append("      ,Kai")
        strSql.Append("      ,KanriID")
        strSql.Append("      ,KoyouKbnID")
        strSql.Append("      ,KoumokuLayoutID")
        strSql.Append("      ,KoumokuKbn")
        strSql.Append("      ,KoumokuID")
        strSql.Append("      ,KoumokuDisplayName")
        strSql.Append("      ,KoumokuSetteichi")
        strSql.Append("      ,KoumokuSetteichiKbn")
        strSql.Append("      ,KoumokuZokuseiCode")
        strSql.Append("      ,TitlePrintKbn")
        strSql.Append("      ,RowVersion")
        strSql.Append("      ,LastUpdateUserID")
        strSql.Append("      ,LastUpdateTime")
        strSql.Append("  FROM T_NkyShoyoMeisaiSonota ")
        strSql.Append("  WHERE JimushoID = @JimushoID ")
        strSql.Append("    AND NaibuID = @NaibuID ")
        strSql.Append("    AND Kai = @Kai ")

        '管理ID
        strSql.AppendFormat("    AND KanriID IN({0}) ", AddKanriIDParameters(kanriID, prmCol))

        sql = strSql.ToString()

        If (IsNothing(con)) Then
            '接続文字列によってコネクションを生成
            Return Me.ExecSelect(sql, prmCol, AddressOf GetShoyoMeisaiSonotaDataSet, dataVersion)
        Else
            'コネクションが引数で渡された場合はそれを利用
            Return Me.ExecSelect(con, trans, sql, prmCol, AddressOf GetShoyoMeisaiSonotaDataSet, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与支給明細情報削除（INSERT用）。
    ''' </summary>
    ''' <param name="tableName">テーブル名</param>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kai">表示回</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">バージョン</param>
    Public Sub DeleteShoyoMeisaiInfo(ByVal tableName As String, ByVal jimushoID As String, ByVal naibuID As Integer, _
                                     ByVal kai As Integer, ByVal kanriID As String, _
                                     Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal dataVersion As Integer = 0)

        '変数宣言
        Dim prmCol As New ParameterCollection
        Dim strSql As New StringBuilder
        Dim sql As String

        'パラメータの設定
        prmCol.Add("@JimushoID", jimushoID)                         '事務所ID
        prmCol.Add("@NaibuID", naibuID)                             '内部ID
        prmCol.Add("@Kai", kai)                                     '回

        'SQL文の設定
        strSql.AppendFormat("DELETE FROM {0} ", tableName)
        strSql.Append("  WHERE JimushoID = @JimushoID ")
        strSql.Append("      AND NaibuID = @NaibuID ")
        ' Deletion is limited to Tsuki 0 rows of the given round and KanriIDs, so rows of other
        ' rounds or other Tsuki values stay in place.
        strSql.Append("      AND Tsuki = 0 ")
        strSql.Append("      AND Kai = @Kai ")
        strSql.AppendFormat("      AND KanriID IN({0})", AddKanriIDParameters(kanriID, prmCol))

        sql = strSql.ToString()

        ' As in the selects, supplying con makes the delete part of the caller's transaction;
        ' committing or rolling it back is left to that caller.
        If (IsNothing(con)) Then
            '接続文字列によってコネクションを生成
            Me.ExecDelete(sql, prmCol, dataVersion)
        Else
            'コネクションが引数で渡された場合はそれを利用
            Me.ExecDelete(con, trans, sql, prmCol, dataVersion)
        End If
    End Sub

    ''' <summary>
    ''' カンマ区切りの管理IDをパラメータとして設定し、IN句用のパラメータ名の並びを返します。
    ''' </summary>
    ''' <param name="kanriID">管理ID（カンマ区切り）</param>
    ''' <param name="prmCol">パラメータコレクション</param>
    ''' <returns>IN句用のパラメータ名の並び</returns>
    Private Function AddKanriIDParameters(ByVal kanriID As String, ByVal prmCol As ParameterCollection) As String
        Dim names As New List(Of String)
        ' kanriID must not be Nothing, because Split is called on it directly. An empty string
        ' still yields one empty item, so the clause becomes IN(@KanriID0) with an empty value
        ' rather than an empty list.
        Dim items As String() = kanriID.Split(","c)
        For i As Integer = 0 To items.Length - 1
            Dim item As String = items(i).Trim()
            ' An N' prefix followed by a quoted body (at least three characters) loses only the N,
            ' so the quote check below then applies. For example, N'B''02' becomes 'B''02'.
            If item.StartsWith("N'") AndAlso item.Length >= 3 AndAlso item.EndsWith("'") Then
                item = item.Substring(1)
            End If
            ' Surrounding single quotes are removed, and doubled quotes inside are collapsed to
            ' one. Continuing the example, 'B''02' becomes B'02, and 'A01' becomes A01. Unquoted
            ' items are passed as they are after trimming.
            If item.Length >= 2 AndAlso item.StartsWith("'") AndAlso item.EndsWith("'") Then
                item = item.Substring(1, item.Length - 2).Replace("''", "'")
            End If
            ' Names are numbered by the item's position, so the input "'A01', N'B''02'" produces
            ' @KanriID0 = A01 and @KanriID1 = B'02. Each call therefore needs a fresh prmCol, or
            ' the names would repeat.
            Dim name As String = "@KanriID" & i.ToString()
            prmCol.Add(name, item)
            names.Add(name)
        Next
        ' The names are joined with commas, for example "@KanriID0,@KanriID1", ready to be placed
        ' inside IN( ).
        Return String.Join(",", names)
    End Function

    ''' <summary>
    ''' DB取得用テーブル取得
    ''' </summary>
    ''' <returns>DataSet（データテーブルのみ）</returns>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As New DataSet
        ' The table is created empty and named T_Data, which is the name callers use to reach the
        ' result.
        ds.Tables.Add("T_Data")
        ' CaseSensitive makes string comparisons in this DataSet, such as Select filters and
        ' sorting, distinguish upper and lower case.
        ds.CaseSensitive = True

        Return ds
    End Function

    ''' <summary>
    ''' 賞与支給情報テーブルの構造を持つデータセットを返します。
    ''' </summary>
    ''' <returns>賞与支給情報テーブルの構造を持つデータセット</returns>
    Private Function GeShoyoShikyubiTableInfo() As DataSet
        ' A new typed NkyShoyoShikyubiData is built on every call, so each query gets its own
        ' instance, also set to case-sensitive comparison.
        Dim ds As New NkyShoyoShikyubiData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' NkyShoyoMeisai用のデータ格納先となるデータセット取得
    ''' </summary>
    ''' <returns>NkyShoyoMeisai用のデータセット</returns>
    Private Function GetShoyoMeisaiDataSet() As DataSet
        ' The typed NkyShoyoMeisaiData is used here because the SQL from GetSelectSQL was built
        ' from the same type.
        Dim ds As New NkyShoyoMeisaiData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' NkyShoyoMeisaiShikyu用のデータ格納先となるデータセット取得
    ''' </summary>
    ''' <returns>NkyShoyoMeisaiShikyu用のデータセット</returns>
    Private Function GetShoyoMeisaiShikyuDataSet() As DataSet
        ' The typed set's columns correspond to the Shikyu query's column list.
        Dim ds As New NkyShoyoMeisaiShikyuData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' NkyShoyoMeisaiKojo用のデータ格納先となるデータセット取得
    ''' </summary>
    ''' <returns>NkyShoyoMeisaiKojo用のデータセット</returns>
    Private Function GetShoyoMeisaiKojoDataSet() As DataSet
        ' The typed set's columns correspond to the Kojo query's column list.
        Dim ds As New NkyShoyoMeisaiKojoData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' NkyShoyoMeisaiSonota用のデータ格納先となるデータセット取得
    ''' </summary>
    ''' <returns>NkyShoyoMeisaiSonota用のデータセット</returns>
    Private Function GetShoyoMeisaiSonotaDataSet() As DataSet
        ' The typed set's columns correspond to the Sonota query's column list.
        Dim ds As New NkyShoyoMeisaiSonotaData
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
