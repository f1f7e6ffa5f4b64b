' Reads files of fixed-length binary records into arrays of structures with Visual Basic file I/O,
' then appends one tab-separated line per record to a Shift_JIS text file. Each PutCSV_ function
' calls its matching GetMasterData_ reader and returns False without touching the output when the
' reader finds no whole record. Otherwise it calls CreateCSVFolder so the target directory exists,
' then writes and closes the file itself. The private structures at the end describe further
' record layouts, and ToChristianEra turns a Japanese era year into a four-digit Western year
' through DateUtil.
Option Strict Off

Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyDataIkoSelectBusinessLogic
    Inherits BusinessLogicBase

#Region "新給与ファイル取得"

#Region "ESBKOZA"

    ''' <summary>
    ''' ESBKOZAのデータを取得します。
    ''' </summary>
    ''' <param name="DatPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetMasterData_ESBKOZA(ByVal DatPath As String) As ESBKOZA()

        ' The array starts with one element only so that Len(arr(0)) can measure the byte length
        ' of a single ESBKOZA record before the real size is known.
        Dim arrLength As Integer
        Dim filesize As Integer
        Dim iFileNo As Integer
        Dim arr() As ESBKOZA = {New ESBKOZA}

        Dim fi As New IO.FileInfo(DatPath)
        ' FileInfo.Length throws FileNotFoundException when the file does not exist, and the
        ' conversion to Integer throws OverflowException for a file larger than Integer.MaxValue
        ' bytes.
        filesize = CType(fi.Length, Integer)
        ' The \ operator divides as integers and drops a trailing partial record. For example,
        ' 1000 bytes with 100-byte records gives 10 elements.
        arrLength = filesize \ Len(arr(0))
        If arrLength < 1 Then
            ' An empty file, or one shorter than a single record, yields a zero-length array
            ' rather than Nothing, and callers test for this through Length.
            ReDim arr(-1)
            Return arr
        End If
        ReDim arr(arrLength - 1)

        ' Holding the array in a variable of type Array selects the FileGet overload that fills
        ' every element of the array in one call, starting at the first byte of the newly opened
        ' file.
        Dim arrtmp As Array = arr
        iFileNo = FreeFile()
        ' FreeFile supplies an unused file number. Binary mode reads the raw bytes laid out as the
        ' structure's fields declare them.
        FileOpen(iFileNo, DatPath, OpenMode.Binary)
        Try
            FileGet(iFileNo, arrtmp)
        Finally
            ' Closing in Finally releases the file number even when FileGet throws part way
            ' through the read.
            FileClose(iFileNo)
        End Try

        Return CType(arrtmp, ESBKOZA())

    End Function

    ''' <summary>
    ''' ESBKOZAのデータを取得しCSVを作成します。
    ''' </summary>
    ''' <param name="DatPath"></param>
    ''' <param name="CSVPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PutCSV_ESBKOZA(ByVal DatPath As String, ByVal CSVPath As String) As Boolean
        Dim arr() As ESBKOZA = Me.GetMasterData_ESBKOZA(DatPath)
        ' When there are no records the function returns False before CreateCSVFolder or the
        ' StreamWriter run, so no folder or output file is created.
        If IsNothing(arr) OrElse arr.Length <= 0 Then
            Return False
        End If

        Me.CreateCSVFolder(CSVPath)
        ' The True argument opens the file for appending, so each call adds lines after any
        ' existing content instead of replacing it. Every line is encoded as Shift_JIS.
        Dim sw As New IO.StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim sb As StringBuilder
        For i As Integer = 0 To arr.Length - 1
            sb = New StringBuilder
            Dim companyNum As String = ""
            ' A zero value leaves the last column empty. Any other value is divided with /
            ' (floating-point division), joined to ten zeros and cut to the rightmost ten
            ' characters. For example, 12340000 / 10000 = 1234 gives "0000001234".
            If arr(i).CAMPANYNUM <> 0 Then
                companyNum = Right("0000000000" & arr(i).CAMPANYNUM / 10000, 10)
            End If
            ' Every row begins with the same two literal columns. Columns are separated by tabs,
            ' not commas.
            sb.Append("Jalnorex00" & vbTab)
            sb.Append("-1" & vbTab) '環境ID
            ' The bank code is left-padded to seven characters. For example, 123 becomes
            ' "0000123". A longer value keeps only its last seven characters.
            sb.Append(Right("0000000" & arr(i).BANKCODE, 7) & vbTab)
            sb.Append(arr(i).YOKINKBN & vbTab)
            sb.Append(arr(i).KOZANUM & vbTab)
            ' The last column has no trailing tab, so each line carries exactly five tab
            ' separators.
            sb.Append(companyNum)
            sw.WriteLine(sb.ToString)
        Next
        sw.Close()

        Return True
    End Function

#End Region 'ESBKOZA

#Region "ESFREE01"

    ''' <summary>
    ''' ESFREE01のデータを取得します。
    ''' </summary>
    ''' <param name="DatPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetMasterData_ESFREE01(ByVal DatPath As String) As ESFREE01()

        Dim arrLength As Integer
        Dim filesize As Integer
        Dim iFileNo As Integer
        ' As in GetMasterData_ESBKOZA, the single starting element serves only to measure one
        ' ESFREE01 record with Len.
        Dim arr() As ESFREE01 = {New ESFREE01}

        Dim fi As New IO.FileInfo(DatPath)
        filesize = CType(fi.Length, Integer)
        ' Counts whole records as GetMasterData_ESBKOZA does.
        arrLength = filesize \ Len(arr(0))
        If arrLength < 1 Then
            ReDim arr(-1)
            Return arr
        End If
        ReDim arr(arrLength - 1)

        ' FileGet fills the whole array through its Array overload, and the Finally block releases
        ' the file number on any outcome.
        Dim arrtmp As Array = arr
        iFileNo = FreeFile()
        FileOpen(iFileNo, DatPath, OpenMode.Binary)
        Try
            FileGet(iFileNo, arrtmp)
        Finally
            FileClose(iFileNo)
        End Try

        Return CType(arrtmp, ESFREE01())

    End Function

    ''' <summary>
    ''' ESFREE01のデータを取得しCSVを作成します。
    ''' </summary>
    ''' <param name="DatPath"></param>
    ''' <param name="CSVPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PutCSV_ESFREE01(ByVal DatPath As String, ByVal CSVPath As String) As Boolean
        Dim arr() As ESFREE01 = Me.GetMasterData_ESFREE01(DatPath)
        ' An empty read returns False before anything is written.
        If IsNothing(arr) OrElse arr.Length <= 0 Then
            Return False
        End If

        Me.CreateCSVFolder(CSVPath)
        ' The output is opened in append mode with Shift_JIS, so rows from repeated calls
        ' accumulate in one file.
        Dim sw As New IO.StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim sb As StringBuilder
        For i As Integer = 0 To arr.Length - 1
            sb = New StringBuilder
            ' The row layout is the two fixed leading columns followed by FREENO, CODE and NAME,
            ' with no tab after NAME.
            sb.Append("Jalnorex00" & vbTab)
            sb.Append("-1" & vbTab) '環境ID
            sb.Append(arr(i).FREENO & vbTab)
            sb.Append(arr(i).CODE & vbTab)
            sb.Append(arr(i).NAME)
            sw.WriteLine(sb.ToString)
        Next
        sw.Close()

        Return True
    End Function

