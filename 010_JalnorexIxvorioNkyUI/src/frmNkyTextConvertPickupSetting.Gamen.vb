' Rebuilds, from stored list details, the ordered set of items picked on this form, and saves that
' set when the form closes. gamen resets the picked flags in four source tables and their sheets.
' It then walks the detail rows for one list ID, copying each matched source row into the Item
' table with a running order number and marking the source row, before painting shtDataItem from
' that table. On closing, the user may be asked to confirm an empty list name; FormSave then
' gathers sheet data through List, deleteItem and InsertItem and sends m_data to the
' business-logic gateway. The five sheets share key handlers that swallow Backspace, Delete,
' apostrophe and percent.
Imports System.ComponentModel
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyTextConvertPickupSetting
    Inherits frmNkyBase

#Region " プロパティ"

#End Region

#Region " 自作関数 "

    ''' <summary>
    ''' 画面を表示する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub gamen(ListID As Integer)
        ' Clearing first means the table holds only the list being shown; every call rebuilds it
        ' from scratch.
        Item.Tables("info").Rows.Clear()

        Dim tmpItem() As DataRow
        ' i is the next display order (Kjun) and only advances when a detail row finds a match, so
        ' order numbers stay consecutive even when rows are skipped.
        Dim i As Integer = 1
        '明細データコンボボックス選択項目を全部件取得する
        Dim ke() As DataRow = NkyTextConvertResultData.NkyDataListMeisaiData.T_NkyDataListMeisai.Select("DataListID='" & ListID & "'", "DataListMeisaiID ASC")

        ''社員基本情報の更新
        For jc As Integer = 0 To ShainI.Tables("info").Rows.Count - 1
            ' Every flag in the four source tables is reset to "0" before the loop sets "1" on
            ' rows the list uses, so marks left from a previously shown list do not survive.
            ShainI.Tables("info").Rows(jc).Item("KFlg") = "0"
        Next
        ''給与情報基本情報の更新
        For jc As Integer = 0 To KyuyoI.Tables("info").Rows.Count - 1
            KyuyoI.Tables("info").Rows(jc).Item("KFlg") = "0"
        Next

        '給与項目マスタの更新
        For jc As Integer = 0 To KyuyoM.Tables("info").Rows.Count - 1
            KyuyoM.Tables("info").Rows(jc).Item("KFlg") = "0"
        Next

        ''賞与項目マスタの更新
        For jc As Integer = 0 To ShoyoM.Tables("info").Rows.Count - 1
            ShoyoM.Tables("info").Rows(jc).Item("KFlg") = "0"
        Next

        '社員カスタム項目マスタの更新
        For jc As Integer = 0 To shtShainMst.Rows.Count - 1
            ' Column 6 of each of the four source sheets is likewise reset before
            ' SetItemBackColorValue writes current values into it.
            shtShainMst.Controller.SetDBValue(New Position(6, jc), "0")
        Next

        '給与カスタム項目マスタの更新
        For jc As Integer = 0 To shtKyuyoMst.Rows.Count - 1
            shtKyuyoMst.Controller.SetDBValue(New Position(6, jc), "0")
        Next

        '給与情報カスタム項目情報の更新
        For jc As Integer = 0 To shtKyuyoData.Rows.Count - 1
            shtKyuyoData.Controller.SetDBValue(New Position(6, jc), "0")
        Next

        '賞与情報カスタム項目情報の更新
        For jc As Integer = 0 To shtShoyoData.Rows.Count - 1
            shtShoyoData.Controller.SetDBValue(New Position(6, jc), "0")
        Next

        ''項目順番を挿入
        For co As Integer = 0 To ke.Length - 1


            ' The first character of DataKoumokuKbn picks the source: "0" ShainI, "1" or "2"
            ' KyuyoI, "3" KyuyoM, "4" ShoyoM; any other prefix, or a key with no match, adds
            ' nothing. Example: details of kinds "0…" (found), "3…" (not found), "4…" (found) give
            ' two Item rows with Kjun 1 and 2.
            If CStr(ke(co).Item("DataKoumokuKbn")).StartsWith("0") Then
                ' If several source rows share the same KKbn, KID and SubKID, only the first one
                ' returned is used.
                Dim rexKE = String.Format("KKbn = {0} and  KID = {1} and SubKID = {2}", ke(co).Item("DataKoumokuKbn"), ke(co).Item("DataKoumokuID"), ke(co).Item("DataSubKoumokuID"))
                tmpItem = ShainI.Tables("Info").Select(rexKE)
                If tmpItem.Length > 0 Then
                    Dim newrow As DataRow = Item.Tables("info").NewRow
                    newrow.Item("KName") = tmpItem(0).Item("KName")
                    newrow.Item("Kjun") = i
                    i = i + 1
                    newrow.Item("KKbn") = tmpItem(0).Item("KKbn")
                    newrow.Item("KID") = tmpItem(0).Item("KID")
                    newrow.Item("SubKID") = tmpItem(0).Item("SubKID")
                    newrow.Item("KCode") = tmpItem(0).Item("KCode")
                    Item.Tables("info").Rows.Add(newrow)
                    ' The source row is marked "1" to record that it is part of the current list.
                    tmpItem(0).Item("KFlg") = "1"
                End If
            ElseIf CStr(ke(co).Item("DataKoumokuKbn")).StartsWith("1") Or CStr(ke(co).Item("DataKoumokuKbn")).StartsWith("2") Then
                '給与旧項目マスタのデータ取得
                Dim rexKE = String.Format("KKbn = {0} and  KID = {1} and SubKID = {2}", ke(co).Item("DataKoumokuKbn"), ke(co).Item("DataKoumokuID"), ke(co).Item("DataSubKoumokuID"))
                Dim tmpItemData() As DataRow = KyuyoI.Tables("Info").Select(rexKE)
                If tmpItemData.Length > 0 Then
                    Dim newrow As DataRow = Item.Tables("info").NewRow
                    newrow.Item("KName") = tmpItemData(0).Item("KName")
                    newrow.Item("Kjun") = i
                    i = i + 1
                    newrow.Item("KKbn") = tmpItemData(0).Item("KKbn")
                    newrow.Item("KID") = tmpItemData(0).Item("KID")
                    newrow.Item("SubKID") = tmpItemData(0).Item("SubKID")
                    newrow.Item("KCode") = tmpItemData(0).Item("KCode")
                    Item.Tables("info").Rows.Add(newrow)
                    tmpItemData(0).Item("KFlg") = "1"
                End If
            ElseIf CStr(ke(co).Item("DataKoumokuKbn")).StartsWith("3") Then
                '給与カスタムデータ取得
                Dim rexKE = String.Format("KKbn = {0} and  KID = {1} and SubKID = {2}", ke(co).Item("DataKoumokuKbn"), ke(co).Item("DataKoumokuID"), ke(co).Item("DataSubKoumokuID"))
                Dim tmpItemM() As DataRow = KyuyoM.Tables("Info").Select(rexKE)
                If tmpItemM.Length > 0 Then
                    Dim newrow As DataRow = Item.Tables("info").NewRow
                    newrow.Item("KName") = tmpItemM(0).Item("KName")
                    newrow.Item("Kjun") = i
                    i = i + 1
                    newrow.Item("KKbn") = tmpItemM(0).Item("KKbn")
                    newrow.Item("KID") = tmpItemM(0).Item("KID")
                    newrow.Item("SubKID") = tmpItemM(0).Item("SubKID")
                    newrow.Item("KCode") = tmpItemM(0).Item("KCode")
                    Item.Tables("info").Rows.Add(newrow)
                    tmpItemM(0).Item("KFlg") = "1"
                End If
            ElseIf CStr(ke(co).Item("DataKoumokuKbn")).StartsWith("4") Then
                '賞与カスタムデータ取得
                Dim rexKE = String.Format("KKbn = {0} and  KID = {1} and SubKID = {2}", ke(co).Item("DataKoumokuKbn"), ke(co).Item("DataKoumokuID"), ke(co).Item("DataSubKoumokuID"))
                Dim tmpItemM() As DataRow = ShoyoM.Tables("Info").Select(rexKE)
                If tmpItemM.Length > 0 Then
                    Dim newrow As DataRow = Item.Tables("info").NewRow
                    newrow.Item("KName") = tmpItemM(0).Item("KName")
                    newrow.Item("Kjun") = i
                    i = i + 1
                    newrow.Item("KKbn") = tmpItemM(0).Item("KKbn")
                    newrow.Item("KID") = tmpItemM(0).Item("KID")
                    newrow.Item("SubKID") = tmpItemM(0).Item("SubKID")
                    newrow.Item("KCode") = tmpItemM(0).Item("KCode")
                    Item.Tables("info").Rows.Add(newrow)
                    tmpItemM(0).Item("KFlg") = "1"
                End If
            End If
        Next

        ' Runs after the loop so the values copied into the source sheets come from the updated
        ' tables.
        SetItemBackColorValue()

        ' Redraw stays off while the sheet is cleared and refilled and is turned back on at the
        ' end, so the sheet repaints once.
        shtDataItem.Redraw = False

        shtDataItem.Controller.ClearRowsData()
        ''データの全部を取得する
        Dim ite() As DataRow = Item.Tables("info").Select("", "Kjun ASC")
        '行数を設定する
        shtDataItem.MaxRows = ite.Length
        ' MaxRows is set before InitSheet so initialization covers one row per item; an empty list
        ' gives zero rows.
        shtDataItem.Controller.InitSheet()
        For co As Integer = 0 To ite.Length - 1
            ' Columns are filled by index, not name: sheet column 1 takes table column 5 and sheet
            ' columns 2 to 5 take table columns 1 to 4, so changing the Item table's column order
            ' changes what each sheet column shows.
            shtDataItem.Controller.SetDBValue(New Position(0, co), ite(co).Item(0))
            shtDataItem.Controller.SetDBValue(New Position(1, co), ite(co).Item(5))
            shtDataItem.Controller.SetDBValue(New Position(2, co), ite(co).Item(1))
            shtDataItem.Controller.SetDBValue(New Position(3, co), ite(co).Item(2))
            shtDataItem.Controller.SetDBValue(New Position(4, co), ite(co).Item(3))
            shtDataItem.Controller.SetDBValue(New Position(5, co), ite(co).Item(4))
            shtDataItem.Rows(co).Height = 20
        Next
        AdditionColor()
        shtDataItem.Redraw = True
    End Sub

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getDataNkyTextConvertInfo()
        shtDataItem.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LeftCell)
        ' The name typed or chosen in cboDataList goes to List; the stored items for atoListID are
        ' then deleted before being inserted again.
        List(NullReplace.NStr(Me.cboDataList.Text))
        deleteItem(atoListID)
        InsertItem(atoListID)
    End Sub

