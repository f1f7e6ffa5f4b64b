' Gathers a yearly report of monthly pay and bonus figures, either per employee or as a company
' total, and passes it to the report engine. On F9 the form rebuilds the shared paramList
' Hashtable from the screen and checks the period and the target selection. It then calls
' NkyChinginOutputBusinessLogicGW several times, changing the TableId key before each call to
' choose which table comes back. Employee rows, title items, monthly pay tables, bonus tables and
' derived yearly sums are kept in form-level DataSets. pageCount and layoutType, which comes from
' the output style setting, decide how many per-page tables each step builds. The order of steps
' matters: employee info must be loaded before the pay and bonus steps, and both must run before
' KinsyuSumDsEdit, which reads their tables by page index.
Imports Jalnorex.Ixvorio.Common.Iko
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase
Imports Jalnorex.Ixvorio.Framework.UI


<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Public Class frmNkyChinginOutput
    Inherits frmNkyOutputBase
#Region " Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' Creates the form and its designer controls; all data loading waits for the Load event.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#End Region

#Region "定数定義"

    '--EDIT名定義
    Private Const NKYCHINGINEDIT As String = "NkyChingin"

    ''' <summary>
    ''' Stored in YobidasuMotoFormID during Load, so the shared base logic can tell which output
    ''' form is running.
    ''' </summary>
    Private Const FORMID_NKYCHINGIN As String = "frmNkyChinginOutput"


    '出力処理に必要な項目キーコード
    Private chinginResultData As NkyChinginOutputResultData     '年間賃金台帳出力結果データ

    ''' <summary>
    ''' Holds the employee rows returned for TableId NkyShainInfoTable; its first table's row count
    ''' sets the page count in per-employee mode.
    ''' </summary>
    Private nkyShaininfoDataForPrint As DataSet = New DataSet
    ''' <summary>
    ''' Holds the title-item table; KinsyuSumDsEdit looks up OutputRowNumber values here when
    ''' layoutType is "0".
    ''' </summary>
    Private nkyTitleTableDataForPrint As DataSet = New DataSet
    ''' <summary>
    ''' Holds one pay table per page, named NkyKyuyoMeisai followed by the page index, so later
    ''' steps can find them with NKYKYUYOMEISAI &amp; CStr(i).
    ''' </summary>
    Private nkyKyuyoMeisaiDataForPrint As DataSet = New DataSet
    ''' <summary>
    ''' Holds one bonus table per page, named NkyShoyoTable followed by the page index.
    ''' </summary>
    Private nkyShoyoDataForPrint As DataSet = New DataSet
    ''' <summary>
    ''' Replaced on each F9 by GetBasicInfoData; only its M_NkyBasicInfo table is copied into the
    ''' report DataSet.
    ''' </summary>
    Private m_NkyBasicInfoData As DataSet = New DataSet
    ''' <summary>
    ''' Receives the per-page yearly sum tables (NkySumList0, NkySumList1, ...) built by
    ''' KinsyuSumDsEdit.
    ''' </summary>
    Private m_NkyKinshuSumData As DataSet = New DataSet


    ''' <summary>
    ''' Single request Hashtable shared by every gateway call. SetParam clears and refills it on
    ''' each F9. Later steps Remove a key before they Add it again, because Hashtable.Add throws on
    ''' a duplicate key.
    ''' </summary>
    Private paramList As New Hashtable
    ''' <summary>
    ''' Number of report pages. SelectNkyKyuyoMeisaiData sets it, and the F9 assembly loop and
    ''' KinsyuSumDsEdit both iterate 0 to pageCount - 1 over it.
    ''' </summary>
    Private pageCount As Integer = 0               'ページ数のカウント

    'IDカラム
    Private Const ACTIONKBN As String = "ActionKbn"
    ''' <summary>
    ''' Value of ActionKbn for the per-employee mode, matching the "1" written by SetParam when
    ''' optKoninBetu is checked.
    ''' </summary>
    Private Const ACTIONKBN_1 As String = "1"
    ''' <summary>
    ''' Value of ActionKbn for the company-total mode, matching the "2" written by SetParam when
    ''' optKaisyakei is checked.
    ''' </summary>
    Private Const ACTIONKBN_2 As String = "2"

    ''' <summary>
    ''' Key that tells the gateway which table to return. Each Select method overwrites it before
    ''' calling GetData.
    ''' </summary>
    Private Const TABLEID As String = "TableId"
    Private Const KANRIID As String = "KanriID"           '管理ID
    Private Const SHIKYUBI As String = "Shikyubi"
    Private Const SHIKYUBIFROM As String = "ShikyubiFrom"
    Private Const SHIKYUBITO As String = "ShikyubiTo"
    Private Const KOUMOKUID As String = "KoumokuID"
    Private Const KOUMOKUIDTO As String = "KoumokuIDTo"
    Private Const HYOJIJUNJO As String = "HyojiJunjo"
    Private Const JIGYOSHOCODEFROM As String = "JigyoshoCodeFrom"
    Private Const JIGYOSHOCODETO As String = "JigyoshoCodeTo"
    Private Const BUKACODEFROM As String = "BukaCodeFrom"
    Private Const BUKACODETO As String = "BukaCodeTO"
    Private Const SHAINCODEFROM As String = "ShainCodeFrom"
    Private Const SHAINCODETO As String = "ShainCodeTo"
    '対象指定の追加はココから➢2016.02.02追加
    Private Const KOBETSU As String = "Kobetsu"              '個別指定かのフラグ
    ''' <summary>
    ''' Base key for the individual ID list: SelectList holds the count, and SelectList0,
    ''' SelectList1, ... hold the values.
    ''' </summary>
    Private Const SELECTLIST As String = "SelectList"        '個別指定用管理ID
    '対象指定の追加はココまで➢2016.02.02追加
    Private Const TABLEINDEX As String = "TableIndex"

    'テーブルID
    '取得日のテーブル
    Private Const TAISYOKUBI As String = "Taisyokubi"

    '社員情報テーブル
    Private Const NKYSHAININFOTABLE As String = "NkyShainInfoTable"

    '賞与情報テーブル
    Private Const NKYSHOYOTABLE As String = "NkyShoyoTable"
    '各複写単位のタイトルテーブル
    Private Const TITLETABLE As String = "TitleTable"
    '給与集計表テーブル
    Private Const NKYKYUYOMEISAI As String = "NkyKyuyoMeisai"

    ''' <summary>
    ''' Prefix for the yearly sum tables, suffixed with the page index (for example NkySumList0).
    ''' </summary>
    Private Const NKYSUMLIST As String = "NkySumList"

    ''' <summary>
    ''' Name of the one-row header table built by fromDataSet.
    ''' </summary>
    Private Const FROMTABLE As String = "FromTable"
    ''' <summary>
    ''' Name of the table copied from m_NkyBasicInfoData into the report DataSet; that DataSet must
    ''' contain a table with this name.
    ''' </summary>
    Private Const BASICINFOTABLE As String = "M_NkyBasicInfo"

    ' 出力様式
    Private Const OUTPUTSTYLE As String = "NkyOutputStyle"

    '金種集計項目
    '課税対象給与（年）
    Private Const KAZEITAISHOKYUYO As String = "KazeiTaishoKyuyo"
    '賞与分き得額控除額（年）
    Private Const HOTEIKOJOKYUYO As String = "HoteiKojoKyuyo"
    '給与分き得にかかる税額（年）
    Private Const SHUTOKUZEIKYUYO As String = "ShutokuzeiKyuyo"
    '情報書式差引支給額（年）
    Private Const SASHIHIKISHIKYUKYUYO As String = "SashihikiShikyuKyuyo"

    '課税対象賞与（年）
    Private Const KAZEITAISHOSHOYO As String = "KazeiTaishoShoyo"
    '賞与分き得額控除額（年）
    Private Const HOTEIKOJOSHOYO As String = "HoteiKojoShoyo"
    '給与分き得にかかる税額（年）
    Private Const SHUTOKUZEISHOYO As String = "ShutokuzeiShoyo"
    '情報書式差引支給額（年）
    Private Const SASHIHIKISHIKYUSHOYO As String = "SashihikiShikyuShoyo"

    '課税対象計（年）
    Private Const KAZEITAISHOKEI As String = "KazeiTaishoKei"
    '賞与分き得額控除額（年）
    Private Const HOTEIKOJOKEI As String = "HoteiKojoKei"
    '給与分き得にかかる税額（年）
    Private Const SHUTOKUZEIKEI As String = "ShutokuzeiKei"
    '情報書式差引支給額（年）
    Private Const SASHIHIKISHIKYUKEI As String = "SashihikiShikyuKei"

    '社保計
    Private Const SHAHOKEI As String = "ShahoKei"
    '項目設定値
    Private Const KOUMOKUSETTEICHI As String = "KoumokuSetteichi"
    '差引支給額
    Private Const SASHIHIKISHIKYU As String = "SashihikiShikyu"

    '出力編集の項目キーコードのリストの作成
    Private formPrintList() As String = {ACTIONKBN,
                                        "Kaishamei",
                                        "Year-Kojin",
                                        "Year-Kojin-Ja",
                                        "Year-Zensha",
                                        "Year-Zensha-Ja",
                                        "pageCount",
                                        JIGYOSHOCODEFROM,
                                        JIGYOSHOCODETO,
                                        BUKACODEFROM,
                                        "BukaCodeTo",
                                        SHAINCODEFROM,
                                        SHAINCODETO,
                                        "KobetsuShitei",
                                        "JigyoshoCodeKigo",
                                        "BukaCodeKigo",
                                        "ShainCodeKigo",
                                        "Era-Kojin",
                                        "Era-Zensha"
                                       }

    '個別指定かのFlag
    '2016.02.02追加
    Private KOBETSUSTR As String = "社員個別選択あり"

    ''' <summary>
    ''' Empty-string marker used to detect blank range codes and blank employee codes in the grid.
    ''' </summary>
    Private Const STR_BANK As String = ""
    Private Const STR_SIBETE As String = "すべて"
    Private Const STR_KIGO As String = "～"
    '2016.02.02追加

#End Region

#Region "変数定義"

    '検索時に呼び出されるデータテーブル
    Private nkyKyuyoListOutputResult As NkyKyuyoListOutputResultData
    ''' <summary>
    ''' Latest output style rows from SetOutputStyleInfo; read only to decide the label text and
    ''' layoutType.
    ''' </summary>
    Private nkyOutputStyle As NkyOutputStyleData

#End Region

#Region "定数定義"

    ' 出力様式区分
    Private Const OUTPUTSTYLEKBN As String = "OutputStyleKbn"
    ''' <summary>
    ''' Key under which layoutType is passed to the gateway, so the server side sees the same layout
    ''' choice as the form.
    ''' </summary>
    Private Const LAYOUTTYP As String = "layoutType"

    ''' <summary>
    ''' Key switched to "1" before the title request and to "0" before the pay request, so the two
    ''' GetData calls can differ by this flag.
    ''' </summary>
    Private Const GETKBN As String = "GetKbn"

    '項目キーコード
    Private Const DATAKBN As String = "DataKbn"
    ''' <summary>
    ''' Title-table column that the sum lookups filter on, together with KoumokuID.
    ''' </summary>
    Private Const DATAKOUMOKUKBN As String = "KoumokuKbn"
    Private Const DATAKOUMOKUID As String = "KoumokuID"
    ''' <summary>
    ''' Title-table column whose number picks the OutputValue column to sum; for example, 12 selects
    ''' OutputValue12.
    ''' </summary>
    Private Const OUTPUTROWNUMBER As String = "OutputRowNumber"
    Private Const OUTPUTVALUE As String = "OutputValue"

    '項目区分３項目ID定数
    Private Const KOUMOKUKBNNO3 As String = "3"
    ''' <summary>
    ''' Item-type value used with IDs 96 and 7 in the layout "0" sum lookups.
    ''' </summary>
    Private Const KOUMOKUKBNNO4 As String = "4"

    ''' <summary>
    ''' Item-type value used with ID 99 for the net-pay column lookup in layout "0".
    ''' </summary>
    Private Const KOUMOKUKBNNO5 As String = "5"

    '4-7. 控除額
    Private Const KOUMOKUKBNID7 As Integer = 7
    '4-96. 支給額
    Private Const KOUMOKUKBNID96 As Integer = 96
    '4-99. 計
    Private Const KOUMOKUKBNID99 As Integer = 99

    ''' <summary>
    ''' "0" or "1", set by SetOutputStyleInfo. It decides whether pay data arrives as one combined
    ''' table ("0") or as one table per page, and whether sums read OutputValueN columns or named
    ''' columns.
    ''' </summary>
    Private layoutType As String = "0"

#End Region

#Region "フォームロードイベント"

    ''' <summary>
    ''' Runs once when the form opens: shows a wait dialog, sets the defaults and loads the employee
    ''' grid and output style. mLoadFlg is set only at the end, so change events raised while the
    ''' defaults are being set do not reload the grid twice.
    ''' </summary>
    Private Sub frmNkyChinginOutput_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The Finally block closes and disposes the dialog whether loading succeeds or throws.
        Dim dialog As New JalnorexProgressDialog()
        dialog.UseWaitMessage = True
        dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        dialog.Show(Me)

        Try
            ExclusionRegist()

            '・呼び出し元フォームIDに"frmNkyChinginOutput"をセットする

            YobidasuMotoFormID = FORMID_NKYCHINGIN
            '・呼び出し元表示区分に"4"をセットする
            YobidasuMotoType = "4"

            '抽出条件の初期値を退職者による
            optTaishoku.Checked = True

            ' The retirement cutoff defaults to the day before FromJigyoNendo. For a year starting
            ' on the 1st of a month, that gives the last day of the previous month.
            txtTaishokuDate.Value = CType(UserContext, UserContextData).Komonsaki.FromJigyoNendo.AddDays(-1)
            '退職の選択にも対応
            TaisyokuYmd = Me.txtTaishokuDate.Value

            ' Registers NkyChingin as the report edit this form prints; the same name is used
            ' later in PrintShijiDataInfo.Add.
            GetReportList(New String() {NKYCHINGINEDIT})

            '社員一覧の更新
            Call SetShainListGrid()

            ' Must run before the first F9, so that layoutType and the style label match the
            ' stored setting.
            Call SetOutputStyleInfo()

            ' Enables the optTaishoku and txtTaishokuDate handlers, which exit early until this
            ' flag is True.
            mLoadFlg = True

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the form can still open with
            ' partial state.
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            dialog.Close()
            dialog.Dispose()
        End Try

    End Sub

