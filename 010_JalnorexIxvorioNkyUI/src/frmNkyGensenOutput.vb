' Prints employee withholding tax slips (源泉徴収票), or, when a cloud data holder is present, turns
' each slip into a PDF and uploads the PDFs in batches to a cloud web service. On load it
' registers an exclusion lock and fetches the data. It then recalculates the data through the Calc
' gateway and replaces the employee and withholding tables with the results, arranges the layout
' for cloud or local mode, and restores the saved print options. F9 validates the inputs, builds
' the print options with createCustomInfoData and filters employees with CheckOutData, then either
' prints directly or calls SendGensenOutputData. Closing writes the options back and saves them.
' Every step reads nkyGensenOutputResultData, which only a successful load fills.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.UI.net.essamcloud.www
Imports Jalnorex.Ixvorio.Framework.Data
Imports ListItemBase = GrapeCity.Win.Input.ListItemBase
Public Class frmNkyGensenOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    ''' <summary>源泉徴収ボタンにてデータを取得してクラスに持つ</summary>
    ''' <remarks></remarks>
    Private nkyGensenOutputResultData As NkyGensenOutputResultData

    ''' <summary>
    ''' クラウド源泉徴収票かどうか
    ''' </summary>
    ''' <remarks></remarks>
    Private isCloud As Boolean = False

    ''' <summary>PDF出力の時の、年込捨データ数</summary>
    ''' <remarks></remarks>
    Const DefaultSendMaxCount As Integer = 50

