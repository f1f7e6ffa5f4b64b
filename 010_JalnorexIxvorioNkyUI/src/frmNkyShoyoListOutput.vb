' Lets the user pick output options for the bonus list, then fetches the bonus list data through
' the business logic gateway and starts the report. On load, the form fills the payment round
' combo from the payment date rows. It also turns output style rows into four labels and a layout
' type. Changing the round refetches the print rows and refills the employee grid shtShain. F9
' repeats that fetch with the date range, builds a heading table and detail data, and passes all
' three tables to the report engine. paramList is one shared Hashtable. Each GetData call is
' steered by its ActionKbn entry, and shikyubi must be set before GetTitleData or the three item
' properties run.
Option Explicit On

Imports System.Linq
Imports Jalnorex.Ixvorio.Framework.Report
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 賞与一覧表出力様式選択フォーム
''' </summary>
<ClassVersion("12.1.0")> _
Public Partial Class frmNkyShoyoListOutput

    ' 定数の定義
#Region " 定数定義"
    Private Const STR_KAI As String = "回"
    Private Const STR_GETU As String = "月"
    Private Const STR_NEN As String = "年"
    Private Const STR_SPACE As String = "　"
    Private Const INPUT_FLG_TRUE As Boolean = True

    Private Const ACTIONKBN As String = "ActionKbn"
    Private Const KAI As String = "Kai"
    Private Const CONST_SHIKYUBI As String = "Shikyubi"
    Private Const CONST_SHIKYUBI_FROM As String = "ShikyubiFrom"
    Private Const CONST_SHIKYUBI_TO As String = "ShikyubiTo"
    Private Const [SORT_KEY] As String = "SortKey"

    Private Const TITLETABLE As String = "TitleTable"
    Private Const COLUMN_SHIKYU As String = "SHIKYU"
    Private Const COLUMN_KOJO As String = "KOJO"
    Private Const COLUMN_SONOTA As String = "SONOTA"


    Private Const LAYOUTTYP As String = "layoutType"
    Private Const GETKBN As String = "GetKbn"
    Private Const DATAKBN As String = "DataKbn"

#End Region

    ''' <summary>
    ''' Overwritten by every gateway call, so each caller reads the sub-dataset it needs right after
    ''' its own call, before the next call replaces it.
    ''' </summary>
    Private shoyoListOutPutResultData As NkyShoyoListOutPutResultData
    Private shoyoShikyubiData As NkyShoyoShikyubiData
    Private outputStyleData As NkyOutputStyleData
    ''' <summary>
    ''' Kai value of the round to preselect, set by initPage and matched against combo item text by
    ''' IsThisKai.
    ''' </summary>
    Private initKai As String = String.Empty
    ''' <summary>
    ''' Shared by every GetData call on this form; keys stay between calls, so Kai, Shikyubi,
    ''' SortKey and the date range from one handler are still present in later requests until
    ''' overwritten.
    ''' </summary>
    Private paramList As New Hashtable
    ''' <summary>
    ''' Payment date of the selected round with slashes removed; GetTitleData and the three item
    ''' properties compare against it as a string, so F9 and the round-change handler set it first.
    ''' </summary>
    Private shikyubi As String
    ''' <summary>
    ''' Print rows returned by the ActionKbn 5 call; EditDataSet changes them in place before they
    ''' are counted, shown or printed.
    ''' </summary>
    Private shoyoInfoDataForPrint As DataSet

    Private nkyShoyoMeisai As NkyShoyoMeisaiData
    Private nkyShoyoShikyu As NkyShoyoShikyuData
    Private nkyShoyoKojo As NkyShoyoKojoData
    Private nkyShoyoSonota As NkyShoyoSonotaData
    ''' <summary>
    ''' True while F9 runs and False while the round-change handler runs; it gates the
    ''' individual-selection validation in both handlers.
    ''' </summary>
    Dim checkFlg As Boolean = False
    ''' <summary>
    ''' Stays "0" unless an output style row with code 019 has Kbn "1"; F9 passes it on as
    ''' LayoutSiteiYosikiValue.
    ''' </summary>
    Private layoutType As String = "0"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Form load
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    Private Sub frmNkyShoyoListOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Declared outside Try so Finally can close it when an exception leaves the method early.
        Dim progress As New JalnorexProgressDialog()
        Try
            'プログレスバー表示
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            'Showメソッドを呼ぶときは、必ずメッセージループの中で処理する
            progress.Show(Me)

            '排他制御荷重テーブルへの登録
            Call ExclusionRegist()

            Dim gwShoyoListOut As New NkyShoyoListOutPutBussinessLogicGW

            ' Hashtable.Add throws on an existing key, so each key is removed first; Remove does
            ' nothing when the key is absent.
            paramList.Remove(ACTIONKBN)
            ' ActionKbn 1: the payment date and output style datasets are taken from this result.
            paramList.Add(ACTIONKBN, 1)

            '画面表示時 データを取得
            shoyoListOutPutResultData = gwShoyoListOut.GetData(UserContext, paramList, Nothing)
            shoyoShikyubiData = shoyoListOutPutResultData.NkyShoyoShikyubiData
            outputStyleData = shoyoListOutPutResultData.NkyOutputStyleData

            ' Needs both datasets assigned just above.
            Call initPage()

            GetReportList("NkyShoyoList")

            ' 呼出し元フォームのID、区分を取得する
            YobidasuMotoFormID = "frmNkyShoyoListOutput"
            YobidasuMotoType = "6"
            ' 初期表示に自動的に選択される回数
            ShikyuKai = NullReplace.NInt(GetTai())
            ' On the normal path the dialog is closed and set to Nothing so Finally skips it.
            progress.Close()
            progress.Dispose()
            progress = Nothing

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' プログレスバーの開放
            If progress IsNot Nothing Then
                progress.Close()
                progress.Dispose()
                progress = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' F6ボタンイベントハンドラ
    ''' </summary>
    Private Sub frmNkyShoyoListOutput_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            '帳票種類選択画面
            Dim frm As New frmNkyPrintStyleEntry
            Dim rtn As DialogResult = FormController.Instance.ShowDialog(frm, Me, Nothing)
            ' Only a Cancel result reloads the style settings from the server and redraws the
            ' labels; any other result leaves them as they were.
            If rtn = DialogResult.Cancel Then SetOutputStyleInfo()
            frm.Dispose()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9ボタンイベントハンドラ
    ''' </summary>
    Private Sub frmNkyShoyoListOutput_F9KeyDown() Handles MyBase.F9KeyDown
        ' Declared outside Try so Finally closes it on every early Exit Sub and on exceptions.
        Dim progress As New JalnorexProgressDialog()
        Try
            'プログレスバー表示
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            'Showメソッドを呼ぶときは、必ずメッセージループの中で処理する
            progress.Show(Me)


            ' Lets the value "2" individual-selection check below run; the round-change handler
            ' clears this flag instead.
            checkFlg = True
            '指示選択がformの場合
            If NullReplace.NStr(cboOuputShiji.SelectedItem.Value).Equals("1") Then
                'Formの参照整合チェック
                If ValidatedFormCode() = False Then Exit Sub
            End If
            '指示選択が個別の場合	
            If checkFlg AndAlso NullReplace.NStr(cboOuputShiji.SelectedItem.Value).Equals("2") Then
                ' Every Exit Sub inside this Try still passes through Finally, which closes the
                ' progress dialog.
                If ValidatedLstSentaku() = False Then Exit Sub
            End If


            '支給回
            If cboShikyuKai.DisplayText = "" Then
                ' An empty round combo means there is nothing to print.
                Call UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            '支給日
            txtShikyubiFrom.ClearError()
            txtShikyubiTo.ClearError()
            Dim fromDate As Date = txtShikyubiFrom.Value
            Dim toDate As Date = txtShikyubiTo.Value

            ' The order check applies only when both boxes hold a date; if From is later than To,
            ' To is marked in error, its year part gets focus and the run stops.
            If Not System.DBNull.Value Is txtShikyubiFrom.DBValue AndAlso _
                Not System.DBNull.Value Is txtShikyubiTo.DBValue AndAlso _
                fromDate.CompareTo(toDate) > 0 Then
                '支給日大小チェック
                txtShikyubiTo.SetError()
                txtShikyubiTo.cmbYear.Focus()
                Call UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShikyuDateCompare", "", "", "", "", "", "")
                Exit Sub
            End If

            Dim gwShoyoListOut As New NkyShoyoListOutPutBussinessLogicGW

            paramList.Remove(ACTIONKBN)
            ' ActionKbn 4 refetches the payment date rows so the date of the selected round is
            ' current.
            paramList.Add(ACTIONKBN, 4)

            '実行ボタンを押すと、選択された支給回データを取得
            shoyoListOutPutResultData = gwShoyoListOut.GetData(UserContext, paramList, Nothing)
            shoyoShikyubiData = shoyoListOutPutResultData.NkyShoyoShikyubiData

            ' Filter for the regular row of the selected round; for example, GetTai returning "3"
            ' gives "Kai = 3".
            Dim sort As String = String.Concat(" Tsuki = 0 AND Kai = ", GetTai(), "  AND ShikyuKbnID = 0 ")

            Dim rowResults As DataRow() = shoyoShikyubiData.Tables(0).Select(sort)

            Dim shoShikyubi As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow() = DirectCast(DirectCast(rowResults, Array), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
            ' Takes the first matching row; if no row matches, the index throws and the Catch
            ' shows the exception message.
            Dim shikyubiValue As String = NullReplace.NStr(rowResults(0)(CONST_SHIKYUBI))

            ' A "yyyy/MM/dd" value becomes "yyyyMMdd" to match the format used in the
            ' StartYmd/EndYmd string comparisons.
            shikyubi = shikyubiValue.Replace("/", String.Empty)

            ' Must come after shikyubi is set; it also leaves ActionKbn at 2 and fills the three
            ' item master fields.
            Dim titleTables As DataSet = GetTitleData()

            paramList.Remove(CONST_SHIKYUBI)
            paramList.Add(CONST_SHIKYUBI, shikyubi)

            'from
            Dim shikyubiFrom As String
            ' An empty date box sends an empty string; otherwise the Date's default ToString text
            ' is sent.
            If System.DBNull.Value Is txtShikyubiFrom.DBValue Then
                shikyubiFrom = String.Empty
            Else
                shikyubiFrom = txtShikyubiFrom.Value.ToString()
            End If

            paramList.Remove(CONST_SHIKYUBI_FROM)
            paramList.Add(CONST_SHIKYUBI_FROM, shikyubiFrom)

            'to
            Dim shikyubiTo As String
            If System.DBNull.Value Is txtShikyubiTo.DBValue Then
                shikyubiTo = String.Empty
            Else
                shikyubiTo = txtShikyubiTo.Value.ToString()
            End If
            paramList.Remove(CONST_SHIKYUBI_TO)
            paramList.Add(CONST_SHIKYUBI_TO, shikyubiTo)

            '集計単位
            Dim sortKey As Integer = 0
            ' Mapping sent as SortKey here: なし 0, 部課 1, 事業所 2, 雇用区分 3, 雇用区分・部課 4; a label matching
            ' none of these keeps 0.
            If ("なし").Equals(lblSyukeiTani.Text) Then
                sortKey = 0
            ElseIf "部課".Equals(lblSyukeiTani.Text) Then
                sortKey = 1
            ElseIf "事業所".Equals(lblSyukeiTani.Text) Then
                sortKey = 2
            ElseIf "雇用区分".Equals(lblSyukeiTani.Text) Then
                sortKey = 3
            ElseIf "雇用区分・部課".Equals(lblSyukeiTani.Text) Then
                sortKey = 4
            End If

            paramList.Remove(ACTIONKBN)
            ' ActionKbn 5 goes out with SortKey, Kai, Shikyubi and the date range, and the custom
            ' info object below as the third argument.
            paramList.Add(ACTIONKBN, 5)

            paramList.Remove([SORT_KEY])
            paramList.Add([SORT_KEY], sortKey)

            paramList.Remove(KAI)
            paramList.Add(KAI, GetTai())

            ' 選択できたデータなどを様式項目クラスに秘匿する
            Dim objShoyoListOutPut As New NkyShoyoListOutputCustomInfo()
            ' LocalGetuValue gets the round number, while ShikyuTsuki keeps the date with its
            ' slashes.
            objShoyoListOutPut.LocalGetuValue = GetTai()
            objShoyoListOutPut.ShikyuTsuki = shikyubiValue

            objShoyoListOutPut.LayoutSiteiYosikiValue = layoutType
            ' Mapping for SyukeiTaniValue: なし 0, 事業所 1, 部課 2, 雇用区分 3, 雇用区分・部課 4, the same Kbn
            ' values that style code 009 turns into these labels; a blank label leaves the
            ' property unassigned.
            If ("なし").Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("0")
            ElseIf "事業所".Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("1")
            ElseIf "部課".Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("2")
            ElseIf "雇用区分".Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("3")
            ElseIf "雇用区分・部課".Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("4")
            End If

            ' しない gives 0 and する gives 1; a blank label, left when the style row is missing,
            ' assigns nothing. The two checks below follow the same rule.
            If ("しない").Equals(lblKomoku.Text) Then
                objShoyoListOutPut.SyukeiKomokuOutputFlgValue = NullReplace.NInt("0")
            ElseIf ("する").Equals(lblKomoku.Text) Then
                objShoyoListOutPut.SyukeiKomokuOutputFlgValue = NullReplace.NInt("1")
            End If


            If ("しない").Equals(lblTaniGai.Text) Then
                objShoyoListOutPut.SyukeiTaniPageFlgValue = NullReplace.NInt("0")
            ElseIf ("する").Equals(lblTaniGai.Text) Then
                objShoyoListOutPut.SyukeiTaniPageFlgValue = NullReplace.NInt("1")
            End If


            If ("しない").Equals(lblGokeigyu.Text) Then
                objShoyoListOutPut.SumAmikakeiFlgValue = NullReplace.NInt("0")
            ElseIf ("する").Equals(lblGokeigyu.Text) Then
                objShoyoListOutPut.SumAmikakeiFlgValue = NullReplace.NInt("1")
            End If
            '別選択区分
            objShoyoListOutPut.Kobetsu = NullReplace.NStr(cboOuputShiji.SelectedItem.Value)
            '事業所From
            objShoyoListOutPut.JigyoshoFrom = cboJigyoshoCodeFrom.Text
            '事業所To
            objShoyoListOutPut.JigyoshoTo = cboJigyoshoCodeTo.Text
            '部課Form
            objShoyoListOutPut.BukaCodeFrom = cboBukaCodeFrom.Text
            '部課To
            objShoyoListOutPut.BukaCodeTo = cboBukaCodeTo.Text
            '社員
            objShoyoListOutPut.ShainFrom = cboShainCodeFrom.Text
            '社員
            objShoyoListOutPut.ShainTo = cboShainCodeTo.Text
            ' 選択された社員データのリスト
            objShoyoListOutPut.SelectList = Me.GetKanriID

            '賞与一覧表出力データを取得する
            shoyoListOutPutResultData = gwShoyoListOut.GetData(UserContext, paramList, objShoyoListOutPut)
            shoyoInfoDataForPrint = shoyoListOutPutResultData.ShoyoInfoDataForPrint

            ' Nothing from GetTitleData means no item master row was valid on the payment date;
            ' this is checked only after the print rows have been fetched.
            If (titleTables Is Nothing) OrElse 0 = titleTables.Tables(0).Rows.Count Then
                '対象データ無し
                Call UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            ' 賞与一覧表のデータ加工
            EditDataSet()
            ' Counted after EditDataSet, which adds columns and blanks values but never removes
            ' rows.
            Dim reportTableCount As Integer = shoyoInfoDataForPrint.Tables(0).Rows.Count
            If reportTableCount = 0 Then
                '対象データ無し
                Call UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            ''帳票用データ
            paramList.Remove(ACTIONKBN)
            ' ActionKbn 6 returns the detail data that becomes the third table of the print set.
            paramList.Add(ACTIONKBN, 6)
            shoyoListOutPutResultData = gwShoyoListOut.GetData(UserContext, paramList, Nothing)
            nkyShoyoMeisai = shoyoListOutPutResultData.NkyShoyoMeisaiData

            Dim printList As New DataSet()
            ' Copies are needed because a DataTable that already belongs to a DataSet cannot be
            ' added to another one.
            printList.Tables.Add(titleTables.Tables(0).Copy())
            printList.Tables.Add(shoyoInfoDataForPrint.Tables(0).Copy())
            printList.Tables.Add(nkyShoyoMeisai.Tables(0).Copy())

            '帳票データの情報を設定する
            Dim dataInfo As New PrintShijiDataInfo()
            ' Registers the three tables (headings, print rows, details) and the option object
            ' under the name NkyShoyoListEdit.
            dataInfo.Add("NkyShoyoListEdit", printList, objShoyoListOutPut)

            'プログレスバーを非表示・開放
            progress.Close()
            progress.Dispose()
            progress = Nothing

            'ここから帳票起動処理
            '帳票起動開始イベントをコール
            Me.ReportStartCallingAuto(dataInfo)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' プログレスバーの開放
            If progress IsNot Nothing Then
                progress.Close()
                progress.Dispose()
                progress = Nothing
            End If
        End Try

    End Sub


    ' 表示用支給日を取得
    ''' <summary> 支給日 </summary>
    Private ReadOnly Property NkyShoyoShikyuInfo() As NkyShoyoShikyuData.M_NkyShoyoShikyuRow()
        Get
            ' Payment items: KoumokuKbn 3, display order 1 to 10, valid on shikyubi by string
            ' comparison, sorted by display order. The 10 matches the SHIKYU01 to SHIKYU10 loop in
            ' EditDataSet.
            Dim sort As String = String.Concat("KoumokuKbn = 3 AND 1 <= HyojiJunjo AND HyojiJunjo <= 10 AND StartYmd <='", shikyubi, "' AND '", shikyubi, "' <= EndYmd")
            Return DirectCast(
                DirectCast(nkyShoyoShikyu.M_NkyShoyoShikyu.Select(sort, "HYOJIJUNJO"), Array),
                NkyShoyoShikyuData.M_NkyShoyoShikyuRow()
                )
        End Get
    End Property

    ''' <summary> 控除支給日 </summary>
    Private ReadOnly Property NkyShoyoKojoInfo() As NkyShoyoKojoData.M_NkyShoyoKojoRow()
        Get
            ' Deduction items: KoumokuKbn 4, display order 1 to 5 (matching KOJO01 to KOJO05 in
            ' EditDataSet), valid on shikyubi, sorted by display order.
            Dim sort As String = String.Concat("KoumokuKbn = 4 AND 1 <= HyojiJunjo AND HyojiJunjo <= 5 AND StartYmd <='", shikyubi, "' AND '", shikyubi, "' <= EndYmd")
            Return DirectCast(
                DirectCast(nkyShoyoKojo.M_NkyShoyoKojo.Select(sort, "HYOJIJUNJO"), Array),
                NkyShoyoKojoData.M_NkyShoyoKojoRow()
                )
        End Get
    End Property

    ''' <summary> その他支給日 </summary>
    Private ReadOnly Property NkyShoyoSonotaInfo() As NkyShoyoSonotaData.M_NkyShoyoSonotaRow()
        Get
            ' Other items: KoumokuKbn 5, KoumokuID 1 to 2 (matching SONOTA01 and SONOTA02), valid
            ' on shikyubi, sorted by KoumokuID rather than display order.
            Dim sort As String = String.Concat("KoumokuKbn = 5 AND 1 <= KoumokuID AND KoumokuID <= 2 AND StartYmd <='", shikyubi, "' AND '", shikyubi, "' <= EndYmd")
            Return DirectCast(
                DirectCast(nkyShoyoSonota.M_NkyShoyoSonota.Select(sort, "KOUMOKUID"), Array),
                NkyShoyoSonotaData.M_NkyShoyoSonotaRow()
                )
        End Get
    End Property

    ''' <summary>
    ''' 画面初期表示の設定
    ''' </summary>
    Private Sub initPage()

        ' 支給回が最大のものを初期選択(日付でソートした場合)する（一番はじめの日付が支給月日かつ入力フラグのものを抽出）
        ' SQL From句に記述する条件
        Dim strWhereCondition As String = " ShikyuKbnID = 0 AND Tsuki = 0"
        ' Ascending Kai, so rowResults(0) is the lowest round and the loop below ends on the
        ' highest qualifying round.
        Dim strOrderBy As String = " Kai ASC "
        Dim dateUtility As New DateUtil
        ' 選択される支給回のデータ取得
        Dim rowResults As DataRow() = shoyoShikyubiData.M_NkyShoyoShikyubi.Select(strWhereCondition, strOrderBy)
        Dim data As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow() = DirectCast(DirectCast(rowResults, Array), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())

        If data.Length <> 0 Then
            ' The first row's Kai is the fallback. Each later row with a non-blank date and the
            ' input flag set overwrites it. For example, with rounds 1 and 2 flagged and round 3
            ' not, initKai ends as "2".
            initKai = NullReplace.NStr(rowResults(0)(KAI))

            For index As Integer = 0 To data.Length - 1
                '支給月日がスペースの場合、支給回を追加しない
                If Not String.Empty.Equals(NullReplace.NStr(data(index).NShikyubi).TrimEnd) Then
                    If NullReplace.NBool(data(index).NInputFlg) Then
                        initKai = NullReplace.NStr(data(index).NKai).TrimEnd
                    End If
                    Dim date_ As JapaneseEra
                    date_ = New JapaneseEra
                    If Not String.Empty.Equals(NullReplace.NStr(data(index).NShikyubi).TrimEnd) Then
                        date_ = dateUtility.ToJapaneseEra(CType(NullReplace.NStr(data(index).NShikyubi).TrimEnd, Date))
                        ' The item text comes from NkyCommon.ShoyoShikyuKai; IsThisKai and GetTai
                        ' both depend on that text containing the round number followed by 回.
                        cboShikyuKai.Items.Add(NkyCommon.ShoyoShikyuKai(NullReplace.NStr(data(index).NKai), CDate(data(index).NShikyubi)))

                    End If
                End If
            Next

            ' 初期選択時最大支給回が設定される
            For index As Integer = 0 To cboShikyuKai.Items.Count - 1
                ' Selects the first item whose text contains initKai followed by 回 and stops; this
                ' is a substring test, not an equality test.
                If IsThisKai(cboShikyuKai.Items(index).ToString()) Then
                    cboShikyuKai.SelectedIndex = index
                    Exit For
                End If
            Next
        End If

        '出力解析クリア
        lblSyukeiTani.Text = String.Empty
        lblKomoku.Text = String.Empty
        lblTaniGai.Text = String.Empty
        lblGokeigyu.Text = String.Empty

        ' Type 1 style rows in code order. Code 009 sets the aggregation unit label, 010, 011 and
        ' 012 set the three する/しない labels, and 019 sets layoutType. Kbn values other than those
        ' listed leave the label cleared.
        Dim sortSou As String = "OutputStyleType = 1"
        Dim strOrderBySou As String = "OutputStyleCode ASC"
        Dim rowResultsSou As DataRow() = outputStyleData.M_NkyOutputStyle.Select(sortSou, strOrderBySou)
        Dim data_Sou As NkyOutputStyleData.M_NkyOutputStyleRow() = DirectCast(DirectCast(rowResultsSou, Array), NkyOutputStyleData.M_NkyOutputStyleRow())

        '様式設定区分
        If data_Sou.Length <> 0 Then

            For index As Integer = 0 To data_Sou.Length - 1
                Dim code As String = NullReplace.NStr(data_Sou(index).NOutputStyleCode).TrimEnd


                ' Kbn "0" to "4" map to なし, 事業所, 部課, 雇用区分 and 雇用区分・部課; F9 maps these label texts
                ' back to the same numbers for SyukeiTaniValue.
                If code = "009" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("なし")
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("事業所")
                    ElseIf "2".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("部課")
                    ElseIf "3".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("雇用区分")
                    ElseIf "4".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("雇用区分・部課")
                    End If
                ElseIf code = "010" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblKomoku.Text = ("しない")
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblKomoku.Text = ("する")
                    End If

                ElseIf code = "011" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblTaniGai.Text = ("しない")
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblTaniGai.Text = ("する")
                    End If

                ElseIf code = "012" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblGokeigyu.Text = ("しない")
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblGokeigyu.Text = ("する")
                    End If
                ElseIf code = "019" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        ' Unlike the labels, layoutType is not reset first, so without a code 019
                        ' row it keeps its earlier value, which starts as "0".
                        layoutType = "0"
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        layoutType = "1"
                    End If
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' 初期選択時最大支給回が設定される
    ''' </summary>
    Private Function IsThisKai(ByVal item As String) As Boolean
        ' 初期選択時最大支給回が設定される
        If 0 <= item.IndexOf(initKai + ("回")) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' 選択された支給回を取得する
    ''' </summary>
    ''' <returns></returns>
    Private Function GetTai() As String

        ' The round number is the text before the first 回; for example, an item starting "3回"
        ' gives "3".
        Dim cmbItem As String = NullReplace.NStr(cboShikyuKai.DisplayText).TrimEnd

        If Not String.Empty.Equals(cmbItem) Then
            ' If the text has no 回, IndexOf returns -1 and Substring throws
            ' ArgumentOutOfRangeException, which the calling handler's Catch reports.
            Dim idx As Integer = cmbItem.IndexOf(("回"))
            Return cmbItem.Substring(0, idx)
        End If
        ' "0" when no round is shown; the Kai filters then look for round 0.
        Return "0"
    End Function

    ''' <summary>
    ''' タイトル項目行取得
    ''' </summary>
    Private Function GetTitleData() As DataSet
        Dim gwShoyoListOutData As New NkyShoyoListOutPutBussinessLogicGW
        paramList.Remove(ACTIONKBN)

        '支給名等取得用データ取得処理
        paramList.Add(ACTIONKBN, 2)
        shoyoListOutPutResultData = gwShoyoListOutData.GetData(UserContext, paramList, Nothing)

        nkyShoyoShikyu = shoyoListOutPutResultData.NkyShoyoShikyuData
        nkyShoyoKojo = shoyoListOutPutResultData.NkyShoyoKojoData
        nkyShoyoSonota = shoyoListOutPutResultData.NkyShoyoSonotaData

        '支給控除をそれぞれ出力可能な対象数があるかを確認
        If NkyShoyoShikyuInfo.Length <> 0 OrElse NkyShoyoKojoInfo.Length <> 0 OrElse NkyShoyoSonotaInfo.Length <> 0 Then
            'タイトルデータ作成
            Dim shoyoList As New DataSet()
            Dim titleTable As New DataTable()
            Dim titleRow As DataRow = titleTable.NewRow()
            titleTable.TableName = frmNkyShoyoListOutput.TITLETABLE

            ' Deduction rows with no display order, KoumokuID 1 to 7, valid on shikyubi, sorted by
            ' ID; they become KOJOYOYAKU1 onward, placed between payment and deduction columns.
            Dim joko() As NkyShoyoKojoData.M_NkyShoyoKojoRow = DirectCast(DirectCast(nkyShoyoKojo.M_NkyShoyoKojo.Select(String.Format("KoumokuKbn = 4 AND HyojiJunjo IS NULL AND (1 <= KoumokuID AND KoumokuID <= 7) AND (StartYmd <= '{0}' AND '{0}' <= EndYmd)", shikyubi), "KoumokuID"), Array), NkyShoyoKojoData.M_NkyShoyoKojoRow())

            ' Column offsets. For example, with 3 payment, 2 joko, 1 deduction and 2 other items,
            ' payment fills columns 0 to 2, KOJOYOYAKU1 and 2 fill 3 and 4, KOJO fills 5, and
            ' other items fill 6 and 7.
            Dim projectStartPos As Integer = NkyShoyoShikyuInfo.Length
            Dim projectPos As Integer = joko.Length + NkyShoyoKojoInfo.Length
            Dim projectEndPos As Integer = NkyShoyoSonotaInfo.Length

            '支給タイトルデータ
            For index As Integer = 0 To NkyShoyoShikyuInfo.Length - 1

                Dim data As NkyShoyoShikyuData.M_NkyShoyoShikyuRow = NkyShoyoShikyuInfo(index)

                ' Payment columns come first, so the column index equals the loop index.
                Dim col As Integer = index

                ' The name is SHIKYU plus the trimmed display order value as stored, so it lines
                ' up with the print data columns only if that value has the same form.
                Dim column As New DataColumn(COLUMN_SHIKYU & NullReplace.NStr(data.NHyojiJunjo).TrimEnd)
                titleTable.Columns.Add(column)

                titleRow(col) = NullReplace.NStr(data.NKoumokuName).TrimEnd

                data = Nothing
            Next

            For index As Integer = 0 To joko.Length - 1
                Dim data As NkyShoyoKojoData.M_NkyShoyoKojoRow = joko(index)

                '控除の追加
                titleTable.Columns.Add(New DataColumn(String.Format("KOJOYOYAKU{0}", index + 1)))
                ' Offset by the payment count, so deduction summaries follow the payment columns
                ' directly.
                titleRow(projectStartPos + index) = data.KoumokuName.TrimEnd

                data = Nothing
            Next

            For index As Integer = 0 To NkyShoyoKojoInfo.Length - 1
                Dim data As NkyShoyoKojoData.M_NkyShoyoKojoRow = NkyShoyoKojoInfo(index)

                Dim column As New DataColumn(COLUMN_KOJO & NullReplace.NStr(data.NHyojiJunjo).TrimEnd)
                titleTable.Columns.Add(column)

                ' Offset by the payment count plus joko.Length, so regular deductions follow the
                ' summary columns.
                titleRow(projectStartPos + joko.Length + index) = NullReplace.NStr(data.NKoumokuName).TrimEnd

                data = Nothing
            Next

            For index As Integer = 0 To NkyShoyoSonotaInfo.Length - 1
                Dim data As NkyShoyoSonotaData.M_NkyShoyoSonotaRow = NkyShoyoSonotaInfo(index)

                Dim column As New DataColumn(COLUMN_SONOTA & NullReplace.NStr(data.NKoumokuID).TrimEnd)
                titleTable.Columns.Add(column)

                ' projectPos already holds joko plus deduction counts, so other items start right
                ' after all deduction columns.
                titleRow(projectStartPos + projectPos + index) = NullReplace.NStr(data.NKoumokuName).TrimEnd

                data = Nothing
            Next

            ' The table holds a single row of item names, one per generated column.
            titleTable.Rows.Add(titleRow)
            shoyoList.Tables.Add(titleTable)

            Return shoyoList
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' 賞与一覧表のデータ加工
    ''' </summary>
    Private Sub EditDataSet()
        '備考アップダウン封じ
        Dim bikoUpColumn As New DataColumn("BikouUp")
        Dim bikoDownColumn As New DataColumn("BikouDown")
        ' Adds two empty columns; running this twice on the same table would throw
        ' DuplicateNameException, so it runs once per freshly fetched table.
        shoyoInfoDataForPrint.Tables(0).Columns.Add(bikoUpColumn)
        shoyoInfoDataForPrint.Tables(0).Columns.Add(bikoDownColumn)

        For index As Integer = 0 To shoyoInfoDataForPrint.Tables(0).Rows.Count - 1

            ' Each number is padded to two digits, so i = 3 reads SHIKYU03 and SHIKYUTITLEPRINT03.
            For i As Integer = 1 To 10 'I(I = 1 To 10...) :I変数を宣言、TO:キーワード + 10:変数Iを表示する範囲として10まで繰り返し処理をする
                If 0 = NullReplace.NInt(shoyoInfoDataForPrint.Tables(0).Rows(index)(COLUMN_SHIKYU + NullReplace.NStr(i).PadLeft(2, "0"c))) _
                     AndAlso "2".Equals(NullReplace.NStr(shoyoInfoDataForPrint.Tables(0).Rows(index)("SHIKYUTITLEPRINT" + NullReplace.NStr(i).PadLeft(2, "0"c)))) Then
                    ' An amount read as 0 whose print flag is "2" becomes DBNull, so the report
                    ' shows a blank instead of zero; any other combination is left alone.
                    shoyoInfoDataForPrint.Tables(0).Rows(index)(COLUMN_SHIKYU + NullReplace.NStr(i).PadLeft(2, "0"c)) = System.DBNull.Value
                End If
            Next

            For i As Integer = 1 To 5
                ' Same rule for deduction columns KOJO01 to KOJO05 with their KOJOTITLEPRINT
                ' flags.
                If 0 = NullReplace.NInt(shoyoInfoDataForPrint.Tables(0).Rows(index)(COLUMN_KOJO + NullReplace.NStr(i).PadLeft(2, "0"c))) _
                     AndAlso "2".Equals(NullReplace.NStr(shoyoInfoDataForPrint.Tables(0).Rows(index)("KOJOTITLEPRINT" + NullReplace.NStr(i).PadLeft(2, "0"c)))) Then
                    shoyoInfoDataForPrint.Tables(0).Rows(index)(COLUMN_KOJO + NullReplace.NStr(i).PadLeft(2, "0"c)) = System.DBNull.Value
                End If
            Next

            For i As Integer = 1 To 2
                ' Same rule for SONOTA01 and SONOTA02 with their SONOTATITLEPRINT flags.
                If 0 = NullReplace.NInt(shoyoInfoDataForPrint.Tables(0).Rows(index)(COLUMN_SONOTA + NullReplace.NStr(i).PadLeft(2, "0"c))) _
                     AndAlso "2".Equals(NullReplace.NStr(shoyoInfoDataForPrint.Tables(0).Rows(index)("SONOTATITLEPRINT" + NullReplace.NStr(i).PadLeft(2, "0"c)))) Then
                    shoyoInfoDataForPrint.Tables(0).Rows(index)(COLUMN_SONOTA + NullReplace.NStr(i).PadLeft(2, "0"c)) = System.DBNull.Value
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' 出力解析情報を表示する
    ''' </summary>
    Private Sub SetOutputStyleInfo()

        Dim gwShoyoListOut As New NkyShoyoListOutPutBussinessLogicGW

        paramList.Remove(ACTIONKBN)
        ' The same ActionKbn 1 call as on load, but only the style dataset is taken; the payment
        ' round combo is not rebuilt.
        paramList.Add(ACTIONKBN, 1)

        shoyoListOutPutResultData = gwShoyoListOut.GetData(UserContext, paramList, Nothing)
        outputStyleData = shoyoListOutPutResultData.NkyOutputStyleData

        '出力解析クリア
        lblSyukeiTani.Text = String.Empty
        lblKomoku.Text = String.Empty
        lblTaniGai.Text = String.Empty
        lblGokeigyu.Text = String.Empty

        Dim sortSou As String = "OutputStyleType = 1"
        Dim strOrderBySou As String = "OutputStyleCode ASC"
        Dim rowResultsSou As DataRow() = outputStyleData.M_NkyOutputStyle.Select(sortSou, strOrderBySou)
        Dim data_Sou As NkyOutputStyleData.M_NkyOutputStyleRow() = DirectCast(DirectCast(rowResultsSou, Array), NkyOutputStyleData.M_NkyOutputStyleRow())

        If data_Sou.Length <> 0 Then
            For index As Integer = 0 To data_Sou.Length - 1
                Dim code As String = NullReplace.NStr(data_Sou(index).NOutputStyleCode).TrimEnd

                If code = "009" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("なし")
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("事業所")
                    ElseIf "2".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("部課")
                    ElseIf "3".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("雇用区分")
                    ElseIf "4".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblSyukeiTani.Text = ("雇用区分・部課")
                    End If
                ElseIf code = "010" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblKomoku.Text = ("しない")
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblKomoku.Text = ("する")
                    End If

                ElseIf code = "011" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblTaniGai.Text = ("しない")
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblTaniGai.Text = ("する")
                    End If

                ElseIf code = "012" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblGokeigyu.Text = ("しない")
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        lblGokeigyu.Text = ("する")
                    End If
                ElseIf code = "019" Then
                    If "0".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        layoutType = "0"
                    ElseIf "1".Equals(NullReplace.NStr(data_Sou(index).NOutputStyleKbn).TrimEnd) Then
                        layoutType = "1"
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' 支給回変更時、社員一覧を再表示する
    ''' </summary>
    Private Sub cboShikyuKai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShikyuKai.SelectedIndexChanged
        Try
            ' Cleared so the individual-selection check below is gated off here; F9 sets it True
            ' instead.
            checkFlg = False
            YobidasuMotoFormID = "frmNkyShoyoListOutput"
            YobidasuMotoType = "6"
            ' Updates ShikyuKai from the newly selected round before any validation can exit.
            ShikyuKai = NullReplace.NInt(GetTai())

            '指示選択がformの場合
            If NullReplace.NStr(cboOuputShiji.SelectedItem.Value).Equals("1") Then
                'Formの参照整合チェック
                If Not ValidatedFormCode() = True Then Exit Sub
            End If

            '指示選択が個別の場合	
            If checkFlg AndAlso NullReplace.NStr(cboOuputShiji.SelectedItem.Value).Equals("2") Then
                If Not ValidatedLstSentaku() = True Then Exit Sub
            End If

            '支給回
            If cboShikyuKai.DisplayText = "" Then
                Call UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            Dim gwShoyoListOut As New NkyShoyoListOutPutBussinessLogicGW

            paramList.Remove(ACTIONKBN)
            ' ActionKbn 4 refetches the payment date rows for the new round.
            paramList.Add(ACTIONKBN, 4)

            '支給回が変更されるたびに、新しい支給回データを取得
            shoyoListOutPutResultData = gwShoyoListOut.GetData(UserContext, paramList, Nothing)
            shoyoShikyubiData = shoyoListOutPutResultData.NkyShoyoShikyubiData

            ' Same filter as F9; if the round has no regular row, rowResults(0) throws and the
            ' Catch reports it.
            Dim sort As String = String.Concat(" Tsuki = 0 AND Kai = ", GetTai(), " AND ShikyuKbnID = 0 ")

            Dim rowResults As DataRow() = shoyoShikyubiData.Tables(0).Select(sort)
            Dim shoShikyubi As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow() = DirectCast(DirectCast(rowResults, Array), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
            Dim shikyubiValue As String = NullReplace.NStr(rowResults(0)(CONST_SHIKYUBI))

            'yyyy/MM/ddの場合、"/"を消す。
            shikyubi = shikyubiValue.Replace("/", String.Empty)

            ' Sets the item master fields and returns the heading table; here the table is only
            ' fetched and not checked.
            Dim titleTables As DataSet = GetTitleData()

            paramList.Remove(CONST_SHIKYUBI)
            paramList.Add(CONST_SHIKYUBI, shikyubi)

            Dim sortKey As Integer = 0

            '集計単位
            If ("なし").Equals(lblSyukeiTani.Text) OrElse ("部課").Equals(lblSyukeiTani.Text) Then
                sortKey = 1
            ElseIf ("事業所").Equals(lblSyukeiTani.Text) Then
                sortKey = 2
            ElseIf ("雇用区分").Equals(lblSyukeiTani.Text) Then
                sortKey = 3
            ElseIf ("雇用区分・部課").Equals(lblSyukeiTani.Text) Then
                sortKey = 4
            End If

            paramList.Remove(ACTIONKBN)
            ' ActionKbn 5 fetches the print rows, which here are used to fill the employee grid.
            paramList.Add(ACTIONKBN, 5)

            paramList.Remove([SORT_KEY])
            paramList.Add([SORT_KEY], sortKey)

            paramList.Remove(KAI)
            paramList.Add(KAI, GetTai())

            Dim objShoyoListOutPut As New NkyShoyoListOutputCustomInfo()
            objShoyoListOutPut.LocalGetuValue = GetTai()

            ' SyukeiTaniValue uses the same label-to-number mapping as F9.
            If ("なし").Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("0")
            ElseIf ("事業所").Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("1")
            ElseIf ("部課").Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("2")
            ElseIf ("雇用区分").Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("3")
            ElseIf ("雇用区分・部課").Equals(lblSyukeiTani.Text) Then
                objShoyoListOutPut.SyukeiTaniValue = NullReplace.NInt("4")
            End If

            If ("しない").Equals(lblKomoku.Text) Then
                objShoyoListOutPut.SyukeiKomokuOutputFlgValue = NullReplace.NInt("0")
            ElseIf ("する").Equals(lblKomoku.Text) Then
                objShoyoListOutPut.SyukeiKomokuOutputFlgValue = NullReplace.NInt("1")
            End If


            If ("しない").Equals(lblTaniGai.Text) Then
                objShoyoListOutPut.SyukeiTaniPageFlgValue = NullReplace.NInt("0")
            ElseIf ("する").Equals(lblTaniGai.Text) Then
                objShoyoListOutPut.SyukeiTaniPageFlgValue = NullReplace.NInt("1")
            End If


            If ("しない").Equals(lblGokeigyu.Text) Then
                objShoyoListOutPut.SumAmikakeiFlgValue = NullReplace.NInt("0")
            ElseIf ("する").Equals(lblGokeigyu.Text) Then
                objShoyoListOutPut.SumAmikakeiFlgValue = NullReplace.NInt("1")
            End If
            '別選択区分
            objShoyoListOutPut.Kobetsu = NullReplace.NStr(cboOuputShiji.SelectedItem.Value)
            '事業所From
            objShoyoListOutPut.JigyoshoFrom = cboJigyoshoCodeFrom.Text
            '事業所To
            objShoyoListOutPut.JigyoshoTo = cboJigyoshoCodeTo.Text
            '部課Form
            objShoyoListOutPut.BukaCodeFrom = cboBukaCodeFrom.Text
            '部課To
            objShoyoListOutPut.BukaCodeTo = cboBukaCodeTo.Text
            '社員
            objShoyoListOutPut.ShainFrom = cboShainCodeFrom.Text
            '社員
            objShoyoListOutPut.ShainTo = cboShainCodeTo.Text
            ' Employees already chosen individually are sent before lstSentaku is cleared below.
            objShoyoListOutPut.SelectList = GetKanriID

            ' 賞与一覧表出力データを取得する
            shoyoListOutPutResultData = gwShoyoListOut.GetData(UserContext, paramList, objShoyoListOutPut)
            shoyoInfoDataForPrint = shoyoListOutPutResultData.ShoyoInfoDataForPrint
            '旧データを削除する
            shtShain.Redraw = False
            ' Clears every cell in the sheet before new rows are written.
            shtShain.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, shtShain.MaxColumns - 1, shtShain.MaxRows - 1), CType(1, GrapeCity.Win.ElTabelle.DataTransferMode)) 'Cell全部のFormatとData Delete
            Dim i As Integer
            ' Resets the background of the code and name columns, which selection leaves colored.
            For i = 0 To shtShain.MaxRows - 1
                shtShain.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.White) '選択するとGrayをWhiteを変換
                shtShain.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.White) '選択するとGrayをWhiteを変換
            Next
            lstSentaku.Items.Clear() '個別選択List All Delete
            ' The sheet always keeps at least 8 rows, even when there is no data.
            shtShain.MaxRows = 8 '個別選択初期値８をNewCreate
            shtShain.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0) '選択枠の最初に戻る

            '対象データなし
            Dim reportTableCount As Integer = shoyoInfoDataForPrint.Tables(0).Rows.Count
            ' With no rows the grid stays cleared at 8 rows; Finally still restores redraw.
            If reportTableCount = 0 Then
                Exit Sub
            End If

            ' 読み込んだ賞与一覧表のデータ加工
            EditDataSet()
            ' Fewer than 8 rows keeps 8 lines; 8 or more grows the sheet to the row count. For
            ' example, 12 rows give MaxRows 12 and format copies for rows 8 to 11.
            If reportTableCount < 8 Then
                '8行表示されている場合、最大行数を8に設定
                shtShain.MaxRows = 8
            Else
                '8行以外の場合、現在のデータの合計数まで、MaxrowsをSET
                shtShain.MaxRows = reportTableCount

                'データ数　≧　８：データ一覧のformat設定（style）を変更
                For i = 8 To shtShain.MaxRows - 1
                    '選択リストの上にあるデータのFormat＆Data を選択リストのBottomにCOPY AND PASTE 
                    shtShain.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 0, shtShain.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, i), CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))
                    ' Each added row gets the format of the top rows and the height of row 0.
                    shtShain.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, shtShain.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, i), CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))
                    shtShain.Rows(i).Height = shtShain.Rows(0).Height 'Row Heightの設定
                Next
                '参照情報内容設定

                shtShain.Controller.InitSheet()

            End If
            If reportTableCount > 0 Then
                '読み込んだデータ数だけループ開始  
                For i = 0 To reportTableCount - 1
                    Dim dr As DataRow
                    dr = shoyoInfoDataForPrint.Tables(0).Rows(i)
                    shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), dr.Item("SHAINCODE")) '一つportionに読み込んだ社員コードのデータを入る
                    shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), dr.Item("SHAINMEI")) '一つportionに読み込んだ社員名のデータを入る
                    shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), dr.Item("KanriID")) '一つportionに読み込んだ管理IDを入る
                    dr = Nothing
                Next
            End If
            ' Refreshes the grid after the reload; it runs before the sheet moves the cursor into
            ' a cell.
            SetShainListGrid() '参照情報の影リーダ設定（リロード）

            ' Puts the active cell, reset to the top-left earlier, into edit entry.
            shtShain.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtShain.Redraw = True
        End Try
    End Sub

End Class
