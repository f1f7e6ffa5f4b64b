' Shows a screen for choosing a calculation start year-month and printing the calculation and
' monthly-change list for it. On load, values passed in a NkySanteiOutputDataHolder take priority;
' without a holder the form takes the exclusion lock itself and releases it on close. InitPage
' fills the month combo from the basic-info and output-style data fetched by the gateway, then
' selects the initial month, sort order and report kind. Changing the month converts the combo
' label to a YYYYMM number and refreshes the employee grid. F9 fetches rows for the month, and
' editDataSetByGamen narrows and sorts them to match the screen inputs before they are sent to the
' report. F6 edits the print style and, on Cancel, rereads the sort order.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 算定月変一覧表出力画面クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.3.0")> _
Partial Public Class frmSanteiGeppenOutput
    Inherits frmNkyOutputBase

#Region "フィールド"
    '''<summary>ALLラベル用定数 </summary>
    Const STR_ALL As String = "すべて"
    '''<summary>月支給分ラベル用定数 </summary>
    Const STR_GETUBUN As String = "月支給分"
    '''<summary>月ラベル用定数</summary>
    Const STR_GETU As String = "月"
    '''<summary>日支給ラベル用定数 </summary>
    Const STR_HISHIKYU As String = "日支給"
    '''<summary>全角スペース </summary>
    Const STR_SPACE As String = "　"
    '''<summary>範囲指定用スペース </summary>
    Const STR_BY_RANGE As String = "範囲指定"
    '''<summary>個別指定用スペース </summary>
    Const STR_BY_PERSON As String = "個別指定"

    Const STR_CONMA As String = ","
    '''<summary>引用符 </summary>
    Const STR_INYOUFU As String = "'"
    '''<summary>括弧（左）</summary>
    Const STR_KAKO_LEFT As String = "("
    '''<summary>括弧（右）</summary>
    Const STR_KAKO_RIGHT As String = ")"
    '''<summary>平成 </summary>
    Const STR_HEISEI As String = "平成"
    '''<summary>引数用（入力可能）</summary>
    Const INPUT_FLG_TRUE As Boolean = True

    '''<summary>支給控除項目属性コード:手当</summary>
    Const SHIKYUU_KOUMOKU_ZOKUSEI_CODE_002 As String = "002"
#End Region
#Region "プロパティ"

    '''<summary>遷移元から受渡されたデータホルダー </summary>
    Private m_SanteiOutputDataHolder As NkySanteiOutputDataHolder

    '''<summary>算定月変一覧表出力データ  </summary>
    Private m_NkySanteiGeppenOutputResultData As NkySanteiGeppenOutputResultData

    ''' <summary>
    ''' Output style rows, read in Load and again after an F6 cancel; InitPage and F6 take the sort
    ''' order (OutputStyleKbn) from the first row for style code 014 that is valid on the business
    ''' date.
    ''' </summary>
    Private m_NkyOutputStyleData As New DataSet

    ''' <summary>
    ''' Report rows: F9 fills this from GetData, then editDataSetByGamen replaces its tables with a
    ''' single filtered, sorted table, which checkResult counts and the print data copies.
    ''' </summary>
    Private m_SanteiGeppenOutputDataForPrint As New DataSet
