' Lets the user pick an existing employee, by typing a code or through the employee search dialog,
' view that employee's details and assign a new employee code. Each entry into the old-code box
' refetches master data through the gateway into ShainCodeChangeResultData. The filtered row
' properties query that data using the kanriID, yakushokuID, jigyoshoCode and bukacode fields. The
' search dialog reports back through the NkyShainInfoInterface callbacks. A confirm runs in the
' Closing handler: DataCheck, then DataSave edits the in-memory row, then SetData sends the
' result, and the close is cancelled so the form stays open for the next change.
Option Explicit On

Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

''' <summary>
''' 社員コード変更
''' </summary>
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")>
Public Class frmNkyShainCodeChange
    Inherits frmNkyBase
    Implements NkyShainInfoInterface

    Private nkyShainInfo As NkyShainInfoData
    Private nkyYakushoku As NkyYakushokuData
    Private nkyBuka As NkyBukaData
    Private nkyJigyosho As NkyJigyoshoData
    Private nkyBasicInfo As NkyBasicInfoData
    Private m_shainCodeChangeResultData As NkyShainCodeChangeResultData
    ''' <summary>
    ''' Passed to the search dialog and replaced by the list it returns; set to Nothing when a
    ''' search is cancelled, and TxtShainCodeBefor_Leave tests it for Nothing.
    ''' </summary>
    Private myShainInfoList As New DataSet

    Private bukacode As String = String.Empty      '部課コード
    Private yakushokuID As String = String.Empty   '役職ID
    Private jigyoshoCode As String = String.Empty  '事業所コード
    ''' <summary>
    ''' Key that NkyShainInfoRow filters on to pick the selected employee row; set from the search
    ''' callback or from a code lookup on the old-code box.
    ''' </summary>
    Private kanriID As Integer = 0                 '管理ID
    ''' <summary>
    ''' Set True by Validating when the typed old code is not in the employee table, so Validated
    ''' skips filling the details.
    ''' </summary>
    Private isCheckFlg As Boolean = False
    ''' <summary>
    ''' Read from the first basic info row; "1" or "2" turns on zero padding to six characters in
    ''' the code boxes.
    ''' </summary>
    Private shainKbn As String = String.Empty                 '社員区分
    ''' <summary>
    ''' True while no search dialog is open; ShowShainDlg clears it and both interface callbacks set
    ''' it back, so entering the box again does not open a second dialog.
    ''' </summary>
    Private m_popUpFlg As Boolean = True
    Private m_kanriId As Integer
    Private m_shainSearchDtaHolder As New NkyShainSearchDataHolder
    ''' <summary>
    ''' Set by DataSave once any code has been changed; when the form finally closes it triggers the
    ''' recalculation notice.
    ''' </summary>
    Private m_ChangeFlg As Boolean = False
    ''' <summary>
    ''' Set by btnAffirmation_Click so Closing treats the close as a confirm rather than a plain
    ''' exit; Closing resets it in Finally.
    ''' </summary>
    Private isAffirmationClick As Boolean = False
    ''' <summary>
    ''' Context for the "Nen" subsystem, fetched once by DataCheck and reused on later confirms.
    ''' </summary>
    Private m_nenUsetContext As UserContextData

    ''' <summary>
    ''' 画面ロード時に行われる処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShainCodeChange_Load(ByVal sender As System.Object,
                                           ByVal e As System.EventArgs) Handles MyBase.Load

        ' The progress dialog covers the lock registration; Finally closes and disposes it even
        ' when the lock fails and the sub exits early.
        Dim dialog As New JalnorexProgressDialog()
        Try
            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            'プログレスダイアログを表示する
            dialog.Show(Me)

            'ロック
            ExclusionRegist()
            ' When the lock could not be taken, setup stops here and the SF12 key is left
            ' unchanged; Closing checks the same flag.
            If IsExclusionError = True Then  '既に起動されているかチェック
                Exit Sub
            End If

            Me.UclBaseFunctionControl.SF12Enabled = True
            Me.UclBaseFunctionControl.SF12KeyText = "全終了"
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            dialog.Close()
            dialog.Dispose()
        End Try

    End Sub

    Private Sub frmNkyShainCodeChange_Closing(sender As System.Object,
                                                 e As CancelEventArgs) Handles MyBase.Closing
        Try
            If IsExclusionError = True Then  '既に起動されているかチェック
                Exit Sub
            End If

            If isAffirmationClick = True Then
                ' DataCheck returns False when it fails, including when it catches an exception,
                ' and then the close is cancelled with nothing sent. When DataSave fails, the close
                ' is cancelled in the same way.
                If Not DataCheck() OrElse Not DataSave() Then
                    e.Cancel = True
                    Exit Sub
                End If

                ' Reached only after both checks pass; the whole result data, with the edited row
                ' and any link values set by DataCheck and DataSave, goes out in one call.
                Dim nkyShainCodeChange As New NkyShainCodeChangeBussinessLogicGW
                nkyShainCodeChange.SetData(Me.UserContext, Me.ShainCodeChangeResultData)
                ' Cancelling keeps the form open after a successful save so another employee can
                ' be changed, and the lock stays held.
                e.Cancel = True

                ClearData()

                ' When the last key was Shift+Enter, focus goes to the new-code box; otherwise it
                ' goes to the old-code box.
                If Me.LastKeyData = (Keys.Shift Or Keys.Enter) Then
                    Me.txtShainCodeAfter.Focus()
                Else
                    Me.txtShainCodeBefor.Focus()
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Reset on every path so a later close by other means is not taken as a confirm. Only
            ' a close that is not cancelled shows the recalculation notice (if any change was
            ' saved while the form was open) and releases the lock.
            isAffirmationClick = False
            If e.Cancel = False Then
                If m_ChangeFlg = True Then
                    Call UIUtil.ShowMessage(UserContext, "Nky_Inf_ReCalculate", "", "", "", "", "", "")
                End If
                ExclusionRelease()
            End If
        End Try
    End Sub

    Friend Overrides Sub btnAffirmation_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Set before the base handler runs, so if that handler closes the form the Closing
            ' handler sees a confirm.
            isAffirmationClick = True
            MyBase.btnAffirmation_Click(sender, e)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtShainCodeBefor_Enter(sender As System.Object, e As System.EventArgs) Handles txtShainCodeBefor.Enter
        Try
            Dim FormInstance As New frmNkyShainSearch
            Dim nkyShainCodeChange As New NkyShainCodeChangeBussinessLogicGW
            ' Master data is fetched again on every entry into the box, replacing the result data
            ' that every row property and the next save work on.
            Me.m_shainCodeChangeResultData = nkyShainCodeChange.GetData(UserContext)
            Me.nkyYakushoku = Me.m_shainCodeChangeResultData.NkyYakushokuData
            Me.nkyBuka = Me.m_shainCodeChangeResultData.NkyBukaData
            Me.nkyJigyosho = Me.m_shainCodeChangeResultData.NkyJigyoshoData
            Me.nkyBasicInfo = Me.m_shainCodeChangeResultData.NkyBasicInfoData
            Me.nkyShainInfo = Me.m_shainCodeChangeResultData.NkyShainInfoData

            ' Only the first basic info row's value is used; with no rows, shainKbn keeps its
            ' previous value.
            If Me.NkyBasicInfoRow.Length <> 0 Then
                Me.shainKbn = NullReplace.NStr(Me.NkyBasicInfoRow(0).NShainKbn)
            End If

            Me.ShowShainDlg(Me)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtShainCodeBefor_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtShainCodeBefor.Validating
        Try
            ' For shainKbn "1" or "2" a non-empty code is right-trimmed and zero-padded on the
            ' left, e.g. "123 " becomes "000123"; PadLeft never shortens, so longer codes stay as
            ' they are.
            If "".Equals(Me.txtShainCodeBefor.Text) = False Then
                If "1".Equals(Me.shainKbn) OrElse "2".Equals(Me.shainKbn) Then
                    Me.txtShainCodeBefor.Text = Me.txtShainCodeBefor.Text.TrimEnd.PadLeft(6, "0"c)
                Else
                    Me.txtShainCodeBefor.Text = Me.txtShainCodeBefor.Text.TrimEnd
                End If
            End If

            ' Validating never sets e.Cancel, so focus moves on even for an unknown code;
            ' isCheckFlg carries the result to Validated. CnktxtShainCodeBefor returns True for an
            ' empty box, so a blank box does not set the flag.
            Me.isCheckFlg = False
            If Me.CnktxtShainCodeBefor = False Then
                Me.isCheckFlg = True
                Exit Sub
            Else
                ' The code is placed in the Select filter as a quoted literal; the first match's
                ' kanriID selects the row used for the detail fill.
                Dim shainInfo As NkyShainInfoData.M_NkyShainInfoRow() = Me.ShainCodeChangeResultData.NkyShainInfoData.M_NkyShainInfo.Select("ShainCode = '" & Me.txtShainCodeBefor.Text.TrimEnd & "'")
                If shainInfo.Length <> 0 Then
                    Me.kanriID = NullReplace.NInt(shainInfo(0).NKanriID)
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub txtShainCodeBefor_Validated(sender As System.Object, e As System.EventArgs) Handles txtShainCodeBefor.Validated
        Try
            If Me.isCheckFlg = False AndAlso String.Empty.Equals(Me.txtShainCodeBefor.Text.TrimEnd) = False Then
                Call Me.TxtShainCodeBefor_Leave()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#Region "自動生成メソッドの書き換え"

    Private Property ShainCodeChangeResultData() As NkyShainCodeChangeResultData
        Get
            Return m_shainCodeChangeResultData
        End Get
        Set(ByVal Value As NkyShainCodeChangeResultData)
            m_shainCodeChangeResultData = Value
        End Set
    End Property
    ''' <summary>
    ''' An empty filter selects every row; callers use only index 0.
    ''' </summary>
    Private ReadOnly Property NkyBasicInfoRow() As NkyBasicInfoData.M_NkyBasicInfoRow()
        Get
            Dim sCriteria As String = String.Empty
            Return CType(Me.ShainCodeChangeResultData.NkyBasicInfoData.M_NkyBasicInfo.Select(sCriteria), NkyBasicInfoData.M_NkyBasicInfoRow())
        End Get
    End Property

    Private ReadOnly Property NkyYakushokuRow() As NkyYakushokuData.M_NkyYakushokuRow()
        Get
            Dim sCriteria As String = "YakushokuID = '" & Me.yakushokuID & "'"
            Return CType(Me.ShainCodeChangeResultData.NkyYakushokuData.M_NkyYakushoku.Select(sCriteria), NkyYakushokuData.M_NkyYakushokuRow())
        End Get
    End Property

    Private ReadOnly Property NkyBukaRow() As NkyBukaData.M_NkyBukaRow()
        Get
            Dim sCriteria As String = "BukaCode = '" & Me.bukacode & "'"
            ' Department codes are matched case-sensitively, so "a01" does not find "A01".
            Me.ShainCodeChangeResultData.NkyBukaData.M_NkyBuka.CaseSensitive = True
            Return CType(Me.ShainCodeChangeResultData.NkyBukaData.M_NkyBuka.Select(sCriteria), NkyBukaData.M_NkyBukaRow())
        End Get
    End Property

    Private ReadOnly Property NkyJigyoshoRow() As NkyJigyoshoData.M_NkyJigyoshoRow()
        Get
            Dim sCriteria As String = "JigyoshoCode = '" & Me.jigyoshoCode & "'"
            Return CType(Me.ShainCodeChangeResultData.NkyJigyoshoData.M_NkyJigyosho.Select(sCriteria), NkyJigyoshoData.M_NkyJigyoshoRow())
        End Get
    End Property

    Private ReadOnly Property NkyShainInfoRow() As NkyShainInfoData.M_NkyShainInfoRow()
        Get
            ' Callers index the result at (0) directly, so kanriID must point at an existing row
            ' before they run.
            Dim sCriteria As String = "kanriID = '" & CStr(Me.kanriID) & "'"
            Return CType(Me.ShainCodeChangeResultData.NkyShainInfoData.M_NkyShainInfo.Select(sCriteria), NkyShainInfoData.M_NkyShainInfoRow())
        End Get
    End Property

#End Region

    ''' <summary>
    ''' 社員検索画面を開く
    ''' </summary>
    Private Sub ShowShainDlg(frm As frmNkyBase)
        ' Prevents a second search dialog while one is open; the flag comes back through
        ' TxtShainCodeCallBack or SearchFormCloseing.
        If m_popUpFlg = True Then
            m_popUpFlg = False
            '選択可否
            Dim selectKahi = "1"     '0:選択可 1:選択不可
            '社員検索パラメタのセット
            m_shainSearchDtaHolder.ParmShainInfoList = Me.myShainInfoList
            m_shainSearchDtaHolder.ParmSentakuKahi = selectKahi
            m_shainSearchDtaHolder.ParmyobiMotoGamenId = "frmNkyShainCodeChange"
            m_shainSearchDtaHolder.ParmYobiMotoTyp = "1"
            ' The dialog gets this form as the interface it calls back through, and the old-code
            ' box as its target field.
            m_shainSearchDtaHolder.ParmInterface = Me
            m_shainSearchDtaHolder.ParmTxtShainCode = txtShainCodeBefor
            m_shainSearchDtaHolder.ParmFrmParent = frm

            '子画面（社員検索・選択）生成
            Dim shainSearch As New frmNkyShainSearch()
            Dim parentForm As FormBase = frm

            'データホルダー設定
            Dim baseForm As FormBase = shainSearch
            If shainSearch Is Nothing Then
                shainSearch = New frmNkyShainSearch()
            End If
            baseForm = shainSearch
            baseForm.FormID = baseForm.Name      '←任意
            baseForm.HelpID = baseForm.Name      '←任意
            baseForm.DataHolder = m_shainSearchDtaHolder
            baseForm.IsModalDialog = True    '←変更不可
            baseForm.SetFormOpenMode(FwkConst.FormOpenMode.Modal)  '←変更不可

            'ユーザーコンテキストデータ設定
            If shainSearch Is Nothing = False Then
                ' The dialog gets its own copy of the parent's user context instead of sharing the
                ' same one.
                baseForm.UserContext = FormController.Instance.Copy2NewUserContext(parentForm.UserContext)
            Else
                baseForm.UserContext = frm.UserContext
            End If

            'ダイアログ表示
            shainSearch.StartPosition = FormStartPosition.CenterScreen
            ' Show returns before the search runs, since ShainInfoSelect is called afterwards; the
            ' chosen employee comes back through TxtShainCodeCallBack.
            shainSearch.Show()
            frm.BringToFront()

            '検索処理
            shainSearch.ShainInfoSelect(m_shainSearchDtaHolder)
        End If
    End Sub
    ''' <summary>
    ''' 社員コード
    ''' </summary>
    Public Sub TxtShainCodeCallBack(holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        'リターンコードを判定
        m_popUpFlg = True
        ' The returned holder replaces the stored one, so the next dialog is given its list.
        m_shainSearchDtaHolder = holder
        Dim tmpKanriId = Me.kanriID
        Dim result = System.Windows.Forms.DialogResult.None
        result = m_shainSearchDtaHolder.ParmResult

        If result = System.Windows.Forms.DialogResult.OK Then    'Ok
            '取得データ

            myShainInfoList = m_shainSearchDtaHolder.ParmShainInfoList
            ' A zero kanriID from the dialog keeps the previous one, e.g. previous 15 and returned
            ' 0 leaves 15.
            kanriID = NullReplace.NInt(m_shainSearchDtaHolder.ParmKanriId)
            If kanriID = 0 Then
                kanriID = tmpKanriId
            End If

            ' Details are filled only when kanriID matches an employee row; the box is highlighted
            ' to show a selection was taken.
            If Me.NkyShainInfoRow.Length <> 0 Then
                Me.txtShainCodeBefor.BackColor = System.Drawing.Color.LemonChiffon
                Me.TxtShainCodeBefor_Leave()
            End If

        ElseIf result = System.Windows.Forms.DialogResult.Cancel Then

            ' On cancel the list is dropped and the screen cleared; any other result changes
            ' nothing but the popup flag.
            Me.myShainInfoList = Nothing
            Me.ClearFrm()

        End If
    End Sub
    ''' <summary>
    ''' Called when the search form closes, so the next entry into the old-code box can open it
    ''' again.
    ''' </summary>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing
        m_popUpFlg = True
    End Sub

    ''' <summary>
    ''' Checks in order that the old code exists, that the new code is not used by any employee, the
    ''' new code's format for shainKbn "1" or "2", and the year-end link setting. The first failure
    ''' shows a message and returns False. When the link applies, it stores the link flag and
    ''' context in the result data for DataSave and SetData.
    ''' </summary>
    Private Function DataCheck() As Boolean
        Try
            If Me.CnktxtShainCodeBefor = False Then
                Return False
            End If

            Dim tmpShainCodeAfter As String = String.Empty

            ' Only shainKbn "1" pads here, e.g. "45" becomes "000045" before comparing; for "2"
            ' the text is compared as typed, which the Leave handler has already padded.
            If "1".Equals(Me.shainKbn) Then
                tmpShainCodeAfter = Me.txtShainCodeAfter.Text.TrimEnd.PadLeft(6, "0"c)
            Else
                tmpShainCodeAfter = Me.txtShainCodeAfter.Text.TrimEnd
            End If
            For i As Integer = 0 To Me.ShainCodeChangeResultData.NkyShainInfoData.M_NkyShainInfo.Count - 1 Step 1
                ' Skipped when the old code is empty; every employee is compared, including the
                ' selected one, so re-entering the same code fails as a duplicate.
                If String.Empty.Equals(Me.txtShainCodeBefor.Text.TrimEnd) = False AndAlso
                   tmpShainCodeAfter.Equals(NullReplace.NStr(Me.ShainCodeChangeResultData.NkyShainInfoData.M_NkyShainInfo(i).NShainCode).TrimEnd) Then
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "")
                    Me.txtShainCodeAfter.Focus()
                    Me.txtShainCodeAfter.SetError()
                    Return False
                End If
            Next i

            If String.Empty.Equals(Me.txtShainCodeBefor.Text.TrimEnd) = False AndAlso String.Empty.Equals(Me.txtShainCodeAfter.Text.TrimEnd) = False Then
                If "1".Equals(Me.shainKbn) OrElse "2".Equals(Me.shainKbn) Then
                    If NkyCommon.IsValidNumericShainCode(Me.txtShainCodeAfter.Text.TrimEnd) = False Then
                        UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShainCodeFormat", "", "", "", "", "", "")
                        Me.txtShainCodeAfter.Focus()
                        Me.txtShainCodeAfter.SetError()
                        Return False
                    End If
                End If
            End If


            Dim nenAutoRendoChk As New NkyNenchoRendoSettingBusinessLogicGW
            ' With automatic linkage on, a change needs a "Nen" subsystem context whose Komonsaki
            ' NaibuID equals the current one; without it the change is refused.
            Dim result As Boolean = nenAutoRendoChk.GetNkyNenchoAutoRendoKbn(Me.UserContext)
            If result = True Then
                If Me.m_nenUsetContext Is Nothing Then
                    Me.m_nenUsetContext = FwkKomonsakiUtil.GetSubSystemUserContextbyJigyoNendoisMatch(UserContext, "Nen")
                End If
                If Me.m_nenUsetContext Is Nothing = True OrElse (Me.UserContext.Komonsaki.NaibuID <> Me.m_nenUsetContext.Komonsaki.NaibuID) Then
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Err_NenShainCodeChange", "", "", "", "", "", "")
                    Return False
                Else
                    Me.ShainCodeChangeResultData.NenchoRenkeiYukoFlg = True
                    Me.ShainCodeChangeResultData.NenchoUserContext = m_nenUsetContext
                End If
            End If

            Return True

        Catch ex As Exception
            ' After an exception the function falls through and returns False, the default for
            ' Boolean.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes the new code into the selected row of the in-memory table only; nothing is sent until
    ''' Closing calls SetData. When either box is empty it changes nothing and still returns True.
    ''' </summary>
    Private Function DataSave() As Boolean
        Try
            If String.Empty.Equals(Me.txtShainCodeBefor.Text.TrimEnd) = False AndAlso String.Empty.Equals(Me.txtShainCodeAfter.Text.Trim) = False Then
                If "1".Equals(Me.shainKbn) Then
                    ' Same padding rule as DataCheck, so the saved code is the one that was
                    ' checked.
                    Me.NkyShainInfoRow(0).ShainCode = Me.txtShainCodeAfter.Text.TrimEnd.PadLeft(6, "0"c)
                Else
                    Me.NkyShainInfoRow(0).ShainCode = Me.txtShainCodeAfter.Text.TrimEnd
                End If
                ' The before and after codes are stored only when DataCheck turned the link on.
                If Me.ShainCodeChangeResultData.NenchoRenkeiYukoFlg = True Then
                    Me.ShainCodeChangeResultData.ShainCodeBefore = Me.txtShainCodeBefor.Text.TrimEnd
                    Me.ShainCodeChangeResultData.ShainCodeAfter = Me.NkyShainInfoRow(0).ShainCode
                End If

                m_ChangeFlg = True
            End If
            Return True
        Catch ex As Exception
            ' An exception makes the function return False, so Closing cancels without sending.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' Fills every detail box from the employee row chosen by kanriID and looks up names in the
    ''' position, office and department tables.
    ''' </summary>
    Private Sub TxtShainCodeBefor_Leave()
        ' ClearData also empties the old-code box, so the tests below see an empty box; the first
        ' fill below writes the code back from the row found by kanriID.
        Me.ClearData()

        If Me.myShainInfoList Is Nothing = True AndAlso String.Empty.Equals(Me.txtShainCodeBefor.Text.TrimEnd) = True Then
            Exit Sub
        End If

        If Me.myShainInfoList Is Nothing = True AndAlso String.Empty.Equals(Me.txtShainCodeBefor.Text.TrimEnd) = False Then
            Dim shainInfo As NkyShainInfoData.M_NkyShainInfoRow() = Me.ShainCodeChangeResultData.NkyShainInfoData.M_NkyShainInfo.Select("ShainCode = '" & Me.txtShainCodeBefor.Text.TrimEnd & "'")
            If shainInfo.Length <> 0 Then
                Me.kanriID = NullReplace.NInt(shainInfo(0).NKanriID)
            Else
                Exit Sub
            End If
        End If

        Me.txtShainCodeBefor.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NShainCode).TrimEnd
        Me.txtAddress1.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NAddress1).TrimEnd
        Me.txtAddress2.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NAddress2).TrimEnd
        ' An error while setting the zip code is swallowed so the remaining fields still fill.
        Try
            Me.txtZipCode.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NZipCode).TrimEnd
        Catch ex As Exception

        End Try

        Dim dateUtility As New DateUtil
        ' The birthday is shown only when it is not DBNull, converted to Japanese era text.
        If DBNull.Value IsNot Me.NkyShainInfoRow(0).NBirthday Then
            Me.txtBirthday.Text = NullReplace.NStr(dateUtility.ToJapaneseEra(CDate(Me.NkyShainInfoRow(0).NBirthday)).Text).TrimEnd
        End If

        Me.txtShainName.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NShainName).TrimEnd
        Me.txtShainNameFurigana.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NShainNameFurigana).TrimEnd

        Me.txtYakushokuID.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NYakushokuID).TrimEnd
        ' Stored for the NkyYakushokuRow filter; the name is filled only when a position row
        ' matches.
        Me.yakushokuID = NullReplace.NStr(Me.NkyShainInfoRow(0).NYakushokuID).TrimEnd
        If Me.yakushokuID IsNot Nothing AndAlso String.Empty.Equals(Me.yakushokuID.TrimEnd) = False Then
            Dim nkyYakushoku() As NkyYakushokuData.M_NkyYakushokuRow = Me.NkyYakushokuRow()
            If 0 < nkyYakushoku.Length Then
                Me.txtYakushokuName.Text = NullReplace.NStr(nkyYakushoku(0).NYakushokuName).TrimEnd
            End If
        End If

        ' A phone value made only of "-" or "--" is shown as empty.
        If "-".Equals(NullReplace.NStr(Me.NkyShainInfoRow(0).NTel).Trim) OrElse
           "--".Equals(NullReplace.NStr(Me.NkyShainInfoRow(0).NTel).Trim) Then
            Me.txtTel.Text = String.Empty
        Else
            Try
                Me.txtTel.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NTel).TrimEnd
            Catch ex As Exception

            End Try
        End If
        Me.txtJigyoshoCode.Text = NullReplace.NStr(Me.NkyShainInfoRow(0).NJigyoshoCode).TrimEnd
        ' Stored for the NkyJigyoshoRow filter; the code is shown even when no office row matches.
        Me.jigyoshoCode = NullReplace.NStr(Me.NkyShainInfoRow(0).NJigyoshoCode).TrimEnd
        If Me.jigyoshoCode IsNot Nothing AndAlso String.Empty.Equals(Me.jigyoshoCode.TrimEnd) = False Then
            Dim nkyJigyosho As NkyJigyoshoData.M_NkyJigyoshoRow() = Me.NkyJigyoshoRow()
            If 0 < nkyJigyosho.Length Then
                Me.txtJigyoshoName.Text = NullReplace.NStr(Me.NkyJigyoshoRow(0).NJigyoshoName).TrimEnd
            End If
        End If

        ' A value of 0 checks optSeibetsu1; any other value checks optSeibetsu2.
        If 0 = NullReplace.NInt(Me.NkyShainInfoRow(0).NSeibetsu) Then
            Me.optSeibetsu1.Checked = True
        Else
            Me.optSeibetsu2.Checked = True
        End If

        Me.bukacode = NullReplace.NStr(Me.NkyShainInfoRow(0).NBukaCode).TrimEnd
        If Me.bukacode IsNot Nothing AndAlso String.Empty.Equals(Me.bukacode.TrimEnd) = False Then
            Dim nkyBuka As NkyBukaData.M_NkyBukaRow() = Me.NkyBukaRow()
            ' The department code is shown only when a department row exists; otherwise bukacode
            ' is reset so NkyBukaRow no longer filters on it.
            If 0 < nkyBuka.Length Then
                Me.txtBukaCode.Text = Me.bukacode
                Me.txtBukaName.Text = NullReplace.NStr(nkyBuka(0).NBukaName).TrimEnd
            Else
                Me.bukacode = String.Empty
            End If
        End If

        Me.txtShainCodeAfter.Focus()

    End Sub

    ''' <summary>
    ''' Used when a search is cancelled; unlike ClearData it leaves the gender buttons as they are.
    ''' </summary>
    Private Sub ClearFrm()
        '画面クリア
        Me.txtShainCodeAfter.Text = String.Empty
        Me.txtShainCodeBefor.Text = String.Empty
        Me.txtShainNameFurigana.Text = String.Empty
        Me.txtShainName.Text = String.Empty
        Me.txtYakushokuID.Text = String.Empty
        Me.txtYakushokuName.Text = String.Empty
        Me.txtBirthday.Text = String.Empty
        Me.txtAddress1.Text = String.Empty
        Me.txtAddress2.Text = String.Empty
        Me.txtZipCode.Text = String.Empty
        Me.txtTel.Text = String.Empty
        Me.txtJigyoshoCode.Text = String.Empty
        Me.txtJigyoshoName.Text = String.Empty
        Me.txtBukaCode.Text = String.Empty
        Me.txtBukaName.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Returns True for a blank box, so callers treat blank as no error. Otherwise it scans every
    ''' employee row comparing trimmed codes, and when none match it shows an error, focuses the box
    ''' and marks it.
    ''' </summary>
    Private Function CnktxtShainCodeBefor() As Boolean
        Dim isExist = False
        If String.Empty.Equals(Me.txtShainCodeBefor.Text.TrimEnd) Then
            Return True
        End If

        For i As Integer = 0 To Me.ShainCodeChangeResultData.NkyShainInfoData.M_NkyShainInfo.Count - 1 Step 1
            If Me.txtShainCodeBefor.Text.TrimEnd.Equals(NullReplace.NStr(Me.ShainCodeChangeResultData.NkyShainInfoData.M_NkyShainInfo(i).NShainCode).TrimEnd) Then
                isExist = True
            End If
        Next i

        If isExist = False Then
            UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
            Me.txtShainCodeBefor.Focus()
            Me.txtShainCodeBefor.SetError()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Also resets gender to optSeibetsu1; runs after each save and before each detail fill.
    ''' </summary>
    Private Sub ClearData()
        Me.txtShainCodeBefor.Text = String.Empty
        Me.txtShainCodeAfter.Text = String.Empty
        Me.txtShainName.Text = String.Empty
        Me.txtShainNameFurigana.Text = String.Empty
        Me.optSeibetsu1.Checked = True
        Me.txtYakushokuID.Text = String.Empty
        Me.txtYakushokuName.Text = String.Empty
        Me.txtBirthday.Text = String.Empty
        Me.txtZipCode.Text = String.Empty
        Me.txtAddress1.Text = String.Empty
        Me.txtAddress2.Text = String.Empty
        Me.txtTel.Text = String.Empty
        Me.txtJigyoshoCode.Text = String.Empty
        Me.txtJigyoshoName.Text = String.Empty
        Me.txtBukaCode.Text = String.Empty
        Me.txtBukaName.Text = String.Empty
    End Sub

    Private Sub txtShainCodeAfter_Leave(sender As System.Object, e As System.EventArgs) Handles txtShainCodeAfter.Leave
        ' Same padding rule as the old-code box, e.g. "7" becomes "000007" for shainKbn "1" or
        ' "2".
        If "".Equals(Me.txtShainCodeAfter.Text) = False Then
            If "1".Equals(Me.shainKbn) OrElse "2".Equals(Me.shainKbn) Then
                Me.txtShainCodeAfter.Text = Me.txtShainCodeAfter.Text.TrimEnd.PadLeft(6, "0"c)
            Else
                Me.txtShainCodeAfter.Text = Me.txtShainCodeAfter.Text.TrimEnd
            End If
        End If
    End Sub


End Class
