' Copies payroll master rows for one office and internal ID from one period to another within the
' same table, using one INSERT ... SELECT statement per table. Three methods copy the monthly
' salary unit-price, payment and deduction tables by rewriting Tsuki. Two methods copy the bonus
' payment and deduction tables by rewriting Kai. Every other column, including the last-update
' user and time, is carried over unchanged. Each method builds its SQL and named parameters
' locally. It then runs the statement either by itself or on a caller's open connection and
' transaction, so several copies can be committed or rolled back together.
Option Explicit On
Option Strict On

Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' The class has no fields and each call stands alone, so the copy methods can run in any order.
''' Making several of them atomic depends only on passing the same connection and transaction to
''' each.
''' </summary>
<ClassVersionAttribute("1.0.45")> Public Class NkyDataIkoKomonsakiDac
    Inherits Framework.DataAccess.DacBase

#Region "シフト月からのインサート"
    ''' <summary>
    ''' 取込月の社員給与単価マスタ情報を、新シフト月として複写します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="orgTsuki">コピー元取込月</param>
    ''' <param name="cpyTsuki">コピー先シフト月</param>
    ''' <param name="con">トランザクションの処理をするコネクション オブションです。渡されるコネクションは、既にオープンしていることが条件です。</param>
    ''' <param name="trans">トランザクション オブションです。</param>
    ''' <param name="DataVersion">データバージョン ResourceLoc.DATAVERSION_NONE、ResourceLoc.DATAVERSION_SECURE</param>
    ''' <remarks></remarks>
    Public Sub InsertSelectShainKyuyoTanka(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal orgTsuki As Integer, ByVal cpyTsuki As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing)
        '社員労務状況マスタは日付を持たないためコピーは不要、他詳細テーブルのみコピー
        Dim sql As New StringBuilder
        Dim cmdText As String
        Dim cmdParameters As New ParameterCollection

        '-------------------------------------------------------------------------------
        ' 取込月の社員給与単価マスタデータをシフト月としてコピーし、INSERT
        '-------------------------------------------------------------------------------
        'コマンドテキストの編集
        sql.Append("insert into M_NkyShainKyuyoTanka (")
        ' The insert column list and the select list below must keep the same order and count.
        ' INSERT ... SELECT matches them by position, not by name, so a new column has to go into
        ' both lists at the same place.
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        sql.Append("Tsuki,")
        sql.Append("Kai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Tanka,")
        sql.Append("KoumokuKeisanKbn,")
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime ")
        sql.Append(") ")
        sql.Append("select ")
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        ' The target month is put in as a constant in the Tsuki position, and it is the only value
        ' that differs between a source row and its copy. Example: orgTsuki 4 and cpyTsuki 5
        ' duplicate every Tsuki 4 row of this office and internal ID as a Tsuki 5 row, and the
        ' Tsuki 4 rows stay untouched.
        sql.Append("@cpyTsuki,")
        sql.Append("Kai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Tanka,")
        sql.Append("KoumokuKeisanKbn,")
        ' Last-update user and time come from the source row rather than from the current user or
        ' clock, so a copy shows when its source was last changed.
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime ")
        sql.Append("from M_NkyShainKyuyoTanka ")
        ' If no row matches, the statement inserts nothing. Nothing removes rows already at the
        ' target month first, so running the copy twice inserts the source rows again unless a
        ' table constraint rejects them.
        sql.Append("where JimushoID = @JimushoID ")
        sql.Append("and NaibuID = @NaibuID ")
        sql.Append("and Tsuki=@orgTsuki ")
        cmdText = sql.ToString()

        '検索条件の初期化
        cmdParameters.Add("@JimushoID", JimushoID)
        ' These names must match the placeholders in the text: @cpyTsuki is used in the select
        ' list and the other three in the WHERE clause.
        cmdParameters.Add("@NaibuID", NaibuID)
        cmdParameters.Add("@orgTsuki", orgTsuki)
        cmdParameters.Add("@cpyTsuki", cpyTsuki)

        'コマンドの実行 ※トランザクション オブションがある場合
        If con Is Nothing Then
            ' Without a connection, trans is not passed on at all, so a transaction given without
            ' a connection has no effect here.
            ExecInsert(cmdText, cmdParameters, DataVersion)
        Else
            ' With a connection, the copy runs on the caller's connection and transaction and
            ' joins the caller's unit of work; the connection must already be open.
            ExecInsert(con, trans, cmdText, cmdParameters, DataVersion)
        End If
    End Sub

    ''' <summary>
    ''' 取込月の社員給与支給マスタ情報を、新シフト月として複写します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="orgTsuki">コピー元取込月</param>
    ''' <param name="cpyTsuki">コピー先シフト月</param>
    ''' <param name="con">トランザクションの処理をするコネクション オブションです。渡されるコネクションは、既にオープンしていることが条件です。</param>
    ''' <param name="trans">トランザクション オブションです。</param>
    ''' <param name="DataVersion">データバージョン ResourceLoc.DATAVERSION_NONE、ResourceLoc.DATAVERSION_SECURE</param>
    ''' <remarks></remarks>
    Public Sub InsertSelectShainKyuyoShikyu(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal orgTsuki As Integer, ByVal cpyTsuki As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing)
        '社員労務状況マスタは日付を持たないためコピーは不要、他詳細テーブルのみコピー
        Dim sql As New StringBuilder
        Dim cmdText As String
        Dim cmdParameters As New ParameterCollection

        '-------------------------------------------------------------------------------
        ' 取込月の社員給与支給マスタデータをシフト月としてコピーし、INSERT
        '-------------------------------------------------------------------------------
        'コマンドテキストの編集
        sql.Append("insert into M_NkyShainKyuyoShikyu (")
        ' The column layout matches the unit-price table, with Shikyu in place of Tanka. Both
        ' lists must keep this order because the insert pairs columns by position.
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        sql.Append("Tsuki,")
        sql.Append("Kai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Shikyu,")
        sql.Append("KoumokuKeisanKbn,")
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime")
        sql.Append(") ")
        sql.Append("select ")
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        ' Only Tsuki changes between a source row and its copy; for example, orgTsuki 4 to
        ' cpyTsuki 5 leaves the Tsuki 4 payment rows in place beside their new copies.
        sql.Append("@cpyTsuki,")
        sql.Append("Kai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Shikyu,")
        sql.Append("KoumokuKeisanKbn,")
        ' The source row's update user and time are kept as they are, not restamped.
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime ")
        sql.Append("from M_NkyShainKyuyoShikyu ")
        sql.Append("where JimushoID = @JimushoID ")
        sql.Append("and NaibuID = @NaibuID ")
        ' Rows already at the target month are not cleared beforehand, and an empty source month
        ' inserts nothing.
        sql.Append("and Tsuki=@orgTsuki ")
        cmdText = sql.ToString()

        '検索条件の初期化
        cmdParameters.Add("@JimushoID", JimushoID)
        cmdParameters.Add("@NaibuID", NaibuID)
        cmdParameters.Add("@orgTsuki", orgTsuki)
        cmdParameters.Add("@cpyTsuki", cpyTsuki)

        'コマンドの実行 ※トランザクション オブションがある場合
        If con Is Nothing Then
            ExecInsert(cmdText, cmdParameters, DataVersion)
        Else
            ' The caller's open connection and transaction are used here; in the other branch
            ' trans is ignored.
            ExecInsert(con, trans, cmdText, cmdParameters, DataVersion)
        End If
    End Sub

    ''' <summary>
    ''' 取込月の社員給与控除マスタ情報を、新シフト月として複写します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="orgTsuki">コピー元取込月</param>
    ''' <param name="cpyTsuki">コピー先シフト月</param>
    ''' <param name="con">トランザクションの処理をするコネクション オブションです。渡されるコネクションは、既にオープンしていることが条件です。</param>
    ''' <param name="trans">トランザクション オブションです。</param>
    ''' <param name="DataVersion">データバージョン ResourceLoc.DATAVERSION_NONE、ResourceLoc.DATAVERSION_SECURE</param>
    ''' <remarks></remarks>
    Public Sub InsertSelectShainKyuyoKojo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal orgTsuki As Integer, ByVal cpyTsuki As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing)
        '社員労務状況マスタは日付を持たないためコピーは不要、他詳細テーブルのみコピー
        Dim sql As New StringBuilder
        Dim cmdText As String
        Dim cmdParameters As New ParameterCollection

        '-------------------------------------------------------------------------------
        ' 取込月の社員給与控除マスタデータをシフト月としてコピーし、INSERT
        '-------------------------------------------------------------------------------
        'コマンドテキストの編集
        sql.Append("insert into M_NkyShainKyuyoKojo (")
        ' The layout matches the unit-price table, with Kojo in place of Tanka, and it pairs with
        ' the select list by position.
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        sql.Append("Tsuki,")
        sql.Append("Kai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Kojo,")
        sql.Append("KoumokuKeisanKbn,")
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime ")
        sql.Append(") ")
        sql.Append("select ")
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        ' The target month replaces Tsuki; all other values, including Kojo and the update stamp,
        ' are copied unchanged.
        sql.Append("@cpyTsuki,")
        sql.Append("Kai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Kojo,")
        sql.Append("KoumokuKeisanKbn,")
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime ")
        sql.Append("from M_NkyShainKyuyoKojo ")
        sql.Append("where JimushoID = @JimushoID ")
        sql.Append("and NaibuID = @NaibuID ")
        ' Only rows of the given office, internal ID and source month are copied; with no match
        ' nothing is inserted.
        sql.Append("and Tsuki=@orgTsuki ")
        cmdText = sql.ToString()

        '検索条件の初期化
        cmdParameters.Add("@JimushoID", JimushoID)
        cmdParameters.Add("@NaibuID", NaibuID)
        cmdParameters.Add("@orgTsuki", orgTsuki)
        cmdParameters.Add("@cpyTsuki", cpyTsuki)

        'コマンドの実行 ※トランザクション オブションがある場合
        If con Is Nothing Then
            ExecInsert(cmdText, cmdParameters, DataVersion)
        Else
            ' Passing the same connection and transaction to all three monthly copies lets them
            ' commit or roll back as one.
            ExecInsert(con, trans, cmdText, cmdParameters, DataVersion)
        End If
    End Sub

