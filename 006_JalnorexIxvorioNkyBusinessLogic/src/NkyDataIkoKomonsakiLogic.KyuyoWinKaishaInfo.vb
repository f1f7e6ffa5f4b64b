Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data.NkyDataIkoESCNAME2Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyDataIkoESKTITBL2Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyDataIkoESSTITBL2Data
Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region "プロパティ"


#End Region

#Region "ファイルOut4000個人（給与）"


    ''' <summary>
    ''' 給与の会計に関する情報を取得します。
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <remarks></remarks>
    Private Sub GetKyuyoWinKaishaInfo(ByVal usercontext As UserContextData, ByVal ds As NkyDataIkoSelectData)
        ' Fills the class-level item lists and flags from the first matching row of each of the
        ' three tables. The lists must already hold at least 37 off-payroll, 17 allowance, 17
        ' commuting, 20 deduction, 4 bonus-allowance and 4 bonus-deduction entries, plus one entry
        ' each in KyuyoTeateFrom and KyuyoTeateTo.
        Dim filter As String
        ' All three row arrays come from the same filter, and only element 0 of each is read
        ' anywhere below. When more than one row matches in a table, the first row returned by
        ' Select wins and the rest are ignored.
        Dim esctitblrows() As ESCNAME2Row
        Dim esktitblrows() As ESKTITBL2Row
        Dim esstitblrows() As ESSTITBL2Row

        ' The DateUtil instance is used only once, to turn the stored YEAR value into a Western
        ' calendar year.
        Dim dateClass As New DateUtil()

        ' JimushoID goes in quoted as a string literal and NaibuID goes in bare, so NaibuID must
        ' format as a number for the DataTable filter expression to parse.
        filter = String.Format("JimushoID = '{0}' AND NaibuID = {1}",
                               usercontext.JimushoID,
                               usercontext.Komonsaki.NaibuID)

        '給与連動項目設定テーブル、給与項目名称マスタテーブル、勤怠項目名称マスタテーブルより属性情報を取得する
        esctitblrows = CType(ds.NkyDataIkoESCNAME2Data.ESCNAME2.Select(filter), ESCNAME2Row())
        ' Select returns the rows in the table that match the office and internal ID. CType turns
        ' that result into the typed row array, so the fields below can be read by name.
        esktitblrows = CType(ds.NkyDataIkoESKTITBL2Data.ESKTITBL2.Select(filter), ESKTITBL2Row())
        ' When any of the three tables has no matching row, the If below is skipped as a whole.
        ' SystemNendo, the item lists and both Hasu flags are then not written in this call and
        ' keep whatever values they held before.
        esstitblrows = CType(ds.NkyDataIkoESSTITBL2Data.ESSTITBL2.Select(filter), ESSTITBL2Row())

        '会計に連動している項目がある場合のみ処理を行う
        If esctitblrows.Length > 0 _
        AndAlso esktitblrows.Length > 0 _
        AndAlso esstitblrows.Length > 0 Then

            'DBに登録されている値取得
            '年度設定値
            If IsNumeric(esctitblrows(0).YEAR) Then
                'システム日付を和暦→西暦変換
                Dim ConvertedDate As DateTime = dateClass.ToChristianEra2(usercontext, Format.GengoUmu, Integer.Parse(esctitblrows(0).YEAR), 12, 31)
                ' A converted date of exactly 1900/1/1 is taken as no usable year and stored as an
                ' empty string. Otherwise only the four-digit year is kept.
                If Not (ConvertedDate.CompareTo(CDate("1900/1/1"))) = 0 Then
                    ' YEAR is converted as 31 December of that year under the GengoUmu setting,
                    ' and only the year part of the result is kept. When YEAR is not numeric,
                    ' neither branch runs and SystemNendo keeps its earlier value.
                    SystemNendo = ConvertedDate.ToString("yyyy")
                Else
                    SystemNendo = String.Empty
                End If
            End If

            '給与項目（手当、控除）
            Dim KyuyoTmp(36) As String
            ' All the parallel item arrays share one layout. Slots 0-16 are allowances 1-17 and
            ' slots 17-36 are deductions 1-20, so slot 20 is deduction 4.
            KyuyoTmp(0) = esktitblrows(0).TEATE_MIDASHI1
            KyuyoTmp(1) = esktitblrows(0).TEATE_MIDASHI2
            KyuyoTmp(2) = esktitblrows(0).TEATE_MIDASHI3
            KyuyoTmp(3) = esktitblrows(0).TEATE_MIDASHI4
            KyuyoTmp(4) = esktitblrows(0).TEATE_MIDASHI5
            KyuyoTmp(5) = esktitblrows(0).TEATE_MIDASHI6
            KyuyoTmp(6) = esktitblrows(0).TEATE_MIDASHI7
            KyuyoTmp(7) = esktitblrows(0).TEATE_MIDASHI8
            KyuyoTmp(8) = esktitblrows(0).TEATE_MIDASHI9
            KyuyoTmp(9) = esktitblrows(0).TEATE_MIDASHI10
            KyuyoTmp(10) = esktitblrows(0).TEATE_MIDASHI11
            KyuyoTmp(11) = esktitblrows(0).TEATE_MIDASHI12
            KyuyoTmp(12) = esktitblrows(0).TEATE_MIDASHI13
            KyuyoTmp(13) = esktitblrows(0).TEATE_MIDASHI14
            KyuyoTmp(14) = esktitblrows(0).TEATE_MIDASHI15
            KyuyoTmp(15) = esktitblrows(0).TEATE_MIDASHI16
            KyuyoTmp(16) = esktitblrows(0).TEATE_MIDASHI17
            KyuyoTmp(17) = esktitblrows(0).KOJO_MIDASHI1
            KyuyoTmp(18) = esktitblrows(0).KOJO_MIDASHI2
            KyuyoTmp(19) = esktitblrows(0).KOJO_MIDASHI3
            KyuyoTmp(20) = esktitblrows(0).KOJO_MIDASHI4
            KyuyoTmp(21) = esktitblrows(0).KOJO_MIDASHI5
            KyuyoTmp(22) = esktitblrows(0).KOJO_MIDASHI6
            KyuyoTmp(23) = esktitblrows(0).KOJO_MIDASHI7
            KyuyoTmp(24) = esktitblrows(0).KOJO_MIDASHI8
            KyuyoTmp(25) = esktitblrows(0).KOJO_MIDASHI9
            KyuyoTmp(26) = esktitblrows(0).KOJO_MIDASHI10
            KyuyoTmp(27) = esktitblrows(0).KOJO_MIDASHI11
            KyuyoTmp(28) = esktitblrows(0).KOJO_MIDASHI12
            KyuyoTmp(29) = esktitblrows(0).KOJO_MIDASHI13
            KyuyoTmp(30) = esktitblrows(0).KOJO_MIDASHI14
            KyuyoTmp(31) = esktitblrows(0).KOJO_MIDASHI15
            KyuyoTmp(32) = esktitblrows(0).KOJO_MIDASHI16
            KyuyoTmp(33) = esktitblrows(0).KOJO_MIDASHI17
            KyuyoTmp(34) = esktitblrows(0).KOJO_MIDASHI18
            KyuyoTmp(35) = esktitblrows(0).KOJO_MIDASHI19
            KyuyoTmp(36) = esktitblrows(0).KOJO_MIDASHI20
            ' KyuyoMidashi takes over the filled array, and KyuyoTmp is then pointed at a new
            ' 37-slot array. Without the New, the next block would write into the same array and
            ' overwrite the headings through both names. The same hand-off repeats for each
            ' parallel array below.
            Dim KyuyoMidashi() As String = KyuyoTmp
            KyuyoTmp = New String(36) {}
            KyuyoTmp(0) = esktitblrows(0).TEATE_KOHEN1
            KyuyoTmp(1) = esktitblrows(0).TEATE_KOHEN2
            KyuyoTmp(2) = esktitblrows(0).TEATE_KOHEN3
            KyuyoTmp(3) = esktitblrows(0).TEATE_KOHEN4
            KyuyoTmp(4) = esktitblrows(0).TEATE_KOHEN5
            KyuyoTmp(5) = esktitblrows(0).TEATE_KOHEN6
            KyuyoTmp(6) = esktitblrows(0).TEATE_KOHEN7
            KyuyoTmp(7) = esktitblrows(0).TEATE_KOHEN8
            KyuyoTmp(8) = esktitblrows(0).TEATE_KOHEN9
            KyuyoTmp(9) = esktitblrows(0).TEATE_KOHEN10
            KyuyoTmp(10) = esktitblrows(0).TEATE_KOHEN11
            KyuyoTmp(11) = esktitblrows(0).TEATE_KOHEN12
            KyuyoTmp(12) = esktitblrows(0).TEATE_KOHEN13
            KyuyoTmp(13) = esktitblrows(0).TEATE_KOHEN14
            KyuyoTmp(14) = esktitblrows(0).TEATE_KOHEN15
            KyuyoTmp(15) = esktitblrows(0).TEATE_KOHEN16
            KyuyoTmp(16) = esktitblrows(0).TEATE_KOHEN17
            KyuyoTmp(17) = esktitblrows(0).KOJO_KOHEN1
            KyuyoTmp(18) = esktitblrows(0).KOJO_KOHEN2
            KyuyoTmp(19) = esktitblrows(0).KOJO_KOHEN3
            KyuyoTmp(20) = esktitblrows(0).KOJO_KOHEN4
            KyuyoTmp(21) = esktitblrows(0).KOJO_KOHEN5
            KyuyoTmp(22) = esktitblrows(0).KOJO_KOHEN6
            KyuyoTmp(23) = esktitblrows(0).KOJO_KOHEN7
            KyuyoTmp(24) = esktitblrows(0).KOJO_KOHEN8
            KyuyoTmp(25) = esktitblrows(0).KOJO_KOHEN9
            KyuyoTmp(26) = esktitblrows(0).KOJO_KOHEN10
            KyuyoTmp(27) = esktitblrows(0).KOJO_KOHEN11
            KyuyoTmp(28) = esktitblrows(0).KOJO_KOHEN12
            KyuyoTmp(29) = esktitblrows(0).KOJO_KOHEN13
            KyuyoTmp(30) = esktitblrows(0).KOJO_KOHEN14
            KyuyoTmp(31) = esktitblrows(0).KOJO_KOHEN15
            KyuyoTmp(32) = esktitblrows(0).KOJO_KOHEN16
            KyuyoTmp(33) = esktitblrows(0).KOJO_KOHEN17
            KyuyoTmp(34) = esktitblrows(0).KOJO_KOHEN18
            KyuyoTmp(35) = esktitblrows(0).KOJO_KOHEN19
            KyuyoTmp(36) = esktitblrows(0).KOJO_KOHEN20
            ' KyuyoKoteiHendou is read again only in the pair search. There, a value of "0" is
            ' what marks an allowance as a candidate for the upper or lower item of a pair.
            Dim KyuyoKoteiHendou() As String = KyuyoTmp
            KyuyoTmp = New String(36) {}
            KyuyoTmp(0) = esktitblrows(0).TEATE_HUGO1
            KyuyoTmp(1) = esktitblrows(0).TEATE_HUGO2
            KyuyoTmp(2) = esktitblrows(0).TEATE_HUGO3
            KyuyoTmp(3) = esktitblrows(0).TEATE_HUGO4
            KyuyoTmp(4) = esktitblrows(0).TEATE_HUGO5
            KyuyoTmp(5) = esktitblrows(0).TEATE_HUGO6
            KyuyoTmp(6) = esktitblrows(0).TEATE_HUGO7
            KyuyoTmp(7) = esktitblrows(0).TEATE_HUGO8
            KyuyoTmp(8) = esktitblrows(0).TEATE_HUGO9
            KyuyoTmp(9) = esktitblrows(0).TEATE_HUGO10
            KyuyoTmp(10) = esktitblrows(0).TEATE_HUGO11
            KyuyoTmp(11) = esktitblrows(0).TEATE_HUGO12
            KyuyoTmp(12) = esktitblrows(0).TEATE_HUGO13
            KyuyoTmp(13) = esktitblrows(0).TEATE_HUGO14
            KyuyoTmp(14) = esktitblrows(0).TEATE_HUGO15
            KyuyoTmp(15) = esktitblrows(0).TEATE_HUGO16
            KyuyoTmp(16) = esktitblrows(0).TEATE_HUGO17
            KyuyoTmp(17) = esktitblrows(0).KOJO_HUGO1
            KyuyoTmp(18) = esktitblrows(0).KOJO_HUGO2
            KyuyoTmp(19) = esktitblrows(0).KOJO_HUGO3
            KyuyoTmp(20) = esktitblrows(0).KOJO_HUGO4
            KyuyoTmp(21) = esktitblrows(0).KOJO_HUGO5
            KyuyoTmp(22) = esktitblrows(0).KOJO_HUGO6
            KyuyoTmp(23) = esktitblrows(0).KOJO_HUGO7
            KyuyoTmp(24) = esktitblrows(0).KOJO_HUGO8
            KyuyoTmp(25) = esktitblrows(0).KOJO_HUGO9
            KyuyoTmp(26) = esktitblrows(0).KOJO_HUGO10
            KyuyoTmp(27) = esktitblrows(0).KOJO_HUGO11
            KyuyoTmp(28) = esktitblrows(0).KOJO_HUGO12
            KyuyoTmp(29) = esktitblrows(0).KOJO_HUGO13
            KyuyoTmp(30) = esktitblrows(0).KOJO_HUGO14
            KyuyoTmp(31) = esktitblrows(0).KOJO_HUGO15
            KyuyoTmp(32) = esktitblrows(0).KOJO_HUGO16
            KyuyoTmp(33) = esktitblrows(0).KOJO_HUGO17
            KyuyoTmp(34) = esktitblrows(0).KOJO_HUGO18
            KyuyoTmp(35) = esktitblrows(0).KOJO_HUGO19
            KyuyoTmp(36) = esktitblrows(0).KOJO_HUGO20
            ' A KyuyoFugou value of "1" is the test that puts an item into KyuyoBuai. The same
            ' value, copied into BuaiKbn, decides whether an item gets a BuaiCounter number.
            Dim KyuyoFugou() As String = KyuyoTmp
            KyuyoTmp = New String(36) {}
            KyuyoTmp(0) = esktitblrows(0).TEATE_KAKU1
            KyuyoTmp(1) = esktitblrows(0).TEATE_KAKU2
            KyuyoTmp(2) = esktitblrows(0).TEATE_KAKU3
            KyuyoTmp(3) = esktitblrows(0).TEATE_KAKU4
            KyuyoTmp(4) = esktitblrows(0).TEATE_KAKU5
            KyuyoTmp(5) = esktitblrows(0).TEATE_KAKU6
            KyuyoTmp(6) = esktitblrows(0).TEATE_KAKU7
            KyuyoTmp(7) = esktitblrows(0).TEATE_KAKU8
            KyuyoTmp(8) = esktitblrows(0).TEATE_KAKU9
            KyuyoTmp(9) = esktitblrows(0).TEATE_KAKU10
            KyuyoTmp(10) = esktitblrows(0).TEATE_KAKU11
            KyuyoTmp(11) = esktitblrows(0).TEATE_KAKU12
            KyuyoTmp(12) = esktitblrows(0).TEATE_KAKU13
            KyuyoTmp(13) = esktitblrows(0).TEATE_KAKU14
            KyuyoTmp(14) = esktitblrows(0).TEATE_KAKU15
            KyuyoTmp(15) = esktitblrows(0).TEATE_KAKU16
            KyuyoTmp(16) = esktitblrows(0).TEATE_KAKU17
            KyuyoTmp(17) = esktitblrows(0).KOJO_KAKU1
            KyuyoTmp(18) = esktitblrows(0).KOJO_KAKU2
            KyuyoTmp(19) = esktitblrows(0).KOJO_KAKU3
            KyuyoTmp(20) = esktitblrows(0).KOJO_KAKU4
            KyuyoTmp(21) = esktitblrows(0).KOJO_KAKU5
            KyuyoTmp(22) = esktitblrows(0).KOJO_KAKU6
            KyuyoTmp(23) = esktitblrows(0).KOJO_KAKU7
            KyuyoTmp(24) = esktitblrows(0).KOJO_KAKU8
            KyuyoTmp(25) = esktitblrows(0).KOJO_KAKU9
            KyuyoTmp(26) = esktitblrows(0).KOJO_KAKU10
            KyuyoTmp(27) = esktitblrows(0).KOJO_KAKU11
            KyuyoTmp(28) = esktitblrows(0).KOJO_KAKU12
            KyuyoTmp(29) = esktitblrows(0).KOJO_KAKU13
            KyuyoTmp(30) = esktitblrows(0).KOJO_KAKU14
            KyuyoTmp(31) = esktitblrows(0).KOJO_KAKU15
            KyuyoTmp(32) = esktitblrows(0).KOJO_KAKU16
            KyuyoTmp(33) = esktitblrows(0).KOJO_KAKU17
            KyuyoTmp(34) = esktitblrows(0).KOJO_KAKU18
            KyuyoTmp(35) = esktitblrows(0).KOJO_KAKU19
            KyuyoTmp(36) = esktitblrows(0).KOJO_KAKU20
            ' KyuyoKazei routes each item. Items with "3" or "4" are kept out of KyuyoBuai and
            ' KyuyoKojo. Allowances with "3" go to KyuyoTeateTsukin instead of KyuyoTeate.
            Dim KyuyoKazei() As String = KyuyoTmp
            '給与項目（手当、控除）ここまで
            KyuyoTmp = New String(36) {}
            ' The overtime, employment and remuneration arrays are filled only for allowances.
            ' Slots 17-36 stay Nothing, so deductions carry Nothing in those fields.
            KyuyoTmp(0) = esktitblrows(0).TEATE_ZANGYOKBN1
            KyuyoTmp(1) = esktitblrows(0).TEATE_ZANGYOKBN2
            KyuyoTmp(2) = esktitblrows(0).TEATE_ZANGYOKBN3
            KyuyoTmp(3) = esktitblrows(0).TEATE_ZANGYOKBN4
            KyuyoTmp(4) = esktitblrows(0).TEATE_ZANGYOKBN5
            KyuyoTmp(5) = esktitblrows(0).TEATE_ZANGYOKBN6
            KyuyoTmp(6) = esktitblrows(0).TEATE_ZANGYOKBN7
            KyuyoTmp(7) = esktitblrows(0).TEATE_ZANGYOKBN8
            KyuyoTmp(8) = esktitblrows(0).TEATE_ZANGYOKBN9
            KyuyoTmp(9) = esktitblrows(0).TEATE_ZANGYOKBN10
            KyuyoTmp(10) = esktitblrows(0).TEATE_ZANGYOKBN11
            KyuyoTmp(11) = esktitblrows(0).TEATE_ZANGYOKBN12
            KyuyoTmp(12) = esktitblrows(0).TEATE_ZANGYOKBN13
            KyuyoTmp(13) = esktitblrows(0).TEATE_ZANGYOKBN14
            KyuyoTmp(14) = esktitblrows(0).TEATE_ZANGYOKBN15
            KyuyoTmp(15) = esktitblrows(0).TEATE_ZANGYOKBN16
            KyuyoTmp(16) = esktitblrows(0).TEATE_ZANGYOKBN17
            ' KyuyoZangyou is one of the three classes that must match between the upper and lower
            ' items of a pair. For deductions it is Nothing.
            Dim KyuyoZangyou() As String = KyuyoTmp
            KyuyoTmp = New String(36) {}
            KyuyoTmp(0) = esktitblrows(0).KOYOKBN1
            KyuyoTmp(1) = esktitblrows(0).KOYOKBN2
            KyuyoTmp(2) = esktitblrows(0).KOYOKBN3
            KyuyoTmp(3) = esktitblrows(0).KOYOKBN4
            KyuyoTmp(4) = esktitblrows(0).KOYOKBN5
            KyuyoTmp(5) = esktitblrows(0).KOYOKBN6
            KyuyoTmp(6) = esktitblrows(0).KOYOKBN7
            KyuyoTmp(7) = esktitblrows(0).KOYOKBN8
            KyuyoTmp(8) = esktitblrows(0).KOYOKBN9
            KyuyoTmp(9) = esktitblrows(0).KOYOKBN10
            KyuyoTmp(10) = esktitblrows(0).KOYOKBN11
            KyuyoTmp(11) = esktitblrows(0).KOYOKBN12
            KyuyoTmp(12) = esktitblrows(0).KOYOKBN13
            KyuyoTmp(13) = esktitblrows(0).KOYOKBN14
            KyuyoTmp(14) = esktitblrows(0).KOYOKBN15
            KyuyoTmp(15) = esktitblrows(0).KOYOKBN16
            KyuyoTmp(16) = esktitblrows(0).KOYOKBN17
            ' KyuyoKoyo is also one of the pair-match classes. Deductions copied into KyuyoBuai or
            ' KyuyoKojo get Nothing as KoyouKbn.
            Dim KyuyoKoyo() As String = KyuyoTmp
            KyuyoTmp = New String(36) {}
            ' Every allowance starts with remuneration class "1". The two bit masks below override
            ' single slots.
            KyuyoTmp(0) = "1"
            KyuyoTmp(1) = "1"
            KyuyoTmp(2) = "1"
            KyuyoTmp(3) = "1"
            KyuyoTmp(4) = "1"
            KyuyoTmp(5) = "1"
            KyuyoTmp(6) = "1"
            KyuyoTmp(7) = "1"
            KyuyoTmp(8) = "1"
            KyuyoTmp(9) = "1"
            KyuyoTmp(10) = "1"
            KyuyoTmp(11) = "1"
            KyuyoTmp(12) = "1"
            KyuyoTmp(13) = "1"
            KyuyoTmp(14) = "1"
            KyuyoTmp(15) = "1"
            KyuyoTmp(16) = "1"
            ' Slots 17-36 of KyuyoHoushu are never set, so every deduction copied into KyuyoKojo
            ' gets Nothing as HoushuShukeiKbn.
            Dim KyuyoHoushu() As String = KyuyoTmp
            ' Both mask values start at 0. When a column is not numeric its value stays 0, no slot
            ' is changed, and all 17 allowances keep "1".
            Dim SanGayTeate As Double = 0
            Dim SanGenTeate As Double = 0

            '会計情報取得ここまで
            If IsNumeric(esctitblrows(0).SAN_GAITEATE) Then
                SanGayTeate = Double.Parse(esctitblrows(0).SAN_GAITEATE)
            End If
            ' The mask is read bit by bit from bit 16 down to bit 0. Each power of two that still
            ' fits is subtracted, and the slot with that index is set to "0". Example:
            ' SAN_GAITEATE "5" sets slot 2 (5 >= 4, leaving 1) and then slot 0 (1 >= 1), so
            ' allowances 3 and 1 get "0".
            For idx As Integer = 16 To 0 Step -1
                If SanGayTeate >= Math.Pow(2, idx) Then
                    KyuyoHoushu(idx) = "0"
                    SanGayTeate -= Math.Pow(2, idx)
                End If
            Next

            ' SAN_GENTEATE is read the same way but writes "2". It runs second, so a slot whose
            ' bit is set in both masks ends up "2".
            If IsNumeric(esctitblrows(0).SAN_GENTEATE) Then
                SanGenTeate = Double.Parse(esctitblrows(0).SAN_GENTEATE)
            End If
            ' Worked together with the example above: SAN_GENTEATE "6" sets slots 2 and 1 to "2".
            ' With SAN_GAITEATE "5", the final values are slot 0 "0", slot 1 "2", slot 2 "2", and
            ' "1" for every other allowance.
            For idx As Integer = 16 To 0 Step -1
                If SanGenTeate >= Math.Pow(2, idx) Then
                    KyuyoHoushu(idx) = "2"
                    SanGenTeate -= Math.Pow(2, idx)
                End If
            Next
            '給与に係る項目の設定[ここまで]
            '賞与に係る項目の設定
            '賞与（手当、控除）の見出し
            Dim ShoyoMidashi(7) As String
            ' Bonus slots 0-3 are allowances 1-4 and slots 4-7 are deductions 1-4.
            ShoyoMidashi(0) = esstitblrows(0).TEATE_KOMOKUNAME1
            ShoyoMidashi(1) = esstitblrows(0).TEATE_KOMOKUNAME2
            ShoyoMidashi(2) = esstitblrows(0).TEATE_KOMOKUNAME3
            ShoyoMidashi(3) = esstitblrows(0).TEATE_KOMOKUNAME4
            ShoyoMidashi(4) = esstitblrows(0).KOJO_KOMOKUNAME1
            ShoyoMidashi(5) = esstitblrows(0).KOJO_KOMOKUNAME2
            ShoyoMidashi(6) = esstitblrows(0).KOJO_KOMOKUNAME3
            ShoyoMidashi(7) = esstitblrows(0).KOJO_KOMOKUNAME4
            '賞与（手当、控除）の見出し_ここまで
            '賞与の雇用区分の設定
            Dim ShoyoKoyo(7) As String
            ' Bonus employment classes share the layout of ShoyoMidashi, so index 4 onward lines
            ' up with the bonus deduction headings.
            ShoyoKoyo(0) = esstitblrows(0).KOYOKBN1
            ShoyoKoyo(1) = esstitblrows(0).KOYOKBN2
            ShoyoKoyo(2) = esstitblrows(0).KOYOKBN3
            ShoyoKoyo(3) = esstitblrows(0).KOYOKBN4
            ' Bonus deductions have no employment class and get Nothing.
            ShoyoKoyo(4) = Nothing
            ShoyoKoyo(5) = Nothing
            ShoyoKoyo(6) = Nothing
            ShoyoKoyo(7) = Nothing

            '部外手当のデータをセット
            Dim kyuyoBuaiCounter As Integer = 0
            ' Qualifying items are packed from entry 0 in slot order, with allowances first and
            ' then deductions. Example: if only allowance 2 and deduction 1 qualify, entry 0 gets
            ' class "3" with ID 2, and entry 1 gets class "4" with ID 1.
            For idx As Integer = 0 To 36
                ' Only the entry at the current counter is marked unused before each test. After
                ' the loop, the first entry past the last packed one reads unused; entries further
                ' on are not touched.
                KyuyoBuai(kyuyoBuaiCounter).KoumokuUseFlg = False
                ' A heading that is empty or only trailing spaces counts as blank, and its item is
                ' skipped no matter what the other arrays hold.
                If KyuyoMidashi(idx).TrimEnd() <> "" AndAlso KyuyoFugou(idx) = "1" AndAlso KyuyoKazei(idx) <> "3" AndAlso KyuyoKazei(idx) <> "4" Then
                    KyuyoBuai(kyuyoBuaiCounter).KoumokuName = KyuyoMidashi(idx)
                    If idx <= 16 Then
                        ' Allowance IDs run 1-17 with class "3" and deduction IDs run 1-20 with
                        ' class "4". For example, slot 17 becomes deduction ID 1.
                        KyuyoBuai(kyuyoBuaiCounter).KyuyoWinKoumokuKbn = "3"
                        KyuyoBuai(kyuyoBuaiCounter).KyuyoWinKoumokuID = idx + 1
                    Else
                        KyuyoBuai(kyuyoBuaiCounter).KyuyoWinKoumokuKbn = "4"
                        KyuyoBuai(kyuyoBuaiCounter).KyuyoWinKoumokuID = idx - 16
                    End If
                    ' KyuyoBuai entries get no HoushuShukeiKbn and no BuaiCounter here. Those two
                    ' fields are set only on the allowance and deduction lists built below.
                    KyuyoBuai(kyuyoBuaiCounter).KoteiHendouKbn = KyuyoKoteiHendou(idx)
                    KyuyoBuai(kyuyoBuaiCounter).BuaiKbn = KyuyoFugou(idx)
                    KyuyoBuai(kyuyoBuaiCounter).KazeiKbn = KyuyoKazei(idx)
                    KyuyoBuai(kyuyoBuaiCounter).ZangyouKbn = KyuyoZangyou(idx)
                    KyuyoBuai(kyuyoBuaiCounter).KoyouKbn = KyuyoKoyo(idx)
                    KyuyoBuai(kyuyoBuaiCounter).KoumokuUseFlg = True
                    kyuyoBuaiCounter += 1
                End If
            Next
            '部外手当の項目名[ここまで]
            '給与手当項目
            Dim kyuyoTeateCounter As Integer = 0
            ' Numbers off-payroll items from 0 in the order they are met. The deduction loop below
            ' continues the same count after the allowances.
            Dim kyuyoBuaiCounterTeate As Integer = 0
            Dim kyuyoTsukinCounter As Integer = 0
            ' Allowances with tax class "4" go to neither list.
            For idx As Integer = 0 To 16
                ' KyuyoTeate uses the same pattern as KyuyoBuai: the flag at the current counter
                ' is cleared first, and the entry is filled only when the item qualifies. Blank
                ' allowances therefore leave no gap, and the packed entries keep allowance order.
                KyuyoTeate(kyuyoTeateCounter).KoumokuUseFlg = False
                ' This branch takes every allowance with a non-blank heading and a tax class other
                ' than "3" or "4". The ElseIf takes tax class "3". Tax class "4" falls through
                ' both branches.
                If KyuyoMidashi(idx).TrimEnd() <> "" AndAlso KyuyoKazei(idx) <> "3" AndAlso KyuyoKazei(idx) <> "4" Then '通勤手当種別
                    KyuyoTeate(kyuyoTeateCounter).KoumokuName = KyuyoMidashi(idx)
                    KyuyoTeate(kyuyoTeateCounter).KyuyoWinKoumokuKbn = "3"
                    KyuyoTeate(kyuyoTeateCounter).KyuyoWinKoumokuID = idx + 1
                    KyuyoTeate(kyuyoTeateCounter).KoteiHendouKbn = KyuyoKoteiHendou(idx)
                    KyuyoTeate(kyuyoTeateCounter).BuaiKbn = KyuyoFugou(idx)
                    KyuyoTeate(kyuyoTeateCounter).KazeiKbn = KyuyoKazei(idx)
                    KyuyoTeate(kyuyoTeateCounter).ZangyouKbn = KyuyoZangyou(idx)
                    KyuyoTeate(kyuyoTeateCounter).KoyouKbn = KyuyoKoyo(idx)
                    KyuyoTeate(kyuyoTeateCounter).HoushuShukeiKbn = KyuyoHoushu(idx)
                    ' The filter here matches the KyuyoBuai loop for allowances: non-blank
                    ' heading, tax class not "3" or "4", and sign "1". So an allowance's
                    ' BuaiCounter equals its own index in KyuyoBuai. Example: if allowances 1, 4
                    ' and 6 are the only ones that pass, they get 0, 1 and 2.
                    If KyuyoTeate(kyuyoTeateCounter).BuaiKbn = "1" Then
                        KyuyoTeate(kyuyoTeateCounter).BuaiCounter = kyuyoBuaiCounterTeate
                        kyuyoBuaiCounterTeate += 1
                    End If
                    KyuyoTeate(kyuyoTeateCounter).KoumokuUseFlg = True
                    kyuyoTeateCounter += 1
                ElseIf KyuyoMidashi(idx).TrimEnd() <> "" AndAlso KyuyoKazei(idx) = "3" Then
                    KyuyoTeateTsukin(kyuyoTsukinCounter).KoumokuName = KyuyoMidashi(idx)
                    KyuyoTeateTsukin(kyuyoTsukinCounter).KyuyoWinKoumokuKbn = "3"
                    KyuyoTeateTsukin(kyuyoTsukinCounter).KyuyoWinKoumokuID = idx + 1
                    KyuyoTeateTsukin(kyuyoTsukinCounter).KoteiHendouKbn = KyuyoKoteiHendou(idx)
                    KyuyoTeateTsukin(kyuyoTsukinCounter).BuaiKbn = KyuyoFugou(idx)
                    KyuyoTeateTsukin(kyuyoTsukinCounter).KazeiKbn = KyuyoKazei(idx)
                    KyuyoTeateTsukin(kyuyoTsukinCounter).ZangyouKbn = KyuyoZangyou(idx)
                    KyuyoTeateTsukin(kyuyoTsukinCounter).KoyouKbn = KyuyoKoyo(idx)
                    KyuyoTeateTsukin(kyuyoTsukinCounter).HoushuShukeiKbn = KyuyoHoushu(idx)
                    KyuyoTeateTsukin(kyuyoTsukinCounter).KoumokuUseFlg = True
                    kyuyoTsukinCounter += 1
                End If
            Next
            '給与手当項目の項目名[ここまで]
            '給与割増手当項目
            '下限（減）をKyuyoTeateTo、上限（増）をKyuyoTeateFromとする
            Dim kyuyoBuaiTeateFlg As Boolean = False
            ' Higher is declared outside the For, so it still holds the matched index after Exit
            ' For, and the shift below relies on that value. If no pair is found the flag stays
            ' False and Higher is not used.
            Dim Higher As Integer = 0
            ' The pair search runs only when allowance entry 16 is marked in use.
            If KyuyoTeate(16).KoumokuUseFlg Then
                ' Scans from the highest allowance down. The first fixed item ("0") that has a
                ' lower fixed item with the same tax, employment and overtime classes is paired
                ' with the nearest such lower item.
                For Higher = 16 To 1 Step -1
                    ' KyuyoTeate indexes here are packed positions. If entry 16 was filled in this
                    ' pass, all 17 allowances qualified, so entries 0-16 line up with allowances
                    ' 1-17.
                    If KyuyoTeate(Higher).KoteiHendouKbn = "0" Then
                        For idxLower As Integer = Higher - 1 To 0 Step -1
                            If KyuyoTeate(idxLower).KoteiHendouKbn = "0" _
                            AndAlso KyuyoTeate(Higher).KazeiKbn = KyuyoTeate(idxLower).KazeiKbn _
                            AndAlso KyuyoTeate(Higher).KoyouKbn = KyuyoTeate(idxLower).KoyouKbn _
                            AndAlso KyuyoTeate(Higher).ZangyouKbn = KyuyoTeate(idxLower).ZangyouKbn Then
                                ' Only entry 0 of KyuyoTeateFrom and KyuyoTeateTo is written.
                                ' Example: fixed items at entries 3, 9 and 12, where 9 differs in
                                ' tax class. Higher 12 checks 11 down to 0, passes over 9, and
                                ' pairs with 3, so 12 goes to From and 3 goes to To.
                                KyuyoTeateFrom(0) = KyuyoTeate(Higher)
                                KyuyoTeateTo(0) = KyuyoTeate(idxLower)
                                kyuyoBuaiTeateFlg = True
                                Exit For
                            End If
                        Next
                        ' This second Exit For is needed because the inner Exit For leaves only
                        ' the lower loop. Without it, the outer loop would keep going and replace
                        ' the pair with one found at a lower Higher.
                        If kyuyoBuaiTeateFlg Then
                            Exit For
                        End If
                    End If
                Next
            End If

            ' Removes the upper item of the pair from KyuyoTeate by moving every later entry down
            ' one and blanking entry 16. Example: with Higher = 14, entries 15 and 16 move to 14
            ' and 15. The lower item stays in the list.
            If kyuyoBuaiTeateFlg = True Then
                For idx As Integer = 0 To 16
                    If idx > Higher Then
                        KyuyoTeate(idx - 1) = KyuyoTeate(idx)
                    End If
                Next idx
                ' Only KyuyoTeate slots are reassigned during the shift; no entry's own fields are
                ' changed, so KyuyoTeateFrom(0) still holds the removed item. Entry 16 is then
                ' reset to a new KyuyoKoumoku instead of keeping a copy of entry 15.
                KyuyoTeate(16) = New KyuyoKoumoku()
            End If
            '給与割増手当項目[ここまで]
            '支給控除の差を格納する手当項目名、支給控除の差を格納する控除名称
            KyuyoHasuUseFlg = False
            ' KyuyoHasuUseFlg is cleared before the loop, so it ends True only if a matching
            ' deduction is found in this pass. counterKojo packs the kept deductions from entry 0.
            Dim counterKojo As Integer = 0
            Dim idxTeate As Integer
            ' idxKojo walks the deduction slots 17-36. idxTeate is the zero-based deduction
            ' number, so slot 36 becomes ID 20.
            For idxKojo As Integer = 17 To 36
                KyuyoKojo(counterKojo).KoumokuUseFlg = False
                idxTeate = idxKojo - 17
                If KyuyoMidashi(idxKojo).TrimEnd() <> "" AndAlso KyuyoKazei(idxKojo) <> "3" AndAlso KyuyoKazei(idxKojo) <> "4" Then
                    ' HASUBAN names the deduction, numbered 1-20, that holds the payment-deduction
                    ' difference. That deduction is left out of KyuyoKojo and sets KyuyoHasuUseFlg
                    ' instead. Example: HASUBAN "3" drops slot 19. A non-numeric HASUBAN keeps
                    ' every deduction and leaves the flag False.
                    If Not IsNumeric(esctitblrows(0).HASUBAN) OrElse Not Integer.Parse(esctitblrows(0).HASUBAN) = idxKojo - 17 + 1 Then
                        ' Example: HASUBAN "3" with deductions 1 to 4 all qualifying puts IDs 1, 2
                        ' and 4 into entries 0 to 2. Deduction 3 is not copied, and counterKojo
                        ' does not advance for it.
                        KyuyoKojo(counterKojo).KoumokuName = KyuyoMidashi(idxKojo)
                        KyuyoKojo(counterKojo).KyuyoWinKoumokuKbn = "4"
                        KyuyoKojo(counterKojo).KyuyoWinKoumokuID = idxTeate + 1
                        KyuyoKojo(counterKojo).KoteiHendouKbn = KyuyoKoteiHendou(idxKojo)
                        KyuyoKojo(counterKojo).BuaiKbn = KyuyoFugou(idxKojo)
                        KyuyoKojo(counterKojo).KazeiKbn = KyuyoKazei(idxKojo)
                        KyuyoKojo(counterKojo).ZangyouKbn = KyuyoZangyou(idxKojo)
                        KyuyoKojo(counterKojo).KoyouKbn = KyuyoKoyo(idxKojo)
                        KyuyoKojo(counterKojo).HoushuShukeiKbn = KyuyoHoushu(idxKojo)
                        ' Deduction numbering continues from the allowances. Example: if three
                        ' allowances were numbered 0-2, the first qualifying deduction with sign
                        ' "1" gets BuaiCounter 3.
                        If KyuyoKojo(counterKojo).BuaiKbn = "1" Then
                            KyuyoKojo(counterKojo).BuaiCounter = kyuyoBuaiCounterTeate
                            kyuyoBuaiCounterTeate += 1
                        End If
                        KyuyoKojo(counterKojo).KoumokuUseFlg = True
                        counterKojo += 1
                    End If
                    ' The flag is set only when that deduction also has a non-blank heading and a
                    ' tax class other than "3" or "4".
                    If IsNumeric(esctitblrows(0).HASUBAN) AndAlso Integer.Parse(esctitblrows(0).HASUBAN) = idxKojo - 17 + 1 Then
                        KyuyoHasuUseFlg = True
                    End If
                End If
            Next
            '支給控除の差を格納する手当項目名、支給控除の差を格納する控除名称〔ここまで〕

            '賞与の項目
            Dim shoyoTeateCounter As Integer = 0
            ' Bonus allowances only need a non-blank heading, with no sign or tax-class filter.
            ' Their ID is the slot number plus one, so a blank heading 2 gives IDs 1, 3 and 4 to
            ' the remaining allowances.
            For idx As Integer = 0 To 3
                ' The flag at the current counter is cleared before each test, the same way as in
                ' the payroll lists.
                ShoyoTeate(shoyoTeateCounter).KoumokuUseFlg = False
                If ShoyoMidashi(idx).TrimEnd() <> "" Then
                    ShoyoTeate(shoyoTeateCounter).KoumokuName = ShoyoMidashi(idx)
                    ShoyoTeate(shoyoTeateCounter).KyuyoWinKoumokuKbn = "3"
                    ShoyoTeate(shoyoTeateCounter).KyuyoWinKoumokuID = idx + 1
                    ShoyoTeate(shoyoTeateCounter).KoyouKbn = ShoyoKoyo(idx)
                    '賞与の手当区分は必ず否課税とする
                    ShoyoTeate(shoyoTeateCounter).HoushuShukeiKbn = "1"
                    ShoyoTeate(shoyoTeateCounter).KoumokuUseFlg = True
                    shoyoTeateCounter += 1
                End If
            Next

            '支給控除の差を格納する手当項目名、支給控除の差を格納する控除名称:賞与
            ShoyoHasuUseFlg = False
            ' The deduction counter is reused and restarts at 0 for the bonus deductions.
            counterKojo = 0
            For idxKojo As Integer = 0 To 3
                ShoyoKojo(counterKojo).KoumokuUseFlg = False
                ' idxTeate maps bonus deduction 1-4 onto the shared slots 4-7 of ShoyoMidashi and
                ' ShoyoKoyo.
                idxTeate = idxKojo + 4
                If ShoyoMidashi(idxTeate).TrimEnd() <> "" Then
                    ' BAN works like HASUBAN for bonus deductions numbered 1-4. The named
                    ' deduction is left out of ShoyoKojo and sets ShoyoHasuUseFlg, but only when
                    ' its heading is non-blank.
                    If Not IsNumeric(esctitblrows(0).BAN) OrElse Not Integer.Parse(esctitblrows(0).BAN) = idxKojo + 1 Then
                        ' Example: BAN "2" with all four headings set fills ShoyoKojo entries 0-2
                        ' with IDs 1, 3 and 4. Bonus deductions get no HoushuShukeiKbn and no
                        ' BuaiCounter.
                        ShoyoKojo(counterKojo).KoumokuName = ShoyoMidashi(idxTeate)
                        ShoyoKojo(counterKojo).KyuyoWinKoumokuKbn = "4"
                        ShoyoKojo(counterKojo).KyuyoWinKoumokuID = idxKojo + 1
                        ShoyoKojo(counterKojo).KoyouKbn = ShoyoKoyo(idxTeate)
                        ShoyoKojo(counterKojo).KoumokuUseFlg = True
                        counterKojo += 1
                    End If
                    If IsNumeric(esctitblrows(0).BAN) AndAlso Integer.Parse(esctitblrows(0).BAN) = idxKojo + 1 Then
                        ShoyoHasuUseFlg = True
                    End If
                End If
            Next
            '賞与の項目　ここまで
        End If
    End Sub
#End Region

End Class
