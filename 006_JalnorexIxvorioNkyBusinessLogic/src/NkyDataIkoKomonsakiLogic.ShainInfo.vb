' Builds the employee datasets for a data migration. Each function asks the supplied
' NkyCreateShainLogic for a template dataset, overwrites its fields from the current source rows
' held in class-level fields, and imports the rows into a fresh dataset that it returns.
' CreateShainInfo maps one employee master row, converting era-letter dates, postal and phone
' codes and flag values. It also resets and recounts GensenFuyosu and points ShainInfoRow at the
' copied row. The free-item, pay-date and bonus-date builders stamp each template row with the
' given kanriID and fill values from lookup tables or from the source date strings. All of them
' read ShainRow(0), and all except the free-item builder read KyuyoRow(0), so those rows must be
' loaded before any of them is called.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' NkyDataIkoKomonsakiLogic
''' </summary>
''' <remarks></remarks>
Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 社員情報を作成します
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    ''' <param name="ds">作成済データセット</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先情報データセット</param>
    ''' <param name="shainDs">社員情報データセット</param>
    ''' <returns>作成後データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShainInfo(ByVal usercontext As NkyUserContextData, _
     ByVal logic As NkyCreateShainLogic, _
     ByVal ds As NkyDataIkoSelectData, _
     ByVal kanriID As Integer, _
     ByVal komonsakiDs As NkyCreateKomonsakiData, _
     ByVal shainDs As NkyCreateShainData _
            ) As NkyShainInfoData

        ' This one variable holds the converted birthday, then the hire date, then the retirement
        ' date, and each value is written out before the next conversion overwrites it.
        Dim dateBirthday As Date
        Dim ShainCode As String
        Dim ZipCode As String
        Dim Tel As String
        Dim eraNumber As Integer
        ' The filled template row is imported into this separate dataset at the end, and that
        ' dataset is what the caller receives.
        Dim newDs As NkyShainInfoData = New NkyShainInfoData
        ' 共用Utilクラス　
        Dim dUtil As New DateUtil

        ' The template comes from the client's basic info. Every later step writes into row 0, so
        ' the template must contain at least one row.
        Dim shainInfoData As NkyShainInfoData = logic.CreateShainInfo(usercontext, New NkyShainInfoData, komonsakiDs.NkyBasicInfoData)

        '源泉　付与数（項目数）を初期化
        GensenFuyosu = 0

        ' The row takes the caller's kanriID as it was passed in.
        shainInfoData.M_NkyShainInfo(0).KanriID = kanriID
        kanriID = kanriID + 1

        'コード
        ShainCode = ShainRow(0).SNO.Replace(" ", "")
        ' Spaces are removed anywhere in SNO, not only at the ends, so " 00 12" becomes "0012".
        shainInfoData.M_NkyShainInfo(0).ShainCode = ShainCode

        '氏名
        shainInfoData.M_NkyShainInfo(0).ShainName = ShainRow(0).SNAME

        '社員フリガナ
        shainInfoData.M_NkyShainInfo(0).NShainNameFurigana = ShainRow(0).NFURIGANE

        '性別
        If ShainRow(0).SEIKU = "1" Then
            ' Source sex code "1" maps to "0" and "2" maps to "1". Any other value leaves the
            ' template's Seibetsu unchanged.
            shainInfoData.M_NkyShainInfo(0).Seibetsu = "0"
        ElseIf ShainRow(0).SEIKU = "2" Then
            shainInfoData.M_NkyShainInfo(0).Seibetsu = "1"
        End If

        '役職ID
        If (YakushokuCode.Contains(ShainRow(0).SYOKUI)) Then
            ' Only a SYOKUI found in the YakushokuCode lookup is translated. An unmatched code
            ' keeps the template's YakushokuID.
            shainInfoData.M_NkyShainInfo(0).YakushokuID = YakushokuCode(ShainRow(0).SYOKUI)
        End If

        'ここから任意6項目

        '生年月日作成
        Select Case ShainRow(0).BURTH
            ' Era letters M, T, S and H map to DateUtil era numbers. Any other letter, including
            ' blank, gives 0, and 0 is the marker the test below uses to skip the date.
            Case "M"
                eraNumber = DateUtil.EraNumber.Meiji
            Case "T"
                eraNumber = DateUtil.EraNumber.Taisho
            Case "S"
                eraNumber = DateUtil.EraNumber.Showa
            Case "H"
                eraNumber = DateUtil.EraNumber.Heisei
            Case Else
                eraNumber = 0
        End Select
        ' An unknown letter leaves eraNumber at 0, so the date is skipped and Birthday keeps
        ' its template value. A result equal to 1900/1/1 is also not stored.
        If eraNumber <> 0 AndAlso _
        IsNumeric(ShainRow(0).BURTHYEAR) AndAlso IsNumeric(ShainRow(0).BURTHMONTH) AndAlso _
        IsNumeric(ShainRow(0).BURTHDAY) Then
            ' The year, month and day are parsed only after all three pass IsNumeric.
            ' ToChristianEra2 turns the era-relative date into a Gregorian Date using the user
            ' context.
            dateBirthday = dUtil.ToChristianEra2(usercontext, eraNumber, Integer.Parse(ShainRow(0).BURTHYEAR), Integer.Parse(ShainRow(0).BURTHMONTH), Integer.Parse(ShainRow(0).BURTHDAY))
            If dateBirthday.CompareTo(CDate("1900/1/1")) <> 0 Then
                shainInfoData.M_NkyShainInfo(0).Birthday = dateBirthday
            End If
        End If

        '郵便番号
        ZipCode = ShainRow(0).T1 & "-" & ShainRow(0).T2
        ' T1 "123" and T2 "4567" give "123-4567". Two empty parts give "-", which becomes empty
        ' once dashes are stripped, so ZipCode is set to null. Parts holding spaces are not empty
        ' and are stored as they are.
        If ZipCode.Replace("-", String.Empty).Equals(String.Empty) Then
            shainInfoData.M_NkyShainInfo(0).SetZipCodeNull()
        Else
            shainInfoData.M_NkyShainInfo(0).ZipCode = ZipCode
        End If

        '住所
        shainInfoData.M_NkyShainInfo(0).Address1 = ShainRow(0).ADRESS1

        '住所
        shainInfoData.M_NkyShainInfo(0).Address2 = ShainRow(0).ADRESS2

        '電話番号
        Tel = MidB2(ShainRow(0).TEL1, 1, 5).Value & "-" & ShainRow(0).TEL2 & "-" & ShainRow(0).TEL3
        ' The number joins what MidB2 returns for TEL1 from position 1 with length 5, then TEL2
        ' and TEL3, separated by dashes. If all three parts are empty, the result is only dashes
        ' and Tel is set to null.
        If Tel.Replace("-", String.Empty).Equals(String.Empty) Then
            shainInfoData.M_NkyShainInfo(0).SetTelNull()
        Else
            shainInfoData.M_NkyShainInfo(0).Tel = Tel
        End If

        '部課コード
        shainInfoData.M_NkyShainInfo(0).BukaCode = ConvertSpaceToNull(ShainRow(0).SCODE)

        '雇用区分
        If IsNumeric(KyuyoRow(0).KYUYOKU) AndAlso Integer.Parse(KyuyoRow(0).KYUYOKU) <> 0 Then
            ' A numeric, non-zero KYUYOKU is used as the employment category ID as it is, so "3"
            ' gives 3. Blank, non-numeric or "0" all fall back to 1.
            shainInfoData.M_NkyShainInfo(0).KoyouKbnID = Integer.Parse(KyuyoRow(0).KYUYOKU)
        Else
            shainInfoData.M_NkyShainInfo(0).KoyouKbnID = 1
        End If

        '支給区分
        shainInfoData.M_NkyShainInfo(0).ShikyuKbnID = 0

        '振込分のチェック
        If ShainRow(0).FURIKOMIBUNKC.TrimEnd = "0" Then
            ' Trailing spaces are trimmed first, so "0 " gives "2". Any other value, including
            ' blank, gives "1".
            shainInfoData.M_NkyShainInfo(0).ShiharaiKbn = "2"
        Else
            shainInfoData.M_NkyShainInfo(0).ShiharaiKbn = "1"
        End If

        '入社日
        Select Case ShainRow(0).NYUSYA
            Case "M"
                eraNumber = DateUtil.EraNumber.Meiji
            Case "T"
                eraNumber = DateUtil.EraNumber.Taisho
            Case "S"
                eraNumber = DateUtil.EraNumber.Showa
            Case "H"
                eraNumber = DateUtil.EraNumber.Heisei
            Case Else
                eraNumber = 0
        End Select
        ' This uses the same letter-to-index rule as the birthday. eraNumber is reused here, so
        ' the Select above must run before this test.
        If eraNumber <> 0 AndAlso _
        IsNumeric(ShainRow(0).NYUSYAYEAR) AndAlso IsNumeric(ShainRow(0).NYUSYAMONTH) AndAlso _
        IsNumeric(ShainRow(0).NYUSYADAY) Then
            ' The hire date follows the same rules as the birthday, and a result equal to 1900/1/1
            ' is not stored.
            dateBirthday = dUtil.ToChristianEra2(usercontext, eraNumber, Integer.Parse(ShainRow(0).NYUSYAYEAR), Integer.Parse(ShainRow(0).NYUSYAMONTH), Integer.Parse(ShainRow(0).NYUSYADAY))
            If dateBirthday.CompareTo(CDate("1900/1/1")) <> 0 Then
                shainInfoData.M_NkyShainInfo(0).NyushaYmd = dateBirthday
            End If
        End If

        '退社日
        Select Case ShainRow(0).TAISYA
            Case "M"
                eraNumber = DateUtil.EraNumber.Meiji
            Case "T"
                eraNumber = DateUtil.EraNumber.Taisho
            Case "S"
                eraNumber = DateUtil.EraNumber.Showa
            Case "H"
                eraNumber = DateUtil.EraNumber.Heisei
            Case Else
                eraNumber = 0
        End Select
        If eraNumber <> 0 AndAlso _
        IsNumeric(ShainRow(0).TAISYAYEAR) AndAlso IsNumeric(ShainRow(0).TAISYAMONTH) AndAlso _
        IsNumeric(ShainRow(0).TAISYADAY) Then
            ' The retirement date follows the same rules. A stored date here is what makes the
            ' status below become "3".
            dateBirthday = dUtil.ToChristianEra2(usercontext, eraNumber, Integer.Parse(ShainRow(0).TAISYAYEAR), Integer.Parse(ShainRow(0).TAISYAMONTH), Integer.Parse(ShainRow(0).TAISYADAY))
            If dateBirthday.CompareTo(CDate("1900/1/1")) <> 0 Then
                shainInfoData.M_NkyShainInfo(0).TaishokuYmd = dateBirthday
            End If
        End If

        '社員ステータス設定
        If shainInfoData.M_NkyShainInfo(0).IsTaishokuYmdNull = False Then
            ' The status depends on whether TaishokuYmd is non-null, whether it was set just above
            ' or already came with the template. With a date the status is "3", without one it is
            ' "1".
            shainInfoData.M_NkyShainInfo(0).ShainStatus = "3"
        Else
            shainInfoData.M_NkyShainInfo(0).ShainStatus = "1"
        End If

        '備考欄
        shainInfoData.M_NkyShainInfo(0).Biko = ShainRow(0).BIKOU

        '税額表区分
        If KyuyoRow.Length > 0 AndAlso KyuyoRow(0).ZEIKU = "1" Then
            ' Each category check first tests KyuyoRow.Length. ZEIKU "1" and "2" carry over
            ' unchanged, and everything else, including no pay row, becomes "0".
            shainInfoData.M_NkyShainInfo(0).ZeigakuhyoKbn = "1"
        ElseIf KyuyoRow.Length > 0 AndAlso KyuyoRow(0).ZEIKU = "2" Then
            shainInfoData.M_NkyShainInfo(0).ZeigakuhyoKbn = "2"
        Else
            shainInfoData.M_NkyShainInfo(0).ZeigakuhyoKbn = "0"
        End If

        '本人障害者区分
        If KyuyoRow.Length > 0 AndAlso KyuyoRow(0).HSYOGAI = "1" Then
            ' HSYOGAI is checked first, so a row with both HSYOGAI and HTOKUSYO set to "1" gets
            ' "1", not "2".
            shainInfoData.M_NkyShainInfo(0).HonShogaiKbn = "1"
        ElseIf KyuyoRow.Length > 0 AndAlso KyuyoRow(0).HTOKUSYO = "1" Then
            shainInfoData.M_NkyShainInfo(0).HonShogaiKbn = "2"
        Else
            shainInfoData.M_NkyShainInfo(0).HonShogaiKbn = "0"
        End If

        '本人寡婦区分
        If ShainRow(0).SEIKU = "1" Then
            ' The widow category depends on sex. For SEIKU "1", HKAFU "1" or "2" both give "3".
            ' For SEIKU "2", HKAFU "1" gives "1" and "2" gives "2". Any other SEIKU leaves the
            ' template value, and this block reads KyuyoRow(0) without a length test.
            If KyuyoRow(0).HKAFU = "1" Or KyuyoRow(0).HKAFU = "2" Then
                shainInfoData.M_NkyShainInfo(0).HonKafuKbn = "3"
            Else
                shainInfoData.M_NkyShainInfo(0).HonKafuKbn = "0"
            End If
        ElseIf ShainRow(0).SEIKU = "2" Then
            If KyuyoRow(0).HKAFU = "1" Then
                shainInfoData.M_NkyShainInfo(0).HonKafuKbn = "1"
            ElseIf KyuyoRow(0).HKAFU = "2" Then
                shainInfoData.M_NkyShainInfo(0).HonKafuKbn = "2"
            Else
                shainInfoData.M_NkyShainInfo(0).HonKafuKbn = "0"
            End If
        End If
        '本人学生
        If KyuyoRow.Length > 0 AndAlso KyuyoRow(0).HGAKUSEI = "1" Then
            ' Only HGAKUSEI "1" sets the student flag, and a missing pay row gives False.
            shainInfoData.M_NkyShainInfo(0).HonGakuseiKbn = True
        Else
            shainInfoData.M_NkyShainInfo(0).HonGakuseiKbn = False
        End If

        ' 源泉付与項目数の計算
        If shainInfoData.M_NkyShainInfo(0).ZeigakuhyoKbn <> "2" Then
            ' GensenFuyosu was reset to 0 at the start and counts up to three set flags, but only
            ' when the tax table category is not "2". For example, ZeigakuhyoKbn "1" with
            ' HonKafuKbn "1", HonShogaiKbn "0" and the student flag True gives 2. With
            ' ZeigakuhyoKbn "2" the count stays 0.
            If shainInfoData.M_NkyShainInfo(0).HonKafuKbn <> "0" Then
                GensenFuyosu = GensenFuyosu + 1
            End If
            If shainInfoData.M_NkyShainInfo(0).HonShogaiKbn <> "0" Then
                GensenFuyosu = GensenFuyosu + 1
            End If
            If shainInfoData.M_NkyShainInfo(0).HonGakuseiKbn = True Then
                GensenFuyosu = GensenFuyosu + 1
            End If
        End If

        '通勤費計算区分
        shainInfoData.M_NkyShainInfo(0).TsukinhiKeisanKbn = "0"

        '通勤費
        shainInfoData.M_NkyShainInfo(0).Tsukinhi = Tsukinhi

        '通勤区分
        If KyuyoRow.Length > 0 Then
            ' Source commute code "1" maps to 1, "2" through "7" map to 3 through 8, and "8" maps
            ' to 2. Other codes make the ID null. With no pay row the template value is kept.
            Select Case KyuyoRow(0).TUKINKU
                Case "1"
                    shainInfoData.M_NkyShainInfo(0).TsukinKbnID = 1
                Case "2"
                    shainInfoData.M_NkyShainInfo(0).TsukinKbnID = 3
                Case "3"
                    shainInfoData.M_NkyShainInfo(0).TsukinKbnID = 4
                Case "4"
                    shainInfoData.M_NkyShainInfo(0).TsukinKbnID = 5
                Case "5"
                    shainInfoData.M_NkyShainInfo(0).TsukinKbnID = 6
                Case "6"
                    shainInfoData.M_NkyShainInfo(0).TsukinKbnID = 7
                Case "7"
                    shainInfoData.M_NkyShainInfo(0).TsukinKbnID = 8
                Case "8"
                    shainInfoData.M_NkyShainInfo(0).TsukinKbnID = 2
                Case Else
                    shainInfoData.M_NkyShainInfo(0).SetTsukinKbnIDNull()
            End Select
        End If

        '有給付与年月日基準
        If ShainRow(0).YUKYU_FUYOKU = "0" Then
            ' Only "0" and "1" are translated into the boolean. Any other value leaves the
            ' template's YuukyuFuyoKbn unchanged.
            shainInfoData.M_NkyShainInfo(0).YuukyuFuyoKbn = False
        ElseIf ShainRow(0).YUKYU_FUYOKU = "1" Then
            shainInfoData.M_NkyShainInfo(0).YuukyuFuyoKbn = True
        End If
        '有給付与更新月
        If IsNumeric(ShainRow(0).YUKYU_KOSINYM) Then
            ' Exactly "0" means no update month and sets the column to null. Other numeric text is
            ' parsed, so "00" is stored as 0. Non-numeric text leaves the template value.
            If ShainRow(0).YUKYU_KOSINYM = "0" Then
                shainInfoData.M_NkyShainInfo(0).SetYuukyuKoushinTsukiNull()
            Else
                shainInfoData.M_NkyShainInfo(0).YuukyuKoushinTsuki = Integer.Parse(ShainRow(0).YUKYU_KOSINYM)
            End If
        End If
        '有給付与限度
        If IsNumeric(ShainRow(0).YUKYU_GENDO) Then
            ' This and the following numeric leave fields are overwritten only when the source
            ' text is numeric. Otherwise the template value stays.
            shainInfoData.M_NkyShainInfo(0).YuukyuFuyoGendoNissu = Integer.Parse(ShainRow(0).YUKYU_GENDO)
        End If
        '有給更新開始年
        If IsNumeric(ShainRow(0).YUKYU_KOSINMM) Then
            ' The start year is taken from YUKYU_KOSINMM.
            shainInfoData.M_NkyShainInfo(0).YuukyuKoushinKaishiNen = Integer.Parse(ShainRow(0).YUKYU_KOSINMM)
        End If
        '有給マイナス区分
        If ShainRow(0).YUKYU_MINUSKU = "0" Then
            ' Only "0" and "1" are translated, as with YuukyuFuyoKbn above.
            shainInfoData.M_NkyShainInfo(0).YuukyuMinusKbn = False
        ElseIf ShainRow(0).YUKYU_MINUSKU = "1" Then
            shainInfoData.M_NkyShainInfo(0).YuukyuMinusKbn = True
        End If
        '有給加算日数
        If IsNumeric(ShainRow(0).YUKYU_KASAN) Then
            ' This is parsed from YUKYU_KASAN when numeric.
            shainInfoData.M_NkyShainInfo(0).YuukyuKasanNissu = Integer.Parse(ShainRow(0).YUKYU_KASAN)
        End If
        '前回有給付与時日数
        If IsNumeric(ShainRow(0).YUKYU_SYUTOKU) Then
            ' This is parsed from YUKYU_SYUTOKU when numeric.
            shainInfoData.M_NkyShainInfo(0).ZenkaiYuukyuFuyoNissu = Integer.Parse(ShainRow(0).YUKYU_SYUTOKU)
        End If
        '有給付与限度日数計
        shainInfoData.M_NkyShainInfo(0).SetYuukyuFuyoGendoNissuKeiNull()
        '有給付与振替有無
        shainInfoData.M_NkyShainInfo(0).YuukyuFurikaeKbn = False
        '時間単位有給付与有無
        shainInfoData.M_NkyShainInfo(0).JikanYuukyuFuyoKbn = False
        '時間単位有給付与日数
        shainInfoData.M_NkyShainInfo(0).SetJikanYuukyuFuyoNissuNull()

        ' データの取込
        newDs.M_NkyShainInfo.ImportRow(shainInfoData.M_NkyShainInfo(0))

        ' The class field ShainInfoRow is pointed at the rows of the returned dataset, so other
        ' members of the class read the migrated row rather than the template's.
        ShainInfoRow = CType(newDs.M_NkyShainInfo.Select, NkyShainInfoData.M_NkyShainInfoRow())

        Return newDs
    End Function

    ''' <summary>
    ''' 社員フリー項目を作成します
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    ''' <param name="ds">作成済データセット</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先情報データセット</param>
    ''' <param name="shainDs">社員情報データセット</param>
    ''' <returns>作成後データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShainFreeKoumoku(ByVal usercontext As NkyUserContextData, _
     ByVal logic As NkyCreateShainLogic, _
     ByVal ds As NkyDataIkoSelectData, _
     ByVal kanriID As Integer, _
     ByVal komonsakiDs As NkyCreateKomonsakiData, _
     ByVal shainDs As NkyCreateShainData _
            ) As NkyShainFreeKoumokuData

        ' The template holds one row per free-item heading, and each row's FreeMidashiID decides
        ' which FREECODE column and lookup table apply.
        Dim shainFreeKoumokuData As NkyShainFreeKoumokuData
        Dim newDs As NkyShainFreeKoumokuData = New NkyShainFreeKoumokuData

        ' Unlike the other builders, this template is created without any client dataset.
        shainFreeKoumokuData = logic.CreateShainFreeKoumoku(usercontext, New NkyShainFreeKoumokuData)

        ' Select with no filter returns every row, so each template row is visited once.
        For Each dataRow As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow In shainFreeKoumokuData.M_NkyShainFreeKoumoku.Select
            'KanriIDを顧問先データから取り込む
            dataRow.KanriID = kanriID

            'どの項目にデータが存在するか調べる
            Select Case dataRow.FreeMidashiID

                Case 1
                    '１項目名参照テーブルに該当データがある場合
                    If FreeKoumokuCode1.Contains(ShainRow(0).FREECODE1) Then
                        ' The looked-up value is written to both the code and the ID. A code
                        ' missing from the table leaves both as the template had them.
                        dataRow.FreeKoumokuCode = FreeKoumokuCode1(ShainRow(0).FREECODE1)
                        dataRow.FreeKoumokuID = FreeKoumokuCode1(ShainRow(0).FREECODE1)
                    End If

                Case 2
                    '２項目名参照テーブルに該当データがある場合
                    If FreeKoumokuCode2.Contains(ShainRow(0).FREECODE2) Then
                        dataRow.FreeKoumokuCode = FreeKoumokuCode2(ShainRow(0).FREECODE2)
                        dataRow.FreeKoumokuID = FreeKoumokuCode2(ShainRow(0).FREECODE2)
                    End If
                Case 3
                    '３項目名参照テーブルに該当データがある場合
                    If FreeKoumokuCode3.Contains(ShainRow(0).FREECODE3) Then
                        dataRow.FreeKoumokuCode = FreeKoumokuCode3(ShainRow(0).FREECODE3)
                        dataRow.FreeKoumokuID = FreeKoumokuCode3(ShainRow(0).FREECODE3)
                    End If
                Case 4
                    '４項目名参照テーブルに該当データがある場合
                    If FreeKoumokuCode4.Contains(ShainRow(0).FREECODE4) Then
                        dataRow.FreeKoumokuCode = FreeKoumokuCode4(ShainRow(0).FREECODE4)
                        dataRow.FreeKoumokuID = FreeKoumokuCode4(ShainRow(0).FREECODE4)
                    End If
                Case 5
                    '５項目名参照テーブルに該当データがある場合
                    If FreeKoumokuCode5.Contains(ShainRow(0).FREECODE5) Then
                        dataRow.FreeKoumokuCode = FreeKoumokuCode5(ShainRow(0).FREECODE5)
                        dataRow.FreeKoumokuID = FreeKoumokuCode5(ShainRow(0).FREECODE5)
                    End If
            End Select

            ' Every row is imported, matched or not. A row whose FreeMidashiID is outside 1 to 5
            ' arrives with only KanriID changed.
            newDs.M_NkyShainFreeKoumoku.ImportRow(dataRow)
        Next

        Return newDs
    End Function


    ''' <summary>
    ''' 社員給与支給日を作成します
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    ''' <param name="ds">作成済データセット</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先情報データセット</param>
    ''' <param name="shainDs">社員情報データセット</param>
    ''' <returns>作成後データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShainKyuyoShikyubi(ByVal usercontext As NkyUserContextData, _
     ByVal logic As NkyCreateShainLogic, _
     ByVal ds As NkyDataIkoSelectData, _
     ByVal kanriID As Integer, _
     ByVal komonsakiDs As NkyCreateKomonsakiData, _
     ByVal shainDs As NkyCreateShainData _
            ) As NkyShainKyuyoShikyubiData

        Dim shainKyuyoShikyubiData As NkyShainKyuyoShikyubiData
        Dim newDs As NkyShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiData
        Dim kyuShikyuHi() As String
        Dim shikyubi As Date

        ' Index 0 to 11 stands for months 1 to 12, matched below through Tsuki - 1. Each entry is
        ' expected to start with four characters in MMDD form.
        kyuShikyuHi = New String(11) {}
        kyuShikyuHi(0) = KyuyoRow(0).SIKYU1
        kyuShikyuHi(1) = KyuyoRow(0).SIKYU2
        kyuShikyuHi(2) = KyuyoRow(0).SIKYU3
        kyuShikyuHi(3) = KyuyoRow(0).SIKYU4
        kyuShikyuHi(4) = KyuyoRow(0).SIKYU5
        kyuShikyuHi(5) = KyuyoRow(0).SIKYU6
        kyuShikyuHi(6) = KyuyoRow(0).SIKYU7
        kyuShikyuHi(7) = KyuyoRow(0).SIKYU8
        kyuShikyuHi(8) = KyuyoRow(0).SIKYU9
        kyuShikyuHi(9) = KyuyoRow(0).SIKYU10
        kyuShikyuHi(10) = KyuyoRow(0).SIKYU11
        kyuShikyuHi(11) = KyuyoRow(0).SIKYU12

        ' The template is seeded from the client's pay-date data. Each of its rows is then matched
        ' by month to KyuyoShikyubiRow.
        shainKyuyoShikyubiData = logic.CreateShainKyuyoShikyubi(usercontext, New NkyShainKyuyoShikyubiData, _
         komonsakiDs.NkyKyuyoShikyubiData)

        For Each dataRow As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow In shainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Select
            'KanriIDを顧問先データから取り込む
            dataRow.KanriID = kanriID

            ' A month with no client pay date is imported with only KanriID set, and InputFlg and
            ' ShikyubiKbn stay as in the template.
            If Not KyuyoShikyubiRow(dataRow.Tsuki - 1).IsShikyubiNull Then
                'データを取り込む
                dataRow.Shikyubi = KyuyoShikyubiRow(dataRow.Tsuki - 1).Shikyubi
                'ログイン年度がALL0でない かつ 給与支給日がALL0でない
                dataRow.InputFlg = True
                ' The date string is SystemNendo, a slash, the first two characters, a slash, and
                ' the next two. If the entry is "0425" and SystemNendo holds year Y, CDate parses
                ' "Y/04/25".
                If SystemNendo <> "" AndAlso kyuShikyuHi(dataRow.Tsuki - 1) <> "" Then
                    ' A short entry makes Substring throw, and an impossible date such as month 13
                    ' makes CDate throw. Either way the row keeps the client's date and its
                    ' ShikyubiKbn.
                    Try
                        shikyubi = CDate(SystemNendo + "/" + kyuShikyuHi(dataRow.Tsuki - 1).Substring(0, 2) +
                            "/" + kyuShikyuHi(dataRow.Tsuki - 1).Substring(2, 2))

                        ' ShikyubiKbn becomes True only when the source date differs from the
                        ' client's default. An equal date leaves the flag as the template had it.
                        If dataRow.Shikyubi <> shikyubi Then
                            dataRow.Shikyubi = shikyubi
                            dataRow.ShikyubiKbn = True
                        End If
                    Catch
                        ''エラー対応
                    End Try
                End If
            End If

            ' Every month row is imported, whether or not its date was changed.
            newDs.M_NkyShainKyuyoShikyubi.ImportRow(dataRow)
        Next

        Return newDs
    End Function

    ''' <summary>
    ''' 社員賞与支給日を作成します
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    ''' <param name="ds">作成済データセット</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先情報データセット</param>
    ''' <param name="shainDs">社員情報データセット</param>
    ''' <returns>作成後データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShainShoyoShikyubi(ByVal usercontext As NkyUserContextData, _
     ByVal logic As NkyCreateShainLogic, _
     ByVal ds As NkyDataIkoSelectData, _
     ByVal kanriID As Integer, _
     ByVal komonsakiDs As NkyCreateKomonsakiData, _
     ByVal shainDs As NkyCreateShainData _
            ) As NkyShainShoyoShikyubiData

        Dim shainShoyoShikyubiData As NkyShainShoyoShikyubiData
        Dim newDs As NkyShainShoyoShikyubiData = New NkyShainShoyoShikyubiData
        Dim shoyoShikyuShi() As String
        Dim shikyubi As Date

        ' Index 0 to 3 stands for bonus rounds 1 to 4, matched below through Kai - 1. Each entry
        ' uses the same MMDD form as the monthly pay dates.
        shoyoShikyuShi = New String(3) {}
        shoyoShikyuShi(0) = KyuyoRow(0).SYOYO_SIKYU1
        shoyoShikyuShi(1) = KyuyoRow(0).SYOYO_SIKYU2
        shoyoShikyuShi(2) = KyuyoRow(0).SYOYO_SIKYU3
        shoyoShikyuShi(3) = KyuyoRow(0).SYOYO_SIKYU4

        shainShoyoShikyubiData = logic.CreateShainShoyoShikyubi(usercontext, New NkyShainShoyoShikyubiData, _
         komonsakiDs.NkyShoyoShikyubiData)

        For Each dataRow As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow In shainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Select
            'KanriIDを顧問先データから取り込む
            dataRow.KanriID = kanriID

            ' A round with no client bonus date is imported with only KanriID set.
            If Not ShoyoShikyubiRow(dataRow.Kai - 1).IsShikyubiNull Then
                'データを取り込む
                dataRow.Shikyubi = ShoyoShikyubiRow(dataRow.Kai - 1).Shikyubi
                'ログイン年度がALL0でない かつ 賞与支給日がALL0でない
                dataRow.InputFlg = True
                ' The date is built as for monthly pay: SystemNendo plus MM and DD from the first
                ' four characters, e.g. "1210" gives "Y/12/10".
                If SystemNendo <> "" AndAlso shoyoShikyuShi(dataRow.Kai - 1) <> "" Then
                    Try
                        shikyubi = CDate(SystemNendo + "/" + shoyoShikyuShi(dataRow.Kai - 1).Substring(0, 2) + _
                            "/" + shoyoShikyuShi(dataRow.Kai - 1).Substring(2, 2))

                        ' The date is overwritten and ShikyubiKbn set only on a difference. A
                        ' parse failure is swallowed and keeps the client's date.
                        If dataRow.Shikyubi <> shikyubi Then
                            dataRow.Shikyubi = shikyubi
                            dataRow.ShikyubiKbn = True
                        End If
                    Catch
                        ''エラー対応
                    End Try
                End If
            End If

            ' Every bonus round row is imported into the returned dataset.
            newDs.M_NkyShainShoyoShikyubi.ImportRow(dataRow)
        Next

        Return newDs
    End Function

End Class
