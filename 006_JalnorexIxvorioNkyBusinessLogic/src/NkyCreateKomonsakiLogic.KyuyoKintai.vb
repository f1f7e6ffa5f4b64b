' Builds default master rows for one client across six typed datasets: employment-category
' calendars, salary and bonus payment days, free headings, a free item, and payroll attendance
' items. Each Create method takes the user context and a dataset, appends new rows stamped with
' the office ID, the client's NaibuID, the current user ID and the current time, and returns that
' same dataset. Every row gets the range "00000000" to "99999999", which brackets any eight-digit
' date. The methods neither call nor read each other, so they can run in any order.
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess

Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase


#Region "All 係なし"

#Region "労働分野"


#Region "雇用区分・カレンダーTBL"

    ''' <summary>
    ''' Adds 84 rows, one per employment category (1 to 7) and month (1 to 12), each with a default
    ''' day count for that month.
    ''' </summary>
    Friend Function CreateKoyouKbnCalender(ByVal usercontext As UserContextData, _
                                           ByVal ds As NkyKoyouKbnCalenderData) As NkyKoyouKbnCalenderData


        ' This 12-slot allocation is replaced below by one of the two literal tables.
        Dim kisanNissuTuki(11) As Integer
        Dim year As DateTime = usercontext.Komonsaki.FromJigyoNendo


        ' The leap test uses the calendar year of FromJigyoNendo. The two tables differ only in
        ' the third entry, so only Tsuki 3 changes, getting 29 in a leap year and 28 otherwise.
        If DateTime.IsLeapYear(year.Year) = True Then
            Dim daysLeap() As Integer = {31, 31, 29, 31, 30, 31, 30, 31, 31, 30, 31, 30}
            kisanNissuTuki = daysLeap
        Else
            Dim daysNotLeap() As Integer = {31, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30}
            kisanNissuTuki = daysNotLeap
        End If


        For kobanKbn As Integer = 1 To 7
            For i As Integer = 1 To 12
                Dim row As NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow = ds.M_NkyKoyouKbnCalender.NewM_NkyKoyouKbnCalenderRow
                row.JimushoID = usercontext.JimushoID
                row.NaibuID = usercontext.Komonsaki.NaibuID
                row.KoyouKbnID = kobanKbn
                row.Tsuki = i
                row.StartYmd = "00000000"
                row.EndYmd = "99999999"
                ' Tsuki is 1-based and the table is 0-based. For example, Tsuki 1 reads index 0
                ' (31) and Tsuki 3 reads index 2 (28 or 29).
                row.KisanNissu = kisanNissuTuki(i - 1)

                row.KisanNissuKbn = False

                ' Working days, working hours and holiday count start as null; only KisanNissu is
                ' filled.
                row.SetShoteiRoudouNissuNull()
                row.SetShoteiRoudouJikanNull()
                row.ShoteiRoudouJikanKbn = False
                row.SetShoteiKyujitsuNissuNull()

                row.LastUpdateUserID = usercontext.User.UserID
                ' DateTime.Now is read again for each row, so the timestamps within one call can
                ' differ slightly.
                row.LastUpdateTime = DateTime.Now
                ds.M_NkyKoyouKbnCalender.AddM_NkyKoyouKbnCalenderRow(row)
            Next

        Next

        ' Returns the caller's dataset with the new rows appended; rows already in it are left as
        ' they were.
        Return ds
    End Function

#End Region

#End Region

#Region "賃金分野"

#Region "給与支給日"
    ''' <summary>
    ''' Adds 48 salary pay-day rows: payment categories 0 to 3 times months 1 to 12, each with Kai
    ''' fixed at 1 and a null pay day.
    ''' </summary>
    Friend Function CreateKyuyoShikyubi(ByVal usercontext As UserContextData, _
                                        ByVal ds As NkyKyuyoShikyubiData) As NkyKyuyoShikyubiData

        For kobanKbn As Integer = 0 To 3
            For tuki As Integer = 1 To 12


                Dim row As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = ds.M_NkyKyuyoShikyubi.NewM_NkyKyuyoShikyubiRow
                row.JimushoID = usercontext.JimushoID
                row.NaibuID = usercontext.Komonsaki.NaibuID
                row.ShikyuKbnID = kobanKbn
                row.Tsuki = tuki
                row.Kai = 1
                row.StartYmd = "00000000"
                row.EndYmd = "99999999"
                row.SetShikyubiNull()
                ' Only the month-1 row of each category gets InputFlg True; the other eleven get
                ' False.
                If tuki = 1 Then
                    row.InputFlg = True
                Else
                    row.InputFlg = False
                End If
                row.LastUpdateUserID = usercontext.User.UserID
                row.LastUpdateTime = DateTime.Now
                ds.M_NkyKyuyoShikyubi.AddM_NkyKyuyoShikyubiRow(row)

            Next
        Next

        Return ds
    End Function
#End Region

