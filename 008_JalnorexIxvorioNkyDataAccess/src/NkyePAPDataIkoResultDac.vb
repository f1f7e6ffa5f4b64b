' Reads a fixed set of tables from a given connection into one untyped DataSet, and deletes a
' client's existing payroll and employee rows. getConvSource stores the year in the targetNendo
' field, then calls fifteen table loaders in a fixed order; seven of them filter by that field, so
' the public loaders depend on whatever value it last held. Every loader passes through
' ExecuteSelect, which names the result table and wraps failures in Pap05DBException. Deletes run
' either as raw DELETEs keyed by updater ID or through DeleteDataEach, which calls
' INkyDac.DeleteInfo for the user's office and client.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' 移行元EssamDBデータDacクラス
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyePAPDataIkoResultDac
    Inherits DacBase

    ' 対象年度格納
    Private targetNendo As String         '対象の年度

    '//**************************************************<<CS>>*
    '/// <summary>
    '///     コンストラクタ
    '///     ・コンストラクタ
    '/// </summary>
    '/// <returns>なし</returns>
    Public Sub New()

        '初期化
        targetNendo = ""

    End Sub

    '//**************************************************<<GES>>*
    '/// <summary>
    '///     移行元EssamDBデータ取得
    '///     ・データセットに移行元EssamDBのデータ取得処理
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <returns>データセット(DataSet)</returns>
    Public Function getConvSource(ByVal con As SqlConnection, Optional ByVal nendo As String = Nothing) As DataSet

        'データセットオブジェクト
        Dim ds As New DataSet

        'メンバ変数：対象年度格納
        targetNendo = nendo

        'テーブルデータセット：KAI
        getKAItblData(con, ds)

        'テーブルデータセット：YKB
        getYKBtblData(con, ds)

        'テーブルデータセット：ZZSHG
        getZZSHGtblData(con, ds)

        'テーブルデータセット：ZZYSK
        getZZYSKtblData(con, ds)

        'テーブルデータセット：NOF
        getNOFtblData(con, ds)

        'テーブルデータセット：JGI
        getJGItblData(con, ds)

        'テーブルデータセット：GIN
        getGINtblData(con, ds)

        'テーブルデータセット：TEN
        getTENtblData(con, ds)

        'テーブルデータセット：SBI
        getSBItblData(con, ds)

        'テーブルデータセット：KOM
        getKOMtblData(con, ds)

        'テーブルデータセット：ZZPER
        getZZPERtblData(con, ds)

        'テーブルデータセット：FUY
        getFUYtblData(con, ds)

        'テーブルデータセット：SHA
        getSHAtblData(con, ds)

        'テーブルデータセット：ZZTNP
        getZZTNPtblData(con, ds)

        'テーブルデータセット：SAR
        getSARtblData(con, ds)


        'データセットオブジェクト返却
        Return ds

    End Function


    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     KAIテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりKAIテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getKAItblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM KAI ")

        Dim sqlstr As String = sql.ToString

        ' This is an unfiltered read. The rows land in a DataSet table named KAI because
        ' ExecuteSelect maps the adapter's default table name to that string.
        ExecuteSelect(con, sqlstr, "KAI", ds)

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     YKBテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりYKBテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getYKBtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM YKB ")

        Dim sqlstr As String = sql.ToString

        ' This is also unfiltered; targetNendo has no effect on YKB.
        ExecuteSelect(con, sqlstr, "YKB", ds)

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     ZZSHGテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりZZSHGテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getZZSHGtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection
        ' A fresh list is created on each call, so a parameter from an earlier loader never
        ' carries over; a SqlParameter cannot be added to a second command's collection.
        Dim params As New List(Of SqlParameter)

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM ZZSHG ")
        ' VB string comparison treats Nothing like an empty string, so a year that is Nothing or
        ' empty omits the WHERE clause and loads all years. Otherwise only rows whose nendo equals
        ' targetNendo are read, with the value sent as a parameter and not placed in the SQL text.
        If Not targetNendo Is Nothing And targetNendo <> "" Then
            sql.Append("WHERE nendo = @nendo ")
            params.Add(New SqlParameter("@nendo", targetNendo))
        End If

        Dim sqlstr As String = sql.ToString

        ' When no filter was added, params.ToArray() yields an empty array, which adds nothing to
        ' the command.
        ExecuteSelect(con, sqlstr, "ZZSHG", ds, params.ToArray())

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     ZZYSKテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりZZYSKテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getZZYSKtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection
        Dim params As New List(Of SqlParameter)

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM ZZYSK ")
        ' This uses the same year filter as ZZSHG, on the nendo column.
        If Not targetNendo Is Nothing And targetNendo <> "" Then
            sql.Append("WHERE nendo = @nendo ")
            params.Add(New SqlParameter("@nendo", targetNendo))
        End If

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "ZZYSK", ds, params.ToArray())

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     NOFテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりNOFテーブルからデータを取得する。
    '///     　NFLG=TRUE（1）のもの
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getNOFtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM NOF ")
        ' Only rows with nflg equal to 1 are read; the year field is not consulted.
        sql.Append("WHERE nflg = 1 ")

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "NOF", ds)

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     JGI,GIN,TENの関連テーブル取得データセット設定
    '///     ・移行元EssamDBのDBより、関連をキーにJGI,GIN,TENの３テーブルから
    '///     ・データを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getJGItblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        ' This is an inner join of three tables. A JGI row appears once for each TEN row that
        ' shares both gcode and scode, and only when GIN also has that gcode. SELECT * puts the
        ' columns of all three tables into one DataSet table named JGI; repeated column names such
        ' as gcode receive numbered names from the adapter when it fills the table.
        sql.Append("FROM JGI, GIN, TEN ")
        sql.Append("WHERE GIN.gcode = JGI.gcode ")
        sql.Append("AND JGI.gcode = TEN.gcode ")
        sql.Append("AND JGI.scode = TEN.scode ")

        Dim sqlstr As String = sql.ToString

        ' The result table is named JGI even though its columns come from GIN and TEN as well.
        ExecuteSelect(con, sqlstr, "JGI", ds)

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     GINテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりGINテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getGINtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        ' DISTINCT on gcode and gname collapses the duplicates that the join with TEN and PGS
        ' produces. Each GIN row with gkb = 1 that has at least one matching TEN and PGS pair
        ' therefore appears once.
        sql.Append("SELECT DISTINCT GIN.gcode, GIN.gname ")
        sql.Append("FROM GIN, TEN, PGS ")
        sql.Append("WHERE GIN.gcode = TEN.gcode ")
        sql.Append("AND GIN.gcode = PGS.gcode ")
        sql.Append("AND TEN.scode = PGS.scode ")
        sql.Append("AND GIN.gkb = 1 ")

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "GIN", ds)

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     TENテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりTENテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getTENtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        ' This uses the same join and gkb filter as getGINtblData, but without DISTINCT and with
        ' all columns. The TEN table therefore holds one row per matching GIN, TEN and PGS
        ' combination, carrying the columns of all three.
        sql.Append("FROM GIN, TEN, PGS ")
        sql.Append("WHERE GIN.gcode = TEN.gcode ")
        sql.Append("AND GIN.gcode = PGS.gcode ")
        sql.Append("AND TEN.scode = PGS.scode ")
        sql.Append("AND GIN.gkb = 1 ")

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "TEN", ds)

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     SBIテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりSBIテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getSBItblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection
        Dim params As New List(Of SqlParameter)

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM SBI ")
        ' This is the same optional year filter on nendo as the other year-filtered loaders.
        If Not targetNendo Is Nothing And targetNendo <> "" Then
            sql.Append("WHERE nendo = @nendo ")
            params.Add(New SqlParameter("@nendo", targetNendo))
        End If

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "SBI", ds, params.ToArray())

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     KOMテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりKOMテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getKOMtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM KOM ")

        Dim sqlstr As String = sql.ToString

        ' This is an unfiltered read into KOM.
        ExecuteSelect(con, sqlstr, "KOM", ds)

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     ZZPERテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりZZPERテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getZZPERtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection
        Dim params As New List(Of SqlParameter)

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM ZZPER ")
        If Not targetNendo Is Nothing And targetNendo <> "" Then
            sql.Append("WHERE nendo = @nendo ")
            params.Add(New SqlParameter("@nendo", targetNendo))
        End If
        ' ORDER BY is appended after the optional WHERE, so the text is valid either way: with a
        ' year it reads SELECT * FROM ZZPER WHERE nendo = @nendo ORDER BY pcode ASC, and without
        ' one it reads SELECT * FROM ZZPER ORDER BY pcode ASC.
        sql.Append("ORDER BY pcode ASC ")

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "ZZPER", ds, params.ToArray())

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     FUYテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりFUYテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getFUYtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM FUY ")

        Dim sqlstr As String = sql.ToString

        ' FUY is read whole, whatever targetNendo holds.
        ExecuteSelect(con, sqlstr, "FUY", ds)

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     SHAテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりSHAテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getSHAtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection
        Dim params As New List(Of SqlParameter)

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM SHA ")
        If Not targetNendo Is Nothing And targetNendo <> "" Then
            ' SHA keeps its year in column yy, so targetNendo is compared against yy instead of
            ' nendo; the parameter keeps the name @nendo.
            sql.Append("WHERE yy = @nendo ")
            params.Add(New SqlParameter("@nendo", targetNendo))
        End If

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "SHA", ds, params.ToArray())

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     ZZTNPテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりZZTNPテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getZZTNPtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection
        Dim params As New List(Of SqlParameter)

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM ZZTNP ")
        ' This is the same nendo filter as the other year-filtered loaders.
        If Not targetNendo Is Nothing And targetNendo <> "" Then
            sql.Append("WHERE nendo = @nendo ")
            params.Add(New SqlParameter("@nendo", targetNendo))
        End If

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "ZZTNP", ds, params.ToArray())

    End Sub

    '//**************************************************<<GTS>>*
    '/// <summary>
    '///     SARテーブル取得データセット設定
    '///     ・移行元EssamDBのDBよりSARテーブルからデータを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="ds">：データセット(DataSet)</param>
    '/// <returns>なし</returns>
    Public Sub getSARtblData(ByVal con As SqlConnection, ByRef ds As DataSet)

        ' パラメータ設定
        Dim prm As New ParameterCollection
        Dim params As New List(Of SqlParameter)

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT * ")
        sql.Append("FROM SAR ")
        ' SAR is the last of the seven year-filtered loaders that getConvSource calls.
        If Not targetNendo Is Nothing And targetNendo <> "" Then
            sql.Append("WHERE nendo = @nendo ")
            params.Add(New SqlParameter("@nendo", targetNendo))
        End If

        Dim sqlstr As String = sql.ToString

        ExecuteSelect(con, sqlstr, "SAR", ds, params.ToArray())

    End Sub

