' Runs the payslip output screen. On load it fetches pay dates, output styles, basic info and
' per-month slip counts through the business-logic gateway, fills the pay-month and
' employment-category combos, and copies the saved output-style settings into labels. Choosing a
' pay month refetches the categories and picks the detailed or simple report name from that
' month's counts. F9 checks the input, fetches the print rows, blanks or rewrites columns by
' comparing the labels' text with "する"/"しない", and fills denomination counts. It then sends the
' rows to the cloud service in cloud mode, or hands them to the report engine otherwise.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports GrapeCity.Win.ElTabelle

'給与明細書出力
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.0.0")> _
Public Class frmNkyKyuyoMeisaiOutput
    Inherits frmNkyOutputBase

#Region "定数"
    ''' <summary>
    ''' Added as the first entry of the employment-category combo on every refill, and reselected
    ''' (index 0) afterwards.
    ''' </summary>
    Private Const STR_ALL As String = "すべて"
    ''' <summary>
    ''' Suffix of each pay-month combo entry; getShikyuHi and IsThisMonth also pass it as the marker
    ''' for reading the month back out of that text, so all three uses must match.
    ''' </summary>
    Private Const STR_GETUBUN As String = "月分"
    Private Const STR_GETU As String = "月"
    Private Const STR_HISHIKYU As String = "日支給"
    Private Const STR_SPACE As String = "　"
    Private Const STR_SPACE_HANKAKU As String = " "
    Private Const STR_BY_RANGE As String = "範囲指定"
    Private Const STR_BY_PERSON As String = "個別指定"
    Private Const STR_CONMA As String = ","
    Private Const STR_INYOUFU As String = "'"
    Private Const STR_KAKO_LEFT As String = "("
    Private Const STR_KAKO_RIGHT As String = ")"
    Private Const INPUT_FLG_TRUE As Boolean = True
    Private Const SHIKYUU_KOUMOKU_ZOKUSEI_CODE_002 As String = "002"
    ''' <summary>
    ''' Both report names are written into cell (3, 0) of ReportListSheet, by InitPage from the
    ''' company setting and by the pay-month handler from that month's counts.
    ''' </summary>
    Private Const CHOHYONAME_SHOSAI As String = "給与明細書（詳細様式）"
    Private Const CHOHYONAME_KANI As String = "給与明細書（簡易様式）"
#End Region

