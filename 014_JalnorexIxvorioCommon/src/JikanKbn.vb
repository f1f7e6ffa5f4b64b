''' <summary>
''' 時間区分: category of an overtime row when the hours over 60 a month are split out
''' (within / over the 60-hour line, late night, and the same on a holiday week basis).
''' Compared with the JikanKbn of a time-category row in the salary calculation.
''' </summary>
Public Enum JikanKbn As Integer
    Z60ChoNai = 1
    Z60ChoGai = 2
    Z60ChoNaiSinya = 3
    Z60ChoGaiSinya = 4
    Zhou60Nai = 5
    Zhou60Gai = 6
    Zhou60ChoNaiShinya = 7
    Zhou60ChoGaiShinya = 8
End Enum
