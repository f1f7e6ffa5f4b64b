''' <summary>
''' A new employee's tables (NkyCreateShainLogic.CreateShain), as the employee screen's "add"
''' builds them through NkyCreateShainLogicGW: template rows for the client and user of the context.
''' </summary>
Public Class CreateShainTests

    Private Shared Function NewFilledRow(ByVal table As DataTable) As DataRow
        Dim row As DataRow = table.NewRow()
        For Each col As DataColumn In table.Columns
            If col.ReadOnly Then Continue For
            If col.DataType Is GetType(String) Then
                row(col) = "0"
            ElseIf col.DataType Is GetType(Boolean) Then
                row(col) = False
            ElseIf col.DataType Is GetType(Date) Then
                row(col) = New Date(2024, 1, 1)
            ElseIf col.DataType.IsValueType Then
                row(col) = Convert.ChangeType(0, col.DataType)
            End If
        Next
        Return row
    End Function

    <Fact>
    Public Sub CreateShain_GivesOneEmployeeWithTheClientsDefaultsPayDatesAndMonthRows()
        ' The client's basic info grants paid leave from month 4, it pays salary on two dates and
        ' has the salary item 基本給 and a bonus deduction item; the new employee takes month 4,
        ' gets one pay-date row per client pay date, a row of each item for each of the 12 months
        ' and 5 bonus payments (基本給 an amount typed in), all under KanriID 0.
        Dim data As New NkyShainInfoInputResultData()
        Dim basic As DataRow = NewFilledRow(data.NkyBasicInfoData.M_NkyBasicInfo)
        basic("YuukyuKoushinTsuki") = 4
        data.NkyBasicInfoData.M_NkyBasicInfo.Rows.Add(basic)
        For Each tsuki As Integer In {1, 2}
            Dim shikyubi As DataRow = NewFilledRow(data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi)
            shikyubi("Tsuki") = tsuki
            shikyubi("Kai") = 1
            data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Rows.Add(shikyubi)
        Next
        Dim kihonkyu As DataRow = NewFilledRow(data.NkyKyuyoShikyuData.M_NkyKyuyoShikyu)
        kihonkyu("KoumokuKbn") = "3" : kihonkyu("KoumokuID") = 1
        data.NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Rows.Add(kihonkyu)
        Dim shoyoKojo As DataRow = NewFilledRow(data.NkyShoyoKojoData.M_NkyShoyoKojo)
        shoyoKojo("KoumokuKbn") = "4" : shoyoKojo("KoumokuID") = 2
        data.NkyShoyoKojoData.M_NkyShoyoKojo.Rows.Add(shoyoKojo)
        Dim context As New NkyUserContextData()
        context.JimushoID = "Jalnorex00"
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.NaibuID = 7
        context.User = New UserData()

        Dim result As NkyShainInfoInputResultData = New NkyCreateShainLogic().CreateShain(context, data)

        Dim shain As DataRow = result.NkyShainInfoData.M_NkyShainInfo.Rows(0)
        Assert.Equal(1, result.NkyShainInfoData.M_NkyShainInfo.Rows.Count)
        Assert.Equal("Jalnorex00", CStr(shain("JimushoID")))
        Assert.Equal(7, CInt(shain("NaibuID")))
        Assert.Equal(0, CInt(shain("KanriID")))
        Assert.Equal(4, CInt(shain("YuukyuKoushinTsuki")))
        Assert.Equal(2, result.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Rows.Count)
        Assert.Equal(12, result.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Select("KoumokuKbn = '3' AND KoumokuID = 1 AND KoumokuKeisanKbn = '1'").Length)
        Assert.Equal(12, result.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Rows.Count)
        Assert.Equal(5, result.NkyShainShoyoKojoData.M_NkyShainShoyoKojo.Select("KoumokuKbn = '4' AND KoumokuID = 2").Length)
        Assert.Equal(5, result.NkyShainShoyoKojoData.M_NkyShainShoyoKojo.Rows.Count)
        Assert.Equal(5, result.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki.Rows.Count)
    End Sub

    ''' <summary>A new employee of an empty client (no masters), as the employee screen's "add" makes one.</summary>
    Private Shared Function NewEmployee() As NkyShainInfoInputResultData
        Dim context As New NkyUserContextData()
        context.JimushoID = "Jalnorex00"
        context.Komonsaki = New KomonsakiSelectData()
        context.User = New UserData()
        Return New NkyCreateShainLogic().CreateShain(context, New NkyShainInfoInputResultData())
    End Function

    <Fact>
    Public Sub CreateShain_GivesAccounts1And2OfSalaryAndBonusThatThePageWrites()
        ' 振込情報 writes the rows with FurikomiKozaID 1 and 2 (and the bonus account by KyuyoShoyoKbn 2)
        Dim koza As DataTable = NewEmployee().NkyShainFurikomiKozaData.M_NkyShainFurikomiKoza
        Assert.Equal(4, koza.Rows.Count)
        For Each kbn As String In {"1", "2"}
            For Each id As String In {"1", "2"}
                Assert.Single(koza.Select("KyuyoShoyoKbn = '" & kbn & "' AND FurikomiKozaID = '" & id & "'"))
            Next
        Next
    End Sub

    <Fact>
    Public Sub CreateShain_GivesUncheckedInsuranceNotificationChecks()
        ' オフィスステーション's employee data reads the 二以上事業所 checks with CBool: False, not NULL
        Dim hoken As DataRow = NewEmployee().NkyShainHokenData.M_NkyShainHoken.Rows(0)
        Assert.False(CBool(hoken("ShutokuMoreThanTwo")))
    End Sub

    <Fact>
    Public Sub CreateShain_GivesPasses1To5ThatThePageWrites()
        ' 通勤手当 maps the passes by TsukinTeikiID 1-5 to its sheet rows 0-4
        Dim teiki As DataTable = NewEmployee().NkyShainTsukinTeikiData.M_NkyShainTsukinTeiki
        Assert.Equal({1, 2, 3, 4, 5}, teiki.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("TsukinTeikiID"))).ToArray())
    End Sub

    <Fact>
    Public Sub CreateShain_GivesTheWithholdingRowOf源泉徴収票入力()
        ' the employee screen saves M_NkyGensen with the employee; 源泉徴収票入力 reads its row
        Assert.Equal(1, NewEmployee().NkyGensenData.M_NkyGensen.Rows.Count)
    End Sub

End Class
