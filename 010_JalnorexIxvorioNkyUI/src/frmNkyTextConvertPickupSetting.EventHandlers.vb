' Event handlers for a form that builds a named pickup list of items, with a combo box of saved
' lists (cboDataList), a sheet of chosen items (shtDataItem) and four source sheets. F8 deletes
' the saved list named in the combo after confirmation, moves the selection to a neighbouring
' entry and empties the item sheet and the Item "info" table. Delete and All Clear remove item
' rows and set KFlg to "0" on the matching rows of the ShainI, KyuyoI, KyuyoM and ShoyoM "info"
' tables, matched by KKbn, KID and SubKID, then recolour through SetItemBackColorValue and
' AdditionColor. Leaving the combo saves through List, deleteItem and InsertItem, and a counter
' keeps that handler from running inside itself. Entering a source sheet resets the buttons and
' records that sheet in SelectedShtName.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.Util
Imports GrapeCity.Win.ElTabelle
Imports System.Math

''' --------------------------------------------------------------------------------
''' <summary>
'''     NkyテキストコンバートPickup設定画面
''' </summary>
''' --------------------------------------------------------------------------------
Partial Public Class frmNkyTextConvertPickupSetting
    Inherits frmNkyBase

#Region "メンバ変数"

#End Region

#Region " コントロール "

#End Region

#Region "イベント定義"

    ''' <summary>
    ''' Runs when F8 is pressed and deletes the saved list named in cboDataList, after its checks
    ''' and a confirmation message. The message shown and the order of steps depend on whether the
    ''' item sheet has rows.
    ''' </summary>
    Private Sub frmNkyTextConvertPickupSetting_F8KeyDown() _
        Handles Me.F8KeyDown
        Try
            ' The key event does nothing unless the function button for F8 is enabled, so the key
            ' cannot delete a list when the button could not.
            If Not uclBaseFunction.F8Enabled Then
                Return
            End If

            '過去リスト名称エリアがブランクの場合処理しない
            If cboDataList.DisplayText.Equals(String.Empty) Then
                Return
            End If

            '個別チェックを実行
            If Not Validate() Then
                Return
            End If

            '入力検証エラーメッセージの初期化
            For line As Integer = 0 To shtDataItem.MaxRows - 1
                ' Clears the error mark on column 0 of every row; when MaxRows is 0 the loop does
                ' not run.
                shtDataItem.Controller.ClearCellError(New Position(0, line))
            Next

            ' The first branch handles a sheet with rows and confirms with Nky_Con_AllListClear;
            ' the ElseIf branch handles an empty sheet and confirms with
            ' Nky_Con_SelectedListDelete.
            If shtDataItem.MaxRows > 0 Then
                Dim DataKind = String.Empty
                Dim Kid As Integer
                Dim SubKid As Integer
                Dim Kjun As Integer
                Dim DataKbn As Integer
                Dim DataItemKbn As Integer
                Dim ItemKbn As Integer

                DataKind = NullReplace.NStr(shtDataItem.Controller.GetDBValue(New Position(0, shtDataItem.ActivePosition.Row))).Trim
                Kid = NullReplace.NInt(shtDataItem.Controller.GetDBValue(New Position(0, shtDataItem.ActivePosition.Row)))
                SubKid = NullReplace.NInt(shtDataItem.Controller.GetDBValue(New Position(0, shtDataItem.ActivePosition.Row)))
                Kjun = NullReplace.NInt(shtDataItem.Controller.GetDBValue(New Position(0, shtDataItem.ActivePosition.Row)))
                DataKbn = NullReplace.NInt(shtDataItem.Controller.GetDBValue(New Position(0, shtDataItem.ActivePosition.Row)))
                DataItemKbn = NullReplace.NInt(shtDataItem.Controller.GetDBValue(New Position(0, shtDataItem.ActivePosition.Row)))
                ItemKbn = NullReplace.NInt(shtDataItem.Controller.GetDBValue(New Position(0, shtDataItem.ActivePosition.Row)))
                ' Answering anything but Yes returns at once, with the combo, the sheet and the
                ' tables unchanged.
                If UIUtil.ShowMessage(UserContext, "Nky_Con_AllListClear") = System.Windows.Forms.DialogResult.Yes Then
                    ' Repainting is held off while the sheet is rebuilt and is turned back on once
                    ' AdditionColor has run, so the user sees a single repaint.
                    shtDataItem.Redraw = False
                    ' FindString matches the typed text against the entries, so the selection
                    ' follows what is shown; text with no matching entry gives -1 and takes the
                    ' Else branch.
                    cboDataList.SelectedIndex = cboDataList.FindString(cboDataList.Text)
                    If cboDataList.SelectedIndex > -1 Then
                        shtDataItem.Controller.ClearRowsData()
                        shtDataItem.Controller.InitSheet()
                        Item.Tables("info").Rows.Clear()
                        Dim intDataListID As Integer
                        ' The list ID is read from the selected entry's Description before the
                        ' selection moves, because once SelectedIndex changes, SelectedItem refers
                        ' to another entry.
                        intDataListID = NullReplace.NInt(cboDataList.SelectedItem.Description)
                        ' For the last entry, the selection first moves up one and then the old
                        ' last entry is removed; for example, with 3 entries and index 2 selected,
                        ' the selection becomes 1 and RemoveAt(2) removes the deleted list.
                        If cboDataList.SelectedIndex = cboDataList.Items.Count - 1 Then
                            cboDataList.SelectedIndex = cboDataList.SelectedIndex - 1
                            cboDataList.Items.RemoveAt(cboDataList.SelectedIndex + 1)
                            deleteItem(intDataListID)
                        Else
                            If cboDataList.SelectedIndex = 0 Then
                                cboDataList.SelectedIndex = cboDataList.SelectedIndex + 1
                            Else
                                ' For a middle entry, the selection moves down one and the entry
                                ' just above it is removed; for example, index 1 selected gives
                                ' SelectedIndex 2 and RemoveAt(1).
                                cboDataList.SelectedIndex = cboDataList.SelectedIndex + 1
                                cboDataList.Items.RemoveAt(cboDataList.SelectedIndex - 1)
                            End If
                            deleteItem(intDataListID)
                        End If
                    Else
                        ' When the typed name matches no entry, the text and the sheet are
                        ' cleared. An empty combo gets a blank entry with value 0 so there is
                        ' something to select; otherwise the choice is index 1, or index 0 when
                        ' there is one entry (Min(1, 0) = 0).
                        Me.cboDataList.Text = ""
                        shtDataItem.Controller.InitSheet()
                        If cboDataList.Items.Count = 0 Then
                            cboDataList.Items.Add(Nothing, "", 0)
                            cboDataList.SelectedIndex = 0
                        Else
                            cboDataList.SelectedIndex = Min(1, cboDataList.Items.Count - 1)
                        End If
                    End If

                    '給与データテーブルをKjunソートする
                    Dim sortedItemRows() As DataRow
                    ' Select with an empty filter and "Kjun ASC" returns every row in Kjun order,
                    ' and the number of rows sets how many sheet rows get height 20.
                    sortedItemRows = Item.Tables("info").Select("", "Kjun ASC")
                    ' Checking the sheet's row count first keeps the loop from indexing into a
                    ' sheet with no rows.
                    If shtDataItem.Rows.Count > 0 Then
                        For Count As Integer = 0 To sortedItemRows.Length - 1
                            'シートの行の高さを調整する
                            shtDataItem.Rows(Count).Height = 20
                        Next
                    End If

                    ' Colours are applied while repainting is still off, so they appear together
                    ' with the rebuilt rows.
                    AdditionColor()
                    shtDataItem.Redraw = True
                    Return
                Else
                    Return
                End If
            ElseIf shtDataItem.MaxRows = 0 Then

                ' On an empty sheet the same confirm-then-move-the-selection steps run as in the
                ' first branch, under a different message.
                If UIUtil.ShowMessage(UserContext, "Nky_Con_SelectedListDelete") = System.Windows.Forms.DialogResult.Yes Then
                    shtDataItem.Redraw = False
                    If cboDataList.SelectedIndex > -1 Then
                        deleteItem(NullReplace.NInt(cboDataList.SelectedItem.Description))
                        shtDataItem.Controller.InitSheet()
                        Item.Tables("info").Rows.Clear()
                        Dim intDataListID As Integer
                        ' As in the first branch, the ID is taken before the selection changes,
                        ' because the steps below read SelectedItem again after it has moved.
                        intDataListID = NullReplace.NInt(cboDataList.SelectedItem.Description)
                        If cboDataList.SelectedIndex = cboDataList.Items.Count - 1 Then
                            cboDataList.SelectedIndex = cboDataList.SelectedIndex - 1
                            cboDataList.Items.RemoveAt(cboDataList.SelectedIndex + 1)
                            deleteItem(intDataListID)
                        Else
                            If cboDataList.SelectedIndex = 0 Then
                                cboDataList.SelectedIndex = cboDataList.SelectedIndex + 1
                            Else
                                cboDataList.SelectedIndex = cboDataList.SelectedIndex + 1
                                cboDataList.Items.RemoveAt(cboDataList.SelectedIndex - 1)
                            End If
                            deleteItem(intDataListID)
                        End If

                    Else
                        Me.cboDataList.Text = ""
                        shtDataItem.Controller.InitSheet()
                        If cboDataList.Items.Count = 0 Then
                            cboDataList.Items.Add(Nothing, "", 0)
                            cboDataList.SelectedIndex = 0
                        Else
                            cboDataList.SelectedIndex = Min(1, cboDataList.Items.Count - 1)
                        End If
                    End If

                    '給与データテーブルをKjunソートする
                    Dim sortedItemRows() As DataRow
                    sortedItemRows = Item.Tables("info").Select("", "Kjun ASC")
                    If shtDataItem.Rows.Count > 0 Then
                        For Count As Integer = 0 To sortedItemRows.Length - 1
                            'シートの行の高さを調整する
                            shtDataItem.Rows(Count).Height = 20
                        Next
                    End If

                    AdditionColor()
                    shtDataItem.Redraw = True
                Else
                    Return
                End If
            End If
        Catch ex As Exception
            ' Any exception is shown to the user through NkyCommon.ShowExceptionMessage, so none
            ' leaves the key handler.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F10 only moves focus to btnAffirmation and does no other work.
    ''' </summary>
    Private Sub frmNkyTextConvertPickupSetting_F10KeyDown() _
        Handles Me.F10KeyDown
        '更新ボタンにフォーカス
        btnAffirmation.Focus()
    End Sub

    ''' <summary>
    ''' Adds items to the list. AddDataNkyDataKoumoku runs between SheetEditStrat and SheetEditEnd
    ''' on all four source sheets, and the end calls sit in Finally so the sheets are released even
    ''' when the add throws.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try

            '************************************************************************
            'セルのF2機能制限を設定
            '************************************************************************
            NkyCommon.SheetEditStrat(Nothing, Me.shtShainMst)
            NkyCommon.SheetEditStrat(Nothing, Me.shtKyuyoMst)
            NkyCommon.SheetEditStrat(Nothing, Me.shtKyuyoData)
            NkyCommon.SheetEditStrat(Nothing, Me.shtShoyoData)

            ' The colours are applied after the add, so newly added rows are coloured too.
            AddDataNkyDataKoumoku()
            AdditionColor() '色を表示する
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '************************************************************************
            'セルのF2機能制限を解除
            '************************************************************************
            NkyCommon.SheetEditEnd(Me.shtShainMst)
            NkyCommon.SheetEditEnd(Me.shtKyuyoMst)
            NkyCommon.SheetEditEnd(Me.shtKyuyoData)
            NkyCommon.SheetEditEnd(Me.shtShoyoData)

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the item rows inside the sheet's selected blocks and frees their source rows by
    ''' setting KFlg back to "0", after validation and a confirmation message.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Const MESSAGE_ID As String = "Nky_Con_SelectedRowDelete"

        Try
            '個別チェックを実行
            If Not Validate() Then
                Return
            End If

            '入力検証エラーメッセージの初期化
            For line As Integer = 0 To shtDataItem.MaxRows - 1
                shtDataItem.Controller.ClearCellError(New Position(0, line))
            Next

            '選択範囲内のシートのセル範囲情報を取得します。
            Dim srs() As Range
            ' GetBlocks(BlocksType.All) returns every selected range, so a selection made of
            ' several separate blocks is handled block by block.
            srs = shtDataItem.GetBlocks(BlocksType.All)

            Dim DataKind As String
            Dim Kid As String
            Dim SubKid As String

            If UIUtil.ShowMessage(UserContext, MESSAGE_ID) = System.Windows.Forms.DialogResult.Yes Then
                '選択範囲内のシートのセル範囲の場合
                For Each sr As Range In srs
                    '選択範囲内の行を１行ずつ削除します。
                    '削除すると行を下から格納し直します。
                    For selectLine As Integer = sr.TopRow To sr.BottomRow
                        ' A row whose column 0 is blank skips the table updates, but it is still
                        ' collected and deleted from the sheet in the second pass.
                        If NullReplace.NStr(shtDataItem.Controller.GetDBValue(New Position(0, selectLine))).Trim() <> String.Empty Then
                            ' Columns 3, 4 and 5 supply the KKbn, KID and SubKID values that every
                            ' filter below matches on.
                            DataKind = NullReplace.NStr(shtDataItem.Controller.GetDBValue(New Position(3, selectLine))).Trim()
                            Kid = NullReplace.NStr(shtDataItem.Controller.GetDBValue(New Position(4, selectLine))).Trim()
                            SubKid = NullReplace.NStr(shtDataItem.Controller.GetDBValue(New Position(5, selectLine))).Trim()

                            Dim Filter As String
                            ' The values go in without quotes, so they compare as numbers; for
                            ' example DataKind "1", Kid "20" and SubKid "0" give "KKbn=1 and
                            ' KID=20 and SubKID=0".
                            Filter = String.Format("KKbn={0} and KID={1} and SubKID={2}", DataKind, Kid, SubKid)

                            Dim itemRows() As DataRow
                            itemRows = Me.Item.Tables("info").Select(Filter)

                            ' Only the first matching row is deleted; DataRow.Delete marks the row
                            ' as deleted, and a row still in the Added state is removed outright.
                            If itemRows.Length > 0 Then
                                '削除
                                itemRows(0).Delete()
                            End If

                            '元帳テーブル初期化する
                            Dim shainIRows() As DataRow
                            ' The same filter is applied to each of the four source tables, and on
                            ' each one only the first matching row has its KFlg reset to "0".
                            shainIRows = Me.ShainI.Tables("info").Select(Filter)
                            If shainIRows.Length > 0 Then
                                shainIRows(0)("KFlg") = "0"
                            End If

                            Dim kyuyoIRows() As DataRow
                            kyuyoIRows = Me.KyuyoI.Tables("info").Select(Filter)
                            If kyuyoIRows.Length > 0 Then
                                kyuyoIRows(0)("KFlg") = "0"
                            End If

                            Dim kyuyoMRows() As DataRow
                            kyuyoMRows = Me.KyuyoM.Tables("info").Select(Filter)
                            If kyuyoMRows.Length > 0 Then
                                kyuyoMRows(0)("KFlg") = "0"
                            End If

                            Dim shoyoMRows() As DataRow
                            shoyoMRows = Me.ShoyoM.Tables("info").Select(Filter)
                            If shoyoMRows.Length > 0 Then
                                shoyoMRows(0)("KFlg") = "0"
                            End If
                        End If
                    Next
                Next

                '削除対象の行の行番号をArrayListに格納します。
                Dim deleteLines As New ArrayList
                ' The second pass collects every row number from every block, including rows that
                ' the first pass skipped.
                For Each sr As Range In srs
                    For deleteLine As Integer = sr.TopRow To sr.BottomRow
                        deleteLines.Add(deleteLine)
                    Next
                Next

                ' 画面上の行を下から削除していきます。
                deleteLines.Sort()
                deleteLines.Reverse()
                For Each deleteLine As Integer In deleteLines
                    shtDataItem.Controller.DeleteLine(deleteLine)
                Next

                ' Background colours are recalculated after the KFlg updates, so the freed source
                ' rows are repainted as free.
                SetItemBackColorValue()
                shtDataItem.Controller.InitSheet()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
        ' Placed after the Try, this runs after completion, after a caught exception and after a
        ' No answer, but not after the early Return on validation.
        AdditionColor()
    End Sub

    ''' <summary>
    ''' Frees the source row for every item in the sheet, then empties the sheet and the Item table,
    ''' after validation and a confirmation message.
    ''' </summary>
    Private Sub btnAllCrear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllClear.Click
        Try
            '個別チェックを実行
            If Not Validate() Then
                Return
            End If

            '入力検証エラーメッセージの初期化
            For line As Integer = 0 To shtDataItem.MaxRows - 1
                shtDataItem.Controller.ClearCellError(New Position(0, line))
            Next

            Dim DataKind As String
            Dim Kid As String
            Dim SubKid As String
            If UIUtil.ShowMessage(UserContext, "Nky_Con_TextAllClear") = System.Windows.Forms.DialogResult.Yes Then
                '選択範囲内のシートのセル範囲の場合
                For selectLine As Integer = 0 To shtDataItem.MaxRows - 1
                    ' Every sheet row is processed here, with the key read from columns 3 to 5 as
                    ' in Delete.
                    DataKind = NullReplace.NStr(shtDataItem.Controller.GetDBValue(New Position(3, selectLine))).Trim()
                    Kid = NullReplace.NStr(shtDataItem.Controller.GetDBValue(New Position(4, selectLine))).Trim()
                    SubKid = NullReplace.NStr(shtDataItem.Controller.GetDBValue(New Position(5, selectLine))).Trim()

                    Dim Filter As String
                    Filter = String.Format("KKbn={0} and KID={1} and SubKID={2}", DataKind, Kid, SubKid)

                    Dim itemRows() As DataRow
                    itemRows = Item.Tables("info").Select(Filter)

                    Dim shainIRows() As DataRow
                    shainIRows = ShainI.Tables("info").Select(Filter)
                    If shainIRows.Length > 0 Then
                        shainIRows(0)("KFlg") = "0"
                    End If

                    Dim kyuyoIRows() As DataRow
                    kyuyoIRows = KyuyoI.Tables("info").Select(Filter)
                    If kyuyoIRows.Length > 0 Then
                        kyuyoIRows(0)("KFlg") = "0"
                    End If

                    Dim kyuyoMRows() As DataRow
                    kyuyoMRows = KyuyoM.Tables("info").Select(Filter)
                    If kyuyoMRows.Length > 0 Then
                        kyuyoMRows(0)("KFlg") = "0"
                    End If

                    Dim shoyoMRows() As DataRow
                    shoyoMRows = ShoyoM.Tables("info").Select(Filter)
                    If shoyoMRows.Length > 0 Then
                        shoyoMRows(0)("KFlg") = "0"
                    End If
                Next
                ' Colours are recalculated while the KFlg changes are in place and before the
                ' sheet and the Item table are emptied.
                SetItemBackColorValue()

                ' Repainting is turned off only on the Yes path, and it is turned back on below on
                ' both paths.
                shtDataItem.Redraw = False
                shtDataItem.Controller.ClearRowsData()
                shtDataItem.Controller.InitSheet()
                Item.Tables("info").Rows.Clear()
                AdditionColor()
            End If

            '給与データテーブルをKjunソートする
            Dim sortedItemRows() As DataRow
            ' After Yes the table has just been cleared, so no row height is set; after No, the
            ' table's current row count decides how many sheet rows get height 20.
            sortedItemRows = Item.Tables("info").Select("", "Kjun ASC")
            For Count As Integer = 0 To sortedItemRows.Length - 1
                shtDataItem.Rows(Count).Height = 20
            Next
            shtDataItem.Redraw = True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every drag-and-drop of a cell block on the item sheet is cancelled, so its rows cannot be
    ''' rearranged by dragging.
    ''' </summary>
    Private Sub shtDataItem_DragDropBlock(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.DragDropBlockEventArgs) Handles shtDataItem.DragDropBlock
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Entering the combo disables F5 and F7 and prepares F8, the key that deletes a saved list.
    ''' </summary>
    Private Sub cboDataList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDataList.Enter
        Try
            DisabledFunction5Button_cboDataList()
            DisabledFunction7Button_cboDataList()
            InitFunction8Button_cboDataList()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the combo saves the current list and then either opens the list whose name was typed
    ''' or creates a new one with that name.
    ''' </summary>
    Private Sub cboDataList_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDataList.Leave

        ' A Leave that fires while this body is still running returns at once. The counter is
        ' raised inside the Try and lowered in Finally, so it goes back to its earlier value even
        ' after an exception.
        If Me.cboDataList_Leave_Count > 0 Then
            Return
        End If
        Try
            'ＯＫの実行時のみ、処理を実行する

            Me.cboDataList_Leave_Count += 1

            DisabledFunction8Button_cboDataList()

            ' deleteItem and InsertItem run with the ListID held before this call; only after them
            ' is ListID replaced by atoListID, and ListName by the combo text.
            List(NullReplace.NStr(cboDataList.Text))
            deleteItem(ListID)
            InsertItem(ListID)
            ListID = atoListID
            ListName = cboDataList.Text

            ' Only typed text that matches no combo entry gets past this check.
            If cboDataList.Text <> "" And cboDataList.SelectedIndex = -1 Then
                '空白以外の場合でかつ、選択できなかったとき。
                Dim intDataListID As Integer
                Dim dr() As DataRow
                ' The rows are sorted by DataListID descending, so dr(0) holds the highest ID in
                ' use.
                dr = NkyTextConvertResultData.NkyDataListData.T_NkyDataList.Select("", "DataListID DESC")

                Dim kComboText As String
                kComboText = cboDataList.Text
                Dim Count As Integer
                Count = -1
                ' Count starts at -1 and rises once for each name that differs. For example, with
                ' 3 entries the loop checks indexes 0 and 1; if neither matches, Count ends at 1,
                ' which equals Items.Count - 2. A match exits early with a smaller Count and keeps
                ' its DataListID.
                For ListCount As Integer = 0 To cboDataList.Items.Count - 2
                    If kComboText = CType(dr(ListCount).Item("DataListName"), String) Then
                        intDataListID = CType(dr(ListCount).Item("DataListID"), Integer)
                        Exit For
                    End If

                    If kComboText <> CType(dr(ListCount).Item("DataListName"), String) Then
                        Count += 1
                    End If
                Next


                ' With no match a new ID is chosen: 1 when the combo has a single entry, otherwise
                ' the highest DataListID plus 1, so 7 becomes 8.
                If Count = cboDataList.Items.Count - 2 Then
                    If cboDataList.Items.Count = 1 Then
                        intDataListID = 1
                    Else
                        intDataListID = (CType(dr(0).Item("DataListID"), Integer) + 1)
                    End If
                    ListID = intDataListID
                    ListName = cboDataList.Text
                    InsertItem(intDataListID)
                    ' The new list is inserted, added to the combo with its ID as the value, and
                    ' then shown with gamen.
                    cboDataList.Items.Add(Nothing, cboDataList.Text.Trim, intDataListID)
                    gamen(ListID)

                Else
                    ' A typed name that matches an existing list shows that list's ID through
                    ' gamen.
                    gamen(intDataListID)
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Lowering the counter in Finally lets the next Leave run in full.
            Me.cboDataList_Leave_Count -= 1
        End Try

    End Sub

    ''' <summary>
    ''' Entering a source sheet resets the buttons, prepares F5, disables F7, Delete and All Clear,
    ''' and records the sheet's name in SelectedShtName.
    ''' </summary>
    Private Sub shtShainMst_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShainMst.Enter
        Try
            '各ボタンを初期状態に戻す
            InitButton()
            InitFunction5Button_cboDataList()
            DisabledFunction7Button_cboDataList()
            DisabledButton_btnDelete()
            DisabledButton_btnAllClear()
            SelectedShtName = shtShainMst.Name
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same button reset as the other source sheets; SelectedShtName records shtKyuyoMst.
    ''' </summary>
    Private Sub shtKyuyoMst_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuyoMst.Enter
        Try
            '各ボタンを初期状態に戻す
            InitButton()
            InitFunction5Button_cboDataList()
            DisabledFunction7Button_cboDataList()
            DisabledButton_btnDelete()
            DisabledButton_btnAllClear()
            SelectedShtName = shtKyuyoMst.Name
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same button reset as the other source sheets; SelectedShtName records shtKyuyoData.
    ''' </summary>
    Private Sub shtKyuyoData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuyoData.Enter
        Try
            '各ボタンを初期状態に戻す
            InitButton()
            InitFunction5Button_cboDataList()
            DisabledFunction7Button_cboDataList()
            DisabledButton_btnDelete()
            DisabledButton_btnAllClear()
            SelectedShtName = shtKyuyoData.Name
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same button reset as the other source sheets; SelectedShtName records shtShoyoData.
    ''' </summary>
    Private Sub shtShoyoData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShoyoData.Enter
        Try
            '各ボタンを初期状態に戻す
            InitButton()
            InitFunction5Button_cboDataList()
            DisabledFunction7Button_cboDataList()
            DisabledButton_btnDelete()
            DisabledButton_btnAllClear()
            SelectedShtName = shtShoyoData.Name
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtShainMst_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShainMst.Leave
        Try
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtKyuyoMst_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuyoMst.Leave
        Try
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