#Region "画面ロード処理"

    ''' <summary>
    ''' 画面ロードイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyGensenOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The progress dialog stays open for the whole load. The outer Finally closes and disposes
        ' it even when the inner block leaves early on a lock error or catches an exception.
        Dim progdlg As New JalnorexProgressDialog
        progdlg.UseWaitMessage = True
        progdlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        progdlg.Show(Me)
        Try
            Try
                ' 排他チェック登録
                ExclusionRegist()
                ' On a lock conflict, nothing else is loaded and nkyGensenOutputResultData stays
                ' Nothing. MyClosing checks the same flag so it does not try to save settings from
                ' unloaded data.
                If IsExclusionError = True Then
                    Exit Try
                End If

                ' データ取得
                nkyGensenOutputResultData = New ServiceGateway.NkyGensenOutputBusinessLogicGW().GetData(UserContext)

                ' 源泉徴収票計算する
                Dim returnData As DataSet = New ServiceGateway.NkyGensenInputBusinessLogicGW().Calc(UserContext, SetToDataSetForCalc())

                ' Clear then Merge replaces the fetched employee and withholding rows with the
                ' recalculated ones from Calc, so later filtering and printing use calculated
                ' values. The other tables in the result keep their fetched contents.
                nkyGensenOutputResultData.NkyShainInfo.M_NkyShainInfo.Clear()
                nkyGensenOutputResultData.NkyShainInfo.M_NkyShainInfo.Merge(returnData.Tables("M_NkyShainInfo"))
                nkyGensenOutputResultData.NkyGensen.M_NkyGensen.Clear()
                nkyGensenOutputResultData.NkyGensen.M_NkyGensen.Merge(returnData.Tables("M_NkyGensen"))

                ' When the client's Kubun is 0, the print-type group is hidden and the
                ' publish-date group moves into its place.
                If UserContext.Komonsaki.Kubun = 0 Then
                    gpbInyoKbn.Visible = False
                    gpbKokaiDate.Location = gpbInyoKbn.Location
                End If

                ' クラウド源泉徴収票の場合
                isCloud = Not IsNothing(DataHolder)
                ' Cloud mode is chosen only by whether DataHolder is set, and isCloud then drives
                ' the filter in CheckOutData, the CloudKyuyoOutputKbn in createCustomInfoData and
                ' the branch taken in F9.
                If isCloud = True Then
                    Me.Text = "【クラウド】給与所得の源泉徴収票出力"
                    ' FormID and HelpID switch to the cloud identifiers, so help and anything
                    ' keyed on FormID treat this as the cloud screen.
                    Me.FormID = "frmNkyCloudGensenOutput"
                    Me.HelpID = "frmNkyCloudGensenOutput"

                    '顧問先情報　納付ボタンを非表示
                    Me.uclFunction.F2Enabled = False
                    ' Each function key that does not apply in cloud mode is both disabled and
                    ' given an empty caption, which hides its label.
                    Me.uclFunction.F2KeyText = String.Empty
                    '通制令一括ボタンを非表示
                    Me.uclFunction.F3Enabled = False
                    Me.uclFunction.F3KeyText = String.Empty
                    '源泉徴収票ボタンを非表示
                    Me.uclFunction.F5Enabled = False
                    Me.uclFunction.F5KeyText = String.Empty
                    '毎月資料出力ボタンを非表示
                    Me.uclFunction.F8Enabled = False
                    Me.uclFunction.F8KeyText = String.Empty

                    'リモート操作（顧問先ユーザーのみ）の場合は、クラウドの給与のﾘﾝｸを無効にする。
                    If UserContext.User.IsKomonsakiUser AndAlso AccessController.Instance.isRemote Then
                        ' Only the cursor changes here. picCloudKyuyo_Click repeats the same
                        ' remote-user check and ignores the click.
                        picCloudKyuyo.Cursor = Cursors.Arrow
                    End If

                    ' The cloud company info fills the header labels. If it is Nothing, the form
                    ' is closed instead. The employee count goes through NStr before 名 is
                    ' appended.
                    Dim cloudCompanyInfo As companyInfo = NkyCommon.GetCompanyInfo(UserContext, True)

                    If IsNothing(cloudCompanyInfo) Then
                        Me.CloseMe()
                    Else
                        lblCloudKaishaName.Text = cloudCompanyInfo.company.companyName
                        lblCloudShainsu.Text = NullReplace.NStr(cloudCompanyInfo.company.employeeCount) & "名"
                    End If

                    ' Selection lists, output-type and ordering groups are hidden in cloud mode.
                    ' Their option buttons still exist and are still read by createCustomInfoData
                    ' and SavePrintSetting.
                    JalnorexGroupBox1.Visible = False
                    pnlOutputShurui.Visible = False
                    JalnorexPanel1.Visible = False
                    JalnorexPanel2.Visible = False
                    btnAllSelect.Visible = False
                    btnAllClear.Visible = False
                    gpbGensenHokoku.Visible = False
                    gpbGensenOutputJun.Visible = False

                    '【クラウド】****源泉徴収票******* トップに出力情報欄を追加 ↓↓↓
                    pnlCloudKyuyoHeader.Visible = True
                    ' The output panel moves up by the value of DefaultSendMaxCount (50 pixels).
                    ' The six option groups below it move up 276 pixels, closing the gap left by
                    ' the hidden groups.
                    pnlOutput.Location = New Point(pnlOutput.Location.X, pnlOutput.Location.Y - DefaultSendMaxCount)
                    gpbGensenShiharaiKafusoku.Location = New Point(gpbGensenShiharaiKafusoku.Location.X, gpbGensenShiharaiKafusoku.Location.Y - 276)
                    gpbGensenFuyoKomokuOutput.Location = New Point(gpbGensenFuyoKomokuOutput.Location.X, gpbGensenFuyoKomokuOutput.Location.Y - 276)
                    gpbGensenJukyushaNumber.Location = New Point(gpbGensenJukyushaNumber.Location.X, gpbGensenJukyushaNumber.Location.Y - 276)
                    gpbGensenMuShikyuOutput.Location = New Point(gpbGensenMuShikyuOutput.Location.X, gpbGensenMuShikyuOutput.Location.Y - 276)
                    gpbInyoKbn.Location = New Point(gpbInyoKbn.Location.X, gpbInyoKbn.Location.Y - 276)
                    gpbKokaiDate.Location = New Point(gpbKokaiDate.Location.X, gpbKokaiDate.Location.Y - 276)
                    '【クラウド】****源泉徴収票******* トップに出力情報欄を追加 ↑↑↑

                    '一括のCSV出力のデータをクラウドに送信するプロパティ
                    IsPdfCloudUpload = True
                Else
                    '給与計算データ取込ボタンを非表示にする
                    pnlCloudKyuyoHeader.Visible = False
                    ' In local mode, the cloud header is hidden and the cloud-salary link panel is
                    ' shown instead. The publish date is hidden but still set below, so the F9
                    ' required check passes.
                    pnlCloudKyuyo.Visible = True

                    '公開日を非表示
                    gpbKokaiDate.Visible = False
                End If

                '公開日初期値
                txtKokaiDate.DBValue = DateTime.Now

                '呼び出し元FormID
                YobidasuMotoFormID = Me.Name

                ' 呼び出し元の画面タイプ設定：データ選択フォーム
                YobidasuMotoType = "10"

                ' 社員一覧グリッド物理設定
                SetShainListGrid()

                ' 帳票印刷設定再現
                SetPrintSetting()

            Catch ex As Exception
                ' Any failure while loading is only displayed. The form stays open with whatever
                ' state was reached, and the dialog is still closed by the outer Finally.
                NkyCommon.ShowExceptionMessage(ex)
                Exit Try
            End Try
        Finally
            progdlg.Close()
            progdlg.Dispose()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' 画面閉じる処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MyClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' 排他エラーの場合は終了
        If IsExclusionError = True Then
            ' Skipping the save on a lock error also avoids indexing the basic-info row of data
            ' that was never loaded.
            Exit Sub
        End If
        Try
            ' 帳票印刷設定を登録する
            SavePrintSetting()
        Catch ex As Exception
            ' A failed save is reported, but e.Cancel is left untouched, so the form still closes.
            NkyCommon.ShowExceptionMessage(ex)
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' F9 runs the output. Checks run in order and stop at the first failure: publish date, then
    ''' form code, then selection list, then whether any employee rows remain after filtering.
    ''' </summary>
    Private Sub frmNkyGensenOutput_F9KeyDown() Handles MyBase.F9KeyDown
        Try
            'エラー色クリア
            txtKokaiDate.ClearError()
            ' Error highlights from a previous F9 are cleared first, so only this run's failures
            ' stay marked.
            cboJigyoshoCodeFrom.ClearError()
            cboJigyoshoCodeTo.ClearError()
            cboBukaCodeFrom.ClearError()
            cboBukaCodeTo.ClearError()
            cboShainCodeFrom.ClearError()
            cboShainCodeTo.ClearError()

            ''必須項目チェック--------------------------
            If txtKokaiDate.DBValue Is DBNull.Value Then
                ' The publish date is required in both modes. In local mode the box is hidden and
                ' keeps the value set at load.
                txtKokaiDate.SetError()
                txtKokaiDate.Focus()
                UIUtil.ShowMessage(UserContext, "Nky_Err_KokaiDateRequired", "", "", "", "", "", "")
                Exit Sub
            End If

            '帳票種類が参照票の場合、様式コードの必須チェックをする
            If NullReplace.NStr(CType(cboOuputShiji.SelectedItem, ListItemBase).Value).TrimEnd = "1" Then
                ' Output-instruction value "1" (trailing spaces trimmed) requires
                ' ValidatedFormCode to pass. Value "2" below requires the selection list to pass
                ' ValidatedLstSentaku.
                If ValidatedFormCode() = False Then
                    Exit Sub
                End If
            End If

            '出力指示が選択指定の場合、選択の必須チェックをする
            If NullReplace.NStr(CType(cboOuputShiji.SelectedItem, ListItemBase).Value) = "2" Then

                If ValidatedLstSentaku() = False Then
                    Exit Sub
                End If
            End If

            ' Both New instances are replaced at once by the method results. Only the returned
            ' objects are used.
            Dim customInfo As New NkyGensenOutputCustomInfo()
            customInfo = createCustomInfoData()

            Dim outputShainInfo As New NkyShainInfoData()
            outputShainInfo = CheckOutData()
            ' Nothing comes back when selection mode finds no management IDs. An empty table means
            ' every row was filtered out. Both cases show the no-print-data message and end the
            ' handler through Exit Try.
            If outputShainInfo Is Nothing OrElse outputShainInfo.M_NkyShainInfo.Count = 0 Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Try
            End If

            'クラウド源泉徴収票でない場合
            If isCloud = False Then
                ' Local printing copies six tables into a new DataSet. The employee table here is
                ' the full recalculated table, not the filtered outputShainInfo. The chosen range,
                ' list and flags travel to the report in customInfo.
                Dim printShijiDataInfo As New PrintShijiDataInfo()
                Dim data As New DataSet
                data.Tables.Add(nkyGensenOutputResultData.CmmKomonsakiInfo.M_CmmKomonsakiInfo.Copy())
                data.Tables.Add(nkyGensenOutputResultData.NkyShainInfo.M_NkyShainInfo.Copy())
                data.Tables.Add(nkyGensenOutputResultData.NkyBasicInfo.M_NkyBasicInfo.Copy())
                data.Tables.Add(nkyGensenOutputResultData.NkyShainFuyosha.M_NkyShainFuyosha.Copy())
                data.Tables.Add(nkyGensenOutputResultData.NkyGensen.M_NkyGensen.Copy())
                data.Tables.Add(nkyGensenOutputResultData.NkyYakushoku.M_NkyYakushoku.Copy())
                ' The report is registered under the key NkyGensenEditControl, the same key
                ' SendGensenOutputData uses for its one-person prints.
                printShijiDataInfo.Add("NkyGensenEditControl", data, customInfo)

                ' 帳票印刷呼び出し
                ReportStartCallingAuto(printShijiDataInfo)
            Else
                'クラウド源泉徴収票の場合
                SendGensenOutputData(customInfo, outputShainInfo)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' クラウド側給与画面枠クリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub picCloudKyuyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCloudKyuyo.Click
        ' Clicking the cloud-salary frame opens the partner cloud site in a new browser, except
        ' for a client user working remotely.
        Try

            'リモート操作（顧問先ユーザーのみ）の場合は、クラウドの給与のﾘﾝｸを無効にする。
            '顧問先があるときだけクラウドの給与をクリックしても動作させる
            If UserContext.User.IsKomonsakiUser AndAlso AccessController.Instance.isRemote Then

                ' Return leaves the handler without opening anything, which matches the arrow
                ' cursor set at load.
                Return

            Else

                Dim GeneralGW As New YurikagoUtil

                ' The web menu context for the cloud site is fetched. Then the {groupID}
                ' placeholder in its auto-login URL is replaced with this client's group ID before
                ' ShowWeb opens it.
                Dim WebMenuContext As WebMenuContextData = GeneralGW.GetWebMenuContext(UserContext, YurikagoUtil.siteShuruiEnum.Cloud, "TsudoiSideMenu", "CloudKyuyoDirect")

                '提携先サイト情報の該当する認証情報内の置換文字列を変換する
                WebMenuContext.AutoLoginUrl = Replace(WebMenuContext.AutoLoginUrl, "{groupID}", NkyCommon.GetGroupID(UserContext))

                '提携先サイトを新ブラウザで表示する
                GeneralGW.ShowWeb(WebMenuContext, YurikagoUtil.siteShuruiEnum.Cloud)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            Exit Try
        End Try
    End Sub

