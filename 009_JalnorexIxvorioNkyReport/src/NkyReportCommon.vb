' Shared helpers that turn dates into Japanese-era text and codes for report fields, and that
' choose which company or representative name to print. Every date helper converts through
' DateUtil.ToJapaneseEra. The two code helpers map era numbers 1 to 5 onto the odd codes 1, 3, 5,
' 7 and 9, and yield 0 for any other number.
Imports Jalnorex.Ixvorio.Framework.Library

Public Class NkyReportCommon
    ''' <summary>
    '''印字区分/1:所得者及組合等/
    ''' </summary>
    Private Const NameInyoKbnNozeisha As String = "1"
    ''' <summary>
    '''印字区分/2:納税者/
    ''' </summary>
    Private Const NameInyoKbnYago As String = "2"
    ''' <summary>
    '''印字区分/3:納税者屋号/
    ''' </summary>
    Private Const NameInyoKbnYagoNozeisha As String = "3"
    ''' <summary>
    ''' 日付文字列作成
    ''' </summary>
    ''' <param name="dt">datetime</param>
    ''' <returns>日付文字列</returns>
    ''' <remarks></remarks>
    Friend Shared Function CreateDateString(ByVal dt As Object) As String
        ' DBNull yields an empty string, and other values go through CDate. The result is the
        ' era's first character, the year (元 for the first year), the month and the day, each
        ' number right-aligned to two characters with RSet and joined by dots. Year 5, month 4,
        ' day 1 becomes that character followed by " 5. 4. 1".
        If dt Is System.DBNull.Value Then
            Return String.Empty
        End If
        Dim du As New DateUtil

        Dim ja As JapaneseEra

        ja = du.ToJapaneseEra(CDate(dt))

        If ja.Year = 1 Then
            Return ja.Era.Substring(0, 1) & "元." & RSet(ja.Month.ToString("##"), 2) & "." & RSet(ja.Day.ToString("##"), 2)
        Else
            Return ja.Era.Substring(0, 1) & RSet(ja.Year.ToString("##"), 2) & "." & RSet(ja.Month.ToString("##"), 2) & "." & RSet(ja.Day.ToString("##"), 2)
        End If
    End Function

    ''' <summary>
    ''' 日付文字列作成
    ''' </summary>
    ''' <param name="dt">datetime(DBNull可)</param>
    ''' <returns>日付文字列</returns>
    ''' <remarks>dtがDBNull時文字列は空文字となります</remarks>
    Friend Shared Function CreateDateStringYmd(dt As Object, gymd As String, Optional zeroflg As Boolean = False) As String
        ' gymd picks one part: g is the full era, gg its first character, y the year, m the month
        ' and d the day, while gy and ggy give the short or full era plus the year. Any other code
        ' returns an empty string. The first year of an era always prints as 元.
        If dt Is System.DBNull.Value Then
            Return String.Empty
        End If

        Dim rtn As String
        Dim du As New DateUtil
        Dim cz As String
        Dim ja As JapaneseEra
        ja = New JapaneseEra

        ' zeroflg switches padding from spaces to zeros: month 4 gives " 4" by default and "04"
        ' when zeroflg is True.
        If zeroflg = False Then
            cz = "##"
        Else
            cz = "00"
        End If

        ja = du.ToJapaneseEra(CDate(dt))
        Select Case gymd
            Case "g"
                rtn = ja.Era
            Case "gg"
                rtn = ja.Era.Substring(0, 1)
            Case "y"
                If ja.Year = 1 Then
                    rtn = "元"
                Else
                    rtn = RSet(ja.Year.ToString(cz), 2)
                End If
            Case "m"
                rtn = RSet(ja.Month.ToString(cz), 2)
            Case "d"
                rtn = RSet(ja.Day.ToString(cz), 2)
            Case "gy"
                If ja.Year = 1 Then
                    rtn = ja.Era.Substring(0, 1) & "元"
                Else
                    rtn = ja.Era.Substring(0, 1) & RSet(ja.Year.ToString(cz), 2)
                End If
            Case "ggy"
                If ja.Year = 1 Then
                    rtn = ja.Era & "元"
                Else
                    rtn = ja.Era & RSet(ja.Year.ToString(cz), 2)
                End If
            Case Else
                Return String.Empty
        End Select

        Return rtn

    End Function
    Friend Shared Function GetKaishaName(rowKomonsaki As Jalnorex.Ixvorio.Nky.Data.CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow _
                                         , hojinKojinKbn As Boolean _
                                         , teishutsuInyoKbn2 As String _
                                         , kaigyoKbn As Integer _
                                         ) As String

        Dim strReturn As String = ""

        ' The result starts as KomonsakiName and is returned unchanged unless hojinKojinKbn is
        ' True and teishutsuInyoKbn2 is "1" (DaihyoshaName), "2" (Yago) or "3" with kaigyoKbn 0, 1
        ' or 2.
        strReturn = rowKomonsaki.KomonsakiName

        If hojinKojinKbn = True Then
            ' 法人場合
            ' 2015/11/30追加
            If teishutsuInyoKbn2.Equals(NameInyoKbnNozeisha) = True Then
                '1:納税者代表者名
                strReturn = rowKomonsaki.DaihyoshaName
            ElseIf teishutsuInyoKbn2.Equals(NameInyoKbnYago) = True Then
                '2:納税者屋号
                strReturn = rowKomonsaki.Yago
            ElseIf teishutsuInyoKbn2.Equals(NameInyoKbnYagoNozeisha) = True Then
                '3：納税者屋号　納税者代表者名
                If kaigyoKbn = 0 Then
                    ' For code "3", kaigyoKbn 0 joins Yago and DaihyoshaName directly, 1 puts a
                    ' CRLF between them and 2 puts a full-width space between them. Any other
                    ' value leaves KomonsakiName.
                    strReturn = rowKomonsaki.Yago & rowKomonsaki.DaihyoshaName
                ElseIf kaigyoKbn = 1 Then
                    strReturn = rowKomonsaki.Yago & vbCrLf & rowKomonsaki.DaihyoshaName
                ElseIf kaigyoKbn = 2 Then
                    strReturn = rowKomonsaki.Yago & "　" & rowKomonsaki.DaihyoshaName
                End If
            End If
        End If

        Return strReturn

    End Function


    ''' <summary>
    ''' 生年月日から和暦を求め、返す。
    ''' </summary>
    ''' <param name="birthDay">生年月日</param>
    ''' <returns>年号コード-年月日（和暦）文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function GetBirthDayString(ByVal birthDay As DateTime) As String
        Dim eraCode As Integer
        Dim eraYmd As JapaneseEra
        Dim du As New DateUtil

        eraYmd = du.ToJapaneseEra(birthDay)
        eraCode = 0
        ' 年号コード取得
        Select Case eraYmd.EraNumber
            Case 1 '明治
                eraCode = 1
            Case 2 '大正
                eraCode = 3
            Case 3 '昭和
                eraCode = 5
            Case 4 '平成
                eraCode = 7
            Case 5 '令和
                eraCode = 9
        End Select

        ' Returns the era code, a hyphen, then the two-digit era year, month and day. EraNumber 3
        ' with year 50, month 4, day 1 gives "5-500401".
        Return String.Format("{0}-{1:00}{2:00}{3:00}", eraCode, eraYmd.Year, eraYmd.Month, eraYmd.Day)
    End Function

    ''' <summary>
    ''' 帳票様式コードを取得する
    ''' </summary>
    ''' <param name="ymd">対象年月日</param>
    ''' <returns>帳票様式コード</returns>
    ''' <remarks></remarks>
    Public Shared Function GetOutputGengo(ByVal ymd As DateTime) As Integer
        Dim eraCode As Integer
        Dim eraYmd As JapaneseEra
        Dim du As New DateUtil

        eraYmd = du.ToJapaneseEra(ymd)
        eraCode = 0
        ' 年号コード取得
        Select Case eraYmd.EraNumber
            Case 1 '明治
                eraCode = 1
            Case 2 '大正
                eraCode = 3
            Case 3 '昭和
                eraCode = 5
            Case 4 '平成
                eraCode = 7
            Case 5 '令和
                eraCode = 9
        End Select

        ' Uses the same mapping as GetBirthDayString but returns only the code; for example,
        ' EraNumber 4 gives 7.
        Return eraCode
    End Function
End Class
