Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyCreateKomonsakiLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "個別作成"

#Region "給与計算式 「総支給」「控除」「勤怠」「その他」"

    ''' <summary>
    ''' Adds the default formula rows to ds and returns that same instance; nothing is written to
    ''' the database here. Three blocks build 7 × 24 × 5 + 7 × 30 × 5 + 7 × 30 × 5 = 840 + 1050 +
    ''' 1050 = 2940 rows: KoumokuKbn "1" with items 1 to 24, then "3" and "4" with items 1 to 30,
    ''' each for KoyouKbnID 1 to 7 and KeisanShikiID 1 to 5.
    ''' </summary>
    Friend Function CreateKyuyoKeisanShiki(ByVal usercontext As Framework.Data.UserContextData, ByVal ds As NkyKyuyoKeisanShikiData) As NkyKyuyoKeisanShikiData

        ' The bounds are upper indices, so this is 53 rows by 9 columns. Adding a row means
        ' raising the first bound, or the assignment throws IndexOutOfRangeException. Columns 0 to
        ' 3 are the KoyouKbnID, KoumokuKbn, KoumokuID and KeisanShikiID to match. Columns 4 to 8
        ' feed ParameterEnzanshiKbn, ParameterKbn, ParameterKoteichi, ParameterKoumokuKbn and
        ' ParameterKoumokuID. Keys are compared as text against i.ToString and similar values, so
        ' they must be written unpadded, "4" and not "04".
        Dim KisoData(52, 8) As String
        ' Entries come in three runs by column 0: rows 0 to 15 are KoyouKbnID 1, rows 16 to 34 are
        ' 2, and rows 35 to 52 are 3. Every entry has "3" in column 1, "1" in column 5 and Nothing
        ' in column 6. All 53 key combinations in columns 0 to 3 are distinct, so no entry
        ' overrides another. Rows 19 to 34 and rows 37 to 52 repeat the values of rows 0 to 15
        ' with only column 0 changed, so each copy has to be edited separately.
        KisoData(0, 0) = "1" : KisoData(0, 1) = "3" : KisoData(0, 2) = "4" : KisoData(0, 3) = "1" : KisoData(0, 4) = Nothing : KisoData(0, 5) = "1" : KisoData(0, 6) = Nothing : KisoData(0, 7) = "1" : KisoData(0, 8) = "4"
        KisoData(1, 0) = "1" : KisoData(1, 1) = "3" : KisoData(1, 2) = "4" : KisoData(1, 3) = "2" : KisoData(1, 4) = "3" : KisoData(1, 5) = "1" : KisoData(1, 6) = Nothing : KisoData(1, 7) = "2" : KisoData(1, 8) = "3"
        KisoData(2, 0) = "1" : KisoData(2, 1) = "3" : KisoData(2, 2) = "5" : KisoData(2, 3) = "1" : KisoData(2, 4) = Nothing : KisoData(2, 5) = "1" : KisoData(2, 6) = Nothing : KisoData(2, 7) = "1" : KisoData(2, 8) = "5"
        KisoData(3, 0) = "1" : KisoData(3, 1) = "3" : KisoData(3, 2) = "5" : KisoData(3, 3) = "2" : KisoData(3, 4) = "3" : KisoData(3, 5) = "1" : KisoData(3, 6) = Nothing : KisoData(3, 7) = "2" : KisoData(3, 8) = "4"
        KisoData(4, 0) = "1" : KisoData(4, 1) = "3" : KisoData(4, 2) = "6" : KisoData(4, 3) = "1" : KisoData(4, 4) = Nothing : KisoData(4, 5) = "1" : KisoData(4, 6) = Nothing : KisoData(4, 7) = "1" : KisoData(4, 8) = "6"
        KisoData(5, 0) = "1" : KisoData(5, 1) = "3" : KisoData(5, 2) = "6" : KisoData(5, 3) = "2" : KisoData(5, 4) = "3" : KisoData(5, 5) = "1" : KisoData(5, 6) = Nothing : KisoData(5, 7) = "2" : KisoData(5, 8) = "5"
        KisoData(6, 0) = "1" : KisoData(6, 1) = "3" : KisoData(6, 2) = "7" : KisoData(6, 3) = "1" : KisoData(6, 4) = Nothing : KisoData(6, 5) = "1" : KisoData(6, 6) = Nothing : KisoData(6, 7) = "1" : KisoData(6, 8) = "7"
        KisoData(7, 0) = "1" : KisoData(7, 1) = "3" : KisoData(7, 2) = "7" : KisoData(7, 3) = "2" : KisoData(7, 4) = "3" : KisoData(7, 5) = "1" : KisoData(7, 6) = Nothing : KisoData(7, 7) = "2" : KisoData(7, 8) = "6"
        KisoData(8, 0) = "1" : KisoData(8, 1) = "3" : KisoData(8, 2) = "8" : KisoData(8, 3) = "1" : KisoData(8, 4) = Nothing : KisoData(8, 5) = "1" : KisoData(8, 6) = Nothing : KisoData(8, 7) = "1" : KisoData(8, 8) = "8"
        KisoData(9, 0) = "1" : KisoData(9, 1) = "3" : KisoData(9, 2) = "8" : KisoData(9, 3) = "2" : KisoData(9, 4) = "3" : KisoData(9, 5) = "1" : KisoData(9, 6) = Nothing : KisoData(9, 7) = "2" : KisoData(9, 8) = "7"
        KisoData(10, 0) = "1" : KisoData(10, 1) = "3" : KisoData(10, 2) = "9" : KisoData(10, 3) = "1" : KisoData(10, 4) = Nothing : KisoData(10, 5) = "1" : KisoData(10, 6) = Nothing : KisoData(10, 7) = "1" : KisoData(10, 8) = "9"
        KisoData(11, 0) = "1" : KisoData(11, 1) = "3" : KisoData(11, 2) = "9" : KisoData(11, 3) = "2" : KisoData(11, 4) = "3" : KisoData(11, 5) = "1" : KisoData(11, 6) = Nothing : KisoData(11, 7) = "2" : KisoData(11, 8) = "8"
        KisoData(12, 0) = "1" : KisoData(12, 1) = "3" : KisoData(12, 2) = "10" : KisoData(12, 3) = "1" : KisoData(12, 4) = Nothing : KisoData(12, 5) = "1" : KisoData(12, 6) = Nothing : KisoData(12, 7) = "1" : KisoData(12, 8) = "10"
        KisoData(13, 0) = "1" : KisoData(13, 1) = "3" : KisoData(13, 2) = "10" : KisoData(13, 3) = "2" : KisoData(13, 4) = "3" : KisoData(13, 5) = "1" : KisoData(13, 6) = Nothing : KisoData(13, 7) = "2" : KisoData(13, 8) = "9"
        ' Item 23 breaks the run of items 4 to 10. For items 4 to 10, formula 1 points
        ' ParameterKoumokuID at the item's own number and formula 2 at one less, so item 7 gives 7
        ' and 6. For item 23 the two formulas point at 11 and 10.
        KisoData(14, 0) = "1" : KisoData(14, 1) = "3" : KisoData(14, 2) = "23" : KisoData(14, 3) = "1" : KisoData(14, 4) = Nothing : KisoData(14, 5) = "1" : KisoData(14, 6) = Nothing : KisoData(14, 7) = "1" : KisoData(14, 8) = "11"
        KisoData(15, 0) = "1" : KisoData(15, 1) = "3" : KisoData(15, 2) = "23" : KisoData(15, 3) = "2" : KisoData(15, 4) = "3" : KisoData(15, 5) = "1" : KisoData(15, 6) = Nothing : KisoData(15, 7) = "2" : KisoData(15, 8) = "10"
        ' KoyouKbnID 2, item 1 is the only entry with three formulas, so it is the only place a
        ' KeisanShikiID 3 row is overridden. Row 17 is also the only formula 2 entry whose
        ' operator is "1" rather than "3" and whose ParameterKoumokuKbn is "6" rather than "2".
        KisoData(16, 0) = "2" : KisoData(16, 1) = "3" : KisoData(16, 2) = "1" : KisoData(16, 3) = "1" : KisoData(16, 4) = Nothing : KisoData(16, 5) = "1" : KisoData(16, 6) = Nothing : KisoData(16, 7) = "1" : KisoData(16, 8) = "2"
        KisoData(17, 0) = "2" : KisoData(17, 1) = "3" : KisoData(17, 2) = "1" : KisoData(17, 3) = "2" : KisoData(17, 4) = "1" : KisoData(17, 5) = "1" : KisoData(17, 6) = Nothing : KisoData(17, 7) = "6" : KisoData(17, 8) = "3"
        KisoData(18, 0) = "2" : KisoData(18, 1) = "3" : KisoData(18, 2) = "1" : KisoData(18, 3) = "3" : KisoData(18, 4) = "3" : KisoData(18, 5) = "1" : KisoData(18, 6) = Nothing : KisoData(18, 7) = "2" : KisoData(18, 8) = "1"
        KisoData(19, 0) = "2" : KisoData(19, 1) = "3" : KisoData(19, 2) = "4" : KisoData(19, 3) = "1" : KisoData(19, 4) = Nothing : KisoData(19, 5) = "1" : KisoData(19, 6) = Nothing : KisoData(19, 7) = "1" : KisoData(19, 8) = "4"
        KisoData(20, 0) = "2" : KisoData(20, 1) = "3" : KisoData(20, 2) = "4" : KisoData(20, 3) = "2" : KisoData(20, 4) = "3" : KisoData(20, 5) = "1" : KisoData(20, 6) = Nothing : KisoData(20, 7) = "2" : KisoData(20, 8) = "3"
        KisoData(21, 0) = "2" : KisoData(21, 1) = "3" : KisoData(21, 2) = "5" : KisoData(21, 3) = "1" : KisoData(21, 4) = Nothing : KisoData(21, 5) = "1" : KisoData(21, 6) = Nothing : KisoData(21, 7) = "1" : KisoData(21, 8) = "5"
        KisoData(22, 0) = "2" : KisoData(22, 1) = "3" : KisoData(22, 2) = "5" : KisoData(22, 3) = "2" : KisoData(22, 4) = "3" : KisoData(22, 5) = "1" : KisoData(22, 6) = Nothing : KisoData(22, 7) = "2" : KisoData(22, 8) = "4"
        KisoData(23, 0) = "2" : KisoData(23, 1) = "3" : KisoData(23, 2) = "6" : KisoData(23, 3) = "1" : KisoData(23, 4) = Nothing : KisoData(23, 5) = "1" : KisoData(23, 6) = Nothing : KisoData(23, 7) = "1" : KisoData(23, 8) = "6"
        KisoData(24, 0) = "2" : KisoData(24, 1) = "3" : KisoData(24, 2) = "6" : KisoData(24, 3) = "2" : KisoData(24, 4) = "3" : KisoData(24, 5) = "1" : KisoData(24, 6) = Nothing : KisoData(24, 7) = "2" : KisoData(24, 8) = "5"
        KisoData(25, 0) = "2" : KisoData(25, 1) = "3" : KisoData(25, 2) = "7" : KisoData(25, 3) = "1" : KisoData(25, 4) = Nothing : KisoData(25, 5) = "1" : KisoData(25, 6) = Nothing : KisoData(25, 7) = "1" : KisoData(25, 8) = "7"
        KisoData(26, 0) = "2" : KisoData(26, 1) = "3" : KisoData(26, 2) = "7" : KisoData(26, 3) = "2" : KisoData(26, 4) = "3" : KisoData(26, 5) = "1" : KisoData(26, 6) = Nothing : KisoData(26, 7) = "2" : KisoData(26, 8) = "6"
        KisoData(27, 0) = "2" : KisoData(27, 1) = "3" : KisoData(27, 2) = "8" : KisoData(27, 3) = "1" : KisoData(27, 4) = Nothing : KisoData(27, 5) = "1" : KisoData(27, 6) = Nothing : KisoData(27, 7) = "1" : KisoData(27, 8) = "8"
        KisoData(28, 0) = "2" : KisoData(28, 1) = "3" : KisoData(28, 2) = "8" : KisoData(28, 3) = "2" : KisoData(28, 4) = "3" : KisoData(28, 5) = "1" : KisoData(28, 6) = Nothing : KisoData(28, 7) = "2" : KisoData(28, 8) = "7"
        KisoData(29, 0) = "2" : KisoData(29, 1) = "3" : KisoData(29, 2) = "9" : KisoData(29, 3) = "1" : KisoData(29, 4) = Nothing : KisoData(29, 5) = "1" : KisoData(29, 6) = Nothing : KisoData(29, 7) = "1" : KisoData(29, 8) = "9"
        KisoData(30, 0) = "2" : KisoData(30, 1) = "3" : KisoData(30, 2) = "9" : KisoData(30, 3) = "2" : KisoData(30, 4) = "3" : KisoData(30, 5) = "1" : KisoData(30, 6) = Nothing : KisoData(30, 7) = "2" : KisoData(30, 8) = "8"
        KisoData(31, 0) = "2" : KisoData(31, 1) = "3" : KisoData(31, 2) = "10" : KisoData(31, 3) = "1" : KisoData(31, 4) = Nothing : KisoData(31, 5) = "1" : KisoData(31, 6) = Nothing : KisoData(31, 7) = "1" : KisoData(31, 8) = "10"
        KisoData(32, 0) = "2" : KisoData(32, 1) = "3" : KisoData(32, 2) = "10" : KisoData(32, 3) = "2" : KisoData(32, 4) = "3" : KisoData(32, 5) = "1" : KisoData(32, 6) = Nothing : KisoData(32, 7) = "2" : KisoData(32, 8) = "9"
        KisoData(33, 0) = "2" : KisoData(33, 1) = "3" : KisoData(33, 2) = "23" : KisoData(33, 3) = "1" : KisoData(33, 4) = Nothing : KisoData(33, 5) = "1" : KisoData(33, 6) = Nothing : KisoData(33, 7) = "1" : KisoData(33, 8) = "11"
        KisoData(34, 0) = "2" : KisoData(34, 1) = "3" : KisoData(34, 2) = "23" : KisoData(34, 3) = "2" : KisoData(34, 4) = "3" : KisoData(34, 5) = "1" : KisoData(34, 6) = Nothing : KisoData(34, 7) = "2" : KisoData(34, 8) = "10"
        ' KoyouKbnID 3, item 1 has two formulas, pointing ParameterKoumokuID at 3 and then 2. The
        ' KoyouKbnID 2 entry for the same item points its formula 1 at 2 instead.
        KisoData(35, 0) = "3" : KisoData(35, 1) = "3" : KisoData(35, 2) = "1" : KisoData(35, 3) = "1" : KisoData(35, 4) = Nothing : KisoData(35, 5) = "1" : KisoData(35, 6) = Nothing : KisoData(35, 7) = "1" : KisoData(35, 8) = "3"
        KisoData(36, 0) = "3" : KisoData(36, 1) = "3" : KisoData(36, 2) = "1" : KisoData(36, 3) = "2" : KisoData(36, 4) = "3" : KisoData(36, 5) = "1" : KisoData(36, 6) = Nothing : KisoData(36, 7) = "2" : KisoData(36, 8) = "2"
        KisoData(37, 0) = "3" : KisoData(37, 1) = "3" : KisoData(37, 2) = "4" : KisoData(37, 3) = "1" : KisoData(37, 4) = Nothing : KisoData(37, 5) = "1" : KisoData(37, 6) = Nothing : KisoData(37, 7) = "1" : KisoData(37, 8) = "4"
        KisoData(38, 0) = "3" : KisoData(38, 1) = "3" : KisoData(38, 2) = "4" : KisoData(38, 3) = "2" : KisoData(38, 4) = "3" : KisoData(38, 5) = "1" : KisoData(38, 6) = Nothing : KisoData(38, 7) = "2" : KisoData(38, 8) = "3"
        KisoData(39, 0) = "3" : KisoData(39, 1) = "3" : KisoData(39, 2) = "5" : KisoData(39, 3) = "1" : KisoData(39, 4) = Nothing : KisoData(39, 5) = "1" : KisoData(39, 6) = Nothing : KisoData(39, 7) = "1" : KisoData(39, 8) = "5"
        KisoData(40, 0) = "3" : KisoData(40, 1) = "3" : KisoData(40, 2) = "5" : KisoData(40, 3) = "2" : KisoData(40, 4) = "3" : KisoData(40, 5) = "1" : KisoData(40, 6) = Nothing : KisoData(40, 7) = "2" : KisoData(40, 8) = "4"
        KisoData(41, 0) = "3" : KisoData(41, 1) = "3" : KisoData(41, 2) = "6" : KisoData(41, 3) = "1" : KisoData(41, 4) = Nothing : KisoData(41, 5) = "1" : KisoData(41, 6) = Nothing : KisoData(41, 7) = "1" : KisoData(41, 8) = "6"
        KisoData(42, 0) = "3" : KisoData(42, 1) = "3" : KisoData(42, 2) = "6" : KisoData(42, 3) = "2" : KisoData(42, 4) = "3" : KisoData(42, 5) = "1" : KisoData(42, 6) = Nothing : KisoData(42, 7) = "2" : KisoData(42, 8) = "5"
        KisoData(43, 0) = "3" : KisoData(43, 1) = "3" : KisoData(43, 2) = "7" : KisoData(43, 3) = "1" : KisoData(43, 4) = Nothing : KisoData(43, 5) = "1" : KisoData(43, 6) = Nothing : KisoData(43, 7) = "1" : KisoData(43, 8) = "7"
        KisoData(44, 0) = "3" : KisoData(44, 1) = "3" : KisoData(44, 2) = "7" : KisoData(44, 3) = "2" : KisoData(44, 4) = "3" : KisoData(44, 5) = "1" : KisoData(44, 6) = Nothing : KisoData(44, 7) = "2" : KisoData(44, 8) = "6"
        KisoData(45, 0) = "3" : KisoData(45, 1) = "3" : KisoData(45, 2) = "8" : KisoData(45, 3) = "1" : KisoData(45, 4) = Nothing : KisoData(45, 5) = "1" : KisoData(45, 6) = Nothing : KisoData(45, 7) = "1" : KisoData(45, 8) = "8"
        KisoData(46, 0) = "3" : KisoData(46, 1) = "3" : KisoData(46, 2) = "8" : KisoData(46, 3) = "2" : KisoData(46, 4) = "3" : KisoData(46, 5) = "1" : KisoData(46, 6) = Nothing : KisoData(46, 7) = "2" : KisoData(46, 8) = "7"
        KisoData(47, 0) = "3" : KisoData(47, 1) = "3" : KisoData(47, 2) = "9" : KisoData(47, 3) = "1" : KisoData(47, 4) = Nothing : KisoData(47, 5) = "1" : KisoData(47, 6) = Nothing : KisoData(47, 7) = "1" : KisoData(47, 8) = "9"
        KisoData(48, 0) = "3" : KisoData(48, 1) = "3" : KisoData(48, 2) = "9" : KisoData(48, 3) = "2" : KisoData(48, 4) = "3" : KisoData(48, 5) = "1" : KisoData(48, 6) = Nothing : KisoData(48, 7) = "2" : KisoData(48, 8) = "8"
        KisoData(49, 0) = "3" : KisoData(49, 1) = "3" : KisoData(49, 2) = "10" : KisoData(49, 3) = "1" : KisoData(49, 4) = Nothing : KisoData(49, 5) = "1" : KisoData(49, 6) = Nothing : KisoData(49, 7) = "1" : KisoData(49, 8) = "10"
        KisoData(50, 0) = "3" : KisoData(50, 1) = "3" : KisoData(50, 2) = "10" : KisoData(50, 3) = "2" : KisoData(50, 4) = "3" : KisoData(50, 5) = "1" : KisoData(50, 6) = Nothing : KisoData(50, 7) = "2" : KisoData(50, 8) = "9"
        KisoData(51, 0) = "3" : KisoData(51, 1) = "3" : KisoData(51, 2) = "23" : KisoData(51, 3) = "1" : KisoData(51, 4) = Nothing : KisoData(51, 5) = "1" : KisoData(51, 6) = Nothing : KisoData(51, 7) = "1" : KisoData(51, 8) = "11"
        KisoData(52, 0) = "3" : KisoData(52, 1) = "3" : KisoData(52, 2) = "23" : KisoData(52, 3) = "2" : KisoData(52, 4) = "3" : KisoData(52, 5) = "1" : KisoData(52, 6) = Nothing : KisoData(52, 7) = "2" : KisoData(52, 8) = "10"


        ' Each of the three blocks nests KoyouKbnID outermost, then KoumokuID, then KeisanShikiID.
        ' Rows are therefore added as (1,1,1), (1,1,2) through (1,1,5), then (1,2,1), and so on.
        ' The table ends up holding all KoumokuKbn "1" rows first, then "3", then "4".
        For i As Integer = 1 To 7
            For j As Integer = 1 To 24
                For k As Integer = 1 To 5

                    ' NewM_NkyKyuyoKeisanShikiRow builds a row on the table's schema without
                    ' adding it. All defaults and overrides are set before the add at the end of
                    ' the iteration, so a parse that throws leaves this row out of the table.
                    Dim row As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow =
                        ds.M_NkyKyuyoKeisanShiki.NewM_NkyKyuyoKeisanShikiRow
                    ' usercontext.Komonsaki here and usercontext.User below are dereferenced for
                    ' every row. If either is Nothing, the first iteration throws
                    ' NullReferenceException before any row is added.
                    row.JimushoID = usercontext.JimushoID
                    row.NaibuID = usercontext.Komonsaki.NaibuID
                    row.KoyouKbnID = i
                    ' This value, the upper bound of j and the "1" in the override test are what
                    ' set this block apart from the two below. Every other default is written out
                    ' again in each block, so changing a default means changing it three times.
                    row.KoumokuKbn = "1"
                    row.KoumokuID = j
                    row.KeisanShikiID = k
                    ' As eight-digit strings, "00000000" sorts before any other eight-digit date
                    ' and "99999999" after it, so under string comparison the row covers every
                    ' date.
                    row.StartYmd = "00000000"
                    row.EndYmd = "99999999"
                    ' The first formula of each item gets a null operator and the later ones get
                    ' "1". A matching KisoData row below may overwrite either.
                    If k = 1 Then
                        row.SetParameterEnzanshiKbnNull()
                    Else
                        row.ParameterEnzanshiKbn = "1"
                    End If
                    ' ParameterKbn starts at "0" with all three reference fields null. For
                    ' example, KoyouKbnID 5, item 1, formula 3 has no table entry and is stored
                    ' with operator "1", ParameterKbn "0" and nothing else set.
                    row.ParameterKbn = "0"
                    row.SetParameterKoteichiNull()
                    row.SetParameterKoumokuKbnNull()
                    row.SetParameterKoumokuIDNull()
                    row.LastUpdateUserID = usercontext.User.UserID
                    ' DateTime.Now is read once per row, so the rows from one call can carry
                    ' slightly different times.
                    row.LastUpdateTime = DateTime.Now

                    ' GetLength(0) reads the first dimension, 53, so the scan follows the Dim
                    ' bound. There is no Exit For, so each generated row is checked against all 53
                    ' entries: 2940 × 53 = 155,820 comparisons per call.
                    For l As Integer = 0 To KisoData.GetLength(0) - 1
                        ' Only KisoData rows whose column 1 is "1" override this block. A row
                        ' whose columns 0, 2 and 3 equal i, j and k replaces all five parameters.
                        ' A Nothing cell sets that parameter null, which also clears the default
                        ' ParameterKbn "0". If several rows match, the last one wins.
                        If KisoData(l, 0) = i.ToString AndAlso KisoData(l, 1) = "1" AndAlso KisoData(l, 2) = j.ToString AndAlso KisoData(l, 3) = k.ToString Then
                            ' An entry can reach this block only with "1" in column 1 and a column
                            ' 2 value from 1 to 24, because j stops at 24 here. An entry for item
                            ' 25 to 30 with "1" in column 1 would match no row.
                            If KisoData(l, 4) Is Nothing Then : row.SetParameterEnzanshiKbnNull() : Else : row.ParameterEnzanshiKbn = KisoData(l, 4) : End If
                            If KisoData(l, 5) Is Nothing Then : row.SetParameterKbnNull() : Else : row.ParameterKbn = KisoData(l, 5) : End If
                            If KisoData(l, 6) Is Nothing Then : row.SetParameterKoteichiNull() : Else : row.ParameterKoteichi = Decimal.Parse(KisoData(l, 6)) : End If
                            If KisoData(l, 7) Is Nothing Then : row.SetParameterKoumokuKbnNull() : Else : row.ParameterKoumokuKbn = KisoData(l, 7) : End If
                            If KisoData(l, 8) Is Nothing Then : row.SetParameterKoumokuIDNull() : Else : row.ParameterKoumokuID = Integer.Parse(KisoData(l, 8)) : End If
                        End If
                    Next

                    ' The typed Add puts the row into the caller's table, so ds is changed in
                    ' place. Rows already in ds are left alone, and nothing checks for existing
                    ' keys, so a second call on the same ds tries to add the same key values
                    ' again.
                    ds.M_NkyKyuyoKeisanShiki.AddM_NkyKyuyoKeisanShikiRow(row)

                Next
            Next
        Next

        ' KoumokuID runs to 30 here, against 24 in the KoumokuKbn "1" block. The item IDs in
        ' KisoData (1, 4 to 10 and 23) all fall inside this range.
        For i As Integer = 1 To 7
            For j As Integer = 1 To 30
                ' KeisanShikiID runs to 5, but column 3 of the table holds only 1 to 3. Formulas 4
                ' and 5 in this block therefore always keep the defaults set below.
                For k As Integer = 1 To 5

                    Dim row As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow =
                        ds.M_NkyKyuyoKeisanShiki.NewM_NkyKyuyoKeisanShikiRow
                    row.JimushoID = usercontext.JimushoID
                    row.NaibuID = usercontext.Komonsaki.NaibuID
                    row.KoyouKbnID = i
                    ' Worked through for KoyouKbnID 2, item 1: formula 1 takes row 16 (operator
                    ' null, ParameterKbn "1", ParameterKoumokuKbn "1", ParameterKoumokuID 2).
                    ' Formula 2 takes row 17 ("1", "1", "6", 3) and formula 3 takes row 18 ("3",
                    ' "1", "2", 1). Formulas 4 and 5 keep operator "1", ParameterKbn "0" and null
                    ' references.
                    row.KoumokuKbn = "3"
                    row.KoumokuID = j
                    row.KeisanShikiID = k
                    row.StartYmd = "00000000"
                    row.EndYmd = "99999999"
                    ' Every formula 1 entry in the table has Nothing in column 4, so those rows
                    ' keep this null operator after the override. Formula 2 entries replace the
                    ' default "1" with "3", except row 17, which writes "1" again.
                    If k = 1 Then
                        row.SetParameterEnzanshiKbnNull()
                    Else
                        row.ParameterEnzanshiKbn = "1"
                    End If
                    ' Exactly 53 of this block's 1050 rows match a table entry and end with
                    ' ParameterKbn "1". The other 997 keep "0".
                    row.ParameterKbn = "0"
                    ' ParameterKoteichi stays null in every row of this block, because column 6 is
                    ' Nothing throughout the table. Only ParameterKoumokuKbn and
                    ' ParameterKoumokuID are ever filled from it.
                    row.SetParameterKoteichiNull()
                    row.SetParameterKoumokuKbnNull()
                    row.SetParameterKoumokuIDNull()
                    row.LastUpdateUserID = usercontext.User.UserID
                    row.LastUpdateTime = DateTime.Now

                    For l As Integer = 0 To KisoData.GetLength(0) - 1
                        ' Every KisoData row has column 1 "3", so this is the block the table
                        ' feeds. For example, row 1 ("1", "3", "4", "2", "3", "1", Nothing, "2",
                        ' "3") gives KoyouKbnID 1, KoumokuID 4, KeisanShikiID 2 these values:
                        ' ParameterEnzanshiKbn "3", ParameterKbn "1", ParameterKoteichi null,
                        ' ParameterKoumokuKbn "2" and ParameterKoumokuID 3. Combinations absent
                        ' from the table, such as KoyouKbnID 4 to 7, keep the defaults set above.
                        If KisoData(l, 0) = i.ToString AndAlso KisoData(l, 1) = "3" AndAlso KisoData(l, 2) = j.ToString AndAlso KisoData(l, 3) = k.ToString Then
                            ' Each column is tested for Nothing on its own, so an entry can clear
                            ' one parameter and still set the rest. In the table, only columns 4
                            ' and 6 ever hold Nothing.
                            If KisoData(l, 4) Is Nothing Then : row.SetParameterEnzanshiKbnNull() : Else : row.ParameterEnzanshiKbn = KisoData(l, 4) : End If
                            If KisoData(l, 5) Is Nothing Then : row.SetParameterKbnNull() : Else : row.ParameterKbn = KisoData(l, 5) : End If
                            ' Column 6 goes through Decimal.Parse under the current culture and
                            ' column 8 through Integer.Parse. A non-numeric cell throws
                            ' FormatException partway through the loop, leaving the rows added so
                            ' far in ds.
                            If KisoData(l, 6) Is Nothing Then : row.SetParameterKoteichiNull() : Else : row.ParameterKoteichi = Decimal.Parse(KisoData(l, 6)) : End If
                            If KisoData(l, 7) Is Nothing Then : row.SetParameterKoumokuKbnNull() : Else : row.ParameterKoumokuKbn = KisoData(l, 7) : End If
                            ' Column 8 holds values from 1 to 11 as text, and Integer.Parse turns
                            ' them into the numeric ParameterKoumokuID. Column 7 is stored as text
                            ' unchanged.
                            If KisoData(l, 8) Is Nothing Then : row.SetParameterKoumokuIDNull() : Else : row.ParameterKoumokuID = Integer.Parse(KisoData(l, 8)) : End If
                        End If
                    Next

                    ' When this block ends, the call has added 840 + 1050 = 1890 rows.
                    ds.M_NkyKyuyoKeisanShiki.AddM_NkyKyuyoKeisanShikiRow(row)

                Next
            Next
        Next

        ' This block takes values from the table only where column 1 is "4". To give its rows
        ' non-default parameters, add such entries and raise the array's first bound to fit them.
        For i As Integer = 1 To 7
            For j As Integer = 1 To 30
                For k As Integer = 1 To 5

                    Dim row As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow =
                        ds.M_NkyKyuyoKeisanShiki.NewM_NkyKyuyoKeisanShikiRow
                    row.JimushoID = usercontext.JimushoID
                    row.NaibuID = usercontext.Komonsaki.NaibuID
                    row.KoyouKbnID = i
                    row.KoumokuKbn = "4"
                    row.KoumokuID = j
                    row.KeisanShikiID = k
                    row.StartYmd = "00000000"
                    row.EndYmd = "99999999"
                    If k = 1 Then
                        row.SetParameterEnzanshiKbnNull()
                    Else
                        row.ParameterEnzanshiKbn = "1"
                    End If
                    row.ParameterKbn = "0"
                    row.SetParameterKoteichiNull()
                    row.SetParameterKoumokuKbnNull()
                    row.SetParameterKoumokuIDNull()
                    row.LastUpdateUserID = usercontext.User.UserID
                    row.LastUpdateTime = DateTime.Now

                    ' This is the same full scan as in the other blocks: 1050 rows × 53 entries =
                    ' 55,650 comparisons here.
                    For l As Integer = 0 To KisoData.GetLength(0) - 1
                        If KisoData(l, 0) = i.ToString AndAlso KisoData(l, 1) = "4" AndAlso KisoData(l, 2) = j.ToString AndAlso KisoData(l, 3) = k.ToString Then
                            If KisoData(l, 4) Is Nothing Then : row.SetParameterEnzanshiKbnNull() : Else : row.ParameterEnzanshiKbn = KisoData(l, 4) : End If
                            If KisoData(l, 5) Is Nothing Then : row.SetParameterKbnNull() : Else : row.ParameterKbn = KisoData(l, 5) : End If
                            If KisoData(l, 6) Is Nothing Then : row.SetParameterKoteichiNull() : Else : row.ParameterKoteichi = Decimal.Parse(KisoData(l, 6)) : End If
                            If KisoData(l, 7) Is Nothing Then : row.SetParameterKoumokuKbnNull() : Else : row.ParameterKoumokuKbn = KisoData(l, 7) : End If
                            If KisoData(l, 8) Is Nothing Then : row.SetParameterKoumokuIDNull() : Else : row.ParameterKoumokuID = Integer.Parse(KisoData(l, 8)) : End If
                        End If
                    Next

                    ' After this add, the call has added all 2940 rows. Any rows ds held
                    ' beforehand are still there, in front of them.
                    ds.M_NkyKyuyoKeisanShiki.AddM_NkyKyuyoKeisanShikiRow(row)

                Next
            Next
        Next

        ' ds comes back as the same instance it came in as. The new rows are in the Added state
        ' until the caller saves or accepts them.
        Return ds

    End Function

