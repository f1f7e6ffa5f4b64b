' Keeps a sheet of bank rows (bank code, bank name, shiten code, shiten name, account type,
' account code, komonsaki name, their furigana, FB code and row ID) loaded through
' NkyFurikomiInfoEntryBusinessLogicGW and written back through it. Load and F5 fetch
' m_NkyFurikomiInfoEntryResultData and SetData copies it into the sheet in BankCode, ShitenCode
' order. Closing, F5 and F9 first commit the edited cell, then run the bank-code check and then
' the shiten-code check. After that, GetDataFurikomi rebuilds the table from the sheet, which
' FormSave sends to the gateway and F9 passes to a report preview. An exclusion entry is
' registered on load and released when a close goes through. F6 to F8 edit rows only while the
' sheet has focus, and IME reading text gathered in furiganaStr fills an empty furigana cell.
#Region "インポート"
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Report.Engine
#End Region


<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Partial Public Class frmNkyFurikomiInfoEntry
    Inherits frmNkyBase

#Region "定数"
    ''' <summary>
    ''' Display labels of the account-type column (column 6); SetKozaShubetsuConv maps them to the
    ''' stored codes "1", "2" and "4" and back.
    ''' </summary>
    Public Const STR_FUCHUU As String = "普通"
    Public Const STR_TOUZA As String = "当座"
    Public Const STR_TYOTIKU As String = "貯蓄"
#End Region

#Region "変数"
    ''' <summary>
    ''' Bank table of the loaded result, set on load and after F5; FurikomiInfo and
    ''' FurikomiInfoMaxBankID query it.
    ''' </summary>
    Private m_NkyFurikomiBankData As NkyFurikomiBankData
    ''' <summary>
    ''' Result object from the gateway; GetDataFurikomi refills its bank table from the sheet before
    ''' it is saved or previewed.
    ''' </summary>
    Private m_NkyFurikomiInfoEntryResultData As NkyFurikomiInfoEntryResultData
    Private kozaShubetsuComboBoxEditor As New GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor

    ''' <summary>
    ''' IME reading text gathered by Furigana_ResultString while a cell is edited;
    ''' shtFurikomi_LeaveCell consumes it and resets it to empty on every cell leave.
    ''' </summary>
    Private furiganaStr As String = String.Empty

    ''' <summary>
    ''' Declared WithEvents so that Furigana_ResultString stays attached when the field is pointed
    ''' at the sheet's own IME handler during load.
    ''' </summary>
    Friend WithEvents Furigana As GrapeCity.Win.ElTabelle.ImeHandler = New GrapeCity.Win.ElTabelle.ImeHandler

#End Region

