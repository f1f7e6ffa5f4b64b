''' <summary>
''' J20 テキストファイルコンバート on a client that the start creates (NkyCreateKomonsakiLogic):
''' 項目選択 (NkyTextConvertPickupBusinessLogic) builds a data list from the client's data items,
''' and the output (NkyTextConvertShoriChoiceBusinessLogic.GetItem) reads each item's table and column.
''' </summary>
<Collection("Pap05DB")>
Public Class TextConvertTests

    ''' <summary>
    ''' Fixture of the "Pap05DB" collection; the tests use its Exec to run SQL text directly against
    ''' that database.
    ''' </summary>
    Private ReadOnly db As ServerFixture

    ''' <summary>
    ''' xUnit hands the fixture to this constructor, so the tests need no setup of their own beyond
    ''' the rows they insert.
    ''' </summary>
    Public Sub New(ByVal fixture As ServerFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub NewClientsDataItemMakesADataListThatTheOutputReads()
        ' Each test works under its own office ID ('TC1' here, 'TC2' below), so the client that
        ' each test creates and the rows it reads stay apart from the other test's.
        db.Exec("INSERT INTO M_NkyJimushoInfo (JimushoID, StartYmd, EndYmd, KaniYoshikiKbn) VALUES ('TC1', '00000000', '99999999', '1')")
        Dim context As New NkyUserContextData()
        context.JimushoID = "TC1"
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.NaibuID = 1
        context.Komonsaki.FromJigyoNendo = New Date(2026, 1, 1)
        context.GyomuDate = New Date(2026, 6, 1)
        context.User = New UserData()
        context.User.UserID = "tester"
        ' The test stops here if client creation reports failure, so a later failure points at
        ' 項目選択 or the output rather than at setup.
        Assert.True(New NkyCreateKomonsakiLogic().CreateKomonsaki(context))

        ' 項目選択: the data list "List1" of the item 短時間労働者区分 (kind 01, ID 34)
        Dim pickup As New NkyTextConvertPickupBusinessLogic()
        Dim data As NkyTextConvertResultData = pickup.GetData(context)
        ' Select returns the matching rows as an array; indexing (0) throws if the new client has
        ' no item with kind '01' and ID 34, so the test also checks that this item was created.
        Dim item As NkyDataKoumokuData.M_NkyDataKoumokuRow =
            CType(data.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuKbn = '01' AND DataKoumokuID = 34")(0), NkyDataKoumokuData.M_NkyDataKoumokuRow)
        ' The list row and its entry below share JimushoID, NaibuID and DataListID 1, which ties
        ' them together; the output later asks for DataListID 1.
        Dim list As NkyDataListData.T_NkyDataListRow = data.NkyDataListData.T_NkyDataList.NewT_NkyDataListRow()
        list.JimushoID = "TC1" : list.NaibuID = 1 : list.DataListID = 1 : list.DataListName = "List1"
        data.NkyDataListData.T_NkyDataList.AddT_NkyDataListRow(list)
        Dim meisai As NkyDataListMeisaiData.T_NkyDataListMeisaiRow = data.NkyDataListMeisaiData.T_NkyDataListMeisai.NewT_NkyDataListMeisaiRow()
        meisai.JimushoID = "TC1" : meisai.NaibuID = 1 : meisai.DataListID = 1 : meisai.DataListMeisaiID = 1
        ' The entry copies the item's kind, ID, sub ID and name, which is what links the list to
        ' the data item whose table and column the output reads.
        meisai.DataKoumokuKbn = item.DataKoumokuKbn : meisai.DataKoumokuID = item.DataKoumokuID
        meisai.DataSubKoumokuID = item.DataSubKoumokuID : meisai.DataKoumokuName = item.DataKoumokuName
        data.NkyDataListMeisaiData.T_NkyDataListMeisai.AddT_NkyDataListMeisaiRow(meisai)
        ' The list and entry are only rows in memory until SetData saves them; GetItem reads what
        ' was saved, not this in-memory data.
        pickup.SetData(context, data)

        Dim params As New NkyTextConvertShoriChoiceParamData()
        ' Must equal list.DataListID above, or GetItem finds no list and the count below is 0.
        params.DataListID = 1
        Dim items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable =
            New NkyTextConvertShoriChoiceBusinessLogic().GetItem(context, params).NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem

        ' The list has one entry, so it gives one item, carrying the item's table M_NkyShainInfo
        ' and column ShortTimeWorkKbn.
        Assert.Equal(1, items.Count)
        Assert.Equal("M_NkyShainInfo", items(0).DataKoumokuTable)
        Assert.Equal("ShortTimeWorkKbn", items(0).DataKoumokuColumn)
    End Sub

    <Fact>
    Public Sub NewClientsDataItemsHoldTheEmployeeCodeAndName()
        ' the import finds its employee column by the one item whose column is ShainCode (GetShainCodeColumnNo)
        db.Exec("INSERT INTO M_NkyJimushoInfo (JimushoID, StartYmd, EndYmd, KaniYoshikiKbn) VALUES ('TC2', '00000000', '99999999', '1')")
        ' This context leaves GyomuDate and the user ID unset, and client creation still has to
        ' succeed with them unset.
        Dim context As New NkyUserContextData() With {.JimushoID = "TC2", .User = New UserData(),
            .Komonsaki = New KomonsakiSelectData() With {.NaibuID = 1, .FromJigyoNendo = New Date(2026, 1, 1)}}
        Assert.True(New NkyCreateKomonsakiLogic().CreateKomonsaki(context))

        Dim items As DataTable = New NkyTextConvertPickupBusinessLogic().GetData(context).NkyDataKoumokuData.M_NkyDataKoumoku
        ' Assert.Single fails on no match and also on two, so the client's items need exactly one
        ' ShainCode item and one ShainName item.
        Assert.Single(items.Select("DataKoumokuTable = 'M_NkyShainInfo' AND DataKoumokuColumn = 'ShainCode'"))
        Assert.Single(items.Select("DataKoumokuTable = 'M_NkyShainInfo' AND DataKoumokuColumn = 'ShainName'"))
    End Sub

End Class
