' Gathers pay-date and transfer-bank master data, lets the user pick a pay month, a pay-date
' range, a bank range and an output scope, then builds the per-employee transfer amounts and hands
' them to the report print flow. On load, the gateway is called with action 1 to fill the
' pay-month and bank combo boxes. Alongside each combo, an ArrayList holds the underlying value at
' the same index, and later lookups use the selected index directly, so the combos and lists must
' stay aligned. F9 validates the ranges, calls the gateway again with action 2 and the search
' parameters, and splits each row's net pay across two accounts. It then drops rows whose chosen
' amount is zero and prints a copy of the remaining table.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>給与振込依頼書出力機能</summary>
''' <remarks></remarks>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("11.3.0")> _
Partial Public Class frmNkyFurikomiIraiOutput
    Inherits frmNkyOutputBase

#Region "メンバー定数"

    ''' <summary>
    ''' Action code passed to GetData: 1 is used only for the initial load with every other argument
    ''' Nothing, and 2 for the search that carries the criteria.
    ''' </summary>
    Private Const ACTION_KBN_1 As Integer = 1
    Private Const ACTION_KBN_2 As Integer = 2

    Private Const INPUT_FLG As Boolean = True          ' 入力フラグ=True 
    Private Const STR_GETU = "月"
    Private Const STR_GETUBUN = "月分"
    Private Const STR_SPACE_ZENKAKU = "　"              '全角スペース
    Private Const STR_SPACE_HANKAKU = " "               '半角スペース
    Private Const STR_HISHIKYU = "日支給"                '日支給表示

    Private Const STR_BY_PERSON_HANI = "範囲指定"      ' 範囲指定
    Private Const STR_BY_PERSON_KOBETU = "個別指定"    ' 個別指定

    Private Const STR_CONMA = ","
    Private Const STR_INYOUFU = "'"
    Private Const STR_KAKO_LEFT = "("
    Private Const STR_KAKO_RIGHT = ")"

#End Region

#Region "メンバー変数"
    ''' <summary>
    ''' Replaced by each GetData call: the load reads its pay-date and bank tables, and
    ''' EditSeachParamet reads its print table.
    ''' </summary>
    Private m_NkyFurikomiIraiOutputResultData As NkyFurikomiIraiOutputResultData
    Private m_NkyKyuyoShikyubiData As New NkyKyuyoShikyubiData                       '給与支給日データ
    Private m_NkyFurikomiBankData As New NkyFurikomiBankData
    ''' <summary>
    ''' Filled by EditSeachParamet and then changed in place by EditAccountData (columns added, rows
    ''' deleted), which is why F9 prints a copy of it.
    ''' </summary>
    Private m_KyuyoInfoDataForPrint As New DataSet
    ''' <summary>
    ''' Tsuki of the first selected pay-date row, overwritten by each later row whose InputFlg is
    ''' true, so the last flagged month wins; it chooses the initial combo selection.
    ''' </summary>
    Private m_InitMonth As String
    ''' <summary>
    ''' Index 0 is an empty string matching the blank first combo item, followed by one trimmed
    ''' BankCode per bank/branch row, in the same order as the combo items.
    ''' </summary>
    Private m_BankCodeFrom As New ArrayList
    Private m_BankCodeTo As New ArrayList
    ''' <summary>
    ''' Same display strings as the bank combos but without the leading blank entry, so its indexes
    ''' are one lower than the combo indexes.
    ''' </summary>
    Private m_BankCodeExp As New ArrayList
    ''' <summary>
    ''' One Tsuki per pay-month combo item, added only for rows with a non-empty Shikyubi, so index
    ''' i matches combo item i.
    ''' </summary>
    Private m_ShikyuHi As New ArrayList

#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "初期処理"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks> 
    Private Sub frmNkyFurikomiIraiOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'プログレスバーを表示する
        Dim progressFrm As New JalnorexProgressDialog
        ' The dialog is closed and disposed in Finally, so it goes away even when loading throws.
        Try
            progressFrm.UseWaitMessage = True ' サイクル表示をONにする
            progressFrm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressFrm.Show(Me)

            'マスターファイルへの排他制御登録処理
            ExclusionRegist()

            '初期データの取得
            Dim ngw As New NkyFurikomiIraiOutputBusinessLogicGW
            ' With action 1 and no criteria, only the master data (pay dates and transfer banks)
            ' is used from the result.
            m_NkyFurikomiIraiOutputResultData = ngw.GetData(UserContext, ACTION_KBN_1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            m_NkyKyuyoShikyubiData = m_NkyFurikomiIraiOutputResultData.KyuyoShikyubiData
            m_NkyFurikomiBankData = m_NkyFurikomiIraiOutputResultData.FurikomiBankData

            '部品の初期化
            InitPage()

            ' Set the same way in the pay-month handler; both assignments happen before
            ' SetShainListGrid runs.
            YobidasuMotoFormID = "frmNkyFurikomiIraiOutput"
            YobidasuMotoType = "4"

            '支給月変更処理
            If cboSikyuugetu.SelectedIndex <> -1 Then
                ' Because of the Handles clause, setting SelectedIndex inside GetCboSikyuugetu has
                ' already raised cboSikyuugetu_SelectedIndexChanged; this guard covers the case
                ' where no item matched and the index is still -1.
                ShikyuTsuki = NullReplace.NInt(m_ShikyuHi(cboSikyuugetu.SelectedIndex))
            End If

            'レポート作成メニュー
            Me.GetReportList("NkyFurikomiIrai")

            '社員リストのグリッドを設定する
            SetShainListGrid()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            'プログレスバーを終了する
            progressFrm.Close()
            progressFrm.Dispose()
        End Try
    End Sub
#End Region

    Private Sub frmNkyFurikomiIraiOutput_F9KeyDown() Handles MyBase.F9KeyDown
        'プログレスバーを表示する
        Dim progressFrm As New JalnorexProgressDialog
        Try
            progressFrm.UseWaitMessage = True ' サイクル表示をONにする
            progressFrm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressFrm.Show(Me)

            ' Value is read unconditionally but is only compared below when both DBValues are
            ' non-null.
            Dim dtpFrom As DateTime = txtSikyuubiFrom.Value
            Dim dtpTo As DateTime = txtSikyuubiTo.Value

            txtSikyuubiFrom.ClearError()
            txtSikyuubiTo.ClearError()

            cboGinkouFrom.ClearError()
            cboGinkouTo.ClearError()

            Dim ds As DataSet
            Dim bankCodeFrom As String
            ' Both -1 (nothing selected) and index 0 (the blank item) give an empty code, meaning
            ' no lower bound.
            If -1 = cboGinkouFrom.SelectedIndex Then
                bankCodeFrom = String.Empty
            Else
                bankCodeFrom = NullReplace.NStr(m_BankCodeFrom(cboGinkouFrom.SelectedIndex))
            End If
            Dim bankCodeTo As String
            If -1 = cboGinkouTo.SelectedIndex Then
                bankCodeTo = String.Empty
            Else
                bankCodeTo = NullReplace.NStr(m_BankCodeTo(cboGinkouTo.SelectedIndex))
            End If
            '画面入力チェック
            If txtSikyuubiFrom.DBValue IsNot DBNull.Value AndAlso txtSikyuubiTo.DBValue IsNot DBNull.Value Then
                ' A From date later than the To date marks the To field, focuses its year part and
                ' stops.
                If dtpFrom.CompareTo(dtpTo) > 0 Then
                    txtSikyuubiTo.SetError()
                    txtSikyuubiTo.cmbYear.Focus()
                    UIUtil.ShowMessage(UserContext, "Nky_Err_ShikyuDateCompare", "", "", "", "", "", "")
                    Exit Sub
                End If
            End If

            '銀行コード
            If Not String.Empty.Equals(bankCodeFrom) AndAlso Not String.Empty.Equals(bankCodeTo) Then
                ' Codes are compared as strings: for example, From "0010" and To "0005" compare
                ' greater than zero and are rejected.
                If bankCodeFrom.CompareTo(bankCodeTo) > 0 Then
                    cboGinkouFrom.SetError()
                    cboGinkouTo.SetError()
                    cboGinkouFrom.Focus()
                    UIUtil.ShowMessage(UserContext, "Nky_Err_GinkoCodeCompare", "", "", "", "", "", "")
                    Exit Sub
                End If
            End If
            ' Without a pay month there is no Tsuki to search by, so nothing can be printed.
            If cboSikyuugetu.SelectedIndex = -1 Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            ' True means a form-code or list validation failed; F9 stops here without showing a
            ' message of its own.
            If EditSeachParamet() Then
                Exit Sub
            End If
            'データ件数チェック
            If Not checkResult() Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            '差引支給の編集処理
            EditAccountData()

            ' Checked again because EditAccountData deletes zero-amount rows, which can empty a
            ' table that had rows.
            If m_KyuyoInfoDataForPrint.Tables(0).Rows.Count = 0 Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            ' Copying gives the print job its own table, separate from the member DataSet that the
            ' next F9 replaces.
            ds = New DataSet
            ds.Tables.Add(m_KyuyoInfoDataForPrint.Tables(0).Copy)

            Dim customInfo As New NkyFurikomiIraiOutputCustomInfo
            customInfo.KomonsakiTel1 = UserContext.KomonsakiTel1
            customInfo.Kyuyoshoyoflg = "1"

            '印刷指示画面を呼び出す
            Dim fpsd As New PrintShijiDataInfo
            fpsd.Add("NkyFurikomiIraiEdit", ds, customInfo)

            ' Closed before the print flow starts, and set to Nothing so that Finally does not
            ' close it a second time.
            progressFrm.Close()
            progressFrm.Dispose()
            progressFrm = Nothing

            '印刷ボタンの連打防止対策の為、ReportCreatorを手動実行に対応
            MyBase.ReportStartCallingAuto(fpsd)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not progressFrm Is Nothing Then
                progressFrm.Close()
                progressFrm.Dispose()
                progressFrm = Nothing
            End If
        End Try

    End Sub


    ''' <summary>
    ''' 支給月が変更した場合発生する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboSikyuugetu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSikyuugetu.SelectedIndexChanged
        ' Also runs when GetCboSikyuugetu sets the initial selection during load.
        Try
            YobidasuMotoFormID = "frmNkyFurikomiIraiOutput"
            YobidasuMotoType = "4"

            '支給月変更処理
            ShikyuTsuki = NullReplace.NInt(m_ShikyuHi(cboSikyuugetu.SelectedIndex))
            '支給月変更時に社員リストグリッドを更新する
            Me.SetShainListGrid()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Turns grid redrawing on again whether or not the update succeeded.
            shtShain.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' 部品の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitPage()
        '支給月プルダウンの初期化
        Call GetCboSikyuugetu()
        '銀行プルダウンの初期化
        Call GetCboGinkou()

    End Sub


    ''' <summary>プルダウンを初期化</summary>
    ''' <remarks>支給月情報を取得する</remarks>
    Private Sub GetCboSikyuugetu()
        Dim sel() As System.Data.DataRow           ' 条件に合うデータローの一覧
        Dim selList() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow     ' 条件に合うデータロー一覧

        '給与種類=給与、回数=1のデータを抽出する
        Dim strFilter As String = "ShikyuKbnID = 0 AND Kai = 1"
        ' Ascending month order fixes the combo order and makes sel(0) the earliest month.
        Dim strSort As String = "Tsuki ASC"
        sel = m_NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(strFilter, strSort)
        selList = sel

        'テーブルのコピーを用意
        Dim dt As DataTable
        ' Clone copies only the schema; rows are imported one by one, so dt.Rows(i) is always
        ' selList(i).
        dt = m_NkyKyuyoShikyubiData.Tables(0).Clone

        ' With no matching rows, the combo stays empty and m_InitMonth stays Nothing.
        If 0 <> selList.Length Then

            '初期の場合、現在月度から一番近い月を初期表示する 
            m_InitMonth = NullReplace.NStr(sel(0).Item("Tsuki"))

            Dim i As Integer
            For i = 0 To selList.Length - 1

                'データ行インポート
                dt.ImportRow(selList(i))

                '支給月データ設定
                If Not String.Empty.Equals(NullReplace.NStr(dt.Rows(i).Item("Shikyubi"))) Then
                    ' Later flagged rows overwrite earlier ones, so the latest month with InputFlg
                    ' true becomes the initial month.
                    If NullReplace.NBool(dt.Rows(i).Item("InputFlg")) Then
                        m_InitMonth = NullReplace.NStr(dt.Rows(i).Item("Tsuki"))
                    End If
                    m_ShikyuHi.Add(NullReplace.NStr(dt.Rows(i).Item("Tsuki")))
                    cboSikyuugetu.Items.Add(GetShiharaiTsuki(dt.Rows(i).Item("Tsuki")).PadLeft(2, STR_SPACE_HANKAKU) & STR_GETUBUN & STR_SPACE_ZENKAKU & getDateField(NullReplace.NStr(dt.Rows(i).Item("Shikyubi")), 2).PadLeft(2, STR_SPACE_HANKAKU) & STR_GETU & getDateField(NullReplace.NStr(dt.Rows(i).Item("Shikyubi")), 3) & STR_HISHIKYU)
                End If

            Next i

            ' Selects the first item that matches m_InitMonth; if none matches, nothing is
            ' selected.
            For i = 0 To cboSikyuugetu.Items.Count - 1
                If IsThisMonth(cboSikyuugetu.Items(i).ToString()) Then
                    cboSikyuugetu.SelectedIndex = i
                    Exit For
                End If
            Next

        End If
    End Sub


    ''' <summary>対象日付より該当部分を取得する</summary>
    ''' <param name="srcDate">日付データ</param>
    ''' <param name="field">取得区分</param>
    ''' <returns>取得部分文字列データ</returns>
    ''' <remarks>以下の区分で指定された部分を取得する</remarks>
    Private Function getDateField(ByVal srcDate As String, ByVal field As Integer) As String
        ' Stays Nothing, and is returned, when field is not 1, 2 or 3.
        Dim ret As String = Nothing ' 返却値

        ' 不正なデータの場合、ブランクを返却
        If srcDate Is Nothing OrElse 10 <> srcDate.Length Then
            Return String.Empty
        End If

        Dim elem() As String      ' 分割された要素
        Dim elemYear As String
        Dim elemMonth As String
        Dim elemDay As String

        elemYear = String.Empty
        elemMonth = String.Empty
        elemDay = String.Empty

        elem = srcDate.Split("/"c)  ' 分割

        ' 年が指定された場合
        If 1 = field Then
            ' The year part is returned without zero suppression.
            Return elem(0)
        End If

        ' 月が指定された場合
        If 2 = field Then
            elemMonth = elem(1)

            ' 0サプレス処理
            If 2 = elemMonth.Length AndAlso elemMonth.StartsWith("0") Then
                Return elemMonth.Substring(1)
            End If

            ' そのまま返却
            Return elemMonth
        End If

        ' 日が指定された場合
        If 3 = field Then
            elemDay = elem(2)

            ' 0サプレス処理
            If 2 = elemDay.Length AndAlso elemDay.StartsWith("0") Then
                Return elemDay.Substring(1)
            End If

            ' そのまま返却
            Return elemDay
        End If

        ' 何も考慮されていない場合
        Return ret
    End Function

    ''' <summary>
    ''' Checks a combo item's text against m_InitMonth using the 月分 suffix that every pay-month item
    ''' carries.
    ''' </summary>
    Private Function IsThisMonth(ByVal item As String) As Boolean


        Return IsInitMonth(m_InitMonth, item, STR_GETUBUN)

    End Function

    ''' <summary>
    ''' Fills both bank combos from all transfer-bank rows (the empty filter selects every row),
    ''' sorted by bank code and then branch code.
    ''' </summary>
    Private Sub GetCboGinkou()
        Dim sel() As System.Data.DataRow           ' 条件に合うデータローの一覧
        Dim selList() As NkyFurikomiBankData.M_NkyFurikomiBankRow     ' 条件に合うデータロー一覧

        Dim strSort As String = "BankCode Asc, ShitenCode Asc "
        sel = m_NkyFurikomiBankData.M_NkyFurikomiBank.Select(String.Empty, strSort)
        selList = sel

        'テーブルのコピーを用意
        Dim dt As DataTable
        dt = m_NkyFurikomiBankData.Tables(0).Clone

        ' With no bank rows, the combos stay empty and their SelectedIndex stays -1, which callers
        ' treat as no bound.
        If 0 <> selList.Length Then

            ' The blank first entry lets the user leave a bound open and shifts every real entry
            ' to index 1 or higher in both combos and both lists.
            m_BankCodeFrom.Add(String.Empty)
            m_BankCodeTo.Add(String.Empty)
            cboGinkouFrom.Items.Add(String.Empty)
            cboGinkouTo.Items.Add(String.Empty)

            Dim i As Integer

            For i = 0 To selList.Length - 1
                Dim strItemName As String              '項目名称
                'データ行インポート
                dt.ImportRow(selList(i))

                '項目名称
                strItemName = Trim(NullReplace.NStr(dt.Rows(i).Item("BankCode"))) & NullReplace.NStr(dt.Rows(i).Item("ShitenCode")) & STR_SPACE_HANKAKU & Trim(NullReplace.NStr(dt.Rows(i).Item("BankName"))) & STR_SPACE_HANKAKU & NullReplace.NStr(dt.Rows(i).Item("ShitenName"))

                ' Only the bank code is stored, so every branch of one bank maps to the same code,
                ' and the range filters by bank alone.
                m_BankCodeFrom.Add(Trim(NullReplace.NStr(dt.Rows(i).Item("BankCode"))))
                m_BankCodeTo.Add(Trim(NullReplace.NStr(dt.Rows(i).Item("BankCode"))))
                cboGinkouFrom.Items.Add(strItemName)
                cboGinkouTo.Items.Add(strItemName)
                m_BankCodeExp.Add(strItemName)

            Next i

        End If
    End Sub

    ''' <summary>
    ''' 振込元銀行Fromが変更した場合発生する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboGinkouFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGinkouFrom.SelectedIndexChanged
        Try

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    Private Function EditSeachParamet() As Boolean
        ' Precondition: F9 has already confirmed that a pay month is selected, so the index is not
        ' -1.
        Dim selectedTsuki As String = NullReplace.NStr(m_ShikyuHi(cboSikyuugetu.SelectedIndex))
        Dim startSikyubi As String
        Dim endSikyubi As String

        '支給日手入力
        If "1".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
            If Not ValidatedFormCode() Then
                Return True
            End If
        End If
        'リスト選択
        If "2".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
            If Not ValidatedLstSentaku() Then
                Return True
            End If
        End If

        If txtSikyuubiFrom.DBValue Is DBNull.Value Then
            startSikyubi = String.Empty
        Else
            ' A date is passed as DateTime.ToString text in the current culture's format, and an
            ' empty date as an empty string.
            startSikyubi = txtSikyuubiFrom.Value.ToString
        End If
        If txtSikyuubiTo.DBValue Is DBNull.Value Then
            endSikyubi = String.Empty
        Else
            endSikyubi = txtSikyuubiTo.Value.ToString
        End If
        Dim startGinko As String
        Dim endGinko As String
        If -1 = cboGinkouFrom.SelectedIndex Then
            startGinko = String.Empty
        Else
            startGinko = NullReplace.NStr(m_BankCodeFrom(cboGinkouFrom.SelectedIndex))
        End If
        If -1 = cboGinkouTo.SelectedIndex Then
            endGinko = String.Empty
        Else
            endGinko = NullReplace.NStr(m_BankCodeTo(cboGinkouTo.SelectedIndex))
        End If


        Dim SearchParamet As New NkyCommonSelectCustomInfo
        SearchParamet.Kobetsu = NullReplace.NStr(cboOuputShiji.SelectedItem.Value)   '0:個別出力、1：一括出力
        SearchParamet.JigyoshoFrom = cboJigyoshoCodeFrom.Text                        '事業所コード開始
        SearchParamet.JigyoshoTo = cboJigyoshoCodeTo.Text                            '事業所コード終了
        SearchParamet.BukaCodeFrom = cboBukaCodeFrom.Text                            '部課開始
        SearchParamet.BukaCodeTo = cboBukaCodeTo.Text                                '部課終了
        SearchParamet.ShainFrom = cboShainCodeFrom.Text                              '社員コード開始
        SearchParamet.ShainTo = cboShainCodeTo.Text                                  '社員コード終了
        SearchParamet.SelectList = GetKanriID()                                     'リスト指定選択データ
        Dim ngw As New NkyFurikomiIraiOutputBusinessLogicGW
        ' Action 2 runs the actual search; the print table is taken from this new result and False
        ' is returned so F9 continues.
        m_NkyFurikomiIraiOutputResultData = ngw.GetData(UserContext, ACTION_KBN_2, SearchParamet, selectedTsuki, startSikyubi, endSikyubi, startGinko, endGinko)
        m_KyuyoInfoDataForPrint = m_NkyFurikomiIraiOutputResultData.FurikomiIraiOutputDataForPrint
        Return False
    End Function

    ''' <summary>
    ''' False only when the first table has no rows.
    ''' </summary>
    Private Function checkResult() As Boolean
        If (0 = m_KyuyoInfoDataForPrint.Tables(0).Rows.Count) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 差引支給の編集処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub EditAccountData()
        Dim TargetTable As New DataTable
        ' TargetTable refers to the member table itself, so every change below affects
        ' m_KyuyoInfoDataForPrint; each F9 gets a fresh table from EditSeachParamet, so these
        ' columns are added only once.
        TargetTable = m_KyuyoInfoDataForPrint.Tables(0)

        '差引支給Ａ用カラム作成
        Dim dcSoushinFr As New DataColumn("KozaFurikomi")
        Dim dcFurikomi1 As New DataColumn("KozaFurikomi1")
        Dim dcFurikomi2 As New DataColumn("KozaFurikomi2")

        TargetTable.Columns.Add(dcSoushinFr)
        TargetTable.Columns.Add(dcFurikomi1)
        TargetTable.Columns.Add(dcFurikomi2)

        Dim i As Integer
        ' Without a BankCodeC, the whole SashihikiShikyuA goes to KozaFurikomi1. Otherwise
        ' FurikomiKC goes to KozaFurikomi2 and the rest to KozaFurikomi1: net 300000 with KC 50000
        ' gives 250000 and 50000. When KC is greater than or equal to net pay, as with net 30000
        ' and KC 50000, all of it goes to KozaFurikomi1.
        For i = 0 To TargetTable.Rows.Count - 1
            If TargetTable.Rows(i).Item("BankCodeC") Is DBNull.Value Then
                TargetTable.Rows(i).Item(dcFurikomi1) = NullReplace.NDec(TargetTable.Rows(i).Item("SashihikiShikyuA"))
                TargetTable.Rows(i).Item(dcFurikomi2) = NullReplace.NDec("0")
            Else
                If NullReplace.NDec(TargetTable.Rows(i).Item("FurikomiKC")) >= NullReplace.NDec(TargetTable.Rows(i).Item("SashihikiShikyuA")) Then
                    TargetTable.Rows(i).Item(dcFurikomi1) = NullReplace.NDec(TargetTable.Rows(i).Item("SashihikiShikyuA"))
                    TargetTable.Rows(i).Item(dcFurikomi2) = NullReplace.NDec("0")
                Else
                    TargetTable.Rows(i).Item(dcFurikomi1) = NullReplace.NDec(TargetTable.Rows(i).Item("SashihikiShikyuA")) - NullReplace.NDec(TargetTable.Rows(i).Item("FurikomiKC"))
                    TargetTable.Rows(i).Item(dcFurikomi2) = NullReplace.NDec(TargetTable.Rows(i).Item("FurikomiKC"))
                End If
            End If

            ' KozaFurikomi copies the KozaFurikomi1 amount when FurikomiKozaIDKC is 1 and the
            ' KozaFurikomi2 amount for any other value.
            If NullReplace.NInt(TargetTable.Rows(i).Item("FurikomiKozaIDKC")) = 1 Then
                TargetTable.Rows(i).Item(dcSoushinFr) = TargetTable.Rows(i).Item(dcFurikomi1)
            Else
                TargetTable.Rows(i).Item(dcSoushinFr) = TargetTable.Rows(i).Item(dcFurikomi2)
            End If
        Next i

        Dim dr() As System.Data.DataRow

        ' Select returns a separate array, so deleting while iterating over it is allowed;
        ' AcceptChanges then removes the deleted rows, which lets the caller's Rows.Count check
        ' see the reduced table.
        dr = TargetTable.Select("KozaFurikomi = 0")
        For Each d As System.Data.DataRow In dr
            d.Delete()
        Next
        TargetTable.AcceptChanges()
    End Sub
End Class
