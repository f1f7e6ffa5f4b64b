' Builds one employment-insurance acquisition form per row of KoyoShutokuOutputTbl. OutputEdit
' stores the three tables from info.Data in fields. It then reads the employer name, postcode,
' address, representative and phone from the first employer row, and the output style from the
' first style row; these values repeat on every form. Each table row supplies the insured person's
' numbers, name, reading, sex and dates, with code parts space-padded to fixed widths. The
' submission date comes from the customize object, and the tables are disposed after the last
' form.
Option Explicit On
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' [NkyKoyoShutoku]雇用保険_資格取得届(2017)作成の編集クラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.24")>
Public Class NkyKoyoShutokuEdit
    Inherits EditBase

#Region "定数"
    ''' <summary>
    ''' 資格取得リスト　画面ID
    ''' </summary>
    Private Const FORM_NAME As String = "NkyKoyoShutoku"
    ''' <summary>
    ''' 資格取得リスト　レイヤー
    ''' </summary>
    Private Const LEIYA As String = "DATE, LABLE, WAKU"
    ''' <summary>
    ''' 雇用保険被保険者番号１
    ''' </summary>
    Private Const KOYOUHIHOKENSHACODE01 As String = "KoyouHihokenshaCode-01"
    ''' <summary>
    ''' 雇用保険被保険者番号２
    ''' </summary>
    Private Const KOYOUHIHOKENSHACODE02 As String = "KoyouHihokenshaCode-02"
    ''' <summary>
    ''' 雇用保険被保険者番号３
    ''' </summary>
    Private Const KOYOUHIHOKENSHACODE03 As String = "KoyouHihokenshaCode-03"
    ''' <summary>
    ''' 被保険者氏名
    ''' </summary>
    Private Const HOKENNSHASHAINNAME As String = "HokennshaShainName"
    ''' <summary>
    ''' 被保険者氏名_フリガナ
    ''' </summary>
    Private Const HOKENNSHASHAINFURIGANA As String = "HokennshaShainFurigana"
    ''' <summary>
    ''' 性別
    ''' </summary>
    Private Const SEIBETSU As String = "Seibetsu"
    ''' <summary>
    ''' 生年月日　元号
    ''' </summary>
    Private Const BIRTHDAYGENGOU As String = "BirthdayGengou"
    ''' <summary>
    ''' 生年月日
    ''' </summary>
    Private Const BIRTHDAY As String = "Birthday"
    ''' <summary>
    ''' 労働保険番号1
    ''' </summary>
    Private Const ROUHOJIMUSHOCODE01 As String = "RouhoJimushoCode-01"
    ''' <summary>
    ''' 労働保険番号2
    ''' </summary>
    Private Const ROUHOJIMUSHOCODE02 As String = "RouhoJimushoCode-02"
    ''' <summary>
    ''' 労働働保険番号03
    ''' </summary>
    Private Const ROUHOJIMUSHOCODE03 As String = "RouhoJimushoCode-03"
    ''' <summary>
    ''' 雇用保険取得日
    ''' </summary>
    Private Const KOYOUSHUTOKUYMD As String = "KoyouShutokuYmd"
    ''' <summary>
    ''' 雇用取得原因
    ''' </summary>
    Private Const KOYOUSHUTOKUGENNINKBN As String = "KoyouShutokuGenninKbn"
    ''' <summary>
    ''' 事業所名
    ''' </summary>
    Private Const JIGYOSHONAME As String = "JigyoshoName"
    ''' <summary>
    ''' 事業所所在地
    ''' </summary>
    Private Const ZIGYOSHOSHOZAITI As String = "ZigyoshoShozaiti"
    ''' <summary>
    ''' 代表者名
    ''' </summary>
    Private Const DAIHYOSHANAME As String = "DaihyoshaName"
    ''' <summary>
    ''' 事業所名
    ''' </summary>
    Private Const ZIGYOSHONAME As String = "ZigyoshoName"
    ''' <summary>
    ''' 事業所電話番号
    ''' </summary>
    Private Const ZIGYOSHOTEL As String = "ZigyoshoTel"
    ''' <summary>
    ''' 郵便番号
    ''' </summary>
    Private Const YUBIN As String = "Yubin"
    ''' <summary>
    ''' スペース
    ''' </summary>
    Private Const SPACE As String = " "
