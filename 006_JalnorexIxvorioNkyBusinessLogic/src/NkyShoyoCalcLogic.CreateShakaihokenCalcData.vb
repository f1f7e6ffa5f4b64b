' Builds the bonus social-insurance calculation data for one run. Each current-year bonus detail
' row that joins a calculation row on KanriID and is tagged as a bonus is copied as a second-half
' bonus row, rated for pension and health insurance, and turned into rows merged into one result.
' The rates for each row depend on a day and weekday taken from the employment-period master, or
' from the application date when that master has no row. So the employee rate-table lookup must
' run before either GetHokenRyouritsu call. An age flag on the calculation row can exclude a
' detail row entirely.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Common.Data.Shared

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "賞与社保テーブル設定処理"

    ''' <summary>
    ''' Returns a new CNkyShoyoShahoCalcData whose C_NkyShoyoShahoCalc table gathers the output of
    ''' every SetShakaihokenTable call, with changes accepted; when the join yields no pairs the
    ''' table stays empty.
    ''' </summary>
    Private Function CreateShakaihokenCalcData(ByVal tekiyoDate As String, ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable, _
                                               ByVal shainKanyuRirekiData As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiDataTable, ByVal koyoRyoritsuData As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuDataTable, _
                                               ByVal shainRyoritsuData As NkyShainRyoritsuData.M_NkyShainRyoritsuDataTable, ByVal shainHokenData As NkyShainHokenData.M_NkyShainHokenDataTable, _
                                               ByVal ryoritsuData As NkyRyoritsuData.M_NkyRyoritsuDataTable, ByVal shoyoKojoData As NkyShoyoKojoData.M_NkyShoyoKojoDataTable, _
                                               ByVal hokenData As NkyHokenData.M_NkyHokenDataTable, ByVal shoyoMeisaiTonenData As NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable, _
                                               ByVal shoyoMeisaiZennenData As NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable, ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable) As CNkyShoyoShahoCalcData

        Dim tableData As New CNkyShoyoShahoCalcData
        ' Built once and handed to every SetShakaihokenTable call, so all detail rows share one
        ' attribute table.
        Dim hokenAttributeTempTable As DataTable = CreateTempTableHokenShubetsuKomokuZokusei()

        '-----------------------------------------------------------------------------------------------
        ' 算出対象金（上期分・下期分）の一時テーブル作成
        '-----------------------------------------------------------------------------------------------
        Dim subHalfKohanShoyoData As DataTable
        Dim subHalfZenhanShoyoData As DataTable
        ' テーブルスキーマをコピー
        subHalfKohanShoyoData = shoyoMeisaiTonenData.Clone()
        ' Clone copies only the column schema, so these work tables start with no rows.
        subHalfZenhanShoyoData = shoyoMeisaiTonenData.Clone()
        subHalfKohanShoyoData.TableName = "subHalfKohanShoyoData"
        subHalfZenhanShoyoData.TableName = "subHalfZenhanShoyoData"
        '-----------------------------------------------------------------------------------------------
        ' 前年賞与計算対象金の一時テーブル作成
        '-----------------------------------------------------------------------------------------------
        Dim subZenNenShoyoData As DataTable
        ' テーブルスキーマをコピー
        subZenNenShoyoData = shoyoMeisaiZennenData.Clone()
        subZenNenShoyoData.TableName = "subZenNenShoyoData"
        '-----------------------------------------------------------------------------------------------
        ' 同月内賞与が存在する場合の算出対象金加算のため、一時テーブル作成
        '-----------------------------------------------------------------------------------------------
        ' 当月に支給される賞与について随時改定対象となるため、テーブル存在有無にかかわらず作成
        Dim subDogetsuShoyoData As DataTable
        subDogetsuShoyoData = New DataTable("subDogetsuShoyoData")
        subDogetsuShoyoData.Columns.AddRange(New DataColumn() _
                                            {New DataColumn("KanriID", Type.GetType("System.Int32")), _
                                             New DataColumn("RuikeiHoushu1", Type.GetType("System.Decimal")), _
                                             New DataColumn("RuikeiHoushu2", Type.GetType("System.Decimal"))})

        ' 厚生年金月額算出対象金を取得する
        For Each kohanShoyoRow As Data.NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In From calcRow In shoyoCalcData
                                                                                 Join meisaiRow In shoyoMeisaiTonenData
                                                                                  On calcRow.KanriID Equals meisaiRow.KanriID
                                                                                 Where meisaiRow.PrintIKTheme = C_IkuKbn.SHOYO
                                                                                 Select meisaiRow

            ' 賞与区分に関連する各計算結果を取得する
            Dim shoyoCalcRow As NkyShoyoCalcData.T_NkyShoyoCalcRow = CType(shoyoCalcData.Select("KanriID = " & kohanShoyoRow.KanriID)(0), NkyShoyoCalcData.T_NkyShoyoCalcRow)
            Dim shoyoKouinWork As Decimal '厚生年金分加算額
            Dim NenreiResult As Boolean   '年齢到達

            ' The join yields one iteration per matching calc/detail pair, so a KanriID repeated
            ' in shoyoCalcData processes the same detail row once per repeat, while shoyoCalcRow
            ' above always takes the first match. When the detail row's flag is false, the
            ' calculation row's AgeFlag decides whether processing continues; when it is true,
            ' processing always continues.
            If Not kohanShoyoRow.IsHoushuShuukeiTaishou Then

                ' 賞与計算マスタレコードの該当フィールド値を採用するパターン
                shoyoKouinWork = shoyoCalcRow.HoushuShuukeiTaishou
                ' ※年齢到達による処理続行可否判定
                NenreiResult = CType(shoyoCalcData.Select("KanriID = " & kohanShoyoRow.KanriID)(0), NkyShoyoCalcData.T_NkyShoyoCalcRow).AgeFlag
            Else

                ' 賞与明細テーブルレコードのフィールド値を採用するパターン
                shoyoKouinWork = kohanShoyoRow.HoushuShuukeiTaishou
                ' ※年齢到達による処理続行可否判定
                NenreiResult = True
            End If

            '------------------------------------------------------------------------
            ' 年齢到達による処理続行可否判定
            '------------------------------------------------------------------------
            If NenreiResult Then

                ' ReadOnlyプロパティの為新規作成
                Dim newkohanShoyoRow As Data.NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow = shoyoMeisaiTonenData.NewT_NkyShoyoMeisaiRow

                '------------------------------------------------------------------------
                ' 下期賞与の場合
                '------------------------------------------------------------------------
                With newkohanShoyoRow

                    ' ItemArray copies every column value by position, which fits because the new
                    ' row comes from the same table. The next two assignments then override only
                    ' the kind columns, marking the copy as a second-half bonus.
                    .ItemArray = kohanShoyoRow.ItemArray
                    .PrintIKTheme = C_IkuKbn.SHOYO
                    .PrintShoyoKbn = C_ShoyoKbn.SHIMOKI

                End With
                subHalfKohanShoyoData.ImportRow(newkohanShoyoRow)

                ' 社保計算データ設定処理にて格納する算出対象金のテーブル追加
                ' 通年賞与の場合
                If shoyoCalcRow.ShoyoTeate = C_ShoyoTeate.TSUUNEN Then
                    subZenNenShoyoData.ImportRow(newkohanShoyoRow)
                End If
                ' A fresh judgment set for each detail row keeps one row's pension and health
                ' results from mixing into the next.
                Dim NkyShoyoCalcHanteiData As CNkyShoyoCalcHanteiData = New CNkyShoyoCalcHanteiData
                ' Looked up by the source row's company and bonus kind. A missing master row
                ' leaves shoyoKojo as Nothing, and its fields are read below without a check, so
                ' the master must cover every company and bonus kind in the run.
                Dim shoyoKojo As NkyShoyoKojoData.M_NkyShoyoKojoRow = shoyoKojoData.FindByKaishaIDShoKbn(kohanShoyoRow.KaishaID, kohanShoyoRow.ShoyoKbnID)

                '------------------------------------------------------------------------
                '保険料設定処理(厚生年金)
                '------------------------------------------------------------------------
                Dim Koyoukiknkk As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow = koyoRyoritsuData.FindByKoyouNissuKaishaIDShoKbn(newkohanShoyoRow.KaishaID, newkohanShoyoRow.ShoyoKbnID)
                Dim Koyoukikn1Date As Date
                Dim Koyoukikn2Date As Date
                Dim Koyoukikn1Day As Integer
                Dim Koyoukikn2Day As Integer
                Dim Koyoukikn1Youbi As Integer
                Dim Koyoukikn2Youbi As Integer
                ' When the employment-period master has a row, the day and weekday come from its
                ' two period dates. DayOfWeek converts to 0 for Sunday through 6 for Saturday, so
                ' a period date on the 25th that falls on a Friday gives Day 25 and Youbi 5.
                If Not Koyoukiknkk Is Nothing Then
                    Koyoukikn1Date = DbConvert(Of Date)(Koyoukiknkk.Koyoukikn1)
                    Koyoukikn2Date = DbConvert(Of Date)(Koyoukiknkk.Koyoukikn2)
                    Koyoukikn1Day = Koyoukikn1Date.Day()
                    Koyoukikn2Day = Koyoukikn2Date.Day()
                    Koyoukikn1Youbi = Koyoukikn1Date.DayOfWeek()
                    Koyoukikn2Youbi = Koyoukikn2Date.DayOfWeek()
                Else
                    ' Without that master row, both periods fall back to the same application
                    ' date, parsed by CDate under the current culture, so tekiyoDate must be a
                    ' parseable date string.
                    Koyoukikn1Day = CDate(tekiyoDate).Day
                    Koyoukikn2Day = CDate(tekiyoDate).Day
                    Koyoukikn1Youbi = CDate(tekiyoDate).DayOfWeek
                    Koyoukikn2Youbi = CDate(tekiyoDate).DayOfWeek
                End If

                ' Both day and weekday pairs feed the employee rate lookup; its start and end
                ' parts are joined next into the one string that both rate lookups receive.
                Dim HokenHanteis = SearchShainHokenRyoritsuTekiyoubi(shainRyoritsuData, tekiyoDate, Koyoukikn1Day, Koyoukikn2Day, Koyoukikn1Youbi, Koyoukikn2Youbi)

                ' The & operator joins the two parts as text, so parts "1" and "0" give "10".
                Dim HokenHoryu As String = HokenHanteis._NkyShoyoKaishi & HokenHanteis._NkyShoyoShuryou

                ' HokenKbn1 of the deduction master selects the pension kind; the rate found is
                ' turned into judgment rows tagged as a bonus and merged into this row's judgment
                ' set.
                Dim getNenkinHokenResult = GetHokenRyouritsu(shoyoKojo.KaishaID, shoyoKojo.HokenKbn1, shainInfoData, shainHokenData, ryoritsuData, tekiyoDate, HokenHoryu)
                NkyShoyoCalcHanteiData.C_NkyShoyoCalcHantei.Merge(SetShoyoShahoCalcHanteiData(C_IkuKbn.SHOYO, shoyoKojo.KaishaID, shoyoKojo.HokenKbn1, getNenkinHokenResult, tekiyoDate))


                '------------------------------------------------------------------------
                '保険料設定処理(健康保険)
                '------------------------------------------------------------------------
                Dim getKenkouHokenResult = GetHokenRyouritsu(shoyoKojo.KaishaID, shoyoKojo.HokenKbn2, shainInfoData, shainHokenData, ryoritsuData, tekiyoDate, HokenHoryu)
                ' The same steps run with HokenKbn2 for health insurance, merging into the same
                ' judgment set, so it holds both kinds before the table is built.
                NkyShoyoCalcHanteiData.C_NkyShoyoCalcHantei.Merge(SetShoyoShahoCalcHanteiData(C_IkuKbn.SHOYO, shoyoKojo.KaishaID, shoyoKojo.HokenKbn2, getKenkouHokenResult, tekiyoDate))

                '------------------------------------------------------------------------
                'DBからの取得結果を社会保険料計算テーブル型データへ設定
                '------------------------------------------------------------------------
                tableData.C_NkyShoyoShahoCalc.Merge(SetShakaihokenTable(NkyShoyoCalcHanteiData, newkohanShoyoRow, hokenAttributeTempTable, shainInfoData.FindByCompanyIDEmployeeID(newkohanShoyoRow.CompanyID, newkohanShoyoRow.EmployeeID), shainHokenData, shoyoKojoData))

            End If
        Next

        ' Marks every merged row Unchanged, so the caller receives the table with no pending Added
        ' state.
        tableData.C_NkyShoyoShahoCalc.AcceptChanges()
        subHalfKohanShoyoData = Nothing
        subHalfZenhanShoyoData = Nothing
        subDogetsuShoyoData = Nothing

        ' Assigning to the function name sets the return value.
        CreateShakaihokenCalcData = tableData

    End Function
#End Region


End Class
