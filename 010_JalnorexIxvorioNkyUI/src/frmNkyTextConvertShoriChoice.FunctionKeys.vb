' Drives a form that converts payroll data between the database and external spreadsheet or CSV
' files, in either direction. On load it takes an exclusive lock, which the Closing handler
' releases. Init then fills the data-list combo and decides whether the SF5 key is offered. The
' confirm button and F10 share one path. In output mode it fetches item definitions and data rows,
' maps codes to names, trims spaces and saves. In input mode it matches each read row to an
' employee, builds update rows per item and period, and writes them with SetInput.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyTextConvertShoriChoice
    Inherits frmNkyOutputBase

    ' Excel の最大行数（65536行）
    ' ※注 Excel 2007 は 1,048,576 行
    ' Excel の最大列数（256列)

#Region "フォーム初期処理"

    ''' <summary>
    ''' フォーム初期処理
    ''' </summary>
    ''' <remarks>フォームロード時処理</remarks>
    Private Sub frmNkyTextConvertShoriChoice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WaitMessage As New Jalnorex.Ixvorio.Framework.UI.JalnorexProgressDialog
        ' The wait dialog is shown modelessly, so ExclusionRegist and Init run while it is
        ' visible, and Finally closes it on success and failure alike.
        Try

            WaitMessage.UseWaitMessage = True
            WaitMessage.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            WaitMessage.Show(Me)

            ' 排他制御
            ExclusionRegist()

            ' 初期処理
            Init()

        Catch ex As Exception
            ' Init rethrows its exceptions, so a failure while loading the initial data lists is
            ' reported here rather than inside Init.
            ShowExceptionMessage(ex)
        Finally
            WaitMessage.Close()
            WaitMessage.Dispose()
        End Try

    End Sub

#End Region