#End Region

#Region "F6キーイベント"

    'F6キー押下イベント呼び出し
    Private Sub frmNkyChinginOutput_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            ' Opens the output style entry dialog modally; SetOutputStyleInfo runs only after it
            ' closes, so any style change made there updates layoutType before the next print.
            Dim popup As New frmNkyPrintStyleEntry
            FormController.Instance.ShowDialog(popup, Me, Nothing)

            Call SetOutputStyleInfo()
            popup.Dispose()

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "F9キーイベント"

    ''' <summary>
    ''' Print action. It refreshes the employee grid if the date changed, builds paramList,
    ''' validates, loads each table in order, assembles the report DataSet and starts report output.
    ''' Any Exit Sub inside the Try still runs Finally, which closes the dialog.
    ''' </summary>
    Private Sub frmNkyChinginOutput_F9KeyDown() Handles MyBase.F9KeyDown

        Dim dialog As New JalnorexProgressDialog()
        Try
            ' Same check as txtTaishokuDate_Validating. A date edited without leaving the control
            ' still refreshes the grid before its rows are read in GroupOutCheck.
            If (txtTaishokuDate.cmbEra.Modified OrElse txtTaishokuDate.cmbYear.Modified OrElse txtTaishokuDate.cmbMonth.Modified OrElse txtTaishokuDate.cmbDay.Modified) Then
                Me.TaisyokuYmd = txtTaishokuDate.Value
                Call SetShainListGrid()

                ' The Modified flags are cleared so the same edit does not trigger another grid
                ' refresh on the next validation.
                txtTaishokuDate.cmbEra.Modified = False
                txtTaishokuDate.cmbYear.Modified = False
                txtTaishokuDate.cmbMonth.Modified = False
                txtTaishokuDate.cmbDay.Modified = False
            End If

            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dialog.Show(Me)

            ' Clears any error mark left from an earlier failed period check before the new check
            ' runs.
            txtKikanTo.ClearError()
            '検索条件リストの取得
            SetParam()

            txtKikanTo.ClearError()

            '期間の大小チェック
            If (FromToCheck() = False) Then
                ' Marks the To date and moves focus to its year box, then stops before any gateway
                ' call.
                txtKikanTo.SetError()
                txtKikanTo.cmbYear.Focus()
                UIUtil.ShowMessage(UserContext, "Nky_Err_KikanCompare", "", "", "", "", "", "")
                Exit Sub
            End If

            ''対象指定の追加はココから➢2016.02.02追加
            If (GroupOutCheck() = False) Then
                ' GroupOutCheck has already shown its own message through the Validated methods,
                ' so this exit adds none.
                Exit Sub
            End If
            '''対象指定の追加はココまで➢2016.02.02追加

            '個人別の場合
            If "1".Equals(paramList.Item(ACTIONKBN).ToString) Then
                ' Only per-employee mode loads employee rows. Company mode keeps whatever
                ' nkyShaininfoDataForPrint held before, and its later branches do not read it.
                SelectNkyShainInfoData()

                'データの存在チェック
                If (checkResult() = False) Then
                    ' No employee rows means there are no pages to print, so output stops here.
                    UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                    Exit Sub
                End If
            End If

            'Function 93 基本情報の取得
            SelectBasicInfoData()

            '様式のセット
            paramList.Remove(LAYOUTTYP)
            ' layoutType still holds the value from the last SetOutputStyleInfo call at this
            ' point.
            paramList.Add(LAYOUTTYP, layoutType)


            'データ区分のモードセット(1:個人別　2:会社計)
            paramList.Remove(DATAKBN)
            ' If neither option is checked, DataKbn is left out of paramList.
            If optKoninBetu.Checked = True Then
                '個人別のSet
                paramList.Add(DATAKBN, "1")
            ElseIf optKaisyakei.Checked = True Then
                '会社計のSet
                paramList.Add(DATAKBN, "2")
            End If

            '取得区分のセット(null:表題項目　1:集計項目)
            paramList.Remove(GETKBN)
            ' Title items are requested with GetKbn "1"; the key is switched to "0" right after
            ' for the pay request.
            paramList.Add(GETKBN, "1")

            'Function 94 表題項目の取得
            SelectTitleData()

            '取得区分のセット(null:表題項目　1:集計項目)
            paramList.Remove(GETKBN)
            paramList.Add(GETKBN, "0")

            'Function 95 給与集計項目。
            SelectNkyKyuyoMeisaiData()

            'Function 96 賞与集計項目の取得。
            SelectNkyShoyoData()

            ' Must follow both the pay and bonus steps, because it reads their per-page tables by
            ' page index.
            m_NkyKinshuSumData = KinsyuSumDsEdit()

            'Function 97 金種集計項目を取得
            '出力する帳票の設定
            '社員情報：1ページ、基本情報：1ページ、給与集計情報：給与集計開始行判定の数、金種集計情報：金種集計開始行判定の数
            Dim ds As New DataSet
            '2016/04/28 基本情報をデータセットとして設定していなかったので追加
            ds.Tables().Add(m_NkyBasicInfoData.Tables(BASICINFOTABLE).Copy)
            ' The employee table is added only in per-employee mode, matching the only case where
            ' it was loaded.
            If "1".Equals(NStr(paramList.Item(ACTIONKBN))) Then
                ds.Tables.Add(nkyShaininfoDataForPrint.Tables(0).Copy)
            End If
            ' The header row from fromDataSet is built after pageCount is set, so its pageCount
            ' column holds the final page count.
            ds.Tables.Add(fromDataSet().Tables(0).Copy)
            ds.Tables.Add(nkyTitleTableDataForPrint.Tables(0).Copy)

            ' Adds the per-page tables in page order. With layoutType "0" only one pay table
            ' exists (NkyKyuyoMeisai0), so it is added on the first pass only, while bonus and sum
            ' tables are added for every page.
            For i As Integer = 0 To pageCount - 1
                ' Example: layoutType "0" with 3 pages adds NkyKyuyoMeisai0 once, then
                ' NkyShoyoTable0 to 2 and NkySumList0 to 2.
                If (("0".Equals(layoutType) And i = 0) Or ("0".Equals(layoutType) = False)) Then
                    ds.Tables.Add(nkyKyuyoMeisaiDataForPrint.Tables.Item(NKYKYUYOMEISAI & CStr(i)).Copy)
                End If

                ds.Tables.Add(nkyShoyoDataForPrint.Tables.Item(NKYSHOYOTABLE & CStr(i)).Copy)
                ds.Tables.Add(m_NkyKinshuSumData.Tables.Item(NKYSUMLIST & CStr(i)).Copy)
            Next

            ' layoutType is set again from the label text before printing. It therefore equals the
            ' value SetOutputStyleInfo set, unless the label holds neither text, in which case it
            ' is left unchanged.
            If "レイアウト指定様式".Equals(lblDaichoOutputStyle.Text) Then
                layoutType = "0"
            ElseIf "レイアウト固定様式".Equals(lblDaichoOutputStyle.Text) Then
                layoutType = "1"
            End If


            Dim di As New Framework.Report.Engine.PrintShijiDataInfo
            ' The report edit name, the assembled DataSet and the layout choice are passed
            ' together to the print engine.
            di.Add("NkyChinginEdit", ds, layoutType)

            ' The dialog is closed and set to Nothing before output starts, so the Finally block
            ' does not close it a second time.
            dialog.Close()
            dialog.Dispose()
            dialog = Nothing

            '正常に処理を行ったので帳票出力開始処理へ自動で遷移する
            Call ReportStartCallingAuto(di)

        Catch ex As Exception
            ' Any failure while fetching or assembling data is reported, and no output starts.
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Covers the early exits and exceptions, when the dialog is still open.
            If Not dialog Is Nothing Then
                dialog.Close()
                dialog.Dispose()
                dialog = Nothing
            End If
        End Try

    End Sub

