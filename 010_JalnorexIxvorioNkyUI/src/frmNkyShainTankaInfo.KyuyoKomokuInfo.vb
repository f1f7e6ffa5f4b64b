' Fills two grids from master item lists and the employee's stored rows: one row per item with its
' name in column 0, an amount in column 1 and a mode in column 2. Each method follows the same
' order: clear values and locks, grow the sheet, call InitSheet, write the rows, then lock rows
' that have no item. The form-level whereCondition is rebuilt for each item, using initMonth and
' Kai '1', before the matching employee rows are read. The enabled state of each cell depends on
' the item's flags and on the stored KoumokuKeisanKbn. Some KoumokuKeisanKbn values in the
' employee data are also rewritten while the grid is filled.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports FWFileController = Jalnorex.Ixvorio.Framework.Library.IO.FileController
Imports NKYFileController = Jalnorex.Ixvorio.Nky.UI.IO.FileController

Partial Public Class frmNkyShainTankaInfo
    Inherits frmNkyTreePageBase
#Region "列挙体"
#End Region

#Region "定数"
    ''' <summary>
    ''' Upper bound on rows in shtShikyu: the sheet is grown to this size when smaller, and filling
    ''' stops after this many master items, so later items are not shown.
    ''' </summary>
    Private Const MAX_ROWS_30 As Integer = 30
#End Region

#Region "構造体"
#End Region

#Region "フィールド"

#End Region

