' Checks, and keeps in sync, two month/day field pairs: pair 1 and pair 2, chosen by the last
' character of the control name. Each pair is linked to a date editor. The check methods flag bad
' fields, move focus and show one shared input-error message. The calendar handlers copy a picked
' date into the pair, or build the editor's date from the pair. The year for these dates comes
' from the user context's client fiscal-year dates. Load takes basic-info data from the parent
' input form.
Option Explicit On 

Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI.WindowControl
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Communicate
Imports Jalnorex.Ixvorio.Framework.UI.WindowControl.Exception
Imports Jalnorex.Ixvorio.Framework.Library.Excel

Partial Public Class frmNkyShainYukyuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase
    Implements NkyShainInfoInterface


#Region " Windows フォーム デザイナで生成されたコード "

    ' メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    ' Windows フォーム デザイナを使って変更してください。
    ' コード エディタを使って変更しないでください。

#End Region


    '''-----------------------------------------------------------------------------
    ''' <summary>
    ''' 休暇計画年月日チェック(MM/DD)
    ''' </summary>
    ''' <returns>True:エラーあり</returns>
    '''-----------------------------------------------------------------------------
    Private Function MMDDCheck() As Boolean

        ' Returns True when there is an error, the opposite of ChkYobi. A value of 0 means blank,
        ' because NInt turns an empty value into 0. Every failing check calls Focus, so focus ends
        ' on the last field flagged, in the order month1, day1, month2, day2.
        Dim hasError As Boolean = False

        'フォーカス設定用に先行でエラークリア
        txtYuukyuKijunMonth1.ClearError()
        txtYuukyuKijunDay1.ClearError()
        txtYuukyuKijunMonth2.ClearError()
        txtYuukyuKijunDay2.ClearError()

        ' A month without a day flags the day. A day without a month flags the month. Only when
        ' both are non-zero is the real date checked.
        If NInt(txtYuukyuKijunMonth1.DBValue) <> 0 AndAlso _
            NInt(txtYuukyuKijunDay1.DBValue) = 0 Then
            txtYuukyuKijunDay1.SetError()
            txtYuukyuKijunDay1.Focus()
            hasError = True
        End If

        If NInt(txtYuukyuKijunDay1.DBValue) <> 0 AndAlso _
            NInt(txtYuukyuKijunMonth1.DBValue) = 0 Then
            txtYuukyuKijunMonth1.SetError()
            txtYuukyuKijunMonth1.Focus()
            hasError = True
        End If

        If NInt(txtYuukyuKijunDay1.DBValue) <> 0 AndAlso _
            NInt(txtYuukyuKijunMonth1.DBValue) <> 0 Then
            ' The date is checked against the year of FromBasicJigyoNendo. For example, 2/29
            ' passes only when that year is a leap year. An invalid date always flags the day
            ' field, even when the month is 13.
            If Not NkyCommon.IsExistsDate(DirectCast(UserContext, UserContextData).Komonsaki.FromBasicJigyoNendo.Year, _
                    NInt(txtYuukyuKijunMonth1.DBValue), _
                    NInt(txtYuukyuKijunDay1.DBValue)) Then
                txtYuukyuKijunDay1.SetError()
                txtYuukyuKijunDay1.Focus()
                hasError = True
            End If
        End If

        If NInt(txtYuukyuKijunMonth2.DBValue) <> 0 AndAlso _
            NInt(txtYuukyuKijunDay2.DBValue) = 0 Then
            txtYuukyuKijunDay2.SetError()
            txtYuukyuKijunDay2.Focus()
            hasError = True
        End If

        If NInt(txtYuukyuKijunDay2.DBValue) <> 0 AndAlso _
            NInt(txtYuukyuKijunMonth2.DBValue) = 0 Then
            txtYuukyuKijunMonth2.SetError()
            txtYuukyuKijunMonth2.Focus()
            hasError = True
        End If

        If NInt(txtYuukyuKijunDay2.DBValue) <> 0 AndAlso _
            NInt(txtYuukyuKijunMonth2.DBValue) <> 0 Then
            If Not NkyCommon.IsExistsDate(DirectCast(UserContext, UserContextData).Komonsaki.FromBasicJigyoNendo.Year, _
                    NInt(txtYuukyuKijunMonth2.DBValue), _
                    NInt(txtYuukyuKijunDay2.DBValue)) Then
                txtYuukyuKijunDay2.SetError()
                txtYuukyuKijunDay2.Focus()
                hasError = True
            End If
        End If

        ' Several fields can be flagged, but the message is shown only once.
        If hasError Then
            Jalnorex.Ixvorio.Framework.UI.UIUtil.ShowMessage(CType(Me.UserContext, UserContextData), "Nky_Err_ShikyuDateInput", "", "", "", "", "", "")
            Return True
        End If

        Return False
    End Function

    '''-----------------------------------------------------------------------------
    ''' <summary>
    ''' 年月日の空白入力を整合性チェックする
    ''' </summary>
    ''' <returns>入力が妥当であればTrue、問題があればエラー表示後False</returns>
    '''-----------------------------------------------------------------------------
    Private Function ChkYobi(ByVal txtMonth As JalnorexResultNumericEditor, _
                             ByVal txtDay As JalnorexResultNumericEditor) As Boolean

        ' Unlike MMDDCheck, this tests for blanks on the trimmed string, so a typed 0 counts as
        ' filled and goes on to the date check. Both blank is valid. When only one field is
        ' filled, the other is flagged and False is returned.
        If String.Empty.Equals(NStr(txtMonth.DBValue).TrimEnd()) AndAlso String.Empty.Equals(NStr(txtDay.DBValue).TrimEnd()) Then
            Return True
        ElseIf Not String.Empty.Equals(NStr(txtMonth.DBValue).TrimEnd()) AndAlso String.Empty.Equals(NStr(txtDay.DBValue).TrimEnd()) Then
            UIUtil.ShowMessage(CType(Me.UserContext, UserContextData), "Nky_Err_ShikyuDateInput", "", "", "", "", "", "")
            txtDay.SetError()
            txtDay.Focus()
            Return False
        ElseIf Not String.Empty.Equals(NStr(txtDay.DBValue).TrimEnd()) AndAlso String.Empty.Equals(NStr(txtMonth.DBValue).TrimEnd()) Then
            UIUtil.ShowMessage(CType(Me.UserContext, UserContextData), "Nky_Err_ShikyuDateInput", "", "", "", "", "", "")
            txtMonth.SetError()
            txtMonth.Focus()
            Return False
        End If

        '月日の妥当チェック
        Dim month As Integer = NInt(txtMonth.DBValue)
        Dim day As Integer = NInt(txtDay.DBValue)
        ' The year is the first four characters of FromJigyoNendo once slashes are removed. For
        ' example, "2024/04/01" becomes "20240401" and then 2024. This is a different source from
        ' the FromBasicJigyoNendo year that MMDDCheck and the calendar handlers use.
        Dim year As Integer = NInt(NStr(CType(Me.UserContext, UserContextData).Komonsaki.FromJigyoNendo).Replace("/", String.Empty).Substring(0, 4))
        If Not NkyCommon.IsExistsDate(year, month, day) Then
            UIUtil.ShowMessage(CType(Me.UserContext, UserContextData), "Nky_Err_ShikyuDateInput", "", "", "", "", "", "")
            ' 月にエラーが生じている場合
            If month < 1 OrElse month > 12 Then
                txtMonth.Focus()
                txtMonth.SetError()
            Else
                txtDay.Focus()
                txtDay.SetError()
            End If
            Return False
        End If

        Return True
    End Function

    '''-----------------------------------------------------------------------------
    ''' <summary>
    ''' カレンダークリック時のイベント制御します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    '''-----------------------------------------------------------------------------
    Private Sub btnCalendar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYuukyuKijunDate1.ValueChanged, btnYuukyuKijunDate1.Click, btnYuukyuKijunDate2.ValueChanged, btnYuukyuKijunDate2.Click

        Try

            ' This one handler serves both editors, for Click and for ValueChanged. The last
            ' character of the editor's name picks the field pair. For example,
            ' btnYuukyuKijunDate2 targets txtYuukyuKijunMonth2 and txtYuukyuKijunDay2.
            Dim btnCalendar As JalnorexDateTimeEditor = DirectCast(sender, JalnorexDateTimeEditor)
            Dim month, day As Control
            ' Controls.Item looks only at this form's direct children and returns Nothing when the
            ' name is not found. In that case the handler does nothing.
            month = Controls.Item("txtYuukyuKijunMonth" & Strings.Right(btnCalendar.Name, 1))
            day = Controls.Item("txtYuukyuKijunDay" & Strings.Right(btnCalendar.Name, 1))

            If month IsNot Nothing AndAlso _
                day IsNot Nothing AndAlso _
                btnCalendar.Value IsNot Nothing Then

                ' Set 1 fields are JalnorexResultNumericEditor and set 2 fields are
                ' JalnorexNumericEditor, so the cast must follow the suffix. A mismatched cast
                ' throws, and the Catch below shows the error.
                If Strings.Right(btnCalendar.Name, 1).Equals("1") Then
                    ' Only the month and day of the picked date are copied. Its year is dropped.
                    CType(month, JalnorexResultNumericEditor).DBValue = btnCalendar.Value.Month
                    CType(day, JalnorexResultNumericEditor).DBValue = btnCalendar.Value.Day
                Else
                    CType(month, JalnorexNumericEditor).DBValue = btnCalendar.Value.Month
                    CType(day, JalnorexNumericEditor).DBValue = btnCalendar.Value.Day
                End If

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '''---------------------------------------------------------------------------
    ''' <summary>
    ''' カレンダーGotFocus時，カレンダーの値に応じて
    '''年月日TextBoxにフォーカス移動するメソッド
    ''' </summary>
    ''' <param name="sender">イベントの発生元オブジェクト</param>
    ''' <param name="e">発生したイベント</param>
    '''---------------------------------------------------------------------------  
    Private Sub btnCalendar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYuukyuKijunDate1.GotFocus, btnYuukyuKijunDate2.GotFocus
        Try
            ' When an editor gains focus, its value is rebuilt from the current field pair, so the
            ' calendar opens on what was typed.
            Dim calendar As JalnorexDateTimeEditor = DirectCast(sender, JalnorexDateTimeEditor)
            Dim month, day As Control
            month = Controls.Item("txtYuukyuKijunMonth" & Strings.Right(calendar.Name, 1))
            day = Controls.Item("txtYuukyuKijunDay" & Strings.Right(calendar.Name, 1))

            If month IsNot Nothing AndAlso _
                day IsNot Nothing Then

                ' If either field is empty, the editor is cleared to DBNull.
                If month.Text.Equals("") OrElse day.Text.Equals("") Then
                    calendar.DBValue = DBNull.Value
                Else
                    'カレンダーに合うように日の値を修正
                    Dim days As Integer = DateTime.DaysInMonth(DirectCast(UserContext, UserContextData).Komonsaki.FromBasicJigyoNendo.Year, CType(month.Text, Integer))

                    ' An overlong day is clamped to the month's length in the base fiscal year.
                    ' For example, with year 2023 and month 2, a day of 31 becomes 28 and is
                    ' written back to the day field. Non-numeric text, or a month outside 1..12,
                    ' throws here, and the Catch shows the error.
                    If days < CType(day.Text, Integer) Then

                        day.Text = days

                    End If
                    ' The text is built as year/month/day, for example "2023/2/28", and parsed
                    ' with CDate. This relies on the clamped day written just above.
                    calendar.DBValue = CDate(DirectCast(UserContext, UserContextData).Komonsaki.FromBasicJigyoNendo.Year.ToString() & "/" & month.Text & "/" & day.Text)

                End If

            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '''-----------------------------------------------------------------------------
    ''' <summary>
    ''' フォームのLoadイベントハンドラー
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    '''-----------------------------------------------------------------------------
    Private Sub frmNkyShainYukyuInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '親フォームの抽出データを変数に格納
        Dim parentFrm As frmNkyShainInfoInput
        ' The parent must be a frmNkyShainInfoInput. Any other form type makes DirectCast throw
        ' here. If there is no parent form, the next line fails on Nothing.
        parentFrm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        Me.basicInfoData = parentFrm.NkyShainInfoInputData.NkyBasicInfoData
    End Sub
End Class
