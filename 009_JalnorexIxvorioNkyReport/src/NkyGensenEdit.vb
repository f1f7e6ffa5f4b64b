'*******************************************************************************
'
'    システム名  : 源泉徴収票印刷出力
'    機能        : 必要なリポートファイルを開き、編集する。            
'
'*******************************************************************************
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' Fills a withholding-slip report form for each employee row in the supplied dataset, and opens a
''' new copy of the form each time the per-page slot count is reached. OutputEdit copies the source
''' tables, stores the employer print settings in fields and loops over the employees. OpenReport
''' opens the cloud or standard template and marks it open. EditDataSet finds the employee's
''' dependents, position and withholding row and decides which slot numbers to fill.
''' OutputGensenEdit writes all fields for one slot, adding the slot number to the end of every
''' field name. The custom field and the m_ fields are set at the start of OutputEdit and read by
''' the other three methods, so OutputEdit must run first.
''' </summary>
Public Class NkyGensenEdit
    Inherits EditBase

    ''' <summary>
    ''' Template name passed to FormOpen for the standard layout; FormNameCloud is opened instead
    ''' when custom.IsCloud is set.
    ''' </summary>
    Private Const FormName As String = "NkyShiharai"
    ''' <summary>
    ''' The cloud template gets a shorter layer list than the standard one in OpenReport.
    ''' </summary>
    Private Const FormNameCloud As String = "NkyShiharaiCloud"

    'パターン
    Private custom As NkyGensenOutputCustomInfo

    'レポートオープンフラグ
    Private blnOpen As Boolean = False

#Region "固定レイアウト対応"
    '法人区分
    Private m_HojinKojinKbn As Boolean
    '提出用_住所印字区分
    Private m_TeishutsuInyoKbn As String
    '提出用_氏名印字区分
    Private m_TeishutsuInyoKbn2 As String
#End Region
    'その他項目
    Public Overrides Sub OutputEdit(ByVal report As EngineBase, ByVal info As OutputInfoItem)

        ' Typed copies of the five source tables. Merge pulls the rows out of info.Data so that
        ' the typed row accessors and the FindBy key lookup can be used. The outer Finally
        ' disposes all five whether output succeeds, returns early or throws.
        Dim tableKomonsaki As New CmmKomonsakiInfoData
        Dim tableShain As New NkyShainInfoData
        Dim tableShainFuyosha As New NkyShainFuyoshaData
        Dim tableYakushoku As New NkyYakushokuData
        Dim tableGensen As New NkyGensenData

        Try
            ' custom is a class field rather than a local because OpenReport, EditDataSet and
            ' OutputGensenEdit all read it, so it must be assigned before the first OpenReport
            ' call.
            custom = CType(info.Customize, NkyGensenOutputCustomInfo)

            tableKomonsaki.Merge(info.Data.Tables("M_CmmKomonsakiInfo"))
            tableShain.Merge(info.Data.Tables("M_NkyShainInfo"))
            tableShainFuyosha.Merge(info.Data.Tables("M_NkyShainFuyosha"))
            tableYakushoku.Merge(info.Data.Tables("M_NkyYakushoku"))
            tableGensen.Merge(info.Data.Tables("M_NkyGensen"))

#Region "固定レイアウト対応"
            '法人区分、提出用_住所印字区分、提出用_氏名印字区分の保持
            m_HojinKojinKbn = tableKomonsaki.M_CmmKomonsakiInfo(0).HojinKojinKbn
            ' The corporate flag comes from the first employer row, while the two print-choice
            ' codes come from the settings. OutputGensenEdit compares these three values when it
            ' picks the employer address, name and phone, so they are held for the whole run
            ' rather than per employee.
            m_TeishutsuInyoKbn = custom.AddressInyoKbn
            m_TeishutsuInyoKbn2 = custom.NameInyoKbn
#End Region
            ' IntMeiCnt and intMeiCnt are the same variable because Visual Basic names are
            ' case-insensitive. It counts the slots already filled on the open form and becomes
            ' the slot number passed to EditDataSet.
            Dim IntMeiCnt As Integer = 0
            Dim i As Integer = 0
            Dim intDataPerPage As Integer = 0

            ' This inner Try is separate so that the open form is closed before the outer Finally
            ' disposes the tables.
            Try
                ' 出力データがない場合、抜ける
                If tableShain.M_NkyShainInfo.Count = 0 Then
                    ' This return happens before this call opens any form; the outer Finally still
                    ' disposes the tables.
                    Return
                End If

                ' The first form is opened before the loop, so the page-full check inside the loop
                ' only has to handle switching to a new copy.
                OpenReport(report, info)

                ' Slots per form, compared with the running count before each employee. With 2
                ' slots and 3 employees: employee 0 gets slot 1 and employee 1 gets slot 2. The
                ' count then equals 2, so the form is closed, a new one opened, the count reset,
                ' and employee 2 gets slot 1. A value of 0 or below never equals the count after
                ' its first increment, so then every employee goes onto one form with rising slot
                ' numbers.
                intDataPerPage = custom.JyukyushaKofuMaxDataPerPage

                ' 繰り返し格納
                Do While Not (tableShain.M_NkyShainInfo.Count = i)
                    ' 出力件数が１ページあたりの行数に達している場合
                    If intMeiCnt = intDataPerPage Then
                        ' フォームをクローズする
                        report.FormClose()
                        ' The flag is cleared between close and reopen, so if OpenReport throws
                        ' before setting it again, the Finally block does not close the form a
                        ' second time.
                        blnOpen = False

                        OpenReport(report, info)
                        ' Reset to 0 and incremented to 1 just below, so the first employee on a
                        ' new form goes to slot 1.
                        intMeiCnt = 0
                    End If

                    ' Incremented before the call so that slot numbers start at 1, matching
                    ' field-name suffixes such as Nendo1 and Nendo2.
                    intMeiCnt += 1
                    ' 編集
                    EditDataSet(report, info, tableKomonsaki, tableShain, tableShainFuyosha, tableYakushoku, tableGensen, i, intMeiCnt)
                    ' i is the row index into M_NkyShainInfo. The loop ends when i reaches the row
                    ' count, so each employee row is edited once.
                    i += 1
                Loop

            Finally
                ' Closes the form left open by the last page, including when an exception leaves
                ' the loop early.
                If blnOpen Then
                    ' フォームをクローズする
                    report.FormClose()
                End If
            End Try
        Finally
            ' Disposing here covers the early return, the normal path and exceptions alike.
            tableKomonsaki.Dispose()
            tableShain.Dispose()
            tableShainFuyosha.Dispose()
            tableYakushoku.Dispose()
            tableGensen.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' レポートのオープン
    ''' </summary>
    ''' <param name="report"></param>
    ''' <param name="info"></param>
    ''' <remarks></remarks>
    Private Sub OpenReport(ByVal report As EngineBase, _
                            ByVal info As OutputInfoItem)

        'テンプレートを開く
        If custom.IsCloud Then
            ' Which template and which layer list are used depends only on custom.IsCloud, so
            ' custom must already be set. The standard list names two more layers than the cloud
            ' list.
            report.FormOpen(FormNameCloud, True)
            report.LayerSet("DATA,MONO,TEXT,JKYL")
        Else
            report.FormOpen(FormName, True)
            report.LayerSet("DATA,MONO,TEXT,JKYL,JKYR,DeleteLayer")
        End If
        'レポート開始時の処理
        PositionSetting(report, info)
        ' Set only after FormOpen and PositionSetting return, so a failure in either leaves the
        ' flag False and OutputEdit's Finally will not close this form.
        blnOpen = True
        ' Each new form starts with DeletePanel2 shown; OutputGensenEdit hides it again depending
        ' on the slot it writes.
        report.Visible("DeletePanel2", True)
    End Sub

    ''' <summary>
    ''' EditDataSet
    ''' </summary>
    ''' <param name="report"></param>
    ''' <param name="info"></param>
    ''' <param name="komonsaki"></param>
    ''' <param name="shain"></param>
    ''' <param name="dataIndex"></param>
    ''' <param name="intMeiCnt"></param>
    ''' <remarks></remarks>
    Private Sub EditDataSet(ByVal report As EngineBase, _
                            ByVal info As OutputInfoItem, _
                            ByVal komonsaki As CmmKomonsakiInfoData, _
                            ByVal shain As NkyShainInfoData, _
                            ByVal nkyShainFuyosha As NkyShainFuyoshaData, _
                            ByVal nkyYakushokuData As NkyYakushokuData, _
                            ByVal nkyGensenData As NkyGensenData, _
                            ByVal dataIndex As Integer, _
                            ByVal intMeiCnt As Integer)

        ' Gathers the related rows for one employee and passes them to OutputGensenEdit once or
        ' twice, depending on the layout. The employer row is always the first row of
        ' M_CmmKomonsakiInfo, so every employee is printed with the same employer data. shain and
        ' dataIndex are passed through because OutputGensenEdit reads the employee row itself by
        ' the same index.
        Dim rowKomonsaki As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow = komonsaki.M_CmmKomonsakiInfo(0)

        Dim rowNkyShainFuyosha() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        Dim rowNkyYakushoku() As NkyYakushokuData.M_NkyYakushokuRow
        Dim rowNkyGensen As NkyGensenData.M_NkyGensenRow
        Dim rowNkyShain As NkyShainInfoData.M_NkyShainInfoRow

        ' The employee row supplies the lookup keys: JimushoID, NaibuID and KanriID for dependents
        ' and withholding data, and JimushoID, NaibuID and YakushokuID for the position. In the
        ' Select filters, JimushoID is quoted as a string literal while the other keys are
        ' inserted unquoted as numbers. Select returns an empty array when nothing matches;
        ' OutputGensenEdit then checks Length or loops zero times.
        rowNkyShain = shain.M_NkyShainInfo.Item(dataIndex)

        '職員扶養者データリスト
        rowNkyShainFuyosha = CType(nkyShainFuyosha.M_NkyShainFuyosha.Select(String.Format(" JimushoID = '{0}' AND " & " NaibuID = {1} AND " & " KanriID = {2}", rowNkyShain.JimushoID, rowNkyShain.NaibuID, rowNkyShain.KanriID)), NkyShainFuyoshaData.M_NkyShainFuyoshaRow())

        '職員役職データリスト
        rowNkyYakushoku = CType(nkyYakushokuData.M_NkyYakushoku.Select(String.Format(" JimushoID = '{0}' AND " & " NaibuID = {1} AND " & " YakushokuID = {2}", rowNkyShain.JimushoID, rowNkyShain.NaibuID, rowNkyShain.YakushokuID)), NkyYakushokuData.M_NkyYakushokuRow())

        '源泉徴収データ
        rowNkyGensen = nkyGensenData.M_NkyGensen.FindByJimushoIDNaibuIDKanriID(rowNkyShain.JimushoID, rowNkyShain.NaibuID, rowNkyShain.KanriID)

        ' The cloud form is always written to slot 1, whatever intMeiCnt is.
        If custom.IsCloud Then
            '給与支払報告書(個人別明細書)クラウド版は「1」固定
            ' 編集
            OutputGensenEdit(report, rowKomonsaki, shain, rowNkyShainFuyosha, rowNkyGensen, rowNkyYakushoku, 1, dataIndex)
        Else
            ' With one employee per page on the standard form, the same employee is written twice,
            ' into slots 1 and 2 of the same form. With more per page, the slot is the running
            ' count from OutputEdit.
            If custom.JyukyushaKofuMaxDataPerPage = 1 Then
                For j = 1 To 2
                    ' 編集
                    OutputGensenEdit(report, rowKomonsaki, shain, rowNkyShainFuyosha, rowNkyGensen, rowNkyYakushoku, j, dataIndex)
                Next
            Else
                ' 編集
                OutputGensenEdit(report, rowKomonsaki, shain, rowNkyShainFuyosha, rowNkyGensen, rowNkyYakushoku, intMeiCnt, dataIndex)
            End If
        End If

    End Sub

    ''' <summary>
    ''' データを出力する
    ''' </summary>
    ''' <param name="report"></param>
    ''' <remarks></remarks>
    Private Sub OutputGensenEdit(ByVal report As EngineBase, _
                                 ByVal rowKomonsaki As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow, _
                                 ByVal Shain As NkyShainInfoData, _
                                 ByVal rowNkyShainFuyosha() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow, _
                                 ByVal rowNkyGensen As NkyGensenData.M_NkyGensenRow, _
                                 ByVal rowNkyYakushoku() As NkyYakushokuData.M_NkyYakushokuRow, _
                                 ByVal posIndex As Integer, _
                                 ByVal intDataIndex As Integer)

        ' Writes one employee's slip into slot posIndex. Every report.Text field name ends in
        ' posIndex, and dependent fields also carry their own index from 1 to 4, so the same code
        ' fills any slot. Amounts go through RSetFormat with a pattern and a width. Mark fields
        ' get ○ only when their condition holds and otherwise stay untouched. Address and name
        ' fields come in L, M and S variants, and the code below writes one variant per value.
        Dim i As Integer
        Dim j As Integer
        Dim lenB As Integer
        Dim lenA As Integer
        Dim lenC As Integer
        Dim lenD As Integer

        ' Inside the With block, members starting with a dot come from the employee row at
        ' intDataIndex, while rowNkyGensen members come from the withholding row. The year written
        ' first comes from UserContext rather than from either row, so it is the same on every
        ' slip.
        With Shain.M_NkyShainInfo.Item(intDataIndex)

            'taiNo_Str_dp
            report.Text(String.Format("Nendo{0}", posIndex), NkyReportCommon.CreateDateStringYmd(UserContext.Komonsaki.FromJigyoNendo, "y", False))
            'Employee Address 
            ' 職員の番号　氏名の出力方法
            lenA = NkyEditUtil.LenB(.Address1.TrimEnd())
            ' Address size choice: if both trimmed lines measure at most 28 by NkyEditUtil.LenB,
            ' the L field is used. If either line is 35 or more, S is used; anything in between
            ' uses M. For example, lengths 20 and 30 give M, while 20 and 40 give S. Both lines
            ' are joined with a line break into the chosen field.
            lenB = NkyEditUtil.LenB(.Address2.TrimEnd())
            If lenA <= 28 AndAlso lenB <= 28 Then
                report.Text(String.Format("ShainAddress{0}-L", posIndex), .Address1.TrimEnd() + vbCrLf + .Address2.TrimEnd())
            ElseIf lenA >= 35 OrElse lenB >= 35 Then
                report.Text(String.Format("ShainAddress{0}-S", posIndex), .Address1.TrimEnd() + vbCrLf + .Address2.TrimEnd())
            Else
                report.Text(String.Format("ShainAddress{0}-M", posIndex), .Address1.TrimEnd() + vbCrLf + .Address2.TrimEnd())
            End If

            ' The employee code is written only when the settings ask for it.
            If custom.IsShiharaiNumberOutput Then
                'sya_code_dp
                report.Text(String.Format("S_Code_dp{0}", posIndex), .ShainCode)
            End If
            '役職　八重対応 Start 2012.01.09
            If rowNkyYakushoku.Length > 0 Then
                ' Only the first matching position row is used; with no match the field is left
                ' blank.
                report.Text(String.Format("S_Yak_Mei_dp{0}", posIndex), rowNkyYakushoku(0).YakushokuName)
            End If
            '役職　八重対応 End 2012.01.09
            ' 職員名を出力
            ' raAtena_Str_dp
            ' L→M→Sの順に長い場合は小さいサイズで印字
            lenC = NkyEditUtil.LenB(.ShainName)
            ' The name and its reading share one size decision made from both lengths, so they
            ' always land in the same variant. Both at most 14 gives L, either at 21 or more gives
            ' S, and for example 16 and 10 gives M. Unlike the address, these values are not
            ' trimmed before measuring.
            lenD = NkyEditUtil.LenB(.ShainNameFurigana)
            If lenC <= 14 AndAlso lenD <= 14 Then
                report.Text(String.Format("ShainNameFurigana{0}-L", posIndex), .ShainNameFurigana)
            ElseIf lenC >= 21 OrElse lenD >= 21 Then
                report.Text(String.Format("ShainNameFurigana{0}-S", posIndex), .ShainNameFurigana)
            Else
                report.Text(String.Format("ShainNameFurigana{0}-M", posIndex), .ShainNameFurigana)
            End If
            If lenC <= 14 AndAlso lenD <= 14 Then
                report.Text(String.Format("ShainName{0}-L", posIndex), .ShainName)
            ElseIf lenC >= 21 OrElse lenD >= 21 Then
                report.Text(String.Format("ShainName{0}-S", posIndex), .ShainName)
            Else
                report.Text(String.Format("ShainName{0}-M", posIndex), .ShainName)
            End If

            'nen_syu_struct.syubetu1_str 
            report.Text(String.Format("S_Syubetu1_dp{0}", posIndex), rowNkyGensen.ShubetsuOver)
            ' sya_syubetsu2_dp
            report.Text(String.Format("S_Syubetu2_dp{0}", posIndex), rowNkyGensen.ShubetsuUnder)
            ' sya_mihare_uti_dp
            report.Text(String.Format("SoshikyuUchiMiharai_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShiharaiKingakuUchi, "##,###,###", 10))
            'S_Gaku_Gokei_dp
            report.Text(String.Format("S_Gaku_Gokei_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShiharaiKingaku, "###,###,##0", 11))
            ' sya_syotoku_gaku_dp フラグ
            If Not .NenchoCalcResultKbn Then
                ' When NenchoCalcResultKbn is False, the pattern has only # placeholders; when
                ' True, it ends in 0. The deduction total just below uses the same split, while
                ' the other amounts here use one pattern regardless.
                report.Text(String.Format("S_Nen_Syotok_Kojogo_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShotokuKojogoKingaku, "###,###,###", 11))
            Else
                report.Text(String.Format("S_Nen_Syotok_Kojogo_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShotokuKojogoKingaku, "###,###,##0", 11))
            End If
            ' sya_syotoku_koj フラグ
            If Not .NenchoCalcResultKbn Then
                report.Text(String.Format("S_Nen_Syotok_Koj_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShotokuKojoTotal, "###,###,###", 11))
            Else
                report.Text(String.Format("S_Nen_Syotok_Koj_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShotokuKojoTotal, "###,###,##0", 11))
            End If
            ' sya_zei_uti_dp
            report.Text(String.Format("S_Mityosyu_Gaku_dp{0}", posIndex), RSetFormat(rowNkyGensen.GensenChoshuZeiUchi, "##,###,###", 10))
            ' sya_zei_gaku_dp
            report.Text(String.Format("S_Gen_tyo_zei_gaku_dp{0}", posIndex), RSetFormat(rowNkyGensen.GensenChoshuZei, "###,###,##0", 11))
            ' ab_kazoku_gaku_dp 
            If rowNkyGensen.KojoTaishoHaigushaUmu.Equals("1") OrElse rowNkyGensen.KojoTaishoHaigushaUmu.Equals("2") Then
                ' KojoTaishoHaigushaUmu drives three marks. "1" or "2" marks the first field, "3"
                ' or "4" marks the second, and "2" or "4" also marks the third, so "4" sets both
                ' the second and third marks. Any other value sets none.
                report.Text(String.Format("S_Koj_Tai_Hai_Kbn_Ari_dp{0}", posIndex), "○")
            End If
            If rowNkyGensen.KojoTaishoHaigushaUmu.Equals("3") OrElse rowNkyGensen.KojoTaishoHaigushaUmu.Equals("4") Then
                report.Text(String.Format("S_Koj_Tai_Hai_Kbn_Jyu_Ari_dp{0}", posIndex), "○")
            End If
            'rou_zei_gaku_dp
            If rowNkyGensen.KojoTaishoHaigushaUmu.Equals("2") OrElse rowNkyGensen.KojoTaishoHaigushaUmu.Equals("4") Then
                report.Text(String.Format("S_Koj_Tai_Hai_Kbn_Rou_dp{0}", posIndex), "○")
            End If

            '配偶者特別控除額
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                ' Here and in every later block with the same condition, the field is written only
                ' when NenchoCalcResultKbn is True or custom.IsKisaiFuyoOutput is set; otherwise
                ' it stays empty.
                report.Text(String.Format("S_Hai_Tok_Koj_Gak_dp{0}", posIndex), RSetFormat(rowNkyGensen.HaiTokubetsuKojo, "##,###,###", 10))
            End If
            ' fuyou_tokutei_dp
            report.Text(String.Format("fuyou_tokutei_dp{0}", posIndex), RSetFormat(rowNkyGensen.FuyoTokuteiSu, "##", 2))
            ' fuyou_tokute2i_dp
            report.Text(String.Format("fuyou_tokute2i_dp{0}", posIndex), RSetFormat(rowNkyGensen.FuyoTokuteiSuJu, "##", 2))
            ' fuyou_roujin_dp
            report.Text(String.Format("fuyou_roujin_dp{0}", posIndex), RSetFormat(rowNkyGensen.FuyoRojinSuUchi, "##", 2))
            ' fuyou_roujin1_dp
            report.Text(String.Format("fuyou_roujin1_dp{0}", posIndex), RSetFormat(rowNkyGensen.FuyoRojinSu, "##", 2))
            ' fuyou_roujin2_dp
            report.Text(String.Format("fuyou_roujin2_dp{0}", posIndex), RSetFormat(rowNkyGensen.FuyoRojinSuJu, "##", 2))
            ' fuyou_sonota_dp
            report.Text(String.Format("S_Fu_Sin_Etc_dp{0}", posIndex), RSetFormat(rowNkyGensen.FuyoOtherSu, "##", 2))
            ' fuyou_sonota2_dp
            report.Text(String.Format("S_Fu_Sin_Etc_jyu_dp{0}", posIndex), RSetFormat(rowNkyGensen.FuyoOtherSuJu, "##", 2))
            ' nensyousya_su_dp
            report.Text(String.Format("Nenshosu_dp{0}", posIndex), RSetFormat(rowNkyGensen.NenshoSu, "##", 2).Trim)
            ' sya_tokutei_uti_dp
            report.Text(String.Format("S_FU_Syo_Fuy_Doutok_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShogaiTokubetsuSuUchi, "##", 2))
            ' sya_tokutei_dp
            report.Text(String.Format("S_FU_Syo_Fuy_Toksyo_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShogaiTokubetsuSu, "##", 2))
            ' sya_sonota_dp
            report.Text(String.Format("S_FU_Syo_Fuy_Syogai_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShogaiOtherSu, "##", 2))
            ' hikyojyusya_su_dp 控除対象&その他
            report.Text(String.Format("Hikyojusha_dp{0}", posIndex), RSetFormat(rowNkyGensen.HiKyojushaSu, "##", 2))
            ' sya_syakai_dp
            report.Text(String.Format("S_HK_Syo_Koj_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShakaiHokenryoUchi, "##,###,###", 10))
            ' sya_sya_gaku_dp 社会保険料金額
            report.Text(String.Format("Sya_Hon_Gaku_dp{0}", posIndex), RSetFormat(rowNkyGensen.ShakaiHokenryo, "##,###,###", 10))
            ' syukketyo_kokkann_dp 控除証明額
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("S_HK_Sei_Koj_dp{0}", posIndex), RSetFormat(rowNkyGensen.SeimeiHokenKojo, "##,###,###", 10))
            End If
            ' syukketyo_sonota_dp その他
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("S_HK_Son_Koj_dp{0}", posIndex), RSetFormat(rowNkyGensen.JishinHokenKojo, "##,###,###", 10))
            End If
            'sya_zyutaku_dp
            report.Text(String.Format("S_Jyutaku_Koj_dp{0}", posIndex), RSetFormat(rowNkyGensen.JutakuKariireKinTokubetsuKojo, "##,###,###", 10))

            '源泉徴収票備考
            If Not (rowNkyGensen.TekiyoZenshoku2.Equals(String.Empty)) Then
                ' Which summary field receives Tekiyo depends on TekiyoZenshoku2: the A field when
                ' TekiyoZenshoku2 is non-empty, the B field when it is empty.
                report.Text(String.Format("TekiyoA_dp{0}", posIndex), rowNkyGensen.Tekiyo)
            Else
                report.Text(String.Format("TekiyoB_dp{0}", posIndex), rowNkyGensen.Tekiyo)
            End If
            ' The first prior-employment text is written only when non-empty. It gets a label
            ' prefix, and each line break is replaced by the full-width space ChrW(12288) so it
            ' stays on one line. Its A or B field depends on whether Tekiyo is empty, not on
            ' TekiyoZenshoku2.
            If Not (rowNkyGensen.TekiyoZenshoku1.Equals(String.Empty)) Then
                If Not (rowNkyGensen.Tekiyo.Equals(String.Empty)) Then
                    report.Text(String.Format("ZenshokuA1_dp{0}", posIndex), "前職分:" & rowNkyGensen.TekiyoZenshoku1.Replace(vbCrLf, ChrW(12288)))
                Else
                    report.Text(String.Format("ZenshokuB1_dp{0}", posIndex), "前職分:" & rowNkyGensen.TekiyoZenshoku1.Replace(vbCrLf, ChrW(12288)))
                End If
            End If
            ' TekiyoZenshoku2 is always written, even when empty: to A when Tekiyo has text and to
            ' B otherwise. So if Tekiyo is empty and TekiyoZenshoku2 is set, the empty Tekiyo goes
            ' to TekiyoA and TekiyoZenshoku2 goes to ZenshokuB2.
            If Not (rowNkyGensen.Tekiyo.Equals(String.Empty)) Then
                report.Text(String.Format("ZenshokuA2_dp{0}", posIndex), rowNkyGensen.TekiyoZenshoku2)
            Else
                report.Text(String.Format("ZenshokuB2_dp{0}", posIndex), rowNkyGensen.TekiyoZenshoku2)
            End If

            ' seihoIppan_newhok_dp(八重対応による社会保険料欄に「一般」額出力されない対応 Start 2012.01.09)
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("SeihoIppanNewHokenryo_dp{0}", posIndex), RSetFormat(rowNkyGensen.SeimeiHokenryoNew, "##,###,###", 10))
            End If
            ' seihoIppan_oldhok_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("SeihoIppanOldHokenryo_dp{0}", posIndex), RSetFormat(rowNkyGensen.SeimeiHokenryoOld, "##,###,###", 10))
            End If
            ' seiho_kaigo_hokenryo_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("SeihoKaigoHokenryo_dp{0}", posIndex), RSetFormat(rowNkyGensen.KaigoIryoHokenryo, "##,###,###", 10))
            End If
            ' seihoNenkin_newhok_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("SeihoNenkinNewHokenryo_dp{0}", posIndex), RSetFormat(rowNkyGensen.KojinNenkinHokenryoNew, "##,###,###", 10))
            End If
            ' seihoNenkin_oldhok_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("SeihoNenkinOldHokenryo_dp{0}", posIndex), RSetFormat(rowNkyGensen.KojinNenkinHokenryoOld, "##,###,###", 10))
            End If
            'tekiyou_kyoju1_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                If Not (rowNkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSu <= 0) Then
                    ' The count is written with a suffix only when it is above zero; zero or a
                    ' negative value leaves the field empty.
                    report.Text(String.Format("TekiyoSu_dp{0}", posIndex), String.Format("{0}回", rowNkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSu))
                End If
            End If
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                ' Each date is split into year, month and day fields by CreateDateStringYmd with
                ' y, m and d, and only when the column is not null, since reading a null typed
                ' column directly throws.
                If Not (rowNkyGensen.IsKyojuKaishiYmd1Null) Then
                    report.Text(String.Format("tekiyou_kyoju1yy_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.KyojuKaishiYmd1, "y", False))
                    report.Text(String.Format("tekiyou_kyoju1mm_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.KyojuKaishiYmd1, "m", False))
                    report.Text(String.Format("tekiyou_kyoju1dd_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.KyojuKaishiYmd1, "d", False))
                End If
            End If
            'tekiyou_kyoju_kbn1_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                If Not (rowNkyGensen.JutakuKariireKinTokuteiKbn1 = True) Then
                    report.Text(String.Format("tekiyou_TekiyoKbn1_dp{0}", posIndex), rowNkyGensen.JutakuKariireKinTokubetsuKojoKbn1.Trim)
                Else
                    ' When JutakuKariireKinTokuteiKbn1 is True, the trimmed code gets a suffix;
                    ' otherwise the trimmed code is written alone. The second loan below follows
                    ' the same rule.
                    report.Text(String.Format("tekiyou_TekiyoKbn1_dp{0}", posIndex), rowNkyGensen.JutakuKariireKinTokubetsuKojoKbn1.Trim & "(特)")
                End If
            End If
            'tekiyou_Kariirekin1_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                ' Loan balances use a 14-wide pattern, wider than the 10-wide one used for most
                ' amounts here.
                report.Text(String.Format("tekiyou_Kariirekin1_dp{0}", posIndex), RSetFormat(rowNkyGensen.JutakuKariireKinNenmatsuZandaka1, "##,###,###,###", 14))
            End If
            ' sya_mataka_dp 
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("S_Jyutaku_Koj_K_dp{0}", posIndex), RSetFormat(rowNkyGensen.JutakuKariireKinTokubetsuKojoKanogaku, "###,###", 7))
            End If
            'tekiyou_kyoju2_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                If Not (rowNkyGensen.IsKyojuKaishiYmd2Null) Then
                    report.Text(String.Format("tekiyou_kyoju2yy_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.KyojuKaishiYmd2, "y", False))
                    report.Text(String.Format("tekiyou_kyoju2mm_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.KyojuKaishiYmd2, "m", False))
                    report.Text(String.Format("tekiyou_kyoju2dd_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.KyojuKaishiYmd2, "d", False))
                End If
            End If
            'tekiyou_kyoju_kbn2_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                If Not (rowNkyGensen.JutakuKariireKinTokuteiKbn2 = True) Then
                    report.Text(String.Format("tekiyou_TekiyoKbn2_dp{0}", posIndex), rowNkyGensen.JutakuKariireKinTokubetsuKojoKbn2.Trim)
                Else
                    report.Text(String.Format("tekiyou_TekiyoKbn2_dp{0}", posIndex), rowNkyGensen.JutakuKariireKinTokubetsuKojoKbn2.Trim & "(特)")
                End If
            End If
            'tekiyou_Kariirekin2_dp
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("tekiyou_Kariirekin2_dp{0}", posIndex), RSetFormat(rowNkyGensen.JutakuKariireKinNenmatsuZandaka2, "##,###,###,###", 14))
            End If

            'haiFrigana
            report.Text(String.Format("HaiFrigana_dp{0}", posIndex), rowNkyGensen.HaiNameFurigana)
            'haiGna_Name
            report.Text(String.Format("HaiName_dp{0}", posIndex), rowNkyGensen.HaiName)
            '配偶者国外フラグ
            If rowNkyGensen.HaiKokugaiFuyoKbn = True Then
                ' The spouse's name and reading above are written unconditionally; this mark
                ' appears only when HaiKokugaiFuyoKbn is True.
                report.Text(String.Format("HaiKbn_dp{0}", posIndex), "○")
            End If
            'hai_no_hai
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("S_HK_HAI_Gaku_dp{0}", posIndex), RSetFormat(rowNkyGensen.HaiGokeiShotoku, "##,###,###", 10))
            End If
            's_wa
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("S_wa_kokuho_dp{0}", posIndex), RSetFormat(rowNkyGensen.KokuminNenkinHokenryo, "###,###,###", 11))
            End If
            ' syukketyo_sonota_dp （出国 - 帰国）
            If .NenchoCalcResultKbn OrElse custom.IsKisaiFuyoOutput Then
                report.Text(String.Format("S_HK_Son_Tyoki_Gaku_dp{0}", posIndex), RSetFormat(rowNkyGensen.KyuChokiSongaiHokenryo, "##,###,###", 10))
            End If

            'fuyou_kazoku_no_nameFr_dp
            'fuyou_kazoku_no_name_dp
            'fuyou_kazoku_kn_dp
            Dim lstFuyou As New List(Of NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            ' Dependents are split into two lists. Rows whose FuyoName is not blank after
            ' Strings.RemoveSpace go to lstFuyou when FuyoResultKbn is 1, 2 or 3, and to
            ' lstFuyouMiman when it is 4. Any other code, or a blank name, is skipped.
            Dim lstFuyouMiman As New List(Of NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            For Each rowItem As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In rowNkyShainFuyosha
                'データは扶養者選択="1"（当年中の全家族数）で出力する対象かをチェック
                If Not Strings.RemoveSpace(rowItem.FuyoName).Equals(String.Empty) Then
                    Select Case rowItem.FuyoResultKbn
                        Case "1", "2", "3"
                            lstFuyou.Add(rowItem)
                        Case "4"
                            lstFuyouMiman.Add(rowItem)
                    End Select
                End If
            Next
            ' Slots are numbered from 1, and the exit check runs after a dependent is written, so
            ' at most four are printed. With six entries, slots 1 to 4 are filled and the loop
            ' leaves when i is 4. Entries keep the order in which Select returned them.
            i = 1
            For Each rowNkyShainFuyoshaKyo As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In lstFuyou.ToArray
                '------------------------------------------------------------------------------------------------------
                '扶養者選択="1,2,3"（当年中の全家族数）で支払報告書対象(非該当対象)の扶養者は、扶養者全てのデータを出力する
                '------------------------------------------------------------------------------------------------------
                'fuyou_kazoku_no_nameFr_dp
                report.Text(String.Format("FuyoNameFurigana{0}_dp{1}", i, posIndex), rowNkyShainFuyoshaKyo.FuyoNameFurigana)
                'fuyou_kazoku_no_name_dp
                report.Text(String.Format("FuyoName{0}_dp{1}", i, posIndex), rowNkyShainFuyoshaKyo.FuyoName)
                'fuyou_kazoku_kn_dp
                If {"1", "2"}.Contains(rowNkyShainFuyoshaKyo.FuyoKokugaiFuyoKbn) Then
                    ' A mark is added when FuyoKokugaiFuyoKbn is 1 or 2; other codes leave it
                    ' blank.
                    report.Text(String.Format("FuyoKbn{0}_dp{1}", i, posIndex), "○")
                End If
                '早期出力対応で追加
                If i >= 4 Then
                    Exit For
                End If

                i += 1
            Next

            ' The second list uses its own counter j and field names containing Miman, with the
            ' same limit of four and the same mark rule.
            j = 1
            For Each rowNkyShainFuyoshaMi As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In lstFuyouMiman.ToArray
                '------------------------------------------------------------------------------------------------------
                '扶養者選択="4"（非居住者である親族のうち年末現在60歳上　又は16歳未満の者（留学生）を含む）で出力する対象の扶養者とする
                '------------------------------------------------------------------------------------------------------
                'fuyou_kazoku_no_nameFr_dp
                report.Text(String.Format("FuyoNameFuriganaMiman{0}_dp{1}", j, posIndex), rowNkyShainFuyoshaMi.FuyoNameFurigana)
                'fuyou_kazoku_no_name_dp
                report.Text(String.Format("FuyoNameMiman{0}_dp{1}", j, posIndex), rowNkyShainFuyoshaMi.FuyoName)
                'fuyou_kazoku_kn_dp
                If {"1", "2"}.Contains(rowNkyShainFuyoshaMi.FuyoKokugaiFuyoKbn) Then
                    report.Text(String.Format("FuyoKbnMiman{0}_dp{1}", j, posIndex), "○")
                End If
                If j >= 4 Then
                    Exit For
                End If
                j += 1
            Next

            '未成年者区分
            If rowNkyGensen.MiseinenKbn Then
                ' Each of these row flags adds ○ only when True; a False flag writes nothing, so
                ' the field stays blank.
                report.Text(String.Format("S_Miseinen_Ari_dp{0}", posIndex), "○")
            End If
            '外国人区分
            If rowNkyGensen.ForeignKbn Then
                report.Text(String.Format("S_Gaijin_Ari_dp{0}", posIndex), "○")
            End If
            '死亡退職区分
            If rowNkyGensen.ShiboTaishokuKbn Then
                report.Text(String.Format("S_Sibou_Ari_dp{0}", posIndex), "○")
            End If
            ' Sya_Saiga_Ari
            If rowNkyGensen.SaigaishaKbn Then
                report.Text(String.Format("S_Saigai_Ari_dp{0}", posIndex), "○")
            End If
            '乙欄区分
            If .ZeigakuhyoKbn.Equals("2") Then
                ' ZeigakuhyoKbn and HonShogaiKbn are compared as strings. For HonShogaiKbn, "2"
                ' and "1" select different marks, and any other value marks nothing.
                report.Text(String.Format("S_Otsu_Ari_dp{0}", posIndex), "○")
            End If
            '本人特別障害者区分
            If .HonShogaiKbn.Equals("2") Then
                report.Text(String.Format("S_Toku_Syo_Ari_dp{0}", posIndex), "○")
            End If
            '本人障害者区分
            If .HonShogaiKbn.Equals("1") Then
                report.Text(String.Format("S_Hon_Syo_Ari_dp{0}", posIndex), "○")
            End If
            'prt_kafuKbn
            If rowNkyGensen.PrtKafuKbn.Equals("1") Then
                ' PrtKafuKbn codes 1, 2 and 3 each select one of three marks, and only one can
                ' match.
                report.Text(String.Format("S_Kafu_Ari_dp{0}", posIndex), "○")
            End If
            If rowNkyGensen.PrtKafuKbn.Equals("2") Then
                report.Text(String.Format("S_Tok_Kafu_Ari_dp{0}", posIndex), "○")
            End If
            If rowNkyGensen.PrtKafuKbn.Equals("3") Then
                report.Text(String.Format("S_Kafu_o_Ari_dp{0}", posIndex), "○")
            End If
            '勤労学生　label_nameGakusei__str_dp
            If rowNkyGensen.PrtGakuseiKbn Then
                report.Text(String.Format("S_Kin_Gaku_Ari_dp{0}", posIndex), "○")
            End If
            'sya_syu_gi_dp
            If rowNkyGensen.ShushokuKbn Then
                report.Text(String.Format("S_Syu_Ari_dp{0}", posIndex), "○")
            End If
            'sya_tai_gi_dp
            If rowNkyGensen.TaishokuKbn Then
                report.Text(String.Format("S_Tai_Ari_dp{0}", posIndex), "○")
            End If
            's_syu_y_ dp
            If Not (rowNkyGensen.IsShushokuYmdNull) Then
                ' Start and end dates are split the same way as the residence dates and skipped
                ' entirely when null.
                report.Text(String.Format("S_Syu_Y_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.ShushokuYmd, "y", False))
                report.Text(String.Format("S_Syu_M_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.ShushokuYmd, "m", False))
                report.Text(String.Format("S_Syu_D_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.ShushokuYmd, "d", False))
            End If
            's_tai_y_dp
            If Not (rowNkyGensen.IsTaishokuYmdNull) Then
                report.Text(String.Format("S_Tai_Y_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.TaishokuYmd, "y", False))
                report.Text(String.Format("S_Tai_M_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.TaishokuYmd, "m", False))
                report.Text(String.Format("S_Tai_D_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(rowNkyGensen.TaishokuYmd, "d", False))
            End If
            ' 年号
            If NkyReportCommon.CreateDateStringYmd(.NBirthday, "g", False).Equals("明治") Then
                ' Only these four era strings from CreateDateStringYmd with g set a mark. A
                ' birthday in any other era leaves all four blank, while the year, month and day
                ' below are still written.
                report.Text(String.Format("S_Birth_G_Mei_Ari_dp{0}", posIndex), "○")
            End If
            If NkyReportCommon.CreateDateStringYmd(.NBirthday, "g", False).Equals("大正") Then
                report.Text(String.Format("S_Birth_G_Tai_Ari_dp{0}", posIndex), "○")
            End If
            If NkyReportCommon.CreateDateStringYmd(.NBirthday, "g", False).Equals("昭和") Then
                report.Text(String.Format("S_Birth_G_Syo_Ari_dp{0}", posIndex), "○")
            End If
            If NkyReportCommon.CreateDateStringYmd(.NBirthday, "g", False).Equals("平成") Then
                report.Text(String.Format("S_Birth_G_Hei_Ari_dp{0}", posIndex), "○")
            End If
            '生年月日
            report.Text(String.Format("S_Birth_Y_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(.NBirthday, "y", False))
            report.Text(String.Format("S_Birth_M_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(.NBirthday, "m", False))
            report.Text(String.Format("S_Birth_D_dp{0}", posIndex), NkyReportCommon.CreateDateStringYmd(.NBirthday, "d", False))

            'Komonsaki Address
            ' 法人個人区分＝法人 と 提出用_住所印字区分＝代表者住所 が同時に成立した場合
            ' 出力は 代表者住所１＋同行空白１＋代表者住所２とする
            ' それ以外は顧問先所在地１＋同行空白１＋顧問先所在地２と出力する
            Dim intDaihyousha1_Lenb As Integer = 0
            ' Four lengths are measured, although each branch below uses only one pair.
            Dim intDaihyousha2_Lenb As Integer = 0
            Dim intKoumonsaki1_Lenb As Integer = 0
            Dim intKoumonsaki2_Lenb As Integer = 0

            ' Lengths are measured on trimmed values. The representative address is used only when
            ' m_HojinKojinKbn is True and m_TeishutsuInyoKbn is "1"; otherwise the employer's own
            ' address is used.
            intDaihyousha1_Lenb = NkyEditUtil.LenB(rowKomonsaki.DaihyoshaAddress1.Trim)
            intDaihyousha2_Lenb = NkyEditUtil.LenB(rowKomonsaki.DaihyoshaAddress2.Trim)
            intKoumonsaki1_Lenb = NkyEditUtil.LenB(rowKomonsaki.Address1.Trim)
            intKoumonsaki2_Lenb = NkyEditUtil.LenB(rowKomonsaki.Address2.Trim)
            ' 代表者住所の出力判定
            If m_HojinKojinKbn = True AndAlso m_TeishutsuInyoKbn = "1" Then
                '2行目を印字しない ＆ 04:社印を印字しない
                If (intDaihyousha1_Lenb + intDaihyousha2_Lenb) <= 46 Then
                    ' If the two trimmed lines together measure 46 or less, they share one line in
                    ' the L field, separated by a full-width space. Lengths 20 and 30 sum to 50,
                    ' so they go to the S field instead, on two lines using the untrimmed values.
                    report.Text(String.Format("KomonsakiAddress{0}-L", posIndex), rowKomonsaki.DaihyoshaAddress1.Trim + ChrW(12288) + rowKomonsaki.DaihyoshaAddress2.Trim)
                Else
                    report.Text(String.Format("KomonsakiAddress{0}-S", posIndex), rowKomonsaki.DaihyoshaAddress1 + vbCrLf + rowKomonsaki.DaihyoshaAddress2)
                End If
            Else
                '2行目を印字しない ＆ 04:社印を印字しない
                If Not (intKoumonsaki1_Lenb + intKoumonsaki2_Lenb) > 46 Then
                    ' The employer's own address uses the same 46 limit, expressed as not greater
                    ' than 46.
                    report.Text(String.Format("KomonsakiAddress{0}-L", posIndex), rowKomonsaki.Address1.Trim + ChrW(12288) + rowKomonsaki.Address2.Trim)
                Else
                    report.Text(String.Format("KomonsakiAddress{0}-S", posIndex), rowKomonsaki.Address1 + vbCrLf + rowKomonsaki.Address2)
                End If
            End If

            ' custom.IsKafusokuOutput gates this label, the tax total and the difference amount
            ' below.
            If custom.IsKafusokuOutput Then
                'lbl_Azukari_Str_dp
                report.Text(String.Format("lbl_Azukari_Str_dp{0}", posIndex), "預り")
            End If
            If custom.IsKafusokuOutput Then
                's_zei_gokei_dp
                report.Text(String.Format("S_Zei_Gokei_dp{0}", posIndex), RSetFormat(rowNkyGensen.ZeigakuTotal, "##,###,###", 10))
            End If
            '税額計の表示順を入れ替える
            If custom.IsKafusokuOutput AndAlso .NenchoCalcResultKbn Then
                ' The label depends on the sign: below zero gives one label, above zero the other,
                ' and zero writes no label. The label is written only when NenchoCalcResultKbn is
                ' also True, while the amount below is written whenever IsKafusokuOutput is set.
                If rowNkyGensen.SashihikiKafusokugaku < 0 Then
                    ' label_nenName_Kajo_dp
                    report.Text(String.Format("S_Nen_Sashi_Kafu_Str_dp{0}", posIndex), "超過")
                ElseIf rowNkyGensen.SashihikiKafusokugaku > 0 Then
                    ' label_nenNam_Bas_dp 
                    report.Text(String.Format("S_Nen_Sashi_Kafu_Str_dp{0}", posIndex), "不足")
                End If
            End If
            ' Math.Abs drops the sign because the label carries it, so a difference of -1200 is
            ' formatted as 1200.
            If custom.IsKafusokuOutput Then
                's_nen_sashi_kafu_dp
                report.Text(String.Format("S_Nen_Sashi_Kafu_dp{0}", posIndex), RSetFormat(Math.Abs(rowNkyGensen.SashihikiKafusokugaku), "##,###,###", 10))
            End If

            '名称
            '日本年金機構への提出用印刷
            '住所印字区分が"0:印字しない" かつ "1:印刷する"の場合
            '氏名は「代表者名」
            If Me.m_HojinKojinKbn AndAlso Me.m_TeishutsuInyoKbn2.Equals("1") Then
                '「代表者名」が30バイトを超える場合には印字が小さく出力
                If NkyEditUtil.LenB(rowKomonsaki.DaihyoshaName) <= 30 Then
                    'raAtena_Str_dp
                    report.Text(String.Format("KomonsakiName{0}-L", posIndex), rowKomonsaki.DaihyoshaName)
                Else
                    'raAtena_Str_dp
                    report.Text(String.Format("KomonsakiName{0}-S", posIndex), rowKomonsaki.DaihyoshaName)
                End If
                '法人個人区分が"1:法人"  かつ "日本年金機構への提出用:行わない"の場合
                'CmmKomonsakiInfo_dp.yagouが出力対象
                'ただし、顧問先情報登録画面で正しい会社名を印字するための情報を管理している場合、その値が優先して印字される
            ElseIf Me.m_HojinKojinKbn AndAlso Me.m_TeishutsuInyoKbn2.Equals("2") Then

                ' With m_TeishutsuInyoKbn2 at "2", Yago goes to the L field whatever its length.
                ' The "1" branch above instead puts DaihyoshaName in L up to 30 by LenB and in S
                ' above that.
                report.Text(String.Format("KomonsakiName{0}-L", posIndex), rowKomonsaki.Yago)
                '「日本年金機構への提出用_住所印字区分」が” 1：印字する ” かつ
                '「日本年金機構への提出用_氏名印字区分」が” 3：屋号を含む ”の場合
            ElseIf Me.m_HojinKojinKbn AndAlso Me.m_TeishutsuInyoKbn2.Equals("3") Then

                ' Code "3" always uses the S field because it stacks Yago and DaihyoshaName on two
                ' lines. When m_HojinKojinKbn is False or the code is none of the three, the Else
                ' below writes KomonsakiName with the same 30 limit.
                report.Text(String.Format("KomonsakiName{0}-S", posIndex), rowKomonsaki.Yago + vbCrLf + rowKomonsaki.DaihyoshaName)
            Else
                '「氏名」が30バイトを超える場合には印字が小さく出力
                If NkyEditUtil.LenB(rowKomonsaki.KomonsakiName) <= 30 Then
                    'raAtena_Str_dp
                    report.Text(String.Format("KomonsakiName{0}-L", posIndex), rowKomonsaki.KomonsakiName)
                Else
                    'raAtena_Str_dp
                    report.Text(String.Format("KomonsakiName{0}-S", posIndex), rowKomonsaki.KomonsakiName)
                End If
            End If
            '電話番号
            Dim strTel As String = Nothing
            ' The phone source follows the same condition as the employer address, so the
            ' representative's phone appears only alongside the representative's address. The
            ' chosen value is formatted by UIUtil.SetTelText before it is written.
            If m_HojinKojinKbn AndAlso m_TeishutsuInyoKbn.Equals("1") Then
                'Employer Tel
                strTel = UIUtil.SetTelText(rowKomonsaki.DaihyoshaTel)
            Else
                'Employer Tel
                strTel = UIUtil.SetTelText(rowKomonsaki.Tel1)
            End If
            report.Text(String.Format("Kai_Tel_dp{0}", posIndex), strTel)

            ' Writing any slot other than 1 hides DeletePanel2, which OpenReport shows on every
            ' new form. A form on which only slot 1 was written keeps it shown, as with the cloud
            ' layout.
            If posIndex <> 1 Then
                report.Visible("DeletePanel2", False)
            End If
        End With
    End Sub

End Class
