' Runs the input form by passing each key, focus and value event to the shared helper
' meisaiInputCommon, which does the actual lookups, calculations, saving and deletion. Load takes
' an exclusion lock, initialises the helper and builds aryInputControls, an ordered array of 32
' amount editors that Enter and Shift+Enter walk through. Function-key handlers usually set
' EventGenerationSource before calling the helper, so the helper can tell which trigger started
' the work. Closing reads isF12Flg and isAffirmationClick to decide whether Affirmation runs, can
' cancel the close, and releases the lock only when the form really closes. The flags F9syoriFlg,
' chengedFlg, txtShainCodeFlg and isEnterEventCancel are set in one handler and read in another to
' suppress a duplicate action.
Partial Public Class frmNkyShoyoMeisaiInput
    Inherits Nky.UI.frmNkyBase

#Region "変数"
    ''' <summary>
    ''' F5 caption that also acts as a mode marker: the F5 handler compares the function bar's
    ''' current F5 text with this constant. When they match it opens the employee guide; otherwise
    ''' it toggles overwrite.
    ''' </summary>
    Private Const CONST_F5_KEY_TEXT As String = "ガイド" & vbCrLf & "表示"

#End Region

#Region "処理"

    ''' <summary>
    ''' Load
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The dialog is created before the Try so the Finally can always close and dispose it,
        ' including when Load leaves early on an exclusion error.
        Dim progressDialog As New Framework.UI.JalnorexProgressDialog

        Try

            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressDialog.UseWaitMessage = True
            progressDialog.Show(Me)
            ' The lock result is read through IsExclusionError straight after. When that flag is
            ' set, Load skips all further setup, and Closing also skips its checks.
            ExclusionRegist()

            ' Exit Sub inside the Try still runs the Finally, so the progress dialog is closed on
            ' this path too.
            If IsExclusionError = True Then
                Exit Sub
            End If

            '共通変数の設定
            meisaiInputCommon.InitData(1, Me)

            '計算項目のLooP用
            aryInputControls = New Framework.UI.JalnorexResultTextEditor() _
                                            {Me.txtShikyucode1, Me.txtShikyucode2, Me.txtShikyucode3, Me.txtShikyuCode4, Me.txtShikyucode5, Me.txtShikyucode6, Me.txtShikyucode7, Me.txtShikyucode8 _
                                             , Me.txtShikyucode9, Me.txtShikyuCode10, Me.txtShikyucode11, Me.txtKojocode1, Me.txtKojoCode2, Me.txtKojocode3, Me.txtKojoCode4, Me.txtKojocode5 _
                                             , Me.txtKojocode6, Me.txtKojoCode7, Me.txtKojoCode8, Me.txtKojoCode9, Me.txtKojoCode10, Me.txtKojocode11, Me.txtKojocode12, Me.txtKojocode13 _
                                             , Me.txtKojoCode14, Me.txtKojocode15, Me.txtKojocode16, Me.txtKojocode17, Me.txtKojocode18, Me.txtKojoCode19, Me.txtChoseiCode1, Me.txtChoseicode2}
        Catch ex As Exception

            ' An exception during setup is only reported, and the form stays open. Any setup step
            ' after the failing one, such as building aryInputControls, does not run.
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            ' Runs on normal completion, on the early exit and after an exception alike.
            progressDialog.Close()
            progressDialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' 社員コード離脱時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_TextChanged(sender As Object, e As System.EventArgs) Handles txtShainCode.Leave

        ' Handles Leave, despite the method name. The F5 caption is cleared first, so the guide
        ' marker no longer applies once focus has left the employee code.
        Try
            meisaiInputCommon.SetF5ButtonEnabled(Me, String.Empty)

            'ガイドからの指定時でない場合
            If meisaiInputCommon.IsGuideSelect = False Then
                '変更がある時
                If txtShainCode.Modified = True Then

                    ' When the helper reports unsaved changes in confirm mode, the employee is
                    ' flagged as not found and the method stops. Modified stays True, so the next
                    ' Leave runs the check again.
                    If meisaiInputCommon.CheckKakuninModeScreenModified(Me) = True Then

                        meisaiInputCommon.IsNotExistShainStatus = True

                        Exit Sub
                    End If

                    ' NStr turns a null DBValue into a string, and Trim makes an all-blank code
                    ' count as empty. An empty code skips the lookup but still clears Modified
                    ' below. A non-empty code is looked up through LostFocus, and a False result
                    ' means the employee does not exist.
                    If String.Empty.Equals(Framework.Library.NullReplace.NStr(txtShainCode.DBValue).Trim) = False Then
                        meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.ShainSearch
                        Dim ret As Boolean = meisaiInputCommon.LostFocus(Me, True)
                        If ret = False Then
                            ' After the not-found message, the source is reset to Non so later
                            ' helper calls are not treated as part of this search. Modified is
                            ' left True so the same code is checked again on the next Leave.
                            Framework.UI.UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")

                            meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.Non

                            meisaiInputCommon.IsNotExistShainStatus = True
                            Exit Sub
                        End If
                    End If


                    ' Cleared only after a successful or skipped lookup, so leaving the field
                    ' again without editing it does not repeat the search.
                    txtShainCode.Modified = False
                End If
            End If

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' オブション変更時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub optKai_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optKai1.CheckedChanged, optKai2.CheckedChanged, optKai3.CheckedChanged, optKai4.CheckedChanged, optKai5.CheckedChanged
        Try
            ' CheckedChanged fires both on the button being unchecked and on the one being
            ' checked. Acting only on the checked one means the helper runs once for each switch
            ' between options.
            If DirectCast(sender, Framework.UI.JalnorexRadioButton).Checked = True Then
                meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.Kai
                meisaiInputCommon.OptCheckedChanged(Me)
            End If
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 社員コードフォーカス取得時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtShainCode_GotFocus(sender As Object, e As System.EventArgs) Handles txtShainCode.GotFocus
        Try
            ' Gaining focus shows the guide caption, which the F5 handler then treats as guide
            ' mode.
            meisaiInputCommon.SetF5ButtonEnabled(Me, CONST_F5_KEY_TEXT)
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Enter
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_Enter(sender As Object, e As System.EventArgs) Handles txtShainCode.Enter
        Try

            ' Enter runs the same pair of helper calls as F5 in guide mode, so focusing the field
            ' by keyboard or by F5 behaves the same way.
            meisaiInputCommon.setFocusSetFlg()

            meisaiInputCommon.TxtShainCodeEnter(Me)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F3キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_F3KeyDown() Handles Me.F3KeyDown
        Try

            ' The key event is raised whether or not F3 is enabled on the function bar, so the
            ' enabled state is checked here before the payment date is changed.
            If uclBaseFunctionControl.F3Enabled = False Then
                Exit Sub
            End If

            '支払年月日の変更
            meisaiInputCommon.ShikyubiChange(Me)
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F5キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_F5KeyDown() Handles Me.F5KeyDown
        Try

            ' Example: while txtShainCode has focus the caption equals CONST_F5_KEY_TEXT, so the
            ' guide flow runs. After an amount editor takes focus the caption is no longer this
            ' constant, so Uwagaki(Me, False) toggles overwrite instead.
            If CONST_F5_KEY_TEXT.Equals(Me.uclBaseFunction.F5KeyText) Then
                meisaiInputCommon.setFocusSetFlg()
                meisaiInputCommon.TxtShainCodeEnter(Me)
            Else
                meisaiInputCommon.Uwagaki(Me, False)
            End If
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F6キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_F6KeyDown() Handles Me.F6KeyDown
        ' The dialog is shown before the Try, and the Finally below closes and disposes it even if
        ' recalculation throws.
        Dim progressDialog As New Framework.UI.JalnorexProgressDialog

        progressDialog.UseWaitMessage = True
        progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        progressDialog.Show(Me)

        Try
            '再計算ボタンの処理
            meisaiInputCommon.SaikeisanBtn(Me, True)
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        Finally

            progressDialog.Close()
            progressDialog.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' F7キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_F7KeyDown() Handles Me.F7KeyDown
        Try

            ' F7 passes -1 and F8 passes +1 to ShainChange to step to the previous or next
            ' employee. The source is set first so the helper knows which key started the move,
            ' and SelectAll lets the user type straight over the new code.
            meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.F7
            '前の社員を検索
            meisaiInputCommon.ShainChange(-1, Me, False)
            txtShainCode.SelectAll()

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F8キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_F8KeyDown() Handles Me.F8KeyDown
        Try

            meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.F8
            '次の社員を検索
            meisaiInputCommon.ShainChange(1, Me, False)
            txtShainCode.SelectAll()

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F9キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_F9KeyDown() Handles Me.F9KeyDown
        Try

            ' The flag is True for the whole preview. OverWriteCheckedChanged reads it to skip
            ' Uwagaki while the preview runs, and the Finally resets it so an exception cannot
            ' leave it stuck.
            F9syoriFlg = True

            meisaiInputCommon.Preview(Me)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        Finally

            F9syoriFlg = False

        End Try
    End Sub

    ''' <summary>
    ''' F10キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Friend Overrides Sub uclBaseFunction_F10KeyDown()
        ' F10 goes through the same code as clicking the confirm button, passing btnAffirmation as
        ' the sender, so both paths save in the same way.
        Try
            '確定ボタンの処理
            btnAffirmation_Click(Me.btnAffirmation, New System.EventArgs)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F12キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_F12KeyDown() Handles Me.F12KeyDown
        Try
            ' F12 only records the request. Closing reads the flag to skip the confirmation path
            ' and then clears it.
            isF12Flg = True
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' SF6キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_SF6KeyDown() Handles Me.SF6KeyDown
        ' Any exception from the helper is shown with the common message routine, and the form
        ' stays as it is.
        Try

            '社保計算未実行の場合、メッセージを表示する
            meisaiInputCommon.ShowShahoMsg(Me)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' SF8キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_SF8KeyDown() Handles Me.SF8KeyDown
        Try

            ' The source is set before Delete so the helper can recognise a deletion started by
            ' SF8.
            meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.SF8

            '削除ボタンの処理
            meisaiInputCommon.Delete(Me)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' SF7キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_SF7KeyDown() Handles Me.SF7KeyDown
        Try

            meisaiInputCommon.RodoHokenInfoChange(Me)

        Catch ex As Exception
            ' Unlike the other handlers, errors here are shown through UIUtil.ShowErrorMessage
            ' with a fixed message text and an OK button.
            Framework.UI.UIUtil.ShowErrorMessage("SF7キー押下時の処理にエラーが発生しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Error, False)
        End Try
    End Sub

    ''' <summary>
    ''' 確定ボタンの処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Friend Overrides Sub btnAffirmation_Click(sender As Object, e As System.EventArgs)
        Try

            ' When MeisaiTorokuHoshiki is False, the screen is marked as modified through the
            ' helper before the close starts.
            If meisaiInputCommon.MeisaiTorokuHoshiki = False Then
                meisaiInputCommon.UpdateScreenModified()
            End If

            ' Closing reads this flag to set the Kakunin source and pass isAffirm True to
            ' Affirmation. Closing clears the flag again on its Affirmation path.
            isAffirmationClick = True

            ' Saving happens in the Closing handler that this triggers. If Affirmation returns
            ' False there, the close is cancelled and the form stays open.
            CloseMe()

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' TxtCode_TextChanging()
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param> 
    ''' <remarks></remarks>
    Private Sub txtKCode_TextChanging(sender As Object, e As GrapeCity.Win.Input.TextChangingEventArgs) Handles _
        txtChoseicode2.TextChanging, txtKojocode6.TextChanging, _
            txtKojocode5.TextChanging, txtKojocode3.TextChanging, txtKojocode1.TextChanging, txtKojocode17.TextChanging, txtKojocode18.TextChanging, _
            txtKojocode11.TextChanging, txtKojocode12.TextChanging, txtKojocode13.TextChanging, txtKojocode16.TextChanging, txtKojocode15.TextChanging, txtShikyucode6.TextChanging, _
            txtShikyucode7.TextChanging, txtShikyucode5.TextChanging, txtShikyucode3.TextChanging, txtShikyucode2.TextChanging, txtShikyucode1.TextChanging, txtKojoCode9.TextChanging, _
            txtChoseiCode1.TextChanging, txtKojoCode7.TextChanging, txtKojoCode4.TextChanging, txtKojoCode2.TextChanging, txtKojoCode19.TextChanging, txtKojoCode14.TextChanging, _
            txtKojoCode8.TextChanging, txtShikyuCode4.TextChanging

        Try
            ' Each text change in these editors asks the helper to clear the error state of the
            ' control that raised it.
            meisaiInputCommon.ClearErr(Me, sender)
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' チェックボックス変更時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub chkLockFlg_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkLockFlg.CheckedChanged
        Try
            meisaiInputCommon.CheckedChange(Me)
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub


    ''' <summary>
    ''' TxtCode_GotFocus()
    ''' 上書き中を表示する
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param> 
    ''' <remarks></remarks>
    Private Sub txtCode_GotFocus(sender As Object, e As System.EventArgs) _
              Handles txtChoseicode2.GotFocus, txtKojocode6.GotFocus, _
                        txtKojocode5.GotFocus, txtKojocode3.GotFocus, txtKojocode1.GotFocus, txtKojocode17.GotFocus, txtKojocode18.GotFocus, _
                        txtKojocode11.GotFocus, txtKojocode12.GotFocus, txtKojocode13.GotFocus, txtKojocode16.GotFocus, txtKojocode15.GotFocus, txtShikyucode6.GotFocus, _
                        txtShikyucode7.GotFocus, txtShikyucode8.GotFocus, txtShikyucode9.GotFocus, txtShikyucode11.GotFocus, txtShikyucode5.GotFocus, txtShikyucode3.GotFocus, _
                        txtShikyucode2.GotFocus, txtShikyucode1.GotFocus, txtKojoCode9.GotFocus, txtChoseiCode1.GotFocus, txtKojoCode7.GotFocus, txtKojoCode4.GotFocus, txtKojoCode2.GotFocus, txtKojoCode19.GotFocus, txtKojoCode14.GotFocus, _
                        txtKojoCode8.GotFocus, txtShikyuCode10.GotFocus, txtShikyuCode4.GotFocus


        Try

            ' On focus the editor gets the overwrite caption, and Leave later clears it with an
            ' empty string. setF5Contorl then turns F5 off for editors without overwrite.
            ' chengedFlg is reset so the next OverWriteCheckedChanged is allowed to run Uwagaki.
            meisaiInputCommon.SetUwagaki(Me, sender, "上書切替", False)
            setF5Contorl(sender)
            meisaiInputCommon.chengedFlg = False

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' txtCode_TextChanged()
    ''' マイナスは赤字にする
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param> 
    ''' <remarks></remarks>
    Private Sub txtCode_TextChanged(sender As Object, e As System.EventArgs) _
              Handles txtChoseicode2.TextChanged, txtKojocode6.TextChanged, _
                      txtKojocode5.TextChanged, txtKojocode3.TextChanged, txtKojocode1.TextChanged, txtKojocode17.TextChanged, txtKojocode18.TextChanged, _
                      txtKojocode11.TextChanged, txtKojocode12.TextChanged, txtKojocode13.TextChanged, txtKojocode16.TextChanged, txtKojocode15.TextChanged, txtShikyucode6.TextChanged, _
                      txtShikyucode7.TextChanged, txtShikyucode8.TextChanged, txtShikyucode9.TextChanged, txtShikyucode11.TextChanged, txtShikyucode5.TextChanged, txtShikyucode3.TextChanged, _
                      txtShikyucode2.TextChanged, txtShikyucode1.TextChanged, txtKojoCode9.TextChanged, txtChoseiCode1.TextChanged, txtKojoCode7.TextChanged, txtKojoCode4.TextChanged, txtKojoCode2.TextChanged, txtKojoCode19.TextChanged, txtKojoCode14.TextChanged, _
                      txtKojoCode8.TextChanged, txtShikyuCode10.TextChanged, txtShikyuCode4.TextChanged

        Try

            Dim kingaku As Framework.UI.JalnorexResultTextEditor
            kingaku = DirectCast(sender, Framework.UI.JalnorexResultTextEditor)

            ' A DBNull value leaves the current colours untouched. Otherwise the value is cast to
            ' String, which throws if DBValue holds any other type.
            If kingaku.DBValue IsNot DBNull.Value Then

                Dim maninasu As String
                maninasu = DirectCast(kingaku.DBValue, String)

                ' Only a leading minus counts as negative. Example: "-1500" gives IndexOf 0 and
                ' turns red, while "1500" gives -1 and "15-0" gives 2, both black. All three
                ' colours are set so the text keeps its colour in normal, focused and overwrite
                ' display.
                If maninasu.IndexOf("-"c) = 0 Then
                    kingaku.ForeColor = Color.Red
                    kingaku.FocusForeColor = Color.Red
                    kingaku.OverWriteForeColor = Color.Red
                Else
                    kingaku.ForeColor = Color.Black
                    kingaku.FocusForeColor = Color.Black
                    kingaku.OverWriteForeColor = Color.Black
                End If

            End If


        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' txtCode_OverWriteCheckedChanged()
    ''' OverWriteCheckedChanged処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtCode_OverWriteCheckedChanged() Handles _
    txtChoseicode2.OverWriteCheckedChanged, txtKojocode6.OverWriteCheckedChanged, _
            txtKojocode5.OverWriteCheckedChanged, txtKojocode3.OverWriteCheckedChanged, txtKojocode1.OverWriteCheckedChanged, txtKojocode17.OverWriteCheckedChanged, txtKojocode18.OverWriteCheckedChanged, _
            txtKojocode11.OverWriteCheckedChanged, txtKojocode12.OverWriteCheckedChanged, txtKojocode13.OverWriteCheckedChanged, txtKojocode16.OverWriteCheckedChanged, txtKojocode15.OverWriteCheckedChanged, txtShikyucode6.OverWriteCheckedChanged, _
            txtShikyucode7.OverWriteCheckedChanged, txtShikyucode8.OverWriteCheckedChanged, txtShikyucode9.OverWriteCheckedChanged, txtShikyucode11.OverWriteCheckedChanged, txtShikyucode5.OverWriteCheckedChanged, txtShikyucode3.OverWriteCheckedChanged, txtShikyucode2.OverWriteCheckedChanged, txtShikyucode1.OverWriteCheckedChanged, txtKojoCode9.OverWriteCheckedChanged, txtChoseiCode1.OverWriteCheckedChanged, txtKojoCode7.OverWriteCheckedChanged, txtKojoCode4.OverWriteCheckedChanged, txtKojoCode2.OverWriteCheckedChanged, txtKojoCode19.OverWriteCheckedChanged, txtKojoCode14.OverWriteCheckedChanged, txtKojoCode8.OverWriteCheckedChanged, txtShikyuCode10.OverWriteCheckedChanged, txtShikyuCode4.OverWriteCheckedChanged


        Try
            ' Uwagaki(Me, True) runs only when no F9 preview is in progress and chengedFlg is
            ' False. GotFocus resets chengedFlg for each editor that takes focus.
            If F9syoriFlg = False Then

                If meisaiInputCommon.chengedFlg = True Then
                    Exit Sub
                End If

                meisaiInputCommon.Uwagaki(Me, True)
            End If
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' txtCode_Leave()
    ''' 上書切替を空にして赤字が消えないようにする
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param> 
    ''' <remarks></remarks>
    Private Sub txtCode_Leave(sender As Object, e As System.EventArgs) Handles _
              txtChoseicode2.Leave, txtKojocode6.Leave, _
                        txtKojocode5.Leave, txtKojocode3.Leave, txtKojocode1.Leave, txtKojocode17.Leave, txtKojocode18.Leave, _
                        txtKojocode11.Leave, txtKojocode12.Leave, txtKojocode13.Leave, txtKojocode16.Leave, txtKojocode15.Leave, txtShikyucode6.Leave, _
                        txtShikyucode7.Leave, txtShikyucode8.Leave, txtShikyucode9.Leave, txtShikyucode11.Leave, txtShikyucode5.Leave, txtShikyucode3.Leave, _
                        txtShikyucode2.Leave, txtShikyucode1.Leave, txtKojoCode9.Leave, txtChoseiCode1.Leave, txtKojoCode7.Leave, txtKojoCode4.Leave, txtKojoCode2.Leave, txtKojoCode19.Leave, txtKojoCode14.Leave, _
                        txtKojoCode8.Leave, txtShikyuCode10.Leave, txtShikyuCode4.Leave

        Try

            ' The caption is cleared on Leave so the overwrite marker does not carry over to the
            ' next control.
            meisaiInputCommon.SetUwagaki(Me, sender, String.Empty, False)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' フォームクロージング時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' The close is allowed by default. F12 takes priority over a confirm click and forces
        ' isAffirm False, and the F12 flag is reset here so it applies to one close only.
        e.Cancel = False 'デフォルトはfalse
        Dim isAffirm As Boolean = False

        If isF12Flg = True Then '終了であればアフターチェックない
            isAffirm = False
            isF12Flg = False
        ElseIf isAffirmationClick = True Then '確定ボタン押下時
            meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.Kakunin
            isAffirm = True
        Else
            isAffirm = False
        End If

        Try

            ' With an exclusion error the close goes ahead without any checks. The Finally still
            ' runs, and because Cancel is False it calls ExclusionRelease.
            If IsExclusionError = True Then
                Exit Sub
            End If
            'ロストフォーカスをかけ残りの計算を実行するため、
            If Me.ActiveControl IsNot txtShainCode Then
                ' When the employee code has focus, focus is not moved, so its Leave lookup is not
                ' triggered during closing.
                btnAffirmation.Focus()
            End If

            ' The confirm flag is cleared before saving. Cancel is set to True first and then
            ' replaced by the inverse of Affirmation, so a True result lets the form close and a
            ' False result keeps it open. If Affirmation throws, Cancel stays True, the form stays
            ' open and the lock is kept.
            If (meisaiInputCommon.MeisaiTorokuHoshiki = True) _
            OrElse (isAffirmationClick = True) Then
                isAffirmationClick = False
                'フォームクローズ時に走るイベント
                e.Cancel = True
                e.Cancel = Not meisaiInputCommon.Affirmation(Me, isAffirm)

                txtShainCode.SelectAll()

            ElseIf (IsHokenInfoDisplay = False) _
                AndAlso (meisaiInputCommon.CheckKakuninModeScreenModified(Me) = True) Then
                ' A close that is neither a save nor a return to the insurance info display is
                ' blocked while confirm-mode changes are unsaved. Exit Try jumps to the Finally,
                ' which keeps the lock because Cancel is True.
                e.Cancel = True
                Exit Try
            End If

            ' Runs only when the close goes ahead. Unregistered detail data is deleted, then the
            ' IsHokenInfoDisplay state is passed to the parent menu form (cast to frmNkyMenu), and
            ' the form's own flag is reset.
            If e.Cancel = False Then
                '未登録削除
                meisaiInputCommon.DeleteMitorokuMeisaiData(Me)

                If IsHokenInfoDisplay = True Then
                    CType(Framework.UI.FormController.Instance.FindParentForm(Me), frmNkyMenu).IsHokenInfoDisplay = True
                    IsHokenInfoDisplay = False
                Else
                    CType(Framework.UI.FormController.Instance.FindParentForm(Me), frmNkyMenu).IsHokenInfoDisplay = False
                End If
            End If

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        Finally
            ' The lock is released exactly when the form will close. This includes an exception
            ' after Cancel was left False, for example in DeleteMitorokuMeisaiData.
            If e.Cancel = False Then
                ExclusionRelease()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' フォームアクティブ
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        Try

            ' Every activation, including returning from another window, hands control to the
            ' helper's Activated routine.
            meisaiInputCommon.Activated(Me)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F5ガイドボタンの設定
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <remarks></remarks>
    Private Sub setF5Contorl(ByVal sender As Object)
        ' DirectCast requires a JalnorexResultTextEditor, and any other sender throws
        ' InvalidCastException. This method only ever turns F5 off, clearing its caption when the
        ' editor has UseOverWrite False, and never enables it.
        Dim txtCode As Framework.UI.JalnorexResultTextEditor
        txtCode = DirectCast(sender, Framework.UI.JalnorexResultTextEditor)

        If txtCode.UseOverWrite = False Then
            Me.UclBaseFunctionControl.F5KeyText = String.Empty
            Me.UclBaseFunctionControl.F5Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' 指定された順番でフォーカスを移動する
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub txtShikyucode1_KeyUp(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) _
                Handles txtChoseicode2.KeyUp, txtKojocode6.KeyUp, _
                         txtKojocode5.KeyUp, txtKojocode3.KeyUp, txtKojocode1.KeyUp, txtKojocode17.KeyUp, txtKojocode18.KeyUp, _
                         txtKojocode11.KeyUp, txtKojocode12.KeyUp, txtKojocode13.KeyUp, txtKojocode16.KeyUp, txtKojocode15.KeyUp, txtShikyucode6.KeyUp, _
                         txtShikyucode7.KeyUp, txtShikyucode8.KeyUp, txtShikyucode9.KeyUp, txtShikyucode11.KeyUp, txtShikyucode5.KeyUp, txtShikyucode3.KeyUp, _
                         txtShikyucode2.KeyUp, txtShikyucode1.KeyUp, txtKojoCode10.KeyUp, txtKojoCode9.KeyUp, txtChoseiCode1.KeyUp, txtKojoCode7.KeyUp, txtKojoCode4.KeyUp, txtKojoCode2.KeyUp, txtKojoCode19.KeyUp, txtKojoCode14.KeyUp, txtKojoCode8.KeyUp, txtShikyuCode10.KeyUp, txtShikyuCode4.KeyUp

        ' The F5 state is refreshed on every key release, but only Enter moves focus. When Enter
        ' on txtShainCode has already moved focus into this editor, its KeyUp arrives here.
        ' txtShainCodeFlg swallows that one KeyUp so focus does not jump a second time.
        setF5Contorl(sender)

        If e.KeyCode = Keys.Enter Then

            If txtShainCodeFlg = True Then
                txtShainCodeFlg = False
            Else
                keyUpSub(sender, e)
            End If
        End If

    End Sub

    ''' <summary>
    ''' 指定された順番でフォーカスを移動する(明細入力・リレーション)
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub keyUpSub(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs)

        Dim targetControl As Framework.UI.JalnorexResultTextEditor
        targetControl = DirectCast(sender, Framework.UI.JalnorexResultTextEditor)

        ' isEnterEventCancel is set by txtComment's KeyExit after it has moved focus. The flag is
        ' consumed once so the same Enter does not move focus past the first editable editor.
        If isEnterEventCancel = True Then
            isEnterEventCancel = False
            Exit Sub '↓KeyExitで抜けてくるフローだからここで抜ける。
        End If

        ' Linear search by Name. idx stays 0 when no name matches, so an unknown sender navigates
        ' as if it were the first editor.
        Dim idx As Integer
        For i As Integer = LBound(aryInputControls) To UBound(aryInputControls)

            If targetControl.Name.Equals(aryInputControls(i).Name) Then
                idx = i
            End If

        Next

        ' Only Shift on its own counts as backward. Example: Ctrl+Shift+Enter gives Modifiers
        ' Control Or Shift, which is not equal to Shift, so focus moves forward.
        If e.Modifiers <> Keys.Shift Then 'シフト以外

            ' Editors that are ReadOnly, or whose BackColor equals the RGB value 237,242,242, are
            ' skipped. Example: from txtShikyucode11 (index 10), a read-only txtKojocode1 at index
            ' 11 is passed over and txtKojoCode2 at index 12 gets focus.
            Dim nextIndex As Integer = idx + 1

            ' From the last editor (index 31), nextIndex is 32, which exceeds UBound 31. The loop
            ' then does not run and the confirm button is focused here and again after the loop.
            If nextIndex > UBound(aryInputControls) Then
                btnAffirmation.Focus()
            End If

            For i As Integer = nextIndex To UBound(aryInputControls)
                If aryInputControls(i).ReadOnly = False And aryInputControls(i).BackColor.Equals(Color.FromArgb(237, 242, 242)) = False Then
                    aryInputControls(i).Focus()
                    'F5ガイドの設定
                    setF5Contorl(aryInputControls(i))
                    Exit Sub
                End If
            Next

            ' Reached when no later editor is editable, so Enter past the last editable amount
            ' lands on the confirm button.
            btnAffirmation.Focus()

        Else 'Shift+Enter

            'Upならコメント
            Dim previousIndex As Integer = idx - 1

            ' The backward scan mirrors the forward one. Going back past index 0, or finding no
            ' editable earlier editor, sends focus to txtComment.
            If previousIndex < LBound(aryInputControls) Then
                txtComment.Focus()
            End If

            For i As Integer = previousIndex To LBound(aryInputControls) Step -1
                If aryInputControls(i).ReadOnly = False And aryInputControls(i).BackColor.Equals(Color.FromArgb(237, 242, 242)) = False Then
                    aryInputControls(i).Focus()
                    'F5ガイドの設定
                    setF5Contorl(aryInputControls(i))
                    Exit Sub
                End If
            Next

            txtComment.Focus()
        End If
    End Sub

    ''' <summary>
    ''' txtCommentキー離脱時の処理(MultiLine)
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub txtComment_KeyExit(sender As Object, e As GrapeCity.Win.Input.KeyExitEventArgs) Handles txtComment.KeyExit
        ' Only Enter is handled; other exit keys keep their default focus movement. The flag is
        ' set before focus moves, because the KeyUp of this Enter will arrive at the newly focused
        ' editor's keyUpSub.
        If GrapeCity.Win.Input.ExitKeys.Enter.Equals(e.Key) Then
            ' EnterキーでFocusが次に移動した後に編集動作を行う
            isEnterEventCancel = True

            ' Enterキーの場合のみフォーカス移動の設定
            For i As Integer = LBound(aryInputControls) To UBound(aryInputControls)
                ' The scan starts at index 0 and uses the same ReadOnly and background-colour test
                ' as keyUpSub. If no editor is editable, focus is not moved here.
                If aryInputControls(i).ReadOnly = False And aryInputControls(i).BackColor.Equals(Color.FromArgb(237, 242, 242)) = False Then
                    aryInputControls(i).Focus()
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' txtShainCodeキー離脱時の処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_KeyExit(sender As Object, e As GrapeCity.Win.Input.KeyExitEventArgs) Handles txtShainCode.KeyExit
        ' Set only for Enter, which KeyUp then consumes. Other exit keys clear it.
        txtShainCodeFlg = GrapeCity.Win.Input.ExitKeys.Enter.Equals(e.Key)

        ' Called on every exit key, not only Enter.
        meisaiInputCommon.SearchFormCloseing()
    End Sub

    ''' <summary>
    ''' Any change of this checkbox only marks the screen as modified. There is no Try, so an
    ''' exception goes to the caller.
    ''' </summary>
    Private Sub chkJidoTaishogaiFlg_CheckedChanged(sender As Object, e As EventArgs) Handles chkJidoTaishogaiFlg.CheckedChanged

        meisaiInputCommon.UpdateScreenModified()

    End Sub

    ''' <summary>
    ''' Modified is checked and then reset, so the screen is marked once for each edit rather than
    ''' on every Leave.
    ''' </summary>
    Private Sub txtComment_Leave(sender As Object, e As EventArgs) Handles txtComment.Leave
        If txtComment.Modified = True Then
            meisaiInputCommon.UpdateScreenModified()
            txtComment.Modified = False
        End If
    End Sub

    ''' <summary>
    ''' フォーム表示時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiInput_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Shown fires once, the first time the form is displayed after Load. That makes it the
        ' point for this one-off helper check, with the usual exception handling.
        Try
            meisaiInputCommon.CheckKosodateRyoritsu(Me)
        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

#End Region


End Class
