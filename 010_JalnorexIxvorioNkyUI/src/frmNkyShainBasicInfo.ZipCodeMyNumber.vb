' Drives part of the employee basic-info page inside its parent frmNkyShainInfoInput: the
' function-key captions when the employee name gains or loses focus, address filling from a search
' dialog or a postal-code lookup, and municipality-code updates when the postal code changes. It
' also runs the personal-number input and clear buttons and switches birthday entry between two
' date boxes. State is shared through the parent's dataset (first row of the employee info table
' and first row of the resident-tax table) and through fields: m_oldShainName is captured on Enter
' and read in Validated, tmpShainName is consumed on Leave, and beforeZipCode is compared and
' refreshed in changedZipCode.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    ''' <summary>
    '''　社員名にフォーカスが行ったときの処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtShainName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShainName.Enter
        ' The parent form must be a frmNkyShainInfoInput, since DirectCast throws otherwise. The
        ' function-key bar being changed belongs to that parent, not to this page.
        With DirectCast(ParentForm, frmNkyShainInfoInput)
            .UclBaseFunctionControl.SF7Enabled = True
            .UclBaseFunctionControl.SF7KeyText = "均等割"
            ' F6 and SF6 are updated only when a code is entered and the entry mode is not "1", or
            ' when the mode is "1" and a name is entered. For example, mode "1" with an empty name
            ' leaves F6 and SF6 as they were, and only SF7 changes.
            If (Not String.Empty.Equals(txtShainCode.Text) AndAlso Not "1".Equals(syaYinNyuyokuKodoHosiki)) _
                OrElse ("1".Equals(syaYinNyuyokuKodoHosiki) AndAlso Not String.Empty.Equals(txtShainName.Text)) _
            Then
                'レコードがない場合はF6を非活性にする。
                If .NkyShainInfoInputData.ShainInfoInputData.Tables(0).Rows.Count = 0 Then '個人車賃がない場合は個別メニュー訂正ボタンを非活性にする
                    ' When the first table of ShainInfoInputData has no rows, F6 loses both its
                    ' enabled state and its caption, so no stale label stays on the key bar.
                    .UclBaseFunctionControl.F6Enabled = False
                    .UclBaseFunctionControl.F6KeyText = String.Empty
                    '9.2.0   個別車賃（火曜休等）を他の社員からコピー（鑑合算の個別金額も含む）できるショートカットが欲しい
                    .UclBaseFunctionControl.SF6Enabled = False
                    .UclBaseFunctionControl.SF6KeyText = String.Empty
                Else
                    .UclBaseFunctionControl.F6Enabled = True
                    ' processMode 2 captions F6 as "追加"; every other mode captions it "訂正".
                    If processMode = 2 Then
                        .UclBaseFunctionControl.F6KeyText = "追加"
                    Else
                        .UclBaseFunctionControl.F6KeyText = "訂正"
                    End If
                End If
                '9.2.0   個別車賃（火曜休等）を他の社員からコピー（鑑合算の個別金額も含む）できるショートカットが欲しい
                .UclBaseFunctionControl.SF6Enabled = True
                ' These lines sit after the inner If, so SF6 ends up enabled with this caption
                ' whichever branch ran above.
                .UclBaseFunctionControl.SF6KeyText = "個別　 支給日"
            End If
        End With

        '未仕訳の社員をダブルクリックしたときメッセージを表示するために追加
        m_oldShainName = txtShainName.Text
    End Sub

    ''' <summary>
    '''　社員名からフォーカスが外れた時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtShainName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShainName.Leave
        'ふりがなが未設定なら、予めテキストボックスにセットしておいた社員名（カナ）を戻す。
        txtShainName.BackColor = Color.White
        ' NStr and TrimEnd make a furigana of only trailing spaces count as empty, so the kana
        ' held in tmpShainName is written back in that case too.
        If String.Empty.Equals(NStr(txtShainNameFurigana.Text).TrimEnd()) Then
            txtShainNameFurigana.Text = tmpShainName
        End If
        ' Clearing tmpShainName stops a later Leave from restoring a kana captured for an earlier
        ' edit.
        tmpShainName = String.Empty
        With DirectCast(ParentForm, frmNkyShainInfoInput)
            ' SF7 is switched off on Leave to undo the Enter handler, which enables it only while
            ' the name has focus.
            .UclBaseFunctionControl.SF7Enabled = False
            .UclBaseFunctionControl.SF7KeyText = String.Empty
            '有効でないファンクションボタンを非活性にする＋フォーカスが社員名の場合ファンクションボタンを活性にする

            '"1"(社員名入力可能)の時（車賃の所と同条件）
            If ("1".Equals(syaYinNyuyokuKodoHosiki) AndAlso Not String.Empty.Equals(txtShainName.Text)) Then
                'レコードがない場合はF6を非活性にし、最初の項目へ移動する。
                If .NkyShainInfoInputData.ShainInfoInputData.Tables(0).Rows.Count = 0 Then '個人車賃がない場合は個別メニュー訂正ボタンを非活性にする
                    ' On Leave only the mode-"1" case with a non-empty name is re-evaluated. The
                    ' code-based case that Enter also handles leaves F6 and SF6 as Enter set them.
                    .UclBaseFunctionControl.F6Enabled = False
                    .UclBaseFunctionControl.F6KeyText = String.Empty
                    '9.2.0   個別車賃（火曜休等）を他の社員からコピー（鑑合算の個別金額も含む）できるショートカットが欲しい
                    .UclBaseFunctionControl.SF6Enabled = False
                    .UclBaseFunctionControl.SF6KeyText = String.Empty
                Else
                    .UclBaseFunctionControl.F6Enabled = True
                    If processMode = 2 Then
                        .UclBaseFunctionControl.F6KeyText = "追加"
                    Else
                        .UclBaseFunctionControl.F6KeyText = "訂正"
                    End If
                End If
                '9.2.0   個別車賃（火曜休等）を他の社員からコピー（鑑合算の個別金額も含む）できるショートカットが欲しい
                .UclBaseFunctionControl.SF6Enabled = True
                .UclBaseFunctionControl.SF6KeyText = "個別　 支給日"
            End If
        End With

    End Sub

    ''' <summary>
    ''' 住所検索
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetZipcodeAddress()
        '郵便番号検索時の遺住所から別の住所に再検索した際に追記される現象に対応
        Dim zipcodeSearch = New frmFwkZipcodeSearch
        zipcodeSearch.StartPosition = FormStartPosition.CenterParent
        ' The dialog's search text is seeded with the current first address line, so reopening the
        ' search starts from what is already typed.
        zipcodeSearch.SearchName = txtAddress1.Text
        zipcodeSearch.TargetControl = btnAddressSearch
        '"5"の0選択時にすべてを選択できなかったため
        zipcodeSearch.CustomTodofukenName = "すべて"
        zipcodeSearch.UseCustomTodofukenName = True

        ' The dialog is modal, so the Select below reads its result only after the user closes it.
        FormController.Instance.ShowDialog(zipcodeSearch, m_TreeBase, Nothing)
        '戻ってきたデータをデータテーブルに設定
        Select Case zipcodeSearch.SelectKbn
            ' A free selection fills both the postal code and the first address line, a
            ' postal-code-only selection fills just the code, and any other SelectKbn leaves both
            ' boxes untouched.
            Case frmFwkZipcodeSearch.SelectedType.JiyuuSelected
                'データテーブルに値設定
                txtZipCode.Text = zipcodeSearch.Zipcode
                txtAddress1.Text = zipcodeSearch.Address 'データテーブルに値設定
            Case frmFwkZipcodeSearch.SelectedType.ZipcodeSelected
                txtZipCode.Text = zipcodeSearch.Zipcode
        End Select
        ' Dispose runs only after the result properties have been read, because they are taken
        ' from this instance.
        zipcodeSearch.Dispose()
    End Sub

    ''' <summary>
    ''' 郵便番号検索
    ''' </summary>
    ''' <remarks>住所欄の文字数制限に対応して住所を分割する</remarks>
    Private Sub SetZipcode()
        Dim biz As New NkyShainBasicInfoBusinessLogicGW
        With DirectCast(ParentForm, frmNkyShainInfoInput)

            ' Looks up the typed postal code through the business-logic gateway, with NStr
            ' normalizing the text first.
            Dim uldrZipcodeData As CmmZipCodeData = biz.GetData(.UserContext, NStr(txtZipCode.Text))
            ' Only the first matching row is used. With no match, both address boxes keep their
            ' current text.
            If uldrZipcodeData.Tables(0).Rows.Count > 0 Then
                Dim uldrZipcodeRow As CmmZipCodeData.M_CmmZipCodeRow = DirectCast(uldrZipcodeData.Tables(0).Rows(0), CmmZipCodeData.M_CmmZipCodeRow)
                Dim strAddress As String = NStr(uldrZipcodeRow.NAddress)
                '住所を分割する
                Dim address1 As String = String.Empty
                Dim address2 As String = String.Empty
                ' SplitByPosition receives 40 and fills address1 and address2 by reference. Both
                ' boxes are then overwritten, so the second line is cleared whenever the split
                ' leaves address2 empty.
                SplitByPosition(strAddress, 40, address1, address2)
                txtAddress1.Text = address1
                txtAddress2.Text = address2

            End If

        End With
    End Sub


    ''' <summary>
    ''' Returns the first row of the parent's employee info table, or Nothing when that table is
    ''' Nothing or has no rows. Every caller in this class checks for Nothing before using the row.
    ''' </summary>
    Private Function GetCurrentShainInfo() As NkyShainInfoData.M_NkyShainInfoRow
        Const ONESHAININFO_INDEX As Integer = 0
        Dim dataTable As NkyShainInfoData.M_NkyShainInfoDataTable
        Dim row As NkyShainInfoData.M_NkyShainInfoRow

        row = Nothing

        dataTable = DirectCast(ParentForm, frmNkyShainInfoInput).NkyShainInfoInputData.NkyShainInfoData.M_NkyShainInfo

        If dataTable Is Nothing = False AndAlso dataTable.Count <> 0 Then
            row = dataTable(ONESHAININFO_INDEX)
        End If

        Return row
    End Function


    ''' <summary>
    ''' 個人番号入力ステータスをセットする
    ''' </summary>
    Private Sub SetMyNumberInputStatus()
        ' myNumberError is raised while the status label and buttons are being refreshed and
        ' lowered again at the end of this method.
        myNumberError = True

        Dim myRow As NkyShainInfoData.M_NkyShainInfoRow

        myRow = GetCurrentShainInfo()

        ' The label shows "entered" only when a current row exists and IsExistMyNumber accepts its
        ' ShainMyNumberID; every other case shows "not entered".
        If myRow Is Nothing = False _
            AndAlso IsExistMyNumber(myRow.ShainMyNumberID) Then
            SetMyNumberStatus(lblMyNumberStatus, True)
        Else
            SetMyNumberStatus(lblMyNumberStatus, False)
        End If

        ' Button enabling is recomputed after the label update, so the input and clear buttons
        ' reflect the new status.
        MyNumberSetEnabale()

        myNumberError = False
    End Sub

    ''' <summary>
    ''' 郵便番号に変更があった場合の処理<br/>
    ''' 異動年月日 &lt; 開始のとき（かつ、登録済み自治体コードに該当の自治体がない場合）に処理する。<br/>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub changedZipCode()
        ' When the postal code has not changed since the last call, nothing is looked up or
        ' written. beforeZipCode must not be Nothing here, because Equals is called on it.
        If beforeZipCode.Equals(txtZipCode.Text) Then
            Exit Sub
        End If

        Dim bizLgc As New NkyShainBasicInfoBusinessLogicGW
        '住民税徴収区分(異動年月日 &lt; 開始のとき)
        Dim ikoKbn As String = bizLgc.GetIkoKbn(UserContext)

        Dim infoInput As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)

        ' Only an ikoKbn of "1" runs the municipality handling. Any other value just records the
        ' current postal code at the end.
        If "1".Equals(ikoKbn) Then

            'ダイアログ表示フラグ
            Dim flgVisibleDialog As Boolean = True

            Dim zipCodeLogic As FwkCmmZipCodeLogicGW = New FwkCmmZipCodeLogicGW
            'マスタに設定されていない場合でも郵便番号から自治体コードを取得する
            Dim shichosonCode As String = NStr(zipCodeLogic.GetZipCodeToShikuchosonCode(UserContext, txtZipCode.Text, "1"))

            ' An empty municipality code from the lookup skips all dataset, master and dialog
            ' work.
            If Not (String.Empty.Equals(shichosonCode) = True _
                Or shichosonCode Is Nothing) Then

                Dim shichoName As String = bizLgc.GetShikuchosonName(UserContext, shichosonCode)

                ' The two parameters fill the code and name placeholders of the confirmation
                ' message shown further down.
                Dim parameterList(1) As MessageParameter
                parameterList(0) = New MessageParameter
                parameterList(0).Parameter = "ShichosonCode"
                parameterList(0).ChangeString = shichosonCode
                parameterList(1) = New MessageParameter
                'パラメータ２に自治体名をセット
                parameterList(1).Parameter = "ShichosonName"
                parameterList(1).ChangeString = shichoName

                ' The resident-tax table is expected to hold at least one row, since Rows(0) is
                ' read without a count check.
                Dim shainData As String = NStr(infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCode"))

                ' With no code stored yet, the new code is written straight into ShichosonCode and
                ' no dialog is shown. flgVisibleDialog turns False, so the master-registration
                ' check below runs.
                If String.Empty.Equals(shainData) = True Then
                    infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCode") = shichosonCode
                    flgVisibleDialog = False
                Else
                    'すでに設定されている場合
                    If shainData.Equals(shichosonCode) = True Then
                        'すでに設定されている場合
                    Else
                        Dim result As MessageDialogResult2
                        ' Yes and No both set ShichosonCodeChangeKbn, put the new code in
                        ' ShichosonCodeAfter6 and keep ShichosonCode; they differ only in
                        ' JyuminzeiChoshuKbnAfter6, "1" versus "0". For example, stored code A,
                        ' new code B, answer No gives ShichosonCode A, ShichosonCodeAfter6 B, kbn
                        ' "0". Ignore overwrites ShichosonCode and nulls the After6 columns.
                        ' Cancel writes nothing and leaves the flag True.
                        result = UIUtil.ShowMessage2(UserContext, "Nky_Con_6MonthSetSelect", parameterList)

                        '日付に変更する
                        If result = MessageDialogResult2.Yes Then
                            '更新区分をONにする
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCodeChangeKbn") = True
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("JyuminzeiChoshuKbnAfter6") = "1"
                            '異動データ年月日以降のデータを設定
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCodeAfter6") = shichosonCode
                            flgVisibleDialog = False
                        ElseIf result = MessageDialogResult2.No Then
                            '更新区分をONにする
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCodeChangeKbn") = True
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("JyuminzeiChoshuKbnAfter6") = "0"
                            '異動データ年月日以降のデータを設定
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCodeAfter6") = shichosonCode
                            flgVisibleDialog = False
                        ElseIf result = MessageDialogResult2.Ignore Then
                            '旧データを上書きする
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCode") = shichosonCode
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCodeChangeKbn") = False

                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("JyuminzeiChoshuKbnAfter6") = "1"
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("ShichosonCodeAfter6") = System.DBNull.Value
                            infoInput.NkyShainInfoInputData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).Item("JyuminzeiKojinCodeAfter6") = System.DBNull.Value
                            flgVisibleDialog = False
                        ElseIf result = MessageDialogResult2.Cancel Then
                        End If
                    End If
                End If

                'ダイアログを表示済みの時は表示しない
                If flgVisibleDialog <> False Then
                    '異動年月日 &lt; 開始のとき
                Else
                    ' Runs only when a branch above changed the row, that is, when
                    ' flgVisibleDialog became False. An unchanged code or a Cancel skips the
                    ' master check.
                    Dim isExistsShichosonCode As Boolean
                    'ダイアログで更新対象を更新した場合は、登録する自治体が登録済みであるかのチェックをする
                    isExistsShichosonCode = bizLgc.IsExistsShichosonCode(Me.UserContext, shichosonCode)
                    ' A municipality missing from the master is inserted with the name fetched
                    ' earlier. The parent's municipality data is then reloaded from the gateway,
                    ' whether or not an insert happened.
                    If isExistsShichosonCode = False Then
                        '同一自治体の場合は自治体マスタへのインサートを行う
                        bizLgc.InsertShichoson(Me.UserContext, shichosonCode, shichoName)
                    End If
                End If

                '自治体マスタを取得
                infoInput.NkyShainInfoInputData.NkyShichosonData = bizLgc.GetShichoson(UserContext)
            End If
        End If

        '郵便番号を保持しておく。(変更がなければなにもしない)
        beforeZipCode = txtZipCode.Text
    End Sub

    ''' <summary>
    ''' 個人番号入力ボタンが押された時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnShainMyNumberInput_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShainMyNumberInput.Click
        Try

            ' Pending page edits must save successfully before the input dialog opens; a failed
            ' save aborts the click.
            If Not PageSave() Then
                Exit Sub
            End If

            Dim myRow As NkyShainInfoData.M_NkyShainInfoRow

            myRow = GetCurrentShainInfo()

            ' An existing row with an empty employee name blocks the input with an error message.
            ' When no row exists, the check is skipped and the dialog still opens.
            If myRow Is Nothing = False AndAlso String.IsNullOrEmpty(myRow.ShainName) Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_MeishoNashi", "", "", "", "", "", "")
                Exit Sub
            End If

            '鑑入力画面の制御
            If ShowMyNumberInput() = DialogResult.OK Then
                ' The status label and buttons are refreshed only when the input dialog returns
                ' OK.
                SetMyNumberInputStatus()
            End If

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 個人番号消去ボタンが押された時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnShainMyNumberClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShainMyNumberClear.Click
        Try
            '操作権限の検証
            If ValidateMyNumberExistPermission() = False Then
                Exit Sub
            End If

            If ShowMyNumberClearMessage() = System.Windows.Forms.DialogResult.Yes Then
                Dim myRow As NkyShainInfoData.M_NkyShainInfoRow

                myRow = GetCurrentShainInfo()

                ' Only the in-memory row is changed here, and the status refresh right after makes
                ' the label show "not entered" straight away.
                If myRow Is Nothing = False Then
                    '個人番号IDに空値をセット
                    myRow.SetShainMyNumberIDNull()
                    '社員情報のSave処理はこの後行われるのでここでは行わない
                    SetMyNumberInputStatus()
                End If
            End If
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtShainName_Validated(sender As Object, e As EventArgs) Handles txtShainName.Validated
        Try
            ' Modified limits both checks to user edits, so text set by code does not raise these
            ' messages.
            If txtShainName.Modified Then
                Dim myRow As NkyShainInfoData.M_NkyShainInfoRow
                myRow = GetCurrentShainInfo()
                ' The rename warning appears only when the employee already has a personal-number
                ' ID and the name differs from the value captured when the box was entered.
                If myRow Is Nothing = False AndAlso Not myRow.IsShainMyNumberIDNull() AndAlso Not Framework.Library.Strings.Equals(m_oldShainName, txtShainName.Text) Then
                    UIUtil.ShowBigMessage(UserContext, "Nky_Wrn_MeishoHenko", "Name", "社員名", "", "", "", "")
                End If
                ' A non-empty name that IsExistSpace reports as having no space triggers an
                ' informational message.
                If Not String.IsNullOrEmpty(txtShainName.Text) AndAlso Not Framework.Library.Strings.IsExistSpace(txtShainName.Text) Then
                    UIUtil.ShowBigMessage(UserContext, "Nky_Inf_ShainNameShimei", "", "", "", "", "", "")
                End If
                ' Resetting Modified stops the same messages from repeating on a later validation
                ' when the user has made no new edit.
                txtShainName.Modified = False
            End If
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' 個人番号ボタン制御
    ''' </summary>
    Private Sub MyNumberSetEnabale()

        '9.2.0 個人番号提供ボタンを押下した時点で処理を速くしてほしい
        If UserContext.Komonsaki.FromJigyoNendo.Year <= 2014 Then
            ' When the client's starting fiscal year is 2014 or earlier, both buttons are disabled
            ' and the three labels are greyed out, and the lock and permission checks are skipped.
            btnShainMyNumberInput.Enabled = False
            btnShainMyNumberClear.Enabled = False
            UIUtil.SetEnable(lblMyNumber, False, UIUtil.TextState.Normal)
            UIUtil.SetEnable(Me.lblColonMyNumber, False, UIUtil.TextState.Normal)
            UIUtil.SetEnable(Me.lblMyNumberStatus, False, UIUtil.TextState.Normal)

            Exit Sub
        End If


        '閲覧専用モードや、タイムアウト等で処理を進めてしまうと、スナップショットの不整合が出る可能性があるため、
        'その時間帯は使用できない様にする
        If CanUseMyNumberLockStatus = False Then
            ' A lock state that forbids use disables both buttons but leaves the labels'
            ' appearance unchanged.
            btnShainMyNumberInput.Enabled = False
            btnShainMyNumberClear.Enabled = False

            Exit Sub
        End If

        '個人番号の入力/編集/保存/消去、または表示する際には、操作権限の検証をする
        btnShainMyNumberInput.Enabled = CanUseMyNumberInput
        ' Both buttons follow the single CanUseMyNumberInput flag, so input and clear are always
        ' enabled or disabled together.
        btnShainMyNumberClear.Enabled = CanUseMyNumberInput

        btnShainMyNumberInput.Enabled = CanUseMyNumberInput
        btnShainMyNumberClear.Enabled = CanUseMyNumberInput

    End Sub

    ''' <summary>
    ''' 生年月日のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkBirthdayInputKbn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBirthdayInputKbn.CheckedChanged
        Try
            Dim activeBirthdayFlg As Boolean = False
            ' Whether either birthday box has focus is recorded before the visibility changes
            ' below, so focus can be handed to the box that becomes visible.
            If Me.ActiveControl Is txtBirthday _
                OrElse Me.ActiveControl Is Me.txtChristianEraBirthday Then
                activeBirthdayFlg = True
            End If

            ' Checked shows the Western-era box and unchecked shows the other box; exactly one of
            ' the two is visible at a time.
            txtBirthday.Visible = Not chkBirthdayInputKbn.Checked
            txtChristianEraBirthday.Visible = chkBirthdayInputKbn.Checked

            '表示切り替え時値が存在する場合
            If chkBirthdayInputKbn.Checked = False Then
                '和暦
                txtBirthday.DBValue = txtChristianEraBirthday.DBValue
                '西暦クリア
                txtChristianEraBirthday.DBValue = DBNull.Value
                ' The value moves into the newly visible box and the hidden box is set to DBNull,
                ' so only one box holds the birthday. Focus moves only when birthday entry was
                ' already active.
                If activeBirthdayFlg = True Then
                    txtBirthday.Focus()
                End If
            Else
                '西暦
                txtChristianEraBirthday.DBValue = txtBirthday.DBValue
                '和暦クリア
                txtBirthday.DBValue = DBNull.Value
                If activeBirthdayFlg = True Then
                    txtChristianEraBirthday.Focus()
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