#Region "フォームイベント"
    ''' <summary>
    ''' フォームLoadイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyFurikomiInfoEntry_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        '処理中ダイアログの作成
        Dim processingMessage As New JalnorexProgressDialog

        processingMessage.UseWaitMessage = True
        processingMessage.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        '処理中ダイアログの表示
        processingMessage.Show(Me)

        ' Order matters here: the exclusion entry is registered and the sheet initialised before
        ' data is fetched, and SetData needs m_NkyFurikomiBankData set first. Any failure is
        ' reported and the dialog is still closed in Finally.
        Try


            ' Reassigning a WithEvents field moves the ResultString handler from the handler
            ' created at declaration to the sheet's IME, so reading strings typed into the sheet
            ' reach furiganaStr.
            Furigana = Me.shtFurikomi.Ime

            '排他リストに追加
            Call ExclusionRegist()

            '初期処理 SPREAD設定
            Me.shtFurikomi.Controller.InitSheet()

            ' コントロールの拡張プロパティを指定します
            'タブキーで セル移動してよい
            Me.shtFurikomi.Controller.IsCellMoveOnTab = True
            '選択できないセルに カーソルを移動してよい
            Me.shtFurikomi.Controller.IsMoveOnTab = True

            'gateway生成
            Dim furikomiInfoEntryGw As New NkyFurikomiInfoEntryBusinessLogicGW
            ' Returns the whole result object for the current user context; only its
            ' NkyFurikomiBank part is shown in the sheet.
            m_NkyFurikomiInfoEntryResultData = furikomiInfoEntryGw.GetData(UserContext)

            'データ取得
            Me.m_NkyFurikomiBankData = Me.m_NkyFurikomiInfoEntryResultData.NkyFurikomiBank

            '取得データをシートに設定する
            Me.SetData()

            '初期処理 カーソル移動
            Me.chkFurikanaHyoji.Select()

        Catch ex As Exception
            ' The form stays open with whatever the sheet held before the failure; no data is set
            ' when GetData or SetData throws.
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            '処理中ダイアログの終了
            processingMessage.Close()
            processingMessage.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' フォームクロージングイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyFurikomiInfoEntry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        '処理中ダイアログの作成
        Dim processingMessage As New JalnorexProgressDialog
        processingMessage.UseWaitMessage = True
        processingMessage.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        '処理中ダイアログの表示
        processingMessage.Show(Me)

        ' A close is allowed only if both checks pass and FormSave returns normally; each failing
        ' path sets e.Cancel so the form stays open with the cell errors marked.
        Try
            ' 点滅中のセルを先に確定
            Me.btnAffirmation.Focus()

            ' Bank codes are checked before shiten codes, so when both have problems only the
            ' bank-code message and marks appear on this attempt.
            If ValidatedShtFurikomi() <> True Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_BankCodeRequired", "", "", "", "", "", "")
                e.Cancel = True
                Exit Sub
            End If

            If ValidatedShtFurikomiInfo() <> True Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_ShitenCodeRequired", "", "", "", "", "", "")
                e.Cancel = True
                Exit Sub
            End If

            'データ保存
            Call FormSave()

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
            ' Cancelling here keeps the unsaved sheet open, and the Finally block then keeps the
            ' exclusion entry as well.
            e.Cancel = True
        Finally
            ' The lock is released only when the close goes ahead. After an exception is reported
            ' the close is cancelled.
            If e.Cancel = False Then
                '排他リストを排除
                Call ExclusionRelease()
            End If
            '処理中ダイアログの終了
            processingMessage.Close()
            processingMessage.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' フリガナ表示切替
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkFurikanaHyoji_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFurikanaHyoji.CheckedChanged

        Try

            ' Column changes are made between SheetEditStrat and SheetEditEnd so the sheet is
            ' updated as one edit.
            NkyCommon.SheetEditStrat(Nothing, shtFurikomi)

            ' Checked shows the furigana columns 2 and 5 and widens columns 8 and 9 to 214;
            ' unchecked hides them and narrows columns 8 and 9 to 192.
            If chkFurikanaHyoji.Checked Then
                shtFurikomi.Columns(2).Hidden = False
                shtFurikomi.Columns(5).Hidden = False
                shtFurikomi.Columns(8).Width = 214
                shtFurikomi.Columns(9).Width = 214
            Else
                shtFurikomi.Columns(2).Hidden = True
                shtFurikomi.Columns(5).Hidden = True
                shtFurikomi.Columns(8).Width = 192
                shtFurikomi.Columns(9).Width = 192
            End If

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtFurikomi, False)
        End Try

    End Sub

    ''' <summary>
    ''' シートEnterイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtFurikomi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFurikomi.Enter

        Dim colIndex As Integer

        Try

            ' Entering with Shift+Tab lands on the last visible cell of the last row, entering
            ' with Tab lands on the first cell, and any other way of entry keeps the sheet's own
            ' position.
            If LastKeyData = (Keys.Shift Or Keys.Tab) Then
                '表示されている最終列の最終行に移動
                colIndex = shtFurikomi.MaxColumns - 1
                ' Walks left past hidden columns; for example with 12 columns and only column 11
                ' hidden, the cursor lands on column 10.
                Do While shtFurikomi.Columns(colIndex).Hidden
                    colIndex = colIndex - 1
                Loop
                shtFurikomi.ActivePosition = New Position(colIndex, shtFurikomi.MaxRows - 1)
            ElseIf LastKeyData = Keys.Tab Then
                shtFurikomi.ActivePosition = New Position(0, 0)
            End If

            ' Clearing the remembered key stops a later mouse entry from being treated as a Tab
            ' entry.
            ClearLastKey()
            ' Row commands F6 to F8 become available while the sheet has focus; shtFurikomi_Leave
            ' switches them off again.
            InitFunctionButton()

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' シートLeaveイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtFurikomi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFurikomi.Leave

        Dim column As Integer
        Dim row As Integer

        Try

            ' Pads the code of the cell being left, the same way shtFurikomi_LeaveCell does when
            ' moving between cells, so a code typed just before focus leaves the sheet is also
            ' padded.
            column = shtFurikomi.ActivePosition.Column
            row = shtFurikomi.ActivePosition.Row

            'ゼロサプレス
            If column = 0 And "".Equals(Me.shtFurikomi.Cells(column, row).Text) = False Then
                ' Trailing spaces are trimmed, then zeros added on the left: "12 " becomes "0012"
                ' in column 0, and "5" becomes "005" in column 3 below; longer text is kept
                ' unchanged.
                shtFurikomi.Cells(column, row).Text = Me.shtFurikomi.Cells(column, row).Text.TrimEnd().PadLeft(4, "0"c)

            ElseIf column = 3 And "".Equals(Me.shtFurikomi.Cells(column, row).Text) = False Then
                shtFurikomi.Cells(column, row).Text = Me.shtFurikomi.Cells(column, row).Text.TrimEnd().PadLeft(3, "0"c)

            End If

            'キーアクション(右方向移動)
            shtFurikomi.KeyAction(KeyAction.Enter)

            ' Clears the F6 to F8 captions and disables them, since they act on the sheet.
            DisabledFunction()

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' フォームF5キーイベント：引用
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyFurikomiInfoEntry_F5KeyDown() Handles MyBase.F5KeyDown

        Dim processingMessage As New JalnorexProgressDialog

        Try

            '排他リストを排除
            Call ExclusionRelease()

            ' 点滅中のセルを先に確定
            Me.btnAffirmation.Focus()

            ' The same two checks as on closing; a failure only shows the message and returns,
            ' without saving or opening the dialog.
            If ValidatedShtFurikomi() <> True Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_BankCodeRequired", "", "", "", "", "", "")
                Exit Sub
            End If

            If ValidatedShtFurikomiInfo() <> True Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_ShitenCodeRequired", "", "", "", "", "", "")
                Exit Sub
            End If

            'データ保存
            Call FormSave()

            '引用画面の表示
            FormController.Instance.ShowDialog(New frmNkyFurikomiInyo(), Me, Nothing)

            'gateway生成
            Dim furikomiInfoEntryGw As New NkyFurikomiInfoEntryBusinessLogicGW
            ' The quotation dialog may change stored data, so the result is fetched again and the
            ' sheet refilled from it.
            m_NkyFurikomiInfoEntryResultData = furikomiInfoEntryGw.GetData(UserContext)

            'データ取得
            Me.m_NkyFurikomiBankData = Me.m_NkyFurikomiInfoEntryResultData.NkyFurikomiBank

            '取得データをシートに設定する
            Me.SetData()

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            '排他リストに追加
            Call ExclusionRegist()
            processingMessage.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' フォームF6キーイベント：行追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyFurikomiInfoEntry_F6KeyDown() Handles MyBase.F6KeyDown

        Dim intI As Integer
        Dim intRow As Integer

        Try

            ' Removes earlier shiten-code error marks from every row before the new row is added.
            For intI = 0 To shtFurikomi.MaxRows - 1
                shtFurikomi.Controller.ClearCellError(New Position(3, intI))
            Next

            ' 行の追加
            intRow = NkyCommon.AddFlexibleRow(btnAffirmation, shtFurikomi, 1)

            ' A result of -1 or less leaves the active cell where it is; otherwise the cursor
            ' moves to the first column of the new row.
            If intRow > -1 Then
                shtFurikomi.ActivePosition = New Position(0, intRow)
            End If

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' フォームF7キーイベント：行挿入
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyFurikomiInfoEntry_F7KeyDown() Handles MyBase.F7KeyDown

        Dim intI As Integer
        Dim intRow As Integer

        Try

            ' Same clearing of shiten-code marks as F6, done before the insert.
            For intI = 0 To shtFurikomi.MaxRows - 1
                shtFurikomi.Controller.ClearCellError(New Position(3, intI))
            Next

            ' 行の挿入
            intRow = NkyCommon.InsertFlexibleRow(btnAffirmation, shtFurikomi, 1)


            ' After the insert, bank error marks are cleared when the active cell is in column 0
            ' or column 3.
            Dim curposition As Position = shtFurikomi.ActivePosition

            'エラー行の背景色クリア
            If (curposition.Column = 0 Or shtFurikomi.ActivePosition.Column = 3) Then
                Call ShtBankErrorClear()
            End If


        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' フォームF8キーイベント：行削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyFurikomiInfoEntry_F8KeyDown() Handles MyBase.F8KeyDown

        Try

            Dim rowIndex As Integer
            Dim rowList As ArrayList
            Dim loopCnt As Integer
            Dim convVal As String = String.Empty
            Dim rowVal As Integer
            Dim selectRange() As GrapeCity.Win.ElTabelle.Range
            Dim row As Integer
            Dim delStartRow As Integer

            ' 削除処理中は再描画をOFF
            shtFurikomi.Redraw = False

            '直前にエラーになった行があれば背景色を元に戻す
            Dim intI As Integer
            ' Marks on the shiten-code column are cleared before deleting so none remain on rows
            ' that shift position.
            For intI = 0 To shtFurikomi.MaxRows - 1
                shtFurikomi.Controller.ClearCellError(New Position(3, intI))
            Next

            rowList = New ArrayList
            selectRange = shtFurikomi.GetBlocks(BlocksType.Selection)

            ' The selection is read before the confirmation, and answering anything but Yes leaves
            ' the sheet unchanged, with redraw turned back on in Finally.
            If (UIUtil.ShowMessage(UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> System.Windows.Forms.DialogResult.Yes) Then
                Exit Sub
            End If

            ' Keys by row number, so a row covered by two overlapping selection blocks is deleted
            ' only once.
            Dim selectRows As New Hashtable
            For Each rng As GrapeCity.Win.ElTabelle.Range In selectRange
                For row = rng.TopRow To rng.BottomRow

                    If Not selectRows.ContainsKey(row.ToString) Then
                        selectRows.Add(row.ToString, DBNull.Value)
                        rowIndex = NullReplace.NInt(row)
                        rowList.Add(rowIndex)
                    End If
                Next

            Next

            rowVal = 0
            '並び替え
            For loopCnt = 0 To rowList.Count - 2
                For innercnt As Integer = loopCnt + 1 To rowList.Count - 1
                    ' Exchange sort into descending order: for rows {2, 7, 4} the list becomes {7,
                    ' 4, 2}, so higher rows are removed first and the lower row numbers still in
                    ' the list keep pointing at the same rows.
                    If NullReplace.NInt(rowList(loopCnt)) < NullReplace.NInt(rowList(innercnt)) Then
                        rowVal = NullReplace.NInt(rowList(loopCnt))
                        rowList(loopCnt) = NullReplace.NInt(rowList(innercnt))
                        rowList(innercnt) = rowVal
                    End If

                Next
            Next

            ' Each pass makes the listed row active and calls DeleteRows, which works on the
            ' active row; delStartRow keeps the value from the last, lowest row.
            For loopCnt = 0 To rowList.Count - 1

                'すべて削除する場合はsetboubleを見て消す
                shtFurikomi.ActivePosition = New Position(0, NullReplace.NInt(rowList(loopCnt)))

                '処理用グリッド行削除
                delStartRow = NkyCommon.DeleteRows(False, btnAffirmation, _
                                                    shtFurikomi, 1, 20, True)
            Next

            ' A start row of 0 reinitialises the sheet before the cursor is placed.
            If delStartRow = 0 Then
                shtFurikomi.Controller.InitSheet()
            End If

            ' A start row of -1 or less leaves the cursor and focus unchanged.
            If delStartRow > -1 Then
                shtFurikomi.ActivePosition = New Position(0, delStartRow)
                shtFurikomi.Focus()
            End If

            '受理PG
            Dim curpos As Position = shtFurikomi.ActivePosition
            'エラー行の背景色クリア
            If (curpos.Column = 0 Or shtFurikomi.ActivePosition.Column = 3) Then
                Call ShtBankErrorClear()
            End If

            'キーアクション(右方向移動)
            shtFurikomi.KeyAction(KeyAction.Enter)


        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Redraw is restored in Finally, so the sheet repaints even after a cancel or an
            ' error.
            shtFurikomi.Redraw = True
        End Try

    End Sub

    ''' <summary>
    ''' フォームF9キーイベント：PREVIEW
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyFurikomiInfoEntry_F9KeyDown() Handles MyBase.F9KeyDown

        Try

            ' 点滅中のセルを先に確定
            Me.btnAffirmation.Focus()

            ' The preview uses the same two checks as saving, so incomplete rows are never passed
            ' to the report.
            If ValidatedShtFurikomi() <> True Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_BankCodeRequired", "", "", "", "", "", "")
                Exit Sub
            End If

            If ValidatedShtFurikomiInfo() <> True Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_ShitenCodeRequired", "", "", "", "", "", "")
                Exit Sub
            End If

            'データ取得
            GetDataFurikomi()

            'ResulIDataSet設定
            Dim resultDataSet As New DataSet
            ' GetDataFurikomi has just refilled the table from the sheet, so the preview shows the
            ' edited, unsaved rows. A copy is added because a DataTable can belong to only one
            ' DataSet.
            With Me.m_NkyFurikomiInfoEntryResultData
                resultDataSet.Tables.Add(.NkyFurikomiBank.M_NkyFurikomiBank.Copy())
            End With

            ' 連続帳票生成処理に受け渡すパラメータを設定
            Dim reportCtrl As New ReportController(Me)

            ' One output entry for the "NkyFurikomiEdit" report with the copied rows; ReportStart
            ' then opens it as a preview.
            Dim outputInfoList As New OutputInfoCollection()
            ' 受領書の出力情報を追加
            outputInfoList.add(Me.UserContext, _
                                    "NkyFurikomiEdit", _
                                    1, _
                                    ReportSyurui.REP, _
                                    resultDataSet, _
                                    Nothing)


            ' 文書作成の開始
            reportCtrl.ReportStart(Me.UserContext, _
                                        OutputSyurui.PREV, _
                                        PrintSyurui.ALL, _
                                        False, _
                                        outputInfoList, _
                                        False, _
                                        False)

            ' Only the local copy is disposed; the form's result data is unchanged.
            resultDataSet.Dispose()
            resultDataSet = Nothing
            reportCtrl = Nothing
            outputInfoList = Nothing

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub


#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 振込元銀行情報（銀行コード・支店コード順）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property FurikomiInfo() As NkyFurikomiBankData.M_NkyFurikomiBankRow()

        Get

            ' Each read runs a new Select over the whole table and returns a new array of rows
            ' sorted by BankCode and then ShitenCode; an empty table gives an empty array.
            Return DirectCast(Me.m_NkyFurikomiBankData.M_NkyFurikomiBank.Select(String.Empty, "BankCode, ShitenCode asc"), NkyFurikomiBankData.M_NkyFurikomiBankRow())

        End Get

    End Property

    ''' <summary>
    ''' 振込元銀行IDが最大の振込元銀行情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property FurikomiInfoMaxBankID() As NkyFurikomiBankData.M_NkyFurikomiBankRow()

        Get

            ' The filter compares each row's ID with the table-wide MAX, so it returns the row or
            ' rows holding the largest FurikomiBankID, and an empty array when the table is empty.
            Return DirectCast(Me.m_NkyFurikomiBankData.M_NkyFurikomiBank.Select("FurikomiBankID = MAX(FurikomiBankID)", "BankCode, ShitenCode asc"), _
                              NkyFurikomiBankData.M_NkyFurikomiBankRow())

        End Get

    End Property

#End Region

#Region "共通処理"

    ''' <summary>
    ''' ファンクション設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitFunctionButton()

        ' Does nothing when the base function bar is absent.
        If IsNothing(uclBaseFunction) = False Then
            With uclBaseFunction
                .F6KeyText = "行追加"
                .F6Enabled = True
                .F7KeyText = "行挿入"
                .F7Enabled = True
                .F8KeyText = "行削除"
                .F8Enabled = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' ファンクション設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisabledFunction()

        ' Mirror of InitFunctionButton: empty captions and disabled keys.
        If IsNothing(uclBaseFunction) = False Then
            With uclBaseFunction
                .F6KeyText = ""
                .F6Enabled = False
                .F7KeyText = ""
                .F7Enabled = False
                .F8KeyText = ""
                .F8Enabled = False
            End With
        End If

    End Sub

    ''' <summary>
    ''' SetData関連
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetData()

        Dim rowCnt As Integer
        Dim intLoop As Integer

        'シートの行数が足りない場合は追加する
        NkyCommon.ChangeSheetMaxRowStrat(shtFurikomi, _
                                         Me.m_NkyFurikomiBankData.M_NkyFurikomiBank.Count, _
                                         20)

        ' 編集開始処理
        Call NkyCommon.SheetEditStrat(Nothing, Me.shtFurikomi)

        ' The number of rows to show comes from the sorted array, so sheet row N holds the Nth row
        ' in BankCode, ShitenCode order.
        rowCnt = Me.FurikomiInfo.Length

        'アクティブセルを先頭に設定
        shtFurikomi.KeyAction(KeyAction.Enter)

        'グリッドの行数が足りない場合、データ数に応じて追加
        If shtFurikomi.MaxRows < rowCnt Then
            ' The sheet grows to the data count, cells of columns 0 to 10 are copied to start at
            ' row 20, every row takes the height of row 0, and the sheet is reinitialised.
            shtFurikomi.MaxRows = rowCnt
            shtFurikomi.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 10, shtFurikomi.MaxRows - 1), New Position(0, 20), DataTransferMode.[Default])
            shtFurikomi.Rows.SetAllRowsHeight(shtFurikomi.Rows(0).Height)
            shtFurikomi.Controller.InitSheet()
        End If

        ' With no data the loop is skipped and the sheet keeps its empty rows.
        If rowCnt > 0 Then

            For intLoop = 0 To rowCnt - 1

                Me.shtFurikomi.Controller.SetDBValue(New Position(0, intLoop), Me.FurikomiInfo(intLoop).NBankCode)

                Me.shtFurikomi.Controller.SetDBValue(New Position(1, intLoop), Me.FurikomiInfo(intLoop).NBankName)

                Me.shtFurikomi.Controller.SetDBValue(New Position(2, intLoop), Me.FurikomiInfo(intLoop).NBankNameFurigana)

                Me.shtFurikomi.Controller.SetDBValue(New Position(3, intLoop), Me.FurikomiInfo(intLoop).NShitenCode)

                Me.shtFurikomi.Controller.SetDBValue(New Position(4, intLoop), Me.FurikomiInfo(intLoop).NShitenName)

                Me.shtFurikomi.Controller.SetDBValue(New Position(5, intLoop), Me.FurikomiInfo(intLoop).NShitenNameFurigana)

                ' The account type is written as display text rather than a DB value: code "2"
                ' shows as the second label and an unknown code shows as an empty cell.
                shtFurikomi.Cells(6, intLoop).Text = Me.SetKozaShubetsuConv(NullReplace.NStr(Me.FurikomiInfo(intLoop).NKozaShubetsu), 2)

                Me.shtFurikomi.Controller.SetDBValue(New Position(7, intLoop), Me.FurikomiInfo(intLoop).NKozaCode)

                Me.shtFurikomi.Controller.SetDBValue(New Position(8, intLoop), Me.FurikomiInfo(intLoop).NKomonsakiName)

                Me.shtFurikomi.Controller.SetDBValue(New Position(9, intLoop), Me.FurikomiInfo(intLoop).NKomonsakiNameFurigana)

                Me.shtFurikomi.Controller.SetDBValue(New Position(10, intLoop), Me.FurikomiInfo(intLoop).NFBCode)

                ' Column 11 keeps the stored FurikomiBankID, so GetDataFurikomi can give a saved
                ' row its old ID back instead of numbering it again.
                Me.shtFurikomi.Controller.SetDBValue(New Position(11, intLoop), Me.FurikomiInfo(intLoop).NFurikomiBankID)

            Next

        End If

        ' 編集終了処理
        NkyCommon.SheetEditEnd(shtFurikomi, False)

        'グリッドの行数が多い場合、データ数に応じて削除
        NkyCommon.ChangeSheetMaxRowEnd(shtFurikomi)

    End Sub

    ''' <summary>
    ''' 入力チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ValidatedShtFurikomi() As Boolean

        Dim rtnValue As Boolean = True
        Dim intLoop As Integer
        Dim cntLoop As Integer
        ' Collects the numbers of failing rows in sheet order, so the first entry is the topmost
        ' error.
        Dim tblWork As New DataTable
        Dim drWork As DataRow

        tblWork.Columns.Add("errorRow")

        '再チェック前にクリア
        For intLoop = 0 To Me.shtFurikomi.MaxRows - 1
            Me.shtFurikomi.Controller.ClearCellError(New Position(0, intLoop))
        Next

        '必須チェック
        For intLoop = 0 To Me.shtFurikomi.MaxRows - 1

            ' A row is in error when its bank code is blank but any other field in columns 1 to 10
            ' holds text; a fully blank row passes. For example, a row with only a bank name
            ' fails.
            If String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(0, intLoop))).TrimEnd()) Then

                Dim setA As Boolean = Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(1, intLoop))).TrimEnd()))

                Dim setB As Boolean = setA Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(2, intLoop))).TrimEnd()))

                Dim setC As Boolean = setB Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(3, intLoop))).TrimEnd()))

                Dim setD As Boolean = setC Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(4, intLoop))).TrimEnd()))

                ' Column 6 is read through its cell text because SetData writes the account type
                ' as text, not through SetDBValue.
                Dim setE As Boolean = setD Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(5, intLoop))).TrimEnd())) _
                                            Or Not (String.Empty.Equals(Me.shtFurikomi.Cells(6, intLoop).Text.TrimEnd()))

                Dim setF As Boolean = setE Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(7, intLoop))).TrimEnd()))

                Dim setG As Boolean = setF Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(8, intLoop))).TrimEnd()))

                Dim setH As Boolean = setG Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(9, intLoop))).TrimEnd()))

                Dim setI As Boolean = setH Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(10, intLoop))).TrimEnd()))


                ' Column 11 (the row ID) is not part of the check, so a row whose only content is
                ' an ID still passes.
                If setI Then
                    drWork = tblWork.NewRow()
                    drWork.Item("errorRow") = intLoop
                    tblWork.Rows.Add(drWork)

                    rtnValue = False

                End If

            End If

        Next


        If rtnValue = False Then
            ' The cursor moves to the bank code of the first failing row, then every failing row's
            ' bank-code cell is marked as an error.
            Me.shtFurikomi.ActivePosition = New Position(0, NullReplace.NInt(tblWork.Rows(0).Item(0)))
            '受理PG
            Me.shtFurikomi.Focus()

            For cntLoop = 0 To tblWork.Rows.Count - 1
                Me.shtFurikomi.Controller.SetCellError(New Position(0, NullReplace.NInt(tblWork.Rows(cntLoop).Item(0))))
                'キーアクション(右方向移動)
                shtFurikomi.KeyAction(KeyAction.Enter)
            Next

            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' 入力チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ValidatedShtFurikomiInfo() As Boolean

        Dim rtnValue As Boolean = True
        Dim intLoop As Integer
        Dim cntLoop As Integer
        Dim tblWork As New DataTable
        Dim drWork As DataRow

        tblWork.Columns.Add("errorRow")

        '再チェック前にクリア
        For intLoop = 0 To Me.shtFurikomi.MaxRows - 1
            Me.shtFurikomi.Controller.ClearCellError(New Position(3, intLoop))
        Next

        '必須チェック
        For intLoop = 0 To Me.shtFurikomi.MaxRows - 1

            ' Same rule for the shiten code: blank column 3 with text in any of columns 0 to 2 or
            ' 4 to 10 makes the row fail, and a fully blank row passes.
            If String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(3, intLoop))).TrimEnd()) Then

                Dim setA As Boolean = Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(0, intLoop))).TrimEnd()))

                Dim setB As Boolean = setA Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(1, intLoop))).TrimEnd()))

                Dim setC As Boolean = setB Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(2, intLoop))).TrimEnd()))

                Dim setD As Boolean = setC Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(4, intLoop))).TrimEnd()))

                Dim setE As Boolean = setD Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(5, intLoop))).TrimEnd())) _
                                            Or Not (String.Empty.Equals(Me.shtFurikomi.Cells(6, intLoop).Text.TrimEnd()))

                Dim setF As Boolean = setE Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(7, intLoop))).TrimEnd()))

                Dim setG As Boolean = setF Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(8, intLoop))).TrimEnd()))

                Dim setH As Boolean = setG Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(9, intLoop))).TrimEnd()))

                Dim setI As Boolean = setH Or Not (String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(10, intLoop))).TrimEnd()))


                If setI Then
                    drWork = tblWork.NewRow()
                    drWork.Item("errorRow") = intLoop
                    tblWork.Rows.Add(drWork)

                    rtnValue = False

                End If

            End If

        Next


        If rtnValue = False Then
            ' Focus goes to the shiten code of the first failing row.
            Me.shtFurikomi.ActivePosition = New Position(3, NullReplace.NInt(tblWork.Rows(0).Item(0)))
            '受理PG
            Me.shtFurikomi.Focus()

            For cntLoop = 0 To tblWork.Rows.Count - 1
                Me.shtFurikomi.Controller.SetCellError(New Position(3, NullReplace.NInt(tblWork.Rows(cntLoop).Item(0))))
                'キーアクション(右方向移動)
                shtFurikomi.KeyAction(KeyAction.Enter)
            Next

            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' データを作成する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormSave()

        ' Order matters: the table must be rebuilt from the sheet before the gateway sends it.
        Try

            'データ取得
            GetDataFurikomi()

            'BusinessLogic呼び出し
            SetDataNkyFurikomiBusinessLogic()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データ作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetDataFurikomi()

        Dim resultDataSet As DataSet
        Dim resultTable As DataTable

        Dim bankCode As String
        Dim bankName As String
        Dim bankNameFurigana As String
        Dim kozaShubetsu As String
        Dim shitenCode As String
        Dim shitenName As String
        Dim shitenNameFurigana As String
        Dim kozaCode As String
        Dim komonsakiName As String
        Dim komonsakiNameFurigana As String
        Dim fbCode As String
        Dim bankId As String
        Dim rowCnt As Integer
        Dim bankAutoNo As Integer = 0
        Dim newRow As NkyFurikomiBankData.M_NkyFurikomiBankRow

        ' 行の移動・銀行IDの採番に備えた処理
        ' 振込銀行情報一覧を行ID順で表示（コード順）しているため、
        ' 処理中の一覧の最終行のBankIDを求め、以降行の追加対象はこの番号の次の番号を採番
        If Me.FurikomiInfoMaxBankID.Length > 0 Then
            ' Read before the table is cleared below; after the Clear the query would find no rows
            ' and new IDs would start again from 1.
            bankAutoNo = NullReplace.NInt(Me.FurikomiInfoMaxBankID(0).NFurikomiBankID)
        End If

        ' データのリセット
        Me.m_NkyFurikomiInfoEntryResultData.NkyFurikomiBank.M_NkyFurikomiBank.Clear()

        ' Each sheet row becomes a table row only when both bank code and shiten code are present;
        ' other rows are dropped from the saved data.
        For rowCnt = 0 To shtFurikomi.Rows.Count - 1

            bankCode = NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(0, rowCnt))).TrimEnd()
            bankName = NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(1, rowCnt))).TrimEnd()
            'フリガナは拗音を直音に変換してデータ保存（決定後処理のためUIで変換をかける）
            bankNameFurigana = NkyCommon.ChangeYouon(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(2, rowCnt))).TrimEnd())
            shitenCode = NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(3, rowCnt))).TrimEnd()
            shitenName = NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(4, rowCnt))).TrimEnd()
            shitenNameFurigana = NkyCommon.ChangeYouon(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(5, rowCnt))).TrimEnd())

            kozaShubetsu = Me.SetKozaShubetsuConv(shtFurikomi.Cells(6, rowCnt).Text.TrimEnd(), 1)

            kozaCode = NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(7, rowCnt))).TrimEnd()
            komonsakiName = NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(8, rowCnt))).TrimEnd()
            komonsakiNameFurigana = NkyCommon.ChangeYouon(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(9, rowCnt))).TrimEnd())
            fbCode = NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(10, rowCnt))).TrimEnd()
            bankId = NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(11, rowCnt))).TrimEnd()

            If String.Empty.Equals(bankCode) = False And String.Empty.Equals(shitenCode) = False Then

                newRow = Me.m_NkyFurikomiInfoEntryResultData.NkyFurikomiBank.M_NkyFurikomiBank.NewM_NkyFurikomiBankRow()

                With newRow

                    .NJimushoID = Me.UserContext.JimushoID
                    .NNaibuID = Me.UserContext.Komonsaki.NaibuID

                    ' A row without an ID gets the next number above the largest loaded ID: with a
                    ' largest ID of 7, two new rows get 8 and 9 in sheet order.
                    If String.Empty.Equals(bankId) Then
                        bankAutoNo = bankAutoNo + 1
                        .NFurikomiBankID = bankAutoNo
                    Else
                        .NFurikomiBankID = bankId
                    End If


                    ' Every row written here gets the same fixed start and end values.
                    .NStartYmd = "00000000"
                    .NEndYmd = "99999999"

                    If String.Empty.Equals(bankCode) Then
                        .NBankCode = DBNull.Value
                    Else
                        .NBankCode = bankCode
                    End If

                    If String.Empty.Equals(bankName) Then
                        .NBankName = DBNull.Value
                    Else
                        .NBankName = bankName
                    End If

                    If String.Empty.Equals(bankNameFurigana) Then
                        .NBankNameFurigana = DBNull.Value
                    Else
                        .NBankNameFurigana = bankNameFurigana
                    End If

                    ' Stored without a blank check, since rows reaching this point always have a
                    ' shiten code.
                    .NShitenCode = shitenCode

                    If String.Empty.Equals(shitenName) Then
                        .NShitenName = DBNull.Value
                    Else
                        .NShitenName = shitenName
                    End If

                    If String.Empty.Equals(shitenNameFurigana) Then
                        .NShitenNameFurigana = DBNull.Value
                    Else
                        .NShitenNameFurigana = shitenNameFurigana
                    End If

                    If String.Empty.Equals(kozaShubetsu) Then
                        .NKozaShubetsu = DBNull.Value
                    Else
                        .NKozaShubetsu = kozaShubetsu
                    End If

                    If String.Empty.Equals(kozaCode) Then
                        .NKozaCode = DBNull.Value
                    Else
                        .NKozaCode = kozaCode
                    End If

                    If String.Empty.Equals(komonsakiName) Then
                        .NKomonsakiName = DBNull.Value
                    Else
                        .NKomonsakiName = komonsakiName
                    End If

                    If String.Empty.Equals(komonsakiNameFurigana) Then
                        .NKomonsakiNameFurigana = DBNull.Value
                    Else
                        .NKomonsakiNameFurigana = komonsakiNameFurigana
                    End If

                    If String.Empty.Equals(fbCode) Then
                        .NFBCode = DBNull.Value
                    Else
                        .NFBCode = fbCode
                    End If

                End With

                Me.m_NkyFurikomiInfoEntryResultData.NkyFurikomiBank.M_NkyFurikomiBank.AddM_NkyFurikomiBankRow(newRow)

            End If
        Next

        resultDataSet = New DataSet
        resultTable = New DataTable

        ' Rows are copied out, the table cleared, and the copies merged back in BankCode,
        ' ShitenCode order, so the saved or previewed table is sorted the same way the sheet was
        ' filled.
        resultDataSet.Merge(Me.m_NkyFurikomiInfoEntryResultData.NkyFurikomiBank.M_NkyFurikomiBank)
        Me.m_NkyFurikomiInfoEntryResultData.NkyFurikomiBank.M_NkyFurikomiBank.Clear()
        Me.m_NkyFurikomiInfoEntryResultData.NkyFurikomiBank.Merge(resultDataSet.Tables(0).Select(String.Empty, "BankCode, ShitenCode asc"))

    End Sub

    ''' <summary>
    ''' 振込元口座情報更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataNkyFurikomiBusinessLogic()

        Try

            'ビジネスロジック呼び出し
            'gateway生成
            Dim nkyFurikomiInfoEntryGW As New NkyFurikomiInfoEntryBusinessLogicGW
            ' FormSave and this method rethrow exceptions, so the caller reports a failed save
            ' and does not go on.
            nkyFurikomiInfoEntryGW.SetData(UserContext, m_NkyFurikomiInfoEntryResultData)
            'インスタンス破棄
            nkyFurikomiInfoEntryGW = Nothing

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "サブルーチン"

    ''' <summary>
    ''' 口座種別コンバート処理
    ''' </summary>
    ''' <param name="input">受領文字列</param>
    ''' <param name="isflag">1 →コード化、2 →文言化</param>
    ''' <returns>変換後の文字列</returns>
    ''' <remarks></remarks>
    Private Function SetKozaShubetsuConv(ByVal input As String, ByVal isflag As Integer) As String

        Dim rtnValue As String = String.Empty

        'コードに変換
        If isflag = 1 Then
            ' Label to code; text that is none of the three labels, including an empty cell, gives
            ' an empty string, which GetDataFurikomi stores as DBNull.
            Select Case input
                Case STR_FUCHUU
                    rtnValue = "1"
                Case STR_TOUZA
                    rtnValue = "2"
                Case STR_TYOTIKU
                    rtnValue = "4"
            End Select
        End If
        '文言に変換
        If isflag = 2 Then
            ' Code to label; an unknown code gives an empty cell text.
            Select Case input
                Case "1"
                    rtnValue = STR_FUCHUU
                Case "2"
                    rtnValue = STR_TOUZA
                Case "4"
                    rtnValue = STR_TYOTIKU
            End Select
        End If

        ' A flag other than 1 or 2 returns an empty string.
        Return rtnValue

    End Function

    ''' <summary>
    ''' 銀行情報項目エラー解除
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ShtBankErrorClear() As Boolean

        Dim intLoop As Integer

        ' Columns 0 and 2 are cleared as a pair: a mark on either one clears both for that row.
        For intLoop = 0 To Me.shtFurikomi.MaxRows - 1
            '振込元コードもしくは振込元名称が変更されたら色を戻す
            If Me.shtFurikomi.Controller.IsCellError(New Position(0, intLoop)) Or _
                Me.shtFurikomi.Controller.IsCellError(New Position(2, intLoop)) Then
                Me.shtFurikomi.Controller.ClearCellError(New Position(0, intLoop))
                Me.shtFurikomi.Controller.ClearCellError(New Position(2, intLoop))
            End If


        Next

        ' The result is always True; callers ignore it.
        Return True
    End Function


    ''' <summary>
    ''' エラー行背景色クリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub shtFurikomi_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtFurikomi.ValueChanged

        ' Only edits in column 0 or column 2 clear the pair of marks; other columns keep them.
        Dim curpos As Position

        '現在のカラム情報をセット
        curpos = shtFurikomi.ActivePosition

        'エラー行の背景色クリア
        If (curpos.Column = 0 Or shtFurikomi.ActivePosition.Column = 2) Then
            Call ShtBankErrorClear()
        End If

    End Sub

    ''' <summary>
    ''' ゼロサプレス
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub shtFurikomi_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtFurikomi.LeaveCell

        Try

            ' Uses the active position, the cell being left, rather than the event arguments.
            Dim column As Integer = shtFurikomi.ActivePosition.Column
            Dim row As Integer = shtFurikomi.ActivePosition.Row

            '振込元コードもしくは振込元名称
            If column = 0 And "".Equals(Me.shtFurikomi.Cells(column, row).Text) = False Then
                shtFurikomi.Cells(column, row).Text = Me.shtFurikomi.Cells(column, row).Text.TrimEnd().PadLeft(4, "0")

            ElseIf column = 3 And "".Equals(Me.shtFurikomi.Cells(column, row).Text) = False Then
                shtFurikomi.Cells(column, row).Text = Me.shtFurikomi.Cells(column, row).Text.TrimEnd().PadLeft(3, "0")

            End If

            ' After leaving a name column (1, 4 or 8), the reading gathered while typing fills the
            ' furigana column to its right (2, 5 or 9), but only when that cell is still empty, so
            ' a furigana typed by hand is kept.
            If (column = 1 Or column = 4 Or column = 8) Then
                '銀行支店名称・項目名称・口座名称
                If String.Empty.Equals(NullReplace.NStr(Me.shtFurikomi.Controller.GetDBValue(New Position(column + 1, row)))) Then
                    'フリガナ取得できていればデータセットする
                    Me.shtFurikomi.Controller.SetDBValue(New Position(column + 1, row), Me.furiganaStr)
                End If


            End If

            ' Reset on every cell leave, so a reading never carries over into another cell's
            ' furigana.
            furiganaStr = String.Empty


        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try


    End Sub

    ''' <summary>
    ''' フリガナ読み込みイベントソース
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Furigana_ResultString(ByVal sender As Object, ByVal e As ResultStringEventArgs) Handles Furigana.ResultString

        ' The IME can report a reading in several parts while one cell is edited; the parts are
        ' joined in order.
        furiganaStr = furiganaStr + e.ReadString

    End Sub

#End Region

End Class
