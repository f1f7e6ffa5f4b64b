' Rebuilds a client's payroll master tables for data migration: bank branches, banks in use,
' calendars, employment-type calendars, salary and bonus payment days, free headings and free
' items. Each method asks NkyCreateKomonsakiLogic for a freshly initialised row set. It overwrites
' fields with values from the migration tables, filtered by the office ID and internal client ID
' of the user context, and imports the rows into a new dataset that it returns. The payment-day
' methods read SystemNendo and set SystemTsuki and SystemKai, and the free-heading method reads
' KaishaRow. The free-item method refills FreeKoumokuCode1 to FreeKoumokuCode5, so these members
' must be prepared before the calls and hold the results after them.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic.Utility
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Utility
Imports Jalnorex.Ixvorio.Nky.Data


Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region " 改造用コード (銀行支店情報等) "

    ''' <summary>
    ''' 銀行支店情報再作成処理（移行データ用）
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト情報</param>
    ''' <param name="ds">データ移行用データセット</param>
    ''' <param name="komonsakiDs">顧問先マスタ情報作成データセット</param>
    ''' <returns>銀行支店情報データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateBankShiten(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic,
                                      ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyBankShitenData

        ' The result starts empty and each kept ESBMAST row adds one branch row to it, so when no
        ' rows match, an empty dataset is returned.
        Dim bankshitenDs As New NkyBankShitenData

        ' Running number shared by BankShitenID and HyojiJunjo; it advances only for rows that are
        ' kept, so the IDs run from 1 without gaps.
        Dim pos As Integer = 1

#Region " 改造ソース "

        Dim sqlwhere As String = ""
        ' Restricts the migration rows to the current office and client; JimushoID is quoted as
        ' text while NaibuID is inserted as a number.
        sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}",
                usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim newBankshitenDs As NkyBankShitenData
        Dim dr As NkyDataIkoESBMASTData.ESBMASTRow

        ' Rows come sorted by GCODE as text, and that order decides which branch receives which
        ' ID.
        For Each dr In CType(ds.NkyDataIkoESBMASTData.ESBMAST.Select(sqlwhere, "GCODE ASC"), NkyDataIkoESBMASTData.ESBMASTRow())
            ' Rows with an empty code are skipped and use up no number.
            If dr.GCODE <> "" Then
                ' A new template dataset is built for each row and only its first row is used, so
                ' the defaults come from the creation logic and only the fields set below are
                ' overwritten.
                newBankshitenDs = logic.CreateBankShiten(usercontext, New NkyBankShitenData)

                '連番を設定
                newBankshitenDs.M_NkyBankShiten(0).BankShitenID = pos

                ' GCODE holds the bank code and branch code joined: for "00010123" the bank code
                ' is "0001" and the branch code "0123"; a code shorter than four characters
                ' becomes the whole bank code.
                If dr.GCODE.Length >= 4 Then
                    newBankshitenDs.M_NkyBankShiten(0).BankCode = dr.GCODE.Substring(0, 4)
                Else
                    newBankshitenDs.M_NkyBankShiten(0).BankCode = dr.GCODE
                End If

                newBankshitenDs.M_NkyBankShiten(0).BankName = dr.GNAME1
                newBankshitenDs.M_NkyBankShiten(0).BankNameFurigana = dr.GNAMEKANA1

                ' For a code of exactly four characters either branch gives an empty branch code;
                ' the check is what keeps codes shorter than four away from Substring(4), which
                ' would throw on them.
                If dr.GCODE.Length > 4 Then
                    newBankshitenDs.M_NkyBankShiten(0).ShitenCode = dr.GCODE.Substring(4)
                Else
                    newBankshitenDs.M_NkyBankShiten(0).ShitenCode = ""
                End If

                newBankshitenDs.M_NkyBankShiten(0).ShitenName = dr.GNAME2
                newBankshitenDs.M_NkyBankShiten(0).ShitenNameFurigana = dr.GNAMEKANA2

                ' Display order follows the GCODE sort, e.g. the third kept row gets ID 3 and
                ' order 3.
                newBankshitenDs.M_NkyBankShiten(0).HyojiJunjo = pos

                ' ImportRow copies the template row into the result table, so the temporary
                ' dataset is not needed after each pass.
                bankshitenDs.M_NkyBankShiten.ImportRow(newBankshitenDs.M_NkyBankShiten(0))

                pos += 1

            End If

        Next

#End Region

        '戻り値を返す
        Return bankshitenDs

    End Function

    ''' <summary>
    ''' 使用銀行情報再作成処理（移行データ用）
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト情報</param>
    ''' <param name="ds">データ移行用データセット</param>
    ''' <param name="komonsakiDs">顧問先マスタ情報作成データセット</param>
    ''' <returns>使用銀行情報データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShiyouBank(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic,
                                      ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShiyouBankData

        ' Collects one row per distinct four-character bank code, not one per branch.
        Dim shiyoubankDs As New NkyShiyouBankData

        '使用銀行情報の初期値は、1とする
        Dim pos As Integer = 1

#Region " 改造ソース "

        Dim work_bank_code As String = ""
        Dim sqlwhere As String = ""
        sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}",
                usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim newShiyoubankDs As NkyShiyouBankData
        Dim dr As NkyDataIkoESBMASTData.ESBMASTRow

        ' The ESBMAST rows of this office and client are read, sorted by GCODE, so branches of one bank sit next to each
        ' other. Comparing the first four characters with the previous bank code is then
        ' enough to emit each bank once. For example, "00010123" and "00010456" give a single
        ' bank "0001". Codes shorter than four characters are skipped here, although
        ' CreateBankShiten keeps them.
        For Each dr In CType(ds.NkyDataIkoESBMASTData.ESBMAST.Select(sqlwhere, "GCODE ASC"), NkyDataIkoESBMASTData.ESBMASTRow())

            '銀行コードの4桁で作成する
            If dr.GCODE.Length >= 4 Then
                ' work_bank_code starts empty, so the first row with a four-character prefix
                ' always opens a new bank.
                If work_bank_code <> dr.GCODE.Substring(0, 4) Then

                    ' ShiyouBankID is numbered in the order banks are first met, and BankName
                    ' comes from GNAME1 of the first branch row of each bank.
                    newShiyoubankDs = logic.CreateShiyouBank(usercontext, New NkyShiyouBankData)

                    '連番を設定
                    newShiyoubankDs.M_NkyShiyouBank(0).ShiyouBankID = pos
                    pos += 1

                    '銀行コード4桁
                    If dr.GCODE.Length >= 4 Then
                        newShiyoubankDs.M_NkyShiyouBank(0).BankCode = dr.GCODE.Substring(0, 4)
                        work_bank_code = dr.GCODE.Substring(0, 4)
                    Else
                        newShiyoubankDs.M_NkyShiyouBank(0).BankCode = dr.GCODE
                        work_bank_code = dr.GCODE
                    End If

                    newShiyoubankDs.M_NkyShiyouBank(0).BankName = dr.GNAME1

                    shiyoubankDs.M_NkyShiyouBank.ImportRow(newShiyoubankDs.M_NkyShiyouBank(0))

                End If
            End If

        Next

