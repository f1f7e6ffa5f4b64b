' Edits one grade table at a time in a two-column grid: column 0 holds the standard remuneration
' and column 1 holds the upper limit for each grade. The combo box chooses between the health
' insurance table (index 0) and the pension table (index 1). Both tables are typed data tables
' owned by the parent frmNkyZeiritsuInfo form. The grid is the only working copy of the selected
' table. CheckHoushuGetugaku must confirm that the upper limits ascend before a Save routine
' rebuilds that table from the grid. PageAfterSelect loads the health table, a combo change saves
' the outgoing table and loads the incoming one, and both leaving the page and the F9 preview save
' the table currently shown. m_IsFlg, shared by PageAfterSelect and the combo handler, decides
' whether an index change saves and reloads or only records the change.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine

<Framework.Library.Attribute.ClassVersionAttribute("1.0.42")> _
Public Class frmNkyZeiritsuGetsugakuInfo
    Inherits frmNkyTreePageBase


    ''' <summary>
    ''' Set from the parent form in PageAfterSelect and read through the HyojunHoushuKenpo property.
    ''' SaveHoushuKenpoData fetches the same object from the parent again before rewriting its
    ''' table.
    ''' </summary>
    Private m_NkyHyojunHoushuKenpoData As NkyHyojunHoushuKenpoData
    Private m_NkyHyojunHoushuKounenData As NkyHyojunHoushuKounenData
    ''' <summary>
    ''' When False, the next combo change skips the check, save and reload, and only sets the flag
    ''' back to True. It is False before the first PageAfterSelect, so that call's index change does
    ''' not save the still-empty grid. The combo handler also sets it to False just before reverting
    ''' the index after a failed check.
    ''' </summary>
    Private m_IsFlg As Boolean = False

    ''' <summary>
    ''' Returns every row of the health table, with no filter, ordered by the KenpoToukyu column.
    ''' Each read runs a new Select, so the loader's indexed reads each query the table again.
    ''' </summary>
    Private ReadOnly Property HyojunHoushuKenpo As NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow()
        Get
            Return DirectCast(m_NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpo.Select(String.Empty, "KenpoToukyu"), NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow())
        End Get
    End Property
    ''' <summary>
    ''' Pension counterpart of HyojunHoushuKenpo, ordered by the KounenToukyu column.
    ''' </summary>
    Private ReadOnly Property HyojunHoushuKounen As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
        Get
            Return DirectCast(m_NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounen.Select(String.Empty, "KounenToukyu"), NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow())
        End Get
    End Property


    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Overriders "

    ''' <summary>
    ''' PageBoxSelect前処理
    ''' </summary>
    ''' <returns>キャンセル判定</returns>
    ''' <remarks>キャンセル時、True</remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' Returning True cancels the page switch. That happens when PageCheck fails or when the
        ' upper limits of the table on screen are not ascending. An unexpected exception is shown
        ' and then falls through to Return False, so the switch goes ahead.
        Try
            '入力チェックエラーをクリアする
            ErrorChange()

            'ページチェック
            If PageCheck() Then
                Return True
            End If

            ' 確定ボタンにフォーカスを準備する
            btnAffirmation.Focus()
            ' 一旦データをクリアして、現在のシートの内容をデータにセットする。
            ' SaveStartじゃないのはカーソルの移動を防ぐため。
            If cboHokenSyubetsu.SelectedIndex = 0 Then
                ' The grid always holds the table named by the current index, so that index
                ' chooses both the message for the order check and the save routine.
                shtGetsugakuInfo.CornerHeaders(0, 0).Caption = "健康保険等級"

                ' 健康保険の時の退避処理(厚生年金も)
                If CheckHoushuGetugaku("Nky_Err_HyojunHoushuKenpoCompare") Then
                    Return True
                End If
                SaveHoushuKenpoData()
            Else
                shtGetsugakuInfo.CornerHeaders(0, 0).Caption = "厚生年金等級"
                ' 厚生年金の時の退避処理
                If CheckHoushuGetugaku("Nky_Err_HyojunHoushuKounenCompare") Then
                    Return True
                End If
                SaveHoushuKounenData()
            End If

            ' Leaving the page clears all function keys, F9 included, because the second argument
            ' is also False.
            SetFunctionKey(False, False)
        Catch ex As Exception
            '想定外のエラー
            NkyCommon.ShowExceptionMessage(ex)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' PageBoxSelect後処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()
        ' The outer Finally pairs SheetEditEnd with the SheetEditStrat below even when the inner
        ' block fails part way.
        Try
            '編集開始
            Try
                'フォーカス設定がする前に、画面の初期化をしておかないと
                'ローカルに設定しているフォントがフォーカスが無いことでデフォルトの物になってしまう為
                Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

                ' These are references to the parent form's data, so the tables later rewritten by
                ' the save routines are the parent's own.
                m_NkyHyojunHoushuKenpoData = formNkyZeiritsuInfo.NkyZeiritsuInfoData.NkyHyojunHoushuKenpoData
                m_NkyHyojunHoushuKounenData = formNkyZeiritsuInfo.NkyZeiritsuInfoData.NkyHyojunHoushuKounenData

                NkyCommon.SheetEditStrat(Nothing, shtGetsugakuInfo)
                ' Only F9 is shown until the grid gets focus.
                SetFunctionKey(False, True)
                'FunctionKeyを有効にする
                cboHokenSyubetsu.SelectedIndex = 0
                shtGetsugakuInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
                shtGetsugakuInfo.Focus()
                ' 見た目的に、データが選択前のままではしっくりこないので、データテーブルから選択されている内容を選択して
                ' 詰めなおす。
                SetDataHoushuKenpo()
                ' From here on, a change the user makes in the combo saves the outgoing table and
                ' loads the incoming one.
                m_IsFlg = True

            Catch ex As Exception
                NkyCommon.ShowExceptionMessage(ex)
            End Try

        Finally
            NkyCommon.SheetEditEnd(shtGetsugakuInfo, False)
        End Try
    End Sub

#End Region

#Region " Load "

    ''' <summary>
    ''' LOAD時の初期化処理
    ''' </summary>
    ''' <param name="sender">object</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub frmNkyZeiritsuGetsugakuInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Prepares the sheet through its controller, and lets Tab move from cell to cell
            ' inside the grid.
            shtGetsugakuInfo.Controller.InitSheet()
            shtGetsugakuInfo.Controller.IsCellMoveOnTab = True
            shtGetsugakuInfo.Controller.IsMoveOnTab = True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region
#Region "F6KeyDown W"
    ''' <summary>
    ''' 行追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F6KeyDown() Handles Me.F6KeyDown
        Try
            ' Each key handler checks the parent's enabled flag itself, so a key that
            ' SetFunctionKey has disabled does nothing here.
            Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            'F6キーが無効の場合
            If formNkyZeiritsuInfo.UclBaseFunctionControl.F6Enabled = False Then
                Return
            End If

            'PG093(NKY),PG004_0041を実行
            Dim addPos As Integer = NkyCommon.AddFlexibleRow(Me.btnAffirmation, shtGetsugakuInfo, 1)

            '追加行にカーソルを移動する
            shtGetsugakuInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, addPos)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "F7KeyDown W"
    ''' <summary>
    ''' 行挿入
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F7KeyDown() Handles Me.F7KeyDown
        Try
            Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            'F7キーが無効の場合
            If formNkyZeiritsuInfo.UclBaseFunctionControl.F7Enabled = False Then
                Return
            End If

            'PG093(NKY),PG004_0042を実行
            Dim addPos As Integer = NkyCommon.InsertFlexibleRow(Me.btnAffirmation, shtGetsugakuInfo, 1)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "F8KeyDown W"
    ''' <summary>
    ''' 行削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F8KeyDown() Handles Me.F8KeyDown
        Try
            Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            'F8キーが無効の場合
            If formNkyZeiritsuInfo.UclBaseFunctionControl.F8Enabled = False Then
                Return
            End If

            '【Nky_Con_SelectedRowDelete】選択行全てを削除しますか？
            '  「はい」 ⇒ 行削除を実行
            '  「いいえ」　⇒　戻る
            If UIUtil.ShowMessage(formNkyZeiritsuInfo.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> DialogResult.Yes Then
                Return
            End If

            ' DeleteFlexibleRow returns -1 when nothing was deleted. Otherwise the cursor moves to
            ' the returned row and EnterCell is sent there.
            Dim DelPos As Integer = NkyCommon.DeleteFlexibleRow(Me.btnAffirmation, shtGetsugakuInfo, 1, shtGetsugakuInfo.MaxRows - 1, True, 0)
            If DelPos = -1 Then Return

            shtGetsugakuInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, DelPos)

            shtGetsugakuInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "F9KeyDown W"
    ''' <summary>
    ''' プレビュー
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F9KeyDown() Handles Me.F9KeyDown
        Try
            ' The preview first saves the grid into its table, so the report shows what is on
            ' screen. A failed order check returns without a preview, and the Finally still ends
            ' the edit started below.
            Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            'F9キーが無効の場合
            If formNkyZeiritsuInfo.UclBaseFunctionControl.F9Enabled = False Then
                Return
            End If

            ' 確定ボタンにフォーカスを準備する
            btnAffirmation.Focus()
            ' 一旦データをクリアして、現在のシートの内容をデータにセットする。
            ' SaveStartじゃないのはカーソルの移動を防ぐため。
            '編集開始
            NkyCommon.SheetEditStrat(Nothing, shtGetsugakuInfo)
            If cboHokenSyubetsu.SelectedIndex = 0 Then
                shtGetsugakuInfo.CornerHeaders(0, 0).Caption = "健康保険等級"

                ' 健康保険の時の退避処理(厚生年金も)
                If CheckHoushuGetugaku("Nky_Err_HyojunHoushuKenpoCompare") Then
                    Return
                End If
                SaveHoushuKenpoData()
            Else
                shtGetsugakuInfo.CornerHeaders(0, 0).Caption = "厚生年金等級"
                ' 厚生年金の時の退避処理
                If CheckHoushuGetugaku("Nky_Err_HyojunHoushuKounenCompare") Then
                    Return
                End If
                SaveHoushuKounenData()
            End If


            'プレビューデータセットの作成
            Dim dsReport As New DataSet
            With formNkyZeiritsuInfo.NkyZeiritsuInfoData
                ' Copies are added because a DataTable can belong to only one DataSet, and adding
                ' the parent's own tables would throw. The report receives both tables, whichever
                ' type is on screen.
                dsReport.Tables.Add(.NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpo.Copy)
                dsReport.Tables.Add(.NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounen.Copy)
            End With
            Dim rc As New ReportController(Me.ParentForm)
            '出力対象情報コレクション
            Dim ReportFileInfoCol As New OutputInfoCollection
            ' One Crystal Report output entry named NkyHyojunHoshuEdit, fed by the dataset built
            ' above.
            ReportFileInfoCol.add(formNkyZeiritsuInfo.UserContext, "NkyHyojunHoshuEdit", 1, ReportSyurui.CrystalReport, dsReport, Nothing)

            'レポート開始
            rc.ReportStart(formNkyZeiritsuInfo.UserContext, OutputSyurui.プレビュー, PrintSyurui.Preview, False, ReportFileInfoCol, False, False)

            ' The report dataset is disposed only after ReportStart has returned.
            dsReport.Dispose()
            dsReport = Nothing
            rc = Nothing
            ReportFileInfoCol = Nothing
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtGetsugakuInfo, False)
        End Try
    End Sub

#End Region

#Region " ComboBox Events "

    ''' <summary>
    ''' 健康保険料率、厚生年金保険料率が選択された時
    ''' </summary>
    ''' <param name="sender">object</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub cboHokenSyubetsu_SelectedIndexChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cboHokenSyubetsu.SelectedIndexChanged
        ' When this fires, the grid still holds the table that was selected before. A new index of
        ' 0 therefore means the pension data is leaving: it is checked with the pension message
        ' and saved to the pension table before the health table is loaded. Index 1 mirrors this.
        Try
            '編集開始
            NkyCommon.SheetEditStrat(Nothing, shtGetsugakuInfo)

            If cboHokenSyubetsu.SelectedIndex = 0 Then
                shtGetsugakuInfo.CornerHeaders(0, 0).Caption = "健康保険等級"

                If m_IsFlg = True Then
                    If CheckHoushuGetugaku("Nky_Err_HyojunHoushuKounenCompare") Then
                        ' On a failed check the flag is cleared and the index is set back. The
                        ' nested change event raised by that assignment sees the flag False, so it
                        ' only resets the caption and sets the flag True. The grid keeps its
                        ' content, with the offending cells marked.
                        m_IsFlg = False
                        cboHokenSyubetsu.SelectedIndex = 1
                        Return
                    End If

                    SaveHoushuKounenData()

                    SetDataHoushuKenpo()
                Else
                    m_IsFlg = True
                End If

            Else
                shtGetsugakuInfo.CornerHeaders(0, 0).Caption = "厚生年金等級"
                If m_IsFlg = True Then
                    If CheckHoushuGetugaku("Nky_Err_HyojunHoushuKenpoCompare") Then
                        ' Same revert as above for the health side: the combo returns to index 0
                        ' without saving or reloading.
                        m_IsFlg = False
                        cboHokenSyubetsu.SelectedIndex = 0
                        Return
                    End If

                    SaveHoushuKenpoData()

                    SetDataHoushuKounen()
                Else
                    m_IsFlg = True
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtGetsugakuInfo, False)
        End Try

    End Sub
#End Region

#Region " Sheet Events "

    Private Sub shtGetsugakuInfo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtGetsugakuInfo.LostFocus
        ' Losing focus leaves only F9 available.
        SetFunctionKey(False, True)
    End Sub

    Private Sub shtGetsugakuInfo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtGetsugakuInfo.GotFocus
        ' Gaining focus offers row add, insert and preview, with delete depending on the row
        ' count.
        SetFunctionKey(True, True)
    End Sub

#End Region

    ''' <summary>
    ''' ファンクションキーの設定
    ''' </summary>
    ''' <param name="flg">F6～F9を表示？非表示？</param>
    ''' <param name="flgF9">F9を表示？非表示？</param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean, ByVal flgF9 As Boolean)
        ' flg decides F6 to F8. flgF9 is applied last and overrides whatever either branch set for
        ' F9, so F9 depends only on flgF9.
        Try
            Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            Dim num As Integer = 0
            If flg = True Then
                formNkyZeiritsuInfo.UclBaseFunctionControl.F6KeyText = "行追加"
                formNkyZeiritsuInfo.UclBaseFunctionControl.F6Enabled = True
                formNkyZeiritsuInfo.UclBaseFunctionControl.F7KeyText = "行挿入"
                formNkyZeiritsuInfo.UclBaseFunctionControl.F7Enabled = True
                ' Counts rows where both columns are non-blank after trailing spaces are trimmed.
                ' A "0" counts here, unlike in the save routines. Delete needs at least two such
                ' rows: two complete rows enable F8, while one leaves it cleared, so the last row
                ' cannot be deleted.
                For i As Integer = 0 To shtGetsugakuInfo.MaxRows - 1
                    If Not String.Empty.Equals(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i)).ToString.TrimEnd) AndAlso Not String.Empty.Equals(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i)).ToString.TrimEnd) Then
                        num = num + 1
                    End If
                Next
                ' 入力行が1行以下の場合、F8キーを無効にする
                If num > 1 Then
                    formNkyZeiritsuInfo.UclBaseFunctionControl.F8KeyText = "行削除"
                    formNkyZeiritsuInfo.UclBaseFunctionControl.F8Enabled = True
                Else
                    formNkyZeiritsuInfo.UclBaseFunctionControl.F8KeyText = String.Empty
                    formNkyZeiritsuInfo.UclBaseFunctionControl.F8Enabled = False
                End If
                formNkyZeiritsuInfo.UclBaseFunctionControl.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
                formNkyZeiritsuInfo.UclBaseFunctionControl.F9Enabled = True
            Else
                formNkyZeiritsuInfo.UclBaseFunctionControl.F6KeyText = String.Empty
                formNkyZeiritsuInfo.UclBaseFunctionControl.F6Enabled = False
                formNkyZeiritsuInfo.UclBaseFunctionControl.F7KeyText = String.Empty
                formNkyZeiritsuInfo.UclBaseFunctionControl.F7Enabled = False
                formNkyZeiritsuInfo.UclBaseFunctionControl.F8KeyText = String.Empty
                formNkyZeiritsuInfo.UclBaseFunctionControl.F8Enabled = False
                formNkyZeiritsuInfo.UclBaseFunctionControl.F9KeyText = String.Empty
                formNkyZeiritsuInfo.UclBaseFunctionControl.F9Enabled = False
            End If

            If flgF9 = True Then
                formNkyZeiritsuInfo.UclBaseFunctionControl.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
                formNkyZeiritsuInfo.UclBaseFunctionControl.F9Enabled = True
            Else
                formNkyZeiritsuInfo.UclBaseFunctionControl.F9KeyText = String.Empty
                formNkyZeiritsuInfo.UclBaseFunctionControl.F9Enabled = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the grid to 18 blank rows, clears the column 1 error marks, then writes the health
    ''' rows in grade order. Standard remuneration goes to column 0 and the upper limit to column 1.
    ''' An empty table returns right after the reset, without calling ChangeSheetMaxRowEnd.
    ''' </summary>
    Private Sub SetDataHoushuKenpo()
        'データをクリアする
        ' 表示データはシートが元だから、シートをクリア
        shtGetsugakuInfo.MaxRows = 18
        shtGetsugakuInfo.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, shtGetsugakuInfo.MaxColumns - 1, shtGetsugakuInfo.MaxRows - 1), CType(1, GrapeCity.Win.ElTabelle.DataTransferMode))
        For i As Integer = 0 To shtGetsugakuInfo.MaxRows - 1
            shtGetsugakuInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
        Next

        Dim lngRowNo As Integer = HyojunHoushuKenpo.Length
        If lngRowNo <= 0 Then
            Return
        End If

        shtGetsugakuInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)

        ' When there are more rows than 18, the grid grows to exactly the row count. Each new row
        ' copies its cell setup from the top of the sheet and takes row 0's height. For 20 rows,
        ' rows 18 and 19 are prepared this way, and the controller is reinitialized before any
        ' values are written.
        If shtGetsugakuInfo.MaxRows < lngRowNo Then
            shtGetsugakuInfo.MaxRows = lngRowNo
            For j As Integer = 18 To shtGetsugakuInfo.MaxRows - 1
                shtGetsugakuInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 0, shtGetsugakuInfo.MaxRows - 1), _
                    New GrapeCity.Win.ElTabelle.Position(0, j), _
                    CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))
                shtGetsugakuInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, shtGetsugakuInfo.MaxRows - 1), _
                    New GrapeCity.Win.ElTabelle.Position(0, j), _
                    CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))
                shtGetsugakuInfo.Rows(j).Height = shtGetsugakuInfo.Rows(0).Height
            Next
            shtGetsugakuInfo.Controller.InitCell()
            shtGetsugakuInfo.Controller.InitSheet()
        End If

        '明細行のフォーマットを作成
        If 0 < lngRowNo Then
            For i As Integer = 0 To lngRowNo - 1
                shtGetsugakuInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), Me.HyojunHoushuKenpo(i).NHyojunHoushu)
                shtGetsugakuInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), Me.HyojunHoushuKenpo(i).NHoushuJyogen)
            Next
        End If

        ' Runs only after values have been written, since an empty table has already returned
        ' above.
        NkyCommon.ChangeSheetMaxRowEnd(shtGetsugakuInfo)
    End Sub

    ''' <summary>
    ''' Same reset, grow and fill sequence as SetDataHoushuKenpo, using the pension rows.
    ''' </summary>
    Private Sub SetDataHoushuKounen()
        'データをクリアする
        ' 表示データはシートが元だから、シートをクリア
        shtGetsugakuInfo.MaxRows = 18
        shtGetsugakuInfo.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, shtGetsugakuInfo.MaxColumns - 1, shtGetsugakuInfo.MaxRows - 1), CType(1, GrapeCity.Win.ElTabelle.DataTransferMode))
        For i As Integer = 0 To shtGetsugakuInfo.MaxRows - 1
            shtGetsugakuInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
        Next

        Dim lngRowNo As Integer = HyojunHoushuKounen.Length
        If lngRowNo <= 0 Then
            Return
        End If
        shtGetsugakuInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)

        If shtGetsugakuInfo.MaxRows < lngRowNo Then
            shtGetsugakuInfo.MaxRows = lngRowNo
            For j As Integer = 18 To shtGetsugakuInfo.MaxRows - 1
                shtGetsugakuInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 0, shtGetsugakuInfo.MaxRows - 1), _
                    New GrapeCity.Win.ElTabelle.Position(0, j), _
                    CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))
                shtGetsugakuInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, shtGetsugakuInfo.MaxRows - 1), _
                    New GrapeCity.Win.ElTabelle.Position(0, j), _
                    CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))
                shtGetsugakuInfo.Rows(j).Height = shtGetsugakuInfo.Rows(0).Height
            Next
            shtGetsugakuInfo.Controller.InitCell()
            shtGetsugakuInfo.Controller.InitSheet()
        End If

        '明細行のフォーマットを作成
        If 0 < lngRowNo Then
            For i As Integer = 0 To lngRowNo - 1
                shtGetsugakuInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), Me.HyojunHoushuKounen(i).NHyojunHoushu)
                shtGetsugakuInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), Me.HyojunHoushuKounen(i).NHoushuJyogen)
            Next
        End If

        NkyCommon.ChangeSheetMaxRowEnd(shtGetsugakuInfo)

    End Sub

    ''' <summary>
    ''' Rebuilds the whole health table from the grid. A row is kept when its upper limit is neither
    ''' blank nor "0" and its standard remuneration is not blank. Other rows are skipped, so grades
    ''' are numbered from 1 with no gaps, in sheet order. The first pass only counts the kept rows
    ''' into intRenban, so the last grade can be recognised in the second pass.
    ''' </summary>
    Private Sub SaveHoushuKenpoData()
        Try
            Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            Dim nkyHyojunHoushuKenpoData As NkyHyojunHoushuKenpoData = formNkyZeiritsuInfo.NkyZeiritsuInfoData.NkyHyojunHoushuKenpoData

            '編集開始
            NkyCommon.SheetEditStrat(Nothing, shtGetsugakuInfo)

            Dim drHyojunHoushuKenpo As NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow

            'M_NkyHyojunHoushuKenpoのクリア
            nkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpo.Clear()

            Dim intToukyuNo As Integer = 1
            Dim i As Integer = 0
            Dim intRenban As Integer = 0

            For i = 0 To shtGetsugakuInfo.MaxRows - 1
                If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd) Then
                    If Not "0".Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd) Then
                        If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd) Then
                            intRenban = intRenban + 1
                        End If
                    End If
                End If
            Next

            For intIndex As Integer = 0 To shtGetsugakuInfo.MaxRows - 1

                If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))).TrimEnd) Then

                    If Not "0".Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))).TrimEnd) Then
                        If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, intIndex))).TrimEnd) Then

                            drHyojunHoushuKenpo = nkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpo.NewM_NkyHyojunHoushuKenpoRow

                            ' Every saved row gets the office ID from the user context and the
                            ' fixed start and end values "00000000" and "99999999".
                            drHyojunHoushuKenpo.NJimushoID = CType(formNkyZeiritsuInfo.UserContext, UserContextData).JimushoID
                            drHyojunHoushuKenpo.NKenpoToukyu = intToukyuNo

                            drHyojunHoushuKenpo.NStartYmd = "00000000"
                            drHyojunHoushuKenpo.NEndYmd = "99999999"

                            If intToukyuNo = 1 Then
                                drHyojunHoushuKenpo.NHoushuKagen = "0"
                            Else
                                ' The lower limit is the upper limit of the previous saved
                                ' grade. With no gaps, upper
                                ' limits of 63000 and 73000 give grade 2 the range 63000 to 73000.
                                ' Grade 1 always starts at "0".
                                drHyojunHoushuKenpo.NHoushuKagen = nkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpo(intToukyuNo - 2).NHoushuJyogen
                            End If

                            ' Values are stored exactly as read from the grid. The ascending check
                            ' is made by the callers before this routine runs.
                            drHyojunHoushuKenpo.NHoushuJyogen = shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))
                            drHyojunHoushuKenpo.NHyojunHoushu = shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, intIndex))

                            ' Boundary flag: "1" for the first grade, "2" for the last, "0" in
                            ' between. With three kept rows the flags are 1, 0, 2. A single kept
                            ' row gets "1", because the first test wins.
                            If intToukyuNo = 1 Then
                                drHyojunHoushuKenpo.NToukyuKyokaiKbn = "1"
                            ElseIf intToukyuNo = intRenban Then
                                drHyojunHoushuKenpo.NToukyuKyokaiKbn = "2"
                            Else
                                drHyojunHoushuKenpo.NToukyuKyokaiKbn = "0"
                            End If

                            nkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpo.AddM_NkyHyojunHoushuKenpoRow(drHyojunHoushuKenpo)

                            intToukyuNo = intToukyuNo + 1
                        End If
                    End If

                End If

            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtGetsugakuInfo, False)
        End Try

    End Sub

    ''' <summary>
    ''' Pension counterpart of SaveHoushuKenpoData, with the same row filter, grade numbering,
    ''' lower-limit chaining and boundary flags.
    ''' </summary>
    Private Sub SaveHoushuKounenData()
        Try
            Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            Dim nkyHyojunHoushuKounenData As NkyHyojunHoushuKounenData = formNkyZeiritsuInfo.NkyZeiritsuInfoData.NkyHyojunHoushuKounenData

            '編集開始
            NkyCommon.SheetEditStrat(Nothing, shtGetsugakuInfo)

            Dim drHyojunHoushuKounen As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow

            'M_NkyHyojunHoushuKounenのクリア
            nkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounen.Clear()

            Dim intToukyuNo As Integer = 1
            Dim i As Integer = 1
            Dim intRenban As Integer = 0

            For i = 0 To shtGetsugakuInfo.MaxRows - 1
                If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd) Then
                    If Not "0".Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd) Then
                        If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd) Then
                            intRenban = intRenban + 1
                        End If
                    End If
                End If
            Next

            For intIndex As Integer = 0 To shtGetsugakuInfo.MaxRows - 1

                If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))).TrimEnd) Then

                    If Not "0".Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))).TrimEnd) Then
                        If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, intIndex))).TrimEnd) Then

                            drHyojunHoushuKounen = nkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounen.NewM_NkyHyojunHoushuKounenRow

                            drHyojunHoushuKounen.NJimushoID = CType(formNkyZeiritsuInfo.UserContext, UserContextData).JimushoID
                            drHyojunHoushuKounen.NKounenToukyu = intToukyuNo

                            drHyojunHoushuKounen.NStartYmd = "00000000"
                            drHyojunHoushuKounen.NEndYmd = "99999999"

                            If intToukyuNo = 1 Then
                                drHyojunHoushuKounen.NHoushuKagen = "0"
                            Else
                                ' Index intToukyuNo - 2 is the previous grade's row, because the
                                ' table was cleared above and rows are added in grade order. Grade
                                ' 3, for example, reads index 1.
                                drHyojunHoushuKounen.NHoushuKagen = nkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounen(intToukyuNo - 2).NHoushuJyogen
                            End If

                            drHyojunHoushuKounen.NHoushuJyogen = shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))
                            drHyojunHoushuKounen.NHyojunHoushu = shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, intIndex))

                            If intToukyuNo = 1 Then
                                ' "1" for the first grade, "2" for the last counted in intRenban,
                                ' "0" otherwise, as in the health routine.
                                drHyojunHoushuKounen.NToukyuKyokaiKbn = "1"
                            ElseIf intToukyuNo = intRenban Then
                                drHyojunHoushuKounen.NToukyuKyokaiKbn = "2"
                            Else
                                drHyojunHoushuKounen.NToukyuKyokaiKbn = "0"
                            End If

                            nkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounen.AddM_NkyHyojunHoushuKounenRow(drHyojunHoushuKounen)

                            intToukyuNo = intToukyuNo + 1
                        End If
                    End If

                End If

            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtGetsugakuInfo, False)
        End Try

    End Sub

    ''' <summary>
    ''' 報酬上限がチェックエラーがないかどうか
    ''' </summary>
    ''' <returns>
    ''' True      チェックNG
    ''' False     チェックOK
    ''' </returns>
    ''' <remarks></remarks>
    Private Function CheckHoushuGetugaku(ByVal messageID As String) As Boolean

        '全てのレコードが入っているかどうか
        Dim formNkyZeiritsuInfo As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
        ' Returns True after marking and reporting the first pair of upper limits that goes down.
        ' messageID chooses which message is shown. A row takes part when its upper limit is
        ' neither blank nor "0"; column 0 is not checked.
        Dim intRecCount As Integer = 0

        ' With exactly one filled upper limit there is nothing to compare. With none, the loop
        ' below finds nothing and the method also returns False.
        For intIndex As Integer = 0 To shtGetsugakuInfo.MaxRows - 1
            If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))).TrimEnd) Then
                If Not "0".Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))).TrimEnd) Then
                    intRecCount += 1
                End If
            End If
        Next

        ' １件の場合は、前の処理に戻る
        If intRecCount = 1 Then
            Return False
        End If

        Dim intRKanCount As Integer = shtGetsugakuInfo.MaxRows - 1

        ' Each filled row is compared only with the nearest filled row below it, and equal values
        ' pass. Example: with 63000, a blank row and then 58000, row 0 is compared with row 2.
        ' Because 58000 < 63000, both cells are marked, the cursor goes to row 0 and the message
        ' is shown. Non-numeric text makes CDec throw, and the exception reaches the caller's
        ' Catch.
        For intIndex As Integer = 0 To intRKanCount

            ' Marks are cleared as each row is reached. On an early return, rows below the failing
            ' pair keep any marks from an earlier run.
            shtGetsugakuInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(1, intIndex))

            If Not String.Empty.Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))).TrimEnd) Then

                If Not "0".Equals(NullReplace.NStr(shtGetsugakuInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, intIndex))).TrimEnd) Then

                    For intHIndex As Integer = intIndex + 1 To intRKanCount
                        If Not String.Empty.Equals(Trim(NullReplace.NStr(shtGetsugakuInfo.Item(1, intHIndex).Value))) Then
                            If Not "0".Equals(Trim(NullReplace.NStr(shtGetsugakuInfo.Item(1, intHIndex).Value))) Then

                                If CDec(shtGetsugakuInfo.Item(1, intHIndex).Value) < CDec(shtGetsugakuInfo.Item(1, intIndex).Value) Then
                                    shtGetsugakuInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(1, intIndex))
                                    shtGetsugakuInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
                                    shtGetsugakuInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(1, intHIndex))
                                    shtGetsugakuInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
                                    shtGetsugakuInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, intIndex)
                                    shtGetsugakuInfo.Focus()
                                    UIUtil.ShowMessage(formNkyZeiritsuInfo.UserContext, messageID, "", "", "", "", "", "")
                                    Return True
                                End If

                                Exit For
                            End If
                        End If

                    Next
                End If
            End If

        Next

        Return False

    End Function

    ''' <summary>
    ''' エラーをクリア
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub ErrorChange()
        ' Clears error marks in both columns of every row, while CheckHoushuGetugaku clears only
        ' column 1 as it goes.
        For i As Integer = 0 To 1
            For j As Integer = 0 To shtGetsugakuInfo.MaxRows - 1
                shtGetsugakuInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(i, j))
            Next
        Next
    End Sub

    Private Sub shtGetsugakuInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtGetsugakuInfo.Enter
        Try
            ' LastKeyData is the key recorded by the base page. Shift+Tab lands on the last
            ' visible column of the bottom row, stepping left past hidden columns. Tab lands on
            ' the first cell.
            If MyBase.LastKeyData = (Keys.Shift Or Keys.Tab) Then
                Dim TmpCT As Integer = shtGetsugakuInfo.MaxColumns - 1
                Do While shtGetsugakuInfo.Columns(TmpCT).Hidden = True
                    TmpCT = TmpCT - 1
                Loop
                shtGetsugakuInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(TmpCT, shtGetsugakuInfo.MaxRows - 1)
            ElseIf MyBase.LastKeyData = Keys.Tab Then
                shtGetsugakuInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If

            ' Clearing the key means a later Enter event does not see this key again.
            Me.ClearLastKey()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub shtGetsugakuInfo_LeaveCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtGetsugakuInfo.LeaveCell
        Try
            ' Recomputes the keys after every cell move, so completing a second full row makes F8
            ' available.
            SetFunctionKey(True, True)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
End Class
