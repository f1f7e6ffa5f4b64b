' Converts binary master-table records into tab-separated text lines that are appended to a
' Shift_JIS file, one line per record. Each PutCSV function gets its records from a GetMasterData
' function and returns False when there are none. Otherwise it calls CreateCSVFolder and writes
' each record as a fixed "Jalnorex00" and "-1" prefix followed by the record's fields, with filler
' fields blanked. GetMasterData_ESSTITBL2 works out how many records the file holds from its byte
' size and reads all of them in a single FileGet. PutCSV_ESKTITBL2 also copies every record's sign
' fields into the class arrays TeateBuai and KojoBuai, so once it returns those arrays hold the
' last record's values.
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess.Constants
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient
Imports Framework.DataAccess
Imports System.Text
Imports System.IO

Imports System.Collections.ObjectModel, System.Collections.Generic


Partial Public Class NkyDataIkoSelectBusinessLogic
    Inherits BusinessLogicBase

#Region "メンバ定数"

#End Region

#Region "マスターデータCSV化"

    '会社間割増項目テーブル変換(CSV)
    Private Function PutCSV_ESKTITBL2(ByVal DatPath As String, ByVal CSVPath As String) As Boolean

        ' Records come from GetMasterData_ESKTITBL2; the output follows that array's order, one
        ' line per element.
        Dim KaisyaRecordAll() As ESKTITBL2
        Dim KaisyaRecord As ESKTITBL2
        KaisyaRecordAll = GetMasterData_ESKTITBL2(DatPath)

        ' Both Nothing and an empty array count as no data. No folder is created and no file is
        ' opened in that case, so the output path is left untouched.
        If KaisyaRecordAll Is Nothing OrElse KaisyaRecordAll.Length <= 0 Then
            ''レコード件数が0件の場合
            Return False
        End If

        ' The folder step comes before the writer is constructed, because StreamWriter opens the
        ' path at once.
        CreateCSVFolder(CSVPath)

        ' The second argument True opens in append mode. Running this twice against the same path
        ' adds a second set of lines instead of replacing the first. The file is written in
        ' Shift_JIS, so text that cannot be encoded there will not round-trip.
        Dim sw As StreamWriter = New StreamWriter(CSVPath, True, Encoding.GetEncoding("Shift_JIS"))

        Dim sb As StringBuilder

        ' A new StringBuilder is made for each record, so no text from one record's line carries
        ' into the next.
        For i As Integer = 0 To KaisyaRecordAll.Length - 1

            sb = New StringBuilder

            KaisyaRecord = KaisyaRecordAll(i)

            ' The three filler fields are overwritten with runs of 8, 39 and 36 spaces before they
            ' are appended. The line therefore carries blanks of those exact widths whatever bytes
            ' were read from the file.
            KaisyaRecord.DAMY1 = New String(" "c, 8)
            KaisyaRecord.DAMY2 = New String(" "c, 39)
            KaisyaRecord.DAMY3 = New String(" "c, 36)

            ' CSVとして出力
            sb.Append("Jalnorex00" & vbTab)
            ' Every line starts with the same two constant columns, "Jalnorex00" and "-1", before
            ' any record data.
            sb.Append("-1" & vbTab)
            '手当項目
            sb.Append(KaisyaRecord.TEATE_MIDASHI1 + vbTab)
            ' The allowance block is 17 groups of four columns in a fixed order: MIDASHI, KOHEN,
            ' HUGO, KAKU. Any consumer that reads columns by position depends on this order. A
            ' group inserted or dropped shifts every later column, including the deduction block.
            sb.Append(KaisyaRecord.TEATE_KOHEN1 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO1 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU1 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI2 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN2 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO2 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU2 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI3 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN3 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO3 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU3 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI4 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN4 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO4 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU4 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI5 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN5 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO5 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU5 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI6 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN6 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO6 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU6 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI7 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN7 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO7 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU7 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI8 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN8 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO8 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU8 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI9 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN9 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO9 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU9 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI10 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN10 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO10 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU10 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI11 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN11 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO11 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU11 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI12 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN12 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO12 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU12 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI13 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN13 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO13 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU13 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI14 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN14 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO14 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU14 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI15 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN15 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO15 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU15 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI16 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN16 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO16 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU16 & vbTab)

            sb.Append(KaisyaRecord.TEATE_MIDASHI17 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOHEN17 & vbTab)
            sb.Append(KaisyaRecord.TEATE_HUGO17 & vbTab)
            sb.Append(KaisyaRecord.TEATE_KAKU17 & vbTab)

            '控除項目
            sb.Append(KaisyaRecord.KOJO_MIDASHI1 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN1 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO1 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU1 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI2 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN2 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO2 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU2 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI3 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN3 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO3 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU3 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI4 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN4 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO4 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU4 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI5 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN5 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO5 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU5 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI6 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN6 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO6 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU6 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI7 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN7 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO7 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU7 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI8 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN8 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO8 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU8 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI9 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN9 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO9 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU9 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI10 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN10 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO10 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU10 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI11 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN11 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO11 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU11 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI12 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN12 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO12 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU12 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI13 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN13 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO13 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU13 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI14 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN14 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO14 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU14 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI15 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN15 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO15 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU15 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI16 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN16 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO16 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU16 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI17 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN17 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO17 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU17 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI18 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN18 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO18 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU18 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI19 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN19 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO19 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU19 & vbTab)

            sb.Append(KaisyaRecord.KOJO_MIDASHI20 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOHEN20 & vbTab)
            sb.Append(KaisyaRecord.KOJO_HUGO20 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KAKU20 & vbTab)

            ' The first filler column sits between the 20 deduction groups and the 17 ZANGYOKBN
            ' flags. With the two prefix columns, 68 allowance columns and 80 deduction columns
            ' before it, it is column 151 of the line.
            sb.Append(KaisyaRecord.DAMY1 & vbTab)

            ' The 17 ZANGYOKBN values line up one-to-one with the 17 allowance groups above,
            ' numbered 1 to 17.
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN1 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN2 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN3 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN4 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN5 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN6 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN7 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN8 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN9 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN10 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN11 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN12 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN13 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN14 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN15 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN16 & vbTab)
            sb.Append(KaisyaRecord.TEATE_ZANGYOKBN17 & vbTab)

            ' The 17 KOYOKBN values follow directly, also numbered 1 to 17.
            sb.Append(KaisyaRecord.KOYOKBN1 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN2 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN3 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN4 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN5 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN6 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN7 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN8 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN9 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN10 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN11 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN12 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN13 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN14 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN15 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN16 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN17 & vbTab)

            sb.Append(KaisyaRecord.DAMY2 & vbTab)
            ' The last column has no trailing tab, so the line ends cleanly before WriteLine adds
            ' the newline. Counting columns, the line has 2 + 68 + 80 + 1 + 17 + 17 + 2 = 187
            ' fields.
            sb.Append(KaisyaRecord.DAMY3)

            ' Each record's HUGO values are copied into TeateBuai at indexes 0 to 16. The array
            ' must have at least 17 slots. Each record overwrites the previous one's values, so
            ' only the last record's signs remain after the loop.
            TeateBuai(0) = KaisyaRecord.TEATE_HUGO1
            TeateBuai(1) = KaisyaRecord.TEATE_HUGO2
            TeateBuai(2) = KaisyaRecord.TEATE_HUGO3
            TeateBuai(3) = KaisyaRecord.TEATE_HUGO4
            TeateBuai(4) = KaisyaRecord.TEATE_HUGO5
            TeateBuai(5) = KaisyaRecord.TEATE_HUGO6
            TeateBuai(6) = KaisyaRecord.TEATE_HUGO7
            TeateBuai(7) = KaisyaRecord.TEATE_HUGO8
            TeateBuai(8) = KaisyaRecord.TEATE_HUGO9
            TeateBuai(9) = KaisyaRecord.TEATE_HUGO10
            TeateBuai(10) = KaisyaRecord.TEATE_HUGO11
            TeateBuai(11) = KaisyaRecord.TEATE_HUGO12
            TeateBuai(12) = KaisyaRecord.TEATE_HUGO13
            TeateBuai(13) = KaisyaRecord.TEATE_HUGO14
            TeateBuai(14) = KaisyaRecord.TEATE_HUGO15
            TeateBuai(15) = KaisyaRecord.TEATE_HUGO16
            TeateBuai(16) = KaisyaRecord.TEATE_HUGO17
            ' The deduction signs go the same way into KojoBuai at indexes 0 to 19, so that array
            ' needs at least 20 slots.
            KojoBuai(0) = KaisyaRecord.KOJO_HUGO1
            KojoBuai(1) = KaisyaRecord.KOJO_HUGO2
            KojoBuai(2) = KaisyaRecord.KOJO_HUGO3
            KojoBuai(3) = KaisyaRecord.KOJO_HUGO4
            KojoBuai(4) = KaisyaRecord.KOJO_HUGO5
            KojoBuai(5) = KaisyaRecord.KOJO_HUGO6
            KojoBuai(6) = KaisyaRecord.KOJO_HUGO7
            KojoBuai(7) = KaisyaRecord.KOJO_HUGO8
            KojoBuai(8) = KaisyaRecord.KOJO_HUGO9
            KojoBuai(9) = KaisyaRecord.KOJO_HUGO10
            KojoBuai(10) = KaisyaRecord.KOJO_HUGO11
            KojoBuai(11) = KaisyaRecord.KOJO_HUGO12
            KojoBuai(12) = KaisyaRecord.KOJO_HUGO13
            KojoBuai(13) = KaisyaRecord.KOJO_HUGO14
            KojoBuai(14) = KaisyaRecord.KOJO_HUGO15
            KojoBuai(15) = KaisyaRecord.KOJO_HUGO16
            KojoBuai(16) = KaisyaRecord.KOJO_HUGO17
            KojoBuai(17) = KaisyaRecord.KOJO_HUGO18
            KojoBuai(18) = KaisyaRecord.KOJO_HUGO19
            KojoBuai(19) = KaisyaRecord.KOJO_HUGO20

            ' The line is written only after the HUGO values have been copied. If the array copy
            ' fails, this record's line is never written.
            sw.WriteLine(sb.ToString)

        Next

        ' The writer is closed after the last record to flush the buffered text. True means at
        ' least one line was written.
        sw.Close()
        Return True

    End Function

    '給与締日テーブル変換(CSV)
    Private Function GetMasterData_ESSTITBL2(ByVal DatPath As String) As ESSTITBL2()

        ' A one-element array is created so that Len has an instance to measure. Len gives the
        ' record's byte size as FileGet lays it out in a binary file.
        Dim ESSTITBL2Alls() As ESSTITBL2 = New ESSTITBL2() {New ESSTITBL2}
        Dim iRecordLength As Integer
        Dim iRecordCount As Integer

        ' FileInfo reads the file's current size. CInt requires that size to fit in an Integer, or
        ' the conversion throws OverflowException.
        Dim fi As FileInfo = New FileInfo(DatPath)

        ''レコード長
        iRecordLength = CInt(fi.Length)
        ''レコード件数
        iRecordCount = iRecordLength \ Len(ESSTITBL2Alls(0))

        ' A file shorter than one record gives zero records. An empty array is returned, and
        ' the caller then returns False.
        If iRecordCount < 1 Then
            ' This zero-length array, not Nothing, is what the caller tests with Length <= 0.
            ESSTITBL2Alls = New ESSTITBL2() {}
            ''レコード件数が0件の場合、処理終了
            Return ESSTITBL2Alls
        End If

        ''レコード件数分、変数の要素数を増やす
        ReDim ESSTITBL2Alls(iRecordCount - 1)
        ''レコードすべてを取得（関数GetはArrayの場合、すべてのデータが取得される）

        Dim ESSTITBL2Alls2 As Array = ESSTITBL2Alls

        ' FreeFile returns a file number not currently in use by the VB file functions. That
        ' number ties FileOpen, FileGet and FileClose to the same open file.
        Dim nfilenum As Integer

        ' 排他制御用ファイルオープン
        nfilenum = FreeFile()
        ' Binary mode lets FileGet read raw fixed-length records from byte position 1. Integer
        ' division above drops any trailing bytes shorter than a full record. For example, with a
        ' 100-byte record and a 350-byte file, the count is 3 and the last 50 bytes are never
        ' read.
        FileOpen(nfilenum, DatPath, OpenMode.Binary)

        ' レコードをすべて読み込む
        Try
            ' The array passed here was sized to the record count by ReDim. FileGet fills all of
            ' those elements in one call, starting at the beginning of the file.
            FileGet(nfilenum, ESSTITBL2Alls2)
        Finally
            ' 排他制御用ファイルクローズ
            FileClose(nfilenum)
        End Try

        ''通常の構造体から産出
        ESSTITBL2Alls = CType(ESSTITBL2Alls2, ESSTITBL2())

        ' The array that FileGet filled is cast back to its typed form and returned with exactly
        ' iRecordCount elements.
        Return ESSTITBL2Alls


    End Function

    '会社間割増項目テーブル変換(CSV)
    Private Function PutCSV_ESSTITBL2(ByVal DatPath As String, ByVal CSVPath As String) As Boolean

        Dim KaisyaRecordAll() As ESSTITBL2
        Dim KaisyaRecord As ESSTITBL2
        ' Records come from the loader above, so their count depends on the file size and the
        ' structure length.
        KaisyaRecordAll = GetMasterData_ESSTITBL2(DatPath)

        ' An empty result, including a file shorter than one record, returns False before any
        ' folder or file work.
        If KaisyaRecordAll Is Nothing OrElse KaisyaRecordAll.Length <= 0 Then
            ''レコード件数が0件の場合
            Return False
        End If

        ' As in PutCSV_ESKTITBL2, the folder step runs before the writer opens the path.
        CreateCSVFolder(CSVPath)

        ' The file is opened in append mode with Shift_JIS encoding, so repeated runs add to an
        ' existing file.
        Dim sw As StreamWriter = New StreamWriter(CSVPath, True, Encoding.GetEncoding("Shift_JIS"))

        Dim sb As StringBuilder

        ' There is one output line per record, in file order.
        For i As Integer = 0 To KaisyaRecordAll.Length - 1
            sb = New StringBuilder

            KaisyaRecord = KaisyaRecordAll(i)

            ' The two filler fields become 16 and 45 spaces, so their columns always have those
            ' widths.
            KaisyaRecord.DAMY1 = New String(" "c, 16)
            KaisyaRecord.DAMY2 = New String(" "c, 45)

            ' CSVとして出力
            sb.Append("Jalnorex00" & vbTab)
            ' The same constant prefix columns as in the ESKTITBL2 output keep the first two
            ' columns identical across both kinds of file.
            sb.Append("-1" & vbTab)
            '手当項目
            sb.Append(KaisyaRecord.TEATE_KOMOKUNAME1 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOMOKUNAME2 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOMOKUNAME3 + vbTab)
            sb.Append(KaisyaRecord.TEATE_KOMOKUNAME4 + vbTab)
            ' The filler column separates the four allowance names from the four deduction names.
            ' It is the seventh column, counting the two prefix columns.
            sb.Append(KaisyaRecord.DAMY1 & vbTab)
            sb.Append(KaisyaRecord.KOJO_KOMOKUNAME1 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOMOKUNAME2 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOMOKUNAME3 + vbTab)
            sb.Append(KaisyaRecord.KOJO_KOMOKUNAME4 + vbTab)

            ' Four KOYOKBN values follow the names. This function leaves TeateBuai and KojoBuai
            ' untouched.
            sb.Append(KaisyaRecord.KOYOKBN1 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN2 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN3 & vbTab)
            sb.Append(KaisyaRecord.KOYOKBN4 & vbTab)

            ' The last filler column has no trailing tab, so each line has 2 + 4 + 1 + 4 + 4 + 1 =
            ' 16 fields.
            sb.Append(KaisyaRecord.DAMY2)


            sw.WriteLine(sb.ToString)

        Next

        ' Closing flushes the buffered lines to the file. The function returns True only after
        ' every record has been written.
        sw.Close()
        Return True

    End Function
#End Region

End Class
