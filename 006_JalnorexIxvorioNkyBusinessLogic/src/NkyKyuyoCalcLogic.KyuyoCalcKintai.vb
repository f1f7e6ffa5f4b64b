' Fills in the pay-attendance number and name on the rows of a pay-calculation attendance table
' for one effective date, then commits the table. Three LINQ queries feed one loop. The first
' keeps master numbers whose attendance code has a formula, breakdown and calculation-table row
' all dated on or before the date. TEKIYO_DATE is compared as a string, so the dates must share
' one fixed-width format. The second lists the code and rank pairs in the target table, and the
' third joins detail rows to judgement rows flagged 1 and to those numbers.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data.AccessorBase
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports Jalnorex.Ixvorio.Common.BaseLogic.Kintai
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Common.Library
Imports Jalnorex.Ixvorio.Jalnorex
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Enums

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "給与規定出退勤パターン取得(旧称取得（出動）を使用するタイムスケジュールのある出勤簿用)"


    ''' <summary>
    ''' 給与規定出退勤パターンに勤怠名を追加する関数。
    ''' </summary>
    '''<param name="kyuyoCalcKintaiData">処理対象給与勤怠データ</param>
    ''' <param name="tekiyoDate">処理対象日付</param>
    ''' <param name="kyuyoCalcData">処理対象給与データ</param>
    ''' <param name="kakotsukiData">過徒期間データ</param>
    ''' <param name="kyuyoKintaiData">給与勤怠マスタデータテーブル</param>
    ''' <param name="kyuyoKeisanShikiData">給与計算式マスタデータテーブル</param>
    ''' <param name="kyuyoKeisanUchiwakeData">給与計算内訳マスタデータテーブル</param>
    ''' <param name="kyuyoKeisanTableData">給与計算テーブルマスタデータテーブル</param>
    Private Sub AddKyuyoCalcKintai( _
        ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
        ByVal tekiyoDate As String, _
        ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
        ByVal kyuyoKintaiData As NkyKyuyoKintaiData.M_NkyKyuyoKintaiDataTable, _
        ByVal kyuyoKeisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
        ByVal kyuyoKeisanUchiwakeData As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeDataTable, _
        ByVal kyuyoKeisanTableData As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableDataTable)

        ' 給与計算式に紐付く勤怠コードを取得
        ' テーブルを結合すると毎回SelectManyになってしまい
        ' 取得レコードが重複するため、検索用のキーでGroupJoinする
        Dim listKeisanKintaiCode = ( _
            From kyuyoKintai In kyuyoKintaiData.AsEnumerable() _
            Let kintaiCode = kyuyoKintai.Field(Of String)("KINTAI_CODE") _
            Let kyuyoKintaiNo = kyuyoKintai.Field(Of Integer)("KYUYOKINTAI_NO") _
            Group Join shikiRow In kyuyoKeisanShikiData.AsEnumerable().Where( _
                    Function(shiki) shiki.Field(Of String)("TEKIYO_DATE") <= tekiyoDate) On _
                kintaiCode Equals shikiRow.Field(Of String)("KINTAI_CODE") And _
                kyuyoKintaiNo Equals shikiRow.Field(Of Integer)("KEISANSHIKI_KINTAI_NO") _
                Into kyuyoKeisanShikiGroup = Group _
            From kyuyoKeisanShiki In kyuyoKeisanShikiGroup _
            Group Join uchiwakeRow In kyuyoKeisanUchiwakeData.AsEnumerable().Where( _
                    Function(uchiwake) uchiwake.Field(Of String)("TEKIYO_DATE") <= tekiyoDate) On _
                kintaiCode Equals uchiwakeRow.Field(Of String)("KINTAI_CODE") And _
                kyuyoKeisanShiki.Field(Of Integer)("KEISANSHIKI_NO") Equals _
                    uchiwakeRow.Field(Of Integer)("KEISANSHIKI_NO") _
                Into kyuyoKeisanUchiwakeGroup = Group _
            From kyuyoKeisanUchiwake In kyuyoKeisanUchiwakeGroup _
            Group Join tableRow In kyuyoKeisanTableData.AsEnumerable().Where( _
                    Function(keisanTable) keisanTable.Field(Of String)("TEKIYO_DATE") <= tekiyoDate) On _
                kintaiCode Equals tableRow.Field(Of String)("KINTAI_CODE") And _
                kyuyoKeisanUchiwake.Field(Of Integer)("KEISANSHIKI_UCHIWAKE_INDEX") Equals _
                    tableRow.Field(Of Integer)("KEISANSHIKI_INDEX") _
                Into kyuyoKeisanTableGroup = Group _
            From kyuyoKeisanTable In kyuyoKeisanTableGroup _
            Where kyuyoKeisanShiki.Field(Of Integer)("KEISANSHIKI_KINTAI_NO") <> DefaultInteger _
            Order By kintaiCode _
            Select New KeyValuePair(Of String, Integer)(kintaiCode, kyuyoKintaiNo)).Distinct().ToList()

        ' 必要な勤怠コードを取得
        Dim listKintaiCode = ( _
            From kintaiInfo In kyuyoCalcKintaiData.AsEnumerable() _
            Let kintaiCode = kintaiInfo.Field(Of String)("KINTAI_CODE") _
            Let kintaiRank = kintaiInfo.Field(Of Integer)("KINTAI_RANK") _
            Order By kintaiCode _
            Select New KeyValuePair(Of String, Integer)(kintaiCode, kintaiRank)).Distinct().ToList()

        ' Maps each rank position to the first pay-attendance number given to it, so that one
        ' position never receives two different numbers; it sits outside the loop and is shared by
        ' every iteration.
        Dim kyuyoKintaiRankConvDict As New Dictionary(Of Integer, Integer)

        ' 勤怠過徒フラグが１の給与計算判定データと給与勤怠を結合し
        ' 処理対象の勤怠コードを持つレコードを取得
        Dim listKintaiUchiwake = ( _
            From kyuyoMeisaiData In kyuyoCalcData.AsEnumerable() _
            Let kyuyoMeisaiNo = kyuyoMeisaiData.KYUYOMEISAI_NO _
            Let kinmuChiiki = kyuyoMeisaiData.KINMU_CHIIKI _
            Let kintaiDataRowIndex = kyuyoMeisaiData.KINTAI_DATA_ROW_INDEX _
            Let kintaiCode = kyuyoMeisaiData.KINTAI_CODE _
            Let kyuyoKeisanKintaiCode = kyuyoMeisaiData.KYUYOKEISANKINTAI_CODE _
            Join kyuyoCalcHantei In kakotsukiData.AsEnumerable().Where( _
                    Function(hantei) hantei.KYUYOMEISAI_KINTAI = 1) On _
                kyuyoMeisaiNo Equals kyuyoCalcHantei.KYUYOMEISAI_NO And _
                kinmuChiiki Equals kyuyoCalcHantei.KINMU_CHIIKI And _
                kintaiDataRowIndex Equals kyuyoCalcHantei.KINTAI_DATA_ROW_INDEX _
            Join kyuyoKintai In kyuyoKintaiData.AsEnumerable().Where( _
                    Function(kintai) listKeisanKintaiCode.Exists( _
                        Function(keisanKintai) keisanKintai.Value = kintai.Field(Of Integer)("KYUYOKINTAI_NO"))) On _
                kyuyoKeisanKintaiCode Equals kyuyoKintai.Field(Of Integer)("KYUYOKINTAI_NO") _
            Where listKintaiCode.Exists(Function(kintai) kintai.Key = kintaiCode) _
            Select New Object() { _
                kyuyoMeisaiNo, _
                kintaiDataRowIndex, _
                listKintaiCode.FindIndex(Function(kintai) kintai.Key = kintaiCode), _
                kyuyoKeisanKintaiCode, _
                kyuyoKintai.Field(Of String)("KYUYOKINTAI_NAME")}).ToList()

        ' 勤怠処理順位ごとに給与勤怠を設定する
        listKintaiUchiwake.ForEach( _
            Sub(kintaiUchiwakeCalcRow)
                ' 給与計算勤怠には足し込む順位で登録されているため
                ' 現在の順位が何番目かを取得する
                Dim rankIndex = CInt(kintaiUchiwakeCalcRow(2))
                ' Element 2 is the position of the first entry with this code in the code-sorted
                ' list from the second query, not the rank value itself: with entries ("A",1),
                ' ("B",2), ("B",3), every code "B" row gets position 1. Element 3 was joined
                ' against KYUYOKINTAI_NO, so it is used directly as the number.
                Dim kyuyoKintaiNo = CInt(kintaiUchiwakeCalcRow(3))

                ' Rows arrive in the detail table's order, so the first row to reach a position
                ' decides its number. If position 0 first gets number 5, a later row at position 0
                ' with number 7 is skipped, while another row with number 5 still goes on.
                If kyuyoKintaiRankConvDict.ContainsKey(rankIndex) Then
                    If kyuyoKintaiRankConvDict(rankIndex) <> kyuyoKintaiNo Then
                        ' Return only ends this lambda call, and ForEach moves on to the next row.
                        Return
                    End If
                Else
                    ' The position is claimed here, before the target lookup below.
                    kyuyoKintaiRankConvDict.Add(rankIndex, kyuyoKintaiNo)
                End If

                ' ここに該当レコードがあった場合処理を行う
                Dim targetKintaiUchiwakeData = kyuyoCalcKintaiData. _
                    FindByTEKIYO_DATEKYUYOMEISAI_NOKYUYOMEISAI_KINTAI_ROW_INDEX( _
                        tekiyoDate, _
                        CInt(kintaiUchiwakeCalcRow(0)), _
                        CInt(kintaiUchiwakeCalcRow(1)))

                ' The lookup uses the table's key of date, detail number and kintai row index,
                ' with the detail row's KINTAI_DATA_ROW_INDEX passed as the row index.
                If targetKintaiUchiwakeData Is Nothing Then
                    ' Nothing is written, but the position stays claimed by this number, because
                    ' it was added to the dictionary above.
                    Return
                End If

                ' Overwrites whatever number and name the target row held before.
                targetKintaiUchiwakeData.KYUYOKINTAI_NO = kyuyoKintaiNo
                targetKintaiUchiwakeData.KYUYOKINTAI_NAME = CStr(kintaiUchiwakeCalcRow(4))
            End Sub)

        ' Makes the new values the original ones and marks the rows Unchanged, so GetChanges or a
        ' later adapter update will not treat these edits as modifications. It also commits any
        ' other pending changes in the table.
        kyuyoCalcKintaiData.AcceptChanges()

    End Sub

#End Region

End Class
