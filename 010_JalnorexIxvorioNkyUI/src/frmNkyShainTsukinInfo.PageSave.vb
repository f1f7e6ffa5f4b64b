' Copies the commuting-allowance inputs on the form back into the employee data rows when the page
' is saved. PageSave fills the first row of ShainInfoData from option buttons, text boxes, combo
' boxes and a check box. It then walks ShainTsukinTeikiData and fills each pass row from the
' matching row of the shtTsukinTeiki sheet. GetTsukinhiKoumoku turns combo selections into stored
' codes by finding the item whose shown text equals the combo text and returning that item's
' description. Blank inputs are written as null rather than left holding earlier values.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyShainTsukinInfo
    Inherits frmNkyTreePageBase

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>True=成功/False=失敗</returns>
    Protected Overrides Function PageSave() As Boolean

        ' Only the first element of ShainInfoData is ever written. With no rows loaded, Exit
        ' Function leaves the Boolean result at its default, so the method reports False and
        ' nothing is changed.
        If ShainInfoData.Length = 0 Then
            Exit Function
        End If

        ' 通勤費計算区分
        If optTsukinhiKeisanKbn1.Checked Then
            ' If neither option is checked, the calculation kind keeps whatever value the row
            ' already had.
            ShainInfoData(0).NTsukinhiKeisanKbn = "0"
        ElseIf optTsukinhiKeisanKbn2.Checked Then
            ShainInfoData(0).NTsukinhiKeisanKbn = "1"
        End If

        ' 交通費通勤費
        If Not String.IsNullOrEmpty(Me.txtKotsuTsukinhi.Text.TrimEnd()) Then
            ' Emptiness is judged on the text with trailing spaces removed, so a field holding
            ' only spaces counts as blank. When the field is not blank, the control's DBValue is
            ' stored, not its text.
            ShainInfoData(0).NKotsuTsukinhi = Me.txtKotsuTsukinhi.DBValue
        Else
            ShainInfoData(0).SetKotsuTsukinhiNull()
        End If

        ' 通勤費
        If String.Empty.Equals(Me.txtTsukinhi.Text.TrimEnd()) = False Then
            ShainInfoData(0).NTsukinhi = Me.txtTsukinhi.DBValue
        Else
            ' This follows the same blank rule, but the column is cleared by assigning
            ' DBNull.Value directly instead of through a Set...Null method.
            ShainInfoData(0).NTsukinhi = DBNull.Value
        End If

        ' 交通費通勤費項目区分・交通費通勤費項目ID
        Dim kotsuTsukinhiKoumoku As String = GetTsukinhiKoumoku(cboKotsuTsukinhiKoumoku.Text.TrimEnd(), cboKotsuTsukinhiKoumoku)

        ' The looked-up description packs two values: its first character becomes the item kind
        ' and the rest becomes the item ID. For example, a description "2105" stores kind "2" and
        ' ID "105", and a one-character description gives an empty ID. A combo text that matches
        ' no item yields an empty string, which clears both columns.
        If Not String.IsNullOrEmpty(kotsuTsukinhiKoumoku) Then
            ShainInfoData(0).NKotsuTsukinhiKoumokuKbn = kotsuTsukinhiKoumoku.Substring(0, 1)
            ShainInfoData(0).NKotsuTsukinhiKoumokuID = kotsuTsukinhiKoumoku.Substring(1)
        Else
            ShainInfoData(0).SetKotsuTsukinhiKoumokuKbnNull()
            ShainInfoData(0).SetKotsuTsukinhiKoumokuIDNull()
        End If

        ' 通勤費項目区分・通勤費項目ID
        Dim tsukinhiKoumoku As String = GetTsukinhiKoumoku(Me.cboTsukinhiKoumoku.Text.TrimEnd(), cboTsukinhiKoumoku)

        ' This uses the same split as the transport item above. An empty or missing description
        ' clears kind and ID together, so the two columns are always set or cleared as a pair.
        If Not String.Empty.Equals(tsukinhiKoumoku) AndAlso (Not tsukinhiKoumoku Is Nothing) Then
            ShainInfoData(0).NTsukinhiKoumokuKbn = tsukinhiKoumoku.Substring(0, 1)
            ShainInfoData(0).NTsukinhiKoumokuID = tsukinhiKoumoku.Substring(1)
        Else
            ShainInfoData(0).NTsukinhiKoumokuKbn = DBNull.Value
            ShainInfoData(0).NTsukinhiKoumokuID = DBNull.Value
        End If

        ' 交通費通勤費上限
        If Not String.Empty.Equals(Me.txtKotsuTsukinhiJyogen.Text.TrimEnd()) Then
            ' The upper limits, distance and parking fee follow the same blank-to-null rule as the
            ' amounts above.
            ShainInfoData(0).NKotsuTsukinhiJyogen = Me.txtKotsuTsukinhiJyogen.DBValue
        Else
            ShainInfoData(0).SetKotsuTsukinhiJyogenNull()
        End If

        ' 通勤費上限
        If String.Empty.Equals(Me.txtTsukinhiJyogen.Text.TrimEnd()) = False Then
            ShainInfoData(0).NTsukinhiJyogen = Me.txtTsukinhiJyogen.DBValue
        Else
            ShainInfoData(0).NTsukinhiJyogen = DBNull.Value
        End If

        ' 通勤距離
        If String.Empty.Equals(Me.txtTsukinKyori.Text.TrimEnd()) = False Then
            ShainInfoData(0).NTsukinKyori = Me.txtTsukinKyori.DBValue
        Else
            ShainInfoData(0).NTsukinKyori = DBNull.Value
        End If

        ' 駐車場代
        If String.Empty.Equals(Me.txtChushajoDai.Text.TrimEnd()) = False Then
            ShainInfoData(0).NChushajoDai = Me.txtChushajoDai.DBValue
        Else
            ShainInfoData(0).NChushajoDai = DBNull.Value
        End If

        ' The source combo depends on the calculation option. The first option always reads
        ' cboTsukinKbnID, even when the variable-fare check box is ticked. Otherwise the check box
        ' picks cboHendoTsukinKbnID, and leaving it clear falls back to cboTsukinKbnID.
        Dim focusChangeCbo As JalnorexComboEditor = Nothing

        ' 月額通勤費区分ID
        If optTsukinhiKeisanKbn1.Checked Then
            focusChangeCbo = Me.cboTsukinKbnID
        ElseIf Me.chkHendoTsukinhiInputKbn.Checked Then
            focusChangeCbo = Me.cboHendoTsukinKbnID
        Else
            focusChangeCbo = Me.cboTsukinKbnID
        End If

        ' Unlike the item lookups above, the whole description is stored as the ID, without
        ' splitting off a first character.
        Dim tsukinKbnID As String = GetTsukinhiKoumoku(focusChangeCbo.Text.TrimEnd(), focusChangeCbo)

        If String.IsNullOrEmpty(tsukinKbnID) Then
            ShainInfoData(0).SetTsukinKbnIDNull()
        Else
            ShainInfoData(0).NTsukinKbnID = tsukinKbnID
        End If

        '■変動通勤費入力区分
        ShainInfoData(0).HendoTsukinhiInputKbn = Me.chkHendoTsukinhiInputKbn.Checked

        '定期券
        Dim rowNumber As Integer = 0 'シートX軸
        ' Each pass row is matched to a sheet row by its NTsukinTeikiID converted with
        ' NullReplace.NInt: IDs 1 to 5 map to sheet rows 0 to 4. Rows whose converted ID falls
        ' outside 1 to 5 are left untouched.
        For count As Integer = 0 To ShainTsukinTeikiData.Length - 1
            Select Case NullReplace.NInt(ShainTsukinTeikiData(count).NTsukinTeikiID)
                Case 1
                    rowNumber = 0

                    ' Positions are (column, row). Columns 0, 1 and 3 are copied as raw cell
                    ' values into months, payment month and amount, and column 2 is not read back.
                    ShainTsukinTeikiData(count).NTeikiTsukisu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 0))          '月数
                    ShainTsukinTeikiData(count).NTeikiShikyuTsuki = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, 0))     '支給月
                    ShainTsukinTeikiData(count).NTeikiShikyu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, 0))          '支給額
                    ' The column 4 cell value is passed through
                    ' ConvertSheetTsukinKubunCellDBValueToKubunID before it is stored.
                    ShainTsukinTeikiData(count).NTeikiTsukinKbn = ConvertSheetTsukinKubunCellDBValueToKubunID(shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, rowNumber))) '通勤区分ID
                    '支給区分
                    Dim teikiShikyuKbn As New Position(5, rowNumber)
                    ' The sheet's payment-kind codes differ from the stored ones: cell "0" clears
                    ' the column, "1" stays "1", and "2" is stored as "0". Any other cell value
                    ' leaves the previous column value in place.
                    If "0".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = DBNull.Value
                    ElseIf "1".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "1"
                    ElseIf "2".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "0"
                    End If
                    Dim biko As New Position(6, rowNumber)
                    '備考
                    If Not String.Empty.Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko))) Then
                        ' The empty test runs before TrimEnd, so a note of only spaces passes the
                        ' test and is stored as an empty string rather than null.
                        ShainTsukinTeikiData(count).NBiko = NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko)).TrimEnd()
                    Else
                        ShainTsukinTeikiData(count).NBiko = DBNull.Value
                    End If

                ' Cases 2 to 5 repeat the case 1 steps. Their first three positions use literal
                ' row numbers that must stay equal to rowNumber, so a change to the sheet layout
                ' has to be made in every case.
                Case 2
                    rowNumber = 1

                    ShainTsukinTeikiData(count).NTeikiTsukisu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 1))          '月数
                    ShainTsukinTeikiData(count).NTeikiShikyuTsuki = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, 1))     '支給月
                    ShainTsukinTeikiData(count).NTeikiShikyu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, 1))          '支給額
                    ShainTsukinTeikiData(count).NTeikiTsukinKbn = ConvertSheetTsukinKubunCellDBValueToKubunID(shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, rowNumber))) '通勤区分ID
                    '支給区分
                    Dim teikiShikyuKbn As New Position(5, rowNumber)
                    If "0".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = DBNull.Value
                    ElseIf "1".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "1"
                    ElseIf "2".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "0"
                    End If
                    Dim biko As New Position(6, rowNumber)
                    '備考
                    If Not String.Empty.Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko))) Then
                        ShainTsukinTeikiData(count).NBiko = NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko)).TrimEnd()
                    Else
                        ShainTsukinTeikiData(count).NBiko = DBNull.Value
                    End If

                ' This case reads sheet row 2, with the same payment-kind remapping and note
                ' handling as the rows above.
                Case 3
                    rowNumber = 2

                    ShainTsukinTeikiData(count).NTeikiTsukisu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 2))          '月数
                    ShainTsukinTeikiData(count).NTeikiShikyuTsuki = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, 2))     '支給月
                    ShainTsukinTeikiData(count).NTeikiShikyu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, 2))          '支給額
                    ShainTsukinTeikiData(count).NTeikiTsukinKbn = ConvertSheetTsukinKubunCellDBValueToKubunID(shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, rowNumber))) '通勤区分ID
                    '支給区分
                    Dim teikiShikyuKbn As New Position(5, rowNumber)
                    If "0".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = DBNull.Value
                    ElseIf "1".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "1"
                    ElseIf "2".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "0"
                    End If
                    Dim biko As New Position(6, rowNumber)
                    '備考
                    If Not String.Empty.Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko))) Then
                        ShainTsukinTeikiData(count).NBiko = NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko)).TrimEnd()
                    Else
                        ShainTsukinTeikiData(count).NBiko = DBNull.Value
                    End If

                ' This case reads sheet row 3; its literal positions and rowNumber must agree, as
                ' in the other cases.
                Case 4
                    rowNumber = 3

                    ShainTsukinTeikiData(count).NTeikiTsukisu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 3))          '月数
                    ShainTsukinTeikiData(count).NTeikiShikyuTsuki = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, 3))     '支給月
                    ShainTsukinTeikiData(count).NTeikiShikyu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, 3))          '支給額
                    ShainTsukinTeikiData(count).NTeikiTsukinKbn = ConvertSheetTsukinKubunCellDBValueToKubunID(shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, rowNumber))) '通勤区分ID
                    '支給区分
                    Dim teikiShikyuKbn As New Position(5, rowNumber)
                    If "0".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = DBNull.Value
                    ElseIf "1".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "1"
                    ElseIf "2".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "0"
                    End If
                    Dim biko As New Position(6, rowNumber)
                    '備考
                    If Not String.Empty.Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko))) Then
                        ShainTsukinTeikiData(count).NBiko = NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko)).TrimEnd()
                    Else
                        ShainTsukinTeikiData(count).NBiko = DBNull.Value
                    End If

                ' ID 5 is the highest ID handled; higher IDs fall through the Select Case with no
                ' assignment.
                Case 5
                    rowNumber = 4

                    ShainTsukinTeikiData(count).NTeikiTsukisu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 4)) '月数
                    ShainTsukinTeikiData(count).NTeikiShikyuTsuki = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, 4)) '支給月
                    ShainTsukinTeikiData(count).NTeikiShikyu = shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, 4)) '支給額
                    ShainTsukinTeikiData(count).NTeikiTsukinKbn = ConvertSheetTsukinKubunCellDBValueToKubunID(shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, rowNumber))) '通勤区分ID
                    '支給区分
                    Dim teikiShikyuKbn As New Position(5, rowNumber)
                    If "0".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = DBNull.Value
                    ElseIf "1".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "1"
                    ElseIf "2".Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(teikiShikyuKbn))) Then
                        ShainTsukinTeikiData(count).NTeikiShikyuKbn = "0"
                    End If
                    Dim biko As New Position(6, rowNumber)
                    '備考
                    If Not String.Empty.Equals(NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko))) Then
                        ShainTsukinTeikiData(count).NBiko = NullReplace.NStr(shtTsukinTeiki.Controller.GetDBValue(biko)).TrimEnd()
                    Else
                        ShainTsukinTeikiData(count).NBiko = DBNull.Value
                    End If

            End Select
        Next

        ' True is returned whenever ShainInfoData has a row, regardless of which inputs were blank
        ' or how many pass rows matched.
        Return True
    End Function

    ''' <summary>
    ''' Maps a combo's displayed text to its item description. The first item whose Content, after
    ''' NullReplace.NStr, equals cboText wins. The comparison is exact and case-sensitive; callers
    ''' trim trailing spaces from the combo text, but the item content is not trimmed.
    ''' </summary>
    Private Function GetTsukinhiKoumoku(cboText As String, cbo As JalnorexComboEditor) As String

        For i As Integer = 0 To cbo.Items.Count - 1
            If cboText.Equals(NullReplace.NStr(cbo.Items(i).Content)) Then
                Return NullReplace.NStr(cbo.Items(i).Description)
            End If
        Next

        ' An empty string is returned when no item matches or the list is empty, and every caller
        ' treats that as a signal to clear the target columns.
        Return String.Empty

    End Function

End Class
