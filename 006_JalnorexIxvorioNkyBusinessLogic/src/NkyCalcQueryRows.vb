''' <summary>
''' The rows that the LINQ queries of the salary and bonus calculations (NkyKyuyoCalcLogic,
''' NkyShoyoCalcLogic) hand to the methods of their helper classes: one row of a join or group,
''' each value under the name that the query gives it. Only the values that the helpers read exist.
''' </summary>

Friend Class oy(Of T1, T2)
    Public calc As T1
    Public shahoCalc As T2
End Class

Friend Class db(Of T1, T2, T3, T4, T5, T6, T7, T8)
    Public kyuyoKintai As T8
End Class

Friend Class dn(Of T1, T2, T3, T4, T5, T6, T7, T8, T9)
    Public kyuyoCalc As T1
    Public colTsuki As T2
    Public colKai As T3
    Public colKanriID As T4
    Public colJimushoID As T5
    Public colNaibuID As T6
    Public kyuyoTanka As T8
    Public shainKyuyoTanka As T9
End Class

Friend Class ea(Of T1, T2, T3, T4, T5, T6, T7, T8, T9)
    Public kyuyoCalc As T1
    Public colTsuki As T2
    Public colKai As T3
    Public colKanriID As T4
    Public colJimushoID As T5
    Public colNaibuID As T6
    Public kyuyoShikyu As T8
    Public shainKyuyoShikyu As T9
End Class

Friend Class ej(Of T1, T2, T3, T4, T5, T6, T7, T8, T9)
    Public kyuyoCalc As T1
    Public colTsuki As T2
    Public colKai As T3
    Public colKanriID As T4
    Public colJimushoID As T5
    Public colNaibuID As T6
    Public kyuyoKojo As T8
    Public shainKyuyoKojo As T9
End Class

Friend Class dj(Of T1, T2, T3, T4, T5, T6, T7)
    Public kyuyoTanka As T1
    Public shiki As T5
    Public uchiwake As T7
End Class

Friend Class dw(Of T1, T2, T3, T4, T5, T6, T7)
    Public kyuyoShikyu As T1
    Public shiki As T5
    Public uchiwake As T7
End Class

Friend Class ef(Of T1, T2, T3, T4, T5, T6, T7)
    Public kyuyoKojo As T1
    Public shiki As T5
    Public uchiwake As T7
End Class

Friend Class eo(Of T1, T2, T3, T4)
    Public r As T1
End Class

Friend Class fn(Of T1, T2, T3, T4)
    Public Group As T4
End Class

Friend Class ur(Of T1, T2, T3, T4, T5, T6, T7, T8)
    Public calc As T1
    Public shain As T4
    Public haigusha As T6
    Public gFuyosha As T7
End Class

Friend Class nw(Of T1, T2, T3, T4)
    Public Tsuki As T1
    Public Kai As T2
    Public KanriID As T3
    Public KoumokuSetteichi As T4
End Class

Friend Class uh(Of T1, T2, T3, T4)
    Public Tsuki As T1
    Public Kai As T2
    Public KanriID As T3
    Public HikazeiTaisho As T4
End Class

Friend Class ud(Of T1, T2, T3, T4)
    Public Tsuki As T1
    Public Kai As T2
    Public KanriID As T3
    Public KazeiTaisho As T4
End Class

Friend Class ok(Of T1, T2)
    Public KanriID As T1
    Public KazeiTaisho As T2
End Class

Friend Class vb(Of T1, T2, T3, T4, T5, T6, T7, T8, T9)
    Public calcKojo As T1
End Class

Friend Class ShahoCalcItem(Of T1, T2, T3, T4, T5, T6, T7, T8, T9, T10, T11, T12, T13, T14, T15, T16, T17, T18, T19, T20, T21, T22, T23, T24)
    Public KanriID As T1
    Public HokenShubetsu As T2
    Public HihokenshaKbn As T3
    Public Shikyubi As T4
    Public KoyoHokenKbn As T5
    Public ShikakuShutokuKbn As T6
    Public ZentaiRyoritsu As T7
    Public Ryoritsu As T8
    Public NBirthday As T9
    Public HalfZenhanHoushuShukeiTaisho As T10
    Public HalfKohanHoushuShukeiTaisho As T11
    Public ZennenHoushuShukeiTaisho As T12
    Public DogetsuRuikeiHoushu1 As T13
    Public DogetsuRuikeiHoushu2 As T14
    Public KenpoShutokuYmd As T15
    Public KenpoSoshitsuYmd As T16
    Public KaigoShutokuYmd As T17
    Public KaigoSoshitsuYmd As T18
    Public KounenShutokuYmd As T19
    Public KounenSoshitsuYmd As T20
    Public KikinShutokuYmd As T21
    Public KikinSoshitsuYmd As T22
    Public KoyouShutokuYmd As T23
    Public KoyouSoshitsuYmd As T24
End Class

Friend Class ShikyuZen60Join(Of T1, T2, T3, T4, T5, T6, T7, T8, T9, T10, T11, T12, T13, T14, T15, T16, T17)
    Public shikyu As T1
    Public rZenZen60 As T3
    Public rZen60 As T5
    Public rTeate As T7
    Public zennen11 As T9
    Public zennen12 As T11
    Public shain As T13
    Public zenMeisai As T15
    Public zenZenMeisai As T17
End Class

Friend Class ZeiCalcItem(Of T1, T2, T3, T4, T5, T6, T7, T8)
    Public calc As T1
    Public leftShain As T4
    Public leftTonenMax As T6
    Public leftZennenMax As T8
End Class

Friend Class CalcParamItem(Of T1, T2, T3, T4, T5, T6, T7, T8, T9)
    Public shikyu As T1
    Public calc As T2
    Public keisan As T3
    Public shikyuParam As T5
    Public tanka As T7
    Public sShikyu As T9
End Class

Friend Class CalcZennenMeisai(Of T1, T2)
    Public calc As T1
    Public zennenMeisai As T2
End Class

Friend Class CalcTonenMeisai(Of T1, T2)
    Public calc As T1
    Public tonenMeisai As T2
End Class

Friend Class UchiwakeParamSource(Of T1, T2, T3, T4, T5, T6)
    Public uchiwake As T1
    Public keisan As T2
    Public shikyuParam As T4
    Public tanka As T6
End Class

Friend Class TankaKeisanSource(Of T1, T2, T3, T4, T5, T6, T7, T8, T9, T10, T11, T12, T13)
    Public tanka As T1
    Public mTanka As T3
    Public rodo As T5
    Public yakushoku As T7
    Public kihonkyu As T9
    Public kihonkyuIgai As T13
End Class

Friend Class ShikyuShikiJoin(Of T1, T2, T3, T4, T5, T6, T7)
    Public shikyu As T1
    Public calc As T2
    Public shiki As T3
    Public param As T5
    Public kiso As T7
End Class

Friend Class CalcShikyuItem(Of T1, T2, T3, T4)
    Public shikyu As T1
    Public calc As T2
    Public mShikyu As T4
End Class

Friend Class TsukinhiHikazeiSum(Of T1, T2, T3, T4, T5)
    Public Tsuki As T1
    Public Kai As T2
    Public KanriID As T3
    Public TeikiShikyu As T4
    Public Hikazei As T5
End Class

Friend Class ZennenMaxTsuki(Of T1, T2, T3, T4)
    Public MaxTsuki As T1
    Public Kai As T2
    Public KanriID As T3
    Public ZennenKanriID As T4
End Class

Friend Class UchiwakeKeisanItem(Of T1, T2)
    Public uchiwake As T1
    Public keisan As T2
End Class

Friend Class ShikyuCalcJoin(Of T1, T2, T3, T4)
    Public shikyu As T1
    Public calc As T2
    Public mShikyu As T4
End Class

Friend Class TonenMaxTsuki(Of T1, T2, T3)
    Public MaxTsuki As T1
    Public Kai As T2
    Public KanriID As T3
End Class

Friend Class KanriIDRuikeiHoushu(Of T1, T2, T3)
    Public KanriID As T1
    Public HoushuShukeiTaisho As T2
    Public SumTonenHoushuShukeiTaisho As T3
End Class

Friend Class KintaiShainItem(Of T1, T2)
    Public ign As T1
End Class

Friend Class KintaiShikyuItem(Of T1, T2)
    Public kintai As T1
    Public shikyu As T2
End Class

Friend Class TankaSetteiSource(Of T1, T2, T3, T4, T5, T6, T7)
    Public work As T1
    Public tanka As T2
    Public mTanka As T5
End Class

Friend Class ShikyuHasuJoin(Of T1, T2, T3, T4, T5, T6, T7)
    Public workShikyu As T1
    Public shikyu As T2
    Public mShikyu As T5
End Class

Friend Class KanriIDHoushu(Of T1, T2)
    Public KanriID As T1
    Public HoushuShukeiTaisho As T2
End Class

Friend Class HanteiShikyuItem(Of T1, T2, T3, T4)
    Public shikyu As T1
    Public mShikyu As T4
End Class

Friend Class CalcHanteiItem(Of T1, T2, T3, T4)
    Public cShikyu As T1
    Public sShikyu As T3
End Class

Friend Class ShikyuHanteiJoin(Of T1, T2, T3, T4)
    Public shikyu As T1
    Public sShikyu As T3
End Class

Friend Class CalcShainRyoritsu(Of T1, T2)
    Public shainRyoritsu As T2
End Class

Friend Class CalcKanyuRireki(Of T1, T2)
    Public kanyuRireki As T2
End Class

Friend Class ShikyuKeisanItem(Of T1, T2)
    Public shikyu As T1
End Class

Friend Class ShikyuJoin(Of T1, T2)
    Public shikyu As T1
End Class

Friend Class UchiwakeTankaItem(Of T1, T2, T3, T4, T5, T6)
    Public uchiwake As T1
End Class

Friend Class UchiwakeMeisaiSource(Of T1, T2, T3)
    Public uchiwake As T3
End Class

Friend Class CalcHantei(Of T1, T2)
End Class
