' Builds and recalculates the rows of the T_NkyRodoHokenSantei calculation table, and hands
' loading and saving to NkyRodoHokenInputResultDac. ConstructMeisai reads a source data set with
' action code 2 and fills twelve monthly rows (MeisaiID 1–12) and three bonus rows (13–15). Row 15
' also collects every bonus payment after the third. It then calls CalcTotalRow to add the
' grand-total row 16. CalcMeisaiRow re-derives the combined fields of one edited row and also ends
' in CalcTotalRow, so row 16 is rebuilt after each change, and CalcTotalRow always finishes with
' LimitCheck.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 労働保険料計算のビジネスロジッククラス
''' </summary>
''' <remarks>
''' Change History
''' 2011/05/25
'''            (1)総額・明細欄の金額最大桁数変更(4桁⇒9桁)
''' </remarks>
<ClassVersionAttribute("11.3.0")> _
Public Class NkyRodoHokenInputBusinessLogic : Inherits Global.Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region "定数"
    ''' <summary>明細欄金額最大値</summary>
    Private Const MaxValueMeisai As Decimal = 999999999D         '9桁
    ''' <summary>明細欄金額最小値</summary>
    Private Const MinValueMeisai As Decimal = -999999999D        '9桁
    ''' <summary>総額欄金額最大値</summary>
    Private Const MaxValueTotal As Decimal = 9999999999D         '10桁
    ''' <summary>総額欄金額最小値</summary>
    Private Const MinValueTotal As Decimal = -9999999999D        '10桁
#End Region

#Region "データの取得"
    ''' <summary>
    ''' Returns whatever the DAC's SelectData gives for the requested action code, with no
    ''' processing; ConstructMeisai runs the same query with the fixed code 2 instead.
    ''' </summary>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionkbn As Integer) As NkyRodoHokenInputResultData
        Dim dac As New NkyRodoHokenInputResultDac

        '対象データを取得する
        Return dac.SelectData(userContext, actionkbn)
    End Function
#End Region

#Region "データの変更"
    ''' <summary>
    ''' 労働保険料計算の確定時更新を行います。
    ''' </summary>
    ''' <param name="userContext">認証ユーザーコンテキスト</param>
    ''' <param name="ds">対象DataSetクラス</param>
    ''' <returns>対象DataSetクラス</returns>
    ''' <remarks>
    ''' Change History
    ''' 2011/05/25
    '''            (2)労働保険料データ書込時にオーバーフローエラーが発生する
    '''                ケースがある不具合に対応
    ''' </remarks>
    Public Function SetData(ByVal userContext As NkyUserContextData, ByVal ds As NkyRodoHokenInputResultData) As NkyRodoHokenInputResultData
        Dim dac As New NkyRodoHokenInputResultDac
        'データ更新処理
        Dim outDs As NkyRodoHokenInputResultData = ds
        ' No recalculation or LimitCheck runs here; the rows are handed to DeleteInsertData
        ' exactly as the caller left them, so any bounding depends on CalcMeisaiRow or
        ' ConstructMeisai having run first.
        dac.DeleteInsertData(userContext, ds)         '2011/05/25 変更
        Return outDs
    End Function
