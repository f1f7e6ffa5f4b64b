' Drives a report-output screen whose report compares a base period with an applicable period,
' mainly for the wage-increase tax data. Load takes the exclusion lock, reads the client data
' through the gateway, and fills the two period combos from the client's fiscal-year rows.
' SetVisibleControl then shows or hides the option groups according to the chosen applicable
' period. F9 collects those choices and asks the gateway for report data before printing. Closing
' writes the allowance choice back through the same gateway, but only when mLoadFlg shows that
' load completed.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("11.3.4")> _
Public Class frmNkyShotokuKakudaiOutput
    Inherits frmNkyOutputBase

    ''' <summary>
    ''' First applicable year offered to clients with Kubun = 1.
    ''' </summary>
    Private Const TEKIYO_NEN As Integer = 2015

    ''' <summary>
    ''' First applicable year offered to all other clients, one year earlier than TEKIYO_NEN.
    ''' </summary>
    Private Const TEKIYO_NEN_HOJIN As Integer = 2014

    ''' <summary>
    ''' Holds what GetData returned; Closing edits row 0 of M_NkyBasicInfo in it and sends the whole
    ''' object back with SetData.
    ''' </summary>
    Private dispData As NkyShotokuKakudaiOutputResultDispData = New NkyShotokuKakudaiOutputResultDispData

    ''' <summary>
    ''' First base year listed in cboKijunNen, set by InitPage to 2013 or 2012 from Kubun.
    ''' </summary>
    Private kijunNen As Integer = 0

    ''' <summary>
    ''' Year of the client's FromJigyoNendo; SetCboTekiyoNen uses it to choose the default
    ''' applicable period.
    ''' </summary>
    Private toNen As Integer = 0

    ''' <summary>
    ''' Table 0 supplies the FromJigyoNendo and ToJigyoNendo rows that both combos are built from.
    ''' </summary>
    Private nkyKomonsakiInfo As DataSet = New DataSet

    ''' <summary>
    ''' True only while SetCboTekiyoNen runs, so the SelectedIndexChanged handler skips
    ''' SetVisibleControl during refilling.
    ''' </summary>
    Private IsInitializeCboTekiyoNen As Boolean = False

    ''' <summary>ロード完了フラグ</summary>
    ''' <remarks>ロード完了した場合、True</remarks>
    Private mLoadFlg As Boolean = False

    ''' <summary>
    ''' Last retirement cut-off date written to txtTaishokuDate.
    ''' </summary>
    Private dtDate As Date = Nothing

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender">イベント元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShotokuKakudaiOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the lock fails, load stops before InitPage and mLoadFlg stays False, so Closing
            ' will not save anything.
            Call ExclusionRegist()
            If IsExclusionError Then
                Return
            End If

            InitPage()
            ' ロード完了
            mLoadFlg = True
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 印刷開始ボタン押下イベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShotokuKakudaiOutput_F9KeyDown() Handles Me.F9KeyDown
        ' The dialog is disposed before printing begins; Finally covers the early return and
        ' exception paths.
        Dim pro As JalnorexProgressDialog = New JalnorexProgressDialog

        Try
            ' These locals shadow the kijunNen field and hold the DateTime values of the selected
            ' combo items.
            Dim kijunNen As DateTime
            Dim tekiyoNen As DateTime
            Dim shutsuryokuData As String = String.Empty
            Dim isShowkazeiData As String = String.Empty
            Dim taishokuDate As Date = Nothing

            pro.UseWaitMessage = True
            pro.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pro.Show(Me)


            '印刷指事データ設定値取得
            cboTekiyoNen.ClearError()
            If cboTekiyoNen.SelectedIndex = -1 Then
                cboTekiyoNen.SetError()
                cboTekiyoNen.Focus()
                UIUtil.ShowMessage(Me.UserContext, "Nky_Err_TekiyoNendoSelect", "", "", "", "", "", "")
                Return
            End If
            ' Range items carry a fiscal-year start date, while filler items carry January 1 of a
            ' year.
            kijunNen = CDate(cboKijunNen.SelectedItem.Value)
            tekiyoNen = CDate(cboTekiyoNen.SelectedItem.Value)
            ' The report receives "0" for the full comparison and "1" for the
            ' applicable-period-only output.
            If optShutsuryokuData1.Checked Then
                shutsuryokuData = "0"
            Else
                shutsuryokuData = "1"
            End If

            '所得税法上課税されない通勤手当等の集計
            If gpbKazeiData.Visible = False OrElse optKazeiData2.Checked = True Then
                ' "1" is also sent when the group is hidden, which happens for periods starting
                ' before 2018-04-01.
                isShowkazeiData = "1"
            Else
                isShowkazeiData = "0"
            End If

            ' Equals DateTime.MinValue unless the retirement option group is in use.
            taishokuDate = txtTaishokuDate.Value
            Dim bll As New Nky.UI.ServiceGateway.NkyShotokuKakudaiOutputBusinessLogicGW
            'データ取得
            Dim data As NkyShotokuKakudaiOutputResultData = _
                               bll.CreateReportData(Me.UserContext, kijunNen, tekiyoNen, shutsuryokuData, taishokuDate)
            ' The allowance flag is set on the returned data, not passed into CreateReportData.
            data.kazeiDataKbn = isShowkazeiData

            pro.Dispose()
            pro.Close()
            pro = Nothing
            Dim printData As New PrintShijiDataInfo
            ' The report key comes from the first cell of the report list, which GetReportList
            ' fills in InitPage.
            printData.Add(NullReplace.NStr(ReportListSheet(0, 0).Value), Nothing, data)

            ReportStartCallingAuto(printData)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not pro Is Nothing Then
                pro.Dispose()
                pro.Close()
                pro = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 各種ボタン押下イベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub optShutsuryokuData1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optShutsuryokuData2.CheckedChanged

        Try
            ' Responds only when the base-year group is shown; otherwise SetVisibleControl
            ' controls cboKijunNen.
            If gpbKijunNen.Visible = True Then
                If optShutsuryokuData2.Checked Then
                    cboKijunNen.Enabled = False
                Else
                    cboKijunNen.Enabled = True
                End If
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 当月に支給した所得拡大と所得拡大税制の選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShotokuKakudaiOutput_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The allowance choice is saved on every close after a completed load, printed or not.
        If Not mLoadFlg Then
            Return
        End If
        ' Row 0 is the same row InitPage read ShotokuKakudaiTukinKbn from, so the option survives
        ' the next open.
        If optKazeiData2.Checked Then
            dispData.NkyBasicInfoData.M_NkyBasicInfo(0).ShotokuKakudaiTukinKbn = "1"
        Else
            dispData.NkyBasicInfoData.M_NkyBasicInfo(0).ShotokuKakudaiTukinKbn = "0"
        End If

        Try
            Dim bll As New Nky.UI.ServiceGateway.NkyShotokuKakudaiOutputBusinessLogicGW
            bll.SetData(Me.UserContext, Me.dispData)
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 画面初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitPage()
        ' Clients whose basic fiscal year starts on or after 2022-04-01 get the wage-increase
        ' title.
        If #4/1/2022# <= Me.UserContext.Komonsaki.FromBasicJigyoNendo Then
            Me.Text = "賃上げ促進税制資料出力"
        End If

        Me.GetReportList("NkyChinAgeEditControl")

        toNen = Me.UserContext.Komonsaki.FromJigyoNendo.Year


        Dim bll As New Nky.UI.ServiceGateway.NkyShotokuKakudaiOutputBusinessLogicGW
        ' Provides the client table and basic info that all later steps read, so it must come
        ' before the combos are filled.
        dispData = bll.GetData(Me.UserContext)

        '顧問先情報取得
        nkyKomonsakiInfo = dispData.KomonsakiInfo

        ' 当月に支給した所得拡大と所得拡大税制の選択
        If dispData.NkyBasicInfoData.M_NkyBasicInfo(0).ShotokuKakudaiTukinKbn.Equals("1") Then
            optKazeiData2.Checked = True
        Else
            optKazeiData1.Checked = True
        End If
        '年・年度で表示名が変わる
        If Me.UserContext.Komonsaki.Kubun = 1 Then
            ' Kubun 1 is labelled by calendar year (年分); other clients are labelled by fiscal
            ' year, starting one year earlier.
            kijunNen = 2013
            gpbKijunNen.Text = "基準年分"
            gpbTekiyoNen.Text = "適用年分"
        Else
            kijunNen = 2012
            gpbKijunNen.Text = "基準事業年度"
            gpbTekiyoNen.Text = "適用年度"
        End If

        Call SetCboKijunNen()
        Call SetCboTekiyoNen()

        ' Runs once here because SetCboTekiyoNen suppresses the change event while it fills the
        ' combo.
        Call SetVisibleControl()
    End Sub

    ''' <summary>
    ''' 基準年・年度コンボボックスの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCboKijunNen()
        Dim jpDate As JapaneseEra = New JapaneseEra
        Dim util As DateUtil = New DateUtil
        Dim idx As Integer = 0

        Dim rows As DataRow()
        Dim selectedIdx As Integer = 0

        ' 初期化
        cboKijunNen.Items.Clear()

        ' Only periods starting on or after January 1 of kijunNen are listed, oldest first.
        rows = nkyKomonsakiInfo.Tables(0).Select("FromJigyoNendo >= #1/1/" & kijunNen & "#", "FromJigyoNendo ASC")

        If rows.Length <> 0 Then
            Dim jue As Date = CDate(rows(0).Item("FromJigyoNendo"))

            '基準年度と一番古い年度の間の年度を付け足す
            If kijunNen < jue.Year Then
                ' Fills the gap before the first recorded period with one plain-year item per
                ' year, e.g. kijunNen 2013 and first row 2015-04-01 give items for 2013 and 2014.
                For y As Integer = kijunNen To jue.Year - 1
                    jpDate = util.ToJapaneseEra2(UserContext, 0, y, 1, 1)
                    Me.cboKijunNen.Items.Add(jpDate.Era & String.Format("{0,2}年", jpDate.Year))
                    Me.cboKijunNen.Items(idx).Value = util.ToChristianEra2(UserContext, 0, y, 1, 1)
                    idx += 1

                Next
            End If

            For Each row In rows
                Dim jyueu As Date = CDate(row.Item("FromJigyoNendo"))
                Dim jyued As Date = CDate(row.Item("ToJigyoNendo"))

                ' 出力する月以降を選択年度として表示する
                If kijunNen <= jyueu.Year Then
                    ' The text holds "～" to mark an actual fiscal-year range; SetVisibleControl
                    ' tests for that character.
                    Me.cboKijunNen.Items.Add(ConvertJpYmd(jyueu) & "～" & ConvertJpYmd(jyued))
                    Me.cboKijunNen.Items(idx).Value = jyueu
                    ' 2012年4月～となる行が選択
                    If DateValue("2012/04/01") <= jyueu AndAlso jyueu <= DateValue("2013/03/31") Then
                        ' The period starting between 2012-04-01 and 2013-03-31 becomes the
                        ' default; if none exists, the first item stays selected.
                        selectedIdx = idx
                    End If
                    idx += 1
                End If
            Next
        End If

        ' データがない場合、基準年度，基準事業年度を表示する。
        If idx = 0 Then
            ' With no rows at all, a single plain-year item for kijunNen keeps the combo from
            ' being empty.
            jpDate = util.ToJapaneseEra2(UserContext, 0, kijunNen, 1, 1)
            Me.cboKijunNen.Items.Add(jpDate.Era & String.Format("{0,2}年", jpDate.Year))
            Me.cboKijunNen.Items(idx).Value = util.ToChristianEra2(UserContext, 0, kijunNen, 1, 1)
        End If

        ' Index 0 is selected when nothing matched, and that item always exists.
        Me.cboKijunNen.SelectedIndex = selectedIdx
    End Sub

    ''' <summary>
    ''' 適用年・年度コンボボックスの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCboTekiyoNen()
        Dim jpDate As JapaneseEra = New JapaneseEra
        Dim util As DateUtil = New DateUtil
        Dim idx As Integer = 0

        Dim tekiyonen As Integer = If(Me.UserContext.Komonsaki.Kubun = 1, TEKIYO_NEN, TEKIYO_NEN_HOJIN)
        '以降の表示は、基準年度に入っているときは同じ表にいるため0。1年ずれるときは1年ずらしておく
        Dim toshikisaki As Integer = If(Me.UserContext.Komonsaki.Kubun = 1, 0, If(Me.UserContext.Komonsaki.FromBasicJigyoNendo.Year = Me.UserContext.Komonsaki.ToBasicJigyoNendo.Year, 0, 1))

        Try
            ' Set before Clear, because clearing and re-selecting raise SelectedIndexChanged.
            IsInitializeCboTekiyoNen = True

            '選択状態をクリア
            cboTekiyoNen.Items.Clear()

            '古い年度から
            Dim rows As DataRow()
            ' Builds the list the same way as SetCboKijunNen, but starts from the applicable-year
            ' constant.
            rows = nkyKomonsakiInfo.Tables(0).Select("FromJigyoNendo >= #1/1/" & tekiyonen & "#", "FromJigyoNendo ASC")

            If rows.Length <> 0 Then
                Dim jue As Date = CDate(rows(0).Item("FromJigyoNendo"))
                If tekiyonen < jue.Year Then
                    For y As Integer = tekiyonen To jue.Year - 1
                        jpDate = util.ToJapaneseEra2(UserContext, 0, y, 1, 1)
                        Me.cboTekiyoNen.Items.Add(jpDate.Era & String.Format("{0,2}年", jpDate.Year))
                        Me.cboTekiyoNen.Items(idx).Value = util.ToChristianEra2(UserContext, 0, y, 1, 1)
                        idx += 1

                    Next
                End If

                For Each row In rows
                    Dim fromNendo As Date = CDate(row.Item("FromJigyoNendo"))
                    Dim toNendo As Date = CDate(row.Item("ToJigyoNendo"))

                    ' 出力する月以降を選択年度として表示する
                    If tekiyonen <= fromNendo.Year Then
                        Me.cboTekiyoNen.Items.Add(ConvertJpYmd(fromNendo) & "～" & ConvertJpYmd(toNendo))
                        Me.cboTekiyoNen.Items(idx).Value = fromNendo
                        idx += 1
                    End If

                Next
            End If

            ' データがない場合（基準と同じ）、基準年度，基準事業年度を表示する。
            If idx = 0 Then
                jpDate = util.ToJapaneseEra2(UserContext, 0, tekiyonen, 1, 1)

                Me.cboTekiyoNen.Items.Add(jpDate.Era & String.Format("{0,2}年", jpDate.Year))
                Me.cboTekiyoNen.Items(idx).Value = util.ToChristianEra2(UserContext, 0, tekiyonen, 1, 1)
            End If

            ' A client whose current year is no later than the first applicable year defaults to
            ' the first item.
            If toNen <= tekiyonen Then
                cboTekiyoNen.SelectedIndex = 0
            Else
                For i As Integer = 0 To Me.cboTekiyoNen.Items.Count - 1

                    If toNen = CDate(Me.cboTekiyoNen.Items(i).Value).Year Then
                        ' When the basic fiscal year spans two calendar years, the item before the
                        ' match is chosen, e.g. a match at index 5 selects 4. Because nothing
                        ' stops the loop, the last match wins.
                        cboTekiyoNen.SelectedIndex = i - toshikisaki
                    End If
                Next

                ' If no item's year equals toNen, the newest period is selected.
                If cboTekiyoNen.SelectedIndex = -1 Then
                    cboTekiyoNen.SelectedIndex = Me.cboTekiyoNen.Items.Count - 1
                End If
            End If

        Finally
            ' Always cleared, so later user changes refresh the screen.
            IsInitializeCboTekiyoNen = False
        End Try


    End Sub

    ''' <summary>
    ''' 和暦年、月、日を返します。
    ''' </summary>
    ''' <param name="jigyoNendo">顧問先情報を基準年度，基準事業年度</param>
    ''' <returns>和暦年月日</returns>
    Private Function ConvertJpYmd(ByVal jigyoNendo As Date) As String
        Dim jp As JapaneseEra = New JapaneseEra
        Dim util As DateUtil = New DateUtil

        jp = util.ToJapaneseEra(jigyoNendo)

        ' {0,2} pads each part to width two with a leading space, e.g. month 4 becomes " 4月".
        Return jp.Era & String.Format("{0,2}年", jp.Year) & String.Format("{0,2}月", jp.Month) & String.Format("{0,2}日", jp.Day)

    End Function

