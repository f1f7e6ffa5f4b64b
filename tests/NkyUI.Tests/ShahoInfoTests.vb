Imports System.Reflection

''' <summary>
''' J52 社会保険算定情報登録・訂正 (frmShahoInfo), as its screen runs it.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class ShahoInfoTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' A start month whose month the calendar of the year holds no row for shows no day count,
    ''' not the count of the month chosen before.
    ''' </summary>
    <Fact>
    Public Sub StartMonthWithoutCalendarRowShowsNoDayCount()
        Using form As FormBase = FormController.Instance.CreateForm("frmShahoInfo")
            Dim ctx As New UserContextData()
            ctx.Komonsaki = New KomonsakiSelectData()
            ctx.Komonsaki.FromJigyoNendo = New Date(2026, 1, 1)
            form.UserContext = ctx
            Dim calendar As New Jalnorex.Ixvorio.Nky.Data.NkyCalenderData()
            Dim rows As DataTable = calendar.Tables("M_NkyCalender")
            Dim april As DataRow = rows.NewRow()
            april("Tsuki") = 4 : april("KisanNissu") = 30
            rows.Rows.Add(april)
            form.GetType().GetField("m_NkyCalender", Members).SetValue(form, calendar)
            form.GetType().GetField("m_PrevNkyCalender", Members).SetValue(form, New Jalnorex.Ixvorio.Nky.Data.NkyCalenderData())
            Dim combo As JalnorexComboEditor = DirectCast(form.GetType().GetProperty("cboSanteiKaisiGetu", Members).GetValue(form, Nothing), JalnorexComboEditor)
            combo.Items.Add(Nothing, "令和 8年 4月", "202604")
            combo.Items.Add(Nothing, "令和 8年 5月", "202605")
            Dim days As Control = DirectCast(form.GetType().GetProperty("txtKisoNisu1Hi", Members).GetValue(form, Nothing), Control)
            combo.SelectedIndex = 0
            Assert.Equal("30", days.Text)

            combo.SelectedIndex = 1

            Assert.Equal(String.Empty, days.Text)
        End Using
    End Sub

End Class
