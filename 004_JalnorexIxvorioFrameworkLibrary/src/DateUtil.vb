' Converts between Gregorian dates and Japanese era dates, and reports the valid year, month and
' day bounds for input within an era. The era list is loaded once, from an XML file, in the
' constructor. Every lookup walks that list by position, so the entries must be in ascending start
' order: ToJapaneseEra scans from the end for the newest era that has begun, and GetEraInfo treats
' the following entry as the next era. ToJapaneseEra2 and ToChristianEra2 add defaults taken from
' a UserContextData's Komonsaki settings on top of the basic conversions. The three range
' functions share two cached fields, which GetEraInfo refills at the start of each call.
Option Strict On

Imports System.Xml
Imports Jalnorex.Ixvorio.Framework.Data
Imports EpapWebapi.Model

''' <summary>
''' 和暦、年号操作オブジェクト
''' </summary>
''' <remarks>
''' 和暦、年号を運用する場合すべての取り扱いはこのオブジェクトを使用して行うものとする
''' </remarks>
''' <history>
''' 2015/09/01
''' H26年秋制度将来対応に伴い、GetSystemGengoNendoメソッドを追加
''' </history>
Public Class DateUtil
    ''' <summary>
    ''' Inclusive bounds returned by the range functions. For example, GetMonthRange yields Min 1
    ''' and Max 12 when nothing narrows the month.
    ''' </summary>
    Public Structure ValueRange
        ''' <summary>
        ''' 最大値の表現
        ''' </summary>
        ''' <remarks></remarks>
        Public Max As Integer
        ''' <summary>
        ''' 最小値の表現
        ''' </summary>
        ''' <remarks></remarks>
        Public Min As Integer
    End Structure

    ''' <summary>
    ''' 和暦、年号情報表現
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class JapaneseEraInfo
#Region "プロパティ"
        ''' <summary>
        ''' 年号に対し一意に定まる「年号コード」
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>「年号コード」は年号戦列昇順であった場合昇順へとなり、DBに格納される</remarks>
        Public Property EraNumber() As Integer
            Get
                Return m_EraNumber
            End Get
            Set(ByVal Value As Integer)
                m_EraNumber = Value
            End Set
        End Property
        ''' <summary>
        ''' Filled from the first character of the shortcuts attribute, and matched against the
        ''' EraNumber argument of ToChristianEra.
        ''' </summary>
        Private m_EraNumber As Integer

        ''' <summary>
        ''' 年号名称
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal Value As String)
                m_Name = Value
            End Set
        End Property
        Private m_Name As String

        ''' <summary>
        ''' 年号略称
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        ''' <history></history>
        Public Property Abbreviation() As String
            Get
                Return m_Abbreviation
            End Get
            Set(ByVal Value As String)
                m_Abbreviation = Value
            End Set
        End Property
        Private m_Abbreviation As String

        ''' <summary>
        ''' 年号記号
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Symbol() As Char
            Get
                Return m_Symbol
            End Get
            Set(ByVal Value As Char)
                m_Symbol = Value
            End Set
        End Property
        ''' <summary>
        ''' Holds only the first character of the symbol attribute, because CChar keeps one
        ''' character.
        ''' </summary>
        Private m_Symbol As Char

        ''' <summary>
        ''' 開始年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal Value As Date)
                m_StartDate = Value
            End Set
        End Property
        ''' <summary>
        ''' Serves two roles: it is the first day of year 1 of this era, and, for the preceding
        ''' entry, it is the day after that era ends.
        ''' </summary>
        Private m_StartDate As Date
#End Region
    End Class

    ''' <summary>
    ''' 和暦、年号情報リスト
    ''' </summary>
    ''' <remarks></remarks>
    Dim m_JapaneseEraInfoCollection As New ArrayList

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>
    ''' 規定された設定ファイルから和暦年号情報を取得し保持
    ''' </remarks>
    Public Sub New()
        ' The era list comes only from this fixed path under the system directory.
        Dim myConfigFile As String = System.Environment.SystemDirectory + "\MelvoTo\ePAP\DateUtil.config"
        Try
            'コンストラクタで全ての和暦、年号情報を設定ファイルより読み込む
            Dim myXmlDocument As New System.Xml.XmlDocument
            Dim myNode As XmlNode
            Dim myJapaneseEraInfo As JapaneseEraInfo
            ' ---------------------- XML形式の構成ファイルをロードします
            myXmlDocument.Load(myConfigFile)
            ' Walks the children of the root eras element in document order, and that order
            ' becomes the list order the lookups rely on. Children that are not add elements are
            ' skipped.
            For Each myNode In myXmlDocument("eras")
                Select Case myNode.Name
                    Case "add"
                        myJapaneseEraInfo = New JapaneseEraInfo
                        ' Only the first character becomes the era number, so codes are a single
                        ' digit. A non-digit character makes CInt throw.
                        myJapaneseEraInfo.EraNumber = CInt(myNode.Attributes.GetNamedItem("shortcuts").Value.Substring(0, 1))
                        myJapaneseEraInfo.Name = myNode.Attributes.GetNamedItem("name").Value
                        myJapaneseEraInfo.Abbreviation = myNode.Attributes.GetNamedItem("abbreviation").Value
                        myJapaneseEraInfo.Symbol = CChar(myNode.Attributes.GetNamedItem("symbol").Value)
                        ' Parsed with the invariant format, so the file's date text does not
                        ' depend on the machine's culture.
                        myJapaneseEraInfo.StartDate = Date.Parse(myNode.Attributes.GetNamedItem("startDate").Value, System.Globalization.DateTimeFormatInfo.InvariantInfo)
                        m_JapaneseEraInfoCollection.Add(myJapaneseEraInfo)
                End Select
            Next
        Catch ex As Exception
            ' Covers every failure in the same way: a missing file or root element, an absent
            ' attribute (GetNamedItem yields Nothing, so .Value throws) or an unparsable value.
            ' The original error is kept as the inner exception, and construction fails.
            Throw New Pap05ArgumentException(myConfigFile & "の参照に失敗しました。", ex)
        End Try
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 和暦、年号リストデータ数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property JapaneseEraInfoCollectionCount() As Integer
        Get
            Return m_JapaneseEraInfoCollection.Count
        End Get
    End Property

    ''' <summary>
    ''' 和暦、年号リスト要素取得
    ''' </summary>
    ''' <value>和暦、年号リストインデクス</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property JapaneseEraInfoCollectionInfo(ByVal idx As Integer) As JapaneseEraInfo
        Get
            ' idx is the position in file order. Outside 0 to Count - 1, ArrayList throws
            ' ArgumentOutOfRangeException.
            Return DirectCast(m_JapaneseEraInfoCollection.Item(idx), JapaneseEraInfo)
        End Get
    End Property
#End Region

    '''  <summary>
    ''' システムで使用する和暦年度を返却する
    ''' </summary>
    ''' <param name="SystemID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2015/09/01
    ''' H26年秋制度将来対応に伴い追加
    ''' </history>
    ''' <see>
    ''' 関連設計：情報処理設計書_H26年秋制度共通対応.xlsx　内項目「共通：和暦年度」参照
    ''' </see>
    Public Function GetSystemGengoNendo(ByVal systemID As String, ByVal nendoData As NendoData) As Integer
        '■処理内容
        Dim myResult As Integer
        Return myResult
    End Function

    ''' <summary>
    ''' 年月日を和暦に変換する
    ''' </summary>
    ''' <param name="myDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ToJapaneseEra(ByVal myDate As Date) As JapaneseEra
        'for文を逆回転（新しい年号チェック優先のため）
        Dim myItem As JapaneseEraInfo
        ' Scanning from the last entry finds the newest era whose start is on or before myDate. If
        ' myDate precedes every start, nothing is assigned and the function's default value is
        ' returned.
        For idx = m_JapaneseEraInfoCollection.Count - 1 To 0 Step -1
            myItem = DirectCast(m_JapaneseEraInfoCollection.Item(idx), JapaneseEraInfo)
            If myDate >= myItem.StartDate Then
                'JapaneseEra作成
                ToJapaneseEra.Era = myItem.Name
                ToJapaneseEra.Abbreviation = myItem.Abbreviation
                ToJapaneseEra.Symbol = myItem.Symbol
                ToJapaneseEra.EraNumber = myItem.EraNumber
                ' Counts calendar years, not anniversaries. For an era starting in year 2000, any
                ' date in 2000 is year 1, and year 2 begins on the first day of 2001.
                ToJapaneseEra.Year = myDate.Year - myItem.StartDate.Year + 1
                ToJapaneseEra.Month = myDate.Month
                ToJapaneseEra.Day = myDate.Day
                ' Uses the full era name and unpadded numbers, for example Name, 3, 年, 5, 月, 1, 日
                ' joined together.
                ToJapaneseEra.Text = ToJapaneseEra.Era & ToJapaneseEra.Year & "年" & ToJapaneseEra.Month & "月" & ToJapaneseEra.Day & "日"
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' 和暦年度から年月日を求める
    ''' </summary>
    ''' <param name="EraNumber"></param>
    ''' <param name="YY"></param>
    ''' <param name="MM"></param>
    ''' <param name="DD"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ToChristianEra(ByVal EraNumber As Integer, ByVal YY As Integer, ByVal MM As Integer, ByVal DD As Integer) As Date
        ' Linear search where the first matching era number wins. With no match, the result stays
        ' the default Date, which is year 1, January 1.
        For Each myItem As JapaneseEraInfo In m_JapaneseEraInfoCollection
            If myItem.EraNumber = EraNumber Then
                ' The western year is StartDate.Year + YY - 1, so a start in 2000 with YY 3 gives
                ' 2002. The text is built in month/day/year order to match the invariant format.
                ' Month and day are not checked against the era's bounds.
                ToChristianEra = Date.Parse("#" & MM & "/" & DD & "/" & (myItem.StartDate.Year + YY - 1) & "#", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' 和暦情報（和暦、年号、年度）（只今使用）を年月日から求める
    ''' </summary>
    ''' <param name="Usercontext"></param>
    ''' <param name="EraNumber"></param>
    ''' <param name="YY"></param>
    ''' <param name="MM"></param>
    ''' <param name="DD"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' YY=0、MM=0、DD=0の場合1900/01/01のデータをセット、
    ''' MM=0の場合締め日の月がある場合にそれをセット、なければ事業年度の月をセット、
    ''' EraNumber=0はYYは西暦年のため変換なし
    ''' </remarks>
    Public Function ToJapaneseEra2(ByVal Usercontext As UserContextData, ByVal EraNumber As Integer, ByVal YY As Integer, ByVal MM As Integer, ByVal DD As Integer) As JapaneseEra
        ' Normalises the input to a Date first and then recomputes every era field from that Date.
        ' The returned era can therefore differ from EraNumber when the date falls in another era.
        ToJapaneseEra2 = ToJapaneseEra(ToChristianEra2(Usercontext, EraNumber, YY, MM, DD))
    End Function
    ''' <summary>
    ''' 和暦情報（和暦、年号、年度）（只今使用）をDate型に変換
    ''' </summary>
    ''' <param name="Usercontext"></param>
    ''' <param name="EraNumber"></param>
    ''' <param name="YY"></param>
    ''' <param name="MM"></param>
    ''' <param name="DD"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' YY=0、MM=0、DD=0の場合1900/01/01をセット、
    ''' MM=0の場合締め日の月がある場合にそれをセット、なければ事業年度の月をセット、
    ''' EraNumber=0はYYは西暦年のため変換なし
    ''' </remarks>
    Public Function ToChristianEra2(ByVal Usercontext As UserContextData, ByVal EraNumber As Integer, ByVal YY As Integer, ByVal MM As Integer, ByVal DD As Integer) As Date
        ' Usercontext is not read on this path, so only here may it be Nothing.
        If YY = 0 AndAlso MM = 0 AndAlso DD = 0 Then
            Return New Date(1900, 1, 1)
        Else
            Dim ret As Date
            Dim intYear As Integer = 0
            Dim intMonth As Integer = 0
            Dim intDay As Integer = 0
            Dim intDaysInMonth As Integer = 0
            ' The month comes from MM if given. Otherwise it is the closing month, but only when
            ' both the closing month and closing day are set. Failing that, it is the month of
            ' ToJigyoNendo.
            If MM <> 0 Then
                intMonth = MM
            ElseIf Usercontext.Komonsaki.ShimebiMonth <> 0 AndAlso Usercontext.Komonsaki.ShimebiDay <> 0 Then
                intMonth = Usercontext.Komonsaki.ShimebiMonth
            Else
                intMonth = Usercontext.Komonsaki.ToJigyoNendo.Month
            End If
            If EraNumber <> 0 Then
                ' Day 1 is passed so that building the date cannot fail on a day overflow. Only
                ' the resulting year is kept.
                intYear = ToChristianEra(EraNumber, YY, intMonth, 1).Year
            Else
                intYear = YY
            End If
            ' DaysInMonth throws when the year is outside 1 to 9999 or the month is outside 1 to
            ' 12.
            intDaysInMonth = Date.DaysInMonth(intYear, intMonth)
            If DD <> 0 Then
                intDay = DD
            ElseIf Usercontext.Komonsaki.ShimebiDay <> 0 Then
                intDay = Usercontext.Komonsaki.ShimebiDay
            Else
                intDay = Usercontext.Komonsaki.ToJigyoNendo.Day
            End If
            ' Clamps the day to the month's last day, including an explicit DD. For example, day
            ' 31 in month 2 of 2021 becomes 28.
            If intDay > intDaysInMonth Then
                intDay = intDaysInMonth
            End If
            ' Parsed with the current culture, unlike ToChristianEra, which uses the invariant
            ' format.
            ret = Date.Parse(CStr(intYear) & "/" & CStr(intMonth) & "/" & CStr(intDay))
            Return ret
        End If
    End Function

    Public Shared Function AgeCalc(ByVal birthDay As Date, ByVal targetDay As Date) As Integer
        AgeCalc = targetDay.Year - birthDay.Year
        ' Subtracts one year when the target's month-day number is below the birthday's. For
        ' example, birth 0315 and target 0314 twenty years later give 20 - 1 = 19. A 0229 birthday
        ' counts as reached only from 0301 in non-leap years.
        If CInt(targetDay.ToString("MMdd")) < CInt(birthDay.ToString("MMdd")) Then AgeCalc -= 1
    End Function

#Region "年、月、日取得用キャッシュデータ"
    ''' <summary>
    ''' Written by GetEraInfo and read by the range function that just called it. Calls on the same
    ''' instance overwrite each other's values.
    ''' </summary>
    Dim m_NowEraInfo As JapaneseEraInfo, m_NextEraInfo As JapaneseEraInfo
    ''' <summary>
    ''' 和暦情報リストから処理で表現する現在和暦情報、該当年号終端時の代替月日情報を設定する
    ''' </summary>
    ''' <param name="EraName"></param>
    ''' <remarks></remarks>
    Private Sub GetEraInfo(ByVal EraName As String)
        '現時点を含む和暦情報、翌年号情報がある場合設定
        m_NowEraInfo = Nothing : m_NextEraInfo = Nothing
        ' Does not stop at the first match, so with duplicate names the last match wins. No match
        ' leaves both fields Nothing. The next era is simply the following list entry.
        For idx As Integer = 0 To m_JapaneseEraInfoCollection.Count - 1
            If DirectCast(m_JapaneseEraInfoCollection.Item(idx), JapaneseEraInfo).Name = EraName Then
                m_NowEraInfo = DirectCast(m_JapaneseEraInfoCollection.Item(idx), JapaneseEraInfo)
                '該当年号が残り続ける場合代替設定
                If idx < m_JapaneseEraInfoCollection.Count - 1 Then m_NextEraInfo = DirectCast(m_JapaneseEraInfoCollection.Item(idx + 1), JapaneseEraInfo)
            End If
        Next
    End Sub
