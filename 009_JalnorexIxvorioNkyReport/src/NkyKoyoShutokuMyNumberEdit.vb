' Prints one employment-insurance enrollment form per row of an output table, filling each form
' with employee codes, name, gender, dates and the employer's details. OutputEdit first reads
' employer data from the first row of M_CmmKomonsakiInfo and the style flag from the first row of
' M_NkyOutputStyle, then loops over the KoyoShutokuOutputTbl rows. For each row it opens the form,
' sets layers and positions, writes the fields and closes the form. A flag makes sure a form that
' was opened is still closed if writing throws. The three tables are disposed once every row has
' been printed.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Strings
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("11.3.0")> _
Public Class NkyKoyoShutokuMyNumberEdit

    Inherits Framework.Report.Engine.EditBase

#Region "定数定義"

    Private Const FORM_NAME As String = "NkyKoyoShutokuMyNumber"

    ''' <summary>
    ''' Comma-separated layer names, passed as one string to report.LayerSet for every form.
    ''' </summary>
    Private Const LEIYA As String = _
    "DATE, LABLE, WAKU"

    ' 項目名
    Private Const KOYOUHIHOKENSHACODE01 As String = "KoyouHihokenshaCode-01"
    Private Const KOYOUHIHOKENSHACODE02 As String = "KoyouHihokenshaCode-02"
    Private Const KOYOUHIHOKENSHACODE03 As String = "KoyouHihokenshaCode-03"
    Private Const HOKENNSHASHAINNAME As String = "HokennshaShainName"
    Private Const HOKENNSHASHAINFURIGANA As String = "HokennshaShainFurigana"
    Private Const SEIBETSU As String = "Seibetsu"
    Private Const BIRTHDAYGENGOU As String = "BirthdayGengou"
    Private Const BIRTHDAY As String = "Birthday"
    Private Const ROUHOJIMUSHOCODE01 As String = "RouhoJimushoCode-01"
    Private Const ROUHOJIMUSHOCODE02 As String = "RouhoJimushoCode-02"
    Private Const ROUHOJIMUSHOCODE03 As String = "RouhoJimushoCode-03"
    Private Const KOYOUSHUTOKUYMD As String = "KoyouShutokuYmd"
    Private Const KOYOUSHUTOKUGENNINKBN As String = "KoyouShutokuGenninKbn"
    Private Const JIGYOSHONAME As String = "JigyoshoName"
    Private Const ZIGYOSHOSHOZAITI As String = "ZigyoshoShozaiti"
    Private Const DAIHYOSHANAME As String = "DaihyoshaName"
    Private Const ZIGYOSHONAME As String = "ZigyoshoName"
    Private Const ZIGYOSHOTEL As String = "ZigyoshoTel"
    Private Const YUBIN As String = "Yubin"

    ''' <summary>
    ''' Padding character appended by the length loops so that fixed-width form fields get a known
    ''' minimum length.
    ''' </summary>
    Private Const SPACE As String = " "

#End Region

#Region "Private変数"

    ''' <summary>
    ''' These tables are reassigned from info.Data on each OutputEdit call, so the initial empty
    ''' DataTables are replaced before use.
    ''' </summary>
    Private printCmmKomonsakiInfo As New DataTable
    Private printNkyOutputStyleData As New DataTable
    Private printKoyoShutokuOutputTbl As New DataTable
    ''' <summary>
    ''' Cast from info.Customize; it supplies the My Number lookup and the submission date parts
    ''' printed on every form.
    ''' </summary>
    Private custInfo As NkyKoyoShutokuOutputCustomInfo

#End Region

    ''' <summary>
    ''' 帳票印刷処理を行う
    ''' </summary>
    ''' <param name="report">Reportオブジェクト</param>
    ''' <param name="info">帳票出力用データを保持するオブジェクト</param>
    Public Overrides Sub OutputEdit(ByVal report As EngineBase, ByVal info As OutputInfoItem)

        ' The table names must match what the caller put into info.Data, or these lookups return
        ' no table.
        Me.printCmmKomonsakiInfo = info.Data.Tables("M_CmmKomonsakiInfo")
        Me.printNkyOutputStyleData = info.Data.Tables("M_NkyOutputStyle")
        Me.printKoyoShutokuOutputTbl = info.Data.Tables("KoyoShutokuOutputTbl")
        Me.custInfo = CType(info.Customize, NkyKoyoShutokuOutputCustomInfo)

        Dim zigyoshoTelNo As String                '事業所TEL
        Dim daihyoshaShimei As String              '代表者名称 

        Dim zipCode As String                      '郵便番号

        Dim zigyoshoJusho1 As String
        Dim zigyoshoJusho2 As String
        Dim kaishaName As String

        Dim koyoHihokenshaCode1 As String          'KoyoHihokenshaCode 
        Dim koyoHihokenshaCode2 As String          'KoyoHihokenshaCode 
        Dim koyoHihokenshaCode3 As String          'KoyoHihokenshaCode 
        Dim hokennshashaShainFurigana As String    'HokennshaShainFurigana
        Dim rouhoJimushoCode1 As String            'RouhoJimushoCode
        Dim rouhoJimushoCode2 As String            'RouhoJimushoCode
        Dim rouhoJimushoCode3 As String            'RouhoJimushoCode

        Dim i As Integer = 0

        Dim outputStyle As String

        Dim flg As Boolean                         '開閉制御フラグ

        Dim util As New DateUtil
        Dim eraBirthday As JapaneseEra
        Dim eraKoyoShutoku1 As JapaneseEra

        ' 印刷するデータの件数を変数に格納する 
        Dim dataCount As Integer = printKoyoShutokuOutputTbl.Rows.Count

        ' Only the first employer row is read; if the table is empty, these locals stay Nothing
        ' and are printed that way.
        If Me.printCmmKomonsakiInfo.Rows.Count > 0 Then

            kaishaName = NullReplace.NStr(Me.printCmmKomonsakiInfo.Rows(0).Item("KomonsakiName")).TrimEnd
            zipCode = NullReplace.NStr(Me.printCmmKomonsakiInfo.Rows(0).Item("ZipCode")).TrimEnd
            zigyoshoJusho1 = NullReplace.NStr(Me.printCmmKomonsakiInfo.Rows(0).Item("Address1")).TrimEnd
            zigyoshoJusho2 = NullReplace.NStr(Me.printCmmKomonsakiInfo.Rows(0).Item("Address2")).TrimEnd
            ' The DAIHYOSHANAME constant serves as both this column name and the form field name.
            daihyoshaShimei = NullReplace.NStr(Me.printCmmKomonsakiInfo.Rows(0).Item(DAIHYOSHANAME)).TrimEnd
            zigyoshoTelNo = NullReplace.NStr(Me.printCmmKomonsakiInfo.Rows(0).Item("Tel1")).TrimEnd

        End If

        'アプリ設定M_NkyOutputStyleを取得
        If Me.printNkyOutputStyleData.Rows.Count > 0 Then
            ' outputStyle stays Nothing when there is no style row, so the style "1" branch below
            ' is skipped.
            outputStyle = NullReplace.NStr(Me.printNkyOutputStyleData.Rows(0).Item("OutputStyleKbn")).TrimEnd
        End If

        hokennshashaShainFurigana = String.Empty
        koyoHihokenshaCode1 = String.Empty
        koyoHihokenshaCode2 = String.Empty
        koyoHihokenshaCode3 = String.Empty
        rouhoJimushoCode1 = String.Empty
        rouhoJimushoCode2 = String.Empty
        rouhoJimushoCode3 = String.Empty

        ' 印刷処理
        For i = 0 To dataCount - 1

            ' flg is False before FormOpen and True only while a form is open, so Finally closes a
            ' form only when one is open and has not already been closed.
            Try

                flg = False

                'ヘッダの設定
                report.FormOpen(FORM_NAME, True)

                flg = True

                'LEIYAを展開
                report.LayerSet(LEIYA)

                '座標の設定
                PositionSetting(report, info)

                ' Each form takes its data from the row with the same index as the loop counter.
                Dim row As System.Data.DataRow = Me.printKoyoShutokuOutputTbl.Rows(i)

                '個人番号
                Dim ID As Integer = NullReplace.NInt(row.Item("ShainMyNumberID"))
                ' The number is printed only when the ID is a key in the custom list; otherwise
                ' the field is left blank.
                If custInfo.MyNumberList.ContainsKey(ID) = True Then
                    report.Text("MyNumberID", custInfo.MyNumberList(ID))
                End If

                '雇用保険被保険者証番号1B
                koyoHihokenshaCode1 = NullReplace.NStr(row.Item("KoyouHihokenshaCode1B")).TrimEnd()
                '雇用保険被保険者証番号2B
                koyoHihokenshaCode2 = NullReplace.NStr(row.Item("KoyouHihokenshaCode2B")).TrimEnd()
                '雇用保険被保険者証番号3B
                koyoHihokenshaCode3 = NullReplace.NStr(row.Item("KoyouHihokenshaCode3B")).TrimEnd()

                ''雇用保険被保険者証番号を設定
                '桁前ブランク設定
                For k As Integer = koyoHihokenshaCode1.Length To 3
                    ' Appends spaces until the code is 4 characters long. For example, "12" gets
                    ' spaces at k=2 and k=3, giving "12  ". A code already 4 or more characters
                    ' long is left unchanged.
                    koyoHihokenshaCode1 &= SPACE
                Next

                ' Pads the second code to 6 characters. The third code is printed without padding.
                For l As Integer = koyoHihokenshaCode2.Length To 5
                    koyoHihokenshaCode2 &= SPACE
                Next

                report.Text(KOYOUHIHOKENSHACODE01, koyoHihokenshaCode1)
                report.Text(KOYOUHIHOKENSHACODE02, koyoHihokenshaCode2)
                report.Text(KOYOUHIHOKENSHACODE03, koyoHihokenshaCode3)

                'A側の被保険者氏名を設定
                report.Text(HOKENNSHASHAINNAME, MidB2(NullReplace.NStr(row.Item("ShainNameA")).TrimEnd, 1, 30).Value)

                ' Read from the A-side columns, the same as the name above.
                hokennshashaShainFurigana = NullReplace.NStr(row.Item("ShainNameFuriganaA")).TrimEnd

                ' Pads the kana name to 16 characters. An empty name becomes 16 spaces.
                For m As Integer = hokennshashaShainFurigana.Length To 15
                    hokennshashaShainFurigana &= SPACE
                Next

                'A側の被保険者カナ氏名を設定
                report.Text(HOKENNSHASHAINFURIGANA, hokennshashaShainFurigana)

                ' The gender value is printed only when the column is not blank. The stored number
                ' is shifted by one, so 0 prints as 1 and 1 prints as 2.
                If Not String.Empty.Equals(NullReplace.NStr(row.Item("SeibetsuA")).TrimEnd) Then

                    '性別
                    report.Text(SEIBETSU, NullReplace.NInt(row.Item("SeibetsuA")) + 1)

                End If

                If Not String.Empty.Equals(NullReplace.NStr(row.Item("BirthdayA")).TrimEnd) Then

                    '生年月日（和暦）
                    eraBirthday = util.ToJapaneseEra(CType(row.Item("BirthdayA"), Date))
                    ' An era with Nothing as its Text is treated as out of range, and both
                    ' birthday fields are left blank.
                    If Not IsNothing(eraBirthday.Text) Then

                        ' 印字処理を行う
                        report.Text(BIRTHDAYGENGOU, eraBirthday.EraNumber)
                        ' Year, month and day within the era are each zero-padded to two digits.
                        ' Era year 5, March 7 prints as "050307".
                        report.Text(BIRTHDAY, eraBirthday.Year.ToString("0#") _
                                            & eraBirthday.Month.ToString("0#") _
                                            & eraBirthday.Day.ToString("0#"))

                    End If
                End If

                '労働保険番号1D
                rouhoJimushoCode1 = NullReplace.NStr(row.Item("RouhoJimushoCode1D")).TrimEnd()
                '労働保険番号2D
                rouhoJimushoCode2 = NullReplace.NStr(row.Item("RouhoJimushoCode2D")).TrimEnd()
                '労働保険番号3D
                rouhoJimushoCode3 = NullReplace.NStr(row.Item("RouhoJimushoCode3D")).TrimEnd()

                '桁前ブランク設定

                For m As Integer = rouhoJimushoCode1.Length To 3
                    ' The labor insurance code is padded like the employee code: part 1 to 4
                    ' characters and part 2 to 6 characters.
                    rouhoJimushoCode1 &= SPACE
                Next

                For n As Integer = rouhoJimushoCode2.Length To 5
                    rouhoJimushoCode2 &= SPACE
                Next

                ' This loop runs only when part 3 is empty, turning "" into a single space. A
                ' non-empty part 3 is left as is.
                For o As Integer = rouhoJimushoCode3.Length To 0
                    rouhoJimushoCode3 &= SPACE
                Next

                '労働保険番号1を設定
                report.Text(ROUHOJIMUSHOCODE01, rouhoJimushoCode1)
                report.Text(ROUHOJIMUSHOCODE02, rouhoJimushoCode2)
                report.Text(ROUHOJIMUSHOCODE03, rouhoJimushoCode3)

                'R002.1 雇用保険被保険者資格取得日
                If Not String.Empty.Equals(NullReplace.NStr(row.Item("KoyouShutokuYmdB")).TrimEnd) Then

                    ' The value is converted from its trimmed string form to Date, so that text
                    ' must parse as a date.
                    eraKoyoShutoku1 = util.ToJapaneseEra(CType(NullReplace.NStr(row.Item("KoyouShutokuYmdB")).TrimEnd, Date))
                    If Not IsNothing(eraKoyoShutoku1.Text) Then

                        ' 印字処理を行う
                        report.Text("KoyouShutokuGG", eraKoyoShutoku1.EraNumber)
                        report.Text(KOYOUSHUTOKUYMD, eraKoyoShutoku1.Year.ToString("0#") _
                                            & eraKoyoShutoku1.Month.ToString("0#") _
                                            & eraKoyoShutoku1.Day.ToString("0#"))

                    End If
                End If

                '事業主名称
                report.Text(JIGYOSHONAME, kaishaName)


                '提出日
                report.Text("Era", custInfo.TeishutsuBiEra)
                ' Year "1" prints as 元, which is the first year of an era. Any other year is
                ' right-aligned in two columns, so "5" prints as " 5".
                If custInfo.TeishutsuBiYear = "1" Then
                    report.Text("Year", "元")
                Else
                    report.Text("Year", String.Format("{0,2}", custInfo.TeishutsuBiYear))
                End If
                ' Month and day are padded on the left with spaces to width 2, not with zeros.
                report.Text("Month", String.Format("{0,2}", custInfo.TeishutsuBiMonth))
                report.Text("Day", String.Format("{0,2}", custInfo.TeishutsuBiDay))

                '事業所郵便番号
                report.Text(YUBIN, zipCode)

                '事業所所在地
                report.Text(ZIGYOSHOSHOZAITI, zigyoshoJusho1 + zigyoshoJusho2)

                ' The office name and representative are printed only for output style "1". The
                ' office name also requires HojinKojinKbn to read False.
                If "1".Equals(outputStyle) Then

                    If Me.printCmmKomonsakiInfo.Rows.Count > 0 AndAlso Not NullReplace.NBool(Me.printCmmKomonsakiInfo.Rows(0).Item("HojinKojinKbn")) Then
                        report.Text(ZIGYOSHONAME, kaishaName)
                    End If

                    '代表者氏名
                    report.Text(DAIHYOSHANAME, daihyoshaShimei)

                End If

                '事業所電話番号
                report.Text(ZIGYOSHOTEL, zigyoshoTelNo)


                ' After a normal close, flg is reset so that Finally does not close the form a
                ' second time.
                report.FormClose()

                flg = False

            Finally
                ' flg is True here only if an exception was thrown after FormOpen succeeded. The
                ' exception still propagates after this close.
                If flg Then
                    report.FormClose()
                End If
            End Try

        Next

        ' The tables are disposed only after the loop has finished without an exception.
        Me.printCmmKomonsakiInfo.Dispose()
        Me.printNkyOutputStyleData.Dispose()
        Me.printKoyoShutokuOutputTbl.Dispose()

    End Sub

End Class
