' Copies the five bonus pay-date month/day pairs and their tax-reduction boxes into the
' nkyShainShoyoShikyubi rows, and, when m_TeigakuGenzeiKbn is set, into the bonus detail table. It
' also snapshots every salary and bonus date box into delKyuyoShikyubiData or
' delShoyoShikyubiData, keyed by control name, so that SetTxtShikyubi and SetTxtShoyobi can put
' back a cleared date when the row's nInputFlg is set. ChkErr and ChkYobi validate each month/day
' pair against the shared year field. The calendar handler fills a pair from whichever calendar
' control was clicked. ChkErr needs to succeed before SetShainShoyoShikyubiData runs, because
' CDate throws on a pair that ChkYobi would reject.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 社員支給給与他画面(partial分割)
''' </summary>
Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

#Region "フォーム(共通イベント)関連処理"

#Region "フォーム(共通イベント)関連処理用メソッド"

''' <summary>
''' 社員支給給与他(Shikyubiテーブル)設定
''' </summary>
Private Sub SetShainShoyoShikyubiData()
    ' Each row's own nKai (1 to 5) picks which text box pair it reads, not its array position. A
    ' row with any other nKai skips the date step but still gets the tax amount from the box
    ' numbered Kai + 1.
    For Kai As Integer = 0 To nkyShainShoyoShikyubi.Length - 1

        '回
        Select Case NInt(nkyShainShoyoShikyubi(Kai).nKai)
            Case 1
                ' If either the month or the day is blank after trimming, the stored date becomes
                ' null. For example, month "6" with an empty day gives a null date, not a partial
                ' one.
                If String.Empty.Equals(NStr(txtShoyobiMonth1.DBValue).TrimEnd()) Or String.Empty.Equals(NStr(txtShoyobiDay1.DBValue).TrimEnd()) Then
                    '空白の場合は、NULL
                    nkyShainShoyoShikyubi(Kai).SetShikyubiNull()
                Else
                    ' The date is built from the same year field that ChkYobi checks against. For
                    ' example, year 2024, month "6" and day "15" give the string "2024/6/15",
                    ' which CDate then parses.
                    nkyShainShoyoShikyubi(Kai).nShikyubi = CDate(year & "/" & NStr(txtShoyobiMonth1.DBValue).TrimEnd() & "/" & NStr(txtShoyobiDay1.DBValue).TrimEnd())
                End If
                ' The flag is True only when both the month box and the day box report
                ' IsOverWrite. If only one of the pair was overwritten, the flag is False.
                If txtShoyobiMonth1.IsOverWrite And txtShoyobiDay1.IsOverWrite Then
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = True
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = False
                End If
            ' Cases 2 to 5 repeat the same null, date and flag rules for bonus pairs 2 to 5.
            Case 2
                If String.Empty.Equals(NStr(txtShoyobiMonth2.DBValue).TrimEnd()) Or String.Empty.Equals(NStr(txtShoyobiDay2.DBValue).TrimEnd()) Then
                    '空白の場合は、NULL
                    nkyShainShoyoShikyubi(Kai).SetShikyubiNull()
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubi = CDate(year & "/" & NStr(txtShoyobiMonth2.DBValue).TrimEnd() & "/" & NStr(txtShoyobiDay2.DBValue).TrimEnd())
                End If
                If txtShoyobiMonth2.IsOverWrite And txtShoyobiDay2.IsOverWrite Then
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = True
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = False
                End If
            Case 3
                If String.Empty.Equals(NStr(txtShoyobiMonth3.DBValue).TrimEnd()) Or String.Empty.Equals(NStr(txtShoyobiDay3.DBValue).TrimEnd()) Then
                    '空白の場合は、NULL
                    nkyShainShoyoShikyubi(Kai).SetShikyubiNull()
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubi = CDate(year & "/" & NStr(txtShoyobiMonth3.DBValue).TrimEnd() & "/" & NStr(txtShoyobiDay3.DBValue).TrimEnd())
                End If
                If txtShoyobiMonth3.IsOverWrite And txtShoyobiDay3.IsOverWrite Then
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = True
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = False
                End If
            Case 4
                If String.Empty.Equals(NStr(txtShoyobiMonth4.DBValue).TrimEnd()) Or String.Empty.Equals(NStr(txtShoyobiDay4.DBValue).TrimEnd()) Then
                    '空白の場合は、NULL
                    nkyShainShoyoShikyubi(Kai).SetShikyubiNull()
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubi = CDate(year & "/" & NStr(txtShoyobiMonth4.DBValue).TrimEnd() & "/" & NStr(txtShoyobiDay4.DBValue).TrimEnd())
                End If
                If txtShoyobiMonth4.IsOverWrite And txtShoyobiDay4.IsOverWrite Then
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = True
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = False
                End If
            Case 5
                If String.Empty.Equals(NStr(txtShoyobiMonth5.DBValue).TrimEnd()) Or String.Empty.Equals(NStr(txtShoyobiDay5.DBValue).TrimEnd()) Then
                    '空白の場合は、NULL
                    nkyShainShoyoShikyubi(Kai).SetShikyubiNull()
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubi = CDate(year & "/" & NStr(txtShoyobiMonth5.DBValue).TrimEnd() & "/" & NStr(txtShoyobiDay5.DBValue).TrimEnd())
                End If
                If txtShoyobiMonth5.IsOverWrite And txtShoyobiDay5.IsOverWrite Then
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = True
                Else
                    nkyShainShoyoShikyubi(Kai).nShikyubiKbn = False
                End If
        End Select
        'テキストボックスのコントロールを取得
        Dim txtShoyoGenzeigaku As JalnorexNumericEditor = CType(UIUtil.FindControl(Me, "txtShoyoGenzeiGaku" & (Kai + 1).ToString), JalnorexNumericEditor)
        ' The box is found by the name "txtShoyoGenzeiGaku" plus the array position + 1, so row
        ' index 0 reads box 1. If no control has that name, the row keeps its previous tax amount.
        If txtShoyoGenzeigaku IsNot Nothing Then
            nkyShainShoyoShikyubi(Kai).NGenzeigaku = txtShoyoGenzeigaku.DBValue
        End If
    Next

    '2012/04/06 追加 定率減税の対応 ここから
    '回
    If m_TeigakuGenzeiKbn Then
        ' This step only runs when m_TeigakuGenzeiKbn is set. It writes boxes 1 to 5 into the
        ' bonus detail table by installment number, separately from the row array above.
        For Kai As Integer = 1 To 5
            ' The filter string becomes, for example, "Kai = 3", which selects the detail row for
            ' the third bonus.
            Dim dRowArr() As DataRow = m_ShoyoMeisaiData.T_NkyShoyoMeisai.Select(String.Format("Kai = {0}", Kai))
            ' The row is updated only when exactly one detail row matches. With zero or several
            ' matches, nothing is written for that installment.
            If dRowArr IsNot Nothing And dRowArr.Length = 1 Then
                '月別給与減税額
                Dim txtShoyoGenzeigaku As JalnorexNumericEditor = CType(UIUtil.FindControl(Me, "txtShoyoGenzeiGaku" & CStr(Kai)), JalnorexNumericEditor)
                ' The value of box "txtShoyoGenzeiGaku" plus the installment number goes into the
                ' GetsujiGenzeiGaku column of the matched row.
                dRowArr(0).Item("GetsujiGenzeiGaku") = txtShoyoGenzeigaku.DBValue
                '月別給与減税額残額
                Dim txtShoyoZan As JalnorexNumericEditor = CType(UIUtil.FindControl(Me, "txtShoyoGenzeiZan" & CStr(Kai)), JalnorexNumericEditor)
                ' The remaining amount comes from the matching "txtShoyoGenzeiZan" box, so both
                ' columns of one row are filled from boxes with the same number.
                dRowArr(0).Item("GetsujiGenzeiZan") = txtShoyoZan.DBValue
            End If
        Next
    End If
    '2012/04/06 追加 定率減税の対応 ここまで

