' Handles the dependent sheet and the nearby spouse and count controls of the employee form.
' Leaving the sheet checks the date entered on the active row, using either Japanese-era or
' western rules. Pressing a key in column 7 stores a zero-based era index, and the checks add 1
' back before validating. Furigana readings build up in the tmpFuyoNameFurigana and
' tmpHaiNameFurigana buffers between an Enter/EnterEdit (which empties them) and a
' Leave/ValueChanged (which copies them into a blank reading field). Other handlers toggle the
' count panel layout, clear stored My Number IDs after confirmation, redirect Enter/Tab focus, and
' set the parent form's function keys.
Imports System.Text
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

#Region "定数・列挙定義"
#End Region
#Region "プライベート変数"
#End Region

#Region "扶養者シートのイベント"
    ''' <summary>
    ''' Validates the date parts on the row being left and records the outcome in elDateErrFlag.
    ''' Failures put the cursor back into the sheet and exit early, so the name-change check below
    ''' runs only when the row passes.
    ''' </summary>
    Private Sub shtFuyoSha_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                            Handles shtFuyoSha.Leave
        '警告色クリア
        ClearSheetErr()

        Try
            ' Captured before any checks so that the dateError path can restore the cursor to
            ' exactly this cell.
            Dim shtCol As Integer = shtFuyoSha.ActivePosition.Column
            Dim shtRow As Integer = shtFuyoSha.ActivePosition.Row

            '選択項目時
            If Me.ActiveControl IsNot Nothing Then

                '****************************************
                'シートの日付の年月日整合性ﾁｪｯｸ(保存時は行なわない)
                '****************************************
                If Me.ShainInfoInfo(0).BirthdayInputKbn = False Then
                    '年がゼロ以上 かつ 月がゼロより大きいなら
                    If 0 <= NInt(shtFuyoSha.GetDBValue(New Position(7, shtRow))) Then
                        ' The year check runs only once the era cell is non-negative and the year
                        ' cell is positive. Because the era holds EraNumber - 1, a stored 0 still
                        ' counts as a valid era.
                        If 0 < NInt(shtFuyoSha.GetDBValue(New Position(8, shtRow))) Then
                            ' Adding 1 turns the stored zero-based index back into the era number,
                            ' e.g. a stored 3 is checked as era 4 together with the year in column
                            ' 8. On failure the cursor goes to the year cell rather than the cell
                            ' the user left.
                            If Not checkYear(NInt(shtFuyoSha.GetDBValue(New Position(7, shtRow))) + 1, NInt(shtFuyoSha.GetDBValue(New Position(8, shtRow)))) Then
                                shtFuyoSha.ActivePosition = New Position(8, shtRow)
                                elDateErrFlag = True
                                shtFuyoSha.Focus()

                                Exit Sub
                            End If
                        End If
                    End If
                End If

                ' The full date check needs the year, month and day cells (8, 10, 12) all
                ' positive. In era mode the era cell must also be at least 0, so a row with any
                ' part missing is not checked and the flag is cleared.
                If Me.ShainInfoInfo(0).BirthdayInputKbn OrElse (Me.ShainInfoInfo(0).BirthdayInputKbn = False AndAlso 0 <= NInt(shtFuyoSha.GetDBValue(New Position(7, shtRow)))) Then
                    If 0 < NInt(shtFuyoSha.GetDBValue(New Position(8, shtRow))) Then
                        If NInt(shtFuyoSha.GetDBValue(New Position(10, shtRow))) > 0 Then
                            If NInt(shtFuyoSha.GetDBValue(New Position(12, shtRow))) > 0 Then
                                ''西暦年月日ﾁｪｯｸ
                                If Me.ShainInfoInfo(0).BirthdayInputKbn = True AndAlso _
                                    (Not ChristianEraCheckDate( _
                                                            NInt(shtFuyoSha.GetDBValue(New Position(8, shtRow))) _
                                                            , NInt(shtFuyoSha.GetDBValue(New Position(10, shtRow))) _
                                                            , NInt(shtFuyoSha.GetDBValue(New Position(12, shtRow)))) _
                                        ) Then
                                    ' The western failure jumps into the era block's error
                                    ' handling so both modes restore the cursor and set the flag
                                    ' the same way.
                                    GoTo dateError
                                End If '-------　西暦年月日ﾁｪｯｸ   end---------
                                '和暦年月日ﾁｪｯｸ
                                If Me.ShainInfoInfo(0).BirthdayInputKbn = False AndAlso (Not checkDate( _
                                        NInt(shtFuyoSha.GetDBValue(New Position(7, shtRow))) + 1 _
                                        , NInt(shtFuyoSha.GetDBValue(New Position(8, shtRow))) _
                                        , NInt(shtFuyoSha.GetDBValue(New Position(10, shtRow))) _
                                        , NInt(shtFuyoSha.GetDBValue(New Position(12, shtRow))))) _
                                        Then
' Shared exit for both date checks. It returns focus to the originally active cell, sets
' elDateErrFlag, and exits without reaching the flag reset or the name check.
dateError:
                                    shtFuyoSha.ActivePosition = New Position(shtCol, shtRow)
                                    shtFuyoSha.Focus()
                                    elDateErrFlag = True
                                    Exit Sub
                                End If  '-------　和暦年月日ﾁｪｯｸ   end-------
                            End If
                        End If
                    End If
                End If
                ' Reached only when no check failed or a check was skipped. It is not reached when
                ' ActiveControl is Nothing, so the flag then keeps its previous value.
                elDateErrFlag = False
            End If

            '扶養人員分岐判定
            If shtCol = 0 Then
                ' Runs only when leaving from column 0 and the date checks did not exit early.
                CheckFuyoshaNameChange()
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Delete in column 7 empties the era cell outright and moves on with the NextRow key action.
    ''' Other keys and columns are left to the sheet.
    ''' </summary>
    Private Sub shtFuyoSha_KeyDown(sender As Object, e As KeyEventArgs) Handles shtFuyoSha.KeyDown
        Dim shtCol As Integer = shtFuyoSha.ActivePosition.Column
        Dim shtRow As Integer = shtFuyoSha.ActivePosition.Row

        Try
            If shtCol = 7 AndAlso e.KeyCode = Keys.Delete Then
                shtFuyoSha.Item(shtCol, shtRow).Value = Nothing
                shtFuyoSha.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.NextRow)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' In column 7, typing either an era number or an era symbol (case-insensitive) selects that
    ''' era. The first matching entry in the collection wins, and the cell stores EraNumber - 1.
    ''' </summary>
    Private Sub shtFuyoSha_KeyPress(obj As Object, e As KeyPressEventArgs) Handles shtFuyoSha.KeyPress
        Dim shtCol As Integer = shtFuyoSha.ActivePosition.Column
        Dim shtRow As Integer = shtFuyoSha.ActivePosition.Row
        Dim i As Integer

        Try
            If shtCol = 7 Then

                For i = 0 To dUtil.JapaneseEraInfoCollectionCount - 1
                    With dUtil.JapaneseEraInfoCollectionInfo(i)
                        ' The era number is compared as a string against one character, so only
                        ' single-digit era numbers can match a keystroke.
                        If CStr(e.KeyChar) = CStr(.EraNumber) OrElse _
                        Char.ToUpper(e.KeyChar) = Char.ToUpper(.Symbol) Then

                            ' Stores the zero-based index, e.g. the key for era number 4 stores 3;
                            ' shtFuyoSha_Leave adds 1 back when validating.
                            shtFuyoSha.ActiveCell.Value = .EraNumber - 1
                            ' A valid era was just chosen, so any error mark left on the cell is
                            ' removed before moving on.
                            If shtFuyoSha.Controller.IsCellError(New Position(shtCol, shtRow)) Then
                                shtFuyoSha.Controller.ClearCellError(New Position(shtCol, shtRow))
                            End If

                            shtFuyoSha.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.NextRow)

                            Exit For
                        End If
                    End With
                Next
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starting an edit in the name column empties the reading buffer, so only readings from this
    ''' edit are collected. Skipped while m_IsSettingData is set.
    ''' </summary>
    Private Sub shtFuyoSha_EnterEdit(sender As Object, e As GrapeCity.Win.ElTabelle.EnterEditEventArgs) Handles shtFuyoSha.EnterEdit
        Try
            If m_IsSettingData Then
                Return
            End If

            If shtFuyoSha.ActivePosition.Column = 0 Then
                tmpFuyoNameFurigana.Length = 0
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After a name change in column 0, column 2 of the active row is filled from the reading
    ''' buffer only if it is blank, so a reading typed by the user is never overwritten.
    ''' </summary>
    Private Sub shtFuyoSha_ValueChanged(sender As Object, e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtFuyoSha.ValueChanged
        Try
            If m_IsSettingData Then
                Return
            End If

            If e.Position.Column = 0 Then
                Dim fuyoFuringana As Cell = shtFuyoSha.Item(2, shtFuyoSha.ActivePosition.Row)
                If String.IsNullOrEmpty(fuyoFuringana.Text.Trim) Then
                    fuyoFuringana.Text = tmpFuyoNameFurigana.ToString()
                End If
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends each reading fragment to tmpFuyoNameFurigana. The buffer is emptied in
    ''' shtFuyoSha_EnterEdit and read in shtFuyoSha_ValueChanged.
    ''' </summary>
    Private Sub fuyoNameFurigana_ResultString(sender As Object, e As GrapeCity.Win.ElTabelle.ResultStringEventArgs)
        Try
            tmpFuyoNameFurigana.Append(e.ReadString)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "扶養人員の再表示チェックボックスが変更されたとき"
    ''' <summary>
    ''' Showing the count panel narrows the sheet area and its frame lines by 194 and moves the
    ''' right line left by the same amount; hiding reverses it. Both branches must use the same
    ''' amount so repeated toggling returns to the original layout.
    ''' </summary>
    Private Sub chkFuyosuHyoji_CheckedChanged(sender As Object, e As EventArgs) Handles chkFuyosuHyoji.CheckedChanged
        Try
            If chkFuyosuHyoji.Checked = True Then
                ' The resize is bracketed by SheetEditStrat/SheetEditEnd with AutoScroll turned
                ' off, so the sheet's layout change happens inside an edit session.
                SheetEditStrat(Nothing, shtFuyoSha)

                shtFuyoSha.AutoScroll = False

                '扶養人員を表示する場合、幅を縮小する。
                '※線の右側を移動させる時、変更扶養人員の合計人数と変更扶養人員のシート幅が重なる。
                Me.shtFuyoSha.Parent.Width -= 194
                Me.linTop.Width -= 194
                Me.linBottom.Width -= 194

                Me.linRight.Location = New Point(Me.linRight.Location.X - 194, Me.linRight.Location.Y)

                SheetEditEnd(Me.shtFuyoSha, False)

                Me.pnlFuyoInfo.Visible = True
                ' The panel is made visible before SetFuyoInfo fills it.
                SetFuyoInfo(True, False) '一覧の場合更新に Falseを

            Else
                SheetEditStrat(Nothing, shtFuyoSha)

                shtFuyoSha.AutoScroll = False

                'マイナンバーグループを非表示にする場合、右側に空きが発生するので、幅を拡張する。
                '※線の右側を移動させる時、変更扶養人員の合計人数と変更扶養人員のシート幅が重なる。
                Me.shtFuyoSha.Parent.Width += 194
                Me.linTop.Width += 194
                Me.linBottom.Width += 194

                Me.linRight.Location = New Point(Me.linRight.Location.X + 194, Me.linRight.Location.Y)

                SheetEditEnd(Me.shtFuyoSha, False)

                Me.pnlFuyoInfo.Visible = False
                SetFuyoInfo(False, False)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "うぐひすチェックボックス"
    ''' <summary>
    ''' One handler for the override-check change of eleven count and amount inputs. It is skipped
    ''' while m_changeFlg is True; otherwise it calls UwakagiChange(True).
    ''' </summary>
    Private Sub txtShikyubiDay1_OverWriteCheckedChanged() Handles _
        txtFuyoRoshinsu.OverWriteCheckedChanged, txtFuyoShogaiTotal.OverWriteCheckedChanged, txtFuyoShogaiTokuSu.OverWriteCheckedChanged, _
        txtFuyoShogaiDotokuSu.OverWriteCheckedChanged, txtFuyoRoshingaisu.OverWriteCheckedChanged, txtFuyoRojinsu.OverWriteCheckedChanged, _
        txtFuyoTokuteisu.OverWriteCheckedChanged, txtFuyoTotal.OverWriteCheckedChanged, txtFuyosu.OverWriteCheckedChanged, _
        txtGensenFuyosu.OverWriteCheckedChanged, txtSpecialKojoGaku.OverWriteCheckedChanged

        Try
            '処理抜け
            If m_changeFlg = True Then Exit Sub
            UwakagiChange(True)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "txtFuyoTotalのフォーカスを外れたとき"
    ''' <summary>
    ''' txtFuyoTotalのフォーカスを外れたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtFuyoTotal_KeyExit(sender As Object, e As GrapeCity.Win.Input.KeyExitEventArgs) Handles txtFuyoTotal.KeyExit
        Try
            ' Only Enter and Tab send focus back into the input sheet; other exit keys keep their
            ' default movement.
            If e.Key = GrapeCity.Win.Input.ExitKeys.Enter OrElse e.Key = GrapeCity.Win.Input.ExitKeys.Tab Then
                '入力シートの次の入力に飛ばす
                SetLastCellPosition()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "保証人：マイナンバー入力クリック"
    Private Sub btnHaiMyNumberInput_Click(sender As Object, e As EventArgs) Handles btnHaiMyNumberInput.Click

        Try
            ' The spouse and dependent input buttons both call the same MyNumberOpen.
            MyNumberOpen()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "保証人：マイナンバークリアクリック"
    Private Sub btnHaiMyNumberClear_Click(sender As Object, e As EventArgs) Handles btnHaiMyNumberClear.Click
        Try
            ' Nothing is cleared without permission and a Yes to the confirmation.
            If ValidateMyNumberExistPermission() = False Then Exit Sub

            Dim myNumberClearResult As DialogResult = ShowMyNumberClearMessage()
            If myNumberClearResult = DialogResult.Yes Then
                ' Row 0 of the spouse data is assumed to exist; an empty table throws and the
                ' handler shows the exception message.
                ShainHaigushaData(0).SetHaiMyNumberIDNull()
                SetMyNumberStatus(Me.lblHaiMyNumberStatus, False)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "扶養者：マイナンバー入力クリック"
    Private Sub btnFuyoMyNumberInput_Click(sender As Object, e As EventArgs) Handles btnFuyoMyNumberInput.Click

        Try
            MyNumberOpen()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "扶養者：マイナンバー全クリアクリック"
    ''' <summary>
    ''' After permission and confirmation, this clears the My Number ID on every dependent row, then
    ''' refreshes the display once with SetNumberState.
    ''' </summary>
    Private Sub btnFuyoMyNumberAllClear_Click(sender As Object, e As EventArgs) Handles btnFuyoMyNumberAllClear.Click
        Try
            If ValidateMyNumberExistPermission() = False Then Exit Sub

            Dim myNumberAllClearResult As DialogResult = ShowMyNumberAllClearMessage()
            If myNumberAllClearResult = DialogResult.Yes Then
                For Each fuyoshaRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In ShainFuyoshaData
                    fuyoshaRow.SetFuyoMyNumberIDNull()
                Next

                SetNumberState()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "保証人氏名、保証人ふりがな、"
    ''' <summary>保証人氏名を変更するときの保存用</summary>
    Private Sub txtHaiName_Enter(sender As Object, e As EventArgs) Handles txtHaiName.Enter
        Try
            ' Remembers the name shown on entry so Leave can detect a change, and empties the
            ' reading buffer so only readings typed in this visit are kept.
            saveName = Me.txtHaiName.Text
            Me.tmpHaiNameFurigana.Length = 0
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtHaiName_Leave(sender As Object, e As EventArgs) Handles txtHaiName.Leave
        Try
            'マイナンバー対応　名前の警告を表示
            'フォーカスが外れた時、直前の値と異なり、左記でクリアされていない場合メッセージ表示
            If ShainHaigushaData(0).IsHaiMyNumberIDNull = False AndAlso Not Jalnorex.Ixvorio.Framework.Library.Strings.Equals(Me.txtHaiName.Text, saveName) Then
                ShowMeisaiHenkoMessage()
            End If

            '保証人ふりがな空の確認
            'フォーカスがはずれた時、フリガナチェック実施

            'フリガナ処理
            If String.Empty.Equals(NStr(Me.txtHaiNameFurigana.Text).TrimEnd()) = True Then
                ' A reading field that is blank or only trailing spaces is filled from the buffer
                ' collected by haiNameFurigana_ResultString; a non-blank reading is kept.
                Me.txtHaiNameFurigana.Text = Me.tmpHaiNameFurigana.ToString()
                Exit Sub
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub haiNameFurigana_ResultString(sender As Object, e As GrapeCity.Win.Input.ResultStringEventArgs) Handles haiNameFurigana.ResultString
        Try
            Me.tmpHaiNameFurigana.Append(e.ReadString)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " プロパティー定義 "
    ''' <summary>
    ''' Each of these properties runs Select with an empty filter, so every access builds a fresh
    ''' array of all rows in the table. Indexing (0) on an empty table throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private ReadOnly Property ShainInfoInfo() As NkyShainInfoData.M_NkyShainInfoRow()
        Get
            Return DirectCast(shainInfoDataNky.M_NkyShainInfo.Select(String.Empty), NkyShainInfoData.M_NkyShainInfoRow())
        End Get
    End Property
    Private ReadOnly Property ShainHaigushaData() As NkyShainHaigushaData.M_NkyShainHaigushaRow()
        Get
            Return DirectCast(shainHaigushaDataNky.M_NkyShainHaigusha.Select(String.Empty), NkyShainHaigushaData.M_NkyShainHaigushaRow())
        End Get
    End Property
    Private ReadOnly Property ShainFuyoshaData() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow()
        Get
            Return DirectCast(shainFuyoshaDataNky.M_NkyShainFuyosha.Select(String.Empty), NkyShainFuyoshaData.M_NkyShainFuyoshaRow())
        End Get
    End Property
    Private ReadOnly Property ShainFuyoNinzuData() As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow()
        Get
            Return DirectCast(shainFuyoNinzuDataNky.M_NkyShainFuyoNinzu.Select(String.Empty), NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow())
        End Get
    End Property
