' Computes a net paid amount for one payroll detail row and writes it, rounded, to
' NSashihikiShikyu. It starts from the row's total pay and deductions, then adjusts the result
' with values from the optional item rows.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyCommonData
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "Method"
    ''' <summary>
    ''' 住民税
    ''' </summary>
    Private Sub JykKyuyoCalc(ByVal calc As T_NkyKyuyoMeisaiRow, ByVal kako As C_NkyKyuyoCalcHanteiRow _
                             , ByVal aShikyus As IEnumerable(Of DataRow), ByVal aShikyu As DataRow _
                             , ByVal aTsukins As IEnumerable(Of DataRow), ByVal aTsukin As DataRow _
                             , ByVal aSonotas As IEnumerable(Of DataRow), ByVal aSonota As DataRow)

        Dim totalShikyuKingaku As Decimal = calc.TotalShikyu
        ' A missing item row contributes zero, so nothing is subtracted for it.
        Dim jykKyuyoFuyoKingaku As Decimal = If(aShikyu IsNot Nothing, NDec(aShikyu("KoumokuSetteichi")), 0) '住民税給与分
        ' The commute lump sum is subtracted only when HoushuShukeiKbn holds the string "2". A
        ' DBNull or any other value fails the Equals check and yields zero.
        Dim tsukinIkkatsuShikyuKingaku As Decimal = If(aTsukin IsNot Nothing AndAlso "2".Equals(aTsukin("HoushuShukeiKbn")), calc.TsukinIkkatsuShikyu, 0) '月ごと別支給データ

        Dim kojoSokei As Decimal = calc.KojoSokei

        Dim jykSonotaKoumokuSetteichi As Decimal = If(aSonota IsNot Nothing, NDec(aSonota("KoumokuSetteichi")), 0)

        ' For example, 300000 pay, 20000 item, 10000 commute, 50000 deductions and 5000 other give
        ' 225000 before rounding.
        calc.NSashihikiShikyu = RoundDecimalColumnForP8S0(totalShikyuKingaku - jykKyuyoFuyoKingaku - tsukinIkkatsuShikyuKingaku - kojoSokei + jykSonotaKoumokuSetteichi)

    End Sub
#End Region

End Class