#Region "画面制御"

    ''' <summary>
    ''' 適用年度変更時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboTekiyoNen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTekiyoNen.SelectedIndexChanged

        Try
            ' Skips the refresh while the combo is being refilled; InitPage calls
            ' SetVisibleControl itself afterward.
            If IsInitializeCboTekiyoNen Then
                Return
            End If

            Call SetVisibleControl()
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 画面情報設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetVisibleControl()
        Dim tekiyouNen As String = If(Me.UserContext.Komonsaki.Kubun = 1, "年分", "年度")
        Dim jigyoNendo As String = If(Me.UserContext.Komonsaki.Kubun = 1, "年分", "事業年度")
        Dim zenJigyoNendo As String = If(Me.UserContext.Komonsaki.Kubun = 1, "適用年の前年分", "前事業年度")


        ' Periods starting on or after 2022-04-01 use the retirement cut-off instead of the
        ' base-year choice.
        If #4/1/2022# <= CDate(CType(cboTekiyoNen.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
            If CType(cboTekiyoNen.SelectedItem, GrapeCity.Win.Input.ListItemBase).Content.ToString.Contains("～") Then
                gpbShutsuryokuData.Visible = False
                gpbTaishoku.Visible = True
                optTaishoku.Checked = True
                ' The default cut-off is the day before the start of the prior year, e.g.
                ' 2022-04-01 gives 2021-03-31. It is set here as well because
                ' optTaishoku_CheckedChanged ignores changes before load completes.
                dtDate = CDate(CType(cboTekiyoNen.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value).AddYears(-1).AddDays(-1)
                txtTaishokuDate.Value = dtDate
                lblTaishokuChui.Visible = True
            Else
                gpbShutsuryokuData.Visible = True
                gpbTaishoku.Visible = False
                optTaishokuAll.Checked = True
                lblTaishokuChui.Visible = False
                txtTaishokuDate.Value = DateTime.MinValue
            End If

            gpbKijunNen.Visible = False
            gpbKazeiData.Visible = True

        Else
            ' For 2018-04-01 up to the 2022 rule, only the full comparison is allowed, and the
            ' base-year combo is hidden.
            If #4/1/2018# <= CDate(CType(cboTekiyoNen.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
                gpbKijunNen.Visible = False
                gpbKazeiData.Visible = True
                gpbShutsuryokuData.Visible = True
                optShutsuryokuData2.Enabled = False
                optShutsuryokuData1.Checked = True
                optShutsuryokuData1.Text = String.Format("適用{0}、{1}", tekiyouNen, zenJigyoNendo)

                gpbTaishoku.Visible = False
                lblTaishokuChui.Visible = False
                txtTaishokuDate.Value = DateTime.MinValue
            Else
                gpbKijunNen.Visible = True
                gpbKazeiData.Visible = False
                ' cboKijunNen is enabled only when the full comparison is chosen, matching the
                ' radio-button handler.
                If optShutsuryokuData1.Checked Then
                    cboKijunNen.Enabled = True
                End If
                gpbShutsuryokuData.Visible = True
                optShutsuryokuData2.Enabled = True
                optShutsuryokuData1.Text = String.Format("適用{0}、基準{1}、{2}", tekiyouNen, jigyoNendo, zenJigyoNendo)

                gpbTaishoku.Visible = False
                lblTaishokuChui.Visible = False
                txtTaishokuDate.Value = DateTime.MinValue
            End If
        End If


        ' This label is set the same way on every branch.
        optShutsuryokuData2.Text = String.Format("適用{0}のみ", tekiyouNen)

        '出力項目のタイトル変更
        If CType(cboTekiyoNen.SelectedItem, GrapeCity.Win.Input.ListItemBase).Content.ToString.Contains("～") Then
            ' Only a real fiscal-year range starting on or after 2022-04-01 gets the wage-increase
            ' title and hides the caution label.
            If #4/1/2022# <= CDate(CType(cboTekiyoNen.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
                ReportListSheet(3, 0).Text = "賃上げ促進税制資料"
                lblShutsuryokuChui.Visible = False
            Else
                ReportListSheet(3, 0).Text = "所得拡大・人材確保等促進税制資料"
                lblShutsuryokuChui.Visible = True
            End If
        Else
            ReportListSheet(3, 0).Text = "所得拡大・人材確保等促進税制資料"
            lblShutsuryokuChui.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' 退職社員の出力指定変更時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optTaishoku_CheckedChanged(sender As Object, e As EventArgs) Handles optTaishoku.CheckedChanged
        ' During load SetVisibleControl sets the date directly, so events raised then are ignored.
        If Not mLoadFlg Then
            Return
        End If
        If optTaishoku.Checked Then
            txtTaishokuDate.Enabled = True
            ' Uses the same one-year-minus-one-day rule as SetVisibleControl.
            dtDate = CDate(CType(cboTekiyoNen.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value).AddYears(-1).AddDays(-1)
            txtTaishokuDate.Value = dtDate
            lblTaishokuChui.Visible = True
        Else
            txtTaishokuDate.Value = DateTime.MinValue
            ' The cut-off is reset to MinValue, which F9 passes on unchanged.
            txtTaishokuDate.Enabled = False
            lblTaishokuChui.Visible = False
        End If
    End Sub

#End Region

End Class
