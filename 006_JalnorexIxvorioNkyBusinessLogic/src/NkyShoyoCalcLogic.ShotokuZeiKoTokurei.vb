' Adds the taxable income-tax amounts of calculation rows into the KingakuKei totals of matching
' tax-calculation rows. A first query stages, in a temporary table, the ShotokuZeiKoGaku of each
' calculation row that has an unfinished tax row (Jokyo False) and a special-calculation row under
' the same management ID. A second query reaches tax rows through deduction and judgment rows and
' adds the staged amounts to them, rounding up. The staging table must be filled before the second
' query runs, since that query reads it.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 所得税課税対象額の計算が必要なデータの課税対象額を更新
    ''' </summary>
    Private Sub UpdateShotokuZeiKo(ByVal shoyoCalcKojoData As NkyShoyoCalcKojoData.T_NkyShoyoCalcKojoDataTable, _
                               ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable, _
                               ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                               ByVal shoyoZeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable, _
                               ByVal densankiTokureiCalcData As CNkyShoyoDensankiTokureiCalcData.C_NkyShoyoDensankiTokureiCalcDataTable)


        ' Staging table keyed by month, round and management ID, holding the amount to add for
        ' each key.
        Dim dtSub As New DataTable("Sub")
        With dtSub

            .Columns.AddRange(New DataColumn() {New System.Data.DataColumn("Tsuki", _
                                                                          GetType(Integer)), _
                               New System.Data.DataColumn("Kai", _
                                            GetType(Integer)), _
                               New System.Data.DataColumn("KanriID", _
                                            GetType(Integer)), _
                               New System.Data.DataColumn("Zeigaku", _
                                        GetType(Decimal))})


        End With


        ' Inner joins only, so a calculation row with no unfinished tax row or no
        ' special-calculation row stages nothing; several matches stage several rows.
        Call (From calcData In shoyoCalcData _
              Join zeiCalc In (From zData In shoyoZeiCalcData _
                               Where zData.Jokyo = False) _
                  On calcData.KanriID Equals zeiCalc.KOUMOKU_KANRI_ID _
              Join zeiData In densankiTokureiCalcData _
                  On calcData.KanriID Equals zeiData.KanriID _
              Select calcData, zeiCalc, zeiData).ToList _
.ForEach(Sub(val)
             Dim dr As DataRow = dtSub.NewRow
             dr(0) = val.calcData.Tsuki
             ' Kai comes from the tax row, because the calculation row supplies only month and ID.
             dr(1) = val.zeiCalc.Kai
             dr(2) = val.calcData.KanriID
             dr(3) = val.calcData.ShotokuZeiKoGaku
             dtSub.Rows.Add(dr)
         End Sub)

        ' Only judgment rows whose Kai equals its type's default take part, so only deduction and
        ' tax rows with that same Kai can match.
        Call (From tantouData In CType(shoyoCalcKojoData, DataTable).AsEnumerable _
              Join kakotsuki In (From _kakotsuki In kakotsukiData _
                                 Where _kakotsuki.Kai = Nothing) _
                  On tantouData.Field(Of Integer)("Tsuki") Equals kakotsuki.Tsuki _
                  And tantouData.Field(Of Integer)("KanriID") Equals kakotsuki.KOUMOKU_KANRI_ID _
                  And tantouData.Field(Of Integer)("Kai") Equals kakotsuki.Kai _
              Join zeiData In (From _zeiData In shoyoZeiCalcData _
                               Where _zeiData.Jokyo = False) _
                  On kakotsuki.Tsuki Equals zeiData.Tsuki _
                  And kakotsuki.KOUMOKU_KANRI_ID Equals zeiData.KOUMOKU_KANRI_ID _
                  And kakotsuki.Kai Equals zeiData.Kai _
              Group Join subData In dtSub.AsEnumerable _
                  On zeiData.Tsuki Equals subData.Field(Of Integer)("Tsuki") _
                  And zeiData.KOUMOKU_KANRI_ID Equals subData.Field(Of Integer)("KanriID") _
                  And zeiData.Kai Equals subData.Field(Of Integer)("Kai") _
                  Into joinJoin2 = Group _
              From dtRow In joinJoin2.DefaultIfEmpty _
              Where dtRow IsNot Nothing).ToList _
.ForEach(Sub(val)
             If val.joinJoin2.Any Then
                 ' One addition per matching staged row, rounded up to a whole number: 1000.4 plus
                 ' 250 gives 1250.4, stored as 1251.
                 val.zeiData.KingakuKei = Decimal.Ceiling(val.zeiData.KingakuKei + _
                                                          val.dtRow.Field(Of Decimal)("Zeigaku"))
             End If
         End Sub)
        ' Marks the deduction table's rows as unchanged.
        shoyoCalcKojoData.AcceptChanges()

    End Sub
End Class