#Region "コントロールクリックイベント処理"

    ''' <summary>
    ''' 処理選択のClickイベント
    ''' </summary>
    Private Sub optShoriChoice1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optShoriChoice1.CheckedChanged
        Try
            ' Exactly one of the output and input group boxes is visible, depending on whether
            ' optShoriChoice1 is checked.
            If (optShoriChoice1.Checked = True) Then
                gpbOuput.Visible = True
                gpbInput.Visible = False
            Else
                gpbOuput.Visible = False
                gpbInput.Visible = True
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub
    ''' <summary>
    ''' 項目設定の押下イベント
    ''' </summary>
    Private Sub btnItemSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemSelect.Click
        Try
            ' Calls the F6 handler directly, so the button and the function key run the same code.
            frmNkyTextConvertShoriChoice_F6KeyDown()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 参照の押下イベント
    ''' </summary>
    Private Sub btnSansho_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSansho.Click

        Dim menuOpen As JalnorexOpenFileDialog
        Dim savePath As String
        Dim folderSetting As FwkFolderSettingLogicGW
        Dim fileDialog As System.Windows.Forms.OpenFileDialog
        Try
            folderSetting = New FwkFolderSettingLogicGW
            ' The start folder is the configured "ExportFolderPath" plus a subfolder named after
            ' the current KomonsakiID, joined with a backslash.
            savePath = folderSetting.GetFolderPath(UserContext, "ExportFolderPath") & "\" & _
                        UserContext.Komonsaki.KomonsakiID

            '顧問先ユーザで遠隔操作の場合
            If UserContext.User.IsKomonsakiUser AndAlso AccessController.Instance.isRemote Then
                ' Client users working remotely get the framework's own open-file dialog. Everyone
                ' else gets the standard one below. Both receive the same folder and filter.
                menuOpen = New JalnorexOpenFileDialog()

                menuOpen.InitialDirectory = savePath

                ' The file filter follows the format choice: optFormatChoice1 offers xls/xlsx
                ' files, and anything else offers csv. An all-files entry is always included.
                If (optFormatChoice1.Checked = True) Then
                    menuOpen.Filter = "Microsoft Office Excel ブック (*.xls;*.xlsx)|*.xls;*.xlsx|すべてのファイル (*.*)|*.*"
                Else
                    menuOpen.Filter = "CSV (カンマ区切り) (*.csv)|*.csv|すべてのファイル (*.*)|*.*"
                End If

                ' The text box changes only when the user confirms with OK. Cancel leaves the
                ' previous path in place.
                If menuOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    txtTorikomuMotoFile.Text = menuOpen.FileName
                End If
            Else

                fileDialog = New System.Windows.Forms.OpenFileDialog()

                fileDialog.InitialDirectory = savePath

                If (optFormatChoice1.Checked = True) Then
                    fileDialog.Filter = "Microsoft Office Excel ブック (*.xls;*.xlsx)|*.xls;*.xlsx|すべてのファイル (*.*)|*.*"
                Else
                    fileDialog.Filter = "CSV (カンマ区切り) (*.csv)|*.csv|すべてのファイル (*.*)|*.*"
                End If

                If fileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtTorikomuMotoFile.Text = fileDialog.FileName
                End If
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            ' Only one of the two dialogs is ever created, so each is disposed only if it was
            ' assigned.
            If fileDialog IsNot Nothing Then
                fileDialog.Dispose()
            End If
            If menuOpen IsNot Nothing Then
                menuOpen.Dispose()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' 確定の押下イベント
    ''' </summary>
    Private Sub btnAffirmation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAffirmation.Click

        Try
            ' Calls the F10 handler directly, so the button and the function key run the same
            ' code.
            frmNkyTextConvertShoriChoice_F10KeyDown()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "F-キー押下イベント処理"

    ''' <summary>
    ''' F6キー押下時処理
    ''' </summary>
    ''' <remarks>項目設定押下時処理</remarks>
    Private Sub frmNkyTextConvertShoriChoice_F6KeyDown() Handles Me.F6KeyDown

        Dim objPickupSettingDetail As FormBase
        Dim objPickupSetting As NkyTextConvertShoriChoiceDataFolder

        Try

            ' This folder object carries the chosen data list into the pickup-setting dialog and
            ' then back into Init through DataHolder.
            objPickupSetting = New NkyTextConvertShoriChoiceDataFolder

            ' 選択されているデータリストID
            If Me.cboDataList.SelectedItem IsNot Nothing Then
                ' If nothing is selected, DataListID keeps the folder's default value.
                objPickupSetting.DataListID = DirectCast(Me.cboDataList.SelectedItem.Value, Integer)
            End If

            ' 項目設定画面を表示
            objPickupSettingDetail = New frmNkyTextConvertPickupSetting
            ' Shown modally, so the lines below run only after the pickup-setting dialog closes.
            FormController.Instance.ShowDialog(objPickupSettingDetail, Me, objPickupSetting)

            ' Init reads DataHolder to decide which data list to reselect, so this must be
            ' assigned before Init is called.
            Me.DataHolder = objPickupSetting

            ' 画面を初期化
            Init()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            ' Only the local reference is cleared. DataHolder still holds the folder.
            objPickupSetting = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' F10キー押下時処理
    ''' </summary>
    ''' <remarks>実行条件指定画面の確定時処理</remarks>
    Private Sub frmNkyTextConvertShoriChoice_F10KeyDown() Handles Me.F10KeyDown

        ' The wait dialog is closed early on several paths before a message or Save, and closed
        ' again in Finally.
        Dim WaitMessage As New Jalnorex.Ixvorio.Framework.UI.JalnorexProgressDialog
        Dim objFwkMessageLogic As FwkMessageInfoLogicGW
        Dim objNkyTextConvertShoriChoiceGW As NkyTextConvertShoriChoiceBusinessLogicGW
        Dim codeColIndex As Integer

        Try
            WaitMessage.UseWaitMessage = True
            WaitMessage.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            WaitMessage.Show(Me)


            ' Both objects are recreated on every run, because Init and earlier runs of this
            ' method dispose mDS and set mParams to Nothing.
            mDS = New NkyTextConvertShoriChoiceResultData
            mParams = New NkyTextConvertShoriChoiceParamData

            ' メッセージ取得GW初期化
            objFwkMessageLogic = New FwkMessageInfoLogicGW

            ' パラメータを取得
            If Not CheckParams() Then
                ' Exit Sub still runs Finally, so the wait dialog is closed and mDS is disposed.
                Exit Sub
            End If

            ' GWインスタンス生成
            objNkyTextConvertShoriChoiceGW = New NkyTextConvertShoriChoiceBusinessLogicGW()

            ' Item definitions for the selected data list are fetched first, because every later
            ' step, in both modes, is driven by this item table.
            mDS.NkyTextConvertShoriChoiceItemData = objNkyTextConvertShoriChoiceGW.GetItem(UserContext, mParams).NkyTextConvertShoriChoiceItemData

            '[出力順指定]が連番指定の場合、対象項目の選択数のチェックを行う
            If ("2".Equals(NStr(cboOuputShiji.SelectedItem.Value))) AndAlso (lstSentaku.Items.Count = 0) Then
                ' Output order value "2" needs at least one entry in lstSentaku. An empty list
                ' stops the run before any data is read.
                Call UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            ' A data list with no items is rejected: the combo is marked in error and gets focus
            ' once the user acknowledges the message.
            If (mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem.Count = 0) Then
                cboDataList.SetError()
                If UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertDataMeisaiRequired", "", "", "", "", "", "").Equals(System.Windows.Forms.DialogResult.OK) Then
                    cboDataList.Focus()
                End If
                Exit Sub
            End If

            ' 取込先が「Excelファイル」かつ、取込項目数がExcelの限界列[256列]を超える場合 
            If optFormatChoice1.Checked = True AndAlso objNkyTextConvertShoriChoiceGW.GetItemCount(UserContext, mParams, mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem) > EXCEL_MAX_COL Then
                ' When the spreadsheet format is chosen and the item count exceeds EXCEL_MAX_COL,
                ' the user is asked to confirm. OK continues, and in input mode the column loop
                ' below then stops at the column limit. Cancel aborts.
                Dim msg As String = objFwkMessageLogic.GetMessageInfo(UserContext, "Nky_Con_ConvertExcelColumnOver", "", "", "", "", "", "").MessageContents
                If UIUtil.ShowConfirmMessage(msg, System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Question, False).Equals(System.Windows.Forms.DialogResult.Cancel) Then
                    Exit Sub
                End If
            End If

            ' Checked means output (database to file). Unchecked means input (file to database).
            If (optShoriChoice1.Checked = True) Then
                ' 対象データの抽出
                mDS.NkyTextConvertShoriChoiceData = objNkyTextConvertShoriChoiceGW.GetOutput(UserContext, mParams, mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem).NkyTextConvertShoriChoiceData

                ' If no data rows are extracted, the user is told and nothing is saved.
                If (mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice.Count = 0) Then
                    Call UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertDataNotExist", "", "", "", "", "", "")
                    Exit Sub
                End If

                ' 取込先が「Excelファイル」かつ、出力行数が限界行数を超える場合　Mesdage「Nky_Con_ConvertExcelRowOver」を表示し Yes なら処理続行、Noなら中断。
                If optFormatChoice1.Checked = True AndAlso mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice.Count > EXCEL_MAX_ROW Then
                    ' The row-limit check applies only to the spreadsheet format. Going past
                    ' EXCEL_MAX_ROW asks for confirmation, and Cancel aborts.
                    Dim msg As String = objFwkMessageLogic.GetMessageInfo(UserContext, "Nky_Con_ConvertExcelRowOver", "", "", "", "", "", "").MessageContents
                    If UIUtil.ShowConfirmMessage(msg, System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Question, False).Equals(System.Windows.Forms.DialogResult.Cancel) Then
                        Exit Sub
                    End If
                End If

                ' データ出力を行う場合、処理対象のデータの値をコード値から名称に置換する
                objNkyTextConvertShoriChoiceGW.SetCodeToValue(UserContext, mParams, mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem, mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice)

                ' 出力前の空白除去処理
                objNkyTextConvertShoriChoiceGW.OutputDataRemoveSpace(UserContext, mParams, mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem, mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice)

                ' The wait dialog is closed here, before Save, instead of being left open until
                ' Finally.
                WaitMessage.Close()
                WaitMessage.Dispose()

                '印刷
                Call Save()
            Else
                ' 住基ID設定に応じて
                codeColIndex = GetShainCodeColumnNo()
                ' A value of -1 means no column holds the employee code. Rows could not be matched
                ' to employees, so the import stops.
                If codeColIndex = -1 Then
                    ' 社員コードがない場合、アラートを出す
                    Call UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertShainCodeRequired", "", "", "", "", "", "")
                    Exit Sub
                End If

                ' データの読込チェック
                If Load() = False Then
                    ' The loop below walks mDS.NkyTextConvertShoriChoiceData, which this branch
                    ' does not fill itself, and it runs only when Load succeeds.
                    Exit Sub
                End If

                ' 給与明細賞与を退避させる
                Dim mKyuyoMeisaiShikyu As NkyKyuyoMeisaiShikyuData
                ' This table is fetched once, before the row loop, and is queried in memory for
                ' each employee and month when the extra payment row is decided.
                mKyuyoMeisaiShikyu = objNkyTextConvertShoriChoiceGW.GetKyuyoMeisaiShikyu(Me.UserContext)

                ' 入力データをクリア
                mDS.NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdate.Clear()

                ' ArrList collects per-row error messages. intSeq is the zero-based index of the
                ' data row, passed to CheckItemValue.
                Dim ArrList As New System.Collections.ArrayList()
                Dim intSeq As Integer = 0

                ' Each data row is one employee. Its values are read by column position, in the
                ' same order as the item table.
                For Each rowData As NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice
                    Dim strSearchText As String = String.Empty
                    ' A DBNull code becomes an empty search string rather than causing a cast
                    ' failure.
                    If Not rowData(codeColIndex).Equals(DBNull.Value) Then
                        strSearchText = DirectCast(rowData(codeColIndex), String)
                    End If

                    ' 社員検索
                    mDS.NkyShainInfoData = objNkyTextConvertShoriChoiceGW.GetShainInfo(Me.UserContext, strSearchText).NkyShainInfoData

                    ' An unmatched employee adds a message and creates no update rows, but intSeq
                    ' still advances for that row.
                    If mDS.NkyShainInfoData.M_NkyShainInfo.Count = 0 Then
                        ' 社員が見つからない場合はメッセージを作成
                        ArrList.Add(objFwkMessageLogic.GetMessageInfo(Me.UserContext, "Nky_Err_ConvertShainCodeNotExist", "ShainCode", strSearchText, "", "", "", ""))
                    Else

                        ' 行をコピーしてから入力エリアを上書き
                        Dim counterCntr As Integer = 0
                        ' IsTsukinKbnMsg is reset for each matched employee before that employee's
                        ' items are processed.
                        IsTsukinKbnMsg = False
                        ' counterCntr is the column being read in rowData. It starts at 0 for each
                        ' employee and moves forward across items and periods.
                        For Each rowItem As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow In mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem
                            ' The loop below runs from 0 to periodCount inclusive, so each item
                            ' takes periodCount + 1 columns. For example, periodCount 2 with
                            ' KyuyoMonthFrom 4 yields months 4, 5 and 6.
                            Dim periodCount As Integer = objNkyTextConvertShoriChoiceGW.GetItemCount(UserContext, mParams, rowItem.DataKoumokuKbn.Substring(0, 1))
                            Dim periodCntr As Integer
                            ' 取り込み期間分ループ
                            For periodCntr = 0 To periodCount Step 1
                                ' 賞与明細に１つ以上のデータがあれば賞与データの行を作る
                                Dim shoyoCntr As Boolean = False
                                ' The extra payment row is made only when exactly one matching row
                                ' exists for this month and KanriID. The Select filter's month is
                                ' KyuyoMonthFrom plus the period offset.
                                If rowItem.DataKoumokuKbn.Equals("33") _
                                    AndAlso rowItem.DataKoumokuID = 2 _
                                    AndAlso rowItem.DataSubKoumokuID = 0 _
                                    AndAlso mKyuyoMeisaiShikyu.T_NkyKyuyoMeisaiShikyu.Select(String.Format("Tsuki = {0} AND KanriID = {1} AND KoumokuZokuseiCode = '002' AND KoumokuSetteichiKbn = 1", mParams.KyuyoMonthFrom + periodCntr, mDS.NkyShainInfoData.M_NkyShainInfo(0).KanriID)).Length = 1 Then
                                    shoyoCntr = True
                                End If

                                Dim tokuteiCntr As Boolean = False
                                ' Item "01"/34/0 is skipped when the basic-info flag
                                ' m_TokuteiTekiyoJigyoshoKbn, loaded by Init, is False.
                                If rowItem.DataKoumokuKbn.Equals("01") _
                                    AndAlso rowItem.DataKoumokuID = 34 _
                                    AndAlso rowItem.DataSubKoumokuID = 0 _
                                    AndAlso m_TokuteiTekiyoJigyoshoKbn = False Then
                                    tokuteiCntr = True
                                End If

                                ' An item is written if its update flag is set and it is not the
                                ' skipped item, or whenever shoyoCntr is True, even if the update
                                ' flag is off.
                                If (rowItem.DataKoumokuUpdateFlg = True AndAlso tokuteiCntr = False) OrElse shoyoCntr = True Then

                                    ' 取込項目の見出しに該当する列がある場合

                                    Dim strDataKoumokuSetteichi As String = String.Empty
                                    ' The value comes from the current column. A DBNull cell is
                                    ' read as an empty string.
                                    If Not rowData(counterCntr).Equals(DBNull.Value) Then
                                        strDataKoumokuSetteichi = DirectCast(rowData(counterCntr), String)
                                    End If

                                    ' Only values that pass CheckItemValue produce an update row.
                                    ' The method also receives ArrList and the row index.
                                    If CheckItemValue(rowItem, strDataKoumokuSetteichi, ArrList, intSeq) = True Then

                                        Dim newRow As NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateRow _
                                            = mDS.NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdate.NewT_NkyTextConvertShoriChoiceUpdateRow

                                        ' 更新キー設定
                                        Select Case rowItem.DataKoumokuKbn.Substring(0, 1)
                                            ' The key follows the first digit of the item code:
                                            ' "3" sets the month and "4" sets the count, each
                                            ' offset by the period. Other codes set neither.
                                            Case "3"
                                                newRow.Tsuki = mParams.KyuyoMonthFrom + periodCntr
                                            Case "4"
                                                newRow.Kai = mParams.ShoyoKaiFrom + periodCntr
                                        End Select
                                        ' KanriID comes from the first employee row found for the
                                        ' code.
                                        newRow.KanriID = mDS.NkyShainInfoData.M_NkyShainInfo(0).KanriID
                                        newRow.DataKoumokuKbn = rowItem.DataKoumokuKbn
                                        newRow.DataKoumokuID = rowItem.DataKoumokuID
                                        newRow.DataSubKoumokuID = rowItem.DataSubKoumokuID
                                        newRow.DataKoumokuTable = rowItem.DataKoumokuTable
                                        newRow.DataKoumokuColumn = rowItem.DataKoumokuColumn
                                        ' An empty cell is stored as a null setting value, not as
                                        ' an empty string.
                                        If strDataKoumokuSetteichi.Equals(String.Empty) = True Then
                                            newRow.SetDataKoumokuSetteichiNull()
                                        Else
                                            newRow.DataKoumokuSetteichi = strDataKoumokuSetteichi
                                        End If

                                        ' The row is added before its clone below is made, so the
                                        ' clone copies the completed values.
                                        mDS.NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdate.AddT_NkyTextConvertShoriChoiceUpdateRow(newRow)

                                        ' 賞与明細に１つ以上のデータがあれば賞与データの行を作る
                                        If shoyoCntr = True Then

                                            ' The clone copies every field of newRow. Then the
                                            ' update ID becomes the original's plus one, and the
                                            ' target item, table and column are changed.
                                            Dim newRowShoyo As NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateRow = mDS.NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdate.NewT_NkyTextConvertShoriChoiceUpdateRow
                                            newRowShoyo.ItemArray = newRow.ItemArray
                                            newRowShoyo.DataUpdateID = newRow.DataUpdateID + 1
                                            ' 更新キー設定
                                            newRowShoyo.DataKoumokuID = 98
                                            newRowShoyo.DataKoumokuTable = "T_NkyKyuyoMeisai"
                                            newRowShoyo.DataKoumokuColumn = "TsukinIkkatsuShikyu"
                                            mDS.NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdate.AddT_NkyTextConvertShoriChoiceUpdateRow(newRowShoyo)

                                        End If

                                    End If

                                End If

                                ' The column advances between periods but not after the last
                                ' period. The increment after the loop handles that step, so 3
                                ' periods starting at column 0 read columns 0, 1 and 2, and the
                                ' next item starts at 3.
                                If periodCntr <> periodCount Then
                                    ' 取込先が「Excelファイル」かつ、取込項目数がExcelの限界列[256列(0～255)]を超える場合 
                                    If optFormatChoice1.Checked = True AndAlso counterCntr + 1 = EXCEL_MAX_COL Then
                                        Exit For
                                    Else
                                        counterCntr = counterCntr + 1
                                    End If
                                End If

                            Next

                            ' 取込先が「Excelファイル」かつ、項目数の限界列に達した場合
                            If optFormatChoice1.Checked = True AndAlso counterCntr + 1 = EXCEL_MAX_COL Then
                                ' In spreadsheet format, reaching column EXCEL_MAX_COL - 1 ends
                                ' both loops, so that column is read and no later item is
                                ' processed.
                                Exit For
                            Else
                                counterCntr = counterCntr + 1
                            End If

                        Next
                    End If

                    ' Advances for every data row, whether or not the employee was found.
                    intSeq = intSeq + 1
                Next

                ' エラーが発生している場合メッセージ出力
                If ArrList.Count <> 0 Then

                    ' The collected errors are appended to the confirm text. Yes writes the rows
                    ' that were built despite the errors, and No writes nothing.
                    Dim objMessage As MessageInfoData = objFwkMessageLogic.GetMessageInfo(UserContext, "Nky_Con_ConvertUpdate", "", "", "", "", "", "")
                    Dim frm As New Jalnorex.Ixvorio.Framework.UI.frmFwkMessageInfo(objMessage.MessageTitle, objMessage.MessageContents & GetErrorMessage(ArrList), MessageBoxButtons.YesNo, MessageBoxIcon.Question, False)

                    ' 更新確認メッセージが表示された後、［はい］が選択された場合はそのままの処理を継続する
                    ' 「いいえ」の場合は計算処理を中止する
                    Dim dlgResult As System.Windows.Forms.DialogResult = frm.ShowDialog()
                    frm.Dispose()
                    ' Returning here skips SetInput, so nothing from this run reaches the
                    ' database.
                    If dlgResult = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If

                End If

                ' 入力データができていなければエラーメッセージを表示
                If mDS.NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdate.Count = 0 Then
                    ' Every row failed or was skipped, so nothing is written and the user is told
                    ' so.
                    WaitMessage.Close()
                    WaitMessage.Dispose()
                    UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertInputNotExists", "", "", "", "", "", "")
                Else

                    ' 抽出したデータにより入力データを更新
                    objNkyTextConvertShoriChoiceGW.SetInput(UserContext, mParams, mDS.NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdate)

                    Dim NinshoReset As Boolean = False

                    ' MNB未導入対応
                    '個人番号ライセンスをもっているか
                    Dim personalInfoRangePermission As FwkConst.LicenceFuncPermissionKbn = AccessController.Instance.HasMyNumberLicenceFuncPermission(UserContext, UserContext.User.UserID)

                    ' 個人番号を使用する管理機能の権限があることを判別 
                    Dim objMNBProgress As JalnorexProgressDialog
                    ' Users with the personal-number licence get the reset flag updated on the
                    ' server. Everyone else gets the local reset routine, shown with its own
                    ' progress dialog.
                    If personalInfoRangePermission = FwkConst.LicenceFuncPermissionKbn.Yes Then
                        'マイナンバーリセットフラグを更新 
                        Call objNkyTextConvertShoriChoiceGW.UpdateMyNumberResetFlg(UserContext)
                    Else
                        ' マイナンバー管理画面の初期化処理
                        objMNBProgress = New JalnorexProgressDialog()
                        Call NkyCommon.MNBReset(UserContext, objMNBProgress)
                        objMNBProgress.Close()
                    End If

                    ' The wait dialog is closed before the completion message, so the two are not
                    ' shown together.
                    WaitMessage.Close()
                    WaitMessage.Dispose()

                    ' 処理正常終了時のメッセージを表示
                    If NinshoReset = False Then
                        UIUtil.ShowMessage(UserContext, "Nky_Con_ConvertInputComplete", "", "", "", "", "", "")
                    End If

                    ' A personal-information log entry of kind Output is recorded only after a
                    ' successful write.
                    MyBase.RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.Output, Nothing, "", "")
                End If

            End If


        Catch ex As Exception

            ' Unwraps nested exceptions down to the innermost one, because a database error may
            ' arrive wrapped by the gateway layers.
            Dim innermostEx As Exception = ex

            While innermostEx.InnerException Is Nothing = False
                innermostEx = innermostEx.InnerException
            End While

            ' SQL Server error number 511 is reported with the record-size message. Any other
            ' error goes to the generic handler with the outer exception.
            If TypeOf innermostEx Is System.Data.SqlClient.SqlException AndAlso DirectCast(innermostEx, System.Data.SqlClient.SqlException).Number = 511 Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_ConvertRecordSizeExceed", "", "", "", "", "", "")
            Else
                ShowExceptionMessage(ex)
            End If

        Finally
            ' Runs on every exit, including the early Exit Sub paths, so the wait dialog never
            ' stays open.
            WaitMessage.Close()
            WaitMessage.Dispose()

            objNkyTextConvertShoriChoiceGW = Nothing
            objFwkMessageLogic = Nothing

            ' mDS is disposed and mParams cleared after every run, so neither carries over to the
            ' next run.
            mParams = Nothing
            If mDS IsNot Nothing Then
                mDS.Dispose()
            End If
        End Try

    End Sub


    ''' <summary>
    ''' フォームクロージングイベント
    ''' </summary>
    Private Sub frmNkyTextConvertShoriChoice_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Releases the lock taken by ExclusionRegist during Load.
        Try
            ' 排他解除
            ExclusionRelease()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub


    ''' <summary>
    ''' リスト追加（標準）
    ''' </summary>
    Private Sub frmNkyTextConvertShoriChoice_SF5KeyDown() Handles Me.SF5KeyDown

        Dim objNkyTextConvertPickupGW As New NkyTextConvertPickupBusinessLogicGW

        Try

            ' The cloud check and SF5Enabled are tested again here, because the key event can fire
            ' even when Init has disabled the key.
            If AccessController.Instance.isCloud AndAlso uclFunction.SF5Enabled Then
                If UIUtil.ShowConfirmMessage("データリストに「住民税取込（エッサム標準）」を登録します。よろしいですか？", MessageBoxButtons.YesNo, MessageBoxIcon.Question, False) = Windows.Forms.DialogResult.Yes Then
                    ' The new list is built and saved first. Init then rebinds the combo, and the
                    ' last item is selected, which is the one with the highest DataListID.
                    InsertItem()
                    objNkyTextConvertPickupGW.SetData(UserContext, m_data)

                    ' データリストを再表示
                    Init()

                    ' 追加したリストを選択
                    cboDataList.SelectedIndex = cboDataList.Items.Count - 1
                End If

            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            objNkyTextConvertPickupGW = Nothing
        End Try

    End Sub

