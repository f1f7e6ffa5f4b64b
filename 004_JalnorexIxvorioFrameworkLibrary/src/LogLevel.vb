''' <summary>Logger に書くログの重要度</summary>
Public Enum LogLevel As Integer
    ''' <summary>
    ''' Lower numbers mean more severe, from Error 1 to Info 3.
    ''' </summary>
    [Error] = 1
    Warn = 2
    Info = 3
End Enum
