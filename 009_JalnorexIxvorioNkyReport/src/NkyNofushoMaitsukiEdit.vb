' Prints the monthly tax payment slip, one slip per M_NkyNofusho row in info.Data, onto one of two
' report forms. OutputEdit first calls CheckDataSet, which guarantees that each of the three
' tables has at least one row and records how many slip rows exist. It then loops once per slip
' row: it opens the form, sets the layers and positions, and calls EditDataSet, which rebuilds
' typed copies of the tables and hands them to EditDataSetNofusho to write every field. The fields
' m_MeisaiCount, m_MaxDataCount and m_Custom carry the loop position and the output options
' between these methods, so CheckDataSet and the assignment of m_Custom must run before the first
' EditDataSetNofusho call.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 納付書(毎月)の編集処理
''' </summary>
Public Class NkyNofushoMaitsukiEdit
    Inherits EditBase

#Region "定数"
    ''' <summary>
    ''' 編集対象のフォーム名(国税納付書)
    ''' </summary>
    Private Const FormName As String = "NkyNofushoTsuki"
    ''' <summary>
    ''' 編集対象のフォーム名(国税納付書天継)
    ''' </summary>
    Private Const FormName2 As String = "NkyNofushoTsukiTenki"
    ''' <summary>
    ''' Written directly in front of the formatted total in every Goukei field (Kai_Nofu_M_Goukei,
    ''' _2 and _3).
    ''' </summary>
    Private Const Symbol As String = "\"
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Zero-based index of the slip row being printed. EditDataSetNofusho uses it to pick the row,
    ''' and OutputEdit uses it as the count of rows already done. It counts up from this initial 0
    ''' and is never reset, so the loop expects it to still be below m_MaxDataCount when OutputEdit
    ''' starts.
    ''' </summary>
    Private m_MeisaiCount As Integer = 0
    ''' <summary>
    ''' Number of M_NkyNofusho rows, set by CheckDataSet. It is at least 1 because CheckDataSet adds
    ''' a placeholder row when the table is empty, and it is the value that ends the OutputEdit
    ''' loop.
    ''' </summary>
    Private m_MaxDataCount As Integer = 0
    ''' <summary>
    ''' カスタム情報 (18.07.10)
    ''' </summary>
    ''' <remarks></remarks>
    Private m_Custom As NkyNofushoOutputCustomInfo