#End Region

#Region "サブ・ファンクション"

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Private Sub Init()

        Dim objData As NkyTextConvertShoriChoiceDataFolder
        Dim objNkyTextConvertShoriChoiceGW As NkyTextConvertShoriChoiceBusinessLogicGW
        Dim strSort As String
        Dim strFilter As String

        Try
            ' Init builds fresh objects each time and disposes mDS in Finally, so callers must not
            ' rely on mDS after it returns.
            mDS = New NkyTextConvertShoriChoiceResultData
            mParams = New NkyTextConvertShoriChoiceParamData

            YobidasuMotoType = "2"

            ' The DataHolder set by F6 decides which list is reselected. It is Nothing on first
            ' load.
            objData = DirectCast(Me.DataHolder, NkyTextConvertShoriChoiceDataFolder)

            ' GW初期化
            objNkyTextConvertShoriChoiceGW = New NkyTextConvertShoriChoiceBusinessLogicGW()

            ' 初期データリスト取得
            mDS = objNkyTextConvertShoriChoiceGW.GetInitData(UserContext)
            ' The first basic-info row is read with no count check, so GetInitData must return at
            ' least one row.
            m_ShainHyojiJunKbn = mDS.NkyBasicInfoData.M_NkyBasicInfo(0).ShainHyojiJunKbn
            m_TokuteiTekiyoJigyoshoKbn = mDS.NkyBasicInfoData.M_NkyBasicInfo(0).TokuteiTekiyoJigyoshoKbn

            strFilter = String.Empty
            strSort = "DataListID asc"

            ' The combo is bound to the data-list rows sorted by DataListID ascending, showing
            ' names and keeping IDs as values.
            cboDataList.DataSource = mDS.NkyDataListData.T_NkyDataList.Select(strFilter, strSort)
            cboDataList.DisplayMember = "DataListName"
            cboDataList.ValueMember = "DataListID"

            ' A positive ID is found by value. A negative ID selects the last list. Otherwise the
            ' first list is selected if any exist.
            If objData IsNot Nothing AndAlso objData.DataListID > 0 Then
                cboDataList.SelectedIndex = cboDataList.FindStringExact(objData.DataListID.ToString, -1, GrapeCity.Win.Input.TargetMember.Value)
            ElseIf objData IsNot Nothing AndAlso objData.DataListID < 0 Then
                'リスト追加（標準）後は選択項目を追加したデータリストにする
                cboDataList.SelectedIndex = cboDataList.Items.Count - 1
            Else
                If cboDataList.Items.Count <> 0 Then
                    cboDataList.SelectedIndex = 0
                End If
            End If

            Call SetShainListGrid()

            ' SF5 is offered only in the cloud and only while no data list with the standard
            ' resident-tax name exists, so adding that list turns the key off at the next Init.
            If AccessController.Instance.isCloud AndAlso mDS.NkyDataListData.T_NkyDataList.Select("DataListName = '住民税取込（エッサム標準）'", strSort).Length = 0 Then
                uclFunction.SF5KeyText = "住民税　　リスト追加"
                uclFunction.SF5Enabled = True
            Else
                uclFunction.SF5KeyText = ""
                uclFunction.SF5Enabled = False
            End If


        Catch ex As Exception
            ' Rethrows with the stack preserved, so the Load and F6 handlers report the error.
            Throw
        Finally
            objNkyTextConvertShoriChoiceGW = Nothing
            objData = Nothing
            mParams = Nothing
            ' mDS is disposed here even though the combo was just bound to rows taken from it.
            If mDS IsNot Nothing Then
                mDS.Dispose()
            End If
        End Try

    End Sub

#End Region

End Class