#End Region

#Region "パラメータセット"

    ''' <summary>
    ''' パラメータセット
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub SetParam()

        Dim strKazei As String
        Dim kikanFrom As Date
        Dim kikanTo As Date

        '出力処理区分の退避
        '個人別　且つ　会社計の値判定
        If optKoninBetu.Checked = True Then
            ' "1" means per employee, the same value the later steps compare against ACTIONKBN.
            strKazei = "1"
            '会社計
        ElseIf optKaisyakei.Checked = True Then
            strKazei = "2"
        End If

        kikanFrom = txtKikanFrom.Value
        kikanTo = txtKikanTo.Value

        ' Clearing first lets the Add calls below and in GroupOutCheck run without Remove, because
        ' no key is left from an earlier run.
        paramList.Clear()
        paramList.Add(ACTIONKBN, strKazei)

        If DBNull.Value Is txtKikanFrom.DBValue Then
            ' An empty From date is sent as the string "1" rather than a date.
            paramList.Add(SHIKYUBIFROM, "1")
        Else
            paramList.Add(SHIKYUBIFROM, NStr(kikanFrom))
        End If

        ' An empty To date is sent the same way, as "1".
        If DBNull.Value Is txtKikanTo.DBValue Then
            paramList.Add(SHIKYUBITO, "1")
        Else
            paramList.Add(SHIKYUBITO, NStr(kikanTo))
        End If

        '対象指定の中にある退職にも対応
        If (optTaishoku.Checked = True AndAlso Me.txtTaishokuDate.Value <> Nothing) Then
            ' The cutoff is sent only when the retirement option is selected and a date is
            ' entered.
            paramList.Add(TAISYOKUBI, txtTaishokuDate.Value)
        End If

    End Sub