#Region "印刷設定"

    ''' <summary>
    ''' 帳票印刷設定再現メソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetPrintSetting()
        ' The first basic-info row holds the saved options, so load fails here if that table is
        ' empty. Each Kbn equal to "0" checks the 0 option. Any other value, including an empty
        ' one, checks the 1 option.
        Dim drPrintSetting As NkyBasicInfoData.M_NkyBasicInfoRow = _
            nkyGensenOutputResultData.NkyBasicInfo.M_NkyBasicInfo(0)

        If drPrintSetting.GensenHokokuKbn.Equals("0") = True Then
            optGensenHokokuKbn0.Checked = True
        Else
            optGensenHokokuKbn1.Checked = True
        End If

        If drPrintSetting.GensenOutputJunKbn.Equals("0") = True Then
            '出力順序区分が「0:部課・社員コード順」の場合
            optGensenOutputJunKbn0.Checked = True
        Else
            optGensenOutputJunKbn1.Checked = True
        End If

        If drPrintSetting.GensenShiharaiKafusokuKbn.Equals("0") = True Then
            '過不足出力区分が「0:しない」の場合
            optGensenShiharaiKafusokuKbn0.Checked = True
        Else
            optGensenShiharaiKafusokuKbn1.Checked = True
        End If

        If drPrintSetting.GensenFuyoKomokuOutputKbn.Equals("0") = True Then
            '年調不要者の記載不要項目の出力区分が「0:しない」の場合
            optGensenFuyoKomokuOutputKbn0.Checked = True
        Else
            optGensenFuyoKomokuOutputKbn1.Checked = True
        End If

        If drPrintSetting.GensenJukyushaNumberKbn.Equals("0") = True Then
            '受給者番号出力区分が「0:しない」の場合
            optGensenJukyushaNumberKbn0.Checked = True
        Else
            optGensenJukyushaNumberKbn1.Checked = True
        End If

        If drPrintSetting.GensenMuShikyuOutputKbn.Equals("0") = True Then
            '支給金額が０円の社員を出力するか
            optGensenMuShikyuOutputKbn0.Checked = True
        Else
            optGensenMuShikyuOutputKbn1.Checked = True
        End If

        ' The two print-type combos are set from the stored values through SetComboxSelectItem.
        ' These two settings are saved back through the NGensen-prefixed properties.
        NkyCommon.SetComboxSelectItem(cboGensenAddressInyoKbn, drPrintSetting.GensenAddressInyoKbn)
        NkyCommon.SetComboxSelectItem(cboGensenNameInyoKbn, drPrintSetting.GensenNameInyoKbn)

        ' Only the local reference is cleared. The row stays in the shared table, where
        ' SavePrintSetting later edits it.
        drPrintSetting = Nothing
    End Sub

    ''' <summary>
    ''' 帳票印刷設定保存メソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SavePrintSetting()
        ' SetPrintSetting is reversed here: each option pair becomes "0" or "1" in the same first
        ' row. Then the whole NkyBasicInfo dataset is sent to SetPrintSettingData on the Nofusho
        ' input gateway.
        Dim drPrintSetting As NkyBasicInfoData.M_NkyBasicInfoRow = _
            nkyGensenOutputResultData.NkyBasicInfo.M_NkyBasicInfo(0)

        drPrintSetting.GensenHokokuKbn = If(optGensenHokokuKbn0.Checked = True, "0", "1")
        drPrintSetting.GensenOutputJunKbn = If(optGensenOutputJunKbn0.Checked = True, "0", "1")
        drPrintSetting.GensenShiharaiKafusokuKbn = If(optGensenShiharaiKafusokuKbn0.Checked = True, "0", "1")
        drPrintSetting.GensenFuyoKomokuOutputKbn = If(optGensenFuyoKomokuOutputKbn0.Checked = True, "0", "1")
        drPrintSetting.GensenJukyushaNumberKbn = If(optGensenJukyushaNumberKbn0.Checked = True, "0", "1")
        drPrintSetting.GensenMuShikyuOutputKbn = If(optGensenMuShikyuOutputKbn0.Checked = True, "0", "1")
        ' The combo values are taken without NStr. With no item selected, CType yields Nothing and
        ' reading Value throws, which MyClosing reports.
        drPrintSetting.NGensenAddressInyoKbn = CType(cboGensenAddressInyoKbn.SelectedItem, ListItemBase).Value
        drPrintSetting.NGensenNameInyoKbn = CType(cboGensenNameInyoKbn.SelectedItem, ListItemBase).Value

        Dim nkyNofushoInputBusinessLogicGW As New ServiceGateway.NkyNofushoInputBusinessLogicGW

        nkyNofushoInputBusinessLogicGW.SetPrintSettingData(UserContext, nkyGensenOutputResultData.NkyBasicInfo)
    End Sub

