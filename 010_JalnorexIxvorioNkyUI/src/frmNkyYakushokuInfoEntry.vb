' Provides an entry screen for editing a list of positions. On load it takes the lock through
' ExclusionRegist and fetches positions, guide items and an employee count from
' NkyYakushokuInfoEntryBusinessLogicGW. It shows the guide items on shtYakushoInfoMoto and the
' positions on the editable shtYakushoInfoSaki. The add button or F5 copies selected guide items
' into shtYakushoInfoSaki, and IsAdditionColor colours the guide rows already used, while F6 to F8
' add, insert and delete rows there and F9 previews a report. On closing, the sheet is validated,
' read back by GetDataYakusyoku, compared with a copy taken at load, and sent back through the
' gateway before the lock is released.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports System.Drawing
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyYakushokuInfoEntry
    Inherits frmNkyBase


#Region "定数宣言"
    ''' <summary>
    ''' Default row count of the sheets. SetDataKomonsakiYakusyoku formats rows from this index
    ''' onward when it grows shtYakushoInfoMoto. GetYakusyoku reinitialises shtYakushoInfoSaki when
    ''' it has more rows than this. It is also passed to the NkyCommon helpers that change the row
    ''' count and delete rows.
    ''' </summary>
    Private Const BEFOREMAXROWS As Integer = 20
    ''' <summary>
    ''' Full-width space, removed together with the ordinary space when names are normalised for the
    ''' duplicate check and for saving, so names that differ only in either kind of space count as
    ''' equal.
    ''' </summary>
    Private Const ALL_SPACE As String = "　"
#End Region

#Region "変数宣言"
    ''' <summary>
    ''' Guide items from the load result; only rows with KomokuGuideNumber 8 are shown on
    ''' shtYakushoInfoMoto.
    ''' </summary>
    Private m_CmmKomokuGuideData As CmmKomokuGuideData
    ''' <summary>
    ''' Refers to the same object as the YakusyokuInfoData of m_NkyYakushokuResultData, so when
    ''' GetDataYakusyoku clears and refills that table, this field sees the rebuilt rows too.
    ''' </summary>
    Private m_NkyYakushokuData As NkyYakushokuData
    ''' <summary>
    ''' Full result of GetData. GetDataYakusyoku rewrites its position table, and DataUpdateCheck
    ''' sets ChangeYakusyokuIDList on it before the whole object is passed to SetData.
    ''' </summary>
    Private m_NkyYakushokuResultData As NkyYakushokuResultData
    ''' <summary>
    ''' Employee count from the load result; FormSave checks for changes and shows the recalculation
    ''' notice only when it is above zero.
    ''' </summary>
    Private m_ShainCount As Integer
    ''' <summary>
    ''' Separate copy of the loaded positions that the screen never edits, kept as the baseline that
    ''' DataUpdateCheck compares against.
    ''' </summary>
    Private m_InitialYakusyokuData As NkyYakushokuData
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Only the designer setup runs here; the lock, the data and the sheet setup are handled in the
    ''' Load handler.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 社員数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks> 
    Private Property ShainCount() As Integer
        Get
            Return m_ShainCount
        End Get
        Set(ByVal Value As Integer)
            m_ShainCount = Value
        End Set
    End Property

    ''' <summary>初期表示時の役職情報</summary>
    Private Property InitialYakusyokuData() As NkyYakushokuData
        Get
            Return m_InitialYakusyokuData
        End Get
        Set(ByVal Value As NkyYakushokuData)
            m_InitialYakusyokuData = Value
        End Set
    End Property
#End Region

#Region "■フォームメソッド■"
    ''' <summary>
    ''' Form Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/21 新規作成
    ''' </history>
    Private Sub frmNkyYakushokuInfoEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here. The lock is taken first, and both sheets are initialised before
        ' anything is written to them. The snapshot used for change detection is taken before any
        ' edit can alter the loaded table. Any failure is shown as a message and the form stays
        ' open, possibly with m_NkyYakushokuResultData still Nothing, which FormSave then treats
        ' as nothing to save.
        Try
            ' 排他制御
            ExclusionRegist()

            ' シート初期化
            Me.shtYakushoInfoMoto.Controller.InitSheet()
            Me.shtYakushoInfoSaki.Controller.InitSheet()

            ' Tab moves between cells in both sheets; the Enter handlers use LastKeyData to choose
            ' the first or last cell when focus arrives by Tab or Shift+Tab.
            Me.shtYakushoInfoMoto.Controller.IsCellMoveOnTab = True
            Me.shtYakushoInfoMoto.Controller.IsMoveOnTab = True

            Me.shtYakushoInfoSaki.Controller.IsCellMoveOnTab = True
            Me.shtYakushoInfoSaki.Controller.IsMoveOnTab = True

            Dim serviceGateway As New ServiceGateway.NkyYakushokuInfoEntryBusinessLogicGW()
            Me.m_NkyYakushokuResultData = serviceGateway.GetData(Me.UserContext)

            ' データ取得
            Me.m_CmmKomokuGuideData = Me.m_NkyYakushokuResultData.KomokuGuideData
            Me.m_NkyYakushokuData = Me.m_NkyYakushokuResultData.YakusyokuInfoData
            ' A copy rather than a reference, because GetDataYakusyoku later clears and rebuilds
            ' the loaded table; DataUpdateCheck needs the untouched rows.
            Me.InitialYakusyokuData = DirectCast(Me.m_NkyYakushokuResultData.YakusyokuInfoData.Copy(), NkyYakushokuData)

            ' 取得後の処理
            Me.ShainCount = Me.m_NkyYakushokuResultData.ShainCount

            '行ヘッダー改行設定
            Me.shtYakushoInfoMoto.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            Me.shtYakushoInfoSaki.RowHeaders.GetColumn(0).CaptionFormat = "%1%"

            ' データセット処理
            SetData()

            ' ファンクションキーの設定
            Me.DisabledFunction()
            ' All function keys are cleared first, then only F5 is enabled, matching the state
            ' while the add button or the guide sheet has focus.
            Me.EnabledFunction_shtKouYakushokuInfo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 追加ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Does the same work as F5, except that error marks on shtYakushoInfoSaki are left in
        ' place. Both sheets enter edit mode because GetYakusyoku colours rows of one and writes
        ' names into the other. The Finally block ends edit mode even when the copy fails.
        Try
            ' シート編集開始
            NkyCommon.SheetEditStrat(Nothing, Me.shtYakushoInfoMoto)
            NkyCommon.SheetEditStrat(Nothing, Me.shtYakushoInfoSaki)

            GetYakusyoku()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            ' シート編集終了
            NkyCommon.SheetEditEnd(Me.shtYakushoInfoMoto, False)
            NkyCommon.SheetEditEnd(Me.shtYakushoInfoSaki, False)

        End Try

    End Sub

    ''' <summary>
    ''' 追加ボタンフォーカス取得
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAdd_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.GotFocus
        ' F5 stays available while the button has focus, since it performs the same add; F6 to F8
        ' are cleared.
        Try
            ' ファンクションキーの設定
            Me.DisabledFunction()
            Me.EnabledFunction_shtKouYakushokuInfo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 追加ボタンフォーカス喪失
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAdd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.LostFocus
        ' Only F5 is cleared; the sheet Enter handlers set their own keys again when one of them
        ' gains focus.
        Try
            ' ファンクションキーの設定
            Me.DisabledFunction_shtKouYakushokuInfo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub


    ''' <summary>
    ''' F5キーイベント実装部
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/03/06 新規作成
    ''' </history>
    Private Sub frmNkyYakushokuInfoEntry_F5KeyDown() Handles Me.F5KeyDown
        Dim iRow As Integer
        ' Unlike F6 to F9, this handler runs without checking the Enabled state of its key.
        Try
            ' シート編集開始
            NkyCommon.SheetEditStrat(Nothing, Me.shtYakushoInfoMoto)
            NkyCommon.SheetEditStrat(Nothing, Me.shtYakushoInfoSaki)

            ' Column 0 error marks from an earlier validation are cleared on every row before
            ' names are copied in.
            For iRow = 0 To Me.shtYakushoInfoSaki.MaxRows - 1
                Me.shtYakushoInfoSaki.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, iRow))
            Next

            GetYakusyoku()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            ' シート編集終了
            NkyCommon.SheetEditEnd(Me.shtYakushoInfoMoto, False)
            NkyCommon.SheetEditEnd(Me.shtYakushoInfoSaki, False)

        End Try

    End Sub

    ''' <summary>
    ''' F6キーイベント実装部
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/25 新規作成
    ''' </history>
    Private Sub frmNkyYakushokuInfoEntry_F6KeyDown() Handles Me.F6KeyDown
        ' Appends one row through NkyCommon.AddFlexibleRow, which returns the new row index; a
        ' negative result leaves the active cell where it is.
        Dim iNewPosition As Integer
        Dim i As Integer
        Try
            ' F6使用可のときのみ処理
            If Not Me.uclBaseFunction.F6Enabled Then
                Exit Try
            End If

            ' 行追加処理
            iNewPosition = NkyCommon.AddFlexibleRow(Me.btnAffirmation, Me.shtYakushoInfoSaki, 1)

            ' Column 0 error marks are cleared on every row, so no mark from an earlier check
            ' stays behind after the layout changes.
            For i = 0 To Me.shtYakushoInfoSaki.MaxRows - 1
                Me.shtYakushoInfoSaki.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
            Next i

            ' アクティブセルの移動、シートにフォーカスをセットする
            If -1 < iNewPosition Then
                ' Moves to column 0 of the new row.
                Me.shtYakushoInfoSaki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, iNewPosition)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F7キーイベント実装部
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/25 新規作成
    ''' </history>
    Private Sub frmNkyYakushokuInfoEntry_F7KeyDown() Handles Me.F7KeyDown
        Dim iNewPosition As Integer
        Dim i As Integer
        Try
            ' F7使用可のときのみ処理可
            If Not Me.uclBaseFunction.F7Enabled Then
                Exit Try
            End If

            ' Error marks are cleared before NkyCommon.InsertFlexibleRow inserts one row at the
            ' current position.
            For i = 0 To Me.shtYakushoInfoSaki.MaxRows - 1
                Me.shtYakushoInfoSaki.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
            Next i

            ' 挿入処理
            iNewPosition = NkyCommon.InsertFlexibleRow(Me.btnAffirmation, Me.shtYakushoInfoSaki, 1)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F8キーイベント実装部
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/25 新規作成
    ''' </history>
    Private Sub frmNkyYakushokuInfoEntry_F8KeyDown() Handles Me.F8KeyDown

        ' Deletes every selected row of shtYakushoInfoSaki after a Yes answer to the confirmation,
        ' then recolours the guide sheet and moves to the row reported by the last delete.
        Dim deleteBlock As GrapeCity.Win.ElTabelle.Range
        Dim blocks() As GrapeCity.Win.ElTabelle.Range
        Dim longPositionNew As Integer
        Dim shopExistYakusyoku As Integer
        Dim dataSetNotSort As ArrayList
        Dim notSortIndex As Integer
        Dim hTable As Hashtable
        Dim blockIndex As Integer
        Dim row As Integer
        Dim columnDeleteLong As Integer
        Dim i1 As Integer
        Dim m As Integer
        Try
            ' F8使用可のときのみ処理可
            If Not Me.uclBaseFunction.F8Enabled Then
                Exit Try
            End If

            For i1 = 0 To Me.shtYakushoInfoSaki.MaxRows - 1
                Me.shtYakushoInfoSaki.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i1))
            Next i1

            longPositionNew = 0
            dataSetNotSort = New ArrayList
            notSortIndex = 0
            ' 共通メッセージ出力
            blocks = Me.shtYakushoInfoSaki.GetBlocks(GrapeCity.Win.ElTabelle.BlocksType.Selected)
            ' Nothing is changed unless the user answers Yes; edit mode starts only after that
            ' answer.
            If Not (UIUtil.ShowMessage(Me.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes) Then
                Exit Try
            End If

            ' シート編集開始
            NkyCommon.SheetEditStrat(Nothing, Me.shtYakushoInfoSaki)

            ' A row covered by several overlapping blocks is collected only once. The Hashtable,
            ' keyed by the row number as text, records rows already seen, and dataSetNotSort keeps
            ' the distinct rows in selection order.
            hTable = New Hashtable
            For Each deleteBlock In blocks
                For row = deleteBlock.TopRow To deleteBlock.BottomRow
                    If Not hTable.ContainsKey(row.ToString) Then
                        hTable.Add(row.ToString, DBNull.Value)
                        longPositionNew = NullReplace.NInt(row)
                        dataSetNotSort.Add(longPositionNew)
                    End If
                Next
            Next
            ' Exchange sort into descending order. Example: blocks covering rows 2 to 3 and row 5
            ' give [2,3,5], which is sorted to [5,3,2].
            columnDeleteLong = 0
            For notSortIndex = 0 To dataSetNotSort.Count - 2
                For m = notSortIndex + 1 To dataSetNotSort.Count - 1
                    If NullReplace.NInt(dataSetNotSort(notSortIndex)) < NullReplace.NInt(dataSetNotSort(m)) Then
                        columnDeleteLong = NullReplace.NInt(dataSetNotSort(notSortIndex))
                        dataSetNotSort(notSortIndex) = NullReplace.NInt(dataSetNotSort(m))
                        dataSetNotSort(m) = columnDeleteLong
                    End If
                Next
            Next
            ' Rows are deleted from the bottom up, so removing one row never shifts the index of a
            ' row still to be deleted; with [5,3,2], deleting 5 first leaves 3 and 2 in place.
            ' Each delete acts on the active cell, so the active cell is moved to the row first.
            For blockIndex = 0 To dataSetNotSort.Count - 1
                Me.shtYakushoInfoSaki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, NullReplace.NInt(dataSetNotSort(blockIndex)))
                shopExistYakusyoku = NkyCommon.DeleteRows(Me.btnAffirmation, Me.shtYakushoInfoSaki, 1, BEFOREMAXROWS, True)
            Next
            ' shopExistYakusyoku holds only the result of the last DeleteRows call. A value of 0
            ' reinitialises the sheet, and any value above -1 becomes the row to move to after the
            ' guide colours are rebuilt for the removed names.
            If shopExistYakusyoku = 0 Then
                Me.shtYakushoInfoSaki.Controller.InitSheet()
            End If

            ' アクティブセルの移動、シートにフォーカスをセットする
            If -1 < shopExistYakusyoku Then
                Me.IsAdditionColor()
                Me.shtYakushoInfoSaki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, shopExistYakusyoku)
                Me.shtYakushoInfoSaki.Focus()
            End If

            ' Error marks are cleared only when the active cell ends in column 0 or 3, the same
            ' rule the ValueChanged handler uses.
            If Me.shtYakushoInfoSaki.ActivePosition.Column = 0 Or Me.shtYakushoInfoSaki.ActivePosition.Column = 3 Then
                Me.ErrorChange()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            ' シート編集終了
            NkyCommon.SheetEditEnd(Me.shtYakushoInfoSaki, False)

        End Try

    End Sub

    ''' <summary>
    ''' F9キーイベント実装部
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/01 新規作成
    ''' </history>
    Private Sub frmNkyYakushokuInfoEntry_F9KeyDown() Handles Me.F9KeyDown
        ' 報告書呼び出し
        Try
            ' F9使用可のときのみ処理可
            If Not Me.uclBaseFunction.F9Enabled Then
                Exit Try
            End If

            ' 確定ボタンのフォーカスの設定
            Me.btnAffirmation.Focus()
            ' The report uses the table that GetDataYakusyoku rebuilds from the sheet, so the
            ' sheet is validated and read back first. On a validation error the message has
            ' already been shown, and no report is produced.
            If Not Me.ValidatedShtYakusyokuInfoSaki() Then

                ' エラーがある場合は処理を中止します。
                Exit Try
            Else
                Me.GetDataYakusyoku()
            End If

            Dim prmDataSet As New DataSet
            With Me.m_NkyYakushokuResultData
                ' The table is copied because a DataTable can belong to only one DataSet; the
                ' original already belongs to YakusyokuInfoData, and adding it directly would
                ' throw.
                prmDataSet.Tables.Add(.YakusyokuInfoData.M_NkyYakushoku.Copy)
            End With
            ' 帳票起動
            Dim rpt As New ReportController(Me)
            Dim rptOuts As New OutputInfoCollection
            ' Registers the copied table as the data for the NkyYakushokuEdit output, then opens
            ' it as a landscape preview.
            rptOuts.add(Me.UserContext, "NkyYakushokuEdit", 1, ReportSyurui.Cr, prmDataSet, Nothing)
            rpt.ReportStart(Me.UserContext, OutputSyurui.Preview, PrintSyurui.Landscape, False, rptOuts, False, False)

            ' オブジェクト破棄
            prmDataSet.Dispose()
            prmDataSet = Nothing
            rpt = Nothing
            rptOuts = Nothing

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' FormClosing
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/26 新規作成
    ''' </history>
    Private Sub frmNkyYakushokuInfoEntry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The close is cancelled when validation fails or FormSave returns False. FormSave also
        ' returns False when saving throws, because its Catch shows the message and the function
        ' ends without a Return. An exception caught here leaves Cancel unchanged, so the form
        ' still closes. The lock is released in Finally only when the close goes ahead, so a
        ' cancelled close keeps it for the next attempt.
        Try

            ' バリデートチェック
            If Not Me.ValidatedShtYakusyokuInfoSaki() Then

                ' 遷移中止
                e.Cancel = True
                Exit Try
            End If

            ' Reaching this point means validation passed; a False result from the save also keeps
            ' the form open.
            If Not FormSave() Then
                e.Cancel = True
                Exit Try
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally

            ' キャンセルされていない場合のみ排他
            If Not e.Cancel Then
                ExclusionRelease()
            End If

        End Try
    End Sub
