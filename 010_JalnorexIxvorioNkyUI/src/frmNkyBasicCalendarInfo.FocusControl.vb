' Code for one form that copies edited values from its controls into dataset rows, routes keyboard
' focus between its input controls and the calendar sheet, and checks the pay-date inputs to show
' or hide a warning. GetZenshaData and GetKoyouKbnData do the same transfer, but into different
' tables: the basic-info row and the first employment-category row. Both read the same four-column
' calendar sheet, one sheet row per month. The focus handlers work as pairs of forward and
' backward routes around btnDateTimeCopy, which is skipped while hidden. CheckCurrentInputShikyubi
' reads the form fields m_NoInputShikyuKbnID and m_shikyuKbnID and passes its outcome to
' SetShikyubiCaution.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyBasicCalendarInfo
    Inherits frmNkyTreePageBase

#Region "宣言部"

#End Region

#Region "列挙体"
    ''' <summary>
    ''' Values are the sheet's column indexes 0 to 3; they are passed as the first, column, argument
    ''' of Position.
    ''' </summary>
    Private Enum CalenderColumn
        KisanDay
        ShoteiRoudouDay
        ShoteiRoudouTime
        ShoteiKyujitsuDay
    End Enum
#End Region

#Region "メソッド"

#Region "データセットへ値を設定"

    ''' <summary>
    ''' Writes into row 0 of M_NkyBasicInfo, so that table must already hold a row before this is
    ''' called.
    ''' </summary>
    Private Sub GetZenshaData()

        Dim row As NkyBasicInfoData.M_NkyBasicInfoRow = BasicInfoData.M_NkyBasicInfo(0)
        row.NNichiShoteiRoudouJikan = txtShoteiRoudouTime.DBValue
        'ラジオボタンチェック
        '00 実時間、01 月換算
        If optJikanKbn1.Checked Then
            ' Any state other than optJikanKbn1 checked stores "1", so the stored value is never
            ' left unchanged here.
            row.NShoteiRoudouInputKbn = "0"
        Else
            row.NShoteiRoudouInputKbn = "1"
        End If

        '総合情報（基本）
        row.NTsukiShoteiRoudouNissu = txtShoteiRoudouDayCount.DBValue
        ' The Kbn fields record whether the user overwrote the value, not the value itself.
        row.NTsukiShoteiRoudouNissuKbn = txtShoteiRoudouDayCount.IsOverWrite

        row.NTsukiShoteiRoudouJikan = txtShoteiRoudouTimeCount.DBValue
        row.NTsukiShoteiRoudouJikanKbn = txtShoteiRoudouTimeCount.IsOverWrite
        '基本.所定外カレンダーデータ.月毎.XXX　の集約　（在社情報と同じスプレッドのため、在社スプレッドの情報を持ってくる）
        Dim calenderRow As NkyCalenderData.M_NkyCalenderRow
        For Each calenderRow In CalenderData.M_NkyCalender
            ' Only months 1 to 12 are copied, each from sheet row month minus one; e.g. NTsuki 4
            ' reads row 3, while a row with 0 or 13 keeps its old values.
            If NullReplace.NInt(calenderRow.NTsuki) > 0 And NullReplace.NInt(calenderRow.NTsuki) < 13 Then
                calenderRow.NKisanNissu = shtCalender.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(CalenderColumn.KisanDay, NullReplace.NInt(calenderRow.NTsuki) - 1))
                ' Only the KisanDay and ShoteiRoudouTime columns have an overwrite flag; the
                ' written-by-user state comes from IsCellWriteOnly.
                calenderRow.NKisanNissuKbn = shtCalender.Controller.IsCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(CalenderColumn.KisanDay, NullReplace.NInt(calenderRow.NTsuki) - 1))
                calenderRow.NShoteiRoudouNissu = shtCalender.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(CalenderColumn.ShoteiRoudouDay, NullReplace.NInt(calenderRow.NTsuki) - 1))
                calenderRow.NShoteiRoudouJikan = shtCalender.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(CalenderColumn.ShoteiRoudouTime, NullReplace.NInt(calenderRow.NTsuki) - 1))
                calenderRow.NShoteiRoudouJikanKbn = shtCalender.Controller.IsCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(CalenderColumn.ShoteiRoudouTime, NullReplace.NInt(calenderRow.NTsuki) - 1))
                calenderRow.NShoteiKyujitsuNissu = shtCalender.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(CalenderColumn.ShoteiKyujitsuDay, NullReplace.NInt(calenderRow.NTsuki) - 1))
            End If
        Next

    End Sub

    ''' <summary>
    ''' At least one employment-category row must match FilterKoyouKbnID, since index 0 is read
    ''' without a check, and only that first match is updated.
    ''' </summary>
    Private Sub GetKoyouKbnData()
        Dim count As Integer = 0
        Dim AllKoyouKbnRow() As NkyKoyouKbnData.M_NkyKoyouKbnRow = KoyouKbnData.M_NkyKoyouKbn.Select(FilterKoyouKbnID)
        AllKoyouKbnRow(0).NNichiShoteiRoudouJikan = txtShoteiRoudouTime.DBValue
        'ラジオボタンチェック
        '00 実時間、01 月換算
        If optJikanKbn1.Checked Then
            AllKoyouKbnRow(0).ShoteiRoudouInputKbn = "0"
        ElseIf optJikanKbn2.Checked Then
            AllKoyouKbnRow(0).ShoteiRoudouInputKbn = "1"
        End If
        '総合情報（基本）
        AllKoyouKbnRow(0).NTsukiShoteiRoudouNissu = txtShoteiRoudouDayCount.DBValue
        AllKoyouKbnRow(0).TsukiShoteiRoudouNissuKbn = txtShoteiRoudouDayCount.IsOverWrite

        AllKoyouKbnRow(0).NTsukiShoteiRoudouJikan = txtShoteiRoudouTimeCount.DBValue
        AllKoyouKbnRow(0).TsukiShoteiRoudouJikanKbn = txtShoteiRoudouTimeCount.IsOverWrite

        Dim AllKoyouKbnCalenderRow() As NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow = KoyouKbnCalenderData.M_NkyKoyouKbnCalender.Select(FilterKoyouKbnID)
        Dim row As NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow

        ' Calendar rows are matched to sheet rows by their order in the filtered result, not by
        ' month, so the first row returned takes sheet row 0, the second row 1, and so on.
        For Each row In AllKoyouKbnCalenderRow
            row.NKisanNissu = shtCalender.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, count))
            row.KisanNissuKbn = shtCalender.Controller.IsCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(0, count))
            row.NShoteiRoudouNissu = shtCalender.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, count))
            row.NShoteiRoudouJikan = shtCalender.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, count))
            row.ShoteiRoudouJikanKbn = shtCalender.Controller.IsCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(2, count))
            row.NShoteiKyujitsuNissu = shtCalender.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, count))

            count += 1
        Next

    End Sub

