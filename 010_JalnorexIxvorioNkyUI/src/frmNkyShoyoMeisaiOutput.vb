' Drives a form that prints bonus pay statements for one payment round, or sends them to the cloud
' when a DataHolder is present. Load fills the round combo from GetData mode 1, then the
' employment category combo (mode 2) and the output style labels (mode 3, through
' SetOutputStyleInfo); changing the round reloads the categories and the subtitle. The style label
' texts, such as する and しない, are read back by EditDateSet and copied into the report parameters,
' so they carry the settings through to output. F9 checks the criteria, fetches print rows with
' mode 4 and denomination data with mode 5, and blanks fields in those rows through EditDateSet.
' It then either sends the rows to the cloud or hands a copy of them to the report engine, while
' IsCloud, isLoad, checkFlag, subTitle, the fetched data sets and the two flags from style codes
' 029 and 030 are shared between the handlers.
Option Strict On

Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle

''' <summary>
''' 【年末】賞与明細書出力
''' </summary>
''' <remarks></remarks>
<Attribute.ClassVersion("11.3.1")> Public Class frmNkyShoyoMeisaiOutput
    Inherits frmNkyOutputBase

#Region "定数"

    ''' <summary>
    ''' すべて
    ''' </summary>
    ''' <remarks></remarks>

    Private Const STR_ALL As String = "すべて"
    ''' <summary>
    ''' 回
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_KAI As String = "回"
    ''' <summary>
    ''' 分
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_BUN As String = "分"

    Private Const STR_SHIKYU_BUN As String = "支給分"
    ''' <summary>
    ''' 支給
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_SHIKYU As String = "支給"
    ''' <summary>
    ''' 年
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_NEN As String = "年"
    ''' <summary>
    ''' 月
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_GETU As String = "月"
    ''' <summary>
    ''' 日
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_BI As String = "日"

    ''' <summary>
    ''' 賞与
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_SHOYO As String = "賞与"

    ''' <summary>
    ''' 空白（全角）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_SPACE As String = "　"

    ''' <summary>
    ''' 空白（半角）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_HANSPACE As String = " "

    ''' <summary>
    ''' かっこ開 
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_KAKO_LEFT As String = "("

    ''' <summary>
    ''' かっこ閉
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_KAKO_RIGHT As String = ")"

    ''' <summary>
    ''' 日付:年月日書式
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' エラーコード:印刷対象データなし
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData"

    ''' <summary>
    ''' Compared with the trimmed value of cboOuputShiji; when they match, F9 and
    ''' SetShainListGridChange require ValidatedLstSentaku to pass before they fetch any data.
    ''' </summary>
    Private Const BY_PERSON As String = "個別指定"

#End Region

#Region "メンバ変数"

    ''' <summary>
    ''' 初期表示データ
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyShoyoMeisaiOutputResultData As NkyShoyoMeisaiOutputResultData

    ''' <summary>
    ''' 賞与支給回情報
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyShoyoShikyubiData As Data.NkyShoyoShikyubiData

    ''' <summary>
    ''' 雇用区分
    ''' </summary>
    ''' <remarks></remarks>
    Private koyoukbnInfo As System.Data.DataSet

    ''' <summary>
    ''' 出力様式
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyOutputStyleData As Data.NkyOutputStyleData

    ''' <summary>
    ''' 印刷用賞与情報
    ''' </summary>
    ''' <remarks></remarks>
    Private shoyoInfoDataForPrint As System.Data.DataSet

    ''' <summary>
    ''' 賞与金種情報
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKinshuData As Data.NkyKinshuData

    ''' <summary>
    ''' 帳票タイトル
    ''' </summary>
    ''' <remarks></remarks>
    Private subTitle As String = String.Empty

    ''' <summary>
    ''' 日付変換クラス
    ''' </summary>
    ''' <remarks></remarks>
    Private mdateUtil As New Framework.Library.DateUtil

    ''' <summary>
    ''' 和暦クラス
    ''' </summary>
    ''' <remarks></remarks>
    Private jpEra As New Framework.Library.JapaneseEra
    ''' <summary>
    ''' 対象者チェックフラグ
    ''' </summary>
    Private checkFlag As Boolean = False

    ''' <summary>
    '''  IsCloud:Cloudフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private IsCloud As Boolean = False

    ''' <summary>
    '''  isLoad:初期表示フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private isLoad As Boolean = True

    ''' <summary>
    ''' Set from output style code 029 in SetOutputStyleInfo (kbn 0 false, 1 true) and passed to the
    ''' report as KojinComment; it is not reset when the style is reloaded, so a missing 029 row
    ''' keeps the previous value.
    ''' </summary>
    Private m_KojinComment As Boolean = False
    ''' <summary>
    ''' Set from output style code 030 (kbn 0 false, 1 true) and passed to the report as
    ''' IchimaiHitori; like m_KojinComment it keeps its value when the code is absent.
    ''' </summary>
    Private m_IchimaiHitori As Boolean = False
