' Converts fixed-length binary data files into tab-separated text rows, with one reader and
' usually one writer per record layout, and no database access. Each GetMasterData_* method
' measures one structure with Len, divides the file size by it to get a record count, sizes an
' array to that count and fills it with a single FileGet call. Each PutCSV_* method calls its
' reader, returns False when nothing was read, makes sure the output folder exists, then appends
' one Shift_JIS line per record. Each line starts with fixed columns and ends without a trailing
' tab. GetMasterData_ESKYMAST2 only reads records and hands them back to its caller.
Imports System.IO
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data.DataIkoSelectData
Imports Jalnorex.Ixvorio.Nky.Data.DataIkoSelectDataSet

Partial Public Class NkyDataIkoSelectBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "３．全テーブル連結・固定長データを取込み"
    '　DBなし（テキスト読込のみ）
#Region "３．１　ESKYUYO2 データCSV出力"
    ''' <summary>
    ''' Reads the whole ESKYUYO2 file as an array of fixed-length structures. It returns Nothing
    ''' when the file holds less than one full record, and PutCSV_ESKYUYO2 treats that Nothing as no
    ''' data.
    ''' </summary>
    Private Function GetMasterData_ESKYUYO2(ByVal DatPath As String) As ESKYUYO2()
        ' DATパス(デフォルト)
        ' 件数（レコード数）取得(デフォルト)
        Dim RecCnt As Integer
        ' ファイルサイズ取得
        Dim FileSize As Integer
        ' TRファイルデータ格納エリア(デフォルト)
        Dim Dr(0) As ESKYUYO2
        ' TRファイルデータをTR格納エリアに読込む(デフォルト)
        ' ※ 作成対象エクセルにて作成されたレイアウトに準じて全て作成
        Dim FileInfoSK As FileInfo = New FileInfo(DatPath) ' System.IO
        ' FileInfo.Length is a Long, so assigning it to this Integer overflows for files beyond
        ' Integer.MaxValue bytes. Reading Length on a path that does not exist raises
        ' FileNotFoundException.
        FileSize = FileInfoSK.Length
        ' "\" divides as integers and drops any trailing partial record, so only whole
        ' records are counted, e.g. 3000 bytes of 300-byte records gives 10.
        RecCnt = FileSize \ Len(Dr(0))
        If RecCnt < 1 Then
            Return Nothing
        End If
        ' The array is sized to exactly RecCnt elements because FileGet fills as many elements as
        ' the array holds, e.g. 10 records give Dr(0) to Dr(9).
        ReDim Dr(RecCnt - 1)
        ' Passing an Array variable selects the FileGet overload that reads each element in turn
        ' from the current position, one record after another.
        Dim Frr As Array = Dr
        ' FreeFile hands out a file number not already in use, so this does not clash with other
        ' open handles.
        Dim Fno As Integer = FreeFile()
        FileOpen(Fno, DatPath, OpenMode.Binary)
        Try
            FileGet(Fno, Frr)
        Finally
            ' Closing in Finally frees the file number even when the read throws, so the path can
            ' be opened again later.
            FileClose(Fno)
        End Try
        ' Frr and Dr refer to the same array, so this returns the records that were just read.
        GetMasterData_ESKYUYO2 = Frr
    End Function

    ''' <summary>
    ''' ESKYUYO2 データをテキスト出力する
    ''' 基本となる出力方法を記載
    ''' </summary>
    ''' <param name="DatPath">ESKYUYO2DAT</param>
    ''' <param name="CSVPath">出力パス</param>
    ''' <remarks>データがない場合CSVは作成せず False を戻す</remarks>
    Private Function PutCSV_ESKYUYO2(ByVal DatPath As String, ByVal CSVPath As String, _
                        ByVal Tsuki As String) As Boolean
        '文字列格納クラス(デフォルト)
        Dim sb As System.Text.StringBuilder
        ' CSVへの書込み
        Dim sr As StreamWriter
        '件数カウント(デフォルト)
        Dim Count As Integer

        Dim ESKYUYO2_DAT() As ESKYUYO2
        ESKYUYO2_DAT = GetMasterData_ESKYUYO2(DatPath) ' ファイル読込み

        ' Covers both Nothing from a file shorter than one record and an empty array, so no folder
        ' or file is created and the caller gets False.
        If ESKYUYO2_DAT Is Nothing OrElse ESKYUYO2_DAT.Length <= 0 Then
            Return False
        End If

        ' The folder has to exist before the StreamWriter below opens the file. That writer
        ' appends (second argument True), so two calls with the same CSVPath add the rows twice
        ' rather than replacing them.
        CreateCSVFolder(CSVPath) ' フォルダーがない場合に作成

        ' CSVファイル出力
        sr = New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        ' TR出力
        For Count = 0 To ESKYUYO2_DAT.Length - 1
            '初期化
            sb = New System.Text.StringBuilder
            '日付型のデータのAsci04を空白で初期化する(デフォルト)
            With ESKYUYO2_DAT(Count)
                ' Overwrites both dummy fields with 8 spaces in the array element, so these
                ' columns always come out blank whatever bytes the file held there.
                .DAMY3 = New String(" ", 8)
                .DAMY2 = New String(" ", 8)
                ' Every row starts with four fixed columns: the database name, a -1 placeholder,
                ' the month passed in as Tsuki and a round fixed at 1. Columns are separated by
                ' tabs even though the file is named CSV.
                sb.Append("Jalnorex00" & vbTab) ' NKYDB
                sb.Append("-1" & vbTab)      ' 予備(-1で固定)
                sb.Append(Tsuki & vbTab)     ' 月
                sb.Append("1" & vbTab)       ' 回
                sb.Append(.SCODE & vbTab)
                sb.Append(.SNO & vbTab)
                ' Left-pads the code to four characters, so "7" becomes "0007". A value longer
                ' than four characters keeps only its last four.
                sb.Append(Right("0000" & .SIKYU, 4) & vbTab)
                ' "/" is floating-point division, so the stored integer is scaled down: 2500000
                ' gives 250 and 2512345 gives 251.2345. The result is turned into text with the
                ' current culture's decimal separator.
                sb.Append(.KIHONKYU / 10000 & vbTab)
                ' Hundredths become whole units here, e.g. 1250 gives 12.5. The other "/ 100"
                ' columns follow the same rule.
                sb.Append(.YUKYU / 100 & vbTab)
                sb.Append(.YUKYUSYOU / 100 & vbTab)
                sb.Append(.YUKYU_KOSIN_F & vbTab)
                sb.Append(.KOYOKU & vbTab)
                sb.Append(.TUKINKU & vbTab)
                sb.Append(.TEIKI_BETUKIN & vbTab)
                sb.Append(.ZANGYOTE & vbTab)
                sb.Append(.FUSYURO & vbTab)
                sb.Append(.SOSIKYU / 10000 & vbTab)
                sb.Append(.KAZEISOGAK / 10000 & vbTab)
                sb.Append(.YUKYUZAN / 100 & vbTab)
                sb.Append(.KENHO & vbTab)
                sb.Append(.KOUSEI & vbTab)
                sb.Append(.KOUNEN & vbTab)
                sb.Append(.KOYOH & vbTab)
                sb.Append(.DAMY3 & vbTab)
                sb.Append(.SYOTOKUZEI & vbTab)
                sb.Append(.ZYUMINZEI & vbTab)
                sb.Append(.TEIKI_KIN & vbTab)
                sb.Append(.KOZYOKEI & vbTab)
                sb.Append(.TYOSEIGAKU & vbTab)
                sb.Append(.SASIHIKI / 10000 & vbTab)
                sb.Append(.SYUKKIN / 100 & vbTab)
                sb.Append(.KEKKINHI & vbTab)
                sb.Append(.FUSYUROTIME / 100 & vbTab)
                sb.Append(.ZEIKU & vbTab)
                sb.Append(.OTURAN & vbTab)
                sb.Append(.HFZANGYO / 100 & vbTab)
                sb.Append(.HSZANGYO / 100 & vbTab)
                sb.Append(.KFZANGYO / 100 & vbTab)
                sb.Append(.KSZANGYO / 100 & vbTab)
                sb.Append(.FUYOSYASU & vbTab)
                sb.Append(.RODODAY & vbTab)
                sb.Append(.KYURYOKU & vbTab)
                sb.Append(.HIKAZEIKEI & vbTab)
                sb.Append(.SOCHINGIN / 10000 & vbTab)
                sb.Append(.DAMY2 & vbTab)
                sb.Append(.HFZANMONEY & vbTab)
                sb.Append(.HSZANMONEY & vbTab)
                sb.Append(.KFZANMONEY & vbTab)
                sb.Append(.KSZANMONEY & vbTab)
                sb.Append(.IRAIBUNKC & vbTab)
                sb.Append(.FURIKOMIBUNKC & vbTab)
                sb.Append(.OTOFU & vbTab)
                sb.Append(.TH & vbTab)
                sb.Append(.HASUMOTOKIN & vbTab)
                ' Each of these four loops writes exactly 20 elements, indexes 0 to 19. TEATEKIN,
                ' KOJOKIN, TEATESURYO and KOJOSURYO must each hold at least 20 entries, or the
                ' loop throws IndexOutOfRangeException.
                For iCount = 0 To 19
                    sb.Append(.TEATEKIN(iCount) & vbTab)
                Next
                For iCount = 0 To 19
                    sb.Append(.KOJOKIN(iCount) & vbTab)
                Next
                For iCount = 0 To 19
                    sb.Append(.TEATESURYO(iCount) & vbTab)
                Next
                For iCount = 0 To 19
                    sb.Append(.KOJOSURYO(iCount) & vbTab)
                Next

                sb.Append(.TEATEKEI & vbTab)
                sb.Append(.KOJOKEI & vbTab)
                sb.Append(.HASUKIN & vbTab)
                ' These six values are scaled by 10000 like the pay amounts, e.g. 15000 gives 1.5.
                sb.Append(.KEKKINTAN2 / 10000 & vbTab)
                sb.Append(.FUSYUROTAN2 / 10000 & vbTab)
                sb.Append(.HFTIMEOUT2 / 10000 & vbTab)
                sb.Append(.HSTIMEOUT2 / 10000 & vbTab)
                sb.Append(.KFTIMEOUT2 / 10000 & vbTab)
                sb.Append(.KSTIMEOUT2 / 10000 & vbTab)
                sb.Append(.TUKINKU4_TEIKIGAKU1 & vbTab)
                sb.Append(.TUKINKU4_TEIKIGAKU2 & vbTab)
                sb.Append(.TUKINKU4_TEIKIGAKU3 & vbTab)
                sb.Append(.TUKINKU4_TUKINHI1 & vbTab)
                sb.Append(.TUKINKU4_TUKINHI2 & vbTab)
                sb.Append(.TUKINKU4_TUKINHI3 & vbTab)
                sb.Append(.SYUKKINTOKI / 100 & vbTab)
                sb.Append(.KOYOTAISYOGAKU / 10000 & vbTab)
                sb.Append(.YUKYU_F & vbTab)
                sb.Append(.HIKAZEI_TEIKI & vbTab)
                ' The last column has no trailing tab, so the row does not end with an empty extra
                ' field. WriteLine adds the line break.
                sb.Append(.KAIGO)
            End With
            ' CSVデータ書込み
            sr.WriteLine(sb.ToString)
        Next

        ' Close flushes the buffered text, and the file is complete only after this call.
        sr.Close()
        Return True
    End Function