End Sub

''' <summary>
''' 前データが存在した場合にエラーメッセージを表する項目をセット（支給）
''' </summary>
Private Sub SetDelKyuyoShikyubiData()
    ' Each key is exactly the control's Name, because SetTxtShikyubi looks up the snapshot with
    ' txtShikyubi.Name. The values are the DBValues as they stand when this method runs.
    delKyuyoShikyubiData.Add("txtShikyubiMonth1", txtShikyubiMonth1.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth2", txtShikyubiMonth2.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth3", txtShikyubiMonth3.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth4", txtShikyubiMonth4.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth5", txtShikyubiMonth5.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth6", txtShikyubiMonth6.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth7", txtShikyubiMonth7.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth8", txtShikyubiMonth8.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth9", txtShikyubiMonth9.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth10", txtShikyubiMonth10.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth11", txtShikyubiMonth11.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiMonth12", txtShikyubiMonth12.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay1", txtShikyubiDay1.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay2", txtShikyubiDay2.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay3", txtShikyubiDay3.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay4", txtShikyubiDay4.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay5", txtShikyubiDay5.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay6", txtShikyubiDay6.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay7", txtShikyubiDay7.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay8", txtShikyubiDay8.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay9", txtShikyubiDay9.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay10", txtShikyubiDay10.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay11", txtShikyubiDay11.DBValue)
    delKyuyoShikyubiData.Add("txtShikyubiDay12", txtShikyubiDay12.DBValue)
End Sub

''' <summary>
''' 前データが存在した場合にエラーメッセージを表する項目をセット（賞与）
''' </summary>
Private Sub SetDelShoyoShikyubiData()
    ' Bonus boxes are snapshotted the same way, and their names are the keys that SetTxtShoyobi
    ' looks up.
    delShoyoShikyubiData.Add("txtShoyobiMonth1", txtShoyobiMonth1.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiMonth2", txtShoyobiMonth2.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiMonth3", txtShoyobiMonth3.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiMonth4", txtShoyobiMonth4.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiMonth5", txtShoyobiMonth5.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiDay1", txtShoyobiDay1.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiDay2", txtShoyobiDay2.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiDay3", txtShoyobiDay3.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiDay4", txtShoyobiDay4.DBValue)
    delShoyoShikyubiData.Add("txtShoyobiDay5", txtShoyobiDay5.DBValue)