#End Region

#Region "渡すカスタムデータ"
    ''' <summary>
    ''' The option buttons and combos are turned into the NkyGensenOutputCustomInfo handed to the
    ''' report. It is used unchanged for every one-person print in cloud mode.
    ''' </summary>
    Private Function createCustomInfoData() As NkyGensenOutputCustomInfo
        Dim customInfo As New NkyGensenOutputCustomInfo

        '出力順序区分
        If optGensenOutputJunKbn0.Checked = True Then  '部課コード順にチェックが入っている場合 "0":部課コード・社員コード順
            ' Option 0 (department, then employee code) maps to ShozokuKbn. Any other state maps
            ' to ShainCodeJun.
            customInfo.OutputJunjoKbn = NkyGensenOutputCustomInfo.OutputJunjo.ShozokuKbn
        Else   '"1":に対応
            customInfo.OutputJunjoKbn = NkyGensenOutputCustomInfo.OutputJunjo.ShainCodeJun
        End If

        ' Each flag is True when its "1" option is checked, the same option SavePrintSetting
        ' stores as "1".
        customInfo.IsKafusokuOutput = optGensenShiharaiKafusokuKbn1.Checked    '"1"にチェックが入っている場合　True に対応

        customInfo.IsKisaiFuyoOutput = optGensenFuyoKomokuOutputKbn1.Checked

        customInfo.IsShiharaiNumberOutput = optGensenJukyushaNumberKbn1.Checked

        customInfo.IsShikyuNothingOutput = optGensenMuShikyuOutputKbn1.Checked

        '氏名印字区分
        customInfo.NameInyoKbn = NullReplace.NStr(CType(cboGensenNameInyoKbn.SelectedItem, ListItemBase).Value)
        '住所印字区分
        customInfo.AddressInyoKbn = NullReplace.NStr(CType(cboGensenAddressInyoKbn.SelectedItem, ListItemBase).Value)

        '出力指示
        If cboOuputShiji.SelectedIndex = 0 Then
            '全社員出力を選択する場合
            customInfo.OutputShiteiKbn = NkyGensenOutputCustomInfo.OutputShitei.All
        ElseIf cboOuputShiji.SelectedIndex = 1 Then
            '所属指定を選択する場合
            customInfo.OutputShiteiKbn = NkyGensenOutputCustomInfo.OutputShitei.Syozoku

            '事業所コード始まり
            customInfo.JigyoshoCodeFrom = Replace(cboJigyoshoCodeFrom.Value, "'", "''")
            ' Single quotes are doubled so the codes can sit inside quoted filter text, for
            ' example A'1 becomes A''1. Range mode reads Value here, while CheckOutData builds its
            ' own filter from Text.
            customInfo.JigyoshoCodeTo = Replace(cboJigyoshoCodeTo.Value, "'", "''")
            customInfo.BukaCodeFrom = Replace(cboBukaCodeFrom.Value, "'", "''")
            customInfo.BukaCodeTo = Replace(cboBukaCodeTo.Value, "'", "''")
            customInfo.ShainCodeFrom = Replace(cboShainCodeFrom.Value, "'", "''")
            customInfo.ShainCodeTo = Replace(cboShainCodeTo.Value, "'", "''")
        ElseIf cboOuputShiji.SelectedIndex = 2 Then
            '選択を選択する場合
            customInfo.OutputShiteiKbn = NkyGensenOutputCustomInfo.OutputShitei.Sentaku

            ' KanriIdList is set only when the list has items. An empty list leaves it at its
            ' default.
            Dim iCount As Integer = lstSentaku.Items.Count

            If iCount > 0 Then
                ' A VB array bound of iCount - 1 gives iCount slots. Three list items fill indices
                ' 0 to 2.
                Dim aryKanriIdList(iCount - 1) As String
                For i As Integer = 0 To iCount - 1
                    aryKanriIdList(i) = Replace(CStr(CType(lstSentaku.Items(i), ListItemBase).Value), "'", "''")
                Next
                customInfo.KanriIdList = aryKanriIdList
            End If

        End If

        ' CloudKyuyoOutputKbn is "0" when local mode links salaries, "1" when it does not, and "2"
        ' in cloud mode.
        If isCloud = False Then
            '社員情報給与連携
            If optCloudKyuyoYes.Checked = True Then  '"する"にチェックが入っている場合
                customInfo.CloudKyuyoOutputKbn = "0"   ' "0":する　に対応
            Else   '"しない"の場合
                customInfo.CloudKyuyoOutputKbn = "1"   ' "1":しない　に対応
            End If
        Else
            'クラウド源泉徴収票の場合
            customInfo.CloudKyuyoOutputKbn = "2"    ' "2":クラウド　に対応
        End If

        customInfo.OnceFlag = True

        '出力形式 
        If optGensenHokokuKbn1.Checked = True Then '受給者交付用（1人分）だったら1
            ' The one-person delivery option prints one slip per page. The other option prints
            ' two.
            customInfo.JyukyushaKofuMaxDataPerPage = 1
        Else  '違ったら2（デフォルト）
            customInfo.JyukyushaKofuMaxDataPerPage = 2
        End If

        customInfo.IsCloud = isCloud

        Return customInfo
    End Function