#Region "指定データしてNaibuIDを取得"

    '//**************************************************<<GIS>>*
    '/// <summary>
    '///     顧問先情報取得
    '///     ・顧問先情報から、NaibuIDを取得する。
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="KomonsakiID">：顧問先NoID</param>
    '/// <param name="nendo">：対象年度</param>
    '/// <returns>内部ID</returns>
    Public Function getNaibuIDFromM_CmmKomonsakiInfo(ByVal con As SqlConnection, ByVal komonsakiID As String, _
                                                     ByVal nendo As String) As Integer

        ' パラメータ設定
        Dim prm As New ParameterCollection

        ' データセット
        Dim ds As New DataSet

        ' naibuID is assigned only when a row is found; the other branch throws, so the method
        ' returns only a value that was read from a row.
        Dim naibuID As Integer

        Dim sqlstr As String

        ' SQL文字列生成
        Dim sql As New StringBuilder

        sql.Append("SELECT * ")
        sql.Append("FROM M_CmmKomonsakiInfo ")
        sql.Append("WHERE KomonsakiID = @KomonsakiID AND ")
        ' /01/01 and /12/31 are appended to the given year, and FromJigyoNendo must fall between
        ' them inclusive. For a nendo of "N", the bounds are "N/01/01" and "N/12/31", converted by
        ' the server for comparison with the column.
        sql.Append("FromJigyoNendo BETWEEN @FromYmd AND @ToYmd ")

        'STRING変換
        sqlstr = sql.ToString

        ' The parameters are built inline here instead of through targetNendo, so this lookup
        ' ignores the year set by getConvSource.
        ExecuteSelect(con, sqlstr, "M_CmmKomonsakiInfo", ds, New SqlParameter() { _
            New SqlParameter("@KomonsakiID", komonsakiID), _
            New SqlParameter("@FromYmd", nendo & "/01/01"), _
            New SqlParameter("@ToYmd", nendo & "/12/31")})

        ' There is no ORDER BY, so when several rows match, NaibuID comes from whichever row the
        ' server returns first. When no row matches, a Pap05Exception is raised whose message says
        ' the entered client number does not exist in the database.
        If ds.Tables("M_CmmKomonsakiInfo").Rows.Count > 0 Then
            naibuID = NullReplace.NInt(ds.Tables("M_CmmKomonsakiInfo").Rows(0).Item("NaibuID"))
        Else
            Throw New Pap05Exception("入力された移行先顧問先Noがデータベースに存在しません。")
        End If

        Return naibuID

    End Function

