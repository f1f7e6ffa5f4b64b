' Adds rows to the unit-price and calculation-breakdown tables, matching rows across typed tables
' by the composite key KanriID, Kai and Tsuki. Detail rows are first inner-joined to the judgement
' table on that key, so only keys present in both are handled, and rows with KoyouKbnID 2 are
' skipped. One routine ensures a holiday-allowance-tagged unit-price row exists per joined key;
' the others pick formula master rows valid on the given date and copy their Value, KakeKbn and
' Hasu into the breakdown dataset. Date bounds are compared as strings.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoPastKeisanData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiTankaData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKeisanUchiwakeData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKeikazokuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKakuninPatternData2
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoSummaryData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoSummary2Data
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoConst
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' Reads the live table rather than a snapshot, so rows added earlier in the same loop are
    ''' found; each key column goes through CInt, so a DBNull in any of them throws.
    ''' </summary>
    Private Function ExistsData(ByVal dt As DataTable, ByVal tsuki As Integer, ByVal kai As Integer, ByVal kanriID As Integer) As Boolean
        Return dt.AsEnumerable.Any(Function(r) CInt(r("KanriID")) = kanriID AndAlso CInt(r("Kai")) = kai AndAlso CInt(r("Tsuki")) = tsuki)
    End Function

    ''' <summary>
    ''' 60時間超残業単価計算処理
    ''' </summary>
    ''' <param name="tekiyoDate">計算日付</param>
    ''' <param name="calcData">給与計算データテーブル</param>
    ''' <param name="kakotsukiData">過去月計算判定マスタテーブル</param>
    ''' <param name="calcTankaData">給与計算単価データテーブル</param>
    Private Sub Update60ChoZangyoTanka(ByVal tekiyoDate As String, _
                                       ByVal calcData As T_NkyKyuyoMeisaiDataTable, _
                                       ByVal kakotsukiData As C_NkyKyuyoCalcHanteiDataTable, _
                                       ByVal calcTankaData As T_NkyKyuyoMeisaiTankaDataTable _
                                      )

        ' ToList runs the query before any row is added, so each group w holds only tanka rows
        ' that already existed; several detail rows sharing one key each produce a result with
        ' that same group.
        Call (From cd In calcData _
                     Join kr In kakotsukiData _
                       On New With {Key .kanrID = cd.KanriID, Key .kai = cd.Kai, Key .tsuki = cd.Tsuki} _
                      Equals New With {Key .kanrID = kr.KanriID, Key .kai = kr.Kai, Key .tsuki = kr.Tsuki} _
                    Where cd.KoyouKbnID <> 2 _
                   Group Join t In calcTankaData _
                     On New With {Key .kanrID = cd.KanriID, Key .kai = cd.Kai, Key .tsuki = cd.Tsuki} _
                     Equals New With {Key .kanrID = CInt(t("KanriID")), Key .kai = CInt(t("Kai")), Key .tsuki = CInt(t("Tsuki"))} _
                   Into w = Group _
       ).ToList.ForEach( _
            Sub(r)
                ' An empty group is not enough, because for the second detail row of a key the
                ' first iteration has already added the row; ExistsData then sends it to the Else
                ' branch instead of adding a duplicate.
                If r.w.Count = 0 AndAlso Not ExistsData(calcTankaData, r.kr.Tsuki, r.kr.Kai, r.kr.KanriID) Then
                    ' Added via NewRow and Rows.Add without accepting changes, so this row stays
                    ' in the Added state, unlike rows written through LoadDataRow below.
                    Dim tnk As DataRow = calcTankaData.NewRow
                    tnk("Tekiyo") = tekiyoDate
                    tnk("KanriID") = r.kr.KanriID
                    tnk("Kai") = r.kr.Kai
                    tnk("Tsuki") = r.kr.Tsuki
                    tnk("KoumokuKbn") = KoumokuKbn.KyuujituTeate
                    tnk("KoumokuID") = KYUUZITU_TEATE_KOUMOKU.ChoKaShikiVal
                    tnk("TankaKbnID") = 0
                    tnk("KoyouKbnID") = r.cd.KoyouKbnID
                    calcTankaData.Rows.Add(tnk)
                Else
                    ' LoadDataRow updates the row whose primary key matches these values or adds
                    ' one, and True accepts the change; values go in by position, so the array
                    ' must follow the table's column order.
                    calcTankaData.LoadDataRow( _
                        New Object() { _
                            tekiyoDate, _
                            r.kr.KanriID, _
                            r.kr.Kai, _
                            r.kr.Tsuki, _
                            KoumokuKbn.KyuujituTeate, _
                            KYUUZITU_TEATE_KOUMOKU.ChoKaShikiVal, _
                            Nothing, _
                            0, _
                            r.cd.KoyouKbnID _
                        }, _
                        True)
                End If
                ' Every pre-existing tanka row for the key is retagged to the holiday-allowance
                ' item, whatever its KoumokuKbn or KoumokuID was; rows added in this loop are not
                ' in w.
                r.w.ToList.ForEach( _
                    Sub(w)
                        w("KoumokuKbn") = KoumokuKbn.KyuujituTeate
                        w("KoumokuID") = KYUUZITU_TEATE_KOUMOKU.ChoKaShikiVal
                    End Sub)
            End Sub _
       )

    End Sub

    ''' <summary>
    ''' 計算式項目コレクション取得処理
    ''' </summary>
    ''' <param name="tekiyoDate">計算日付</param>
    ''' <param name="keisanUchiwakeData">給与計算内訳データテーブル</param>
    ''' <param name="calcData">給与計算データテーブル</param>
    ''' <param name="koumokuKbn">項目区分</param>
    ''' <returns>計算式項目コレクション</returns>
    Private Function GetKeisanUchiwakeItem(ByVal tekiyoDate As String, _
                                           ByVal keisanUchiwakeData As M_NkyKyuyoKeisanUchiwakeDataTable, _
                                           ByVal calcData As T_NkyKyuyoMeisaiDataTable, _
                                           ByVal koumokuKbn As String _
                                          ) As List(Of KeisanShikiItem)

        ' Only items present in the detail table can select master rows, so an empty calcData
        ' gives an empty list.
        Dim keisanTargetKoumokuID = (From r In calcData Select r.KoumokuID).Distinct.ToList

        ' Only the end side of validity is checked: END_DATE_INIT_VAL or an end not before
        ' tekiyoDate, with no start-date test. Order is ZangyoShikibetuKbn, then ZangyoTankaKbnID,
        ' then newest start first; pairs (1,2), (0,3), (1,1) come out as (0,3), (1,1), (1,2).
        Dim items = (From r In keisanUchiwakeData _
                      Where (CInt(r("KoumokuKbn")) = CInt(koumokuKbn)) AndAlso _
                            (CStr(r("TekiyoEndDate")) = END_DATE_INIT_VAL Or CStr(r("TekiyoEndDate")) >= tekiyoDate) AndAlso _
                            keisanTargetKoumokuID.Exists(Function(k) k = CInt(r("KoumokuID"))) _
                     Order By CInt(r("ZangyoShikibetuKbn")), CInt(r("ZangyoTankaKbnID")), r("TekiyoStartDate") Descending _
                   Select New KeisanShikiItem With { _
                          .KoumokuID = CInt(r("KoumokuID")), _
                          .ZangyoShikibetuKbn = CInt(r("ZangyoShikibetuKbn")), _
                          .KeisanShikiID = CInt(r("KeisanShiki")), _
                          .TekiyoStartDate = CStr(r("TekiyoStartDate"))}).Distinct.ToList

        Return items

    End Function

    ''' <summary>
    ''' 計算内訳データ作成処理
    ''' </summary>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <param name="koumokuKbn">項目区分</param>
    ''' <param name="koumokuID">項目ID</param>
    ''' <param name="tekiyoDate">計算日付</param>
    ''' <param name="calcData">計算データ</param>
    ''' <param name="keisanUchiwakeData">給与計算内訳データテーブル</param>
    ''' <param name="kakotsukiData">過去月計算判定マスタテーブル</param>
    ''' <param name="calcUchiwake">内訳データセット</param>
    Private Sub CreateKeisanUchiwake(ByVal koyouKbnID As Integer, _
                                     ByVal koumokuKbn As String, _
                                     ByVal koumokuID As Integer, _
                                     ByVal tekiyoDate As String, _
                                     ByVal calcData As T_NkyKyuyoMeisaiDataTable, _
                                     ByVal keisanUchiwakeData As M_NkyKyuyoKeisanUchiwakeDataTable, _
                                     ByVal kakotsukiData As C_NkyKyuyoCalcHanteiDataTable, _
                                     ByVal calcUchiwake As CNkyKyuyoCalcUchiwakeData _
                                    )

        ' 雇用区分=「アルバイト」の場合
        If koyouKbnID = Jalnorex.Ixvorio.Nky.Data.NkyKyuyoConst.KOYOU_KBN_ALBAITO_ID _
        OrElse koyouKbnID = Jalnorex.Ixvorio.Nky.Data.NkyKyuyoConst.KOYOU_KBN_ALBAITO_OTHER_KANRI_ID Then

            ' アルバイト用使用単価を採用しない場合、処理終了
            ' ※「バイトマスター．アルバイト用使用単価区分」＝０：日額単価の場合
            ' ※「バイトマスター．アルバイト用使用単価区分」＝１：時間額単価の場合
            If calcData.First(Function(r) r.KoyouKbnID = koyouKbnID).AruBaitoYouShiyouTankaKbn = 0 Then
                ' Only the first detail row with this KoyouKbnID decides the exit, and First
                ' throws InvalidOperationException if calcData has none.
                Return
            End If

        End If

        ' 採用する単価に応じた内訳作成
        Dim addRows = From r In calcData _
                        Join kr In kakotsukiData _
                          On New With {Key .kanrID = r.KanriID, Key .kai = r.Kai, Key .tsuki = r.Tsuki} _
                         Equals New With {Key .kanrID = kr.KanriID, Key .kai = kr.Kai, Key .tsuki = kr.Tsuki} _
                       Where r.KoyouKbnID <> 2 AndAlso r.KoumokuID = koumokuID _
             Join kui In keisanUchiwakeData _
               On r.TankaKbnID Equals CInt(kui("ZangyoTankaKbnID")) _
              Where (CInt(kui("KoumokuKbn")) = CInt(koumokuKbn)) AndAlso _
                    (CStr(kui("TekiyoEndDate")) = END_DATE_INIT_VAL Or CStr(kui("TekiyoEndDate")) >= tekiyoDate) AndAlso _
                     CInt(kui("KoumokuID")) = CInt(r.KoumokuID) AndAlso _
                     CInt(kui("ZangyoShikibetuKbn")) = CInt(r.ZangyoShikibetuKbn) AndAlso _
                     CStr(kui("TekiyoStartDate")) <= tekiyoDate _
         Select r, kr, kui

        ' Apart from the exit above, koyouKbnID does not filter rows. A master row qualifies when
        ' its ZangyoTankaKbnID equals TankaKbnID, its KoumokuKbn, KoumokuID and ZangyoShikibetuKbn
        ' match, and tekiyoDate lies between its start and end, END_DATE_INIT_VAL meaning no end.
        addRows.ToList.ForEach( _
            Sub(kui)

                ' Loads the eight values by position and accepts them; an existing row with a
                ' matching key is updated and returned, so when two qualifying master rows resolve
                ' to one row, the later one's values remain.
                Dim loaded As DataRow = calcUchiwake.M_NkyKyuyoKeisanUchiwake.LoadDataRow(New Object() { _
                                                          tekiyoDate, _
                                                          kui.r.KoyouKbnID, _
                                                          kui.kr.KanriID, _
                                                          kui.kr.Kai, _
                                                          kui.kr.Tsuki, _
                                                          kui.r.KoumokuKbn, _
                                                          kui.r.KoumokuID, _
                                                          kui.r.TankaKbnID}, _
                                                          True)

                ' The formula values are written to the row just loaded.
                With loaded

                    ' These writes follow the accepted load, so the row stays Modified until the
                    ' AcceptChanges after the loop.
                    .Item("Value") = kui.kui("Value")
                    .Item("KakeKbn") = kui.kui("KakeKbn")
                    .Item("Hasu") = kui.kui("Hasu")

                End With

            End Sub)

        ' Commits every table in the dataset, not only the breakdown table, so afterwards RowState
        ' no longer marks the rows written here.
        calcUchiwake.AcceptChanges()

    End Sub

End Class
