' Turns fixed-length binary master files into tab-separated text rows appended to a Shift_JIS
' file. Each reader sizes a record array from the file length divided by the record size, then
' fills it with a single binary FileGet. Each writer takes that array and returns False if it is
' empty, makes sure the output folder exists, and appends one line per record. Every line starts
' with the constant columns "Jalnorex00" and "-1". The writers open in append mode, so calling one
' twice on the same path adds the rows again.
Imports System.IO
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.BusinessLogic

Partial Public Class NkyDataIkoSelectBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' CSV出力(らーく)
    ''' </summary>
    ''' <param name="DatPath"></param>
    ''' <param name="CSVPath"></param>
    ''' <param name="IsPayThisMonth"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PutCSV_ESCNAME2(ByVal DatPath As String, ByVal CSVPath As String, ByVal IsPayThisMonth As Boolean) As Boolean

        '個人マスタ
        Dim EMPs As ESCNAME2() = GetMasterData_ESCNAME2(DatPath)
        ' The Nothing test also covers a reader that returns Nothing. In either case nothing is
        ' created or written and the caller gets False.
        If EMPs Is Nothing OrElse EMPs.Length <= 0 Then
            Return False
        End If

        Call CreateCSVFolder(CSVPath)

        ' The second argument True opens in append mode: rows go after any existing content and
        ' the file is never truncated.
        Dim sw As New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim sb As StringBuilder
        Dim fi As FileInfo
        Dim shiteiku As String
        fi = New FileInfo(DatPath)
        shiteiku = Right(fi.DirectoryName, 2)
        For ms As Integer = 0 To EMPs.Length - 1
            sb = New StringBuilder

            ' The filler fields are overwritten with spaces of fixed widths, so their columns come
            ' out blank whatever bytes the file held. The widths are 6, 8, 6, 16, 4, 32 and 70.
            EMPs(ms).DAMY1 = New String(" "c, 6)
            EMPs(ms).DAMY2 = New String(" "c, 8)
            EMPs(ms).DAMY3 = New String(" "c, 6)
            EMPs(ms).DAMY4 = New String(" "c, 16)
            EMPs(ms).DAMY5 = New String(" "c, 4)
            EMPs(ms).DAMY6 = New String(" "c, 32)
            EMPs(ms).DAMY7 = New String(" "c, 70)

            sb.Append("Jalnorex" & "00" & vbTab)         '法人連番
            sb.Append("-1" & vbTab)                     '画面区分
            ' Left-pads the code with zeros and keeps its last five characters. "42" becomes
            ' "0000042" and then "00042". A code longer than five characters loses its leading
            ' characters.
            sb.Append(Right("00000" & EMPs(ms).KCODE, 5) & vbTab)
            sb.Append(EMPs(ms).DAMY0 & vbTab)
            sb.Append(EMPs(ms).KNAME & vbTab)
            sb.Append(EMPs(ms).DAMY1 & vbTab)
            sb.Append(EMPs(ms).ADRESS1 & vbTab)
            sb.Append(EMPs(ms).ADRESS2 & vbTab)
            sb.Append(EMPs(ms).YEAR & vbTab)
            sb.Append(EMPs(ms).ZANHF & vbTab)
            sb.Append(EMPs(ms).ZANHS & vbTab)
            sb.Append(EMPs(ms).ZANKF & vbTab)
            sb.Append(EMPs(ms).ZANKS & vbTab)
            sb.Append(EMPs(ms).DAMY2 & vbTab)
            sb.Append(EMPs(ms).HASUBAN & vbTab)
            ' The caller's flag, not the record, decides this column: "1" when True, "0"
            ' otherwise.
            If IsPayThisMonth Then
                sb.Append("1" & vbTab)
            Else
                sb.Append("0" & vbTab)
            End If
            sb.Append(EMPs(ms).KOUSEIKU & vbTab)
            sb.Append(EMPs(ms).KIN & vbTab)
            sb.Append(EMPs(ms).BAN & vbTab)
            sb.Append(EMPs(ms).KEKKIN & vbTab)
            sb.Append(EMPs(ms).FUSYURO & vbTab)
            sb.Append(EMPs(ms).T_1 & vbTab)
            sb.Append(EMPs(ms).T_2 & vbTab)
            sb.Append(EMPs(ms).SYOYOKIKAN & vbTab)
            sb.Append(EMPs(ms).DAMY3 & vbTab)
            sb.Append(EMPs(ms).FURIGANA & vbTab)
            ' VB's "/" is floating-point division, so these seven amounts are written scaled down
            ' by 100. A stored 123456 comes out as 1234.56, and 100 comes out as 1.
            sb.Append(EMPs(ms).GETUKYU / 100 & vbTab)
            sb.Append(EMPs(ms).NITIKYU / 100 & vbTab)
            sb.Append(EMPs(ms).ZIKYU / 100 & vbTab)
            sb.Append(EMPs(ms).NKYUSYA / 100 & vbTab)
            sb.Append(EMPs(ms).FGETUKYU / 100 & vbTab)
            sb.Append(EMPs(ms).FNITIKYU / 100 & vbTab)
            sb.Append(EMPs(ms).FZIKYU / 100 & vbTab)
            sb.Append(EMPs(ms).ZAN & vbTab)
            sb.Append(EMPs(ms).DAMY4 & vbTab)
            ' Writes KEISANHASU entries 0 through 5 as six separate columns, so the array must
            ' hold at least six elements.
            For kh As Integer = 0 To 5
                sb.Append(EMPs(ms).KEISANHASU(kh) & vbTab)
            Next
            sb.Append(EMPs(ms).DAMY5 & vbTab)

            sb.Append(EMPs(ms).SAN_JIGYOMEI & vbTab)
            sb.Append(EMPs(ms).SAN_TEL & vbTab)
            sb.Append(EMPs(ms).SAN_KENHOKIGO & vbTab)
            sb.Append(EMPs(ms).SAN_NENKINBANGO & vbTab)
            sb.Append(EMPs(ms).SAN_YOKHARAI & vbTab)
            sb.Append(EMPs(ms).SAN_KIKINKANYU & vbTab)
            sb.Append(EMPs(ms).SAN_JIKYUJIKAN & vbTab)
            sb.Append(EMPs(ms).SAN_JIKYUDAY & vbTab)
            sb.Append(EMPs(ms).SAN_GAITEATE & vbTab)
            sb.Append(EMPs(ms).SAN_GENTEATE & vbTab)
            sb.Append(EMPs(ms).SAN_KAISITUKI & vbTab)
            sb.Append(EMPs(ms).SAN_SYOKYUTUKI & vbTab)
            sb.Append(EMPs(ms).SAN_KOSINDAY & vbTab)
            sb.Append(EMPs(ms).SAN_KENHOKIGO2 & vbTab)
            sb.Append(EMPs(ms).SAN_NENKINBANGO2 & vbTab)
            sb.Append(EMPs(ms).DAMY6 & vbTab)
            sb.Append(EMPs(ms).FREEMIDASHI1 & vbTab)
            sb.Append(EMPs(ms).FREEMIDASHI2 & vbTab)
            sb.Append(EMPs(ms).FREEMIDASHI3 & vbTab)
            sb.Append(EMPs(ms).FREEMIDASHI4 & vbTab)
            sb.Append(EMPs(ms).FREEMIDASHI5 & vbTab)
            sb.Append(EMPs(ms).DAMY7 & vbTab)
            sb.Append(EMPs(ms).YUKYU_KURIKOSI & vbTab)
            sb.Append(EMPs(ms).SANTEI_GEHEN_F & vbTab)
            sb.Append(EMPs(ms).SANTEI_KOSIN_F & vbTab)
            sb.Append(EMPs(ms).RINJI_F & vbTab)
            sb.Append(EMPs(ms).ZANNAME1 & vbTab)
            sb.Append(EMPs(ms).ZANNAME2 & vbTab)
            sb.Append(EMPs(ms).ZANNAME3 & vbTab)
            sb.Append(EMPs(ms).ZANNAME4 & vbTab)
            sb.Append(EMPs(ms).COMMENT1 & vbTab)
            sb.Append(EMPs(ms).COMMENT2 & vbTab)
            sb.Append(EMPs(ms).COMMENT3 & vbTab)
            sb.Append(EMPs(ms).COMMENT4 & vbTab)
            sb.Append(EMPs(ms).COMMENT5 & vbTab)
            sb.Append(EMPs(ms).HASUKIN & vbTab)
            sb.Append(EMPs(ms).YUKYU_KOSINYM & vbTab)
            sb.Append(EMPs(ms).YUKYU_GENDO & vbTab)
            sb.Append(EMPs(ms).YUKYU_KOSINMM & vbTab)
            sb.Append(EMPs(ms).YUKYU_MINUSKU & vbTab)
            sb.Append(EMPs(ms).YUKYU_FUYOKU & vbTab)
            sb.Append(EMPs(ms).YUKYU_KASAN & vbTab)
            ' The last column has no trailing tab; WriteLine ends the row with the platform line
            ' break.
            sb.Append(EMPs(ms).YUKYU_F)
            sw.WriteLine(sb.ToString)
        Next
        ' Close flushes the buffered rows to disk. Until this runs, the appended text may not be
        ' in the file.
        sw.Close()

        Return True

    End Function