#End Region

#Region "期間チェック"

    ''' <summary>
    ''' 期間チェック
    ''' </summary>
    ''' <remarks></remarks>

    Private Function FromToCheck() As Boolean

        ' Value is read before the DBNull checks; the comparison below only uses it when both
        ' controls hold a date.
        Dim kikanFrom As Date
        Dim kikanTo As Date
        kikanFrom = txtKikanFrom.Value
        kikanTo = txtKikanTo.Value

        '日付比較(対象期間)
        If DBNull.Value IsNot txtKikanFrom.DBValue _
           AndAlso DBNull.Value IsNot txtKikanTo.DBValue _
           AndAlso kikanFrom.CompareTo(kikanTo) > 0 Then
            Return False

        End If

        '初期状態は、エラー無しのTRUE
        Return True

    End Function

#End Region

    '対象指定の追加はココから➢2016.02.02追加
    Private Function GroupOutCheck() As Boolean

        ' A value of "1" means a code range; ValidatedFormCode must pass before any range
        ' parameter is added.
        If "1".Equals(NStr((
                        CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase)).Value)) Then
            If Not ValidatedFormCode() Then
                Return False
            End If
        End If

        ' A value of "2" means an individual list; ValidatedLstSentaku must pass.
        If "2".Equals(NStr((CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase)).Value)) Then
            If Not ValidatedLstSentaku() Then
                Return False
            End If
        End If

        '対象指定パラメータ設定
        paramList.Add(KOBETSU, NStr((DirectCast(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase)).Value))
        'パラメータの空白削除
        If "1".CompareTo(CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) = 0 Then
            ' Range codes are trimmed at the end, so padded combo values compare equal to blank or
            ' to stored codes.
            paramList.Add(JIGYOSHOCODEFROM, NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd())
            paramList.Add(JIGYOSHOCODETO, NStr(cboJigyoshoCodeTo.DBValue).TrimEnd())
            paramList.Add(BUKACODEFROM, NStr(cboBukaCodeFrom.DBValue).TrimEnd())
            paramList.Add(BUKACODETO, NStr(cboBukaCodeTo.DBValue).TrimEnd())
            paramList.Add(SHAINCODEFROM, NStr(cboShainCodeFrom.DBValue).TrimEnd())
            paramList.Add(SHAINCODETO, NStr(cboShainCodeTo.DBValue).TrimEnd())
        End If

        If "2".CompareTo(CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) = 0 Then

            '対象指定が個別なら指定された管理ID分リストに設定
            For cnt As Integer = 0 To GetKanriID.Length - 1
                ' Each selected ID is stored under SelectList0, SelectList1, ...; the count is
                ' stored under SelectList itself.
                paramList.Add(SELECTLIST & cnt, GetKanriID()(cnt))
            Next

            paramList.Add(SELECTLIST, GetKanriID.Length)
        End If

        ' With the retirement filter, company-total mode and a non-list selection, the employee
        ' codes now shown in the grid replace the selection as an ID list, and Kobetsu is forced
        ' to "2".
        If (Me.optTaishoku.Checked = True AndAlso Me.txtTaishokuDate.Value <> Nothing) AndAlso "2".Equals(paramList.Item(ACTIONKBN).ToString) AndAlso "2".CompareTo(CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) <> 0 Then
            ' Counts only non-blank grid codes. The keys are numbered by grid row index i, so
            ' blank rows leave gaps in the numbering.
            Dim SyaCodeNum = 0
            For i As Integer = 0 To Me.shtShain.Rows.Count - 1
                If (Me.shtShain.Rows(i).TextBlock(2) = STR_BANK) Then
                Else
                    paramList.Add(SELECTLIST & CStr(i), Me.shtShain.Rows(i).TextBlock(2))
                    SyaCodeNum = SyaCodeNum + 1
                End If
            Next
            If SyaCodeNum <> 0 Then     '個別指定があれば行数をセット（無くとも0にはならない）
                paramList.Add(SELECTLIST, SyaCodeNum)

            Else    '個別指定が無ければとりあえず繰り返し処理を行う必要があるので、セットしておく
                ' Same key as SELECTLIST & "0". One placeholder entry with count 1 keeps the
                ' receiving loop running once.
                paramList.Add("SelectList0", "0")
                paramList.Add(SELECTLIST, 1)
            End If
            ' Assigning through the indexer replaces the Kobetsu value added above; Add would
            ' throw on the existing key.
            paramList(KOBETSU) = "2"
        End If

        Return True

    End Function

    '対象指定の追加はココまで➢2016.02.02追加

#Region "社員情報データがあるかの検証"

    ''' <summary>
    ''' 【93】　データがあるかの検証
    ''' </summary>
    ''' <remarks></remarks>
    Private Function checkResult() As Boolean
        If 0 = nkyShaininfoDataForPrint.Tables(0).Rows.Count Then
            Return False
        End If
        Return True
    End Function

#End Region

#Region "社員情報の取得"

    ''' <summary>
    ''' Sets TableId to the employee table and keeps only NkyShaininfoData from the result. The
    ''' other result fields are ignored here.
    ''' </summary>
    Private Sub SelectNkyShainInfoData()

        '社員一覧テーブルを選択
        paramList.Remove(TABLEID)
        paramList.Add(TABLEID, NKYSHAININFOTABLE)

        Dim gateway As New NkyChinginOutputBusinessLogicGW
        chinginResultData = gateway.GetData(UserContext, paramList)

        nkyShaininfoDataForPrint = chinginResultData.NkyShaininfoData

    End Sub
#End Region

