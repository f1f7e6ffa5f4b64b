' Edits the bonus withholding rate table as one page of the parent rate form, where each sheet row
' pairs an amount after social insurance deduction (column 0) with a withholding rate (column 1).
' When the page is shown, PageAfterSelect copies the parent's table rows into the sheet in GyoID
' order and labels the start date. When the page is left, PageBeforeSelect first rejects duplicate
' amounts and then rebuilds the table from the sorted sheet. The parent's F6, F7 and F8 keys add,
' insert and delete rows, and SetFunctionKey turns them on only while the sheet has focus. The
' table is shared with the parent through shoyoGensenOtsuranData, which PageAfterSelect sets and
' the save reads.
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

<ClassVersionAttribute("12.1.0")>
Public Class frmNkyZeiritsuOtsuShoyoInfo
    Inherits frmNkyTreePageBase

    ''' <summary>
    ''' Table set shared with the parent form; it is assigned in PageAfterSelect, so OtsuranInfo and
    ''' the save depend on the page having been shown first.
    ''' </summary>
    Private shoyoGensenOtsuranData As NkyShoyoGensenOtsuranData
    Private zeiritsuInfoResultData As NkyZeiritsuInfoResultData

#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''***********************************************************************************************
    ''' </history>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#End Region

#Region " TreePageBase2オーバーライド変数 "

    ''' <summary>
    ''' F6押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''***********************************************************************************************
    ''' </history>
    Private Sub uclBaseFunction_F6KeyDown() Handles Me.F6KeyDown

        Try
            ' The page works only inside frmNkyZeiritsuInfo; if the cast fails, the Catch reports
            ' it.
            Dim parent As frmNkyZeiritsuInfo = CType(ParentForm, frmNkyZeiritsuInfo)
            ' The key event arrives even when the parent shows F6 as off, so the flag kept by
            ' SetFunctionKey is the real gate, and it is off whenever the sheet has lost focus.
            If parent.UclBaseFunctionControl.F6Enabled = False Then
                Exit Sub
            End If

            ' AddFlexibleRow returns the index of the new row, and the cursor goes to that row's
            ' amount column so typing can start at once.
            Dim intNewRow As Integer = AddFlexibleRow(btnAffirmation, shtOtsuShoyoInfo, 1)
            shtOtsuShoyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, intNewRow)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F7押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''***********************************************************************************************
    ''' </history>
    Private Sub uclBaseFunction_F7KeyDown() Handles Me.F7KeyDown

        Try
            Dim parent As frmNkyZeiritsuInfo = CType(ParentForm, frmNkyZeiritsuInfo)
            ' Same gate as F6, using the F7 flag.
            If parent.UclBaseFunctionControl.F7Enabled = False Then
                Exit Sub
            End If

            ' The cursor is not moved here after the insert.
            Dim intInsertRow As Integer = InsertFlexibleRow(btnAffirmation, shtOtsuShoyoInfo, 1)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F8押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''***********************************************************************************************
    ''' </history>
    Private Sub uclBaseFunction_F8KeyDown() Handles Me.F8KeyDown
        Try
            Dim parent As frmNkyZeiritsuInfo = CType(ParentForm, frmNkyZeiritsuInfo)
            If parent.UclBaseFunctionControl.F8Enabled = False Then
                Exit Sub
            End If

            ' Any answer but Yes cancels before the sheet is touched.
            If UIUtil.ShowMessage(parent.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> DialogResult.Yes Then
                Exit Sub
            End If

            Dim intDeleteRow As Integer = DeleteFlexibleRow(btnAffirmation, shtOtsuShoyoInfo, 1, 5, True, 0)
            ' -1 from DeleteFlexibleRow means no row was removed, so the cursor is left alone.
            If intDeleteRow = -1 Then
                Exit Sub
            End If

            ' Placing the cursor on the deleted index and then moving up lands on the row above
            ' it; for example, with intDeleteRow 4 the cursor ends on row 3.
            shtOtsuShoyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, intDeleteRow)
            shtOtsuShoyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Up)

            ' A deleted row may have held one of a duplicate pair, so the column-0 error marks are
            ' cleared instead of being left on the remaining rows.
            If shtOtsuShoyoInfo.ActivePosition.Column = 0 Or
            shtOtsuShoyoInfo.ActivePosition.Column = 3 Then
                ErrorChange()
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ページ選択前の処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''***********************************************************************************************
    ''' </history>
    Protected Overrides Function PageBeforeSelect() As Boolean

        Try
            ' Takes focus off the sheet before its values are checked and saved, and the sheet's
            ' LostFocus handler then turns the function keys off.
            Me.btnAffirmation.Focus()
            ''賞与乙欄源泉税率表'重複チェック
            If CheckHoushuGetugaku() Then
                ' True is returned for duplicates or an exception. A successful save falls through
                ' to the default False.
                Return True
            End If

            ''保存処理
            SaveHoushuKenpoData()
            ' Leaving the page turns off the parent's F6 to F8 so they cannot act on a sheet that
            ' is no longer shown.
            SetFunctionKey(False)
        Catch ex As Exception
            ShowExceptionMessage(ex)
            ' A failure, including one rethrown by the save after it restored the table, gets the
            ' same result as a duplicate.
            Return True
        End Try
    End Function

    ''' <summary>
    ''' ページ選択後の処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''***********************************************************************************************
    ''' </history>
    Protected Overrides Sub PageAfterSelect()
        Try
            ''賞与乙欄源泉税表を取得する
            Dim parent As frmNkyZeiritsuInfo
            Dim intMaxRows As Integer

            '編集開始
            SheetEditStrat(Nothing, shtOtsuShoyoInfo)

            'テンプレートを作成
            shtOtsuShoyoInfo.Controller.InitSheet()
            ' Tab moves from cell to cell inside the sheet.
            shtOtsuShoyoInfo.Controller.IsCellMoveOnTab = True
            shtOtsuShoyoInfo.Controller.IsMoveOnTab = True

            parent = CType(ParentForm, frmNkyZeiritsuInfo)
            shoyoGensenOtsuranData = parent.NkyZeiritsuInfoData.NkyShoyoGensenOtsuranData
            shoyoGensenOtsuranData = parent.NkyZeiritsuInfoData.NkyShoyoGensenOtsuranData

            ' The sheet grows to fit the stored rows but never shrinks, and InitSheet is rerun
            ' after a resize; with 3 stored rows and MaxRows 10, the sheet stays at 10 and rows 3
            ' to 9 are left blank by the Clear below.
            intMaxRows = OtsuranInfo.Length
            If shtOtsuShoyoInfo.MaxRows < intMaxRows Then
                shtOtsuShoyoInfo.MaxRows = intMaxRows
                shtOtsuShoyoInfo.Controller.InitSheet()
            End If

            ''クリア
            shtOtsuShoyoInfo.Clear(New Range(0, 0, shtOtsuShoyoInfo.MaxColumns - 1, shtOtsuShoyoInfo.MaxRows - 1), GrapeCity.Win.ElTabelle.DataTransferMode.ValuesOnly)

            ' Sheet row i takes the i-th stored row in GyoID order, and each OtsuranInfo access
            ' runs a fresh Select on the table. Every loaded row is given the height of row 0.
            For i As Integer = 0 To intMaxRows - 1
                ' 1.社会保険控除後の金額
                shtOtsuShoyoInfo.Controller.SetDBValue(New Position(0, i), OtsuranInfo(i).NShahoKojo)
                '2.源泉徴収税率
                shtOtsuShoyoInfo.Controller.SetDBValue(New Position(1, i), OtsuranInfo(i).NGensenZeiRitsu)

                shtOtsuShoyoInfo.Rows(i).Height = shtOtsuShoyoInfo.Rows(0).Height
            Next

            ' Runs after the sheet is filled, so the F8 decision counts the rows just loaded.
            SetFunctionKey(True)

            ''先頭セルへ
            shtOtsuShoyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            shtOtsuShoyoInfo.Focus()


            ' With no stored rows the date label keeps whatever text it had.
            If 0 < shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.Count Then
                Dim du As New DateUtil
                Dim tekiyoDate As String
                Dim date_ As Date
                tekiyoDate = shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran(0).StartYmd
                ' StartYmd must be exactly year, month and day digits; anything else makes
                ' ParseExact throw, which the Catch reports while the Finally still ends the edit.
                date_ = Date.ParseExact(tekiyoDate, "yyyyMMdd", Nothing)
                lblTekiyoDate.Text = String.Format("【{0}以後適用分】", du.ToJapaneseEra(date_).Text)
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            SheetEditEnd(shtOtsuShoyoInfo, False)
        End Try

    End Sub