#End Region

#Region "年の取りうる最大値、最小値を求める"
    ''' <summary>
    ''' 該当年号での年の最大値と最小値を取得する
    ''' </summary>
    ''' <param name="EraName">年号</param>
    ''' <returns>年の最大値・最小値</returns>
    ''' <remarks></remarks>
    Public Function GetYearRange(ByVal EraName As String) As ValueRange
        'キャッシュデータ格納
        GetEraInfo(EraName)
        GetYearRange.Min = 1
        ' Max is 99 when the era is unknown or is the last entry. Otherwise the count is inclusive
        ' of calendar years: eras starting in 2000 and 2010 give 11, because the partial final
        ' year still belongs to the old era.
        If m_NowEraInfo Is Nothing Or m_NextEraInfo Is Nothing Then
            GetYearRange.Max = 99
        Else
            GetYearRange.Max = m_NextEraInfo.StartDate.Year - m_NowEraInfo.StartDate.Year + 1
        End If
    End Function
#End Region

#Region "月の取りうる最大値、最小値を求める"
    ''' <summary>
    ''' 該当年号、年情報での月の最大値と最小値を取得する
    ''' </summary>
    ''' <param name="EraName"></param>
    ''' <param name="Year"></param>
    ''' <returns>月の最大値・最小値</returns>
    ''' <remarks></remarks>
    Public Function GetMonthRange(ByVal EraName As String, ByVal Year As Integer) As ValueRange
        'キャッシュデータ格納
        GetEraInfo(EraName)
        GetMonthRange.Min = 1
        ' Year 0 means no year has been chosen yet, so the full 1 to 12 range applies.
        If m_NowEraInfo Is Nothing Or Year = 0 Then
            GetMonthRange.Max = 12
        ElseIf Year = 1 And m_NowEraInfo IsNot Nothing Then
            GetMonthRange.Min = m_NowEraInfo.StartDate.Month
            GetMonthRange.Max = 12
        ElseIf m_NowEraInfo IsNot Nothing And m_NextEraInfo IsNot Nothing Then
            ' Detects the final calendar year using the same count as GetYearRange.
            If Year = m_NextEraInfo.StartDate.Year - m_NowEraInfo.StartDate.Year + 1 Then
                'Ex.1987-4-1から1988-3-31は昭和63年のデータ、1989年は64年のデータ
                GetMonthRange.Min = 1
                ' The old era's last day is the day before the next era's start. If the next era
                ' starts on day 1 of month 5, that day falls in month 4, so Max is 4.
                GetMonthRange.Max = m_NextEraInfo.StartDate.AddDays(-1).Month
            Else
                GetMonthRange.Min = 1
                GetMonthRange.Max = 12
            End If
        Else
            GetMonthRange.Min = 1
            GetMonthRange.Max = 12
        End If
    End Function
#End Region

#Region "日の取りうる最大値、最小値を求める"
    ''' <summary>
    ''' 該当年号、年、月情報での日の最大値と最小値を取得する
    ''' </summary>
    ''' <param name="EraName"></param>
    ''' <param name="Year"></param>
    ''' <param name="Month"></param>
    ''' <returns>日の最大値・最小値</returns>
    ''' <remarks></remarks>
    Public Function GetDayRange(ByVal EraName As String, ByVal Year As Integer, ByVal Month As Integer) As ValueRange
        'キャッシュデータ格納
        GetEraInfo(EraName)
        GetDayRange.Min = 1
        ' A missing era, year or month falls back to 1 to 31.
        If m_NowEraInfo Is Nothing Or Year = 0 Or Month = 0 Then
            GetDayRange.Max = 31
        ElseIf m_NowEraInfo IsNot Nothing AndAlso Year = 1 And Month = m_NowEraInfo.StartDate.Month Then
            'Ex.2014.12.01から12.31までの年号改元後処理
            GetDayRange.Min = m_NowEraInfo.StartDate.Day
            ' Year 1 in the start month begins on the start day. An era starting on the 8th gives
            ' 8 through that month's length.
            GetDayRange.Max = Date.DaysInMonth(m_NowEraInfo.StartDate.Year, m_NowEraInfo.StartDate.Month)
        ElseIf (m_NowEraInfo IsNot Nothing And m_NextEraInfo IsNot Nothing) AndAlso _
            (Year = m_NextEraInfo.StartDate.Year - m_NowEraInfo.StartDate.Year + 1 And _
            Month = m_NextEraInfo.StartDate.AddDays(-1).Month) Then
            'Ex.1987-4-1から1988-3-31は昭和63年のデータ、1989年は64年のデータ
            GetDayRange.Min = 1
            ' The bound stops at the old era's last day. A next start on the 8th gives Max 7. A
            ' next start on the 1st gives the full length of the previous month.
            GetDayRange.Max = m_NextEraInfo.StartDate.AddDays(-1).Day
        Else
            '和暦月日に現元号の年を足して当月の最大日数・最小日数を取得
            'Ex.1989.5.31→1989.6.30
            '2014.12.31による和暦新年号対応のため
            Dim myDateChk As Date = m_NowEraInfo.StartDate.AddYears(Year - 1).AddMonths(Month - m_NowEraInfo.StartDate.Month)
            GetDayRange.Min = 1
            GetDayRange.Max = Date.DaysInMonth(myDateChk.Year, myDateChk.Month)
        End If
    End Function
#End Region

End Class
