' Builds a comma-separated export of tax rows, each holding a count and an amount per municipality
' code and payment month, for the current office and client, and writes it to a file. A second
' function reads a per-year start flag. ExportJuminzeiTokubetsuChoshu works out a date range from
' the year, month and period mode and fetches rows through the data-access class. It then
' assembles one header line, one line per row, a trailer with totals and an end line. Each Make
' function returns one line's fields, and the values pass through FormatTokubetsuChoshu, which
' trims them and cuts them to a set width.
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.DateUtil
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Public Class NkyDssRendoLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns Nothing and writes no file when the query finds no rows. Otherwise it overwrites
    ''' exportFilePath and returns two comma-joined strings built in row order: each row's year and
    ''' two-digit month (year Y with month 7 gives "Y07"), and each row's municipality code cut to 6
    ''' characters. Duplicates are kept, so both strings hold one entry per data line.
    ''' </summary>
    Public Function ExportJuminzeiTokubetsuChoshu(ByVal userContext As UserContextData, ByVal kikanKbn As Integer, ByVal noufuNen As Integer, ByVal noufuTsuki As Integer, ByVal hankiKbn As Integer, ByVal exportFilePath As String) As String()

        ' In Hankisin mode the caller's noufuTsuki is ignored: KamiKi forces month 6, ShimoKi
        ' forces month 12, and any other hankiKbn throws before anything is read. In other modes
        ' noufuTsuki is used as given, and a month outside 1 to 12 makes the Date constructor
        ' throw.
        If kikanKbn = DssTokusetuKikanKbn.Hankisin Then
            Select Case hankiKbn
                Case DssHankiKbn.KamiKi
                    noufuTsuki = 6
                Case DssHankiKbn.ShimoKi
                    noufuTsuki = 12
                Case Else
                    Throw New Pap05ArgumentException("期間区分が半期特例用の場合、半期区分に上期か下期を指定してください。")
            End Select
        End If

        Dim RendoTekiyoStart As New Date(noufuNen, noufuTsuki, 1)
        Dim RendoTekiyoEnd As New Date
        ' Normally the range is a single month, starting on day 1 and ending the day before the
        ' next month's first day. In Hankisin mode it widens to six months, so month 6 ends on the
        ' last day of November and month 12 ends on the last day of May of the next year.
        RendoTekiyoEnd = RendoTekiyoStart.AddMonths(1).AddDays(-1)
        If kikanKbn = DssTokusetuKikanKbn.Hankisin Then
            RendoTekiyoEnd = RendoTekiyoStart.AddMonths(6).AddDays(-1)
        End If

        Dim dac As New NkyJuminzeiTokubetsuChoshuDac
        Dim ds As DataSet = dac.SelectJuminzeiTokubetsuChoshu(userContext.JimushoID, userContext.Komonsaki.KomonsakiID, RendoTekiyoStart, RendoTekiyoEnd, Nothing, Nothing, 0)

        Dim inputRows As DataRowCollection = ds.Tables(0).Rows
        If inputRows.Count = 0 Then
            Return Nothing
        End If

        Dim shichosonCodes As New List(Of String)
        Dim shiteiNokiKbns As New List(Of String)

        Dim csvList As New List(Of String())

        csvList.Add(Me.MakeTokubetsuChoshuHead.ToArray())

        Dim nengoCollection As JapaneseEraInfo
        Dim eraUtil As New DateUtil
        ' Takes the last entry of the era collection. Its start year is the base for the year part
        ' of each data line's payment field.
        nengoCollection = eraUtil.JapaneseEraInfoCollectionInfo(eraUtil.JapaneseEraInfoCollectionCount - 1)

        Dim appendData As String = String.Empty
        If kikanKbn = DssTokusetuKikanKbn.Hankisin Then
            ' In Hankisin mode this builds the remark shared by every data line, with months in
            ' full-width digits. KamiKi gives 6 and 11 as "６月～１１月分", and ShimoKi gives 12 and 5
            ' with 翌 before the end month, because that month falls in the next year. Other modes
            ' leave the remark empty.
            Dim baseFormat As String = If(hankiKbn = DssHankiKbn.KamiKi, "{0}月～{1}月分", "{0}月～翌{1}月分")
            appendData = String.Format(baseFormat, StrConv(RendoTekiyoStart.Month.ToString, VbStrConv.Wide), StrConv(RendoTekiyoEnd.Month.ToString, VbStrConv.Wide))
        End If

        ' Running totals that MakeTokubetsuChoshuData fills through ByRef and that the trailer
        ' reads once after the loop.
        Dim countSum As Integer = 0
        Dim kingakuSum As Decimal = 0

        For Each inputRow As DataRow In inputRows
            csvList.Add(Me.MakeTokubetsuChoshuData(inputRow, nengoCollection, appendData, countSum, kingakuSum).ToArray)
            shichosonCodes.Add(Me.FormatTokubetsuChoshu(NullReplace.NStr(inputRow("ShichosonCode")), 6))
            shiteiNokiKbns.Add(String.Format("{0}{1:00}", NullReplace.NInt(inputRow("NoufuNen")), NullReplace.NInt(inputRow("NoufuTsuki"))))
        Next

        csvList.Add(Me.MakeTokubetsuChoshuTrailer(countSum, kingakuSum).ToArray)
        csvList.Add(Me.MakeTokubetsuChoshuEnd.ToArray)


        ' Overwrites any existing file because append is False, and writes UTF-8 with a byte order
        ' mark. Fields are joined with plain commas and no quoting, and each record type ends with
        ' an empty field, so every line ends with a comma.
        Using sr As New StreamWriter(exportFilePath, False, Encoding.UTF8)
            For Each line As String() In csvList
                sr.WriteLine(String.Join(",", line))
            Next
        End Using

        Return New String() {String.Join(",", shiteiNokiKbns.ToArray), String.Join(",", shichosonCodes.ToArray)}

    End Function

    Private Function MakeTokubetsuChoshuHead() As List(Of String)
        Dim outputList As New List(Of String)

        With outputList
            .Add("1")                           '識別区分
            .Add("99")                          '取りまとめ機関番号
            .Add("")                            '取りまとめ機関委任都道府県番号
            .Add("")                            '処理対象月
            .Add("")                            '帳票種別
            .Add("")                            '賦課期日
            .Add("")                            '抽出期間自
            .Add("")                            '抽出期間至
            .Add("")                            '作成日時
            .Add("")                          'スペース

        End With

        Return outputList
    End Function

    ''' <summary>
    ''' Count and amount are formatted first (the count cut to 5 characters, the amount truncated to
    ''' a whole number and cut to 9) and then parsed back into the totals, so the trailer adds up
    ''' exactly the text written here; 12345.67 becomes "12345" both on the line and in the total.
    ''' The payment field uses an era-relative year: with the era starting in year S and a row for
    ''' year S + 5, month 7, it reads "607".
    ''' </summary>
    Private Function MakeTokubetsuChoshuData(ByVal row As DataRow, ByVal kijyunEra As JapaneseEraInfo, ByVal appendDataBiko As String, ByRef totalCount As Integer, ByRef toTalKingaku As Decimal) As List(Of String)
        Dim count As String = Me.FormatTokubetsuChoshu(NullReplace.NInt(row("JuminzeiCount")), 5)
        Dim kingaku As String = Me.FormatTokubetsuChoshu(NullReplace.NDec(row("JuminzeiKingaku")), 9)

        totalCount += Integer.Parse(count)
        toTalKingaku += Decimal.Parse(kingaku)

        Dim outputList As New List(Of String)

        With outputList
            .Add("3")                                                                                                   '識別区分
            .Add(Me.FormatTokubetsuChoshu(NullReplace.NStr(row("ShichosonCode")), 6))                                       '提出先郡市区町村番号
            .Add(Me.FormatTokubetsuChoshu(String.Format("{0}{1:00}", NullReplace.NInt(row("NoufuNen")) - kijyunEra.StartDate.Year + 1, NullReplace.NInt(row("NoufuTsuki"))), 4))          '納期（年月）
            .Add(Me.FormatTokubetsuChoshu(NullReplace.NStr(row("ShiteiCode")), 15))                                             '指定番号
            .Add(count)                                                                                                 '人員
            .Add(kingaku)                                                                                               '金額
            .Add("0")                                                                                                   '不納瀬時再発別人員1
            .Add("0")                                                                                                   '不納瀬時再発別金額1
            .Add(count)                                                                                                 '納入義務者人員
            .Add(kingaku)                                                                                               '納入義務者金額
            ' The remark is cut to 20 characters and is the same text on every line of one export.
            .Add(Me.FormatTokubetsuChoshu(appendDataBiko, 20))                                                          '備考
            .Add("")                                                                                                   '空白
        End With

        Return outputList

    End Function

    ''' <summary>
    ''' Writes the line count and the amount total twice, at widths 7 and 11, with the two middle
    ''' totals fixed at zero to match the zero fields on the data lines.
    ''' </summary>
    Private Function MakeTokubetsuChoshuTrailer(ByVal totalCount As Integer, ByVal toTalKingaku As Decimal) As List(Of String)
        Dim outputList As New List(Of String)

        With outputList
            .Add("8")                                   '識別区分
            .Add(Me.FormatTokubetsuChoshu(totalCount, 7))               'データレコード数
            .Add(Me.FormatTokubetsuChoshu(toTalKingaku, 11))            '金額計
            .Add("0")                                   '人員計（再）
            .Add("0")                                   '金額計（再）
            .Add(Me.FormatTokubetsuChoshu(totalCount, 7))               '納入義務者人員計
            .Add(Me.FormatTokubetsuChoshu(toTalKingaku, 11))            '納入義務者金額計
            .Add("")                                   '空白
        End With

        Return outputList
    End Function

    ''' <summary>
    ''' The end record holds only its marker and the trailing empty field, so it is written as "9,".
    ''' </summary>
    Private Function MakeTokubetsuChoshuEnd() As List(Of String)
        Dim outputList As New List(Of String)

        With outputList
            .Add("9")                                   '識別区分
            .Add("")                                   '空白
        End With


        Return outputList

    End Function


    ''' <summary>
    ''' Formats one value by its runtime type: a Decimal is truncated toward zero before ToString, a
    ''' String loses trailing whitespace and every CR and LF, and anything else uses plain ToString.
    ''' The result is then cut from the left to at most length characters and is never padded.
    ''' Because field.GetType() is called, a Nothing field would throw, so the callers here pass
    ''' NullReplace results, literals or numbers.
    ''' </summary>
    Private Function FormatTokubetsuChoshu(Of T)(ByVal field As T, ByVal length As Integer) As String
        Dim str As String
        Dim fieldType As Type = field.GetType()

        If fieldType Is GetType(Decimal) Then
            str = Decimal.Truncate(Convert.ToDecimal(field)).ToString
        Else
            str = field.ToString
        End If

        If fieldType Is GetType(String) Then
            str = str.TrimEnd
            str = str.Replace(vbCr, "").Replace(vbLf, "")
        End If

        If length < str.Length Then
            str = str.Substring(0, length)
        End If

        Return str

    End Function

    ''' <summary>
    ''' Looks up the basic info for the office, the client and the given year. It returns "0" when
    ''' there is no row, and otherwise returns the first row's JyuminzeiChoshuStartKbn, ignoring any
    ''' further rows.
    ''' </summary>
    Public Function GetJyuminzeiChoshuStartKbn(ByVal userContext As UserContextData, ByVal noufuNen As Integer) As String

        Dim biz As New NkyBasicInfoDac
        Dim bizData As NkyBasicInfoData = biz.SelectInfoWithKomonsakiID(userContext.JimushoID, userContext.Komonsaki.KomonsakiID, noufuNen, Nothing, Nothing, 0)

        If bizData.Tables(0).Rows.Count = 0 Then
            Return "0"
        End If

        Dim row As NkyBasicInfoData.M_NkyBasicInfoRow = bizData.Tables(0).Rows(0)

        Return row.JyuminzeiChoshuStartKbn

    End Function

End Class
