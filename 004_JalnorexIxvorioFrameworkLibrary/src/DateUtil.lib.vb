''' <summary>
''' DateUtil の元号番号と、西暦の年月日の取りうる範囲。
''' </summary>
Partial Public Class DateUtil

    ''' <summary>
    ''' 元号番号。DateUtil.config の各元号の shortcuts の 1 文字目(ToChristianEra の EraNumber)と同じ値。
    ''' </summary>
    Public Enum EraNumber As Integer
        Meiji = 1
        Taisho = 2
        Showa = 3
        Heisei = 4
        Reiwa = 5
    End Enum

    ''' <summary>
    ''' 西暦の年の最小値と最大値。最小は和暦に変換できる最初の年(最初の元号の開始年)、最大は 9999。
    ''' </summary>
    Public Function GetChristianYearRange() As ValueRange
        Dim range As ValueRange
        range.Min = 1
        ' With no eras loaded, Min stays 1. Otherwise it is item 0's start year, which is the
        ' lowest year only when item 0 is the oldest era.
        If m_JapaneseEraInfoCollection.Count > 0 Then
            range.Min = DirectCast(m_JapaneseEraInfoCollection.Item(0), JapaneseEraInfo).StartDate.Year
        End If
        range.Max = 9999
        Return range
    End Function

    ''' <summary>西暦の年での月の最小値と最大値(1～12)。</summary>
    Public Function GetChristianMonthRange(ByVal year As Integer) As ValueRange
        ' The year argument is not used; every year gives 1 to 12.
        Dim range As ValueRange
        range.Min = 1
        range.Max = 12
        Return range
    End Function

    ''' <summary>西暦の年月での日の最小値と最大値。年か月が範囲外なら 1～31。</summary>
    Public Function GetChristianDayRange(ByVal year As Integer, ByVal month As Integer) As ValueRange
        Dim range As ValueRange
        range.Min = 1
        ' Out-of-range input gets 31 instead of the ArgumentOutOfRangeException that DaysInMonth
        ' would throw.
        If year < 1 OrElse year > 9999 OrElse month < 1 OrElse month > 12 Then
            range.Max = 31
        Else
            ' DaysInMonth handles leap years, giving 29 for February of a leap year and 28
            ' otherwise.
            range.Max = Date.DaysInMonth(year, month)
        End If
        Return range
    End Function

End Class