#End Region

#Region " プロパティセット "

#End Region

#Region " ロジック "


#End Region

#Region " フォームイベント "

    Private Sub frmNkyTextConvertPickupSetting_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'メッセージ表示中はカーソルを砂時計にする
        Dim progressDialog As JalnorexProgressDialog = New JalnorexProgressDialog()
        ' Any exception here is shown by NkyCommon.ShowExceptionMessage and does not stop the form
        ' from closing, because e.Cancel stays unset in the Catch.
        Try
            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            ' The dialog is owned by this form and is closed and disposed in Finally on every
            ' path, including the early Exit Sub.
            progressDialog.Show(Me)

            '閉じるボタンにﾌｫｰｶｽを当てる
            btnAffirmation.Focus()
            ' セルに出力されているエラーを解除する
            For iRow As Integer = 0 To shtDataItem.MaxRows - 1
                ' Only column 0 error marks are cleared, one per row up to MaxRows.
                Call shtDataItem.Controller.ClearCellError(New Position(0, iRow))
            Next

            If cboDataList.Text.Equals(String.Empty) Then
                ' With an empty list name and at least one row, answering No cancels closing and
                ' returns focus to the name box; answering Yes, or having no rows, goes on to
                ' save.
                If shtDataItem.Rows.Count > 0 AndAlso UIUtil.ShowConfirmMessage(New FwkMessageInfoLogicGW().GetMessageInfo(UserContext, "Nky_Con_ListNameNoInput", "", "", "", "", "", "").MessageContents, MessageBoxButtons.YesNo, MessageBoxIcon.Question, False).Equals(Windows.Forms.DialogResult.No) Then
                    cboDataList.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ''登録処理を行う
            FormSave()
            DisabledFunction5Button_cboDataList()
            DisabledFunction7Button_cboDataList()
            DisabledFunction8Button_cboDataList()

            ' The block below runs only when DataHolder holds an object; DirectCast of Nothing
            ' yields Nothing.
            Dim prevData As NkyTextConvertShoriChoiceDataFolder = DirectCast(DataHolder, NkyTextConvertShoriChoiceDataFolder)

            If prevData IsNot Nothing Then
                If cboDataList.SelectedItem IsNot Nothing Then
                    ' A selected entry passes its Description as the list ID; a typed name with no
                    ' selected entry passes -1; when both are empty the previous DataListID is
                    ' kept.
                    prevData.DataListID = DirectCast(cboDataList.SelectedItem.Description, Integer)
                ElseIf Not cboDataList.DisplayText.Equals(String.Empty) Then
                    prevData.DataListID = -1
                End If
            End If
        Catch ex As Exception
            '例外はキャッチしたら処理を中単する
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            progressDialog.Close()
            progressDialog.Dispose()
        End Try
    End Sub


