' Fills BindingKinngaku on the densankiTokureiCalcData rows in place. A KanriID-to-MinGyoID lookup
' table is built first from zeiCalcData rows that match a gensenTokurei1Data row for the
' applicable month. Each calculation row is then matched through that table and written back. The
' table must be filled before the second query runs, because that query keeps only rows found in
' it.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoZeiCalcData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoDensankiTokureiCalcData
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyShoyoCalcLogic
  Inherits BusinessLogicBase


#Region "電算機自動計算（特例１）"

  ''' <summary>
  ''' The first six characters of tekiyoDate are read as an integer month key, e.g. "20240415" gives
  ''' 202404. Non-numeric leading characters make CInt throw.
  ''' </summary>
  Private Sub UpdateTokureiKeisan1(ByVal densankiTokureiCalcData As C_NkyShoyoDensankiTokureiCalcDataTable, _
                                   ByVal tekiyoDate As String, _
                                   ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable, _
                                   ByVal zeiCalcData As C_NkyShoyoZeiCalcDataTable, _
                                   ByVal gensenTokurei1Data As NkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1DataTable)


    'バインド用テーブル
    Dim subMinGyoIDData As New DataTable("subMinGyoIDData")
    With subMinGyoIDData.Columns
      .AddRange(New DataColumn() {New DataColumn("KanriID", GetType(Integer)), _
                                  New DataColumn("MinGyoID", GetType(Integer))})
    End With

    ' Rows with a null MinGyoID are skipped. When one KanriID has several matching rows, the first
    ' in zeiCalcData order wins, so each KanriID appears at most once in the lookup table.
    Call (From zeiLinq In zeiCalcData
          Join tokurei In gensenTokurei1Data.AsEnumerable _
                          .Where(Function(x) x.Field(Of Integer)("TekiyoCBID") = CInt(Mid(tekiyoDate, 1, 6)))
          On zeiLinq.MinGyoID Equals tokurei.Field(Of Integer)("MinGyoID")
          Where Not zeiLinq.IsMinGyoIDNull()
          Group By zeiLinq.KanriID Into Group
          Select New With {.kanriID = CType(KanriID, Integer), _
                           .minGyoID = CType(Group.First().zeiLinq.MinGyoID, Integer)}
    ).ToList.ForEach(Sub(mingyoID)
                         subMinGyoIDData.Rows.Add(New Object() {mingyoID.kanriID, mingyoID.minGyoID})
                     End Sub)
    subMinGyoIDData.AcceptChanges()


    '端数処理を行う
    Call (From dKeisan1Linq In densankiTokureiCalcData
          Join hantei In kakotsukiData.AsEnumerable _
                         .Where(Function(x) x.KihonDateMonth >= CType(Mid(tekiyoDate, 1, 6), Integer))
          On dKeisan1Linq.KanriID Equals hantei.KanriID And
             dKeisan1Linq.KihonDateMonth Equals hantei.KihonDateMonth
          Group Join mingyo In subMinGyoIDData.AsEnumerable
          On dKeisan1Linq.KanriID Equals mingyo.Field(Of Integer)("KanriID") Into gMingyoID = Group
          From mingyoID In gMingyoID
          Group Join kyuyoGensen In gensenTokurei1Data.AsEnumerable _
                                    .Where(Function(x) x.Field(Of Integer)("TekiyoCBID") = CInt(Mid(tekiyoDate, 1, 6)))
          On mingyoID.Field(Of Integer)("MinGyoID") Equals kyuyoGensen.Field(Of Integer)("MinGyoID") Into gKyuyoGensen = Group
          From gRow In gKyuyoGensen.DefaultIfEmpty
    ).ToList.ForEach(Sub(row)
                         ' A row is processed only if kakotsukiData has the same KanriID and
                         ' KihonDateMonth, at or after the month key, and the lookup table holds
                         ' that KanriID. Other rows keep their old BindingKinngaku.
                         Dim kijunnngakuRound# = NikkeiRoundosa(row.dKeisan1Linq.KijunnngakuRound, kiritageAvailableMinGyoIDs(row.mingyoID.Field(Of Integer)("MinGyoID")))
                         ' The product is truncated toward zero, e.g. 1000 × 1.2345 = 1234.5 gives
                         ' 1234. A product outside the Integer range makes CInt throw.
                         Dim magnificationRoud# = NikkeiRoundosa(row.dKeisan1Linq.MagnificationRound, kiritageAvailableMinGyoIDs(row.mingyoID.Field(Of Integer)("MinGyoID")))

                         'データ更新
                         row.dKeisan1Linq.BindingKinngaku = CInt(Math.Truncate(kijunnngakuRound * magnificationRoud))
                     End Sub)
    ' Marks the updated rows Unchanged, so the new values carry no pending Modified state.
    densankiTokureiCalcData.AcceptChanges()
  End Sub

#End Region

End Class
