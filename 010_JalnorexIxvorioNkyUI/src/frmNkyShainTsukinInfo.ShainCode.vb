' Drives one page of the parent frmNkyShainInfoInput: it lays out the page, validates and saves
' when the user leaves the page or steps to another record with F7 or F8, prints with F9, and
' handles typing or searching a 社員コード. Most handlers follow the same order. They move focus to
' btnAffirmation, run KomokuChk or ChkErr and CheckTsukinhiKbn, call PageSave, and only then act
' through the parent, which holds shainStatus, parKanriID and the shared input data. Handlers
' coordinate through shared fields: prmKanriID, errorFlag, popUpFlg, m_IsSettingValue, form and
' nkyShainSearchDataHolder. The read-only properties at the end filter cached datasets by
' prmKanriID, prmbukaCode or the business date.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Infragistics.Win.Misc
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Input
Imports System.Data

Partial Public Class frmNkyShainTsukinInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

    '*************************************************************************
    '' <summary>
    ''   【画面初期化処理】
    '' </summary>
    '*************************************************************************
    Private Sub frmNkyShainTsukinInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Exceptions in any step are shown and swallowed, so the page still opens with whatever
        ' layout was applied before the failure.
        Try
            'Sheetの初期化
            shtTsukinTeiki.Controller.InitSheet()
            shtTsukinTeiki.Controller.IsCellMoveOnTab = True
            shtTsukinTeiki.Controller.IsMoveOnTab = True

            '2026年度以前は通勤区分コンボの幅を拡張し、スクロールバー表示に変更する。
            If 2026 >= DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year Then
                'コンボのドロップダウン幅を拡張
                cboTsukinKbnID.DropDownWidth = 370
                ' This branch runs when the year of Komonsaki.FromJigyoNendo is at or below the
                ' fixed year in the condition. It widens both combos and column 4, then enlarges
                ' the grid and gives it a horizontal scrollbar. Later years keep the designer
                ' layout.
                cboHendoTsukinKbnID.DropDownWidth = 370
                '列の幅と文字を変更
                shtTsukinTeiki.ColumnHeaders(4).Value = "通勤区分(※)"
                ' The (※) header marker pairs with lblTsukinComment and lblAsterisk, which stay
                ' visible only in this branch. The widened column is why the grid below needs the
                ' horizontal scrollbar.
                shtTsukinTeiki.Columns(4).Width = 285
                'スクロールバーを表示
                dgdTsukinTeiki.Size = New System.Drawing.Size(734, 138)
                dgdTsukinTeiki.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal

            Else
                ' The header keeps no (※) marker in this case, so its asterisk and note labels are
                ' hidden.
                lblTsukinComment.Visible = False
                lblAsterisk.Visible = False
            End If
            'ラベルを非表示
            lblTsukinKbnComment.Visible = False


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    '*************************************************************************
    '' <summary>ページ選択前処理 </summary>
    '' <returns>判定結果 【真】エラーあり</returns>
    '' <remarks></remarks>
    '*************************************************************************
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' Returning True keeps the user on this page. The checks run in a fixed order: KomokuChk,
        ' CheckTsukinhiKbn, the errorFlag test, then ChkErr. The first failure returns before
        ' PageSave, so nothing is saved unless every check passes.
        Try
            'フォーカスを「確定」ボタンへ移す
            btnAffirmation.Focus()
            If Not KomokuChk() Then '④通勤情報チェック処理
                Return True
            End If

            ''20260401 概要　Jalnorex2027改修対応　↓

            '通勤費計算区分、通勤費入力区分チェック処理
            If Not CheckTsukinhiKbn() Then
                Return True
            End If

            'エラーすっきり処理
            If errorFlag = True Then
                ' A pending errorFlag blocks exactly one page change. It is reset here so the next
                ' attempt is judged afresh.
                errorFlag = False
                Return True
            End If

            'バリデートチェック後フォーカスを「確定」ボタンから外し、再度設定する
            btnAffirmation.Focus()

            'チェック処理
            If ChkErr() = False Then
                Return True
            End If

            ' PageSave is reached only after all four checks have passed.
            PageSave() '保存処理

            '社員検索画面が開かれていた場合閉じる
            '検索結果の状態を破棄する
            If Not form Is Nothing Then
                ' Dropping both the search form and its holder makes the next txtShainCode_Enter
                ' build a fresh form and a fresh holder.
                form.Dispose()
                form.Close()
                form = Nothing
                nkyShainSearchDataHolder = Nothing
            End If

            ' ActiveControl is tested after the second Focus call, so confirmation runs only if
            ' focus is still on btnAffirmation, the click flag is set and this is the last page.
            If (Me.ActiveControl Is btnAffirmation) AndAlso (IsAffirmationClick) AndAlso (IsLastPage) Then
                DoAffirmation() '確定処理
            End If

            '20260401 Jalnorex2027対応 Start
            grbTsukinhiCaution.Visible = False
            '20260401 Jalnorex2027対応 End

        Catch ex As Exception
            ' Any exception also blocks the page change by returning True.
            NkyCommon.ShowExceptionMessage(ex)
            Return True
        Finally
            ' The Finally block clears IsAffirmationClick on every path, including the early
            ' Returns, so one click counts for one attempt only.
            IsAffirmationClick = False
        End Try

    End Function
    '*************************************************************************
    ''' <summary>ページ選択後処理</summary>
    ''' <remarks></remarks>
    '*************************************************************************
    Protected Overrides Sub PageAfterSelect()
        Try
            'フォームロード処理
            FormLoad()

            isFlg = True

            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' Copies the parent's shainStatus onto the three option buttons and records it in
            ' lastShainSentaku. txtShainCode_Enter restores that value when a search under a new
            ' choice finds nothing. A value other than 0, 1 or 2 leaves the buttons and
            ' lastShainSentaku unchanged.
            Select Case frmNkyShainInfoInput.shainStatus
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

            '通勤距離欄へフォーカス設定
            txtTsukinKyori.Select()


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '*************************************************************************
    '' <summary>一つ前の社員へ処理</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub frmNkyShainTsukinInfo_F7KeyDown() Handles Me.F7KeyDown
        ' Moves to the previous record. Here ChkErr runs before CheckTsukinhiKbn, the reverse of
        ' PageBeforeSelect, and either failure leaves the current record unsaved and still
        ' displayed.
        Try
            'フォーカスを「確定」ボタンへ移す
            btnAffirmation.Focus()

            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            'チェックエラーの場合処理をしない
            If Not ChkErr() Then
                Exit Sub
            End If

            '20260401 Jalnorex2027対応 Start
            If Not CheckTsukinhiKbn() Then
                Exit Sub
            End If
            '20260401 Jalnorex2027対応 End

            ''保存
            PageSave()

            ' GetShainSentaku turns the option buttons into the selection the parent uses to pick
            ' the neighbour. The parent then updates parKanriID. Copying it into prmKanriID before
            ' ClearForm and FormLoad makes the reload use the new record's ID.
            frmNkyShainInfoInput.NkyShainInfo_F7KeyDown(frmNkyShainInfoInput.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))

            'フォームロードに必要なデータを取得しておく
            prmKanriID = frmNkyShainInfoInput.parKanriID

            '画面クリア
            ClearForm()

            'フォームロード処理
            FormLoad()

            '通勤距離欄へフォーカス設定
            txtTsukinKyori.Select()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '*************************************************************************
    '' <summary>一つ後の社員へ処理</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub frmNkyShainTsukinInfo_F8KeyDown() Handles Me.F8KeyDown
        ' Same sequence as the F7 handler, except that it calls the parent's
        ' NkyShainInfo_F8KeyDown. Keep the two handlers in step when changing either.
        Try
            'フォーカスを「確定」ボタンへ移す
            btnAffirmation.Focus()

            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            'チェックエラーの場合処理をしない
            If Not ChkErr() Then
                Exit Sub
            End If

            '20260401 Jalnorex2027対応 Start
            If Not CheckTsukinhiKbn() Then
                Exit Sub
            End If
            '20260401 Jalnorex2027対応 End

            '保存
            PageSave()

            frmNkyShainInfoInput.NkyShainInfo_F8KeyDown(frmNkyShainInfoInput.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))

            'フォームロードに必要なデータを取得しておく
            prmKanriID = frmNkyShainInfoInput.parKanriID

            '画面クリア
            ClearForm()

            'フォームロード処理
            FormLoad()

            '通勤距離欄へフォーカス設定
            txtTsukinKyori.Select()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '*************************************************************************
    '' <summary>帳票印刷処理</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub frmNkyShainTsukinInfo_F9KeyDown() Handles Me.F9KeyDown
        Dim ds As DataSet
        Dim infoCollection As OutputInfoCollection
        Dim inputForm As frmNkyShainInfoInput
        Dim reportController As ReportController

        Dim applyDate As String

        ' CheckTsukinhiKbn runs first here. If ChkErr then fails, the handler neither saves nor
        ' prints and shows no message of its own.
        Try
            'フォーカスを「確定」ボタンへ移す
            btnAffirmation.Focus()

            '20260401 Jalnorex2027対応 Start
            If Not CheckTsukinhiKbn() Then
                Exit Sub
            End If
            '20260401 Jalnorex2027対応 End

            If ChkErr() Then
                PageSave()

                ds = New DataSet()

                inputForm = CType(Me.ParentForm, frmNkyShainInfoInput)

                '帳票印刷処理に使用するデータテーブル(空で)を作成する。
                inputForm.MakeReportEmptyDataSet(ds)

                ' Writes the current record into the first row of table 0. MakeReportEmptyDataSet
                ' must therefore leave at least one row, or Rows(0) throws and the catch below
                ' shows the error.
                inputForm.SetRowDataToReportData(ds.Tables(0).Rows(0), prmKanriID, inputForm.NkyShainInfoInputData)


                'コントローラの初期化
                reportController = New ReportController(Me.ParentForm)

                infoCollection = New OutputInfoCollection

                ' GetApplyDate is given DBNull.Value, and its result is formatted as eight digits
                ' in year, month, day order. That string is the date passed to the report entry.
                applyDate = NkyCommon.GetApplyDate(DBNull.Value).ToString("yyyyMMdd")

                ' Registers the single report "NkyShainInfoEdit" with the prepared dataset.
                ' ReportStart then runs it as a preview.
                infoCollection.Add(UserContext, "NkyShainInfoEdit", 1, ReportSyurui.Print, ds, applyDate)

                '帳票印刷処理の呼び出し
                reportController.ReportStart(UserContext, OutputSyurui.Praview, PrintSyurui.Print, False, infoCollection, False, False)

                ' The dataset is disposed only after ReportStart has returned.
                ds.Dispose()
                ds = Nothing

                reportController = Nothing
                infoCollection = Nothing

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '*************************************************************************
    '' <summary>社員コードイベント</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub txtShainCode_Leave(sender As Object, e As System.EventArgs) Handles txtShainCode.Leave
        Dim dt As NkyShainInfoData

        ' errorFlag is cleared first, so an error recorded during earlier key handling does not
        ' block this check.
        Try

            'Key処理以後チェックされたエラーのすっきり処理
            errorFlag = False

            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' A blank or all-space code marks the box as an error and shows the message. On OK it
            ' puts Code back into the box and refocuses it. The handler then returns without
            ' running KomokuChk or recomputing the neighbour IDs.
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                '社員コード未入力の場合、エラーメッセージを表示
                txtShainCode.SetError()

                If UIUtil.ShowMessage(inputForm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                End If
                Exit Sub

            Else
                Dim myShainCode As String

                ' Only trailing spaces are removed, so leading spaces count toward the length used
                ' for padding.
                myShainCode = NullReplace.NStr(txtShainCode.DBValue).TrimEnd()
                '社員コード入力方式が「1」または「2」の場合
                If "1".Equals(syaYinNyuyokuKodoHosiki) OrElse "2".Equals(syaYinNyuyokuKodoHosiki) Then

                    '社員コードの長さが６桁未満の場合、先頭に"0"を詰める
                    If myShainCode.Length < 6 Then
                        ' Left-pads to six characters, but only when syaYinNyuyokuKodoHosiki is
                        ' "1" or "2". For "12" the length is 2, so i runs from 2 to 5, giving four
                        ' zeros and "000012". Codes of six or more characters are left as typed.
                        For i As Integer = myShainCode.Length To 5
                            myShainCode = "0" & myShainCode
                        Next

                        txtShainCode.DBValue = myShainCode

                    End If
                End If

            End If

            '共通チェック処理
            If Not KomokuChk() Then
                Exit Sub
            End If

            ' Compares the code in the box with row 0 of the parent's NkyShainInfoData. A
            ' different code loads that record through TxtShainCode_GotFocus. The same code just
            ' refreshes the list with GetShainListData(0). On both paths cugiKanriID and
            ' maeKanriID are then recomputed from prmKanriID and the option buttons.
            dt = inputForm.NkyShainInfoInputData.NkyShainInfoData

            Dim myRow As NkyShainInfoData.M_NkyShainInfoRow = CType(dt.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

            '前社員と現社員が異なったら
            If Not NullReplace.NStr(myRow.NShainCode).Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd) Then

                TxtShainCode_GotFocus() '次社員表示
                txtTsukinKyori.Select() '通勤距離欄へフォーカス設定

            Else
                '社員基本情報取得
                inputForm.GetShainListData(0)
            End If

            'Ctrl+→用ID取得
            cugiKanriID = inputForm.ProcessCigiShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            'Ctrl+←用ID取得
            maeKanriID = inputForm.ProcessMaeShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    '*************************************************************************
    '' <summary>社員コードイベント(フォーカス取得時の検索)</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub txtShainCode_Enter(sender As Object, e As System.EventArgs) Handles txtShainCode.Enter
        Dim consecutivelyInputFrom As frmNkyShainInfoInput
        Dim shainSearchResultData As NkyShainSearchResultData

        Dim ctl As ServiceGateway.NkyShainSearchBusinessLogicGW

        Dim buttonselect As Integer

        ' errorFlag and popUpFlg both suppress the search. popUpFlg covers focus returning from a
        ' pop-up, which would otherwise reopen the search.
        Try
            If errorFlag Then
                Exit Sub
            End If
            'ポップアップ表示からフォーカス復帰の場合処理しない
            If popUpFlg Then
                Exit Sub
            End If

            consecutivelyInputFrom = CType(Me.ParentForm, frmNkyShainInfoInput)

            'バリデートチェック
            If ChkErr() = False Then
                Exit Sub
            End If

            ''20260401 概要　Jalnorex2027改修対応　↓

            '通勤費計算区分、通勤費入力区分チェック処理
            If Not CheckTsukinhiKbn() Then
                Exit Sub
            End If
            'F7ボタン使用不可
            consecutivelyInputFrom.UclBaseFunctionControl.F7Enabled = False
            ' F7 and F8 are disabled and their captions blanked before saving and searching, so
            ' the user cannot step records meanwhile.
            consecutivelyInputFrom.UclBaseFunctionControl.F7KeyText = String.Empty
            'F8ボタン使用不可
            consecutivelyInputFrom.UclBaseFunctionControl.F8Enabled = False
            consecutivelyInputFrom.UclBaseFunctionControl.F8KeyText = String.Empty


            '保存
            PageSave()

            '社員選択の選択内容を保存
            If optShainSentaku1.Checked Then
                ' The Else branch also catches the case where no option is checked, so that case
                ' searches as selection 2.
                buttonselect = 0   '全社員
            ElseIf optShainSentaku2.Checked Then
                buttonselect = 1   '在社員
            Else
                buttonselect = 2   '退社員
            End If
            ' cugiKanriID is first taken from GetNextKanriID. It is recomputed through
            ' ProcessCigiShain only on the empty-result path below.
            cugiKanriID = consecutivelyInputFrom.GetNextKanriID(prmKanriID, buttonselect)

            If nkyShainSearchDataHolder Is Nothing Then
                ' The holder is reused across entries until PageBeforeSelect discards it. Fields
                ' not set below keep their earlier values, including ParmTsuki, ParmKai and
                ' ParmSanteiKaishiYm, which GetData reads.
                nkyShainSearchDataHolder = New NkyShainSearchDataHolder
            End If

            nkyShainSearchDataHolder.ParmBukaCodeFrom = consecutivelyInputFrom.parBukaCodeFrom
            nkyShainSearchDataHolder.ParmBukaCodeTo = consecutivelyInputFrom.parBukaCodeTo
            nkyShainSearchDataHolder.ParmSentakuKahi = "1"    '選択可否
            nkyShainSearchDataHolder.ParmyobiMotoGamenId = "frmNkyShainInfoInput"    '呼び元画面ID
            nkyShainSearchDataHolder.ParmYobiMotoTyp = "1" '呼び元処理区分

            ctl = New ServiceGateway.NkyShainSearchBusinessLogicGW()
            shainSearchResultData = ctl.GetData(UserContext,
                                                0, nkyShainSearchDataHolder.ParmYobiMotoTyp, buttonselect.ToString(),
                                                nkyShainSearchDataHolder.ParmBukaCodeFrom, nkyShainSearchDataHolder.ParmBukaCodeTo,
                                                nkyShainSearchDataHolder.ParmTsuki, nkyShainSearchDataHolder.ParmKai,
                                                nkyShainSearchDataHolder.ParmSanteiKaishiYm)

            ' An empty result shows a message only for selections 1 and 2, and selection 0 exits
            ' silently. Example: option 3 is chosen and no rows come back. The handler shows
            ' Nky_Err_TaishokuShainNotExist and re-checks the button stored in lastShainSentaku.
            ' It writes that value back to the parent's shainStatus, recomputes both neighbour IDs
            ' and exits without opening the search form.
            If shainSearchResultData.NkyShainInfoDataSet.Tables(0).Rows.Count = 0 Then
                '在籍データ、退職データが存在しない場合メッセージ出力し処理終了
                Select Case buttonselect
                    Case 1
                        UIUtil.ShowMessage(UserContext, "Nky_Err_ZaishokuShainNotExist", "", "", "", "", "", "")
                    Case 2
                        UIUtil.ShowMessage(UserContext, "Nky_Err_TaishokuShainNotExist", "", "", "", "", "", "")
                End Select

                Select Case lastShainSentaku
                    Case 0
                        optShainSentaku1.Checked = True
                    Case 1
                        optShainSentaku2.Checked = True
                    Case 2
                        optShainSentaku3.Checked = True
                End Select
                consecutivelyInputFrom.shainStatus = lastShainSentaku
                'Ctrl+→用ID取得
                cugiKanriID = consecutivelyInputFrom.ProcessCigiShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

                'Ctrl+←用ID取得
                maeKanriID = consecutivelyInputFrom.ProcessMaeShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

                Exit Sub
            End If

            ' The holder carries the list data, the selection as a string, this page as the
            ' NkyShainInfoInterface callback and the code box, so the search form can report its
            ' choice back here.
            nkyShainSearchDataHolder.ParmShainInfoList = consecutivelyInputFrom.NkyShainInfoInputData.ShainInfoInputData    '一覧用データ
            nkyShainSearchDataHolder.ParmTaisyoSyainKbn = NullReplace.NStr(buttonselect)      '在退職選択
            nkyShainSearchDataHolder.ParmInterface = Me
            nkyShainSearchDataHolder.ParmTxtShainCode = txtShainCode

            nkyShainSearchDataHolder.ParmFrmParent = CType(Me.ParentForm, FormBase)    '通常方式の呼び出し方では
            '使われなくなたので
            '何かでDummyとして設定。

            Dim frmParent As FormBase
            frmParent = CType(Me.ParentForm, FormBase)

            Dim frmChild As FormBase
            frmChild = form

            ' An existing search form is reused. Only the first entry creates one, and
            ' PageBeforeSelect disposes it.
            If form Is Nothing Then
                form = New frmNkyShainSearch
            End If
            form.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            frmChild = form
            frmChild.FormID = frmChild.Name
            frmChild.HelpID = frmChild.Name
            frmChild.DataHolder = nkyShainSearchDataHolder
            frmChild.IsModalDialog = True
            frmChild.SetFormOpenMode(FwkConst.FormOpenMode.Modal)
            If Not form Is Nothing Then
                frmChild.UserContext = FormController.Instance.Copy2NewUserContext(frmParent.UserContext)
            Else
                frmChild.UserContext = CType(UserContext, UserContextData)
            End If

            ' The form is opened with Show, so this handler returns without waiting for a choice.
            ' The parent is brought to the front and ShainInfoSelect receives the holder. When
            ' processMode is 1, the form is configured but not shown.
            If Not processMode = 1 Then
                form.Show()
                consecutivelyInputFrom.BringToFront()
                form.ShainInfoSelect(nkyShainSearchDataHolder)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '*************************************************************************
    '' <summary>社員コードのチェック</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub txtShainCode_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtShainCode.Validating
        Try
            ' e.Cancel is never set, so this handler only fills labels and never keeps focus in
            ' the box. A blank code leaves both labels as they were.
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                'データを設定せずに終了
                Exit Sub
            Else

                Dim consecutivelyInputFrom As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

                lblShainName.Text = consecutivelyInputFrom.GetShainName(NullReplace.NStr(txtShainCode.DBValue))
                ' The department name comes from the code looked up by prmKanriID, not from the
                ' typed code. Until prmKanriID changes, it reflects the record already loaded.
                lblBukaName.Text = consecutivelyInputFrom.GetBukaName(consecutivelyInputFrom.GetBukaCode(NullReplace.NStr(prmKanriID)))

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    '*************************************************************************
    '' <summary>通勤距離選択欄リーブイベント</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub txtTsukinKyori_Leave(sender As Object, e As EventArgs) Handles txtTsukinKyori.Leave
        ' The combo's items are rebuilt only when the text is non-blank and was edited. Resetting
        ' Modified means that leaving again without a new edit does not rebuild it.
        Try
            '値が変更されていれば通勤区分の選択をできるようにする
            If Not String.Empty.Equals(txtTsukinKyori.Text.TrimEnd) And txtTsukinKyori.Modified Then
                '通勤区分リストアイテムの設定処理
                CboTsukinKbnSelect()
                txtTsukinKyori.Modified = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '*************************************************************************
    '' <summary>駐車場代リーブイベント</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub txtChushajoDai_Leave(sender As Object, e As EventArgs) Handles txtChushajoDai.Leave
        ' Same rule as txtTsukinKyori_Leave: a non-blank, edited value rebuilds the combo items
        ' once per edit.
        Try
            '値が変更されていれば通勤区分の選択をできるようにする
            If Not String.Empty.Equals(txtChushajoDai.Text.TrimEnd) And txtChushajoDai.Modified Then
                '通勤区分リストアイテムの設定処理
                CboTsukinKbnSelect()
                txtChushajoDai.Modified = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    '*************************************************************************
    '' <summary>通勤費計算区分選択ラジオボタンの状態が変化したとき</summary>
    '' <remarks></remarks>
    '*************************************************************************
    Private Sub optTsukinhiKeisanKbn_CheckedChanged(sender As Object, e As EventArgs) _
        Handles optTsukinhiKeisanKbn1.CheckedChanged,
                optTsukinhiKeisanKbn2.CheckedChanged
        Try
            ' m_IsSettingValue suppresses the handler while values are loaded in code. Switching
            ' between the two buttons raises CheckedChanged on both, so
            ' SetTsukinhiInputAreaEnabled runs twice per user change.
            If m_IsSettingValue Then
                Exit Sub
            End If
            'ページの状態に応じて関連項目をEnabled又はDisabled
            SetTsukinhiInputAreaEnabled()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub chkHendoTsukinhiInputKbn_CheckedChanged(sender As Object, e As EventArgs)
        Try
            ' Uses the same m_IsSettingValue guard as the option-button handler.
            If m_IsSettingValue Then
                Exit Sub
            End If
            'ページの状態に応じて関連項目をEnabled又はDisabled
            SetTsukinhiInputAreaEnabled()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
End Sub

'20260401 概要　Jalnorex2027改修対応　↑

'定期支給月変更時の注意表示
Private Sub shtTsukinTeiki_ValueChanged(sender As Object, e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) _
Handles shtTsukinTeiki.ValueChanged
Try
' The caution runs only while changeableFlg is set and only for edits in column 1. Data for the
' comparison is fetched through the gateway with UserContext.ZennenNaibuID and row 0's
' ZennenKanriID.
If Me.changeableFlg Then
	Dim activePosition As Position = shtTsukinTeiki.ActivePosition

	If activePosition.Column = 1 Then
		Dim tmpNkyShainInfoServiceGateway = New ServiceGateway.NkyShainInfoInputBusinessLogicGW()
		Dim tsukinTeikiData = tmpNkyShainInfoServiceGateway.
			GetTsukinTeikiData(UserContext, UserContext.ZennenNaibuID, Me.nkyShainInfo.M_NkyShainInfo.Item(0).ZennenKanriID)

		activePosition = shtTsukinTeiki.ActivePosition
		Dim inputTsukinTeikiRowIndex = activePosition.Row

		' The edited row index must also exist in the fetched data. Rows beyond its count get no
		' caution.
		If tsukinTeikiData.M_NkyShainTsukinTeiki.Count > inputTsukinTeikiRowIndex Then
			Dim input_shikyuTsuki As Integer = NullReplace.NInt(tsukinTeikiData.M_NkyShainTsukinTeiki(inputTsukinTeikiRowIndex).TeikiShikyuTsuki)
			Dim input_tsukisu As Integer = NullReplace.NInt(tsukinTeikiData.M_NkyShainTsukinTeiki(inputTsukinTeikiRowIndex).TeikiTsukisu)

			Dim shikyuTsuki As Integer = NullReplace.NInt(shtTsukinTeiki.Controller.GetDBValue(New Position(1, inputTsukinTeikiRowIndex)))

			' The caution appears when the fetched values span past month 12 and the new month is
			' below their overflow. Example: TeikiShikyuTsuki 10 and TeikiTsukisu 6 give
			' 10+6-1=15, which exceeds 12, and an overflow of 10+6-12=4. A new value of 3 shows
			' the caution, while 4 or 5 does not. A blank cell reads as 0 and also shows it.
			If input_shikyuTsuki > 0 AndAlso
				Not shikyuTsuki.Equals(input_shikyuTsuki) AndAlso
				input_shikyuTsuki + input_tsukisu - 1 > 12 AndAlso
				input_shikyuTsuki + input_tsukisu - 12 > shikyuTsuki Then

				' Only this handler makes grbTsukinhiCaution visible. PageBeforeSelect hides it
				' again after a successful save.
				grbTsukinhiCaution.Visible = True
			End If
		End If
	End If
End If
Catch ex As Exception
NkyCommon.ShowExceptionMessage(ex)
End Try
End Sub
'20260401 概要　Jalnorex2027改修対応　↑

'通勤区分のコンボロジック改善 2021/02/16 start
'社員選択1
Private Sub optShainSentaku1_Click(sender As Object, e As EventArgs) Handles optShainSentaku1.Click
Try
' Moving focus to txtShainCode raises txtShainCode_Enter, which saves and searches under the new
' choice. Clicking the option that matches the parent's shainStatus does nothing. The handlers for
' options 2 and 3 follow the same rule with values 1 and 2.
Dim consecutivelyInputFrom As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
'社員選択が異なる場合にだけ処理する
If Not consecutivelyInputFrom.shainStatus = 0 Then
	txtShainCode.Focus()
End If

Catch ex As Exception
NkyCommon.ShowExceptionMessage(ex)
End Try
End Sub
'社員選択2
Private Sub optShainSentaku2_Click(sender As Object, e As EventArgs) Handles optShainSentaku2.Click
Try
Dim consecutivelyInputFrom As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
'社員選択が異なる場合にだけ処理する
If Not consecutivelyInputFrom.shainStatus = 1 Then
	txtShainCode.Focus()
End If

Catch ex As Exception
NkyCommon.ShowExceptionMessage(ex)
End Try
End Sub
'社員選択3
Private Sub optShainSentaku3_Click(sender As Object, e As EventArgs) Handles optShainSentaku3.Click
Try
Dim consecutivelyInputFrom As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
'社員選択が異なる場合にだけ処理する
If Not consecutivelyInputFrom.shainStatus = 2 Then
	txtShainCode.Focus()
End If

Catch ex As Exception
NkyCommon.ShowExceptionMessage(ex)
End Try
End Sub
'通勤区分のコンボロジック改善 2021/02/16 end

'20260401 概要　Jalnorex2027改修対応　↓
'起算月アクティブ処理
Private Sub cboHendoTsukinKbnID_KeyExit(sender As Object, e As KeyExitEventArgs) _
Handles txtTsukinhi.KeyExit,
	txtTsukinhiJyogen.KeyExit,
	cboTsukinhiKoumoku.KeyExit,
	cboHendoTsukinKbnID.KeyExit
Try
Dim isActivePosInitializable As Boolean = False

' Select Case True takes the first true case. When optTsukinhiKeisanKbn1 is checked, a Ctrl+Tab
' exit from any of the four controls qualifies. With option 2, only an exit from
' cboHendoTsukinKbnID qualifies.
Select Case True
	Case optTsukinhiKeisanKbn1.Checked
		isActivePosInitializable = True
	Case optTsukinhiKeisanKbn2.Checked AndAlso
		cboHendoTsukinKbnID.Focused
		isActivePosInitializable = True
End Select

If e.Key = ExitKeys.Ctrl_Tab Then
	If isActivePosInitializable Then
		' Ctrl+Tab then lands on the first cell of the sheet rather than on the cell used last.
		shtTsukinTeiki.ActivePosition = New Position(0, 0)
	End If
End If
Catch ex As Exception
NkyCommon.ShowExceptionMessage(ex)
End Try
End Sub
'20260401 概要　Jalnorex2027改修対応　↑

    '*************************************************************************
    '' <summary>管理IDに該当する社員情報</summary>
    '*************************************************************************
    Private ReadOnly Property ShainInfoData() As NkyShainInfoData.M_NkyShainInfoRow()
        Get
            ' Returns the rows of nkyShainInfo whose KANRIID matches prmKanriID as text. The array
            ' is empty when nothing matches.
            Return CType(nkyShainInfo.M_NkyShainInfo.Select("KANRIID = '" & prmKanriID & "'"), NkyShainInfoData.M_NkyShainInfoRow())
        End Get
    End Property

    '*************************************************************************
    '' <summary>給与勤怠項目(予約項目)</summary>
    '*************************************************************************
    Private ReadOnly Property KyuyoKintaiYoyakuData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' KOUMOKUKBN '1' items in use are split into two properties by whether
            ' KOUMOKUZOKUSEICODE is null. This one takes non-null codes sorted by that code, and
            ' KyuyoKintaiYuzaData takes the null ones sorted by HyojiJunjo.
            Dim condition As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NOT NULL AND KOUMOKUUSEFLG = TRUE"
            Return CType(nkyKyuyoKintai.M_NkyKyuyoKintai.Select(condition, "KoumokuZokuseiCode"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    '*************************************************************************
    '' <summary>給与勤怠項目(ユーザー項目)</summary>
    '*************************************************************************
    Private ReadOnly Property KyuyoKintaiYuzaData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            Dim condition As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NULL AND KOUMOKUUSEFLG = TRUE"
            Return CType(nkyKyuyoKintai.M_NkyKyuyoKintai.Select(condition, "HyojiJunjo"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    '*************************************************************************
    '' <summary>業務日付時点で有効な通勤区分</summary>
    '*************************************************************************
    Private ReadOnly Property TsukinKbnData() As NkyTsukinKbnData.M_NkyTsukinKbnRow()
        Get
            ' Overwrites the gyomuDate field on every read, so other code that uses gyomuDate sees
            ' the adjusted value afterwards.
            Me.gyomuDate = UserContext.GyomuDate.ToString("yyyyMMdd")
            ' Dates are compared as yyyyMMdd strings, which sort in date order. A business date on
            ' or before the fixed cutoff is raised to the fixed start value, so earlier dates
            ' always select the categories valid from that start.
            If "20260331" >= gyomuDate Then
                gyomuDate = "20260401"
            End If
            ' Keeps categories whose StartYmd to EndYmd range includes gyomuDate at both ends,
            ' sorted by HyojiJunjo for display order.
            Return CType(nkyTsukinKbn.M_NkyTsukinKbn.Select("StartYmd <= '" & gyomuDate & "' AND EndYmd >= '" & gyomuDate & "'", "HyojiJunjo"), NkyTsukinKbnData.M_NkyTsukinKbnRow())
        End Get
    End Property

    '*************************************************************************
    '' <summary>管理IDに該当する通勤定期情報</summary>
    '*************************************************************************
    Private ReadOnly Property ShainTsukinTeikiData() As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow()
        Get
            ' Sorting by TsukinTeikiID fixes the row order, which the sheet's row indexes are
            ' matched against.
            Return CType(nkyShainTsukinTeiki.M_NkyShainTsukinTeiki.Select("KanriID = '" & prmKanriID & "'", "TsukinTeikiID"), NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow())
        End Get
    End Property

    '*************************************************************************
    '' <summary>部課コードに該当する部課情報</summary>
    '*************************************************************************
    Private ReadOnly Property nkyBuka() As NkyBukaData.M_NkyBukaRow()
        Get
            ' Returns the department rows whose BukaCode equals prmbukaCode. The array is empty
            ' when nothing matches.
            Return CType(bukaData.M_NkyBuka.Select("BukaCode = '" & prmbukaCode & "'"), NkyBukaData.M_NkyBukaRow())
        End Get
    End Property
End Class
