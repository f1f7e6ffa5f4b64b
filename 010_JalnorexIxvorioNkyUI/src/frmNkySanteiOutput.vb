Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine

<ClassVersionAttribute("12.1.0")> _
Public Partial Class frmNkySanteiOutput
    Inherits frmNkyOutputBase

#Region "定数定義"
    ''' <summary>
    ''' STR_YEAR
    ''' </summary>
    Private Const STR_YEAR As String = "年"
    ''' <summary>
    ''' STR_MONTH
    ''' </summary>
    Private Const STR_MONTH As String = "月"
    ''' <summary>
    ''' STR_JANUARY
    ''' </summary>
    Private Const STR_JANUARY As String = "01"
    ''' <summary>
    ''' STR_MARCH
    ''' </summary>
    Private Const STR_MARCH As String = "3"

    ''' <summary>
    ''' STR_APRIL
    ''' </summary>
    Private Const STR_APRIL As String = "4"

    ''' <summary>
    ''' STR_ZERO
    ''' </summary>
    Private Const STR_ZERO As String = "0"

    ''' <summary>
    ''' STR_KANRIID
    ''' </summary>
    Private Const STR_KANRIID As String = "KANRIID = "

    ''' <summary>
    ''' STR_OR
    ''' </summary>
    Private Const STR_OR As String = " OR "

    ''' <summary>
    ''' STR_AND
    ''' </summary>
    Private Const STR_AND As String = " AND "

    ''' <summary>
    ''' STR_JIGYOSHOCODE
    ''' </summary>
    Private Const STR_JIGYOSHOCODE As String = "JIGYOSHOCODE"

    ''' <summary>
    ''' STR_KENPOCODE
    ''' </summary>
    Private Const STR_KENPOCODE As String = "INTKENPOCODE"

    ''' <summary>
    ''' STR_BUKACODE
    ''' </summary>
    Private Const STR_BUKACODE As String = "BUKACODE"

    ''' <summary>
    ''' STR_SHAINCODE
    ''' </summary>
    Private Const STR_SHAINCODE As String = "SHAINCODE"

    ''' <summary>
    ''' STR_COMMA
    ''' </summary>
    Private Const STR_COMMA As String = ", "

    ''' <summary>
    ''' STR_FRMNKYSANTEIOUTPUT
    ''' </summary>
    Private Const STR_FRMNKYSANTEIOUTPUT As String = "frmNkySanteiOutput"

    ''' <summary>
    ''' STR_FRMSANTEIGEPPEN
    ''' </summary>
    Private Const STR_FRMSANTEIGEPPEN As String = "NkySanteiGeppenTodokeMyNumber"

    ''' <summary>
    ''' STR_FRMSANTEIKISO
    ''' </summary>
    Private Const STR_FRMSANTEIKISO As String = "NkySanteiKisoTodokeMyNumber"
    ''' <summary>
    ''' STR_FRMSANTEIGEPPEN_KUMIAI
    ''' </summary>
    Private Const STR_FRMSANTEIGEPPEN_KUMIAI As String = "NkySanteiGeppenKumiaiMyNumber"

    ''' <summary>
    ''' STR_FRMSANTEIKISO_KUMIAI
    ''' </summary>
    Private Const STR_FRMSANTEIKISO_KUMIAI As String = "NkySanteiKisoKumiaiMyNumber"
#End Region


#Region "フィールド"

    ''' <summary>
    ''' NKY算定出力結果データ
    ''' </summary>
    Private nkySanteiOutputResultData As NkySanteiOutputResultData

    ''' <summary>
    ''' NKY出力様式設定データ。
    ''' </summary>
    Private nkyOutputStyleData As NkyOutputStyleData

    ''' <summary>
    '''  	 NKY子進先事業所情報データ。
    ''' </summary>
    Private cmmKomonsakiInfoData As CmmKomonsakiInfoData

    ''' <summary>
    ''' NKY社保算定データ。
    ''' </summary>
    Private nkyShahoSanteiData As NkyShahoSanteiData

    ''' <summary>
    ''' NKY保険データ。
    ''' </summary>
    Private nkyHokenData As NkyHokenData

    ''' <summary>
    ''' NKy基本情報データ
    ''' </summary>
    Private nkyBasicInfoData As NkyBasicInfoData

    ''' <summary>
    ''' Nky事業所データ
    ''' </summary>
    Private nkyJigyoshoData As NkyJigyoshoData

    ''' <summary>
    ''' NKY出力様式区分コード。
    ''' </summary>
    Private outputStyleCode As String = String.Empty

    ''' <summary>
    ''' 特例翌月出力区分を保持する
    ''' </summary>
    Private isTokureiYokugetsu As Boolean = False

    ''' <summary>
    ''' 算定対象月
    ''' </summary>
    Private santeiMonth As String = STR_APRIL

    ''' <summary>
    ''' 算定開始年月
    ''' </summary>
    Private jpsanteikaishiYM As String = String.Empty

    ''' <summary>
    ''' 算定グループコード
    ''' </summary>
    Private santeiGroupCode() As String

    ''' <summary>
    ''' 月変グループコード
    ''' </summary>
    Private geppenGroupCode() As String

    ''' <summary>
    ''' 組合管掌健保用出力状況をフラグする
    ''' </summary>
    Private isKumiaiOutput As Boolean = False

    ''' <summary>
    ''' 初期表示済フラグ（ロード中にイベントさせないため）
    ''' </summary>
    Private m_IsLoaded As Boolean = False
#End Region

#Region "コンストラクター"

    ''' <summary>
    ''' デフォルトコンストラクター。
    ''' </summary>
    ''' 
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#End Region

