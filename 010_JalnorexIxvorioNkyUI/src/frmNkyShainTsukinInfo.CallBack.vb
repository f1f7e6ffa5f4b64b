' Handles the search callbacks, employee switching and input checks for the commuting-information
' page of the employee entry screen, which sits inside a parent frmNkyShainInfoInput form. When
' the employee search dialog returns, TxtShainCodeCallBack fills the code and labels from the
' chosen row, and SearchFormCloseing restores or records the employee-category radio, recomputes
' the next and previous management IDs and disposes the dialog. TxtShainCode_GotFocus turns a
' typed code into a management ID, stores the current page through the business-logic gateway and
' reloads the parent with the new employee. ChkErr checks the commute sheet and parking rows
' before the callback or DoAffirmation go on, and DoAffirmation stores the page and then moves to
' the next employee or resets for the next addition. lastShainSentaku (0, 1 or 2) mirrors the
' three category radios and is copied into the parent's shainStatus.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data.FwBaseBusinessLogicDB.EspQueryUtil
Imports GrapeCity.Win.ElTabelle

''' <summary>
''' NKY002_社員登録画面の社員通勤情報入力ページ。
''' </summary>
Partial Public Class frmNkyShainTsukinInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

#Region "    フィールド"
#Region "        入力データ保持（入力ページ間受渡し用）"


#End Region
#Region "        内部データ"

#End Region
#Region "        コントロール"
#End Region

#End Region

#Region "    メソッド"

#Region "        コールバックメソッド"
#Region "      Callbackメソッド"

    ''' <summary>コールバック処理：社員データ検索画面用</summary>
    Public Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        ' The page is checked first: if ChkErr fails, the search result is ignored and the
        ' displayed employee stays as it is.
        Try
            If ChkErr() = False Then
                Exit Sub
            End If

            ' The holder is kept in the shared field so SearchFormCloseing can later tell whether
            ' a usable selection came back.
            nkyShainSearchDataHolder = holder

            ' A Nothing holder leaves the ID at 0 and the result at None, so neither branch below
            ' runs.
            Dim prmRtnKanriID As Integer = 0
            Dim prmRtn As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.None
            If Not nkyShainSearchDataHolder Is Nothing Then
                prmRtnKanriID = nkyShainSearchDataHolder.ParmKanriId
                prmRtn = nkyShainSearchDataHolder.ParmResult
            End If

            If Not prmRtnKanriID = 0 Then
                If prmRtn = System.Windows.Forms.DialogResult.OK Then

                    'シート内の管理IDの位置検索
                    For dataCnt As Integer = 0 To nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows.Count - 1

                        '管理IDと等しいという条件の比較に変更
                        If NullReplace.NInt(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(dataCnt)(0)) = nkyShainSearchDataHolder.ParmKanriId Then
                            ' Row columns 0, 1, 2 and 5 are read as the management ID, the code
                            ' box text, the name label and the buka label. Only the first matching
                            ' row is used. With no match, the fields keep their old text.
                            txtShainCode.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(dataCnt)(1)).TrimEnd
                            lblShainName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(dataCnt)(2)).TrimEnd
                            lblBukaName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(dataCnt)(5)).TrimEnd
                            Exit For
                        End If
                    Next

                    ' Clearing the ID marks the selection as used. When SearchFormCloseing then
                    ' sees 0, it takes its restore branch, which re-applies the category recorded
                    ' just below.
                    nkyShainSearchDataHolder.ParmKanriId = 0

                    ' If the code box still has focus, focus simply moves on to the distance
                    ' field. Otherwise the code was set by the next-employee logic, and the
                    ' parent's loaded employee may need to be switched.
                    If (Me.ActiveControl Is txtShainCode) Then
                        '戻るボタンによる遷移ならば
                        txtTsukinKyori.Select()
                    Else
                        '次の社員へ　ロジックで遷移ならば
                        Dim parFoam = CType(Me.ParentForm, frmNkyShainInfoInput)
                        ' The parent keeps the currently loaded employee in row 0 of the first
                        ' table of its dataset.
                        Dim shainInfoDataSet = parFoam.NkyShainInfoInputData.NkyShainInfoData
                        Dim row As NkyShainInfoData.M_NkyShainInfoRow = CType(shainInfoDataSet.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

                        '変更前のTxtはまだ更新されていないので更新
                        If Not NullReplace.NStr(row.NShainCode).Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                            ' The page is stored and reloaded only when the loaded employee's code
                            ' differs from the trimmed code in the box, which avoids a needless
                            ' gateway round trip.
                            TxtShainCode_GotFocus()
                        End If

                        ' The neighbour IDs are worked out from prmKanriID, which the reload above
                        ' may just have replaced, so next/previous navigation follows the employee
                        ' now shown.
                        cugiKanriID = parFoam.ProcessCigiShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                        maeKanriID = parFoam.ProcessMaeShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

                    End If

                    '社員区分を記憶
                    If optShainSentaku1.Checked Then
                        ' The index stored here (0, 1 or 2) is what the cancel path and
                        ' SearchFormCloseing put back later.
                        lastShainSentaku = 0
                    ElseIf optShainSentaku2.Checked Then
                        lastShainSentaku = 1
                    Else
                        lastShainSentaku = 2
                    End If
                Else
                    ' A nonzero ID with any result other than OK rolls the category radio back to
                    ' the last recorded value and copies that value to the parent's shainStatus.
                    Select Case lastShainSentaku
                        Case 0
                            optShainSentaku1.Checked = True
                        Case 1
                            optShainSentaku2.Checked = True
                        Case 2
                            optShainSentaku3.Checked = True
                    End Select
                    Dim frmShainInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
                    frmShainInput.shainStatus = lastShainSentaku

                    '社員コードの表示をリセットする
                    TxtShainCode_GotFocus()

                End If
            End If


        Catch ex As Exception
            ' Any exception, such as a parent form of another type or an empty employee table, is
            ' shown to the user instead of being passed on.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>社員検索のコールバック処理</summary>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing

        Dim shainInputForm As frmNkyShainInfoInput
        Try
            shainInputForm = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' The restore branch runs when the dialog's OK flag is off, no holder is present, or
            ' the ID is 0; the ID is also 0 after TxtShainCodeCallBack has used the selection.
            ' Otherwise the current radio is recorded. For values 0 to 2, both paths leave
            ' shainStatus equal to lastShainSentaku.
            If form.okButtonFlg = False OrElse nkyShainSearchDataHolder Is Nothing OrElse nkyShainSearchDataHolder.ParmKanriId.Equals(0) Then
                Select Case lastShainSentaku
                    Case 0
                        optShainSentaku1.Checked = True
                        shainInputForm.shainStatus = 0
                    Case 1
                        optShainSentaku2.Checked = True
                        shainInputForm.shainStatus = 1
                    Case 2
                        shainInputForm.shainStatus = 2
                        optShainSentaku3.Checked = True
                End Select
            Else
                If optShainSentaku1.Checked Then
                    lastShainSentaku = 0
                    shainInputForm.shainStatus = 0
                ElseIf optShainSentaku2.Checked Then
                    lastShainSentaku = 1
                    shainInputForm.shainStatus = 1
                Else
                    lastShainSentaku = 2
                    shainInputForm.shainStatus = 2
                End If
            End If

            '次の社員の管理IDを取得
            cugiKanriID = shainInputForm.ProcessCigiShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            '前の社員の管理IDを取得
            maeKanriID = shainInputForm.ProcessMaeShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            '検索フォームの開放
            form.Dispose()
            ' Clearing both references means the next search starts with a new dialog and no
            ' leftover holder.
            form = Nothing
            nkyShainSearchDataHolder = Nothing

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region
#End Region

#Region "  			起動制御に関するメソッド"

    ''' <summary>社員コードのGotFocus処理</summary>
    Private Sub TxtShainCode_GotFocus()


        Dim shainInputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

        Dim service As New NkyShainInfoInputBusinessLogicGW()
        ' The gateway call is keyed by the current prmKanriID. The first table of its result is
        ' then searched locally by code.
        Dim resultData As NkyShainInfoInputResultData = service.GetData(shainInputForm.UserContext, NkyShainInfoInputBusinessLogicGW.KIND_SHAININFO_INPUT, prmKanriID)

        Dim shainDataSet As DataSet = resultData.ShainInfoInputData
        Dim filterCodeRows As DataRow()
        Dim shainStatus As String = String.Empty
        ' Category 1 adds no status filter, category 2 matches ShainStatus 1, and category 3
        ' matches ShainStatus 3.
        If optShainSentaku2.Checked Then
            shainStatus = "1"
        ElseIf optShainSentaku3.Checked Then
            shainStatus = "3"
        End If

        If optShainSentaku1.Checked Then
            ' Single quotes in the trimmed code are doubled so the DataTable.Select expression
            ' stays a valid literal; for example, A'B becomes 'A''B'.
            filterCodeRows = shainDataSet.Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd.Replace("'", "''") & "'")
        Else
            filterCodeRows = shainDataSet.Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd.Replace("'", "''") & "' and ShainStatus=" & shainStatus)
        End If

        Dim newKanriID As Integer = 0
        ' Only the first matching row is used. With no match, newKanriID stays 0.
        If Not filterCodeRows.Length = 0 Then
            Dim filterCodeRow As DataRow = filterCodeRows(0)
            newKanriID = NullReplace.NInt(filterCodeRow("KanriID"))
        End If

        '追加モードの場合以外で、既存の社員コードと同じであれば、フレームの表示のみを更新する
        If Not processMode = 1 Then

            'Entryをすべてクリア場合
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                ' Outside add mode (processMode other than 1), a blank code only returns focus to
                ' the box, with no save and no reload.
                txtShainCode.Focus()
                Exit Sub
            End If

            ' An unknown code marks the box as an error, shows the not-exist message, puts back
            ' the value held in Code and refocuses, so the current employee stays loaded. In add
            ' mode these checks are skipped.
            If newKanriID = 0 Then
                txtShainCode.SetError()
                UIUtil.ShowMessage(shainInputForm.UserContext, "Nky_Err_ShainCodeNotExist")
                txtShainCode.Text = Code

                txtShainCode.Focus()
                Exit Sub
            End If
        End If
        'フォームの内容をデータセットに書き戻す
        Me.PageSave()

        '現在表示中のデータを保持クラスに設定する
        Dim service1 As New NkyShainInfoInputBusinessLogicGW()
        Dim prmTeiseiFlg As Boolean
        ' SetData is keyed by the KanriID still in row 0 of the parent's dataset, so edits are
        ' stored under the employee being left, before prmKanriID changes below.
        prmTeiseiFlg = False

        '---------------------------------------------------------------

        '入力中の内容を入力テンポラリーに格納する
        service1.SetData(UserContext, _
                            shainInputForm.NkyShainInfoInputData, _
                            NullReplace.NInt(shainInputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID")), _
                            prmTeiseiFlg)

        If optShainSentaku1.Checked Then
            lastShainSentaku = 0
        ElseIf optShainSentaku2.Checked Then
            lastShainSentaku = 1
        Else
            lastShainSentaku = 2
        End If
        ' The parent's shainStatus is updated from the radios before its list is reloaded.
        shainInputForm.shainStatus = lastShainSentaku

        'フォーム内容の再読込の為の、社員選択した場合の処理
        'パネルの入力フォームの消去
        shainInputForm.GetShainListData(0)

        ' prmKanriID, the parent's parKanriID and the loaded data switch to the new ID only after
        ' the save above. FormLoad then runs with the new employee's data.
        prmKanriID = newKanriID
        shainInputForm.parKanriID = prmKanriID
        shainInputForm.GetShainData(prmKanriID)
        FormLoad()

    End Sub


#End Region

#Region "  			起動時処理"

    ''' <summary>追加モード・訂正モードのチェック</summary>
    Private Sub ChkMode()
        Dim shainInputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

        '追加モードの場合
        If processMode = 1 Then
            ' Add mode (processMode 1) makes the code box read-only, tints it, and disables F7, F8
            ' and the category radios, so the employee cannot be changed while adding.
            lblTeiseiMode.Text = "追加モード"
            lblTeiseiMode.BackColor = Color.SpringGreen
            txtShainCode.ReadOnly = True
            popUpFlg = False
            txtShainCode.BackColor = Color.FromArgb(220, 210, 255)
            shainInputForm.UclBaseFunctionControl.F7Enabled = False
            shainInputForm.UclBaseFunctionControl.F8Enabled = False
            optShainSentaku1.Enabled = False
            optShainSentaku2.Enabled = False
            optShainSentaku3.Enabled = False
        Else
            ' In correction mode the code box is editable, and the neighbour IDs are computed
            ' straight away so next/previous works from the first display.
            popUpFlg = False
            lblTeiseiMode.Text = "訂正モード"
            lblTeiseiMode.BackColor = Color.Yellow

            txtShainCode.BackColor = Color.FromArgb(255, 255, 192)
            txtShainCode.ReadOnly = False

            '次の社員の管理IDを取得
            cugiKanriID = shainInputForm.ProcessCigiShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            '前の社員の管理IDを取得
            maeKanriID = shainInputForm.ProcessMaeShain(prmKanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            'PQ編社員削除を反映　20120925
            optShainSentaku1.Enabled = True
            optShainSentaku2.Enabled = True
            optShainSentaku3.Enabled = True

        End If
    End Sub


    ''' <summary>画面コントロールのクリア</summary>
    Private Sub ClearForm()

        '項目を初期化
        cboTsukinKbnID.Items.Clear()
        ' Items are removed from the combos, not just deselected, so the lists must be filled
        ' again before the page is used.
        cboHendoTsukinKbnID.Items.Clear()
        txtTsukinKyori.Text = String.Empty
        txtKotsuTsukinhi.Text = String.Empty
        txtTsukinhi.Text = String.Empty
        cboKotsuTsukinhiKoumoku.Items.Clear()
        cboTsukinhiKoumoku.Items.Clear()
        txtKotsuTsukinhiJyogen.Text = String.Empty
        txtTsukinhiJyogen.Text = String.Empty

        'シートの初期化
        Call ClearTsukinTeikiSheet()

        '交通費計算期間条件・通勤費計算日数条件
        grbTsukinhiCaution.Visible = False

    End Sub


    ''' <summary>必須項目チェック</summary>
    Private Function KomokuChk() As Boolean

        ' The result stays False until every check passes. Each failure marks the box, shows a
        ' message, restores Code and refocuses.
        KomokuChk = False

        Dim shainInputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

        '追加モードの場合
        If processMode = 1 Then
            ' In add mode the code is looked up in the parent's loaded employee table, and an
            ' error is raised when no row has that code.
            Dim filterRows As DataRow() = shainInputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Select("ShainCode ='" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd.Replace("'", "''") & "'")
            If filterRows.Length = 0 Then
                txtShainCode.SetError()
                UIUtil.ShowMessage(shainInputForm.UserContext, "Nky_Err_ShainCodeDuplicate")
                txtShainCode.Text = Code

                txtShainCode.Focus()
                Exit Function
            End If
        Else
            '訂正モードの場合
            If String.Empty.Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                ' In correction mode, a code that is blank after trimming is rejected.
                txtShainCode.SetError()
                UIUtil.ShowMessage(shainInputForm.UserContext, "Nky_Err_ShainCodeNotExist")
                txtShainCode.Text = Code

                txtShainCode.Focus()
                Exit Function
            End If
        End If

        '社員入力コード採番方式 = 1（自動）
        If "1".Equals(syaYinNyuyokuKodoHosiki) Then
            '社員コード > 999999
            If 999999 < NullReplace.NInt(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                ' With numbering mode "1", any converted value above 999999 is rejected; for
                ' example, 1000000 fails and 999999 passes.
                txtShainCode.SetError()
                UIUtil.ShowMessage(shainInputForm.UserContext, "Nky_Err_ShainCodeNumbering")
                txtShainCode.Text = Code

                txtShainCode.Focus()
                Exit Function
            End If


        End If

        '社員入力コード採番方式 = 1（自動）、2（手入力）
        If "1".Equals(syaYinNyuyokuKodoHosiki) Or "2".Equals(syaYinNyuyokuKodoHosiki) Then
            '数値以外が入力されたらエラー

            If Not NkyCommon.IsValidNumericShainCode(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                ' Modes "1" and "2" both require the trimmed code to pass
                ' NkyCommon.IsValidNumericShainCode. Other modes skip this check.
                txtShainCode.SetError()
                UIUtil.ShowMessage(shainInputForm.UserContext, "Nky_Err_ShainCodeInput")
                txtShainCode.Text = Code

                txtShainCode.Focus()
                Exit Function
            End If
        End If

        Return True

    End Function


    ''' <summary>ページの必須チェック</summary>
    ''' <returns>True:正常(エラーではない) False:異常(エラー)</returns>
    Private Function ChkErr() As Boolean

        '通勤手段行のカウント数
        Dim tsukinkeyCnt As Int32 = 0
        ' tsukin and tsukinkeyCnt record whether, and in how many rows, the commute type name
        ' contains 駐. They are checked after the loop.
        Dim tsukin As Boolean = False
        Dim cutLength As Integer

        Dim rowCnt As Integer = 0
        '1～最終行までループして必須項目をチェック
        For rowCnt = 0 To shtTsukinTeiki.MaxRows - 1

            ' The column-5 cell is the one checked by the third rule below and cleared on unused
            ' rows.
            Dim tsukinTeikiCell As New Position(5, rowCnt)                '通勤区分

            ' When column 3 is non-blank and non-zero, column 0 must also be non-blank and
            ' non-zero; for example, 3 in column 3 with 0 in column 0 fails with the
            ' months-required message.
            If Not (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(New Position(3, rowCnt))).TrimEnd) = String.Empty Then
                If Not 0 = NullReplace.NDec(shtTsukinTeiki.Controller.GetDBValue(New Position(3, rowCnt))) Then
                    If (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(New Position(0, rowCnt))).TrimEnd) = String.Empty OrElse
                        0 = NullReplace.NDec(shtTsukinTeiki.Controller.GetDBValue(New Position(0, rowCnt))) Then
                        ' validation変更（月数）
                        UIUtil.ShowMessage(UserContext, "Nky_Err_TsukisuRequired")
                        ' errColumn and errRow remember the failing cell, and the sheet is focused
                        ' there. The first failure ends the scan.
                        shtTsukinTeiki.Controller.SetCellError(New Position(0, rowCnt))
                        shtTsukinTeiki.ActivePosition = New Position(0, rowCnt)
                        errColumn = 0
                        errRow = rowCnt
                        shtTsukinTeiki.Focus()
                        Return False
                    End If
                End If
            End If

            ' Same rule for column 1: a non-zero column 3 requires a non-blank, non-zero column 1.
            If Not (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(New Position(3, rowCnt))).TrimEnd) = String.Empty Then
                If Not 0 = NullReplace.NDec(shtTsukinTeiki.Controller.GetDBValue(New Position(3, rowCnt))) Then
                    If (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(New Position(1, rowCnt))).TrimEnd) = String.Empty OrElse
                        0 = NullReplace.NDec(shtTsukinTeiki.Controller.GetDBValue(New Position(1, rowCnt))) Then
                        ' validation変更（支給月）
                        UIUtil.ShowMessage(UserContext, "Nky_Err_ShikyutsukiRequired")
                        shtTsukinTeiki.Controller.SetCellError(New Position(1, rowCnt))
                        shtTsukinTeiki.ActivePosition = New Position(1, rowCnt)
                        errColumn = 1
                        errRow = rowCnt
                        shtTsukinTeiki.Focus()
                        Return False
                    End If
                End If
            End If

            ' A blank or zero column 3 clears the text of columns 0, 1 and 5 in that row.
            If (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(New Position(3, rowCnt))).TrimEnd) = String.Empty OrElse 0 = NullReplace.NDec(shtTsukinTeiki.Controller.GetDBValue(New Position(3, rowCnt))) Then
                shtTsukinTeiki(0, rowCnt).Text = String.Empty
                shtTsukinTeiki(1, rowCnt).Text = String.Empty
                shtTsukinTeiki(tsukinTeikiCell.Column, rowCnt).Text = String.Empty

            End If

            ' A blank or zero column-5 cell is an error only when columns 0, 1 and 3 all hold
            ' text.
            If (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(tsukinTeikiCell)).TrimEnd) = String.Empty OrElse
                Decimal.Compare(0, NullReplace.NDec(shtTsukinTeiki.Controller.GetDBValue(tsukinTeikiCell))) = 0 Then

                If Not (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(New Position(0, rowCnt))).TrimEnd) = String.Empty Then
                    If Not (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(New Position(1, rowCnt))).TrimEnd) = String.Empty Then
                        If Not (NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(New Position(3, rowCnt))).TrimEnd) = String.Empty Then
                            UIUtil.ShowMessage(UserContext, "Nky_Err_ShikyuhouhouRequired")
                            shtTsukinTeiki.Controller.SetCellError(tsukinTeikiCell)
                            shtTsukinTeiki.ActivePosition = tsukinTeikiCell
                            errColumn = tsukinTeikiCell.Column
                            errRow = rowCnt
                            shtTsukinTeiki.Focus()
                            Return False
                        End If
                    End If
                End If

            End If


            Dim Tsukinkbn As String
            ' The column-4 value is turned into a commute type name. Each row whose name contains
            ' 駐 adds one to tsukinkeyCnt.
            Tsukinkbn = ConvertSheetTsukinKubunCellDBValueTsukinKbnName(shtTsukinTeiki.Controller.GetDBValue(New Position(4, rowCnt)))
            cutLength = Tsukinkbn.IndexOf("駐")
            If 0 <= cutLength Then
                tsukin = True
                tsukinkeyCnt += 1
            End If

        Next

        '駐車場入力チェック
        If tsukin Then
            ' With exactly one such row, the page combo is also checked: cboHendoTsukinKbnID when
            ' chkHendoTsukinhiInputKbn is checked and optTsukinhiKeisanKbn1 is not, otherwise
            ' cboTsukinKbnID. If its text also contains 駐, the parking-duplicate message is shown.
            If tsukinkeyCnt = 1 Then
                '１フレームのみの場合、通勤費区分も駐車場であれば重複
                Dim TsukinKbnCHK As JalnorexComboEditor = Nothing
                If optTsukinhiKeisanKbn1.Checked Then
                    TsukinKbnCHK = cboTsukinKbnID
                ElseIf chkHendoTsukinhiInputKbn.Checked Then
                    TsukinKbnCHK = cboHendoTsukinKbnID
                Else
                    TsukinKbnCHK = cboTsukinKbnID
                End If
                cutLength = TsukinKbnCHK.Text.IndexOf("駐")
                If 0 <= cutLength Then
                    UIUtil.ShowMessage(UserContext, "Nky_Err_ChushajoDuplicate")

                    Return False
                End If
            ElseIf 1 < tsukinkeyCnt Then
                ' Two or more rows containing 駐 always fail. Unlike the sheet checks, these
                ' failures set no error cell and move no focus.
                UIUtil.ShowMessage(UserContext, "Nky_Err_ChushajoDuplicate")

                Return False
            End If
        End If

        Return True

    End Function


