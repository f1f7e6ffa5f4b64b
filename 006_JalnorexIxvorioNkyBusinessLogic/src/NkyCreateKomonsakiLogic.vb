' Builds the default master data for a new Komonsaki of an office and writes it to the database in
' one transaction. CreateKomonsaki first looks for existing basic info under the same JimushoID
' and NaibuID and returns early if any is found. Otherwise it calls a chain of Create builders;
' each one adds rows to the dataset part it is given and returns that same part, which the caller
' stores back into the aggregate NkyCreateKomonsakiData. The rows the builders here create are
' keyed by the context's JimushoID and NaibuID, use the open validity range "00000000" to
' "99999999", and are stamped with the current user ID and the local time. The connection is
' opened only after every part is built, and DeleteInsertData then writes the whole aggregate
' under a single transaction.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Data.SqlClient

<ClassVersionAttribute("11.3.2")> _
Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

#Region " Create "
    ''' <summary>
    ''' 顧問先を作成する
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    Public Function CreateKomonsaki(ByVal usercontext As UserContextData) As Boolean

        ' The aggregate collects every table part the builders fill. It is handed whole to
        ' DeleteInsertData at the end, so anything not assigned back into it is never written.
        Dim ds As New NkyCreateKomonsakiData
        Dim dac As New NkyCreateKomonsakiDac
        Dim dacBasicInfo As New NkyBasicInfoDac
        ' Starts as Nothing so the outer Finally can tell whether a connection was ever created.
        ' If a builder throws, there is nothing to dispose.
        Dim con As SqlConnection = Nothing
        Dim dt As NkyBasicInfoData
        Dim tran As SqlTransaction

        ' 2014/08/04 CHG 【共通】第２段階開発_税理士への押し付け対応　------------------- START
        ' 顧問先のシステムバージョンは必ず0とする
        usercontext.SubSystemVersion = 0
        ' 2014/08/04 CHG 【共通】第２段階開発_税理士への押し付け対応　------------------- END

        Try

            ' 2014/08/04 CHG 【共通】第２段階開発_税理士への押し付け対応　------------------- START
            ' 指定された事務所ID、顧問先IDがすでに存在する場合は作成を行わない
            dt = dacBasicInfo.SelectInfo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, Nothing, Nothing, 0)
            ' Any existing basic info row for this JimushoID and NaibuID means the record is
            ' already there, so the method reports success without building or writing anything,
            ' and a repeated call leaves the tables as they were. The SubSystemVersion reset above
            ' has already changed the caller's context even on this path.
            If 0 < dt.M_NkyBasicInfo.Count Then
                Return True
            End If
            ' 2014/08/04 CHG 【共通】第２段階開発_税理士への押し付け対応　------------------- END

            ' 基本情報の作成
            ds.NkyBasicInfoData = CreateBasicInfo(usercontext, ds.NkyBasicInfoData)

            ' 保険の作成
            ds.NkyHokenData = CreateHoken(usercontext, ds.NkyHokenData)

            ' 料率の作成
            ds.NkyRyoritsuData = CreateRyoritsu(usercontext, ds.NkyRyoritsuData)

            ' 雇用区分の作成
            ds.NkyKoyouKbnData = CreateKoyouKbn(usercontext, ds.NkyKoyouKbnData)

            ' 支給区分の作成
            ds.NkyShikyuKbnData = CreateShikyuKbn(usercontext, ds.NkyShikyuKbnData)

            '2011/03/18 深夜帯効率化対応 >>>
            ' カレンダーの作成
            ds.NkyCalenderData = CreateCalender(usercontext, ds.NkyCalenderData)

            ' 雇用区分カレンダーの作成
            ds.NkyKoyouKbnCalenderData = CreateKoyouKbnCalender(usercontext, ds.NkyKoyouKbnCalenderData)
            '2011/03/18 深夜帯効率化対応 <<<

            ' 給与支給日の作成
            ds.NkyKyuyoShikyubiData = CreateKyuyoShikyubi(usercontext, ds.NkyKyuyoShikyubiData)

            ' 賞与支給日の作成
            ds.NkyShoyoShikyubiData = CreateShoyoShikyubi(usercontext, ds.NkyShoyoShikyubiData)

            ' フリー見出しの作成
            ds.NkyFreeMidashiData = CreateFreeMidashi(usercontext, ds.NkyFreeMidashiData)

            ' 給与勤怠の作成
            ds.NkyKyuyoKintaiData = CreateKyuyoKintai(usercontext, ds.NkyKyuyoKintaiData)

            ' 給与単価の作成
            ds.NkyKyuyoTankaData = CreateKyuyoTanka(usercontext, ds.NkyKyuyoTankaData)

            ' 給与支給の作成
            ds.NkyKyuyoShikyuData = CreateKyuyoShikyu(usercontext, ds.NkyKyuyoShikyuData)

            ' 給与控除の作成
            ds.NkyKyuyoKojoData = CreateKyuyoKojo(usercontext, ds.NkyKyuyoKojoData)

            ' 給与その他の作成
            ds.NkyKyuyoSonotaData = CreateKyuyoSonota(usercontext, ds.NkyKyuyoSonotaData)

            ' 給与有給の作成
            ds.NkyKyuyoYuukyuData = CreateKyuyoYuukyu(usercontext, ds.NkyKyuyoYuukyuData)

            ' 給与項目属性の作成
            ds.NkyKyuyoKoumokuZokuseiData = CreateKyuyoKoumokuZokusei(usercontext, ds.NkyKyuyoKoumokuZokuseiData)

            ' 給与計算式の作成
            ds.NkyKyuyoKeisanShikiData = CreateKyuyoKeisanShiki(usercontext, ds.NkyKyuyoKeisanShikiData)

            ' 給与情報レイアウトの作成
            ds.NkyKyuyoLayoutData = CreateKyuyoLayout(usercontext, ds.NkyKyuyoLayoutData)

            ' 給与情報レイアウト_雨乃（票）の作成
            ds.NkyKyuyoAmanoLayoutData = CreateKyuyoAmanoLayout(usercontext, ds.NkyKyuyoAmanoLayoutData)

            ' 給与情報レイアウト_雨乃（リスト）の作成
            ds.NkyKyuyoListLayoutData = CreateKyuyoListLayout(usercontext, ds.NkyKyuyoListLayoutData)

            ' 賞与支給の作成
            ds.NkyShoyoShikyuData = CreateShoyoShikyu(usercontext, ds.NkyShoyoShikyuData)

            ' 賞与控除の作成
            ds.NkyShoyoKojoData = CreateShoyoKojo(usercontext, ds.NkyShoyoKojoData)

            ' 賞与その他の作成
            ds.NkyShoyoSonotaData = CreateShoyoSonota(usercontext, ds.NkyShoyoSonotaData)

            ' 賞与項目属性の作成
            ds.NkyShoyoKoumokuZokuseiData = CreateShoyoKoumokuZokusei(usercontext, ds.NkyShoyoKoumokuZokuseiData)

            ' 賞与情報レイアウトの作成
            ds.NkyShoyoLayoutData = CreateShoyoLayout(usercontext, ds.NkyShoyoLayoutData)

            ' 出力様式の作成
            ds.NkyOutputStyleData = CreateOutputStyle(usercontext, ds.NkyOutputStyleData)

            ' 金種の作成
            ds.NkyKinshuData = CreateKinshu(usercontext, ds.NkyKinshuData)

            ' データ項目の作成
            ds.NkyDataKoumokuData = CreateDataKoumoku(usercontext, ds.NkyDataKoumokuData)

            ' DB更新
            con = Connection.Create("Pap05DB")
            ' Opening happens only after all parts are built in memory, so an exception in a
            ' builder leaves the database untouched and no connection open.
            con.Open()
            ' One transaction covers every table written by DeleteInsertData, so the new record is
            ' stored completely or not at all.
            tran = con.BeginTransaction()

            Try
                ' Receives the full aggregate together with the open connection and transaction.
                ' The commit follows directly, so a failure part-way through any table leads to
                ' the rollback below.
                dac.DeleteInsertData(usercontext, ds, con, tran)
                tran.Commit()
            Catch ex As Exception
                ' Rollback comes before the rethrow so no partial writes stay behind, and the
                ' caller still sees the original failure. The inner Finally closes the connection
                ' in both the success and failure cases.
                tran.Rollback()
                Throw ex
            Finally
                If Not con Is Nothing Then
                    ' The connection is only closed here; the outer Finally disposes it. Both
                    ' steps are guarded, so a connection that failed to open is still disposed.
                    con.Close()
                End If
            End Try

        Catch ex As SqlException
            ' Only SqlException is caught and rethrown here. Other exceptions, for example one
            ' thrown by a builder, also leave the method, and the Finally runs in every case.
            Throw ex
        Finally
            If Not con Is Nothing Then
                ' con is still Nothing when the failure happened before Connection.Create, such as
                ' in a builder. In that case nothing is disposed.
                con.Dispose()
            End If
            dacBasicInfo = Nothing
            dac = Nothing
            dt = Nothing
            ds = Nothing
        End Try

        ' Reached only after the commit succeeded or on the early return above. Failures surface
        ' as exceptions, so the shown code never returns False.
        Return True

    End Function

    ''' <summary>
    ''' 基本情報の作成
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキストデータ</param>
    ''' <param name="ds">データ</param>
    ''' <returns>データ</returns>
    Friend Function CreateBasicInfo(ByVal usercontext As UserContextData, ByVal ds As NkyBasicInfoData) As NkyBasicInfoData

        ' Builds the single basic info row from fixed defaults plus three context-derived values.
        ' The keys come from the context. KaniYoshikiKbn comes from
        ' GetKaniYoshikiKbn(usercontext). TeigakuGenzeiKbn depends on the year of FromJigyoNendo.
        Dim dr As NkyBasicInfoData.M_NkyBasicInfoRow

        dr = ds.M_NkyBasicInfo.NewM_NkyBasicInfoRow()

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        ' "00000000" to "99999999" brackets every eight-digit date, so this row applies at any
        ' date. Every builder in this class uses the same pair.
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"
        dr.ShainKbn = "2"
        dr.ShainHyojiJunKbn = "0"
        dr.MeisaiKbn = "0"
        dr.JikanKbn = "0"
        dr.JyuminzeiCodeAutoSetKbn = "1"
        ' The Set...Null calls leave optional settings explicitly unset rather than zero or empty,
        ' so later screens can tell an unset value from a chosen one.
        dr.SetKyuyoShimebiNull()
        dr.KyuyoShiharaiKbn = "0"
        dr.SetKyuyoShiharaibiNull()
        dr.HokenChoshuKbn = "1"
        dr.TokuteiTekiyoJigyoshoKbn = False

        '住民税徴収開始区分
        dr.JyuminzeiChoshuStartKbn = "0"
        '支給端数処理
        dr.ShikyuHasuShori = "2"
        '控除端数処理
        dr.KojoHasuShori = "1"
        ' Bonus count and period are left null, and bonus social insurance collection starts off.
        dr.SetShoyoKiteiKaisuNull()
        dr.ShoyoShahoChoshuKbn = False
        dr.SetShoyoKikanTsukisuNull()
        dr.CalenderInputKbn = "0"
        dr.SetNichiShoteiRoudouJikanNull()
        dr.ShoteiRoudouInputKbn = "0"
        dr.SetTsukiShoteiRoudouNissuNull()
        dr.TsukiShoteiRoudouNissuKbn = False
        dr.SetTsukiShoteiRoudouJikanNull()
        dr.TsukiShoteiRoudouJikanKbn = False

        '有休
        dr.YuukyuKijunDateSetteiZumiKbn = False
        ' Paid-leave granting starts off, and its renewal month, grant limit and start year stay
        ' null until configured.
        dr.YuukyuFuyoKbn = False
        dr.SetYuukyuKoushinTsukiNull()
        dr.SetYuukyuFuyoGendoNissuNull()
        dr.SetYuukyuKoushinKaishiNenNull()
        '2024/10/02 前準備_有休最低保持日数対応 ------------------------------------START
        dr.YuukyuMinusKbn = False
        '2024/10/02 前準備_有休最低保持日数対応 ------------------------------------END
        dr.SetYuukyuKasanNissuNull()
        ' This flag is assigned the integer 1, unlike most Kbn fields in this row, which take
        ' string codes or booleans.
        dr.YuukyuKurikoshiKbn = 1
        dr.SetYuukyuKurikoshiNissuNull()
        dr.SetYuukyuFuyoGendoNissuKeiNull()
        dr.YuukyuFurikaeKbn = False
        dr.YuukyuFurikaeTanniKbn = "0"

        '時間有休
        dr.JikanYuukyuFuyoKbn = False
        dr.SetJikanYuukyuFuyoNissuNull()

        '2019/03/27 有休日数自動付与対応 --------------------------------->>>
        dr.SetYuukyuKanzanJikanNull()
        dr.YuukyuKanzanJikanKbn = False
        '2019/03/27 有休日数自動付与対応 ---------------------------------<<<

        dr.SetYuukyuKijunDateNull()
        dr.YuukyuOutputTaishoKbn = "1"
        dr.SetYuukyuChutoNyushaDateFromNull()
        dr.SetYuukyuChutoNyushaDateToNull()

        ' GyoseikuCheckKbn starts on. The dates of the most recent social insurance run stay null
        ' because no run has taken place yet.
        dr.GyoseikuCheckKbn = True
        dr.SetShahoSaishinKaishiYmNull()
        dr.SetShahoSaishuJikkouYmdNull()

        '2011/03/04 UPD 社会保険協会改正対応　START -----------------------------------------
        '2011/02/25 追加 社会保険協会改正対応、その他の2項目は旧ＵＲＬ・旧プログラム　START -------------------
        dr.SetKoyoRyoritsuNull()
        ' The employment rate flag starts off, and all estimated and confirmed rate fields stay
        ' null.
        dr.KoyoRyoritsuKbn = False
        dr.SetGaisanHokenryoNull()
        dr.SetKakuteiRousaiRyoritsuNull()
        dr.SetKakuteiKoyoRyoritsuNull()

        '2011/03/04 UPD 社会保険協会改正対応　START -----------------------------------------
        dr.SetGaisanRousaiRyoritsuNull()
        dr.SetGaisanKoyoRyoritsuNull()

        dr.SetAmanoImportFileNull()

        ' 移行区分
        dr.IkoKbn = "1"
        ' 全員再計算区分
        dr.AllReCalcKbn = "0"

        ' 税理士源泉ダウンロードデータ作成用（基本情報）データ
        ' 源泉報告区分
        dr.GensenHokokuKbn = "0"
        ' 源泉Excel出力順区分
        dr.GensenOutputJunKbn = "0"
        ' 源泉支払不足前月区分
        dr.GensenShiharaiKafusokuKbn = "0"
        ' 源泉受給者番号区分
        dr.GensenJukyushaNumberKbn = "1"
        ' 源泉無支給者出力区分
        dr.GensenMuShikyuOutputKbn = "0"
        ' 源泉付与項目出力区分
        dr.GensenFuyoKomokuOutputKbn = "1"
        ' 源泉氏名引用区分
        dr.GensenNameInyoKbn = "0"
        ' 源泉住所引用区分
        dr.GensenAddressInyoKbn = "0"

        ' 税理士通知データ作成用
        ' 納付書区分
        dr.NofushoKbn = "0"
        dr.NofushoEntryKikan = "0"
        dr.NofushoZeimushoNameKbn = False
        dr.NofushoNumberKbn = False
        ' These two numbers are fixed defaults copied into every new record as they stand.
        dr.NofushoNumberMaitsuki = 32309
        dr.NofushoNumberTokurei = 32399
        dr.NofushoAddress1Kbn = False
        dr.NofushoAddress2Kbn = False
        dr.NofushoNameKbn = False
        dr.NofushoZipcodeKbn = False
        dr.NofushoTelKbn = False
        ' 納付書引用データ区分
        dr.NofushoInyoDataKbn = "0"
        ' 納付書引用データ住所参照区分
        dr.NofushoInyoDataAddressKbn = "0"
        dr.NofushoMiseisanGakuKbn = False

        ' 納付書色区分
        dr.NofushoColorKbn = "0"
        ' 納付書との誤差区分
        dr.NofushoZeroKbn = True

        ' 最終月区分
        dr.LastShikyuKbn = "0"
        ' LastShikyuTsukiKai starts at 12, and the final income tax migration flag starts off.
        dr.LastShikyuTsukiKai = 12
        dr.LastShotokuZeiIkoKbn = False

        ' 共通ADD 2012/09/14 >>>>>>>>>>>>>>>>>>>>
        ' 簡易様式区分
        dr.KaniYoshikiKbn = GetKaniYoshikiKbn(usercontext)
        ' <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<

        '2011/01/27 所得率表示対応 -----------------START
        dr.ShotokuKakudaiTukinKbn = "0"
        '2011/01/27 所得率表示対応 -----------------END

        ' 2013/02/04 保守 ADD Start ------------------------------------------------------------
        dr.ChinAgeKigyoKbn = "0"
        ' The wage-increase carry-over flag starts off, and both wage-increase codes start at "0".
        dr.ChinAgeKigyoKurikoshiKojoKbn = False
        dr.ChinAgeKosodateKbn = "0"
        ' 2013/02/04 保守 ADD Start ------------------------------------------------------------

        '2024/08/07 納付書・給与台帳 変種 定額減税対応 追加対応 ----------START
        '新規作成時は年度判断を行う。
        If usercontext.Komonsaki.FromJigyoNendo.Year = 2024 Then
            ' True only when the fiscal start year is exactly 2024. For example, FromJigyoNendo
            ' 2024-04-01 sets True here, while 2023-10-01 or 2025-01-01 falls to the Else branch
            ' and sets False.
            dr.TeigakuGenzeiKbn = True
        Else
            dr.TeigakuGenzeiKbn = False
        End If
        '2024/08/07 納付書・給与台帳 変種 定額減税対応 追加対応 ----------END

        dr.TeigakuGenzeiOutputName = "月次減税額"

        ' Reserve fields: the bit is False, the char is "0", and the int, decimal, varchar and
        ' datetime fields are null.
        dr.BasicInfoYobiFieldBit = False
        dr.SetBasicInfoYobiFieldIntNull()
        dr.SetBasicInfoYobiFieldDecimalNull()
        dr.BasicInfoYobiFieldChar = "0"
        dr.SetBasicInfoYobiFieldVacharNull()
        dr.SetBasicInfoYobiFieldDatetimeNull()
        ' 2015/04/09 ADD 【社会保険協会対応】 ---------- STR
        dr.UpdateVersion = "20260227"
        ' 2015/04/09 ADD 【社会保険協会対応】 ---------- END

        dr.SetVer281DummyNull()

        ' 2024/08/07 納付書・給与台帳 変種 定額減税対応　次期追加開発 追加対応 ------START
        dr.SetUpdateRyoritsuNull()
        ' 2024/08/07 納付書・給与台帳 変種 定額減税対応　次期追加開発 追加対応 ------END

        ' 2024/09/25 定額減税繰越対応 START
        ' 既定のメッセージをセットできる状態で運用開始のバージョン以降をtrueで設定
        dr.KenpoDefaultMessageFlg = False
        ' 2024/09/25 定額減税繰越対応 END

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ' The row goes into the table of the dataset passed in. That same instance is returned,
        ' and CreateKomonsaki assigns it back into the aggregate.
        ds.M_NkyBasicInfo.AddM_NkyBasicInfoRow(dr)

        Return ds

    End Function


    ''' <summary>
    ''' 保険の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateHoken(ByVal usercontext As UserContextData, ByVal ds As NkyHokenData) As NkyHokenData

        ' Builds one insurance row for JigyoshoID 0. Health, pension and labour insurance
        ' enrollment start on, the fund starts off, and every office and registration code stays
        ' null.
        Dim dr As NkyHokenData.M_NkyHokenRow

        dr = ds.M_NkyHoken.NewM_NkyHokenRow

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        dr.JigyoshoID = 0
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"

        '健康保険
        dr.KenpoKanyuKbn = True
        dr.KenpoKbn = "0"
        dr.SetKenpoJimushoCodeNull()
        dr.SetKenpoSeiriCode1Null()
        dr.SetKenpoSeiriCode2Null()

        ' Rounding code "3" is applied alike to health, pension, fund and labour insurance in this
        ' row.
        dr.KenpoHasuShori = "3"
        dr.KaigoShiteiKbn = "0"

        '厚生年金
        dr.KounenKanyuKbn = True
        dr.SetKounenSeiriCode1Null()
        dr.SetKounenSeiriCode2Null()
        dr.KounenHasuShori = "3"

        '基金
        dr.KikinKanyuKbn = False
        ' With fund enrollment off, the fund code, office code and founding date are left null.
        dr.SetKikinCodeNull()
        dr.SetKikinJimushoCodeNull()
        dr.SetKikinSetsuritsuYmdNull()
        dr.KikinHasuShori = "3"

        '労働保険
        dr.RouhoKanyuKbn = True
        dr.SetRouhoJimushoCode1Null()
        dr.SetRouhoJimushoCode2Null()
        dr.SetRouhoJimushoCode3Null()
        ' RouhoJigyoshoKbn starts at "1". The three labour insurance office code parts stay null.
        dr.RouhoJigyoshoKbn = "1"
        dr.RouhoHasuShori = "3"

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ds.M_NkyHoken.AddM_NkyHokenRow(dr)

        Return ds

    End Function

    ''' <summary>
    ''' 料率の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateRyoritsu(ByVal usercontext As UserContextData, ByVal ds As NkyRyoritsuData) As NkyRyoritsuData

        ' Creates rate rows for HokenShubetsu 1 to 9. Their values are copied from the common rate
        ' rows whose validity range contains the start of the fiscal year. Type 2 also gets grade
        ' rows 1 to 50, so 59 rows are added in total.
        Dim dsCommon As DataSet
        Dim rows() As DataRow
        Dim filter As String
        Dim dr As NkyRyoritsuData.M_NkyRyoritsuRow
        Dim i As Integer
        Dim j As Integer
        Dim daccommonryoritsu As New NkyCommonRyoritsuDac

        ' Loads the common rate rows once. Each loop pass below filters them in memory instead of
        ' querying again.
        dsCommon = daccommonryoritsu.SelectInfo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, Nothing, Nothing, 0)
        ' The fiscal start date is rendered as yyyyMMdd so it can be compared with the StartYmd
        ' and EndYmd columns. For example, 2024-04-01 becomes 20240401.
        Dim strTargetDate1 As String = usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")


        ' HokenShubetsu runs from 1 to 9, with one base row per type at grade ShahoToukyu 0.
        For i = 1 To 9

            dr = ds.M_NkyRyoritsu.NewM_NkyRyoritsuRow
            ' For type 2 and 2024-04-01 the expression reads "HokenShubetsu = 2 AND StartYmd <=
            ' 20240401 AND EndYmd >= 20240401". The date is inserted without quotes.
            filter = String.Format("HokenShubetsu = {0} AND " & _
               "StartYmd <= {1} AND " & _
               "EndYmd >= {1}", _
               i, _
               strTargetDate1)

            ' More than one row can match. Only rows(0) is read below, so the first match decides
            ' the values.
            rows = dsCommon.Tables("M_NkyCommonRyoritsu").Select(filter)

            dr.JimushoID = usercontext.JimushoID
            dr.NaibuID = usercontext.Komonsaki.NaibuID
            dr.HokenShubetsu = i
            dr.JigyoshoID = 0
            dr.ShahoToukyu = 0
            dr.StartYmd = "00000000"
            dr.EndYmd = "99999999"
            ' The base row gets 0D when no common row matched or the column is DBNull, so its
            ' three rate values are never null.
            If rows.Length > 0 AndAlso Not rows(0)("ZentaiRyoritsu") Is DBNull.Value Then
                dr.ZentaiRyoritsu = CDec(rows(0)("ZentaiRyoritsu"))
            Else
                dr.ZentaiRyoritsu = 0D
            End If
            If rows.Length > 0 AndAlso Not rows(0)("Ryoritsu") Is DBNull.Value Then
                dr.Ryoritsu = CDec(rows(0)("Ryoritsu"))
            Else
                dr.Ryoritsu = 0D
            End If
            If rows.Length > 0 AndAlso Not rows(0)("ShoyoJyogen") Is DBNull.Value Then
                dr.ShoyoJyogen = CDec(rows(0)("ShoyoJyogen"))
            Else
                dr.ShoyoJyogen = 0D
            End If
            dr.SetCommentNull()

            ' 最終変更者ID設定
            dr.LastUpdateUserID = usercontext.User.UserID
            ' 最終変更日時設定
            dr.LastUpdateTime = Date.Now

            ds.M_NkyRyoritsu.AddM_NkyRyoritsuRow(dr)

            ' Only type 2 gets per-grade rows. They reuse the same matched rows, so every grade
            ' starts with the base rate.
            If i = 2 Then
                ' Grades 1 to 50 are created in addition to the base row at grade 0.
                For j = 1 To 50 '等級50まで作成
                    dr = ds.M_NkyRyoritsu.NewM_NkyRyoritsuRow

                    dr.JimushoID = usercontext.JimushoID
                    dr.NaibuID = usercontext.Komonsaki.NaibuID
                    dr.HokenShubetsu = i
                    dr.JigyoshoID = 0
                    dr.ShahoToukyu = j
                    dr.StartYmd = "00000000"
                    dr.EndYmd = "99999999"
                    If rows.Length > 0 AndAlso Not rows(0)("ZentaiRyoritsu") Is DBNull.Value Then
                        dr.ZentaiRyoritsu = CDec(rows(0)("ZentaiRyoritsu"))
                    Else
                        ' Unlike the base row, a grade row is set to null rather than 0D when no
                        ' value is found.
                        dr.SetZentaiRyoritsuNull()
                    End If
                    If rows.Length > 0 AndAlso Not rows(0)("Ryoritsu") Is DBNull.Value Then
                        dr.Ryoritsu = CDec(rows(0)("Ryoritsu"))
                    Else
                        dr.SetRyoritsuNull()
                    End If
                    If rows.Length > 0 AndAlso Not rows(0)("ShoyoJyogen") Is DBNull.Value Then
                        dr.ShoyoJyogen = CDec(rows(0)("ShoyoJyogen"))
                    Else
                        dr.SetShoyoJyogenNull()
                    End If
                    dr.SetCommentNull()

                    ' 最終変更者ID設定
                    dr.LastUpdateUserID = usercontext.User.UserID
                    ' 最終変更日時設定
                    dr.LastUpdateTime = Date.Now

                    ds.M_NkyRyoritsu.AddM_NkyRyoritsuRow(dr)

                Next
            End If
        Next

        Return ds

    End Function


    ''' <summary>
    ''' 雇用区分の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateKoyouKbn(ByVal usercontext As UserContextData, ByVal ds As NkyKoyouKbnData) As NkyKoyouKbnData

        ' Creates the employment categories KoyouKbnID 1 to 7 from a fixed table. Only the first
        ' three carry a name, and the remaining entries hold an empty string.
        Dim dr As NkyKoyouKbnData.M_NkyKoyouKbnRow
        Dim NAME(,) As String
        Dim rowa As Integer

        ' ReDim NAME(6, 1) gives 7 rows by 2 columns. Column 0 holds the ID text and column 1
        ' holds the name.
        ReDim NAME(6, 1)

        NAME(0, 0) = "1"
        NAME(0, 1) = "日給月給"
        NAME(1, 0) = "2"
        NAME(1, 1) = "日給"
        NAME(2, 0) = "3"
        NAME(2, 1) = "時給"
        NAME(3, 0) = "4"
        NAME(3, 1) = ""
        NAME(4, 0) = "5"
        NAME(4, 1) = ""
        NAME(5, 0) = "6"
        NAME(5, 1) = ""
        NAME(6, 0) = "7"
        NAME(6, 1) = ""

        ' GetLength(0) is 7, so rowa runs from 0 to 6 and the table's row count alone decides how
        ' many categories are made.
        For rowa = 0 To NAME.GetLength(0) - 1
            dr = ds.M_NkyKoyouKbn.NewM_NkyKoyouKbnRow
            dr.JimushoID = usercontext.JimushoID
            dr.NaibuID = usercontext.Komonsaki.NaibuID
            ' The ID is stored as text in the table and parsed here. A non-numeric entry would
            ' throw a FormatException.
            dr.KoyouKbnID = Integer.Parse(NAME(rowa, 0))
            dr.StartYmd = "00000000"
            dr.EndYmd = "99999999"
            ' The null branch applies only to a name entry that was never assigned. Every entry in
            ' the table above is assigned.
            If NAME(rowa, 1) Is Nothing Then
                dr.SetKoyouKbnNameNull()
            Else
                dr.KoyouKbnName = CStr(NAME(rowa, 1))
            End If

            ' Working-time settings start unset, with their override flags off, so each category
            ' has no individual working time yet.
            dr.SetNichiShoteiRoudouJikanNull()
            dr.ShoteiRoudouInputKbn = "0"
            dr.SetTsukiShoteiRoudouNissuNull()
            dr.TsukiShoteiRoudouNissuKbn = False
            dr.SetTsukiShoteiRoudouJikanNull()
            dr.TsukiShoteiRoudouJikanKbn = False

            ' 最終変更者ID設定
            dr.LastUpdateUserID = usercontext.User.UserID
            ' 最終変更日時設定
            dr.LastUpdateTime = Date.Now

            ds.M_NkyKoyouKbn.AddM_NkyKoyouKbnRow(dr)

        Next

        Return ds

    End Function

    ''' <summary>
    ''' 支給区分の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateShikyuKbn(ByVal usercontext As UserContextData, ByVal ds As NkyShikyuKbnData) As NkyShikyuKbnData

        ' Creates the payment categories ShikyuKbnID 0 to 3. Only ID 0 carries a name.
        Dim dr As NkyShikyuKbnData.M_NkyShikyuKbnRow
        Dim NAME(,) As String
        Dim rowa As Integer

        ' ReDim NAME(3, 1) gives 4 rows, so the loop below runs for rowa 0 to 3.
        ReDim NAME(3, 1)

        NAME(0, 0) = "0"
        NAME(0, 1) = "会社設定"
        NAME(1, 0) = "1"
        NAME(1, 1) = ""
        NAME(2, 0) = "2"
        NAME(2, 1) = ""
        NAME(3, 0) = "3"
        NAME(3, 1) = ""

        For rowa = 0 To NAME.GetLength(0) - 1
            dr = ds.M_NkyShikyuKbn.NewM_NkyShikyuKbnRow
            dr.JimushoID = usercontext.JimushoID
            dr.NaibuID = usercontext.Komonsaki.NaibuID
            dr.ShikyuKbnID = Integer.Parse(NAME(rowa, 0))
            dr.StartYmd = "00000000"
            dr.EndYmd = "99999999"
            If NAME(rowa, 1) Is Nothing Then
                dr.SetShikyuKbnNameNull()
            Else
                dr.ShikyuKbnName = CStr(NAME(rowa, 1))
            End If

            ' 最終変更者ID設定
            dr.LastUpdateUserID = usercontext.User.UserID
            ' 最終変更日時設定
            dr.LastUpdateTime = Date.Now

            ds.M_NkyShikyuKbn.AddM_NkyShikyuKbnRow(dr)

        Next

        Return ds

    End Function

    ''' <summary>
    ''' 事業所情報の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateJigyosho(ByVal usercontext As UserContextData, ByVal ds As NkyJigyoshoData) As NkyJigyoshoData

        ' Builds one placeholder row with JigyoshoID 0, whose code and names stay null.
        Dim dr As NkyJigyoshoData.M_NkyJigyoshoRow

        dr = ds.M_NkyJigyosho.NewM_NkyJigyoshoRow

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        dr.JigyoshoID = 0
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"
        dr.SetJigyoshoCodeNull()
        dr.SetJigyoshoNameNull()
        dr.SetJigyoshoHyojiNameNull()

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ds.M_NkyJigyosho.AddM_NkyJigyoshoRow(dr)

        Return ds

    End Function

    ''' <summary>
    ''' 部課情報の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateBuka(ByVal usercontext As UserContextData, ByVal ds As NkyBukaData) As NkyBukaData

        ' Builds one placeholder row with BukaID 0, whose code and name stay null.
        Dim dr As NkyBukaData.M_NkyBukaRow

        dr = ds.M_NkyBuka.NewM_NkyBukaRow

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        dr.BukaID = 0
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"
        dr.SetBukaCodeNull()
        dr.SetBukaNameNull()

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ds.M_NkyBuka.AddM_NkyBukaRow(dr)

        Return ds

    End Function

    ''' <summary>
    ''' 役職情報の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateYakushoku(ByVal usercontext As UserContextData, ByVal ds As NkyYakushokuData) As NkyYakushokuData

        ' Builds one placeholder row with YakushokuID 0. Its code and name stay null, both
        ' calculation flags are on, and YakushokuKbn is "2".
        Dim dr As NkyYakushokuData.M_NkyYakushokuRow

        dr = ds.M_NkyYakushoku.NewM_NkyYakushokuRow

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        dr.YakushokuID = 0
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"
        dr.SetYakushokuCodeNull()
        dr.SetYakushokuNameNull()

        dr.ZangyouKeisanFlg = True
        dr.FushurouKeisanFlg = True

        dr.YakushokuKbn = "2"

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ds.M_NkyYakushoku.AddM_NkyYakushokuRow(dr)

        Return ds

    End Function

    ''' <summary>
    ''' 市町村情報の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateShichoson(ByVal usercontext As UserContextData, ByVal ds As NkyShichosonData) As NkyShichosonData

        ' Builds one placeholder row with ShichosonID 0, whose codes and names stay null.
        Dim dr As NkyShichosonData.M_NkyShichosonRow

        dr = ds.M_NkyShichoson.NewM_NkyShichosonRow

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        dr.ShichosonID = 0
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"
        dr.SetShichosonCodeNull()
        dr.SetShichosonNameNull()
        dr.SetShichosonNameFuriganaNull()
        dr.SetKozaCodeNull()
        dr.SetShiteiCodeNull()

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ds.M_NkyShichoson.AddM_NkyShichosonRow(dr)

        Return ds

    End Function


    ''' <summary>
    ''' 振込銀行の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateFurikomiBank(ByVal usercontext As UserContextData, ByVal ds As NkyFurikomiBankData) As NkyFurikomiBankData

        ' Builds one placeholder row with FurikomiBankID 0. KozaShubetsu "1" is its only non-null
        ' setting besides the keys, range and update stamp.
        Dim dr As NkyFurikomiBankData.M_NkyFurikomiBankRow

        dr = ds.M_NkyFurikomiBank.NewM_NkyFurikomiBankRow

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        dr.FurikomiBankID = 0
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"
        dr.SetBankCodeNull()
        dr.SetBankNameNull()
        dr.SetBankNameFuriganaNull()
        dr.SetShitenCodeNull()
        dr.SetShitenNameNull()
        dr.SetShitenNameFuriganaNull()
        dr.KozaShubetsu = "1"
        dr.SetKozaCodeNull()
        dr.SetKomonsakiNameNull()
        dr.SetKomonsakiNameFuriganaNull()
        dr.SetFBCodeNull()

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ds.M_NkyFurikomiBank.AddM_NkyFurikomiBankRow(dr)

        Return ds

    End Function


    ''' <summary>
    ''' 銀行支店の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateBankShiten(ByVal usercontext As UserContextData, ByVal ds As NkyBankShitenData) As NkyBankShitenData

        ' Builds one placeholder row with BankShitenID 0. Its bank and branch fields and display
        ' order stay null.
        Dim dr As NkyBankShitenData.M_NkyBankShitenRow

        dr = ds.M_NkyBankShiten.NewM_NkyBankShitenRow

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        dr.BankShitenID = 0
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"
        dr.SetBankCodeNull()
        dr.SetBankNameNull()
        dr.SetBankNameFuriganaNull()
        dr.SetShitenCodeNull()
        dr.SetShitenNameNull()
        dr.SetShitenNameFuriganaNull()
        dr.SetHyojiJunjoNull()

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ds.M_NkyBankShiten.AddM_NkyBankShitenRow(dr)

        Return ds

    End Function


    ''' <summary>
    ''' 使用銀行の作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateShiyouBank(ByVal usercontext As UserContextData, ByVal ds As NkyShiyouBankData) As NkyShiyouBankData

        ' Builds one placeholder row with ShiyouBankID 0, whose bank code and name stay null.
        Dim dr As NkyShiyouBankData.M_NkyShiyouBankRow

        dr = ds.M_NkyShiyouBank.NewM_NkyShiyouBankRow

        dr.JimushoID = usercontext.JimushoID
        dr.NaibuID = usercontext.Komonsaki.NaibuID
        dr.ShiyouBankID = 0
        dr.StartYmd = "00000000"
        dr.EndYmd = "99999999"
        dr.SetBankCodeNull()
        dr.SetBankNameNull()

        ' 最終変更者ID設定
        dr.LastUpdateUserID = usercontext.User.UserID
        ' 最終変更日時設定
        dr.LastUpdateTime = Date.Now

        ds.M_NkyShiyouBank.AddM_NkyShiyouBankRow(dr)

        Return ds

    End Function

    ''' <summary>
    ''' カレンダーの作成
    ''' </summary>
    ''' <param name="usercontext">顧問先情報</param>
    ''' <param name="ds">給与情報データセット</param>
    ''' <returns>給与情報データセット</returns>
    Friend Function CreateCalender(ByVal usercontext As UserContextData, ByVal ds As NkyCalenderData) As NkyCalenderData

        ' Creates 12 month rows, Tsuki 1 to 12. Each row's KisanNissu comes from a fixed
        ' month-length table, and the third entry depends on whether the fiscal start year is a
        ' leap year.
        Dim dr As NkyCalenderData.M_NkyCalenderRow

        'Ver.11.02.02　5.計算区分担当　---------------------------- STA
        Dim work_ds As DateTime = usercontext.Komonsaki.FromJigyoNendo
        Dim ds_Leap() As Integer

        ' Only the year of FromJigyoNendo is checked. For example, a 2024 start gives 29 for the
        ' third entry, and a 2023 start gives 28.
        If DateTime.IsLeapYear(work_ds.Year) Then
            Dim ary_Leap(11) As Integer
            ary_Leap(0) = 31
            ary_Leap(1) = 31
            ary_Leap(2) = 29
            ary_Leap(3) = 31
            ary_Leap(4) = 30
            ary_Leap(5) = 31
            ary_Leap(6) = 30
            ary_Leap(7) = 31
            ary_Leap(8) = 31
            ary_Leap(9) = 30
            ary_Leap(10) = 31
            ary_Leap(11) = 30

            ' Both branches build the same twelve values except the third entry, and ds_Leap keeps
            ' whichever array was built.
            ds_Leap = ary_Leap
        Else
            Dim ary_notLeap(11) As Integer
            ary_notLeap(0) = 31
            ary_notLeap(1) = 31
            ary_notLeap(2) = 28
            ary_notLeap(3) = 31
            ary_notLeap(4) = 30
            ary_notLeap(5) = 31
            ary_notLeap(6) = 30
            ary_notLeap(7) = 31
            ary_notLeap(8) = 31
            ary_notLeap(9) = 30
            ary_notLeap(10) = 31
            ary_notLeap(11) = 30

            ds_Leap = ary_notLeap
        End If


        ' Tsuki runs from 1 to 12 and picks entry i - 1 of the table.
        For i As Integer = 1 To 12
            dr = ds.M_NkyCalender.NewM_NkyCalenderRow
            dr.JimushoID = usercontext.JimushoID
            dr.NaibuID = usercontext.Komonsaki.NaibuID
            dr.Tsuki = i
            dr.StartYmd = "00000000"
            dr.EndYmd = "99999999"
            ' For example, with a 2024 start, Tsuki 3 reads ds_Leap(2) and gets 29, while Tsuki 1
            ' reads ds_Leap(0) and gets 31.
            dr.KisanNissu = ds_Leap(i - 1)
            'Ver.11.02.02　5.計算区分担当　----------------------------- END
            dr.KisanNissuKbn = False
            ' Prescribed working days, hours and holidays stay null, and their override flags are
            ' off.
            dr.SetShoteiRoudouNissuNull()
            dr.SetShoteiRoudouJikanNull()
            dr.ShoteiRoudouJikanKbn = False
            dr.SetShoteiKyujitsuNissuNull()
            ' 最終変更者ID設定
            dr.LastUpdateUserID = usercontext.User.UserID
            ' 最終変更日時設定
            dr.LastUpdateTime = Date.Now

            ds.M_NkyCalender.AddM_NkyCalenderRow(dr)
        Next

        ' Returns the same dataset it was given, now holding the twelve added month rows.
        Return ds

    End Function
#End Region

End Class
