' Runs the employee basic-information page of the employee input screen: the page-leave and
' page-enter hooks, form load, and the Leave and Validating handlers for its code fields. Before
' the page is left, PageBeforeSelect validates and saves through the parent frmNkyShainInfoInput.
' DoAffirmation then starts a new add cycle or moves to the next employee, and PageAfterSelect
' reloads the page for the parent's parKanriID. Each code field's Leave handler looks the typed
' code up in a master table held in the parent's NkyShainInfoInputData and fills in the matching
' name, clearing both fields when nothing matches. m_IsFunctionKeyDown is shared by
' PageBeforeSelect and txtShainCode_Leave, and most handlers cast ParentForm to
' frmNkyShainInfoInput, so the page depends on being hosted in that form.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports GrapeCity.Win.Input
Imports System.ComponentModel

Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    ' mode
    ' 管理ID
    ' 次処理管理ID
    ' 前処理管理ID
    '社員コード入力コード方式
    'データホルダー
    '社員検索フォーム

    '社員名フリガナ

    '次処理フラグ
    '管理と追加（修正）を兼ねるフラグ

    'コード保持変数

    Protected Overrides Function PageBeforeSelect() As Boolean

        Try
            ' Set for the whole method and cleared in Finally. The Focus calls below fire
            ' txtShainCode_Leave, which reads this flag and skips its code-change screen check
            ' while the page switch is in progress.
            m_IsFunctionKeyDown = True
            ' Moving focus off the code box in add mode makes its Leave handler run (padding,
            ' checks and lookup) before anything is saved.
            If Me.processMode = 1 AndAlso Not String.Empty.Equals(Me.txtShainCode.Text) AndAlso Me.ActiveControl Is Me.txtShainCode Then

                '新規追加モード時に氏名入力後選択ボタンでEnterすると、空の社員コードがDBに登録されてしまう
                Me.btnAffirmation.Focus()
            End If

            PageBeforeSelect = True

            Dim mainForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            '新規追加or修正フォームから維持されている場合
            If mainForm.isClosing AndAlso Me.processMode = 1 Then
                '追加後にF2押下して戻ってきた時に追加モードで編集不可となる不具合の対応
                If Me.syaYinNyuyokuKodoHosiki.Equals("0") OrElse Me.syaYinNyuyokuKodoHosiki.Equals("2") Then
                    ' When the parent is closing in add mode, an empty required field returns
                    ' False at once, with no validation or save. Mode "0" or "2" requires the code
                    ' and mode "1" requires the name.
                    If Me.txtShainCode.DBValue Is DBNull.Value OrElse NStr(Me.txtShainCode.DBValue).TrimEnd() = "" Then
                        PageBeforeSelect = False
                        Exit Function
                    End If
                ElseIf Me.syaYinNyuyokuKodoHosiki.Equals("1") Then
                    If Me.txtShainName.DBValue Is DBNull.Value OrElse NStr(Me.txtShainName.DBValue).TrimEnd() = "" Then
                        PageBeforeSelect = False
                        Exit Function
                    End If
                End If

            End If

            '管理と追加（修正）機能を兼ねるモードフラグ
            If mainForm.shainMode = 1 Then
                ' Stays True through the save below and is reset only after PageSave succeeds. If
                ' validation or the save fails, or an exception is thrown, it remains set.
                kanriAndModeFlag = True
            End If

            '存在チェック
            If Me.IsExistCheck = True Then
                ' A positive existence check returns True straight away, skipping validation, the
                ' save and all cleanup below.
                Return True
            End If

            ' Failed validation here, or a failed save below, returns True and leaves the search
            ' form and the function keys as they were.
            If Not Me.GamenSenyiCheck(Nothing) Then
                PageBeforeSelect = True
                Exit Function
            End If

            ' 更新処理
            Me.btnAffirmation.Focus()

            If Not PageSave() Then
                PageBeforeSelect = True
                Exit Function
            End If

            kanriAndModeFlag = False

            ' After a successful save, the search form, if one is open, is released together with
            ' its data holder.
            If Not (Me.form Is Nothing) Then
                Me.form.Dispose()
                Me.form.Close()
                Me.form = Nothing
                Me.nkyShainSearchDataHolder = Nothing
            End If

            ' ファンクションキー再設定
            Me.SetFunctionKey(False)

            mainForm = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' The parent's mode is brought back in line with this page's mode once the save has
            ' gone through.
            mainForm.shainMode = Me.processMode


            ' DoAffirmation runs only when all three hold: focus is on the confirm button, the
            ' click flag is set, and this is the last page.
            If Me.ActiveControl Is Me.btnAffirmation AndAlso Me.IsAffirmationClick AndAlso Me.IsLastPage Then
                DoAffirmation()
            End If
            PageBeforeSelect = False
            PageBeforeSelect = False
        Catch ex As Exception
            ' Any exception is shown to the user and the method returns True.
            Call NkyCommon.ShowExceptionMessage(ex)
            PageBeforeSelect = True
        Finally
            m_IsFunctionKeyDown = False
            ' Reset on every path, so a later page switch that did not come from the button never
            ' triggers DoAffirmation.
            Me.IsAffirmationClick = False
        End Try

    End Function

    ''' <summary>
    ''' 選択ボタンクリック時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoAffirmation()
        Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
        Dim blKanri As New NkyShainInfoInputBusinessLogicGW
        ' Takes the current KanriID from the first row of NkyShainInfoData, so that table must
        ' contain at least one row.
        blKanri.SetData(Me.UserContext, form.NkyShainInfoInputData, NInt(form.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID")), False)

        ' 追加モードの場合
        If Me.processMode = 1 Then
            ' In add mode, KanriID 0 is handed to the parent so the next page entry starts on a
            ' new record while the add loop continues.
            form.isLoopAddMode = True
            Me.kanriID = 0
            form.parKanriID = Me.kanriID
        ElseIf Me.processMode = 2 Then
            ' 修正モードの場合 
            ' 次の社員を検索
            Dim shainSentaku As Integer
            ' Maps the three option buttons to 0, 1 and 2. If none is checked, shainSentaku keeps
            ' its default of 0, the same as the first option.
            If Me.optShainSentaku1.Checked = True Then
                shainSentaku = 0
            ElseIf Me.optShainSentaku2.Checked = True Then
                shainSentaku = 1
            ElseIf Me.optShainSentaku3.Checked = True Then
                shainSentaku = 2
            End If

            ' 次の管理ID
            Me.cugiKanriID = form.GetNextKanriID(Me.kanriID, shainSentaku)

            ' 次の管理IDが0(存在していない)の場合、移動しない
            If Me.cugiKanriID <> 0 Then
                ' 選択されている社員を処理する
                form.NkyShainInfo_F8KeyDown(form.GetShainSentaku(Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3))
                ' Re-read from the parent after the F8 processing, so this page follows whichever
                ' record the parent now holds.
                Me.kanriID = form.parKanriID
            End If

        End If

    End Sub

    ''' <summary>
    ''' 社員情報ページ遷移後の処理
    ''' </summary>
    ''' <remarks>FREEPAGE</remarks>
    Protected Overrides Sub PageAfterSelect()
        Try
            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' ファンクションキー設定
            Me.SetFunctionKey(True)

            ' 管理ID
            Me.kanriID = form.parKanriID
            ' Runs after kanriID has been copied, so initialisation sees the parent's current ID.
            InitGamenData()

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub frmNkyShainBasicInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            '支払区分
            Me.cboShiharaiKbn.Items.Clear()
            ' Each item pairs display text with a value code, "1" to "3" here and "1" to "4" for
            ' the status combo.
            Me.cboShiharaiKbn.Items.Add(Nothing, "振込", "1")
            Me.cboShiharaiKbn.Items.Add(Nothing, "現金", "2")
            Me.cboShiharaiKbn.Items.Add(Nothing, "その他", "3")

            '社員状態
            Me.cboShainStatus.Items.Clear()
            Me.cboShainStatus.Items.Add(Nothing, "在職", "1")
            Me.cboShainStatus.Items.Add(Nothing, "休職（給与なし）", "2")
            Me.cboShainStatus.Items.Add(Nothing, "退職", "3")
            Me.cboShainStatus.Items.Add(Nothing, "未就業", "4")


            Dim mainForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            '管理と追加（修正）機能を兼ねるモードフラグ
            If mainForm.shainMode = 1 Then
                ' Same rule as in PageBeforeSelect: parent mode 1 sets the combined-mode flag as
                ' soon as the page loads.
                kanriAndModeFlag = True
            End If

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub lblShortTimeWork_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblShortTimeWork.LinkClicked

        Try

            '一時作成画面
            Using f As New Form
                ' 他のコントロールにフォーカスを渡すのと、非表示にする
                f.Hide()
                ' A hidden throwaway form acts as the owner of the help window and is disposed by
                ' Using after ShowHelp returns. The path is the help folder plus "Nky.chm", opened
                ' at this page's topic.
                HelpController.Instance.ShowHelp(f, PathInfo.GetHelpChmPath(False) & "Nky.chm", "frmNkyShainBasicInfo_01.htm")
            End Using

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try


    End Sub

    ''' <summary>
    '''　社員情報レコードセット
    ''' </summary>    
    Private ReadOnly Property ShainInfoInputData() As DataRow()
        Get
            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' Select() with no filter returns every row of the first table as an array.
            Return form.NkyShainInfoInputData.ShainInfoInputData.Tables(0).Select()
        End Get
    End Property

    ''' <summary>
    ''' ファンクションキー設定
    ''' </summary>
    ''' <param name="flg"></param>
    ''' <remarks>フラグ（OK押下時:true,NG押下時:false)</remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        Try
            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' ファンクションをクリア
            form.UclBaseFunctionControl.F4Enabled = False
            ' F4, SF4 and SF11 are cleared in both branches, before the flag is examined.
            form.UclBaseFunctionControl.F4KeyText = String.Empty

            form.UclBaseFunctionControl.SF4Enabled = False
            form.UclBaseFunctionControl.SF4KeyText = String.Empty

            form.UclBaseFunctionControl.SF11Enabled = False
            form.UclBaseFunctionControl.SF11KeyText = String.Empty

            If flg Then
                ' True の場合
                form.UclBaseFunctionControl.SF5Enabled = True
                form.UclBaseFunctionControl.SF5KeyText = "和暦西暦切替"

                '個別支給日管理  
                If form.NkyShainInfoInputData.ShainInfoInputData.Tables(0).Rows.Count = 0 Then
                    ' SF6 is offered only when the first table of ShainInfoInputData is empty: 0
                    ' rows gives an enabled key with its caption, 1 or more rows gives a disabled
                    ' key with a blank caption.
                    form.UclBaseFunctionControl.SF6Enabled = True
                    form.UclBaseFunctionControl.SF6KeyText = "個別　 支給日"
                Else
                    form.UclBaseFunctionControl.SF6Enabled = False
                    form.UclBaseFunctionControl.SF6KeyText = String.Empty
                End If

                form.UclBaseFunctionControl.F9Enabled = True

            Else
                ' False の場合
                form.UclBaseFunctionControl.F6Enabled = False
                ' In the False branch, used when the page is being left, F6, F11, SF5, SF6, SF8
                ' and SF9 are disabled, and their captions are blanked where set.
                form.UclBaseFunctionControl.F6KeyText = String.Empty

                form.UclBaseFunctionControl.F11Enabled = False

                form.UclBaseFunctionControl.F11KeyText = String.Empty

                form.UclBaseFunctionControl.SF5Enabled = False
                form.UclBaseFunctionControl.SF5KeyText = String.Empty

                form.UclBaseFunctionControl.SF6Enabled = False
                form.UclBaseFunctionControl.SF6KeyText = String.Empty

                form.UclBaseFunctionControl.SF8Enabled = False
                form.UclBaseFunctionControl.SF8KeyText = String.Empty


                form.UclBaseFunctionControl.SF9Enabled = False
                form.UclBaseFunctionControl.SF9KeyText = String.Empty

            End If


        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 社員名フリガナコントロール：
    ''' 変換後の結果を受け取る時に発生するイベントの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ShitenNameFurigana1_ResultString(ByVal sender As System.Object, e As GrapeCity.Win.Input.ResultStringEventArgs) Handles shainNameFurigana.ResultString
        ' Each conversion reading is appended, so successive conversions build up in tmpShainName.
        ' This handler never clears it.
        tmpShainName = tmpShainName + e.ReadString
    End Sub

    Private Sub txtShainCode_Leave(sender As System.Object, e As System.EventArgs) Handles txtShainCode.Leave
        Try
            ' Cleared at the start of every leave, before any check can set it again.
            errorFlag = False

            ' 親フォームの取得
            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            '社員コードのチェック             
            If String.Empty.Equals(Trim(NStr(Me.txtShainCode.DBValue))) Then
                ' エラーコントロール
                txtShainCode.SetError()

                '該当する社員が存在していない場合、エラー
                Dim dr As DialogResult = UIUtil.ShowMessage(form.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                ' On OK in modify mode, the code held in Code is written back and focus returns to
                ' the box. In add mode, focus returns and the open search form, if any, is told to
                ' skip its own code-box handling.
                If dr = DialogResult.OK Then
                    ' 修正モード
                    If Me.processMode = 2 Then
                        Me.txtShainCode.Text = Me.Code
                        Me.txtShainCode.Focus()
                    Else
                        ' 追加モード
                        ' 社員コードへ遷移
                        Me.txtShainCode.Focus()
                        ' 社員コードへの移動をスキップする。
                        If Not (IsNothing(Me.form)) Then
                            Me.form.ShainCodeLeaveSkip = True
                        End If

                    End If
                End If

                ' An empty code ends the handler here, with no padding, checks or neighbour-ID
                ' updates.
                Exit Sub
            End If
            Dim nkyShainInfoDataTemp As NkyShainInfoData
            Dim nkyShainInfoRowTemp As NkyShainInfoData.M_NkyShainInfoRow

            '入力された値
            Dim strShainCode As String = NStr(Me.txtShainCode.DBValue).TrimEnd()

            '自動追番の場合
            If "1".Equals(Me.syaYinNyuyokuKodoHosiki) OrElse "2".Equals(Me.syaYinNyuyokuKodoHosiki) Then

                ' In modes "1" and "2" short codes are left-padded with zeros to six characters.
                ' For example, "123" has length 3, so the loop runs for i = 3, 4, 5 and gives
                ' "000123".
                If strShainCode.Length < 6 Then
                    For i = strShainCode.Length To 5

                        strShainCode = "0" + strShainCode
                    Next
                    Me.txtShainCode.DBValue = strShainCode

                End If
            End If

            ' A failed KomokuChk(True) stops before the screen check and the record lookup.
            If Not KomokuChk(True) Then Exit Sub

            ' The screen-transition check runs only when the leave did not come from function-key
            ' processing and the text differs from the held Code.
            If Not m_IsFunctionKeyDown AndAlso Not Code.Equals(txtShainCode.Text) Then

                If Not GamenSenyiCheck(Nothing) Then
                    Exit Sub
                End If

            End If

            nkyShainInfoDataTemp = form.NkyShainInfoInputData.NkyShainInfoData
            nkyShainInfoRowTemp = nkyShainInfoDataTemp.Tables(0).Rows(0)
            ' Compares the trimmed entry with the code of the loaded record. A different code goes
            ' through TxtShainCode_GotFocus4_8, and the same code refreshes the list through
            ' GetShainListData(0). In both cases the next and previous KanriIDs are then
            ' recomputed from the current option selection.
            If Not NStr(nkyShainInfoRowTemp.NShainCode).Equals((RTrim(NStr(txtShainCode.DBValue)))) Then
                ' 設定されている社員じゃない
                Call Me.TxtShainCode_GotFocus4_8()
            Else
                form.GetShainListData(0)
            End If

            ' 次処理社員設定
            Me.cugiKanriID = form.ProcessCigiShain(Me.kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)

            ' 前処理社員設定
            Me.maeKanriID = form.ProcessMaeShain(Me.kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' In the WinForms focus order Validating follows Leave, so it sees the zero-padded code. It
    ''' never sets e.Cancel, so it never blocks the focus change.
    ''' </summary>
    Private Sub txtShainCode_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtShainCode.Validating
        Try
            ' 社員コードのチェック
            If String.Empty.Equals(Trim(NStr(Me.txtShainCode.DBValue))) Then
                ' With an empty code the name and department labels keep whatever they showed
                ' before.
                Return
            End If

            ' 親フォームの取得
            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' 氏名がセットされていない
            Me.lblShainName.Text = form.GetShainName(NStr(Me.txtShainCode.DBValue))

            ' 部署がセットされていない
            Me.lblBukaName.Text = form.GetBukaName(form.GetBukaCode(NStr(Me.kanriID)))
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtYakushokuID_Leave(sender As System.Object, e As System.EventArgs) Handles txtYakushokuID.Leave
        Try
            '役職ID
            If String.Empty.Equals(Trim(NStr(Me.txtYakushokuID.DBValue))) Then
                Me.txtYakushokuName.DBValue = String.Empty
                Exit Sub
            End If
            Dim dr() As DataRow
            Dim dt As NkyYakushokuData

            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            dt = form.NkyShainInfoInputData.NkyYakushokuData

            ' Single quotes are doubled so the code stays a valid filter literal; for example, A'1
            ' becomes 'A''1'.
            dr = dt.Tables(0).Select("YakushokuCode = '" & NStr(Me.txtYakushokuID.DBValue).Replace("'", "''") & "'")

            If dr.Length > 0 Then
                Dim findRecKouzaData As NkyYakushokuData.M_NkyYakushokuRow = dr(0)

                Me.txtYakushokuName.DBValue = findRecKouzaData.NYakushokuName
            Else
                ' No match clears both the code and the name, so an unknown code is dropped
                ' without a message.
                Me.txtYakushokuID.Text = String.Empty
                Me.txtYakushokuName.DBValue = String.Empty
            End If

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtJigyoshoCode_Leave(sender As System.Object, e As System.EventArgs) Handles txtJigyoshoCode.Leave
        Try
            '事業所コード
            If String.Empty.Equals(Trim(NStr(Me.txtJigyoshoCode.DBValue))) Then
                Me.txtJigyoshoName.DBValue = String.Empty
                Exit Sub
            End If
            Dim dr() As DataRow
            Dim dt As NkyJigyoshoData

            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            dt = form.NkyShainInfoInputData.NkyJigyoshoData

            ' The code goes through NInt before being quoted, so the filter compares against that
            ' converted form rather than the raw text.
            dr = dt.Tables(0).Select("JigyoshoCode = '" & NInt(Me.txtJigyoshoCode.DBValue) & "'")

            If dr.Length > 0 Then
                Dim findRecKouzaData As NkyJigyoshoData.M_NkyJigyoshoRow = dr(0)

                Me.txtJigyoshoName.DBValue = findRecKouzaData.NJigyoshoName
            Else
                Me.txtJigyoshoCode.Text = String.Empty
                Me.txtJigyoshoName.DBValue = String.Empty
            End If

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtBukaCode_Leave(sender As System.Object, e As System.EventArgs) Handles txtBukaCode.Leave


        Try

            '部署コード
            If String.Empty.Equals(Trim(NStr(Me.txtBukaCode.DBValue))) Then
                Me.txtBukaName.DBValue = String.Empty
            Else

                Dim dr() As DataRow
                Dim dt As NkyBukaData

                Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
                dt = form.NkyShainInfoInputData.NkyBukaData
                '社員情報システムコモン 打鍵エラー対処（検査指摘）
                dt.CaseSensitive = True
                ' CaseSensitive is set on the dataset before selecting, so "a01" does not match
                ' "A01". This lookup reads Text rather than DBValue.
                dr = dt.Tables(0).Select("BukaCode = '" & NStr(Me.txtBukaCode.Text).Replace("'", "''") & "'")

                If dr.Length > 0 Then
                    Dim findRecKouzaData As NkyBukaData.M_NkyBukaRow = dr(0)

                    Me.txtBukaName.DBValue = findRecKouzaData.NBukaName
                Else
                    Me.txtBukaCode.Text = String.Empty
                    Me.txtBukaName.DBValue = String.Empty
                End If

            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtKoyouKbnID_Leave(sender As System.Object, e As System.EventArgs) Handles txtKoyouKbnID.Leave

        Try
            '雇用区分
            If String.Empty.Equals(Trim(NStr(Me.txtKoyouKbnID.DBValue))) Then
                Me.txtKoyouKbnName.DBValue = String.Empty
                Exit Sub
            End If
            Dim dr() As DataRow
            Dim dt As NkyKoyouKbnData

            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            dt = form.NkyShainInfoInputData.NkyKoyouKbnData

            ' As with the office code, the entry is converted by NInt and then quoted in the
            ' filter.
            dr = dt.Tables(0).Select("KoyouKbnID = '" & NInt(Me.txtKoyouKbnID.DBValue) & "'")

            If dr.Length > 0 Then
                Dim findRecKouzaData As NkyKoyouKbnData.M_NkyKoyouKbnRow = dr(0)

                Me.txtKoyouKbnName.DBValue = findRecKouzaData.NKoyouKbnName
            Else
                Me.txtKoyouKbnID.Text = String.Empty
                Me.txtKoyouKbnName.DBValue = String.Empty
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtShikyuKbnID_Leave(sender As System.Object, e As System.EventArgs) Handles txtShikyuKbnID.Leave


        Try
            '支給区分
            If String.Empty.Equals(Trim(NStr(Me.txtShikyuKbnID.DBValue))) Then
                Me.txtShikyuKbnName.DBValue = String.Empty
                Exit Sub
            End If

            Dim dr() As DataRow
            Dim dt As NkyShikyuKbnData

            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            dt = form.NkyShainInfoInputData.NkyShikyuKbnData

            ' Same lookup pattern: NInt-converted ID, first matching row's name, and both fields
            ' cleared when nothing matches.
            dr = dt.Tables(0).Select("ShikyuKbnID = '" & NInt(Me.txtShikyuKbnID.DBValue) & "'")

            If dr.Length > 0 Then
                Dim findRecKouzaData As NkyShikyuKbnData.M_NkyShikyuKbnRow = dr(0)

                Me.txtShikyuKbnName.DBValue = findRecKouzaData.NShikyuKbnName
            Else
                Me.txtShikyuKbnID.Text = String.Empty
                Me.txtShikyuKbnName.DBValue = String.Empty
            End If

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtFreeKomokuGuide1_Leave(sender As System.Object, e As System.EventArgs) Handles txtFreeKomokuGuide1.Leave


        Try
            '自由項目１
            If String.Empty.Equals(Trim(NStr(Me.txtFreeKomokuGuide1.DBValue))) Then
                Me.txtFreeKomokuName1.DBValue = String.Empty
                Exit Sub
            End If
            Dim dr() As DataRow
            Dim dtFree As NkyFreeKoumokuData
            Dim dtShain As NkyShainFreeKoumokuData

            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            dtFree = form.NkyShainInfoInputData.NkyFreeKoumokuData
            dtShain = form.NkyShainInfoInputData.NkyShainFreeKoumokuData

            '自由項目１
            dr = form.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select("FreeMidashiID = '1' AND FreeKoumokuCode = '" & NInt(Me.txtFreeKomokuGuide1.Text) & "'")

            ' The filter restricts matches to FreeMidashiID 1, so a code that exists only under
            ' heading 2 does not match here and is cleared.
            If dr.Length > 0 Then
                Dim findRecKouzaData As NkyFreeKoumokuData.M_NkyFreeKoumokuRow = dr(0)

                Me.txtFreeKomokuName1.DBValue = findRecKouzaData.NFreeKoumokuName
            Else
                Me.txtFreeKomokuGuide1.Text = String.Empty
                Me.txtFreeKomokuName1.DBValue = String.Empty
            End If

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtFreeKomokuGuide2_Leave(sender As System.Object, e As System.EventArgs) Handles txtFreeKomokuGuide2.Leave


        Try
            '自由項目２
            If String.Empty.Equals(Trim(NStr(Me.txtFreeKomokuGuide2.DBValue))) Then
                Me.txtFreeKomokuName2.DBValue = String.Empty
                Exit Sub
            End If
            Dim dr() As DataRow
            Dim dtFree As NkyFreeKoumokuData
            Dim dtShain As NkyShainFreeKoumokuData

            Dim form As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            dtFree = form.NkyShainInfoInputData.NkyFreeKoumokuData
            dtShain = form.NkyShainInfoInputData.NkyShainFreeKoumokuData
            ' Counterpart of the item 1 lookup, restricted to FreeMidashiID 2 and using the text
            ' of the second guide box.
            dr = form.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select("FreeMidashiID = '2' AND FreeKoumokuCode = '" & NInt(Me.txtFreeKomokuGuide2.Text) & "'")

            If dr.Length > 0 Then
                Dim findRecKouzaData As NkyFreeKoumokuData.M_NkyFreeKoumokuRow = dr(0)

                Me.txtFreeKomokuName2.DBValue = findRecKouzaData.NFreeKoumokuName
            Else
                Me.txtFreeKomokuGuide2.Text = String.Empty
                Me.txtFreeKomokuName2.DBValue = String.Empty
            End If

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

End Class
