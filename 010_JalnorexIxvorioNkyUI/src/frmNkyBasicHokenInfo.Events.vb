' Runs the insurance page of the basic-information entry form. The page reads and edits the
' health-insurance, rate and office data sets owned by the parent frmNkyBasicInfoEntry, and opens
' the office, headquarters and rate-history dialogs on those sets. When the page is selected,
' InitData snapshots the sets, takes StartYmd from the business date and fills the screen; then
' the function keys are labelled. When the page is left, PageCheck and PageSave run and the keys
' are cleared. The health-insurance class combo decides, through SetControls, which dialog button,
' F7 key and rounding choices are offered.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyHokenData
Imports Jalnorex.Ixvorio.Nky.Data.NkyRyoritsuData

''' <summary>
''' 基本情報入力（保険）
''' </summary>
''' <remarks></remarks>
Partial Public Class frmNkyBasicHokenInfo
    Inherits frmNkyTreePageBase

    '-----------------------------------------------------------------------
    '   変数
    '-----------------------------------------------------------------------

    ''' <summary>
    ''' 雇用料率Infoプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KoyouRyoritsuData As NkyKoyouRyoritsuData
        Get
            ' InitData refills this from the parent's result data each time the page is selected.
            Return Me.koyouRyoritsuInfo
        End Get
        Set(ByVal value As NkyKoyouRyoritsuData)
            Me.koyouRyoritsuInfo = value
        End Set
    End Property

    ''' <summary>
    ''' ページが変更される前に行われる処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' Returns True early when PageCheck reports True or PageSave reports False. Otherwise the
        ' function ends without an explicit Return, so it yields the Boolean default False, as it
        ' also does after an exception is shown.
        Try
            If Me.PageCheck() Then Return True

            ' PageSave in this file returns True whenever it finishes. A failure inside it
            ' therefore lands in the Catch rather than in this branch.
            If Not Me.PageSave() Then Return True
            ' The keys are cleared only after both the check and the save have passed.
            Me.SetFunctionKey(False)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Function

    ''' <summary>
    ''' ページが選択された時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()
        Try

            ' InitData must run first, because SetFunctionKey reads cboKenpoKbn.SelectedItem,
            ' which needs the screen data loaded.
            Me.InitData()
            Me.SetFunctionKey(True)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBasicHokenInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 健保組合区分変更
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cboKenpoKbn_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboKenpoKbn.SelectedIndexChanged
        Try
            ' If no item is selected, SelectedItem is Nothing and the exception is shown by the
            ' Catch. JigyoshoInfoCount must already be set, or the office button stays disabled.
            Me.SetControls(NullReplace.NStr(Me.cboKenpoKbn.SelectedItem.Value), Me.JigyoshoInfoCount)
        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 事業所保険
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnJimushoHoken_Click(sender As System.Object, e As System.EventArgs) Handles btnJimushoHoken.Click
        Try
            ' ParentForm is narrowed to frmNkyBasicInfoEntry implicitly, so this page only works
            ' when hosted by that form.
            Dim parentForm As frmNkyBasicInfoEntry
            parentForm = Me.ParentForm
            Dim HokenInfo As NkyHokenData
            HokenInfo = parentForm.NkyBasicInfoResultData.NkyHokenData
            Dim RyoritsuInfo As NkyRyoritsuData
            RyoritsuInfo = parentForm.NkyBasicInfoResultData.NkyRyoritsuData
            Dim dataHolder As New NkyJigyoHokenDataHolder
            dataHolder.ParentForm = parentForm
            dataHolder.TargetControl = Me.txtKenpoRyoritsu
            dataHolder.TekiyoDay = Me.StartYmd
            dataHolder.HokenInfo = HokenInfo
            dataHolder.RyoritsuInfo = RyoritsuInfo
            dataHolder.IsKaisha = True
            ' The dialog is modal, so the merge loops below run only after it closes. They use
            ' whatever data sets the holder then references.
            FormController.Instance.ShowDialog(New frmNkyJigyoHoken, Me.ParentForm, dataHolder)

            Dim i As Integer

            Dim targetRows As DataRow()
            ' Every insurance row except those whose JigyoshoID equals CONST_JIGYOSHOID_0 is
            ' merged back into the parent's data.
            targetRows = dataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID <> " + CONST_JIGYOSHOID_0)
            For i = 0 To targetRows.Length - 1
                Dim targetRow As DataRow
                targetRow = targetRows(i)
                Dim hokenRow As NkyHokenData.M_NkyHokenRow
                hokenRow = targetRow
                Dim rows As DataRow()
                ' Only the first parent row with the same JigyoshoID is updated. Offices with no
                ' parent row are skipped silently.
                rows = parentForm.NkyBasicInfoResultData.NkyHokenData.M_NkyHoken.Select("JigyoshoID = " + CStr(hokenRow.JigyoshoID))
                If rows.Length > 0 Then
                    ' Columns 7, 8 and 9 are addressed by position. Reordering the M_NkyHoken
                    ' columns would write these codes into the wrong fields.
                    rows(0)(7) = hokenRow.NKenpoJimushoCode
                    rows(0)(8) = hokenRow.NKenpoSeiriCode1
                    rows(0)(9) = hokenRow.NKenpoSeiriCode2
                End If
            Next

            Dim targetRRows As DataRow()
            ' Only rows with HokenShubetsu 1 for offices other than CONST_JIGYOSHOID_0 are merged.
            targetRRows = dataHolder.RyoritsuInfo.M_NkyRyoritsu.Select(" HokenShubetsu = 1 " + " And " + " JigyoshoID <> " + CONST_JIGYOSHOID_0)
            For i = 0 To targetRRows.Length - 1
                Dim targetRow As DataRow
                targetRow = targetRRows(i)
                Dim ryoritsuRow As NkyRyoritsuData.M_NkyRyoritsuRow
                ryoritsuRow = targetRow
                Dim rows As DataRow()
                ' The parent lookup matches on JigyoshoID alone, so rows(0) is the first rate row
                ' of that office, whatever its HokenShubetsu.
                rows = parentForm.NkyBasicInfoResultData.NkyRyoritsuData.M_NkyRyoritsu.Select("JigyoshoID = " + CStr(ryoritsuRow.JigyoshoID))
                If rows.Length > 0 Then
                    ' Column 8 is also positional here and must stay aligned with the typed
                    ' NRyoritsu column.
                    rows(0)(8) = ryoritsuRow.NRyoritsu
                End If
            Next
        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 本部保険
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnTokyuHoken_Click(sender As System.Object, e As System.EventArgs) Handles btnTokyuHoken.Click
        Try
            ' DataSave runs before the holder is built from the parent's data sets, so the dialog
            ' receives data that DataSave has already processed.
            Me.DataSave()
            Dim parentForm As frmNkyBasicInfoEntry
            parentForm = Me.ParentForm
            Dim HokenInfo As NkyHokenData
            HokenInfo = parentForm.NkyBasicInfoResultData.NkyHokenData
            Dim RyoritsuInfo As NkyRyoritsuData
            RyoritsuInfo = parentForm.NkyBasicInfoResultData.NkyRyoritsuData
            Dim dataHolder As New NkyTokyuHokenDataHolder
            dataHolder.ParentForm = parentForm
            dataHolder.TargetControl = Me.txtKaigoRyoritsu
            dataHolder.TekiyoDay = Me.StartYmd
            ' Starts as "0". Whatever the dialog leaves here is copied into this page's
            ' KaigoShiteiKbn after it closes.
            dataHolder.KaigoShiteiKbn = "0"
            dataHolder.HokenInfo = HokenInfo
            dataHolder.RyoritsuInfo = RyoritsuInfo
            FormController.Instance.ShowDialog(New frmNkyTokyuHoken, parentForm, dataHolder)

            ' Set after the dialog closes, whatever was done inside it. InitData and an
            ' applied-date change in F6 reset it to False.
            Me.TokyuHokenFlg = True
            Me.KaigoShiteiKbn = dataHolder.KaigoShiteiKbn
        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F6 保険料率履歴照会
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub frmNkyBasicHokenInfo_F6KeyDown() Handles Me.F6KeyDown
        Try

            ' The data sets are read before the enabled check. The handler fires even while F6 is
            ' disabled, so it returns at the check without opening anything.
            Dim parentForm As frmNkyBasicInfoEntry
            parentForm = Me.ParentForm

            Dim HokenInfo As NkyHokenData
            HokenInfo = parentForm.NkyBasicInfoResultData.NkyHokenData

            Dim RyoritsuInfo As NkyRyoritsuData
            RyoritsuInfo = parentForm.NkyBasicInfoResultData.NkyRyoritsuData

            Dim JigyoshoInfo As NkyJigyoshoData
            JigyoshoInfo = parentForm.NkyBasicInfoResultData.NkyJigyoshoData

            If Not parentForm.UclBaseFunctionControl.F6Enabled Then
                Return
            End If

            ' 保険データ修正
            Me.DataSave()

            ' DataSave above has already run, so the history dialog sees the page's saved edits.
            Dim dataHolder As New NkyHokenRirekiDataHolder

            dataHolder.ParentForm = parentForm
            dataHolder.TargetControl = Me.txtKaigoRyoritsu
            dataHolder.TekiyoDay = Me.StartYmd
            dataHolder.HokenInfo = HokenInfo
            dataHolder.RyoritsuInfo = RyoritsuInfo
            dataHolder.ShainToukyuRireki = parentForm.NkyBasicInfoResultData.NkyShainToukyuRirekiData
            dataHolder.ShainRyoritsu = parentForm.NkyBasicInfoResultData.NkyShainRyoritsuData
            dataHolder.CmmKomonsakiInfoData = parentForm.NkyBasicInfoResultData.CmmKomonsakiInfoData
            dataHolder.NkyBasicInfoData = parentForm.NkyBasicInfoResultData.NkyBasicInfoData
            dataHolder.NkyCommonTodofukenData = parentForm.NkyBasicInfoResultData.NkyCommonTodofukenData
            ' IsHokenDisplay applies to this one opening only. It is cleared as soon as the dialog
            ' closes.
            dataHolder.IsOpenHistoryRegistr = parentForm.IsHokenDisplay
            FormController.Instance.ShowDialog(New frmNkyHokenRireki, parentForm, dataHolder)
            parentForm.IsHokenDisplay = False

            ' ShainRyoritsuFlg is only ever raised here, never lowered, so one reported update
            ' keeps it True for the rest of the entry.
            If (Not parentForm.NkyBasicInfoResultData.ShainRyoritsuFlg) And dataHolder.IsShainRyoritsuUpDate Then
                parentForm.NkyBasicInfoResultData.ShainRyoritsuFlg = True
            End If

            ' An empty TekiyoDay from the dialog leaves StartYmd and the screen unchanged.
            If 0 < dataHolder.TekiyoDay.Length Then
                If Me.StartYmd.Equals(dataHolder.TekiyoDay) = False Then
                    Me.StartYmd = dataHolder.TekiyoDay
                    Dim dateUtil As DateUtil = New DateUtil
                    Dim Now As JapaneseEra
                    ' "00000000" has no calendar form, so the label uses the client's
                    ' FromJigyoNendo instead.
                    If "00000000".Equals(Me.StartYmd) Then
                        Now = dateUtil.ToJapaneseEra(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo)
                    Else
                        ' Insert(6) runs before Insert(4) so the first slash does not shift the
                        ' second position. "12345678" becomes "123456/78", then "1234/56/78".
                        Now = dateUtil.ToJapaneseEra(CDate(Me.StartYmd.Insert(6, "/").Insert(4, "/")))
                    End If
                    Me.lblStartYmd.Text = Now.Text
                    ' The headquarters flag is reset and the screen is refilled from the shared
                    ' data sets for the new applied date.
                    Me.TokyuHokenFlg = False
                    Me.SetGamenData(HokenInfo, RyoritsuInfo, JigyoshoInfo)
                ElseIf Me.StartYmd.Equals(dataHolder.TekiyoDay) = True Then
                    ' 料率適用日付変更あれど、その適用日付で履歴情報の上書き更新をした場合、一覧に表示している
                    If Me.StartYmd <> RirekiStartYmd Then
                        ' This branch covers the case where the dialog returns the same date as
                        ' StartYmd. StartYmd is then realigned to RirekiStartYmd, without
                        ' refreshing the label or the screen.
                        Me.StartYmd = RirekiStartYmd
                    End If
                End If
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 基本情報開始日付
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property StartYmd() As String
        Get
            ' Holds a yyyyMMdd string: InitData formats it from the business date, and F6 may
            ' replace it with the dialog's TekiyoDay or "00000000".
            Return m_startYmd
        End Get
        Set(ByVal Value As String)
            m_startYmd = Value
        End Set
    End Property

    ''' <summary>
    ''' 事業所情報数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property JigyoshoInfoCount() As Integer
        Get
            ' SetControls reads this count to enable the office button. It must be positive for
            ' that button to be usable.
            Return m_jigyoshoInfoCount
        End Get
        Set(ByVal Value As Integer)
            m_jigyoshoInfoCount = Value
        End Set
    End Property

    ''' <summary>
    ''' 本部保険入力フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TokyuHokenFlg() As Boolean
        Get
            ' True once the headquarters dialog has been opened. Cleared by InitData and by an
            ' applied-date change in F6.
            Return m_tokyuHokenFlg
        End Get
        Set(ByVal Value As Boolean)
            m_tokyuHokenFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' 介護選択区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KaigoShiteiKbn() As String
        Get
            ' Receives the dialog's KaigoShiteiKbn after the headquarters dialog closes.
            Return m_kaigoShiteiKbn
        End Get
        Set(ByVal Value As String)
            m_kaigoShiteiKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' 会社健保の変更前データ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MotoHokenData() As NkyHokenData
        Get
            ' Snapshot filled by InitData with a Copy of the parent's insurance data, taken before
            ' the page's edits.
            Return m_motoKaishaHokenData
        End Get
        Set(ByVal Value As NkyHokenData)
            m_motoKaishaHokenData = Value
        End Set
    End Property


    ''' <summary>
    ''' 料率の変更前データ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MotoRitsuData() As NkyRyoritsuData
        Get
            Return m_motoHokenRitsuData
        End Get
        Set(ByVal Value As NkyRyoritsuData)
            m_motoHokenRitsuData = Value
        End Set
    End Property

    ''' <summary>
    ''' 社員情報の変更前データ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            Return m_shainInfoDate
        End Get
        Set(ByVal Value As NkyShainInfoData)
            m_shainInfoDate = Value
        End Set
    End Property

    ''' <summary>
    ''' 事業所の変更前データ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MotoJigyoshoData() As NkyJigyoshoData
        Get
            Return m_motoJigyoshoData
        End Get
        Set(ByVal Value As NkyJigyoshoData)
            m_motoJigyoshoData = Value
        End Set
    End Property

    ''' <summary>
    ''' データの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()

        Dim parentForm As frmNkyBasicInfoEntry
        parentForm = Me.ParentForm

        Dim hokenInfo As NkyHokenData
        hokenInfo = parentForm.NkyBasicInfoResultData.NkyHokenData
        Dim ritsuInfo As NkyRyoritsuData
        ritsuInfo = parentForm.NkyBasicInfoResultData.NkyRyoritsuData
        Dim jigyoshoInfo As NkyJigyoshoData
        jigyoshoInfo = parentForm.NkyBasicInfoResultData.NkyJigyoshoData

        ' Copy duplicates both structure and rows, so later edits to the parent's sets do not
        ' reach these snapshots.
        Me.MotoHokenData = hokenInfo.Copy

        Me.MotoRitsuData = ritsuInfo.Copy
        Me.MotoJigyoshoData = jigyoshoInfo.Copy
        Me.KoyouRyoritsuData = parentForm.NkyBasicInfoResultData.KoyouRyoritsuData

        ' システム日付の保持
        Me.StartYmd = parentForm.UserContext.GyomuDate.ToString("yyyyMMdd")

        Dim nowDay As DateTime = CDate(Me.StartYmd.Insert(6, "/").Insert(4, "/"))

        ' Reset before SetGamenData so a fresh page selection starts without the
        ' headquarters-input mark.
        Me.TokyuHokenFlg = False
        Me.SetGamenData(hokenInfo, ritsuInfo, jigyoshoInfo)

    End Sub

    ''' <summary>
    ''' 保存処理
    ''' </summary>
    ''' <returns>True:保存成功、False:保存失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean
        Dim parentForm As frmNkyBasicInfoEntry
        parentForm = Me.ParentForm

        ' The confirmation runs only when CheckHokenRyoKeisan is True. Otherwise ShainHokenFlg
        ' keeps its previous value.
        If CheckHokenRyoKeisan() Then
            If Jalnorex.Ixvorio.Framework.UI.UIUtil.ShowMessage(CType(parentForm.UserContext, UserContextData), _
                                                           "Nky_Con_RyoritsuUpdate", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                ' Yes stores 1 and any other answer stores 0, so the parent records the user's
                ' choice.
                parentForm.ShainHokenFlg = 1
            Else
                parentForm.ShainHokenFlg = 0
            End If
        End If

        ' DataSave runs whether or not the confirmation was shown.
        Me.DataSave()

        ' Always True on completion, so PageBeforeSelect's save branch is reached only through an
        ' exception.
        Return True

    End Function

#Region "Function Key Setting"

    '**********************************************************************************
    '* 機能:  ファンクションキーの設定
    '*
    '* 引数:  flg - 'boolean値
    '*
    '**********************************************************************************
    Private Sub SetFunctionKey(ByVal flg As Boolean)

        Dim parentForm As frmNkyBasicInfoEntry
        parentForm = Me.ParentForm

        If flg = True Then
            ' F6
            parentForm.UclBaseFunctionControl.F6KeyText = "履歴参照"
            ' F7
            If NullReplace.NStr(Me.cboKenpoKbn.SelectedItem.Value) = "0" Then
                parentForm.UclBaseFunctionControl.F7KeyText = "保険料率" & vbNewLine & "最新取得"
                parentForm.UclBaseFunctionControl.F7Enabled = True
            End If


            ' F8
            parentForm.UclBaseFunctionControl.F8KeyText = "支援金率" & vbNewLine & "取　　得"
        Else
            ' F6
            parentForm.UclBaseFunctionControl.F6KeyText = String.Empty
            ' F7
            parentForm.UclBaseFunctionControl.F7KeyText = String.Empty
            ' Leaving the page always disables F7, whatever the class.
            parentForm.UclBaseFunctionControl.F7Enabled = False
            ' F8
            parentForm.UclBaseFunctionControl.F8KeyText = String.Empty
        End If

        ' F6 and F8 follow the flag directly. The F6 handler relies on F6Enabled to refuse work
        ' while the page is not active.
        parentForm.UclBaseFunctionControl.F6Enabled = flg
        parentForm.UclBaseFunctionControl.F8Enabled = flg

    End Sub
    '**********************************************************************************
    '* 機能:  ファンクションキーの設定
    '*
    '* 引数:  flg - 'boolean値
    '*
    '**********************************************************************************
    Private Sub SetF5FunctionKey(ByVal flg As Boolean)

        Dim parentForm As frmNkyBasicInfoEntry
        parentForm = Me.ParentForm

        ' Uses the same on/off pattern for F5, setting its label and enabled state together.
        If flg = True Then
            ' F5
            parentForm.UclBaseFunctionControl.F5KeyText = "上書切替"
        Else
            ' F5
            parentForm.UclBaseFunctionControl.F5KeyText = String.Empty
        End If

        parentForm.UclBaseFunctionControl.F5Enabled = flg

    End Sub

    ''' <summary>
    ''' 健保区分に応じたコントロールの設定
    ''' </summary>
    ''' <param name="kenpoKbn">健保組合区分</param>
    ''' <remarks></remarks>
    Private Sub SetControls(ByVal kenpoKbn As String, ByVal count As Integer)

        Dim parentForm As frmNkyBasicInfoEntry
        parentForm = Me.ParentForm

        ' Clearing first keeps repeated class changes from piling up duplicate rounding items.
        Me.cboKenpoHasuShori.Items.Clear()

        Dim comboItem As GrapeCity.Win.Input.ComboItem

        If "0".Equals(kenpoKbn) Then
            Me.btnJimushoHoken.Visible = True
            ' With class "0" and a count of 0, the office button is shown but disabled.
            If count > 0 Then
                Me.btnJimushoHoken.Enabled = True

            Else
                Me.btnJimushoHoken.Enabled = False

            End If
            Me.btnTokyuHoken.Visible = False
            ' The value "3" item comes first and its label depends on the class. The other three
            ' rounding items are the same for both classes.
            comboItem = New GrapeCity.Win.Input.ComboItem
            comboItem.Value = "3"
            comboItem.Content = "協会けんぽ"
            Me.cboKenpoHasuShori.Items.Add(comboItem)
            parentForm.UclBaseFunctionControl.F7KeyText = "保険料率" & vbNewLine & "最新取得"
            parentForm.UclBaseFunctionControl.F7Enabled = True
        Else
            Me.btnJimushoHoken.Visible = False
            Me.btnTokyuHoken.Visible = True
            comboItem = New GrapeCity.Win.Input.ComboItem
            comboItem.Value = "3"
            comboItem.Content = "組合管掌"
            Me.cboKenpoHasuShori.Items.Add(comboItem)
            parentForm.UclBaseFunctionControl.F7KeyText = String.Empty
            parentForm.UclBaseFunctionControl.F7Enabled = False
        End If

        ' Rounding values 1, 2 and 0 follow the "3" item in that order.
        comboItem = New GrapeCity.Win.Input.ComboItem
        comboItem.Value = "1"
        comboItem.Content = "切り捨て"
        Me.cboKenpoHasuShori.Items.Add(comboItem)

        comboItem = New GrapeCity.Win.Input.ComboItem
        comboItem.Value = "2"
        comboItem.Content = "切り上げ"
        Me.cboKenpoHasuShori.Items.Add(comboItem)

        comboItem = New GrapeCity.Win.Input.ComboItem
        comboItem.Value = "0"
        comboItem.Content = "四捨五入"
        Me.cboKenpoHasuShori.Items.Add(comboItem)

        ' Index 0 is always the value "3" item, so every call resets the rounding choice to it.
        Me.cboKenpoHasuShori.SelectedIndex = 0

    End Sub
#End Region

End Class