#End Region

#Region "所定休日決定用クラス"
    ''' <summary>
    ''' Each array holds 12 entries, indexes 0 to 11, one per month, beside two month-level totals.
    ''' </summary>
    <ClassVersion("1.0.0")>
    Public Class ShoteiRoudouKeisanKeka
        Public ShoteiRoudouNissu(11) As Integer
        Public Shoteikyuuzitusu(11) As Integer
        Public ShoteiRoudouJikan(11) As Decimal
        Public TsukiShoteiRoudouNissu As Decimal
        Public TsukiShoteiRoudouJikan As Decimal
    End Class
#End Region

#Region "フォーカス制御"
    ''' <summary>
    ''' Tab or Enter on either radio button moves into the calendar sheet, and Tab or Enter on
    ''' mstKoyouKbn moves to the next control; Shift with Tab or Enter on mstKoyouKbn moves back.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim rtn As Boolean
        Dim execFlg As Boolean = False
        Try
            If keyData = Keys.Tab OrElse keyData = Keys.Enter Then
                If Me.ActiveControl Is optJikanKbn1 OrElse Me.ActiveControl Is optJikanKbn2 Then
                    'フォーカスを移動する
                    shtCalender.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
                    Me.ActiveControl = shtCalender
                    execFlg = True
                ElseIf Me.ActiveControl Is mstKoyouKbn Then
                    ''フォーカスを入力区分画面へ移動
                    Me.SelectNextControl(mstKoyouKbn, True, True, True, True)
                    execFlg = True
                End If
            ElseIf keyData = Keys.Shift + Keys.Tab OrElse keyData = Keys.Shift + Keys.Enter Then
                If Me.ActiveControl Is mstKoyouKbn Then
                    '一つ前のデータへ移動
                    Me.SelectNextControl(mstKoyouKbn, False, True, True, True)
                    execFlg = True
                End If
            End If

            ' Returning True marks the key as handled so the base class does not move focus a
            ' second time.
            If Not execFlg Then
                rtn = MyBase.ProcessDialogKey(keyData)
            Else
                rtn = True
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
        Return rtn
    End Function

    Private Sub txtShoteiRoudouDayCount_KeyExit(sender As Object, e As GrapeCity.Win.Input.KeyExitEventArgs) Handles txtShoteiRoudouDayCount.KeyExit
        Try
            If e.Key = GrapeCity.Win.Input.ExitKeys.Tab OrElse e.Key = GrapeCity.Win.Input.ExitKeys.Enter Then
                ' The search starts at the second-to-last column and moves left past hidden
                ' columns; e.g. MaxColumns 5 starts at 3, and if column 3 is hidden the cursor
                ' lands on column 2 in the last row.
                Dim setIndex As Integer = shtCalender.MaxColumns - 2

                Do While shtCalender.Columns(setIndex).Hidden
                    setIndex -= 1
                Loop
                shtCalender.ActivePosition = New GrapeCity.Win.ElTabelle.Position(setIndex, shtCalender.MaxRows - 1)
                Me.ActiveControl = shtCalender
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shift+Enter goes back to the copy button, or to cboShikyuKbn when the button is hidden.
    ''' </summary>
    Private Sub txtShoteiRoudouTimeCount_KeyExit(sender As Object, e As GrapeCity.Win.Input.KeyExitEventArgs) Handles txtShoteiRoudouTimeCount.KeyExit
        Try
            If e.Key = GrapeCity.Win.Input.ExitKeys.ShiftEnter Then
                If btnDateTimeCopy.Visible Then
                    btnDateTimeCopy.Focus()
                Else
                    cboShikyuKbn.Focus()
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Tab from the combo mirrors the backward route above, so the copy button sits between the
    ''' combo and txtShoteiRoudouTimeCount.
    ''' </summary>
    Private Sub cboShikyuKbn_KeyExit(sender As Object, e As GrapeCity.Win.Input.KeyExitEventArgs) Handles cboShikyuKbn.KeyExit
        Try
            If e.Key = GrapeCity.Win.Input.ExitKeys.Tab Then
                If btnDateTimeCopy.Visible Then
                    btnDateTimeCopy.Focus()
                Else
                    txtShoteiRoudouTimeCount.Focus()
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "給与支払日入力チェック"

    Private Sub SetShikyubiCaution(isError As Boolean)
        ' The error is cleared first so that a previous error does not stay shown after valid
        ' input.
        cboShikyuKbn.ClearError()
        If isError Then
            cboShikyuKbn.SetError()
            lblShikyubiCaution.Visible = True
        Else
            lblShikyubiCaution.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' An error is raised if any pay category ID other than the current one is in
    ''' m_NoInputShikyuKbnID. Otherwise the current category needs at least one salary or bonus pay
    ''' date filled in.
    ''' </summary>
    Private Sub CheckCurrentInputShikyubi()
        Dim IsInput, CurrentInput As Boolean
        Dim IsError As Boolean = False

        CurrentInput = False
        IsInput = False
        Dim otherInputIDList As New List(Of Integer)(m_NoInputShikyuKbnID)
        ' Remove drops only the first matching ID; e.g. {3, 5} with current 3 leaves {5}, which is
        ' an error, and {3, 3} with current 3 still leaves {3}.
        otherInputIDList.Remove(Integer.Parse(m_shikyuKbnID))
        If otherInputIDList.Count > 0 Then
            IsError = True
        Else
            CurrentInput = True
        End If

        If CurrentInput Then
            Dim i, j As Integer
            For i = 0 To m_txtKyuyoShikyubiMonth.Length - 1
                ' A pair counts only when both month and day are nonzero; a month alone is not
                ' enough.
                If m_txtKyuyoShikyubiMonth(i).CalculateValue <> 0 AndAlso m_txtKyuyoShikyubiDay(i).CalculateValue <> 0 Then
                    IsInput = True
                    Exit For
                End If
            Next
            If Not IsInput Then
                For j = 0 To m_txtShoyoShikyubiMonth.Length - 1
                    If m_txtShoyoShikyubiMonth(j).CalculateValue <> 0 AndAlso m_txtShoyoShikyubiDay(j).CalculateValue <> 0 Then
                        IsInput = True
                        Exit For
                    End If
                Next
            End If
            ' The bonus dates are read only when no salary pair was found.
            IsError = Not IsInput
        End If

        SetShikyubiCaution(IsError)
    End Sub
#End Region

#End Region

End Class
