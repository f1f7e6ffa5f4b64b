Imports GrapeCity.Win.Input

''' <summary>The InputMan stand-in's drop-down calendar, as the date fields of 会社情報 (給与支給日, 基準日) use it.</summary>
Public Class DateCalendarTests

    <Fact>
    Public Sub CalendarGivesTheKeysBackWhenClosedByEscapeOrADateIsChosen()
        ' the focus left on the hidden calendar takes the keys, and no field gets them
        Dim capture = GetType(Application).GetField("keyboard_capture", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
        Using f As New Form(), d As New [Date]()
            f.Controls.Add(d)
            f.Show()
            CType(d.Controls(0), Button).PerformClick()
            CType(capture.GetValue(Nothing), ToolStripDropDown).Close(ToolStripDropDownCloseReason.Keyboard)
            Assert.True(d.Focused)
            CType(d.Controls(0), Button).PerformClick()
            Dim cal = CType(CType(capture.GetValue(Nothing), ToolStripDropDown).Items(0), ToolStripControlHost).Control
            Dim day As New DateRangeEventArgs(#1/25/2026#, #1/25/2026#)
            GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(cal, {day})
            Assert.Equal(#1/25/2026#, d.Value.Value)
            Assert.True(d.Focused)
        End Using
    End Sub

End Class
