' Holds the filter functions and row builders that query code over salary detail data passes
' around as delegates, with each class carrying what its tests need in public fields. The fields
' Owner, TekiyoDate and the item lists must be set before any method runs, or the calls fail on
' Nothing. Owner supplies IsTekiyoRange, IsMatchKomokuKubunKomokuID and GetNewKomokuLayoutID. The
' unit-price, payment and deduction classes share one shape: period tests, a target-item filter,
' an exclusion filter, then Create…Values builds an ordered object array and Add…Row appends such
' an array to that class's typed table.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Runtime.CompilerServices

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

    Partial Friend Class dc

        ''' <summary>
        ''' Pairs the value in eir with the dc instance in eis so that eit can serve as a predicate
        ''' over key/value pairs; both fields must be assigned before eit is called.
        ''' </summary>
        Friend Class de
            Public eir As db(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, Integer, Integer, Integer, String, Integer, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, _
                                DataRow)

            Public eis As dc
            ''' <summary>
            ''' True when eis.eif's IsMatchKomokuKubunKomokuID accepts kv2 against eir.kyuyoKintai;
            ''' the pair has a String key and an Integer value, and eit adds no test of its own.
            ''' </summary>
            Public Function eit(ByVal kv2 As KeyValuePair(Of String, Integer)) As Boolean
                Return Me.eis.eif.IsMatchKomokuKubunKomokuID(kv2, Me.eir.kyuyoKintai)
            End Function
        End Class

    End Class

    ''' <summary>
    ''' Carries the period date and owning logic so that its two row tests can be passed as
    ''' predicates; TekiyoDate and Owner must both be set first.
    ''' </summary>
    Friend Class Zangyo45Closure
        Public TekiyoDate As String
        Public Owner As NkyKyuyoCalcLogic

        ''' <summary>
        ''' True only when Owner.IsTekiyoRange accepts the row for TekiyoDate; no column of the row
        ''' is checked here.
        ''' </summary>
        Public Function IsTekiyo(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        ''' <summary>
        ''' The name comparison runs first, so IsTekiyoRange is reached only for "45超残業" rows.
        ''' Equals is called on the literal, so a Nothing from NStr yields False rather than an
        ''' exception.
        ''' </summary>
        Public Function Is45ChoZangyo(ByVal r As DataRow) As Boolean
            Return ("45超残業".Equals(NStr(r("KoumokuZokuseiName"))) _
                        AndAlso Owner.IsTekiyoRange(TekiyoDate, r))
        End Function

    End Class

    ''' <summary>
    ''' Holds the state for building unit-price detail rows. TaishoKoumokuList selects items,
    ''' JogaiKoumokuList removes items, NewKomokuLayoutIDs feeds the layout lookup, and
    ''' MeisaiTankaTable receives the finished rows.
    ''' </summary>
    Friend Class MeisaiTankaClosure
        Public JogaiKoumokuList As List(Of KeyValuePair(Of String, Integer))

        Public NewKomokuLayoutIDs As Dictionary(Of Integer, Integer)
        Public MeisaiTankaTable As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable

        Public TaishoKoumokuList As List(Of KeyValuePair(Of String, Integer))


        Public TekiyoDate As String
        Public Owner As NkyKyuyoCalcLogic


#Region " 給与明細単価 "
        ''' <summary>
        ''' Same test as ekr and eku: True exactly when Owner.IsTekiyoRange accepts the row for
        ''' TekiyoDate.
        ''' </summary>
        Public Function ekq(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        Public Function ekr(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        ''' <summary>
        ''' Needs both conditions: the kyuyoTanka row falls in the period, and at least one of shiki
        ''' or uchiwake is not Nothing. For example, an in-period row with shiki Nothing and
        ''' uchiwake set passes, while an in-period row with both Nothing is dropped.
        ''' </summary>
        Public Function IsTekiyoWithShikiOrUchiwake(ByVal g As dj(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow, String, Integer, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow)) As Boolean
            Return ((Me.Owner.IsTekiyoRange(TekiyoDate, g.kyuyoTanka)) _
                        AndAlso (g.shiki IsNot Nothing _
                                OrElse g.uchiwake IsNot Nothing))
        End Function

        ''' <summary>
        ''' The "2" test runs first, so TaishoKoumokuList is only scanned for KoumokuKbn "2" rows.
        ''' If TaishoKoumokuList is empty, no row passes.
        ''' </summary>
        Public Function IsTaishoTanka(ByVal r As NkyKyuyoTankaData.M_NkyKyuyoTankaRow) As Boolean
            Return (("2" = NStr(r("KoumokuKbn"))) _
                       AndAlso (Me.Owner.IsTekiyoRange(TekiyoDate, r)) _
                       AndAlso (TaishoKoumokuList.Any(Function(kv1) Me.Owner.IsMatchKomokuKubunKomokuID(kv1, r))))
        End Function

        Public Function eku(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        ''' <summary>
        ''' Keeps a row only when its item matches no pair in JogaiKoumokuList. If JogaiKoumokuList
        ''' is empty, every row passes.
        ''' </summary>
        Public Function IsNotJogaiKoumoku(ByVal g As dn(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, Integer, Integer, Integer, String, Integer, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, NkyKyuyoTankaData.M_NkyKyuyoTankaRow, DataRow)) As Boolean
            Return Not (JogaiKoumokuList.Any(Function(kv2) Me.Owner.IsMatchKomokuKubunKomokuID(kv2, g.kyuyoTanka)))
        End Function

        ''' <summary>
        ''' Rows.Add fills columns by position, so these 22 values must stay in the column order of
        ''' the T_NkyKyuyoMeisaiTanka table. Adding or moving a column means editing this array to
        ''' match. The layout ID is looked up in NewKomokuLayoutIDs by the row's KoyouKbnID.
        ''' </summary>
        Public Function CreateMeisaiTankaValues(ByVal g As dn(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, Integer, Integer, Integer, String, Integer, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, NkyKyuyoTankaData.M_NkyKyuyoTankaRow, DataRow)) As Object()
            ' KoyouKbnID is read twice: raw for its own column, and through NInt for the layout
            ' lookup. Item attributes come from kyuyoTanka except KoumokuKeisanKbn, which comes
            ' from shainKyuyoTanka. Both audit columns copy the calc row's values instead of
            ' taking the current user or time.
            Return {g.colJimushoID, _
                        g.colNaibuID, _
                        g.colTsuki, _
                        g.colKai, _
                        g.colKanriID, _
                        g.kyuyoCalc("KoyouKbnID"), _
                        Me.Owner.GetNewKomokuLayoutID(NewKomokuLayoutIDs, NInt(g.kyuyoCalc("KoyouKbnID"))), _
                        g.kyuyoTanka("KoumokuKbn"), _
                        g.kyuyoTanka("KoumokuID"), _
                        g.kyuyoTanka("KoumokuName"), _
                        0, _
                        0, _
                        g.kyuyoTanka("KoumokuZokuseiCode"), _
                        g.shainKyuyoTanka("KoumokuKeisanKbn"), _
                        DBNull.Value, _
                        g.kyuyoTanka("TankaHasuShoriTanni"), _
                        g.kyuyoTanka("TankaHasuShoriKbn"), _
                        "0", _
                        g.kyuyoTanka("Hikazei"), _
                        DBNull.Value, _
                        g.kyuyoCalc("LastUpdateUserID"), _
                        g.kyuyoCalc("LastUpdateTime")}

        End Function

        ''' <summary>
        ''' The row is added straight to MeisaiTankaTable. Rows.Add throws if the array has more
        ''' values than the table has columns, or if a value breaks a column's type or constraint.
        ''' </summary>
        Public Sub AddMeisaiTankaRow(ByVal o As Object())
            MeisaiTankaTable.Rows.Add(o)
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Payment counterpart of MeisaiTankaClosure, with the same fields and the same order of use,
    ''' working on payment item rows and filling MeisaiShikyuTable.
    ''' </summary>
    Friend Class MeisaiShikyuClosure
        Public JogaiKoumokuList As List(Of KeyValuePair(Of String, Integer))

        Public NewKomokuLayoutIDs As Dictionary(Of Integer, Integer)
        Public MeisaiShikyuTable As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable

        Public TaishoKoumokuList As List(Of KeyValuePair(Of String, Integer))


        Public TekiyoDate As String
        Public Owner As NkyKyuyoCalcLogic


#Region " 給与明細支給 "
        ''' <summary>
        ''' Same test as eml and emo: only Owner.IsTekiyoRange on the row for TekiyoDate.
        ''' </summary>
        Public Function emk(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        Public Function eml(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        ''' <summary>
        ''' Same rule as the unit-price version, applied to g.kyuyoShikyu: the row must be in the
        ''' period, and shiki or uchiwake must be present.
        ''' </summary>
        Public Function IsTekiyoWithShikiOrUchiwake(ByVal g As dw(Of DataRow, String, Integer, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow)) As Boolean
            Return ((Me.Owner.IsTekiyoRange(TekiyoDate, g.kyuyoShikyu)) _
                        AndAlso (g.shiki IsNot Nothing _
                                OrElse g.uchiwake IsNot Nothing))
        End Function

        ''' <summary>
        ''' The "3" test runs first, so TaishoKoumokuList is only scanned for KoumokuKbn "3" rows.
        ''' If TaishoKoumokuList is empty, no row passes.
        ''' </summary>
        Public Function IsTaishoShikyu(ByVal r As DataRow) As Boolean
            Return (("3" = NStr(r("KoumokuKbn"))) _
                        AndAlso (Me.Owner.IsTekiyoRange(TekiyoDate, r)) _
                        AndAlso (TaishoKoumokuList.Any(Function(kv1) Me.Owner.IsMatchKomokuKubunKomokuID(kv1, r))))
        End Function

        Public Function emo(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        ''' <summary>
        ''' Keeps a row only when its item matches no pair in JogaiKoumokuList. If JogaiKoumokuList
        ''' is empty, every row passes.
        ''' </summary>
        Public Function IsNotJogaiKoumoku(ByVal g As ea(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, Integer, Integer, Integer, String, Integer, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, DataRow, DataRow)) As Boolean
            ' JogaiKoumokuList is tested against g.kyuyoShikyu, so the excluded items are matched
            ' on the payment item row and not on the calc row.
            Return Not (JogaiKoumokuList.Any(Function(kv2) Me.Owner.IsMatchKomokuKubunKomokuID(kv2, g.kyuyoShikyu)))
        End Function

        ''' <summary>
        ''' Returns 24 values, assigned by position when AddMeisaiShikyuRow calls Rows.Add. The
        ''' first 15 follow the unit-price array: keys, employment class, layout ID, item fields,
        ''' two zeros, attribute code, calc kind and a null. After that come ShikyuHasuShori,
        ''' TitlePrintKbn, two zeros, ChinginShukeiKbn, HoushuShukeiKbn, a null and the two audit
        ''' values.
        ''' </summary>
        Public Function CreateMeisaiShikyuValues(ByVal g As ea(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, Integer, Integer, Integer, String, Integer, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, DataRow, DataRow)) As Object()
            Return {g.colJimushoID, _
                        g.colNaibuID, _
                        g.colTsuki, _
                        g.colKai, _
                        g.colKanriID, _
                        g.kyuyoCalc("KoyouKbnID"), _
                        Me.Owner.GetNewKomokuLayoutID(NewKomokuLayoutIDs, NInt(g.kyuyoCalc("KoyouKbnID"))), _
                        g.kyuyoShikyu("KoumokuKbn"), _
                        g.kyuyoShikyu("KoumokuID"), _
                        g.kyuyoShikyu("KoumokuName"), _
                        0, _
                        0, _
                        g.kyuyoShikyu("KoumokuZokuseiCode"), _
                        g.shainKyuyoShikyu("KoumokuKeisanKbn"), _
                        DBNull.Value, _
                        g.kyuyoShikyu("ShikyuHasuShori"), _
                        g.kyuyoShikyu("TitlePrintKbn"), _
                        0, _
                        0, _
                        g.kyuyoShikyu("ChinginShukeiKbn"), _
                        g.kyuyoShikyu("HoushuShukeiKbn"), _
                        DBNull.Value, _
                        g.kyuyoCalc("LastUpdateUserID"), _
                        g.kyuyoCalc("LastUpdateTime")}
        End Function

        ''' <summary>
        ''' The row is added straight to MeisaiShikyuTable, with the same Rows.Add rules on value
        ''' count, type and constraints.
        ''' </summary>
        Public Sub AddMeisaiShikyuRow(ByVal o As Object())
            MeisaiShikyuTable.Rows.Add(o)
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Deduction counterpart of the unit-price and payment closures; its rows go to
    ''' MeisaiKojoTable.
    ''' </summary>
    Friend Class MeisaiKojoClosure
        Public JogaiKoumokuList As List(Of KeyValuePair(Of String, Integer))

        Public NewKomokuLayoutIDs As Dictionary(Of Integer, Integer)
        Public MeisaiKojoTable As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable

        Public TaishoKoumokuList As List(Of KeyValuePair(Of String, Integer))


        Public TekiyoDate As String
        Public Owner As NkyKyuyoCalcLogic

#Region " 給与明細控除 "
        ''' <summary>
        ''' Same test as eof and eoi: only Owner.IsTekiyoRange on the row for TekiyoDate.
        ''' </summary>
        Public Function eoe(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        Public Function eof(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        ''' <summary>
        ''' The deduction row g.kyuyoKojo must be in the period, and shiki or uchiwake must be
        ''' present; a row with neither is dropped.
        ''' </summary>
        Public Function IsTekiyoWithShikiOrUchiwake(ByVal g As ef(Of DataRow, String, Integer, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow)) As Boolean
            Return ((Me.Owner.IsTekiyoRange(TekiyoDate, g.kyuyoKojo)) _
                    AndAlso (g.shiki IsNot Nothing _
                            OrElse g.uchiwake IsNot Nothing))
        End Function

        ''' <summary>
        ''' Unlike the unit-price and payment filters, this one has no KoumokuKbn test. A row needs
        ''' to be in the period and match a pair in TaishoKoumokuList, so an empty TaishoKoumokuList
        ''' lets nothing through.
        ''' </summary>
        Public Function IsTaishoKojo(ByVal r As DataRow) As Boolean
            Return ((Me.Owner.IsTekiyoRange(TekiyoDate, r)) _
                    AndAlso (TaishoKoumokuList.Any(Function(kv1) Me.Owner.IsMatchKomokuKubunKomokuID(kv1, r))))
        End Function

        Public Function eoi(ByVal r As DataRow) As Boolean
            Return Me.Owner.IsTekiyoRange(TekiyoDate, r)
        End Function

        ''' <summary>
        ''' Keeps a row only when its item matches no pair in JogaiKoumokuList. If JogaiKoumokuList
        ''' is empty, every row passes.
        ''' </summary>
        Public Function IsNotJogaiKoumoku(ByVal g As ej(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, Integer, Integer, Integer, String, Integer, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, DataRow, DataRow)) As Boolean
            ' Matches the excluded pairs against g.kyuyoKojo, the deduction item row.
            Return Not (JogaiKoumokuList.Any(Function(kv2) Me.Owner.IsMatchKomokuKubunKomokuID(kv2, g.kyuyoKojo)))
        End Function

        ''' <summary>
        ''' Returns 20 values, in the column order of the deduction table. The first 15 match the
        ''' other two arrays. Then come KojoHasuShori, TitlePrintKbn, a null and the two audit
        ''' values from the calc row, with none of the extra zero or aggregation columns that the
        ''' payment array has.
        ''' </summary>
        Public Function CreateMeisaiKojoValues(ByVal g As ej(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, Integer, Integer, Integer, String, Integer, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, DataRow, DataRow)) As Object()
            Return {g.colJimushoID, _
                        g.colNaibuID, _
                        g.colTsuki, _
                        g.colKai, _
                        g.colKanriID, _
                        g.kyuyoCalc("KoyouKbnID"), _
                        Me.Owner.GetNewKomokuLayoutID(NewKomokuLayoutIDs, NInt(g.kyuyoCalc("KoyouKbnID"))), _
                        g.kyuyoKojo("KoumokuKbn"), _
                        g.kyuyoKojo("KoumokuID"), _
                        g.kyuyoKojo("KoumokuName"), _
                        0, _
                        0, _
                        g.kyuyoKojo("KoumokuZokuseiCode"), _
                        g.shainKyuyoKojo("KoumokuKeisanKbn"), _
                        DBNull.Value, _
                        g.kyuyoKojo("KojoHasuShori"), _
                        g.kyuyoKojo("TitlePrintKbn"), _
                        DBNull.Value, _
                        g.kyuyoCalc("LastUpdateUserID"), _
                        g.kyuyoCalc("LastUpdateTime")}
        End Function

        ''' <summary>
        ''' The row is added straight to MeisaiKojoTable, with the same Rows.Add rules on value
        ''' count, type and constraints.
        ''' </summary>
        Public Sub AddMeisaiKojoRow(ByVal o As Object())
            MeisaiKojoTable.Rows.Add(o)
        End Sub
#End Region
    End Class

    Partial Friend Class ShainTsukinTeikiClosure

        Public epe As String
        Public epf As String

        Public MeisaiKintaiTable As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable
        Public MeisaiShikyuTable As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable
        Public ShainInfoTable As NkyShainInfoData.M_NkyShainInfoDataTable
        Public ShainTsukinTeikiTable As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiDataTable

        Public TekiyoDate As String
        Public WorkTable As DataTable
        Public TsukinKbnTable As NkyTsukinKbnData.M_NkyTsukinKbnDataTable


        ''' <summary>
        ''' Needed by IsTekiyoTeikiShikyu for the period test; if it is not set, that call fails on
        ''' Nothing.
        ''' </summary>
        Public Owner As NkyKyuyoCalcLogic

#Region " 社員通勤定期 支給区分 "

        ''' <summary>
        ''' Field(Of String) returns Nothing for a DBNull cell, and "1" = Nothing is False in Visual
        ''' Basic, so an empty TeikiShikyuKbn is rejected. The period check runs only when the value
        ''' is "1". Field throws if the column's data is not a String.
        ''' </summary>
        Public Function IsTekiyoTeikiShikyu(ByVal g As eo(Of NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow, Integer, Integer, Decimal)) As Boolean
            With g.r
                Return ("1" = .Field(Of String)("TeikiShikyuKbn")) _
                    AndAlso (Me.Owner.IsTekiyoRange(TekiyoDate, g.r))
            End With
        End Function


        ''' <summary>
        ''' The array must follow WorkTable's column order, because Rows.Add assigns values by
        ''' position.
        ''' </summary>
        Public Sub AddRowToWorkTable(ByVal o As Object())
            WorkTable.Rows.Add(o)
        End Sub

#End Region

    End Class


End Class
