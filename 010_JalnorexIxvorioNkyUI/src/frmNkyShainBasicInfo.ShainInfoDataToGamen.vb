' Moves one employee record from the parent input form's dataset onto this page's controls, and
' resets those controls to blank defaults. ShainInfoDataToGamen reads only the first row of the
' first table of the parent's NkyShainInfoData. It maps coded values to radio buttons and combos,
' and presets empty date pickers to the era of UserContext.Komonsaki.FromJigyoNendo. It then fills
' the name labels through lookups on the parent form. SubedeKuria clears the same controls plus
' five free-item fields, and both methods keep the shared fields beforeZipCode and oldTaishokuYmd
' in step with the controls they track.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Enum

Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    ''' <summary>画面の値を設定する</summary>
    Private Sub ShainInfoDataToGamen()
        ' Cleared first so the catch block shows the My Number message only when this run set the
        ' flag, not a value left from an earlier load.
        myNumberError = False

        Try
            Dim dt As NkyShainInfoData
            Dim row() As DataRow

            ' The page must be hosted in frmNkyShainInfoInput; otherwise CType throws, and the
            ' catch below shows it as a general error.
            Dim nkyShainInfoInputForm As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
            dt = nkyShainInfoInputForm.NkyShainInfoInputData.NkyShainInfoData

            ' startYmd is refreshed before the row check, so it is set even when no employee row
            ' exists.
            startYmd = NullReplace.NStr(nkyShainInfoInputForm.UserContext.JigyoStartYmd)

            ' Select() with no filter returns every row; when the table is empty nothing below
            ' runs and the controls keep what they showed before.
            row = dt.Tables(0).Select()
            If row.Length > 0 Then '先頭行のみ取得
                Dim r As NkyShainInfoData.M_NkyShainInfoRow = CType(row(0), NkyShainInfoData.M_NkyShainInfoRow)

                'set info
                txtShainCode.DBValue = r.NShainCode
                Code = NullReplace.NStr(r.NShainCode)
                txtShainName.DBValue = r.NShainName
                ''社員状態
                If nkyShainInfoInputForm.shainStatus = 0 Then
                    optShainSentaku1.Checked = True
                ElseIf nkyShainInfoInputForm.shainStatus = 1 Then
                    optShainSentaku2.Checked = True
                Else
                    optShainSentaku3.Checked = True
                End If

                txtShainNameFurigana.DBValue = r.NShainNameFurigana
                ' Gender codes are compared as strings; "0" and any other value, including an
                ' empty one, check optSeibetsu1, and only "1" checks optSeibetsu2.
                If "0".Equals(NullReplace.NStr(r.NSeibetsu)) Then
                    optSeibetsu1.Checked = True
                ElseIf "1".Equals(NullReplace.NStr(r.NSeibetsu)) Then
                    optSeibetsu2.Checked = True
                Else
                    optSeibetsu1.Checked = True
                End If

                ' When the row has no position ID, both yakushokuID and txtYakushokuID keep their
                ' previous values.
                If r.NYakushokuID IsNot Nothing Then
                    yakushokuID = NullReplace.NInt(r.NYakushokuID)
                    txtYakushokuID.DBValue = r.NYakushokuID
                End If
                ''Mod 2022/08/05　生年月日入力形式
                chkBirthdayInputKbn.Checked = r.BirthdayInputKbn
                If (r.NBirthday IsNot Nothing) Then
                    ' The input-kind flag picks which birthday box is shown and receives the date:
                    ' unchecked uses txtBirthday, checked uses txtChristianEraBirthday. With no
                    ' birthday in the row, visibility is left as it was.
                    If chkBirthdayInputKbn.Checked = False Then
                        txtBirthday.Visible = True
                        txtChristianEraBirthday.Visible = False
                        txtBirthday.DBValue = r.NBirthday
                    Else
                        txtBirthday.Visible = False
                        txtChristianEraBirthday.Visible = True
                        txtChristianEraBirthday.DBValue = r.NBirthday
                    End If
                End If

                ' Failures in these Try blocks are caught and ignored, so one field that cannot be
                ' assigned does not stop the rest of the row from loading; beforeZipCode is only
                ' updated if the zip assignment succeeds.
                Try
                    txtZipCode.Text = NullReplace.NStr(r.NZipCode)
                    beforeZipCode = txtZipCode.Text
                Catch
                End Try
                txtAddress1.DBValue = r.NAddress1
                txtAddress2.DBValue = r.NAddress2
                Try
                    txtTel.DBValue = NullReplace.NStr(r.NTel)
                Catch
                End Try


                Try
                    txtJigyoshoCode.Text = NullReplace.NStr(r.NJigyoshoCode)
                Catch
                End Try
                Try
                    ' Trailing spaces are trimmed from the department code, so "01  " is shown as
                    ' "01".
                    txtBukaCode.Text = NullReplace.NStr(r.NBukaCode).TrimEnd()
                Catch
                End Try
                txtBiko.DBValue = r.NBiko
                chkCloudKyuyo.Checked = r.CloudKyuyoKbn
                txtTsudoiRiyoshaID.DBValue = r.NTsudoiRiyoshaID

                Try
                    txtKoyouKbnID.Text = NullReplace.NStr(r.NKoyouKbnID)
                Catch
                End Try
                ' While the short-time-work box is disabled, its check state is left untouched
                ' rather than taken from the row.
                If chkShortTimeWork.Enabled Then
                    chkShortTimeWork.Checked = r.ShortTimeWorkKbn
                End If


                Try
                    txtShikyuKbnID.Text = NullReplace.NStr(r.NShikyuKbnID)
                Catch
                End Try

                ' Both combos are set through SetNValueCombo with the row's code converted by
                ' NStr.
                SetNValueCombo(cboShiharaiKbn, NullReplace.NStr(r.NShiharaiKbn))
                SetNValueCombo(cboShainStatus, NullReplace.NStr(r.NShainStatus))
                If r.NNyushaYmd IsNot Nothing Then
                    txtNyushaYmd.DBValue = r.NNyushaYmd
                End If

                Dim du As New DateUtil

                'Detaカーソルを初期表示に変更
                Dim newToJapaneseEra_Format As JapaneseEra
                ' The era is computed once and reused for all three date pickers below whenever
                ' their value is missing.
                newToJapaneseEra_Format = du.ToJapaneseEra(UserContext.Komonsaki.FromJigyoNendo)

                ' An empty date does not blank the whole picker: the era dropdown is preset to the
                ' era computed above and only year, month and day are cleared.
                If r.NTaishokuYmd IsNot DBNull.Value Then
                    txtTaishokuYmd.DBValue = r.NTaishokuYmd
                Else
                    txtTaishokuYmd.cmbEra.SelectedText = newToJapaneseEra_Format.Era
                    txtTaishokuYmd.cmbYear.Value = Nothing
                    txtTaishokuYmd.cmbMonth.Value = Nothing
                    txtTaishokuYmd.cmbDay.Value = Nothing
                End If

                ' Taken after the retirement date is loaded or blanked, so oldTaishokuYmd holds
                ' the value the screen started with.
                oldTaishokuYmd = txtTaishokuYmd.DBValue

                If r.NKyushokuStartYmd IsNot DBNull.Value Then
                    txtKyushokuStartYmd.DBValue = r.NKyushokuStartYmd
                Else
                    txtKyushokuStartYmd.cmbEra.SelectedText = newToJapaneseEra_Format.Era
                    txtKyushokuStartYmd.cmbYear.Value = Nothing
                    txtKyushokuStartYmd.cmbMonth.Value = Nothing
                    txtKyushokuStartYmd.cmbDay.Value = Nothing
                End If

                If r.NKyushokuEndYmd IsNot DBNull.Value Then
                    txtKyushokuEndYmd.DBValue = r.NKyushokuEndYmd
                Else
                    txtKyushokuEndYmd.cmbEra.SelectedText = newToJapaneseEra_Format.Era
                    txtKyushokuEndYmd.cmbYear.Value = Nothing
                    txtKyushokuEndYmd.cmbMonth.Value = Nothing
                    txtKyushokuEndYmd.cmbDay.Value = Nothing
                End If

                lblShainName.Text = nkyShainInfoInputForm.GetShainName(NullReplace.NStr(txtShainCode.DBValue))
                ' The department label is looked up from kanriID through the parent's GetBukaCode,
                ' not from the code just placed in txtBukaCode.
                lblBukaName.Text = nkyShainInfoInputForm.GetBukaName(nkyShainInfoInputForm.GetBukaCode(NullReplace.NStr(kanriID)))
                ' Runs after every other field is filled; an exception from it reaches the catch
                ' below like any other.
                SetMyNumberInputStatus()

            End If

        Catch ex As Exception
            ' The My Number message appears only when myNumberError was set to True before the
            ' exception; every other failure goes to the common exception dialog.
            If myNumberError = True Then
                UIUtil.ShowErrorMessage("マイナンバーの処理でエラーが発生しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
            Else
                NkyCommon.ShowExceptionMessage(ex)
            End If
        End Try
    End Sub ' ShainInfoDataToGamen

    ''' <summary>画面を初期化する</summary>
    Private Sub SubedeKuria()
        ' Returns each control to its blank default: text to empty, dates to DBNull, the first
        ' radio of each group checked and checkboxes off.
        Try
            txtShainCode.DBValue = String.Empty
            txtShainName.DBValue = String.Empty
            txtShainNameFurigana.DBValue = String.Empty
            optSeibetsu1.Checked = True
            optSeibetsu2.Checked = False
            optShainSentaku1.Checked = True
            optShainSentaku2.Checked = False
            optShainSentaku3.Checked = False
            chkBirthdayInputKbn.Checked = False '生年月日入力形式
            txtBirthday.DBValue = DBNull.Value
            txtChristianEraBirthday.DBValue = DBNull.Value
            txtYakushokuID.Text = String.Empty
            txtYakushokuName.Text = String.Empty
            txtZipCode.Text = String.Empty
            ' beforeZipCode is reset together with txtZipCode, as on load, so the two start out
            ' equal.
            beforeZipCode = txtZipCode.Text
            txtAddress1.DBValue = String.Empty
            txtAddress2.DBValue = String.Empty
            txtTel.DBValue = String.Empty 'TEL追加　2020.07.03
            txtJigyoshoCode.Text = String.Empty
            txtJigyoshoName.Text = String.Empty
            txtBukaCode.Text = String.Empty
            txtBukaName.Text = String.Empty
            txtBiko.DBValue = String.Empty
            chkCloudKyuyo.Checked = False ' Cloud給与データ対応　2020.04.23
            txtTsudoiRiyoshaID.DBValue = String.Empty
            txtKoyouKbnID.Text = String.Empty
            txtKoyouKbnName.Text = String.Empty
            chkShortTimeWork.Checked = False
            txtShikyuKbnID.Text = String.Empty
            txtShikyuKbnName.Text = String.Empty
            cboShiharaiKbn.DBValue = String.Empty
            cboShainStatus.DBValue = String.Empty
            txtNyushaYmd.DBValue = DBNull.Value
            txtTaishokuYmd.DBValue = DBNull.Value
            ' Cleared with the retirement date so no earlier employee's date carries over.
            oldTaishokuYmd = DBNull.Value

            txtKyushokuStartYmd.DBValue = DBNull.Value
            txtKyushokuEndYmd.DBValue = DBNull.Value

            ' 自由項目
            lblFreeMidashiName1.Text = String.Empty
            ' Each of the five free items has a heading label, a guide text and a name field, all
            ' emptied here.
            txtFreeKomokuGuide1.Text = String.Empty
            txtFreeKomokuName1.DBValue = String.Empty
            lblFreeMidashiName2.Text = String.Empty
            txtFreeKomokuGuide2.Text = String.Empty
            txtFreeKomokuName2.DBValue = String.Empty
            lblFreeMidashiName3.Text = String.Empty
            txtFreeKomokuGuide3.Text = String.Empty
            txtFreeKomokuName3.DBValue = String.Empty
            lblFreeMidashiName4.Text = String.Empty
            txtFreeKomokuGuide4.Text = String.Empty
            txtFreeKomokuName4.DBValue = String.Empty
            lblFreeMidashiName5.Text = String.Empty
            txtFreeKomokuGuide5.Text = String.Empty
            txtFreeKomokuName5.DBValue = String.Empty

            lblShainName.Text = String.Empty
            lblBukaName.Text = String.Empty
        Catch ex As Exception
            ' On failure the common dialog is shown and controls after the failing one keep their
            ' previous values.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub ' SubedeKuria

End Class
