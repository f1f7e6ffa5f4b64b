' Helpers for the text-convert pickup settings form, working on four master/data sheets, an item
' sheet and the in-memory data-list tables. IsAddListName checks whether a code is already in a
' dataset or in column 1 of the item sheet. AdditionColor and DeleteColor highlight or clear the
' first two columns of the four sheets. The enable and disable helpers switch function keys and
' buttons, and each one acts only when uclBaseFunction exists. List resolves a list ID from a name
' into atoListID; deleteItem removes a list header and its detail rows by ID; InsertItem writes a
' header and one detail row per item from the ListName and ListID fields.
#Region "Option/Imports"

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.CommonIko.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
#End Region

Partial Public Class frmNkyTextConvertPickupSetting
    Inherits frmNkyBase

#Region "Class Match_Mei Members"

#End Region

#Region "Component Match_Mei Members"

#End Region

#Region "Private Method"

    ''' <summary>
    ''' 指定したコードがデータセットおよび項目シートに未登録かどうかを調べる
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="KCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsAddListName(ByVal ds As DataSet, ByVal KCode As String) As Boolean

        ' Scans the first table's KCode column; a True result means the code appears neither here
        ' nor in the item sheet.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' An empty code skips the comparison, so it is never reported as registered from the
            ' dataset rows.
            If Not String.Empty.Trim.Equals(KCode) Then
                ' Both sides are trimmed before the ordinal comparison, so " A01" and "A01 " match
                ' and the function returns False.
                If KCode.Trim.Equals(NStr(ds.Tables(0).Rows(i).Item("KCode")).Trim) Then
                    Return False
                End If
            End If
        Next

        ' Second pass over the item sheet, where column 1 holds the code of each picked item.
        For i As Integer = 0 To shtDataItem.MaxRows - 1
            If Not String.Empty.Equals(Trim(KCode)) Then
                If Trim(KCode).Equals(NStr(shtDataItem.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).Trim) Then
                    Return False
                End If
            End If
        Next

        ' Reached only when neither source matched; with an empty table and an empty sheet, any
        ' code returns True.
        Return True
    End Function

    ''' <summary>
    ''' データ追加時の色付け
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AdditionColor()
        '社員マスタ
        For i As Integer = 0 To shtShainMst.MaxRows - 1
            ' Both highlighted columns are reset before the flag test, so a row whose flag is no
            ' longer "1" loses its old color.
            shtShainMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
            shtShainMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
            ' Column 6 is the flag; only the exact text "1" colors the row, so values such as "01"
            ' or " 1" leave it uncolored.
            If NStr(shtShainMst.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i))) = "1" Then
                shtShainMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), assignColor)
                shtShainMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), assignColor)
            End If
        Next
        '給与マスタ
        For i As Integer = 0 To shtKyuyoMst.MaxRows - 1
            ' Same reset-then-color pass as the employee sheet, with the same column 6 flag.
            shtKyuyoMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
            shtKyuyoMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
            If NStr(shtKyuyoMst.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i))) = "1" Then
                shtKyuyoMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), assignColor)
                shtKyuyoMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), assignColor)
            End If
        Next
        '給与計算データ
        For i As Integer = 0 To shtKyuyoData.MaxRows - 1
            ' Same pass for the payroll calculation sheet.
            shtKyuyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
            shtKyuyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
            If NStr(shtKyuyoData.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i))) = "1" Then
                shtKyuyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), assignColor)
                shtKyuyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), assignColor)
            End If
        Next

        '賞与データ
        For i As Integer = 0 To shtShoyoData.MaxRows - 1
            ' Same pass for the bonus sheet.
            shtShoyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
            shtShoyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
            If NStr(shtShoyoData.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i))) = "1" Then
                shtShoyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), assignColor)
                shtShoyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), assignColor)
            End If
        Next
    End Sub

    ''' <summary>
    ''' 削除したデータの色付け解除
    ''' </summary>
    ''' <param name="name"></param>
    ''' <remarks></remarks>
    Private Sub DeleteColor(ByVal name As String)
        '社員マスタ
        For i As Integer = 0 To shtShainMst.MaxRows - 1
            ' Column 0 is trimmed but name is not, and the comparison is case-sensitive, so the
            ' caller must pass a trimmed name.
            If name.Equals(NStr(shtShainMst.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim) Then
                shtShainMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
                shtShainMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
                ' Only the first matching row in each sheet is cleared; later rows with the same
                ' name keep their color.
                Exit For
            End If
        Next
        '給与マスタ
        For i As Integer = 0 To shtKyuyoMst.MaxRows - 1
            If name.Equals(NStr(shtKyuyoMst.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim) Then
                shtKyuyoMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
                shtKyuyoMst.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
                Exit For
            End If
        Next
        '給与計算データ
        For i As Integer = 0 To shtKyuyoData.MaxRows - 1
            If name.Equals(NStr(shtKyuyoData.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim) Then
                shtKyuyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
                shtKyuyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
                Exit For
            End If
        Next
        '賞与データ
        For i As Integer = 0 To shtShoyoData.MaxRows - 1
            If name.Equals(NStr(shtShoyoData.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim) Then
                shtShoyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
                shtShoyoData.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
                Exit For
            End If
        Next
    End Sub

#Region "関数解放処理"
    ''' <summary>
    ''' 関数キーの設定 5ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitFunction5Button_cboDataList()
        ' Without the function-key control nothing is changed; every helper in this region uses
        ' the same guard.
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F5KeyText = "追加"
                .F5Enabled = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' 関数キーの設定 7ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitFunction7Button_cboDataList()
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F7KeyText = "削除"
                .F7Enabled = True
            End With
        End If

    End Sub


    ''' <summary>
    ''' 関数キーの設定 8ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitFunction8Button_cboDataList()
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F8KeyText = "ﾘｽﾄ削除"
                .F8Enabled = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' Button設定 追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitButton()
        ' The Add button is enabled only when the function-key control exists, even though the
        ' button is a separate control.
        If Not IsNothing(uclBaseFunction) Then
            btnAdd.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Button設定 削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitButton_btnDelete()

        If Not IsNothing(uclBaseFunction) Then
            btnDelete.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Button設定 全解除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitButton_btnAllClear()

        If Not IsNothing(uclBaseFunction) Then
            btnAllClear.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' 関数キーの無効 5ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisabledFunction5Button_cboDataList()
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F5Enabled = False
            End With
        End If

    End Sub

    ''' <summary>
    ''' 関数キーの無効 7ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisabledFunction7Button_cboDataList()
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F7Enabled = False
            End With
        End If

    End Sub

    ''' <summary>
    ''' 関数キーの無効 8ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisabledFunction8Button_cboDataList()
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F8Enabled = False
            End With
        End If

    End Sub

    ''' <summary>
    ''' Button無効 追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisabledButton()

        ' Disabling uses the same guard, so the button state stays unchanged when uclBaseFunction
        ' is Nothing.
        If Not IsNothing(uclBaseFunction) Then
            btnAdd.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Button無効 削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisabledButton_btnDelete()

        If Not IsNothing(uclBaseFunction) Then
            btnDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Button無効 全解除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisabledButton_btnAllClear()

        If Not IsNothing(uclBaseFunction) Then
            btnAllClear.Enabled = False
        End If

    End Sub
#End Region

#Region "DataList"
    ''' <summary>
    ''' DataList
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub List(ByVal Name As String)

        ' An empty name means no list is selected, so atoListID is set to Nothing.
        If Name = "" Then
            atoListID = Nothing
        Else
            ' Doubling single quotes keeps the name valid in the Select filter, e.g. A'B becomes
            ' 'A''B'; ascending order makes the lowest ID win if names repeat.
            Dim Row() As DataRow = NkyTextConvertResultData.NkyDataListData.T_NkyDataList.Select("DataListName='" & Name.Replace("'", "''") & "'", "DataListID ASC")

            If Row.Length > 0 Then
                atoListID = CInt(Row(0)("DataListID"))
            Else
                ' For an unknown name the next free ID is the highest existing ID plus one; IDs 1,
                ' 2 and 5 give 6.
                Dim Row2() As DataRow = NkyTextConvertResultData.NkyDataListData.T_NkyDataList.Select("", "DataListID DESC")

                If Row2.Length > 0 Then
                    atoListID = CInt(Row2(0)("DataListID")) + 1
                Else
                    ' An empty list table starts numbering at 1.
                    atoListID = 1
                End If
            End If
        End If

    End Sub
#End Region

#Region "DeleteItem"
    ''' <summary>
    ''' リスト削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub deleteItem(ByVal ListID As Integer)

        ' For an Integer, Nothing is 0, so ID 0 is treated as no list and nothing is removed.
        If ListID = Nothing Then
            Exit Sub
        End If

        Dim DataListData As NkyDataListData.T_NkyDataListRow
        Dim DataListMeisaiData As NkyDataListMeisaiData.T_NkyDataListMeisaiRow

        'リスト削除
        Dim rowDataList() As DataRow = NkyTextConvertResultData.NkyDataListData.T_NkyDataList.Select("DataListID=" & ListID & "")

        ' The loop walks the array returned by Select, not the table's Rows collection, so
        ' removing rows does not change what is being enumerated.
        For Each DataListData In rowDataList
            NkyTextConvertResultData.NkyDataListData.T_NkyDataList.RemoveT_NkyDataListRow(DataListData)
        Next


        'リスト明細の削除
        Dim rowDataListMeisai() As DataRow = NkyTextConvertResultData.NkyDataListMeisaiData.T_NkyDataListMeisai.Select("DataListID=" & ListID & "")

        ' Detail rows share the header's DataListID, so all details of the list are removed
        ' together with the header.
        For Each DataListMeisaiData In rowDataListMeisai
            NkyTextConvertResultData.NkyDataListMeisaiData.T_NkyDataListMeisai.RemoveT_NkyDataListMeisaiRow(DataListMeisaiData)
        Next

    End Sub
#End Region

#Region "InsertItem"
    ''' <summary>
    ''' リスト作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InsertItem(ByVal ListID As Integer)
        ' With no list name, neither a header nor any detail row is added.
        If ListName = "" Then
            Exit Sub
        End If

        Dim dsrowCount As Integer
        Dim DataListData As NkyDataListData.T_NkyDataListRow
        Dim DataListMeisaiData As NkyDataListMeisaiData.T_NkyDataListMeisaiRow

        ' A zero ID asks for a new one: the ListID field is set to the highest existing ID plus
        ' one, or 1 when the table is empty.
        If ListID = Nothing Then
            Dim Row2() As DataRow = NkyTextConvertResultData.NkyDataListData.T_NkyDataList.Select("", "DataListID DESC")

            If Row2.Length > 0 Then
                Me.ListID = CInt(Row2(0)("DataListID")) + 1
            Else
                Me.ListID = 1
            End If
        End If

        DataListData = NkyTextConvertResultData.NkyDataListData.T_NkyDataList.NewT_NkyDataListRow

        DataListData.JimushoID = UserContext.JimushoID
        DataListData.NaibuID = UserContext.Komonsaki.NaibuID
        ' The header and details take the ListID field, not the parameter; a nonzero parameter
        ' leaves the field's current value in use.
        DataListData.DataListID = Me.ListID
        DataListData.DataListName = ListName

        NkyTextConvertResultData.NkyDataListData.T_NkyDataList.AddT_NkyDataListRow(DataListData)

        ' Detail IDs are numbered from 1 within the list; three items get 1, 2 and 3.
        dsrowCount = 1

        ' The row count comes from Item.Tables("info") while cells are read from row i of the item
        ' sheet, so the sheet must hold at least as many rows as that table.
        If shtDataItem.Rows.Count > 0 Then

            For i As Integer = 0 To Item.Tables("info").Rows.Count - 1

                DataListMeisaiData = NkyTextConvertResultData.NkyDataListMeisaiData.T_NkyDataListMeisai.NewT_NkyDataListMeisaiRow

                DataListMeisaiData.JimushoID = UserContext.JimushoID
                DataListMeisaiData.NaibuID = UserContext.Komonsaki.NaibuID
                DataListMeisaiData.DataListID = Me.ListID
                DataListMeisaiData.DataListMeisaiID = dsrowCount
                dsrowCount = dsrowCount + 1

                ' Columns 3, 4 and 5 carry the item category, item ID and sub-item ID; column 0
                ' carries the display name, stored trimmed.
                DataListMeisaiData.DataKoumokuKbn = NStr(shtDataItem.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i)))
                DataListMeisaiData.DataKoumokuID = NInt(shtDataItem.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i)))
                DataListMeisaiData.DataSubKoumokuID = NInt(shtDataItem.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i)))
                DataListMeisaiData.DataKoumokuName = NStr(shtDataItem.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim

                NkyTextConvertResultData.NkyDataListMeisaiData.T_NkyDataListMeisai.AddT_NkyDataListMeisaiRow(DataListMeisaiData)
            Next
        End If
    End Sub
#End Region

#End Region

End Class
