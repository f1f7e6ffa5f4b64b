''' <summary>
''' J11 給与項目情報登録・訂正: the screen builds its tree and makes the page of every node by its class
''' name, 支給項目情報 (frmNkyKyuyoShikyuInfo) among them.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class KyuyoShikyuInfoTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    <Fact>
    Public Sub EntryScreenMakesAllItsPagesByName()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using form As frmNkyKyuyoInfoEntry = DirectCast(FormController.Instance.CreateForm("frmNkyKyuyoInfoEntry"), frmNkyKyuyoInfoEntry)
            ' the working set that the screen's Load hands to its pages (empty here), then its
            ' tree and pages as Load makes them
            GetType(frmNkyKyuyoInfoEntry).GetField("data", flags).SetValue(form, New Jalnorex.Ixvorio.Nky.Data.NkyKyuyoInfoEntryResultData())
            GetType(frmNkyKyuyoInfoEntry).GetMethod("SetNode", flags).Invoke(form, Nothing)
            form.CreateInstance()

            Assert.Equal(7, form.Pages.Count)
            Assert.Equal("frmNkyKyuyoShikyuInfo", form.Pages(2).GetType().Name)
        End Using
    End Sub

    ''' <summary>
    ''' 単価項目情報 (frmNkyKyuyoTankaInfo): a reserved item whose name is cleared (its message
    ''' closed otherwise than with OK) keeps its attribute code when the page is saved, so it stays
    ''' a reserved row and does not turn into a user row.
    ''' </summary>
    <Fact>
    Public Sub ClearedReservedUnitPriceItemKeepsItsAttributeCode()
        Dim code As String = Nothing
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmNkyKyuyoInfoEntry",
                Sub(screen)
                    DirectCast(screen, TreeInputBase2).TreeControl.Nodes(0).Nodes("frmNkyKyuyoTankaInfo").Selected = True
                    Application.DoEvents()
                    Dim page As frmNkyKyuyoTankaInfo = DirectCast(screen, TreeInputBase2).Pages.OfType(Of frmNkyKyuyoTankaInfo)().First()
                    Dim data As Object = screen.GetType().GetProperty("NkyKyuyoInfoEntryData", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(screen, Nothing)
                    Dim tanka As DataTable = DirectCast(data.GetType().GetProperty("NkyKyuyoTankaData").GetValue(data, Nothing), DataSet).Tables("M_NkyKyuyoTanka")
                    Dim reserved As DataRow = tanka.Select("KoumokuKbn = '2' AND KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode")(0)
                    DirectCast(page.Controls.Find("shtTanka", True)(0), JalnorexSheetEx).Controller.SetDBValue(New Position(0, 0), "")
                    GetType(frmNkyKyuyoTankaInfo).GetMethod("PageSave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, Nothing)
                    code = If(reserved.IsNull("KoumokuZokuseiCode"), "(none)", CStr(reserved("KoumokuZokuseiCode")))
                End Sub)
        End Using
        Assert.NotEqual("(none)", code)
    End Sub

End Class