#Region "賞与支給日"
    ''' <summary>
    ''' Adds 20 bonus pay-day rows: payment categories 0 to 3 times bonus rounds 1 to 5, with a null
    ''' pay day and a null bonus name.
    ''' </summary>
    Friend Function CreateShoyoShikyubi(ByVal usercontext As UserContextData, _
                                        ByVal ds As NkyShoyoShikyubiData) As NkyShoyoShikyubiData
        For kobanKbn As Integer = 0 To 3
            For tuki As Integer = 1 To 5

                Dim row As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow = ds.M_NkyShoyoShikyubi.NewM_NkyShoyoShikyubiRow
                row.JimushoID = usercontext.JimushoID
                row.NaibuID = usercontext.Komonsaki.NaibuID
                row.ShikyuKbnID = kobanKbn
                ' The loop counter named tuki is stored in Kai, not Tsuki. Tsuki is 0 on every
                ' bonus row.
                row.Tsuki = 0
                row.Kai = tuki
                row.StartYmd = "00000000"
                row.EndYmd = "99999999"
                row.SetShikyubiNull()
                row.SetShoyoNameNull()
                ' Only round 1 of each category is flagged for input, giving four True rows out of
                ' twenty.
                If tuki = 1 Then
                    row.InputFlg = True
                Else
                    row.InputFlg = False
                End If
                row.LastUpdateUserID = usercontext.User.UserID
                row.LastUpdateTime = DateTime.Now
                ds.M_NkyShoyoShikyubi.AddM_NkyShoyoShikyubiRow(row)

            Next
        Next

        Return ds
    End Function
#End Region

#End Region

#End Region


#Region "今年度なし〜Kintaiまで"
    ''' <summary>
    ''' Adds five heading rows with FreeMidashiID 1 to 5 and null names.
    ''' </summary>
    Friend Function CreateFreeMidashi(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyFreeMidashiData) As NkyFreeMidashiData
        For freeMidashiID As Integer = 1 To 5
            Dim row As NkyFreeMidashiData.M_NkyFreeMidashiRow = ds.M_NkyFreeMidashi.NewM_NkyFreeMidashiRow

            row.JimushoID = usercontext.JimushoID
            row.NaibuID = usercontext.Komonsaki.NaibuID
            row.FreeMidashiID = freeMidashiID

            row.StartYmd = "00000000"
            row.EndYmd = "99999999"
            row.SetFreeMidashiNameNull()


            row.LastUpdateUserID = usercontext.User.UserID
            row.LastUpdateTime = DateTime.Now

            ds.M_NkyFreeMidashi.AddM_NkyFreeMidashiRow(row)

        Next

        Return ds
    End Function
#End Region

#Region "フリー項目"
    ''' <summary>
    ''' Adds exactly one row, with FreeMidashiID 0, FreeKoumokuID 0 and a null code and name.
    ''' </summary>
    Friend Function CreateFreeKoumoku(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyFreeKoumokuData) As NkyFreeKoumokuData


        Dim row As NkyFreeKoumokuData.M_NkyFreeKoumokuRow = ds.M_NkyFreeKoumoku.NewM_NkyFreeKoumokuRow
        row.JimushoID = usercontext.JimushoID
        row.NaibuID = usercontext.Komonsaki.NaibuID
        row.FreeMidashiID = 0
        row.FreeKoumokuID = 0
        row.StartYmd = "00000000"
        row.EndYmd = "99999999"
        row.SetFreeKoumokuCodeNull()
        row.SetFreeKoumokuNameNull()
        row.LastUpdateUserID = usercontext.User.UserID
        row.LastUpdateTime = DateTime.Now
        ds.M_NkyFreeKoumoku.AddM_NkyFreeKoumokuRow(row)

        Return ds
    End Function
