' Copies one employee's still-effective payroll master data from a source internal ID to a new
' internal ID within the same office, with one method per table. Each method runs a single INSERT
' ... SELECT that reads the source ID's rows whose EndYmd is on or after the business date. It
' writes them under the new ID and stamps each copy with the caller's user ID and the server time.
' Some tables also have dates pushed forward one year or columns reset. Each method runs either
' through the base class on its own or on a caller-supplied connection and transaction, so several
' copies can share one transaction. None reads another's output, so the caller decides the order
' of calls.
Option Strict Off
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

''' <summary>
''' 給与配賦設定データアクセスオブジェクト
''' </summary>
Partial Public Class NkyTransferKyuyoDac
    Inherits DacBase

#Region " 新規事業所内部ID転送情報作成処理（日付の引き継ぎなど） "

    ''' <summary>
    ''' 社員基本情報を新規作成する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="OldNaibuID">転送元内部ID</param>
    ''' <param name="NewNaibuID">転送先内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    Public Function CreateShainInfo(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, ByVal GyomuDate As String, ByVal userToJigyoNendo As Date, ByVal UserID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                                  , Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies the employee master rows. Start dates are collapsed, the status is recalculated
        ' against userToJigyoNendo, the paid-leave base dates are advanced a year, and the
        ' previous-employer, social-insurance and special-deduction amounts are cleared.
        Dim params As New DacBase.ParameterCollection
        ' The INSERT column list and the SELECT list below match only by position. Adding,
        ' removing or reordering a column in one list without the same change at the same place in
        ' the other shifts every later value into the wrong column, or fails on a count mismatch.
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShainInfo ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,ShainCode ")
        sql.Append("           ,ZennenKanriID ")
        sql.Append("           ,ShainName ")
        sql.Append("           ,ShainNameFurigana ")
        sql.Append("           ,ShainMyNumberID ")
        sql.Append("           ,ShainMyNumberKomonsakiID ")
        sql.Append("           ,Seibetsu ")
        sql.Append("           ,YakushokuID ")
        sql.Append("           ,Birthday ")
        sql.Append("           ,ZipCode ")
        sql.Append("           ,Address1 ")
        sql.Append("           ,Address1Furigana ")
        sql.Append("           ,Address2 ")
        sql.Append("           ,Address2Furigana ")
        sql.Append("           ,Tel ")
        sql.Append("           ,JigyoshoCode ")
        sql.Append("           ,BukaCode ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,ShikyuKbnID ")
        sql.Append("           ,ShiharaiKbn ")
        sql.Append("           ,ShortTimeWorkKbn ")
        sql.Append("           ,NyushaYmd ")
        sql.Append("           ,TaishokuYmd ")
        sql.Append("           ,KyushokuStartYmd ")
        sql.Append("           ,KyushokuEndYmd ")
        sql.Append("           ,ShainStatus ")
        sql.Append("           ,Biko ")
        sql.Append("           ,HonShogaiKbn ")
        sql.Append("           ,HonKafuKbn ")
        sql.Append("           ,HonGakuseiKbn ")
        sql.Append("           ,KounaiinKbn ")
        sql.Append("           ,ZeigakuhyoKbn ")
        sql.Append("           ,TsukinhiKeisanKbn ")
        sql.Append("           ,Tsukinhi ")
        sql.Append("           ,TsukinhiKoumokuKbn ")
        sql.Append("           ,TsukinhiKoumokuID ")
        sql.Append("           ,TsukinhiJyogen ")
        sql.Append("           ,KotsuTsukinhi ")
        sql.Append("           ,KotsuTsukinhiKoumokuKbn ")
        sql.Append("           ,KotsuTsukinhiKoumokuID ")
        sql.Append("           ,KotsuTsukinhiJyogen ")
        sql.Append("           ,HendoTsukinhiInputKbn ")
        sql.Append("           ,TsukinKyori ")
        sql.Append("           ,TsukinKbnID ")
        sql.Append("           ,YuukyuFuyoKbn ")
        sql.Append("           ,YuukyuKoushinTsuki ")
        sql.Append("           ,YuukyuFuyoGendoNissu ")
        sql.Append("           ,YuukyuKoushinKaishiNen ")
        sql.Append("           ,YuukyuMinusKbn ")
        sql.Append("           ,YuukyuKasanNissu ")
        sql.Append("           ,ZenkaiYuukyuFuyoNissu ")
        sql.Append("           ,YuukyuFuyoGendoNissuKei ")
        sql.Append("           ,YuukyuFurikaeKbn ")
        sql.Append("           ,JikanYuukyuFuyoKbn ")
        sql.Append("           ,JikanYuukyuFuyoNissu ")
        sql.Append("           ,YuukyuKurikoshiNissu ")
        sql.Append("           ,YuukyuKijunDate1 ")
        sql.Append("           ,YuukyuKijunDate1Kbn ")
        sql.Append("           ,YuukyuKijunDate2 ")
        sql.Append("           ,CloudKyuyoKbn ")
        sql.Append("           ,TsudoiRiyoshaID ")
        sql.Append("           ,NenchoCalcKbn ")
        sql.Append("           ,NenchoCalcResultKbn ")
        sql.Append("           ,ZenshokuKaishaName ")
        sql.Append("           ,ZenshokuTaishokuYmd ")
        sql.Append("           ,ZenshokuSoshikyugaku ")
        sql.Append("           ,ZenshokuShakaiHokenryo ")
        sql.Append("           ,ZenshokuSanshutsuZeigaku ")
        sql.Append("           ,ShahoShinkokuKojo ")
        sql.Append("           ,ShahoShokiboShinkokuKojo ")
        sql.Append("           ,ShahoShokiboKyuyoKojo ")
        sql.Append("           ,KisetsuHiyatoiKbn ")
        sql.Append("           ,NenchoHaiKojoKbn ")
        sql.Append("           ,NenchoHaiKojoKbnResult ")
        sql.Append("           ,NenchoRendoTaishoKbn ")
        sql.Append("           ,ShainInfoYobiFieldBit ")
        sql.Append("           ,ShainInfoYobiFieldInt ")
        sql.Append("           ,ShainInfoYobiFieldDecimal ")
        sql.Append("           ,ShainInfoYobiFieldChar ")
        sql.Append("           ,ShainInfoYobiFieldVachar ")
        sql.Append("           ,ShainInfoYobiFieldDatetime ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime ")
        sql.Append("           ,SpecialKojoTaishoKbn ")
        sql.Append("           ,SpecialKojoGaku ")
        sql.Append("           ,SpecialKojoGakuKbn ")
        sql.Append("           ,SpecialKojoZan ")
        sql.Append("           ,BirthdayInputKbn ")
        sql.Append("           ,ChushajoDai) ")
        ' Reads from the same table being written to. The new rows get the new NaibuID, so the
        ' WHERE below on the old NaibuID does not pick them up again.
        sql.Append("SELECT JimushoID ")
        ' Only NaibuID is replaced. JimushoID and KanriID are carried over unchanged, so the copy
        ' stays in the same office with the same KanriID.
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        ' Rows that already started on or before the business date get '00000000', so the copy has
        ' no start limit; rows starting later keep their date. With GyomuDate '20240401', a
        ' StartYmd of '20230401' becomes '00000000', while '20240501' stays as is. The comparison
        ' is on the text as passed, so GyomuDate must use the same eight-digit year-month-day form
        ' as StartYmd for the order to hold.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        ' EndYmd is kept. Together with the WHERE filter, the copy covers only periods ending on
        ' or after the business date.
        sql.Append("      ,EndYmd ")
        sql.Append("      ,ShainCode ")
        ' ZennenKanriID on the new row takes the source row's KanriID. KanriID itself is also
        ' copied two columns earlier, so both columns of the copy hold the same value.
        sql.Append("      ,KanriID ")
        sql.Append("      ,ShainName ")
        sql.Append("      ,ShainNameFurigana ")
        sql.Append("      ,ShainMyNumberID ")
        sql.Append("      ,ShainMyNumberKomonsakiID ")
        sql.Append("      ,Seibetsu ")
        sql.Append("      ,YakushokuID ")
        sql.Append("      ,Birthday ")
        sql.Append("      ,ZipCode ")
        sql.Append("      ,Address1 ")
        sql.Append("      ,Address1Furigana ")
        sql.Append("      ,Address2 ")
        sql.Append("      ,Address2Furigana ")
        sql.Append("      ,Tel ")
        sql.Append("      ,JigyoshoCode ")
        sql.Append("      ,BukaCode ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,ShikyuKbnID ")
        sql.Append("      ,ShiharaiKbn ")
        sql.Append("      ,ShortTimeWorkKbn ")
        sql.Append("      ,NyushaYmd ")
        sql.Append("      ,TaishokuYmd ")
        sql.Append("      ,KyushokuStartYmd ")
        sql.Append("      ,KyushokuEndYmd ")
        ' Status '1' turns into '3' when the retirement date is on or before userToJigyoNendo; any
        ' other status is kept. Style 112 renders both sides as yyyymmdd text, so any time part is
        ' ignored and text order equals date order. With TaishokuYmd 2024-03-20 and
        ' userToJigyoNendo 2024-03-31, '20240320' <= '20240331' gives '3'. A NULL TaishokuYmd
        ' makes the comparison unknown, so the ELSE keeps the status.
        sql.Append("      ,CASE  WHEN ShainStatus = '1' AND (CONVERT(CHAR(8), TaishokuYmd, 112) <= CONVERT(CHAR(8), @userToJigyoNendo, 112)) THEN '3' ELSE ShainStatus END ")
        sql.Append("      ,Biko ")
        sql.Append("      ,HonShogaiKbn ")
        sql.Append("      ,HonKafuKbn ")
        sql.Append("      ,HonGakuseiKbn ")
        sql.Append("      ,KounaiinKbn ")
        sql.Append("      ,ZeigakuhyoKbn ")
        sql.Append("      ,TsukinhiKeisanKbn ")
        sql.Append("      ,Tsukinhi ")
        sql.Append("      ,TsukinhiKoumokuKbn ")
        sql.Append("      ,TsukinhiKoumokuID ")
        sql.Append("      ,TsukinhiJyogen ")
        sql.Append("      ,KotsuTsukinhi ")
        sql.Append("      ,KotsuTsukinhiKoumokuKbn ")
        sql.Append("      ,KotsuTsukinhiKoumokuID ")
        sql.Append("      ,KotsuTsukinhiJyogen ")
        sql.Append("      ,HendoTsukinhiInputKbn ")
        sql.Append("      ,TsukinKyori ")
        sql.Append("      ,TsukinKbnID ")
        sql.Append("      ,YuukyuFuyoKbn ")
        sql.Append("      ,YuukyuKoushinTsuki ")
        sql.Append("      ,YuukyuFuyoGendoNissu ")
        sql.Append("      ,YuukyuKoushinKaishiNen ")
        sql.Append("      ,YuukyuMinusKbn ")
        sql.Append("      ,YuukyuKasanNissu ")
        sql.Append("      ,ZenkaiYuukyuFuyoNissu ")
        sql.Append("      ,YuukyuFuyoGendoNissuKei ")
        sql.Append("      ,YuukyuFurikaeKbn ")
        sql.Append("      ,JikanYuukyuFuyoKbn ")
        sql.Append("      ,JikanYuukyuFuyoNissu ")
        sql.Append("      ,YuukyuKurikoshiNissu ")
        ' A date on the last day of a month adds one year by going through the following day,
        ' so a date that is the last day of
        ' February stays on the last day of February. 2023-02-28 becomes 2023-03-01, then
        ' 2024-03-01, then 2024-02-29, where a plain one-year DATEADD would give 2024-02-28.
        ' Other dates use a plain one-year DATEADD, so 2024-02-28 becomes 2025-02-28.
        ' Ordinary dates such as 2024-03-31 simply become 2025-03-31. A NULL date stays NULL.
        sql.Append("      ,CASE WHEN DAY(DATEADD(day, 1, YuukyuKijunDate1)) = 1 THEN DATEADD(day, -1, DATEADD(year, 1, DATEADD(day, 1, YuukyuKijunDate1))) ELSE DATEADD(year, 1, YuukyuKijunDate1) END ")
        sql.Append("      ,YuukyuKijunDate1Kbn ")
        ' Applies the same month-end-preserving one-year shift to YuukyuKijunDate2 as the
        ' expression above applies to YuukyuKijunDate1, including leaving NULL as NULL.
        sql.Append("      ,CASE WHEN DAY(DATEADD(day, 1, YuukyuKijunDate2)) = 1 THEN DATEADD(day, -1, DATEADD(year, 1, DATEADD(day, 1, YuukyuKijunDate2))) ELSE DATEADD(year, 1, YuukyuKijunDate2) END ")
        sql.Append("      ,CloudKyuyoKbn ")
        sql.Append("      ,TsudoiRiyoshaID ")
        sql.Append("      ,NenchoCalcKbn ")
        sql.Append("      ,NenchoCalcResultKbn ")
        ' These eight NULLs fill ZenshokuKaishaName through ShahoShokiboKyuyoKojo by position. The
        ' previous-employer figures and social-insurance deduction amounts therefore start empty
        ' on the new ID instead of being carried over.
        sql.Append("      ,NULL ")
        sql.Append("      ,NULL ")
        sql.Append("      ,NULL ")
        sql.Append("      ,NULL ")
        sql.Append("      ,NULL ")
        sql.Append("      ,NULL ")
        sql.Append("      ,NULL ")
        sql.Append("      ,NULL ")
        ' From here the seasonal, year-end and reserve (Yobi) columns are copied unchanged.
        sql.Append("      ,KisetsuHiyatoiKbn ")
        sql.Append("      ,NenchoHaiKojoKbn ")
        sql.Append("      ,NenchoHaiKojoKbnResult ")
        sql.Append("      ,NenchoRendoTaishoKbn ")
        sql.Append("      ,ShainInfoYobiFieldBit ")
        sql.Append("      ,ShainInfoYobiFieldInt ")
        sql.Append("      ,ShainInfoYobiFieldDecimal ")
        sql.Append("      ,ShainInfoYobiFieldChar ")
        sql.Append("      ,ShainInfoYobiFieldVachar ")
        sql.Append("      ,ShainInfoYobiFieldDatetime ")
        ' The audit columns describe the copy, not the source. LastUpdateUserID comes from the
        ' caller and LastUpdateTime from the database server's clock, not the application's.
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        ' SpecialKojoTaishoKbn is copied, but the three columns after it are reset by position.
        ' SpecialKojoGaku becomes NULL, SpecialKojoGakuKbn becomes 0 and SpecialKojoZan becomes
        ' NULL.
        sql.Append("      ,SpecialKojoTaishoKbn ")
        sql.Append("      ,Null ")
        sql.Append("      ,0 ")
        sql.Append("      ,Null ")
        sql.Append("      ,BirthdayInputKbn ")
        sql.Append("      ,ChushajoDai ")
        sql.Append("  FROM M_NkyShainInfo ")
        ' Selects only the source ID's rows in this office whose EndYmd is on or after the
        ' business date. If none qualify, nothing is inserted. The statement does not check
        ' whether the new ID already has rows, so calling it twice inserts the set again unless a
        ' table key rejects it.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim SQL_STRING As String = sql.ToString()

        ' Each name added here must match a placeholder in the statement. @JimushoID, @OldNaibuID
        ' and @GyomuDate feed the WHERE, and @NewNaibuID and @UserID feed the inserted values.
        params.Add("@JimushoID", JimushoID)             '事業所ID
        params.Add("@OldNaibuID", OldNaibuID)           '転送前内部ID
        params.Add("@NewNaibuID", NewNaibuID)           '新規内部ID
        params.Add("@GyomuDate", GyomuDate)             '業務日付
        params.Add("@UserID", UserID)                   '更新ユーザID
        ' userToJigyoNendo is passed as a Date and is used only by the status recalculation.
        params.Add("@userToJigyoNendo", userToJigyoNendo)

        ' With no connection, the base class runs the statement through its own ExecUpdate
        ' overload. With one, the statement runs on that connection and on trans as given, which
        ' may be Nothing. DataVersion is passed through unchanged in both cases.
        Dim cnt As Integer
        If con Is Nothing Then
            cnt = Me.ExecUpdate(SQL_STRING, params, DataVersion)
        Else
            cnt = Me.ExecUpdate(con, trans, SQL_STRING, params, DataVersion)
        End If

        ' Returns whatever count ExecUpdate reports for the single INSERT.
        Return cnt

    End Function


    ''' <summary>
    ''' 社員フリー項目情報を新規作成する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="OldNaibuID">転送元内部ID</param>
    ''' <param name="NewNaibuID">転送先内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="UserID">更新ユーザID</param>
    Public Function CreateShainFreeKoumoku(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, ByVal GyomuDate As String, ByVal UserID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                                  , Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies the free-item assignments. One row per FreeMidashiID is carried over with its
        ' code and ID unchanged; only the start date and audit columns are rewritten.
        Dim params As New DacBase.ParameterCollection
        ' As in every method here, the two column lists pair up by position only and must be
        ' changed together.
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShainFreeKoumoku ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,FreeMidashiID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,FreeKoumokuCode ")
        sql.Append("           ,FreeKoumokuID ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,FreeMidashiID ")
        ' Same start-date collapse as the employee master. A row that began on or before the
        ' business date becomes '00000000' on the copy, and a later start is kept.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,FreeKoumokuCode ")
        sql.Append("      ,FreeKoumokuID ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyShainFreeKoumoku ")
        ' Only rows still effective on the business date are copied, so free items that ended
        ' earlier stay with the old ID alone.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim SQL_STRING As String = sql.ToString()

        params.Add("@JimushoID", JimushoID)             '事業所ID
        params.Add("@OldNaibuID", OldNaibuID)           '転送前内部ID
        params.Add("@NewNaibuID", NewNaibuID)           '新規内部ID
        params.Add("@GyomuDate", GyomuDate)             '業務日付
        params.Add("@UserID", UserID)                   '更新ユーザID

        Dim cnt As Integer
        ' The connection choice, DataVersion pass-through and return value work exactly as in the
        ' employee master copy.
        If con Is Nothing Then
            cnt = Me.ExecUpdate(SQL_STRING, params, DataVersion)
        Else
            cnt = Me.ExecUpdate(con, trans, SQL_STRING, params, DataVersion)
        End If

        Return cnt

    End Function

    ''' <summary>
    ''' 社員給与支給日情報を新規作成する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="OldNaibuID">転送元内部ID</param>
    ''' <param name="NewNaibuID">転送先内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="UserID">更新ユーザID</param>
    Public Function CreateShainKyuyoShikyubi(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, ByVal GyomuDate As String, ByVal UserID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                                  , Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies the per-month, per-run salary payment-day rows, moving each payment date one year
        ' forward and clearing the input flag and tax-reduction amount.
        Dim params As New DacBase.ParameterCollection
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShainKyuyoShikyubi ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,Shikyubi ")
        sql.Append("           ,ShikyubiKbn ")
        sql.Append("           ,InputFlg ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime ")
        sql.Append("           ,Genzeigaku) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        ' Tsuki and Kai are kept, so each copied row keeps the same month and run it had under the
        ' old ID.
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        ' A plain one-year DATEADD, unlike the month-end handling used for the paid-leave base
        ' dates. 2024-02-29 becomes 2025-02-28, because SQL Server clamps to the month's last day.
        ' 2023-02-28 becomes 2024-02-28, not 2024-02-29.
        sql.Append("      ,DATEADD(year, 1, Shikyubi) ")
        sql.Append("      ,ShikyubiKbn ")
        ' InputFlg is set to 0 on every copy whatever the source held, and Genzeigaku, the last
        ' column, is set to NULL.
        sql.Append("      ,0 ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("      ,Null ")
        sql.Append("  FROM M_NkyShainKyuyoShikyubi ")
        ' Same current-period filter as the other copies. A payment-day row whose EndYmd precedes
        ' the business date is not carried over.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim SQL_STRING As String = sql.ToString()

        params.Add("@JimushoID", JimushoID)             '事業所ID
        params.Add("@OldNaibuID", OldNaibuID)           '転送前内部ID
        params.Add("@NewNaibuID", NewNaibuID)           '新規内部ID
        params.Add("@GyomuDate", GyomuDate)             '業務日付
        params.Add("@UserID", UserID)                   '更新ユーザID

        Dim cnt As Integer
        ' Runs standalone or inside the caller's transaction, the same way as the other copies.
        If con Is Nothing Then
            cnt = Me.ExecUpdate(SQL_STRING, params, DataVersion)
        Else
            cnt = Me.ExecUpdate(con, trans, SQL_STRING, params, DataVersion)
        End If

        Return cnt

    End Function

    ''' <summary>
    ''' 社員賞与支給日情報を新規作成する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="OldNaibuID">転送元内部ID</param>
    ''' <param name="NewNaibuID">転送先内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="UserID">更新ユーザID</param>
    Public Function CreateShainShoyoShikyubi(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, ByVal GyomuDate As String, ByVal UserID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                                  , Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies the bonus payment-day rows with the same rules as the salary payment days,
        ' against its own table. Dates move one plain year forward, InputFlg becomes 0 and
        ' Genzeigaku becomes NULL.
        Dim params As New DacBase.ParameterCollection
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShainShoyoShikyubi ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,Shikyubi ")
        sql.Append("           ,ShikyubiKbn ")
        sql.Append("           ,InputFlg ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime ")
        sql.Append("           ,Genzeigaku) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        ' Start date collapses to '00000000' when on or before the business date, as in the other
        ' copies.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        ' A plain DATEADD of one year, so a 29 February payment date lands on 28 February of the
        ' next year.
        sql.Append("      ,DATEADD(year, 1, Shikyubi) ")
        sql.Append("      ,ShikyubiKbn ")
        ' Resets InputFlg and, three columns later, Genzeigaku by position, exactly as in the
        ' salary payment-day copy.
        sql.Append("      ,0 ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("      ,Null ")
        sql.Append("  FROM M_NkyShainShoyoShikyubi ")
        ' Bonus payment rows are filtered by office, source ID and EndYmd on or after the business
        ' date.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim SQL_STRING As String = sql.ToString()

        params.Add("@JimushoID", JimushoID)             '事業所ID
        params.Add("@OldNaibuID", OldNaibuID)           '転送前内部ID
        params.Add("@NewNaibuID", NewNaibuID)           '新規内部ID
        params.Add("@GyomuDate", GyomuDate)             '業務日付
        params.Add("@UserID", UserID)                   '更新ユーザID

        Dim cnt As Integer
        ' Same connection handling and return as the other methods.
        If con Is Nothing Then
            cnt = Me.ExecUpdate(SQL_STRING, params, DataVersion)
        Else
            cnt = Me.ExecUpdate(con, trans, SQL_STRING, params, DataVersion)
        End If

        Return cnt

    End Function

    ''' <summary>
    ''' 社員配偶者情報を新規作成する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="OldNaibuID">転送元内部ID</param>
    ''' <param name="NewNaibuID">転送先内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="UserID">更新ユーザID</param>
    Public Function CreateShainHaigusha(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, ByVal GyomuDate As String, ByVal UserID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                                  , Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies the spouse rows unchanged except for the new internal ID, the collapsed start
        ' date and the audit columns.
        Dim params As New DacBase.ParameterCollection
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShainHaigusha ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,HaiKbn ")
        sql.Append("           ,HaiName ")
        sql.Append("           ,HaiNameFurigana ")
        sql.Append("           ,HaiMyNumberID ")
        sql.Append("           ,HaiBirthday ")
        sql.Append("           ,HaiKojoKbn ")
        sql.Append("           ,HaiRojinKbn ")
        sql.Append("           ,HaiRojinResultKbn ")
        sql.Append("           ,HaiShogaiKbn ")
        sql.Append("           ,HaiKokugaiFuyoKbn ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime ")
        sql.Append("           ,HaiDoitsuSeikeiKbn) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        ' A spouse row that began on or before the business date gets '00000000' on the copy.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,HaiKbn ")
        sql.Append("      ,HaiName ")
        sql.Append("      ,HaiNameFurigana ")
        sql.Append("      ,HaiMyNumberID ")
        sql.Append("      ,HaiBirthday ")
        sql.Append("      ,HaiKojoKbn ")
        sql.Append("      ,HaiRojinKbn ")
        sql.Append("      ,HaiRojinResultKbn ")
        sql.Append("      ,HaiShogaiKbn ")
        sql.Append("      ,HaiKokugaiFuyoKbn ")
        ' HaiDoitsuSeikeiKbn comes after the audit columns in both lists, so it still lines up by
        ' position.
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("      ,HaiDoitsuSeikeiKbn ")
        sql.Append("  FROM M_NkyShainHaigusha ")
        ' Spouse rows that ended before the business date stay only with the old ID.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim SQL_STRING As String = sql.ToString()

        params.Add("@JimushoID", JimushoID)             '事業所ID
        params.Add("@OldNaibuID", OldNaibuID)           '転送前内部ID
        params.Add("@NewNaibuID", NewNaibuID)           '新規内部ID
        params.Add("@GyomuDate", GyomuDate)             '業務日付
        params.Add("@UserID", UserID)                   '更新ユーザID

        Dim cnt As Integer
        ' Same connection handling and return as the other methods.
        If con Is Nothing Then
            cnt = Me.ExecUpdate(SQL_STRING, params, DataVersion)
        Else
            cnt = Me.ExecUpdate(con, trans, SQL_STRING, params, DataVersion)
        End If

        Return cnt

    End Function

    ''' <summary>
    ''' 社員扶養者情報を新規作成する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="OldNaibuID">転送元内部ID</param>
    ''' <param name="NewNaibuID">転送先内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="UserID">更新ユーザID</param>
    Public Function CreateShainFuyosha(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, ByVal GyomuDate As String, ByVal UserID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                                  , Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies the dependant rows. FuyoID is kept, so each dependant under the old ID maps to
        ' exactly one row with the same FuyoID under the new ID. Every attribute, including the
        ' reserve (Yobi) fields and the later income and special-deduction columns, is carried
        ' over as is.
        Dim params As New DacBase.ParameterCollection
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShainFuyosha ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,FuyoID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,FuyoName ")
        sql.Append("           ,FuyoNameFurigana ")
        sql.Append("           ,FuyoMyNumberID ")
        sql.Append("           ,FuyoZokugara ")
        sql.Append("           ,FuyoBirthday ")
        sql.Append("           ,FuyoKbn ")
        sql.Append("           ,FuyoResultKbn ")
        sql.Append("           ,FuyoDokyoKbn ")
        sql.Append("           ,FuyoShogaiKbn ")
        sql.Append("           ,FuyoKokugaiFuyoKbn ")
        sql.Append("           ,FuyoInfoYobiFieldBit ")
        sql.Append("           ,FuyoInfoYobiFieldInt ")
        sql.Append("           ,FuyoInfoYobiFieldDecimal ")
        sql.Append("           ,FuyoInfoYobiFieldChar ")
        sql.Append("           ,FuyoInfoYobiFieldVachar ")
        sql.Append("           ,FuyoInfoYobiFieldDatetime ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime ")
        sql.Append("           ,FuyoSeikeiIchiJijitsu ")
        sql.Append("           ,FuyoKokugai30or70Kbn ")
        sql.Append("           ,FuyoKokugaiRyugakuKbn ")
        sql.Append("           ,FuyoKokugaiShogaiKbn ")
        sql.Append("           ,FuyoKokugaiShikyu38Kbn ")
        sql.Append("           ,FuyoTokuteiSpecialKojoKbn ")
        sql.Append("           ,FuyoShotokuGaku ")
        sql.Append("           ,FuyoShotokuGakuRange ")
        sql.Append("           ,FuyoTokuteiSpecialKojoGaku) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,FuyoID ")
        ' Same start-date collapse against the business date as the other copies.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,FuyoName ")
        sql.Append("      ,FuyoNameFurigana ")
        sql.Append("      ,FuyoMyNumberID ")
        sql.Append("      ,FuyoZokugara ")
        sql.Append("      ,FuyoBirthday ")
        sql.Append("      ,FuyoKbn ")
        sql.Append("      ,FuyoResultKbn ")
        sql.Append("      ,FuyoDokyoKbn ")
        sql.Append("      ,FuyoShogaiKbn ")
        sql.Append("      ,FuyoKokugaiFuyoKbn ")
        sql.Append("      ,FuyoInfoYobiFieldBit ")
        sql.Append("      ,FuyoInfoYobiFieldInt ")
        sql.Append("      ,FuyoInfoYobiFieldDecimal ")
        sql.Append("      ,FuyoInfoYobiFieldChar ")
        sql.Append("      ,FuyoInfoYobiFieldVachar ")
        sql.Append("      ,FuyoInfoYobiFieldDatetime ")
        ' The audit values sit in the middle of both lists. The columns after them continue by
        ' position from FuyoSeikeiIchiJijitsu to FuyoTokuteiSpecialKojoGaku.
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("      ,FuyoSeikeiIchiJijitsu ")
        sql.Append("      ,FuyoKokugai30or70Kbn ")
        sql.Append("      ,FuyoKokugaiRyugakuKbn ")
        sql.Append("      ,FuyoKokugaiShogaiKbn ")
        sql.Append("      ,FuyoKokugaiShikyu38Kbn ")
        sql.Append("      ,FuyoTokuteiSpecialKojoKbn ")
        sql.Append("      ,FuyoShotokuGaku ")
        sql.Append("      ,FuyoShotokuGakuRange ")
        sql.Append("      ,FuyoTokuteiSpecialKojoGaku ")
        sql.Append("  FROM M_NkyShainFuyosha ")
        ' Only dependants still effective on the business date are copied.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim SQL_STRING As String = sql.ToString()

        params.Add("@JimushoID", JimushoID)             '事業所ID
        params.Add("@OldNaibuID", OldNaibuID)           '転送前内部ID
        params.Add("@NewNaibuID", NewNaibuID)           '新規内部ID
        params.Add("@GyomuDate", GyomuDate)             '業務日付
        params.Add("@UserID", UserID)                   '更新ユーザID

        Dim cnt As Integer
        ' Same connection handling and return as the other methods.
        If con Is Nothing Then
            cnt = Me.ExecUpdate(SQL_STRING, params, DataVersion)
        Else
            cnt = Me.ExecUpdate(con, trans, SQL_STRING, params, DataVersion)
        End If

        Return cnt

    End Function

    ''' <summary>
    ''' 社員扶養人数情報を新規作成する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="OldNaibuID">転送元内部ID</param>
    ''' <param name="NewNaibuID">転送先内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="UserID">更新ユーザID</param>
    Public Function CreateShainFuyoNinzu(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, ByVal GyomuDate As String, ByVal UserID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                                  , Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies the dependant-count summary rows. Each count and its paired Kbn column are
        ' carried over unchanged rather than recounted from the dependant rows, so they reflect
        ' the source as it stood.
        Dim params As New DacBase.ParameterCollection
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShainFuyoNinzu ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,Fuyosu ")
        sql.Append("           ,FuyosuKbn ")
        sql.Append("           ,GensenFuyosu ")
        sql.Append("           ,GensenFuyosuKbn ")
        sql.Append("           ,FuyoTotal ")
        sql.Append("           ,FuyoTotalKbn ")
        sql.Append("           ,FuyoTokuteisu ")
        sql.Append("           ,FuyoTokuteisuKbn ")
        sql.Append("           ,FuyoRojinsu ")
        sql.Append("           ,FuyoRojinsuKbn ")
        sql.Append("           ,FuyoRoshinsu ")
        sql.Append("           ,FuyoRoshinsuKbn ")
        sql.Append("           ,FuyoRoshingaisu ")
        sql.Append("           ,FuyoRoshingaisuKbn ")
        sql.Append("           ,FuyoShogaiTotal ")
        sql.Append("           ,FuyoShogaiTotalKbn ")
        sql.Append("           ,FuyoShogaiTokuSu ")
        sql.Append("           ,FuyoShogaiTokuSuKbn ")
        sql.Append("           ,FuyoShogaiDotokuSu ")
        sql.Append("           ,FuyoShogaiDotokuSuKbn ")
        sql.Append("           ,Nenshosu ")
        sql.Append("           ,NenshosuKbn ")
        sql.Append("           ,KojoTaishogai ")
        sql.Append("           ,KojoTaishogaiKbn ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        ' Same start-date collapse against the business date as the other copies.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Fuyosu ")
        sql.Append("      ,FuyosuKbn ")
        sql.Append("      ,GensenFuyosu ")
        sql.Append("      ,GensenFuyosuKbn ")
        sql.Append("      ,FuyoTotal ")
        sql.Append("      ,FuyoTotalKbn ")
        sql.Append("      ,FuyoTokuteisu ")
        sql.Append("      ,FuyoTokuteisuKbn ")
        sql.Append("      ,FuyoRojinsu ")
        sql.Append("      ,FuyoRojinsuKbn ")
        sql.Append("      ,FuyoRoshinsu ")
        sql.Append("      ,FuyoRoshinsuKbn ")
        sql.Append("      ,FuyoRoshingaisu ")
        sql.Append("      ,FuyoRoshingaisuKbn ")
        sql.Append("      ,FuyoShogaiTotal ")
        sql.Append("      ,FuyoShogaiTotalKbn ")
        sql.Append("      ,FuyoShogaiTokuSu ")
        sql.Append("      ,FuyoShogaiTokuSuKbn ")
        sql.Append("      ,FuyoShogaiDotokuSu ")
        sql.Append("      ,FuyoShogaiDotokuSuKbn ")
        sql.Append("      ,Nenshosu ")
        sql.Append("      ,NenshosuKbn ")
        sql.Append("      ,KojoTaishogai ")
        sql.Append("      ,KojoTaishogaiKbn ")
        ' Only the audit columns differ from the source; LastUpdateTime again comes from the
        ' database server clock.
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyShainFuyoNinzu ")
        ' Count rows that ended before the business date are not copied.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim SQL_STRING As String = sql.ToString()

        params.Add("@JimushoID", JimushoID)             '事業所ID
        params.Add("@OldNaibuID", OldNaibuID)           '転送前内部ID
        params.Add("@NewNaibuID", NewNaibuID)           '新規内部ID
        params.Add("@GyomuDate", GyomuDate)             '業務日付
        params.Add("@UserID", UserID)                   '更新ユーザID

        Dim cnt As Integer
        ' Same connection handling and return as the other methods.
        If con Is Nothing Then
            cnt = Me.ExecUpdate(SQL_STRING, params, DataVersion)
        Else
            cnt = Me.ExecUpdate(con, trans, SQL_STRING, params, DataVersion)
        End If

        Return cnt

    End Function

#End Region

End Class