#End Region

    ''' <summary>
    ''' 汎用帳票WINDSの、編集データセットに対する編集処理
    ''' </summary>
    ''' <param name="report">帳票制御オブジェクト</param>
    ''' <param name="info">出力情報アイテム</param>
    ''' <remarks>税目別項目、エラーチェック</remarks>
    Public Overrides Sub OutputEdit(ByVal report As EngineBase, ByVal info As OutputInfoItem)
        ' Tracks whether FormOpen returned normally, so the Finally block calls FormClose only
        ' after an open and not after FormOpen itself threw.
        Dim formOpenFlug As Boolean = False
        ' Must run before the loop. It fills m_MaxDataCount and adds the placeholder rows that
        ' EditDataSetNofusho indexes with (0) and m_MeisaiCount.
        CheckDataSet(info.Data)

        ' CType throws InvalidCastException if Customize holds another type. Both the form choice
        ' below and many field decisions in EditDataSetNofusho read m_Custom, so it is set once
        ' before the loop.
        m_Custom = CType(info.Customize, NkyNofushoOutputCustomInfo) ' (18.07.10)

        ' Do ... Loop Until runs the body at least once. That matches m_MaxDataCount, which is
        ' never below 1, and prints exactly one slip per row. If an exception escapes EditDataSet,
        ' the Finally still closes the form and the exception ends the loop.
        Do
            Try
                formOpenFlug = False
                ' Etax forces the FormName2 form even when OutputKbn is Nofusho. A plain Nofusho
                ' output without Etax gets FormName, and any other OutputKbn value opens neither.
                If m_Custom.OutputKbn = NkyNofushoOutputCustomInfo.OutputKubun.Tenkei _
                    OrElse ReportCommonInfo.Instance.Etax Then
                    report.FormOpen(FormName2, True)
                ElseIf m_Custom.OutputKbn = NkyNofushoOutputCustomInfo.OutputKubun.Nofusho Then
                    report.FormOpen(FormName, True)
                End If
                ' Set only after the If has finished without throwing, so a failed FormOpen skips
                ' FormClose.
                formOpenFlug = True

                ' Layers are chosen only for the Mizumasi print kind. Other kinds leave the layers
                ' as the form opened them. The FormName2 and FormName forms get "A,B" and "A,C"
                ' respectively, following the same OutputKbn/Etax test that chose the form.
                Select Case ReportCommonInfo.Instance.PrintSyurui
                    Case PrintSyurui.Mizumasi
                        If m_Custom.OutputKbn = NkyNofushoOutputCustomInfo.OutputKubun.Tenkei _
                            OrElse ReportCommonInfo.Instance.Etax Then
                            report.LayerSet("A,B")
                        ElseIf m_Custom.OutputKbn = NkyNofushoOutputCustomInfo.OutputKubun.Nofusho Then
                            report.LayerSet("A,C")
                        End If

                End Select

                ' Called before any text is written, once per slip, with the same info each time.
                PositionSetting(report, info)

                EditDataSet(report, info)
                ' Incremented only after the slip is fully edited, because EditDataSetNofusho uses
                ' the current value as the row index. After the last row it equals m_MaxDataCount
                ' and the loop ends.
                m_MeisaiCount += 1
            Finally
                ' Runs on success and on exception, so each slip's form is closed before the next
                ' FormOpen.
                If formOpenFlug Then
                    report.FormClose()
                End If
            End Try
        Loop Until m_MeisaiCount = m_MaxDataCount
    End Sub

    ''' <summary>
    ''' 罫線、網掛けセットのために空のDataSetを作成
    ''' </summary>
    ''' <param name="ds">編集を行うDataSet</param>
    ''' <remarks>CmmKomonsakiInfo、NkyBasicInfo、NkyNofushoのテーブルを作成しておく(18.01.19)</remarks>
    Private Sub CheckDataSet(ByVal ds As DataSet)
        ' Each table is copied into a typed data set so that a missing or empty table can be
        ' detected through the typed row count.
        Dim commonInfo As New CmmKomonsakiInfoData
        commonInfo.Merge(ds.Tables("M_CmmKomonsakiInfo"))
        ' An empty customer table gets one row carrying only the office and internal IDs from
        ' UserContext. This keeps common.M_CmmKomonsakiInfo(0) in EditDataSetNofusho valid, and
        ' its other columns stay unset.
        If 0 = commonInfo.M_CmmKomonsakiInfo.Count Then
            Dim row As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow = commonInfo.M_CmmKomonsakiInfo.NewM_CmmKomonsakiInfoRow
            row.JimushoID = UserContext.JimushoID
            row.NaibuID = UserContext.Komonsaki.NaibuID

            commonInfo.M_CmmKomonsakiInfo.AddM_CmmKomonsakiInfoRow(row)
        End If

        Dim basicInfo As New NkyBasicInfoData
        basicInfo.Merge(ds.Tables("M_NkyBasicInfo"))
        ' Same placeholder rule for the basic info table, which keeps basic.M_NkyBasicInfo(0) in
        ' EditDataSetNofusho valid.
        If 0 = basicInfo.M_NkyBasicInfo.Count Then
            Dim row As NkyBasicInfoData.M_NkyBasicInfoRow = basicInfo.M_NkyBasicInfo.NewM_NkyBasicInfoRow
            row.JimushoID = UserContext.JimushoID
            row.NaibuID = UserContext.Komonsaki.NaibuID

            basicInfo.M_NkyBasicInfo.AddM_NkyBasicInfoRow(row)
        End If

        Dim nofusho As New NkyNofushoData
        nofusho.Merge(ds.Tables("M_NkyNofusho"))
        ' A placeholder slip row with MonthIndex 1 is used when no slip rows exist. With NendoKbn
        ' unset, MonthIndex 1 falls into the Case 1, 2, 3 branch of the year logic, so the year
        ' printed is the one before FromJigyoNendo.
        If 0 = nofusho.M_NkyNofusho.Count Then
            '明細が存在しない場合のみ使われる
            Dim row As NkyNofushoData.M_NkyNofushoRow = nofusho.M_NkyNofusho.NewM_NkyNofushoRow
            row.JimushoID = UserContext.JimushoID
            row.NaibuID = UserContext.Komonsaki.NaibuID
            row.KyuyoShoyoKbn = "0"

            '修正 (2018.01.18)
            row.MonthIndex = 1

            ' After this add the count is 1, so an empty input still produces exactly one slip.
            nofusho.M_NkyNofusho.AddM_NkyNofushoRow(row)
        End If
        ' Taken after the placeholder step, so the value is the real row count or 1.
        m_MaxDataCount = nofusho.M_NkyNofusho.Count

        ' Merges the tables, including any placeholder rows, back into info.Data. EditDataSet
        ' reads only from info.Data, so without this the placeholders would never reach it.
        ds.Merge(commonInfo.M_CmmKomonsakiInfo)
        ds.Merge(basicInfo.M_NkyBasicInfo)
        ds.Merge(nofusho.M_NkyNofusho)

        ' The typed copies are needed only until their tables have been merged back into ds.
        commonInfo.Dispose()
        basicInfo.Dispose()
        nofusho.Dispose()
    End Sub

    ''' <summary>
    ''' DataSetの内容を編集する場合に使用
    ''' </summary>
    ''' <param name="report">帳票制御オブジェクト</param>
    ''' <param name="info">出力情報アイテム</param>
    ''' <remarks></remarks>
    Private Sub EditDataSet(ByVal report As EngineBase, ByVal info As OutputInfoItem)
        '各帳票への出力に必要な値の抽出や、出力に適した値への編集

        '一般会計
        Dim commonInfo As New CmmKomonsakiInfoData
        ' Fresh typed copies are built from info.Data for every slip, so each call to
        ' EditDataSetNofusho reads the tables that CheckDataSet completed.
        commonInfo.Merge(info.Data.Tables("M_CmmKomonsakiInfo"))

        Dim basicInfo As New NkyBasicInfoData
        basicInfo.Merge(info.Data.Tables("M_NkyBasicInfo"))

        '納付書
        Dim nofusho As New NkyNofushoData
        nofusho.Merge(info.Data.Tables("M_NkyNofusho"))

        ' All field output happens here, and the copies are disposed only after it returns.
        EditDataSetNofusho(report, nofusho, commonInfo, basicInfo)

        commonInfo.Dispose()
        basicInfo.Dispose()
        nofusho.Dispose()

    End Sub

    ''' <summary>
    ''' データセットの編集(納付書)
    ''' </summary>
    ''' <param name="report">帳票制御オブジェクト</param>
    ''' <param name="nofusho">納付書</param>
    ''' <param name="common">共通情報</param>
    ''' <param name="basic">基本情報</param>
    ''' <remarks></remarks>
    Private Sub EditDataSetNofusho(ByVal report As EngineBase, ByVal nofusho As NkyNofushoData, _
                                   ByVal common As CmmKomonsakiInfoData, _
                                   ByVal basic As NkyBasicInfoData)
        ' Index 0 exists because of CheckDataSet, and only the first customer and basic-info rows
        ' are ever used for every slip.
        Dim basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow = basic.M_NkyBasicInfo(0)
        Dim commonInfo As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow = common.M_CmmKomonsakiInfo(0)

        ' Picks the slip for this loop pass. m_MeisaiCount is below the row count here because
        ' OutputEdit stops as soon as the two are equal.
        Dim meisai As NkyNofushoData.M_NkyNofushoRow = nofusho.M_NkyNofusho(m_MeisaiCount)


        ' Set once in the name section below, then reused by the second and third copies of the
        ' slip, so that section must stay ahead of them.
        Dim outputKaishaName As String = ""
        ' Without NendoKbn the year comes from FromJigyoNendo. MonthIndex 1 to 3 uses that date
        ' minus one year, and every other month uses it as is. For example, MonthIndex 2 gives the
        ' year before FromJigyoNendo, and MonthIndex 7 gives its own year. With NendoKbn set, the
        ' stored Nendo is printed as two digits.
        If Not meisai.NendoKbn Then
            Select Case meisai.MonthIndex
                Case 1, 2, 3
                    report.Text("Kai_Nendo", NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo.AddYears(-1), "y", True))
                Case Else
                    report.Text("Kai_Nendo", NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo, "y", True))
            End Select
        Else
            report.Text("Kai_Nendo", Strings.RSetFormat(meisai.Nendo, "00", 2))
        End If
        report.Text("Kai_ZeimuMei", basicInfo.NofushoZeimushoName)
        report.Text("Kai_ZeimuCodeA", basicInfo.NofushoZeimushoNumber)
        report.Text("Kai_SeiriNo", basicInfo.NofushoNumber)
        ' The fixed DEN-*Kbn codes in this method are written only for Etax output. On the paper
        ' form these fields stay untouched.
        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-KyuKbn", "01")
        End If

        ' The day, month and year of each period end are written only when the column is not null.
        ' A null date leaves all three fields blank.
        If Not meisai.IsKyuyoDateToNull Then
            report.Text("Kai_Nofu_M_KyuY", NkyReportCommon.CreateDateStringYmd(meisai.KyuyoDateTo, "y", True))
            report.Text("Kai_Nofu_M_KyuM", NkyReportCommon.CreateDateStringYmd(meisai.KyuyoDateTo, "m", True))
            report.Text("Kai_Nofu_M_KyuD", NkyReportCommon.CreateDateStringYmd(meisai.KyuyoDateTo, "d", True))
        End If

        ' Each count and amount is right-aligned to a fixed field width. The patterns ending in
        ' '#' leave a zero value blank, and those ending in '0' print the digit 0.
        report.Text("Kai_Nofu_M_KyuJin", Strings.RSetFormat(meisai.KyuyoJinin, "#####", 5))
        'ゼロ出力区分 (2018.07.06)
        If m_Custom.ZeroOutputKbn Then
            ' ZeroOutputKbn decides whether a zero salary amount prints as 0 or stays blank.
            report.Text("Kai_Nofu_M_KyuGaku", Strings.RSetFormat(meisai.KyuyoShikyu, "###########0", 11))
        Else
            report.Text("Kai_Nofu_M_KyuGaku", Strings.RSetFormat(meisai.KyuyoShikyu, "############", 11))
        End If
        'ゼロ出力区分 (2018.07.06)
        If m_Custom.ZeroOutputKbn Then
            report.Text("Kai_Nofu_M_KyuZei", Strings.RSetFormat(meisai.KyuyoZei, "#########0", 10))
        Else
            ' Without ZeroOutputKbn, the salary tax shows 0 only when the salary amount is
            ' positive. For example, pay 300000 with tax 0 prints "0", while pay 0 with tax 0
            ' prints nothing.
            If meisai.KyuyoShikyu > 0 Then
                report.Text("Kai_Nofu_M_KyuZei", Strings.RSetFormat(meisai.KyuyoZei, "#########0", 10))
            Else
                report.Text("Kai_Nofu_M_KyuZei", Strings.RSetFormat(meisai.KyuyoZei, "##########", 10))
            End If
        End If

        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-SyoKbn", "02")
        End If

        If Not meisai.IsShoyoDateToNull Then
            report.Text("Kai_Nofu_M_SyoY", NkyReportCommon.CreateDateStringYmd(meisai.ShoyoDateTo, "y", True))
            report.Text("Kai_Nofu_M_SyoM", NkyReportCommon.CreateDateStringYmd(meisai.ShoyoDateTo, "m", True))
            report.Text("Kai_Nofu_M_SyoD", NkyReportCommon.CreateDateStringYmd(meisai.ShoyoDateTo, "d", True))
        End If

        report.Text("Kai_Nofu_M_SyoJin", Strings.RSetFormat(meisai.ShoyoJinin, "#####", 5))
        report.Text("Kai_Nofu_M_SyoGaku", Strings.RSetFormat(meisai.ShoyoShikyu, "############", 11))
        ' For bonuses and the later categories, the tax shows a zero digit whenever the matching
        ' paid amount is non-zero, positive or negative.
        If meisai.ShoyoShikyu <> 0 Then
            report.Text("Kai_Nofu_M_SyoZei", Strings.RSetFormat(meisai.ShoyoZei, "#########0", 10))
        Else
            report.Text("Kai_Nofu_M_SyoZei", Strings.RSetFormat(meisai.ShoyoZei, "##########", 10))
        End If

        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-NikKbn", "06")
        End If

        report.Text("Kai_Nofu_M_NikJin", Strings.RSetFormat(meisai.HiyatoiJinin, "#####", 5))
        report.Text("Kai_Nofu_M_NikGaku", Strings.RSetFormat(meisai.HiyatoiShikyu, "############", 11))
        If meisai.HiyatoiShikyu <> 0 Then
            report.Text("Kai_Nofu_M_NikZei", Strings.RSetFormat(meisai.HiyatoiZei, "#########0", 10))
        Else
            report.Text("Kai_Nofu_M_NikZei", Strings.RSetFormat(meisai.HiyatoiZei, "##########", 10))
        End If

        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-TaiKbn", "07")
        End If

        If Not meisai.IsTaishokuDateToNull Then
            report.Text("Kai_Nofu_M_TaiY", NkyReportCommon.CreateDateStringYmd(meisai.TaishokuDateTo, "y", True))
            report.Text("Kai_Nofu_M_TaiM", NkyReportCommon.CreateDateStringYmd(meisai.TaishokuDateTo, "m", True))
            report.Text("Kai_Nofu_M_TaiD", NkyReportCommon.CreateDateStringYmd(meisai.TaishokuDateTo, "d", True))
        End If

        report.Text("Kai_Nofu_M_TaiJin", Strings.RSetFormat(meisai.TaishokuJinin, "#####", 5))
        report.Text("Kai_Nofu_M_TaiGaku", Strings.RSetFormat(meisai.TaishokuShikyu, "############", 11))
        If meisai.TaishokuShikyu <> 0 Then
            report.Text("Kai_Nofu_M_TaiZei", Strings.RSetFormat(meisai.TaishokuZei, "#########0", 10))
        Else
            report.Text("Kai_Nofu_M_TaiZei", Strings.RSetFormat(meisai.TaishokuZei, "##########", 10))
        End If

        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-ZeiKbn", "08")
        End If

        If Not meisai.IsZeiriDateToNull Then
            report.Text("Kai_Nofu_M_ZeiY", NkyReportCommon.CreateDateStringYmd(meisai.ZeiriDateTo, "y", True))
            report.Text("Kai_Nofu_M_ZeiM", NkyReportCommon.CreateDateStringYmd(meisai.ZeiriDateTo, "m", True))
            report.Text("Kai_Nofu_M_ZeiD", NkyReportCommon.CreateDateStringYmd(meisai.ZeiriDateTo, "d", True))
        End If

        report.Text("Kai_Nofu_M_ZeiJin", Strings.RSetFormat(meisai.ZeiriJinin, "#####", 5))
        report.Text("Kai_Nofu_M_ZeiGaku", Strings.RSetFormat(meisai.ZeiriShikyu, "############", 11))
        If meisai.ZeiriShikyu <> 0 Then
            report.Text("Kai_Nofu_M_ZeiZei", Strings.RSetFormat(meisai.ZeiriZei, "#########0", 10))
        Else
            report.Text("Kai_Nofu_M_ZeiZei", Strings.RSetFormat(meisai.ZeiriZei, "##########", 10))
        End If

        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-EkiKbn", "03")
        End If

        If Not meisai.IsYakuinShoyoDateToNull Then
            report.Text("Kai_Nofu_M_EkiY", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoDateTo, "y", True))
            report.Text("Kai_Nofu_M_EkiM", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoDateTo, "m", True))
            report.Text("Kai_Nofu_M_EkiD", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoDateTo, "d", True))
        End If

        report.Text("Kai_Nofu_M_EkiJin", Strings.RSetFormat(meisai.YakuinShoyoJinin, "#####", 5))
        report.Text("Kai_Nofu_M_EkiGaku", Strings.RSetFormat(meisai.YakuinShoyoShikyu, "############", 11))
        ' In this first section the officer-bonus tax always uses the all-'#' pattern, so a zero
        ' tax stays blank whatever the paid amount.
        report.Text("Kai_Nofu_M_EkiZei", Strings.RSetFormat(meisai.YakuinShoyoZei, "##########", 10))

        ' The officer-bonus settlement date is printed the same way as the period ends: all three
        ' parts, or none when null.
        If Not meisai.IsYakuinShoyoKakuteiDateNull Then
            report.Text("Kai_Nofu_M_EkiKakuteiY", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoKakuteiDate, "y", True)) ' (18.07.02) 逆の間違い
            report.Text("Kai_Nofu_M_EkiKakuteiM", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoKakuteiDate, "m", True)) ' (18.07.02) 逆の間違い
            report.Text("Kai_Nofu_M_EkiKakuteiD", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoKakuteiDate, "d", True)) ' (18.07.02) 逆の間違い
        End If

        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-FusokuKbn", "04")
        End If

        ' The shortfall adjustment is printed in blank-on-zero form and is also added into
        ' tyoukaMae below.
        report.Text("Kai_Nofu_M_Fusoku", Strings.RSetFormat(meisai.ChoseiFusokuZei, "##########", 10))

        '追加 (2018.03.30)
        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-TyokaKbn", "05")
        End If

        Dim tyoukaMae As Decimal = 0, tyouka As Decimal = 0
        ' tyoukaMae is the sum of every category tax plus the shortfall. tyouka adds the excess
        ' adjustment, which can make the result negative.
        tyoukaMae = meisai.KyuyoZei + meisai.ShoyoZei + meisai.HiyatoiZei + meisai.TaishokuZei + meisai.ZeiriZei + meisai.YakuinShoyoZei + meisai.ChoseiFusokuZei
        tyouka = tyoukaMae + meisai.ChoseiChokaZei
        ' When the excess would take the total below zero, the printed excess is capped at
        ' tyoukaMae. For example, taxes of 30000 with an excess of -50000 give tyouka -20000, so
        ' 30000 is printed. An excess of -10000 gives 20000, so 10000 is printed. Replace drops
        ' the minus sign either way.
        If tyouka < 0 Then
            report.Text("Kai_Nofu_M_Tyoka", Strings.RSetFormat(tyoukaMae, "########", 9).Replace("-", ""))
        Else
            report.Text("Kai_Nofu_M_Tyoka", Strings.RSetFormat(meisai.ChoseiChokaZei, "#########", 9).Replace("-", ""))
        End If
        report.Text("Kai_Nofu_M_Honzei", Strings.RSetFormat(meisai.Honzei, "#########0", 10))
        report.Text("Kai_Nofu_M_Entai", Strings.RSetFormat(meisai.Entaizei, "##########", 10))
        ' The pattern and width follow the length of the NTotal text. A length of 5 gives
        ' "###########0".Substring(7, 5) = "####0" with width 5, so Total fills exactly that many
        ' characters. The length must not exceed 12, or the Substring start goes negative and
        ' throws.
        report.Text("Kai_Nofu_M_Goukei", Symbol & Strings.RSetFormat(meisai.Total, "###########0".Substring(12 - NullReplace.NStr(meisai.NTotal).Length, NullReplace.NStr(meisai.NTotal).Length), NullReplace.NStr(meisai.NTotal).Length))
        ' The target year and month are written only when positive. Zero or negative values leave
        ' the fields blank.
        If 0 < meisai.NofuMokutekiYear Then
            report.Text("Kai_Nendo_dp1", Strings.RSetFormat(meisai.NofuMokutekiYear, "00", 2))
        End If
        If 0 < meisai.NofuMokutekiFrom Then
            report.Text("Kai_Nofu_M_SyukeiKyuJi", Strings.RSetFormat(meisai.NofuMokutekiFrom, "00", 2))
        End If

        ' Each contact field uses the same order. An explicit value in the basic info wins if its
        ' Kbn flag is set. Otherwise the representative's value is used when HojinKojinKbn is set
        ' and NofushoInyoDataAddressKbn is "1", and the company's own value is the last fallback.
        If basicInfo.NofushoTelKbn Then
            report.Text("Kai_Tel", basicInfo.NofushoTel)
        ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
            report.Text("Kai_Tel", commonInfo.DaihyoshaTel)
        Else
            report.Text("Kai_Tel", commonInfo.Tel1)
        End If

        ' The postcode also requires a non-empty representative postcode before using it, and it
        ' falls back to the company postcode.
        If basicInfo.NofushoZipcodeKbn Then
            report.Text("Kai_Yubin", basicInfo.NofushoZipcode)
        ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1" AndAlso commonInfo.DaihyoshaZipCode <> "") Then
            report.Text("Kai_Yubin", commonInfo.DaihyoshaZipCode)
        Else
            ' An empty company postcode leaves Kai_Yubin unwritten instead of writing an empty
            ' string.
            If commonInfo.ZipCode <> "" Then
                report.Text("Kai_Yubin", commonInfo.ZipCode)
            End If
        End If

        If basicInfo.NofushoAddress1Kbn Then
            report.Text("Kai_Jyusyo1", basicInfo.NofushoAddress1)
        ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
            report.Text("Kai_Jyusyo1", commonInfo.DaihyoshaAddress1)
        Else
            report.Text("Kai_Jyusyo1", commonInfo.Address1)
        End If

        If basicInfo.NofushoAddress2Kbn Then
            report.Text("Kai_Jyusyo2", basicInfo.NofushoAddress2)
        ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
            report.Text("Kai_Jyusyo2", commonInfo.DaihyoshaAddress2)
        Else
            report.Text("Kai_Jyusyo2", commonInfo.Address2)
        End If

        ' Either the explicit slip name or the name built by GetKaishaName from the customer row
        ' and the citation flags. The result is stored for the later copies.
        If basicInfo.NofushoNameKbn Then
            outputKaishaName = basicInfo.NofushoName
        Else
            outputKaishaName = NkyReportCommon.GetKaishaName(commonInfo, commonInfo.HojinKojinKbn, basicInfo.NofushoInyoDataKbn, 1)
        End If
        report.Text("Kai_Mei_dp1", outputKaishaName)

        ' The printed summary always uses the paper layout. Etax output also gets a separate
        ' DEN-Tekiyo built with the Etax rules of GetTekiyoOutputString.
        report.Text("Kai_Nofu_M_Tekiyo", GetTekiyoOutputString(basicInfo, meisai, False))

        If ReportCommonInfo.Instance.Etax Then
            report.Text("DEN-Tekiyo", GetTekiyoOutputString(basicInfo, meisai, True))
        End If

        If m_Custom.OutputKbn <> NkyNofushoOutputCustomInfo.OutputKubun.Nofusho Then
            ' The two circles are only set when OutputKbn is not Nofusho. "1" shows the Fuyo
            ' circle, "2" the Yo circle, and any other value hides both.
            report.Visible("Circle-YoshiSofuYohiKbn-Fuyo", meisai.YoshiSofuYohiKbn.Equals("1"))
            report.Visible("Circle-YoshiSofuYohiKbn-Yo", meisai.YoshiSofuYohiKbn.Equals("2"))
        End If

        ' The second copy is filled for every OutputKbn except Tenkei. It repeats the year, tax
        ' office, reference number, totals, target period, contacts and name, but not the category
        ' lines.
        If m_Custom.OutputKbn <> NkyNofushoOutputCustomInfo.OutputKubun.Tenkei Then
            If Not meisai.NendoKbn Then
                Select Case meisai.MonthIndex
                    Case 1, 2, 3
                        report.Text("Kai_Nendo_2", NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo.AddYears(-1), "y", True))
                    Case Else
                        report.Text("Kai_Nendo_2", NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo, "y", True))
                End Select
            Else
                report.Text("Kai_Nendo_2", Strings.RSetFormat(meisai.Nendo, "00", 2))
            End If
            ' Same values as the first section, written to the _2 fields.
            report.Text("Kai_ZeimuMei_2", basicInfo.NofushoZeimushoName)
            report.Text("Kai_ZeimuCodeA_2", basicInfo.NofushoZeimushoNumber)
            report.Text("Kai_SeiriNo_2", basicInfo.NofushoNumber)

            ' Main tax, delinquency tax and total use the same patterns as the first section, so
            ' the copies show identical amounts.
            report.Text("Kai_Nofu_M_Honzei_2", Strings.RSetFormat(meisai.Honzei, "#########0", 10))
            report.Text("Kai_Nofu_M_Entai_2", Strings.RSetFormat(meisai.Entaizei, "##########", 10))
            report.Text("Kai_Nofu_M_Goukei_2", Symbol & Strings.RSetFormat(meisai.Total, "###########0".Substring(12 - NullReplace.NStr(meisai.NTotal).Length, NullReplace.NStr(meisai.NTotal).Length), NullReplace.NStr(meisai.NTotal).Length))

            If 0 < meisai.NofuMokutekiYear Then
                report.Text("Kai_Nendo_dp1_2", Strings.RSetFormat(meisai.NofuMokutekiYear, "00", 2))
            End If
            If 0 < meisai.NofuMokutekiFrom Then
                report.Text("Kai_Nofu_M_SyukeiKyuJi_2", Strings.RSetFormat(meisai.NofuMokutekiFrom, "00", 2))
            End If
            ' The contact fallback order is repeated unchanged for the _2 fields. Changing one
            ' section without the others would make the copies differ.
            If basicInfo.NofushoTelKbn Then
                report.Text("Kai_Tel_2", basicInfo.NofushoTel)
            ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
                report.Text("Kai_Tel_2", commonInfo.DaihyoshaTel)
            Else
                report.Text("Kai_Tel_2", commonInfo.Tel1)
            End If

            If basicInfo.NofushoZipcodeKbn Then
                report.Text("Kai_Yubin_2", basicInfo.NofushoZipcode)
            ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1" AndAlso commonInfo.DaihyoshaZipCode <> "") Then
                report.Text("Kai_Yubin_2", commonInfo.DaihyoshaZipCode)
            Else
                If commonInfo.ZipCode <> "" Then
                    report.Text("Kai_Yubin_2", commonInfo.ZipCode)
                End If
            End If

            If basicInfo.NofushoAddress1Kbn Then
                report.Text("Kai_Jyusyo1_2", basicInfo.NofushoAddress1)
            ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
                report.Text("Kai_Jyusyo1_2", commonInfo.DaihyoshaAddress1)
            Else
                report.Text("Kai_Jyusyo1_2", commonInfo.Address1)
            End If

            If basicInfo.NofushoAddress2Kbn Then
                report.Text("Kai_Jyusyo2_2", basicInfo.NofushoAddress2)
            ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
                report.Text("Kai_Jyusyo2_2", commonInfo.DaihyoshaAddress2)
            Else
                report.Text("Kai_Jyusyo2_2", commonInfo.Address2)
            End If
            report.Text("Kai_Mei_dp1_2", outputKaishaName)
        End If

        ' The third copy uses the same OutputKbn test and repeats the first section in full,
        ' including every category line, into the _3 fields.
        If m_Custom.OutputKbn <> NkyNofushoOutputCustomInfo.OutputKubun.Tenkei Then
            If Not meisai.NendoKbn Then
                Select Case meisai.MonthIndex
                    Case 1, 2, 3
                        report.Text("Kai_Nendo_3", NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo.AddYears(-1), "y", True))
                    Case Else
                        report.Text("Kai_Nendo_3", NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo, "y", True))
                End Select
            Else
                report.Text("Kai_Nendo_3", Strings.RSetFormat(meisai.Nendo, "00", 2))
            End If
            report.Text("Kai_ZeimuMei_3", basicInfo.NofushoZeimushoName)
            report.Text("Kai_ZeimuCodeA_3", basicInfo.NofushoZeimushoNumber)
            report.Text("Kai_SeiriNo_3", basicInfo.NofushoNumber)

            ' Category dates, counts and amounts repeat the first-section rules for the _3 fields.
            If Not meisai.IsKyuyoDateToNull Then
                report.Text("Kai_Nofu_M_KyuY_3", NkyReportCommon.CreateDateStringYmd(meisai.KyuyoDateTo, "y", True))
                report.Text("Kai_Nofu_M_KyuM_3", NkyReportCommon.CreateDateStringYmd(meisai.KyuyoDateTo, "m", True))
                report.Text("Kai_Nofu_M_KyuD_3", NkyReportCommon.CreateDateStringYmd(meisai.KyuyoDateTo, "d", True))
            End If

            report.Text("Kai_Nofu_M_KyuJin_3", Strings.RSetFormat(meisai.KyuyoJinin, "#####", 5))
            'ゼロ出力区分 (2018.07.06)
            If m_Custom.ZeroOutputKbn Then
                report.Text("Kai_Nofu_M_KyuGaku_3", Strings.RSetFormat(meisai.KyuyoShikyu, "###########0", 11))
            Else
                report.Text("Kai_Nofu_M_KyuGaku_3", Strings.RSetFormat(meisai.KyuyoShikyu, "############", 11))
            End If
            'ゼロ出力区分 (2018.07.06)
            If m_Custom.ZeroOutputKbn Then
                report.Text("Kai_Nofu_M_KyuZei_3", Strings.RSetFormat(meisai.KyuyoZei, "#########0", 10))
            Else
                ' Same ZeroOutputKbn and positive-pay rule as the first salary tax field.
                If meisai.KyuyoShikyu > 0 Then
                    report.Text("Kai_Nofu_M_KyuZei_3", Strings.RSetFormat(meisai.KyuyoZei, "#########0", 10))
                Else
                    report.Text("Kai_Nofu_M_KyuZei_3", Strings.RSetFormat(meisai.KyuyoZei, "##########", 10))
                End If
            End If

            If Not meisai.IsShoyoDateToNull Then
                report.Text("Kai_Nofu_M_SyoY_3", NkyReportCommon.CreateDateStringYmd(meisai.ShoyoDateTo, "y", True))
                report.Text("Kai_Nofu_M_SyoM_3", NkyReportCommon.CreateDateStringYmd(meisai.ShoyoDateTo, "m", True))
                report.Text("Kai_Nofu_M_SyoD_3", NkyReportCommon.CreateDateStringYmd(meisai.ShoyoDateTo, "d", True))
            End If

            report.Text("Kai_Nofu_M_SyoJin_3", Strings.RSetFormat(meisai.ShoyoJinin, "#####", 5))
            report.Text("Kai_Nofu_M_SyoGaku_3", Strings.RSetFormat(meisai.ShoyoShikyu, "###########", 11))
            'ゼロ出力区分 (2018.07.06)
            If meisai.ShoyoShikyu <> 0 Then
                report.Text("Kai_Nofu_M_SyoZei_3", Strings.RSetFormat(meisai.ShoyoZei, "#########0", 10))
            Else
                report.Text("Kai_Nofu_M_SyoZei_3", Strings.RSetFormat(meisai.ShoyoZei, "##########", 10))
            End If

            report.Text("Kai_Nofu_M_NikJin_3", Strings.RSetFormat(meisai.HiyatoiJinin, "#####", 5))
            report.Text("Kai_Nofu_M_NikGaku_3", Strings.RSetFormat(meisai.HiyatoiShikyu, "###########", 11))
            'ゼロ出力区分 (2018.07.06)
            If meisai.HiyatoiShikyu <> 0 Then
                report.Text("Kai_Nofu_M_NikZei_3", Strings.RSetFormat(meisai.HiyatoiZei, "#########0", 10))
            Else
                report.Text("Kai_Nofu_M_NikZei_3", Strings.RSetFormat(meisai.HiyatoiZei, "##########", 10))
            End If

            If Not meisai.IsTaishokuDateToNull Then
                report.Text("Kai_Nofu_M_TaiY_3", NkyReportCommon.CreateDateStringYmd(meisai.TaishokuDateTo, "y", True))
                report.Text("Kai_Nofu_M_TaiM_3", NkyReportCommon.CreateDateStringYmd(meisai.TaishokuDateTo, "m", True))
                report.Text("Kai_Nofu_M_TaiD_3", NkyReportCommon.CreateDateStringYmd(meisai.TaishokuDateTo, "d", True))
            End If

            report.Text("Kai_Nofu_M_TaiJin_3", Strings.RSetFormat(meisai.TaishokuJinin, "#####", 5))
            report.Text("Kai_Nofu_M_TaiGaku_3", Strings.RSetFormat(meisai.TaishokuShikyu, "###########", 11))
            'ゼロ出力区分 (2018.07.06)
            If meisai.TaishokuShikyu <> 0 Then
                report.Text("Kai_Nofu_M_TaiZei_3", Strings.RSetFormat(meisai.TaishokuZei, "#########0", 10))
            Else
                report.Text("Kai_Nofu_M_TaiZei_3", Strings.RSetFormat(meisai.TaishokuZei, "##########", 10))
            End If

            If Not meisai.IsZeiriDateToNull Then
                report.Text("Kai_Nofu_M_ZeiY_3", NkyReportCommon.CreateDateStringYmd(meisai.ZeiriDateTo, "y", True))
                report.Text("Kai_Nofu_M_ZeiM_3", NkyReportCommon.CreateDateStringYmd(meisai.ZeiriDateTo, "m", True))
                report.Text("Kai_Nofu_M_ZeiD_3", NkyReportCommon.CreateDateStringYmd(meisai.ZeiriDateTo, "d", True))
            End If

            report.Text("Kai_Nofu_M_ZeiJin_3", Strings.RSetFormat(meisai.ZeiriJinin, "#####", 5))
            report.Text("Kai_Nofu_M_ZeiGaku_3", Strings.RSetFormat(meisai.ZeiriShikyu, "###########", 11))
            'ゼロ出力区分 (2018.07.06)
            If meisai.ZeiriShikyu <> 0 Then
                report.Text("Kai_Nofu_M_ZeiZei_3", Strings.RSetFormat(meisai.ZeiriZei, "#########0", 10))
            Else
                report.Text("Kai_Nofu_M_ZeiZei_3", Strings.RSetFormat(meisai.ZeiriZei, "##########", 10))
            End If

            If Not meisai.IsYakuinShoyoDateToNull Then
                report.Text("Kai_Nofu_M_EkiY_3", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoDateTo, "y", True))
                report.Text("Kai_Nofu_M_EkiM_3", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoDateTo, "m", True))
                report.Text("Kai_Nofu_M_EkiD_3", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoDateTo, "d", True))
            End If

            report.Text("Kai_Nofu_M_EkiJin_3", Strings.RSetFormat(meisai.YakuinShoyoJinin, "#####", 5))
            report.Text("Kai_Nofu_M_EkiGaku_3", Strings.RSetFormat(meisai.YakuinShoyoShikyu, "###########", 11))
            'ゼロ出力区分 (2018.07.06)
            If meisai.YakuinShoyoShikyu <> 0 Then
                ' Unlike the first section, the officer-bonus tax here shows 0 whenever the
                ' officer-bonus amount is non-zero.
                report.Text("Kai_Nofu_M_EkiZei_3", Strings.RSetFormat(meisai.YakuinShoyoZei, "#########0", 10))
            Else
                report.Text("Kai_Nofu_M_EkiZei_3", Strings.RSetFormat(meisai.YakuinShoyoZei, "##########", 10))
            End If

            If Not meisai.IsYakuinShoyoKakuteiDateNull Then
                report.Text("Kai_Nofu_M_EkiKakuteiY_3", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoKakuteiDate, "y", True))
                report.Text("Kai_Nofu_M_EkiKakuteiM_3", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoKakuteiDate, "m", True))
                report.Text("Kai_Nofu_M_EkiKakuteiD_3", NkyReportCommon.CreateDateStringYmd(meisai.YakuinShoyoKakuteiDate, "d", True))
            End If

            report.Text("Kai_Nofu_M_Fusoku_3", Strings.RSetFormat(meisai.ChoseiFusokuZei, "##########", 10))

            ' Reuses tyouka and tyoukaMae from the first section, so the cap on the printed excess
            ' is identical on this copy.
            If tyouka < 0 Then
                report.Text("Kai_Nofu_M_Tyoka_3", Strings.RSetFormat(tyoukaMae, "########", 9).Replace("-", ""))
            Else
                report.Text("Kai_Nofu_M_Tyoka_3", Strings.RSetFormat(meisai.ChoseiChokaZei, "#########", 9).Replace("-", ""))
            End If
            report.Text("Kai_Nofu_M_Honzei_3", Strings.RSetFormat(meisai.Honzei, "#########0", 10))
            report.Text("Kai_Nofu_M_Entai_3", Strings.RSetFormat(meisai.Entaizei, "##########", 10))
            ' Same length-driven pattern as the first Goukei field, with the same 12-character
            ' limit on the NTotal text.
            report.Text("Kai_Nofu_M_Goukei_3", Symbol & Strings.RSetFormat(meisai.Total, "###########0".Substring(12 - NullReplace.NStr(meisai.NTotal).Length, NullReplace.NStr(meisai.NTotal).Length), NullReplace.NStr(meisai.NTotal).Length))

            If 0 < meisai.NofuMokutekiYear Then
                report.Text("Kai_Nendo_dp1_3", Strings.RSetFormat(meisai.NofuMokutekiYear, "00", 2))
            End If
            If 0 < meisai.NofuMokutekiFrom Then
                report.Text("Kai_Nofu_M_SyukeiKyuJi_3", Strings.RSetFormat(meisai.NofuMokutekiFrom, "00", 2))
            End If

            If basicInfo.NofushoTelKbn Then
                report.Text("Kai_Tel_3", basicInfo.NofushoTel)
            ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
                report.Text("Kai_Tel_3", commonInfo.DaihyoshaTel)
            Else
                report.Text("Kai_Tel_3", commonInfo.Tel1)
            End If

            If basicInfo.NofushoZipcodeKbn Then
                report.Text("Kai_Yubin_3", basicInfo.NofushoZipcode)
            ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1" AndAlso commonInfo.DaihyoshaZipCode <> "") Then
                report.Text("Kai_Yubin_3", commonInfo.DaihyoshaZipCode)
            Else
                If commonInfo.ZipCode <> "" Then
                    report.Text("Kai_Yubin_3", commonInfo.ZipCode)
                End If
            End If

            If basicInfo.NofushoAddress1Kbn Then
                report.Text("Kai_Jyusyo1_3", basicInfo.NofushoAddress1)
            ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
                report.Text("Kai_Jyusyo1_3", commonInfo.DaihyoshaAddress1)
            Else
                report.Text("Kai_Jyusyo1_3", commonInfo.Address1)
            End If

            If basicInfo.NofushoAddress2Kbn Then
                report.Text("Kai_Jyusyo2_3", basicInfo.NofushoAddress2)
            ElseIf (commonInfo.HojinKojinKbn AndAlso basicInfo.NofushoInyoDataAddressKbn = "1") Then
                report.Text("Kai_Jyusyo2_3", commonInfo.DaihyoshaAddress2)
            Else
                report.Text("Kai_Jyusyo2_3", commonInfo.Address2)
            End If

            ' Reuses the name chosen in the first section, so all three copies print the same
            ' name.
            report.Text("Kai_Mei_dp1_3", outputKaishaName)

            ' This copy gets only the paper form of the summary, and no Etax summary is written
            ' for it.
            report.Text("Kai_Nofu_M_Tekiyo_3", GetTekiyoOutputString(basicInfo, meisai, False))
        End If

    End Sub

    ''' <summary>
    ''' 摘要出力文字列取得
    ''' </summary>
    ''' <param name="basicInfo"></param>
    ''' <param name="meisai"></param>
    ''' <param name="isEtax"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTekiyoOutputString(ByVal basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow, ByVal meisai As NkyNofushoData.M_NkyNofushoRow, ByVal isEtax As Boolean) As String
        ' Remains empty when the carry-over branch is taken but the carry-over amount column is
        ' null, so the summary field then prints nothing.
        Dim tekiyoStr As String = String.Empty
        ' The carry-over prefix is considered for paper output always, and for Etax only when
        ' Tekiyo has at most 20 characters. A longer Etax summary is returned unchanged.
        If Not isEtax OrElse (isEtax AndAlso meisai.Tekiyo.Length <= 20) Then

            ' The prefix applies only when the target month (NofuMokutekiFrom) is 12 and the
            ' carry-over amount is non-zero. Other months return Tekiyo as stored.
            If meisai.NofuMokutekiFrom = 12 AndAlso basicInfo.NofushoMiseisanGaku <> 0 Then
                If isEtax Then
                    If Not basicInfo.IsNofushoMiseisanGakuNull Then
                        ' The Etax form joins the label, amount and Tekiyo on one line, without
                        ' the full-width space or line break of the paper form. For example,
                        ' 1234567 is formatted as "1,234,567" right-aligned to 13 characters.
                        tekiyoStr = String.Format("未精算繰越額{0}円{1}", Strings.RSetFormat(basicInfo.NofushoMiseisanGaku, "#,###,###,###", 13), meisai.Tekiyo)
                    End If
                Else
                    If Not basicInfo.IsNofushoMiseisanGakuNull Then
                        ' The paper form puts a full-width space before the amount and a CRLF
                        ' before Tekiyo, so the summary starts on a new line below the carry-over
                        ' amount.
                        tekiyoStr = String.Format("未精算繰越額　{0}円{1}{2}", Strings.RSetFormat(basicInfo.NofushoMiseisanGaku, "#,###,###,###", 13), vbCrLf, meisai.Tekiyo)
                    End If
                End If
            Else
                tekiyoStr = meisai.Tekiyo
            End If
        Else
            ' An Etax summary longer than 20 characters is passed through as is, without the
            ' carry-over prefix.
            tekiyoStr = meisai.Tekiyo
        End If

        Return tekiyoStr
    End Function

End Class
