Imports System.Reflection

''' <summary>
''' Jobs of menu page 04 (社会保険・労働保険・賃上げ促進税制) and of the menu header, as their screens run them.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class Page04Tests

    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Function Ctl(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Members).GetValue(form, Nothing), T)
    End Function

    Private Shared Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Members).SetValue(target, value)
    End Sub

    ''' <summary>
    ''' J52 社会保険算定情報登録・訂正: choosing the start month (its YYYYMM key given as the item's
    ''' third value) fills the three base-day months.
    ''' </summary>
    <Fact>
    Public Sub ShahoInfoStartMonthFillsTheBaseDayMonths()
        Using form As FormBase = FormController.Instance.CreateForm("frmShahoInfo")
            Dim ctx As New UserContextData()
            ctx.Komonsaki = New KomonsakiSelectData()
            ctx.Komonsaki.FromJigyoNendo = New Date(2026, 1, 1)
            form.UserContext = ctx
            SetField(form, "m_NkyCalender", New Jalnorex.Ixvorio.Nky.Data.NkyCalenderData())
            SetField(form, "m_PrevNkyCalender", New Jalnorex.Ixvorio.Nky.Data.NkyCalenderData())
            Dim combo As JalnorexComboEditor = Ctl(Of JalnorexComboEditor)(form, "cboSanteiKaisiGetu")
            combo.Items.Add(Nothing, "令和 8年 4月", "202604")

            combo.SelectedIndex = combo.Items.Count - 1

            Assert.Equal("4", Ctl(Of Control)(form, "txtKisoNisu1Getu").Text)
            Assert.Equal("6", Ctl(Of Control)(form, "txtKisoNisu3Getu").Text)
        End Using
    End Sub

    ''' <summary>
    ''' J52 社会保険算定情報登録・訂正: F8 (a new calculation) opens the revision screen, which takes
    ''' the raise/cut list of its employees' second rows from its sheet's layout and computes.
    ''' </summary>
    <Fact>
    Public Sub ShahoInfoF8OpensTheRevisionWithItsRaiseList()
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmShahoInfo",
                Sub(screen)
                    Page01Tests.PressKey(screen, Keys.F8)
                    Dim revision As Form = Application.OpenForms.Cast(Of Form)().First(Function(f) f.Name = "frmShahoRevision")
                    Dim editor As GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor = CType(revision.GetType().GetField("shoKoKyuEditor", Members).GetValue(revision), GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor)
                    Assert.Equal({"", "昇給", "降給"}, editor.Items.ToArray())
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' J57 労働保険算定表入力・出力: the table has its twelve months, three bonus rows and the total
    ''' row over its seventeen columns (the bare grid held ten rows and five columns, so the total
    ''' and the insured columns were lost).
    ''' </summary>
    <Fact>
    Public Sub RodoHokenTableHasItsTotalRowAndColumns()
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmNkyRodoHokenInput",
                Sub(screen)
                    Dim sheet As Sheet = screen.Controls.Find("shtRodoHokenSantei", True).OfType(Of Sheet)().First()
                    Assert.Equal("合計", sheet(0, 15).Text)
                    Assert.Equal(17, sheet.MaxColumns)
                End Sub)
        End Using
    End Sub

End Class

''' <summary>
''' Page 00 ユーザ設定メニュー of the menu of the seeded client: a button chosen for it opens the
''' screen of the page button it copies.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class Page04UserMenuTests

    <Fact>
    Public Sub UserMenuButtonOpensTheScreenOfTheButtonItCopies()
        Using con As New Data.SqlClient.SqlConnection(Configuration.ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString), _
              cmd As New Data.SqlClient.SqlCommand("INSERT INTO M_NkyUserSetteiMenu (JimushoID, MenuNumber, StartYmd, EndYmd, SelectMenuNumber, MenuID) " & _
                                                   "VALUES (@JimushoID, 31, '00000000', '99999999', '431', @MenuID)", con)
            cmd.Parameters.AddWithValue("@JimushoID", "Jalnorex00")
            cmd.Parameters.AddWithValue("@MenuID", "mnuShahoInfo")
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Dim ctx As UserContextData = NkyStart.CreateUserContext("Jalnorex00", "admin", "0001")
        Dim menu As MenuBase = NkyStart.OpenMenu(ctx)
        Try
            Dim pageButton As Control = menu.Controls.Find("btnUserCustom", True)(0)
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(pageButton, New Object() {EventArgs.Empty})

            Dim slot As Control = menu.Controls.Find("btnFrmShahoInfo", True)(0)
            Assert.Equal("31 社会保険算定情報登録・訂正", slot.Text)
            Assert.Equal("frmShahoInfo", CStr(slot.Tag))
        Finally
            FormController.Instance.Close(menu)
            menu.Dispose()
        End Try
    End Sub

End Class
