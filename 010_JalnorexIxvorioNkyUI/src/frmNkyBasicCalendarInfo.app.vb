Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

''' <summary>
''' The company calendar page (J07): the page set-up, the date helpers of the pay-date boxes, the
''' calendar calculation, and the handlers of its boxes, calendar buttons and calendar sheet.
''' </summary>
Partial Public Class frmNkyBasicCalendarInfo

    ''' <summary>F5 caption while a value that can be written over has the focus.</summary>
    Private Const F5_KEY_TEXT_OVERWRITE As String = "上書切替"

#Region "page set-up"

    ''' <summary>
    ''' Shows the page: the pay categories with a name, the employment-type tabs, the calendar of
    ''' the whole company or of the first employment type (M_NkyBasicInfo.CalenderInputKbn "1"),
    ''' and the pay dates of the first pay category.
    ''' </summary>
    Private Sub InitData()
        m_hasInited = False
        Try
            If m_ParentForm Is Nothing Then
                m_ParentForm = CType(Me.ParentForm, frmNkyBasicInfoEntry)
            End If
            Dim basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow = BasicInfoData.M_NkyBasicInfo(0)

            cboShikyuKbn.Items.Clear()
            For Each row As NkyShikyuKbnData.M_NkyShikyuKbnRow In _
                m_ParentForm.NkyBasicInfoResultData.NkyShikyuKbnData.M_NkyShikyuKbn.Select("TRIM(ISNULL(ShikyuKbnName,'')) <> ''", "ShikyuKbnID")
                Dim item As New GrapeCity.Win.Input.ComboItem()
                item.Content = row.ShikyuKbnName
                item.Value = row.ShikyuKbnID
                cboShikyuKbn.Items.Add(item)
            Next

            SetTabPageVisible()

            Dim byKoyouKbn As Boolean = "1".Equals(NullReplace.NStr(basicInfo.NCalenderInputKbn))
            optKoyouKbn.Checked = byKoyouKbn
            optZensha.Checked = Not byKoyouKbn
            mstKoyouKbn.Visible = byKoyouKbn
            btnDateTimeCopy.Visible = byKoyouKbn
            If byKoyouKbn Then
                SetKoyouKbnData()
            Else
                SetZenshaData()
            End If

            ' The selection handler fills the date boxes of the chosen category.
            If cboShikyuKbn.Items.Count > 0 Then
                cboShikyuKbn.SelectedIndex = -1
                cboShikyuKbn.SelectedIndex = 0
            End If

            m_NoInputShikyuKbnID = m_ParentForm.GetNoInputShikyubiShikyuKbnID()
            If m_shikyuKbnID IsNot Nothing Then
                CheckCurrentInputShikyubi()
            End If
        Finally
            m_hasInited = True
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the page's input in the screen's data (before the page is left and when the screen
    ''' closes): the input choice, the calendar shown (of the whole company or of the employment
    ''' type of the tab) and the pay dates of the pay category shown.
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean
        BasicInfoData.M_NkyBasicInfo(0).CalenderInputKbn = If(optKoyouKbn.Checked, "1", "0")
        If optKoyouKbn.Checked Then
            GetKoyouKbnData()
        Else
            GetZenshaData()
        End If
        ' the category's selection handler writes its dates back before it shows them again
        If m_shikyuKbnID IsNot Nothing Then
            cboShikyuKbn_SelectedIndexChanged(cboShikyuKbn, EventArgs.Empty)
        End If
        Return True
    End Function

#End Region

