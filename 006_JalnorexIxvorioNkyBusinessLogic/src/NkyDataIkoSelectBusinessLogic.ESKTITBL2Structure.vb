' Declares private record structures nested in NkyDataIkoSelectBusinessLogic. Each one maps a flat
' record of fixed-width strings and small integers in a set field order. Sequential layout with
' ANSI strings keeps the declared order, and the VBFixedString widths give each string a fixed
' slot, so field order and widths together set where every value sits. Each structure has an
' Initialize method that fills its fixed-width strings with blanks of exactly the declared width.
' Numeric fields are left at the zero a new structure starts with, so calling Initialize on a
' fresh instance leaves no string slot as Nothing.
Option Strict On

Imports System.Runtime.InteropServices
Imports Jalnorex.Ixvorio.Framework.Library.DateUtil
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyDataIkoSelectBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>
    ''' Holds 17 allowance groups and 20 deduction groups, each an 8-wide heading followed by three
    ''' single bytes, then runs of flag bytes and blank fillers. The declared widths add up to 524
    ''' (17 x 11 + 20 x 11 + 8 + 17 + 17 + 39 + 36), so adding, removing or resizing any field moves
    ''' every field after it.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure ESKTITBL2
        ''' <summary>
        ''' Every allowance group repeats this four-field pattern, with the suffix running from 1 to
        ''' 17. The suffix is the only link between a heading and its three bytes, so the groups
        ''' must stay contiguous and in order.
        ''' </summary>
        <VBFixedString(8)> Public TEATE_MIDASHI1 As String '手当項目名見出し
        Public TEATE_KOHEN1 As Byte
        Public TEATE_HUGO1 As Byte
        Public TEATE_KAKU1 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI2 As String '手当項目名見出し
        Public TEATE_KOHEN2 As Byte
        Public TEATE_HUGO2 As Byte
        Public TEATE_KAKU2 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI3 As String '手当項目名見出し
        Public TEATE_KOHEN3 As Byte
        Public TEATE_HUGO3 As Byte
        Public TEATE_KAKU3 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI4 As String '手当項目名見出し
        Public TEATE_KOHEN4 As Byte
        Public TEATE_HUGO4 As Byte
        Public TEATE_KAKU4 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI5 As String '手当項目名見出し
        Public TEATE_KOHEN5 As Byte
        Public TEATE_HUGO5 As Byte
        Public TEATE_KAKU5 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI6 As String '手当項目名見出し
        Public TEATE_KOHEN6 As Byte
        Public TEATE_HUGO6 As Byte
        Public TEATE_KAKU6 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI7 As String '手当項目名見出し
        Public TEATE_KOHEN7 As Byte
        Public TEATE_HUGO7 As Byte
        Public TEATE_KAKU7 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI8 As String '手当項目名見出し
        Public TEATE_KOHEN8 As Byte
        Public TEATE_HUGO8 As Byte
        Public TEATE_KAKU8 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI9 As String '手当項目名見出し
        Public TEATE_KOHEN9 As Byte
        Public TEATE_HUGO9 As Byte
        Public TEATE_KAKU9 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI10 As String '手当項目名見出し
        Public TEATE_KOHEN10 As Byte
        Public TEATE_HUGO10 As Byte
        Public TEATE_KAKU10 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI11 As String '手当項目名見出し
        Public TEATE_KOHEN11 As Byte
        Public TEATE_HUGO11 As Byte
        Public TEATE_KAKU11 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI12 As String '手当項目名見出し
        Public TEATE_KOHEN12 As Byte
        Public TEATE_HUGO12 As Byte
        Public TEATE_KAKU12 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI13 As String '手当項目名見出し
        Public TEATE_KOHEN13 As Byte
        Public TEATE_HUGO13 As Byte
        Public TEATE_KAKU13 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI14 As String '手当項目名見出し
        Public TEATE_KOHEN14 As Byte
        Public TEATE_HUGO14 As Byte
        Public TEATE_KAKU14 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI15 As String '手当項目名見出し
        Public TEATE_KOHEN15 As Byte
        Public TEATE_HUGO15 As Byte
        Public TEATE_KAKU15 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI16 As String '手当項目名見出し
        Public TEATE_KOHEN16 As Byte
        Public TEATE_HUGO16 As Byte
        Public TEATE_KAKU16 As Byte
        <VBFixedString(8)> Public TEATE_MIDASHI17 As String '手当項目名見出し
        Public TEATE_KOHEN17 As Byte
        Public TEATE_HUGO17 As Byte
        Public TEATE_KAKU17 As Byte
        ''' <summary>
        ''' Deduction groups follow the same 8 + 1 + 1 + 1 pattern but run to 20, three more than
        ''' the allowance groups. Code written for one side cannot assume the other side's count.
        ''' </summary>
        <VBFixedString(8)> Public KOJO_MIDASHI1 As String '控除項目名見出し
        Public KOJO_KOHEN1 As Byte
        Public KOJO_HUGO1 As Byte
        Public KOJO_KAKU1 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI2 As String '控除項目名見出し
        Public KOJO_KOHEN2 As Byte
        Public KOJO_HUGO2 As Byte
        Public KOJO_KAKU2 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI3 As String '控除項目名見出し
        Public KOJO_KOHEN3 As Byte
        Public KOJO_HUGO3 As Byte
        Public KOJO_KAKU3 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI4 As String '控除項目名見出し
        Public KOJO_KOHEN4 As Byte
        Public KOJO_HUGO4 As Byte
        Public KOJO_KAKU4 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI5 As String '控除項目名見出し
        Public KOJO_KOHEN5 As Byte
        Public KOJO_HUGO5 As Byte
        Public KOJO_KAKU5 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI6 As String '控除項目名見出し
        Public KOJO_KOHEN6 As Byte
        Public KOJO_HUGO6 As Byte
        Public KOJO_KAKU6 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI7 As String '控除項目名見出し
        Public KOJO_KOHEN7 As Byte
        Public KOJO_HUGO7 As Byte
        Public KOJO_KAKU7 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI8 As String '控除項目名見出し
        Public KOJO_KOHEN8 As Byte
        Public KOJO_HUGO8 As Byte
        Public KOJO_KAKU8 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI9 As String '控除項目名見出し
        Public KOJO_KOHEN9 As Byte
        Public KOJO_HUGO9 As Byte
        Public KOJO_KAKU9 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI10 As String '控除項目名見出し
        Public KOJO_KOHEN10 As Byte
        Public KOJO_HUGO10 As Byte
        Public KOJO_KAKU10 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI11 As String '控除項目名見出し
        Public KOJO_KOHEN11 As Byte
        Public KOJO_HUGO11 As Byte
        Public KOJO_KAKU11 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI12 As String '控除項目名見出し
        Public KOJO_KOHEN12 As Byte
        Public KOJO_HUGO12 As Byte
        Public KOJO_KAKU12 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI13 As String '控除項目名見出し
        Public KOJO_KOHEN13 As Byte
        Public KOJO_HUGO13 As Byte
        Public KOJO_KAKU13 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI14 As String '控除項目名見出し
        Public KOJO_KOHEN14 As Byte
        Public KOJO_HUGO14 As Byte
        Public KOJO_KAKU14 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI15 As String '控除項目名見出し
        Public KOJO_KOHEN15 As Byte
        Public KOJO_HUGO15 As Byte
        Public KOJO_KAKU15 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI16 As String '控除項目名見出し
        Public KOJO_KOHEN16 As Byte
        Public KOJO_HUGO16 As Byte
        Public KOJO_KAKU16 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI17 As String '控除項目名見出し
        Public KOJO_KOHEN17 As Byte
        Public KOJO_HUGO17 As Byte
        Public KOJO_KAKU17 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI18 As String '控除項目名見出し
        Public KOJO_KOHEN18 As Byte
        Public KOJO_HUGO18 As Byte
        Public KOJO_KAKU18 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI19 As String '控除項目名見出し
        Public KOJO_KOHEN19 As Byte
        Public KOJO_HUGO19 As Byte
        Public KOJO_KAKU19 As Byte
        <VBFixedString(8)> Public KOJO_MIDASHI20 As String '控除項目名見出し
        Public KOJO_KOHEN20 As Byte
        Public KOJO_HUGO20 As Byte
        Public KOJO_KAKU20 As Byte
        ''' <summary>
        ''' An 8-wide filler between the last deduction group and the byte runs below. It carries no
        ''' value but must keep its width so that the bytes after it stay in place.
        ''' </summary>
        <VBFixedString(8)> Public DAMY1 As String
        ''' <summary>
        ''' Seventeen single bytes, one for each allowance group by matching suffix. They are stored
        ''' together after all the groups rather than inside each group.
        ''' </summary>
        Public TEATE_ZANGYOKBN1 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN2 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN3 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN4 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN5 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN6 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN7 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN8 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN9 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN10 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN11 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN12 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN13 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN14 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN15 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN16 As Byte '手当項目残業区分見出し
        Public TEATE_ZANGYOKBN17 As Byte '手当項目残業区分見出し
        ''' <summary>
        ''' A second run of 17 bytes, again numbered 1 to 17 to line up with the allowance groups.
        ''' </summary>
        Public KOYOKBN1 As Byte '雇用保険対象区分見出し
        Public KOYOKBN2 As Byte '雇用保険対象区分見出し
        Public KOYOKBN3 As Byte '雇用保険対象区分見出し
        Public KOYOKBN4 As Byte '雇用保険対象区分見出し
        Public KOYOKBN5 As Byte '雇用保険対象区分見出し
        Public KOYOKBN6 As Byte '雇用保険対象区分見出し
        Public KOYOKBN7 As Byte '雇用保険対象区分見出し
        Public KOYOKBN8 As Byte '雇用保険対象区分見出し
        Public KOYOKBN9 As Byte '雇用保険対象区分見出し
        Public KOYOKBN10 As Byte '雇用保険対象区分見出し
        Public KOYOKBN11 As Byte '雇用保険対象区分見出し
        Public KOYOKBN12 As Byte '雇用保険対象区分見出し
        Public KOYOKBN13 As Byte '雇用保険対象区分見出し
        Public KOYOKBN14 As Byte '雇用保険対象区分見出し
        Public KOYOKBN15 As Byte '雇用保険対象区分見出し
        Public KOYOKBN16 As Byte '雇用保険対象区分見出し
        Public KOYOKBN17 As Byte '雇用保険対象区分見出し
        ''' <summary>
        ''' DAMY2 and DAMY3 pad the record out to its full length and are 75 wide together.
        ''' </summary>
        <VBFixedString(39)> Public DAMY2 As String
        <VBFixedString(36)> Public DAMY3 As String

        ''' <summary>
        ''' Sets all 37 heading strings and the three fillers to spaces of their declared widths, so
        ''' a filled-in record has blank text rather than Nothing. The byte fields are not touched,
        ''' so calling this on a filled record clears only its text.
        ''' </summary>
        Friend Sub Initialize()
            TEATE_MIDASHI1 = New String(" "c, 8)
            TEATE_MIDASHI2 = New String(" "c, 8)
            TEATE_MIDASHI3 = New String(" "c, 8)
            TEATE_MIDASHI4 = New String(" "c, 8)
            TEATE_MIDASHI5 = New String(" "c, 8)
            TEATE_MIDASHI6 = New String(" "c, 8)
            TEATE_MIDASHI7 = New String(" "c, 8)
            TEATE_MIDASHI8 = New String(" "c, 8)
            TEATE_MIDASHI9 = New String(" "c, 8)
            TEATE_MIDASHI10 = New String(" "c, 8)
            TEATE_MIDASHI11 = New String(" "c, 8)
            TEATE_MIDASHI12 = New String(" "c, 8)
            TEATE_MIDASHI13 = New String(" "c, 8)
            TEATE_MIDASHI14 = New String(" "c, 8)
            TEATE_MIDASHI15 = New String(" "c, 8)
            TEATE_MIDASHI16 = New String(" "c, 8)
            TEATE_MIDASHI17 = New String(" "c, 8)
            KOJO_MIDASHI1 = New String(" "c, 8)
            KOJO_MIDASHI2 = New String(" "c, 8)
            KOJO_MIDASHI3 = New String(" "c, 8)
            KOJO_MIDASHI4 = New String(" "c, 8)
            KOJO_MIDASHI5 = New String(" "c, 8)
            KOJO_MIDASHI6 = New String(" "c, 8)
            KOJO_MIDASHI7 = New String(" "c, 8)
            KOJO_MIDASHI8 = New String(" "c, 8)
            KOJO_MIDASHI9 = New String(" "c, 8)
            KOJO_MIDASHI10 = New String(" "c, 8)
            KOJO_MIDASHI11 = New String(" "c, 8)
            KOJO_MIDASHI12 = New String(" "c, 8)
            KOJO_MIDASHI13 = New String(" "c, 8)
            KOJO_MIDASHI14 = New String(" "c, 8)
            KOJO_MIDASHI15 = New String(" "c, 8)
            KOJO_MIDASHI16 = New String(" "c, 8)
            KOJO_MIDASHI17 = New String(" "c, 8)
            KOJO_MIDASHI18 = New String(" "c, 8)
            KOJO_MIDASHI19 = New String(" "c, 8)
            KOJO_MIDASHI20 = New String(" "c, 8)
            ' Fillers are blanked with the same widths as their VBFixedString attributes (8, 39,
            ' 36). If an attribute width changes, the count here must change with it, because the
            ' attribute only records a width and does not cut or pad a value on assignment.
            DAMY1 = New String(" "c, 8)
            DAMY2 = New String(" "c, 39)
            DAMY3 = New String(" "c, 36)
        End Sub
    End Structure

    ''' <summary>
    ''' A smaller record with four allowance names and four deduction names, each 8 wide and split
    ''' by a 16-wide filler, then four single bytes and a 45-wide filler. By declared width this
    ''' comes to 32 + 16 + 32 + 4 + 45 = 129.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure ESSTITBL2
        <VBFixedString(8)> Public TEATE_KOMOKUNAME1 As String '手当項目名
        <VBFixedString(8)> Public TEATE_KOMOKUNAME2 As String '手当項目名
        <VBFixedString(8)> Public TEATE_KOMOKUNAME3 As String '手当項目名
        <VBFixedString(8)> Public TEATE_KOMOKUNAME4 As String '手当項目名
        <VBFixedString(16)> Public DAMY1 As String
        <VBFixedString(8)> Public KOJO_KOMOKUNAME1 As String '控除項目名
        <VBFixedString(8)> Public KOJO_KOMOKUNAME2 As String '控除項目名
        <VBFixedString(8)> Public KOJO_KOMOKUNAME3 As String '控除項目名
        <VBFixedString(8)> Public KOJO_KOMOKUNAME4 As String '控除項目名
        ''' <summary>
        ''' Only four bytes here, numbered 1 to 4 to match the four name slots, against 17 in
        ''' ESKTITBL2.
        ''' </summary>
        Public KOYOKBN1 As Byte '雇用保険対象区分見出し
        Public KOYOKBN2 As Byte '雇用保険対象区分見出し
        Public KOYOKBN3 As Byte '雇用保険対象区分見出し
        Public KOYOKBN4 As Byte '雇用保険対象区分見出し
        <VBFixedString(45)> Public DAMY2 As String

        ''' <summary>
        ''' Blanks the eight name strings and both fillers at their declared widths of 8, 16 and 45,
        ''' and leaves the four bytes at zero.
        ''' </summary>
        Friend Sub Initialize()
            TEATE_KOMOKUNAME1 = New String(" "c, 8)
            TEATE_KOMOKUNAME2 = New String(" "c, 8)
            TEATE_KOMOKUNAME3 = New String(" "c, 8)
            TEATE_KOMOKUNAME4 = New String(" "c, 8)
            DAMY1 = New String(" "c, 16)
            KOJO_KOMOKUNAME1 = New String(" "c, 8)
            KOJO_KOMOKUNAME2 = New String(" "c, 8)
            KOJO_KOMOKUNAME3 = New String(" "c, 8)
            KOJO_KOMOKUNAME4 = New String(" "c, 8)
            DAMY2 = New String(" "c, 45)
        End Sub
    End Structure

    ''' <summary>
    ''' Pairs a 4-byte Integer and a single Byte with a 7-wide string and an 8-byte Long.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure ESBKOZA
        Public BANKCODE As Integer '銀行コード
        Public YOKINKBN As Byte '預貯金区分
        <VBFixedString(7)> Public KOZANUM As String '口座番号
        Public CAMPANYNUM As Long '企業番号
        ''' <summary>
        ''' Only KOZANUM needs blanking; BANKCODE, YOKINKBN and CAMPANYNUM keep their zero start
        ''' values.
        ''' </summary>
        Friend Sub Initialize()
            KOZANUM = New String(" "c, 7)
        End Sub
    End Structure

    ''' <summary>
    ''' Mixes four fixed strings (widths 3, 6, 20 and 12) with Short and Integer fields. Most
    ''' figures come in numbered threes (months, days and two amount kinds, 1 to 3) and in
    ''' JUZEN_/KETTEI_ pairs, and the order of these fields fixes where each one sits in the record.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure SANTEI2
        Public SYAHOCODE As Integer
        <VBFixedString(3)> Public BUKACODE As String
        <VBFixedString(6)> Public SYAINCODE As String
        <VBFixedString(20)> Public SYAINNAME As String
        Public BIRTHDAY_GENGO As Short
        Public BIRTHDAY_YMD As Integer
        Public TYPE As Short
        Public JUZEN_KENPOSTANDARDMONTHRY As Short
        Public JUZEN_KOSEISTANDARDMONTHRY As Short
        Public SHIHARAIBASICMONTH1 As Short
        Public SHIHARAIBASICMONTH2 As Short
        Public SHIHARAIBASICMONTH3 As Short
        Public SHIHARAIBASICDAYS1 As Short
        Public SHIHARAIBASICDAYS2 As Short
        Public SHIHARAIBASICDAYS3 As Short
        Public SHIHARAIGAKU_KINSEN1 As Integer
        Public SHIHARAIGAKU_KINSEN2 As Integer
        Public SHIHARAIGAKU_KINSEN3 As Integer
        Public SHIKYUGAKU_GENBUTSU1 As Integer
        Public SHIKYUGAKU_GENBUTSU2 As Integer
        Public SHIKYUGAKU_GENBUTSU3 As Integer
        Public SHIKYUSUM As Integer
        Public SHIKYUAVE As Integer
        Public CORRECTIONAVE As Integer
        Public KETTEI_KENPOSTANDARDMONTHRY As Short
        Public KETTEI_KOSEISTANDARDMONTHRY As Short
        Public TEKIYO_YM As Short
        Public JUZEN_KENPORANK As Short
        Public JUZEN_KOSEIRANK As Short
        Public KETTEI_KENPORANK As Short
        Public KETTEI_KOSEIRANK As Short
        Public KENPORANKDIFFERENCE As Short
        Public KOSEIRANKDIFFERENCE As Short
        Public KYUYOKBN As Short
        Public OUTPUTKBN As Short
        <VBFixedString(12)> Public BIKO As String
        Public SOKYUSHIHARAIGAKU As Integer
        Public SYOKOKYUDIFFERENCEMONTHRY As Integer
        Public SYOKOKYUDIFFERENCEYM As Short
        Public SANTEISTARTMONTH As Short
        Public OLDAVERAGE As Integer
        ''' <summary>
        ''' Blanks the four strings at their declared widths. Every Short and Integer, including
        ''' SHIKYUSUM, SHIKYUAVE and the rank differences, stays zero until it is set.
        ''' </summary>
        Friend Sub Initialize()
            BUKACODE = New String(" "c, 3)
            SYAINCODE = New String(" "c, 6)
            SYAINNAME = New String(" "c, 20)
            BIKO = New String(" "c, 12)
        End Sub
    End Structure

    ''' <summary>
    ''' Three single bytes followed by a 12-wide name, 15 in all by declared width.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure ESFREE01
        Public FREENO As Byte
        Public CODE As Byte
        Public DUMMY As Byte
        <VBFixedString(12)> Public NAME As String
        ''' <summary>
        ''' Only NAME needs blanking; the three byte fields already start at zero.
        ''' </summary>
        Friend Sub Initialize()
            NAME = New String(" "c, 12)
        End Sub
    End Structure

End Class
