' Reads fixed-length binary DAT records from a payroll data folder and turns them into CSV and
' tab-separated files in an output folder. CreateKomonsakiSelectCSV deletes earlier output, finds
' the year folders, and has PutCSV_KomonsakiList read each folder's ESCNAME2.DAT through
' GetMasterData_ESCNAME2. Each record becomes one comma-separated row appended to the CompanyList
' field, and the field's whole content is then written to the list file. CreateALLMasterCSV
' converts one company folder file by file through the PutCSV_* methods. It logs each conversion
' that returns False and carries on, so only an exception stops it. CompanyList keeps its rows
' between calls on the same instance.
Imports System.IO
Imports Jalnorex.Ixvorio.Framework.Library

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.1.2")>
Partial Public Class NkyDataIkoSelectBusinessLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region " フィールド "

    'CSVファイル名
    Public Const CsvNameKomonsakiList As String = "Iko_0_Nky_00000_M_CmmKomonsakiList.CSV" ' 顧問先リスト
    ''' <summary>
    ''' {0} is filled with KomonsakiID by CreateALLMasterCSV, so every per-company file name carries
    ''' the company ID; the list name above has no placeholder.
    ''' </summary>
    Public Const CsvNameKomonsakiInfo As String = "Iko_0_Nky_{0}_M_CmmKomonsakiInfo.CSV" ' 顧問先基本情報
    Public Const CsvNameESCNAME2 As String = "Iko_0_Nky_{0}_ESCNAME2.CSV" ' 会社
    Public Const CsvNameESVMAST As String = "Iko_0_Nky_{0}_ESVMAST.CSV" ' 部課マスタ
    Public Const CsvNameESSYMAST2 As String = "Iko_0_Nky_{0}_ESSYMAST2.CSV" ' 社員マスタ
    ''' <summary>
    ''' {1} is a two-digit month from "01" to "12". Without IsPayThisMonth it is the DAT file's
    ''' month plus one, so ESKYUYO205.DAT is written with "06".
    ''' </summary>
    Public Const CsvNameESKYUYO2 As String = "Iko_0_Nky_{0}_ESKYUYO2{1}.CSV" ' 給与データ
    ''' <summary>
    ''' {1} is the two-digit bonus round "01" to "04", taken from ESSYOYO201.DAT to ESSYOYO204.DAT.
    ''' </summary>
    Public Const CsvNameESSYOYO2 As String = "Iko_0_Nky_{0}_ESSYOYO2{1}.CSV" ' 賞与データ
    Public Const CsvNameESYAMAST As String = "Iko_0_Nky_{0}_ESYAMAST.CSV" ' 役所マスタ
    Public Const CsvNameESIMAST As String = "Iko_0_Nky_{0}_ESIMAST.CSV" ' 職位マスタ
    Public Const CsvNameESKYMAST2 As String = "Iko_0_Nky_{0}_ESKYMAST2.CSV" ' 給与マスタ
    Public Const CsvNameESBMAST As String = "Iko_0_Nky_{0}_ESBMAST.CSV" ' 銀行マスタ
    Public Const CsvNameESHTBL2 As String = "Iko_0_Nky_{0}_ESHTBL2.CSV" ' 社会保険税率マスタ
    Public Const CsvNameESKTITBL2 As String = "Iko_0_Nky_{0}_ESKTITBL2.CSV" ' 給与手当・控除マスタ
    Public Const CsvNameESSTITBL2 As String = "Iko_0_Nky_{0}_ESSTITBL2.CSV" ' 賞与手当・控除マスタ
    Public Const CsvNameESBKOZA As String = "Iko_0_Nky_{0}_ESBKOZA.CSV" ' 給与振込銀行マスタ
    ''' <summary>
    ''' SANTEI2.DAT and GEHEN2.DAT are both converted to this one name, so the same target is used
    ''' twice when both files exist.
    ''' </summary>
    Public Const CsvNameSANTEI2 As String = "Iko_0_Nky_{0}_SANTEI2.CSV" ' 社保算定・社保月変ファイル
    Public Const CsvNameESFREE01 As String = "Iko_0_Nky_{0}_ESFREE01.CSV" ' フリーコードマスタ

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " 個人特例事業所コード "
    ''' <summary>
    ''' New Byte(16) allocates 17 elements, indices 0 to 16.
    ''' </summary>
    Dim TeateBuai() As Byte = New Byte(16) {}      '個人特例事業所 手当事業所名の有無
    ''' <summary>
    ''' New Byte(19) allocates 20 elements, indices 0 to 19.
    ''' </summary>
    Dim KojoBuai() As Byte = New Byte(19) {}       '個人特例事業所 控除事業所名の有無
#End Region

    ' 顧問先を検索するための事業所名の文字列
    Dim CompanyList As New System.Text.StringBuilder

#Region "顧問先リスト情報の作成"
    ''' <summary>顧問先リストの作成</summary>
    ''' <param name="CsvFolder">[IN]出力先フォルダパス</param>
    ''' <param name="DatPath">[IN]データが格納されているフォルダパス</param>
    ''' <returns>True:処理成功, False:処理失敗</returns>
    ''' <remarks>顧問先リスト作成</remarks>
    Public Function CreateKomonsakiSelectCSV(ByVal userContext As Jalnorex.Ixvorio.Framework.Data.UserContextData, ByVal CsvFolder As String, ByVal DatPath As String, ByVal Year As Integer, ByVal UseSystem As String) As Boolean
        'DAT名（名給）
        Dim dic_Esvmast As New ArrayList
        ' Receives the year folders under DatPath that match the "D*" plus two-digit-year pattern.
        Dim RetDic_Esvmast() As String

        ' Set again for each folder: True only when the folder name passes both the length check
        ' and the numeric check below.
        Dim Fr As Boolean

        Dim strCSVPath As String

        Dim swEsvmast As StreamWriter

        Dim i As Integer

        ' Every file in CsvFolder matching Iko_*_Nky_*.CSV is deleted first, including per-company
        ' files from earlier runs, before any new input is checked. There is no Try here, so a
        ' missing CsvFolder throws to the caller.
        Dim Hik() As String = Directory.GetFiles(CsvFolder, "Iko_*_Nky_*.CSV")
        For i = 0 To Hik.Length - 1
            Dim CsvDelete As String = Hik(i)
            File.Delete(CsvDelete)
        Next

        '出力先ファイルパス
        strCSVPath = CsvFolder & CsvNameKomonsakiList


        ' When DatPath does not exist, the scan is skipped and the list file is still written with
        ' whatever CompanyList already holds. strCSVPath is joined without a separator, so
        ' CsvFolder must end with one here, unlike CreateALLMasterCSV, which inserts "\".
        If Directory.Exists(DatPath) Then
            '事業ファイル直下サブフォルダ（年）のフォルダ情報を取得
            RetDic_Esvmast = Directory.GetDirectories(DatPath, "D*" & Right("00" & Year, 2))

            ' The pattern takes the last two digits of Year, so 2019 gives "D*19" and 5 gives
            ' "D*05". A False return here comes after the old CSVs are already deleted, and no
            ' list file is written.
            If RetDic_Esvmast Is Nothing OrElse RetDic_Esvmast.Length <= 0 Then
                Return False
            End If

            '年のフォルダ内サブフォルダ（月）のフォルダ情報を取得
            For i = 0 To RetDic_Esvmast.Length - 1

                ' Only folder names of exactly seven characters are accepted, for example
                ' "D201919", which is "D" plus six more characters.
                If Path.GetFileName(RetDic_Esvmast(i)).Length = 7 Then
                    Try
                        ' Right takes the last six characters of the full path. Because the name
                        ' is seven characters long, these are the six after the leading "D".
                        ' "201919" parses and marks the folder as valid. A non-numeric tail
                        ' throws, and the Catch marks the folder as invalid.
                        Integer.Parse(Right(RetDic_Esvmast(i), 6))
                        Fr = True
                    Catch ex As Exception
                        Fr = False
                    End Try
                Else
                    Fr = False
                End If

                If Fr = True Then
                    ' Only the path is stored here. Whether ESCNAME2.DAT actually exists is
                    ' checked in the loop below, and folders without it are silently skipped.
                    dic_Esvmast.Add(RetDic_Esvmast(i) & "\ESCNAME2.DAT")
                End If
            Next

            '取得後処理用変数を作成
            Dim Tmp As String

            '顧問先リストを検索する事業所名文字列を取得する為に
            'ファイル件数分処理実行
            For Each Tmp In dic_Esvmast
                '顧問先ファイルが存在する場合
                If File.Exists(Tmp) Then
                    '顧問先リストCSVファイルを出力する
                    ' Returning here skips writing the list file, and rows already appended to
                    ' CompanyList stay in the field.
                    If Not Me.PutCSV_KomonsakiList(Tmp, UseSystem) Then
                        Return False
                    End If
                End If
            Next

        End If


        '事業所リストを書き込むファイル（マスター）を作成する
        Call CreateCSVFolder(strCSVPath)

        '顧問先リストファイルを出力する為のStreamWriterオブジェクト生成
        swEsvmast = New StreamWriter(strCSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

        ' The writer was opened in append mode. Since matching files were deleted at the start,
        ' the list file starts empty for this run, and it receives all of CompanyList as Shift_JIS
        ' text.
        swEsvmast.Write(Me.CompanyList.ToString())

        swEsvmast.Close()


        ' True is also returned when DatPath is missing or no valid year folder held an
        ' ESCNAME2.DAT, in which case the list file may be empty.
        Return True

    End Function
#End Region


#Region "顧問先情報CSV作成(マスターその他)"
    ''' <summary>ファイルをResultDataCommonオブジェクトに読み込む</summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="KomonsakiID">[IN]顧問先ID</param>
    ''' <param name="DatPath">[IN]データが格納されているフォルダパス</param>
    ''' <param name="CsvFolder">[IN]出力先フォルダパス</param>
    ''' <returns>True:処理成功, False:処理失敗</returns>
    ''' <remarks>オブジェクト内容の書き込み</remarks>
    Public Function CreateALLMasterCSV(ByVal userContext As Jalnorex.Ixvorio.Framework.Data.UserContextData, ByVal KomonsakiID As String, ByVal DatPath As String _
                              , ByVal CsvFolder As String, ByVal IsPayThisMonth As Boolean) As Boolean

        ' Any exception from a conversion below ends the whole run with False, so the files after
        ' it are not produced. A conversion that returns False is only logged.
        Try
            ' One flag is reused for every conversion result. It only decides whether to log, and
            ' never decides the method's return value.
            Dim Master1 As Boolean

            '顧問先基本情報CSVファイル作成
            '------------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESCNAME2.DAT") Then
                ' The same ESCNAME2.DAT is read twice, once here for the basic-information file
                ' and again below for the company file.
                Master1 = Me.PutCSV_KomonsakiInfo(DatPath & "\ESCNAME2.DAT", CsvFolder & "\" & String.Format(CsvNameKomonsakiInfo, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "顧問先基本情報ファイルの作成に失敗しました。")
                End If
            End If

            'ESCNAME2
            '------------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESCNAME2.DAT") Then
                ' IsPayThisMonth is passed on, so the company file's content can depend on the
                ' same switch that picks the salary month numbering below.
                Master1 = Me.PutCSV_ESCNAME2(DatPath & "\ESCNAME2.DAT", CsvFolder & "\" & String.Format(CsvNameESCNAME2, KomonsakiID), IsPayThisMonth)
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "会社ファイルの作成に失敗しました。")
                End If
            End If

            '部課マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESVMAST.DAT") Then
                Master1 = Me.PutCSV_ESVMAST(DatPath & "\ESVMAST.DAT", CsvFolder & "\" & String.Format(CsvNameESVMAST, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "部課マスタの作成に失敗しました。")
                End If
            End If

            '社員マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESSYMAST2.DAT") Then
                ' The employee master also receives IsPayThisMonth.
                Master1 = Me.PutCSV_ESSYMAST2(DatPath & "\ESSYMAST2.DAT", CsvFolder & "\" & String.Format(CsvNameESSYMAST2, KomonsakiID), IsPayThisMonth)
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "社員マスタの作成に失敗しました。")
                End If
            End If

            ' 給与データ
            '-----------------------------------------------------------------------------------
            For i As Integer = 1 To 12
                ' With IsPayThisMonth, DAT month i is written as CSV month i, for example
                ' ESKYUYO203.DAT becomes month "03" and the month argument "3".
                If IsPayThisMonth Then
                    If File.Exists(DatPath & "\ESKYUYO2" & Right("0" & i, 2) & ".DAT") Then
                        Master1 = Me.PutCSV_ESKYUYO2(DatPath & "\ESKYUYO2" & Right("0" & i, 2) & ".DAT", CsvFolder & "\" & String.Format(CsvNameESKYUYO2, KomonsakiID, Right("0" & i, 2)), CStr(i))
                        If Not Master1 Then
                            Logger.Instance.WriteLine(LogLevel.Error, String.Format("給与データ（{0}月分）の作成に失敗しました。", i))
                        End If
                    End If
                Else
                    ' Without IsPayThisMonth, every month shifts up by one. In this branch the
                    ' current folder's ESKYUYO212.DAT is never read; December comes from the
                    ' previous year's folder instead.
                    If i = 12 Then
                        ' Without IsPayThisMonth, the December file comes from the previous
                        ' year's folder. The last two characters of DatPath are read as a
                        ' number and reduced by one, so a path ending "19" looks in the same
                        ' path ending "18". The number is zero-padded to two digits, so "10"
                        ' becomes "09" and "00" becomes "99". Non-digits make CInt throw, which
                        ' the outer Catch turns into False, and the remaining files are
                        ' skipped. DatPath must not end with a separator.
                        If File.Exists(DatPath.Substring(0, DatPath.Length - 2) & Right("0" & ((CInt(Right(DatPath, 2)) + 99) Mod 100), 2) & "\ESKYUYO212.DAT") Then
                            ' The previous year's December is written as month "01", and the month
                            ' argument is "1".
                            Master1 = Me.PutCSV_ESKYUYO2(DatPath.Substring(0, DatPath.Length - 2) & Right("0" & ((CInt(Right(DatPath, 2)) + 99) Mod 100), 2) & "\ESKYUYO212.DAT", CsvFolder & "\" & String.Format(CsvNameESKYUYO2, KomonsakiID, "01"), "1")
                            If Not Master1 Then
                                Logger.Instance.WriteLine(LogLevel.Error, "給与データ（1月分）の作成に失敗しました。")
                            End If
                        End If
                    Else
                        ' Months 1 to 11 are read from the current folder and labelled one month
                        ' later. For example, i = 11 reads ESKYUYO211.DAT and writes suffix "12"
                        ' with month "12".
                        If File.Exists(DatPath & "\ESKYUYO2" & Right("0" & i, 2) & ".DAT") Then
                            Master1 = Me.PutCSV_ESKYUYO2(DatPath & "\ESKYUYO2" & Right("0" & i, 2) & ".DAT", CsvFolder & "\" & String.Format(CsvNameESKYUYO2, KomonsakiID, Right("0" & (i + 1), 2)), CStr(i + 1))
                            If Not Master1 Then
                                Logger.Instance.WriteLine(LogLevel.Error, String.Format("給与データ（{0}月分）の作成に失敗しました。", i + 1))
                            End If
                        End If
                    End If
                End If
            Next

            ' 賞与データ
            '-----------------------------------------------------------------------------------
            For i As Integer = 1 To 4
                ' "0" & i gives "01" to "04", since i never exceeds 4, so the DAT names are
                ' ESSYOYO201.DAT to ESSYOYO204.DAT.
                If File.Exists(DatPath & "\ESSYOYO20" & i & ".DAT") Then
                    Master1 = Me.PutCSV_ESSYOYO2(DatPath & "\ESSYOYO20" & i & ".DAT", CsvFolder & "\" & String.Format(CsvNameESSYOYO2, KomonsakiID, Right("0" & i, 2)), CStr(i))
                    If Not Master1 Then
                        Logger.Instance.WriteLine(LogLevel.Error, String.Format("賞与データ（{0}回分）の作成に失敗しました。", i))
                    End If
                End If
            Next

            '役所マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESYAMAST.DAT") Then
                Master1 = Me.PutCSV_ESYAMAST(DatPath & "\ESYAMAST.DAT", CsvFolder & "\" & String.Format(CsvNameESYAMAST, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "役所マスタの作成に失敗しました。")
                End If
            End If

            '職位マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESIMAST.DAT") Then
                Master1 = Me.PutCSV_ESIMAST(DatPath & "\ESIMAST.DAT", CsvFolder & "\" & String.Format(CsvNameESIMAST, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "職位マスタの作成に失敗しました。")
                End If
            End If


            '給与マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESKYMAST2.DAT") Then
                ' The salary master also receives IsPayThisMonth.
                Master1 = Me.PutCSV_ESKYMAST2(DatPath & "\ESKYMAST2.DAT", CsvFolder & "\" & String.Format(CsvNameESKYMAST2, KomonsakiID), IsPayThisMonth)
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "給与マスタの作成に失敗しました。")
                End If
            End If


            '銀行マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESBMAST.DAT") Then
                Master1 = Me.PutCSV_ESBMAST(DatPath & "\ESBMAST.DAT", CsvFolder & "\" & String.Format(CsvNameESBMAST, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "銀行マスタの作成に失敗しました。")
                End If
            End If

            '社会保険税率マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESHTBL2.DAT") Then
                Master1 = Me.PutCSV_ESHTBL2(DatPath & "\ESHTBL2.DAT", CsvFolder & "\" & String.Format(CsvNameESHTBL2, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "社会保険税率マスタの作成に失敗しました。")
                End If
            End If

            '給与手当・控除マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESKTITBL2.DAT") Then
                Master1 = Me.PutCSV_ESKTITBL2(DatPath & "\ESKTITBL2.DAT", CsvFolder & "\" & String.Format(CsvNameESKTITBL2, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "給与手当・控除マスタの作成に失敗しました。")
                End If
            End If

            '賞与手当・控除マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESSTITBL2.DAT") Then
                Master1 = Me.PutCSV_ESSTITBL2(DatPath & "\ESSTITBL2.DAT", CsvFolder & "\" & String.Format(CsvNameESSTITBL2, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "賞与手当・控除マスタの作成に失敗しました。")
                End If
            End If

            '給与振込銀行マスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESBKOZA.DAT") Then
                Master1 = Me.PutCSV_ESBKOZA(DatPath & "\ESBKOZA.DAT", CsvFolder & "\" & String.Format(CsvNameESBKOZA, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "給与振込銀行マスタの作成に失敗しました。")
                End If
            End If

            '社保算定ファイル
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\SANTEI2.DAT") Then
                Master1 = Me.PutCSV_SANTEI2(DatPath & "\SANTEI2.DAT", CsvFolder & "\" & String.Format(CsvNameSANTEI2, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "社保算定ファイルの作成に失敗しました。")
                End If
            End If
            If File.Exists(DatPath & "\GEHEN2.DAT") Then
                ' GEHEN2.DAT goes through the same converter and to the same output name as
                ' SANTEI2.DAT above, so when both exist this second call works on a file the first
                ' call already wrote.
                Master1 = Me.PutCSV_SANTEI2(DatPath & "\GEHEN2.DAT", CsvFolder & "\" & String.Format(CsvNameSANTEI2, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "社保月変ファイルの作成に失敗しました。")
                End If
            End If

            'フリーマスタ
            '-----------------------------------------------------------------------------------
            If File.Exists(DatPath & "\ESFREE01.DAT") Then
                Master1 = Me.PutCSV_ESFREE01(DatPath & "\ESFREE01.DAT", CsvFolder & "\" & String.Format(CsvNameESFREE01, KomonsakiID))
                If Not Master1 Then
                    Logger.Instance.WriteLine(LogLevel.Error, "フリーコードマスタの作成に失敗しました。")
                End If
            End If


            ' True means no exception occurred. Individual conversions may still have returned
            ' False and been logged.
            Return True

        Catch ex As Exception
            '例外が発生した時の処理
            Logger.Instance.WriteLine(LogLevel.Error, ex.Message)

            ' Only the exception message is logged. Files written before the exception stay in
            ' CsvFolder.
            Return False
        End Try
    End Function
#End Region

#Region "顧問先リスト情報をCSVフォルダに作成する"
    ''' <summary>顧問先リストの書き込み</summary>
    ''' <param name="DatPath">[IN]Masterデータ格納パス</param>
    ''' <returns>True:処理成功, False:処理失敗</returns>
    ''' <remarks>顧問先リストの書き込み</remarks>
    Private Function PutCSV_KomonsakiList(ByVal DatPath As String, ByVal useSystem As String) As Boolean

        ' Holds every record read from one ESCNAME2.DAT.
        Dim MasterData_ESCNAME2() As NkyDataIkoSelectBusinessLogic.ESCNAME2

        Dim TmpNen As String

        ' Nothing, meaning an empty or too-short file, and an empty array both return False, which
        ' makes CreateKomonsakiSelectCSV stop before writing the list.
        MasterData_ESCNAME2 = GetMasterData_ESCNAME2(DatPath)
        If MasterData_ESCNAME2 Is Nothing OrElse MasterData_ESCNAME2.Length <= 0 Then
            Return False
        End If

        ' FileInfo is used only to get the folder that holds the DAT file.
        Dim PAD As New System.IO.FileInfo(DatPath)

        ' The last two characters of that folder, for example "19" from ...\D201919, fill the year
        ' column. This matches the two-digit year used to select the folder.
        TmpNen = Right(PAD.DirectoryName, 2)

        ' Each record adds one row: code, name, two-digit year, UseSystem, and a 1/0 flag. Rows
        ' end with CRLF and go into the shared CompanyList.
        For i As Integer = 0 To MasterData_ESCNAME2.Length - 1

            Dim Dummy As String = ""

            With MasterData_ESCNAME2(i)

                ' Right keeps the last four characters after left-padding with zeros, so "7"
                ' becomes "0007" and "12345" becomes "2345".
                CompanyList.Append(Microsoft.VisualBasic.Right("0000" & .KCODE, 4) & ",")
                CompanyList.Append(.KNAME & ",")
                CompanyList.Append(TmpNen & ",")
                CompanyList.Append(useSystem & ",")
                ' A KENKOKU value of exactly "0" writes 1. Any other value, including an empty
                ' one, writes 0.
                If .KENKOKU = "0" Then
                    CompanyList.Append("1" & vbCrLf)
                Else
                    CompanyList.Append("0" & vbCrLf)
                End If


            End With
        Next
        ' True once every record has been appended. Nothing is written to disk here; the caller
        ' writes CompanyList afterwards.
        Return True

    End Function


    ''' <summary>顧問先基本情報の書き込み</summary>
    ''' <param name="DatPath">[IN]Masterデータ格納パス</param>
    ''' <param name="CSVPath">[IN]出力先パス</param>
    ''' <returns>True:処理成功, False:処理失敗</returns>
    ''' <remarks>顧問先リストの書き込み</remarks>
    Private Function PutCSV_KomonsakiInfo(ByVal DatPath As String, ByVal CSVPath As String) As Boolean

        ' Holds every record read from ESCNAME2.DAT for this company.
        Dim MasterData_ESCNAME2() As NkyDataIkoSelectBusinessLogic.ESCNAME2

        Dim stringBuilder_ESCNAME2 As System.Text.StringBuilder

        Dim sw As System.IO.StreamWriter

        Dim TmpNen As String

        ' An empty or too-short file returns False before any output file is created.
        MasterData_ESCNAME2 = GetMasterData_ESCNAME2(DatPath)
        If MasterData_ESCNAME2 Is Nothing OrElse MasterData_ESCNAME2.Length <= 0 Then
            Return False
        End If

        ' Called before the writer is opened so that the target location is ready. The writer
        ' appends, so an existing file at CSVPath gains further rows.
        CreateCSVFolder(CSVPath)


        '事業所リストファイルを出力する為のStreamWriterオブジェクト生成
        sw = New StreamWriter(CSVPath, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

        Dim PAD As New System.IO.FileInfo(DatPath)

        ' The two-digit year comes from the DAT file's folder name, as in the list method, and is
        ' used for the period dates below.
        TmpNen = Right(PAD.DirectoryName, 2)

        For i As Integer = 0 To MasterData_ESCNAME2.Length - 1

            ' A new builder for each record keeps one record per output line.
            stringBuilder_ESCNAME2 = New System.Text.StringBuilder

            With MasterData_ESCNAME2(i)

                ' Every value is followed by vbTab, so each row ends with a tab, and a column's
                ' position is fixed by the number of tabs before it. Adding or removing one Append
                ' shifts every later column.
                stringBuilder_ESCNAME2.Append("Jalnorex00" & vbTab)
                stringBuilder_ESCNAME2.Append("-1" & vbTab)
                ' The code is padded to five digits here, for example "7" becomes "00007", while
                ' the list file uses four.
                stringBuilder_ESCNAME2.Append(Microsoft.VisualBasic.Right("00000" & .KCODE, 5) & vbTab)
                stringBuilder_ESCNAME2.Append(.KNAME & vbTab)
                ' Eight empty columns come before the short-name column.
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)

                'Ver9.85
                stringBuilder_ESCNAME2.Append(Jalnorex.Ixvorio.Framework.Library.Strings.MidB(MasterData_ESCNAME2(i).KNAME, 1, 20) & vbTab)
                stringBuilder_ESCNAME2.Append(.FURIGANA & vbTab)
                'Ver9.85

                stringBuilder_ESCNAME2.Append(vbTab)
                ' ToChristianEra converts the two-digit folder year. It supplies the year of the
                ' period start, with the day fixed as /01/01; the next column closes the period on
                ' /12/31 of the same year.
                stringBuilder_ESCNAME2.Append(ToChristianEra(TmpNen) & "/01/01" & vbTab)
                stringBuilder_ESCNAME2.Append(ToChristianEra(TmpNen) & "/12/31" & vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                ' The two phone parts are joined with a hyphen. Empty parts still produce "-".
                stringBuilder_ESCNAME2.Append(.T_1 & "-" & .T_2 & vbTab)
                ' Both address lines are written as they are, in consecutive columns.
                stringBuilder_ESCNAME2.Append(.ADRESS1 & vbTab)
                stringBuilder_ESCNAME2.Append(.ADRESS2 & vbTab)
                ' The remaining empty columns fill the row out to the layout's full width.
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)
                stringBuilder_ESCNAME2.Append(vbTab)

                ' WriteLine adds the line break after the trailing tab.
                sw.WriteLine(stringBuilder_ESCNAME2.ToString)

            End With
        Next

        ' Closes the writer so that the buffered rows are written to the file.
        sw.Close()

        ' True once every record has been written.
        Return True

    End Function

    ''' <summary>会社情報（ESCNAME2）の取得</summary>
    ''' <param name="DatPath">[IN]データが格納されているパス</param>
    ''' <returns>会社情報（ESCNAME2）</returns>
    ''' <remarks>会社情報（ESCNAME2）を取得する</remarks>
    Private Function GetMasterData_ESCNAME2(ByVal DatPath As String) As NkyDataIkoSelectBusinessLogic.ESCNAME2()

        'ファイルサイズ取得
        Dim record As Integer
        ' CInt on the file's Long length throws OverflowException for files over Integer.MaxValue
        ' bytes.
        Dim fileSize As Integer

        'ファイルオープン用変数
        Dim filenumber As Integer

        '情報格納用オブジェクト
        Dim MasterData(0) As NkyDataIkoSelectBusinessLogic.ESCNAME2

        '件数（レコード数）算定
        Dim pad As New System.IO.FileInfo(DatPath)

        fileSize = CInt(pad.Length)
        ' "\" divides as integers and drops a trailing partial record. With a record length of
        ' 100 bytes, 250 gives 2 and 350 gives 3.
        record = fileSize \ Len(MasterData(0))
        ' An empty file, or one shorter than one record, gives Nothing, which every
        ' caller here treats as failure.
        If record < 1 Then
            Return Nothing
        End If

        'オブジェクト内容作成
        ReDim MasterData(record - 1)
        ' Assigning the array to an Array variable makes FileGet read the whole array in one call,
        ' filling elements in order from the start of the file.
        Dim Array_MasterData As Array = MasterData

        'DATファイルオープン
        filenumber = FreeFile()
        ' FreeFile returns an unused file number, and the file is opened in Binary mode so records
        ' are read by byte position.
        FileOpen(filenumber, DatPath, OpenMode.Binary)

        'オブジェクトへ読込み
        Try
            ' Each element takes Len of the structure in bytes. Bytes after the last whole record
            ' are left unread.
            FileGet(filenumber, Array_MasterData)
        Finally
            'ファイルクローズ
            FileClose(filenumber)
        End Try

        '作成したオブジェクトを返す
        Return CType(Array_MasterData, NkyDataIkoSelectBusinessLogic.ESCNAME2())

    End Function

#End Region

End Class