#End Region

    ''' <summary>
    ''' Replaced by the data set's tables at the start of each OutputEdit call and disposed at its
    ''' end.
    ''' </summary>
    Private printCmmKomonsakiInfo As New System.Data.DataTable

    Private printNkyOutputStyleData As New System.Data.DataTable

    Private printKoyoShutokuOutputTbl As New System.Data.DataTable

    ''' <summary>
    ''' Source of the submission year, month and day; it is cast from info.Customize, so Customize
    ''' must be of this type.
    ''' </summary>
    Private custInfo As NkyKoyoShutokuOutputCustomInfo

#Region "帳票編集"
    ''' <summary>
    ''' 雇用保険資格取得届の帳票編集
    ''' </summary>
    ''' <param name="Report">編集対象帳票</param>
    ''' <param name="info">出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        printCmmKomonsakiInfo = info.Data.Tables("M_CmmKomonsakiInfo")
        printNkyOutputStyleData = info.Data.Tables("M_NkyOutputStyle")
        printKoyoShutokuOutputTbl = info.Data.Tables("KoyoShutokuOutputTbl")
        custInfo = CType(info.Customize, NkyKoyoShutokuOutputCustomInfo)

        ' The employer values stay Nothing when M_CmmKomonsakiInfo has no rows, and are then
        ' passed to the report as Nothing.
        Dim jigyosyoAddress1, jigyosyoAddress2 As String
        Dim dtUtil As New DateUtil        '共通日付処理

        Dim rouhoCode1D, rouhoCode2D, rouhoCode3D, zipCode, daihyosha As String
        Dim zigyoshoTelNo As String
        Dim kubun As Boolean
        Dim koyoushutokurecordcount As Integer
        Dim hokennshashainnamefurigana As String
        Dim KoyouHihokenshaCode1B As String
        Dim KoyouHihokenshaCode2B As String
        Dim KoyouHihokenshaCode3B As String
        Dim komonsakiName As String

        ' Stays Nothing when M_NkyOutputStyle is empty. The style check then fails, so the
        ' representative and the office name are left out.
        Dim OutputStyleKbn As String

        hokennshashainnamefurigana = String.Empty
        KoyouHihokenshaCode1B = String.Empty
        KoyouHihokenshaCode2B = String.Empty
        KoyouHihokenshaCode3B = String.Empty

        '顧問先情報取得
        If Not (printCmmKomonsakiInfo.Rows.Count = 0) Then
            ' Only the first employer row is read, and each value is trimmed of trailing spaces.
            komonsakiName = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0).Item("KomonsakiName")).TrimEnd()
            zipCode = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0).Item("ZipCode")).TrimEnd()
            jigyosyoAddress1 = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0).Item("Address1")).TrimEnd()
            jigyosyoAddress2 = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0).Item("Address2")).TrimEnd()
            daihyosha = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0).Item(DAIHYOSHANAME)).TrimEnd()
            zigyoshoTelNo = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0).Item("Tel1")).TrimEnd()
        End If
        'チェック用の情報を設定
        If Not (printNkyOutputStyleData.Rows.Count = 0) Then
            OutputStyleKbn = NullReplace.NStr(printNkyOutputStyleData.Rows(0).Item("OutputStyleKbn")).TrimEnd()
        End If

        rouhoCode1D = String.Empty
        rouhoCode2D = String.Empty
        rouhoCode3D = String.Empty

        '帳票数
        koyoushutokurecordcount = printKoyoShutokuOutputTbl.Rows.Count
        '帳票分類数ループする
        For nowpage As Integer = 0 To koyoushutokurecordcount - 1
            ' Each form has its own Try, so kubun tracks only the current form. It is True between
            ' a successful FormOpen and FormClose, and Finally closes the form only if an
            ' exception left it open.
            Try
                '帳票印刷処理開始宣言
                kubun = False
                Report.FormOpen(FORM_NAME, True)
                kubun = True
                Report.LayerSet(LEIYA)
                '個別フォーム調整用ガイダンス実行処理、出力位置調整
                PositionSetting(Report, info)

                '行データにより
                '1. 雇用保険被保険者番号
                '2. 被保険者氏名_フリガナ
                '3. 性別
                '4. 生年月日
                Dim drnowpage As System.Data.DataRow = printKoyoShutokuOutputTbl.Rows(nowpage)

                KoyouHihokenshaCode1B = NullReplace.NStr(drnowpage("KoyouHihokenshaCode1B")).TrimEnd()
                KoyouHihokenshaCode2B = NullReplace.NStr(drnowpage("KoyouHihokenshaCode2B")).TrimEnd()
                KoyouHihokenshaCode3B = NullReplace.NStr(drnowpage("KoyouHihokenshaCode3B")).TrimEnd()
                ' Pads to a fixed width by appending one space per index from the current length
                ' up to the bound. Part 1 pads to 4 characters ("12" becomes "12" plus two spaces)
                ' and part 2 pads to 6. Longer values are left as they are, and part 3 is not
                ' padded.
                For cnt As Integer = KoyouHihokenshaCode1B.Length To 3
                    KoyouHihokenshaCode1B = String.Concat(KoyouHihokenshaCode1B, SPACE)
                Next
                For cnt As Integer = KoyouHihokenshaCode2B.Length To 5
                    KoyouHihokenshaCode2B = String.Concat(KoyouHihokenshaCode2B, SPACE)
                Next
                '雇用保険被保険者番号
                Report.Text(KOYOUHIHOKENSHACODE01, KoyouHihokenshaCode1B)
                Report.Text(KOYOUHIHOKENSHACODE02, KoyouHihokenshaCode2B)
                Report.Text(KOYOUHIHOKENSHACODE03, KoyouHihokenshaCode3B)

                '被保険者氏名
                Report.Text(HOKENNSHASHAINNAME, Strings.MidB2(NullReplace.NStr(drnowpage("ShainNameA")).TrimEnd(), 1, 30).Value)
                '被保険者氏名_フリガナ
                hokennshashainnamefurigana = NullReplace.NStr(drnowpage("ShainNameFuriganaA")).TrimEnd()
                ' The reading is padded to 16 characters in the same way.
                For cnt As Integer = hokennshashainnamefurigana.Length To 15
                    hokennshashainnamefurigana = String.Concat(hokennshashainnamefurigana, SPACE)
                Next
                Report.Text(HOKENNSHASHAINFURIGANA, hokennshashainnamefurigana)

                '性別
                If Not (String.Empty = NullReplace.NStr(drnowpage("SeibetsuA")).TrimEnd()) Then
                    ' The stored sex value plus one is printed, e.g. 0 prints 1; a blank value
                    ' prints nothing.
                    Report.Text(SEIBETSU, NullReplace.NInt(drnowpage("SeibetsuA")) + 1)
                End If
                '生年月日
                If Not (String.Empty = NullReplace.NStr(drnowpage("BirthdayA")).TrimEnd()) Then

                    ' Prints the era number and a yymmdd string with each part zero-padded to two
                    ' digits, e.g. year 5, March 9 gives 050309. Both are skipped when the era
                    ' result has no Text.
                    Dim eraDateBD As JapaneseEra = dtUtil.ToJapaneseEra(CType(drnowpage("BirthdayA"), Date))

                    If Not (IsNothing(eraDateBD.Text)) Then

                        Report.Text(BIRTHDAYGENGOU, eraDateBD.EraNumber)
                        Report.Text(BIRTHDAY, eraDateBD.Year.ToString("0#") & eraDateBD.Month.ToString("0#") & eraDateBD.Day.ToString("0#"))

                    End If

                End If

                '行データにより
                '7.労働保険番号
                rouhoCode1D = NullReplace.NStr(drnowpage("RouhoJimushoCode1D")).TrimEnd()
                rouhoCode2D = NullReplace.NStr(drnowpage("RouhoJimushoCode2D")).TrimEnd()
                rouhoCode3D = NullReplace.NStr(drnowpage("RouhoJimushoCode3D")).TrimEnd()

                For cnt As Integer = rouhoCode1D.Length To 3
                    rouhoCode1D = String.Concat(rouhoCode1D, SPACE)
                Next
                For cnt As Integer = rouhoCode2D.Length To 5
                    rouhoCode2D = String.Concat(rouhoCode2D, SPACE)
                Next
                ' A bound of 0 means only an empty part 3 becomes a single space. Labour code
                ' parts 1 and 2 pad to 4 and 6, like the insured number.
                For cnt As Integer = rouhoCode3D.Length To 0
                    rouhoCode3D = String.Concat(rouhoCode3D, SPACE)
                Next
                Report.Text(ROUHOJIMUSHOCODE01, rouhoCode1D)
                Report.Text(ROUHOJIMUSHOCODE02, rouhoCode2D)
                Report.Text(ROUHOJIMUSHOCODE03, rouhoCode3D)


                '雇用保険取得日
                If Not (String.Empty = NullReplace.NStr(drnowpage("KoyouShutokuYmdB")).TrimEnd()) Then
                    ' The acquisition date is trimmed text converted to Date. Only the yymmdd
                    ' digits are printed, without an era number.
                    Dim eraDate As JapaneseEra = dtUtil.ToJapaneseEra(CType(NullReplace.NStr(drnowpage("KoyouShutokuYmdB")).TrimEnd(), Date))
                    If Not (IsNothing(eraDate.Text)) Then
                        Report.Text(KOYOUSHUTOKUYMD, eraDate.Year.ToString("0#") & eraDate.Month.ToString("0#") & eraDate.Day.ToString("0#"))
                    End If
                End If


                Report.Text(JIGYOSHONAME, komonsakiName)
                ' The same submission date is printed on every form.
                Report.Text("Year", custInfo.TeishutsuBiYear)
                Report.Text("Month", custInfo.TeishutsuBiMonth)
                Report.Text("Day", custInfo.TeishutsuBiDay)
                Report.Text(YUBIN, zipCode)
                ' The two address lines are joined with no separator.
                Report.Text(ZIGYOSHOSHOZAITI, jigyosyoAddress1 + jigyosyoAddress2)
                ' Only output style "1" prints the representative. The office name is printed
                ' only when the employer table has a row and HojinKojinKbn is false.
                If "1".Equals(OutputStyleKbn) Then

                    ' OrElse stops Rows(0) from being read when the employer table is empty.
                    If printCmmKomonsakiInfo.Rows.Count = 0 OrElse (NullReplace.NBool(printCmmKomonsakiInfo.Rows(0).Item("HojinKojinKbn"))) Then

                    Else
                        Report.Text(ZIGYOSHONAME, komonsakiName)
                    End If
                    ' The representative is printed for style 1 regardless of HojinKojinKbn.
                    Report.Text(DAIHYOSHANAME, daihyosha)
                End If


                ' The phone number is printed for every output style.
                Report.Text(ZIGYOSHOTEL, zigyoshoTelNo)

                '帳票印刷処理終了宣言
                Report.FormClose()
                kubun = False
            Finally
                If (kubun) Then
                    Report.FormClose()
                End If
            End Try
        Next

        ' Runs only after the loop finishes; the next call reassigns these fields before any use.
        printCmmKomonsakiInfo.Dispose()
        printNkyOutputStyleData.Dispose()
        printKoyoShutokuOutputTbl.Dispose()

    End Sub
#End Region

End Class