#End Region

#Region "３．２　ESSYOYO2 データCSV出力"
    ''' <summary>
    ''' Same reading steps as GetMasterData_ESKYUYO2, applied to the ESSYOYO2 layout. It also
    ''' returns Nothing for a file shorter than one record.
    ''' </summary>
    Private Function GetMasterData_ESSYOYO2(ByVal DatPath As String) As ESSYOYO2()
        ' DATパス(デフォルト)
        ' 件数（レコード数）取得(デフォルト)
        Dim RecCnt As Integer
        ' ファイルサイズ取得
        Dim FileSize As Integer
        ' TRファイルデータ格納エリア(デフォルト)
        Dim Dr(0) As ESSYOYO2
        ' TRファイルデータをTR格納エリアに読込む(デフォルト)
        ' ※ 作成対象エクセルにて作成されたレイアウトに準じて全て作成
        Dim FileInfoSK As FileInfo = New FileInfo(DatPath) ' System.IO
        FileSize = FileInfoSK.Length
        ' The record length comes from the ESSYOYO2 structure, so a change to that layout changes
        ' the count, e.g. a file of 1000 bytes holds 5 records if the structure is 200 bytes long.
        RecCnt = FileSize \ Len(Dr(0))
        If RecCnt < 1 Then
            Return Nothing
        End If
        ReDim Dr(RecCnt - 1)
        Dim Frr As Array = Dr
        Dim Fno As Integer = FreeFile()
        FileOpen(Fno, DatPath, OpenMode.Binary)
        Try
            FileGet(Fno, Frr)
        Finally
            ' Releases the file number whether or not the read succeeded.
            FileClose(Fno)
        End Try
        GetMasterData_ESSYOYO2 = Frr
    End Function

    ''' <summary>
    ''' ESSYOYO2 データをテキスト出力する
    ''' 基本となる出力方法を記載
    ''' </summary>
    ''' <param name="DatPath">ESSYOYO2DAT</param>
    ''' <param name="CSVPath">出力パス</param>
    ''' <remarks>データがない場合CSVは作成せず False を戻す</remarks>
    Private Function PutCSV_ESSYOYO2(ByVal DatPath As String, ByVal CSVPath As String, _
                        ByVal Kai As String) As Boolean
        '文字列格納クラス(デフォルト)
        Dim sb As System.Text.StringBuilder
        ' CSVへの書込み
        Dim sr As StreamWriter
        '件数カウント(デフォルト)
        Dim Count As Integer

        Dim ESSYOYO2_DAT() As ESSYOYO2
        ESSYOYO2_DAT = GetMasterData_ESSYOYO2(DatPath) ' ファイル読込み

        ' With no records, no folder or output file is created and False is returned.
        If ESSYOYO2_DAT Is Nothing OrElse ESSYOYO2_DAT.Length <= 0 Then
            Return False
        End If

        CreateCSVFolder(CSVPath) ' フォルダーがない場合に作成

        ' CSVファイル出力
        sr = New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        ' TR出力
        For Count = 0 To ESSYOYO2_DAT.Length - 1
            '初期化
            sb = New System.Text.StringBuilder
            '日付型のデータのAsci04を空白で初期化する(デフォルト)
            With ESSYOYO2_DAT(Count)
                ' The blank widths, 7 and 3 spaces, differ from ESKYUYO2, so these columns have
                ' their own fixed widths.
                .DAMY2 = New String(" ", 7)
                .DAMY3 = New String(" ", 3)

                ' Unlike ESKYUYO2 rows, the third column is a fixed 0 and the fourth is the round
                ' passed in as Kai. No month column is written.
                sb.Append("Jalnorex00" & vbTab) ' NKYDB
                sb.Append("-1" & vbTab)      ' 予備(-1で固定)
                sb.Append("0" & vbTab)       ' 予備(0で固定)
                sb.Append(Kai & vbTab)       ' 回
                sb.Append(.SCODE & vbTab)    ' 従業員コード
                sb.Append(.SNO & vbTab)      ' 枝番号
                sb.Append(.KOYOKU & vbTab)   ' 雇用区分
                sb.Append(.TH & vbTab)       ' 対象年計
                ' DAMY1 is not blanked, so whatever the file held there goes out unchanged.
                sb.Append(.DAMY1 & vbTab)    ' DUMMY
                sb.Append(Right("0000" & .SIKYU, 4) & vbTab)    ' 支給区分
                sb.Append(.SYOYO & vbTab)    '正味支給額
                ' Only indexes 0 to 3 are written, so TEATE and KOZYO each need at least four
                ' elements.
                For iCount = 0 To 3
                    sb.Append(.TEATE(iCount) & vbTab)    ' 手当額
                Next
                sb.Append(.TOKUGEN & vbTab) ' 特限対象額
                For iCount = 0 To 3
                    sb.Append(.KOZYO(iCount) & vbTab)    ' 控除額
                Next
                sb.Append(.DAMY2 & vbTab)              ' DUMMY
                sb.Append(.KENHOKUBUN & vbTab)         ' 減免/社保控除区分
                sb.Append(.KOUSEIKUBUN & vbTab)        ' 減免/厚生控除区分
                ' In this layout the amounts are written as stored, without scaling.
                sb.Append(.SOSIKYU & vbTab)           ' 総支給額
                sb.Append(.KENHO & vbTab)             ' 一般社会保険料
                sb.Append(.KOUSEI & vbTab)            ' 厚生年金保険料
                sb.Append(.KOYO & vbTab)              ' 雇用保険料
                sb.Append(.SYOTOKU & vbTab)           ' 所得税
                sb.Append(.KOZYOGAKU & vbTab)         ' 控除額計
                sb.Append(.TYOSEI & vbTab)            ' 回割調整額
                sb.Append(.HASUKIN & vbTab)           ' 端数金
                sb.Append(.SASIHIKI & vbTab)          ' 差引支給額
                sb.Append(.FUYO & vbTab)              ' 扶養調整額
                sb.Append(.IRAIBUNKC & vbTab)         ' 依頼分計
                sb.Append(.FURIBUNKC & vbTab)         ' 振込分計
                sb.Append(.ZEIRITU & vbTab)           ' 税率
                sb.Append(.DAMY3 & vbTab)             ' DUMMY
                sb.Append(.HYOJUN & vbTab)            ' 標準報酬
                sb.Append(.KOUNEN & vbTab)            ' 厚生対象額
                sb.Append(.KAIGO & vbTab)             ' 介護対象額
                ' This is the only scaled column in the row, e.g. 3000000 gives 300. It has no
                ' trailing tab because it ends the line.
                sb.Append(.KOYOTAISYOGAKU / 10000)                    ' 雇用対象額

            End With
            ' CSVデータ書込み
            sr.WriteLine(sb.ToString)
        Next

        ' Flushes and releases the output file so the appended rows are on disk.
        sr.Close()
        Return True
    End Function
#End Region

#Region "３．３　ESYAMAST データCSV出力"
    ''' <summary>
    ''' For a file shorter than one record this reader returns a zero-length array instead of
    ''' Nothing. The Length check in PutCSV_ESYAMAST handles both cases.
    ''' </summary>
    Private Function GetMasterData_ESYAMAST(ByVal DatPath As String) As ESYAMAST()
        ' DATパス(デフォルト)
        ' 件数（レコード数）取得(デフォルト)
        Dim RecCnt As Integer
        ' ファイルサイズ取得
        Dim FileSize As Integer
        ' TRファイルデータ格納エリア(デフォルト)
        Dim Dr(0) As ESYAMAST
        ' TRファイルデータをTR格納エリアに読込む(デフォルト)
        ' ※ 作成対象エクセルにて作成されたレイアウトに準じて全て作成
        Dim FileInfoSK As FileInfo = New FileInfo(DatPath) ' System.IO
        FileSize = FileInfoSK.Length
        RecCnt = FileSize \ Len(Dr(0))
        If RecCnt < 1 Then
            ' ReDim with an upper bound of -1 produces an array with no elements.
            ReDim Dr(-1)
            Return Dr
        End If
        ReDim Dr(RecCnt - 1)
        Dim Frr As Array = Dr
        Dim Fno As Integer = FreeFile()
        FileOpen(Fno, DatPath, OpenMode.Binary)
        Try
            ' Fills the records in file order.
            FileGet(Fno, Frr)
        Finally
            FileClose(Fno)
        End Try
        GetMasterData_ESYAMAST = Frr
    End Function

    ''' <summary>
    ''' ESYAMAST データをテキスト出力する
    ''' 基本となる出力方法を記載
    ''' </summary>
    ''' <param name="DatPath">ESYAMASTDAT</param>
    ''' <param name="CSVPath">出力パス</param>
    ''' <remarks>データがない場合CSVは作成せず False を戻す</remarks>
    Private Function PutCSV_ESYAMAST(ByVal DatPath As String, ByVal CSVPath As String) As Boolean
        '文字列格納クラス(デフォルト)
        Dim sb As System.Text.StringBuilder
        ' CSVへの書込み
        Dim sr As StreamWriter
        '件数カウント(デフォルト)
        Dim Count As Integer

        Dim ESYAMAST_DAT() As ESYAMAST
        ESYAMAST_DAT = GetMasterData_ESYAMAST(DatPath) ' ファイル読込み

        ' Catches the zero-length array from the reader, so an empty file produces no output and
        ' returns False.
        If ESYAMAST_DAT Is Nothing OrElse ESYAMAST_DAT.Length <= 0 Then
            Return False
        End If

        CreateCSVFolder(CSVPath) ' フォルダーがない場合に作成

        ' CSVファイル出力
        sr = New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        ' TR出力
        For Count = 0 To ESYAMAST_DAT.Length - 1
            '初期化
            sb = New System.Text.StringBuilder
            '日付型のデータのAsci04を空白で初期化する(デフォルト)
            With ESYAMAST_DAT(Count)
                ' Both dummy fields are blanked, to 15 and 73 spaces, before they are written.
                .DAMY1 = New String(" ", 15) ' DUMMY
                .DAMY2 = New String(" ", 73) ' DUMMY

                sb.Append("Jalnorex00" & vbTab) ' NKYDB
                sb.Append("-1" & vbTab) ' 予備(-1で固定)
                ' Pads the code to six characters, so "123" becomes "000123". A longer code keeps
                ' only its last six characters.
                sb.Append(Right("000000" & .CODE, 6) & vbTab) ' 機関コード
                sb.Append(.YAKUSYO & vbTab) ' 略称
                sb.Append(.FURIGANA & vbTab) ' フリガナ
                sb.Append(.DAMY1 & vbTab)
                sb.Append(.T1 & vbTab)
                sb.Append(.T2 & vbTab)
                sb.Append(.ADRESS1 & vbTab)
                sb.Append(.ADRESS2 & vbTab)
                sb.Append(.TEL1 & vbTab)
                sb.Append(.TEL2 & vbTab)
                sb.Append(.TEL3 & vbTab)
                sb.Append(.KANYUSHA & vbTab)
                sb.Append(.KOUZANO & vbTab)
                sb.Append(.SITEINO & vbTab)
                ' The last column is written without a tab, ending the row.
                sb.Append(.DAMY2)

            End With
            ' CSVデータ書込み
            sr.WriteLine(sb.ToString)
        Next

        ' Closes the writer so the appended rows are flushed.
        sr.Close()
        Return True
    End Function
