' Loads the year-end adjustment link settings through a service gateway when the form opens, shows
' them in radio buttons and numeric editors, and writes them back only after OK passes validation.
' SetData fills the controls from the loaded rows and records a snapshot of the basic-info table
' and the starting auto-link flag. On close, GetData copies the controls back into the same rows,
' the gateway saves them, and CheckRendoKbnReset decides whether the link-target flags are reset
' as well. A separate delete button removes employee data through a gateway that is loaded at run
' time by version number.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Const.FwkConst
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Const
Imports Jalnorex.Ixvorio.Framework.Library.MessageUtil
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Service
Imports Jalnorex.Ixvorio.Framework.Exceptions
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Collections.Generic

Public Class frmNkyNenchoRendoSetting
    Inherits FormBase

    ''' <summary>
    ''' Loaded once in the Load handler; SetData reads its rows, GetData writes into those same
    ''' rows, and the same object is then passed back to the gateway on close.
    ''' </summary>
    Private m_NkyNenchoRendoSettingData As Nky.Data.NkyNenchoRendoSettingResultData

    ''' <summary>
    ''' Set only in btnOK_Click after validation passes. FormClosing saves only when it is True, so
    ''' closing through Cancel or the window frame discards all edits.
    ''' </summary>
    Private m_SaveFlg As Boolean = False
    ''' <summary>
    ''' Stays False unless the permission check in Load finishes; it is passed unchanged to
    ''' DeleteShainInfo.
    ''' </summary>
    Private m_HasMyNumberParmission As Boolean = False

    ''' <summary>
    ''' The auto-link setting as loaded, before any user edit. CheckRendoKbnReset and the delete
    ''' handler read this value rather than the current radio button.
    ''' </summary>
    Private m_InitialNkyNenchoAutoRendoKbn As Boolean = False

    ''' <summary>
    ''' Copy of the basic-info table taken at the end of SetData, used as the baseline for change
    ''' detection and disposed in the closing handler's Finally block.
    ''' </summary>
    Private m_InitialBasicInfo As Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData

    Private _NenUserContext As Framework.Data.UserContextData
    ''' <summary>
    ''' Kept separate from UserContext and must be assigned before the form loads, because SetData
    ''' reads its SubSystemVersion and the delete call passes it to the gateway.
    ''' </summary>
    Public Property NenUserContext() As Framework.Data.UserContextData
        Get
            Return _NenUserContext
        End Get
        Set(value As Framework.Data.UserContextData)
            _NenUserContext = value
        End Set
    End Property