#End Region

    Private Sub frmNkyZeiritsuOtsuShoyoInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtOtsuShoyoInfo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtOtsuShoyoInfo.LostFocus
        SetFunctionKey(False)
    End Sub

    Private Sub shtOtsuShoyoInfo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtOtsuShoyoInfo.GotFocus
        SetFunctionKey(True)
    End Sub

    Private ReadOnly Property OtsuranInfo() As NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranRow()
        Get
            ' An empty filter selects every row, sorted by GyoID ascending; each access builds a
            ' new array, so callers see the table as it is at that moment.
            Dim row() As NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranRow =
            DirectCast(shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.Select(String.Empty, "GyoID"),
                               NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranRow())
            Return row
        End Get
    End Property

    ''' <summary>
    ''' Returns True when two sheet rows share the same column-0 amount after trailing spaces are
    ''' trimmed; it marks both cells and shows one message. Rows are scanned in order and only the
    ''' first duplicated amount is reported; for example, with amounts 100, 200, 100, rows 0 and 2
    ''' are marked and the check returns while on row 0. With no duplicates it ends at the default
    ''' False.
    ''' </summary>
    Private Function CheckHoushuGetugaku() As Boolean

        Dim parent As frmNkyZeiritsuInfo = CType(ParentForm, frmNkyZeiritsuInfo)

        Dim cnt As Integer = shtOtsuShoyoInfo.Rows.Count
        Dim chk As Object
        Dim flg As Boolean

        For i As Integer = 0 To cnt - 1
            Dim val As String = String.Empty
            ' Blank amounts are never taken as the first of a pair, and since chk is non-blank a
            ' blank row j never matches it. Row i first loses any old error mark so only current
            ' duplicates stay marked.
            If val.Equals(NullReplace.NStr(shtOtsuShoyoInfo.Controller.GetDBValue(New Position(0, i))).TrimEnd) = False Then
                ''エラーを戻す
                shtOtsuShoyoInfo.Controller.ClearCellError(New Position(0, i))
                chk = NullReplace.NStr(shtOtsuShoyoInfo.Controller.GetDBValue(New Position(0, i))).TrimEnd

                For j As Integer = 0 To cnt - 1
                    Dim setval As Object = NullReplace.NStr(shtOtsuShoyoInfo.Controller.GetDBValue(New Position(0, j))).TrimEnd
                    ' Skipping i = j stops a row from matching itself.
                    If i.Equals(j) = False Then
                        If chk.Equals(setval) = True Then
                            flg = True
                            shtOtsuShoyoInfo.Controller.SetCellError(New Position(0, i))
                            shtOtsuShoyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Up)
                            shtOtsuShoyoInfo.Controller.SetCellError(New Position(0, j))
                            shtOtsuShoyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Up)
                            ' Leaves the cursor on the first row of the duplicate pair.
                            shtOtsuShoyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                            shtOtsuShoyoInfo.Focus()
                        End If
                    End If
                Next
                ' flg is tested only after every row j has been compared, so all rows sharing row
                ' i's amount are marked before the message.
                If flg Then
                    UIUtil.ShowMessage(parent.UserContext, "Nky_Err_ShahoKojo2Duplicate", "", "", "", "", "", "")
                    Return True
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' 保存処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''***********************************************************************************************
    ''' </history>
    Private Sub SaveHoushuKenpoData()
        Dim backup As System.Data.DataTable = Nothing
        Try
            Dim parent As frmNkyZeiritsuInfo = CType(ParentForm, frmNkyZeiritsuInfo)

            Dim row As NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranRow
            Dim maxrow As Integer
            Dim sortInfo As SortItem

            ' Paired with the SheetEditEnd in Finally, because the Sort below changes the sheet.
            SheetEditStrat(Nothing, shtOtsuShoyoInfo)

            Dim tekiyoDate As String = parent.UserContext.JigyoStartYmd
            ' StartYmd must be read before Clear below wipes the table. If the table has no rows,
            ' the rows typed take the start of the business year.
            If 0 < shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.Count Then
                tekiyoDate = CStr(shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.Rows(0)("StartYmd"))
            End If

            ' The table is emptied and rebuilt from the sheet, and this copy lets the Catch put
            ' the old rows back if the rebuild fails.
            backup = shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.Copy()
            shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.Clear()

            maxrow = shtOtsuShoyoInfo.Rows.Count

            ' Sorting the sheet by the amount column ascending makes GyoID follow amount order.
            sortInfo = New GrapeCity.Win.ElTabelle.SortItem(0, False, GrapeCity.Win.ElTabelle.SortOrder.Ascending)

            Dim lstSort As GrapeCity.Win.ElTabelle.SortItem() = {sortInfo}
            shtOtsuShoyoInfo.Sort(lstSort)

            For i As Integer = 0 To maxrow - 1

                ' A row is stored only if its amount cell shows text and both its amount and rate
                ' values are non-blank; other rows are dropped.
                If String.Empty.Equals(shtOtsuShoyoInfo.Item(0, i).Text) <> True Then
                    If String.Empty.Equals(NullReplace.NStr(shtOtsuShoyoInfo.Controller.GetDBValue(New Position(0, i))).TrimEnd) <> True Then
                        If String.Empty.Equals(NullReplace.NStr(shtOtsuShoyoInfo.Controller.GetDBValue(New Position(1, i))).TrimEnd) <> True Then
                            row = shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.NewM_NkyShoyoGensenOtsuranRow
                            row.NJimushoID = parent.UserContext.JimushoID
                            ' GyoID is the sheet row index after sorting plus one, so a skipped
                            ' row leaves a gap; for example, if sorted row 1 is dropped, row 2
                            ' gets 3.
                            row.NGyoID = i + 1
                            ' Every rebuilt row shares the one start date found above.
                            row.NStartYmd = tekiyoDate
                            row.NEndYmd = "99999999"
                            row.NShahoKojo = NullReplace.NInt(shtOtsuShoyoInfo.Controller.GetDBValue(New Position(0, i)))
                            row.NGensenZeiRitsu = NullReplace.NDec(shtOtsuShoyoInfo.Controller.GetDBValue(New Position(1, i)))

                            shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.AddM_NkyShoyoGensenOtsuranRow(row)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' A failure before the copy is made leaves the table unchanged, so here it is only
            ' reported.
            If backup Is Nothing Then
                ShowExceptionMessage(ex)
                Return
            End If
            ' Otherwise the partly rebuilt table is emptied and refilled from the copy, and the
            ' exception is rethrown for PageBeforeSelect to report.
            shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.Clear()
            shoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran.Merge(backup)
            Throw
        Finally
            SheetEditEnd(shtOtsuShoyoInfo, False)
        End Try
    End Sub

    ''' <summary>
    ''' True shows and enables the parent's row keys, and False blanks and disables all three.
    ''' </summary>
    Private Sub SetFunctionKey(flg As Boolean)
        Try
            Dim parent As frmNkyZeiritsuInfo = CType(ParentForm, frmNkyZeiritsuInfo)

            Dim cnt As Integer = 0

            If flg Then
                parent.UclBaseFunctionControl.F6KeyText = "行追加"
                parent.UclBaseFunctionControl.F6Enabled = True
                parent.UclBaseFunctionControl.F7KeyText = "行挿入"
                parent.UclBaseFunctionControl.F7Enabled = True
                ' Counts rows where both amount and rate are non-blank, and F8 is offered only
                ' when there are at least two. For example, two complete rows enable delete but
                ' one does not, so the last complete row cannot be removed with F8.
                For i As Integer = 0 To shtOtsuShoyoInfo.MaxRows - 1
                    If String.Empty.Equals(
                        shtOtsuShoyoInfo.Controller.GetDBValue(New Position(0, i)).ToString().TrimEnd) <> True Then
                        If String.Empty.Equals(
                            shtOtsuShoyoInfo.Controller.GetDBValue(New Position(1, i)).ToString().TrimEnd) <> True Then
                            cnt = cnt + 1
                        End If
                    End If
                Next
                If cnt > 1 Then
                    parent.UclBaseFunctionControl.F8KeyText = "行削除"
                    parent.UclBaseFunctionControl.F8Enabled = True
                Else
                    parent.UclBaseFunctionControl.F8KeyText = String.Empty
                    parent.UclBaseFunctionControl.F8Enabled = False
                End If
            Else
                parent.UclBaseFunctionControl.F6KeyText = String.Empty
                parent.UclBaseFunctionControl.F6Enabled = False
                parent.UclBaseFunctionControl.F7KeyText = String.Empty
                parent.UclBaseFunctionControl.F7Enabled = False
                parent.UclBaseFunctionControl.F8KeyText = String.Empty
                parent.UclBaseFunctionControl.F8Enabled = False
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


    Private Sub shtOtsuShoyoInfo_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtOtsuShoyoInfo.ValueChanged
        ' An edit in the amount column drops every duplicate mark; marks come back only when
        ' CheckHoushuGetugaku runs again as the page is left.
        If shtOtsuShoyoInfo.ActivePosition.Column = 0 Then
            ErrorChange()
        End If
    End Sub

    ''' <summary>
    ''' Clears error marks only in column 0 of every row, the column CheckHoushuGetugaku marks;
    ''' other columns are untouched.
    ''' </summary>
    Protected Sub ErrorChange()

        For j As Integer = 0 To shtOtsuShoyoInfo.MaxRows - 1
            '金額開始のエラー設定をクリア
            If shtOtsuShoyoInfo.Controller.IsCellError(New Position(0, j)) = True Then
                shtOtsuShoyoInfo.Controller.ClearCellError(New Position(0, j))
            End If
        Next

    End Sub

    Private Sub shtOtsuShoyoInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtOtsuShoyoInfo.Enter
        Try
            ' Entering the sheet with Shift+Tab puts the cursor on the last row's rightmost
            ' visible column, found by stepping left past hidden columns; for example, with four
            ' columns and the last one hidden, it lands on column 2.
            If LastKeyData = (Keys.Shift Or Keys.Tab) Then
                Dim i As Integer = shtOtsuShoyoInfo.MaxColumns - 1
                Do
                    If shtOtsuShoyoInfo.Columns(i).Hidden Then
                        i = i - 1
                    Else
                        Exit Do
                    End If
                Loop

                shtOtsuShoyoInfo.ActivePosition = New Position(i, shtOtsuShoyoInfo.MaxRows - 1)
            ElseIf LastKeyData = Keys.Tab Then
                ' Entering with Tab goes to the first cell.
                shtOtsuShoyoInfo.ActivePosition = New Position(0, 0)
            End If

            ' The stored key is cleared so a later entry that is not by keyboard does not reuse
            ' it.
            ClearLastKey()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
    Private Sub shtOtsuShoyoInfo_LeaveCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtOtsuShoyoInfo.LeaveCell
        Try
            ' Recomputes the keys on every cell move, because filling or emptying a cell changes
            ' the count of complete rows that decides F8.
            SetFunctionKey(True)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
