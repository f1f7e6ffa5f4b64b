' Runs the dependent-information page inside the parent employee input form: one-time setup on
' load, data load and display on page entry, validate-and-save on page exit, and the F5, F7, F8,
' F9 and F11 keys. Load sets up the dependent sheet's editors and shows, hides or relabels
' controls according to the client's starting fiscal year (UserContext.Komonsaki.FromJigyoNendo).
' F7, F8 and F9 all start with ValidatedShainFuyoInfo and then PageSave, and stop if either fails.
' F7 and F8 then clear the sheet, let the parent move to another employee, and reload through the
' same GetPageData, ChangeBirthdayDisplay, SetPageData and SetPageControl sequence that
' PageAfterSelect uses. F11 deletes a dependent row and keeps fuyoNumberIDList aligned with the
' ten sheet rows. Sheet editing is opened with SheetEditStrat and closed by SheetEditEnd in
' Finally blocks.
#Region " Imports "

Option Explicit On

Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine

#End Region

''' <summary>社員扶養情報入力</summary>
Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase

#Region " 宣言 "
    ' 扶養氏名のふりがな変換用クラス
#End Region

#Region " 初期化 "
    ''' <summary>画面ロード</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShainFuyoInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception goes to the common handler, so a failure part way through leaves the later
        ' settings (eras, labels, dropdowns, column visibility) unapplied.
        Try
            ' マイナンバー項目の表示可否設定
            MyNumberSetEnabale()

            ' シート初期化
            shtFuyoSha.Controller.InitSheet()
            ' タブでのセル移動許可
            shtFuyoSha.Controller.IsCellMoveOnTab = True
            shtFuyoSha.Controller.IsMoveOnTab = True

            '年号(AUTOに)
            dUtil = New DateUtil
            ' The default era name and number come from the last entry of the era collection
            ' (index Count - 1). An empty collection makes that index -1, and the exception is
            ' caught below.
            m_DefaultEra = dUtil.JapaneseEraInfoCollectionInfo(dUtil.JapaneseEraInfoCollectionCount - 1).Name
            m_DefaultEraNumber = dUtil.JapaneseEraInfoCollectionInfo(dUtil.JapaneseEraInfoCollectionCount - 1).EraNumber

            ' One non-editable editor listing every era name is built here and shared by column 7
            ' of all ten rows, so the era is chosen from the list and cannot be typed.
            Dim Nebox As New GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor
            Nebox.Editable = False
            Dim i As Integer
            For i = 0 To dUtil.JapaneseEraInfoCollectionCount - 1
                Nebox.Items.Add(dUtil.JapaneseEraInfoCollectionInfo(i).Name)
            Next

            '2011年から
            If 2010 < UserContext.Komonsaki.FromJigyoNendo.Year Then
                ' The total label is renamed only for fiscal years from 2011 on. For 2010 or
                ' earlier the designer text stays.
                lblFuyoTotal.Text = "(源泉)控除対象扶養数"

            End If

            '2010年（平成22年）までは非表示
            If UserContext.Komonsaki.FromJigyoNendo.Year < 2011 Then
                ' This test uses the same 2010/2011 boundary as the relabelling above, so the
                ' three labels are visible exactly when the new label text is used.
                lblNensyoNinzu1.Visible = False
                lblNensyoNinzu2.Visible = False
                lblNensyoNinzu3.Visible = False
            End If

            ' Builds one shared non-editable editor from the items of column 15's row-0 dropdown.
            ' FUYOSHA_SUMMARY_NENSYO is left out when the fiscal year is 2010 or earlier. Example:
            ' in fiscal year 2010 that item is skipped, and in 2011 every item is copied. CType
            ' throws if that cell's editor is not a ComboBoxEditor.
            Dim Ysboxform As New GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor
            Ysboxform.Editable = False
            For Each YSType As String In CType(shtFuyoSha(15, 0).Editor, GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor).Items
                If YSType.Equals(FUYOSHA_SUMMARY_NENSYO) Then
                    If Not YSType.Equals(FUYOSHA_SUMMARY_NENSYO) Then
                        Continue For
                    ElseIf 2010 >= UserContext.Komonsaki.FromJigyoNendo.Year Then
                        Continue For
                    End If
                End If
                Ysboxform.Items.Add(YSType)
            Next

            ' Rows 0 to 9 are set here, which matches the ten-row limit and the row-9 reset used
            ' by F11. Columns 3 and 4 take the numberLabelEnabled and numberButtonEnabled values
            ' as they stand after MyNumberSetEnabale has run.
            For i = 0 To 9
                shtFuyoSha(4, i).Enabled = numberButtonEnabled
                shtFuyoSha(3, i).Enabled = numberLabelEnabled
                shtFuyoSha(15, i).Editor = Ysboxform
                ' 年号変更処理追加
                shtFuyoSha(7, i).Editor = Nebox
            Next

            ' 氏名のルビ変換設定
            ' 扶養氏名入力欄
            fuyoNameFurigana = New GrapeCity.Win.ElTabelle.ImeHandler()
            ' 配偶者氏名入力欄
            haiNameFurigana.SetCausesImeEvent(txtHaiName, True)
            haiNameFurigana.SetImeSentenceMode(txtHaiName, GrapeCity.Win.Input.ImeSentenceMode.Automatic)
            ' The handler subscribed to ResultString is the sheet's own Ime handler, so name
            ' conversions typed in the sheet reach fuyoNameFurigana_ResultString. Each Load adds
            ' one subscription.
            fuyoNameFurigana = shtFuyoSha.Ime
            AddHandler fuyoNameFurigana.ResultString, AddressOf fuyoNameFurigana_ResultString

            ' Widow / single-parent choices depend on the year. From 2023 there are three items
            ' with values 0, 1 and 4. From 2020 to 2022 there are five items, values 0 to 4.
            ' Before 2020 the designer items are kept. Example: fiscal year 2021 gets the
            ' five-item list, which includes values 2 and 3.
            If 2023 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                Me.cboHonKafuKbn.Items.Clear()
                Me.cboHonKafuKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当しない", Nothing, "0", Color.Transparent, True, Color.Empty, Nothing, True))
                Me.cboHonKafuKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(0, Nothing, "寡婦", Nothing, "1", Color.Transparent, True, Color.Empty, Nothing, True))
                Me.cboHonKafuKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(0, Nothing, "ひとり親", Nothing, "4", Color.Transparent, True, Color.Empty, Nothing, True))
                Me.lblHonKafuKbn.Visible = False
                Me.lblHonKafuKbn2020.Visible = True
                Me.lblHonHItorioya.Visible = True
            Else
                ' The 2020 to 2022 branch shows the same pair of labels as 2023 and later. Only
                ' the item list differs.
                If 2020 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                    Me.cboHonKafuKbn.Items.Clear()
                    Me.cboHonKafuKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当しない", Nothing, "0", Color.Transparent, True, Color.Empty, Nothing, True))
                    Me.cboHonKafuKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(0, Nothing, "寡婦", Nothing, "1", Color.Transparent, True, Color.Empty, Nothing, True))
                    Me.cboHonKafuKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(0, Nothing, "ひとり親（旧特別寡婦）", Nothing, "2", Color.Transparent, True, Color.Empty, Nothing, True))
                    Me.cboHonKafuKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(0, Nothing, "ひとり親（旧寡夫）", Nothing, "3", Color.Transparent, True, Color.Empty, Nothing, True))
                    Me.cboHonKafuKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(0, Nothing, "ひとり親", Nothing, "4", Color.Transparent, True, Color.Empty, Nothing, True))
                    Me.lblHonKafuKbn.Visible = False
                    Me.lblHonKafuKbn2020.Visible = True
                    Me.lblHonHItorioya.Visible = True
                Else
                    ' Before 2020 only the original label shows, and the two newer labels are
                    ' hidden.
                    Me.lblHonKafuKbn.Visible = True
                    Me.lblHonKafuKbn2020.Visible = False
                    Me.lblHonHItorioya.Visible = False
                End If
            End If


            'Ｆ12で確認しないようにする
            btnAffirmation.MoveShiftEnter = False

            '----------
            If Not DirectCast(Me.ParentForm, frmNkyShainInfoInput).NkyShainInfoInputData.NkyBasicInfoData.M_NkyBasicInfo(0).TeigakuGenzeiKbn Then
                '定額減税
                chkSpecialKojoTaishoKbn.Visible = False
                ' The whole special-deduction group is hidden together when the parent's basic
                ' info has TeigakuGenzeiKbn false. The DirectCast just above throws if the parent
                ' is not frmNkyShainInfoInput.
                lblSpecialKojoGaku.Visible = False
                txtSpecialKojoGaku.Visible = False
                lblSpecialKojoZan.Visible = False
                txtSpecialKojoZan.Visible = False
            End If
            '----------

            ' 非居住者対応
            ' 2026年から表示
            If 2025 < UserContext.Komonsaki.FromJigyoNendo.Year Then
                ' 国外扶養家族人数を表示
                shtFuyoSha.Columns(16).Hidden = False
            Else
                ' 国外扶養家族人数を非表示
                shtFuyoSha.Columns(16).Hidden = True
            End If
            '----------

        Catch ex As Exception
            ' 共通例外ハンドラー
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>ページ選択前処理（ページを離れる前に発生）</summary>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' Every failure path returns True. A pass that runs to the end without a Return gives the
        ' Boolean default, False.
        Try
            ' すべてのコントロールからフォーカスを外す
            If Not Me.ActiveControl Is Nothing AndAlso Not Me.ActiveControl.Name.Equals(AffermButton.Name) Then
                ' Focus moves to the confirm button unless the active control has AffermButton's
                ' name. This makes the control being edited lose focus and validate its value
                ' before the checks run.
                btnAffirmation.Focus()
            End If

            ' 必須チェック（エラーの場合、ここを抜ける）
            If Not KomokuChk() Then
                ' The two checks return opposite senses: KomokuChk returns True on success, while
                ' PageCheck returns True on error.
                Return True
            End If

            ' ページ情報のチェック（エラーの場合、ここを抜ける）
            If PageCheck() Then
                Return True
            End If
            ' elDateErrFlag is set outside this method. While it is set, nothing is saved and the
            ' method returns True.
            If Not elDateErrFlag Then

                ' ページデータの更新処理
                If ValidatedShainFuyoInfo() Then
                    ' ページデータの保存処理
                    PageSave()
                Else
                    Return True
                End If
                ' 保持データの破棄処理
                If Not form Is Nothing Then
                    ' The held search form and nkyShainSearchDataHolder are released only after a
                    ' successful save. If validation fails, they are kept.
                    form.Dispose()
                    form.Close()
                    form = Nothing
                    nkyShainSearchDataHolder = Nothing
                End If

            Else
                ' 必須チェック（エラーの場合、ここを抜ける）
                Return True
            End If


            ' ファンクションキーの制御
            SetFunctionKey(False, KeyType.All)
            ' The confirmation runs only when leaving was started by a confirm-button click, focus
            ' is still on that button, and this is the last page.
            If Me.ActiveControl Is btnAffirmation AndAlso IsAffirmationClick Then
                If IsLastPage Then
                    ' 確定しますかを表示する
                    DoAffirmation()
                End If
            End If

        Catch ex As Exception
            ' 共通例外ハンドラー
            NkyCommon.ShowExceptionMessage(ex)
            Return True
        Finally
            ' Resetting the click flag in Finally means one click is used up whether leaving
            ' succeeds, fails or throws.
            IsAffirmationClick = False
        End Try

    End Function