#End Region

        '戻り値を返す
        Return shiyoubankDs

    End Function

    ''' <summary>
    ''' カレンダー情報再作成処理（移行データ用）
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト情報</param>
    ''' <param name="ds">データ移行用データセット</param>
    ''' <param name="komonsakiDs">顧問先マスタ情報作成データセット</param>
    ''' <returns>カレンダー情報データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateCalender(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic,
                                    ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyCalenderData

        ' Collects calendar rows for every matching basic-info row; two matching basic-info rows
        ' would import the month rows twice.
        Dim calenderDs As New NkyCalenderData

#Region " 改造ソース "

        Dim sqlwhere As String = ""
        sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}",
                usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim newCalenderDs As NkyCalenderData
        Dim dr As NkyBasicInfoData.M_NkyBasicInfoRow

        ' The loop runs once per basic-info row of this office and client, but the row itself is
        ' not read; it only decides how many times the calendar is built.
        For Each dr In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(sqlwhere), NkyBasicInfoData.M_NkyBasicInfoRow())
            ' The creation logic supplies the default month rows, each carrying its Tsuki; only
            ' the prescribed working days are changed.
            newCalenderDs = logic.CreateCalender(usercontext, New NkyCalenderData)

            Dim cdr As NkyCalenderData.M_NkyCalenderRow

            ' Each month is matched to the ESKYUYO2 rows with the same Tsuki, and only the first
            ' match is used.
            For Each cdr In CType(newCalenderDs.M_NkyCalender.Select, NkyCalenderData.M_NkyCalenderRow())
                sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Tsuki = {2}",
                            usercontext.JimushoID, usercontext.Komonsaki.NaibuID, cdr.Tsuki)

                Dim sr As NkyDataIkoESKYUYO2Data.ESKYUYO2Row() = CType(ds.NkyDataIkoESKYUYO2Data.ESKYUYO2.Select(sqlwhere), NkyDataIkoESKYUYO2Data.ESKYUYO2Row())

                ' When no migration row exists for the month, the default from the creation logic
                ' stays.
                If sr.Length > 0 Then
                    ' An empty or non-numeric RODODAY is stored as 0; a numeric one goes through
                    ' CInt, which rounds fractions to the nearest even integer, so "20.5" becomes
                    ' 20.
                    If sr(0).RODODAY <> "" AndAlso IsNumeric(sr(0).RODODAY) Then
                        cdr.ShoteiRoudouNissu = CInt(sr(0).RODODAY)
                    Else
                        cdr.ShoteiRoudouNissu = 0
                    End If
                End If

                ' The month row is copied into the result even when it was not changed.
                calenderDs.M_NkyCalender.ImportRow(cdr)

            Next
        Next

#End Region

        '戻り値を返す
        Return calenderDs

    End Function

    ''' <summary>
    ''' 雇用区分別カレンダー情報再作成処理（移行データ用）
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト情報</param>
    ''' <param name="ds">データ移行用データセット</param>
    ''' <param name="komonsakiDs">顧問先マスタ情報作成データセット</param>
    ''' <returns>雇用区分別カレンダー情報データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateKoyouKbnCalender(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic,
                                            ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKoyouKbnCalenderData

        Dim koyoukbncalenderDs As New NkyKoyouKbnCalenderData

#Region " 改造ソース "

        Dim sqlwhere As String = ""

        ' This loop counts all basic-info rows without filtering by office and client, building
        ' the template once per row.
        For ps As Integer = 0 To komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Count - 1

            ' The template rows carry KoyouKbnID and Tsuki; only rows with KoyouKbnID 1 are filled
            ' from migration data, and the rest are copied as built.
            Dim newKoyoukbncalenderDs As NkyKoyouKbnCalenderData = logic.CreateKoyouKbnCalender(usercontext, New NkyKoyouKbnCalenderData)

            For Each drr As NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow In newKoyoukbncalenderDs.M_NkyKoyouKbnCalender

                '雇用者の場合
                If drr.KoyouKbnID = 1 Then

                    sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Tsuki = {2}",
                                             usercontext.JimushoID, usercontext.Komonsaki.NaibuID, drr.Tsuki)
                    Dim sr As NkyDataIkoESKYUYO2Data.ESKYUYO2Row() = CType(ds.NkyDataIkoESKYUYO2Data.ESKYUYO2.Select(sqlwhere), NkyDataIkoESKYUYO2Data.ESKYUYO2Row())

                    If sr.Length > 0 Then
                        ' Here an empty or non-numeric RODODAY leaves the template value, whereas
                        ' CreateCalender writes 0 in that case.
                        If IsNumeric(sr(0).RODODAY) Then
                            drr.ShoteiRoudouNissu = CInt(sr(0).RODODAY)
                        End If
                    End If

                End If

                koyoukbncalenderDs.M_NkyKoyouKbnCalender.ImportRow(drr)

            Next
        Next

