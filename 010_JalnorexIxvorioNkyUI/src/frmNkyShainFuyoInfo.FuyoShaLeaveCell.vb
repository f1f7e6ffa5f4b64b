' Handles leaving a cell on the dependent sheet shtFuyoSha and reacts according to the column just
' left: the name column fills in default values, the relationship column resolves a typed number
' against the guide dataset cmmKomokuGuide, and the birth date columns validate the date and
' derive an age. The birth date is read from columns 8, 10 and 12 (year, month, day), plus a
' zero-based era index in column 7 when ShainInfoInfo(0).BirthdayInputKbn is False. In that case
' the index gets +1 before checkYear, checkDate or ToChristianEra. The derived age drives column
' 14 and the enabled state and value of column 17. The sheet row index is also used as the row
' index into table 0 of fuyoShaCalcResultDataNky.FuyoshaCalcResult, so sheet rows and data rows
' must stay aligned. Date errors set elDateErrFlag and use e.NewPosition to hold the cursor on the
' bad cell.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.ServiceGateway
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase

#Region "メンバ変数"

    ' 用語集データ
    ' 扶養計算結果データ
    ' 用語集

    '用語集が閉じられた原因は年月のエラーか（年月へのフォーカス処理用)

#End Region

#Region "シート・セル変更イベント用関数"
    ''' <summary>
    ''' LeaveCellイベントを実行します。　(扶養者情報)
    ''' </summary>
    ''' <param name="sender">イベント発信元コントロールがセットされます</param>
    ''' <param name="e">イベント情報がセットされます</param>
    ''' <remarks></remarks>
    Private Sub shtFuyoSha_LeaveCell(ByVal sender As Object, _
                                  ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) _
                                  Handles shtFuyoSha.LeaveCell


        ' Clears any previous error display before this cell is re-validated, so a stale error
        ' does not survive a correction.
        ClearSheetErr()

        Dim col As Integer
        Dim row As Integer

        Try
            ' The column and row come from ActivePosition, which is still the cell being left
            ' while this event runs; e.NewPosition is the destination.
            col = shtFuyoSha.ActivePosition.Column
            row = shtFuyoSha.ActivePosition.Row
            Dim dUtil As New DateUtil
            Select Case col

                ' Name column: the summary in column 1 is cleared only when the name is blank and
                ' the birth date is also incomplete; otherwise defaults are filled in.
                Case 0
                    '******************************************
                    ' 扶養者名
                    '******************************************
                    If String.Empty.Equals(NullReplace.NStr(shtFuyoSha.GetDBValue(shtFuyoSha.ActivePosition))) AndAlso _
                       Not ((ShainInfoInfo(0).BirthdayInputKbn = True OrElse _
                             ShainInfoInfo(0).BirthdayInputKbn = False AndAlso 0 <= NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(7, row)))) AndAlso _
                            0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))) AndAlso _
                            0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(10, row))) AndAlso _
                            0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(12, row)))) Then

                        ' Passing DBNull clears the summary cell for a row that has neither a name
                        ' nor a complete birth date.
                        shtFuyoSha.SetDBValue(New Position(1, row), DBNull.Value, False, False, "オーバーフローが発生しました。")

                    Else
                        '年齢計算
                        If 0 = NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(17, row))) Then
                            ' Column 17 is only re-enabled here while it holds no value (NInt
                            ' gives 0). The birth date counts as complete when year, month and day
                            ' are positive and, in era mode, the era index is 0 or more.
                            If (ShainInfoInfo(0).BirthdayInputKbn = True OrElse _
                                ShainInfoInfo(0).BirthdayInputKbn = False AndAlso 0 <= NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(7, row)))) AndAlso _
                               0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))) AndAlso _
                               0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(10, row))) AndAlso _
                               0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(12, row))) Then

                                Dim age As Integer
                                ' Era mode converts the era index plus 1, year, month and day to a
                                ' Gregorian date. The result is formatted with STR_FORMATYMD and
                                ' turned into an integer for AgeCalc.
                                If ShainInfoInfo(0).BirthdayInputKbn = False Then
                                    '和暦
                                    age = AgeCalc(NullReplace.NInt(Format(dUtil.ToChristianEra(NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(7, row))) + 1, NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))), NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(10, row))), NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(12, row)))), STR_FORMATYMD)))
                                Else
                                    '西暦
                                    Dim strChkStr(4) As String
                                    ' Gregorian mode joins the cells into a "year/month/day"
                                    ' string for Date.Parse, so 1950, 4 and 1 become "1950/4/1".
                                    strChkStr(0) = NullReplace.NStr(shtFuyoSha.GetDBValue(New Position(8, row)))
                                    strChkStr(1) = "/"
                                    strChkStr(2) = NullReplace.NStr(shtFuyoSha.GetDBValue(New Position(10, row)))
                                    strChkStr(3) = "/"
                                    strChkStr(4) = NullReplace.NStr(shtFuyoSha.GetDBValue(New Position(12, row)))
                                    age = AgeCalc(NullReplace.NInt(Format(Date.Parse(String.Concat(strChkStr)), STR_FORMATYMD)))
                                End If

                                ' Column 17 can be edited only for dependents aged 70 or over. An
                                ' age of 69 disables it, and 70 enables it.
                                If age < 70 Then
                                    shtFuyoSha(17, row).Enabled = False
                                Else
                                    shtFuyoSha(17, row).Enabled = True
                                End If

                            End If
                        End If

                        '扶養計算結果
                        If 0 = NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(18, row))) Then
                            ' A blank or zero column 18 defaults to 1 once the row has a name or a
                            ' complete birth date.
                            shtFuyoSha.SetDBValue(New Position(18, row), 1, False, False, "オーバーフローが発生しました。")
                        End If

                        If String.Empty.Equals(NullReplace.NStr(shtFuyoSha.GetDBValue(New Position(1, row)))) Then
                            ' The summary is set to FUYOSHA_SUMMARY_NORMAL only when it is empty,
                            ' so an existing summary is kept.
                            shtFuyoSha.SetDBValue(New Position(1, row), FUYOSHA_SUMMARY_NORMAL, False, False, "オーバーフローが発生しました。")
                        End If
                    End If

                    ' Runs after every exit from the name column, whichever branch above was
                    ' taken.
                    CheckFuyoshaNameChange()
                ' Relationship column: skipNextGuideCallBack is set before the guide is closed, so
                ' the close does not trigger the usual guide callback.
                Case 5
                    ' 続柄
                    skipNextGuideCallBack = True
                    'フォームが閉じる
                    guiJalnorex.CloseMyGuide(cmmKomokuGuide, True)
                    ' The cell gets a light yellow background while it holds the typed code.
                    shtFuyoSha(5, row).BackColor = Color.FromArgb(255, 255, 192)
                    Try
                        Dim guideData As New DataSet
                        ' Works on a merged copy of the guide data, so table 0 can be indexed by
                        ' row number.
                        guideData.Merge(cmmKomokuGuide)
                        ' 選択したコード値
                        ' An empty cell (the code is emptied once its name is shown) keeps the code and name.
                        If String.Empty.Equals(shtFuyoSha(5, row).Text) Then Exit Try
                        Dim selectedCd As Integer
                        ' The typed code is 1-based and gets converted to a row index. "3" selects
                        ' row 2, while "0" or non-numeric text gives -1, which is rejected below.
                        If Integer.TryParse(shtFuyoSha(5, row).Text, selectedCd) Then selectedCd -= 1 Else selectedCd = -1
                        ' 選択したコード値が用語集の範囲内であれば採用
                        If selectedCd < guideData.Tables(0).Rows.Count AndAlso selectedCd >= 0 Then
                            ' Column 6 shows the GuideItem text of the chosen row. Column 5 keeps
                            ' the 1-based code as its DB value, and its displayed text is emptied
                            ' so the empty-cell check above leaves the pair alone on the next
                            ' leave.
                            shtFuyoSha(6, row).Value = guideData.Tables(0).Rows(selectedCd)("GuideItem")
                            shtFuyoSha.SetDBValue(New Position(5, row), NullReplace.NStr(selectedCd + 1), False, False, "オーバーフローが発生しました。")
                            shtFuyoSha(5, row).Text = NullReplace.NStr(DBNull.Value)

                        Else
                            '選択して無ければDBNullをセット
                            shtFuyoSha(5, row).Value = DBNull.Value
                            ' An out-of-range code clears both the code and the name, so a stale
                            ' name never stays beside an invalid code.
                            shtFuyoSha(6, row).Value = DBNull.Value
                            shtFuyoSha.SetDBValue(New Position(5, row), DBNull.Value, False, False, "オーバーフローが発生しました。")

                        End If

                    Catch
                    End Try

                    '年月へのフォーカス処理
                    shtFuyoSha.ActivePosition = New Position(7, row)
                    ' Focus always moves on to the era cell afterwards, even if the guide handling
                    ' above failed and was silently ignored.
                    shtFuyoSha(7, row).BackColor = Color.White
                Case 7, 8, 10, 12
                    ' 生年月日
                    If ShainInfoInfo(0).BirthdayInputKbn = False Then
                        '和暦
                        If shtFuyoSha(7, row).Text = "" AndAlso 0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))) Then
                            ' A blank era with a positive year defaults to m_DefaultEraNumber - 1,
                            ' since the era cell holds a zero-based index.
                            shtFuyoSha(7, row).Value = (m_DefaultEraNumber - 1)
                        End If
                        ' Normalizes the date cells before they are checked, so the checks below
                        ' read the adjusted values.
                        AdjustDate(row)


                        '年月が入力されていたら生年月日チェック
                        If 0 <= NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(7, row))) AndAlso _
                        0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))) Then

                            ' Once an era and a year exist, an invalid era/year pair sends the
                            ' cursor back to the year cell (column 8) and marks the date error
                            ' before the month and day are looked at.
                            If Not checkYear(NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(7, row))) + 1, NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row)))) Then
                                e.NewPosition = New Position(8, row)
                                shtFuyoSha.ActivePosition = New Position(8, row)
                                shtFuyoSha.Focus()
                                elDateErrFlag = True
                                Exit Sub

                            End If
                        End If

                    Else
                        '西暦
                        ChristianEraAdjustDate(row)
                    End If

                    ' In era mode a negative era index means no era is set, so the date cannot be
                    ' evaluated yet.
                    If ShainInfoInfo(0).BirthdayInputKbn = False Then
                        '和暦
                        If 0 > NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(7, row))) Then Exit Sub
                    End If
                    '生年月日チェック
                    If 0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))) AndAlso _
                       0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(10, row))) AndAlso _
                       0 < NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(12, row))) Then


                        ' Gregorian dates are checked with ChristianEraCheckDate. Era dates are
                        ' checked below with checkDate using the era index plus 1. Either failure
                        ' jumps to Date_Err.
                        If ShainInfoInfo(0).BirthdayInputKbn = True Then
                            '西暦
                            If Not ChristianEraCheckDate(NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))), _
                                                  NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(10, row))), _
                                                  NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(12, row)))) Then
                                GoTo Date_Err


                            End If
                        End If

                        '年齢処理
                        If ShainInfoInfo(0).BirthdayInputKbn = False Then  '和暦
                            If checkDate(NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(7, row))) + 1, _
                                         NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))), _
                                         NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(10, row))), _
                                         NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(12, row)))) Then

                            Else
                                GoTo Date_Err
                            End If
                        End If


                        ' The error flag is reset only after the full date has passed validation.
                        elDateErrFlag = False
                        Dim age As Integer
                        If ShainInfoInfo(0).BirthdayInputKbn = False Then
                            '和暦
                            age = AgeCalc(NullReplace.NInt(Format(dUtil.ToChristianEra(NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(7, row))) + 1, NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, row))), NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(10, row))), NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(12, row)))), STR_FORMATYMD)))
                        Else
                            '西暦
                            Dim strChkStr(4) As String
                            strChkStr(0) = NullReplace.NStr(shtFuyoSha.GetDBValue(New Position(8, row)))
                            strChkStr(1) = "/"
                            strChkStr(2) = NullReplace.NStr(shtFuyoSha.GetDBValue(New Position(10, row)))
                            strChkStr(3) = "/"
                            strChkStr(4) = NullReplace.NStr(shtFuyoSha.GetDBValue(New Position(12, row)))
                            age = AgeCalc(NullReplace.NInt(Format(Date.Parse(String.Concat(strChkStr)), STR_FORMATYMD)))
                        End If

                        ' The computed age is stored in column 14 as a string.
                        shtFuyoSha.SetDBValue(New Position(14, row), NullReplace.NStr(age), False, False, "オーバーフローが発生しました。")

                        If age >= 70 Then
                            If 1 = NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(15, row))) AndAlso _
                             shtFuyoSha(17, row).Enabled = False Then
                                ' At 70 or over, when column 15 is 1 and column 17 is still
                                ' disabled, column 17 becomes "1". The value is also written to
                                ' FuyoDokyoKbn in the data row, because the summary is rebuilt
                                ' from that data.
                                shtFuyoSha.SetDBValue(New Position(17, row), "1", False, False, "オーバーフローが発生しました。")


                                'sheet→data copy
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(row)("FuyoDokyoKbn") = "1"
                                shtFuyoSha(17, row).Enabled = True
                                UpdateFuyoshaSummary(row)


                            End If

                        End If

                        ' Under 70 with column 15 at 1, column 17 is disabled and cleared, undoing
                        ' the branch above when the date is corrected downward.
                        If age < 70 Then
                            If 1 = NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(15, row))) Then
                                shtFuyoSha(17, row).Enabled = False
                                shtFuyoSha.SetDBValue(New Position(17, row), DBNull.Value, False, False, "オーバーフローが発生しました。")
                            End If

                        End If


                        ' A FuyoResultKbn of 2 enables column 16 and defaults
                        ' FuyoTokuteiSpecialKojoKbn to "1" when it is 0.
                        If NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(row)("FuyoResultKbn")) = 2 Then
                            shtFuyoSha(16, row).Enabled = True
                            If NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(row)("FuyoTokuteiSpecialKojoKbn")) = 0 Then
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(row)("FuyoTokuteiSpecialKojoKbn") = "1"

                            End If
                        Else
                            shtFuyoSha(16, row).Enabled = False
                            ' AndAlso binds tighter than OrElse. Column 16 is therefore zeroed for
                            ' any start fiscal year after 2025, and for 2025 or earlier only when
                            ' the name cell is empty.
                            If 2025 < UserContext.Komonsaki.FromJigyoNendo.Year OrElse _
                               2026 > UserContext.Komonsaki.FromJigyoNendo.Year AndAlso _
                               NullReplace.NStr(shtFuyoSha(0, row).Value) = "" Then
                                shtFuyoSha.SetDBValue(New Position(16, row), 0, False, False, "オーバーフローが発生しました。")
                            End If

                        End If

                        ' A successful check returns here, so the Date_Err label below runs only
                        ' through GoTo.
                        Exit Sub
Date_Err:
                        ' Sets the destination to the cell being left, which keeps the cursor on
                        ' the bad date part, and marks the date error.
                        e.NewPosition = New Position(col, row)
                        elDateErrFlag = True
                    End If


            End Select

        Catch ex As Exception
            ' Any exception in the handler is shown to the user instead of propagating out of the
            ' event.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

End Class
