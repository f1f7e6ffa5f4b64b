Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region "データセット更新処理"

    ''' <summary>
    ''' 画面データからデータセットを更新する。
    ''' </summary>
    ''' <param name="frm">画面</param>
    ''' <remarks></remarks>
    Private Function UpdateDataFromForm(ByVal frm As frmNkyBase) As Boolean
        ' On a failed check nothing in the dataset has been changed yet.
        If (Me.DataCheck(frm) = False) Then
            ' DataCheck receives the same form, and its result is the only way this method returns
            ' False, so every path that gets past this check ends by returning True.
            Return False
        End If

        ' Every row written below is stamped with this user as the last updater.
        Dim userId As String = DirectCast(frm.UserContext, UserContextData).User.UserID

        ' Integer.Equals(Object) is true only when m_kinoKbn holds the Integer 2. Any other
        ' value takes the bonus branch and its cast.
        If (NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) = True) Then
            ' The cast assumes the result object was built as salary input data whenever the
            ' function kind matches; any other type raises InvalidCastException here. Every table
            ' touched in this branch hangs off this one object.
            Dim resultData = DirectCast(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData)

            '給与明細データ
            If (0 < resultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows.Count) Then
                ' Only the first statement row receives the comment, flags and adjustment.
                ' With no row they are dropped without error.
                With DirectCast(resultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)
                    ' The comment is copied as DBValue returns it, without going through
                    ' FormatKingakuValue as the amount fields do.
                    .NComment = txtComment.DBValue
                    ' A checked box is stored as 1 and an unchecked one as 0; the exclusion flag
                    ' and the lock flag are set independently of each other.
                    If (chkJidoTaishogaiFlg.Checked = True) Then
                        .NJidoTaishogaiFlg = 1
                    Else
                        .NJidoTaishogaiFlg = 0
                    End If
                    If (chkLockFlg.Checked = True) Then
                        .NLockFlg = 1
                    Else
                        .NLockFlg = 0
                    End If
                    ' The adjustment amount comes from deduction field 32, which none of the
                    ' deduction loops below reads.
                    .NChosei = Me.FormatKingakuValue(txtKojoCode(32).DBValue, False)
                    ' The updater is stamped here only when a statement row exists; the base-pay
                    ' handling in the payment loop stamps this same first row again.
                    .NLastUpdateUserID = userId
                End With
            End If
            '================================
            '金額設定とは関係なく、明細データ、勤怠データ、単価データをクリアして全データ入れ直す
            '================================
            '給与明細勤怠データ
            resultData.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.Clear()
            '給与明細単価データ
            resultData.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.Clear()
            ' Both tables were cleared above, so every row is added afresh here. A field whose
            ' layout ID matches no info row ends up with no row at all. Field idx selects
            ' layout ID 1 followed by idx + 1 in two digits, for example field 11 selects 112.
            For idx As Integer = NUM_0 To Me.txtKintaiCode.Length - 1
                ' For idx 0 the filter reads "KoumokuLayoutID = 101". It runs against the first
                ' table of the employee info data, not against the statement tables, so the info
                ' rows decide how many rows a field produces, from none upward.
                Dim rows As DataRow() = resultData.NkyShainKyuyoInfoData.Tables(0).Select(String.Format("KoumokuLayoutID = 1{0:D2}", idx + 1))
                For Each row As DataRow In rows
                    ' setteichi is declared per info row, and every path of the selection chain
                    ' below assigns it before FormatKingakuValue reads it.
                    Dim setteichi As Object
                    '勤怠項目区分='1'(時間) or '6'(時間(端数1))なら勤怠データに追加
                    If ("1".Equals(NullReplace.NStr(row(7))) = True) OrElse ("6".Equals(NullReplace.NStr(row(7))) = True) Then
                        Dim rowKintai As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow
                        ' The new row takes the table's schema but stays outside the table until
                        ' it is added at the end of this branch, so a failure while filling it
                        ' leaves no half-filled row in the table.
                        rowKintai = resultData.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.NewT_NkyKyuyoMeisaiKintaiRow()

                        ' Columns 0 to 9 are copied in the same order to the same fields on both
                        ' attendance and unit-price rows.
                        rowKintai.NJimushoID = row(0)
                        rowKintai.NNaibuID = row(1)

                        rowKintai.NTsuki = row(2)
                        rowKintai.NKai = row(3)

                        rowKintai.NKanriID = row(4)

                        rowKintai.NKoyouKbnID = row(5)

                        ' The layout ID comes from the info row, so it equals the filter value,
                        ' for example 112 for field 11.
                        rowKintai.NKoumokuLayoutID = row(6)
                        rowKintai.NKoumokuKbn = row(7)
                        rowKintai.NKoumokuID = row(8)
                        rowKintai.NKoumokuDisplayName = row(9)

                        '表示期间控制チェック
                        '【前月残】 【当月一括】 【当月家族】 【当月養育】 【当月遺族】
                        If (Me.m_objZengetsuYukyuZan IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objZengetsuYukyuZan.Name) = True) Then
                            ' Day-based balances lose the day character before formatting, so "3日"
                            ' becomes "3".
                            setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("日", String.Empty)
                        ElseIf (Me.m_objTogetsuShoka IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objTogetsuShoka.Name) = True) Then
                            setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("日", String.Empty)
                        ElseIf (Me.m_objTogetsuYukyuZan IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objTogetsuYukyuZan.Name) = True) Then
                            setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("日", String.Empty)
                        Else
                            ' Hour-based balances lose the "H" suffix, so "7.5H" becomes "7.5".
                            If (Me.m_objZengetsuJikanZan IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objZengetsuJikanZan.Name) = True) Then
                                setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("H", String.Empty)
                            ElseIf (Me.m_objJikanShoka IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objJikanShoka.Name) = True) Then
                                setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("H", String.Empty)
                            Else
                                If (Me.m_objTogetsuJikanZan IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objTogetsuJikanZan.Name) = True) Then
                                    ' For the current-month hour balance only the text before the
                                    ' first "(" is kept: "12.0(1.5)" becomes "12.0", and text with
                                    ' no "(" is used whole.
                                    If (-1 = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).IndexOf("("c)) Then
                                        setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue)
                                    Else
                                        ' The Substring length equals the index of the first "(",
                                        ' so text that starts with "(" gives an empty string.
                                        setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Substring(0, NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).IndexOf("("c))
                                    End If
                                Else
                                    ' Ordinary fields pass DBValue unchanged and leave all
                                    ' conversion to FormatKingakuValue.
                                    setteichi = Me.txtKintaiCode(idx).DBValue
                                End If
                            End If
                        End If
                        '設定値
                        rowKintai.NKoumokuSetteichi = Me.FormatKingakuValue(setteichi, True)
                        ' The value is also written back into column 10 of the source info
                        ' row, so that table reflects what was entered.
                        row.Item(10) = rowKintai.NKoumokuSetteichi
                        '項目設定値区分
                        If (Me.txtKintaiCode(idx).IsOverWrite = True) Then
                            ' 1 marks a value the user overwrote and 0 one that was not, the same
                            ' rule every item row in this method follows.
                            rowKintai.NKoumokuSetteichiKbn = 1
                        Else
                            rowKintai.NKoumokuSetteichiKbn = 0
                        End If
                        ' The overwrite flag likewise goes back into column 11 of the source
                        ' info row.
                        row.Item(11) = rowKintai.NKoumokuSetteichiKbn

                        ' Column 12 is the attribute code; in the payment loop the same kind of
                        ' code, "002", picks the base-pay path.
                        rowKintai.NKoumokuZokuseiCode = row(12)

                        ' Columns 13 and 14 are copied only to attendance rows.
                        rowKintai.NKintaiInputKbn = row(13)
                        rowKintai.NKagenKbn = row(14)
                        ' Attendance rows take column 19 for the title print setting. Columns
                        ' 15, 17, 18 and 20 are copied only to unit-price rows.
                        rowKintai.NTitlePrintKbn = row(19)
                        ' Column 16, the calculation formula, is copied to both attendance and
                        ' unit-price rows.
                        rowKintai.NKoumokuKeisanShiki = row(16)

                        rowKintai.NLastUpdateUserID = userId

                        ' Rows are added in field order and, within a field, in the order Select
                        ' returned the info rows.
                        resultData.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.AddT_NkyKyuyoMeisaiKintaiRow(rowKintai)
                    Else
                        Dim rowTanka As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow
                        ' The unit-price path repeats the attendance path's value selection, so a
                        ' field is converted the same way whichever table it lands in.
                        rowTanka = resultData.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.NewT_NkyKyuyoMeisaiTankaRow()

                        rowTanka.NJimushoID = row(0)
                        rowTanka.NNaibuID = row(1)

                        rowTanka.NTsuki = row(2)
                        rowTanka.NKai = row(3)

                        rowTanka.NKanriID = row(4)

                        rowTanka.NKoyouKbnID = row(5)

                        rowTanka.NKoumokuLayoutID = row(6)
                        rowTanka.NKoumokuKbn = row(7)
                        rowTanka.NKoumokuID = row(8)
                        rowTanka.NKoumokuDisplayName = row(9)

                        '表示期间控制チェック
                        '【前月残】 【当月一括】 【当月家族】 【当月養育】 【当月遺族】
                        If (Me.m_objZengetsuYukyuZan IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objZengetsuYukyuZan.Name) = True) Then
                            ' A day-based balance whose item kind is not 1 or 6 still loses the
                            ' day character here, as "3日" becomes "3".
                            setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("日", String.Empty)
                        ElseIf (Me.m_objTogetsuShoka IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objTogetsuShoka.Name) = True) Then
                            setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("日", String.Empty)
                        ElseIf (Me.m_objTogetsuYukyuZan IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objTogetsuYukyuZan.Name) = True) Then
                            setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("日", String.Empty)
                        Else
                            If (Me.m_objZengetsuJikanZan IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objZengetsuJikanZan.Name) = True) Then
                                ' The "H" suffix is stripped here as well, so "7.5H" is stored as
                                ' "7.5".
                                setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("H", String.Empty)
                            ElseIf (Me.m_objJikanShoka IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objJikanShoka.Name) = True) Then
                                setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Replace("H", String.Empty)
                            Else
                                If (Me.m_objTogetsuJikanZan IsNot Nothing) AndAlso (Me.txtKintaiCode(idx).Name.Equals(Me.m_objTogetsuJikanZan.Name) = True) Then
                                    If (-1 = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).IndexOf("("c)) Then
                                        setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue)
                                    Else
                                        ' As on the attendance path, text before the first "(" is
                                        ' kept, and a leading "(" yields an empty string.
                                        setteichi = NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).Substring(0, NullReplace.NStr(Me.txtKintaiCode(idx).DBValue).IndexOf("("c))
                                    End If
                                Else
                                    setteichi = Me.txtKintaiCode(idx).DBValue
                                End If
                            End If
                        End If
                        '設定値
                        rowTanka.NKoumokuSetteichi = Me.FormatKingakuValue(setteichi, True)
                        ' The value is written back into column 10 of the info row, as on the
                        ' attendance path, so the info table mirrors the unit-price rows too.
                        row.Item(10) = rowTanka.NKoumokuSetteichi
                        '項目設定値区分
                        If (Me.txtKintaiCode(idx).IsOverWrite = True) Then
                            rowTanka.NKoumokuSetteichiKbn = 1
                        Else
                            rowTanka.NKoumokuSetteichiKbn = 0
                        End If
                        ' The overwrite flag goes back into column 11 of the info row, matching
                        ' the attendance path.
                        row.Item(11) = rowTanka.NKoumokuSetteichiKbn

                        rowTanka.NKoumokuZokuseiCode = row(12)
                        '項目計算区分
                        rowTanka.NKoumokuKeisanKbn = row(15)
                        '項目計算式
                        rowTanka.NKoumokuKeisanShiki = row(16)
                        '単価端数処理単位
                        rowTanka.NTankaHasuShoriTanni = row(17)
                        rowTanka.NTankaHasuShoriKbn = row(18)
                        rowTanka.NTitlePrintKbn = row(19)
                        '非課税
                        rowTanka.NHikazei = row(20)
                        ' Each unit-price row carries the same updater as the statement row.
                        rowTanka.NLastUpdateUserID = userId

                        ' The row joins the table only after all its fields are set, in field
                        ' order like the attendance rows.
                        resultData.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.AddT_NkyKyuyoMeisaiTankaRow(rowTanka)
                    End If
                Next
            Next
            '=====================================================
            '支払金額
            '=====================================================
            For idx As Integer = NUM_0 To Me.txtShikyuCode.Length - 2
                ' Unlike the rebuilt tables above, payment rows already exist and are updated in
                ' place, and an unmatched layout ID yields an empty array. idx stops at Length -
                ' 2, so with 30 fields idx runs 0 to 28 and covers layout IDs 201 to 229, and the
                ' last field is not read here.
                Dim rows As DataRow() = resultData.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.Select(String.Format("KoumokuLayoutID = 2{0:D2}", idx + 1))
                For Each row As DataRow In rows
                    ' DirectCast works because Select on a typed table returns its typed rows.
                    Dim rowData = DirectCast(row, NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow)
                    ' For attribute code "002" the field always overwrites the monthly amount
                    ' on the first statement row. The item row's own value changes only when
                    ' the field is both overwritten and modified. If the statement table is
                    ' empty, the item row keeps its old value.
                    If ("002".Equals(NullReplace.NStr(rowData.NKoumokuZokuseiCode)) = True) Then
                        '「基本給」の場合、給与明細を更新する 
                        If (resultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows.Count > NUM_0) Then
                            ' Only the first statement row receives the base-pay amount; if
                            ' several payment rows carry "002", the last one processed sets it.
                            Dim kyuyoRow = DirectCast(resultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)
                            '月払金額
                            kyuyoRow.NTsukinIkkatsuShikyu = Me.FormatKingakuValue(txtShikyuCode(idx).DBValue, False)
                            '更新者ID
                            kyuyoRow.NLastUpdateUserID = userId
                            ' Both conditions are needed: a field that is overwritten but not
                            ' modified, or modified but not overwritten, leaves the base-pay item
                            ' row's value as it was.
                            If (Me.txtShikyuCode(idx).IsOverWrite = True) AndAlso (Me.txtShikyuCode(idx).Modified = True) Then
                                '項目設定値
                                rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtShikyuCode(idx).DBValue, False)
                                '更新者ID
                                rowData.NLastUpdateUserID = userId
                            End If
                        End If
                    Else
                        '項目設定値
                        rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtShikyuCode(idx).DBValue, False)
                        '更新者ID
                        rowData.NLastUpdateUserID = userId
                    End If
                    '項目設定値区分
                    If (Me.txtShikyuCode(idx).IsOverWrite = True) Then
                        ' The flag is set on every payment row whichever branch ran above,
                        ' including a base-pay row whose value stayed unchanged.
                        rowData.NKoumokuSetteichiKbn = 1
                    Else
                        rowData.NKoumokuSetteichiKbn = 0
                    End If

                Next
            Next
            '=====================================================
            '控除金額
            '=====================================================
            For idx As Integer = NUM_0 To NUM_8
                ' Field 0 maps to layout 301, and each field adds one to the layout ID. Rows are
                ' updated in place, and a missing layout ID is skipped.
                Dim rows As DataRow() = resultData.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", idx + 1))
                For Each row As DataRow In rows
                    Dim rowData = DirectCast(row, NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow)
                    '項目設定値
                    rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtKojoCode(idx).DBValue, False)
                    '項目設定値区分
                    If (Me.txtKojoCode(idx).IsOverWrite = True) Then
                        rowData.NKoumokuSetteichiKbn = 1
                    Else
                        rowData.NKoumokuSetteichiKbn = 0
                    End If
                    '更新者ID
                    rowData.NLastUpdateUserID = userId
                Next
            Next
            ' Fields 10 to 29 map to layout IDs 310 to 329 with no offset. Together with the
            ' loop above, layout IDs 301 to 329 are covered in one run, and deduction field 9
            ' is never read.
            For idx As Integer = 10 To 29
                ' The format uses idx itself with no offset, so field 10 selects layout 310 and
                ' field 29 selects 329.
                Dim rows As DataRow() = resultData.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", idx))
                For Each row As DataRow In rows
                    Dim rowData = DirectCast(row, NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow)
                    '項目設定値
                    rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtKojoCode(idx).DBValue, False)
                    '項目設定値区分
                    If (Me.txtKojoCode(idx).IsOverWrite = True) Then
                        rowData.NKoumokuSetteichiKbn = 1
                    Else
                        rowData.NKoumokuSetteichiKbn = 0
                    End If
                    '更新者ID
                    rowData.NLastUpdateUserID = userId
                Next
            Next
            '=====================================================
            '調整欄
            '=====================================================
            For idx As Integer = NUM_0 To Me.txtChoseiCode.Length - 1
                ' Adjustment fields map from field 0 to layout 401 upward, covering every
                ' adjustment field.
                Dim rows As DataRow() = resultData.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.Select(String.Format("KoumokuLayoutID = 4{0:D2}", idx + 1))
                For Each row As DataRow In rows
                    Dim rowData = DirectCast(row, NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow)
                    '項目設定値
                    rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtChoseiCode(idx).DBValue, False)
                    '項目設定値区分
                    If (Me.txtChoseiCode(idx).IsOverWrite = True) Then
                        rowData.NKoumokuSetteichiKbn = 1
                    Else
                        rowData.NKoumokuSetteichiKbn = 0
                    End If
                    '更新者ID
                    rowData.NLastUpdateUserID = userId
                Next
            Next
        Else
            ' The bonus branch rebuilds no attendance or unit-price rows. It only updates rows
            ' already present, and a field whose layout ID finds no row is ignored.
            Dim resultData = DirectCast(m_meisaiInputResultData, NkyShoyoMeisaiInputResultData)

            ' The bonus statement row takes the same comment and flags as the salary one, and
            ' nothing is set when the table is empty.
            If (0 < resultData.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Rows.Count) Then
                With DirectCast(resultData.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Rows(0), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow)
                    .NComment = txtComment.DBValue
                    If (chkJidoTaishogaiFlg.Checked = True) Then
                        .NJidoTaishogaiFlg = 1
                    Else
                        .NJidoTaishogaiFlg = 0
                    End If
                    If (chkLockFlg.Checked = True) Then
                        .NLockFlg = 1
                    Else
                        .NLockFlg = 0
                    End If
                    ' In the bonus branch the adjustment comes from deduction field 17,
                    ' outside both deduction loops below.
                    .NChosei = Me.FormatKingakuValue(txtKojoCode(17).DBValue, False)
                    ' In the bonus branch this is the only place the statement row is stamped,
                    ' because there is no base-pay handling.
                    .NLastUpdateUserID = userId
                End With
            End If

            '=====================================================
            '支払金額
            '=====================================================
            For idx As Integer = NUM_0 To Me.txtShikyuCode.Length - 2
                ' The bonus payment loop has the same bound as the salary one but no base-pay
                ' case, so every matched row takes the field value directly.
                Dim rows As DataRow() = resultData.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu.Select(String.Format("KoumokuLayoutID = 2{0:D2}", idx + 1))
                For Each row As DataRow In rows
                    Dim rowData = DirectCast(row, NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow)
                    '項目設定値
                    rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtShikyuCode(idx).DBValue, False)
                    '項目設定値区分
                    If (Me.txtShikyuCode(idx).IsOverWrite = True) Then
                        rowData.NKoumokuSetteichiKbn = 1
                    Else
                        rowData.NKoumokuSetteichiKbn = 0
                    End If
                    '更新者ID
                    rowData.NLastUpdateUserID = userId
                Next
            Next

            '=====================================================
            '控除金額
            '=====================================================
            '0～7
            For idx As Integer = NUM_0 To 7
                ' Fields 0 to 7 map to layout IDs 301 to 308.
                Dim rows As DataRow() = resultData.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", idx + 1))
                For Each row As DataRow In rows
                    Dim rowData = DirectCast(row, NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow)
                    '項目設定値
                    rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtKojoCode(idx).DBValue, False)
                    '項目設定値区分
                    If (Me.txtKojoCode(idx).IsOverWrite = True) Then
                        rowData.NKoumokuSetteichiKbn = 1
                    Else
                        rowData.NKoumokuSetteichiKbn = 0
                    End If
                    '更新者ID
                    rowData.NLastUpdateUserID = userId
                Next
            Next
            '10～15
            For idx As Integer = NUM_10 To NUM_15
                ' The offset here is idx - 1, so field 10 selects 309 and field 15 selects 314,
                ' continuing the layouts from the loop above. Fields 8 and 9 are not read by
                ' either loop.
                Dim rows As DataRow() = resultData.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", idx - 1))
                For Each row As DataRow In rows
                    Dim rowData = DirectCast(row, NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow)
                    '項目設定値
                    rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtKojoCode(idx).DBValue, False)
                    '項目設定値区分
                    If (Me.txtKojoCode(idx).IsOverWrite = True) Then
                        rowData.NKoumokuSetteichiKbn = 1
                    Else
                        rowData.NKoumokuSetteichiKbn = 0
                    End If
                    '更新者ID
                    rowData.NLastUpdateUserID = userId
                Next
            Next

            '=====================================================
            '調整欄
            '=====================================================
            For idx As Integer = NUM_0 To Me.txtChoseiCode.Length - 1
                ' Bonus adjustment fields use the same 401-upward mapping as the salary branch.
                Dim rows As DataRow() = resultData.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota.Select(String.Format("KoumokuLayoutID = 4{0:D2}", idx + 1))
                For Each row As DataRow In rows
                    Dim rowData = DirectCast(row, NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow)
                    '項目設定値
                    rowData.NKoumokuSetteichi = Me.FormatKingakuValue(txtChoseiCode(idx).DBValue, False)
                    '項目設定値区分
                    If (Me.txtChoseiCode(idx).IsOverWrite = True) Then
                        rowData.NKoumokuSetteichiKbn = 1
                    Else
                        rowData.NKoumokuSetteichiKbn = 0
                    End If
                    '更新者ID
                    rowData.NLastUpdateUserID = userId
                Next
            Next
        End If

        ' True means the form passed the check and the values were copied into the dataset;
        ' nothing is saved here.
        Return True
    End Function
#End Region

End Class