#End Region 'ESFREE01

#Region "基本情報ファイル(SANTEI2.DAT)"

    ''' <summary>
    ''' 基本情報ファイル(SANTEI2.DAT)データを取得します。
    ''' </summary>
    ''' <param name="DatPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetMasterData_SANTEI2(ByVal DatPath As String) As SANTEI2()

        Dim arrLength As Integer
        Dim filesize As Integer
        Dim iFileNo As Integer
        ' As in the other readers, the single starting element only gives Len a SANTEI2 record to
        ' measure.
        Dim arr() As SANTEI2 = {New SANTEI2}

        Dim fi As New IO.FileInfo(DatPath)
        filesize = CType(fi.Length, Integer)
        ' Counts whole records as GetMasterData_ESBKOZA does.
        arrLength = filesize \ Len(arr(0))
        If arrLength < 1 Then
            ReDim arr(-1)
            Return arr
        End If
        ReDim arr(arrLength - 1)

        ' FileGet reads every SANTEI2 record in one pass through the Array overload, and the
        ' Finally block releases the file number.
        Dim arrtmp As Array = arr
        iFileNo = FreeFile()
        FileOpen(iFileNo, DatPath, OpenMode.Binary)
        Try
            FileGet(iFileNo, arrtmp)
        Finally
            FileClose(iFileNo)
        End Try

        Return CType(arrtmp, SANTEI2())

    End Function

    ''' <summary>
    ''' 基本情報ファイル(SANTEI2.DAT)データを取得し、CSVファイル出力を行います。
    ''' </summary>
    ''' <param name="DatPath"></param>
    ''' <param name="CSVPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PutCSV_SANTEI2(ByVal DatPath As String, ByVal CSVPath As String) As Boolean
        Dim arr() As SANTEI2 = Me.GetMasterData_SANTEI2(DatPath)
        ' An empty read returns False before the folder is created or the output file is opened.
        If IsNothing(arr) OrElse arr.Length <= 0 Then
            Return False
        End If

        Me.CreateCSVFolder(CSVPath)
        ' Rows are appended in Shift_JIS, so converting several SANTEI2-type files to one path
        ' yields a single combined file.
        Dim sw As New IO.StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim sb As StringBuilder
        For i As Integer = 0 To arr.Length - 1
            sb = New StringBuilder
            sb.Append("Jalnorex00" & vbTab)
            sb.Append("-1" & vbTab)      ' 環境ID

            sb.Append(arr(i).SYAHOCODE & vbTab)
            sb.Append(arr(i).BUKACODE & vbTab)
            sb.Append(arr(i).SYAINCODE & vbTab)
            sb.Append(arr(i).SYAINNAME & vbTab)
            sb.Append(arr(i).BIRTHDAY_GENGO & vbTab)
            sb.Append(arr(i).BIRTHDAY_YMD & vbTab)

            sb.Append(arr(i).TYPE & vbTab) ' 区分
            ' Because * binds tighter than &, the product is computed before it is joined to the
            ' tab. For example, a stored 300 is written as 300000. The same applies to the three
            ' other *1000 columns.
            sb.Append(arr(i).JUZEN_KENPOSTANDARDMONTHRY * 1000 & vbTab)    ' 従前_健保標準報酬月額*1000
            sb.Append(arr(i).JUZEN_KOSEISTANDARDMONTHRY * 1000 & vbTab)    ' 従前_厚生年金標準報酬月額*1000
            sb.Append(arr(i).SHIHARAIBASICMONTH1 & vbTab)         ' 支払基礎日数1
            sb.Append(arr(i).SHIHARAIBASICMONTH2 & vbTab)         ' 支払基礎日数2
            sb.Append(arr(i).SHIHARAIBASICMONTH3 & vbTab)         ' 支払基礎日数3
            sb.Append(arr(i).SHIHARAIBASICDAYS1 & vbTab)          ' 支給要素日数1
            sb.Append(arr(i).SHIHARAIBASICDAYS2 & vbTab)          ' 支給要素日数2
            sb.Append(arr(i).SHIHARAIBASICDAYS3 & vbTab)          ' 支給要素日数3
            sb.Append(arr(i).SHIHARAIGAKU_KINSEN1 & vbTab)        ' 支払額_金銭1
            sb.Append(arr(i).SHIHARAIGAKU_KINSEN2 & vbTab)        ' 支払額_金銭2
            sb.Append(arr(i).SHIHARAIGAKU_KINSEN3 & vbTab)        ' 支払額_金銭3
            sb.Append(arr(i).SHIKYUGAKU_GENBUTSU1 & vbTab)        ' 支給額_現物1
            sb.Append(arr(i).SHIKYUGAKU_GENBUTSU2 & vbTab)        ' 支給額_現物2
            sb.Append(arr(i).SHIKYUGAKU_GENBUTSU3 & vbTab)        ' 支給額_現物3
            sb.Append(arr(i).SHIKYUSUM & vbTab)                   ' 支給額計
            sb.Append(arr(i).SHIKYUAVE & vbTab)                   ' 支給額平均
            sb.Append(arr(i).CORRECTIONAVE & vbTab)               ' 修正平均額
            sb.Append(arr(i).KETTEI_KENPOSTANDARDMONTHRY * 1000 & vbTab)    ' 決定_健保標準報酬月額*1000
            sb.Append(arr(i).KETTEI_KOSEISTANDARDMONTHRY * 1000 & vbTab)    ' 決定_厚生年金標準報酬月額*1000
            sb.Append(arr(i).TEKIYO_YM & vbTab) ' 適用年月
            sb.Append(arr(i).JUZEN_KENPORANK & vbTab)        ' 従前_健保等級
            sb.Append(arr(i).JUZEN_KOSEIRANK & vbTab)        ' 従前_厚生年金等級
            sb.Append(arr(i).KETTEI_KENPORANK & vbTab)       ' 決定_健保等級
            sb.Append(arr(i).KETTEI_KOSEIRANK & vbTab)       ' 決定_厚生年金等級
            sb.Append(arr(i).KENPORANKDIFFERENCE & vbTab)    ' 健保等級差
            sb.Append(arr(i).KOSEIRANKDIFFERENCE & vbTab)    ' 厚生年金等級差
            sb.Append(arr(i).KYUYOKBN & vbTab) ' 給与区分
            ' The flag is 0 only when the input path ends with "SANTEI2.DAT". EndsWith is
            ' case-sensitive here, so "santei2.dat" or any other file name gives 1. IIf evaluates
            ' both arguments and returns an Object, which CStr turns into text.
            sb.Append(CStr(IIf(DatPath.EndsWith("SANTEI2.DAT"), 0, 1)) & vbTab) ' 区分フラグ
            sb.Append(arr(i).BIKO & vbTab)                   ' 備考
            sb.Append(arr(i).SOKYUSHIHARAIGAKU & vbTab)      ' 遡及支払総額
            sb.Append(arr(i).SYOKOKYUDIFFERENCEMONTHRY & vbTab)  ' 昇降給差額
            sb.Append(arr(i).SYOKOKYUDIFFERENCEYM & vbTab)   ' 昇降給差月
            sb.Append(arr(i).SANTEISTARTMONTH & vbTab)       ' 算定開始月
            ' OLDAVERAGE is the final column, so it has no trailing tab.
            sb.Append(CStr(arr(i).OLDAVERAGE))               ' 旧平均
            sw.WriteLine(sb.ToString)
        Next
        ' The writer is closed once, after every record has been written.
        sw.Close()

        Return True
    End Function

#End Region '基本情報ファイル(SANTEI2.DAT)

#Region "マスタ作成CSVファイル出力"

    ''' <summary>
    ''' マスタ作成CSVファイル出力
    ''' </summary>
    ''' <param name="CSVPath"></param>
    ''' <remarks></remarks>
    Private Sub CreateCSVFolder(ByVal CSVPath As String)
        ' FileInfo.DirectoryName resolves a relative CSVPath against the current directory.
        ' CreateDirectory also builds any missing parent directories.
        Dim fi As New System.IO.FileInfo(CSVPath)
        If Not System.IO.Directory.Exists(fi.DirectoryName) Then
            Call System.IO.Directory.CreateDirectory(fi.DirectoryName)
        End If
    End Sub

    ''' <summary>
    ''' 和暦西暦変換
    ''' </summary>
    ''' <param name="Year"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Private Function ToChristianEra(ByVal Year As String) As String
        Dim day As String
        Dim range As DateUtil.ValueRange
        ' Integer.Parse throws for text that is empty or not a whole number.
        Dim target As Integer = Integer.Parse(Year)
        Dim util As New DateUtil

        Dim r As DateUtil.ValueRange = util.GetYearRange("平成")
        ' 平成
        If (target >= r.Min And target <= r.Max) Then
            Dim m As DateUtil.ValueRange = util.GetMonthRange("平成", target)
            ' The date is built from the first valid month of that era year and the first valid
            ' day of that month. Only the year is kept, so any valid day in that year would give
            ' the same "yyyy" result.
            range = util.GetDayRange("平成", target, m.Min)
            day = util.ToChristianEra(DateUtil.EraNumber.Heisei, target, m.Min, range.Min).ToString("yyyy")
        Else
            ' 昭和
            Dim m As DateUtil.ValueRange = util.GetMonthRange("昭和", target)
            ' The 昭和 branch uses the same first-month, first-day construction, with the 昭和 era
            ' number.
            range = util.GetDayRange("昭和", target, m.Min)
            day = util.ToChristianEra(DateUtil.EraNumber.Showa, target, m.Min, range.Min).ToString("yyyy")
        End If
        Return day
    End Function

