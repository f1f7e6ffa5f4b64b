Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 給与一覧表出力 (02-62): the list rows that NkyKyuyoListOutputDac reads through
''' UP_NkySelectKyuyoIchiran carry the columns that frmNkyKyuyoListOutput.EditDataSet reads,
''' and not the remark columns that it adds itself.
''' </summary>
<Collection("Pap05DB")>
Public Class KyuyoListOutputDacTests

    <Fact>
    Public Sub ListRowsCarryTheCommutingAndTitlePrintColumnsTheScreenReads()
        ' A fresh office ID, "L" plus nine hex digits, keeps these rows apart from other tests
        ' that share the database.
        Dim jimushoID As String = "L" & Guid.NewGuid().ToString("N").Substring(0, 9)
        Using con As SqlConnection = Connection.Create("Pap05DB")
            con.Open()
            Using trans As SqlTransaction = con.BeginTransaction()
                ' One December statement with a commuting lump sum of 60000, and one pay item
                ' (kind '3', ID 2) whose TitlePrintKbn is '2'. Both stay inside the transaction.
                Using cmd As New SqlCommand("INSERT INTO T_NkyKyuyoMeisai (JimushoID, NaibuID, Tsuki, Kai, KanriID, ShainCode, Shikyubi, TsukinIkkatsuShikyu) " &
                                            "VALUES (@j, 1, 12, 1, 5, '001', '20261225', 60000); " &
                                            "INSERT INTO T_NkyKyuyoMeisaiShikyu (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, TitlePrintKbn) " &
                                            "VALUES (@j, 1, 12, 1, 5, '3', 2, 0, '2')", con, trans)
                    cmd.Parameters.AddWithValue("@j", jimushoID)
                    cmd.ExecuteNonQuery()
                End Using
                ' Filter keys read by SelectPrintData. Tsuki and Shikyubi match the statement
                ' inserted above, so that statement is selected.
                Dim paramList As New Hashtable From {{"layoutType", "1"}, {"Tsuki", 12}, {"Shikyubi", "20261225"}, {"SortKey", 0}}
                ' The connection and transaction are passed in so the DAC sees the uncommitted
                ' rows.
                Dim t As DataTable = New NkyKyuyoListOutputDac().SelectPrintData(jimushoID, 1, paramList, New NkyKyuyoListOutputCustomInfo(), con, trans).Tables(0)

                ' The screen adds the remark columns itself, so the DAC's table must not already
                ' have them.
                Assert.False(t.Columns.Contains("BikouUe"))
                Assert.Equal(60000D, CDec(t.Rows(0)("TSUKINIKKATSUSHIKYU")))
                ' The item's TitlePrintKbn '2' is expected back as TSUKINTITLEPRINT.
                Assert.Equal("2", t.Rows(0)("TSUKINTITLEPRINT"))
                ' These columns are only checked to exist; their values are not checked.
                For Each name In {"KIHONKYUTITLEPRINT", "SHIKYUTITLEPRINT13", "KOJOTITLEPRINT05", "SONOTATITLEPRINT02", "KINTAITITLEPRINT09", "YUKYUTITLEPRINT12", "JUMINZEITITLEPRINT", "YakushokuName"}
                    Assert.True(t.Columns.Contains(name), name)
                Next
                ' Rolling back leaves nothing behind. If an assertion throws first, disposing the
                ' uncommitted transaction rolls it back as well.
                trans.Rollback()
            End Using
        End Using
    End Sub

End Class
