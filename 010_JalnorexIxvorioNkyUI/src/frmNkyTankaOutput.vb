' Builds a listing of unit-price, payment and deduction items for each employee and hands it to
' the report engine. On load the form takes its exclusive lock, fills the employment-class combo
' and takes the latest applicable month from the pay-date master through GetObjectDate. On F9 it
' validates the inputs and re-reads that month. GetSyainInfo then fetches the employees matching
' the screen filters and, for each one, fetches the three item lists and packs them into one wide
' row of a single DataTable. The form-level fields row, jRow, tankaNo and kojoNo carry state
' between the fill methods, so GetTanka, GetSikyu and GetKoujyo must run in that order for each
' row.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


<ClassVersionAttribute("11.3.0")> _
Public Class frmNkyTankaOutput
    Inherits frmNkyOutputBase

    '-----------------------------------------------------------------------------------------------------------
    '  定数宣言
    '-----------------------------------------------------------------------------------------------------------
    Private Const STR_ALL As String = "すべて"
    Private Const STR_GETU As String = "月"
    Private Const STR_KOJO As String = "控除"
    ''' <summary>
    ''' Written into header column 7 when the selection list holds any entries.
    ''' </summary>
    Private Const STR_HAS As String = "ある"
    Private Const STR_BY_RANGE As String = "範囲指定"
    ''' <summary>
    ''' Compared with the trimmed output-instruction value; only this choice triggers the
    ''' selection-list check before printing.
    ''' </summary>
    Private Const STR_BY_PERSON As String = "個別指定"
    ''' <summary>
    ''' Prefixed to the name of the first unit-price or payment item in an employee row, so the
    ''' report can tell where that block begins.
    ''' </summary>
    Private Const STR_TANKAKBN As String = "単価フラグ"
    ''' <summary>
    ''' Prefixed to the name of the first deduction item in an employee row.
    ''' </summary>
    Private Const STR_KOJOKBN As String = "控除フラグ"
    '-----------------------------------------------------------------------------------------------------------
    '  変数宣言
    '-----------------------------------------------------------------------------------------------------------
    Dim gw As NkyTankaOutputBusinessLogicGW = New NkyTankaOutputBusinessLogicGW()

    ''' <summary>
    ''' Shared by every gw.GetData call and overwritten by each one, so the needed sub-results are
    ''' copied into their own fields right after each call.
    ''' </summary>
    Dim nkyTankaOutputResult As NkyTankaOutputResultData

    '締め日マスタ
    Dim nkyKyuyoShiKyubi As NkyKyuyoShikyubiData

    '雇用区分
    Dim nkyKoyouKbn As DataSet

    '単価情報
    Dim nkyTankaInfo As DataSet

    '支給情報
    Dim nkySikyuuInfo As DataSet

    '控除情報
    Dim nkyKoyoInfo As DataSet

    '社員情報
    Dim syainData As DataSet

    '初期化時の年月
    Dim initMonth As String = String.Empty

    '共通のパラメータ
    Dim comData As NkyCommonSelectCustomInfo

    '適用日
    Dim tekiYoubi As String = String.Empty

    '単価、手当の出力条件のパラメータ
    Dim commonData As NkyCommonSelectCustomInfo
    ''' <summary>
    ''' Data set handed to the report. GetSyainInfo replaces it on every run and adds a table only
    ''' when at least one employee was found, so an empty Tables collection means there is nothing
    ''' to print.
    ''' </summary>
    Dim ds As DataSet = New DataSet()
    ''' <summary>
    ''' Employee row being filled; GetTanka, GetSikyu, GetKoujyo and GetGroupKomoku all write into
    ''' this shared field.
    ''' </summary>
    Dim row As DataRow
    Dim tempTableDs As DataTable = New DataTable()
    Dim kanriId As String = String.Empty
    Dim getu As String = String.Empty
    Dim koyouKbnId As String = String.Empty
    Dim koyouKbnName As String = String.Empty
    ''' <summary>
    ''' Index of the last column written in row. It starts at 4 for each employee because columns 0
    ''' to 4 hold the group items, and each item then takes two more columns.
    ''' </summary>
    Dim jRow As Integer = 0
    Dim pageNo As Integer = 0
    ''' <summary>
    ''' Count of unit-price plus payment items in the current row; GetSikyu reads it to decide where
    ''' the block marker goes. It is reset to 0 after each employee, as is kojoNo.
    ''' </summary>
    Dim tankaNo As Integer = 0
    Dim kojoNo As Integer = 0

    ''' <summary>
    ''' Trailer row appended after all employee rows; column 0 is set to 0 and columns 1 to 9 carry
    ''' the report header values.
    ''' </summary>
    Dim pageRow As DataRow

    '雇用区分の情報のDataTable作成
    Dim koyouKbnDataTable As DataTable
    ''' <summary>
    ''' Holds the employment-class IDs, one per column, in the same order as the combo items that
    ''' follow the leading all entry.
    ''' </summary>
    Dim koyouKbnDataRow As DataRow

    '雇用区分の数量
    Dim shainRows As Integer = 0

    ''' <summary>
    ''' Holds the employment-class names at the same column indexes as the IDs in koyouKbnDataRow,
    ''' so one column index maps an ID to its name.
    ''' </summary>
    Dim koyouKbnDataRowVal As DataRow
    '-----------------------------------------------------------------------------------------------------------
    '   処理名 ：フォームロード処理
    '   関数名 ：frmNkyTankaOutput_Load
    '   引  数 ：なし
    '   備  考 ：
    '-----------------------------------------------------------------------------------------------------------
    Private Sub frmNkyTankaOutput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'プログレスバー表示の呼び出し
        Dim pd As JalnorexProgressDialog = New JalnorexProgressDialog()
        ' Every step runs while the progress dialog is shown; on any exception the dialog is
        ' closed before the error message so it does not stay on screen.
        Try
            '「処理中」メッセージあり
            pd.UseWaitMessage = True
            pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pd.Show(Me)

            '排他ロック
            ExclusionRegist()

            '初期化
            InitPage()

            '出力指示コードを取得
            Me.GetReportList("NkyTanka")

            '出力情報作成
            YobidasuMotoFormID = "frmNkyTankaOutput"
            YobidasuMotoType = "4"

            'データグリッドの表示
            SetShainListGrid()

            'プログレスバーを終了
            pd.Close()
            pd.Dispose()

        Catch ex As Exception
            pd.Close()
            pd.Dispose()
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '	処理名 ：F9キー押下処理
    '	関数名 ：frmNkyTankaOutput_F9KeyDown
    '	引  数 ：なし
    '	備  考 ：
    '-----------------------------------------------------------------------------------------------------------
    Private Sub frmNkyTankaOutput_F9KeyDown() Handles MyBase.F9KeyDown
        Dim pd As New JalnorexProgressDialog

        ' Each Exit Sub inside this Try still runs the Finally block, so the progress dialog is
        ' closed on every validation failure.
        Try
            'プログレスバー作成
            pd.UseWaitMessage = True
            pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pd.Show(Me)

            '出力日
            txtSyuturyokuBi.ClearError()
            '必須項目チェック
            If gpbSyuturyokuBiIn1.Checked = True Then
                ' The output date is required only when the first date option is selected.
                If DBNull.Value Is txtSyuturyokuBi.DBValue Then
                    txtSyuturyokuBi.SetError()
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShuturyokuDateRequire", "", "", "", "", "", "")
                    Exit Sub
                End If
            End If


            '画面項目のチェック処理(事前処理)
            If ValidatedFormCode() = False Then
                Exit Sub
            End If

            '出力指示の取得
            Dim outputType As String = NStr(cboOuputShiji.DBValue).TrimEnd()

            '範囲指定選択チェック
            If STR_BY_PERSON.Equals(outputType) Then
                ' Other output instructions skip this selection-list check.
                If ValidatedLstSentaku() = False Then
                    Exit Sub
                End If
            End If

            '取得対象社員をテーブルに保存
            GetObjectDate()

            '社員情報の取得
            GetSyainInfo()

            '0件判定
            If ds.Tables.Count = 0 Then
                ' GetSyainInfo adds its table only when employees were found, so no table means no
                ' employee matched the filters.
                UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            '出力情報の作成
            Dim psdf As PrintShijiDataInfo

            ' Stays empty when the date box has no value; otherwise it holds the date formatted as
            ' yyyyMMdd.
            Dim sOutputDate As String = String.Empty
            '出力日
            If DBNull.Value IsNot txtSyuturyokuBi.DBValue Then
                sOutputDate = Format(txtSyuturyokuBi.DBValue, "yyyyMMdd")
            End If
            psdf = New PrintShijiDataInfo()
            psdf.Add("NkyTankaEdit", ds, sOutputDate)

            '出力中画面を閉じる
            pd.Close()
            pd.Dispose()
            ' Setting pd to Nothing keeps the Finally block from closing the dialog a second time.
            pd = Nothing

            '帳票出力クラス呼び出し
            MyBase.ReportStartCallingAuto(psdf)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If pd IsNot Nothing Then
                '出力中画面を閉じる
                pd.Close()
                pd.Dispose()
                pd = Nothing
            End If
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '   処理名 ：初期設定処理
    '   関数名 ：InitPage
    '   引  数 ：なし
    '   備  考 ：
    '-----------------------------------------------------------------------------------------------------------
    Private Sub InitPage()
        '雇用区分情報をプルダウンにセット  
        SetCboKoyou()
        '出力日
        SetSystemDate()

        gpbSyuturyokuBiIn1.Checked = True


    End Sub

    ''' <summary>
    ''' Fills the employment-class combo and builds koyouKbnDataTable, a two-row table whose first
    ''' row holds the IDs and whose second row holds the names, with one column per class.
    ''' </summary>
    Private Sub SetCboKoyou()
        '支給日データから適用月を取得
        GetObjectDate()
        ' When no pay-date row matched and tekiYoubi is still empty, initMonth falls back to "1".
        If String.Empty.Equals(tekiYoubi) Then
            initMonth = "1"
        Else
            initMonth = tekiYoubi
        End If

        '雇用区分のデータの取得
        nkyTankaOutputResult = gw.GetData(MyBase.UserContext, initMonth, 1, comData, Nothing, 0, String.Empty, String.Empty, "")
        nkyKoyouKbn = nkyTankaOutputResult.NkyKoyouKbnData
        cboKoyou.Items.Clear()
        cboKoyou.Items.Add(STR_ALL)
        Dim dtKoyouKbn As DataTable = nkyKoyouKbn.Tables(0)
        If 0 <> dtKoyouKbn.Rows.Count Then

            '雇用区分のDataTable作成
            koyouKbnDataTable = New DataTable()
            ' shainRows is the last column index, not a count. With 3 classes it is 2, and AddRow
            ' then adds 3 columns (0 to 2).
            shainRows = dtKoyouKbn.Rows.Count - 1
            '雇用区分のDataTableをcoulns数を作成
            AddRow(koyouKbnDataTable, shainRows)
            '雇用区分のdatarowを作成
            koyouKbnDataRow = koyouKbnDataTable.NewRow()
            koyouKbnDataRowVal = koyouKbnDataTable.NewRow()

            Dim kni As Integer
            ' Combo item i+1 and column i of both rows describe the same class, because the all
            ' entry sits at combo index 0.
            For kni = 0 To dtKoyouKbn.Rows.Count - 1
                '編集データに追加
                cboKoyou.Items.Add(Nothing, NStr(dtKoyouKbn.Rows(kni)("KoyouKbnName")), NStr(dtKoyouKbn.Rows(kni)("KoyouKbnID")))
                koyouKbnDataRow(kni) = NStr(dtKoyouKbn.Rows(kni)("KoyouKbnID"))
                koyouKbnDataRowVal(kni) = NStr(dtKoyouKbn.Rows(kni)("KoyouKbnName"))

            Next
            '雇用区分のdatatableにdatarowをInsert
            koyouKbnDataTable.Rows.Add(koyouKbnDataRow)
            '雇用区分のdatatableにdatarowValをInsert
            koyouKbnDataTable.Rows.Add(koyouKbnDataRowVal)

        End If
        dtKoyouKbn = Nothing
        ' Index 0 selects the all entry.
        cboKoyou.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads the pay-date master and sets tekiYoubi to the Tsuki value of the matching row that
    ''' sorts last. When nothing matches, tekiYoubi keeps whatever value it held before.
    ''' </summary>
    Private Sub GetObjectDate()
        nkyTankaOutputResult = gw.GetData(MyBase.UserContext, String.Empty, 2, Nothing, String.Empty, 0, String.Empty, String.Empty, "")
        '支給日データを取得
        nkyKyuyoShiKyubi = nkyTankaOutputResult.NkyKyuyoShikyubiData

        '締め日に関する情報のマスタテーブルの作成
        Dim where_cond = "ShikyuKbnID = 0 AND Kai = 1 AND InputFlg = 1 "
        Dim sort_cond = "Tsuki ASC"
        Dim sel_rows() As DataRow
        ' Only rows with ShikyuKbnID 0, Kai 1 and InputFlg 1 are kept, sorted by Tsuki ascending.
        ' The last element is imported into a clone of the schema so it can be read at index 0.
        sel_rows = nkyKyuyoShiKyubi.M_NkyKyuyoShikyubi.Select(where_cond, sort_cond)
        Dim dtShikyuubi As DataTable
        dtShikyuubi = nkyKyuyoShiKyubi.Tables(0).Clone()
        If 0 <> sel_rows.Length Then
            dtShikyuubi.ImportRow(sel_rows(sel_rows.Length - 1))

            '適用日を取得
            tekiYoubi = NStr(dtShikyuubi.Rows(0)("Tsuki"))
        End If

    End Sub

    Private Sub SetSystemDate()
        txtSyuturyokuBi.Value = Date.Today
    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '   処理名 ：ヘッダー情報 社員情報の取得をする　
    '   関数名 ：GetSyainInfo
    '   引  数 ：なし
    '   備  考 ：
    '-----------------------------------------------------------------------------------------------------------
    Private Sub GetSyainInfo()
        Dim kni As Integer
        '画面から共通パラメータを取得
        GetCommonParam()
        ' Fetches the employees matching the screen filters in commonData and the chosen
        ' employment class. The class code comes from matching the combo's display text against
        ' its items.
        nkyTankaOutputResult = gw.GetData(MyBase.UserContext, initMonth, 3, commonData, String.Empty, 0, Format(MyBase.UserContext.GyomuDate, "yyyyMMdd"), GetComboCode(cboKoyou, cboKoyou.DisplayText), NStr(cboKoyou.Text))
        syainData = nkyTankaOutputResult.NkySyainInfoData
        ds = New DataSet()
        tempTableDs = New DataTable()
        Dim dtSyain As DataTable = syainData.Tables(0)
        ' Adds 169 columns (0 to 168). Columns 0 to 4 hold the group items, so from column 5 there
        ' is room for 82 name/value pairs per employee across unit prices, payments and
        ' deductions.
        AddRow(tempTableDs, 168)
        If dtSyain.Rows.Count <> 0 Then
            For kni = 0 To syainData.Tables(0).Rows.Count - 1
                row = tempTableDs.NewRow()
                kanriId = NStr(syainData.Tables(0).Rows(kni)("KanriID"))
                ' Every employee uses the same month, the tekiYoubi set by the last GetObjectDate
                ' call.
                getu = tekiYoubi
                koyouKbnId = NStr(syainData.Tables(0).Rows(kni)("KoyouKbnID"))
                '明細数に対応する最大数にする
                jRow = 4
                ' One call per employee returns the three item lists used by the fill methods
                ' below.
                nkyTankaOutputResult = gw.GetData(MyBase.UserContext, initMonth, 4, Nothing, kanriId, NInt(getu), Format(MyBase.UserContext.GyomuDate, "yyyyMMdd"), koyouKbnId, "")
                nkyTankaInfo = nkyTankaOutputResult.NkyTankaInfoData
                nkySikyuuInfo = nkyTankaOutputResult.NkySikyuuInfoData
                nkyKoyoInfo = nkyTankaOutputResult.NkyKoyoInfoData
                '   単価処理
                GetTanka()
                '   支給処理
                GetSikyu()
                '   控除処理
                GetKoujyo()
                ' Example layout: with 2 unit prices, 1 payment and 1 deduction, the unit prices
                ' take columns 5-6 and 7-8, the payment 9-10 and the deduction 11-12. Columns 0 to
                ' 4 are written here, after the items.
                GetGroupKomoku(kni)

                '一時テーブルに追加する
                tempTableDs.Rows.Add(row)
                ' Reset so the next employee's GetSikyu sees 0 unless that employee's own GetTanka
                ' found rows.
                tankaNo = 0
                kojoNo = 0
            Next

            If tempTableDs.Rows.Count > 0 Then
                ' The trailer row is added once, after the loop, so it is the table's last row.
                pageRow = tempTableDs.NewRow()
                pageRow(0) = 0
                GetTitleInfo()
                tempTableDs.Rows.Add(pageRow)
                ds.Tables.Add(tempTableDs)
            End If
        End If
        dtSyain = Nothing
    End Sub

    ''' <summary>
    ''' Copies department, employee and employment-class values from employee row iRow into columns
    ''' 0 to 4 of row.
    ''' </summary>
    Private Sub GetGroupKomoku(ByVal iRow As Integer)
        '社員情報
        Dim dtSyain As DataTable = syainData.Tables(0)
        '部課コード
        row(0) = NStr(dtSyain.Rows(iRow)("BukaCode"))
        '部課名
        row(1) = NStr(dtSyain.Rows(iRow)("BukaName"))
        '社員コード
        row(2) = NStr(dtSyain.Rows(iRow)("ShainCode"))
        '社員名
        row(3) = NStr(dtSyain.Rows(iRow)("ShainName"))
        '雇用区分
        row(4) = NStr(dtSyain.Rows(iRow)("KoyouKbnName"))

        dtSyain = Nothing
    End Sub
    ''' <summary>
    ''' Writes each unit-price item as a name column followed by a value column, advancing jRow by
    ''' two per item; values go through NInt. Sets tankaNo to the item count and leaves it unchanged
    ''' when there are no items.
    ''' </summary>
    Private Sub GetTanka()
        '   単価、手当情報を表示するデータグリッド、 リストを作成します。
        Dim dtTanka As DataTable = nkyTankaInfo.Tables(0)
        If 0 <> dtTanka.Rows.Count Then
            tankaNo = dtTanka.Rows.Count
            Dim kni As Integer
            For kni = 0 To dtTanka.Rows.Count - 1
                '列を設定します。
                jRow = jRow + 1

                If kni = 0 Then
                    row(jRow) = STR_TANKAKBN & NStr(dtTanka.Rows(kni)("KoumokuDisplayName"))
                Else
                    row(jRow) = NStr(dtTanka.Rows(kni)("KoumokuDisplayName"))
                End If
                '-----------------------------------
                jRow = jRow + 1
                row(jRow) = NInt(dtTanka.Rows(kni)("Tanka"))
            Next
        End If
        dtTanka = Nothing
    End Sub
    ''' <summary>
    ''' Appends payment items after the unit-price items in the same two-column pattern and adds
    ''' their count to tankaNo; values are written as strings.
    ''' </summary>
    Private Sub GetSikyu()
        Dim bGetShikyu As Boolean = False
        ' The block marker goes on the first payment item only when GetTanka wrote none, so one
        ' marker starts the combined block. With 0 unit prices and 2 payments the first payment
        ' name gets the prefix; with 1 unit price and 2 payments only the unit price has it.
        If tankaNo <> 0 Then
            bGetShikyu = True
        End If
        '   支給情報を表示するデータグリッド、 リストを作成します。
        Dim dtSikyu As DataTable = nkySikyuuInfo.Tables(0)
        If 0 <> dtSikyu.Rows.Count Then
            tankaNo = tankaNo + dtSikyu.Rows.Count
            Dim kni As Integer
            For kni = 0 To dtSikyu.Rows.Count - 1
                '列を設定します。
                jRow = jRow + 1

                If kni = 0 Then
                    row(jRow) = STR_TANKAKBN & NStr(dtSikyu.Rows(kni)("KoumokuDisplayName"))
                    If bGetShikyu = True Then
                        row(jRow) = NStr(dtSikyu.Rows(kni)("KoumokuDisplayName"))
                    End If
                Else
                    row(jRow) = NStr(dtSikyu.Rows(kni)("KoumokuDisplayName"))
                End If
                '-----------------------------------
                jRow = jRow + 1
                row(jRow) = NStr(dtSikyu.Rows(kni)("Shikyu"))
            Next
        End If
        dtSikyu = Nothing
    End Sub
    ''' <summary>
    ''' Appends deduction items after the payments, marks the first one with STR_KOJOKBN, and sets
    ''' kojoNo to their count.
    ''' </summary>
    Private Sub GetKoujyo()
        '   控除情報を表示するデータグリッド、 リストを作成します。
        Dim dtKoujyo As DataTable = nkyKoyoInfo.Tables(0)
        If 0 <> dtKoujyo.Rows.Count Then
            kojoNo = dtKoujyo.Rows.Count
            Dim kni As Integer
            For kni = 0 To dtKoujyo.Rows.Count - 1
                '列を設定します。
                jRow = jRow + 1
                If kni = 0 Then
                    row(jRow) = STR_KOJOKBN & NStr(dtKoujyo.Rows(kni)("KoumokuDisplayName"))
                Else
                    row(jRow) = NStr(dtKoujyo.Rows(kni)("KoumokuDisplayName"))
                End If
                '-----------------------------------
                jRow = jRow + 1
                row(jRow) = NStr(dtKoujyo.Rows(kni)("Kojo"))
            Next
        End If
        dtKoujyo = Nothing
    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '   処理名 ：画面から共通パラメータを取得する
    '   関数名 ：GetCommonParam
    '   引  数 ：なし
    '   備  考 ：
    '-----------------------------------------------------------------------------------------------------------
    Private Sub GetCommonParam()
        ' A new object is built on each call from the current screen values with trailing spaces
        ' trimmed, so filters from an earlier run are not carried over.
        commonData = New NkyCommonSelectCustomInfo()
        commonData.Kobetsu = NStr(cboOuputShiji.DBValue).TrimEnd()
        commonData.JigyoshoFrom = NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd()
        commonData.JigyoshoTo = NStr(cboJigyoshoCodeTo.DBValue).TrimEnd()
        commonData.BukaCodeFrom = NStr(cboBukaCodeFrom.DBValue).TrimEnd()
        commonData.BukaCodeTo = NStr(cboBukaCodeTo.DBValue).TrimEnd()
        commonData.ShainFrom = NStr(cboShainCodeFrom.DBValue).TrimEnd()
        commonData.ShainTo = NStr(cboShainCodeTo.DBValue).TrimEnd()
        commonData.SelectList = GetKanriID()

    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '   処理名 ：コンボボックスの値取得処理
    '   関数名 ：GetComboCode() As String
    '   引  数 ：combox：コンボボックスコントロール、displayText:表示テキスト
    '   備  考 ：
    '-----------------------------------------------------------------------------------------------------------
    Private Function GetComboCode(ByVal combox As JalnorexComboEditor, ByVal displayText As String) As String
        ' Returns the Description of the first item whose Content equals displayText, or Nothing
        ' when no item matches.
        Dim selectKbnId As String = Nothing
        For index As Integer = 0 To combox.Items.Count - 1

            If displayText.Equals(combox.Items(index).Content) Then
                selectKbnId = NStr(combox.Items(index).Description)

                Exit For
            End If
        Next
        Return selectKbnId
    End Function

    ''' <summary>
    ''' Adds num + 1 unnamed columns because the loop bound is inclusive, and a negative num adds
    ''' none. DataTable gives the columns default names.
    ''' </summary>
    Private Sub AddRow(ByVal table As DataTable, ByVal num As Integer)
        Dim addNum As Integer
        For addNum = 0 To num
            table.Columns.Add()
        Next
    End Sub

    ''' <summary>
    ''' Fills the trailer row with the range filters, a selection flag, the output date and the
    ''' employment-class text for the report header.
    ''' </summary>
    Private Sub GetTitleInfo()

        '帳票のヘッダー情報を設定する

        pageRow(1) = NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd()
        pageRow(2) = NStr(cboJigyoshoCodeTo.DBValue).TrimEnd()
        pageRow(3) = NStr(cboBukaCodeFrom.DBValue).TrimEnd()
        pageRow(4) = NStr(cboBukaCodeTo.DBValue).TrimEnd()
        pageRow(5) = NStr(cboShainCodeFrom.DBValue).TrimEnd()
        pageRow(6) = NStr(cboShainCodeTo.DBValue).TrimEnd()
        If 0 < lstSentaku.Items.Count() Then
            pageRow(7) = STR_HAS
        Else
            pageRow(7) = String.Empty
        End If
        ' When the second date option is chosen the date column is DBNull, even if the date box
        ' still holds a value.
        If gpbSyuturyokuBiIn1.Checked = True Then
            pageRow(8) = NStr(txtSyuturyokuBi.DBValue)
        Else
            pageRow(8) = DBNull.Value
        End If
        pageRow(9) = cboKoyou.Text

    End Sub

    ''' <summary>
    ''' The date box is shown or hidden when an option button receives focus, not when its checked
    ''' state changes.
    ''' </summary>
    Private Sub gpbSyuturyokuBiIn1_GotFocus(sender As Object, e As EventArgs) Handles gpbSyuturyokuBiIn1.GotFocus
        lblSyuturyokuBi.Visible = True
        txtSyuturyokuBi.Visible = True
    End Sub

    Private Sub gpbSyuturyokuBiIn2_GotFocus(sender As Object, e As EventArgs) Handles gpbSyuturyokuBiIn2.GotFocus
        lblSyuturyokuBi.Visible = False
        txtSyuturyokuBi.Visible = False
    End Sub
    ''' <summary>
    ''' Looks up displayText among the IDs in koyouKbnDataRow and returns the name in the same
    ''' column, or Nothing when none matches. It returns an empty string whenever shainRows is 0,
    ''' which is also its value when exactly one class was loaded.
    ''' </summary>
    Private Function GetKbnVal(ByVal combox As JalnorexComboEditor, ByVal displayText As String) As String
        If shainRows = 0 Then
            Return String.Empty
        Else
            Dim selectKbnId As String = Nothing
            ' The bound is inclusive because shainRows is the last column index.
            For index As Integer = 0 To shainRows

                If displayText.Equals(koyouKbnDataRow(index)) Then
                    selectKbnId = NStr(koyouKbnDataRowVal(index))
                    Exit For
                End If
            Next
            Return selectKbnId
        End If

    End Function
End Class