#End Region

#Region "給与計算内訳"

    ''' <summary>
    ''' Adds a single breakdown row with KoyouKbnID, KoumokuID and KeisanShikiID all 0 under
    ''' KoumokuKbn "9", not one row per employment type or item. Returns the same ds without saving
    ''' it.
    ''' </summary>
    Friend Function CreateKyuyoKeisanUchiwake(ByVal usercontext As Framework.Data.UserContextData, ByVal ds As NkyKyuyoKeisanUchiwakeData) As NkyKyuyoKeisanUchiwakeData

        '機関
        Dim row As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow = ds.M_NkyKyuyoKeisanUchiwake.NewM_NkyKyuyoKeisanUchiwakeRow

        ' As with the formula rows, usercontext.Komonsaki and usercontext.User must be set, or
        ' this throws before the row is added.
        row.JimushoID = usercontext.JimushoID
        row.NaibuID = usercontext.Komonsaki.NaibuID
        ' The zero IDs and KoumokuKbn "9" fall outside the values CreateKyuyoKeisanShiki writes
        ' (KoyouKbnID 1 to 7, KoumokuKbn "1", "3" and "4"), so this row shares none of those key
        ' values.
        row.KoyouKbnID = 0 ' 雇用区分ID
        row.KoumokuKbn = "9" ' 項目区分
        row.KoumokuID = 0 ' 項目ID
        row.KeisanShikiID = 0 ' 計算式ID
        row.StartYmd = "00000000"
        row.EndYmd = "99999999"
        row.SetUchiwakeNameNull() ' 内訳名
        row.SetParameterEnzanshiKbnNull()
        ' These parameter values equal the defaults a formula 1 row starts with: null operator,
        ' ParameterKbn "0" and null references.
        row.ParameterKbn = "0"
        row.SetParameterKoteichiNull()
        row.SetParameterKoumokuKbnNull()
        row.SetParameterKoumokuIDNull()
        ' This is the only field this row sets beyond the ones it shares with the formula rows.
        row.ShikyuHasuShori = "3"
        row.LastUpdateUserID = usercontext.User.UserID
        row.LastUpdateTime = DateTime.Now

        ' Nothing checks ds for an existing breakdown row, so each call on the same ds adds one
        ' more row with the same key values.
        ds.M_NkyKyuyoKeisanUchiwake.AddM_NkyKyuyoKeisanUchiwakeRow(row)

        Return ds

    End Function

#End Region

#Region "給与計算テーブル「勤怠項目配賦」"

    ''' <summary>
    ''' Adds a single table row under KoumokuKbn "3" with KoyouKbnID, KoumokuID, RankID and
    ''' KeisanShikiID all 0. Returns the same ds without saving it.
    ''' </summary>
    Friend Function CreateKyuyoKeisanTable(ByVal usercontext As Framework.Data.UserContextData, ByVal ds As NkyKyuyoKeisanTableData) As NkyKyuyoKeisanTableData

        'デフォルトで必要な初期データ
        '機関

        Dim row As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow = ds.M_NkyKyuyoKeisanTable.NewM_NkyKyuyoKeisanTableRow
        ' Like the other two methods, this needs usercontext.Komonsaki and usercontext.User to be
        ' set, or it throws before the row is added.
        row.JimushoID = usercontext.JimushoID
        row.NaibuID = usercontext.Komonsaki.NaibuID
        row.KoyouKbnID = 0 ' 雇用区分ID
        row.KoumokuKbn = "3" ' 項目区分
        row.KoumokuID = 0 ' 項目ID
        ' RankID is a field the other two tables lack. Like the other IDs, it is set to 0 here.
        row.RankID = 0 ' ランクID
        row.KeisanShikiID = 0 ' 計算式ID
        row.StartYmd = "00000000"
        row.EndYmd = "99999999"
        ' KisoKoumokuKbn and KisoKoumokuID are also specific to this table. They start null, so
        ' the row names no base item.
        row.SetKisoKoumokuKbnNull()
        row.SetKisoKoumokuIDNull()
        ' Both rank limits and the base item are left null, so this row defines no rank range.
        row.SetRankJyogenNull()
        row.SetRankKagenNull()
        row.SetParameterEnzanshiKbnNull()
        ' The parameters take the same formula 1 defaults as the breakdown row: null operator,
        ' ParameterKbn "0" and null references.
        row.ParameterKbn = "0"
        row.SetParameterKoteichiNull()
        row.SetParameterKoumokuKbnNull()
        row.SetParameterKoumokuIDNull()
        row.LastUpdateUserID = usercontext.User.UserID
        row.LastUpdateTime = DateTime.Now

        ' As with the breakdown row, a second call on the same ds adds a second row with identical
        ' key values.
        ds.M_NkyKyuyoKeisanTable.AddM_NkyKyuyoKeisanTableRow(row)

        ' Returns the same ds with one row added; saving it is left to the caller.
        Return ds

    End Function

#End Region

#End Region

End Class
