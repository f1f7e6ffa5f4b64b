Option Strict Off
Option Explicit On

Imports System
Imports System.Linq
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.Control
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI.Form
Imports Jalnorex.Ixvorio.Framework.UI.Form.DataFinder
Imports Jalnorex.Ixvorio.Framework.UI.Form.Parameter

Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase

#Region " 保存処理 "

    ''' <summary>
    ''' 保存処理
    ''' </summary>
    ''' <returns>更新有無</returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean

        ' The result is False unless every step completes. Numbering failure and exceptions return
        ' False, while the already-deleted case returns True.
        PageSave = False

        ' The cast of ParentForm sits inside the Try, so a page hosted by a form of another type,
        ' or by no form, ends in the Catch and returns False.
        Try

            '社員基本情報入力DataSet
            Dim shainInfoInputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' Raised by the birthday, hire date and retirement date checks below when the entered
            ' value differs from the stored one. Only then are the social insurance dates
            ' recalculated, after the employee row is accepted.
            Dim variableChangeFlag As Boolean = False   '税法に関わる変数変更フラグ

            'キー項目保存処理
            '通常モードの場合、ヘッダー部のキー項目を全社員情報へ反映
            If kanriID = 0 AndAlso kanriAndModeFlag = True Then
                ' Kept local: the kanriID field itself is not assigned in this method, so later
                ' uses of kanriID below, such as the retirement detail query, see the value it had
                ' on entry.
                Dim maxKanriID As Integer = 0

                'MAX管理IDを全社員区分で採番
                maxKanriID = shainInfoInputForm.GetMaxKanriID()
                ' A result of 0 means numbering failed. Save stops before any field is written and
                ' returns False.
                If maxKanriID = 0 Then
                    '最大管理の採番に失敗した場合、エラー終了
                    UIUtil.ShowMessage(shainInfoInputForm.UserContext, _
                                       "Nky_Err_KanriIDNumbering", "", "", "", "", "", "")
                    ' This return comes before kanriAndModeFlag is cleared, so the flag stays
                    ' raised and the next save tries numbering again. No field on the page has
                    ' been copied yet.
                    Return False
                End If

                ' The new KanriID is pushed to every tab's data before this tab writes its fields.
                ' kanriAndModeFlag is then cleared so a later save does not number again.
                shainInfoInputForm.SetAllKanriID(maxKanriID)
                kanriAndModeFlag = False
            End If


            'データセットの取得
            '1)社員情報
            '2)以外部データのチェック用。変更点のチェック用
            Dim shainInfoData As NkyShainInfoData = shainInfoInputForm.NkyShainInfoInputData.NkyShainInfoData
            ' With an empty employee table every field copy below is skipped. The pay-date sync,
            ' the free-item steps and the acceptance of changes still run, and the method returns
            ' True.
            If shainInfoData.Tables(0).Rows.Count > 0 Then
                Dim nkyShainInfoDatarow As NkyShainInfoData.M_NkyShainInfoRow
                Dim rowdata As DataRow()
                rowdata = shainInfoData.Tables(0).Select()
                ' Select() with no filter skips rows marked Deleted, so a table that still counts
                ' rows can return none here. That case is taken as deleted from another terminal,
                ' and True is returned with nothing written and no pay-date, free-item or
                ' insurance sync.
                If rowdata.Length <= 0 Then
                    'すでに他端末により削除されていた場合
                    Return True
                End If

                ' Only the first visible row receives the page's values; any further rows in the
                ' table are left as they are.
                nkyShainInfoDatarow = CType(rowdata(0), NkyShainInfoData.M_NkyShainInfoRow)

                '社員コード
                If processMode = NkyConst.MODE_ADD Then
                    ' Only a new employee takes the code of the box: in update mode the box
                    ' selects the next employee, and the stored code is kept.
                    If String.Empty.Equals(NStr(txtShainCode.Text.TrimEnd)) Then
                        ' Blank means nothing remains after trimming the end: "  " is stored as DB
                        ' null, and "A01  " is stored as "A01".
                        nkyShainInfoDatarow.NShainCode = DBNull.Value
                    Else
                        nkyShainInfoDatarow.NShainCode = NStr(txtShainCode.Text.TrimEnd)
                    End If
                End If

                '社員名称
                If String.Empty.Equals(NStr(txtShainName.Text.TrimEnd)) Then
                    ' The same rule holds for each text field below: trailing spaces are cut,
                    ' leading spaces are kept, and a value that trimming leaves empty becomes DB
                    ' null instead of an empty string. Example: " Taro " is saved as " Taro".
                    nkyShainInfoDatarow.NShainName = DBNull.Value
                Else
                    nkyShainInfoDatarow.NShainName = NStr(txtShainName.Text.TrimEnd)
                End If

                '社員名称ふりがな
                If String.Empty.Equals(NStr(txtShainNameFurigana.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NShainNameFurigana = DBNull.Value
                Else
                    nkyShainInfoDatarow.NShainNameFurigana = NStr(txtShainNameFurigana.Text).TrimEnd
                End If

                '性別区分
                If optSeibetsu1.Checked Then
                    ' When neither option is checked, the stored gender stays unchanged.
                    nkyShainInfoDatarow.NSeibetsu = "0"
                ElseIf optSeibetsu2.Checked Then
                    ' Gender is written nowhere else in this method, so "0" and "1" are the only
                    ' values this page stores for it.
                    nkyShainInfoDatarow.NSeibetsu = "1"
                End If

                '役職
                Dim yakushokuData As NkyYakushokuData = shainInfoInputForm.NkyShainInfoInputData.NkyYakushokuData
                ' The code is trimmed at the end before both the blank test and the lookup, so "05
                ' " and "05" find the same position row.
                If Not String.Empty.Equals(NStr(txtYakushokuID.Text).TrimEnd) Then
                    Dim wkyakushokuData As NkyYakushokuData.M_NkyYakushokuRow
                    Dim yRowdata As DataRow()
                    ' The position is entered as a code but stored as its ID. A code with no
                    ' matching position row is saved as null.
                    yRowdata = yakushokuData.Tables(0).Select("YakushokuCode = '" & NStr(txtYakushokuID.Text).TrimEnd & "'")
                    ' The code is placed inside quotes in the Select filter, so it is compared as
                    ' text against YakushokuCode. If several rows share the code, the first row
                    ' returned supplies the ID.
                    If yRowdata.Length > 0 Then
                        wkyakushokuData = CType(yRowdata(0), NkyYakushokuData.M_NkyYakushokuRow)
                        nkyShainInfoDatarow.NYakushokuID = wkyakushokuData.NYakushokuID
                    Else
                        nkyShainInfoDatarow.NYakushokuID = DBNull.Value
                    End If
                Else
                    ' A blank position box clears the stored ID, so removing the code on screen
                    ' removes the position from the employee.
                    nkyShainInfoDatarow.NYakushokuID = DBNull.Value
                End If

                '生年月日和暦入力区分
                nkyShainInfoDatarow.BirthdayInputKbn = chkBirthdayInputKbn.Checked

                '生年月日チェック
                If txtBirthday.Visible AndAlso Not nkyShainInfoDatarow.NBirthday.ToString.Equals(txtBirthday.DBValue.ToString) Then
                    '生年月日に変更が有る
                    variableChangeFlag = True
                ElseIf txtChristianEraBirthday.Visible AndAlso Not nkyShainInfoDatarow.NBirthday.ToString.Equals(txtChristianEraBirthday.DBValue.ToString) Then
                    '生年月日和暦に変更が有る
                    variableChangeFlag = True
                End If

                ' The checkbox, not control visibility, decides which birthday control is saved.
                ' Keep this in step with the Birthday parameter built for the recalculation.
                If chkBirthdayInputKbn.Checked = False Then
                    '生年月日
                    If IsDBNull(txtBirthday.DBValue) Then
                        nkyShainInfoDatarow.NBirthday = DBNull.Value
                    Else
                        nkyShainInfoDatarow.NBirthday = txtBirthday.DBValue
                    End If
                Else
                    '生年月日和暦
                    If IsDBNull(txtChristianEraBirthday.DBValue) Then
                        nkyShainInfoDatarow.NBirthday = DBNull.Value
                    Else
                        nkyShainInfoDatarow.NBirthday = txtChristianEraBirthday.DBValue
                    End If
                End If

                '郵便番号
                If String.Empty.Equals(NStr(txtZipCode.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NZipCode = DBNull.Value
                Else
                    ' A postal code made only of hyphens and spaces, such as "   -    ", is saved
                    ' as null.
                    If Not String.Empty.Equals(txtZipCode.Text.Replace("-", " ").Trim()) Then
                        ' Hyphens matter only for the blank test. A real code keeps them, so
                        ' "123-4567" is saved as typed, minus trailing spaces.
                        nkyShainInfoDatarow.NZipCode = NStr(txtZipCode.Text).TrimEnd
                    Else
                        nkyShainInfoDatarow.NZipCode = DBNull.Value
                    End If
                End If


                '住所１
                If String.Empty.Equals(NStr(txtAddress1.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NAddress1 = DBNull.Value
                Else
                    nkyShainInfoDatarow.NAddress1 = NStr(txtAddress1.Text).TrimEnd
                End If

                '住所２
                If String.Empty.Equals(NStr(txtAddress2.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NAddress2 = DBNull.Value
                Else
                    nkyShainInfoDatarow.NAddress2 = NStr(txtAddress2.Text).TrimEnd
                End If

                '電話番号
                If String.Empty.Equals(NStr(txtTel.DBValue).TrimEnd) Then
                    ' The telephone number is read from DBValue rather than Text, so the stored
                    ' string follows the control's data value, not its displayed form.
                    nkyShainInfoDatarow.NTel = DBNull.Value
                Else
                    nkyShainInfoDatarow.NTel = NStr(txtTel.DBValue).TrimEnd
                End If

                '事業所コード
                If String.Empty.Equals(NStr(txtJigyoshoCode.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NJigyoshoCode = DBNull.Value
                Else
                    nkyShainInfoDatarow.NJigyoshoCode = NStr(txtJigyoshoCode.Text).TrimEnd
                End If

                '部課コード
                If String.Empty.Equals(NStr(txtBukaCode.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NBukaCode = DBNull.Value
                Else
                    nkyShainInfoDatarow.NBukaCode = NStr(txtBukaCode.Text).TrimEnd
                End If

                '備考
                If String.Empty.Equals(NStr(txtBiko.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NBiko = DBNull.Value
                Else
                    nkyShainInfoDatarow.NBiko = NStr(txtBiko.Text).TrimEnd
                End If

                'クラウド給与区分
                nkyShainInfoDatarow.CloudKyuyoKbn = chkCloudKyuyo.Checked

                'ID連動利用者ID
                If String.Empty.Equals(txtTsudoiRiyoshaID.Text.TrimEnd) Then
                    nkyShainInfoDatarow.NTsudoiRiyoshaID = DBNull.Value
                Else
                    nkyShainInfoDatarow.NTsudoiRiyoshaID = txtTsudoiRiyoshaID.Text.TrimEnd
                End If

                '雇用区分ID
                If String.Empty.Equals(NStr(txtKoyouKbnID.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NKoyouKbnID = DBNull.Value
                Else
                    ' Stored as the trimmed text of the box; it is not converted to a number here.
                    nkyShainInfoDatarow.NKoyouKbnID = NStr(txtKoyouKbnID.Text).TrimEnd
                End If

                '超短時間勤務
                nkyShainInfoDatarow.NShortTimeWorkKbn = chkShortTimeWork.Checked

                '支給区分ID
                If String.Empty.Equals(NStr(txtShikyuKbnID.Text).TrimEnd) Then
                    nkyShainInfoDatarow.NShikyuKbnID = DBNull.Value
                Else
                    ' This box also drives the pay-date and bonus-date sync further down. That
                    ' sync reads its DBValue through NInt, not the text saved here.
                    nkyShainInfoDatarow.NShikyuKbnID = NStr(txtShikyuKbnID.Text).TrimEnd
                End If

                '支払区分
                nkyShainInfoDatarow.NShiharaiKbn = GetNValueCombo(cboShiharaiKbn)

                '社員状態
                nkyShainInfoDatarow.NShainStatus = GetNValueCombo(cboShainStatus)

                '入社年月日
                If Not nkyShainInfoDatarow.NNyushaYmd.ToString.Equals(txtNyushaYmd.DBValue.ToString) Then
                    ' Both sides are compared as strings, so a stored DB null and an empty box
                    ' both give "" and count as unchanged. Any difference in the printed value,
                    ' time of day included, counts as a change. The birthday checks above compare
                    ' the same way.
                    variableChangeFlag = True
                End If
                If (IsDBNull(txtNyushaYmd.DBValue)) Then
                    nkyShainInfoDatarow.NNyushaYmd = DBNull.Value
                Else
                    nkyShainInfoDatarow.NNyushaYmd = txtNyushaYmd.DBValue
                End If

                '退職年月日
                If Not nkyShainInfoDatarow.NTaishokuYmd.ToString.Equals(txtTaishokuYmd.DBValue.ToString) Then
                    ' Removing a retirement date also counts as a change here, since a stored date
                    ' printed as text differs from the "" of an empty box.
                    variableChangeFlag = True
                End If
                ' Only warns: the message appears when a retirement date is newly entered or
                ' changed and detail records exist after it. Save continues either way.
                If isTaishokuYmdCheck Then
                    '退職年月日が削除されていない場合を　退職年月日が登録されている場合
                    If Not IsDBNull(txtTaishokuYmd.DBValue) Then
                        '退職年月日の更新がある場合
                        If IsDBNull(oldTaishokuYmd) OrElse Not CDate(txtTaishokuYmd.DBValue).Equals(CDate(oldTaishokuYmd)) Then
                            ' Reached only when isTaishokuYmdCheck is set, a retirement date is
                            ' entered, and oldTaishokuYmd is null or a different date. Re-entering
                            ' the same date skips the detail query. The query uses kanriID as it
                            ' stood on entry to this method.
                            Dim logic As New NkyShainBasicInfoBusinessLogicGW()
                            '退職後の明細が存在する場合
                            If logic.IsExistsTaishokuAfterMeisai(UserContext, kanriID, CDate(txtTaishokuYmd.DBValue)) Then
                                '退職年月日以降で明細が登録されるデータがあります。退職年月日未設定の場合
                                UIUtil.ShowMessage(UserContext, "Nky_Inf_TaishokuShainDataDelete", "", "", "", "", "", "")
                            End If
                        End If
                    End If
                End If
                ' The date is written after the warning, so the row takes the entered date even
                ' when detail records exist after it.
                If (IsDBNull(txtTaishokuYmd.DBValue)) Then
                    nkyShainInfoDatarow.NTaishokuYmd = DBNull.Value
                Else
                    nkyShainInfoDatarow.NTaishokuYmd = txtTaishokuYmd.DBValue
                End If

                '休職開始年月日
                If (IsDBNull(txtKyushokuStartYmd.DBValue)) Then
                    ' The leave start and end dates are stored as entered and do not touch
                    ' variableChangeFlag, so changing only them leaves the insurance dates alone.
                    ' This method does not compare start against end.
                    nkyShainInfoDatarow.NKyushokuStartYmd = DBNull.Value
                Else
                    nkyShainInfoDatarow.NKyushokuStartYmd = txtKyushokuStartYmd.DBValue
                End If

                '休職終了年月日
                If (IsDBNull(txtKyushokuEndYmd.DBValue)) Then
                    nkyShainInfoDatarow.NKyushokuEndYmd = DBNull.Value
                Else
                    nkyShainInfoDatarow.NKyushokuEndYmd = txtKyushokuEndYmd.DBValue
                End If
            End If

            ' All five shainFreeKoumokuData variables are read from the same
            ' NkyShainFreeKoumokuData property. Headings are told apart only by the FreeMidashiID
            ' in each filter.
            Dim shainFreeKoumokuData1 As NkyShainFreeKoumokuData = shainInfoInputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            ' Reused for each heading's filter result; each assignment replaces the rows of the
            ' previous heading.
            Dim rows() As DataRow

            '社員情報データの管理ID
            Dim shainKanriID As String = ("0")
            ' With no employee row, "0" is used, so the free-item filters below match only rows
            ' whose KanriID is "0".
            If shainInfoInputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows.Count > 0 Then
                ' Read after the numbering step, so a newly numbered employee uses whatever
                ' KanriID the first row holds by then. NStr makes it text for the quoted filters:
                ' a KanriID of 15 gives "KanriID = '15'".
                shainKanriID = NStr(shainInfoInputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID"))
            End If

            ' Both are reused by every free-item heading; frmBasicInfoData points at the first
            ' employee row matched for the current heading.
            Dim frmBasicInfoData As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow
            Dim FinderRow As NkyFreeKoumokuData.M_NkyFreeKoumokuRow

            ' For each month 1 to 12, the employee's pay date follows the company pay date of the
            ' selected pay category. Months flagged Shikyubikbn keep their own date, and a month
            ' missing on either side is left alone.
            For u As Integer = 1 To 12
                Dim rowKyuyoShikyubi() As DataRow
                ' The pay category comes from the box's DBValue through NInt and is quoted as
                ' text. Example: a DBValue of 3 with u = 5 gives the filter "ShikyuKbnID = '3' AND
                ' tsuki = 5".
                rowKyuyoShikyubi = shainInfoInputForm.NkyShainInfoInputData.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select("ShikyuKbnID = '" & NInt(txtShikyuKbnID.DBValue) & "' AND tsuki = " & NInt(u))
                Dim rowShainKyuyoShikyubi() As DataRow
                ' The employee's own table is filtered by month only, so the first row returned
                ' for that month is the one that may be overwritten.
                rowShainKyuyoShikyubi = shainInfoInputForm.NkyShainInfoInputData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Select(" tsuki = " & NInt(u))

                If rowKyuyoShikyubi.Length > 0 AndAlso rowShainKyuyoShikyubi.Length > 0 AndAlso Not NBool(rowShainKyuyoShikyubi(0).Item("Shikyubikbn")) Then
                    ' The company value is copied as it stands, DB null included.
                    rowShainKyuyoShikyubi(0).Item("Shikyubi") = rowKyuyoShikyubi(0).Item("Shikyubi")
                End If
            Next

            ' The same rule is applied to bonus rounds 1 to 5.
            For u As Integer = 1 To 5
                Dim rowSyoyoShikyubi() As DataRow
                ' Same shape as the monthly filter with kai as the round: u = 2 and a DBValue of 3
                ' give "ShikyuKbnID = '3' AND kai = 2".
                rowSyoyoShikyubi = shainInfoInputForm.NkyShainInfoInputData.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select("ShikyuKbnID = '" & NInt(txtShikyuKbnID.DBValue) & "' AND kai = " & NInt(u))
                Dim rowShainShoyoShikyubi() As DataRow
                rowShainShoyoShikyubi = shainInfoInputForm.NkyShainInfoInputData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Select(" kai = " & NInt(u))

                If rowSyoyoShikyubi.Length > 0 AndAlso rowShainShoyoShikyubi.Length > 0 AndAlso Not NBool(rowShainShoyoShikyubi(0).Item("Shikyubikbn")) Then
                    rowShainShoyoShikyubi(0).Item("Shikyubi") = rowSyoyoShikyubi(0).Item("Shikyubi")
                End If
            Next

            'フリー項目１
            rows = shainFreeKoumokuData1.Tables(0).Select("KanriID = '" & shainKanriID & "' AND FreeMidashiID = '1'")
            ' Only the first employee row for this KanriID and heading is edited. With no such
            ' row, heading 1 gets nothing beyond the acceptance of changes below.
            If rows.Length > 0 Then
                '社員フリー項目データを取得
                frmBasicInfoData = CType(rows(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)

                'フリー項目コードガイド１からの次頁データを取得
                Dim findrows() As DataRow
                ' The guide's value selects the master row under heading 1, and that row's ID and
                ' code are copied to the employee's free item.
                findrows = shainInfoInputForm.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select(" FreeMidashiID = '1' AND FreeKoumokuCode = '" & NInt(txtFreeKomokuGuide1.Text) & "'")

                'フリー項目コードガイド１を参照している場合
                If Not String.Empty.Equals(Trim(NStr(txtFreeKomokuGuide1.DBValue))) Then
                    '社員フリー項目データへ反映
                    If findrows.Length > 0 Then
                        ' The blank test reads the guide's DBValue while the lookup used its Text.
                        ' When the guide has a value but no master row matches, the employee row
                        ' keeps its previous ID and code. Each pass writes into the same first
                        ' employee row, so with one employee row the loop runs once and copies
                        ' findrows(0).
                        For index As Integer = 0 To rows.Length - 1
                            FinderRow = CType(findrows(index), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)

                            frmBasicInfoData.NFreeKoumokuID = FinderRow.NFreeKoumokuID
                            frmBasicInfoData.NFreeKoumokuCode = FinderRow.NFreeKoumokuCode
                        Next
                    End If
                Else
                    '社員フリー項目データをクリア
                    For index As Integer = 0 To rows.Length - 1
                        ' Both ID and code become DB null. As in the copy loop, every pass targets
                        ' the same first employee row.
                        frmBasicInfoData.NFreeKoumokuID = DBNull.Value
                        frmBasicInfoData.NFreeKoumokuCode = DBNull.Value
                    Next
                End If
            End If
            ' AcceptChanges marks the free-item rows Unchanged, so any later step that relies on
            ' RowState no longer sees these edits as pending.
            shainFreeKoumokuData1.AcceptChanges()


            'フリー項目２
            Dim shainFreeKoumokuData2 As NkyShainFreeKoumokuData = shainInfoInputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            ' Headings 2 to 5 repeat heading 1 step for step. Only FreeMidashiID and the guide box
            ' used for the lookup and the blank test change.
            rows = shainFreeKoumokuData2.Tables(0).Select("KanriID = '" & shainKanriID & "' AND FreeMidashiID = '2'")
            If rows.Length > 0 Then
                '社員フリー項目データを取得
                frmBasicInfoData = CType(rows(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)

                'フリー項目コードガイド２からの次頁データを取得
                Dim findrows() As DataRow
                findrows = shainInfoInputForm.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select(" FreeMidashiID = '2' AND FreeKoumokuCode = '" & NInt(txtFreeKomokuGuide2.Text) & "'")

                'フリー項目コードガイド２を参照している場合
                If Not String.Empty.Equals(Trim(NStr(txtFreeKomokuGuide2.DBValue))) Then
                    '社員フリー項目データへ反映
                    If findrows.Length > 0 Then
                        ' As for heading 1, a filled guide with no matching master row leaves the
                        ' employee row unchanged.
                        For index As Integer = 0 To rows.Length - 1
                            FinderRow = CType(findrows(index), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)

                            frmBasicInfoData.NFreeKoumokuID = FinderRow.NFreeKoumokuID
                            frmBasicInfoData.NFreeKoumokuCode = FinderRow.NFreeKoumokuCode
                        Next
                    End If
                Else
                    '社員フリー項目データをクリア
                    For index As Integer = 0 To rows.Length - 1
                        frmBasicInfoData.NFreeKoumokuID = DBNull.Value
                        frmBasicInfoData.NFreeKoumokuCode = DBNull.Value
                    Next
                End If
            End If
            ' As with heading 1, accepting here makes this heading's edits read as Unchanged.
            shainFreeKoumokuData2.AcceptChanges()

            'フリー項目３
            Dim shainFreeKoumokuData3 As NkyShainFreeKoumokuData = shainInfoInputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            rows = shainFreeKoumokuData3.Tables(0).Select("KanriID = '" & shainKanriID & "' AND FreeMidashiID = '3'")
            If rows.Length > 0 Then
                '社員フリー項目データを取得
                frmBasicInfoData = CType(rows(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)

                'フリー項目コードガイド３からの次頁データを取得
                Dim findrows() As DataRow
                findrows = shainInfoInputForm.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select(" FreeMidashiID = '3' AND FreeKoumokuCode = '" & NInt(txtFreeKomokuGuide3.Text) & "'")

                'フリー項目コードガイド３を参照している場合
                If Not String.Empty.Equals(Trim(NStr(txtFreeKomokuGuide3.DBValue))) Then
                    '社員フリー項目データへ反映
                    If findrows.Length > 0 Then
                        For index As Integer = 0 To rows.Length - 1
                            FinderRow = CType(findrows(index), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)

                            frmBasicInfoData.NFreeKoumokuID = FinderRow.NFreeKoumokuID
                            frmBasicInfoData.NFreeKoumokuCode = FinderRow.NFreeKoumokuCode
                        Next
                    End If
                Else
                    '社員フリー項目データをクリア
                    For index As Integer = 0 To rows.Length - 1
                        frmBasicInfoData.NFreeKoumokuID = DBNull.Value
                        frmBasicInfoData.NFreeKoumokuCode = DBNull.Value
                    Next
                End If
            End If
            shainFreeKoumokuData3.AcceptChanges()

            'フリー項目４
            Dim shainFreeKoumokuData4 As NkyShainFreeKoumokuData = shainInfoInputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            rows = shainFreeKoumokuData4.Tables(0).Select("KanriID = '" & shainKanriID & "' AND FreeMidashiID = '4'")
            If rows.Length > 0 Then
                '社員フリー項目データを取得
                frmBasicInfoData = CType(rows(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)

                'フリー項目コードガイド４からの次頁データを取得
                Dim findrows() As DataRow
                findrows = shainInfoInputForm.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select(" FreeMidashiID = '4' AND FreeKoumokuCode = '" & NInt(txtFreeKomokuGuide4.Text) & "'")

                'フリー項目コードガイド４を参照している場合
                If Not String.Empty.Equals(Trim(NStr(txtFreeKomokuGuide4.DBValue))) Then
                    '社員フリー項目データへ反映
                    If findrows.Length > 0 Then
                        For index As Integer = 0 To rows.Length - 1
                            FinderRow = CType(findrows(index), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)

                            frmBasicInfoData.NFreeKoumokuID = FinderRow.NFreeKoumokuID
                            frmBasicInfoData.NFreeKoumokuCode = FinderRow.NFreeKoumokuCode
                        Next
                    End If
                Else
                    '社員フリー項目データをクリア
                    For index As Integer = 0 To rows.Length - 1
                        frmBasicInfoData.NFreeKoumokuID = DBNull.Value
                        frmBasicInfoData.NFreeKoumokuCode = DBNull.Value
                    Next
                End If
            End If
            shainFreeKoumokuData4.AcceptChanges()

            'フリー項目５
            Dim shainFreeKoumokuData5 As NkyShainFreeKoumokuData = shainInfoInputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            rows = shainFreeKoumokuData5.Tables(0).Select("KanriID = '" & shainKanriID & "' AND FreeMidashiID = '5'")
            If rows.Length > 0 Then
                '社員フリー項目データを取得
                frmBasicInfoData = CType(rows(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)

                'フリー項目コードガイド５からの次頁データを取得
                Dim findrows() As DataRow
                findrows = shainInfoInputForm.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select(" FreeMidashiID = '5' AND FreeKoumokuCode = '" & NInt(txtFreeKomokuGuide5.Text) & "'")

                'フリー項目コードガイド５を参照している場合
                If Not String.Empty.Equals(Trim(NStr(txtFreeKomokuGuide5.DBValue))) Then
                    '社員フリー項目データへ反映
                    If findrows.Length > 0 Then
                        For index As Integer = 0 To rows.Length - 1
                            FinderRow = CType(findrows(index), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)

                            frmBasicInfoData.NFreeKoumokuID = FinderRow.NFreeKoumokuID
                            frmBasicInfoData.NFreeKoumokuCode = FinderRow.NFreeKoumokuCode
                        Next
                    End If
                Else
                    '社員フリー項目データをクリア
                    For index As Integer = 0 To rows.Length - 1
                        frmBasicInfoData.NFreeKoumokuID = DBNull.Value
                        frmBasicInfoData.NFreeKoumokuCode = DBNull.Value
                    Next
                End If
            End If
            ' After the fifth heading, every free-item row edited in this method reads as
            ' Unchanged.
            shainFreeKoumokuData5.AcceptChanges()

            ' After AcceptChanges the employee row reads as Unchanged, so the year-end link flag
            ' below is decided by comparing against m_InitialShainInfoData rather than by
            ' RowState.
            shainInfoData.AcceptChanges()

            '税法に関わる変数変更有りの場合
            If variableChangeFlag Then
                ' Any of these dates may be DBNull when the field is blank, and they are passed to
                ' the calculation as is.
                Dim paramDic As New Hashtable
                ' This empty table is replaced by the result of GetShahoTokusouInfo, so only the
                ' keys that call returns are seen below.
                Dim retDic As New Hashtable

                '生年月日チェック
                If Not chkBirthdayInputKbn.Checked Then
                    '生年月日を選択している場合
                    paramDic.Add("Birthday", txtBirthday.DBValue)
                Else
                    '生年月日和暦を選択している場合
                    paramDic.Add("Birthday", txtChristianEraBirthday.DBValue)
                End If

                '入社年月日
                paramDic.Add("NyushaYmd", txtNyushaYmd.DBValue)

                '退職年月日
                paramDic.Add("TaishokuYmd", txtTaishokuYmd.DBValue)

                '社保取得喪失情報取得
                retDic = NkyCommon.GetShahoTokusouInfo(shainInfoInputForm.UserContext, paramDic)

                Dim NkyShainHokenData As NkyShainHokenData = shainInfoInputForm.NkyShainInfoInputData.NkyShainHokenData

                ' Only the first insurance row is updated. If none exist, the recalculated dates
                ' are dropped.
                If 0 < NkyShainHokenData.Tables(0).Rows.Count Then
                    Dim nkyShainHokenDatarow() As NkyShainHokenData.M_NkyShainHokenRow
                    ' Select() with no filter leaves out rows marked Deleted. The result is cast
                    ' to the typed row array so that index 0 exposes the typed setters used below.
                    nkyShainHokenDatarow = CType(NkyShainHokenData.Tables(0).Select(), NkyShainHokenData.M_NkyShainHokenRow())
                    '健保取得年月日
                    If retDic("KenpoShutokuYmd") Is Nothing Then
                        ' The Hashtable indexer gives Nothing for a missing key as well as for a
                        ' key stored as Nothing, so either case clears the date. A present value
                        ' goes through CDate.
                        nkyShainHokenDatarow(0).SetKenpoShutokuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KenpoShutokuYmd = CDate(retDic("KenpoShutokuYmd"))
                    End If

                    '健保喪失年月日
                    If retDic("KenpoSoshitsuYmd") Is Nothing Then
                        ' Each acquisition and loss date below follows the same rule: Nothing
                        ' clears the column through its Set...Null method, and anything else is
                        ' converted with CDate and stored.
                        nkyShainHokenDatarow(0).SetKenpoSoshitsuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KenpoSoshitsuYmd = CDate(retDic("KenpoSoshitsuYmd"))
                    End If

                    '介護取得年月日
                    If retDic("KaigoShutokuYmd") Is Nothing Then
                        ' The keys match the row's column names. A key renamed on the calculation
                        ' side would come back as Nothing and clear that date.
                        nkyShainHokenDatarow(0).SetKaigoShutokuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KaigoShutokuYmd = CDate(retDic("KaigoShutokuYmd"))
                    End If

                    '介護喪失年月日
                    If retDic("KaigoSoshitsuYmd") Is Nothing Then
                        nkyShainHokenDatarow(0).SetKaigoSoshitsuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KaigoSoshitsuYmd = CDate(retDic("KaigoSoshitsuYmd"))
                    End If

                    '厚年取得年月日
                    If retDic("KounenShutokuYmd") Is Nothing Then
                        nkyShainHokenDatarow(0).SetKounenShutokuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KounenShutokuYmd = CDate(retDic("KounenShutokuYmd"))
                    End If

                    '厚年喪失年月日
                    If retDic("KounenSoshitsuYmd") Is Nothing Then
                        nkyShainHokenDatarow(0).SetKounenSoshitsuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KounenSoshitsuYmd = CDate(retDic("KounenSoshitsuYmd"))
                    End If

                    '基金取得年月日
                    If retDic("KikinShutokuYmd") Is Nothing Then
                        nkyShainHokenDatarow(0).SetKikinShutokuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KikinShutokuYmd = CDate(retDic("KikinShutokuYmd"))
                    End If

                    '基金喪失年月日
                    If retDic("KikinSoshitsuYmd") Is Nothing Then
                        nkyShainHokenDatarow(0).SetKikinSoshitsuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KikinSoshitsuYmd = CDate(retDic("KikinSoshitsuYmd"))
                    End If

                    '雇保取得年月日
                    If retDic("KoyouShutokuYmd") Is Nothing Then
                        nkyShainHokenDatarow(0).SetKoyouShutokuYmdNull()
                    Else
                        nkyShainHokenDatarow(0).KoyouShutokuYmd = CDate(retDic("KoyouShutokuYmd"))
                    End If

                    '雇保喪失年月日
                    If retDic("KoyouSoshitsuYmd") Is Nothing Then
                        nkyShainHokenDatarow(0).SetKoyouSoshitsuYmdNull()
                    Else
                        ' After the last pair the insurance row holds pending edits. Unlike the
                        ' employee and free-item data, it is not accepted in this method.
                        nkyShainHokenDatarow(0).KoyouSoshitsuYmd = CDate(retDic("KoyouSoshitsuYmd"))
                    End If

                End If

            End If

            '更新対象が社員情報テーブルにある時
            If 0 < shainInfoData.M_NkyShainInfo.Count Then
                '連動改定の情報を更新する場合とそうでない場合
                If NkyCommon.CheckChangedData(m_InitialShainInfoData.M_NkyShainInfo, shainInfoData.M_NkyShainInfo, shainInfoData.M_NkyShainInfo(0).NenchoRendoTaishoKbn) Then
                    ' This only raises the flag. An unchanged comparison never resets a True that
                    ' is already stored.
                    shainInfoData.M_NkyShainInfo(0).NenchoRendoTaishoKbn = True
                End If
            End If

            ' Also reached when the employee table was empty or when no tax-related date changed;
            ' the caller sees True in both cases.
            PageSave = True

        Catch ex As Exception
            ' Values already copied into the in-memory data before the exception stay there, and
            ' the page reports that nothing was saved.
            NkyCommon.ShowExceptionMessage(ex)
            PageSave = False
        End Try
    End Function

#End Region

End Class
