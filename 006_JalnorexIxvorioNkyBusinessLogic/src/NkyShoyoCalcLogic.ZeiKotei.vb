' Computes fixed-asset tax amounts for a bonus calculation and writes them back into the
' tax-calculation rows in place. Each routine inner-joins the tax-calculation rows to unlocked
' judgment rows on Tsuki, Kai and KanriID, and left-joins the calculation detail rows on the same
' keys. It then picks a rate row from the same tax-calculation table, applies that row's
' GensenZeiRitsu to the taxable amount net of social insurance, and rounds the result as HasuShori
' says. The two routines take mutually exclusive ZeigakuhyoKbn values ("1" and "0"), so no row is
' written by both, and both require ShotokuSanshutsuKbn "0".
Option Explicit On 

Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Math
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKnrHanyoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKknTsuchisyoShiharaiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyDenpyoData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoZeiCalcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoSiwakeData
Imports Jalnorex.DataAccess.Ixvorio.Comn.Data.CTankaMstData
Imports Jalnorex.DataAccess.Ixvorio.Comn.Data.CKzkKnrTankaRirekiMstData
Imports Jalnorex.Ixvorio.Nky.DataAccess.CNkyAppropriationDataAccess
Partial Public Class NkyShoyoCalcLogic

#Region "固定資産税"

#Region "源泉徴収額を設定"

    ''' <summary>
    ''' 源泉徴収額を設定（固定資産税）
    ''' </summary>
    ''' <param name="dsNkyShoyoZeiCalc"></param>
    ''' <param name="dsNkyShoyoCalcHantei"></param>
    ''' <param name="dsNkyShoyoCalc"></param>
    Private Sub SetZeiGensenKotei( _
  ByVal dsNkyShoyoZeiCalc As CNkyShoyoZeiCalcData, _
  ByVal dsNkyShoyoCalcHantei As CNkyShoyoCalcHanteiData, _
  ByVal dsNkyShoyoCalc As NkyShoyoCalcData)
        '管理IDごとの最大行IDを取得
        Dim qMaxGyoID = _
            From zeiCalc In dsNkyShoyoZeiCalc.C_NkyShoyoZeiCalc _
            From koran As DataRow In dsNkyShoyoZeiCalc.C_NkyShoyoZeiCalc _
            Where koran.RowState <> DataRowState.Deleted AndAlso _
                  koran.Item("KanriID").Equals(zeiCalc.KanriID) _
            Group By KanriID = zeiCalc.KanriID Into Group _
            Select KanriID, MaxGyoID = Group.Max(Function(g) NInt(g.koran.Item("GyoID")))

        'NkyShoyoZeiCalc - NkyShoyoCalcHantで結合 (内部結合)
        '左外部結合してゼロの場合は内部結合データを採用
        Dim qShoyoCalc = _
            From zeiCalc In dsNkyShoyoZeiCalc.C_NkyShoyoZeiCalc _
            Join kako In dsNkyShoyoCalcHantei.C_NkyShoyoCalcHantei.Where(Function(hantei) Not hantei.LockFlg) _
            On zeiCalc.Tsuki Equals kako.Tsuki _
            And zeiCalc.Kai Equals kako.Kai _
            And zeiCalc.KanriID Equals kako.KanriID _
            Group Join meisai In dsNkyShoyoCalc.T_NkyShoyoCalc _
            On zeiCalc.Tsuki Equals meisai.Tsuki _
            And zeiCalc.Kai Equals meisai.Kai _
            And zeiCalc.KanriID Equals meisai.KanriID _
            Into gMeisai = Group _
            From leftMeisai In gMeisai.DefaultIfEmpty() _
            Group Join maxGyoID In qMaxGyoID _
            On zeiCalc.KanriID Equals maxGyoID.KanriID _
            Into gMaxGyoID = Group _
            From leftMaxGyoID In gMaxGyoID.DefaultIfEmpty() _
            Group Join koran As DataRow In dsNkyShoyoZeiCalc.C_NkyShoyoZeiCalc _
            On If(leftMaxGyoID Is Nothing, 0, leftMaxGyoID.MaxGyoID) Equals NInt(koran.Item("GyoID")) _
            And zeiCalc.KanriID Equals koran.Item("KanriID") _
            Into gKoran = Group _
            From leftKoran In gKoran.DefaultIfEmpty() _
            Where "1".Equals(zeiCalc.ZeigakuhyoKbn) AndAlso _
                  "0".Equals(zeiCalc.ShotokuSanshutsuKbn)
        'Join ここまで

        For Each r In qShoyoCalc

            ' The rate row is the one holding the highest GyoID among non-deleted rows with the
            ' same KanriID. When no rate row matched, the rate falls back to 0, which makes the
            ' stored amount 0.
            Dim GensenZeiRitsu As Decimal = If(r.leftKoran Is Nothing, _
                                               0, _
                                               NDec(r.leftKoran.Item("GensenZeiRitsu")))
            ' Starts at 0, so a row without a matching detail row still gets an amount written,
            ' replacing any earlier value.
            Dim nZeigaku As Decimal = 0
            ' Example: KazeiTaisho 300000, ShahoKei 45000 and rate 10.21 give 255000 * 10.21 / 100
            ' = 26035.5.
            If r.leftMeisai IsNot Nothing Then
                '対象となる科目がある場合
                nZeigaku = (r.leftMeisai.KazeiTaisho - r.leftMeisai.ShahoKei) * GensenZeiRitsu / 100
            End If

            ' With 26035.5, code "0" gives 26036, "1" gives 26035 and "2" gives 26036. Any other
            ' code leaves the fraction in place before the column rounding below.
            If "0".Equals(r.zeiCalc.HasuShori) Then
                '0:四捨五入
                nZeigaku = System.Math.Round(nZeigaku, MidpointRounding.AwayFromZero)
            ElseIf "1".Equals(r.zeiCalc.HasuShori) Then
                '1:切捨て
                nZeigaku = RoundDown(nZeigaku, 0)
            ElseIf "2".Equals(r.zeiCalc.HasuShori) Then
                '2:切上げ
                nZeigaku = RoundUp(nZeigaku, 0)
            End If

            ' BeginEdit and EndEdit group the three column changes into a single row edit. If the
            ' join yields several matches for one tax row, the row is written once per match, and
            ' the values from the last match remain.
            r.zeiCalc.BeginEdit()
            ' The rate is stored as well as the amount, so a 0 here shows that no rate row was
            ' found.
            r.zeiCalc.ShotokuZeiRitsu = GensenZeiRitsu
            ' RoundDecimalColumnForP8S0 is applied to every amount, including one left unrounded
            ' by an unrecognised HasuShori code.
            r.zeiCalc.NZeigaku = RoundDecimalColumnForP8S0(nZeigaku)
            ' 2013/08/20 一戸用道路 ADD START
            r.zeiCalc.SetKoumokuKeisanShikiNull()
            ' 2013/08/20 一戸用道路 ADD END
            r.zeiCalc.EndEdit()
        Next
    End Sub