#End Region

        '戻り値を返す
        Return koyoukbncalenderDs

    End Function

    ''' <summary>
    ''' 給与支給日情報再作成処理（移行データ用）
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト情報</param>
    ''' <param name="ds">データ移行用データセット</param>
    ''' <param name="komonsakiDs">顧問先マスタ情報作成データセット</param>
    ''' <returns>給与支給日情報データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoShikyubi(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic,
                                         ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoShikyubiData

        ' Each basic-info row of the office and client adds the salary payment-day rows built by
        ' the creation logic, after which SystemTsuki is set from the rows that were filled.
        Dim kyuyoshikyubiDs As New NkyKyuyoShikyubiData

#Region " 改造ソース "

        Dim sqlwhere As String = ""
        sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}",
                    usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim kyuyoSds As NkyKyuyoShikyubiData
        Dim nkdr As NkyBasicInfoData.M_NkyBasicInfoRow

        For Each nkdr In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(sqlwhere), NkyBasicInfoData.M_NkyBasicInfoRow())

            kyuyoSds = logic.CreateKyuyoShikyubi(usercontext, New NkyKyuyoShikyubiData)

            ' Template rows are visited ordered by payment type, then month, filtered with
            ' whatever sqlwhere holds at this point.
            For Each drr As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow In CType(kyuyoSds.M_NkyKyuyoShikyubi.Select(sqlwhere, "ShikyuKbnID ASC, Tsuki ASC"), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())

                ' sqlwhere is overwritten per row with the month condition, so after this loop it
                ' no longer holds the plain office and client filter.
                sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Tsuki = {2}",
                           usercontext.JimushoID, usercontext.Komonsaki.NaibuID, drr.Tsuki)
                Dim sr As NkyDataIkoESKYUYO2Data.ESKYUYO2Row() = CType(ds.NkyDataIkoESKYUYO2Data.ESKYUYO2.Select(sqlwhere), NkyDataIkoESKYUYO2Data.ESKYUYO2Row())

                '年度に値があり、支給日が取得できる場合
                If SystemNendo <> "" AndAlso sr.Length > 0 AndAlso sr(0).SIKYU <> "" Then

                    Try

                        ' SIKYU is read as four characters, month then day: "0425" gives month 04
                        ' and day 25, which are joined with the year in SystemNendo and parsed by
                        ' CDate.
                        drr.Shikyubi = CDate(SystemNendo & "/" & sr(0).SIKYU.Substring(0, 2) & "/" & sr(0).SIKYU.Substring(2, 2))
                        drr.InputFlg = True

                    Catch ex As Exception

                        ' A SIKYU shorter than four characters makes Substring throw, and an
                        ' impossible day such as "0231" makes CDate throw; either way the day is
                        ' cleared and InputFlg keeps its template value.
                        drr.SetShikyubiNull()

                    End Try

                End If

                ' Rows are copied whether or not a payment day was found, so every template month
                ' reaches the result.
                kyuyoshikyubiDs.M_NkyKyuyoShikyubi.ImportRow(drr)

            Next

            '初期値を設定
            SystemTsuki = 1

            ' Only payment type 0 is scanned, and the scan covers every row imported so far, not
            ' only those from this pass.
            sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND ShikyuKbnID = {2}",
                                        usercontext.JimushoID, usercontext.Komonsaki.NaibuID, 0)

            ' ソートし順次処理する
            For Each selectDr As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow In CType(kyuyoshikyubiDs.M_NkyKyuyoShikyubi.Select(sqlwhere, "Tsuki DESC"), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())
                ' With months sorted downward, the first flagged row is the latest month that
                ' received a day: if months 1 to 4 were filled, SystemTsuki becomes 4; if none
                ' were, it stays 1.
                If selectDr.InputFlg Then
                    '対象データがある
                    SystemTsuki = selectDr.Tsuki
                    Exit For
                End If
            Next

        Next

#End Region

        '戻り値を返す
        Return kyuyoshikyubiDs

    End Function

    ''' <summary>
    ''' 賞与支給日情報再作成処理（移行データ用）
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト情報</param>
    ''' <param name="ds">データ移行用データセット</param>
    ''' <param name="komonsakiDs">顧問先マスタ情報作成データセット</param>
    ''' <returns>賞与支給日情報データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShoyoShikyubi(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic,
                                         ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShoyoShikyubiData

        ' Follows the same flow as CreateKyuyoShikyubi, but keyed by payment number Kai instead of
        ' month, matched against ESSYOYO2, and ending by setting SystemKai.
        Dim shoyoshikyubiDs As New NkyShoyoShikyubiData

#Region " 改造ソース "

        Dim sqlwhere As String = ""
        sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}",
                    usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim shoyoSds As NkyShoyoShikyubiData
        Dim nkdr As NkyBasicInfoData.M_NkyBasicInfoRow

        For Each nkdr In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(sqlwhere), NkyBasicInfoData.M_NkyBasicInfoRow())

            shoyoSds = logic.CreateShoyoShikyubi(usercontext, New NkyShoyoShikyubiData)

            ' An empty filter selects every template row, ordered by payment type, then Kai.
            For Each drr As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow In CType(shoyoSds.M_NkyShoyoShikyubi.Select("", "ShikyuKbnID ASC, Kai ASC"), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())

                sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Kai = {2}",
                           usercontext.JimushoID, usercontext.Komonsaki.NaibuID, drr.Kai)

                Dim sr As NkyDataIkoESSYOYO2Data.ESSYOYO2Row() = CType(ds.NkyDataIkoESSYOYO2Data.ESSYOYO2.Select(sqlwhere), NkyDataIkoESSYOYO2Data.ESSYOYO2Row())

                '年度に値があり、支給日が取得できる場合
                If SystemNendo <> "" AndAlso sr.Length > 0 AndAlso sr(0).SIKYU <> "" Then

                    Try

                        ' SIKYU is split into month and day exactly as for salary days, and
                        ' failures clear the day through the Catch below.
                        drr.Shikyubi = CDate(SystemNendo & "/" & sr(0).SIKYU.Substring(0, 2) & "/" & sr(0).SIKYU.Substring(2, 2))
                        drr.InputFlg = True

                    Catch ex As Exception

                        drr.SetShikyubiNull()

                    End Try

                End If

                shoyoshikyubiDs.M_NkyShoyoShikyubi.ImportRow(drr)

            Next

            '初期値を設定
            SystemKai = 1

            ' The latest Kai of payment type 0 with InputFlg set becomes SystemKai, e.g. 2 when
            ' the first two bonus payments got days; otherwise it keeps the value 1.
            sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND ShikyuKbnID = {2}",
                                        usercontext.JimushoID, usercontext.Komonsaki.NaibuID, 0)

            ' ソートし順次処理する
            For Each selectDr As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow In CType(shoyoshikyubiDs.M_NkyShoyoShikyubi.Select(sqlwhere, "Kai DESC"), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
                If selectDr.InputFlg Then
                    '対象データがある
                    SystemKai = selectDr.Kai
                    Exit For
                End If
            Next

        Next

#End Region

        '戻り値を返す
        Return shoyoshikyubiDs

    End Function

    ''' <summary>
    ''' Takes the free-heading rows from the creation logic and names them from the company row held
    ''' in KaishaRow, once per basic-info row of the office and client.
    ''' </summary>
    Private Function CreateFreeMidashi(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic,
                                       ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyFreeMidashiData

        Dim freemidashiDs As New NkyFreeMidashiData

#Region " 改造ソース "

        Dim sqlwhere As String = ""
        sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}",
                    usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim freemidashiDs1 As NkyFreeMidashiData
        Dim nkdr As NkyBasicInfoData.M_NkyBasicInfoRow

        For Each nkdr In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(sqlwhere), NkyBasicInfoData.M_NkyBasicInfoRow())

            freemidashiDs1 = logic.CreateFreeMidashi(usercontext, New NkyFreeMidashiData)

            For Each drr As NkyFreeMidashiData.M_NkyFreeMidashiRow In CType(freemidashiDs1.M_NkyFreeMidashi.Select(), NkyFreeMidashiData.M_NkyFreeMidashiRow())

                ' With no company row, the names produced by the creation logic are kept
                ' unchanged.
                If Me.KaishaRow.Length > 0 Then

                    ' IDs 1 to 5 take FREEMIDASHI1 to FREEMIDASHI5 of the first company row, and
                    ' any other ID gets an empty name.
                    Select Case drr.FreeMidashiID
                        Case Is = 1
                            drr.FreeMidashiName = Me.KaishaRow(0).FREEMIDASHI1
                        Case Is = 2
                            drr.FreeMidashiName = Me.KaishaRow(0).FREEMIDASHI2
                        Case Is = 3
                            drr.FreeMidashiName = Me.KaishaRow(0).FREEMIDASHI3
                        Case Is = 4
                            drr.FreeMidashiName = Me.KaishaRow(0).FREEMIDASHI4
                        Case Is = 5
                            drr.FreeMidashiName = Me.KaishaRow(0).FREEMIDASHI5
                        Case Else
                            drr.FreeMidashiName = ""
                    End Select

                End If

                ' Rows are copied into the result whether or not they were renamed.
                freemidashiDs.M_NkyFreeMidashi.ImportRow(drr)

            Next
        Next

