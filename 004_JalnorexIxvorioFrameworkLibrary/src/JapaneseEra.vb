''' =========================================================
''' <summary>和暦の日付(元号、年、月、日)</summary>
''' <remarks>DateUtil.ToJapaneseEra が値を設定して返す。</remarks>
''' =========================================================
Public Structure JapaneseEra

    ''' <summary>元号名</summary>
    Public Property Era As String
    ''' <summary>元号の略称</summary>
    Public Property Abbreviation As String
    ''' <summary>元号の記号(H、R など)</summary>
    Public Property Symbol As Char
    ''' <summary>元号番号</summary>
    Public Property EraNumber As Integer
    ''' <summary>和暦の年</summary>
    Public Property Year As Integer
    ''' <summary>月</summary>
    Public Property Month As Integer
    ''' <summary>日</summary>
    Public Property Day As Integer
    ''' <summary>表示文字列(元号+年月日)</summary>
    Public Property Text As String

    ''' <summary>和暦の年の文字列</summary>
    Public ReadOnly Property YearString As String
        Get
            ' Plain integer text with no padding; for example, Year 1 gives "1".
            Return Year.ToString()
        End Get
    End Property

    ''' <summary>
    ''' Returns Text as it was set, which is Nothing for a default instance.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Text
    End Function

End Structure