End Sub

''' <summary>
''' テキストボックスに初期値ある場合にエラーを出力（支給）
''' </summary>
Private Sub SetTxtShikyubi(ByVal txtShikyubi As JalnorexResultNumericEditor, ByVal tsuki As Integer)
    ' A value is restored only when three things hold: the snapshot for this box is not blank
    ' after trimming, the box is now empty, and nInputFlg on the row at position tsuki is true. In
    ' that case the message is shown and the snapshot value is written back into the box.
    Dim kyuyoShikyubiRows As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow() = nkyShainKyuyoShikyubi
    '支給が空でないかつ、前削除エリアに値があってーつ、入力不可項目の場合、かつ画面クリア時の入力不可かどうか(取得された時の入力不可かどうか)
    If Not String.Empty.Equals(NStr(delKyuyoShikyubiData(txtShikyubi.Name)).TrimEnd()) AndAlso String.Empty.Equals(NStr(txtShikyubi.DBValue)) AndAlso NBool(kyuyoShikyubiRows(tsuki).nInputFlg) Then
        'エラーメッセージ表示
        UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShikyuDateDelete", "", "", "", "", "", "")
        '前の値をセットし、エラー情報を消す
        CType(txtShikyubi, JalnorexNumericEditor).DBValue = NStr(delKyuyoShikyubiData(txtShikyubi.Name))
    End If
End Sub

''' <summary>
''' テキストボックスに初期値ある場合にエラーを出力（賞与）
''' </summary>
Private Sub SetTxtShoyobi(ByVal txtShoyobi As JalnorexResultNumericEditor, ByVal tsuki As Integer)
    ' This works like the salary version, with one difference: the snapshot is not trimmed here,
    ' so a snapshot made only of spaces still counts as a value to restore.
    Dim shoyoShikyubiRows As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow() = nkyShainShoyoShikyubi
    '支給が空でないかつ、前削除エリアに値があってーつ、入力不可項目の場合、かつ画面クリア時の入力不可かどうか(取得された時の入力不可かどうか)
    If Not String.Empty.Equals(NStr(delShoyoShikyubiData(txtShoyobi.Name))) AndAlso String.Empty.Equals(NStr(txtShoyobi.DBValue)) AndAlso NBool(shoyoShikyubiRows(tsuki).nInputFlg) Then
        'エラーメッセージ表示
        UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShikyuDateDelete", "", "", "", "", "", "")
        '前の値をセットし、エラー情報を消す
        CType(txtShoyobi, JalnorexNumericEditor).DBValue = NStr(delShoyoShikyubiData(txtShoyobi.Name))
    End If
