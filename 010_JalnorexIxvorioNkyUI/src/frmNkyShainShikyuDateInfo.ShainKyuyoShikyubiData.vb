' Copies what the user entered in the payment-date screen back into the nkyShainKyuyoShikyubi
' records. When m_TeigakuGenzeiKbn is set, it also copies values into the month rows of
' m_KyuyoMeisaiData. Each record is paired with one of twelve month/day control rows by its NTsuki
' value. Its date is rebuilt as "year/month/day" text and parsed with CDate, and its overwrite
' flag comes from both controls' IsOverWrite. The reduction amount is paired with its editor by
' array position instead, and the detail rows for months 6 to 12 by a control suffix equal to the
' month. The method reads year, the record array and the dataset without creating them, so these
' must already be loaded by the rest of the class before it is called.
Imports Jalnorex.Ixvorio.Framework.Interface
Imports Jalnorex.Ixvorio.Framework.Interface.FTbl
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

#Region " Method "

    ''' <summary>
    ''' Writes screen values into the records in place and returns nothing. Two passes run in order:
    ''' first a per-record pass for date, overwrite flag and reduction amount, then an optional
    ''' per-month pass over the detail table. The second pass does not depend on the first, so they
    ''' can be reordered without changing results.
    ''' </summary>
    Private Sub SetShainKyuyoShikyubiData()
        ' Visits every record by index. An empty array skips this loop entirely but still lets the
        ' detail-table pass below run.
        For lCnt As Integer = 0 To nkyShainKyuyoShikyubi.Length - 1
            ' The first character of the row-1 label picks how records map to control rows. With
            ' "1", row N holds month N, so month 4 uses txtShikyubiMonth4 and txtShikyubiDay4. An
            ' empty label text makes Substring(0, 1) throw. If neither branch matches, dates and
            ' overwrite flags keep their previous values, and only the reduction amount below is
            ' copied.
            If "1".Equals(lblShikyubi1.Text.Substring(0, 1)) Then
                ' NTsuki goes through NInt before matching. A value outside 1 to 12 matches no
                ' Case, so that record's date and flag are left untouched.
                Select Case NInt(nkyShainKyuyoShikyubi(lCnt).NTsuki)
                    Case 1
                        ' The date is cleared when either field is blank after trailing spaces are
                        ' trimmed. A whitespace-only entry counts as blank. A half-filled row,
                        ' such as a month with no day, also clears the date rather than keeping
                        ' the old one.
                        If String.Empty.Equals(NStr(txtShikyubiMonth1.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay1.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            ' Worked example: year 2024, month text "4", day text "25" gives
                            ' "2024/4/25", which CDate turns into 25 April 2024. A combination
                            ' that is not a real date, such as month "2" with day "30", makes
                            ' CDate throw InvalidCastException. Nothing here catches it, so the
                            ' exception reaches the caller and later records stay unprocessed.
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth1.DBValue).TrimEnd, "/", NStr(txtShikyubiDay1.DBValue).TrimEnd))
                        End If
                        ' The flag becomes True only when both the month and day controls report
                        ' IsOverWrite; one alone gives False. It is set even when the date was
                        ' just cleared, so a blank but overwrite-marked row still stores True.
                        If txtShikyubiMonth1.IsOverWrite AndAlso txtShikyubiDay1.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Every case from here to 11 repeats the month-1 pattern with the row whose
                    ' number equals the month. A change to the blank rule, the date format or the
                    ' flag rule must be copied into each case to keep all months consistent.
                    Case 2
                        If String.Empty.Equals(NStr(txtShikyubiMonth2.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay2.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth2.DBValue).TrimEnd, "/", NStr(txtShikyubiDay2.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth2.IsOverWrite AndAlso txtShikyubiDay2.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 3
                        If String.Empty.Equals(NStr(txtShikyubiMonth3.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay3.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth3.DBValue).TrimEnd, "/", NStr(txtShikyubiDay3.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth3.IsOverWrite AndAlso txtShikyubiDay3.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 4
                        If String.Empty.Equals(NStr(txtShikyubiMonth4.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay4.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth4.DBValue).TrimEnd, "/", NStr(txtShikyubiDay4.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth4.IsOverWrite AndAlso txtShikyubiDay4.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Month 5 reads row 5. As in every case, the record's array position plays no
                    ' part in picking the date controls; only NTsuki does.
                    Case 5
                        If String.Empty.Equals(NStr(txtShikyubiMonth5.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay5.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth5.DBValue).TrimEnd, "/", NStr(txtShikyubiDay5.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth5.IsOverWrite AndAlso txtShikyubiDay5.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 6
                        If String.Empty.Equals(NStr(txtShikyubiMonth6.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay6.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth6.DBValue).TrimEnd, "/", NStr(txtShikyubiDay6.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth6.IsOverWrite AndAlso txtShikyubiDay6.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 7
                        If String.Empty.Equals(NStr(txtShikyubiMonth7.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay7.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth7.DBValue).TrimEnd, "/", NStr(txtShikyubiDay7.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth7.IsOverWrite AndAlso txtShikyubiDay7.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Month 8 reads row 8 and uses the form's year unchanged.
                    Case 8
                        If String.Empty.Equals(NStr(txtShikyubiMonth8.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay8.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth8.DBValue).TrimEnd, "/", NStr(txtShikyubiDay8.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth8.IsOverWrite AndAlso txtShikyubiDay8.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 9
                        If String.Empty.Equals(NStr(txtShikyubiMonth9.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay9.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth9.DBValue).TrimEnd, "/", NStr(txtShikyubiDay9.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth9.IsOverWrite AndAlso txtShikyubiDay9.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 10
                        If String.Empty.Equals(NStr(txtShikyubiMonth10.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay10.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth10.DBValue).TrimEnd, "/", NStr(txtShikyubiDay10.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth10.IsOverWrite AndAlso txtShikyubiDay10.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Month 11 is the last case that builds its date from the unmodified year.
                    Case 11
                        If String.Empty.Equals(NStr(txtShikyubiMonth11.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay11.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth11.DBValue).TrimEnd, "/", NStr(txtShikyubiDay11.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth11.IsOverWrite AndAlso txtShikyubiDay11.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Month 12 is the only case in this branch whose year can differ from the
                    ' form's year.
                    Case 12
                        If String.Empty.Equals(NStr(txtShikyubiMonth12.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay12.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            ' wYear is a local copy, so bumping it does not change the shared year
                            ' value used by later records in the loop.
                            Dim wYear As Integer
                            wYear = year
                            ' A CalculateValue of exactly 1 on the row-12 month control adds one
                            ' to the year. For example, year 2024 produces the text
                            ' "2025/<month>/<day>". Any other value keeps the form's year.
                            If txtShikyubiMonth12.CalculateValue = 1 Then
                                wYear += 1
                            End If
                            ' Uses wYear where the other cases use year. The blank check and the
                            ' flag rule stay the same as in the other months.
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(wYear, "/", NStr(txtShikyubiMonth12.DBValue).TrimEnd, "/", NStr(txtShikyubiDay12.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth12.IsOverWrite AndAlso txtShikyubiDay12.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                End Select
                '1行目が12の場合
            ElseIf "12".Equals(lblShikyubi1.Text.Substring(0, 1)) Then
                ' In this branch the mapping is shifted by one row: month 12 reads row 1, and each
                ' month N from 1 to 11 reads row N + 1. Each case below follows the same blank,
                ' CDate and overwrite rules as the first branch.
                Select Case NInt(nkyShainKyuyoShikyubi(lCnt).NTsuki)
                    ' Month 12 is paired with row 1 here and builds its date from the form's year
                    ' without any adjustment.
                    Case 12
                        If String.Empty.Equals(NStr(txtShikyubiMonth1.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay1.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            ' Example: year 2024, month text "12", day text "20" gives
                            ' "2024/12/20".
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth1.DBValue).TrimEnd, "/", NStr(txtShikyubiDay1.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth1.IsOverWrite AndAlso txtShikyubiDay1.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Month 1 reads row 2, one row below its own number. The same offset holds for
                    ' every remaining case in this branch.
                    Case 1
                        If String.Empty.Equals(NStr(txtShikyubiMonth2.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay2.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth2.DBValue).TrimEnd, "/", NStr(txtShikyubiDay2.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth2.IsOverWrite AndAlso txtShikyubiDay2.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 2
                        If String.Empty.Equals(NStr(txtShikyubiMonth3.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay3.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth3.DBValue).TrimEnd, "/", NStr(txtShikyubiDay3.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth3.IsOverWrite AndAlso txtShikyubiDay3.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 3
                        If String.Empty.Equals(NStr(txtShikyubiMonth4.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay4.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth4.DBValue).TrimEnd, "/", NStr(txtShikyubiDay4.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth4.IsOverWrite AndAlso txtShikyubiDay4.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Month 4 reads row 5 controls, both for the date text and for the IsOverWrite
                    ' flags.
                    Case 4
                        If String.Empty.Equals(NStr(txtShikyubiMonth5.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay5.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth5.DBValue).TrimEnd, "/", NStr(txtShikyubiDay5.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth5.IsOverWrite AndAlso txtShikyubiDay5.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 5
                        If String.Empty.Equals(NStr(txtShikyubiMonth6.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay6.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth6.DBValue).TrimEnd, "/", NStr(txtShikyubiDay6.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth6.IsOverWrite AndAlso txtShikyubiDay6.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 6
                        If String.Empty.Equals(NStr(txtShikyubiMonth7.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay7.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth7.DBValue).TrimEnd, "/", NStr(txtShikyubiDay7.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth7.IsOverWrite AndAlso txtShikyubiDay7.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 7
                        If String.Empty.Equals(NStr(txtShikyubiMonth8.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay8.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth8.DBValue).TrimEnd, "/", NStr(txtShikyubiDay8.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth8.IsOverWrite AndAlso txtShikyubiDay8.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Month 8 reads row 9. Any change to the row pairing must keep the date
                    ' controls and the flag controls on the same row.
                    Case 8
                        If String.Empty.Equals(NStr(txtShikyubiMonth9.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay9.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth9.DBValue).TrimEnd, "/", NStr(txtShikyubiDay9.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth9.IsOverWrite AndAlso txtShikyubiDay9.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 9
                        If String.Empty.Equals(NStr(txtShikyubiMonth10.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay10.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth10.DBValue).TrimEnd, "/", NStr(txtShikyubiDay10.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth10.IsOverWrite AndAlso txtShikyubiDay10.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    Case 10
                        If String.Empty.Equals(NStr(txtShikyubiMonth11.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay11.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth11.DBValue).TrimEnd, "/", NStr(txtShikyubiDay11.DBValue).TrimEnd))
                        End If
                        If txtShikyubiMonth11.IsOverWrite AndAlso txtShikyubiDay11.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                    ' Month 11 reads row 12, the last row on the screen. Here the date uses year
                    ' directly, with no CalculateValue check.
                    Case 11
                        If String.Empty.Equals(NStr(txtShikyubiMonth12.DBValue).TrimEnd) Or _
                           String.Empty.Equals(NStr(txtShikyubiDay12.DBValue).TrimEnd) Then
                            nkyShainKyuyoShikyubi(lCnt).SetShikyubiNull()
                        Else
                            ' Example: year 2024, month text "11", day text "30" gives
                            ' "2024/11/30".
                            nkyShainKyuyoShikyubi(lCnt).NShikyubi = CDate(String.Concat(year, "/", NStr(txtShikyubiMonth12.DBValue).TrimEnd, "/", NStr(txtShikyubiDay12.DBValue).TrimEnd))
                        End If
                        ' Same rule as the other months: True only when both row-12 controls are
                        ' marked for overwrite.
                        If txtShikyubiMonth12.IsOverWrite AndAlso txtShikyubiDay12.IsOverWrite Then    '上書き保存判定
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = True
                        Else
                            nkyShainKyuyoShikyubi(lCnt).NShikyubiKbn = False
                        End If
                End Select
            End If
            ' The editor is found by array position, not by NTsuki. The record at index 0 reads
            ' txtKyuyoGenzeiGaku1, index 1 reads txtKyuyoGenzeiGaku2, and so on. This step runs
            ' for every record, whichever label branch was taken above. If the array order differs
            ' from the month order, amounts and dates can come from different rows.
            Dim txtNum As JalnorexNumericEditor = UIUtil.FindControl(Me, "txtKyuyoGenzeiGaku" & (lCnt + 1).ToString)
            ' A missing editor, for example when the array has more than twelve records, leaves
            ' NGenzeigaku at its previous value instead of failing.
            If txtNum IsNot Nothing Then
                ' Copies DBValue as is, so whatever the editor reports for an empty entry is
                ' stored unchanged.
                nkyShainKyuyoShikyubi(lCnt).NGenzeigaku = txtNum.DBValue
            End If
        Next

        '月毎減税額区分が有効な場合
        If m_TeigakuGenzeiKbn = True Then
            ' Runs only when m_TeigakuGenzeiKbn is True, and only for months 6 through 12. Detail
            ' rows for months 1 to 5 are never written here, and none are added or removed. Here
            ' the control suffix is the month number itself: month 9 reads txtKyuyoGenzeiGaku9 and
            ' txtKyuyoGenzeiZan9. These are the same editors the record pass reads by position.
            ' The editor values go into the GetsujiGenzeiGaku and GetsujiGenzeiZan columns.
            ' Assigning these columns changes the DataRow's state as usual for a DataTable edit.
            For i As Integer = 6 To 12
                ' Builds a filter such as "Tsuki = 6" and asks the table for every row of that
                ' month.
                Dim rows() As DataRow = m_KyuyoMeisaiData.T_NkyKyuyoMeisai.Select(String.Format("Tsuki = {0}", i))

                ' Writes only when exactly one row matches. A month with no row, or with duplicate
                ' rows, is skipped silently and keeps its stored amounts. Inside, both editors are
                ' looked up with the month suffix and their DBValue is copied into the amount
                ' column and the remaining-balance column of that single row.
                If rows IsNot Nothing And rows.Length = 1 Then
                    ' 画面（減税額）
                    Dim numGenzeigaku As JalnorexNumericEditor = UIUtil.FindControl(Me, "txtKyuyoGenzeiGaku" & i)
                    ' データセット（給与明細　月毎減税額）
                    rows(0)("GetsujiGenzeiGaku") = numGenzeigaku.DBValue

                    ' 画面（減税額控除残）
                    Dim numGenzeiZan As JalnorexNumericEditor = UIUtil.FindControl(Me, "txtKyuyoGenzeiZan" & i)
                    ' データセット（給与明細　月毎減税額控除残）
                    rows(0)("GetsujiGenzeiZan") = numGenzeiZan.DBValue
                End If
            Next
        End If
    End Sub
#End Region

End Class