#End Region
#Region "チェック"

    ''' <summary>
    ''' 対象データを取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CheckOutData() As NkyShainInfoData
        ' The filter works on copies of the employee and withholding data, so rows removed here
        ' never leave the shared result data. It builds a DataTable.Select expression, applies it,
        ' and then drops employees with no payment if that option is set.
        Dim outputShainInfoData As New NkyShainInfoData
        Dim returnOutputShainInfoData As New NkyShainInfoData
        Dim gensenData As New NkyGensenData

        outputShainInfoData = nkyGensenOutputResultData.NkyShainInfo.Copy
        gensenData = nkyGensenOutputResultData.NkyGensen.Copy

        outputShainInfoData.Merge(nkyGensenOutputResultData.NkyShainInfo)
        gensenData.Merge(nkyGensenOutputResultData.NkyGensen)

        Dim Jyoken As String

        ' Jyoken starts as Nothing, which VB concatenation treats as empty. The first clause keeps
        ' employees with no retirement date or one on or after the start of the fiscal year, so
        ' anyone who retired earlier is excluded.
        Jyoken += String.Format(" (TaishokuYmd IS NULL OR '{0}' <= TaishokuYmd) ", UserContext.Komonsaki.FromJigyoNendo)

        If isCloud = False Then
            '社員情報給与連携
            If optCloudKyuyoYes.Checked = True Then  '"する"にチェックが入っている場合
            Else
                ' Local mode with "する" adds no condition, so all employees pass. Local "しない" keeps
                ' CloudKyuyoKbn 0 only. Cloud mode keeps CloudKyuyoKbn 1 only.
                Jyoken += " AND CloudKyuyoKbn = 0 "
            End If
        Else
            'クラウド源泉徴収票の場合
            Jyoken += " AND CloudKyuyoKbn = 1 "
        End If

        '出力指示
        If cboOuputShiji.SelectedIndex <> 0 Then
            ' For selection mode, the IDs are joined with OR inside one group. IDs A and B give "
            ' AND ( KanriID = 'A' OR  KanriID = 'B' ) ".
            If cboOuputShiji.SelectedIndex = 2 Then

                '選択を選択する場合
                Dim aryKanriID As String() = GetKanriID()

                If aryKanriID Is Nothing Then
                    ' Returning Nothing makes F9 show the no-print-data message.
                    Return Nothing
                End If

                Dim i As Integer = 0
                Jyoken += " AND ("
                For Each Value As String In aryKanriID
                    If i > 0 Then
                        Jyoken += " OR "
                    End If
                    Jyoken += " KanriID = '" & Value & "'"
                    i = i + 1
                Next
                Jyoken += " ) "

            ElseIf cboOuputShiji.SelectedIndex = 1 Then
                '所属を選択する場合
                '事業所コード始まり
                If Trim(cboJigyoshoCodeFrom.Text) <> "" Then
                    ' Each non-blank bound adds a string comparison, trimmed after quote-doubling.
                    ' DataTable compares strings as text, so code "10" sorts before "9". A blank
                    ' bound leaves that side of the range open.
                    Dim JigyoshoCodeFrom As String = Replace(cboJigyoshoCodeFrom.Text, "'", "''")
                    Jyoken = Jyoken & " AND JigyoshoCode >= '" & Trim(JigyoshoCodeFrom) & "'"
                End If

                '事業所コード終わり
                If Trim(cboJigyoshoCodeTo.Text) <> "" Then
                    Dim JigyoshoCodeTo As String = Replace(cboJigyoshoCodeTo.Text, "'", "''")
                    Jyoken = Jyoken & " AND JigyoshoCode <= '" & Trim(JigyoshoCodeTo) & "'"
                End If

                '部課コード始まり
                If Trim(cboBukaCodeFrom.Text) <> "" Then
                    Dim BukaCodeFrom As String = Replace(cboBukaCodeFrom.Text, "'", "''")
                    Jyoken = Jyoken & " AND BukaCode >= '" & Trim(BukaCodeFrom) & "'"
                End If

                '部課コード終わり
                If Trim(cboBukaCodeTo.Text) <> "" Then
                    Dim BukaCodeTo As String = Replace(cboBukaCodeTo.Text, "'", "''")
                    Jyoken = Jyoken & " AND BukaCode <= '" & Trim(BukaCodeTo) & "'"
                End If

                '社員ID始まり
                If Trim(cboShainCodeFrom.Text) <> "" Then
                    Dim ShainCodeFrom As String = Replace(cboShainCodeFrom.Text, "'", "''")
                    Jyoken = Jyoken & " AND ShainCode >= '" & Trim(ShainCodeFrom) & "'"
                End If

                '社員ID終わり
                If Trim(cboShainCodeTo.Text) <> "" Then
                    Dim ShainCodeTo As String = Replace(cboShainCodeTo.Text, "'", "''")
                    Jyoken = Jyoken & " AND ShainCode <= '" & Trim(ShainCodeTo) & "'"
                End If
            End If
        End If

        ' Select applies the whole expression at once. The result is cast to the typed row array
        ' so the ID and name columns can be read directly.
        Dim arrShainInfo As Object = outputShainInfoData.M_NkyShainInfo.Select(Jyoken)
        Dim arrShainInfoTemp As NkyShainInfoData.M_NkyShainInfoRow() = CType(arrShainInfo, NkyShainInfoData.M_NkyShainInfoRow())

        ' Clone gives an empty table with the same schema to collect the kept rows.
        Dim tblShainInfoTemp As DataTable = outputShainInfoData.M_NkyShainInfo.Clone

        For i As Integer = 0 To arrShainInfoTemp.Length - 1
            ' 支給が無い社員を出力しない場合
            If optGensenMuShikyuOutputKbn0.Checked = True Then

                ' When zero-payment employees are excluded, a row is kept only if its withholding
                ' row exists and ShiharaiKingaku is above 0. A missing row, or a payment of 0,
                ' drops the employee. Otherwise every selected row is kept.
                Dim gensenRow As NkyGensenData.M_NkyGensenRow = gensenData.M_NkyGensen.FindByJimushoIDNaibuIDKanriID( _
                                                                 arrShainInfoTemp(i).JimushoID, _
                                                                 arrShainInfoTemp(i).NaibuID, _
                                                                 arrShainInfoTemp(i).KanriID)
                If gensenRow IsNot Nothing Then
                    If 0 < gensenRow.ShiharaiKingaku Then
                        tblShainInfoTemp.ImportRow(arrShainInfoTemp(i))
                    End If
                End If
            Else
                tblShainInfoTemp.ImportRow(arrShainInfoTemp(i))
            End If
        Next
        ' The copy's table is emptied and refilled with the kept rows. The returned dataset is
        ' that copy, not the shared data.
        outputShainInfoData.M_NkyShainInfo.Clear()
        outputShainInfoData.M_NkyShainInfo.Merge(tblShainInfoTemp)

        Return outputShainInfoData
    End Function
