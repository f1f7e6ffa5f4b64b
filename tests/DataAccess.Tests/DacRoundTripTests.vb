Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' DACs of 008 writing and reading Pap05DB on the SQL Server stand-in, one test per kind of
''' statement that DacBase runs for them.
''' </summary>
<Collection("Pap05DB")>
Public Class DacRoundTripTests
    Implements IDisposable

    ''' <summary>
    ''' Shared by every test of this instance; tests that call a DAC without a connection run
    ''' outside this transaction and delete their own rows in Finally.
    ''' </summary>
    Private ReadOnly con As SqlConnection
    Private ReadOnly trans As SqlTransaction
    ''' <summary>
    ''' A new ten-character ID for each test instance keeps each test's rows apart from those of
    ''' every other test and run.
    ''' </summary>
    Private ReadOnly jimushoID As String = "D" & Guid.NewGuid().ToString("N").Substring(0, 9)

    Public Sub New()
        con = Connection.Create("Pap05DB")
        con.Open()
        trans = con.BeginTransaction()
    End Sub

    ''' <summary>
    ''' Rolls back everything written through con and trans, but not what DACs committed on their
    ''' own connections.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        trans.Rollback()
        con.Dispose()
    End Sub

    ''' <summary>
    ''' Only KanriID varies between calls, so two calls give two rows of the same office, client,
    ''' month 4 and round 1.
    ''' </summary>
    Private Function NewMeisai(ByVal ds As NkyKyuyoMeisaiData, ByVal kanriID As Integer) As DataRow
        Dim row As DataRow = ds.T_NkyKyuyoMeisai.NewRow()
        row("JimushoID") = jimushoID
        row("NaibuID") = 1
        row("Tsuki") = 4
        row("Kai") = 1
        row("KanriID") = kanriID
        row("TotalShikyu") = 250000D
        ds.T_NkyKyuyoMeisai.Rows.Add(row)
        Return row
    End Function

    <Fact>
    Public Sub PayDetailGoesInAndOutThroughTheGeneratedStatements()
        Dim dac As New NkyKyuyoMeisaiDac
        Dim ds As New NkyKyuyoMeisaiData
        NewMeisai(ds, 10)
        NewMeisai(ds, 11)

        ' InsertInfo returns the number of rows written: 2 here.
        Assert.Equal(2, dac.InsertInfo(ds, con, trans, 0, "clerk"))
        Dim read As NkyKyuyoMeisaiData = CType(dac.SelectInfo(jimushoID, 1, con, trans), NkyKyuyoMeisaiData)
        Assert.Equal(2, read.T_NkyKyuyoMeisai.Rows.Count)
        ' NewMeisai sets no update user, so "clerk" can only come from the argument to InsertInfo.
        Assert.Equal("clerk", read.T_NkyKyuyoMeisai.Rows(0)("LastUpdateUserID"))
        Assert.Equal(250000D, CDec(read.T_NkyKyuyoMeisai.Rows(0)("TotalShikyu")))

        read.T_NkyKyuyoMeisai.Rows(0)("TotalShikyu") = 260000D
        ' RemoveAt takes row 1 out of the table without marking it Deleted, so UpdateInfo sees
        ' only the modified row and returns 1, and the removed row stays in the database.
        read.T_NkyKyuyoMeisai.Rows.RemoveAt(1)
        Assert.Equal(1, dac.UpdateInfo(read, con, trans, 0, "editor"))
        Dim again As DataTable = CType(dac.SelectInfo(jimushoID, 1, con, trans), NkyKyuyoMeisaiData).T_NkyKyuyoMeisai
        ' Sorted by KanriID, this gives 10 → 260000 (updated) and 11 → 250000 (untouched), so the
        ' update changed the one modified row and deleted nothing.
        Assert.Equal({260000D, 250000D}, again.Rows.Cast(Of DataRow).OrderBy(Function(r) CInt(r("KanriID"))).Select(Function(r) CDec(r("TotalShikyu"))))

        ' Counts for month 4 give 2; DeleteInfo returns the 2 rows it removed, and the count by
        ' client afterwards is 0.
        Assert.Equal(2, dac.GetCountInfo(jimushoID, 1, 4, con, trans))
        Assert.Equal(2, dac.DeleteInfo(jimushoID, 1, con, trans))
        Assert.Equal(0, dac.GetKyuyoMeisaiCountByNaibuID(jimushoID, 1, con, trans))
    End Sub

    ''' <summary>
    ''' An office read with its rate (HokenShubetsu 1) and written back as 会社情報登録・訂正
    ''' saves it (delete, then insert of the rows read) keeps its period: StartYmd 00000000, not the
    ''' rate (the office DAC read ZentaiRyoritsu as StartYmd, saved as '0.000000').
    ''' </summary>
    <Fact>
    Public Sub OfficeWrittenBackAsReadKeepsItsPeriod()
        Dim dac As New NkyJigyoshoDac
        Dim offices As New NkyJigyoshoData
        Dim office As DataRow = offices.M_NkyJigyosho.NewRow()
        office("JimushoID") = jimushoID : office("NaibuID") = 1 : office("JigyoshoID") = 1
        office("StartYmd") = "00000000" : office("EndYmd") = "99999999" : office("JigyoshoCode") = 1
        offices.M_NkyJigyosho.Rows.Add(office)
        dac.InsertInfo(offices, con, trans, 0, "clerk")
        Dim rates As New NkyRyoritsuData
        ' With constraint checks off, the typed DataSet accepts the partly filled rate row.
        rates.EnforceConstraints = False
        Dim rate As DataRow = rates.M_NkyRyoritsu.NewRow()
        rate("JimushoID") = jimushoID : rate("NaibuID") = 1 : rate("JigyoshoID") = 1 : rate("HokenShubetsu") = 1 : rate("ShahoToukyu") = 0
        rate("StartYmd") = "00000000" : rate("EndYmd") = "99999999" : rate("ZentaiRyoritsu") = 0.1D
        rates.M_NkyRyoritsu.Rows.Add(rate)
        Call New NkyRyoritsuDac().InsertInfo(rates, con, trans, 0, "clerk")

        ' The read carries the office together with its rate, and the delete and insert write it
        ' back exactly as a save of the screen would.
        Dim read As DataSet = dac.SelectInfo(jimushoID, 1, con, trans)
        dac.DeleteInfo(jimushoID, 1, con, trans)
        dac.InsertInfo(read, con, trans, 0, "clerk")

        ' Compared as text, so the '0.000000' written by a mixed-up column would fail here.
        Assert.Equal("00000000", CStr(CType(dac.SelectInfo(jimushoID, 1, con, trans), NkyJigyoshoData).M_NkyJigyosho.Rows(0)("StartYmd")))
    End Sub

    ''' <summary>
    ''' Sites written back as read (delete, then insert): site 1 without a rate row and site 2
    ''' with two rate periods both come back once (site 1 was lost, site 2 read twice).
    ''' </summary>
    <Fact>
    Public Sub SitesWrittenBackAsReadKeepSitesWithoutOrWithSeveralRates()
        Dim dac As New NkyJigyoshoDac
        Dim offices As New NkyJigyoshoData
        Dim rates As New NkyRyoritsuData
        rates.EnforceConstraints = False
        ' Site 1 gets no rate row; site 2 gets two rate periods, split between 20240229 and
        ' 20240301.
        For jigyoshoID As Integer = 1 To 2
            Dim office As DataRow = offices.M_NkyJigyosho.NewRow()
            office("JimushoID") = jimushoID : office("NaibuID") = 1 : office("JigyoshoID") = jigyoshoID
            office("StartYmd") = "00000000" : office("EndYmd") = "99999999" : office("JigyoshoCode") = jigyoshoID
            offices.M_NkyJigyosho.Rows.Add(office)
        Next
        For Each period As String() In {New String() {"00000000", "20240229"}, New String() {"20240301", "99999999"}}
            Dim rate As DataRow = rates.M_NkyRyoritsu.NewRow()
            rate("JimushoID") = jimushoID : rate("NaibuID") = 1 : rate("JigyoshoID") = 2 : rate("HokenShubetsu") = 1 : rate("ShahoToukyu") = 0
            rate("StartYmd") = period(0) : rate("EndYmd") = period(1)
            rates.M_NkyRyoritsu.Rows.Add(rate)
        Next
        dac.InsertInfo(offices, con, trans, 0, "clerk")
        Call New NkyRyoritsuDac().InsertInfo(rates, con, trans, 0, "clerk")

        Dim read As DataSet = dac.SelectInfo(jimushoID, 1, con, trans)
        dac.DeleteInfo(jimushoID, 1, con, trans)
        dac.InsertInfo(read, con, trans, 0, "clerk")

        Dim again As DataTable = dac.SelectInfo(jimushoID, 1, con, trans).Tables("M_NkyJigyosho")
        ' Comparing the sorted sequence checks both presence and count: {1, 2} fails if site 1 is
        ' missing or site 2 appears twice.
        Assert.Equal({1, 2}, again.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("JigyoshoID"))).OrderBy(Function(id) id))
    End Sub

    ''' <summary>
    ''' An employment category written back as the history DAC reads it (delete of the period,
    ''' then insert of the rows read) keeps its daily working hours.
    ''' </summary>
    <Fact>
    Public Sub EmploymentCategoryWrittenBackKeepsItsWorkingHours()
        Dim categories As New NkyKoyouKbnData
        Dim category As DataRow = categories.M_NkyKoyouKbn.NewRow()
        category("JimushoID") = jimushoID : category("NaibuID") = 1 : category("KoyouKbnID") = 1
        category("StartYmd") = "00000000" : category("EndYmd") = "99999999" : category("NichiShoteiRoudouJikan") = 8D
        categories.M_NkyKoyouKbn.Rows.Add(category)
        Call New NkyKoyouKbnDac().InsertInfo(categories, con, trans, 0, "clerk")
        Dim dac As New NkyKoyouKbnHistoryDac

        ' The history DAC reads, deletes and inserts for the date '20240401'; the base DAC then
        ' re-reads the client's rows, and Single shows the category came back once.
        Dim read As DataSet = dac.SelectInfo(jimushoID, 1, "20240401", con, trans)
        dac.DeleteInfo(jimushoID, 1, "20240401", con, trans)
        ' This InsertInfo takes no count or user arguments, unlike the other DACs' overloads.
        dac.InsertInfo(read, con, trans)

        Dim again As DataTable = New NkyKoyouKbnDac().SelectInfo(jimushoID, 1, con, trans).Tables("M_NkyKoyouKbn")
        Assert.Equal(8D, CDec(Assert.Single(again.Rows.Cast(Of DataRow)())("NichiShoteiRoudouJikan")))
    End Sub

    ''' <summary>
    ''' A site of one client (事業所情報) comes with its own rate rows only, not also with
    ''' those of another client of the office whose site has the same ID.
    ''' </summary>
    <Fact>
    Public Sub SiteComesWithTheRatesOfItsOwnClientOnly()
        Dim offices As New NkyJigyoshoData
        Dim rates As New NkyRyoritsuData
        rates.EnforceConstraints = False
        For Each naibuID As Integer In {1, 2}
            Dim office As DataRow = offices.M_NkyJigyosho.NewRow()
            office("JimushoID") = jimushoID : office("NaibuID") = naibuID : office("JigyoshoID") = 1
            office("StartYmd") = "00000000" : office("EndYmd") = "99999999" : office("JigyoshoCode") = 1
            offices.M_NkyJigyosho.Rows.Add(office)
            Dim rate As DataRow = rates.M_NkyRyoritsu.NewRow()
            rate("JimushoID") = jimushoID : rate("NaibuID") = naibuID : rate("JigyoshoID") = 1 : rate("HokenShubetsu") = 1 : rate("ShahoToukyu") = 0
            ' Each client's rate differs (naibuID / 100: 0.01 for client 1, 0.02 for client 2), so
            ' the value read shows whose rate joined the site.
            rate("StartYmd") = "00000000" : rate("EndYmd") = "99999999" : rate("Ryoritsu") = naibuID / 100D
            rates.M_NkyRyoritsu.Rows.Add(rate)
        Next
        Call New NkyJigyoshoDac().InsertInfo(offices, con, trans, 0, "clerk")
        Call New NkyRyoritsuDac().InsertInfo(rates, con, trans, 0, "clerk")

        Dim sites As DataTable = New NkyJigyoshoCommonDac().SelectInfo(jimushoID, 1, "20240401", con, trans).Tables(0)

        ' Client 1 must give exactly one row with rate 0.01; the other client's 0.02 row, on the
        ' same site ID, must not appear.
        Assert.Equal(0.01D, CDec(Assert.Single(sites.Rows.Cast(Of DataRow)())("Ryoritsu")))
    End Sub

    ''' <summary>
    ''' Output styles saved as 算定 output saves them (delete of the period, then insert
    ''' of the rows read) keep the rows read and lose the one the caller deleted.
    ''' </summary>
    <Fact>
    Public Sub OutputStylesWrittenBackKeepTheRowsReadAndDropTheDeletedOne()
        Dim dac As New NkyOutputStyleHistoryDac
        Dim styles As New NkyOutputStyleData
        For Each code As String In {"013", "014"}
            Dim style As DataRow = styles.M_NkyOutputStyle.NewRow()
            style("JimushoID") = jimushoID : style("NaibuID") = 1 : style("OutputStyleCode") = code
            style("StartYmd") = "00000000" : style("EndYmd") = "99999999" : style("OutputStyleKbn") = "1"
            styles.M_NkyOutputStyle.Rows.Add(style)
        Next
        dac.InsertInfo(styles, con, trans, 0, "clerk")

        Dim read As DataSet = dac.SelectInfo(jimushoID, 1, "20240401", con, trans)
        ' Rows read back are Unchanged, so Delete marks the 014 row Deleted while keeping it in
        ' the table; the insert below must skip it.
        read.Tables("M_NkyOutputStyle").Select("OutputStyleCode = '014'")(0).Delete()
        dac.DeleteInfo(jimushoID, 1, "20240401", con, trans)
        dac.InsertInfo(read, con, trans, 0, "clerk")

        Dim again As DataTable = dac.SelectInfo(jimushoID, 1, "20240401", con, trans).Tables("M_NkyOutputStyle")
        ' Only 013 returns, so InsertInfo leaves out the row the caller marked Deleted, as
        ' ExecInsert does.
        Assert.Equal("013", CStr(Assert.Single(again.Rows.Cast(Of DataRow)())("OutputStyleCode")))
    End Sub

    ''' <summary>
    ''' 離職証明 of an employee retired on 30 April whose loss of employment insurance is
    ''' blank: the pay of April (closing day the 25th) comes back, on a Japanese system too.
    ''' </summary>
    <Fact>
    Public Sub RetiredEmployeeWithoutLossDateGetsThePayOfTheMonth()
        ' The employee row KanriID 7 under client 2 carries ZennenKanriID 9; the pay row inserted
        ' below is under client 1 with KanriID 9, and the retired employee's ZennenKanriID is 7.
        Using cmd As New SqlCommand("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ZennenKanriID) VALUES (@JimushoID, 2, 7, '00000000', '99999999', 9)", con, trans)
            cmd.Parameters.AddWithValue("@JimushoID", jimushoID)
            cmd.ExecuteNonQuery()
        End Using
        Dim meisai As New NkyKyuyoMeisaiData
        NewMeisai(meisai, 9)
        Call New NkyKyuyoMeisaiDac().InsertInfo(meisai, con, trans, 0, "clerk")
        Dim retired As New NkyRishokuOutputCustomInfo
        ' Retirement on 30 April with closing day 25; KoyouSoushitsuYmd is never set, which is the
        ' blank loss date the test is about.
        retired.KanriID = 5 : retired.ZennenKanriID = 7 : retired.TaishokuYmd = #4/30/2024#
        retired.KoyouShutokuYmd = "20200401" : retired.KyuyoShimebi = 25
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched to ja-JP for the select and restored in Finally, so later code
        ' on this thread keeps its original culture even if the assertion fails.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
        Try
            Dim pay As DataTable = New NkyRishokuOutputDac().SelectNkyRishokuOutputInfo2(jimushoID, 2, 1, "20240501", retired, 1, con, trans).Tables(0)

            Assert.Equal(250000D, CDec(Assert.Single(pay.Rows.Cast(Of DataRow)())("TotalShikyuB")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub PayDetailDataSetInsertWritesTheRowsOfTheTable()
        Dim dac As New NkyKyuyoMeisaiDac
        Dim ds As New NkyKyuyoMeisaiData
        NewMeisai(ds, 20)

        ' InsertInfo2 returns the 1 row written, and the count for month 4 confirms it is stored.
        Assert.Equal(1, dac.InsertInfo2(ds, con, trans, 0, "clerk"))
        Assert.Equal(1, dac.GetCountInfo(jimushoID, 1, 4, con, trans))
    End Sub

    <Fact>
    Public Sub BonusDetailInputIsSavedAsOneBatchFromTableValuedParameters()
        ' ctx.Komonsaki and ctx.User are used without being assigned, so this test relies on
        ' NkyUserContextData's constructor creating them.
        Dim ctx As New NkyUserContextData
        ctx.JimushoID = jimushoID
        ctx.Komonsaki.NaibuID = 1
        ctx.User.UserID = "input"
        Dim result As New NkyShoyoMeisaiInputResultData
        Dim row As DataRow = result.NkyShoyoMeisaiData.T_NkyShoyoMeisai.NewRow()
        row("JimushoID") = jimushoID
        row("NaibuID") = 1
        row("Tsuki") = 7
        row("Kai") = 1
        row("KanriID") = 30
        row("TotalShikyu") = 500000D
        result.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Rows.Add(row)
        ' This DAC and NkyShoyoMeisaiDac are called without con and trans, so their writes are
        ' committed outside the test transaction; the Finally block deletes them.
        Dim dac As New NkyShoyoMeisaiInputResultDac
        Try
            dac.InsertData(ctx, result)

            Dim read As DataTable = CType(New NkyShoyoMeisaiDac().SelectInfo(jimushoID, 1), NkyShoyoMeisaiData).T_NkyShoyoMeisai
            Assert.Equal(30, CInt(Assert.Single(read.Rows.Cast(Of DataRow)())("KanriID")))
            ' The update user comes from ctx.User.UserID, not from the row.
            Assert.Equal("input", read.Rows(0)("LastUpdateUserID"))

            ' The same row object is changed and saved again through UpdateData; reading back
            ' 510000 shows it updated the row rather than inserting a second one.
            row("TotalShikyu") = 510000D
            dac.UpdateData(ctx, result)
            read = CType(New NkyShoyoMeisaiDac().SelectInfo(jimushoID, 1), NkyShoyoMeisaiData).T_NkyShoyoMeisai
            Assert.Equal(510000D, CDec(read.Rows(0)("TotalShikyu")))
        Finally
            Call New NkyShoyoMeisaiDac().DeleteInfo(jimushoID, 1)
        End Try
    End Sub

    <Fact>
    Public Sub SocialInsuranceProcedureRunsByNameInTheCallersTransaction()
        Dim ds As New NkyShahoSanteiData
        Dim row As DataRow = ds.T_NkyShahoSantei.NewRow()
        row("JimushoID") = jimushoID
        row("NaibuID") = 1
        row("KanriID") = 5
        row("SanteiKaishiYm") = "202404"
        row("TekiyoKaishiYm") = "202409"
        row("KinsenShiharai1") = 300000D
        row("GenbutsuShiharai1") = 5000D
        row("LastUpdateUserID") = "clerk"
        row("LastUpdateTime") = Date.Now
        ds.T_NkyShahoSantei.Rows.Add(row)
        Assert.Equal(1, New NkyShahoSanteiDac().InsertInfo(ds, con, trans))

        ' The inserted row is not committed yet, so the procedure can update it only by running on
        ' this transaction.
        Call New NkyShahoCalcDac().UpdateData(jimushoID, 1, con, trans, 0, "20240901", "9")

        Dim read As DataTable = CType(New NkyShahoSanteiDac().SelectInfo(jimushoID, 1, con, trans), NkyShahoSanteiData).T_NkyShahoSantei
        ' ShiharaiGakuKei1 = KinsenShiharai1 300000 + GenbutsuShiharai1 5000 = 305000.
        Assert.Equal(305000D, CDec(Assert.Single(read.Rows.Cast(Of DataRow)())("ShiharaiGakuKei1")))
    End Sub

    ''' <summary>
    ''' 算定月別 output of the month when a stored insurer code is '1.5', which
    ''' ISNUMERIC accepts: the select gives the code the sort value 0 instead of aborting.
    ''' </summary>
    <Fact>
    Public Sub AssessmentOutputReadsAnInsurerCodeWithADecimalPointAsZero()
        Dim ds As New NkyShahoSanteiData
        Dim row As DataRow = ds.T_NkyShahoSantei.NewRow()
        row("JimushoID") = jimushoID : row("NaibuID") = 1 : row("KanriID") = 5
        row("SanteiKaishiYm") = "202404" : row("KenpoCode") = "1.5"
        ds.T_NkyShahoSantei.Rows.Add(row)
        Call New NkyShahoSanteiDac().InsertInfo(ds, con, trans)

        ' The filter goes in as SQL text beginning with " And", with the year-month unquoted, so
        ' it is appended to a condition the DAC already has.
        Dim read As DataTable = New NkySanteiGeppenOutputResultDac().SelectData(jimushoID, 1, con, trans, 0, " And SanteiKaishiYm = 202404").Tables(0)
        Assert.Equal(0, CInt(Assert.Single(read.Rows.Cast(Of DataRow)())("IntKenpoCode")))
    End Sub

    <Fact>
    Public Sub PayCalculationDataIsReadInOneBatchIntoTheTypedDataSets()
        Dim ds As New NkyYakushokuData
        Dim row As DataRow = ds.M_NkyYakushoku.NewRow()
        row("JimushoID") = jimushoID
        row("NaibuID") = 1
        row("YakushokuID") = 3
        row("StartYmd") = "20240401"
        row("EndYmd") = "99991231"
        row("YakushokuName") = "課長"
        ds.M_NkyYakushoku.Rows.Add(row)
        Assert.Equal(1, New NkyYakushokuDac().InsertInfo(ds, con, trans, 0, "clerk"))
        Dim ctx As New NkyUserContextData
        ctx.JimushoID = jimushoID
        ctx.Komonsaki.NaibuID = 1
        ' The DAC reads through the context, so it needs the office, the client and the start of
        ' the business year set here.
        ctx.Komonsaki.FromJigyoNendo = #4/1/2024#

        Dim result As NkyKyuyoCalcResultData = New NkyKyuyoCalcMeisaiInputDac().SelectCalcData(ctx, "1", 4, con, trans)

        ' The one role inserted above comes back in the typed YakushokuData, with its name intact.
        Assert.Equal("課長", Assert.Single(result.YakushokuData.M_NkyYakushoku.Rows.Cast(Of DataRow)())("YakushokuName"))
    End Sub

    <Fact>
    Public Sub PayDateRowRemovedBeforeSaveIsDeleted()
        Dim dac As New NkyShainKyuyoShikyubiDac
        Dim ds As New NkyShainKyuyoShikyubiData
        For kanriID As Integer = 1 To 2
            Dim row As DataRow = ds.M_NkyShainKyuyoShikyubi.NewRow()
            row("JimushoID") = jimushoID : row("NaibuID") = 1 : row("KanriID") = kanriID
            row("Tsuki") = 4 : row("Kai") = 1 : row("StartYmd") = "20240401" : row("EndYmd") = "99999999"
            ds.M_NkyShainKyuyoShikyubi.Rows.Add(row)
        Next
        ' UpdateInfo also writes rows that are Added, so the first save goes through the same
        ' method as the second.
        dac.UpdateInfo(ds, con, trans, 0, "clerk")

        Dim read As DataSet = dac.SelectInfo(jimushoID, 1, con, trans)
        ' Marks KanriID 2 Deleted in the data read back; the second UpdateInfo must remove that
        ' row from the database.
        read.Tables("M_NkyShainKyuyoShikyubi").Select("KanriID = 2")(0).Delete()
        dac.UpdateInfo(read, con, trans, 0, "editor")

        Dim again As DataTable = dac.SelectInfo(jimushoID, 1, con, trans).Tables("M_NkyShainKyuyoShikyubi")
        Assert.Equal(1, CInt(Assert.Single(again.Rows.Cast(Of DataRow)())("KanriID")))
    End Sub

    <Fact>
    Public Sub TransferMovesPaidLeaveBaseDatesOneYear()
        ' Base dates are 28 Feb 2024 (in a leap year, not the month's last day) and 28 Feb 2023
        ' (the month's last day).
        Using cmd As New SqlCommand("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, YuukyuKijunDate1, YuukyuKijunDate2) VALUES (@p0, 1, 1, '00000000', '99999999', '000001', '2024-02-28', '2023-02-28')", con, trans)
            cmd.Parameters.AddWithValue("@p0", jimushoID)
            cmd.ExecuteNonQuery()
        End Using

        ' The select below reads client 2, the client the transfer writes to.
        Call New NkyTransferKyuyoDac().CreateShainInfo(jimushoID, 1, 2, "20241231", #12/31/2025#, "clerk", con, trans)

        Using cmd As New SqlCommand("SELECT YuukyuKijunDate1, YuukyuKijunDate2 FROM M_NkyShainInfo WHERE JimushoID = @p0 AND NaibuID = 2", con, trans)
            cmd.Parameters.AddWithValue("@p0", jimushoID)
            Using reader As SqlDataReader = cmd.ExecuteReader()
                Assert.True(reader.Read())
                Assert.Equal(#2/28/2025#, reader.GetDateTime(0))
                ' A plain AddYears(1) would give 28 Feb 2024 for the second date; the test expects
                ' 29 Feb 2024, while the first date goes to 28 Feb 2025.
                Assert.Equal(#2/29/2024#, reader.GetDateTime(1))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Employee rows saved with the connection left out (the parameters are optional): the
    ''' delete-key temp table and the rows go in on one connection of the DAC's own.
    ''' </summary>
    <Fact>
    Public Sub EmployeeSavedWithoutAConnectionIsStored()
        Dim ds As New NkyShainInfoData
        Dim row As DataRow = ds.M_NkyShainInfo.NewRow()
        row("JimushoID") = jimushoID : row("NaibuID") = 1 : row("KanriID") = 1 : row("StartYmd") = "00000000" : row("EndYmd") = "99999999"
        ds.M_NkyShainInfo.Rows.Add(row)
        Dim dac As New NkyShainInfoDac
        Try
            ' Without a connection, the DAC commits on its own connection, so this row outlives
            ' the test transaction and is removed in Finally.
            Assert.Equal(1, dac.UpdateInfo(ds))
            Assert.Equal(1, dac.SelectInfo(jimushoID, 1).Tables("M_NkyShainInfo").Rows.Count)
        Finally
            dac.DeleteInfo(jimushoID, 1)
        End Try
    End Sub

    <Fact>
    Public Sub BonusPayDateSavedWithoutAConnectionIsStored()
        Dim ds As New NkyShainShoyoShikyubiData
        Dim row As DataRow = ds.M_NkyShainShoyoShikyubi.NewRow()
        row("JimushoID") = jimushoID : row("NaibuID") = 1 : row("KanriID") = 1
        row("Tsuki") = 7 : row("Kai") = 1 : row("StartYmd") = "20240401" : row("EndYmd") = "99999999"
        ds.M_NkyShainShoyoShikyubi.Rows.Add(row)
        Dim dac As New NkyShainShoyoShikyubiDac
        Try
            ' Same pattern as the employee save: 1 row saved, 1 row read back, and the DAC's own
            ' connection requires cleanup by DeleteInfo.
            Assert.Equal(1, dac.UpdateInfo(ds))
            Assert.Equal(1, dac.SelectInfo(jimushoID, 1).Tables("M_NkyShainShoyoShikyubi").Rows.Count)
        Finally
            dac.DeleteInfo(jimushoID, 1)
        End Try
    End Sub

    <Fact>
    Public Sub PayDateAndCommuterPassSavedWithoutAConnectionAreStored()
        Dim payDates As New NkyShainKyuyoShikyubiData
        Dim row As DataRow = payDates.M_NkyShainKyuyoShikyubi.NewRow()
        row("JimushoID") = jimushoID : row("NaibuID") = 1 : row("KanriID") = 1
        row("Tsuki") = 7 : row("Kai") = 1 : row("StartYmd") = "20240401" : row("EndYmd") = "99999999"
        payDates.M_NkyShainKyuyoShikyubi.Rows.Add(row)
        Dim passes As New NkyShainTsukinTeikiData
        row = passes.M_NkyShainTsukinTeiki.NewRow()
        row("JimushoID") = jimushoID : row("NaibuID") = 1 : row("KanriID") = 1
        row("TsukinTeikiID") = 1 : row("StartYmd") = "20240401" : row("EndYmd") = "99999999"
        passes.M_NkyShainTsukinTeiki.Rows.Add(row)
        Try
            ' Both DACs save without a connection; the Finally block deletes from both tables
            ' because both saves are committed.
            Assert.Equal(1, New NkyShainKyuyoShikyubiDac().UpdateInfo(payDates))
            Assert.Equal(1, New NkyShainTsukinTeikiDac().UpdateInfo(passes))
            Assert.Equal(1, New NkyShainTsukinTeikiDac().SelectInfo(jimushoID, 1).Tables("M_NkyShainTsukinTeiki").Rows.Count)
        Finally
            Call New NkyShainKyuyoShikyubiDac().DeleteInfo(jimushoID, 1)
            Call New NkyShainTsukinTeikiDac().DeleteInfo(jimushoID, 1)
        End Try
    End Sub

    <Fact>
    Public Sub YearEndLinkFlagOfListedEmployeesSetWithoutAConnection()
        Dim ds As New NkyShainInfoData
        Dim row As DataRow = ds.M_NkyShainInfo.NewRow()
        row("JimushoID") = jimushoID : row("NaibuID") = 1 : row("KanriID") = 4 : row("StartYmd") = "00000000" : row("EndYmd") = "99999999"
        ds.M_NkyShainInfo.Rows.Add(row)
        Call New NkyShainInfoDac().InsertInfo(ds)
        Try
            ' Returns 1: the one listed KanriID, 4, matches the employee inserted above.
            Assert.Equal(1, New NkyNenchoRendoShainInfoDac().UpdateNenchoRendoTaishoKbn(jimushoID, 1, True, New List(Of Integer) From {4}))
        Finally
            Call New NkyShainInfoDac().DeleteInfo(jimushoID, 1)
        End Try
    End Sub

    ''' <summary>
    ''' 所得拡大 bonus totals read with the connection left out: the windows' temp table and the
    ''' select that joins it share one connection of the DAC's own.
    ''' </summary>
    <Fact>
    Public Sub BonusTotalsReadWithoutAConnection()
        Dim windows As New DataSet
        windows.Tables.Add("ShoyoShikyuTsuki")
        windows.Tables(0).Columns.Add("FromDate", GetType(Date))
        windows.Tables(0).Columns.Add("ToDate", GetType(Date))
        windows.Tables(0).Columns.Add("Tsuki", GetType(Integer))
        ' One window, July 2024, under Tsuki 4; the table's name and columns are what the DAC
        ' loads into its temp table.
        windows.Tables(0).Rows.Add(#7/1/2024#, #7/31/2024#, 4)

        Dim read As DataSet = New NkyShotokuKakudaiOutputDac().SelectInfoNkyShoyoMeisai(jimushoID, 1, 2, windows)

        ' No bonus rows exist for this new office ID, so an empty result is expected; what the
        ' test checks is that the temp table and the select run without error.
        Assert.Empty(read.Tables(0).Rows)
    End Sub

End Class
