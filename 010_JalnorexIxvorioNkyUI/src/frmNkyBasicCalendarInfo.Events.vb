' Keeps a calendar page's pay-day boxes, bonus-day boxes and calendar sheet in step with data
' tables held by its parent entry form. The Load handler sets up the sheet and captures the parent
' form. PageAfterSelect then binds the numbered controls into index arrays before InitData runs,
' and every later handler relies on both steps having happened. Changing the pay category first
' writes the on-screen dates back into the rows of the previous category, then clears the boxes
' and refills them from the rows of the new category. PageBeforeSelect runs PageCheck, saves the
' page and refreshes the caution about pay categories that have no pay date.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyBasicCalendarInfo
    Inherits frmNkyTreePageBase

    ''' <summary>
    ''' Passes straight through to the parent form's result data, so the page keeps no copy of its
    ''' own. m_ParentForm is assigned in the Load handler, and any access before that throws
    ''' NullReferenceException.
    ''' </summary>
    Public Property BasicInfoData() As NkyBasicInfoData
        Get
            Return m_ParentForm.NkyBasicInfoResultData.NkyBasicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            m_ParentForm.NkyBasicInfoResultData.NkyBasicInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' The same pass-through as BasicInfoData, for the parent's NkyKoyouKbnData.
    ''' </summary>
    Public Property KoyouKbnData() As NkyKoyouKbnData
        Get
            Return m_ParentForm.NkyBasicInfoResultData.NkyKoyouKbnData
        End Get
        Set(ByVal value As NkyKoyouKbnData)
            m_ParentForm.NkyBasicInfoResultData.NkyKoyouKbnData = value
        End Set
    End Property

    ''' <summary>
    ''' The same pass-through, for the parent's NkyCalenderData.
    ''' </summary>
    Public Property CalenderData() As NkyCalenderData
        Get
            Return m_ParentForm.NkyBasicInfoResultData.NkyCalenderData
        End Get
        Set(ByVal value As NkyCalenderData)
            m_ParentForm.NkyBasicInfoResultData.NkyCalenderData = value
        End Set
    End Property

    ''' <summary>
    ''' The same pass-through, for the parent's NkyKoyouKbnCalenderData.
    ''' </summary>
    Public Property KoyouKbnCalenderData() As NkyKoyouKbnCalenderData
        Get
            Return m_ParentForm.NkyBasicInfoResultData.NkyKoyouKbnCalenderData
        End Get
        Set(ByVal value As NkyKoyouKbnCalenderData)
            m_ParentForm.NkyBasicInfoResultData.NkyKoyouKbnCalenderData = value
        End Set
    End Property

    Public ReadOnly Property FilterKoyouKbnID() As String
        Get
            ' Builds a DataTable filter expression with the ID left unquoted, so it compares as a
            ' number. For example, an m_SelectKoyouKbnID of 12 gives KoyouKbnID = 12.
            Return String.Format(String.Format("KoyouKbnID = {0}", m_SelectKoyouKbnID))
        End Get
    End Property
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try

            ' When PageCheck reports True, the method returns True at once and skips the save and
            ' the caution refresh. Every other path, including a caught exception, reaches End
            ' Function and returns the Boolean default, False.
            If PageCheck() Then
                Return True
            End If
            PageSave()

            ' Recomputed after PageSave so that the list reflects the values just saved.
            ' SetShikyubiCaution gets True when at least one pay category is listed and False when
            ' the list is empty.
            m_NoInputShikyuKbnID = m_ParentForm.GetNoInputShikyubiShikyuKbnID()
            Dim bHaveNoInput = (m_NoInputShikyuKbnID.Count > 0)
            SetShikyubiCaution(bHaveNoInput)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    Protected Overrides Sub PageAfterSelect()
        Try
            ' 給与支給日
            m_lblKyuyoShikyubi(0) = lblKyuyoShikyubi1
            ' Array index i holds the control numbered i + 1, so index 0 is row 1 and index 11 is
            ' row 12. The save and load loops in cboShikyuKbn_SelectedIndexChanged index these
            ' arrays with a row's Tsuki minus one.
            m_lblKyuyoShikyubi(1) = lblKyuyoShikyubi2
            m_lblKyuyoShikyubi(2) = lblKyuyoShikyubi3
            m_lblKyuyoShikyubi(3) = lblKyuyoShikyubi4
            m_lblKyuyoShikyubi(4) = lblKyuyoShikyubi5
            m_lblKyuyoShikyubi(5) = lblKyuyoShikyubi6
            m_lblKyuyoShikyubi(6) = lblKyuyoShikyubi7
            m_lblKyuyoShikyubi(7) = lblKyuyoShikyubi8
            m_lblKyuyoShikyubi(8) = lblKyuyoShikyubi9
            m_lblKyuyoShikyubi(9) = lblKyuyoShikyubi10
            m_lblKyuyoShikyubi(10) = lblKyuyoShikyubi11
            m_lblKyuyoShikyubi(11) = lblKyuyoShikyubi12

            m_txtKyuyoShikyubiMonth(0) = txtKyuyoShikyubiMonth1
            m_txtKyuyoShikyubiMonth(1) = txtKyuyoShikyubiMonth2
            m_txtKyuyoShikyubiMonth(2) = txtKyuyoShikyubiMonth3
            m_txtKyuyoShikyubiMonth(3) = txtKyuyoShikyubiMonth4
            m_txtKyuyoShikyubiMonth(4) = txtKyuyoShikyubiMonth5
            m_txtKyuyoShikyubiMonth(5) = txtKyuyoShikyubiMonth6
            m_txtKyuyoShikyubiMonth(6) = txtKyuyoShikyubiMonth7
            m_txtKyuyoShikyubiMonth(7) = txtKyuyoShikyubiMonth8
            m_txtKyuyoShikyubiMonth(8) = txtKyuyoShikyubiMonth9
            m_txtKyuyoShikyubiMonth(9) = txtKyuyoShikyubiMonth10
            m_txtKyuyoShikyubiMonth(10) = txtKyuyoShikyubiMonth11
            m_txtKyuyoShikyubiMonth(11) = txtKyuyoShikyubiMonth12

            m_txtKyuyoShikyubiDay(0) = txtKyuyoShikyubiDay1
            m_txtKyuyoShikyubiDay(1) = txtKyuyoShikyubiDay2
            m_txtKyuyoShikyubiDay(2) = txtKyuyoShikyubiDay3
            m_txtKyuyoShikyubiDay(3) = txtKyuyoShikyubiDay4
            m_txtKyuyoShikyubiDay(4) = txtKyuyoShikyubiDay5
            m_txtKyuyoShikyubiDay(5) = txtKyuyoShikyubiDay6
            m_txtKyuyoShikyubiDay(6) = txtKyuyoShikyubiDay7
            m_txtKyuyoShikyubiDay(7) = txtKyuyoShikyubiDay8
            m_txtKyuyoShikyubiDay(8) = txtKyuyoShikyubiDay9
            m_txtKyuyoShikyubiDay(9) = txtKyuyoShikyubiDay10
            m_txtKyuyoShikyubiDay(10) = txtKyuyoShikyubiDay11
            m_txtKyuyoShikyubiDay(11) = txtKyuyoShikyubiDay12

            ' 賞与支給日
            m_txtShoyoShikyubiMonth(0) = txtShoyoShikyubiMonth1
            ' There are five bonus slots, indexed by Kai - 1 when rows are saved and loaded. Rows
            ' whose Kai falls outside 1 to 5 are skipped by those loops.
            m_txtShoyoShikyubiMonth(1) = txtShoyoShikyubiMonth2
            m_txtShoyoShikyubiMonth(2) = txtShoyoShikyubiMonth3
            m_txtShoyoShikyubiMonth(3) = txtShoyoShikyubiMonth4
            m_txtShoyoShikyubiMonth(4) = txtShoyoShikyubiMonth5

            m_txtShoyoShikyubiDay(0) = txtShoyoShikyubiDay1
            m_txtShoyoShikyubiDay(1) = txtShoyoShikyubiDay2
            m_txtShoyoShikyubiDay(2) = txtShoyoShikyubiDay3
            m_txtShoyoShikyubiDay(3) = txtShoyoShikyubiDay4
            m_txtShoyoShikyubiDay(4) = txtShoyoShikyubiDay5

            ' 計算ボタン
            m_btnCalendar(0) = btnCalendar1
            ' Buttons 1 to 12 sit at indexes 0 to 11 and pair with the twelve pay-day rows.
            ' Buttons 13 to 17 sit at indexes 12 to 16 and pair with the five bonus slots, which
            ' is why the bonus loops use 12 + i.
            m_btnCalendar(1) = btnCalendar2
            m_btnCalendar(2) = btnCalendar3
            m_btnCalendar(3) = btnCalendar4
            m_btnCalendar(4) = btnCalendar5
            m_btnCalendar(5) = btnCalendar6
            m_btnCalendar(6) = btnCalendar7
            m_btnCalendar(7) = btnCalendar8
            m_btnCalendar(8) = btnCalendar9
            m_btnCalendar(9) = btnCalendar10
            m_btnCalendar(10) = btnCalendar11
            m_btnCalendar(11) = btnCalendar12
            m_btnCalendar(12) = btnCalendar13
            m_btnCalendar(13) = btnCalendar14
            m_btnCalendar(14) = btnCalendar15
            m_btnCalendar(15) = btnCalendar16
            m_btnCalendar(16) = btnCalendar17

            m_cboShoyoName(0) = cboShoyoName1
            m_cboShoyoName(1) = cboShoyoName2
            m_cboShoyoName(2) = cboShoyoName3
            m_cboShoyoName(3) = cboShoyoName4
            m_cboShoyoName(4) = cboShoyoName5

            ' InitData runs only after every array above is filled, because the data handlers
            ' index into these arrays.
            InitData()
            ' 支給日が未入力の場合確認する
            If m_ParentForm.IsInputShikyuKbnUserData Then
                ' The flag is raised only when the parent reports user-entered pay category data,
                ' and it is left unchanged otherwise.
                m_ParentForm.IsCalendarInfoDisplay = True
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyBasicCalendarInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The two Tab settings are applied before InitCell, and InitCell runs before the
            ' per-row result-cell marking below.
            shtCalender.Controller.IsCellMoveOnTab = True
            shtCalender.Controller.IsMoveOnTab = True
            shtCalender.Controller.InitCell()
            ' Columns 0 and 2 are marked as result cells for every row. Columns 1 and 3 are the
            ' pair that optJikanKbn_CheckedChanged switches between.
            For i As Integer = 0 To shtCalender.MaxRows - 1
                '変更項目は黄色に
                shtCalender.Controller.SetResultCell(New Position(0, i), True)
                shtCalender.Controller.SetResultCell(New Position(2, i), True)
            Next

            ' Removes only the first Return mapping from mstKoyouKbn, so Enter no longer triggers
            ' that mapped action. Exit For also stops the loop right after the removal, before it
            ' can walk the shifted indexes.
            For i = 0 To mstKoyouKbn.KeyActionMappings.Count - 1
                If mstKoyouKbn.KeyActionMappings(i).KeyCode = Keys.Return Then
                    mstKoyouKbn.KeyActionMappings.Remove(i)
                    Exit For
                End If
            Next

            '親フォーム取得
            m_ParentForm = CType(Me.ParentForm, frmNkyBasicInfoEntry)
            '初期ロード終わり
            m_hasLoaded = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub optJikanKbn_CheckedChanged(sender As Object, e As EventArgs) Handles optJikanKbn1.CheckedChanged, optJikanKbn2.CheckedChanged
        ' Redraw is captured once so that the start and end calls stay paired: both run only if
        ' redraw was on when the handler began.
        Dim bRedraw As Boolean = shtCalender.Redraw
        Try
            Try

                If bRedraw Then
                    NkyCommon.SheetEditStrat(Nothing, shtCalender)
                End If
                ' Before Load finishes, m_hasLoaded is still False and nothing is recoloured. The
                ' Finally block still runs, so a sheet edit that was started is still ended.
                If Not m_hasLoaded Then Exit Sub
                ' Option 1 makes column 1 editable on white and locks column 3 on the colour
                ' 220,210,255; option 2 swaps the pair. Only rows 0 to 11 are recoloured, while
                ' Enabled applies to the whole column.
                If optJikanKbn1.Checked Then
                    For i = 0 To 11
                        shtCalender.Controller.SetCellBackColor(New Position(1, i), Color.FromArgb(0, 255, 255, 255))
                        shtCalender.Controller.SetCellBackColor(New Position(3, i), Color.FromArgb(0, 220, 210, 255))
                    Next
                    shtCalender.Columns(3).Enabled = False
                    shtCalender.Columns(1).Enabled = True
                Else
                    For i = 0 To 11
                        shtCalender.Controller.SetCellBackColor(New Position(1, i), Color.FromArgb(0, 220, 210, 255))
                        shtCalender.Controller.SetCellBackColor(New Position(3, i), Color.FromArgb(0, 255, 255, 255))
                    Next
                    shtCalender.Columns(3).Enabled = True
                    shtCalender.Columns(1).Enabled = False
                End If
            Catch ex As Exception
                NkyCommon.ShowExceptionMessage(ex)
            End Try
        Finally
            If bRedraw Then
                NkyCommon.SheetEditEnd(shtCalender, False)
            End If
        End Try
    End Sub


    Private Sub cboShikyuKbn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShikyuKbn.SelectedIndexChanged

        Try

            ' While m_isModoru is set, the change is ignored entirely: nothing is saved or
            ' reloaded, and m_shikyuKbnID keeps the old category.
            If m_isModoru Then Return ' 戻っている時は変わる処理は考えない

            ' Once the page is initialised, a True from PageCheck stops the switch before anything
            ' is saved or reloaded. Before initialisation, the save step is skipped and only the
            ' load below runs.
            If m_hasInited AndAlso PageCheck() Then Exit Sub

            Dim pageParent As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)

            ' Save step: m_shikyuKbnID still holds the previously selected category here. The
            ' on-screen month and day boxes are therefore written back into that category's rows
            ' before the new category is loaded.
            If m_hasInited Then
                ' 給与支給日のデータ作る
                Dim kyuyoShikyubiData As NkyKyuyoShikyubiData
                Dim tmpkyuyoShikyubiData = pageParent.NkyBasicInfoResultData.NkyKyuyoShikyubiData
                kyuyoShikyubiData = tmpkyuyoShikyubiData
                Dim filterKyuyo As String
                ' With a category ID of 2, the filter reads Kai = 1 AND ShikyuKbnID = 2, and the
                ' rows come back sorted by Tsuki.
                filterKyuyo = "Kai = 1  AND ShikyuKbnID = " + m_shikyuKbnID
                Dim kyuyoRows() As DataRow
                kyuyoRows = kyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(filterKyuyo, "Tsuki")


                For Each rowkyuyo In kyuyoRows
                    Dim drKyuyoRow As Data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
                    drKyuyoRow = CType(rowkyuyo, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow)

                    If NInt(drKyuyoRow.NTsuki) > 0 AndAlso NInt(drKyuyoRow.NTsuki) < 13 Then
                        drKyuyoRow.NShikyubi = MakeDate(m_txtKyuyoShikyubiMonth(NInt(drKyuyoRow.NTsuki) - 1).DBValue, m_txtKyuyoShikyubiDay(NInt(drKyuyoRow.NTsuki) - 1).DBValue)
                        ' For the Tsuki 12 row, if a date was built and that row's month box has a
                        ' CalculateValue of 1, the date just built is moved one year later with
                        ' AddYears(1).
                        If drKyuyoRow.Tsuki = 12 AndAlso drKyuyoRow.IsShikyubiNull = False AndAlso
                           m_txtKyuyoShikyubiMonth(drKyuyoRow.Tsuki - 1).CalculateValue = 1 Then
                            drKyuyoRow.NShikyubi = drKyuyoRow.Shikyubi.AddYears(1)
                        End If
                    End If
                Next

                ' 賞与支給日のデータ作る
                Dim shoyoShikyubiData As NkyShoyoShikyubiData
                Dim tmpShoyoShikyubiData = pageParent.NkyBasicInfoResultData.NkyShoyoShikyubiData
                shoyoShikyubiData = tmpShoyoShikyubiData
                Dim filterShoyo As String
                ' Bonus rows are the old category's rows with Tsuki 0. The slot for Kai n takes
                ' its month, day and combo text from index n - 1, so a name typed into the combo
                ' is saved as well as one picked from the list.
                filterShoyo = "Tsuki = 0  AND ShikyuKbnID = " + m_shikyuKbnID
                Dim shoyoRows() As DataRow
                shoyoRows = shoyoShikyubiData.M_NkyShoyoShikyubi.Select(filterShoyo, "Kai")

                For Each rowshoyo In shoyoRows
                    Dim drshoyoRow As Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
                    drshoyoRow = CType(rowshoyo, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow)

                    If NInt(drshoyoRow.NKai) > 0 AndAlso NInt(drshoyoRow.NKai) < 6 Then
                        drshoyoRow.NShikyubi = MakeDate(m_txtShoyoShikyubiMonth(NInt(drshoyoRow.NKai) - 1).DBValue, m_txtShoyoShikyubiDay(NInt(drshoyoRow.NKai) - 1).DBValue)
                        drshoyoRow.NShoyoName = m_cboShoyoName(NInt(drshoyoRow.NKai) - 1).Text
                    End If
                Next

                ' The list of categories missing a pay day is refreshed from the rows just
                ' updated, before the category changes.
                m_NoInputShikyuKbnID = m_ParentForm.GetNoInputShikyubiShikyuKbnID()
            End If


            ' 新しい支給区分の今のデータ

            m_shikyuKbnID = NStr(cboShikyuKbn.SelectedItem.Value)
            ' Load step: all twelve month and day boxes are cleared first. Months with no row for
            ' the new category therefore stay empty instead of showing the previous category's
            ' values.
            For i = 0 To m_txtKyuyoShikyubiMonth.Length - 1
                m_txtKyuyoShikyubiMonth(i).DBValue = DBNull.Value
                m_txtKyuyoShikyubiDay(i).DBValue = DBNull.Value
            Next
            Dim kyuyoShikyubiData2 As NkyKyuyoShikyubiData
            Dim tmpkyuyoShikyubiData2 = pageParent.NkyBasicInfoResultData.NkyKyuyoShikyubiData
            kyuyoShikyubiData2 = tmpkyuyoShikyubiData2
            Dim filterKyuyo2 As String
            filterKyuyo2 = "Kai = 1  AND ShikyuKbnID = " + m_shikyuKbnID
            Dim kyuRows() As DataRow
            kyuRows = kyuyoShikyubiData2.M_NkyKyuyoShikyubi.Select(filterKyuyo2, "Tsuki")

            For Each rowkyu In kyuRows
                Dim drKyu As Data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
                drKyu = CType(rowkyu, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow)

                If NInt(drKyu.NTsuki) > 0 AndAlso NInt(drKyu.NTsuki) < 13 Then
                    ' GetMonth and GetDay split the stored NShikyubi back into the two boxes for
                    ' that month's row.
                    m_txtKyuyoShikyubiMonth(NInt(drKyu.NTsuki) - 1).DBValue = GetMonth(drKyu.NShikyubi)
                    m_txtKyuyoShikyubiDay(NInt(drKyu.NTsuki) - 1).DBValue = GetDay(drKyu.NShikyubi)
                End If
            Next

            ' 賞与の回数は
            Dim shoyoShikyuRowCount As Integer
            ' The number of usable bonus slots depends on the category. For the combo's first
            ' entry, it is NShoyoKiteiKaisu of the first basic-info row. For any other entry, it
            ' is the count of category-0 bonus rows that have a date or a non-empty name; with
            ' three such rows, slots 1 to 3 are enabled and slots 4 and 5 disabled.
            If NStr(cboShikyuKbn.Items(0).Value).Equals(m_shikyuKbnID) Then
                shoyoShikyuRowCount = NInt(CType(pageParent.NkyBasicInfoResultData.NkyBasicInfoData.M_NkyBasicInfo.Rows(0),
                                                 Data.NkyBasicInfoData.M_NkyBasicInfoRow).NShoyoKiteiKaisu)
            Else
                Dim shoyoRows() As DataRow =
                pageParent.NkyBasicInfoResultData.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(
                    "Tsuki = 0  AND ShikyuKbnID = 0 " +
                    "AND (Shikyubi is not null OR (ShoyoName is not null AND ShoyoName <> '')" + ")", "Kai")
                shoyoShikyuRowCount = shoyoRows.Length
            End If
            ' 回数より上の行を消す。
            ' 賞与支給日のデータ作る
            Dim shoyoShikyubiData4 As NkyShoyoShikyubiData
            Dim tmpShoyoShikyubiData4 = pageParent.NkyBasicInfoResultData.NkyShoyoShikyubiData
            shoyoShikyubiData4 = tmpShoyoShikyubiData4
            Dim filterShoyo4 As String
            ' This filter has no ShikyuKbnID term. Bonus rows above the count therefore lose their
            ' date and name in every category, not only the selected one.
            filterShoyo4 = "Tsuki = 0  AND Kai > " & shoyoShikyuRowCount
            Dim shoyoRows4() As DataRow
            shoyoRows4 = shoyoShikyubiData4.M_NkyShoyoShikyubi.Select(filterShoyo4, "Kai")

            For Each rowshoyo In shoyoRows4
                Dim dr4shoyoRow As Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
                dr4shoyoRow = CType(rowshoyo, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow)

                dr4shoyoRow.NShikyubi = DBNull.Value
                dr4shoyoRow.NShoyoName = DBNull.Value

            Next

            ' Slots below the count are cleared, reset to the first combo entry and enabled along
            ' with their buttons at 12 + i. The remaining slots are cleared the same way but
            ' disabled.
            For i = 0 To shoyoShikyuRowCount - 1
                m_txtShoyoShikyubiMonth(i).DBValue = DBNull.Value
                m_txtShoyoShikyubiDay(i).DBValue = DBNull.Value
                m_cboShoyoName(i).SelectedIndex = 0
                m_txtShoyoShikyubiMonth(i).Enabled = True
                m_txtShoyoShikyubiDay(i).Enabled = True
                m_cboShoyoName(i).Enabled = True
                m_btnCalendar(12 + i).Enabled = True
            Next
            For i = shoyoShikyuRowCount To m_txtShoyoShikyubiMonth.Length - 1
                m_txtShoyoShikyubiMonth(i).DBValue = DBNull.Value
                m_txtShoyoShikyubiDay(i).DBValue = DBNull.Value
                m_cboShoyoName(i).SelectedIndex = 0
                m_txtShoyoShikyubiMonth(i).Enabled = False
                m_txtShoyoShikyubiDay(i).Enabled = False
                m_cboShoyoName(i).Enabled = False
                m_btnCalendar(12 + i).Enabled = False
            Next

            Dim shoyoShikyubiData2 As NkyShoyoShikyubiData
            Dim tmpShoyoShikyubiData2 = pageParent.NkyBasicInfoResultData.NkyShoyoShikyubiData
            shoyoShikyubiData2 = tmpShoyoShikyubiData2
            Dim filterShoyo2 As String
            ' Refills the bonus slots from the new category's rows. This runs after the reset
            ' above, so the loaded values land in slots that were just cleared.
            filterShoyo2 = "Tsuki = 0  AND ShikyuKbnID = " + m_shikyuKbnID
            Dim shoyoRows2() As DataRow
            shoyoRows2 = shoyoShikyubiData2.M_NkyShoyoShikyubi.Select(filterShoyo2, "Kai")

            For Each rowshoyo In shoyoRows2
                Dim drshoyo As Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
                drshoyo = CType(rowshoyo, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow)
                If NInt(drshoyo.NKai) > 0 AndAlso NInt(drshoyo.NKai) < 6 Then
                    m_txtShoyoShikyubiMonth(NInt(drshoyo.NKai) - 1).DBValue = GetMonth(drshoyo.NShikyubi)
                    m_txtShoyoShikyubiDay(NInt(drshoyo.NKai) - 1).DBValue = GetDay(drshoyo.NShikyubi)
                    Nky.UI.NkyCommon.SetComboxSelectItem(m_cboShoyoName(NInt(drshoyo.NKai) - 1), drshoyo.NShoyoName)
                    ' If the stored name has text but SetComboxSelectItem left index 0 selected,
                    ' the trimmed name is written into the combo as free text, so a name not in
                    ' the list still shows.
                    If String.Empty.Equals(NStr(drshoyo.NShoyoName).Trim) = False AndAlso m_cboShoyoName(NInt(drshoyo.NKai) - 1).SelectedIndex = 0 Then
                        m_cboShoyoName(NInt(drshoyo.NKai) - 1).Text = NStr(drshoyo.NShoyoName).Trim
                    End If
                End If
            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub frmNkyBasicCalendarInfo_F5KeyDown() Handles Me.F5KeyDown
        Try

            Dim pageParent As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
            ' Nothing happens while the parent's function bar has F5 disabled.
            If Not pageParent.UclBaseFunctionControl.F5Enabled Then
                Exit Sub
            End If

            ' Select Case True runs the first case whose condition is True. A focused
            ' txtShoteiRoudouDayCount or txtShoteiRoudouTimeCount box has its IsOverWrite flag
            ' flipped, and the sheet is left untouched.
            Select Case True
                Case txtShoteiRoudouDayCount.Focused
                    txtShoteiRoudouDayCount.IsOverWrite = Not txtShoteiRoudouDayCount.IsOverWrite
                    Exit Sub
                Case txtShoteiRoudouTimeCount.Focused
                    txtShoteiRoudouTimeCount.IsOverWrite = Not txtShoteiRoudouTimeCount.IsOverWrite
                    Exit Sub
            End Select


            ' 入力モードON/OFF切り替えのとき
            Dim strValue As String = NStr(shtCalender.Controller.GetDBValue(shtCalender.ActivePosition))

            ' The active cell's value is read before its write-only flag is flipped. It is written
            ' back only when the flip turns write-only on; turning the flag off leaves the value
            ' as the controller holds it.
            shtCalender.Controller.SetCellWriteOnly(shtCalender.ActivePosition,
                                                    Not (shtCalender.Controller.IsCellWriteOnly(
                                                        shtCalender.ActivePosition)))
            If shtCalender.Controller.IsCellWriteOnly(shtCalender.ActivePosition) = True Then
                shtCalender.Controller.SetDBValue(shtCalender.ActivePosition, strValue)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