#End Region

        '戻り値を返す
        Return freemidashiDs

    End Function

    ''' <summary>
    ''' Turns ESFREE01 entries into free-item rows numbered within each heading, and records for
    ''' headings 1 to 5 which migration CODE became which item number.
    ''' </summary>
    Private Function CreateFreeKoumoku(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic,
                                       ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyFreeKoumokuData

        Dim freekoumokuDs As New NkyFreeKoumokuData

        ' Item number within the current FREENO group; FreeNoCode holds the group of the previous
        ' row.
        Dim pos As Integer = 1
        Dim FreeNoCode As String = ""

#Region " 改造ソース "

        ' The five tables are replaced on every call, so code mappings from an earlier call are
        ' discarded.
        Me.FreeKoumokuCode1 = New Hashtable
        Me.FreeKoumokuCode2 = New Hashtable
        Me.FreeKoumokuCode3 = New Hashtable
        Me.FreeKoumokuCode4 = New Hashtable
        Me.FreeKoumokuCode5 = New Hashtable

        Dim sqlwhere As String = ""
        sqlwhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}",
                usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim freekoumokuDs1 As NkyFreeKoumokuData
        Dim dr As NkyDataIkoESFREE01Data.ESFREE01Row

        ' Sorting by FREENO, then CODE, keeps each heading's entries together, which the counter
        ' reset below depends on; the sort is textual, so CODE "10" comes before "2".
        For Each dr In CType(ds.NkyDataIkoESFREE01Data.ESFREE01.Select(sqlwhere, "FREENO ASC, CODE ASC"), NkyDataIkoESFREE01Data.ESFREE01Row())
            If dr.FREENO <> "" AndAlso dr.CODE <> "" Then

                ' For rows (1,"A"), (1,"B"), (2,"A") the item numbers are 1, 2, 1.
                If FreeNoCode <> dr.FREENO Then
                    pos = 1
                Else
                    pos += 1
                End If

                FreeNoCode = dr.FREENO

                freekoumokuDs1 = logic.CreateFreeKoumoku(usercontext, New NkyFreeKoumokuData)

                ' A non-numeric FREENO leaves FreeMidashiID at its template value, while the row
                ' is still imported.
                If IsNumeric(dr.FREENO) Then
                    freekoumokuDs1.M_NkyFreeKoumoku(0).FreeMidashiID = Integer.Parse(dr.FREENO)
                End If

                freekoumokuDs1.M_NkyFreeKoumoku(0).FreeKoumokuID = pos
                ' Item ID and item code both receive the running number; the migration CODE itself
                ' is kept only in the hashtables.
                freekoumokuDs1.M_NkyFreeKoumoku(0).FreeKoumokuCode = pos
                freekoumokuDs1.M_NkyFreeKoumoku(0).FreeKoumokuName = dr.NAME

                Dim arr As New ArrayList


                ' Each table maps CODE to item number for one heading; a repeated CODE under the
                ' same heading keeps its first number, and FREENO values other than "1" to "5" get
                ' no mapping.
                If dr.FREENO = "1" AndAlso Not Me.FreeKoumokuCode1.Contains(dr.CODE) Then
                    Me.FreeKoumokuCode1.Add(dr.CODE, pos)
                ElseIf dr.FREENO = "2" AndAlso Not Me.FreeKoumokuCode2.Contains(dr.CODE) Then
                    Me.FreeKoumokuCode2.Add(dr.CODE, pos)
                ElseIf dr.FREENO = "3" AndAlso Not Me.FreeKoumokuCode3.Contains(dr.CODE) Then
                    Me.FreeKoumokuCode3.Add(dr.CODE, pos)
                ElseIf dr.FREENO = "4" AndAlso Not Me.FreeKoumokuCode4.Contains(dr.CODE) Then
                    Me.FreeKoumokuCode4.Add(dr.CODE, pos)
                ElseIf dr.FREENO = "5" AndAlso Not Me.FreeKoumokuCode5.Contains(dr.CODE) Then
                    Me.FreeKoumokuCode5.Add(dr.CODE, pos)
                End If

                ' Rows with an empty FREENO or CODE never reach this point and do not advance the
                ' numbering.
                freekoumokuDs.M_NkyFreeKoumoku.ImportRow(freekoumokuDs1.M_NkyFreeKoumoku(0))
            End If
        Next

#End Region

        '戻り値を返す
        Return freekoumokuDs

    End Function

#End Region

End Class