#End Region


    ''' <summary>
    ''' Builds the detail rows from payroll and bonus summaries in a freshly loaded data set, not in
    ''' the ds argument. It appends monthly rows 1–12, bonus rows 13–15 and total row 16 to that
    ''' data set's T_NkyRodoHokenSantei table and returns it. The month sequence starts at
    ''' FromJigyoNendo's month 4 of the previous year and ends at month 3 of FromJigyoNendo's year.
    ''' </summary>
    Public Function ConstructMeisai(ByVal userContext As NkyUserContextData, _
                                  ByVal ds As NkyRodoHokenInputResultData) As NkyRodoHokenInputResultData
        Dim dateUtil As DateUtil
        Dim dac As New NkyRodoHokenInputResultDac
        Dim tsukibetsu As String
        Dim jinjikyuyo As String
        Dim nengou As String
        Dim julioyo As String
        Dim yaroyo As String
        Dim julinji As String
        Dim rozaKoyou As String
        Dim yarlinji As String
        Dim rozaTsuki As String
        Dim kyuyoTsuki As String
        Dim kyuyoKoyou As String
        Dim shoyoYaroyo As String
        Dim shoyojulin As String
        Dim shoyonjulio As String
        Dim shoyonyarlin As String
        Dim shoyonyaro As String
        Dim dtJulio As DataRow()
        Dim dtYaroyo As DataRow()
        Dim dtRinjiyo As DataRow()
        Dim dtKoyou As DataRow()
        Dim dtPart As DataRow()
        Dim dtJinjiKyuyo As DataRow()
        Dim dtShoyoJulio As DataRow()
        Dim ymd As JapaneseEra
        Dim yyyy As Integer
        Dim koyouCount As Integer
        Dim Count As Integer
        ' flg1 chooses the prior-year (ZenNen) source tables when True and the current-year
        ' (Kotox) tables when False, in the monthly loop and both bonus loops.
        Dim flg1 As Boolean = False
        Dim dtNkyRodoHokenSanteiRow As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow

        'データを取得する
        Dim rtnDs As NkyRodoHokenInputResultData = dac.SelectData(userContext, 2)
        Dim NkyRodoHokenSanteiTable As New NkyRodoHokenSanteiData
        ' This replaces the empty instance created just above, so every row added below goes
        ' straight into rtnDs's own table, which is the value the method returns.
        NkyRodoHokenSanteiTable = rtnDs.NkyRodoHokenSanteiData
        '給与支払区分取得
        jinjikyuyo = NullReplace.NStr(rtnDs.BasicInfoData.M_NkyBasicInfo(0).NKyuyoShiharaiKbn)
        '月別内訳科目名セット文字列
        dateUtil = New DateUtil
        ' Label template for era, era year and month; year and month are left-padded with spaces
        ' to width 2, so era year 5 and month 4 give the era followed by " 5年 4月".
        tsukibetsu = "{0}{1}年{2}月"

        '月別データの絞込条件
        julioyo = "RodoHokenKbn = '2' and Tsuki = {0}"
        ' Select filters completed with a month number. RodoHokenKbn '2', '1' and '3' each pick
        ' rows from the Roza tables, the '2'-or-'3' and '1' filters pick rows from the Koyou
        ' tables, and Sei64Kbn = 1 picks the rows that feed the Konenrei fields. yaroyo and
        ' yarlinji hold the same text but are applied to different tables.
        yaroyo = "RodoHokenKbn = '1' and Tsuki = {0}"
        julinji = "RodoHokenKbn = '3' and Tsuki = {0}"
        rozaKoyou = "(RodoHokenKbn = '2' or RodoHokenKbn = '3') and Tsuki = {0}"
        yarlinji = "RodoHokenKbn = '1' and Tsuki = {0}"
        rozaTsuki = "Sei64Kbn = 1 and Tsuki = {0}"

        '給与計算の月別情報セット
        For counter As Integer = 1 To 12
            ' One row per iteration; MeisaiID equals counter, so the monthly rows are numbered 1
            ' to 12 in loop order.
            dtNkyRodoHokenSanteiRow = NkyRodoHokenSanteiTable.T_NkyRodoHokenSantei.NewT_NkyRodoHokenSanteiRow

            dtNkyRodoHokenSanteiRow.JimushoID = userContext.JimushoID
            dtNkyRodoHokenSanteiRow.NaibuID = userContext.Komonsaki.NaibuID
            dtNkyRodoHokenSanteiRow.MeisaiID = counter

            'カウンタ
            Count = counter + 3

            'シーズン判定
            If Count <= 12 Then
                ' Count runs from 4 to 15. Values up to 12 are months of the year before
                ' FromJigyoNendo's year and read prior-year tables; for example, counter 1 gives
                ' Count 4, which is month 4 of that earlier year.
                flg1 = True

                ' Only the era and era year of the first day of the month are used; the month
                ' printed in the label is Count itself.
                ymd = dateUtil.ToJapaneseEra(CDate(String.Format("{0}/{1:00}/01", _
                                                                 userContext.Komonsaki.FromJigyoNendo.AddYears(-1).Year, _
                                                                 Count)))
                '年号
                nengou = ymd.Era
                '年
                yyyy = ymd.Year
            Else
                ' Counts 13–15 wrap to months 1–3 of FromJigyoNendo's own year and read
                ' current-year tables; for example, counter 10 gives Count 13, which becomes month
                ' 1.
                flg1 = False
                Count -= 12
                ymd = dateUtil.ToJapaneseEra(CDate(String.Format("{0}/{1:00}/01", _
                                                                 userContext.Komonsaki.FromJigyoNendo.Year, _
                                                                 Count)))
                '年号
                nengou = ymd.Era
                '年
                yyyy = ymd.Year
            End If

            '月別内訳
            dtNkyRodoHokenSanteiRow.TsukiBetsuUchiwake = String.Format(tsukibetsu, nengou, _
                                                                       yyyy.ToString.PadLeft(2, " "c), _
                                                                       Count.ToString.PadLeft(2, " "c))

            '給与支払区分　仮払いの対応
            If jinjikyuyo = "1" Then
                ' With payment code "1" the label keeps the calendar month but the lookup moves
                ' one month later. For example, counter 9 labels month 12 yet reads Tsuki 1, and
                ' because the wrap clears flg1, that read comes from the current-year tables.
                Count = Count + 1
                If 12 < Count Then
                    Count = Count - 12
                    flg1 = False
                End If
            End If

            ' Both branches run the same six filters with the same Count; only the source data
            ' sets differ.
            If flg1 = True Then
                '前年データの絞込
                dtJulio = rtnDs.ZenNenRozaKyuyoPrintData.Tables(0).Select(String.Format(julioyo, Count))
                dtYaroyo = rtnDs.ZenNenRozaKyuyoPrintData.Tables(0).Select(String.Format(yaroyo, Count))
                dtRinjiyo = rtnDs.ZenNenRozaKyuyoPrintData.Tables(0).Select(String.Format(julinji, Count))
                dtKoyou = rtnDs.ZenNenKoyouKyuyoPrintData.Tables(0).Select(String.Format(rozaKoyou, Count))
                dtPart = rtnDs.ZenNenKoyouKyuyoPrintData.Tables(0).Select(String.Format(yarlinji, Count))
                dtJinjiKyuyo = rtnDs.ZenNenKoyouKyuyoPrintData.Tables(0).Select(String.Format(rozaTsuki, Count))
            Else
                '当年データの絞込
                dtJulio = rtnDs.KotoxRozaKyuyoPrintData.Tables(0).Select(String.Format(julioyo, Count))
                dtYaroyo = rtnDs.KotoxRozaKyuyoPrintData.Tables(0).Select(String.Format(yaroyo, Count))
                dtRinjiyo = rtnDs.KotoxRozaKyuyoPrintData.Tables(0).Select(String.Format(julinji, Count))
                dtKoyou = rtnDs.KotoxKoyouKyuyoPrintData.Tables(0).Select(String.Format(rozaKoyou, Count))
                dtPart = rtnDs.KotoxKoyouKyuyoPrintData.Tables(0).Select(String.Format(yarlinji, Count))
                dtJinjiKyuyo = rtnDs.KotoxKoyouKyuyoPrintData.Tables(0).Select(String.Format(rozaTsuki, Count))
            End If

            ' From each Roza filter only the first matching row is used, and its Count and
            ' ChinginShukeiTaisho go into the N-prefixed fields; when nothing matches, those
            ' fields keep the new row's defaults.
            If dtJulio.Length <> 0 Then
                dtNkyRodoHokenSanteiRow.NJoyoRodoshaSu = dtJulio(0).Item("Count")
                dtNkyRodoHokenSanteiRow.NJoyoRodoshaKingaku = dtJulio(0).Item("ChinginShukeiTaisho")
            End If

            If dtYaroyo.Length <> 0 Then
                dtNkyRodoHokenSanteiRow.NYakuinRodoshaSu = dtYaroyo(0).Item("Count")
                dtNkyRodoHokenSanteiRow.NYakuinRodoshaKingaku = dtYaroyo(0).Item("ChinginShukeiTaisho")
            End If

            If dtRinjiyo.Length <> 0 Then
                dtNkyRodoHokenSanteiRow.NRinjiRodoshaSu = dtRinjiyo(0).Item("Count")
                dtNkyRodoHokenSanteiRow.NRinjiRodoshaKingaku = dtRinjiyo(0).Item("ChinginShukeiTaisho")
            End If

            '労働保険対象
            dtNkyRodoHokenSanteiRow.RosaiHokenIppanRodoshaSu = dtNkyRodoHokenSanteiRow.JoyoRodoshaSu + dtNkyRodoHokenSanteiRow.YakuinRodoshaSu + dtNkyRodoHokenSanteiRow.RinjiRodoshaSu
            ' The combined count and amount are sums over the three worker-category fields of this
            ' new row.
            dtNkyRodoHokenSanteiRow.RosaiHokenIppanRodoshaKingaku = dtNkyRodoHokenSanteiRow.JoyoRodoshaKingaku + dtNkyRodoHokenSanteiRow.YakuinRodoshaKingaku + dtNkyRodoHokenSanteiRow.RinjiRodoshaKingaku

            ' Unlike the Roza lookups, every matching Koyou row is added up, so RodoHokenKbn '2'
            ' and '3' both flow into HiHokensha; each value passes through NullReplace before it
            ' is added.
            If dtKoyou.Length <> 0 Then
                For Item As Integer = 0 To dtKoyou.Length - 1
                    dtNkyRodoHokenSanteiRow.HiHokenshaSu += NullReplace.NInt(dtKoyou(Item).Item("Count"))
                    dtNkyRodoHokenSanteiRow.HiHokenshaKingaku += NullReplace.NDec(dtKoyou(Item).Item("ChinginShukeiTaisho"))
                Next
            End If

            If dtPart.Length <> 0 Then
                For Item As Integer = 0 To dtPart.Length - 1
                    dtNkyRodoHokenSanteiRow.YakuinHiHokenshaSu += NullReplace.NInt(dtPart(Item).Item("Count"))
                    dtNkyRodoHokenSanteiRow.YakuinHiHokenshaKingaku += NullReplace.NDec(dtPart(Item).Item("ChinginShukeiTaisho"))
                Next
            End If

            ' This combined figure is HiHokensha plus YakuinHiHokensha only; the Konenrei figures
            ' below are kept separately and are not part of it.
            dtNkyRodoHokenSanteiRow.KoyoHokenHiHokenshaSu = dtNkyRodoHokenSanteiRow.HiHokenshaSu + dtNkyRodoHokenSanteiRow.YakuinHiHokenshaSu
            dtNkyRodoHokenSanteiRow.KoyoHokenHiHokenshaKingaku = dtNkyRodoHokenSanteiRow.HiHokenshaKingaku + dtNkyRodoHokenSanteiRow.YakuinHiHokenshaKingaku

            If dtJinjiKyuyo.Length <> 0 Then
                For Item As Integer = 0 To dtJinjiKyuyo.Length - 1
                    dtNkyRodoHokenSanteiRow.KonenreiHiHokenshaSu += NullReplace.NInt(dtJinjiKyuyo(Item).Item("Count"))
                    dtNkyRodoHokenSanteiRow.KonenreiHiHokenshaKingaku += NullReplace.NDec(dtJinjiKyuyo(Item).Item("ChinginShukeiTaisho"))
                Next
            End If

            ' Rows reach the table in MeisaiID order 1 to 12.
            NkyRodoHokenSanteiTable.T_NkyRodoHokenSantei.Rows.Add(dtNkyRodoHokenSanteiRow)
        Next counter

        ' Cleared before bonus processing; flg1 becomes True again only when prior-year bonus data
        ' has a positive highest Kai.
        flg1 = False

        '賞与月処理
        Dim sMaxkaiKyuyoRoza As Integer = 0
        Dim sMaxkaiShoyoRoza As Integer = 0
        Dim sMinkaiKyuyoRoza As Integer = 0
        Dim sMinkaiShoyoRoza As Integer = 0

        '前年の行数
        sMaxkaiKyuyoRoza = NullReplace.NInt(rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Compute("MAX(Kai)", ""))
        ' sMaxkaiKyuyoRoza becomes the highest Kai across the prior-year Roza and Koyou bonus
        ' tables. When it stays 0, YUD stays 0 and flg1 stays False, so no prior-year bonus is
        ' read.
        If sMaxkaiKyuyoRoza < NullReplace.NInt(rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Compute("MAX(Kai)", "")) Then
            sMaxkaiKyuyoRoza = NullReplace.NInt(rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Compute("MAX(Kai)", ""))
        End If

        '賞与の場合
        If NullReplace.NInt(rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")) = 0 OrElse NullReplace.NInt(rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")) = 0 Then
            ' A minimum of 0 from either table is passed over by taking Math.Max of the two;
            ' otherwise the smaller minimum wins. For example, Koyou 0 and Roza 2 give 2, while 1
            ' and 3 give 1.
            sMinkaiKyuyoRoza = Math.Max(NullReplace.NInt(rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")), NullReplace.NInt(rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")))
        Else
            sMinkaiKyuyoRoza = Math.Min(NullReplace.NInt(rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")), NullReplace.NInt(rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")))
        End If

        ' The same highest and lowest Kai derivation is repeated for the current-year bonus
        ' tables, giving the range that koyouCount walks.
        sMaxkaiShoyoRoza = NullReplace.NInt(rtnDs.KotoxRozaShoyoPrintData.Tables(0).Compute("MAX(Kai)", ""))
        If sMaxkaiShoyoRoza < NullReplace.NInt(rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Compute("MAX(Kai)", "")) Then
            sMaxkaiShoyoRoza = NullReplace.NInt(rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Compute("MAX(Kai)", ""))
        End If

        '賞与の場合
        If NullReplace.NInt(rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")) = 0 OrElse NullReplace.NInt(rtnDs.KotoxRozaShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")) = 0 Then
            sMinkaiShoyoRoza = Math.Max(NullReplace.NInt(rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")), NullReplace.NInt(rtnDs.KotoxRozaShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")))
        Else
            sMinkaiShoyoRoza = Math.Min(NullReplace.NInt(rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")), NullReplace.NInt(rtnDs.KotoxRozaShoyoPrintData.Tables(0).Compute("MIN(Kai)", "")))
        End If

        ' When True, the bonus loops start with prior-year Kai values before moving on to
        ' current-year ones.
        If 0 < sMaxkaiKyuyoRoza Then
            flg1 = True
        End If

        Dim YUD As Integer = 0
        Dim rowsCountKoyou As Integer = 0
        Dim rowsCountTotal As Integer = 0

        If 0 < sMaxkaiKyuyoRoza Then
            ' YUD counts prior-year Kai numbers inclusively on the assumption that they are
            ' contiguous; for example, highest 4 and lowest 2 give 3.
            YUD = sMaxkaiKyuyoRoza - sMinkaiKyuyoRoza + 1
        End If

        If 0 < sMaxkaiShoyoRoza Then
            rowsCountKoyou = sMaxkaiShoyoRoza - sMinkaiShoyoRoza + 1
        End If
        ' rowsCountTotal is the number of bonus payments across both years; for example, 3
        ' prior-year plus 2 current-year payments give 5.
        rowsCountTotal = YUD + rowsCountKoyou

        '労災対象
        Count = sMinkaiKyuyoRoza
        ' Count walks prior-year Kai values and koyouCount walks current-year ones; both keep
        ' advancing through the two loops below, so the second loop resumes where the first
        ' stopped.
        koyouCount = sMinkaiShoyoRoza
        ' kyuyoTsuki picks the ShikyuKbnID = 0 row of a payment-date table for one Kai and is used
        ' only for the label; the other filters mirror the monthly ones with Kai in place of
        ' Tsuki.
        kyuyoTsuki = "ShikyuKbnID = 0 and kai = {0}"
        kyuyoKoyou = "RodoHokenKbn = '2' and Kai = {0}"
        shoyoYaroyo = "RodoHokenKbn = '1' and Kai = {0}"
        shoyojulin = "RodoHokenKbn = '3' and Kai = {0}"
        shoyonjulio = "(RodoHokenKbn = '2' or RodoHokenKbn = '3') and Kai = {0}"
        shoyonyarlin = "RodoHokenKbn = '1' and Kai = {0}"
        shoyonyaro = "Sei64Kbn = 1 and Kai = {0}"

        '賞与データセット
        For counter As Integer = 1 To 3
            ' Rows 13–15 are always added, even with fewer payments; a row past rowsCountTotal
            ' keeps only its keys and defaults.
            dtNkyRodoHokenSanteiRow = NkyRodoHokenSanteiTable.T_NkyRodoHokenSantei.NewT_NkyRodoHokenSanteiRow

            dtNkyRodoHokenSanteiRow.JimushoID = userContext.JimushoID
            dtNkyRodoHokenSanteiRow.NaibuID = userContext.Komonsaki.NaibuID
            dtNkyRodoHokenSanteiRow.MeisaiID = counter + 12

            If counter <= rowsCountTotal Then
                If flg1 = True Then
                    dtShoyoJulio = rtnDs.ZenNenNkyShoyoShikyubiData.Tables(0).Select(String.Format(kyuyoTsuki, Count))
                    dtJulio = rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Select(String.Format(kyuyoKoyou, Count))
                    dtYaroyo = rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Select(String.Format(shoyoYaroyo, Count))
                    dtRinjiyo = rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Select(String.Format(shoyojulin, Count))
                    dtKoyou = rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonjulio, Count))
                    dtPart = rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonyarlin, Count))
                    dtJinjiKyuyo = rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonyaro, Count))
                    Count = Count + 1

                    ' Prior-year Kai values are used up first. Once Count passes the prior-year
                    ' highest Kai, flg1 flips and later iterations read current-year Kai values
                    ' starting at sMinkaiShoyoRoza.
                    If sMaxkaiKyuyoRoza < Count Then
                        flg1 = False
                    End If
                Else
                    dtShoyoJulio = rtnDs.NkyShoyoShikyubiData.Tables(0).Select(String.Format(kyuyoTsuki, koyouCount))
                    dtJulio = rtnDs.KotoxRozaShoyoPrintData.Tables(0).Select(String.Format(kyuyoKoyou, koyouCount))
                    dtYaroyo = rtnDs.KotoxRozaShoyoPrintData.Tables(0).Select(String.Format(shoyoYaroyo, koyouCount))
                    dtRinjiyo = rtnDs.KotoxRozaShoyoPrintData.Tables(0).Select(String.Format(shoyojulin, koyouCount))
                    dtKoyou = rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonjulio, koyouCount))
                    dtPart = rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonyarlin, koyouCount))
                    dtJinjiKyuyo = rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonyaro, koyouCount))
                    koyouCount = koyouCount + 1
                End If
                '月別内訳
                If IsDBNull(dtShoyoJulio(0).Item("Shikyubi")) = False Then
                    ' The label uses the era, year and month of the actual pay date; when Shikyubi
                    ' is DBNull the label is left unset.
                    ymd = dateUtil.ToJapaneseEra(CDate(dtShoyoJulio(0).Item("Shikyubi")))
                    ' Only the first bonus row carries the "賞与等" prefix, marking where the bonus
                    ' section begins.
                    If counter = 1 Then
                        dtNkyRodoHokenSanteiRow.TsukiBetsuUchiwake = String.Format("賞与等" & tsukibetsu, ymd.Era, ymd.Year.ToString.PadLeft(2, " "c), ymd.Month.ToString.PadLeft(2, " "c))
                    Else
                        dtNkyRodoHokenSanteiRow.TsukiBetsuUchiwake = String.Format(tsukibetsu, ymd.Era, ymd.Year.ToString.PadLeft(2, " "c), ymd.Month.ToString.PadLeft(2, " "c))
                    End If

                End If

                '金額の表示

                If dtJulio.Length <> 0 Then
                    ' Bonus rows carry amounts only. Count fields are not filled here, which
                    ' matches CalcMeisaiRow recomputing counts only for MeisaiID below 13.
                    dtNkyRodoHokenSanteiRow.NJoyoRodoshaKingaku = dtJulio(0).Item("ChinginShukeiTaisho")
                End If

                If dtYaroyo.Length <> 0 Then
                    dtNkyRodoHokenSanteiRow.NYakuinRodoshaKingaku = dtYaroyo(0).Item("ChinginShukeiTaisho")
                End If

                If dtRinjiyo.Length <> 0 Then
                    dtNkyRodoHokenSanteiRow.NRinjiRodoshaKingaku = dtRinjiyo(0).Item("ChinginShukeiTaisho")
                End If

                '労働保険対象
                dtNkyRodoHokenSanteiRow.RosaiHokenIppanRodoshaKingaku = dtNkyRodoHokenSanteiRow.JoyoRodoshaKingaku + dtNkyRodoHokenSanteiRow.YakuinRodoshaKingaku + dtNkyRodoHokenSanteiRow.RinjiRodoshaKingaku

                ' As in the monthly loop, all matching Koyou rows are added up for the Kai in use.
                If dtKoyou.Length <> 0 Then
                    For Item As Integer = 0 To dtKoyou.Length - 1
                        dtNkyRodoHokenSanteiRow.HiHokenshaKingaku += NullReplace.NDec(dtKoyou(Item).Item("ChinginShukeiTaisho"))
                    Next
                End If

                If dtPart.Length <> 0 Then
                    For Item As Integer = 0 To dtPart.Length - 1
                        dtNkyRodoHokenSanteiRow.YakuinHiHokenshaKingaku += NullReplace.NDec(dtPart(Item).Item("ChinginShukeiTaisho"))
                    Next
                End If

                dtNkyRodoHokenSanteiRow.KoyoHokenHiHokenshaKingaku = dtNkyRodoHokenSanteiRow.HiHokenshaKingaku + dtNkyRodoHokenSanteiRow.YakuinHiHokenshaKingaku

                If dtJinjiKyuyo.Length <> 0 Then
                    For Item As Integer = 0 To dtJinjiKyuyo.Length - 1
                        dtNkyRodoHokenSanteiRow.KonenreiHiHokenshaKingaku += NullReplace.NDec(dtJinjiKyuyo(Item).Item("ChinginShukeiTaisho"))
                    Next
                End If
            End If

            NkyRodoHokenSanteiTable.T_NkyRodoHokenSantei.Rows.Add(dtNkyRodoHokenSanteiRow)
        Next counter

        'その他賞与

        If 3 < rowsCountTotal Then
            ' Row 15 already exists from the third pass of the loop above. Because
            ' NkyRodoHokenSanteiTable refers to rtnDs.NkyRodoHokenSanteiData, this lookup finds
            ' that same row, and later Kai values are added into it. For example, 5 payments put
            ' the fourth and fifth Kai into row 15.
            dtNkyRodoHokenSanteiRow = rtnDs.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.FindByJimushoIDNaibuIDMeisaiID(userContext.JimushoID, userContext.Komonsaki.NaibuID, 15)

            ' Replaces the pay-date label set for the third payment.
            dtNkyRodoHokenSanteiRow.TsukiBetsuUchiwake = "その他賞与計"

            ' Count, koyouCount and flg1 carry over from the three-row loop, so the
            ' prior-then-current order continues. No payment-date lookup is done for these extra
            ' Kai values.
            For counter As Integer = 4 To rowsCountTotal
                If flg1 = True Then
                    dtJulio = rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Select(String.Format(kyuyoKoyou, Count))
                    dtYaroyo = rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Select(String.Format(shoyoYaroyo, Count))
                    dtRinjiyo = rtnDs.ZenNenRozaShoyoPrintData.Tables(0).Select(String.Format(shoyojulin, Count))
                    dtKoyou = rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonjulio, Count))
                    dtPart = rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonyarlin, Count))
                    dtJinjiKyuyo = rtnDs.ZenNenKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonyaro, Count))
                    Count = Count + 1
                    If sMaxkaiKyuyoRoza < Count Then
                        flg1 = False
                    End If
                Else
                    dtJulio = rtnDs.KotoxRozaShoyoPrintData.Tables(0).Select(String.Format(kyuyoKoyou, koyouCount))
                    dtYaroyo = rtnDs.KotoxRozaShoyoPrintData.Tables(0).Select(String.Format(shoyoYaroyo, koyouCount))
                    dtRinjiyo = rtnDs.KotoxRozaShoyoPrintData.Tables(0).Select(String.Format(shoyojulin, koyouCount))
                    dtKoyou = rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonjulio, koyouCount))
                    dtPart = rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonyarlin, koyouCount))
                    dtJinjiKyuyo = rtnDs.KotoxKoyouShoyoPrintData.Tables(0).Select(String.Format(shoyonyaro, koyouCount))
                    koyouCount = koyouCount + 1
                End If

                '金額の表示

                If dtJulio.Length <> 0 Then
                    ' Each extra Kai adds onto the row's existing plain-field amount rather than
                    ' replacing it.
                    dtNkyRodoHokenSanteiRow.JoyoRodoshaKingaku += NullReplace.NDec(dtJulio(0).Item("ChinginShukeiTaisho"))
                End If

                If dtYaroyo.Length <> 0 Then
                    dtNkyRodoHokenSanteiRow.YakuinRodoshaKingaku += NullReplace.NDec(dtYaroyo(0).Item("ChinginShukeiTaisho"))
                End If

                If dtRinjiyo.Length <> 0 Then
                    dtNkyRodoHokenSanteiRow.RinjiRodoshaKingaku += NullReplace.NDec(dtRinjiyo(0).Item("ChinginShukeiTaisho"))
                End If


                If dtKoyou.Length <> 0 Then
                    For Item As Integer = 0 To dtKoyou.Length - 1
                        dtNkyRodoHokenSanteiRow.HiHokenshaKingaku += NullReplace.NDec(dtKoyou(Item).Item("ChinginShukeiTaisho"))
                    Next
                End If

                If dtPart.Length <> 0 Then
                    For Item As Integer = 0 To dtPart.Length - 1
                        dtNkyRodoHokenSanteiRow.YakuinHiHokenshaKingaku += NullReplace.NDec(dtPart(Item).Item("ChinginShukeiTaisho"))
                    Next
                End If

                If dtJinjiKyuyo.Length <> 0 Then
                    For Item As Integer = 0 To dtJinjiKyuyo.Length - 1
                        dtNkyRodoHokenSanteiRow.KonenreiHiHokenshaKingaku += NullReplace.NDec(dtJinjiKyuyo(Item).Item("ChinginShukeiTaisho"))
                    Next
                End If

                ' The combined amounts are recomputed once, after the last Kai has been added.
                If counter = rowsCountTotal Then
                    '労働保険対象
                    dtNkyRodoHokenSanteiRow.RosaiHokenIppanRodoshaKingaku = dtNkyRodoHokenSanteiRow.JoyoRodoshaKingaku + dtNkyRodoHokenSanteiRow.YakuinRodoshaKingaku + dtNkyRodoHokenSanteiRow.RinjiRodoshaKingaku
                    dtNkyRodoHokenSanteiRow.KoyoHokenHiHokenshaKingaku = dtNkyRodoHokenSanteiRow.HiHokenshaKingaku + dtNkyRodoHokenSanteiRow.YakuinHiHokenshaKingaku
                End If
            Next
        End If

        ' Adds the grand-total row 16 from rows 1–15 and bounds every row through LimitCheck.
        CalcTotalRow(userContext, NkyRodoHokenSanteiTable)
        Return rtnDs
    End Function

    ''' <summary>
    ''' 明細行の計算をする
    ''' </summary>
    ''' <param name="usercontext">認証ユーザーコンテキスト</param>
    ''' <param name="rodoHokenSanteiData">対象DataSetクラス</param>
    ''' <param name="meisaiID">変更した明細行</param>
    ''' <remarks></remarks>
    Public Sub CalcMeisaiRow(ByVal usercontext As NkyUserContextData, _
                             ByVal rodoHokenSanteiData As NkyRodoHokenSanteiData, _
                             ByVal meisaiID As Integer)
        Dim selectRow() As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow
        Dim dataRow As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow

        ' One row per MeisaiID is expected; selectRow(0) throws IndexOutOfRangeException when
        ' meisaiID has no row.
        selectRow = CType(rodoHokenSanteiData.T_NkyRodoHokenSantei.Select(String.Format("MeisaiID = {0}", meisaiID)), NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow())
        dataRow = selectRow(0)

        '明細行の計算
        If dataRow.JoyoRodoshaKingakuKbn = False Then
            ' JoyoRodoshaKingakuKbn alone decides for the whole row. When it is False, every
            ' combined field uses the calculated values; when it is True, every combined field
            ' uses the Uwagaki values, whatever the other Kbn flags say. For example, Joyo 100,
            ' Yakuin 20 and Rinji 5 give 125.
            dataRow.RosaiHokenIppanRodoshaKingaku = dataRow.JoyoRodoshaKingaku + dataRow.YakuinRodoshaKingaku + dataRow.RinjiRodoshaKingaku
            dataRow.KoyoHokenHiHokenshaKingaku = dataRow.HiHokenshaKingaku + dataRow.YakuinHiHokenshaKingaku

            'その他賞与は含まない
            If meisaiID < 13 Then
                ' Counts are recomputed only for monthly rows 1–12; bonus rows 13–15 keep whatever
                ' counts they already hold.
                dataRow.RosaiHokenIppanRodoshaSu = dataRow.JoyoRodoshaSu + dataRow.YakuinRodoshaSu + dataRow.RinjiRodoshaSu
                dataRow.KoyoHokenHiHokenshaSu = dataRow.HiHokenshaSu + dataRow.YakuinHiHokenshaSu
            End If
        Else
            ' Override branch: the same sums are built from the Uwagaki fields.
            dataRow.RosaiHokenIppanRodoshaKingaku = dataRow.JoyoRodoshaKingakuUwagaki + dataRow.YakuinRodoshaKingakuUwagaki + dataRow.RinjiRodoshaKingakuUwagaki
            dataRow.KoyoHokenHiHokenshaKingaku = dataRow.HiHokenshaKingakuUwagaki + dataRow.YakuinHiHokenshaKingakuUwagaki

            'その他賞与は含まない
            If meisaiID < 13 Then
                dataRow.RosaiHokenIppanRodoshaSu = dataRow.JoyoRodoshaSuUwagaki + dataRow.YakuinRodoshaSuUwagaki + dataRow.RinjiRodoshaSuUwagaki
                dataRow.KoyoHokenHiHokenshaSu = dataRow.HiHokenshaSuUwagaki + dataRow.YakuinHiHokenshaSuUwagaki
            End If
        End If

        dataRow = Nothing

        '総額計算
        CalcTotalRow(usercontext, rodoHokenSanteiData)
    End Sub

    ''' <summary>
    ''' 合計行の計算をする
    ''' </summary>
    ''' <param name="usercontext">認証ユーザーコンテキスト</param>
    ''' <param name="rodoHokenSanteiData">対象DataSetクラス</param>
    ''' <remarks></remarks>
    Private Sub CalcTotalRow(ByVal usercontext As NkyUserContextData, _
                             ByVal rodoHokenSanteiData As NkyRodoHokenSanteiData)
        Dim selectRow() As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow
        Dim dataRow As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow
        Dim roopDataRow As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow
        Dim count As Integer

        '総額行を探す
        selectRow = CType(rodoHokenSanteiData.T_NkyRodoHokenSantei.Select("MeisaiID = 16"), NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow())
        ' Any existing row 16 is removed first, so repeated calls from CalcMeisaiRow replace the
        ' total instead of adding a second one.
        If 0 < selectRow.Length Then
            '総額行を既に保持している場合は生成しなおし
            rodoHokenSanteiData.T_NkyRodoHokenSantei.RemoveT_NkyRodoHokenSanteiRow(selectRow(0))
        End If

        '行生成、データセット
        dataRow = rodoHokenSanteiData.T_NkyRodoHokenSantei.NewT_NkyRodoHokenSanteiRow
        ' The new total row gets the same JimushoID and NaibuID keys as the detail rows, with
        ' MeisaiID 16.
        dataRow.JimushoID = usercontext.JimushoID
        dataRow.NaibuID = usercontext.Komonsaki.NaibuID
        dataRow.MeisaiID = 16

        '明細行をループさせ総額行に加算していく
        Dim meisaiRows() As DataRow = rodoHokenSanteiData.T_NkyRodoHokenSantei.Select("MeisaiID <= 15")
        ' The MeisaiID <= 15 filter keeps the total row out of its own sum; counts are not
        ' totalled, so row 16 carries amounts only.
        For count = 0 To meisaiRows.Length - 1
            roopDataRow = CType(meisaiRows(count), NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow)
            '総額の計算
            If roopDataRow.JoyoRodoshaKingakuKbn = True Then
                ' Each field's own Kbn flag picks the Uwagaki or the calculated value; for
                ' example, a row with Kbn True, Uwagaki 300 and calculated 250 adds 300.
                dataRow.JoyoRodoshaKingaku += roopDataRow.JoyoRodoshaKingakuUwagaki
            Else
                dataRow.JoyoRodoshaKingaku += roopDataRow.JoyoRodoshaKingaku
            End If
            If roopDataRow.YakuinRodoshaKingakuKbn = True Then
                dataRow.YakuinRodoshaKingaku += roopDataRow.YakuinRodoshaKingakuUwagaki
            Else
                dataRow.YakuinRodoshaKingaku += roopDataRow.YakuinRodoshaKingaku
            End If
            If roopDataRow.RinjiRodoshaKingakuKbn = True Then
                dataRow.RinjiRodoshaKingaku += roopDataRow.RinjiRodoshaKingakuUwagaki
            Else
                dataRow.RinjiRodoshaKingaku += roopDataRow.RinjiRodoshaKingaku
            End If
            ' The two combined fields have no override and are summed as stored, so they reflect
            ' whatever CalcMeisaiRow or ConstructMeisai last wrote into each row.
            dataRow.RosaiHokenIppanRodoshaKingaku += roopDataRow.RosaiHokenIppanRodoshaKingaku
            If roopDataRow.HiHokenshaKingakuKbn = True Then
                dataRow.HiHokenshaKingaku += roopDataRow.HiHokenshaKingakuUwagaki
            Else
                dataRow.HiHokenshaKingaku += roopDataRow.HiHokenshaKingaku
            End If
            If roopDataRow.YakuinHiHokenshaKingakuKbn = True Then
                dataRow.YakuinHiHokenshaKingaku += roopDataRow.YakuinHiHokenshaKingakuUwagaki
            Else
                dataRow.YakuinHiHokenshaKingaku += roopDataRow.YakuinHiHokenshaKingaku
            End If
            dataRow.KoyoHokenHiHokenshaKingaku += roopDataRow.KoyoHokenHiHokenshaKingaku
            If roopDataRow.KonenreiHiHokenshaKingakuKbn = True Then
                dataRow.KonenreiHiHokenshaKingaku += roopDataRow.KonenreiHiHokenshaKingakuUwagaki
            Else
                dataRow.KonenreiHiHokenshaKingaku += roopDataRow.KonenreiHiHokenshaKingaku
            End If
        Next

        ' The bounds from LimitCheck are applied only after the total has been added, so every
        ' row, including 16, passes through them.
        rodoHokenSanteiData.T_NkyRodoHokenSantei.Rows.Add(dataRow)

        'テーブル限界チェック
        LimitCheck(rodoHokenSanteiData)
    End Sub

    ''' <summary>
    ''' テーブルの限界チェックを行なう
    ''' </summary>
    ''' <param name="rodoHokenSanteiData"></param>
    ''' <remarks>
    ''' Change History
    ''' 2011/05/25
    '''            (1)総額・明細欄の金額最大桁数変更(4桁⇒9桁)
    ''' </remarks>
    Private Sub LimitCheck(ByVal rodoHokenSanteiData As NkyRodoHokenSanteiData)
        '限界チェック
        For Each dataRow As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow In rodoHokenSanteiData.T_NkyRodoHokenSantei
            ' Every amount is passed to DecimalUtil.CutDecimal with the maximum and minimum for
            ' its column; row 16 uses the ten-digit pair ±9999999999.
            If dataRow.MeisaiID = 16 Then
                '総額行
                dataRow.JoyoRodoshaKingaku = DecimalUtil.CutDecimal(dataRow.JoyoRodoshaKingaku, MaxValueTotal, MinValueTotal)
                dataRow.YakuinRodoshaKingaku = DecimalUtil.CutDecimal(dataRow.YakuinRodoshaKingaku, MaxValueTotal, MinValueTotal)
                dataRow.RinjiRodoshaKingaku = DecimalUtil.CutDecimal(dataRow.RinjiRodoshaKingaku, MaxValueTotal, MinValueTotal)
                dataRow.RosaiHokenIppanRodoshaKingaku = DecimalUtil.CutDecimal(dataRow.RosaiHokenIppanRodoshaKingaku, MaxValueTotal, MinValueTotal)
                dataRow.HiHokenshaKingaku = DecimalUtil.CutDecimal(dataRow.HiHokenshaKingaku, MaxValueTotal, MinValueTotal)
                dataRow.YakuinHiHokenshaKingaku = DecimalUtil.CutDecimal(dataRow.YakuinHiHokenshaKingaku, MaxValueTotal, MinValueTotal)
                dataRow.KoyoHokenHiHokenshaKingaku = DecimalUtil.CutDecimal(dataRow.KoyoHokenHiHokenshaKingaku, MaxValueTotal, MinValueTotal)
                dataRow.KonenreiHiHokenshaKingaku = DecimalUtil.CutDecimal(dataRow.KonenreiHiHokenshaKingaku, MaxValueTotal, MinValueTotal)
            Else
                ' Detail rows pass each amount and its Uwagaki with ±999999999. Their two combined
                ' fields get the ten-digit pair because they sum up to three nine-digit amounts: 3
                ' × 999999999 = 2999999997.
                dataRow.JoyoRodoshaKingaku = DecimalUtil.CutDecimal(dataRow.JoyoRodoshaKingaku, MaxValueMeisai, MinValueMeisai)
                dataRow.JoyoRodoshaKingakuUwagaki = DecimalUtil.CutDecimal(dataRow.JoyoRodoshaKingakuUwagaki, MaxValueMeisai, MinValueMeisai)
                dataRow.YakuinRodoshaKingaku = DecimalUtil.CutDecimal(dataRow.YakuinRodoshaKingaku, MaxValueMeisai, MinValueMeisai)
                dataRow.YakuinRodoshaKingakuUwagaki = DecimalUtil.CutDecimal(dataRow.YakuinRodoshaKingakuUwagaki, MaxValueMeisai, MinValueMeisai)
                dataRow.RinjiRodoshaKingaku = DecimalUtil.CutDecimal(dataRow.RinjiRodoshaKingaku, MaxValueMeisai, MinValueMeisai)
                dataRow.RinjiRodoshaKingakuUwagaki = DecimalUtil.CutDecimal(dataRow.RinjiRodoshaKingakuUwagaki, MaxValueMeisai, MinValueMeisai)
                dataRow.HiHokenshaKingaku = DecimalUtil.CutDecimal(dataRow.HiHokenshaKingaku, MaxValueMeisai, MinValueMeisai)
                dataRow.HiHokenshaKingakuUwagaki = DecimalUtil.CutDecimal(dataRow.HiHokenshaKingakuUwagaki, MaxValueMeisai, MinValueMeisai)
                dataRow.YakuinHiHokenshaKingaku = DecimalUtil.CutDecimal(dataRow.YakuinHiHokenshaKingaku, MaxValueMeisai, MinValueMeisai)
                dataRow.YakuinHiHokenshaKingakuUwagaki = DecimalUtil.CutDecimal(dataRow.YakuinHiHokenshaKingakuUwagaki, MaxValueMeisai, MinValueMeisai)
                dataRow.KonenreiHiHokenshaKingaku = DecimalUtil.CutDecimal(dataRow.KonenreiHiHokenshaKingaku, MaxValueMeisai, MinValueMeisai)
                dataRow.KonenreiHiHokenshaKingakuUwagaki = DecimalUtil.CutDecimal(dataRow.KonenreiHiHokenshaKingakuUwagaki, MaxValueMeisai, MinValueMeisai)
                dataRow.RosaiHokenIppanRodoshaKingaku = DecimalUtil.CutDecimal(dataRow.RosaiHokenIppanRodoshaKingaku, MaxValueTotal, MinValueTotal)
                dataRow.KoyoHokenHiHokenshaKingaku = DecimalUtil.CutDecimal(dataRow.KoyoHokenHiHokenshaKingaku, MaxValueTotal, MinValueTotal)
            End If
        Next
    End Sub

End Class
