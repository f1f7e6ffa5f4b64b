' Fills in densankiTokureiCalcData rows for one tekiyoDate. It first reads two amounts from the
' gensenTokurei2Data rows valid on that date. From the zeiCalcData rows that meet those amounts,
' it finds the smallest qualifying gensenTokureiKisoData GyoID for each KanriID. The main query
' joins each densankiTokureiCalcData row with its valid kakotsukiData row and its qualifying
' zeiCalcData row on KanriID, KazeiKb and GyoID, attaches any valid spouse row and the minimum
' GyoID, and picks a kiso row by GyoID. The kiso row's columns and the amount are written back
' into the rows.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase


    ''' <summary>
    ''' 電三復特例計算を更新する
    ''' </summary>
    ''' <param name="densankiTokureiCalcData">電三復特例計算レコード</param>
    ''' <param name="kakotsukiData">過去月計算判定レコード</param>
    ''' <param name="zeiCalcData">所与税計算レコード</param>
    ''' <param name="gensenTokurei2Data">給与所得源泉徴収税額表特例２レコード</param>
    ''' <param name="gensenTokureiKisoData">給与所得源泉徴収税額表特例基礎レコード</param>
    ''' <param name="shainHaigushaData">社員配偶者レコード</param>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <remarks></remarks>
    Private Sub UpdateTokureiKeisan2(ByVal densankiTokureiCalcData As CNkyShoyoDensankiTokureiCalcData.C_NkyShoyoDensankiTokureiCalcDataTable _
                                    , ByVal tekiyoDate As String _
                                    , ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable _
                                    , ByVal zeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable _
                                    , ByVal gensenTokurei2Data As NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2DataTable _
                                    , ByVal gensenTokureiKisoData As NkyKyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKisoDataTable _
                                    , ByVal shainHaigushaData As NkyShainHaigushaData.M_NkyShainHaigushaDataTable)

        ' Takes KakotsukiKingaku from the first gensenTokurei2Data row whose window contains
        ' tekiyoDate, with the start inclusive and the To date exclusive. Dates are compared as
        ' strings, so they must share a fixed-width, sortable format. With no matching row
        ' FirstOrDefault gives 0, and then only zeiCalcData rows with BunnoGaku of 0 or less pass
        ' the filters below.
        Dim kakotsukiGaku As Decimal = gensenTokurei2Data.AsEnumerable.Where(Function(row) row.Field(Of String)("KakotsukiKingakuSeiyakuKijunBi") <= tekiyoDate AndAlso tekiyoDate < row.Field(Of String)("KakotsukiKingakuSeiyakuKijunBiTo")).Select(Function(row) row.Field(Of Decimal)("KakotsukiKingaku")).FirstOrDefault
        ' Same window lookup for JitugengakuDairi2. With no match it is 0, so only zeiCalcData
        ' rows whose JitugengakuDairi2 is 0 qualify, and 0 is what gets written to KijunGaku.
        Dim jitugengaku As Decimal = gensenTokurei2Data.AsEnumerable.Where(Function(row) row.Field(Of String)("JitugengakuDairi2SeiyakuKijunBi") <= tekiyoDate AndAlso tekiyoDate < row.Field(Of String)("JitugengakuDairi2SeiyakuKijunBiTo")).Select(Function(row) row.Field(Of Decimal)("JitugengakuDairi2")).FirstOrDefault

        '減額の適用を受ける最小の行番号の取得開始
        Dim subMinGyoIDData = New DataTable("subMinGyoIDData")
        ' カラム定義
        With subMinGyoIDData.Columns
            ' Holds one row per KanriID with the smallest qualifying GyoID; it is read only by the
            ' left join on KanriID in the main query below.
            .AddRange(New DataColumn() {New DataColumn("KanriID", GetType(Integer)), New DataColumn("MinGyoID", GetType(Integer))})
        End With
        ' 準備
        zeiCalcData.AsEnumerable.Join(gensenTokureiKisoData.AsEnumerable.Where(Function(row) row.NendoKb = 0), Function(zeiCalc) True, Function(dr) True, Function(zeiCalc, kiso) New With {.zeiCalcData = zeiCalc, .kisoData = kiso}) _
                   .Where(Function(data) data.zeiCalcData.BunnoGaku <= kakotsukiGaku AndAlso data.zeiCalcData.JitugengakuDairi2 = jitugengaku AndAlso data.zeiCalcData.KakotsukiGakuKijun = 0 AndAlso data.zeiCalcData.JitugengakuDairi2Kijun = " " AndAlso data.kisoData.KakotsukiKingakuKb <> 9) _
                   .GroupBy(Function(data) data.zeiCalcData.KanriID, Function(kanri, rows) New With {.KanriID = kanri, .Rows = rows}) _
                   .Select(Function(data)
                               ' 100が入っていることは少ないので、課税区分１を起点に行を探す
                               Dim minGyoData = data.Rows.Where(Function(row) (row.zeiCalcData.KazeiKb = 1 AndAlso row.kisoData.KazeiKb = 1) OrElse
                                                                 (row.zeiCalcData.KazeiKb = 3 AndAlso (row.kisoData.KazeiKb = 1 OrElse row.kisoData.KazeiKb = 2)) OrElse
                                                                 (row.zeiCalcData.KazeiKb = 2 AndAlso (row.kisoData.KazeiKb = 1 OrElse row.kisoData.KazeiKb = 3)))
                               ' Groups come from a cross join of every zeiCalcData row with every
                               ' NendoKb 0 kiso row (both join keys are True), filtered on the two
                               ' amounts. The preferred pairs are zeiCalc KazeiKb 1 with kiso 1,
                               ' zeiCalc 3 with kiso 1 or 2, and zeiCalc 2 with kiso 1 or 3.
                               ' Falling back to all rows keeps Min from seeing an empty sequence,
                               ' since GroupBy never yields an empty group.
                               If minGyoData.Count = 0 Then
                                   ' 行がない場合には、取得した中から課税区分をみずに行番号の最小を取得
                                   minGyoData = data.Rows
                               End If
                               ' Example: a KanriID has the pairs (zeiCalc KazeiKb 3, kiso KazeiKb
                               ' 2, GyoID 4) and (zeiCalc KazeiKb 3, kiso KazeiKb 3, GyoID 2).
                               ' Only the first matches, so MinGyoID is 4. If neither matched, the
                               ' minimum over both would be 2.
                               Return New With {.KanriID = data.KanriID, .MinGyoID = minGyoData.Select(Function(row) row.kisoData.GyoID).Min}
                           End Function) _
                   .ToList.ForEach(Sub(data)
                                       ' Values are added by position, so KanriID then MinGyoID
                                       ' must follow the column order defined above.
                                       subMinGyoIDData.Rows.Add(data.KanriID, data.MinGyoID)
                                   End Sub)
        ' Marks the added rows Unchanged; after this the table is only read.
        subMinGyoIDData.AcceptChanges()
        '減額の適用を受ける最小の行番号の取得終了


        densankiTokureiCalcData.AsEnumerable.Join(kakotsukiData.AsEnumerable.Where(Function(row) row.KakotsukiKingakuSeiyakuKijunBi <= tekiyoDate AndAlso tekiyoDate < row.KakotsukiKingakuSeiyakuKijunBiTo), _
                                     Function(dsntk) New With {Key .KanriID = dsntk.KanriID, Key .KazeiKb = dsntk.KazeiKb, Key .GyoID = dsntk.GyoID}, _
                                     Function(kktk) New With {Key .KanriID = kktk.KanriID, Key .KazeiKb = kktk.KazeiKb, Key .GyoID = kktk.GyoID}, _
                                     Function(dsntk, kktk) New With {.densankiTokureiCalcRow = dsntk, .kakotsukiRow = kktk}) _
                            .Join(zeiCalcData.AsEnumerable.Where(Function(row) row.BunnoGaku <= kakotsukiGaku AndAlso row.JitugengakuDairi2 = jitugengaku AndAlso row.KakotsukiGakuKijun = 0 AndAlso row.JitugengakuDairi2Kijun = " "), _
                                  Function(kktk) New With {Key .KanriID = kktk.densankiTokureiCalcRow.KanriID, Key .KazeiKb = kktk.densankiTokureiCalcRow.KazeiKb, Key .GyoID = kktk.densankiTokureiCalcRow.GyoID}, _
                                  Function(zeiCalc) New With {Key .KanriID = zeiCalc.KanriID, Key .KazeiKb = zeiCalc.KazeiKb, Key .GyoID = zeiCalc.GyoID}, _
                                  Function(kktk, zeiCalc) New With {.densankiTokureiCalcRow = kktk.densankiTokureiCalcRow, .kakotsukiRow = kktk.kakotsukiRow, .zeiCalcRow = zeiCalc}) _
                            .GroupJoin(shainHaigushaData.AsEnumerable.Where(Function(row) row.HaigushashotokuSeiyakuKijunBi <= tekiyoDate AndAlso tekiyoDate < row.HaigushashotokuSeiyakuKijunBiTo), _
                                       Function(zeiCalc) zeiCalc.zeiCalcRow.ShainNo, _
                                       Function(haigusha) haigusha.ShainNo, _
                                       Function(zeiCalc, haigusha) New With {.densankiTokureiCalcRow = zeiCalc.densankiTokureiCalcRow, _
                                                                             .kakotsukiRow = zeiCalc.kakotsukiRow, _
                                                                             .zeiCalcRow = zeiCalc.zeiCalcRow, _
                                                                             .haigushaData = haigusha}) _
                            .SelectMany(Function(data) data.haigushaData.DefaultIfEmpty, _
                                        Function(data, haigusha) New With {.densankiTokureiCalcRow = data.densankiTokureiCalcRow, _
                                                                           .kakotsukiRow = data.kakotsukiRow, _
                                                                           .zeiCalcRow = data.zeiCalcRow, _
                                                                           .haigushaData = data.haigushaData, _
                                                                           .haigushaRow = haigusha}) _
                            .GroupJoin(subMinGyoIDData.AsEnumerable, _
                                       Function(data) data.zeiCalcRow.KanriID, _
                                       Function(submin) submin.Field(Of Integer)("KanriID"), _
                                       Function(data, submin) New With {.densankiTokureiCalcRow = data.densankiTokureiCalcRow, _
                                                                        .kakotsukiRow = data.kakotsukiRow, _
                                                                        .zeiCalcRow = data.zeiCalcRow, _
                                                                        .haigushaData = data.haigushaData, _
                                                                        .haigushaRow = data.haigushaRow, _
                                                                        .subMinData = submin}) _
                            .SelectMany(Function(data) data.subMinData.DefaultIfEmpty, _
                                        Function(data, submin) New With {.densankiTokureiCalcRow = data.densankiTokureiCalcRow, _
                                                                         .kakotsukiRow = data.kakotsukiRow, _
                                                                         .zeiCalcRow = data.zeiCalcRow, _
                                                                         .haigushaData = data.haigushaData, _
                                                                         .haigushaRow = data.haigushaRow, _
                                                                         .subMinData = data.subMinData, _
                                                                         .subMinRow = submin}) _
                            .GroupJoin(gensenTokureiKisoData.AsEnumerable.Where(Function(row) row.GessyaNinsu > If(row.HaigushaKojoKb = 0, 1, 0) + If(row.ScKojoKirokuKb = 2, 1, 0)), _
                                       Function(data) If(data.haigushaRow Is Nothing OrElse data.haigushaRow.HaigushashotokuGaku >= 580000, _
                                                         If(data.subMinRow Is Nothing, 1, data.subMinRow.Field(Of Integer)("MinGyoID")), _
                                                         data.densankiTokureiCalcRow.GyoID), _
                                       Function(kiso) kiso.GyoID, _
                                       Function(data, kiso) New With {.densankiTokureiCalcRow = data.densankiTokureiCalcRow, _
                                                                      .kakotsukiRow = data.kakotsukiRow, _
                                                                      .zeiCalcRow = data.zeiCalcRow, _
                                                                      .haigushaData = data.haigushaData, _
                                                                      .haigushaRow = data.haigushaRow, _
                                                                      .subMinData = data.subMinData, _
                                                                      .subMinRow = data.subMinRow, _
                                                                      .kisoData = kiso}) _
                            .SelectMany(Function(data) data.kisoData, _
                                        Function(data, kiso) New With {.densankiTokureiCalcRow = data.densankiTokureiCalcRow, _
                                                                       .kakotsukiRow = data.kakotsukiRow, _
                                                                       .zeiCalcRow = data.zeiCalcRow, _
                                                                       .haigushaData = data.haigushaData, _
                                                                       .haigushaRow = data.haigushaRow, _
                                                                       .subMinData = data.subMinData, _
                                                                       .subMinRow = data.subMinRow, _
                                                                       .kisoData = data.kisoData, _
                                                                       .kisoRow = kiso}) _
                            .ToList.ForEach(Sub(data)

                                                ' Items reach here only through inner joins: a
                                                ' densankiTokureiCalcData row, a kakotsukiData row
                                                ' valid on tekiyoDate and a qualifying zeiCalcData
                                                ' row with the same KanriID, KazeiKb and GyoID, plus
                                                ' at least one kiso row. Spouse and minimum-GyoID
                                                ' rows are optional. A densanki row arrives more
                                                ' than once when several spouse or kiso rows match,
                                                ' and the last pass's values remain.
                                                If data.zeiCalcRow IsNot Nothing Then
                                                    ' Writes into the caller's zeiCalcData. That table
                                                    ' is not accepted here, so these rows stay Modified.
                                                    data.zeiCalcRow.KijunGaku = jitugengaku
                                                End If

                                                ' kisoRow's GyoID is the densanki row's GyoID when a
                                                ' valid spouse row has HaigushashotokuGaku below
                                                ' 580000. Otherwise it is the KanriID's MinGyoID, or
                                                ' 1 when that KanriID has none. Example: spouse
                                                ' income 600000 and MinGyoID 4 give GyoID 4. Only
                                                ' kiso rows whose GessyaNinsu exceeds a threshold
                                                ' take part: 1 if HaigushaKojoKb is 0, plus 1 if
                                                ' ScKojoKirokuKb is 2. With both set, the threshold
                                                ' is 2 and GessyaNinsu must be at least 3.
                                                With data.densankiTokureiCalcRow
                                                    ' Records which kiso row was used; the next lines
                                                    ' copy its classification columns.
                                                    .JitugengakuKeisanHenoKiso = data.kisoRow.GyoID
                                                    .ZeigakuhyoShowaKb = data.kisoRow.ShowaKb
                                                    .ZeigakuhyoNendokb = data.kisoRow.NendoKb
                                                    .ZeigakuhyoKazeiKb = data.kisoRow.KazeiKb
                                                    .ZeigakuhyoKetteiKb = data.kisoRow.KetteiKb
                                                    ' Nothing when no spouse row was valid on
                                                    ' tekiyoDate; otherwise the spouse row's
                                                    ' ZeigakuhyoErr.
                                                    .JitugengakuKeisanHenoHaigushaData = If(data.haigushaRow Is Nothing, Nothing, data.haigushaRow.ZeigakuhyoErr)

                                                    ' Same amount as was set on the zeiCalcData row
                                                    ' above, so both rows carry the same KijunGaku.
                                                    .KijunGaku = jitugengaku

                                                End With
                                            End Sub)

        ' Marks every row of densankiTokureiCalcData Unchanged, so the values written above become
        ' the rows' original values. Logic that detects edits by RowState will no longer see them.
        densankiTokureiCalcData.AcceptChanges()

    End Sub

End Class
