' Writes employee master records from a payroll data file to a CSV file as tab-separated lines,
' appending in Shift_JIS. PutCSV_ESSYMAST2 loads the records through GetMasterData_ESSYMAST2 and
' returns False when there are none. Otherwise it makes sure the target folder exists through
' CreateCSVFolder and then writes the lines. When the current month has not been paid yet, it also
' reads the same file from the previous period's folder and collects records marked "H" whose
' retirement date falls in January of the Heisei year taken from the folder name. These collected
' records are written after the current ones with the same column layout, and the writer is closed
' in a Finally block before True is returned.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyDataIkoSelectBusinessLogic
    Inherits BusinessLogicBase

#Region "給与 CSV出力処理"

    ''' <summary>
    ''' 給与情報をCSV出力します
    ''' </summary>
    ''' <param name="DatPath">読込を行うデータのパスを指定します</param>
    ''' <param name="CSVPath">書き込みを行うCSVのパス</param>
    ''' <param name="IsPayThisMonth">今月、既に支払まで終わっていたらTrue</param>
    Private Function PutCSV_ESSYMAST2(ByVal DatPath As String, ByVal CSVPath As String, ByVal IsPayThisMonth As Boolean) As Boolean

        '読込用構造体配列を取得する
        Dim MasterDatas() As ESSYMAST2 = Nothing

        '読込用構造体配列を取得する
        MasterDatas = GetMasterData_ESSYMAST2(DatPath)

        ' If the record array is missing or empty, the method ends with False before any folder is
        ' created or file opened. The caller can tell from this that nothing was written, and the
        ' CSV file is left as it was.
        If MasterDatas Is Nothing OrElse MasterDatas.Length <= 0 Then
            ' Returning here happens before the StreamWriter exists, so there is nothing to close
            ' and the Finally block below is never entered.
            Return False
        End If

        '作成先フォルダが存在するかチェックをし、なかったら作成する
        CreateCSVFolder(CSVPath)
        '書き込みクラス準備
        Dim CSVWriter As New IO.StreamWriter(CSVPath, True, Text.Encoding.GetEncoding("Shift_JIS"))
        ' The writer was opened with append set to True, so each call adds lines after what the
        ' file already holds rather than replacing it, and no header row is written. Everything
        ' from here on runs inside this Try so that the Finally block closes the writer even if
        ' reading the earlier period's file or building a line throws.
        Try

        '先月からの異動者を拾う用処理
        Dim DirPath As String = Replace(DatPath, "\ESSYMAST2.DAT", "")
        ' Once "\ESSYMAST2.DAT" is removed from DatPath, what remains is the folder path, and its
        ' last two characters are read as the period number. For a folder ending in 25, Year
        ' becomes 25. The string is converted to Integer implicitly, so the folder name must end
        ' in two digits for this line to succeed.
        Dim Year As Integer = Right(DirPath, 2)
        ' The previous period's file sits in a folder whose two-digit ending is one less, with
        ' ESSYMAST2.DAT appended again. A folder ending in 25 gives one ending in 24. The
        ' number keeps two digits, so an ending of 10 becomes 09.
        Dim LastDatPath As String = Left(DirPath, Len(DirPath) - 2) & (Year - 1).ToString("00") & "\ESSYMAST2.DAT"
        ' Holds the previous period's records that also go into this month's output. It stays
        ' empty when the month is already paid, when the earlier file does not exist, or when no
        ' record qualifies, and in those cases the second loop writes nothing.
        Dim AddList As New ArrayList

        '今月異動開始の異動者を算出する
        Dim StartMonthStartDate As DateTime
        ' Together with StartMonthStartDate, this bounds the window a retirement date must fall
        ' in. Both bounds are tested inclusively below.
        Dim StartMonthEndDate As DateTime

        ' ToChristianEra is called through this instance to turn an era year, month and day into a
        ' DateTime. The window bounds and each retirement date are converted the same way so they
        ' can be compared.
        Dim DateUtil As DateUtil = New DateUtil
        ' The window is always January 1 to January 31 of Heisei year Year, whatever month the
        ' data belongs to. With Year 25, the bounds are Heisei 25, month 1, days 1 and 31, each
        ' converted to a DateTime.
        StartMonthStartDate = DateUtil.ToChristianEra(DateUtil.EraNumber.Heisei, Year, 1, 1)
        ' The end bound uses the same conversion with day 31. Retirement dates below are built
        ' through the same call, so a January 31 retirement produces a value equal to this bound.
        StartMonthEndDate = DateUtil.ToChristianEra(DateUtil.EraNumber.Heisei, Year, 1, 31)

        '既に月間処理を支払まで動かしていない場合
        If Not IsPayThisMonth Then

            'きちんと支払処理は終わっている場合のみAddListを作るように対応
            If System.IO.File.Exists(LastDatPath) Then
                '先月分のデータを取得する
                Dim LastMaster() As ESSYMAST2 = GetMasterData_ESSYMAST2(LastDatPath)
                ' Reused for each record's retirement date, which is built from TAISYAYEAR,
                ' TAISYAMONTH and TAISYADAY as a Heisei date, just like the window bounds.
                Dim targetDate As DateTime
                ' Only records whose TAISYA equals "H" after trimming are considered. Any other
                ' value, including blank, skips the record without reading its date fields.
                For i As Integer = 0 To LastMaster.Length - 1

                    '今月退職かどうか
                    If LastMaster(i).TAISYA.Trim = "H" Then
                        '退職の場合
                        targetDate = DateUtil.ToChristianEra(DateUtil.EraNumber.Heisei, LastMaster(i).TAISYAYEAR, LastMaster(i).TAISYAMONTH, LastMaster(i).TAISYADAY)

                        ' Both ends are inclusive. From a folder ending in 25, a record with
                        ' retirement year 25, month 1, day 31 passes, while year 25, month 2, day
                        ' 1 does not.
                        If targetDate >= StartMonthStartDate AndAlso targetDate <= StartMonthEndDate Then
                            ' The whole record from the earlier file is kept, so its columns are
                            ' written from the previous period's values, not from any
                            ' current-month record for the same employee.
                            AddList.Add(LastMaster(i))
                        End If

                    End If
                Next
            End If
        End If
        '今月の分

        '一行分のデータを作成
        For index As Integer = 0 To MasterDatas.Length - 1
            ' A new builder for each record keeps every output line separate. Fields are joined
            ' with tab characters, not commas.
            Dim strline As New System.Text.StringBuilder

            ' MasterDatas(index) is an array element, so the spaces assigned to the dummy fields
            ' below are stored in the loaded array itself.
            With MasterDatas(index)
                'ダミーデータ入力
                .DAMY1 = New String(" ", 10)
                .DAMY4 = New String(" ", 13)
                .DAMY5 = New String(" ", 10)
                .DAMY6 = New String(" ", 5)
                .dummy7 = New String(" ", 20)

                ' The first two columns are the constants "Jalnorex00" and "-1", the same on every
                ' line. The record's own fields start at the third column with SCODE.
                strline.Append("Jalnorex00" & vbTab)               '会社コード
                strline.Append("-1" & vbTab)
                ' The order of these Append calls fixes the column positions in the output. The
                ' second loop repeats the same sequence, so a column added or moved here must be
                ' changed there in the same place, or the two kinds of rows will no longer line
                ' up.
                strline.Append(.SCODE & vbTab)                  '社員コード
                strline.Append(.SNO & vbTab)                    '社員番号
                strline.Append(.SNAME & vbTab)                  '氏名
                strline.Append(.FURIGANE & vbTab)               'フリガナ
                '有給送込用
                strline.Append(.YUKYU_SYUTOKU & vbTab)          '有給休暇日数付加()
                strline.Append(.YUKYU_CNV_FST_F & vbTab)        '有給休暇日数自動付加計算()
                strline.Append(.DAMY1 & vbTab)                  'ダミー部分()
                strline.Append(.KAIGO_JIKKO_F & vbTab)          '介護保険実行()
                strline.Append(.SYAHO_JIKKO_F & vbTab)          '社会保険実行()
                strline.Append(.SYAHO_KENKOKU & vbTab)          '健康保険標準()
                strline.Append(.SYAHO_KOUSEIKU & vbTab)         '厚生年金標準()
                strline.Append(.SYOKUI & vbTab)                  '職位()
                strline.Append(.ADRESS1 & vbTab)                '住所１()
                strline.Append(.ADRESS2 & vbTab)                '住所２()
                strline.Append(.TEL1 & vbTab)                   '電話番号１()
                strline.Append(.TEL2 & vbTab)                   '電話番号２()
                strline.Append(.TEL3 & vbTab)                   '電話番号３()
                strline.Append(.YOKINKUBUN & vbTab)             '預金区分()
                strline.Append(.SEIKU & vbTab)                  '請求先区分()
                ' The birth date is written both as the combined BURTH value and as separate year,
                ' month and day columns. Hire and retirement dates follow the same four-column
                ' pattern.
                strline.Append(.BURTH & vbTab)                  '生年月日()
                strline.Append(.BURTHYEAR & vbTab)              '生年月日年()
                strline.Append(.BURTHMONTH & vbTab)             '生年月日月()
                strline.Append(.BURTHDAY & vbTab)               '生年月日日()
                strline.Append(.NYUSYA & vbTab)                 '入社年月日()
                strline.Append(.NYUSYAYEAR & vbTab)             '入社年月日年()
                strline.Append(.NYUSYAMONTH & vbTab)            '入社年月日月()
                strline.Append(.NYUSYADAY & vbTab)              '入社年月日()
                ' TAISYA is written as loaded, untrimmed, even though the filter above compares
                ' its trimmed value with "H".
                strline.Append(.TAISYA & vbTab)                 '退社年月日()
                strline.Append(.TAISYAYEAR & vbTab)             '退社年月日年()
                strline.Append(.TAISYAMONTH & vbTab)            '退社年月日月()
                strline.Append(.TAISYADAY & vbTab)              '退社年月日()
                strline.Append(.T1 & vbTab)                     '担当１　支店()
                strline.Append(.T2 & vbTab)                     '担当２　部課()
                strline.Append(.BIKOU & vbTab)                  '備考()
                strline.Append(.DAMY3 & vbTab)                  'ダミー部分()
                strline.Append(.IRAIBUNKC & vbTab)              '依頼分符号()
                strline.Append(.FURIKOMIBUNKC & vbTab)          '振込分符号()
                strline.Append(.FREECODE1 & vbTab)              'フリーコード１()
                strline.Append(.FREECODE2 & vbTab)              'フリーコード２()
                strline.Append(.FREECODE3 & vbTab)              'フリーコード３()
                strline.Append(.FREECODE4 & vbTab)              'フリーコード４()
                strline.Append(.FREECODE5 & vbTab)              'フリーコード５()
                strline.Append(.DAMY4 & vbTab)                  'ダミー部分()
                strline.Append(.KOUZANO & vbTab)                'コード（補助１）()
                strline.Append(.DAMY5 & vbTab)                  'ダミー部分()
                strline.Append(.HOKENC & vbTab)                 'コード（補助２）()
                strline.Append(.DAMY6 & vbTab)                  'ダミー部分()
                ' YAKSHC is padded on the left with zeros to exactly six characters by prefixing
                ' six zeros and keeping the rightmost six. "123" becomes "000123", while a
                ' seven-character "1234567" loses its first character and becomes "234567".
                strline.Append(Right("000000" & .YAKSHC, 6) & vbTab)           'コード（補助３）()
                strline.Append(.TEKIYO1 & vbTab)                '摘要１
                strline.Append(.TEKIYO2 & vbTab)                '摘要２()
                strline.Append(.NENCHO_NAME1 & vbTab)           '年調氏名１()
                strline.Append(.NENCHO_NAME2 & vbTab)           '年調氏名２()
                strline.Append(.NENCHO_NAME3 & vbTab)           '年調氏名３()
                strline.Append(.NENCHO_NAME4 & vbTab)           '年調氏名４()
                strline.Append(.NENCHO_NAME5 & vbTab)           '年調氏名５()
                strline.Append(.NENCHO_NAME6 & vbTab)           '年調氏名６()
                ' The family-member values come in groups of six: some are separate fields
                ' numbered 1 to 6, others are array elements 0 to 5. Each group is written in full
                ' even when slots are empty, so every such array must hold at least six elements
                ' or indexing throws.
                strline.Append(.NENCHO_ZOKUGARA(0) & vbTab)       '年調続柄１()
                strline.Append(.NENCHO_ZOKUGARA(1) & vbTab)       '年調続柄２()
                strline.Append(.NENCHO_ZOKUGARA(2) & vbTab)       '年調続柄３()
                strline.Append(.NENCHO_ZOKUGARA(3) & vbTab)       '年調続柄４()
                strline.Append(.NENCHO_ZOKUGARA(4) & vbTab)       '年調続柄５()
                strline.Append(.NENCHO_ZOKUGARA(5) & vbTab)       '年調続柄６()
                strline.Append(.NENCHO_ZOKUNAME1 & vbTab)       '年調続柄フリー１()
                strline.Append(.NENCHO_ZOKUNAME2 & vbTab)       '年調続柄フリー２()
                strline.Append(.NENCHO_ZOKUNAME3 & vbTab)       '年調続柄フリー３()
                strline.Append(.NENCHO_ZOKUNAME4 & vbTab)       '年調続柄フリー４()
                strline.Append(.NENCHO_ZOKUNAME5 & vbTab)       '年調続柄フリー５()
                strline.Append(.NENCHO_ZOKUNAME6 & vbTab)       '年調続柄フリー６()
                strline.Append(.dummy7 & vbTab)                 'ダミー部分()
                ' The six birth dates are written grouped by part: first all six combined values,
                ' then six years, six months and six days. The columns are therefore not grouped
                ' member by member.
                strline.Append(.NENCHO_BURTH1 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH2 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH3 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH4 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH5 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH6 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTHYEAR1 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR2 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR3 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR4 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR5 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR6 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHMONTH1 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH2 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH3 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH4 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH5 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH6 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHDAY1 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY2 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY3 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY4 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY5 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY6 & vbTab) '年調生年月日()
                ' Ages, dependant flags, cohabitation, disability and transfer values follow as
                ' further six-element array groups, each read from index 0 to 5 in order.
                strline.Append(.NENCHO_NENREI(0) & vbTab)       '年調年齢１()
                strline.Append(.NENCHO_NENREI(1) & vbTab)       '年調年齢２()
                strline.Append(.NENCHO_NENREI(2) & vbTab)       '年調年齢３()
                strline.Append(.NENCHO_NENREI(3) & vbTab)       '年調年齢４()
                strline.Append(.NENCHO_NENREI(4) & vbTab)       '年調年齢５()
                strline.Append(.NENCHO_NENREI(5) & vbTab)       '年調年齢６()
                strline.Append(.NENCHO_FUYO(0) & vbTab)         '年調扶養親族１()
                strline.Append(.NENCHO_FUYO(1) & vbTab)         '年調扶養親族２()
                strline.Append(.NENCHO_FUYO(2) & vbTab)         '年調扶養親族３()
                strline.Append(.NENCHO_FUYO(3) & vbTab)         '年調扶養親族４()
                strline.Append(.NENCHO_FUYO(4) & vbTab)         '年調扶養親族５()
                strline.Append(.NENCHO_FUYO(5) & vbTab)         '年調扶養親族６()
                strline.Append(.NENCHO_DOKYO(0) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(1) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(2) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(3) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(4) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(5) & vbTab)        '年調同居()
                strline.Append(.NENCHO_SYOGAI(0) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(1) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(2) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(3) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(4) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(5) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_TENKIYO(0) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(1) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(2) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(3) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(4) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(5) & vbTab) '年調転記要()
                ' The six note fields are separate numbered members rather than an array, but they
                ' are still written as one run of six columns.
                strline.Append(.NENCHO_BIKOU1 & vbTab)          '年調備考１()
                strline.Append(.NENCHO_BIKOU2 & vbTab)          '年調備考２()
                strline.Append(.NENCHO_BIKOU3 & vbTab)          '年調備考３()
                strline.Append(.NENCHO_BIKOU4 & vbTab)          '年調備考４()
                strline.Append(.NENCHO_BIKOU5 & vbTab)          '年調備考５()
                strline.Append(.NENCHO_BIKOU6 & vbTab)          '年調備考６()
                ' The HAIGU_ fields are single values, not groups of six. They follow the same
                ' part order as the groups: name, relation, free relation text, combined birth
                ' date, year, month, day, age.
                strline.Append(.HAIGU_NENCHO_NAME & vbTab) '年調氏名()
                strline.Append(.HAIGU_NENCHO_ZOKUGARA & vbTab) '年調続柄()
                strline.Append(.HAIGU_NENCHO_ZOKUNAME & vbTab) '年調続柄フリー()
                strline.Append(.HAIGU_NENCHO_BURTH & vbTab) '年調生年月()
                strline.Append(.HAIGU_NENCHO_BURTHYEAR & vbTab) '年調生年月年()
                strline.Append(.HAIGU_NENCHO_BURTHMONTH & vbTab) '年調生年月月()
                strline.Append(.HAIGU_NENCHO_BURTHDAY & vbTab) '年調生年月日()
                strline.Append(.HAIGU_NENCHO_NENREI & vbTab)    '年調年齢()
                ' The paid-leave columns come before the commuting columns and are written as
                ' loaded, with no padding or conversion.
                strline.Append(.YUKYU_KOSINYM & vbTab)          '有給更新年月()
                strline.Append(.YUKYU_GENDO & vbTab)            '有給限度()
                strline.Append(.YUKYU_KOSINMM & vbTab)          '有給更新月()
                strline.Append(.YUKYU_MINUSKU & vbTab)          '有給マイナス区分()
                strline.Append(.YUKYU_FUYOKU & vbTab)           '有給付与日数()
                strline.Append(.YUKYU_KASAN & vbTab)            '有給加算日数()
                ' The TUKIN_ arrays are read at indexes 0 to 2, so each must hold at least three
                ' elements. They are written grouped by field: three counts, then three months,
                ' then three amounts.
                strline.Append(.TUKIN_TUKISU(0) & vbTab)            '通勤月数()
                strline.Append(.TUKIN_TUKISU(1) & vbTab)            '通勤月数()
                strline.Append(.TUKIN_TUKISU(2) & vbTab)            '通勤月数()
                strline.Append(.TUKIN_SIKYUTUKI(0) & vbTab)     '通勤支給月()
                strline.Append(.TUKIN_SIKYUTUKI(1) & vbTab)     '通勤支給月()
                strline.Append(.TUKIN_SIKYUTUKI(2) & vbTab)     '通勤支給月()
                strline.Append(.TUKIN_KINGAKU(0) & vbTab)       '通勤金額()
                strline.Append(.TUKIN_KINGAKU(1) & vbTab)       '通勤金額()
                strline.Append(.TUKIN_KINGAKU(2) & vbTab)       '通勤金額()
                strline.Append(.TUKIN_BIKOU1 & vbTab)           '通勤備考()
                strline.Append(.TUKIN_BIKOU2 & vbTab)           '通勤備考()
                ' The last column has no trailing tab, so each line contains one tab fewer than it
                ' has columns.
                strline.Append(.TUKIN_BIKOU3)               '通勤備考()

                ' WriteLine receives the StringBuilder itself and writes its ToString text
                ' followed by the line terminator. The output is the same as the explicit ToString
                ' used in the second loop.
                CSVWriter.WriteLine(strline)
            End With
        Next


        '先月からの異動処理分を行う
        For Each row As ESSYMAST2 In AddList
            ' Rows from the previous period's file are written only after every current row, so
            ' they always come last in this call's output, in the order they were found.
            With row
                ' A new builder for each collected record, as in the first loop, so lines do not
                ' share text.
                Dim strline As New System.Text.StringBuilder

                'ダミーデータ入力
                .DAMY1 = New String(" ", 10)
                .DAMY4 = New String(" ", 13)
                .DAMY5 = New String(" ", 10)
                .DAMY6 = New String(" ", 5)
                .dummy7 = New String(" ", 20)

                ' Every Append from here to the last column repeats the first loop's sequence,
                ' constants included, so both kinds of rows share one column layout. A change to
                ' either block must be mirrored in the other.
                strline.Append("Jalnorex00" & vbTab)               '会社コード
                strline.Append("-1" & vbTab)
                strline.Append(.SCODE & vbTab)                  '社員コード
                strline.Append(.SNO & vbTab)                    '社員番号
                strline.Append(.SNAME & vbTab)                  '氏名
                strline.Append(.FURIGANE & vbTab)               'フリガナ
                '有給送込用
                strline.Append(.YUKYU_SYUTOKU & vbTab)          '有給休暇日数付加()
                strline.Append(.YUKYU_CNV_FST_F & vbTab)        '有給休暇日数自動付加計算()
                strline.Append(.DAMY1 & vbTab)                  'ダミー部分()
                strline.Append(.KAIGO_JIKKO_F & vbTab)          '介護保険実行()
                strline.Append(.SYAHO_JIKKO_F & vbTab)          '社会保険実行()
                strline.Append(.SYAHO_KENKOKU & vbTab)          '健康保険標準()
                strline.Append(.SYAHO_KOUSEIKU & vbTab)         '厚生年金標準()
                strline.Append(.SYOKUI & vbTab)                  '職位()
                strline.Append(.ADRESS1 & vbTab)                '住所１()
                strline.Append(.ADRESS2 & vbTab)                '住所２()
                strline.Append(.TEL1 & vbTab)                   '電話番号１()
                strline.Append(.TEL2 & vbTab)                   '電話番号２()
                strline.Append(.TEL3 & vbTab)                   '電話番号３()
                strline.Append(.YOKINKUBUN & vbTab)             '預金区分()
                strline.Append(.SEIKU & vbTab)                  '請求先区分()
                strline.Append(.BURTH & vbTab)                  '生年月日()
                strline.Append(.BURTHYEAR & vbTab)              '生年月日年()
                strline.Append(.BURTHMONTH & vbTab)             '生年月日月()
                strline.Append(.BURTHDAY & vbTab)               '生年月日日()
                strline.Append(.NYUSYA & vbTab)                 '入社年月日()
                strline.Append(.NYUSYAYEAR & vbTab)             '入社年月日年()
                strline.Append(.NYUSYAMONTH & vbTab)            '入社年月日月()
                strline.Append(.NYUSYADAY & vbTab)              '入社年月日()
                strline.Append(.TAISYA & vbTab)                 '退社年月日()
                strline.Append(.TAISYAYEAR & vbTab)             '退社年月日年()
                strline.Append(.TAISYAMONTH & vbTab)            '退社年月日月()
                strline.Append(.TAISYADAY & vbTab)              '退社年月日()
                strline.Append(.T1 & vbTab)                     '担当１　支店()
                strline.Append(.T2 & vbTab)                     '担当２　部課()
                strline.Append(.BIKOU & vbTab)                  '備考()
                strline.Append(.DAMY3 & vbTab)                  'ダミー部分()
                strline.Append(.IRAIBUNKC & vbTab)              '依頼分符号()
                strline.Append(.FURIKOMIBUNKC & vbTab)          '振込分符号()
                strline.Append(.FREECODE1 & vbTab)              'フリーコード１()
                strline.Append(.FREECODE2 & vbTab)              'フリーコード２()
                strline.Append(.FREECODE3 & vbTab)              'フリーコード３()
                strline.Append(.FREECODE4 & vbTab)              'フリーコード４()
                strline.Append(.FREECODE5 & vbTab)              'フリーコード５()
                strline.Append(.DAMY4 & vbTab)                  'ダミー部分()
                strline.Append(.KOUZANO & vbTab)                'コード（補助１）()
                strline.Append(.DAMY5 & vbTab)                  'ダミー部分()
                strline.Append(.HOKENC & vbTab)                 'コード（補助２）()
                strline.Append(.DAMY6 & vbTab)                  'ダミー部分()
                ' Same six-character zero padding as in the first loop: "45" becomes "000045".
                strline.Append(Right("000000" & .YAKSHC, 6) & vbTab)           'コード（補助３）()
                strline.Append(.TEKIYO1 & vbTab)                '摘要１
                strline.Append(.TEKIYO2 & vbTab)                '摘要２()
                strline.Append(.NENCHO_NAME1 & vbTab)           '年調氏名１()
                strline.Append(.NENCHO_NAME2 & vbTab)           '年調氏名２()
                strline.Append(.NENCHO_NAME3 & vbTab)           '年調氏名３()
                strline.Append(.NENCHO_NAME4 & vbTab)           '年調氏名４()
                strline.Append(.NENCHO_NAME5 & vbTab)           '年調氏名５()
                strline.Append(.NENCHO_NAME6 & vbTab)           '年調氏名６()
                strline.Append(.NENCHO_ZOKUGARA(0) & vbTab)       '年調続柄１()
                strline.Append(.NENCHO_ZOKUGARA(1) & vbTab)       '年調続柄２()
                strline.Append(.NENCHO_ZOKUGARA(2) & vbTab)       '年調続柄３()
                strline.Append(.NENCHO_ZOKUGARA(3) & vbTab)       '年調続柄４()
                strline.Append(.NENCHO_ZOKUGARA(4) & vbTab)       '年調続柄５()
                strline.Append(.NENCHO_ZOKUGARA(5) & vbTab)       '年調続柄６()
                strline.Append(.NENCHO_ZOKUNAME1 & vbTab)       '年調続柄フリー１()
                strline.Append(.NENCHO_ZOKUNAME2 & vbTab)       '年調続柄フリー２()
                strline.Append(.NENCHO_ZOKUNAME3 & vbTab)       '年調続柄フリー３()
                strline.Append(.NENCHO_ZOKUNAME4 & vbTab)       '年調続柄フリー４()
                strline.Append(.NENCHO_ZOKUNAME5 & vbTab)       '年調続柄フリー５()
                strline.Append(.NENCHO_ZOKUNAME6 & vbTab)       '年調続柄フリー６()
                strline.Append(.dummy7 & vbTab)                 'ダミー部分()
                strline.Append(.NENCHO_BURTH1 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH2 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH3 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH4 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH5 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTH6 & vbTab) '年調生年月()
                strline.Append(.NENCHO_BURTHYEAR1 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR2 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR3 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR4 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR5 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHYEAR6 & vbTab) '年調生年月年()
                strline.Append(.NENCHO_BURTHMONTH1 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH2 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH3 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH4 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH5 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHMONTH6 & vbTab) '年調生年月月()
                strline.Append(.NENCHO_BURTHDAY1 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY2 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY3 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY4 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY5 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_BURTHDAY6 & vbTab) '年調生年月日()
                strline.Append(.NENCHO_NENREI(0) & vbTab)       '年調年齢１()
                strline.Append(.NENCHO_NENREI(1) & vbTab)       '年調年齢２()
                strline.Append(.NENCHO_NENREI(2) & vbTab)       '年調年齢３()
                strline.Append(.NENCHO_NENREI(3) & vbTab)       '年調年齢４()
                strline.Append(.NENCHO_NENREI(4) & vbTab)       '年調年齢５()
                strline.Append(.NENCHO_NENREI(5) & vbTab)       '年調年齢６()
                strline.Append(.NENCHO_FUYO(0) & vbTab)         '年調扶養親族１()
                strline.Append(.NENCHO_FUYO(1) & vbTab)         '年調扶養親族２()
                strline.Append(.NENCHO_FUYO(2) & vbTab)         '年調扶養親族３()
                strline.Append(.NENCHO_FUYO(3) & vbTab)         '年調扶養親族４()
                strline.Append(.NENCHO_FUYO(4) & vbTab)         '年調扶養親族５()
                strline.Append(.NENCHO_FUYO(5) & vbTab)         '年調扶養親族６()
                strline.Append(.NENCHO_DOKYO(0) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(1) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(2) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(3) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(4) & vbTab)        '年調同居()
                strline.Append(.NENCHO_DOKYO(5) & vbTab)        '年調同居()
                strline.Append(.NENCHO_SYOGAI(0) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(1) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(2) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(3) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(4) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_SYOGAI(5) & vbTab)       '年調障害者()
                strline.Append(.NENCHO_TENKIYO(0) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(1) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(2) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(3) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(4) & vbTab) '年調転記要()
                strline.Append(.NENCHO_TENKIYO(5) & vbTab) '年調転記要()
                strline.Append(.NENCHO_BIKOU1 & vbTab)          '年調備考１()
                strline.Append(.NENCHO_BIKOU2 & vbTab)          '年調備考２()
                strline.Append(.NENCHO_BIKOU3 & vbTab)          '年調備考３()
                strline.Append(.NENCHO_BIKOU4 & vbTab)          '年調備考４()
                strline.Append(.NENCHO_BIKOU5 & vbTab)          '年調備考５()
                strline.Append(.NENCHO_BIKOU6 & vbTab)          '年調備考６()
                strline.Append(.HAIGU_NENCHO_NAME & vbTab) '年調氏名()
                strline.Append(.HAIGU_NENCHO_ZOKUGARA & vbTab) '年調続柄()
                strline.Append(.HAIGU_NENCHO_ZOKUNAME & vbTab) '年調続柄フリー()
                strline.Append(.HAIGU_NENCHO_BURTH & vbTab) '年調生年月()
                strline.Append(.HAIGU_NENCHO_BURTHYEAR & vbTab) '年調生年月年()
                strline.Append(.HAIGU_NENCHO_BURTHMONTH & vbTab) '年調生年月月()
                strline.Append(.HAIGU_NENCHO_BURTHDAY & vbTab) '年調生年月日()
                strline.Append(.HAIGU_NENCHO_NENREI & vbTab)    '年調年齢()
                strline.Append(.YUKYU_KOSINYM & vbTab)          '有給更新年月()
                strline.Append(.YUKYU_GENDO & vbTab)            '有給限度()
                strline.Append(.YUKYU_KOSINMM & vbTab)          '有給更新月()
                strline.Append(.YUKYU_MINUSKU & vbTab)          '有給マイナス区分()
                strline.Append(.YUKYU_FUYOKU & vbTab)           '有給付与日数()
                strline.Append(.YUKYU_KASAN & vbTab)            '有給加算日数()
                strline.Append(.TUKIN_TUKISU(0) & vbTab)            '通勤月数()
                strline.Append(.TUKIN_TUKISU(1) & vbTab)            '通勤月数()
                strline.Append(.TUKIN_TUKISU(2) & vbTab)            '通勤月数()
                strline.Append(.TUKIN_SIKYUTUKI(0) & vbTab)     '通勤支給月()
                strline.Append(.TUKIN_SIKYUTUKI(1) & vbTab)     '通勤支給月()
                strline.Append(.TUKIN_SIKYUTUKI(2) & vbTab)     '通勤支給月()
                strline.Append(.TUKIN_KINGAKU(0) & vbTab)       '通勤金額()
                strline.Append(.TUKIN_KINGAKU(1) & vbTab)       '通勤金額()
                strline.Append(.TUKIN_KINGAKU(2) & vbTab)       '通勤金額()
                strline.Append(.TUKIN_BIKOU1 & vbTab)           '通勤備考()
                strline.Append(.TUKIN_BIKOU2 & vbTab)           '通勤備考()
                strline.Append(.TUKIN_BIKOU3)               '通勤備考()

                ' Writes the line built from the previous period's record after all current rows.
                ' The text is the same as it would be without the explicit ToString call.
                CSVWriter.WriteLine(strline.ToString)
            End With
        Next
        Finally
            ' Close flushes buffered text and releases the file whether the loops finished or
            ' threw. An exception still reaches the caller after this, so False is returned only
            ' for empty input, never for a failure while writing.
            CSVWriter.Close()
        End Try

        ' True means the current records were written. It does not say whether any previous-period
        ' rows were added.
        Return True


    End Function

#End Region

End Class