#End Region
#Region "  			操作メニューからのメソッド"

    ''' <summary>確定ボタン</summary>
    Private Sub DoAffirmation()
        Dim shainInputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

        ' Nothing is stored unless ChkErr passes.
        If ChkErr() = False Then
            Exit Sub
        End If

        '現在表示中のデータを保持クラスに設定する
        Dim service As New NkyShainInfoInputBusinessLogicGW()
        ' In every mode the page is stored with the flag False, keyed by the KanriID of the
        ' employee in row 0.
        Dim prmTeiseiFlg As Boolean

        '訂正モードの時
        prmTeiseiFlg = False

        '入力中の内容を入力テンポラリーに格納する
        service.SetData(UserContext, _
                            shainInputForm.NkyShainInfoInputData, _
                            NullReplace.NInt(shainInputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID")), _
                            prmTeiseiFlg)

        ' フォーム内容の再読込の為の処理
        If processMode = 1 Then
            ' Add mode sets the parent's loop flag and resets prmKanriID and parKanriID to 0 for
            ' the parent's next load.
            shainInputForm.isLoopAddMode = True
            prmKanriID = 0
            shainInputForm.parKanriID = prmKanriID
        ElseIf processMode = 2 Then
            '変換後の選択社員区分
            Dim shainSentakuKbn As Integer
            ' shainSentakuKbn stays 0 if no radio is checked.
            If optShainSentaku1.Checked Then
                shainSentakuKbn = 0
            ElseIf optShainSentaku2.Checked Then
                shainSentakuKbn = 1
            ElseIf optShainSentaku3.Checked Then
                shainSentakuKbn = 2
            End If

            ' In correction mode (processMode 2) the next ID in the chosen category is looked up.
            ' If it exists, the parent's F8 handler runs, and prmKanriID is then read back from
            ' parKanriID to follow the employee it loaded. A zero ID leaves the current employee
            ' shown.
            cugiKanriID = shainInputForm.GetNextKanriID(prmKanriID, shainSentakuKbn)
            If Not cugiKanriID = 0 Then
                shainInputForm.NkyShainInfo_F8KeyDown(shainInputForm.GetShainSentaku(optShainSentaku1, _
                                                                    optShainSentaku2, _
                                                                    optShainSentaku3))
                prmKanriID = shainInputForm.parKanriID
            End If
        End If

    End Sub


#End Region
#End Region

End Class
