''' <summary>
''' 給与計算フラグ: marks attendance rows whose overtime over 60 hours is to be recomputed.
''' </summary>
Public Enum KyuyoCalcFlag As Integer
    Calc60ChoUpdateZangyo = 1
End Enum