End Sub

#End Region

#Region "フォームエラーチェック"

''' <summary>
''' フォームエラーチェック
''' </summary>
''' <returns>チェック正常：true / チェックエラー：false</returns>
Private Function ChkErr() As Boolean

    '支給
    If Not ChkYobi(Me.txtShikyubiMonth1, Me.txtShikyubiDay1) Then Return False
    ' The pairs are checked in screen order, and the first failure returns False at once. So only
    ' one message appears, and focus stays on the box that ChkYobi marked.
    If Not ChkYobi(Me.txtShikyubiMonth2, Me.txtShikyubiDay2) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth3, Me.txtShikyubiDay3) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth4, Me.txtShikyubiDay4) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth5, Me.txtShikyubiDay5) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth6, Me.txtShikyubiDay6) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth7, Me.txtShikyubiDay7) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth8, Me.txtShikyubiDay8) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth9, Me.txtShikyubiDay9) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth10, Me.txtShikyubiDay10) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth11, Me.txtShikyubiDay11) Then Return False
    If Not ChkYobi(Me.txtShikyubiMonth12, Me.txtShikyubiDay12) Then Return False

    '賞与
    If Not ChkYobi(Me.txtShoyobiMonth1, Me.txtShoyobiDay1) Then Return False
    ' The bonus pairs are checked only after all twelve salary pairs have passed.
    If Not ChkYobi(Me.txtShoyobiMonth2, Me.txtShoyobiDay2) Then Return False
    If Not ChkYobi(Me.txtShoyobiMonth3, Me.txtShoyobiDay3) Then Return False
    If Not ChkYobi(Me.txtShoyobiMonth4, Me.txtShoyobiDay4) Then Return False
    If Not ChkYobi(Me.txtShoyobiMonth5, Me.txtShoyobiDay5) Then Return False

    ' Reaching this point means every pair is either fully blank or a date that is accepted for
    ' the year.
    Return True
End Function