#Region "表題項目の取得"

    ''' <summary>
    ''' Fetches the title-item table using the current paramList, which includes LayoutType, DataKbn
    ''' and GetKbn "1".
    ''' </summary>
    Private Sub SelectTitleData()

        '表題
        paramList.Remove(TABLEID)
        paramList.Add(TABLEID, TITLETABLE)

        Dim gateway As New NkyChinginOutputBusinessLogicGW
        chinginResultData = gateway.GetData(UserContext, paramList)

        nkyTitleTableDataForPrint = chinginResultData.NkyTitleTableData

    End Sub
#End Region

#Region "基本情報データの取得"

    ''' <summary>
    ''' Basic info is requested with UserContext only; paramList is not sent.
    ''' </summary>
    Private Sub SelectBasicInfoData()

        Dim gateway As New NkyChinginOutputBusinessLogicGW

        m_NkyBasicInfoData = gateway.GetBasicInfoData(UserContext)

    End Sub

#End Region

#Region "給与集計データの取得"

    ''' <summary>
    ''' Builds the per-page pay tables and sets pageCount. Layout "0" takes one combined table;
    ''' other layouts take one table per employee, or one company table, each filled out to months 1
    ''' to 12.
    ''' </summary>
    Private Sub SelectNkyKyuyoMeisaiData()

        ' Reset so that pages from an earlier F9 are not counted again.
        pageCount = 0

        ' Cleared so that table names like NkyKyuyoMeisai0 can be added again without a
        ' duplicate-name error.
        nkyKyuyoMeisaiDataForPrint.Tables.Clear()

        paramList.Remove(TABLEID)
        paramList.Add(TABLEID, NKYKYUYOMEISAI)

        Dim gateway As New NkyChinginOutputBusinessLogicGW

        '給与集計表を選択
        If "0" = layoutType Then
            ' KanriID is removed so the combined request is not limited to one employee.
            paramList.Remove(KANRIID)
            paramList.Remove(TABLEINDEX)
            ' TableIndex 0 makes the gateway name the returned table NkyKyuyoMeisai0, which the
            ' next line looks up.
            paramList.Add(TABLEINDEX, 0)

            chinginResultData = gateway.GetData(UserContext, paramList)

            ' In layout "0" the single table holds the rows for every page; KinsyuSumDsEdit later
            ' filters it by KanriID for each employee.
            nkyKyuyoMeisaiDataForPrint.Tables.Add(chinginResultData.NkyKyuyoMeisaiData.Tables.Item(NKYKYUYOMEISAI & CStr(0)).Copy)
            '個人
            If "1".Equals(paramList.Item("ActionKbn").ToString) Then
                'ページ数の設定
                pageCount = nkyShaininfoDataForPrint.Tables(0).Rows.Count
            Else
                'ページ数
                pageCount = 1
            End If

        Else
            ' Per employee: one request returns all employees' rows in Tables(0), which is then
            ' split into one table per employee.
            If "1".Equals(paramList.Item(ACTIONKBN).ToString) Then
                chinginResultData = gateway.GetData(UserContext, paramList)

                '基本列の退避
                Dim dt As DataTable = chinginResultData.NkyKyuyoMeisaiData.Tables(0).Copy()

                ' The combined table is removed, leaving the result DataSet with only the
                ' per-employee tables added below.
                chinginResultData.NkyKyuyoMeisaiData.Tables.Remove(NKYKYUYOMEISAI)

                'DataSourceを項目キーコード毎に生成
                Dim dt1 As DataTable
                Dim shainKanriId As String = ""

                ' Page i matches employee row i, so NkyKyuyoMeisai & i, NkyShoyoTable & i and
                ' NkySumList & i all refer to the same person.
                For i As Integer = 0 To nkyShaininfoDataForPrint.Tables(0).Rows.Count - 1
                    'テーブルの生成
                    dt1 = dt.Clone()
                    dt1.TableName = NKYKYUYOMEISAI & CStr(i)

                    '管理IDの取得
                    shainKanriId = NStr(nkyShaininfoDataForPrint.Tables(0).Rows(i)(KANRIID))
                    '管理IDの一致するレコードを抽出し、生成テーブルに挿入
                    For Each dr As DataRow In dt.Select("KanriID = " & shainKanriId, "ShikyuMonth ASC")
                        ' ImportRow copies each row in ShikyuMonth order into the cloned,
                        ' empty-schema table.
                        dt1.ImportRow(dr)
                    Next
                    '複数テーブルへの追加
                    chinginResultData.NkyKyuyoMeisaiData.Tables().Add(dt1)
                Next

                '支給月の1～12を生成
                For i As Integer = 0 To nkyShaininfoDataForPrint.Tables(0).Rows.Count - 1
                    ' Fills the gaps so each table has one row per month in order. Example: rows
                    ' for months 4 and 5 only. Blank rows for months 1 to 3 are inserted at
                    ' positions 0 to 2, which pushes months 4 and 5 to positions 3 and 4, and
                    ' months 6 to 12 are inserted at positions 5 to 11.
                    For k As Integer = 1 To 12
                        If 0 = chinginResultData.NkyKyuyoMeisaiData.Tables(NKYKYUYOMEISAI & CStr(i)).Select("ShikyuMonth = " & CStr(k)).Length Then
                            Dim _dr As DataRow = chinginResultData.NkyKyuyoMeisaiData.Tables(NKYKYUYOMEISAI & CStr(i)).NewRow
                            _dr("ShikyuMonth") = k
                            chinginResultData.NkyKyuyoMeisaiData.Tables(NKYKYUYOMEISAI & CStr(i)).Rows.InsertAt(_dr, k - 1)
                        End If
                    Next

                    ' A copy is kept so the print DataSet does not share tables with the gateway
                    ' result.
                    nkyKyuyoMeisaiDataForPrint.Tables.Add(chinginResultData.NkyKyuyoMeisaiData.Tables(NKYKYUYOMEISAI & CStr(i)).Copy)

                    ' One page per employee row, counted as each table is added.
                    pageCount += 1
                Next
            End If

            ' Company total: one table at index 0, completed to months 1 to 12 in the same way,
            ' giving one page.
            If "2".Equals(paramList.Item(ACTIONKBN).ToString) Then

                paramList.Remove(TABLEINDEX)
                paramList.Add(TABLEINDEX, 0)

                chinginResultData = gateway.GetData(UserContext, paramList)

                For k As Integer = 1 To 12
                    If 0 = chinginResultData.NkyKyuyoMeisaiData.Tables(NKYKYUYOMEISAI & CStr(0)).Select("ShikyuMonth = " & CStr(k)).Length Then
                        Dim _dr As DataRow = chinginResultData.NkyKyuyoMeisaiData.Tables(NKYKYUYOMEISAI & CStr(0)).NewRow
                        _dr("ShikyuMonth") = k
                        chinginResultData.NkyKyuyoMeisaiData.Tables(NKYKYUYOMEISAI & CStr(0)).Rows.InsertAt(_dr, k - 1)
                    End If
                Next

                nkyKyuyoMeisaiDataForPrint.Tables.Add(chinginResultData.NkyKyuyoMeisaiData.Tables.Item(NKYKYUYOMEISAI & CStr(0)).Copy)
                pageCount = 1

            End If

        End If

    End Sub
#End Region

