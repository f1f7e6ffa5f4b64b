' Runs the pay-list output screen. On load it reads payment dates, output styles, company basics
' and per-month detail counts, then fills the payment-month combo and the style labels. F9
' validates the entry, builds the title and per-employee print data and passes a multi-table
' DataSet to the report engine. Every server call goes through
' NkyKyuyoListOutputBusinessLogicGW.GetData with the shared paramList Hashtable, whose ActionKbn
' entry (1, 2, 4, 5, 6 or 7 here) selects what comes back. Each call replaces
' nkyKyuyoListOutputResult, so callers copy the parts they need into fields before the next call.
' When layoutType is not "0", EditDataSet blanks flagged zero amounts and fills remark columns
' through GetBikouData.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

''' <summary>
''' The fields below carry data between the load, combo-change and F9 handlers, which run at
''' different times and read each other's results.
''' </summary>
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Public Class frmNkyKyuyoListOutput
    Inherits frmNkyOutputBase

#Region "定数宣言"

    ''' <summary>
    ''' Used with Format in GetBikouData to turn a payment date into eight digits, so it can be
    ''' compared as text with StartYmd and EndYmd.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd" '日付表示フォーマット
    ''' <summary>
    ''' Assigned to YobidasuMotoFormID before each SetShainListGrid call.
    ''' </summary>
    Private Const STR_FORMID As String = "frmNkyKyuyoListOutput" 'フォームID
    ''' <summary>
    ''' Used both to build the combo entries and as the marker passed to IsInitMonth and
    ''' GetShikyuTsuki to find the month in that text, so changing it affects both sides.
    ''' </summary>
    Private Const STR_GETUBUN As String = "月分" '月分
    Private Const STR_GETU As String = "月" '月
    Private Const STR_HISHIKYU As String = "日支給" '日支給
    ''' <summary>
    ''' A full-width space separating the month part from the payment-day part in each combo entry.
    ''' </summary>
    Private Const STR_SPACE As String = "　" '全角スペース
    ''' <summary>
    ''' Name of the single one-row title table that GetTitleData builds for the fixed layout.
    ''' </summary>
    Private Const TITLETABLE As String = "TitleTable"
    ''' <summary>
    ''' The five prefixes name the title columns in GetTitleData and the amount columns in
    ''' EditDataSet, where a two-digit number is appended; for example j = 3 gives "SHIKYU03".
    ''' </summary>
    Private Const COLUMN_SHIKYU = "SHIKYU"
    Private Const COLUMN_KOJO = "KOJO"
    Private Const COLUMN_SONOTA = "SONOTA"
    Private Const COLUMN_KINTAI = "KINTAI"
    ''' <summary>
    ''' The value "YUKYU" matches the YUKYUTITLEPRINT flag columns that EditDataSet reads next to
    ''' these amounts.
    ''' </summary>
    Private Const COLUMN_YUUKYU = "YUKYU"
    ''' <summary>
    ''' The per-employee print rows carry these column names, and EditDataSet uses them to decide
    ''' whether the commuting amount is printed.
    ''' </summary>
    Private Const TSUKINIKKATSUSHIKYU As String = "TSUKINIKKATSUSHIKYU"
    Private Const TSUKINTITLEPRINT As String = "TSUKINTITLEPRINT"
    ''' <summary>
    ''' InitPage compares the InputFlg of each payment-date row with this value to choose the
    ''' initial month.
    ''' </summary>
    Private Const INPUT_FLG_TRUE = True
    ''' <summary>
    ''' This and the keys below are paramList keys; ActionKbn chooses which data GetData returns.
    ''' </summary>
    Private Const ACTIONKBN As String = "ActionKbn"
    Private Const CONST_TSUKI As String = "Tsuki" '月
    Private Const CONST_SHIKYUBI As String = "Shikyubi"
    Private Const CONST_KANRIID As String = "KanriID"
    Private Const SORT_KEY As String = "SortKey"
    Private Const KOUMOKUNAME As String = "KoumokuName"
    ''' <summary>
    ''' Range ends taken from the payment-date boxes; each is sent as an empty string when its box
    ''' is blank.
    ''' </summary>
    Private Const CONST_SHIKYUBI_FROM As String = "ShikyubiFrom" '支給日From
    Private Const CONST_SHIKYUBI_TO As String = "ShikyubiTo" '支給日To
    Private Const OUTPUTSTYLEKBN As String = "OutputStyleKbn"
    ''' <summary>
    ''' Carries layoutType to the title fetch in F9.
    ''' </summary>
    Private Const LAYOUTTYP As String = "layoutType"
    Private Const GETKBN As String = "GetKbn"
    Private Const DATAKBN As String = "DataKbn"

    '帳票名
    Private Const CHOHYONAME_SHOSAI As String = "給与一覧表（詳細様式）"
    ''' <summary>
    ''' SetChohyomei and the combo handler write one of these two names into ReportListSheet(3, 0).
    ''' </summary>
    Private Const CHOHYONAME_KANI As String = "給与一覧表（簡易様式）"

#End Region
#Region "変数宣言"
    ''' <summary>
    ''' Every GetData call overwrites this field, so it only holds the result of the most recent
    ''' action.
    ''' </summary>
    Private nkyKyuyoListOutputResult As NkyKyuyoListOutputResultData
    ''' <summary>
    ''' Payment-date rows from action 1. InitPage builds the combo from them, and F9 looks up the
    ''' selected month's payment date here.
    ''' </summary>
    Private nkyKyuyoShikyubi As NkyKyuyoShikyubiData
    ''' <summary>
    ''' Detail rows from action 7, fetched in F9 just before printing.
    ''' </summary>
    Private nkyKyuyoMeisai As NkyKyuyoMeisaiData
    ''' <summary>
    ''' The five item masters are loaded by GetTitleData for the fixed layout and read through the
    ''' filter properties.
    ''' </summary>
    Private nkyKyuyoShikyu As NkyKyuyoShikyuData
    Private nkyKyuyoKojo As NkyKyuyoKojoData
    Private nkyKyuyoSonota As NkyKyuyoSonotaData
    ''' <summary>
    ''' Set on load, and set again by GetTitleData for the fixed layout. F9 copies its first table
    ''' into the print set.
    ''' </summary>
    Private nkyKyuyoKintai As NkyKyuyoKintaiData
    Private nkyKyuyoYuukyu As NkyKyuyoYuukyuData
    ''' <summary>
    ''' Per-month counts with ShosaiCnt and KaniCnt columns from action 1, read by the combo
    ''' handler.
    ''' </summary>
    Private kyuyoMeisaiCnt As DataSet
    ''' <summary>
    ''' Output-style rows. InitPage and SetOutputStyleInfo map them to the labels and to layoutType.
    ''' </summary>
    Private nkyOutputStyle As NkyOutputStyleData
    ''' <summary>
    ''' Per-employee print rows from action 4. EditDataSet adds columns and changes values in place
    ''' before F9 copies the table.
    ''' </summary>
    Private kyuyoInfoDataForPrint As New DataSet
    ''' <summary>
    ''' GetBikouData replaces its table with a filtered copy on each call.
    ''' </summary>
    Private nkyShainKyuyoShikyubi As NkyShainKyuyoShikyubiData
    ''' <summary>
    ''' Rebuilt by GetBikouData for each employee row. EditDataSet reads its first row as the remark
    ''' source.
    ''' </summary>
    Private nkyShainKanyuRireki As New NkyShainKanyuRirekiData
    ''' <summary>
    ''' Every membership-history row from action 6. GetBikouData filters it again for each employee.
    ''' </summary>
    Private nkyShainKanyuRirekiAll As NkyShainKanyuRirekiData
    Private nkyBasicInfo As NkyBasicInfoData
    ''' <summary>
    ''' The payment date with slashes removed, e.g. "YYYY/MM/DD" becomes "YYYYMMDD". It is set in F9
    ''' and must be set before the filter properties run, because they compare it as text with
    ''' StartYmd and EndYmd.
    ''' </summary>
    Private shikyubi As String = String.Empty '支給日
    ''' <summary>
    ''' Month value of the initially selected combo entry, chosen in InitPage.
    ''' </summary>
    Private initMonth As String = String.Empty
    ''' <summary>
    ''' Shared by every GetData call in this form. Entries stay in place between calls, so later
    ''' actions also carry keys set for earlier ones.
    ''' </summary>
    Private paramList As New Hashtable
    ''' <summary>
    ''' Stays False until the load handler ends, so the combo change raised inside InitPage does not
    ''' reload the employee grid.
    ''' </summary>
    Private loadFlg As Boolean = False

    'レイアウトタイプ（0:レイアウト指定様式　1:レイアウト固定様式）
    Private layoutType As String = "0"
    ''' <summary>
    ''' Title DataSet returned by the server for the specified layout ("0").
    ''' </summary>
    Private kyuyoTitleDataForPrint As New DataSet

    ''' <summary>会社設定（画面0:詳細1:簡易）　</summary>
    Private kaniYoshikiKbnKaisha As String = String.Empty
    ''' <summary>帳票出力判断（帳票0:詳細1:簡易）　</summary>
    Private kaniYoshikiKbnChohyo As String = String.Empty

    ''' <summary>帳票給与明細（詳細）件数</summary>
    Private kyuyoMeisaiShosaiCnt As Integer = 0
    ''' <summary>帳票給与明細（簡易）件数</summary>
    Private kyuyoMeisaikaniCnt As Integer = 0
