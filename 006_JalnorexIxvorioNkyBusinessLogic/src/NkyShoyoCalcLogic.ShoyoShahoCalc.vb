' Copies item-setting social insurance amounts into deduction rows for months that have past-month
' judgement rows, then totals those deductions into the requirement calculation rows. Both methods
' stage intermediate results in an untyped DataTable and match typed rows through LINQ joins on
' month (Tsuki), round (Kai) and KanriID. UpdateKomokuSetteiShoyoShahoCalc writes Hokenryo into
' calcKojoData, and UpdateHoteiKojoKei reads that Hokenryo to set ShoyogakuKojoKei, so the second
' sees the first's values only if it runs after it. Each method ends with AcceptChanges, so its
' edits no longer show as pending changes.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "所要額計算(社保分)"
    ''' <summary>
    '''  項目設定を使用する場合の処理.
    ''' </summary>
    ''' <param name="calcKojoData">計算控除データ</param>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="shoyoCalcData">所要額計算データ</param>
    ''' <param name="shahoCalcData">社保計算データ</param>
    Private Sub UpdateKomokuSetteiShoyoShahoCalc( _
                  ByVal calcKojoData As Data.NkyShoyoCalcKojoData.T_NkyShoyoCalcKojoDataTable _
                , ByVal tekiyoDate As String _
                , ByVal kakotsukiData As Data.CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable _
                , ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable _
                , ByVal shahoCalcData As CNkyShoyoShahoCalcData.C_NkyShoyoShahoCalcDataTable _
                , ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable _
                , ByVal hokenShubetsu As Integer _
                , ByVal ryoritsuData As NkyRyoritsuData.M_NkyRyoritsuDataTable)

        '保険料率データを取得
        Dim koyoRyoritsuKbn As Integer = basicInfoData(0).KoyoRyoritsuKbn
        ' basicInfoData(0) is indexed directly, so the table must hold at least one row.
        Dim koyoRyoritsu As Decimal = basicInfoData(0).KoyoRyoritsu
        Dim shoyoKiteiKaisu As Decimal = basicInfoData(0).ShoyoKiteiKaisu

        '社保徴収区分(1:入金時 2:支給時)
        Dim SHAHO_CHOSHU_KBN As Integer = basicInfoData(0).ShoyoShahoChoshuKbn

        '項目設定ありのデータをTmpテーブルに移す
        Dim tmpshoyoShahoCalcData As New DataTable("subShoyoCalcData")
        ' The staging table keys rows by month, round and KanriID, the same three keys later used
        ' to match deduction rows.
        tmpshoyoShahoCalcData.Columns.AddRange( _
                New DataColumn() { _
                  New DataColumn("Tsuki", GetType(Integer)) _
                , New DataColumn("Kai", GetType(Integer)) _
                , New DataColumn("KanriID", GetType(Integer)) _
                , New DataColumn("Hokenryo", GetType(Decimal))})

        ' StartDate and EndDate are compared with tekiyoDate as strings, so the range check orders
        ' correctly only when all three share one fixed-width format. The join is on month alone,
        ' so each calculation row pairs with every in-range item-setting row for its month.
        Dim query2_1 = From shoyoCalcData__ In shoyoCalcData _
                       Join shahoCalcData__ In shahoCalcData.AsEnumerable().Where( _
                           Function(c) Me.HasKomokuSetteiData(c) AndAlso _
                                       c.StartDate <= tekiyoDate AndAlso _
                                       c.EndDate >= tekiyoDate) _
                       On shoyoCalcData__.Tsuki Equals shahoCalcData__.Tsuki

        ' The item setting value goes into the KanriID column and Kazu into Hokenryo. A later
        ' deduction row is matched only when its KanriID equals that setting value.
        query2_1.ToList. _
            ForEach(Sub(x) tmpshoyoShahoCalcData.Rows.Add(x.shoyoCalcData__.Tsuki, x.shoyoCalcData__.Kai, x.shahoCalcData__.KoumokuSetteichi, x.shahoCalcData__.Kazu))

        ' Marks the staged rows unchanged. They are only read afterwards.
        tmpshoyoShahoCalcData.AcceptChanges()

        '確定されているデータに計算されていないデータを上書きする
        Dim query5_kakotsu = From kojo_ In CType(calcKojoData, DataTable).AsEnumerable() _
                             Let tsuki = CType(kojo_("Tsuki"), Integer) _
                             Let kai = CType(kojo_("Kai"), Integer) _
                             Let kanriID = CType(kojo_("KanriID"), Integer) _
                             Join KakotsukiData__ In kakotsukiData.AsEnumerable().Where(Function(Hantei_) Not Hantei_.IsKanriIDNull()) _
                             On tsuki Equals KakotsukiData__.Tsuki And _
                                kai Equals KakotsukiData__.Kai And _
                                kanriID Equals KakotsukiData__.KanriID _
                             Group Join SubshoyoShahodat__ In tmpshoyoShahoCalcData.AsEnumerable() _
                             On tsuki Equals CType(SubshoyoShahodat__("Tsuki"), Integer) And _
                                kai Equals CType(SubshoyoShahodat__("Kai"), Integer) And _
                                kanriID Equals CType(SubshoyoShahodat__("KanriID"), Integer) _
                             Into Children = Group _
                             From TmpShol In Children _
                             Group Join shahoData In shahoCalcData.AsEnumerable().Where(Function(cs) Me.HasKomokuSetteiData(cs)) _
                             On tsuki Equals shahoData.Tsuki _
                             Into ChildrenSha = Group _
                             From Shaho_ In ChildrenSha _
                             Where Shaho_.StartDate <= tekiyoDate AndAlso _
                                   Shaho_.EndDate >= tekiyoDate

        ' Keeps a deduction row only if a judgement row with non-null KanriID, a staged row and an
        ' in-range item-setting row all match it, because each From over a group drops rows whose
        ' group is empty. When several staged rows match one deduction row, ForEach writes them in
        ' turn and the last Hokenryo stays.
        query5_kakotsu.ToList.ForEach(Sub(r) r.kojo_.Item("Hokenryo") = r.TmpShol.Item("Hokenryo"))

        ' Commits the overwritten Hokenryo values so they no longer show as modified.
        CType(calcKojoData, DataTable).AcceptChanges()

    End Sub
#End Region

#Region "所要額計算(計算)"
    ''' <summary>
    '''  控除額を所要額計算データに書き込む.
    ''' </summary>
    Private Sub UpdateHoteiKojoKei(ByVal shoyoCalcData As Data.NkyShoyoCalcData.T_NkyShoyoCalcDataTable _
                      , ByVal kakotsukiData As Data.CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable _
                      , ByVal calcKojoData As NkyShoyoCalcKojoData.T_NkyShoyoCalcKojoDataTable)

        '控除額を所要額計算データに書き込む.

        Dim dataTableSub1 As New DataTable("Sub1")
        ' The summed deduction is stored in the column named KoumokuSetteichi, which q10 reads
        ' back.
        dataTableSub1.Columns.AddRange(
                New DataColumn() {
                New DataColumn("Tsuki", GetType(Integer)) _
                , New DataColumn("Kai", GetType(Integer)) _
                , New DataColumn("KanriID", GetType(Integer)) _
                , New DataColumn("KoumokuSetteichi", GetType(Decimal))
                })

        ' Only KanriID of 200 or more is totalled. For example, two rows for month 4, round 1,
        ' KanriID 201 with Hokenryo 1000 and 250 give one row of 1250.
        Dim q1 = From f In CType(calcKojoData, DataTable).AsEnumerable()
                 Where
                     CType(f("KanriID"), Integer) >= 200
                 Group By
                     Tsuki = CType(f("Tsuki"), Integer),
                     Kai = CType(f("Kai"), Integer),
                     KanriID = CType(f("KanriID"), Integer) Into
                     Group
                 Select Tsuki, Kai, KanriID, Hokenryo = Group.Sum(Function(r) CType(r("Hokenryo"), Decimal))
        ' Each group yields one row, so Sub1 holds at most one total per month, round and KanriID.
        q1.ToList.ForEach(
                Sub(c) dataTableSub1.Rows.Add(
                        c.Tsuki, c.Kai, c.KanriID, c.Hokenryo
                        )
                )

        ' Marks the totals unchanged. Sub1 is only a lookup for the next query.
        dataTableSub1.AcceptChanges()

        ' Calculation rows without a matching judgement row are skipped and keep their value.
        ' DefaultIfEmpty keeps matched rows that have no total, with s set to Nothing. A row with
        ' KanriID below 200 never finds a total here, so it is set to 0.
        Dim q10 = From h In shoyoCalcData _
                  Join j In kakotsukiData.AsEnumerable().Where(Function(Hantei_) Not Hantei_.IsKanriIDNull()) _
                      On h.Tsuki Equals j.Tsuki And h.Kai Equals j.Kai And h.KanriID Equals j.KanriID _
                  Group Join k In dataTableSub1.AsEnumerable() _
                      On h.Tsuki Equals CType(k("Tsuki"), Integer) And _
                         h.Kai Equals CType(k("Kai"), Integer) And _
                         h.KanriID Equals CType(k("KanriID"), Integer) _
                  Into Subresult = Group _
                  From s In Subresult.DefaultIfEmpty()

        ' Rows without a total are reset to 0. Rows with one get the total written over the
        ' stored value.
        q10.ToList.ForEach(
                         Sub(q_) q_.h("ShoyogakuKojoKei") =
                         If(q_.s Is Nothing, CType(0, Decimal), _
                              CType(q_.s("KoumokuSetteichi"), Decimal))
                         )

        ' Commits the new ShoyogakuKojoKei values on the calculation rows.
        shoyoCalcData.AcceptChanges()

    End Sub
#End Region

End Class