#End Region

#Region " 初期表示 "
    ''' <summary>ページ選択後の処理</summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()

        ' The order of calls below matters: data is fetched, then the birthday display mode is
        ' set, then data is shown, then control states are applied on top of the shown data.
        Try
            Dim parForm As frmNkyShainInfoInput = Me.ParentForm

            ' シートの入力を有効にする
            NkyCommon.SheetEditStrat(Nothing, shtFuyoSha)
            ' F6を無効にする
            parForm.UclBaseFunctionControl.F6Enabled = False
            ' F6 is disabled and its caption cleared every time this page is entered.
            parForm.UclBaseFunctionControl.F6KeyText = String.Empty

            ' 選択データを取得します
            GetPageData()
            ' 生年月日表示を設定します
            ChangeBirthdayDisplay()

            ' データを表示します。
            SetPageData()

            ' コントロールの状態を設定します。
            SetPageControl()

            'v07-25 2011/09専用対応
            If sheetChangeFlg = False Then
                'シート幅を当月給与幅と同じにする
                pnlFuyoInfo.Visible = False
                '幅を設定する時にシートコントロールが効かないのでシート化の幅を設定
                With shtFuyoSha.Parent
                    ' Adds 194 pixels to the sheet's container and the top and bottom lines, and
                    ' shifts the right line by the same amount. sheetChangeFlg makes this happen
                    ' once per form instance. Example: a width of 800 becomes 994 on first entry
                    ' and stays 994 on later entries.
                    .Width += 194
                End With
                With linTop
                    .Width = .Width + 194
                End With
                With linBottom
                    .Width = .Width + 194
                End With
                With linRight
                    .Location = New System.Drawing.Point(linRight.Location.X + 194, linRight.Location.Y)
                End With
                sheetChangeFlg = True
            End If
            '-------------

            If NkyCommon.ProcessMode.Insert = processMode Then
                ' Insert mode locks the employee code and the three selection options, and Update
                ' mode unlocks them. Any other mode leaves them unchanged.
                txtShainCode.ReadOnly = True
                txtShainCode.BackColor = Color.FromArgb(&HDC, &HD2, &HFF)
                optShainSentaku1.Enabled = False
                optShainSentaku2.Enabled = False
                optShainSentaku3.Enabled = False
            ElseIf NkyCommon.ProcessMode.Update = processMode Then
                txtShainCode.BackColor = Color.FromArgb(&HFF, &HFF, &HC0)
                txtShainCode.ReadOnly = False
                optShainSentaku1.Enabled = True
                optShainSentaku2.Enabled = True
                optShainSentaku3.Enabled = True
            End If

            '扶養数表示（常にオン）
            chkFuyosuHyoji.Checked = True
            Dim i As Integer
            ' Column 1 of each row takes FuyoshaSummary from the same row index of the calc
            ' result's first table. That table needs at least MaxRows rows, or Rows(i) throws.
            For i = 0 To shtFuyoSha.MaxRows - 1
                shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoshaSummary"), False, False, "オーバーフローが発生しました。")
            Next
            ' The parent's shainStatus of 0, 1 or 2 picks the option button and records
            ' lastShainSentaku. Any other value leaves both unchanged.
            Select Case parForm.shainStatus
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
            ' getFuyoCount runs once per set of reCalcFlg, and the flag is cleared straight after.
            If (reCalcFlg = True) Then
                getFuyoCount()
                reCalcFlg = False
            End If

            'v09-00 特定支出控除
            Call UpdateSpecialKojo()

        Catch ex As Exception
            ' 共通例外ハンドラー
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' シートの入力を無効にする
            NkyCommon.SheetEditEnd(shtFuyoSha, True)
        End Try

    End Sub

#End Region

#Region " F5 "
    ''' <summary>共通メニューでのF5キー押下時、のちのちはスーパークイックメニューのF5キーも含む</summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainFuyoInfo_F5KeyDown() Handles Me.F5KeyDown

        ' F5 calls UwakagiChange(False). Any exception goes to the common handler.
        Try
            UwakagiChange(False)

        Catch ex As Exception
            ' 共通例外ハンドラー
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "F7"
    ''' <summary>他の社員情報を表示する事ができる</summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub frmNkyShainFuyoInfo_F7KeyDown() Handles Me.F7KeyDown

        ' On failure, validation and save exit before the sheet is cleared, so the current
        ' employee's data stays on screen. Finally still ends sheet editing after Exit Sub.
        Try

            Dim parForm As frmNkyShainInfoInput

            ' Focus moves to the confirm button first, so the cell or control being edited is
            ' committed before validation.
            btnAffirmation.Focus()
            ' シートの入力を有効にする
            NkyCommon.SheetEditStrat(Nothing, shtFuyoSha)
            parForm = Me.ParentForm

            ' ページデータのチェック処理
            If Not ValidatedShainFuyoInfo() Then
                Exit Sub
            End If

            'データ更新の有無チェック処理
            If Not PageSave() Then
                Exit Sub
            End If

            ' データの取得ができたときのみ以下の処理を実施する

            ' シートのクリア
            shtFuyoSha.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, shtFuyoSha.MaxColumns - 1, shtFuyoSha.MaxRows - 1))

            '前の社員の処理を行う(ウィンドウ制御)
            parForm.NkyShainInfo_F7KeyDown(parForm.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))

            ' kanriID is refreshed from the parent after its navigation and before GetPageData
            ' runs, so the reload reads the newly selected ID.
            kanriID = parForm.parKanriID

            ' 選択データを取得します
            GetPageData()
            ' 生年月日表示を設定します
            ChangeBirthdayDisplay()

            ' データを表示します。
            SetPageData()

            ' コントロールの状態を設定します。
            SetPageControl()

            ' After the reload, focus lands on the dependent count field.
            txtFuyosu.Focus()


        Catch ex As Exception
            ' 共通例外ハンドラー
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' シートの入力を無効にする
            NkyCommon.SheetEditEnd(shtFuyoSha, False)
        End Try

    End Sub
#End Region

#Region "F8"
    ''' <summary>共通メニューでのF8キー押下時、のちのちはスーパークイックメニューのF8キーも含む</summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub frmNkyShainFuyoInfo_F8KeyDown() Handles Me.F8KeyDown

        ' Same sequence as F7, except that the parent's F8 navigation is called. A failed
        ' validation or save keeps the current employee.
        Try

            Dim parForm As frmNkyShainInfoInput

            btnAffirmation.Focus()
            ' シートの入力を有効にする
            NkyCommon.SheetEditStrat(Nothing, shtFuyoSha)
            parForm = Me.ParentForm

            ' ページデータのチェック処理
            If Not ValidatedShainFuyoInfo() Then
                Exit Sub
            End If

            'データ更新の有無チェック処理
            If Not PageSave() Then
                Exit Sub
            End If

            ' シートのクリア
            shtFuyoSha.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, shtFuyoSha.MaxColumns - 1, shtFuyoSha.MaxRows - 1))

            '次の社員の処理を行う(ウィンドウ制御)
            parForm.NkyShainInfo_F8KeyDown(parForm.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))

            ' As in F7, kanriID must be read after the parent's navigation and before GetPageData.
            kanriID = parForm.parKanriID

            ' 選択データを取得
            GetPageData()
            ' 年月表示を設定します
            ChangeBirthdayDisplay()

            ' データを表示します。
            SetPageData()

            ' コントロールの状態を設定します。
            SetPageControl()

            ' Focus returns to the dependent count field once the next employee is shown.
            txtFuyosu.Focus()

        Catch ex As Exception
            ' 共通例外ハンドラー
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' シートの入力を無効にする
            NkyCommon.SheetEditEnd(shtFuyoSha, False)
        End Try

    End Sub

