' Lets the user choose the output target and employee range for the paid-leave ledger report,
' saves that choice and starts the report. On load the form takes an exclusive lock and fetches
' the basic settings through the gateway. It uses the stored target code and mid-year hire dates
' to set the three options and the date fields, and only then turns isInitialized on. From that
' point UpdateDisplayData checks the hire-date range and passes the choice back to the gateway
' before printing (F9), on closing and on SF12, and each of these stops when it returns False. F9
' then builds the selection filter, fetches the report rows and passes them, with a copy of the
' basic-info table, to the base class for output.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway


Public Class frmNkyYukyuListOutput
    Inherits frmNkyOutputBase

    ''' <summary>
    ''' Codes for the output target: 0 matches optYuukyuOutputTaisho0 (all employees), 1 matches
    ''' optYuukyuOutputTaisho1, and 2 matches optYuukyuOutputTaisho2 (only those hired within the
    ''' given period). InitPage compares them with the stored setting, and UpdateDisplayData and F9
    ''' send them to the gateway.
    ''' </summary>
    Private Const OUT_TAISHOKBN_ZENSHAIN As Char = "0"c
    Private Const OUT_TAISHOKBN_ZAISHOKU As Char = "1"c
    Private Const OUT_TAISHOKBN_CHUTOSHAIN As Char = "2"c

    Private initKai As String
    Private nkyYukyuListOutputResultData As NkyYukyuListOutputResultData
    Private nkyOutputStyle As NkyOutputStyleData      '出力様式.
    Private nkyBasicInfoData As NkyBasicInfoData
    ''' <summary>
    ''' Stays False until Load finishes. While it is False, UpdateDisplayData saves nothing and
    ''' returns True, so closing a form whose load failed or hit an exclusion error is not blocked.
    ''' </summary>
    Private isInitialized As Boolean

    ''' <summary>フォームロード時の処理</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmNkyYukyuListOutput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ExclusionRegist() '排他制御開始

            ' When the lock could not be taken, all setup is skipped and isInitialized stays
            ' False.
            If IsExclusionError Then
                Return
            End If


            '画面初期処理.
            Dim gw As New NkyYukyuListOutputBusinessLogicGW
            ' BasicInfoData from this result feeds InitPage, and F9 later uses it for the report's
            ' basic-info table.
            nkyYukyuListOutputResultData = gw.GetData(UserContext, 1)

            'NkyBasicInfoData を取得する
            nkyBasicInfoData = nkyYukyuListOutputResultData.BasicInfoData

            ' InitPage reads nkyBasicInfoData, so it must run after the line above.
            InitPage()

            'Ｆ６キーに表示する出力様式の遷移処理元画面ID、遷移処理名をセット
            YobidasuMotoFormID = "frmNkyYukyuListOutput"
            YobidasuMotoType = "2"

            '社員選択画面の一覧印刷処理をコール
            SetShainListGrid()

            ' Set last, so UpdateDisplayData saves only after every step above has succeeded; an
            ' exception skips this line.
            isInitialized = True

        Catch ex As Exception
            '例外を報告
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Ｆ６出力様式キー押下時の処理</summary>
    Private Sub frmNkyYukyuListOutput_F6KeyDown() Handles Me.F6KeyDown
        Try
            ' Shown modally, and disposed once the dialog has closed.
            Dim frmNkyPrintStyleEntry As New frmNkyPrintStyleEntry()
            FormController.Instance.ShowDialog(frmNkyPrintStyleEntry, Me, Nothing)
            frmNkyPrintStyleEntry.Dispose()

        Catch ex As Exception
            '例外を報告
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Ｆ９EXCEL開くキー押下時の処理</summary>
    Private Sub frmNkyYukyuListOutput_F9KeyDown() Handles Me.F9KeyDown
        'ダイアログ（処理中）
        Dim wait As New JalnorexProgressDialog

        '共通選択情報クラス
        Dim selectCustomInfo As New NkyCommonSelectCustomInfo

        '個別表示データセット取得SQLのパラメータをセット
        '表示選択
        selectCustomInfo.Kobetsu = NStr(cboOuputShiji.DBValue).TrimEnd '個別
        'セルフレームのテキストボックスからのデータをセット
        selectCustomInfo.JigyoshoFrom = NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd '事業所コード（From）
        selectCustomInfo.JigyoshoTo = NStr(cboJigyoshoCodeTo.DBValue).TrimEnd '事業所コード（To）
        selectCustomInfo.BukaCodeFrom = NStr(cboBukaCodeFrom.DBValue).TrimEnd '部課コード（From）
        selectCustomInfo.BukaCodeTo = NStr(cboBukaCodeTo.DBValue).TrimEnd '部課コード（To）
        selectCustomInfo.ShainFrom = NStr(cboShainCodeFrom.DBValue).TrimEnd '社員コード（From）
        selectCustomInfo.ShainTo = NStr(cboShainCodeTo.DBValue).TrimEnd '社員コード（To）
        '選択一覧
        selectCustomInfo.SelectList = GetKanriID()

        '出力対象を取得
        Select Case True
            ' Select Case True takes the first checked option; if none is checked,
            ' YuukyuOutputTaishoKbn is not assigned here.
            Case optYuukyuOutputTaisho0.Checked
                selectCustomInfo.YuukyuOutputTaishoKbn = OUT_TAISHOKBN_ZENSHAIN
            Case optYuukyuOutputTaisho1.Checked
                selectCustomInfo.YuukyuOutputTaishoKbn = OUT_TAISHOKBN_ZAISHOKU
            Case optYuukyuOutputTaisho2.Checked
                selectCustomInfo.YuukyuOutputTaishoKbn = OUT_TAISHOKBN_CHUTOSHAIN
        End Select


        Try
            ' Zero means no report sheet is chosen in the list. This early Return still runs
            ' Finally, which disposes the wait dialog before it is ever shown.
            If 0 = MyBase.ReportListSheet("NkyYukyuListEdit", frmFwkPrintShijiBase.ColumnShurui.Sheet) Then
                UIUtil.ShowInfomationMessage("印刷する帳表を指定してください。", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, False)
                Return
            End If
            wait.UseWaitMessage = True          'メッセージ表示を有効
            wait.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．" 'メッセージを表示
            wait.Show(Me)                       'インスタンスを表示

            Dim yukyuChutoNyushaDateFrom As Date                                        '有給休暇中途入社日from
            Dim yukyuChutoNyushaDateTo As Date                                          '有給休暇中途入社日to

            ' The default hire range is the current calendar year: today in year Y gives Jan 1 to
            ' Dec 31 of Y. These dates are passed to the gateway even when option 2 is off.
            Dim year As Date = Date.Today                                                    '現在日付
            yukyuChutoNyushaDateFrom = New Date(year.Year, 1, 1)                        '有給休暇中途入社日from
            yukyuChutoNyushaDateTo = New Date(year.Year, 12, 31)                        '有給休暇中途入社日to

            If optYuukyuOutputTaisho2.Checked = True Then
                If txtYuukyuChutoNyushaDateFrom.Value <> DateTime.MinValue Then
                    yukyuChutoNyushaDateFrom = txtYuukyuChutoNyushaDateFrom.Value
                Else
                    ' An empty field gets the default written back, so UpdateDisplayData below
                    ' reads and saves the same dates the report uses.
                    txtYuukyuChutoNyushaDateFrom.Value = yukyuChutoNyushaDateFrom
                End If

                If txtYuukyuChutoNyushaDateTo.Value <> DateTime.MinValue Then
                    yukyuChutoNyushaDateTo = txtYuukyuChutoNyushaDateTo.Value
                Else
                    txtYuukyuChutoNyushaDateTo.Value = yukyuChutoNyushaDateTo
                End If
            End If

            Dim result As Boolean
            ' Checks that From is not after To and saves the settings; on False the error message
            ' has already been shown.
            result = UpdateDisplayData()
            If result = False Then
                Return
            End If

            ' Instruction values 1 and 2 each have their own check; any other value goes straight
            ' to report creation.
            If NStr(cboOuputShiji.SelectedItem.Value).TrimEnd = "1" Then
                '出力様式チェック
                If ValidatedFormCode() = False Then
                    Return
                End If
            End If

            If NStr(cboOuputShiji.SelectedItem.Value).TrimEnd = "2" Then
                'リスト選択チェック
                If ValidatedLstSentaku() = False Then
                    Return
                End If
            End If

            Dim gw As New NkyYukyuListOutputBusinessLogicGW
            Dim yukyuOutputTaishoKbn As String = String.Empty
            ' Only option 1 sends code 1 here; options 0 and 2 both send an empty string, while
            ' selectCustomInfo still carries the chosen option's code.
            If optYuukyuOutputTaisho1.Checked = True Then
                yukyuOutputTaishoKbn = OUT_TAISHOKBN_ZAISHOKU
            End If

            Dim nkyYukyuListGridData As NkyYukyuListOutputData = gw.CreateReportData(UserContext, yukyuOutputTaishoKbn, yukyuChutoNyushaDateFrom, yukyuChutoNyushaDateTo, selectCustomInfo)

            ' No rows in the first table means there is nothing to print.
            If 0 = nkyYukyuListGridData.nkyYukyuList.Tables(0).Rows.Count Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Return
            End If

            ' A copy is added because a DataTable can belong to only one DataSet. The copy also
            ' lets data be disposed afterwards without touching nkyBasicInfoData.
            Dim data As New DataSet
            'nkyBasicInfoData の中で使用するのは、Tables( M_NkyBasicInfo )のみ
            data.Tables.Add(nkyBasicInfoData.Tables(0).Copy)

            Dim ChouhyoumeiValue As String

            ChouhyoumeiValue = UpdateChouhyoumei()

            Dim outputInfos As New OutputInfoCollection
            outputInfos.add(UserContext, "NkyYukyuListEdit", 1, ReportSyurui.Seikyu, False, ChouhyoumeiValue, data, nkyYukyuListGridData)
            ' The wait dialog is closed before the base report call, and wait is set to Nothing so
            ' Finally does not dispose it a second time.
            wait.Dispose()
            wait.Close()
            wait = Nothing
            MyBase.ReportStartCalling(outputInfos)
            data.Dispose()


        Catch ex As Exception
            '例外を報告
            Call NkyCommon.ShowExceptionMessage(ex)

        Finally
            ' Runs after every early Return and every exception once the dialog has been created.
            If Not wait Is Nothing Then
                wait.Dispose()
                wait.Close()
                wait = Nothing
            End If
        End Try

    End Sub

    ''' <summary>中途入社日期間の初期値を設定</summary>
    ''' <remarks></remarks>
    Private Sub SetChutoNyushaDate()
        ' Fills defaults only when both ends are empty, so a single filled end or stored dates are
        ' kept. The year comes from UserContext.Komonsaki.FromBasicJigyoNendo: a start in year Y
        ' gives Jan 1 to Dec 31 of Y.
        If txtYuukyuChutoNyushaDateFrom.Value = DateTime.MinValue And txtYuukyuChutoNyushaDateTo.Value = DateTime.MinValue Then
            Dim year As Date = UserContext.Komonsaki.FromBasicJigyoNendo                                '年度

            Dim ChutoNyushaFrom As Date = New Date(year.Year, 1, 1)                        '有給休暇中途入社日from
            Dim ChutoNyushaTo As Date = New Date(year.Year, 12, 31)                        '有給休暇中途入社日to

            txtYuukyuChutoNyushaDateFrom.Value = ChutoNyushaFrom
            txtYuukyuChutoNyushaDateTo.Value = ChutoNyushaTo
        End If
    End Sub

    ''' <summary>フォームオブジェクト「指定期間に入社した社員のみ」のチェックイベント</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optYuukyuOutputTaisho2_CheckedChanged_1(sender As Object, e As EventArgs) Handles optYuukyuOutputTaisho2.CheckedChanged
        Try
            ' Nothing happens while the date group is hidden.
            If gpbYuukyuChutoNyushaDate.Visible = True Then
                If optYuukyuOutputTaisho2.Checked = True Then
                    SetChutoNyushaDate()

                    txtYuukyuChutoNyushaDateFrom.Enabled = True
                    txtYuukyuChutoNyushaDateTo.Enabled = True
                Else
                    ' Unchecking asks for confirmation. Yes empties both dates with New Date (the
                    ' MinValue the code treats as empty) and disables them. No checks option 2
                    ' again, which re-enters this handler on the checked branch.
                    If UIUtil.ShowMessage(UserContext, "Nky_Con_ChutoNyushaDateClear", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                        txtYuukyuChutoNyushaDateFrom.Value = New Date
                        txtYuukyuChutoNyushaDateTo.Value = New Date

                        txtYuukyuChutoNyushaDateFrom.ClearError()
                        txtYuukyuChutoNyushaDateTo.ClearError()

                        txtYuukyuChutoNyushaDateFrom.Enabled = False
                        txtYuukyuChutoNyushaDateTo.Enabled = False
                    Else
                        optYuukyuOutputTaisho2.Checked = True
                    End If
                End If
            End If


        Catch ex As Exception
            '例外を報告
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>画面初期処理</summary>
    ''' <remarks></remarks>
    Private Sub InitPage()
        'NkyBasicInfo を取得
        Dim yukyuOutputTaishoKbn As String = OUT_TAISHOKBN_ZAISHOKU
        ' Without a stored row the code stays 1, which matches no Case below, so the options keep
        ' their current state. This also means the CHUTOSHAIN branch runs only when row 0 exists.
        If 0 <> nkyBasicInfoData.M_NkyBasicInfo.Rows.Count Then
            yukyuOutputTaishoKbn = nkyBasicInfoData.M_NkyBasicInfo(0).YuukyuOutputTaishoKbn
        End If

        '出力対象の制御
        Select Case yukyuOutputTaishoKbn
            Case OUT_TAISHOKBN_ZENSHAIN
                '全社員
                optYuukyuOutputTaisho0.Checked = True
                optYuukyuOutputTaisho1.Checked = False
                optYuukyuOutputTaisho2.Checked = False
            ' Dates are loaded before option 2 is checked because checking it fires
            ' optYuukyuOutputTaisho2_CheckedChanged_1. That handler's SetChutoNyushaDate fills
            ' defaults only when both fields are still empty, so stored dates survive.
            Case OUT_TAISHOKBN_CHUTOSHAIN
                '中途入社社員を設定
                If nkyBasicInfoData.M_NkyBasicInfo(0).IsYuukyuChutoNyushaDateFromNull = False Then txtYuukyuChutoNyushaDateFrom.Value = nkyBasicInfoData.M_NkyBasicInfo(0).YuukyuChutoNyushaDateFrom
                If nkyBasicInfoData.M_NkyBasicInfo(0).IsYuukyuChutoNyushaDateToNull = False Then txtYuukyuChutoNyushaDateTo.Value = nkyBasicInfoData.M_NkyBasicInfo(0).YuukyuChutoNyushaDateTo
                optYuukyuOutputTaisho0.Checked = False
                optYuukyuOutputTaisho1.Checked = False
                optYuukyuOutputTaisho2.Checked = True
        End Select

        '作成される帳票リストをセット
        Me.GetReportList("NkyYukyuList")
    End Sub

    ''' <summary>フォームのクロージングイベント</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmNkyYukyuListOutput_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' A From date later than To cancels the close, so the form stays open with the error
        ' shown.
        Dim result As Boolean
        result = UpdateDisplayData()
        If result = False Then
            e.Cancel = True
            Return
        End If
    End Sub

    Public Overrides Sub uclBaseFunction_SF12KeyDown() Handles MyBase.SF12KeyDown
        If MyBase.uclFunction.SF12Enabled Then
            ' An empty key caption is treated as an inactive SF12.
            If String.Empty.Equals(MyBase.uclFunction.SF12KeyText) Then
                Exit Sub
            End If

            Dim result As Boolean
            ' The same save-and-check as on closing; an invalid range stops AllClose.
            result = UpdateDisplayData()
            If result = False Then
                Exit Sub
            End If

            '全画面を閉じる
            FormController.Instance.AllClose()
        End If
    End Sub

    ''' <summary>フォームオブジェクトの更新処理</summary>
    Private Function UpdateDisplayData() As Boolean
        Dim result As Boolean = True
        If Not isInitialized Then
            Return result
        End If

        Dim yukyuOutputTaishoKbn As Char
        Dim yukyuChutoNyushaDateFrom As Date
        Dim yukyuChutoNyushaDateTo As Date
        Dim year As Date = Date.Today                                                    '現在日付

        ' Dates are read only for option 2; for the other options they keep Date's default value
        ' and are passed on that way.
        Select Case True
            Case optYuukyuOutputTaisho0.Checked
                yukyuOutputTaishoKbn = OUT_TAISHOKBN_ZENSHAIN
            Case optYuukyuOutputTaisho1.Checked
                yukyuOutputTaishoKbn = OUT_TAISHOKBN_ZAISHOKU
            Case optYuukyuOutputTaisho2.Checked
                yukyuOutputTaishoKbn = OUT_TAISHOKBN_CHUTOSHAIN
                yukyuChutoNyushaDateFrom = txtYuukyuChutoNyushaDateFrom.Value                    '有給休暇中途入社日from
                yukyuChutoNyushaDateTo = txtYuukyuChutoNyushaDateTo.Value                        '有給休暇中途入社日to

            Case Else
                yukyuOutputTaishoKbn = OUT_TAISHOKBN_ZAISHOKU
        End Select

        ' Old error marks are cleared before the new check, so a corrected range no longer shows
        ' as wrong.
        txtYuukyuChutoNyushaDateFrom.ClearError()
        txtYuukyuChutoNyushaDateTo.ClearError()

        ' The range is compared only when both fields hold a value. For example, From in March and
        ' To in January of the same year fails: To is marked, its year box gets focus and nothing
        ' is saved.
        If txtYuukyuChutoNyushaDateFrom.DBValue IsNot DBNull.Value AndAlso txtYuukyuChutoNyushaDateTo.DBValue IsNot DBNull.Value Then
            If yukyuChutoNyushaDateFrom.CompareTo(yukyuChutoNyushaDateTo) > 0 Then
                txtYuukyuChutoNyushaDateTo.SetError()                                                               '日付FromTo大小チェック
                txtYuukyuChutoNyushaDateTo.cmbYear.Focus()
                UIUtil.ShowMessage(UserContext, "Nky_Err_ChutoNyushaDateCompare", "", "", "", "", "", "")
                result = False
                Return result
            End If
        End If

        Dim gw As New NkyYukyuListOutputBusinessLogicGW
        ' Reached only when the range is valid or incomplete; passes the option code and dates to
        ' the gateway.
        gw.UpdateInfo(UserContext, yukyuOutputTaishoKbn, yukyuChutoNyushaDateFrom, yukyuChutoNyushaDateTo)

        Return result
    End Function

    ''' <summary>帳票名</summary>
    ''' <returns>年次有給休暇管理簿_</returns>
    Private Function UpdateChouhyoumei() As String

        Dim ChouhyoumeiValue As String

        '中途入社日fromが設定されている場合
        If Not IsDBNull(txtYuukyuChutoNyushaDateFrom.DBValue) Then
            ' With a From date, the name ends in that date's text with slashes removed. Otherwise
            ' it ends in the year of UserContext.Komonsaki.FromJigyoNendo.
            ChouhyoumeiValue = "年次有給休暇管理簿_" & Replace(NStr(txtYuukyuChutoNyushaDateFrom.Value), "/", "")
        Else
            ChouhyoumeiValue = "年次有給休暇管理簿_" & UserContext.Komonsaki.FromJigyoNendo.Year
        End If

        Return ChouhyoumeiValue
    End Function
End Class
