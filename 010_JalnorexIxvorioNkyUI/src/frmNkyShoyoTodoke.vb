' Builds the bonus payment notification print screen: it loads bonus payment dates, fills the
' payment-round combo, and picks which reports to list based on the health-insurance type and the
' output-style settings. On F9 it validates the output selection and fetches data through a series
' of business-gateway modes. It then assembles an eight-table DataSet, drops office rows outside
' the chosen range, and starts one report per report-list row. Most gateway calls share commomInfo
' (filled by SetCommonInfo) and the reused shoyoTodokeResultData field. kyuyoShikyubiData and
' komonsakiInfoData have their main table replaced in EditShoyoTodoke, which is why F9 fetches
' them again on every press.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.BaseGrid
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

''' <summary>
''' Class frmNkyShoyoTodoke
''' </summary>
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("12.1.0")>
Partial Public Class frmNkyShoyoTodoke
    Inherits frmNkyOutputBase

    '--------------------------------------------------------------------------------------------------------
    '   区  分: Member Area Const (in 型)
    '   機能説明: 定数を定義する

    ''' <summary>STR_KAI=”回”</summary>
    Const STR_KAI As String = "回"
    ''' <summary>STR_GETU=”月”</summary>
    Const STR_GETU As String = "月"
    ''' <summary>STR_NEN=”年”</summary>
    Const STR_NEN As String = "年"
    ''' <summary>STR_SPACE=” ”</summary>
    Const STR_SPACE As String = " "
    ''' <summary>STR_HEISEI=”平成”</summary>
    Const STR_HEISEI As String = "平成"
    ''' <summary>
    ''' Key under which includeShikyuNashi is placed in paramList for GetData2.
    ''' </summary>
    Private Const INCLUDE_SHIKYU_NASHI As String = "includeShikyuNashi"

    '--------------------------------------------------------------------------------------------------------
    '   区  分: Member Area Variables(In 型)
    '   機能説明: メンバー変数を定義する

    Private shoyoTodokeResultData As NkyShoyoTodokeResultData
    ''' <summary>
    ''' Payment-date rows from gateway mode 1; EditShoyoTodoke swaps its M_NkyShoyoShikyubi table
    ''' for a copy holding only the selected round's rows.
    ''' </summary>
    Private kyuyoShikyubiData As NkyShoyoShikyubiData
    Private komonsakiInfoData As CmmKomonsakiInfoData
    Private NkyOutputStyleData As NkyOutputStyleData
    Private jigyosyoInfo As NkyJigyoshoData
    Private shainInfo As DataSet
    Private totalShikyu As DataSet
    Private countOfHokensha As DataSet
    Private hokenInfo As DataSet
    ''' <summary>
    ''' Round to preselect: initPage starts with the lowest Kai and overwrites it with every later
    ''' row whose InputFlg is true, so the last flagged round wins.
    ''' </summary>
    Private initKai As String = String.Empty
    ''' <summary>
    ''' Payment date as yyyyMMdd, first set by F9; it is still empty when SetOutputStyleInfo runs
    ''' during load.
    ''' </summary>
    Private shiyoBi As String = String.Empty
    ''' <summary>
    ''' Payment month text taken from txtMonth in F9; empty until the first F9 press.
    ''' </summary>
    Private shikyuGetu As String = String.Empty
    ''' <summary>
    ''' Filter conditions passed to gateway calls; SetCommonInfo must fill it before those calls.
    ''' </summary>
    Private commomInfo As New NkyCommonSelectCustomInfo
    ''' <summary>
    ''' One month per payment-date row, built in initPage; entries for rows with a blank Shikyubi
    ''' stay Nothing.
    ''' </summary>
    Private retMonthData As String()
    ''' <summary>
    ''' Set to True at the start of each F9 press; the detail-output check runs only while it is
    ''' still True.
    ''' </summary>
    Private checkFlag As Boolean = False
    ''' <summary>
    ''' Defaults to "0" and is replaced only by a non-blank OutputStyleKbn of style code 022.
    ''' </summary>
    Private includeShikyuNashi As String = "0"

    ''' <summary>
    ''' Extra parameters for GetData2; the key is removed before Add because Hashtable.Add throws on
    ''' a duplicate key on the second F9 press.
    ''' </summary>
    Private paramList As New Hashtable
    ''' <summary>
    ''' Set in SetReportList when KenpoKbn is "1"; decides whether lblMyNumberKumiai may be shown.
    ''' </summary>
    Private isKumiaiOutput As Boolean = False '組合管掌健保出力フラグ
    ''' <summary>
    ''' Set in Load's Finally even if loading failed; until then the MyNumber option handler does
    ''' nothing and SetReportList may move the under-70 label.
    ''' </summary>
    Private m_IsLoaded As Boolean = False

    '--------------------------------------------------------------------------------------------------------
    '   区  分: Public Sub New()
    '   機能説明: コンストラクタ

    '----------------------------------------------------------------------------
    ' System.ComponentModel.Component Overrides
    '----------------------------------------------------------------------------
    ''' <summary>Constractor</summary>
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>frmNkyShoyoTodoke_Load</summary>
    Private Sub frmNkyShoyoTodoke_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The wait dialog is shown for the whole load and closed in Finally on both success and
        ' failure.
        Dim progressDialog As New JalnorexProgressDialog

        Try

            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressDialog.Show(Me)

            ExclusionRegist()
            Dim dateUtil As New DateUtil
            Dim nkyShoyoTodokeBusinessLogicGW As New NkyShoyoTodokeBussinessLogicGW
            ' Mode 1 with no filters returns the payment-date table that initPage reads.
            shoyoTodokeResultData = nkyShoyoTodokeBusinessLogicGW.GetData(Me.UserContext, 1, Nothing, Nothing, Nothing, Nothing, Nothing)
            kyuyoShikyubiData = shoyoTodokeResultData.NkyShoyoShikyubiData

            ' initPage fills the round combo and sets txtMonth, so it must run before
            ' txtMonth.Text is parsed below.
            initPage()

            ' First day of the selected month in the business-date year, used only to find the
            ' era; a month text of 5 gives the first of May of that year.
            Dim dtDate As DateTime = New DateTime(Me.UserContext.GyomuDate.Year, Integer.Parse(Me.txtMonth.Text), 1)
            Dim je As JapaneseEra = dateUtil.ToJapaneseEra(dtDate)
            Me.lblGengo.Text = je.Era
            ' Era year 1 is shown as 元, and any other year is right-aligned to width 2, so year 3
            ' shows as " 3".
            Dim nengaiStr As String = If(je.Year = 1, "元", String.Format("{0, 2}", je.Year))
            Me.lblYeraData.Text = nengaiStr

            '出力様式 
            SetOutputStyleInfo()
            '帳票一覧に表示する帳票セットリストを設定
            SetReportList()
            ' When initPage found no round with InputFlg and checked the no-payment option, the
            ' list is cut to the edit-control report and renamed as a non-payment report.
            If Me.optSikyuMu.Checked Then
                GetReportList(New String() {"NkyShoyoTodokeEditControl"})
                Me.ChangeReportName("NkyShoyoTodokeEditControl") = "賞与不支給報告書"
            End If

            'セッションデータ
            Me.YobidasuMotoFormID = "frmNkyShoyoTodoke"
            ' The same session values are set again on every round change.
            Me.YobidasuMotoType = "6"
            Me.ShikyuTsuki = NInt(txtMonth.DBValue) ' 支給月
            If NStr(Me.cboSikyuKai.DBValue).TrimEnd.Length() > 0 Then
                ' Round number is the first character of the trimmed combo value, so "2回…" gives
                ' 2.
                Me.ShikyuKai = NInt(NStr(Me.cboSikyuKai.DBValue).TrimEnd().Substring(0, 1).Trim()) ' 支給回
            Else
                ' No selected round gives round 0.
                Me.ShikyuKai = 0
            End If
            '社員一覧を設定
            SetShainListGrid()

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        Finally

            progressDialog.Close()
            progressDialog.Dispose()
            ' Marks loading finished, which enables the MyNumber option handler.
            m_IsLoaded = True

        End Try

    End Sub

    ''' <summary>
    ''' Print flow: validate, fetch and assemble the data, trim office rows, build the print info
    ''' and start the reports.
    ''' </summary>
    Private Sub frmNkyShoyoTodoke_F9KeyDown() Handles MyBase.F9KeyDown

        Dim progressDialog As New JalnorexProgressDialog

        Try
            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressDialog.Show(Me)

            ' When the submit-date control has focus, resetting its inner active control makes it
            ' leave and re-enter that part, so a pending edit is applied before its sub-values are
            ' read below.
            If Me.ActiveControl.Name.Equals(txtTesyutuYmd.Name) = True Then
                Dim ctl As Control
                ctl = CType(txtTesyutuYmd, ContainerControl).ActiveControl
                CType(txtTesyutuYmd, ContainerControl).ActiveControl = Nothing
                CType(txtTesyutuYmd, ContainerControl).ActiveControl = ctl
            End If
            Dim Sougaku As String

            Me.checkFlag = True
            '出力指示 = 個別出力のエラーチェック
            If NStr(Me.cboOuputShiji.SelectedItem.Value).TrimEnd.Equals("1") Then
                ' Output instruction "1" runs the form-code check; a failed check leaves the
                ' handler, and Finally still closes the dialog.
                If ValidatedFormCode() = False Then
                    Exit Sub
                End If
            End If

            '出力指示 = 明細出力のエラーチェック
            If Me.checkFlag = True AndAlso NStr(Me.cboOuputShiji.SelectedItem.Value).Equals("2") Then
                If ValidatedLstSentaku() = False Then
                    Exit Sub
                End If
            End If

            'データの存在チェック ⇒ メッセージIDが該当データが存在しない ⇒ エラー処理を終了
            If Me.cboSikyuKai.DisplayText = "" Then
                ' With no round selected there is nothing to print.
                UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            Dim nsbGW As NkyShoyoTodokeBussinessLogicGW = New NkyShoyoTodokeBussinessLogicGW
            ' Fetches the full payment-date data again, because an earlier EditShoyoTodoke call
            ' replaced its table with a filtered copy.
            shoyoTodokeResultData = nsbGW.GetData(Me.UserContext, 1, Nothing, Nothing, Nothing, Nothing, Nothing)
            kyuyoShikyubiData = shoyoTodokeResultData.NkyShoyoShikyubiData
            ' For a round text such as "2回…" the filter selects Kai = 2 among rows with
            ' ShikyuKbnID 0 and Tsuki 0.
            Dim strFilter As String = " ShikyuKbnID = 0 AND Tsuki = 0  AND Kai =  " + Me.cboSikyuKai.DisplayText.Substring(0, 1).Trim()
            Dim Shikyubi() As DataRow = kyuyoShikyubiData.M_NkyShoyoShikyubi.Select(strFilter)
            Dim nkyShoyoTodokeBusinessLogicGW As New NkyShoyoTodokeBussinessLogicGW
            ' Mode 2 supplies the advisor info; every row of it is passed on.
            shoyoTodokeResultData = nkyShoyoTodokeBusinessLogicGW.GetData(Me.UserContext, 2, Nothing, Nothing, Nothing, Nothing, Nothing)
            komonsakiInfoData = shoyoTodokeResultData.CmmKomonsakiInfoData
            Dim komonsakiInfo() As DataRow = komonsakiInfoData.M_CmmKomonsakiInfo.Select()
            Me.shikyuGetu = NStr(Me.txtMonth.DBValue).TrimEnd
            Dim kai As String = NStr(Me.cboSikyuKai.DisplayText.TrimEnd).Substring(0, 1).Trim
            '条件情報を設定する
            SetCommonInfo()
            ' Takes the first matching date row; if no row matched, the index error is caught and
            ' shown by the Catch block.
            shiyoBi = Format(Shikyubi(0)("Shikyubi"), "yyyyMMdd")
            Dim shoyoTodokeBussinessLogicGW As NkyShoyoTodokeBussinessLogicGW = New NkyShoyoTodokeBussinessLogicGW
            paramList.Remove(INCLUDE_SHIKYU_NASHI)
            paramList.Add(INCLUDE_SHIKYU_NASHI, includeShikyuNashi)

            ' The "はい" label comes from style code 014. Mode 8 is used when it is set, mode 3
            ' otherwise, and the resulting ShainInfo feeds both the report data and the MyNumber
            ' list.
            If "はい".Equals(Me.lblOrderJigyosyoValue.Text) Then
                shoyoTodokeResultData = shoyoTodokeBussinessLogicGW.GetData2(Me.UserContext, 8, kai, shikyuGetu, Nothing, shiyoBi, commomInfo, paramList)
            Else
                shoyoTodokeResultData = shoyoTodokeBussinessLogicGW.GetData2(Me.UserContext, 3, kai, shikyuGetu, Nothing, shiyoBi, commomInfo, paramList)
            End If

            shainInfo = shoyoTodokeResultData.ShainInfo

            ' The flag "1" or "0" is passed to gateway mode 5 or 10 inside EditShoyoTodoke.
            If Me.optTatekei.Checked Then
                Sougaku = "1"
            ElseIf Me.optSoushikyu.Checked Then
                Sougaku = "0"
            End If

            Dim shoyoTodokeData As New DataSet
            ' Returns seven tables in a fixed order; index 6 holds the office data filtered below.
            shoyoTodokeData = EditShoyoTodoke(Shikyubi, komonsakiInfo, Sougaku, kai)

            Dim shoyoTodokeKumiaiInfo As DataSet
            ' Mode 12 returns office codes; the table is renamed JigyoshoCode and appended as the
            ' eighth table.
            shoyoTodokeResultData = shoyoTodokeBussinessLogicGW.GetData(Me.UserContext, 12, kai, shikyuGetu, Nothing, shiyoBi, commomInfo)
            shoyoTodokeKumiaiInfo = shoyoTodokeResultData.ShainInfo
            shoyoTodokeKumiaiInfo.Tables(0).TableName = "JigyoshoCode"
            shoyoTodokeData.Tables.Add(shoyoTodokeKumiaiInfo.Tables(0).Copy())

            ' 印刷対象データ終わり社員コード
            Dim shainCodeTo As String = NStr(Me.cboShainCodeTo.DBValue).TrimEnd

            ' 2009/01/14 適用部 変更 START
            ' 適用範囲に組合管掌を含む場合のデータ生成
            If (Not (Me.cboOuputShiji.SelectedIndex = 0)) And Not ("1".Equals(NStr(Me.cboOuputShiji.SelectedItem.Value).TrimEnd) AndAlso NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd.Equals(String.Empty) AndAlso NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd.Equals(String.Empty) _
                                                                     AndAlso NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd.Equals(String.Empty) AndAlso NStr(Me.cboBukaCodeTo.DBValue).TrimEnd.Equals(String.Empty) _
                                                                     AndAlso NStr(Me.cboShainCodeFrom.DBValue).TrimEnd.Equals(String.Empty) AndAlso NStr(Me.cboShainCodeTo.DBValue).TrimEnd.Equals(String.Empty)) Then

                ' 社員をひとりでも出力する
                If Me.optSikyuU.Checked = True Then
                    ' 支給された被保険者をすべて出力する
                    For Each row As DataRow In shoyoTodokeData.Tables(6).Rows
                        ' With the payment option, an office row is kept only if its code appears
                        ' in the mode 12 result. Delete only marks the row, so the For Each loop
                        ' can continue.
                        If shoyoTodokeKumiaiInfo.Tables(0).Select("JigyoshoCode = " & NStr(row.Item("JigyoshoCode"))).Length = 0 Then
                            row.Delete()
                        End If
                    Next
                    ' Commits the marked deletions so the reports see only the kept rows.
                    shoyoTodokeData.Tables(6).AcceptChanges()
                Else
                    ' A blank bound stays open, using 0 and Integer.MaxValue, so From 10 with To
                    ' blank keeps codes 10 and above.
                    Dim jigyoshoCodeFrom As Integer = 0
                    Dim jigyoshoCodeTo As Integer = Integer.MaxValue

                    '条件の事業所コードFromより事業所コードToが未入力の場合
                    If Not NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd.Equals(String.Empty) Then
                        jigyoshoCodeFrom = NInt(Me.cboJigyoshoCodeFrom.DBValue)
                    End If
                    ' 事業所Toが未入力の場合
                    If Not NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd.Equals(String.Empty) Then
                        jigyoshoCodeTo = NInt(Me.cboJigyoshoCodeTo.DBValue)
                    End If

                    For Each row As DataRow In shoyoTodokeData.Tables(6).Rows
                        ' The range is inclusive at both ends.
                        If Not (NInt(row.Item("JigyoshoCode")) >= jigyoshoCodeFrom And NInt(row.Item("JigyoshoCode")) <= jigyoshoCodeTo) Then
                            row.Delete()
                        End If
                    Next
                    shoyoTodokeData.Tables(6).AcceptChanges()

                End If


            End If
            ' 2009/01/14 適用部 変更 END


            Dim nkyShoyoTodokeCustomInfo As New NkyShoyoTodokeCustomInfo
            ' Raw payment date of the matched round row.
            nkyShoyoTodokeCustomInfo.ShikyuBi = NStr(Shikyubi(0)("Shikyubi")).TrimEnd
            nkyShoyoTodokeCustomInfo.TeishutsuBiEra = NStr(Me.txtTesyutuYmd.cmbEra.Value)
            nkyShoyoTodokeCustomInfo.TeishutsuBiYear = NStr(Me.txtTesyutuYmd.cmbYear.Value)
            nkyShoyoTodokeCustomInfo.TeishutsuBiMonth = NStr(Me.txtTesyutuYmd.cmbMonth.Value)
            nkyShoyoTodokeCustomInfo.TeishutsuBiDay = NStr(Me.txtTesyutuYmd.cmbDay.Value)
            If Me.optSikyuU.Checked = True Then
                nkyShoyoTodokeCustomInfo.ShikyuYesOrNo = "1"
            ElseIf Me.optSikyuMu.Checked = True Then
                nkyShoyoTodokeCustomInfo.ShikyuYesOrNo = "0"
            End If
            ' Months collected in initPage, one per payment-date row.
            nkyShoyoTodokeCustomInfo.SelectMonthValue = Me.retMonthData
            nkyShoyoTodokeCustomInfo.ShikyuGetu = Me.txtMonth.Text                              '支給月
            nkyShoyoTodokeCustomInfo.OutputOrderJigyosyo = Me.lblOrderJigyosyoValue.Text        '出力順序に事業所を含むかチェック
            nkyShoyoTodokeCustomInfo.JigyosyoCode = String.Empty    '事業所コード
            ' The index, not the item value, is passed here.
            nkyShoyoTodokeCustomInfo.OutputShiji = Me.cboOuputShiji.SelectedIndex
            ' Becomes 1 only when style code 015 set the label to 記名.
            nkyShoyoTodokeCustomInfo.komonsakiInfoFlgValue = 0      '記名欄に顧問先名を出力するか
            If "記名".Equals(Me.lblOutputKomonsakiValue.Text) Then
                nkyShoyoTodokeCustomInfo.komonsakiInfoFlgValue = 1
            End If
            ' From/To are set only when entered; otherwise they keep the info object's defaults.
            If Not NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd.Equals(String.Empty) Then
                nkyShoyoTodokeCustomInfo.JigyoshoFrom = NStr(Me.cboJigyoshoCodeFrom.DBValue) '事業所コードFrom
            End If
            If Not NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd.Equals(String.Empty) Then
                nkyShoyoTodokeCustomInfo.JigyoshoTo = NStr(Me.cboJigyoshoCodeTo.DBValue) '事業所コードTo
            End If
            'マイナンバー関連
            nkyShoyoTodokeCustomInfo.MyNumberKbn = NInt(Me.GetMyNumberKbnSelect())
            ' Built from the mode 3 or mode 8 employee data fetched above.
            nkyShoyoTodokeCustomInfo.MyNumberList = Me.CreateShainMyNumberList2(Me.shainInfo)

            '帳票単位
            Dim PrintInfo As New PrintShijiDataInfo
            Dim i As Integer

            ' The first column of each report-list row holds the report ID. Every entry shares the
            ' same DataSet and custom info.
            For i = 0 To Me.ReportListSheet.Rows.Count - 1
                PrintInfo.Add(NStr(Me.ReportListSheet(0, i).Value), shoyoTodokeData, nkyShoyoTodokeCustomInfo)
            Next

            progressDialog.Close()
            progressDialog.Dispose()
            ' Cleared so that Finally does not close it a second time.
            progressDialog = Nothing
            ' Printing goes ahead with no employees only when the no-payment option is checked.
            If Me.shainInfo.Tables(0).Rows.Count > 0 Or Me.optSikyuMu.Checked = True Then
                '動的帳票呼出
                Me.ReportStartCallingAuto(PrintInfo)
            Else
                UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not progressDialog Is Nothing Then
                progressDialog.Close()
                progressDialog.Dispose()
                progressDialog = Nothing
            End If
        End Try

    End Sub

    Private Sub frmNkyShoyoTodoke_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            '出力様式

            Dim printStyleFrm As New frmNkyPrintStyleEntry
            ' The style entry dialog edits output-style settings.
            Dim dr As DialogResult = FormController.Instance.ShowDialog(printStyleFrm, Me, Nothing)

            ' Style labels are read again only when the dialog returns Cancel.
            If dr = DialogResult.Cancel Then
                Call SetOutputStyleInfo()
            End If
            printStyleFrm.Dispose()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyShoyoTodoke_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Shares one handler among the three MyNumber output options; during load SetReportList
    ''' applies the same visibility rule.
    ''' </summary>
    Private Sub optMyNumberKbn_CheckedChanged(sender As Object, e As EventArgs) Handles optNotOutput.CheckedChanged, optOutput.CheckedChanged, optOutputMask.CheckedChanged
        If Not m_IsLoaded Then
            Return
        End If

        Try
            ' Hiding follows the same rule as in SetReportList: both labels are hidden for no
            ' output, and the union label shows only for union-managed insurance.
            If optNotOutput.Checked Then
                Me.lblMyNumberUnderAge70.Visible = False
                Me.lblMyNumberKumiai.Visible = False
            Else
                Me.lblMyNumberUnderAge70.Visible = True
                If isKumiaiOutput = False Then
                    Me.lblMyNumberKumiai.Visible = False
                Else
                    Me.lblMyNumberKumiai.Visible = True
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>initPage</summary>
    Private Sub initPage()

        ' Only rows with ShikyuKbnID 0 and Tsuki 0 are listed, ordered by Kai ascending.
        Dim shiwake As String = " ShikyuKbnID = 0 AND Tsuki = 0"
        Dim sort As String = " Kai ASC "
        Dim dateUtil As New DateUtil

        Dim nkyKyuyoShikyubiRows() As DataRow = kyuyoShikyubiData.M_NkyShoyoShikyubi.Select(shiwake, sort)
        Dim nkyKyuyoShikyubiNewRows() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow = nkyKyuyoShikyubiRows

        ' Empty copy of the table structure; imported row i lines up with source row i.
        Dim shoyoTodokeTmpData As DataTable = kyuyoShikyubiData.Tables(0).Clone

        If 0 < nkyKyuyoShikyubiNewRows.Length Then

            initKai = NStr(nkyKyuyoShikyubiRows(0)("Kai")).TrimEnd
            Dim selectMonth(nkyKyuyoShikyubiNewRows.Length - 1) As String
            Dim i As Integer
            For i = 0 To nkyKyuyoShikyubiNewRows.Length - 1
                shoyoTodokeTmpData.ImportRow(nkyKyuyoShikyubiNewRows(i))
                If NBool(shoyoTodokeTmpData.Rows(i)("InputFlg")) Then
                    initKai = NStr(shoyoTodokeTmpData.Rows(i)("Kai")).TrimEnd
                End If
                Dim je As JapaneseEra = Nothing
                ' Rows with a blank date get no combo item, so combo positions can drift from row
                ' positions, and their selectMonth entry stays Nothing.
                If Not String.Empty.Equals(NStr(shoyoTodokeTmpData.Rows(i)("Shikyubi")).TrimEnd) Then
                    je = dateUtil.ToJapaneseEra(CDate(NStr(shoyoTodokeTmpData.Rows(i)("Shikyubi")).TrimEnd))
                    Me.cboSikyuKai.Items.Add(NkyCommon.ShoyoShikyuKai(NStr(shoyoTodokeTmpData.Rows(i)("Kai")), CDate(shoyoTodokeTmpData.Rows(i)("Shikyubi"))))
                    selectMonth(i) = NStr(je.Month).TrimEnd()
                End If
            Next
            retMonthData = selectMonth

            Dim iListItem As Integer
            ' The last item that matches initKai becomes the selection.
            For iListItem = 0 To Me.cboSikyuKai.Items.Count - 1
                If IsThisKai(Me.cboSikyuKai.Items.Item(iListItem).ToString()) Then
                    Me.cboSikyuKai.SelectedIndex = iListItem
                End If
            Next

        End If

        ' Uses today's month rather than the business date.
        Me.txtMonth.Value = DateTime.Today.Month
        Me.txtTesyutuYmd.Value = Date.Today
        ' The submit date starts as today with the day part cleared.
        Me.txtTesyutuYmd.cmbDay.Value = Nothing

        Dim iFlag As Boolean

        ' iFlag becomes True only if rows exist and none has InputFlg; the loop stops at the first
        ' flagged row, and no rows leaves it False.
        If 0 < nkyKyuyoShikyubiNewRows.Length Then

            Dim i As Integer

            For i = 0 To nkyKyuyoShikyubiNewRows.Length - 1

                If NBool(shoyoTodokeTmpData.Rows(i)("InputFlg")) Then
                    iFlag = False
                    Exit For
                Else
                    iFlag = True
                End If

            Next

        End If

        ' No round marked as entered selects the no-payment option, which fires
        ' optSikyuMu_CheckedChanged.
        If iFlag = True Then
            Me.optSikyuMu.Checked = True
        End If

        Me.optTatekei.Checked = True
    End Sub

    ''' <summary>
    ''' Used by initPage to find the combo item for initKai.
    ''' </summary>
    Private Function IsThisKai(ByVal item As String) As Boolean
        If item.IndexOf(Me.initKai & "回") > 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Every bound is trimmed, so a blank entry is passed as an empty string.
    ''' </summary>
    Private Sub SetCommonInfo()
        '条件情報を設定する
        Me.commomInfo.Kobetsu = NStr(Me.cboOuputShiji.DBValue).TrimEnd '個別Or明細
        Me.commomInfo.JigyoshoFrom = NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd '事業所コードFrom
        Me.commomInfo.JigyoshoTo = NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd '事業所コードTo
        Me.commomInfo.BukaCodeFrom = NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd '部課コードFrom
        Me.commomInfo.BukaCodeTo = NStr(Me.cboBukaCodeTo.DBValue).TrimEnd '部課コードTo
        Me.commomInfo.ShainFrom = NStr(Me.cboShainCodeFrom.DBValue).TrimEnd '社員コードFrom
        Me.commomInfo.ShainTo = NStr(Me.cboShainCodeTo.DBValue).TrimEnd '社員コードTo
        ' List selection IDs from the base form.
        Me.commomInfo.SelectList = Me.GetKanriID  'リスト選択
    End Sub

    ''' <summary>
    ''' True when the employee table of the last fetch has rows; shainInfo must already be filled by
    ''' F9.
    ''' </summary>
    Private Function CheckResult() As Boolean

        If Me.shainInfo.Tables(0).Rows.Count = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Builds the report DataSet. It keeps only the passed date and advisor rows, fetches insured
    ''' counts, totals, insurance and office data using Kai and commomInfo, and returns seven tables
    ''' in a fixed order.
    ''' </summary>
    Private Function EditShoyoTodoke(ByVal nkyKyuyoShikyubiRows() As DataRow, ByVal cmmKomonsakiInfoRows() As DataRow, ByVal SougakuFlg As String, ByVal Kai As String) As DataSet


        ' The matched rows are copied into an empty clone that replaces the original table, so
        ' later reads of Tables(0) see only this round.
        Dim nkyKyuyoShikyubiData As DataTable = Me.kyuyoShikyubiData.M_NkyShoyoShikyubi.Clone()

        If 0 < nkyKyuyoShikyubiRows.Length Then
            Dim i As Integer

            For i = 0 To nkyKyuyoShikyubiRows.Length - 1
                nkyKyuyoShikyubiData.ImportRow(nkyKyuyoShikyubiRows(i))
            Next
        End If

        ' Removing and re-adding the table is why F9 fetches mode 1 and mode 2 again before each
        ' call.
        Me.kyuyoShikyubiData.Tables.Remove(Me.kyuyoShikyubiData.M_NkyShoyoShikyubi)
        Me.kyuyoShikyubiData.Tables.Add(nkyKyuyoShikyubiData)

        Dim cmmKomonsakiInfoData As DataTable = Me.komonsakiInfoData.M_CmmKomonsakiInfo.Clone()

        If 0 < cmmKomonsakiInfoRows.Length Then
            Dim i As Integer
            For i = 0 To cmmKomonsakiInfoRows.Length - 1
                cmmKomonsakiInfoData.ImportRow(cmmKomonsakiInfoRows(i))
            Next
        End If

        Me.komonsakiInfoData.Tables.Remove(Me.komonsakiInfoData.M_CmmKomonsakiInfo)
        Me.komonsakiInfoData.Tables.Add(cmmKomonsakiInfoData)

        Dim nkyShoyoTodokeBusinessLogicGW1 As New NkyShoyoTodokeBussinessLogicGW
        Dim nkyShoyoTodokeBusinessLogicGW2 As New NkyShoyoTodokeBussinessLogicGW

        '出力順序に事業所を含める場合
        If "はい".Equals(Me.lblOrderJigyosyoValue.Text) Then
            shoyoTodokeResultData = nkyShoyoTodokeBusinessLogicGW1.GetData(Me.UserContext, 9, Kai, Me.shikyuGetu, Nothing, Nothing, Me.commomInfo)
            Me.countOfHokensha = shoyoTodokeResultData.CountOfHokensha

            shoyoTodokeResultData = nkyShoyoTodokeBusinessLogicGW2.GetData(Me.UserContext, 10, Kai, Me.shikyuGetu, SougakuFlg, Nothing, Me.commomInfo)
            Me.totalShikyu = shoyoTodokeResultData.TotalShikyu
        Else
            shoyoTodokeResultData = nkyShoyoTodokeBusinessLogicGW1.GetData(Me.UserContext, 4, Kai, Me.shikyuGetu, Nothing, Nothing, Me.commomInfo)
            Me.countOfHokensha = shoyoTodokeResultData.CountOfHokensha

            shoyoTodokeResultData = nkyShoyoTodokeBusinessLogicGW2.GetData(Me.UserContext, 5, Kai, Me.shikyuGetu, SougakuFlg, Nothing, Me.commomInfo)
            Me.totalShikyu = shoyoTodokeResultData.TotalShikyu
        End If

        Dim NkyShoyoTodokeBusinessLogicGW3 As New NkyShoyoTodokeBussinessLogicGW
        ' Mode 6 supplies the insurance data, and mode 11 below supplies the office data.
        shoyoTodokeResultData = NkyShoyoTodokeBusinessLogicGW3.GetData(Me.UserContext, 6, Kai, Me.shikyuGetu, Nothing, Nothing, Me.commomInfo)
        Me.hokenInfo = shoyoTodokeResultData.HokenData

        Dim nkyShoyoTodokeBusinessLogicGW4 As New NkyShoyoTodokeBussinessLogicGW
        shoyoTodokeResultData = nkyShoyoTodokeBusinessLogicGW4.GetData(Me.UserContext, 11, Kai, Me.shikyuGetu, Nothing, Nothing, Me.commomInfo)
        Me.jigyosyoInfo = shoyoTodokeResultData.NkyJigyoshoData

        ' Table order: payment dates, advisor, employees, totals, insured count, insurance,
        ' offices; callers index by position.
        Dim rtnInfo As New DataSet
        rtnInfo.Tables.Add(Me.kyuyoShikyubiData.Tables(0).Copy())
        rtnInfo.Tables.Add(Me.komonsakiInfoData.Tables(0).Copy())
        rtnInfo.Tables.Add(Me.shainInfo.Tables(0).Copy())
        rtnInfo.Tables.Add(Me.totalShikyu.Tables(0).Copy())
        rtnInfo.Tables.Add(Me.countOfHokensha.Tables(0).Copy())
        rtnInfo.Tables.Add(Me.hokenInfo.Tables(0).Copy())
        rtnInfo.Tables.Add(Me.jigyosyoInfo.Tables(0).Copy())
        Return rtnInfo

    End Function

    ''' <summary>
    ''' Reads the output-style settings into the two labels and includeShikyuNashi.
    ''' </summary>
    Private Sub SetOutputStyleInfo()
        Dim KaiData As String
        If Me.cboSikyuKai.DisplayText <> "" Then
            ' Text before 回 becomes the round, so "2回…" gives "2"; an empty combo gives "0".
            KaiData = Me.cboSikyuKai.DisplayText.Substring(0, Me.cboSikyuKai.DisplayText.IndexOf("回"))
        Else
            KaiData = "0"
        End If
        ' Cleared first, so a missing style row leaves the label blank.
        lblOrderJigyosyoValue.Text = String.Empty
        lblOutputKomonsakiValue.Text = String.Empty

        Dim nkyShoyoTodokebusinessLogic As New NkyShoyoTodokeBussinessLogicGW
        ' Mode 7 receives shikyuGetu and shiyoBi, which are empty until the first F9.
        shoyoTodokeResultData = nkyShoyoTodokebusinessLogic.GetData(Me.UserContext, 7, KaiData, Me.shikyuGetu, Nothing, Me.shiyoBi, Me.commomInfo)
        NkyOutputStyleData = shoyoTodokeResultData.NkyOutputStyleData

        ' Only type '2' rows are read, by code ascending; if a code repeats, the later row wins.
        Dim strFilter As String = " OutputStyleType = '2'"
        Dim sort As String = " OutputStyleCode ASC"

        Dim NkyOutputStyleRows() As DataRow
        NkyOutputStyleRows = NkyOutputStyleData.M_NkyOutputStyle.Select(strFilter, sort)

        Dim outputStyleCode As String

        Dim i As Integer

        For i = 0 To NkyOutputStyleRows.Length - 1
            outputStyleCode = NStr(NkyOutputStyleRows(i)("OutputStyleCode"))
            ' Style 014 sets the office-order label: "0" gives いいえ, "1" gives はい, and anything
            ' else leaves it blank.
            If outputStyleCode = "014" Then
                If "0".Equals(NStr(NkyOutputStyleRows(i)("OutputStyleKbn"))) Then
                    lblOrderJigyosyoValue.Text = "いいえ"
                ElseIf "1".Equals(NStr(NkyOutputStyleRows(i)("OutputStyleKbn"))) Then
                    lblOrderJigyosyoValue.Text = "はい"
                Else
                    lblOrderJigyosyoValue.Text = String.Empty
                End If
            ElseIf outputStyleCode = "015" Then
                ' Style 015 sets the signature label: "0" gives a handwritten signature, "1" gives
                ' 記名.
                If "0".Equals(NStr(NkyOutputStyleRows(i)("OutputStyleKbn"))) Then
                    Me.lblOutputKomonsakiValue.Text = "自筆による署名"
                ElseIf "1".Equals(NStr(NkyOutputStyleRows(i)("OutputStyleKbn"))) Then
                    Me.lblOutputKomonsakiValue.Text = "記名"
                Else
                    Me.lblOutputKomonsakiValue.Text = String.Empty
                End If
            ElseIf outputStyleCode = "022" Then
                ' A blank 022 value keeps the previous includeShikyuNashi.
                If Not NStr(NkyOutputStyleRows(i)("OutputStyleKbn")).Equals(String.Empty) Then
                    includeShikyuNashi = NStr(NkyOutputStyleRows(i)("OutputStyleKbn"))
                End If
            End If
        Next

    End Sub

    ''' <summary>cboSikyuKai_SelectedIndexChanged</summary>
    Private Sub cboSikyuKai_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSikyuKai.SelectedIndexChanged
        Try
            'セッションデータ
            Me.ShikyuTsuki = NInt(txtMonth.DBValue) ' 支給月
            Me.YobidasuMotoFormID = "frmNkyShoyoTodoke"
            Me.YobidasuMotoType = "6"
            ' An empty round value makes Substring throw; the Catch block shows the error.
            Me.ShikyuKai = NInt(NStr(Me.cboSikyuKai.DBValue).TrimEnd().Substring(0, 1).Trim()) ' 支給回
            '社員一覧を設定
            SetShainListGrid()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Grid redraw is turned back on even if the refresh failed.
            Me.shtShain.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' 帳票一覧を設定
    ''' </summary>
    Private Sub SetReportList()
        Dim nkyShoyoTodokeBusinessGW As New NkyShoyoTodokeBussinessLogicGW
        ' Uses the first insurance row; KenpoKbn "1" adds the union-managed report before the
        ' edit-control report.
        Dim nkyShoyoTodokeResultData As NkyShoyoTodokeResultData = nkyShoyoTodokeBusinessGW.GetData(Me.UserContext, 6, Nothing, Nothing, Nothing, Nothing, Nothing)
        Dim nkyHoken As NkyHokenData.M_NkyHokenRow = nkyShoyoTodokeResultData.HokenData.M_NkyHoken(0)

        '組合管掌
        If nkyHoken.KenpoKbn.Equals("1") Then
            Me.GetReportList(New String() {"NkyShoyoTodokeKumiai", "NkyShoyoTodokeEditControl"})
            isKumiaiOutput = True
        Else
            Me.GetReportList(New String() {"NkyShoyoTodokeEditControl"})
            If Not m_IsLoaded Then
                ' Only while loading does the under-70 label move up 23 pixels, so later calls
                ' from optSikyuMu_CheckedChanged do not shift it again.
                Me.lblMyNumberUnderAge70.Location = New Point(Me.lblMyNumberUnderAge70.Location.X, Me.lblMyNumberUnderAge70.Location.Y - 23)
            End If
        End If
        ' Restores the payment-report name, replacing the non-payment name set elsewhere.
        Me.ChangeReportName("NkyShoyoTodokeEditControl") = "賞与支払届（日本年金機構用）"

        If optNotOutput.Checked Then
            Me.lblMyNumberUnderAge70.Visible = False
            Me.lblMyNumberKumiai.Visible = False
        Else
            Me.lblMyNumberUnderAge70.Visible = True
            If isKumiaiOutput = False Then
                Me.lblMyNumberKumiai.Visible = False
            Else
                Me.lblMyNumberKumiai.Visible = True
            End If
        End If

    End Sub

    ''' <summary>txtMonth_Validated</summary>
    Private Sub txtMonth_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMonth.Validated
        Try
            Dim dtValue As Date
            ' A zero month falls back to the business date itself for the era labels.
            If Me.txtMonth.CalculateValue <> 0 Then
                dtValue = New DateTime(Me.UserContext.GyomuDate.Year, Integer.Parse(Me.txtMonth.Text), 1)
            Else
                dtValue = Me.UserContext.GyomuDate
            End If
            Dim dateUtil As New DateUtil
            Dim je As JapaneseEra = dateUtil.ToJapaneseEra(dtValue)
            Me.lblGengo.Text = je.Era
            Dim nengaiStr As String = If(je.Year = 1, "元", String.Format("{0, 2}", je.Year))
            Me.lblYeraData.Text = nengaiStr
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub optSikyuMu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSikyuMu.CheckedChanged
        If Me.optSikyuMu.Checked Then
            Me.lblMyNumberUnderAge70.Visible = False
            Me.lblMyNumberKumiai.Visible = False
            ' Selecting no output and disabling all three options forces MyNumber off; after load
            ' this also fires the MyNumber handler.
            Me.optNotOutput.Checked = True
            Me.optOutput.Enabled = False
            Me.optNotOutput.Enabled = False
            Me.optOutputMask.Enabled = False
            GetReportList(New String() {"NkyShoyoTodokeEditControl"})
            Me.ChangeReportName("NkyShoyoTodokeEditControl") = "賞与不支給報告書"
        Else
            Me.optOutput.Enabled = True
            Me.optNotOutput.Enabled = True
            Me.optOutputMask.Enabled = True
            ' Rebuilds the report list and its name for the payment case.
            SetReportList()
        End If
    End Sub
End Class
