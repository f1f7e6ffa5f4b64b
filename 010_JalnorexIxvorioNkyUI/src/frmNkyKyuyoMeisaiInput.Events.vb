' Handles the events of a detail input form and passes most of the screen logic to the shared
' helper `meisaiInputCommon`. Most handlers set its `EventGenerationSource`, call one helper
' method inside a Try block and report errors through `ShowExceptionMessage`. Load takes an
' exclusion lock, initialises the helper and builds `aryInputControls`, the ordered editor array
' that `keyUpSub` and `txtComment_KeyExit` walk for Enter and Shift+Enter navigation. F10 and
' closing go through `btnAffirmation_Click` and the Closing handler, which commits with
' `Affirmation` and releases the lock only when the close goes ahead. Form-level flags such as
' `isF12Flg`, `isAffirmationClick`, `F9syoriFlg`, `isEnterEventCancel` and `txtShainCodeFlg` carry
' state from one handler to a later one.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Linq
Imports System.Drawing
Imports GrapeCity.Win.Input

Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits frmNkyBase

#Region "イベント"

    ''' <summary>
    ''' 起動直後処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The dialog is created before the Try so the Finally block can close and dispose it on
        ' every exit path, including the early return after a failed lock.
        Dim waitDialog As New JalnorexProgressDialog

        ' The steps inside this Try run in a fixed order: show the dialog, take the lock,
        ' initialise the helper, then build the navigation array.
        Try

            waitDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            waitDialog.UseWaitMessage = True
            ' The dialog is shown with this form as owner while locking and initialisation run on
            ' the same thread.
            waitDialog.Show(Me)

            ' 排他登録
            Call ExclusionRegist()

            ' 排他登録に失敗した場合
            If IsExclusionError Then
                ' Returning here still runs the Finally block, but it skips InitData, the array
                ' set-up and the `loadflag` assignment after End Try, so `loadflag` keeps its
                ' previous value.
                Return
            End If

            ' Helper initialisation runs only after the lock succeeds and before the navigation
            ' array exists; the literal 2 is passed through as given, and its meaning is decided
            ' inside InitData.
            meisaiInputCommon.InitData(2, Me)

            ' The array order is the Enter navigation order used by `keyUpSub`: 36 kintai editors
            ' (indexes 0 to 35), 24 shikyu editors (36 to 59), 34 kojo editors (60 to 93) and 2
            ' chosei editors (94 and 95). `keyUpSub` finds a control's position by its Name, so
            ' reordering or omitting an entry changes where the cursor goes.
            aryInputControls = New JalnorexResultTextEditor() {txtKintaicode1, txtKintaiCode2, txtKintaicode3, txtKintaicode4, txtKintaicode5, txtKintaicode6, txtKintaicode7, txtKintaicode8, txtKintaiCode9,
                                                            txtKintaicode10, txtKintaicode11, txtKintaiCode12, txtKintaiCode13, txtKintaiCode14, txtKintaiCode15, txtKintaicode16, txtKintaicode17, txtKintaicode18, txtKintaiCode19,
                                                            txtKintaiCode20, txtKintaiCode21, txtKintaicode22, txtKintaicode23, txtKintaicode24, txtKintaiCode25, txtKintaicode26, txtKintaicode27, txtKintaiCode28, txtKintaiCode29,
                                                            txtKintaicode30, txtKintaicode31, txtKintaiCode32, txtKintaicode33, txtKintaiCode34, txtKintaiCode35, txtKintaicode36,
                                                            txtShikyucode1, txtShikyuCode2, txtShikyuCode3, txtShikyucode4, txtShikyuCode5, txtShikyucode6, txtShikyucode7, txtShikyucode8, txtShikyuCode9, txtShikyucode10, txtShikyucode11, txtShikyucode12,
                                                            txtShikyuCode13, txtShikyucode14, txtShikyuCode15, txtShikyucode16, txtShikyuCode17, txtShikyuCode18, txtShikyucode19, txtShikyucode20, txtShikyuCode21, txtShikyuCode22, txtShikyuCode23, txtShikyuCode24,
                                                            txtKojocode1, txtKojocode2, txtKojoCode3, txtKojoCode4, txtKojocode5, txtKojoCode6, txtKojocode7, txtKojoCode8, txtKojocode9, txtKojoCode10, txtKojoCode11, txtKojoCode12,
                                                            txtKojocode13, txtKojocode14, txtKojocode15, txtKojoCode16, txtKojoCode17, txtKojocode18, txtKojocode19, txtKojoCode20, txtKojocode21,
                                                            txtKojocode22, txtKojocode23, txtKojocode24, txtKojoCode25, txtKojocode26, txtKojocode27, txtKojocode28, txtKojoCode29, txtKojocode30, txtKojoCode31, txtKojoCode32, txtKojoCode33, txtKojoCode34,
                                                           txtChoseiCode1, txtChoseiCode2}

        Catch ex As Exception
            ' Failures in locking, initialisation or array set-up are reported rather than
            ' rethrown, and the form still opens.
            ShowExceptionMessage(ex)

        Finally
            ' Close and Dispose run whether the Try finished, returned early or threw.
            waitDialog.Close()
            waitDialog.Dispose()
        End Try

        ' This line is reached after normal completion and after a caught exception, but not after
        ' the early return for a lock failure.
        loadflag = True
    End Sub

    ''' <summary>
    ''' 社員コードのフォーカス取得イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_GotFocus(sender As Object, e As EventArgs) Handles txtShainCode.GotFocus

        ' Runs each time the employee-code box gains focus.
        Try
            ' Labelling F5 with `CONST_F5_KEY_TEXT` is what makes the F5 handler take the
            ' employee-code branch instead of the overwrite branch.
            meisaiInputCommon.SetF5ButtonEnabled(Me, CONST_F5_KEY_TEXT)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 社員コードの値変更イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_TextChanged(sender As Object, e As EventArgs) Handles txtShainCode.Leave

        ' This handler is wired to Leave, so it runs when focus leaves the employee code, not on
        ' each keystroke.
        Try
            ' Clearing the F5 label on leave sends later F5 presses to the `Uwagaki` branch of the
            ' F5 handler.
            meisaiInputCommon.SetF5ButtonEnabled(Me, String.Empty)

            ' The lookup runs only when the user has edited the code and the change did not come
            ' from guide selection; otherwise the handler does nothing more.
            If Not meisaiInputCommon.IsGuideSelect AndAlso txtShainCode.Modified Then
                ' When `CheckKakuninModeScreenModified` returns True, the lookup is abandoned. The
                ' status flag is set and `Modified` stays True, so the next leave tries again.
                If meisaiInputCommon.CheckKakuninModeScreenModified(Me) Then
                    meisaiInputCommon.IsNotExistShainStatus = True
                    Return
                End If

                ' `NStr` turns `DBValue` into a string before trimming. A blank or whitespace-only
                ' code skips the lookup and only resets `Modified` below.
                If Not String.Empty.Equals(NullReplace.NStr(txtShainCode.DBValue).Trim) Then

                    ' The source is set before `LostFocus` so the helper knows the lookup came
                    ' from an employee search.
                    meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.ShainSearch

                    ' A False result from `LostFocus` is treated as an unknown employee. The
                    ' source is reset to `Non`, an error message is shown and the status flag is
                    ' set, with `Modified` still True.
                    If Not meisaiInputCommon.LostFocus(Me, True) Then

                        meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.Non

                        ' The message is chosen by resource key; the six placeholders are all
                        ' passed empty.
                        UIUtil.ShowMessage(UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")

                        meisaiInputCommon.IsNotExistShainStatus = True
                        Return
                    End If
                End If

                ' `Modified` is cleared only after a successful lookup or a blank code, so leaving
                ' again without editing does not reload the employee.
                txtShainCode.Modified = False
            End If
        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 月選択イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optMonth_CheckedChanged(sender As Object, e As EventArgs) Handles optMonth1.CheckedChanged, optMonth2.CheckedChanged, optMonth3.CheckedChanged, optMonth4.CheckedChanged, optMonth5.CheckedChanged, optMonth6.CheckedChanged, optMonth7.CheckedChanged, optMonth8.CheckedChanged, optMonth9.CheckedChanged, optMonth10.CheckedChanged, optMonth11.CheckedChanged, optMonth12.CheckedChanged
        ' One handler serves all twelve month option buttons.
        Try
            ' CheckedChanged fires both for the button that loses its check and for the one that
            ' gains it. Example: moving from `optMonth3` to `optMonth5` raises two events, and
            ' only the `optMonth5` event passes this test, so `OptCheckedChanged` runs once.
            If CType(sender, JalnorexRadioButton).Checked Then
                ' The source is marked as a month change before the helper reacts to the new
                ' selection.
                meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.Tuki
                meisaiInputCommon.OptCheckedChanged(Me)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 社員コードのフォーカス取得イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_Enter(sender As Object, e As EventArgs) Handles txtShainCode.Enter

        Try

            ' `setFocusSetFlg` is called before `TxtShainCodeEnter`; the F5 handler repeats the
            ' same two calls in the same order.
            meisaiInputCommon.setFocusSetFlg()
            meisaiInputCommon.TxtShainCodeEnter(Me)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub

#End Region

#Region "ファンクションイベント"
    ''' <summary>
    ''' F3(支給日変更)イベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_F3KeyDown() Handles Me.F3KeyDown

        Try
            ' The key event arrives even when F3 is shown as disabled, so the enabled state is
            ' checked here.
            If Not Me.UclBaseFunctionControl.F3Enabled Then
                Return
            End If
            ' The shikyubi change is done entirely inside the helper.
            meisaiInputCommon.ShikyubiChange(Me)

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub
    ''' <summary>
    ''' F5キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_F5KeyDown() Handles Me.F5KeyDown

        Try
            If CONST_F5_KEY_TEXT.Equals(uclBaseFunction.F5KeyText) Then
                meisaiInputCommon.setFocusSetFlg()
                '社員コードメソッド呼び出し
                meisaiInputCommon.TxtShainCodeEnter(Me)
            Else
                meisaiInputCommon.Uwagaki(Me, False)
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F6キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_F6KeyDown() Handles Me.F6KeyDown

        ' The dialog is created before the enabled check, so Finally closes and disposes it even
        ' when it was never shown.
        Dim waitDialog As New JalnorexProgressDialog
        Try

            ' Checking first means a disabled F6 press shows no wait dialog and does no
            ' recalculation.
            If Not Me.UclBaseFunctionControl.F6Enabled Then
                Return
            End If

            waitDialog.UseWaitMessage = True
            waitDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            waitDialog.Show(Me)

            ' The recalculation runs behind the wait dialog with its flag argument set to True.
            meisaiInputCommon.SaikeisanBtn(Me, True)

        Catch ex As Exception
            ShowExceptionMessage(ex)

        Finally
            waitDialog.Close()
            waitDialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' F7キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_F7KeyDown() Handles Me.F7KeyDown

        Try
            ' F7キーの場合、呼出元をセット
            meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.F7

            ' The source is set to `F7` before `ShainChange`, which receives the offset -1 here
            ' and 1 in the F8 handler.
            meisaiInputCommon.ShainChange(-1, Me, False)
            ' After the switch the whole code is selected, so typing replaces it.
            txtShainCode.SelectAll()

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F8キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_F8KeyDown() Handles Me.F8KeyDown

        Try
            ' F8キーの場合、呼出元をセット
            meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.F8

            ' Same as F7 except for the offset 1 and the `F8` source.
            meisaiInputCommon.ShainChange(1, Me, False)
            txtShainCode.SelectAll()

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F9キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_F9KeyDown() Handles Me.F9KeyDown

        Try

            ' The flag stays raised for the whole preview so that any overwrite-checkbox events it
            ' triggers do not call `Uwagaki`.
            F9syoriFlg = True

            meisaiInputCommon.Preview(Me)

        Catch ex As Exception
            ShowExceptionMessage(ex)

        Finally
            ' Lowered in Finally so a failed preview does not leave overwrite handling switched
            ' off.
            F9syoriFlg = False

        End Try

    End Sub

    ''' <summary>
    ''' F10キー処理
    ''' </summary>
    ''' <remarks></remarks>
    Friend Overrides Sub uclBaseFunction_F10KeyDown()

        Try
            ' F10 reuses the affirmation path, passing the base class button as sender and a new,
            ' empty EventArgs.
            Me.btnAffirmation_Click(MyBase.btnAffirmation, New EventArgs)

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F12キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_F12KeyDown() Handles Me.F12KeyDown

        Try
            ' F12 only sets this flag. The Closing handler reads it, skips menu creation and
            ' resets it.
            isF12Flg = True


        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' SF6キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_SF6KeyDown() Handles Me.SF6KeyDown

        Try
            ' The SF6 message is produced entirely by the helper.
            meisaiInputCommon.ShowShahoMsg(Me)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' SF7キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_SF7KeyDown() Handles Me.SF7KeyDown

        Try
            ' Errors from this call use their own message box (OK button, Hand icon) instead of
            ' `ShowExceptionMessage`.
            meisaiInputCommon.RodoHokenInfoChange(Me)
        Catch ex As Exception
            UIUtil.ShowErrorMessage("SF7キー押下時の処理にエラーが発生しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
        End Try

    End Sub

    ''' <summary>
    ''' SF8キーのイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_SF8KeyDown() Handles Me.SF8KeyDown
        Try
            ' SF8キーの場合、呼出元をセット
            meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.SF8
            ' The source is marked `SF8` before `Delete` so the helper can tell this deletion came
            ' from SF8.
            meisaiInputCommon.Delete(Me)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 確定イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Friend Overrides Sub btnAffirmation_Click(sender As Object, e As EventArgs)

        Try
            ' When `MeisaiTorokuHoshiki` is False, the screen is marked modified here. When it is
            ' True, the Closing handler commits regardless.
            If Not meisaiInputCommon.MeisaiTorokuHoshiki Then
                meisaiInputCommon.UpdateScreenModified()
            End If

            ' The flag must be set before `CloseMe`, because the Closing handler reads it to pick
            ' the `Kakunin` source, request menu creation and call `Affirmation`.
            isAffirmationClick = True

            ' `CloseMe` raises Closing, which may cancel the close if `Affirmation` fails.
            MyBase.CloseMe()

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub
#End Region

#Region "キント帳票"
    ''' <summary>
    ''' キント帳票入力項目の変更イベント 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKintaiCode_TextChanging(sender As Object, e As TextChangingEventArgs) Handles txtKintaicode1.TextChanging, txtKintaiCode2.TextChanging, txtKintaicode3.TextChanging, txtKintaicode4.TextChanging,
        txtKintaicode5.TextChanging, txtKintaicode6.TextChanging, txtKintaicode7.TextChanging, txtKintaicode8.TextChanging, txtKintaiCode9.TextChanging, txtKintaicode10.TextChanging, txtKintaicode11.TextChanging, txtKintaiCode12.TextChanging,
        txtKintaiCode13.TextChanging, txtKintaiCode14.TextChanging, txtKintaiCode15.TextChanging, txtKintaicode16.TextChanging, txtKintaicode17.TextChanging, txtKintaicode18.TextChanging, txtKintaiCode19.TextChanging, txtKintaiCode20.TextChanging,
        txtKintaiCode21.TextChanging, txtKintaicode22.TextChanging, txtKintaicode23.TextChanging, txtKintaicode24.TextChanging, txtKintaiCode25.TextChanging, txtKintaicode26.TextChanging, txtKintaicode27.TextChanging, txtKintaiCode28.TextChanging,
        txtKintaiCode29.TextChanging, txtKintaicode30.TextChanging, txtKintaicode31.TextChanging, txtKintaiCode32.TextChanging, txtKintaicode33.TextChanging, txtKintaiCode34.TextChanging, txtKintaiCode35.TextChanging, txtKintaicode36.TextChanging

        Try
            ' Only kintai editors clear their error state on TextChanging; the other editor groups
            ' have no TextChanging handler here.
            meisaiInputCommon.ClearErr(Me, sender)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 労働保険フラグのチェック変更時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkLockFlg_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkLockFlg.CheckedChanged

        Try
            ' The checkbox change is handled entirely by the helper.
            meisaiInputCommon.CheckedChange(Me)

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub


    ''' <summary>
    ''' テキストボックスがフォーカスをもらうときのイベント処理
    ''' </summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShosu_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtKintaicode1.GotFocus, txtKintaiCode2.GotFocus, txtKintaicode3.GotFocus, txtKintaicode4.GotFocus, txtKintaicode5.GotFocus, txtKintaicode6.GotFocus, txtKintaicode7.GotFocus, txtKintaicode8.GotFocus, txtKintaiCode9.GotFocus, txtKintaicode10.GotFocus, txtKintaicode11.GotFocus, txtKintaiCode12.GotFocus, txtKintaiCode13.GotFocus, txtKintaiCode14.GotFocus, txtKintaiCode15.GotFocus, txtKintaicode16.GotFocus, txtKintaicode17.GotFocus, txtKintaicode18.GotFocus, txtKintaiCode19.GotFocus, txtKintaiCode20.GotFocus, txtKintaiCode21.GotFocus, txtKintaicode22.GotFocus, txtKintaicode23.GotFocus, txtKintaicode24.GotFocus, txtKintaiCode25.GotFocus, txtKintaicode26.GotFocus, txtKintaicode27.GotFocus, txtKintaiCode28.GotFocus, txtKintaiCode29.GotFocus, txtKintaicode30.GotFocus, txtKintaicode31.GotFocus, txtKintaiCode32.GotFocus, txtKintaicode33.GotFocus, txtKintaiCode34.GotFocus, txtKintaiCode35.GotFocus, txtKintaicode36.GotFocus
        Try
            ' On focus, the kintai editors pass the label text and True to `SetUwagaki`.
            ' `setF5Contorl` then disables F5 when the editor has no overwrite support, and
            ' `chengedFlg` is reset so a following overwrite-checkbox event is acted on.
            meisaiInputCommon.SetUwagaki(Me, sender, "上書切替", True)
            setF5Contorl(sender)
            meisaiInputCommon.chengedFlg = False
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' テキストボックスがフォーカスをもらうときのイベント処理
    ''' </summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSeisu_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtShikyucode1.GotFocus, txtShikyuCode2.GotFocus, txtShikyuCode3.GotFocus, txtShikyucode4.GotFocus, txtShikyuCode5.GotFocus, txtShikyucode6.GotFocus, txtShikyucode7.GotFocus, txtShikyucode8.GotFocus, txtShikyuCode9.GotFocus, txtShikyucode10.GotFocus, txtShikyucode11.GotFocus, txtShikyucode12.GotFocus, txtShikyuCode13.GotFocus, txtShikyucode14.GotFocus, txtShikyuCode15.GotFocus, txtShikyucode16.GotFocus, txtShikyuCode17.GotFocus, txtShikyuCode18.GotFocus, txtShikyucode19.GotFocus, txtShikyucode20.GotFocus, txtShikyuCode21.GotFocus, txtShikyuCode22.GotFocus, txtShikyuCode23.GotFocus, txtShikyuCode24.GotFocus, txtKojocode1.GotFocus, txtKojocode2.GotFocus, txtKojoCode3.GotFocus, txtKojoCode4.GotFocus, txtKojocode5.GotFocus, txtKojoCode6.GotFocus, txtKojocode7.GotFocus, txtKojoCode8.GotFocus, txtKojocode9.GotFocus, txtKojoCode10.GotFocus, txtKojoCode11.GotFocus, txtKojoCode12.GotFocus, txtKojocode13.GotFocus, txtKojocode14.GotFocus, txtKojocode15.GotFocus, txtKojoCode16.GotFocus, txtKojoCode17.GotFocus, txtKojocode18.GotFocus, txtKojocode19.GotFocus, txtKojoCode20.GotFocus, txtKojocode21.GotFocus, txtKojocode22.GotFocus, txtKojocode23.GotFocus, txtKojocode24.GotFocus, txtKojoCode25.GotFocus, txtKojocode26.GotFocus, txtKojocode27.GotFocus, txtKojocode28.GotFocus, txtKojoCode29.GotFocus, txtKojocode30.GotFocus, txtKojoCode31.GotFocus, txtKojoCode32.GotFocus, txtKojoCode33.GotFocus, txtKojoCode34.GotFocus, txtChoseiCode1.GotFocus, txtChoseiCode2.GotFocus

        Try
            ' Same as the kintai focus handler but with False as the last argument, which
            ' separates the shikyu, kojo and chosei editors from the kintai group inside
            ' `SetUwagaki`.
            meisaiInputCommon.SetUwagaki(Me, sender, "上書切替", False)
            setF5Contorl(sender)
            meisaiInputCommon.chengedFlg = False
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' テキストボックスがフォーカスを失うときのイベント処理
    ''' </summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShosu_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtKintaicode1.Leave, txtKintaiCode2.Leave, txtKintaicode3.Leave, txtKintaicode4.Leave, txtKintaicode5.Leave, txtKintaicode6.Leave, txtKintaicode7.Leave, txtKintaicode8.Leave, txtKintaiCode9.Leave, txtKintaicode10.Leave, txtKintaicode11.Leave, txtKintaiCode12.Leave, txtKintaiCode13.Leave, txtKintaiCode14.Leave, txtKintaiCode15.Leave, txtKintaicode16.Leave, txtKintaicode17.Leave, txtKintaicode18.Leave, txtKintaiCode19.Leave, txtKintaiCode20.Leave, txtKintaiCode21.Leave, txtKintaicode22.Leave, txtKintaicode23.Leave, txtKintaicode24.Leave, txtKintaiCode25.Leave, txtKintaicode26.Leave, txtKintaicode27.Leave, txtKintaiCode28.Leave, txtKintaiCode29.Leave, txtKintaicode30.Leave, txtKintaicode31.Leave, txtKintaiCode32.Leave, txtKintaicode33.Leave, txtKintaiCode34.Leave, txtKintaiCode35.Leave, txtKintaicode36.Leave
        Try
            ' On leave, the label is passed as an empty string; the True argument matches the
            ' kintai group's focus call.
            meisaiInputCommon.SetUwagaki(Me, sender, String.Empty, True)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' テキストボックスがフォーカスを失うときのイベント処理
    ''' </summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSeisu_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtShikyucode1.Leave, txtShikyuCode2.Leave, txtShikyuCode3.Leave, txtShikyucode4.Leave, txtShikyuCode5.Leave, txtShikyucode6.Leave, txtShikyucode7.Leave, txtShikyucode8.Leave, txtShikyuCode9.Leave, txtShikyucode10.Leave, txtShikyucode11.Leave, txtShikyucode12.Leave, txtShikyuCode13.Leave, txtShikyucode14.Leave, txtShikyuCode15.Leave, txtShikyucode16.Leave, txtShikyuCode17.Leave, txtShikyuCode18.Leave, txtShikyucode19.Leave, txtShikyucode20.Leave, txtShikyuCode21.Leave, txtShikyuCode22.Leave, txtShikyuCode23.Leave, txtShikyuCode24.Leave, txtKojocode1.Leave, txtKojocode2.Leave, txtKojoCode3.Leave, txtKojoCode4.Leave, txtKojocode5.Leave, txtKojoCode6.Leave, txtKojocode7.Leave, txtKojoCode8.Leave, txtKojocode9.Leave, txtKojoCode10.Leave, txtKojoCode11.Leave, txtKojoCode12.Leave, txtKojocode13.Leave, txtKojocode14.Leave, txtKojocode15.Leave, txtKojoCode16.Leave, txtKojoCode17.Leave, txtKojocode18.Leave, txtKojocode19.Leave, txtKojoCode20.Leave, txtKojocode21.Leave, txtKojocode22.Leave, txtKojocode23.Leave, txtKojocode24.Leave, txtKojoCode25.Leave, txtKojocode26.Leave, txtKojocode27.Leave, txtKojocode28.Leave, txtKojoCode29.Leave, txtKojocode30.Leave, txtKojoCode31.Leave, txtKojoCode32.Leave, txtKojoCode33.Leave, txtKojoCode34.Leave, txtChoseiCode1.Leave, txtChoseiCode2.Leave
        Try
            ' Leave counterpart for the shikyu, kojo and chosei editors, keeping the same False
            ' group argument as their focus handler.
            meisaiInputCommon.SetUwagaki(Me, sender, String.Empty, False)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 上書チェック値変更時のイベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtSeisu_OverWriteCheckedChanged() Handles txtKintaicode1.OverWriteCheckedChanged, txtKintaiCode2.OverWriteCheckedChanged, txtKintaicode3.OverWriteCheckedChanged, txtKintaicode4.OverWriteCheckedChanged,
        txtKintaicode5.OverWriteCheckedChanged, txtKintaicode6.OverWriteCheckedChanged, txtKintaicode7.OverWriteCheckedChanged, txtKintaicode8.OverWriteCheckedChanged, txtKintaiCode9.OverWriteCheckedChanged, txtKintaicode10.OverWriteCheckedChanged,
        txtKintaicode11.OverWriteCheckedChanged, txtKintaiCode12.OverWriteCheckedChanged, txtKintaiCode13.OverWriteCheckedChanged, txtKintaiCode14.OverWriteCheckedChanged, txtKintaiCode15.OverWriteCheckedChanged, txtKintaicode16.OverWriteCheckedChanged,
        txtKintaicode17.OverWriteCheckedChanged, txtKintaicode18.OverWriteCheckedChanged, txtKintaiCode19.OverWriteCheckedChanged, txtKintaiCode20.OverWriteCheckedChanged, txtKintaiCode21.OverWriteCheckedChanged, txtKintaicode22.OverWriteCheckedChanged,
        txtKintaicode23.OverWriteCheckedChanged, txtKintaicode24.OverWriteCheckedChanged, txtKintaiCode25.OverWriteCheckedChanged, txtKintaicode26.OverWriteCheckedChanged, txtKintaicode27.OverWriteCheckedChanged, txtKintaiCode28.OverWriteCheckedChanged,
        txtKintaiCode29.OverWriteCheckedChanged, txtKintaicode30.OverWriteCheckedChanged, txtKintaicode31.OverWriteCheckedChanged, txtKintaiCode32.OverWriteCheckedChanged, txtKintaicode33.OverWriteCheckedChanged, txtKintaiCode34.OverWriteCheckedChanged, txtKintaiCode35.OverWriteCheckedChanged, txtKintaicode36.OverWriteCheckedChanged,
        txtShikyucode1.OverWriteCheckedChanged, txtShikyuCode2.OverWriteCheckedChanged, txtShikyuCode3.OverWriteCheckedChanged, txtShikyucode4.OverWriteCheckedChanged, txtShikyuCode5.OverWriteCheckedChanged, txtShikyucode6.OverWriteCheckedChanged,
        txtShikyucode7.OverWriteCheckedChanged, txtShikyucode8.OverWriteCheckedChanged, txtShikyuCode9.OverWriteCheckedChanged, txtShikyucode10.OverWriteCheckedChanged, txtShikyucode11.OverWriteCheckedChanged, txtShikyucode12.OverWriteCheckedChanged,
        txtShikyuCode13.OverWriteCheckedChanged, txtShikyucode14.OverWriteCheckedChanged, txtShikyuCode15.OverWriteCheckedChanged, txtShikyucode16.OverWriteCheckedChanged, txtShikyuCode17.OverWriteCheckedChanged, txtShikyuCode18.OverWriteCheckedChanged,
        txtShikyucode19.OverWriteCheckedChanged, txtShikyucode20.OverWriteCheckedChanged, txtShikyuCode21.OverWriteCheckedChanged, txtShikyuCode22.OverWriteCheckedChanged, txtShikyuCode23.OverWriteCheckedChanged,
        txtShikyuCode24.OverWriteCheckedChanged, txtKojocode1.OverWriteCheckedChanged, txtKojocode2.OverWriteCheckedChanged, txtKojoCode3.OverWriteCheckedChanged,
        txtKojoCode4.OverWriteCheckedChanged, txtKojocode5.OverWriteCheckedChanged, txtKojoCode6.OverWriteCheckedChanged, txtKojocode7.OverWriteCheckedChanged,
        txtKojoCode8.OverWriteCheckedChanged, txtKojocode9.OverWriteCheckedChanged, txtKojoCode10.OverWriteCheckedChanged, txtKojoCode11.OverWriteCheckedChanged, txtKojoCode12.OverWriteCheckedChanged,
        txtKojocode13.OverWriteCheckedChanged, txtKojocode14.OverWriteCheckedChanged, txtKojocode15.OverWriteCheckedChanged, txtKojoCode16.OverWriteCheckedChanged, txtKojoCode17.OverWriteCheckedChanged,
        txtKojocode18.OverWriteCheckedChanged, txtKojocode19.OverWriteCheckedChanged, txtKojoCode20.OverWriteCheckedChanged, txtKojocode21.OverWriteCheckedChanged, txtKojocode22.OverWriteCheckedChanged,
        txtKojocode23.OverWriteCheckedChanged, txtKojocode24.OverWriteCheckedChanged, txtKojoCode25.OverWriteCheckedChanged, txtKojocode26.OverWriteCheckedChanged, txtKojocode27.OverWriteCheckedChanged,
        txtKojocode28.OverWriteCheckedChanged, txtKojoCode29.OverWriteCheckedChanged, txtKojocode30.OverWriteCheckedChanged, txtKojoCode31.OverWriteCheckedChanged, txtKojoCode32.OverWriteCheckedChanged,
        txtKojoCode33.OverWriteCheckedChanged, txtKojoCode34.OverWriteCheckedChanged, txtChoseiCode1.OverWriteCheckedChanged, txtChoseiCode2.OverWriteCheckedChanged

        ' One handler serves the overwrite checkbox of every editor in `aryInputControls`.
        Try
            ' Nothing happens while a preview is running. Outside a preview, the event is ignored
            ' when `chengedFlg` is set; the focus handlers reset that flag to False.
            If Not F9syoriFlg Then
                If meisaiInputCommon.chengedFlg Then
                    Return
                End If

                ' The checkbox path calls `Uwagaki` with True, while F5 calls it with False.
                meisaiInputCommon.Uwagaki(Me, True)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' 画面が閉じられる時に発生するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing

        ' Cancel starts False; the commit and modification checks below may set it to True.
        e.Cancel = False
        ' メニュー画面作成を指定
        Dim menuCreate As Boolean = False

        ' Menu creation is chosen like this: after F12 it is False and the F12 flag is cleared;
        ' after an affirmation click it is True and the source becomes `Kakunin`; in every other
        ' case it is False. `isAffirmationClick` itself is cleared only inside the commit branch.
        If isF12Flg Then

            menuCreate = False
            isF12Flg = False
        Else
            If isAffirmationClick Then
                ' 確定の場合は、メニュー作成を指定する
                meisaiInputCommon.EventGenerationSource = NkyMeisaiInputCommon.EnumEventGenerationSource.Kakunin
                menuCreate = True
            Else
                menuCreate = False
            End If
        End If

        ' The steps inside this Try decide whether Cancel ends True or False; the Finally block
        ' releases the lock only when it ends False.
        Try

            ' 排他登録に失敗した場合
            If IsExclusionError Then
                ' The close goes ahead untouched. Finally still runs with Cancel False, so
                ' `ExclusionRelease` is called.
                Return
            End If

            If Not ActiveControl Is txtShainCode Then
                ' Focus moves to the button unless the employee code is active, so the current
                ' editor's Leave handler runs before any commit or modification check.
                btnAffirmation.Focus()
            End If

            ' A commit is attempted when `MeisaiTorokuHoshiki` is True or the close came from an
            ' affirmation click.
            If meisaiInputCommon.MeisaiTorokuHoshiki OrElse isAffirmationClick Then

                isAffirmationClick = False
                ' Cancel is set to True before `Affirmation` runs. If `Affirmation` throws, it
                ' stays True, so the close is blocked and Finally keeps the lock.
                e.Cancel = True
                ' `Affirmation` returning True lets the form close; returning False keeps it open.
                e.Cancel = Not meisaiInputCommon.Affirmation(Me, menuCreate)

                ' When the close is cancelled, the employee code is selected for the next entry.
                txtShainCode.SelectAll()

            ElseIf Not IsHokenInfoDisplay Then
                ' 労働保険確認画面から戻ってきた時のチェック制御を行わないようにする

                If meisaiInputCommon.CheckKakuninModeScreenModified(Me) Then
                    ' Outside commit mode, the close is cancelled when
                    ' `CheckKakuninModeScreenModified` reports True. This check is skipped while
                    ' `IsHokenInfoDisplay` is set.
                    e.Cancel = True
                    Return
                End If

            End If

            '月選択がクリックされない場合、確定と同時に処理を行う
            If Not e.Cancel Then

                ' Runs only when the close is going ahead, after any commit above has succeeded.
                meisaiInputCommon.DeleteMitorokuMeisaiData(Me)

                ' 要求されている場合のみ、労働保険入力画面を開く
                ' （画面を閉じた後にメニュー画面で処理を行うため、コントローラーでfrmNkyMenuを検索することはできないため直接代入）
                If IsHokenInfoDisplay Then
                    ' The request is copied to the parent form and the local flag is cleared. The
                    ' parent's flag is explicitly set False otherwise, so a value left from an
                    ' earlier close cannot carry over.
                    CType(FormController.Instance.FindParentForm(Me), frmNkyMenu).IsHokenInfoDisplay = True
                    IsHokenInfoDisplay = False
                Else
                    CType(FormController.Instance.FindParentForm(Me), frmNkyMenu).IsHokenInfoDisplay = False
                End If

            End If

        Catch ex As Exception
            ' An exception is reported, and Cancel keeps whatever value it had when the exception
            ' was thrown.
            ShowExceptionMessage(ex)

        Finally
            ' The lock is released only when the form really closes; a cancelled close keeps it
            ' for the next attempt.
            If e.Cancel = False Then
                ' 排他解除
                Call ExclusionRelease()
            End If

        End Try

    End Sub
    ''' <summary>
    ''' 画面をアクティブになる時に発生するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoMeisaiInput_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Runs on every activation, including when focus returns from another screen, and passes
        ' all the work to the helper.
        Try

            ' 画面遷移から戻るときの処理
            meisaiInputCommon.Activated(Me)

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 支給コードのエンターキー押下時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shikyucode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtShikyucode1.KeyUp, txtShikyuCode2.KeyUp, txtShikyuCode3.KeyUp, txtShikyucode4.KeyUp, txtShikyuCode5.KeyUp, txtShikyucode6.KeyUp, txtShikyucode7.KeyUp, txtShikyucode8.KeyUp, txtShikyuCode9.KeyUp, txtShikyucode10.KeyUp, txtShikyucode11.KeyUp, txtShikyucode12.KeyUp, txtShikyuCode13.KeyUp, txtShikyucode14.KeyUp, txtShikyuCode15.KeyUp, txtShikyucode16.KeyUp, txtShikyuCode17.KeyUp, txtShikyuCode18.KeyUp, txtShikyucode19.KeyUp, txtShikyucode20.KeyUp, txtShikyuCode21.KeyUp, txtShikyuCode22.KeyUp, txtShikyuCode23.KeyUp, txtShikyuCode24.KeyUp
        ' The F5 state is refreshed on every key release, but only Enter goes on to navigation.
        setF5Contorl(sender)
        ' Key releases other than Enter stop here after the F5 refresh.
        If e.KeyCode <> Keys.Enter Then
            Return
        End If
        ' Enter is handed to `keyUpSub`, which moves focus through `aryInputControls`.
        keyUpSub(sender, e)
    End Sub

    ''' <summary>
    ''' 控除コードのエンターキー押下時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub kojocode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtKojocode1.KeyUp, txtKojocode2.KeyUp, txtKojoCode3.KeyUp, txtKojoCode4.KeyUp, txtKojocode5.KeyUp, txtKojoCode6.KeyUp, txtKojocode7.KeyUp, txtKojoCode8.KeyUp, txtKojocode9.KeyUp, txtKojoCode10.KeyUp, txtKojoCode11.KeyUp, txtKojoCode12.KeyUp, txtKojocode13.KeyUp, txtKojocode14.KeyUp, txtKojocode15.KeyUp, txtKojoCode16.KeyUp, txtKojoCode17.KeyUp, txtKojocode18.KeyUp, txtKojocode19.KeyUp, txtKojoCode20.KeyUp, txtKojocode21.KeyUp, txtKojocode22.KeyUp, txtKojocode23.KeyUp, txtKojocode24.KeyUp, txtKojoCode25.KeyUp, txtKojocode26.KeyUp, txtKojocode27.KeyUp, txtKojocode28.KeyUp, txtKojoCode29.KeyUp, txtKojocode30.KeyUp, txtKojoCode31.KeyUp, txtKojoCode32.KeyUp, txtKojoCode33.KeyUp, txtKojoCode34.KeyUp
        ' Same pattern as the shikyu handler, for the kojo editors.
        setF5Contorl(sender)
        If e.KeyCode <> Keys.Enter Then
            Return
        End If
        keyUpSub(sender, e)
    End Sub

    ''' <summary>
    ''' キント帳票のエンターキー押下時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKintaicode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtKintaicode1.KeyUp, txtKintaiCode2.KeyUp, txtKintaicode3.KeyUp, txtKintaicode4.KeyUp, txtKintaicode5.KeyUp,
        txtKintaicode6.KeyUp, txtKintaicode7.KeyUp, txtKintaicode8.KeyUp, txtKintaiCode9.KeyUp, txtKintaicode10.KeyUp, txtKintaicode11.KeyUp, txtKintaiCode12.KeyUp, txtKintaiCode13.KeyUp,
        txtKintaiCode14.KeyUp, txtKintaiCode15.KeyUp, txtKintaicode16.KeyUp, txtKintaicode17.KeyUp, txtKintaicode18.KeyUp, txtKintaiCode19.KeyUp, txtKintaiCode20.KeyUp, txtKintaiCode21.KeyUp,
        txtKintaicode22.KeyUp, txtKintaicode23.KeyUp, txtKintaicode24.KeyUp, txtKintaiCode25.KeyUp, txtKintaicode26.KeyUp, txtKintaicode27.KeyUp, txtKintaiCode28.KeyUp, txtKintaiCode29.KeyUp, txtKintaicode30.KeyUp, txtKintaicode31.KeyUp, txtKintaiCode32.KeyUp, txtKintaicode33.KeyUp, txtKintaiCode34.KeyUp, txtKintaiCode35.KeyUp, txtKintaicode36.KeyUp
        ' Same pattern, for the kintai editors.
        setF5Contorl(sender)
        If e.KeyCode <> Keys.Enter Then
            Return
        End If
        keyUpSub(sender, e)
    End Sub

    ''' <summary>
    ''' 賃調コードのエンターキー押下時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtChoseiCode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtChoseiCode1.KeyUp, txtChoseiCode2.KeyUp
        ' Same pattern, for the two chosei editors.
        setF5Contorl(sender)
        If e.KeyCode <> Keys.Enter Then
            Return
        End If
        keyUpSub(sender, e)
    End Sub

    ''' <summary>
    ''' F5キーの項目セット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Private Sub setF5Contorl(sender As Object)

        ' The sender must be a JalnorexResultTextEditor, or this cast throws.
        Dim focusCtl As JalnorexResultTextEditor = CType(sender, JalnorexResultTextEditor)

        ' F5 is cleared and disabled only for editors that do not use overwrite; for
        ' overwrite-capable editors the F5 state is left as it is.
        If focusCtl.UseOverWrite = False Then
            UclBaseFunctionControl.F5KeyText = String.Empty
            UclBaseFunctionControl.F5Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' キーアップ時のカーソル移動用処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub keyUpSub(ByVal sender As Object, ByVal e As KeyEventArgs)

        ' `txtComment_KeyExit` sets this flag when Enter moves focus from the comment into the
        ' first editor. The Enter key's release then arrives at that editor, and this check
        ' swallows it once so focus does not jump a second time.
        If isEnterEventCancel Then
            isEnterEventCancel = False
            Return
        End If

        Dim seq As Integer
        Dim nextseq As Integer
        Dim focusCtl As JalnorexResultTextEditor = CType(sender, JalnorexResultTextEditor)

        ' The source editor's F5 state is refreshed before focus moves.
        setF5Contorl(sender)

        '項目間の場合はSHIFTキーを押していない。
        If e.KeyCode <> Keys.Enter Then
            Return
        End If
        '社員コードは例外処理
        If txtShainCodeFlg Then
            ' `txtShainCodeFlg` is consumed once, so the Enter that left the employee code does
            ' not also advance from the editor that received focus.
            txtShainCodeFlg = False
            Return
        End If
        '押されたコントロールをSeqを設定
        For index As Integer = LBound(aryInputControls) To UBound(aryInputControls)
            ' The position is found by Name. Example: `txtShikyucode1` sits at index 36. If no
            ' name matches, `seq` keeps its default of 0.
            If focusCtl.Name.Equals(aryInputControls(index).Name) Then
                seq = index
            End If
        Next

        'Enter押下時
        If e.Modifiers <> System.Windows.Forms.Keys.Shift Then

            '開始位置
            nextseq = seq + 1

            '次のコントロールを取得
            If nextseq > UBound(aryInputControls) Then
                btnAffirmation.Focus()
            End If
            '次の項目が入力可能かどうか
            For index As Integer = (nextseq) To UBound(aryInputControls) Step 1
                ' An editor is skipped when it is ReadOnly or its back color exactly equals
                ' RGB(237,242,242). Example: Enter in `txtKintaicode36` (index 35) tries
                ' `txtShikyucode1` at index 36 first, then later indexes.
                If Not aryInputControls(index).ReadOnly And Not aryInputControls(index).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                    '入力可能の場合、その項目にカーソルを持っていく
                    aryInputControls(index).Select()
                    ' The F5 state is updated for the editor that now has focus.
                    setF5Contorl(aryInputControls(index))
                    '一度入力可能の項目にカーソルを持って行ったらシーケンスの処理は行わない
                    Return
                End If
            Next
            ' When no later editor qualifies, focus goes to the affirmation button.
            btnAffirmation.Focus()
            Return
            'shift押下時はひとつ前の要素にフォーカスの移動を行う
        Else

            '開始位置
            nextseq = seq - 1

            '前のコントロールを取得
            If nextseq < LBound(aryInputControls) Then
                ' From index 0, `nextseq` is -1. The comment box is focused and the loop below
                ' does not run.
                txtComment.Focus()
            End If

            ' The backward scan uses the same ReadOnly and back-color test as the forward scan.
            For index As Integer = nextseq To LBound(aryInputControls) Step -1
                If Not aryInputControls(index).ReadOnly And Not aryInputControls(index).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                    aryInputControls(index).Select()
                    setF5Contorl(aryInputControls(index))
                    '一度入力可能の項目にカーソルを持って行ったらシーケンスの処理は行わない
                    Return
                End If
            Next
            ' When no earlier editor qualifies, Shift+Enter ends on the comment box.
            txtComment.Focus()
            Return
        End If
    End Sub

#Region "コメント処理"
    ''' <summary>
    ''' Leaving the comment box by Enter places focus on the first usable editor in navigation
    ''' order.
    ''' </summary>
    Private Sub txtComment_KeyExit(ByVal sender As Object, ByVal e As KeyExitEventArgs) Handles txtComment.KeyExit
        ' Only Enter is handled; other exit keys keep the default focus movement.
        If ExitKeys.Enter.Equals(e.Key) Then
            ' The flag is set before focus moves so the matching key release is ignored by
            ' `keyUpSub`. If no editor qualifies, the flag stays set and the next Enter handled by
            ' `keyUpSub` is swallowed.
            isEnterEventCancel = True
            '項目があればフォーカスを移動
            For index As Integer = LBound(aryInputControls) To UBound(aryInputControls)
                ' The search uses the same ReadOnly and back-color test as `keyUpSub`, starting
                ' from index 0.
                If Not aryInputControls(index).ReadOnly And Not aryInputControls(index).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                    aryInputControls(index).Focus()
                    Exit For
                End If
            Next
        End If
    End Sub

#End Region

    ''' <summary>
    ''' 社員コードKeyExitイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_KeyExit(ByVal sender As Object, ByVal e As KeyExitEventArgs) Handles txtShainCode.KeyExit

        ' The flag tells keyUpSub to ignore the Enter that follows leaving the employee code by
        ' Enter. Other exit keys clear it.
        txtShainCodeFlg = GrapeCity.Win.Input.ExitKeys.Enter.Equals(e.Key)

        '隠し別画面クロージング
        meisaiInputCommon.SearchFormCloseing()

    End Sub
#Region "コメント入力"
    ''' <summary>
    ''' コメントフォーカスアウト時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtComment_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtComment.Leave
        ' An edited comment marks the screen modified once per leave, and `Modified` is then reset
        ' so an unchanged leave does nothing.
        If txtComment.Modified Then
            meisaiInputCommon.UpdateScreenModified()
            txtComment.Modified = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' 自動対象外フラグのチェック変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkJidoTaishogaiFlg_CheckedChanged(sender As Object, e As EventArgs) Handles chkJidoTaishogaiFlg.CheckedChanged
        ' Every toggle marks the screen modified, including changes made by code, because
        ' CheckedChanged fires for those as well.
        meisaiInputCommon.UpdateScreenModified()
    End Sub
End Class
