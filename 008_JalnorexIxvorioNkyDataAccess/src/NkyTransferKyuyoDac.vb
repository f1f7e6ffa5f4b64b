' Copies one JimushoID's rows in seven master tables from OldNaibuID to NewNaibuID. Each public
' function handles one table with a single INSERT ... SELECT. The SELECT reads the rows of that
' JimushoID and OldNaibuID whose EndYmd is on or after GyomuDate and writes them back under
' NewNaibuID, stamped with UserID and the server clock. A copied StartYmd on or before GyomuDate
' becomes '00000000', while later start dates are kept. The functions share no state and none
' calls another, so the code needs no call order; each runs through the inherited ExecUpdate,
' alone or on a caller's connection and transaction.
Option Strict On
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess

  ''' <summary>
  ''' NkyTransferKyuyoのDACクラス
  ''' </summary>
<ClassVersion("12.1.1")> _
Partial Public Class NkyTransferKyuyoDac
  Inherits DacBase

  ''' <summary>
  ''' 新規基本情報コピー
  ''' </summary>
  Public Function CreateBasicInfo(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                  ByVal GyomuDate As String, ByVal UserID As String, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

    ' Copies the M_NkyBasicInfo rows still in effect on GyomuDate. Most columns carry over
    ' unchanged, but YuukyuKijunDate moves forward a year, the Nofusho entry period and
    ' NofushoMiseisanGaku are reset, and TeigakuGenzeiKbn is derived from GyomuDate. Parameters
    ' are added only after the SQL text is complete, one for each of the five names the text uses.
    Dim prmlst As New ParameterCollection


    ' The INSERT column list and the SELECT list pair up by position, not by name. A column added,
    ' removed or moved in one list must change at the same place in the other; otherwise values
    ' land in the wrong columns or the statement fails on a count mismatch.
    Dim builder As New StringBuilder
    builder.Append("INSERT INTO M_NkyBasicInfo ")
    builder.Append("           (JimushoID ")
    builder.Append("           ,NaibuID ")
    builder.Append("           ,StartYmd ")
    builder.Append("           ,EndYmd ")
    builder.Append("           ,ShainKbn ")
    builder.Append("           ,ShainHyojiJunKbn ")
    builder.Append("           ,MeisaiKbn ")
    builder.Append("           ,JikanKbn ")
    builder.Append("           ,JyuminzeiCodeAutoSetKbn ")
    builder.Append("           ,KyuyoShimebi ")
    builder.Append("           ,KyuyoShiharaiKbn ")
    builder.Append("           ,KyuyoShiharaibi ")
    builder.Append("           ,HokenChoshuKbn ")
    builder.Append("           ,TokuteiTekiyoJigyoshoKbn ")
    builder.Append("           ,JyuminzeiChoshuStartKbn ")
    builder.Append("           ,ShikyuHasuShori ")
    builder.Append("           ,KojoHasuShori ")
    builder.Append("           ,ShoyoKiteiKaisu ")
    builder.Append("           ,ShoyoShahoChoshuKbn ")
    builder.Append("           ,ShoyoKikanTsukisu ")
    builder.Append("           ,CalenderInputKbn ")
    builder.Append("           ,NichiShoteiRoudouJikan ")
    builder.Append("           ,ShoteiRoudouInputKbn ")
    builder.Append("           ,TsukiShoteiRoudouNissu ")
    builder.Append("           ,TsukiShoteiRoudouNissuKbn ")
    builder.Append("           ,TsukiShoteiRoudouJikan ")
    builder.Append("           ,TsukiShoteiRoudouJikanKbn ")
    builder.Append("           ,YuukyuKijunDateSetteiZumiKbn ")
    builder.Append("           ,YuukyuFuyoKbn ")
    builder.Append("           ,YuukyuKoushinTsuki ")
    builder.Append("           ,YuukyuFuyoGendoNissu ")
    builder.Append("           ,YuukyuKoushinKaishiNen ")
    builder.Append("           ,YuukyuMinusKbn ")
    builder.Append("           ,YuukyuKasanNissu ")
    builder.Append("           ,YuukyuKurikoshiKbn ")
    builder.Append("           ,YuukyuKurikoshiNissu ")
    builder.Append("           ,YuukyuFuyoGendoNissuKei ")
    builder.Append("           ,YuukyuFurikaeKbn ")
    builder.Append("           ,YuukyuFurikaeTanniKbn ")
    builder.Append("           ,JikanYuukyuFuyoKbn ")
    builder.Append("           ,JikanYuukyuFuyoNissu ")
    builder.Append("           ,YuukyuKanzanJikan ")
    builder.Append("           ,YuukyuKanzanJikanKbn ")
    builder.Append("           ,YuukyuKijunDate ")
    builder.Append("           ,YuukyuOutputTaishoKbn ")
    builder.Append("           ,YuukyuChutoNyushaDateFrom ")
    builder.Append("           ,YuukyuChutoNyushaDateTo ")
    builder.Append("           ,GyoseikuCheckKbn ")
    builder.Append("           ,ShahoSaishinKaishiYm ")
    builder.Append("           ,ShahoSaishuJikkouYmd ")
    builder.Append("           ,KoyoRyoritsu ")
    builder.Append("           ,KoyoRyoritsuKbn ")
    builder.Append("           ,GaisanHokenryo ")
    builder.Append("           ,KakuteiRousaiRyoritsu ")
    builder.Append("           ,KakuteiKoyoRyoritsu ")
    builder.Append("           ,GaisanRousaiRyoritsu ")
    builder.Append("           ,GaisanKoyoRyoritsu ")
    builder.Append("           ,AmanoImportFile ")
    builder.Append("           ,IkoKbn ")
    builder.Append("           ,AllReCalcKbn ")
    builder.Append("           ,MyNumberResetFlg ")
    builder.Append("           ,MyNumberRecalcFlg ")
    builder.Append("           ,GensenHokokuKbn ")
    builder.Append("           ,GensenShiharaiKafusokuKbn ")
    builder.Append("           ,GensenOutputJunKbn ")
    builder.Append("           ,GensenJukyushaNumberKbn ")
    builder.Append("           ,GensenMuShikyuOutputKbn ")
    builder.Append("           ,GensenFuyoKomokuOutputKbn ")
    builder.Append("           ,GensenNameInyoKbn ")
    builder.Append("           ,GensenAddressInyoKbn ")
    builder.Append("           ,NofushoKbn ")
    ' These four Nofusho entry columns get constants from the SELECT, not the old row's values.
    builder.Append("           ,NofushoEntryMonth ")
    builder.Append("           ,NofushoEntryKikan ")
    builder.Append("           ,NofushoEntryFromMonth ")
    builder.Append("           ,NofushoEntryToMonth ")
    builder.Append("           ,NofushoZeimushoName ")
    builder.Append("           ,NofushoZeimushoNameKbn ")
    builder.Append("           ,NofushoZeimushoNumber ")
    builder.Append("           ,NofushoNumber ")
    builder.Append("           ,NofushoNumberKbn ")
    builder.Append("           ,NofushoNumberMaitsuki ")
    builder.Append("           ,NofushoNumberTokurei ")
    builder.Append("           ,NofushoAddress1 ")
    builder.Append("           ,NofushoAddress1Kbn ")
    builder.Append("           ,NofushoAddress2 ")
    builder.Append("           ,NofushoAddress2Kbn ")
    builder.Append("           ,NofushoName ")
    builder.Append("           ,NofushoNameKbn ")
    builder.Append("           ,NofushoZipcode ")
    builder.Append("           ,NofushoZipcodeKbn ")
    builder.Append("           ,NofushoTel ")
    builder.Append("           ,NofushoTelKbn ")
    builder.Append("           ,NofushoInyoDataKbn ")
    builder.Append("           ,NofushoInyoDataAddressKbn ")
    ' The SELECT fills NofushoMiseisanGaku with NULL and NofushoMiseisanGakuKbn with 0. The old
    ' row's NofushoMiseisanGaku goes into NofushoZennenMiseisanGaku, so the old row's own
    ' NofushoZennenMiseisanGaku is not carried over.
    builder.Append("           ,NofushoMiseisanGaku ")
    builder.Append("           ,NofushoMiseisanGakuKbn ")
    builder.Append("           ,NofushoZennenMiseisanGaku ")
    builder.Append("           ,NofushoColorKbn ")
    builder.Append("           ,NofushoZeroKbn ")
    builder.Append("           ,LastShikyuKbn ")
    builder.Append("           ,LastShikyuTsukiKai ")
    builder.Append("           ,LastShotokuZeiIkoKbn ")
    builder.Append("           ,KaniYoshikiKbn ")
    builder.Append("           ,ShotokuKakudaiTukinKbn ")
    builder.Append("           ,ChinAgeKigyoKbn ")
    builder.Append("           ,ChinAgeKigyoKurikoshiKojoKbn ")
    builder.Append("           ,ChinAgeKosodateKbn ")
    ' TeigakuGenzeiKbn is computed from @GyomuDate rather than copied; TeigakuGenzeiOutputName is
    ' copied as is.
    builder.Append("           ,TeigakuGenzeiKbn ")
    builder.Append("           ,TeigakuGenzeiOutputName ")
    builder.Append("           ,BasicInfoYobiFieldBit ")
    builder.Append("           ,BasicInfoYobiFieldInt ")
    builder.Append("           ,BasicInfoYobiFieldDecimal ")
    builder.Append("           ,BasicInfoYobiFieldChar ")
    builder.Append("           ,BasicInfoYobiFieldVachar ")
    builder.Append("           ,BasicInfoYobiFieldDatetime ")
    builder.Append("           ,UpdateVersion ")
    builder.Append("           ,UpdateRyoritsu ")
    builder.Append("           ,KenpoDefaultMessageFlg ")
    ' The last-update pair is never copied; it records who ran the copy and when.
    builder.Append("           ,LastUpdateUserID ")
    builder.Append("           ,LastUpdateTime) ")
    ' By the WHERE filter the source JimushoID always equals @JimushoID, so every copy stays in
    ' the same JimushoID.
    builder.Append("SELECT M_NkyBasicInfo.JimushoID ")
    ' Every copied row takes @NewNaibuID in place of its old NaibuID; nothing else in the row
    ' refers to OldNaibuID.
    builder.Append("      ,@NewNaibuID ")
    ' If GyomuDate is '20240401', a row starting '20230401' or exactly '20240401' gets StartYmd
    ' '00000000', and one starting '20240501' keeps '20240501'. With 8-digit year-month-day
    ' strings, the <= string comparison follows date order.
    builder.Append("      ,CASE WHEN M_NkyBasicInfo.StartYmd <= @GyomuDate THEN '00000000' ELSE M_NkyBasicInfo.StartYmd END ")
    ' EndYmd is kept, so a copied row still ends on the same date as its source.
    builder.Append("      ,M_NkyBasicInfo.EndYmd ")
    builder.Append("      ,ShainKbn ")
    builder.Append("      ,ShainHyojiJunKbn ")
    builder.Append("      ,MeisaiKbn ")
    builder.Append("      ,JikanKbn ")
    builder.Append("      ,JyuminzeiCodeAutoSetKbn ")
    builder.Append("      ,KyuyoShimebi ")
    builder.Append("      ,KyuyoShiharaiKbn ")
    builder.Append("      ,KyuyoShiharaibi ")
    builder.Append("      ,HokenChoshuKbn ")
    builder.Append("      ,TokuteiTekiyoJigyoshoKbn ")
    builder.Append("      ,JyuminzeiChoshuStartKbn ")
    builder.Append("      ,ShikyuHasuShori ")
    builder.Append("      ,KojoHasuShori ")
    builder.Append("      ,ShoyoKiteiKaisu ")
    builder.Append("      ,ShoyoShahoChoshuKbn ")
    builder.Append("      ,ShoyoKikanTsukisu ")
    builder.Append("      ,CalenderInputKbn ")
    builder.Append("      ,NichiShoteiRoudouJikan ")
    builder.Append("      ,ShoteiRoudouInputKbn ")
    builder.Append("      ,TsukiShoteiRoudouNissu ")
    builder.Append("      ,TsukiShoteiRoudouNissuKbn ")
    builder.Append("      ,TsukiShoteiRoudouJikan ")
    builder.Append("      ,TsukiShoteiRoudouJikanKbn ")
    ' The Yuukyu settings below are copied unchanged, except YuukyuKijunDate, which the CASE
    ' further down computes.
    builder.Append("      ,YuukyuKijunDateSetteiZumiKbn ")
    builder.Append("      ,YuukyuFuyoKbn ")
    builder.Append("      ,YuukyuKoushinTsuki ")
    builder.Append("      ,YuukyuFuyoGendoNissu ")
    builder.Append("      ,YuukyuKoushinKaishiNen ")
    builder.Append("      ,YuukyuMinusKbn ")
    builder.Append("      ,YuukyuKasanNissu ")
    builder.Append("      ,YuukyuKurikoshiKbn ")
    builder.Append("      ,YuukyuKurikoshiNissu ")
    builder.Append("      ,YuukyuFuyoGendoNissuKei ")
    builder.Append("      ,YuukyuFurikaeKbn ")
    builder.Append("      ,YuukyuFurikaeTanniKbn ")
    builder.Append("      ,JikanYuukyuFuyoKbn ")
    builder.Append("      ,JikanYuukyuFuyoNissu ")
    builder.Append("      ,YuukyuKanzanJikan ")
    builder.Append("      ,YuukyuKanzanJikanKbn ")
    ' Moves a month-end YuukyuKijunDate forward one year by adding a day, adding the year, then
    ' taking the day back, so a month-end date stays a month-end date. For example, 2023-02-28
    ' becomes 2023-03-01, then 2024-03-01, then 2024-02-29, where a plain one-year add would give
    ' 2024-02-28. Other dates use a plain one-year add, so 2024-02-28 becomes 2025-02-28. A NULL
    ' date stays NULL.
    builder.Append("      ,CASE WHEN DAY(DATEADD(day, 1, YuukyuKijunDate)) = 1 THEN DATEADD(day, -1, DATEADD(year, 1, DATEADD(day, 1, YuukyuKijunDate))) ELSE DATEADD(year, 1, YuukyuKijunDate) END ")
    ' YuukyuChutoNyushaDateFrom and YuukyuChutoNyushaDateTo are copied unchanged even though
    ' YuukyuKijunDate moves forward a year.
    builder.Append("      ,YuukyuOutputTaishoKbn ")
    builder.Append("      ,YuukyuChutoNyushaDateFrom ")
    builder.Append("      ,YuukyuChutoNyushaDateTo ")
    builder.Append("      ,GyoseikuCheckKbn ")
    builder.Append("      ,ShahoSaishinKaishiYm ")
    builder.Append("      ,ShahoSaishuJikkouYmd ")
    builder.Append("      ,KoyoRyoritsu ")
    builder.Append("      ,KoyoRyoritsuKbn ")
    builder.Append("      ,GaisanHokenryo ")
    builder.Append("      ,KakuteiRousaiRyoritsu ")
    builder.Append("      ,KakuteiKoyoRyoritsu ")
    builder.Append("      ,GaisanRousaiRyoritsu ")
    builder.Append("      ,GaisanKoyoRyoritsu ")
    builder.Append("      ,AmanoImportFile ")
    builder.Append("      ,IkoKbn ")
    builder.Append("      ,AllReCalcKbn ")
    builder.Append("      ,MyNumberResetFlg ")
    builder.Append("      ,MyNumberRecalcFlg ")
    builder.Append("      ,GensenHokokuKbn ")
    builder.Append("      ,GensenShiharaiKafusokuKbn ")
    builder.Append("      ,GensenOutputJunKbn ")
    builder.Append("      ,GensenJukyushaNumberKbn ")
    builder.Append("      ,GensenMuShikyuOutputKbn ")
    builder.Append("      ,GensenFuyoKomokuOutputKbn ")
    builder.Append("      ,GensenNameInyoKbn ")
    builder.Append("      ,GensenAddressInyoKbn ")
    builder.Append("      ,NofushoKbn ")
    ' NofushoEntryMonth, NofushoEntryFromMonth and NofushoEntryToMonth become NULL, and
    ' NofushoEntryKikan becomes the string '0'. The source values of these four columns are
    ' dropped.
    builder.Append("      ,NULL ")
    builder.Append("      ,'0' ")
    builder.Append("      ,NULL ")
    builder.Append("      ,NULL ")
    builder.Append("      ,NofushoZeimushoName ")
    builder.Append("      ,NofushoZeimushoNameKbn ")
    builder.Append("      ,NofushoZeimushoNumber ")
    builder.Append("      ,NofushoNumber ")
    builder.Append("      ,NofushoNumberKbn ")
    builder.Append("      ,NofushoNumberMaitsuki ")
    builder.Append("      ,NofushoNumberTokurei ")
    builder.Append("      ,NofushoAddress1 ")
    builder.Append("      ,NofushoAddress1Kbn ")
    builder.Append("      ,NofushoAddress2 ")
    builder.Append("      ,NofushoAddress2Kbn ")
    builder.Append("      ,NofushoName ")
    builder.Append("      ,NofushoNameKbn ")
    builder.Append("      ,NofushoZipcode ")
    builder.Append("      ,NofushoZipcodeKbn ")
    builder.Append("      ,NofushoTel ")
    builder.Append("      ,NofushoTelKbn ")
    builder.Append("      ,NofushoInyoDataKbn ")
    builder.Append("      ,NofushoInyoDataAddressKbn ")
    ' These two constants fill NofushoMiseisanGaku and NofushoMiseisanGakuKbn. Because of the
    ' positional match, the next source column, NofushoMiseisanGaku, fills
    ' NofushoZennenMiseisanGaku.
    builder.Append("      ,NULL ")
    builder.Append("      ,0 ")
    builder.Append("      ,NofushoMiseisanGaku ")
    builder.Append("      ,NofushoColorKbn ")
    builder.Append("      ,NofushoZeroKbn ")
    builder.Append("      ,LastShikyuKbn ")
    builder.Append("      ,LastShikyuTsukiKai ")
    builder.Append("      ,LastShotokuZeiIkoKbn ")
    builder.Append("      ,KaniYoshikiKbn ")
    builder.Append("      ,ShotokuKakudaiTukinKbn ")
    builder.Append("      ,ChinAgeKigyoKbn ")
    builder.Append("      ,ChinAgeKigyoKurikoshiKojoKbn ")
    builder.Append("      ,ChinAgeKosodateKbn ")
    ' YEAR converts the string parameter to a date before comparing, so '20240401' gives 1 and
    ' '20250115' gives 0. A GyomuDate that SQL Server cannot convert makes the whole INSERT fail,
    ' and no rows are written.
    builder.Append("      ,CASE WHEN YEAR(@GyomuDate) = 2024 THEN 1 ELSE 0 END ")
    builder.Append("      ,TeigakuGenzeiOutputName ")
    builder.Append("      ,BasicInfoYobiFieldBit ")
    builder.Append("      ,BasicInfoYobiFieldInt ")
    builder.Append("      ,BasicInfoYobiFieldDecimal ")
    builder.Append("      ,BasicInfoYobiFieldChar ")
    builder.Append("      ,BasicInfoYobiFieldVachar ")
    builder.Append("      ,BasicInfoYobiFieldDatetime ")
    ' UpdateVersion and UpdateRyoritsu come from the old row unchanged; the copy does not reset or
    ' bump them.
    builder.Append("      ,UpdateVersion ")
    builder.Append("      ,UpdateRyoritsu ")
    builder.Append("      ,KenpoDefaultMessageFlg ")
    ' GETDATE() reads the database server's clock, not the caller's, for LastUpdateTime.
    builder.Append("      ,@UserID ")
    builder.Append("      ,GETDATE() ")
    builder.Append("  FROM M_NkyBasicInfo ")
    ' Rows with EndYmd before @GyomuDate are skipped: for '20240401', a row ending '20240331' is
    ' left behind and one ending '20240401' is copied. If no row matches, the statement inserts
    ' nothing without raising an error.
    builder.Append("  WHERE (M_NkyBasicInfo.JimushoID = @JimushoID) AND (M_NkyBasicInfo.NaibuID = @OldNaibuID) AND (M_NkyBasicInfo.EndYmd >= @GyomuDate) ")

    ' @GyomuDate feeds the StartYmd CASE, the EndYmd filter and YEAR, so one string format must
    ' suit all three.
    Dim sqlStr As String = builder.ToString
    prmlst.Add("@JimushoID", JimushoID)
    prmlst.Add("@OldNaibuID", OldNaibuID)
    prmlst.Add("@NewNaibuID", NewNaibuID)
    prmlst.Add("@GyomuDate", GyomuDate)
    prmlst.Add("@UserID", UserID)
    ' Without a connection, the ExecUpdate overload that takes only the SQL, parameters and
    ' DataVersion runs the statement. With one, con and trans go to the other overload, so this
    ' copy can share a transaction with the other Create functions; trans is passed as given, even
    ' when it is Nothing. The result is whatever ExecUpdate returns.
    If con Is Nothing Then
      Return ExecUpdate(sqlStr, prmlst, DataVersion)
    End If
    Return ExecUpdate(con, trans, sqlStr, prmlst, DataVersion)
  End Function

  ''' <summary>
  ''' 新規保険コピー
  ''' </summary>
  Public Function CreateHoken(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                          ByVal GyomuDate As String, ByVal UserID As String, _
                          Optional ByVal con As SqlConnection = Nothing, _
                          Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

    ' Copies the M_NkyHoken rows in effect on or after GyomuDate to NewNaibuID, with every Kenpo,
    ' Kaigo, Kounen, Kikin and Rouho column unchanged. Only NaibuID, StartYmd and the last-update
    ' pair differ from the source row.
    Dim prmlst As New ParameterCollection
    ' As in CreateBasicInfo, the two column lists below pair up by position, so both must change
    ' together.
    Dim builder As New StringBuilder
    builder.Append("INSERT INTO M_NkyHoken ")
    builder.Append("           (JimushoID ")
    builder.Append("           ,NaibuID ")
    builder.Append("           ,JigyoshoID ")
    builder.Append("           ,StartYmd ")
    builder.Append("           ,EndYmd ")
    builder.Append("           ,KenpoKanyuKbn ")
    builder.Append("           ,KenpoKbn ")
    builder.Append("           ,KenpoJimushoCode ")
    builder.Append("           ,KenpoSeiriCode1 ")
    builder.Append("           ,KenpoSeiriCode2 ")
    builder.Append("           ,KenpoHasuShori ")
    builder.Append("           ,KaigoShiteiKbn ")
    builder.Append("           ,KounenKanyuKbn ")
    builder.Append("           ,KounenSeiriCode1 ")
    builder.Append("           ,KounenSeiriCode2 ")
    builder.Append("           ,KounenHasuShori ")
    builder.Append("           ,KikinKanyuKbn ")
    builder.Append("           ,KikinCode ")
    builder.Append("           ,KikinJimushoCode ")
    builder.Append("           ,KikinSetsuritsuYmd ")
    builder.Append("           ,KikinHasuShori ")
    builder.Append("           ,RouhoKanyuKbn ")
    builder.Append("           ,RouhoJimushoCode1 ")
    builder.Append("           ,RouhoJimushoCode2 ")
    builder.Append("           ,RouhoJimushoCode3 ")
    builder.Append("           ,RouhoJigyoshoKbn ")
    builder.Append("           ,RouhoHasuShori ")
    builder.Append("           ,LastUpdateUserID ")
    builder.Append("           ,LastUpdateTime) ")
    builder.Append("SELECT JimushoID ")
    builder.Append("      ,@NewNaibuID ")
    ' JigyoshoID is copied as stored; CreateJigyosho copies M_NkyJigyosho rows for the same
    ' JigyoshoID values under the same EndYmd filter.
    builder.Append("      ,JigyoshoID ")
    ' The same open-start rule applies: with GyomuDate '20240401', StartYmd '20240301' becomes
    ' '00000000' and '20240601' is kept.
    builder.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
    builder.Append("      ,EndYmd ")
    builder.Append("      ,KenpoKanyuKbn ")
    builder.Append("      ,KenpoKbn ")
    builder.Append("      ,KenpoJimushoCode ")
    builder.Append("      ,KenpoSeiriCode1 ")
    builder.Append("      ,KenpoSeiriCode2 ")
    builder.Append("      ,KenpoHasuShori ")
    builder.Append("      ,KaigoShiteiKbn ")
    builder.Append("      ,KounenKanyuKbn ")
    builder.Append("      ,KounenSeiriCode1 ")
    builder.Append("      ,KounenSeiriCode2 ")
    builder.Append("      ,KounenHasuShori ")
    builder.Append("      ,KikinKanyuKbn ")
    builder.Append("      ,KikinCode ")
    builder.Append("      ,KikinJimushoCode ")
    ' KikinSetsuritsuYmd is copied as stored; only StartYmd goes through the '00000000' rule.
    builder.Append("      ,KikinSetsuritsuYmd ")
    builder.Append("      ,KikinHasuShori ")
    builder.Append("      ,RouhoKanyuKbn ")
    builder.Append("      ,RouhoJimushoCode1 ")
    builder.Append("      ,RouhoJimushoCode2 ")
    builder.Append("      ,RouhoJimushoCode3 ")
    builder.Append("      ,RouhoJigyoshoKbn ")
    builder.Append("      ,RouhoHasuShori ")
    builder.Append("      ,@UserID ")
    builder.Append("      ,GETDATE() ")
    builder.Append("  FROM M_NkyHoken ")
    ' Only one table is read, so unqualified column names are unambiguous here, unlike the
    ' qualified names in CreateBasicInfo.
    builder.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")


    Dim sqlStr As String = builder.ToString
    prmlst.Add("@JimushoID", JimushoID)
    prmlst.Add("@OldNaibuID", OldNaibuID)
    prmlst.Add("@NewNaibuID", NewNaibuID)
    prmlst.Add("@GyomuDate", GyomuDate)
    prmlst.Add("@UserID", UserID)
    ' The same connection choice as in CreateBasicInfo: no con means ExecUpdate's own execution, a
    ' con means the caller's connection and trans.
    If con Is Nothing Then
      Return ExecUpdate(sqlStr, prmlst, DataVersion)
    End If
    Return ExecUpdate(con, trans, sqlStr, prmlst, DataVersion)
  End Function

  ''' <summary>
  ''' 新規料率コピー
  ''' </summary>
  Public Function CreateRyoritsu(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                              ByVal GyomuDate As String, ByVal UserID As String, _
                              Optional ByVal con As SqlConnection = Nothing, _
                              Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

    ' Copies the M_NkyRyoritsu rows with their HokenShubetsu, JigyoshoID, ShahoToukyu,
    ' ZentaiRyoritsu, Ryoritsu, ShoyoJyogen and Comment values unchanged. Only rows ending on or
    ' after GyomuDate are copied.
    Dim prmlst As New ParameterCollection


    Dim builder As New StringBuilder
    ' Thirteen columns on each side; their order must stay matched between the INSERT list and the
    ' SELECT list.
    builder.Append("INSERT INTO M_NkyRyoritsu ")
    builder.Append("           (JimushoID ")
    builder.Append("           ,NaibuID ")
    builder.Append("           ,HokenShubetsu ")
    builder.Append("           ,JigyoshoID ")
    builder.Append("           ,ShahoToukyu ")
    builder.Append("           ,StartYmd ")
    builder.Append("           ,EndYmd ")
    builder.Append("           ,ZentaiRyoritsu ")
    builder.Append("           ,Ryoritsu ")
    builder.Append("           ,ShoyoJyogen ")
    builder.Append("           ,Comment ")
    builder.Append("           ,LastUpdateUserID ")
    builder.Append("           ,LastUpdateTime) ")
    builder.Append("SELECT JimushoID ")
    builder.Append("      ,@NewNaibuID ")
    builder.Append("      ,HokenShubetsu ")
    builder.Append("      ,JigyoshoID ")
    builder.Append("      ,ShahoToukyu ")
    ' With GyomuDate '20250101', a row starting '20250101' is equal, not later, so it gets
    ' '00000000'; one starting '20250201' keeps its date.
    builder.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
    builder.Append("      ,EndYmd ")
    builder.Append("      ,ZentaiRyoritsu ")
    builder.Append("      ,Ryoritsu ")
    builder.Append("      ,ShoyoJyogen ")
    builder.Append("      ,Comment ")
    builder.Append("      ,@UserID ")
    builder.Append("      ,GETDATE() ")
    builder.Append("  FROM M_NkyRyoritsu ")
    ' With GyomuDate '20250101', a row ending '20251231' is copied and one ending '20241231' is
    ' not, so rates that have already expired stay only under OldNaibuID.
    builder.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

    Dim sqlStr As String = builder.ToString
    prmlst.Add("@JimushoID", JimushoID)
    prmlst.Add("@OldNaibuID", OldNaibuID)
    prmlst.Add("@NewNaibuID", NewNaibuID)
    prmlst.Add("@GyomuDate", GyomuDate)
    prmlst.Add("@UserID", UserID)
    ' The returned value comes straight from whichever ExecUpdate overload runs.
    If con Is Nothing Then
      Return ExecUpdate(sqlStr, prmlst, DataVersion)
    End If
    Return ExecUpdate(con, trans, sqlStr, prmlst, DataVersion)
  End Function

  ''' <summary>
  ''' 新規雇用区分コピー
  ''' </summary>
  Public Function CreateKoyouKbn(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                 ByVal GyomuDate As String, ByVal UserID As String, _
                                 Optional ByVal con As SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

    ' Copies the M_NkyKoyouKbn rows per KoyouKbnID with KoyouKbnName and the Shotei working-time
    ' columns unchanged. These are the same column names CreateBasicInfo copies from
    ' M_NkyBasicInfo.
    Dim prmlst As New ParameterCollection


    Dim builder As New StringBuilder
    ' The INSERT and SELECT lists each have fourteen entries and must stay aligned position by
    ' position.
    builder.Append("INSERT INTO M_NkyKoyouKbn ")
    builder.Append("           (JimushoID ")
    builder.Append("           ,NaibuID ")
    builder.Append("           ,KoyouKbnID ")
    builder.Append("           ,StartYmd ")
    builder.Append("           ,EndYmd ")
    builder.Append("           ,KoyouKbnName ")
    builder.Append("           ,NichiShoteiRoudouJikan ")
    builder.Append("           ,ShoteiRoudouInputKbn ")
    builder.Append("           ,TsukiShoteiRoudouNissu ")
    builder.Append("           ,TsukiShoteiRoudouNissuKbn ")
    builder.Append("           ,TsukiShoteiRoudouJikan ")
    builder.Append("           ,TsukiShoteiRoudouJikanKbn ")
    builder.Append("           ,LastUpdateUserID ")
    builder.Append("           ,LastUpdateTime) ")
    builder.Append("SELECT JimushoID ")
    builder.Append("      ,@NewNaibuID ")
    builder.Append("      ,KoyouKbnID ")
    ' A row whose StartYmd is on or before @GyomuDate starts the copy at '00000000'; a future
    ' start is kept so the copy keeps its later start date.
    builder.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
    builder.Append("      ,EndYmd ")
    builder.Append("      ,KoyouKbnName ")
    builder.Append("      ,NichiShoteiRoudouJikan ")
    builder.Append("      ,ShoteiRoudouInputKbn ")
    builder.Append("      ,TsukiShoteiRoudouNissu ")
    builder.Append("      ,TsukiShoteiRoudouNissuKbn ")
    builder.Append("      ,TsukiShoteiRoudouJikan ")
    builder.Append("      ,TsukiShoteiRoudouJikanKbn ")
    builder.Append("      ,@UserID ")
    builder.Append("      ,GETDATE() ")
    builder.Append("  FROM M_NkyKoyouKbn ")
    ' Rows of other NaibuIDs or JimushoIDs are never read, and rows ended before @GyomuDate are
    ' not copied.
    builder.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

    Dim sqlStr As String = builder.ToString
    prmlst.Add("@JimushoID", JimushoID)
    prmlst.Add("@OldNaibuID", OldNaibuID)
    prmlst.Add("@NewNaibuID", NewNaibuID)
    prmlst.Add("@GyomuDate", GyomuDate)
    prmlst.Add("@UserID", UserID)
    ' Passing a connection routes the INSERT through the caller's connection and transaction
    ' instead of ExecUpdate's own.
    If con Is Nothing Then
      Return ExecUpdate(sqlStr, prmlst, DataVersion)
    End If
    Return ExecUpdate(con, trans, sqlStr, prmlst, DataVersion)
  End Function

  ''' <summary>
  ''' 新規支給区分コピー
  ''' </summary>
  Public Function CreateShikyuKbn(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                              ByVal GyomuDate As String, ByVal UserID As String, _
                              Optional ByVal con As SqlConnection = Nothing, _
                              Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

    ' Copies the M_NkyShikyuKbn rows per ShikyuKbnID with ShikyuKbnName unchanged, under the same
    ' date rules as the other Create functions.
    Dim prmlst As New ParameterCollection


    Dim builder As New StringBuilder
    ' Eight columns on each side, matched by position between the INSERT list and the SELECT list.
    builder.Append("INSERT INTO M_NkyShikyuKbn ")
    builder.Append("           (JimushoID ")
    builder.Append("           ,NaibuID ")
    builder.Append("           ,ShikyuKbnID ")
    builder.Append("           ,StartYmd ")
    builder.Append("           ,EndYmd ")
    builder.Append("           ,ShikyuKbnName ")
    builder.Append("           ,LastUpdateUserID ")
    builder.Append("           ,LastUpdateTime) ")
    builder.Append("SELECT JimushoID ")
    builder.Append("      ,@NewNaibuID ")
    builder.Append("      ,ShikyuKbnID ")
    ' For GyomuDate '20240401', StartYmd '20240402' is later and kept, while '20240331' becomes
    ' '00000000'.
    builder.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
    builder.Append("      ,EndYmd ")
    builder.Append("      ,ShikyuKbnName ")
    builder.Append("      ,@UserID ")
    builder.Append("      ,GETDATE() ")
    builder.Append("  FROM M_NkyShikyuKbn ")
    ' The filter is inclusive on EndYmd: a row ending exactly on @GyomuDate is still copied.
    builder.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

    Dim sqlStr As String = builder.ToString
    prmlst.Add("@JimushoID", JimushoID)
    prmlst.Add("@OldNaibuID", OldNaibuID)
    prmlst.Add("@NewNaibuID", NewNaibuID)
    prmlst.Add("@GyomuDate", GyomuDate)
    prmlst.Add("@UserID", UserID)
    ' With con Nothing, trans is ignored even if one is passed, because only the three-argument
    ' ExecUpdate is called.
    If con Is Nothing Then
      Return ExecUpdate(sqlStr, prmlst, DataVersion)
    End If
    Return ExecUpdate(con, trans, sqlStr, prmlst, DataVersion)
  End Function

  ''' <summary>
  ''' 新規事業所コピー
  ''' </summary>
  Public Function CreateJigyosho(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                              ByVal GyomuDate As String, ByVal UserID As String, _
                              Optional ByVal con As SqlConnection = Nothing, _
                              Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

    ' Copies the M_NkyJigyosho rows per JigyoshoID with JigyoshoCode, JigyoshoName and
    ' JigyoshoHyojiName unchanged. These supply the JigyoshoID values that the rows copied by
    ' CreateHoken and CreateRyoritsu carry.
    Dim prmlst As New ParameterCollection


    Dim builder As New StringBuilder
    ' Ten columns on each side; keep the INSERT list and the SELECT list in the same order.
    builder.Append("INSERT INTO M_NkyJigyosho ")
    builder.Append("           (JimushoID ")
    builder.Append("           ,NaibuID ")
    builder.Append("           ,JigyoshoID ")
    builder.Append("           ,StartYmd ")
    builder.Append("           ,EndYmd ")
    builder.Append("           ,JigyoshoCode ")
    builder.Append("           ,JigyoshoName ")
    builder.Append("           ,JigyoshoHyojiName ")
    builder.Append("           ,LastUpdateUserID ")
    builder.Append("           ,LastUpdateTime) ")
    builder.Append("SELECT JimushoID ")
    builder.Append("      ,@NewNaibuID ")
    builder.Append("      ,JigyoshoID ")
    ' Start dates on or before @GyomuDate collapse to '00000000'; later ones pass through
    ' unchanged.
    builder.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
    builder.Append("      ,EndYmd ")
    builder.Append("      ,JigyoshoCode ")
    builder.Append("      ,JigyoshoName ")
    builder.Append("      ,JigyoshoHyojiName ")
    builder.Append("      ,@UserID ")
    builder.Append("      ,GETDATE() ")
    builder.Append("  FROM M_NkyJigyosho ")
    ' Uses the same EndYmd filter as CreateHoken and CreateRyoritsu, so a JigyoshoID row skipped
    ' here for ending before GyomuDate is also skipped in those tables when their rows end on the
    ' same date.
    builder.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

    Dim sqlStr As String = builder.ToString
    prmlst.Add("@JimushoID", JimushoID)
    prmlst.Add("@OldNaibuID", OldNaibuID)
    prmlst.Add("@NewNaibuID", NewNaibuID)
    prmlst.Add("@GyomuDate", GyomuDate)
    prmlst.Add("@UserID", UserID)
    ' Picks the ExecUpdate overload by whether a connection was supplied; DataVersion is passed to
    ' both unchanged.
    If con Is Nothing Then
      Return ExecUpdate(sqlStr, prmlst, DataVersion)
    End If
    Return ExecUpdate(con, trans, sqlStr, prmlst, DataVersion)
  End Function

  ''' <summary>
  ''' 新規部課コピー
  ''' </summary>
  Public Function CreateBuka(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                         ByVal GyomuDate As String, ByVal UserID As String, _
                         Optional ByVal con As SqlConnection = Nothing, _
                         Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

    ' Copies the M_NkyBuka rows per BukaID with BukaCode and BukaName unchanged. Expired rows stay
    ' with OldNaibuID only.
    Dim prmlst As New ParameterCollection


    Dim builder As New StringBuilder
    ' Nine columns on each side, paired by position between the INSERT list and the SELECT list.
    builder.Append("INSERT INTO M_NkyBuka ")
    builder.Append("           (JimushoID ")
    builder.Append("           ,NaibuID ")
    builder.Append("           ,BukaID ")
    builder.Append("           ,StartYmd ")
    builder.Append("           ,EndYmd ")
    builder.Append("           ,BukaCode ")
    builder.Append("           ,BukaName ")
    builder.Append("           ,LastUpdateUserID ")
    builder.Append("           ,LastUpdateTime) ")
    builder.Append("SELECT JimushoID ")
    builder.Append("      ,@NewNaibuID ")
    builder.Append("      ,BukaID ")
    ' With GyomuDate '20230701', StartYmd '20230101' becomes '00000000' and '20231001' stays
    ' '20231001'.
    builder.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
    builder.Append("      ,EndYmd ")
    builder.Append("      ,BukaCode ")
    builder.Append("      ,BukaName ")
    builder.Append("      ,@UserID ")
    builder.Append("      ,GETDATE() ")
    builder.Append("  FROM M_NkyBuka ")
    ' Only rows of @OldNaibuID in @JimushoID whose EndYmd is not before @GyomuDate are read; if
    ' none exist, nothing is inserted.
    builder.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

    Dim sqlStr As String = builder.ToString
    prmlst.Add("@JimushoID", JimushoID)
    prmlst.Add("@OldNaibuID", OldNaibuID)
    prmlst.Add("@NewNaibuID", NewNaibuID)
    prmlst.Add("@GyomuDate", GyomuDate)
    prmlst.Add("@UserID", UserID)
    ' As in the other Create functions, a supplied connection makes this copy part of the caller's
    ' transaction, if trans is one.
    If con Is Nothing Then
      Return ExecUpdate(sqlStr, prmlst, DataVersion)
    End If
    Return ExecUpdate(con, trans, sqlStr, prmlst, DataVersion)
  End Function

End Class
