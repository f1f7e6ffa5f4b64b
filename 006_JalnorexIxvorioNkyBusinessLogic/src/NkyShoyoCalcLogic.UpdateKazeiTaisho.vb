' Adds up ShiharaiKingaku from calcShikyuData rows by KazeiKubun and writes the sums into the
' KazeiTaisho or HikazeiTaisho column of shoyoCalcData rows. Separately, it deletes
' shoyoShikyuData rows that repeat a calcShikyuData row's error message and number. All three
' methods match rows on Tsuki, Kai and KanriID and use kakotsukiData's SagakuKazeiKbn flag to pick
' the keys they touch. Keys flagged DB_FLG_TRUE receive KazeiTaisho. Keys flagged DB_FLG_FALSE
' receive HikazeiTaisho and are the only ones pruned. Each method ends with AcceptChanges on
' calcShikyuData or shoyoCalcData, while deletions in shoyoShikyuData stay pending as Deleted
' rows.
Option Strict On
Option Explicit On
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcShikyuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 課税対象、非課税対象
    ''' </summary>
    Private Sub UpdateKazeiTaishoAndHikazeiTaisho(ByVal calcShikyuData As T_NkyShoyoCalcShikyuDataTable, ByVal tekiyoDate As String, _
                                             ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                              ByVal shoyoShikyuData As NkyShoyoShikyuData.M_NkyShoyoShikyuDataTable)
        ' Inner-joins each calcShikyuData row to kakotsukiData rows flagged DB_FLG_FALSE on Tsuki,
        ' Kai and KanriID, dropping every other key. It then left-joins shoyoShikyuData rows with
        ' the same ShiharaiSakiCode and KanriID whose TekiyoStartYM to TekiyoEndYM range holds
        ' tekiyoDate. That range test compares strings, so it orders correctly only when all three
        ' values share one fixed width and format.
        Dim query = From x In calcShikyuData _
                    Join y In kakotsukiData.Where( _
                        Function(m) m.SagakuKazeiKbn = DB_FLG_FALSE) _
                    On CInt(x.Item("Tsuki")) Equals y.Tsuki _
                    And CInt(x.Item("Kai")) Equals y.Kai _
                    And CInt(x.Item("KanriID")) Equals y.KanriID _
                    Group Join z In shoyoShikyuData.AsEnumerable().Where( _
                        Function(n) n.Item("TekiyoStartYM").ToString() <= tekiyoDate AndAlso tekiyoDate <= n.Item("TekiyoEndYM").ToString()) _
                    On x.Item("ShiharaiSakiCode").ToString() Equals z.Item("ShiharaiSakiCode").ToString() _
                    And CInt(x.Item("KanriID")) Equals CInt(z.Item("KanriID")) Into zList = Group _
                    From zRow In zList.DefaultIfEmpty()

        ' ToList evaluates the whole join before any row is deleted, so deletions cannot disturb
        ' the enumeration of shoyoShikyuData that the join runs over.
        query.ToList().ForEach(Sub(q)

                                   ' One shoyoShikyuData row can pair with several calcShikyuData
                                   ' rows. Once an earlier pair has deleted it, its fields can no
                                   ' longer be read, so the RowState test skips it instead of
                                   ' throwing.
                                   If Not q.y Is Nothing AndAlso Not q.zRow Is Nothing AndAlso q.zRow.RowState <> DataRowState.Deleted Then
                                       Dim sagakuKazeiMsg As String = q.x.Item(COL_NAME_CALCERRMSG).ToString()
                                       Dim calcBango As Integer = CInt(q.x.Item(COL_NAME_CALCBANGO))
                                       Dim errMsg As String = q.zRow.Item(COL_NAME_CALCERRMSG).ToString()
                                       Dim bango As Integer = CInt(q.zRow.Item(COL_NAME_CALCBANGO))
                                       ' The row is removed only when both the COL_NAME_CALCERRMSG
                                       ' and COL_NAME_CALCBANGO values equal the calculation
                                       ' row's, e.g. the same message with numbers 3 and 3;
                                       ' numbers 3 and 4 keep it.
                                       If errMsg = sagakuKazeiMsg AndAlso bango = calcBango Then
                                           q.zRow.Delete()
                                       End If
                                   End If
                               End Sub)


        ' Commits calcShikyuData, which this method does not edit; the deletions in
        ' shoyoShikyuData remain pending.
        calcShikyuData.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Writes to KazeiTaisho, for keys flagged DB_FLG_TRUE in kakotsukiData, the sum of
    ''' ShiharaiKingaku over calcShikyuData rows with that key whose KazeiKubun equals
    ''' KAZEIKUBUN_KAZEI.
    ''' </summary>
    Private Sub UpdateKazeiTaisho(ByVal shoyoCalcData As T_NkyShoyoCalcDataTable, _
                                              ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, ByVal calcShikyuData As T_NkyShoyoCalcShikyuDataTable)

        ' Sub1 holds one row per key with its summed amount, so the later group join can match
        ' typed Int32 keys.
        Dim sub1 As New DataTable("Sub1")

        With sub1.Columns
            .AddRange(New DataColumn() {New DataColumn("Tsuki", GetType(System.Int32)), New DataColumn("Kai", GetType(System.Int32)), New DataColumn("KanriID", GetType(System.Int32)), New DataColumn("KazeiTaisho", GetType(System.Decimal))})
        End With

        ''課税対象額は消費税算出根拠の課税対象の和
        Dim sumQuery = From r In calcShikyuData _
                       Where r.Item("KazeiKubun").ToString() = NkyShikyuData.KAZEIKUBUN_KAZEI.ToString() _
                       Group By Tsuki = CInt(r.Item("Tsuki")), Kai = CInt(r.Item("Kai")), KanriID = CInt(r.Item("KanriID")) Into Group _
                       Select Tsuki, Kai, KanriID, KazeiTaisho = Group.Sum(Function(g) CDec(g.Item("ShiharaiKingaku")))

        ' For example, two matching rows for Tsuki 4, Kai 1, KanriID 7 with ShiharaiKingaku 1000
        ' and 2500 become one Sub1 row with KazeiTaisho 3500; keys with no matching rows get no
        ' Sub1 row.
        sumQuery.ToList().ForEach(Sub(s) sub1.Rows.Add(s.Tsuki, s.Kai, s.KanriID, s.KazeiTaisho))

        ' The kakotsukiData join limits updates to DB_FLG_TRUE keys, and the left join keeps rows
        ' lacking a Sub1 sum so the next step can skip them.
        Dim query = From x In shoyoCalcData _
                    Join y In kakotsukiData.Where( _
                        Function(m) m.SagakuKazeiKbn = DB_FLG_TRUE) _
                    On x.Tsuki Equals y.Tsuki _
                    And x.Kai Equals y.Kai _
                    And x.KanriID Equals y.KanriID _
                    Group Join z In sub1 _
                    On x.Tsuki Equals CInt(z.Item("Tsuki")) _
                    And x.Kai Equals CInt(z.Item("Kai")) _
                    And x.KanriID Equals CInt(z.Item("KanriID")) Into zList = Group _
                    From zRow In zList.DefaultIfEmpty()

        query.ToList().ForEach(Sub(q)

                                   ' A key with no summed rows keeps its existing KazeiTaisho
                                   ' rather than being reset to zero.
                                   If Not q.zRow Is Nothing Then
                                       q.x.KazeiTaisho = CDec(q.zRow.Item("KazeiTaisho"))
                                   End If
                               End Sub)

        ' Commits the new KazeiTaisho values so shoyoCalcData holds no pending modifications.
        shoyoCalcData.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Mirrors UpdateKazeiTaisho with opposite selections: sums rows whose KazeiKubun equals
    ''' KAZEIKUBUN_HIKAZEI and writes HikazeiTaisho only for DB_FLG_FALSE keys.
    ''' </summary>
    Private Sub UpdateHikazeiTaisho(ByVal shoyoCalcData As T_NkyShoyoCalcDataTable, _
                                           ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, ByVal calcShikyuData As T_NkyShoyoCalcShikyuDataTable)

        Dim sub1 As New DataTable("Sub1")

        With sub1.Columns
            .AddRange(New DataColumn() {New DataColumn("Tsuki", GetType(System.Int32)), New DataColumn("Kai", GetType(System.Int32)), New DataColumn("KanriID", GetType(System.Int32)), New DataColumn("HikazeiTaisho", GetType(System.Decimal))})
        End With

        Dim sumQuery = From r In calcShikyuData _
                       Where r.Item("KazeiKubun").ToString() = NkyShikyuData.KAZEIKUBUN_HIKAZEI.ToString() _
                       Group By Tsuki = CInt(r.Item("Tsuki")), Kai = CInt(r.Item("Kai")), KanriID = CInt(r.Item("KanriID")) Into Group _
                       Select Tsuki, Kai, KanriID, HikazeiTaisho = Group.Sum(Function(g) CDec(g.Item("ShiharaiKingaku")))

        sumQuery.ToList().ForEach(Sub(s) sub1.Rows.Add(s.Tsuki, s.Kai, s.KanriID, s.HikazeiTaisho))

        Dim query = From x In shoyoCalcData _
                    Join y In kakotsukiData.Where( _
                        Function(m) m.SagakuKazeiKbn = DB_FLG_FALSE) _
                    On x.Tsuki Equals y.Tsuki _
                    And x.Kai Equals y.Kai _
                    And x.KanriID Equals y.KanriID _
                    Group Join z In sub1 _
                    On x.Tsuki Equals CInt(z.Item("Tsuki")) _
                    And x.Kai Equals CInt(z.Item("Kai")) _
                    And x.KanriID Equals CInt(z.Item("KanriID")) Into zList = Group _
                    From zRow In zList.DefaultIfEmpty()

        query.ToList().ForEach(Sub(q)

                                   ' Keys without summed rows keep their previous HikazeiTaisho,
                                   ' as KazeiTaisho does above.
                                   If Not q.zRow Is Nothing Then
                                       q.x.HikazeiTaisho = CDec(q.zRow.Item("HikazeiTaisho"))
                                   End If
                               End Sub)

        ' Commits the HikazeiTaisho values, as UpdateKazeiTaisho does for KazeiTaisho.
        shoyoCalcData.AcceptChanges()


    End Sub


End Class