#Region "賞与集計データの取得"

    ''' <summary>
    ''' Fetches one bonus table per page: one gateway call per employee in per-employee mode, or a
    ''' single call with index 0 for the company total.
    ''' </summary>
    Private Sub SelectNkyShoyoData()

        '賞与集計表
        nkyShoyoDataForPrint.Tables.Clear()

        paramList.Remove(TABLEID)
        paramList.Add(TABLEID, NKYSHOYOTABLE)

        Dim gateway As New NkyChinginOutputBusinessLogicGW

        ' Runs after SelectNkyKyuyoMeisaiData, so employee row i matches pay page i.
        If "1".Equals(paramList.Item(ACTIONKBN).ToString) Then
            For i As Integer = 0 To nkyShaininfoDataForPrint.Tables(0).Rows.Count - 1

                paramList.Remove(KANRIID)
                ' KanriID narrows each request to one employee; the value stays in paramList after
                ' the loop.
                paramList.Add(KANRIID, NStr(nkyShaininfoDataForPrint.Tables(0).Rows(i)(KANRIID)))

                paramList.Remove(TABLEINDEX)
                ' TableIndex i makes the gateway return a table named NkyShoyoTable & i, which is
                ' then looked up by that name.
                paramList.Add(TABLEINDEX, i)

                chinginResultData = gateway.GetData(UserContext, paramList)
                nkyShoyoDataForPrint.Tables.Add(chinginResultData.NkyShoyoData.Tables.Item(NKYSHOYOTABLE & CStr(i)).Copy)
            Next
        End If

        If "2".Equals(paramList.Item(ACTIONKBN).ToString) Then

            paramList.Remove(TABLEINDEX)
            paramList.Add(TABLEINDEX, 0)

            chinginResultData = gateway.GetData(UserContext, paramList)

            nkyShoyoDataForPrint.Tables.Add(chinginResultData.NkyShoyoData.Tables.Item(NKYSHOYOTABLE & CStr(0)).Copy)

        End If

    End Sub
#End Region

#Region "金種集計用ＤＳ編集処理"

    ''' <summary>
    ''' 金種集計用ＤＳ編集処理
    ''' </summary>
    ''' <remarks></remarks>

    Private Function KinsyuSumDsEdit() As DataSet
        '2016/05/16　金種集計用コレクション宣言  Commonのバージョンアップによる対策
        Dim dscol As New DataSet                             '金種集計用コレクション

        Dim drs() As DataRow
        ' Accumulators keyed by the integers 0 to 11, reset to 0D for each page; their order
        ' matches the column order of the sum table.
        Dim ht As New Hashtable
        Dim dt As New DataTable
        'DataSource定義
        Dim dc_kazeiTaishoKyuyo As DataColumn = New DataColumn(KAZEITAISHOKYUYO)
        Dim dc_hoteiKojoKyuyo As DataColumn = New DataColumn(HOTEIKOJOKYUYO)
        Dim dc_shutokuzeiKyuyo As DataColumn = New DataColumn(SHUTOKUZEIKYUYO)
        Dim dc_sashihikiShikyukyuyo As DataColumn = New DataColumn(SASHIHIKISHIKYUKYUYO)

        Dim dc_kazeiTaishoShoyo As DataColumn = New DataColumn(KAZEITAISHOSHOYO)
        Dim dc_hoteiKojoShoyo As DataColumn = New DataColumn(HOTEIKOJOSHOYO)
        Dim dc_shutkuzeiShoyo As DataColumn = New DataColumn(SHUTOKUZEISHOYO)
        Dim dc_sashihikiShikyuShoyo As DataColumn = New DataColumn(SASHIHIKISHIKYUSHOYO)

        Dim dc_kazeiTaishoKei As DataColumn = New DataColumn(KAZEITAISHOKEI)
        Dim dc_hoteiKojoKei As DataColumn = New DataColumn(HOTEIKOJOKEI)
        Dim dc_shutokuzeiKei As DataColumn = New DataColumn(SHUTOKUZEIKEI)
        Dim dc_sashihikiShikyuKei As DataColumn = New DataColumn(SASHIHIKISHIKYUKEI)

        ' Set from the page's employee row only in layout "0" per-employee mode.
        Dim shainKanriId As String = "0"
        For P As Integer = 0 To pageCount - 1

            ' The one DataTable is reused for every page. Clearing columns detaches the shared
            ' DataColumn objects so they can be added again below.
            dt.Rows.Clear()
            dt.Columns.Clear()

            dt.TableName = NKYSUMLIST & CStr(P)

            ht.Clear()

            For x As Integer = 0 To 11
                ht.Add(x, 0D)
            Next

            'DataColumn登録
            dt.Columns.Add(dc_kazeiTaishoKyuyo)          '課税対象給与（年）
            dt.Columns.Add(dc_hoteiKojoKyuyo)            '賞与分き得額控除額（年）
            dt.Columns.Add(dc_shutokuzeiKyuyo)           '給与分き得にかかる税額（年）
            dt.Columns.Add(dc_sashihikiShikyukyuyo)      '情報書式差引支給額（年）

            dt.Columns.Add(dc_kazeiTaishoShoyo)          '課税対象賞与（年）
            dt.Columns.Add(dc_hoteiKojoShoyo)            '賞与分き得額控除額（年）
            dt.Columns.Add(dc_shutkuzeiShoyo)            '給与分き得にかかる税額（年）
            dt.Columns.Add(dc_sashihikiShikyuShoyo)      '情報書式差引支給額（年）

            dt.Columns.Add(dc_kazeiTaishoKei)            '課税対象計（年）
            dt.Columns.Add(dc_hoteiKojoKei)              '賞与分き得額控除額（年）
            dt.Columns.Add(dc_shutokuzeiKei)             '給与分き得にかかる税額（年）
            dt.Columns.Add(dc_sashihikiShikyuKei)        '情報書式差引支給額（年）

            ' NewRow is called after the columns are added, so the row has all 12 cells.
            Dim row As DataRow = dt.NewRow

            Dim zenshaDrs() As DataRow
            Dim drOutFlg As Integer
            Dim nameKbnNum As Integer
            Dim NkyNum As Integer
            Dim sashihikiNum As Integer

            If "0" = layoutType Then

                If "1".Equals(paramList.Item(ACTIONKBN).ToString) Then
                    shainKanriId = NStr(nkyShaininfoDataForPrint.Tables(0).Rows(P).Item(KANRIID))
                    ' The combined pay table is filtered to the current page's employee.
                    zenshaDrs = nkyKyuyoMeisaiDataForPrint.Tables(0).Select("KanriID=" & shainKanriId)
                Else
                    zenshaDrs = nkyKyuyoMeisaiDataForPrint.Tables(0).Select()
                End If

                '2015/08/19 繰り返し取得する項目をループの前に移動（適切なタイミングではないが、とりあえず性能対応）
                drs = nkyTitleTableDataForPrint.Tables(0).Select(DATAKOUMOKUKBN & "='3'" & " AND " & DATAKOUMOKUID & "=" & KOUMOKUKBNID99.ToString())
                ' The found OutputRowNumber names the value column to add up. For example, 12
                ' means pay rows are summed from OutputValue12.
                drOutFlg = NInt(drs(0).Item(OUTPUTROWNUMBER))

                drs = nkyTitleTableDataForPrint.Tables(0).Select(DATAKOUMOKUKBN & "='4'" & " AND " & DATAKOUMOKUID & "=" & KOUMOKUKBNID96.ToString())
                nameKbnNum = NInt(drs(0).Item(OUTPUTROWNUMBER))

                drs = nkyTitleTableDataForPrint.Tables(0).Select(DATAKOUMOKUKBN & "='4'" & " AND " & DATAKOUMOKUID & "=" & KOUMOKUKBNID7.ToString())
                NkyNum = NInt(drs(0).Item(OUTPUTROWNUMBER))

                drs = nkyTitleTableDataForPrint.Tables(0).Select(DATAKOUMOKUKBN & "='5'" & " AND " & DATAKOUMOKUID & "=" & KOUMOKUKBNID99.ToString())
                sashihikiNum = NInt(drs(0).Item(OUTPUTROWNUMBER))

                For x As Integer = 0 To zenshaDrs.Length - 1
                    ' Accumulators 0 to 3 add the four looked-up OutputValue columns over every
                    ' matching pay row.
                    ht.Item(0) = CDec(NDec(ht.Item(0)) + NDec(zenshaDrs(x).Item(OUTPUTVALUE & drOutFlg.ToString)))    '課税対象給与（年）
                    ht.Item(1) = CDec(NDec(ht.Item(1)) + NDec(zenshaDrs(x).Item(OUTPUTVALUE & nameKbnNum.ToString)))  '賞与分き得額控除額（年）
                    ht.Item(2) = CDec(NDec(ht.Item(2)) + NDec(zenshaDrs(x).Item(OUTPUTVALUE & NkyNum.ToString))) '給与分き得にかかる税額（年）
                    ht.Item(3) = CDec(NDec(ht.Item(3)) + NDec(zenshaDrs(x).Item(OUTPUTVALUE & sashihikiNum.ToString)))    '差引支給額（年）
                Next

            Else
                ' Other layouts read named columns from the page's own pay table; an empty table
                ' leaves these four at 0.
                If nkyKyuyoMeisaiDataForPrint.Tables(NKYKYUYOMEISAI & CStr(P)).Rows.Count <> 0 Then
                    For x As Integer = 0 To nkyKyuyoMeisaiDataForPrint.Tables(NKYKYUYOMEISAI & CStr(P)).Rows.Count - 1

                        'テーブルに気を付けながら、ItemArrayから各項目検索へ変更
                        ht.Item(0) = CDec(NDec(ht.Item(0)) + NDec(nkyKyuyoMeisaiDataForPrint.Tables(NKYKYUYOMEISAI & CStr(P)).Rows(x).Item("TotalKazeiTaisho")))   '課税対象計（年）
                        ht.Item(1) = CDec(NDec(ht.Item(1)) + NDec(nkyKyuyoMeisaiDataForPrint.Tables(NKYKYUYOMEISAI & CStr(P)).Rows(x).Item("HoteiKojokei")))    '賞与分き得額控除額（年）
                        ht.Item(2) = CDec(NDec(ht.Item(2)) + NDec(nkyKyuyoMeisaiDataForPrint.Tables(NKYKYUYOMEISAI & CStr(P)).Rows(x).Item("Shutokuzei")))      '給与分き得にかかる税額（年）
                        ht.Item(3) = CDec(NDec(ht.Item(3)) + NDec(nkyKyuyoMeisaiDataForPrint.Tables(NKYKYUYOMEISAI & CStr(P)).Rows(x).Item(SASHIHIKISHIKYU)))   '情報書式差引支給額（年）
                    Next
                End If
            End If

            ' Bonus rows feed accumulators 4 to 7 from the KazeiTaishoShoyo, ShahoKei,
            ' KoumokuSetteichi and SashihikiShikyu columns.
            If nkyShoyoDataForPrint.Tables(NKYSHOYOTABLE & CStr(P)).Rows.Count <> 0 Then
                For x As Integer = 0 To nkyShoyoDataForPrint.Tables(NKYSHOYOTABLE & CStr(P)).Rows.Count - 1

                    '社保計は漏れがあったので追加
                    ht.Item(4) = CDec(NDec(ht.Item(4)) + NDec(nkyShoyoDataForPrint.Tables(NKYSHOYOTABLE & CStr(P)).Rows(x).Item(KAZEITAISHOSHOYO)))     '課税対象賞与（年）
                    ht.Item(5) = CDec(NDec(ht.Item(5)) + NDec(nkyShoyoDataForPrint.Tables(NKYSHOYOTABLE & CStr(P)).Rows(x).Item(SHAHOKEI)))      '社保計
                    ht.Item(6) = CDec(NDec(ht.Item(6)) + NDec(nkyShoyoDataForPrint.Tables(NKYSHOYOTABLE & CStr(P)).Rows(x).Item(KOUMOKUSETTEICHI)))      '項目設定地
                    ht.Item(7) = CDec(NDec(ht.Item(7)) + NDec(nkyShoyoDataForPrint.Tables(NKYSHOYOTABLE & CStr(P)).Rows(x).Item(SASHIHIKISHIKYU)))   '情報書式差引支給額（年）
                Next
            End If

            ' Cells 0 to 7 copy the accumulators. Cells 8 to 11 are then replaced by the pay plus
            ' bonus pairs (0+4, 1+5, 2+6, 3+7). For example, 300000 in cell 0 and 100000 in cell 4
            ' give 400000 in cell 8.
            For z As Integer = 0 To 11

                row(z) = ht.Item(z)

                Select Case z
                    Case 8
                        row(z) = CDec(NDec(ht.Item(0)) + NDec(ht.Item(4)))          '課税対象計（年）
                    Case 9
                        row(z) = CDec(NDec(ht.Item(1)) + NDec(ht.Item(5)))          '賞与分き得額控除額（年）
                    Case 10
                        row(z) = CDec(NDec(ht.Item(2)) + NDec(ht.Item(6)))      '給与分き得にかかる税額（年）
                    Case 11
                        row(z) = CDec(NDec(ht.Item(3)) + NDec(ht.Item(7)))      '情報書式差引支給額（年）
                End Select
            Next

            dt.Rows.Add(row)
            ' A copy is stored because dt is cleared and reused on the next page.
            dscol.Tables.Add(dt.Copy)
        Next

        Return dscol

    End Function