#Region "イベント定義"
    '***************************************************************************
    '* 機能   : 給与単価項目情報編集時処理
    '* 備考   : 
    '*        : 
    '***************************************************************************
    Private Sub KyuyoTankaKomokuInfo()
        ' Rebuilds shtTanka from KyukoTanka: one row per item (name, unit price, mode), with rows
        ' past the last item locked at the end.
        Dim nRow, i As Integer
        Dim rang As Range
        Dim nShainKyukoTanka As Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow()

        'グリッドのクリア
        If shtTanka.MaxRows > 0 Then
            ' The outer guard stops MaxRows - 1 from going negative on an empty sheet.
            rang = New Range(0, 0, shtTanka.MaxColumns - 1, shtTanka.MaxRows - 1)
            shtTanka.Clear(rang, DataTransferMode.ValuesOnly)
            'エラークリア
            For i = 0 To Me.shtTanka.MaxRows - 1
                ' Undoes the error marks and cell locks left by an earlier fill, so each call
                ' starts from the same state.
                shtTanka.Controller.ClearCellError(New Position(1, i))
                shtTanka(1, i).CanActivate = True
                shtTanka(1, i).Enabled = True
                shtTanka(2, i).Enabled = True
            Next
        End If

        Dim NkyKyukoTanka As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        NkyKyukoTanka = KyukoTanka

        '足りない分の行を追加する
        If MAX_ROWS_20 > shtTanka.MaxRows Then
            shtTanka.MaxRows = MAX_ROWS_20

            ' Copies the existing cell setup onto each row from index 15 on and matches its height
            ' to row 0; rows below 15 are left as they were.
            For i = 15 To shtTanka.MaxRows - 1
                shtTanka.Copy(New Range(0, 0, 0, shtTanka.MaxRows - 1), New Position(0, i), DataTransferMode.All)
                shtTanka.Copy(New Range(0, 0, 1, shtTanka.MaxRows - 1), New Position(0, i), DataTransferMode.All)
                shtTanka.Copy(New Range(0, 0, 2, shtTanka.MaxRows - 1), New Position(0, i), DataTransferMode.All)

                shtTanka.Rows(i).Height = shtTanka.Rows(0).Height
            Next i
        End If

        'カーソル位置
        shtTanka.CellPosition = New Position(1, 0)
        '起動時の画面の初期化
        shtTanka.Controller.InitSheet()

        'データ取得結果を設定
        whereCondition = String.Empty
        ' Stops after MAX_ROWS_20 items even if KyukoTanka holds more, since the sheet has no rows
        ' beyond that.
        For nRow = 0 To NkyKyukoTanka.Length - 1
            If MAX_ROWS_20 = nRow Then
                Exit For
            End If
            ' The filter is rebuilt for every item before ShainKyukoTanka is read in the same
            ' iteration.
            whereCondition = "Tsuki = '" & initMonth & "' AND Kai = '1' AND KoumokuKbn = '" & NStr(NkyKyukoTanka(nRow).NKoumokuKbn) & "' AND KoumokuID = '" & NStr(NkyKyukoTanka(nRow).NKoumokuID) & "'"

            shtTanka.Controller.SetDBValue(New Position(0, nRow), NStr(NkyKyukoTanka(nRow).NKoumokuName).TrimEnd)

            ' Only the first employee row is used; with none, the value shows empty and locked and
            ' the mode is 1 and locked.
            nShainKyukoTanka = ShainKyukoTanka
            If 0 < nShainKyukoTanka.Length Then
                ' Items without the formula flag show the stored price with mode fixed at 1. The
                ' employee row's NKoumokuKeisanKbn is forced to '1' so the data matches the grid.
                Dim bflg As Boolean = NBool(NkyKyukoTanka(nRow).NKeisanShikiUseFlg)
                If Not (bflg) Then
                    shtTanka.Controller.SetDBValue(New Position(1, nRow), NStr(nShainKyukoTanka(0).NTanka).TrimEnd)

                    shtTanka.Controller.SetDBValue(New Position(2, nRow), 1)
                    shtTanka(2, nRow).Enabled = False
                    nShainKyukoTanka(0).NKoumokuKeisanKbn = "1"
                Else
                    ' With the formula flag set, mode '1' shows the stored price (blank becomes
                    ' '0') and leaves the mode editable. Any other mode shows '0', locks the value
                    ' and sets mode 0.
                    If "1".Equals(NStr(nShainKyukoTanka(0).NKoumokuKeisanKbn).TrimEnd) Then
                        If String.Empty.Equals(NStr(nShainKyukoTanka(0).NTanka).TrimEnd) Then
                            shtTanka.Controller.SetDBValue(New Position(1, nRow), "0")
                        Else
                            shtTanka.Controller.SetDBValue(New Position(1, nRow), NStr(nShainKyukoTanka(0).NTanka).TrimEnd)
                        End If

                        shtTanka.Controller.SetDBValue(New Position(2, nRow), 1)
                    Else
                        shtTanka.Controller.SetDBValue(New Position(1, nRow), "0")
                        shtTanka(1, nRow).Enabled = False

                        shtTanka.Controller.SetDBValue(New Position(2, nRow), 0)
                    End If
                End If
            Else
                shtTanka.Controller.SetDBValue(New Position(1, nRow), String.Empty)
                shtTanka(1, nRow).Enabled = False

                shtTanka.Controller.SetDBValue(New Position(2, nRow), 1)
                shtTanka(2, nRow).Enabled = False
            End If
        Next

        ' Rows with no item become unreachable. For example, 12 items on a 20-row sheet lock rows
        ' 12 to 19. If the items outnumber the rows, the loop does not run.
        If Me.shtTanka.MaxRows > 0 Then
            For nRow = NkyKyukoTanka.Length To Me.shtTanka.MaxRows - 1
                shtTanka(1, nRow).CanActivate = False
                shtTanka(2, nRow).Enabled = False
            Next
        End If
    End Sub

    '***************************************************************************
    '* 機能   : 給与支給項目情報編集時処理
    '* 備考   : 
    '*        : 
    '***************************************************************************
    Private Sub KyuyoShikyuKomokuInfo()
        ' Rebuilds shtShikyu from KyuyoShikyu in two passes. The first pass adjusts the employee's
        ' stored KoumokuKeisanKbn values, and the second writes the grid rows.
        Dim shainKyuyoShikyuData As Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyuData
        Dim shainKyuyoShikyuRow As Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow()
        Dim nRow As Integer
        Dim rang As Range
        Dim nKyuyoShikyu As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()

        'グリッドのクリア
        If shtShikyu.MaxRows > 0 Then
            rang = New Range(0, 0, shtShikyu.MaxColumns - 1, shtShikyu.MaxRows - 1)
            shtShikyu.Clear(rang, DataTransferMode.ValuesOnly)
            'エラークリア
            For nRow = 0 To Me.shtShikyu.MaxRows - 1
                shtShikyu.Controller.ClearCellError(New Position(1, nRow))
                shtShikyu(1, nRow).CanActivate = True
                shtShikyu(1, nRow).Enabled = True
                shtShikyu(2, nRow).Enabled = True
            Next
        End If

        'カーソル位置
        shtShikyu.CellPosition = New Position(1, 0)

        nKyuyoShikyu = KyuyoShikyu

        '足りない分の行を追加する
        If MAX_ROWS_30 > shtShikyu.MaxRows Then

            shtShikyu.MaxRows = MAX_ROWS_30

            'おかしな高さになってしまうので、一度初期値に初期化
            shtShikyu.Rows.SetAllRowsHeight(MAX_ROWS_20)

            ' Each row from index 15 on gets the copied cell setup and row 0's height, after the
            ' reset on the line above.
            For nRow = 15 To shtShikyu.MaxRows - 1
                shtShikyu.Copy(New Range(0, 0, 0, shtShikyu.MaxRows - 1), New Position(0, nRow), DataTransferMode.All)
                shtShikyu.Copy(New Range(0, 0, 1, shtShikyu.MaxRows - 1), New Position(0, nRow), DataTransferMode.All)
                shtShikyu.Copy(New Range(0, 0, 2, shtShikyu.MaxRows - 1), New Position(0, nRow), DataTransferMode.All)

                shtShikyu.Rows(nRow).Height = shtShikyu.Rows(0).Height
            Next nRow
        End If

        shtShikyu.Controller.InitSheet()

        'データ取得結果を設定
        whereCondition = String.Empty

        ' CType throws if the parent form is another type. KanriID is read from the first row of
        ' the employee table, so that table must hold a row.
        Dim ctrl As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
        ctrl.parKanriID = NullReplace.NInt(ctrl.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID"))
        shainKyuyoShikyuData = ctrl.NkyShainInfoInputData.NkyShainKyuyoShikyuData

        Dim SearchShikyu As Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow()
        Dim eachShikyuRow As Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow

        Dim strKoteHendouKbn As String
        ' Covers every item, not just the first MAX_ROWS_30. For each item whose KoteiHendouKbn is
        ' '0', every matching employee row with Tsuki at or after initMonth gets KoumokuKeisanKbn
        ' '1'. This changes the dataset itself, not just the grid.
        For nRow = 0 To nKyuyoShikyu.Length - 1
            strKoteHendouKbn = NullReplace.NStr(nKyuyoShikyu(nRow).NKoteiHendouKbn)
            '初期表示の月で入力されたレコードがない場合
            If strKoteHendouKbn.Equals("0") Then
                whereCondition = "Tsuki >= '" & initMonth & "' AND Kai = '1' AND KoumokuKbn = '" & NStr(nKyuyoShikyu(nRow).NKoumokuKbn) & "' AND KoumokuID = '" & NStr(nKyuyoShikyu(nRow).NKoumokuID) & "'"

                SearchShikyu = CType(shainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Select(whereCondition), Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow())
                For Each eachShikyuRow In SearchShikyu
                    eachShikyuRow.KoumokuKeisanKbn = "1"
                Next
            End If
        Next

        For nRow = 0 To nKyuyoShikyu.Length - 1

            ' Fill stops at the sheet's MAX_ROWS_30 rows.
            If MAX_ROWS_30 = nRow Then
                Exit For
            End If

            shtShikyu.Controller.SetDBValue(New Position(0, nRow), NStr(nKyuyoShikyu(nRow).NKoumokuName).TrimEnd)

            whereCondition = "Tsuki = '" & initMonth & "' AND Kai = '1' AND KoumokuKbn = '" & NStr(nKyuyoShikyu(nRow).NKoumokuKbn) & "' AND KoumokuID = '" & NStr(nKyuyoShikyu(nRow).NKoumokuID) & "'"

            ' As in the unit-price grid, only the first employee row found is used.
            shainKyuyoShikyuRow = ShainKyuyoShikyu
            If 0 < shainKyuyoShikyuRow.Length Then

                Dim shikyuKbn As String = NStr(nKyuyoShikyu(nRow).NKoteiHendouKbn)
                ' KoteiHendouKbn '0' items show the stored amount with mode 1 locked. Row 0's mode
                ' cell is skipped here and locked after the loop.
                If "0".Equals(shikyuKbn) Then
                    shtShikyu.Controller.SetDBValue(New Position(1, nRow), NStr(shainKyuyoShikyuRow(0).NShikyu).TrimEnd)
                    If nRow <> 0 Then
                        shtShikyu.Controller.SetDBValue(New Position(2, nRow), 1)
                        shtShikyu(2, nRow).Enabled = False
                    End If
                Else
                    ' For other items the stored KoumokuKeisanKbn decides: '1' shows the amount
                    ' (blank becomes '0'); anything else shows a locked '0'. In that case '2'
                    ' gives mode 0 and any other value, for example '3', gives mode 2.
                    If "1".Equals(NStr(shainKyuyoShikyuRow(0).NKoumokuKeisanKbn)) Then
                        If String.Empty.Equals(NStr(shainKyuyoShikyuRow(0).NShikyu).TrimEnd) Then
                            shtShikyu.Controller.SetDBValue(New Position(1, nRow), "0")
                        Else
                            shtShikyu.Controller.SetDBValue(New Position(1, nRow), NStr(shainKyuyoShikyuRow(0).NShikyu).TrimEnd)
                        End If
                        If nRow <> 0 Then
                            shtShikyu.Controller.SetDBValue(New Position(2, nRow), 1)
                        End If
                    Else
                        shtShikyu.Controller.SetDBValue(New Position(1, nRow), "0")
                        shtShikyu(1, nRow).Enabled = False
                        If nRow <> 0 Then
                            If "2".Equals(NStr(shainKyuyoShikyuRow(0).NKoumokuKeisanKbn)) Then
                                shtShikyu.Controller.SetDBValue(New Position(2, nRow), 0)
                            Else
                                shtShikyu.Controller.SetDBValue(New Position(2, nRow), 2)
                            End If
                        End If
                    End If
                End If
            Else
                shtShikyu.Controller.SetDBValue(New Position(1, nRow), String.Empty)
                shtShikyu(1, nRow).Enabled = False
                If nRow <> 0 Then
                    shtShikyu.Controller.SetDBValue(New Position(2, nRow), 1)
                    shtShikyu(2, nRow).Enabled = False
                End If
            End If
            ' This runs after the branches above, so it overrides them: an item with KoumokuID '2'
            ' always ends with an empty, locked, gray value cell and a locked mode cell.
            If NStr(nKyuyoShikyu(nRow).NKoumokuID).Equals("2") Then 'リテラル
                shtShikyu(1, nRow).Enabled = False
                shtShikyu(1, nRow).Value = DBNull.Value
                shtShikyu(2, nRow).Enabled = False
                shtShikyu(1, nRow).BackColor = Color.FromArgb(236, 233, 216) ' Grayで設定
            End If
        Next nRow

        ' Row 0's mode is locked regardless of its item. Rows past the item count are locked as in
        ' the unit-price grid.
        If Me.shtShikyu.MaxRows > 0 Then
            shtShikyu(2, 0).Enabled = False

            For nRow = nKyuyoShikyu.Length To Me.shtShikyu.MaxRows - 1
                shtShikyu(1, nRow).CanActivate = False
                shtShikyu(2, nRow).Enabled = False
            Next
        End If
    End Sub
#End Region

#Region "メソッド"
#End Region

End Class
