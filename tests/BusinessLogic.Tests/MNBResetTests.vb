Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' The My Number reset (NkyMNBResetBusinessLogic.MNBReset) that the text conversion and the start
''' run: it reads the client's registry through the My Number module (Number.BusinessLogic.dll)
''' and keeps an employee's ShainMyNumberID only while the registry row of that number has the
''' employee's name.
''' </summary>
<Collection("Pap05DB")>
Public Class MNBResetTests

    Private ReadOnly db As ServerFixture

    Public Sub New(ByVal fixture As ServerFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub ResetKeepsTheLinkWhileTheRegistryNameMatches()
        db.Exec("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainName, ShainMyNumberID) VALUES ('MN1', 1, 1, '20260101', '99991231', '000001', N'Yamada Taro', 5)")
        db.Exec("INSERT INTO M_CmmNumberInfo (JimushoID, KomonsakiID, NumberID, DataKubun, Name) VALUES ('MN1', '0001', 5, 0, N'YAMADA TARO')")
        Dim context As New NkyUserContextData() With {.JimushoID = "MN1", .User = New UserData() With {.UserID = "tester"},
            .Komonsaki = New KomonsakiSelectData() With {.NaibuID = 1, .KomonsakiID = "0001"}}
        ' the module is loaded from the tests' own folder (LocalType 9) instead of ePAPFolder\Application
        Dim localType As String = RegUtil.GetSettingString("LocalType", "SystemInfo")
        RegUtil.SaveSettingString("LocalType", "9", "SystemInfo")
        Try
            Dim logic As New NkyMNBResetBusinessLogic()
            Assert.Equal(0, logic.MNBReset(context).Rows.Count)
            Assert.Equal(5, db.Query("SELECT ShainMyNumberID FROM M_NkyShainInfo WHERE JimushoID = 'MN1'").Rows(0)(0))

            db.Exec("UPDATE M_CmmNumberInfo SET Name = N'Yamada Jiro' WHERE JimushoID = 'MN1'")
            logic.MNBReset(context)
            Assert.Equal(DBNull.Value, db.Query("SELECT ShainMyNumberID FROM M_NkyShainInfo WHERE JimushoID = 'MN1'").Rows(0)(0))
        Finally
            RegUtil.SaveSettingString("LocalType", If(localType, ""), "SystemInfo")
        End Try
    End Sub

End Class
