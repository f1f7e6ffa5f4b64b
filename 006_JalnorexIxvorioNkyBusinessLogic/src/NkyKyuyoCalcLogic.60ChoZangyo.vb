' Adds time-category amounts onto flagged attendance rows in the payroll calculation, splitting
' them into over-60-hour and within-60-hour totals. Attendance rows flagged Calc60ChoUpdateZangyo
' are joined to judgment rows for the same employee on the given date. Those are then joined to
' time-category rows with the same employee, date, start and end. Each joined triple adds its
' values onto the attendance row in place.
Imports Nikoukeisan.CommonLogic
Imports Nikoukeisan.CommonLogic.Kbn
Imports Nikoukeisan.CommonLogic.KintaiRecalcLogic
Imports Nikoukeisan.Data
Imports Nikoukeisan.Jikan
Imports Nikoukeisan.Nenji
Imports Nikoukeisan.ParameterClasses
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.CommonLogic

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "60時間超対象者の残業時間算出処理"

    ''' <summary> 
    ''' 更新処理を行います.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Update60ChoZangyo(ByVal tekiyoDate As String, _
                                     ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                     ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                     ByVal jikanKbnData As CNkyKyuyoJikanKbnData.C_NkyKyuyoJikanKbnDataTable, _
                                     ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable)

        '60時間超残業時間一括更新
        '休日出勤振替がなかった場合
        Dim ch60Target = From kintai In calcKintaiData
                      Where kintai.KyuyoCalcFlag = Common.KyuyoCalcFlag.Calc60ChoUpdateZangyo

        '処理対象職員に絞る
        Dim kakotsuiList = From jikanKbn In kakotsukiData

        '行数分ループ
        Dim JoinDate60ChoList = From ch60 In ch60Target _
                            From kako In kakotsuiList.Where(Function(x) x.SyainId = ch60.SyainId AndAlso x.TaisyoDate = tekiyoDate) _
                            From row In jikanKbnData.Where(Function(y) y.SyainId = kako.SyainId AndAlso y.TaisyoDate = kako.TaisyoDate AndAlso y.JikanSta = kako.JikanSta AndAlso y.JikanEnd = kako.JikanEnd)
                            Select ch60, kako, row


        ' The joins are deferred queries and run only here; ToList materialises them so that
        ' List.ForEach can be used. An attendance row matched by several time slots accumulates
        ' all of them. For example, two Z60ChoGai slots with ToData 30 and 45 add 75 to
        ' BreakTime60.
        JoinDate60ChoList.ToList.ForEach( _
            Sub(ByVal l)

                ' Categories other than the eight listed leave the attendance row unchanged.
                Select Case l.row.JikanKbn

                    Case Common.JikanKbn.Z60ChoGai, Common.JikanKbn.Z60ChoGaiSinya, _
                         Common.JikanKbn.Zhou60Gai, Common.JikanKbn.Zhou60ChoGaiShinya

                        l.ch60.BreakTime60 = l.row.ToData + l.ch60.BreakTime60

                        l.ch60.ShinyaTime60 = l.row.ShinyaZan + l.ch60.ShinyaTime60

                    ' Within-60-hour categories, including the Zhou60 ones, go to the ordinary
                    ' BreakTime and ShinyaTime totals instead of the 60 fields.
                    Case Common.JikanKbn.Z60ChoNai, Common.JikanKbn.Z60ChoNaiSinya, _
                       Common.JikanKbn.Zhou60Nai, Common.JikanKbn.Zhou60ChoNaiShinya

                        l.ch60.BreakTime = l.row.ToData + l.ch60.BreakTime
                        l.ch60.ShinyaTime = l.row.ShinyaZan + l.ch60.ShinyaTime

                End Select

            End Sub)

    End Sub

#End Region

End Class
