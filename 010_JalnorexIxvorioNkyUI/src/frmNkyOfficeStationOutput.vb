' Builds Office Station import spreadsheets from one of three targets: employee registration data,
' the salary for a chosen month, or the bonus for a chosen payment round. Form load calls
' ExclusionRegist and then Init, and form closing calls ExclusionRelease, so the two calls are
' paired over the form's lifetime. On F10, CheckParams fills a fresh parameter object from the
' screen and validates it. The gateway then returns a DataSet, and ExcelCom asks for the save
' folder. One of the two CreateReportData routines fills a two-dimensional array, which is written
' to the template sheet in a single range call. The two attention buttons open optional text files
' that GetFilePath resolves, using a local path or a cloud download.
Imports System.ComponentModel
Imports System.IO
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine

''' <summary>
'''  オフィスステーション出力 frmNkyOfficeStationOutput.vb
''' </summary>
''' <remarks></remarks>

Public Class frmNkyOfficeStationOutput

#Region "定数"
    ''' <summary>
    ''' Appended to the template base name when ExcelCom.SelectFolder is called, so both the
    ''' employee and the salary templates are looked up as .xlsx files.
    ''' </summary>
    Private Const EXTENSION_EXCEL As String = ".xlsx"

    '取込テンプレート　ファイル名定数値定義 
    Private Const TEMPLATE_SALARY As String = "給与データ取込テンプレート"

    'シート名のクラス
    Private Const SHEETNAME_EMPLOYEE As String = "登録データ"
    ''' <summary>
    ''' Sheet that CreateReportDataSalary writes into; both salary and bonus output use it, since
    ''' they share one template.
    ''' </summary>
    Private Const SHEETNAME_SALARY As String = "給与データ"


    'ファイル名定数定義
    Private Const FILENAME_SALARY As String = "オフィスステーション_給与連携データ"
    ''' <summary>
    ''' Base names of the output file: the salary name gets a two-digit month plus 月, and the bonus
    ''' name gets the round number plus 回.
    ''' </summary>
    Private Const FILENAME_BONUS As String = "オフィスステーション_賞与連携データ"

    ''' <summary>
    ''' The output-attention button opens BEFORE_OUTPUT_CONTENTS and the input-attention button
    ''' opens AFTER_OUTPUT_CONTENTS; Init disables each button when GetFilePath finds no such file.
    ''' </summary>
    Private Const AFTER_OUTPUT_CONTENTS As String = "AfterOutputContents2021.txt"
    Private Const BEFORE_OUTPUT_CONTENTS As String = "BeforeOutputContents2021.txt"
#End Region
#Region "内部変数"
    ''' <summary>
    ''' Recreated at the start of every F10 press, so values from an earlier run never carry over,
    ''' then filled by CheckParams.
    ''' </summary>
    Private mParams As NkyOfficeStationOutputParamData
    ''' <summary>
    ''' Hold the most recent gateway result for each target; only the DataSet taken from them is
    ''' used afterwards.
    ''' </summary>
    Private nkyOfficeStationOutputEmployeeResultData As NkyOfficeStationOutputEmployeeResultData
    Private nkyOfficeStationOutputSalaryResultData As NkyOfficeStationOutputSalaryResultData
#End Region


#Region "フォームロード"
    ''' <summary>
    ''' 画面イベント「Form_Load」
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyOfficeStationOutput_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The wait dialog stays open while ExclusionRegist and Init run, and the Finally block
        ' closes it even if either one throws.
        Dim prgDlg As New JalnorexProgressDialog()

        Try
            prgDlg.UseWaitMessage = True
            prgDlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            prgDlg.Show(Me)

            ' Must run before Init; Form_Closing makes the matching ExclusionRelease call.
            Call ExclusionRegist()

            Call Init()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            prgDlg.Close()
            prgDlg.Dispose()
        End Try
    End Sub
#End Region
#Region "注意の説明イベント"
    ''' <summary>
    ''' 注意の説明イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub btnOutputAttentionDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputAttentionDisplay.Click
        ' Errors from resolving or opening the attention file are shown to the user rather than
        ' escaping the click handler.
        Try
            OutputAttention(MyBase.UserContext, BEFORE_OUTPUT_CONTENTS)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the AFTER_OUTPUT_CONTENTS file, while the output-attention button opens the BEFORE
    ''' file.
    ''' </summary>
    Private Sub btnInputAttentionDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputAttentionDisplay.Click
        Try
            OutputAttention(MyBase.UserContext, AFTER_OUTPUT_CONTENTS)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region


