' Runs the employee-selection part of a tree page hosted by the employee info input form. It loads
' the page from the parent form's data, sets add or correction mode, and drives the function keys.
' Clicking a status radio button moves focus into the code box, whose Enter handler opens a popup
' search. The popup reports back through TxtShainCodeCallBack and SearchFormCloseing.
' lastShainSentaku keeps the last accepted status (0, 1 or 2), and the radios and the parent's
' shainStatus roll back to it when a search finds nothing or is cancelled. The popup in the form
' field and nkyShainSearchDataHolder are shared across these handlers and are cleared when the
' search closes or the page is left.
Imports Jalnorex.Ixvorio.Framework.Data.AppracConst
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway


Partial Public Class frmNkyShainYukyuInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

    ''' <summary>
    ''' Returns every row of the basic-info table as an array; the F5 handler uses only the first
    ''' row and treats an empty array as nothing to restore.
    ''' </summary>
    Private ReadOnly Property nkyBasicInfo() As NkyBasicInfoData.M_NkyBasicInfoRow()
        Get
            Return basicInfoData.M_NkyBasicInfo.Select()
        End Get
    End Property

#Region "Page処理"

    ''' <summary>
    ''' Returns True when the item check fails, the save fails or an exception occurs. It returns
    ''' False only once the page is saved and any open search popup has been released.
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try
            ' Moving focus to the confirmation button first fires the Leave handler of the control
            ' being edited, so its value is settled before KomokuChk and PageSave read it.
            btnAffirmation.Focus()
            If Not KomokuChk() Then
                Return True
            End If

            If Not PageSave() Then
                Return True
            End If
            SetFunctionKey(False)

            ' Drops the popup search form and its data holder so the next entry into the code box
            ' builds them fresh.
            If Not form Is Nothing Then
                form.Dispose()
                form.Close()
                form = Nothing
                nkyShainSearchDataHolder = Nothing
            End If

            ' Confirmation runs only if focus is still on the button after the Leave handlers, the
            ' button was clicked and this is the last page. If txtShainCode_Leave put focus back
            ' on an empty code box, confirmation is skipped.
            If Me.ActiveControl Is btnAffirmation AndAlso IsAffirmationClick AndAlso IsLastPage Then
                DoAffirmation()
            End If

            Return False
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            Return True
        Finally
            ' Cleared in Finally so that a later page change never inherits a click flag, whether
            ' this call succeeded or failed.
            IsAffirmationClick = False
        End Try
    End Function

    ''' <summary>
    ''' Takes kanriID from the parent and initializes the screen. It then copies the parent's
    ''' shainStatus onto the radio buttons and records it as the last accepted status.
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        Try
            Dim form As frmNkyShainInfoInput = Me.ParentForm
            kanriID = form.parKanriID

            ' 社員基本情報ファンクションキー
            InitGamenData()
            ' Disables the F4, F11, Shift+F4 and Shift+F11 keys and clears F5 until a date box
            ' takes focus.
            SetFunctionKey(True)

            ' InitGamenData above reads the radios before this block sets them. A status outside 0
            ' to 2 leaves the radios and lastShainSentaku unchanged.
            Select Case form.shainStatus
                Case 0
                    Me.optShainSentaku1.Checked = True
                    lastShainSentaku = 0
                Case 1
                    Me.optShainSentaku2.Checked = True
                    lastShainSentaku = 1
                Case 2
                    Me.optShainSentaku3.Checked = True
                    lastShainSentaku = 2
            End Select
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' SetFunctionKey
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean, Optional ByVal Updflg As Boolean = False)
        ' Disables F4, F11, Shift+F4 and Shift+F11 on every call. F5 is enabled and labelled for
        ' the overwrite toggle only when Updflg is True; otherwise its text is emptied.
        Try
            Dim form As frmNkyShainInfoInput = Me.ParentForm

            form.UclBaseFunctionControl.F4Enabled = False
            form.UclBaseFunctionControl.F11Enabled = False
            form.UclBaseFunctionControl.SF4Enabled = False
            form.UclBaseFunctionControl.SF11Enabled = False
            If (Updflg) Then
                form.UclBaseFunctionControl.F5KeyText = "上書切替"
            Else
                form.UclBaseFunctionControl.F5KeyText = String.Empty
            End If
            form.UclBaseFunctionControl.F5Enabled = Updflg

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtShikyubi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txtYuukyuKijunMonth1.Enter, txtYuukyuKijunDay1.Enter

        ' The overwrite toggle on F5 is offered only while focus is in the month or day box of the
        ' reference date.
        SetFunctionKey(True, True)
    End Sub

    Private Sub txtShikyubi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txtYuukyuKijunMonth1.Leave, txtYuukyuKijunDay1.Leave

        ' Leaving either date box takes the F5 toggle away again.
        SetFunctionKey(False)
    End Sub

    ''' <summary>
    ''' F5キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainYukyuInfo_F5KeyDown() Handles Me.F5KeyDown _
        , txtYuukyuKijunMonth1.OverWriteCheckedChanged _
        , txtYuukyuKijunDay1.OverWriteCheckedChanged

        ' Also handles the boxes' OverWriteCheckedChanged events. Setting IsOverWrite below can
        ' raise that event again, so m_changeFlg stops the handler from re-entering itself.
        Try
            If m_changeFlg = True Then
                Exit Sub
            End If

            m_changeFlg = True

            '上書き切り替え（上書き上書き解除）
            If txtYuukyuKijunMonth1.Focused Then
                ' The focused box is flipped and the other copies it, so the two boxes always end
                ' up sharing one state. Starting from False in both, both become True.
                txtYuukyuKijunDay1.IsOverWrite = Not txtYuukyuKijunDay1.IsOverWrite
                txtYuukyuKijunMonth1.IsOverWrite = txtYuukyuKijunDay1.IsOverWrite

            Else
                txtYuukyuKijunMonth1.IsOverWrite = Not txtYuukyuKijunMonth1.IsOverWrite
                txtYuukyuKijunDay1.IsOverWrite = txtYuukyuKijunMonth1.IsOverWrite
            End If

            ' With overwrite on, the date button is enabled for editing. With it off, the stored
            ' date is put back and the button is disabled.
            If txtYuukyuKijunMonth1.IsOverWrite Then

                btnYuukyuKijunDate1.Enabled = True

            Else
                Dim basicInfoRows As NkyBasicInfoData.M_NkyBasicInfoRow() = nkyBasicInfo
                ' With no basic-info row there is nothing to restore, so the guard is released and
                ' the boxes and button are left as they are.
                If 0 = basicInfoRows.Length Then
                    m_changeFlg = False
                    Exit Sub
                End If

                ' A null stored date clears both boxes; otherwise its month and day parts go into
                ' the two boxes separately.
                If basicInfoRows(0).IsYuukyuKijunDateNull Then      'dbnullの場合編集コントロールにdbnullを設定する
                    txtYuukyuKijunMonth1.DBValue = DBNull.Value
                    txtYuukyuKijunDay1.DBValue = DBNull.Value

                Else
                    txtYuukyuKijunMonth1.DBValue = basicInfoRows(0).YuukyuKijunDate.Month
                    txtYuukyuKijunDay1.DBValue = basicInfoRows(0).YuukyuKijunDate.Day
                End If

                btnYuukyuKijunDate1.Enabled = False
            End If

            m_changeFlg = False
        Catch ex As Exception
            ' Releasing the guard on failure keeps later toggles from being ignored forever.
            m_changeFlg = False
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F7キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainYukyuInfo_F7KeyDown() Handles Me.F7KeyDown
        ' Saves the page before the parent moves to another record using the selected status.
        ' Exits without moving if the save fails.
        Try
            btnAffirmation.Focus()

            Dim form As frmNkyShainInfoInput = Me.ParentForm
            If Not PageSave() Then
                Exit Sub
            End If

            form.NkyShainInfo_F7KeyDown(form.GetShainSentaku(Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3))
            ' The parent changes parKanriID during the move, so the ID is read back before
            ' InitData reloads the page.
            kanriID = form.parKanriID

            InitData()

            Me.lblShainName.Focus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F8キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainYukyuInfo_F8KeyDown() Handles Me.F8KeyDown
        ' Same flow as F7, but through the parent's F8 handler; the page must save successfully
        ' before the move.
        Try
            btnAffirmation.Focus()

            Dim form As frmNkyShainInfoInput = Me.ParentForm
            If Not PageSave() Then
                Exit Sub
            End If

            form.NkyShainInfo_F8KeyDown(form.GetShainSentaku(Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3))
            kanriID = form.parKanriID

            InitData()

            Me.lblShainName.Focus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainYukyuInfo_F9KeyDown() Handles Me.F9KeyDown

        ' Saves the page, then fills a one-row report dataset from the parent's input data for the
        ' current kanriID and sends it straight to PDF output.
        Try
            Dim form As frmNkyShainInfoInput = Me.ParentForm
            btnAffirmation.Focus()
            If Not PageSave() Then
                Exit Sub
            End If

            Dim ds As New DataSet
            form.MakeReportEmptyDataSet(ds)
            form.SetRowDataToReportData(ds.Tables(0).Rows(0), kanriID, form.NkyShainInfoInputData)

            Dim ctrl As New ReportController(Me.ParentForm)
            Dim outputInfo As OutputInfoCollection = New OutputInfoCollection()
            ' The form date is the apply date looked up with a DBNull argument and formatted as
            ' eight digits, year then month then day.
            Dim formOpenDate As String = NkyCommon.GetApplyDate(DBNull.Value).ToString("yyyyMMdd")
            outputInfo.add(UserContext, "NkyShainInfoEdit", 1, ReportSyurui.Pdf, ds, formOpenDate)
            ctrl.ReportStart(UserContext, OutputSyurui.Direct, PrintSyurui.Normal, False, outputInfo, False, False)

            ' The dataset is disposed once ReportStart returns.
            ds.Dispose()
            ds = Nothing

            ctrl = Nothing
            outputInfo = Nothing
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F10キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainYukyuInfo_F10KeyDown() Handles Me.F10KeyDown
        ' Only moves focus to the confirmation button, which fires the Leave handler of the
        ' control in use.
        btnAffirmation.Focus()
    End Sub

    ''' <summary>
    ''' 「Enter」イベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub optShainSentaku1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles optShainSentaku1.Click
        ' Selecting a status that differs from the parent's current one records it in shainStates
        ' and moves focus to the code box, whose Enter handler runs the search. Clicking the
        ' current status does nothing.
        Dim form As frmNkyShainInfoInput = Me.ParentForm
        If form.shainStatus <> 0 Then
            shainStates = 0
            Me.txtShainCode.Focus()
        End If

    End Sub

    ''' <summary>
    ''' 「Enter」イベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub optShainSentaku2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles optShainSentaku2.Click
        ' Same as the first button, for status 1.
        Dim form As frmNkyShainInfoInput = Me.ParentForm
        If form.shainStatus <> 1 Then
            shainStates = 1
            Me.txtShainCode.Focus()
        End If

    End Sub

    ''' <summary>
    ''' 「Enter」イベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub optShainSentaku3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles optShainSentaku3.Click
        ' Same as the first button, for status 2.
        Dim form As frmNkyShainInfoInput = Me.ParentForm
        If form.shainStatus <> 2 Then
            shainStates = 2
            Me.txtShainCode.Focus()
        End If

    End Sub
    ''' <summary>
    ''' 「Enter」イベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtShainCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShainCode.Enter
        ' Opens the popup employee search for the status chosen on the radios. Nothing happens in
        ' add mode (shainMode 1) or while popUpFlg is False.
        Try
            Dim inputForm As frmNkyShainInfoInput = Me.ParentForm

            If 1 = inputForm.shainMode Then
                Exit Sub
            End If

            If popUpFlg = False Then
                Exit Sub
            End If


            ' F7 and F8 are disabled and blanked while a search is in progress.
            inputForm.UclBaseFunctionControl.F7Enabled = False
            inputForm.UclBaseFunctionControl.F7KeyText = String.Empty
            inputForm.UclBaseFunctionControl.F8Enabled = False
            inputForm.UclBaseFunctionControl.F8KeyText = String.Empty

            Dim setIKOriginalData As New NkyShainInfoInputBusinessLogicGW
            setIKOriginalData.SetData(UserContext, inputForm.NkyShainInfoInputData, kanriID, False)

            ' Maps the radios to 0, 1 or 2; if neither of the first two is checked, the status is
            ' 2.
            Dim shainStatus1 As Integer
            If optShainSentaku1.Checked = True Then
                shainStatus1 = 0
            ElseIf optShainSentaku2.Checked = True Then
                shainStatus1 = 1
            Else
                shainStatus1 = 2
            End If

            cugiKanriID = inputForm.GetNextKanriID(kanriID, shainStatus1)


            ' An existing holder is reused, so parameters not set below keep their earlier values.
            If nkyShainSearchDataHolder Is Nothing Then
                nkyShainSearchDataHolder = New NkyShainSearchDataHolder()
            End If


            nkyShainSearchDataHolder.ParmBukaCodeFrom = inputForm.parBukaCodeFrom
            nkyShainSearchDataHolder.ParmBukaCodeTo = inputForm.parBukaCodeTo
            nkyShainSearchDataHolder.ParmSentakuKahi = "1"
            nkyShainSearchDataHolder.ParmyobiMotoGamenId = "frmNkyShainInfoInput"
            nkyShainSearchDataHolder.ParmYobiMotoTyp = "1"
            Dim nkyShainSearchBusinessLogicGW As New NkyShainSearchBusinessLogicGW
            ' Runs the search once here, before any popup is shown, so an empty result can be
            ' reported without opening the search form.
            Dim nkySearchData As NkyShainSearchResultData = nkyShainSearchBusinessLogicGW.GetData _
            (UserContext, 0, nkyShainSearchDataHolder.ParmYobiMotoTyp, shainStatus1.ToString, _
             nkyShainSearchDataHolder.ParmBukaCodeFrom, nkyShainSearchDataHolder.ParmBukaCodeTo, _
             nkyShainSearchDataHolder.ParmTsuki, nkyShainSearchDataHolder.ParmKai, _
             nkyShainSearchDataHolder.ParmSanteiKaishiYm)

            ' With no employees for the chosen status, status 1 or 2 shows its not-found message;
            ' status 0 shows none. The radios and the parent's status then revert to
            ' lastShainSentaku, the neighbouring IDs are recomputed, and the popup is not opened.
            If nkySearchData.NkyShainInfoDataSet.Tables(0).Rows.Count = 0 Then
                Select Case shainStatus1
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
                inputForm.shainStatus = lastShainSentaku
                cugiKanriID = inputForm.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                maeKanriID = inputForm.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

                Exit Sub
            End If

            ' The holder carries the parent's employee list and the target status as text ("0",
            ' "1" or "2"). It also carries this page as the callback interface, the code box and
            ' the parent form.
            nkyShainSearchDataHolder.ParmShainInfoList = inputForm.NkyShainInfoInputData.ShainInfoInputData
            nkyShainSearchDataHolder.ParmTaisyoSyainKbn = NullReplace.NStr(shainStatus1).TrimEnd

            nkyShainSearchDataHolder.ParmInterface = Me
            nkyShainSearchDataHolder.ParmTxtShainCode = txtShainCode
            nkyShainSearchDataHolder.ParmFrmParent = DirectCast(Me.ParentForm, FormBase)

            Dim parentForm As FormBase = Me.ParentForm
            Dim childForm As FormBase = form
            '' 2010/10/17 他からの呼び出し'''''''''''''''''''''''''''''''
            If form Is Nothing Then
                ' Reuses an open popup when there is one; either way childForm and form refer to
                ' the same instance from here on.
                form = New frmNkyShainSearch()
            End If
            childForm = form
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            childForm.FormID = form.Name
            childForm.HelpID = form.Name
            childForm.DataHolder = nkyShainSearchDataHolder
            childForm.IsModalDialog = True
            childForm.SetFormOpenMode(FormOpenMode.Popup)

            ' 画面遷移時にユーザコンテキストを追加する
            '' 2010/10/17 他からの呼び出し'''''''''''''''''''''''''''''''
            If Not form Is Nothing Then
                ' 画面遷移時にユーザコンテキストを追加する
                childForm.UserContext = FormController.Instance.Copy2NewUserContext(parentForm.UserContext)
            Else
                childForm.UserContext = UserContext
            End If

            ' Shows the popup centred and keeps the input form in front, then starts the search
            ' with the prepared holder. The result arrives later through TxtShainCodeCallBack.
            form.StartPosition = FormStartPosition.CenterScreen
            form.Show()
            inputForm.BringToFront()
            form.ShainInfoSelect(nkyShainSearchDataHolder)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 複数枚検索画面からの呼出し
    ''' </summary>
    ''' <param name="holder">データーホルダ</param>
    ''' <remarks></remarks>
    Public Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        ' Called back by the search popup. popUpFlg is set again so the code box can reopen a
        ' search, and a null holder or a zero kanriId leaves the screen unchanged.
        Try
            popUpFlg = True
            ' 内部処理用init
            nkyShainSearchDataHolder = holder

            Dim selectedKanriId As Integer = 0
            Dim result As DialogResult = DialogResult.None

            If Not nkyShainSearchDataHolder Is Nothing Then
                selectedKanriId = nkyShainSearchDataHolder.ParmKanriId
                result = nkyShainSearchDataHolder.ParmResult
            End If

            If selectedKanriId <> 0 Then
                Dim i As Integer

                If DialogResult.OK = result Then
                    ' Looks for the row whose column 0 equals the chosen kanriId and copies
                    ' columns 1, 2 and 5 into the code, name and department fields. Only the first
                    ' match is used, and with no match the fields are left as they are.
                    For i = 0 To nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows.Count - 1
                        If NullReplace.NInt(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(0)) = nkyShainSearchDataHolder.ParmKanriId Then
                            '社員コードテキスト
                            txtShainCode.DBValue = nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(1)
                            '社員名ラベル
                            lblShainName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(2)).TrimEnd
                            '部課名ラベル
                            lblBukaName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(5)).TrimEnd
                            Exit For
                        End If
                    Next i
                    ' Resetting the ID to 0 means SearchFormCloseing takes its roll-back branch.
                    ' lastShainSentaku is updated just below, so that roll-back restores the
                    ' status accepted here.
                    nkyShainSearchDataHolder.ParmKanriId = 0

                    ' If the code box still has focus, moving focus away runs its Leave handler.
                    ' Otherwise the handler is called directly and the neighbouring IDs are
                    ' recomputed here.
                    If Me.ActiveControl Is txtShainCode Then
                        lblShainName.Focus()
                    Else
                        Dim form As frmNkyShainInfoInput = Me.ParentForm
                        Me.txtShainCode_Leave(Nothing, Nothing)
                        cugiKanriID = form.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                        maeKanriID = form.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                    End If

                    ' Records the now-accepted status for later roll-backs.
                    If optShainSentaku1.Checked = True Then
                        lastShainSentaku = 0
                    ElseIf optShainSentaku2.Checked = True Then
                        lastShainSentaku = 1
                    Else
                        lastShainSentaku = 2
                    End If
                Else
                    ' A result other than OK for a nonzero ID reverts the radios and the parent's
                    ' status to the last accepted value before calling TxtShainCode_GotFocus4_8.
                    Select Case lastShainSentaku
                        Case 0
                            optShainSentaku1.Checked = True
                        Case 1
                            optShainSentaku2.Checked = True
                        Case 2
                            optShainSentaku3.Checked = True
                    End Select
                    Dim form2 As frmNkyShainInfoInput = Me.ParentForm
                    form2.shainStatus = lastShainSentaku

                    TxtShainCode_GotFocus4_8()
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 検索時閉じる処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing

        ' Runs when the popup closes. If the popup's OK flag is not set or no ID remains in the
        ' holder, the last accepted status is restored. Otherwise the current radio choice is
        ' accepted. In both cases the parent's shainStatus is synced.
        Try
            Dim frm As frmNkyShainInfoInput = Me.ParentForm

            If Not form.okButtonFlg Or nkyShainSearchDataHolder.ParmKanriId.Equals(0) Then
                Select Case lastShainSentaku
                    Case 0
                        optShainSentaku1.Checked = True
                        frm.shainStatus = 0
                    Case 1
                        optShainSentaku2.Checked = True
                        frm.shainStatus = 1
                    Case 2
                        frm.shainStatus = 2
                        optShainSentaku3.Checked = True
                End Select
            Else
                If optShainSentaku1.Checked = True Then
                    lastShainSentaku = 0
                    frm.shainStatus = 0
                ElseIf optShainSentaku2.Checked = True Then
                    lastShainSentaku = 1
                    frm.shainStatus = 1
                Else
                    lastShainSentaku = 2
                    frm.shainStatus = 2
                End If
            End If

            ' The neighbouring IDs are recomputed from whichever status won above.
            cugiKanriID = frm.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            maeKanriID = frm.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            ' Re-arms the code box and discards the popup and holder so that the next search
            ' starts from new objects.
            popUpFlg = True
            form.Dispose()
            form = Nothing
            nkyShainSearchDataHolder = Nothing
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtShainCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtShainCode.Leave

        Try
            ' Validates the employee code when focus leaves the box. An empty code marks an error
            ' and shows a message; on OK the text is reset to Code and focus returns to the box.
            Dim form As frmNkyShainInfoInput = Me.ParentForm

            ' 入力値が存在しない場合はエラーメッセージを表示する
            If String.Empty.Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd) Then
                ' エラーの設定
                txtShainCode.SetError()

                Dim ret As System.Windows.Forms.DialogResult = UIUtil.ShowMessage(form.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                If DialogResult.OK = ret Then

                    txtShainCode.Text = Code
                    Me.txtShainCode.Focus()
                End If
                Return
            End If
            Dim txtShainCodeValue As String = NullReplace.NStr(txtShainCode.DBValue).TrimEnd

            ' When the input method setting is "1" or "2", shorter codes are left-padded with
            ' zeros to six characters. For example, "123" has length 3, the loop runs for 3, 4 and
            ' 5, and the result is "000123". Longer codes are unchanged.
            If "1".Equals(syaYinNyuyokuKodoHosiki) OrElse _
                "2".Equals(syaYinNyuyokuKodoHosiki) Then

                If txtShainCodeValue.Length < 6 Then
                    For i As Integer = txtShainCodeValue.Length To 5
                        txtShainCodeValue = "0" & txtShainCodeValue
                    Next
                    txtShainCode.DBValue = txtShainCodeValue
                End If
            End If


            ' A failed item check stops here, before any comparison or ID recalculation.
            If Not KomokuChk() Then
                Exit Sub
            End If

            ' The code is compared with the first row of the parent's employee data, and
            ' TxtShainCode_GotFocus4_8 runs only when they differ.
            Dim shainInfo As NkyShainInfoData = form.NkyShainInfoInputData.NkyShainInfoData
            Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow = _
                DirectCast(shainInfo.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

            If Not NullReplace.NStr(shainInfoRow.NShainCode).TrimEnd. _
                Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd) Then

                TxtShainCode_GotFocus4_8()
            End If

            ' The neighbouring IDs are refreshed for the current kanriID and status after every
            ' valid leave.
            cugiKanriID = form.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            maeKanriID = form.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''画面データ（社員基本情報と組織管理情報）Init処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitGamenData()
        ' kanriID comes from the KanriID column of the first row of the parent's employee data, so
        ' that table must hold at least one row. The office and internal IDs come from the user
        ' context.
        Dim form As frmNkyShainInfoInput = Me.ParentForm
        kanriID = NullReplace.NInt(form.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID"))

        jimushoID = NullReplace.NStr(form.UserContext.JimushoID).TrimEnd
        naibuID = NullReplace.NInt(form.UserContext.Komonsaki.NaibuID)

        'モードINITセット
        If form.shainMode = 1 Then '追加モード
            ' Add mode: the code box is read-only, the status radios are disabled, processMode is
            ' 1 and InitGamen prepares the screen.
            Me.lblTeiseiMode.Text = STR_ADDMODE
            Me.lblTeiseiMode.BackColor = Color.SpringGreen
            Me.txtShainCode.BackColor = Color.FromArgb(220, 210, 255)
            Me.optShainSentaku1.Enabled = False
            Me.optShainSentaku2.Enabled = False
            Me.optShainSentaku3.Enabled = False
            Me.lblTeiseiMode.Text = STR_ADDMODE
            processMode = 1
            txtShainCode.ReadOnly = True
            InitGamen()

        Else                       '訂正モード
            ' Correction mode: the code box is editable, the radios are enabled, processMode is 2,
            ' and InitData loads the record before the neighbouring IDs are computed.
            Me.lblTeiseiMode.Text = STR_TEISEIMODE
            Me.lblTeiseiMode.BackColor = Color.Yellow
            processMode = 2
            Dim shainstatus As Integer
            If optShainSentaku1.Checked = True Then                                  '社員ラジオボタン
                shainstatus = 0                         '在籍区分=1
            ElseIf optShainSentaku2.Checked = True Then
                shainstatus = 1                         '在籍区分=2
            Else
                shainstatus = 2                         '在籍区分=3
            End If
            Me.txtShainCode.BackColor = Color.FromArgb(255, 255, 192)
            Me.txtShainCode.ReadOnly = False
            Me.optShainSentaku1.Enabled = True
            Me.optShainSentaku2.Enabled = True
            Me.optShainSentaku3.Enabled = True

            InitData()

            cugiKanriID = form.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            maeKanriID = form.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
        End If

        ' Keeps a separate snapshot of the loaded employee data. It is merged from a copy, so
        ' later edits to dtNkyShainInfoData do not change it.
        dtNkyShainInfoInitData = New NkyShainInfoData
        dtNkyShainInfoInitData.Merge(dtNkyShainInfoData.Copy)


    End Sub

#End Region

End Class