#End Region

#Region "保存処理"
    ''' <summary>
    ''' 保存処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/26 新規作成
    ''' </history>
    Private Function FormSave() As Boolean
        ' Rebuilds the position table from the sheet, shows the recalculation notice when needed,
        ' then sends the whole result through the gateway. Because of AndAlso, DataUpdateCheck
        ' runs only when ShainCount is above zero. ChangeYakusyokuIDList is therefore set only in
        ' that case.
        Try

            ' 初期表示でデータが取得できていない場合は保存せずに閉じる
            If Me.m_NkyYakushokuResultData Is Nothing Then
                ' When loading failed there is nothing to rebuild or send, so the close is
                ' allowed.
                Return True
            End If

            Me.GetDataYakusyoku()

            ' 計算前社員数が0よりも大きい・再計算必要項目が変更している場合、
            ' 再計算要メッセージを表示する
            If 0 < Me.ShainCount AndAlso DataUpdateCheck() Then
                ' The notice is informational only; saving continues whatever the answer.
                UIUtil.ShowMessage(Me.UserContext, "Nky_Inf_ReCalculate", "", "", "", "", "", "")
            End If

            '保存ボタン押下
            SetDataYakusyokuBusinessLogic()

            Return True

        Catch ex As Exception
            ' After the message the function ends without a Return and yields False, which the
            ' Closing handler treats as a reason to cancel.
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Function

#End Region

#Region "シートエンター処理"
    ''' <summary>
    ''' Enterイベント実装部(shtKouYakushokuInfoタブ貼り付け元シート)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/25 新規作成
    ''' </history>
    Private Sub shtYakushoInfoMoto_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtYakushoInfoMoto.Enter
        ' When focus arrives by Shift+Tab the last cell is selected, and by Tab the first cell;
        ' any other way keeps the current cell. LastKeyData is then cleared so a later entry is
        ' not read as a Tab, and only F5 is enabled for this sheet.
        Try

            ' 行末に移動
            If Me.LastKeyData = (System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Tab) Then
                Me.shtYakushoInfoMoto.ActivePosition = New GrapeCity.Win.ElTabelle.Position( _
                                                       Me.shtYakushoInfoMoto.MaxColumns - 1, _
                                                       Me.shtYakushoInfoMoto.MaxRows - 1)
                ' 行頭に移動
            ElseIf Me.LastKeyData = System.Windows.Forms.Keys.Tab Then
                Me.shtYakushoInfoMoto.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If

            '（SHIFT＋）TAB.BACK操作フラグのクリア
            Me.ClearLastKey()

            ' ファンクションキーの設定
            Me.EnabledFunction_shtKouYakushokuInfo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Enterイベント実装部(shtYakushokuInfo)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/28 新規作成
    ''' </history>
    Private Sub shtYakushoInfoSaki_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtYakushoInfoSaki.Enter
        Dim maxColumn As Integer

        ' Enabling F6 to F8 here leaves F5 as it was; the guide sheet's Leave handler and the add
        ' button's LostFocus handler clear it.
        Try
            ' 行末に移動
            If Me.LastKeyData = (System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Tab) Then
                ' Hidden columns at the right end are skipped so that Shift+Tab lands on the last
                ' visible column. The loop needs at least one visible column.
                maxColumn = Me.shtYakushoInfoSaki.MaxColumns - 1
                While Me.shtYakushoInfoSaki.Columns(maxColumn).Hidden
                    maxColumn = maxColumn - 1
                End While
                Me.shtYakushoInfoSaki.ActivePosition = New GrapeCity.Win.ElTabelle.Position( _
                                                       maxColumn, _
                                                       Me.shtYakushoInfoSaki.MaxRows - 1)
                ' 行頭に移動
            ElseIf Me.LastKeyData = System.Windows.Forms.Keys.Tab Then
                Me.shtYakushoInfoSaki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If

            '（SHIFT＋）TAB.BACK操作フラグのクリア
            Me.ClearLastKey()

            ' ファンクションキーの設定
            Me.EnabledFunction()


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)


        End Try


    End Sub

#End Region

#Region " シートリーブ処理 "

    ''' <summary>
    ''' 貼り付け元画面のシートのLeaveイベント実装部
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/22 新規作成
    ''' </history>
    Private Sub shtYakushoInfoMoto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtYakushoInfoMoto.Leave
        Try
            ' Clears F5 to F8; the Enter or GotFocus handler of the next control enables its own
            ' keys.
            Me.DisabledFunction()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' 貼り付け先画面のシートのLeaveイベント実装部
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/9 新規作成
    ''' </history>
    Private Sub shtYakushoInfoSaki_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtYakushoInfoSaki.Leave
        Try
            ' The guide colours are rebuilt only when cells were edited since the last leave;
            ' resetting Modified stops the work from repeating on a later leave with no edits.
            If Me.shtYakushoInfoSaki.Modified Then

                IsAdditionColor()
                Me.shtYakushoInfoSaki.Modified = False
            End If
            Me.DisabledFunction()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally

        End Try

    End Sub

#End Region

#Region "■privateメソッド■"

    ''' <summary>
    ''' IndexでM_CmmKomokuGuideのデータを検索
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/21 新規作成
    ''' </history>
    Private ReadOnly Property KomonsakiYakusyokuInfo() As CmmKomokuGuideData.M_CmmKomokuGuideRow()
        Get
            ' Guide rows with KomokuGuideNumber 8, ordered by GuideNumber. Each access runs a new
            ' Select, so callers that use it in a loop query the table each time.
            Return DirectCast(Me.m_CmmKomokuGuideData.M_CmmKomokuGuide.Select("KomokuGuideNumber=8", "GuideNumber"), CmmKomokuGuideData.M_CmmKomokuGuideRow())
        End Get
    End Property

    ''' <summary>
    ''' IndexでM_NkyGenmenYakushokuのデータを検索
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/21 新規作成
    ''' </history>
    Private ReadOnly Property KyuyoKeisanYakusyokuInfo() As NkyYakushokuData.M_NkyYakushokuRow()
        Get
            ' All position rows ordered by YakushokuCode; the empty filter selects every row. Each
            ' access runs a new Select.
            Return DirectCast(Me.m_NkyYakushokuData.M_NkyYakushoku.Select(String.Empty, "YakushokuCode"), NkyYakushokuData.M_NkyYakushokuRow())
        End Get
    End Property

    ''' <summary>
    ''' 割り当て済みの場合の背景色
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/21 新規作成
    ''' </history>
    Private ReadOnly Property AssignColor() As System.Drawing.Color
        Get
            ' Background for guide rows whose name already appears on shtYakushoInfoSaki.
            Return System.Drawing.Color.FromArgb(204, 255, 255)
        End Get
    End Property

    ''' <summary>
    ''' 未割り当ての場合の背景色
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/21 新規作成
    ''' </history>
    Private ReadOnly Property NonAssignColor() As System.Drawing.Color
        Get
            Return Color.Empty
        End Get
    End Property

#End Region

#Region "■データ表示■"
    ''' <summary>
    ''' データセット
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/21 新規作成
    ''' </history>
    Private Sub SetData()

        ' 給与計算要フラグが有の項目名を役職シートに表示する
        SetDataYakusyoku()

        ' 貼り付け元シートにデータをセット
        SetDataKomonsakiYakusyoku()

    End Sub

    ''' <summary>
    ''' 貼り付け元にデータをセット
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/21 新規作成
    ''' </history>
    Private Sub SetDataKomonsakiYakusyoku()

        Dim komonsakiYakusyokuCount As Integer
        Dim idx As Integer 'Loop 用
        Dim i As Integer


        ' Fills column 0 of shtYakushoInfoMoto with the NGuideItem of each guide row, growing the
        ' sheet when there are more items than rows. With no guide rows it returns before entering
        ' edit mode, leaving the sheet as initialised.
        komonsakiYakusyokuCount = Me.KomonsakiYakusyokuInfo.Length

        If komonsakiYakusyokuCount <= 0 Then
            Exit Sub
        End If

        NkyCommon.SheetEditStrat(Nothing, Me.shtYakushoInfoMoto)

        ' Existing content is cleared before filling, so no item from an earlier fill remains
        ' below the new list.
        Try
            ' データクリア
            ' Ctrl+A
            Me.shtYakushoInfoMoto.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.SelectAll)

            ' Deleteキー
            Me.shtYakushoInfoMoto.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, Me.shtYakushoInfoMoto.MaxColumns - 1, Me.shtYakushoInfoMoto.MaxRows - 1), CType(1, GrapeCity.Win.ElTabelle.DataTransferMode))

            ' The sheet only grows, never shrinks. Example: 25 items on a 20-row sheet set MaxRows
            ' to 25 and copy the layout and height of row 0 into rows 20 to 24. Rows below
            ' BEFOREMAXROWS are assumed to be formatted already.
            If Me.shtYakushoInfoMoto.MaxRows < komonsakiYakusyokuCount Then

                ' データ数分の行をセット
                Me.shtYakushoInfoMoto.MaxRows = komonsakiYakusyokuCount

                '  貼り付け元の行がデフォルト行以上ならforループ行を追加する
                For i = BEFOREMAXROWS To Me.shtYakushoInfoMoto.MaxRows - 1

                    '  指定範囲で下方向にコピー
                    Me.shtYakushoInfoMoto.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, Me.shtYakushoInfoMoto.MaxColumns - 1, 0), New GrapeCity.Win.ElTabelle.Position(0, i), CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))

                    '行の高さをコピーする
                    Me.shtYakushoInfoMoto.Rows(i).Height = Me.shtYakushoInfoMoto.Rows(0).Height

                Next i

                ' コントローラの 初期化メソッドを呼ぶ
                Me.shtYakushoInfoMoto.Controller.InitSheet()
            End If

            ' 貼り付け元の項目を先頭から貼る（RowHeader)
            If 0 < komonsakiYakusyokuCount Then
                For idx = 0 To komonsakiYakusyokuCount - 1
                    ' Row idx receives the idx-th guide item in GuideNumber order.
                    Me.shtYakushoInfoMoto.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, idx), Me.KomonsakiYakusyokuInfo(idx).NGuideItem)
                Next idx
            End If
            '背景色を変更
            IsAdditionColor()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            ' シート編集終了
            NkyCommon.SheetEditEnd(Me.shtYakushoInfoMoto, False)

        End Try
    End Sub

    ''' <summary>
    ''' 貼り付け先にデータをセット
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/21 新規作成
    '''  HISTORY1.01 2012/11/22 貼り付け先初期値に「合計」を足す
    ''' </history>
    Private Sub SetDataYakusyoku()
        ' Writes each position in YakushokuCode order: the name goes in column 0, the two flags in
        ' columns 1 and 2, the category in column 3 and the ID in column 4. ChangeSheetMaxRowStrat
        ' sizes the sheet for the row count, and ChangeSheetMaxRowEnd closes that resize. The
        ' codes are the reverse of those that GetDataYakusyoku reads back.
        Dim yakusyokuInfos As NkyYakushokuData.M_NkyYakushokuRow
        Dim idx As Integer

        'Sheetの最大行数にデータの数を設定する
        NkyCommon.ChangeSheetMaxRowStrat(Me.shtYakushoInfoSaki, Me.m_NkyYakushokuData.M_NkyYakushoku.Count, BEFOREMAXROWS)

        ' 表示データがある場合
        If 0 < Me.m_NkyYakushokuData.M_NkyYakushoku.Count Then
            For idx = 0 To Me.m_NkyYakushokuData.M_NkyYakushoku.Count - 1
                yakusyokuInfos = Me.KyuyoKeisanYakusyokuInfo(idx)

                Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, idx), yakusyokuInfos.YakushokuName)

                ' Flag codes: DBNull gives 0, True gives 1 and False gives 2; the same mapping is
                ' used for column 2.
                If yakusyokuInfos.NZangyouKeisanFlg Is DBNull.Value Then
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, idx), 0)
                ElseIf NullReplace.NBool(yakusyokuInfos.NZangyouKeisanFlg) Then
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, idx), 1)
                Else
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, idx), 2)
                End If

                If yakusyokuInfos.NFushurouKeisanFlg Is DBNull.Value Then
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, idx), 0)
                ElseIf NullReplace.NBool(yakusyokuInfos.NFushurouKeisanFlg) Then
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, idx), 1)
                Else
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, idx), 2)
                End If

                ' Category codes: DBNull gives 0, and the text 1, 2 or 3 gives the same number;
                ' any other text leaves column 3 unset.
                If yakusyokuInfos.NYakushokuKbn Is DBNull.Value Then
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, idx), 0)
                ElseIf "1".Equals(NullReplace.NStr(yakusyokuInfos.NYakushokuKbn)) Then
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, idx), 1)
                ElseIf "2".Equals(NullReplace.NStr(yakusyokuInfos.NYakushokuKbn)) Then
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, idx), 2)
                ElseIf "3".Equals(NullReplace.NStr(yakusyokuInfos.NYakushokuKbn)) Then
                    Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, idx), 3)
                End If

                ' Storing the ID lets GetDataYakusyoku keep the ID of existing rows and number
                ' only new ones.
                Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, idx), yakusyokuInfos.NYakushokuID)

            Next
        End If
        'Sheetの最大行数の設定
        NkyCommon.ChangeSheetMaxRowEnd(Me.shtYakushoInfoSaki)
    End Sub

#End Region

#Region "■取得処理■"

    ''' <summary>
    ''' 選択されている役職を貼り付け先シートに表示
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/04 新規作成
    ''' </history>
    Private Sub GetYakusyoku()

        ' Copies every non-blank guide name in the selected blocks of shtYakushoInfoMoto that is
        ' not yet on shtYakushoInfoSaki, and colours its guide row. Names are compared after
        ' TrimEnd. Example: when rows 1 to 3 are selected, row 2's name is already on the sheet
        ' and row 3 is blank, only row 1's name is added.
        Dim targetBlocks() As GrapeCity.Win.ElTabelle.Range
        Dim sheetBlock As GrapeCity.Win.ElTabelle.Range
        Dim row As Integer

        ' 選択範囲を取得する
        targetBlocks = Me.shtYakushoInfoMoto.GetBlocks(GrapeCity.Win.ElTabelle.BlocksType.Selected)

        Dim yakusyoku As String

        For Each sheetBlock In targetBlocks
            For row = sheetBlock.TopRow To sheetBlock.BottomRow

                If String.Empty.Equals(NullReplace.NStr(Me.shtYakushoInfoMoto.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, row))).TrimEnd()) Then
                    Continue For
                End If

                yakusyoku = NullReplace.NStr(Me.shtYakushoInfoMoto.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, row))).TrimEnd()

                ' Returns False for a name already on the sheet, so repeated adds create no
                ' duplicates; otherwise the name goes into the first blank row or a new last row.
                If Me.AssignYakusyoku(yakusyoku, False) Then
                    Me.AddColor(row)
                    Me.SetYakusyokuSheet(yakusyoku)

                End If
            Next
        Next

        If BEFOREMAXROWS < Me.shtYakushoInfoSaki.MaxRows Then
            Me.shtYakushoInfoSaki.Controller.InitSheet()
        End If
    End Sub

    ''' <summary>
    ''' 割り当て処理
    ''' </summary>
    ''' <param name="yakusyokuName">役職名</param>
    ''' <param name="isManual">手動変更時判定フラグ</param>
    ''' <returns>割り当て済の場合偽</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/04 新規作成
    ''' </history>
    Private Function AssignYakusyoku(ByVal yakusyokuName As String, ByVal isManual As Boolean) As Boolean
        ' Returns False only for an automatic call (isManual False) whose name already appears on
        ' shtYakushoInfoSaki; every other call returns True.
        Dim lngPosition As Integer

        '割り当て済の場合処理を終了する。手動で範囲選択以外の場合。
        If (Not (isManual)) AndAlso IsAssignYakusyoku(yakusyokuName) Then
            Return False
        End If

        ' 行移動
        lngPosition = Me.FindRowByYakusyoku(yakusyokuName)

        Return True
    End Function

    ''' <summary>
    ''' 役職が既に追加されているか確認する処理
    ''' </summary>
    ''' <param name="yakusyokuName">役職名</param>
    ''' <returns>既に追加されている場合真、されていない場合偽を返す</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/04 新規作成
    ''' </history>
    Private Function IsAssignYakusyoku(ByVal yakusyokuName As String) As Boolean
        ' Scans the displayed text of column 0 on every row, comparing after TrimEnd on both
        ' sides, so leading spaces still make names differ.
        Dim idx As Integer

        For idx = 0 To Me.shtYakushoInfoSaki.MaxRows - 1
            If yakusyokuName.TrimEnd() _
            .Equals(Me.shtYakushoInfoSaki(0, idx).Text.TrimEnd()) Then
                Return True
            End If

        Next

        Return False
    End Function

    ''' <summary>
    ''' 特定の役職がある場所を探す処理
    ''' </summary>
    ''' <param name="yakusyokuName">役職名</param>
    ''' <returns>ある場所、ない場合は-1を返す</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/04 新規作成
    ''' </history>
    Private Function FindRowByYakusyoku(ByVal yakusyokuName As String) As Integer
        ' Compares with the stored value of column 0 after NStr and TrimEnd. The argument itself
        ' is not trimmed, so callers pass a trimmed name. Returns the first matching row, or -1.
        Dim idx As Integer

        For idx = 0 To Me.shtYakushoInfoMoto.MaxRows - 1
            If yakusyokuName _
            .Equals(NullReplace.NStr(Me.shtYakushoInfoMoto.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, idx))).TrimEnd()) Then
                Return idx
            End If
        Next

        Return -1

    End Function

    ''' <summary>
    ''' 貼り付け先に役職を設定する
    ''' </summary>
    ''' <param name="yakusyokuName">役職名</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/28 新規作成
    ''' </history>
    Private Sub SetYakusyokuSheet(ByVal yakusyokuName As String)
        Dim blank As Integer
        Dim rowCount As Integer

        ' Fills the first blank row when one exists. Otherwise the sheet grows by one row and its
        ' controller is reinitialised. The format of columns 0 and 1 of row 0 and the height of
        ' row 0 are copied to the new last row, and the name is written there.
        blank = Me.GetBlankYakushokuRow()
        rowCount = 0
        If -1 = blank Then
            '最終行が空でない場合

            ' 行を追加して役職を設定(最終行が空でなければ行追加)-- ※最終行追加が有る為そのまま残す

            '行数を追加
            Me.shtYakushoInfoSaki.MaxRows = Me.shtYakushoInfoSaki.MaxRows + 1
            'ColumHeaderの設定、行数の増加、SheetのSetDatasourceのValueChangedイベントから最大行数が可変となるため
            Me.shtYakushoInfoSaki.Controller.InitSheet()

            ' 行数を取得
            rowCount = Me.shtYakushoInfoSaki.MaxRows

            '１行下の行に移動
            Me.shtYakushoInfoSaki.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, 0), New GrapeCity.Win.ElTabelle.Position(0, rowCount - 1), CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))

            ' 行の高さをコピーする
            Me.shtYakushoInfoSaki.Rows(rowCount - 1).Height = Me.shtYakushoInfoSaki.Rows(0).Height

            '役職を設定する
            Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, rowCount - 1), yakusyokuName)
        Else
            ' 1.空の行がある -- ※最終行追加を一旦そのまま残す

            '　行を挿入の場合 => 現在の位置に設定
            Me.shtYakushoInfoSaki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, blank), yakusyokuName)

        End If

    End Sub

    ''' <summary>
    ''' 貼り付け先に何も設定されていない行(ない場合は-1)を返す
    ''' </summary>
    ''' <returns>貼り付け先に何も設定されていない行、ない場合は-1</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/28 新規作成
    ''' </history>
    Private Function GetBlankYakushokuRow() As Integer
        ' Checks the displayed text of column 0 across Rows.Count rows. The first row whose
        ' trimmed text is empty is returned, so gaps in the middle are filled before the end of
        ' the sheet.
        Dim idx As Integer

        For idx = 0 To Me.shtYakushoInfoSaki.Rows.Count - 1
            If String.Empty.Equals(Me.shtYakushoInfoSaki(0, idx).Text.TrimEnd()) Then
                Return idx
            End If
        Next
        Return -1

    End Function
#End Region

#Region "■チェック処理■"

    ''' <summary>
    '''貼り付け先の役職情報シートの入力チェックを行う
    ''' </summary>
    ''' <returns>エラーがある場合：False、ない場合：Ture</returns>
    ''' <remarks></remarks>
    ''' <history>
    '''   HISTORY1.00 2012/11/26 新規作成
    ''' </history>
    Private Function ValidatedShtYakusyokuInfoSaki() As Boolean
        Dim longLoop As Integer
        Dim longLoop1 As Integer
        Dim yakusyokuName As String
        Dim yakusyokuNameNext As String
        ' Runs two passes and stops at the first error. Each failure focuses the sheet, moves to
        ' and marks the offending cell, shows a message and returns False.
        Dim errorFlg As Integer = 0

        ' 1.役職名が未入力で、他の項目が入力されている場合、エラー
        For longLoop = 0 To Me.shtYakushoInfoSaki.MaxRows - 1

            ' ガイドエラーをクリア
            Me.shtYakushoInfoSaki.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, longLoop))

            ' 役職名が未入力の場合
            If String.Empty.Equals(Trim(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, longLoop))))) Then

                ' A row with no name passes only when columns 1 to 3 are also empty after TrimEnd;
                ' a nameless row with any of those columns set fails with the required-name
                ' message.
                If String.Empty.Equals(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, longLoop))).TrimEnd) AndAlso _
                    String.Empty.Equals(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, longLoop))).TrimEnd) AndAlso _
                    String.Empty.Equals(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, longLoop))).TrimEnd) Then
                    Continue For
                End If

                ' バリデートエラー箇所
                Me.shtYakushoInfoSaki.Focus()
                Me.shtYakushoInfoSaki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, longLoop)

                ' エラーモード設定
                Me.shtYakushoInfoSaki.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, longLoop))
                Me.shtYakushoInfoSaki.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.SelectAll)

                UIUtil.ShowMessage(Me.UserContext, "Nky_Err_YakushoRequired", "", "", "", "", "", "")
                Return False

            End If

        Next longLoop

        ' 2.役職名が重複してる場合、エラー
        For longLoop = 0 To Me.shtYakushoInfoSaki.MaxRows - 1
            ' Names are compared after all half-width and full-width spaces are removed, so "A B"
            ' and "AB" count as duplicates; blank names are not compared.
            yakusyokuName = Trim(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, longLoop))))
            yakusyokuName = yakusyokuName.Replace(" ", String.Empty)
            yakusyokuName = yakusyokuName.Replace(ALL_SPACE, String.Empty)
            If String.Empty.Equals(yakusyokuName) Then
                Continue For
            End If
            ' Every later row equal to this name is marked; the first name that has any duplicate
            ' then gets the focus and the message. Example: equal names in rows 2, 5 and 7 mark
            ' rows 5 and 7, then row 2, and the check stops.
            For longLoop1 = longLoop + 1 To Me.shtYakushoInfoSaki.MaxRows - 1
                ' 値がnullならCell値を強制的に空文字変換
                yakusyokuNameNext = Trim(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, longLoop1))))
                yakusyokuNameNext = yakusyokuNameNext.Replace(" ", "")
                yakusyokuNameNext = yakusyokuNameNext.Replace(ALL_SPACE, "")
                If yakusyokuName.Equals(yakusyokuNameNext) Then
                    Me.shtYakushoInfoSaki.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, longLoop1))
                    errorFlg = 1
                End If
            Next
            If 1 = errorFlg Then
                Me.shtYakushoInfoSaki.Focus()
                Me.shtYakushoInfoSaki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, longLoop)
                Me.shtYakushoInfoSaki.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, longLoop))
                Me.shtYakushoInfoSaki.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.SelectAll)
                UIUtil.ShowMessage(Me.UserContext, "Nky_Err_YakushoDuplicate", "", "", "", "", "", "")
                Return False
            End If
        Next longLoop

        Return True

    End Function
#End Region

#Region "■セットデータ処理■"

    ''' <summary>
    ''' 画面情報更新処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/26 新規作成
    ''' </history>
    Private Sub GetDataYakusyoku()
        ' Rebuilds the position table from shtYakushoInfoSaki and leaves it sorted by
        ' YakushokuCode. Because m_NkyYakushokuData refers to the same table, it sees the rebuilt
        ' rows too, while InitialYakusyokuData keeps the loaded ones.
        Dim mergeDataSet As DataSet
        Dim zangyouKeisanFlg As String
        Dim fushurouKeisanFlg As String
        Dim yakushokuKbn As String

        ' Nothing assigned to an Integer is 0, so both counters start at 0.
        Dim sheetMaxCount As Integer = Nothing
        Dim yakushokuSheetMaxCount As Integer = Nothing
        Dim strYakushokuName As String
        Dim row As NkyYakushokuData.M_NkyYakushokuRow

        ' 消し込み
        Me.m_NkyYakushokuResultData.YakusyokuInfoData.M_NkyYakushoku.Clear()

        ' The first pass finds the highest ID already present in column 4, so new rows are
        ' numbered above it.
        For yakushokuSheetRow As Integer = 0 To Me.shtYakushoInfoSaki.Rows.Count - 1
            If yakushokuSheetMaxCount < NullReplace.NInt(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, yakushokuSheetRow))) Then
                yakushokuSheetMaxCount = NullReplace.NInt(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, yakushokuSheetRow)))

            End If
        Next

        For yakushokuRow As Integer = 0 To Me.shtYakushoInfoSaki.Rows.Count - 1
            strYakushokuName = Trim(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, yakushokuRow))))
            strYakushokuName = strYakushokuName.Replace(" ", String.Empty)
            strYakushokuName = strYakushokuName.Replace(ALL_SPACE, String.Empty)

            ' Rows without an ID get one more than the running maximum. Example: existing IDs 3
            ' and 5 with two new rows give the new rows 6 and 7. The counter also grows for rows
            ' whose name is blank, so IDs can skip numbers.
            If String.Empty.Equals(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, yakushokuRow))).TrimEnd) Then
                yakushokuSheetMaxCount = yakushokuSheetMaxCount + 1
                sheetMaxCount = yakushokuSheetMaxCount
            Else
                sheetMaxCount = NullReplace.NInt(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, yakushokuRow)))
            End If

            ' Only rows with a name left after removing spaces are stored. YakushokuCode is the
            ' sheet row number plus one, so a blank row still uses up a code. Example: names in
            ' rows 0 and 2 get codes 1 and 3.
            If Not String.Empty.Equals(strYakushokuName.Trim) Then
                row = Me.m_NkyYakushokuResultData.YakusyokuInfoData.M_NkyYakushoku.NewM_NkyYakushokuRow

                With row
                    .NJimushoID = Me.UserContext.JimushoID
                    .NNaibuID = Me.UserContext.Komonsaki.NaibuID
                    .NYakushokuID = sheetMaxCount
                    '開始年月日
                    .NStartYmd = "00000000"
                    ' 終了年月日 
                    .NEndYmd = "99999999"
                    ' 役職コード
                    .NYakushokuCode = yakushokuRow + 1
                    ' 役職名称
                    .NYakushokuName = strYakushokuName

                    ' 給与計算要フラグ
                    zangyouKeisanFlg = NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, yakushokuRow))).TrimEnd
                    ' Reverse of the codes written by SetDataYakusyoku: empty or 0 stores DBNull,
                    ' 1 stores True and 2 stores False; any other value leaves the field unset.
                    ' Column 2 follows the same rule.
                    If String.Empty.Equals(zangyouKeisanFlg) OrElse "0".Equals(zangyouKeisanFlg) Then
                        .NZangyouKeisanFlg = DBNull.Value
                    ElseIf "1".Equals(zangyouKeisanFlg) Then
                        .NZangyouKeisanFlg = True
                    ElseIf "2".Equals(zangyouKeisanFlg) Then
                        .NZangyouKeisanFlg = False
                    End If

                    ' 不就労計算要フラグ
                    fushurouKeisanFlg = NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, yakushokuRow))).TrimEnd
                    If String.Empty.Equals(fushurouKeisanFlg) OrElse "0".Equals(fushurouKeisanFlg) Then
                        .NFushurouKeisanFlg = DBNull.Value
                    ElseIf "1".Equals(fushurouKeisanFlg) Then
                        .NFushurouKeisanFlg = True
                    ElseIf "2".Equals(fushurouKeisanFlg) Then
                        .NFushurouKeisanFlg = False
                    End If

                    ' 役職区分
                    yakushokuKbn = NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, yakushokuRow))).TrimEnd

                    ' The category is stored as its text; only empty or 0 become DBNull.
                    If String.Empty.Equals(yakushokuKbn) OrElse "0".Equals(yakushokuKbn) Then
                        .NYakushokuKbn = DBNull.Value
                    Else
                        .NYakushokuKbn = yakushokuKbn
                    End If

                End With
                Me.m_NkyYakushokuResultData.YakusyokuInfoData.M_NkyYakushoku.AddM_NkyYakushokuRow(row)
            End If
        Next

        ' The table is copied into a fresh DataSet and cleared, and the copies are merged back in
        ' YakushokuCode order, which reorders the table by code.
        mergeDataSet = New DataSet
        mergeDataSet.Merge(Me.m_NkyYakushokuResultData.YakusyokuInfoData.M_NkyYakushoku)

        Me.m_NkyYakushokuResultData.YakusyokuInfoData.M_NkyYakushoku.Clear()
        Me.m_NkyYakushokuResultData.YakusyokuInfoData.Merge(mergeDataSet.Tables(0).Select(String.Empty, "YakushokuCode"))

    End Sub

    ''' <summary>
    ''' データセット処理(役職情報)
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/28 新規作成
    ''' </history>
    Private Sub SetDataYakusyokuBusinessLogic()
        ' Sends the whole result, including ChangeYakusyokuIDList, through the gateway. Exceptions
        ' are rethrown, so FormSave's handler shows them and the close is cancelled.
        Try
            Dim serviceGW As New ServiceGateway.NkyYakushokuInfoEntryBusinessLogicGW()

            serviceGW.SetData(Me.UserContext, Me.m_NkyYakushokuResultData)

            serviceGW = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "■画面上の必要なロジック■"


    ''' <summary>
    ''' 貼り付け先に追加済みの役職を確認し、
    ''' 貼り付け元の該当行の色を変更する
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/01 新規作成
    ''' </history>
    Private Sub IsAdditionColor()
        ' Recomputes all guide row colours from scratch. Every guide row is reset to Color.Empty.
        ' Then, for each non-blank name on shtYakushoInfoSaki, the first guide row with the same
        ' trimmed name gets AssignColor. Example: when the same name is in guide rows 4 and 9,
        ' only row 4 is coloured. The work grows with the product of both row counts.
        Dim yakusyokuNameSaki As String
        Dim yakusyokuNameMoto As String

        Dim i As Integer
        Dim j As Integer

        For i = 0 To Me.shtYakushoInfoMoto.MaxRows - 1
            Me.shtYakushoInfoMoto.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), System.Drawing.Color.Empty)
        Next

        For i = 0 To Me.shtYakushoInfoSaki.MaxRows - 1
            yakusyokuNameSaki = NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim()
            If String.Empty.Equals(yakusyokuNameSaki) Then
                Continue For
            End If
            For j = 0 To Me.shtYakushoInfoMoto.MaxRows - 1
                yakusyokuNameMoto = NullReplace.NStr(Me.shtYakushoInfoMoto.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, j))).Trim()
                If String.Empty.Equals(yakusyokuNameMoto) Then
                    Continue For
                End If
                If yakusyokuNameSaki.Equals(yakusyokuNameMoto) Then
                    Me.shtYakushoInfoMoto.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, j), Me.AssignColor)
                    Exit For
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' 指定行の背景色を「割り当て済」にする
    ''' </summary>
    ''' <param name="row">対象行</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/02 新規作成
    ''' </history>
    Private Sub AddColor(ByVal row As Integer)
        ' Colours one guide row directly, without the full rescan that IsAdditionColor performs.
        Me.shtYakushoInfoMoto.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, row), Me.AssignColor)
    End Sub
    ''' <summary>
    ''' 指定役職の背景色を白にする
    ''' </summary>
    ''' <param name="yakusyokuMeisyou">対象役職名</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/08 新規作成
    ''' </history>
    Private Sub DeleteColor(ByVal yakusyokuMeisyou As String)
        ' Resets only the first guide row whose trimmed text equals the argument; the argument
        ' itself is not trimmed.
        Dim i As Integer

        ' 貼り付け元シートの全行をループ
        For i = 0 To Me.shtYakushoInfoMoto.MaxRows - 1
            If yakusyokuMeisyou _
            .Equals(NullReplace.NStr(Me.shtYakushoInfoMoto.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim()) Then
                ' 背景色を初期化
                Me.shtYakushoInfoMoto.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' 特定の役職がいくつあるか数える処理
    ''' </summary>
    ''' <param name="yakusyokuMeisyou">役職名</param>
    ''' <returns>役職の数</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/28 新規作成
    ''' </history>
    Private Function CountExistsYakusyoku(ByVal yakusyokuMeisyou As String) As Integer
        ' Counts rows of shtYakushoInfoSaki whose stored name, after TrimEnd, equals the argument
        ' exactly; the result is 0 when the name is absent.
        Dim counter As Integer = 0

        For i As Integer = 0 To Me.shtYakushoInfoSaki.MaxRows - 1
            If yakusyokuMeisyou _
            .Equals(NullReplace.NStr(Me.shtYakushoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd()) Then
                counter += 1
            End If
        Next

        Return counter

    End Function

    ''' <summary>
    ''' 割り当て解除処理
    ''' </summary>
    ''' <param name="yakusyokuMeisyou">役職名</param>
    ''' <returns>無効の場合偽</returns>
    ''' <remarks>Do NOT USE</remarks>
    ''' <history>
    ''' HISTORY1.00 2012/11/04 新規作成
    ''' </history>
    Private Function UnAssignYakusyoku(ByVal yakusyokuMeisyou As String, ByVal isManual As Boolean) As Boolean

        Dim moveTo As Integer

        ' Returns False when the name is not on the guide sheet, or when isManual is False and the
        ' name is not on shtYakushoInfoSaki; otherwise returns True. It changes neither sheet.
        moveTo = Me.FindRowByYakusyoku(yakusyokuMeisyou)

        '行がない場合終了
        If (-1 = moveTo) Then
            Return False
        End If

        '割当がされていない場合終了　キーボードから押された場合は
        If (Not isManual) Then
            If (Not Me.IsAssignYakusyoku(yakusyokuMeisyou)) Then
                Return False
            End If
        End If

        '割当がされていない場合終了
        If (Not isManual) AndAlso (Not Me.IsAssignYakusyoku(yakusyokuMeisyou)) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' ファンクションキーが機能可能な場合
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Sub EnabledFunction()

        ' Does nothing while uclBaseFunction is Nothing; sets the captions and enables F6 to F8
        ' for editing shtYakushoInfoSaki, leaving F5 untouched.
        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F6KeyText = "行追加"
            Me.uclBaseFunction.F6Enabled = True

            Me.uclBaseFunction.F7KeyText = "行挿入"
            Me.uclBaseFunction.F7Enabled = True

            Me.uclBaseFunction.F8KeyText = "行削除"
            Me.uclBaseFunction.F8Enabled = True

        End If

    End Sub
    ''' <summary>
    ''' ファンクションキーが機能可能な場合
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Sub EnabledFunction_shtKouYakushokuInfo()

        ' Only F5 is touched, so F6 to F8 keep their current state.
        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F5KeyText = "ガイドより追加"
            Me.uclBaseFunction.F5Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' ファンクションキー機能不可にする
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/23 新規作成
    ''' </history>
    Private Sub DisabledFunction()

        ' Clears the captions and disables F5 to F8; F9 is not changed here.
        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F5KeyText = String.Empty
            Me.uclBaseFunction.F5Enabled = False

            Me.uclBaseFunction.F6KeyText = String.Empty
            Me.uclBaseFunction.F6Enabled = False

            Me.uclBaseFunction.F7KeyText = String.Empty
            Me.uclBaseFunction.F7Enabled = False

            Me.uclBaseFunction.F8KeyText = String.Empty
            Me.uclBaseFunction.F8Enabled = False

        End If

    End Sub
    ''' <summary>
    ''' ファンクションキー機能不可にする
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/23 新規作成
    ''' </history>
    Private Sub DisabledFunction_shtKouYakushokuInfo()

        ' Clears only F5, leaving F6 to F8 as they were.
        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F5KeyText = String.Empty
            Me.uclBaseFunction.F5Enabled = False

        End If

    End Sub
