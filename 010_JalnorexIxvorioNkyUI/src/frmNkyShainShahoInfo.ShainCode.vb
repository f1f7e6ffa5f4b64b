' Runs one page of an employee input screen that sits inside a frmNkyShainInfoInput parent, which
' it reaches through ParentForm for navigation, lookups and report data. Leaving the page, F7/F8
' and F9 all move focus to btnAffirmation and then call PageSave, and stop if saving fails, so
' pending edits are checked and stored before the parent changes employee or prints. Entering the
' employee code in popup mode rebuilds a search data holder and shows a search form, which is kept
' in the form field until a page change disposes it. Leaving the code pads and checks it, then
' refreshes the previous and next IDs, and changing the remuneration amount recomputes grades and
' any rates the user has not overwritten.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway


Partial Public Class frmNkyShainShahoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    ''' <summary>
    ''' Returns True to keep the current page and False to allow the move; each failed check, failed
    ''' save or exception returns True. Focusing btnAffirmation first takes focus off the active
    ''' input, so its Leave and Validating handlers run before KomokuChk and PageCheck read the
    ''' values.
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try
            Me.btnAffirmation.Focus()
            If Not Me.KomokuChk() Then
                Return True
            End If
            ' PageCheck has the opposite polarity to KomokuChk: True here means a problem, so the
            ' page stays.
            If Me.PageCheck() Then
                Return True
            End If
            If Not Me.PageSave() Then
                Return True
            End If
            Me.SetFunctionKey(False)

            ' A search form left open by txtShainCode_Enter is torn down together with its data
            ' holder, so the next Enter builds both again.
            If Not Me.form Is Nothing Then
                Me.form.Dispose()
                Me.form.Close()
                Me.form = Nothing
                Me.nkyShainSearchDataHolder = Nothing
            End If

            '照会確認処理確認ダイアログより呼ばれた場合には確認処理を行う
            If Me.ActiveControl Is Me.btnAffirmation AndAlso
               Me.IsAffirmationClick AndAlso
               Me.IsLastPage Then

                Me.DoAffirmation()
            End If

            Return False

        Catch ex As Exception
            ShowExceptionMessage(ex)
            Return True
        Finally
            ' Cleared in Finally, so the flag covers only one page change, whether it passed, was
            ' rejected or threw.
            Me.IsAffirmationClick = False
        End Try
    End Function

    ''' <summary>
    ''' Reloads the page through InitData and then sets editability from processMode. Mode 1 locks
    ''' the code and disables the option buttons, and mode 2 enables both. Any other value leaves
    ''' the controls as they were.
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        Try
            '画面初期化
            InitData()

            '処理モードが更新の場合は社員コードは編集不可
            If 1 = processMode Then
                txtShainCode.ReadOnly = True                 '入力可能か否か
                txtShainCode.BackColor = Color.FromArgb(220, 210, 255) 'フォーカスの有無に関係なく背景色を固定する

                '社員選択は使用不能
                optShainSentaku1.Enabled = False
                optShainSentaku2.Enabled = False
                optShainSentaku3.Enabled = False

            ElseIf 2 = processMode Then
                txtShainCode.BackColor = Color.FromArgb(255, 255, 192)
                txtShainCode.ReadOnly = False                '入力可能か否か

                optShainSentaku1.Enabled = True
                optShainSentaku2.Enabled = True
                optShainSentaku3.Enabled = True

            End If

            'フォーカス設定
            If Me.optKenpoHihokenshaKbn1.Checked Then
                Me.optKenpoHihokenshaKbn1.Select()
                Me.optKenpoHihokenshaKbn1.Focus()
            Else
                Me.optKenpoHihokenshaKbn2.Select()
                Me.optKenpoHihokenshaKbn2.Focus()
            End If
            '社員選択設定
            Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            ' shainStatus 0, 1 and 2 map to the first, second and third option. lastShainSentaku
            ' is synced so that a later empty search can roll back to this choice. Any other value
            ' leaves both untouched.
            Select Case frmOwner.shainStatus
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
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F5(違和感チェック)ファンクションキー時処理
    ''' </summary>
    Private Sub frmNkyShainShahoInfo_F5KeyDown() Handles Me.F5KeyDown
        Try
            Me.UwakagiChange(False)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F7(前社員)ファンクションキー時処理
    ''' </summary>
    Private Sub frmNkyShainShahoInfo_F7KeyDown() Handles Me.F7KeyDown

        Try
            Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Me.btnAffirmation.Focus()

            'ページの保存
            If Not Me.PageSave() Then
                Exit Sub
            End If

            ' The parent picks the previous employee within the group chosen by the three options
            ' and hands the new ID back through parKanriID. InitData must follow so that the
            ' fields show that employee.
            frmOwner.NkyShainInfo_F7KeyDown(frmOwner.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
            kanriID = frmOwner.parKanriID

            InitData()
            Me.txtKenpoToukyu.Focus()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub


    ''' <summary>
    ''' F8(次社員)ファンクションキー時処理
    ''' </summary>
    Private Sub frmNkyShainShahoInfo_F8KeyDown() Handles Me.F8KeyDown
        Try
            Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Me.btnAffirmation.Focus()

            'ページの保存
            If Not Me.PageSave() Then
                Exit Sub
            End If

            ' Same as F7 but steps forward, and the same save-first rule means a page that will
            ' not save blocks navigation.
            frmOwner.NkyShainInfo_F8KeyDown(frmOwner.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
            kanriID = frmOwner.parKanriID

            InitData()
            Me.txtKenpoToukyu.Focus()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9(帳票印刷)ファンクションキー時処理
    ''' </summary>
    Private Sub frmNkyShainShahoInfo_F9KeyDown() Handles Me.F9KeyDown
        Try
            Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Me.btnAffirmation.Focus()

            'ページの保存
            If Not Me.PageSave() Then
                Exit Sub
            End If

            ' The parent builds an empty report set and fills its first row from the current
            ' kanriID and input data. The save above is what makes the printed values match the
            ' screen.
            Dim reportDataSet As DataSet = New DataSet()
            frmOwner.MakeReportEmptyDataSet(reportDataSet)                                         'レポート用空データセットを作成
            frmOwner.SetRowDataToReportData(reportDataSet.Tables(0).Rows(0), kanriID, frmOwner.NkyShainInfoInputData)
            Dim reportController As ReportController = New ReportController(Me.ParentForm)
            '印刷用DataSetの作成
            Dim outputInfos As New OutputInfoCollection()
            ' The issue date is the apply date for DBNull, formatted as an eight-digit
            ' year-month-day string.
            Dim hakkoYMD As String = GetApplyDate(DBNull.Value).ToString("yyyyMMdd")
            outputInfos.add(UserContext, PRINT_CLASSNAME, 1, ReportSyurui.HOUKAIOU, reportDataSet, hakkoYMD)

            ' Output goes to preview only, and the data set is disposed once ReportStart returns.
            reportController.ReportStart(UserContext, OutputSyurui.PREVIEW, PrintSyurui.PREVIEW, False, outputInfos, False, False)
            reportDataSet.Dispose()
            reportDataSet = Nothing

            reportController = Nothing

            outputInfos = Nothing
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtShainCode_Enter(sender As System.Object, e As System.EventArgs) Handles txtShainCode.Enter
        Try
            '入力可能な状態でない場合は何もしない
            If txtShainCode.ReadOnly Then
                Exit Sub
            End If
            ' Only in popup mode: F7/F8 are disabled and blanked while a search is in play, and
            ' the page is saved first. If the save fails the keys stay disabled and no search
            ' runs.
            If Me.popUpFlg Then
                'ファンクションキー制御
                DirectCast(Me.ParentForm, frmNkyShainInfoInput).UclBaseFunctionControl.F7Enabled = False
                DirectCast(Me.ParentForm, frmNkyShainInfoInput).UclBaseFunctionControl.F7KeyText = String.Empty
                DirectCast(Me.ParentForm, frmNkyShainInfoInput).UclBaseFunctionControl.F8Enabled = False
                DirectCast(Me.ParentForm, frmNkyShainInfoInput).UclBaseFunctionControl.F8KeyText = String.Empty
                ' 保存処理実施
                If Me.PageSave() = False Then '保存処理
                    Exit Sub
                End If
                ' taishoSyainKbn holds the chosen option as 0, 1 or 2, the same values shainStatus and
                ' lastShainSentaku use.
                Dim taishoSyainKbn As Integer
                If optShainSentaku1.Checked = True Then
                    taishoSyainKbn = 0
                ElseIf optShainSentaku2.Checked = True Then
                    taishoSyainKbn = 1
                Else
                    taishoSyainKbn = 2
                End If

                Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                ' The next ID is computed from the current kanriID and the newly chosen group
                ' before the search runs.
                Me.cugiKanriID = frmOwner.GetNextKanriID(Me.kanriID, taishoSyainKbn)      ' 次の管理番号データ取得
                ' The holder is reused across entries and is only created when absent, for example
                ' after PageBeforeSelect set it to Nothing.
                If nkyShainSearchDataHolder Is Nothing Then
                    nkyShainSearchDataHolder = New NkyShainSearchDataHolder()
                End If

                nkyShainSearchDataHolder.ParmBukaCodeFrom = frmOwner.parBukaCodeFrom
                nkyShainSearchDataHolder.ParmBukaCodeTo = frmOwner.parBukaCodeTo
                nkyShainSearchDataHolder.ParmSentakuKahi = "1"
                'サイドメニュー遷移履歴ノードを残さない対応
                nkyShainSearchDataHolder.ParmyobiMotoGamenId = "frmNkyShainInfoInput"
                nkyShainSearchDataHolder.ParmYobiMotoTyp = "1"

                Dim searchGW = New NkyShainSearchBusinessLogicGW
                ' The group is passed as the string "0", "1" or "2" together with the parent's
                ' department range. The result here only decides whether any employee exists in
                ' that group.
                Dim searchResult As NkyShainSearchResultData = searchGW.GetData(UserContext, 0, nkyShainSearchDataHolder.ParmYobiMotoTyp, CStr(taishoSyainKbn), nkyShainSearchDataHolder.ParmBukaCodeFrom, nkyShainSearchDataHolder.ParmBukaCodeTo, nkyShainSearchDataHolder.ParmTsuki, nkyShainSearchDataHolder.ParmKai, nkyShainSearchDataHolder.ParmSanteiKaishiYm)

                '1件もデータがない場合、メッセージを表示させて終了
                If searchResult.NkyShainInfoDataSet.Tables(0).Rows.Count = 0 Then
                    ' Only groups 1 and 2 show a message, so an empty result for group 0 rolls
                    ' back silently.
                    Select Case taishoSyainKbn
                        Case 1
                            UIUtil.ShowMessage(UserContext, "Nky_Err_ZaishokuShainNotExist", "", "", "", "", "", "")
                        Case 2
                            UIUtil.ShowMessage(UserContext, "Nky_Err_TaishokuShainNotExist", "", "", "", "", "", "")
                    End Select

                    '社員選択を元に戻す
                    Select Case lastShainSentaku
                        Case 0
                            optShainSentaku1.Checked = True
                        Case 1
                            optShainSentaku2.Checked = True
                        Case 2
                            optShainSentaku3.Checked = True
                    End Select
                    frmOwner.shainStatus = Me.lastShainSentaku

                    Me.cugiKanriID = frmOwner.ProcessCigiShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                    Me.maeKanriID = frmOwner.ProcessMaeShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                    Exit Sub
                End If

                ' The holder gets the parent's employee list, furigana, the chosen group, this
                ' page as its interface and the code box, and the search form receives all of
                ' these through DataHolder.
                nkyShainSearchDataHolder.ParmShainInfoList = frmOwner.NkyShainInfoInputData.ShainInfoInputData
                nkyShainSearchDataHolder.ParmFuriGana = frmOwner.parShainNameFurigana
                nkyShainSearchDataHolder.ParmTaisyoSyainKbn = NullReplace.NStr(taishoSyainKbn)
                nkyShainSearchDataHolder.ParmInterface = Me
                nkyShainSearchDataHolder.ParmTxtShainCode = Me.txtShainCode

                'モードレス画面の親番号の設定
                nkyShainSearchDataHolder.ParmFrmParent = DirectCast(Me.ParentForm, FormBase)

                'フォーム初期化
                Dim frmParent As FormBase = DirectCast(Me.ParentForm, FormBase)

                ' The search form is created once and reused until PageBeforeSelect disposes it.
                If Me.form Is Nothing Then
                    Me.form = New frmNkyShainSearch()
                End If

                '画面の位置を中央に
                Me.form.StartPosition = FormStartPosition.CenterScreen
                '画面のID設定
                form.FormID = form.Name
                form.HelpID = form.Name


                form.DataHolder = nkyShainSearchDataHolder
                form.IsModalDialog = True
                form.SetFormOpenMode(Framework.Data.FwkConst.FormOpenMode.FORM_OPEN_MODE_INPUT)

                'UserContext値の設定
                If Not Me.form Is Nothing Then
                    ' The search form gets a new user context copied from the parent's by
                    ' FormController.
                    form.UserContext = FormController.Instance.Copy2NewUserContext(frmParent.UserContext)
                Else
                    form.UserContext = Me.UserContext
                End If

                ' Show returns at once, so the parent is brought back to the front before
                ' ShainInfoSelect is called with the holder.
                Me.form.Show()
                ParentForm.BringToFront()
                '呼び出し先処理
                form.ShainInfoSelect(nkyShainSearchDataHolder)
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtShainCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShainCode.Leave
        Try
            Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            ' A blank or all-space code marks the box as an error. Once the message is answered
            ' with OK, the value in Code is put back and focus returns. Processing stops either
            ' way.
            If String.Empty.Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd) Then
                'エラー色
                Me.txtShainCode.SetError()
                If UIUtil.ShowMessage(frmOwner.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    'コードに戻して
                    Me.txtShainCode.Text = Me.Code
                    Me.txtShainCode.Focus()
                End If
                Exit Sub
            End If

            '社員コード入力方式が①②の場合、6桁に満たないコードの先頭をゼロで埋める。
            Dim shainCode As String = NullReplace.NStr(txtShainCode.DBValue).TrimEnd
            ' Padding applies only when syaYinNyuyokuKodoHosiki is "1" or "2". The loop runs 6
            ' minus the length times, so "123" gets three zeros and becomes "000123". Codes of six
            ' or more characters are left unchanged.
            If "1".Equals(syaYinNyuyokuKodoHosiki) _
            OrElse "2".Equals(syaYinNyuyokuKodoHosiki) Then
                If shainCode.Length < 6 Then
                    For cnt As Integer = shainCode.Length To 5
                        shainCode = "0" + shainCode
                    Next
                    Me.txtShainCode.DBValue = shainCode
                End If
            End If
            '初期処理と判定を行う
            If Not Me.KomokuChk() Then
                Exit Sub
            End If

            Dim shainInfoData As NkyShainInfoData = frmOwner.NkyShainInfoInputData.NkyShainInfoData
            Dim nkyShainInfoRowTemp As NkyShainInfoData.M_NkyShainInfoRow = DirectCast(shainInfoData.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

            ' Compares against the code in the first row of the parent's loaded employee data. A
            ' different code switches employee through txtShainCode_GotFocus4_8, and the same code
            ' only reloads the parent's employee list in code order.
            If NullReplace.NStr(nkyShainInfoRowTemp.NShainCode).Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd) = False Then
                txtShainCode_GotFocus4_8()                              '社員が異なる時変更
            Else
                frmOwner.GetShainListData(0)  ' 社員一覧再取得(社員コード順)
            End If


            ' Both branches end here, so the previous and next IDs always follow the current
            ' kanriID and option.
            Me.cugiKanriID = frmOwner.ProcessCigiShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            Me.maeKanriID = frmOwner.ProcessMaeShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Never sets e.Cancel, so it only fills labels and does not block focus from leaving. The name
    ''' is looked up from Text, while the department comes from kanriID rather than from the typed
    ''' code.
    ''' </summary>
    Private Sub txtShainCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtShainCode.Validating
        Try

            '未入力であればチェックしない
            If String.Empty.Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd) Then
                Exit Sub
            Else

                Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                '社員情報の取得
                Me.lblShainName.Text = frmOwner.GetShainName(NullReplace.NStr(Me.txtShainCode.Text))
                '部門名の取得
                Me.lblBukaName.Text = frmOwner.GetBukaName(frmOwner.GetBukaCode(NullReplace.NStr(kanriID)))

            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' All three option handlers share one rule. Clicking an option other than the parent's current
    ''' shainStatus moves focus into txtShainCode, where the Enter handler runs a search for the new
    ''' group in popup mode. Clicking the current option does nothing.
    ''' </summary>
    Private Sub optShainSentaku1_Click(sender As System.Object, e As System.EventArgs) Handles optShainSentaku1.Click
        Try
            Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            If frmOwner.shainStatus <> 0 Then
                Me.txtShainCode.Focus()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub optShainSentaku2_Click(sender As System.Object, e As System.EventArgs) Handles optShainSentaku2.Click
        Try
            Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            If frmOwner.shainStatus <> 1 Then
                Me.txtShainCode.Focus()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub optShainSentaku3_Click(sender As System.Object, e As System.EventArgs) Handles optShainSentaku3.Click
        Try
            Dim frmOwner As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            If frmOwner.shainStatus <> 2 Then
                Me.txtShainCode.Focus()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtKenpoHoushu_Leave(sender As System.Object, e As System.EventArgs) Handles txtKenpoHoushu.Leave
        Try
            Dim nkyHyojunHoushuKenpoDatas As NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow()
            Dim kenpoRow As NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow
            Dim nkyHyojunHoushuKounenDatas As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
            Dim kounenRow As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow
            Dim hyojunHoushu As Decimal
            Dim kenpoToukyu As Integer
            Dim kounenToukyu As Integer
            Dim seiryuYmd As String
            Dim hokenChoshuKbn As String
            Dim seiryuYmdDate As DateTime
            Dim henkoGoHoushu As Decimal = NullReplace.NDec(Me.txtKenpoHoushu.Text.TrimEnd)     '変更後基準報酬月額
            ' The typed amount is compared with tempHyojunHoushu, so leaving without a change
            ' skips all recalculation. The new value is then stored before the lookups.
            If tempHyojunHoushu.CompareTo(henkoGoHoushu) = 0 Then
                Exit Sub
            End If
            tempHyojunHoushu = henkoGoHoushu
            '健保制度
            If NkyHyojunHoushuKenpo1.Length > 0 And Not Me.tempHyojunHoushu = 0 Then
                '健保等級
                nkyHyojunHoushuKenpoDatas = NkyHyojunHoushuKenpo1
                For i As Integer = 0 To nkyHyojunHoushuKenpoDatas.Length - 1
                    kenpoRow = nkyHyojunHoushuKenpoDatas(i)
                    hyojunHoushu = NullReplace.NDec(kenpoRow.NHyojunHoushu)
                    kenpoToukyu = NullReplace.NInt(kenpoRow.NKenpoToukyu)
                    Me.txtKenpoHoushu.DBValue = hyojunHoushu
                    Me.tempHyojunHoushu = hyojunHoushu
                    Me.txtKenpoToukyu.DBValue = kenpoToukyu
                    kenpoRow = Nothing
                Next
            Else
                Me.txtKenpoToukyu.DBValue = 0
                kenpoToukyu = 0
                Me.txtKenpoHoushu.DBValue = 0
                Me.txtKenpoToukyu.DBValue = 0
            End If

            ' Tests tempHyojunHoushu, which the kenpo loop may already have replaced with a row
            ' amount. The kounen grade likewise ends as the last row's value, or 0.
            If NkyHyojunHoushuKounen1.Length > 0 And Not Me.tempHyojunHoushu = 0 Then
                '厚年等級
                nkyHyojunHoushuKounenDatas = NkyHyojunHoushuKounen1
                For i As Integer = 0 To nkyHyojunHoushuKounenDatas.Length - 1
                    kounenRow = nkyHyojunHoushuKounenDatas(i)
                    kounenToukyu = NullReplace.NInt(kounenRow.NKounenToukyu)
                    Me.txtKounenToukyu.DBValue = kounenToukyu
                    kounenRow = Nothing
                Next
            Else
                kounenToukyu = 0
                Me.txtKounenToukyu.DBValue = 0
            End If

            '標準報酬の変更内容をメモに表示
            If tempKenpoHoushu.CompareTo(Decimal.Zero) <> 0 AndAlso henkoGoHoushu.CompareTo(tempKenpoHoushu) <> 0 Then
                seiryuYmd = NullReplace.NStr(formatEndYmd)  '改訂年月日
                If Not "".Equals(seiryuYmd) Then
                    seiryuYmd = Me.EditYmd(du.ToJapaneseEra(formatEndYmd))
                End If
                hokenChoshuKbn = Me.NkyBasicInfoData(0).HokenChoshuKbn
                If "1".Equals(hokenChoshuKbn) = True Then
                    seiryuYmdDate = formatEndYmd
                    seiryuYmdDate = seiryuYmdDate.AddMonths(1)         '1ヶ月先
                    seiryuYmd = NullReplace.NStr(seiryuYmdDate)  '改訂年月日
                    If Not "".Equals(seiryuYmd) Then
                        seiryuYmd = Me.EditYmd(du.ToJapaneseEra(seiryuYmdDate))
                    End If
                End If
                Me.lblMemo.Text = "※ " + seiryuYmd + "から標準報酬が \" + kenpoHoushu.ToString(STR_FORMAT) + " から \" + Me.tempKenpoHoushu.ToString(STR_FORMAT) + " に変更されます。"
            End If
            '料率マスタを再取得し画面にセット。
            Me.SetRyoritsu()
            ' 料率のうち、上書きされていないものは自動設定
            If txtKenpoHokenryo.IsOverWrite = False Then
                txtKenpoHokenryo.DBValue = GetRyoritsu("1", hyojunHoushu)
                savedKenpoHokenryo = NullReplace.NStr(txtKenpoHokenryo.DBValue)
            End If
            If txtKaigoHokenryo.IsOverWrite = False Then
                txtKaigoHokenryo.DBValue = GetRyoritsu("2", hyojunHoushu)
                savedKaigoHokenryo = NullReplace.NStr(txtKaigoHokenryo.DBValue)
            End If
            ' Kounen ("3") and kikin ("4") pass the amount through makeHokenryou first, and are
            ' set to 0 when tempHyojunHoushu is zero.
            If txtKounenHokenryo.IsOverWrite = False Then
                If tempHyojunHoushu <> 0 Then
                    txtKounenHokenryo.DBValue = GetRyoritsu("3", makeHokenryou(hyojunHoushu))
                    savedKounenHokenryo = NullReplace.NStr(txtKounenHokenryo.DBValue)
                Else
                    txtKounenHokenryo.DBValue = 0
                    savedKounenHokenryo = NullReplace.NStr(txtKounenHokenryo.DBValue)
                End If
            End If
            If txtKikinKakekin.IsOverWrite = False Then
                If tempHyojunHoushu <> 0 Then
                    txtKikinKakekin.DBValue = GetRyoritsu("4", makeHokenryou(hyojunHoushu))
                    savedKikinKakekin = NullReplace.NStr(txtKikinKakekin.DBValue)
                Else
                    txtKikinKakekin.DBValue = 0
                    savedKikinKakekin = NullReplace.NStr(txtKikinKakekin.DBValue)
                End If
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 事業所証券ボタンクリック時にポップアップ表示するための関数となります。過去に標準報酬の累計表ポップアップ用で使用されていた
    ''' 機能を引用しております。
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btnJimushoHoken_Click(sender As Object, e As EventArgs) Handles btnJimushoHoken.Click

        Try

            '前回表示履歴がある場合
            If Not formHyojunHoshu Is Nothing Then
                formHyojunHoshu.Dispose()
                formHyojunHoshu.Close()
                formHyojunHoshu = Nothing
            End If

            '遷移先画面に渡すデータ
            nkyShainShahoDataHolder.ParmShainCode = Me.txtShainCode.Text
            nkyShainShahoDataHolder.ParmShainName = Me.lblShainName.Text
            nkyShainShahoDataHolder.ParmBukaName = Me.lblBukaName.Text

            ' The average remuneration comes from the first row of NkyShainToukyuRireki3Info, and
            ' falls back to heikinHoushu when that array is empty.
            If NkyShainToukyuRireki3Info.Length = 0 Then
                nkyShainShahoDataHolder.ParmHeikinHoushu = Me.heikinHoushu
            Else
                nkyShainShahoDataHolder.ParmHeikinHoushu = NullReplace.NDec(NkyShainToukyuRireki3Info(0).HeikinHoushu)
            End If

            nkyShainShahoDataHolder.ParmMikomiHoushuTsuka = Me.mikomiHoushuTsuka
            nkyShainShahoDataHolder.ParmMikomiHoushuGenbutsu = Me.mikomiHoushuGenbutsu

            If (formHyojunHoshu Is Nothing) Then
                formHyojunHoshu = New frmNkyHyojunHoshuDetail()
                ' The detail form gets the shared holder, and whatever estimated amounts the
                ' holder has afterwards are copied back below.
                FormController.Instance.ShowDialog(formHyojunHoshu, Me.ParentForm, nkyShainShahoDataHolder)
            End If

            ' 標準報酬累計表へ一旦セットする
            NkyShainToukyuRirekiInfo(0).NMikomiHoushuTsuka = nkyShainShahoDataHolder.ParmMikomiHoushuTsuka
            mikomiHoushuTsuka = NullReplace.NDec(NkyShainToukyuRirekiInfo(0).NMikomiHoushuTsuka)
            NkyShainToukyuRirekiInfo(0).NMikomiHoushuGenbutsu = nkyShainShahoDataHolder.ParmMikomiHoushuGenbutsu
            mikomiHoushuGenbutsu = NullReplace.NDec(NkyShainToukyuRirekiInfo(0).NMikomiHoushuGenbutsu)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

End Class
