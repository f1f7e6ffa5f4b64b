' Converts the old system's fixed-length binary master files into tab-separated Shift_JIS text
' rows, one row per record. Each GetMasterData_ method sizes an array from the file length and
' reads every record in a single FileGet call. Each PutCSV_ method returns False when that read
' yields no records; otherwise it creates the output folder, appends rows that begin with two
' constant columns, and returns True. For past months, the ESKYMAST2 export also loads the
' previous-month ESKYMAST2 file and a base ESSYMAST2 file, whose folders it finds by lowering the
' two-digit number at the end of the data folder name. Both files add staff who left and supply
' the carried-over monthly columns.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.BusinessLogic

''' -----------------------------------------------------------------------------
''' Project	 : Nky.BusinessLogic
''' Class	 : DataIko.NkyDataIkoSelectBusinessLogic
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' 保守移行選択経理明細画面の処理を記述します。
''' </summary>
''' -----------------------------------------------------------------------------
Partial Public Class NkyDataIkoSelectBusinessLogic
Inherits BusinessLogicBase

#Region " ESKYMAST2.DAT 給与所得控除後等の金額の計算書マスター "

    ''' <summary>
    ''' 給与所得控除後等の金額の計算書マスターの内容を表示し、存在する場合は
    ''' CSVを作成します。
    ''' </summary>
    ''' <param name="DatPath">PCに展開してある旧システムのデータの
    '''  機関コード名ボリュームラベル名フォルダ
    '''    自端末より経理事務センター用 
    '''      給与震災等被害事項フォルダ
    '''        給与震災等被害関連フォルダ
    '''          ファイル名
    ''' まで指定する</param>
    ''' <param name="CSVPath">CSVを作成する先のパスをファイル名まで指定
    '''  する</param>
    ''' ※ファイル名と移行対象テーブル名が一致しない場合（FKPHAZ1、移行対象テーブル
    ''' "FKPHAZ" など）もあります。
