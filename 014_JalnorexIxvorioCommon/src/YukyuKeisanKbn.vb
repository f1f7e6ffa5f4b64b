''' <summary>
''' 有休計算区分: how paid leave is granted in the salary calculation; YukyuZero = no grant.
''' </summary>
Public Enum YukyuKeisanKbn As Integer
    YukyuZero = 0
End Enum
