Imports System.Configuration

''' <summary>
''' The start (018): the menu of the client that database/Start holds opens through the
''' FormController with its pages and their buttons; a screen named on the command line opens
''' in its place; the user context takes the user's group from the user's row.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class MenuStartTests

    ''' <summary>
    ''' Depth-first walk: each NKyMenuButton is yielded before those among its own children, so
    ''' buttons nested in panels are found too.
    ''' </summary>
    Private Shared Iterator Function MenuButtons(ByVal parent As Control) As IEnumerable(Of NKyMenuButton)
        For Each child As Control In parent.Controls
            Dim button As NKyMenuButton = TryCast(child, NKyMenuButton)
            If button IsNot Nothing Then
                Yield button
            End If
            For Each inner As NKyMenuButton In MenuButtons(child)
                Yield inner
            Next
        Next
    End Function

    <Fact>
    Public Sub MenuOfTheSeededClientShowsItsPagesButtons()
        ' Office, user and client come from appSettings; a client the database doesn't hold makes
        ' CreateUserContext throw ArgumentException, as the last test shows.
        Dim ctx As UserContextData = NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"), _
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID"))
        ' The name and the year of the first business year come from the client's row in the
        ' seeded database.
        Assert.Equal("株式会社サンプル商事", ctx.Komonsaki.Name)
        Assert.Equal(2026, ctx.Komonsaki.FromJigyoNendo.Year)

        Dim menu As MenuBase = NkyStart.OpenMenu(ctx)
        Try
            Assert.False(menu.IsDisposed)
            Assert.True(menu.Visible)

            ' Page 01 (事前登録) holds the company information button, which opens its screen by name.
            Dim pageButton As Control = menu.Controls.Find("btnJizenToroku", True)(0)
            ' OnClick is invoked directly, as a click on the page button would, and afterwards the
            ' buttons of page 01 carry their screens' class names in Tag.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(pageButton, New Object() {EventArgs.Empty})
            Dim tags As List(Of String) = MenuButtons(menu).Select(Function(b) CStr(b.Tag)).ToList()
            Assert.Contains("frmNkyBasicInfoEntry", tags)
            Assert.Contains("frmNkyShainInfoInput", tags)
        Finally
            ' The finally block closes and disposes the menu even when an assert fails, so it
            ' doesn't stay open for the tests after it.
            FormController.Instance.Close(menu)
            menu.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StartOpensTheNamedScreenForTheUsersContext()
        Dim ctx As UserContextData = NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"), _
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID"))

        ' Nky.exe --form frmNkyDataIkoSelect: データ移行設定, which no menu button opens
        Dim form As FormBase = NkyStart.OpenForm(ctx, "frmNkyDataIkoSelect")
        Try
            Assert.IsType(Of frmNkyDataIkoSelect)(form)
            Assert.True(form.Visible)
            Assert.Same(ctx, form.UserContext)
            ' The named screen takes the place of a menu as the controller's root node.
            Assert.Same(form, FormController.Instance.RootNode.Form)
        Finally
            FormController.Instance.Close(form)
        End Try
    End Sub

    <Fact>
    Public Sub DataIkoYearsAreListedInYearOrder()
        Dim ctx As UserContextData = NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"), _
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID"))
        ' a DATA folder of the old program with one company's years 9 and 10
        Dim data As String = IO.Path.Combine(IO.Path.GetTempPath(), "NkyUI-" & Guid.NewGuid().ToString("N"), "DATA")
        ' Two year folders, 09 and 10, so the year chosen shows that the latest one is picked.
        IO.Directory.CreateDirectory(IO.Path.Combine(data, "D000509"))
        IO.Directory.CreateDirectory(IO.Path.Combine(data, "D000510"))

        Dim form As FormBase = NkyStart.OpenForm(ctx, "frmNkyDataIkoSelect")
        Try
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            DirectCast(form.GetType().GetProperty("txtDataFolder", flags).GetValue(form, Nothing), Control).Text = data
            ' The Leave handler is invoked directly with a Nothing sender; it reads the folder
            ' text and fills the year list.
            form.GetType().GetMethod("txtDataFolder_Leave", flags).Invoke(form, New Object() {Nothing, EventArgs.Empty})
            Dim nendo As JalnorexComboEditor = DirectCast(form.GetType().GetProperty("cboNendo", flags).GetValue(form, Nothing), JalnorexComboEditor)
            ' the latest year is chosen
            Assert.Equal("10", nendo.Value)
        Finally
            FormController.Instance.Close(form)
            ' Deletes the GUID folder with everything in it, even when the assert fails.
            IO.Directory.Delete(IO.Path.GetDirectoryName(data), True)
        End Try
    End Sub

    <Fact>
    Public Sub UserOfGroupOneGetsThatGroupInTheContext()
        ' The collection's fixture rebuilds the database once per run, so this row for the user
        ' "partner" goes into fresh data.
        Using con As New Data.SqlClient.SqlConnection(ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString), _
              cmd As New Data.SqlClient.SqlCommand("INSERT INTO M_FwkUserInfo (JimushoID, UserID, GroupKbn) VALUES (@JimushoID, @UserID, @GroupKbn)", con)
            cmd.Parameters.AddWithValue("@JimushoID", ConfigurationManager.AppSettings("JimushoID"))
            cmd.Parameters.AddWithValue("@UserID", "partner")
            cmd.Parameters.AddWithValue("@GroupKbn", "1")
            con.Open()
            cmd.ExecuteNonQuery()
        End Using

        Dim ctx As UserContextData = NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"), "partner", ConfigurationManager.AppSettings("KomonsakiID"))

        Assert.Equal("1", ctx.User.GroupKbn)
    End Sub

    <Fact>
    Public Sub UnknownClientIsRefused()
        ' "9999" names no client in the seeded data, so CreateUserContext must throw
        ' ArgumentException and not return a context.
        Assert.Throws(Of ArgumentException)(Function() NkyStart.CreateUserContext("Jalnorex00", "admin", "9999"))
    End Sub

End Class