#End Region

    Private Sub shtYakushoInfoSaki_ValueChanged(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtYakushoInfoSaki.ValueChanged

        Dim cellPosition As GrapeCity.Win.ElTabelle.Position

        ' A change while the active cell is in column 0 or 3 clears all error marks; changes in
        ' other columns keep them.
        cellPosition = Me.shtYakushoInfoSaki.ActivePosition
        If cellPosition.Column = 0 Or Me.shtYakushoInfoSaki.ActivePosition.Column = 3 Then
            Me.ErrorChange()

        End If
    End Sub

    'ベース.ErrorChangeメソッド
    Protected Sub ErrorChange()

        Dim i As Integer


        ' Clears error marks on columns 0 to 4 of every row; the column range is fixed at five
        ' columns.
        For j As Integer = 0 To 4 'Column

            For i = 0 To Me.shtYakushoInfoSaki.MaxRows - 1 '行
                ' ガイドエラーをクリア
                Me.shtYakushoInfoSaki.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(j, i))

            Next
        Next

    End Sub

    ''' <summary>
    ''' 貼り付け先シート行移動時、背景色を変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' HISTORY1.00 2012/08/23 新規作成
    ''' </history>
    Private Sub shtYakushoInfoSaki_LeaveCell(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtYakushoInfoSaki.LeaveCell

        Dim selectColumn As Integer
        Dim selectRow As Integer

        ' Reads the active position when a cell is left; when it is in column 0, a name may have
        ' changed, so the guide colours are rebuilt.
        selectColumn = Me.shtYakushoInfoSaki.ActivePosition.Column
        selectRow = Me.shtYakushoInfoSaki.ActivePosition.Row

        ' 現在選択しているセルの左上座標

        Select Case selectColumn
            Case 0  '役職情報
                ' 背景色を変更
                Me.IsAdditionColor()
        End Select

    End Sub

#Region "排他関連"

#Region " DataUpdateCheck() データ更新判定処理 "

    ''' <summary>
    ''' 項目明朗処理を行う上で実行します。
    ''' </summary>
    ''' <returns>更新されている場合：True、されていない場合：False</returns>
    ''' <remarks></remarks>
    ''' <history>
    '''   HISTORY1.00 2012/11/27 新規作成
    ''' </history>
    Private Function DataUpdateCheck() As Boolean
        ' Finds loaded positions that no longer exist with the same values. For each row of
        ' InitialYakusyokuData, a filter on name, both flags and category is run against the
        ' rebuilt table, and a row with no match adds its YakushokuID to ChangeYakusyokuIDList.
        ' Renaming, changing a flag or the category, and deleting a row all count; adding a new
        ' row alone does not.
        Dim returnValue As Boolean = False

        ' With this setting, Select compares names case by case, so a change only in letter case
        ' counts as a change.
        Me.m_NkyYakushokuResultData.YakusyokuInfoData.CaseSensitive = True
        Dim changeYakusyokuIDs As List(Of Integer) = New List(Of Integer)(Me.InitialYakusyokuData.M_NkyYakushoku.Rows.Count)

        For Each yakushokuRow As NkyYakushokuData.M_NkyYakushokuRow In Me.InitialYakusyokuData.M_NkyYakushoku.Rows
            ' Single quotes in names are doubled to keep the filter literal valid. Example: a
            ' loaded row named A, with ZangyouKeisanFlg True, FushurouKeisanFlg null and category
            ' 1, gives YakushokuName = 'A' AND ZangyouKeisanFlg = True AND FushurouKeisanFlg IS
            ' NULL AND YakushokuKbn = '1'. GetDataYakusyoku removes spaces from names, so a loaded
            ' name that contains spaces finds no match and counts as changed.
            Dim filter As String = String.Format("YakushokuName = '{0}'", yakushokuRow.YakushokuName.Replace("'", "''"))
            If yakushokuRow.IsZangyouKeisanFlgNull() Then
                filter += " AND ZangyouKeisanFlg IS NULL"
            Else
                filter += String.Format(" AND ZangyouKeisanFlg = {0}", yakushokuRow.ZangyouKeisanFlg)
            End If
            If yakushokuRow.IsFushurouKeisanFlgNull() Then
                filter += " AND FushurouKeisanFlg IS NULL"
            Else
                filter += String.Format(" AND FushurouKeisanFlg = {0}", yakushokuRow.FushurouKeisanFlg)
            End If
            If yakushokuRow.IsYakushokuKbnNull() Then
                filter += " AND YakushokuKbn IS NULL"
            Else
                filter += String.Format(" AND YakushokuKbn = '{0}'", yakushokuRow.YakushokuKbn)
            End If
            If Me.m_NkyYakushokuResultData.YakusyokuInfoData.M_NkyYakushoku.Select(filter).Length = 0 Then
                changeYakusyokuIDs.Add(yakushokuRow.YakushokuID)
            End If
        Next

        ' Set on the result even when the list is empty, so the gateway call receives the list
        ' from this check.
        Me.m_NkyYakushokuResultData.ChangeYakusyokuIDList = changeYakusyokuIDs.ToArray()

        ' 変更があった場合、更新があったとみなす。
        If 0 < Me.m_NkyYakushokuResultData.ChangeYakusyokuIDList.Length Then
            returnValue = True
        End If

        Return returnValue
    End Function

#End Region

#End Region

End Class
