' Edits payslip free headings and the free items under each heading, using two ElTabelle sheets as
' a master/detail pair over the parent frmNkyBasicInfoEntry's typed datasets. The heading sheet
' holds a name in column 0 and a heading ID in column 1. The item sheet holds an item name in
' column 0 and an item ID in column 1 for the selected heading. Items are written back to the
' dataset when a heading cell is left or the page is saved, and reloaded when a heading cell is
' entered or the page is selected. Function keys F6 to F9 and Shift+F8 are enabled and labelled on
' the parent form only while the matching sheet or page has focus. F6 to F8 add, insert and delete
' item rows, F9 previews the selected heading's items as a report, and Shift+F8 clears a heading
' together with all its items.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

'******************************************************************************
'　処理概要　: 給与明細書フリー項目基本情報入力（fsi0240：aspr0680）
'******************************************************************************
<Framework.Library.Attribute.ClassVersion("1.0.42")> _
Public Class frmNkyBasicFreeInfo
    Inherits frmNkyTreePageBase

#Region " Windows フォーム デザイナでは、生成されたコードは次のセクション内で実行します。 "

    '--------------------------------------------------------------------------
    '   コンストラクタ
    '--------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

#End Region

#Region " メンバー変数の定義 "

    '固定
    Dim CONST_MAXROWS_10 As Integer = 10

    ''' <summary>
    ''' Backs StartYmd. InitData fills it as year, two-digit month and two-digit day joined with no
    ''' separators, so month 4 and day 1 become "04" and "01".
    ''' </summary>
    Dim m_startYmd As String
    ''' <summary>
    ''' Set to True only at the end of InitData. It is not set when InitData leaves early because
    ''' the heading table has no rows.
    ''' </summary>
    Dim loadFlg As Boolean

    '--------------------------------------------------------------------------
    '   画面上に保持するNkyBasicInfoResultData.M_NkyBasicInfoRow
    '--------------------------------------------------------------------------
    Dim nkyBasicInfoRow As Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow
#End Region

#Region " ページの処理 "
    '--------------------------------------------------------------------------
    '   PageBeforeSelect
    '--------------------------------------------------------------------------
    Protected Overrides Function PageBeforeSelect() As Boolean

        Try
            ' A True result from PageCheck returns at once and skips PageSave, but the Finally
            ' block still ends edit mode on both sheets. Otherwise the function falls through and
            ' returns the default False.
            If PageCheck() = True Then
                Return True
            End If
            '拡張シートの編集モード開始
            SheetEditStrat(Nothing, Me.shtFreeMidashiName)
            ' Both sheets are put in edit mode before PageSave, because PageSave reads and writes
            ' through each sheet's Controller.
            SheetEditStrat(Nothing, Me.shtFreeKoumokuName)

            '画面にて入力されたデータの保持
            Call PageSave()
            ' Preview only applies to this page, so F9 is blanked as the page is left.
            ' PageAfterSelect sets it again on return.
            With CType(Me.ParentForm, frmNkyBasicInfoEntry)
                .UclBaseFunctionControl.F9KeyText = String.Empty
                .UclBaseFunctionControl.F9Enabled = False
            End With

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeMidashiName, False)
            SheetEditEnd(Me.shtFreeKoumokuName, False)
        End Try
    End Function

    '--------------------------------------------------------------------------
    '   PageAfterSelect
    '--------------------------------------------------------------------------
    Protected Overrides Sub PageAfterSelect()

        ' Each time the page is selected, InitData rebuilds both sheets from the dataset. Edits
        ' survive a page switch only because PageBeforeSelect saved them first.
        Try
            '拡張シートの編集モード開始
            SheetEditStrat(Nothing, Me.shtFreeMidashiName)
            SheetEditStrat(Nothing, Me.shtFreeKoumokuName)

            '処理年フォーマット
            Call InitData()

            With CType(Me.ParentForm, frmNkyBasicInfoEntry)
                .UclBaseFunctionControl.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
                .UclBaseFunctionControl.F9Enabled = True
            End With

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeMidashiName, False)
            SheetEditEnd(Me.shtFreeKoumokuName, False)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   フォーム起動処理
    '--------------------------------------------------------------------------
    Private Sub frmNkyBasicFreeInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' InitSheet prepares each sheet's controller. The Tab flags let Tab move between cells
            ' inside a sheet.
            shtFreeMidashiName.Controller.InitSheet()
            shtFreeKoumokuName.Controller.InitSheet()
            shtFreeMidashiName.Controller.IsCellMoveOnTab = True
            shtFreeMidashiName.Controller.IsMoveOnTab = True
            shtFreeKoumokuName.Controller.IsCellMoveOnTab = True
            shtFreeKoumokuName.Controller.IsMoveOnTab = True

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        End Try
    End Sub
#End Region

