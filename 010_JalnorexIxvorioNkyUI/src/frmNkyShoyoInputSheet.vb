' Runs a bulk input sheet form that hands nearly all data work to one shared inputSheetCommon
' instance and keeps only focus, enablement and close logic here. Load registers an exclusion and
' initializes the sheet. Closing releases that exclusion only when the form really closes. Most
' handlers wrap their inputSheetCommon call between NkyCommon.SheetEditStrat and
' NkyCommon.SheetEditEnd, with the end call in Finally. The sheetActiveFlg field records whether
' details are currently displayed; option changes and F5 clear it, and the close and focus logic
' reads it to choose where focus goes.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst
Imports System.ComponentModel

''' <summary>賞与明細一括入力画面クラス</summary>
''' <remarks></remarks>
<ClassVersion("11.3.0")> _
Partial Public Class frmNkyShoyoInputSheet

#Region "private fields"
    ''' <summary>共通処理</summary>
    ''' <remarks></remarks>
    Private inputSheetCommon As New NkyInputSheetCommon
    ''' <summary>セットフラグ</summary>
    ''' <remarks></remarks>
    Private sheetActiveFlg As Boolean

#End Region

#Region " Methods "

    '************************************************************************************************
    ' 機能      : 画面ロード
    ' 返り値    :
    ' 機能説明  :
    ' 備考      :
    ' ------------------------------------------------------------------------------------------------
    ' 変更履歴  : 2010/12/20 エクセル対応
    ' ------------------------------------------------------------------------------------------------
    '************************************************************************************************
    Private Sub frmNkyShoyoInputSheet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '処理中メッセージを表示
        Dim prgDlg As New JalnorexProgressDialog
        ' The progress dialog is shown before any work, and Finally closes and disposes it even
        ' when registration or initialization throws.
        Try
            prgDlg.UseWaitMessage = True  'WAITメッセージを表示
            prgDlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            prgDlg.Show(Me)

            ' The exclusion registered here is released in the Closing handler, but only when the
            ' close is not cancelled there.
            ExclusionRegist()

            ' InitSheet runs before the Tab settings and InitData, so those apply to an already
            ' initialized sheet.
            shtInfo.Controller.InitSheet()
            'タブで移動する
            shtInfo.Controller.IsCellMoveOnTab = True
            ' With both settings on, Tab moves between cells and also out of the sheet.
            shtInfo.Controller.IsMoveOnTab = True
            '初期データ表示
            inputSheetCommon.InitData(1, Me)

        Catch ex As Exception
            ' Exceptions are shown rather than rethrown, so the form still opens after a failed
            ' load.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '処理中メッセージを閉じる
            prgDlg.Close()
            prgDlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 各項目変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optKai_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles optKai1.CheckedChanged, optKai2.CheckedChanged, optKai3.CheckedChanged, optKai4.CheckedChanged, optKai5.CheckedChanged

        ' The previous selection is saved before OptCheckedChanged can update m_SelOpt, so the
        ' comparison below sees whether the option really changed.
        Dim tempSelectOpt As Integer

        Try
            tempSelectOpt = inputSheetCommon.m_SelOpt
            NkyCommon.SheetEditStrat(Nothing, shtInfo)
            Dim radio As JalnorexRadioButton = CType(sender, JalnorexRadioButton)
            ' CheckedChanged fires for the button being unchecked as well as the one being
            ' checked, so only the checked one does the work, once per change.
            If radio.Checked = True Then
                'セルを編集不可にする
                inputSheetCommon.OptCheckedChanged(Me)
                '前回選択していたオプションと異なっている場合
                If tempSelectOpt <> inputSheetCommon.m_SelOpt Then
                    ' After a real option change the displayed details no longer match the choice,
                    ' so the close path sends focus to btnSheetSakusei instead of the sheet.
                    sheetActiveFlg = False
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' SheetEditEnd sits in Finally so the edit bracket opened above is closed even when
            ' the change handling throws.
            NkyCommon.SheetEditEnd(shtInfo, False)
        End Try

    End Sub

    ''' <summary>
    ''' 雇用区分変換時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.SelectedIndexChanged

        Try

            ' The combo change follows the same bracket pattern as the option buttons, with
            ' SheetEditEnd in Finally.
            NkyCommon.SheetEditStrat(Nothing, shtInfo)

            'セルを編集不可にする
            inputSheetCommon.KoyouKbnSelectedIndexChanged(Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
        End Try
    End Sub


    '''<summary>
    ''' 明細表示ボタン押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnMeisaiHyoji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeisaiHyoji.Click

        ' TaisyokuMsg is reset first so that a message left from an earlier display is not shown
        ' again in Finally.
        Try
            '対象者メッセージ
            inputSheetCommon.TaisyokuMsg = String.Empty

            ' When ValidatedFormCode fails, the handler returns before the flag is set and before
            ' any details are shown.
            If inputSheetCommon.ValidatedFormCode(Me) = False Then
                Exit Sub
            End If
            ' The flag is set before the display call, so the close and focus logic later targets
            ' the last enabled sheet cell.
            sheetActiveFlg = True
            NkyCommon.SheetEditStrat(Nothing, shtInfo)
            inputSheetCommon.MeisaiHyojiClick(Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
            ' The message is shown after SheetEditEnd and only when MeisaiHyojiClick, or a call it
            ' makes, set it to a non-empty text, even if the display then threw.
            If Not String.Empty.Equals(inputSheetCommon.TaisyokuMsg) Then
                Framework.UI.UIUtil.ShowMessage(UserContext, inputSheetCommon.TaisyokuMsg, "", "", "", "", "", "")
            End If
        End Try
    End Sub

    '''<summary>
    ''' シートに出力
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSheetSakusei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSheetSakusei.Click

        Try
            NkyCommon.SheetEditStrat(Nothing, shtInfo)
            ' This button and F6 run the same Print call inside the same bracket.
            inputSheetCommon.Print(Me)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
        End Try
    End Sub

    '***************************************************************************
    ' 機能      : シート上でセル通知イベントを捕捉する時、取扱されます
    ' 返り値    : 
    ' 機能説明  : 
    ' 備考      : 
    ' ---------------------------------------------------------------------------
    ' 変更履歴  : 2010/09/10 対応
    ' ---------------------------------------------------------------------------
    '***************************************************************************
    Private Sub shtInfo_CellNotify(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs) Handles shtInfo.CellNotify

        ' Notifications from any column other than 4 return at once, before any editing bracket is
        ' opened.
        Try
            '社員コードカラムではない場合
            If shtInfo.ActivePosition.Column <> 4 Then
                Exit Sub
            End If
            NkyCommon.SheetEditStrat(Nothing, shtInfo)

            '[Enter]キーと[Tab]キーを通じて、イベントが発生した場合
            Select Case e.Name

                ' On AfterLeave, every cell from column 5 to the last column of the notified row
                ' is enabled only when column 4's value converts to False through NBool.
                Case CellNotifyEvents.AfterLeave
                    '入力制御OFFの場合='ON'
                    Dim i As Integer
                    For i = 5 To shtInfo.MaxColumns - 1
                        ' For example, with MaxColumns 10, columns 5 to 9 of the row are all
                        ' disabled when NBool returns True for column 4.
                        shtInfo(i, e.Position.Row).Enabled = Not NullReplace.NBool(shtInfo.GetDBValue(New Position(4, e.Position.Row)))
                    Next
                ' Every other notification kind returns without changing anything.
                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
        End Try
    End Sub

    ''' <summary>
    '''[F3]キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoInputSheet_F3KeyDown() Handles Me.F3KeyDown
        Try
            ' The key handler returns without action when the F3 function is disabled; F5, F6 and
            ' F7 use the same guard.
            If Not UclBaseFunctionControl.F3Enabled Then
                Exit Sub
            End If
            '支給日変更
            If inputSheetCommon.ShikyubiChange(Me) Then
                '明細表示
                btnMeisaiHyoji_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''[F5]キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoInputSheet_F5KeyDown() Handles Me.F5KeyDown
        Try
            If Not UclBaseFunctionControl.F5Enabled Then
                Exit Sub
            End If

            NkyCommon.SheetEditStrat(Nothing, shtInfo)
            'クリア
            inputSheetCommon.AllClear(16, 22, Me)
            ' After the clear, the flag is reset so a later close focuses btnSheetSakusei rather
            ' than the sheet.
            sheetActiveFlg = False

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
        End Try

    End Sub

    ''' <summary>
    '''[F6]キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoInputSheet_F6KeyDown() Handles Me.F6KeyDown
        Try
            If Not UclBaseFunctionControl.F6Enabled Then
                Exit Sub
            End If

            'シートサンプルをエクセルに出力
            NkyCommon.SheetEditStrat(Nothing, shtInfo)
            ' Same Print call as btnSheetSakusei_Click.
            inputSheetCommon.Print(Me)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
        End Try
    End Sub

    ''' <summary>
    '''[F7]キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoInputSheet_F7KeyDown() Handles Me.F7KeyDown
        Try
            If Not UclBaseFunctionControl.F7Enabled Then
                Exit Sub
            End If
            '変更したシートをエクセルから取り込む
            NkyCommon.SheetEditStrat(Nothing, shtInfo)
            ' Read loads the sheet contents back in through inputSheetCommon, with the same
            ' bracket as the other keys.
            inputSheetCommon.Read(Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
        End Try
    End Sub

    ''' <summary>
    ''' フォームのCloseイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoInputSheet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles MyBase.Closing
        '排他解除フラグ
        Dim isExReleaseFlag As Boolean = False

        ' The dialog is created and shown outside Try, so Finally closes it on every path,
        ' including the early Exit Sub below.
        Dim prgDlg As New JalnorexProgressDialog
        prgDlg.UseWaitMessage = True  'WAITメッセージを表示
        prgDlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        prgDlg.Show(Me)

        Try

            ' Cancel starts False, so the form closes unless one of the branches below sets it.
            e.Cancel = False
            '前回の操作がCloseボタンによるクローズは排他解除を行わない
            If LastKeyData = (Keys.Shift Or Keys.Back Or Keys.LButton Or Keys.MButton) Then
                If sheetActiveFlg Then
                    Dim lastCol As Integer = shtInfo.MaxColumns - 1
                    ' The column walks left from the last column, first past hidden columns, then
                    ' past columns disabled in the last row. For example, with MaxColumns 12,
                    ' column 11 hidden and column 10 disabled, it stops at column 9.
                    While shtInfo.Columns(lastCol).Hidden
                        lastCol -= 1
                    End While

                    While shtInfo(lastCol, (shtInfo.MaxRows - 1)).Enabled = False
                        lastCol -= 1
                    End While

                    shtInfo.ActivePosition = New Position(lastCol, (shtInfo.MaxRows - 1))
                    shtInfo.Select()
                Else
                    btnSheetSakusei.Focus()
                End If

                ' The stored key is cleared so the next close attempt goes through the save path
                ' instead of repeating this redirection.
                ClearLastKey()
                e.Cancel = True
                isExReleaseFlag = True
                Exit Sub
            End If

            NkyCommon.SheetEditStrat(Nothing, shtInfo)

            Try
                '保険情報の更新が行われた場合、非表示
                If IsHokenInfoDisplay Then
                    CType(FormController.Instance.FindParentForm(Me), frmNkyMenu).IsHokenInfoDisplay = True
                    IsHokenInfoDisplay = False
                    Exit Sub
                End If
                '保存処理実行（保存処理込み）
                If inputSheetCommon.FormSave(Me) Then
                    e.Cancel = True
                    'キャンセル時にクローズボタンでなければ、Closeボタン押下時の状態を保存
                    isExReleaseFlag = True
                End If
            Catch ex As Exception
                'DB情報がシート情報からエクセル変換時の異常
                Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_SaveInputSheet", "", "", "", "", "", "")
                ' A failed save shows the message key and keeps the form open, so the exclusion is
                ' not released.
                e.Cancel = True
                'キャンセル時にクローズボタンでなければ、Closeボタン押下時の状態を保存
                isExReleaseFlag = True

            End Try

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
            ' The exclusion is released only when no branch above marked the close as cancelled.
            If Not isExReleaseFlag Then
                ExclusionRelease()
            End If

            prgDlg.Close()
            prgDlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 値変化に伴い、計算する
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub shtInfo_ValueChanged(ByVal sender As Object, ByVal e As LeaveEditEventArgs) Handles shtInfo.LeaveEdit
        ' Runs on LeaveEdit despite its name, so FormatNumber reformats the figures each time a
        ' cell edit ends.
        Try
            NkyCommon.SheetEditStrat(Nothing, shtInfo)

            '数字を編集する
            inputSheetCommon.FormatNumber()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtInfo, False)
        End Try
    End Sub

    Private Sub frmNkyShoyoInputSheet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Each activation of the form calls inputSheetCommon.Activated, and any error is only
            ' shown.
            inputSheetCommon.Activated(Me)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '***************************************************************************
    ' 機能      : シート上で編集モードにおいてイベントを捕捉する時、取扱されます
    ' 返り値    :
    ' 機能説明  :
    ' 備考      :
    ' ---------------------------------------------------------------------------
    ' 変更履歴  : 2014/02/13 対応
    ' ---------------------------------------------------------------------------
    '***************************************************************************
    Private Sub shtInfo_EnterEdit(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.EnterEditEventArgs) Handles shtInfo.EnterEdit
        Try
            ' Runs each time a cell enters edit mode and passes both the form and the sheet to
            ' SelectionText.
            inputSheetCommon.SelectionText(Me, shtInfo)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' shtInfoに入る時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtInfo.Enter
        Try
            ' For either combined key value the sheet activates the last visible, enabled cell of
            ' the last row, using the same walk as the Closing handler.
            If LastKeyData = (Keys.Shift Or Keys.Back Or Keys.LButton) _
            OrElse LastKeyData = (Keys.Shift Or Keys.Back Or Keys.LButton Or Keys.MButton) Then
                Dim lastCol As Integer = shtInfo.MaxColumns - 1
                While shtInfo.Columns(lastCol).Hidden
                    lastCol -= 1
                End While

                While shtInfo(lastCol, (shtInfo.MaxRows - 1)).Enabled = False
                    lastCol -= 1
                End While

                shtInfo.ActivePosition = New Position(lastCol, (shtInfo.MaxRows - 1))
                shtInfo.Select()
            ElseIf LastKeyData = Keys.Tab _
                 OrElse LastKeyData = Keys.Enter Then

                ' Entering the sheet by Tab or Enter starts at column 4 of the first row.
                shtInfo.ActivePosition = New Position(4, 0)
                ' CanActivate is set True so that this starting cell can take the focus.
                shtInfo.ActiveCell.CanActivate = True
            End If
            ' The stored key is cleared on every entry, so a later entry does not reuse a stale
            ' key value.
            ClearLastKey()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' cboShainCodeTOとcboShainCodeFromの入力処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>2011/08/25対応</remarks>
    Private Sub cboShainCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboShainCodeTo.Leave, cboShainCodeFrom.Leave
        ' The one handler serves both combos, so the combo that lost focus is taken from sender
        ' and passed to shainCodeZeroEdit.
        Dim cboShainCode As JalnorexComboEditor = CType(sender, JalnorexComboEditor)
        inputSheetCommon.shainCodeZeroEdit(cboShainCode)
    End Sub

    ''' <summary>
    ''' 画面表示完了する時、処理を実行する
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoInputSheet_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' CheckKosodateRyoritsu runs from Shown, after the form has first been displayed, not
            ' from Load.
            inputSheetCommon.CheckKosodateRyoritsu(Me)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
