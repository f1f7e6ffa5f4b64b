' Handles the employee bank-transfer tab: it checks the employee code the user entered, copies the
' tab's two account rows into the transfer-account data rows, saves through the business-logic
' gateway, and then reloads the employee. TxtShainCode_GotFocus4_8 drives the sequence: it looks
' up the code, checks it according to processMode, calls PageSave, calls SetData, and then has the
' parent form refetch its list and the employee before FormLoad redraws the tab. PageSave relies
' on SetKozaShubetsuConv and SetDBNull to turn control text into stored values. SetModeItem works
' the other way, filling row 1 or row 2 of the controls from the shared bankShitenInfo40 array.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmNkyShainFurikomiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

#Region "社員振込口座情報TabのGotFocus"
    ''' <summary>
    ''' 社員振込口座情報TabのGotFocus
    ''' </summary>
    Private Sub TxtShainCode_GotFocus4_8()

        ' ParentForm is cast without a check, so this tab must be hosted inside
        ' frmNkyShainInfoInput, or the cast throws.
        Dim parentInputForm As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)

        Dim nkyShainInfoInputBL As New NkyShainInfoInputBusinessLogicGW
        ' Employee data is fetched for the kanriID currently shown, and its first table is then
        ' searched by employee code to find which record the typed code points to.
        Dim nkyShainInfoInputResultData As NkyShainInfoInputResultData = nkyShainInfoInputBL.GetData(parentInputForm.UserContext, GetShainMode.ShainData, kanriID)

        Dim shainInfoTable As DataSet = nkyShainInfoInputResultData.ShainInfoInputData
        Dim shainRowArray() As DataRow
        Dim shainRow As DataRow
        Dim nextKanriID As Integer
        Dim shainStatus As String = String.Empty
        ' Picks the ShainStatus value for the filter from the employee-selection option buttons,
        ' "1" for the second button and "3" for the third. When the first button is checked the
        ' status is left out of the filter below.
        If optShainSentaku2.Checked = True Then
            shainStatus = "1"
        ElseIf optShainSentaku3.Checked = True Then
            shainStatus = "3"
        End If
        If optShainSentaku1.Checked = True Then
            ' The code is right-trimmed and single quotes are doubled to fit DataTable.Select
            ' syntax. For example, "A'B " becomes ShainCode = 'A''B'.
            shainRowArray = shainInfoTable.Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "'")
        Else
            ' With the second option checked, "A'B " gives ShainCode = 'A''B' and ShainStatus=1,
            ' so only rows with that status can match.
            shainRowArray = shainInfoTable.Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "' and ShainStatus=" & shainStatus)
        End If

        ' Zero stands for "no matching employee" in every check below, and it is also the value
        ' later handed to the parent as the record to show.
        nextKanriID = 0
        If shainRowArray.Length > 0 Then
            shainRow = shainRowArray(0)
            nextKanriID = NullReplace.NInt(shainRow.Item("KanriID"))
        End If

        ' In add mode (processMode 1) a match is a conflict, while in the other branch a match is
        ' required.
        If processMode = 1 Then     '追加モード時

            If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) = True Then
                '社員コードが未入力の時
                txtShainCode.Focus()
                Return
            Else

                ' The code already exists. Only a Yes answer lets the save go ahead; any other
                ' answer puts focus back on the code and leaves without saving.
                If nextKanriID <> 0 Then
                    '同じ社員コードが存在する時
                    If UIUtil.ShowMessage(parentInputForm.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                        txtShainCode.Focus()
                        Return
                    End If
                End If

                ' The numeric-format check runs only when syaYinNyuyokuKodoHosiki is "1" or "2".
                ' As with the duplicate check, the user can answer Yes to save anyway.
                If "1".Equals(syaYinNyuyokuKodoHosiki) = True Or "2".Equals(syaYinNyuyokuKodoHosiki) = True Then        '社員コードの入力規則から
                    If NkyCommon.IsValidNumericShainCode(RTrim(NullReplace.NStr(txtShainCode.DBValue))) = False Then
                        '社員コードが3桁または8桁ではない時
                        If UIUtil.ShowMessage(parentInputForm.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                            txtShainCode.Focus()
                            Return
                        End If
                    End If
                End If

            End If

        Else                        '追加モード以外
            ' Outside add mode an empty code stops the save at once, without showing a message.
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) = True Then
                txtShainCode.Focus()
                Return
            End If

            ' No employee has this code. The field is marked as an error before the prompt, and
            ' unless the user answers Yes the text is set back to the value in Code and the save
            ' is skipped.
            If nextKanriID = 0 Then         '該当する社員情報がない時
                txtShainCode.SetError()

                If UIUtil.ShowMessage(parentInputForm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                    Return
                End If
            End If

        End If

        'データの保存
        PageSave()
        ' PageSave's Boolean result is not checked, so SetData runs even if copying the controls
        ' failed. SetData sends the parent form's NkyShainInfoInputData for parKanriID.
        Dim nkyShainInfoInputBL2 As New NkyShainInfoInputBusinessLogicGW
        nkyShainInfoInputBL2.SetData(UserContext, parentInputForm.NkyShainInfoInputData, parentInputForm.parKanriID, False)

        '前回の社員参照を保持する。
        If optShainSentaku1.Checked = True Then
            ' Remembers which selection button was checked. Resign is used whenever neither of the
            ' first two buttons is checked.
            lastShainSentaku = ShainSentakuMode.All
        ElseIf optShainSentaku2.Checked = True Then
            lastShainSentaku = ShainSentakuMode.NowWorking
        Else
            lastShainSentaku = ShainSentakuMode.Resign
        End If
        ' The parent's list is refreshed with this selection before the record is redisplayed, so
        ' the list and the shown employee agree.
        parentInputForm.shainStatus = lastShainSentaku

        'ListDataの再取得
        parentInputForm.GetShainListData(0)

        '同じ社員コードで社員情報を再表示する
        kanriID = nextKanriID
        ' nextKanriID was worked out before the save. In add mode with a new code it is still 0,
        ' so 0 is what reaches parKanriID and GetShainData.
        parentInputForm.parKanriID = kanriID
        parentInputForm.GetShainData(kanriID, True)

        ' FormLoad runs last so the tab redraws from the data the parent has just refetched.
        FormLoad()

    End Sub
#End Region
#Region "社員振込口座情報VaridityChecking"
    Private Function ValidatedShainFurikomiInfo() As Boolean

        Return True
    End Function
#End Region


#Region "【社員情報】ページ毎保存"
    '------------------------------------------------------------
    '【社員情報】ページ毎保存 PageSave関数
    '------------------------------------------------------------
    Protected Overrides Function PageSave() As Boolean

        ' Any exception is shown to the user. Because no value is returned on that path, the
        ' function then returns False, the Boolean default.
        Try
            Dim shainLoop As Integer

            ' Each transfer-account row is handled on its own. The row's NFurikomiKozaID decides
            ' whether it takes the values from control row 1 or control row 2, and a row with any
            ' other ID is left unchanged apart from NFurikomiBankID.
            For shainLoop = 0 To NkyShainFurikomiKozaInfo.Length - 1

                Dim shainInfoRow As Jalnorex.Ixvorio.Nky.Data.NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow = NkyShainFurikomiKozaInfo(shainLoop)
                '1.社員情報へセット
                If optShoyoKoza1.Checked = True Then        '所属されている口座(1)

                    '振込銀行ID
                    shainInfoRow.NFurikomiBankID = furikomiBankID

                    ' Account 1 takes control row 1. A blank bank code forces the bank name and
                    ' its furigana to DBNull, whatever the name boxes hold, and a blank branch
                    ' code does the same for the branch fields.
                    If 1 = NullReplace.NInt(shainInfoRow.NFurikomiKozaID) Then      '添字の小さい方から処理

                        '銀行コード
                        shainInfoRow.NBankCode = SetDBNull(txtBankCode1.Text.TrimEnd)
                        If String.Empty.Equals(NullReplace.NStr(txtBankCode1.Text.TrimEnd)) = True Then
                            shainInfoRow.NBankName = DBNull.Value
                            shainInfoRow.NBankNameFurigana = DBNull.Value
                        Else
                            '銀行名
                            shainInfoRow.NBankName = SetDBNull(txtBankName1.Text.TrimEnd)
                            '銀行名（フリガナ）
                            shainInfoRow.NBankNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtBankNameFurigana1.Text.TrimEnd))
                        End If
                        '支店コード
                        shainInfoRow.NShitenCode = SetDBNull(txtShitenCode1.Text.TrimEnd)
                        If String.Empty.Equals(NullReplace.NStr(txtShitenCode1.Text.TrimEnd)) = True Then
                            shainInfoRow.NShitenName = DBNull.Value
                            shainInfoRow.NShitenNameFurigana = DBNull.Value
                        Else
                            '支店名
                            shainInfoRow.NShitenName = SetDBNull(txtShitenName1.Text.TrimEnd)
                            '支店名（フリガナ）
                            shainInfoRow.NShitenNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtShitenNameFurigana1.Text.TrimEnd))
                        End If
                        '口座種別
                        shainInfoRow.NKozaShubetsu = SetDBNull(SetKozaShubetsuConv(cboKozaShubetsu1.Text.TrimEnd, 1))
                        '口座番号
                        shainInfoRow.NKozaCode = SetDBNull(txtKozaCode1.Text.TrimEnd)
                        '口座名義人
                        shainInfoRow.NKozaName = SetDBNull(txtKozaName1.Text.TrimEnd)
                        '口座名義人（フリガナ）
                        shainInfoRow.NKozaNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtKozaNameFurigana1.Text.TrimEnd))


                        ' The *Kbn columns store each control's IsOverWrite flag. SetModeItem
                        ' reads the same flags to decide whether it may replace what the user
                        ' typed.
                        shainInfoRow.NBankNameFuriganaKbn = txtBankNameFurigana1.IsOverWrite
                        shainInfoRow.NShitenCodeKbn = txtShitenCode1.IsOverWrite
                        shainInfoRow.NShitenNameKbn = txtShitenName1.IsOverWrite
                        shainInfoRow.NShitenNameFuriganaKbn = txtShitenNameFurigana1.IsOverWrite
                    End If

                    ' Account 2 takes control row 2 the same way and also gets the transfer
                    ' amount. The amount is passed to SetDBNull as a Decimal, which never equals
                    ' the empty string, so it is always stored as a number and never as DBNull.
                    If 2 = NullReplace.NInt(shainInfoRow.NFurikomiKozaID) Then

                        '銀行コード
                        shainInfoRow.NBankCode = SetDBNull(txtBankCode2.Text.TrimEnd)
                        If String.Empty.Equals(NullReplace.NStr(txtBankCode2.Text.TrimEnd)) = True Then
                            shainInfoRow.NBankName = DBNull.Value
                            shainInfoRow.NBankNameFurigana = DBNull.Value
                        Else
                            '銀行名
                            shainInfoRow.NBankName = SetDBNull(txtBankName2.Text.TrimEnd)
                            '銀行名（フリガナ）
                            shainInfoRow.NBankNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtBankNameFurigana2.Text.TrimEnd))
                        End If
                        '支店コード
                        shainInfoRow.NShitenCode = SetDBNull(txtShitenCode2.Text.TrimEnd)
                        If String.Empty.Equals(NullReplace.NStr(txtShitenCode2.Text.TrimEnd)) = True Then
                            shainInfoRow.NShitenName = DBNull.Value
                            shainInfoRow.NShitenNameFurigana = DBNull.Value
                        Else
                            '支店名
                            shainInfoRow.NShitenName = SetDBNull(txtShitenName2.Text.TrimEnd)
                            '支店名（フリガナ）
                            shainInfoRow.NShitenNameFurigana = SetDBNull(txtShitenNameFurigana2.Text.TrimEnd)
                            shainInfoRow.NShitenNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtShitenNameFurigana2.Text.TrimEnd))
                        End If
                        '口座種別
                        shainInfoRow.NKozaShubetsu = SetDBNull(SetKozaShubetsuConv(cboKozaShubetsu2.Text.TrimEnd, 1))
                        '口座番号
                        shainInfoRow.NKozaCode = SetDBNull(txtKozaCode2.Text.TrimEnd)
                        '口座名義人
                        shainInfoRow.NKozaName = SetDBNull(txtKozaName2.Text.TrimEnd)
                        '口座名義人（フリガナ）
                        shainInfoRow.NKozaNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtKozaNameFurigana2.Text.TrimEnd))

                        shainInfoRow.NBankNameFuriganaKbn = txtBankNameFurigana2.IsOverWrite
                        shainInfoRow.NShitenCodeKbn = txtShitenCode2.IsOverWrite
                        shainInfoRow.NShitenNameKbn = txtShitenName2.IsOverWrite
                        shainInfoRow.NShitenNameFuriganaKbn = txtShitenNameFurigana2.IsOverWrite
                        '振込額
                        shainInfoRow.NFurikomi = SetDBNull(NullReplace.NDec(txtFurikomi2.Text.TrimEnd))
                    End If
                End If
                ' This block is checked separately from the optShoyoKoza1 block above. Here only
                ' rows whose NKyuyoShoyoKbn, right-trimmed, is "1" are updated, and every other
                ' row keeps its existing values.
                If optShoyoKoza2.Checked = True Then
                    If "1".Equals(NullReplace.NStr(shainInfoRow.NKyuyoShoyoKbn).TrimEnd) = True Then

                        '振込銀行ID
                        shainInfoRow.NFurikomiBankID = furikomiBankID

                        If 1 = NullReplace.NInt(shainInfoRow.NFurikomiKozaID) Then      '添字の小さい方から処理

                            '銀行コード
                            shainInfoRow.NBankCode = SetDBNull(txtBankCode1.Text.TrimEnd)
                            If String.Empty.Equals(NullReplace.NStr(txtBankCode1.Text.TrimEnd)) = True Then
                                shainInfoRow.NBankName = DBNull.Value
                                shainInfoRow.NBankNameFurigana = DBNull.Value
                            Else
                                '銀行名
                                shainInfoRow.NBankName = SetDBNull(txtBankName1.Text.TrimEnd)
                                '銀行名（フリガナ）
                                shainInfoRow.NBankNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtBankNameFurigana1.Text.TrimEnd))
                            End If
                            '支店コード
                            shainInfoRow.NShitenCode = SetDBNull(txtShitenCode1.Text.TrimEnd)
                            If String.Empty.Equals(NullReplace.NStr(txtShitenCode1.Text.TrimEnd)) = True Then
                                shainInfoRow.NShitenName = DBNull.Value
                                shainInfoRow.NShitenNameFurigana = DBNull.Value
                            Else
                                '支店名
                                shainInfoRow.NShitenName = SetDBNull(txtShitenName1.Text.TrimEnd)
                                '支店名（フリガナ）
                                shainInfoRow.NShitenNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtShitenNameFurigana1.Text.TrimEnd))
                            End If
                            '口座種別
                            shainInfoRow.NKozaShubetsu = SetDBNull(SetKozaShubetsuConv(cboKozaShubetsu1.Text.TrimEnd, 1))
                            '口座番号
                            shainInfoRow.NKozaCode = SetDBNull(txtKozaCode1.Text.TrimEnd)
                            '口座名義人
                            shainInfoRow.NKozaName = SetDBNull(txtKozaName1.Text.TrimEnd)
                            '口座名義人（フリガナ）
                            shainInfoRow.NKozaNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtKozaNameFurigana1.Text.TrimEnd))


                            shainInfoRow.NBankNameFuriganaKbn = txtBankNameFurigana1.IsOverWrite
                            shainInfoRow.NShitenCodeKbn = txtShitenCode1.IsOverWrite
                            shainInfoRow.NShitenNameKbn = txtShitenName1.IsOverWrite
                            shainInfoRow.NShitenNameFuriganaKbn = txtShitenNameFurigana1.IsOverWrite
                        End If

                        ' This is the account-2 copy for the filtered rows, the same as in the
                        ' first block, including the amount.
                        If 2 = NullReplace.NInt(shainInfoRow.NFurikomiKozaID) Then

                            '銀行コード
                            shainInfoRow.NBankCode = SetDBNull(txtBankCode2.Text.TrimEnd)
                            If String.Empty.Equals(NullReplace.NStr(txtBankCode2.Text.TrimEnd)) = True Then
                                shainInfoRow.NBankName = DBNull.Value
                                shainInfoRow.NBankNameFurigana = DBNull.Value
                            Else
                                '銀行名
                                shainInfoRow.NBankName = SetDBNull(txtBankName2.Text.TrimEnd)
                                '銀行名（フリガナ）
                                shainInfoRow.NBankNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtBankNameFurigana2.Text.TrimEnd))
                            End If
                            '支店コード
                            shainInfoRow.NShitenCode = SetDBNull(txtShitenCode2.Text.TrimEnd)
                            If String.Empty.Equals(NullReplace.NStr(txtShitenCode2.Text.TrimEnd)) = True Then
                                shainInfoRow.NShitenName = DBNull.Value
                                shainInfoRow.NShitenNameFurigana = DBNull.Value
                            Else
                                '支店名
                                shainInfoRow.NShitenName = SetDBNull(txtShitenName2.Text.TrimEnd)
                                '支店名（フリガナ）
                                shainInfoRow.NShitenNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtShitenNameFurigana2.Text.TrimEnd))
                            End If
                            '口座種別
                            shainInfoRow.NKozaShubetsu = SetDBNull(SetKozaShubetsuConv(cboKozaShubetsu2.Text.TrimEnd, 1))
                            '口座番号
                            shainInfoRow.NKozaCode = SetDBNull(txtKozaCode2.Text.TrimEnd)
                            '口座名義人
                            shainInfoRow.NKozaName = SetDBNull(txtKozaName2.Text.TrimEnd)
                            '口座名義人（フリガナ）
                            shainInfoRow.NKozaNameFurigana = SetDBNull(NkyCommon.ChangeYouon(txtKozaNameFurigana2.Text.TrimEnd))

                            shainInfoRow.NBankNameFuriganaKbn = txtBankNameFurigana2.IsOverWrite
                            shainInfoRow.NShitenCodeKbn = txtShitenCode2.IsOverWrite
                            shainInfoRow.NShitenNameKbn = txtShitenName2.IsOverWrite
                            shainInfoRow.NShitenNameFuriganaKbn = txtShitenNameFurigana2.IsOverWrite
                            '振込額
                            shainInfoRow.NFurikomi = SetDBNull(NullReplace.NDec(txtFurikomi2.Text.TrimEnd))


                        End If


                    End If
                End If


                ' Clearing the variable does not affect the row, because the row's values were
                ' already written.
                shainInfoRow = Nothing

            Next

            ' Reached only when every row was processed without an exception.
            Return True


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Function
#End Region

#Region "項目選択"
    ''' <summary>
    ''' Returns KozaItem when kbnFlag is True and shitenItem otherwise. For example, SetItem(False,
    ''' "a", "b") returns "b".
    ''' </summary>
    Private Function SetItem(ByVal kbnFlag As Boolean, ByVal KozaItem As String, ByVal shitenItem As String) As String
        If kbnFlag = True Then
            Return KozaItem
        Else
            Return shitenItem
        End If
    End Function
#End Region

#Region "訂正モード/追加モード設定"
    ''' <summary>
    ''' Only modes 1 and 2 change the label. For any other processMode the label keeps its previous
    ''' text and color.
    ''' </summary>
    Private Sub SetTeiseiMode()
        If processMode = 1 Then '追加モード
            lblTeiseiMode.Text = "追加モード"
            lblTeiseiMode.BackColor = Color.SpringGreen
        ElseIf processMode = 2 Then '訂正モード
            lblTeiseiMode.Text = "訂正モード"
            lblTeiseiMode.BackColor = Color.Yellow
        End If
    End Sub
#End Region

#Region "口座種別変換"
    ''' <summary>
    ''' Maps the account-type display text to its stored code and back again, chosen by isflag. 1
    ''' means display to database, 2 means database to display, and any other value returns "".
    ''' </summary>
    Private Function SetKozaShubetsuConv(ByVal input As String, ByVal isflag As Integer) As String
        Dim output As String = String.Empty

        ' For example, STR_TOUZA with isflag 1 gives "2". Any text not in the list gives "", which
        ' SetDBNull then stores as DBNull. No display value maps to "3".
        If isflag = 1 Then
            'コンバート時 表示⇒DB
            Select Case input
                Case STR_FUCHUU
                    output = "1"
                Case STR_TOUZA
                    output = "2"
                Case STR_TYOTIKU
                    output = "4"
                Case Else
                    'なし
            End Select
        End If

        ' The reverse mapping: "4" with isflag 2 gives STR_TYOTIKU, and an unknown code gives "".
        If isflag = 2 Then

            'RDB設定⇒表示
            Select Case input
                Case "1"
                    output = STR_FUCHUU
                Case "2"
                    output = STR_TOUZA
                Case "4"
                    output = STR_TYOTIKU
                Case Else
                    'なし
            End Select

        End If

        Return output

    End Function
#End Region

#Region "DBNull変換"
    'DB更新用(StringのBlank⇒to⇒DBNull)
    Private Function SetDBNull(ByVal input As Object) As Object
        ' Only an empty String becomes DBNull. Any other value, including a String of spaces, or a
        ' number or a Boolean, is returned as it is, so callers trim before calling.
        If String.Empty.Equals(input) = False Then
            Return input
        Else
            Return DBNull.Value
        End If
    End Function
#End Region

#Region "支店名・口座名義人（フリガナ）入力イベント（1行目）"
    '支店名・口座名義人（フリガナ）入力イベント（1行目）
    Private Sub ShitenNameFurigana1_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles shitenNameFurigana1.ResultString
        ' Each ResultString event adds its text to the matching tmp field. None of these handlers
        ' clears the field, so the text builds up across events until other code resets it.
        tmpShitenNameFurigana1 += e.ReadString
    End Sub
    Private Sub KozaNameFurigana1_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles kozaNameFurigana1.ResultString
        tmpKozaNameFurigana1 += e.ReadString
    End Sub
#End Region
#Region "支店名・口座名義人（フリガナ）入力イベント（2行目）"
    '支店名・口座名義人（フリガナ）入力イベント（2行目）
    Private Sub ShitenNameFurigana2_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles shitenNameFurigana2.ResultString
        tmpShitenNameFurigana2 += e.ReadString
    End Sub
    Private Sub KozaNameFurigana2_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles kozaNameFurigana2.ResultString
        tmpKozaNameFurigana2 += e.ReadString
    End Sub
#End Region

#Region "モードによる処理"
    ''' <summary>
    ''' isflag 2 fills control row 1 and isflag 3 fills control row 2, both from bankShitenInfo40.
    ''' Any other value does nothing. The array's indexes follow the assignments below: 0 bank code,
    ''' 1 bank name, 2 bank furigana, 3 branch code, 4 branch name, 5 branch furigana.
    ''' </summary>
    Private Function SetModeItem(ByVal isflag As Integer)
        Select Case isflag
            Case 2
                '1行目
                '銀行コード
                txtBankCode1.DBValue = bankShitenInfo40(0)
                '銀行名
                txtBankName1.Text = bankShitenInfo40(1)
                '銀行名（フリガナ）
                If txtBankNameFurigana1.IsOverWrite = False Then
                    txtBankNameFurigana1.Text = bankShitenInfo40(2)
                End If
                '支店コード
                If txtShitenCode1.IsOverWrite = False Then
                    txtShitenCode1.Text = bankShitenInfo40(3)
                End If

                ' The branch lookup reads the code now shown in the textbox. If the user's branch
                ' code was kept because of IsOverWrite, the names are looked up for that code and
                ' not for bankShitenInfo40(3).
                Dim bankCode As String = NullReplace.NStr(txtBankCode1.Text).TrimEnd
                Dim shitenCode As String = NullReplace.NStr(txtShitenCode1.Text).TrimEnd
                ' Indexes 4 and 5 of the shared array are overwritten with the lookup result, so
                ' their earlier contents are lost once this case has run.
                Dim bankShitenInfoDic As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode, shitenCode)
                '支店名
                bankShitenInfo40(4) = NullReplace.NStr(bankShitenInfoDic.Item("ShitenName")).TrimEnd
                '支店名（フリガナ）
                bankShitenInfo40(5) = NullReplace.NStr(bankShitenInfoDic.Item("ShitenNameFurigana")).TrimEnd

                ' Branch name and furigana are replaced only where the user has not overwritten
                ' them, so entries marked IsOverWrite survive a bank reselection.
                If txtShitenName1.IsOverWrite = False Then
                    txtShitenName1.Text = bankShitenInfo40(4)
                End If

                If txtShitenNameFurigana1.IsOverWrite = False Then
                    txtShitenNameFurigana1.Text = bankShitenInfo40(5)
                End If


                ' The temp fields keep the looked-up values even when the textboxes kept user
                ' entries, so the two can differ afterwards.
                tempBankNameFurigana1 = bankShitenInfo40(2).TrimEnd
                tempShitenCode1 = bankShitenInfo40(3).TrimEnd
                tempShitenName1 = bankShitenInfo40(4).TrimEnd
                tempShitenNameFurigana1 = bankShitenInfo40(5).TrimEnd

            ' Row 2 follows the same steps as row 1, using the row-2 controls and the row-2 temp
            ' fields.
            Case 3

                '2行目
                '銀行コード
                txtBankCode2.DBValue = bankShitenInfo40(0)
                '銀行名
                txtBankName2.Text = bankShitenInfo40(1)
                '銀行名（フリガナ）
                If txtBankNameFurigana2.IsOverWrite = False Then
                    txtBankNameFurigana2.Text = bankShitenInfo40(2)
                End If

                '支店コード
                If txtShitenCode2.IsOverWrite = False Then
                    txtShitenCode2.Text = bankShitenInfo40(3)
                End If

                Dim bankCode As String = NullReplace.NStr(txtBankCode2.Text).TrimEnd
                Dim shitenCode As String = NullReplace.NStr(txtShitenCode2.Text).TrimEnd
                Dim bankShitenInfoDic As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode, shitenCode)
                '支店名
                bankShitenInfo40(4) = NullReplace.NStr(bankShitenInfoDic.Item("ShitenName")).TrimEnd
                '支店名（フリガナ）
                bankShitenInfo40(5) = NullReplace.NStr(bankShitenInfoDic.Item("ShitenNameFurigana")).TrimEnd

                If txtShitenName2.IsOverWrite = False Then
                    txtShitenName2.Text = bankShitenInfo40(4)
                End If

                If txtShitenNameFurigana2.IsOverWrite = False Then
                    txtShitenNameFurigana2.Text = bankShitenInfo40(5)
                End If

                tempBankNameFurigana2 = bankShitenInfo40(2).TrimEnd
                tempShitenCode2 = bankShitenInfo40(3).TrimEnd
                tempShitenName2 = bankShitenInfo40(4).TrimEnd
                tempShitenNameFurigana2 = bankShitenInfo40(5).TrimEnd
            ' For values other than 2 and 3, no control and no temp field is touched.
            Case Else
        End Select
    End Function
#End Region


End Class