#End Region

    ''' <summary>
    ''' Turns each row of the table below into one attendance-item row. The eleven columns, in
    ''' order, feed KoumokuKbn, KoumokuID, KoumokuName, KoumokuUseFlg, KoumokuZokuseiCode,
    ''' KintaiInputKbn, KagenKbn, TitlePrintKbn, KeisanShikiUseFlg, KeisanLevel and HyojiJunjo.
    ''' </summary>
    Friend Function CreateKyuyoKintai(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyKyuyoKintaiData) As NkyKyuyoKintaiData

        ' There are 24 entries. IDs 1 to 11 are named and in use, and IDs 12 to 24 are unnamed,
        ' unused and have input kind "0" and level "0". HyojiJunjo is Nothing for IDs 1 to 10 and
        ' runs 1 to 14 from ID 11 onward; for example, ID 11 gets 1 and ID 24 gets 14. Only ID 11
        ' is named, in use and also ordered.
        Dim cmbArray(,) As String = {{"1", "1", "労働日数", "True", "001", "1", "1", "2", "False", "1", Nothing}, _
                                     {"1", "2", "出勤日数", "True", "010", "1", "1", "2", "False", "1", Nothing}, _
                                     {"1", "3", "出勤時間", "True", "011", "2", "1", "2", "False", "1", Nothing}, _
                                     {"1", "4", "平日普通", "True", "002", "2", "1", "2", "False", "1", Nothing}, _
                                     {"1", "5", "平日深夜", "True", "003", "2", "1", "2", "False", "1", Nothing}, _
                                     {"1", "6", "休日普通", "True", "004", "2", "1", "2", "False", "1", Nothing}, _
                                     {"1", "7", "休日深夜", "True", "005", "2", "1", "2", "False", "1", Nothing}, _
                                     {"1", "8", "60超残業", "True", "007", "2", "1", "2", "False", "1", Nothing}, _
                                     {"1", "9", "欠勤", "True", "008", "1", "1", "2", "False", "1", Nothing}, _
                                     {"1", "10", "不就労", "True", "009", "2", "1", "2", "False", "1", Nothing}, _
                                     {"1", "11", "45超残業", "True", Nothing, "2", "1", "2", "False", "1", "1"}, _
                                     {"1", "12", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "2"}, _
                                     {"1", "13", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "3"}, _
                                     {"1", "14", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "4"}, _
                                     {"1", "15", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "5"}, _
                                     {"1", "16", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "6"}, _
                                     {"1", "17", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "7"}, _
                                     {"1", "18", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "8"}, _
                                     {"1", "19", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "9"}, _
                                     {"1", "20", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "10"}, _
                                     {"1", "21", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "11"}, _
                                     {"1", "22", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "12"}, _
                                     {"1", "23", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "13"}, _
                                     {"1", "24", Nothing, "False", Nothing, "0", "1", "2", "False", "0", "14"}}

        ' GetLength(0) counts the table's rows (24), so adding or removing an entry needs no
        ' change to the loop.
        For i As Integer = 0 To cmbArray.GetLength(0) - 1

            Dim row As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = ds.M_NkyKyuyoKintai.NewM_NkyKyuyoKintaiRow
            row.JimushoID = usercontext.JimushoID
            row.NaibuID = usercontext.Komonsaki.NaibuID
            ' Every entry has KoumokuKbn "1", so all items fall under a single kind.
            row.KoumokuKbn = cmbArray(i, 0)
            ' KoumokuID is parsed with no null check. Int32.Parse throws on Nothing or on a
            ' non-numeric string, so column 1 must always hold a number.
            row.KoumokuID = Int32.Parse(cmbArray(i, 1))

            row.StartYmd = "00000000"
            row.EndYmd = "99999999"
            ' Each optional column follows the same pattern: Nothing in the table becomes a
            ' database null through the SetXxxNull method, and any other value is assigned or
            ' parsed.
            If cmbArray(i, 2) Is Nothing Then
                row.SetKoumokuNameNull()
            Else
                row.KoumokuName = cmbArray(i, 2)
            End If
            If cmbArray(i, 3) Is Nothing Then
                row.SetKoumokuUseFlgNull()
            Else
                ' Boolean.Parse accepts only "True" or "False" (case-insensitive, surrounding
                ' spaces allowed) and throws on anything else.
                row.KoumokuUseFlg = Boolean.Parse(cmbArray(i, 3))
            End If
            If cmbArray(i, 4) Is Nothing Then
                row.SetKoumokuZokuseiCodeNull()
            Else
                ' Attribute codes stay strings so their leading zeros, as in "001", are kept. IDs
                ' 11 to 24 have none and get null.
                row.KoumokuZokuseiCode = cmbArray(i, 4)
            End If
            If cmbArray(i, 5) Is Nothing Then
                row.SetKintaiInputKbnNull()
            Else
                row.KintaiInputKbn = cmbArray(i, 5)
            End If
            If cmbArray(i, 6) Is Nothing Then
                row.SetKagenKbnNull()
            Else
                row.KagenKbn = cmbArray(i, 6)
            End If
            If cmbArray(i, 7) Is Nothing Then
                row.SetTitlePrintKbnNull()
            Else
                row.TitlePrintKbn = cmbArray(i, 7)

            End If
            If cmbArray(i, 8) Is Nothing Then
                row.SetKeisanShikiUseFlgNull()
            Else
                ' KeisanShikiUseFlg is "False" on every entry, so no item starts out using a
                ' formula.
                row.KeisanShikiUseFlg = Boolean.Parse(cmbArray(i, 8))
            End If
            If cmbArray(i, 9) Is Nothing Then
                row.SetKeisanLevelNull()
            Else
                ' KeisanLevel is parsed to an integer, giving 1 for the named items and 0 for the
                ' blank ones.
                row.KeisanLevel = Int32.Parse(cmbArray(i, 9))
            End If
            If cmbArray(i, 10) Is Nothing Then
                row.SetHyojiJunjoNull()
            Else
                ' A null HyojiJunjo marks IDs 1 to 10; IDs 11 to 24 get 1 to 14 in ID order.
                row.HyojiJunjo = Int32.Parse(cmbArray(i, 10))
            End If
            row.LastUpdateUserID = usercontext.User.UserID
            row.LastUpdateTime = DateTime.Now
            ' Rows are added in table order, so KoumokuID 1 is appended first and 24 last.
            ds.M_NkyKyuyoKintai.AddM_NkyKyuyoKintaiRow(row)

        Next

        Return ds
    End Function

End Class