#Region "プライベート変数"
    ''' <summary>
    ''' Holds the latest gateway result; every GetData call replaces it, so F9 reads basic info from
    ''' the result of its own mode-3 call, not the one from load.
    ''' </summary>
    Private m_NkyKyuyoMeisaiOutputResultData As NkyKyuyoMeisaiOutputResultData
    Private m_NkyKyuyoShikyubiData As NkyKyuyoShikyubiData
    Private m_KyuyoInfoDataForList As DataSet
    Private m_NkyOutputStyleData As NkyOutputStyleData
    ''' <summary>
    ''' Print rows from editDataSetByGamen; editDataSet edits them in place before output, and
    ''' checkResult and the employee grid read the same table.
    ''' </summary>
    Private m_KyuyoInfoDataForPrint As DataSet
    Private m_NkyKinshuData As NkyKinshuData
    Private m_NkyBasicInfoData As NkyBasicInfoData
    ''' <summary>
    ''' Per-month slip counts loaded once on form load; the pay-month handler looks up columns
    ''' Tsuki, ShosaiCnt and KaniCnt here.
    ''' </summary>
    Private m_KyuyoMeisaiCnt As DataSet
    ''' <summary>
    ''' Month sent to most GetData calls; empty for the first load call, then set by InitPage to the
    ''' first listed month or the last one flagged as input.
    ''' </summary>
    Private m_InitMonth As String = String.Empty
    ''' <summary>
    ''' False after a pay-month change and True once F9 starts; editDataSetByGamen checks the
    ''' individual selection list only while it is True.
    ''' </summary>
    Dim checkFlag As Boolean = False
    'クラウド給与判定
    Private IsCloud As Boolean = False
    ''' <summary>
    ''' Set from output-style codes 029 and 030, then copied into the print instructions as
    ''' KojinComment and IchimaiHitori.
    ''' </summary>
    Private m_KojinComment As Boolean = False
    Private m_IchimaiHitori As Boolean = False
    ''' <summary>
    ''' Company-level style flag from the first basic-info row; only "0" and "1" change the report
    ''' name in InitPage.
    ''' </summary>
    Private kaniYoshikiKbnKaisha As String = String.Empty
    ''' <summary>
    ''' "0" when the selected month has detailed-style slips and "1" otherwise; it stays empty until
    ''' a pay month has been handled and is passed to the report as KaniYoshikiKbnChohyo.
    ''' </summary>
    Private kaniYoshikiKbnChohyo As String = String.Empty
    ''' <summary>
    ''' Detailed and simple slip counts for the selected month, taken from m_KyuyoMeisaiCnt; F9
    ''' warns when both are above zero.
    ''' </summary>
    Private kyuyoMeisaiShosaiCnt As Integer = 0
    Private kyuyoMeisaikaniCnt As Integer = 0
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 給与明細書出力
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub frmNkyKyuyoMeisaiOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Declared outside the Try so the Finally block can dispose the dialog when an exception
        ' skips the normal close.
        Dim prgDialog As JalnorexProgressDialog = Nothing
        Try
            ' Exclusion registration runs first; on an exclusion error the form exits before
            ' showing the dialog or loading any data.
            ExclusionRegist()
            If IsExclusionError Then
                Exit Sub
            End If

            prgDialog = New JalnorexProgressDialog()
            prgDialog.UseWaitMessage = True
            prgDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            ' The progress dialog stays up through all data loading and InitPage.
            prgDialog.Show(Me)

            'CLOUD給与連携
            IsCloud = Not IsNothing(DataHolder)

            'CLOUD給与連携
            If IsCloud Then
                ' Cloud mode uses its own form and help IDs and removes F2, F3, F5 and F8 by
                ' disabling them and blanking their captions.
                Me.Text = "【クラウド】給与明細書出力"
                Me.FormID = "frmNkyCloudKyuyoMeisaiOutput"
                Me.HelpID = "frmNkyCloudKyuyoMeisaiOutput"
                'ファンクションキー非表示、無効化にする
                uclFunction.F2Enabled = False
                uclFunction.F2KeyText = String.Empty
                uclFunction.F3Enabled = False
                uclFunction.F3KeyText = String.Empty
                uclFunction.F5Enabled = False
                uclFunction.F5KeyText = String.Empty
                uclFunction.F8Enabled = False
                uclFunction.F8KeyText = String.Empty

                '個人顧問先でリモート端末の場合カーソル矢印にする
                If CType(Me.UserContext, Framework.Data.UserContextData).User.IsKomonsakiUser And _
                    AccessController.Instance.isRemote Then
                    picCloudKyuyo.Cursor = Cursors.Arrow
                End If
            End If

            Dim businessLogic As ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
            businessLogic = New ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
            ' m_InitMonth is still empty here; this first call supplies the pay-date,
            ' output-style, basic-info and slip-count data that InitPage and the pay-month handler
            ' read.
            Me.m_NkyKyuyoMeisaiOutputResultData = businessLogic.GetData(Me.UserContext, m_InitMonth, 1)
            m_NkyKyuyoShikyubiData = m_NkyKyuyoMeisaiOutputResultData.NkyKyuyoShikyubiData
            m_NkyOutputStyleData = m_NkyKyuyoMeisaiOutputResultData.NkyOutputStyleData
            m_NkyBasicInfoData = m_NkyKyuyoMeisaiOutputResultData.NkyBasicInfoData
            ' Must be loaded before InitPage selects a pay month, because the pay-month handler
            ' filters this dataset.
            m_KyuyoMeisaiCnt = m_NkyKyuyoMeisaiOutputResultData.NkyKyuyoMeisaiCnt
            '帳票一覧取得
            GetReportList("NkyKyuyoMeisai")

            ' InitPage fills the combos and labels from the fields set above, so it must come
            ' after them.
            InitPage()
            prgDialog.Dispose()
            prgDialog.Close()

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the form can stay open with partly
            ' loaded data.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If prgDialog IsNot Nothing Then
                prgDialog.Dispose()
            End If
        End Try
    End Sub

    'データソース
    Private Sub cboSikyuugetu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSikyuugetu.SelectedIndexChanged
        ' A month change is not an output request, so the individual-selection check in
        ' editDataSetByGamen is turned off until the next F9.
        checkFlag = False

        ' 雇用区分コンボボックスの再設定
        Dim businessLogic As ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
        businessLogic = New ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
        ' Uses the month parsed from the newly selected entry rather than m_InitMonth, so the
        ' categories match the chosen month.
        Me.m_NkyKyuyoMeisaiOutputResultData = businessLogic.GetData(Me.UserContext, getShikyuHi(), 4)
        m_KyuyoInfoDataForList = m_NkyKyuyoMeisaiOutputResultData.KoyoukbnInfo

        Dim filterString As String = String.Empty
        Dim sortString As String = "KoyouKbnID ASC"
        ' Empty filter keeps all rows; the sort orders the combo by KoyouKbnID.
        Dim koyouRows() As DataRow = m_KyuyoInfoDataForList.Tables(0).Select(filterString, sortString)
        ' The clone has the same columns and no rows; rows are imported in sorted order, so
        ' koyoudt.Rows(index) is the same record as koyouRows(index).
        Dim koyoudt As DataTable = m_KyuyoInfoDataForList.Tables(0).Clone

        'コンボボックスを初期化
        Me.cboKoyoukubun.Items.Clear()
        Me.cboKoyoukubun.Items.Add(STR_ALL)

        If koyouRows.Length <> 0 Then
            For index As Integer = 0 To koyouRows.Length - 1
                koyoudt.ImportRow(koyouRows(index))

                ' Each entry shows the category name and also carries its ID; editDataSetByGamen
                ' later reads the selected entry's Description when building the print query.
                Me.cboKoyoukubun.Items.Add(Nothing, _
                                           NullReplace.NStr(koyoudt.Rows(index).Item("KoyouKbnName")), _
                                           NullReplace.NStr(koyoudt.Rows(index).Item("KoyouKbnId")))
            Next
        End If
        Me.cboKoyoukubun.SelectedIndex = 0
        ' These inherited values are set before SetShainListGrid is called and record the calling
        ' form, a type code and the selected month as an integer.
        YobidasuMotoFormID = "frmNkyKyuyoMeisaiOutput"
        YobidasuMotoType = "4"
        ShikyuTsuki = NullReplace.NInt(getShikyuHi)
        ' Earlier employee picks belonged to the previous month, so the selection list is emptied.
        Me.lstSentaku.Items.Clear()
        'ＳＨＥＥＴ
        SetShainListGrid()
        ' Month 4, for example, gives the filter "Tsuki = 4" against the slip-count table.
        Dim strFilter As String = "Tsuki = " & NullReplace.NInt(getShikyuHi)
        '入力値の取得

        If m_KyuyoMeisaiCnt.Tables.Count = 0 Then
            Exit Sub
        End If
        Dim rows() As DataRow = m_KyuyoMeisaiCnt.Tables(0).Select(strFilter)

        If rows.Length = 0 Then
            Exit Sub
        End If

        ' Only the first matching row is used.
        Me.kyuyoMeisaiShosaiCnt = NullReplace.NInt(rows(0).Item("ShosaiCnt"))

        Me.kyuyoMeisaikaniCnt = NullReplace.NInt(rows(0).Item("KaniCnt"))

        ' Detailed style wins whenever any detailed slip exists: ShosaiCnt 3 with KaniCnt 5 gives
        ' "0" and the detailed name, while ShosaiCnt 0 with KaniCnt 5 gives "1" and the simple
        ' name.
        If Me.kyuyoMeisaiShosaiCnt > 0 Then
            Me.kaniYoshikiKbnChohyo = "0"
            Me.ReportListSheet(3, 0).Text = CHOHYONAME_SHOSAI
        Else
            Me.kaniYoshikiKbnChohyo = "1"
            Me.ReportListSheet(3, 0).Text = CHOHYONAME_KANI

        End If

    End Sub

    ''' <summary>
    ''' F6キー押下処理  出力様式設定 
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub frmNkyKyuyoMeisaiOutput_F6KeyDown() Handles Me.F6KeyDown
        Try
            ' Opens the output-style entry dialog modally with this form as owner.
            Dim frmInstance As New frmNkyPrintStyleEntry
            Dim returnValue As DialogResult
            returnValue = FormController.Instance.ShowDialog(frmInstance, Me)
            ' The labels are reloaded from the server only when the dialog returns Cancel; any
            ' other result leaves them as they are.
            If returnValue = System.Windows.Forms.DialogResult.Cancel Then
                SetOutputStyleInfo()
            End If
            frmInstance.Dispose()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub frmNkyKyuyoMeisaiOutput_F9KeyDown() Handles Me.F9KeyDown
        Try
            ' Set before editDataSetByGamen so that individual selection mode checks its list
            ' during output.
            checkFlag = True

            ' Clears error marks from an earlier attempt before the checks run again.
            txtSikyuubiFrom.ClearError()
            txtSikyuubiTo.ClearError()

            ' With no pay month selected there is nothing to print, so the no-data message is
            ' shown.
            If String.Empty.Equals(NullReplace.NStr(Me.cboSikyuugetu.DisplayText).TrimEnd()) Then
                UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData")
                Exit Sub
            End If

            ' Both values are read here, but they are compared only when neither box holds DBNull.
            Dim shikyuuBiFrom As DateTime = txtSikyuubiFrom.Value
            Dim shikyuuBiTo As DateTime = txtSikyuubiTo.Value

            If Not System.DBNull.Value Is txtSikyuubiFrom.DBValue _
                    AndAlso Not System.DBNull.Value Is txtSikyuubiTo.DBValue Then
                ' A From date later than the To date marks To as the error, focuses its year part
                ' and stops.
                If 0 < shikyuuBiFrom.CompareTo(shikyuuBiTo) Then
                    txtSikyuubiTo.SetError()
                    'デフォルトでフォーカスを設定する
                    Me.txtSikyuubiTo.cmbYear.Focus()
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShikyuDateCompare")
                    Exit Sub
                End If
            End If


            ' True means a validation step failed, so output stops; on False it has already
            ' fetched m_KyuyoInfoDataForPrint.
            If editDataSetByGamen() Then
                Exit Sub
            End If

            ' An empty print table shows the no-data message and stops.
            If Not checkResult() Then
                UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData")
                Exit Sub
            End If


            ' This message is informational only; output continues.
            If Me.kyuyoMeisaiShosaiCnt > 0 AndAlso Me.kyuyoMeisaikaniCnt > 0 Then   '詳細様式、簡易様式両方ある時
                UIUtil.ShowMessage(Me.UserContext, "Nky_Inf_ShosaiYoshikiOutput")
            End If

            '印字データ作成
            Dim businessLogic As ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
            businessLogic = New ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
            ' This call replaces m_NkyKyuyoMeisaiOutputResultData; the denomination data and the
            ' basic info read below both come from this result.
            Me.m_NkyKyuyoMeisaiOutputResultData = businessLogic.GetData(Me.UserContext, m_InitMonth, 3)
            Me.m_NkyKinshuData = m_NkyKyuyoMeisaiOutputResultData.NkyKinshuData
            Dim filterString As String = String.Empty
            Dim sortString As String = "KinshuID ASC"
            ' Sorted by KinshuID; kinsyuDsEdit later re-sorts the values themselves in descending
            ' order.
            Dim rows() As DataRow = Me.m_NkyKinshuData.M_NkyKinshu.Select(filterString, sortString)
            Dim dt As DataTable = Me.m_NkyKinshuData.M_NkyKinshu.Clone
            If 0 <> rows.Length Then
                For index As Integer = 0 To rows.Length - 1
                    dt.ImportRow(rows(index))
                Next

            End If
            ' Replaces the typed denomination table with its sorted copy; later code reaches it by
            ' Tables(0) instead of the typed property.
            Me.m_NkyKinshuData.Tables.Remove(m_NkyKinshuData.M_NkyKinshu)
            Me.m_NkyKinshuData.Tables.Add(dt)

            ' editDataSet applies the label-driven blanking and the denomination counts before
            ' either output path uses the rows.
            editDataSet()


            ' Cloud mode sends the edited rows with the month and Type B comment to the cloud
            ' service, then logs a personal-information output entry; no report is printed.
            If IsCloud Then
                'CLOUD給与連携
                NkyCommon.SendKyuyoCloudMeisaiData(UserContext, CInt(Me.getShikyuHi), _
                        Me.txtTypeBComment.Text, Me.m_KyuyoInfoDataForPrint)
                Me.RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.Output, Nothing)
            Else
                ' The report gets copies of the tables: print rows first, denominations second.
                Dim printData As New DataSet()
                printData.Tables.Add(Me.m_KyuyoInfoDataForPrint.Tables(0).Copy)
                printData.Tables.Add(Me.m_NkyKinshuData.Tables(0).Copy)

                ' The print instructions take the label texts as they are shown, so the report
                ' sees the same "する"/"しない" values that editDataSet used.
                Dim printShijiData As New NkyKyuyoMeisaiOutputCustomInfo()

                '印字データ作成
                printShijiData.RuikeigakuInsatu = Me.lblRuikeigakuInsatu.Text
                printShijiData.InsatuSyurui = Me.lblInsatuSyurui.Text
                printShijiData.KinsyuhyouInsatu = Me.lblKinsyuhyouInsatu.Text
                printShijiData.TankaInsatu = Me.lblTankaInsatu.Text
                printShijiData.BukaNameInsatu = Me.lblBukaNameInsatu.Text
                printShijiData.KeishoInsatu = Me.lblKeishoInsatu.Text
                printShijiData.TypeBComment = Me.txtTypeBComment.Text
                printShijiData.FromJigyoNendo = CType(Me.UserContext, UserContextData).Komonsaki.FromJigyoNendo
                printShijiData.KojinComment = Me.m_KojinComment
                printShijiData.IchimaiHitori = Me.m_IchimaiHitori
                printShijiData.KaniYoshikiKbnChohyo = Me.kaniYoshikiKbnChohyo
                ' The cloud-link choice is passed only when its panel is shown, which InitPage
                ' does outside cloud mode.
                If Me.pnlCloudKyuyo.Visible Then
                    printShijiData.CloudKyuyoKbn = Me.optCloudKyuyoYes.Checked
                Else
                    printShijiData.CloudKyuyoKbn = False
                End If

                Dim stKyuyoShiharaiKbn As String = String.Empty
                ' Uses the first basic-info row when there is one; otherwise KyuyoShiharaiKbn is
                ' passed as an empty string.
                If Me.m_NkyKyuyoMeisaiOutputResultData.NkyBasicInfoData.M_NkyBasicInfo.Rows.Count > 0 Then
                    Dim nkyBasicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow = Me.m_NkyKyuyoMeisaiOutputResultData.NkyBasicInfoData.M_NkyBasicInfo.Rows(0)
                    stKyuyoShiharaiKbn = NullReplace.NStr(nkyBasicInfoRow("KyuyoShiharaiKbn"))
                End If

                '印字対象データの給与支払区分取得
                printShijiData.KyuyoShiharaiKbn = stKyuyoShiharaiKbn

                Dim shijiDataInfo As New PrintShijiDataInfo()
                ' The key "NkyKyuyoMeisaiEdit" picks the report edit routine that receives the
                ' data and instructions.
                shijiDataInfo.Add("NkyKyuyoMeisaiEdit", printData, printShijiData)
                ReportStartCallingAuto(shijiDataInfo)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub picCloudKyuyo_Click(sender As System.Object, e As System.EventArgs) Handles picCloudKyuyo.Click
        Try
            '個人顧問先利用者かつリモートの場合はクリック処理を行わない
            If CType(Me.UserContext, UserContextData).User.IsKomonsakiUser = False OrElse _
               AccessController.Instance.isRemote = False Then

                Dim yurikagoUtility As New Framework.UI.YurikagoUtil

                Dim webMenuContext As WebMenuContextData = _
                        yurikagoUtility.GetWebMenuContext(Me.UserContext, YurikagoUtil.siteShuruiEnum.Cloud給与, "TsudoiSideMenu", "CloudKyuyoDirect")

                ' Puts the group ID in place of the "{groupID}" placeholder in the auto-login URL
                ' before the page opens.
                webMenuContext.AutoLoginUrl = Replace(webMenuContext.AutoLoginUrl, "{groupID}", NkyCommon.GetGroupID(Me.UserContext))
                yurikagoUtility.ShowWeb(webMenuContext, YurikagoUtil.siteShuruiEnum.Cloud給与)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub frmNkyKyuyoMeisaiOutput_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    Private Sub InitPage()
        ' Reads the first basic-info row; a KaniYoshikiKbn other than "0" or "1" leaves the report
        ' name cell unchanged.
        kaniYoshikiKbnKaisha = m_NkyBasicInfoData.M_NkyBasicInfo.Item(0).KaniYoshikiKbn
        If kaniYoshikiKbnKaisha.Equals("0") Then
            Me.ReportListSheet(3, 0).Text = CHOHYONAME_SHOSAI
        ElseIf kaniYoshikiKbnKaisha.Equals("1") Then
            Me.ReportListSheet(3, 0).Text = CHOHYONAME_KANI
        End If

        '会社の対象月を取得する

        Dim filterString As String = "ShikyuKbnID = 0 AND Kai = 1"
        ' Only rows with ShikyuKbnID 0 and Kai 1 become pay-month entries, sorted by month.
        Dim sortString As String = "Tsuki ASC"
        Dim shikyubiRows() As DataRow = Me.m_NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(filterString, sortString)
        Dim rows As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow() = shikyubiRows
        Dim dt As DataTable = Me.m_NkyKyuyoShikyubiData.Tables(0).Clone()
        If 0 <> rows.Length Then
            ' Defaults to the first matching month; the loop then overrides it with the last month
            ' that has a pay date and a true InputFlg, so flags on months 1 to 5 of 12 give "5".
            Me.m_InitMonth = NullReplace.NStr(shikyubiRows(0).Item("Tsuki"))
            For index As Integer = 0 To rows.Length - 1
                dt.ImportRow(rows(index))
                ' Months without a pay date get no combo entry, so combo indexes and row indexes
                ' can differ.
                If Not String.Empty.Equals(NullReplace.NStr(dt.Rows(index).Item("Shikyubi"))) Then
                    If NullReplace.NBool(dt.Rows(index).Item("InputFlg")) Then
                        Me.m_InitMonth = NullReplace.NStr(dt.Rows(index).Item("Tsuki"))
                    End If

                    Me.cboSikyuugetu.Items.Add(GetShiharaiTsuki(dt.Rows(index).Item("Tsuki")).PadLeft(2, " ") & STR_GETUBUN & _
                                               STR_SPACE & _
                                               getDateField(NullReplace.NStr(dt.Rows(index).Item("Shikyubi")), 2).PadLeft(2, " ") _
                                               & STR_GETU & getDateField(NullReplace.NStr(dt.Rows(index).Item("Shikyubi")), 3) & STR_HISHIKYU)
                End If
            Next
            ' Selects the first entry whose text matches m_InitMonth; if none matches, nothing is
            ' selected.
            For index As Integer = 0 To Me.cboSikyuugetu.Items.Count - 1
                '判定項目と現在日時の立場を同じにする
                If IsThisMonth(Me.cboSikyuugetu.Items(index).ToString) Then
                    Me.cboSikyuugetu.SelectedIndex = index
                    Exit For
                End If
            Next

        End If

        ' 雇用区分の設定
        Dim businessLogic As ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
        businessLogic = New ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
        ' Fills the category combo for m_InitMonth the same way the pay-month handler does for a
        ' chosen month.
        Me.m_NkyKyuyoMeisaiOutputResultData = businessLogic.GetData(Me.UserContext, m_InitMonth, 4)

        m_KyuyoInfoDataForList = m_NkyKyuyoMeisaiOutputResultData.KoyoukbnInfo

        filterString = String.Empty
        sortString = "KoyouKbnID ASC"
        Dim koyouRows() As DataRow = m_KyuyoInfoDataForList.Tables(0).Select(filterString, sortString)
        Dim koyoudt As DataTable = m_KyuyoInfoDataForList.Tables(0).Clone

        'コンボボックスを初期化
        Me.cboKoyoukubun.Items.Clear()
        Me.cboKoyoukubun.Items.Add(STR_ALL)

        If 0 <> koyouRows.Length Then
            For index As Integer = 0 To koyouRows.Length - 1
                koyoudt.ImportRow(koyouRows(index))

                Me.cboKoyoukubun.Items.Add(Nothing, _
                                           NullReplace.NStr(koyoudt.Rows(index).Item("KoyouKbnName")), _
                                           NullReplace.NStr(koyoudt.Rows(index).Item("KoyouKbnId")))
            Next
        End If
        '項目に全てを設定
        Me.cboKoyoukubun.SelectedIndex = 0


        ' Labels are cleared first, so any output-style code missing from the data leaves its
        ' label blank.
        Me.lblRuikeigakuInsatu.Text = String.Empty
        Me.lblInsatuSyurui.Text = String.Empty
        Me.lblKinsyuhyouInsatu.Text = String.Empty
        Me.lblTankaInsatu.Text = String.Empty
        Me.lblYakushokuNameInsatu.Text = String.Empty
        Me.lblBukaNameInsatu.Text = String.Empty
        Me.lblKeishoInsatu.Text = String.Empty
        Me.lblShiharaishaName.Text = String.Empty
        Me.txtTypeBComment.Text = String.Empty

        ''個別出力様式テーブル取得
        Dim outputstylekbn As String = "OUTPUTSTYLETYPE = 1"
        ' Uses only style rows with OutputStyleType 1, in code order; each code below sets one
        ' label or flag from OutputStyleKbn.
        Dim sortstring2 As String = "OutputStyleCode ASC"
        Dim nkyOutputStyleRow() As DataRow = m_NkyOutputStyleData.M_NkyOutputStyle.Select(outputstylekbn, sortstring2)
        Dim nkyOutputStyleRows As NkyOutputStyleData.M_NkyOutputStyleRow() = nkyOutputStyleRow
        Dim nkyOutputStylelokuData As DataTable = Me.m_NkyOutputStyleData.Tables(0).Clone()
        If nkyOutputStyleRows.Length <> 0 Then
            For index As Integer = 0 To nkyOutputStyleRows.Length - 1
                nkyOutputStylelokuData.ImportRow(nkyOutputStyleRows(index))
                Select Case NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleCode"))
                    ' Code 004 sets the cumulative-total label, which editDataSet uses to keep or
                    ' blank TotalShikyuName and NenTotalShikyu.
                    Case "004"
                        If "0".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblRuikeigakuInsatu.Text = "しない"
                        ElseIf "1".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblRuikeigakuInsatu.Text = "する"
                        End If
                    ' Code 001 sets the slip type; only type B (value "3") shows the honorific
                    ' row, and the A types hide it.
                    Case "001"
                        If "1".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblInsatuSyurui.Text = "タイプＡ（控無）"
                            Me.lblKeishoInsatuLabel.Visible = False
                            Me.lblKeishoInsatu.Visible = False
                        ElseIf "2".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblInsatuSyurui.Text = "タイプＡ"
                            Me.lblKeishoInsatuLabel.Visible = False
                            Me.lblKeishoInsatu.Visible = False
                        ElseIf "3".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblInsatuSyurui.Text = "タイプＢ"
                            Me.lblKeishoInsatuLabel.Visible = True
                            Me.lblKeishoInsatu.Visible = True
                        End If
                    ' Matches the value "002" of the shared constant and sets the
                    ' denomination-table label used by editDataSet.
                    Case SHIKYUU_KOUMOKU_ZOKUSEI_CODE_002
                        If "0".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblKinsyuhyouInsatu.Text = "しない"
                        ElseIf "1".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblKinsyuhyouInsatu.Text = "する"
                        End If
                    ' Code 003 sets the unit-price label; with "しない" editDataSet blanks attendance
                    ' slots whose kind is "2".
                    Case "003"
                        If "0".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblTankaInsatu.Text = "しない"
                        ElseIf "1".Equals(NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))) Then
                            Me.lblTankaInsatu.Text = "する"
                        End If
                    ' Payer-name choices apply only to the Komojin client kind; every other kind
                    ' hides the row and sets a fixed text.
                    Case "020"
                        '個人事業所なら納税者表記なので選択は無くす
                        If CType(Me.UserContext, UserContextData).Komonsaki.Kubun = FwkConst.Komonsakikbn.Komojin Then

                            Select Case NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))
                                Case "0"
                                    Me.lblShiharaishaName.Text = "顧問先名"
                                Case "1"
                                    Me.lblShiharaishaName.Text = "屋号・雅号"
                                Case "2"
                                    Me.lblShiharaishaName.Text = "納税者名"
                                Case "3"
                                    Me.lblShiharaishaName.Text = "屋号＋納税者名"
                            End Select
                        Else
                            '個人事業所以外はラベルと内容を見えなくする
                            Me.lblShiharaishaNameLabel.Visible = False
                            Me.lblShiharaishaName.Visible = False
                            Me.lblShiharaishaName.Text = "顧問先名"
                        End If
                    Case "005"
                        ' Code 005 carries free text, OutputStyleValue, instead of a flag; it
                        ' becomes the Type B comment sent with the output.
                        Me.txtTypeBComment.Text = NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleValue"))
                    Case "026"
                        Select Case NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))
                            Case "0"
                                Me.lblYakushokuNameInsatu.Text = "しない"
                            Case "1"
                                Me.lblYakushokuNameInsatu.Text = "する"

                        End Select
                    ' Codes 026 and 027 set the position and department labels; "しない" makes
                    ' editDataSet blank YakushokuName or BukaCode and BukaName.
                    Case "027"
                        Select Case NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))
                            Case "0"
                                Me.lblBukaNameInsatu.Text = "しない"
                            Case "1"
                                Me.lblBukaNameInsatu.Text = "する"

                        End Select
                    Case "028"
                        Select Case NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))
                            Case "0"
                                Me.lblKeishoInsatu.Text = "しない"
                            Case "1"
                                Me.lblKeishoInsatu.Text = "する"

                        End Select

                    ' Codes 029 and 030 set boolean fields, not labels; other values leave the
                    ' fields as they were.
                    Case "029"
                        Select Case NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))
                            Case "0"
                                Me.m_KojinComment = False
                            Case "1"
                                Me.m_KojinComment = True
                        End Select

                    Case "030"
                        Select Case NullReplace.NStr(nkyOutputStylelokuData.Rows(index).Item("OutputStyleKbn"))
                            Case "0"
                                Me.m_IchimaiHitori = False
                            Case "1"
                                Me.m_IchimaiHitori = True
                        End Select

                End Select

            Next


        End If

        ' In cloud mode the company info must be found; if it is not, the form closes itself,
        ' otherwise the company name and employee count are shown.
        If IsCloud Then
            Dim cloudCompanyInfo As Nky.UI.net.essamcloud.www.companyInfo
            cloudCompanyInfo = NkyCommon.GetCompanyInfo(Me.UserContext, True)
            If cloudCompanyInfo Is Nothing Then
                Me.CloseMe()
            Else
                Me.lblCloudKaishaName.Text = cloudCompanyInfo.company.companyName
                Me.lblCloudShainsu.Text = NullReplace.NStr(cloudCompanyInfo.company.employeeCount) & "名"
            End If

            '帳票名一覧
            Me.JalnorexGroupBox1.Visible = False

            '帳票出力様式
            Me.pnlOutputShurui.Visible = False
            'ページ設定
            Me.JalnorexPanel1.Visible = False
            'ファイル出力
            Me.JalnorexPanel2.Visible = False
            '帳票選択ボタン
            Me.btnAllSelect.Visible = False
            '帳票解除ボタン
            Me.btnAllClear.Visible = False
            'クラウド給与ヘッダー
            Me.pnlCloudKyuyoHeader.Visible = True

            '支給月のグループボックスを上に表示
            Me.gpbSikyuugetu.Location = New System.Drawing.Point(Me.gpbSikyuugetu.Location.X, Me.gpbSikyuugetu.Location.Y - 50)
            '出力形式のグループボックスを上に表示
            Me.gpbSyuturyokuKeisiki.Location = New System.Drawing.Point(Me.gpbSyuturyokuKeisiki.Location.X, Me.gpbSyuturyokuKeisiki.Location.Y - 50)
            '出力ボタンとステータスバー上に表示
            Me.pnlOutput.Location = New System.Drawing.Point(Me.pnlOutput.Location.X, Me.pnlOutput.Location.Y - 50)

            '印字項目[明細タイプ]を押せない様にする
            UIUtil.SetEnable(Me.lblInsatuSyuruiLabel, False)
            UIUtil.SetEnable(Me.lblInsatuSyurui, False)
            '印字項目[明細タイプ]をタイプBに固定
            Me.lblInsatuSyurui.Text = "タイプＢ"
            '印字項目[金種表]を押せない様にする
            UIUtil.SetEnable(Me.lblKinsyuhyouInsatuLabel, False)
            UIUtil.SetEnable(Me.lblKinsyuhyouInsatu, False)
            '印字項目[金種表]を「しない」に固定
            Me.lblKinsyuhyouInsatu.Text = "しない"
            '印字項目[累計額]を押せない様にする
            UIUtil.SetEnable(Me.lblRuikeigakuInsatuLabel, False)
            UIUtil.SetEnable(Me.lblRuikeigakuInsatu, False)
            '印字項目[累計額]を「する」に固定
            Me.lblRuikeigakuInsatu.Text = "する"
            '印字項目[支払者名称]を押せない印字項目なので表示しない様にする
            Me.lblShiharaishaNameLabel.Visible = False
            Me.lblShiharaishaName.Visible = False
            '印字項目[役職名の表示]を押せない様にする
            UIUtil.SetEnable(Me.lblYakushokuNameInsatuLabel, False)
            UIUtil.SetEnable(Me.lblYakushokuNameInsatu, False)
            '印字項目[役職名の表示]を「しない」に固定
            Me.lblYakushokuNameInsatu.Text = "しない"
            '印字項目[部課名の表示]を押せない様にする
            UIUtil.SetEnable(Me.lblBukaNameInsatuLabel, False)
            UIUtil.SetEnable(Me.lblBukaNameInsatu, False)
            '印字項目[部課名の表示]を「しない」に固定
            Me.lblBukaNameInsatu.Text = "しない"
            '印字項目[敬称の表示]を表示する
            Me.lblKeishoInsatuLabel.Visible = True
            Me.lblKeishoInsatu.Visible = True
            '印字項目[敬称の表示]を押せない様にする
            UIUtil.SetEnable(Me.lblKeishoInsatuLabel, False)
            UIUtil.SetEnable(Me.lblKeishoInsatu, False)
            '印字項目[敬称の表示]を「しない」に固定
            Me.lblKeishoInsatu.Text = "しない"

        Else

            ' Outside cloud mode the cloud-link option panel is shown; GetCloudKyuyoOutputKbn and
            ' F9 read its radio buttons only while it is visible.
            Me.pnlCloudKyuyoHeader.Visible = False

            Me.pnlCloudKyuyo.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Expects a 10-character "yyyy/MM/dd" string; field 1 gives the year, 2 the month and 3 the
    ''' day, with a single leading zero removed ("04" gives "4", "10" stays "10").
    ''' </summary>
    Private Function getDateField(ByVal srcDate As String, ByVal field As Integer) As String
        ' Nothing or any other length gives an empty string, which leaves that part of the combo
        ' text blank.
        If srcDate Is Nothing OrElse srcDate.Length <> 10 Then
            Return String.Empty
        End If
        Dim dateItems() As String
        Dim toReturn, monthPart, dayPart As String
        dateItems = srcDate.Split(CChar("/"))
        monthPart = String.Empty
        dayPart = String.Empty

        If field = 1 Then
            toReturn = dateItems(0)
            Return toReturn
        Else
            If field = 2 Then
                monthPart = dateItems(1)
                If monthPart.Length = 2 AndAlso monthPart.StartsWith("0") Then
                    toReturn = monthPart.Substring(1)
                Else
                    toReturn = monthPart
                End If
                Return toReturn
            Else
                If field = 3 Then
                    dayPart = dateItems(2)
                    If dayPart.Length = 2 AndAlso dayPart.StartsWith("0") Then
                        toReturn = dayPart.Substring(1)
                    Else
                        toReturn = dayPart
                    End If
                    Return toReturn
                End If
            End If
        End If


    End Function

    ''' <summary>
    ''' Compares m_InitMonth with a pay-month entry's text, using the same suffix marker that builds
    ''' the entry.
    ''' </summary>
    Private Function IsThisMonth(ByVal item As String) As Boolean
        Return IsInitMonth(Me.m_InitMonth, item, STR_GETUBUN)
    End Function


    ''' <summary>
    ''' Returns True when a validation step fails and the caller must stop; otherwise it fetches the
    ''' print rows into m_KyuyoInfoDataForPrint and returns False.
    ''' </summary>
    Private Function editDataSetByGamen() As Boolean
        '単体出力の時
        If "1".Equals(NullReplace.NStr(CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then
            If Not ValidatedFormCode() Then
                Return True
            End If
        End If

        '個別指定の時
        If checkFlag AndAlso "2".Equals(NullReplace.NStr(CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then
            If Not ValidatedLstSentaku() Then
                Return True
            End If
        End If

        Dim from As String
        ' An empty date box is sent as an empty string, so the query then has no bound on that
        ' side.
        If Me.txtSikyuubiFrom.DBValue Is System.DBNull.Value Then
            from = String.Empty
        Else
            from = Me.txtSikyuubiFrom.Value.ToString()
        End If
        Dim toDate As String
        If Me.txtSikyuubiTo.DBValue Is System.DBNull.Value Then
            toDate = String.Empty
        Else
            toDate = Me.txtSikyuubiTo.Value.ToString()
        End If

        Dim description As String
        ' A selected category entry without Description is sent as an empty string.
        If CType(Me.cboKoyoukubun.Items.Item(Me.cboKoyoukubun.SelectedIndex), GrapeCity.Win.Input.ListItemBase).Description Is Nothing Then
            description = String.Empty
        Else
            description = CStr(CType(Me.cboKoyoukubun.Items.Item(Me.cboKoyoukubun.SelectedIndex), GrapeCity.Win.Input.ListItemBase).Description)
        End If


        ' Gathers the output mode, the office, department and employee code ranges and the
        ' selected management IDs into one condition object.
        Dim selectCond As New NkyCommonSelectCustomInfo()
        selectCond.Kobetsu = NullReplace.NStr(CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)
        selectCond.JigyoshoFrom = Me.cboJigyoshoCodeFrom.Text
        selectCond.JigyoshoTo = Me.cboJigyoshoCodeTo.Text
        selectCond.BukaCodeFrom = Me.cboBukaCodeFrom.Text
        selectCond.BukaCodeTo = Me.cboBukaCodeTo.Text
        selectCond.ShainFrom = Me.cboShainCodeFrom.Text
        selectCond.ShainTo = Me.cboShainCodeTo.Text
        selectCond.SelectList = GetKanriID()

        '給与の印字データの取得
        Dim businessLogi As New ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
        ' Besides the conditions, the call passes the selected month, both date bounds, the
        ' category ID and the cloud output code.
        Me.m_NkyKyuyoMeisaiOutputResultData = businessLogi.GetData(Me.UserContext, m_InitMonth, 2, selectCond, getShikyuHi, from, toDate, description, GetCloudKyuyoOutputKbn())
        Me.m_KyuyoInfoDataForPrint = m_NkyKyuyoMeisaiOutputResultData.KyuyoInfoDataForPrint
        Return False
    End Function

    Private Function getShikyuHi() As String
        ' Recovers the month from the combo's display text, so it depends on the format built in
        ' InitPage.
        Return GetShikyuTsuki(Me.cboSikyuugetu.DisplayText, STR_GETUBUN)
    End Function

    Private Function checkResult() As Boolean
        ' False when the fetched print table has no rows.
        If 0 = Me.m_KyuyoInfoDataForPrint.Tables(0).Rows.Count() Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Edits every print row in place; each block pairs a value column with a title-print flag, and
    ''' flag "2" with a zero value blanks both name and value.
    ''' </summary>
    Private Sub editDataSet()
        For row As Integer = 0 To Me.m_KyuyoInfoDataForPrint.Tables(0).Rows.Count() - 1
            '勤怠欄の表示設定のための処理
            For index As Integer = 1 To 36
                If "2".Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KintaiTankaKoumokuKbn" & CStr(index)))) Then
                    If "しない".Equals(Me.lblTankaInsatu.Text) Then
                        '印字項目[単価の表示]を「しない」の時
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KintaiTankaKoumokuDisplayName" & CStr(index)) = System.DBNull.Value
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KintaiTankaKoumokuSetteichi" & CStr(index)) = System.DBNull.Value
                    ElseIf "する".Equals(Me.lblTankaInsatu.Text) Then
                        '印字項目[単価の表示]を「する」の時
                    End If
                Else
                    If Decimal.Zero = NullReplace.NDec(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KintaiTankaKoumokuSetteichi" & CStr(index))) AndAlso _
                        "2".Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KintaiTankaTitlePrintKbn" & CStr(index)))) Then
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KintaiTankaKoumokuDisplayName" & CStr(index)) = System.DBNull.Value
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KintaiTankaKoumokuSetteichi" & CStr(index)) = System.DBNull.Value
                    End If
                End If
            Next
            ' Pay slots 1 to 23; a slot of attribute "002" takes its value from
            ' TsukinIkkatsuShikyu, for example 12000 replaces the slot's own figure, and is
            ' blanked only when that amount is 0 and its flag is "2".
            For index As Integer = 1 To 23
                If SHIKYUU_KOUMOKU_ZOKUSEI_CODE_002.Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuKoumokuZokuseiCode" & CStr(index)))) Then
                    If 0 = NullReplace.NInt(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("TsukinIkkatsuShikyu")) AndAlso _
                       "2".Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuTitlePrintKbn" & CStr(index)))) Then
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuKoumokuDisplayName" & CStr(index)) = System.DBNull.Value
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuKoumokuSetteichi" & CStr(index)) = System.DBNull.Value
                    Else
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuKoumokuSetteichi" & CStr(index)) = Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("TsukinIkkatsuShikyu")
                    End If
                Else
                    If 0 = (NullReplace.NInt(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuKoumokuSetteichi" & CStr(index)))) AndAlso "2".Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuTitlePrintKbn" & CStr(index)))) Then

                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuKoumokuDisplayName" & CStr(index)) = System.DBNull.Value
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShikyuKoumokuSetteichi" & CStr(index)) = System.DBNull.Value
                    End If
                End If
            Next
            ' The same zero-and-flag rule for 8 deduction slots, then 20 free deduction slots and
            ' 2 other slots.
            For index As Integer = 1 To 8
                If 0 = NullReplace.NInt(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KojoKoumokuSetteichi" & CStr(index))) AndAlso _
                    "2".Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KojoTitlePrintKbn" & CStr(index)))) Then
                    Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KojoKoumokuDisplayName" & CStr(index)) = System.DBNull.Value
                    Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KojoKoumokuSetteichi" & CStr(index)) = System.DBNull.Value
                End If
            Next

            For index As Integer = 1 To 20
                If 0 = NullReplace.NInt(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KojoKoumokuSetteichiFree" & CStr(index))) AndAlso _
                    "2".Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KojoTitlePrintKbnFree" & CStr(index)))) Then
                    Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KojoKoumokuDisplayNameFree" & CStr(index)) = System.DBNull.Value
                    Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("KojoKoumokuSetteichiFree" & CStr(index)) = System.DBNull.Value
                End If
            Next

            For index As Integer = 1 To 2
                If 0 = NullReplace.NInt(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("SonotaKoumokuSetteichi" & CStr(index))) AndAlso _
                    "2".Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("SonotaTitlePrintKbn" & CStr(index)))) Then
                    Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("SonotaKoumokuDisplayName" & CStr(index)) = System.DBNull.Value
                    Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("SonotaKoumokuSetteichi" & CStr(index)) = System.DBNull.Value
                End If
            Next
            ' A missing monthly commuting charge becomes 0.
            If Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("TrafficChargePerMonth") Is System.DBNull.Value Then

                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("TrafficChargePerMonth") = 0

            End If
            '印字項目[累計額の表示]を「する」の時
            If "する".Equals(Me.lblRuikeigakuInsatu.Text) Then
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("TotalShikyuName") = "（累計支給額）"
            Else
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("TotalShikyuName") = System.DBNull.Value
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("NenTotalShikyu") = System.DBNull.Value

            End If
            '印字項目[金種表]を「する」かつ支払区分を金種表にしていた時
            If "する".Equals(Me.lblKinsyuhyouInsatu.Text) AndAlso _
                "2".Equals(NullReplace.NStr(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("ShiharaiKbn"))) Then
                Dim kinsyuhyouInfo As DataSet
                kinsyuhyouInfo = kinsyuDsEdit(Me.m_NkyKinshuData.Tables(0))
                ' Splits the row's SAShihikiShikyu amount over the denominations, largest first.
                kinsyuhyouInfo = KinsyuhyouCalc(kinsyuhyouInfo, NullReplace.NInt(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("SAShihikiShikyu")))
                If 0 <> kinsyuhyouInfo.Tables(0).Rows.Count Then
                    ' Writes pairs Kinshu1/Maisuu1, Kinshu2/Maisuu2 and so on, one for each
                    ' denomination, so the print table needs that many column pairs.
                    For index As Integer = 1 To kinsyuhyouInfo.Tables(0).Rows.Count
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("Kinshu" & CStr(index)) = kinsyuhyouInfo.Tables(0).Rows(index - 1).Item(0)
                        Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("Maisuu" & CStr(index)) = kinsyuhyouInfo.Tables(0).Rows(index - 1).Item(1)
                    Next
                End If
            End If

            '印字項目[役職の表示]を「しない」の時の処理
            If Me.lblYakushokuNameInsatu.Text.Equals("しない") Then
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("YakushokuName") = System.DBNull.Value

            End If
            '印字項目[部課名の表示]を「しない」の時の処理
            If Me.lblBukaNameInsatu.Text.Equals("しない") Then
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("BukaCode") = System.DBNull.Value
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("BukaName") = System.DBNull.Value


            End If
            '月次源泉額が０の時
            If Decimal.Zero = NullReplace.NDec(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("GetsujiGenzeiGaku")) Then
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("TeigakuGenzeiOutputName") = System.DBNull.Value
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("GetsujiGenzeiGaku") = System.DBNull.Value
                Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(row).Item("GetsujiGenzeiZan") = System.DBNull.Value
            End If

        Next

    End Sub

    ''' <summary>
    ''' Greedy split: each row gets amount \ denomination (integer division), and the remainder
    ''' moves on; rows must already be in descending order, as kinsyuDsEdit provides.
    ''' </summary>
    Private Function KinsyuhyouCalc(ByVal KinsyuhyouInfo As DataSet, ByVal SashihikiShikyu As Integer) As DataSet
        Dim restShikyu As Integer = SashihikiShikyu

        For index As Integer = 0 To KinsyuhyouInfo.Tables(0).Rows.Count - 1
            ' Column 1 is Count; for 23500 with 10000, 5000, 1000 and 500 the counts are 2, 0, 3
            ' and 1.
            KinsyuhyouInfo.Tables(0).Rows(index).Item(1) = restShikyu \ CInt(KinsyuhyouInfo.Tables(0).Rows(index).Item("Kinshu"))
            restShikyu = restShikyu - CInt(KinsyuhyouInfo.Tables(0).Rows(index).Item(1)) * CInt(KinsyuhyouInfo.Tables(0).Rows(index).Item(0))
            ' Stops once nothing is left; rows after that keep their starting count of 0.
            If 0 = restShikyu Then
                Exit For
            End If
        Next

        Return KinsyuhyouInfo
    End Function

    ''' <summary>
    ''' Copies the denomination values into a new two-column table, Kinshu and Count, and sorts it
    ''' descending.
    ''' </summary>
    Private Function kinsyuDsEdit(ByVal kinsyuDt As DataTable) As DataSet
        Dim kinsyuDs As New DataSet
        Dim newKinsyuRow As DataRow
        Dim kinsyuDt1 As New DataTable
        Dim kinsyuDc1, kinsyuDc2 As DataColumn

        ' Columns are created without a type, so values are stored as strings; the sort compares
        ' them through NullReplace.NDec.
        kinsyuDc1 = New DataColumn("Kinshu")
        kinsyuDc2 = New DataColumn("Count")

        kinsyuDt1.Columns.Add(kinsyuDc1)
        kinsyuDt1.Columns.Add(kinsyuDc2)

        For index As Integer = 0 To kinsyuDt.Rows.Count - 1
            newKinsyuRow = kinsyuDt1.NewRow
            newKinsyuRow.Item(0) = kinsyuDt.Rows(index).Item("Kinshu")
            ' Every count starts at 0 for KinsyuhyouCalc to overwrite.
            newKinsyuRow.Item(1) = 0
            kinsyuDt1.Rows.Add(newKinsyuRow)
        Next

        ' Adjacent-swap sort: each pass moves the next larger value toward the top; 1000, 5000,
        ' 10000 becomes 10000, 5000, 1000 after two passes.
        For index As Integer = kinsyuDt1.Rows.Count - 1 To 0 Step -1
            For index2 As Integer = kinsyuDt1.Rows.Count - 2 To kinsyuDt1.Rows.Count - 1 - index Step -1
                If NullReplace.NDec(kinsyuDt1.Rows(index2).Item("Kinshu")) < NullReplace.NDec(kinsyuDt1.Rows(index2 + 1).Item("Kinshu")) Then
                    Dim tempKinsyu As Decimal
                    tempKinsyu = NullReplace.NDec(kinsyuDt1.Rows(index2).Item("Kinshu"))
                    kinsyuDt1.Rows(index2).Item("Kinshu") = NullReplace.NDec(kinsyuDt1.Rows(index2 + 1).Item("Kinshu"))
                    kinsyuDt1.Rows(index2 + 1).Item("Kinshu") = tempKinsyu
                End If

            Next
        Next

        kinsyuDs.Tables.Add(kinsyuDt1)
        Return kinsyuDs
    End Function
    ''' <summary>
    ''' Reloads the output styles after F6 and maps codes to labels as InitPage does, but a flag
    ''' value outside the known ones clears the label instead of leaving it.
    ''' </summary>
    Private Sub SetOutputStyleInfo()

        Dim businessLogic As New ServiceGateway.NkyKyuyoMeisaiOutputBusinessLogicGW
        ' A separate gateway mode that returns the output-style data saved by the dialog.
        m_NkyKyuyoMeisaiOutputResultData = businessLogic.GetData(Me.UserContext, m_InitMonth, 5)
        m_NkyOutputStyleData = m_NkyKyuyoMeisaiOutputResultData.NkyOutputStyleData
        ' Matches InitPage's OutputStyleType 1 filter, written here as a string comparison.
        Dim strWhere As String = " OutputStyleType = '1'"
        Dim strOrderBy As String = " OutputStyleCode ASC"
        Dim nkyOutputStyleRow As DataRow() = Me.m_NkyOutputStyleData.M_NkyOutputStyle.Select(strWhere, strOrderBy)
        For index As Integer = 0 To nkyOutputStyleRow.Length - 1
            Select Case NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleCode"))
                Case "001"
                    If "1".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblInsatuSyurui.Text = "タイプＡ（控無）"
                        Me.lblKeishoInsatuLabel.Visible = False
                        Me.lblKeishoInsatu.Visible = False
                    ElseIf "2".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblInsatuSyurui.Text = "タイプＡ"
                        Me.lblKeishoInsatuLabel.Visible = False
                        Me.lblKeishoInsatu.Visible = False
                    ElseIf "3".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblInsatuSyurui.Text = "タイプＢ"
                        Me.lblKeishoInsatuLabel.Visible = True
                        Me.lblKeishoInsatu.Visible = True
                    Else
                        Me.lblInsatuSyurui.Text = String.Empty
                    End If
                Case SHIKYUU_KOUMOKU_ZOKUSEI_CODE_002
                    If "0".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblKinsyuhyouInsatu.Text = "しない"
                    ElseIf "1".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblKinsyuhyouInsatu.Text = "する"
                    Else
                        Me.lblKinsyuhyouInsatu.Text = String.Empty
                    End If
                Case "003"
                    If "0".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblTankaInsatu.Text = "しない"
                    ElseIf "1".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblTankaInsatu.Text = "する"
                    Else
                        Me.lblTankaInsatu.Text = String.Empty
                    End If
                Case "004"
                    If "0".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblRuikeigakuInsatu.Text = "しない"
                    ElseIf "1".Equals(NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))) Then
                        Me.lblRuikeigakuInsatu.Text = "する"
                    Else
                        Me.lblRuikeigakuInsatu.Text = String.Empty
                    End If
                ' For non-Komojin clients only the text is reset; the row stays hidden from
                ' InitPage.
                Case "020"
                    '個人事業所なら納税者表記なので選択は無くす
                    If CType(Me.UserContext, UserContextData).Komonsaki.Kubun = FwkConst.Komonsakikbn.Komojin Then

                        Select Case NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))
                            Case "0"
                                Me.lblShiharaishaName.Text = "顧問先名"
                            Case "1"
                                Me.lblShiharaishaName.Text = "屋号・雅号"
                            Case "2"
                                Me.lblShiharaishaName.Text = "納税者名"
                            Case "3"
                                Me.lblShiharaishaName.Text = "屋号＋納税者名"
                        End Select

                    Else
                        Me.lblShiharaishaName.Text = "顧問先名"
                    End If


                Case "005"
                    Me.txtTypeBComment.Text = NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleValue"))
                Case "026"
                    Select Case NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))
                        Case "0"
                            Me.lblYakushokuNameInsatu.Text = "しない"
                        Case "1"
                            Me.lblYakushokuNameInsatu.Text = "する"

                    End Select
                Case "027"
                    Select Case NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))
                        Case "0"
                            Me.lblBukaNameInsatu.Text = "しない"
                        Case "1"
                            Me.lblBukaNameInsatu.Text = "する"

                    End Select
                Case "028"
                    Select Case NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))
                        Case "0"
                            Me.lblKeishoInsatu.Text = "しない"
                        Case "1"
                            Me.lblKeishoInsatu.Text = "する"

                    End Select

                Case "029"
                    Select Case NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))
                        Case "0"
                            Me.m_KojinComment = False
                        Case "1"
                            Me.m_KojinComment = True
                    End Select

                Case "030"
                    Select Case NullReplace.NStr(nkyOutputStyleRow(index).Item("OutputStyleKbn"))
                        Case "0"
                            Me.m_IchimaiHitori = False
                        Case "1"
                            Me.m_IchimaiHitori = True
                    End Select
            End Select

        Next


        ' Cloud mode sets again the fixed print settings from InitPage, so a reload cannot change
        ' them.
        If IsCloud Then
            Me.lblInsatuSyurui.Text = "タイプＢ"
            Me.lblKinsyuhyouInsatu.Text = "しない"
            Me.lblRuikeigakuInsatu.Text = "する"
            Me.lblYakushokuNameInsatu.Text = "しない"
            Me.lblBukaNameInsatu.Text = "しない"
            Me.lblKeishoInsatuLabel.Visible = True
            Me.lblKeishoInsatu.Visible = True
            Me.lblKeishoInsatu.Text = "しない"
        End If

    End Sub

    ''' <summary>
    ''' シャインリストグリッド制御
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub SetShainListGridChange()

        ' Refreshes the employee grid from the current conditions, using F9's date check but
        ' leaving checkFlag as it is.
        Try
            '初期表示
            txtSikyuubiFrom.ClearError()
            txtSikyuubiTo.ClearError()

            Dim shikyuuBiFrom As DateTime = txtSikyuubiFrom.Value
            Dim shikyuuBiTo As DateTime = txtSikyuubiTo.Value

            If Not System.DBNull.Value Is txtSikyuubiFrom.DBValue _
                    AndAlso Not System.DBNull.Value Is txtSikyuubiTo.DBValue Then
                If 0 < shikyuuBiFrom.CompareTo(shikyuuBiTo) Then
                    txtSikyuubiTo.SetError()
                    'デフォルトでフォーカスを設定する
                    Me.txtSikyuubiTo.cmbYear.Focus()
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShikyuDateCompare")
                    Exit Sub
                End If
            End If


            ' Fetches the print rows that fill the grid; a failed validation leaves the grid as it
            ' was.
            If editDataSetByGamen() Then
                Exit Sub
            End If


            ' Redraw stays off while the grid is rebuilt; the Finally block turns it back on, even
            ' after an error.
            Me.shtShain.Redraw = False
            Dim rangeAll As New Range(0, 0, Me.shtShain.MaxColumns - 1, Me.shtShain.MaxRows - 1)
            ' Clears only cell values across the whole sheet, leaving formats in place.
            Me.shtShain.Clear(rangeAll, DataTransferMode.Value)

            Dim rowIndex As Integer
            For rowIndex = 0 To Me.shtShain.MaxRows - 1
                Me.shtShain.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, rowIndex), Color.White)
                Me.shtShain.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, rowIndex), Color.White)
            Next
            '選択リストをクリア
            Me.lstSentaku.Items.Clear()
            'シートの行数を元に戻す
            Me.shtShain.MaxRows = 8
            'シャインリストの先頭位置にカーソルセット
            Me.shtShain.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)

            If 0 = Me.m_KyuyoInfoDataForPrint.Tables.Count Then
                Exit Sub
            End If
            Dim Count As Integer = NullReplace.NInt(Me.m_KyuyoInfoDataForPrint.Tables(0).Rows.Count)


            If Count = 0 Then
                Exit Sub
            End If

            ' Fewer than 8 rows keep the 8-row grid; 8 or more grow it to one grid row per data
            ' row, copying formats and row height from the top rows.
            If Count < 8 Then
                Me.shtShain.MaxRows = 8
            ElseIf Count >= 8 Then
                Me.shtShain.MaxRows = Count

                For rowIndex = 8 To Me.shtShain.MaxRows - 1
                    '行の複写
                    Me.shtShain.Copy(New Range(0, 0, 0, Me.shtShain.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, rowIndex), DataTransferMode.Format)
                    Me.shtShain.Copy(New Range(0, 0, 1, Me.shtShain.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, rowIndex), DataTransferMode.Format)
                    Me.shtShain.Rows(rowIndex).Height = Me.shtShain.Rows(0).Height
                Next
                ' Reinitialises the sheet after the rows are added.
                Me.shtShain.Controller.InitSheet()
            End If

            If Count > 0 Then
                For dataIndex As Integer = 0 To Count - 1
                    Dim row As DataRow = Me.m_KyuyoInfoDataForPrint.Tables(0).Rows(dataIndex)
                    ' Employee columns come from positions 5 and 6 of the print row, so the grid
                    ' depends on that column order; KanriID is found by name.
                    Me.shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, dataIndex), row.Item(5))
                    Me.shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, dataIndex), row.Item(6))
                    Me.shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, dataIndex), row.Item("KanriID"))
                    row = Nothing
                Next

            End If


            ' Puts the cursor on the first cell after loading.
            Me.shtShain.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.MoveFirstCell)
            Return
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            Me.shtShain.Redraw = True
        End Try

    End Sub

    ''' <summary>
    ''' Returns "2" in cloud mode; otherwise, while the cloud-link panel is shown, "0" for Yes and
    ''' "1" for No, and "0" when the panel is hidden.
    ''' </summary>
    Private Function GetCloudKyuyoOutputKbn() As String

        If IsCloud Then
            Return "2"
        ElseIf Me.pnlCloudKyuyo.Visible Then
            If Me.optCloudKyuyoYes.Checked Then
                Return "0"
            Else
                Return "1"
            End If
        Else
            Return "0"
        End If

    End Function



End Class