#Region " コントロールの処理 "
    '--------------------------------------------------------------------------
    '   F6キー押下時行追加
    '--------------------------------------------------------------------------
    Private Sub frmNkyBasicFreeInfo_F6KeyDown() Handles Me.F6KeyDown
        Dim FlexiblePosition As Integer
        Try
            With CType(Me.ParentForm, frmNkyBasicInfoEntry)
                '権限がない場合は処理を行わない
                If .UclBaseFunctionControl.F6Enabled() = False Then
                    Exit Try
                End If

                ' The index returned by AddFlexibleRow is taken as the row to activate in the item
                ' name column. This handler does not resize MaxRows, unlike F7 and F8.
                FlexiblePosition = AddFlexibleRow(Me.btnAffirmation, Me.shtFreeKoumokuName, 1)
                Me.shtFreeKoumokuName.ActivePosition = New Position(0, FlexiblePosition)

            End With
        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   F7キー押下時行挿入
    '--------------------------------------------------------------------------
    Private Sub frmNkyBasicFreeInfo_F7KeyDown() Handles Me.F7KeyDown
        Dim FlexiblePosition As Integer

        Try
            With CType(Me.ParentForm, frmNkyBasicInfoEntry)
                '権限がない場合は処理を行わない
                If .UclBaseFunctionControl.F7Enabled() = False Then
                    Exit Try
                End If

                ' The returned index is the row that receives focus after the sheet is
                ' reinitialized below.
                FlexiblePosition = InsertFlexibleRow(Me.btnAffirmation, Me.shtFreeKoumokuName, 1)

                '拡張シートの編集モード開始
                SheetEditStrat(Nothing, Me.shtFreeKoumokuName)

                ' If the sheet now has more than 10 rows and its last row has an empty name,
                ' MaxRows is reduced by one so the insert does not grow the sheet. For example, 11
                ' rows ending in a blank row shrink back to 10.
                If NStr(shtFreeKoumokuName.Controller.GetDBValue(New Position(0, shtFreeKoumokuName.Rows.Count - 1))).Length = 0 Then
                    If CONST_MAXROWS_10 < Me.shtFreeKoumokuName.Rows.Count Then
                        Me.shtFreeKoumokuName.MaxRows = Me.shtFreeKoumokuName.MaxRows - 1
                    End If
                End If

                ' InitSheet is run again after the row count changes, then the new row is
                ' activated and NextCell is sent.
                Me.shtFreeKoumokuName.Controller.InitSheet()
                Me.shtFreeKoumokuName.ActivePosition = New Position(0, FlexiblePosition)
                Me.shtFreeKoumokuName.KeyAction(KeyAction.NextCell)

            End With
        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeKoumokuName, False)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   F8キー押下時行削除
    '--------------------------------------------------------------------------
    Private Sub frmNkyBasicFreeInfo_F8KeyDown() Handles Me.F8KeyDown
        Dim intReturn As Integer

        Try
            With CType(Me.ParentForm, frmNkyBasicInfoEntry)
                '権限がない場合は処理を行わない
                If .UclBaseFunctionControl.F8Enabled() = False Then
                    Exit Try
                End If

                ' An empty If branch means only a Yes answer goes on to delete. Any other answer
                ' leaves through Exit Try, and the Finally block still ends edit mode.
                If Framework.UI.UIUtil.ShowMessage(.UserContext, "Nky_Con_SelectedRowDelete") = DialogResult.Yes Then
                Else
                    Exit Try
                End If

                ' A result of -1 means no row was removed and nothing more is done. Any other
                ' value is the row that is reactivated afterwards.
                intReturn = DeleteFlexibleRow(Me.btnAffirmation, Me.shtFreeKoumokuName, 1)

                If intReturn = -1 Then
                    Exit Try
                End If

                '拡張シートの編集モード開始
                SheetEditStrat(Nothing, Me.shtFreeKoumokuName)

                ' This keeps a minimum of 10 rows. After a delete drops the count to 9, MaxRows
                ' grows by one, and the new last row gets the grid formatting of cell (0,0) and
                ' the height of row 0.
                If CONST_MAXROWS_10 > Me.shtFreeKoumokuName.Rows.Count Then
                    Me.shtFreeKoumokuName.MaxRows = Me.shtFreeKoumokuName.MaxRows + 1
                    Me.shtFreeKoumokuName.Copy(New Range(0, 0, 0, 0), New Position(0, Me.shtFreeKoumokuName.Rows.Count - 1), DataTransferMode.GridMode)
                    Me.shtFreeKoumokuName.Rows(Me.shtFreeKoumokuName.Rows.Count - 1).Height = Me.shtFreeKoumokuName.Rows(0).Height
                End If

                Me.shtFreeKoumokuName.Controller.InitSheet()
                ' Focus returns to the row index reported by DeleteFlexibleRow, then NextCell is
                ' sent as in F7.
                Me.shtFreeKoumokuName.ActivePosition = New Position(0, intReturn)
                Me.shtFreeKoumokuName.KeyAction(KeyAction.NextCell)
            End With
        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeKoumokuName, False)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   F9キー押下時プレビュー
    '--------------------------------------------------------------------------
    Private Sub frmNkyBasicFreeInfo_F9KeyDown() Handles Me.F9KeyDown
        Try
            ' Preview reads from the parent form's result datasets, so the sheets must be saved
            ' into them first (see PageSave below).
            Dim nkyBasicInfoEntry As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
            Dim nkyFreeMidashiData As NkyFreeMidashiData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeMidashiData
            Dim nkyFreeKoumokuData As NkyFreeKoumokuData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeKoumokuData

            '２．２．２画面起動処理
            '権限がない場合は処理を行わない
            If nkyBasicInfoEntry.UclBaseFunctionControl.F9Enabled() = False Then
                Exit Try
            End If

            '拡張シートの編集モード開始
            SheetEditStrat(Nothing, Me.shtFreeMidashiName)
            SheetEditStrat(Nothing, Me.shtFreeKoumokuName)

            'ページレベルのデータ登録
            PageSave()

            'フリー見出しIDを取得
            Dim itemId As Integer
            ' The heading ID comes from hidden column 1 and the name from column 0, both on the
            ' heading sheet's active row. The name is passed to the report as its last argument.
            itemId = NInt(Me.shtFreeMidashiName.Controller.GetDBValue(New Position(1, Me.shtFreeMidashiName.ActivePosition.Row)))

            'フリー見出し名称の取得
            Dim itemName As String
            itemName = NStr(shtFreeMidashiName.Controller.GetDBValue(New Position(0, Me.shtFreeMidashiName.ActivePosition.Row)))

            'フリー項目の取得
            Dim drs() As DataRow
            ' The filter selects only the items of the active heading. All matching rows share the
            ' sort key FreeMidashiID, so the sort does not order them.
            drs = nkyFreeKoumokuData.M_NkyFreeKoumoku.Select("FreeMidashiID = " & NStr(itemId), "FreeMidashiID ASC")

            Dim ds As New DataSet()
            ' Clone copies only the table schema. ImportRow then copies the selected rows into a
            ' new single-table DataSet, leaving the source table's rows in place.
            ds.Tables.Add(nkyFreeKoumokuData.M_NkyFreeKoumoku.Clone)

            Dim dr As DataRow
            For Each dr In drs
                ds.Tables(0).ImportRow(dr)
            Next

            Dim reportController As ReportController = New ReportController(Me.ParentForm)

            Dim outputInfos As OutputInfoCollection = New OutputInfoCollection
            ' A single output entry for the "NkyFreeEdit" report is registered with the screen
            ' kind, the one-table DataSet and the heading name.
            outputInfos.add(nkyBasicInfoEntry.UserContext, _
                           "NkyFreeEdit", _
                            1, _
                            ReportSyurui.Screen, _
                            ds, _
                            itemName _
                            )
            '帳票出力対象のDataSet(DataTableは１つ)とNKDがある場合のレポートファイル情報が設定されたOutputInfoCollectionを引数にコントローラーを呼出

            reportController.ReportStart(nkyBasicInfoEntry.UserContext, _
                                         OutputSyurui.Screen, _
                                         PrintSyurui.Preview, _
                                         False, _
                                         outputInfos)
            ' 不要となりましたオブジェクトを解放
            ds.Dispose()
            ' The DataSet is disposed and the local references are cleared once the preview call
            ' has returned.
            ds = Nothing
            reportController = Nothing
            outputInfos = Nothing

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeMidashiName)
            SheetEditEnd(Me.shtFreeKoumokuName)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   SF8キー押下時見出し削除         
    '--------------------------------------------------------------------------
    Private Sub frmNkyBasicFreeInfo_SF8KeyDown() Handles Me.SF8KeyDown
        Try
            Dim nkyBasicInfoEntry As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
            Dim nkyFreeMidashiData As NkyFreeMidashiData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeMidashiData
            Dim nkyFreeKoumokuData As NkyFreeKoumokuData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeKoumokuData

            '２．２．２画面起動処理
            '権限がない場合は処理を行わない
            If nkyBasicInfoEntry.UclBaseFunctionControl.SF8Enabled() = False Then
                Exit Try
            End If

            ' Only a Yes answer continues, the same pattern as the F8 row delete. The six empty
            ' strings fill the message's parameters.
            If Framework.UI.UIUtil.ShowMessage(nkyBasicInfoEntry.UserContext, "Nky_Con_SelectedMidashiDelete", "", "", "", "", "", "") = DialogResult.Yes Then
            Else
                Exit Try
            End If

            '拡張シートの編集モード開始
            SheetEditStrat(Nothing, Me.shtFreeMidashiName)
            SheetEditStrat(Nothing, Me.shtFreeKoumokuName)

            Dim nIndex As Integer
            nIndex = Me.shtFreeMidashiName.ActivePosition.Row
            ' Only the name in column 0 is cleared. The ID in column 1 stays, so it can still be
            ' read just below.
            Me.shtFreeMidashiName.Controller.SetDBValue(New Position(0, nIndex), String.Empty)

            'シートのコンディション解除
            Me.shtFreeMidashiName.Controller.InitSheet()

            Dim drs() As DataRow
            Dim dr As DataRow
            Dim itemId As Integer
            ' The heading's ID is read after its name has been cleared and is used to find both
            ' the heading row and its item rows.
            itemId = NInt(Me.shtFreeMidashiName.Controller.GetDBValue(New Position(1, nIndex)))

            '見出し情報の検索
            drs = nkyFreeMidashiData.M_NkyFreeMidashi.Select("FreeMidashiID = " & itemId.ToString)

            For Each dr In drs
                ' The matching heading rows get an empty NFreeMidashiName. PageSave later writes
                ' FreeMidashiName from the sheet's column 0, which is now empty for this row.
                CType(dr, NkyFreeMidashiData.M_NkyFreeMidashiRow).NFreeMidashiName = String.Empty
            Next

            '見出しのオブジェクトに紐づくフリー項目をクリアする
            Dim i As Integer
            ' Every item row is blanked in both columns, which empties the item sheet on screen.
            For i = 0 To shtFreeKoumokuName.Rows.Count - 1
                Me.shtFreeKoumokuName.Controller.SetDBValue(New Position(0, i), String.Empty)
                Me.shtFreeKoumokuName.Controller.SetDBValue(New Position(1, i), String.Empty)
            Next

            'シートのコンディション解除
            Me.shtFreeKoumokuName.Controller.InitSheet()

            'フリー項目データ削除
            drs = nkyFreeKoumokuData.M_NkyFreeKoumoku.Select("FreeMidashiID = " & itemId.ToString)
            '項目情報の削除
            For Each dr In drs
                ' The removal is done after the sheet is blanked. When the heading cell is later
                ' left, SaveKoumokuData finds no names and adds nothing back for this heading.
                nkyFreeKoumokuData.M_NkyFreeKoumoku.Rows.Remove(dr)
            Next

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeMidashiName, False)
            SheetEditEnd(Me.shtFreeKoumokuName, False)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   フリー見出し名称ENTEREDCell時フリー項目情報に連動
    '--------------------------------------------------------------------------
    Private Sub shtFreeMidashiName_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFreeMidashiName.EnteredCell
        Try
            '拡張シートの編集モード開始
            SheetEditStrat(Nothing, Me.shtFreeKoumokuName)
            ' Whenever a heading cell becomes active, the item sheet is reloaded with that
            ' heading's items, using the ID in column 1 of the active row.
            Call SetKoumokuData(NStr(Me.shtFreeMidashiName.Controller.GetDBValue(New Position(1, Me.shtFreeMidashiName.ActivePosition.Row))))

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeKoumokuName, False)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   フリー見出し名称LeaveCell時フリー項目情報保存
    '--------------------------------------------------------------------------
    Private Sub shtFreeMidashiName_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtFreeMidashiName.LeaveCell
        Try
            '拡張シートの編集モード開始
            SheetEditStrat(Nothing, Me.shtFreeKoumokuName)
            ' This pairs with EnteredCell. The items on screen are written back before another
            ' heading's items replace them. SaveKoumokuData takes the heading ID from the active
            ' row, so the save is filed under whichever row is active when this event fires.
            Call SaveKoumokuData()

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeKoumokuName, False)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '　　フリー見出し名称鵜エンター時SF8キーの有効設定
    '--------------------------------------------------------------------------
    Private Sub shtFreeMidashiName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFreeMidashiName.Enter

        Try

            ' Entering the heading sheet with Tab puts both sheets on their first row. Other ways
            ' of entering keep the current positions.
            If MyBase.LastKeyData = Keys.Tab Then
                Me.shtFreeMidashiName.ActivePosition = New Position(0, 0)
                Me.shtFreeKoumokuName.ActivePosition = New Position(0, 0)
            End If

            '他処理でEnterを使用している可能性があるため、シートにフォーカスが移った瞬間にキー情報をクリアする
            Call ClearLastKey()

            'ファンクションキーの設定
            With CType(Me.ParentForm, frmNkyBasicInfoEntry)
                ' Shift+F8 is offered only while the heading sheet has focus. The Leave handler
                ' below blanks and disables it again.
                .UclBaseFunctionControl.SF8KeyText = "見出し削除"
                .UclBaseFunctionControl.SF8Enabled = True
            End With
        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   フリー見出しLeave
    '--------------------------------------------------------------------------
    Private Sub shtFreeMidashiName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFreeMidashiName.Leave

        Try

            ' PFkeyの設定
            With CType(Me.ParentForm, frmNkyBasicInfoEntry)
                .UclBaseFunctionControl.SF8KeyText = String.Empty
                .UclBaseFunctionControl.SF8Enabled = False
            End With

            'ステータスバー クリア
            Me.shtFreeMidashiName.ActiveCell.BackColor = System.Drawing.Color.FromArgb(244, 226, 189)

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   フリー見出しKeyDown(前半:DELETEキー、最後にTABキー)
    '--------------------------------------------------------------------------
    Private Sub shtFreeMidashiName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles shtFreeMidashiName.KeyDown
        Try
            Select Case e.KeyCode
                '数値のDeleteキー押下
                Case Windows.Forms.Keys.Delete
                    ' Delete is passed to the shared helper SheetDeleteKeyDown for this sheet.
                    SheetDeleteKeyDown(Me.shtFreeMidashiName, e)

                Case Windows.Forms.Keys.Right
                    ' Right arrow jumps to the item sheet only when the caret is already at the
                    ' end of the heading text. A cell value of Nothing counts as length 0.
                    ' DirectCast raises an exception if the editor is not a TextEditor, and the
                    ' Catch block shows it.
                    If (DirectCast(Me.shtFreeMidashiName.ActiveCell.Editor, GrapeCity.Win.ElTabelle.Editors.TextEditor).SelectionStart = Len(CStr(Me.shtFreeMidashiName.ActiveCell.Value))) Then

                        '拡張シートの編集モード開始
                        SheetEditStrat(Nothing, shtFreeKoumokuName)

                        ' Focus moves to the first item row, then NextCell is sent, as the F7 and
                        ' F8 handlers do.
                        Me.shtFreeKoumokuName.Focus()
                        Me.shtFreeKoumokuName.ActivePosition = New Position(0, 0)
                        Me.shtFreeKoumokuName.KeyAction(KeyAction.NextCell)
                    End If

            End Select
        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        Finally
            '拡張シートの編集モード終了（失敗φ）
            SheetEditEnd(Me.shtFreeKoumokuName, False)
        End Try

    End Sub

    '--------------------------------------------------------------------------
    '   フリー項目KeyDown(前半:DELETEキー、最後にTABキー)
    '--------------------------------------------------------------------------
    Private Sub shtFreeKoumokuName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles shtFreeKoumokuName.KeyDown
        Try
            Select Case e.KeyCode
                '数値のDeleteキー押下
                Case Windows.Forms.Keys.Delete
                    ' After the shared delete handling, the active heading cell gets the fixed
                    ' colour used elsewhere in this form.
                    SheetDeleteKeyDown(Me.shtFreeKoumokuName, e)
                    '新規入力として表示
                    Me.shtFreeMidashiName.ActiveCell.BackColor = System.Drawing.Color.FromArgb(244, 226, 189)

                Case Windows.Forms.Keys.Left
                    ' This mirrors the heading sheet's Right arrow. Left with the caret at
                    ' position 0 returns focus to the heading sheet.
                    If (DirectCast(Me.shtFreeKoumokuName.ActiveCell.Editor, GrapeCity.Win.ElTabelle.Editors.TextEditor).SelectionStart = 0) Then
                        Me.shtFreeMidashiName.Focus()
                    End If
            End Select

        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        End Try

    End Sub

    '--------------------------------------------------------------------------
    '   フリー項目Enter
    '--------------------------------------------------------------------------
    Private Sub shtFreeKoumokuName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtFreeKoumokuName.Enter
        Try
            ' Keys.LButton (1) plus Keys.Back (8) equals Keys.Tab (9), so together with Keys.Shift
            ' this test matches Shift+Tab. Entering this way puts both sheets on their last row.
            If MyBase.LastKeyData = Keys.LButton + Keys.Back + Keys.Shift Then
                Me.shtFreeKoumokuName.ActivePosition = New Position(0, Me.shtFreeKoumokuName.MaxRows - 1)
                Me.shtFreeMidashiName.ActivePosition = New Position(0, Me.shtFreeMidashiName.MaxRows - 1)
            End If

            '他処理でEnterを使用している可能性があるため、シートにフォーカスが移った瞬間にキー情報をクリアする
            Call ClearLastKey()

            ''ファンクションキーの設定
            Call SetFunctionKey(True)

            'フリー項目が全て活性化される為ステータスバー クリア
            Me.shtFreeMidashiName.ActiveCell.BackColor = System.Drawing.Color.FromArgb(244, 226, 189)
        Catch objExcept As Exception
            ShowExceptionMessage(objExcept)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '   フリー項目Leave
    '--------------------------------------------------------------------------
    Private Sub shtFreeKoumokuName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtFreeKoumokuName.Leave
        Try
            ''ファンクションキーの設定
            Call SetFunctionKey(False)

        Catch objExcept As Exception
            ' The Leave handler disables F6 to F8 again.
            ShowExceptionMessage(objExcept)
        End Try
    End Sub