#End Region

#Region "クラウド源泉"

    ''' <summary>
    ''' For each filtered employee, this prints a one-person slip, reads the PDF from filePath and
    ''' wraps it with the employee's data. The wrapped slips are grouped into batches of at most
    ''' maxNenPdfCount. Each batch goes to setNenPdf, problem employees are listed, and SetPublicKbn
    ''' then marks the year as published.
    ''' </summary>
    Private Sub SendGensenOutputData(ByVal nkyGensenOutputCustomInfo As NkyGensenOutputCustomInfo, _
                                     ByVal outputNkyShainInfoData As NkyShainInfoData)

        Dim gensen As Decimal = 0

        ' The PDF path is fixed per client under the roaming application-data folder. The same
        ' file is read after every print call.
        Dim filePath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
            & "\JalnorexSoftware\ePAP\Temp\Work\" & UserContext.Komonsaki.KomonsakiID & "\Nky\UpLoadPdf.pdf"

        Dim service As New CloudServiceService
        Try
            'クラウドログインユーザーID取得
            Dim hirobaLoginData As HirobaLoginData = NkyCommon.GetHirobaLoginData(UserContext)
            '未認証の場合は何もしない
            If hirobaLoginData Is Nothing Then
                ' Without cloud login data, the method returns silently and the user gets no
                ' message.
                Exit Sub
            End If

            Dim groupId As String = NkyCommon.GetGroupID(UserContext)

            service = NkyCommon.CloudServiceSetting(service)

            Dim maxNenPdfCount As Integer
            Dim NenPdfCount As Integer
            Dim totalCount As Integer
            Dim flg As Boolean

            ' MaxNenPdfCount is read from the SystemInfo registry section. A value of 0, or one
            ' that NInt turns into 0, falls back to DefaultSendMaxCount (50).
            If NullReplace.NInt(RegUtil.GetSettingInteger("MaxNenPdfCount", "SystemInfo")) = 0 Then
                maxNenPdfCount = DefaultSendMaxCount
            Else
                maxNenPdfCount = RegUtil.GetSettingInteger("MaxNenPdfCount", "SystemInfo")
            End If

            'カウント設定　問い合わせデータごとにカウント
            totalCount = 1
            ' totalCount numbers employees from 1 across the whole run. NenPdfCount is the
            ' position inside the current batch. flg forces a batch to be created on the first
            ' employee.
            NenPdfCount = 1
            flg = True
            Dim commentInfoList As New List(Of nenPdfData)
            Dim dataInfoList As New List(Of nenPdf)
            Dim setNenPdfDataResult As New nenPdfData
            Dim setResultData As New net.essamcloud.www.resultData
            '年込捨データ用変数
            Dim setnenPdfData As nenPdfData
            Dim outputDataInfo As New DataSet()

            outputDataInfo.Tables.Add(nkyGensenOutputResultData.CmmKomonsakiInfo.M_CmmKomonsakiInfo.Copy())
            ' The employee table is added as an empty Clone and refilled with a single row before
            ' each print, so each report holds one person. The other five tables are full copies.
            outputDataInfo.Tables.Add(nkyGensenOutputResultData.NkyShainInfo.M_NkyShainInfo.Clone())
            outputDataInfo.Tables.Add(nkyGensenOutputResultData.NkyBasicInfo.M_NkyBasicInfo.Copy())
            outputDataInfo.Tables.Add(nkyGensenOutputResultData.NkyShainFuyosha.M_NkyShainFuyosha.Copy())
            outputDataInfo.Tables.Add(nkyGensenOutputResultData.NkyGensen.M_NkyGensen.Copy())
            outputDataInfo.Tables.Add(nkyGensenOutputResultData.NkyYakushoku.M_NkyYakushoku.Copy())

            Dim progDlg As New JalnorexProgressDialog2
            Try
                progDlg.Title = "出力中"
                progDlg.Maximum = outputNkyShainInfoData.M_NkyShainInfo.Count
                progDlg.Message = "ただ今、処理をおこなっています。" & vbCrLf & "しばらくお待ちください．．．"
                progDlg.Tani = "人目"
                progDlg.Show(Me)

                For Each changeData As NkyShainInfoData.M_NkyShainInfoRow In outputNkyShainInfoData.M_NkyShainInfo
                    Dim nkyShainInfoData As NkyShainInfoData = New NkyShainInfoData()
                    nkyShainInfoData.M_NkyShainInfo.ImportRow(changeData)

                    '** Nullだったら0をいれる。
                    Dim gensenrow As NkyGensenData.M_NkyGensenRow = nkyGensenOutputResultData.NkyGensen.M_NkyGensen.FindByJimushoIDNaibuIDKanriID( _
                     changeData.JimushoID, _
                     changeData.NaibuID, _
                     changeData.KanriID)

                    ' A missing withholding row sends a withholding amount of 0.
                    If gensenrow IsNot Nothing Then
                        gensen = gensenrow.GensenChoshuZei
                    Else
                        gensen = 0
                    End If

                    '年込捨データ
                    If flg = True OrElse maxNenPdfCount < NenPdfCount Then
                        setnenPdfData = New nenPdfData
                        setnenPdfData.groupID = groupId
                        setnenPdfData.nen = UserContext.Komonsaki.FromJigyoNendo.Year
                        setnenPdfData.nenSpecified = True
                        setnenPdfData.publicDate = txtKokaiDate.Value
                        setnenPdfData.publicDateSpecified = True
                        ' The same list is cleared and reused for each batch. This works because
                        ' each batch took its own array through ToArray when it was closed.
                        dataInfoList.Clear()
                        flg = False
                        NenPdfCount = 1
                    End If

                    progDlg.Value += 1

                    '印刷処理
                    Dim printShijiDataInfo As New PrintShijiDataInfo()

                    '1件分のデータを作る
                    outputDataInfo.Tables("M_NkyShainInfo").Clear()
                    ' Only this employee's row goes into the shared print DataSet, which keeps its
                    ' other tables across iterations.
                    outputDataInfo.Tables("M_NkyShainInfo").Merge(nkyShainInfoData.M_NkyShainInfo.Copy())

                    printShijiDataInfo.Add("NkyGensenEditControl", outputDataInfo, nkyGensenOutputCustomInfo)
                    ' 帳票印刷呼び出し
                    ReportStartCallingAuto(printShijiDataInfo)
                    ' IsPersonalInfoOutput is set False after each print. The inner Finally sets
                    ' it back to True whatever happens.
                    IsPersonalInfoOutput = False

                    Dim setNenPdf As New nenPdf
                    setNenPdf.employeeCD = changeData.ShainCode
                    setNenPdf.employeeName = changeData.ShainName
                    ' The furigana is converted to full-width hiragana, so half-width katakana
                    ' readings are sent as hiragana.
                    setNenPdf.employeeRuby = StrConv(changeData.ShainNameFurigana, VbStrConv.Wide Or VbStrConv.Hiragana, 0)
                    setNenPdf.gensenGaku = gensen
                    setNenPdf.gensenGakuSpecified = True
                    '退職日を引き渡す
                    If Not changeData.IsTaishokuYmdNull Then
                        setNenPdf.retireDate = changeData.TaishokuYmd
                        setNenPdf.retireDateSpecified = True
                    Else
                        setNenPdf.retireDateSpecified = False
                    End If
                    'ノーチェック等のステータスを渡す
                    setNenPdf.nenchoResultKbn = changeData.NenchoCalcResultKbn
                    setNenPdf.nenchoResultKbnSpecified = True
                    ' ReadAllBytes takes whatever file is at filePath after the print call. If it
                    ' is missing, the exception stops the whole run before anything is sent.
                    setNenPdf.pdf = System.IO.File.ReadAllBytes(filePath)
                    dataInfoList.Add(setNenPdf)

                    '指定人数オーバー、総数オーバーの場合はデータを担ぐ
                    If maxNenPdfCount = NenPdfCount OrElse totalCount = outputNkyShainInfoData.M_NkyShainInfo.Count Then
                        setnenPdfData.data = dataInfoList.ToArray
                        commentInfoList.Add(setnenPdfData)
                    End If

                    totalCount += 1
                    NenPdfCount += 1
                    ' Cancelling during building exits the method. No batch is sent and
                    ' SetPublicKbn is not called, and the Finally blocks still run.
                    If progDlg.IsCancel Then
                        Exit Sub
                    End If
                Next

                ' Cancel is disabled once sending starts, so every built batch is sent.
                progDlg.CancelButtonEnabled = False

                'メッセージ用
                Dim outErrMsg As New List(Of String)
                Dim tempErrMsg As String
                For Each setData In commentInfoList
                    setNenPdfDataResult = service.setNenPdf(hirobaLoginData.HirobaUserID, _
                                                                       hirobaLoginData.HirobaPassword, _
                                                                       setData)

                    ' Each employee the service returns in data becomes one message line with its
                    ' errMsg.
                    If setNenPdfDataResult IsNot Nothing AndAlso setNenPdfDataResult.data IsNot Nothing Then

                        For Each tempSetData As nenPdf In setNenPdfDataResult.data
                            ' The name is padded with spaces to 30 Shift_JIS bytes, where a
                            ' full-width character counts as 2. A four-character full-width name
                            ' (8 bytes) gets 22 spaces. The employee code is padded to 6
                            ' characters.
                            tempErrMsg = tempSetData.employeeName _
                                & New String(" "c, Math.Max(0, 30 - System.Text.Encoding.GetEncoding( _
                                                                    "Shift_JIS").GetByteCount(tempSetData.employeeName)))

                            outErrMsg.Add(String.Format("　{0}：{1}　{2}", tempSetData.employeeCD.PadRight(6), tempErrMsg, tempSetData.errMsg))
                        Next
                    End If
                Next

                'クラウド側に送信したデータの内、年調不要と判定された社員が存在する場合
                If 0 < outErrMsg.Count Then
                    'クラウド側で人数制限に引っかかった社員は無視
                    UIUtil.ShowBigMessage(UserContext, "Nky_Err_CloudKyuyoDataSoshin", "meisai", "給与所得の源泉徴収票", "errShain", String.Join(vbNewLine, outErrMsg.ToArray), "", "")
                End If

                '給与所得の源泉徴収票は帳票印刷した時点で「これで作成完了」とする。そのため全PDFを送信したら送信済みの状態にする
                setResultData = service.SetPublicKbn(hirobaLoginData.HirobaUserID, _
                                                     hirobaLoginData.HirobaPassword, _
                                                     groupId, UserContext.Komonsaki.FromJigyoNendo.Year, _
                                                     True)
                ' The dialog is closed before the result messages appear. Setting it to Nothing
                ' stops the Finally from closing it again.
                progDlg.Close()
                progDlg.Dispose()
                progDlg = Nothing

                ' Return code "00" counts as success. The completion message appears only if fewer
                ' employees were reported than were output, so 3 sent with 3 reported shows only
                ' the error list. Any other code shows returnMsg.
                If setResultData.returnCD.Equals("00") Then
                    If outErrMsg.Count < outputNkyShainInfoData.M_NkyShainInfo.Count Then
                        UIUtil.ShowMessage(UserContext, "Nky_Inf_ShoriEnd", "", "", "", "", "", "")
                    End If
                Else
                    UIUtil.ShowErrorMessage(setResultData.returnMsg, MessageBoxButtons.OK, MessageBoxIcon.Error, False)
                End If


            Catch ex As Exception
                ' Print, file and service errors are shown here, and the Finally restores
                ' IsPersonalInfoOutput and closes the dialog.
                NkyCommon.ShowExceptionMessage(ex)
                Exit Try
            Finally
                IsPersonalInfoOutput = True
                If progDlg IsNot Nothing Then
                    progDlg.Close()
                    progDlg.Dispose()
                    progDlg = Nothing
                End If
            End Try

        Catch ex As Exception
            ' The outer catch reports failures before the dialog exists, such as login lookup or
            ' service setup.
            NkyCommon.ShowExceptionMessage(ex)
            Exit Try
        Finally
            service = Nothing
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' 計算処理用のDataSetを作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetToDataSetForCalc() As DataSet
        ' The nine tables are merged into one DataSet for Calc. The load step reads M_NkyShainInfo
        ' and M_NkyGensen back out of its result by name.
        Dim calcSet As New DataSet
        calcSet.Merge(nkyGensenOutputResultData.NkyShainHaigusha.M_NkyShainHaigusha.Copy)
        calcSet.Merge(nkyGensenOutputResultData.NkyShainFuyosha.M_NkyShainFuyosha.Copy)
        calcSet.Merge(nkyGensenOutputResultData.NkyShainFuyoNinzu.M_NkyShainFuyoNinzu.Copy)
        calcSet.Merge(nkyGensenOutputResultData.NkyKyuyoMeisai.T_NkyKyuyoMeisai.Copy)
        calcSet.Merge(nkyGensenOutputResultData.NkyKyuyoMeisaiKojo.T_NkyKyuyoMeisaiKojo.Copy)
        calcSet.Merge(nkyGensenOutputResultData.NkyShoyoMeisai.T_NkyShoyoMeisai.Copy)
        calcSet.Merge(nkyGensenOutputResultData.NkyShoyoMeisaiKojo.T_NkyShoyoMeisaiKojo.Copy)
        calcSet.Merge(nkyGensenOutputResultData.NkyShainInfo.M_NkyShainInfo.Copy)
        calcSet.Merge(nkyGensenOutputResultData.NkyGensen.M_NkyGensen.Copy)
        Return calcSet
    End Function

End Class
