Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' Yen amounts come back from Pap05DB as whole yen (the screens put them as text into fixed-width
''' bank records and untyped filters), while hours keep their fractions.
''' </summary>
<Collection("Pap05DB")>
Public Class AmountScaleTests

    <Fact>
    Public Sub PaySlipAmountReadThroughTheDacHasNoDecimals()
        ' Each test opens its own connection and transaction, and rolls the transaction back in
        ' Finally, so its rows are gone even when an assertion fails.
        Using con As SqlConnection = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction()
            Try
                ' "S" plus the first nine hex digits of a new GUID gives a ten-character office ID
                ' that differs on every run, so the read below finds only this test's row.
                Dim jimushoID As String = "S" & Guid.NewGuid().ToString("N").Substring(0, 9)
                Dim dac As New NkyKyuyoMeisaiDac
                Dim ds As New NkyKyuyoMeisaiData
                Dim row As DataRow = ds.T_NkyKyuyoMeisai.NewRow()
                row("JimushoID") = jimushoID
                row("NaibuID") = 1
                row("Tsuki") = 4
                row("Kai") = 1
                row("KanriID") = 1
                ' One row carries a whole yen amount and a fractional hour count, so the two
                ' asserts compare the scale of both columns on a single read.
                row("SashihikiShikyu") = 250000D
                row("TsukiShoteiRoudouJikan") = 160.5D
                ds.T_NkyKyuyoMeisai.Rows.Add(row)
                ' The last argument becomes the update user of the row; the other tests read it
                ' back as LastUpdateUserID.
                dac.InsertInfo(ds, con, trans, 0, "clerk")

                Dim read As DataRow = CType(dac.SelectInfo(jimushoID, 1, con, trans), NkyKyuyoMeisaiData).T_NkyKyuyoMeisai.Rows(0)
                ' Comparing the text rather than the number checks the scale: "250000" passes,
                ' while a value read with decimals would turn into text with a point and fail.
                Assert.Equal("250000", read("SashihikiShikyu").ToString())
                ' Hours compare as decimals, so the fraction .5 has to survive the round trip.
                Assert.Equal(160.5D, CDec(read("TsukiShoteiRoudouJikan")))
            Finally
                trans.Rollback()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A payslip item keeps three decimals, which 住民税ＦＢデータ作成 cuts off with the point
    ''' (its last four characters) to write whole yen into its fixed-width record.
    ''' </summary>
    <Fact>
    Public Sub PaySlipItemValueReadThroughTheDacHasThreeDecimals()
        Using con As SqlConnection = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction()
            Try
                Dim jimushoID As String = "S" & Guid.NewGuid().ToString("N").Substring(0, 9)
                Dim dac As New NkyKyuyoMeisaiKojoDac
                Dim ds As New NkyKyuyoMeisaiKojoData
                Dim row As DataRow = ds.T_NkyKyuyoMeisaiKojo.NewRow()
                row("JimushoID") = jimushoID
                row("NaibuID") = 1
                row("Tsuki") = 1
                row("Kai") = 1
                row("KanriID") = 1
                row("KoumokuKbn") = "4"
                row("KoumokuID") = 8
                ' Stored whole so that its text is predictable: digits, a point and three
                ' decimals.
                row("KoumokuSetteichi") = 21000D
                ds.T_NkyKyuyoMeisaiKojo.Rows.Add(row)
                dac.InsertInfo(ds, con, trans, 0, "clerk")

                Dim read As DataRow = CType(dac.SelectInfo(jimushoID, 1, con, trans), NkyKyuyoMeisaiKojoData).T_NkyKyuyoMeisaiKojo.Rows(0)
                ' With three decimals the text is "21000.000"; removing its last four characters
                ' leaves "21000". A value read without decimals ("21000") would lose digits
                ' instead and leave "2".
                Dim text As String = read("KoumokuSetteichi").ToString()
                Assert.Equal("21000", text.Substring(0, text.Length - 4))
            Finally
                trans.Rollback()
            End Try
        End Using
    End Sub

End Class