#End Region

#Region "出力編集（From）DS編集処理"

    ''' <summary>
    ''' 出力編集（From）DS編集処理
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>

    Private Function fromDataSet() As DataSet
        Dim kojinCahr As String
        Dim zensha As String
        Dim dc As DataColumn
        Dim DateCla As New DateUtil
        Dim JpnEra1 As String
        Dim JpnEra2 As String
        Dim nendoEra As JapaneseEra
        Dim koJinStr As String = Nothing
        Dim kikanfromDate As String
        Dim kikantoDate As String
        Dim ds As New DataSet
        Dim yearKojinJa As String
        Dim scol As New Hashtable
        Dim row As DataRow
        Dim dtShakei As New DataTable  ' Table 社会計
        dc = New DataColumn

        ' Column order follows formPrintList, so row(0) is ActionKbn and row(18) is Era-Zensha.
        For i As Integer = 0 To formPrintList.Length - 1
            dc = New DataColumn(formPrintList(i))
            dtShakei.Columns.Add(dc)
        Next

        dtShakei.TableName = FROMTABLE         'データテーブル名を設定

        '↓↓2016.02.02追加
        Dim ID As Integer = pageCount
        ' The individual-selection label is filled only for selection "2"; otherwise KobetsuShitei
        ' stays Nothing.
        If "2".Equals(NStr((CType(Me.cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase)).Value)) Then
            koJinStr = KOBETSUSTR
        End If

        row = dtShakei.NewRow()
        '事業所範囲の指定
        If STR_BANK.Equals(NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd()) And
            STR_BANK.Equals(NStr(cboJigyoshoCodeTo.DBValue).TrimEnd()) Then
            ' When both office codes are blank, the From cell shows "すべて" and the separator cell
            ' is left Nothing. Otherwise the From code and "～" are used. The two blocks below
            ' follow the same pattern for department and employee codes.
            JpnEra1 = STR_SIBETE
        Else
            JpnEra1 = NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd()
            JpnEra2 = STR_KIGO
        End If

        '部課範囲の指定
        If STR_BANK.Equals(NStr(cboBukaCodeFrom.DBValue).TrimEnd()) And
            STR_BANK.Equals(NStr(cboBukaCodeTo.DBValue).TrimEnd()) Then
            kikanfromDate = STR_SIBETE
        Else
            kikanfromDate = NStr(cboBukaCodeFrom.DBValue).TrimEnd()
            kikantoDate = STR_KIGO
        End If

        '社員範囲の指定
        If STR_BANK.Equals(NStr(cboShainCodeFrom.DBValue).TrimEnd()) And
                STR_BANK.Equals(NStr(cboShainCodeTo.DBValue).TrimEnd()) Then
            kojinCahr = STR_SIBETE
        Else
            kojinCahr = NStr(cboShainCodeFrom.DBValue).TrimEnd()
            zensha = STR_KIGO
        End If

        ' The year label comes from the business year start date, not from the entered period.
        nendoEra = DateCla.ToJapaneseEra(CType(UserContext, UserContextData).Komonsaki.FromJigyoNendo)
        ' Era year 1 prints as "元"; other years are right-aligned to width 2, so 5 becomes " 5".
        If nendoEra.Year = 1 Then
            yearKojinJa = "元"
        Else
            yearKojinJa = String.Format("{0, 2}", nendoEra.Year)
        End If

        ' The per-employee and company column pairs (2/4, 3/5, 17/18) receive the same values.
        row(0) = paramList.Item(ACTIONKBN)
        row(1) = CType(UserContext, UserContextData).Komonsaki.Name
        row(2) = yearKojinJa
        row(3) = nendoEra.Era & yearKojinJa & "年"
        row(4) = yearKojinJa
        row(5) = nendoEra.Era & yearKojinJa & "年"
        ' Filled from pageCount, so this must run after SelectNkyKyuyoMeisaiData.
        row(6) = pageCount
        row(7) = JpnEra1
        row(8) = NStr(cboJigyoshoCodeTo.DBValue).TrimEnd()
        row(9) = kikanfromDate
        row(10) = NStr(cboBukaCodeTo.DBValue).TrimEnd()
        row(11) = kojinCahr
        row(12) = NStr(cboShainCodeTo.DBValue).TrimEnd()
        row(13) = koJinStr
        '↑↑2016.02.02追加
        row(14) = JpnEra2
        row(15) = kikantoDate
        row(16) = zensha
        row(17) = nendoEra.Era
        row(18) = nendoEra.Era
        dtShakei.Rows.Add(row)
        ds.Tables.Add(dtShakei)
        Return ds

    End Function
