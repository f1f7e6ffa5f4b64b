' Handles events for the dependants page of the employee input form: F7 row insertion in the
' dependants sheet shtFuyoSha, entering and leaving the employee code box, the three
' employee-selection option buttons, the count boxes and the spouse fields. Each count box writes
' its value into the first row of ShainFuyoNinzuData, and the total boxes also recompute the two
' derived counts. In processMode 2, entering the code box validates and saves the page and then
' opens the employee search form, while leaving it pads and checks the code and reloads through
' the parent frmNkyShainInfoInput. Handlers that change the sheet wrap their work in
' SheetEditStrat and SheetEditEnd, and their exceptions go to NkyCommon.ShowExceptionMessage.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Data

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI.FilterController
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

#Region "定数"
    ' ReSharper disable InconsistentNaming

    ' ReSharper restore InconsistentNaming
#End Region

#Region "変数の定義"
    '最後の社員選択

    'コード項目ガイドデータセット

    '社員入力欄モード（１：社員コードまで入力、２：雇用・独壇場所５データ入力、
    '３：前レコード値セット後、４：データ表示より）

    '社員一覧戻りデータホルダー 

    '社員検索画面呼出

    '処理モード

    'エッサムガイドオブジェクト

    'エッサムガイドの行インデックス

    '扶養総数（親などは除外）

    '源泉扶養親族等の数

    '社員コード

#End Region

#Region "コントロール"
#End Region

