' Drives a menu screen. On load it closes at once when the menu was not entered. Otherwise it
' registers an exclusion lock and chooses a button pattern from licence, permission and fiscal
' year. It then shows a page and runs pending maintenance steps, saving their changes in one
' write. The Shown handler refreshes the prefecture insurance-rate master and may prompt about new
' rates, reusing the menu data that Load put into mNkyMenuData, so Load must have filled it first.
' Menu buttons swap one page at a time into pnlPage. The year-end adjustment button temporarily
' replaces UserContext with NenUserContext and restores MenuUserContext afterwards. Closing
' releases the main lock and, if registered, the year-end lock.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.Text
Imports System.IO

Public Class frmNkyMenu
    Inherits Framework.UI.MenuBase
    Implements INkyMenuForm, INkyUserMenuSettei

    ''' <summary>
    ''' Menu control data fetched in Load through GetMenuControlData and exposed through the
    ''' MenuData property.
    ''' </summary>
    Private m_MenuData As NkyMenuControlData
    ''' <summary>
    ''' Page instances are built once in Load and reused on every button click. The user-custom page
    ''' is the exception: it is rebuilt each time its button is pressed.
    ''' </summary>
    Private jizenToroku As frmNkyMenuPageJizenToroku
    Private kyuyoShori As frmNkyMenuPageKyuyoShori
    Private shoyoShori As frmNkyMenuPageShoyoShori
    Private shahoShori As frmNkyMenuPageShahoShori
    Private nofushoShori As frmNkyMenuPageNofushoShori
    ''' <summary>
    ''' Created only by SetButtonVisible for the Nofusho and NofushoAndGensen patterns.
    ''' m_IsUseNofusho2 is set in the same place, so btnMenu_Click picks this page instead of
    ''' nofushoShori.
    ''' </summary>
    Private menuPageNofushoShori2 As frmNkyMenuPageNofushoShori2
    Private menuPageGensenShori As frmNkyMenuPageGensenShori
    Private userCustom As frmNkyMenuPageUserCustom
    Private m_IsUseNofusho2 As Boolean = False

    ''' <summary>
    ''' Set by ExclusionRegist when registration is refused. Load checks it straight after
    ''' registering and stops before building anything.
    ''' </summary>
    Protected IsExclusionError As Boolean = False
    ''' <summary>
    ''' Filled at registration time and kept so that the matching release uses the same GUID and key
    ''' values. nenExParam plays the same role for the year-end lock.
    ''' </summary>
    Protected exParam As ExclusionResultData.ExclusionParameters
    Protected nenExParam As ExclusionResultData.ExclusionParameters
    ''' <summary>
    ''' True once the year-end lock register call has returned without throwing. It is reset on a
    ''' refused result and on release, which stops a second registration and makes
    ''' NenExclusionRelease a no-op when nothing is held.
    ''' </summary>
    Private IsNenExcuteExclusion As Boolean = False

    ''' <summary>
    ''' The menu's own context, saved so that btnNenchoShori_Click can put it back into UserContext
    ''' after temporarily switching to the year-end context.
    ''' </summary>
    Private m_MenuUserContext As UserContextData
    ''' <summary>
    ''' Context of the "Nen" subsystem matched by fiscal year. It is filled in Load under the
    ''' KyuyoSet pattern or in SetButtonEnalbed, and it may be Nothing when no match exists.
    ''' </summary>
    Private m_NenUserContext As UserContextData

    ''' <summary>
    ''' Loaded in Load and then read and modified by the Shown handler, IsUpdateNkyCommonTodofuken
    ''' and IsUpdateHokenRyoritsu. Changes reach the database only through
    ''' NkyMenuBusinessLogicGW.SetData.
    ''' </summary>
    Private mNkyMenuData As NkyMenuResultData
    Private mNenchoRendoSettingData As NkyNenchoRendoSettingResultData
    ''' <summary>
    ''' Help PDF path built by SetKaiseiInfo. In cloud mode it is replaced by the local path of the
    ''' downloaded copy.
    ''' </summary>
    Private m_PdfPath As String = String.Empty

    Public Property MenuUserContext As UserContextData
        Get
            Return m_MenuUserContext
        End Get
        Set(ByVal value As UserContextData)
            m_MenuUserContext = value
        End Set
    End Property

    Public Property NenUserContext As UserContextData
        Get
            Return m_NenUserContext
        End Get
        Set(ByVal value As UserContextData)
            m_NenUserContext = value
        End Set
    End Property

    ''' <summary>
    ''' Chosen by the decision tree in Load, then read by SetButtonVisible for visibility and by
    ''' SetButtonEnalbed for the year-end link checks.
    ''' </summary>
    Private Property ButtonVisiblePattern As ButtonPattern = ButtonPattern.Basic
    ''' <summary>
    ''' Patterns that decide which of the year-end, payment-slip and withholding buttons appear.
    ''' Basic falls to the Else branch of SetButtonVisible and hides all three.
    ''' </summary>
    Private Enum ButtonPattern
        Basic
        KyuyoSet
        NenchoRendo
        Nofusho
        NofushoAndGensen

    End Enum

    ''' <summary>
    ''' Cleared at the start of each NenExclusionRegist call and set when the year-end lock is
    ''' refused. Load stops right after SetButtonEnalbed when it is set, so no page is shown and no
    ''' maintenance step runs.
    ''' </summary>
    Public Property IsNenExclusionError As Boolean = False
    ''' <summary>
    ''' Set by IsUpdateHokenRyoritsu when the user answers Yes. The Shown handler then opens the
    ''' basic-info entry form and clears it again.
    ''' </summary>
    Public Property IsHokenDisplay As Boolean = False
    ''' <summary>
    ''' Read by ChildFormClosed to decide whether closing a detail form should reopen basic-info
    ''' entry; this class never sets it.
    ''' </summary>
    Public Property IsHokenInfoDisplay As Boolean = False

    Public Property MenuData() As NkyMenuControlData Implements INkyMenuForm.MenuData
        Get
            Return m_MenuData
        End Get
        Set(ByVal value As NkyMenuControlData)
            m_MenuData = value
        End Set
    End Property

    Private Sub frmNkyMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' One variable is shared by two possible progress dialogs. The Finally block closes
        ' whichever was assigned last if an exception leaves it open.
        Dim pp As Framework.UI.JalnorexProgressDialog = Nothing

        Try
            ' When the menu was not entered, the form closes without registering a lock. The
            ' Closing handler uses the same MenuIn test to skip the main lock release.
            If MenuIn = False Then
                CloseMe()
                Exit Sub
            End If

            ' Runs before the lock so that the help PDF icon state is set even if the load stops
            ' afterwards.
            SetKaiseiInfo()

            ' ExclusionRegist shows its own message and calls CloseMe on refusal. Only the flag is
            ' checked here.
            ExclusionRegist()
            If IsExclusionError = True Then
                Exit Sub
            End If

            'カルチャー設定
            Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("ja-JP", False)

            'メニュー制御データ取得
            Dim MenuControlLogic As New NkyMenuControlLogicGW
            ' This is the only place m_MenuData is filled.
            m_MenuData = MenuControlLogic.GetMenuControlData(UserContext)

            '各メニューページ生成
            jizenToroku = New frmNkyMenuPageJizenToroku
            ' jizenToroku must already exist before SetButtonEnalbed runs, because that method
            ' calls SetNenchoRendoSettingState on it in every branch.
            kyuyoShori = New frmNkyMenuPageKyuyoShori
            shoyoShori = New frmNkyMenuPageShoyoShori
            shahoShori = New frmNkyMenuPageShahoShori
            nofushoShori = New frmNkyMenuPageNofushoShori

            menuPageGensenShori = New frmNkyMenuPageGensenShori
            userCustom = New frmNkyMenuPageUserCustom


            ' Every main button starts enabled; SetButtonVisible and SetButtonEnalbed later
            ' disable the ones the chosen pattern does not allow.
            btnJizenToroku.Enabled = True
            btnMenuKyuyoShori.Enabled = True
            btnShoyoShori.Enabled = True
            btnShahoShori.Enabled = True
            btnUserCustom.Enabled = True
            btnDssMenuELtaxNofu.Enabled = True
            '保険料表示
            If UserContext.Komonsaki.FromBasicJigyoNendo >= #4/1/2022# Then
                ' The label changes only when the basic fiscal year starts on or after 1 April
                ' 2022. For example, a year starting 1 April 2021 keeps the designer text.
                btnShahoShori.Text = " 04 社会保険・労働保険・賃上げ促進税制"
            End If
            ' Whether the payroll-setting feature is available decides which of the two pattern
            ' trees is used.
            Dim NkyuyoSet As FwkConst.NkyuyoSetKbn = AccessController.Instance.CheckNkyuyoSet(UserContext)

            Dim userInfoParameter As AccessControllerInfoData = New AccessControllerInfoData()
            With userInfoParameter
                .SubSystemID = "Nen"
                .UserID = UserContext.User.UserID
            End With

            ' True when the user holds permission for the "Nen" subsystem. It selects the
            ' permitted or unpermitted branch below.
            Dim kensaku_target As Boolean = AccessController.Instance.HasPermission(UserContext, userInfoParameter).Valid

            ' Under the payroll-setting branch the e-filing button is hidden. The payment-slip
            ' button is enabled only when the client may use the "Nen" subsystem, and only then
            ' are both contexts stored.
            If NkyuyoSet = FwkConst.NkyuyoSetKbn.Use Then
                '給与設定利用可能な場合'
                btnDssMenuELtaxNofu.Visible = False
                btnDssMenuELtaxNofu.Enabled = False
                btnNofushoShori.Visible = True
                If AccessController.Instance.UseSubSystem(UserContext, UserContext.Komonsaki.NaibuID, "Nen") Then
                    btnNofushoShori.Enabled = True
                    MenuUserContext = UserContext
                    NenUserContext = FwkKomonsakiUtil.GetSubSystemUserContextbyJigyoNendoisMatch(UserContext, "Nen")
                Else
                    btnNofushoShori.Enabled = False
                End If
                ButtonVisiblePattern = ButtonPattern.KyuyoSet

            Else
                ' The e-filing button's visibility is decided only outside the payroll-setting
                ' branch.
                SetBtnDssMenuELtaxNofuVisible()

                ' With permission, a FromJigyoNendo year of 2018 or later always gives
                ' NenchoRendo. Earlier years give NenchoRendo too, unless the user is a cloud user
                ' with GroupKbn "1". Then a free-licence value of "0" gives NofushoAndGensen and
                ' anything else gives Nofusho.
                If (kensaku_target) Then
                    '権限あり'

                    If 2018 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                        ButtonVisiblePattern = ButtonPattern.NenchoRendo
                    Else
                        If AccessController.Instance.isCloud AndAlso "1".Equals(UserContext.User.GroupKbn) Then
                            '納付書処理のみ表示'
                            If ("0".Equals(AccessController.Instance.CloudFreeLicence("Nky"))) Then
                                '無料利用できない'
                                ButtonVisiblePattern = ButtonPattern.NofushoAndGensen
                            Else
                                '無料利用できる'
                                ButtonVisiblePattern = ButtonPattern.Nofusho
                            End If
                        Else
                            ButtonVisiblePattern = ButtonPattern.NenchoRendo
                        End If
                    End If
                Else
                    '権限なし'
                    If 2019 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                        'R1年度以降は基本パターンのみ'
                        ButtonVisiblePattern = ButtonPattern.Basic
                    Else
                        ' Without permission, years from 2019 on were already sent to Basic. For a
                        ' cloud user with GroupKbn "1", NofushoAndGensen needs both a year of 2017
                        ' or earlier and free licence "0". For example, year 2018 with licence "0"
                        ' still gives Nofusho.
                        If AccessController.Instance.isCloud AndAlso "1".Equals(UserContext.User.GroupKbn) Then
                            '納付書処理のみ表示'
                            If (UserContext.Komonsaki.FromJigyoNendo.Year <= 2017) AndAlso "0".Equals(AccessController.Instance.CloudFreeLicence("Nky")) Then
                                '無料利用できない'
                                ButtonVisiblePattern = ButtonPattern.NofushoAndGensen
                            Else
                                '無料利用できる'
                                ButtonVisiblePattern = ButtonPattern.Nofusho
                            End If
                        Else
                            ButtonVisiblePattern = ButtonPattern.Basic
                        End If

                    End If
                End If

            End If

            ' Visibility must be set first, because SetButtonVisible creates menuPageNofushoShori2
            ' and sets m_IsUseNofusho2, which page selection relies on. Passing True lets a
            ' refused year-end lock close the form.
            SetButtonVisible()

            SetButtonEnalbed(True)
            ' Shows the 2024 information icons.
            SetInfoToolboxVisible()

            ' Set when NenExclusionRegist was refused during SetButtonEnalbed. In that case
            ' CloseMe has already been called, so the rest of the load is skipped.
            If IsNenExclusionError = True Then
                Exit Sub
            End If

            'システム選択とユーザ設定データの選択に応じて設定
            If GetUserMenuSettingUmu() = True Then
                SetPanel(userCustom)
                SetSelectColor(btnUserCustom)
            Else
                SetPanel(kyuyoShori)
                SetDefaultColor(gpbMenuList)
                SetSelectColor(btnMenuKyuyoShori)
            End If

            '年間過去分再計算チェック
            Dim Convert As New NkyConvertBusinessLogicGW
            ' The dialog is driven by hand rather than by a timer. It jumps to 50 before
            ' ConvertControl runs and to 100 after it, so progress is only shown coarsely.
            If Convert.ConvertCheck(UserContext) Then
                pp = New Framework.UI.JalnorexProgressDialog
                pp.Maximum = 100
                pp.Minimum = 0
                pp.Title = "再計算中"
                pp.Message = "ただいま処理中です。" & Environment.NewLine & "しばらくお待ちください。"
                pp.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
                pp.UseTimer = False
                pp.Show()
                pp.Value = 50
                Convert.ConvertControl(UserContext)
                pp.Value = 100
                pp.Close()
            End If


            'マイナンバーフォント選択処理
            Dim MyNumberLicence As FwkConst.LicenceFuncPermissionKbn =
                AccessController.Instance.HasMyNumberLicenceFuncPermission(Me.UserContext, Me.UserContext.User.UserID)
            ' The MyNumber licence only switches SF5 here. The same value is reused below to
            ' decide whether a reset-only request may run.
            If MyNumberLicence = FwkConst.LicenceFuncPermissionKbn.Disable Then
                UclBaseFunction.SF5Enabled = False
                UclBaseFunction.SF5KeyText = String.Empty
            Else
                UclBaseFunction.SF5Enabled = True
                UclBaseFunction.SF5KeyText = "ﾏｲﾅﾝﾊﾞｰ設定"
            End If

            'マイナンバー再計算フラグを取得する。
            'マイナンバーリセットフラグを取得する。
            Dim menuBusinessLogic As New NkyMenuBusinessLogicGW
            ' DBUpdateUmu collects whether any of the following steps changed the loaded data, so
            ' that at most one save happens at the end.
            mNkyMenuData = menuBusinessLogic.GetData(Me.UserContext)
            Dim DBUpdateUmu As Boolean = False
            ' A recalc flag of True runs MNBReset and clears both flags. A reset flag alone runs
            ' MNBReset only when the licence is not Disable. For example, recalc False, reset True
            ' and licence Disable do nothing, and the flag stays True for the next load.
            If mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).MyNumberRecalcFlg = True Then
                'マイナンバー再計算フラグがTrue'
                pp = New Framework.UI.JalnorexProgressDialog
                MNBReset(Me.UserContext, pp)
                mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).MyNumberRecalcFlg = False
                mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).MyNumberResetFlg = False
                pp.Close()
                DBUpdateUmu = True

            ElseIf mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).MyNumberResetFlg = True Then
                '再計算フラグがFalseかつリセットフラグがTrue'
                If Not MyNumberLicence = FwkConst.LicenceFuncPermissionKbn.Disable Then
                    '再計算処理が可能な場合'
                    pp = New Framework.UI.JalnorexProgressDialog
                    MNBReset(Me.UserContext, pp)
                    mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).MyNumberResetFlg = False
                    DBUpdateUmu = True
                    pp.Close()
                End If
            End If

            '年調連動情報取得
            Dim NenchoSettingBusinessLogic As New NkyNenchoRendoSettingBusinessLogicGW
            ' Link settings are loaded here so that a missing office and client row can be added
            ' and saved together with the menu data.
            mNenchoRendoSettingData = NenchoSettingBusinessLogic.GetData(Me.UserContext)

            Dim findCmmKomonsaki As DataRow()
            ' The filter is built by quoting JimushoID and NaibuID into the expression text. When
            ' no row matches, a default row with automatic linking off is added, so later link
            ' lookups find a row.
            findCmmKomonsaki =
                mNenchoRendoSettingData.CmmKomonsakiRendoInfo.M_CmmKomonsakiRendoInfo.Select( _
                    " JimushoID = '" & Me.UserContext.JimushoID & _
                    "' And  NaibuID = '" & UserContext.Komonsaki.NaibuID & "'")
            If findCmmKomonsaki.Length = 0 Then
                Dim CmmKomonsakiRendoInfoRow As Data.CmmKomonsakiRendoInfoData.M_CmmKomonsakiRendoInfoRow
                CmmKomonsakiRendoInfoRow = mNenchoRendoSettingData.CmmKomonsakiRendoInfo.M_CmmKomonsakiRendoInfo.NewM_CmmKomonsakiRendoInfoRow()
                CmmKomonsakiRendoInfoRow.JimushoID = Me.UserContext.JimushoID
                CmmKomonsakiRendoInfoRow.NaibuID = Me.UserContext.Komonsaki.NaibuID
                CmmKomonsakiRendoInfoRow.NkyNenchoAutoRendoKbn = False
                mNenchoRendoSettingData.CmmKomonsakiRendoInfo.M_CmmKomonsakiRendoInfo.AddM_CmmKomonsakiRendoInfoRow(CmmKomonsakiRendoInfoRow)
                DBUpdateUmu = True
            End If

            ' The paid-leave base date is defaulted only once, to the start of the basic fiscal
            ' year. The set flag then prevents it from being overwritten on later loads.
            If mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).YuukyuKijunDateSetteiZumiKbn = False Then
                mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).YuukyuKijunDate = Me.UserContext.Komonsaki.FromBasicJigyoNendo
                mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).YuukyuKijunDateSetteiZumiKbn = True
                DBUpdateUmu = True
            End If

            'CSV取込直後の再計算を行う
            If mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).AllReCalcKbn = "1" Then
                Dim ShahoCalcLogic As New NkyShahoCalcLogicGW
                ShahoCalcLogic.CalcRyoritsu(SetNkyUserContext(Me.UserContext), 0)
                ShahoCalcLogic = Nothing
                mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).AllReCalcKbn = "0"
                DBUpdateUmu = True
            End If

            ' Both datasets are written whenever any step changed something, even if only one of
            ' them was modified.
            If DBUpdateUmu = True Then
                menuBusinessLogic.SetData(Me.UserContext, mNkyMenuData)
                NenchoSettingBusinessLogic.SetRendoData(Me.UserContext, mNenchoRendoSettingData)
            End If


            'ファンクションキー文字表示（Ｆ２）'
            UclBaseFunction.F2KeyText = "ｵﾝﾗｲﾝ" & Environment.NewLine & "ﾏﾆｭｱﾙ"

            ' Show and Activate run only after every step succeeded. An exception jumps to the
            ' message in the catch block instead.
            Me.Show()
            Me.Activate()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If pp IsNot Nothing Then
                pp.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reads mNkyMenuData loaded by Load, and writes it once if the district check, the prefecture
    ''' master refresh or the rate check changed it.
    ''' </summary>
    Private Sub frmNkyMenu_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Try
            Dim DBUpdateUmu As Boolean = False

            '行政区チェック'
            If mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).GyoseikuCheckKbn = False Then
                Dim NkyuserContext As NkyUserContextData = SetNkyUserContext(Me.UserContext)
                If CheckGyoseiku(NkyuserContext) Then
                    mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).GyoseikuCheckKbn = True
                    DBUpdateUmu = True
                End If
            End If
            '健康保険都道府県に最新がある場合'
            If IsUpdateNkyCommonTodofuken() Then
                DBUpdateUmu = True
            End If
            'R8以降で保険料率更新がある場合'
            If Me.UserContext.Komonsaki.FromJigyoNendo.Year > 2025 AndAlso IsUpdateHokenRyoritsu() Then
                DBUpdateUmu = True
            End If

            If DBUpdateUmu Then
                Dim menuBusinessLogic As New NkyMenuBusinessLogicGW
                menuBusinessLogic.SetData(Me.UserContext, mNkyMenuData)
            End If

            ' Opens basic-info entry through its page button. The form is then found in the
            ' FormController tree so that this menu can be set as its owner, and the flag is
            ' cleared so that it opens only once.
            If IsHokenDisplay Then
                SetPanel(jizenToroku)
                jizenToroku.btnFrmNkyBasicInfoEntry.PerformClick()

                Dim Form As Framework.UI.FormBase = FindFormBasicInfoEntry(FormController.Instance.RootNode)
                If Form IsNot Nothing Then
                    Form.Owner = Me
                End If
                IsHokenDisplay = False
            End If

        Catch ex As Exception
            UIUtil.ShowErrorMessage("画面が表示された後の処理に失敗しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Error, False)
            Return
        End Try

    End Sub

    ''' <summary>
    ''' The Try block is empty, so all the work happens in Finally. The main lock is released only
    ''' when the menu was entered. The year-end release guards itself with IsNenExcuteExclusion.
    ''' </summary>
    Private Sub frmNkyMenu_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If MenuIn = True Then
                ExclusionRelease()
            End If
            NenExclusionRelease()
        End Try
    End Sub

    ''' <summary>
    ''' The highlight moves before the Tag is read, so an unknown Tag still changes the colour but
    ''' leaves the current page in place.
    ''' </summary>
    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJizenToroku.Click, btnMenuKyuyoShori.Click, btnShoyoShori.Click, btnShahoShori.Click, btnGensenShori.Click, btnNofushoShori.Click, btnUserCustom.Click

        Try
            ColorChange(sender)

            ' Tags map to pages as follows: 0 rebuilds the user-custom page, so saved settings are
            ' re-read; 1 to 4 use the pages built in Load; 5 picks the second payment page when a
            ' Nofusho pattern is active; 6 shows the withholding page.
            Select Case NullReplace.NInt(CType(sender, Framework.UI.JalnorexButton).Tag)
                Case 0  'システム設定
                    userCustom = New frmNkyMenuPageUserCustom
                    SetPanel(userCustom)
                Case 1  '事前登録処理
                    SetPanel(jizenToroku)
                Case 2  '給与処理
                    SetPanel(kyuyoShori)
                Case 3  '賞与処理
                    SetPanel(shoyoShori)
                Case 4  '社会保険処理
                    SetPanel(shahoShori)
                Case 5
                    If m_IsUseNofusho2 Then
                        SetPanel(menuPageNofushoShori2)
                    Else
                        SetPanel(nofushoShori)
                    End If
                Case 6
                    SetPanel(menuPageGensenShori)
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' UserContext is switched to NenUserContext for the conversion and the version check. Finally
    ''' always restores MenuUserContext, even after an early exit or an exception.
    ''' </summary>
    Private Sub btnNenchoShori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNenchoShori.Click

        Try
            Me.UserContext = NenUserContext
            '一覧表設定テーブルの変換（保険料関連）１回目。データ無い場合は、２回目。
            Try
                ' A conversion failure is logged and reported, but the method goes on to the
                ' version and lock checks.
                FwkKomonsakiUtil.ConvertTable3(Me.UserContext, Me)
            Catch ex As Exception
                Framework.Library.Logger.Instance.WriteTrace(LogLevel.Warn, ex.ToString)
                Framework.UI.UIUtil.ShowErrorMessage("データの変換処理に失敗しました。", MessageBoxButtons.OK, MessageBoxIcon.Error, False)
            End Try

            ' This reads the year-end context's SubSystemVersion because of the switch above. A
            ' version below 2018 stops here with a conversion-required message.
            If Me.UserContext.SubSystemVersion < 2018 Then
                UIUtil.ShowMessage(Me.UserContext, "Nky_Err_NenConvertRequired", "", "", "", "", "", "")
                Exit Sub
            End If

            ' Refuses to open the year-end menu when the "NkyF" check for the menu context fails.
            If Not NkyFuncExclusionCheck() Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_NkyFuncExclusion", "", "", "", "", "", "")
                Exit Sub
            End If

            ' Opens the year-end menu through OpenReplace with this form passed as the caller.
            FormController.Instance.OpenReplace("frmNenMenu", Me, Nothing)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            Me.UserContext = MenuUserContext
        End Try

    End Sub

    Private Sub btnDssMenuELtaxNofu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDssMenuELtaxNofu.Click
        Try
            ' The e-filing payment form is created from the named assembly and type through
            ' InstanceUtil and shown modally with this menu as owner.
            Dim frm As Object = Framework.Library.InstanceUtil.CreateInstance("Dss.UI.dll", "frmDssMenuELtaxNofu", Nothing)
            FormController.Instance.ShowDialog(CType(frm, FormBase), Me, Nothing)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyMenu_F2KeyDown() Handles MyBase.F2KeyDown
        Try
            Dim yurikagoUtil As New Framework.UI.YurikagoUtil
            ' Opens the online manual for the current context.
            yurikagoUtil.onLineManual(UserContext)
        Catch ex As Exception
            Framework.UI.UIUtil.ShowErrorMessage("ファンクションキー押下時の処理でエラーが発生しました。", MessageBoxButtons.OK, MessageBoxIcon.Error, False)
        End Try

    End Sub

    Private Sub frmNkyMenu_F12KeyDown() Handles MyBase.F12KeyDown
        Try
            ' The key is ignored while the F12 function button is disabled.
            If UclBaseFunction.F12Enabled = False Then
                Exit Sub
            End If

            CloseMe()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyMenu_SF5KeyDown() Handles MyBase.SF5KeyDown
        Try
            ' Opens the MyNumber settings dialog modally.
            FormController.Instance.ShowDialog(New frmNkyMyNumberSettei, Me, Nothing)
        Catch ex As Exception
            Framework.UI.UIUtil.ShowErrorMessage("SF5押下時の処理でエラーが発生しました。", MessageBoxButtons.OK, MessageBoxIcon.Error, False)
        End Try
    End Sub

    Private Sub frmNkyMenu_SF12KeyDown() Handles MyBase.SF12KeyDown
        Try
            If UclBaseFunction.SF12Enabled = False Then
                Exit Sub
            End If

            ' Closes every form managed by FormController, not only this menu.
            Framework.UI.FormController.Instance.AllClose()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The size is measured with the same 14-point font that ToolTip1_Draw uses, so the drawn text
    ''' fits the popup.
    ''' </summary>
    Private Sub ToolTip1_Popup(sender As Object, e As PopupEventArgs) Handles ToolTip1.Popup
        Try
            Using font As New Font("ＭＳ ゴシック", 14.0)
                e.ToolTipSize = TextRenderer.MeasureText(ToolTip1.GetToolTip(e.AssociatedControl), font)
            End Using
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws with NoWrap and no hotkey prefix, so long messages stay on their original lines and
    ''' ampersands appear literally.
    ''' </summary>
    Private Sub ToolTip1_Draw(sender As Object, e As DrawToolTipEventArgs) Handles ToolTip1.Draw
        Try
            e.DrawBackground()
            Using sf As New StringFormat
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Near
                sf.HotkeyPrefix = Drawing.Text.HotkeyPrefix.None
                sf.FormatFlags = StringFormatFlags.NoWrap
                Using font As New Font("ＭＳ ゴシック", 14.0)
                    e.Graphics.DrawString(e.ToolTipText, font, _
                                          System.Drawing.SystemBrushes.ActiveCaptionText, _
                                          e.Bounds, sf)
                End Using
            End Using
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 保険料の上書き金額と１月支給の給与明細を比較してCSV出力を行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ShogaiShainCheck(sender As Object, e As EventArgs) Handles btnHokenryoCheck.Click

        ' The gateway references are set to Nothing in Finally whether or not they were assigned.
        Dim NkybasicInfoBussinessLogic As NkyBasicInfoBussinessLogicGW
        Dim NkyKyuyoMeisaiInputBusinessLogic As NkyKyuyoMeisaiInputBusinessLogicGW
        Dim nkyKyuyoMeisaiInputResultData As NkyKyuyoMeisaiInputResultData

        ' The progress dialog opens before the save dialog. Finally closes and disposes it on
        ' every path, including the early exit when saving is cancelled.
        Dim pp As New JalnorexProgressDialog
        pp.UseWaitMessage = True
        pp.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        pp.Show(Me)

        Dim result As New System.Text.StringBuilder
        Dim nkybasicInfoResultData As NkyBasicInfoResultData

        Try

            '出力先選択
            Dim FileName As String = Me.UserContext.Komonsaki.KomonsakiID & Me.UserContext.Komonsaki.Name & "_上書差分.csv"

            ' Returns Nothing when the user cancels, and the method then exits without reading any
            ' data.
            Dim SaveFile As String = ShowSaveFileDialog(FileName)

            If SaveFile Is Nothing Then
                Exit Sub
            End If

            '初期データ取得'
            'マスタの更新が必須である 保険料設定データ
            NkybasicInfoBussinessLogic = New NkyBasicInfoBussinessLogicGW
            ' Employee and rate rows come from the basic-info dataset, and January deduction rows
            ' come from the pay-slip input dataset.
            nkybasicInfoResultData = NkybasicInfoBussinessLogic.GetData(SetNkyUserContext(Me.UserContext))
            '社員別給与・賞与明細データの情報 給与明細入力データ
            NkyKyuyoMeisaiInputBusinessLogic = New NkyKyuyoMeisaiInputBusinessLogicGW
            nkyKyuyoMeisaiInputResultData = NkyKyuyoMeisaiInputBusinessLogic.GetData(SetNkyUserContext(Me.UserContext))

            '検索用のフィルタ
            Dim FilterKyuyo As String = "NaibuID = {0} AND KanriID = {1} AND Tsuki = 1 AND KoumokuZokuseiCode = '001'"
            ' Filters are paired by column. The '001' January item is compared with the current
            ' HokenShubetsu 1 rate row for the first two CSV amount columns, and the '003' item
            ' with the HokenShubetsu 3 row for the last two. NaibuID and KanriID are inserted
            ' unquoted, and EndYmd '99999999' selects the open-ended row.
            Dim FilterKenko As String = "NaibuID = {0} AND KanriID = {1} AND Tsuki = 1 AND KoumokuZokuseiCode = '003'"
            Dim FilterKenpo As String = "NaibuID = {0} AND KanriID = {1} AND HokenryoKbn = 1 AND HokenShubetsu = 1 AND EndYmd = '99999999'"
            Dim FilterKoumei As String = "NaibuID = {0} AND KanriID = {1} AND HokenryoKbn = 1 AND HokenShubetsu = 3 AND EndYmd = '99999999'"

            '列の名前　それぞれの行を格納する'
            Dim TempCollumn1 As String = _
                    "【社員情報・保険情報】の健康保険及び厚生年金で上書入力している保険料と" & Environment.NewLine & _
                    "１月支給済の給与明細の各保険料の金額が異なる社員のみ出力しています。" & Environment.NewLine & _
                    "金額の差額が保険料上書き訂正による正しい額であるか確認してください。" & Environment.NewLine & _
                    Environment.NewLine

            ' The header block is written once, followed by the six column titles.
            Dim TempCollumn2 As String = "社員コード,社員名,1月明細健保,社員情報健保,1月明細厚保,社員情報厚保"

            Dim TempCollumn3 As String = TempCollumn1 & TempCollumn2
            result.Append(TempCollumn3)

            '行のデータを入れる'
            For Each dr As Data.NkyShainInfoData.M_NkyShainInfoRow In nkybasicInfoResultData.NkyShainInfoData.M_NkyShainInfo.Select("", "ShainCode ASC")
                Dim KenpoUmu As Boolean = False
                Dim KouseiUmu As Boolean = False

                Dim ShainInfoKenpoHoken As Integer = 0          '１月明細健康保険
                Dim ShainInfoKenpoHoken_Modoki As Integer = 0   '社員情報健康保険
                Dim ShainInfoKoueiHoken As Integer = 0          '１月明細厚生年金保険
                Dim ShainInfoKoueiHoken_Modoki As Integer = 0   '社員情報厚生年金保険

                '健康保険'
                If nkybasicInfoResultData.NkyShainRyoritsuData.M_NkyShainRyoritsu.Select(String.Format(FilterKenpo, dr.NaibuID, dr.KanriID)).Length AndAlso
                    nkyKyuyoMeisaiInputResultData.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format(FilterKyuyo, dr.NaibuID, dr.KanriID)).Length Then

                    ' Each Select(...).Length acts as a Boolean, where zero means False, so
                    ' amounts are compared only when both tables have a matching row. When several
                    ' rows match, the first is used, and NullReplace.NInt turns missing values
                    ' into an integer.
                    ShainInfoKenpoHoken = NullReplace.NInt(
                        nkyKyuyoMeisaiInputResultData.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format(FilterKyuyo, dr.NaibuID, dr.KanriID)).First()("KoumokuSetteichi")
                    )

                    ShainInfoKenpoHoken_Modoki = NullReplace.NInt(
                        nkybasicInfoResultData.NkyShainRyoritsuData.M_NkyShainRyoritsu.Select(String.Format(FilterKenpo, dr.NaibuID, dr.KanriID)).First()("Hokenryo")
                    )
                    ' A flag is set only for a real difference. Equal amounts leave their columns
                    ' blank in the output.
                    If ShainInfoKenpoHoken <> ShainInfoKenpoHoken_Modoki Then KenpoUmu = True
                End If

                '厚生年金'
                If nkybasicInfoResultData.NkyShainRyoritsuData.M_NkyShainRyoritsu.Select(String.Format(FilterKoumei, dr.NaibuID, dr.KanriID)).Length AndAlso _
                    nkyKyuyoMeisaiInputResultData.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format(FilterKenko, dr.NaibuID, dr.KanriID)).Length Then

                    ShainInfoKoueiHoken = NullReplace.NInt(
                        nkyKyuyoMeisaiInputResultData.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format(FilterKenko, dr.NaibuID, dr.KanriID)).First()("KoumokuSetteichi")
                    )


                    ShainInfoKoueiHoken_Modoki = NullReplace.NInt(
                        nkybasicInfoResultData.NkyShainRyoritsuData.M_NkyShainRyoritsu.Select(String.Format(FilterKoumei, dr.NaibuID, dr.KanriID)).First()("Hokenryo")
                    )
                    If ShainInfoKoueiHoken <> ShainInfoKoueiHoken_Modoki Then KouseiUmu = True
                End If


                ' Only employees with at least one difference get a row. The code is prefixed with
                ' an apostrophe.
                If (KenpoUmu OrElse KouseiUmu) Then
                    result.Append(Environment.NewLine)
                    result.Append("'" & dr.ShainCode & ",")
                    result.Append(dr.ShainName & ",")

                    ' Every row has six fields. For example, a health match and a pension
                    ' difference give "'0001,name,,,1000,1200", while a health difference and a
                    ' pension match give "'0001,name,900,950,,".
                    If KenpoUmu Then
                        result.Append(ShainInfoKenpoHoken & ",")
                        result.Append(ShainInfoKenpoHoken_Modoki & ",")
                    Else
                        result.Append(",")
                        result.Append(",")
                    End If

                    If KouseiUmu Then
                        result.Append(ShainInfoKoueiHoken & ",")
                        result.Append(ShainInfoKoueiHoken_Modoki)
                    Else
                        result.Append(",")
                    End If
                End If

            Next

            ' The file is overwritten, not appended. StreamWriter with Encoding.UTF8 writes a
            ' byte-order mark, and WriteLine adds a final line break after the last row.
            Using writer As New StreamWriter(SaveFile, False, Encoding.UTF8)
                writer.WriteLine(result)
            End Using

            UIUtil.ShowInfomationMessage("CSVファイルの出力が完了しました。", MessageBoxButtons.OK, MessageBoxIcon.Information, False)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkybasicInfoBussinessLogic = Nothing
            NkyKyuyoMeisaiInputBusinessLogic = Nothing
            nkybasicInfoResultData = Nothing
            nkyKyuyoMeisaiInputResultData = Nothing
            result = Nothing

            pp.Close()
            pp.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Required by INkyMenuForm; it does nothing here.
    ''' </summary>
    Public Sub OnClick(sender As Object, e As EventArgs) Implements INkyMenuForm.OnClick

    End Sub

    ''' <summary>
    ''' pnlPage holds at most one page. The current page at index 0 is removed, and the new one is
    ''' added and forced to index 0 so that the next call removes it.
    ''' </summary>
    Private Sub SetPanel(ByVal Value As System.Windows.Forms.Control)

        If pnlPage.Controls.Count <> 0 Then
            pnlPage.Controls.RemoveAt(0)
        End If

        pnlPage.Controls.Add(Value)
        pnlPage.Controls.SetChildIndex(Value, 0)
        Value.Visible = True

        ClearText()

        Try
            ' A failure to show the enhancement icon is only logged at Info level and never stops
            ' the page switch.
            Framework.UI.HelpController.Instance.SetKinokyokaButton(Me, Value, UserContext)
        Catch ex As Exception
            Framework.Library.Logger.Instance.WriteLine(Framework.Library.LogLevel.Info,
                                                     "機能強化アピールアイコンの表示に失敗しました。" & Environment.NewLine & _
                                                     ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Resets every menu button in the list group before highlighting the sender, so exactly one
    ''' button looks selected.
    ''' </summary>
    Private Sub ColorChange(ByVal Value As Object)

        SetDefaultColor(gpbMenuList)
        SetSelectColor(Value)

    End Sub

    Private Sub SetSelectColor(ByVal Value As Object)
        ' The cast throws when the sender is not a JalnorexButton. Themes are turned off so that
        ' the 3D style and the back colour take effect.
        Dim msv As Framework.UI.JalnorexButton = CType(Value, Framework.UI.JalnorexButton)
        msv.SupportThemes = False
        msv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        msv.BackColor = Color.FromArgb(CType(153, Byte), CType(204, Byte), CType(255, Byte))
    End Sub

    Private Sub SetDefaultColor(ByVal Value As System.Windows.Forms.Control)
        Dim ctrl As Windows.Forms.Control
        ' Recurses through every nested container under the given control. Only JalnorexMenuButton
        ' instances are reset to the theme style and info colours.
        For Each ctrl In Value.Controls
            If TypeOf ctrl Is Framework.UI.JalnorexMenuButton Then
                CType(ctrl, Framework.UI.JalnorexMenuButton).SupportThemes = True
                CType(ctrl, Framework.UI.JalnorexMenuButton).ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
                ctrl.BackColor = SystemColors.Info
                ctrl.ForeColor = SystemColors.InfoText
            End If
            SetDefaultColor(ctrl)
        Next

    End Sub

    Private Sub ButtonClick(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' MenuKbn "1" reads the user-level settings and "0" the other level. Any other value reads
    ''' nothing and gives False. Otherwise the result is True when at least one row has a MenuID
    ''' other than an empty string.
    ''' </summary>
    Private Function GetUserMenuSettingUmu() As Boolean
        Dim NkyUserSetteiMenuLogicGW As New NkyUserSetteiMenuLogicGW
        Dim MenuUmu As Boolean = False
        Dim UserSetteiMenuData As NkyUserSetteiMenuData
        Dim FwkUserInfoLogic As New FwkUserInfoLogicGW
        Dim MenuKbn As String
        MenuKbn = FwkUserInfoLogic.GetNkyUserSetteiMenuKbn(Me.UserContext)
        If "1".Equals(MenuKbn) Then
            UserSetteiMenuData = NkyUserSetteiMenuLogicGW.GetUserSetteiMenuDataUser(Me.UserContext)
        ElseIf "0".Equals(MenuKbn) Then
            UserSetteiMenuData = NkyUserSetteiMenuLogicGW.GetUserSetteiMenuData(Me.UserContext)
        Else
            UserSetteiMenuData = Nothing
        End If

        If Not UserSetteiMenuData Is Nothing Then
            Dim Resul() As DataRow = UserSetteiMenuData.M_NkyUserSetteiMenu.Select("MenuID <> ''")

            If Resul.Length > 0 Then
                MenuUmu = True
            End If
        End If

        Return MenuUmu
    End Function

    ''' <summary>独占システムへの登録</summary>
    Protected Sub ExclusionRegist()

        ' A new GUID is created on every registration and kept in exParam so that ExclusionRelease
        ' refers to the same registration. Register exceptions are wrapped in Pap05Exception and
        ' surface through Load's handler.
        Dim ExclusionController As New ExclusionController
        Dim messageInfoData As New MessageInfoData
        Dim FwkMessageInfoLogicGW As New FwkMessageInfoLogicGW

        'パラメータセット
        exParam.ExclusionGuid = System.Guid.NewGuid.ToString
        exParam.JimushoID = Me.UserContext.JimushoID
        exParam.UserID = Me.UserContext.User.UserID
        exParam.NaibuID = Me.UserContext.Komonsaki.NaibuID
        exParam.FromNendo = Me.UserContext.Komonsaki.FromBasicJigyoNendo
        exParam.ToNendo = Me.UserContext.Komonsaki.ToBasicJigyoNendo
        exParam.SystemFromNendo = Me.UserContext.Komonsaki.FromJigyoNendo
        exParam.SystemToNendo = Me.UserContext.Komonsaki.ToJigyoNendo
        exParam.SubSystemID = Me.UserContext.SubSystemID
        exParam.DetailesFuncID = "NkyM"

        'メニューに入っている時のみ登録
        Dim ret As Framework.Data.ExclusionResultData
        Try
            ret = ExclusionController.ExclusionRegister(Me.UserContext, exParam, ExclusionResultData.ExclusionLevel.Lv45, False)
        Catch ex As Exception
            Throw New Framework.Library.Pap05Exception("排他制御でエラーが発生しました。", ex)
        End Try

        ' A refused registration shows the submenu message, sets the flag Load checks, and closes
        ' the form.
        If ret.CheckResult = False Then
            UIUtil.ShowMessage(Me.UserContext, "Exclusion_Err_Submenu", "", "", "", "", "", "")
            IsExclusionError = True
            CloseMe()
        End If

    End Sub

    ''' <summary>独占システムへの削除</summary>
    Protected Sub ExclusionRelease()

        ' Checks at Lv0 with the stored parameters and issues the release only when that check
        ' reports CheckResult False.
        Dim ExclusionController As New ExclusionController

        Dim ret1 As Framework.Data.ExclusionResultData = ExclusionController.ExclusionCheck(Me.UserContext, exParam, ExclusionResultData.ExclusionLevel.Lv0, False)

        If ret1.CheckResult = False Then
            Dim ret As Boolean = ExclusionController.ExclusionRelease(Me.UserContext, exParam, True)
        End If

    End Sub

    ''' <summary>
    ''' isClose is True from Load, so a refusal there closes the form; other callers only get the
    ''' error flag. A second call while the lock is held returns at once.
    ''' </summary>
    Public Sub NenExclusionRegist(isClose As Boolean)

        If IsNenExcuteExclusion Then
            Exit Sub
        End If

        IsNenExclusionError = False

        Dim ExclusionController As New ExclusionController
        Dim messageInfoData As New MessageInfoData
        Dim FwkMessageInfoLogicGW As New FwkMessageInfoLogicGW

        'パラメータセット
        nenExParam.ExclusionGuid = System.Guid.NewGuid.ToString
        nenExParam.JimushoID = NenUserContext.JimushoID
        nenExParam.UserID = NenUserContext.User.UserID
        nenExParam.NaibuID = NenUserContext.Komonsaki.NaibuID
        nenExParam.FromNendo = NenUserContext.Komonsaki.FromBasicJigyoNendo
        nenExParam.ToNendo = NenUserContext.Komonsaki.ToBasicJigyoNendo
        nenExParam.SystemFromNendo = NenUserContext.Komonsaki.FromJigyoNendo
        nenExParam.SystemToNendo = NenUserContext.Komonsaki.ToJigyoNendo
        nenExParam.SubSystemID = NenUserContext.SubSystemID
        nenExParam.DetailesFuncID = "NenM"

        'メニューに入っている時のみ登録
        Dim ret As Framework.Data.ExclusionResultData
        Try
            ret = ExclusionController.ExclusionRegister(Me.UserContext, nenExParam, ExclusionResultData.ExclusionLevel.Lv45, False)

            ' The flag is set before the result is inspected and cleared again below on refusal. A
            ' thrown exception leaves it False.
            IsNenExcuteExclusion = True
        Catch ex As Exception
            Throw New Framework.Library.Pap05Exception("排他制御でエラーが発生しました。", ex)
        End Try

        If ret.CheckResult = False Then
            UIUtil.ShowMessage(Me.UserContext, "Nky_Err_NenExclusion", "", "", "", "", "", "")
            IsNenExclusionError = True
            IsNenExcuteExclusion = False
            If isClose Then
                CloseMe()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Does nothing unless a year-end lock was registered. The flag is cleared whether or not the
    ''' release was actually issued.
    ''' </summary>
    Protected Sub NenExclusionRelease()

        If IsNenExcuteExclusion = False Then
            Exit Sub
        End If
        Dim ExclusionController As New ExclusionController
        Dim ret1 As Framework.Data.ExclusionResultData = ExclusionController.ExclusionCheck(NenUserContext, nenExParam, ExclusionResultData.ExclusionLevel.Lv0, False)

        If ret1.CheckResult = False Then
            Dim ret As Boolean = ExclusionController.ExclusionRelease(NenUserContext, nenExParam, True)
        End If
        IsNenExcuteExclusion = False

    End Sub

    ''' <summary>
    ''' Builds a fresh "NkyF" parameter set from MenuUserContext, because UserContext holds the
    ''' year-end context while this runs. It only checks at Lv45 and never registers, returning
    ''' CheckResult directly.
    ''' </summary>
    Private Function NkyFuncExclusionCheck() As Boolean

        Dim ExclusionController As New ExclusionController
        Dim Param As ExclusionResultData.ExclusionParameters
        Param.ExclusionGuid = System.Guid.NewGuid.ToString
        Param.JimushoID = MenuUserContext.JimushoID
        Param.UserID = MenuUserContext.User.UserID
        Param.NaibuID = MenuUserContext.Komonsaki.NaibuID
        Param.FromNendo = MenuUserContext.Komonsaki.FromBasicJigyoNendo
        Param.ToNendo = MenuUserContext.Komonsaki.ToBasicJigyoNendo
        Param.SystemFromNendo = MenuUserContext.Komonsaki.FromJigyoNendo
        Param.SystemToNendo = MenuUserContext.Komonsaki.ToJigyoNendo
        Param.SubSystemID = MenuUserContext.SubSystemID
        Param.DetailesFuncID = "NkyF"

        Dim ret1 As ExclusionResultData = ExclusionController.ExclusionCheck(MenuUserContext, Param, ExclusionResultData.ExclusionLevel.Lv45, False)
        Return ret1.CheckResult
    End Function

    ''' <summary>
    ''' KyuyoSet leaves btnNofushoShori as Load set it. Both Nofusho patterns build the second
    ''' payment page and turn on its use for Tag 5. Basic and any unlisted value hide all three
    ''' buttons.
    ''' </summary>
    Private Sub SetButtonVisible()
        Select Case ButtonVisiblePattern
            Case ButtonPattern.KyuyoSet
                '給与明細設定使用'
                btnNenchoShori.Visible = False
                btnNenchoShori.Enabled = False
                btnGensenShori.Visible = False
                btnGensenShori.Enabled = False

            Case ButtonPattern.NenchoRendo
                btnNenchoShori.Visible = True
                btnNenchoShori.Enabled = True
                btnNofushoShori.Visible = False
                btnNofushoShori.Enabled = False
                btnGensenShori.Visible = False
                btnGensenShori.Enabled = False

            Case ButtonPattern.Nofusho
                btnNenchoShori.Visible = False
                btnNenchoShori.Enabled = False
                btnNofushoShori.Visible = True
                btnNofushoShori.Enabled = True
                m_IsUseNofusho2 = True
                menuPageNofushoShori2 = New frmNkyMenuPageNofushoShori2
                btnGensenShori.Visible = False
                btnGensenShori.Enabled = False

            Case ButtonPattern.NofushoAndGensen
                btnNenchoShori.Visible = False
                btnNenchoShori.Enabled = False
                btnNofushoShori.Visible = True
                btnNofushoShori.Enabled = True
                m_IsUseNofusho2 = True
                menuPageNofushoShori2 = New frmNkyMenuPageNofushoShori2
                btnGensenShori.Visible = True
                btnGensenShori.Enabled = True

            Case Else
                btnNenchoShori.Visible = False
                btnNenchoShori.Enabled = False
                btnNofushoShori.Visible = False
                btnNofushoShori.Enabled = False
                btnGensenShori.Visible = False
                btnGensenShori.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Only NenchoRendo proceeds past the first test. All other patterns hide the warning icon and
    ''' report link settings as unavailable.
    ''' </summary>
    Public Sub SetButtonEnalbed(isLoad As Boolean)

        If Not ButtonVisiblePattern = ButtonPattern.NenchoRendo Then
            '年調連動利用不可の場合'
            picNenchoShori.Visible = False
            jizenToroku.SetNenchoRendoSettingState(False, False)
            Exit Sub
        End If

        Dim ErrorUmu As Boolean = False
        NenUserContext = FwkKomonsakiUtil.GetSubSystemUserContextbyJigyoNendoisMatch(UserContext, "Nen")
        MenuUserContext = UserContext
        Dim ErrorMsg As String = String.Empty

        Dim MessageInfoData As MessageInfoData

        '年調バージョン設定状況'
        Dim FwkVersionControlLogicGW As New FwkVersionControlLogicGW

        ' A highest registered "Nen" version below 2018 disables year-end processing.
        Dim ret As VersionControlDataCollection = FwkVersionControlLogicGW.GetSubSystemVersionHistory(UserContext, "Nen")

        If ret.MaxVersion < 2018 Then
            ErrorUmu = True
            ErrorMsg = "Nky_Inf_NenTargetVersionSetup"

            '年調連動の設定状況'
            jizenToroku.SetNenchoRendoSettingState(True, False)
        Else
            ' The link is usable only for fiscal years from 2018, with a matched year-end context
            ' for the same NaibuID. If the automatic link flag is off, any year-end lock held is
            ' released.
            If Me.UserContext.Komonsaki.FromJigyoNendo.Year >= 2018 AndAlso Not NenUserContext Is Nothing AndAlso Me.UserContext.Komonsaki.NaibuID = NenUserContext.Komonsaki.NaibuID Then
                'H３０～適用'
                Dim BusinessLogic As New NkyNenchoRendoSettingBusinessLogicGW
                Dim NkyNenchoAutoRendoKbn As Boolean = BusinessLogic.GetNkyNenchoAutoRendoKbn(UserContext)
                If NkyNenchoAutoRendoKbn = False Then
                    ErrorUmu = True
                    ErrorMsg = "Nky_Inf_NenRendoSetting"

                    '年調連動の設定状況'
                    jizenToroku.SetNenchoRendoSettingState(True, True)

                    '再計算処を行っていない場合は排他を外す'
                    NenExclusionRelease()
                End If
            Else
                '年調データの紐付設定を行っていない（H３０年度用の再計算処を行っていない）'
                ErrorUmu = True
                ErrorMsg = "Nky_Inf_NenMatchData"
                jizenToroku.SetNenchoRendoSettingState(True, False)
            End If
        End If

        ' On error the button is disabled and the warning icon shows the looked-up message for 30
        ' seconds. On success the lock is registered, so a refused lock can still close the form.
        If ErrorUmu Then
            btnNenchoShori.Enabled = False
            picNenchoShori.Visible = True
            Dim FwkMessageInfoLogicGW As New Framework.UI.ServiceGateway.FwkMessageInfoLogicGW
            MessageInfoData = FwkMessageInfoLogicGW.GetMessageInfo(UserContext, ErrorMsg, "", "", "", "", "", "")
            ' RemoveAll also drops the 2024 tips set later by SetInfoToolboxVisible, which is why
            ' Load calls that method afterwards.
            ToolTip1.RemoveAll()

            ToolTip1.SetToolTip(picNenchoShori, MessageInfoData.MessageContents)
            ToolTip1.AutoPopDelay = 30000
        Else
            btnNenchoShori.Enabled = True
            picNenchoShori.Visible = False
            '年調連動の設定状況'
            jizenToroku.SetNenchoRendoSettingState(True, True)
            NenExclusionRegist(isLoad)

        End If

    End Sub

    Private Sub SetBtnDssMenuELtaxNofuVisible()

        ' Fiscal years up to 2018 hide the button. Later years show it but enable it only with the
        ' Dss_2019_003 option licence active. Client users also need the "NkyNofu" registry value
        ' to equal "Y" after trimming, so " Y " enables it.
        If Me.UserContext.Komonsaki.FromJigyoNendo.Year <= 2018 Then
            btnDssMenuELtaxNofu.Visible = False
            btnDssMenuELtaxNofu.Enabled = False
        Else
            btnDssMenuELtaxNofu.Visible = True
            If CanGetDss2019003(Me.UserContext) = False Then
                btnDssMenuELtaxNofu.Enabled = False
            Else
                If Me.UserContext.User.IsKomonsakiUser = True Then
                    Dim username As String = RegUtil.GetSettingString("NkyNofu", Nothing)
                    If username IsNot Nothing AndAlso username.Trim.Equals("Y") Then
                        btnDssMenuELtaxNofu.Enabled = True
                    Else
                        btnDssMenuELtaxNofu.Enabled = False
                    End If
                Else
                    btnDssMenuELtaxNofu.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Function CanGetDss2019003(ByVal userContext As UserContextData) As Boolean
        Dim FwkAccessControllerLogicGW As New Framework.UI.ServiceGateway.FwkAccessControllerLogicGW
        ' Any licence state other than Active returns False.
        Dim ret = FwkAccessControllerLogicGW.HasOptionLicence(userContext, "Cmm", "Dss_2019_003").LicenceState
        If ret = FwkConst.OptionLicenceKbn.Active Then
            Return True
        Else
            Return False
        End If
    End Function


    Private Sub SetInfoToolboxVisible()
        Dim MessageID As String = String.Empty
        ' Only a fiscal year of exactly 2024 shows the payroll and bonus info icons with the same
        ' message. Every other year hides both.
        If Me.UserContext.Komonsaki.FromJigyoNendo.Year = 2024 Then
            MessageID = "Nky_Inf_ShikyubiMeisaiRegister"
            Dim tempMessageInfo As Framework.Data.MessageInfoData _
            = New Framework.UI.ServiceGateway.FwkMessageInfoLogicGW().GetMessageInfo(Me.UserContext, MessageID, "", "", "", "", "", "")


            picKyuyoShori.Visible = True
            ToolTip1.SetToolTip(picKyuyoShori, tempMessageInfo.MessageContents)
            picShoyoShori.Visible = True
            ToolTip1.SetToolTip(picShoyoShori, tempMessageInfo.MessageContents)
            ToolTip1.AutoPopDelay = 30000
        Else
            picKyuyoShori.Visible = False
            picShoyoShori.Visible = False
        End If

    End Sub


    Private Sub picKaiseiInfo_Click(sender As Object, e As EventArgs) Handles picKaiseiInfo.Click

        Try
            ' A missing file does nothing. Otherwise the PDF is opened through the shell's default
            ' handler, and a failure shows the warning about the PDF reader.
            If File.Exists(m_PdfPath) = False Then
                Exit Sub
            Else
                Process.Start(m_PdfPath)
            End If

        Catch ex As Exception
            Framework.UI.UIUtil.ShowWarningMessage("改正強化情報PDFを開くことができませんでした。" & vbNewLine &
                                         "Adobe Readerがセットアップされているか確認してください。", ex, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, False)
        End Try
    End Sub

    Private Sub SetKaiseiInfo()

        ' The file name joins "spr", the subsystem ID and the subsystem version, then ".pdf",
        ' under the help folder.
        m_PdfPath = Framework.Library.PathInfo.GetHelpChmPath(False) & String.Format("spr{0}{1}.pdf", UserContext.SubSystemID, UserContext.SubSystemVersion)

        '取得できない要求イメージ'
        'C:\Users\アプリケーションデータ\Ixvorio\Chm\sprNky30.pdf'
        If AccessController.Instance.isCloud() Then
            Dim CloudUtil As New Framework.Library.CloudUtil

            ' In cloud mode the file is downloaded only when it exists remotely, and the path then
            ' points at the returned local copy.
            If CloudUtil.CloudFileExists(m_PdfPath) Then
                m_PdfPath = CloudUtil.FileDownload(m_PdfPath)
            End If
        End If

        ' With no local file, the icon is disabled and given an arrow cursor so that it does not
        ' look clickable.
        If File.Exists(m_PdfPath) = False Then
            Me.picKaiseiInfo.Cursor = Cursors.Arrow
            Me.picKaiseiInfo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Required by INkyUserMenuSettei; it does nothing here.
    ''' </summary>
    Public Sub MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Implements INkyUserMenuSettei.MouseDown

    End Sub

    ''' <summary>
    ''' 健康保険 都道府県の更新を行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsUpdateNkyCommonTodofuken() As Boolean
        ' Returns True only when the local prefecture master was replaced. A "99" return code or
        ' any exception returns False, and the caller then skips the save.
        Dim result As Boolean = False
        Dim nkyCommonTodofukenDataResult As NkyDataResultApiData
        Dim getNkyVersionResult As NkyVersionResultApiData
        Dim getNkyCommonTodofuken As New GetNkyCommonTodofukenApi

        Try
            getNkyVersionResult = getNkyCommonTodofuken.GetNkyDataVersion(Me.UserContext)

            If getNkyVersionResult.ReturnCode = "99" Then
                Return result
            End If

            Dim NkyTodofukenData As New NkyCommonTodofukenData
            Dim dbFirstRow As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = _
                  mNkyMenuData.NkyCommonTodofukenData.M_NkyCommonTodofuken.Where(Function(x) x.EndYmd = "99999999").FirstOrDefault

            'マスタ更新行います
            If dbFirstRow IsNot Nothing AndAlso dbFirstRow.GetFileVersion < getNkyVersionResult.DataVersion Then
                Try
                    nkyCommonTodofukenDataResult = getNkyCommonTodofuken.GetNkyCommonTodofuken(Me.UserContext)

                    If nkyCommonTodofukenDataResult.ReturnCode = "99" Then
                        Return result
                    End If
                Catch ex As Exception
                    Return result
                Finally

                    If getNkyCommonTodofuken IsNot Nothing Then
                        getNkyCommonTodofuken = Nothing
                    End If

                    If nkyCommonTodofukenDataResult IsNot Nothing AndAlso nkyCommonTodofukenDataResult.ReturnCode = "99" Then
                        nkyCommonTodofukenDataResult = Nothing
                    End If

                End Try

                ' Every downloaded row is copied into a new dataset. A missing LastUpdateTime
                ' becomes DBNull because the column cannot hold Nothing.
                For Each row As NkyDataResultApiData.M_NkyCommonTodofuken In nkyCommonTodofukenDataResult.NkyCommonTodofuken
                    Dim dataRow As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = NkyTodofukenData.M_NkyCommonTodofuken.NewM_NkyCommonTodofukenRow()

                    dataRow.NJimushoID = row.JimushoID
                    dataRow.NHokenShubetsu = row.HokenShubetsu
                    dataRow.NTodofukenID = row.TodofukenID
                    dataRow.NStartYmd = row.StartYmd
                    dataRow.NEndYmd = row.EndYmd
                    dataRow.NTodofukenName = row.TodofukenName
                    dataRow.NZentaiRyoritsu = row.ZentaiRyoritsu
                    dataRow.NRyoritsu = row.Ryoritsu
                    dataRow.NGetFileVersion = row.GetFileVersion
                    dataRow.NRowVersion = row.RowVersion
                    dataRow.NLastUpdateUserID = row.LastUpdateUserID
                    If row.LastUpdateTime.HasValue = False Then
                        dataRow.NLastUpdateTime = DBNull.Value
                    Else
                        dataRow.NLastUpdateTime = row.LastUpdateTime
                    End If
                    NkyTodofukenData.M_NkyCommonTodofuken.AddM_NkyCommonTodofukenRow(dataRow)
                Next

                'データ置き換え'
                mNkyMenuData.NkyCommonTodofukenData.Clear()
                ' The whole prefecture dataset is cleared and then filled by Merge, so the server
                ' rows replace the old ones.
                mNkyMenuData.NkyCommonTodofukenData.Merge(NkyTodofukenData)
                NkyTodofukenData.Dispose()
                NkyTodofukenData = Nothing

                result = True
            End If

        Catch ex As Exception
            Return result
        Finally
            If getNkyVersionResult IsNot Nothing Then
                getNkyCommonTodofuken = Nothing
            End If

            If getNkyVersionResult IsNot Nothing Then
                getNkyVersionResult = Nothing
            End If

            If nkyCommonTodofukenDataResult IsNot Nothing Then
                nkyCommonTodofukenDataResult = Nothing
            End If
        End Try

        Return result

    End Function

    ''' <summary>
    ''' 保険料率更新が必要かどうかチェック'
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsUpdateHokenRyoritsu() As Boolean
        ' Runs three checks in order, and each one that fires records the latest master file
        ' version in UpdateRyoritsu and returns True. The start-year test compares "yyyyMMdd"
        ' strings. For example, "20260401" against a StartYmd of "20260301" is not smaller, so no
        ' message appears.
        Dim result As Boolean = False
        Dim DateUtil As New Framework.Library.DateUtil
        Dim isExist As Boolean = False

        ' Picks the current company-wide insurance row and the current HokenShubetsu 1 rate row.
        ' Both are dereferenced below without a Nothing test.
        Dim NkyHokenDbRow As NkyHokenData.M_NkyHokenRow = mNkyMenuData.NkyHokenData.M_NkyHoken.Select("JigyoshoID = 0 And EndYmd = '99999999'").FirstOrDefault
        '厚生年金保険料率取得'
        Dim NkyRyoritsuKouseiRow As NkyRyoritsuData.M_NkyRyoritsuRow = mNkyMenuData.NkyRyoritsuData.M_NkyRyoritsu.Select("EndYmd = '99999999'And HokenShubetsu = 1").FirstOrDefault

        '改正保険料率（最新）'
        Dim kaiseiHokenryoLatest As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = _
            mNkyMenuData.NkyCommonTodofukenData.M_NkyCommonTodofuken.Where(Function(x) x.EndYmd = "99999999").FirstOrDefault

        '最初に入力比較を行う'
        If kaiseiHokenryoLatest Is Nothing Then
            Return result
        End If

        '保険料率（現状）（健康保険比較用）'
        Dim Todofuken As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = _
              mNkyMenuData.NkyCommonTodofukenData.M_NkyCommonTodofuken.Where(Function(x) x.HokenShubetsu = NullReplace.NInt("1") _
                    AndAlso x.EndYmd = "99999999" AndAlso x.TodofukenName = mNkyMenuData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).Todofuken).FirstOrDefault

        '保険料率（現状）（介護保険比較用）'
        Dim Kaigo As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = _
              mNkyMenuData.NkyCommonTodofukenData.M_NkyCommonTodofuken.Where(Function(x) x.HokenShubetsu = NullReplace.NInt("2") _
                    AndAlso x.EndYmd = "99999999").FirstOrDefault

        ' isExist is True when any stored rate row already starts on the latest master start date,
        ' and that suppresses every check below.
        For Each Row As NkyRyoritsuData.M_NkyRyoritsuRow In mNkyMenuData.NkyRyoritsuData.M_NkyRyoritsu
            If kaiseiHokenryoLatest.StartYmd = Row.StartYmd Then
                isExist = True
                Exit For
            End If
        Next

        'バージョン管理が行われていない。
        If mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).UpdateRyoritsu <> kaiseiHokenryoLatest.GetFileVersion Then

            'デフォルトメッセージを表示していない場合 (And 現在の保険料率に改正都道府県がない場合'
            If mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).KenpoDefaultMessageFlg = False AndAlso _
               NkyHokenDbRow.KenpoKanyuKbn AndAlso NkyHokenDbRow.KenpoKbn = "0" AndAlso Todofuken Is Nothing AndAlso isExist = False Then

                'マスタ適用が未来日付の場合、警告メッセージ表示'
                If Me.UserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd") < kaiseiHokenryoLatest.StartYmd Then

                    Dim Tekiyo As JapaneseEra = DateUtil.ToJapaneseEra(DateTime.ParseExact(kaiseiHokenryoLatest.StartYmd, "yyyyMMdd", Nothing))
                    Dim Parameters(0) As Framework.Data.MessageParameter

                    Parameters(0) = New Framework.Data.MessageParameter
                    Parameters(0).Parameter = "TekiyoYMD"
                    Parameters(0).ChangeString = StrConv(Tekiyo.Text, VbStrConv.Wide, 0)

                    Framework.UI.UIUtil.ShowBigMessage(UserContext, "Nky_Inf_TodofukenNoInputMenu", Parameters)

                    '更新した改正保険料率を書き込む'
                    mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).UpdateRyoritsu = kaiseiHokenryoLatest.GetFileVersion

                    result = True
                    Return result
                End If

            End If

        End If

        'デフォルトメッセージを表示していない場合(And 厚生年金保険料率が０の場合'
        If mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).KenpoDefaultMessageFlg = False AndAlso _
            NkyHokenDbRow.KenpoKanyuKbn AndAlso NkyHokenDbRow.KenpoKbn = "0" AndAlso Not Todofuken Is Nothing AndAlso NkyRyoritsuKouseiRow.Ryoritsu = 0 AndAlso isExist = False Then

            'マスタ適用が未来日付の場合、警告メッセージ表示'
            If Me.UserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd") < kaiseiHokenryoLatest.StartYmd Then

                Dim Tekiyo As JapaneseEra = DateUtil.ToJapaneseEra(DateTime.ParseExact(Todofuken.StartYmd, "yyyyMMdd", Nothing))
                Dim Parameters(3) As Framework.Data.MessageParameter

                Parameters(0) = New Framework.Data.MessageParameter
                Parameters(0).Parameter = "TekiyoYMD"
                Parameters(0).ChangeString = StrConv(Tekiyo.Text, VbStrConv.Wide, 0)

                Parameters(1) = New Framework.Data.MessageParameter
                Parameters(1).Parameter = "KenkoHokenRyo"
                Parameters(1).ChangeString = NullReplace.NStr(Todofuken.Ryoritsu)

                Parameters(2) = New Framework.Data.MessageParameter
                Parameters(2).Parameter = "Todofuken"
                Parameters(2).ChangeString = Todofuken.TodofukenName

                Parameters(3) = New Framework.Data.MessageParameter
                Parameters(3).Parameter = "KaigoHokenRyo"
                Parameters(3).ChangeString = NullReplace.NStr(Kaigo.Ryoritsu)

                Dim result2 As MessageDialogResult2 = Framework.UI.UIUtil.ShowMessage2(UserContext, "Nky_Con_TodofukenRitsuZeroInput", Parameters)

                mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).UpdateRyoritsu = kaiseiHokenryoLatest.GetFileVersion

                If result2 = MessageDialogResult2.Save Then
                    '保存ボタン押下時'

                    Dim nkyUserContextData As NkyUserContextData = SetNkyUserContext(Me.UserContext)
                    Dim BusinessLogic As New NkyBasicInfoBussinessLogicGW
                    Dim nkyBasicInfoResultData As NkyBasicInfoResultData = BusinessLogic.GetData(nkyUserContextData)

                    Dim DataRow() As NkyRyoritsuData.M_NkyRyoritsuRow
                    DataRow = nkyBasicInfoResultData.NkyRyoritsuData.M_NkyRyoritsu.Select("EndYmd = '99999999'And HokenShubetsu = 1")

                    If Not DataRow Is Nothing Then
                        For Each row1 In DataRow
                            row1.Ryoritsu = Todofuken.Ryoritsu
                        Next
                        nkyBasicInfoResultData.ShainHokenFlg = 1
                    End If

                    Dim DataRowKaigo() As NkyRyoritsuData.M_NkyRyoritsuRow
                    DataRowKaigo = nkyBasicInfoResultData.NkyRyoritsuData.M_NkyRyoritsu.Select("EndYmd = '99999999'And HokenShubetsu = 2")

                    If Not DataRowKaigo Is Nothing Then
                        For Each row2 In DataRowKaigo
                            row2.Ryoritsu = Kaigo.Ryoritsu
                        Next
                        nkyBasicInfoResultData.ShainHokenFlg = 1
                    End If

                    If nkyBasicInfoResultData.ShainHokenFlg = 1 Then
                        BusinessLogic.SetData(nkyUserContextData, nkyBasicInfoResultData)
                        nkyBasicInfoResultData.ShainHokenFlg = 0
                    End If


                ElseIf result2 = MessageDialogResult2.Ignore Then
                    'No'
                    mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).KenpoDefaultMessageFlg = True
                End If

                result = True
                Return result

            End If
        End If

        '現状の保険料率更新用データが異なる（日付区別なし）'
        If mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).UpdateRyoritsu <> kaiseiHokenryoLatest.GetFileVersion AndAlso NkyHokenDbRow.KenpoKanyuKbn AndAlso NkyHokenDbRow.KenpoKbn = "0" AndAlso Not Todofuken Is Nothing AndAlso Decimal.Compare(0, NkyRyoritsuKouseiRow.Ryoritsu) < 0 AndAlso isExist = False Then

            'マスタ適用が未来日付の場合、警告メッセージ表示'
            If Me.UserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd") < kaiseiHokenryoLatest.StartYmd Then

                Dim Tekiyo As JapaneseEra = DateUtil.ToJapaneseEra(DateTime.ParseExact(Todofuken.StartYmd, "yyyyMMdd", Nothing))
                Dim Parameters(3) As Framework.Data.MessageParameter

                Parameters(0) = New Framework.Data.MessageParameter
                Parameters(0).Parameter = "TekiyoYMD"
                Parameters(0).ChangeString = StrConv(Tekiyo.Text, VbStrConv.Wide, 0)

                Parameters(1) = New Framework.Data.MessageParameter
                Parameters(1).Parameter = "KenkoHokenRyo"
                Parameters(1).ChangeString = NullReplace.NStr(Todofuken.Ryoritsu)

                Parameters(2) = New Framework.Data.MessageParameter
                Parameters(2).Parameter = "Todofuken"
                Parameters(2).ChangeString = Todofuken.TodofukenName

                Parameters(3) = New Framework.Data.MessageParameter
                Parameters(3).Parameter = "KaigoHokenRyo"
                Parameters(3).ChangeString = NullReplace.NStr(Kaigo.Ryoritsu)

                Dim result2 As DialogResult = Framework.UI.UIUtil.ShowBigMessage(UserContext, "Nky_Con_TodofukenRitsuRirekiMenu", Parameters)

                '更新した改正保険料率を書き込む'
                mNkyMenuData.NkyBasicInfoData.M_NkyBasicInfo(0).UpdateRyoritsu = kaiseiHokenryoLatest.GetFileVersion

                If result2 = DialogResult.Yes Then
                    IsHokenDisplay = True
                End If

                result = True
                Return result
            End If

        End If

        Return result

    End Function

    ''' <summary>
    ''' Depth-first search of the form tree by the form's Name. The first match is returned, and
    ''' Nothing means no open form has that name.
    ''' </summary>
    Private Function FindFormBasicInfoEntry(node As FormController.FormNode) As Framework.UI.FormBase

        '子ノードを再帰処理'
        Dim NodeName As String = "frmNkyBasicInfoEntry"
        If NodeName.Equals(node.Form.Name) Then
            Return node.Form
        End If

        Dim child As FormController.FormNode
        For Each child In node.Children
            Dim target As Framework.UI.FormBase = FindFormBasicInfoEntry(child)
            If target IsNot Nothing Then
                Return target
            End If
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' When one of the four pay-slip or input-sheet forms closes while IsHokenInfoDisplay is set,
    ''' the menu switches to the registration page and reopens basic-info entry.
    ''' </summary>
    Public Overrides Sub ChildFormClosed(ChildFormName As String)
        Select Case ChildFormName
            Case "frmNkyKyuyoMeisaiInput", "frmNkyShoyoMeisaiInput", "frmNkyInputSheet", "frmNkyShoyoInputSheet"
                If IsHokenInfoDisplay Then
                    '社員情報・保険入力表示時 給与明細画面を表示'
                    btnJizenToroku.PerformClick()
                    jizenToroku.btnFrmNkyBasicInfoEntry.PerformClick()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Returns the chosen path, or Nothing on cancel because Exit Try skips the assignment. The
    ''' export folder is the configured ExportFolderPath plus a KomonsakiID subfolder, and it is
    ''' created if absent.
    ''' </summary>
    Private Function ShowSaveFileDialog(fileName As String) As String

        Dim StreamWriter As FwkFolderSettingLogicGW = Nothing
        Dim SaveVariable As String = Nothing

        Try
            StreamWriter = New FwkFolderSettingLogicGW

            Dim ExportFolderPath As String = StreamWriter.GetFolderPath(UserContext, "ExportFolderPath") + "\" + UserContext.Komonsaki.KomonsakiID
            IO.Directory.CreateDirectory(ExportFolderPath)

            ' Client users on a remote session get the framework's save dialog; everyone else gets
            ' the standard Windows one with the same settings.
            If UserContext.User.IsKomonsakiUser AndAlso AccessController.Instance.isRemote() Then

                Using saveFileDialog As New Framework.UI.JalnorexSaveFileDialog
                    saveFileDialog.Title = "保存先の指定"
                    saveFileDialog.InitialDirectory = ExportFolderPath
                    saveFileDialog.DefaultExt = "csv"
                    saveFileDialog.FileName = fileName
                    saveFileDialog.Filter = "CSV (カンマ区切り) (*.csv)|*.csv"
                    saveFileDialog.FilterIndex = 1

                    If saveFileDialog.ShowDialog() = DialogResult.OK Then
                        SaveVariable = saveFileDialog.FileName
                    Else
                        Exit Try
                    End If

                End Using

            Else

                Using saveFileDialog As New SaveFileDialog
                    saveFileDialog.Title = "保存先の指定"
                    saveFileDialog.InitialDirectory = ExportFolderPath
                    saveFileDialog.DefaultExt = "csv"
                    saveFileDialog.FileName = fileName
                    saveFileDialog.Filter = "CSV (カンマ区切り) (*.csv)|*.csv"
                    saveFileDialog.FilterIndex = 1

                    If saveFileDialog.ShowDialog() = DialogResult.OK Then
                        SaveVariable = saveFileDialog.FileName
                    Else
                        Exit Try
                    End If

                End Using

            End If

        Finally
            If StreamWriter IsNot Nothing Then
                StreamWriter = Nothing
            End If
        End Try

        Return SaveVariable

    End Function


End Class
