' Fills this unit-price screen's item grids and keeps the employee unit prices in step with edits.
' Each fill method clears and re-enables its sheet and sets its row count. It writes item names
' from an item array into column 0, then for each item rebuilds the shared whereCondition string
' and reads the employee rows, setting the amount in column 1 and a 0/1 flag in column 2. shtKojo
' serves both salary and bonus deductions, so its row count alternates between MAX_ROWS_30 and
' MAX_ROWS_20 depending on which fill ran last. tankaSave writes only while kyuyoShoyoSelectionFlg
' is False, the state KyuyoRadioBtnInit sets.
#Region " Imports "
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework
Imports GrapeCity.Win.ElTabelle
#End Region

Partial Public Class frmNkyShainTankaInfo
    Inherits frmNkyTreePageBase
    Implements Jalnorex.Ixvorio.Nky.UI.NkyShainInfoInterface

#Region " Methods "

    ''' <summary>控除項目取得</summary>
    ''' <remarks>控除項目を取得する</remarks>
    Private Sub KyuyoKojoKomokuInfo()

        Dim shainKyuyoKojoData As Nky.Data.NkyShainKyuyoKojoData
        Dim kyuyoKojoRows As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Dim shainKyuyoKyuyoKojoAryItem As Nky.Data.NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow
        Dim wheresyain_no As String

        ' Undo everything a previous fill left behind: values and sources are cleared, column 1
        ' errors are removed, and columns 1 and 2 are re-enabled on every row. Without this, cells
        ' locked for an earlier item list would stay locked.
        If 0 < Me.shtKojo.MaxRows Then
            Me.shtKojo.Clear(New Range(0, 0, Me.shtKojo.MaxColumns - 1, Me.shtKojo.MaxRows - 1), DataTransferMode.ValueAndSourece)
            For j As Integer = 0 To Me.shtKojo.MaxRows - 1
                Me.shtKojo.Controller.ClearCellError(New Position(1, j))
                Me.shtKojo(1, j).CanActivate = True
                Me.shtKojo(1, j).Enabled = True
                Me.shtKojo(2, j).Enabled = True
            Next j

        End If
        Me.shtKojo.CellPosition = New Position(1, 0)

        kyuyoKojoRows = Me.KyuyoKojo
        ' The sheet only grows here. After ShoyoKojoKomokuInfo has cut shtKojo to MAX_ROWS_20
        ' rows, this brings it back to MAX_ROWS_30. Each row from index 15 up gets formula copies
        ' from the leading columns and row 0's height.
        If MAX_ROWS_30 > Me.shtKojo.MaxRows Then
            Me.shtKojo.MaxRows = MAX_ROWS_30
            Me.shtKojo.Rows.SetAllRowsHeight(MAX_ROWS_20) '行 
            For k As Integer = 15 To Me.shtKojo.MaxRows - 1
                Me.shtKojo.Copy(New Range(0, 0, 0, Me.shtKojo.MaxRows - 1), New Position(0, k), DataTransferMode.Formula)
                Me.shtKojo.Copy(New Range(0, 0, 1, Me.shtKojo.MaxRows - 1), New Position(0, k), DataTransferMode.Formula)
                Me.shtKojo.Copy(New Range(0, 0, 2, Me.shtKojo.MaxRows - 1), New Position(0, k), DataTransferMode.Formula)
                Me.shtKojo.Rows(k).Height = Me.shtKojo.Rows(0).Height
            Next
        End If
        Me.shtKojo.Controller.InitSheet()

        Me.whereCondition = String.Empty

        ' DirectCast throws if the parent form is not frmNkyShainInfoInput. Reading Rows(0) also
        ' requires the employee info table to hold at least one row.
        Dim frmShainInfoInput As Jalnorex.Ixvorio.Nky.UI.frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        frmShainInfoInput.parKanriID = NullReplace.NInt(frmShainInfoInput.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID"))

        '標準金額に共通選択に対して項目を設定する
        shainKyuyoKojoData = frmShainInfoInput.NkyShainInfoInputData.NkyShainKyuyoKojoData
        ' First pass, run before any cell is filled: for every item whose NKoteiHendouKbn is "0",
        ' all employee deduction rows from initMonth onward with Kai 1 and the same
        ' KoumokuKbn/KoumokuID get KoumokuKeisanKbn "1".
        For nendoNum As Integer = 0 To kyuyoKojoRows.Length - 1
            Dim fkoteiHendouKbn As String = NullReplace.NStr(kyuyoKojoRows(nendoNum).NKoteiHendouKbn)
            If fkoteiHendouKbn.Equals("0") Then
                '対象年月
                Me.whereCondition = "Tsuki >= '" & initMonth & "' AND Kai = '1' AND KoumokuKbn = '" & NullReplace.NStr(kyuyoKojoRows(nendoNum).NKoumokuKbn) & "' AND KoumokuID = '" & NullReplace.NStr(kyuyoKojoRows(nendoNum).NKoumokuID) & "'"
                Dim NkyKyuyoKojo() As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow = DirectCast(shainKyuyoKojoData.M_NkyShainKyuyoKojo.Select(whereCondition), NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow())
                For Each shainKyuyoKyuyoKojoAryItem In NkyKyuyoKojo
                    shainKyuyoKyuyoKojoAryItem.KoumokuKeisanKbn = "1"
                Next shainKyuyoKyuyoKojoAryItem
            End If
        Next
        For i As Integer = 0 To kyuyoKojoRows.Length - 1

            ' Items past MAX_ROWS_30 are not shown, so the row index never exceeds the sheet's row
            ' count.
            If MAX_ROWS_30 = i Then
                Exit For
            End If

            Me.shtKojo.Controller.SetDBValue(New Position(0, i), NullReplace.NStr(kyuyoKojoRows(i).NKoumokuName).TrimEnd())
            ' Unlike the first pass, this filter matches only the current month (Tsuki =
            ' initMonth). The first row returned by ShainKyuyoKojo, read right after, supplies the
            ' amount.
            Me.whereCondition = "Tsuki = '" & initMonth & "' AND Kai = '1' AND KoumokuKbn = '" & NullReplace.NStr(kyuyoKojoRows(i).NKoumokuKbn) & "' AND KoumokuID = '" & NullReplace.NStr(kyuyoKojoRows(i).NKoumokuID) & "'"
            '金額データ取得
            Dim ShainKyuyoKojo2 As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow() = Me.ShainKyuyoKojo
            If 0 < ShainKyuyoKojo2.Length Then
                wheresyain_no = NullReplace.NStr(kyuyoKojoRows(i).NKoteiHendouKbn)
                ' For a fixed item the stored amount is shown with the flag fixed at 1. Rows the
                ' first pass marked with KoumokuKeisanKbn "1" also get flag 1, but the flag stays
                ' editable and a blank amount shows as "0". Any other row shows "0" with the
                ' amount locked and flag 0.
                If "0".Equals(wheresyain_no) Then
                    '固定変動区分が「0：定額」の場合
                    Me.shtKojo.Controller.SetDBValue(New Position(1, i), NullReplace.NStr(ShainKyuyoKojo2(0).NKojo).TrimEnd())
                    Me.shtKojo.Controller.SetDBValue(New Position(2, i), 1)
                    Me.shtKojo(2, i).Enabled = False
                ElseIf "1".Equals(NullReplace.NStr(ShainKyuyoKojo2(0).NKoumokuKeisanKbn)) Then
                    If String.Empty.Equals(NullReplace.NStr(ShainKyuyoKojo2(0).NKojo).TrimEnd()) Then
                        'NULLの場合は固定値「０」を設定する。
                        Me.shtKojo.Controller.SetDBValue(New Position(1, i), "0")
                    Else
                        Me.shtKojo.Controller.SetDBValue(New Position(1, i), NullReplace.NStr(ShainKyuyoKojo2(0).NKojo).TrimEnd())
                    End If
                    Me.shtKojo.Controller.SetDBValue(New Position(2, i), 1)
                Else
                    Me.shtKojo.Controller.SetDBValue(New Position(1, i), "0")
                    Me.shtKojo(1, i).Enabled = False
                    Me.shtKojo.Controller.SetDBValue(New Position(2, i), 0)
                End If
            Else
                '0:検出されない場合は、金額と判定区分を紐ずけない
                Me.shtKojo.Controller.SetDBValue(New Position(1, i), String.Empty)
                Me.shtKojo(1, i).Enabled = False
                Me.shtKojo.Controller.SetDBValue(New Position(2, i), 1)
                Me.shtKojo(2, i).Enabled = False
            End If

            ' Runs after the branches above and overrides their enabling. KoumokuID 7 always has
            ' an editable amount and a locked flag. Any other ID up to 8 has its amount cleared to
            ' DBNull, both cells locked and the amount shaded. For example, ID 8 is locked, while
            ' ID 9 keeps the result set above.
            If kyuyoKojoRows(i).KoumokuID = 7 Then
                Me.shtKojo(1, i).Enabled = True
                Me.shtKojo(2, i).Enabled = False
            ElseIf NullReplace.NInt(kyuyoKojoRows(i).NKoumokuID) <= 8 Then
                Me.shtKojo(1, i).Enabled = False
                Me.shtKojo(1, i).Value = DBNull.Value
                Me.shtKojo(2, i).Enabled = False
                Me.shtKojo(1, i).BackColor = System.Drawing.Color.FromArgb(236, 233, 216)
            End If


        Next i

        '存在しない項目設定読み込ま
        If 0 < Me.shtKojo.MaxRows Then
            ' Rows below the last item cannot be entered. When there are more items than rows, the
            ' start index is past the end and the loop does nothing.
            For i As Integer = kyuyoKojoRows.Length To Me.shtKojo.MaxRows - 1
                Me.shtKojo(1, i).CanActivate = False
                Me.shtKojo(2, i).Enabled = False
            Next i
        End If
    End Sub

    ''' <summary>賞与支給項目取得</summary>
    ''' <remarks>賞与支給項目を取得する</remarks>
    Private Sub ShoyoShikyuKomokuInfo()

        Dim shoyoShikyuRows As Nky.Data.NkyShoyoShikyuData.M_NkyShoyoShikyuRow()
        Dim shainShoyoShikyuRows As Nky.Data.NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow()

        ' Same reset as in the salary deduction fill, applied to shtShikyu.
        If 0 < Me.shtShikyu.MaxRows Then
            Me.shtShikyu.Clear(New Range(0, 0, Me.shtShikyu.MaxColumns - 1, Me.shtShikyu.MaxRows - 1), DataTransferMode.ValueAndSourece)
            For j As Integer = 0 To Me.shtShikyu.MaxRows - 1
                Me.shtShikyu.Controller.ClearCellError(New Position(1, j))
                Me.shtShikyu(1, j).CanActivate = True
                Me.shtShikyu(1, j).Enabled = True
                Me.shtShikyu(2, j).Enabled = True
            Next j
        End If
        Me.shtShikyu.CellPosition = New Position(1, 0)

        shoyoShikyuRows = Me.ShoyoShikyu
        ' The row count is set outright, so the sheet can shrink as well as grow.
        Me.shtShikyu.MaxRows = MAX_ROWS_20
        Me.shtShikyu.Controller.InitSheet()

        Me.whereCondition = String.Empty

        For i As Integer = 0 To shoyoShikyuRows.Length - 1

            If MAX_ROWS_20 = i Then
                Exit For
            End If

            Me.shtShikyu.Controller.SetDBValue(New Position(0, i), NullReplace.NStr(shoyoShikyuRows(i).NKoumokuName).TrimEnd())
            ' Bonus rows are keyed by Tsuki '0' and the current initKai instead of a month.
            ' ShainShoyoShikyu is read right after this assignment.
            Me.whereCondition = "Tsuki = '0' AND Kai = '" & initKai & "' AND KoumokuKbn = '" & NullReplace.NStr(shoyoShikyuRows(i).NKoumokuKbn) & "' AND KoumokuID = '" & NullReplace.NStr(shoyoShikyuRows(i).NKoumokuID) & "'"

            shainShoyoShikyuRows = Me.ShainShoyoShikyu
            ' Column 2 is always 1 here. A found row leaves only the amount editable, and a
            ' missing row locks both cells with a blank amount.
            If 0 < shainShoyoShikyuRows.Length Then
                Me.shtShikyu.Controller.SetDBValue(New Position(1, i), NullReplace.NStr(shainShoyoShikyuRows(0).NShikyu).TrimEnd())
                Me.shtShikyu.Controller.SetDBValue(New Position(2, i), 1)
                Me.shtShikyu(2, i).Enabled = False
            Else
                Me.shtShikyu.Controller.SetDBValue(New Position(1, i), String.Empty)
                Me.shtShikyu(1, i).Enabled = False
                Me.shtShikyu.Controller.SetDBValue(New Position(2, i), 1)
                Me.shtShikyu(2, i).Enabled = False
            End If

        Next i

        '存在しない項目設定読み込ま
        If 0 < Me.shtShikyu.MaxRows Then
            ' Leftover rows below the item list are made unreachable, as in the other fill
            ' methods.
            For i As Integer = shoyoShikyuRows.Length To Me.shtShikyu.MaxRows - 1
                Me.shtShikyu(1, i).CanActivate = False
                Me.shtShikyu(2, i).Enabled = False

            Next i
        End If

    End Sub

    ''' <summary>賞与控除項目取得</summary>
    ''' <remarks>賞与控除項目を取得する</remarks>
    Private Sub ShoyoKojoKomokuInfo()

        Dim shoyoKojoRows As Nky.Data.NkyShoyoKojoData.M_NkyShoyoKojoRow()
        Dim shainShoyoKojoRows As Nky.Data.NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow()

        ' Same reset as the salary deduction fill. It matters more here because both fills use
        ' shtKojo, so each must undo the other's locked cells.
        If 0 < Me.shtKojo.MaxRows Then
            Me.shtKojo.Clear(New Range(0, 0, Me.shtKojo.MaxColumns - 1, Me.shtKojo.MaxRows - 1), DataTransferMode.ValueAndSourece)
            For j As Integer = 0 To Me.shtKojo.MaxRows - 1
                Me.shtKojo.Controller.ClearCellError(New Position(1, j))
                Me.shtKojo(1, j).CanActivate = True
                Me.shtKojo(1, j).Enabled = True
                Me.shtKojo(2, j).Enabled = True
            Next j
        End If
        Me.shtKojo.ActivePosition = New Position(1, 0)

        shoyoKojoRows = Me.ShoyoKojo
        ' Cuts shtKojo to MAX_ROWS_20. KyuyoKojoKomokuInfo grows it back to MAX_ROWS_30 when
        ' salary deductions are shown again.
        Me.shtKojo.MaxRows = MAX_ROWS_20
        Me.shtKojo.Controller.InitSheet()

        Me.whereCondition = String.Empty

        For i As Integer = 0 To shoyoKojoRows.Length - 1

            If MAX_ROWS_20 = i Then
                Exit For
            End If

            Me.shtKojo.Controller.SetDBValue(New Position(0, i), NullReplace.NStr(shoyoKojoRows(i).NKoumokuName).TrimEnd())
            ' The key uses Tsuki '0' and initKai, as for bonus payments. ShainShoyoKojo is read
            ' right after this assignment.
            Me.whereCondition = "Tsuki = '0' AND Kai = '" & initKai & "' AND KoumokuKbn = '" & NullReplace.NStr(shoyoKojoRows(i).NKoumokuKbn) & "' AND KoumokuID = '" & NullReplace.NStr(shoyoKojoRows(i).NKoumokuID) & "'"

            shainShoyoKojoRows = Me.ShainShoyoKojo
            If 0 < shainShoyoKojoRows.Length Then
                Me.shtKojo.Controller.SetDBValue(New Position(1, i), NullReplace.NStr(shainShoyoKojoRows(0).NKojo).TrimEnd())
                Me.shtKojo.Controller.SetDBValue(New Position(2, i), 1)
                Me.shtKojo(2, i).Enabled = False
            Else
                Me.shtKojo.Controller.SetDBValue(New Position(1, i), String.Empty)
                Me.shtKojo(1, i).Enabled = False
                Me.shtKojo.Controller.SetDBValue(New Position(2, i), 1)
                Me.shtKojo(2, i).Enabled = False
            End If

            ' The lock threshold here is 7, with no special case, so bonus deduction IDs 1 to 7
            ' are cleared, locked and shaded, and higher IDs keep the branch result.
            If NullReplace.NInt(shoyoKojoRows(i).NKoumokuID) <= 7 Then
                Me.shtKojo(1, i).Enabled = False
                Me.shtKojo(1, i).Value = DBNull.Value
                Me.shtKojo(2, i).Enabled = False
                Me.shtKojo(1, i).BackColor = System.Drawing.Color.FromArgb(236, 233, 216)
            End If

        Next i

        '存在しない項目設定読み込ま
        If 0 < Me.shtKojo.MaxRows Then
            ' Hides the rows below the last bonus deduction item from entry.
            For i As Integer = shoyoKojoRows.Length To Me.shtKojo.MaxRows - 1
                Me.shtKojo(1, i).CanActivate = False
                Me.shtKojo(2, i).Enabled = False
            Next i
        End If

    End Sub

    ''' <summary>給与ラジオボタン初期化</summary>
    ''' <remarks>デフォルト給与を選択する</remarks>
    Private Sub KyuyoRadioBtnInit()

        ' Shows the unit-price sheet and its four border lines and clears kyuyoShoyoSelectionFlg.
        ' That value is what allows tankaSave to write.
        Me.shtTanka.Visible = True
        Me.linTop.Visible = True
        Me.linBottom.Visible = True
        Me.linLeft.Visible = True
        Me.linRight.Visible = True
        kyuyoShoyoSelectionFlg = False

        '月または回次・月ラジオボタン
        Me.optMonth1.Visible = True
        Me.optMonth2.Visible = True
        Me.optMonth3.Visible = True
        Me.optMonth4.Visible = True
        Me.optMonth5.Visible = True
        Me.optMonth6.Visible = True
        Me.optMonth7.Visible = True
        Me.optMonth8.Visible = True
        Me.optMonth9.Visible = True
        Me.optMonth10.Visible = True
        Me.optMonth11.Visible = True
        Me.optMonth12.Visible = True
        Me.optKai1.Visible = False
        Me.optKai2.Visible = False
        Me.optKai3.Visible = False
        Me.optKai4.Visible = False
        Me.optKai5.Visible = False

    End Sub

    ''' <summary>単価を保存する（行移動）</summary>
    ''' <param name="nowPos"></param>
    ''' <param name="activeTanka"></param>
    ''' <remarks>単価を保存する</remarks>
    Private Sub tankaSave(ByVal nowPos As Integer, _
                           ByVal activeTanka As String)

        ' parKanriID is taken from this page's kanriId, not from the employee table as in
        ' KyuyoKojoKomokuInfo.
        Dim shainInfoInput As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        shainInfoInput.parKanriID = Me.kanriId

        ' Writes happen only in salary mode. nowPos indexes the KyukoTanka array, so it must be a
        ' valid position in that array.
        If Me.kyuyoShoyoSelectionFlg = False Then
            Dim sKyuyoTanka As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = Me.KyukoTanka
            Dim j As Integer = Me.initMonth '現在給与月
            ' The new price is carried forward from the current pay month through December. With
            ' initMonth 10, months 10, 11 and 12 are updated and earlier months are left alone. If
            ' initMonth is above 12, the loop does nothing.
            For j = j To NullReplace.NInt("12") '現在給与月から12月

                Me.whereCondition = "Tsuki = '" & j & "' AND Kai = '1' AND KoumokuKbn = '" & NullReplace.NStr(sKyuyoTanka(nowPos).NKoumokuKbn) & "' AND KoumokuID = '" & NullReplace.NStr(sKyuyoTanka(nowPos).NKoumokuID) & "'"
                Dim shainKyukoTanka As NkyShainKyuyoTankaData = shainInfoInput.NkyShainInfoInputData.NkyShainKyuyoTankaData
                Dim kyuyoTanka() As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow = DirectCast(shainKyukoTanka.M_NkyShainKyuyoTanka.Select(whereCondition), NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow())
                ' Only the first matching employee row is updated, and a month with no row is
                ' skipped. An empty input stores DBNull rather than zero, and any other input is
                ' converted through NDec.
                If 0 < kyuyoTanka.Length Then
                    If String.Empty.Equals(activeTanka) Then

                        kyuyoTanka(0).NTanka = DBNull.Value
                    Else
                        kyuyoTanka(0).NTanka = NullReplace.NDec(activeTanka)
                    End If
                End If

            Next j
        End If

    End Sub

#End Region


End Class