#Region "F10キー押下"
    ''' <summary>
    ''' F10キー押下時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyOfficeStationOutput_F10KeyDown() Handles MyBase.F10KeyDown

        ' CheckParams fills this object; when validation fails it has already shown its own
        ' message, so the handler just returns.
        mParams = New NkyOfficeStationOutputParamData()
        If CheckParams() = False Then

            Return

        End If

        Dim mNkyOfficeStationOutputBusinessLogicGW As New NkyOfficeStationOutputBusinessLogicGW()
        ' Stays Nothing for the employee target; it is set to "1" for salary (option 2) or to "2"
        ' for bonus (any other case), and the value is passed to both the gateway and
        ' CreateReportDataSalary.
        Dim outputKbn As String = Nothing
        Dim ds As DataSet
        Dim templateFileName As String
        Dim fileName As String

        If optTargetChoice1.Checked Then
            'データを取得
            nkyOfficeStationOutputEmployeeResultData = mNkyOfficeStationOutputBusinessLogicGW.GetReportDataEmployee(UserContext, mParams)

            ' The employee target uses its own template with a fixed file name, and no month or
            ' round is appended.
            ds = nkyOfficeStationOutputEmployeeResultData.NkyEmployeeData
            templateFileName = "従業員情報一括編集テンプレート"
            fileName = "従業員情報一括編集テンプレート"
        Else
            If optTargetChoice2.Checked Then
                outputKbn = "1"
            Else
                outputKbn = "2"
            End If
            'データを取得
            nkyOfficeStationOutputSalaryResultData = mNkyOfficeStationOutputBusinessLogicGW.GetReportDataSalary(UserContext, mParams, outputKbn)

            templateFileName = TEMPLATE_SALARY
            If outputKbn = "1" Then
                ' The month is re-parsed and zero-padded, so an entry of 3 gives the base name
                ' followed by "03月"; CheckParams has already confirmed that it is a number from 1
                ' to 12.
                fileName = FILENAME_SALARY & Integer.Parse(txtKyuyoMonth.Text).ToString("00") & "月"
            Else
                ' The round text is used exactly as typed, so "2" gives the bonus base name
                ' followed by "2回".
                fileName = FILENAME_BONUS & txtShoyoKai.Text & "回"
            End If

            ds = nkyOfficeStationOutputSalaryResultData.NkySalaryData
        End If

        ' Only table 0 is checked and written; when it has no rows, a message is shown and no
        ' folder dialog or workbook is opened.
        If ds.Tables(0).Rows.Count = 0 Then
            UIUtil.ShowMessage(MyBase.UserContext, "Nky_Err_ConvertDataNotExist", "", "", "", "", "", "")
            Return
        End If

        Dim excelCom As New ExcelCom
        Dim folderSelectF As Boolean
        ' Returns False when the user does not complete the folder choice, and the handler then
        ' stops before any workbook is written.
        folderSelectF = excelCom.SelectFolder(MyBase.UserContext, fileName, templateFileName & EXTENSION_EXCEL)

        If folderSelectF = False Then
            Return
        End If

        ' This is the second wait dialog; it covers only the fill and write, not the data fetch.
        Dim prgDlg As JalnorexProgressDialog = New JalnorexProgressDialog()
        Try
            prgDlg.UseWaitMessage = True
            prgDlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            prgDlg.Show(Me)


            ' Checks the same option as the fetch branch did, so the DataSet shape always matches
            ' the routine that reads it.
            If optTargetChoice1.Checked Then
                CreateReportDataEmployee(ds, excelCom)
            Else
                CreateReportDataSalary(ds, excelCom, outputKbn)
            End If

            ' The dialog is closed and set to Nothing before SaveAndCheck, so it is not on screen
            ' during the save step and the Finally block does not close it a second time.
            prgDlg.Close()
            prgDlg.Dispose()
            prgDlg = Nothing
            excelCom.SaveAndCheck(Me)

        Catch ex As Exception
            UIUtil.ShowErrorMessage("オフィスステーション出力処理でエラーが発生しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)

        Finally
            ' Runs on success and on failure, so the ExcelCom instance is always closed after a
            ' folder was chosen.
            excelCom.Closeing()
            If Not prgDlg Is Nothing Then
                prgDlg.Close()
                prgDlg.Dispose()
                prgDlg = Nothing
            End If
        End Try

    End Sub

#End Region

#Region "クロージング"
    ''' <summary>
    ''' 画面イベント「Form_Closing」
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyOfficeStationOutput_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try

            ' Releases what ExclusionRegist took at load; a failure here is shown but does not
            ' cancel the close.
            ExclusionRelease()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

#Region "チェックボックス選択チェックイベント"
    ''' <summary>
    ''' チェックボックスの選択変更オプションボタン Changed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optTargetChoice_CheckedChanged(sender As Object, e As EventArgs) Handles optTargetChoice1.CheckedChanged, optTargetChoice2.CheckedChanged, optTargetChoice3.CheckedChanged

        ' The month box is enabled only for the salary option and the round box only for the bonus
        ' option; text already typed in a disabled box stays there and is still parsed by
        ' CheckParams.
        txtKyuyoMonth.Enabled = optTargetChoice2.Checked
        txtShoyoKai.Enabled = optTargetChoice3.Checked
    End Sub

    ''' <summary>
    ''' Runs on option clicks and on text changes in both boxes, so the office-name row follows what
    ''' the user enters.
    ''' </summary>
    Private Sub optTargetChoice_CheckedChanged_Click(sender As Object, e As EventArgs) Handles optTargetChoice1.Click, optTargetChoice2.Click, optTargetChoice3.Click, txtKyuyoMonth.TextChanged, txtShoyoKai.TextChanged
        ' The office-name row is shown only when salary has a month entered or bonus has a round
        ' entered; this name is written into column 3 of every salary or bonus row.
        If (optTargetChoice2.Checked AndAlso txtKyuyoMonth.Text <> "") OrElse (optTargetChoice3.Checked AndAlso txtShoyoKai.Text <> "") Then
            lblJigyoshoName.Visible = True
            txtJigyoshoName.Visible = True
            lblJigyoshoNameKome.Visible = True
            ' A default office name is filled in only when the box is empty, so a name the user
            ' typed is kept when the fields are hidden and shown again.
            If txtJigyoshoName.Text = "" Then
                txtJigyoshoName.Text = NullReplace.NStr(UserContext.Komonsaki.Name)
            End If
        Else
            lblJigyoshoName.Visible = False
            txtJigyoshoName.Visible = False
            lblJigyoshoNameKome.Visible = False
        End If

    End Sub
#End Region
#Region "画面を初期化する"
    ''' <summary>
    ''' 画面を初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Init()

        '表示元項目編集
        YobidasuMotoType = "2"

        '社員リスト出力
        SetShainListGrid()

        ' Each attention button stays enabled only when GetFilePath resolves its file to an
        ' existing local path.
        Dim fullPath As String
        fullPath = GetFilePath(UserContext, BEFORE_OUTPUT_CONTENTS)
        If fullPath.Equals(String.Empty) Then
            Me.btnOutputAttentionDisplay.Enabled = False
        End If

        fullPath = GetFilePath(UserContext, AFTER_OUTPUT_CONTENTS)
        If fullPath.Equals(String.Empty) Then
            Me.btnInputAttentionDisplay.Enabled = False
        End If

    End Sub
#End Region

#Region "注意内容ファイルのファイルパスを取得"
    ''' <summary>
    ''' 注意内容ファイルのファイルパスを取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="textFileName">注意内容ファイル名</param>
    ''' <returns>ファイルパス（該当ファイルが存在しない場合は空文字）</returns>
    ''' <remarks></remarks>
    Private Function GetFilePath(ByVal userContext As NkyUserContextData,
                                 ByVal textFileName As String) As String
        ' The file name is appended to the path returned by PathInfo.GetCrfFilePath; in cloud mode
        ' that path is replaced by the local download location whenever the cloud file exists.
        Dim path As String
        path = String.Empty

        'Bookの格納パスを取得
        path = PathInfo.GetCrfFilePath(False, userContext.SubSystemID, userContext.SubSystemVersion, True) & _
                      textFileName
        If AccessController.Instance.isCloud() Then
            Dim cl As New CloudUtil

            ' When the cloud copy is missing, the path is left unchanged, and the File.Exists
            ' check below then decides the result.
            If cl.CloudFileExists(path) Then
                path = cl.FileDownload(path)
            End If

        End If

        ' An empty string is the only signal for "no file", and both Init and OutputAttention test
        ' for it.
        If File.Exists(path) = False Then

            path = String.Empty

        End If


        Return path

    End Function
#End Region

#Region "注意情報を開く"
    ''' <summary>
    ''' 注意情報を開く
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <remarks></remarks>
    Private Sub OutputAttention(ByVal userContext As NkyUserContextData, ByVal textFileName As String)

        Dim path As String
        path = GetFilePath(userContext, textFileName)
        If path.Equals(String.Empty) Then
            Exit Sub
        End If

        ' Starts the file through the shell, so it opens in whatever application is registered for
        ' its extension.
        System.Diagnostics.Process.Start(path)

    End Sub
#End Region

#Region "画面・帳票パラメータ設定"
    ''' <summary>
    ''' 画面選択パラメータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CheckParams() As Boolean
        'エラー表示をクリアする
        Call ClearError()

        '個別選択	
        mParams.Kobetsu = CType(NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value), String).TrimEnd()


        '給与支給月
        If Not Me.txtKyuyoMonth.Text.Equals(String.Empty) AndAlso Integer.Parse(Me.txtKyuyoMonth.Text) > 0 Then

            ' A month is stored only when it parses above zero; an entry of "0" leaves the
            ' parameter at its default, and the 1–12 check below then rejects it. Text that is not
            ' a number makes Integer.Parse throw.
            mParams.KyuyoMonth = Integer.Parse(Me.txtKyuyoMonth.Text)
        End If

        '賞与支給回
        If Not Me.txtShoyoKai.Text.Equals(String.Empty) AndAlso Integer.Parse(Me.txtShoyoKai.Text) > 0 Then
            ' Handled like the month; both boxes are parsed no matter which option is selected.
            mParams.ShoyoKai = Integer.Parse(Me.txtShoyoKai.Text)
        End If

        ' Selection mode "1" (range) and mode "2" (manual list) each run their own validator
        ' before any range or list values are collected.
        If "1".Equals(Me.cboOuputShiji.SelectedItem.Value) AndAlso Not Me.ValidatedFormCode() Then
            Return False
        End If

        '2は手動選択
        If "2".Equals(Me.cboOuputShiji.SelectedItem.Value) AndAlso Not Me.ValidatedLstSentaku() Then
            Return False
        End If

        '所属・社員
        If Me.cboOuputShiji.SelectedItem.Value.Equals("1") Then

            '事業所
            If Not Me.cboJigyoshoCodeFrom.DisplayText.Equals(String.Empty) Then
                ' Office codes are parsed as integers, while the department and employee codes
                ' below are kept as text; an empty combo leaves its bound unset.
                mParams.JigyoshoCodeFrom = Integer.Parse(Me.cboJigyoshoCodeFrom.DisplayText)
            End If

            If Not Me.cboJigyoshoCodeTo.DisplayText.Equals(String.Empty) Then
                mParams.JigyoshoCodeTo = Integer.Parse(Me.cboJigyoshoCodeTo.DisplayText)
            End If
            '部課
            If Not Me.cboBukaCodeFrom.DisplayText.Equals(String.Empty) Then
                mParams.BukaCodeFrom = Me.cboBukaCodeFrom.DisplayText
            End If

            If Not Me.cboBukaCodeTo.DisplayText.Equals(String.Empty) Then
                mParams.BukaCodeTo = Me.cboBukaCodeTo.DisplayText
            End If

            '社員

            If Not Me.cboShainCodeFrom.DisplayText.Equals(String.Empty) Then
                mParams.ShainCodeFrom = Me.cboShainCodeFrom.DisplayText
            End If

            If Not Me.cboShainCodeTo.DisplayText.Equals(String.Empty) Then
                mParams.ShainCodeTo = Me.cboShainCodeTo.DisplayText
            End If


        ElseIf Me.cboOuputShiji.SelectedItem.Value.Equals("2") Then
            '個別選択
            For idx As Integer = 0 To Me.lstSentaku.Items.Count - 1
                ' In manual mode, every listed item's value is added to KanriIDs, in list order.
                mParams.KanriIDs.Add(Me.lstSentaku.Items(idx).Value)
            Next
        End If

        ' An empty month box is reported with the same no-data message used when the fetch returns
        ' no rows; a filled box must be 1 to 12, so 13 marks the box as in error.
        If optTargetChoice2.Checked Then

            If Me.txtKyuyoMonth.Text.Equals(String.Empty) Then
                UIUtil.ShowMessage(MyBase.UserContext, "Nky_Err_ConvertDataNotExist", "", "", "", "", "", "")
                Me.txtKyuyoMonth.Focus()
                Return False
            End If
            If Not (mParams.KyuyoMonth >= 1 And mParams.KyuyoMonth <= 12) Then
                Me.txtKyuyoMonth.SetError()
                If UIUtil.ShowMessage(MyBase.UserContext, "Nky_Err_OfficeStationKyuyoShikyuTsuki", "", "", "", "", "", "").Equals(DialogResult.OK) Then
                    Me.txtKyuyoMonth.Focus()
                End If
                Return False

            End If

        End If

        ' The bonus round must be 1 to 5; for example, 6 marks the box as in error and blocks
        ' output.
        If optTargetChoice3.Checked Then
            If Me.txtShoyoKai.Text.Equals(String.Empty) Then
                UIUtil.ShowMessage(MyBase.UserContext, "Nky_Err_ConvertDataNotExist", "", "", "", "", "", "")
                Me.txtShoyoKai.Focus()
                Return False
            End If

            If Not (mParams.ShoyoKai >= 1 And mParams.ShoyoKai <= 5) Then
                Me.txtShoyoKai.SetError()
                If UIUtil.ShowMessage(MyBase.UserContext, "Nky_Err_OfficeStationShoyoShikyuKai", "", "", "", "", "", "").Equals(DialogResult.OK) Then
                    Me.txtShoyoKai.Focus()
                End If
                Return False

            End If

        End If
        ' Reached only when every check passes, and mParams is then complete for the gateway call.
        Return True
    End Function

