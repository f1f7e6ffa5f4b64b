' Handles the resident-tax page of the employee information input form: it validates and saves the
' page when the user leaves it, handles function keys F5 and F7 to F10, switches the resident-tax
' option on or off, and drives an employee search popup and a municipality guide. Most work is
' delegated to the parent frmNkyShainInfoInput, which holds the input dataset, the employee status
' (shainStatus) and the neighbouring management IDs. Each save-and-move flow sets
' m_IsSkipNofusakiCheck for its duration and clears it in a Finally block. lastShainSentaku
' records the last employee-status option the user committed, so a cancelled or empty search can
' restore it. The search popup (form) and its data holder live from txtShainCode_Enter until
' SearchFormCloseing or the next page change disposes them.
#Region " Imports "

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

#End Region

Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region " Private Variables "

#End Region

#Region " Functions "

#Region " Override Functions "

    ''' <summary>
    ''' ページ選択のチェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' True is returned on every failure path: a failed check, a failed save or a caught
        ' exception. The success path reaches End Function and yields False, the Boolean default.
        ' m_IsSkipNofusakiCheck stays True for the whole sequence and is reset in Finally even
        ' after an early Return.
        Try

            ''===================================================
            ''チェック処理開始
            ''===================================================
            m_IsSkipNofusakiCheck = True

            ''==処理の流れ===========================================================================
            ''①任意の項目にフォーカスをセット
            ''②項目の入力チェックを行う
            ''③転出フラグの入力チェックを行う
            ''④登録処理を行う
            ''③納付先が閉塞されているかの確認を行う
            ''④ファンクションキーの設定を行う
            ''========================================================================================
            btnAffirmation.Focus()                          '前の項目にフォーカス
            ' The earlier focus move to the confirm button lets the control being edited finish
            ' its leave handling before the checks read the values. KomokuChk and PageSave signal
            ' success with True, while CheckTenkyo and CheckNofusaki signal a problem with True.
            ' This explains why the If tests are inverted differently. The closure check runs
            ' after the save, so the data is already stored when it fails.
            If Not KomokuChk() Then Return True             '必須項目チェック
            If CheckTenkyo(False) Then Return True          '転出チェック
            If Not PageSave() Then Return True              '更新処理
            If CheckNofusaki(False) Then Return True        '納付先閉塞チェック
            SetFunctionKey(False)

            ' Releases any employee search popup left open, along with its data holder. The next
            ' entry into txtShainCode then builds fresh instances.
            If form IsNot Nothing Then
                form.Dispose()
                form.Close()
                form = Nothing
                nkyShainSearchDataHolder = Nothing
            End If

            ' Confirmation runs only when all three conditions hold: focus is on the confirm
            ' button, the click flag is set, and this is the last page. Because Finally clears
            ' IsAffirmationClick, one click allows at most one confirmation attempt.
            If Me.ActiveControl Is btnAffirmation AndAlso
                 IsAffirmationClick AndAlso _
                 IsLastPage = True Then

                ''===================================================
                ''確定処理開始
                ''===================================================
                DoAffirmation()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
            Return True
        Finally
            m_IsSkipNofusakiCheck = False
            IsAffirmationClick = False
        End Try
    End Function

    ''' <summary>
    ''' ページ選択後の処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()
        Try
            ' Reads the management ID from the first row of the parent's first employee table. If
            ' that table has no row, the indexer throws and the Catch shows the message.
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            kanriID = NullReplace.NInt(inputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID"))

            SetFunctionKey(False)
            ' Maps the parent's status to the matching option and to lastShainSentaku: 0 selects
            ' the first option, 1 the second, 2 the third. Any other value leaves both unchanged.
            Select Case inputForm.shainStatus
                Case 0
                    optShainSentaku1.Checked = True
                    lastShainSentaku = 0
                Case 1
                    optShainSentaku2.Checked = True
                    lastShainSentaku = 1
                Case 2
                    optShainSentaku3.Checked = True
                    lastShainSentaku = 2
            End Select


            ' クラウド版の場合
            If AccessController.Instance.isCloud() AndAlso _
               "1".Equals(DirectCast(UserContext, UserContextData).User.GroupKbn) Then
                ' 権限チェック
                Dim accessControllerInfo As New AccessControllerInfoData()
                With accessControllerInfo
                    .SubSystemID = "Nen"
                    .UserID = DirectCast(UserContext, UserContextData).User.UserID
                End With
                Dim canAccess As Boolean = AccessController.Instance.HasPermission(DirectCast(UserContext, UserContextData), accessControllerInfo).Valid

                If canAccess Then
                    ' 次期が2017以前の場合のみ表示
                    If DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year <= 2017 Then
                        pnlKisetsuHiyatoiKbn.Visible = True
                    Else
                        pnlKisetsuHiyatoiKbn.Visible = False
                    End If
                Else
                    pnlKisetsuHiyatoiKbn.Visible = True
                End If
            Else
                pnlKisetsuHiyatoiKbn.Visible = False
            End If

            ' 納付先ラベルの年度を設定
            Dim strJigyoNendoM6Date As String = DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.ToString("yyyy") & "0601"
            Dim dtJigyoNendoM6 As System.DateTime = DateTime.ParseExact(strJigyoNendoM6Date, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo, Globalization.DateTimeStyles.None)
            Dim wareki As JapaneseEra
            If cboToneYokunenKbn.SelectedIndex = 0 Then
                wareki = New DateUtil().ToJapaneseEra(dtJigyoNendoM6)
                lblShichosonCodeAfter6.Text = "当年6月以降納付先"
            Else
                wareki = New DateUtil().ToJapaneseEra(dtJigyoNendoM6.AddYears(1))
                lblShichosonCodeAfter6.Text = "翌年6月以降納付先"
            End If
            ' The era name plus the era year string feeds the notice saying from which June the
            ' payment destination switches automatically.
            Dim year As String = wareki.Era & wareki.YearString
            Me.lblShichosonCodeChangeKbn2.Text = String.Format("※{0}年6月分の住民税徴収より、納付先を自動で切り替えます。", year)

            '画面データセット
            InitGamenData()

            '住民税個人コードにフォーカスセット
            txtJyuminzeiKojinCode.Select()

            'Enterキー押下時に１コントロールにつき１回ロストフォーカスイベントを起こす
            btnAffirmation.MoveShiftEnter = False

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ダイアログボックスキー認識
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try

            ' Shift+Enter on the confirm button jumps back to txtJyuminzei7 and is not passed to
            ' the base class. Every other key, and every key on other controls, goes to the base
            ' handling.
            If Me.ActiveControl Is btnAffirmation Then
                If keyData = (Keys.Shift Or Keys.Enter) Then '前の項目に戻る
                    txtJyuminzei7.Select()
                Else
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Function

#End Region

#Region " Events "

    ''' <summary>
    ''' 上書きモード切替(F5)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainZeiInfo_F5KeyDown() Handles Me.F5KeyDown
        Try
            ' F5 passes False to UwakagiChange. The overwrite-checkbox handler at the end of this
            ' class passes True.
            UwakagiChange(False)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 次の社員情報を表示(F7)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainZeiInfo_F7KeyDown() Handles Me.F7KeyDown
        ' Unlike the page-leave path, F7 runs no required-field check. It tests
        ' payment-destination closure before the moving-out check, and both run before saving.
        Try
            ''===================================================
            ''チェック処理開始
            ''===================================================
            m_IsSkipNofusakiCheck = True

            ''==処理の流れ===========================================================================
            ''①任意の項目にフォーカスをセット
            ''②納付先が閉塞されているかの確認を行う
            ''③転出フラグの入力チェックを行う
            ''④社員情報入力クラスから次の画面の表示処理を行う
            ''========================================================================================
            btnAffirmation.Focus()
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            If CheckNofusaki(False) Then Return      '納付先閉塞チェック
            If CheckTenkyo(False) Then Return        '転出チェック

            ' A zero management ID marks an employee not yet stored. The parent's highest ID is
            ' taken and written back to the parent's parKanriID before the save uses it.
            If kanriID = 0 Then
                kanriID = inputForm.GetMaxKanriID()
                inputForm.parKanriID = kanriID
            End If

            If Not PageSave() Then Return       '更新処理

            ' The parent loads the next employee for the chosen status option and updates
            ' parKanriID. That value is copied back so that later saves and navigation on this
            ' page use the new employee.
            inputForm.NkyShainInfo_F7KeyDown(inputForm.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
            kanriID = inputForm.parKanriID


            '画面項目クリア
            InitData()
            ' InitData clears the page for the newly loaded employee, and focus starts again at
            ' the municipality name.
            txtShichosonName.Select()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            m_IsSkipNofusakiCheck = False
        End Try
    End Sub

    ''' <summary>
    ''' 前の社員情報を表示(F8)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainZeiInfo_F8KeyDown() Handles Me.F8KeyDown
        ' Same flow as F7, but the parent is asked for the previous employee. The checks still run
        ' in the same order: closure, moving-out, then save.
        Try

            ''===================================================
            ''チェック処理開始
            ''===================================================
            m_IsSkipNofusakiCheck = True

            ''==処理の流れ===========================================================================
            ''①任意の項目にフォーカスをセット
            ''②納付先が閉塞されているかの確認を行う
            ''③転出フラグの入力チェックを行う
            ''④社員情報入力クラスから前の画面の表示処理を行う
            ''========================================================================================
            btnAffirmation.Focus()                          '前の項目にフォーカス
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            If CheckNofusaki(False) Then Return      '納付先閉塞チェック
            If CheckTenkyo(False) Then Return        '転出チェック

            If kanriID = 0 Then
                kanriID = inputForm.GetMaxKanriID()
                inputForm.parKanriID = kanriID
            End If

            If Not PageSave() Then Return       '更新処理

            inputForm.NkyShainInfo_F8KeyDown(inputForm.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
            kanriID = inputForm.parKanriID

            '画面項目クリア
            InitData()
            txtShichosonName.Select()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            m_IsSkipNofusakiCheck = False
        End Try
    End Sub

    ''' <summary>
    ''' 登録内容印刷(F9)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainZeiInfo_F9KeyDown() Handles Me.F9KeyDown
        Try
            ' Printing saves first, so the report reflects the current input; if the save fails,
            ' nothing is printed.
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            btnAffirmation.Focus()                          '前の項目にフォーカス
            If Not PageSave() Then Return       '更新処理

            Dim dsResult As New DataSet
            ' The parent builds an empty report dataset and fills its first row from its input
            ' data for the current management ID.
            inputForm.MakeReportEmptyDataSet(dsResult)
            inputForm.SetRowDataToReportData(dsResult.Tables(0).Rows(0), kanriID, inputForm.NkyShainInfoInputData)

            Dim rcReport As New Framework.Report.Engine.ReportController(Me.ParentForm)
            Dim OutputInfo As New Framework.Report.Engine.OutputInfoCollection

            ' The apply date from NkyCommon, formatted as yyyyMMdd, is passed with the report ID
            ' "NkyShainInfoEdit" and a count of 1. The job goes straight to the default printer
            ' with no preview.
            Dim strApplyDate As String = NkyCommon.GetApplyDate(DBNull.Value).ToString("yyyyMMdd")
            OutputInfo.add(CType(UserContext, UserContextData), "NkyShainInfoEdit", 1, Framework.Report.Engine.ReportSyurui.Report, dsResult, strApplyDate)

            rcReport.ReportStart(UserContext, Framework.Report.Engine.OutputSyurui.DefaultPrinter, Framework.Report.Engine.PrintSyurui.NoPreview, False, OutputInfo, False, False)

            dsResult.Dispose()
            dsResult = Nothing
            rcReport = Nothing
            OutputInfo = Nothing
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


    '''' <summary>
    '''' 整理番号クリア
    '''' (F10)
    '''' </summary>
    '''' <remarks></remarks>
    Private Sub frmNkyShainZeiInfo_F10KeyDown() Handles Me.F10KeyDown
        '項目クリアボタン
        btnAffirmation.Focus()                          '前の項目にフォーカス
    End Sub

    ''' <summary>
    ''' 住民税事務対象オプションボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optJyuminzeiChoshuKbn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optJyuminzeiChoshuKbn1.Click
        ' Turning the resident-tax option on enables the tax fields and shows both caution labels.
        ' savedChoshuKbnFlg is set so that a later switch to off asks before clearing.
        SetZeiSiyou(True)
        savedChoshuKbnFlg = True
        lblJushochui1.Visible = True
        lblJushochui2.Visible = True
    End Sub

    ''' <summary>
    ''' 住民税事務対象オプションボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optJyuminzeiChoshuKbn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optJyuminzeiChoshuKbn2.Click
        '住民税項目クリアメッセージ
        If savedChoshuKbnFlg AndAlso UIUtil.ShowMessage(CType(UserContext, UserContextData), ERR_NKY_CON_JUMINZEICLEAR, "", "", "", "", "", "") = DialogResult.No Then
            ' The confirmation appears only when savedChoshuKbnFlg is True, because AndAlso skips
            ' the dialog otherwise. Answering No puts the selection and focus back on the first
            ' option.
            optJyuminzeiChoshuKbn1.Checked = True
            Me.ActiveControl = optJyuminzeiChoshuKbn1
            lblJushochui1.Visible = True
            lblJushochui2.Visible = True
        Else
            ' Switching off clears the tax texts, disables the fields and turns off overwrite mode
            ' on the nine monthly boxes. It also resets the flag, so a second switch off asks
            ' nothing.
            SetZeiSiyouText()
            SetZeiSiyou(False)
            SetOverrideMode(False)
            savedChoshuKbnFlg = False
            lblJushochui1.Visible = False
            lblJushochui2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the overwrite state on boxes 2 to 5 and 8 to 12 and records each one's flag through
    ''' SetFlg. Boxes 1, 6 and 7 are left untouched.
    ''' </summary>
    Private Sub SetOverrideMode(ByVal flg As Boolean)
        txtJyuminzei2.IsOverWrite = flg
        jyuminzei2Kbn = SetFlg(flg)
        txtJyuminzei3.IsOverWrite = flg
        jyuminzei3Kbn = SetFlg(flg)
        txtJyuminzei4.IsOverWrite = flg
        jyuminzei4Kbn = SetFlg(flg)
        txtJyuminzei5.IsOverWrite = flg
        jyuminzei5Kbn = SetFlg(flg)
        txtJyuminzei8.IsOverWrite = flg
        jyuminzei8Kbn = SetFlg(flg)
        txtJyuminzei9.IsOverWrite = flg
        jyuminzei9Kbn = SetFlg(flg)
        txtJyuminzei10.IsOverWrite = flg
        jyuminzei10Kbn = SetFlg(flg)
        txtJyuminzei11.IsOverWrite = flg
        jyuminzei11Kbn = SetFlg(flg)
        txtJyuminzei12.IsOverWrite = flg
        jyuminzei12Kbn = SetFlg(flg)
    End Sub

    ''' <summary>
    ''' 処理対象社員オプションボタン・在職者
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub optShainSentaku1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optShainSentaku1.Click
        ' Focus moves to the employee code only when the clicked status differs from the parent's
        ' current status. Entering that box is what can open the employee search popup. Clicking
        ' the status already in force does nothing.
        Try
            Dim parForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            If Not parForm.shainStatus = 0 Then
                txtShainCode.Focus()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 処理対象社員オプションボタン・休職者
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub optShainSentaku2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optShainSentaku2.Click
        ' Same rule as the first option, for status 1.
        Try
            Dim parForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            If Not parForm.shainStatus = 1 Then
                txtShainCode.Focus()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 処理対象社員オプションボタン・退職者
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub optShainSentaku3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optShainSentaku3.Click
        ' Same rule as the first option, for status 2.
        Try
            Dim parForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            If Not parForm.shainStatus = 2 Then
                txtShainCode.Focus()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 社員コードポップアップ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShainCode_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShainCode.Enter
        ' The search popup is skipped when the parent's shainMode is 1 or when popUpFlg is False.
        ' popUpFlg is set to True by the search callback and by SearchFormCloseing.
        Dim nkyShainInfoForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
        If 1 = nkyShainInfoForm.shainMode Then
            Return
        End If

        '検索結果からの遷移フラグ（True:戻ってきた直後　False:それ以外)
        If popUpFlg = False Then
            Return
        End If

        '社員コードにフォーカスが向いた状態でファンクションキーが押下されるのを抑止
        nkyShainInfoForm.UclBaseFunctionControl.F7Enabled = False
        nkyShainInfoForm.UclBaseFunctionControl.F7KeyText = String.Empty
        nkyShainInfoForm.UclBaseFunctionControl.F8Enabled = False
        nkyShainInfoForm.UclBaseFunctionControl.F8KeyText = String.Empty

        '社員情報入力画面の入力中データをセッションに保管
        Dim biz1 As New ServiceGateway.NkyShainInfoInputBusinessLogicGW
        ' Stores the parent's in-progress input on the server side before the search runs, keyed
        ' to the current management ID.
        biz1.SetData(UserContext, nkyShainInfoForm.NkyShainInfoInputData, kanriID, False)

        ' 処理対象社員(検索対象区分) 0:在職者,1:休職者,2:退職者
        Dim syainKbn As Integer
        If optShainSentaku1.Checked = True Then
            syainKbn = 0
        ElseIf optShainSentaku2.Checked = True Then
            syainKbn = 1
        Else
            syainKbn = 2
        End If

        cugiKanriID = nkyShainInfoForm.GetNextKanriID(kanriID, syainKbn)

        '社員検索に渡す内容
        '部署コードFrom、部署コードTo、選択可/不可、呼び出し元画面ID、呼び出し元区分
        If nkyShainSearchDataHolder Is Nothing Then
            nkyShainSearchDataHolder = New NkyShainSearchDataHolder
        End If
        nkyShainSearchDataHolder.ParmBukaCodeFrom = nkyShainInfoForm.parBukaCodeFrom
        nkyShainSearchDataHolder.ParmBukaCodeTo = nkyShainInfoForm.parBukaCodeTo
        nkyShainSearchDataHolder.ParmSentakuKahi = "1"
        nkyShainSearchDataHolder.ParmyobiMotoGamenId = "frmNkyShainInfoInput"
        nkyShainSearchDataHolder.ParmYobiMotoTyp = "1"

        'サーバーサイド処理
        Dim biz As New ServiceGateway.NkyShainSearchBusinessLogicGW
        ' Runs the server-side search with the parent's department range and the chosen status. An
        ' empty result stops the flow before any popup is opened.
        Dim result As NkyShainSearchResultData = biz.GetData(UserContext,
                                                             0,
                                                             nkyShainSearchDataHolder.ParmYobiMotoTyp,
                                                             syainKbn.ToString,
                                                             nkyShainSearchDataHolder.ParmBukaCodeFrom,
                                                             nkyShainSearchDataHolder.ParmBukaCodeTo,
                                                             nkyShainSearchDataHolder.ParmTsuki,
                                                             nkyShainSearchDataHolder.ParmKai,
                                                             nkyShainSearchDataHolder.ParmSanteiKaishiYm
                                                             )

        ' input画面でボタンクリックして、チェックがある場合
        ' 退職者チェックは検索結果0なら
        ' 在職者チェックは検索結果0なら
        If result.NkyShainInfoDataSet.Tables(0).Rows.Count = 0 Then
            ' Shows a message only for statuses 1 and 2; an empty result for status 0 returns
            ' silently. In every empty case, the option, the parent status and the next and
            ' previous IDs are restored from lastShainSentaku.
            Select Case syainKbn
                Case 1
                    UIUtil.ShowMessage(CType(UserContext, UserContextData), "Nky_Err_ZaishokuShainNotExist", "", "", "", "", "", "")
                Case 2
                    UIUtil.ShowMessage(CType(UserContext, UserContextData), "Nky_Err_TaishokuShainNotExist", "", "", "", "", "", "")
            End Select

            Select Case lastShainSentaku
                Case 0
                    optShainSentaku1.Checked = True
                Case 1
                    optShainSentaku2.Checked = True
                Case 2
                    optShainSentaku3.Checked = True
            End Select

            nkyShainInfoForm.shainStatus = lastShainSentaku
            cugiKanriID = nkyShainInfoForm.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            maeKanriID = nkyShainInfoForm.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            Return

        End If


        ' The holder carries the parent's employee list, the status as text, this page as the
        ' callback interface, the code text box and the parent form. The popup needs all of these
        ' to report its selection back.
        nkyShainSearchDataHolder.ParmShainInfoList = nkyShainInfoForm.NkyShainInfoInputData.ShainInfoInputData
        nkyShainSearchDataHolder.ParmTaisyoSyainKbn = NullReplace.NStr(syainKbn).TrimEnd
        nkyShainSearchDataHolder.ParmInterface = Me
        nkyShainSearchDataHolder.ParmTxtShainCode = txtShainCode

        nkyShainSearchDataHolder.ParmFrmParent = Me.ParentForm
        '別ウィンドウを開く（モーダル)
        Dim parentBase As Framework.UI.FormBase = Me.ParentForm

        ' An existing popup instance is reused; otherwise a new one is created. It is opened with
        ' Show after being flagged as a modal dialog, and the parent is brought to the front
        ' afterwards.
        If form Is Nothing Then
            form = New frmNkyShainSearch
        End If

        With form
            .FormID = .Name
            .HelpID = .Name
            .DataHolder = nkyShainSearchDataHolder
            .IsModalDialog = True
            .SetFormOpenMode(Framework.Data.FwkConst.FormOpenMode.Slip)
        End With

        If form IsNot Nothing Then
            ' The popup receives a copy of the parent form's user context made by FormController.
            form.UserContext = FormController.Instance.Copy2NewUserContext(parentBase.UserContext)
        Else
            form.UserContext = DirectCast(UserContext, UserContextData)
        End If

        form.StartPosition = Windows.Forms.FormStartPosition.CenterScreen

        form.Show()
        nkyShainInfoForm.BringToFront()

        '初期表示処理
        form.ShainInfoSelect(nkyShainSearchDataHolder)

    End Sub

    ''' <summary>
    ''' ポップアップ（社員検索）から呼び出されるコールバックメソッド
    ''' </summary>
    ''' <param name="holder">データホルダー</param>
    ''' <remarks></remarks>
    Public Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        ' Entry point used by the search popup. It re-arms popUpFlg and saves the current page
        ' before anything else. If that save fails, the selection is ignored.
        Try
            popUpFlg = True

            m_IsSkipNofusakiCheck = True

            nkyShainSearchDataHolder = holder
            Dim selectedKanriId As Integer = 0
            Dim result As DialogResult = DialogResult.None

            If nkyShainSearchDataHolder IsNot Nothing Then
                ' A missing holder leaves the ID at 0 and the result at None, so only the save
                ' runs.
                selectedKanriId = nkyShainSearchDataHolder.ParmKanriId
                result = nkyShainSearchDataHolder.ParmResult
            End If

            If Not PageSave() Then Return       '更新処理

            '社員検索ポップアップから選択して戻って来た場合は、カレント、前、次を取得する
            If Not selectedKanriId = 0 Then
                If result = DialogResult.OK Then

                    ' m_NofusakiCheckResult is raised by SearchFormCloseing when the closure or
                    ' moving-out check blocked the switch. It is consumed once here, and the
                    ' selected employee is not loaded.
                    If m_NofusakiCheckResult Then
                        m_NofusakiCheckResult = False
                        Return
                    End If

                    '遷移前と同じ管理IDの社員コードを取得する
                    Dim rowIndex As Integer
                    ' Looks up the selected ID in column 0 of the employee list. From the first
                    ' matching row it copies the code (column 1), the name (column 2) and the
                    ' department (column 5). No match leaves the controls unchanged.
                    For rowIndex = 0 To nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows.Count - 1
                        If NullReplace.NInt(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(rowIndex)(0)) = nkyShainSearchDataHolder.ParmKanriId Then
                            txtShainCode.DBValue = nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(rowIndex)(1)
                            lblShainName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(rowIndex)(2)).TrimEnd
                            lblBukaName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(rowIndex)(5)).TrimEnd
                            Exit For
                        End If
                    Next

                    ' Resetting the selected ID to 0 makes the same selection not count as pending
                    ' again.
                    nkyShainSearchDataHolder.ParmKanriId = 0


                    ' When focus is already on the code box, moving it away triggers that box's
                    ' leave handling. Otherwise the leave handler is called directly, so the same
                    ' loading runs either way.
                    If Me.ActiveControl Is txtShainCode Then
                        txtShichosonName.Select()
                    Else
                        txtShainCode_Leave(Nothing, Nothing)
                    End If

                    ' Only a successful OK selection commits the checked option into
                    ' lastShainSentaku.
                    If optShainSentaku1.Checked Then
                        lastShainSentaku = 0
                    ElseIf optShainSentaku2.Checked Then
                        lastShainSentaku = 1
                    Else
                        lastShainSentaku = 2
                    End If
                Else

                    ' On any result other than OK, the previous option and parent status are
                    ' restored before TxtShainCode_GotFocus4_8 runs.
                    Select Case lastShainSentaku
                        Case 0
                            optShainSentaku1.Checked = True
                        Case 1
                            optShainSentaku2.Checked = True
                        Case 2
                            optShainSentaku3.Checked = True
                    End Select

                    Dim ninputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
                    ninputForm.shainStatus = lastShainSentaku
                    TxtShainCode_GotFocus4_8()

                End If

            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            m_IsSkipNofusakiCheck = False
        End Try
    End Sub


    ''' <summary>
    ''' Called when the search popup closes. It restores or commits the status option, recomputes
    ''' the next and previous IDs, and releases the popup and its holder.
    ''' </summary>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing
        Try
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            '社員検索ポップアップでキャンセルもしくは×ボタン押し、もしくは検索結果0件だと直前の状態を保つ。
            If Not form.okButtonFlg _
             Or nkyShainSearchDataHolder.ParmKanriId.Equals(0) Then

                ' 呼び出し前の処理対象社員オプションを設定
                Select Case lastShainSentaku
                    Case 0
                        optShainSentaku1.Checked = True
                        inputForm.shainStatus = 0
                    Case 1
                        optShainSentaku2.Checked = True
                        inputForm.shainStatus = 1
                    Case 2
                        inputForm.shainStatus = 2
                        optShainSentaku3.Checked = True
                End Select

            Else

                ' Switching to a different employee first checks payment-destination closure, then
                ' moving out. A failure restores the previous option and raises
                ' m_NofusakiCheckResult so the callback does not load the selection. When both
                ' checks pass, lastShainSentaku is left for the callback to update.
                m_IsSkipNofusakiCheck = True
                If Not kanriID = nkyShainSearchDataHolder.ParmKanriId Then

                    If CheckNofusaki(False) Then

                        ' 呼び出し前の処理対象社員オプションを設定
                        Select Case lastShainSentaku
                            Case 0
                                optShainSentaku1.Checked = True
                                inputForm.shainStatus = 0
                            Case 1
                                optShainSentaku2.Checked = True
                                inputForm.shainStatus = 1
                            Case 2
                                inputForm.shainStatus = 2
                                optShainSentaku3.Checked = True
                        End Select

                        m_NofusakiCheckResult = True

                    ElseIf CheckTenkyo(False) Then

                        ' 呼び出し前の処理対象社員オプションを設定
                        Select Case lastShainSentaku
                            Case 0
                                optShainSentaku1.Checked = True
                                inputForm.shainStatus = 0
                            Case 1
                                optShainSentaku2.Checked = True
                                inputForm.shainStatus = 1
                            Case 2
                                inputForm.shainStatus = 2
                                optShainSentaku3.Checked = True
                        End Select

                        m_NofusakiCheckResult = True

                    End If
                Else

                    ' 遷移前と同じ処理対象社員オプションを設定
                    If optShainSentaku1.Checked Then
                        lastShainSentaku = 0
                        inputForm.shainStatus = 0
                    ElseIf optShainSentaku2.Checked Then
                        lastShainSentaku = 1
                        inputForm.shainStatus = 1
                    Else
                        lastShainSentaku = 2
                        inputForm.shainStatus = 2
                    End If
                End If

            End If

            ''-----------------------------------------------------------------------------------------------------
            '次の社員、前の社員を設定
            cugiKanriID = inputForm.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            maeKanriID = inputForm.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            popUpFlg = True
            form.Dispose()
            form = Nothing
            nkyShainSearchDataHolder = Nothing

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            m_IsSkipNofusakiCheck = False
        End Try
    End Sub

    ''' <summary>
    ''' ポップアップヘルプ(各市町村コード)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShichosonCode_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShichosonCode.Enter
        Try
            Dim parForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' The parent's municipality data is merged into a new DataSet, so the guide works on a
            ' copy rather than the parent's object. The guide reports back through this page's
            ' guide interface, and the entered control is its target.
            Dim jyuminzeiShichosonDs As Data.NkyShichosonData = parForm.NkyShainInfoInputData.NkyShichosonData
            Dim shichosonDs As New DataSet
            shichosonDs.Merge(jyuminzeiShichosonDs)

            guiJalnorex = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Jyuminzei, shichosonDs)
            guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder
            guiJalnorex.MyDataHolder.ParmInterface = Me
            guiJalnorex.TargetControl = sender

            guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Any of the nine monthly boxes toggling its overwrite checkbox calls UwakagiChange with True.
    ''' </summary>
    Private Sub txtJyuminzei_OverWriteCheckedChanged() Handles txtJyuminzei2.OverWriteCheckedChanged, txtJyuminzei3.OverWriteCheckedChanged, _
        txtJyuminzei4.OverWriteCheckedChanged, txtJyuminzei5.OverWriteCheckedChanged, txtJyuminzei8.OverWriteCheckedChanged, txtJyuminzei9.OverWriteCheckedChanged, _
        txtJyuminzei10.OverWriteCheckedChanged, txtJyuminzei11.OverWriteCheckedChanged, txtJyuminzei12.OverWriteCheckedChanged
        Try
            UwakagiChange(True)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


#End Region

#End Region

End Class
