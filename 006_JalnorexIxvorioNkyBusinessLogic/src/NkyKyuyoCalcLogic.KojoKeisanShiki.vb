' Two private routines each select the deduction detail rows for one item, matched to calculation
' rows on the shared key of Tsuki, Kai, KanriID, KoumokuKbn and KoumokuID. UpdateKojoKeisanShiki
' first copies amounts from the unit-price, payment, deduction and breakdown tables into one
' scratch table. It then joins deduction details, calculation rows, formula master rows of one
' formula kind, that scratch table and employee deduction rows. UpdateKojoKeisanKekka joins
' deduction details to calculation rows and, where one exists, to the deduction master row for the
' requested item. Both queries are deferred and run only when ToList is called on them.
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyKyuyoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase


    ''' <summary>
    ''' 控除データから使用する控除区分にあわせてデータを更新
    ''' </summary>
    Private Sub UpdateKojoKeisanShiki(ByVal koyouKbnID As Integer _
            , ByVal koumokuKbn As String _
            , ByVal koumokuID As Integer _
            , ByVal tekiyoDate As String _
            , ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable _
            , ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
            , ByVal calcData As CNkyKyuyoCalcData.C_NkyKyuyoCalcDataTable _
            , ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable _
            , ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable _
            , ByVal calcTankaData As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable _
            , ByVal calcUchiwakeData As CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeDataTable _
            , ByVal kojoData As NkyKyuyoKojoData.M_NkyKyuyoKojoDataTable _
            , ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable _
            , ByVal shainKojoData As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoDataTable _
            , ByVal kojoHasuShori As String _
            , ByVal keisanshikiID As Integer)

        Dim goukeiTeigaku As Decimal = 0
        Dim forceChk As Decimal = 0

        ' Scratch table with the same five key columns as the calculation rows plus one decimal
        ' amount column; it is filled only from the four sources below and is read later by the
        ' group join on those same five columns.
        Dim kojoDataTableSum As New DataTable()
        kojoDataTableSum.Columns.Add("Tsuki", GetType(Integer))
        kojoDataTableSum.Columns.Add("Kai", GetType(Integer))
        kojoDataTableSum.Columns.Add("KanriID", GetType(Integer))
        kojoDataTableSum.Columns.Add("KoumokuKbn", GetType(String))
        kojoDataTableSum.Columns.Add("KoumokuID", GetType(Integer))
        kojoDataTableSum.Columns.Add("KoumokuSetteichi", GetType(Decimal))

        Dim keisanshiki_3 = kojoDataTableSum.Clone
        Dim keisanshiki_1 = kojoDataTableSum.Clone
        Dim keisanshiki_0 = kojoDataTableSum.Clone
        Dim keisanshiki_9 = kojoDataTableSum.Clone
        Dim keisanshiki_10 = kojoDataTableSum.Clone


        '単価
        Dim tankaRecords = From edr In calcTankaData _
                           Select New Object() {edr.Tsuki, edr.Kai, edr.TankaKingaku}
        ' ToList runs the deferred query before ForEach. Rows.Add with an Object array fills
        ' columns by position starting at Tsuki, and every column past the array's three values
        ' stays DBNull.
        tankaRecords.ToList.ForEach( _
            Sub(objData) _
                kojoDataTableSum.Rows.Add(objData))

        '支給
        Dim shikyuRecords = From edr In calcShikyuData _
                            Select New Object() {edr.Tsuki, edr.Kai, edr.ShikyuKingaku}
        ' Payment amounts are appended the same way, so rows from all four sources sit side by
        ' side in one table; nothing here merges or sums rows that share a key.
        shikyuRecords.ToList.ForEach( _
            Sub(objData) _
                kojoDataTableSum.Rows.Add(objData))

        '獲得
        Dim kojoRecords = From edr In calcKojoData _
                          Select New Object() {edr.Tsuki, edr.Kai, edr.KojoKingaku}
        ' Deduction detail amounts are appended as further rows, not matched against the rows
        ' already present.
        kojoRecords.ToList.ForEach( _
            Sub(objData) _
                kojoDataTableSum.Rows.Add(objData))

        ''内訳
        Dim uchiwakeRecords = From ucRec In calcUchiwakeData _
                              Select New Object() {ucRec.Tsuki, ucRec.Kai, ucRec.UchiwakeKingaku}
        ' Breakdown amounts are the last source added, so the scratch table is complete before the
        ' main query below reads it.
        uchiwakeRecords.ToList.ForEach( _
            Sub(objData) _
                kojoDataTableSum.Rows.Add(objData))

        '勤怠控除で獲得する

        Dim kintaiRecords = (From kintaiRecord In calcKintaiData _
                             Join kojoRecord In (From kojoMasterRow In kojoData _
                                                 Where kojoMasterRow.Field(Of String)("KojoKomokuKbn") = "1") _
                             On kintaiRecord("KintaiKomokuID") Equals kojoRecord("KoumokuID") _
                             Select New Object() {kintaiRecord, kojoRecord})

        '結果の格納
        kintaiRecords.ToList.ForEach( _
        Sub(obj)

        End Sub)

        Dim keisanshikiRecords = keisanshiki_3.AsEnumerable _
                                 .Union(keisanshiki_1.AsEnumerable) _
                                 .Union(keisanshiki_0.AsEnumerable) _
                                 .Union(keisanshiki_9.AsEnumerable) _
                                 .Union(keisanshiki_10.AsEnumerable)

        keisanshikiRecords.ToList.ForEach( _
        Sub(row)

        End Sub)

        ' The inner joins keep a deduction detail only when a calculation row has the same five
        ' keys and a formula master row of kind keisanshikiID matches its item, its deduction
        ' class and the calculation row's KoyouKbnID. The two group joins with DefaultIfEmpty act
        ' as left joins, so sumRow or shainKojoItem is Nothing when no row matches. Employee rows
        ' are first limited to koyouKbnID. The item filter comes last: for koumokuID 7, every
        ' joined row is built, then only rows with KoumokuID 7 and the given KoumokuKbn remain.
        Dim skikiKekkaData = (From kojoRecord In calcKojoData _
                              Join calcRecord In calcData _
                              On kojoRecord.Field(Of Integer)("Tsuki") Equals calcRecord.Tsuki _
                              And kojoRecord.Field(Of Integer)("Kai") Equals calcRecord.Kai _
                              And kojoRecord.Field(Of Integer)("KanriID") Equals calcRecord.KanriID _
                              And kojoRecord.Field(Of String)("KoumokuKbn") Equals calcRecord.KoumokuKbn _
                              And kojoRecord.Field(Of Integer)("KoumokuID") Equals calcRecord.KoumokuID _
                              Join keisanRecord In (From keisanShikiRow In keisanShikiData _
                                                    Where keisanShikiRow.Field(Of Integer)("KeisanShikiKbn") = keisanshikiID) _
                              On kojoRecord("KoumokuID") Equals keisanRecord("KoumokuID") _
                              And kojoRecord("KoumokuKbn") Equals keisanRecord("KojoKomokuKbn") _
                              And calcRecord("KoyouKbnID") Equals keisanRecord("KoyouKbnID") _
                              Group Join sumRecord In kojoDataTableSum _
                              On calcRecord.Tsuki Equals sumRecord.Field(Of Integer)("Tsuki") _
                              And calcRecord.Kai Equals sumRecord.Field(Of Integer)("Kai") _
                              And calcRecord.KanriID Equals sumRecord.Field(Of Integer)("KanriID") _
                              And calcRecord.KoumokuKbn Equals sumRecord.Field(Of String)("KoumokuKbn") _
                              And CType(calcRecord.KoumokuID, Integer?) Equals sumRecord.Field(Of Integer?)("KoumokuID") _
                              Into sumGroup = Group _
                              From sumRow In sumGroup.DefaultIfEmpty() _
                              Group Join shainKojoRecord In (From shainKojoRow In shainKojoData _
                                                             Where shainKojoRow.Field(Of Integer)("KoyouKbnID") = koyouKbnID) _
                              On calcRecord.Tsuki Equals shainKojoRecord.Field(Of Integer)("Tsuki") _
                              And calcRecord.Kai Equals shainKojoRecord.Field(Of Integer)("Kai") _
                              And calcRecord.KanriID Equals shainKojoRecord.Field(Of Integer)("KanriID") _
                              And calcRecord.KoumokuKbn Equals shainKojoRecord.Field(Of String)("KoumokuKbn") _
                              And calcRecord.KoumokuID Equals shainKojoRecord.Field(Of Integer)("KoumokuID") _
                              Into shainKojoGroup = Group _
                              From shainKojoItem In shainKojoGroup.DefaultIfEmpty() _
                              Where calcRecord.KoumokuID = koumokuID _
                              And calcRecord.KoumokuKbn = koumokuKbn)


        '結果の格納
        skikiKekkaData.ToList.ForEach( _
        Sub(obj)


        End Sub)

        ' AcceptChanges commits every pending edit in calcData, so all its rows become Unchanged
        ' and lose their original values. Any later code that reads RowState sees no edits from
        ' this calculation.
        calcData.AcceptChanges()

    End Sub

    ''' <summary>
    ''' 計算された控除額を結果として取得して更新
    ''' </summary>
    Private Sub UpdateKojoKeisanKekka(ByVal koyouKbnID As Integer _
            , ByVal koumokuKbn As String _
            , ByVal koumokuID As Integer _
            , ByVal tekiyoDate As String _
            , ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
            , ByVal calcData As CNkyKyuyoCalcData.C_NkyKyuyoCalcDataTable _
            , ByVal kojoData As NkyKyuyoKojoData.M_NkyKyuyoKojoDataTable _
            , ByVal kojoHasuShori As String)

        ' The deduction detail must match a calculation row on all five keys, but the master rows
        ' are only left-joined after being filtered to koumokuID. For example, with koumokuID 7, a
        ' detail row for item 5 finds no master row, so kojoMasterItem is Nothing. That row still
        ' appears in the result whenever its KoumokuKbn equals koumokuKbn, because the final Where
        ' tests only the class.
        Dim skikiKekkaData = (From kojoRecord In calcKojoData _
                              Join calcRecord In calcData _
                              On kojoRecord.Field(Of Integer)("Tsuki") Equals calcRecord.Tsuki _
                              And kojoRecord.Field(Of Integer)("Kai") Equals calcRecord.Kai _
                              And kojoRecord.Field(Of Integer)("KanriID") Equals calcRecord.KanriID _
                              And kojoRecord.Field(Of String)("KoumokuKbn") Equals calcRecord.KoumokuKbn _
                              And kojoRecord.Field(Of Integer)("KoumokuID") Equals calcRecord.KoumokuID _
                              Group Join kojoMasterRecord In (From kojoMasterRow In kojoData _
                                                              Where kojoMasterRow.Field(Of Integer)("KoumokuID") = koumokuID) _
                              On kojoRecord.Field(Of String)("KoumokuKbn") Equals kojoMasterRecord.Field(Of String)("KojoKomokuKbn") _
                              And kojoRecord.Field(Of Integer)("KoumokuID") Equals kojoMasterRecord.Field(Of Integer)("KoumokuID") _
                              Into kojoGroup = Group _
                              From kojoMasterItem In kojoGroup.DefaultIfEmpty() _
                              Where calcRecord.KoumokuKbn = koumokuKbn)


        '結果の格納
        skikiKekkaData.ToList.ForEach( _
        Sub(obj)

        End Sub)

    End Sub


End Class