#End Region

#Region "出力編集の内部処理"
    ''' <summary>
    ''' Loads the output style rows and, for the row with code "019", sets the label text and
    ''' layoutType from OutputStyleKbn. If no such row exists, the label becomes empty and
    ''' layoutType keeps its previous value.
    ''' </summary>
    Private Sub SetOutputStyleInfo()

        Dim nkyChinginGW As New NkyChinginOutputBusinessLogicGW

        ' Called from Load and F6 as well, so TableId may or may not already be in paramList.
        If (paramList.ContainsKey(TABLEID)) Then
            paramList.Remove(TABLEID)
        End If

        paramList.Add(TABLEID, OUTPUTSTYLE)

        '出力様式の取得
        chinginResultData = nkyChinginGW.GetData(UserContext, paramList)

        nkyOutputStyle = chinginResultData.NkyOutputStyleData

        ' Cleared first, so an unmatched style leaves the label empty rather than stale.
        Me.lblDaichoOutputStyle.Text = String.Empty

        Const FILTER As String = " OutputStyleType = 1 "
        Const SORT_ORDER As String = " OutputStyleCode ASC "
        ' Only rows with OutputStyleType 1 are checked, in ascending code order; if several "019"
        ' rows match, the last one wins.
        Dim styleRows() As DataRow = nkyOutputStyle.M_NkyOutputStyle.Select(FILTER, SORT_ORDER)
        Dim drArr() As NkyOutputStyleData.M_NkyOutputStyleRow

        Dim code As String

        drArr = styleRows
        If drArr.Length <> 0 Then

            For i As Integer = 0 To drArr.Length - 1

                '様式コードの判定（年間賃金台帳：019）
                code = NStr(drArr(i)("OutputStyleCode"))

                If code = "019" Then
                    ' 現在のレイアウトを設定
                    If "0".Equals(NStr(drArr(i).Item(OUTPUTSTYLEKBN)).TrimEnd()) Then
                        lblDaichoOutputStyle.Text = "レイアウト指定様式"
                        layoutType = "0"        '様式のセット
                    ElseIf "1".Equals(NStr(drArr(i).Item(OUTPUTSTYLEKBN)).TrimEnd()) Then
                        lblDaichoOutputStyle.Text = "レイアウト固定様式"
                        layoutType = "1"        '様式のセット
                    End If
                End If
            Next
        End If

    End Sub
#End Region

    'ロード後フラグ管理
    Private mLoadFlg As Boolean = False

    ''' <summary>
    ''' Ignored until Load finishes. Selecting the retirement option restores the default cutoff and
    ''' enables the date box; selecting the all option clears the date and disables it. Either way
    ''' the employee grid is reloaded.
    ''' </summary>
    Private Sub optTaishoku_CheckedChanged(sender As Object, e As EventArgs) Handles optTaishoku.CheckedChanged

        If mLoadFlg = False Then Return

        ' This handler also runs when optTaishoku becomes unchecked, which is when the
        ' optTaishokuAll branch applies.
        If Me.optTaishoku.Checked = True Then
            Me.txtTaishokuDate.Value = CType(UserContext, UserContextData).Komonsaki.FromJigyoNendo.AddDays(-1)
            Me.txtTaishokuDate.Enabled = True
            TaisyokuYmd = Me.txtTaishokuDate.Value
            Call SetShainListGrid()
        ElseIf Me.optTaishokuAll.Checked = True Then
            ' Date.MinValue together with an empty Era clears the date control.
            Me.txtTaishokuDate.Value = Date.MinValue
            Me.txtTaishokuDate.Era = ""
            Me.txtTaishokuDate.Enabled = False
            TaisyokuYmd = Me.txtTaishokuDate.Value
            Call SetShainListGrid()
        End If

    End Sub

    ''' <summary>
    ''' Reloads the employee grid only when some part of the date was edited, then clears the
    ''' Modified flags so a later validation with no new edit does not query again.
    ''' </summary>
    Private Sub txtTaishokuDate_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtTaishokuDate.Validating
        If mLoadFlg = False Then Return

        If (txtTaishokuDate.cmbEra.Modified OrElse txtTaishokuDate.cmbYear.Modified OrElse txtTaishokuDate.cmbMonth.Modified OrElse txtTaishokuDate.cmbDay.Modified) Then
            Me.TaisyokuYmd = txtTaishokuDate.Value
            Call SetShainListGrid()

            txtTaishokuDate.cmbEra.Modified = False
            txtTaishokuDate.cmbYear.Modified = False
            txtTaishokuDate.cmbMonth.Modified = False
            txtTaishokuDate.cmbDay.Modified = False
        End If

    End Sub

End Class
