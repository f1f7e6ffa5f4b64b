' Builds default master rows for the Komonsaki in the user context: Amano layout mappings, bonus
' payment items and bonus deduction items come from tables held in the code, while the pay list
' layout is read through NkyKyuyoListLayoutDac. Each method takes a typed dataset, fills rows with
' the context's JimushoID, Komonsaki.NaibuID and user ID, and returns a dataset that the caller
' must use. Generated rows share the open validity range 00000000 to 99999999. The methods share
' no state and can run in any order. None of them saves anything itself; rows are only added to or
' read into the dataset.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' Adds 252 rows to M_NkyKyuyoAmanoLayout, one for each combination of KoyouKbnID 1 to 7 with
    ''' KoumokuKbn "1" (KoumokuID 1 to 24) or KoumokuKbn "6" (KoumokuID 1 to 12), giving 7 × (24 +
    ''' 12). Every row starts with all five AmanoKoumokuID columns null. Only combinations found in
    ''' the KoyouKbn table get values. Rows are appended without checking what ds already holds.
    ''' </summary>
    Friend Function CreateKyuyoAmanoLayout(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoAmanoLayoutData) As NkyKyuyoAmanoLayoutData
        Dim NkyKyuyoAmanoLayoutRow As NkyKyuyoAmanoLayoutData.M_NkyKyuyoAmanoLayoutRow

        ' Mapping table despite its name. Columns 0 to 2 are the KoyouKbnID, KoumokuKbn and
        ' KoumokuID to match, and columns 3 to 7 are AmanoKoumokuID1 to 5, with Nothing meaning
        ' null. Only KoyouKbnID 1 and 3 have entries, so rows for 2 and 4 to 7 keep all five IDs
        ' null. Example: {"1","1","2","2","3","4",...} gives KoyouKbnID 1, KoumokuKbn "1",
        ' KoumokuID 2 the IDs 2, 3, 4, null, null.
        Dim KoyouKbn(,) As String = _
            {{"1", "1", "1", "1", Nothing, Nothing, Nothing, Nothing}, _
            {"1", "1", "2", "2", "3", "4", Nothing, Nothing}, _
            {"1", "1", "4", "13", Nothing, Nothing, Nothing, Nothing}, _
            {"1", "1", "5", "15", Nothing, Nothing, Nothing, Nothing}, _
            {"1", "1", "6", "16", "18", Nothing, Nothing, Nothing}, _
            {"1", "1", "7", "17", "19", Nothing, Nothing, Nothing}, _
            {"1", "1", "9", "5", Nothing, Nothing, Nothing, Nothing}, _
            {"1", "1", "10", "20", Nothing, Nothing, Nothing, Nothing}, _
            {"1", "6", "3", "6", Nothing, Nothing, Nothing, Nothing}, _
            {"3", "1", "1", "1", Nothing, Nothing, Nothing, Nothing}, _
            {"3", "1", "2", "2", "3", "4", Nothing, Nothing}, _
            {"3", "1", "3", "31", "32", "33", "34", "35"}, _
            {"3", "1", "6", "36", "37", "38", "39", "40"}, _
            {"3", "6", "3", "6", Nothing, Nothing, Nothing, Nothing}}

        For i As Integer = 1 To 7
            ' KoumokuKbn and the KoumokuID counts below are paired by index j: kind "1" gets 24
            ' items and kind "6" gets 12.
            Dim KoumokuKbn() As String = {"1", "6"}
            For j As Integer = 0 To 1

                Dim KoumokuID() As Integer = {24, 12}
                For k As Integer = 1 To KoumokuID(j)
                    NkyKyuyoAmanoLayoutRow = ds.M_NkyKyuyoAmanoLayout.NewM_NkyKyuyoAmanoLayoutRow
                    With NkyKyuyoAmanoLayoutRow
                        .JimushoID = usercontext.JimushoID
                        .NaibuID = usercontext.Komonsaki.NaibuID
                        .KoyouKbnID = i
                        .KoumokuKbn = KoumokuKbn(j)
                        .KoumokuID = k
                        ' Open validity range shared by every row this method builds. Dates are
                        ' eight-character strings.
                        .StartYmd = "00000000"
                        .EndYmd = "99999999"
                        ' Nulling all five first means a combination without a table entry still
                        ' has each ID explicitly null.
                        .SetAmanoKoumokuID1Null()
                        .SetAmanoKoumokuID2Null()
                        .SetAmanoKoumokuID3Null()
                        .SetAmanoKoumokuID4Null()
                        .SetAmanoKoumokuID5Null()
                        .LastUpdateUserID = usercontext.User.UserID
                        ' Now is read per row, so timestamps within one call can differ slightly.
                        .LastUpdateTime = System.DateTime.Now

                        ' Linear scan of all 14 entries for each row. The keys are compared as
                        ' strings, so i and k are converted with ToString. No key triple repeats
                        ' in the table, so at most one entry matches. If one were repeated, the
                        ' later entry would overwrite the earlier one.
                        For l As Integer = 0 To KoyouKbn.GetLength(0) - 1
                            If KoyouKbn(l, 0) = i.ToString AndAlso KoyouKbn(l, 1) = KoumokuKbn(j) AndAlso KoyouKbn(l, 2) = k.ToString Then
                                ' Nothing repeats the earlier null. A value is parsed with
                                ' Int32.Parse, so any entry added to the table must be numeric
                                ' text or the call throws.
                                If KoyouKbn(l, 3) Is Nothing Then
                                    .SetAmanoKoumokuID1Null()
                                Else
                                    .AmanoKoumokuID1 = Int32.Parse(KoyouKbn(l, 3))
                                End If
                                If KoyouKbn(l, 4) Is Nothing Then
                                    .SetAmanoKoumokuID2Null()
                                Else
                                    .AmanoKoumokuID2 = Int32.Parse(KoyouKbn(l, 4))
                                End If
                                If KoyouKbn(l, 5) Is Nothing Then
                                    .SetAmanoKoumokuID3Null()
                                Else
                                    .AmanoKoumokuID3 = Int32.Parse(KoyouKbn(l, 5))
                                End If
                                If KoyouKbn(l, 6) Is Nothing Then
                                    .SetAmanoKoumokuID4Null()
                                Else
                                    .AmanoKoumokuID4 = Int32.Parse(KoyouKbn(l, 6))
                                End If
                                If KoyouKbn(l, 7) Is Nothing Then
                                    .SetAmanoKoumokuID5Null()
                                Else
                                    .AmanoKoumokuID5 = Int32.Parse(KoyouKbn(l, 7))
                                End If
                            End If
                        Next
                    End With

                    ' The row is added only after every column, including the mapped IDs, is set.
                    ds.M_NkyKyuyoAmanoLayout.AddM_NkyKyuyoAmanoLayoutRow(NkyKyuyoAmanoLayoutRow)
                Next
            Next
        Next

        ' Returns the same dataset instance that was passed in, with the new rows added.
        Return ds
    End Function

    ''' <summary>
    ''' The incoming ds is not read. The parameter is replaced by the dataset SelectInfoToGenpon
    ''' returns for the context's JimushoID and NaibuID, with the other arguments Nothing, Nothing
    ''' and 0. The caller must therefore use the return value.
    ''' </summary>
    Friend Function CreateKyuyoListLayout(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoListLayoutData) As NkyKyuyoListLayoutData
        Dim NkyKyuyoListLayoutDac As NkyKyuyoListLayoutDac = New NkyKyuyoListLayoutDac
        ' DirectCast throws InvalidCastException if the returned object is not an
        ' NkyKyuyoListLayoutData.
        ds = DirectCast(NkyKyuyoListLayoutDac.SelectInfoToGenpon(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyKyuyoListLayoutData)

        Dim row As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow

        ' Only LastUpdateUserID is restamped. LastUpdateTime and every other column keep the
        ' values that were read.
        For Each row In ds.M_NkyKyuyoListLayout.Rows
            row.LastUpdateUserID = usercontext.User.UserID
        Next
        Return ds
    End Function

    ''' <summary>
    ''' Adds 20 rows to M_NkyShoyoShikyu under KoumokuKbn "3", KoumokuID 1 to 20, using the column
    ''' order listed in the comment after the table. Only item 1 has a name, KoumokuUseFlg True and
    ''' KeisanLevel 4. Items 2 to 20 are unnamed, unused and at level 0. Each item's HyojiJunjo
    ''' equals its KoumokuID.
    ''' </summary>
    Friend Function CreateShoyoShikyu(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoShikyuData) As NkyShoyoShikyuData

        Dim NkyShoyoShikyuRow As NkyShoyoShikyuData.M_NkyShoyoShikyuRow
        ' Text table. Columns 3, 6, 10 and 11 must be "True" or "False" for Boolean.Parse, and
        ' columns 1, 12 and 14 must be numeric text. Otherwise the method throws partway through,
        ' and rows added before the failure stay in ds.
        Dim Data(,) As String = _
        {{"3", "1", "賞与額", "True", Nothing, "1", "True", "1", "1", "2", "False", "False", "4", "3", "1"}, _
         {"3", "2", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "2"}, _
         {"3", "3", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "3"}, _
         {"3", "4", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "4"}, _
         {"3", "5", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "5"}, _
         {"3", "6", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "6"}, _
         {"3", "7", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "7"}, _
         {"3", "8", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "8"}, _
         {"3", "9", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "9"}, _
         {"3", "10", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "10"}, _
         {"3", "11", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "11"}, _
         {"3", "12", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "12"}, _
         {"3", "13", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "13"}, _
         {"3", "14", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "14"}, _
         {"3", "15", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "15"}, _
         {"3", "16", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "16"}, _
         {"3", "17", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "17"}, _
         {"3", "18", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "18"}, _
         {"3", "19", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "19"}, _
         {"3", "20", Nothing, "False", Nothing, "1", "True", "1", "1", "2", "False", "False", "0", "3", "20"}}
        '{"<KoumokuKbn>", "<KoumokuID>", "<KoumokuName>", "<KoumokuUseFlg>", "<KoumokuZokuseiCode>", "<KagenKbn>", "<KazeiKbn>", "<ChinginShukeiKbn>", "<HoushuShukeiKbn>", "<TitlePrintKbn>", "<KeisanShikiUseFlg>", "<KeisanTableUseFlg>", "<KeisanLevel>", "<ShikyuHasuShori>", "<HyojiJunjo>"}
        For i As Integer = 0 To Data.GetLength(0) - 1
            NkyShoyoShikyuRow = ds.M_NkyShoyoShikyu.NewM_NkyShoyoShikyuRow

            With NkyShoyoShikyuRow
                .JimushoID = usercontext.JimushoID
                .NaibuID = usercontext.Komonsaki.NaibuID
                .KoumokuKbn = Data(i, 0)
                .KoumokuID = Int32.Parse(Data(i, 1))
                .StartYmd = "00000000"
                .EndYmd = "99999999"
                ' Each column follows the same pattern: Nothing becomes null through the typed
                ' Set...Null method, and anything else is assigned, parsed first where the column
                ' is not a string. Example: row 2 has Nothing in column 2, so its KoumokuName is
                ' null.
                If Data(i, 2) Is Nothing Then
                    .SetKoumokuNameNull()
                Else
                    .KoumokuName = Data(i, 2)
                End If
                If Data(i, 3) Is Nothing Then
                    .SetKoumokuUseFlgNull()
                Else
                    .KoumokuUseFlg = Boolean.Parse(Data(i, 3))
                End If
                ' KoumokuZokuseiCode is Nothing in every row, so all 20 rows get a null code here.
                If Data(i, 4) Is Nothing Then
                    .SetKoumokuZokuseiCodeNull()
                Else
                    .KoumokuZokuseiCode = Data(i, 4)
                End If
                If Data(i, 5) Is Nothing Then
                    .SetKagenKbnNull()
                Else
                    .KagenKbn = Data(i, 5)
                End If
                If Data(i, 6) Is Nothing Then
                    .SetKazeiKbnNull()
                Else
                    .KazeiKbn = Boolean.Parse(Data(i, 6))
                End If
                If Data(i, 7) Is Nothing Then
                    .SetChinginShukeiKbnNull()
                Else
                    .ChinginShukeiKbn = Data(i, 7)
                End If
                If Data(i, 8) Is Nothing Then
                    .SetHoushuShukeiKbnNull()
                Else
                    .HoushuShukeiKbn = Data(i, 8)
                End If
                If Data(i, 9) Is Nothing Then
                    .SetTitlePrintKbnNull()
                Else
                    .TitlePrintKbn = Data(i, 9)
                End If
                If Data(i, 10) Is Nothing Then
                    .SetKeisanShikiUseFlgNull()
                Else
                    .KeisanShikiUseFlg = Boolean.Parse(Data(i, 10))
                End If
                If Data(i, 11) Is Nothing Then
                    .SetKeisanTableUseFlgNull()
                Else
                    .KeisanTableUseFlg = Boolean.Parse(Data(i, 11))
                End If
                If Data(i, 12) Is Nothing Then
                    .SetKeisanLevelNull()
                Else
                    .KeisanLevel = Int32.Parse(Data(i, 12))
                End If
                If Data(i, 13) Is Nothing Then
                    .SetShikyuHasuShoriNull()
                Else
                    .ShikyuHasuShori = Data(i, 13)
                End If
                If Data(i, 14) Is Nothing Then
                    .SetHyojiJunjoNull()
                Else
                    .HyojiJunjo = Int32.Parse(Data(i, 14))
                End If
                .LastUpdateUserID = usercontext.User.UserID
                .LastUpdateTime = System.DateTime.Now
            End With
            ds.M_NkyShoyoShikyu.AddM_NkyShoyoShikyuRow(NkyShoyoShikyuRow)
        Next

        ' Same dataset as passed in, now holding the 20 new rows in addition to any it already
        ' had.
        Return ds

    End Function

    ''' <summary>
    ''' Adds 20 rows to M_NkyShoyoKojo under KoumokuKbn "4". Items 1 to 7 are named and in use, with
    ''' codes "001" to "007", TitlePrintKbn "1", KeisanLevel 9 and no HyojiJunjo. Items 8 to 20 are
    ''' unnamed and unused, with TitlePrintKbn "2", level 0 and HyojiJunjo 1 to 13, which is
    ''' KoumokuID minus 7 (item 8 gets 1).
    ''' </summary>
    Friend Function CreateShoyoKojo(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoKojoData) As NkyShoyoKojoData

        Dim NkyShoyoKojoRow As NkyShoyoKojoData.M_NkyShoyoKojoRow
        ' KojoHasuShori is "3" in every row except item 7, which has "1". Columns 1, 7 and 9 are
        ' parsed as Integer and columns 3 and 6 as Boolean. A bad value throws after earlier rows
        ' were already added to ds.
        Dim Data(,) As String = _
        {{"4", "1", "健康保険", "True", "001", "1", "False", "9", "3", Nothing}, _
         {"4", "2", "介護保険", "True", "002", "1", "False", "9", "3", Nothing}, _
         {"4", "3", "厚生年金", "True", "003", "1", "False", "9", "3", Nothing}, _
         {"4", "4", "年金基金", "True", "004", "1", "False", "9", "3", Nothing}, _
         {"4", "5", "社保調整", "True", "005", "1", "False", "9", "3", Nothing}, _
         {"4", "6", "雇用保険", "True", "006", "1", "False", "9", "3", Nothing}, _
         {"4", "7", "所得税", "True", "007", "1", "False", "9", "1", Nothing}, _
         {"4", "8", Nothing, "False", Nothing, "2", "False", "0", "3", "1"}, _
         {"4", "9", Nothing, "False", Nothing, "2", "False", "0", "3", "2"}, _
         {"4", "10", Nothing, "False", Nothing, "2", "False", "0", "3", "3"}, _
         {"4", "11", Nothing, "False", Nothing, "2", "False", "0", "3", "4"}, _
         {"4", "12", Nothing, "False", Nothing, "2", "False", "0", "3", "5"}, _
         {"4", "13", Nothing, "False", Nothing, "2", "False", "0", "3", "6"}, _
         {"4", "14", Nothing, "False", Nothing, "2", "False", "0", "3", "7"}, _
         {"4", "15", Nothing, "False", Nothing, "2", "False", "0", "3", "8"}, _
         {"4", "16", Nothing, "False", Nothing, "2", "False", "0", "3", "9"}, _
         {"4", "17", Nothing, "False", Nothing, "2", "False", "0", "3", "10"}, _
         {"4", "18", Nothing, "False", Nothing, "2", "False", "0", "3", "11"}, _
         {"4", "19", Nothing, "False", Nothing, "2", "False", "0", "3", "12"}, _
         {"4", "20", Nothing, "False", Nothing, "2", "False", "0", "3", "13"}}
        '{"<KoumokuKbn>", "<KoumokuID>", "<KoumokuName>", "<KoumokuUseFlg>", "<KoumokuZokuseiCode>", "<TitlePrintKbn>", "<KeisanShikiUseFlg>", "<KeisanLevel>", "<KojoHasuShori>", "<HyojiJunjo>"}

        For i As Integer = 0 To Data.GetLength(0) - 1
            NkyShoyoKojoRow = ds.M_NkyShoyoKojo.NewM_NkyShoyoKojoRow

            With NkyShoyoKojoRow
                .JimushoID = usercontext.JimushoID
                .NaibuID = usercontext.Komonsaki.NaibuID
                .KoumokuKbn = Data(i, 0)
                .KoumokuID = Int32.Parse(Data(i, 1))
                .StartYmd = "00000000"
                .EndYmd = "99999999"
                If Data(i, 2) Is Nothing Then
                    .SetKoumokuNameNull()
                Else
                    .KoumokuName = Data(i, 2)
                End If
                If Data(i, 3) Is Nothing Then
                    .SetKoumokuUseFlgNull()
                Else
                    .KoumokuUseFlg = Boolean.Parse(Data(i, 3))
                End If
                If Data(i, 4) Is Nothing Then
                    .SetKoumokuZokuseiCodeNull()
                Else
                    ' KoumokuZokuseiCode is stored as a string, so the leading zeros of "001" to
                    ' "007" are kept.
                    .KoumokuZokuseiCode = Data(i, 4)
                End If
                If Data(i, 5) Is Nothing Then
                    .SetTitlePrintKbnNull()
                Else
                    .TitlePrintKbn = Data(i, 5)
                End If
                If Data(i, 6) Is Nothing Then
                    .SetKeisanShikiUseFlgNull()
                Else
                    .KeisanShikiUseFlg = Boolean.Parse(Data(i, 6))
                End If
                If Data(i, 7) Is Nothing Then
                    .SetKeisanLevelNull()
                Else
                    .KeisanLevel = Int32.Parse(Data(i, 7))
                End If
                If Data(i, 8) Is Nothing Then
                    .SetKojoHasuShoriNull()
                Else
                    .KojoHasuShori = Data(i, 8)
                End If

                ' HyojiJunjo is null for items 1 to 7, whose column 9 is Nothing.
                If Data(i, 9) Is Nothing Then
                    .SetHyojiJunjoNull()
                Else
                    .HyojiJunjo = Int32.Parse(Data(i, 9))
                End If
                .LastUpdateUserID = usercontext.User.UserID
                .LastUpdateTime = System.DateTime.Now
            End With
            ds.M_NkyShoyoKojo.AddM_NkyShoyoKojoRow(NkyShoyoKojoRow)
        Next

        ' Returns the same dataset that was passed in, with the 20 rows appended.
        Return ds
    End Function

End Class