#Region "Private Sub / Function"

    ''' <summary>
    ''' The order of steps is required. SetGroupCode fills santeiGroupCode and geppenGroupCode,
    ''' which InitPage passes to GetReportList. The payday check must set santeiMonth before
    ''' InitPage, which uses it both for the default combo entry and for deciding which option
    ''' buttons are enabled.
    ''' </summary>
    Private Sub frmNkySanteiOutput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The progress dialog is shown before any server call and is closed in Finally, so it goes
        ' away whether the load succeeds or throws.
        Dim procDialog As New JalnorexProgressDialog
        procDialog.UseWaitMessage = True
        procDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        procDialog.Show(Me)

        Try

            '2.排他処理
            ExclusionRegist()

            '2.NKY電算マスタIDの取り込み処理によるデータ取得

            Dim NkySanteiOutputGW As New ServiceGateway.NkySanteiOutputBusinessLogicGW
            ' The result of the call with argument 1 is the source of the style settings, basic
            ' info, office data, payday data and insurance data that the load reads. F9 and the
            ' grid-rebuilding month handler use the call with 2 for the calculation rows.
            Me.nkySanteiOutputResultData = NkySanteiOutputGW.GetData(UserContext, 1)


            '出力様式設定データ
            Me.nkyOutputStyleData = nkySanteiOutputResultData.OutputStyleData

            'NKY基本情報データ
            nkyBasicInfoData = nkySanteiOutputResultData.BasicInfoData
            'NKY事業所データ
            nkyJigyoshoData = nkySanteiOutputResultData.JigyosyoData


            ' This must run here, after the fetch, because SetGroupCode reads row 0 of the
            ' insurance data from nkySanteiOutputResultData. It must also run before InitPage
            ' needs the group arrays.
            Call SetGroupCode()

            '該当会計年度の社保月次情報データ.算定対象月を取得
            Dim KyuyoShikyubiRow As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = _
            nkySanteiOutputResultData.KyuyoShikyubiData.M_NkyKyuyoShikyubi.FindByJimushoIDNaibuIDShikyuKbnIDTsukiKaiStartYmd( _
            UserContext.JimushoID, UserContext.Komonsaki.NaibuID, 0, 1, 1, "00000000")
            ' The payday row is found by office ID, internal ID and fixed key values. If there is
            ' no row or Shikyubi is null, santeiMonth keeps its default "4" and isTokureiYokugetsu
            ' stays False.
            If KyuyoShikyubiRow IsNot Nothing AndAlso KyuyoShikyubiRow.IsShikyubiNull = False Then
                If KyuyoShikyubiRow.Shikyubi.Month = 2 Then
                    ' Row 0 is read only when at least one basic-info row exists; otherwise this
                    ' step is skipped.
                    If 0 < nkyBasicInfoData.M_NkyBasicInfo.Rows.Count AndAlso Not nkyBasicInfoData.M_NkyBasicInfo(0).IsKyuyoShiharaibiNull Then
                        ' Worked case: a February payday with KyuyoShiharaibi 25 sets the target
                        ' month to "3" and raises the special-case flag. A KyuyoShiharaibi of 30
                        ' or 31 leaves the month at "4".
                        If nkyBasicInfoData.M_NkyBasicInfo(0).KyuyoShiharaibi <> 30 AndAlso _
                           nkyBasicInfoData.M_NkyBasicInfo(0).KyuyoShiharaibi <> 31 Then
                            ' F9 later passes this flag to every report through
                            ' parasanteiShainArray.TokureiYokugetsu.
                            Me.isTokureiYokugetsu = True
                            Me.santeiMonth = STR_MARCH
                        End If
                    End If

                End If

            End If

            '３.画面の初期化
            InitPage()

            '8  呼び出し元情報の設定
            Me.YobidasuMotoFormID = STR_FRMNKYSANTEIOUTPUT
            ' The caller form ID and type are set again in the month-change handler, so they
            ' always reflect the last path that ran. SanteiStartTsuki is stored as the yyyyMM
            ' integer from ChrKaishiYM.
            Me.YobidasuMotoType = "8"

            '算定開始年月の考え
            Me.SanteiStartTsuki = ChrKaishiYM(Me.cboSanteiKaishiYm.Text)


            '一覧にデータをセットする
            SetShainListGrid()

        Catch ex As Exception
            '4  例外処理　
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Finally also sets m_IsLoaded. The My Number option handler therefore starts reacting
            ' after this point even if the load threw partway through.
            procDialog.Close()
            procDialog.Dispose()
            m_IsLoaded = True
        End Try
    End Sub

    ''' <summary>
    ''' This is one of two handlers on the same SelectedIndexChanged event. This one sets the caller
    ''' info and reselects the report group. The other handler, further down, rebuilds the employee
    ''' grid. Each reads the combo text on its own.
    ''' </summary>
    Private Sub cboSanteiKaishiYm_SelectedIndexChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSanteiKaishiYm.SelectedIndexChanged
        '8  呼び出し元情報の設定
        Me.YobidasuMotoFormID = STR_FRMNKYSANTEIOUTPUT
        Me.YobidasuMotoType = "8"

        '算定開始年月の取得
        Me.SanteiStartTsuki = ChrKaishiYM(Me.cboSanteiKaishiYm.Text)

        ' The style table is narrowed to code 013 rows first, so the row count and OutputStyleKbn
        ' checked next come only from that code.
        ReSelectOutputStyle("013")

        ' Character 6 is the last month digit in the labels InitPage builds: era (2), year (2), 年,
        ' a two-character month, 月. A label whose month field is " 4" gives "4", which matches
        ' santeiMonth "4". A month-10 label gives "0", so only the target month offers the santei
        ' group.
        If 0 < nkyOutputStyleData.Tables(0).Rows.Count AndAlso cboSanteiKaishiYm.Text.Substring(6, 1).Equals(Me.santeiMonth) Then

            Dim shuturyokukubun As String = _
                          NullReplace.NStr(nkyOutputStyleData.Tables(0).Rows(0).Item("OutputStyleKbn")).TrimEnd
            optSantei.Enabled = True
            ' With OutputStyleKbn "1", only the santei option may be chosen. Any other value
            ' leaves both options enabled but still preselects santei.
            If "1".Equals(shuturyokukubun) Then
                optSantei.Enabled = True
                optGetuhen.Enabled = False
                optSantei.Checked = True
                Call GetReportList(Me.santeiGroupCode)

            Else

                optGetuhen.Enabled = True
                optSantei.Enabled = True
                optSantei.Checked = True
                Call GetReportList(Me.santeiGroupCode)

            End If
        Else

            ' For a month other than the target month, the santei option is disabled and geppen is
            ' forced, so only the geppen report group is listed.
            optSantei.Enabled = False
            optGetuhen.Enabled = True
            optGetuhen.Checked = True
            Call GetReportList(Me.geppenGroupCode)

        End If


        '一覧にデータをセットする
        SetShainListGrid()

    End Sub

    ''' <summary>
    ''' F6 opens the print style settings as a modal dialog, then repeats the report-group choice
    ''' using the saved settings. Unlike the month handlers, it does not rebuild the employee grid.
    ''' </summary>
    Private Sub frmNkySanteiOutput_F6KeyDown() Handles MyBase.F6KeyDown
        Try

            Dim frmNkyPrintStyleEntry As New frmNkyPrintStyleEntry()

            Dim dialogResult As DialogResult = FormController.Instance.ShowDialog( _
                                          DirectCast(frmNkyPrintStyleEntry, FormBase), Me, Nothing)

            frmNkyPrintStyleEntry.Dispose()

            Dim NkySanteiOutputGW As New ServiceGateway.NkySanteiOutputBusinessLogicGW
            ' A fresh fetch is what brings in the settings just edited. Earlier calls to
            ' ReSelectOutputStyle also left the old table holding only code 013 rows.
            Me.nkyOutputStyleData = NkySanteiOutputGW.GetData(UserContext, 1).OutputStyleData

            Call ReSelectOutputStyle("013")

            If 0 < nkyOutputStyleData.Tables(0).Rows.Count AndAlso NullReplace.NStr(cboSanteiKaishiYm.Text.Substring(6, 1)).Equals(Me.santeiMonth) Then
                Dim shuturyokukubun As String = _
                     NullReplace.NStr(nkyOutputStyleData.Tables(0).Rows(0).Item("OutputStyleKbn")).TrimEnd
                optSantei.Enabled = True
                If "1".Equals(shuturyokukubun) Then
                    optSantei.Enabled = True
                    optGetuhen.Enabled = False
                    optSantei.Checked = True
                    Call GetReportList(Me.santeiGroupCode)

                Else

                    optGetuhen.Enabled = True
                    optSantei.Enabled = True
                    optSantei.Checked = True
                    Call GetReportList(Me.santeiGroupCode)

                End If
            Else

                optSantei.Enabled = False
                optGetuhen.Enabled = True
                optGetuhen.Checked = True
                Call GetReportList(Me.geppenGroupCode)

            End If


        Catch ex As Exception
            '　例外処理　
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9キー押されたの時の処理（印刷）の処理。
    ''' </summary>
    Private Sub frmNkySanteiOutput_F9KeyDown() Handles MyBase.F9KeyDown

        ' The dialog is declared outside Try so that Finally can close it. Each path that closes
        ' it early sets it to Nothing, so Finally skips a second close.
        Dim procDialog As New JalnorexProgressDialog

        Try

            '1.画面の入力値チェックの処理
            '2.17.カーソル制御
            procDialog.UseWaitMessage = True
            procDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            procDialog.Show(Me)

            ' When focus is inside the submission-date control, clearing its inner ActiveControl
            ' and restoring it forces validation of any typed value before the date parts are read
            ' below.
            If ActiveControl.Name.Equals(Me.dteTeishutsuBi.Name) Then
                Dim objControl As Control = Me.dteTeishutsuBi.ActiveControl
                'フォーカスを外して強制的にバリデーションを発生させる
                Me.dteTeishutsuBi.ActiveControl = Nothing
                Me.dteTeishutsuBi.ActiveControl = objControl
            End If

            '2.1 [個別]＝　「１：個別」の場合　
            If "1".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
                If ValidatedFormCode() = False Then
                    Exit Try
                End If
            End If
            '2.2 [一覧選択]＝「２：一覧選択」の場合　
            If "2".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
                If ValidatedLstSentaku() = False Then
                    Exit Try
                End If
            End If

            '3  NKY共通検索構造体情報(NkyCommonSelectCustomInfo)を作成
            Dim nkyCommonSelectCustomInfo As New NkyCommonSelectCustomInfo()
            '.Kobetsu	 個別  	String	 出力対象選択値．　以下の項目と必ず対応する　	
            nkyCommonSelectCustomInfo.Kobetsu = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd
            '.JigyoshoFrom 事業所コード（範囲開始）	String	コンボボックス「事業所コード（範囲開始）」	
            nkyCommonSelectCustomInfo.JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd
            '.JigyoshoTo	事業所コード（範囲終了）  	String	コンボボックス「事業所コード（範囲終了）」	
            nkyCommonSelectCustomInfo.JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd
            '.BukaCodeFrom	部課コード（範囲開始）	String	コンボボックス「部課コード（範囲開始）」
            nkyCommonSelectCustomInfo.BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd
            '.BukaCodeTo　部課コード（範囲終了）	String	コンボボックス「部課コード（範囲終了）」
            nkyCommonSelectCustomInfo.BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd
            '.ShainFrom	社員コード（範囲開始）	String	コンボボックス「社員コード（範囲開始）」
            nkyCommonSelectCustomInfo.ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd
            '.ShainTo	社員コード（範囲終了）	String	コンボボックス「社員コード（範囲終了）」
            nkyCommonSelectCustomInfo.ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd
            '.SelectList	選択リスト　	String配列	
            nkyCommonSelectCustomInfo.SelectList = Me.GetKanriID()


            '4  NKY算定出力GWのGetDataを呼び出し、データの取出し(２.データの取得)を行う。
            Dim NkySanteiOutputGW As New ServiceGateway.NkySanteiOutputBusinessLogicGW
            ' This call replaces nkySanteiOutputResultData, so the ShainInfoData and
            ' ShainHokenData copied into the DataSet later come from this fetch, not from the
            ' load.
            Me.nkySanteiOutputResultData = NkySanteiOutputGW.GetData(UserContext, 2)

            '6.1子進先事業所情報を取得
            Me.cmmKomonsakiInfoData = nkySanteiOutputResultData.KomonsakiInfoData
            Me.nkyShahoSanteiData = nkySanteiOutputResultData.ShahoSanteiData
            Me.nkyHokenData = nkySanteiOutputResultData.HokenData
            '出力様式設定データ
            Me.nkyOutputStyleData = nkySanteiOutputResultData.OutputStyleData
            'NKY事業所データ
            nkyJigyoshoData = nkySanteiOutputResultData.JigyosyoData
            '7.WHERE句の作成

            Dim wherenSql As String = String.Empty
            '	個別 = 「2:一覧選択」の場合　(10) 	　　	
            If "2".Equals(NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value)) Then
                ' List mode joins each KanriID unquoted with OR inside parentheses. For example,
                ' {"10","12"} gives "(KANRIID = 10 OR KANRIID = 12)".
                wherenSql = "("
                For i = 0 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                    wherenSql = wherenSql + STR_KANRIID + NullReplace.NStr(nkyCommonSelectCustomInfo.SelectList(i))
                    '.SelectListで検索していれる
                    If i <> nkyCommonSelectCustomInfo.SelectList.Length - 1 Then
                        wherenSql = wherenSql + STR_OR
                    End If
                Next
                wherenSql = wherenSql + ")"


            ElseIf "1".Equals(NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value)) Then
                ' Range mode adds one quoted comparison for each non-empty bound and joins them
                ' with AND; an empty bound adds nothing. For example, JigyoshoFrom "001" and
                ' ShainTo "500" give " JIGYOSHOCODE >= '001'  AND  SHAINCODE <= '500' ".
                If String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) = False Then
                    wherenSql = " " + STR_JIGYOSHOCODE + " >= " + "'" + nkyCommonSelectCustomInfo.JigyoshoFrom + "' "
                End If

                If String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_JIGYOSHOCODE + " <= " + "'" + nkyCommonSelectCustomInfo.JigyoshoTo + "'"
                    Else
                        wherenSql = wherenSql + " AND " + STR_JIGYOSHOCODE + " <= " + "'" + nkyCommonSelectCustomInfo.JigyoshoTo + "' "
                    End If
                End If

                If String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_BUKACODE + " >= " + "'" + nkyCommonSelectCustomInfo.BukaCodeFrom + "'"
                    Else
                        wherenSql = wherenSql + " AND " + " " + STR_BUKACODE + " >= " + "'" + nkyCommonSelectCustomInfo.BukaCodeFrom + "' "
                    End If
                End If

                If String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_BUKACODE + " <= " + "'" + nkyCommonSelectCustomInfo.BukaCodeTo + "'"
                    Else
                        wherenSql = wherenSql + " AND " + " " + STR_BUKACODE + " <= " + "'" + nkyCommonSelectCustomInfo.BukaCodeTo + "' "
                    End If
                End If
                If String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_SHAINCODE + " >= " + "'" + nkyCommonSelectCustomInfo.ShainFrom + "'"
                    Else
                        wherenSql = wherenSql + " AND " + " " + STR_SHAINCODE + " >= " + "'" + nkyCommonSelectCustomInfo.ShainFrom + "' "
                    End If
                End If

                If String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_SHAINCODE + " <= " + "'" + nkyCommonSelectCustomInfo.ShainTo + "'"
                    Else
                        wherenSql = wherenSql + " AND " + " " + STR_SHAINCODE + " <= " + "'" + nkyCommonSelectCustomInfo.ShainTo + "' "
                    End If
                End If

            End If

            Dim ShainWhere As String = String.Empty

            Dim vKyuyoChoteiArray As New DataTable
            Dim shuturyokukubun_0 As String = String.Empty

            ' ChrKaishiYM returns an Integer, whose string is never empty, so the SANTEIKAISHIYM
            ' condition below is always added.
            Dim santeikaishiYMFrom As String = ChrKaishiYM(Me.cboSanteiKaishiYm.Text).ToString()

            If String.Empty.Equals(santeikaishiYMFrom) = False Then
                If String.Empty.Equals(wherenSql) Then
                    wherenSql = " SANTEIKAISHIYM = '" + santeikaishiYMFrom + "' "
                Else
                    wherenSql = wherenSql + " AND " + " SANTEIKAISHIYM = '" + santeikaishiYMFrom + "' "
                End If
            End If


            'Nky_出力様式(M_NKY_OUTPUT_STYLE)
            outputStyleCode = "013"

            vKyuyoChoteiArray = nkyOutputStyleData.Tables(0)

            ' NkyOutputStyleInfo filters on the outputStyleCode field, so the code must be
            ' assigned before this read. If no row matches, shuturyokukubun_0 keeps its previous
            ' value.
            If 0 < NkyOutputStyleInfo.Length Then

                shuturyokukubun_0 = NullReplace.NStr(NkyOutputStyleInfo(0).Item("OutputStyleKbn")).TrimEnd
            End If

            ' Row selection by OutputStyleKbn for code 013 and the checked option: "1" with santei
            ' takes SANTEIKBN 0 or 1; "1" with geppen takes 1; "0" with santei takes 0; "0" with
            ' geppen takes 1. Any other combination leaves ShainWhere empty.
            If "1".Equals(shuturyokukubun_0) AndAlso Me.optSantei.Checked Then
                ShainWhere = " (SANTEIKBN = '0' OR SANTEIKBN = '1') "

            ElseIf "1".Equals(shuturyokukubun_0) AndAlso Me.optGetuhen.Checked Then
                ShainWhere = " SANTEIKBN = '1' "

            ElseIf "0".Equals(shuturyokukubun_0) AndAlso Me.optSantei.Checked Then
                ShainWhere = " SANTEIKBN = '0' "
            ElseIf "0".Equals(shuturyokukubun_0) AndAlso Me.optGetuhen.Checked Then
                ShainWhere = " SANTEIKBN = '1' "
            End If

            ' The SANTEIKBN condition is joined with AND, so every earlier range, list and month
            ' condition must also hold.
            If String.Empty.Equals(wherenSql) Then
                wherenSql = ShainWhere
            Else
                wherenSql = wherenSql + STR_AND + ShainWhere
            End If


            Dim vSanteiShainArray As New DataTable
            Dim parasanteiShainArray As NkySanteiOutputCustomInfo = New NkySanteiOutputCustomInfo

            'Nky_出力様式(M_NKY_OUTPUT_STYLE)
            outputStyleCode = "014"

            'y事業所改頁出力区分
            If 0 < NkyOutputStyleInfo.Length Then

                ' This reads the code 014 row. If none exists, shuturyokukubun_0 still holds the
                ' value read for code 013, and that value then drives the page flag and the sort.
                shuturyokukubun_0 = NullReplace.NStr(NkyOutputStyleInfo(0).Item("OutputStyleKbn")).TrimEnd
            End If

            ' The same OutputStyleKbn value sets the office page-break flag passed to the reports
            ' and decides whether JIGYOSHOCODE leads the sort order.
            parasanteiShainArray.JigyoshoPageFlgValue = NullReplace.NInt(shuturyokukubun_0)

            Dim sortShain As String = String.Empty
            If "1".Equals(shuturyokukubun_0) Then
                ' With "1", rows sort as "JIGYOSHOCODE, INTKENPOCODE, BUKACODE, SHAINCODE".
                ' Otherwise the office column is dropped and the order starts at INTKENPOCODE.
                sortShain = STR_JIGYOSHOCODE + STR_COMMA + STR_KENPOCODE + STR_COMMA + STR_BUKACODE + STR_COMMA + STR_SHAINCODE
            Else
                sortShain = STR_KENPOCODE + STR_COMMA + STR_BUKACODE + STR_COMMA + STR_SHAINCODE
            End If

            outputStyleCode = "015"
            If 0 < NkyOutputStyleInfo.Length Then

                shuturyokukubun_0 = NullReplace.NStr(NkyOutputStyleInfo(0).Item("OutputStyleKbn")).TrimEnd
            End If
            ' The code 015 row sets the advisor-office info flag. The same carry-over applies:
            ' with no 015 row, the value read for 014 is used.
            parasanteiShainArray.komonsakiInfoFlgValue = NullReplace.NInt(shuturyokukubun_0)

            parasanteiShainArray.MyNumberKbn = NullReplace.NInt(Me.GetMyNumberKbnSelect())

            parasanteiShainArray.MyNumberList = Me.CreateShainMyNumberList2( _
                nkySanteiOutputResultData.ShainInfoData)

            ' The start month yyyyMM is turned into the first day of that month plus three months.
            ' For example, month 04 gives the 1st of month 07 of the same year, and month 11 gives
            ' month 02 of the next year.
            parasanteiShainArray.Age70Judge = DateValue( _
                String.Format("{0}/{1}/01", santeikaishiYMFrom.Substring(0, 4), _
                              santeikaishiYMFrom.Substring(4, 2))). _
                              AddMonths(3)

            '7	WHERE句に基づいて算定データ再抽出	
            Call ReSelectShahoSantei(wherenSql, sortShain)

            '算定データのチェック
            If checkResult() = False Then
                ' When the filtered calculation table has no rows, the dialog is closed and set to
                ' Nothing before the message is shown, and no report is queued.
                procDialog.Close()
                procDialog.Dispose()
                procDialog = Nothing
                UIUtil.ShowMessage(UserContext, "Nky_Err_SanteiDataNotExist", "", "", "", "", "", "")
                Exit Try
            End If

            ' Each table is added as a Copy because a DataTable can belong to only one DataSet.
            ' The order is fixed: advisor office, filtered calculation rows, insurance, office,
            ' employee info, employee insurance.
            Dim DS As New DataSet
            DS.Tables.Add(cmmKomonsakiInfoData.Tables(0).Copy)
            DS.Tables.Add(nkyShahoSanteiData.Tables(0).Copy)
            DS.Tables.Add(nkyHokenData.Tables(0).Copy)
            DS.Tables.Add(Me.nkyJigyoshoData.Tables(0).Copy)
            DS.Tables.Add(Me.nkySanteiOutputResultData.ShainInfoData.M_NkyShainInfo.Copy)
            DS.Tables.Add(Me.nkySanteiOutputResultData.ShainHokenData.M_NkyShainHoken.Copy)

            ' The submission date is passed as four separate strings. The day may be empty,
            ' because InitPage clears it and the user need not fill it.
            parasanteiShainArray.TeishutsuBiEra = NullReplace.NStr(Me.dteTeishutsuBi.cmbEra.Value)
            parasanteiShainArray.TeishutsuBiYear = NullReplace.NStr(Me.dteTeishutsuBi.cmbYear.Value)
            parasanteiShainArray.TeishutsuBiMonth = NullReplace.NStr(Me.dteTeishutsuBi.cmbMonth.Value)
            parasanteiShainArray.TeishutsuBiDay = NullReplace.NStr(Me.dteTeishutsuBi.cmbDay.Value)
            parasanteiShainArray.MultiPageFlg = Me.optMultiPage.Checked

            parasanteiShainArray.TokureiYokugetsu = isTokureiYokugetsu


            Dim printShijiBox As PrintShijiDataInfo = New PrintShijiDataInfo()

            ' One print entry is added for each row of the report list, reading the report ID from
            ' the first column. All entries share the same DataSet and the same parameter object.
            For i As Integer = 0 To Me.ReportListSheet.Rows.Count - 1
                Call printShijiBox.Add(NullReplace.NStr(Me.ReportListSheet(0, i).Value), DS, parasanteiShainArray)

            Next

            ' The progress dialog is closed before the reports start, and set to Nothing so
            ' Finally does not close it again.
            procDialog.Close()
            procDialog.Dispose()
            procDialog = Nothing

            Call ReportStartCallingAuto(printShijiBox)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            If procDialog IsNot Nothing Then
                procDialog.Close()
                procDialog.Dispose()
                procDialog = Nothing
            End If
        End Try

    End Sub


    ''' <summary>
    ''' This runs on both checking and unchecking, because it does not test Checked. It always loads
    ''' the santei group's report list.
    ''' </summary>
    Private Sub optSantei_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSantei.CheckedChanged
        Call GetReportList(Me.santeiGroupCode)
    End Sub

    ''' <summary>
    ''' Like the santei handler, this reacts to either change of state and loads the geppen group's
    ''' report list.
    ''' </summary>
    Private Sub optGetuhen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGetuhen.CheckedChanged
        Call GetReportList(Me.geppenGroupCode)
    End Sub

    ''' <summary>
    ''' This second handler on the combo's SelectedIndexChanged rebuilds the employee grid from
    ''' freshly fetched calculation rows. It uses the same filter rules as F9 but checks only range
    ''' mode and does not refresh the office data.
    ''' </summary>
    Private Sub cboSanteiKaishiYm_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSanteiKaishiYm.SelectedIndexChanged
        Try

            '算定開始年月の取得
            Me.SanteiStartTsuki = ChrKaishiYM(Me.cboSanteiKaishiYm.Text)

            '	個別 = 「1:個別」の場合	
            If "1".Equals(NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value)) Then
                ' Exit Sub inside Try still runs Finally, so the grid's Redraw is turned back on
                ' even when validation fails.
                If ValidatedFormCode() = False Then
                    Exit Sub
                End If
            End If
            '3  NKY共通検索構造体情報(NkyCommonSelectCustomInfo)を作成
            Dim nkyCommonSelectCustomInfo As New NkyCommonSelectCustomInfo()
            '.Kobetsu	 個別  	String	 出力対象選択値．　以下の項目と必ず対応する　	
            nkyCommonSelectCustomInfo.Kobetsu = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd
            '.JigyoshoFrom 事業所コード（範囲開始）	String	コンボボックス「事業所コード（範囲開始）」	
            nkyCommonSelectCustomInfo.JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd
            '.JigyoshoTo	事業所コード（範囲終了）  	String	コンボボックス「事業所コード（範囲終了）」	
            nkyCommonSelectCustomInfo.JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd
            '.BukaCodeFrom	部課コード（範囲開始）	String	コンボボックス「部課コード（範囲開始）」
            nkyCommonSelectCustomInfo.BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd
            '.BukaCodeTo　部課コード（範囲終了）	String	コンボボックス「部課コード（範囲終了）」
            nkyCommonSelectCustomInfo.BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd
            '.ShainFrom	社員コード（範囲開始）	String	コンボボックス「社員コード（範囲開始）」
            nkyCommonSelectCustomInfo.ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd
            '.ShainTo	社員コード（範囲終了）	String	コンボボックス「社員コード（範囲終了）」
            nkyCommonSelectCustomInfo.ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd
            '.SelectList	選択リスト　	String配列	
            nkyCommonSelectCustomInfo.SelectList = Me.GetKanriID()


            '4  NKY算定出力GWのGetDataを呼び出し、データの取出し(２.データの取得)を行う。
            Dim NkySanteiOutputGW As New ServiceGateway.NkySanteiOutputBusinessLogicGW
            ' Fetching again here replaces the calculation table, which ReSelectShahoSantei may
            ' have narrowed on an earlier call.
            Me.nkySanteiOutputResultData = NkySanteiOutputGW.GetData(UserContext, 2)

            '6.1子進先事業所情報を取得
            Me.cmmKomonsakiInfoData = nkySanteiOutputResultData.KomonsakiInfoData
            Me.nkyShahoSanteiData = nkySanteiOutputResultData.ShahoSanteiData
            Me.nkyHokenData = nkySanteiOutputResultData.HokenData
            '出力様式設定データ
            Me.nkyOutputStyleData = nkySanteiOutputResultData.OutputStyleData
            '7.WHERE句の作成
            Dim wherenSql As String = String.Empty
            '	個別 = 「2:一覧選択」の場合　(10) 	　　	
            If "2".Equals(NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value)) Then
                ' Unlike F9, a null selection list is allowed here. The list part of the filter
                ' then stays empty and only the start month and SANTEIKBN conditions remain.
                If nkyCommonSelectCustomInfo.SelectList IsNot Nothing Then
                    wherenSql = "("
                    For i = 0 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                        wherenSql = wherenSql + STR_KANRIID + NullReplace.NStr(nkyCommonSelectCustomInfo.SelectList(i))
                        '.SelectListで検索していれる
                        If i <> nkyCommonSelectCustomInfo.SelectList.Length - 1 Then
                            wherenSql = wherenSql + STR_OR
                        End If
                    Next
                    wherenSql = wherenSql + ")"
                End If


            ElseIf "1".Equals(NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value)) Then
                If String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) = False Then
                    wherenSql = " " + STR_JIGYOSHOCODE + " >= " + "'" + nkyCommonSelectCustomInfo.JigyoshoFrom + "' "
                End If

                If String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_JIGYOSHOCODE + " <= " + "'" + nkyCommonSelectCustomInfo.JigyoshoTo + "'"
                    Else
                        wherenSql = wherenSql + " AND " + STR_JIGYOSHOCODE + " <= " + "'" + nkyCommonSelectCustomInfo.JigyoshoTo + "' "
                    End If
                End If

                If String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_BUKACODE + " >= " + "'" + nkyCommonSelectCustomInfo.BukaCodeFrom + "'"
                    Else
                        wherenSql = wherenSql + " AND " + " " + STR_BUKACODE + " >= " + "'" + nkyCommonSelectCustomInfo.BukaCodeFrom + "' "
                    End If
                End If

                If String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_BUKACODE + " <= " + "'" + nkyCommonSelectCustomInfo.BukaCodeTo + "'"
                    Else
                        wherenSql = wherenSql + " AND " + " " + STR_BUKACODE + " <= " + "'" + nkyCommonSelectCustomInfo.BukaCodeTo + "' "
                    End If
                End If
                If String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_SHAINCODE + " >= " + "'" + nkyCommonSelectCustomInfo.ShainFrom + "'"
                    Else
                        wherenSql = wherenSql + " AND " + " " + STR_SHAINCODE + " >= " + "'" + nkyCommonSelectCustomInfo.ShainFrom + "' "
                    End If
                End If

                If String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) = False Then
                    If String.Empty.Equals(wherenSql) Then
                        wherenSql = " " + STR_SHAINCODE + " <= " + "'" + nkyCommonSelectCustomInfo.ShainTo + "'"
                    Else
                        wherenSql = wherenSql + " AND " + " " + STR_SHAINCODE + " <= " + "'" + nkyCommonSelectCustomInfo.ShainTo + "' "
                    End If
                End If

            End If

            Dim ShainWhere As String = String.Empty

            Dim vKyuyoChoteiArray As New DataTable
            Dim shuturyokukubun_0 As String = String.Empty

            ' As in F9, the start-month condition is always appended, because the Integer returned
            ' by ChrKaishiYM never converts to an empty string.
            Dim santeikaishiYMFrom As String = ChrKaishiYM(Me.cboSanteiKaishiYm.Text).ToString()

            If String.Empty.Equals(santeikaishiYMFrom) = False Then
                If String.Empty.Equals(wherenSql) Then
                    wherenSql = " SANTEIKAISHIYM = '" + santeikaishiYMFrom + "' "
                Else
                    wherenSql = wherenSql + " AND " + " SANTEIKAISHIYM = '" + santeikaishiYMFrom + "' "
                End If
            End If


            'Nky_出力様式(M_NKY_OUTPUT_STYLE)
            outputStyleCode = "013"

            vKyuyoChoteiArray = nkyOutputStyleData.Tables(0)

            If 0 < NkyOutputStyleInfo.Length Then

                ' Code 013 decides which SANTEIKBN values the grid shows, using the same
                ' option-to-value mapping as F9.
                shuturyokukubun_0 = NullReplace.NStr(NkyOutputStyleInfo(0).Item("OutputStyleKbn")).TrimEnd
            End If

            If "1".Equals(shuturyokukubun_0) AndAlso Me.optSantei.Checked Then
                ShainWhere = " (SANTEIKBN = '0' OR SANTEIKBN = '1') "

            ElseIf "1".Equals(shuturyokukubun_0) AndAlso Me.optGetuhen.Checked Then
                ShainWhere = " SANTEIKBN = '1' "

            ElseIf "0".Equals(shuturyokukubun_0) AndAlso Me.optSantei.Checked Then
                ShainWhere = " SANTEIKBN = '0' "
            ElseIf "0".Equals(shuturyokukubun_0) AndAlso Me.optGetuhen.Checked Then
                ShainWhere = " SANTEIKBN = '1' "
            End If

            If String.Empty.Equals(wherenSql) Then
                wherenSql = ShainWhere
            Else
                wherenSql = wherenSql + STR_AND + ShainWhere
            End If


            Dim vSanteiShainArray As New DataTable
            Dim parasanteiShainArray As NkySanteiOutputCustomInfo = New NkySanteiOutputCustomInfo

            'Nky_出力様式(M_NKY_OUTPUT_STYLE)
            outputStyleCode = "014"

            'y事業所改頁出力区分
            If 0 < NkyOutputStyleInfo.Length Then

                ' Code 014 here only chooses the sort order. If there is no 014 row, the 013 value
                ' carries over into that choice.
                shuturyokukubun_0 = NullReplace.NStr(NkyOutputStyleInfo(0).Item("OutputStyleKbn")).TrimEnd
            End If

            parasanteiShainArray.JigyoshoPageFlgValue = NullReplace.NInt(shuturyokukubun_0)

            Dim sortShain As String = String.Empty
            If "1".Equals(shuturyokukubun_0) Then
                sortShain = STR_JIGYOSHOCODE + STR_COMMA + STR_KENPOCODE + STR_COMMA + STR_BUKACODE + STR_COMMA + STR_SHAINCODE
            Else
                sortShain = STR_KENPOCODE + STR_COMMA + STR_BUKACODE + STR_COMMA + STR_SHAINCODE
            End If


            '7	WHERE句に基づいて算定データ再抽出
            Call ReSelectShahoSantei(wherenSql, sortShain)

            '一覧クリア
            shtShain.Redraw = False
            With shtShain
                ' Every cell of the whole sheet is cleared before the refill, so rows from the
                ' previous month do not remain below a shorter result.
                .Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, .MaxColumns - 1, .MaxRows - 1), GrapeCity.Win.ElTabelle.DataTransferMode.All)
                '行数設定
                Dim rowcount As Integer = nkyShahoSanteiData.Tables(0).Rows.Count
                ' With no rows, Exit Try leaves the cleared grid and Finally restores redrawing.
                ' The grid always shows at least 8 rows: 5 results give 8 rows with 3 blank, and
                ' 12 results give 12 rows.
                If rowcount = 0 Then
                    Exit Try
                ElseIf rowcount < 8 Then
                    .MaxRows = 8
                Else
                    .MaxRows = rowcount

                    ' Rows from index 8 onward get cell styles copied from the existing rows and
                    ' row 0's height. The sheet controller is then reinitialised so it takes in
                    ' the new rows.
                    For ii As Integer = 8 To .MaxRows - 1
                        shtShain.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 0, shtShain.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, ii), GrapeCity.Win.ElTabelle.DataTransferMode.Style)
                        shtShain.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, shtShain.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, ii), GrapeCity.Win.ElTabelle.DataTransferMode.Style)
                        shtShain.Rows(ii).Height = shtShain.Rows(0).Height
                    Next
                    shtShain.Controller.InitSheet()
                End If

                If rowcount > 0 Then
                    Dim dr As DataRow
                    For i As Integer = 0 To rowcount - 1
                        dr = nkyShahoSanteiData.Tables(0).Rows(i)
                        ' Columns 0, 1 and 2 receive ShainCode, ShainName and KanriID, in the
                        ' order of the filtered and sorted table.
                        shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), dr("ShainCode"))
                        shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), dr("ShainName"))
                        shtShain.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), dr("KanriID"))
                        dr = Nothing
                    Next
                End If
                ' The cursor moves to the first cell after filling, so the grid opens at the top.
                shtShain.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.CellFirst)
            End With
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            shtShain.Redraw = True
        End Try
    End Sub

    Private Sub optMyNumberKbn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNotOutput.CheckedChanged, optOutput.CheckedChanged, optOutputMask.CheckedChanged
        ' During load, m_IsLoaded is still False, so option changes made while the form is being
        ' set up do not toggle the labels.
        If m_IsLoaded = False Then
            Exit Sub
        End If

        Try

            If optNotOutput.Checked Then
                lblMyNumberUnderAge70.Visible = False
                lblMyNumberKumiai.Visible = False
            Else
                lblMyNumberUnderAge70.Visible = True

                ' The union label appears only when SetGroupCode has set isKumiaiOutput.
                ' SetGroupCode applies the same visibility rule, so the two must be changed
                ' together.
                If isKumiaiOutput = False Then
                    lblMyNumberKumiai.Visible = False
                Else
                    lblMyNumberKumiai.Visible = True
                End If

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 現在の出力様式コードに該当する出力様式設定行を取得する
    ''' </summary>
    Private ReadOnly Property NkyOutputStyleInfo() As NkyOutputStyleData.M_NkyOutputStyleRow()
        Get
            ' This reads the current outputStyleCode field on every access, so each caller sets
            ' that field first. When no row has the code, an empty array is returned.
            Dim whereSql As String
            whereSql = " OutputStyleType = '2' " + _
                        "AND OutputStyleCode = " + "'" + Me.outputStyleCode + "'"

            Dim NkyOutputStyleSanteiFiltered As NkyOutputStyleData.M_NkyOutputStyleRow() _
            = CType(Me.nkyOutputStyleData.M_NkyOutputStyle.Select(whereSql), NkyOutputStyleData.M_NkyOutputStyleRow())

            Return NkyOutputStyleSanteiFiltered
        End Get
    End Property

    ''' <summary>
    ''' 画面項目初期化。
    ''' </summary>
    Private Sub InitPage()

        '３.1年度複数対応
        Dim nendo As DateTime = UserContext.Komonsaki.FromJigyoNendo
        Dim nendoString As String = NullReplace.NStr(nendo.Year)

        Dim eraDateUtilControl As New DateUtil()
        Dim hokenkeyakushajyohoshutokubi As String
        ' The latest calculation start month comes from basic-info row 0 only when such a row
        ' exists. Otherwise the fallback below is used.
        If Not (0 = nkyBasicInfoData.M_NkyBasicInfo.Rows.Count) Then
            hokenkeyakushajyohoshutokubi = _
            NullReplace.NStr(nkyBasicInfoData.M_NkyBasicInfo(0).NShahoSaishinKaishiYm)
        Else
            hokenkeyakushajyohoshutokubi = String.Empty
        End If

        Dim ShainIDNendo As String
        ' The fallback builds yyyyMM from the fiscal year and santeiMonth. For example, year Y
        ' with santeiMonth "4" gives "Y04", and with "3" gives "Y03".
        If Not IsDBNull(hokenkeyakushajyohoshutokubi) And Not (hokenkeyakushajyohoshutokubi = String.Empty) Then
            ShainIDNendo = hokenkeyakushajyohoshutokubi
        Else
            '２)	データを取得できない場合 ：提出会計年度の４月
            ShainIDNendo = nendo.Year.ToString() + "0" + Me.santeiMonth
        End If

        ' The first three labels use the loop counter 10 to 12 as the month. Their era and year
        ' come from FromJigyoNendo one year back, plus 9 to 11 months. The label month and the
        ' date's month agree only when FromJigyoNendo falls in January.
        Dim monthsplus As Integer = 10
        Do
            Me.cboSanteiKaishiYm.Items.Add( _
                       NullReplace.NStr(eraDateUtilControl.ToJapaneseEra(UserContext.Komonsaki.FromJigyoNendo.AddYears(-1).AddMonths(monthsplus - 1)).Era) _
                     + Strings.RSetFormat(eraDateUtilControl.ToJapaneseEra(UserContext.Komonsaki.FromJigyoNendo.AddYears(-1).AddMonths(monthsplus - 1)).Year, "##", 2) _
                     + STR_YEAR + NullReplace.NStr(monthsplus.ToString("#") + STR_MONTH) _
                       )
            monthsplus = monthsplus + 1
        Loop While monthsplus <= 12

        '1.処理年月の作成
        Dim monthsplusOfFouth As Integer = 1
        ' Ten more labels follow for months 1 to 10. Each takes its era and year from
        ' FromJigyoNendo plus 0 to 9 months and its month from the counter, giving 13 entries in
        ' total.
        While (monthsplusOfFouth <= 10) '4月始まり10ヶ月

            Me.cboSanteiKaishiYm.Items.Add( _
                        NullReplace.NStr(eraDateUtilControl.ToJapaneseEra(UserContext.Komonsaki.FromJigyoNendo.AddMonths(monthsplusOfFouth - 1)).Era) _
                      + Strings.RSetFormat(eraDateUtilControl.ToJapaneseEra(UserContext.Komonsaki.FromJigyoNendo.AddMonths(monthsplusOfFouth - 1)).Year, "##", 2) _
                        + STR_YEAR _
                      + Strings.RSetFormat(monthsplusOfFouth, "##", 2) _
                      + STR_MONTH _
                        )

            monthsplusOfFouth = monthsplusOfFouth + 1
        End While

        '4 算定対象月の最新情報を取得
        Dim year As String = ShainIDNendo.Substring(0, 4)
        Dim month As String = ShainIDNendo.Substring(4, 2)
        ' The yyyyMM string is split into year and month, parsed as the 1st of that month and
        ' converted to the era so the matching label can be built.
        Dim today_ As Date = CDate(String.Format("{0}/{1}/01", year, month))
        Dim JapaneseEraToday_ As JapaneseEra = eraDateUtilControl.ToJapaneseEra(today_)

        Dim initSantei As String = NullReplace.NStr(JapaneseEraToday_.Era) _
         + Strings.RSetFormat(JapaneseEraToday_.Year, "##", 2) + STR_YEAR _
         + Strings.RSetFormat(JapaneseEraToday_.Month, "##", 2) + STR_MONTH
        ' When no label matches the built text, the first entry is selected instead.
        Dim IndexOfbanngou As Integer = Me.cboSanteiKaishiYm.FindObject(initSantei)

        If IndexOfbanngou < 0 Then
            Me.cboSanteiKaishiYm.SelectedIndex = 0
        Else
            Me.cboSanteiKaishiYm.SelectedIndex = IndexOfbanngou
        End If


        '13. 提出日月年期間開始に当日の年月日を初期表示する	
        Dim targetdate As JapaneseEra = Nothing
        ' The submission date defaults to today's era, year and month, with the day left empty.
        targetdate = eraDateUtilControl.ToJapaneseEra(Date.Today)
        Me.dteTeishutsuBi.cmbEra.Value = NullReplace.NStr(targetdate.Era)
        Me.dteTeishutsuBi.cmbYear.Value = NullReplace.NStr(targetdate.Year)
        Me.dteTeishutsuBi.cmbMonth.Value = NullReplace.NStr(targetdate.Month)
        '	提出日年月期間期間終了を閉じた状態にする。
        Me.dteTeishutsuBi.cmbDay.Value = Nothing


        '12. 出力対象年月と算定対象月が一致している場合、算定グループをアクティブにする
        Call ReSelectOutputStyle("013")

        ' This is the same group choice as in the month-change handler, applied to the default
        ' selection.
        If 0 < nkyOutputStyleData.Tables(0).Rows.Count AndAlso NullReplace.NStr(cboSanteiKaishiYm.Text.Substring(6, 1)).Equals(Me.santeiMonth) Then
            Dim shuturyokukubun As String = _
                    NullReplace.NStr(nkyOutputStyleData.Tables(0).Rows(0).Item("OutputStyleKbn")).TrimEnd
            optSantei.Enabled = True
            If "1".Equals(shuturyokukubun) Then
                optSantei.Enabled = True
                optGetuhen.Enabled = False
                optSantei.Checked = True
                Call GetReportList(Me.santeiGroupCode)

            Else

                optGetuhen.Enabled = True
                optSantei.Enabled = True
                optSantei.Checked = True
                Call GetReportList(Me.santeiGroupCode)

            End If

        Else

            optSantei.Enabled = False
            optGetuhen.Enabled = True
            optGetuhen.Checked = True
            Call GetReportList(Me.geppenGroupCode)

        End If

    End Sub

    ''' <summary>
    '''''	2.対象データが0件の場合、エラー処理
    ''' </summary>
    Private Function checkResult() As Boolean
        ' The result is False only when the calculation table left after ReSelectShahoSantei has
        ' no rows.
        Dim bFlg As Boolean = True
        If Me.nkyShahoSanteiData.Tables(0).Rows.Count = 0 Then

            Return False
        End If
        Return bFlg
    End Function

    ''' <summary>
    ''' 現在のグループが出力する帳票一覧のデータを抽出します。
    ''' </summary>
    ''' <param name="outputStyleCode">出力様式区分コードを設定する</param>
    Private Sub ReSelectOutputStyle(ByVal outputStyleCode As String)

        '2.WHERE条件の生成
        Dim wheresql As New StringBuilder()
        ' The filter keeps style rows of type '2' with the given code, the same condition
        ' NkyOutputStyleInfo uses.
        wheresql.Append(" OutputStyleType = '2'")
        wheresql.Append(" AND OutputStyleCode = " + "'" + outputStyleCode + "'")


        Dim vKyuyoChoteiArray As New DataTable
        Dim vKyuyoChoteiArrayFiltered As DataRow()
        'Nky_出力様式(M_NKY_OUTPUT_STYLE)
        vKyuyoChoteiArray = nkyOutputStyleData.Tables(0).Clone()
        ' Matching rows are imported into an empty clone that keeps the schema, so the replacement
        ' table has the same columns.
        vKyuyoChoteiArrayFiltered = nkyOutputStyleData.Tables(0).Select(wheresql.ToString(), "")

        For j As Integer = 0 To vKyuyoChoteiArrayFiltered.Length - 1
            vKyuyoChoteiArray.ImportRow(vKyuyoChoteiArrayFiltered(j))
        Next

        ' The first table is removed and the filtered copy is added. Rows of other codes are gone
        ' until the data is fetched again, which is why F6 reloads before filtering.
        Me.nkyOutputStyleData.Tables.RemoveAt(0)
        Me.nkyOutputStyleData.Tables.Add(vKyuyoChoteiArray)


    End Sub

    ''' <summary>
    ''' 現在のグループが出力する帳票一覧のデータを抽出します。
    ''' </summary>
    ''' <param name="whereSql">出力様式リスト WHERE句（抽出条件）</param>
    ''' <param name="sort">出力様式リスト ORDER BY句（並び順）</param>
    Private Sub ReSelectShahoSantei(ByVal whereSql As String, ByVal sort As String)

        Dim vShahoSanteiArray As New DataTable
        Dim vShahoSanteiArrayFiltered As DataRow()
        'Nky_社保算定(M_NKY_SHAHO_SANTEI)
        vShahoSanteiArray = nkyShahoSanteiData.Tables(0).Clone()
        ' DataTable.Select applies the WHERE text and the sort text together, so the imported rows
        ' come out already in report order.
        vShahoSanteiArrayFiltered = nkyShahoSanteiData.Tables(0).Select(whereSql.ToString(), sort)

        For j As Integer = 0 To vShahoSanteiArrayFiltered.Length - 1
            vShahoSanteiArray.ImportRow(vShahoSanteiArrayFiltered(j))
        Next

        ' The first calculation table is replaced, and checkResult, the DataSet copy in F9 and the
        ' grid fill all read the narrowed rows.
        Me.nkyShahoSanteiData.Tables.RemoveAt(0)
        Me.nkyShahoSanteiData.Tables.Add(vShahoSanteiArray)


    End Sub


    ''' <summary>
    ''' 算定開始年月
    ''' </summary>
    ''' <param name="wareki">和暦の年月</param>
    ''' <returns>西暦の年月（yyyyMM）</returns>
    Private Function ChrKaishiYM(ByVal wareki As String) As Integer

        ' The label is parsed by position: characters 0–1 are the era name, 2–3 the year and 5–6
        ' the month. If no era name matches, the default era number set here is used.
        Dim eraDateUtilControl As New DateUtil()
        Dim eraNumber As Integer = 4
        Dim year As String = wareki.Substring(0, 2)
        wareki.Replace(" ", "0")

        ' The era number is found by comparing the two-character prefix with each era name known
        ' to DateUtil, and the search stops at the first match.
        For eraIndex = 0 To eraDateUtilControl.JapaneseEraInfoCollectionCount - 1
            If eraDateUtilControl.JapaneseEraInfoCollectionInfo(eraIndex).Name = year Then
                eraNumber = eraDateUtilControl.JapaneseEraInfoCollectionInfo(eraIndex).EraNumber
                Exit For
            End If
        Next eraIndex

        ' The era, year, month and day 1 are converted to a Western date string, and its slashes
        ' are removed. A yyyy/MM/dd result becomes yyyyMMdd.
        Dim ChirstianImage As String = NullReplace.NStr(eraDateUtilControl.ToChristianEra(eraNumber, NullReplace.NInt(wareki.Substring(2, 2)), NullReplace.NInt(wareki.Substring(5, 2)), 1)).
        Replace("/", "")

        ' The first six characters, yyyyMM, are returned as an Integer. Callers use it both as
        ' SanteiStartTsuki and as the SANTEIKAISHIYM filter value.
        Return NullReplace.NInt(ChirstianImage.Substring(0, 6))

    End Function


    ''' <summary>
    ''' 算定グループコードとり
    ''' </summary>
    Private Sub SetGroupCode()
        ' This requires at least one insurance row. KenpoKbn "1" puts the union form IDs before
        ' the standard ones in both groups and turns on the union My Number label.
        If Me.nkySanteiOutputResultData.HokenData.M_NkyHoken(0).KenpoKbn.Equals("1") Then
            Me.santeiGroupCode = New String() {STR_FRMSANTEIKISO_KUMIAI, STR_FRMSANTEIKISO}
            Me.geppenGroupCode = New String() {STR_FRMSANTEIGEPPEN_KUMIAI, STR_FRMSANTEIGEPPEN}
            Me.isKumiaiOutput = True
        Else
            Me.santeiGroupCode = New String() {STR_FRMSANTEIKISO}
            Me.geppenGroupCode = New String() {STR_FRMSANTEIGEPPEN}
            ' In the non-union case the under-70 label moves up 23 pixels. The move is relative,
            ' and Load is the only shown caller, so it happens once.
            Me.lblMyNumberUnderAge70.Location = New System.Drawing.Point(Me.lblMyNumberUnderAge70.Location.X, Me.lblMyNumberUnderAge70.Location.Y - 23)
        End If
        ' This repeats the label visibility rule of the option handler, because that handler is
        ' skipped until loading ends.
        If Me.optNotOutput.Checked Then
            lblMyNumberUnderAge70.Visible = False
            lblMyNumberKumiai.Visible = False
        Else
            lblMyNumberUnderAge70.Visible = True
            If Me.isKumiaiOutput = False Then
                lblMyNumberKumiai.Visible = False
            Else
                lblMyNumberKumiai.Visible = True
            End If

        End If

    End Sub


#End Region


End Class
