''' <summary>
''' J11 給与項目情報登録・訂正: the screen builds its tree and makes the page of every node by its class
''' name, 支給項目情報 (frmNkyKyuyoShikyuInfo) among them.
''' </summary>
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

End Class