#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化処理を追加します。
    End Sub

    ''' <summary>
    ''' 初期表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Declared outside Try and left Nothing until it is created, so the Catch can tell whether
        ' there is a dialog to close.
        Dim pro As Framework.UI.JalnorexProgressDialog = Nothing


        Try

            ' 排他制御（複数日付あり）
            ExclusionRegist()
            ' Returns before the progress dialog exists, so nothing has to be closed, and the
            ' combos and style labels stay unfilled.
            If IsExclusionError = True Then
                Return
            End If

            pro = New Framework.UI.JalnorexProgressDialog

            pro.UseWaitMessage = True
            pro.Message = "ただ今、処理をおこなっています。" & STR_SPACE & STR_SPACE & STR_SPACE & "しばらくお待ちください．．．"
            pro.Show(Me)
            ' A non-null DataHolder marks cloud mode, which sets the caption and IDs, disables F2,
            ' F3, F5 and F8, fixes the style in SetOutputStyleInfo, sends data instead of printing
            ' in F9 and makes GetCloudKyuyoOutputKbn return "2".
            IsCloud = Not IsNothing(Me.DataHolder)
            If (IsCloud) Then
                Me.Text = "【クラウド】賞与明細書出力"
                Me.FormID = "frmNkyCloudShoyoMeisaiOutput"
                Me.HelpID = "frmNkyCloudShoyoMeisaiOutput"
                Me.uclFunction.F2Enabled = False
                Me.uclFunction.F2KeyText = String.Empty
                Me.uclFunction.F3Enabled = False
                Me.uclFunction.F3KeyText = String.Empty
                Me.uclFunction.F5Enabled = False
                Me.uclFunction.F5KeyText = String.Empty
                Me.uclFunction.F8Enabled = False
                Me.uclFunction.F8KeyText = String.Empty
                ' A Komonsaki user gets an arrow cursor on the cloud pay picture; its click
                ' handler does nothing for such a user in a remote session.
                If Me.UserContext.User.IsKomonsakiUser = True Then
                    Me.picCloudKyuyo.Cursor = Cursors.Arrow
                End If
            End If

            Dim logic As New NkyShoyoMeisaiOutputBusinessLogicGW
            ' Stays Nothing unless dated rounds are found; this decides which branch Load takes
            ' further down and whether the ShikyuKai property is set.
            Dim strShikyuKai As String = Nothing
            ' 賞与支給回情報を取得
            nkyShoyoShikyubiData = logic.GetData(MyBase.UserContext, 1).NkyShoyoShikyubiData
            ' Keeps only rows with ShikyuKbnID '0' and Tsuki '0', ordered by Kai ascending, so the
            ' combo items appear in round order.
            Dim filterSikyubi1 As String = "ShikyuKbnID = '0' AND Tsuki = '0'"
            Dim sortSikyubi1 As String = "Kai ASC"
            Dim daRowsBi1 As DataRow() = nkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(filterSikyubi1, sortSikyubi1)
            ' With no matching rows the combo stays empty and strShikyuKai stays Nothing, which
            ' sends Load into the branch that blanks the style labels.
            If 0 <> daRowsBi1.Length Then
                Dim nkyShoyoShikyubiRow() As Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
                Dim shikyubiTable As New DataTable
                ' Clone copies only the schema; the dated rows are imported into this empty table
                ' in the loop below.
                shikyubiTable = nkyShoyoShikyubiData.M_NkyShoyoShikyubi.Clone
                nkyShoyoShikyubiRow = CType(daRowsBi1, Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
                ' The lowest Kai is the default; the loop then overrides it with the last row
                ' whose InputFlg is true. For example, rows with Kai 1, 2 and 3 and InputFlg true
                ' only on 2 give "2".
                strShikyuKai = NullReplace.NStr(nkyShoyoShikyubiRow(0)("Kai")).TrimEnd()
                Dim objShikyuBi As Object = nkyShoyoShikyubiRow(0)("Shikyubi")
                Dim objShoyoName As Object = nkyShoyoShikyubiRow(0)("ShoyoName")
                Dim m As Integer = 0
                Dim n As Integer = 0
                For m = 0 To nkyShoyoShikyubiRow.Length - 1
                    ' Rows without a payment date go into neither the combo nor the imported
                    ' table, which keeps the combo index and the table row index in step.
                    If nkyShoyoShikyubiRow(m)("Shikyubi") IsNot DBNull.Value Then
                        shikyubiTable.ImportRow(nkyShoyoShikyubiRow(m))
                        Me.cboSikyuKai.Items.Add(NkyCommon.ShoyoShikyuKai(NullReplace.NStr(nkyShoyoShikyubiRow(m)("Kai")), CType(nkyShoyoShikyubiRow(m)("Shikyubi"), Date)))
                        ' CBool cannot convert a DBNull InputFlg; the exception ends Load through
                        ' the Catch, which closes the dialog and reports the error.
                        Dim bolInputFlg As Boolean = CBool(nkyShoyoShikyubiRow(m)("InputFlg"))
                        If bolInputFlg = True Then
                            strShikyuKai = NullReplace.NStr(nkyShoyoShikyubiRow(m)("Kai"))
                            objShikyuBi = nkyShoyoShikyubiRow(m)("Shikyubi")
                            objShoyoName = nkyShoyoShikyubiRow(m)("ShoyoName")
                        End If
                    End If
                Next
                ' Selects an item whose text contains the chosen round followed by 回 at a position
                ' after its first character; the loop does not stop at a match, so the last
                ' matching item is the one selected.
                For n = 0 To cboSikyuKai.Items.Count - 1
                    If cboSikyuKai.Items(n).ToString.IndexOf(strShikyuKai & STR_KAI) > 0 Then
                        cboSikyuKai.SelectedIndex = n
                    End If
                Next
                ' Replaces the fetched table with the filtered copy; GetSubTitle reads Tables(0)
                ' at the combo's SelectedIndex and depends on the two lining up.
                nkyShoyoShikyubiData.Tables.Remove(nkyShoyoShikyubiData.Tables(0))
                nkyShoyoShikyubiData.Tables.Add(shikyubiTable)
                ' Computed after the table swap so that it reads the filtered rows.
                subTitle = GetSubTitle()
            End If

            ' Only a non-blank round leads to the category and style loads; mode 2 returns the
            ' employment categories for that round.
            If strShikyuKai IsNot Nothing AndAlso Not (String.Empty.Equals(NullReplace.NStr(strShikyuKai).TrimEnd())) Then
                nkyShoyoMeisaiOutputResultData = logic.GetData(MyBase.UserContext, 2, Nothing, strShikyuKai)
                Me.koyoukbnInfo = nkyShoyoMeisaiOutputResultData.KoyoukbnInfo
                Me.cboKoyoKb.Items.Clear()
                '全て
                Me.cboKoyoKb.Items.Add(STR_ALL)
                Dim i As Integer
                For i = 0 To koyoukbnInfo.Tables(0).Rows.Count - 1
                    ' Each category shows its name and stores its ID as Description, which F9 and
                    ' SetShainListGridChange send as KoyoKb; the leading すべて entry is added
                    ' without an ID.
                    Me.cboKoyoKb.Items.Add(Nothing, NullReplace.NStr(koyoukbnInfo.Tables(0).Rows(i)("KoyouKbnName")), NullReplace.NStr(koyoukbnInfo.Tables(0).Rows(i)("KoyouKbnId")))
                Next
                ' Index 0 is the すべて entry.
                Me.cboKoyoKb.SelectedIndex = 0

                ' Must follow the combo fill, because SetOutputStyleInfo takes the round from
                ' cboSikyuKai's text.
                SetOutputStyleInfo()
                ' Cleared after the first style load, so the one-time company fetch and the
                ' 50-pixel layout shift in SetOutputStyleInfo are skipped when F6 reloads the
                ' style.
                isLoad = False
            Else
                ' Without a round the labels are blanked and SetOutputStyleInfo is not called, so
                ' neither the cloud layout nor the fixed cloud values are applied.
                Me.lblRuikeigaku.Text = String.Empty
                Me.lblInsatuSyurui.Text = String.Empty
                Me.lblKinsyuhyo.Text = String.Empty
                Me.txtComment.Text = String.Empty
                Me.lblShoyoShikyukai.Text = String.Empty
                Me.lblShiharaishaName.Text = String.Empty

            End If

            Me.GetReportList("NkyShoyoMeisai")


            ' These caller identifiers are form properties that are set here and set again each
            ' time the round changes.
            YobidasuMotoFormID = "frmNkyShoyoMeisaiOutput"
            YobidasuMotoType = "6"

            If strShikyuKai IsNot Nothing Then
                ' NInt converts the round text into the ShikyuKai property, which GetSubTitle
                ' appends to the subtitle.
                Me.ShikyuKai = NullReplace.NInt(strShikyuKai)
            End If


            ' Closes the dialog on the normal path; the Catch covers the failure path.
            pro.Close()
            pro.Dispose()

        Catch ex As Exception
            ' Closes the dialog only if it was created before the failure happened.
            If pro IsNot Nothing Then
                pro.Close()
                pro.Dispose()
            End If
            ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 支給回が変更された時に処理を行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboSikyuKai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSikyuKai.SelectedIndexChanged
        Try
            ' Cleared so that SetShainListGridChange skips the individual selection check until F9
            ' sets the flag again.
            checkFlag = False
            ' 支給年月に基づく支給回が選択されていない場合は、処理をおこなわない。
            If String.Empty.Equals(cboSikyuKai.DisplayText.TrimEnd) Then
                Return
            End If

            ' 雇用区分をセットする
            Dim selectedShikyuKai As String = cboSikyuKai.DisplayText.Substring(0, cboSikyuKai.DisplayText.IndexOf(STR_KAI))
            Dim logic As New NkyShoyoMeisaiOutputBusinessLogicGW
            ' Mode 2 reloads the employment categories for the new round; the style labels are not
            ' reloaded here.
            Me.koyoukbnInfo = logic.GetData(MyBase.UserContext, 2, Nothing, selectedShikyuKai).KoyoukbnInfo

            Me.cboKoyoKb.Items.Clear()
            '全て
            Me.cboKoyoKb.Items.Add(STR_ALL)
            Dim i As Integer
            For i = 0 To koyoukbnInfo.Tables(0).Rows.Count - 1
                Me.cboKoyoKb.Items.Add(Nothing, NullReplace.NStr(koyoukbnInfo.Tables(0).Rows(i)("KoyouKbnName")), NullReplace.NStr(koyoukbnInfo.Tables(0).Rows(i)("KoyouKbnId")))
            Next
            Me.cboKoyoKb.SelectedIndex = 0

            YobidasuMotoFormID = "frmNkyShoyoMeisaiOutput"
            YobidasuMotoType = "6"
            ' Integer.Parse throws on non-numeric text; ShikyuKai must be set before GetSubTitle
            ' is called, because GetSubTitle appends it.
            ShikyuKai = Integer.Parse(selectedShikyuKai)

            subTitle = GetSubTitle()

            SetShainListGrid()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F6キー押下時イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiOutput_F6KeyDown() Handles MyBase.F6KeyDown
        Try

            ' Shows the style entry dialog modally through FormController; only a Cancel result
            ' reloads the style labels, and the dialog is disposed once it has closed.
            Dim frmNky As frmNkyPrintStyleEntry = New frmNkyPrintStyleEntry
            Dim result As DialogResult = FormController.Instance.ShowDialog(frmNky, Me)
            If result = Windows.Forms.DialogResult.Cancel Then
                ' 様式が変更されていた場合再取得
                SetOutputStyleInfo()
            End If
            ' 様式の入力クラスをデータ破棄
            frmNky.Dispose()
            Exit Sub
        Catch ex As Exception
            ShowExceptionMessage(ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' F9キー押下時イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoMeisaiOutput_F9KeyDown() Handles MyBase.F9KeyDown
        ' Created before Try so that the Finally closes it on every way out of the method,
        ' including the Exit Sub checks below.
        Dim progress As Framework.UI.JalnorexProgressDialog = New Framework.UI.JalnorexProgressDialog
        Try

            ' 印刷実行中を表すダイアログを出す
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。" & STR_SPACE & STR_SPACE & STR_SPACE & "しばらくお待ちください．．．"
            progress.Show(Me)

            ' Set to true so that later calls to SetShainListGridChange also run the individual
            ' selection check.
            checkFlag = True
            '-- 未入力チェック --
            '支給回：選択なし
            If String.Empty.Equals(cboSikyuKai.DisplayText.TrimEnd()) Then
                UIUtil.ShowMessage(Me.UserContext, ID_ERR_NOTPRINTDATA)
                Exit Sub
            End If

            txtKobetuSikyubiTo.ClearError()
            ' 未入力チェック、出力チェックを行う
            '支給日(To)が支給日(From)より前の場合エラー
            Dim FromDate As Date
            ' Value is read even when the field is empty; the DBNull checks below keep such a
            ' value out of the comparison.
            FromDate = txtKobetuSikyubiFrom.Value

            Dim ToDate As Date
            ToDate = txtKobetuSikyubiTo.Value

            ' The dates are compared only when both ends are entered; a From date later than To
            ' marks the To field, puts focus on its year box and shows the message.
            If (DBNull.Value IsNot txtKobetuSikyubiFrom.DBValue AndAlso _
                DBNull.Value IsNot txtKobetuSikyubiTo.DBValue AndAlso FromDate.CompareTo(ToDate) > 0) Then
                txtKobetuSikyubiTo.SetError()
                txtKobetuSikyubiTo.cmbYear.Focus()
                'エラー処理
                Jalnorex.Ixvorio.Framework.UI.UIUtil.ShowMessage(Me.UserContext, _
                "Nky_Err_ShikyuDateCompare")
                Exit Sub
            End If

            'フォームコードの入力チェック
            If Me.ValidatedFormCode() = False Then
                Exit Sub
            End If

            '個別指定の場合の入力チェック
            Dim Output As String = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd

            ' The selection list is checked only for 個別指定 output.
            If BY_PERSON.Equals(Output) Then
                If Not Me.ValidatedLstSentaku Then
                    Exit Sub
                End If
            End If

            Dim logic As New NkyShoyoMeisaiOutputBusinessLogicGW
            ' Same extraction as in the round handler: the text in front of 回.
            Dim ShikyuKai As String = Me.cboSikyuKai.DisplayText.Substring(0, cboSikyuKai.DisplayText.IndexOf(STR_KAI))
            Dim ShikyuBiFrom As String
            ' An empty From or To field is sent as an empty string rather than a formatted date,
            ' so that end of the range carries no date.
            ShikyuBiFrom = Format(txtKobetuSikyubiFrom.Value, STR_FORMATYMD)
            Dim ShikyuBiTo As String
            ShikyuBiTo = Format(txtKobetuSikyubiTo.Value, STR_FORMATYMD)
            If txtKobetuSikyubiFrom.DBValue Is DBNull.Value Then
                ShikyuBiFrom = String.Empty
            End If

            If txtKobetuSikyubiTo.DBValue Is DBNull.Value Then
                ShikyuBiTo = String.Empty
            End If

            ' Sends the selected category's Description, which holds its ID.
            Dim KoyoKb As String = NullReplace.NStr(Me.cboKoyoKb.Items(cboKoyoKb.SelectedIndex).Description)
            Dim nkyCloudCustomInfo As New NkyCommonSelectCustomInfo

            ' 個別指定の値を格納する
            nkyCloudCustomInfo.Kobetsu = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd

            nkyCloudCustomInfo.JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd
            nkyCloudCustomInfo.JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd
            nkyCloudCustomInfo.BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd
            nkyCloudCustomInfo.BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd
            nkyCloudCustomInfo.ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd
            nkyCloudCustomInfo.ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd
            nkyCloudCustomInfo.SelectList = GetKanriID()
            ' CloudKyuyoKbn follows the yes option only while pnlCloudKyuyo is visible;
            ' SetOutputStyleInfo shows that panel only outside cloud mode.
            If (Me.pnlCloudKyuyo.Visible) Then
                nkyCloudCustomInfo.CloudKyuyoKbn = Me.optCloudKyuyoYes.Checked
            Else
                nkyCloudCustomInfo.CloudKyuyoKbn = False
            End If

            ' Mode 4 returns the print rows for the round, date range, category and selection
            ' criteria; the subtitle and the kbn from GetCloudKyuyoOutputKbn are passed along with
            ' them.
            shoyoInfoDataForPrint = logic.GetData(Me.UserContext, 4, subTitle, ShikyuKai, ShikyuBiFrom, ShikyuBiTo, KoyoKb, nkyCloudCustomInfo, GetCloudKyuyoOutputKbn()).ShoyoInfoDataForPrint

            ' With no rows the method stops here, and the Finally still closes the progress
            ' dialog.
            If shoyoInfoDataForPrint.Tables(0).Rows.Count = 0 Then
                '-- 該当なし --
                UIUtil.ShowMessage(Me.UserContext, ID_ERR_NOTPRINTDATA)
                Exit Sub
            End If

            ' Mode 5 returns the denomination data that EditDateSet needs when a denomination
            ' table is printed.
            nkyKinshuData = logic.GetData(MyBase.UserContext, 5).NkyKinshuData
            'フィルター
            Dim filterKinshu As String = String.Empty
            'ソート
            Dim sortKinshu As String = "KinshuID ASC"

            nkyKinshuData.M_NkyKinshu.Select(filterKinshu, sortKinshu)

            '支給名称値の設定
            Call EditDateSet()
            '  Cloudからの呼び出しの場合は直接データを送信する
            If (IsCloud) Then
                ' Cloud mode sends the edited rows with the round number and the comment text
                ' instead of printing, then writes a personal info log entry of the remote cloud
                ' kind.
                NkyCommon.SendShoyoCloudMeisaiData(Me.UserContext, CType(ShikyuKai, Integer), txtComment.Text, shoyoInfoDataForPrint)

                Dim user As UserContextData = Nothing
                MyBase.RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.OutputRemoteCloud, user, "", "")
            Else
                Dim rptDataSet As New DataSet
                ' A DataTable can belong to only one DataSet, so a copy is added, and the report
                ' gets a table separate from shoyoInfoDataForPrint.
                rptDataSet.Tables.Add(shoyoInfoDataForPrint.Tables(0).Copy)
                Dim parameter As New NkyShoyoMeisaiOutputCustomInfo
                ' The report parameters carry the label texts themselves, such as する or タイプＢ,
                ' together with the comment and the two flags from codes 029 and 030.
                parameter.RuikeigakuInsatu = Me.lblRuikeigaku.Text
                parameter.InsatuSyurui = Me.lblInsatuSyurui.Text
                parameter.KinsyuhyouInsatu = Me.lblKinsyuhyo.Text
                parameter.BukaNameInsatu = Me.lblBukaName.Text
                parameter.KeishoInsatu = Me.lblKeisho.Text
                parameter.TypeBComment = Me.txtComment.Text
                parameter.KojinComment = m_KojinComment
                parameter.IchimaiHitori = m_IchimaiHitori

                Dim shijiData As PrintShijiDataInfo = New PrintShijiDataInfo
                'テンプレートへの属性設定
                shijiData.Add("NkyShoyoMeisaiEdit", rptDataSet, parameter)

                ' Closed and set to Nothing before the report starts, so the Finally does not
                ' close it a second time.
                progress.Close()
                progress.Dispose()

                progress = Nothing

                Me.ReportStartCallingAuto(shijiData)


            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            ' Covers every way out of Try: the validation exits, the no-data exit, the cloud send
            ' and any exception.
            If Not progress Is Nothing Then
                progress.Close()
                progress.Dispose()
                progress = Nothing
            End If
        End Try


    End Sub
    ''' <summary>
    ''' 【クラウド版年末調整】給与明細確認ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub picCloudKyuyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCloudKyuyo.Click
        Try
            ' リモート実行中はアプリケーションを立ち上げない
            If Me.UserContext.User.IsKomonsakiUser AndAlso _
                     AccessController.Instance.isRemote Then
                Exit Sub
            Else
                Dim uclUtil As New YurikagoUtil()
                'まず、WebMenuContextDataを取得する。
                Dim wkWebMenuContext As WebMenuContextData
                wkWebMenuContext = uclUtil.GetWebMenuContext(MyBase.UserContext, _
                                                             YurikagoUtil.siteShuruiEnum.Tsudoi, _
                                                             "TsudoiSideMenu", "CloudKyuyoDirect")

                ' TSUDOI固有の拡張
                wkWebMenuContext.AutoLoginUrl = Replace(wkWebMenuContext.AutoLoginUrl, "{groupID}", NkyCommon.GetGroupID(Me.UserContext))

                'その後、WEBブラウザ表示。
                uclUtil.ShowWeb(wkWebMenuContext, YurikagoUtil.siteShuruiEnum.Tsudoi)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 支給回の編集
    ''' </summary>
    ''' <param name="shikyuKai">支給回</param>
    ''' <param name="ShikyuBi">支給日</param>
    ''' <returns>編集後の支給回</returns>
    ''' <remarks></remarks>
    Private Function EditShikyuKai(ByVal shikyuKai As String, ByVal ShikyuBi As Object) As String
        ' Converts the payment date to a Japanese era and builds the round number, 回, a full-width
        ' space, the era, the year with 年 and the month with 月; the result is written into the
        ' jpEra field.
        Dim SiKyuBiTmp As Date
        Dim ReturnValueShikyuKai As String

        If Not (ShikyuBi Is DBNull.Value) Then
            SiKyuBiTmp = CDate(ShikyuBi)
        End If

        jpEra = mdateUtil.ToJapaneseEra(SiKyuBiTmp)
        ReturnValueShikyuKai = shikyuKai & "回" & "　" & jpEra.Era & jpEra.Year & "年" & jpEra.Month & "月"

        Return ReturnValueShikyuKai
    End Function

    ''' <summary>
    ''' ダイアログクラスから受け取った出力様式の値を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetOutputStyleInfo()
        ' Every label is blanked first, so a missing style code or an unlisted kbn leaves that
        ' label empty; EditDateSet treats an empty label like しない for the total and the
        ' denomination table, but it keeps role and department names.
        Me.lblRuikeigaku.Text = String.Empty
        Me.lblInsatuSyurui.Text = String.Empty
        Me.lblKinsyuhyo.Text = String.Empty
        Me.lblYakushokuName.Text = String.Empty
        Me.lblBukaName.Text = String.Empty
        Me.lblKeisho.Text = String.Empty
        Me.txtComment.Text = String.Empty
        Me.lblShoyoShikyukai.Text = String.Empty

        Dim logic As New NkyShoyoMeisaiOutputBusinessLogicGW
        '出力様式のデータを初期表示
        ' 支給回は未入力時があるため、まずは支給回編集
        Dim shikyuKaiText As String
        ' A blank combo text would make Substring fail, so round "0" is sent to mode 3 instead.
        If (Me.cboSikyuKai.DisplayText <> "") Then
            shikyuKaiText = Me.cboSikyuKai.DisplayText.Substring(0, cboSikyuKai.DisplayText.IndexOf(STR_KAI))
        Else
            shikyuKaiText = "0"
        End If

        ' Mode 3 returns the output styles; only rows with OutputStyleType '1' are read, in
        ' OutputStyleCode order.
        Dim setResultData2 As NkyShoyoMeisaiOutputResultData = logic.GetData(MyBase.UserContext, 3, Nothing, shikyuKaiText)
        Me.nkyOutputStyleData = setResultData2.NkyOutputStyleData
        'フィルター
        Dim filterStyle As String = "OutputStyleType = '1'"
        'ソート
        Dim sortStyle As String = "OutputStyleCode ASC"
        Dim daStyleRows() As DataRow = Me.nkyOutputStyleData.M_NkyOutputStyle.Select(filterStyle, sortStyle)
        Dim ZZcompanyData As net.essamcloud.www.companyInfo

        Dim a As Integer
        For a = 0 To daStyleRows.Length - 1
            ' Each listed style code fills one setting; codes not listed here are ignored.
            Dim strOutputStyleCode As String = NullReplace.NStr(daStyleRows(a)("OutputStyleCode"))
            If strOutputStyleCode = "004" Then
                If "0".Equals(NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))) Then
                    Me.lblRuikeigaku.Text = "しない"
                ElseIf "1".Equals(NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))) Then
                    Me.lblRuikeigaku.Text = "する"
                End If
            ElseIf strOutputStyleCode = "001" Then
                ' Code 001 chooses the print type; the honorific label is shown only for タイプＢ (kbn
                ' 3).
                If "1".Equals(NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))) Then
                    Me.lblInsatuSyurui.Text = "タイプＡ（控無）"
                    Me.lblKeishoHyoji.Visible = False
                    Me.lblKeisho.Visible = False
                ElseIf "2".Equals(NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))) Then
                    Me.lblInsatuSyurui.Text = "タイプＡ"
                    Me.lblKeishoHyoji.Visible = False
                    Me.lblKeisho.Visible = False
                ElseIf "3".Equals(NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))) Then
                    Me.lblInsatuSyurui.Text = "タイプＢ"
                    Me.lblKeishoHyoji.Visible = True
                    Me.lblKeisho.Visible = True
                End If
            ElseIf strOutputStyleCode = "002" Then
                If "0".Equals(NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))) Then
                    Me.lblKinsyuhyo.Text = "しない"
                ElseIf "1".Equals(NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))) Then
                    Me.lblKinsyuhyo.Text = "する"
                End If
            ElseIf strOutputStyleCode = "006" Then
                ' Code 006 supplies the comment text, which F9 passes as TypeBComment to the
                ' report or with the cloud send.
                Me.txtComment.Text = NullReplace.NStr(daStyleRows(a)("OutputStyleValue"))
                ' ZZ納税者情報選択スタイル対応
            ElseIf strOutputStyleCode = "020" Then
                ' Code 020 is applied only when Komonsaki.Kubun is 1; otherwise the payer name
                ' label is hidden and fixed to 顧問先名.
                If Me.UserContext.Komonsaki.Kubun = 1 Then
                    Dim nouzeisaKbnStr As String
                    nouzeisaKbnStr = NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))
                    Select Case nouzeisaKbnStr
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
                    Me.lblShiharaishaNameHoji.Visible = False
                    Me.lblShiharaishaName.Visible = False
                    Me.lblShiharaishaName.Text = "顧問先名"
                End If
                ' 賞与明細 支給回表示ラジオボタン
            ElseIf strOutputStyleCode = "023" Then
                ' Code 023 sets how the round is shown: kbn 0 する, 1 しない, 2 name only.
                Dim shikyukaiStr As String
                shikyukaiStr = NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))
                Select Case shikyukaiStr
                    Case "0"
                        Me.lblShoyoShikyukai.Text = "する"
                    Case "1"
                        Me.lblShoyoShikyukai.Text = "しない"
                        '【商品開発】給与計算結果一覧表(年末)　賞与支給回の「支給名称」表示 Start
                    Case "2"
                        Me.lblShoyoShikyukai.Text = "支給名称のみ出力"
                        '【商品開発】給与計算結果一覧表(年末)　賞与支給回の「支給名称」表示 End
                End Select

                ' 賞与明細：役職名
            ElseIf strOutputStyleCode = "026" Then
                ' Codes 026 to 028 set the role name, department name and honorific; EditDateSet
                ' clears the role and department fields when their label reads しない.
                Dim yakushokuStr As String
                yakushokuStr = NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))
                Select Case yakushokuStr
                    Case "0"
                        Me.lblYakushokuName.Text = "しない"
                    Case "1"
                        Me.lblYakushokuName.Text = "する"
                End Select
                ' 賞与明細：部課名
            ElseIf strOutputStyleCode = "027" Then
                Dim bukaStr As String
                bukaStr = NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))
                Select Case bukaStr
                    Case "0"
                        Me.lblBukaName.Text = "しない"
                    Case "1"
                        Me.lblBukaName.Text = "する"
                End Select
                ' 賞与明細：敬称
            ElseIf strOutputStyleCode = "028" Then
                Dim keishouStr As String
                keishouStr = NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))
                Select Case keishouStr
                    Case "0"
                        Me.lblKeisho.Text = "しない"
                    Case "1"
                        Me.lblKeisho.Text = "する"
                End Select
            ElseIf strOutputStyleCode = "029" Then
                ' Codes 029 and 030 set flags rather than labels; a kbn other than 0 or 1 leaves
                ' the flag unchanged.
                Dim StrVar As String
                StrVar = NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))
                Select Case StrVar
                    Case "0"
                        m_KojinComment = False
                    Case "1"
                        m_KojinComment = True
                End Select
            ElseIf strOutputStyleCode = "030" Then
                Dim StrVar As String
                StrVar = NullReplace.NStr(daStyleRows(a)("OutputStyleKbn"))
                Select Case StrVar
                    Case "0"
                        m_IchimaiHitori = False
                    Case "1"
                        m_IchimaiHitori = True
                End Select
            End If
        Next

        ' クラウドの場合は各項目を少しだけ上に移動させる
        If IsCloud Then

            ' isLoad is true only until Load finishes its first style load, so the company fetch,
            ' the hidden controls and the upward shift happen once; a later F6 reload only
            ' reapplies the fixed values below.
            If isLoad Then
                ZZcompanyData = NkyCommon.GetCompanyInfo(UserContext, True)
                If ZZcompanyData Is Nothing Then
                    ' CloseMe does not end this method, so the layout changes and fixed values
                    ' below are still applied.
                    Me.CloseMe()
                Else
                    Me.lblCloudKaishaName.Text = ZZcompanyData.company.companyName
                    Me.lblCloudShainsu.Text = NullReplace.NStr(ZZcompanyData.company.employeeCount) + "名"
                End If

                Me.JalnorexGroupBox1.Visible = False
                Me.pnlOutputShurui.Visible = False
                Me.JalnorexPanel1.Visible = False
                Me.JalnorexPanel2.Visible = False
                Me.btnAllSelect.Visible = False
                Me.btnAllClear.Visible = False

                ' クラウドの場合は会社情報表示
                Me.pnlCloudKyuyoHeader.Visible = True
                ' Each of the three groups moves 50 pixels up.
                Me.gpbSikyuBi.Location = New Point(Me.gpbSikyuBi.Location.X, Me.gpbSikyuBi.Location.Y - 50)
                Me.gpbSyuturyokuKeisiki.Location = New Point(Me.gpbSyuturyokuKeisiki.Location.X, Me.gpbSyuturyokuKeisiki.Location.Y - 50)
                Me.pnlOutput.Location = New Point(Me.pnlOutput.Location.X, Me.pnlOutput.Location.Y - 50)
            End If

            ' ZZクラウドスタイル（必ずタイプB）
            UIUtil.SetEnable(Me.lblInsatuSyuruiHoji, False)
            ' In cloud mode the style just read is overridden: type B, no denomination table,
            ' cumulative total shown, no role or department name and no honorific, with the labels
            ' disabled. Because EditDateSet reads these labels, the fixed values decide what is
            ' sent.
            UIUtil.SetEnable(Me.lblInsatuSyurui, False)
            Me.lblInsatuSyurui.Text = "タイプＢ"

            ' ZZクラウドスタイル（金種表は出力しない）
            UIUtil.SetEnable(Me.lblKinsyuhyoHoji, False)
            UIUtil.SetEnable(Me.lblKinsyuhyo, False)
            Me.lblKinsyuhyo.Text = "しない"

            ' ZZクラウドスタイル（必ず累積額出力する）
            UIUtil.SetEnable(Me.lblRuikeigakuHoji, False)
            UIUtil.SetEnable(Me.lblRuikeigaku, False)
            Me.lblRuikeigaku.Text = "する"

            ' ZZクラウドスタイル（支給回・支払者名称は表示しない）
            Me.lblShoyoShikyukaiOutput1.Visible = False
            Me.lblShoyoShikyukaiOutput2.Visible = False
            Me.lblShoyoShikyukaiOutput3.Visible = False
            Me.lblShoyoShikyukai.Visible = False
            Me.lblShiharaishaNameHoji.Visible = False
            Me.lblShiharaishaName.Visible = False

            ' ZZクラウドスタイル（項目が少なすぎるので固定）
            UIUtil.SetEnable(Me.lblYakushokuNameHyoji, False)
            UIUtil.SetEnable(Me.lblYakushokuName, False)
            Me.lblYakushokuName.Text = "しない"

            ' ZZクラウドスタイル（項目が少なすぎるので固定）
            UIUtil.SetEnable(Me.lblBukaNameHyoji, False)
            UIUtil.SetEnable(Me.lblBukaName, False)
            Me.lblBukaName.Text = "しない"

            ' ZZクラウドスタイル（敬称は出力しない）
            Me.lblKeishoHyoji.Visible = True
            ' The honorific label is made visible again, since code 001 may have hidden it, but it
            ' is disabled and fixed to しない.
            Me.lblKeisho.Visible = True
            UIUtil.SetEnable(Me.lblKeishoHyoji, False)
            UIUtil.SetEnable(Me.lblKeisho, False)
            Me.lblKeisho.Text = "しない"

        Else
            ' ZZ以外のスタイル
            Me.pnlCloudKyuyoHeader.Visible = False
            ' Outside cloud mode the cloud pay options are shown, which makes F9 and
            ' GetCloudKyuyoOutputKbn read optCloudKyuyoYes.
            Me.pnlCloudKyuyo.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' サブタイトル(支給年月)を作成する
    ''' </summary>
    ''' <returns>サブタイトル(和暦年月 ○○年○○月分)</returns>
    ''' <remarks></remarks>
    Private Function GetSubTitle() As String

        ' Left Nothing so that no selection (index -1) returns Nothing, while a selected round
        ' without a date returns an empty string.
        Dim strSubTitle As String = Nothing
        Dim intIndex As Integer   ' データインデックス

        ' データインデックスの取得
        intIndex = cboSikyuKai.SelectedIndex

        If Not (intIndex = -1) Then
            ' Uses the combo index as the row index into Tables(0), which relies on Load having
            ' kept only dated rows, in combo order.
            If nkyShoyoShikyubiData.Tables(0).Rows(intIndex)("Shikyubi") IsNot DBNull.Value Then
                Dim shikyuYMD As Date = CDate(nkyShoyoShikyubiData.Tables(0).Rows(intIndex)("Shikyubi"))
                Dim Convert As New Framework.Library.DateUtil
                Dim EraWays As Framework.Library.JapaneseEra = Convert.ToJapaneseEra(shikyuYMD)
                Dim Year As String = String.Empty
                Dim sbTitle As System.Text.StringBuilder


                ' Era year 1 is written 元; other years are right-aligned to a width of two, so
                ' year 5 gives " 5" and year 12 gives "12".
                If EraWays.Year = 1 Then
                    Year = "元"
                Else
                    Year = String.Format("{0, 2}", EraWays.Year)
                End If

                sbTitle = New System.Text.StringBuilder
                sbTitle.Append(EraWays.Era)
                sbTitle.Append(Year)
                sbTitle.Append(STR_NEN)
                ' Appends the ShikyuKai property, not a month taken from the date; for example,
                ' era year 5 and ShikyuKai 2 give the era followed by " 5年2回分 " with a trailing
                ' half-width space.
                sbTitle.Append(ShikyuKai)
                sbTitle.Append(STR_KAI)
                sbTitle.Append(STR_BUN)
                sbTitle.Append(STR_HANSPACE)

                strSubTitle = sbTitle.ToString
            Else
                Return String.Empty
            End If
        Else
            Return strSubTitle
        End If


        Return strSubTitle

    End Function

    ''' <summary>
    ''' 効率化変数の編集.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub EditDateSet()
        ' The calc logic supplies the denomination breakdown used further down.
        Dim calcLogic As New NkyKinshuCalcLogicGW
        Dim dsKinshuCalc As DataSet
        Dim intShoyoShikyu As Integer
        Dim strEffectiveValue As String
        Dim int As Integer

        ' 効率化関数の値設定
        For intShoyoShikyu = 0 To shoyoInfoDataForPrint.Tables(0).Rows.Count - 1

            ' 支給項目
            For int = 1 To 10
                ' Column names are built from the loop number, so the print table must contain
                ' these columns for pay items 1 to 10, deductions 1 to 13 and other items 1 to 2.
                strEffectiveValue = "ShikyuKoumokuSetteichi" & NullReplace.NStr(int)
                Dim strEffectiveValueName As String = "ShikyuTitlePrintKbn" & NullReplace.NStr(int)
                Dim strEffectiveValueNameValue As String = NullReplace.NStr(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)(strEffectiveValueName))
                ' An item whose amount is 0 and whose title print kbn is "2" loses both its name
                ' and its amount (set to DBNull), so nothing prints for it; with another kbn a
                ' zero item keeps its name and its 0. For example, ShikyuKoumokuSetteichi4 = 0
                ' with ShikyuTitlePrintKbn4 = "2" blanks DisplayName4 and Setteichi4.
                If NullReplace.NInt(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)(strEffectiveValue)) = 0 _
                AndAlso "2".Equals(strEffectiveValueNameValue) Then
                    shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("ShikyuKoumokuDisplayName" & NullReplace.NStr(int)) = DBNull.Value
                    shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("ShikyuKoumokuSetteichi" & NullReplace.NStr(int)) = DBNull.Value
                End If
            Next

            ' 控除項目名
            For int = 1 To 13
                strEffectiveValue = "KojoKoumokuSetteichi" & NullReplace.NStr(int)
                Dim strEffectiveValueName As String = "KojoTitlePrintKbn" & NullReplace.NStr(int)
                Dim strEffectiveValueNameValue As String = NullReplace.NStr(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)(strEffectiveValueName))
                ' The same zero-and-kbn-"2" rule applied to the deduction items.
                If NullReplace.NInt(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)(strEffectiveValue)) = 0 _
                AndAlso "2".Equals(strEffectiveValueNameValue) Then
                    shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("KojoKoumokuDisplayName" & NullReplace.NStr(int)) = DBNull.Value
                    shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("KojoKoumokuSetteichi" & NullReplace.NStr(int)) = DBNull.Value
                End If
            Next

            ' その他項目名
            For int = 1 To 2

                strEffectiveValue = "SonotaKoumokuSetteichi" & NullReplace.NStr(int)
                Dim strEffectiveValueName As String = "SonotaTitlePrintKbn" & NullReplace.NStr(int)
                Dim strEffectiveValueNameValue As String = NullReplace.NStr(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)(strEffectiveValueName))
                ' The same rule again, for the two other items.
                If NullReplace.NInt(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)(strEffectiveValue)) = 0 _
                AndAlso "2".Equals(strEffectiveValueNameValue) Then
                    shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("SonotaKoumokuDisplayName" & NullReplace.NStr(int)) = DBNull.Value
                    shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("SonotaKoumokuSetteichi" & NullReplace.NStr(int)) = DBNull.Value
                End If

            Next

            ' Unless the cumulative label reads する, the year-to-date total and its name are
            ' cleared.
            If "する".Equals(lblRuikeigaku.Text) Then
            Else
                shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("TotalShikyuName") = DBNull.Value
                shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("NenTotalShikyu") = DBNull.Value
            End If


            ' The breakdown is computed only when the denomination label reads する and the row's
            ' ShiharaiKbn is "2"; Calc receives nkyKinshuData and the row's SashihikiShikyu.
            If "する".Equals(lblKinsyuhyo.Text) _
            AndAlso "2".Equals(NullReplace.NStr(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("ShiharaiKbn"))) Then

                dsKinshuCalc = calcLogic.Calc(MyBase.UserContext, nkyKinshuData, NullReplace.NDec(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("SashihikiShikyu")))

                If 0 <> dsKinshuCalc.Tables(0).Rows.Count Then
                    Dim intKinshuNum As Integer
                    ' Result row i goes into Kinshu i and Maisuu i, so the print table needs a
                    ' column pair for each row Calc returns; an empty result leaves these columns
                    ' as they were fetched.
                    For intKinshuNum = 1 To dsKinshuCalc.Tables(0).Rows.Count
                        shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("Kinshu" & NullReplace.NStr(intKinshuNum)) = dsKinshuCalc.Tables(0).Rows(intKinshuNum - 1)("Kinshu")
                        shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("Maisuu" & NullReplace.NStr(intKinshuNum)) = dsKinshuCalc.Tables(0).Rows(intKinshuNum - 1)("Maisu")
                    Next
                End If

            End If

            ' 役職名・部課名
            If Me.lblYakushokuName.Text.Equals("しない") Then
                ' The role name is cleared only when the label is exactly しない; an empty label
                ' keeps it.
                shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("YakushokuName") = DBNull.Value
            End If
            If Me.lblBukaName.Text.Equals("しない") Then
                ' The department code is cleared along with the name.
                shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("BukaCode") = DBNull.Value
                shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("BukaName") = DBNull.Value
            End If

            ' 賞与定額減税控除用
            If NullReplace.NDec(shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("GetsujiGenzeiGaku")) = 0 Then
                ' When GetsujiGenzeiGaku is 0, the reduction name, the amount and the remaining
                ' balance are all cleared, so those lines print blank instead of 0.
                shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("TeigakuGenzeiOutputName") = DBNull.Value
                shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("GetsujiGenzeiGaku") = DBNull.Value
                shoyoInfoDataForPrint.Tables(0).Rows(intShoyoShikyu)("GetsujiGenzeiZan") = DBNull.Value
            End If
        Next

    End Sub
    ''' <summary>
    ''' 支給月が変更された時に更新処理を行うイベント
    ''' </summary>
    ''' <remarks>賞与支給月が変更された時に更新処理を行う</remarks>
    Private Sub SetShainListGridChange()

        ' Runs the same checks and mode 4 fetch as F9, but fills the employee grid instead of
        ' printing.
        Try
            If String.Empty.Equals(cboSikyuKai.DisplayText.TrimEnd()) Then
                '-- 該当なし --
                UIUtil.ShowMessage(Me.UserContext, ID_ERR_NOTPRINTDATA)
                Exit Sub
            End If

            txtKobetuSikyubiTo.ClearError()
            ' 未入力チェック、出力チェックを行う
            '支給日(To)が支給日(From)より前の場合エラー
            Dim FromDate As Date
            FromDate = txtKobetuSikyubiFrom.Value

            Dim ToDate As Date
            ToDate = txtKobetuSikyubiTo.Value

            If (DBNull.Value IsNot txtKobetuSikyubiFrom.DBValue AndAlso _
                DBNull.Value IsNot txtKobetuSikyubiTo.DBValue AndAlso FromDate.CompareTo(ToDate) > 0) Then
                txtKobetuSikyubiTo.SetError()
                txtKobetuSikyubiTo.cmbYear.Focus()
                'エラー処理
                Jalnorex.Ixvorio.Framework.UI.UIUtil.ShowMessage(Me.UserContext, _
                "Nky_Err_ShikyuDateCompare")
                Exit Sub
            End If

            Dim RowNum As Integer


            'フォームコードの入力チェック
            If Me.ValidatedFormCode() = False Then
                Exit Sub
            End If

            '個別指定の場合の入力チェック
            Dim Output As String = ""
            Output = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd

            ' The selection check runs only after F9 has set checkFlag and the round has not
            ' changed since then.
            If Me.checkFlag = True AndAlso BY_PERSON.Equals(Output) Then
                If Not Me.ValidatedLstSentaku Then
                    Exit Sub
                End If
            End If

            Dim logic As New NkyShoyoMeisaiOutputBusinessLogicGW
            Dim ShikyuKai As String
            ShikyuKai = Me.cboSikyuKai.DisplayText.Substring(0, cboSikyuKai.DisplayText.IndexOf(STR_KAI))

            'データを取得する
            Dim ShikyuBiFrom As String
            ShikyuBiFrom = Format(txtKobetuSikyubiFrom.Value, STR_FORMATYMD)

            Dim ShikyuBiTo As String
            ShikyuBiTo = Format(txtKobetuSikyubiTo.Value, STR_FORMATYMD)

            If txtKobetuSikyubiFrom.DBValue Is DBNull.Value Then
                ShikyuBiFrom = String.Empty
            End If

            If txtKobetuSikyubiTo.DBValue Is DBNull.Value Then
                ShikyuBiTo = String.Empty
            End If


            Dim KoyoKb As String
            KoyoKb = NullReplace.NStr(Me.cboKoyoKb.Items(cboKoyoKb.SelectedIndex).Description)
            Dim nkyCloudCustomInfo As New NkyCommonSelectCustomInfo

            ' 個別指定の値を格納する
            nkyCloudCustomInfo.Kobetsu = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd
            nkyCloudCustomInfo.JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd
            nkyCloudCustomInfo.JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd
            nkyCloudCustomInfo.BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd
            nkyCloudCustomInfo.BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd
            nkyCloudCustomInfo.ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd
            nkyCloudCustomInfo.ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd
            nkyCloudCustomInfo.SelectList = GetKanriID()
            shoyoInfoDataForPrint = logic.GetData(MyBase.UserContext, 4, subTitle, ShikyuKai, ShikyuBiFrom, ShikyuBiTo, KoyoKb, nkyCloudCustomInfo, GetCloudKyuyoOutputKbn()).ShoyoInfoDataForPrint

            '対象者
            Me.shtShain.ReDraw = False
            ' Painting is off until the Finally; the grid data are cleared, the first two columns
            ' are reset to white, and the selection list is emptied before the new rows are
            ' loaded.
            Me.shtShain.Clear(New Range(0, 0, Me.shtShain.MaxColumns - 1, Me.shtShain.MaxRows - 1), DataTransferMode.Data)
            For RowNum = 0 To Me.shtShain.MaxRows - 1
                Me.shtShain.Controller.SetCellBackColor(New Position(0, RowNum), Color.White)
                Me.shtShain.Controller.SetCellBackColor(New Position(1, RowNum), Color.White)
            Next
            Me.lstSentaku.Items.Clear()
            ' The grid goes back to 8 rows, its minimum, before the row count is known.
            Me.shtShain.MaxRows = 8

            Me.shtShain.ActivePosition = New Position(0, 0)

            ' A result with no table, or with no rows, leaves the cleared 8-row grid.
            If shoyoInfoDataForPrint.Tables.Count = 0 Then
                Exit Sub
            End If

            'データ設定
            Dim maxRow As Integer = NullReplace.NInt(shoyoInfoDataForPrint.Tables(0).Rows.Count)


            If 0 = maxRow Then
                Exit Sub
            Else
                ' For example, 5 rows keep 8 grid rows, while 12 rows give 12 grid rows and style
                ' rows 8 to 11.
                If maxRow < 8 Then
                    Me.shtShain.MaxRows = 8
                Else
                    '初期行データ数が8件以上なら
                    'シートの行数 = データの件数
                    Me.shtShain.MaxRows = maxRow
                    '増加した行数分、罫線を書く
                    For i As Integer = 8 To Me.shtShain.MaxRows - 1
                        ' Each added row gets cell appearance copied from the top of columns 0 and
                        ' 1 and the height of row 0; InitSheet then runs once after the loop.
                        Me.shtShain.Copy(New Range(0, 0, 0, Me.shtShain.MaxRows - 1), New Position(0, i), DataTransferMode.Appearance)
                        Me.shtShain.Copy(New Range(0, 0, 1, Me.shtShain.MaxRows - 1), New Position(0, i), DataTransferMode.Appearance)
                        Me.shtShain.Rows(i).Height = Me.shtShain.Rows(0).Height
                    Next
                    Me.shtShain.Controller.InitSheet()
                End If
            End If
            If maxRow > 0 Then
                For intRow As Integer = 0 To maxRow - 1
                    Dim dr As DataRow = shoyoInfoDataForPrint.Tables(0).Rows(intRow)
                    ' Columns 0 and 1 take the sixth and seventh fields of the row by position,
                    ' and column 2 takes KanriID; a change in the column order of the returned
                    ' table changes what columns 0 and 1 show.
                    Me.shtShain.Controller.SetDBValue(New Position(0, intRow), dr(5))
                    Me.shtShain.Controller.SetDBValue(New Position(1, intRow), dr(6))
                    Me.shtShain.Controller.SetDBValue(New Position(2, intRow), dr("KanriID"))
                Next
            End If

            ' Moves the active cell one step right from the first cell.
            Me.shtShain.KeyAction(KeyAction.Right)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            ' Runs on every exit, including the early Exit Subs, so grid painting is switched back
            ' on.
            Me.shtShain.ReDraw = True
        End Try
    End Sub
    ''' <summary>
    ''' 【クラウド版年末調整】「所得税改正対応(所得金額調整控除給与所得者の確定申告不要制度)に伴うPDF作成」
    ''' </summary>
    ''' <returns>PDF出力区分</returns>
    ''' <remarks></remarks>
    Private Function GetCloudKyuyoOutputKbn() As String
        ' Cloud mode gives "2"; otherwise the result is "0" when the cloud pay panel is hidden or
        ' its yes option is checked, and "1" when the panel is visible and yes is not checked. F9
        ' and SetShainListGridChange pass this kbn to GetData mode 4.
        Dim outputKbn As String
        If Me.IsCloud Then
            outputKbn = "2"
        ElseIf (Me.pnlCloudKyuyo.Visible) Then
            If (Me.optCloudKyuyoYes.Checked) Then
                outputKbn = "0"
            Else
                outputKbn = "1"
            End If
        Else
            outputKbn = "0"
        End If

        Return outputKbn
    End Function
End Class
