' Fills the pay-statement entry form from one employee's result set, taking a salary path when
' m_kinoKbn equals NkyKyoutuConst.NKY_FUNC_KYUYO and a bonus path otherwise. Each path first
' copies header values (department, employee, dependents, lock flags, totals) from the first
' header row. It then walks the key-input, payment, deduction and other-adjustment slots, finding
' each slot's row by a KoumokuLayoutID built from a section digit and a two-digit slot number.
' Found slots get a name, a value, and overwrite, read-only and colour settings; slots with no row
' are greyed out and locked. A colouring pass then calls setColor on every slot that holds a
' value, and on the first load (loadFlg) the shown values are copied into the temp arrays used by
' the automatic logic check.
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region "画面項目への値の設定"
    ''' <summary>
    ''' Fills every form control for one statement. row supplies HendoTsukinhiInputKbn and the
    ''' ordinal columns 24 and 25. meisaiData is cast to NkyKyuyoMeisaiInputResultData or
    ''' NkyShoyoMeisaiInputResultData according to m_kinoKbn, so it must be the matching type, and
    ''' its header table must hold at least one row because Rows(0) is read without a check.
    ''' isSaikeisan is passed to ClearForm and, when True, leaves lblMitoroku as it was.
    ''' </summary>
    Private Sub SetGamenItem(row As DataRow, meisaiData As ResultData, Optional ByVal isSaikeisan As Boolean = False)
        ' Stays True for the whole fill and is set back to False only as the method's last step,
        ' so other members of the class that read it see a fill in progress.
        isSetGamenItem = True

        '画面クリア（Clear()を実行する前にSetClickedControl()を実行）
        ClearForm(isSaikeisan)

        'タイトル    
        If Not ((m_shainList.M_NkyShainInfo.Rows.Count.ToString().Length > 4) OrElse (m_torokuMeisaiCount.ToString().Length > 4)) Then
            ' The title is shown only when both counts have at most four digits, matching the
            ' {0,4} and {1,4} widths. For example, 12 registered out of 150 gives "登録済み明細(  12/
            ' 150)件". If either count reaches 10000, the label is cleared instead.
            lblTorokuMeisai.Text = String.Format("登録済み明細({0,4}/{1,4})件", m_torokuMeisaiCount, m_shainList.M_NkyShainInfo.Rows.Count)
        Else
            ' Either count has five or more digits, so the fixed-width title is not shown at all.
            lblTorokuMeisai.Text = String.Empty
        End If

        ' True when the caller's row has HendoTsukinhiInputKbn set. It is only read in the salary
        ' payment loop, where it makes attribute 002 rows count as automatically set.
        Dim blnGanrakuCalc As Boolean
        ' Reused for every DataTable.Select below; each Select replaces the previous result.
        Dim rows As DataRow()

        '給与 
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(Me.m_kinoKbn) Then

            blnGanrakuCalc = False
            ' NBool turns the column value into a Boolean, so any false or non-true value leaves
            ' the flag False.
            If NBool(row.Item("HendoTsukinhiInputKbn")) Then blnGanrakuCalc = True

            With DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData)
                ' Salary header record. All header labels, the dependents box and the total boxes
                ' come from this single row.
                Dim meisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow = DirectCast(.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)

                ' The pay date is converted with CDate and shown with its weekday.
                lblShikyubi.Text = ConvertDate2StringWithWeekDay(CDate(meisai.NShikyubi))
                ' Department code and name are joined with one space, with each part passed
                ' through NStr first.
                lblBukaName.Text = NStr(meisai.NBukaCode) & " " & NStr(meisai.NBukaName)
                txtShainCode.DBValue = meisai.NShainCode
                lblShainName.Text = NStr(meisai.NShainName)

                '値の設定（扶養）
                txtKojoName(9).DBValue = "扶養"
                ' Deduction slot 9 is reserved for the dependents count on the salary layout and
                ' is display-only. The count is shown with a 人 suffix, and a DBNull count is shown
                ' as "0人".
                txtKojoCode(9).ReadOnly = True
                If meisai.NFuyosu Is DBNull.Value Then
                    txtKojoCode(9).DBValue = "0人"
                Else
                    ' The count is formatted with CONST_FORMAT_STRING and then the 人 suffix is
                    ' added, so the box holds text rather than a number.
                    txtKojoCode(9).DBValue = NStr(FormatValue(meisai.NFuyosu, CONST_FORMAT_STRING)) & "人"
                End If

                lblKoyouKbn.Text = NStr(meisai.NKoyouKbnName)
                ' Only a NJikanKbn of exactly "0" uses the CONST_FURIKAETANI_KBN_NAME_0 label;
                ' every other value, including an empty one, shows 分単位.
                If "0".Equals(NStr(meisai.NJikanKbn)) Then
                    lblInputKbn.Text = CONST_FURIKAETANI_KBN_NAME_0
                Else
                    lblInputKbn.Text = "分単位"
                End If

                ' isUserAction is lowered while the two checkboxes are set from the header and
                ' raised again straight afterwards. Code in the class that reads it can therefore
                ' tell these programmatic Checked changes from clicks.
                isUserAction = False

                ' The lock checkbox mirrors NLockFlg after NBool conversion.
                If Not NBool(meisai.NLockFlg) Then
                    chkLockFlg.Checked = False
                Else
                    chkLockFlg.Checked = True
                End If

                ' The auto-exclusion checkbox mirrors NJidoTaishogaiFlg in the same way.
                If Not NBool(meisai.NJidoTaishogaiFlg) Then
                    chkJidoTaishogaiFlg.Checked = False
                Else
                    chkJidoTaishogaiFlg.Checked = True
                End If

                isUserAction = True

                'コメント
                txtComment.DBValue = meisai.NComment

                '値の設定（総支給額）
                txtShikyuName(UBound(txtShikyuName)).DBValue = "総支給額"
                ' The last payment slot is reserved for the total payment. The payment loop below
                ' stops at UBound - 1, so row data never overwrites this slot.
                txtShikyuCode(UBound(txtShikyuCode)).DBValue = FormatValue(meisai.TotalShikyu, CONST_FORMAT_STRING)
                txtShikyuCode(UBound(txtShikyuCode)).ReadOnly = True
                ' setColor is applied only when the formatted total is not DBNull.
                If Not txtShikyuCode(UBound(txtShikyuCode)).DBValue Is DBNull.Value Then
                    setColor(txtShikyuCode(UBound(txtShikyuCode)))
                End If

                ' Fixed deduction slots on the salary layout: 6 is the statutory deduction
                ' subtotal, 31 the deduction total, 32 the adjustment and 33 the grand total.
                ' Slots 6, 31 and 33 are made read-only. Slot 32 stays editable, and its
                ' kojoKeisanKbn entry is forced to "0" after the loops.
                txtKojoName(6).DBValue = "法定控除計"
                txtKojoCode(6).DBValue = FormatValue(meisai.NShahoKei, CONST_FORMAT_STRING)

                txtKojoCode(6).ReadOnly = True
                txtKojoName(31).DBValue = "控除合計"
                txtKojoCode(31).DBValue = FormatValue(meisai.NKojoGokei, CONST_FORMAT_STRING)
                txtKojoCode(31).ReadOnly = True

                txtKojoName(32).DBValue = "調整"
                ' The adjustment is the one fixed deduction slot that is not made read-only here.
                txtKojoCode(32).DBValue = FormatValue(meisai.NChosei, CONST_FORMAT_STRING)

                txtKojoName(33).DBValue = "控除総計"
                txtKojoCode(33).DBValue = FormatValue(meisai.NKojoSokei, CONST_FORMAT_STRING)

                txtKojoCode(33).ReadOnly = True

                txtKazeiTaishoName.DBValue = "課税総額"
                ' The taxable, non-taxable and net-payment values are assigned unformatted, unlike
                ' the fixed deduction boxes above.
                txtKazeiTaishoCode.DBValue = meisai.NKazeiTaisho

                txtHikazeiTaishoName.DBValue = "非課税総額"
                txtHikazeiTaishoCode.DBValue = meisai.NHikazeiTaisho

                txtSashihikiShikyuName.DBValue = "差引支給額"
                txtSashihikiShikyuCode.DBValue = meisai.NSashihikiShikyu

                ' The unregistered marker is visible only when neither MeisaiTorokuHoshiki nor the
                ' header's MeisaiMakingKbn is true. A recalculation call skips this line, so the
                ' marker keeps its current visibility.
                If Not isSaikeisan Then lblMitoroku.Visible = Not (MeisaiTorokuHoshiki OrElse meisai.MeisaiMakingKbn)

                '2012/03/28 再計算隠し機能追加
                If isSpecialKojoVisible Then
                    ' The monthly tax-reduction amount and remainder boxes, with their names, are
                    ' shown and filled only when isSpecialKojoVisible is set; otherwise all four
                    ' are hidden and keep whatever values they held.
                    txtGetsujiGenzeiGakuName.Visible = True
                    txtGetsujiGenzeiGakuCode.Visible = True
                    txtGetsujiGenzeiZanName.Visible = True
                    txtGetsujiGenzeiZanCode.Visible = True

                    txtGetsujiGenzeiGakuName.DBValue = "月次減税額"
                    txtGetsujiGenzeiGakuCode.DBValue = meisai.GetsujiGenzeiGaku
                    txtGetsujiGenzeiZanName.DBValue = "月次減税残"
                    txtGetsujiGenzeiZanCode.DBValue = meisai.GetsujiGenzeiZan
                Else
                    txtGetsujiGenzeiGakuName.Visible = False
                    txtGetsujiGenzeiGakuCode.Visible = False
                    txtGetsujiGenzeiZanName.Visible = False
                    txtGetsujiGenzeiZanCode.Visible = False
                End If

                ' Only the local reference is cleared; the header row itself stays in the dataset.
                meisai = Nothing
            End With

            'キインプット設定
            For i As Integer = LBound(txtKintaiName) To UBound(txtKintaiName)
                ' Key-input slot i is matched to KoumokuLayoutID 1 followed by i + 1 in two
                ' digits, so slot 0 looks for 101 and slot 9 looks for 110. Only the first match
                ' is used. The columns are read by position: 7 is calculation kind 1, 8 the item
                ' ID, 9 the display name, 10 the value, 11 the overwrite flag and 12 calculation
                ' kind 2.
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyShainKyuyoInfoData.Tables(0).Select(String.Format("KoumokuLayoutID = 1{0:D2}", i + 1))
                If 0 < rows.Length Then
                    txtKintaiName(i).DBValue = NStr(rows(0)(9))
                    ' An item with kind 1 = "6" and kind 2 = "009" is locked unless column 24 of
                    ' the caller's row is true. The calculated-item branch below can still set
                    ' ReadOnly to True for other items; the other branches leave this setting as
                    ' it is.
                    If ("6".Equals(NStr(rows(0)(7))) AndAlso "009".Equals(NStr(rows(0)(12))) AndAlso Not NBool(row(24))) Then
                        txtKintaiCode(i).ReadOnly = True
                    Else
                        txtKintaiCode(i).ReadOnly = False
                    End If

                    ' This branch marks the slot as a calculated item. It matches kind 1 = "1"
                    ' when the name equals CONST_KOUMOKUNAME_KINTAI45ZAN or the item ID has a row
                    ' in the calculation-formula table. It also matches kind 1 = "6" when kind 2
                    ' is 005, 006, 010, 011 or 012. The branches are tested in order, so a kind 1
                    ' = "1" item that has a formula is handled here even if its kind 2 is "001".
                    If ("1".Equals(NStr(rows(0)(7))) AndAlso (CONST_KOUMOKUNAME_KINTAI45ZAN.Equals(NStr(rows(0)(9))) OrElse 0 < DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoKeisanShikiInfoData.Tables(0).Select(String.Format("KoumokuID = {0}", NStr(rows(0)(8)))).Length)) OrElse
                       ("6".Equals(NStr(rows(0)(7))) AndAlso ("005".Equals(NStr(rows(0)(12))) OrElse
                                                              "006".Equals(NStr(rows(0)(12))) OrElse
                                                              "010".Equals(NStr(rows(0)(12))) OrElse
                                                              "011".Equals(NStr(rows(0)(12))) OrElse
                                                              "012".Equals(NStr(rows(0)(12))))) Then
                        '計算項目
                        txtKintaiCode(i).IsOverWrite = False
                        ' Calculated items cannot be overwritten. Both the name and the code box
                        ' get the same fixed shade so the pair stands out from input slots.
                        txtKintaiCode(i).UseOverWrite = False
                        txtKintaiCode(i).ReadOnly = True
                        txtKintaiCode(i).BackColor = Color.FromArgb(220, 210, 255)
                        txtKintaiName(i).BackColor = Color.FromArgb(220, 210, 255)
                    ElseIf "2".Equals(NStr(rows(0)(7))) OrElse
                           ("6".Equals(NStr(rows(0)(7))) AndAlso ("001".Equals(NStr(rows(0)(12))) OrElse
                                                                  "002".Equals(NStr(rows(0)(12))) OrElse
                                                                  "007".Equals(NStr(rows(0)(12))) OrElse
                                                                  "008".Equals(NStr(rows(0)(12))))) OrElse
                           ("1".Equals(NStr(rows(0)(7))) AndAlso "001".Equals(NStr(rows(0)(12)))) Then
                        ' Overwritable items take their overwrite state from column 11 and get two
                        ' different shades: one for an overwritten value and one for a value that
                        ' is not overwritten.
                        txtKintaiCode(i).IsOverWrite = NBool(rows(0)(11))
                        txtKintaiCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                        txtKintaiCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                        txtKintaiCode(i).UseOverWrite = True
                    Else
                        ' For every other item, the overwrite state still comes from column 11,
                        ' but both shades are set to white only when the value is overwritten.
                        ' Otherwise the shades are left as they were.
                        txtKintaiCode(i).IsOverWrite = NBool(rows(0)(11))
                        If txtKintaiCode(i).IsOverWrite Then
                            txtKintaiCode(i).OverWriteBackColor = Color.White
                            txtKintaiCode(i).UseOverWriteBackColor = Color.White
                        End If
                        txtKintaiCode(i).UseOverWrite = True
                    End If

                    'キインプットマスタの計算区分1が"1"で計算区分2が"007"の場合
                    If "1".Equals(NStr(rows(0)(7))) AndAlso "007".Equals(NStr(rows(0)(12))) Then
                        '上書き
                        txtKintaiCode(i).IsOverWrite = NBool(rows(0)(11))
                        ' This step runs after the branch chain. It makes any kind 1 = "1", kind 2
                        ' = "007" item overwritable again, even when the calculated branch matched
                        ' first through a formula. In that case ReadOnly stays True from that
                        ' branch.
                        txtKintaiCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                        txtKintaiCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                        txtKintaiCode(i).UseOverWrite = True
                    End If
                    If "6".Equals(NStr(rows(0)(7))) AndAlso ("001".Equals(NStr(rows(0)(12))) OrElse
                                                             "003".Equals(NStr(rows(0)(12))) OrElse
                                                             "005".Equals(NStr(rows(0)(12)))) Then
                        ' Leave-day items (kind 1 = "6", kind 2 = 001, 003 or 005) show the value
                        ' formatted with CONST_FORMAT_SHOSU_STRING plus a 日 suffix. The Format
                        ' mask is cleared so the text is accepted, and MaxLength is raised to 17
                        ' to fit the suffix.
                        txtKintaiCode(i).Format = String.Empty
                        txtKintaiCode(i).MaxLength = 17
                        txtKintaiCode(i).DBValue = NStr(FormatValue(rows(0)(10), CONST_FORMAT_SHOSU_STRING)) & "日"
                        ' The matching box is kept in a field so other members can reach it later.
                        ' If no slot carries one of these codes, that field is not assigned by
                        ' this method.
                        Select Case NStr(rows(0)(12)) '該当項目が何故か存在していない可能性がある
                            Case "001"
                                '月次有給残
                                m_objZengetsuYukyuZan = txtKintaiCode(i)
                            Case "003"
                                '当月消化
                                m_objTogetsuShoka = txtKintaiCode(i)
                            Case "005"
                                '当月有休残
                                m_objTogetsuYukyuZan = txtKintaiCode(i)
                        End Select
                    ElseIf "6".Equals(NStr(rows(0)(7))) AndAlso ("002".Equals(NStr(rows(0)(12))) OrElse
                                                                 "004".Equals(NStr(rows(0)(12)))) Then
                        '0日以外の計算項目（時間・金額）処理
                        txtKintaiCode(i).Format = String.Empty
                        ' Leave-hour items (kind 2 = 002 or 004) follow the same pattern with an H
                        ' suffix and MaxLength 16.
                        txtKintaiCode(i).MaxLength = 16
                        txtKintaiCode(i).DBValue = NStr(FormatValue(rows(0)(10), CONST_FORMAT_SHOSU_STRING)) & "H"
                        Select Case NStr(rows(0)(12)) '該当項目が何故か存在していない可能性がある
                            Case "002"
                                '前月時間残
                                m_objZengetsuJikanZan = txtKintaiCode(i)
                            Case "004"
                                '当月時間消化
                                m_objJikanShoka = txtKintaiCode(i)
                        End Select
                    ElseIf "6".Equals(NStr(rows(0)(7))) AndAlso "006".Equals(NStr(rows(0)(12))) Then
                        ' The remaining-hours item is shown as whole hours followed by days and
                        ' hours, split using m_YuukyuKanzanJikan as hours per day. MaxLength 100
                        ' leaves room for the composite text.
                        txtKintaiCode(i).Format = String.Empty
                        txtKintaiCode(i).MaxLength = 100
                        Dim timeVal As Decimal = NDec(rows(0)(10))
                        ' A zero hours-per-day value would make the Decimal division and Mod throw
                        ' DivideByZeroException, so in that case only a formatted 0 is shown.
                        If m_YuukyuKanzanJikan = 0 Then
                            txtKintaiCode(i).DBValue = FormatValue(0, CONST_FORMAT_SHOSU_STRING)
                        Else
                            ' Each part is floored. For example, timeVal 20.5 with 8 hours per day
                            ' gives "20(2日4H)": Floor(20.5) = 20, Floor(20.5 / 8) = 2, and
                            ' Floor(20.5 Mod 8) = Floor(4.5) = 4.
                            txtKintaiCode(i).DBValue = String.Format("{0}({1}日{2}H)",
                                                                     Math.Floor(timeVal),
                                                                     Math.Floor(timeVal / m_YuukyuKanzanJikan),
                                                                     Math.Floor(timeVal Mod m_YuukyuKanzanJikan))
                        End If
                        ' The reference is stored whether or not the split text was produced.
                        m_objTogetsuJikanZan = txtKintaiCode(i)
                    Else
                        '他のキー入力項目は全て数字とする
                        txtKintaiCode(i).Format = "9#"
                        txtKintaiCode(i).MaxLength = 15

                        txtKintaiCode(i).DBValue = FormatValue(rows(0)(10), CONST_FORMAT_SHOSU_STRING)
                    End If
                    ' Every slot that has a master row joins the tab order.
                    txtKintaiCode(i).TabStop = True
                Else
                    ' A slot with no master row is blanked: the name is empty, the value is
                    ' DBNull, it is removed from the tab order, shaded grey, and both boxes are
                    ' made read-only.
                    txtKintaiName(i).DBValue = String.Empty
                    txtKintaiCode(i).DBValue = DBNull.Value
                    txtKintaiCode(i).TabStop = False
                    txtKintaiCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtKintaiName(i).ReadOnly = True
                    txtKintaiCode(i).ReadOnly = True
                End If
                ' This runs for both outcomes. Any code box whose background ends up white has
                ' overwriting turned off.
                If txtKintaiCode(i).BackColor.ToArgb() = Color.White.ToArgb() Then
                    txtKintaiCode(i).UseOverWrite = False
                End If
            Next

            'シキュー設定
            For i As Integer = LBound(txtShikyuName) To UBound(txtShikyuName) - 1
                ' Payment slot i maps to KoumokuLayoutID 2 followed by i + 1 in two digits; for
                ' example, slot 0 looks for 201. The loop stops one short of UBound, keeping the
                ' total slot filled above.
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.Select(String.Format("KoumokuLayoutID = 2{0:D2}", i + 1))
                If 0 < rows.Length Then
                    txtShikyuName(i).DBValue = DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuDisplayName
                    ' Amount boxes are limited to 14 characters.
                    txtShikyuCode(i).MaxLength = 14
                    '2012/04/03 時間項目については通勤費（時間）とその他の時間項目を判定する
                    If "002".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuZokuseiCode)) Then
                        ' For attribute 002 (commute time), the shown value is the header's
                        ' NTsukinIkkatsuShikyu rather than the row's own setting value. The value
                        ' is only set when the header table has a row.
                        Dim tsukinTime As Decimal
                        If DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows.Count > 0 Then
                            tsukinTime = NDec(DirectCast(DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow).NTsukinIkkatsuShikyu)
                            txtShikyuCode(i).DBValue = FormatValue(tsukinTime, CONST_FORMAT_STRING)
                        End If
                    Else
                        txtShikyuCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    End If
                    '総支給項目通勤費（金額）、通勤費（時間（賃率は0））を対象とし、自動設定と判定にする
                    If "0".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuKeisanKbn)) OrElse
                    "002".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuZokuseiCode)) AndAlso blnGanrakuCalc Then
                        ' AndAlso binds tighter than OrElse, so this matches calculation kind "0"
                        ' on its own, or attribute 002 when blnGanrakuCalc is True. Matching rows
                        ' get white shades, and their NKoumokuSetteichiKbn is written as 1 in the
                        ' dataset itself. That write makes IsOverWrite True below and stays in
                        ' meisaiData after the method returns.
                        txtShikyuCode(i).OverWriteBackColor = Color.White
                        txtShikyuCode(i).UseOverWriteBackColor = Color.White
                        DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuSetteichiKbn = 1
                    Else
                        ' All other payment items get the two overwrite shades, and their
                        ' NKoumokuSetteichiKbn in the dataset is left unchanged.
                        txtShikyuCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                        txtShikyuCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                    End If
                    txtShikyuCode(i).TabStop = True
                    ' The value is read after the possible write above, so automatically set rows
                    ' always appear as overwritten.
                    txtShikyuCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuSetteichiKbn)
                    txtShikyuCode(i).UseOverWrite = True

                    ' Records each slot's calculation kind under the same index as the text box,
                    ' for use elsewhere in the class.
                    shikyuKeisanKbn(i) = NStr(DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuKeisanKbn)
                Else
                    ' A payment slot with no row is greyed, removed from the tab order and locked;
                    ' its name and value are not cleared here.
                    txtShikyuCode(i).TabStop = False
                    txtShikyuCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtShikyuName(i).ReadOnly = True
                    txtShikyuCode(i).ReadOnly = True
                End If
                ' A white code box, whichever branch produced it, has overwriting turned off.
                If txtShikyuCode(i).BackColor.ToArgb() = Color.White.ToArgb() Then
                    txtShikyuCode(i).UseOverWrite = False
                End If
            Next

            '控除設定
            For i As Integer = LBound(txtKojoName) To 5
                ' Deduction slots 0 to 5 map to KoumokuLayoutID 301 to 306. Slot 6 is the fixed
                ' statutory subtotal set above.
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i + 1))
                If 0 < rows.Length Then
                    txtKojoName(i).DBValue = DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuDisplayName
                    txtKojoCode(i).MaxLength = 14
                    txtKojoCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    ' Shades are set only for attributes outside 001, 002, 003, 004, 006, 007 and
                    ' 008. Rows with those attributes keep whatever overwrite shades the box
                    ' already had.
                    If Not "001".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "002".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "003".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "004".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "006".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "007".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "008".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) Then

                        ' Calculation kind "0" is treated as automatically set: the shades are
                        ' white and NKoumokuSetteichiKbn is written as 1 in the dataset, so the
                        ' IsOverWrite assignment below reads True.
                        If "0".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuKeisanKbn)) Then
                            txtKojoCode(i).OverWriteBackColor = Color.White
                            txtKojoCode(i).UseOverWriteBackColor = Color.White
                            DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichiKbn = 1
                        Else
                            txtKojoCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                            txtKojoCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                        End If
                    End If
                    ' A deduction with attribute 008 is locked when column 25 of the caller's row
                    ' is "0". Every other found deduction is unlocked explicitly.
                    If "008".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                        "0".Equals(NStr(row(25))) Then   '全員Flg0
                        txtKojoCode(i).ReadOnly = True
                    Else
                        txtKojoCode(i).ReadOnly = False
                    End If
                    txtKojoCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichiKbn)
                    txtKojoCode(i).UseOverWrite = True
                    txtKojoCode(i).TabStop = True

                    ' kojoKeisanKbn uses the same index as the slot for slots 0 to 5.
                    kojoKeisanKbn(i) = NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuKeisanKbn)
                Else
                    txtKojoCode(i).TabStop = False
                    txtKojoCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtKojoName(i).ReadOnly = True
                    txtKojoCode(i).ReadOnly = True
                End If
                ' This loop tests OverWriteBackColor, not BackColor, so slots given white shades
                ' in the calculation-kind "0" branch lose overwriting here.
                If txtKojoCode(i).OverWriteBackColor.ToArgb() = Color.White.ToArgb() Then
                    txtKojoCode(i).UseOverWrite = False
                End If
            Next

            Dim j As Integer
            '扶養（特定）（障害者老親等）（所得税率）
            For j = 7 To 8
                ' Slots 7 and 8 map to KoumokuLayoutID 308 and 309. Slot 9 is skipped because it
                ' holds the dependents count set from the header.
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", j + 1))
                If 0 < rows.Length Then
                    txtKojoName(j).DBValue = DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuDisplayName
                    txtKojoCode(j).MaxLength = 14
                    txtKojoCode(j).DBValue = FormatValue(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    If Not "001".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "002".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "003".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "004".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "006".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "007".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "008".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) Then

                        If "0".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuKeisanKbn)) Then
                            txtKojoCode(j).OverWriteBackColor = Color.White
                            txtKojoCode(j).UseOverWriteBackColor = Color.White
                            DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichiKbn = 1
                        Else
                            txtKojoCode(j).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                            txtKojoCode(j).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                        End If
                    End If
                    If "008".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                        "0".Equals(NStr(row(25))) Then    '全員Flg0
                        txtKojoCode(j).ReadOnly = True
                    Else
                        txtKojoCode(j).ReadOnly = False
                    End If
                    txtKojoCode(j).IsOverWrite = NBool(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichiKbn)
                    txtKojoCode(j).UseOverWrite = True
                    txtKojoCode(j).TabStop = True
                    ' Here the calculation kind is stored one index higher than the slot: slot 7
                    ' goes to index 8, and slot 8 goes to index 9.
                    kojoKeisanKbn(j + 1) = NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuKeisanKbn)
                Else
                    ' Unlike the neighbouring loops, this loop has no white-background check after
                    ' it, so UseOverWrite on these two slots is left as set above.
                    txtKojoCode(j).TabStop = False
                    txtKojoCode(j).BackColor = Color.FromArgb(237, 242, 242)
                    txtKojoName(j).ReadOnly = True
                    txtKojoCode(j).ReadOnly = True
                End If
            Next

            '欠勤、遅刻、早退
            For i As Integer = 10 To 29 ' 欠勤、遅刻、早退 の描画 時間、金額、日数の表示は計算された値が入る
                ' Slots 10 to 29 use the slot number itself, not slot + 1, so slot 10 looks for
                ' 310 and slot 29 looks for 329.
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i))
                If 0 < rows.Length Then
                    txtKojoName(i).DBValue = DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuDisplayName
                    txtKojoCode(i).MaxLength = 14
                    txtKojoCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    If Not "001".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "002".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "003".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "004".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "006".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "007".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "008".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) Then

                        If "0".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuKeisanKbn)) Then
                            txtKojoCode(i).OverWriteBackColor = Color.White
                            txtKojoCode(i).UseOverWriteBackColor = Color.White
                            DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichiKbn = 1
                        Else
                            txtKojoCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                            txtKojoCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                        End If
                    End If
                    If "008".Equals(NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                        "0".Equals(NStr(row(25))) Then    '全員Flg0
                        txtKojoCode(i).ReadOnly = True
                    Else
                        txtKojoCode(i).ReadOnly = False
                    End If
                    txtKojoCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichiKbn)
                    txtKojoCode(i).UseOverWrite = True
                    txtKojoCode(i).TabStop = True

                    ' Calculation kinds for these slots are stored at slot + 9, filling indexes 19
                    ' to 38, so kojoKeisanKbn needs at least 39 elements.
                    kojoKeisanKbn(i + 9) = NStr(DirectCast(rows(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuKeisanKbn)
                Else
                    txtKojoCode(i).TabStop = False
                    txtKojoCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtKojoName(i).ReadOnly = True
                    txtKojoCode(i).ReadOnly = True
                End If
                If txtKojoCode(i).BackColor.ToArgb() = Color.White.ToArgb() Then
                    txtKojoCode(i).UseOverWrite = False
                End If
            Next

            ' Index 32 was also written by the loop above for slot 23 (23 + 9). This line
            ' overrides it with "0". The adjustment box, slot 32, is given a white background.
            kojoKeisanKbn(32) = "0"
            txtKojoCode(32).BackColor = Color.White

            'その他
            For i As Integer = 0 To 1
                ' The two other-adjustment slots map to KoumokuLayoutID 401 and 402. They get no
                ' calculation-kind or shade handling at this stage.
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.Select(String.Format("KoumokuLayoutID = 4{0:D2}", i + 1))
                If 0 < rows.Length Then

                    txtChoseiName(i).DBValue = DirectCast(rows(0), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow).NKoumokuDisplayName
                    txtChoseiCode(i).MaxLength = 14
                    txtChoseiCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    txtChoseiCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow).NKoumokuSetteichiKbn)
                    txtChoseiCode(i).UseOverWrite = True
                    txtChoseiCode(i).TabStop = True

                Else
                    txtChoseiCode(i).TabStop = False
                    txtChoseiCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtChoseiName(i).ReadOnly = True
                    txtChoseiCode(i).ReadOnly = True

                End If
            Next

            '通勤費（時間）を設定する
            rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.Select("KoumokuZokuseiCode = '002'")
            ' The monthly commute box shows the setting value of the first payment row with
            ' attribute 002, wherever it sits in the layout. It shows DBNull when there is no such
            ' row; the label is set either way.
            If 0 < rows.Length Then
                txtTsukinhiName.DBValue = "通勤費/月"
                txtTsukinhiCode.DBValue = DirectCast(rows(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuSetteichi
            Else
                txtTsukinhiName.DBValue = "通勤費/月"
                txtTsukinhiCode.DBValue = DBNull.Value
            End If

            'キインプット色付け
            For i As Integer = LBound(txtKintaiName) To UBound(txtKintaiName)
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyShainKyuyoInfoData.Tables(0).Select(String.Format("KoumokuLayoutID = 1{0:D2}", i + 1))
                ' Colouring depends only on whether the box holds a value, so blank key-input
                ' slots keep the shades given above.
                If txtKintaiCode(i).DBValue IsNot DBNull.Value Then setColor(txtKintaiCode(i))
            Next

            'シキュー色付け
            For i As Integer = LBound(txtShikyuName) To UBound(txtShikyuName)
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.Select(String.Format("KoumokuLayoutID = 2{0:D2}", i + 1))
                ' This pass runs up to UBound, so it also reaches the total slot, which was
                ' already coloured above when it held a value.
                If txtShikyuCode(i).DBValue IsNot DBNull.Value Then setColor(txtShikyuCode(i))
            Next

            '控除色付け
            For i As Integer = LBound(txtKojoName) To UBound(txtKojoName)
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i + 1))
                ' Every deduction slot is covered, including the fixed totals and the dependents
                ' text in slot 9.
                If txtKojoCode(i).DBValue IsNot DBNull.Value Then setColor(txtKojoCode(i))
            Next

            'その他色付け
            For i As Integer = 0 To 1
                rows = DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.Select(String.Format("KoumokuLayoutID = 4{0:D2}", i + 1))
                ' Adjustment slots that hold a value have overwriting turned off. After setColor
                ' runs, all three of their backgrounds are reset to white.
                If txtChoseiCode(i).DBValue IsNot DBNull.Value Then
                    txtChoseiCode(i).UseOverWrite = False
                    setColor(txtChoseiCode(i))
                    txtChoseiCode(i).BackColor = Color.White
                    txtChoseiCode(i).OverWriteBackColor = Color.White
                    txtChoseiCode(i).UseOverWriteBackColor = Color.White
                End If
            Next

            '自動論理チェック用
            If loadFlg Then
                ' The snapshot is taken only while loadFlg is set, and loadFlg is cleared at the
                ' end of this block, so later calls do not refresh it. kyzan and syozan take the
                ' setting values of the previous-balance rows with attribute 001 and 002; if
                ' several rows share an attribute, the last one wins.
                Dim kyzan As Decimal = 0 '給与（月次有給残）
                Dim syozan As Decimal = 0 '所定（時間運算）
                For Each m As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In DirectCast(meisaiData, NkyKyuyoMeisaiInputResultData).NkyZenYukyuZanData.T_NkyKyuyoMeisaiKintai
                    If m.KoumokuZokuseiCode.Equals("001") Then
                        kyzan = m.KoumokuSetteichi
                    ElseIf m.KoumokuZokuseiCode.Equals("002") Then
                        syozan = m.KoumokuSetteichi
                    End If
                Next

                For i As Integer = 0 To txtKintaiCode.Length - 1
                    ' The boxes holding the previous month's leave-day and leave-hour balances are
                    ' compared by reference. For those two boxes, the raw decimal balances are
                    ' stored instead of their suffixed display text, and every other key-input box
                    ' stores its DBValue.
                    If txtKintaiCode(i) Is m_objZengetsuYukyuZan Then
                        tempKidaiDbValue(i) = kyzan
                    ElseIf txtKintaiCode(i) Is m_objZengetsuJikanZan Then
                        tempKidaiDbValue(i) = syozan
                    Else
                        tempKidaiDbValue(i) = txtKintaiCode(i).DBValue
                    End If
                Next
                ' Payment and deduction values are copied exactly as shown, including the fixed
                ' total boxes.
                For i As Integer = 0 To txtShikyuCode.Length - 1
                    tempShikyuDbValue(i) = txtShikyuCode(i).DBValue
                Next
                For i As Integer = 0 To txtKojoCode.Length - 1
                    tempKojoDbValue(i) = txtKojoCode(i).DBValue
                Next
                loadFlg = False
            End If

            '簡易給与明細（キインプット）
            If Me(CONST_GET_KANIYOSHIKIKBN_MEISAI) Then
                ' When the simplified-layout setting returned by the class's default property is
                ' on, key inputs 10 to 35, payments 10, 11, 21 and 22, and deductions 17 to 30 are
                ' disabled. The arrays must therefore reach those indexes.
                For i As Integer = 10 To 35
                    txtKintaiCode(i).Enabled = False
                Next

                For i As Integer = 10 To 11
                    txtShikyuCode(i).Enabled = False
                Next
                For i As Integer = 21 To 22
                    txtShikyuCode(i).Enabled = False
                Next
                For i As Integer = 17 To 30
                    txtKojoCode(i).Enabled = False
                Next

                '24.6.10 add start -----
                '新表示
                pnlKaniKintai1.Visible = True
                pnlKaniKintai2.Visible = True
                pnlKaniKintai3.Visible = True
                pnlKaniShikyu1.Visible = True
                pnlKaniShikyu2.Visible = True
                pnlKaniKojo1.Visible = True
                pnlKaniKojo2.Visible = True
                '24.6.10 add  End  -----

            Else
                ' The seven simplified-layout panels are shown or hidden together, always matching
                ' the simplified-layout setting.
                pnlKaniKintai1.Visible = False
                pnlKaniKintai2.Visible = False
                pnlKaniKintai3.Visible = False
                pnlKaniShikyu1.Visible = False
                pnlKaniShikyu2.Visible = False
                pnlKaniKojo1.Visible = False
                pnlKaniKojo2.Visible = False
            End If
        Else
            '賞与 
            With DirectCast(meisaiData, NkyShoyoMeisaiInputResultData)
                ' Bonus header record. As on the salary path, Rows(0) assumes the header table is
                ' not empty.
                Dim meisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow = DirectCast(.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Rows(0), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow)

                lblBukaName.Text = NStr(meisai.NBukaCode) & " " & NStr(meisai.NBukaName)
                txtShainCode.DBValue = meisai.NShainCode
                lblShainName.Text = NStr(meisai.NShainName)

                '値の設定（扶養）
                txtKojoName(8).DBValue = "扶養"
                ' On the bonus layout the dependents count uses deduction slot 8, and slot 9 holds
                ' the tax rate. Both are display-only and are coloured only when a value exists.
                txtKojoCode(8).ReadOnly = True
                If meisai.NFuyosu Is DBNull.Value Then
                    txtKojoCode(8).DBValue = "0人"
                Else
                    txtKojoCode(8).DBValue = NStr(FormatValue(meisai.NFuyosu, CONST_FORMAT_STRING)) & "人"
                    setColor(txtKojoCode(8))
                End If

                '値の設定（所得税率）
                txtKojoName(9).DBValue = "税率"
                txtKojoCode(9).ReadOnly = True
                ' The rate is shown only when NShotokuSanshutsuKbn is "0" and a rate is present.
                ' It is formatted with the pattern #0.000 and followed by a full-width percent
                ' sign; in every other case the box is DBNull.
                If "0".Equals(NStr(meisai.NShotokuSanshutsuKbn)) Then
                    If meisai.NShotokuZeiRitsu Is DBNull.Value Then
                        txtKojoCode(9).DBValue = DBNull.Value
                    Else
                        txtKojoCode(9).DBValue = NStr(FormatValue(meisai.NShotokuZeiRitsu, "#0.000")) & "％"
                        setColor(txtKojoCode(9))
                    End If
                Else
                    txtKojoCode(9).DBValue = DBNull.Value
                End If

                lblKoyouKbn.Text = NStr(meisai.NKoyouKbnName)

                isUserAction = False

                ' The lock and auto-exclusion checkboxes are set the same way as on the salary
                ' path, with isUserAction lowered around them.
                If Not NBool(meisai.NLockFlg) Then
                    chkLockFlg.Checked = False
                Else
                    chkLockFlg.Checked = True
                End If
                If Not NBool(meisai.NJidoTaishogaiFlg) Then
                    chkJidoTaishogaiFlg.Checked = False
                Else
                    chkJidoTaishogaiFlg.Checked = True
                End If

                isUserAction = True

                'コメント
                txtComment.DBValue = meisai.NComment

                '源泉税率1
                If "0".Equals(NStr(meisai.NShotokuSanshutsuKbn)) Then
                    ' NShotokuSanshutsuKbn "0" leaves the note empty, "1" shows 前月給与10倍超, and any
                    ' other value shows 前月給与なし.
                    lblGensenZeiRitsu1.Text = String.Empty
                Else
                    If "1".Equals(NStr(meisai.NShotokuSanshutsuKbn)) Then
                        lblGensenZeiRitsu1.Text = "前月給与10倍超"
                    Else
                        lblGensenZeiRitsu1.Text = "前月給与なし"
                    End If
                End If

                '源泉税率2
                If "0".Equals(NStr(meisai.NShotokuSanshutsuKbn)) Then
                    ' The rate group box is shown only for a kind other than "0". Its text depends
                    ' on whether a rate exists and whether NKojo is positive. With no rate, a
                    ' positive NKojo gives "所得税率：-" plus the formatted amount and 円, and otherwise
                    ' the text is empty. With a rate, the rate is followed by % and, when NKojo is
                    ' positive, by "-" plus the formatted amount and 円.
                    gpbGensenZeiRitsu.Visible = False
                Else
                    gpbGensenZeiRitsu.Visible = True
                    If meisai.NShotokuZeiRitsu Is DBNull.Value Then
                        If 0 < NDec(meisai.NKojo) Then
                            lblGensenZeiRitsu2.Text = String.Format("所得税率：-{0}円", FormatValue(NDec(meisai.NKojo), CONST_FORMAT_STRING))
                        Else
                            lblGensenZeiRitsu2.Text = String.Empty
                        End If
                    Else
                        ' The rate is shown with the Decimal's default text here, not the #0.000
                        ' pattern used in the rate box.
                        Dim zeiRitsu As Decimal = NDec(meisai.NShotokuZeiRitsu)
                        If 0 < NDec(meisai.NKojo) Then
                            lblGensenZeiRitsu2.Text = String.Format("所得税率：{0}%-{1}円", zeiRitsu, FormatValue(NDec(meisai.NKojo), CONST_FORMAT_STRING))
                        Else
                            lblGensenZeiRitsu2.Text = String.Format("所得税率：{0}%", zeiRitsu)
                        End If
                    End If
                End If

                ' The bonus period text is built by direct concatenation of m_ShoyoKikan with the
                ' label and ヶ月.
                lblShoyoKikan.Text = "賞与期間：" & m_ShoyoKikan & "ヶ月"

                '値の設定（総支給額）
                txtShikyuName(UBound(txtShikyuName)).DBValue = "総支給額"
                ' The bonus path reads NTotalShikyu. The bonus colouring loop below stops one
                ' short of this slot, so this method never calls setColor on the bonus total.
                txtShikyuCode(UBound(txtShikyuCode)).DBValue = FormatValue(meisai.NTotalShikyu, CONST_FORMAT_STRING)
                txtShikyuCode(UBound(txtShikyuCode)).ReadOnly = True

                ' Fixed bonus deduction slots are 6, 16, 17 and 18, not the salary path's 6, 31,
                ' 32 and 33. Slot 17, the adjustment, stays editable.
                txtKojoName(6).DBValue = "法定控除計"
                txtKojoCode(6).DBValue = FormatValue(meisai.NShahoKei, CONST_FORMAT_STRING)
                setColor(txtKojoCode(6))
                txtKojoCode(6).ReadOnly = True

                txtKojoName(16).DBValue = "控除合計"
                txtKojoCode(16).DBValue = FormatValue(meisai.NKojoGokei, CONST_FORMAT_STRING)
                txtKojoCode(16).ReadOnly = True
                setColor(txtKojoCode(16))

                txtKojoName(17).DBValue = "調整"
                txtKojoCode(17).DBValue = FormatValue(meisai.NChosei, CONST_FORMAT_STRING)
                setColor(txtKojoCode(17))

                txtKojoName(18).DBValue = "控除総計"
                txtKojoCode(18).DBValue = FormatValue(meisai.NKojoSokei, CONST_FORMAT_STRING)
                setColor(txtKojoCode(18))

                txtKojoCode(18).ReadOnly = True

                txtSashihikiShikyuName.DBValue = "差引支給額"
                txtSashihikiShikyuCode.DBValue = FormatValue(meisai.NSashihikiShikyu, CONST_FORMAT_STRING)
                ' The annual total is cut to whole thousands toward zero by flooring its absolute
                ' value and restoring the sign. For example, 1,234,567 gives 1,234,000, and
                ' -1,234,567 gives -1,234,000, where a plain Floor would give -1,235,000. The
                ' arithmetic is done in Integer, so the result must fit Integer range.
                Dim minus As Integer = 1
                If NDec(meisai.NNenTotalShikyu) < 0 Then
                    minus = -1
                End If
                'マイナス対応
                Dim fix1000 As Integer = NInt(Math.Floor(NDec(meisai.NNenTotalShikyu) * minus / 1000)) * 1000 * minus
                lblShoyoCount.Text = NStr(FormatValue(fix1000, CONST_FORMAT_STRING)) & "円"

                ' The unregistered marker follows the same rule as on the salary path.
                If Not isSaikeisan Then lblMitoroku.Visible = Not (MeisaiTorokuHoshiki OrElse meisai.MeisaiMakingKbn)

                '2012/03/28 再計算隠し機能追加
                If isSpecialKojoVisible Then
                    ' The monthly tax-reduction boxes are handled exactly as on the salary path.
                    txtGetsujiGenzeiGakuName.Visible = True
                    txtGetsujiGenzeiGakuCode.Visible = True
                    txtGetsujiGenzeiZanName.Visible = True
                    txtGetsujiGenzeiZanCode.Visible = True

                    txtGetsujiGenzeiGakuName.DBValue = "月次減税額"
                    txtGetsujiGenzeiGakuCode.DBValue = meisai.GetsujiGenzeiGaku
                    txtGetsujiGenzeiZanName.DBValue = "月次減税残"
                    txtGetsujiGenzeiZanCode.DBValue = meisai.GetsujiGenzeiZan
                Else
                    txtGetsujiGenzeiGakuName.Visible = False
                    txtGetsujiGenzeiGakuCode.Visible = False
                    txtGetsujiGenzeiZanName.Visible = False
                    txtGetsujiGenzeiZanCode.Visible = False
                End If

                meisai = Nothing
            End With

            'シキュー設定
            For i As Integer = LBound(txtShikyuName) To UBound(txtShikyuName) - 1
                ' Bonus payment slots map to 201 and up, as on the salary path, without the
                ' commute-time special case. Calculation kind "0" only whitens the shades; it does
                ' not write NKoumokuSetteichiKbn back.
                rows = DirectCast(meisaiData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu.Select(String.Format("KoumokuLayoutID = 2{0:D2}", i + 1))
                If 0 < rows.Length Then

                    txtShikyuName(i).DBValue = DirectCast(rows(0), NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow).NKoumokuDisplayName
                    txtShikyuCode(i).MaxLength = 14
                    txtShikyuCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    If "0".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow).NKoumokuKeisanKbn)) Then
                        txtShikyuCode(i).OverWriteBackColor = Color.White
                        txtShikyuCode(i).UseOverWriteBackColor = Color.White
                    Else
                        txtShikyuCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                        txtShikyuCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                    End If
                    txtShikyuCode(i).TabStop = True
                    txtShikyuCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow).NKoumokuSetteichiKbn)
                    txtShikyuCode(i).UseOverWrite = True
                Else
                    txtShikyuCode(i).TabStop = False
                    txtShikyuCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtShikyuName(i).ReadOnly = True
                    txtShikyuCode(i).ReadOnly = True
                End If
                If txtShikyuCode(i).BackColor.ToArgb() = Color.White.ToArgb() Then
                    txtShikyuCode(i).UseOverWrite = False
                End If
            Next


            '控除設定
            For i As Integer = LBound(txtKojoName) To 5
                ' Bonus deduction slots 0 to 5 map to 301 to 306. The excluded attribute list has
                ' no 008 and there is no lock rule, unlike the salary path, and calculation kinds
                ' are not recorded in kojoKeisanKbn.
                rows = DirectCast(meisaiData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i + 1))
                If 0 < rows.Length Then
                    txtKojoName(i).DBValue = DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuDisplayName
                    txtKojoCode(i).MaxLength = 14
                    txtKojoCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    If Not "001".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "002".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "003".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "004".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "006".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "007".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) Then
                        If "0".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuKeisanKbn)) Then
                            txtKojoCode(i).OverWriteBackColor = Color.White
                            txtKojoCode(i).UseOverWriteBackColor = Color.White
                        Else
                            txtKojoCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                            txtKojoCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                        End If
                    End If
                    txtKojoCode(i).TabStop = True

                    txtKojoCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuSetteichiKbn)
                    txtKojoCode(i).UseOverWrite = True
                Else
                    txtKojoCode(i).TabStop = False
                    txtKojoCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtKojoName(i).ReadOnly = True
                    txtKojoCode(i).ReadOnly = True
                End If
                If txtKojoCode(i).BackColor.ToArgb() = Color.White.ToArgb() Then
                    txtKojoCode(i).UseOverWrite = False
                End If
            Next

            ' A single-slot loop: slot 7 maps to KoumokuLayoutID 308.
            For i As Integer = 7 To 7
                rows = DirectCast(meisaiData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i + 1))
                If 0 < rows.Length Then
                    txtKojoName(i).DBValue = DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuDisplayName
                    txtKojoCode(i).MaxLength = 14
                    txtKojoCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    If Not "001".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "002".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "003".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "004".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "006".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "007".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) Then

                        If "0".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuKeisanKbn)) Then
                            txtKojoCode(i).OverWriteBackColor = Color.White
                            txtKojoCode(i).UseOverWriteBackColor = Color.White
                        Else
                            txtKojoCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                            txtKojoCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                        End If
                    End If
                    txtKojoCode(i).TabStop = True
                    txtKojoCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuSetteichiKbn)
                    txtKojoCode(i).UseOverWrite = True
                Else
                    txtKojoCode(i).TabStop = False
                    txtKojoCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtKojoName(i).ReadOnly = True
                    txtKojoCode(i).ReadOnly = True
                End If
            Next

            ' Slots 10 to 15 use slot - 1, so KoumokuLayoutID 309 to 314 fill the slots after the
            ' dependents box (8) and the tax-rate box (9).
            For i As Integer = 10 To 15
                rows = DirectCast(meisaiData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i - 1))
                If 0 < rows.Length Then
                    txtKojoName(i).DBValue = DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuDisplayName
                    txtKojoCode(i).MaxLength = 14
                    txtKojoCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    If Not "001".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "002".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "003".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "004".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "006".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) AndAlso
                         Not "007".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuZokuseiCode)) Then

                        If "0".Equals(NStr(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuKeisanKbn)) Then
                            txtKojoCode(i).OverWriteBackColor = Color.White
                            txtKojoCode(i).UseOverWriteBackColor = Color.White
                        Else
                            txtKojoCode(i).OverWriteBackColor = Color.FromArgb(216, 228, 187)
                            txtKojoCode(i).UseOverWriteBackColor = Color.FromArgb(216, 228, 248)
                        End If
                    End If
                    txtKojoCode(i).TabStop = True
                    txtKojoCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NKoumokuSetteichiKbn)
                    txtKojoCode(i).UseOverWrite = True
                Else
                    txtKojoCode(i).TabStop = False
                    txtKojoCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtKojoName(i).ReadOnly = True
                    txtKojoCode(i).ReadOnly = True
                End If
                If txtKojoCode(i).BackColor.ToArgb() = Color.White.ToArgb() Then
                    txtKojoCode(i).UseOverWrite = False
                End If
            Next

            'その他
            txtKojoCode(17).BackColor = Color.White
            ' The bonus adjustment box, slot 17, is given a white background just before the two
            ' other-adjustment slots (401 and 402) are filled.
            For i As Integer = 0 To 1
                rows = DirectCast(meisaiData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota.Select(String.Format("KoumokuLayoutID = 4{0:D2}", i + 1))
                If 0 < rows.Length Then

                    txtChoseiName(i).DBValue = DirectCast(rows(0), NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow).NKoumokuDisplayName
                    txtChoseiCode(i).MaxLength = 14
                    txtChoseiCode(i).DBValue = FormatValue(DirectCast(rows(0), NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow).NKoumokuSetteichi, CONST_FORMAT_STRING)
                    txtChoseiCode(i).IsOverWrite = NBool(DirectCast(rows(0), NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow).NKoumokuSetteichiKbn)
                    txtChoseiCode(i).UseOverWrite = True
                    txtChoseiCode(i).TabStop = True
                Else
                    txtChoseiCode(i).TabStop = False
                    txtChoseiCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtChoseiName(i).ReadOnly = True
                    txtChoseiCode(i).ReadOnly = True
                End If
            Next

            'シキュー色付け
            For i As Integer = LBound(txtShikyuName) To UBound(txtShikyuName) - 1
                ' Only slots below the total are coloured on the bonus path.
                rows = DirectCast(meisaiData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu.Select(String.Format("KoumokuLayoutID = 2{0:D2}", i + 1))
                If txtShikyuCode(i).DBValue IsNot DBNull.Value Then setColor(txtShikyuCode(i))
            Next

            '控除色付け
            For i As Integer = LBound(txtKojoName) To UBound(txtKojoName) - 1
                ' The last deduction slot is skipped. Slots 6, 8 and 9 may receive setColor a
                ' second time here.
                rows = DirectCast(meisaiData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i - 1))
                If txtKojoCode(i).DBValue IsNot DBNull.Value Then setColor(txtKojoCode(i))
            Next

            'その他色付け
            For i As Integer = 0 To 1
                rows = DirectCast(meisaiData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota.Select(String.Format("KoumokuLayoutID = 4{0:D2}", i + 1))
                ' Overwriting is turned off for both slots whether or not they hold a value. An
                ' empty slot, even one whose row existed with a DBNull value, is greyed across all
                ' three backgrounds and locked.
                txtChoseiCode(i).UseOverWrite = False
                If txtChoseiCode(i).DBValue IsNot DBNull.Value Then
                    setColor(txtChoseiCode(i))
                    txtChoseiCode(i).BackColor = Color.White
                    txtChoseiCode(i).OverWriteBackColor = Color.White
                    txtChoseiCode(i).UseOverWriteBackColor = Color.White
                Else
                    '初期表示：グレーアウト
                    txtChoseiCode(i).BackColor = Color.FromArgb(237, 242, 242)
                    txtChoseiCode(i).OverWriteBackColor = Color.FromArgb(237, 242, 242)
                    txtChoseiCode(i).UseOverWriteBackColor = Color.FromArgb(237, 242, 242)
                    txtChoseiCode(i).ReadOnly = True
                End If
            Next
            '自動論理チェック用
            If loadFlg Then
                ' The bonus snapshot covers only payment and deduction values, because this path
                ' does not fill the key-input boxes.
                For i As Integer = 0 To txtShikyuCode.Length - 1
                    tempShikyuDbValue(i) = txtShikyuCode(i).DBValue
                Next
                For i As Integer = 0 To txtKojoCode.Length - 1
                    tempKojoDbValue(i) = txtKojoCode(i).DBValue
                Next
                loadFlg = False
            End If

        End If

        ' Reached only when no step above has thrown, and marks the end of the fill.
        isSetGamenItem = False
    End Sub
#End Region

End Class
