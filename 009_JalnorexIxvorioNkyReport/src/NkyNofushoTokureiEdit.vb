''' <summary>
''' Fills payment-slip (納付書) forms from a DataSet, one form per row of M_NkyNofusho. OutputEdit
''' first has CheckDataSet add a default row to any of the three source tables that is empty and
''' record the slip-row count. It then loops: each pass opens the form chosen by OutputKbn and the
''' e-tax flag, sets layers, and calls EditDataSet. EditDataSet rebuilds typed datasets and passes
''' them to EditDataSetNofushoMeisai, which writes every field for the row at m_MeisaiCount. That
''' counter and m_MaxDataCount are the shared state tying each loop pass to its row, and
''' GetTekiyoOutputString supplies the remarks text for the paper and e-tax fields.
''' </summary>
Public Class NkyNofushoTokureiEdit
    Inherits Framework.Report.Engine.EditBase

    ''' <summary>
    ''' Form opened for BUCHI output when the e-tax flag is off.
    ''' </summary>
    Private Const FormName As String = "NkyNofushoTokurei"
    ''' <summary>
    ''' Form opened for JICHI output, and for any output while the e-tax flag is on.
    ''' </summary>
    Private Const FormName2 As String = "NkyNofushoTokureiTenki"
    Private Const Symbol As String = "\"
    ''' <summary>
    ''' Zero-based index of the M_NkyNofusho row being printed. OutputEdit advances it once per
    ''' form, and EditDataSetNofushoMeisai reads it to pick its row, so both must agree on its value
    ''' during a pass.
    ''' </summary>
    Private m_MeisaiCount As Integer = 0
    ''' <summary>
    ''' Number of M_NkyNofusho rows, set by CheckDataSet after padding, so it is at least 1. The
    ''' output loop stops when m_MeisaiCount reaches it.
    ''' </summary>
    Private m_MaxDataCount As Integer = 0
    ''' <summary>
    ''' Output options cast from info.Customize at the start of OutputEdit. OutputKbn picks the
    ''' form, layers and which extra copies are filled; ZeroOutputKbn decides whether salary amounts
    ''' print a zero.
    ''' </summary>
    Private m_Custom As Data.NkyNofushoOutputCustomInfo


    ''' <summary>
    ''' Prints one form per slip row. CheckDataSet must run before the loop so that the tables have
    ''' rows and m_MaxDataCount is set. Each pass opens, fills and closes its own form, so a failure
    ''' while filling still closes the form that was opened before the exception leaves the method.
    ''' </summary>
    Public Overrides Sub OutputEdit(ByVal report As Framework.Report.Engine.EngineBase, ByVal info As Framework.Report.Engine.OutputInfoItem)

        ' Tracks whether FormOpen returned in the current pass, so that Finally only closes a form
        ' that was actually opened.
        Dim bOpen As Boolean = False

        ' Adds default rows to empty tables and sets m_MaxDataCount; the row lookups by index
        ' further down depend on this having run first.
        Me.CheckDataSet(info.Data)

        'キャストする
        m_Custom = DirectCast(info.Customize, Data.NkyNofushoOutputCustomInfo)

        ' The loop condition is tested after each pass, so the body runs once before the count is
        ' compared. CheckDataSet guarantees at least one row, so one form is the minimum.
        Do
            Try
                ' Reset at the top of every pass; otherwise a value left from the previous pass
                ' would make Finally close a form that this pass never opened.
                bOpen = False
                '帳票をEXCEL出力する
                If Me.m_Custom.OutputKbn = Data.NkyNofushoOutputCustomInfo.OutputKubun.JICHI OrElse _
                   Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
                    ' The e-tax flag is tested with OrElse ahead of the BUCHI branch, so with
                    ' e-tax on, BUCHI output also uses FormName2.
                    report.FormOpen(FormName2, True)
                ElseIf Me.m_Custom.OutputKbn = Data.NkyNofushoOutputCustomInfo.OutputKubun.BUCHI Then
                    report.FormOpen(FormName, True)
                End If
                ' Set only after FormOpen has returned; if FormOpen throws, this line is skipped
                ' and Finally does not call FormClose.
                bOpen = True

                ' Layers are set only for the ZENMEN print kind; for any other kind the form keeps
                ' whatever layers it opened with.
                Select Case Framework.Report.Engine.ReportCommonInfo.Instance.PrintSyurui
                    Case Framework.Report.Engine.PrintSyurui.ZENMEN
                        If Me.m_Custom.OutputKbn = Data.NkyNofushoOutputCustomInfo.OutputKubun.JICHI OrElse _
                           Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
                            ' Same JICHI-or-e-tax test used to choose the form, so the layer pair
                            ' matches the form that was opened: A with B here, A with C for BUCHI.
                            report.LayerSet("A,B")
                        ElseIf Me.m_Custom.OutputKbn = Data.NkyNofushoOutputCustomInfo.OutputKubun.BUCHI Then
                            report.LayerSet("A,C")
                        End If
                End Select

                'レポート編集の共通処理
                Me.PositionSetting(report, info)

                'データセットの編集
                Me.EditDataSet(report, info)


                ' Advanced only after EditDataSet has written the fields, because
                ' EditDataSetNofushoMeisai reads the current value to select its row. Moving this
                ' earlier would print the next row, and the last pass would index past the table.
                m_MeisaiCount = m_MeisaiCount + 1
            Finally
                If bOpen Then
                    ' Closes the form for this pass before the next pass opens another, including
                    ' when editing throws.
                    report.FormClose()
                End If
            End Try
        Loop While (m_MeisaiCount <> m_MaxDataCount)
    End Sub

    ''' <summary>
    ''' Ensures that M_CmmKomonsakiInfo, M_NkyBasicInfo and M_NkyNofusho each hold at least one row,
    ''' records the slip-row count, and merges the result back into the caller's DataSet. Later code
    ''' reads row 0 of the first two tables and row m_MeisaiCount of the third without checking
    ''' counts, which is why this padding must run first.
    ''' </summary>
    Private Sub CheckDataSet(ByVal ds As DataSet)

        '項目
        Dim common As New Data.CmmKomonsakiInfoData
        '基本
        Dim basic As Data.NkyBasicInfoData
        '納付書
        Dim nofusho As Data.NkyNofushoData

        ' Copies the named table into a typed dataset so that its rows can be counted and new rows
        ' built with typed columns.
        common.Merge(ds.Tables("M_CmmKomonsakiInfo"))
        ' When the table is empty, a row keyed only by the current user's JimushoID and NaibuID is
        ' added so that later code still finds a row 0.
        If 0 = common.M_CmmKomonsakiInfo.Count Then
            Dim r4 As Data.CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow = common.M_CmmKomonsakiInfo.NewM_CmmKomonsakiInfoRow()
            r4.JimushoID = UserContext.JimushoID
            r4.NaibuID = UserContext.Komonsaki.NaibuID
            common.M_CmmKomonsakiInfo.AddM_CmmKomonsakiInfoRow(r4)
        End If

        basic = New Data.NkyBasicInfoData
        basic.Merge(ds.Tables("M_NkyBasicInfo"))
        ' Same padding as for the common table, for the basic settings table.
        If 0 = basic.M_NkyBasicInfo.Count Then
            Dim r3 As Data.NkyBasicInfoData.M_NkyBasicInfoRow = basic.M_NkyBasicInfo.NewM_NkyBasicInfoRow()
            r3.JimushoID = UserContext.JimushoID
            r3.NaibuID = UserContext.Komonsaki.NaibuID
            basic.M_NkyBasicInfo.AddM_NkyBasicInfoRow(r3)
        End If

        nofusho = New Data.NkyNofushoData
        nofusho.Merge(ds.Tables("M_NkyNofusho"))
        ' An empty slip table gets one default row, so that a single form is still produced.
        If 0 = nofusho.M_NkyNofusho.Count Then
            Dim r1 As Data.NkyNofushoData.M_NkyNofushoRow = nofusho.M_NkyNofusho.NewM_NkyNofushoRow()
            r1.JimushoID = UserContext.JimushoID
            r1.NaibuID = UserContext.Komonsaki.NaibuID
            ' The default row is marked as salary (給与所得), per the existing note.
            r1.KyuyoShoyoKbn = "0" '給与所得を初期設定
            ' A MonthIndex of 1 keeps GetTekiyoOutputString from adding the carry-over prefix,
            ' which it adds only when MonthIndex is 2.
            r1.MonthIndex = 1
            nofusho.M_NkyNofusho.AddM_NkyNofushoRow(r1)
        End If

        ' Counted after padding, so the value is at least 1. For example, three slip rows give 3,
        ' and OutputEdit then prints indexes 0, 1 and 2.
        m_MaxDataCount = nofusho.M_NkyNofusho.Count

        ' Merging the padded tables back into ds, the same DataSet that EditDataSet later reads
        ' through info.Data, makes the added default rows visible to the editing steps.
        ds.Merge(common.M_CmmKomonsakiInfo)
        ds.Merge(basic.M_NkyBasicInfo)
        ds.Merge(nofusho.M_NkyNofusho)

        ' The temporary typed datasets are disposed only after their tables have been merged into
        ' ds.
        common.Dispose()
        basic.Dispose()
        nofusho.Dispose()
    End Sub


    ''' <summary>
    ''' データセットの編集
    ''' </summary>
    ''' <param name="report">レポートエンジン本体</param>
    ''' <param name="info">出力データ項目</param>
    Private Sub EditDataSet(ByVal report As Framework.Report.Engine.EngineBase, ByVal info As Framework.Report.Engine.OutputInfoItem)
        '項目
        Dim common As Data.CmmKomonsakiInfoData
        '基本
        Dim basic As Data.NkyBasicInfoData
        '納付書
        Dim nofusho As Data.NkyNofushoData

        ' Rebuilds typed datasets from info.Data on every pass. These now include any rows that
        ' CheckDataSet added, so the index lookups in EditDataSetNofushoMeisai succeed.
        common = New Data.CmmKomonsakiInfoData
        common.Merge(info.Data.Tables("M_CmmKomonsakiInfo"))
        basic = New Data.NkyBasicInfoData
        basic.Merge(info.Data.Tables("M_NkyBasicInfo"))
        nofusho = New Data.NkyNofushoData
        nofusho.Merge(info.Data.Tables("M_NkyNofusho"))

        ' Both the single-row tables and the full slip table are passed; the callee picks the slip
        ' row itself using m_MeisaiCount.
        Me.EditDataSetNofushoMeisai(report, _
                                    nofusho, _
                                    common, _
                                    basic)


        ' Disposed once the fields have been written to the report; nothing from these datasets is
        ' kept after the call.
        common.Dispose()
        basic.Dispose()
        nofusho.Dispose()
    End Sub

    ''' <summary>
    ''' 納付書明細の印字処理
    ''' </summary>
    ''' <param name="report">レポートエンジン本体</param>
    ''' <param name="nofusho">納付書</param>
    ''' <param name="common">汎用</param>
    ''' <param name="basic">基本</param>
    Private Sub EditDataSetNofushoMeisai(ByVal report As Framework.Report.Engine.EngineBase, _
                                         ByVal nofusho As Data.NkyNofushoData, _
                                         ByVal common As Data.CmmKomonsakiInfoData, _
                                         ByVal basic As Data.NkyBasicInfoData)

        ' Row 0 of the basic and common tables always exists because of CheckDataSet. The three
        ' Kai_Nofu_T_Goukei fields cut their pattern from "#########0", keeping as many trailing
        ' characters as NTotal's text has. For example, a total of 12345 gives length 5, so
        ' Substring(5, 5) yields the pattern "####0" with width 5, and the output is "\" followed
        ' by the amount.
        Dim basicInfo As Data.NkyBasicInfoData.M_NkyBasicInfoRow = basic.M_NkyBasicInfo(0)
        Dim commonInfo As Data.CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow = common.M_CmmKomonsakiInfo(0)
        ' Selects the slip row for this pass; the index advances in OutputEdit after this method
        ' returns.
        Dim nofushoInfo As Data.NkyNofushoData.M_NkyNofushoRow = nofusho.M_NkyNofusho(m_MeisaiCount)
        ' Computed once from the name settings below and reused by the second and third copies of
        ' the form.
        Dim kaishaName As String = ""
        '納付月
        If nofushoInfo.NendoKbn = False Then
            'YY年MM月分
            Select Case nofushoInfo.KikanTo
                ' Without the year-only flag, the year is taken from the fiscal-year start in
                ' UserContext. When KikanTo is 1, 2 or 3 (下期), one year is subtracted. For
                ' example, with KikanTo = 2, the year printed is the one before that start date's
                ' year.
                Case 1, 2, 3        '下期
                    report.Text("Kai_Nendo", _
                                NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo.AddYears(-1), "y", True))
                Case Else
                    ' Any other KikanTo, including 0 or more than 12, uses the fiscal-year start's
                    ' own year.
                    report.Text("Kai_Nendo", _
                                NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo, "y", True))
            End Select
        Else
            'YY分
            report.Text("Kai_Nendo", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.Nendo, "00", 2))
        End If
        ' The tax-office name, office number and reference number come straight from the basic
        ' settings, without formatting.
        report.Text("Kai_ZeimuMei", _
                        basicInfo.NofushoZeimushoName)
        report.Text("Kai_ZeimuCodeA", _
                        basicInfo.NofushoZeimushoNumber)
        report.Text("Kai_SeiriNo", _
                    basicInfo.NofushoNumber)
        ' With the e-tax flag on, each income block is preceded by a fixed two-digit category
        ' code: 01 salary, 02 bonus, 06 day labour, 07 retirement, 08 tax accountant, 03 director
        ' bonus, 04 shortfall, 05 collection.
        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-KyuKbn", "01")  '給与
        End If
        ' Start-date fields are written only when the column has a value; otherwise they are left
        ' untouched on the form.
        If nofushoInfo.IsKyuyoDateFromNull = False Then
            report.Text("Kai_Nofu_T_KyuJiY", NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateFrom, "y", True))
            report.Text("Kai_Nofu_T_KyuJiM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateFrom, "m", True))
            report.Text("Kai_Nofu_T_KyuJiD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateFrom, "d", True))
        End If

        If nofushoInfo.IsKyuyoDateToNull = False Then
            ' The end month and day are printed only when they differ from the start date. A null
            ' start is compared as 0001/1/1, which differs from any real end date, so the end date
            ' is printed in that case.
            If CDate(IIf(IsDBNull(nofushoInfo.NKyuyoDateFrom) = True, _
                         Date.Parse("0001/1/1"), _
                         nofushoInfo.NKyuyoDateFrom)) <> nofushoInfo.KyuyoDateTo Then

                report.Text("Kai_Nofu_T_KyuItaM", _
                            NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateTo, "m", True))
                report.Text("Kai_Nofu_T_KyuItaD", _
                            NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateTo, "d", True))
            End If
        End If
        ' The headcount is written with a three-character pattern, as it is for every income
        ' block.
        report.Text("Kai_Nofu_T_KyuJin", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoJinin, "###", 3))

        '0円印字する場合
        If Me.m_Custom.ZeroOutputKbn = True Then
            ' When ZeroOutputKbn is set, the pattern ending in 0 keeps a digit, so a zero salary
            ' total still prints; the all-# pattern is used otherwise.
            report.Text("Kai_Nofu_T_KyuGaku", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoShikyu, "########0", 9))
        Else
            report.Text("Kai_Nofu_T_KyuGaku", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoShikyu, "#########", 9))
        End If

        '0円印字する場合
        If Me.m_Custom.ZeroOutputKbn = True Then
            report.Text("Kai_Nofu_T_KyuZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoZei, "########0", 9))
        Else
            ' Without ZeroOutputKbn, the salary tax still uses the zero-printing pattern whenever
            ' a positive salary amount was paid. For example, a payment of 50000 with tax 0 prints
            ' the tax as 0, while a payment of 0 leaves the tax formatted with the all-# pattern.
            If 0 < nofushoInfo.KyuyoShikyu Then
                '0円印字する場合
                report.Text("Kai_Nofu_T_KyuZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoZei, "########0", 9))
            Else
                report.Text("Kai_Nofu_T_KyuZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoZei, "#########", 9))
            End If
        End If

        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-SyoKbn", "02")  '賞与
        End If
        If nofushoInfo.IsShoyoDateFromNull = False Then
            report.Text("Kai_Nofu_T_SyoJiY", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateFrom, "y", True))
            report.Text("Kai_Nofu_T_SyoJiM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateFrom, "m", True))
            report.Text("Kai_Nofu_T_SyoJiD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateFrom, "d", True))
        End If

        If nofushoInfo.IsShoyoDateToNull = False Then
            If CDate(IIf(IsDBNull(nofushoInfo.NShoyoDateFrom) = True, _
                         Date.Parse("0001/1/1"), _
                         nofushoInfo.NShoyoDateFrom)) <> nofushoInfo.ShoyoDateTo Then
                report.Text("Kai_Nofu_T_SyoItaM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateTo, "m", True))
                report.Text("Kai_Nofu_T_SyoItaD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateTo, "d", True))
            End If
        End If
        report.Text("Kai_Nofu_T_SyoJin", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.ShoyoJinin, "###", 3))
        report.Text("Kai_Nofu_T_SyoGaku", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.ShoyoShikyu, "#########", 9))

        ' The bonus tax follows the paid amount instead of ZeroOutputKbn: any nonzero bonus
        ' payment, negative included, selects the zero-printing pattern.
        If nofushoInfo.ShoyoShikyu <> 0 Then
            '0円印字する場合
            report.Text("Kai_Nofu_T_SyoZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.ShoyoZei, "########0", 9))
        Else
            report.Text("Kai_Nofu_T_SyoZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.ShoyoZei, "#########", 9))
        End If

        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-NikKbn", "06")  '日雇
        End If
        report.Text("Kai_Nofu_T_NikJin", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.HiyatoiJinin, "###", 3))
        report.Text("Kai_Nofu_T_NikGaku", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.HiyatoiShikyu, "#########", 9))
        ' The same rule applies to day-labour tax: the zero-printing pattern is chosen only when
        ' the day-labour payment is nonzero.
        If nofushoInfo.HiyatoiShikyu <> 0 Then
            report.Text("Kai_Nofu_T_NikZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.HiyatoiZei, "########0", 9))
        Else
            report.Text("Kai_Nofu_T_NikZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.HiyatoiZei, "#########", 9))
        End If

        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-TaiKbn", "07")   '退職
        End If
        If nofushoInfo.IsTaishokuDateFromNull = False Then
            report.Text("Kai_Nofu_T_TaiJiY", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateFrom, "y", True))
            report.Text("Kai_Nofu_T_TaiJiM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateFrom, "m", True))
            report.Text("Kai_Nofu_T_TaiJiD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateFrom, "d", True))
        End If

        If nofushoInfo.IsTaishokuDateToNull = False Then
            If CDate(IIf(IsDBNull(nofushoInfo.NTaishokuDateFrom) = True, _
                         Date.Parse("0001/1/1"), _
                         nofushoInfo.NTaishokuDateFrom)) <> nofushoInfo.TaishokuDateTo Then
                report.Text("Kai_Nofu_T_TaiItaM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateTo, "m", True))
                report.Text("Kai_Nofu_T_TaiItaD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateTo, "d", True))
            End If
        End If
        report.Text("Kai_Nofu_T_TaiJin", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.TaishokuJinin, "###", 3))
        report.Text("Kai_Nofu_T_TaiGaku", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.TaishokuShikyu, "#########", 9))
        ' Retirement tax uses the zero-printing pattern when the retirement payment is nonzero.
        If nofushoInfo.TaishokuShikyu <> 0 Then
            report.Text("Kai_Nofu_T_TaiZei", _
               Framework.Library.Strings.RSetFormat(nofushoInfo.TaishokuZei, "########0", 9))
        Else
            report.Text("Kai_Nofu_T_TaiZei", _
               Framework.Library.Strings.RSetFormat(nofushoInfo.TaishokuZei, "#########", 9))
        End If

        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-ZeiKbn", "08")  '税理士
        End If

        If nofushoInfo.IsZeiriDateFromNull = False Then
            report.Text("Kai_Nofu_T_ZeiJiY", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateFrom, "y", True))
            report.Text("Kai_Nofu_T_ZeiJiM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateFrom, "m", True))
            report.Text("Kai_Nofu_T_ZeiJiD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateFrom, "d", True))
        End If

        If nofushoInfo.IsZeiriDateToNull = False Then
            If CDate(IIf(IsDBNull(nofushoInfo.NZeiriDateFrom) = True, _
                         Date.Parse("0001/1/1"), _
                         nofushoInfo.NZeiriDateFrom)) <> nofushoInfo.ZeiriDateTo Then
                report.Text("Kai_Nofu_T_ZeiItaM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateTo, "m", True))
                report.Text("Kai_Nofu_T_ZeiItaD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateTo, "d", True))
            End If
        End If
        report.Text("Kai_Nofu_T_ZeiJin", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.ZeiriJinin, "###", 3))
        report.Text("Kai_Nofu_T_ZeiGaku", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.ZeiriShikyu, "#########", 9))
        ' Tax-accountant tax uses the zero-printing pattern when the tax-accountant payment is
        ' nonzero.
        If nofushoInfo.ZeiriShikyu <> 0 Then
            report.Text("Kai_Nofu_T_ZeiZei", _
               Framework.Library.Strings.RSetFormat(nofushoInfo.ZeiriZei, "########0", 9))
        Else
            report.Text("Kai_Nofu_T_ZeiZei", _
               Framework.Library.Strings.RSetFormat(nofushoInfo.ZeiriZei, "#########", 9))
        End If

        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-EkiKbn", "03")  '役員賞与
        End If
        If nofushoInfo.IsYakuinShoyoDateFromNull = False Then
            report.Text("Kai_Nofu_T_EkiJiY", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateFrom, "y", True))
            report.Text("Kai_Nofu_T_EkiJiM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateFrom, "m", True))
            report.Text("Kai_Nofu_T_EkiJiD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateFrom, "d", True))
        End If

        If nofushoInfo.IsYakuinShoyoDateToNull = False Then
            If CDate(IIf(IsDBNull(nofushoInfo.NYakuinShoyoDateFrom) = True, _
                         Date.Parse("0001/1/1"), _
                         nofushoInfo.NYakuinShoyoDateFrom)) <> nofushoInfo.YakuinShoyoDateTo Then
                report.Text("Kai_Nofu_T_EkiItaM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateTo, "m", True))
                report.Text("Kai_Nofu_T_EkiItaD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateTo, "d", True))
            End If
        End If
        report.Text("Kai_Nofu_T_EkiJin", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.YakuinShoyoJinin, "###", 3))
        report.Text("Kai_Nofu_T_EkiGaku", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.YakuinShoyoShikyu, "#########", 9))

        ' Director-bonus tax uses the zero-printing pattern when the director-bonus payment is
        ' nonzero.
        If nofushoInfo.YakuinShoyoShikyu <> 0 Then
            report.Text("Kai_Nofu_T_EkiZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.YakuinShoyoZei, "########0", 9))
        Else
            report.Text("Kai_Nofu_T_EkiZei", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.YakuinShoyoZei, "#########", 9))
        End If
        ' The director-bonus settlement date is printed as separate year, month and day fields,
        ' and only when it is set.
        If nofushoInfo.IsYakuinShoyoKakuteiDateNull = False Then
            '役員賞与確定日
            report.Text("Kai_Nofu_T_EkiKakuteiY", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoKakuteiDate, "y", True))
            report.Text("Kai_Nofu_T_EkiKakuteiM", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoKakuteiDate, "m", True))
            report.Text("Kai_Nofu_T_EkiKakuteiD", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoKakuteiDate, "d", True))
        End If
        'ここから調整額
        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-FusokuKbn", "04")  '不足（充当）
        End If
        ' The shortfall adjustment is always formatted with the all-# pattern, regardless of
        ' ZeroOutputKbn.
        report.Text("Kai_Nofu_T_Fusoku", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.ChoseiFusokuZei, "#########", 9))
        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-TyokaKbn", "05")  '徴収高
        End If
        '徴収高
        Dim TtlOne As Decimal
        '合計
        Dim TtlZei As Decimal = 0

        '賞与〜その他までの本税を合計し、調整額本税を加算
        TtlOne = nofushoInfo.KyuyoZei + nofushoInfo.ShoyoZei + nofushoInfo.HiyatoiZei _
               + nofushoInfo.TaishokuZei + nofushoInfo.ZeiriZei + nofushoInfo.YakuinShoyoZei _
               + nofushoInfo.ChoseiFusokuZei

        '合計
        TtlZei = TtlOne + nofushoInfo.ChoseiChokaZei
        ' TtlOne is the sum of the six tax amounts plus the shortfall; TtlZei adds the collection
        ' adjustment. If that sum is negative, TtlOne is printed instead of the adjustment. For
        ' example, a salary tax of 10000 with an adjustment of -12000 gives TtlZei = -2000, so
        ' 10000 is printed. The "-" is stripped in both branches.
        If TtlZei < 0 Then
            report.Text("Kai_Nofu_T_Tyoka", _
            Framework.Library.Strings.RSetFormat(TtlOne, "########", 8).Replace("-", ""))
        Else
            ' When the sum is zero or more, the adjustment itself is printed with its sign
            ' removed; for example, -3000 appears as 3000.
            report.Text("Kai_Nofu_T_Tyoka", _
            Framework.Library.Strings.RSetFormat(nofushoInfo.ChoseiChokaZei, "########", 8).Replace("-", ""))
        End If

        '本税
        report.Text("Kai_Nofu_T_Honzei", _
                    Framework.Library.Strings.RSetFormat(nofushoInfo.Honzei, "########0", 9))

        '延滞金
        report.Text("Kai_Nofu_T_Entai", _
               Framework.Library.Strings.RSetFormat(nofushoInfo.Entaizei, "#########", 9))

        '合計
        report.Text("Kai_Nofu_T_Goukei", _
                    "\" + Framework.Library.Strings.RSetFormat(nofushoInfo.Total, "#########0".Substring(10 - Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length, Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length), Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length))
        'ここから集計期間
        '集計期間　適用上段
        If 0 < nofushoInfo.NofuMokutekiYear Then
            ' The payment year (NofuMokutekiYear) is printed in both the upper and lower period
            ' rows, as two digits, and only when it is greater than zero; the from-month and
            ' to-month follow the same greater-than-zero rule.
            report.Text("Kai_Nendo_dp1", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiYear, "00", 2))
        End If
        If 0 < nofushoInfo.NofuMokutekiFrom Then
            report.Text("Kai_Nofu_T_SyukeiKyuJi", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiFrom, "00", 2))
        End If
        '集計期間　適用下段
        If 0 < nofushoInfo.NofuMokutekiYear Then
            report.Text("Kai_Nendo_dp2", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiYear, "00", 2))
        End If
        If 0 < nofushoInfo.NofuMokutekiTo Then
            report.Text("Kai_Nofu_T_SyukeiKyuIta", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiTo, "00", 2))
        End If

        '電話番号
        If basicInfo.NofushoTelKbn = True Then
            ' Phone selection: the basic table's own value when its flag is on; otherwise the
            ' representative's number when HojinKojinKbn is true and the address-source setting is
            ' "1"; otherwise Tel1 from the common table.
            report.Text("Kai_Tel", _
                        basicInfo.NofushoTel)
        Else
            If commonInfo.HojinKojinKbn = True AndAlso _
               basicInfo.NofushoInyoDataAddressKbn = "1" Then
                report.Text("Kai_Tel", _
                            commonInfo.DaihyoshaTel)
            Else
                report.Text("Kai_Tel", _
                            commonInfo.Tel1)
            End If
        End If

        '郵便番号
        If basicInfo.NofushoZipcodeKbn = True Then
            ' Postcode selection follows the phone rule, but the representative branch also
            ' requires a non-empty representative postcode, and it falls back to ZipCode only when
            ' that is non-empty.
            report.Text("Kai_Yubin", _
                        basicInfo.NofushoZipcode)
        Else
            If commonInfo.HojinKojinKbn = True AndAlso _
               basicInfo.NofushoInyoDataAddressKbn = "1" AndAlso _
               commonInfo.DaihyoshaZipCode <> "" Then
                report.Text("Kai_Yubin", _
                            commonInfo.DaihyoshaZipCode)
            Else
                ' When both candidate postcodes are blank, the field is not written at all.
                If commonInfo.ZipCode <> "" Then
                    report.Text("Kai_Yubin", _
                                commonInfo.ZipCode)
                End If
            End If
        End If

        '住所１
        If basicInfo.NofushoAddress1Kbn = True Then
            report.Text("Kai_Jyusyo1", _
                        basicInfo.NofushoAddress1)
        Else
            If commonInfo.HojinKojinKbn = True AndAlso _
               basicInfo.NofushoInyoDataAddressKbn = "1" Then
                report.Text("Kai_Jyusyo1", _
                            commonInfo.DaihyoshaAddress1)
            Else
                report.Text("Kai_Jyusyo1", _
                            commonInfo.Address1)
            End If
        End If

        '住所２
        If basicInfo.NofushoAddress2Kbn = True Then
            report.Text("Kai_Jyusyo2", _
                        basicInfo.NofushoAddress2)
        Else
            If commonInfo.HojinKojinKbn = True AndAlso _
               basicInfo.NofushoInyoDataAddressKbn = "1" Then
                report.Text("Kai_Jyusyo2", _
                            commonInfo.DaihyoshaAddress2)
            Else
                report.Text("Kai_Jyusyo2", _
                            commonInfo.Address2)
            End If
        End If

        '会社名
        '引用データ区分の設定により、出力フィールドを分ける
        If basicInfo.NofushoNameKbn = True Then
            ' When the name flag is on, the company name entered in the basic table is used as is.
            kaishaName = basicInfo.NofushoName
        Else
            ' Otherwise the name is built by NkyReportCommon.GetKaishaName from the common row,
            ' its HojinKojinKbn value and the name-source setting, with 1 as the last argument.
            kaishaName = NkyReportCommon.GetKaishaName(commonInfo, _
                                                       commonInfo.HojinKojinKbn, _
                                                       basicInfo.NofushoInyoDataKbn, _
                                                       1)
        End If
        ' kaishaName is written here and reused unchanged for the _2 and _3 copies.
        report.Text("Kai_Mei_dp1", kaishaName)

        ' The paper remarks field always gets the non-e-tax text, which puts a line break between
        ' the carry-over amount and the remarks.
        report.Text("Kai_Nofu_T_Tekiyo", _
                    Me.GetTekiyoOutputString(basicInfo, nofushoInfo, False))
        ' With the e-tax flag on, a separate DEN-Tekiyo field gets the e-tax form of the text,
        ' which has no separating space or line break.
        If Framework.Report.Engine.ReportCommonInfo.Instance.Etax = True Then
            report.Text("DEN-Tekiyo", _
                        Me.GetTekiyoOutputString(basicInfo, nofushoInfo, True))
        End If

        '様式・送付内容管理票の要否
        If Me.m_Custom.OutputKbn <> Data.NkyNofushoOutputCustomInfo.OutputKubun.BUCHI Then
            ' Skipped for BUCHI output. Otherwise the circle marks follow YoshiSofuYohiKbn: "1"
            ' shows the 不要 mark, "2" shows the 要 mark, and any other value hides both.
            report.Visible("Circle-YoshiSofuYohiKbn-Fuyo", nofushoInfo.YoshiSofuYohiKbn.Equals("1"))      '送付内容管理票（無)
            report.Visible("Circle-YoshiSofuYohiKbn-Yo", nofushoInfo.YoshiSofuYohiKbn.Equals("2"))        '送付内容管理票（有)
        End If

        '複写式を２枚印字する
        If Me.m_Custom.OutputKbn <> Data.NkyNofushoOutputCustomInfo.OutputKubun.JICHI Then

            ' For any OutputKbn other than JICHI, the _2 copy is filled with the header, totals,
            ' period, contact and name fields. The income breakdown by category is not repeated in
            ' this copy.
            If nofushoInfo.NendoKbn = False Then
                'YY年MM月分
                Select Case nofushoInfo.KikanTo
                    Case 1, 2, 3        '下期
                        report.Text("Kai_Nendo_2", _
                                    NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo.AddYears(-1), "y", True))
                    Case Else
                        report.Text("Kai_Nendo_2", _
                                    NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo, "y", True))
                End Select
            Else
                'YY分
                report.Text("Kai_Nendo_2", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.Nendo, "00", 2))
            End If
            ' The _2 copy's office, number and year fields repeat the first copy's logic, so
            ' changes to either copy need to be made in both places.
            report.Text("Kai_ZeimuMei_2", _
                            basicInfo.NofushoZeimushoName)
            report.Text("Kai_ZeimuCodeA_2", _
                            basicInfo.NofushoZeimushoNumber)
            report.Text("Kai_SeiriNo_2", _
                        basicInfo.NofushoNumber)
            '本税
            report.Text("Kai_Nofu_T_Honzei_2", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.Honzei, "########0", 9).Replace("-", ""))
            '延滞金
            report.Text("Kai_Nofu_T_Entai_2", _
                   Framework.Library.Strings.RSetFormat(nofushoInfo.Entaizei, "#########", 9))
            '合計
            report.Text("Kai_Nofu_T_Goukei_2", _
                        "\" + Framework.Library.Strings.RSetFormat(nofushoInfo.Total, "#########0".Substring(10 - Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length, Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length), Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length))
            '集計期間　適用上段
            If 0 < nofushoInfo.NofuMokutekiYear Then
                ' The _2 copy's period fields use the same greater-than-zero checks as the first
                ' copy.
                report.Text("Kai_Nendo_dp1_2", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiYear, "00", 2))
            End If
            If 0 < nofushoInfo.NofuMokutekiFrom Then
                report.Text("Kai_Nofu_T_SyukeiKyuJi_2", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiFrom, "00", 2))
            End If
            '集計期間　適用下段
            If 0 < nofushoInfo.NofuMokutekiYear Then
                report.Text("Kai_Nendo_dp2_2", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiYear, "00", 2))
            End If
            If 0 < nofushoInfo.NofuMokutekiTo Then
                report.Text("Kai_Nofu_T_SyukeiKyuIta_2", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiTo, "00", 2))
            End If

            '電話番号
            If basicInfo.NofushoTelKbn = True Then
                ' The contact fields of the _2 copy repeat the same phone, postcode and address
                ' selection rules as the first copy.
                report.Text("Kai_Tel_2", _
                            basicInfo.NofushoTel)
            Else
                If commonInfo.HojinKojinKbn = True AndAlso _
                   basicInfo.NofushoInyoDataAddressKbn = "1" Then
                    report.Text("Kai_Tel_2", _
                                commonInfo.DaihyoshaTel)
                Else
                    report.Text("Kai_Tel_2", _
                                commonInfo.Tel1)
                End If
            End If

            '郵便番号
            If basicInfo.NofushoZipcodeKbn = True Then
                report.Text("Kai_Yubin_2", _
                            basicInfo.NofushoZipcode)
            Else
                If commonInfo.HojinKojinKbn = True AndAlso _
                   basicInfo.NofushoInyoDataAddressKbn = "1" AndAlso _
                   commonInfo.DaihyoshaZipCode <> "" Then
                    report.Text("Kai_Yubin_2", _
                                commonInfo.DaihyoshaZipCode)
                Else
                    If commonInfo.ZipCode <> "" Then
                        report.Text("Kai_Yubin_2", _
                                    commonInfo.ZipCode)
                    End If
                End If
            End If

            '住所１
            If basicInfo.NofushoAddress1Kbn = True Then
                report.Text("Kai_Jyusyo1_2", _
                            basicInfo.NofushoAddress1)
            Else
                If commonInfo.HojinKojinKbn = True AndAlso _
                   basicInfo.NofushoInyoDataAddressKbn = "1" Then
                    report.Text("Kai_Jyusyo1_2", _
                                commonInfo.DaihyoshaAddress1)
                Else
                    report.Text("Kai_Jyusyo1_2", _
                                commonInfo.Address1)
                End If
            End If

            '住所２
            If basicInfo.NofushoAddress2Kbn = True Then
                report.Text("Kai_Jyusyo2_2", _
                            basicInfo.NofushoAddress2)
            Else
                If commonInfo.HojinKojinKbn = True AndAlso _
                   basicInfo.NofushoInyoDataAddressKbn = "1" Then
                    report.Text("Kai_Jyusyo2_2", _
                                commonInfo.DaihyoshaAddress2)
                Else
                    report.Text("Kai_Jyusyo2_2", _
                                commonInfo.Address2)
                End If
            End If

            '会社名
            report.Text("Kai_Mei_dp1_2", kaishaName)
        End If
        ' The _3 copy is also filled only for outputs other than JICHI, and it repeats the full
        ' income breakdown together with the totals.
        If Me.m_Custom.OutputKbn <> Data.NkyNofushoOutputCustomInfo.OutputKubun.JICHI Then
            If nofushoInfo.NendoKbn = False Then
                'YY年MM月分
                Select Case nofushoInfo.KikanTo
                    Case 1, 2, 3        '下期
                        report.Text("Kai_Nendo_3", _
                                    NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo.AddYears(-1), "y", True))
                    Case Else
                        report.Text("Kai_Nendo_3", _
                                    NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo, "y", True))
                End Select
            Else
                'YY分
                report.Text("Kai_Nendo_3", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.Nendo, "00", 2))
            End If
            report.Text("Kai_ZeimuMei_3", _
                            basicInfo.NofushoZeimushoName)
            report.Text("Kai_ZeimuCodeA_3", _
                            basicInfo.NofushoZeimushoNumber)
            report.Text("Kai_SeiriNo_3", _
                        basicInfo.NofushoNumber)
            ' The _3 date and amount blocks mirror the first copy, including the rule that the end
            ' date is printed only when it differs from the start date.
            If nofushoInfo.IsKyuyoDateFromNull = False Then
                report.Text("Kai_Nofu_T_KyuJiY_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateFrom, "y", True))
                report.Text("Kai_Nofu_T_KyuJiM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateFrom, "m", True))
                report.Text("Kai_Nofu_T_KyuJiD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateFrom, "d", True))
            End If

            If nofushoInfo.IsKyuyoDateToNull = False Then
                If CDate(IIf(IsDBNull(nofushoInfo.NKyuyoDateFrom) = True, _
                             Date.Parse("0001/1/1"), _
                             nofushoInfo.NKyuyoDateFrom)) <> nofushoInfo.KyuyoDateTo Then

                    report.Text("Kai_Nofu_T_KyuItaM_3", _
                                NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateTo, "m", True))
                    report.Text("Kai_Nofu_T_KyuItaD_3", _
                                NkyReportCommon.CreateDateStringYmd(nofushoInfo.KyuyoDateTo, "d", True))
                End If
            End If
            report.Text("Kai_Nofu_T_KyuJin_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoJinin, "###", 3))

            '0円印字する場合
            If Me.m_Custom.ZeroOutputKbn = True Then
                report.Text("Kai_Nofu_T_KyuGaku_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoShikyu, "########0", 9))
            Else
                report.Text("Kai_Nofu_T_KyuGaku_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoShikyu, "#########", 9))
            End If

            '0円印字する場合
            If Me.m_Custom.ZeroOutputKbn = True Then
                ' As in the first copy, a positive salary payment selects the zero-printing
                ' pattern for the tax; here the payment first passes through NullReplace.NDec.
                report.Text("Kai_Nofu_T_KyuZei_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoZei, "########0", 9))
            ElseIf 0 < Framework.Library.NullReplace.NDec(nofushoInfo.KyuyoShikyu) Then
                '0円印字する場合
                report.Text("Kai_Nofu_T_KyuZei_3", _
                               Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoZei, "########0", 9))
            Else
                report.Text("Kai_Nofu_T_KyuZei_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.KyuyoZei, "#########", 9))
            End If

            If nofushoInfo.IsShoyoDateFromNull = False Then
                report.Text("Kai_Nofu_T_SyoJiY_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateFrom, "y", True))
                report.Text("Kai_Nofu_T_SyoJiM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateFrom, "m", True))
                report.Text("Kai_Nofu_T_SyoJiD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateFrom, "d", True))
            End If

            If nofushoInfo.IsShoyoDateToNull = False Then
                If CDate(IIf(IsDBNull(nofushoInfo.NShoyoDateFrom) = True, _
                             Date.Parse("0001/1/1"), _
                             nofushoInfo.NShoyoDateFrom)) <> nofushoInfo.ShoyoDateTo Then
                    report.Text("Kai_Nofu_T_SyoItaM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateTo, "m", True))
                    report.Text("Kai_Nofu_T_SyoItaD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ShoyoDateTo, "d", True))
                End If
            End If
            report.Text("Kai_Nofu_T_SyoJin_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.ShoyoJinin, "###", 3))
            report.Text("Kai_Nofu_T_SyoGaku_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.ShoyoShikyu, "#########", 9))

            ' Bonus, day-labour, retirement, tax-accountant and director-bonus tax in the _3 copy
            ' use the same nonzero-payment rule as the first copy.
            If nofushoInfo.ShoyoShikyu <> 0 Then
                '0円印字する場合
                report.Text("Kai_Nofu_T_SyoZei_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.ShoyoZei, "########0", 9))
            Else
                report.Text("Kai_Nofu_T_SyoZei_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.ShoyoZei, "#########", 9))
            End If

            report.Text("Kai_Nofu_T_NikJin_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.HiyatoiJinin, "###", 3))
            report.Text("Kai_Nofu_T_NikGaku_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.HiyatoiShikyu, "#########", 9))
            If nofushoInfo.HiyatoiShikyu <> 0 Then
                report.Text("Kai_Nofu_T_NikZei_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.HiyatoiZei, "########0", 9))
            Else
                report.Text("Kai_Nofu_T_NikZei_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.HiyatoiZei, "#########", 9))
            End If

            If nofushoInfo.IsTaishokuDateFromNull = False Then
                report.Text("Kai_Nofu_T_TaiJiY_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateFrom, "y", True))
                report.Text("Kai_Nofu_T_TaiJiM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateFrom, "m", True))
                report.Text("Kai_Nofu_T_TaiJiD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateFrom, "d", True))
            End If

            If nofushoInfo.IsTaishokuDateToNull = False Then
                If CDate(IIf(IsDBNull(nofushoInfo.NTaishokuDateFrom) = True, _
                             Date.Parse("0001/1/1"), _
                             nofushoInfo.NTaishokuDateFrom)) <> nofushoInfo.TaishokuDateTo Then
                    report.Text("Kai_Nofu_T_TaiItaM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateTo, "m", True))
                    report.Text("Kai_Nofu_T_TaiItaD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.TaishokuDateTo, "d", True))
                End If
            End If
            report.Text("Kai_Nofu_T_TaiJin_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.TaishokuJinin, "###", 3))
            report.Text("Kai_Nofu_T_TaiGaku_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.TaishokuShikyu, "#########", 9))
            If nofushoInfo.TaishokuShikyu <> 0 Then
                report.Text("Kai_Nofu_T_TaiZei_3", _
                   Framework.Library.Strings.RSetFormat(nofushoInfo.TaishokuZei, "########0", 9))
            Else
                report.Text("Kai_Nofu_T_TaiZei_3", _
                   Framework.Library.Strings.RSetFormat(nofushoInfo.TaishokuZei, "#########", 9))
            End If

            If nofushoInfo.IsZeiriDateFromNull = False Then
                report.Text("Kai_Nofu_T_ZeiJiY_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateFrom, "y", True))
                report.Text("Kai_Nofu_T_ZeiJiM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateFrom, "m", True))
                report.Text("Kai_Nofu_T_ZeiJiD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateFrom, "d", True))
            End If

            If nofushoInfo.IsZeiriDateToNull = False Then
                If CDate(IIf(IsDBNull(nofushoInfo.NZeiriDateFrom) = True, _
                             Date.Parse("0001/1/1"), _
                             nofushoInfo.NZeiriDateFrom)) <> nofushoInfo.ZeiriDateTo Then
                    report.Text("Kai_Nofu_T_ZeiItaM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateTo, "m", True))
                    report.Text("Kai_Nofu_T_ZeiItaD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.ZeiriDateTo, "d", True))
                End If
            End If
            report.Text("Kai_Nofu_T_ZeiJin_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.ZeiriJinin, "###", 3))
            report.Text("Kai_Nofu_T_ZeiGaku_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.ZeiriShikyu, "#########", 9))
            If nofushoInfo.ZeiriShikyu <> 0 Then
                report.Text("Kai_Nofu_T_ZeiZei_3", _
                   Framework.Library.Strings.RSetFormat(nofushoInfo.ZeiriZei, "########0", 9))
            Else
                report.Text("Kai_Nofu_T_ZeiZei_3", _
                   Framework.Library.Strings.RSetFormat(nofushoInfo.ZeiriZei, "#########", 9))
            End If

            If nofushoInfo.IsYakuinShoyoDateFromNull = False Then
                report.Text("Kai_Nofu_T_EkiJiY_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateFrom, "y", True))
                report.Text("Kai_Nofu_T_EkiJiM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateFrom, "m", True))
                report.Text("Kai_Nofu_T_EkiJiD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateFrom, "d", True))
            End If

            If nofushoInfo.IsYakuinShoyoDateToNull = False Then
                If CDate(IIf(IsDBNull(nofushoInfo.NYakuinShoyoDateFrom) = True, _
                             Date.Parse("0001/1/1"), _
                             nofushoInfo.NYakuinShoyoDateFrom)) <> nofushoInfo.YakuinShoyoDateTo Then
                    report.Text("Kai_Nofu_T_EkiItaM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateTo, "m", True))
                    report.Text("Kai_Nofu_T_EkiItaD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoDateTo, "d", True))
                End If
            End If
            report.Text("Kai_Nofu_T_EkiJin_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.YakuinShoyoJinin, "###", 3))
            report.Text("Kai_Nofu_T_EkiGaku_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.YakuinShoyoShikyu, "#########", 9))

            If nofushoInfo.YakuinShoyoShikyu <> 0 Then
                report.Text("Kai_Nofu_T_EkiZei_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.YakuinShoyoZei, "########0", 9))
            Else
                report.Text("Kai_Nofu_T_EkiZei_3", _
                                   Framework.Library.Strings.RSetFormat(nofushoInfo.YakuinShoyoZei, "#########", 9))
            End If
            If nofushoInfo.IsYakuinShoyoKakuteiDateNull = False Then
                '役員賞与確定日
                report.Text("Kai_Nofu_T_EkiKakuteiY_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoKakuteiDate, "y", True))
                report.Text("Kai_Nofu_T_EkiKakuteiM_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoKakuteiDate, "m", True))
                report.Text("Kai_Nofu_T_EkiKakuteiD_3", NkyReportCommon.CreateDateStringYmd(nofushoInfo.YakuinShoyoKakuteiDate, "d", True))
            End If

            ' The _3 shortfall and collection fields reuse TtlOne and TtlZei from above, so this
            ' copy's collection figure matches the first copy's.
            report.Text("Kai_Nofu_T_Fusoku_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.ChoseiFusokuZei, "#########", 9))
            ' The same choice as above: when TtlZei is negative, TtlOne is printed with the sign
            ' removed; otherwise the collection adjustment is printed without its sign.
            If TtlZei < 0 Then
                report.Text("Kai_Nofu_T_Tyoka_3", _
                Framework.Library.Strings.RSetFormat(TtlOne, "########", 8).Replace("-", ""))
            Else
                report.Text("Kai_Nofu_T_Tyoka_3", _
                Framework.Library.Strings.RSetFormat(nofushoInfo.ChoseiChokaZei, "########", 8).Replace("-", ""))
            End If

            '本税
            report.Text("Kai_Nofu_T_Honzei_3", _
                        Framework.Library.Strings.RSetFormat(nofushoInfo.Honzei, "########0", 9))

            '延滞金
            report.Text("Kai_Nofu_T_Entai_3", _
                   Framework.Library.Strings.RSetFormat(nofushoInfo.Entaizei, "#########", 9))

            '合計
            report.Text("Kai_Nofu_T_Goukei_3", _
                        "\" + Framework.Library.Strings.RSetFormat(nofushoInfo.Total, "#########0".Substring(10 - Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length, Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length), Framework.Library.NullReplace.NStr(nofushoInfo.NTotal).Length))
            '集計期間　適用上段
            If 0 < nofushoInfo.NofuMokutekiYear Then
                ' The _3 period fields are written only when their values are greater than zero.
                report.Text("Kai_Nendo_dp1_3", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiYear, "00", 2))
            End If
            If 0 < nofushoInfo.NofuMokutekiFrom Then
                report.Text("Kai_Nofu_T_SyukeiKyuJi_3", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiFrom, "00", 2))
            End If
            '集計期間　適用下段
            If 0 < nofushoInfo.NofuMokutekiYear Then
                report.Text("Kai_Nendo_dp2_3", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiYear, "00", 2))
            End If
            If 0 < nofushoInfo.NofuMokutekiTo Then
                report.Text("Kai_Nofu_T_SyukeiKyuIta_3", _
                            Framework.Library.Strings.RSetFormat(nofushoInfo.NofuMokutekiTo, "00", 2))
            End If

            '電話番号
            If basicInfo.NofushoTelKbn = True Then
                ' The _3 contact fields repeat the same selection chain as the other two copies.
                report.Text("Kai_Tel_3", _
                            basicInfo.NofushoTel)
            Else
                If commonInfo.HojinKojinKbn = True AndAlso _
                   basicInfo.NofushoInyoDataAddressKbn = "1" Then
                    report.Text("Kai_Tel_3", _
                                commonInfo.DaihyoshaTel)
                Else
                    report.Text("Kai_Tel_3", _
                                commonInfo.Tel1)
                End If
            End If

            '郵便番号
            If basicInfo.NofushoZipcodeKbn = True Then
                report.Text("Kai_Yubin_3", _
                            basicInfo.NofushoZipcode)
            Else
                If commonInfo.HojinKojinKbn = True AndAlso _
                   basicInfo.NofushoInyoDataAddressKbn = "1" AndAlso _
                   commonInfo.DaihyoshaZipCode <> "" Then
                    report.Text("Kai_Yubin_3", _
                                commonInfo.DaihyoshaZipCode)
                Else
                    If commonInfo.ZipCode <> "" Then
                        report.Text("Kai_Yubin_3", _
                                    commonInfo.ZipCode)
                    End If
                End If
            End If

            '住所１
            If basicInfo.NofushoAddress1Kbn = True Then
                report.Text("Kai_Jyusyo1_3", _
                            basicInfo.NofushoAddress1)
            Else
                If commonInfo.HojinKojinKbn = True AndAlso _
                   basicInfo.NofushoInyoDataAddressKbn = "1" Then
                    report.Text("Kai_Jyusyo1_3", _
                                commonInfo.DaihyoshaAddress1)
                Else
                    report.Text("Kai_Jyusyo1_3", _
                                commonInfo.Address1)
                End If
            End If

            '住所２
            If basicInfo.NofushoAddress2Kbn = True Then
                report.Text("Kai_Jyusyo2_3", _
                            basicInfo.NofushoAddress2)
            Else
                If commonInfo.HojinKojinKbn = True AndAlso _
                   basicInfo.NofushoInyoDataAddressKbn = "1" Then
                    report.Text("Kai_Jyusyo2_3", _
                                commonInfo.DaihyoshaAddress2)
                Else
                    report.Text("Kai_Jyusyo2_3", _
                                commonInfo.Address2)
                End If
            End If

            '会社名
            report.Text("Kai_Mei_dp1_3", kaishaName)
            ' The _3 copy's remarks always use the non-e-tax text, even when the e-tax flag is on.
            report.Text("Kai_Nofu_T_Tekiyo_3", _
                        Me.GetTekiyoOutputString(basicInfo, nofushoInfo, False))

        End If
    End Sub

    ''' <summary>
    ''' 出力する適用の取得
    ''' </summary>
    ''' <param name="basicInfo">基本情報（会社名）</param>
    ''' <param name="meisai">明細情報</param>
    ''' <param name="isEtax">電子納税利用か</param>
    ''' <returns>出力データ</returns>
    Private Function GetTekiyoOutputString(ByVal basicInfo As Data.NkyBasicInfoData.M_NkyBasicInfoRow, _
                                           ByVal meisai As Data.NkyNofushoData.M_NkyNofushoRow, _
                                           ByVal isEtax As Boolean) As String

        ' Stays empty when MonthIndex is 2 with a nonzero carry-over amount that then reads as
        ' null; every other path assigns the remarks.
        Dim tekiyo As String = String.Empty

        ' The carry-over prefix is considered only for paper output, or for e-tax output whose
        ' remarks are at most 20 characters; longer e-tax remarks are returned unchanged.
        If isEtax = False OrElse _
           (isEtax = True AndAlso meisai.Tekiyo.Length <= 20) Then
            ' Only a MonthIndex of 2 adds the unsettled carry-over amount (未精算繰越額) in front of the
            ' remarks.
            If meisai.MonthIndex = 2 Then
                '未精算繰越額が入っていた場合
                If basicInfo.NofushoMiseisanGaku <> 0 Then

                    If isEtax = False Then
                        '通常納付書の場合

                        '未精算繰越額
                        If basicInfo.IsNofushoMiseisanGakuNull = False Then
                            ' Paper form: label, ideographic space (U+3000), amount with thousands
                            ' separators in a 13-wide pattern, 円, CRLF, then the remarks. For
                            ' example, 1500000 with remarks "X" gives the label, the formatted
                            ' 1,500,000円, a new line, and then X.
                            tekiyo = _
                                String.Format("未精算繰越額" + ChrW(12288) + "{0}円{1}{2}", _
                                              Framework.Library.Strings.RSetFormat(basicInfo.NofushoMiseisanGaku, "#,###,###,###", 13), _
                                              vbCrLf, _
                                              meisai.Tekiyo)
                        End If
                    Else
                        '電子納税の場合

                        '未精算繰越額
                        If basicInfo.IsNofushoMiseisanGakuNull = False Then
                            ' E-tax form: the same label and amount, but joined to the remarks
                            ' with no space or line break, presumably to keep it on one line.
                            tekiyo = _
                                String.Format("未精算繰越額{0}円{1}", _
                                              Framework.Library.Strings.RSetFormat(basicInfo.NofushoMiseisanGaku, "#,###,###,###", 13), _
                                              meisai.Tekiyo)
                        End If
                    End If

                Else
                    ' A carry-over amount of zero leaves the remarks as stored.
                    tekiyo = meisai.Tekiyo
                End If
            Else
                tekiyo = meisai.Tekiyo
            End If
        Else
            tekiyo = meisai.Tekiyo
        End If

        ' The result goes to Kai_Nofu_T_Tekiyo, Kai_Nofu_T_Tekiyo_3 and, with e-tax on,
        ' DEN-Tekiyo.
        Return tekiyo
    End Function


End Class
