''' <summary>
''' 特別徴収の期間区分 (kikanKbn of NkyDssRendoLogic.ExportJuminzeiTokubetsuChoshu):
''' Hankisin = the half-year special case, where the payment month follows from DssHankiKbn.
''' </summary>
Public Enum DssTokusetuKikanKbn As Integer
    Hankisin = 1
End Enum

''' <summary>
''' 半期区分: KamiKi = the first half (June), ShimoKi = the second half (December); the same codes
''' as the screens' 上期 "1" and 下期 "2".
''' </summary>
Public Enum DssHankiKbn As Integer
    KamiKi = 1
    ShimoKi = 2
End Enum