#End Region

#Region " 画面ロジック "
    '--------------------------------------------------------------------------
    '   処理年
    '--------------------------------------------------------------------------
    Public Property StartYmd() As String
        Get
            ' Filled by InitData each time the page is selected. No other method in this form
            ' reads it.
            Return m_startYmd
        End Get
        Set(ByVal Value As String)
            m_startYmd = Value
        End Set
    End Property

    '--------------------------------------------------------------------------
    '   InitData
    '--------------------------------------------------------------------------
    Private Sub InitData()
        ' Resets the heading sheet, loads the headings and the first heading's items, and sets up
        ' the monthly tax-reduction output name field. Called from PageAfterSelect.
        Dim drs() As DataRow

        Dim nkyBasicInfoEntry As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
        Dim nkyFreeMidashiData As NkyFreeMidashiData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeMidashiData

        Dim dtNow As DateTime = nkyBasicInfoEntry.UserContext.Komonsaki.FromJigyoNendo
        ' Only month and day are padded. The year string is used as it is.
        Me.StartYmd = dtNow.Year.ToString & dtNow.Month.ToString.PadLeft(2, "0"c) & dtNow.Day.ToString.PadLeft(2, "0"c)

        '項目名称をクリア (１～１０行目)
        Dim i As Integer
        ' Every heading row is first reset to an empty name, with row number plus one as its ID in
        ' column 1. Row 0 gets "1" and row 9 gets "10". Rows with no stored heading keep these
        ' default IDs.
        For i = 0 To Me.shtFreeMidashiName.MaxRows - 1
            Me.shtFreeMidashiName.Controller.SetDBValue(New Position(0, i), String.Empty)
            Me.shtFreeMidashiName.Controller.SetDBValue(New Position(1, i), NStr(i + 1))
        Next

        '格納
        '見出し情報の検索( ソートする )
        drs = nkyFreeMidashiData.M_NkyFreeMidashi.Select(String.Empty, "FreeMidashiID ASC")
        ' With no heading rows the method stops here. The item sheet is not loaded,
        ' nkyBasicInfoRow stays Nothing and loadFlg stays False, which is why PageSave checks
        ' nkyBasicInfoRow for Nothing.
        If 0 = drs.Length Then
            Exit Sub
        End If

        ' Headings are written in ascending ID order into rows 0, 1 and so on, replacing the
        ' defaults. A table with 3 headings fills rows 0 to 2.
        For i = 0 To drs.Length - 1
            Dim row As NkyFreeMidashiData.M_NkyFreeMidashiRow = CType(drs(i), NkyFreeMidashiData.M_NkyFreeMidashiRow)
            Me.shtFreeMidashiName.Controller.SetDBValue(New Position(0, i), row.NFreeMidashiName)
            Me.shtFreeMidashiName.Controller.SetDBValue(New Position(1, i), row.NFreeMidashiID)
        Next

        'シートのコンディション解除
        Me.shtFreeMidashiName.Controller.InitSheet()
        Me.shtFreeMidashiName.ActivePosition = New Position(0, 0)
        Me.shtFreeMidashiName.KeyAction(KeyAction.NextCell)

        ' The first item load uses the value in column index 2 of the first row in table order,
        ' not of the sorted array drs.
        Call SetKoumokuData(NStr(nkyFreeMidashiData.M_NkyFreeMidashi.Rows(0).Item(2)))

        '税額メニュー表示対応
        'NKy基本情報の１レコードを用意
        nkyBasicInfoRow = CType(nkyBasicInfoEntry.NkyBasicInfoResultData.NkyBasicInfoData.M_NkyBasicInfo.Select()(0), Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow)
        '----------------------------------------------------------------------------------------------
        '「月次情報」タブのチェックボックスの状態で、項目の表示・非表示を制御する
        '----------------------------------------------------------------------------------------------
        If nkyBasicInfoRow.TeigakuGenzeiKbn Then
            '「月次減税額」の場合
            Me.lblTeigakuGenzeiOutputName.Visible = True
            ' Label and text box appear only when TeigakuGenzeiKbn is set on the basic info row.
            ' Only then is the text seeded from the stored output name.
            Me.txtTeigakuGenzeiOutputName.Visible = True
            '「月次減税額・明細出力名称」の初期値設定
            Me.txtTeigakuGenzeiOutputName.Text = nkyBasicInfoRow.TeigakuGenzeiOutputName
        Else
            '表示・非表示制御
            Me.lblTeigakuGenzeiOutputName.Visible = False
            Me.txtTeigakuGenzeiOutputName.Visible = False
        End If

        ' Reached only when at least one heading row exists.
        loadFlg = True
    End Sub

    '--------------------------------------------------------------------------
    '   SetFunctionKey
    '--------------------------------------------------------------------------
    Private Sub SetFunctionKey(ByVal blnFlg As Boolean)
        With CType(Me.ParentForm, frmNkyBasicInfoEntry)
            ' True labels and enables F6 to F8 (add, insert, delete row). False blanks their
            ' labels and disables them.
            If blnFlg = True Then
                .UclBaseFunctionControl.F6KeyText = "行追加"
                .UclBaseFunctionControl.F6Enabled = True
                .UclBaseFunctionControl.F7KeyText = "行挿入"
                .UclBaseFunctionControl.F7Enabled = True
                .UclBaseFunctionControl.F8KeyText = "行削除"
                .UclBaseFunctionControl.F8Enabled = True
            Else
                .UclBaseFunctionControl.F6KeyText = String.Empty
                .UclBaseFunctionControl.F6Enabled = False
                .UclBaseFunctionControl.F7KeyText = String.Empty
                .UclBaseFunctionControl.F7Enabled = False
                .UclBaseFunctionControl.F8KeyText = String.Empty
                .UclBaseFunctionControl.F8Enabled = False
            End If
        End With
    End Sub

    '--------------------------------------------------------------------------
    '   SaveKoumokuData
    '--------------------------------------------------------------------------
    Private Sub SaveKoumokuData()
        Dim nkyBasicInfoEntry As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
        Dim nkyFreeKoumokuData As Nky.Data.NkyFreeKoumokuData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeKoumokuData

        Dim row As Nky.Data.NkyFreeKoumokuData.M_NkyFreeKoumokuRow
        Dim nFreeKoumokuID As Integer
        Dim nMaxFreeKoumokuID As Integer = 0

        '選択フリー項目IDの取得
        nMaxFreeKoumokuID = NInt(Me.shtFreeKoumokuName.Controller.GetDBValue(New Position(1, 0)))
        Dim I As Integer
        For I = 0 To Me.shtFreeKoumokuName.MaxRows - 1
            nFreeKoumokuID = NInt(Me.shtFreeKoumokuName.Controller.GetDBValue(New Position(1, I)))

            If nFreeKoumokuID > nMaxFreeKoumokuID Then
                nMaxFreeKoumokuID = nFreeKoumokuID
            End If
        Next

        Dim nFreeMidashiID As Integer
        ' The heading the items belong to is taken from the heading sheet's active row at the time
        ' of the call.
        nFreeMidashiID = NInt(Me.shtFreeMidashiName.Controller.GetDBValue(New Position(1, Me.shtFreeMidashiName.ActivePosition.Row)))

        Dim drs() As DataRow
        Dim dr As DataRow

        'フリー項目削除
        drs = nkyFreeKoumokuData.M_NkyFreeKoumoku.Select("FreeMidashiID = " & nFreeMidashiID)

        For Each dr In drs
            nkyFreeKoumokuData.M_NkyFreeKoumoku.Rows.Remove(dr)
        Next

        '項目累積
        Dim nIndex As Integer
        Dim strItemName As String
        nFreeKoumokuID = 0
        nIndex = -1
        ' Rows with an empty name are skipped. A row with ID 0 gets the next number after the
        ' maximum found above. For example, with a maximum of 5, names "A" (ID 3), blank and "B"
        ' (ID 0) produce A with ID 3 and B with ID 6.
        For I = 0 To Me.shtFreeKoumokuName.MaxRows - 1
            strItemName = NStr(Me.shtFreeKoumokuName.Controller.GetDBValue(New Position(0, I)))

            If strItemName.Length > 0 Then
                nFreeKoumokuID = NInt(Me.shtFreeKoumokuName.Controller.GetDBValue(New Position(1, I)))

                row = nkyFreeKoumokuData.M_NkyFreeKoumoku.NewM_NkyFreeKoumokuRow

                row.NJimushoID = nkyBasicInfoEntry.UserContext.JimushoID
                row.NNaibuID = nkyBasicInfoEntry.UserContext.Komonsaki.NaibuID
                row.NFreeMidashiID = nFreeMidashiID
                If nFreeKoumokuID = 0 Then
                    nMaxFreeKoumokuID = nMaxFreeKoumokuID + 1
                    nFreeKoumokuID = nMaxFreeKoumokuID
                End If
                row.NFreeKoumokuID = nFreeKoumokuID
                ' Every rebuilt row gets the same fixed start and end strings, whatever StartYmd
                ' holds.
                row.NStartYmd = "00000000"
                row.NEndYmd = "99999999"
                nIndex = nIndex + 1
                ' The code is the row's position among the non-empty rows: 0, 1, 2 and so on with
                ' no gaps. SetKoumokuData sorts on this code, so the screen order is kept across
                ' reloads.
                row.NFreeKoumokuCode = nIndex
                row.NFreeKoumokuName = strItemName
                row.NLastUpdateUserID = nkyBasicInfoEntry.UserContext.User.UserID

                ' The new rows are added to the shared result table that F9 and SetKoumokuData
                ' read.
                nkyFreeKoumokuData.M_NkyFreeKoumoku.AddM_NkyFreeKoumokuRow(row)
            End If
        Next
    End Sub

    '--------------------------------------------------------------------------
    '   SetKoumokuData
    '--------------------------------------------------------------------------
    Private Sub SetKoumokuData(ByVal strFreeMidashiID As String)
        Dim nkyBasicInfoEntry As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
        Dim nkyFreeKoumokuData As NkyFreeKoumokuData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeKoumokuData

        '関連する項目の取得し、格納
        '項目のオブジェクトに値をセットする
        Dim drs() As DataRow
        ' The heading ID string is placed directly into the Select filter. The sort on
        ' FreeKoumokuCode gives the order that SaveKoumokuData stored.
        drs = nkyFreeKoumokuData.M_NkyFreeKoumoku.Select("FreeMidashiID = " & strFreeMidashiID, "FreeKoumokuCode ASC")

        '項目が１０行を超える場合は行増加する
        Dim dr As DataRow
        Dim nIndex As Integer

        ' The sheet keeps 10 rows unless a heading has more items. With 13 items, MaxRows becomes
        ' 13 and rows 1 to 12 copy row 0's grid formatting and height. Any later load of 10 or
        ' fewer items sets it back to 10.
        If drs.Length > CONST_MAXROWS_10 Then
            Me.shtFreeKoumokuName.MaxRows = drs.Length

            Dim I As Integer
            For I = 1 To drs.Length - 1
                Me.shtFreeKoumokuName.Copy(New Range(0, 0, 0, 0), New Position(0, I), DataTransferMode.GridMode)

                Me.shtFreeKoumokuName.Rows(I).Height = Me.shtFreeKoumokuName.Rows(0).Height
            Next I
        Else
            Me.shtFreeKoumokuName.MaxRows = CONST_MAXROWS_10
        End If

        '項目名称をクリア (１～１０行目)
        Me.shtFreeKoumokuName.Clear(New Range(0, 0, Me.shtFreeKoumokuName.MaxColumns - 1, Me.shtFreeKoumokuName.MaxRows - 1), DataTransferMode.ValueMode)

        ' Item names and IDs are written to rows 0 onwards in code order. Rows after the last item
        ' stay blank.
        For nIndex = 0 To drs.Length - 1
            dr = drs(nIndex)

            Me.shtFreeKoumokuName.Controller.SetDBValue(New Position(0, nIndex), NStr(CType(dr, NkyFreeKoumokuData.M_NkyFreeKoumokuRow).NFreeKoumokuName))
            Me.shtFreeKoumokuName.Controller.SetDBValue(New Position(1, nIndex), NInt(CType(dr, NkyFreeKoumokuData.M_NkyFreeKoumokuRow).NFreeKoumokuID))
        Next

        'シートのコンディション解除
        Me.shtFreeKoumokuName.Controller.InitSheet()
    End Sub

    '--------------------------------------------------------------------------
    '   PageSave
    '--------------------------------------------------------------------------
    Protected Overrides Function PageSave() As Boolean

        Dim nkyBasicInfoEntry As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
        Dim nkyFreeMidashiData As NkyFreeMidashiData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeMidashiData
        Dim nkyFreeKoumokuData As NkyFreeKoumokuData = nkyBasicInfoEntry.NkyBasicInfoResultData.NkyFreeKoumokuData

        Dim nFreeMidashiID As Integer
        nFreeMidashiID = 0

        '見出し項目の保存
        Dim drs() As DataRow
        Dim dr As DataRow
        Dim I As Integer

        ' The active heading's items are stored first, so the dataset matches the item sheet
        ' before the headings are written.
        Call SaveKoumokuData()

        ' Each heading row is matched on JimushoID (quoted as a string), NaibuID and the ID in
        ' column 1. Only existing data rows are updated. A sheet row with no matching data row is
        ' not added.
        For I = 0 To Me.shtFreeMidashiName.MaxRows - 1
            nFreeMidashiID = NInt(Me.shtFreeMidashiName.Controller.GetDBValue(New Position(1, I)))

            '見出し情報の検索
            drs = nkyFreeMidashiData.M_NkyFreeMidashi.Select("JimushoID = '" & nkyBasicInfoEntry.UserContext.JimushoID & "' " & _
                            "AND NaibuID = " & nkyBasicInfoEntry.UserContext.Komonsaki.NaibuID.ToString & " AND " & _
                            "FreeMidashiID = " & nFreeMidashiID.ToString)

            ' When several rows match, only the first gets the name from column 0 of the sheet.
            If drs.Length > 0 Then
                dr = drs(0)
                CType(dr, NkyFreeMidashiData.M_NkyFreeMidashiRow).FreeMidashiName = NStr(Me.shtFreeMidashiName.Controller.GetDBValue(New Position(0, I)))
            End If
        Next

        '----------------------------------------------------------------------------------------------
        '「月次情報」タブのチェックボックスの状態で、項目の表示・非表示を制御する
        '----------------------------------------------------------------------------------------------
        If nkyBasicInfoRow IsNot Nothing AndAlso nkyBasicInfoRow.TeigakuGenzeiKbn Then
            ' The output name is written back only when InitData loaded the basic info row and the
            ' flag that showed the text box is set.
            nkyBasicInfoRow.TeigakuGenzeiOutputName = Me.txtTeigakuGenzeiOutputName.Text
        End If

    End Function

    '--------------------------------------------------------------------------
    '   Tabキーもlostfocus防止
    '--------------------------------------------------------------------------
    Private Sub FocusOnBtnAffirmation(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAffirmation.Enter

        '選択に見せかけることによる回避……単純に回避して良いのかは微妙
        Me.shtFreeMidashiName.ActiveCell.BackColor = System.Drawing.Color.FromArgb(244, 226, 189)

    End Sub
#End Region

End Class
