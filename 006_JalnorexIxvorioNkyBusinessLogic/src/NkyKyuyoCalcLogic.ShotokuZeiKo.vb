' Updates the income-tax figures on deduction-item detail rows. A LINQ query matches each detail
' row to a judgment row and a tax-calculation row on item ID, pay class and taxation class. It
' also left-joins optional special-case rows, keeping a row with no match or one of the Indy data
' kind. For each result, the special-case amounts are loaded first and then merged with the
' judgment amounts through CommonLogic.NzInteger. The tax is then taken from the tax-calculation
' columns, and rows in the Anbun taxation class have their breakdown rebuilt from further columns.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 計算差引を基に所得税更新を行う
    ''' </summary>
    ''' <param name="calcKojoData">控除項目マスタ情報（１データ）</param>
    ''' <param name="zeiCalcData">控除項目マスタから作成した税テーブル（１データ）</param>
    Private Sub UpdateShotokuZeiKo(ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable, _
                                   ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                   ByVal zeiCalcData As CNkyKyuyoZeiCalcData.C_NkyKyuyoZeiCalcDataTable, _
                                   ByVal densankiTokureiCalcData As CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcDataTable)

        ' データテーブル型式にしているが、1件しか返ってこない
        Call (From kjData In calcKojoData _
         Join kkhDr In kakotsukiData.AsEnumerable.Where(Function(kh) kh.ChishikiKBN <> ConstValue.KojoKbn.Sonota OrElse _
                                                                     kh.ChishikiKBN = ConstValue.KojoKbn.Sonota AndAlso _
                                                                     Me.NkyMasterAccessor.IsRateExclusion(kh.CKoumokuID) = False) _
         On CInt(kjData.KojoKomokuID) Equals kkhDr.CKoumokuID _
         And CInt(kjData.Shikyu) Equals kkhDr.ShikyuKBN _
         And CInt(kjData.Kazei) Equals kkhDr.KazeiKBN _
         Join zcdr In zeiCalcData.AsEnumerable.Where(Function(zc) Not zc.IsCKoumokuIDNull) _
         On CInt(kjData.KojoKomokuID) Equals zcdr.CKoumokuID _
         And CInt(kjData.Shikyu) Equals zcdr.ShikyuKBN _
         And CInt(kjData.Kazei) Equals zcdr.KazeiKBN _
         Group Join _dtRow In densankiTokureiCalcData _
         On CInt(kjData.KojoKomokuID) Equals _dtRow.CKoumokuID _
         And CInt(kjData.Shikyu) Equals _dtRow.ShikyuKBN _
         And CInt(kjData.Kazei) Equals _dtRow.KazeiKBN _
         Into tore = Group _
         From Indy In tore.DefaultIfEmpty _
         Where Indy Is Nothing OrElse Indy.DataShubetsu = ConstClass.DataShubetsu.Indy _
             ) _
         .ToList.ForEach( _
            Sub(g)
                Dim kjData = g.kjData
                Dim kkhDr = g.kkhDr
                Dim zcdr = g.zcdr
                Dim Indy = g.Indy

                ' These start at zero. If neither source row supplies values, updFlg stays False
                ' and the detail row's breakdown fields are left untouched.
                Dim kiso As Integer = 0
                Dim syuku As Integer = 0
                Dim tokut As Integer = 0
                Dim kazei As Integer = 0
                Dim tgken As Decimal = 0
                Dim syotoku As Integer = Integer.Parse(ValueNz(kjData.Shotokuzei))
                Dim updFlg As Boolean = False

                ' Indy is Nothing when DefaultIfEmpty found no special-case row for this item, pay
                ' class and taxation class.
                If Indy IsNot Nothing Then
                    updFlg = True
                    kiso = Integer.Parse(ValueNz(Indy.KisoSaidaiGaku))
                    syuku = Integer.Parse(ValueNz(Indy.GenshuGaku))
                    tokut = Integer.Parse(ValueNz(Indy.TokutekishuGaku))
                    kazei = Integer.Parse(ValueNz(Indy.KazeiSaiteiGaku))
                    ' tgken is a Decimal, but the total is parsed as an Integer, so the text must
                    ' hold a whole number or Integer.Parse throws.
                    tgken = Integer.Parse(ValueNz(Indy.TaishogakuGoukei))
                End If

                ' The judgment amounts go through NzInteger together with any values already
                ' loaded from the special-case row.
                If kkhDr IsNot Nothing Then
                    updFlg = True
                    kiso = CommonLogic.NzInteger(kiso, kkhDr.KisoSaidaiGaku)
                    syuku = CommonLogic.NzInteger(syuku, kkhDr.GenshuGaku)
                    tokut = CommonLogic.NzInteger(tokut, kkhDr.TokutekishuGaku)
                    tgken = CommonLogic.NzInteger(tgken, kkhDr.TaishoGaku)
                    kazei = CommonLogic.NzInteger(kazei, kkhDr.KazeiSaiteiGaku)
                End If

                ' The breakdown is written back only when at least one source row set updFlg.
                If updFlg = True Then
                    kjData.KisoKojoGaku = CType(kiso, Decimal?)
                    kjData.GenshuGaku = CType(syuku, Decimal?)
                    kjData.TokureiGaku = CType(tokut, Decimal?)
                    kjData.KeisangoKazeishotokuGk = CType(tgken, Decimal?)
                    kjData.KazeiSaiteiGaku = CType(kazei, Decimal?)
                End If

                ' The tax is set from the first six tax-calculation columns through NzDecimal.
                ' This step runs whether or not updFlg was set.
                kjData.Shotokuzei = CommonLogic.NzDecimal( _
                                            zcdr.ZeiGaku1, _
                                            zcdr.ZeiGaku2, _
                                            zcdr.ZeiGaku3, _
                                            zcdr.ZeiGaku4, _
                                            zcdr.ZeiGaku5, _
                                            zcdr.ZeiGaku6)

                ' In the Anbun class, the base, withholding and special amounts are folded into
                ' kiso. For example, 100 + 20 + 5 gives 125. syuku and tokut are then replaced by
                ' ZeiGaku7 and ZeiGaku8.
                If kjData.Kazei = ConstClass.KazeiKozuKbn.Anbun Then
                    kiso += syuku + tokut
                    syuku = CInt(CommonLogic.NzDecimal(zcdr.ZeiGaku7))
                    tokut = CInt(CommonLogic.NzDecimal(zcdr.ZeiGaku8))

                    ' If the new syuku and tokut add up to zero, tgken and kazei keep the values
                    ' merged above.
                    If syuku + tokut <> 0 Then
                        tgken = CInt(CommonLogic.NzDecimal(zcdr.ZeiGaku1))

                        ' kazei is refreshed from ZeiGaku2 and ZeiGaku3 only when the folded base
                        ' plus the new amounts is nonzero.
                        If kiso + syuku + tokut <> 0 Then
                            kazei = CInt(CommonLogic.NzDecimal(zcdr.ZeiGaku2, zcdr.ZeiGaku3))
                        End If

                    End If

                    kjData.KisoKojoGaku = CType(kiso, Decimal?)
                    ' This is nullable arithmetic, so if ZeiGaku4 is Nothing, KisoKojoGaku becomes
                    ' Nothing instead of keeping kiso.
                    kjData.KisoKojoGaku += zcdr.ZeiGaku4
                    kjData.GenshuGaku = syuku
                    kjData.TokureiGaku = tokut
                    kjData.KeisangoKazeishotokuGk = tgken
                    kjData.KazeiSaiteiGaku = kazei
                End If
            End Sub)
    End Sub

End Class