#Region "読み込み・保存処理"


    ''' <summary>
    ''' Sheet contents are gathered into the data object first and m_data is sent afterwards; the
    ''' reverse order would save data from before the edits.
    ''' </summary>
    Private Sub FormSave()
        'データをスプレッド⇒データオブジェクトに格納
        getDataNkyTextConvertInfo()
        '保存処理
        Call SetDataNkyTextConvertResultBusinessLogic()
    End Sub

    ''' <summary>
    ''' データオブジェクト⇒データベース
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataNkyTextConvertResultBusinessLogic()
        ' A new gateway is created for each save, and SetData receives the current UserContext
        ' together with m_data.
        Dim logic As NkyTextConvertPickupBusinessLogicGW = New NkyTextConvertPickupBusinessLogicGW()
        logic.SetData(UserContext, m_data)
    End Sub
#End Region

    ''' <summary>
    ''' マスターデータがあるの項目名と項目色を描写する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetItemBackColorValue()
        ' Each source table is filtered to the KKbn given by the Description of its combo's
        ' selected item and sorted by Kjun, and result row i is written to row i of the matching
        ' sheet, so the sheet rows must be in that same order. Each combo needs a selected item,
        ' otherwise reading Description throws.
        Dim ShainM() As DataRow = ShainI.Tables("info").Select("KKbn = '" & CStr(JalnorexComboEditor1.SelectedItem.Description) & "'", "Kjun ASC")
        For i As Integer = 0 To ShainM.Length - 1
            shtShainMst.Controller.SetDBValue(New Position(6, i), ShainM(i).Item(6))
        Next

        Dim KyuyoInfo() As DataRow = KyuyoI.Tables("info").Select("KKbn = '" & CStr(JalnorexComboEditor2.SelectedItem.Description) & "'", "Kjun ASC")
        For i As Integer = 0 To KyuyoInfo.Length - 1
            shtKyuyoMst.Controller.SetDBValue(New Position(6, i), KyuyoInfo(i).Item(6))
        Next

        Dim KyuyoData() As DataRow = KyuyoM.Tables("info").Select("KKbn = '" & CStr(JalnorexComboEditor3.SelectedItem.Description) & "'", "Kjun ASC")
        For i As Integer = 0 To KyuyoData.Length - 1
            shtKyuyoData.Controller.SetDBValue(New Position(6, i), KyuyoData(i).Item(6))
        Next

        Dim ShoyoData() As DataRow = ShoyoM.Tables("info").Select("KKbn = '" & CStr(JalnorexComboEditor4.SelectedItem.Description) & "'", "Kjun ASC")
        For i As Integer = 0 To ShoyoData.Length - 1
            shtShoyoData.Controller.SetDBValue(New Position(6, i), ShoyoData(i).Item(6))
        Next
    End Sub

    Private Sub shtDataItem_EnterEdit(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.EnterEditEventArgs) Handles shtKyuyoMst.EnterEdit, shtShainMst.EnterEdit, shtKyuyoData.EnterEdit, shtDataItem.EnterEdit, shtShoyoData.EnterEdit


    End Sub

    Private Sub shtDataItem_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles shtKyuyoMst.KeyDown, shtShainMst.KeyDown, shtKyuyoData.KeyDown, shtDataItem.KeyDown, shtShoyoData.KeyDown
        ' Backspace and Delete are marked handled in KeyDown, KeyUp and KeyPress for all five
        ' sheets, so the sheets do not act on them.
        e.Handled = (e.KeyCode = Keys.Back OrElse e.KeyCode = Keys.Delete)
        If Not e.Handled Then
            e.Handled = False
        End If
    End Sub

    Private Sub shtDataItem_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles shtKyuyoMst.KeyUp, shtShainMst.KeyUp, shtKyuyoData.KeyUp, shtDataItem.KeyUp, shtShoyoData.KeyUp
        ' The same key test is repeated on key release; the non-short-circuit Or gives the same
        ' result here as OrElse.
        e.Handled = (e.KeyCode = Keys.Back) Or (e.KeyCode = Keys.Delete)
    End Sub

    Private Sub shtDataItem_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles shtKyuyoMst.KeyPress, shtShainMst.KeyPress, shtKyuyoData.KeyPress, shtDataItem.KeyPress, shtShoyoData.KeyPress
        ' Backspace, ' and % are suppressed in the sheets. Every other character reaches them
        ' as typed.
        e.Handled = (e.KeyChar = Chr(8))
        If Not e.Handled Then
            If e.KeyChar = "'"c OrElse e.KeyChar = "%"c Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If
    End Sub
#End Region
End Class