''' <summary>
''' Returns True when both boxes are blank or the month and day form a date accepted for the year.
''' Otherwise it shows "Nky_Err_ShikyuDateInput", marks and focuses the box that is blank or wrong,
''' and returns False.
''' </summary>
Private Function ChkYobi(ByVal txtMonth As JalnorexResultNumericEditor, _
                         ByVal txtDay As JalnorexResultNumericEditor) As Boolean
    '月、日が入っていない場合
    If String.Empty.Equals(NStr(txtMonth.DBValue).TrimEnd()) AndAlso _
       String.Empty.Equals(NStr(txtDay.DBValue).TrimEnd()) Then
        ' Two blank boxes mean no pay date for this slot, which SetShainShoyoShikyubiData stores
        ' as null.
        Return True
    End If

    '日が入っていなくて月に入っている場合
    If Not String.Empty.Equals(NStr(txtMonth.DBValue).TrimEnd()) AndAlso _
       String.Empty.Equals(NStr(txtDay.DBValue).TrimEnd()) Then

        ' A month with no day is rejected, and the error goes on the empty day box.
        UIUtil.ShowMessage(UserContext, "Nky_Err_ShikyuDateInput", "", "", "", "", "", "")
        CType(txtDay, JalnorexNumericEditor).SetError()
        txtDay.Focus()
        Return False
    End If

    '月が入っていなくて日に入っている場合
    If Not String.Empty.Equals(NStr(txtDay.DBValue).TrimEnd()) AndAlso _
       String.Empty.Equals(NStr(txtMonth.DBValue).TrimEnd()) Then

        ' A day with no month is rejected, and the error goes on the empty month box.
        UIUtil.ShowMessage(UserContext, "Nky_Err_ShikyuDateInput", "", "", "", "", "", "")
        CType(txtMonth, JalnorexNumericEditor).SetError()
        txtMonth.Focus()
        Return False
    End If

    ' Both boxes are known to be non-blank here, so these conversions work on entered values.
    Dim tsuki As Integer = NInt(txtMonth.DBValue)
    Dim hi As Integer = NInt(txtDay.DBValue)

    '日付チェック
    If Not NkyCommon.IsExistsDate(year, tsuki, hi) Then
        ' The same message is used, but the box that gets marked depends on the month. A month of
        ' 13 marks the month box, while a rejected date whose month is between 1 and 12 marks the
        ' day box.
        UIUtil.ShowMessage(UserContext, "Nky_Err_ShikyuDateInput", "", "", "", "", "", "")
        If tsuki < 1 OrElse 12 < tsuki Then
            txtMonth.Focus()
            CType(txtMonth, JalnorexNumericEditor).SetError()
        Else
            txtDay.Focus()
            CType(txtDay, JalnorexNumericEditor).SetError()
        End If
        Return False
    End If
    ' The date was accepted for the year field.
    Return True
End Function

#End Region

#Region "重要なイベントプロシージャ"

''' <summary>
''' カレンダーボタンイベントハンドラ
''' </summary>
''' <param name="sender">イベント発生元オブジェクト</param>
''' <param name="e">EventArgsオブジェクト</param>
Private Sub btnCalendar_Click(ByVal sender As Object, ByVal e As System.EventArgs)  _
                                Handles btnCalendar1.Click, _
                                        btnCalendar2.Click, _
                                        btnCalendar3.Click, _
                                        btnCalendar4.Click, _
                                        btnCalendar5.Click, _
                                        btnCalendar6.Click, _
                                        btnCalendar7.Click, _
                                        btnCalendar8.Click, _
                                        btnCalendar9.Click, _
                                        btnCalendar10.Click, _
                                        btnCalendar11.Click, _
                                        btnCalendar12.Click, _
                                        btnCalendar13.Click, _
                                        btnCalendar14.Click, _
                                        btnCalendar15.Click, _
                                        btnCalendar16.Click, _
                                        btnCalendar17.Click

    ' Any exception raised while copying the picked date is shown through
    ' NkyCommon.ShowExceptionMessage instead of leaving the handler.
    Try

        ' The index is declared here and reused as the loop counter, covering all seventeen
        ' calendar controls.
        Dim i As Integer = 0

        ' The sender is compared by reference with each entry of m_btnCalendar to find which
        ' calendar raised the event.
        For i = 0 To 16
            If sender Is Me.m_btnCalendar(i) Then
                ' Positions 0 to 11 map to the twelve salary pairs, and positions 12 to 16 map to
                ' the five bonus pairs. For example, index 14 fills m_txtShoyobiMonth(2) and
                ' m_txtShoyobiDay(2), which is the third bonus pair.
                If i < 12 Then
                    ' Only the month and day of the picked value are copied. Its year is dropped,
                    ' and ChkYobi later checks the pair against the year field.
                    Me.m_txtShikyubiMonth(i).DBValue = CType(Me.m_btnCalendar(i), GrapeCity.Win.Input.Date).Value.Month
                    Me.m_txtShikyubiDay(i).DBValue = CType(Me.m_btnCalendar(i), GrapeCity.Win.Input.Date).Value.Day
                Else
                    ' Subtracting 12 turns the calendar position into the zero-based index of the
                    ' bonus pair.
                    Me.m_txtShoyobiMonth(i - 12).DBValue = CType(Me.m_btnCalendar(i), GrapeCity.Win.Input.Date).Value.Month
                    Me.m_txtShoyobiDay(i - 12).DBValue = CType(Me.m_btnCalendar(i), GrapeCity.Win.Input.Date).Value.Day
                End If
            End If
        Next

    Catch ex As Exception
        '例外が発生した場合、エラーメッセージを表示
        NkyCommon.ShowExceptionMessage(ex)
    End Try


End Sub

#End Region

#End Region

End Class