#End Region

#Region "F9"

    ''' <summary>帳票出力ショートカットキー押下時の処理</summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainFuyoInfo_F9KeyDown() Handles Me.F9KeyDown

        ' Printing happens only after the page validates and saves, so the report is built from
        ' the saved state.
        Try
            Dim output As OutputInfoCollection
            Dim report As ReportController
            Dim parForm As frmNkyShainInfoInput = Me.ParentForm
            btnAffirmation.Focus()

            ' ページデータのチェック処理
            If Not ValidatedShainFuyoInfo() Then
                Exit Sub
            End If

            'データ更新の有無チェック処理
            If Not PageSave() Then
                Exit Sub
            End If

            ' 出力設定
            SetFuyoInfo(True, False)

            ' 一覧表dataset生成
            Dim ds As New DataSet
            ' The parent builds an empty report dataset, and row 0 of its first table is then
            ' filled for this kanriID. If that row is missing, Rows(0) throws and the exception is
            ' caught below.
            parForm.MakeReportEmptyDataSet(ds)
            parForm.SetRowDataToReportData(ds.Tables(0).Rows(0), kanriID, parForm.NkyShainInfoInputData)

            ' 出力情報生成
            report = New ReportController(Me.ParentForm)
            output = New OutputInfoCollection
            ' The print date comes from GetApplyDate called with DBNull.Value and is formatted
            ' with STR_FORMATYMD.
            Dim formatYMDstr As String = NkyCommon.GetApplyDate(DBNull.Value).ToString(STR_FORMATYMD)
            ' One output entry with a count of 1 is added for the banner report.
            output.add(UserContext, PRINT_CLASSNAME, 1, ReportSyurui.ZantenBanner, ds, formatYMDstr)

            ' 出力開始
            report.ReportStart(UserContext, OutputSyurui.Banner, PrintSyurui.Banner, False, output, False, False)

            ' 後処理
            ds.Dispose()
            ' The dataset is disposed before its reference is cleared.
            ds = Nothing

            report = Nothing
            output = Nothing

        Catch ex As Exception
            ' 共通例外ハンドラー
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "Ctrl+F11 扶養者行削除"

    ''' <summary>扶養行削除</summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub frmNkyShainFuyoInfo_F11KeyDown() Handles Me.F11KeyDown

        Try
            Dim rowPosition As Integer
            Dim rowCount As Integer
            Dim result As Integer

            ' マイナンバー利用権限チェック
            If fuyoNumberIDList(shtFuyoSha.ActivePosition.Row) <> 0 Then
                ' A nonzero ID in fuyoNumberIDList for the active row marks My Number data. Users
                ' without CanUseMyNumberInput are refused before the delete confirmation is shown.
                If Not CanUseMyNumberInput Then
                    '「マイナンバー情報」を削除する権限がありません。
                    UIUtil.ShowMessage(UserContext, "Nky_Err_DeleteMyNumber", "Name", "扶養者", "", "", "", "")
                    Exit Sub
                End If
            End If

            '実行確認を行う
            If UIUtil.ShowMessage(UserContext, ERR_NKY_CON_FUYODELETE, "", "", "", "", "", "") = DialogResult.Yes Then

                ' アクティブ列の補正
                If shtFuyoSha.ActivePosition.Column = 17 Then
                    ' Before deleting, an active cell in column 17 moves to column 18.
                    shtFuyoSha.ActivePosition = New GrapeCity.Win.ElTabelle.Position(18, shtFuyoSha.ActivePosition.Row)
                End If


                If shtFuyoSha.ActivePosition.Column = 16 Then
                    ' An active cell in column 16 moves to column 6 before the delete.
                    shtFuyoSha.ActivePosition = New GrapeCity.Win.ElTabelle.Position(6, shtFuyoSha.ActivePosition.Row)
                End If

                '削除開始位置(行数)を取得する。
                rowPosition = shtFuyoSha.ActivePosition.Row

                ' 氏名セルがアクティブな場合、氏名を保持する
                If shtFuyoSha.ActivePosition.Column = 0 Then
                    ' The name is kept only when the name column (0) is active.
                    saveName = shtFuyoSha.ActiveCell.Text
                End If

                '行削除
                result = NkyCommon.DeleteFlexibleRow(btnAffirmation, shtFuyoSha, 1, 10, True, 0)

                '実行行数を取得できなかった場合、関数を抜ける。
                If result = -1 Then
                    ' A result of -1 from the row delete means no row was processed. The method
                    ' exits before the ID list or the sheet are changed.
                    Exit Sub

                End If

                'システム計算ロジックのパラメータに値を設定する
                fuyoNumberIDList.RemoveAt(rowPosition)
                ' Removing the deleted row's ID and appending 0 keeps the list the same length as
                ' the ten rows. Example: IDs [5, 7, 0, …] with row 0 deleted become [7, 0, …, 0].
                fuyoNumberIDList.Add(0)
                EditFuyoshaCalcLogicPara(3, 0, 0, 0)

                ' Row 9, the last row, gets its hidden columns 15 to 19 reset to 0 in the sheet,
                ' and the matching fields are reset in its data row, together with a null My
                ' Number ID.
                With ShainFuyoshaData(9)
                    ' 扶養マイナンバーID項目は空文字（Null値）を設定
                    .SetFuyoMyNumberIDNull()

                    ' クリアデータを未使用区分の"0"に変更
                    shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(15, 9), 0, False, False, "オーバーフローが発生しました。") ' 年少者区分
                    ' The year-based summary field goes back to "0", matching the cell just reset.
                    .NFuyoKbn = "0"
                    ' クリアデータを未使用区分の"3"から"0"に変更
                    shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(16, 9), 0, False, False, "オーバーフローが発生しました。") ' 特定扶養区分
                    ' The flag field takes False while its sheet cell takes 0.
                    .NFuyoTokuteiSpecialKojoKbn = False '2020/09/17_隠し非表示項目
                    ' v09-00 隠し項目にクリアデータを設定する
                    shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(17, 9), 0, False, False, "オーバーフローが発生しました。") ' 同居区分
                    ' The household field is reset alongside its sheet cell.
                    .NFuyoDokyoKbn = "0"
                    shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(18, 9), 0, False, False, "オーバーフローが発生しました。") ' 障害者区分
                    ' The disability field is reset alongside its sheet cell.
                    .NFuyoShogaiKbn = "0"
                    '非居住者
                    shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(19, 9), 0, False, False, "オーバーフローが発生しました。") ' 非居住者区分
                    ' The overseas dependent field is reset alongside column 19.
                    .FuyoKokugaiFuyoKbn = "0" ' 国外扶養区分
                End With

                ' Sheet errors are cleared before the row calculation, and the totals are
                ' recomputed after it.
                ClearSheetErr()

                ' 行削除後行計算
                FuyoShaCalc(False, 0)

                ' 行削除後集計処理
                SetFuyoInfo(chkFuyosuHyoji.Checked, True)

                ' 行削除により扶養者行のマイナンバー状況が変わる為
                ' 削除行以降の扶養者行でマイナンバー状況を表示する
                shtFuyoSha.Redraw = False
                ' Only rows from the deleted position down are redrawn, because rows above it keep
                ' their IDs. Redraw is off during the loop and turned back on after.
                For rowCount = rowPosition To shtFuyoSha.MaxRows - 1
                    SetCellMyNumberStatus(rowCount, IsExistMyNumber(fuyoNumberIDList(rowCount)))
                Next
                shtFuyoSha.Redraw = True

                '行削除後カーソル制御
                shtFuyoSha.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, result)
                ' The cursor goes to column 0 of the row returned by the delete, and an Enter key
                ' action runs there. That row's stored name is then kept in saveName, with
                ' NullReplace.NStr handling a null value.
                shtFuyoSha.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)

                ' 移動先行の氏名を保持する
                saveName = NullReplace.NStr(shtFuyoSha.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, result)))
            End If

        Catch ex As Exception
            ' 共通例外ハンドラー
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

End Class