#End Region

#Region " キー制御 "
    ''' <summary>
    ''' Returning True consumes the key; everything else goes to the base. Keys are compared with
    ''' their exact modifiers, so Enter and Tab do not match when a modifier is held.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        Try
            '表示方式の[チェックボックス]でフォーカス移動中 改行キーは常にシートの先頭セルに飛ばす
            If Me.ActiveControl Is chkFuyosuHyoji Then
                If keyData = Keys.Enter OrElse keyData = Keys.Tab Then
                    ' Enter/Tab from the display checkbox jumps to the sheet's first cell only
                    ' when the dependent My Number input button is disabled; otherwise normal tab
                    ' order applies.
                    If btnFuyoMyNumberInput.Enabled = False Then
                        shtFuyoSha.ActivePosition = New Position(0, 0)
                        shtFuyoSha.Focus()
                        Return True
                    End If
                End If
            Else
                If Me.ActiveControl Is btnFuyoMyNumberAllClear Then
                    If keyData = Keys.Enter OrElse keyData = Keys.Tab Then
                        shtFuyoSha.ActivePosition = New Position(0, 0)
                        shtFuyoSha.Focus()
                        Return True
                    End If
                Else
                    If Me.ActiveControl Is btnAffirmation Then

                        ' Moving backwards from the confirm button goes to the previous control
                        ' when the count panel is shown; when it is hidden, SetLastCellPosition
                        ' places focus in the sheet.
                        If keyData = (Keys.Shift Or Keys.Tab) OrElse keyData = (Keys.Shift Or Keys.Enter) Then

                            If chkFuyosuHyoji.Checked = True Then
                                Me.SelectNextControl(btnAffirmation, False, True, True, True)
                                Return True
                            Else
                                SetLastCellPosition()
                                Return True
                            End If
                        End If
                    End If
                End If
            End If

            '処理分をベースに渡す
            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception
            ' After an exception the function ends without a Return, so it yields False and the
            ' key is not treated as handled.
            ShowExceptionMessage(ex)
        End Try
    End Function
#End Region
    ''' <summary>
    ''' 扶養詳細情報　各シート入力中のF5,SF7（CF7），F11（CF19）キー制御
    ''' </summary>
    ''' <param name="flg">有効無効フラグ。True:有効、false：無効</param>
    ''' <param name="type">各シート制御にのみ使用</param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean, ByVal [type] As KeyType)
        ' Sets the text and enabled state of the parent input form's function keys. Meisai and
        ' Kyuyo control F5; Fuyo controls SF7 and F11. Disabling also blanks the key text, and any
        ' other KeyType changes nothing.
        Dim input As frmNkyShainInfoInput

        Try
            ' If ParentForm is not a frmNkyShainInfoInput, DirectCast throws and no key is
            ' changed.
            input = DirectCast(ParentForm, frmNkyShainInfoInput)

            If flg Then '有効
                Select Case [type]
                    Case KeyType.Meisai, KeyType.Kyuyo
                        input.UclBaseFunctionControl.F5KeyText = FUN_KEY_TXT_OVERWRITE
                    Case KeyType.Fuyo
                        input.UclBaseFunctionControl.SF7KeyText = FUN_KEY_TXT_FUYOINSERT
                        input.UclBaseFunctionControl.F11KeyText = FUN_KEY_TXT_FUYODELETE
                End Select
            Else '無効
                Select Case [type]
                    Case KeyType.Meisai, KeyType.Kyuyo
                        input.UclBaseFunctionControl.F5KeyText = String.Empty
                    Case KeyType.Fuyo
                        input.UclBaseFunctionControl.SF7KeyText = String.Empty
                        input.UclBaseFunctionControl.F11KeyText = String.Empty
                End Select
            End If

            'ファンクションキーの有効・無効を設定
            Select Case [type]
                Case KeyType.Meisai, KeyType.Kyuyo
                    input.UclBaseFunctionControl.F5Enabled = flg
                Case KeyType.Fuyo
                    input.UclBaseFunctionControl.SF7Enabled = flg
                    input.UclBaseFunctionControl.F11Enabled = flg
            End Select


        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub
End Class
