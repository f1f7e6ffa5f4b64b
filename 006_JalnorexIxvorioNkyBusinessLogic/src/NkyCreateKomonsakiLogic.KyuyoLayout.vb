Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase


    ''' <summary>
    ''' 給与一覧表レイアウト作成
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    ''' <param name="ds">ノンレイアウト一覧表レイアウトデータセット</param>
    Friend Function CreateKyuyoLayout(ByVal usercontext As Framework.Data.UserContextData, ByVal ds As Nky.Data.NkyKyuyoLayoutData) As Nky.Data.NkyKyuyoLayoutData
        ' Builds the default payroll-list layout rows for the current office and returns the
        ' same dataset it was given. The tax-form code chooses the source table: "0" fills the
        ' 199-entry old-rules table and "1" fills the 158-entry new-rules table. String.Equals
        ' compares ordinally, so the code must arrive as exactly "0" or "1", with no padding.
        ' Whichever table is used, the loops below always add 7 × 98 = 686 rows. The table
        ' only decides which of those rows get an item, a caption and a flag.
        Dim kaniYoshikiKbn As String = GetKaniYoshikiKbn(usercontext)
        'デフォルト一覧表配列
        Dim arryDefaultLayout(,) As String
        '税法区分（１：新税法）
        If kaniYoshikiKbn.Equals("0") Then
            ' The array bounds are upper indices, not lengths, so this gives 199 entries
            ' (0–198) by 6 columns (0–5). Column 0 is the category code matched against
            ' KoyouKbnID, and column 1 is the slot number matched against KoumokuLayoutID.
            ' Column 2 is KoumokuKbn as text, column 3 is KoumokuID as digits, column 4 is the
            ' caption, and column 5 is the flag text. Writing an index past 198 throws
            ' IndexOutOfRangeException, so raise the bound when adding entries. An entry left
            ' unwritten holds Nothing in column 0. VB string "=" treats Nothing as "", so such
            ' an entry never matches and is ignored. Per category, the counts are 49, 49, 49
            ' for codes 1–3 and 13 each for codes 4–7: 3 × 49 + 4 × 13 = 199.
            arryDefaultLayout = New String(198, 5) {} '「旧税法データセットカラム順」

            'デフォルト給与一覧表レイアウト
            'コードなしデータを追加
            arryDefaultLayout(0, 0) = "1"
            ' Slot numbers must be written exactly as Integer.ToString renders them. "101"
            ' matches the loop value 101, but "0101" or " 101" would not, and the slot would
            ' silently stay blank.
            arryDefaultLayout(0, 1) = "101"
            ' Column 2 is copied into KoumokuKbn as text, without parsing. Column 3 goes
            ' through Integer.Parse, so only column 3 has to hold digits.
            arryDefaultLayout(0, 2) = "1"
            ' Integer.Parse turns this "1" into KoumokuID 1, so the category 1 row for slot 101
            ' carries KoumokuKbn "1" with ID 1. That pairing exists only in this old-rules table.
            ' The new-rules table never pairs KoumokuKbn 1 with ID 1.
            arryDefaultLayout(0, 3) = "1"
            ' Categories 1–3 of this table all open slot 101 with this caption. Every category of
            ' the new-rules table opens slot 101 with 出勤日数 instead, so slot 101 shows a different
            ' caption depending on the tax-form code.
            arryDefaultLayout(0, 4) = "労働日数"
            ' Boolean.Parse ignores case, so this "False" and the "FALSE" used in the
            ' new-rules table both give False. That is the same value the loops set by
            ' default.
            arryDefaultLayout(0, 5) = "False"

            ' Category 2 repeats category 1 slot for slot. The item codes, IDs, captions and
            ' flags are identical, so a change to one category's defaults has to be made in
            ' each copy.
            arryDefaultLayout(1, 0) = "1"
            ' Slot 102 holds 出勤日数 with KoumokuKbn 1 and ID 2 under these rules. The new-rules
            ' table moves that same pair to slot 101, so a row keyed by slot 102 changes item when
            ' the tax-form code changes.
            arryDefaultLayout(1, 1) = "102"
            arryDefaultLayout(1, 2) = "1"
            ' ID 2 here belongs to KoumokuKbn 1. Slot 223 also uses ID 2, but under KoumokuKbn 3.
            ' The two values are stored in separate columns, and only the pair together names an
            ' item.
            arryDefaultLayout(1, 3) = "2"
            arryDefaultLayout(1, 4) = "出勤日数"
            arryDefaultLayout(1, 5) = "False"

            arryDefaultLayout(2, 0) = "1"
            ' Slot 103 holds 欠勤 with ID 9 for categories 1 and 2 of this table. In the new-rules
            ' table, 欠勤 sits at slot 102 and slot 103 holds 不就労 with ID 10.
            arryDefaultLayout(2, 1) = "103"
            arryDefaultLayout(2, 2) = "1"
            ' After ID 2 the sequence jumps to ID 9. Category 3 puts ID 3 at this slot, and IDs
            ' 4–7 under this code appear at slots 109–112.
            arryDefaultLayout(2, 3) = "9"
            arryDefaultLayout(2, 4) = "欠勤"
            arryDefaultLayout(2, 5) = "False"

            arryDefaultLayout(3, 0) = "1"
            ' 不就労 with ID 10 sits at slot 104 here and at slot 103 in the new-rules table. The new
            ' table has no 労働日数 entry, and each attendance item that follows it sits one slot
            ' lower there.
            arryDefaultLayout(3, 1) = "104"
            arryDefaultLayout(3, 2) = "1"
            arryDefaultLayout(3, 3) = "10"
            arryDefaultLayout(3, 4) = "不就労"
            arryDefaultLayout(3, 5) = "False"

            ' The leave-balance entries use KoumokuKbn 6 with IDs 1, 3 and 5, not consecutive
            ' IDs. Slot 108 has no entry in any category here, so its rows keep a null item
            ' and a null caption.
            arryDefaultLayout(4, 0) = "1"
            arryDefaultLayout(4, 1) = "105"
            ' KoumokuKbn "6" is stored as text. In this table it is used only by the three
            ' leave-balance slots 105–107, and no other slot range contains it.
            arryDefaultLayout(4, 2) = "6"
            ' Slot 105 gets ID 1 here. Under the new rules slot 105 holds ID 3 (当月消化) and ID 1
            ' moves to slot 104. The same slot therefore yields a different leave item depending
            ' on which table was used.
            arryDefaultLayout(4, 3) = "1"
            arryDefaultLayout(4, 4) = "前月有休残"
            arryDefaultLayout(4, 5) = "False"

            arryDefaultLayout(5, 0) = "1"
            arryDefaultLayout(5, 1) = "106"
            arryDefaultLayout(5, 2) = "6"
            ' ID 3 under KoumokuKbn 6 is 当月消化. It sits at slot 106 here and at slot 105 in the
            ' new-rules table.
            arryDefaultLayout(5, 3) = "3"
            arryDefaultLayout(5, 4) = "当月消化"
            arryDefaultLayout(5, 5) = "False"

            arryDefaultLayout(6, 0) = "1"
            arryDefaultLayout(6, 1) = "107"
            arryDefaultLayout(6, 2) = "6"
            ' The new-rules table reuses slot 107 for 平日普通 with KoumokuKbn 1 and ID 4. After a
            ' switch of tax-form code, slot 107 therefore no longer holds a leave balance.
            arryDefaultLayout(6, 3) = "5"
            arryDefaultLayout(6, 4) = "当月有休残"
            arryDefaultLayout(6, 5) = "False"


            ' Slots 109–112 continue after the gap at 108. The numbering only has to match the
            ' loop value, and it does not have to be contiguous.
            arryDefaultLayout(7, 0) = "1"
            ' Slot 109 holds KoumokuKbn 1 with ID 4 here. The new-rules table puts the same pair
            ' at slot 107 and puts ID 6 (休日普通) at slot 109.
            arryDefaultLayout(7, 1) = "109"
            arryDefaultLayout(7, 2) = "1"
            ' IDs 4–7 run in order across slots 109–112, so in this block the ID equals the slot
            ' minus 105. Slot 109 gives 4 and slot 112 gives 7.
            arryDefaultLayout(7, 3) = "4"
            arryDefaultLayout(7, 4) = "平日普通"
            arryDefaultLayout(7, 5) = "False"

            arryDefaultLayout(8, 0) = "1"
            ' Under the new rules slot 110 holds 休日深夜 with ID 7, not 平日深夜 with ID 5 as here.
            arryDefaultLayout(8, 1) = "110"
            arryDefaultLayout(8, 2) = "1"
            arryDefaultLayout(8, 3) = "5"
            arryDefaultLayout(8, 4) = "平日深夜"
            arryDefaultLayout(8, 5) = "False"

            arryDefaultLayout(9, 0) = "1"
            ' Slot 111 is filled only in this table. The new-rules table has no entry at 111 or
            ' above in the 101–136 range.
            arryDefaultLayout(9, 1) = "111"
            arryDefaultLayout(9, 2) = "1"
            arryDefaultLayout(9, 3) = "6"
            arryDefaultLayout(9, 4) = "休日普通"
            arryDefaultLayout(9, 5) = "False"

            arryDefaultLayout(10, 0) = "1"
            ' Slot 112 is the last KoumokuKbn 1 entry in 101–136 for categories 1–3 under these
            ' rules.
            arryDefaultLayout(10, 1) = "112"
            arryDefaultLayout(10, 2) = "1"
            arryDefaultLayout(10, 3) = "7"
            arryDefaultLayout(10, 4) = "休日深夜"
            arryDefaultLayout(10, 5) = "False"


            ' Slots 113–120 have no entries, so those rows stay blank. Slots 121–124 reuse the
            ' captions of 109–112 but carry KoumokuKbn 2 with IDs 3–6, where 109–112 carry
            ' KoumokuKbn 1 with IDs 4–7. A caption alone does not identify the item; the
            ' KoumokuKbn and KoumokuID pair does.
            arryDefaultLayout(11, 0) = "1"
            ' Slot 121 begins four entries that categories 1–3 each carry. Categories 4–7 have no
            ' entry anywhere in 101–136, so all 36 of their rows in that range stay blank.
            arryDefaultLayout(11, 1) = "121"
            arryDefaultLayout(11, 2) = "2"
            ' Under KoumokuKbn 2 the IDs run 3–6, so here the ID equals the slot minus 118. Slot
            ' 121 gives 3 and slot 124 gives 6.
            arryDefaultLayout(11, 3) = "3"
            arryDefaultLayout(11, 4) = "平日普通"
            arryDefaultLayout(11, 5) = "False"

            arryDefaultLayout(12, 0) = "1"
            arryDefaultLayout(12, 1) = "122"
            arryDefaultLayout(12, 2) = "2"
            ' 平日深夜 has ID 4 under KoumokuKbn 2. The same caption has ID 5 under KoumokuKbn 1 at
            ' slot 110 and ID 5 under KoumokuKbn 3 at slot 218.
            arryDefaultLayout(12, 3) = "4"
            arryDefaultLayout(12, 4) = "平日深夜"
            arryDefaultLayout(12, 5) = "False"

            arryDefaultLayout(13, 0) = "1"
            arryDefaultLayout(13, 1) = "123"
            arryDefaultLayout(13, 2) = "2"
            arryDefaultLayout(13, 3) = "5"
            arryDefaultLayout(13, 4) = "休日普通"
            arryDefaultLayout(13, 5) = "False"

            arryDefaultLayout(14, 0) = "1"
            ' Slot 124 is the highest slot that any entry fills in 101–136. The loop still creates
            ' rows up to 136, so 12 blank rows per category follow it.
            arryDefaultLayout(14, 1) = "124"
            arryDefaultLayout(14, 2) = "2"
            arryDefaultLayout(14, 3) = "6"
            arryDefaultLayout(14, 4) = "休日深夜"
            arryDefaultLayout(14, 5) = "False"

            ' Slot 201 opens the range read by the 201–224 loop. Salary items use KoumokuKbn
            ' 3, and the IDs jump from 1 to 11–22 for the allowances that follow.
            arryDefaultLayout(15, 0) = "1"
            ' Slot 201 is one of the slots that hold the same item in both tables: KoumokuKbn 3,
            ' ID 1, 基本給. The others are 224, 301–309, 334–336 and 401. Every other filled slot
            ' changes its item, or becomes blank, when the tables are swapped.
            arryDefaultLayout(15, 1) = "201"
            arryDefaultLayout(15, 2) = "3"
            ' In this table, the KoumokuKbn 3 IDs below 11 that appear outside slot 201 are 2,
            ' 4–7, 9 and 10. All of them sit at slots 217–223. IDs 3 and 8 never appear under this
            ' code.
            arryDefaultLayout(15, 3) = "1"
            arryDefaultLayout(15, 4) = "基本給"
            arryDefaultLayout(15, 5) = "False"

            arryDefaultLayout(16, 0) = "1"
            arryDefaultLayout(16, 1) = "202"
            arryDefaultLayout(16, 2) = "3"
            ' IDs 11–22 run in order over slots 202–210 and 213–215. ID 11 sits at 202 and ID 22
            ' at 215, and the slot gap at 211–212 does not skip an ID.
            arryDefaultLayout(16, 3) = "11"
            arryDefaultLayout(16, 4) = "職能手当"
            arryDefaultLayout(16, 5) = "False"

            arryDefaultLayout(17, 0) = "1"
            arryDefaultLayout(17, 1) = "203"
            arryDefaultLayout(17, 2) = "3"
            ' Under the new rules slot 203 holds 手当２ with ID 17 instead of ID 12.
            arryDefaultLayout(17, 3) = "12"
            arryDefaultLayout(17, 4) = "役職手当"
            arryDefaultLayout(17, 5) = "False"

            arryDefaultLayout(18, 0) = "1"
            arryDefaultLayout(18, 1) = "204"
            arryDefaultLayout(18, 2) = "3"
            ' Slot 204 gets ID 13 here and ID 18 (手当３) under the new rules.
            arryDefaultLayout(18, 3) = "13"
            arryDefaultLayout(18, 4) = "皆勤手当"
            arryDefaultLayout(18, 5) = "False"

            arryDefaultLayout(19, 0) = "1"
            arryDefaultLayout(19, 1) = "205"
            arryDefaultLayout(19, 2) = "3"
            ' Slot 205 gets ID 14 here. The new table puts ID 19 (手当４) at 205, so the last of the
            ' four numbered allowances lands on the slot this table gives to 家族手当.
            arryDefaultLayout(19, 3) = "14"
            arryDefaultLayout(19, 4) = "家族手当"
            arryDefaultLayout(19, 5) = "False"

            arryDefaultLayout(20, 0) = "1"
            ' Slot 206 is filled only under these rules. The new-rules table leaves every 206 row
            ' blank.
            arryDefaultLayout(20, 1) = "206"
            arryDefaultLayout(20, 2) = "3"
            arryDefaultLayout(20, 3) = "15"
            arryDefaultLayout(20, 4) = "住宅手当"
            arryDefaultLayout(20, 5) = "False"

            arryDefaultLayout(21, 0) = "1"
            ' 手当１ with ID 16 is at slot 207 here. That is five slots later than in the new-rules
            ' table, which puts it at 202.
            arryDefaultLayout(21, 1) = "207"
            arryDefaultLayout(21, 2) = "3"
            arryDefaultLayout(21, 3) = "16"
            arryDefaultLayout(21, 4) = "手当１"
            arryDefaultLayout(21, 5) = "False"

            arryDefaultLayout(22, 0) = "1"
            ' 手当２ with ID 17 sits at slot 208 here and at slot 203 under the new rules.
            arryDefaultLayout(22, 1) = "208"
            arryDefaultLayout(22, 2) = "3"
            arryDefaultLayout(22, 3) = "17"
            arryDefaultLayout(22, 4) = "手当２"
            arryDefaultLayout(22, 5) = "False"

            arryDefaultLayout(23, 0) = "1"
            ' 手当３ with ID 18 sits at slot 209 here and at slot 204 under the new rules.
            arryDefaultLayout(23, 1) = "209"
            arryDefaultLayout(23, 2) = "3"
            arryDefaultLayout(23, 3) = "18"
            arryDefaultLayout(23, 4) = "手当３"
            arryDefaultLayout(23, 5) = "False"

            arryDefaultLayout(24, 0) = "1"
            ' 手当４ with ID 19 sits at slot 210 here and at slot 205 under the new rules. There,
            ' slot 210 holds 休日深夜 with ID 7.
            arryDefaultLayout(24, 1) = "210"
            arryDefaultLayout(24, 2) = "3"
            arryDefaultLayout(24, 3) = "19"
            arryDefaultLayout(24, 4) = "手当４"
            arryDefaultLayout(24, 5) = "False"

            ' After 210 the numbering skips to 213, so slots 211 and 212 stay blank. Under
            ' these rules category 1 fills 21 of the 24 slots in 201–224: 201–210, 213–215 and
            ' 217–224. The rows for 211, 212 and 216 are left empty.
            arryDefaultLayout(25, 0) = "1"
            ' 変手当１ with ID 20 is at slot 213 here. The new-rules table moves it to 214 and leaves
            ' 213 blank.
            arryDefaultLayout(25, 1) = "213"
            arryDefaultLayout(25, 2) = "3"
            arryDefaultLayout(25, 3) = "20"
            arryDefaultLayout(25, 4) = "変手当１"
            arryDefaultLayout(25, 5) = "False"

            arryDefaultLayout(26, 0) = "1"
            ' Slot 214 holds ID 21 here but ID 20 under the new rules, so the three 変手当 entries
            ' sit one slot apart between the tables.
            arryDefaultLayout(26, 1) = "214"
            arryDefaultLayout(26, 2) = "3"
            arryDefaultLayout(26, 3) = "21"
            arryDefaultLayout(26, 4) = "変手当２"
            arryDefaultLayout(26, 5) = "False"

            arryDefaultLayout(27, 0) = "1"
            arryDefaultLayout(27, 1) = "215"
            ' Under the new rules slot 215 holds ID 21 (変手当２) rather than ID 22.
            arryDefaultLayout(27, 2) = "3"
            arryDefaultLayout(27, 3) = "22"
            arryDefaultLayout(27, 4) = "変手当３"
            arryDefaultLayout(27, 5) = "False"

            '変換1（残業３項目の10番台）
            arryDefaultLayout(28, 0) = "1"
            ' Slots 217–220 repeat the captions and IDs 4–7 of slots 109–112 but with
            ' KoumokuKbn 3 instead of 1. The two sets differ only in the item code.
            arryDefaultLayout(28, 1) = "217"
            arryDefaultLayout(28, 2) = "3"
            ' The new-rules table puts this same KoumokuKbn 3, ID 4 pair at slot 207, ten slots
            ' earlier.
            arryDefaultLayout(28, 3) = "4"
            arryDefaultLayout(28, 4) = "平日普通"
            arryDefaultLayout(28, 5) = "False"

            arryDefaultLayout(29, 0) = "1"
            arryDefaultLayout(29, 1) = "218"
            arryDefaultLayout(29, 2) = "3"
            ' KoumokuKbn 3 with ID 5 moves from slot 218 here to slot 208 under the new rules.
            arryDefaultLayout(29, 3) = "5"
            arryDefaultLayout(29, 4) = "平日深夜"
            arryDefaultLayout(29, 5) = "False"

            arryDefaultLayout(30, 0) = "1"
            arryDefaultLayout(30, 1) = "219"
            arryDefaultLayout(30, 2) = "3"
            ' KoumokuKbn 3 with ID 6 moves from slot 219 here to slot 209 under the new rules.
            arryDefaultLayout(30, 3) = "6"
            arryDefaultLayout(30, 4) = "休日普通"
            arryDefaultLayout(30, 5) = "False"

            arryDefaultLayout(31, 0) = "1"
            arryDefaultLayout(31, 1) = "220"
            arryDefaultLayout(31, 2) = "3"
            ' KoumokuKbn 3 with ID 7 moves from slot 220 here to slot 210 under the new rules.
            ' Because of the shift, slots 217–220 are blank there.
            arryDefaultLayout(31, 3) = "7"
            arryDefaultLayout(31, 4) = "休日深夜"
            arryDefaultLayout(31, 5) = "False"

            ' Slot 221 uses ID 9 under KoumokuKbn 3, the same ID that slot 103 uses under
            ' KoumokuKbn 1.
            arryDefaultLayout(32, 0) = "1"
            arryDefaultLayout(32, 1) = "221"
            arryDefaultLayout(32, 2) = "3"
            ' This is the only KoumokuKbn 3 entry with ID 9, and it exists only in this table. The
            ' new-rules table uses slot 221 for 通勤費.
            arryDefaultLayout(32, 3) = "9"
            arryDefaultLayout(32, 4) = "欠勤"
            arryDefaultLayout(32, 5) = "False"

            arryDefaultLayout(33, 0) = "1"
            arryDefaultLayout(33, 1) = "222"
            arryDefaultLayout(33, 2) = "3"
            ' KoumokuKbn 3 with ID 10 also exists only here. Under the new rules slot 222 stays
            ' blank in every category.
            arryDefaultLayout(33, 3) = "10"
            arryDefaultLayout(33, 4) = "不就労"
            arryDefaultLayout(33, 5) = "False"

            arryDefaultLayout(34, 0) = "1"
            arryDefaultLayout(34, 1) = "223"
            arryDefaultLayout(34, 2) = "3"
            ' ID 2 parses to 2 and pairs with KoumokuKbn "3". The new-rules table keeps the same
            ' pair but moves it to slot 221.
            arryDefaultLayout(34, 3) = "2"
            arryDefaultLayout(34, 4) = "通勤費"
            arryDefaultLayout(34, 5) = "False"

            arryDefaultLayout(35, 0) = "1"
            arryDefaultLayout(35, 1) = "224"
            ' A Nothing in columns 2 and 3 makes the loop set KoumokuKbn and KoumokuID to
            ' null, so this row carries only a caption and the flag. The same holds for slots
            ' 307, 334, 335 and 336 in every category of both tables.
            arryDefaultLayout(35, 2) = Nothing
            arryDefaultLayout(35, 3) = Nothing
            ' Slot 224 is the only slot in 201–224 that categories 4–7 fill, so their other 23
            ' rows in that range stay blank.
            arryDefaultLayout(35, 4) = "総支給額"
            arryDefaultLayout(35, 5) = "False"

            ' Slot 301 opens the range read by the 301–336 loop. Every category fills only
            ' 301–309 and 334–336, which is 12 of 36 slots. Slots 310–333 stay blank: 24 rows
            ' per category, 168 rows in all.
            arryDefaultLayout(36, 0) = "1"
            arryDefaultLayout(36, 1) = "301"
            ' KoumokuKbn "4" is used only by entries in 301–309, in every category of both tables.
            ' Slot 307 is the one slot in that run without it.
            arryDefaultLayout(36, 2) = "4"
            ' Slots 301–306 carry IDs 1–6, so there the ID equals the slot minus 300. Slot 301
            ' gives 1 and slot 306 gives 6.
            arryDefaultLayout(36, 3) = "1"
            arryDefaultLayout(36, 4) = "健康保険"
            arryDefaultLayout(36, 5) = "False"

            arryDefaultLayout(37, 0) = "1"
            arryDefaultLayout(37, 1) = "302"
            arryDefaultLayout(37, 2) = "4"
            arryDefaultLayout(37, 3) = "2"
            arryDefaultLayout(37, 4) = "介護保険"
            arryDefaultLayout(37, 5) = "False"

            arryDefaultLayout(38, 0) = "1"
            arryDefaultLayout(38, 1) = "303"
            arryDefaultLayout(38, 2) = "4"
            arryDefaultLayout(38, 3) = "3"
            arryDefaultLayout(38, 4) = "厚生年金"
            arryDefaultLayout(38, 5) = "False"

            arryDefaultLayout(39, 0) = "1"
            arryDefaultLayout(39, 1) = "304"
            arryDefaultLayout(39, 2) = "4"
            arryDefaultLayout(39, 3) = "4"
            arryDefaultLayout(39, 4) = "年金基金"
            arryDefaultLayout(39, 5) = "False"

            arryDefaultLayout(40, 0) = "1"
            arryDefaultLayout(40, 1) = "305"
            arryDefaultLayout(40, 2) = "4"
            arryDefaultLayout(40, 3) = "5"
            arryDefaultLayout(40, 4) = "社保調整"
            arryDefaultLayout(40, 5) = "False"

            arryDefaultLayout(41, 0) = "1"
            arryDefaultLayout(41, 1) = "306"
            arryDefaultLayout(41, 2) = "4"
            ' ID 6 at slot 306 is the last slot where the ID equals the slot minus 300.
            arryDefaultLayout(41, 3) = "6"
            arryDefaultLayout(41, 4) = "雇用保険"
            arryDefaultLayout(41, 5) = "False"

            arryDefaultLayout(42, 0) = "1"
            arryDefaultLayout(42, 1) = "307"
            ' Slot 307 sits between 306 and 308 and has no item link, like the other
            ' caption-only rows.
            arryDefaultLayout(42, 2) = Nothing
            arryDefaultLayout(42, 3) = Nothing
            ' This row reaches the dataset with a caption and a False flag only. With both item
            ' fields null, slot and caption are all that set it apart from the other caption-only
            ' rows.
            arryDefaultLayout(42, 4) = "法定控除計"
            arryDefaultLayout(42, 5) = "False"

            arryDefaultLayout(43, 0) = "1"
            arryDefaultLayout(43, 1) = "308"
            arryDefaultLayout(43, 2) = "4"
            ' Slot 308 gets ID 7, which is the slot minus 301. It is one less than the 301–306
            ' pattern would give, because slot 307 takes no ID.
            arryDefaultLayout(43, 3) = "7"
            arryDefaultLayout(43, 4) = "所得税"
            arryDefaultLayout(43, 5) = "False"

            arryDefaultLayout(44, 0) = "1"
            arryDefaultLayout(44, 1) = "309"
            arryDefaultLayout(44, 2) = "4"
            ' Slot 309 gets ID 8, the highest KoumokuKbn 4 ID in either table.
            arryDefaultLayout(44, 3) = "8"
            arryDefaultLayout(44, 4) = "住民税"
            arryDefaultLayout(44, 5) = "False"

            arryDefaultLayout(45, 0) = "1"
            ' Slot 334 follows 309 directly, and the rows for every slot in between still
            ' exist with null values.
            arryDefaultLayout(45, 1) = "334"
            arryDefaultLayout(45, 2) = Nothing
            arryDefaultLayout(45, 3) = Nothing
            ' 控除合計 at slot 334 is the first of three caption-only slots that close the 301–336
            ' range.
            arryDefaultLayout(45, 4) = "控除合計"
            arryDefaultLayout(45, 5) = "False"

            arryDefaultLayout(46, 0) = "1"
            arryDefaultLayout(46, 1) = "335"
            arryDefaultLayout(46, 2) = Nothing
            arryDefaultLayout(46, 3) = Nothing
            ' Slot 335 carries only this caption. Its KoumokuKbn and KoumokuID stay null in every
            ' category.
            arryDefaultLayout(46, 4) = "調整"
            arryDefaultLayout(46, 5) = "False"

            arryDefaultLayout(47, 0) = "1"
            ' Slot 336 is both the last filled slot and the upper bound of the 301–336 loop. No
            ' entry in this table lies beyond the range that loop reads.
            arryDefaultLayout(47, 1) = "336"
            arryDefaultLayout(47, 2) = Nothing
            arryDefaultLayout(47, 3) = Nothing
            arryDefaultLayout(47, 4) = "控除総計"
            arryDefaultLayout(47, 5) = "False"

            ' Slot 401 is the only entry for the 401–402 loop, and only categories 1–3 have
            ' it. No entry in either table names slot 402, so its seven rows are always blank.
            arryDefaultLayout(48, 0) = "1"
            arryDefaultLayout(48, 1) = "401"
            ' KoumokuKbn "5" appears only at slot 401, and only in categories 1–3 of both tables.
            arryDefaultLayout(48, 2) = "5"
            ' ID 1 parses to 1. Because it pairs with KoumokuKbn "5", it does not clash with ID 1
            ' under the other codes.
            arryDefaultLayout(48, 3) = "1"
            arryDefaultLayout(48, 4) = "年末調整"
            arryDefaultLayout(48, 5) = "False"

            ' Category 2 begins here. Its entries run to index 97, mirroring category 1.
            arryDefaultLayout(49, 0) = "2"
            ' Matching uses column 0, so one category's entries need not be contiguous. Keeping
            ' them together makes index 49 line up with index 0, index 50 with index 1, and so on,
            ' which helps when comparing the two copies.
            arryDefaultLayout(49, 1) = "101"
            arryDefaultLayout(49, 2) = "1"
            arryDefaultLayout(49, 3) = "1"
            arryDefaultLayout(49, 4) = "労働日数"
            arryDefaultLayout(49, 5) = "False"

            arryDefaultLayout(50, 0) = "2"
            ' Category 2 fills slot 102 under these rules. Under the new rules category 2 has no
            ' slot 102 entry at all.
            arryDefaultLayout(50, 1) = "102"
            arryDefaultLayout(50, 2) = "1"
            arryDefaultLayout(50, 3) = "2"
            arryDefaultLayout(50, 4) = "出勤日数"
            arryDefaultLayout(50, 5) = "False"

            arryDefaultLayout(51, 0) = "2"
            arryDefaultLayout(51, 1) = "103"
            arryDefaultLayout(51, 2) = "1"
            arryDefaultLayout(51, 3) = "9"
            arryDefaultLayout(51, 4) = "欠勤"
            arryDefaultLayout(51, 5) = "False"

            arryDefaultLayout(52, 0) = "2"
            arryDefaultLayout(52, 1) = "104"
            arryDefaultLayout(52, 2) = "1"
            arryDefaultLayout(52, 3) = "10"
            arryDefaultLayout(52, 4) = "不就労"
            arryDefaultLayout(52, 5) = "False"

            arryDefaultLayout(53, 0) = "2"
            arryDefaultLayout(53, 1) = "105"
            arryDefaultLayout(53, 2) = "6"
            arryDefaultLayout(53, 3) = "1"
            arryDefaultLayout(53, 4) = "前月有休残"
            arryDefaultLayout(53, 5) = "False"

            arryDefaultLayout(54, 0) = "2"
            arryDefaultLayout(54, 1) = "106"
            arryDefaultLayout(54, 2) = "6"
            arryDefaultLayout(54, 3) = "3"
            arryDefaultLayout(54, 4) = "当月消化"
            arryDefaultLayout(54, 5) = "False"

            arryDefaultLayout(55, 0) = "2"
            arryDefaultLayout(55, 1) = "107"
            arryDefaultLayout(55, 2) = "6"
            arryDefaultLayout(55, 3) = "5"
            arryDefaultLayout(55, 4) = "当月有休残"
            arryDefaultLayout(55, 5) = "False"


            arryDefaultLayout(56, 0) = "2"
            ' Category 2 slot 109 matches index 56 here. The scan also reaches index 7, which has
            ' the same slot, but rejects it on column 0 because "1" differs from "2".
            arryDefaultLayout(56, 1) = "109"
            arryDefaultLayout(56, 2) = "1"
            arryDefaultLayout(56, 3) = "4"
            arryDefaultLayout(56, 4) = "平日普通"
            arryDefaultLayout(56, 5) = "False"

            arryDefaultLayout(57, 0) = "2"
            arryDefaultLayout(57, 1) = "110"
            arryDefaultLayout(57, 2) = "1"
            arryDefaultLayout(57, 3) = "5"
            arryDefaultLayout(57, 4) = "平日深夜"
            arryDefaultLayout(57, 5) = "False"

            arryDefaultLayout(58, 0) = "2"
            arryDefaultLayout(58, 1) = "111"
            arryDefaultLayout(58, 2) = "1"
            arryDefaultLayout(58, 3) = "6"
            arryDefaultLayout(58, 4) = "休日普通"
            arryDefaultLayout(58, 5) = "False"

            arryDefaultLayout(59, 0) = "2"
            arryDefaultLayout(59, 1) = "112"
            arryDefaultLayout(59, 2) = "1"
            arryDefaultLayout(59, 3) = "7"
            arryDefaultLayout(59, 4) = "休日深夜"
            arryDefaultLayout(59, 5) = "False"


            arryDefaultLayout(60, 0) = "2"
            ' Index 60 repeats index 11 with only column 0 changed, so category 2 slot 121 also
            ' gets KoumokuKbn "2" and ID 3.
            arryDefaultLayout(60, 1) = "121"
            arryDefaultLayout(60, 2) = "2"
            arryDefaultLayout(60, 3) = "3"
            arryDefaultLayout(60, 4) = "平日普通"
            arryDefaultLayout(60, 5) = "False"

            arryDefaultLayout(61, 0) = "2"
            arryDefaultLayout(61, 1) = "122"
            arryDefaultLayout(61, 2) = "2"
            arryDefaultLayout(61, 3) = "4"
            arryDefaultLayout(61, 4) = "平日深夜"
            arryDefaultLayout(61, 5) = "False"

            arryDefaultLayout(62, 0) = "2"
            arryDefaultLayout(62, 1) = "123"
            arryDefaultLayout(62, 2) = "2"
            arryDefaultLayout(62, 3) = "5"
            arryDefaultLayout(62, 4) = "休日普通"
            arryDefaultLayout(62, 5) = "False"

            arryDefaultLayout(63, 0) = "2"
            arryDefaultLayout(63, 1) = "124"
            arryDefaultLayout(63, 2) = "2"
            arryDefaultLayout(63, 3) = "6"
            arryDefaultLayout(63, 4) = "休日深夜"
            arryDefaultLayout(63, 5) = "False"

            arryDefaultLayout(64, 0) = "2"
            ' Category 2 slot 201 gets the same 基本給 pair as category 1, and the new-rules table
            ' gives it that pair too.
            arryDefaultLayout(64, 1) = "201"
            arryDefaultLayout(64, 2) = "3"
            arryDefaultLayout(64, 3) = "1"
            arryDefaultLayout(64, 4) = "基本給"
            arryDefaultLayout(64, 5) = "False"

            arryDefaultLayout(65, 0) = "2"
            arryDefaultLayout(65, 1) = "202"
            arryDefaultLayout(65, 2) = "3"
            arryDefaultLayout(65, 3) = "11"
            arryDefaultLayout(65, 4) = "職能手当"
            arryDefaultLayout(65, 5) = "False"

            arryDefaultLayout(66, 0) = "2"
            arryDefaultLayout(66, 1) = "203"
            arryDefaultLayout(66, 2) = "3"
            arryDefaultLayout(66, 3) = "12"
            arryDefaultLayout(66, 4) = "役職手当"
            arryDefaultLayout(66, 5) = "False"

            arryDefaultLayout(67, 0) = "2"
            arryDefaultLayout(67, 1) = "204"
            arryDefaultLayout(67, 2) = "3"
            arryDefaultLayout(67, 3) = "13"
            arryDefaultLayout(67, 4) = "皆勤手当"
            arryDefaultLayout(67, 5) = "False"

            arryDefaultLayout(68, 0) = "2"
            arryDefaultLayout(68, 1) = "205"
            arryDefaultLayout(68, 2) = "3"
            arryDefaultLayout(68, 3) = "14"
            arryDefaultLayout(68, 4) = "家族手当"
            arryDefaultLayout(68, 5) = "False"

            arryDefaultLayout(69, 0) = "2"
            arryDefaultLayout(69, 1) = "206"
            arryDefaultLayout(69, 2) = "3"
            arryDefaultLayout(69, 3) = "15"
            arryDefaultLayout(69, 4) = "住宅手当"
            arryDefaultLayout(69, 5) = "False"

            arryDefaultLayout(70, 0) = "2"
            arryDefaultLayout(70, 1) = "207"
            arryDefaultLayout(70, 2) = "3"
            arryDefaultLayout(70, 3) = "16"
            arryDefaultLayout(70, 4) = "手当１"
            arryDefaultLayout(70, 5) = "False"

            arryDefaultLayout(71, 0) = "2"
            arryDefaultLayout(71, 1) = "208"
            arryDefaultLayout(71, 2) = "3"
            arryDefaultLayout(71, 3) = "17"
            arryDefaultLayout(71, 4) = "手当２"
            arryDefaultLayout(71, 5) = "False"

            arryDefaultLayout(72, 0) = "2"
            arryDefaultLayout(72, 1) = "209"
            arryDefaultLayout(72, 2) = "3"
            arryDefaultLayout(72, 3) = "18"
            arryDefaultLayout(72, 4) = "手当３"
            arryDefaultLayout(72, 5) = "False"

            arryDefaultLayout(73, 0) = "2"
            arryDefaultLayout(73, 1) = "210"
            arryDefaultLayout(73, 2) = "3"
            arryDefaultLayout(73, 3) = "19"
            arryDefaultLayout(73, 4) = "手当４"
            arryDefaultLayout(73, 5) = "False"

            arryDefaultLayout(74, 0) = "2"
            arryDefaultLayout(74, 1) = "213"
            arryDefaultLayout(74, 2) = "3"
            arryDefaultLayout(74, 3) = "20"
            arryDefaultLayout(74, 4) = "変手当１"
            arryDefaultLayout(74, 5) = "False"

            arryDefaultLayout(75, 0) = "2"
            arryDefaultLayout(75, 1) = "214"
            arryDefaultLayout(75, 2) = "3"
            arryDefaultLayout(75, 3) = "21"
            arryDefaultLayout(75, 4) = "変手当２"
            arryDefaultLayout(75, 5) = "False"

            arryDefaultLayout(76, 0) = "2"
            arryDefaultLayout(76, 1) = "215"
            arryDefaultLayout(76, 2) = "3"
            arryDefaultLayout(76, 3) = "22"
            arryDefaultLayout(76, 4) = "変手当３"
            arryDefaultLayout(76, 5) = "False"

            arryDefaultLayout(77, 0) = "2"
            ' Category 2 slot 217 gets KoumokuKbn 3 with ID 4. Under the new rules category 2 has
            ' that pair at 207 and leaves 217 blank.
            arryDefaultLayout(77, 1) = "217"
            arryDefaultLayout(77, 2) = "3"
            arryDefaultLayout(77, 3) = "4"
            arryDefaultLayout(77, 4) = "平日普通"
            arryDefaultLayout(77, 5) = "False"

            arryDefaultLayout(78, 0) = "2"
            arryDefaultLayout(78, 1) = "218"
            arryDefaultLayout(78, 2) = "3"
            arryDefaultLayout(78, 3) = "5"
            arryDefaultLayout(78, 4) = "平日深夜"
            arryDefaultLayout(78, 5) = "False"

            arryDefaultLayout(79, 0) = "2"
            arryDefaultLayout(79, 1) = "219"
            arryDefaultLayout(79, 2) = "3"
            arryDefaultLayout(79, 3) = "6"
            arryDefaultLayout(79, 4) = "休日普通"
            arryDefaultLayout(79, 5) = "False"

            arryDefaultLayout(80, 0) = "2"
            arryDefaultLayout(80, 1) = "220"
            arryDefaultLayout(80, 2) = "3"
            arryDefaultLayout(80, 3) = "7"
            arryDefaultLayout(80, 4) = "休日深夜"
            arryDefaultLayout(80, 5) = "False"

            arryDefaultLayout(81, 0) = "2"
            arryDefaultLayout(81, 1) = "221"
            arryDefaultLayout(81, 2) = "3"
            arryDefaultLayout(81, 3) = "9"
            arryDefaultLayout(81, 4) = "欠勤"
            arryDefaultLayout(81, 5) = "False"

            arryDefaultLayout(82, 0) = "2"
            arryDefaultLayout(82, 1) = "222"
            arryDefaultLayout(82, 2) = "3"
            arryDefaultLayout(82, 3) = "10"
            arryDefaultLayout(82, 4) = "不就労"
            arryDefaultLayout(82, 5) = "False"


            arryDefaultLayout(83, 0) = "2"
            arryDefaultLayout(83, 1) = "223"
            arryDefaultLayout(83, 2) = "3"
            arryDefaultLayout(83, 3) = "2"
            arryDefaultLayout(83, 4) = "通勤費"
            arryDefaultLayout(83, 5) = "False"

            arryDefaultLayout(84, 0) = "2"
            ' Category 2 slot 224 is caption-only here, exactly as in categories 1 and 3–7.
            arryDefaultLayout(84, 1) = "224"
            arryDefaultLayout(84, 2) = Nothing
            arryDefaultLayout(84, 3) = Nothing
            arryDefaultLayout(84, 4) = "総支給額"
            arryDefaultLayout(84, 5) = "False"

            arryDefaultLayout(85, 0) = "2"
            ' From here to index 96, category 2's deduction entries carry the same values as
            ' indices 36–47 of category 1.
            arryDefaultLayout(85, 1) = "301"
            arryDefaultLayout(85, 2) = "4"
            arryDefaultLayout(85, 3) = "1"
            arryDefaultLayout(85, 4) = "健康保険"
            arryDefaultLayout(85, 5) = "False"

            arryDefaultLayout(86, 0) = "2"
            arryDefaultLayout(86, 1) = "302"
            arryDefaultLayout(86, 2) = "4"
            arryDefaultLayout(86, 3) = "2"
            arryDefaultLayout(86, 4) = "介護保険"
            arryDefaultLayout(86, 5) = "False"

            arryDefaultLayout(87, 0) = "2"
            arryDefaultLayout(87, 1) = "303"
            arryDefaultLayout(87, 2) = "4"
            arryDefaultLayout(87, 3) = "3"
            arryDefaultLayout(87, 4) = "厚生年金"
            arryDefaultLayout(87, 5) = "False"

            arryDefaultLayout(88, 0) = "2"
            arryDefaultLayout(88, 1) = "304"
            arryDefaultLayout(88, 2) = "4"
            arryDefaultLayout(88, 3) = "4"
            arryDefaultLayout(88, 4) = "年金基金"
            arryDefaultLayout(88, 5) = "False"

            arryDefaultLayout(89, 0) = "2"
            arryDefaultLayout(89, 1) = "305"
            arryDefaultLayout(89, 2) = "4"
            arryDefaultLayout(89, 3) = "5"
            arryDefaultLayout(89, 4) = "社保調整"
            arryDefaultLayout(89, 5) = "False"

            arryDefaultLayout(90, 0) = "2"
            arryDefaultLayout(90, 1) = "306"
            arryDefaultLayout(90, 2) = "4"
            arryDefaultLayout(90, 3) = "6"
            arryDefaultLayout(90, 4) = "雇用保険"
            arryDefaultLayout(90, 5) = "False"

            arryDefaultLayout(91, 0) = "2"
            arryDefaultLayout(91, 1) = "307"
            ' The null item fields for category 2 slot 307 produce the same row shape as for every
            ' other category.
            arryDefaultLayout(91, 2) = Nothing
            arryDefaultLayout(91, 3) = Nothing
            arryDefaultLayout(91, 4) = "法定控除計"
            arryDefaultLayout(91, 5) = "False"

            arryDefaultLayout(92, 0) = "2"
            arryDefaultLayout(92, 1) = "308"
            arryDefaultLayout(92, 2) = "4"
            arryDefaultLayout(92, 3) = "7"
            arryDefaultLayout(92, 4) = "所得税"
            arryDefaultLayout(92, 5) = "False"

            arryDefaultLayout(93, 0) = "2"
            arryDefaultLayout(93, 1) = "309"
            arryDefaultLayout(93, 2) = "4"
            arryDefaultLayout(93, 3) = "8"
            arryDefaultLayout(93, 4) = "住民税"
            arryDefaultLayout(93, 5) = "False"


            arryDefaultLayout(94, 0) = "2"
            arryDefaultLayout(94, 1) = "334"
            arryDefaultLayout(94, 2) = Nothing
            arryDefaultLayout(94, 3) = Nothing
            arryDefaultLayout(94, 4) = "控除合計"
            arryDefaultLayout(94, 5) = "False"

            arryDefaultLayout(95, 0) = "2"
            arryDefaultLayout(95, 1) = "335"
            arryDefaultLayout(95, 2) = Nothing
            arryDefaultLayout(95, 3) = Nothing
            arryDefaultLayout(95, 4) = "調整"
            arryDefaultLayout(95, 5) = "False"

            arryDefaultLayout(96, 0) = "2"
            arryDefaultLayout(96, 1) = "336"
            arryDefaultLayout(96, 2) = Nothing
            arryDefaultLayout(96, 3) = Nothing
            arryDefaultLayout(96, 4) = "控除総計"
            arryDefaultLayout(96, 5) = "False"

            arryDefaultLayout(97, 0) = "2"
            ' In the 401–402 loop, category 2 slot 401 matches this entry at index 97.
            arryDefaultLayout(97, 1) = "401"
            arryDefaultLayout(97, 2) = "5"
            arryDefaultLayout(97, 3) = "1"
            arryDefaultLayout(97, 4) = "年末調整"
            arryDefaultLayout(97, 5) = "False"

            ' Category 3 begins here. It has the same 49-slot shape as categories 1 and 2,
            ' with one difference, at slot 103 below.
            arryDefaultLayout(98, 0) = "3"
            arryDefaultLayout(98, 1) = "101"
            arryDefaultLayout(98, 2) = "1"
            arryDefaultLayout(98, 3) = "1"
            ' Category 3 keeps 労働日数 at slot 101, like categories 1 and 2. Under the new rules its
            ' slot 101 holds 出勤日数 instead.
            arryDefaultLayout(98, 4) = "労働日数"
            arryDefaultLayout(98, 5) = "False"

            arryDefaultLayout(99, 0) = "3"
            arryDefaultLayout(99, 1) = "102"
            arryDefaultLayout(99, 2) = "1"
            ' Category 3 slot 102 holds 出勤日数 with ID 2 here. Under the new rules category 3 puts
            ' 出勤時間 at 102.
            arryDefaultLayout(99, 3) = "2"
            arryDefaultLayout(99, 4) = "出勤日数"
            arryDefaultLayout(99, 5) = "False"

            ' Here slot 103 holds 出勤時間 with ID 3. In categories 1 and 2, slot 103 holds 欠勤
            ' with ID 9.
            arryDefaultLayout(100, 0) = "3"
            arryDefaultLayout(100, 1) = "103"
            arryDefaultLayout(100, 2) = "1"
            ' The pair KoumokuKbn 1, ID 3 appears only in category 3, in both tables. The
            ' new-rules table places it at slot 102, one slot earlier.
            arryDefaultLayout(100, 3) = "3"
            arryDefaultLayout(100, 4) = "出勤時間"
            arryDefaultLayout(100, 5) = "False"

            arryDefaultLayout(101, 0) = "3"
            arryDefaultLayout(101, 1) = "104"
            arryDefaultLayout(101, 2) = "1"
            ' Category 3 carries 不就労 with ID 10 only under these rules. Its new-rules entries
            ' contain no KoumokuKbn 1 ID 9 or 10.
            arryDefaultLayout(101, 3) = "10"
            arryDefaultLayout(101, 4) = "不就労"
            arryDefaultLayout(101, 5) = "False"

            arryDefaultLayout(102, 0) = "3"
            arryDefaultLayout(102, 1) = "105"
            ' Category 3 has the three KoumokuKbn 6 leave entries only in this table.
            arryDefaultLayout(102, 2) = "6"
            arryDefaultLayout(102, 3) = "1"
            arryDefaultLayout(102, 4) = "前月有休残"
            arryDefaultLayout(102, 5) = "False"

            arryDefaultLayout(103, 0) = "3"
            arryDefaultLayout(103, 1) = "106"
            arryDefaultLayout(103, 2) = "6"
            arryDefaultLayout(103, 3) = "3"
            arryDefaultLayout(103, 4) = "当月消化"
            arryDefaultLayout(103, 5) = "False"

            arryDefaultLayout(104, 0) = "3"
            arryDefaultLayout(104, 1) = "107"
            arryDefaultLayout(104, 2) = "6"
            arryDefaultLayout(104, 3) = "5"
            arryDefaultLayout(104, 4) = "当月有休残"
            arryDefaultLayout(104, 5) = "False"


            arryDefaultLayout(105, 0) = "3"
            ' Category 3 slot 109 matches index 105 and gets KoumokuKbn 1 with ID 4, the same as
            ' categories 1 and 2.
            arryDefaultLayout(105, 1) = "109"
            arryDefaultLayout(105, 2) = "1"
            arryDefaultLayout(105, 3) = "4"
            arryDefaultLayout(105, 4) = "平日普通"
            arryDefaultLayout(105, 5) = "False"

            arryDefaultLayout(106, 0) = "3"
            arryDefaultLayout(106, 1) = "110"
            arryDefaultLayout(106, 2) = "1"
            arryDefaultLayout(106, 3) = "5"
            arryDefaultLayout(106, 4) = "平日深夜"
            arryDefaultLayout(106, 5) = "False"

            arryDefaultLayout(107, 0) = "3"
            arryDefaultLayout(107, 1) = "111"
            arryDefaultLayout(107, 2) = "1"
            arryDefaultLayout(107, 3) = "6"
            arryDefaultLayout(107, 4) = "休日普通"
            arryDefaultLayout(107, 5) = "False"

            arryDefaultLayout(108, 0) = "3"
            arryDefaultLayout(108, 1) = "112"
            arryDefaultLayout(108, 2) = "1"
            arryDefaultLayout(108, 3) = "7"
            arryDefaultLayout(108, 4) = "休日深夜"
            arryDefaultLayout(108, 5) = "False"


            arryDefaultLayout(109, 0) = "3"
            ' Category 3 also carries the four KoumokuKbn 2 overtime entries at 121–124, so its
            ' 101–136 rows are filled at the same 15 slots as those of categories 1 and 2.
            arryDefaultLayout(109, 1) = "121"
            arryDefaultLayout(109, 2) = "2"
            arryDefaultLayout(109, 3) = "3"
            arryDefaultLayout(109, 4) = "平日普通"
            arryDefaultLayout(109, 5) = "False"

            arryDefaultLayout(110, 0) = "3"
            arryDefaultLayout(110, 1) = "122"
            arryDefaultLayout(110, 2) = "2"
            arryDefaultLayout(110, 3) = "4"
            arryDefaultLayout(110, 4) = "平日深夜"
            arryDefaultLayout(110, 5) = "False"

            arryDefaultLayout(111, 0) = "3"
            arryDefaultLayout(111, 1) = "123"
            arryDefaultLayout(111, 2) = "2"
            arryDefaultLayout(111, 3) = "5"
            arryDefaultLayout(111, 4) = "休日普通"
            arryDefaultLayout(111, 5) = "False"

            arryDefaultLayout(112, 0) = "3"
            arryDefaultLayout(112, 1) = "124"
            arryDefaultLayout(112, 2) = "2"
            arryDefaultLayout(112, 3) = "6"
            arryDefaultLayout(112, 4) = "休日深夜"
            arryDefaultLayout(112, 5) = "False"

            arryDefaultLayout(113, 0) = "3"
            ' Category 3 slot 201 holds the same 基本給 pair as every other category that fills this
            ' slot.
            arryDefaultLayout(113, 1) = "201"
            arryDefaultLayout(113, 2) = "3"
            arryDefaultLayout(113, 3) = "1"
            arryDefaultLayout(113, 4) = "基本給"
            arryDefaultLayout(113, 5) = "False"

            arryDefaultLayout(114, 0) = "3"
            arryDefaultLayout(114, 1) = "202"
            arryDefaultLayout(114, 2) = "3"
            arryDefaultLayout(114, 3) = "11"
            arryDefaultLayout(114, 4) = "職能手当"
            arryDefaultLayout(114, 5) = "False"

            arryDefaultLayout(115, 0) = "3"
            arryDefaultLayout(115, 1) = "203"
            arryDefaultLayout(115, 2) = "3"
            arryDefaultLayout(115, 3) = "12"
            arryDefaultLayout(115, 4) = "役職手当"
            arryDefaultLayout(115, 5) = "False"

            arryDefaultLayout(116, 0) = "3"
            arryDefaultLayout(116, 1) = "204"
            arryDefaultLayout(116, 2) = "3"
            arryDefaultLayout(116, 3) = "13"
            arryDefaultLayout(116, 4) = "皆勤手当"
            arryDefaultLayout(116, 5) = "False"

            arryDefaultLayout(117, 0) = "3"
            arryDefaultLayout(117, 1) = "205"
            arryDefaultLayout(117, 2) = "3"
            arryDefaultLayout(117, 3) = "14"
            arryDefaultLayout(117, 4) = "家族手当"
            arryDefaultLayout(117, 5) = "False"

            arryDefaultLayout(118, 0) = "3"
            arryDefaultLayout(118, 1) = "206"
            arryDefaultLayout(118, 2) = "3"
            arryDefaultLayout(118, 3) = "15"
            arryDefaultLayout(118, 4) = "住宅手当"
            arryDefaultLayout(118, 5) = "False"

            arryDefaultLayout(119, 0) = "3"
            arryDefaultLayout(119, 1) = "207"
            arryDefaultLayout(119, 2) = "3"
            arryDefaultLayout(119, 3) = "16"
            arryDefaultLayout(119, 4) = "手当１"
            arryDefaultLayout(119, 5) = "False"

            arryDefaultLayout(120, 0) = "3"
            arryDefaultLayout(120, 1) = "208"
            arryDefaultLayout(120, 2) = "3"
            arryDefaultLayout(120, 3) = "17"
            arryDefaultLayout(120, 4) = "手当２"
            arryDefaultLayout(120, 5) = "False"

            arryDefaultLayout(121, 0) = "3"
            arryDefaultLayout(121, 1) = "209"
            arryDefaultLayout(121, 2) = "3"
            arryDefaultLayout(121, 3) = "18"
            arryDefaultLayout(121, 4) = "手当３"
            arryDefaultLayout(121, 5) = "False"

            arryDefaultLayout(122, 0) = "3"
            arryDefaultLayout(122, 1) = "210"
            arryDefaultLayout(122, 2) = "3"
            arryDefaultLayout(122, 3) = "19"
            arryDefaultLayout(122, 4) = "手当４"
            arryDefaultLayout(122, 5) = "False"

            arryDefaultLayout(123, 0) = "3"
            arryDefaultLayout(123, 1) = "213"
            arryDefaultLayout(123, 2) = "3"
            arryDefaultLayout(123, 3) = "20"
            arryDefaultLayout(123, 4) = "変手当１"
            arryDefaultLayout(123, 5) = "False"

            arryDefaultLayout(124, 0) = "3"
            arryDefaultLayout(124, 1) = "214"
            arryDefaultLayout(124, 2) = "3"
            arryDefaultLayout(124, 3) = "21"
            arryDefaultLayout(124, 4) = "変手当２"
            arryDefaultLayout(124, 5) = "False"

            arryDefaultLayout(125, 0) = "3"
            arryDefaultLayout(125, 1) = "215"
            arryDefaultLayout(125, 2) = "3"
            arryDefaultLayout(125, 3) = "22"
            arryDefaultLayout(125, 4) = "変手当３"
            arryDefaultLayout(125, 5) = "False"

            arryDefaultLayout(126, 0) = "3"
            ' Category 3 slot 217 is filled here and blank under the new rules.
            arryDefaultLayout(126, 1) = "217"
            arryDefaultLayout(126, 2) = "3"
            arryDefaultLayout(126, 3) = "4"
            arryDefaultLayout(126, 4) = "平日普通"
            arryDefaultLayout(126, 5) = "False"

            arryDefaultLayout(127, 0) = "3"
            arryDefaultLayout(127, 1) = "218"
            arryDefaultLayout(127, 2) = "3"
            arryDefaultLayout(127, 3) = "5"
            arryDefaultLayout(127, 4) = "平日深夜"
            arryDefaultLayout(127, 5) = "False"

            arryDefaultLayout(128, 0) = "3"
            arryDefaultLayout(128, 1) = "219"
            arryDefaultLayout(128, 2) = "3"
            arryDefaultLayout(128, 3) = "6"
            arryDefaultLayout(128, 4) = "休日普通"
            arryDefaultLayout(128, 5) = "False"

            arryDefaultLayout(129, 0) = "3"
            arryDefaultLayout(129, 1) = "220"
            arryDefaultLayout(129, 2) = "3"
            arryDefaultLayout(129, 3) = "7"
            arryDefaultLayout(129, 4) = "休日深夜"
            arryDefaultLayout(129, 5) = "False"

            arryDefaultLayout(130, 0) = "3"
            ' Category 3 slot 221 gets KoumokuKbn 3 with ID 9 (欠勤) here. Under the new rules it
            ' gets 通勤費 with ID 2.
            arryDefaultLayout(130, 1) = "221"
            arryDefaultLayout(130, 2) = "3"
            arryDefaultLayout(130, 3) = "9"
            arryDefaultLayout(130, 4) = "欠勤"
            arryDefaultLayout(130, 5) = "False"

            arryDefaultLayout(131, 0) = "3"
            arryDefaultLayout(131, 1) = "222"
            arryDefaultLayout(131, 2) = "3"
            arryDefaultLayout(131, 3) = "10"
            arryDefaultLayout(131, 4) = "不就労"
            arryDefaultLayout(131, 5) = "False"


            arryDefaultLayout(132, 0) = "3"
            arryDefaultLayout(132, 1) = "223"
            arryDefaultLayout(132, 2) = "3"
            arryDefaultLayout(132, 3) = "2"
            arryDefaultLayout(132, 4) = "通勤費"
            arryDefaultLayout(132, 5) = "False"

            arryDefaultLayout(133, 0) = "3"
            ' Slot 224 is caption-only for category 3 as well.
            arryDefaultLayout(133, 1) = "224"
            arryDefaultLayout(133, 2) = Nothing
            arryDefaultLayout(133, 3) = Nothing
            arryDefaultLayout(133, 4) = "総支給額"
            arryDefaultLayout(133, 5) = "False"

            arryDefaultLayout(134, 0) = "3"
            ' Category 3's deduction entries start here and match those of categories 1 and 2
            ' value for value.
            arryDefaultLayout(134, 1) = "301"
            arryDefaultLayout(134, 2) = "4"
            arryDefaultLayout(134, 3) = "1"
            arryDefaultLayout(134, 4) = "健康保険"
            arryDefaultLayout(134, 5) = "False"

            arryDefaultLayout(135, 0) = "3"
            arryDefaultLayout(135, 1) = "302"
            arryDefaultLayout(135, 2) = "4"
            arryDefaultLayout(135, 3) = "2"
            arryDefaultLayout(135, 4) = "介護保険"
            arryDefaultLayout(135, 5) = "False"

            arryDefaultLayout(136, 0) = "3"
            arryDefaultLayout(136, 1) = "303"
            arryDefaultLayout(136, 2) = "4"
            arryDefaultLayout(136, 3) = "3"
            arryDefaultLayout(136, 4) = "厚生年金"
            arryDefaultLayout(136, 5) = "False"

            arryDefaultLayout(137, 0) = "3"
            arryDefaultLayout(137, 1) = "304"
            arryDefaultLayout(137, 2) = "4"
            arryDefaultLayout(137, 3) = "4"
            arryDefaultLayout(137, 4) = "年金基金"
            arryDefaultLayout(137, 5) = "False"

            arryDefaultLayout(138, 0) = "3"
            arryDefaultLayout(138, 1) = "305"
            arryDefaultLayout(138, 2) = "4"
            arryDefaultLayout(138, 3) = "5"
            arryDefaultLayout(138, 4) = "社保調整"
            arryDefaultLayout(138, 5) = "False"

            arryDefaultLayout(139, 0) = "3"
            arryDefaultLayout(139, 1) = "306"
            arryDefaultLayout(139, 2) = "4"
            arryDefaultLayout(139, 3) = "6"
            arryDefaultLayout(139, 4) = "雇用保険"
            arryDefaultLayout(139, 5) = "False"

            arryDefaultLayout(140, 0) = "3"
            arryDefaultLayout(140, 1) = "307"
            ' Category 3 slot 307 keeps null item fields, like slot 307 in every other category.
            arryDefaultLayout(140, 2) = Nothing
            arryDefaultLayout(140, 3) = Nothing
            arryDefaultLayout(140, 4) = "法定控除計"
            arryDefaultLayout(140, 5) = "False"

            arryDefaultLayout(141, 0) = "3"
            arryDefaultLayout(141, 1) = "308"
            arryDefaultLayout(141, 2) = "4"
            arryDefaultLayout(141, 3) = "7"
            arryDefaultLayout(141, 4) = "所得税"
            arryDefaultLayout(141, 5) = "False"

            arryDefaultLayout(142, 0) = "3"
            arryDefaultLayout(142, 1) = "309"
            arryDefaultLayout(142, 2) = "4"
            arryDefaultLayout(142, 3) = "8"
            arryDefaultLayout(142, 4) = "住民税"
            arryDefaultLayout(142, 5) = "False"

            arryDefaultLayout(143, 0) = "3"
            arryDefaultLayout(143, 1) = "334"
            arryDefaultLayout(143, 2) = Nothing
            arryDefaultLayout(143, 3) = Nothing
            arryDefaultLayout(143, 4) = "控除合計"
            arryDefaultLayout(143, 5) = "False"

            arryDefaultLayout(144, 0) = "3"
            arryDefaultLayout(144, 1) = "335"
            arryDefaultLayout(144, 2) = Nothing
            arryDefaultLayout(144, 3) = Nothing
            arryDefaultLayout(144, 4) = "調整"
            arryDefaultLayout(144, 5) = "False"

            arryDefaultLayout(145, 0) = "3"
            arryDefaultLayout(145, 1) = "336"
            arryDefaultLayout(145, 2) = Nothing
            arryDefaultLayout(145, 3) = Nothing
            arryDefaultLayout(145, 4) = "控除総計"
            arryDefaultLayout(145, 5) = "False"

            arryDefaultLayout(146, 0) = "3"
            ' In the 401–402 loop, category 3 slot 401 matches this entry at index 146. It is the
            ' last slot 401 entry in this table.
            arryDefaultLayout(146, 1) = "401"
            arryDefaultLayout(146, 2) = "5"
            arryDefaultLayout(146, 3) = "1"
            arryDefaultLayout(146, 4) = "年末調整"
            arryDefaultLayout(146, 5) = "False"

            '「定期給与（欠勤カット可能）、時間給スタッフ」データセットカラム順
            arryDefaultLayout(147, 0) = "4"
            ' Category 4 has only 13 entries: slot 224 plus the 12 filled slots of 301–336. Of
            ' its 98 rows, 85 stay blank, including every row in 101–136, in 201–223 and in
            ' 401–402.
            arryDefaultLayout(147, 1) = "224"
            arryDefaultLayout(147, 2) = Nothing
            arryDefaultLayout(147, 3) = Nothing
            arryDefaultLayout(147, 4) = "総支給額"
            arryDefaultLayout(147, 5) = "False"

            arryDefaultLayout(148, 0) = "4"
            ' Category 4's deduction entries carry the same KoumokuKbn, ID, caption and flag as
            ' those of categories 1–3. Across all seven categories, rows 301–336 differ only in
            ' KoyouKbnID.
            arryDefaultLayout(148, 1) = "301"
            arryDefaultLayout(148, 2) = "4"
            arryDefaultLayout(148, 3) = "1"
            arryDefaultLayout(148, 4) = "健康保険"
            arryDefaultLayout(148, 5) = "False"

            arryDefaultLayout(149, 0) = "4"
            arryDefaultLayout(149, 1) = "302"
            arryDefaultLayout(149, 2) = "4"
            arryDefaultLayout(149, 3) = "2"
            arryDefaultLayout(149, 4) = "介護保険"
            arryDefaultLayout(149, 5) = "False"

            arryDefaultLayout(150, 0) = "4"
            arryDefaultLayout(150, 1) = "303"
            arryDefaultLayout(150, 2) = "4"
            arryDefaultLayout(150, 3) = "3"
            arryDefaultLayout(150, 4) = "厚生年金"
            arryDefaultLayout(150, 5) = "False"

            arryDefaultLayout(151, 0) = "4"
            arryDefaultLayout(151, 1) = "304"
            arryDefaultLayout(151, 2) = "4"
            arryDefaultLayout(151, 3) = "4"
            arryDefaultLayout(151, 4) = "年金基金"
            arryDefaultLayout(151, 5) = "False"

            arryDefaultLayout(152, 0) = "4"
            arryDefaultLayout(152, 1) = "305"
            arryDefaultLayout(152, 2) = "4"
            arryDefaultLayout(152, 3) = "5"
            arryDefaultLayout(152, 4) = "社保調整"
            arryDefaultLayout(152, 5) = "False"

            arryDefaultLayout(153, 0) = "4"
            arryDefaultLayout(153, 1) = "306"
            arryDefaultLayout(153, 2) = "4"
            arryDefaultLayout(153, 3) = "6"
            arryDefaultLayout(153, 4) = "雇用保険"
            arryDefaultLayout(153, 5) = "False"

            arryDefaultLayout(154, 0) = "4"
            arryDefaultLayout(154, 1) = "307"
            ' Category 4 slot 307 is caption-only, like slot 307 in every other category.
            arryDefaultLayout(154, 2) = Nothing
            arryDefaultLayout(154, 3) = Nothing
            arryDefaultLayout(154, 4) = "法定控除計"
            arryDefaultLayout(154, 5) = "False"

            arryDefaultLayout(155, 0) = "4"
            arryDefaultLayout(155, 1) = "308"
            arryDefaultLayout(155, 2) = "4"
            arryDefaultLayout(155, 3) = "7"
            arryDefaultLayout(155, 4) = "所得税"
            arryDefaultLayout(155, 5) = "False"

            arryDefaultLayout(156, 0) = "4"
            arryDefaultLayout(156, 1) = "309"
            arryDefaultLayout(156, 2) = "4"
            arryDefaultLayout(156, 3) = "8"
            arryDefaultLayout(156, 4) = "住民税"
            arryDefaultLayout(156, 5) = "False"

            arryDefaultLayout(157, 0) = "4"
            ' Category 4 slot 334 matches index 157 and gets only the 控除合計 caption.
            arryDefaultLayout(157, 1) = "334"
            arryDefaultLayout(157, 2) = Nothing
            arryDefaultLayout(157, 3) = Nothing
            arryDefaultLayout(157, 4) = "控除合計"
            arryDefaultLayout(157, 5) = "False"

            arryDefaultLayout(158, 0) = "4"
            arryDefaultLayout(158, 1) = "335"
            arryDefaultLayout(158, 2) = Nothing
            arryDefaultLayout(158, 3) = Nothing
            arryDefaultLayout(158, 4) = "調整"
            arryDefaultLayout(158, 5) = "False"

            arryDefaultLayout(159, 0) = "4"
            ' Category 4 has no slot 401 entry, so its 401 and 402 rows both keep the null
            ' defaults.
            arryDefaultLayout(159, 1) = "336"
            arryDefaultLayout(159, 2) = Nothing
            arryDefaultLayout(159, 3) = Nothing
            arryDefaultLayout(159, 4) = "控除総計"
            arryDefaultLayout(159, 5) = "False"

            '「固定給与（欠勤カット不可能）スタッフ」データセットカラム順
            arryDefaultLayout(160, 0) = "5"
            ' Category 5 has the same 13 entries as category 4, so the two produce identical
            ' rows apart from KoyouKbnID.
            arryDefaultLayout(160, 1) = "224"
            arryDefaultLayout(160, 2) = Nothing
            arryDefaultLayout(160, 3) = Nothing
            arryDefaultLayout(160, 4) = "総支給額"
            arryDefaultLayout(160, 5) = "False"

            arryDefaultLayout(161, 0) = "5"
            ' Category 5 slot 301 matches index 161 and gets KoumokuKbn 4 with ID 1.
            arryDefaultLayout(161, 1) = "301"
            arryDefaultLayout(161, 2) = "4"
            arryDefaultLayout(161, 3) = "1"
            arryDefaultLayout(161, 4) = "健康保険"
            arryDefaultLayout(161, 5) = "False"

            arryDefaultLayout(162, 0) = "5"
            arryDefaultLayout(162, 1) = "302"
            arryDefaultLayout(162, 2) = "4"
            arryDefaultLayout(162, 3) = "2"
            arryDefaultLayout(162, 4) = "介護保険"
            arryDefaultLayout(162, 5) = "False"

            arryDefaultLayout(163, 0) = "5"
            arryDefaultLayout(163, 1) = "303"
            arryDefaultLayout(163, 2) = "4"
            arryDefaultLayout(163, 3) = "3"
            arryDefaultLayout(163, 4) = "厚生年金"
            arryDefaultLayout(163, 5) = "False"

            arryDefaultLayout(164, 0) = "5"
            arryDefaultLayout(164, 1) = "304"
            arryDefaultLayout(164, 2) = "4"
            arryDefaultLayout(164, 3) = "4"
            arryDefaultLayout(164, 4) = "年金基金"
            arryDefaultLayout(164, 5) = "False"

            arryDefaultLayout(165, 0) = "5"
            arryDefaultLayout(165, 1) = "305"
            arryDefaultLayout(165, 2) = "4"
            arryDefaultLayout(165, 3) = "5"
            arryDefaultLayout(165, 4) = "社保調整"
            arryDefaultLayout(165, 5) = "False"

            arryDefaultLayout(166, 0) = "5"
            arryDefaultLayout(166, 1) = "306"
            arryDefaultLayout(166, 2) = "4"
            arryDefaultLayout(166, 3) = "6"
            arryDefaultLayout(166, 4) = "雇用保険"
            arryDefaultLayout(166, 5) = "False"

            arryDefaultLayout(167, 0) = "5"
            arryDefaultLayout(167, 1) = "307"
            arryDefaultLayout(167, 2) = Nothing
            arryDefaultLayout(167, 3) = Nothing
            arryDefaultLayout(167, 4) = "法定控除計"
            arryDefaultLayout(167, 5) = "False"

            arryDefaultLayout(168, 0) = "5"
            arryDefaultLayout(168, 1) = "308"
            arryDefaultLayout(168, 2) = "4"
            arryDefaultLayout(168, 3) = "7"
            arryDefaultLayout(168, 4) = "所得税"
            arryDefaultLayout(168, 5) = "False"

            arryDefaultLayout(169, 0) = "5"
            arryDefaultLayout(169, 1) = "309"
            arryDefaultLayout(169, 2) = "4"
            arryDefaultLayout(169, 3) = "8"
            arryDefaultLayout(169, 4) = "住民税"
            arryDefaultLayout(169, 5) = "False"

            arryDefaultLayout(170, 0) = "5"
            ' Category 5 slot 334 is caption-only, as in categories 1–4.
            arryDefaultLayout(170, 1) = "334"
            arryDefaultLayout(170, 2) = Nothing
            arryDefaultLayout(170, 3) = Nothing
            arryDefaultLayout(170, 4) = "控除合計"
            arryDefaultLayout(170, 5) = "False"

            arryDefaultLayout(171, 0) = "5"
            arryDefaultLayout(171, 1) = "335"
            arryDefaultLayout(171, 2) = Nothing
            arryDefaultLayout(171, 3) = Nothing
            arryDefaultLayout(171, 4) = "調整"
            arryDefaultLayout(171, 5) = "False"

            arryDefaultLayout(172, 0) = "5"
            arryDefaultLayout(172, 1) = "336"
            arryDefaultLayout(172, 2) = Nothing
            arryDefaultLayout(172, 3) = Nothing
            arryDefaultLayout(172, 4) = "控除総計"
            arryDefaultLayout(172, 5) = "False"

            '「嘱託給与（欠勤カット不可能）、非常勤スタッフ」データセットカラム順
            arryDefaultLayout(173, 0) = "6"
            ' Category 6 repeats the 13-entry pattern of categories 4 and 5.
            arryDefaultLayout(173, 1) = "224"
            arryDefaultLayout(173, 2) = Nothing
            arryDefaultLayout(173, 3) = Nothing
            arryDefaultLayout(173, 4) = "総支給額"
            arryDefaultLayout(173, 5) = "False"

            arryDefaultLayout(174, 0) = "6"
            ' Category 6 slot 301 matches index 174 and gets the same deduction pair as the other
            ' categories.
            arryDefaultLayout(174, 1) = "301"
            arryDefaultLayout(174, 2) = "4"
            arryDefaultLayout(174, 3) = "1"
            arryDefaultLayout(174, 4) = "健康保険"
            arryDefaultLayout(174, 5) = "False"

            arryDefaultLayout(175, 0) = "6"
            arryDefaultLayout(175, 1) = "302"
            arryDefaultLayout(175, 2) = "4"
            arryDefaultLayout(175, 3) = "2"
            arryDefaultLayout(175, 4) = "介護保険"
            arryDefaultLayout(175, 5) = "False"

            arryDefaultLayout(176, 0) = "6"
            arryDefaultLayout(176, 1) = "303"
            arryDefaultLayout(176, 2) = "4"
            arryDefaultLayout(176, 3) = "3"
            arryDefaultLayout(176, 4) = "厚生年金"
            arryDefaultLayout(176, 5) = "False"

            arryDefaultLayout(177, 0) = "6"
            arryDefaultLayout(177, 1) = "304"
            arryDefaultLayout(177, 2) = "4"
            arryDefaultLayout(177, 3) = "4"
            arryDefaultLayout(177, 4) = "年金基金"
            arryDefaultLayout(177, 5) = "False"

            arryDefaultLayout(178, 0) = "6"
            arryDefaultLayout(178, 1) = "305"
            arryDefaultLayout(178, 2) = "4"
            arryDefaultLayout(178, 3) = "5"
            arryDefaultLayout(178, 4) = "社保調整"
            arryDefaultLayout(178, 5) = "False"

            arryDefaultLayout(179, 0) = "6"
            arryDefaultLayout(179, 1) = "306"
            arryDefaultLayout(179, 2) = "4"
            arryDefaultLayout(179, 3) = "6"
            arryDefaultLayout(179, 4) = "雇用保険"
            arryDefaultLayout(179, 5) = "False"

            arryDefaultLayout(180, 0) = "6"
            arryDefaultLayout(180, 1) = "307"
            ' Category 6 slot 307 keeps null item fields.
            arryDefaultLayout(180, 2) = Nothing
            arryDefaultLayout(180, 3) = Nothing
            arryDefaultLayout(180, 4) = "法定控除計"
            arryDefaultLayout(180, 5) = "False"

            arryDefaultLayout(181, 0) = "6"
            arryDefaultLayout(181, 1) = "308"
            arryDefaultLayout(181, 2) = "4"
            arryDefaultLayout(181, 3) = "7"
            arryDefaultLayout(181, 4) = "所得税"
            arryDefaultLayout(181, 5) = "False"

            arryDefaultLayout(182, 0) = "6"
            arryDefaultLayout(182, 1) = "309"
            arryDefaultLayout(182, 2) = "4"
            arryDefaultLayout(182, 3) = "8"
            arryDefaultLayout(182, 4) = "住民税"
            arryDefaultLayout(182, 5) = "False"

            arryDefaultLayout(183, 0) = "6"
            arryDefaultLayout(183, 1) = "334"
            arryDefaultLayout(183, 2) = Nothing
            arryDefaultLayout(183, 3) = Nothing
            arryDefaultLayout(183, 4) = "控除合計"
            arryDefaultLayout(183, 5) = "False"

            arryDefaultLayout(184, 0) = "6"
            arryDefaultLayout(184, 1) = "335"
            arryDefaultLayout(184, 2) = Nothing
            arryDefaultLayout(184, 3) = Nothing
            arryDefaultLayout(184, 4) = "調整"
            arryDefaultLayout(184, 5) = "False"

            arryDefaultLayout(185, 0) = "6"
            arryDefaultLayout(185, 1) = "336"
            arryDefaultLayout(185, 2) = Nothing
            arryDefaultLayout(185, 3) = Nothing
            arryDefaultLayout(185, 4) = "控除総計"
            arryDefaultLayout(185, 5) = "False"

            '「嘱託給与（欠勤カット可能）スタッフ」データセットカラム順
            arryDefaultLayout(186, 0) = "7"
            ' Category 7 ends at index 198, the first bound declared for this table. One more
            ' entry needs a larger bound.
            arryDefaultLayout(186, 1) = "224"
            arryDefaultLayout(186, 2) = Nothing
            arryDefaultLayout(186, 3) = Nothing
            arryDefaultLayout(186, 4) = "総支給額"
            arryDefaultLayout(186, 5) = "False"

            arryDefaultLayout(187, 0) = "7"
            ' Category 7 slot 301 matches index 187.
            arryDefaultLayout(187, 1) = "301"
            arryDefaultLayout(187, 2) = "4"
            arryDefaultLayout(187, 3) = "1"
            arryDefaultLayout(187, 4) = "健康保険"
            arryDefaultLayout(187, 5) = "False"

            arryDefaultLayout(188, 0) = "7"
            arryDefaultLayout(188, 1) = "302"
            arryDefaultLayout(188, 2) = "4"
            arryDefaultLayout(188, 3) = "2"
            arryDefaultLayout(188, 4) = "介護保険"
            arryDefaultLayout(188, 5) = "False"

            arryDefaultLayout(189, 0) = "7"
            arryDefaultLayout(189, 1) = "303"
            arryDefaultLayout(189, 2) = "4"
            arryDefaultLayout(189, 3) = "3"
            arryDefaultLayout(189, 4) = "厚生年金"
            arryDefaultLayout(189, 5) = "False"

            arryDefaultLayout(190, 0) = "7"
            arryDefaultLayout(190, 1) = "304"
            arryDefaultLayout(190, 2) = "4"
            arryDefaultLayout(190, 3) = "4"
            arryDefaultLayout(190, 4) = "年金基金"
            arryDefaultLayout(190, 5) = "False"

            arryDefaultLayout(191, 0) = "7"
            arryDefaultLayout(191, 1) = "305"
            arryDefaultLayout(191, 2) = "4"
            arryDefaultLayout(191, 3) = "5"
            arryDefaultLayout(191, 4) = "社保調整"
            arryDefaultLayout(191, 5) = "False"

            arryDefaultLayout(192, 0) = "7"
            arryDefaultLayout(192, 1) = "306"
            arryDefaultLayout(192, 2) = "4"
            arryDefaultLayout(192, 3) = "6"
            arryDefaultLayout(192, 4) = "雇用保険"
            arryDefaultLayout(192, 5) = "False"

            arryDefaultLayout(193, 0) = "7"
            arryDefaultLayout(193, 1) = "307"
            arryDefaultLayout(193, 2) = Nothing
            arryDefaultLayout(193, 3) = Nothing
            arryDefaultLayout(193, 4) = "法定控除計"
            arryDefaultLayout(193, 5) = "False"

            arryDefaultLayout(194, 0) = "7"
            arryDefaultLayout(194, 1) = "308"
            arryDefaultLayout(194, 2) = "4"
            arryDefaultLayout(194, 3) = "7"
            arryDefaultLayout(194, 4) = "所得税"
            arryDefaultLayout(194, 5) = "False"

            arryDefaultLayout(195, 0) = "7"
            arryDefaultLayout(195, 1) = "309"
            arryDefaultLayout(195, 2) = "4"
            arryDefaultLayout(195, 3) = "8"
            arryDefaultLayout(195, 4) = "住民税"
            arryDefaultLayout(195, 5) = "False"

            arryDefaultLayout(196, 0) = "7"
            arryDefaultLayout(196, 1) = "334"
            arryDefaultLayout(196, 2) = Nothing
            arryDefaultLayout(196, 3) = Nothing
            arryDefaultLayout(196, 4) = "控除合計"
            arryDefaultLayout(196, 5) = "False"

            arryDefaultLayout(197, 0) = "7"
            arryDefaultLayout(197, 1) = "335"
            arryDefaultLayout(197, 2) = Nothing
            arryDefaultLayout(197, 3) = Nothing
            arryDefaultLayout(197, 4) = "調整"
            arryDefaultLayout(197, 5) = "False"

            arryDefaultLayout(198, 0) = "7"
            ' Index 198 is the last entry in the table. Category 7 slot 336 matches it and
            ' receives only the 控除総計 caption.
            arryDefaultLayout(198, 1) = "336"
            arryDefaultLayout(198, 2) = Nothing
            arryDefaultLayout(198, 3) = Nothing
            arryDefaultLayout(198, 4) = "控除総計"
            ' Category 7 has no slot 401 entry, so its 401 and 402 rows stay blank under these
            ' rules, the same as in categories 4–6.
            arryDefaultLayout(198, 5) = "False"

            '新税法の場合
        ElseIf kaniYoshikiKbn.Equals("1") Then
            ' This allocates 158 entries (0–157) by 6 columns. The per-category counts are 37,
            ' 36 and 33 for codes 1–3 and 13 each for codes 4–7: 37 + 36 + 33 + 4 × 13 = 158.
            arryDefaultLayout = New String(157, 5) {}

            '「定期給与（欠勤カット可能）、時間給スタッフ」データセットカラム順
            arryDefaultLayout(0, 0) = "1"
            ' Under these rules the slots are renumbered. Slot 101 holds 出勤日数 with ID 2 here,
            ' but 労働日数 with ID 1 in the old-rules table. The same slot number therefore points
            ' at different items depending on which table built the rows.
            arryDefaultLayout(0, 1) = "101"
            ' KoumokuKbn "1" with ID 2 is the same pair that the old-rules table put at slot 102.
            ' The item is unchanged, and only its slot moves.
            arryDefaultLayout(0, 2) = "1"
            arryDefaultLayout(0, 3) = "2"
            ' Under these rules slot 101 shows 出勤日数 for categories 1–3. Categories 4–7 have no
            ' slot 101 entry in either table.
            arryDefaultLayout(0, 4) = "出勤日数"
            ' Upper-case "FALSE" parses the same as "False", because Boolean.Parse ignores
            ' case.
            arryDefaultLayout(0, 5) = "FALSE"

            arryDefaultLayout(1, 0) = "1"
            ' Slot 102 holds 欠勤 with ID 9 for category 1. In the old-rules table 欠勤 sat at slot
            ' 103.
            arryDefaultLayout(1, 1) = "102"
            arryDefaultLayout(1, 2) = "1"
            ' ID 9 here is the only KoumokuKbn 1 ID 9 entry in this table. No other category
            ' carries it.
            arryDefaultLayout(1, 3) = "9"
            arryDefaultLayout(1, 4) = "欠勤"
            arryDefaultLayout(1, 5) = "FALSE"

            arryDefaultLayout(2, 0) = "1"
            ' Slot 103 holds 不就労. Categories 1 and 2 fill it here, and category 3 leaves it blank.
            arryDefaultLayout(2, 1) = "103"
            arryDefaultLayout(2, 2) = "1"
            ' ID 10 parses to 10 and pairs with KoumokuKbn "1". The old-rules table had this pair
            ' at slot 104.
            arryDefaultLayout(2, 3) = "10"
            arryDefaultLayout(2, 4) = "不就労"
            arryDefaultLayout(2, 5) = "FALSE"

            arryDefaultLayout(3, 0) = "1"
            ' The three leave-balance entries occupy slots 104–106 here, one slot lower than their
            ' 105–107 in the old-rules table.
            arryDefaultLayout(3, 1) = "104"
            arryDefaultLayout(3, 2) = "6"
            arryDefaultLayout(3, 3) = "1"
            arryDefaultLayout(3, 4) = "前月有休残"
            arryDefaultLayout(3, 5) = "FALSE"

            arryDefaultLayout(4, 0) = "1"
            arryDefaultLayout(4, 1) = "105"
            arryDefaultLayout(4, 2) = "6"
            ' Category 1 slot 105 parses "3" to ID 3 here. Under the old rules the same slot got
            ' ID 1, so the leave item at a given slot depends on the table.
            arryDefaultLayout(4, 3) = "3"
            arryDefaultLayout(4, 4) = "当月消化"
            arryDefaultLayout(4, 5) = "FALSE"

            arryDefaultLayout(5, 0) = "1"
            arryDefaultLayout(5, 1) = "106"
            arryDefaultLayout(5, 2) = "6"
            ' ID 5 at slot 106 ends the KoumokuKbn 6 entries in this table.
            arryDefaultLayout(5, 3) = "5"
            arryDefaultLayout(5, 4) = "当月有休残"
            arryDefaultLayout(5, 5) = "FALSE"

            '変換1（残業２項目の20番台）
            arryDefaultLayout(6, 0) = "1"
            ' Overtime is slots 107–110 with KoumokuKbn 1 and IDs 4–7. This table has no
            ' KoumokuKbn 2 entries at all, so slots 111–136 stay blank for every category.
            arryDefaultLayout(6, 1) = "107"
            arryDefaultLayout(6, 2) = "1"
            ' IDs 4–7 under KoumokuKbn 1 fill slots 107–110, so here the ID equals the slot minus
            ' 103. Slot 107 gives 4 and slot 110 gives 7.
            arryDefaultLayout(6, 3) = "4"
            arryDefaultLayout(6, 4) = "平日普通"
            arryDefaultLayout(6, 5) = "FALSE"

            arryDefaultLayout(7, 0) = "1"
            ' Slot 108 is filled only under these rules. The old-rules table left every slot 108
            ' row blank.
            arryDefaultLayout(7, 1) = "108"
            arryDefaultLayout(7, 2) = "1"
            arryDefaultLayout(7, 3) = "5"
            arryDefaultLayout(7, 4) = "平日深夜"
            arryDefaultLayout(7, 5) = "FALSE"

            arryDefaultLayout(8, 0) = "1"
            ' Slot 109 holds 休日普通 with ID 6 here. The old-rules table had 平日普通 with ID 4 at 109.
            arryDefaultLayout(8, 1) = "109"
            arryDefaultLayout(8, 2) = "1"
            arryDefaultLayout(8, 3) = "6"
            arryDefaultLayout(8, 4) = "休日普通"
            arryDefaultLayout(8, 5) = "FALSE"

            arryDefaultLayout(9, 0) = "1"
            arryDefaultLayout(9, 1) = "110"
            ' Slot 110 is the highest slot this table fills in 101–136.
            arryDefaultLayout(9, 2) = "1"
            arryDefaultLayout(9, 3) = "7"
            arryDefaultLayout(9, 4) = "休日深夜"
            arryDefaultLayout(9, 5) = "FALSE"

            arryDefaultLayout(10, 0) = "1"
            ' Slot 201 is followed by the four allowances at 202–205 with IDs 16–19. IDs 11–15
            ' do not appear anywhere in this table.
            arryDefaultLayout(10, 1) = "201"
            ' The 基本給 entry keeps the same slot and pair as in the old-rules table.
            arryDefaultLayout(10, 2) = "3"
            arryDefaultLayout(10, 3) = "1"
            arryDefaultLayout(10, 4) = "基本給"
            arryDefaultLayout(10, 5) = "FALSE"

            arryDefaultLayout(11, 0) = "1"
            arryDefaultLayout(11, 1) = "202"
            arryDefaultLayout(11, 2) = "3"
            ' IDs 16–19 fill slots 202–205, so the ID equals the slot minus 186. Slot 202 gives 16
            ' and slot 205 gives 19.
            arryDefaultLayout(11, 3) = "16"
            arryDefaultLayout(11, 4) = "手当１"
            arryDefaultLayout(11, 5) = "FALSE"

            arryDefaultLayout(12, 0) = "1"
            ' Slot 203 gets ID 17 here and ID 12 under the old rules.
            arryDefaultLayout(12, 1) = "203"
            arryDefaultLayout(12, 2) = "3"
            arryDefaultLayout(12, 3) = "17"
            arryDefaultLayout(12, 4) = "手当２"
            arryDefaultLayout(12, 5) = "FALSE"

            arryDefaultLayout(13, 0) = "1"
            ' Slot 204 gets ID 18 here and ID 13 under the old rules.
            arryDefaultLayout(13, 1) = "204"
            arryDefaultLayout(13, 2) = "3"
            arryDefaultLayout(13, 3) = "18"
            arryDefaultLayout(13, 4) = "手当３"
            arryDefaultLayout(13, 5) = "FALSE"

            arryDefaultLayout(14, 0) = "1"
            ' Slot 205 is followed by the blank slot 206 in every category of this table.
            arryDefaultLayout(14, 1) = "205"
            arryDefaultLayout(14, 2) = "3"
            arryDefaultLayout(14, 3) = "19"
            arryDefaultLayout(14, 4) = "手当４"
            arryDefaultLayout(14, 5) = "FALSE"

            arryDefaultLayout(15, 0) = "1"
            ' Slot 206 is skipped, as are 211–213. Slot 216 is used for 変手当３, which the
            ' old-rules table put at 215. Category 1 fills 14 of 201–224 here and leaves 10
            ' blank: 206, 211–213, 217–220, 222 and 223.
            arryDefaultLayout(15, 1) = "207"
            arryDefaultLayout(15, 2) = "3"
            ' IDs 4–7 under KoumokuKbn 3 fill slots 207–210, so the ID equals the slot minus 203.
            ' Slot 207 gives 4.
            arryDefaultLayout(15, 3) = "4"
            arryDefaultLayout(15, 4) = "平日普通"
            arryDefaultLayout(15, 5) = "FALSE"

            arryDefaultLayout(16, 0) = "1"
            ' Slot 208 gets KoumokuKbn 3 with ID 5, the pair that the old-rules table placed at
            ' 218.
            arryDefaultLayout(16, 1) = "208"
            arryDefaultLayout(16, 2) = "3"
            arryDefaultLayout(16, 3) = "5"
            arryDefaultLayout(16, 4) = "平日深夜"
            arryDefaultLayout(16, 5) = "FALSE"

            arryDefaultLayout(17, 0) = "1"
            ' Slot 209 gets KoumokuKbn 3 with ID 6, the pair that the old-rules table placed at
            ' 219.
            arryDefaultLayout(17, 1) = "209"
            arryDefaultLayout(17, 2) = "3"
            arryDefaultLayout(17, 3) = "6"
            arryDefaultLayout(17, 4) = "休日普通"
            arryDefaultLayout(17, 5) = "FALSE"

            arryDefaultLayout(18, 0) = "1"
            ' Slot 210 is followed by three blank slots, 211–213, before the 変手当 entries resume.
            arryDefaultLayout(18, 1) = "210"
            arryDefaultLayout(18, 2) = "3"
            arryDefaultLayout(18, 3) = "7"
            arryDefaultLayout(18, 4) = "休日深夜"
            arryDefaultLayout(18, 5) = "FALSE"

            arryDefaultLayout(19, 0) = "1"
            arryDefaultLayout(19, 1) = "214"
            arryDefaultLayout(19, 2) = "3"
            ' IDs 20–22 fill slots 214–216, so the ID equals the slot minus 194. Slot 214 gives
            ' 20.
            arryDefaultLayout(19, 3) = "20"
            arryDefaultLayout(19, 4) = "変手当１"
            arryDefaultLayout(19, 5) = "FALSE"

            arryDefaultLayout(20, 0) = "1"
            ' Slot 215 gets ID 21 here and ID 22 under the old rules.
            arryDefaultLayout(20, 1) = "215"
            arryDefaultLayout(20, 2) = "3"
            arryDefaultLayout(20, 3) = "21"
            arryDefaultLayout(20, 4) = "変手当２"
            arryDefaultLayout(20, 5) = "FALSE"

            arryDefaultLayout(21, 0) = "1"
            ' Slot 216 is filled only under these rules. The old-rules table left it blank.
            arryDefaultLayout(21, 1) = "216"
            arryDefaultLayout(21, 2) = "3"
            arryDefaultLayout(21, 3) = "22"
            arryDefaultLayout(21, 4) = "変手当３"
            arryDefaultLayout(21, 5) = "FALSE"

            arryDefaultLayout(22, 0) = "1"
            ' 通勤費 moves to slot 221 with ID 2, so 222 and 223 stay blank.
            arryDefaultLayout(22, 1) = "221"
            arryDefaultLayout(22, 2) = "3"
            ' ID 2 under KoumokuKbn 3 is the only salary-code ID below 4, apart from 基本給's ID 1,
            ' in this table.
            arryDefaultLayout(22, 3) = "2"
            arryDefaultLayout(22, 4) = "通勤費"
            arryDefaultLayout(22, 5) = "FALSE"

            arryDefaultLayout(23, 0) = "1"
            ' Slot 224 stays caption-only here, with the same caption as under the old rules.
            arryDefaultLayout(23, 1) = "224"
            arryDefaultLayout(23, 2) = Nothing
            arryDefaultLayout(23, 3) = Nothing
            arryDefaultLayout(23, 4) = "総支給額"
            arryDefaultLayout(23, 5) = "FALSE"

            arryDefaultLayout(24, 0) = "1"
            ' The deduction block 301–336 carries the same values as in the old-rules table, so
            ' the two tax-form codes produce identical 301–336 rows.
            arryDefaultLayout(24, 1) = "301"
            arryDefaultLayout(24, 2) = "4"
            arryDefaultLayout(24, 3) = "1"
            arryDefaultLayout(24, 4) = "健康保険"
            arryDefaultLayout(24, 5) = "FALSE"

            arryDefaultLayout(25, 0) = "1"
            arryDefaultLayout(25, 1) = "302"
            arryDefaultLayout(25, 2) = "4"
            arryDefaultLayout(25, 3) = "2"
            arryDefaultLayout(25, 4) = "介護保険"
            arryDefaultLayout(25, 5) = "FALSE"

            arryDefaultLayout(26, 0) = "1"
            arryDefaultLayout(26, 1) = "303"
            arryDefaultLayout(26, 2) = "4"
            arryDefaultLayout(26, 3) = "3"
            arryDefaultLayout(26, 4) = "厚生年金"
            arryDefaultLayout(26, 5) = "FALSE"

            arryDefaultLayout(27, 0) = "1"
            arryDefaultLayout(27, 1) = "304"
            arryDefaultLayout(27, 2) = "4"
            arryDefaultLayout(27, 3) = "4"
            arryDefaultLayout(27, 4) = "年金基金"
            arryDefaultLayout(27, 5) = "FALSE"

            arryDefaultLayout(28, 0) = "1"
            arryDefaultLayout(28, 1) = "305"
            arryDefaultLayout(28, 2) = "4"
            arryDefaultLayout(28, 3) = "5"
            arryDefaultLayout(28, 4) = "社保調整"
            arryDefaultLayout(28, 5) = "FALSE"

            arryDefaultLayout(29, 0) = "1"
            arryDefaultLayout(29, 1) = "306"
            arryDefaultLayout(29, 2) = "4"
            arryDefaultLayout(29, 3) = "6"
            arryDefaultLayout(29, 4) = "雇用保険"
            arryDefaultLayout(29, 5) = "FALSE"

            arryDefaultLayout(30, 0) = "1"
            arryDefaultLayout(30, 1) = "307"
            ' Category 1 slot 307 keeps null item fields under these rules as well.
            arryDefaultLayout(30, 2) = Nothing
            arryDefaultLayout(30, 3) = Nothing
            arryDefaultLayout(30, 4) = "法定控除計"
            arryDefaultLayout(30, 5) = "FALSE"

            arryDefaultLayout(31, 0) = "1"
            arryDefaultLayout(31, 1) = "308"
            arryDefaultLayout(31, 2) = "4"
            arryDefaultLayout(31, 3) = "7"
            arryDefaultLayout(31, 4) = "所得税"
            arryDefaultLayout(31, 5) = "FALSE"

            arryDefaultLayout(32, 0) = "1"
            arryDefaultLayout(32, 1) = "309"
            arryDefaultLayout(32, 2) = "4"
            arryDefaultLayout(32, 3) = "8"
            arryDefaultLayout(32, 4) = "住民税"
            arryDefaultLayout(32, 5) = "FALSE"

            arryDefaultLayout(33, 0) = "1"
            ' Slot 334 is caption-only here, matching the old-rules table.
            arryDefaultLayout(33, 1) = "334"
            arryDefaultLayout(33, 2) = Nothing
            arryDefaultLayout(33, 3) = Nothing
            arryDefaultLayout(33, 4) = "控除合計"
            arryDefaultLayout(33, 5) = "FALSE"

            arryDefaultLayout(34, 0) = "1"
            arryDefaultLayout(34, 1) = "335"
            arryDefaultLayout(34, 2) = Nothing
            arryDefaultLayout(34, 3) = Nothing
            arryDefaultLayout(34, 4) = "調整"
            arryDefaultLayout(34, 5) = "FALSE"

            arryDefaultLayout(35, 0) = "1"
            ' Slot 336 is the last slot that category 1 fills before its single 401 entry.
            arryDefaultLayout(35, 1) = "336"
            arryDefaultLayout(35, 2) = Nothing
            arryDefaultLayout(35, 3) = Nothing
            arryDefaultLayout(35, 4) = "控除総計"
            arryDefaultLayout(35, 5) = "FALSE"

            arryDefaultLayout(36, 0) = "1"
            ' Slot 401 is filled only for categories 1–3, as in the old-rules table.
            arryDefaultLayout(36, 1) = "401"
            arryDefaultLayout(36, 2) = "5"
            ' ID 1 under KoumokuKbn "5" is the same pair that the old-rules table used for slot
            ' 401.
            arryDefaultLayout(36, 3) = "1"
            arryDefaultLayout(36, 4) = "年末調整"
            arryDefaultLayout(36, 5) = "FALSE"

            '「嘱託給与（欠勤カット可能）スタッフ」データセットカラム順
            arryDefaultLayout(37, 0) = "2"
            ' Category 2 has 36 entries. It has no slot 102, so its 102 row stays blank even
            ' though category 1 fills that slot with 欠勤. The label above repeats the text used
            ' for categories 4 and 7. Column 0, not the label, decides which category an entry
            ' belongs to.
            arryDefaultLayout(37, 1) = "101"
            ' Index 37 corresponds to index 0 of category 1 with column 0 changed. Because slot
            ' 102 is absent, each later category 2 entry sits one index behind where a straight
            ' copy of category 1 would put it.
            arryDefaultLayout(37, 2) = "1"
            arryDefaultLayout(37, 3) = "2"
            arryDefaultLayout(37, 4) = "出勤日数"
            arryDefaultLayout(37, 5) = "FALSE"

            arryDefaultLayout(38, 0) = "2"
            ' Category 2 keeps 不就労 at slot 103, like category 1, so slot 102 is the only one of
            ' 101–110 where their rows differ.
            arryDefaultLayout(38, 1) = "103"
            arryDefaultLayout(38, 2) = "1"
            arryDefaultLayout(38, 3) = "10"
            arryDefaultLayout(38, 4) = "不就労"
            arryDefaultLayout(38, 5) = "FALSE"

            arryDefaultLayout(39, 0) = "2"
            ' Category 2 carries the three leave entries at 104–106, the same as category 1.
            ' Category 3 has none of them.
            arryDefaultLayout(39, 1) = "104"
            arryDefaultLayout(39, 2) = "6"
            arryDefaultLayout(39, 3) = "1"
            arryDefaultLayout(39, 4) = "前月有休残"
            arryDefaultLayout(39, 5) = "FALSE"

            arryDefaultLayout(40, 0) = "2"
            arryDefaultLayout(40, 1) = "105"
            arryDefaultLayout(40, 2) = "6"
            arryDefaultLayout(40, 3) = "3"
            arryDefaultLayout(40, 4) = "当月消化"
            arryDefaultLayout(40, 5) = "FALSE"

            arryDefaultLayout(41, 0) = "2"
            arryDefaultLayout(41, 1) = "106"
            arryDefaultLayout(41, 2) = "6"
            arryDefaultLayout(41, 3) = "5"
            arryDefaultLayout(41, 4) = "当月有休残"
            arryDefaultLayout(41, 5) = "FALSE"

            arryDefaultLayout(42, 0) = "2"
            ' Category 2 slot 107 gets KoumokuKbn 1 with ID 4, identical to category 1.
            arryDefaultLayout(42, 1) = "107"
            arryDefaultLayout(42, 2) = "1"
            arryDefaultLayout(42, 3) = "4"
            arryDefaultLayout(42, 4) = "平日普通"
            arryDefaultLayout(42, 5) = "FALSE"

            arryDefaultLayout(43, 0) = "2"
            arryDefaultLayout(43, 1) = "108"
            arryDefaultLayout(43, 2) = "1"
            arryDefaultLayout(43, 3) = "5"
            arryDefaultLayout(43, 4) = "平日深夜"
            arryDefaultLayout(43, 5) = "FALSE"

            arryDefaultLayout(44, 0) = "2"
            arryDefaultLayout(44, 1) = "109"
            arryDefaultLayout(44, 2) = "1"
            arryDefaultLayout(44, 3) = "6"
            arryDefaultLayout(44, 4) = "休日普通"
            arryDefaultLayout(44, 5) = "FALSE"

            arryDefaultLayout(45, 0) = "2"
            arryDefaultLayout(45, 1) = "110"
            arryDefaultLayout(45, 2) = "1"
            arryDefaultLayout(45, 3) = "7"
            arryDefaultLayout(45, 4) = "休日深夜"
            arryDefaultLayout(45, 5) = "FALSE"

            arryDefaultLayout(46, 0) = "2"
            ' Category 2 slot 201 matches index 46 and gets the shared 基本給 pair.
            arryDefaultLayout(46, 1) = "201"
            arryDefaultLayout(46, 2) = "3"
            arryDefaultLayout(46, 3) = "1"
            arryDefaultLayout(46, 4) = "基本給"
            arryDefaultLayout(46, 5) = "FALSE"

            arryDefaultLayout(47, 0) = "2"
            ' Category 2 slot 202 gets ID 16, as in category 1 of this table.
            arryDefaultLayout(47, 1) = "202"
            arryDefaultLayout(47, 2) = "3"
            arryDefaultLayout(47, 3) = "16"
            arryDefaultLayout(47, 4) = "手当１"
            arryDefaultLayout(47, 5) = "FALSE"

            arryDefaultLayout(48, 0) = "2"
            arryDefaultLayout(48, 1) = "203"
            arryDefaultLayout(48, 2) = "3"
            arryDefaultLayout(48, 3) = "17"
            arryDefaultLayout(48, 4) = "手当２"
            arryDefaultLayout(48, 5) = "FALSE"

            arryDefaultLayout(49, 0) = "2"
            arryDefaultLayout(49, 1) = "204"
            arryDefaultLayout(49, 2) = "3"
            arryDefaultLayout(49, 3) = "18"
            arryDefaultLayout(49, 4) = "手当３"
            arryDefaultLayout(49, 5) = "FALSE"

            arryDefaultLayout(50, 0) = "2"
            arryDefaultLayout(50, 1) = "205"
            arryDefaultLayout(50, 2) = "3"
            arryDefaultLayout(50, 3) = "19"
            arryDefaultLayout(50, 4) = "手当４"
            arryDefaultLayout(50, 5) = "FALSE"

            arryDefaultLayout(51, 0) = "2"
            ' Category 2 slot 207 gets KoumokuKbn 3 with ID 4. Its slot 206 stays blank.
            arryDefaultLayout(51, 1) = "207"
            arryDefaultLayout(51, 2) = "3"
            arryDefaultLayout(51, 3) = "4"
            arryDefaultLayout(51, 4) = "平日普通"
            arryDefaultLayout(51, 5) = "FALSE"

            arryDefaultLayout(52, 0) = "2"
            arryDefaultLayout(52, 1) = "208"
            arryDefaultLayout(52, 2) = "3"
            arryDefaultLayout(52, 3) = "5"
            arryDefaultLayout(52, 4) = "平日深夜"
            arryDefaultLayout(52, 5) = "FALSE"

            arryDefaultLayout(53, 0) = "2"
            arryDefaultLayout(53, 1) = "209"
            arryDefaultLayout(53, 2) = "3"
            arryDefaultLayout(53, 3) = "6"
            arryDefaultLayout(53, 4) = "休日普通"
            arryDefaultLayout(53, 5) = "FALSE"

            arryDefaultLayout(54, 0) = "2"
            arryDefaultLayout(54, 1) = "210"
            arryDefaultLayout(54, 2) = "3"
            arryDefaultLayout(54, 3) = "7"
            arryDefaultLayout(54, 4) = "休日深夜"
            arryDefaultLayout(54, 5) = "FALSE"

            arryDefaultLayout(55, 0) = "2"
            ' Category 2 slot 214 gets ID 20, one lower than slot 214 under the old rules.
            arryDefaultLayout(55, 1) = "214"
            arryDefaultLayout(55, 2) = "3"
            arryDefaultLayout(55, 3) = "20"
            arryDefaultLayout(55, 4) = "変手当１"
            arryDefaultLayout(55, 5) = "FALSE"

            arryDefaultLayout(56, 0) = "2"
            arryDefaultLayout(56, 1) = "215"
            arryDefaultLayout(56, 2) = "3"
            arryDefaultLayout(56, 3) = "21"
            arryDefaultLayout(56, 4) = "変手当２"
            arryDefaultLayout(56, 5) = "FALSE"

            arryDefaultLayout(57, 0) = "2"
            arryDefaultLayout(57, 1) = "216"
            arryDefaultLayout(57, 2) = "3"
            arryDefaultLayout(57, 3) = "22"
            arryDefaultLayout(57, 4) = "変手当３"
            arryDefaultLayout(57, 5) = "FALSE"

            arryDefaultLayout(58, 0) = "2"
            ' Category 2 slot 221 holds 通勤費. Slots 222 and 223 stay blank for it as well.
            arryDefaultLayout(58, 1) = "221"
            arryDefaultLayout(58, 2) = "3"
            arryDefaultLayout(58, 3) = "2"
            arryDefaultLayout(58, 4) = "通勤費"
            arryDefaultLayout(58, 5) = "FALSE"

            arryDefaultLayout(59, 0) = "2"
            ' Category 2 slot 224 is caption-only here too.
            arryDefaultLayout(59, 1) = "224"
            arryDefaultLayout(59, 2) = Nothing
            arryDefaultLayout(59, 3) = Nothing
            arryDefaultLayout(59, 4) = "総支給額"
            arryDefaultLayout(59, 5) = "FALSE"

            arryDefaultLayout(60, 0) = "2"
            ' Category 2's deduction entries from index 60 to 71 match those of category 1 at
            ' indices 24–35.
            arryDefaultLayout(60, 1) = "301"
            arryDefaultLayout(60, 2) = "4"
            arryDefaultLayout(60, 3) = "1"
            arryDefaultLayout(60, 4) = "健康保険"
            arryDefaultLayout(60, 5) = "FALSE"

            arryDefaultLayout(61, 0) = "2"
            arryDefaultLayout(61, 1) = "302"
            arryDefaultLayout(61, 2) = "4"
            arryDefaultLayout(61, 3) = "2"
            arryDefaultLayout(61, 4) = "介護保険"
            arryDefaultLayout(61, 5) = "FALSE"

            arryDefaultLayout(62, 0) = "2"
            arryDefaultLayout(62, 1) = "303"
            arryDefaultLayout(62, 2) = "4"
            arryDefaultLayout(62, 3) = "3"
            arryDefaultLayout(62, 4) = "厚生年金"
            arryDefaultLayout(62, 5) = "FALSE"

            arryDefaultLayout(63, 0) = "2"
            arryDefaultLayout(63, 1) = "304"
            arryDefaultLayout(63, 2) = "4"
            arryDefaultLayout(63, 3) = "4"
            arryDefaultLayout(63, 4) = "年金基金"
            arryDefaultLayout(63, 5) = "FALSE"

            arryDefaultLayout(64, 0) = "2"
            arryDefaultLayout(64, 1) = "305"
            arryDefaultLayout(64, 2) = "4"
            arryDefaultLayout(64, 3) = "5"
            arryDefaultLayout(64, 4) = "社保調整"
            arryDefaultLayout(64, 5) = "FALSE"

            arryDefaultLayout(65, 0) = "2"
            arryDefaultLayout(65, 1) = "306"
            arryDefaultLayout(65, 2) = "4"
            arryDefaultLayout(65, 3) = "6"
            arryDefaultLayout(65, 4) = "雇用保険"
            arryDefaultLayout(65, 5) = "FALSE"

            arryDefaultLayout(66, 0) = "2"
            arryDefaultLayout(66, 1) = "307"
            ' Category 2 slot 307 keeps null item fields.
            arryDefaultLayout(66, 2) = Nothing
            arryDefaultLayout(66, 3) = Nothing
            arryDefaultLayout(66, 4) = "法定控除計"
            arryDefaultLayout(66, 5) = "FALSE"

            arryDefaultLayout(67, 0) = "2"
            arryDefaultLayout(67, 1) = "308"
            arryDefaultLayout(67, 2) = "4"
            arryDefaultLayout(67, 3) = "7"
            arryDefaultLayout(67, 4) = "所得税"
            arryDefaultLayout(67, 5) = "FALSE"

            arryDefaultLayout(68, 0) = "2"
            arryDefaultLayout(68, 1) = "309"
            arryDefaultLayout(68, 2) = "4"
            arryDefaultLayout(68, 3) = "8"
            arryDefaultLayout(68, 4) = "住民税"
            arryDefaultLayout(68, 5) = "FALSE"

            arryDefaultLayout(69, 0) = "2"
            ' Category 2 slot 334 matches index 69 and gets only its caption.
            arryDefaultLayout(69, 1) = "334"
            arryDefaultLayout(69, 2) = Nothing
            arryDefaultLayout(69, 3) = Nothing
            arryDefaultLayout(69, 4) = "控除合計"
            arryDefaultLayout(69, 5) = "FALSE"

            arryDefaultLayout(70, 0) = "2"
            arryDefaultLayout(70, 1) = "335"
            arryDefaultLayout(70, 2) = Nothing
            arryDefaultLayout(70, 3) = Nothing
            arryDefaultLayout(70, 4) = "調整"
            arryDefaultLayout(70, 5) = "FALSE"

            arryDefaultLayout(71, 0) = "2"
            arryDefaultLayout(71, 1) = "336"
            arryDefaultLayout(71, 2) = Nothing
            arryDefaultLayout(71, 3) = Nothing
            arryDefaultLayout(71, 4) = "控除総計"
            arryDefaultLayout(71, 5) = "FALSE"

            arryDefaultLayout(72, 0) = "2"
            ' In the 401–402 loop, category 2 slot 401 matches this entry at index 72.
            arryDefaultLayout(72, 1) = "401"
            arryDefaultLayout(72, 2) = "5"
            arryDefaultLayout(72, 3) = "1"
            arryDefaultLayout(72, 4) = "年末調整"
            arryDefaultLayout(72, 5) = "FALSE"

            '「嘱託給与（欠勤カット不可能）、非常勤スタッフ」データセットカラム順
            arryDefaultLayout(73, 0) = "3"
            ' Category 3 has 33 entries. Its slot 102 holds 出勤時間 with ID 3, and it has nothing
            ' for 103–106. Its 不就労 and leave-balance rows therefore stay blank.
            arryDefaultLayout(73, 1) = "101"
            arryDefaultLayout(73, 2) = "1"
            ' Category 3 slot 101 gets ID 2 here. Under the old rules it had ID 1 (労働日数).
            arryDefaultLayout(73, 3) = "2"
            arryDefaultLayout(73, 4) = "出勤日数"
            arryDefaultLayout(73, 5) = "FALSE"

            arryDefaultLayout(74, 0) = "3"
            ' Category 3 puts 出勤時間 at slot 102, where categories 1 and 2 have 欠勤 and nothing
            ' respectively.
            arryDefaultLayout(74, 1) = "102"
            arryDefaultLayout(74, 2) = "1"
            ' ID 3 under KoumokuKbn 1 parses to 3. Under the old rules category 3 had this pair at
            ' slot 103.
            arryDefaultLayout(74, 3) = "3"
            arryDefaultLayout(74, 4) = "出勤時間"
            arryDefaultLayout(74, 5) = "FALSE"

            arryDefaultLayout(75, 0) = "3"
            ' The numbering jumps from 102 to 107. The rows for 103–106 are still created,
            ' with null values.
            arryDefaultLayout(75, 1) = "107"
            arryDefaultLayout(75, 2) = "1"
            ' Category 3 slot 107 gets the same KoumokuKbn 1, ID 4 pair as categories 1 and 2.
            ' From 107 to 110 the three categories match.
            arryDefaultLayout(75, 3) = "4"
            arryDefaultLayout(75, 4) = "平日普通"
            arryDefaultLayout(75, 5) = "FALSE"

            arryDefaultLayout(76, 0) = "3"
            arryDefaultLayout(76, 1) = "108"
            arryDefaultLayout(76, 2) = "1"
            arryDefaultLayout(76, 3) = "5"
            arryDefaultLayout(76, 4) = "平日深夜"
            arryDefaultLayout(76, 5) = "FALSE"

            arryDefaultLayout(77, 0) = "3"
            arryDefaultLayout(77, 1) = "109"
            arryDefaultLayout(77, 2) = "1"
            arryDefaultLayout(77, 3) = "6"
            arryDefaultLayout(77, 4) = "休日普通"
            arryDefaultLayout(77, 5) = "FALSE"

            arryDefaultLayout(78, 0) = "3"
            arryDefaultLayout(78, 1) = "110"
            arryDefaultLayout(78, 2) = "1"
            arryDefaultLayout(78, 3) = "7"
            arryDefaultLayout(78, 4) = "休日深夜"
            arryDefaultLayout(78, 5) = "FALSE"

            arryDefaultLayout(79, 0) = "3"
            ' Category 3 slot 201 matches index 79.
            arryDefaultLayout(79, 1) = "201"
            arryDefaultLayout(79, 2) = "3"
            arryDefaultLayout(79, 3) = "1"
            arryDefaultLayout(79, 4) = "基本給"
            arryDefaultLayout(79, 5) = "FALSE"

            arryDefaultLayout(80, 0) = "3"
            ' Category 3 slot 202 gets ID 16, as in categories 1 and 2 of this table.
            arryDefaultLayout(80, 1) = "202"
            arryDefaultLayout(80, 2) = "3"
            arryDefaultLayout(80, 3) = "16"
            arryDefaultLayout(80, 4) = "手当１"
            arryDefaultLayout(80, 5) = "FALSE"

            arryDefaultLayout(81, 0) = "3"
            arryDefaultLayout(81, 1) = "203"
            arryDefaultLayout(81, 2) = "3"
            arryDefaultLayout(81, 3) = "17"
            arryDefaultLayout(81, 4) = "手当２"
            arryDefaultLayout(81, 5) = "FALSE"

            arryDefaultLayout(82, 0) = "3"
            arryDefaultLayout(82, 1) = "204"
            arryDefaultLayout(82, 2) = "3"
            arryDefaultLayout(82, 3) = "18"
            arryDefaultLayout(82, 4) = "手当３"
            arryDefaultLayout(82, 5) = "FALSE"

            arryDefaultLayout(83, 0) = "3"
            arryDefaultLayout(83, 1) = "205"
            arryDefaultLayout(83, 2) = "3"
            arryDefaultLayout(83, 3) = "19"
            arryDefaultLayout(83, 4) = "手当４"
            arryDefaultLayout(83, 5) = "FALSE"

            arryDefaultLayout(84, 0) = "3"
            ' Category 3 slot 207 gets KoumokuKbn 3 with ID 4.
            arryDefaultLayout(84, 1) = "207"
            arryDefaultLayout(84, 2) = "3"
            arryDefaultLayout(84, 3) = "4"
            arryDefaultLayout(84, 4) = "平日普通"
            arryDefaultLayout(84, 5) = "FALSE"

            arryDefaultLayout(85, 0) = "3"
            arryDefaultLayout(85, 1) = "208"
            arryDefaultLayout(85, 2) = "3"
            arryDefaultLayout(85, 3) = "5"
            arryDefaultLayout(85, 4) = "平日深夜"
            arryDefaultLayout(85, 5) = "FALSE"

            arryDefaultLayout(86, 0) = "3"
            arryDefaultLayout(86, 1) = "209"
            arryDefaultLayout(86, 2) = "3"
            arryDefaultLayout(86, 3) = "6"
            arryDefaultLayout(86, 4) = "休日普通"
            arryDefaultLayout(86, 5) = "FALSE"

            arryDefaultLayout(87, 0) = "3"
            arryDefaultLayout(87, 1) = "210"
            arryDefaultLayout(87, 2) = "3"
            arryDefaultLayout(87, 3) = "7"
            arryDefaultLayout(87, 4) = "休日深夜"
            arryDefaultLayout(87, 5) = "FALSE"

            arryDefaultLayout(88, 0) = "3"
            ' Category 3 slot 214 gets ID 20.
            arryDefaultLayout(88, 1) = "214"
            arryDefaultLayout(88, 2) = "3"
            arryDefaultLayout(88, 3) = "20"
            arryDefaultLayout(88, 4) = "変手当１"
            arryDefaultLayout(88, 5) = "FALSE"

            arryDefaultLayout(89, 0) = "3"
            arryDefaultLayout(89, 1) = "215"
            arryDefaultLayout(89, 2) = "3"
            arryDefaultLayout(89, 3) = "21"
            arryDefaultLayout(89, 4) = "変手当２"
            arryDefaultLayout(89, 5) = "FALSE"

            arryDefaultLayout(90, 0) = "3"
            arryDefaultLayout(90, 1) = "216"
            arryDefaultLayout(90, 2) = "3"
            arryDefaultLayout(90, 3) = "22"
            arryDefaultLayout(90, 4) = "変手当３"
            arryDefaultLayout(90, 5) = "FALSE"

            arryDefaultLayout(91, 0) = "3"
            ' Category 3 slot 221 holds 通勤費 with ID 2.
            arryDefaultLayout(91, 1) = "221"
            arryDefaultLayout(91, 2) = "3"
            arryDefaultLayout(91, 3) = "2"
            arryDefaultLayout(91, 4) = "通勤費"
            arryDefaultLayout(91, 5) = "FALSE"

            arryDefaultLayout(92, 0) = "3"
            ' Category 3 slot 224 is caption-only.
            arryDefaultLayout(92, 1) = "224"
            arryDefaultLayout(92, 2) = Nothing
            arryDefaultLayout(92, 3) = Nothing
            arryDefaultLayout(92, 4) = "総支給額"
            arryDefaultLayout(92, 5) = "FALSE"

            arryDefaultLayout(93, 0) = "3"
            ' Category 3's deduction entries start at index 93 and match those of categories 1 and
            ' 2.
            arryDefaultLayout(93, 1) = "301"
            arryDefaultLayout(93, 2) = "4"
            arryDefaultLayout(93, 3) = "1"
            arryDefaultLayout(93, 4) = "健康保険"
            arryDefaultLayout(93, 5) = "FALSE"

            arryDefaultLayout(94, 0) = "3"
            arryDefaultLayout(94, 1) = "302"
            arryDefaultLayout(94, 2) = "4"
            arryDefaultLayout(94, 3) = "2"
            arryDefaultLayout(94, 4) = "介護保険"
            arryDefaultLayout(94, 5) = "FALSE"

            arryDefaultLayout(95, 0) = "3"
            arryDefaultLayout(95, 1) = "303"
            arryDefaultLayout(95, 2) = "4"
            arryDefaultLayout(95, 3) = "3"
            arryDefaultLayout(95, 4) = "厚生年金"
            arryDefaultLayout(95, 5) = "FALSE"

            arryDefaultLayout(96, 0) = "3"
            arryDefaultLayout(96, 1) = "304"
            arryDefaultLayout(96, 2) = "4"
            arryDefaultLayout(96, 3) = "4"
            arryDefaultLayout(96, 4) = "年金基金"
            arryDefaultLayout(96, 5) = "FALSE"

            arryDefaultLayout(97, 0) = "3"
            arryDefaultLayout(97, 1) = "305"
            arryDefaultLayout(97, 2) = "4"
            arryDefaultLayout(97, 3) = "5"
            arryDefaultLayout(97, 4) = "社保調整"
            arryDefaultLayout(97, 5) = "FALSE"

            arryDefaultLayout(98, 0) = "3"
            arryDefaultLayout(98, 1) = "306"
            arryDefaultLayout(98, 2) = "4"
            arryDefaultLayout(98, 3) = "6"
            arryDefaultLayout(98, 4) = "雇用保険"
            arryDefaultLayout(98, 5) = "FALSE"

            arryDefaultLayout(99, 0) = "3"
            arryDefaultLayout(99, 1) = "307"
            ' Category 3 slot 307 keeps null item fields.
            arryDefaultLayout(99, 2) = Nothing
            arryDefaultLayout(99, 3) = Nothing
            arryDefaultLayout(99, 4) = "法定控除計"
            arryDefaultLayout(99, 5) = "FALSE"

            arryDefaultLayout(100, 0) = "3"
            arryDefaultLayout(100, 1) = "308"
            arryDefaultLayout(100, 2) = "4"
            arryDefaultLayout(100, 3) = "7"
            arryDefaultLayout(100, 4) = "所得税"
            arryDefaultLayout(100, 5) = "FALSE"

            arryDefaultLayout(101, 0) = "3"
            arryDefaultLayout(101, 1) = "309"
            arryDefaultLayout(101, 2) = "4"
            arryDefaultLayout(101, 3) = "8"
            arryDefaultLayout(101, 4) = "住民税"
            arryDefaultLayout(101, 5) = "FALSE"

            arryDefaultLayout(102, 0) = "3"
            ' Category 3 slot 334 matches index 102.
            arryDefaultLayout(102, 1) = "334"
            arryDefaultLayout(102, 2) = Nothing
            arryDefaultLayout(102, 3) = Nothing
            arryDefaultLayout(102, 4) = "控除合計"
            arryDefaultLayout(102, 5) = "FALSE"

            arryDefaultLayout(103, 0) = "3"
            arryDefaultLayout(103, 1) = "335"
            arryDefaultLayout(103, 2) = Nothing
            arryDefaultLayout(103, 3) = Nothing
            arryDefaultLayout(103, 4) = "調整"
            arryDefaultLayout(103, 5) = "FALSE"

            arryDefaultLayout(104, 0) = "3"
            arryDefaultLayout(104, 1) = "336"
            arryDefaultLayout(104, 2) = Nothing
            arryDefaultLayout(104, 3) = Nothing
            arryDefaultLayout(104, 4) = "控除総計"
            arryDefaultLayout(104, 5) = "FALSE"

            arryDefaultLayout(105, 0) = "3"
            ' In the 401–402 loop, category 3 slot 401 matches this entry at index 105. It is the
            ' last 401 entry in this table.
            arryDefaultLayout(105, 1) = "401"
            arryDefaultLayout(105, 2) = "5"
            arryDefaultLayout(105, 3) = "1"
            arryDefaultLayout(105, 4) = "年末調整"
            arryDefaultLayout(105, 5) = "FALSE"

            '「嘱託給与（欠勤カット可能）スタッフ」データセットカラム順
            arryDefaultLayout(106, 0) = "4"
            ' Category 4 again has only slot 224 and the 12 deduction slots. The label names
            ' the same staff type as categories 2 and 7, but the value in column 0 is what the
            ' loops match.
            arryDefaultLayout(106, 1) = "224"
            arryDefaultLayout(106, 2) = Nothing
            arryDefaultLayout(106, 3) = Nothing
            arryDefaultLayout(106, 4) = "総支給額"
            arryDefaultLayout(106, 5) = "FALSE"

            arryDefaultLayout(107, 0) = "4"
            ' Category 4 slot 301 matches index 107. From here to index 118 its values match those
            ' of categories 1–3.
            arryDefaultLayout(107, 1) = "301"
            arryDefaultLayout(107, 2) = "4"
            arryDefaultLayout(107, 3) = "1"
            arryDefaultLayout(107, 4) = "健康保険"
            arryDefaultLayout(107, 5) = "FALSE"

            arryDefaultLayout(108, 0) = "4"
            arryDefaultLayout(108, 1) = "302"
            arryDefaultLayout(108, 2) = "4"
            arryDefaultLayout(108, 3) = "2"
            arryDefaultLayout(108, 4) = "介護保険"
            arryDefaultLayout(108, 5) = "FALSE"

            arryDefaultLayout(109, 0) = "4"
            arryDefaultLayout(109, 1) = "303"
            arryDefaultLayout(109, 2) = "4"
            arryDefaultLayout(109, 3) = "3"
            arryDefaultLayout(109, 4) = "厚生年金"
            arryDefaultLayout(109, 5) = "FALSE"

            arryDefaultLayout(110, 0) = "4"
            arryDefaultLayout(110, 1) = "304"
            arryDefaultLayout(110, 2) = "4"
            arryDefaultLayout(110, 3) = "4"
            arryDefaultLayout(110, 4) = "年金基金"
            arryDefaultLayout(110, 5) = "FALSE"

            arryDefaultLayout(111, 0) = "4"
            arryDefaultLayout(111, 1) = "305"
            arryDefaultLayout(111, 2) = "4"
            arryDefaultLayout(111, 3) = "5"
            arryDefaultLayout(111, 4) = "社保調整"
            arryDefaultLayout(111, 5) = "FALSE"

            arryDefaultLayout(112, 0) = "4"
            arryDefaultLayout(112, 1) = "306"
            arryDefaultLayout(112, 2) = "4"
            arryDefaultLayout(112, 3) = "6"
            arryDefaultLayout(112, 4) = "雇用保険"
            arryDefaultLayout(112, 5) = "FALSE"

            arryDefaultLayout(113, 0) = "4"
            arryDefaultLayout(113, 1) = "307"
            ' Category 4 slot 307 is caption-only.
            arryDefaultLayout(113, 2) = Nothing
            arryDefaultLayout(113, 3) = Nothing
            arryDefaultLayout(113, 4) = "法定控除計"
            arryDefaultLayout(113, 5) = "FALSE"

            arryDefaultLayout(114, 0) = "4"
            arryDefaultLayout(114, 1) = "308"
            arryDefaultLayout(114, 2) = "4"
            arryDefaultLayout(114, 3) = "7"
            arryDefaultLayout(114, 4) = "所得税"
            arryDefaultLayout(114, 5) = "FALSE"

            arryDefaultLayout(115, 0) = "4"
            arryDefaultLayout(115, 1) = "309"
            arryDefaultLayout(115, 2) = "4"
            arryDefaultLayout(115, 3) = "8"
            arryDefaultLayout(115, 4) = "住民税"
            arryDefaultLayout(115, 5) = "FALSE"

            arryDefaultLayout(116, 0) = "4"
            ' Category 4 slot 334 matches index 116.
            arryDefaultLayout(116, 1) = "334"
            arryDefaultLayout(116, 2) = Nothing
            arryDefaultLayout(116, 3) = Nothing
            arryDefaultLayout(116, 4) = "控除合計"
            arryDefaultLayout(116, 5) = "FALSE"

            arryDefaultLayout(117, 0) = "4"
            arryDefaultLayout(117, 1) = "335"
            arryDefaultLayout(117, 2) = Nothing
            arryDefaultLayout(117, 3) = Nothing
            arryDefaultLayout(117, 4) = "調整"
            arryDefaultLayout(117, 5) = "FALSE"

            arryDefaultLayout(118, 0) = "4"
            ' Category 4 has no slot 401 entry in this table either, so its 401 row stays blank.
            arryDefaultLayout(118, 1) = "336"
            arryDefaultLayout(118, 2) = Nothing
            arryDefaultLayout(118, 3) = Nothing
            arryDefaultLayout(118, 4) = "控除総計"
            arryDefaultLayout(118, 5) = "FALSE"

            '「固定給与（欠勤カット不可能）スタッフ」データセットカラム順
            arryDefaultLayout(119, 0) = "5"
            ' Category 5 has the same 13 entries as category 4.
            arryDefaultLayout(119, 1) = "224"
            arryDefaultLayout(119, 2) = Nothing
            arryDefaultLayout(119, 3) = Nothing
            arryDefaultLayout(119, 4) = "総支給額"
            arryDefaultLayout(119, 5) = "FALSE"

            arryDefaultLayout(120, 0) = "5"
            ' Category 5 slot 301 matches index 120.
            arryDefaultLayout(120, 1) = "301"
            arryDefaultLayout(120, 2) = "4"
            arryDefaultLayout(120, 3) = "1"
            arryDefaultLayout(120, 4) = "健康保険"
            arryDefaultLayout(120, 5) = "FALSE"

            arryDefaultLayout(121, 0) = "5"
            arryDefaultLayout(121, 1) = "302"
            arryDefaultLayout(121, 2) = "4"
            arryDefaultLayout(121, 3) = "2"
            arryDefaultLayout(121, 4) = "介護保険"
            arryDefaultLayout(121, 5) = "FALSE"

            arryDefaultLayout(122, 0) = "5"
            arryDefaultLayout(122, 1) = "303"
            arryDefaultLayout(122, 2) = "4"
            arryDefaultLayout(122, 3) = "3"
            arryDefaultLayout(122, 4) = "厚生年金"
            arryDefaultLayout(122, 5) = "FALSE"

            arryDefaultLayout(123, 0) = "5"
            arryDefaultLayout(123, 1) = "304"
            arryDefaultLayout(123, 2) = "4"
            arryDefaultLayout(123, 3) = "4"
            arryDefaultLayout(123, 4) = "年金基金"
            arryDefaultLayout(123, 5) = "FALSE"

            arryDefaultLayout(124, 0) = "5"
            arryDefaultLayout(124, 1) = "305"
            arryDefaultLayout(124, 2) = "4"
            arryDefaultLayout(124, 3) = "5"
            arryDefaultLayout(124, 4) = "社保調整"
            arryDefaultLayout(124, 5) = "FALSE"

            arryDefaultLayout(125, 0) = "5"
            arryDefaultLayout(125, 1) = "306"
            arryDefaultLayout(125, 2) = "4"
            arryDefaultLayout(125, 3) = "6"
            arryDefaultLayout(125, 4) = "雇用保険"
            arryDefaultLayout(125, 5) = "FALSE"

            arryDefaultLayout(126, 0) = "5"
            arryDefaultLayout(126, 1) = "307"
            ' Category 5 slot 307 keeps null item fields.
            arryDefaultLayout(126, 2) = Nothing
            arryDefaultLayout(126, 3) = Nothing
            arryDefaultLayout(126, 4) = "法定控除計"
            arryDefaultLayout(126, 5) = "FALSE"

            arryDefaultLayout(127, 0) = "5"
            arryDefaultLayout(127, 1) = "308"
            arryDefaultLayout(127, 2) = "4"
            arryDefaultLayout(127, 3) = "7"
            arryDefaultLayout(127, 4) = "所得税"
            arryDefaultLayout(127, 5) = "FALSE"

            arryDefaultLayout(128, 0) = "5"
            arryDefaultLayout(128, 1) = "309"
            arryDefaultLayout(128, 2) = "4"
            arryDefaultLayout(128, 3) = "8"
            arryDefaultLayout(128, 4) = "住民税"
            arryDefaultLayout(128, 5) = "FALSE"

            arryDefaultLayout(129, 0) = "5"
            arryDefaultLayout(129, 1) = "334"
            arryDefaultLayout(129, 2) = Nothing
            arryDefaultLayout(129, 3) = Nothing
            arryDefaultLayout(129, 4) = "控除合計"
            arryDefaultLayout(129, 5) = "FALSE"

            arryDefaultLayout(130, 0) = "5"
            arryDefaultLayout(130, 1) = "335"
            arryDefaultLayout(130, 2) = Nothing
            arryDefaultLayout(130, 3) = Nothing
            arryDefaultLayout(130, 4) = "調整"
            arryDefaultLayout(130, 5) = "FALSE"

            arryDefaultLayout(131, 0) = "5"
            arryDefaultLayout(131, 1) = "336"
            arryDefaultLayout(131, 2) = Nothing
            arryDefaultLayout(131, 3) = Nothing
            arryDefaultLayout(131, 4) = "控除総計"
            arryDefaultLayout(131, 5) = "FALSE"

            '「嘱託給与（欠勤カット不可能）、非常勤スタッフ」データセットカラム順
            arryDefaultLayout(132, 0) = "6"
            ' Category 6 has the same 13 entries as categories 4 and 5.
            arryDefaultLayout(132, 1) = "224"
            arryDefaultLayout(132, 2) = Nothing
            arryDefaultLayout(132, 3) = Nothing
            arryDefaultLayout(132, 4) = "総支給額"
            arryDefaultLayout(132, 5) = "FALSE"

            arryDefaultLayout(133, 0) = "6"
            ' Category 6 slot 301 matches index 133.
            arryDefaultLayout(133, 1) = "301"
            arryDefaultLayout(133, 2) = "4"
            arryDefaultLayout(133, 3) = "1"
            arryDefaultLayout(133, 4) = "健康保険"
            arryDefaultLayout(133, 5) = "FALSE"

            arryDefaultLayout(134, 0) = "6"
            arryDefaultLayout(134, 1) = "302"
            arryDefaultLayout(134, 2) = "4"
            arryDefaultLayout(134, 3) = "2"
            arryDefaultLayout(134, 4) = "介護保険"
            arryDefaultLayout(134, 5) = "FALSE"

            arryDefaultLayout(135, 0) = "6"
            arryDefaultLayout(135, 1) = "303"
            arryDefaultLayout(135, 2) = "4"
            arryDefaultLayout(135, 3) = "3"
            arryDefaultLayout(135, 4) = "厚生年金"
            arryDefaultLayout(135, 5) = "FALSE"

            arryDefaultLayout(136, 0) = "6"
            arryDefaultLayout(136, 1) = "304"
            arryDefaultLayout(136, 2) = "4"
            arryDefaultLayout(136, 3) = "4"
            arryDefaultLayout(136, 4) = "年金基金"
            arryDefaultLayout(136, 5) = "FALSE"

            arryDefaultLayout(137, 0) = "6"
            arryDefaultLayout(137, 1) = "305"
            arryDefaultLayout(137, 2) = "4"
            arryDefaultLayout(137, 3) = "5"
            arryDefaultLayout(137, 4) = "社保調整"
            arryDefaultLayout(137, 5) = "FALSE"

            arryDefaultLayout(138, 0) = "6"
            arryDefaultLayout(138, 1) = "306"
            arryDefaultLayout(138, 2) = "4"
            arryDefaultLayout(138, 3) = "6"
            arryDefaultLayout(138, 4) = "雇用保険"
            arryDefaultLayout(138, 5) = "FALSE"

            arryDefaultLayout(139, 0) = "6"
            arryDefaultLayout(139, 1) = "307"
            ' Category 6 slot 307 is caption-only.
            arryDefaultLayout(139, 2) = Nothing
            arryDefaultLayout(139, 3) = Nothing
            arryDefaultLayout(139, 4) = "法定控除計"
            arryDefaultLayout(139, 5) = "FALSE"

            arryDefaultLayout(140, 0) = "6"
            arryDefaultLayout(140, 1) = "308"
            arryDefaultLayout(140, 2) = "4"
            arryDefaultLayout(140, 3) = "7"
            arryDefaultLayout(140, 4) = "所得税"
            arryDefaultLayout(140, 5) = "FALSE"

            arryDefaultLayout(141, 0) = "6"
            arryDefaultLayout(141, 1) = "309"
            arryDefaultLayout(141, 2) = "4"
            arryDefaultLayout(141, 3) = "8"
            arryDefaultLayout(141, 4) = "住民税"
            arryDefaultLayout(141, 5) = "FALSE"

            arryDefaultLayout(142, 0) = "6"
            arryDefaultLayout(142, 1) = "334"
            arryDefaultLayout(142, 2) = Nothing
            arryDefaultLayout(142, 3) = Nothing
            arryDefaultLayout(142, 4) = "控除合計"
            arryDefaultLayout(142, 5) = "FALSE"

            arryDefaultLayout(143, 0) = "6"
            arryDefaultLayout(143, 1) = "335"
            arryDefaultLayout(143, 2) = Nothing
            arryDefaultLayout(143, 3) = Nothing
            arryDefaultLayout(143, 4) = "調整"
            arryDefaultLayout(143, 5) = "FALSE"

            arryDefaultLayout(144, 0) = "6"
            arryDefaultLayout(144, 1) = "336"
            arryDefaultLayout(144, 2) = Nothing
            arryDefaultLayout(144, 3) = Nothing
            arryDefaultLayout(144, 4) = "控除総計"
            arryDefaultLayout(144, 5) = "FALSE"

            '「嘱託給与（欠勤カット可能）スタッフ」データセットカラム順
            arryDefaultLayout(145, 0) = "7"
            ' Category 7 closes the table at index 157, the declared bound.
            arryDefaultLayout(145, 1) = "224"
            arryDefaultLayout(145, 2) = Nothing
            arryDefaultLayout(145, 3) = Nothing
            arryDefaultLayout(145, 4) = "総支給額"
            arryDefaultLayout(145, 5) = "FALSE"

            arryDefaultLayout(146, 0) = "7"
            ' Category 7 slot 301 matches index 146.
            arryDefaultLayout(146, 1) = "301"
            arryDefaultLayout(146, 2) = "4"
            arryDefaultLayout(146, 3) = "1"
            arryDefaultLayout(146, 4) = "健康保険"
            arryDefaultLayout(146, 5) = "FALSE"

            arryDefaultLayout(147, 0) = "7"
            arryDefaultLayout(147, 1) = "302"
            arryDefaultLayout(147, 2) = "4"
            arryDefaultLayout(147, 3) = "2"
            arryDefaultLayout(147, 4) = "介護保険"
            arryDefaultLayout(147, 5) = "FALSE"

            arryDefaultLayout(148, 0) = "7"
            arryDefaultLayout(148, 1) = "303"
            arryDefaultLayout(148, 2) = "4"
            arryDefaultLayout(148, 3) = "3"
            arryDefaultLayout(148, 4) = "厚生年金"
            arryDefaultLayout(148, 5) = "FALSE"

            arryDefaultLayout(149, 0) = "7"
            arryDefaultLayout(149, 1) = "304"
            arryDefaultLayout(149, 2) = "4"
            arryDefaultLayout(149, 3) = "4"
            arryDefaultLayout(149, 4) = "年金基金"
            arryDefaultLayout(149, 5) = "FALSE"

            arryDefaultLayout(150, 0) = "7"
            arryDefaultLayout(150, 1) = "305"
            arryDefaultLayout(150, 2) = "4"
            arryDefaultLayout(150, 3) = "5"
            arryDefaultLayout(150, 4) = "社保調整"
            arryDefaultLayout(150, 5) = "FALSE"

            arryDefaultLayout(151, 0) = "7"
            arryDefaultLayout(151, 1) = "306"
            arryDefaultLayout(151, 2) = "4"
            arryDefaultLayout(151, 3) = "6"
            arryDefaultLayout(151, 4) = "雇用保険"
            arryDefaultLayout(151, 5) = "FALSE"

            arryDefaultLayout(152, 0) = "7"
            arryDefaultLayout(152, 1) = "307"
            ' Category 7 slot 307 keeps null item fields.
            arryDefaultLayout(152, 2) = Nothing
            arryDefaultLayout(152, 3) = Nothing
            arryDefaultLayout(152, 4) = "法定控除計"
            arryDefaultLayout(152, 5) = "FALSE"

            arryDefaultLayout(153, 0) = "7"
            arryDefaultLayout(153, 1) = "308"
            arryDefaultLayout(153, 2) = "4"
            arryDefaultLayout(153, 3) = "7"
            arryDefaultLayout(153, 4) = "所得税"
            arryDefaultLayout(153, 5) = "FALSE"

            arryDefaultLayout(154, 0) = "7"
            arryDefaultLayout(154, 1) = "309"
            arryDefaultLayout(154, 2) = "4"
            arryDefaultLayout(154, 3) = "8"
            arryDefaultLayout(154, 4) = "住民税"
            arryDefaultLayout(154, 5) = "FALSE"

            arryDefaultLayout(155, 0) = "7"
            arryDefaultLayout(155, 1) = "334"
            arryDefaultLayout(155, 2) = Nothing
            arryDefaultLayout(155, 3) = Nothing
            arryDefaultLayout(155, 4) = "控除合計"
            arryDefaultLayout(155, 5) = "FALSE"

            arryDefaultLayout(156, 0) = "7"
            arryDefaultLayout(156, 1) = "335"
            arryDefaultLayout(156, 2) = Nothing
            arryDefaultLayout(156, 3) = Nothing
            arryDefaultLayout(156, 4) = "調整"
            arryDefaultLayout(156, 5) = "FALSE"

            arryDefaultLayout(157, 0) = "7"
            ' Index 157 is the last entry of this table. Category 7 slot 336 matches it.
            arryDefaultLayout(157, 1) = "336"
            arryDefaultLayout(157, 2) = Nothing
            arryDefaultLayout(157, 3) = Nothing
            arryDefaultLayout(157, 4) = "控除総計"
            ' Category 7 has no slot 401 entry, so under both tables its 401 and 402 rows stay
            ' blank.
            arryDefaultLayout(157, 5) = "FALSE"
        End If


        'デフォルト給与一覧表レイアウト
        'レイアウト抽出用カウント
        For koyouKbnIndex As Integer = 1 To 7
            '項目ID抽出用カウント
            For koumokuLayoutIdIndex As Integer = 101 To 136
                ' Each pass creates exactly one row for the current category and slot, whether
                ' or not the table has an entry for it. That gives 7 × 36 = 252 rows for
                ' 101–136. Rows are appended to ds.M_NkyKyuyoLayout and nothing is removed
                ' first. Rows already in the table stay, and a second call appends a second
                ' full set.
                Dim dr As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
                'データテーブルに行を追加
                dr = ds.M_NkyKyuyoLayout.NewM_NkyKyuyoLayoutRow()
                ' Every row gets the same office pair from the user context. KoyouKbnID and
                ' KoumokuLayoutID are what tell the 686 rows apart.
                dr.JimushoID = usercontext.JimushoID
                ' JimushoID comes straight from the context, while NaibuID is read through its
                ' Komonsaki member. Both are read again for every row.
                dr.NaibuID = usercontext.Komonsaki.NaibuID
                ' The loop counter 1–7 is stored as an Integer. The scan below compares its text
                ' form with column 0, so a table entry whose category lies outside 1–7 is never
                ' matched.
                dr.KoyouKbnID = koyouKbnIndex
                ' Each integer in the range gets its own row, whether or not an entry names it. An
                ' entry naming a slot outside every loop range, such as 137, 225 or 403, is never
                ' read.
                dr.KoumokuLayoutID = koumokuLayoutIdIndex
                ' The validity bounds are eight-character text. Any eight-digit date string
                ' compares between "00000000" and "99999999", so the row has no effective
                ' start or end.
                dr.StartYmd = "00000000"
                dr.EndYmd = "99999999"
                ' These are the values a slot keeps when the table has no entry for it: a null
                ' item code, null ID, null caption, and a flag of False rather than null. They
                ' must be set before the scan, because the scan only touches fields of
                ' matching entries.
                dr.SetKoumokuKbnNull()
                ' Under the old rules, categories 1–3 finish with this null state at slots 108,
                ' 113–120 and 125–136, which is 21 rows each. Categories 4–7 finish with it at all
                ' 36 slots.
                dr.SetKoumokuIDNull()
                ' A blank row therefore has no caption either. It differs from a caption-only row
                ' such as slot 224, which keeps a caption while its item fields are null.
                dr.SetKoumokuDisplayNameNull()
                dr.KoumokuHyojiNameKbn = False
                ' Date.Now is read per row in local time, so the rows of one call can carry
                ' timestamps a few milliseconds apart rather than one shared value.
                dr.LastUpdateUserID = usercontext.User.UserID
                dr.LastUpdateTime = Date.Now

                ' The whole table is scanned for every row, with no early exit. That is 686 ×
                ' 199 = 136,514 comparisons under the old rules and 686 × 158 = 108,388 under
                ' the new. If two entries share a category and slot, each overwrites the row
                ' in turn, so the later entry wins, including resetting a column to null.
                For actionIndex As Integer = 0 To arryDefaultLayout.GetLength(0) - 1
                    ' Both sides are text. Category 3 becomes "3" and slot 101 becomes "101",
                    ' so only entries written in that exact form match.
                    If arryDefaultLayout(actionIndex, 0) = koyouKbnIndex.ToString AndAlso _
                    arryDefaultLayout(actionIndex, 1) = koumokuLayoutIdIndex.ToString Then
                        ' A Nothing here marks the caption-only rows (224, 307, 334–336).
                        ' Setting null again is what lets a later duplicate entry clear a
                        ' value an earlier one set.
                        If arryDefaultLayout(actionIndex, 2) Is Nothing Then
                            ' Within 101–136 every current entry has an item code, so on each
                            ' match in this loop the Else branch runs. This null branch is reached
                            ' only by an entry that has Nothing in column 2.
                            dr.SetKoumokuKbnNull()
                        Else
                            ' The item code is stored as the table's text, unchanged.
                            dr.KoumokuKbn = arryDefaultLayout(actionIndex, 2)
                        End If
                        ' Column 3 is tested separately from column 2, so an entry could carry an
                        ' item code without an ID. In the current tables, every entry sets both
                        ' columns or neither.
                        If arryDefaultLayout(actionIndex, 3) Is Nothing Then
                            dr.SetKoumokuIDNull()
                        Else
                            ' Integer.Parse turns "10" into 10. Text that is not an integer
                            ' throws FormatException, which ends the build with the rows
                            ' already added still in the table.
                            dr.KoumokuID = Integer.Parse(arryDefaultLayout(actionIndex, 3))
                        End If
                        ' Every entry in both tables has a caption, so for a matched row this test
                        ' always takes the Else path.
                        If arryDefaultLayout(actionIndex, 4) Is Nothing Then
                            dr.SetKoumokuDisplayNameNull()
                        Else
                            ' The caption is copied as written in the table. It is not looked
                            ' up from the item code and ID.
                            dr.KoumokuDisplayName = arryDefaultLayout(actionIndex, 4)
                        End If
                        ' Every entry in both tables sets column 5, so this null branch is not
                        ' taken with the current data. A null flag would differ from the False
                        ' default set above.
                        If arryDefaultLayout(actionIndex, 5) Is Nothing Then
                            dr.SetKoumokuHyojiNameKbnNull()
                        Else
                            ' Boolean.Parse accepts "true" or "false" in any case. Any other
                            ' text throws FormatException.
                            dr.KoumokuHyojiNameKbn = Boolean.Parse(arryDefaultLayout(actionIndex, 5))
                        End If

                    End If
                Next
                'データテーブルに作成した行を追加
                ds.M_NkyKyuyoLayout.AddM_NkyKyuyoLayoutRow(dr)
            Next


        Next

        'デフォルト給与一覧表レイアウト
        'レイアウト抽出用カウント
        For koyouKbnIndex As Integer = 1 To 7
            '項目ID抽出用カウント
            For koumokuLayoutIdIndex As Integer = 201 To 224
                ' This loop creates 7 × 24 = 168 rows for slots 201–224. Slots with no table
                ' entry keep the defaults below.
                Dim dr As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
                'データテーブルに行を追加
                dr = ds.M_NkyKyuyoLayout.NewM_NkyKyuyoLayoutRow()
                ' These are the same office pair and keys as in the 101–136 loop. Only the
                ' slot range differs.
                dr.JimushoID = usercontext.JimushoID
                dr.NaibuID = usercontext.Komonsaki.NaibuID
                ' Rows are appended range by range. The 252 rows of 101–136 come first, ordered by
                ' category and then slot, followed by these 168, then the 252 rows of 301–336,
                ' then the 14 rows of 401–402. Each category therefore appears four times in table
                ' order.
                dr.KoyouKbnID = koyouKbnIndex
                ' For example, under the old rules category 1 slot 216 gets a row here with all
                ' three item fields null and the flag False.
                dr.KoumokuLayoutID = koumokuLayoutIdIndex
                ' The open-ended text bounds are identical to those in the first loop. Keep
                ' the four loops in step if either bound changes.
                dr.StartYmd = "00000000"
                dr.EndYmd = "99999999"
                ' Slots 211 and 212 (old rules) and ten slots including 206 and 217–220 (new
                ' rules) end up with exactly these values for category 1.
                dr.SetKoumokuKbnNull()
                dr.SetKoumokuIDNull()
                dr.SetKoumokuDisplayNameNull()
                dr.KoumokuHyojiNameKbn = False
                ' The timestamp is taken per row here as well, so it keeps advancing across
                ' the loop.
                dr.LastUpdateUserID = usercontext.User.UserID
                dr.LastUpdateTime = Date.Now

                ' Entries for other slot ranges cannot match because their column 1 differs,
                ' but the scan still visits all of them.
                For actionIndex As Integer = 0 To arryDefaultLayout.GetLength(0) - 1
                    ' Worked example: under the old rules, category 1 slot 214 matches only index
                    ' 26 and gets KoumokuKbn "3", ID 21, 変手当２. Under the new rules it matches
                    ' index 19 and gets ID 20, 変手当１.
                    If arryDefaultLayout(actionIndex, 0) = koyouKbnIndex.ToString AndAlso _
                    arryDefaultLayout(actionIndex, 1) = koumokuLayoutIdIndex.ToString Then
                        ' A null here leaves slot 224 linked to no item in every category.
                        If arryDefaultLayout(actionIndex, 2) Is Nothing Then
                            ' Slot 224 is the only slot in 201–224 whose entries take this null
                            ' branch. In this loop, categories 4–7 match nothing else.
                            dr.SetKoumokuKbnNull()
                        Else
                            ' KoumokuKbn is kept as text, as in the first loop.
                            dr.KoumokuKbn = arryDefaultLayout(actionIndex, 2)
                        End If
                        ' In every entry column 3 is Nothing exactly when column 2 is, so slot 224
                        ' takes the null path here as well.
                        If arryDefaultLayout(actionIndex, 3) Is Nothing Then
                            dr.SetKoumokuIDNull()
                        Else
                            ' Column 3 must parse as an integer. A non-numeric ID throws
                            ' FormatException here.
                            dr.KoumokuID = Integer.Parse(arryDefaultLayout(actionIndex, 3))
                        End If
                        ' For slot 224 the caption 総支給額 is the only text the row receives.
                        If arryDefaultLayout(actionIndex, 4) Is Nothing Then
                            dr.SetKoumokuDisplayNameNull()
                        Else
                            ' Captions such as 平日普通 appear under more than one slot. Only the
                            ' slot and item pair makes a row unique.
                            dr.KoumokuDisplayName = arryDefaultLayout(actionIndex, 4)
                        End If
                        If arryDefaultLayout(actionIndex, 5) Is Nothing Then
                            dr.SetKoumokuHyojiNameKbnNull()
                        Else
                            ' Both "False" and "FALSE" become False.
                            dr.KoumokuHyojiNameKbn = Boolean.Parse(arryDefaultLayout(actionIndex, 5))
                        End If

                    End If
                Next
                'データテーブルに作成した行を追加
                ds.M_NkyKyuyoLayout.AddM_NkyKyuyoLayoutRow(dr)
            Next


        Next

        'デフォルト給与一覧表レイアウト
        For koyouKbnIndex As Integer = 1 To 7
            '項目ID抽出用カウント
            For koumokuLayoutIdIndex As Integer = 301 To 336
                ' This loop creates 7 × 36 = 252 rows for slots 301–336. Each category fills
                ' 12 of them (301–309 and 334–336), so 7 × 24 = 168 of these rows stay blank.
                Dim dr As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
                'データテーブルに行を追加
                dr = ds.M_NkyKyuyoLayout.NewM_NkyKyuyoLayoutRow()
                ' The office pair comes from the user context, as in the loops above.
                dr.JimushoID = usercontext.JimushoID
                dr.NaibuID = usercontext.Komonsaki.NaibuID
                dr.KoyouKbnID = koyouKbnIndex
                ' Slots 301–336 are 36 values. The rows for 310–333 exist only because the loop
                ' visits every integer in the range.
                dr.KoumokuLayoutID = koumokuLayoutIdIndex
                ' These are the same open-ended validity bounds as the other loops.
                dr.StartYmd = "00000000"
                dr.EndYmd = "99999999"
                ' Slots 310–333 keep these values in every category.
                dr.SetKoumokuKbnNull()
                dr.SetKoumokuIDNull()
                dr.SetKoumokuDisplayNameNull()
                dr.KoumokuHyojiNameKbn = False
                ' The user ID is read once per row from the context.
                dr.LastUpdateUserID = usercontext.User.UserID
                dr.LastUpdateTime = Date.Now

                ' The scan still covers the whole table even though only 12 entries per
                ' category fall in this range.
                For actionIndex As Integer = 0 To arryDefaultLayout.GetLength(0) - 1
                    ' Worked example: category 5 slot 308 matches old-rules index 168 or new-rules
                    ' index 127. Either way it gets KoumokuKbn "4", ID 7 and the caption 所得税.
                    If arryDefaultLayout(actionIndex, 0) = koyouKbnIndex.ToString AndAlso _
                    arryDefaultLayout(actionIndex, 1) = koumokuLayoutIdIndex.ToString Then
                        ' Slots 307 and 334–336 take this null path and keep only a caption.
                        If arryDefaultLayout(actionIndex, 2) Is Nothing Then
                            dr.SetKoumokuKbnNull()
                        Else
                            ' In this loop only "4" is ever assigned here, from slots 301–306 and
                            ' 308–309.
                            dr.KoumokuKbn = arryDefaultLayout(actionIndex, 2)
                        End If
                        If arryDefaultLayout(actionIndex, 3) Is Nothing Then
                            dr.SetKoumokuIDNull()
                        Else
                            ' Deduction IDs 1–8 parse here. The totals skip this line because
                            ' their column 3 is Nothing.
                            dr.KoumokuID = Integer.Parse(arryDefaultLayout(actionIndex, 3))
                        End If
                        If arryDefaultLayout(actionIndex, 4) Is Nothing Then
                            dr.SetKoumokuDisplayNameNull()
                        Else
                            ' Captions in this range are the same in both tables, so the 301–336
                            ' rows do not depend on the tax-form code.
                            dr.KoumokuDisplayName = arryDefaultLayout(actionIndex, 4)
                        End If
                        If arryDefaultLayout(actionIndex, 5) Is Nothing Then
                            dr.SetKoumokuHyojiNameKbnNull()
                        Else
                            ' The flag parses to False for every deduction entry in both
                            ' tables.
                            dr.KoumokuHyojiNameKbn = Boolean.Parse(arryDefaultLayout(actionIndex, 5))
                        End If

                    End If
                Next
                'データテーブルに作成した行を追加
                ds.M_NkyKyuyoLayout.AddM_NkyKyuyoLayoutRow(dr)
            Next


        Next

        'デフォルト給与一覧表レイアウト
        For koyouKbnIndex As Integer = 1 To 7
            '項目ID抽出用カウント
            For koumokuLayoutIdIndex As Integer = 401 To 402
                ' This loop creates 7 × 2 = 14 rows for slots 401–402. Only the 401 rows of
                ' categories 1–3 get an entry, so 11 of the 14 rows stay blank.
                Dim dr As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
                'データテーブルに行を追加
                dr = ds.M_NkyKyuyoLayout.NewM_NkyKyuyoLayoutRow()
                ' The same office keys as the other loops.
                dr.JimushoID = usercontext.JimushoID
                dr.NaibuID = usercontext.Komonsaki.NaibuID
                dr.KoyouKbnID = koyouKbnIndex
                ' Only slots 401 and 402 are visited here.
                dr.KoumokuLayoutID = koumokuLayoutIdIndex
                ' The same open-ended validity as the other loops.
                dr.StartYmd = "00000000"
                dr.EndYmd = "99999999"
                ' Slot 402 has no entry in either table, so all seven 402 rows keep exactly
                ' these defaults.
                dr.SetKoumokuKbnNull()
                dr.SetKoumokuIDNull()
                dr.SetKoumokuDisplayNameNull()
                dr.KoumokuHyojiNameKbn = False
                ' LastUpdateUserID is read from usercontext.User for each row, so all 686 rows
                ' carry the user of the context passed in.
                dr.LastUpdateUserID = usercontext.User.UserID
                dr.LastUpdateTime = Date.Now

                ' The full table is scanned here too, for only three possible matches.
                For actionIndex As Integer = 0 To arryDefaultLayout.GetLength(0) - 1
                    ' Worked example: category 2 slot 401 matches old-rules index 97 or new-rules
                    ' index 72. Category 4 slot 401 matches nothing and keeps the defaults.
                    If arryDefaultLayout(actionIndex, 0) = koyouKbnIndex.ToString AndAlso _
                    arryDefaultLayout(actionIndex, 1) = koumokuLayoutIdIndex.ToString Then
                        If arryDefaultLayout(actionIndex, 2) Is Nothing Then
                            dr.SetKoumokuKbnNull()
                        Else
                            ' Only "5" is ever assigned here, from the three slot 401 entries.
                            dr.KoumokuKbn = arryDefaultLayout(actionIndex, 2)
                        End If
                        If arryDefaultLayout(actionIndex, 3) Is Nothing Then
                            dr.SetKoumokuIDNull()
                        Else
                            ' Slot 401 parses ID "1".
                            dr.KoumokuID = Integer.Parse(arryDefaultLayout(actionIndex, 3))
                        End If
                        If arryDefaultLayout(actionIndex, 4) Is Nothing Then
                            dr.SetKoumokuDisplayNameNull()
                        Else
                            ' Categories 1–3 get 年末調整 here. The 401 rows of categories 4–7 keep a
                            ' null caption.
                            dr.KoumokuDisplayName = arryDefaultLayout(actionIndex, 4)
                        End If
                        If arryDefaultLayout(actionIndex, 5) Is Nothing Then
                            dr.SetKoumokuHyojiNameKbnNull()
                        Else
                            ' Slot 401 parses its flag to False.
                            dr.KoumokuHyojiNameKbn = Boolean.Parse(arryDefaultLayout(actionIndex, 5))
                        End If

                    End If
                Next
                'データテーブルに作成した行を追加
                ds.M_NkyKyuyoLayout.AddM_NkyKyuyoLayoutRow(dr)
            Next


        Next


        ' The returned object is the dataset passed in, with its M_NkyKyuyoLayout table now
        ' holding 686 more rows. The caller's own reference already sees them.
        Return ds
    End Function

End Class
