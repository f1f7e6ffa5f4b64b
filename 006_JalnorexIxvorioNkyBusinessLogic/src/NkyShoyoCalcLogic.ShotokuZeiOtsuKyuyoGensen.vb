' Computes income tax amounts from tiered rate tables and adds them onto the bonus deduction rows.
' UpdateShotokuZeiOtsu first writes one tax per matched SHOTOKU row into the scratch table Sub1.
' It then copies into Sub2 only those rows whose management ID also has a KYUYO_SHOYO_BUNRI tax
' row. Finally it updates shoyoCalcKojoData in place from Sub2, using the prior-month judgement
' rows. The steps must run in this order because each query reads the table the previous step
' filled.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Util
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess.FNkyShoyoCalc
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcKojoData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoZeiCalcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoGensenOtsuranData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoGensenOtsuranBetsuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoGensenOtsuranKojoData

Partial Public Class NkyShoyoCalcLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase
#Region "所得税額を算出する"
    ''' <summary>
    ''' 所得税額を算出する
    ''' </summary>
    ''' <param name="shoyoCalcKojoData">控除情報</param>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="shoyoCalcData">賞与計算情報</param>
    ''' <param name="kakotsukiData">計算用過月判定情報</param>
    ''' <param name="shoyoZeiCalcData">賞与税額計算情報</param>
    ''' <param name="kyuyoGensenOtsuranData">給与区分基本</param>
    ''' <param name="kyuyoGensenOtsuranBetsuData">給与段階別</param>
    ''' <param name="kyuyoGensenOtsuranKojoData">控除段階別</param>
    ''' <remarks>所得税額を算出する</remarks>
    Private Sub UpdateShotokuZeiOtsu( _
        ByVal shoyoCalcKojoData As T_NkyShoyoCalcKojoDataTable, _
        ByVal tekiyoDate As String, _
        ByVal shoyoCalcData As T_NkyShoyoCalcDataTable, _
        ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable, _
        ByVal shoyoZeiCalcData As C_NkyShoyoZeiCalcDataTable, _
        ByVal kyuyoGensenOtsuranData As M_NkyKyuyoGensenOtsuranDataTable, _
        ByVal kyuyoGensenOtsuranBetsuData As M_NkyKyuyoGensenOtsuranBetsuDataTable, _
        ByVal kyuyoGensenOtsuranKojoData As M_NkyKyuyoGensenOtsuranKojoDataTable _
    )
        ' Scratch table holding one computed tax per matched SHOTOKU row, with the month, round,
        ' management ID and formula that travel with it into Sub2.
        Dim listDataTableSub1 As New DataTable("Sub1")
        listDataTableSub1.Columns.AddRange( _
            New DataColumn() _
            { _
                New DataColumn("Tsuki", GetType(Integer)), _
                New DataColumn("Kai", GetType(Integer)), _
                New DataColumn("KanriID", GetType(Integer)), _
                New DataColumn("Zeigaku", GetType(Decimal)), _
                New DataColumn("KoumokuKeisanShiki", GetType(String)) _
            } _
        )
        ' Each Take(1) subquery acts as an inner cross join. A row survives only if an otsuran row
        ' with TekiyoDate not later than tekiyoDate exists, and both bracket tables have, for that
        ' date, a bracket whose KingakuMiman exceeds the SHOTOKU Zeigaku; otherwise that
        ' management ID gets no tax row. Sorting TekiyoDate DESC picks the latest applicable date,
        ' and sorting on KingakuIjo gives each table's lowest bracket as kyuyoKaigenRow and
        ' kojoKaigenRow.
        Call ( _
            From shoyoCalcRow In shoyoCalcData.AsEnumerable() _
            Join zeiCalcRow In shoyoZeiCalcData.AsEnumerable().Where( _
                Function(row) _
                    row.KeisanKubunHyoujiNo = KEISAN_TAISHO_HEADER.SHOTOKU) _
            On shoyoCalcRow.KanriID Equals zeiCalcRow.KanriID _
            From otsuranRow In kyuyoGensenOtsuranData.Select( _
                "TekiyoDate <= '" & tekiyoDate & "'", _
                "TekiyoDate DESC").Take(1) _
            From kyuyoBetsuRow In kyuyoGensenOtsuranBetsuData.Select( _
                "TekiyoDate = '" & CStr(otsuranRow("TekiyoDate")) & "'" & _
                " AND KingakuMiman > " & CStr(zeiCalcRow.Zeigaku), _
                "KingakuMiman").Take(1) _
            From kyuyoKaigenRow In kyuyoGensenOtsuranBetsuData.Select( _
                "TekiyoDate = '" & CStr(otsuranRow("TekiyoDate")) & "'", _
                "KingakuIjo").Take(1) _
            From kojoBetsuRow In kyuyoGensenOtsuranKojoData.Select( _
                "TekiyoDate = '" & CStr(otsuranRow("TekiyoDate")) & "'" & _
                " AND KingakuMiman > " & CStr(zeiCalcRow.Zeigaku), _
                "KingakuMiman").Take(1) _
            From kojoKaigenRow In kyuyoGensenOtsuranKojoData.Select( _
                "TekiyoDate = '" & CStr(otsuranRow("TekiyoDate")) & "'", _
                "KingakuIjo").Take(1) _
        ).ToList().ForEach( _
            Sub(row)
                ' The SHOTOKU row's Zeigaku serves as the taxable amount for both bracket lookups.
                Dim kazeiGaku As Decimal = CDec(row.zeiCalcRow.Zeigaku)
                Dim zeigaku As Decimal

                ' Below the lowest salary bracket, the tax is Ritsu as a percent, rounded down:
                ' 12345 at Ritsu 3 gives 370.35, floored to 370.
                If kazeiGaku < CDec(row.kyuyoKaigenRow("KingakuIjo")) Then

                    '最低段階未満の場合は基本税率で算出する
                    zeigaku = Math.Floor(kazeiGaku * CDec(row.otsuranRow("Ritsu")) / 100D)

                Else

                    ' Otherwise the fixed tax of the first bracket whose KingakuMiman is above the
                    ' amount is used.
                    zeigaku = CDec(row.kyuyoBetsuRow("Zeigaku"))

                End If

                ' This test is independent of the branch above and compares the same amount
                ' against the deduction table's own lowest KingakuIjo.
                If kazeiGaku >= CDec(row.kojoKaigenRow("KingakuIjo")) Then

                    '控除段階に該当する場合は控除額を差し引く
                    zeigaku = zeigaku - CDec(row.kojoBetsuRow("KojoGaku"))

                End If

                ' The management ID comes from the bonus calculation row, while month, round and
                ' formula come from the SHOTOKU tax row.
                AddRowsubTable( _
                    listDataTableSub1, _
                    CInt(row.zeiCalcRow.Tsuki), _
                    CInt(row.zeiCalcRow.Kai), _
                    CInt(row.shoyoCalcRow.KanriID), _
                    zeigaku, _
                    row.zeiCalcRow.KoumokuKeisanShiki _
                )
            End Sub)
        ' Marks the scratch rows Unchanged; the table is only read after this.
        listDataTableSub1.AcceptChanges()


        '賞与区分レイアウト(Collect集計)
        Dim listDataTableSub2 As New DataTable("Sub2")
        listDataTableSub2.Columns.AddRange( _
            New DataColumn() _
            { _
                New DataColumn("Tsuki", GetType(Integer)), _
                New DataColumn("Kai", GetType(Integer)), _
                New DataColumn("KanriID", GetType(Integer)), _
                New DataColumn("Zeigaku", GetType(Decimal)), _
                New DataColumn("KoumokuKeisanShiki", GetType(String)) _
            } _
        )
        ' Keeps only Sub1 rows whose management ID also has a KYUYO_SHOYO_BUNRI tax row, copying
        ' their values unchanged; each matching tax row yields one copy.
        Call ( _
            From shoyoCalcKojoRow In listDataTableSub1.AsEnumerable() _
            Join shoyoZeiCalcRow In shoyoZeiCalcData.AsEnumerable().Where( _
                Function(row) _
                    row.KeisanKubunHyoujiNo = KEISAN_TAISHO_HEADER.KYUYO_SHOYO_BUNRI) _
            On CInt(shoyoCalcKojoRow("KanriID")) Equals shoyoZeiCalcRow.KanriID _
        ).ToList().ForEach( _
            Sub(row) _
                AddRowsubTable( _
                    listDataTableSub2, _
                    CInt(row.shoyoCalcKojoRow("Tsuki")), _
                    CInt(row.shoyoCalcKojoRow("Kai")), _
                    CInt(row.shoyoCalcKojoRow("KanriID")), _
                    CDec(row.shoyoCalcKojoRow("Zeigaku")), _
                    CStr(row.shoyoCalcKojoRow("KoumokuKeisanShiki")) _
                ))
        listDataTableSub2.AcceptChanges()

        ' A kojo row must match a non-deleted judgement row on month, round and management ID, and
        ' a KYUYO_SHOYO_BUNRI tax row on management ID. The group join with DefaultIfEmpty is a
        ' left join to Sub2. The Where then drops rows with no computed tax unless Kakotsuki is
        ' set, so flagged rows are still processed with a tax of zero.
        Call ( _
            From shoyoCalcKojoRow In shoyoCalcKojoData.AsEnumerable() _
            Let tsuki = CInt(shoyoCalcKojoRow("Tsuki")) _
            Let kai = CInt(shoyoCalcKojoRow("Kai")) _
            Let kanriId = CInt(shoyoCalcKojoRow("KanriID")) _
            Join shoyoCalcKakotsukiRow In kakotsukiData.AsEnumerable().Where( _
                Function(row) _
                    row.RowState <> DataRowState.Deleted) _
            On tsuki Equals shoyoCalcKakotsukiRow.Tsuki _
                And kai Equals shoyoCalcKakotsukiRow.Kai _
                And kanriId Equals shoyoCalcKakotsukiRow.KanriID _
            Join zeiCalcRow In shoyoZeiCalcData.AsEnumerable().Where( _
                Function(row) _
                    row.KeisanKubunHyoujiNo = KEISAN_TAISHO_HEADER.KYUYO_SHOYO_BUNRI) _
            On kanriId Equals zeiCalcRow.KanriID _
            Group Join sub2Row In listDataTableSub2.AsEnumerable() _
            On tsuki Equals CInt(sub2Row("Tsuki")) _
                And kai Equals CInt(sub2Row("Kai")) _
                And kanriId Equals CInt(sub2Row("KanriID")) _
            Into collectRows = Group _
            From collectRow In collectRows.DefaultIfEmpty() _
            Where collectRow IsNot Nothing _
                OrElse CBool(shoyoCalcKakotsukiRow.Kakotsuki) _
        ).ToList().ForEach( _
            Sub(row)

                '退避変数に現在のレコードを代入
                Dim updatingShoyoCalcKojoRow As DataRow = row.shoyoCalcKojoRow
                Dim updatingShoyoCalcKakotsukiRow As C_NkyShoyoCalcHanteiRow = row.shoyoCalcKakotsukiRow
                Dim updatingKakotsukiFlg As Boolean = CBool(row.shoyoCalcKakotsukiRow.Kakotsuki)
                ' A missing Sub2 match counts as a computed tax of zero.
                Dim updatingZeigaku As Decimal = _
                    If(row.collectRow Is Nothing, _
                        0D, CDec(row.collectRow("Zeigaku")))

                Dim zeigaku As Decimal

                ' Select Case True runs the first Case whose condition is true.
                Select Case True

                    ' Only a flagged row whose existing Zeigaku is zero gets its amount replaced
                    ' rather than added to.
                    Case CDec(updatingShoyoCalcKojoRow("Zeigaku")) = 0 _
                    AndAlso updatingKakotsukiFlg

                        '賞与計算控除情報の税額がゼロで過月判定情報の金額修正フラグが真の場合

                        If CDec(updatingShoyoCalcKojoRow("Zeigaku")) = updatingShoyoCalcKakotsukiRow.SouShuuseiGaku Then

                            ' Since the existing Zeigaku is zero here, this holds only when
                            ' SouShuuseiGaku is zero. With a computed tax of 370 and
                            ' ZenkaiShuuseiGaku of 200, the row becomes 170.
                            zeigaku = updatingZeigaku - updatingShoyoCalcKakotsukiRow.ZenkaiShuuseiGaku

                        Else

                            ' With a non-zero SouShuuseiGaku, the computed tax simply replaces the
                            ' zero.
                            zeigaku = updatingZeigaku

                        End If

                    Case Else

                        ' All other rows accumulate: an existing 1000 plus a computed 370 becomes
                        ' 1370, so running the method again on the same table adds the tax again.
                        zeigaku = updatingZeigaku + CDec(updatingShoyoCalcKojoRow("Zeigaku"))

                End Select

                '所得税額を更新する
                updatingShoyoCalcKojoRow("Zeigaku") = zeigaku
                ' The formula text comes from the KYUYO_SHOYO_BUNRI tax row, not from the SHOTOKU
                ' formula carried through Sub1 and Sub2.
                updatingShoyoCalcKojoRow("KoumokuKeisanShiki") = row.zeiCalcRow.KoumokuKeisanShiki

            End Sub)
        ' AcceptChanges resets every row of the kojo table to Unchanged, so callers cannot find
        ' these updates afterwards through row state or GetChanges.
        shoyoCalcKojoData.AcceptChanges()

    End Sub
#End Region

End Class