#End Region

#Region "３．４　ESIMAST データCSV出力"
    ''' <summary>
    ''' Same reading steps for the ESIMAST layout, returning Nothing when no full record fits in the
    ''' file.
    ''' </summary>
    Private Function GetMasterData_ESIMAST(ByVal DatPath As String) As ESIMAST()
        ' DATパス(デフォルト)
        ' 件数（レコード数）取得(デフォルト)
        Dim RecCnt As Integer
        ' ファイルサイズ取得
        Dim FileSize As Integer
        ' TRファイルデータ格納エリア(デフォルト)
        Dim Dr(0) As ESIMAST
        ' TRファイルデータをTR格納エリアに読込む(デフォルト)
        ' ※ 作成対象エクセルにて作成されたレイアウトに準じて全て作成
        Dim FileInfoSK As FileInfo = New FileInfo(DatPath) ' System.IO
        FileSize = FileInfoSK.Length
        ' Any bytes past the last whole record are ignored.
        RecCnt = FileSize \ Len(Dr(0))
        If RecCnt < 1 Then
            Return Nothing
        End If
        ReDim Dr(RecCnt - 1)
        Dim Frr As Array = Dr
        Dim Fno As Integer = FreeFile()
        FileOpen(Fno, DatPath, OpenMode.Binary)
        Try
            FileGet(Fno, Frr)
        Finally
            ' Releases the file number even if FileGet throws.
            FileClose(Fno)
        End Try
        GetMasterData_ESIMAST = Frr
    End Function

    ''' <summary>
    ''' ESIMAST データをテキスト出力する
    ''' 基本となる出力方法を記載
    ''' </summary>
    ''' <param name="DatPath">ESIMASTDAT</param>
    ''' <param name="CSVPath">出力パス</param>
    ''' <remarks>データがない場合CSVは作成せず False を戻す</remarks>
    Private Function PutCSV_ESIMAST(ByVal DatPath As String, ByVal CSVPath As String) As Boolean
        '文字列格納クラス(デフォルト)
        Dim sb As System.Text.StringBuilder
        ' CSVへの書込み
        Dim sr As StreamWriter
        '件数カウント(デフォルト)
        Dim Count As Integer

        Dim ESIMAST_DAT() As ESIMAST
        ESIMAST_DAT = GetMasterData_ESIMAST(DatPath) ' ファイル読込み

        ' Returns False without creating the folder or file when the reader found nothing.
        If ESIMAST_DAT Is Nothing OrElse ESIMAST_DAT.Length <= 0 Then
            Return False
        End If

        CreateCSVFolder(CSVPath) ' フォルダーがない場合に作成

        ' CSVファイル出力
        sr = New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
        ' TR出力
        For Count = 0 To ESIMAST_DAT.Length - 1
            '初期化
            sb = New System.Text.StringBuilder
            '日付型のデータのAsci04を空白で初期化する(デフォルト)
            With ESIMAST_DAT(Count)
                ' This layout has a single dummy field, blanked to five spaces.
                .DAMY1 = New String(" ", 5)

                sb.Append("Jalnorex00" & vbTab) ' NKYDB
                sb.Append("-1" & vbTab) ' 予備(-1で固定)
                ' CODE is written without zero padding, unlike the code column in the ESYAMAST
                ' rows.
                sb.Append(.CODE & vbTab) ' コード
                sb.Append(.NAME & vbTab) ' 名称
                sb.Append(.ZANGYOKBN & vbTab)
                sb.Append(.FUSYUROKBN & vbTab)
                ' The row ends with the dummy column and no trailing tab.
                sb.Append(.DAMY1)
            End With
            ' CSVデータ書込み
            sr.WriteLine(sb.ToString)
        Next

        ' Flushes and closes the appended output.
        sr.Close()
        Return True
    End Function
#End Region

#Region "３．５　ESKYMAST2 データをテキスト出力(取込み)する"
    ''' <summary>
    ''' ESKYMAST2データを読込む
    ''' </summary>
    ''' <param name="DatPath">ESKYMAST2DAT</param>
    ''' <returns></returns>
    ''' <remarks>データが存在しない場合、Nothing を戻す</remarks>
    Private Function GetMasterData_ESKYMAST2(ByVal DatPath As String) As ESKYMAST2()
        ' DATパス(デフォルト)
        ' 件数（レコード数）取得(デフォルト)
        Dim RecCnt As Integer
        ' ファイルサイズ取得
        Dim FileSize As Integer
        ' TRファイルデータ格納エリア(デフォルト)
        Dim Dr(0) As ESKYMAST2
        ' TRファイルデータをTR格納エリアに読込む(デフォルト)
        ' ※ 作成対象エクセルにて作成されたレイアウトに準じて全て作成
        Dim FileInfoSK As FileInfo = New FileInfo(DatPath) ' System.IO
        ' ESKYMAST2 is read the same way, with its record length taken from Len of its own
        ' structure.
        FileSize = FileInfoSK.Length
        RecCnt = FileSize \ Len(Dr(0))
        ' Matches the summary: fewer bytes than one record gives Nothing, so callers must check
        ' for Nothing before use.
        If RecCnt < 1 Then
            Return Nothing
        End If
        ReDim Dr(RecCnt - 1)
        Dim Frr As Array = Dr
        Dim Fno As Integer = FreeFile()
        FileOpen(Fno, DatPath, OpenMode.Binary)
        Try
            ' Reads all records in one call, in the order they sit in the file.
            FileGet(Fno, Frr)
        Finally
            FileClose(Fno)
        End Try
        ' Returns the filled array through the function name.
        GetMasterData_ESKYMAST2 = Frr
    End Function
#End Region

#End Region

End Class