#End Region

    ''' <summary>
    ''' InitializeComponent creates the controls; data is only fetched later, in the Load handler.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "プロパティ"
    ''' <summary>
    ''' Selects pay items with KoumokuKbn 3 and HyojiJunjo 1 to 13 whose StartYmd–EndYmd range
    ''' contains shikyubi, sorted by HYOJIJUNJO. The Select runs again on every access, and the
    ''' upper bound of 13 matches the SHIKYU01–13 columns handled in EditDataSet.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoShikyuInfo() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            Dim whereClause As String = _
            "KoumokuKbn = 3 AND 1 <= HyojiJunjo AND HyojiJunjo <= 13 AND StartYmd <='" & shikyubi & "' AND '" & shikyubi & "' <= EndYmd" ''項目区分：3（支給）(EndYmd)             
            Return DirectCast(nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(whereClause, "HYOJIJUNJO"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

    ''' <summary>
    ''' Same pattern for KoumokuKbn 4 with HyojiJunjo 1 to 5, matching the five KOJO columns in
    ''' EditDataSet.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKojoInfo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get
            Dim whereClause As String = _
            "KoumokuKbn = 4 AND 1 <= HyojiJunjo AND HyojiJunjo <= 5 AND StartYmd <='" & shikyubi & "' AND '" & shikyubi & "' <= EndYmd" ''項目区分：4（控除）(EndYmd)   
            Return DirectCast(nkyKyuyoKojo.M_NkyKyuyoKojo.Select(whereClause, "HYOJIJUNJO"), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
        End Get
    End Property

    ''' <summary>
    ''' KoumokuKbn 5 items with KoumokuID 1 to 2, sorted by KOUMOKUID, matching SONOTA01–02.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoSonotaInfo() As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow()
        Get
            Dim whereClause As String = _
            "KoumokuKbn = 5 AND 1 <= KoumokuID AND KoumokuID <= 2 AND StartYmd <='" & shikyubi & "' AND '" & shikyubi & "' <= EndYmd" ''項目区分：5（その他）(EndYmd)  
            Return DirectCast(nkyKyuyoSonota.M_NkyKyuyoSonota.Select(whereClause, "KOUMOKUID"), NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow())
        End Get
    End Property

    ''' <summary>
    ''' KoumokuKbn 1 items with KoumokuID 1 to 10, matching KINTAI01–10.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKintaiInfo() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            Dim whereClause As String = _
            "KoumokuKbn = 1 AND 1 <= KoumokuID AND KoumokuID <= 10 AND StartYmd <='" & shikyubi & "' AND '" & shikyubi & "' <= EndYmd" ''項目区分：1（勤怠）(EndYmd)
            Return DirectCast(nkyKyuyoKintai.M_NkyKyuyoKintai.Select(whereClause, "KOUMOKUID"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    ''' <summary>
    ''' KoumokuKbn 6 items with KoumokuID 1 to 12, matching YUKYU01–12.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoYuukyuInfo() As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow()
        Get
            Dim whereClause As String = _
            "KoumokuKbn = 6 AND 1 <= KoumokuID AND KoumokuID <= 12 AND StartYmd <='" & shikyubi & "' AND '" & shikyubi & "' <= EndYmd" ''項目区分：6（有給）(EndYmd)
            Return DirectCast(nkyKyuyoYuukyu.M_NkyKyuyoYuukyu.Select(whereClause, "KOUMOKUID"), NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow())
        End Get
    End Property
#End Region

#Region "イベント"

    ''' <summary>
    ''' 画面ロード イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているEventArgs</param>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoListOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shown modeless over the form and closed in Finally, so it goes away even when loading
        ' fails.
        Dim progressDialog As New JalnorexProgressDialog()
        progressDialog.UseWaitMessage = True
        progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        progressDialog.Show(Me)
        Try
            ' Runs before any data is fetched.
            ExclusionRegist()
            Dim logic As New NkyKyuyoListOutputBusinessLogicGW()
            ' Hashtable.Add throws when the key already exists, and Remove does nothing for an
            ' absent key, so this Remove-then-Add pair works as an upsert. The same pattern is
            ' used for every paramList key.
            paramList.Remove(ACTIONKBN)
            paramList.Add(ACTIONKBN, 1)
            ' Action 1 with no custom info. The pieces are copied into fields straight away
            ' because later GetData calls replace nkyKyuyoListOutputResult.
            nkyKyuyoListOutputResult = logic.GetData(UserContext, paramList, Nothing)
            nkyKyuyoShikyubi = nkyKyuyoListOutputResult.NkyKyuyoShikyubiData
            nkyOutputStyle = nkyKyuyoListOutputResult.NkyOutputStyleData
            nkyBasicInfo = nkyKyuyoListOutputResult.NkyBasicInfoData
            nkyKyuyoKintai = nkyKyuyoListOutputResult.NkyKyuyoKintaiData
            kyuyoMeisaiCnt = nkyKyuyoListOutputResult.NkyKyuyoMeisaiCnt

            ' Registers the report list first, because SetChohyomei then writes into
            ' ReportListSheet(3, 0).
            Me.GetReportList(New String() {"NkyKyuyoList"})
            ' InitPage runs next, and its selection raises the combo handler, which overwrites
            ' this name whenever the selected month has a count row. So the company setting only
            ' shows when no such row exists.
            SetChohyomei()
            ' Fills the combo and the labels. While loadFlg is still False, the combo handler only
            ' updates counts and the report name.
            InitPage()

            YobidasuMotoFormID = STR_FORMID
            YobidasuMotoType = "4"
            ' The same three assignments are repeated in the combo handler before each
            ' SetShainListGrid call.
            ShikyuTsuki = NInt(GetShikyuHi())
            '対象者先の読込み
            SetShainListGrid()
        Catch ex As Exception
            ' Errors are shown as a message and not rethrown, so the form still opens.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            progressDialog.Close()
            progressDialog.Dispose()
        End Try
        ' Set outside the Try block, so it also becomes True after a failed load. This enables
        ' grid reloads on later month changes.
        loadFlg = True
    End Sub

    ''' <summary>
    ''' F6（出力様式）キー押下
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoListOutput_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            Dim frm As New frmNkyPrintStyleEntry()
            ' Modal dialog for editing output styles.
            Dim result As System.Windows.Forms.DialogResult = FormController.Instance.ShowDialog(frm, Me, Nothing)
            ' Labels and layoutType are re-read only when the dialog returns Cancel; any other
            ' result leaves them as they were.
            If result = System.Windows.Forms.DialogResult.Cancel Then
                SetOutputStyleInfo()
            End If
            frm.Dispose()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9（印刷）キー押下
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoListOutput_F9KeyDown() Handles MyBase.F9KeyDown
        Try
            ' Output instruction "1" requires ValidatedFormCode and "2" requires
            ' ValidatedLstSentaku; when either returns False, printing stops here. Other values
            ' skip both checks.
            If "1".Equals(NStr(cboOuputShiji.SelectedItem.Value)) AndAlso Not ValidatedFormCode() Then
                Return
            End If
            If "2".Equals(NStr(cboOuputShiji.SelectedItem.Value)) AndAlso Not ValidatedLstSentaku() Then
                Return
            End If
            ' An empty combo text means there is no payable month to print.
            If String.Empty.Equals(NStr(cboSikyuugetu.DisplayText).TrimEnd) Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Return
            End If

            '支給日の大小チェック
            txtShikyubiFrom.ClearError()
            txtShikyubiTo.ClearError()
            Dim shikyubiFromDate As DateTime = txtShikyubiFrom.Value
            Dim shikyubiToDate As DateTime = txtShikyubiTo.Value
            ' The order check only runs when both dates are entered. Equal dates pass, because
            ' CompareTo returns 0.
            If DBNull.Value IsNot txtShikyubiFrom.DBValue AndAlso DBNull.Value IsNot txtShikyubiTo.DBValue AndAlso 0 < shikyubiFromDate.CompareTo(shikyubiToDate) Then
                txtShikyubiTo.SetError()
                txtShikyubiTo.cmbYear.Focus()
                UIUtil.ShowMessage(UserContext, "Nky_Err_ShikyuDateCompare", "", "", "", "", "", "")
                Return
            End If

            Dim logic As New NkyKyuyoListOutputBusinessLogicGW()
            ' Looks up the first-payment (Kai = 1) row for the selected month. If there is none,
            ' printing ends without a message, and only the first match is used.
            Dim whereClause As String = " Kai = 1 AND Tsuki = '" & GetShikyuHi() & "' "
            Dim drList() As DataRow = nkyKyuyoShikyubi.Tables(0).Select(whereClause)
            Dim shikyubiRows As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow() = DirectCast(drList, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())
            If shikyubiRows.Length = 0 Then
                Return
            End If
            ' shikyubiDate keeps its slashes for EditDataSet and the print table, while the field
            ' shikyubi drops them for text comparison with StartYmd and EndYmd.
            Dim shikyubiDate As String = NStr(shikyubiRows(0).Item(CONST_SHIKYUBI))
            shikyubi = shikyubiDate.Replace("/", String.Empty)

            ' Parameters for the title fetch; GetTitleData then sets ActionKbn to 2 itself.
            paramList.Remove(LAYOUTTYP)
            paramList.Add(LAYOUTTYP, layoutType)
            paramList.Remove(DATAKBN)
            paramList.Add(DATAKBN, "0")
            paramList.Remove(GETKBN)
            paramList.Add(GETKBN, "1")
            Dim titleData As DataSet = GetTitleData()

            ' Switches the same paramList to the per-employee fetch (action 4), adding the payment
            ' date and month.
            paramList.Remove(GETKBN)
            paramList.Add(GETKBN, "0")
            paramList.Remove(ACTIONKBN)
            paramList.Add(ACTIONKBN, 4)
            paramList.Remove(CONST_SHIKYUBI)
            paramList.Add(CONST_SHIKYUBI, shikyubi)
            paramList.Remove(CONST_TSUKI)
            paramList.Add(CONST_TSUKI, GetShikyuHi())

            Dim shikyubiFrom As String
            ' A blank box is sent as an empty string; otherwise DateTime.ToString formats the date
            ' in the current culture.
            If txtShikyubiFrom.DBValue Is DBNull.Value Then
                shikyubiFrom = String.Empty
            Else
                shikyubiFrom = txtShikyubiFrom.Value.ToString()
            End If
            paramList.Remove(CONST_SHIKYUBI_FROM)
            paramList.Add(CONST_SHIKYUBI_FROM, shikyubiFrom)

            Dim shikyubiTo As String
            If txtShikyubiTo.DBValue Is DBNull.Value Then
                shikyubiTo = String.Empty
            Else
                shikyubiTo = txtShikyubiTo.Value.ToString()
            End If
            paramList.Remove(CONST_SHIKYUBI_TO)
            paramList.Add(CONST_SHIKYUBI_TO, shikyubiTo)

            '並び順
            Dim sortKey As Integer = 0
            ' Sort key from the label text: なし 0, 部課 1, 事業所 2, 雇用区分 3, 雇用区分・部課 4. Text that
            ' matches none leaves 0. SyukeiTaniValue below uses a different numbering, with 1 and
            ' 2 swapped, so keep both mappings if labels change.
            If "なし".Equals(lblSyuukeiTanni.Text) Then
                sortKey = 0
            ElseIf "部課".Equals(lblSyuukeiTanni.Text) Then
                sortKey = 1
            ElseIf "事業所".Equals(lblSyuukeiTanni.Text) Then
                sortKey = 2
            ElseIf "雇用区分".Equals(lblSyuukeiTanni.Text) Then
                sortKey = 3
            ElseIf "雇用区分・部課".Equals(lblSyuukeiTanni.Text) Then
                sortKey = 4
            End If
            paramList.Remove(SORT_KEY)
            paramList.Add(SORT_KEY, sortKey)

            Dim customInfo As New NkyKyuyoListOutputCustomInfo()
            ' Month text from the combo.
            customInfo.LocalGetuValue = GetShikyuHi()

            ' A blank label matches neither case, so the property keeps its default.
            If "レイアウト指定様式".Equals(lblListOutputStyle.Text) Then
                customInfo.LayoutSiteiYosikiValue = "0"
            ElseIf "レイアウト固定様式".Equals(lblListOutputStyle.Text) Then
                customInfo.LayoutSiteiYosikiValue = "1"
            End If

            ' This numbering is the reverse of the style code "009" mapping in InitPage: 事業所 1, 部課
            ' 2.
            If "なし".Equals(lblSyuukeiTanni.Text) Then
                customInfo.SyukeiTaniValue = NInt("0")
            ElseIf "事業所".Equals(lblSyuukeiTanni.Text) Then
                customInfo.SyukeiTaniValue = NInt("1")
            ElseIf "部課".Equals(lblSyuukeiTanni.Text) Then
                customInfo.SyukeiTaniValue = NInt("2")
            ElseIf "雇用区分".Equals(lblSyuukeiTanni.Text) Then
                customInfo.SyukeiTaniValue = NInt("3")
            ElseIf "雇用区分・部課".Equals(lblSyuukeiTanni.Text) Then
                customInfo.SyukeiTaniValue = NInt("4")
            End If

            ' Each flag turns the label back into the value of style codes "010", "011" and "012":
            ' しない 0, する 1.
            If "しない".Equals(lblSyuukeiKoumokuNomi.Text) Then
                customInfo.SyukeiKomokuOutputFlgValue = NInt("0")
            ElseIf "する".Equals(lblSyuukeiKoumokuNomi.Text) Then
                customInfo.SyukeiKomokuOutputFlgValue = NInt("1")
            End If

            If "しない".Equals(lblSyuukeiTanniGai.Text) Then
                customInfo.SyukeiTaniPageFlgValue = NInt("0")
            ElseIf "する".Equals(lblSyuukeiTanniGai.Text) Then
                customInfo.SyukeiTaniPageFlgValue = NInt("1")
            End If

            If "しない".Equals(lblGokeigyu.Text) Then
                customInfo.SumAmikakeiFlgValue = NInt("0")
            ElseIf "する".Equals(lblGokeigyu.Text) Then
                customInfo.SumAmikakeiFlgValue = NInt("1")
            End If

            ' Output instruction and code ranges are trimmed of trailing blanks. SelectList takes
            ' the selected employees from GetKanriID.
            customInfo.Kobetsu = NStr(cboOuputShiji.SelectedItem.Value).TrimEnd
            customInfo.JigyoshoFrom = NStr(cboJigyoshoCodeFrom.Text).TrimEnd
            customInfo.JigyoshoTo = NStr(cboJigyoshoCodeTo.Text).TrimEnd
            customInfo.BukaCodeFrom = NStr(cboBukaCodeFrom.Text).TrimEnd
            customInfo.BukaCodeTo = NStr(cboBukaCodeTo.Text).TrimEnd
            customInfo.ShainFrom = NStr(cboShainCodeFrom.Text).TrimEnd
            customInfo.ShainTo = NStr(cboShainCodeTo.Text).TrimEnd
            customInfo.SelectList = GetKanriID()

            ' Action 4 with the filled customInfo returns the per-employee print rows.
            nkyKyuyoListOutputResult = logic.GetData(UserContext, paramList, customInfo)
            kyuyoInfoDataForPrint = nkyKyuyoListOutputResult.KyuyoInfoDataForPrint

            ' OrElse stops at the first true test, so Tables(0) is not touched when titleData is
            ' Nothing. That happens in the fixed layout when all five item lists are empty for the
            ' payment date.
            If titleData Is Nothing OrElse 0 = titleData.Tables(0).Rows.Count OrElse Not CheckResult() Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Return
            End If

            ' Both counts come from the combo handler for the selected month. The message is only
            ' informational, and printing continues.
            If kyuyoMeisaiShosaiCnt > 0 AndAlso kyuyoMeisaikaniCnt > 0 Then
                UIUtil.ShowMessage(UserContext, "Nky_Inf_ShosaiYoshikiOutput", "", "", "", "", "", "")
            End If

            ' EditDataSet sets ActionKbn to 6, and GetBikouData may set it to 5, so ActionKbn is
            ' set to 7 again below after this step.
            If layoutType <> "0" Then
                EditDataSet(shikyubiDate)
            End If

            paramList.Remove(ACTIONKBN)
            paramList.Add(ACTIONKBN, 7)
            ' Action 7 returns the detail data and the basic info read below.
            nkyKyuyoListOutputResult = logic.GetData(UserContext, paramList, Nothing)
            nkyKyuyoMeisai = nkyKyuyoListOutputResult.NkyKyuyoMeisaiData

            Dim kyuyoShiharaiKbn As String = String.Empty
            ' KyuyoShiharaiKbn comes from the first basic-info row of the action 7 result and
            ' stays empty when there are no rows.
            If nkyKyuyoListOutputResult.NkyBasicInfoData.M_NkyBasicInfo.Rows.Count > 0 Then
                Dim basicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow = DirectCast(nkyKyuyoListOutputResult.NkyBasicInfoData.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)
                kyuyoShiharaiKbn = NStr(basicInfoRow.Item("KyuyoShiharaiKbn"))
            End If
            customInfo.KyuyoShiharaiKbn = kyuyoShiharaiKbn
            customInfo.KaniYoshikiKbnChohyo = kaniYoshikiKbnChohyo

            ' Tables are added in this order: title, print rows, detail, shikyubiTbl, basic info,
            ' attendance items. Each is copied because a DataTable can belong to only one DataSet.
            ' Changing the order or names changes what the report receives.
            Dim printDataSet As New DataSet()
            printDataSet.Tables.Add(titleData.Tables(0).Copy())
            printDataSet.Tables.Add(kyuyoInfoDataForPrint.Tables(0).Copy())
            printDataSet.Tables.Add(nkyKyuyoMeisai.Tables(0).Copy())
            ' A one-column, one-row table holding the payment date with its slashes.
            printDataSet.Tables.Add("shikyubiTbl")
            printDataSet.Tables("shikyubiTbl").Columns.Add("shikyubi")
            Dim shikyubiRow As DataRow = printDataSet.Tables("shikyubiTbl").NewRow()
            shikyubiRow(0) = NStr(shikyubiDate)
            printDataSet.Tables("shikyubiTbl").Rows.Add(shikyubiRow)
            ' This is the basic info from load (action 1), not the action 7 result read above.
            Dim basicInfo As DataSet = nkyBasicInfo
            printDataSet.Tables.Add(basicInfo.Tables(0).Copy())
            ' For the fixed layout this holds the GetTitleData copy; otherwise it is the one from
            ' load.
            Dim kintai As DataSet = nkyKyuyoKintai
            printDataSet.Tables.Add(kintai.Tables(0).Copy())

            Dim printInfo As New PrintShijiDataInfo()
            ' Registers the data under the report name NkyKyuyoListEdit and starts the report.
            printInfo.Add("NkyKyuyoListEdit", printDataSet, customInfo)
            MyBase.ReportStartCallingAuto(printInfo)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 支給月　SelectedIndexChanged イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているEventArgs</param>
    ''' <remarks></remarks>
    Private Sub cboSikyuugetu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSikyuugetu.SelectedIndexChanged
        Try
            ' kyuyoMeisaiCnt is assigned on load before InitPage, so it is set when the first
            ' selection raises this handler.
            If kyuyoMeisaiCnt.Tables.Count > 0 Then
                ' The month is compared as a number, so month text "4" gives "Tsuki = 4".
                Dim whereClause As String = "Tsuki = " & NInt(GetShikyuHi())
                Dim shosaiCnt() As DataRow = kyuyoMeisaiCnt.Tables(0).Select(whereClause)
                ' If there is no count row for the month, the previous counts and report name
                ' stay. With a row, any detail count picks the detailed name and "0"; otherwise,
                ' even when both counts are zero, the simple name and "1".
                If shosaiCnt.Length > 0 Then
                    kyuyoMeisaiShosaiCnt = NInt(shosaiCnt(0)("ShosaiCnt"))
                    kyuyoMeisaikaniCnt = NInt(shosaiCnt(0)("KaniCnt"))
                    If kyuyoMeisaiShosaiCnt > 0 Then
                        kaniYoshikiKbnChohyo = "0"
                        ReportListSheet(3, 0).Text = CHOHYONAME_SHOSAI
                    Else
                        kaniYoshikiKbnChohyo = "1"
                        ReportListSheet(3, 0).Text = CHOHYONAME_KANI
                    End If
                End If
            End If

            ' Skipped during load, which loads the grid itself after InitPage.
            If Not loadFlg Then
                Return
            End If
            YobidasuMotoFormID = STR_FORMID
            YobidasuMotoType = "4"

            ShikyuTsuki = NInt(GetShikyuHi())
            '対象者先の読込み
            SetShainListGrid()

            '特に更新情報をセットする箇所はない。
        Catch ex As Exception
            ' The Finally block turns shtShain redrawing back on even when the reload fails.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            'ロック解除
            shtShain.Redraw = True
        End Try
    End Sub
#End Region

#Region "メソッド"

#Region "InitPage:画面の初期化を行う"
    Private Sub InitPage()
        '支給月に給与明細項目Mの支給月をセット（支給区分ID=0で抽出）

        Dim CUR As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow()
        ' Only the first-payment rows of pay type 0, in ascending month order.
        Dim whereClause As String = "ShikyuKbnID = 0 AND Kai = 1" 'KaiはNULLないはず
        Dim tmp As String = "Tsuki ASC"

        Dim DR1() As DataRow = nkyKyuyoShikyubi.M_NkyKyuyoShikyubi.Select(whereClause, tmp)
        CUR = DirectCast(DR1, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())

        ' initMonth starts at the first row's month. The loop then overwrites it with each later
        ' row that has a payment date and InputFlg true, so the last such row wins.
        If CUR.Length <> 0 Then
            initMonth = NStr(DR1(0).Item(CONST_TSUKI))

            For i As Integer = 0 To CUR.Length - 1
                ' Rows with a blank payment date are left out, so the combo only lists months with
                ' a payment date.
                If Not String.Empty.Equals(NStr(CUR(i).Item(CONST_SHIKYUBI)).TrimEnd) Then
                    If NBool(CUR(i).Item("InputFlg")) = INPUT_FLG_TRUE Then
                        initMonth = NStr(CUR(i).Item(CONST_TSUKI))
                    End If

                    Me.cboSikyuugetu.Items.Add(GetShiharaiTsuki(CUR(i).Item(CONST_TSUKI)).TrimEnd.PadLeft(2, " ") & STR_GETUBUN & STR_SPACE & GetDateField(NStr(CUR(i).Item(CONST_SHIKYUBI)), 2).PadLeft(2, " ") & STR_GETU & GetDateField(NStr(CUR(i).Item(CONST_SHIKYUBI)), 3).PadLeft(2, " ") & STR_HISHIKYU)
                End If
            Next i
            ' Selects the first entry that IsThisMonth matches, which raises the combo handler. If
            ' none matches, nothing is selected and F9 may find the combo text empty.
            For i As Integer = 0 To Me.cboSikyuugetu.Items.Count - 1
                If IsThisMonth(Me.cboSikyuugetu.Items(i).ToString) Then
                    Me.cboSikyuugetu.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

        ' Cleared first, so a code that is missing from the style data leaves its label blank, and
        ' F9 then maps that blank to defaults.
        Me.lblListOutputStyle.Text = String.Empty '出力形式
        Me.lblSyuukeiTanni.Text = String.Empty '集計単位
        Me.lblSyuukeiKoumokuNomi.Text = String.Empty '集計項目（合計）のみ出力
        Me.lblSyuukeiTanniGai.Text = String.Empty '集計単位で改ページ
        Me.lblGokeigyu.Text = String.Empty '合計行の網掛け

        'すべてを取得する（必要な情報は抽出する）

        '出力帳票区分

        Dim whereClause1 As String = " OutputStyleType = 1 "
        Dim Order As String = " OutputStyleCode ASC "

        ' Only OutputStyleType 1 rows, in code order.
        Dim DR2() As DataRow = nkyOutputStyle.M_NkyOutputStyle.Select(whereClause1, Order)
        Dim styleRows As NkyOutputStyleData.M_NkyOutputStyleRow() = DirectCast(DR2, NkyOutputStyleData.M_NkyOutputStyleRow())

        Dim koumokuCD As String
        Dim OutputStyleKbn As String
        If styleRows.Length <> 0 Then
            For i As Integer = 0 To styleRows.Length - 1
                '出力様式コード
                koumokuCD = NStr(styleRows(i).Item("OutputStyleCode"))
                ' Codes other than 009–012 and 019 are ignored, and a Kbn value outside the listed
                ' ones leaves its label blank.
                Select Case koumokuCD
                    Case "009" '出力形式の集計単位
                        OutputStyleKbn = NStr(styleRows(i).Item(frmNkyKyuyoListOutput.OUTPUTSTYLEKBN)).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "なし"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "事業所"
                        ElseIf "2".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "部課"
                        ElseIf "3".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "雇用区分"
                        ElseIf "4".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "雇用区分・部課"
                        End If
                    Case "010" '集計項目（合計）のみ出力
                        OutputStyleKbn = NStr(styleRows(i).Item(frmNkyKyuyoListOutput.OUTPUTSTYLEKBN)).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiKoumokuNomi.Text = "しない"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiKoumokuNomi.Text = "する"
                        End If
                    Case "011" '集計単位で改ページ
                        OutputStyleKbn = NStr(styleRows(i).Item(frmNkyKyuyoListOutput.OUTPUTSTYLEKBN)).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanniGai.Text = "しない"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanniGai.Text = "する"
                        End If

                    Case "012" '合計行の網掛け
                        OutputStyleKbn = NStr(styleRows(i).Item(frmNkyKyuyoListOutput.OUTPUTSTYLEKBN)).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblGokeigyu.Text = "しない"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblGokeigyu.Text = "する"
                        End If
                    Case "019" 'レイアウト指定様式
                        ' Reads the typed NOutputStyleKbn property, where the other cases use
                        ' Item; SetOutputStyleInfo uses Item for this code too.
                        OutputStyleKbn = NStr(styleRows(i).NOutputStyleKbn).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblListOutputStyle.Text = "レイアウト指定様式"
                            ' The total-row shading setting is only shown for the fixed layout.
                            Me.lblGokeigyuLabel.Visible = False
                            Me.lblGokeigyu.Visible = False

                            ' When code "019" is missing or holds another value, layoutType keeps
                            ' its previous value.
                            layoutType = "0"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblListOutputStyle.Text = "レイアウト固定様式"
                            Me.lblGokeigyuLabel.Visible = True
                            Me.lblGokeigyu.Visible = True

                            layoutType = "1"
                        End If

                End Select
            Next i

        End If

    End Sub
#End Region


    ''' <summary>
    ''' 日付を指定のフォーマットにて取得
    ''' </summary>
    ''' <param name="srcDate">変換元日付</param>
    ''' <param name="field">構成の種類</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDateField(ByVal srcDate As String, ByVal field As Integer) As String
        ' Expects a 10-character "YYYY/MM/DD" string. Field 1 returns the year, 2 the month and 3
        ' the day, with one leading zero dropped: "04" becomes "4", while "12" stays.
        If srcDate Is Nothing Then Return Nothing
        If 10 <> srcDate.Length Then Return Nothing

        Dim result As String

        Dim ti() As String = srcDate.Split("/")
        If 1 = field Then
            Return ti(0)
        ElseIf 2 = field Then
            Dim s As String = ti(1)
            If 2 = s.Length AndAlso s.StartsWith("0") Then
                Return s.Substring(1)
            End If
            Return s
        ElseIf 3 = field Then

            Dim s As String = ti(2)
            If 2 = s.Length AndAlso s.StartsWith("0") Then
                Return s.Substring(1)
            End If
            Return s
        End If

        Return result
    End Function

    '対象月の取得
    Private Function IsThisMonth(ByVal item As String) As Boolean
        ' Checks whether a combo entry belongs to initMonth, using the 月分 marker that InitPage
        ' placed in the text.
        Return IsInitMonth(initMonth, item, STR_GETUBUN)
    End Function

    ''' <summary>
    ''' Month taken from the combo's display text. Callers use it as text in the Tsuki filters and
    ''' in the "1" test, and convert it with NInt elsewhere.
    ''' </summary>
    Private Function GetShikyuHi() As String
        Return GetShikyuTsuki(Me.cboSikyuugetu.DisplayText, STR_GETUBUN)

    End Function

    ''' <summary>
    ''' Sets ActionKbn to 2 and fetches titles. For the specified layout ("0") the server's DataSet
    ''' is returned as is; otherwise a one-row table of item names is built here.
    ''' </summary>
    Private Function GetTitleData() As DataSet
        '明細のタイトル取得
        Dim logic As New NkyKyuyoListOutputBusinessLogicGW()
        paramList.Remove(ACTIONKBN)
        paramList.Add(ACTIONKBN, 2)

        nkyKyuyoListOutputResult = logic.GetData(UserContext, paramList, Nothing)

        If Me.layoutType = "0" Then
            kyuyoTitleDataForPrint = nkyKyuyoListOutputResult.KyuyoTitleDataForPrint
            Return kyuyoTitleDataForPrint
        Else
            ' These item masters replace the fields, including nkyKyuyoKintai from load, which F9
            ' later copies into the print set.
            nkyKyuyoShikyu = nkyKyuyoListOutputResult.NkyKyuyoShikyuData
            nkyKyuyoKojo = nkyKyuyoListOutputResult.NkyKyuyoKojoData
            nkyKyuyoSonota = nkyKyuyoListOutputResult.NkyKyuyoSonotaData
            nkyKyuyoKintai = nkyKyuyoListOutputResult.NkyKyuyoKintaiData
            nkyKyuyoYuukyu = nkyKyuyoListOutputResult.NkyKyuyoYuukyuData

            ' Builds a table only when at least one category has items valid at shikyubi;
            ' otherwise it falls through and returns Nothing, which F9 treats as no data.
            If 0 <> NkyKyuyoShikyuInfo.Length OrElse 0 <> NkyKyuyoKojoInfo.Length OrElse 0 <> NkyKyuyoSonotaInfo.Length OrElse 0 <> NkyKyuyoKintaiInfo.Length OrElse 0 <> NkyKyuyoYuukyuInfo.Length Then
                Dim rtSet As DataSet = New DataSet()

                Dim rowShikyuCnt, rowSonotaCnt, rowKojoCnt, rowKintaiCnt As Integer
                Dim i As Integer
                Dim row As DataRow
                ' Columns are added in category order: pay, deduction, other, attendance, paid
                ' leave. Each category's names go to cells offset by the counts of the earlier
                ' categories.
                Dim rt As DataTable = New DataTable()
                row = rt.NewRow()

                rt.TableName = TITLETABLE
                ' Worked offset: with 13 pay, 5 deduction and 2 other items, the first attendance
                ' name goes to index 13 + 5 + 2 = 20. No paid-leave count is kept, because that
                ' block comes last.
                rowShikyuCnt = NkyKyuyoShikyuInfo.Length
                rowKojoCnt = NkyKyuyoKojoInfo.Length
                rowSonotaCnt = NkyKyuyoSonotaInfo.Length
                rowKintaiCnt = NkyKyuyoKintaiInfo.Length

                For i = 0 To NkyKyuyoShikyuInfo.Length - 1
                    Dim shikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = NkyKyuyoShikyuInfo(i)
                    ' Pay and deduction columns are named by HyojiJunjo, the rest by KoumokuID,
                    ' matching each property's filter. A repeated name would make Columns.Add
                    ' throw DuplicateNameException.
                    Dim shikyuColumn = New DataColumn(COLUMN_SHIKYU & NStr(shikyu.NHyojiJunjo).TrimEnd())
                    rt.Columns.Add(shikyuColumn)
                    row(i) = NStr(shikyu.NKoumokuName).TrimEnd()
                    shikyu = Nothing
                Next i

                For i = 0 To NkyKyuyoKojoInfo.Length - 1
                    Dim kojo As NkyKyuyoKojoData.M_NkyKyuyoKojoRow = NkyKyuyoKojoInfo(i)
                    Dim kojoColumn = New DataColumn(COLUMN_KOJO & NStr(kojo.NHyojiJunjo).TrimEnd())
                    rt.Columns.Add(kojoColumn)
                    row(rowShikyuCnt + i) = NStr(kojo.NKoumokuName).TrimEnd()
                    kojo = Nothing
                Next i

                For i = 0 To NkyKyuyoSonotaInfo.Length - 1
                    Dim sonota As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow = NkyKyuyoSonotaInfo(i)
                    Dim sonotaColumn = New DataColumn(COLUMN_SONOTA & NStr(sonota.NKoumokuID).TrimEnd())
                    rt.Columns.Add(sonotaColumn)
                    row(rowShikyuCnt + rowKojoCnt + i) = NStr(sonota.NKoumokuName).TrimEnd()
                    sonota = Nothing
                Next i

                For i = 0 To NkyKyuyoKintaiInfo.Length - 1
                    Dim kintai As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = NkyKyuyoKintaiInfo(i)
                    Dim kintaiColumn = New DataColumn(COLUMN_KINTAI & NStr(kintai.NKoumokuID).TrimEnd())
                    rt.Columns.Add(kintaiColumn)
                    row(rowShikyuCnt + rowKojoCnt + rowSonotaCnt + i) = NStr(kintai.NKoumokuName).TrimEnd()
                    kintai = Nothing
                Next i

                For i = 0 To NkyKyuyoYuukyuInfo.Length - 1
                    Dim yuukyu As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow = NkyKyuyoYuukyuInfo(i)
                    Dim yuukyuColumn = New DataColumn(COLUMN_YUUKYU & NStr(yuukyu.NKoumokuID).TrimEnd())
                    rt.Columns.Add(yuukyuColumn)
                    row(rowShikyuCnt + rowKojoCnt + rowSonotaCnt + rowKintaiCnt + i) = NStr(yuukyu.NKoumokuName).TrimEnd()
                    yuukyu = Nothing
                Next i
                ' The single title row is added last, after all columns exist.
                rt.Rows.Add(row)
                rtSet.Tables.Add(rt)

                Return rtSet
            End If
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' 帳票データチェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CheckResult() As Boolean

        ' Reports data only when the first print table has at least one row.
        If kyuyoInfoDataForPrint.Tables(0).Rows.Count = 0 Then
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Runs once per F9 on the fresh action 4 table. Adding the Bikou columns a second time to the
    ''' same table would throw DuplicateNameException.
    ''' </summary>
    Private Sub EditDataSet(ByVal shikyubiDate As String)
        Dim bikouUeColumn As DataColumn = New DataColumn("BikouUe")
        Dim bikouSitaColumn As DataColumn = New DataColumn("BikouSita")
        kyuyoInfoDataForPrint.Tables(0).Columns.Add(bikouUeColumn)
        kyuyoInfoDataForPrint.Tables(0).Columns.Add(bikouSitaColumn)

        ' KanriID is removed so that action 6 returns the membership history for all employees in
        ' one call; GetBikouData then filters it per row.
        paramList.Remove(ACTIONKBN)
        paramList.Add(ACTIONKBN, 6)
        paramList.Remove(CONST_KANRIID)

        Dim logic As New NkyKyuyoListOutputBusinessLogicGW()
        nkyKyuyoListOutputResult = logic.GetData(UserContext, paramList, Nothing)
        nkyShainKanyuRirekiAll = nkyKyuyoListOutputResult.NkyShainKanyuRirekiData

        For i As Integer = 0 To kyuyoInfoDataForPrint.Tables(0).Rows.Count - 1
            '通勤一括支給が0で印字区分が2の時、通勤費は印字しない
            If (NDec(0).CompareTo(ndec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(TSUKINIKKATSUSHIKYU))) = 0) AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(TSUKINTITLEPRINT))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("TSUKINHI") = DBNull.Value
            Else
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("TSUKINHI") = kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(TSUKINIKKATSUSHIKYU)
            End If

            ' Each numbered amount follows the same rule: zero plus a matching TITLEPRINT flag of
            ' "2" becomes DBNull. For example, SHIKYU05 = 0 with SHIKYUTITLEPRINT05 = "2" is
            ' blanked, while SHIKYU05 = 0 with flag "1" stays 0. The loop bounds 13, 5, 2, 10 and
            ' 12 match the filter properties.
            Dim j As Integer = 0
            For j = 1 To 13
                If (0 = NInt(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_SHIKYU & NStr(j).PadLeft(2, "0"))) AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("SHIKYUTITLEPRINT" & NStr(j).PadLeft(2, "0"))))) Then
                    kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_SHIKYU & NStr(j).PadLeft(2, "0")) = DBNull.Value
                End If
            Next j

            For j = 1 To 5
                If (0 = NInt(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_KOJO & NStr(j).PadLeft(2, "0"))) AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KOJOTITLEPRINT" & NStr(j).PadLeft(2, "0"))))) Then
                    kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_KOJO & NStr(j).PadLeft(2, "0")) = DBNull.Value
                End If
            Next j

            For j = 1 To 2
                If (0 = NInt(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_SONOTA & NStr(j).PadLeft(2, "0"))) AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("SONOTATITLEPRINT" & NStr(j).PadLeft(2, "0"))))) Then
                    kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_SONOTA & NStr(j).PadLeft(2, "0")) = DBNull.Value
                End If
            Next j

            For j = 1 To 10
                ' Attendance and paid-leave amounts are tested with NDec, where the pay, deduction
                ' and other amounts above use NInt.
                If NDec(0).CompareTo(ndec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_KINTAI & NStr(j).PadLeft(2, "0")))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KINTAITITLEPRINT" & NStr(j).PadLeft(2, "0")))) Then
                    kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_KINTAI & NStr(j).PadLeft(2, "0")) = DBNull.Value
                End If
            Next j

            For j = 1 To 12
                If NDec(0).CompareTo(ndec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_YUUKYU & NStr(j).PadLeft(2, "0")))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("YUKYUTITLEPRINT" & NStr(j).PadLeft(2, "0")))) Then
                    kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(COLUMN_YUUKYU & NStr(j).PadLeft(2, "0")) = DBNull.Value
                End If
            Next j

            ' The fixed named amounts follow the same zero-and-"2" rule as the numbered ones.
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KIHONKYU"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KIHONKYUTITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KIHONKYU") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("TSUKINHI"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item(TSUKINTITLEPRINT))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("TSUKINHI") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KENKOHOKEN"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KENKOHOKENTITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KENKOHOKEN") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KAIGOHOKEN"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KAIGOHOKENTITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KAIGOHOKEN") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KOSEINENKIN"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KOSEINENKINTITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KOSEINENKIN") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("NENKINKIKIN"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("NENKINKIKINTITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("NENKINKIKIN") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KOYOHOKEN"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KOYOHOKENTITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KOYOHOKEN") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("SHAHOCHOSEI"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("SHAHOCHOSEITITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("SHAHOCHOSEI") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("SHUTOKUZEI"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("SHUTOKUZEITITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("SHUTOKUZEI") = DBNull.Value
            End If
            If NDec(0).CompareTo(NDec(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("JUMINZEI"))) = 0 AndAlso "2".Equals(NStr(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("JUMINZEITITLEPRINT"))) Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("JUMINZEI") = DBNull.Value
            End If
            '備考
            Dim kanriId As Integer = NInt(kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("KANRIID"))
            ' Refills nkyShainKanyuRireki for this employee. Its first row after the StartYmd,
            ' HokenShubetsu sort gives HokenShubetsu to BikouUe and ListComment to BikouSita; with
            ' no rows, both become DBNull.
            GetBikouData(kanriId, shikyubiDate)
            If 0 <> nkyShainKanyuRireki.Tables(0).Rows.Count Then
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("BikouUe") = nkyShainKanyuRireki.Tables(0).Rows(0).Item("HokenShubetsu")
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("BikouSita") = nkyShainKanyuRireki.Tables(0).Rows(0).Item("ListComment")
            Else
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("BikouUe") = DBNull.Value
                kyuyoInfoDataForPrint.Tables(0).Rows(i).Item("BikouSita") = DBNull.Value
            End If
        Next
    End Sub

    '備考
    Private Sub GetBikouData(ByVal kanriId As Integer, ByVal shikyubiDate As String)
        ' Collects the employee's membership-history rows whose StartYmd is later than toDate and
        ' not later than the payment date. toDate marks the end of the previous pay period.
        Dim logic As New NkyKyuyoListOutputBusinessLogicGW()
        Dim toDate As String = String.Empty
        '年月
        Dim nengetsu As String = shikyubiDate
        ' KanriID stays in paramList after this, and for non-"1" months ActionKbn stays 5, until
        ' F9 sets it to 7.
        paramList.Remove(CONST_KANRIID)
        paramList.Add(CONST_KANRIID, kanriId)
        ' For month "1" there is no fetch, and toDate is one month before the payment date.
        If "1".Equals(GetShikyuHi()) Then
            ' AddMonths clamps to the end of the target month, so a 31st moves to the last day of
            ' the previous month. The text is compared with StartYmd, so its format must match
            ' that column.
            toDate = NStr(CDate(nengetsu).AddMonths(-1)).Replace("/", String.Empty)

        Else
            paramList.Remove(ACTIONKBN)
            paramList.Add(ACTIONKBN, 5)
            ' Action 5 returns the employee's payment-date rows. This runs once for every employee
            ' row in a month other than "1".
            nkyKyuyoListOutputResult = logic.GetData(UserContext, paramList, Nothing)
            nkyShainKyuyoShikyubi = nkyKyuyoListOutputResult.NkyShainKyuyoShikyubiData

            ' Looks for the previous month's Kai = 0 row that is valid at the payment date; month
            ' "5" gives "Tsuki = '4'".
            Dim whereClause As String = _
            "Tsuki = '" & NInt(GetShikyuHi()) - 1 & "' AND Kai = 0 AND StartYmd <='" & nengetsu.Replace("/", String.Empty) & "' AND '" & nengetsu.Replace("/", String.Empty) & "' <= EndYmd"
            Dim drList() As DataRow = nkyShainKyuyoShikyubi.M_NkyShainKyuyoShikyubi.Select(whereClause)
            ' Clone copies only the schema. Matching rows are imported, and the original typed
            ' table is then replaced by the filtered copy.
            Dim ndt As DataTable = nkyShainKyuyoShikyubi.M_NkyShainKyuyoShikyubi.Clone()
            If 0 <> drList.Length Then
                For i As Integer = 0 To drList.Length - 1
                    ndt.ImportRow(drList(i))
                Next
            End If
            nkyShainKyuyoShikyubi.Tables.Remove(nkyShainKyuyoShikyubi.M_NkyShainKyuyoShikyubi)
            nkyShainKyuyoShikyubi.Tables.Add(ndt)

            ' With no previous-month row, the date one month back is used; otherwise that row's
            ' payment date is formatted as yyyyMMdd.
            If 0 = nkyShainKyuyoShikyubi.Tables(0).Rows.Count Then
                toDate = NStr(CDate(nengetsu).AddMonths(-1)).Replace("/", String.Empty)
            Else
                '支給日
                toDate = Format(nkyShainKyuyoShikyubi.Tables(0).Rows(0).Item(CONST_SHIKYUBI), STR_FORMATYMD)
            End If
        End If

        '年月
        Dim whereClause1 As String = _
        "KanriID = '" & kanriId.ToString() & "' AND StartYmd <='" & nengetsu.Replace("/", String.Empty) & "' AND '" & toDate & "' < StartYmd"
        ' Earlier start dates come first, so row 0 is the earliest change in the period.
        Dim sort As String = "StartYmd ASC" & _
                             ", HokenShubetsu ASC" '開始年月日, 保険種別CD
        Dim drList1() As DataRow = nkyShainKanyuRirekiAll.Tables(0).Select(whereClause1, sort)
        ' Either way a new, empty NkyShainKanyuRirekiData replaces the field, and only the matches
        ' are imported into its Tables(0).
        If 0 <> drList1.Length Then

            nkyShainKanyuRireki = New NkyShainKanyuRirekiData()
            For i As Integer = 0 To drList1.Length - 1
                nkyShainKanyuRireki.Tables(0).ImportRow(drList1(i))
            Next
        Else
            nkyShainKanyuRireki = New NkyShainKanyuRirekiData()

        End If

    End Sub


    ''' <summary>
    ''' 出力設定情報がデータベースに登録された後の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetOutputStyleInfo()
        ' Re-reads action 1 but keeps only the output styles. The mapping below repeats InitPage's
        ' style section, so the two must be changed together.
        Dim logic As New NkyKyuyoListOutputBusinessLogicGW()
        paramList.Remove(ACTIONKBN)
        paramList.Add(ACTIONKBN, 1)
        nkyKyuyoListOutputResult = logic.GetData(UserContext, paramList, Nothing)
        nkyOutputStyle = nkyKyuyoListOutputResult.NkyOutputStyleData

        ' Cleared first, so a code missing from the refreshed data leaves its label blank.
        Me.lblListOutputStyle.Text = String.Empty '出力形式
        Me.lblSyuukeiTanni.Text = String.Empty '集計単位
        Me.lblSyuukeiKoumokuNomi.Text = String.Empty '集計項目（合計）のみ出力
        Me.lblSyuukeiTanniGai.Text = String.Empty '集計単位で改ページ
        Me.lblGokeigyu.Text = String.Empty '合計行の網掛け

        'すべてを取得する（必要な情報は抽出する）
        Dim CUR1 As NkyOutputStyleData.M_NkyOutputStyleRow()
        '出力帳票区分
        Dim whereClause1 As String = " OutputStyleType = 1 "
        Dim Order As String = " OutputStyleCode ASC "
        Dim DR20() As DataRow = nkyOutputStyle.M_NkyOutputStyle.Select(whereClause1, Order)
        CUR1 = DirectCast(DR20, NkyOutputStyleData.M_NkyOutputStyleRow())

        Dim koumokuCD As String
        Dim OutputStyleKbn As String
        If CUR1.Length <> 0 Then

            For i As Integer = 0 To CUR1.Length - 1
                '出力様式コード
                koumokuCD = NStr(CUR1(i).Item("OutputStyleCode"))
                Select Case koumokuCD
                    Case "009" '出力形式の集計単位
                        OutputStyleKbn = NStr(CUR1(i).Item("OutputStyleKbn")).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "なし"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "事業所"
                        ElseIf "2".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "部課"
                        ElseIf "3".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "雇用区分"
                        ElseIf "4".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanni.Text = "雇用区分・部課"
                        End If
                    Case "010" '集計項目（合計）のみ出力
                        OutputStyleKbn = NStr(CUR1(i).Item("OutputStyleKbn")).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiKoumokuNomi.Text = "しない"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiKoumokuNomi.Text = "する"
                        End If
                    Case "011" '集計単位で改ページ
                        OutputStyleKbn = NStr(CUR1(i).Item("OutputStyleKbn")).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanniGai.Text = "しない"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblSyuukeiTanniGai.Text = "する"
                        End If

                    Case "012" '合計行の網掛け
                        OutputStyleKbn = NStr(CUR1(i).Item("OutputStyleKbn")).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblGokeigyu.Text = "しない"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblGokeigyu.Text = "する"
                        End If
                    Case "019" 'レイアウト指定様式
                        OutputStyleKbn = NStr(CUR1(i).Item("OutputStyleKbn")).TrimEnd
                        '出力様式区分
                        If "0".Equals(OutputStyleKbn) Then
                            Me.lblListOutputStyle.Text = "レイアウト指定様式"
                            Me.lblGokeigyuLabel.Visible = False
                            Me.lblGokeigyu.Visible = False
                            ' Updating layoutType here changes how the next F9 builds titles and
                            ' whether EditDataSet runs.
                            layoutType = "0"
                        ElseIf "1".Equals(OutputStyleKbn) Then
                            Me.lblListOutputStyle.Text = "レイアウト固定様式"
                            Me.lblGokeigyuLabel.Visible = True
                            Me.lblGokeigyu.Visible = True
                            layoutType = "1"
                        End If

                End Select
            Next i

        End If

    End Sub

    ''' <summary>
    ''' 帳票名を設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetChohyomei()
        '会社設定（画面0:詳細1:簡易）
        kaniYoshikiKbnKaisha = nkyBasicInfo.M_NkyBasicInfo(0).KaniYoshikiKbn
        ' Reads KaniYoshikiKbn from the first basic-info row; a value other than "0" or "1" leaves
        ' the sheet text unchanged.
        If kaniYoshikiKbnKaisha.Equals("0") Then
            Me.ReportListSheet(3, 0).Text = CHOHYONAME_SHOSAI
        ElseIf kaniYoshikiKbnKaisha.Equals("1") Then
            Me.ReportListSheet(3, 0).Text = CHOHYONAME_KANI
        End If
    End Sub

#End Region
End Class
