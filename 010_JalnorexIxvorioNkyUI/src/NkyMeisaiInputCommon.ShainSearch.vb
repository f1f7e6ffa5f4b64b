' Loads salary or bonus detail data for the employee detail-entry screen and drives a pop-up
' employee search from its shain-code box. Each private helper picks the salary gateway when
' m_kinoKbn equals NKY_FUNC_KYUYO and the bonus gateway otherwise, putting the period index into
' SelectedTsuki for salary or SelectedKai for bonus. ShowShainDlg fills m_shainSearchDtaHolder and
' opens the search dialog, passing Me as the NkyShainInfoInterface implementation.
' TxtShainCodeCallBack handles the chosen employee and may reload the form through RefreshForm,
' and SearchFormCloseing disposes the dialog and puts the focus back. These members share
' m_popUpFlg, m_shainList, m_kanriId, form and focusSetFlg, so a dialog must be closed or called
' back before another one can open.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region "プライベートメソッド"

    ''' <summary>コントロールの入力制御を行う</summary>
    ''' <param name="enable"></param>
    ''' <param name="lockFlg"></param>
    ''' <remarks></remarks>
    Private Sub SetControls(ByVal enable As Boolean, Optional ByVal lockFlg As Boolean = True)
        Dim intIdx As Integer

        ' Salary mode switches the attendance group and its code and name arrays, plus the
        ' taxable, non-taxable and commuting total boxes. Any other m_kinoKbn value takes the
        ' bonus branch, which instead switches the withholding-rate group and the monthly
        ' withholding amount and balance boxes. Each loop runs over the code array's Length and
        ' uses the same index on the matching name array, so each name array must be at least as
        ' long as its code array.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Me.chkJidoTaishogaiFlg.Enabled = enable
            Me.txtComment.Enabled = enable

            Me.gpbKintai.Enabled = enable
            Me.gpbShikyu.Enabled = enable
            Me.gpbKojo.Enabled = enable
            Me.gpbChosei.Enabled = enable

            Me.txtKazeiTaishoName.Enabled = enable
            Me.txtKazeiTaishoCode.Enabled = enable

            Me.txtHikazeiTaishoName.Enabled = enable
            Me.txtHikazeiTaishoCode.Enabled = enable

            Me.txtTsukinhiName.Enabled = enable
            Me.txtTsukinhiCode.Enabled = enable

            Me.gpbSashihikiShikyu.Enabled = enable

            For intIdx = 0 To Me.txtKintaiCode.Length - 1
                Me.txtKintaiCode(intIdx).Enabled = enable
                Me.txtKintaiName(intIdx).Enabled = enable
            Next intIdx

            For intIdx = 0 To Me.txtShikyuCode.Length - 1
                Me.txtShikyuCode(intIdx).Enabled = enable
                Me.txtShikyuName(intIdx).Enabled = enable
            Next intIdx

            For intIdx = 0 To Me.txtKojoCode.Length - 1
                Me.txtKojoCode(intIdx).Enabled = enable
                Me.txtKojoName(intIdx).Enabled = enable
            Next intIdx

            For intIdx = 0 To Me.txtChoseiCode.Length - 1
                Me.txtChoseiCode(intIdx).Enabled = enable
                Me.txtChoseiName(intIdx).Enabled = enable
            Next intIdx
        Else
            '賞与
            Me.chkJidoTaishogaiFlg.Enabled = enable
            Me.txtComment.Enabled = enable

            Me.gpbGensenZeiRitsu.Enabled = enable
            Me.gpbShikyu.Enabled = enable
            Me.gpbKojo.Enabled = enable
            Me.gpbChosei.Enabled = enable
            Me.gpbSashihikiShikyu.Enabled = enable

            For intIdx = 0 To Me.txtShikyuCode.Length - 1
                Me.txtShikyuCode(intIdx).Enabled = enable
                Me.txtShikyuName(intIdx).Enabled = enable
            Next intIdx

            For intIdx = 0 To Me.txtKojoCode.Length - 1
                Me.txtKojoCode(intIdx).Enabled = enable
                Me.txtKojoName(intIdx).Enabled = enable
            Next intIdx

            For intIdx = 0 To Me.txtChoseiCode.Length - 1
                Me.txtChoseiCode(intIdx).Enabled = enable
                Me.txtChoseiName(intIdx).Enabled = enable
            Next intIdx

            Me.txtGetsujiGenzeiGakuName.Enabled = enable
            Me.txtGetsujiGenzeiGakuCode.Enabled = enable
            Me.txtGetsujiGenzeiZanName.Enabled = enable
            Me.txtGetsujiGenzeiZanCode.Enabled = enable
        End If

        ' The lock checkbox follows enable only when lockFlg is True, which is the default.
        ' Passing False leaves it as it is, so callers can disable the detail inputs without
        ' touching the lock box.
        If lockFlg Then Me.chkLockFlg.Enabled = enable
    End Sub

    ''' <summary>
    '''指定索引月の支給日を取得する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks>指定分月の支給日を取得する</remarks>
    Private Function GetShikyubi(ByVal index As Integer, ByVal frm As frmNkyBase) As DataRow
        ' Fetches the pay-date table for the given month (salary) or round (bonus) and returns
        ' only its first row. An empty table gives Nothing, so callers must check for it before
        ' reading any column.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.SelectedTsuki = index
            Dim shikyubi = bizGw.GetKyuyoShikyubiData(frm.UserContext, param).NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi
            If shikyubi.Rows.Count > 0 Then
                Return shikyubi.Rows(0)
            Else
                Return Nothing
            End If
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.SelectedKai = index
            Dim shikyubi = bizGw.GetShoyoShikyubiData(frm.UserContext, param).NkyShoyoShikyubiData.M_NkyShoyoShikyubi
            If shikyubi.Rows.Count > 0 Then
                Return shikyubi.Rows(0)
            Else
                Return Nothing
            End If
        End If
    End Function

    ''' <summary>
    ''' ロックフラグ更新
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Private Sub UpdLockFlg(ByVal index As Integer, ByVal frm As frmNkyBase)
        ' Sends the period index to the current mode's gateway together with two fixed arguments
        ' of 1. Nothing is returned to the caller.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.SelectedTsuki = index
            bizGw.UpdLockFlg(frm.UserContext, param, 1, 1)
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.SelectedKai = index
            bizGw.UpdLockFlg(frm.UserContext, param, 1, 1)
        End If
    End Sub

    ''' <summary>
    ''' 社員情報取得
    ''' </summary>
    ''' <param name="shikyubi"></param>
    ''' <param name="index"></param>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    Private Function GetShainList(ByVal shikyubi As String, ByVal index As Integer, ByVal frm As frmNkyBase) As NkyShainInfoData
        ' The pay-date string is passed through unchanged. TxtShainCodeCallBack builds it from
        ' m_shikyubi as a short date with every slash removed, so the gateway receives digits
        ' only.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.Shikyubi = shikyubi
            param.SelectedTsuki = index
            Return bizGw.GetShainList(frm.UserContext, param).NkyShainInfoData
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.Shikyubi = shikyubi
            param.SelectedKai = index
            Return bizGw.GetShainList(frm.UserContext, param).NkyShainInfoData
        End If
    End Function

    ''' <summary>
    '''登録対象明細数を取得する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTorokuMeisaiCount(ByVal index As Integer, ByVal frm As frmNkyBase) As Integer
        ' The gateway's count is returned as is, with no check or adjustment on this side.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.SelectedTsuki = index
            Return bizGw.GetTorokuMeisaiCount(frm.UserContext, param)
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.SelectedKai = index
            Return bizGw.GetTorokuMeisaiCount(frm.UserContext, param)
        End If
    End Function

    ''' <summary>
    ''' 明細マスタ基本情報一覧取得
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetBasicList(ByVal frm As frmNkyBase) As NkyBasicInfoData
        ' This is the only helper besides GetRyoritsu and GetKomonsakiInfo that sends no parameter
        ' object, just the form's user context.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Return bizGw.GetBasicList(frm.UserContext).NkyBasicInfoData
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Return bizGw.GetBasicList(frm.UserContext).NkyBasicInfoData
        End If
    End Function

    ''' <summary>
    ''' 利率一覧取得
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetRyoritsu(ByVal frm As frmNkyBase) As DataSet
        ' Unlike the other helpers, this one always uses the salary gateway whatever m_kinoKbn
        ' holds. It returns only the NkyRyoritsuData data set from the gateway's result.
        Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
        Return bizGw.GetData(frm.UserContext).NkyRyoritsuData
    End Function

    ''' <summary>
    ''' '説明文取得
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetKomonsakiInfo(ByVal frm As frmNkyBase) As CmmKomonsakiInfoData
        ' Returns the gateway's result object itself, not a member of it as GetBasicList does.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Return bizGw.GetKomonsakiInfo(frm.UserContext)
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Return bizGw.GetKomonsakiInfo(frm.UserContext)
        End If
    End Function

    ''' <summary>
    ''' 社員データ取得
    ''' </summary>
    ''' <param name="kanriId"></param>
    ''' <param name="shikyubi"></param>
    ''' <param name="index"></param>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    Private Function SelectShainData(ByVal kanriId As Integer, ByVal shikyubi As String, ByVal index As Integer, ByVal frm As frmNkyBase) As DataSet
        ' loadFlg is set to True before either gateway call and is not reset here. Whatever reads
        ' it sees the flag raised even if the call that follows throws.
        loadFlg = True
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.KanriID = kanriId
            param.Shikyubi = shikyubi
            param.SelectedTsuki = index
            Return bizGw.SelectShainData(frm.UserContext, param)
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.KanriID = kanriId
            param.Shikyubi = shikyubi
            param.SelectedKai = index
            Return bizGw.SelectShainData(frm.UserContext, param)
        End If
    End Function

    ''' <summary>
    ''' 指定月情報取得処理
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetMeisaiData(ByVal kanriId As Integer, ByVal index As Integer, ByVal frm As frmNkyBase) As DataSet
        ' Sends only the management ID and the period, with no pay date, unlike SelectShainData
        ' and GetShainMeisaiData.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.KanriID = kanriId
            param.SelectedTsuki = index
            Return bizGw.GetMeisaiData(frm.UserContext, param)
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.KanriID = kanriId
            param.SelectedKai = index
            Return bizGw.GetMeisaiData(frm.UserContext, param)
        End If
    End Function

    ''' <summary>
    ''' 社員明細取得処理
    ''' </summary>
    ''' <param name="shikyubi"></param>
    ''' <param name="kanriId"></param>
    ''' <param name="koyouKbnID"></param>
    ''' <param name="index"></param>
    ''' <param name="result"></param>
    ''' <param name="frm"></param>
    ''' <param name="create"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetShainMeisaiData(ByVal shikyubi As String, ByVal kanriId As Integer, ByVal koyouKbnID As Integer, ByVal index As Integer, ByVal result As ResultData, ByVal frm As frmNkyBase, Optional ByVal create As Boolean = False, Optional ByVal torokuHoshiki As Boolean = True) As Integer
        ' Sends the management ID, employment-type ID, period and pay date, and returns the
        ' gateway's integer as is. result, create (default False) and torokuHoshiki (default True)
        ' are forwarded unchanged.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.KanriID = kanriId
            param.KoyouKbnID = koyouKbnID
            param.SelectedTsuki = index
            param.Shikyubi = shikyubi
            Return bizGw.GetShainMeisaiData(frm.UserContext, param, result, create, torokuHoshiki)
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.KanriID = kanriId
            param.KoyouKbnID = koyouKbnID
            param.SelectedKai = index
            param.Shikyubi = shikyubi
            Return bizGw.GetShainMeisaiData(frm.UserContext, param, result, create, torokuHoshiki)
        End If
    End Function

#End Region

#Region "短縮アイコンサーチ による 社員検索画面ダイアログ表示"
    ''' <summary>
    ''' 短縮アイコンサーチによる社員検索画像
    ''' </summary>
    ''' <remarks>短縮アイコンサーチによる社員検索画面起動</remarks>
    Private Sub ShowShainDlg(ByVal frm As frmNkyBase)

        ' m_popUpFlg is a one-shot guard. It is cleared here and set back to True only by
        ' TxtShainCodeCallBack or SearchFormCloseing, so a second request while the dialog is
        ' still open returns at once.
        If Not m_popUpFlg Then
            Return
        Else
            m_popUpFlg = False
        End If

        ' The holder carries the current employee list, the selection-allowed value "1", and the
        ' caller type and screen ID for the mode. It also carries the period from m_selOpt, in
        ' ParmTsuki for salary or ParmKai for bonus, never both.
        Dim sentakuKahi As String = "1"
        m_shainSearchDtaHolder.ParmShainInfoList = m_shainList
        m_shainSearchDtaHolder.ParmSentakuKahi = sentakuKahi
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            m_shainSearchDtaHolder.ParmYobiMotoTyp = "3"
            m_shainSearchDtaHolder.ParmyobiMotoGamenId = "frmNkyKyuyoMeisaiInput"
            m_shainSearchDtaHolder.ParmTsuki = m_selOpt
        Else
            m_shainSearchDtaHolder.ParmYobiMotoTyp = "5"
            m_shainSearchDtaHolder.ParmyobiMotoGamenId = "frmNkyShoyoMeisaiInput"
            m_shainSearchDtaHolder.ParmKai = m_selOpt
        End If
        ' The holder gives the dialog this object as its NkyShainInfoInterface, together with the
        ' shain-code box and the parent form. The callbacks below are the members of that
        ' interface.
        m_shainSearchDtaHolder.ParmInterface = Me
        m_shainSearchDtaHolder.ParmTxtShainCode = Me.txtShainCode
        m_shainSearchDtaHolder.ParmFrmParent = frm

        '社員検索画面 はウィンドウインスタンスを常に生成する
        Dim frmStack As Framework.UI.FormBase = frm
        Dim frmBase As Framework.UI.FormBase = Me.form

        ' A dialog is created only when none is held. SearchFormCloseing disposes it and sets form
        ' to Nothing, so each open after a close builds a fresh instance.
        If Me.form Is Nothing Then
            Me.form = New frmNkyShainSearch
        End If

        frmBase = Me.form
        frmBase.FormID = Me.form.Name
        frmBase.HelpID = Me.form.Name
        frmBase.DataHolder = m_shainSearchDtaHolder
        ' The dialog gets the modal flag and Replace open mode. Its user context comes from
        ' FormController.Instance.Copy2NewUserContext applied to the parent form's context.
        frmBase.IsModalDialog = True
        frmBase.SetFormOpenMode(FwkConst.FormOpenMode.Replace)
        If Not Me.form Is Nothing Then
            frmBase.UserContext = FormController.Instance.Copy2NewUserContext(frmStack.UserContext)
        Else
            frmBase.UserContext = frm.UserContext
        End If
        Me.form.StartPosition = FormStartPosition.CenterScreen
        ' Show does not block. The parent is brought back to the front right after, and then
        ' ShainInfoSelect receives the filled holder.
        Me.form.Show()
        frm.BringToFront()

        Me.form.ShainInfoSelect(m_shainSearchDtaHolder)

        'ガイド検索状態を解除
        m_IsGuideSelect = False
    End Sub

    ''' <summary>
    ''' 短縮アイコンサーチによる社員検索画像 選択後のコールバック関数
    ''' </summary>
    ''' <remarks>短縮アイコンサーチによる社員検索画面起動</remarks>
    Public Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        ' The guard is re-armed first, so the dialog can be opened again whichever path this
        ' method takes, including the early returns.
        m_popUpFlg = True

        Dim res As DialogResult = holder.ParmResult
        m_shainSearchDtaHolder = holder


        Dim focus As Boolean = True

        ' Only an OK result does anything beyond storing the holder. Any other result goes
        ' straight to setFocus at the end.
        If res = System.Windows.Forms.DialogResult.OK Then
            ' If the chosen employee is the one already shown, or CheckKakuninModeScreenModified
            ' returns True, the form is not reloaded. Focus moves to the first usable input, and
            ' the shain-code box is set back to the current employee's code.
            If m_kanriId = NullReplace.NInt(m_shainSearchDtaHolder.ParmKanriId) OrElse CheckKakuninModeScreenModified(Me.m_form) Then

                Dim j As Integer = 0
                Dim k As Integer = 0
                If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                    ' Focus is tried in this order. First comes the first box that is not
                    ' read-only, is enabled and is not painted with the fixed colour 237,242,242.
                    ' Failing that comes the first box with TabStop, and failing both, the
                    ' affirmation button. Salary mode searches the attendance code boxes, and
                    ' bonus mode the payment code boxes.
                    For j = 0 To Me.txtKintaiCode.Length - 1
                        If Not Me.txtKintaiCode(j).ReadOnly And Me.txtKintaiCode(j).Enabled And _
                                Not Me.txtKintaiCode(j).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                            Me.txtKintaiCode(j).Focus()
                            focus = False
                            Exit For
                        End If
                    Next j
                    If focus Then
                        For k = 0 To Me.txtKintaiCode.Length - 1
                            If Me.txtKintaiCode(k).TabStop Then
                                Me.txtKintaiCode(k).Focus()
                                focus = False
                                Exit For
                            End If
                        Next k
                    End If
                    If focus Then
                        Me.btnAffirmation.Focus()
                    End If
                Else
                    For j = 0 To Me.txtShikyuCode.Length - 1
                        If Not Me.txtShikyuCode(j).ReadOnly And Me.txtShikyuCode(j).Enabled And _
                                Not Me.txtShikyuCode(j).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                            Me.txtShikyuCode(j).Focus()
                            focus = False
                            Exit For
                        End If
                    Next j
                    If focus Then
                        For k = 0 To Me.txtShikyuCode.Length - 1
                            If Me.txtShikyuCode(k).TabStop Then
                                Me.txtShikyuCode(k).Focus()
                                focus = False
                                Exit For
                            End If
                        Next k
                    End If
                    If focus Then
                        Me.btnAffirmation.Focus()
                    End If
                End If
                ' The lookup uses m_kanriId rather than the dialog's choice and takes element (0)
                ' without a length check, so m_shainList must hold a row for the current employee.
                ' Modified is cleared so the rewritten code does not count as an edit.
                Me.txtShainCode.DBValue = CType(m_shainList.M_NkyShainInfo.Select(String.Format("kanriID = {0:D}", m_kanriId))(0), NkyShainInfoData.M_NkyShainInfoRow).NShainCode
                Me.txtShainCode.Modified = False
                Return

            Else
                Dim koyouKbnId As Integer

                'データテーブル内に（kanriId = {0:D}）に一致する行が存在するか？
                If 0 = m_shainList.M_NkyShainInfo.Select(String.Format("kanriID = {0:D}", m_shainSearchDtaHolder.ParmKanriId)).Length Then
                    ' When the chosen ID is missing from the cached list, the list is fetched
                    ' again for the current pay date and period. The next line still takes element
                    ' (0) directly, so the row is required to exist after the refetch.
                    m_shainList = GetShainList(m_shikyubi.ToShortDateString.Replace("/", ""), GetSelectedMonthKai(), m_form)
                End If

                '指定された社員の雇用区分のIDをセット
                koyouKbnId = NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Select(String.Format("kanriID = {0:D}", m_shainSearchDtaHolder.ParmKanriId))(0), NkyShainInfoData.M_NkyShainInfoRow).NKoyouKbnID)
                ' Both markers are set around the RefreshForm call. The Finally clears
                ' m_IsShainCodeCallBack whether RefreshForm returns True, returns False or throws,
                ' while EventGenerationSource stays set to ShainSearch.
                Me.EventGenerationSource = EnumEventGenerationSource.ShainSearch
                m_IsShainCodeCallBack = True
                Try
                    ' A False result returns before the new IDs are adopted. m_kanriId stays on
                    ' the previous employee and setFocus is skipped.
                    If Not RefreshForm(m_shikyubi.ToShortDateString.Replace("/", ""), m_shainSearchDtaHolder.ParmKanriId, koyouKbnId, m_selOpt, 0, m_form, False) Then
                        Return
                    End If
                Finally
                    m_IsShainCodeCallBack = False
                End Try
                ' On success the current IDs are read from m_refKanriId and m_refKoyouKbnID after
                ' RefreshForm has run. The code box is updated only when that ID is found in the
                ' list.
                m_kanriId = m_refKanriId
                m_KoyouKbnID = m_refKoyouKbnID

                Dim selectResult() As NkyShainInfoData.M_NkyShainInfoRow
                selectResult = m_shainList.M_NkyShainInfo.Select(String.Format("kanriID = {0:D}", m_kanriId))
                If selectResult.Length > 0 Then
                    Me.txtShainCode.DBValue = selectResult(0).NShainCode
                End If
                ' After the function keys are set for the new employee, an active control that is
                ' a JalnorexResultTextEditor has all its text selected.
                SetShainFunctionKey(m_kanriId, m_form)
                If Not m_form.ActiveControl Is Nothing Then
                    If TypeOf m_form.ActiveControl Is JalnorexResultTextEditor Then
                        DirectCast(m_form.ActiveControl, JalnorexResultTextEditor).SelectAll()

                    End If
                End If
            End If
        End If
        setFocus()
    End Sub

    ''' <summary>
    ''' 社員検索画面を閉じた時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing
        ' The guard is re-armed as in the callback. If a dialog is held, m_IsGuideSelect is set
        ' only when the dialog's OK flag is True and its holder names a nonzero ID, and then the
        ' dialog is disposed and the reference dropped.
        m_popUpFlg = True

        If Not form Is Nothing Then

            'ガイド検索でのエラーメッセージ出力後に名前を選択した際の検索処理の回避
            If form.okButtonFlg = True Then
                If DirectCast(form.DataHolder, NkyShainSearchDataHolder).ParmKanriId <> 0 Then
                    m_IsGuideSelect = True

                End If
            End If

            form.Dispose()
            form = Nothing
        End If
        Dim Bcolor As Color
        Dim focusflg As Boolean = True

        ' A pending not-found status takes priority. It is consumed, focusSetFlg is set so later
        ' closes skip focus restoration, and focus returns to the shain-code box.
        If Me.IsNotExistShainStatus = True Then
            Me.IsNotExistShainStatus = False
            Me.focusSetFlg = True
            Me.txtShainCode.Focus()
            Return

        End If


        '2014.10.08　印刷に戻った時に一番最初の入力項目へフォーカスがいかないための処置
        If Me.focusSetFlg = False Then
            Dim i = 0
            Dim j = 0

            Dim k = 0
            Dim l = 0
            If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                For i = 0 To Me.txtKintaiCode.Length - 1
                    If Not Me.txtKintaiCode(i).ReadOnly And Me.txtKintaiCode(i).Enabled And _
                            Not Me.txtKintaiCode(i).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                        ' The background colour is saved before Focus and written back after it,
                        ' so the box keeps the same colour across the Focus call. The first-box
                        ' and TabStop fallbacks match the order used in the callback.
                        Bcolor = Me.txtKintaiCode(i).BackColor
                        Me.txtKintaiCode(i).Focus()
                        Me.txtKintaiCode(i).BackColor = Bcolor
                        focusflg = False
                        Exit For
                    End If
                Next i
                If focusflg = True Then
                    For j = 0 To Me.txtKintaiCode.Length - 1
                        If Me.txtKintaiCode(j).TabStop Then
                            Bcolor = Me.txtKintaiCode(j).BackColor
                            Me.txtKintaiCode(j).Focus()
                            Me.txtKintaiCode(j).BackColor = Bcolor
                            focusflg = False
                            Exit For
                        End If
                    Next j
                End If
            Else
                For k = 0 To Me.txtShikyuCode.Length - 1
                    If Not Me.txtShikyuCode(k).ReadOnly And Me.txtShikyuCode(k).Enabled And _
                            Not Me.txtShikyuCode(k).BackColor.Equals(Color.FromArgb(237, 242, 242)) Then
                        Bcolor = Me.txtShikyuCode(k).BackColor
                        Me.txtShikyuCode(k).Focus()
                        Me.txtShikyuCode(k).BackColor = Bcolor
                        focusflg = False
                        Exit For
                    End If
                Next k
                If focusflg = True Then
                    For l = 0 To Me.txtShikyuCode.Length - 1
                        If Me.txtShikyuCode(l).TabStop Then
                            Bcolor = Me.txtShikyuCode(l).BackColor
                            Me.txtShikyuCode(l).Focus()
                            Me.txtShikyuCode(l).BackColor = Bcolor
                            focusflg = False
                            Exit For
                        End If
                    Next l
                End If

            End If

            ' The not-found status is checked again after the focus has moved. If it is set now,
            ' focus goes to the shain-code box instead of the affirmation button.
            If Me.IsNotExistShainStatus = True Then
                Me.IsNotExistShainStatus = False
                Me.focusSetFlg = True
                Me.txtShainCode.Focus()
                Return

            End If

            If focusflg = True Then
                Me.btnAffirmation.Focus()
            End If

            Me.focusSetFlg = True
        End If
    End Sub
    ''' <summary>
    ''' Clears focusSetFlg so the next SearchFormCloseing puts the focus on the first input again.
    ''' Without this call, only the not-found path acts on close.
    ''' </summary>
    Public Sub setFocusSetFlg()
        Me.focusSetFlg = False
    End Sub
#End Region

#Region "過去明細が存在するかチェック"
    ''' <summary>
    ''' 過去明細が存在するかチェック
    ''' </summary>
    ''' <param name="index">対象年月
    ''' </param>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckKakoMeisai(ByVal index As Integer, ByVal frm As frmNkyBase) As Boolean
        '1ヶ月目と2ヶ月目は処理対象外
        If index < 3 Then
            ' Any index below 3 returns False without calling the gateway.
            Return False
        End If
        Dim counts As Integer() 'count値(0:確定済分、1:一時保存)基本明細、賞与明細

        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim bizGw As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.SelectedTsuki = index
            counts = bizGw.GetKakoMeisaiCount(frm.UserContext, param)
        Else
            Dim bizGw As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            Dim param As New Data.NkyMeisaiInputParametersData
            param.SelectedKai = index
            counts = bizGw.GetKakoMeisaiCount(frm.UserContext, param)
        End If

        ' True only when temporary saves exist and nothing is confirmed. For example, counts {0,
        ' 2} give True, while {1, 2} or {0, 0} give False.
        If 0 < counts(1) AndAlso 0 = counts(0) Then
            '一時保存が存在し、確定済が存在しない場合
            Return True
        End If
        Return False
    End Function
#End Region

End Class