#End Region

#Region "不足額を設定"

    ''' <summary>
    ''' 不足額を設定（固定資産税）
    ''' </summary>
    ''' <param name="dsNkyShoyoZeiCalc"></param>
    ''' <param name="dsNkyShoyoCalcHantei"></param>
    ''' <param name="dsNkyShoyoCalc"></param>
    Private Sub SetZeiOtsuranKotei( _
  ByVal dsNkyShoyoZeiCalc As CNkyShoyoZeiCalcData, _
  ByVal dsNkyShoyoCalcHantei As CNkyShoyoCalcHanteiData, _
  ByVal dsNkyShoyoCalc As NkyShoyoCalcData)
        '管理IDごとの最小行IDを取得
        Dim qMinGyoID = _
            From calc In dsNkyShoyoZeiCalc.C_NkyShoyoZeiCalc _
            Where 0 < calc.KanriID _
            From otsuran As DataRow In dsNkyShoyoZeiCalc.C_NkyShoyoZeiCalc _
            Where Not IsDBNull(otsuran.Item("JimushoID")) _
            Where calc.ZengetsuKazeiTaisho < NDec(otsuran.Item("ShahoKojo")) _
            Group By KanriID = calc.KanriID Into Group _
            Select KanriID, MinGyoID = Group.Min(Function(g) NInt(g.otsuran.Item("GyoID")))

        'NkyShoyoZeiCalc - NkyShoyoCalcHantで結合 (内部結合)
        '左外部結合してゼロの場合は内部結合データを採用
        Dim qShoyoCalc = _
            From zeiCalc In dsNkyShoyoZeiCalc.C_NkyShoyoZeiCalc _
            Join kako In dsNkyShoyoCalcHantei.C_NkyShoyoCalcHantei.Where(Function(hantei) Not hantei.LockFlg) _
            On zeiCalc.Tsuki Equals kako.Tsuki _
            And zeiCalc.Kai Equals kako.Kai _
            And zeiCalc.KanriID Equals kako.KanriID _
            Group Join shyoCalc In dsNkyShoyoCalc.T_NkyShoyoCalc _
            On zeiCalc.Tsuki Equals shyoCalc.Tsuki _
            And zeiCalc.Kai Equals shyoCalc.Kai _
            And zeiCalc.KanriID Equals shyoCalc.KanriID _
            Into gMeisai = Group _
            From leftShyoCalc In gMeisai.DefaultIfEmpty() _
            Group Join minGyoID In qMinGyoID _
            On zeiCalc.KanriID Equals minGyoID.KanriID _
            Into gMinGyoID = Group _
            From leftMinGyoID In gMinGyoID.DefaultIfEmpty() _
            Group Join otsuran As DataRow In dsNkyShoyoZeiCalc.C_NkyShoyoZeiCalc _
            On If(leftMinGyoID Is Nothing, 0, leftMinGyoID.MinGyoID) Equals NInt(otsuran.Item("GyoID")) _
            Into gOtsuran = Group _
            From leftOtsuran In gOtsuran.DefaultIfEmpty() _
            Where "0".Equals(zeiCalc.ZeigakuhyoKbn) AndAlso _
                  "0".Equals(zeiCalc.ShotokuSanshutsuKbn)
        'Join ここまで

        For Each r In qShoyoCalc
            ' This rate row's GyoID is the smallest one among rows with a JimushoID whose
            ' ShahoKojo exceeds the row's ZengetsuKazeiTaisho. Unlike the routine above, the
            ' lookup is not narrowed to the same KanriID. Example: ZengetsuKazeiTaisho 80000 with
            ' ShahoKojo 50000 (GyoID 3), 90000 (GyoID 5) and 120000 (GyoID 7) selects GyoID 5.
            ' With no qualifying row, or a KanriID of 0 or less, the GyoID used is 0.
            Dim GensenZeiRitsu As Decimal = If(r.leftOtsuran Is Nothing, _
                                               0, _
                                               NDec(r.leftOtsuran.Item("GensenZeiRitsu")))
            ' As in the routine above, a missing detail row results in an amount of 0 being
            ' written.
            Dim nZeigaku As Decimal = 0
            ' The amount uses the current KazeiTaisho, while the rate row was selected by
            ' comparing against ZengetsuKazeiTaisho.
            If r.leftShyoCalc IsNot Nothing Then
                '対象となる科目がある場合
                nZeigaku = (r.leftShyoCalc.KazeiTaisho - r.leftShyoCalc.ShahoKei) * GensenZeiRitsu / 100
            End If

            ' The same three rounding codes apply here. Unknown codes keep the fractional amount.
            If "0".Equals(r.zeiCalc.HasuShori) Then
                '0:四捨五入
                nZeigaku = System.Math.Round(nZeigaku, MidpointRounding.AwayFromZero)
            ElseIf "1".Equals(r.zeiCalc.HasuShori) Then
                '1:切捨て
                nZeigaku = RoundDown(nZeigaku, 0)
            ElseIf "2".Equals(r.zeiCalc.HasuShori) Then
                '2:切上げ
                nZeigaku = RoundUp(nZeigaku, 0)
            End If

            ' All of the edits below are committed together at EndEdit.
            r.zeiCalc.BeginEdit()
            ' A missing rate row stores 0 as the rate.
            r.zeiCalc.ShotokuZeiRitsu = GensenZeiRitsu
            ' The amount passes through RoundDecimalColumnForP8S0 before it is stored, and the
            ' KoumokuKeisanShiki column is then cleared.
            r.zeiCalc.NZeigaku = RoundDecimalColumnForP8S0(nZeigaku)
            ' 2013/08/20 一戸用道路 ADD START
            r.zeiCalc.SetKoumokuKeisanShikiNull()
            ' 2013/08/20 一戸用道路 ADD END
            r.zeiCalc.EndEdit()
        Next
    End Sub

#End Region

#End Region

End Class
