' Builds the default pay-rate master rows for the current office and client from a fixed 20-row,
' 22-column string table. Each table column maps to one field of the typed row, and a Nothing
' entry becomes a database null. The one exception is the Hikazei column, which becomes 0. Each
' row is stamped with the user context's IDs and audit fields and added to the dataset the caller
' passed in, which is then returned; nothing here saves to the database.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

#Region "初期データ作成"

    ''' <summary>
    ''' 給与単価VIEW・テーブル初期データ作成
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト</param>
    ''' <param name="ds">給与単価データセット</param>
    ''' <returns>作成した給与単価データセット</returns>
    Friend Function CreateKyuyoTanka(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoTankaData) As NkyKyuyoTankaData

        '給与単価初期データ
        Dim lstData As String(,) =
            {{"2", "1", "日給単価", "True", "010", Nothing, "False", "3", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", Nothing},
             {"2", "2", "時給単価", "True", "011", Nothing, "False", "3", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", Nothing},
             {"2", "3", "平日普通", "True", "002", Nothing, "True", "6", "1", "4", "1", "1", "1", "1", "1", "1.250", "0", "3", "0", "1", "0", Nothing},
             {"2", "4", "平日深夜", "True", "003", Nothing, "True", "6", "1", "4", "1", "1", "1", "1", "1", "1.500", "0", "3", "0", "1", "0", Nothing},
             {"2", "5", "休日普通", "True", "004", Nothing, "True", "6", "1", "4", "1", "1", "1", "1", "1", "1.350", "0", "3", "0", "1", "0", Nothing},
             {"2", "6", "休日深夜", "True", "005", Nothing, "True", "6", "1", "4", "1", "1", "1", "1", "1", "1.600", "0", "3", "0", "1", "0", Nothing},
             {"2", "7", "60超残業", "True", "007", Nothing, "True", "6", "1", "4", "1", "1", "1", "1", "1", "0.250", "0", "3", "0", "1", "0", Nothing},
             {"2", "8", "欠勤", "True", "008", Nothing, "True", "6", "4", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "1", Nothing},
             {"2", "9", "不就労", "True", "009", Nothing, "True", "6", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "1", Nothing},
             {"2", "10", "45超残業", "True", Nothing, Nothing, "True", "6", "1", "4", "1", "1", "1", "1", "1", "0.000", "0", "3", "0", "1", "0", "1"},
             {"2", "11", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "2"},
             {"2", "12", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "3"},
             {"2", "13", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "4"},
             {"2", "14", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "5"},
             {"2", "15", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "6"},
             {"2", "16", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "7"},
             {"2", "17", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "8"},
             {"2", "18", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "9"},
             {"2", "19", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "10"},
             {"2", "20", Nothing, "False", Nothing, Nothing, "False", "0", "1", "4", "1", "1", "1", "1", "1", "1.000", "0", "3", "0", "1", "0", "11"}}

        ' GetLength(0) is the row count, 20 here, so the loop produces one master row per table
        ' row; the column order inside each row must match the field assignments below.
        For i As Integer = 0 To lstData.GetLength(0) - 1

            ' The new row carries the table's schema but is not part of the table until it is
            ' added at the end of the loop body.
            Dim dr As NkyKyuyoTankaData.M_NkyKyuyoTankaRow = ds.M_NkyKyuyoTanka.NewM_NkyKyuyoTankaRow

            ' Every generated row shares the same office ID and internal ID from the user context,
            ' so only the item category and item ID columns vary between rows.
            dr.JimushoID = usercontext.JimushoID
            dr.NaibuID = usercontext.Komonsaki.NaibuID

            dr.KoumokuKbn = lstData(i, 0)
            ' Integer.Parse turns the second column into the item ID, so "10" becomes 10; a
            ' non-numeric entry would throw a FormatException and stop the build partway.
            dr.KoumokuID = Integer.Parse(lstData(i, 1))
            ' The fixed "00000000" to "99999999" span makes each row valid for the whole date
            ' range, with no start or end limit.
            dr.StartYmd = "00000000"
            dr.EndYmd = "99999999"

            ' Rows 11 to 20 have no name and a use flag of "False", so they come out as unnamed,
            ' unused placeholder items.
            If lstData(i, 2) Is Nothing Then
                dr.SetKoumokuNameNull()
            Else
                dr.KoumokuName = lstData(i, 2)
            End If

            If lstData(i, 3) Is Nothing Then
                dr.SetKoumokuUseFlgNull()
            Else
                ' Boolean.Parse accepts "True" or "False" without regard to case; any other text
                ' throws.
                dr.KoumokuUseFlg = Boolean.Parse(lstData(i, 3))
            End If

            If lstData(i, 4) Is Nothing Then
                dr.SetKoumokuZokuseiCodeNull()
            Else
                dr.KoumokuZokuseiCode = lstData(i, 4)
            End If

            ' Unlike the other columns, a missing entry gives 0 instead of null. Every table row
            ' has Nothing here, so all generated rows get Hikazei = 0.
            If lstData(i, 5) Is Nothing Then
                dr.Hikazei = 0
            Else
                dr.Hikazei = Decimal.Parse(lstData(i, 5))
            End If

            If lstData(i, 6) Is Nothing Then
                dr.SetKeisanShikiUseFlgNull()
            Else
                dr.KeisanShikiUseFlg = Boolean.Parse(lstData(i, 6))
            End If

            If lstData(i, 7) Is Nothing Then
                dr.SetKeisanLevelNull()
            Else
                ' Rows with the calculation-formula flag set use level 6, the first two rows use
                ' 3, and the unused placeholders use 0.
                dr.KeisanLevel = Integer.Parse(lstData(i, 7))
            End If

            If lstData(i, 8) Is Nothing Then
                dr.SetShoteiRoudouKbnNull()
            Else
                dr.ShoteiRoudouKbn = lstData(i, 8)
            End If

            If lstData(i, 9) Is Nothing Then
                dr.SetShoteiRoudouKbn2Null()
            Else
                dr.ShoteiRoudouKbn2 = lstData(i, 9)
            End If

            If lstData(i, 10) Is Nothing Then
                dr.SetShoteiRoudouKbn3Null()
            Else
                dr.ShoteiRoudouKbn3 = lstData(i, 10)
            End If

            If lstData(i, 11) Is Nothing Then
                dr.SetShoteiRoudouKbn4Null()
            Else
                dr.ShoteiRoudouKbn4 = lstData(i, 11)
            End If

            If lstData(i, 12) Is Nothing Then
                dr.SetShoteiRoudouKbn5Null()
            Else
                dr.ShoteiRoudouKbn5 = lstData(i, 12)
            End If

            If lstData(i, 13) Is Nothing Then
                dr.SetShoteiRoudouKbn6Null()
            Else
                dr.ShoteiRoudouKbn6 = lstData(i, 13)
            End If

            If lstData(i, 14) Is Nothing Then
                dr.SetShoteiRoudouKbn7Null()
            Else
                dr.ShoteiRoudouKbn7 = lstData(i, 14)
            End If

            If lstData(i, 15) Is Nothing Then
                dr.SetWarimashiRitsuNull()
            Else
                ' Decimal.Parse keeps the written scale, so "1.250" becomes 1.250 for the
                ' weekday-normal row, and "0.000" gives zero for the row with item ID 10.
                dr.WarimashiRitsu = Decimal.Parse(lstData(i, 15))
            End If

            If lstData(i, 16) Is Nothing Then
                dr.SetMaeTankaHasuShoriTanniNull()
            Else
                dr.MaeTankaHasuShoriTanni = lstData(i, 16)
            End If

            If lstData(i, 17) Is Nothing Then
                dr.SetMaeTankaHasuShoriKbnNull()
            Else
                dr.MaeTankaHasuShoriKbn = lstData(i, 17)
            End If

            If lstData(i, 18) Is Nothing Then
                dr.SetTankaHasuShoriTanniNull()
            Else
                dr.TankaHasuShoriTanni = lstData(i, 18)
            End If

            If lstData(i, 19) Is Nothing Then
                dr.SetTankaHasuShoriKbnNull()
            Else
                dr.TankaHasuShoriKbn = lstData(i, 19)
            End If

            If lstData(i, 20) Is Nothing Then
                dr.SetShikyuSentakuKbnNull()
            Else
                dr.ShikyuSentakuKbn = lstData(i, 20)
            End If

            ' Display order is set only for rows 10 to 20, as 1 to 11. Rows 1 to 9 get a null
            ' display order.
            If lstData(i, 21) Is Nothing Then
                dr.SetHyojiJunjoNull()
            Else
                dr.HyojiJunjo = Integer.Parse(lstData(i, 21))
            End If

            ' The audit fields come from the logged-in user and the local clock. Date.Now is read
            ' once per row, so rows built in the same call can differ by a few ticks.
            dr.LastUpdateUserID = usercontext.User.UserID
            dr.LastUpdateTime = Date.Now
            ' Adding the row attaches it to the caller's table. It stays pending there until the
            ' caller persists the dataset.
            ds.M_NkyKyuyoTanka.AddM_NkyKyuyoTankaRow(dr)

        Next

        ' This is the same dataset instance that was passed in, now holding the 20 added rows, so
        ' the caller's reference sees the rows too.
        Return ds

    End Function

#End Region

End Class