#Region "date helpers"

    ''' <summary>
    ''' The pay date of a month box and a day box in the business year of the client, or DBNull
    ''' when either is empty. A day past the month's end becomes the last day of that month.
    ''' </summary>
    Private Function MakeDate(ByVal month As Object, ByVal day As Object) As Object
        Dim m As Integer = NullReplace.NInt(month)
        Dim d As Integer = NullReplace.NInt(day)
        If m < 1 OrElse m > 12 OrElse d < 1 Then
            Return DBNull.Value
        End If
        Dim year As Integer = UserContext.Komonsaki.FromJigyoNendo.Year
        If Date.DaysInMonth(year, m) < d Then
            d = Date.DaysInMonth(year, m)
        End If
        Return New Date(year, m, d)
    End Function

    ''' <summary>The month of a stored date, or DBNull when there is none.</summary>
    Private Function GetMonth(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then
            Return DBNull.Value
        End If
        Return CDate(value).Month
    End Function

    ''' <summary>The day of a stored date, or DBNull when there is none.</summary>
    Private Function GetDay(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then
            Return DBNull.Value
        End If
        Return CDate(value).Day
    End Function

#End Region

#Region "calendar calculation"

    ''' <summary>
    ''' Calculates the calendar sheet: the base days of each month from the closing day and the
    ''' pay type, the working days or the holidays (whichever is not entered, by the input type),
    ''' the working hours from the daily hours, and the monthly averages. A cell or a box whose
    ''' value was written over keeps it.
    ''' </summary>
    Private Sub CalcCalender()
        Dim basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow = BasicInfoData.M_NkyBasicInfo(0)
        Dim jigyoNendo As Integer = UserContext.Komonsaki.FromJigyoNendo.Year
        Dim months(11) As Integer
        For i As Integer = 0 To 11
            months(i) = i + 1
        Next

        Dim kisan() As Integer = KisanNishuKeisanLogic(jigyoNendo, NullReplace.NInt(basicInfo.NKyuyoShimebi), NullReplace.NStr(basicInfo.NKyuyoShiharaiKbn), months)
        If kisan Is Nothing Then
            Exit Sub
        End If

        Dim roudouNissu(11) As Integer
        Dim roudouJikan(11) As Integer
        Dim kyujitsu(11) As Integer
        For i As Integer = 0 To 11
            Dim kisanCell As New Position(CalenderColumn.KisanDay, i)
            If shtCalender.Controller.IsCellWriteOnly(kisanCell) Then
                kisan(i) = NullReplace.NInt(shtCalender.Controller.GetDBValue(kisanCell))
            Else
                shtCalender.Controller.SetDBValue(kisanCell, kisan(i))
            End If
            roudouNissu(i) = NullReplace.NInt(shtCalender.Controller.GetDBValue(New Position(CalenderColumn.ShoteiRoudouDay, i)))
            kyujitsu(i) = NullReplace.NInt(shtCalender.Controller.GetDBValue(New Position(CalenderColumn.ShoteiKyujitsuDay, i)))
        Next

        Dim inputKbn As String = If(optJikanKbn1.Checked, "0", "1")
        Dim result As ShoteiRoudouKeisanKeka = ShoteiRoudouJikanKeisanLogic(jigyoNendo, NullReplace.NStr(basicInfo.NJikanKbn), inputKbn, _
            NullReplace.NDec(txtShoteiRoudouTime.DBValue), months, kisan, roudouNissu, roudouJikan, kyujitsu)
        If result Is Nothing Then
            Exit Sub
        End If

        For i As Integer = 0 To 11
            shtCalender.Controller.SetDBValue(New Position(CalenderColumn.ShoteiRoudouDay, i), result.ShoteiRoudouNissu(i))
            shtCalender.Controller.SetDBValue(New Position(CalenderColumn.ShoteiKyujitsuDay, i), result.Shoteikyuuzitusu(i))
            Dim jikanCell As New Position(CalenderColumn.ShoteiRoudouTime, i)
            If Not shtCalender.Controller.IsCellWriteOnly(jikanCell) Then
                shtCalender.Controller.SetDBValue(jikanCell, result.ShoteiRoudouJikan(i))
            End If
        Next
        If Not txtShoteiRoudouDayCount.IsOverWrite Then
            txtShoteiRoudouDayCount.DBValue = result.TsukiShoteiRoudouNissu
        End If
        If Not txtShoteiRoudouTimeCount.IsOverWrite Then
            txtShoteiRoudouTimeCount.DBValue = result.TsukiShoteiRoudouJikan
        End If
    End Sub

    ''' <summary>Shows the overwrite switch on F5 while a value that can be written over has the focus.</summary>
    Private Sub SetOverWriteKey(ByVal enabled As Boolean)
        If m_ParentForm Is Nothing Then
            Exit Sub
        End If
        m_ParentForm.UclBaseFunctionControl.F5KeyText = If(enabled, F5_KEY_TEXT_OVERWRITE, String.Empty)
        m_ParentForm.UclBaseFunctionControl.F5Enabled = enabled
    End Sub

#End Region

#Region "events"

    ''' <summary>
    ''' A calendar button that gets the focus opens on the date of its boxes: a salary row on its
    ''' own month (day 1) when empty, a bonus row on today when empty.
    ''' </summary>
    Private Sub btnCalendar_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles _
        btnCalendar1.GotFocus, btnCalendar2.GotFocus, btnCalendar3.GotFocus, btnCalendar4.GotFocus, _
        btnCalendar5.GotFocus, btnCalendar6.GotFocus, btnCalendar7.GotFocus, btnCalendar8.GotFocus, _
        btnCalendar9.GotFocus, btnCalendar10.GotFocus, btnCalendar11.GotFocus, btnCalendar12.GotFocus, _
        btnCalendar13.GotFocus, btnCalendar14.GotFocus, btnCalendar15.GotFocus, btnCalendar16.GotFocus, _
        btnCalendar17.GotFocus
        Try
            For idx As Integer = 0 To 16
                If sender Is m_btnCalendar(idx) Then
                    Dim month, day As Integer
                    If idx < 12 Then
                        month = NullReplace.NInt(m_txtKyuyoShikyubiMonth(idx).DBValue)
                        day = NullReplace.NInt(m_txtKyuyoShikyubiDay(idx).DBValue)
                        If month = 0 Then month = idx + 1
                        If day = 0 Then day = 1
                    Else
                        month = NullReplace.NInt(m_txtShoyoShikyubiMonth(idx - 12).DBValue)
                        day = NullReplace.NInt(m_txtShoyoShikyubiDay(idx - 12).DBValue)
                        If month = 0 Then month = Date.Now.Month
                        If day = 0 Then day = Date.Now.Day
                    End If
                    m_isHenkou = True
                    Try
                        m_btnCalendar(idx).DBValue = MakeDate(month, day)
                    Finally
                        m_isHenkou = False
                    End Try
                    Exit For
                End If
            Next
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>A date chosen on a calendar button goes into the month and day boxes of its row.</summary>
    Private Sub btnCalendar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        btnCalendar1.ValueChanged, btnCalendar2.ValueChanged, btnCalendar3.ValueChanged, btnCalendar4.ValueChanged, _
        btnCalendar5.ValueChanged, btnCalendar6.ValueChanged, btnCalendar7.ValueChanged, btnCalendar8.ValueChanged, _
        btnCalendar9.ValueChanged, btnCalendar10.ValueChanged, btnCalendar11.ValueChanged, btnCalendar12.ValueChanged, _
        btnCalendar13.ValueChanged, btnCalendar14.ValueChanged, btnCalendar15.ValueChanged, btnCalendar16.ValueChanged, _
        btnCalendar17.ValueChanged
        ' The value set on GotFocus is only the starting point of the picker.
        If m_isHenkou OrElse Not m_hasInited Then
            Exit Sub
        End If
        Dim calendar As JalnorexDateTimeEditor = TryCast(sender, JalnorexDateTimeEditor)
        If calendar Is Nothing OrElse calendar.DBValue Is Nothing OrElse IsDBNull(calendar.DBValue) Then
            Exit Sub
        End If
        btnCalendar_Click(sender, e)
    End Sub

    ''' <summary>A pay-date box that is left updates the caution of the categories without dates.</summary>
    Private Sub txtShikyubi_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles _
        txtKyuyoShikyubiDay1.Leave, txtKyuyoShikyubiDay2.Leave, txtKyuyoShikyubiDay3.Leave, txtKyuyoShikyubiDay4.Leave, _
        txtKyuyoShikyubiDay5.Leave, txtKyuyoShikyubiDay6.Leave, txtKyuyoShikyubiDay7.Leave, txtKyuyoShikyubiDay8.Leave, _
        txtKyuyoShikyubiDay9.Leave, txtKyuyoShikyubiDay10.Leave, txtKyuyoShikyubiDay11.Leave, txtKyuyoShikyubiDay12.Leave, _
        txtKyuyoShikyubiMonth1.Leave, txtKyuyoShikyubiMonth2.Leave, txtKyuyoShikyubiMonth3.Leave, txtKyuyoShikyubiMonth4.Leave, _
        txtKyuyoShikyubiMonth5.Leave, txtKyuyoShikyubiMonth6.Leave, txtKyuyoShikyubiMonth7.Leave, txtKyuyoShikyubiMonth8.Leave, _
        txtKyuyoShikyubiMonth9.Leave, txtKyuyoShikyubiMonth10.Leave, txtKyuyoShikyubiMonth11.Leave, txtKyuyoShikyubiMonth12.Leave, _
        txtShoyoShikyubiDay1.Leave, txtShoyoShikyubiDay2.Leave, txtShoyoShikyubiDay3.Leave, txtShoyoShikyubiDay4.Leave, _
        txtShoyoShikyubiDay5.Leave, _
        txtShoyoShikyubiMonth1.Leave, txtShoyoShikyubiMonth2.Leave, txtShoyoShikyubiMonth3.Leave, txtShoyoShikyubiMonth4.Leave, _
        txtShoyoShikyubiMonth5.Leave
        Try
            If Not m_hasInited OrElse m_shikyuKbnID Is Nothing Then
                Exit Sub
            End If
            CheckCurrentInputShikyubi()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>The monthly averages can be written over with F5 while they have the focus.</summary>
    Private Sub txtShoteiRoudouCount_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
        txtShoteiRoudouDayCount.Enter, txtShoteiRoudouTimeCount.Enter
        Try
            SetOverWriteKey(True)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Leaving a monthly average takes the F5 switch away and recalculates the calendar.</summary>
    Private Sub txtShoteiRoudouCount_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles _
        txtShoteiRoudouDayCount.Leave, txtShoteiRoudouTimeCount.Leave
        Try
            SetOverWriteKey(False)
            If m_hasInited Then
                CalcCalender()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>New daily working hours give new monthly working hours.</summary>
    Private Sub txtShoteiRoudouTime_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtShoteiRoudouTime.ValueChanged
        Try
            If m_hasInited Then
                CalcCalender()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Base days and working hours (columns 0 and 2) can be written over with F5 while edited.</summary>
    Private Sub shtCalender_EnterEdit(ByVal sender As Object, ByVal e As EnterEditEventArgs) Handles shtCalender.EnterEdit
        Try
            Dim column As Integer = shtCalender.ActivePosition.Column
            SetOverWriteKey(column = CalenderColumn.KisanDay OrElse column = CalenderColumn.ShoteiRoudouTime)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>An edited calendar cell recalculates the calendar.</summary>
    Private Sub shtCalender_LeaveEdit(ByVal sender As Object, ByVal e As LeaveEditEventArgs) Handles shtCalender.LeaveEdit
        Try
            If m_hasInited Then
                CalcCalender()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Leaving a cell takes the F5 switch away.</summary>
    Private Sub shtCalender_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles shtCalender.LeaveCell
        Try
            SetOverWriteKey(False)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Delete empties the selected calendar cells.</summary>
    Private Sub shtCalender_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles shtCalender.KeyDown
        Try
            NkyCommon.SheetDeleteKeyDown(shtCalender, e)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>A cell switched between its calculated and a written value recalculates the calendar.</summary>
    Private Sub shtCalender_OverWriteCheckedChanged(ByVal position As Position) Handles shtCalender.OverWriteCheckedChanged
        Try
            If m_hasInited Then
                CalcCalender()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
