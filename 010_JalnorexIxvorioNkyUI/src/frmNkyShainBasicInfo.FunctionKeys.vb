' Handles the key and focus events of the employee basic-info page, which always runs inside a
' frmNkyShainInfoInput parent whose data sets, mode fields and shared function-key bar it reads
' and changes. Leaving free-item code boxes 3 to 5 looks up a name in the parent's free-item
' table. Entering and leaving the zip code and upper address line turn the SF8/SF9 search keys on
' and off and keep the address text in m_oldAddress, which the Validated handler compares against
' to warn about address changes. F6, F7, F8 and F9 each call GamenSenyiCheck with their key name
' and then PageSave before saving, moving to another employee or printing, and they hold
' m_IsFunctionKeyDown True until Finally clears it. F6 also switches processMode between add and
' update and calls ProcessModeHenKo so the page follows the new mode.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' 社員情報部分クラス
''' </summary>
Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase

    ''' <summary>
    ''' 自由項目名称設定(フレックスコード(ガイド))
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtFreeKomokuGuide3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFreeKomokuGuide3.Leave
        Try

            ' When the code box is blank (a null becomes an empty string through NStr and is then
            ' trimmed), only the name box is cleared and no lookup runs, so a blank code never
            ' leaves an old name showing.
            If String.Empty.Equals(Trim(NullReplace.NStr(Me.txtFreeKomokuGuide3.DBValue))) Then
                Me.txtFreeKomokuName3.DBValue = String.Empty
                Exit Sub
            End If

            ' The page expects a frmNkyShainInfoInput parent; with any other parent the cast or
            ' the next member access throws, and ShowExceptionMessage in the Catch shows the
            ' error.
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            Dim freeKoumokuData As NkyFreeKoumokuData = inputForm.NkyShainInfoInputData.NkyFreeKoumokuData
            Dim shainFreeKoumokuData As NkyShainFreeKoumokuData = inputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            '入力されたコードをもとに名称を取得
            Dim resultRows() As DataRow = inputForm.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select( _
                "FreeMidashiID = '3' AND " & _
                "FreeKoumokuCode = '" & NullReplace.NInt(Me.txtFreeKomokuGuide3.Text) & "'")
            ' The filter pairs the fixed heading ID '3' with the typed code after it passes
            ' through NInt, so the match uses that converted form and not the raw text; only the
            ' first matching row supplies the name.
            If resultRows.Length > 0 Then
                Dim rowData As NkyFreeKoumokuData.M_NkyFreeKoumokuRow = _
                    CType(resultRows(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                Me.txtFreeKomokuName3.DBValue = rowData.NFreeKoumokuName
            Else
                ' An unknown code is erased from the code box as well as the name box, so focus
                ' cannot leave with a code that has no name.
                Me.txtFreeKomokuGuide3.Text = String.Empty
                Me.txtFreeKomokuName3.DBValue = String.Empty
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 自由項目名称設定(フレックスコード(ガイド))
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtFreeKomokuGuide4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFreeKomokuGuide4.Leave
        Try

            ' Same flow as the heading-3 handler, but bound to heading ID '4' and the fourth code
            ' and name boxes; the three handlers differ only in these values.
            If String.Empty.Equals(Trim(NullReplace.NStr(Me.txtFreeKomokuGuide4.DBValue))) Then
                Me.txtFreeKomokuName4.DBValue = String.Empty
                Exit Sub
            End If

            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            Dim freeKoumokuData As NkyFreeKoumokuData = inputForm.NkyShainInfoInputData.NkyFreeKoumokuData
            Dim shainFreeKoumokuData As NkyShainFreeKoumokuData = inputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            '入力されたコードをもとに名称を取得
            Dim resultRows() As DataRow = inputForm.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select( _
                "FreeMidashiID = '4' AND " & _
                "FreeKoumokuCode = '" & NullReplace.NInt(Me.txtFreeKomokuGuide4.Text) & "'")
            If resultRows.Length > 0 Then
                Dim rowData As NkyFreeKoumokuData.M_NkyFreeKoumokuRow = _
                    CType(resultRows(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                Me.txtFreeKomokuName4.DBValue = rowData.NFreeKoumokuName
            Else
                ' A code with no row under heading '4' clears both boxes, as for heading 3.
                Me.txtFreeKomokuGuide4.Text = String.Empty
                Me.txtFreeKomokuName4.DBValue = String.Empty
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 自由項目名称設定(フレックスコード(ガイド))
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtFreeKomokuGuide5_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFreeKomokuGuide5.Leave
        Try

            ' Same flow again for heading ID '5' and the fifth pair of boxes.
            If String.Empty.Equals(Trim(NullReplace.NStr(Me.txtFreeKomokuGuide5.DBValue))) Then
                Me.txtFreeKomokuName5.DBValue = String.Empty
                Exit Sub
            End If

            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            Dim freeKoumokuData As NkyFreeKoumokuData = inputForm.NkyShainInfoInputData.NkyFreeKoumokuData
            Dim shainFreeKoumokuData As NkyShainFreeKoumokuData = inputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            '入力されたコードをもとに名称を取得
            Dim resultRows() As DataRow = inputForm.NkyShainInfoInputData.NkyFreeKoumokuData.Tables(0).Select( _
                "FreeMidashiID = '5' AND " & _
                "FreeKoumokuCode = '" & NullReplace.NInt(Me.txtFreeKomokuGuide5.Text) & "'")
            If resultRows.Length > 0 Then
                Dim rowData As NkyFreeKoumokuData.M_NkyFreeKoumokuRow = _
                    CType(resultRows(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                Me.txtFreeKomokuName5.DBValue = rowData.NFreeKoumokuName
            Else
                ' A code with no row under heading '5' clears both boxes.
                Me.txtFreeKomokuGuide5.Text = String.Empty
                Me.txtFreeKomokuName5.DBValue = String.Empty
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 郵便番号、住所の上段にてEnterが押された場合、
    ''' SF8,SF9の有効化を行い、キャプション(名称)をセットする
    ''' </summary>
    ''' <param name="sender">      呼び出し元コントロール</param>
    ''' <param name="e">           イベント引数</param>
    ''' <remarks></remarks>
    Private Sub txtZipCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZipCode.Enter, txtAddress1.Enter
        Try
            Dim strGotFocusControl As String = String.Empty

            ' The SF8/SF9 state set here belongs to the parent's shared function bar, found by
            ' name, and not to this page, which is why the Leave handler has to reset it.
            Dim ufcBaseFunction As JalnorexFunctionControl = CType(UIUtil.FindControl(ParentForm, "uclBaseFunction"), JalnorexFunctionControl)

            ' The sender's runtime type name decides how its Name is read; a sender of any other
            ' type leaves strGotFocusControl empty, no Case below matches, and no key is enabled.
            If sender.GetType().Name = "JalnorexTextEditor" Then
                strGotFocusControl = CType(sender, JalnorexTextEditor).Name
            ElseIf sender.GetType().Name = "JalnorexMaskedEdit" Then
                strGotFocusControl = CType(sender, JalnorexMaskedEdit).Name
            End If

            'フォーカス取得したコントロール名で処理を分ける
            With ufcBaseFunction
                Select Case strGotFocusControl
                    Case txtZipCode.Name  '郵便番号の上段にフォーカス遷移した場合

                        ' In the zip code box both searches are offered: SF8 searches from the zip
                        ' code and SF9 from the address.
                        .SF8Enabled = True
                        .SF9Enabled = True
                        .SF8KeyText = "郵便番号から検索"
                        .SF9KeyText = "住所から検索"

                    Case txtAddress1.Name   '住所の上段にフォーカス遷移した場合

                        .SF9Enabled = True
                        .SF9KeyText = "住所から検索"

                        ' The joined upper and lower address text is recorded on entry so that
                        ' txtAddress1_Validated can tell whether the user changed it.
                        m_oldAddress = txtAddress1.Text & txtAddress2.Text

                End Select
            End With

        Catch ex As Exception
            '例外が発生した時の処理
            UIUtil.ShowErrorMessage("郵便番号、住所の上段にフォーカス遷移した際にエラーが発生しました。", MessageBoxButtons.OK, MessageBoxIcon.Error, False)
        End Try
    End Sub


    ''' <summary>
    ''' 住所の下段にフォーカス遷移した際、「住所(旧)」を保持する
    ''' </summary>
    ''' <param name="sender">      呼び出し元コントロール</param>
    ''' <param name="e">           イベント引数</param>
    ''' <remarks></remarks>
    Private Sub txtAddress2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress2.Enter
        Try

            ' Entering the lower line records the joined address too, so the baseline is reset to
            ' the current text each time either address line gains focus.
            m_oldAddress = txtAddress1.Text & txtAddress2.Text

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' 郵便番号、住所の上段からフォーカスが消失した場合、
    ''' SF8,SF9の無効化を行い、キャプションをクリアする
    ''' </summary>
    ''' <param name="sender">      呼び出し元コントロール</param>
    ''' <param name="e">           イベント引数</param>
    ''' <remarks></remarks>
    Private Sub txtZipCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZipCode.Leave, txtAddress1.Leave
        Try
            Dim strGotFocusControl As String = String.Empty

            Dim ufcBaseFunction As JalnorexFunctionControl = CType(UIUtil.FindControl(ParentForm, "uclBaseFunction"), JalnorexFunctionControl)

            If sender.GetType().Name = "JalnorexTextEditor" Then
                strGotFocusControl = CType(sender, JalnorexTextEditor).Name
            ElseIf sender.GetType().Name = "JalnorexMaskedEdit" Then
                strGotFocusControl = CType(sender, JalnorexMaskedEdit).Name
            End If


            'フォーカス取得したコントロール名で処理を分ける
            With ufcBaseFunction
                Select Case strGotFocusControl
                    Case txtZipCode.Name

                        ' Mirrors the Enter handler: whichever keys were enabled for this field
                        ' are disabled and their captions cleared, so they cannot be pressed once
                        ' focus is elsewhere.
                        .SF8Enabled = False
                        .SF9Enabled = False
                        .SF8KeyText = String.Empty
                        .SF9KeyText = String.Empty

                    Case txtAddress1.Name

                        .SF9Enabled = False
                        .SF9KeyText = String.Empty

                End Select
            End With

            ' Once the key bar is reset, leaving the zip code box also runs changedZipCode;
            ' leaving the upper address line has no follow-up.
            Select Case strGotFocusControl
                Case txtZipCode.Name
                    changedZipCode()
            End Select

        Catch ex As Exception
            '例外が発生した時の処理
            UIUtil.ShowErrorMessage("郵便番号、住所の上段からフォーカスが離れた際にエラーが発生しました。", MessageBoxButtons.OK, MessageBoxIcon.Error, False)
        End Try
    End Sub

    ''' <summary>
    ''' 住所上段と下段がフォーカスを失ったとき処理だす。
    ''' </summary>
    ''' <remarks>住所　が前　と　変更がある場合　メッセージ表示</remarks>
    Private Sub txtAddress1_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress1.Validated, txtAddress2.Validated
        Try
            ' The warning check runs only when either line has been edited, the current employee
            ' row exists and its ShainMyNumberID is not null.
            If txtAddress1.Modified OrElse txtAddress2.Modified Then
                Dim currentShainInfoRow = GetCurrentShainInfo()

                If Not currentShainInfoRow Is Nothing Then
                    'マイナンバー内容可否（空白の場合）のチェック
                    If Not currentShainInfoRow.IsShainMyNumberIDNull = True Then

                        '入力前との住所変更有無の確認
                        If Not Strings.Equals(m_oldAddress, txtAddress1.Text & txtAddress2.Text) Then
                            ' Only the joined text is compared, so moving characters between the
                            ' lines without changing them, for example 'AB' + 'C' to 'A' + 'BC',
                            ' gives the same 'ABC' and shows no warning.
                            UIUtil.ShowBigMessage(UserContext, "Nky_Wrn_AddressHenko", "", "", "", "", "", "")
                        End If
                    End If
                End If
            End If

            ' Both flags are cleared whether or not the warning appeared, so validating the other
            ' line straight after does not check the same edit again.
            txtAddress1.Modified = False
            txtAddress2.Modified = False

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' SF5キーが押された時、SHIFT+F5でチェックボックスの反転を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_SF5KeyDown() Handles Me.SF5KeyDown
        Try
            ' Each SF5 press inverts the birthday input checkbox, so two presses return it to its
            ' earlier state.
            chkBirthdayInputKbn.Checked = Not chkBirthdayInputKbn.Checked

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' カスタムファンクションF6を押した時、F6処理が実行される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_F6KeyDown() Handles Me.F6KeyDown
        Try
            ' The flag stays True while this handler runs and is reset in Finally on every exit
            ' path, including each early Exit Sub below.
            m_IsFunctionKeyDown = True

            '親フォームのインスタンスを取得する
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            '実行不可であればなにもしない
            If Not inputForm.UclBaseFunctionControl.F6Enabled Then
                ' If the parent's bar shows F6 disabled, the key press does nothing and no check
                ' or save takes place.
                Exit Sub
            End If
            ' Validate runs the pending validation events of the focused control before the field
            ' values are read below.
            Me.Validate()

            '選択個人に該当する画面を選択する
            Dim syannsenntaku As Integer
            '新規の場合は、モードを1,かんせいをるーちん
            If processMode = NkyConst.MODE_ADD Then

                ' In add mode, a blank key field means there is nothing to save: the list is
                ' reloaded for the chosen group and the page switches to update mode instead. With
                ' syaYinNyuyokuKodoHosiki '1', a blank code or a blank name triggers this; with
                ' any other value, only a blank code does.
                If syaYinNyuyokuKodoHosiki = "1" Then
                    '１個の場合は、社員コード 及び　社員名　を検査する
                    If String.Empty.Equals(Trim(NullReplace.NStr(Me.txtShainCode.DBValue))) _
                    OrElse String.Empty.Equals(Trim(NullReplace.NStr(Me.txtShainName.DBValue))) Then

                        ' The three option buttons map to kojinn, kojinnFuka or kanni; kanni is
                        ' used whenever neither of the first two is checked.
                        If Me.optShainSentaku1.Checked Then
                            syannsenntaku = NkyConst.kojinn
                        ElseIf Me.optShainSentaku2.Checked Then
                            syannsenntaku = NkyConst.kojinnFuka
                        Else
                            syannsenntaku = NkyConst.kanni
                        End If
                        inputForm.GetShainListData(syannsenntaku)
                        ' The mode is changed on this page and on the parent together,
                        ' kanriAndModeFlag is cleared, and ProcessModeHenKo applies the mode
                        ' before the handler leaves.
                        processMode = NkyConst.MODE_UPDATE
                        inputForm.shainMode = processMode
                        kanriAndModeFlag = False
                        Me.ProcessModeHenKo()
                        Exit Sub
                    End If
                Else
                    '２個と３個　の場合は、社員コード　で検査する
                    If String.Empty.Equals(Trim(NullReplace.NStr(Me.txtShainCode.DBValue))) Then

                        If Me.optShainSentaku1.Checked Then
                            syannsenntaku = NkyConst.kojinn
                        ElseIf Me.optShainSentaku2.Checked Then
                            syannsenntaku = NkyConst.kojinnFuka
                        Else
                            syannsenntaku = NkyConst.kanni
                        End If
                        ' Same reload and switch to update mode as above, reached when the code
                        ' alone is blank.
                        inputForm.GetShainListData(syannsenntaku)
                        processMode = NkyConst.MODE_UPDATE
                        inputForm.shainMode = processMode
                        kanriAndModeFlag = False
                        Me.ProcessModeHenKo()
                        Exit Sub
                    End If
                End If

                '社員コードを入力している場合
                If ("1".Equals(syaYinNyuyokuKodoHosiki) OrElse "2".Equals(syaYinNyuyokuKodoHosiki)) _
                AndAlso Not String.IsNullOrEmpty(Me.txtShainCode.Text.Trim()) Then

                    '社員コードが6桁未満の場合、ゼロを付加して6桁内で保持しておく
                    If Me.txtShainCode.Text.Length < 6 Then
                        ' With method '1' or '2', a code shorter than six characters is
                        ' left-padded with zeros, e.g. '123' becomes '000123'; Integer.Parse
                        ' throws on non-numeric text, which ends in ShowExceptionMessage.
                        Me.txtShainCode.DBValue = String.Format("{0:D6}", Integer.Parse(Me.txtShainCode.Text))

                    End If
                End If

            Else
                '新規ではなく場合は、社員コードが空白場合、ここに戻りかる
                If String.Empty.Equals(Trim(NullReplace.NStr(Me.txtShainCode.DBValue))) Then

                    ' Outside add mode a blank code stops the save: the box is marked, a message
                    ' is shown, and after OK the box is refilled from Code and focused again.
                    Me.txtShainCode.SetError()
                    If UIUtil.ShowMessage(inputForm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = DialogResult.OK Then
                        Me.txtShainCode.Text = Code
                        Me.txtShainCode.Focus()
                    End If
                    Exit Sub
                End If
            End If

            '入力チェック　ようすを検査
            If Not Me.GamenSenyiCheck("f6") Then Exit Sub

            'ページの登録を行う
            If Not Me.PageSave() Then Exit Sub

            'データを登録する
            Me.DataSave(NullReplace.NInt(inputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID")))

            '選択個人に該当する画面を選択する
            If Me.optShainSentaku1.Checked Then
                syannsenntaku = NkyConst.kojinn
            ElseIf Me.optShainSentaku2.Checked Then
                syannsenntaku = NkyConst.kojinnFuka
            Else
                syannsenntaku = NkyConst.kanni
            End If
            ' The employee list is reloaded only after GamenSenyiCheck('f6'), PageSave and
            ' DataSave have all run, so a failed check or save leaves the list and the mode
            ' unchanged.
            inputForm.GetShainListData(syannsenntaku)

            '新規の場合は、モードを2更新者とする
            If processMode = NkyConst.MODE_ADD Then
                ' After saving, add mode becomes update mode for the record just entered. Update
                ' mode becomes add mode with KanriID 0 on both forms, the status set to
                ' SHAININFO_STATUS_IN and the parent's input data refreshed by
                ' ShainInputDataUpdateCheck, ready for a new employee.
                processMode = NkyConst.MODE_UPDATE
                inputForm.shainMode = processMode
                kanriAndModeFlag = False
            ElseIf processMode = NkyConst.MODE_UPDATE Then
                processMode = NkyConst.MODE_ADD
                kanriID = 0
                inputForm.parKanriID = kanriID
                kanriAndModeFlag = True
                '社員状態　に　現在　になる
                inputForm.shainStatus = NkyConst.SHAININFO_STATUS_IN
                '充填
                inputForm.ShainInputDataUpdateCheck()

            End If
            ' ProcessModeHenKo runs after both branches so the page always matches the mode just
            ' set.
            ProcessModeHenKo()

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        Finally
            m_IsFunctionKeyDown = False
        End Try
    End Sub

    ''' <summary>
    ''' カスタムファンクションSHIFT+F6が押された時、勤怠支給日付変更画面が開く
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_SF6KeyDown() Handles Me.SF6KeyDown
        Try
            '画面遷移（勤怠支給日付変更画面に遷移する）
            Dim frm As New frmNkyShainShikyuDateInfo()
            ' The dialog gets the page's code, name, department and pay category ID with trailing
            ' spaces removed (KbnID is passed as typed), and FormController opens it with
            ' ParentForm as owner.
            frm.ShainCode = NullReplace.NStr(Me.txtShainCode.Text.TrimEnd)
            frm.ShainName = lblShainName.Text.TrimEnd
            frm.ShainBuka = lblBukaName.Text.TrimEnd
            frm.KbnID = Me.txtShikyuKbnID.Text
            FormController.Instance.ShowDialog(frm, ParentForm, Nothing)
        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' カスタムファンクションF7を押した時、F7処理が実行される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_F7KeyDown() Handles Me.F7KeyDown
        Try
            ' F7 runs the same sequence as F8 but moves the other way: check with 'f7', move focus
            ' off the field, save the page, then step to another employee; a failed check or save
            ' keeps the current employee on screen.
            m_IsFunctionKeyDown = True

            '親フォームのインスタンスを取得する
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            '入力チェック　ようすを検査
            If Not Me.GamenSenyiCheck("f7") Then Exit Sub

            '操作ガイドボタンにフォーカスを移す
            Me.btnAffirmation.Focus()

            'ページの登録を行う
            If Not Me.PageSave() Then Exit Sub

            '次の人に対応するデータを取得する
            inputForm.NkyShainInfo_F7KeyDown(inputForm.GetShainSentaku(Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3))
            ' The parent's NkyShainInfo_F7KeyDown loads the next employee for the chosen group and
            ' sets parKanriID, which is copied here so that kanriID already holds the new ID when
            ' SubedeKuria and InitData run.
            Me.kanriID = inputForm.parKanriID
            Me.SubedeKuria()
            Me.InitData()

            '社員名にフォーカスを移す
            Me.txtShainName.Focus()

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        Finally
            m_IsFunctionKeyDown = False
        End Try
    End Sub

    ''' <summary>
    ''' カスタムファンクションSF7を押した時、SF7処理が実行される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_SF7KeyDown() Handles Me.SF7KeyDown

        Try
            '社員名の名寄せスペースを除く処理
            Dim shainNameAdjusts As String = txtShainName.Text.TrimEnd
            ' Replace removes only the half-width space ' '; other whitespace in the name stays,
            ' and the trailing part was already trimmed by TrimEnd.
            shainNameAdjusts = shainNameAdjusts.Replace(" ", String.Empty)
            ' The compacted name is passed to Strings.EqualizeText with 14, and its result
            ' replaces the name through DBValue.
            shainNameAdjusts = Strings.EqualizeText(shainNameAdjusts, 14)
            txtShainName.DBValue = shainNameAdjusts

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' カスタムファンクションF8を押した時、F8処理が実行される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_F8KeyDown() Handles Me.F8KeyDown
        Try
            ' Same flag handling as F6 and F7: the flag is set at the start and cleared in Finally
            ' even when a check or save exits early.
            m_IsFunctionKeyDown = True

            '親フォームのインスタンスを取得する
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            '入力チェック　ようすを検査
            If Not Me.GamenSenyiCheck("f8") Then Exit Sub

            '操作ガイドボタンにフォーカスを移す
            Me.btnAffirmation.Focus()

            'ページの登録を行う
            If Not Me.PageSave() Then Exit Sub

            '前の人に対応するデータを取得する
            inputForm.NkyShainInfo_F8KeyDown(inputForm.GetShainSentaku(Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3))
            ' As in F7, the parent's NkyShainInfo_F8KeyDown sets parKanriID, here for the previous
            ' employee, and it is copied before the page is cleared and loaded again.
            Me.kanriID = inputForm.parKanriID
            Me.SubedeKuria()
            Me.InitData()

            '社員名にフォーカスを移す
            Me.txtShainName.Focus()

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        Finally
            m_IsFunctionKeyDown = False
        End Try

    End Sub

    ''' <summary>
    ''' カスタムファンクションSHIFT+F8が押された時、SF8処理が実行される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_SF8KeyDown() Handles Me.SF8KeyDown
        ' Any exception from SetZipcode is replaced by a fixed SF8 error message, so the exception
        ' text itself is not shown.
        Try
            '郵便番号から住所をセットする処理
            SetZipcode()
        Catch ex As Exception
            '例外が発生した時の処理
            UIUtil.ShowErrorMessage("SF8キー押下時の処理でエラーが発生しました。", MessageBoxButtons.OK, MessageBoxIcon.Error, False)
        End Try
    End Sub

    ''' <summary>
    ''' カスタムファンクションF9を押した時、F9処理が実行される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_F9KeyDown() Handles Me.F9KeyDown
        Try
            m_IsFunctionKeyDown = True

            '親フォームのインスタンスを取得する
            Dim inputForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            '入力チェック　ようすを検査
            If Not Me.GamenSenyiCheck("f9") Then Exit Sub

            '操作ガイドボタンにフォーカスを移す
            Me.btnAffirmation.Focus()

            'ページの登録を行う
            If Not Me.PageSave() Then Exit Sub

            With inputForm
                'レポート出力用データを取得する
                Dim da As New DataSet
                ' The parent builds an empty report data set; Rows(0) below requires its first
                ' table to already hold at least one row, which is then filled for the current
                ' employee.
                .MakeReportEmptyDataSet(da)

                ' The KanriID is read from the first row of the parent's employee table, the same
                ' source F6 passes to DataSave.
                Dim kanriID As Integer = NullReplace.NInt(inputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID"))
                .SetRowDataToReportData(da.Tables(0).Rows(0), kanriID, .NkyShainInfoInputData)

                'レポートを出力するコントローラを生成
                Dim reportCon As New ReportController(Me.ParentForm)

                'レポート出力用パラメータの作成
                Dim reportOutputInfo As New OutputInfoCollection()

                ' The apply date comes from GetApplyDate given DBNull and is formatted with
                ' STR_FORMATYMD; the same string is passed both to the output entry and to
                ' ReportStart.
                Dim applyDate As String = GetApplyDate(System.DBNull.Value).ToString(STR_FORMATYMD)

                '記録数を物理テーブルから取得し、レポート名を決定
                reportOutputInfo.Add(UserContext, "NkyShainInfoEdit", 1, ReportSyurui.NkyList, da, applyDate)

                'レポート出力
                reportCon.ReportStart(UserContext, OutputSyurui.Print_Preview, PrintSyurui.Chouhyou, applyDate, True, reportOutputInfo)

                'データセットを廃棄する
                da.Dispose()
                ' The data set is disposed and the references cleared only after ReportStart has
                ' returned.
                da = Nothing
                reportCon = Nothing

                'レポート出力用パラメータの廃棄
                reportOutputInfo = Nothing

            End With

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        Finally
            ' The flag is reset here even when the check or the page save made the handler exit
            ' early.
            m_IsFunctionKeyDown = False
        End Try

    End Sub

    ''' <summary>
    ''' カスタムファンクションSHIFT+F9が押された時、SF9処理が実行される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_SF9KeyDown() Handles Me.SF9KeyDown
        ' As with SF8, any failure in SetZipcodeAddress is shown as a fixed SF9 error message.
        Try
            '住所から郵便番号をセットする処理

            SetZipcodeAddress()

        Catch ex As Exception
            '例外が発生した時の処理
            UIUtil.ShowErrorMessage("SF9キー押下時の処理でエラーが発生しました。", MessageBoxButtons.OK, MessageBoxIcon.Error, False)
        End Try
    End Sub

    ''' <summary>
    ''' カスタムファンクションF10を押した時、操作ガイドボタンにフォーカス遷移する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainBasicInfo_F10KeyDown() Handles Me.F10KeyDown
        ' F10 does nothing except move focus to btnAffirmation, which also takes focus off the
        ' field being edited.
        Me.btnAffirmation.Focus()
    End Sub

End Class