#End Region

    ''' <summary>
    ''' Basic info rows read once in Load; InitPage reads ShahoSaishinKaishiYm from them when no
    ''' data holder supplies a start month.
    ''' </summary>
    Private m_NkyBasicInfoData As New DataSet

    '''<summary>ビジネスロジックGW </summary>
    Private gw As New NkySanteiGeppenOutputBusinessLogicGW()

    '''<summary>データホルダー有の初期表示月（遷移元画面からの受渡し項目） </summary>
    Private p_InitMonth As String
    '''<summary> データホルダー有の出力順(帳票出力時)（遷移元画面からの受渡し項目）</summary>
    Private p_PrintJimusyo As String
    '''<summary>データホルダー有の出力帳票 （遷移元画面からの受渡し項目）  </summary>
    Private p_PrintTyouhou As String

    '''<summary>初期表示月 </summary>
    Private m_InitMonth As String
    '''<summary>出力順(ソート順(帳票出力時))  </summary>
    Private m_PrintJimusyo As String
    '''<summary>出力帳票 </summary>
    Private m_PrintTyouhou As String

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        ' この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub

#End Region

    '''<summary>
    '''ロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmSanteiGeppenOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'プログレスを表示
        Dim progress As New JalnorexProgressDialog
        Try
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progress.Show(Me)

            ' With no holder the screen registers the exclusion lock itself; with one it only
            ' copies the start month, sort order and report choice into the p_ fields that
            ' InitPage prefers. Both gateway reads below must come before InitPage, which selects
            ' rows from both datasets.
            m_SanteiOutputDataHolder = DirectCast(DataHolder, NkySanteiOutputDataHolder)
            If m_SanteiOutputDataHolder Is Nothing Then
                ExclusionRegist()
            Else
                '遷移元から受渡されたデータホルダーが有の場合
                '初期表示月設定(データホルダー有)）
                p_InitMonth = m_SanteiOutputDataHolder.SanteiKaishiYm
                '出力順(ソート順(帳票出力時)設定(データホルダー有)）
                p_PrintJimusyo = m_SanteiOutputDataHolder.OutputSortJigyosyo
                '出力帳票設定(データホルダー有)）
                p_PrintTyouhou = m_SanteiOutputDataHolder.OutputSelect
            End If

            '基本情報の取得
            m_NkyBasicInfoData = gw.GetBasicInfoData(UserContext)

            '出力様式データの取得
            m_NkyOutputStyleData = gw.GetOutputStyleData(UserContext)
            '画面の初期化
            InitPage()
            '印刷のみ対象の設定
            Me.GetReportList(New String() {"NkySanteiGeppen"})

            '呼出し元の設定
            YobidasuMotoFormID = "frmSanteiGeppenOutput"
            ' These settings and SanteiStartTsuki are set only after InitPage has filled and
            ' selected cboKaishiym, because ChrKaishiYM parses the label text shown there; the
            ' combo change handler repeats the same steps.
            YobidasuMotoType = "8"

            '算定開始年月の設定
            SanteiStartTsuki = ChrKaishiYM(cboKaishiym.Text)

            '画面に表示されている社員一覧を設定
            Me.SetShainListGrid()

            ' The progress dialog is closed both here and in Catch, so a failure while loading
            ' does not leave it open.
            progress.Close()
            progress.Dispose()

        Catch ex As Exception
            progress.Close()
            progress.Dispose()
            '例外処理
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 算定開始日付コンボにて選択値が変更された場合に発生するイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub cboSanteiKaishiYm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboKaishiym.SelectedIndexChanged

        '呼出し元の設定
        YobidasuMotoFormID = "frmSanteiGeppenOutput"
        ' Same steps as the end of Load, so the grid always matches the start month now shown in
        ' the combo.
        YobidasuMotoType = "8"

        '算定開始年月の設定
        SanteiStartTsuki = ChrKaishiYM(cboKaishiym.Text)
        '画面に表示されている社員一覧を設定
        Me.SetShainListGrid()
    End Sub

    '''<summary>
    ''' F6キー押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmSanteiGeppenOutput_F6KeyDown() Handles MyBase.F6KeyDown

        Try
            Dim formPrintStyleEntry As frmNkyPrintStyleEntry

            formPrintStyleEntry = New frmNkyPrintStyleEntry()

            ' Opens the print style entry dialog modally; its result decides whether the sort
            ' order is reread.
            Dim ret As DialogResult = FormController.Instance.ShowDialog( _
                formPrintStyleEntry, Me, Nothing)

            ' Only Cancel leads to rereading the output styles and replacing m_PrintJimusyo; any
            ' other result keeps the current sort order.
            If ret = DialogResult.Cancel Then
                '更新前の出力様式を再取得
                Dim nkyBuss As New NkySanteiGeppenOutputBusinessLogicGW
                ' The filter below turns the business date into text by removing the slashes from
                ' its short date string and compares it as a string with StartYmd and EndYmd,
                ' restricted to this office and NaibuID.
                Me.m_NkyOutputStyleData = nkyBuss.GetOutputStyleData(UserContext)

                '出力様式の取得
                Dim strSelect As String = "OutputStyleCode = 014 AND '" & NStr(UserContext.GyomuDate.ToShortDateString.Replace("/", "")) _
                & "' >= StartYmd AND '" & Me.UserContext.GyomuDate.ToShortDateString.Replace("/", "") _
                 & "' <= EndYmd AND JimushoID = '" & DirectCast(UserContext, UserContextData).JimushoID _
                 & "' AND NaibuID = " & NStr(DirectCast(UserContext, UserContextData).Komonsaki.NaibuID)

                Dim strSort_Desc As String = "OutputStyleCode ASC"
                'ユーザーID及び月を条件としレコードセットからデータ取得
                Dim rows As DataRow() = Me.m_NkyOutputStyleData.Tables(0).Select(strSelect, strSort_Desc)

                ' If no row matches, rows(0) throws, the Catch shows the exception and
                ' m_PrintJimusyo keeps its previous value.
                Me.m_PrintJimusyo = rows(0)("OutputStyleKbn").ToString
            End If
            formPrintStyleEntry.Dispose()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '''<summary>
    ''' F9キー押下時処理
    ''' </summary>
    Private Sub frmSanteiGeppenOutput_F9KeyDown() Handles MyBase.F9KeyDown

        Dim progress As New JalnorexProgressDialog
        Try
            '処理中ダイアログの表示
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progress.Show(Me)

            '印刷対象のデータを取得

            Dim strWhere As String
            ' When nothing is selected the first entry's value is used, so the query still names a
            ' month; values are the YYYYMM integers built in InitPage, e.g. 202004.
            If Me.cboKaishiym.SelectedIndex = -1 Then
                strWhere = NStr(Me.cboKaishiym.Items(Me.cboKaishiym.SelectedIndex + 1).Value)
            Else
                strWhere = NStr(Me.cboKaishiym.Items(Me.cboKaishiym.SelectedIndex).Value)
            End If

            ' A non-empty month becomes an extra condition such as " And SanteiKaishiYm = 202004",
            ' which GetData receives as its where fragment.
            If Not IsDBNull(strWhere) And Not strWhere = String.Empty Then
                strWhere = " And SanteiKaishiYm = " & strWhere
            End If

            ' Fresh rows are fetched on every F9, so filtering from an earlier print does not
            ' carry over.
            Me.m_SanteiGeppenOutputDataForPrint = Me.gw.GetData(Me.UserContext, strWhere)

            'データを画面入力状況と同じに変更
            editDataSetByGamen()

            '帳票印刷データの存在チェック
            If Me.checkResult() <> True Then
                UIUtil.ShowMessage(Me.UserContext, _
                                   "ID_Err_NotPrintData", "", "", "", "", "", "")
                ' Leaving here still runs Finally, which closes the progress dialog that is still
                ' open.
                Exit Sub
            End If

            'CustomInfoDatatable作成
            Dim ptCustomInfoDt As DataTable
            ' One-row table carrying the sort order and the month condition next to the detail
            ' table in the print data set.
            ptCustomInfoDt = New DataTable("CustomInfo")

            Dim clPrintJimusyoClmn As New DataColumn("PrintJimusyo", GetType(String))
            ptCustomInfoDt.Columns.Add(clPrintJimusyoClmn)
            Dim clSanteiKaishiYmClmn As New DataColumn("SanteiKaishiYm", GetType(String))
            ptCustomInfoDt.Columns.Add(clSanteiKaishiYmClmn)

            Dim ptCustomInfoNewrow As DataRow = ptCustomInfoDt.NewRow

            ptCustomInfoNewrow("PrintJimusyo") = Me.m_PrintJimusyo
            ' Holds the same strWhere string that was passed to GetData.
            ptCustomInfoNewrow("SanteiKaishiYm") = strWhere

            ptCustomInfoDt.Rows.Add(ptCustomInfoNewrow)

            Dim printDs As New DataSet()
            ' A copy is added because a DataTable can belong to only one DataSet, and the original
            ' is still owned by the print field.
            printDs.Tables.Add(Me.m_SanteiGeppenOutputDataForPrint.Tables(0).Copy)
            printDs.Tables.Add(ptCustomInfoDt)

            Dim pt As PrintShijiDataInfo
            pt = New PrintShijiDataInfo

            '詳細データ
            pt.Add("NkySanteiGeppenEdit", printDs, Nothing)

            '処理中ダイアログを閉じる
            progress.Close()
            progress.Dispose()
            ' Clearing the reference keeps Finally from closing the dialog a second time once
            ' printing has started.
            progress = Nothing

            '印刷処理の開始
            MyBase.ReportStartCallingAuto(pt)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not progress Is Nothing Then
                progress.Close()
                progress.Dispose()
                progress = Nothing
            End If
        End Try
    End Sub

    Public Sub frmSanteiGeppenOutput_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' 排他エラーの場合は、排他解除をしない
            If Me.IsExclusionError Then
                ' Exit Sub still runs Finally, which checks IsExclusionError again, so nothing is
                ' released after an exclusion error.
                Exit Sub
            End If
        Catch ex As Exception
            '例外処理
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' The lock is released only when the close is not cancelled, there was no exclusion
            ' error and no data holder was passed, which is the same no-holder case in which Load
            ' registered it.
            If e.Cancel = False AndAlso Not Me.IsExclusionError Then
                If m_SanteiOutputDataHolder Is Nothing Then
                    ExclusionRelease()
                End If
            End If
        End Try
    End Sub

    '''<summary>
    ''' 画面の初期化
    ''' </summary>
    Private Sub InitPage()

        'データホルダーの初期表示月があればそれを優先（遷移元から受渡された値を優先）
        If Not IsDBNull(p_InitMonth) And Not p_InitMonth = String.Empty Then
            ' Start month priority: the holder's value, then ShahoSaishinKaishiYm from the basic
            ' info row valid on the business date, then the FromJigyoNendo year followed by "04".
            Me.m_InitMonth = p_InitMonth
        Else

            'データホルダーの初期表示月がなく単独表示の場合
            Dim strnendo_ As String = DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year.ToString() & "01"

            'ユーザーID及び月を条件とし
            Dim Tables As DataSet = Me.m_NkyBasicInfoData

            ' Matches the basic info row whose StartYmd–EndYmd range contains the slash-free
            ' business date, for this office and NaibuID.
            Dim where As String = NStr("'" & UserContext.GyomuDate.ToShortDateString.Replace("/", "")) _
                & "' >= StartYmd AND '" & UserContext.GyomuDate.ToShortDateString.Replace("/", "") _
                 & "' <= EndYmd AND JimushoID = '" & DirectCast(UserContext, UserContextData).JimushoID _
                 & "' AND NaibuID = " & NStr(DirectCast(UserContext, UserContextData).Komonsaki.NaibuID)

            'レコードセットからデータ取得
            Dim rows As DataRow() = Tables.Tables(0).Select(where)

            ' Indexing rows(0) assumes at least one row matches; otherwise the exception reaches
            ' the Catch in Load.
            Dim ShahoSaishinKaishiYm As String = rows(0)("ShahoSaishinKaishiYm").ToString

            If Not IsDBNull(ShahoSaishinKaishiYm) And Not ShahoSaishinKaishiYm = String.Empty Then
                Me.m_InitMonth = ShahoSaishinKaishiYm
            Else
                ' For example, a FromJigyoNendo in 2020 gives "202004".
                Me.m_InitMonth = DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year.ToString() & "04"
            End If

        End If

        'データホルダーの出力順（ソート順(帳票出力時）)があればそれを優先（　遷移元から受渡された値を優先）
        If Not IsDBNull(p_PrintJimusyo) And Not p_PrintJimusyo = String.Empty Then

            ' Sort order priority: the holder's value, then OutputStyleKbn from the first valid
            ' row of output style 014, chosen as in F6.
            Me.m_PrintJimusyo = p_PrintJimusyo

        Else

            'データホルダーの出力順（ソート順(帳票出力時）)がなく単独表示の場合
            Dim where_ As String = "OutputStyleCode = 014 AND '" & NStr(UserContext.GyomuDate.ToShortDateString.Replace("/", "")) _
                        & "' >= StartYmd AND '" & Me.UserContext.GyomuDate.ToShortDateString.Replace("/", "") _
                         & "' <= EndYmd AND JimushoID = '" & DirectCast(UserContext, UserContextData).JimushoID _
                         & "' AND NaibuID = " & NStr(DirectCast(UserContext, UserContextData).Komonsaki.NaibuID)

            Dim strSort_ As String = "OutputStyleCode ASC"
            'ユーザーID及び月を条件としレコードセットからデータ取得
            Dim rows_ As DataRow() = Me.m_NkyOutputStyleData.Tables(0).Select(where_, strSort_)

            Me.m_PrintJimusyo = rows_(0)("OutputStyleKbn").ToString

        End If

        'データホルダーの出力帳票があればそれを優先（　遷移元から受渡された値を優先）
        If Not IsDBNull(p_PrintJimusyo) And Not p_PrintTyouhou = String.Empty Then
            'データホルダーの出力帳票があれば
            Me.m_PrintTyouhou = p_PrintTyouhou
        Else
            ' "0" selects the 全員 option further down.
            Me.m_PrintTyouhou = "0"
        End If

        '年号を取得する
        Dim j_nendo_ As String
        Dim l_nendo_ As String
        If Me.m_InitMonth <> "" Then
            ' j_nendo_ is the year used for the January–October entries. Example with
            ' FromJigyoNendo year 2020: InitMonth "201910" gives 2019, which equals 2020−1, so
            ' j_nendo_ becomes "2020"; InitMonth "202007" gives "2020" directly. An empty
            ' InitMonth falls back to the FromJigyoNendo year.
            l_nendo_ = Me.m_InitMonth.Substring(0, 4).ToString


            If l_nendo_ = NullReplace.NStr(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year - 1) Then
                j_nendo_ = NullReplace.NStr(NullReplace.NInt(Me.m_InitMonth.Substring(0, 4)) + 1)
            Else
                j_nendo_ = Me.m_InitMonth.Substring(0, 4)

            End If
        Else
            j_nendo_ = DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year.ToString()
        End If


        'コンボの年号を設定する
        Me.cboKaishiym.Items.Clear()
        'コンボ用の新しいデータテーブル
        Dim myTable As New DataTable("myList")
        '年月格納用データカラム追加
        myTable.Columns.Add(New DataColumn("text", GetType(String)))
        ' Values are YYYYMM integers, the same form ChrKaishiYM returns.
        myTable.Columns.Add(New DataColumn("value", GetType(Integer)))
        Dim date_ni_ As DateUtil = New DateUtil
        '前年会計年度の10月～12月のコンボ設定
        Dim ir As Integer = 10
        ' October–December of the previous year fill indexes 0–2. Each value is built by
        ' concatenation, e.g. (2020−1) & 10 gives 201910. Each label shows the era and era year of
        ' FromJigyoNendo moved back one year and forward ir−1 months, followed by ir and 月.
        Do While ir <= 12
            Dim j As Integer = ir - 1
            Dim row As DataRow = myTable.NewRow
            row("text") = NStr(date_ni_.ToJapaneseEra(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.AddYears(-1).AddMonths(j)).Era) & RSetFormat(date_ni_.ToJapaneseEra(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.AddYears(-1).AddMonths(j)).Year, "##", 2) & "年" & NStr(ir) & "月"
            row("value") = NInt((NInt(j_nendo_) - 1) & NStr(ir))
            myTable.Rows.Add(row)
            ir = ir + 1
        Loop
        '会計年度の１月～10月のコンボ設定
        Dim ii_ As Integer = 1
        ' January–October of j_nendo_ fill indexes 3–12, giving 13 entries, with October appearing
        ' twice.
        Do While ii_ <= 10
            Dim row_ As DataRow = myTable.NewRow
            ' Months 1–9 get a "0" pad in the value (202001), and their label has a space after 年,
            ' which keeps the month in characters 5–6 where ChrKaishiYM reads it.
            If ii_ < 10 Then
                Dim j As Integer = ii_ - 1
                row_("text") = NStr(date_ni_.ToJapaneseEra(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.AddMonths(j)).Era) & RSetFormat(date_ni_.ToJapaneseEra(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.AddMonths(j)).Year, "##", 2) & "年 " & NStr(ii_) & "月"
                row_("value") = NInt(j_nendo_ & "0" & NStr(ii_))
                myTable.Rows.Add(row_)
            Else
                Dim j As Integer = ii_ - 1
                row_("text") = NStr(date_ni_.ToJapaneseEra(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.AddMonths(j)).Era) & RSetFormat(date_ni_.ToJapaneseEra(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.AddMonths(j)).Year, "##", 2) & "年" & NStr(ii_) & "月"
                ' October needs no padding: "2020" & "10" gives 202010.
                row_("value") = NInt(j_nendo_ & NStr(ii_))
                myTable.Rows.Add(row_)
            End If
            ii_ = ii_ + 1
        Loop
        '開始年月コンボの読み込み
        Me.cboKaishiym.DisplayMember = "text"
        Me.cboKaishiym.ValueMember = "value"
        ' Binding comes after all rows are added, and the initial selection below is made only
        ' after binding.
        Me.cboKaishiym.DataSource = myTable
        '年度の初期表示月
        If Me.m_InitMonth.Substring(4) = "10" Then
            '初期月が１ｏ月
            If NullReplace.NInt(Me.m_InitMonth.Substring(0, 4)) < NullReplace.NInt(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year) Then
                Me.cboKaishiym.SelectedIndex = 0
            Else
                Me.cboKaishiym.SelectedIndex = 12
            End If
        Else
            Dim ib As Integer = 10
            '前年会計年度の10月～12月のコンボ設定
            Do While ib <= 12
                If NullReplace.NInt(Me.m_InitMonth.Substring(4)) = ib Then
                    ' Month 11 maps to index 1 and month 12 to index 2; October never reaches this
                    ' loop.
                    Me.cboKaishiym.SelectedIndex = ib - 10
                End If
                ib = ib + 1
            Loop

            Dim ibb As Integer = 1
            '会計年度の1月～10月のコンボ設定
            Do While ibb <= 10
                If NullReplace.NInt(Me.m_InitMonth.Substring(4)) = ibb Then
                    ' Month n maps to index n+2, e.g. "202007" selects index 9, the July entry.
                    ' Only the month part is compared here.
                    Me.cboKaishiym.SelectedIndex = ibb + 2
                End If
                ibb = ibb + 1
            Loop
        End If

        '出力帳票の設定
        If Me.m_PrintTyouhou.Equals("1") Then
            '算定の場合
            Me.optSyuturyokuTyouhyou1.Checked = True
        ElseIf Me.m_PrintTyouhou.Equals("2") Then
            '月変の場合
            Me.optSyuturyokuTyouhyou2.Checked = True
        Else
            '全員の場合
            Me.optSyuturyokuTyouhyou0.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' 取得したデータを画面入力状況と同じに変更
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub editDataSetByGamen()

        Dim whereBuilder As New System.Text.StringBuilder

        Dim DetaRows_() As DataRow '条件に沿ったデータRow

        '並び順指定
        Dim strSort_Desc As String
        ' "1" sorts by JigyoshoCode first; any other non-empty value sorts by IntKenpoCode,
        ' BukaCode, ShainCode.
        If Not IsDBNull(m_PrintJimusyo) And Not m_PrintJimusyo = String.Empty Then
            If m_PrintJimusyo.Equals("1") Then '施設順

                strSort_Desc = "JigyoshoCode ASC, IntKenpoCode ASC, BukaCode ASC, ShainCode ASC"
            Else
                '部署順
                strSort_Desc = "IntKenpoCode ASC, BukaCode ASC, ShainCode ASC"
            End If
        End If

        ' The constant true condition lets every optional condition below start with AND.
        whereBuilder.Append(" 1=1")

        '-----範囲指定
        '事業所CD
        If STR_BY_RANGE.Equals(Me.cboOuputShiji.DisplayText) AndAlso _
           Not String.Empty.Equals(Trim(Me.cboJigyoshoCodeFrom.DisplayText)) Then
            ' Range conditions apply only while cboOuputShiji shows 範囲指定, and each bound only when
            ' its combo text is not blank. JigyoshoCode is compared unquoted, while BukaCode and
            ' ShainCode are quoted and so compared as strings.
            whereBuilder.Append(" AND JigyoshoCode >= " + Me.cboJigyoshoCodeFrom.DBValue.ToString)
        End If
        If STR_BY_RANGE.Equals(Me.cboOuputShiji.DisplayText) AndAlso _
           Not String.Empty.Equals(Trim(Me.cboJigyoshoCodeTo.DisplayText)) Then
            whereBuilder.Append(" AND JigyoshoCode <= " + Me.cboJigyoshoCodeTo.DBValue.ToString)
        End If

        '部署CD
        If STR_BY_RANGE.Equals(Me.cboOuputShiji.DisplayText) AndAlso _
           Not String.Empty.Equals(Trim(Me.cboBukaCodeFrom.DisplayText)) Then
            whereBuilder.Append(" AND BukaCode >= '" + Me.cboBukaCodeFrom.DBValue.ToString + "'")
        End If
        If STR_BY_RANGE.Equals(Me.cboOuputShiji.DisplayText) AndAlso _
           Not String.Empty.Equals(Trim(Me.cboBukaCodeTo.DisplayText)) Then
            whereBuilder.Append(" AND BukaCode <= '" + Me.cboBukaCodeTo.DBValue.ToString + "'")
        End If

        '社員CD
        If STR_BY_RANGE.Equals(Me.cboOuputShiji.DisplayText) AndAlso _
           Not String.Empty.Equals(Trim(Me.cboShainCodeFrom.DisplayText)) Then
            whereBuilder.Append(" AND ShainCode >= '" + Me.cboShainCodeFrom.DBValue.ToString + "'")
        End If
        If STR_BY_RANGE.Equals(Me.cboOuputShiji.DisplayText) AndAlso _
           Not String.Empty.Equals(Trim(Me.cboShainCodeTo.DisplayText)) Then
            whereBuilder.Append(" AND ShainCode <= '" + Me.cboShainCodeTo.DBValue.ToString + "'")
        End If

        '-----個別指定時
        If STR_BY_PERSON.Equals(Me.cboOuputShiji.DisplayText) Then

            ' An empty selection clears the rows and returns before the rebuild, so checkResult
            ' sees zero rows and F9 shows ID_Err_NotPrintData.
            If Me.lstSentaku.Items.Count = 0 Then
                '明示的にゼロ件にする
                Me.m_SanteiGeppenOutputDataForPrint.Tables(0).Clear()
                Exit Sub
            End If

            ' Limits rows to the KanriID values of the selected people, e.g. " AND KanriID IN
            ' (12,34)".
            whereBuilder.Append(" AND KanriID IN " + getSentakuListSqlStr())
        End If

        '作業テーブル(型だけ作る)
        Dim registBuffDt As New DataTable
        '作業テーブルに print用dtの構造をコピー
        registBuffDt = Me.m_SanteiGeppenOutputDataForPrint.Tables(0).Clone()

        ' Select applies the filter and sort to the rows returned by GetData. The schema-only
        ' clone above receives the kept rows and then replaces every table in the print data set.
        DetaRows_ = Me.m_SanteiGeppenOutputDataForPrint.Tables(0).Select(whereBuilder.ToString, strSort_Desc)


        Dim k As Integer = 0
        Dim m As Integer = 0

        ' 出力帳票用データセットの該当行を作業用テーブルにコピーする。
        For k = 0 To DetaRows_.Length - 1
            '該当行を取得
            m = NInt(DetaRows_(k).Item("SanteiKbn"))
            ' 全員 keeps every row, 算定 keeps SanteiKbn 0 and 月変 keeps SanteiKbn 1. m_PrintTyouhou is
            ' set to the checked option whenever a row is kept.
            If Me.optSyuturyokuTyouhyou0.Checked Then '条件が全員
                registBuffDt.ImportRow(DetaRows_(k))
                Me.m_PrintTyouhou = "0"
            End If
            If Me.optSyuturyokuTyouhyou1.Checked And NStr(m) = "0" Then '条件が算定
                registBuffDt.ImportRow(DetaRows_(k))
                Me.m_PrintTyouhou = "1"
            End If
            If Me.optSyuturyokuTyouhyou2.Checked And NStr(m) = "1" Then '条件が月変
                registBuffDt.ImportRow(DetaRows_(k))
                Me.m_PrintTyouhou = "2"
            End If
        Next

        'データセットのクリア
        Me.m_SanteiGeppenOutputDataForPrint.Tables.Clear()
        'データセットに作業用の更新作成テーブルをコピー
        Me.m_SanteiGeppenOutputDataForPrint.Tables.Add(registBuffDt)
    End Sub

    ''' <summary>
    ''' 選択リストをSQL(IN句)に変換
    ''' </summary>
    ''' <returns>SQL(IN句)</returns>
    ''' <remarks></remarks>
    Private Function getSentakuListSqlStr() As String

        ' For items 12 and 34 this builds ",12,34", and Substring(1) drops the leading comma to
        ' give "(12,34)". Callers must have at least one item, because Substring(1) throws on an
        ' empty string. Convert.ToInt32 admits only integer values into the list.
        Dim stringBuilder As New System.Text.StringBuilder
        For i As Integer = 0 To Me.lstSentaku.Items.Count - 1
            stringBuilder.Append("," & Convert.ToInt32(Me.lstSentaku.Items(i).Value))
        Next

        Return "(" & stringBuilder.ToString.Substring(1) & ")"

    End Function

    ''' <summary>
    ''' 帳票印刷データの存在チェック
    ''' </summary>
    ''' <returns>データが存在する場合True</returns>
    ''' <remarks></remarks>
    Private Function checkResult() As Boolean
        ' Counts Tables(0), which after editDataSetByGamen is the filtered table.
        Dim s As Integer = m_SanteiGeppenOutputDataForPrint.Tables(0).Rows.Count
        If s = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' 和暦を数値型の算定開始年月（YYYYMM形式）に変換して返す
    ''' </summary>
    ''' <param name="wareki">和暦文字列</param>
    ''' <returns>数値型算定開始年月（YYYYMM形式）</returns>
    ''' <remarks></remarks>
    Private Function ChrKaishiYM(ByVal wareki As String) As Integer

        Dim work As String

        Dim du As New DateUtil
        ' Keeps 4 as the era number when the first two characters match no era name in DateUtil's
        ' era collection.
        Dim GengoCode As Integer = 4
        Dim txtGengo As String = Nothing
        ' The label is read as characters 0–1 for the era name, 2–3 for the era year and 5–6 for
        ' the month.
        txtGengo = wareki.Substring(0, 2)
        wareki.Replace(Space(1), "0")

        For i As Integer = 0 To du.JapaneseEraInfoCollectionCount - 1
            If du.JapaneseEraInfoCollectionInfo(i).Name = txtGengo Then
                GengoCode = du.JapaneseEraInfoCollectionInfo(i).EraNumber
                Exit For
            End If
        Next

        ' Converts to a date on day 1, removes the slashes from its string form and keeps the
        ' first six characters as YYYYMM, e.g. 202004, which matches the combo values.
        work = NullReplace.NStr(du.ToChristianEra(GengoCode, NullReplace.NInt(wareki.Substring(2, 2)), NullReplace.NInt(wareki.Substring(5, 2)), 1)).Replace("/", "")

        Return NullReplace.NInt(work.Substring(0, 6))
    End Function

End Class