#End Region

#Region "回からのインサート"
    ''' <summary>
    ''' コピー元回の社員賞与支給マスタ情報を、コピー先回を指定して複写します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="orgKai">コピー元回</param>
    ''' <param name="cpyKai">コピー先回</param>
    ''' <param name="con">トランザクションの処理をするコネクション オブションです。渡されるコネクションは、既にオープンしていることが条件です。</param>
    ''' <param name="trans">トランザクション オブションです。</param>
    ''' <param name="DataVersion">データバージョン ResourceLoc.DATAVERSION_NONE、ResourceLoc.DATAVERSION_SECURE</param>
    ''' <remarks></remarks>
    Public Sub InsertSelectShainShoyoShikyu(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal orgKai As Integer, ByVal cpyKai As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing)
        ' This method copies between rounds rather than months: Kai is the rewritten column and
        ' Tsuki is copied from each source row.
        Dim sql As New StringBuilder
        Dim cmdText As String
        Dim cmdParameters As New ParameterCollection

        '-------------------------------------------------------------------------------
        ' コピー元回の支給データをコピー先回としてコピーし、INSERT
        '-------------------------------------------------------------------------------
        'コマンドテキストの編集
        sql.Append("insert into M_NkyShainShoyoShikyu (")
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        sql.Append("Tsuki,")
        sql.Append("Kai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Shikyu,")
        sql.Append("KoumokuKeisanKbn,")
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime ")
        sql.Append(") ")
        sql.Append("select ")
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        sql.Append("Tsuki,")
        ' Example: orgKai 1 and cpyKai 2 insert a copy of every Kai 1 row of this office and
        ' internal ID with Kai 2. Each copy keeps its own Tsuki, so source rows from every month
        ' move to round 2 together.
        sql.Append("@cpyKai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Shikyu,")
        sql.Append("KoumokuKeisanKbn,")
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime ")
        sql.Append("from M_NkyShainShoyoShikyu ")
        sql.Append("where JimushoID = @JimushoID ")
        sql.Append("and NaibuID = @NaibuID ")
        ' The filter does not restrict Tsuki, so the copy covers all months that have the source
        ' round. Existing target-round rows are not removed first.
        sql.Append("and Kai=@orgKai ")
        cmdText = sql.ToString()

        '検索条件の初期化
        cmdParameters.Add("@JimushoID", JimushoID)
        cmdParameters.Add("@NaibuID", NaibuID)
        cmdParameters.Add("@orgKai", orgKai)
        cmdParameters.Add("@cpyKai", cpyKai)

        'コマンドの実行 ※トランザクション オブションがある場合
        If con Is Nothing Then
            ExecInsert(cmdText, cmdParameters, DataVersion)
        Else
            ' The caller's open connection and transaction are used; in the other branch the
            ' command runs without them.
            ExecInsert(con, trans, cmdText, cmdParameters, DataVersion)
        End If
    End Sub

    ''' <summary>
    ''' コピー元回の控除データをコピーし
    ''' 複写する目的回を指定して登録します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="orgKai">コピー元回</param>
    ''' <param name="cpyKai">コピー先回</param>
    ''' <param name="con">トランザクションの処理をするコネクション オブションです。渡されるコネクションは、既にオープンしていることが条件です。</param>
    ''' <param name="trans">トランザクション オブションです。</param>
    ''' <param name="DataVersion">データバージョン ResourceLoc.DATAVERSION_NONE、ResourceLoc.DATAVERSION_SECURE</param>
    ''' <remarks></remarks>
    Public Sub InsertSelectShainShoyoKojo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal orgKai As Integer, ByVal cpyKai As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing)
        Dim sql As New StringBuilder
        Dim cmdText As String
        Dim cmdParameters As New ParameterCollection

        '-------------------------------------------------------------------------------
        ' コピー元回の控除データをコピー先回としてコピーし、INSERT
        '-------------------------------------------------------------------------------
        'コマンドテキストの編集
        sql.Append("insert into M_NkyShainShoyoKojo (")
        ' The bonus deduction table has the same layout as the bonus payment table, with Kojo as
        ' the value column. Both lists must stay aligned by position.
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        sql.Append("Tsuki,")
        sql.Append("Kai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Kojo,")
        sql.Append("KoumokuKeisanKbn,")
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime")
        sql.Append(") ")
        sql.Append("select ")
        sql.Append("JimushoID,")
        sql.Append("NaibuID,")
        sql.Append("KanriID,")
        sql.Append("Tsuki,")
        ' Only Kai is rewritten; Tsuki, Kojo and the update stamp are taken from each source row
        ' as they are.
        sql.Append("@cpyKai,")
        sql.Append("KoumokuKbn,")
        sql.Append("KoumokuID,")
        sql.Append("StartYmd,")
        sql.Append("EndYmd,")
        sql.Append("Kojo,")
        sql.Append("KoumokuKeisanKbn,")
        sql.Append("LastUpdateUserID,")
        sql.Append("LastUpdateTime ")
        sql.Append("from M_NkyShainShoyoKojo ")
        sql.Append("where JimushoID = @JimushoID ")
        sql.Append("and NaibuID = @NaibuID ")
        ' An empty source round inserts nothing, and running the copy again adds the rows a second
        ' time unless a constraint stops it.
        sql.Append("and Kai=@orgKai ")
        cmdText = sql.ToString()

        '検索条件の初期化
        cmdParameters.Add("@JimushoID", JimushoID)
        cmdParameters.Add("@NaibuID", NaibuID)
        cmdParameters.Add("@orgKai", orgKai)
        cmdParameters.Add("@cpyKai", cpyKai)

        'コマンドの実行 ※トランザクション オブションがある場合
        If con Is Nothing Then
            ' With a connection, the bonus deduction copy can share a transaction with the bonus
            ' payment copy.
            ExecInsert(cmdText, cmdParameters, DataVersion)
        Else
            ExecInsert(con, trans, cmdText, cmdParameters, DataVersion)
        End If
    End Sub

#End Region

End Class
