' Builds the default set of payment items for a client. CreateKyuyoShikyu picks one of two fixed
' 30-row tables, depending on what GetKaniYoshikiKbn returns for the user context, and copies each
' table row into a new M_NkyKyuyoShikyu row of the dataset it was given. Each table row holds 20
' strings, and a string's position decides which column it fills. Nothing becomes a null column,
' and Boolean and Integer cells are parsed as they are copied. The office, client and updating
' user come from the user context, and the filled dataset is returned with its new rows only
' added, not saved.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKeisanKoumokuData
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyCommon

'     <summary>
'     粉濱ｵ豁点粉ｭｭ邵ｺ蜉ｱ繝ｻ闖ｫ
'     </summary>
'     <remarks></remarks>
Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' Adds 30 rows to ds.M_NkyKyuyoShikyu and returns that same ds instance. usercontext must
    ''' carry JimushoID, Komonsaki.NaibuID and User.UserID, because every row reads them.
    ''' </summary>
    Friend Function CreateKyuyoShikyu(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyKyuyoShikyuData) As NkyKyuyoShikyuData

        ' The returned value must not be Nothing, because Equals is called on it. Only "0" and "1"
        ' choose a table; the loop below reads aryString, so it depends on one of the two branches
        ' having assigned it.
        Dim kaniYoshiki As String = GetKaniYoshikiKbn(usercontext)

        ' This is a 30-by-20 grid: the first index is the item, and the second is the field
        ' position that the loop maps to a column (0 KoumokuKbn, 1 KoumokuID, 2 name, … 19
        ' HyojiJunjo).
        Dim aryString(,) As String

        If kaniYoshiki.Equals("0") Then

            ' In this table, items 11–15 are named and in use. Display order puts items 11–22 at
            ' 1–12, items 24–30 at 13–19, items 4–8 at 20–24, items 9–10 at 25–26 and item 23 at
            ' 27, so numbers 1–27 each appear once. Items 1–3 have no display order.
            aryString = New String(,) {{"3", "1", "基本給", "True", "001", "1", "True", "1", "0", "1", "1", "0", "True", "True", "1", "True", "False", "5", "3", Nothing}, _
                        {"3", "2", "通勤費", "True", "002", "1", "True", "0", "0", "1", "1", "0", "False", "False", "1", "False", "False", "4", "3", Nothing}, _
                        {"3", "3", "振替手当", "True", "003", "1", "True", "0", "0", "1", "1", "0", "False", "False", "2", "False", "False", "4", "3", Nothing}, _
                        {"3", "4", "平日普通", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "20"}, _
                        {"3", "5", "平日深夜", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "21"}, _
                        {"3", "6", "休日普通", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "22"}, _
                        {"3", "7", "休日深夜", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "23"}, _
                        {"3", "8", "60超残業", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "24"}, _
                        {"3", "9", "欠勤", "True", Nothing, "0", "True", "1", "0", "1", "1", "2", "False", "False", "2", "True", "False", "7", "3", "25"}, _
                        {"3", "10", "不就労", "True", Nothing, "0", "True", "1", "0", "1", "1", "2", "False", "False", "2", "True", "False", "7", "3", "26"}, _
                        {"3", "11", "職能手当", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "1"}, _
                        {"3", "12", "役職手当", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "2"}, _
                        {"3", "13", "皆勤手当", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "3"}, _
                        {"3", "14", "家族手当", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "4"}, _
                        {"3", "15", "住宅手当", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "5"}, _
                        {"3", "16", "手当１", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "6"}, _
                        {"3", "17", "手当２", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "7"}, _
                        {"3", "18", "手当３", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "8"}, _
                        {"3", "19", "手当４", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "9"}, _
                        {"3", "20", "変手当１", "True", Nothing, "1", "True", "1", "1", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "10"}, _
                        {"3", "21", "変手当２", "True", Nothing, "1", "True", "1", "1", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "11"}, _
                        {"3", "22", "変手当３", "True", Nothing, "1", "True", "1", "1", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "12"}, _
                        {"3", "23", "45超残業", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "27"}, _
                        {"3", "24", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "13"}, _
                        {"3", "25", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "14"}, _
                        {"3", "26", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "15"}, _
                        {"3", "27", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "16"}, _
                        {"3", "28", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "17"}, _
                        {"3", "29", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "18"}, _
                        {"3", "30", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "19"}}

        ElseIf kaniYoshiki.Equals("1") Then

            ' This table has the same 30 items and flags as the "0" table, except that items 11–15
            ' have no name but stay in use, and the display order differs. For example, items
            ' 16–19 take orders 1–4, items 4–7 take 5–8, and items 11–15 move to 19–23. The
            ' numbers 1–27 are still each used once.
            aryString = New String(,) {{"3", "1", "基本給", "True", "001", "1", "True", "1", "0", "1", "1", "0", "True", "True", "1", "True", "False", "5", "3", Nothing}, _
                        {"3", "2", "通勤費", "True", "002", "1", "True", "0", "0", "1", "1", "0", "False", "False", "1", "False", "False", "4", "3", Nothing}, _
                        {"3", "3", "振替手当", "True", "003", "1", "True", "0", "0", "1", "1", "0", "False", "False", "2", "False", "False", "4", "3", Nothing}, _
                        {"3", "4", "平日普通", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "5"}, _
                        {"3", "5", "平日深夜", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "6"}, _
                        {"3", "6", "休日普通", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "7"}, _
                        {"3", "7", "休日深夜", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "8"}, _
                        {"3", "8", "60超残業", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "24"}, _
                        {"3", "9", "欠勤", "True", Nothing, "0", "True", "1", "0", "1", "1", "2", "False", "False", "2", "True", "False", "7", "3", "25"}, _
                        {"3", "10", "不就労", "True", Nothing, "0", "True", "1", "0", "1", "1", "2", "False", "False", "2", "True", "False", "7", "3", "26"}, _
                        {"3", "11", Nothing, "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "19"}, _
                        {"3", "12", Nothing, "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "20"}, _
                        {"3", "13", Nothing, "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "21"}, _
                        {"3", "14", Nothing, "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "22"}, _
                        {"3", "15", Nothing, "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "23"}, _
                        {"3", "16", "手当１", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "1"}, _
                        {"3", "17", "手当２", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "2"}, _
                        {"3", "18", "手当３", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "3"}, _
                        {"3", "19", "手当４", "True", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "4"}, _
                        {"3", "20", "変手当１", "True", Nothing, "1", "True", "1", "1", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "9"}, _
                        {"3", "21", "変手当２", "True", Nothing, "1", "True", "1", "1", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "10"}, _
                        {"3", "22", "変手当３", "True", Nothing, "1", "True", "1", "1", "1", "1", "0", "False", "False", "2", "False", "False", "0", "3", "11"}, _
                        {"3", "23", "45超残業", "True", Nothing, "1", "True", "1", "0", "1", "1", "1", "False", "False", "2", "True", "False", "7", "3", "27"}, _
                        {"3", "24", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "12"}, _
                        {"3", "25", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "13"}, _
                        {"3", "26", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "14"}, _
                        {"3", "27", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "15"}, _
                        {"3", "28", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "16"}, _
                        {"3", "29", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "17"}, _
                        {"3", "30", Nothing, "False", Nothing, "1", "True", "0", "0", "1", "1", "0", "True", "True", "2", "False", "False", "0", "3", "18"}}
        End If

        Dim rec As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow

        Dim i As Integer

        ' GetLength(0) is the row count, which is 30 for both tables, so exactly 30 rows are added
        ' per call.
        For i = 0 To aryString.GetLength(0) - 1

            ' NewM_NkyKyuyoShikyuRow only creates a row that follows the table's schema. The row
            ' joins the table only when AddM_NkyKyuyoShikyuRow is called at the end of the
            ' iteration.
            rec = ds.M_NkyKyuyoShikyu.NewM_NkyKyuyoShikyuRow

            ' Every row gets the same office and client IDs from the context, so the rows differ
            ' only by KoumokuID within one call.
            rec.JimushoID = usercontext.JimushoID
            rec.NaibuID = usercontext.Komonsaki.NaibuID
            ' Cells 0 and 1 are never Nothing in either table, so they are assigned without a null
            ' check. Integer.Parse would throw on Nothing or on non-numeric text.
            rec.KoumokuKbn = aryString(i, 0)
            rec.KoumokuID = Integer.Parse(aryString(i, 1))
            ' The validity range is set to the lowest and highest eight-character digit strings,
            ' so every created item has no start or end limit.
            rec.StartYmd = "00000000"
            rec.EndYmd = "99999999"
            ' Items 24–30 in both tables, and items 11–15 in the "1" table, have no name, so
            ' KoumokuName is left null for them.
            If aryString(i, 2) Is Nothing Then
                rec.SetKoumokuNameNull()
            Else
                rec.KoumokuName = aryString(i, 2)
            End If
            '      --------------------------------------------------
            '      邵ｺ髦ｪ竕ｦ隹擾ｽｮ隴・ｽｰ隨倥・遶棺
            '      --------------------------------------------------
            If aryString(i, 3) Is Nothing Then
                rec.SetKoumokuUseFlgNull()
            Else
                ' Boolean.Parse accepts only "True" or "False", ignoring case and surrounding
                ' whitespace. Items 1–23 are in use and items 24–30 are not.
                rec.KoumokuUseFlg = Boolean.Parse(aryString(i, 3))
            End If
            '      --------------------------------------------------
            '      隹擾ｽｮ隴・ｽｰ髴亥･・ｽｱ・樒ｹｧ謫ｾ蜃ｭ隨倅ｻ｣遉ｼ邵ｺ蜿･M
            '      --------------------------------------------------
            If aryString(i, 4) Is Nothing Then
                rec.SetKoumokuZokuseiCodeNull()
            Else
                rec.KoumokuZokuseiCode = aryString(i, 4)
            End If
            '      --------------------------------------------------
            '      闕ｳ・｢迚吩ｽ懃ｸｺ悟生・ｽ・ｺ蟲ｨ・ｳ蜉ｱ譛ｪ0:陷会ｽｶ0,1:陷・ｽｿ邵ｺ悉・ｽ・ｸ
            '      --------------------------------------------------
            If aryString(i, 5) Is Nothing Then
                ' KagenKbn is "0" only for items 9 and 10 and "1" for all the others.
                rec.SetKagenKbnNull()
            Else
                rec.KagenKbn = aryString(i, 5)
            End If

            '      --------------------------------------------------
            '      隹ゑｽｲ驛・ｿ主■闕ｳ・｢迚吶・妙繝ｻ
            '      --------------------------------------------------
            If aryString(i, 6) Is Nothing Then
                ' Every item in both tables is marked with KazeiKbn True.
                rec.SetKazeiKbnNull()
            Else
                rec.KazeiKbn = Boolean.Parse(aryString(i, 6))
            End If

            ' KoteiHendouKbn is "1" for items 1, 4–10 and 20–23 and "0" for the rest.
            ' Independently, KoteigakuHendouKbn is "1" only for items 20–22.
            If aryString(i, 7) Is Nothing Then
                rec.SetKoteiHendouKbnNull()
            Else
                rec.KoteiHendouKbn = aryString(i, 7)
            End If

            If aryString(i, 8) Is Nothing Then
                rec.SetKoteigakuHendouKbnNull()
            Else
                rec.KoteigakuHendouKbn = aryString(i, 8)
            End If
            ' ChinginShukeiKbn and HoushuShukeiKbn are "1" for every item, so these two columns
            ' are never null here.
            If aryString(i, 9) Is Nothing Then
                rec.SetChinginShukeiKbnNull()
            Else
                rec.ChinginShukeiKbn = aryString(i, 9)
            End If
            If aryString(i, 10) Is Nothing Then
                rec.SetHoushuShukeiKbnNull()
            Else
                rec.HoushuShukeiKbn = aryString(i, 10)
            End If
            ' ZangyouFushurouKbn groups the items: "1" for items 4–8 and 23, "2" for items 9–10,
            ' and "0" for all others. The same items 4–10 and 23 are also the ones with
            ' KeisanShikiUseFlg True and KeisanLevel 7.
            If aryString(i, 11) Is Nothing Then
                rec.SetZangyouFushurouKbnNull()
            Else
                rec.ZangyouFushurouKbn = aryString(i, 11)
            End If
            ' ZangyouTankaKbn and FushurouTankaKbn are always equal to each other in both tables:
            ' True for item 1 and for the items with cell 12 set, False otherwise.
            If aryString(i, 12) Is Nothing Then
                rec.SetZangyouTankaKbnNull()
            Else
                rec.ZangyouTankaKbn = Boolean.Parse(aryString(i, 12))
            End If
            If aryString(i, 13) Is Nothing Then
                rec.SetFushurouTankaKbnNull()
            Else
                rec.FushurouTankaKbn = Boolean.Parse(aryString(i, 13))
            End If

            ' TitlePrintKbn is "1" only for items 1 and 2 and "2" for items 3–30.
            If aryString(i, 14) Is Nothing Then
                rec.SetTitlePrintKbnNull()
            Else
                rec.TitlePrintKbn = aryString(i, 14)
            End If

            ' Cell 15 is True for items 1, 4–10 and 23. Cell 16 (KeisanTableUseFlg) is False for
            ' every item.
            If aryString(i, 15) Is Nothing Then
                rec.SetKeisanShikiUseFlgNull()
            Else
                rec.KeisanShikiUseFlg = Boolean.Parse(aryString(i, 15))
            End If

            If aryString(i, 16) Is Nothing Then
                rec.SetKeisanTableUseFlgNull()
            Else
                rec.KeisanTableUseFlg = Boolean.Parse(aryString(i, 16))
            End If

            ' KeisanLevel is parsed as an integer: 5 for item 1, 4 for items 2–3, 7 for items 4–10
            ' and 23, and 0 for the rest.
            If aryString(i, 17) Is Nothing Then
                rec.SetKeisanLevelNull()
            Else
                rec.KeisanLevel = Integer.Parse(aryString(i, 17))
            End If

            ' ShikyuHasuShori is "3" for every item.
            If aryString(i, 18) Is Nothing Then
                rec.SetShikyuHasuShoriNull()
            Else
                rec.ShikyuHasuShori = aryString(i, 18)
            End If

            ' Items 1–3 have Nothing here, so their HyojiJunjo is set to null. For the other 27
            ' items it is parsed from the table chosen above.
            If aryString(i, 19) Is Nothing Then
                rec.SetHyojiJunjoNull()
            Else
                rec.HyojiJunjo = Integer.Parse(aryString(i, 19))
            End If
            ' The audit fields are set on each row separately. Because DateTime.Now is local time
            ' and is read once per row, the timestamps of the 30 rows can differ slightly.
            rec.LastUpdateUserID = usercontext.User.UserID
            rec.LastUpdateTime = DateTime.Now
            ' Adding the row leaves it in the Added state. If ds is later written back, each row
            ' is inserted, and it will collide with any existing rows that have the same key.
            ds.M_NkyKyuyoShikyu.AddM_NkyKyuyoShikyuRow(rec)
        Next
        ' This returns the caller's own dataset object, now holding the 30 new rows in addition to
        ' any rows it already had.
        Return ds

    End Function

End Class
