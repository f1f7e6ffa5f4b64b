' Adds unit-price rows to the pay unit-price table, taking each price from an employee unit-price
' row that matches a pay-calculation row's employee, ShozokuCode and KintaiYM. Two lookup lists of
' (TankaKoumokuCode, TankaKahenCate) pairs are built first: pairs that qualify through formula and
' breakdown rows, and pairs already in the target table. The main query joins pay rows,
' C_NkyKyuyoCalcHantei rows, open unit-price rows and employee unit-price rows, and keeps only
' qualifying pairs not yet present. The matches are numbered per item code, appended and
' committed.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoTankaData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoTankaData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKeisanShikiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKeisanUchiwakeData
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Partial Public Class NkyKyuyoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase


#Region "給与計算単価取得"

    ''' <summary>
    ''' 給与計算単価をテーブルに追加
    ''' </summary>
    ''' <param name="kyuyoCalcTankaData">給与計算単価テーブル</param>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="kyuyoCalcData">給与計算データテーブル</param>
    ''' <param name="kakotsukiData">過去月データテーブル</param>
    ''' <param name="kyuyoTankaData">給与単価取得</param>
    ''' <param name="shainKyuyoTankaData">社員給与単価取得</param>
    Private Sub AddKyuyoCalcTanka( _
        ByVal kyuyoCalcTankaData As Nky.Data.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable, _
        ByVal tekiyoDate As String, _
        ByVal kyuyoCalcData As T_NkyKyuyoMeisaiDataTable, _
        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
        ByVal kyuyoTankaData As M_NkyKyuyoTankaDataTable, _
        ByVal shainKyuyoTankaData As Nky.Data.NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaDataTable, _
        ByVal kyuyoKeisanShikiData As Nky.Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
        ByVal kyuyoKeisanUchiwakeData As Nky.Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeDataTable)

        '単価リストを作成(単価項目コードでグループ化)
        Dim tankaTable = kyuyoCalcTankaData
        ' Keeps unit-price rows with EndYMD "99991231" that have a formula row whose
        ' KeisanHoushiki is not TeigakuGendogaku, and a breakdown row with both codes set whose
        ' KariKoumokuCode and KashiKoumokuCode equal the row's KyuyoTankaKariKoumokuCode and
        ' KyuyoTankaKashiKoumokuCode. The From after each Group Join flattens it into an inner
        ' join, so a row lacking either match yields no pair. Distinct and the later Contains work
        ' because KeyValuePair compares by value.
        Dim tankaKahens = (From tanka As Nky.Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow _
                                In kyuyoTankaData _
                           Let tankaKoumokuCode = CStr(tanka.TankaKoumokuCode) _
                           Let tankaKahenCate = CInt(tanka.TankaKahenCate) _
                           Group Join shiki As DataRow In kyuyoKeisanShikiData.AsEnumerable() _
                                    .Where(Function(shikiRow) shikiRow.Item("KeisanHoushiki") <> Query.KyuyoKeisanHoushiki.TeigakuGendogaku) _
                               On tankaKoumokuCode Equals shiki.Item("TankaKoumokuCode").ToString _
                               And tankaKahenCate Equals CInt(shiki.Item("TankaKahenCate")) _
                               Into calcShikis = Group _
                           From calcShiki In calcShikis _
                           Group Join uchi As DataRow In kyuyoKeisanUchiwakeData.AsEnumerable() _
                                    .Where(Function(uchiRow) Not IsDBNull(uchiRow.Item("KariKoumokuCode")) _
                                                   AndAlso Not IsDBNull(uchiRow.Item("KashiKoumokuCode"))) _
                               On tankaKoumokuCode Equals uchi.Item("TankaKoumokuCode").ToString _
                               And CInt(tanka.KyuyoTankaKariKoumokuCode) Equals CInt(uchi.Item("KariKoumokuCode")) _
                               Into uchiwakes = Group _
                           From uchiwake In uchiwakes _
                           Where tanka.EndYMD = "99991231" _
                            AndAlso CInt(tanka.KyuyoTankaKashiKoumokuCode) = CInt(uchiwake.Item("KashiKoumokuCode")) _
                           Order By tankaKoumokuCode _
                           Select New KeyValuePair(Of String, Integer)(tankaKoumokuCode, tankaKahenCate) _
                           Distinct).ToList()

        ' ToList runs this before any row is added, so rows appended in this call do not affect
        ' the exclusion test.
        Dim tankaKoumokus = (From tanka As DataRow In tankaTable _
                           Let tankaKoumokuCode = tanka.Item("TankaKoumokuCode").ToString _
                           Let tankaKahenCate = CInt(tanka.Item("TankaKahenCate")) _
                           Order By tankaKoumokuCode _
                           Select New KeyValuePair(Of String, Integer)(tankaKoumokuCode, tankaKahenCate) _
                           Distinct).ToList()

        ' Running count per TankaKoumokuCode, shared across all employees in this call; it fills
        ' the sequence column of each new row.
        Dim mySeq As New Dictionary(Of Integer, Integer)

        '給与計算データの項目でループ
        Dim kyuyoList = (From calc As T_NkyKyuyoMeisaiRow In kyuyoCalcData _
                        Let shainNo = calc.ShainNo _
                        Let kyuyoKeisanKubunNo = calc.KyuyoKeisanKubunNo _
                        Let kyuyoKeisanKaisuNo = calc.KyuyoKeisanKaisuNo _
                        Let kyuyoYM = calc.KyuyoYM _
                        Let shozokuCode = calc.ShozokuCode _
                        Join kakotsuki As C_NkyKyuyoCalcHanteiRow In kakotsukiData.Where( _
                                Function(hantei) Not hantei.IsShainNoNull _
                                    AndAlso Not hantei.IsKyuyoKeisanKubunNoNull _
                                    AndAlso Not hantei.IsKyuyoKeisanKaisuNoNull _
                                    AndAlso Not hantei.IsTaishoYMNull) _
                            On shainNo Equals kakotsuki.ShainNo _
                            And kyuyoKeisanKubunNo Equals kakotsuki.KyuyoKeisanKubunNo _
                            And kyuyoKeisanKaisuNo Equals kakotsuki.KyuyoKeisanKaisuNo _
                        Join tanka As M_NkyKyuyoTankaRow In kyuyoTankaData.Where( _
                                Function(tankaRow) tankaRow.EndYMD = "99991231") _
                            On shainNo Equals tanka.ShainNo _
                        Join shainTanka As DataRow In shainKyuyoTankaData.AsEnumerable().Where( _
                                Function(shainRow) Not IsDBNull(shainRow.Item("TankaCate2")) _
                                    AndAlso Not IsDBNull(shainRow.Item("TankaCate3")) _
                                    AndAlso Not IsDBNull(shainRow.Item("TankaCate4"))) _
                            On shainNo Equals CInt(shainTanka.Item("ShainNo")) _
                            And CInt(kakotsuki.KintaiYM.Substring(0, 4)) Equals CInt(shainTanka.Item("TankaCate3")) _
                            And CInt(kakotsuki.KintaiYM.Substring(4, 2)) Equals CInt(shainTanka.Item("TankaCate4")) _
                            And CStr(tanka.TankaKoumokuCode) Equals shainTanka.Item("TankaKoumokuCode").ToString _
                            And shozokuCode Equals CInt(shainTanka.Item("TankaCate2")) _
                        Where kakotsuki.TaishoYM = kyuyoYM _
                            AndAlso tankaKahens.Contains(New KeyValuePair(Of String, Integer)(CStr(tanka.TankaKoumokuCode), CInt(tanka.TankaKahenCate))) _
                            AndAlso Not tankaKoumokus.Contains(New KeyValuePair(Of String, Integer)(CStr(tanka.TankaKoumokuCode), CInt(tanka.TankaKahenCate))))

        ' The query kyuyoList is deferred, so its joins run here when ToList enumerates it.
        ' KintaiYM's first four characters are compared as an integer with TankaCate3, and its
        ' fifth and sixth with TankaCate4, so a month stored as "04" matches 4. Only rows whose
        ' TaishoYM equals KyuyoYM are kept.
        Dim drs As List(Of Object()) = kyuyoList.Select( _
            Function(row)
                ' The counter changes inside the lambda, so numbering follows enumeration order.
                ' Three matched rows with the same item code get 1, 2 and 3, whatever employees
                ' they belong to.
                If Not mySeq.ContainsKey(row.tanka.TankaKoumokuCode) Then
                    mySeq(row.tanka.TankaKoumokuCode) = 1
                Else
                    mySeq(row.tanka.TankaKoumokuCode) = mySeq(row.tanka.TankaKoumokuCode) + 1
                End If
                ' Rows.Add assigns these values by position, so their order must stay in step with
                ' the target table's column order. The price comes from the employee unit-price
                ' row, not the unit-price master.
                Return New Object() {row.calc.ShainNo, _
                                     row.calc.KyuyoKeisanKubunNo, _
                                     row.calc.KyuyoKeisanKaisuNo, _
                                     row.calc.KyuyoYM, _
                                     row.tanka.TankaKoumokuCode, _
                                     mySeq(row.tanka.TankaKoumokuCode), _
                                     row.tanka.TankaKahenCate, _
                                     row.shainTanka.Item("Tanka"), _
                                     tekiyoDate}
            End Function).ToList()
        ' Each array is passed as the value list of Rows.Add, giving one row per match. An empty
        ' result adds nothing.
        drs.ForEach(Sub(x) tankaTable.Rows.Add(x))
        ' Sets the new rows' RowState from Added to Unchanged, so a later DataAdapter update would
        ' not insert them.
        tankaTable.AcceptChanges()

    End Sub

#End Region


End Class