#Region " らーく 社員マスタ"
    Private Function GetMasterData_ESVMAST(ByVal DatPath As String) As ESVMAST()
        Dim reccnt As Integer
        ' This one-element array exists only so that Len can measure one record's byte size before
        ' the real count is known.
        Dim ReadData As ESVMAST() = New ESVMAST(0) {}
        Dim datFileInfo As FileInfo = New FileInfo(DatPath)
        Dim lenofdat As Integer
        lenofdat = CInt(datFileInfo.Length)

        ' The division is integer division, which drops any remainder. So a partial record at the
        ' end of the file is not counted: 260 bytes with
        ' 100-byte records gives 2, and 250 gives 2.
        reccnt = lenofdat \ Len(ReadData(0))

        ' With no complete record, an empty array is returned rather than Nothing, so
        ' PutCSV_ESVMAST sees Length 0 and returns False.
        If reccnt < 1 Then
            ReadData = New ESVMAST(-1) {}
            Return ReadData
        End If

        ' Upper bound reccnt - 1 gives exactly reccnt elements, matching the whole records counted
        ' above.
        ReDim ReadData(reccnt - 1)

        Dim readArray As Array = ReadData

        Dim fno As Integer = FreeFile()
        FileOpen(fno, DatPath, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
        Try
            ' Passing the whole array reads every element in turn from the start of the file in
            ' binary mode. Any trailing partial record is left unread.
            FileGet(fno, readArray)
        Finally
            ' Finally releases the file number even if FileGet throws, so the handle from FreeFile
            ' is not left open.
            FileClose(fno)
        End Try

        ReadData = CType(readArray, ESVMAST())

        Return ReadData
    End Function

    Private Function PutCSV_ESVMAST(ByVal DatPath As String, ByVal CSVPath As String) As Boolean

        '会社マスタ
        Dim EMPs As ESVMAST() = GetMasterData_ESVMAST(DatPath)
        If EMPs Is Nothing OrElse EMPs.Length <= 0 Then
            Return False
        End If

        Call CreateCSVFolder(CSVPath)

        Dim sw As New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim sb As StringBuilder
        For ms As Integer = 0 To EMPs.Length - 1
            sb = New StringBuilder
            ' The 41-character filler is replaced with spaces, so the last column is always 41
            ' blanks.
            EMPs(ms).DAMI = New String(" "c, 41)
            sb.Append("Jalnorex" & "00" & vbTab)
            ' 法人連番
            sb.Append("-1" & vbTab)                     '画面区分
            ' Unlike the ESCNAME2 output, CODE is written as stored with no zero padding.
            sb.Append(EMPs(ms).CODE & vbTab)
            sb.Append(EMPs(ms).NAME & vbTab)
            sb.Append(EMPs(ms).DAMI)
            ' Each row here has five columns: two constants, code, name and filler.
            sw.WriteLine(sb.ToString)
        Next
        sw.Close()

        Return True

    End Function

#End Region

#Region "らーく人事互換用"
    Private Function GetMasterData_ESSYMAST2(ByVal DatPath As String) As ESSYMAST2()
        Dim readData As ESSYMAST2()
        Dim masterDatas As ESSYMAST2()
        Dim lenofdat As Integer
        Dim reccnt As Integer
        Dim fno As Integer
        Dim i As Integer
        readData = New ESSYMAST2(0) {}
        Dim datFileInfo As FileInfo = New FileInfo(DatPath)
        lenofdat = CInt(datFileInfo.Length)
        ' Same sizing rule as the ESVMAST reader: only whole records are counted.
        reccnt = lenofdat \ Len(readData(0))
        ' This reader returns Nothing rather than an empty array, so any caller must check for
        ' Nothing before reading Length.
        If reccnt < 1 Then
            'ＣＳＶマスターにセットすべきデータがない
            Return Nothing
        End If

        ReDim readData(reccnt - 1)

        'データを取り込む
        Dim readArray As Array
        readArray = readData

        'ファイルＮｏ．を設定する
        fno = FreeFile()

        FileOpen(fno, DatPath, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)

        Try
            ' One FileGet fills every element of the resized array from the file's start.
            FileGet(fno, readArray)
        Finally
            FileClose(fno)
        End Try

        masterDatas = CType(readArray, ESSYMAST2())

        For i = 0 To masterDatas.Length - 1
            ' corresponding to carriage return linefeed in text field of DB.
            masterDatas(i).ADRESS1 = masterDatas(i).ADRESS1.Replace(vbCrLf, "")
            masterDatas(i).ADRESS2 = masterDatas(i).ADRESS2.Replace(vbCrLf, "")
        Next

        Return masterDatas
    End Function
#End Region

End Class