#End Region
   
#Region "エラーをクリア"
    ''' <summary>
    ''' エラーをクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearError()

        ' Both boxes are cleared at the start of every validation, so an error mark from an
        ' earlier F10 does not remain.
        Me.txtKyuyoMonth.ClearError()
        Me.txtShoyoKai.ClearError()

    End Sub
#End Region

#Region "帳票データ作成"

#Region "従業員オフィスステーション帳票データ作成"
    ''' <summary>
    ''' オフィスステーション帳票データ作成
    ''' </summary>
    ''' <param name="ds">帳票データセット</param>
    ''' <remarks></remarks>
    Private Sub CreateReportDataEmployee(ByVal ds As DataSet, ByVal xlsx As ExcelCom)

        Dim names, kanaNames As String()
        Dim address As String

        Dim hokenshaSeiriNo1, hokenshaSeiriNo2, hokenshaSeiriNo3 As String

        Dim shainSeibetsu As String

        Dim valueNum As Integer
        ' Data starts at sheet row 9 and column 5, and it spans 245 columns. With 3 employees,
        ' lastNum is 9 + 3 − 1 = 11, so rows 9 to 11 are written.
        Dim fieldNum As Integer = 9
        Dim shainCodeNum As Integer = 5
        Dim shikihonNum As Integer = 2
        Dim lastNum As Integer = fieldNum + ds.Tables(0).Rows.Count - 1
        Dim colNum As Integer = 245
        ' There is one array row per DataRow, and indices are 0-based. Columns that are never
        ' assigned stay Nothing, and the range write covers them as well.
        Dim valArr(ds.Tables(0).Rows.Count - 1, colNum - 1) As Object
        ' A separate single-column array holds the sequence numbers 1..n, which are written at
        ' column 2 of the same rows.
        Dim baseArr(ds.Tables(0).Rows.Count - 1, 0) As Object
        Dim sequenceCount As Integer = 0

        ' Called with the row count minus one, before any values are written to the sheet.
        xlsx.RowFillDown(SHEETNAME_EMPLOYEE, fieldNum, ds.Tables(0).Rows.Count - 1)

        For Each dtRow As DataRow In ds.Tables(0).Rows
            '連番
            baseArr(sequenceCount, 0) = sequenceCount + 1

            ' 社員コード
            valArr(sequenceCount, 0) = dtRow("ShainCode").ToString()
            ' Every employee row is written with the fixed text 本人 in the column after the
            ' employee code.
            valArr(sequenceCount, 1) = "本人"

            '生年月日
            valArr(sequenceCount, 2) = dtRow("Birthday").ToString()

            '社員名
            names = Strings.GetSeimei(dtRow("ShainName").ToString())
            valArr(sequenceCount, 3) = names(0)
            valArr(sequenceCount, 4) = names(1)

            '社員名ふりがな
            kanaNames = Strings.GetSeimei(dtRow("ShainNameFurigana").ToString())
            ' Both parts of the furigana name are converted to full-width characters with StrConv
            ' before writing.
            valArr(sequenceCount, 5) = StrConv(kanaNames(0), VbStrConv.Wide)
            valArr(sequenceCount, 6) = StrConv(kanaNames(1), VbStrConv.Wide)

            '性別
            If dtRow("Seibetsu").ToString() = "0" Then
                ' Only "0" maps to 男; any other value, including an empty one, maps to 女.
                shainSeibetsu = "男"
            Else
                shainSeibetsu = "女"
            End If
            valArr(sequenceCount, 8) = shainSeibetsu

            '郵便番号
            valArr(sequenceCount, 9) = dtRow("ZipCode").ToString()

            '住所１　住所分解
            address = dtRow("Address1").ToString() + dtRow("Address2").ToString()
            ' The general rule would stop at the 都 in 京都府 and give 京都, so this prefecture is
            ' forced to three characters.
            If address.StartsWith("京都府") Then
                valueNum = 3
            Else
                ' The position of the first 都, 道, 府 or 県, plus one, gives the prefecture length.
                ' For example, 東京都新宿区 gives 3, so the parts are 東京都 and 新宿区, and 神奈川県横浜市 gives 4.
                valueNum = address.IndexOfAny("都道府県".ToCharArray()) + 1
            End If

            ' When no such character appears, IndexOfAny returns −1 and valueNum becomes 0; the
            ' whole address then goes to column 11, and column 10 is left empty.
            If valueNum > 0 Then
                '都道府県
                valArr(sequenceCount, 10) = address.Substring(0, valueNum)

                '市区町村以降
                valArr(sequenceCount, 11) = address.Substring(valueNum)

            Else
                valArr(sequenceCount, 11) = address
            End If


            '公傷コード1
            valArr(sequenceCount, 55) = dtRow("KounenCode1").ToString() + dtRow("KounenCode2").ToString()

            '退職年月日
            valArr(sequenceCount, 78) = dtRow("TaishokuYmd").ToString()

            '　健康保険
            If NullReplace.NBool(dtRow("HihokenshaKbn_kenpo")) = True Then
                valArr(sequenceCount, 133) = "加入している"
            Else
                valArr(sequenceCount, 133) = Nothing
            End If

            ' The same KenpoCode value is written to both column 136 and column 141.
            valArr(sequenceCount, 136) = dtRow("KenpoCode").ToString()

            ' 　介護保険
            If NullReplace.NBool(dtRow("HihokenshaKbn_konen")) = True Then
                valArr(sequenceCount, 138) = "加入している"
            Else
                valArr(sequenceCount, 138) = Nothing
            End If

            valArr(sequenceCount, 141) = dtRow("KenpoCode").ToString()

            '短時間労働者
            If NullReplace.NBool(dtRow("ShortTimeWorkKbn")) = True Then
                valArr(sequenceCount, 150) = "該当する"
            Else
                valArr(sequenceCount, 150) = Nothing
            End If

            '適用除外申請状態-再取得・再喪失・再算定・月額変更・賞与支給届の該当　
            If CBool(dtRow("ShutokuMoreThanTwo")) Or CBool(dtRow("SoshitsuMoreThanTwo")) Or CBool(dtRow("SanteiMoreThanTwo")) Or CBool(dtRow("GeppenMoreThanTwo")) Or CBool(dtRow("ShoyoMoreThanTwo")) Then

                ' The flag is set when any of the five MoreThanTwo flags is true; otherwise the
                ' column stays Nothing.
                valArr(sequenceCount, 152) = "該当する"

            End If

            '上期調整の改定月
            valArr(sequenceCount, 159) = dtRow("JyuzenKaiteiTsuki").ToString()

            '上期調整健康保険等級
            valArr(sequenceCount, 160) = dtRow("JyuzenKenpoHoushu").ToString()

            '被保険者取得年月日
            valArr(sequenceCount, 165) = dtRow("KoyouShutokuYmd").ToString()

            '雇用保険被保険者番号分解　5-6-1 
            hokenshaSeiriNo1 = dtRow("KoyouHihokenshaCode1").ToString()
            hokenshaSeiriNo2 = dtRow("KoyouHihokenshaCode2").ToString()
            hokenshaSeiriNo3 = dtRow("KoyouHihokenshaCode3").ToString()

            ' All three parts empty leaves the column unset. An empty third part gives "a-b", and
            ' three parts give "a-b-c".
            If String.IsNullOrEmpty(hokenshaSeiriNo1) AndAlso String.IsNullOrEmpty(hokenshaSeiriNo2) AndAlso String.IsNullOrEmpty(hokenshaSeiriNo3) Then

            ElseIf String.IsNullOrEmpty(hokenshaSeiriNo3) Then
                valArr(sequenceCount, 167) = hokenshaSeiriNo1 + "-" + hokenshaSeiriNo2
            Else
                valArr(sequenceCount, 167) = hokenshaSeiriNo1 + "-" + hokenshaSeiriNo2 + "-" + hokenshaSeiriNo3
            End If

            '作成
            valArr(sequenceCount, 227) = "登録"
            ' The counter is the array row index and also the source of the next sequence number.
            sequenceCount = sequenceCount + 1
        Next

        ' Writes the whole block in one call, from (9, 5) to (lastNum, 245).
        xlsx.SetRangeCellValue(SHEETNAME_EMPLOYEE, fieldNum, shainCodeNum, lastNum, colNum, valArr)
        xlsx.SetRangeCellValue(SHEETNAME_EMPLOYEE, fieldNum, shikihonNum, baseArr)

    End Sub
#End Region

#Region "給与オフィスステーション帳票データ作成"
    ''' <summary>
    ''' 給与オフィスステーション帳票データ作成
    ''' </summary>
    ''' <param name="ds">帳票データセット</param>
    ''' <remarks></remarks>
    Private Sub CreateReportDataSalary(ByVal ds As DataSet, ByVal xlsx As ExcelCom, ByVal outputKbn As String)

        '変数 
        Dim totalCount As Integer = ds.Tables(0).Rows.Count
        Dim firstCheckF As Boolean
        Dim SimeName As String()
        Dim outputDatas As System.Collections.Hashtable
        ' Salary data starts at sheet row 6 and column 3, and it spans 60 columns.
        Dim fieldNum As Integer = 6
        Dim shainCodeNum As Integer = 3
        Dim lastNum As Integer = fieldNum + ds.Tables(0).Rows.Count - 1
        Dim colNum As Integer = 60
        ' The array has one row per DataRow, not per employee, because several rows share one
        ' employee. With 3 rows for A and 2 for B, rows 0 and 1 are filled and rows 2 to 4 stay
        ' Nothing, yet the range still covers sheet rows 6 to 10.
        Dim totalArr(totalCount - 1, colNum - 1) As Object
        Dim lastShainCode As String
        Dim sequenceCount As Integer = 0


        ' Rows are grouped by consecutive ShainCode, so each employee's rows must arrive next to
        ' each other; if an employee's code appears again later, that employee gets a second
        ' output row.
        lastShainCode = String.Empty
        outputDatas = New System.Collections.Hashtable
        firstCheckF = True

        For Each dtRow As DataRow In ds.Tables(0).Rows

            ' A change of employee flushes the collected values into array row sequenceCount,
            ' starts a fresh table, and advances the row.
            If Not lastShainCode.Equals(String.Empty) And Not lastShainCode.Equals(dtRow("ShainCode").ToString()) Then
                'データ設定　前データを詰める
                SetSellValuesSalary(outputDatas, outputKbn, sequenceCount, totalArr)

                outputDatas = New System.Collections.Hashtable
                firstCheckF = True

                sequenceCount = sequenceCount + 1

            End If

            '初回は基本情報設定
            If firstCheckF Then
                ' Fields that are the same on every row of an employee are taken only from that
                ' employee's first row.
                firstCheckF = False
                lastShainCode = dtRow("ShainCode").ToString()
                outputDatas("shainCode") = dtRow("ShainCode").ToString()

                SimeName = Strings.GetSeimei(dtRow("ShainName").ToString())
                outputDatas("shainNameLast") = SimeName(0)
                outputDatas("shainNameFirst") = SimeName(1)

                outputDatas("Syukkin") = dtRow("Syukkin").ToString()

                ' Kekkin and TogetsuSyoka are stored only for salary output, which is the only
                ' case where SetSellValuesSalary reads them.
                If outputKbn = "1" Then
                    outputDatas("Kekkin") = dtRow("Kekkin").ToString()
                    outputDatas("TogetsuSyoka") = dtRow("TogetsuSyoka").ToString()
                End If

            End If
            '項目毎の設定
            outputDatas(dtRow("OutputType").ToString()) = dtRow("OutputData").ToString()


        Next

        '最後行の処理	
        'データ設定　前データを詰める
        SetSellValuesSalary(outputDatas, outputKbn, sequenceCount, totalArr)
        ' The last employee is flushed after the loop, because the change-of-employee test only
        ' fires when a new code appears.
        xlsx.SetRangeCellValue(SHEETNAME_SALARY, fieldNum, shainCodeNum, lastNum, colNum, totalArr)

    End Sub

    ' 一覧表示するためのハッシュチェック
    Private Function HashCheck(ByVal outputDatas As System.Collections.Hashtable, ByVal outputKbn As String) As System.Collections.Hashtable
        '基本データ

        If Not outputDatas.ContainsKey("shainCode") Then
            ' Fills every key that SetSellValuesSalary reads, so none of its ToString calls meets
            ' a missing entry. Kekkin and TogetsuSyoka need no default, because salary output
            ' always sets them on the first row.
            outputDatas("shainCode") = String.Empty
        End If

        If Not outputDatas.ContainsKey("shainNameLast") Then
            outputDatas("shainNameLast") = String.Empty
        End If

        If Not outputDatas.ContainsKey("shainNameFirst") Then
            outputDatas("shainNameFirst") = String.Empty
        End If

        If Not outputDatas.ContainsKey("Syukkin") Then
            outputDatas("Syukkin") = String.Empty
        End If

        ' Salary reads OutputType keys "1" to "9" and bonus reads "1" to "3"; a key absent for an
        ' employee is written as "0".
        If outputKbn = "1" Then
            For idx As Integer = 1 To 9
                If Not outputDatas.ContainsKey(idx.ToString) Then
                    outputDatas(idx.ToString()) = "0"
                End If
            Next

        Else
            For idx As Integer = 1 To 3
                If Not outputDatas.ContainsKey(idx.ToString) Then
                    outputDatas(idx.ToString()) = "0"
                End If
            Next
        End If

        Return outputDatas
    End Function

    ''' <summary>
    ''' Writes one employee's values into row rowCount of the caller's array; arrays are reference
    ''' types, so the caller sees the changes even though the array is passed ByVal and the returned
    ''' value is ignored.
    ''' </summary>
    Private Function SetSellValuesSalary(ByVal outputDatas As System.Collections.Hashtable, ByVal outputKbn As String, ByVal rowCount As Integer, ByVal valArr(,) As Object) As Object(,)

        outputDatas = HashCheck(outputDatas, outputKbn)

        valArr(rowCount, 0) = outputDatas("shainCode").ToString()
        valArr(rowCount, 1) = outputDatas("shainNameLast").ToString()
        valArr(rowCount, 2) = outputDatas("shainNameFirst").ToString()

        ' Every row gets the office name currently shown on the form, not a value from the data.
        valArr(rowCount, 3) = txtJigyoshoName.Text

        ' For salary output, OutputType keys map to columns as follows: 1–4 go to columns 13–16, 5
        ' and 6 to columns 24–25, 7 to column 27, 9 to column 33, and 8 to column 51.
        If outputKbn = "1" Then
            valArr(rowCount, 4) = outputDatas("Syukkin").ToString()
            valArr(rowCount, 6) = outputDatas("Kekkin").ToString()
            valArr(rowCount, 7) = outputDatas("TogetsuSyoka").ToString()

            valArr(rowCount, 13) = outputDatas("1").ToString()
            valArr(rowCount, 14) = outputDatas("2").ToString()
            valArr(rowCount, 15) = outputDatas("3").ToString()
            valArr(rowCount, 16) = outputDatas("4").ToString()
            valArr(rowCount, 24) = outputDatas("5").ToString()
            valArr(rowCount, 25) = outputDatas("6").ToString()

            valArr(rowCount, 27) = outputDatas("7").ToString()
            valArr(rowCount, 33) = outputDatas("9").ToString()

            valArr(rowCount, 51) = outputDatas("8").ToString()
        Else
            ' For bonus output, keys 1–3 go to columns 55–57, and the attendance columns are not
            ' written.
            valArr(rowCount, 55) = outputDatas("1").ToString()
            valArr(rowCount, 56) = outputDatas("2").ToString()
            valArr(rowCount, 57) = outputDatas("3").ToString()

        End If


        Return valArr
    End Function
    ''' <summary>
    ''' 文字列カウント
    ''' </summary>
    ''' <param name="str">検索のデータを提出</param>
    ''' <param name="target">検索文字</param>
    ''' <remarks></remarks>	
    Private Function CountChar(ByVal str As String, ByVal target As String) As Integer
        ' Subtracts the length after removing every match from the original length. For a
        ' one-character target, this equals the number of occurrences; for longer targets it is
        ' occurrences times length, so "abab" with "ab" returns 4.
        Return str.Length - str.Replace(target, "").Length
    End Function

#End Region

#End Region

End Class