''' -----------------------------------------------------------------------------
Private Function PutCSV_ESKYMAST2(ByVal DatPath As String, _
                                ByVal CSVPath As String, _
                                ByVal IsPayThisMonth As Boolean) As Boolean

        'マスターデータを取得する(ESKYMAST2 給与所得控除後等の金額の計算書マスター)
        Dim mDatas() As NkyDataIkoSelectBusinessLogic.ESKYMAST2 = GetMasterData_ESKYMAST2(DatPath)
        Dim output As StringBuilder
        Dim csvWriter As StreamWriter
        ' Stays Nothing in this-month mode or when the previous-month file is absent. The output
        ' code below treats Nothing as having no previous month and writes a bare "0" for the
        ' carried-over columns.
        Dim TargetAdjustness() As NkyDataIkoSelectBusinessLogic.ESKYMAST2 = Nothing
        Dim tKinmuFor As Integer
        Dim startMonthStartDate As DateTime
        Dim startMonthEndDate As DateTime
        Dim ACFileInfo As IO.FileInfo
        Dim ACDirName As String
        Dim USEDatPath As String
        Dim tBasePath As String
        Dim tBaseESSYMAST2() As ESSYMAST2

        ' Returning before the writer is created means no folder or file is made when there are no
        ' records.
        If mDatas Is Nothing OrElse mDatas.Length <= 0 Then
            'ない場合
            Return False
        End If

        'フォルダがない場合、作成する
        CreateCSVFolder(CSVPath)

        ' The second argument True opens the file in append mode, so each run adds rows after any
        ' existing content instead of replacing it.
        csvWriter = New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

        Dim msCount As Integer
        Dim i As Integer
        Dim j As Integer
        Dim tEssymathDate As DateTime
        Dim ClsDateUtil As Framework.Library.DateUtil

        If IsPayThisMonth = False Then
            '過去分の処理
            '前月のファイルパスを作成
            ACFileInfo = New IO.FileInfo(DatPath)
            ACDirName = ACFileInfo.DirectoryName
            ' The trailing separator is stripped so that Right(ACDirName, 2) reads the two digits
            ' of the folder name and not the backslash.
            If Right(ACDirName, 1) = "\" Then
                ACDirName = Left(ACDirName, ACDirName.Length - 1)
            End If
            ' Lowers the last two digits of the data folder by one and points at that folder's
            ' ESKYMAST2.DAT. For example, "...\07" becomes "...\06\ESKYMAST2.DAT". CInt throws if
            ' those two characters are not digits.
            ACDirName = Left(ACDirName, ACDirName.Length - 2) & Format(CInt(Right(ACDirName, 2)) - 1, "00") & "\ESKYMAST2.DAT"

            'ESKYMAST2情報の取得
            If File.Exists(ACDirName) = True Then
                ' Loaded only when the file exists; otherwise TargetAdjustness keeps its Nothing
                ' value.
                TargetAdjustness = GetMasterData_ESKYMAST2(ACDirName)
            End If

        End If

        'ESSYMAST2情報の取得
        'もとのパスの１つ上のフォルダにある基準フォルダに格納されている（経理事務センター用は含まない）
        USEDatPath = Replace(DatPath, "\ESKYMAST2.DAT", "")
        ' Replace compares case-sensitively by default, so DatPath must end in exactly
        ' "\ESKYMAST2.DAT". Otherwise the last two characters are not the folder digits and CInt
        ' throws. The same number serves both as the folder to step back from and as the era year
        ' for the date window.
        tKinmuFor = CInt(Right(USEDatPath, 2))
        ' Takes the two-digit number that ends the folder path and subtracts one to find the
        ' base folder, e.g. "...\12" becomes "...\11\ESSYMAST2.DAT". Only the last two
        ' characters of the path are changed.
        tBasePath = Left(USEDatPath, USEDatPath.Length - 2) & Format(tKinmuFor - 1, "00") & "\ESSYMAST2.DAT"

        ClsDateUtil = New Framework.Library.DateUtil

        'かんむ年からだと計算がややこしいため西暦に変換する
        startMonthStartDate = ClsDateUtil.ToChristianEra(Framework.Library.DateUtil.EraNumber.Heisei, tKinmuFor, 1, 1)
        ' The window runs from January 1 to January 31 of era year tKinmuFor. For folder "...\20",
        ' leaving dates from day 1 to day 31 of the first month of era year 20 qualify.
        startMonthEndDate = ClsDateUtil.ToChristianEra(Framework.Library.DateUtil.EraNumber.Heisei, tKinmuFor, 1, 31)

        Dim TargetSNO As String

        If IsPayThisMonth = False Then

            ' When the base ESSYMAST2 file is missing, no leavers are added and only the
            ' current-month records are exported.
            If File.Exists(tBasePath) Then
                'ESSYMAST2情報の取得
                tBaseESSYMAST2 = GetMasterData_ESSYMAST2(tBasePath)

                ' Adds staff who left during the period. Each base record with TAISYA "H" and
                ' a leaving date inside startMonthStartDate..startMonthEndDate adds the first
                ' previous-month ESKYMAST2 record with the same SNO. Nothing is added when the
                ' previous-month file was missing.
                For msCount = 0 To tBaseESSYMAST2.Length - 1
                    With tBaseESSYMAST2(msCount)
                        'タイプ が H
                        If .TAISYA.Trim = "H" Then
                            ' The leaving year, month and day are text fields converted with CInt,
                            ' so a blank or non-numeric value throws here.
                            tEssymathDate = ClsDateUtil.ToChristianEra(Framework.Library.DateUtil.EraNumber.Heisei, CInt(.TAISYAYEAR), CInt(.TAISYAMONTH), CInt(.TAISYADAY))
                            ' Both bounds are inclusive, so leaving dates on the first and on the
                            ' thirty-first count.
                            If tEssymathDate >= startMonthStartDate AndAlso tEssymathDate <= startMonthEndDate Then
                                If TargetAdjustness IsNot Nothing Then
                                    For i = 0 To TargetAdjustness.Length - 1
                                        If TargetAdjustness(i).SNO = .SNO Then
                                            ' Grows the array by one and keeps its contents. There
                                            ' is no check against records already in mDatas, so an
                                            ' SNO that is both current and a leaver appears in two
                                            ' rows.
                                            ReDim Preserve mDatas(mDatas.Length)
                                            mDatas(mDatas.Length - 1) = TargetAdjustness(i)
                                            Exit For
                                        End If
                                    Next i
                                End If
                            End If
                        End If
                    End With

                Next msCount

            End If
        End If

        ' Leavers appended above come last, so their rows are written after all of the
        ' current-month rows.
        For i = 0 To mDatas.Length - 1
            output = New StringBuilder()
            With mDatas(i)
                ' The filler fields are overwritten with blank strings of fixed widths 1, 1 and 3,
                ' so their columns hold spaces whatever the file contained.
                .DAMY1 = "".PadLeft(1)
                .DAMY2 = "".PadLeft(1)
                .DAMY3 = "".PadLeft(3)

                output.Append("Jalnorex00" & vbTab)
                output.Append("-1" & vbTab)
                '許務者未使用
                output.Append(.SCODE & vbTab)
                output.Append(.SNO & vbTab)
                output.Append(.KYUYOKU & vbTab)
                output.Append(.ZEIKU & vbTab)
                output.Append(.HAIGU & vbTab)
                output.Append(.DAMY1 & vbTab)
                output.Append(.TOKUFU & vbTab)
                output.Append(.ROZIN & vbTab)
                output.Append(.RDOKYO & vbTab)
                output.Append(.SYOGAI & vbTab)
                output.Append(.SDOKYO & vbTab)
                output.Append(.TOKUSYO & vbTab)
                output.Append(.TDOKYO & vbTab)
                output.Append(.HSYOGAI & vbTab)
                output.Append(.HTOKUSYO & vbTab)
                output.Append(.HRONEN & vbTab)
                output.Append(.HKAFU & vbTab)
                output.Append(.HGAKUSEI & vbTab)
                output.Append(.HAISYOGAI & vbTab)
                output.Append(.HAITOKUSYO & vbTab)
                output.Append(.DAMY2 & vbTab)

                ' The / operator performs floating-point division. For example, a value of 2500000
                ' is written as 250, and a value of 12345 as 1.2345.
                output.Append((.BASEKYU / 10000) & vbTab)
                output.Append(.HFTIMEOUT & vbTab)
                output.Append(.HSTIMEOUT & vbTab)
                output.Append(.KFTIMEOUT & vbTab)
                output.Append(.KSTIMEOUT & vbTab)
                output.Append(.KEKKINTAN & vbTab)
                output.Append(.FUSYUROTAN & vbTab)
                output.Append(.TUKINKU & vbTab)
                output.Append(.OTOFU & vbTab)
                output.Append(.HYOZYUN & vbTab)
                output.Append(.KENHO & vbTab)
                output.Append(.KOSEI & vbTab)
                output.Append(.NENKIN & vbTab)
                output.Append(.KOYOKU & vbTab)
                output.Append(.ZYUMINZEI & vbTab)
                output.Append(.ROKUSA & vbTab)
                output.Append(.OTURAN & vbTab)
                output.Append(.IRAICODE & vbTab)
                output.Append(.FURIKOMICODE & vbTab)

                '端数処理区分
                For j = 0 To 19
                    ' Only the first 17 allowance slots consult TeateBuai. Slots 17 to 19 are
                    ' always written unchanged.
                    If j < 17 Then
                        ' When the flag for slot j is 1, the amount is passed through the
                        ' framework's Divide by 100 and then RoundDown to zero places. Any other
                        ' flag writes the raw value.
                        If TeateBuai(j) = 1 Then
                            output.Append(Framework.Library.Math.RoundDown(Framework.Library.Math.Divide(.TEATEKIN(j), 100, 10), 0) & vbTab)
                        Else
                            output.Append(.TEATEKIN(j) & vbTab)
                        End If
                    Else
                        output.Append(.TEATEKIN(j) & vbTab)
                    End If

                Next
                '端数処理区分
                For j = 0 To 19
                    ' Unlike the allowance loop, all 20 deduction slots consult KojoBuai with the
                    ' same rule.
                    If KojoBuai(j) = 1 Then
                        output.Append(Framework.Library.Math.RoundDown(Framework.Library.Math.Divide(.KOJOKIN(j), 100, 10), 0) & vbTab)
                    Else
                        output.Append(.KOJOKIN(j) & vbTab)
                    End If

                Next

                output.Append(.FUYO & vbTab)

                ' Both branches write 12 monthly columns. This month writes slots 0 to 11
                ' directly. Past months shift by one: the first column is the previous month's
                ' slot 11, followed by the current slots 0 to 10.
                If IsPayThisMonth = True Then
                    For j = 0 To 11
                        output.Append(CStr(.FUYOSOSU(j)) & vbTab)
                    Next
                Else
                    '過去分
                    '合計における前月の値を取得する

                    If TargetAdjustness Is Nothing OrElse TargetAdjustness.Length = 0 Then
                        'ないとき
                        output.Append("0" & vbTab)
                    Else
                        ' Stays "0" when the previous-month file has no record with this SNO. Only
                        ' the first matching record is used.
                        TargetSNO = "0"
                        For j = 0 To TargetAdjustness.Length - 1
                            If TargetAdjustness(j).SNO = .SNO Then
                                'b. SNO ＝ 旧システムのESKYMAST11.SNO の場合
                                TargetSNO = CStr(TargetAdjustness(j).FUYOSOSU(11))
                                Exit For
                            End If
                        Next
                        output.Append(TargetSNO & vbTab)
                    End If

                    For j = 0 To 10
                        output.Append(CStr(.FUYOSOSU(j)) & vbTab)
                    Next
                End If


                ' Each value is zero-padded to exactly four characters. For example, 7 becomes
                ' "0007" and 12345 becomes "2345", because Right keeps only the last four
                ' characters.
                If IsPayThisMonth = True Then
                    '０パディングした値を取得する

                    For j = 0 To 11
                        output.Append(Right("0000" & CStr(.SIKYU(j)), 4) & vbTab)
                    Next
                Else
                    '過去分

                    If TargetAdjustness Is Nothing OrElse TargetAdjustness.Length = 0 Then
                        'ないとき
                        output.Append("0" & vbTab)
                    Else
                        TargetSNO = "0"
                        For j = 0 To TargetAdjustness.Length - 1
                            If TargetAdjustness(j).SNO = .SNO Then
                                'b. SNO ＝ 旧システムのESKYMAST11.SNO の場合
                                TargetSNO = CStr(TargetAdjustness(j).SIKYU(11))
                                Exit For
                            End If
                        Next
                        ' When previous-month data exists but no SNO matches, the "0" default is
                        ' padded to "0000". When no previous-month data was read at all, the
                        ' branch above writes a bare "0".
                        output.Append(Right("0000" & TargetSNO, 4) & vbTab)
                    End If

                    For j = 0 To 10
                        output.Append(Right("0000" & CStr(.SIKYU(j)), 4) & vbTab)
                    Next
                End If

                output.Append(.YUKYU & vbTab)
                output.Append(.TOKUFU2 & vbTab)
                output.Append(.DAMY3 & vbTab)
                output.Append(.SYUSEI & vbTab)
                output.Append(.RDOKYO1 & vbTab)
                output.Append(.RDOKYO2 & vbTab)
                output.Append(.SEIKU & vbTab)
                output.Append(.YUKYU_ZENYUKYUZAN & vbTab)
                For j = 0 To 3
                    output.Append(CStr(.SYOYO_FUYOSOSU(j)) & vbTab)
                Next

                For j = 0 To 3
                    ' Same four-character padding as the monthly payment columns. For example, 45
                    ' becomes "0045".
                    output.Append(Right("0000" & CStr(.SYOYO_SIKYU(j)), 4))

                    ' A tab is placed only between the four values, so each row ends without a
                    ' trailing tab.
                    If j < 3 Then
                        output.Append(vbTab)
                    End If
                Next


                'd. 取得データを行頭から行末まで、後ろにスペースを付加する処理をせずCSV書込
                csvWriter.WriteLine(output.ToString)

            End With

        Next

        'ファイルを閉じる
        csvWriter.Close()

        ' True signals that at least one row was written. The only False path is an empty or
        ' missing record set.
        Return True
    End Function

#End Region

#Region " ESBMAST.DAT 銀行支店・郵便局を決定するための銀行マスター "

    ''' <summary>
    ''' 銀行マスターファイル
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1801:ReviewUnusedParameters")> _
    Private Function GetMasterData_ESBMAST(ByVal DatPath As String) As NkyDataIkoSelectBusinessLogic.ESBMAST()
        Dim ACReadCount As Integer
        Dim ACFileLength As Integer
        Dim datFileInfo As FileInfo
        Dim fileNo As Integer
        Dim ret() As NkyDataIkoSelectBusinessLogic.ESBMAST

        ReDim ret(0)
        datFileInfo = New FileInfo(DatPath)
        ' FileInfo.Length throws FileNotFoundException when the file does not exist. CInt throws
        ' OverflowException for files larger than Integer.MaxValue bytes.
        ACFileLength = CInt(datFileInfo.Length)

        'ファイルの件数
        ACReadCount = ACFileLength \ Len(ret(0))

        If ACReadCount < 1 Then
            ' ReDim to -1 gives a zero-length array, which the PutCSV_ESBMAST check turns into a
            ' False result.
            ReDim ret(-1)
            Return ret
        End If

        ReDim ret(0 To ACReadCount - 1)

        fileNo = FreeFile()

        ' FreeFile supplies an unused file number. Binary mode reads from the start of the file
        ' with no record structure imposed beyond the element type.
        FileOpen(fileNo, DatPath, OpenMode.Binary)

        Try
            ' Passing the whole array fills every element in order, one fixed-length record after
            ' another.
            FileGet(fileNo, ret)
        Finally
            ' Finally closes the file number even when FileGet throws.
            FileClose(fileNo)
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' 銀行マスターの内容を表示し、存在する場合はCSVを作成します。
    ''' </summary>
    ''' <param name="DatPath">PCに展開してある旧システムのデータの
    '''  機関コード名ボリュームラベル名フォルダ
    '''    自端末より経理事務センター用 
    '''      給与震災等被害事項フォルダ
    '''        給与震災等被害関連フォルダ
    '''          ファイル名
    ''' まで指定する</param>
    ''' <param name="CSVPath">CSVを作成する先のパスをファイル名まで指定
    '''  する</param>
    ''' -----------------------------------------------------------------------------
    Private Function PutCSV_ESBMAST(ByVal DatPath As String, _
                                    ByVal CSVPath As String) As Boolean

        Dim mDatas() As NkyDataIkoSelectBusinessLogic.ESBMAST
        Dim output As StringBuilder
        Dim csvWriter As StreamWriter

        mDatas = GetMasterData_ESBMAST(DatPath)

        If mDatas Is Nothing OrElse mDatas.Length <= 0 Then
            'ない場合
            Return False
        End If

        'フォルダがない場合、作成する
        CreateCSVFolder(CSVPath)

        csvWriter = New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

        Dim i As Integer

        For i = 0 To mDatas.Length - 1

            output = New StringBuilder()
            'ヘッダー部分
            output.Append("Jalnorex00" & vbTab)
            output.Append("-1" & vbTab)

            ' Left-pads the code with zeros to seven characters. For example, "123" becomes
            ' "0000123", and a code longer than seven characters keeps only its last seven.
            output.Append(Right("0000000" & mDatas(i).GCODE, 7) & vbTab)
            output.Append(mDatas(i).GNAME1 & vbTab)
            output.Append(mDatas(i).GNAMEKANA1 & vbTab)
            output.Append(mDatas(i).GNAME2 & vbTab)
            ' The last field has no tab after it, so the row has no trailing separator.
            output.Append(mDatas(i).GNAMEKANA2)

            '書き込み
            csvWriter.WriteLine(output.ToString)

        Next

        'ファイルを閉じる
        csvWriter.Close()

        Return True
    End Function

