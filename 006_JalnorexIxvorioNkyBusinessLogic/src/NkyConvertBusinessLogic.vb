' Upgrades one client's NKY data step by step, from the UpdateVersion stored in its basic info row
' up to the LastVersion constant. ConvertCheck compares the stored version with LastVersion.
' ConvertControl runs the stages in version order. Two stages update the database directly, each
' inside its own transaction. The other stages receive a DataSet loaded by NkyConvertKomonsakiDac,
' edit it in memory, stamp UpdateVersion in M_NkyBasicInfo and add the names of the tables they
' changed to ConvertedTable. SetData is then given both the DataSet and ConvertedTable to write
' the results back.
Option Strict On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' NKY月次コンバート用ビジネスロジッククラス
''' </summary>
''' <remarks></remarks>
Partial Public Class NkyConvertBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>コンバートしたテーブル名</summary>
    ''' <remarks></remarks>
    Private ConvertedTable As New Hashtable

    ''' <summary>最新バージョンを表す定数</summary>
    ''' <remarks></remarks>
    Private Const LastVersion As String = "20260227"

    ''' <summary>
    ''' コンバートチェック  
    ''' <para>最新バージョンでない場合、メニュー処理中表示を行う。</para>
    ''' </summary>
    ''' <param name="UserContext">ログインユーザー情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertCheck(ByVal UserContext As UserContextData) As Boolean

        ' Loads the basic info for the user's office and client. The result is True only when a
        ' row exists and its UpdateVersion differs from LastVersion. With no row at all, the
        ' result is False.
        Dim NkyBasicInfoData As New NkyBasicInfoData
        Dim NkyBasicInfoDac As New NkyBasicInfoDac
        NkyBasicInfoData = CType(NkyBasicInfoDac.SelectInfo(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyBasicInfoData)

        '更新バージョンが取得でき、かつ最新バージョンでない場合
        If NkyBasicInfoData.M_NkyBasicInfo.Rows.Count > 0 AndAlso Not (LastVersion.Equals(NkyBasicInfoData.M_NkyBasicInfo(0).UpdateVersion)) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' コンバートを行う（更新バージョンが最新バージョンでない場合）
    ''' </summary>
    ''' <param name="UserContext">ログインユーザー情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertControl(ByVal UserContext As UserContextData) As Boolean

        ' Each step below decides whether to run from the version left by the step before it, so
        ' the order of these blocks is the upgrade order.
        Dim NkyBasicInfoData As New NkyBasicInfoData
        Dim NkyBasicInfoDac As New NkyBasicInfoDac
        Dim NkyConvertKomonsakiDac As New NkyConvertKomonsakiDac

        NkyBasicInfoData = CType(NkyBasicInfoDac.SelectInfo(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyBasicInfoData)

        '更新バージョンが空文字の場合は20101015コンバートを行う
        If NkyBasicInfoData.M_NkyBasicInfo.Rows.Count > 0 AndAlso _
           NullReplace.NStr(NkyBasicInfoData.M_NkyBasicInfo(0).UpdateVersion) = "" Then
            ' Convert20101015 either returns True or throws, so a failure there reaches the caller
            ' as an exception rather than as False.
            If Not Convert20101015(UserContext) Then
                Return False
            End If
        End If
        ' The basic info object is disposed here and loaded again later, because the stored
        ' version is read fresh after each write-back.
        NkyBasicInfoData.Dispose()

        Dim ds As DataSet
        '20101015コンバート用データを取得
        ds = NkyConvertKomonsakiDac.GetData(UserContext)

        ' GetData runs after the database-side update above, so this row shows its result. The
        ' in-memory 20101227 stage runs only when the row reads 20101015. SetData is called either
        ' way. The dataset must contain an M_NkyBasicInfo row, since Rows(0) is read without a
        ' count check.
        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")) = "20101015" Then
            ds = Me.Convert20101227(UserContext, ds)
        End If
        'コンバート後のデータを更新
        NkyConvertKomonsakiDac.SetData(UserContext, ds, Me.ConvertedTable)


        ' The version is read again from the database after SetData, not taken from ds, because
        ' the 20110131 stage works on the database rather than on the DataSet.
        NkyBasicInfoData = CType(NkyBasicInfoDac.SelectInfo(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyBasicInfoData)
        If NullReplace.NStr(NkyBasicInfoData.M_NkyBasicInfo(0).UpdateVersion) = "20101227" Then
            If Not Me.Convert20110131(UserContext) Then
                Return False
            End If
        End If
        NkyBasicInfoData.Dispose()

        '20110731コンバート用データを取得
        ds = NkyConvertKomonsakiDac.GetData20110731(UserContext)

        ' ConvertedTable is not cleared before this step, so names registered by the 20101227
        ' stage are still present when the next SetData runs.
        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20110131") Then
            ds = Me.Convert20110731(UserContext, ds)
        End If
        NkyConvertKomonsakiDac.SetData(UserContext, ds, Me.ConvertedTable)

        ds = NkyConvertKomonsakiDac.GetData20111219(UserContext)

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20110731") Then
            ' ConvertedTable is replaced only when this stage runs. In that case the following
            ' SetData receives just the tables this stage registers. Otherwise the earlier names
            ' are passed again.
            Me.ConvertedTable = New Hashtable
            ds = Me.Convert20111219(UserContext, ds)
        End If
        NkyConvertKomonsakiDac.SetData(UserContext, ds, Me.ConvertedTable)

        'コンバート用データ取得
        ds = NkyConvertKomonsakiDac.GetData20121213Iko(UserContext)
        ' Cleared unconditionally, so the final SetData receives only names registered by the
        ' stages in the chain below.
        ConvertedTable = New Hashtable

        ' From here on, every stage shares one DataSet and one final SetData. Each test reads
        ' UpdateVersion from ds, so a later stage runs in the same pass only if an earlier stage
        ' left its matching version there.
        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20111219") Then
            ds = Me.Convert20121213(UserContext, ds)
        End If

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20121213") Then
            ds = Me.Convert20131219(UserContext, ds)
        End If

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20131219") Then
            ds = Me.Convert20141001(UserContext, ds)
        End If

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20141001") Then
            ds = Me.Convert20150501(UserContext, ds)
        End If

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20150501") Then
            ds = Me.Convert20151215(UserContext, ds)
        End If

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20151215") Then
            ds = Me.Convert20160331(UserContext, ds)
        End If

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20160331") Then
            ds = Me.Convert20161215(UserContext, ds)
        End If

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20161215") Then
            ds = Me.Convert20170403(UserContext, ds)
        End If

        If NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion")).Equals("20170403") Then
            ds = Me.Convert20171219(UserContext, ds)
        End If

        If "20171219".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20181214(UserContext, ds)
        End If

        If "20181214".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20191218(UserContext, ds)
        End If

        If "20191218".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20201219(UserContext, ds)
        End If

        If "20201219".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20211219(UserContext, ds)
        End If

        If "20211219".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20221219(UserContext, ds)
        End If

        If "20221219".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20240513(UserContext, ds)
        End If

        If "20240517".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20240517(UserContext, ds)
        End If

        If "20240513".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20241219(UserContext, ds)
        End If

        If "20241219".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20251219(UserContext, ds)
        End If

        If "20251219".Equals(NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion"))) Then
            ds = Me.Convert20260227(UserContext, ds)
        End If

        ' A single write-back persists every in-memory stage of the chain above.
        NkyConvertKomonsakiDac.SetData(UserContext, ds, Me.ConvertedTable)

        ' False is returned only by the early exits after the database-side stages. All other
        ' failures surface as exceptions.
        Return True

    End Function

    ''' <summary>
    ''' 20101015コンバート処理
    ''' </summary>
    ''' <param name="UserContext">ログインユーザー情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20101015(ByVal UserContext As UserContextData) As Boolean

        ' Runs the database-side 20101015 update on the Pap05DB connection. It passes the office,
        ' client, user and subsystem version to Update20101015.
        Dim Connection As SqlClient.SqlConnection
        Dim NkyConvertKomonsakiDac As New NkyConvertKomonsakiDac

        Try

            Connection = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
            Connection.Open()
            ' One transaction covers the whole update, so it commits or rolls back as a unit.
            Dim Transaction As SqlClient.SqlTransaction = Connection.BeginTransaction()

            Try

                '更新実行
                NkyConvertKomonsakiDac.Update20101015(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, UserContext.User.UserID, Connection, Transaction, UserContext.SubSystemVersion)

                Transaction.Commit()

            Catch ex As Exception
                ' Rollback happens before the exception is rethrown, so the caller sees the
                ' original failure with nothing committed by this transaction.
                Transaction.Rollback()
                Throw (ex)
            Finally
                ' The inner Finally closes the connection and the outer Finally disposes it, on
                ' both the success path and the exception paths. Both check for Nothing in case
                ' Create or Open failed.
                If Not Connection Is Nothing Then
                    Connection.Close()
                End If
            End Try

        Catch ex As SqlException

            Throw (ex)

        Finally
            If Connection IsNot Nothing Then
                Connection.Dispose()
            End If

            NkyConvertKomonsakiDac = Nothing
        End Try
        ' True is reached only when Commit succeeded.
        Return True

    End Function

    ''' <summary>
    ''' 20101227コンバート処理
    ''' </summary>
    ''' <param name="UserContext">ログインユーザー情報</param>
    ''' <param name="ds">変更するデータセット</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20101227(ByVal UserContext As UserContextData, ByVal ds As DataSet) As DataSet

        ' Recomputes each dependant's result class from FuyoKbn and the birthday. It then rebuilds
        ' the employee's dependant counts, except those whose manual-input flag is set.
        Dim FilterString As String
        Dim dr As Integer
        Dim dr1 As Integer
        Dim drShainrow As DataRow
        Dim drFuyoninzurow As DataRow
        Dim drHaigushaRow As DataRow
        Dim FuyoShoriZumi As Integer
        Dim BirthDate As Date
        Dim Age As Integer

        ' Employees are processed in KanriID order. The Select is repeated on every pass, so the
        ' sorted row array is rebuilt each time.
        For dr = 0 To ds.Tables("M_NkyShainInfo").Select("", "KanriID").Length - 1

            drShainrow = ds.Tables("M_NkyShainInfo").Select("", "KanriID")(dr)
            ' Every per-employee lookup below filters on this numeric KanriID.
            FilterString = String.Format("KanriID = {0}", NullReplace.NInt(drShainrow("KanriID")))
            ' Counts the employee's own and spouse additions. It starts at zero for each employee.
            FuyoShoriZumi = 0

            '扶養人数Rowの取得
            If ds.Tables("M_NkyShainFuyoNinzu").Select(FilterString).Length > 0 Then
                ' Only the first matching row is used. If none matches, the variable stays
                ' Nothing, because it is reset at the end of each iteration.
                drFuyoninzurow = ds.Tables("M_NkyShainFuyoNinzu").Select(FilterString)(0)
            End If

            '配偶者Rowの取得
            If ds.Tables("M_NkyShainHaigusha").Select(FilterString).Length > 0 Then
                drHaigushaRow = ds.Tables("M_NkyShainHaigusha").Select(FilterString)(0)
            End If

            '扶養者データセット操作
            For dr1 = 0 To ds.Tables("M_NkyShainFuyosha").Select(FilterString, "KanriID, FuyoID").Length - 1

                Dim drFuyoshaRow As DataRow = ds.Tables("M_NkyShainFuyosha").Select(FilterString, "KanriID, FuyoID")(dr1)

                '扶養区分により判定結果を設定
                Select Case NullReplace.NStr(drFuyoshaRow("FuyoKbn"))

                    ' For class 0 the result is derived from the age in the starting year of the
                    ' business year.
                    Case "0" ' 自動計算

                        '誕生日が入力されている場合、事業年度開始年時点の年齢で判定
                        If Not IsDBNull(drFuyoshaRow("FuyoBirthday")) AndAlso IsDate(drFuyoshaRow("FuyoBirthday")) Then

                            BirthDate = CDate(drFuyoshaRow("FuyoBirthday"))

                            ' A 1 January birthday counts one year older. With a start year of
                            ' 2011, a birthday of 1995-01-01 gives 2011-1995+1=17, while
                            ' 1995-05-10 gives 16.
                            If BirthDate.Month = 1 AndAlso BirthDate.Day = 1 Then
                                Age = UserContext.Komonsaki.FromJigyoNendo.Year - BirthDate.Year + 1
                            Else
                                Age = UserContext.Komonsaki.FromJigyoNendo.Year - BirthDate.Year
                            End If

                            ' Two age tables apply. With a start year of 2010, an age of 17 yields
                            ' "2". With a start year of 2011, the same age yields "1", and ages 0
                            ' to 15 yield "4".
                            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2010 Then

                                Select Case Age
                                    Case 16 To 22
                                        drFuyoshaRow("FuyoResultKbn") = "2"
                                    Case Is >= 70
                                        drFuyoshaRow("FuyoResultKbn") = "3"
                                    Case Else
                                        drFuyoshaRow("FuyoResultKbn") = "1"
                                End Select
                            Else

                                Select Case Age
                                    Case 0 To 15
                                        drFuyoshaRow("FuyoResultKbn") = "4"
                                    Case 19 To 22
                                        drFuyoshaRow("FuyoResultKbn") = "2"
                                    Case Is >= 70
                                        drFuyoshaRow("FuyoResultKbn") = "3"

                                    Case Else
                                        drFuyoshaRow("FuyoResultKbn") = "1"
                                End Select

                            End If

                        Else
                            ' When the birthday is missing or not a date, the result falls back to
                            ' "1".
                            drFuyoshaRow("FuyoResultKbn") = "1"
                        End If

                    Case "1", "2", "3", "4" '非該当・特定・老人・年少
                        ' Explicit classes 1 to 4 are copied unchanged into the result.
                        drFuyoshaRow("FuyoResultKbn") = NullReplace.NStr(drFuyoshaRow("FuyoKbn"))

                    Case Else

                        ' Any other FuyoKbn value, including an empty one, gives result "0".
                        drFuyoshaRow("FuyoResultKbn") = "0"

                End Select


            Next

            '扶養人数を更新
            If Not IsNothing(drFuyoninzurow) Then


                '扶養名と生年月日が未入力のデータを除外する条件を追加
                FilterString &= " AND NOT(ISNULL(FuyoName,'') = '' AND FuyoBirthDay IS NULL) "

                '扶養人数手動入力チェック
                If Not NullReplace.NBool(drFuyoninzurow("FuyoTotalKbn")) Then

                    If UserContext.Komonsaki.FromJigyoNendo.Year <= 2010 Then

                        ' Up to 2010, the total counts every dependant that has a name or a
                        ' birthday. Later years exclude result "4". For example, three dependants
                        ' of which one is "4" give 3 up to 2010 and 2 afterwards.
                        drFuyoninzurow("FuyoTotal") = ds.Tables("M_NkyShainFuyosha").Select(FilterString).Length

                    Else
                        '年少者を除く扶養者数

                        drFuyoninzurow("FuyoTotal") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoResultKbn <> '4'").Length

                    End If

                End If


                '特定扶養人数手動入力チェック
                If Not NullReplace.NBool(drFuyoninzurow("FuyoTokuteisuKbn")) Then

                    ' Each count below is overwritten only when its manual-input flag is false, so
                    ' manually entered numbers are kept.
                    drFuyoninzurow("FuyoTokuteisu") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoResultKbn = '2'").Length

                End If

                '老人扶養人数手動入力チェック
                If Not NullReplace.NBool(drFuyoninzurow("FuyoRojinsuKbn")) Then

                    drFuyoninzurow("FuyoRojinsu") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoResultKbn = '3'").Length

                End If

                '老人扶養・同居人数手動入力チェック
                If Not NullReplace.NBool(drFuyoninzurow("FuyoRoshinsuKbn")) Then

                    drFuyoninzurow("FuyoRoshinsu") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoResultKbn = '3' AND FuyoDokyoKbn = '1'").Length

                End If

                '老人扶養・同居以外人数手動入力チェック
                If Not NullReplace.NBool(drFuyoninzurow("FuyoRoshingaisuKbn")) Then

                    drFuyoninzurow("FuyoRoshingaisu") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoResultKbn = '3' AND FuyoDokyoKbn = '2'").Length

                End If

                '障害者扶養人数手動入力チェック
                If Not NullReplace.NBool(drFuyoninzurow("FuyoShogaiTotalKbn")) Then

                    drFuyoninzurow("FuyoShogaiTotal") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoShogaiKbn IN ('1','2','3')").Length

                End If

                '特別障害者対象人数手動入力チェック
                If Not NullReplace.NBool(drFuyoninzurow("FuyoShogaiTokuSuKbn")) Then

                    drFuyoninzurow("FuyoShogaiTokuSu") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoShogaiKbn IN ('2','3')").Length

                End If

                '同居特別障害者人数手動入力チェック
                If Not NullReplace.NBool(drFuyoninzurow("FuyoShogaiDotokuSuKbn")) Then

                    drFuyoninzurow("FuyoShogaiDotokuSu") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoShogaiKbn = '3'").Length

                End If
                '年少者の人数をカウントする
                drFuyoninzurow("NenshosuKbn") = False
                ' The count of result "4" dependants is always recomputed, and its manual flag is
                ' cleared.
                drFuyoninzurow("Nenshosu") = ds.Tables("M_NkyShainFuyosha").Select(FilterString & "AND FuyoResultKbn = '4'").Length

                '税額表区分が"2"以外の場合、本人の障害者・寡婦・勤労学生を加算
                If NullReplace.NStr(drShainrow("ZeigakuhyoKbn")) <> "2" Then
                    ' With ZeigakuhyoKbn "2" no personal additions are made. Otherwise,
                    ' HonShogaiKbn 1 or 2, HonKafuKbn 1 to 3, and a set HonGakuseiKbn each add
                    ' one.
                    Select Case NullReplace.NStr(drShainrow("HonShogaiKbn"))
                        Case "1", "2"
                            FuyoShoriZumi += 1
                    End Select

                    Select Case NullReplace.NStr(drShainrow("HonKafuKbn"))
                        Case "1", "2", "3"
                            FuyoShoriZumi += 1
                    End Select

                    If NullReplace.NBool(drShainrow("HonGakuseiKbn")) Then
                        FuyoShoriZumi += 1
                    End If

                End If

                '配偶者控除対象の配偶者がいる場合
                If Not IsNothing(drHaigushaRow) AndAlso NullReplace.NStr(drHaigushaRow("HaiKojoKbn")) = "1" Then

                    '配偶者いる場合 +1をする
                    FuyoShoriZumi += 1
                    ' A spouse who qualifies adds one. A HaiShogaiKbn of 1 or 2 adds one more, and
                    ' 3 adds two more.
                    Select Case NullReplace.NStr(drHaigushaRow("HaiShogaiKbn"))
                        Case "1", "2"
                            FuyoShoriZumi += 1
                        Case "3"
                            FuyoShoriZumi += 2
                    End Select
                End If

                '扶養人数
                If Not NullReplace.NBool(drFuyoninzurow("FuyosuKbn")) Then

                    ' Worked example: FuyoTotal 2, FuyoShogaiTotal 1, FuyoShogaiDotokuSu 1, and a
                    ' qualifying spouse with HaiShogaiKbn 3 (additions 3) give 2+1+1+3=7.
                    drFuyoninzurow("Fuyosu") = NullReplace.NInt(drFuyoninzurow("FuyoTotal")) + _
                                                NullReplace.NInt(drFuyoninzurow("FuyoShogaiTotal")) + _
                                                NullReplace.NInt(drFuyoninzurow("FuyoShogaiDotokuSu")) + _
                                               FuyoShoriZumi

                End If

                '源泉扶養人数
                If Not NullReplace.NBool(drFuyoninzurow("GensenFuyosuKbn")) Then

                    ' Copies Fuyosu, whether it was just computed or entered manually.
                    drFuyoninzurow("GensenFuyosu") = NullReplace.NInt(drFuyoninzurow("Fuyosu"))

                End If

            End If

            ' Clearing both rows stops one employee's rows from being reused for the next
            ' employee, which may have none.
            drFuyoninzurow = Nothing
            drHaigushaRow = Nothing

        Next

        ' Stamping 20101227 is what lets ConvertControl select the following stage.
        ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion") = "20101227"

        ' Each table name is added once, with a value of Nothing. This keeps repeated runs from
        ' duplicating keys in the shared ConvertedTable.
        If Not Me.ConvertedTable.ContainsKey("M_NkyBasicInfo") Then
            Me.ConvertedTable.Item("M_NkyBasicInfo") = Nothing
        End If
        If Not Me.ConvertedTable.ContainsKey("M_NkyShainFuyosha") Then
            Me.ConvertedTable.Item("M_NkyShainFuyosha") = Nothing
        End If
        If Not Me.ConvertedTable.ContainsKey("M_NkyShainFuyoNinzu") Then
            Me.ConvertedTable.Item("M_NkyShainFuyoNinzu") = Nothing
        End If

        Return ds

    End Function

    ''' <summary>
    ''' 20110131コンバート処理
    ''' </summary>
    ''' <param name="UserContext">ログインユーザー情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20110131(ByVal UserContext As UserContextData) As Boolean

        ' Follows the same transaction pattern as Convert20101015, calling Update20110131 with
        ' False as its final argument.
        Dim Connection As SqlClient.SqlConnection
        Dim NkyConvertKomonsakiDac As New NkyConvertKomonsakiDac

        Try

            Connection = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
            Connection.Open()
            Dim Transaction As SqlClient.SqlTransaction = Connection.BeginTransaction()

            Try

                '更新実行
                NkyConvertKomonsakiDac.Update20110131(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, UserContext.User.UserID, Connection, Transaction, UserContext.SubSystemVersion, False)

                Transaction.Commit()

            Catch ex As Exception
                Transaction.Rollback()
                Throw (ex)
            Finally
                If Connection IsNot Nothing Then
                    Connection.Close()
                End If
            End Try

        Catch ex As SqlException

            Throw (ex)

        Finally
            If Connection IsNot Nothing Then
                Connection.Dispose()
            End If

            NkyConvertKomonsakiDac = Nothing
        End Try
        ' True is reached only after a successful Commit.
        Return True

    End Function

    ''' <summary>
    ''' 20110731コンバート処理
    ''' </summary>
    ''' <param name="userContext">ログインユーザー情報</param>
    ''' <param name="ds">変更するデータセット</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20110731(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet
        ' Sets defaults and flags for the 20110731 layout directly in the passed DataSet, then
        ' returns that same DataSet.
        Dim drOutputStyle As NkyOutputStyleData.M_NkyOutputStyleRow
        ' MeisaiKbn is filled with "1" only when it is null, so an existing value is kept.
        If IsDBNull(ds.Tables("M_NkyBasicInfo").Rows(0).Item("MeisaiKbn")) Then
            ds.Tables("M_NkyBasicInfo").Rows(0).Item("MeisaiKbn") = "1"
        End If

        ' Every salary detail row gets MeisaiMakingKbn set to True, whatever its current value.
        For Each drKyuyoMeisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In CType(ds.Tables("T_NkyKyuyoMeisai"), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable)
            drKyuyoMeisai.MeisaiMakingKbn = True
        Next

        ' Every bonus detail row is set to True in the same way.
        For Each drShoyoMeisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In CType(ds.Tables("T_NkyShoyoMeisai"), NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable)
            drShoyoMeisai.MeisaiMakingKbn = True
        Next

        ' Adds the type 1, code 018 output-style row only when it is absent, so running this stage
        ' again creates no duplicate. Its date range 00000000 to 99999999 covers any date.
        If (ds.Tables("M_NkyOutputStyle").Select("OutputStyleType = '1' AND OutputStyleCode = '018'").Length = 0) Then
            drOutputStyle = CType(ds.Tables("M_NkyOutputStyle"), NkyOutputStyleData.M_NkyOutputStyleDataTable).NewM_NkyOutputStyleRow
            drOutputStyle.JimushoID = userContext.JimushoID
            drOutputStyle.NaibuID = userContext.Komonsaki.NaibuID
            drOutputStyle.OutputStyleType = "1"
            drOutputStyle.OutputStyleCode = "018"
            drOutputStyle.StartYmd = "00000000"
            drOutputStyle.EndYmd = "99999999"
            drOutputStyle.OutputStyleName = "ＦＢ出力先パス設定"
            drOutputStyle.IsOutputStyleKbnNull()
            drOutputStyle.IsOutputStyleValueNull()
            ds.Tables("M_NkyOutputStyle").Rows.Add(drOutputStyle)
        End If

        ' Stamping 20110731 here lets the 20111219 check in ConvertControl match after the
        ' write-back.
        ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion") = "20110731"
        '-------------------------------------------------------------------------------------
        'SetData用にコンバートしたテーブルの登録
        '-------------------------------------------------------------------------------------
        If Not Me.ConvertedTable.ContainsKey("M_NkyBasicInfo") Then
            Me.ConvertedTable.Item("M_NkyBasicInfo") = Nothing
        End If
        If Not Me.ConvertedTable.ContainsKey("T_NkyKyuyoMeisai") Then
            Me.ConvertedTable.Item("T_NkyKyuyoMeisai") = Nothing
        End If
        If Not Me.ConvertedTable.ContainsKey("T_NkyShoyoMeisai") Then
            Me.ConvertedTable.Item("T_NkyShoyoMeisai") = Nothing
        End If
        If Not Me.ConvertedTable.ContainsKey("M_NkyOutputStyle") Then
            Me.ConvertedTable.Item("M_NkyOutputStyle") = Nothing
        End If

        Return ds
    End Function
End Class
