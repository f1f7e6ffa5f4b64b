' Code-behind for the employee basic-info page: it checks input, swaps the loaded employee when
' the code changes, and takes results back from the employee search and lookup guide popups.
' GamenSenyiCheck runs every check before a save and calls KomokuChk for the code rules. When the
' search popup returns, TxtShainCodeCallBack or SearchFormCloseing runs, and either may call
' TxtShainCode_GotFocus4_8. That method finds the employee by code and status, hands unsaved edits
' to DataSave, and reloads the page through the parent frmNkyShainInfoInput. The shared state is
' kanriID, lastShainSentaku, the three optShainSentaku radios and the parent's parKanriID and
' shainStatus.
Imports System.ComponentModel
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Constants
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Library

Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    ''' <summary>
    ''' Passes the parent form's whole NkyShainInfoInputData to the gateway's SetData for the given
    ''' management ID, with False as the last argument.
    ''' </summary>
    Private Sub DataSave(ByVal kanriid As Integer)

        Try

            Dim formParent As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)


            ' A zero or negative ID makes no gateway call, so an employee not yet found (ID 0) is
            ' never written.
            If kanriid > 0 Then


                Dim gw As New ServiceGateway.NkyShainInfoInputBusinessLogicGW
                gw.SetData(UserContext, formParent.NkyShainInfoInputData, kanriid, False)

            End If

        Catch ex As Exception

            ' Failures go to the shared exception dialog and are not rethrown, so the caller
            ' cannot tell whether the write succeeded.
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    '*******************************************************************************
    '* 処理概要  : 修正チェック処理 
    '* 戻り  :true：OK、false:NG 
    '*******************************************************************************
    Private Function GamenSenyiCheck(ByVal sender As String) As Boolean

        ' A Nothing sender clears this flag, and it is passed to KomokuChk as dispError, so
        ' code-rule failures then return False with no message or focus change.
        Dim blnResult As Boolean = True
        If sender Is Nothing Then
            blnResult = False
        End If

        Try
            Dim parentForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' 社員コード必須入力チェック
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                ' An empty employee code is rejected at once: focus moves to the code box and no
                ' message is shown.
                txtShainCode.Focus()
                Return False
            End If

            ' Runs the duplicate, existence and numbering checks on the code before any other
            ' field is looked at.
            If Not KomokuChk(blnResult) Then
                Return False
            End If
            ' 再表示
            If "F11".Equals(sender) AndAlso Me.Code.Equals(txtShainCode.Text) Then
                ' Reshow shortcut: when the sender is "F11" and the box still holds the current
                ' Code (for example both "000123"), every later check is skipped and True is
                ' returned.
                Return True
            End If

            ' 社員コード入力時　社員名称必須チェック
            If syaYinNyuyokuKodoHosiki.Equals("1") AndAlso Trim(NullReplace.NStr(txtShainName.DBValue)).Equals(String.Empty) Then
                ' In input mode "1" a blank name blocks the save. The code box goes back to
                ' Me.Code, and the name box is marked and focused.
                txtShainCode.Text = Me.Code
                txtShainName.Focus()
                txtShainName.SetError()
                Return False
            End If

            ' The unchecked box means the birthday was typed in the first date control; checked
            ' means the Christian-era control. Only the control in use is cleared and checked.
            If Not chkBirthdayInputKbn.Checked Then
                txtBirthday.ClearError()

                ' A blank date passes. The date fails when the client's FromJigyoNendo compares as
                ' earlier than it, meaning a birthday later than that start date is rejected.
                If Not DBNull.Value Is txtBirthday.DBValue AndAlso _
                   parentForm.UserContext.Komonsaki.FromJigyoNendo.CompareTo(txtBirthday.Value) < 0 Then
                    UIUtil.ShowMessage(parentForm.UserContext, "Nky_Err_BirthdayInput", "", "", "", "", "", "")

                    txtShainCode.Text = Me.Code
                    txtBirthday.SetError()
                    txtBirthday.Focus()

                    Return False
                End If

            Else
                ' Same rule as above, applied to the Christian-era birthday control.
                txtChristianEraBirthday.ClearError()

                If Not DBNull.Value Is txtChristianEraBirthday.DBValue AndAlso _
                   parentForm.UserContext.Komonsaki.FromJigyoNendo.CompareTo(txtChristianEraBirthday.Value) < 0 Then

                    UIUtil.ShowMessage(parentForm.UserContext, "Nky_Err_BirthdayInput", "", "", "", "", "", "")

                    txtShainCode.Text = Me.Code
                    txtChristianEraBirthday.SetError()
                    txtChristianEraBirthday.Focus()

                    Return False

                End If

            End If

            ' The employment type ID is required whatever the other fields hold. Trim lets an ID
            ' of only spaces count as blank.
            If String.Empty.Equals(Trim(NullReplace.NStr(txtKoyouKbnID.DBValue))) Then
                UIUtil.ShowMessage(parentForm.UserContext, "Nky_Err_KoyoKbnRequired", "", "", "", "", "", "")

                txtShainCode.Text = Me.Code
                txtKoyouKbnID.Focus()
                txtKoyouKbnID.SetError()

                Return False
            End If

            ' The code checks run again here, after the birthday and employment-type checks, still
            ' with the same display flag.
            If Not KomokuChk(blnResult) Then
                Return False
            End If

            ' 退職日チェック
            txtTaishokuYmd.ClearError()
            txtNyushaYmd.ClearError()

            ' Applies only when both dates are set. It fails only when the hire date is strictly
            ' later than the retirement date, so the same day passes. For example, hire 2021-04-01
            ' with retirement 2021-03-31 fails.
            If DBNull.Value IsNot txtTaishokuYmd.DBValue AndAlso
                DBNull.Value IsNot txtNyushaYmd.DBValue AndAlso
                0 < txtNyushaYmd.Value.CompareTo(txtTaishokuYmd.Value) Then

                UIUtil.ShowMessage(parentForm.UserContext, "Nky_Err_TaishokudayInput", "", "", "", "", "", "")
                '社員コードにコードをセットする
                txtShainCode.Text = Me.Code
                txtTaishokuYmd.SetError()
                txtTaishokuYmd.cmbYear.Focus()
                Return False

            End If

            txtTaishokuYmd.ClearError()
            ' A status combo value of "3" requires a retirement date. GetNValueCombo returns
            ' DBNull when nothing is selected, and NStr turns that into something other than "3",
            ' so the check is skipped.
            If "3".Equals(NullReplace.NStr(GetNValueCombo(cboShainStatus))) AndAlso
                DBNull.Value Is txtTaishokuYmd.DBValue Then
                UIUtil.ShowMessage(parentForm.UserContext, "Nky_Err_TaishokudayRequired", "", "", "", "", "", "")
                '社員コードにコードをセットする
                txtShainCode.Text = Me.Code
                txtTaishokuYmd.SetError()
                txtTaishokuYmd.Focus()

                Return False
            End If

            ' 休職期間チェック
            txtKyushokuStartYmd.ClearError()
            txtKyushokuEndYmd.ClearError()
            ' Applies only when both leave dates are set. A start strictly after the end fails,
            ' and a one-day leave (start equals end) passes.
            If DBNull.Value IsNot txtKyushokuStartYmd.DBValue AndAlso
                DBNull.Value IsNot txtKyushokuEndYmd.DBValue AndAlso
                0 < txtKyushokuStartYmd.Value.CompareTo(txtKyushokuEndYmd.Value) Then

                UIUtil.ShowMessage(parentForm.UserContext, "Nky_Err_KyushokuKikanInput", "", "", "", "", "", "")
                '社員コードにコードをセットする
                txtShainCode.Text = Me.Code
                txtKyushokuEndYmd.SetError()
                txtKyushokuEndYmd.cmbYear.Focus()

                Return False
            End If
            '※チェック内容
            '1.社員マスタの性別と家族の本人家族区分=1(本人)のデータの性別(従業員・主たる生計同一者+内縁・親族以外の同居人)が無ければチェックしない
            '2.本人の性別に対して、家族に男性同一生計の従業員が登録されている場合はメッセージ「性別と異なる本人家族区分が登録されています。」を表示
            '3.本人の性別に対して、家族に女性同一生計の従業員が登録されている場合はメッセージ「性別と異なる本人家族区分が登録されています。」を表示
            Dim shainInfo = GetCurrentShainInfo()
            ' The gender checks below only warn. Neither branch returns False, so the save
            ' continues after the message.
            If shainInfo IsNot Nothing Then
                Dim meseegeChk As String = Nothing                                              '2020年以降かの判断用
                ' The year of the client's FromJigyoNendo picks the message key: 2020 or later
                ' uses the "2020" key, and earlier years use the older key.
                If 2020 <= UserContext.Komonsaki.FromJigyoNendo.Year Then                       '2020年以降
                    meseegeChk = "Nky_Wrn_SeibetsuKafuMismatch2020"                            '本人の性別と異なる従業員の家族情報があります。
                Else
                    meseegeChk = "Nky_Wrn_SeibetsuKafuMismatch"                                '性別と異なる本人家族区分が登録されています。
                End If
                ' The first checked gender radio wins. If neither radio is checked, no warning is
                ' shown.
                Select Case True
                    Case optSeibetsu1.Checked                                                   '男
                        If shainInfo.HonKafuKbn.Equals("1") OrElse shainInfo.HonKafuKbn.Equals("2") Then
                            UIUtil.ShowMessage(parentForm.UserContext, meseegeChk, "", "", "", "", "", "")
                        End If
                    Case optSeibetsu2.Checked                                                   '女
                        If shainInfo.HonKafuKbn.Equals("3") Then
                            UIUtil.ShowMessage(parentForm.UserContext, meseegeChk, "", "", "", "", "", "")
                        End If
                End Select
            End If

            ' Every check passed. Any warning shown above does not change this result.
            Return True

        Catch ex As Exception

            ' An unexpected exception is swallowed and counts as a failed check, with no message
            ' of its own.
            Return False

        End Try

    End Function

    '****************************************************

    '* 処理概要 : チェック処理 

    '* 戻り :true：OK、false:NG 

    '****************************************************

    Private Function KomokuChk(Optional ByVal dispError As Boolean = True) As Boolean

        ' Checks the employee code by mode. In add mode the code must not already exist; in other
        ' modes it must not be blank. Then the numbering rules apply. When dispError is False,
        ' failures return False without marking the box, showing a message or moving focus.
        Try

            Dim frm As frmNkyShainInfoInput
            frm = CType(Me.ParentForm, frmNkyShainInfoInput)


            '＜⑤登録モードの場合、（新入社員追加）
            If processMode = BaseForm.FunctionProcessMode.ADD Then

                ' 入力された社員コードにおいて、すでに新入社員として登録されている場合、
                Dim shainInfogw As New ServiceGateway.NkyShainInfoInputBusinessLogicGW
                ' Fetches the employee list with request kind 5 for the current kanriID. Each
                ' lookup in this file uses the same call before filtering by code in memory.
                Dim table As NkyShainInfoInputResultData = shainInfogw.GetData(frm.UserContext,
                                                                               5,
                                                                               kanriID)
                Dim ds As DataSet = table.ShainInfoInputData
                ' Trailing spaces are dropped and single quotes are doubled for the DataTable
                ' filter. For example, the input O'K becomes ShainCode = 'O''K'.
                Dim row As DataRow() = ds.Tables(0).Select("ShainCode = '" + NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") + "'")

                If row.Length > 0 Then

                    ' Any matching row means the code is taken in add mode. On failure the box is
                    ' reset to the last accepted Code.
                    If dispError Then
                        txtShainCode.SetError()
                        UIUtil.ShowMessage(frm.UserContext,
                                           "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "")
                        ' エラー設定後、
                        ' 社員コードにコードをセットする
                        txtShainCode.Text = Me.Code
                        txtShainCode.Focus()

                    End If

                    Return False

                End If

            Else ' 修正ﾓｰﾄﾞの場合
                ' 共通_社員コード必須入力チェック
                If String.Empty.Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then

                    If dispError Then
                        txtShainCode.SetError()

                        UIUtil.ShowMessage(frm.UserContext,
                                           "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                        '社員コードにコードをセットする
                        txtShainCode.Text = Me.Code
                        txtShainCode.Focus()

                    End If

                    Return False
                End If
            End If

            ' 社員コード入力方法が連番の場合
            If "1".Equals(syaYinNyuyokuKodoHosiki) AndAlso _
                999999 < NullReplace.NInt(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then

                ' Numbering mode "1" caps codes at six digits. For example, "1000000" gives
                ' 1000000, which is greater than 999999, so the code fails. "999999" passes this
                ' test.
                If dispError Then
                    txtShainCode.SetError()
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShainCodeNumbering", "", "", "", "", "", "")

                    ' エラー設定後、
                    ' 入力コードが入力値の範囲外なので、社員コードにコードをセットする
                    txtShainCode.Text = Me.Code
                    txtShainCode.Focus()
                End If

                Return False

            ElseIf ("1".Equals(syaYinNyuyokuKodoHosiki) Or _
                   "2".Equals(syaYinNyuyokuKodoHosiki)) AndAlso _
                   Not NkyCommon.IsValidNumericShainCode(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then

                ' In modes "1" and "2" the code must also pass NkyCommon.IsValidNumericShainCode.
                ' Because of ElseIf, this only runs when the six-digit cap did not already fail.
                If dispError Then
                    txtShainCode.SetError()
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "")

                    ' エラー設定後、
                    ' 入力コードが入力値の範囲外なので、社員コードにコードをセットする
                    txtShainCode.Text = Me.Code
                    txtShainCode.Focus()
                End If

                Return False


            End If

            ' In add mode a blank code is not rejected here; GamenSenyiCheck catches it before
            ' this method is called.
            Return True

        Catch ex As Exception

            ' An exception counts as a failed check and shows nothing.
            Return False

        End Try

    End Function

    '****************************************************
    '* 処理概要 : 登録時の重複チェック 
    '* 戻り : True:登録可能 False：重複あり 
    '* 備考： 
    '****************************************************
    Private Function IsExistCheck() As Boolean

        ' Looks up the typed code in the kind-5 list and takes the KanriID of the first match, or
        ' 0 when there is none.
        Dim frm As frmNkyShainInfoInput
        frm = CType(Me.ParentForm, frmNkyShainInfoInput)
        ' 入力された社員コードにおいて、すでに新入社員として登録されている場合、
        Dim shainInfogw As New ServiceGateway.NkyShainInfoInputBusinessLogicGW
        Dim table As NkyShainInfoInputResultData = shainInfogw.GetData(frm.UserContext,
                                                                       5,
                                                                       kanriID)
        Dim ds As DataSet = table.ShainInfoInputData
        Dim row As DataRow() = ds.Tables(0).Select("ShainCode = '" + NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") + "'")

        Dim dr As DataRow
        Dim shainKanriID As Integer = 0
        If row.Length > 0 Then
            dr = row(0)

            shainKanriID = NullReplace.NInt(dr("KanriID"))
        End If

        ' 入力された社員コードにおいて、社員情報が存在しない場合
        If Me.processMode = BaseForm.FunctionProcessMode.UPDATE AndAlso shainKanriID = 0 Then

            ' 共通_社員コード必須入力チェック
            txtShainCode.SetError()
            ' True comes back only in update mode, when the code has no employee and the user
            ' closes the not-found message with OK. The code box is then reset and focused. Every
            ' other path returns False.
            If UIUtil.ShowMessage(frm.UserContext,
                               "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = System.Windows.Forms.DialogResult.OK Then

                txtShainCode.Text = Me.Code
                txtShainCode.Focus()

                Return True
            End If

        End If

        Return False
    End Function

    ''' <summary>
    ''' Splits str into two parts so that addr1 holds at most position bytes in Encoding.Default,
    ''' without cutting a multi-byte character. The rest goes to addr2.
    ''' </summary>
    Private Sub SplitByPosition(ByVal str As String, ByVal position As Integer, ByRef addr1 As String, ByRef addr2 As String)

        '文字列をバイト列として処理するため、エンコード済オブジェクト取得
        Dim enc As Encoding = Encoding.Default

        '住所1をバイト配列で取得
        Dim bytAddr As Byte() = enc.GetBytes(str)

        ' The whole string fits within position bytes, so nothing is split.
        If bytAddr.Length <= position Then
            '住所２がないので住所をそのままエラーの配列に代入し処理を抜ける。
            addr1 = str
            addr2 = String.Empty

            Return
        End If

        ' When the byte count equals the character count, each character is one byte, so the byte
        ' position is also the character index.
        If bytAddr.Length = str.Length Then
            '全て半角なら
            addr1 = str.Substring(0, position)
            addr2 = str.Substring(position)

        Else
            Dim addNumber As Integer = 0   'バイト数に達している文字数
            Dim mojiNumber As Integer = 0    'バイト数に達している文字数+α

            ' Starts the search at half the byte limit, on the assumption of two bytes per
            ' character. CInt rounds halves to even, so position 7 gives 4 and position 5 gives 2.
            Dim maxLen As Integer = CInt(position / 2)  'バイト数÷2

            ' Grows the prefix one character at a time and stops at the first one whose byte
            ' length reaches position. addNumber records how many characters past maxLen that is.
            For i As Integer = 0 To maxLen

                Dim addr As String
                addr = str.Substring(0, maxLen + i)

                bytAddr = enc.GetBytes(addr)

                If bytAddr.Length >= position Then
                    addNumber = i

                    Exit For
                End If

            Next

            ' Worked example with two-byte wide characters and position 10. For seven wide
            ' characters, the 5-character prefix is 10 bytes, an exact fit, so addr1 gets 5
            ' characters. For "a" plus six wide characters, the 6-character prefix is 11 bytes, so
            ' the split backs up one character, giving a 9-byte addr1.
            If bytAddr.Length = position Then
                '最後の文字が全角
                addr1 = str.Substring(0, maxLen + addNumber)
                addr2 = str.Substring(maxLen + addNumber)
            Else
                '全角でなかったので１つ前の文字までで
                addr1 = str.Substring(0, maxLen + addNumber - 1)
                addr2 = str.Substring(maxLen + addNumber - 1)
            End If

        End If

    End Sub

#Region "社員検索画面からのデータセット"

    '**************************************************************
    '***処理概要  : 社員検索画面(簡易)から選択値を取得
    '***パラメータ: なし
    '***戻り  :なし
    '***備考  : なし
    '**************************************************************
    Public Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        ' Handles the search popup's result. The holder is kept for SearchFormCloseing. Nothing
        ' happens when no holder arrives or its ParmKanriId is 0.
        Try
            Me.popUpFlg = True
            Me.nkyShainSearchDataHolder = holder

            Dim kanriId As Integer = 0
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.None
            If Not Me.nkyShainSearchDataHolder Is Nothing Then
                kanriId = Me.nkyShainSearchDataHolder.ParmKanriId
                result = Me.nkyShainSearchDataHolder.ParmResult
            End If
            If Not kanriId = 0 Then
                If result = System.Windows.Forms.DialogResult.OK Then

                    ' Finds the row whose first column equals the chosen ID and copies its second
                    ' column into the code box. If no row matches, the box keeps its old text.
                    For i As Integer = 0 To nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows.Count - 1
                        If NullReplace.NInt(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(0)) = nkyShainSearchDataHolder.ParmKanriId Then
                            Me.txtShainCode.DBValue = nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(1)
                            Exit For
                        End If
                    Next

                    ' Clearing the chosen ID means that a later SearchFormCloseing with this same
                    ' holder sees 0 and takes its restore branch.
                    Me.nkyShainSearchDataHolder.ParmKanriId = 0

                    ' If the code box has focus, only focus is moved to the name box. Otherwise
                    ' the page is refreshed directly below.
                    If Me.ActiveControl Is Me.txtShainCode Then
                        Me.txtShainName.Focus()
                    Else
                        Dim parentForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

                        'データセットに入っている、新入社員及び退職者と、検索画面から戻ってきた
                        'コードが異なる場合に処理を行う

                        Dim InfoDs As NkyShainInfoData = parentForm.NkyShainInfoInputData.NkyShainInfoData

                        Dim row As NkyShainInfoData.M_NkyShainInfoRow = CType(InfoDs.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

                        ' A code different from the one in the loaded row runs the full lookup and
                        ' reload. The same code only refreshes the parent's employee list.
                        If Not NullReplace.NStr(row.NShainCode).Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then

                            Me.TxtShainCode_GotFocus4_8()

                        Else
                            parentForm.GetShainListData(0)

                        End If
                        ' The neighbour IDs are worked out again from kanriID and the current
                        ' radio choice.
                        Me.cugiKanriID = parentForm.ProcessCigiShain(Me.kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)
                        Me.maeKanriID = parentForm.ProcessMaeShain(Me.kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)
                    End If

                    '社員選択を終了状態にする
                    If optShainSentaku1.Checked Then
                        Me.lastShainSentaku = 0
                    ElseIf optShainSentaku2.Checked Then
                        Me.lastShainSentaku = 1
                    Else
                        Me.lastShainSentaku = 2
                    End If

                Else
                    ' Cancelled search: the radio selection is put back from lastShainSentaku (0,
                    ' 1, 2 map to radios 1, 2, 3), copied to the parent's shainStatus, and the
                    ' current code is looked up again.
                    Select Case lastShainSentaku
                        Case 0
                            optShainSentaku1.Checked = True
                        Case 1
                            optShainSentaku2.Checked = True
                        Case 2
                            optShainSentaku3.Checked = True
                    End Select
                    Dim parentForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                    parentForm.shainStatus = lastShainSentaku
                    Me.TxtShainCode_GotFocus4_8()

                End If
            End If

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    '**************************************************************

    '***処理概要  : 検索画面の閉じるボタン押下処理

    '***パラメータ: なし

    '***戻り  :なし

    '***備考  : なし

    '**************************************************************
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing

        ' Runs when the search popup closes. It keeps or undoes the radio change, works out the
        ' neighbour IDs again, then disposes the popup and drops the holder.
        Try

            Dim frm As frmNkyShainInfoInput
            frm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            'Okボタンが押下されていない場合、もしくは社員が選択されていない場合、選択状態を元に戻す
            '(検索画面のダイアログウィンドウが表示され、その状態で閉じるボタンを押した場合を想定)
            If Not form.okButtonFlg Or nkyShainSearchDataHolder.ParmKanriId.Equals(0) Then

                ' The selection is only rolled back in update mode. In add mode the radios stay as
                ' the user left them.
                If processMode = BaseForm.FunctionProcessMode.UPDATE Then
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

                    ' Focus is moved off the code box only when it currently holds focus.
                    If Not (Me.ActiveControl Is Nothing) AndAlso Me.ActiveControl.Name.Equals(txtShainCode.Name) Then
                        Me.txtShainName.Focus()
                    End If
                End If
            Else
                '社員選択を終了状態にする
                If optShainSentaku1.Checked Then
                    ' OK with an employee chosen: the current radio is committed as the new last
                    ' choice and mirrored to the parent.
                    Me.lastShainSentaku = 0
                    frm.shainStatus = 0
                ElseIf optShainSentaku2.Checked Then
                    Me.lastShainSentaku = 1
                    frm.shainStatus = 1
                Else
                    Me.lastShainSentaku = 2
                    frm.shainStatus = 2
                End If

            End If

            ' These run on both branches, so the previous and next IDs always match the final
            ' radio state.
            Me.cugiKanriID = frm.ProcessCigiShain(Me.kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)
            Me.maeKanriID = frm.ProcessMaeShain(Me.kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)
            Me.popUpFlg = True
            'Form.Close()ではリソースが解放されないため、以下の処理を追加
            'pupup.Closeできなかった為、Component.Dispose()を使用
            form.Dispose()
            ' The popup is disposed and then released, and the holder is cleared. A second close
            ' notification would reach a Nothing holder and go to the exception dialog.
            form = Nothing

            ' Any later use of nkyShainSearchDataHolder before the next callback finds Nothing.
            Me.nkyShainSearchDataHolder = Nothing

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''**************************************************************
    ''***処理概要  : 社員検索画面(簡易)から選択値を取得
    ''***パラメータ: なし
    ''***戻り  :なし
    ''***備考  : なし
    ''**************************************************************
    Private Sub TxtShainCode_GotFocus4_8()

        ' Finds the employee for the typed code and radio choice. In update mode it first saves
        ' the page's edits under the old ID, then switches kanriID and reloads the page for the
        ' found employee.
        Try

            Dim frm As frmNkyShainInfoInput
            frm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            ' Same kind-5 list as the other lookups, fetched again on each call.
            Dim shainInfogw As New ServiceGateway.NkyShainInfoInputBusinessLogicGW
            Dim table As NkyShainInfoInputResultData = shainInfogw.GetData(frm.UserContext,
                                                                           5,
                                                                           Me.kanriID)

            Dim ds As DataSet = table.ShainInfoInputData
            Dim row As DataRow()

            '社員選択状態を取得
            Dim shainSentaku As String = String.Empty
            ' Radio 2 filters on ShainStatus 1 and radio 3 on ShainStatus 3. This differs from the
            ' 0/1/2 numbering kept in lastShainSentaku.
            If Me.optShainSentaku2.Checked Then
                shainSentaku = "1"
            ElseIf Me.optShainSentaku3.Checked Then
                shainSentaku = "3"
            End If

            If optShainSentaku1.Checked Then
                ' Radio 1 matches on code alone. Otherwise a status clause is added; for example,
                ' code "00123" with radio 2 gives ShainCode = '00123' and ShainStatus=1.
                row = ds.Tables(0).Select("ShainCode = '" + NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") + "'")
            Else
                row = ds.Tables(0).Select("ShainCode = '" + NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") + "' and ShainStatus=" + shainSentaku)

            End If

            Dim dr As DataRow
            Dim shainKanriID As Integer = 0
            ' Only the first matching row's KanriID is used. If no row matches, the ID stays 0.
            If row.Length > 0 Then
                dr = row(0)

                shainKanriID = NullReplace.NInt(dr("KanriID"))
            End If

            ' 新規の場合　かつ 検索画面から戻ってきた
            If Me.processMode = BaseForm.FunctionProcessMode.ADD Then
                ' In add mode an empty code only takes focus and does not exit. Processing goes
                ' on, and the method later stops at the zero-ID exit.
                If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                    txtShainCode.Focus()
                Else
                    ' In add mode, F6 and shift-F6 are turned on only when a row matched but
                    ' carried no usable KanriID. When nothing matched, both keys are turned off
                    ' and their labels blanked.
                    If shainKanriID = 0 Then

                        If row.Length > 0 Then
                            frm.UclBaseFunctionControl.F6Enabled = True
                            If processMode = BaseForm.FunctionProcessMode.ADD Then
                                frm.UclBaseFunctionControl.F6KeyText = "追加"
                            Else
                                frm.UclBaseFunctionControl.F6KeyText = "訂正"
                            End If
                            frm.UclBaseFunctionControl.SF6Enabled = True
                            frm.UclBaseFunctionControl.SF6KeyText = "個別　 支給日"
                        Else
                            frm.UclBaseFunctionControl.F6Enabled = False
                            frm.UclBaseFunctionControl.F6KeyText = String.Empty
                            frm.UclBaseFunctionControl.SF6Enabled = False
                            frm.UclBaseFunctionControl.SF6KeyText = String.Empty
                        End If

                    End If
                End If
            Else
                ' 修正の場合　かつ 検索画面から戻ってきた
                ' 共通_社員コード必須入力チェック
                If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                    txtShainCode.Focus()
                    Exit Sub
                Else
                    ' In update mode an unknown code shows the not-found message. After OK the box
                    ' is reset to Code and the method stops. Any other dialog result lets
                    ' processing continue.
                    If shainKanriID = 0 Then

                        '処理モードが"修正"の場合

                        ' 存在しない社員に対するエラーメッセージ追加
                        '共通_社員コード必須入力チェック
                        txtShainCode.SetError()
                        If UIUtil.ShowMessage(frm.UserContext,
                                           "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = System.Windows.Forms.DialogResult.OK Then
                            txtShainCode.Text = Me.Code
                            txtShainCode.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' 新入社員の場合、又、退職者で、検索画面から戻ってきた場合
            Me.SetElementAbleOnTextEnter()

            If Me.processMode = BaseForm.FunctionProcessMode.UPDATE Then

                ' ラインを追加すると、値のチェックを行う
                If Not Me.PageSave() Then
                    Exit Sub
                Else

                    ' parKanriID still holds the previous employee here, because it is reassigned
                    ' further down. The pending edits are therefore stored under the old ID before
                    ' the switch, and only if PageSave passed.
                    DataSave(frm.parKanriID)

                End If

                Me.SetElementAbleOnTextEnter()

            End If
            ' 現在のラジオの状態を保存する
            ' 社員選択を終了状態にする
            If optShainSentaku1.Checked Then
                lastShainSentaku = 0
            ElseIf optShainSentaku2.Checked Then
                lastShainSentaku = 1
            Else
                lastShainSentaku = 2
            End If

            ' The radio state is committed before the reload, so a later cancelled search restores
            ' this choice.
            frm.shainStatus = lastShainSentaku



            '前・年末調整・災調用の前の社員設定
            If listShain Is Nothing OrElse listShain.Tables.Count <= 0 Then
                ' The parent's employee list is only fetched when listShain is missing or has no
                ' tables.
                frm.GetShainListData(0)

            End If

            ' The page and the parent now point at the found employee, or at 0 when there is none.
            Me.kanriID = shainKanriID
            frm.parKanriID = Me.kanriID
            ' A new employee's code in add mode (no stored employee has it): the rows being entered stay.
            If shainKanriID = 0 Then Exit Sub

            ' Loads the found employee into the parent. The code text is kept across SubedeKuria's
            ' clearing and put back before InitData fills the page.
            frm.GetShainData(shainKanriID, True)

            ' 社員コード保存
            Dim KeepTxtSainCdText As String = txtShainCode.Text
            ' 前データを消す
            SubedeKuria()
            '入力項目をクリア
            txtShainCode.Text = KeepTxtSainCdText
            InitData()
            '社員名へフォーカスを移動
            Me.txtShainName.Focus()


        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region

#Region "存在チェック"

#End Region

#Region "データセット"

#End Region

#Region "クリックイベント"

#End Region


#Region "取得"

#End Region

#Region "登録処理"

#End Region

#Region "登録前チェック処理"

#End Region

#Region "キーダウン"

#End Region

#Region "コンボボックスセット"

    ''' <summary>
    ''' Selects the first item whose Description equals val. DBNull clears the selection. A Nothing
    ''' val or no match leaves the current selection unchanged.
    ''' </summary>
    Friend Shared Sub SetNValueCombo(ByVal cmb As JalnorexComboEditor, ByVal val As Object)
        If val Is DBNull.Value Then
            cmb.SelectedIndex = -1
            Exit Sub
        End If

        For index As Integer = 0 To cmb.Items.Count - 1
            If Not cmb.Items(index) Is Nothing AndAlso Not val Is Nothing Then
                Dim description1 As String = NullReplace.NStr(cmb.Items(index).Description)
                ' String.Equals(Object) is true only for a String with the same text, so val must
                ' be passed as a String. For example, the Integer 3 never matches "3".
                If description1.Equals(val) Then
                    cmb.SelectedIndex = index
                    Exit For
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Counterpart of SetNValueCombo: returns the selected item's Description, or DBNull when
    ''' nothing is selected, so a round trip keeps the selection.
    ''' </summary>
    Friend Shared Function GetNValueCombo(ByVal cmb As JalnorexComboEditor) As Object
        If cmb.SelectedIndex = -1 Then
            Return DBNull.Value
        Else
            Return cmb.Items(cmb.SelectedIndex).Description
        End If
    End Function

#End Region

#Region "ガイド画面からデータをセット"

    '**************************************************************
    '***処理概要  : ガイド画面の値をセット
    '***パラメータ: holder
    '***戻り  :なし
    '***備考  : なし 
    '**************************************************************
    Public Sub JalnorexGuideCallBack(ByVal holder As NkyJalnorexGuide2DataHolder) Implements NkyJalnorexGuide2Interface.JalnorexGuideCallBack
        ' Copies the guide popup's chosen code and name into the field pair chosen by guideFlg. A
        ' guideFlg value not listed changes nothing.
        Try

            ' 選択なし?
            If String.Empty.Equals(holder.RetSelectCode) Then
                ' An empty code means the guide closed without a choice, and every field keeps its
                ' value.
                Return
            End If

            ' The first five targets have trailing spaces trimmed from code and name. The free
            ' items take the values exactly as returned.
            Select Case Me.guideFlg
                Case GuideFlg.YAKUSHOKU
                    txtYakushokuID.DBValue = holder.RetSelectCode.TrimEnd()
                    txtYakushokuName.DBValue = holder.RetSelectName.TrimEnd()
                Case GuideFlg.BUKA
                    txtBukaCode.DBValue = holder.RetSelectCode.TrimEnd()
                    txtBukaName.DBValue = holder.RetSelectName.TrimEnd()
                Case GuideFlg.JIGYOSYO '                事業所
                    txtJigyoshoCode.DBValue = holder.RetSelectCode.TrimEnd()
                    txtJigyoshoName.DBValue = holder.RetSelectName.TrimEnd()
                Case GuideFlg.KOYOKBN '                雇用区分
                    txtKoyouKbnID.DBValue = holder.RetSelectCode.TrimEnd()
                    txtKoyouKbnName.DBValue = holder.RetSelectName.TrimEnd()
                Case GuideFlg.SHIKYUKBN '                支給区分
                    txtShikyuKbnID.DBValue = holder.RetSelectCode.TrimEnd()
                    txtShikyuKbnName.DBValue = holder.RetSelectName.TrimEnd()
                Case GuideFlg.FREEKOMOKU1 'フリー項目1選択時
                    ' Free item code and name are stored as returned, with no trimming.
                    txtFreeKomokuGuide1.DBValue = holder.RetSelectCode
                    txtFreeKomokuName1.DBValue = holder.RetSelectName
                Case GuideFlg.FREEKOMOKU2 'フリー項目2選択時
                    txtFreeKomokuGuide2.DBValue = holder.RetSelectCode
                    txtFreeKomokuName2.DBValue = holder.RetSelectName
                Case GuideFlg.FREEKOMOKU3 'フリー項目3選択時
                    txtFreeKomokuGuide3.DBValue = holder.RetSelectCode
                    txtFreeKomokuName3.DBValue = holder.RetSelectName
                Case GuideFlg.FREEKOMOKU4 'フリー項目4選択時
                    txtFreeKomokuGuide4.DBValue = holder.RetSelectCode
                    txtFreeKomokuName4.DBValue = holder.RetSelectName
                Case GuideFlg.FREEKOMOKU5 'フリー項目5選択時
                    txtFreeKomokuGuide5.DBValue = holder.RetSelectCode
                    txtFreeKomokuName5.DBValue = holder.RetSelectName
            End Select

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region

#Region "画面表示時処理"

    ''**************************************************************
    ''***処理概要  : 処理モード別の処理を行う 
    ''***パラメータ: なし
    ''***戻り  :なし
    ''***備考  : なし 
    ''**************************************************************
    Private Sub frmNkyShainBasicInfo_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        ' 初回表示の時
        If isFirstPaint Then

            ' Clearing the flag first limits this to the first paint, so later repaints never move
            ' focus.
            isFirstPaint = False

            ' 処理モードが"新規"の場合

            ' 社員コードにフォーカスをセット
            If Me.processMode = BaseForm.FunctionProcessMode.ADD Then
                ' Only add mode starts with focus on the employee code; other modes keep the
                ' default focus.
                Me.ActiveControl = txtShainCode
            End If

        End If

    End Sub

#End Region

#Region "ステータスバー文字設定"

#End Region

End Class
