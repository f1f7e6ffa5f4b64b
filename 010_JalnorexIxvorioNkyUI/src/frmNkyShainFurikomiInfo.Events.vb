' Drives the employee transfer-information page of the parent frmNkyShainInfoInput form. It covers
' leaving and entering the page, the F5/F7/F8/F9 keys, the employee-code field and its search
' form, the radio buttons that pick an employee category, automatic furigana copying, and opening
' the bank guides. Every step that saves or moves to another employee first focuses
' btnAffirmation, then calls ValidatedShainFurikomiInfo, then PageSave. Only when all of these
' pass does it ask the parent to switch employee, copy the parent's parKanriID into kanriID and
' call FormLoad. Page fields such as kanriID, cugiKanriID, maeKanriID, lastShainSentaku, the
' search form and its data holder, and the tmp furigana values are shared between these handlers
' across events.
Imports System.Web.Services

Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.ResultData
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.ComponentModel

Imports GrapeCity.Win.Input

Partial Public Class frmNkyShainFurikomiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region " ページの終了と次ページ呼び出し部 "

    ''' <summary>
    ''' ページの終了処理を行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' Each failed check below returns True. The default False is returned only when every
        ' check and the save have run without an exception.
        Try

            ' Moving focus to the button first makes the control being edited raise its Leave and
            ' Validating events, so the checks read its final value. The affirmation step near the
            ' end also relies on this focus still being on btnAffirmation.
            Me.btnAffirmation.Focus()

            ' 必須チェック
            If KomokuChk() = False Then
                ' When the required-item check fails, the method returns before the function keys
                ' are reset.
                Return True
            End If

            ' コントロールのFunctionキー制御
            SetFunctionKey(False)

            'エラーチェック
            If PageCheck() = True Then
                ' PageCheck reports errors by returning True, so that result is passed straight
                ' back.
                Return True
            End If

            '入力チェック処理
            If ValidatedShainFurikomiInfo() = True Then    'フォーカスリーブ時のチェック
                ' Fix Validatedイベント不発生 20120427
                '入力チェック処理
                PageSave()
            Else
                ' Validation failed, so nothing is saved and the page is not left.
                Return True
            End If

            ' Releases the employee search form opened by txtShainCode_Enter. The data holder is
            ' also cleared, so the next Enter builds a new holder.
            If form IsNot Nothing Then
                form.Dispose()
                form.Close()
                form = Nothing
                ' 20120524 Add-Start -------------------------------------------------------
                nkyShainSearchDataHolder = Nothing
                ' 20120524 Add-End ---------------------------------------------------------
            End If

            ' Fix 20120907 [被後見人」への不正な遷移は起こらない]
            ' 確定時、最終ページでかつ確定ボタン押下時処理実行 - Start ----------------------
            If Me.ActiveControl Is Me.btnAffirmation AndAlso Me.IsAffirmationClick AndAlso Me.IsLastPage Then
                ' 確定処理を行う
                Me.DoAffirmation()
            End If
            ' 確定時、最終ページでかつ確定ボタン押下時処理実行 - End ------------------------

        Catch ex As Exception
            ' Any exception is shown to the user and treated like a failed check, by returning
            ' True.
            ShowExceptionMessage(ex)
            Return True
        Finally
            ' Runs on every path, including early Returns and exceptions. DoAffirmation above runs
            ' only if focus is still on btnAffirmation, the click flag is set and this is the last
            ' page. Clearing the flag here stops a click from affecting a later page change.
            Me.IsAffirmationClick = False
        End Try

    End Function

    ''' <summary>
    ''' ページの開始処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()
        ' FormLoad reloads the page before the radio buttons are synced to the parent's
        ' shainStatus.
        Try
            FormLoad()
            ' ParentForm must be a frmNkyShainInfoInput. Otherwise the cast throws and the
            ' exception is shown by the Catch.
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' Checks the radio button matching the parent's status and records it in
            ' lastShainSentaku. txtShainCode_Enter restores that value when a search finds no
            ' employees. In this file lastShainSentaku is set only here.
            Select Case frmNkyShainInfoInput.shainStatus
                Case ShainStatus.Genzaishain
                    ' 20120111 Add-Start 職員選択ラジオボタンのデフォルト値を設定 --------------
                    Me.optShainSentaku1.Checked = True
                    ' Default for the first category.
                    lastShainSentaku = ShainStatus.Genzaishain
                    ' 20120111 Add-End 職員選択ラジオボタンのデフォルト値を設定 ----------------
                Case ShainStatus.Zaishokushain
                    ' 20120111 Add-Start 職員選択ラジオボタンのデフォルト値を設定 --------------
                    Me.optShainSentaku2.Checked = True
                    ' Default for the second category.
                    lastShainSentaku = ShainStatus.Zaishokushain
                    ' 20120111 Add-End 職員選択ラジオボタンのデフォルト値を設定 ----------------
                Case ShainStatus.Taishokushain
                    ' 20120111 Add-Start 職員選択ラジオボタンのデフォルト値を設定 --------------
                    Me.optShainSentaku3.Checked = True
                    ' Default for the third category. For any other status, both the radio buttons
                    ' and lastShainSentaku keep their previous values.
                    lastShainSentaku = ShainStatus.Taishokushain
                    ' 20120111 Add-End 職員選択ラジオボタンのデフォルト値を設定 ----------------
                Case Else
                    '何もしない
            End Select

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " F5キー "
    ''' <summary>
    ''' 【F5】キーを押した時、上書き切替処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainFurikomiInfo_F5KeyDown() Handles Me.F5KeyDown

        Try
            ' F5 hands off to UwakagiChange with False. Any error is shown instead of being raised
            ' to the caller.
            Me.UwakagiChange(False)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region " F7キー "
    ''' <summary>
    ''' 【F7】キーを押した時、前の職員へ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainFurikomiInfo_F7KeyDown() Handles Me.F7KeyDown

        ' The parent form is used for the move to the previous employee and for reading the
        ' resulting parKanriID.
        Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
        Try

            ' Moves focus off the active input so its pending edit is committed before validation.
            Me.btnAffirmation.Focus()

            ' 20111214 ADD Start F分岐処理の前にValidated処理を実行 ---------------------------------
            '入力チェック処理
            If ValidatedShainFurikomiInfo() = True Then    'フォーカスリーブ時のチェック
                '------------------------------------------------------------------------------------------

                '------------------------------------------------------------------------------------------
                ' 前の職員へ 
                'ValidatedShainFurikomiInfo()も更新
                '入力チェック処理
                ' ノード選択変更時は自動的にバリデートは起こらない
                If PageSave() = False Then
                    ' A failed save keeps the user on the current employee.
                    Return
                End If
                '------------------------------------------------------------------------------------------
                frmNkyShainInfoInput.NkyShainInfo_F7KeyDown(frmNkyShainInfoInput.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
                ' The parent moves to the previous employee within the category picked by the
                ' three radio buttons. kanriID is then taken from parKanriID before FormLoad, so
                ' the reload sees the new employee.
                kanriID = frmNkyShainInfoInput.parKanriID

                ' ・金融機関（方法２）
                ' ・金融機関（方法３）
                FormLoad()
            End If

        Catch ex As Exception
            ' Errors while moving or reloading are shown, and the handler returns normally.
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region " F8キー "
    ''' <summary>
    ''' 【F8】キーを押した時、次の職員へ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainFurikomiInfo_F8KeyDown() Handles Me.F8KeyDown

        ' Same flow as F7, except the parent moves to the next employee.
        Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
        Try

            ' Commits the pending edit of the active control before validation.
            Me.btnAffirmation.Focus()

            ' 20111214 ADD Start F分岐処理の前にValidated処理を実行 ---------------------------------
            '入力チェック処理
            If ValidatedShainFurikomiInfo() = True Then    'フォーカスリーブ時のチェック
                '------------------------------------------------------------------------------------------

                '------------------------------------------------------------------------------------------
                ' 次の職員へ 
                'ValidatedShainFurikomiInfo()も更新
                '入力チェック処理
                ' ノード選択変更時は自動的にバリデートは起こらない
                If PageSave() = False Then
                    ' A failed save cancels the move to the next employee.
                    Return
                End If
                '------------------------------------------------------------------------------------------
                frmNkyShainInfoInput.NkyShainInfo_F8KeyDown(frmNkyShainInfoInput.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
                ' kanriID is copied from the parent before FormLoad, so the page reloads the
                ' employee the parent switched to.
                kanriID = frmNkyShainInfoInput.parKanriID

                ' ・金融機関（方法２）
                ' ・金融機関（方法３）
                FormLoad()
            End If
        Catch ex As Exception
            ' Errors while moving or reloading are shown, and the handler returns normally.
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region " F9キー "
    ''' <summary>
    ''' 【F9】キーを押した時、帳票を印刷する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainFurikomiInfo_F9KeyDown() Handles Me.F9KeyDown

        ' F9 prints only after the same validate-then-save sequence used for employee navigation,
        ' so the report reflects saved input.
        Try
            Dim ds As DataSet
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            Dim reportController As ReportController

            frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            '現在入力中の値をテーブルに反映する
            Me.btnAffirmation.Focus()

            ' 20111214 ADD Start F分岐処理の前にValidated処理を実行 ---------------------------------
            '入力チェック処理
            If ValidatedShainFurikomiInfo() = True Then    'フォーカスリーブ時のチェック
                '-----------------------------------------------------------------------------------------
                ' データセットへデーターを格納________
                'ValidatedShainFurikomiInfo()も更新
                '入力チェック処理
                If PageSave() = False Then
                    ' No report is produced when the save fails.
                    Return
                End If
                '-----------------------------------------------------------------------------------------
                ds = New DataSet

                '帳票データの空データセットを作成
                frmNkyShainInfoInput.MakeReportEmptyDataSet(ds)
                ' Reads Rows(0) directly, so MakeReportEmptyDataSet must leave at least one row in
                ' the first table. Otherwise the exception goes to the Catch. The row is filled
                ' for the current kanriID from the parent's input data.
                frmNkyShainInfoInput.SetRowDataToReportData(ds.Tables(0).Rows(0), kanriID, frmNkyShainInfoInput.NkyShainInfoInputData)
                '帳票データセットの作成

                '帳票印刷時のレイアウト・プログラムファイル指定
                reportController = New ReportController(Me.ParentForm)

                ' The collection holds exactly one output entry, built below from the filled
                ' dataset.
                Dim ic As New OutputInfoCollection

                ' The date passed with the report comes from GetApplyDate with DBNull.Value and is
                ' formatted with STR_FORMATYMD.
                Dim reportProductionDate As String = NkyCommon.GetApplyDate(DBNull.Value).ToString(STR_FORMATYMD)
                ' 20110824 委任基準対応 Add -start
                ic.add(UserContext, PRINT_CLASSNAME, 1, ReportSyurui.ServerReport, ds, reportProductionDate)
                ' 20110824 委任基準対応 Add -end

                'Add UPD 1/10 --------------------------------------START
                reportController.ReportStart(UserContext, OutputSyurui.ClientReport, PrintSyurui.Direct, False, ic, False, False)
                'Add UPD 1/10 ----------------------------------------END
                ds.Dispose()
                ' The references are cleared only after ReportStart returns without an exception.
                ds = Nothing
                reportController = Nothing
                ic = Nothing
            End If
            ' 20111214 ADD Start F分岐処理の前にValidated処理を実行 ---------------------------------
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region " 氏名コントロールGotFocus "

    ''' <summary>
    ''' 氏名に移る場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_Enter(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles txtShainCode.Enter
        ' Entering the employee-code field saves the current employee and then opens the employee
        ' search form for the chosen category.
        Try
            ' A read-only code field means no search is started.
            If txtShainCode.ReadOnly = True Then
                Exit Sub
            End If
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            '入力チェック処理
            If ValidatedShainFurikomiInfo() = False Then    'フォーカスリーブ時のチェック
                ' Invalid input blocks both the save and the search.
                Exit Sub
            End If

            ' F7 and F8 are disabled and their labels cleared, so previous/next cannot be pressed
            ' while the search is being set up.
            frmNkyShainInfoInput.UclBaseFunctionControl.F7Enabled = False
            frmNkyShainInfoInput.UclBaseFunctionControl.F7KeyText = String.Empty
            frmNkyShainInfoInput.UclBaseFunctionControl.F8Enabled = False
            frmNkyShainInfoInput.UclBaseFunctionControl.F8KeyText = String.Empty
            ' 20111214 ADD Start F分岐処理の前にValidated処理を実行 ---------------------------------
            '入力チェック処理
            'ADD Start 2011/01/07 ノードクリック時即保存処理
            If PageSave() = False Then
                ' If the save fails, the search form is not opened.
                Exit Sub
            End If

            '職員情報入力データクラスのインスタンスを作成、入力情報を取得する処理を呼ぶ
            Dim bl As New NkyShainInfoInputBusinessLogicGW
            ' Sends the parent's input data and kanriID to the business-logic gateway through
            ' SetData before searching.
            bl.SetData(Me.UserContext, frmNkyShainInfoInput.NkyShainInfoInputData, kanriID, False)
            'ADD End 2011/01/07 ノードクリック時即保存処理

            '職員選択の制御
            Dim cigiShainSentaku As Integer
            'Upd Start 2011/01/07 ノードクリック即保存により動きが変わった
            If Me.optShainSentaku1.Checked = True Then
                'ラジオボタン１が選択されていれば現在入力されてる職員コードの次の職員コードを取得
                cigiShainSentaku = ShainStatus.Genzaishain
            ElseIf Me.optShainSentaku2.Checked = True Then
                ' The second radio button maps to Zaishokushain.
                cigiShainSentaku = ShainStatus.Zaishokushain
            Else
                ' Any state other than the first two buttons being checked maps to Taishokushain.
                cigiShainSentaku = ShainStatus.Taishokushain
            End If
            ' cugiKanriID is computed from the current kanriID within the chosen category.
            cugiKanriID = frmNkyShainInfoInput.GetNextKanriID(kanriID, cigiShainSentaku)

            ' 20120524 Add-Start ----------------------------------------------------------------
            If nkyShainSearchDataHolder Is Nothing Then
                ' The holder is created once and reused on later entries until PageBeforeSelect
                ' clears it.
                nkyShainSearchDataHolder = New NkyShainSearchDataHolder
            End If

            '汎用検索ヘッダー項目にセット
            nkyShainSearchDataHolder.ParmBukaCodeFrom = frmNkyShainInfoInput.parBukaCodeFrom
            nkyShainSearchDataHolder.ParmBukaCodeTo = frmNkyShainInfoInput.parBukaCodeTo
            ' The selection flag, caller screen ID and caller type are fixed values for every
            ' search started from this page.
            nkyShainSearchDataHolder.ParmSentakuKahi = "1"                                              ' 選択可否
            nkyShainSearchDataHolder.ParmyobiMotoGamenId = "frmNkyShainInfoInput"                       ' 呼び元画面ID
            nkyShainSearchDataHolder.ParmYobiMotoTyp = "1"                                              ' 呼び元区分

            ' 検索ロジックを呼び出す(F7キー処理により向かう前の職員が存在しない場合、表示するメッセージがあるため)
            Dim biz As New NkyShainSearchBusinessLogicGW

            ' 20121001 共通第１回障害 Mod-Start --------------------------------------------
            Dim result As NkyShainSearchResultData = biz.GetData(UserContext, 0, nkyShainSearchDataHolder.ParmYobiMotoTyp, cigiShainSentaku.ToString,
                                                                                   nkyShainSearchDataHolder.ParmBukaCodeFrom, nkyShainSearchDataHolder.ParmBukaCodeTo,
                                                                                   nkyShainSearchDataHolder.ParmTsuki, nkyShainSearchDataHolder.ParmKai,
                                                                                   nkyShainSearchDataHolder.ParmSanteiKaishiYm)
            ' 20121001 共通第１回障害 Mod-End ----------------------------------------------

            If result.NkyShainInfoDataSet.Tables(0).Rows.Count = 0 Then
                ' No employees in the chosen category. A message is shown only for Zaishokushain
                ' and Taishokushain; Genzaishain has no case, so it shows nothing.
                Select Case cigiShainSentaku
                    Case ShainStatus.Zaishokushain '在職職員が存在しない場合
                        'エラーメッセージ「在職職員が存在しません」を表示
                        ' 20120725 Mod-Start 対応 --------------------------------------------
                        UIUtil.ShowMessage(UserContext, "Nky_Err_ZaishokuShainNotExist", , , , , , )
                        ' 20120725 Mod-End 対応 --------------------------------------------
                    Case ShainStatus.Taishokushain  '退職職員が存在しない場合
                        'エラーメッセージ「退職職員が存在しません」を表示
                        ' 20120725 Mod-Start 対応 --------------------------------------------
                        UIUtil.ShowMessage(UserContext, "Nky_Err_TaishokuShainNotExist", , , , , , )
                        ' 20120725 Mod-End 対応 --------------------------------------------
                End Select

                '何もせず、もとの職員を保持した状態を継続
                '但し、該当するノードがなくなる場合ラジオボタンに対して選択している項目も外す必要があります。
                Select Case lastShainSentaku
                    ' Example: the user clicks optShainSentaku3 while lastShainSentaku is
                    ' Genzaishain, and the search returns 0 rows. The error for the third category
                    ' is shown, optShainSentaku1 is checked again, and the parent's status stays
                    ' Genzaishain.
                    Case ShainStatus.Genzaishain
                        Me.optShainSentaku1.Checked = True    ' 現在職員
                    Case ShainStatus.Zaishokushain
                        Me.optShainSentaku2.Checked = True    ' 在職職員
                    Case ShainStatus.Taishokushain
                        Me.optShainSentaku3.Checked = True    ' 退職職員
                    Case Else
                        '何もしない
                End Select
                ' Puts the parent's status back in step with the restored radio button.
                frmNkyShainInfoInput.shainStatus = lastShainSentaku

                'Upd End 2011/01/07 ノードクリック即保存により動きが変わった
                cugiKanriID = frmNkyShainInfoInput.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

                ' The next and previous IDs are recomputed for the restored category, and the
                ' handler exits without opening a search form.
                maeKanriID = frmNkyShainInfoInput.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                Exit Sub
            End If

            ' 20120524 Add-End ------------------------------------------------------------------
            nkyShainSearchDataHolder.ParmShainInfoList = frmNkyShainInfoInput.NkyShainInfoInputData.ShainInfoInputData
            ' The holder also carries the employee list, the chosen category as a string, this
            ' page, the code text box and the parent form. The search form therefore gets
            ' everything it needs from one object.
            nkyShainSearchDataHolder.ParmTaisyoSyainKbn = NullReplace.NStr(cigiShainSentaku)
            nkyShainSearchDataHolder.ParmInterface = Me
            nkyShainSearchDataHolder.ParmTxtShainCode = txtShainCode

            ' Add 20111127 職員情報入力ヘッダ項目を検索画面に渡す - Start --------------------------
            nkyShainSearchDataHolder.ParmFrmParent = Me.ParentForm
            ' Add 20111127 職員情報入力ヘッダ項目を検索画面に渡す - End ----------------------------

            Dim parentFormBase As FormBase = Me.ParentForm
            ' The search form is created once and reused on later entries until PageBeforeSelect
            ' disposes it.
            If form Is Nothing Then
                '設定されたコントロール名の画面があることを確認する
                form = New frmNkyShainSearch

            End If
            '起動フォームへの値の引渡し

            form.FormID = form.Name
            ' Both FormID and HelpID take the form's Name.
            form.HelpID = form.Name

            ' MOD START 2011.10.17 連想中断時のEnsureValidate問題対応
            ' データホルダーコピー。
            form.DataHolder = nkyShainSearchDataHolder
            ' The holder is assigned before opening so the form has its parameters. The form is
            ' marked as a modal dialog and set to Normal open mode.
            form.IsModalDialog = True
            form.SetFormOpenMode(FwkConst.FormOpenMode.Normal)

            If form IsNot Nothing Then
                ' The search form gets a new UserContext copied from the parent form's context
                ' rather than sharing it.
                DirectCast(form, FormBase).UserContext = FormController.Instance.Copy2NewUserContext(parentFormBase.UserContext)
            Else
                DirectCast(form, FormBase).UserContext = Me.UserContext
            End If
            ' MOD END 2011.10.17 連想中断時問題対応
            form.StartPosition = FormStartPosition.CenterScreen
            ' Show returns immediately, so this handler continues while the search form is open.
            ' BringToFront then puts the parent form back in front.
            form.Show()
            Me.ParentForm.BringToFront()

            ' The search form is shown before ShainInfoSelect is called on it with the same
            ' holder.
            form.ShainInfoSelect(nkyShainSearchDataHolder)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " 氏名コントロールLostFocus　職員情報読込/残高変更処理 "
    ''' <summary>
    ''' 氏名からフォーカスが移る場合、リーブ時に指定された職員コードの職員基本情報を取得（A-2）し
    ''' 基本情報のデータが存在しない場合はメッセージを出し処理を終了する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_Leave(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles txtShainCode.Leave
        ' On leaving the code field, the entered code is checked and normalized, and the
        ' previous/next IDs are refreshed.
        Try
            ' A read-only code field is skipped entirely.
            If txtShainCode.ReadOnly = True Then
                Exit Sub
            End If
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            '必須入力チェック
            If Trim(NullReplace.NStr(txtShainCode.DBValue)) = String.Empty Then
                ' An empty or blank code is marked as an error. After the user confirms with OK,
                ' the field reverts to Code and focus returns to it.
                txtShainCode.SetError()
                ' メッセージの値を「職員が存在しない場合」に変更 16/05/24 ============== BEGIN
                If UIUtil.ShowMessage(frmNkyShainInfoInput.UserContext, "Nky_Err_ShainCodeNotExist", , , , , , ) = System.Windows.Forms.DialogResult.OK Then
                    '============== END        ============== BEGIN
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                End If
                ' Processing stops for an empty code whatever the dialog result.
                Exit Sub
            End If
            Dim shainCode As String
            ' Trailing spaces are removed before padding and comparison.
            shainCode = NullReplace.NStr(txtShainCode.DBValue).TrimEnd()
            ' When syaYinNyuyokuKodoHosiki is "1" or "2", codes shorter than 6 characters get
            ' leading zeros. For example, "123" passes through the loop for i = 3, 4 and 5, giving
            ' "000123", which is written back to DBValue. Codes of 6 or more characters are left
            ' unchanged.
            If "1".Equals(syaYinNyuyokuKodoHosiki) OrElse "2".Equals(syaYinNyuyokuKodoHosiki) Then
                If shainCode.Length < 6 Then
                    For i As Integer = shainCode.Length To 6 - 1
                        shainCode = "0" + shainCode
                    Next
                    txtShainCode.DBValue = shainCode
                End If
            End If


            '必須入力チェック処理
            If KomokuChk() = False Then    'フォーカスリーブ時のチェック
                ' A failed required-item check stops the handler before any lookup.
                Exit Sub
            End If

            Dim cigiSentakuShainInfo As NkyShainInfoData = frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData
            ' Reads row 0 of the parent's employee table, so that table must hold at least one
            ' row.
            Dim cigiSentakuShainRow As NkyShainInfoData.M_NkyShainInfoRow = CType(cigiSentakuShainInfo.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)
            ' If the entered code differs from the loaded employee's NShainCode,
            ' TxtShainCode_GotFocus4_8 runs. If it matches, the list is re-fetched through
            ' GetShainListData(0).
            If Not NullReplace.NStr(cigiSentakuShainRow.NShainCode).Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                ' 2016/09/23 金融研修　一覧選択している職員コードをクリア。 修正============== START ==============
                TxtShainCode_GotFocus4_8()
                '2016/09/23 修正  ============== END ==============
            Else
                ' 検索処理呼び出し
                frmNkyShainInfoInput.GetShainListData(0)
            End If

            '入力されてる職員コード（フォーカスが戻った先の職員コードを取得する）
            cugiKanriID = frmNkyShainInfoInput.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            ' cugiKanriID and maeKanriID are recomputed from kanriID and the radio buttons after
            ' either branch.
            maeKanriID = frmNkyShainInfoInput.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            '-----------------------------------------------------------------------------------
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 職員コードのValidating処理
    ''' </summary>
    ''' <param name="sender">イベントの発行元</param>
    ''' <param name="e">イベントオプション</param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_Validating(ByVal sender As System.Object, _
                                 ByVal e As CancelEventArgs) Handles txtShainCode.Validating
        ' Validating refreshes the name and department labels once the code passes validation. It
        ' never sets e.Cancel, so focus is never held back.
        Try
            ' Read-only and blank codes are skipped here; blank codes are handled by the Leave
            ' handler.
            If txtShainCode.ReadOnly = True Then
                Exit Sub
            End If
            If Trim(NullReplace.NStr(txtShainCode.DBValue)) = String.Empty Then
                Exit Sub
            End If

            '入力チェック処理
            If ValidatedShainFurikomiInfo() = False Then    'フォーカスリーブ時のチェック
                ' When validation fails, the labels keep their old text.
                Exit Sub
            End If
            ' メッセージの値を「職員が存在しない場合」に変更 16/05/24 ============== BEGIN
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
            ' The name comes from the typed code, while the department comes from the code looked
            ' up for kanriID.
            lblShainName.Text = frmNkyShainInfoInput.GetShainName(NullReplace.NStr(txtShainCode.Text))
            lblBukaName.Text = frmNkyShainInfoInput.GetBukaName(frmNkyShainInfoInput.GetBukaCode(NullReplace.NStr(kanriID)))
            ' 16/05/24 ==============END =========================================
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " 現在"

    ''' <summary>
    ''' 職員選択ラジオボタンをクリック時、選択が変わった場合は職員コードにフォーカスを移す処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optShainSentaku1_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles optShainSentaku1.Click
        ' Focus moves only when the clicked category differs from the parent's status. Entering
        ' txtShainCode then starts the search with the new category. Clicking the current category
        ' does nothing.
        Try
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' The Genzaishain button is compared against the parent's status.
            If ShainStatus.Genzaishain <> frmNkyShainInfoInput.shainStatus Then
                txtShainCode.Focus()
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " 在職職員"

    ''' <summary>
    ''' 職員選択ラジオボタンをクリック時、選択が変わった場合は職員コードにフォーカスを移す処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optShainSentaku2_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles optShainSentaku2.Click
        Try
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' Same rule for the Zaishokushain button.
            If ShainStatus.Zaishokushain <> frmNkyShainInfoInput.shainStatus Then
                txtShainCode.Focus()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " 退職職員"
    ''' <summary>
    ''' 職員選択ラジオボタンをクリック時、選択が変わった場合は職員コードにフォーカスを移す処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optShainSentaku3_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles optShainSentaku3.Click
        Try
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' Same rule for the Taishokushain button.
            If ShainStatus.Taishokushain <> frmNkyShainInfoInput.shainStatus Then
                txtShainCode.Focus()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "現在の金融機関（支店コードLostFocus）支店名取得（M-7)"
    ''' <summary>
    ''' 支店コード変更時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShitenCode1_TextChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles txtShitenCode1.TextChanged
        Try

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " 現在の金融機関（支店名LostFocus）名前 チェック処理 "
    ''' <summary>
    ''' 支店名テキストボックスからフォーカスが移る場合、Rimeで取得された支店名フリガナが存在しない場合は手入力されたフリガナを自動転記する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShitenName1_Leave(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles txtShitenName1.Leave
        ' Leaving the current branch-name field resets the function keys and may fill its
        ' furigana.
        Try
            Me.SetFunctionKey(False)

            ' tmpShitenNameFurigana1 is copied only when the name is editable, the furigana is
            ' empty after trailing spaces are trimmed, and the furigana box is in overwrite mode.
            If Me.txtShitenName1.ReadOnly = False _
                AndAlso NullReplace.NStr(txtShitenNameFurigana1.Text).TrimEnd() = String.Empty _
                AndAlso txtShitenNameFurigana1.IsOverWrite Then
                txtShitenNameFurigana1.Text = tmpShitenNameFurigana1 '***半角カナ変換対応+++
            End If

            ' Cleared after every leave, so a reading captured for one entry is never copied on a
            ' later leave.
            tmpShitenNameFurigana1 = String.Empty ' 銀行名のIME入力対応
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " 現在の口座名(口座名一般読み）LostFocus"
    ''' <summary>
    ''' 口座名テキストボックスからフォーカスが移る場合、Rimeで取得された口座名フリガナが存在しない場合は手入力されたフリガナを自動転記する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKozaName1_Leave(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles txtKozaName1.Leave
        ' For the account name, the only condition is an empty furigana. There are no read-only or
        ' overwrite checks, unlike the branch-name handlers.
        Try
            If NullReplace.NStr(txtKozaNameFurigana1.Text).TrimEnd() = String.Empty Then
                txtKozaNameFurigana1.Text = tmpKozaNameFurigana1 '***半角カナ変換対応+++
            End If
            ' Cleared after every leave so an old reading is not reused.
            tmpKozaNameFurigana1 = String.Empty ' 銀行名のIME入力対応
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "過去の金融機関（支店コードTextChanged）支店名取得（M-7)"
    ''' <summary>
    ''' 支店コード変更時、Functionキーを制御する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShitenCode2_TextChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles txtShitenCode2.TextChanged
        ' Any edit to the past branch code resets the function keys.
        Try
            Me.SetFunctionKey(False)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

#Region " 過去の金融機関（支店名LostFocus）名前 チェック処理 "
    ''' <summary>
    ''' 支店名テキストボックスからフォーカスが移る場合、Rimeで取得された支店名フリガナが存在しない場合は手入力されたフリガナを自動転記する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShitenName2_Leave(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles txtShitenName2.Leave
        ' Same handling as the current branch name, using the second set of fields.
        Try
            Me.SetFunctionKey(False)

            ' tmpShitenNameFurigana2 is copied only when the name is editable, the furigana is
            ' blank and the furigana box is in overwrite mode.
            If Me.txtShitenName2.ReadOnly = False _
                AndAlso NullReplace.NStr(txtShitenNameFurigana2.Text).TrimEnd() = String.Empty _
                AndAlso txtShitenNameFurigana2.IsOverWrite Then
                txtShitenNameFurigana2.Text = tmpShitenNameFurigana2 '***半角カナ変換対応+++
            End If

            ' Cleared on every leave whether or not it was copied.
            tmpShitenNameFurigana2 = String.Empty ' 銀行名のIME入力対応

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try


    End Sub
#End Region

#Region " 過去の口座名(口座名一般読み）LostFocus"
    ''' <summary>
    ''' 口座名テキストボックスからフォーカスが移る場合、Rimeで取得された口座名フリガナが存在しない場合は手入力されたフリガナを自動転記する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKozaName2_Leave(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles txtKozaName2.Leave
        ' The past account-name furigana is filled only when it is empty after trimming.
        Try
            If NullReplace.NStr(txtKozaNameFurigana2.Text).TrimEnd() = String.Empty Then
                txtKozaNameFurigana2.Text = tmpKozaNameFurigana2 '***半角カナ変換対応+++
            End If
            ' Cleared on every leave so an old reading is not reused.
            tmpKozaNameFurigana2 = String.Empty ' 銀行名のIME入力対応

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub
#End Region

#Region " 現在の金融機関(方法2)（金融機関/振込先金融機関（金融機関コードEnter））金融機関選択画面から選択された金融機関をテキストボックスに表示 "

    ''' <summary>
    ''' Each time the field is entered, a new bank guide is built and shown over a copy of
    ''' furikomiBankData, and the field's shortcut keys are set.
    ''' </summary>
    Private Sub txtFurikomiBankID_Enter(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles txtFurikomiBankID.Enter
        Try
            ' 金融機関選択のガイドを呼ぶため
            guideFlg = 1

            '金融機関用基幹ガイドのデータクラスのインスタンスを作成
            Dim ds As New DataSet

            ' Merge copies furikomiBankData into a new DataSet, so the guide works on its own
            ' copy.
            ds.Merge(furikomiBankData)

            ' guiBuka is replaced on every entry, so only the most recent guide is referenced.
            guiBuka = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.FurikomiBank, ds)
            guiBuka.MyDataHolder = New NkyJalnorexGuide2DataHolder
            guiBuka.MyDataHolder.ParmInterface = Me
            ' The guide targets the control that raised Enter, which here is always
            ' txtFurikomiBankID.
            guiBuka.TargetControl = CType(sender, Control)

            ' 20171004 金融機関一覧表示追加 ST ---------------------------------------------
            guiBuka.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
            ' 20171004 金融機関一覧表示追加 ED ---------------------------------------------

            Me.txtFurikomiBankID.Shortcuts = New ShortcutCollection(New String() {
                    "Ctrl+Add",
                    "Ctrl+Subtract",
                    "Ctrl+Multiply",
                    "Ctrl+Divide",
                    "Enter",
                    "Shift+Enter"
                    },
                    New KeyActions() {
                    KeyActions.None,
                    KeyActions.None,
                    KeyActions.None,
                    KeyActions.None,
                    KeyActions.NextControl,
                    KeyActions.PreviousControl
                    }
                     )

        Catch ex As Exception
            ' Errors while building the guide or setting shortcuts are shown to the user.
            ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

#Region " 現在の金融機関(方法3)（金融機関/振込先金融機関（金融機関コードEnter））金融機関選択画面から選択された金融機関をテキストボックスに表示 "
    ''' <summary>
    ''' Works like txtFurikomiBankID_Enter, but over bankShitenData with the Ginnkou guide type, and
    ''' it also passes the combined bank and branch code.
    ''' </summary>
    Private Sub txtBankCode1_Enter(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles txtBankCode1.Enter
        Try
            ' 金融機関選択のガイドを呼ぶため
            guideFlg = 2

            '金融機関用基幹ガイドのデータクラスのインスタンスを作成
            Dim ds As New DataSet

            ' The guide receives a merged copy of bankShitenData rather than the field itself.
            ds.Merge(bankShitenData)

            guiBuka = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Ginnkou, ds)
            guiBuka.MyDataHolder = New NkyJalnorexGuide2DataHolder
            guiBuka.MyDataHolder.ParmInterface = Me

            ' The two texts are joined with no separator. For example, bank "1234" and branch
            ' "567" give "1234567"; an empty branch field leaves only the bank code.
            guiBuka.BankCodeFull = txtBankCode1.Text & txtShitenCode1.Text  ' 銀行コード
            ' The guide's target is the sender, here txtBankCode1.
            guiBuka.TargetControl = CType(sender, Control)
            ' 20171004 金融機関一覧表示追加 ST ---------------------------------------------
            guiBuka.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
            ' 20171004 金融機関一覧表示追加 ED ---------------------------------------------

            Me.txtBankCode1.Shortcuts = New ShortcutCollection(New String() {
                    "Ctrl+Add",
                    "Ctrl+Subtract",
                    "Ctrl+Multiply",
                    "Ctrl+Divide",
                    "Enter",
                    "Shift+Enter"
                    },
                    New KeyActions() {
                    KeyActions.None,
                    KeyActions.None,
                    KeyActions.None,
                    KeyActions.None,
                    KeyActions.NextControl,
                    KeyActions.PreviousControl
                    }
                     )

        Catch ex As Exception
            ' Errors while building the guide or setting shortcuts are shown to the user.
            ShowExceptionMessage(ex)

        End Try
    End Sub
#End Region


End Class

#Region " 機能拡張（継承）クラス定義 "
''' <summary>
''' 職員情報入力画面で使用するフレームワークコントロールを継承
''' </summary>
''' <remarks></remarks>
Partial Public Class frmNkyShainFurikomiInfo
    Inherits frmNkyTreePageBase

#Region " フレームワークコントロール継承定義 "

#End Region

End Class


#End Region
