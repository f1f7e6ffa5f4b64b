' Adds deduction amounts into payroll calculation rows for the months and rounds listed in the
' judgement data. UpdateKojoGokei sums matching deduction item values per month, round and KanriID
' into a scratch table, scaling each sum by ConstDeclaration.Kinsen when the judgement lookup
' finds no row. It then adds each sum to KoujyoUE on the matching calculation row. UpdateKojoSoKei
' adds KoujyoUE into KoujyoSoukei, so calling it after UpdateKojoGokei makes those sums part of
' the total.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports ConstDeclaration = Jalnorex.Ixvorio.Nky.Data.ConstDeclaration
Imports DA = Jalnorex.Ixvorio.Nky.DataAccess
Imports ND = Jalnorex.Ixvorio.Nky.Data
Imports GD = Jalnorex.Ixvorio.Common.Data

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "処理"
    ''' <summary>
    ''' 控除項目
    ''' </summary>
    ''' <param name="calcData">更新先計算データ</param>
    ''' <param name="kakotsukiData">過去月給与計算判定データ</param>
    Private Sub UpdateKojoGokei(ByVal calcData As ND.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
                                , ByVal kakotsukiData As ND.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                , ByVal calcKojoData As ND.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
                                )
        ' Scratch table holding one summed value per month, round and KanriID; it lives only for
        ' this call and is read by the join below.
        Dim EnSangaku As DataTable = New DataTable("Sub1")
        With EnSangaku.Columns
            .AddRange(New DataColumn(3) {New DataColumn("Tsuki", GetType(Integer)) _
                                           , New DataColumn("Kai", GetType(Integer)) _
                                           , New DataColumn("KanriID", GetType(Integer)) _
                                           , New DataColumn("KoumokuSetteichi", GetType(Decimal))})
        End With
        '项目设置值在千円的情况
        Call (From r As DataRow In calcKojoData
            Where r.Item(ConstDeclaration.KinsenTsuKbn) = ConstDeclaration.KbnZZZ0_Kbn_n_a_cd_kbn_n_s_1
            Group r By calcTsuki = r.Item(ConstDeclaration.Tsuki), calcKai = r.Item(ConstDeclaration.Kai), kanriID = r.Item(ConstDeclaration.KanriID) _
               Into KoumokuSetteichi = Sum(CDec(r.Item(ConstDeclaration.KoumokuSetteichi)))).ToList _
            .ForEach(Sub(oya920s)
                         ' The lookup passes ConstDeclaration.AlwaysZero in its second key
                         ' position, so the scaling choice depends on whether a judgement row
                         ' exists with that fixed value for this month, round and KanriID.
                         If kakotsukiData.FindByNinzuKeisanNendoTsukiKaiKanriID(oya920s.calcTsuki _
                                       , ConstDeclaration.AlwaysZero _
                                       , oya920s.calcKai _
                                       , oya920s.kanriID _
                                    ) Is Nothing Then
                             ' No judgement row found: the sum is multiplied by
                             ' ConstDeclaration.Kinsen, so items 1.5 and 2 for one key store 3.5 ×
                             ' Kinsen.
                             EnSangaku.Rows.Add(oya920s.calcTsuki _
                               , oya920s.calcKai _
                               , oya920s.kanriID _
                               , oya920s.KoumokuSetteichi * ConstDeclaration.Kinsen)
                         Else
                             ' Judgement row found: the sum is stored unscaled.
                             EnSangaku.Rows.Add(oya920s.calcTsuki _
                         , oya920s.calcKai _
                         , oya920s.kanriID _
                         , oya920s.KoumokuSetteichi)
                         End If
                     End Sub)

        '更新対象の計算データから該当するデータを取得
        Call (From uprow920_1 As ND.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In calcData
           Join kakotsuki920_1 In kakotsukiData
           On uprow920_1.Tsuki Equals kakotsuki920_1.NinzuKeisanNendoTsuki _
           And uprow920_1.Kai Equals kakotsuki920_1.NinzuKeisanNendoKai _
           And uprow920_1.KanriID Equals kakotsuki920_1.KanriID
           Group Join kojo In EnSangaku.AsEnumerable
           On uprow920_1.Tsuki Equals CInt(kojo.Item(ConstDeclaration.Tsuki)) _
           And uprow920_1.Kai Equals CInt(kojo.Item(ConstDeclaration.Kai)) _
           And uprow920_1.KanriID Equals CInt(kojo.Item(ConstDeclaration.KanriID))
           Into lj_kojoRow = Group
           From kojoRow In lj_kojoRow.DefaultIfEmpty()).ToList _
        .ForEach(Sub(oya920s)
                     ' The group join with DefaultIfEmpty acts as a left join, so calculation rows
                     ' with no summed deductions come through with kojoRow as Nothing and are left
                     ' unchanged.
                     If Not oya920s.kojoRow Is Nothing Then
                         ' Adds rather than overwrites, so repeated calls accumulate. A
                         ' calculation row matching several judgement rows on these three keys is
                         ' added to once per match.
                         oya920s.uprow920_1.KoujyoUE += oya920s.kojoRow.Item(ConstDeclaration.KoumokuSetteichi)
                     End If
                 End Sub)
    End Sub
    ''' <summary>
    ''' 控除項目
    ''' </summary>
    Private Sub UpdateKojoSoKei(ByVal calcData As ND.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
                                , ByVal kakotsukiData As ND.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                )
        '更新対象の計算データから該当するデータを取得
        Call (From uprow920_1 As ND.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In calcData
            Join kakotsuki920_1 In kakotsukiData
            On uprow920_1.Tsuki Equals kakotsuki920_1.NinzuKeisanNendoTsuki _
            And uprow920_1.Kai Equals kakotsuki920_1.NinzuKeisanNendoKai _
            And uprow920_1.KanriID Equals kakotsuki920_1.KanriID).ToList _
        .ForEach(Sub(oya920s)
                     ' Only calculation rows joined to a judgement row on month, round and KanriID
                     ' are totalled, and the inner join repeats the addition once for each
                     ' matching judgement row.
                     oya920s.uprow920_1.KoujyoSoukei += oya920s.uprow920_1.KoujyoUE
                 End Sub)
    End Sub

#End Region

End Class