#Region " イベント "

    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub frmNkyNenchoRendoSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If GetData or SetData throws, the message is shown and the permission line is skipped,
        ' leaving m_HasMyNumberParmission False.
        Try
            ' データ取得処理
            m_NkyNenchoRendoSettingData = New ServiceGateway.NkyNenchoRendoSettingBusinessLogicGW().GetData(Me.UserContext)

            Me.SetData()

            ' Any result other than DontHasLicencePermission counts as having permission.
            Me.m_HasMyNumberParmission = Not (AccessController.Instance.HasMyNumberLicenceFuncPermission(Me.UserContext, Me.UserContext.User.UserID) = Framework.Data.FwkConst.LicenceFuncPermissionKbn.DontHasLicencePermission)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyNenchoRendoSetting_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' FormClosing runs for every way of closing, so this flag is what separates OK from
            ' Cancel.
            If (m_SaveFlg = True) Then
                ' Controls must be copied into the rows before saving, and before
                ' CheckRendoKbnReset compares those rows with the snapshot.
                Me.GetData()

                Call New ServiceGateway.NkyNenchoRendoSettingBusinessLogicGW().SetData(UserContext, m_NkyNenchoRendoSettingData)

                ' A True result calls UpdateNenchoRendoTaishoKbn with True and an empty list, the
                ' same call the delete handler makes.
                If (CheckRendoKbnReset()) Then
                    Call New ServiceGateway.NkyNenchoRendoLogicGW().UpdateNenchoRendoTaishoKbn(UserContext, True, New List(Of Integer))
                End If

            End If
        Catch ex As Exception
            ' e.Cancel is not set, so the form still closes after a failed save and the edits are
            ' lost.
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            ' バックアップデータの開放
            If Me.m_InitialBasicInfo IsNot Nothing Then
                Me.m_InitialBasicInfo.Dispose()
            End If
            Me.m_InitialBasicInfo = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons of the pair share this handler. CheckedChanged also fires on the button being
    ''' cleared, so the Checked test keeps only the newly selected one. Choosing not to link
    ''' disables every last-payment control. Choosing to link enables them again, but each numeric
    ''' editor only when its own option is selected.
    ''' </summary>
    Private Sub optNkyNenchoAutoRendoKbnSuru_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles optNkyNenchoAutoRendoKbnSuru.CheckedChanged,
                 optNkyNenchoAutoRendoKbnShinai.CheckedChanged
        Try
            Dim optNkyNyushaListHakkoKbn As Framework.UI.JalnorexRadioButton = DirectCast(sender, Framework.UI.JalnorexRadioButton)
            If optNkyNyushaListHakkoKbn.Checked Then
                If optNkyNenchoAutoRendoKbnShinai.Checked Then
                    optLastShikyuKbnKyuyo.Enabled = False
                    UIUtil.SetEnable(txtLastShikyuTsukiKaiKyuyo, False)
                    UIUtil.SetEnable(lblLastShikyuTsukiKaiKyuyo, False)
                    optLastShikyuKbnShoyo.Enabled = False
                    UIUtil.SetEnable(txtLastShikyuTsukiKaiShoyo, False)
                    UIUtil.SetEnable(lblLastShikyuTsukiKaiShoyo, False)
                    optLastShotokuZeiIkoKbnSuru.Enabled = False
                    optLastShotokuZeiIkoKbnShinai.Enabled = False
                Else
                    optLastShikyuKbnKyuyo.Enabled = True
                    ' Follows the same rule as the pay/bonus handler: only the editor of the
                    ' selected kind accepts input.
                    UIUtil.SetEnable(txtLastShikyuTsukiKaiKyuyo, optLastShikyuKbnKyuyo.Checked)
                    UIUtil.SetEnable(lblLastShikyuTsukiKaiKyuyo, True)
                    optLastShikyuKbnShoyo.Enabled = True
                    UIUtil.SetEnable(txtLastShikyuTsukiKaiShoyo, optLastShikyuKbnShoyo.Checked)
                    UIUtil.SetEnable(lblLastShikyuTsukiKaiShoyo, True)
                    optLastShotokuZeiIkoKbnSuru.Enabled = True
                    optLastShotokuZeiIkoKbnShinai.Enabled = True
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selecting one kind sets the other kind's editor to DBNull and disables it, so at most one
    ''' editor holds a month value.
    ''' </summary>
    Private Sub optLastShikyuKbnKyuyo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles optLastShikyuKbnKyuyo.CheckedChanged,
              optLastShikyuKbnShoyo.CheckedChanged
        Try
            Dim optNkyNyushaListHakkoKbn As Framework.UI.JalnorexRadioButton = DirectCast(sender, Framework.UI.JalnorexRadioButton)
            If optNkyNyushaListHakkoKbn.Checked Then
                If optLastShikyuKbnShoyo.Checked Then
                    Me.txtLastShikyuTsukiKaiKyuyo.DBValue = DBNull.Value
                    UIUtil.SetEnable(txtLastShikyuTsukiKaiKyuyo, False)
                    UIUtil.SetEnable(txtLastShikyuTsukiKaiShoyo, True)
                Else
                    Me.txtLastShikyuTsukiKaiShoyo.DBValue = DBNull.Value
                    UIUtil.SetEnable(txtLastShikyuTsukiKaiKyuyo, True)
                    UIUtil.SetEnable(txtLastShikyuTsukiKaiShoyo, False)
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub chkNenchoShainDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkNenchoShainDelete.CheckedChanged
        Try
            ' The delete button is usable only while this checkbox is ticked.
            Me.btnNenchoShainDelete.Enabled = Me.chkNenchoShainDelete.Checked
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnNenchoShainDelete_Click(sender As Object, e As EventArgs) Handles btnNenchoShainDelete.Click
        Try
            ' Deletion runs only when the confirmation answer is Yes. A False result from
            ' DeleteShaininfo shows the My Number error, and no reset follows.
            If UIUtil.ShowMessage(UserContext, "Nky_Con_NenShainDataDelete") = Windows.Forms.DialogResult.Yes Then
                If Not Me.DeleteShaininfo Then
                    UIUtil.ShowMessage(UserContext, "Nky_Err_NenShainDataDeleteMyNumber")
                Else
                    ' 「給与計算データを年末調整システムに自動連動する」を「連動する」選択していた場合、
                    ' データ連動情報テーブルの各連動対象区分も１にリセット（「連動する」）
                    If m_InitialNkyNenchoAutoRendoKbn Then
                        Call New ServiceGateway.NkyNenchoRendoLogicGW().UpdateNenchoRendoTaishoKbn(UserContext, True, New List(Of Integer))
                    End If
                    UIUtil.ShowMessage(UserContext, "Nky_Inf_NenShainDataDeleteComplete")
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try
            ''エラーフラグ
            Dim ErrFlg() As Boolean = {False, False}

            ''[給与計算データを年末調整システムに自動連動する]-[連動する]、[給与計算システムの最終賞与単体改正（月別処理）を行った月]

            If Me.optNkyNenchoAutoRendoKbnSuru.Checked AndAlso Me.optLastShikyuKbnKyuyo.Checked Then
                ''[月回数]
                ErrFlg(0) = CheckErrInput(Me.txtLastShikyuTsukiKaiKyuyo)
            ElseIf Me.optNkyNenchoAutoRendoKbnSuru.Checked AndAlso Me.optLastShikyuKbnShoyo.Checked Then
                ''[月回数]
                ErrFlg(1) = CheckErrInput(Me.txtLastShikyuTsukiKaiShoyo)
            End If

            ''エラーが発生した場合
            If (ErrFlg(0) = True) Then
                ' Focus moves to the failing editor and the method returns with m_SaveFlg still
                ' False, so the form stays open.
                UIUtil.ShowMessage(UserContext, "Nky_Err_Input")
                Me.txtLastShikyuTsukiKaiKyuyo.Select()
                Exit Sub
            ElseIf (ErrFlg(1) = True) Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_Input")
                Me.txtLastShikyuTsukiKaiShoyo.Select()
                Exit Sub
            End If
            ' No saving happens here; FormClosing does it, and reads this flag to decide.
            m_SaveFlg = True

            CloseMe()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Try

            CloseMe()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Try
            Framework.UI.HelpController.Instance.ShowFormHelp(Me)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyNenchoRendoSetting_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' F1 runs the Help button's handler, giving the same result as clicking it.
            If (e.KeyCode = Keys.F1) Then
                Me.btnHelp.PerformClick()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' データセット
    ''' </summary>
    Private Sub SetData()
        ' Both tables are expected to hold at least one row; an empty table throws here, and the
        ' Load handler reports the error.
        Dim rkomonsakiRendoInfoRow As Jalnorex.Ixvorio.Nky.Data.CmmKomonsakiRendoInfoData.M_CmmKomonsakiRendoInfoRow = Me.m_NkyNenchoRendoSettingData.CmmKomonsakiRendoInfo.M_CmmKomonsakiRendoInfo(0)
        Dim basicInfoRow As Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow = Me.m_NkyNenchoRendoSettingData.NkyBasicInfo.M_NkyBasicInfo(0)

        ' [給与計算システムの最終賞与単体改正（月別処理）を行った月]
        'ROW.最終支給区分が”1（１）”の場合　→　[賞与]
        'ROW.最終支給区分が”0（０）”の場合　→　[給料]
        If (Me.m_NkyNenchoRendoSettingData.NkyBasicInfo.M_NkyBasicInfo(0).LastShikyuKbn.Equals("1")) Then
            Me.optLastShikyuKbnShoyo.Checked = True
            Me.txtLastShikyuTsukiKaiShoyo.DBValue = basicInfoRow.NLastShikyuTsukiKai
        Else
            Me.optLastShikyuKbnKyuyo.Checked = True
            Me.txtLastShikyuTsukiKaiKyuyo.DBValue = basicInfoRow.NLastShikyuTsukiKai
        End If

        ''[給与計算システムの最終支給分の所得税改正を行った場合]を設定
        If basicInfoRow.LastShotokuZeiIkoKbn = False Then
            Me.optLastShotokuZeiIkoKbnShinai.Checked = True
        Else
            Me.optLastShotokuZeiIkoKbnSuru.Checked = True
        End If

        'ROW.給与計算データ年末調整システム自動連動区分が”1（１）”の場合　→　[連動する]
        'ROW.給与計算データ年末調整システム自動連動区分が”0（０）”の場合　→　[連動しない]
        If rkomonsakiRendoInfoRow.NkyNenchoAutoRendoKbn = True Then
            Me.optNkyNenchoAutoRendoKbnSuru.Checked = True
        Else
            Me.optNkyNenchoAutoRendoKbnShinai.Checked = True
        End If

        ' Below version 2018 the delete checkbox cannot be ticked, so its handler cannot enable
        ' the delete button.
        If Me.NenUserContext.SubSystemVersion < 2018 Then
            Me.chkNenchoShainDelete.Enabled = False
        End If

        Me.m_InitialNkyNenchoAutoRendoKbn = rkomonsakiRendoInfoRow.NkyNenchoAutoRendoKbn

        ' The copy is taken before GetData can write control values into the rows, so it holds the
        ' data as loaded.
        Me.m_InitialBasicInfo = DirectCast(Me.m_NkyNenchoRendoSettingData.NkyBasicInfo.Copy(), NkyBasicInfoData)
    End Sub

    ''' <summary>
    ''' データ取得
    ''' </summary>
    Private Sub GetData()
        ' Updates the loaded rows in place; no new rows are created, so the object saved on close
        ' is the one SetData read.
        Dim rkomonsakiRendoInfoRow As Jalnorex.Ixvorio.Nky.Data.CmmKomonsakiRendoInfoData.M_CmmKomonsakiRendoInfoRow = Me.m_NkyNenchoRendoSettingData.CmmKomonsakiRendoInfo.M_CmmKomonsakiRendoInfo(0)
        Dim basicInfoRow As Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow = Me.m_NkyNenchoRendoSettingData.NkyBasicInfo.M_NkyBasicInfo(0)

        ' [給与計算データを年末調整システムに自動連動する]
        'STEP1. rkomonsakiRendoInfoRow.給与計算データ年末調整システム自動連動区分に以下を設定
        rkomonsakiRendoInfoRow.NkyNenchoAutoRendoKbn = Me.optNkyNenchoAutoRendoKbnSuru.Checked

        ' [給与計算システムの最終賞与単体改正（月別処理）を行った月]
        'STEP2. basicInfoRow.最終支給区分とbasicInfoRow.N_最終支給月に以下を設定
        If Me.optLastShikyuKbnShoyo.Checked = True Then
            basicInfoRow.LastShikyuKbn = "1"
            basicInfoRow.NLastShikyuTsukiKai = Me.txtLastShikyuTsukiKaiShoyo.DBValue
        Else
            basicInfoRow.LastShikyuKbn = "0"
            basicInfoRow.NLastShikyuTsukiKai = Me.txtLastShikyuTsukiKaiKyuyo.DBValue
        End If

        ''[給与計算システムの最終支給分の所得税改正を行った場合]を設定
        basicInfoRow.LastShotokuZeiIkoKbn = Me.optLastShotokuZeiIkoKbnSuru.Checked

    End Sub

    Private Function DeleteShaininfo() As Boolean

        ' The assembly name is built from the version. For example, SubSystemVersion 2018 gives
        ' "Nen.UI.ServiceGateway2018.dll", and from it the NenKyuyoInyoLogicGW type is created by
        ' name.
        Dim nenKyuyoInyoLogicGW As Object = InstanceUtil.CreateInstance(String.Format("Nen.UI.ServiceGateway{0}.dll", NenUserContext.SubSystemVersion), "NenKyuyoInyoLogicGW")

        ' The method result is converted with NullReplace.NBool. A False result makes the caller
        ' show the My Number error.
        Return NullReplace.NBool(InstanceUtil.ExcuteInstanceMethod(nenKyuyoInyoLogicGW, "DeleteShainInfo", Me.NenUserContext, Me.m_HasMyNumberParmission))

    End Function

    ''' <summary>
    ''' Returns True at the first trigger found: bulk linking ticked, auto-link switched from off to
    ''' on, or a change in the last-payment kind, the month count, or the income-tax option compared
    ''' with the snapshot. Switching auto-link from on to off does not trigger a reset by itself.
    ''' </summary>
    Private Function CheckRendoKbnReset() As Boolean
        Dim inputBasicInfo As Data.NkyBasicInfoData.M_NkyBasicInfoRow = Me.m_NkyNenchoRendoSettingData.NkyBasicInfo.M_NkyBasicInfo(0)
        ' Needs the snapshot from SetData. This runs in FormClosing, before the Finally block
        ' disposes the snapshot.
        Dim initBasicInfo As Data.NkyBasicInfoData.M_NkyBasicInfoRow = Me.m_InitialBasicInfo.M_NkyBasicInfo(0)

        If Me.chkAllShainIkkatsuRendo.Checked Then
            Return True
        End If

        If (Not m_InitialNkyNenchoAutoRendoKbn AndAlso Me.optNkyNenchoAutoRendoKbnSuru.Checked) Then
            Return True
        End If

        If (initBasicInfo.LastShikyuKbn <> inputBasicInfo.LastShikyuKbn) Then
            Return True
        End If

        If (initBasicInfo.LastShikyuTsukiKai <> inputBasicInfo.LastShikyuTsukiKai) Then
            Return True
        End If

        If (initBasicInfo.LastShotokuZeiIkoKbn <> inputBasicInfo.LastShotokuZeiIkoKbn) Then
            Return True
        End If

        Return False
    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     有効チェック処理 </summary>
    ''' <param name="txtbox">チェック対象</param>
    ''' <returns>チェック結果</returns>
    '''-------------------------------------------------------------------------------
    Private Function CheckErrInput(ByVal txtbox As Framework.UI.JalnorexNumericEditor) As Boolean
        ''チェックフラグ
        Dim chkErr As Boolean = False

        ''エラー状態をいったん解除
        txtbox.ClearError()
        ' An entry of 0, or any value NullReplace.NInt converts to 0, marks an error and sets the
        ' editor's error state. Any other number passes, since no upper bound is checked here.
        If NullReplace.NInt(txtbox.Value) = 0 Then
            chkErr = True
            '入力文字チェック
            txtbox.SetError()
        End If

        ''チェック結果を返す
        Return chkErr
    End Function

#End Region

End Class