#End Region

#Region " ESHTBL2.DAT 給与関連簡易マスター "

    ''' <summary>
    ''' I-O割合率等を記録する給与関連簡易マスターファイル
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1801:ReviewUnusedParameters")> _
    Private Function GetMasterData_ESHTBL2(ByVal DatPath As String) As NkyDataIkoSelectBusinessLogic.ESHTBL2()
        Dim ACReadCount As Integer
        Dim ACFileLength As Integer
        Dim datFileInfo As FileInfo
        Dim fileNo As Integer
        Dim ret() As NkyDataIkoSelectBusinessLogic.ESHTBL2

        ReDim ret(0)
        datFileInfo = New FileInfo(DatPath)
        ACFileLength = CInt(datFileInfo.Length)

        'ファイルの件数
        ACReadCount = ACFileLength \ Len(ret(0))

        If ACReadCount < 1 Then
            ReDim ret(-1)
            Return ret
        End If

        ReDim ret(0 To ACReadCount - 1)

        fileNo = FreeFile()

        FileOpen(fileNo, DatPath, OpenMode.Binary)

        Try
            FileGet(fileNo, ret)
        Finally
            FileClose(fileNo)
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' 給与関連簡易マスターの内容を表示し、存在する場合はCSVを作成します。
    ''' </summary>
    ''' <param name="DatPath">PCに展開してある旧システムのデータの
    '''  機関コード名ボリュームラベル名フォルダ
    '''    自端末より経理事務センター用 
    '''      給与震災等被害事項フォルダ
    '''        給与震災等被害関連フォルダ
    '''          ファイル名
    ''' まで指定する</param>
    ''' <param name="CSVPath">CSVを作成する先のパスをファイル名まで指定
    '''  する</param>
    ''' -----------------------------------------------------------------------------
    Private Function PutCSV_ESHTBL2(ByVal DatPath As String, _
                                    ByVal CSVPath As String) As Boolean

        Dim mDatas() As NkyDataIkoSelectBusinessLogic.ESHTBL2
        Dim output As StringBuilder
        Dim csvWriter As StreamWriter

        mDatas = GetMasterData_ESHTBL2(DatPath)

        If mDatas Is Nothing OrElse mDatas.Length <= 0 Then
            'ない場合
            Return False
        End If

        'フォルダがない場合、作成する
        CreateCSVFolder(CSVPath)

        ' Append mode, so rerunning the export adds duplicate rows to an existing file.
        csvWriter = New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

        Dim i As Integer

        For i = 0 To mDatas.Length - 1

            output = New StringBuilder()

            'ダミー項目
            mDatas(i).DAMY = "".PadLeft(13)

            'ヘッダー部分
            output.Append("Jalnorex00" & vbTab)
            output.Append("-1" & vbTab)

            ' Floating-point division by 100. For example, a stored 1250 is written as 12.5.
            output.Append(mDatas(i).HMANPERCENT / 100 & vbTab)
            output.Append(mDatas(i).HWOMANPERCENT / 100 & vbTab)
            output.Append(mDatas(i).STANDARDREWARDMONTHLYSUM_UNDER & vbTab)
            output.Append(mDatas(i).STANDARDREWARDMONTHLYSUM_UPPER & vbTab)
            output.Append(mDatas(i).DAMY & vbTab)
            output.Append(mDatas(i).YEAR & vbTab)
            output.Append(mDatas(i).MONTH & vbTab)
            ' Written without a trailing tab, which ends the row.
            output.Append(mDatas(i).DAY)

            '書き込み
            csvWriter.WriteLine(output.ToString)

        Next

        'ファイルを閉じる
        csvWriter.Close()

        ' Returned only after every record has been written.
        Return True
    End Function

#End Region

#Region " ESKTITBL2 給与計算用汎用マスターファイル(作業用）"

    ''' <summary>
    ''' 給与計算用汎用マスターファイル(作業用）ファイル
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1801:ReviewUnusedParameters")> _
    Private Function GetMasterData_ESKTITBL2(ByVal DatPath As String) As NkyDataIkoSelectBusinessLogic.ESKTITBL2()
        Dim ACReadCount As Integer
        Dim ACFileLength As Integer
        Dim datFileInfo As FileInfo
        Dim fileNo As Integer
        Dim ret() As NkyDataIkoSelectBusinessLogic.ESKTITBL2

        ReDim ret(0)
        datFileInfo = New FileInfo(DatPath)
        ' Same sizing rule as the other readers: CInt of the byte length, then whole records only.
        ACFileLength = CInt(datFileInfo.Length)

        'ファイルの件数
        ACReadCount = ACFileLength \ Len(ret(0))

        ' An empty or too-short file returns a zero-length array rather than Nothing.
        If ACReadCount < 1 Then
            ReDim ret(-1)
            Return ret
        End If

        ReDim ret(0 To ACReadCount - 1)

        fileNo = FreeFile()

        FileOpen(fileNo, DatPath, OpenMode.Binary)

        Try
            ' The entire file is read into the array in one call and closed in Finally.
            FileGet(fileNo, ret)
        Finally
            FileClose(fileNo)
        End Try

        Return ret

    End Function

#End Region

End Class
