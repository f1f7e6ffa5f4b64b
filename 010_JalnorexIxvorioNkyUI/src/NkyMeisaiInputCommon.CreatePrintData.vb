' Builds the one-row DataTable used for report printing. Its values come from the current editor
' contents, the saved detail rows and the client master. The header name is resolved first. The
' code then splits on the function code: salary input fills one column layout, and any other code
' is treated as bonus input with a different layout. In both branches each item group (attendance,
' payment, deduction, adjustment) is matched to its layout row by a KoumokuLayoutID made of a
' group digit and a two-digit position, and items flagged "2" whose value is zero are blanked. The
' row is appended only at the end, so a returned table holds exactly one row.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region " 印刷データ作成 "

    ''' <summary>
    ''' 帳票印刷用データの作成
    ''' </summary>
    ''' <param name="frm">呼び出し元画面</param>
    ''' <param name="outputStyleValue">出力形態</param>
    ''' <param name="tankaFlg">社員単価「0:単価を表示する 1:単価と数量を表示する」</param>
    ''' <param name="shiharaishaName">支払先名称</param>
    ''' <param name="shikyukaiFlg">支給回表示フラグ</param>
    ''' <returns>帳票印刷用データ</returns>
    Private Function CreatePrintData(ByVal frm As frmNkyBase, ByVal outputStyleValue As String, ByVal tankaFlg As String, ByVal shiharaishaName As String, ByVal shikyukaiFlg As String) As DataTable

        ' Header text for column 0. It stays Nothing when HojinKojinKbn is True and
        ' shiharaishaName is none of "0" to "3".
        Dim moInputHeaderName As String

        Dim result As DataTable

        ' Each array is filled per item by DataTable.Select on a layout ID, and only its first
        ' element is read. An empty result skips the item, so its columns keep whatever the new
        ' row starts with.
        Dim drKintai() As DataRow
        Dim drShikyu() As DataRow
        Dim drKojo() As DataRow
        Dim drSonota() As DataRow

        Dim i As Integer

        ' Used only for the Shift-JIS byte count in the combined header case.
        Dim enc As Text.Encoding

        ' 印刷用テーブルの作成
        result = CreatePrintDataTable()
        ' One row is built for the whole call, and every write below goes into it. It is added to
        ' result only after the branch finishes.
        Dim drResultRow As DataRow = result.NewRow

        '項目見出し名の取得
        If Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).HojinKojinKbn = False Then
            ' When HojinKojinKbn is False, shiharaishaName is ignored and the client name is
            ' always used.
            moInputHeaderName = Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).KomonsakiName
        Else
            ' shiharaishaName picks the header source: "0" client name, "1" Yago, "2"
            ' DaihyoshaName, "3" Yago and DaihyoshaName combined.
            Select Case shiharaishaName
                Case "0"
                    moInputHeaderName = Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).KomonsakiName

                Case "1"
                    moInputHeaderName = Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).Yago

                Case "2"
                    moInputHeaderName = Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).DaihyoshaName

                Case "3"
                    ' Shift-JIS counts a full-width character as two bytes and a half-width one as
                    ' one, so the limit below is in print width rather than character count.
                    enc = System.Text.Encoding.GetEncoding("SHIFT-JIS")
                    ' Only the two names are measured, not the parentheses added later. For
                    ' example, a 12-character full-width Yago (24 bytes) and an 8-character
                    ' full-width name (16 bytes) total 40 bytes and print on one line as
                    ' Yago(name).
                    If enc.GetByteCount(Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).Yago & Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).DaihyoshaName) <= 44 Then
                        moInputHeaderName = System.String.Format("{0}({1})", Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).Yago, Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).DaihyoshaName)
                    Else
                        ' Over 44 bytes, the names go on separate lines with the second indented
                        ' by two spaces instead of the parenthesised form.
                        moInputHeaderName = Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).Yago & vbCrLf & "  " & Me.m_cmmKomonsakiInfo.M_CmmKomonsakiInfo(0).DaihyoshaName

                    End If
            End Select

        End If

        ' Any m_kinoKbn other than NKY_FUNC_KYUYO takes the bonus branch below; there is no third
        ' case.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) = True Then
            '******************************************************
            '給与入力

            'キャスト
            Dim wResultData As NkyKyuyoMeisaiInputResultData = DirectCast(Me.m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData)

            '入力結果の明細表デーブルを取得
            Dim wDrNkyKyuyoMeisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow = DirectCast(DirectCast(Me.m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)

            ' 給与用
            drResultRow(0) = moInputHeaderName                                                                                  ' ヘッダ名称
            ' In the salary layout, column 1 gets m_selOpt. The bonus layout puts its built round
            ' caption there instead.
            drResultRow(1) = Me.m_selOpt                                                                                        ' 雇用契約期間開始月 
            drResultRow(2) = wDrNkyKyuyoMeisai.NShikyubi                                                                        ' 支給日
            drResultRow(3) = wDrNkyKyuyoMeisai.NBukaCode                                                                        ' 部課コード
            drResultRow(4) = wDrNkyKyuyoMeisai.NBukaName                                                                        ' 部課名
            drResultRow(5) = wDrNkyKyuyoMeisai.NShainCode                                                                       ' 社員コード
            drResultRow(6) = wDrNkyKyuyoMeisai.NShainName                                                                       ' 社員名
            drResultRow(7) = wDrNkyKyuyoMeisai.NShiharaiKbn                                                                     ' 支払区分
            ' Columns 8 to 13 are read straight from fixed editor indexes rather than through the
            ' item loops: payment editor 23 and deduction editors 6, 9, 31, 32 and 33.
            drResultRow(8) = DirectCast(Me.txtShikyuCode(23), Framework.UI.JalnorexTextEditor).DBValue                             ' 支給項目コード 仮払精算額（当月戻）
            drResultRow(9) = DirectCast(txtKojoCode(6), Framework.UI.JalnorexTextEditor).DBValue                                   ' 控除項目コード 課税通勤費合計
            ' NStr turns the DBValue into a string, and the "人" unit is stripped so column 10
            ' carries only the number.
            drResultRow(10) = NStr(DirectCast(txtKojoCode(9), Framework.UI.JalnorexTextEditor).DBValue).Replace("人", String.Empty) ' 控除項目コード 配偶者控除対象人数
            drResultRow(11) = DirectCast(txtKojoCode(31), Framework.UI.JalnorexTextEditor).DBValue                                 ' 控除項目コード 所得税額
            drResultRow(12) = DirectCast(txtKojoCode(32), Framework.UI.JalnorexTextEditor).DBValue                                 ' 控除項目コード 年調税額
            drResultRow(13) = DirectCast(txtKojoCode(33), Framework.UI.JalnorexTextEditor).DBValue                                 ' 控除項目コード 今月控除済税額
            ' Columns 14 to 16 come from the total editors, not from the saved detail row.
            drResultRow(14) = txtKazeiTaishoCode.DBValue                                                                        ' 課税支給対象額
            drResultRow(15) = txtHikazeiTaishoCode.DBValue                                                                      ' 非課税支給対象額
            drResultRow(16) = txtSashihikiShikyuCode.DBValue                                                                    ' 支給差引合計額
            ' Column 17 is a fixed caption for the cumulative total printed in column 18.
            drResultRow(17) = "（累計支給額）"                                                                                  ' 支給累計
            drResultRow(18) = wDrNkyKyuyoMeisai.NNenTotalShikyu                                                                 ' 年間支給合計額
            ' The commuting editor's raw DBValue goes to column 19. Column 348 later receives the
            ' same value passed through FormatKingakuValue.
            drResultRow(19) = txtTsukinhiCode.DBValue                                                                           ' 月額給
            drResultRow(20) = txtComment.DBValue                                                                                ' コメント
            ' Column 21 is the last fixed column of the salary layout; item columns start at 22.
            drResultRow(21) = outputStyleValue                                                                                  ' 出力形態

            With wResultData

                ' キート情報の給与用データの作成
                For i = 0 To txtKintaiCode.Length - 1
                    ' Attendance items use layout IDs 1xx: for i = 0 the filter is
                    ' "KoumokuLayoutID = 101", and for i = 9 it is 110. The name goes to column 22
                    ' + i and the value to 58 + i.
                    drKintai = .NkyShainKyuyoInfoData.Tables(0).Select(System.String.Format("KoumokuLayoutID = 1{0:D2}", i + 1))
                    ' If the layout table has no row for the ID, both columns for that item are
                    ' left untouched.
                    If 0 < drKintai.Length Then

                        '勤怠単価区分と入力不要フラグにより 非表示処理
                        If NStr(drKintai(0).Item(7)).Equals("2") = True Then

                            '単価区分  0:単価を表示する,1:単価と数量を表示する
                            If "1".Equals(tankaFlg) = False OrElse _
                               (NStr(drKintai(0).Item(19)).Equals("2") = True AndAlso _
                                NDec(Me.FormatValue(Me.txtKintaiCode(i))) = 0) Then
                                ' When Item(7) is "2", the item is hidden unless tankaFlg is "1".
                                ' Even with "1", it is hidden when Item(19) is "2" and the
                                ' formatted value converts to zero. Hiding writes an empty name
                                ' and a DBNull value.
                                drResultRow(22 + i) = String.Empty
                                drResultRow(58 + i) = DBNull.Value
                            Else
                                drResultRow(22 + i) = Me.txtKintaiName(i).DBValue                       ' キート名
                                ' FormatValue is given the editor itself here, while salary
                                ' payment items pass its DBValue together with
                                ' CONST_FORMAT_STRING.
                                drResultRow(58 + i) = Me.FormatValue(Me.txtKintaiCode(i))               ' キート値
                            End If
                        Else
                            ' For other Item(7) values tankaFlg plays no part; only Item(19) being
                            ' "2" with a value converting to zero hides the item. A value of 0.5,
                            ' for instance, still prints.
                            If NStr(drKintai(0).Item(19)).Equals("2") = True AndAlso _
                               NDec(Me.FormatValue(Me.txtKintaiCode(i))) = 0 Then
                                drResultRow(22 + i) = String.Empty
                                drResultRow(58 + i) = DBNull.Value
                            Else
                                drResultRow(22 + i) = Me.txtKintaiName(i).DBValue                       ' キート名
                                drResultRow(58 + i) = Me.FormatValue(Me.txtKintaiCode(i))               ' キート値
                            End If
                        End If
                    End If


                Next i

                ' 支給項目情報の給与用データの作成
                For i = 0 To txtShikyuCode.Length - 2
                    ' Payment items use layout IDs 2xx (i = 0 gives 201). The loop stops at Length
                    ' - 2, so the last payment editor is never printed as an item. Names land in
                    ' columns 166 + i and values in 189 + i.
                    drShikyu = .NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.Select(String.Format("KoumokuLayoutID = 2{0:D2}", i + 1))
                    If 0 < drShikyu.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drShikyu(0), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatValue(DirectCast(Me.txtShikyuCode(i), Framework.UI.JalnorexTextEditor).DBValue, CONST_FORMAT_STRING)) = 0 Then

                            ' The item is hidden only when NTitlePrintKbn is "2" and the formatted
                            ' amount converts to zero; a nonzero amount prints even with the flag
                            ' set.
                            drResultRow(166 + i) = String.Empty                                                         ' 支給項目名称
                            drResultRow(189 + i) = DBNull.Value                                                         ' 支給項目値
                        Else
                            drResultRow(166 + i) = Me.txtShikyuName(i).DBValue                                          ' 支給項目名称
                            ' Salary payment amounts are formatted with FormatValue and
                            ' CONST_FORMAT_STRING, whereas deduction and adjustment amounts use
                            ' FormatKingakuValue with False.
                            drResultRow(189 + i) = Me.FormatValue(DirectCast(Me.txtShikyuCode(i), Framework.UI.JalnorexTextEditor).DBValue, CONST_FORMAT_STRING)     ' 支給項目値
                        End If
                    End If
                Next i

                ' 控除項目情報の給与用データの作成
                For i = 0 To 5
                    ' Deduction editors 0 to 5 map to layout IDs 301 to 306, with names in columns
                    ' 258 to 263 and values in 266 to 271. Editor 6 is in no loop; it feeds column
                    ' 9 above.
                    drKojo = .NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i + 1))
                    If 0 < drKojo.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drKojo(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(258 + i) = String.Empty                                                       ' 控除項目名称
                            drResultRow(266 + i) = DBNull.Value                                                       ' 控除項目値
                        Else
                            drResultRow(258 + i) = Me.txtKojoName(i).DBValue                                          ' 控除項目名称
                            drResultRow(266 + i) = Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                   ' 控除項目値
                        End If
                    End If
                Next i

                ' 控除項目情報の給与用データの作成
                For i = 7 To 8
                    ' Editors 7 and 8 continue the same block. i = 7 gives layout 308 and columns
                    ' 264 and 272; i = 8 gives 309 and columns 265 and 273. Names therefore fill
                    ' 258 to 265 and values 266 to 273 without a gap.
                    drKojo = .NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i + 1))
                    If 0 < drKojo.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drKojo(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(264 + i - 7) = String.Empty                                                       ' 控除項目名称
                            drResultRow(272 + i - 7) = DBNull.Value                                                       ' 控除項目値
                        Else
                            drResultRow(264 + i - 7) = Me.txtKojoName(i).DBValue                                          ' 控除項目名称
                            drResultRow(272 + i - 7) = Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                   ' 控除項目値
                        End If
                    End If
                Next i

                ' 控除項目情報の給与用データの作成
                For i = 10 To 29
                    ' Here the layout ID uses i itself instead of i + 1, so editor 10 matches 310
                    ' and editor 29 matches 329. Names go to 282 to 301 and values to 302 to 321.
                    ' Editor 9 is used only for column 10.
                    drKojo = .NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i))
                    If 0 < drKojo.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drKojo(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(282 + i - 10) = String.Empty                                                       ' 控除項目名称
                            drResultRow(302 + i - 10) = DBNull.Value                                                       ' 控除項目値
                        Else
                            drResultRow(282 + i - 10) = Me.txtKojoName(i).DBValue                                          ' 控除項目名称
                            drResultRow(302 + i - 10) = Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                   ' 控除項目値
                        End If
                    End If
                Next i

                ' 調整項目情報の給与用データの作成
                For i = 0 To txtChoseiCode.Length - 1
                    ' Adjustment items use layout IDs 4xx (i = 0 gives 401), with names at 342 + i
                    ' and values at 344 + i.
                    drSonota = .NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.Select(String.Format("KoumokuLayoutID = 4{0:D2}", i + 1))
                    If 0 < drSonota.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drSonota(0), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtChoseiCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(342 + i) = String.Empty                                                        ' その他項目名称
                            drResultRow(344 + i) = DBNull.Value                                                        ' その他項目値
                        Else
                            drResultRow(342 + i) = Me.txtChoseiName(i).DBValue                                         ' その他項目名称
                            drResultRow(344 + i) = Me.FormatKingakuValue(DirectCast(Me.txtChoseiCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                  ' その他項目値
                        End If
                    End If
                Next i

                ' Column 348 holds the commuting amount formatted as money, beside the raw value
                ' already in column 19.
                drResultRow(348) = FormatKingakuValue(Me.txtTsukinhiCode.DBValue, False)

                ' タイトル情報の給与用データの作成
                drResultRow("YakushokuName") = wDrNkyKyuyoMeisai.YakushokuName
                ' Named writes do not depend on the numeric positions above. The DataRow indexer
                ' needs CreatePrintDataTable to define columns with exactly these names.
                drResultRow("FuyosuChoseiKbn") = wDrNkyKyuyoMeisai.FuyosuChoseiKbn

                ' 定額減税対応
                drResultRow("TeigakuGenzeiOutputName") = m_basicList.M_NkyBasicInfo(0).TeigakuGenzeiOutputName

                ' The monthly reduction amount and remaining balance come from the saved detail
                ' row, not from any editor.
                drResultRow("GetsujiGenzeiGaku") = wDrNkyKyuyoMeisai.GetsujiGenzeiGaku
                drResultRow("GetsujiGenzeiZan") = wDrNkyKyuyoMeisai.GetsujiGenzeiZan
                ' 定額減税対応　ここまで

            End With

        Else
            '******************************************************
            '賞与入力
            'キャスト
            Dim wResultData As NkyShoyoMeisaiInputResultData = DirectCast(Me.m_meisaiInputResultData, NkyShoyoMeisaiInputResultData)

            '入力結果の明細表デーブルを取得
            Dim wDrNkyShoyoMeisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow = DirectCast(DirectCast(Me.m_meisaiInputResultData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiData.T_NkyShoyoMeisai.Rows(0), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow)

            ' 賞与用
            drResultRow(0) = moInputHeaderName                                                                                  ' ヘッダ名称

            '給与額形態１～３の場合  'FMT_SHIYOTESOKBNが１の時
            '支給分”～年分(名称)” 賞与額形態４の場合     FMT_SHIYOTESOKBNが２の時
            Dim wDateUtil As Framework.Library.DateUtil = New Framework.Library.DateUtil()
            ' The Japanese era of m_shikyubi supplies the era text and year used in the column 1
            ' caption.
            Dim wJpEra As Framework.Library.JapaneseEra = wDateUtil.ToJapaneseEra(m_shikyubi)
            Dim shikyubi As New System.Text.StringBuilder

            ' shikyukaiFlg decides the caption. "0" or empty gives era, year, round and an
            ' optional bonus name. "1" leaves it empty. "2" gives era, year and name, but only
            ' when a name exists. Any other value also leaves it empty.
            Select Case shikyukaiFlg
                Case "0", String.Empty
                    '入力支給回数 ＝ "0" の場合
                    shikyubi.Append(wJpEra.Era)
                    ' For example, era text E, year 6, Kai 2 and ShoyoName "夏季" produce "E6年2回分
                    ' (夏季)". With a blank name the trailing space remains and no brackets are
                    ' added.
                    shikyubi.Append(NStr(wJpEra.Year))
                    shikyubi.Append("年")
                    shikyubi.Append(wDrNkyShoyoMeisai.Kai)
                    shikyubi.Append("回分")
                    shikyubi.Append(" ")

                    ' Trim is used only for the blank check; the name is appended untrimmed.
                    If String.Empty.Equals(NStr(wDrNkyShoyoMeisai.ShoyoName).Trim) = False Then
                        shikyubi.Append("(" & NStr(wDrNkyShoyoMeisai.ShoyoName) & ")")
                    End If

                ' Nothing is appended, so column 1 receives an empty string.
                Case "1"
                    '入力支給回数 ＝ "1" の場合は省略

                Case "2"
                    '入力支給回数 ＝ "2" の場合
                    If String.Empty.Equals(NStr(wDrNkyShoyoMeisai.ShoyoName).Trim) = False Then

                        ' With a blank ShoyoName this case also yields an empty caption, even
                        ' though era and year are available.
                        shikyubi.Append(wJpEra.Era)
                        shikyubi.Append(NStr(wJpEra.Year))
                        shikyubi.Append("年")
                        shikyubi.Append(" ")
                        shikyubi.Append(NStr(wDrNkyShoyoMeisai.ShoyoName))

                    End If

            End Select

            ' In the bonus layout, column 1 holds the built caption; the salary layout puts
            ' m_selOpt there.
            drResultRow(1) = shikyubi.ToString()                                                                                ' 支給日（賞与名称）
            drResultRow(2) = wDrNkyShoyoMeisai.NShikyubi                                                                        ' 支給日
            drResultRow(3) = wDrNkyShoyoMeisai.NBukaCode                                                                        ' 部課コード
            drResultRow(4) = wDrNkyShoyoMeisai.NBukaName                                                                        ' 部課名
            drResultRow(5) = wDrNkyShoyoMeisai.NShainCode                                                                       ' 社員コード
            drResultRow(6) = wDrNkyShoyoMeisai.NShainName                                                                       ' 社員名
            drResultRow(7) = wDrNkyShoyoMeisai.NShiharaiKbn                                                                     ' 支払区分
            ' The bonus layout reads its fixed columns from different editor indexes than salary:
            ' payment 10 and deductions 6, 8, 16, 17 and 18.
            drResultRow(8) = DirectCast(Me.txtShikyuCode(10), Framework.UI.JalnorexTextEditor).DBValue                              ' 支給項目コード　仮払精算額（当月戻）
            drResultRow(9) = DirectCast(txtKojoCode(6), Framework.UI.JalnorexTextEditor).DBValue                                    ' 控除項目コード　課税通勤費合計(当月分）
            drResultRow(10) = NStr(DirectCast(txtKojoCode(8), Framework.UI.JalnorexTextEditor).DBValue).Replace("人", String.Empty) ' 控除項目コード　配偶者(対象人数）
            drResultRow(11) = DirectCast(txtKojoCode(16), Framework.UI.JalnorexTextEditor).DBValue                                  ' 控除項目コード　所得税額
            drResultRow(12) = DirectCast(txtKojoCode(17), Framework.UI.JalnorexTextEditor).DBValue                                  ' 控除項目コード　年調税額
            drResultRow(13) = DirectCast(txtKojoCode(18), Framework.UI.JalnorexTextEditor).DBValue                                  ' 控除項目コード　今月控除済税額
            ' The taxable and non-taxable totals come from the saved bonus detail row, not from
            ' editors as in the salary branch.
            drResultRow(14) = wDrNkyShoyoMeisai.NKazeiTaisho                                                                    ' 課税支給対象額
            drResultRow(15) = wDrNkyShoyoMeisai.NHikazeiTaisho                                                                  ' 非課税支給対象額
            ' Compared with salary, caption and total trade places: the caption is in column 16
            ' and the net total in 17.
            drResultRow(16) = "（累計支給額）"                                                     ' 支給累計
            drResultRow(17) = Me.txtSashihikiShikyuCode.DBValue                                   ' 支給差引合計額
            ' Column 18 holds the annual taxable total here, where the salary layout prints the
            ' annual payment total.
            drResultRow(18) = wDrNkyShoyoMeisai.NNenTotalKazei                                                                  ' 年間課税合計額
            drResultRow(19) = txtComment.DBValue                                                                                ' コメント
            ' Column 20 is the last fixed column of the bonus layout; item columns begin at 21.
            drResultRow(20) = outputStyleValue                                                                                  ' 出力形態

            With wResultData

                ' 支給項目情報の賞与用データの作成
                For i = 0 To txtShikyuCode.Length - 2
                    ' Bonus payment items use IDs 201 upward, with names at 21 + i and values at
                    ' 31 + i. Their amounts go through FormatKingakuValue rather than the format
                    ' string used for salary.
                    drShikyu = .NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu.Select(String.Format("KoumokuLayoutID = 2{0:D2}", i + 1))
                    If 0 < drShikyu.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drShikyu(0), NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtShikyuCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(21 + i) = String.Empty                                                         ' 支給項目名称
                            drResultRow(31 + i) = DBNull.Value                                                         ' 支給項目値
                        Else
                            drResultRow(21 + i) = Me.txtShikyuName(i).DBValue                                          ' 支給項目名称
                            drResultRow(31 + i) = Me.FormatKingakuValue(DirectCast(Me.txtShikyuCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                   ' 支給項目値
                        End If
                    End If
                Next i

                ' 控除項目情報の賞与用データの作成
                For i = 0 To 5
                    ' Deduction editors 0 to 5 map to IDs 301 to 306, with names in 61 to 66 and
                    ' values in 74 to 79.
                    drKojo = .NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i + 1))
                    If 0 < drKojo.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drKojo(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(61 + i) = String.Empty                                                       ' 控除項目名称
                            drResultRow(74 + i) = DBNull.Value                                                       ' 控除項目値
                        Else
                            drResultRow(61 + i) = Me.txtKojoName(i).DBValue                                          ' 控除項目名称
                            drResultRow(74 + i) = Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                   ' 控除項目値
                        End If
                    End If
                Next i

                ' 控除項目情報の賞与用データの作成
                For i = 7 To 7
                    ' Editor 7 matches ID 308 and fills columns 67 and 80, directly after the
                    ' first block.
                    drKojo = .NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i + 1))
                    If 0 < drKojo.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drKojo(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(61 + i - 1) = String.Empty                                                       ' 控除項目名称
                            drResultRow(74 + i - 1) = DBNull.Value                                                       ' 控除項目値
                        Else
                            drResultRow(61 + i - 1) = Me.txtKojoName(i).DBValue                                          ' 控除項目名称
                            drResultRow(74 + i - 1) = Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                   ' 控除項目値
                        End If
                    End If
                Next i

                ' 控除項目情報の賞与用データの作成
                For i = 10 To 15
                    ' The ID here is i - 1, so editors 10 to 15 match IDs 309 to 314. The - 3
                    ' offset puts them in columns 68 to 73 and 81 to 86, making names 61 to 73 and
                    ' values 74 to 86 contiguous. Editors 6, 8 and 16 to 18 feed only the fixed
                    ' columns.
                    drKojo = .NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Select(String.Format("KoumokuLayoutID = 3{0:D2}", i - 1))
                    If 0 < drKojo.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drKojo(0), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(61 + i - 3) = String.Empty                                                       ' 控除項目名称
                            drResultRow(74 + i - 3) = DBNull.Value                                                       ' 控除項目値
                        Else
                            drResultRow(61 + i - 3) = Me.txtKojoName(i).DBValue                                          ' 控除項目名称
                            drResultRow(74 + i - 3) = Me.FormatKingakuValue(DirectCast(Me.txtKojoCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                   ' 控除項目値
                        End If
                    End If
                Next i

                ' 調整項目情報の賞与用データの作成
                For i = 0 To txtChoseiCode.Length - 1
                    ' Adjustment items use IDs 401 upward, with names at 99 + i and values at 101
                    ' + i.
                    drSonota = .NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota.Select(String.Format("KoumokuLayoutID = 4{0:D2}", i + 1))
                    If 0 < drSonota.Length Then

                        '入力不要フラグにより 非表示処理
                        If NStr(DirectCast(drSonota(0), NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow).NTitlePrintKbn).Equals("2") = True AndAlso _
                           NDec(Me.FormatKingakuValue(DirectCast(Me.txtChoseiCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)) = 0 Then

                            drResultRow(99 + i) = String.Empty                                                        ' その他項目名称
                            drResultRow(101 + i) = DBNull.Value                                                        ' その他項目値
                        Else
                            drResultRow(99 + i) = Me.txtChoseiName(i).DBValue                                         ' その他項目名称
                            drResultRow(101 + i) = Me.FormatKingakuValue(DirectCast(Me.txtChoseiCode(i), Framework.UI.JalnorexTextEditor).DBValue, False)                  ' その他項目値
                        End If
                    End If
                Next i

                ' タイトル情報の賞与用データの作成
                drResultRow("YakushokuName") = wDrNkyShoyoMeisai.YakushokuName
                ' These are the same named columns the salary branch writes, so both layouts share
                ' them whatever their numeric positions.
                drResultRow("FuyosuChoseiKbn") = wDrNkyShoyoMeisai.FuyosuChoseiKbn

                ' 定額減税対応
                drResultRow("TeigakuGenzeiOutputName") = Me.m_basicList.M_NkyBasicInfo(0).TeigakuGenzeiOutputName
                ' As in the salary branch, the reduction amount and remaining balance come from
                ' the saved detail row.
                drResultRow("GetsujiGenzeiGaku") = wDrNkyShoyoMeisai.GetsujiGenzeiGaku
                drResultRow("GetsujiGenzeiZan") = wDrNkyShoyoMeisai.GetsujiGenzeiZan
                ' 定額減税対応ここまで

            End With

        End If

        ' The single row is appended only here, after every column for the chosen branch has been
        ' set.
        result.Rows.Add(drResultRow)

        ' The caller receives the table holding that one row.
        Return result

    End Function

#End Region


End Class