#End Region 'マスタ作成CSVファイル出力


#End Region '新給与ファイル取得

#Region "構造体"

    ''' <summary>
    ''' ESCNAME2 describes a fixed-length record layout for binary file I/O. Field order and each
    ''' VBFixedString width set every byte offset, so inserting, removing or resizing any field,
    ''' DAMY ones included, moves every later field.
    ''' </summary>
    Private Structure ESCNAME2
        Public KCODE As Short
        <VBFixedString(6)> Public DAMY0 As String
        <VBFixedString(40)> Public KNAME As String
        <VBFixedString(6)> Public DAMY1 As String
        <VBFixedString(26)> Public ADRESS1 As String
        <VBFixedString(26)> Public ADRESS2 As String
        Public YEAR As Byte
        Public ZANHF As Integer
        Public ZANHS As Integer
        Public ZANKF As Integer
        Public ZANKS As Integer
        <VBFixedString(8)> Public DAMY2 As String
        Public HASUBAN As Byte
        Public KENKOKU As Byte
        Public KOUSEIKU As Byte
        Public KIN As Long
        Public BAN As Byte
        Public KEKKIN As Integer
        Public FUSYURO As Integer
        <VBFixedString(3)> Public T_1 As String
        <VBFixedString(4)> Public T_2 As String
        Public SYOYOKIKAN As Short
        <VBFixedString(6)> Public DAMY3 As String
        <VBFixedString(26)> Public FURIGANA As String
        Public GETUKYU As Integer
        Public NITIKYU As Integer
        Public ZIKYU As Integer
        Public NKYUSYA As Integer
        Public FGETUKYU As Integer
        Public FNITIKYU As Integer
        Public FZIKYU As Integer
        Public ZAN As Short
        Public FU As Short
        <VBFixedString(16)> Public DAMY4 As String
        ''' <summary>
        ''' VBFixedArray(5) means indices 0 through 5, so the layout holds six Short values.
        ''' </summary>
        <VBFixedArray(5)> Public KEISANHASU() As Short
        <VBFixedString(4)> Public DAMY5 As String
        <VBFixedString(20)> Public SAN_JIGYOMEI As String
        <VBFixedString(12)> Public SAN_TEL As String
        <VBFixedString(10)> Public SAN_KENHOKIGO As String
        <VBFixedString(10)> Public SAN_NENKINBANGO As String
        Public SAN_YOKHARAI As Byte
        Public SAN_KIKINKANYU As Byte
        Public SAN_JIKYUJIKAN As Integer
        Public SAN_JIKYUDAY As Short
        Public SAN_GAITEATE As Integer
        Public SAN_GENTEATE As Integer
        Public SAN_KAISITUKI As Short
        Public SAN_SYOKYUTUKI As Short
        Public SAN_KOSINDAY As Integer
        <VBFixedString(10)> Public SAN_KENHOKIGO2 As String
        <VBFixedString(10)> Public SAN_NENKINBANGO2 As String
        <VBFixedString(32)> Public DAMY6 As String
        <VBFixedString(10)> Public FREEMIDASHI1 As String
        <VBFixedString(10)> Public FREEMIDASHI2 As String
        <VBFixedString(10)> Public FREEMIDASHI3 As String
        <VBFixedString(10)> Public FREEMIDASHI4 As String
        <VBFixedString(10)> Public FREEMIDASHI5 As String
        <VBFixedString(70)> Public DAMY7 As String
        Public YUKYU_KURIKOSI As Short
        Public SANTEI_GEHEN_F As Short
        Public SANTEI_KOSIN_F As Short
        Public RINJI_F As Short
        <VBFixedString(8)> Public ZANNAME1 As String
        <VBFixedString(8)> Public ZANNAME2 As String
        <VBFixedString(8)> Public ZANNAME3 As String
        <VBFixedString(8)> Public ZANNAME4 As String
        <VBFixedString(50)> Public COMMENT1 As String
        <VBFixedString(50)> Public COMMENT2 As String
        <VBFixedString(50)> Public COMMENT3 As String
        <VBFixedString(50)> Public COMMENT4 As String
        <VBFixedString(50)> Public COMMENT5 As String
        Public HASUKIN As Long
        Public YUKYU_KOSINYM As Short
        Public YUKYU_GENDO As Short
        Public YUKYU_KOSINMM As Short
        Public YUKYU_MINUSKU As Short
        Public YUKYU_FUYOKU As Short
        Public YUKYU_KASAN As Short
        Public YUKYU_F As Short

        ''' <summary>
        ''' In a new structure the string fields are Nothing. Initialize gives each fixed string
        ''' exactly its declared width in spaces, and numeric fields stay at zero.
        ''' </summary>
        Friend Sub Initialize()
            DAMY0 = New String(" "c, 6)
            KNAME = New String(" "c, 40)
            DAMY1 = New String(" "c, 6)
            ADRESS1 = New String(" "c, 26)
            ADRESS2 = New String(" "c, 26)
            DAMY2 = New String(" "c, 8)
            T_1 = New String(" "c, 3)
            T_2 = New String(" "c, 4)
            DAMY3 = New String(" "c, 6)
            FURIGANA = New String(" "c, 26)
            DAMY4 = New String(" "c, 16)
            ' ReDim KEISANHASU(5) creates six elements, indices 0 through 5, to match the
            ' VBFixedArray(5) bound.
            ReDim KEISANHASU(5)
            DAMY5 = New String(" "c, 4)
            SAN_JIGYOMEI = New String(" "c, 20)
            SAN_TEL = New String(" "c, 12)
            SAN_KENHOKIGO = New String(" "c, 10)
            SAN_NENKINBANGO = New String(" "c, 10)
            SAN_KENHOKIGO2 = New String(" "c, 10)
            SAN_NENKINBANGO2 = New String(" "c, 10)
            DAMY6 = New String(" "c, 32)
            FREEMIDASHI1 = New String(" "c, 10)
            FREEMIDASHI2 = New String(" "c, 10)
            FREEMIDASHI3 = New String(" "c, 10)
            FREEMIDASHI4 = New String(" "c, 10)
            FREEMIDASHI5 = New String(" "c, 10)
            DAMY7 = New String(" "c, 70)
            ZANNAME1 = New String(" "c, 8)
            ZANNAME2 = New String(" "c, 8)
            ZANNAME3 = New String(" "c, 8)
            ZANNAME4 = New String(" "c, 8)
            COMMENT1 = New String(" "c, 50)
            COMMENT2 = New String(" "c, 50)
            COMMENT3 = New String(" "c, 50)
            COMMENT4 = New String(" "c, 50)
            COMMENT5 = New String(" "c, 50)
        End Sub
    End Structure

    ''' <summary>
    ''' ESVMAST consists only of fixed strings, 3 + 20 + 41 = 64 characters per record.
    ''' </summary>
    Private Structure ESVMAST
        <VBFixedString(3)> Public CODE As String
        <VBFixedString(20)> Public NAME As String
        <VBFixedString(41)> Public DAMI As String

        ''' <summary>
        ''' Each string is padded to its declared width so that every field has the size given by
        ''' its VBFixedString attribute.
        ''' </summary>
        Friend Sub Initialize()
            CODE = New String(" "c, 3)
            NAME = New String(" "c, 20)
            DAMI = New String(" "c, 41)
        End Sub
    End Structure

    ''' <summary>
    ''' ESYAMAST begins with an Integer CODE followed only by fixed-width strings. Initialize pads
    ''' the strings and leaves CODE at zero.
    ''' </summary>
    Private Structure ESYAMAST
        Public CODE As Integer
        <VBFixedString(30)> Public YAKUSYO As String
        <VBFixedString(15)> Public FURIGANA As String
        <VBFixedString(15)> Public DAMY1 As String
        <VBFixedString(3)> Public T1 As String
        <VBFixedString(4)> Public T2 As String
        <VBFixedString(24)> Public ADRESS1 As String
        <VBFixedString(24)> Public ADRESS2 As String
        <VBFixedString(6)> Public TEL1 As String
        <VBFixedString(4)> Public TEL2 As String
        <VBFixedString(4)> Public TEL3 As String
        <VBFixedString(16)> Public KANYUSHA As String
        <VBFixedString(14)> Public KOUZANO As String
        <VBFixedString(18)> Public SITEINO As String
        <VBFixedString(73)> Public DAMY2 As String

        ''' <summary>
        ''' The space counts repeat the VBFixedString widths above one for one. Changing a width
        ''' means changing both places.
        ''' </summary>
        Friend Sub Initialize()
            YAKUSYO = New String(" "c, 30)
            FURIGANA = New String(" "c, 15)
            DAMY1 = New String(" "c, 15)
            T1 = New String(" "c, 3)
            T2 = New String(" "c, 4)
            ADRESS1 = New String(" "c, 24)
            ADRESS2 = New String(" "c, 24)
            TEL1 = New String(" "c, 6)
            TEL2 = New String(" "c, 4)
            TEL3 = New String(" "c, 4)
            KANYUSHA = New String(" "c, 16)
            KOUZANO = New String(" "c, 14)
            SITEINO = New String(" "c, 18)
            DAMY2 = New String(" "c, 73)
        End Sub
    End Structure

    ''' <summary>
    ''' ESIMAST puts two Short fields between the NAME string and the DAMY1 string, so the numeric
    ''' fields sit at a fixed offset after 23 characters of text.
    ''' </summary>
    Private Structure ESIMAST
        <VBFixedString(3)> Public CODE As String
        <VBFixedString(20)> Public NAME As String
        Public ZANGYOKBN As Short
        Public FUSYUROKBN As Short
        <VBFixedString(5)> Public DAMY1 As String

        ''' <summary>
        ''' Only the three strings are padded. ZANGYOKBN and FUSYUROKBN keep their default of zero.
        ''' </summary>
        Friend Sub Initialize()
            CODE = New String(" "c, 3)
            NAME = New String(" "c, 20)
            DAMY1 = New String(" "c, 5)
        End Sub
    End Structure

#End Region '構造体

End Class