#Region "Handleイベント"
    ''' <summary>[ShainFuyoInfo]F7キー処理
    ''' </summary>
    Private Sub frmNkyShainFuyoInfo_SF7KeyDown() Handles Me.SF7KeyDown

        Try
            ' Insertion goes ahead only when column 0 of sheet row 9 holds DBNull and, further in,
            ' columns 8, 10 and 12 of that row read as zero through NullReplace.NInt. Otherwise
            ' the key press does nothing.
            If DBNull.Value Is shtFuyoSha.GetDBValue(New Position(0, 9)) Then
                ' The birthday flag on the first ShainInfoInfo row decides the column 7 test. When
                ' the flag is True, the row 9 column 7 text is ignored; when it is False, that
                ' text must be empty.
                If ShainInfoInfo(0).BirthdayInputKbn OrElse _
                    (Not ShainInfoInfo(0).BirthdayInputKbn AndAlso String.Empty.Equals(shtFuyoSha(7, 9).Text)) Then
                    If 0 = NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(8, 9))) Then
                        '基本項目情報入欄に何も記述なしの時のみ
                        If 0 = NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(10, 9))) Then
                            If 0 = NullReplace.NInt(shtFuyoSha.GetDBValue(New Position(12, 9))) Then
                                ' Before the insert, an active cell in column 17 moves to 18 and
                                ' one in column 16 moves to 6, on the same row. The checks run in
                                ' sequence, so a cell on 17 ends on 18, not 6.
                                Dim pp As Position = shtFuyoSha.ActivePosition
                                If 17 = pp.Column Then
                                    shtFuyoSha.ActivePosition = New Position(18, shtFuyoSha.ActivePosition.Row)
                                End If
                                pp = shtFuyoSha.ActivePosition
                                If 16 = pp.Column Then
                                    shtFuyoSha.ActivePosition = New Position(6, shtFuyoSha.ActivePosition.Row)
                                End If
                                pp = shtFuyoSha.ActivePosition
                                ' The cursor row is the insertion point. InsertFlexibleRow returns
                                ' the new row's index, and that index selects the data row whose
                                ' values are reset below.
                                Dim nBeforeRow As Integer = pp.Row
                                Dim nAfterRow As Integer = NkyCommon.InsertFlexibleRow(btnAffirmation, shtFuyoSha, 1)

                                ' fuyoNumberIDList runs parallel to the sheet rows, so a 0 goes in
                                ' at the same index and the last entry is dropped. This keeps the
                                ' list length unchanged and each later ID on its shifted row.
                                ' Example: [a,b,c] with an insert at 1 becomes [a,0,b].
                                fuyoNumberIDList.Insert(nBeforeRow, 0)
                                fuyoNumberIDList.RemoveAt(fuyoNumberIDList.Count - 1)  ' 一件追加したので末尾を削る

                                EditFuyoshaCalcLogicPara(3, 0, 0, 0) '続柄
                                Dim FuyoshaRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow = Me.ShainFuyoshaData(nAfterRow)     '扶養者データ
                                ' The new data row gets a null ID and the values "0" or False, and
                                ' columns 15 to 19 of the sheet get 0, so the data row and the
                                ' sheet row start from matching defaults.
                                FuyoshaRow.SetFuyoMyNumberIDNull()
                                shtFuyoSha.SetDBValue(New Position(15, nAfterRow), 0, False, False, "オーバーフローが発生しました。")    '扶養明細ID
                                FuyoshaRow.NFuyoKbn = "0"
                                shtFuyoSha.SetDBValue(New Position(16, nAfterRow), 0, False, False, "オーバーフローが発生しました。")    '扶養区分
                                FuyoshaRow.NFuyoTokuteiSpecialKojoKbn = False
                                shtFuyoSha.SetDBValue(New Position(17, nAfterRow), 0, False, False, "オーバーフローが発生しました。")    '特定扶養特別控除フラグ
                                FuyoshaRow.NFuyoDokyoKbn = "0"
                                shtFuyoSha.SetDBValue(New Position(18, nAfterRow), 0, False, False, "オーバーフローが発生しました。")    '同居区分
                                FuyoshaRow.NFuyoShogaiKbn = "0"
                                shtFuyoSha.SetDBValue(New Position(19, nAfterRow), 0, False, False, "オーバーフローが発生しました。")    '障害者区分
                                FuyoshaRow.FuyoKokugaiFuyoKbn = "0"

                                ' Totals are recalculated and the page redisplayed only after the
                                ' defaults are in place, so the new row counts with zero values.
                                ' Sheet errors are cleared last.
                                FuyoShaCalc(False, 0) '扶養者分計算
                                Me.SetFuyoInfo(chkFuyosuHyoji.Checked, True)
                                nAfterRow = NkyCommon.DeleteFlexibleRow(btnAffirmation, shtFuyoSha, 1, 10, , 11)  ' プレビュー行を削除
                                ClearSheetErr()

                                ' マイナンバー有無未入力の際は取得処理を行う
                                shtFuyoSha.Redraw = False
                                ' Rows from the insertion point to the end moved down by one, so
                                ' each of their status cells is refreshed from the realigned
                                ' fuyoNumberIDList. Redraw is off around the loop so the sheet
                                ' repaints once. The loop reads fuyoNumberIDList up to index
                                ' MaxRows - 1.
                                For idx As Integer = nBeforeRow To shtFuyoSha.MaxRows - 1
                                    SetCellMyNumberStatus(idx, IsExistMyNumber(fuyoNumberIDList(idx)))
                                Next
                                shtFuyoSha.Redraw = True

                                ' 主キーだった事を考慮する
                                saveName = NullReplace.NStr(shtFuyoSha.Controller.GetDBValue(New Position(0, shtFuyoSha.ActivePosition.Row)))

                            End If
                        End If

                    End If
                End If

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>[ShainCode]コード獲得時処理
    ''' </summary>
    Private Sub txtShainCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShainCode.Enter
        Try
            If Me.txtShainCode.ReadOnly Then
                Exit Sub
            End If

            ' Editing of shtFuyoSha is suspended here and resumed in Finally, which also runs on
            ' each Exit Sub inside the Try.
            NkyCommon.SheetEditStrat(Nothing, shtFuyoSha)

            ' Only processMode 2 starts a search; in other modes the handler just brackets the
            ' sheet edit.
            If 2 = Me.processMode Then
                Dim parentFrm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

                ' Validation runs before F7 and F8 on the parent's function bar are disabled and
                ' blanked, so a validation failure leaves those keys as they were. PageSave runs
                ' after the keys are changed.
                If Not ValidatedShainFuyoInfo() Then
                    Exit Sub
                End If

                'F7 が無い方がよいが、UserControl の処理方式上、手っ取り早い方法として利用
                parentFrm.UclBaseFunctionControl.F7Enabled = False
                parentFrm.UclBaseFunctionControl.F7KeyText = String.Empty
                parentFrm.UclBaseFunctionControl.F8Enabled = False
                parentFrm.UclBaseFunctionControl.F8KeyText = String.Empty

                If Not PageSave() Then
                    Exit Sub
                End If

                ' The gateway receives the parent's input data for the current kanriID, with False
                ' as its last argument, before the next record's ID is looked up.
                Dim wgw As New NkyShainInfoInputBusinessLogicGW
                wgw.SetData(Me.UserContext, parentFrm.NkyShainInfoInputData, kanriID, False)

                ' The option buttons map to the status code passed to the search: button 1 gives
                ' 0, button 2 gives 1 and anything else gives 2. The same codes are compared with
                ' lastShainSentaku and stored in parentFrm.shainStatus below.
                Dim taishokuKbn As Integer
                If optShainSentaku1.Checked Then
                    taishokuKbn = 0
                ElseIf optShainSentaku2.Checked Then
                    taishokuKbn = 1  'FWK_在籍者区分_在職者
                Else
                    taishokuKbn = 2  'FWK_在籍者区分_退職者
                End If
                cugiKanriID = parentFrm.GetNextKanriID(kanriID, taishokuKbn)

                ' The holder is created once and then reused. Its range, selection and caller
                ' fields are overwritten on every entry.
                If nkyShainSearchDataHolder Is Nothing Then
                    nkyShainSearchDataHolder = New NkyShainSearchDataHolder
                End If
                nkyShainSearchDataHolder.ParmBukaCodeFrom = parentFrm.parBukaCodeFrom
                nkyShainSearchDataHolder.ParmBukaCodeTo = parentFrm.parBukaCodeTo
                nkyShainSearchDataHolder.ParmSentakuKahi = "1"
                nkyShainSearchDataHolder.ParmyobiMotoGamenId = "frmNkyShainInfoInput"
                nkyShainSearchDataHolder.ParmYobiMotoTyp = "1"

                Dim nkyShainSearchBusinessLogicGW_ As New NkyShainSearchBusinessLogicGW
                ' This search runs before any form is shown and decides whether the search form
                ' opens at all.
                Dim anNkyShainSearchResultData As NkyShainSearchResultData = nkyShainSearchBusinessLogicGW_.GetData(Me.UserContext, 0, nkyShainSearchDataHolder.ParmYobiMotoTyp, taishokuKbn.ToString(), _
                        nkyShainSearchDataHolder.ParmBukaCodeFrom, nkyShainSearchDataHolder.ParmBukaCodeTo, _
                        nkyShainSearchDataHolder.ParmTsuki, nkyShainSearchDataHolder.ParmKai, _
                        nkyShainSearchDataHolder.ParmSanteiKaishiYm)

                '社員数が０の場合終了
                If anNkyShainSearchResultData.NkyShainInfoDataSet.Tables(0).Rows.Count = 0 Then
                    ' With no match, a message is shown for codes 1 and 2 only; code 0 has none.
                    ' The button saved in lastShainSentaku is then re-checked, the parent status
                    ' reset to it and the next and previous IDs recomputed, and the form never
                    ' opens. Example: button 3 with no retired employees and lastShainSentaku 1
                    ' shows the retired message and re-checks button 2.
                    Select Case taishokuKbn
                        Case 1  'FWK_在籍者区分_在職者

                            UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ZaishokuShainNotExist")

                        Case 2  'FWK_在籍者区分_退職者

                            UIUtil.ShowMessage(Me.UserContext, "Nky_Err_TaishokuShainNotExist")

                    End Select
                    Select Case lastShainSentaku
                        Case 0
                            Me.optShainSentaku1.Checked = True
                        Case 1
                            Me.optShainSentaku2.Checked = True
                        Case 2
                            Me.optShainSentaku3.Checked = True
                    End Select

                    parentFrm.shainStatus = lastShainSentaku


                    cugiKanriID = parentFrm.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                    Me.maeKanriID = parentFrm.ProcessMaeShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                    Exit Sub
                End If

                ' The holder carries the parent's input list, the furigana, the status code as a
                ' string, this page as ParmInterface and the code box itself, so the search form
                ' receives references to this page.
                nkyShainSearchDataHolder.ParmShainInfoList = parentFrm.NkyShainInfoInputData.ShainInfoInputData
                nkyShainSearchDataHolder.ParmFuriGana = parentFrm.parShainNameFurigana
                nkyShainSearchDataHolder.ParmTaisyoSyainKbn = NullReplace.NStr(taishokuKbn)
                nkyShainSearchDataHolder.ParmInterface = Me
                nkyShainSearchDataHolder.ParmTxtShainCode = Me.txtShainCode

                ' 親画面の基本情報入力内の社員選択の退職社員なし選択行った後、扶養情報入力画面内を選択された場合、処理が中断する為以下の処理を追加する。
                nkyShainSearchDataHolder.ParmFrmParent = Me.ParentForm

                Dim parentBase As FormBase = Me.ParentForm

                ' The search form is created once and kept in form. Each entry refreshes its IDs,
                ' holder, modal flag and open mode before showing it.
                If form Is Nothing Then
                    form = New frmNkyShainSearch
                End If
                form.StartPosition = FormStartPosition.CenterScreen
                form.FormID = form.Name
                form.HelpID = form.Name
                form.DataHolder = nkyShainSearchDataHolder
                form.IsModalDialog = True
                form.SetFormOpenMode(FwkConst.FormOpenMode.MODELESS_DIALOG)
                If Not Me.form Is Nothing Then
                    'フォームオープン時の権限引継ぎ対応
                    form.UserContext = Framework.UI.FormController.Instance.Copy2NewUserContext(parentBase.UserContext)
                Else
                    form.UserContext = Me.UserContext
                End If
                ' The form opens modeless, the parent is then brought to the front, and
                ' ShainInfoSelect gets the holder only after Show.
                form.Show()
                parentFrm.BringToFront()

                form.ShainInfoSelect(nkyShainSearchDataHolder)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            NkyCommon.SheetEditEnd(shtFuyoSha)
        End Try
    End Sub

    Private Sub txtShainCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShainCode.Leave
        'シート編集不許可処理開始
        Try
            ' As in the Enter handler, only processMode 2 does any work. Sheet editing is
            ' suspended for the whole handler and resumed in Finally, with False as the second
            ' argument.
            NkyCommon.SheetEditStrat(Nothing, shtFuyoSha)

            If 2 = Me.processMode Then
                Dim parentFrm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

                'コード空の時
                If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                    ' A code that is blank after trimming is rejected. The box is marked in error,
                    ' and if the message returns OK the text is reset from Code and the focus goes
                    ' back to the box. No reload happens.
                    txtShainCode.SetError()
                    If UIUtil.ShowMessage(parentFrm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                        txtShainCode.Text = Code
                        Me.txtShainCode.Focus()
                    End If
                    Exit Sub
                End If

                Dim strShainCode As String = NullReplace.NStr(txtShainCode.DBValue).TrimEnd()
                ' Zero padding applies only when syaYinNyuyokuKodoHosiki is "1" or "2". Trailing
                ' spaces are trimmed first, and codes of six or more characters are left as they
                ' are.
                If "1".Equals(Me.syaYinNyuyokuKodoHosiki) OrElse "2".Equals(Me.syaYinNyuyokuKodoHosiki) Then

                    '社員コードの先頭にゼロ付加
                    If strShainCode.Length < 6 Then

                        ' The loop runs 6 minus the length times and adds a leading zero on each
                        ' pass. Example: "123" has length 3, idx takes 3, 4 and 5, giving
                        ' "000123".
                        For idx As Integer = strShainCode.Length To 5
                            strShainCode = "0" & strShainCode
                        Next

                        txtShainCode.DBValue = strShainCode
                    End If
                End If

                '扶養情報チェック
                If Not ValidatedShainFuyoInfo() Then
                    Exit Sub
                End If

                'コード項目入力チェック
                If Not KomokuChk() Then
                    Exit Sub
                End If

                ' The reload runs only after both checks pass; a failure exits with the padded
                ' code left in the box. The code is then compared, right-trimmed, with NShainCode
                ' on the first row of the parent's data. A different code goes through
                ' TxtShainCode_GotFocus4_8, and the same code only refreshes the parent's list
                ' through GetShainListData(0).
                Dim tempShainInfoSet As NkyShainInfoData = parentFrm.NkyShainInfoInputData.NkyShainInfoData
                Dim tempShainInfo As NkyShainInfoData.M_NkyShainInfoRow = DirectCast(tempShainInfoSet.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

                If Not NullReplace.NStr(tempShainInfo.NShainCode).Equals(RTrim(NullReplace.NStr(Me.txtShainCode.DBValue))) Then
                    TxtShainCode_GotFocus4_8()
                Else
                    parentFrm.GetShainListData(0)
                End If

                '前後レコードデータの管理ID設定
                cugiKanriID = parentFrm.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                ' The next and previous IDs are recomputed from kanriID after either path, using
                ' the current state of the option buttons.
                maeKanriID = parentFrm.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            'シート編集不許可処理終了
            NkyCommon.SheetEditEnd(shtFuyoSha, False)
        End Try
    End Sub

    ''' <summary>社員選択が過去（ボタン）
    ''' </summary>
    Private Sub optShainSentaku1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optShainSentaku1.Click
        Try
            ' 過去に切替えた時に入力情報を各ページに初期反映
            Dim ParentFrm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            ' Focus moves to the code box only when the parent's status differs from this button's
            ' code, 0 here, so that txtShainCode_Enter runs the search for the new selection.
            If 0 <> ParentFrm.shainStatus Then
                Me.txtShainCode.Focus()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>社員選択が在職（ボタン）
    ''' </summary>
    Private Sub optShainSentaku2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optShainSentaku2.Click
        Try

            ' 在職に切替えた時に入力情報を各ページに初期反映
            Dim ParentFrm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            ' Same rule with code 1, matching the status code the Enter handler derives from this
            ' button.
            If 1 <> ParentFrm.shainStatus Then
                Me.txtShainCode.Focus()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>社員選択が退職（ボタン）
    ''' </summary>
    Private Sub optShainSentaku3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optShainSentaku3.Click
        Try

            ' 退職に切替えた時に入力情報を各ページに初期反映
            Dim ParentFrm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            ' Same rule with code 2.
            If 2 <> ParentFrm.shainStatus Then
                Me.txtShainCode.Focus()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>扶養数変更時処理
    ''' </summary>
    Private Sub txtFuyosu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyosu.TextChanged
        ' NInt converts the text to an integer. This handler also runs when
        ' txtFuyoTotal_TextChanged rewrites the box.
        ShainFuyoNinzuData(0).NFuyosu = NullReplace.NInt(txtFuyosu.Text)
    End Sub

    ''' <summary>源泉扶養数変更時処理
    ''' </summary>
    Private Sub txtGensenFuyosu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGensenFuyosu.TextChanged
        ' This handler also runs when the total handler recomputes the box.
        ShainFuyoNinzuData(0).NGensenFuyosu = NullReplace.NInt(txtGensenFuyosu.Text)
    End Sub

    ''' <summary>扶養合計変更時処理
    ''' </summary>
    Private Sub txtFuyoTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoShogaiTotal.TextChanged, txtFuyoShogaiDotokuSu.TextChanged, txtFuyoTotal.TextChanged
        ' This handler serves the total box and both disability boxes, so a change in any of them
        ' refreshes both derived counts. An empty total becomes "0"; setting Text raises
        ' TextChanged again, and that second pass finds a non-empty value.
        If "".Equals(txtFuyoTotal.Text) Then
            txtFuyoTotal.Text = "0"
        End If
        ShainFuyoNinzuData(0).NFuyoTotal = txtFuyoTotal.Text
        UpdateSpecialKojo()

        Dim fuyoCnt As Integer
        ' A derived box is recomputed only while its IsOverWrite is False. The sum adds the total
        ' box, intFuyoSouCnt and the two disability boxes, capped at 99. Example: 2 + 1 + 1 + 0
        ' gives 4, and any sum of 100 or more shows 99.
        If Not txtFuyosu.IsOverWrite Then
            fuyoCnt = NullReplace.NInt(txtFuyoTotal.Text) + intFuyoSouCnt + NullReplace.NInt(txtFuyoShogaiTotal.Text) + NullReplace.NInt(txtFuyoShogaiDotokuSu.Text)
            If fuyoCnt >= 100 Then
                txtFuyosu.Text = "99"
            Else
                txtFuyosu.Text = NullReplace.NStr(fuyoCnt)
            End If
            ShainFuyoNinzuData(0).NFuyosu = txtFuyosu.Text
        End If

        ' This uses the same sum with gensenFuyoCnt in place of intFuyoSouCnt, also capped at 99.
        If Not txtGensenFuyosu.IsOverWrite Then
            fuyoCnt = NullReplace.NInt(txtFuyoTotal.Text) + gensenFuyoCnt + NullReplace.NInt(txtFuyoShogaiTotal.Text) + NullReplace.NInt(txtFuyoShogaiDotokuSu.Text)
            If 100 <= fuyoCnt Then
                txtGensenFuyosu.Text = "99"
            Else
                txtGensenFuyosu.Text = NullReplace.NStr(fuyoCnt)
            End If
            ShainFuyoNinzuData(0).NGensenFuyosu = txtGensenFuyosu.Text
        End If
    End Sub

    ''' <summary>
    ''' This handler and the ones below copy the control's DBValue straight into the first
    ''' ShainFuyoNinzuData row, without NullReplace conversion.
    ''' </summary>
    Private Sub txtFuyoTokuteisu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoTokuteisu.TextChanged
        ShainFuyoNinzuData(0).NFuyoTokuteisu = txtFuyoTokuteisu.DBValue
    End Sub

    Private Sub txtFuyoRojinsu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoRojinsu.TextChanged
        ShainFuyoNinzuData(0).NFuyoRojinsu = txtFuyoRojinsu.DBValue
    End Sub

    Private Sub txtFuyoRoshinsu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoRoshinsu.TextChanged
        ShainFuyoNinzuData(0).NFuyoRoshinsu = txtFuyoRoshinsu.DBValue
    End Sub

    Private Sub txtFuyoRoshingaisu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoRoshingaisu.TextChanged
        ShainFuyoNinzuData(0).NFuyoRoshingaisu = txtFuyoRoshingaisu.DBValue
    End Sub

    ''' <summary>
    ''' A change here also triggers txtFuyoTotal_TextChanged, so both this field and the derived
    ''' counts are updated.
    ''' </summary>
    Private Sub txtFuyoShogaiTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoShogaiTotal.TextChanged
        ShainFuyoNinzuData(0).NFuyoShogaiTotal = txtFuyoShogaiTotal.DBValue
    End Sub

    Private Sub txtFuyoShogaiTokuSu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoShogaiTokuSu.TextChanged
        ShainFuyoNinzuData(0).NFuyoShogaiTokuSu = txtFuyoShogaiTokuSu.DBValue
    End Sub

    Private Sub txtFuyoShogaiDotokuSu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoShogaiDotokuSu.TextChanged
        ShainFuyoNinzuData(0).NFuyoShogaiDotokuSu = txtFuyoShogaiDotokuSu.DBValue
    End Sub

    ''' <summary>配偶者区分クリック時処理
    ''' </summary>
    Private Sub optHaiKbn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHaiKbn1.Click, optHaigushaAri.Click
        Try
            ' Both spouse option buttons share this handler. The group controls are set first, and
            ' KafuKbnAndHaigushaCheck runs after them.
            SetHaiGroupControl()
            KafuKbnAndHaigushaCheck()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>配偶者生年月日離脱時処理
    ''' </summary>
    Private Sub txtHaiBirthday_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHaiBirthday.Leave
        Try
            WhenLeaveHaiBirthday()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>配偶者生年月日（西暦）離脱時処理
    ''' </summary>
    Private Sub txtChristianEraHaiBirthday_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChristianEraHaiBirthday.Leave
        Try
            ' A cleared date blanks the age box instead of computing an age.
            If DBNull.Value Is txtChristianEraHaiBirthday.DBValue Then
                txtHaiAge.Text = String.Empty
                Exit Sub
            End If

            ' The date is formatted with STR_FORMATYMD and converted to an integer before AgeCalc,
            ' and the resulting age is shown as text.
            Dim haiAge As Integer = AgeCalc(NullReplace.NInt(Format(txtChristianEraHaiBirthday.Value, STR_FORMATYMD)))
            txtHaiAge.Text = NullReplace.NStr(haiAge)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>扶養者シートセル移動時処理
    ''' </summary>
    Private Sub shtFuyoSha_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFuyoSha.EnteredCell
        Try
            ' Each cell entry rebuilds cmmKomokuGuide so it holds one table with only the rows
            ' whose KomokuGuideNumber is 1. The structure is cloned, the matching rows imported
            ' and the old tables replaced, so repeated entries keep the same rows.
            Dim guideTable As CmmKomokuGuideData.M_CmmKomokuGuideDataTable = DirectCast(cmmKomokuGuide.M_CmmKomokuGuide.Clone(), CmmKomokuGuideData.M_CmmKomokuGuideDataTable)
            guideTable.Rows.Clear()
            Dim selectRows As DataRow() = cmmKomokuGuide.M_CmmKomokuGuide.Select("KomokuGuideNumber = 1")
            Dim guideRows As CmmKomokuGuideData.M_CmmKomokuGuideRow() = DirectCast(selectRows, CmmKomokuGuideData.M_CmmKomokuGuideRow())
            For idx As Integer = 0 To guideRows.Length - 1
                guideTable.ImportRow(guideRows(idx))
            Next
            cmmKomokuGuide.Tables.Clear()
            cmmKomokuGuide.Tables.Add(guideTable)

            '続柄列の時はガイドを表示
            If 5 = shtFuyoSha.ActivePosition.Column Then
                ' In column 5, the relationship guide opens on a merged copy of that data set,
                ' with this page as the holder's interface. guideRowIndex records the row the
                ' guide was opened for.
                Dim guideDataSet As New DataSet
                guideDataSet.Merge(cmmKomokuGuide)
                guiJalnorex = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Tsudukigara, guideDataSet)
                guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder
                guiJalnorex.MyDataHolder.ParmInterface = Me
                guiJalnorex.TargetControl = DirectCast(sender, Control)
                guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
                guideRowIndex = shtFuyoSha.ActivePosition.Row
            End If

            Dim activePos As Position = shtFuyoSha.ActivePosition
            ' Entering column 0 stores that cell's value in saveName, the same field the F7
            ' handler refreshes after an insert.
            If activePos.Column = 0 Then
                saveName = NullReplace.NStr(shtFuyoSha.Controller.GetDBValue(activePos))
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