#End Region

#Region "指定データの削除"

    '//**************************************************<<GDS>>*
    '/// <summary>
    '///     給与履歴データ削除
    '///     ・給与不要データを削除する(各給与明細を削除)
    '/// </summary>
    '/// <param name="lastUpdateUserID">最終更新者ID</param>
    '/// <param name="con">SQL Server への接続</param>
    '/// <param name="trans">SQL トランザクション</param>
    '/// <param name="dataVersion">データバージョン</param>
    '/// <returns>更新されたレコードの件数</returns>
    Public Function DeleteNotUseMeisaiInfo(ByVal lastUpdateUserID As String, _
                                            Optional ByVal con As SqlConnection = Nothing, _
                                            Optional ByVal trans As SqlTransaction = Nothing, _
                                            Optional ByVal DataVersion As Integer = 0) As Boolean

        Dim prm As New ParameterCollection

        '-- Delete
        Dim sql As String = ""
        ' {0} is the table-name slot filled by String.Format on each call. For T_NkyKyuyoMeisai
        ' the text becomes DELETE FROM T_NkyKyuyoMeisai WHERE LastUpdateUserID =
        ' @LastUpdateUserID.
        sql += "DELETE FROM {0} "
        sql += "WHERE LastUpdateUserID = @LastUpdateUserID "
        ' The single parameter set serves all ten deletes, so each delete removes the rows stamped
        ' with the same updater ID.
        prm.Add("@LastUpdateUserID", lastUpdateUserID)

        If con Is Nothing Then
            ' Six salary detail tables are cleared first, then four bonus detail tables. The row
            ' counts returned by the helper are discarded.
            Me.ExecDelete(String.Format(sql, "T_NkyKyuyoMeisai"), prm, DataVersion)             '給与明細（基本）テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyKyuyoMeisaiKintai"), prm, DataVersion)       '給与明細（勤怠）テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyKyuyoMeisaiTanka"), prm, DataVersion)        '給与明細（単価）テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyKyuyoMeisaiShikyu"), prm, DataVersion)       '給与明細（支給）テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyKyuyoMeisaiKojo"), prm, DataVersion)         '給与明細（控除)テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyKyuyoMeisaiSonota"), prm, DataVersion)       '給与明細（その他）テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyShoyoMeisai"), prm, DataVersion)             '賞与明細（基本）テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyShoyoMeisaiShikyu"), prm, DataVersion)      '賞与明細（支給）テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyShoyoMeisaiKojo"), prm, DataVersion)        '賞与明細（控除）テーブル
            Me.ExecDelete(String.Format(sql, "T_NkyShoyoMeisaiSonota"), prm, DataVersion)      '賞与明細（その他）テーブル
        Else
            ' The same ten tables are cleared in the same order, with the caller's connection and
            ' transaction passed to each delete.
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyKyuyoMeisai"), prm, DataVersion)             '給与明細（基本）テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyKyuyoMeisaiKintai"), prm, DataVersion)       '給与明細（勤怠）テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyKyuyoMeisaiTanka"), prm, DataVersion)        '給与明細（単価）テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyKyuyoMeisaiShikyu"), prm, DataVersion)       '給与明細（支給）テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyKyuyoMeisaiKojo"), prm, DataVersion)         '給与明細（控除)テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyKyuyoMeisaiSonota"), prm, DataVersion)       '給与明細（その他）テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyShoyoMeisai"), prm, DataVersion)             '賞与明細（基本）テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyShoyoMeisaiShikyu"), prm, DataVersion)      '賞与明細（支給）テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyShoyoMeisaiKojo"), prm, DataVersion)        '賞与明細（控除）テーブル
            Me.ExecDelete(con, trans, String.Format(sql, "T_NkyShoyoMeisaiSonota"), prm, DataVersion)      '賞与明細（その他）テーブル
        End If


        ' This is the method's only return, so it yields True whenever it completes; the per-table
        ' counts are not summed or checked.
        Return True

    End Function

    '//**************************************************<<GDB>>*
    '/// <summary>
    '///     顧問先関連テーブルのデータ削除
    '///     ・顧問先関連テーブルの選択した部門のデータを削除する。
    '/// </summary>
    '/// <param name="userContext">ユーザコンテキスト情報</param>
    '/// <param name="resultData">結果データ</param>
    '/// <param name="con">SQL Server に接続している</param>
    '/// <param name="trans">SQLトランザクションオブジェクト</param>
    Public Sub DeleteKomonsakiData(ByVal userContext As UserContextData, _
                                    ByVal resultData As NkyCreateKomonsakiData, _
                                    ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        ' Each Dac is created fresh and handed over as INkyDac. DeleteDataEach calls its
        ' DeleteInfo for the user's office ID and the client's NaibuID, with the caller's
        ' connection and transaction.
        DeleteDataEach(New NkyBukaDac, userContext, con, trans)                  '部門コード

        DeleteDataEach(New NkyYakushokuDac, userContext, con, trans)             '職種（役職）名

        DeleteDataEach(New NkyShichosonDac, userContext, con, trans)             '経理事業所

        ' The three bank-related Dacs run after the department, title and municipality Dacs; the
        ' deletes reach the database in the order these six calls are written.
        DeleteDataEach(New NkyFurikomiBankDac, userContext, con, trans)          '振込みにしか使用していない銀行情報を削除

        DeleteDataEach(New NkyBankShitenDac, userContext, con, trans)            '使用していない支店名を削除

        DeleteDataEach(New NkyShiyouBankDac, userContext, con, trans)            '使用していない支払口座を削除

    End Sub

    '//**************************************************<<GDB>>*
    '/// <summary>
    '///     削除データ登録実行()
    '///     ・中止社員のデータを削除する。
    '/// </summary>
    '/// <param name="userContext">ユーザコンテキスト情報</param>
    '/// <param name="resultData">結果データ</param>
    '/// <param name="pattern">選択パターン</param>
    '/// <param name="con">SQL Server に接続している</param>
    '/// <param name="trans">SQLトランザクションオブジェクト</param>
    Public Function DeleteShainData(ByVal userContext As UserContextData, _
                                    ByVal resultData As NkyCreateShainData, _
                                    ByVal pattern As String, _
                                    ByVal con As SqlConnection, ByVal trans As SqlTransaction) As NkyCreateShainData

        ' Only the exact string "1" also deletes the employee master tables below. Any other
        ' value, including Nothing or "01", goes straight to the payslip tables.
        If pattern = "1" Then
            '社員のデータのみ削除

            Me.DeleteDataEach(New NkyShainInfoDac, userContext, con, trans)               '社員基本情報マスタを削除
            ' The employee deletes run in the order written, each through the same DeleteDataEach
            ' path and the same office and client keys.
            Me.DeleteDataEach(New NkyShainFreeKoumokuDac, userContext, con, trans)               '新規自由項目

            Me.DeleteDataEach(New NkyShainKyuyoShikyubiDac, userContext, con, trans)               '給与支給日
            Me.DeleteDataEach(New NkyShainShoyoShikyubiDac, userContext, con, trans)               '賞与支給日

            Me.DeleteDataEach(New NkyShainHaigushaDac, userContext, con, trans)               '配偶者
            Me.DeleteDataEach(New NkyShainFuyoshaDac, userContext, con, trans)                '扶養者
            Me.DeleteDataEach(New NkyShainFuyoNinzuDac, userContext, con, trans)               '対象扶養人数

            Me.DeleteDataEach(New NkyShainKyuyoTankaDac, userContext, con, trans)               '給与単価
            Me.DeleteDataEach(New NkyShainKyuyoShikyuDac, userContext, con, trans)               '給与支給
            Me.DeleteDataEach(New NkyShainKyuyoKojoDac, userContext, con, trans)                '給与控除
            Me.DeleteDataEach(New NkyShainShoyoShikyuDac, userContext, con, trans)               '賞与支給
            Me.DeleteDataEach(New NkyShainShoyoKojoDac, userContext, con, trans)                '賞与控除

            Me.DeleteDataEach(New NkyShainHokenDac, userContext, con, trans)                  '保険制度加入

            Me.DeleteDataEach(New NkyShainToukyuRirekiDac, userContext, con, trans)           '等級の変遷
            Me.DeleteDataEach(New NkyShainKanyuRirekiDac, userContext, con, trans)            '保険の変遷
            Me.DeleteDataEach(New NkyShainRyoritsuDac, userContext, con, trans)               '保険料率の変遷

            Me.DeleteDataEach(New NkyShainJyuminzeiDac, userContext, con, trans)              '住民税の情報

            Me.DeleteDataEach(New NkyShainTsukinTeikiDac, userContext, con, trans)            '通勤定期情報

            Me.DeleteDataEach(New NkyShainFurikomiKozaDac, userContext, con, trans)           '振込口座

        End If

        '明細　関連テーブルはとにかく削除

        '--- 給与明細関連テーブル --------------------------------------------------------------
        Me.DeleteDataEach(New NkyKyuyoMeisaiDac, userContext, con, trans)           '給与明細（基本）テーブル
        ' Together with the salary base Dac above and the bonus Dacs below, these detail deletes
        ' run for every pattern. They cover the same ten tables that DeleteNotUseMeisaiInfo clears
        ' by updater ID, but here each Dac's DeleteInfo keys the delete by office and client.
        Me.DeleteDataEach(New NkyKyuyoMeisaiKintaiDac, userContext, con, trans)           '給与明細（勤怠）テーブル
        Me.DeleteDataEach(New NkyKyuyoMeisaiTankaDac, userContext, con, trans)           '給与明細（単価）テーブル
        Me.DeleteDataEach(New NkyKyuyoMeisaiShikyuDac, userContext, con, trans)           '給与明細（支給）テーブル
        Me.DeleteDataEach(New NkyKyuyoMeisaiKojoDac, userContext, con, trans)           '給与明細（控除)テーブル
        Me.DeleteDataEach(New NkyKyuyoMeisaiSonotaDac, userContext, con, trans)           '給与明細（その他）テーブル

        '--- 賞与明細関連テーブル --------------------------------------------------------------
        Me.DeleteDataEach(New NkyShoyoMeisaiDac, userContext, con, trans)           '賞与明細（基本）テーブル
        Me.DeleteDataEach(New NkyShoyoMeisaiShikyuDac, userContext, con, trans)           '賞与明細（支給）テーブル
        Me.DeleteDataEach(New NkyShoyoMeisaiKojoDac, userContext, con, trans)           '賞与明細（控除）テーブル
        Me.DeleteDataEach(New NkyShoyoMeisaiSonotaDac, userContext, con, trans)           '賞与明細（その他）テーブル

        ' resultData is returned as received; nothing in this method changes it.
        Return resultData

    End Function

#End Region


    '//**************************************************<<GES>>*
    '/// <summary>
    '///     データセット設定
    '///     ・データセットに指定されたテーブルのデータ取得処理
    '/// </summary>
    '/// <param name="con">：データベース接続情報</param>
    '/// <param name="sql">：SELECT文</param>
    '/// <param name="tblname">：取得を行うテーブル名</param>
    '/// <param name="ds">：データセットオブジェクト</param>
    '/// <param name="params">：SQLパラメータ</param>
    Private Sub ExecuteSelect(ByVal con As SqlConnection, ByVal sql As String, ByVal tblname As String, ByRef ds As DataSet, _
                              Optional ByVal params As SqlParameter() = Nothing)

        ' The TableMappings entry redirects the adapter's default result name "Table" to tblname,
        ' so the rows go into ds.Tables(tblname), which is created if missing. A second fill under
        ' an existing name adds rows to that table.
        Try
            'データアダプタ設定
            Dim da As New SqlClient.SqlDataAdapter

            ' マッピングでテーブル名を設定
            da.TableMappings.Add("Table", tblname)

            'コマンド設定
            Dim cmd As New SqlClient.SqlCommand(sql, con)
            ' Fill opens con itself if it is closed and closes it again afterwards, but leaves an
            ' already open connection open.
            cmd.CommandType = CommandType.Text
            If params IsNot Nothing Then
                ' Parameters are added only when an array is given; unfiltered loaders pass none,
                ' and year-filtered loaders without a year pass an empty array.
                cmd.Parameters.AddRange(params)
            End If

            'コマンド設定
            da.SelectCommand = cmd

            'データセット取得
            da.Fill(ds)

        Catch ex As Exception
            ' Any exception raised while building the command or filling, including SQL errors, is
            ' rethrown as Pap05DBException carrying the original message, with the original kept
            ' as the inner exception.
            Throw New Pap05DBException(ex.Message, ex)
        End Try

    End Sub

    '//**************************************************<<GDB>>*
    '/// <summary>
    '///     顧問先関連テーブルのデータ削除(デリゲート関数)
    '///     ・顧問先関連テーブルの選択した部門のデータを削除する。
    '/// </summary>
    '/// <param name="dac">INkyDacインターフェース型参照</param>
    '/// <param name="userContext">ユーザコンテキスト情報</param>
    '/// <param name="con">SQL Server に接続している</param>
    '/// <param name="trans">SQLトランザクションオブジェクト</param>
    Private Sub DeleteDataEach(ByVal dac As INkyDac, _
                                ByVal userContext As UserContextData, _
                                ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        ' Passes the office ID and the client's NaibuID from userContext, and SubSystemVersion as
        ' the data version. With a Dac such as NkyFreeKoumokuDac, this removes all of that
        ' client's rows from its table; when con is Nothing, that Dac uses its helper overload
        ' without a connection.
        dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)

    End Sub

End Class
