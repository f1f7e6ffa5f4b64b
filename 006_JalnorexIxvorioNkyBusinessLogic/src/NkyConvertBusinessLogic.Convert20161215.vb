' Three private conversion steps each take a DataSet, change its master tables in place, and
' return the same DataSet. Each step writes its own date string into UpdateVersion on the first
' row of M_NkyBasicInfo, so the value left there belongs to the last step run. Each step also adds
' the name of every table it touched as a key in ConvertedTable. Row inserts first check that a
' matching row does not already exist, so running an insert again adds no duplicate.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic.DatabaseHelper
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Data.DatabaseHelper
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyConvertBusinessLogic
  Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region "フィールド"
#End Region


#Region "データ更新"
  ''' <summary>
  ''' データ更新
  ''' </summary>
  Private Function Convert20160331(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

#Region "一般保険 - 労災 協会けんぽ追加"
    '料率マスタ　（一般、労災、介護、協会けんぽ）
    Dim wkflt As String = "HokenShubetsu = 2 AND JigyoshoID = 0 AND ShahoToukyu = 47"
    ' These are the source rows for the three copies below. They are taken from grade 47 of
    ' JigyoshoID 0, and the copies also get JigyoshoID 0. If there are no grade 47 rows, nothing is
    ' added.
    Dim addrRows As NkyRyoritsuData.M_NkyRyoritsuRow() = _
        CType(ds.Tables("M_NkyRyoritsu").Select(wkflt), NkyRyoritsuData.M_NkyRyoritsuRow())

    '労災　追加
    wkflt = "HokenShubetsu = {0} AND JigyoshoID = {1} AND ShahoToukyu = {2}"
    ' Checks only whether any grade 48 row exists for type 2 and JigyoshoID 0. If even one exists,
    ' none of the copies are added, so a partial set is never filled in.
    If ds.Tables("M_NkyRyoritsu").Select(String.Format(wkflt, 2, 0, 48)).Length = 0 Then
      '労災　追加
      For Each addrRow As NkyRyoritsuData.M_NkyRyoritsuRow In addrRows
        ' The DataTable from ds.Tables must be cast to the typed table to reach
        ' NewM_NkyRyoritsuRow. The new row is detached until Rows.Add, and columns not set here
        ' keep the table's defaults.
        Dim dr As NkyRyoritsuData.M_NkyRyoritsuRow = CType(ds.Tables("M_NkyRyoritsu"), NkyRyoritsuData.M_NkyRyoritsuDataTable).NewM_NkyRyoritsuRow
        ' Owner keys come from the current user context, not from the source row.
        dr.JimushoID = userContext.JimushoID
        dr.NaibuID = userContext.Komonsaki.NaibuID
        dr.HokenShubetsu = 2
        dr.JigyoshoID = 0
        dr.ShahoToukyu = 48
        dr.StartYmd = addrRow.StartYmd
        dr.EndYmd = addrRow.EndYmd
        ' ZentaiRyoritsu is zeroed, while Ryoritsu and the date range are copied from the matching
        ' grade 47 row.
        dr.ZentaiRyoritsu = 0
        dr.Ryoritsu = addrRow.Ryoritsu

        ds.Tables("M_NkyRyoritsu").Rows.Add(dr)
      Next addrRow
    End If

    ' Uses the same guard and copy as grade 48, applied to grade 49.
    If ds.Tables("M_NkyRyoritsu").Select(String.Format(wkflt, 2, 0, 49)).Length = 0 Then
      '介護　追加
      For Each addrRow As NkyRyoritsuData.M_NkyRyoritsuRow In addrRows
        Dim dr As NkyRyoritsuData.M_NkyRyoritsuRow = CType(ds.Tables("M_NkyRyoritsu"), NkyRyoritsuData.M_NkyRyoritsuDataTable).NewM_NkyRyoritsuRow
        dr.JimushoID = userContext.JimushoID
        dr.NaibuID = userContext.Komonsaki.NaibuID
        dr.HokenShubetsu = 2
        dr.JigyoshoID = 0
        dr.ShahoToukyu = 49
        dr.StartYmd = addrRow.StartYmd
        dr.EndYmd = addrRow.EndYmd
        dr.ZentaiRyoritsu = 0
        dr.Ryoritsu = addrRow.Ryoritsu

        ds.Tables("M_NkyRyoritsu").Rows.Add(dr)
      Next addrRow
    End If

    ' Uses the same guard and copy again, for grade 50.
    If ds.Tables("M_NkyRyoritsu").Select(String.Format(wkflt, 2, 0, 50)).Length = 0 Then
      '協会けんぽ　追加
      For Each addrRow As NkyRyoritsuData.M_NkyRyoritsuRow In addrRows
        Dim dr As NkyRyoritsuData.M_NkyRyoritsuRow = CType(ds.Tables("M_NkyRyoritsu"), NkyRyoritsuData.M_NkyRyoritsuDataTable).NewM_NkyRyoritsuRow
        dr.JimushoID = userContext.JimushoID
        dr.NaibuID = userContext.Komonsaki.NaibuID
        dr.HokenShubetsu = 2
        dr.JigyoshoID = 0
        dr.ShahoToukyu = 50
        dr.StartYmd = addrRow.StartYmd
        dr.EndYmd = addrRow.EndYmd
        dr.ZentaiRyoritsu = 0
        dr.Ryoritsu = addrRow.Ryoritsu

        ds.Tables("M_NkyRyoritsu").Rows.Add(dr)
      Next addrRow
    End If
#End Region

#Region "労災　賞与金額上限の変更"
    ' Only runs when the year of FromJigyoNendo is 2016 or later.
    If userContext.Komonsaki.FromJigyoNendo.Year >= 2016 Then
      ' EndYmd is compared as text, which matches date order for 8-digit yyyymmdd values. For
      ' example, '99999999' passes and '20160331' fails. This runs after the inserts above, so the
      ' new grade 48–50 copies are included when their EndYmd qualifies.
      wkflt = "(HokenShubetsu = 1 OR HokenShubetsu = 2) AND '20160401' <=  EndYmd"
      For Each dr As NkyRyoritsuData.M_NkyRyoritsuRow In CType(ds.Tables("M_NkyRyoritsu").Select(wkflt), NkyRyoritsuData.M_NkyRyoritsuRow())
        ' Overwrites ShoyoJyogen on every matching row, whatever it held before.
        dr.ShoyoJyogen = 5730000
      Next
    End If
#End Region

    ' Requires at least one row in M_NkyBasicInfo, because Rows(0) on an empty table throws.
    ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20160331"

    ' ConvertedTable is used here as a set of table names. The key check leaves alone any value
    ' already stored under that name by an earlier step.
    If Me.ConvertedTable.ContainsKey("M_NkyRyoritsu") = False Then
      Me.ConvertedTable("M_NkyRyoritsu") = Nothing
    End If

    If Me.ConvertedTable.ContainsKey("M_NkyBasicInfo") = False Then
      Me.ConvertedTable("M_NkyBasicInfo") = Nothing
    End If

    Return ds
  End Function


  ''' <summary>
  ''' データ更新
  ''' </summary>
  Private Function Convert20161215(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

#Region "資格取得届項目、月変項目、賞与の届書に関する項目、各々のその他チェック追加"
    ' Every employee insurance row has all the new check flags set to False and ShutokuAddress set
    ' to the text "0", replacing any existing values.
    For Each dr As DataRow In ds.Tables("M_NkyShainHoken").Rows
      dr("ShutokuAge70") = False '資格取得届項目　70歳到達日以降の雇用継続チェック
      dr("ShutokuMoreThanTwo") = False '資格取得届項目　二以上事業所該当チェック
      dr("ShutokuKeizoku") = False '資格取得届項目　継続保健者該当チェック
      dr("ShutokuSonota") = False '資格取得届項目　その他チェック
      dr("ShutokuAddress") = "0" '資格取得届項目　住所（選択）

      dr("SoshitsuTaishoku") = False '資格喪失届項目　退職チェック
      dr("SoshitsuShibo") = False '資格喪失届項目　死亡
      dr("SoshitsuAge75") = False '資格喪失届項目　75歳属性あり？
      dr("SoshitsuShogai") = False '資格喪失届項目　障害属性あり？
      dr("SoshitsuMoreThanTwo") = False '資格喪失届項目　二以上該当取消チェック
      dr("SoshitsuKeizoku") = False '資格喪失届項目　継続保険者該当取消チェック
      dr("SoshitsuSonota") = False '資格喪失届項目　その他チェック 
      dr("SoshitsuAge70") = False '資格喪失届項目　70歳以上被用者不該当チェック

      dr("SanteiAge70") = False '月額変更届項目　70歳到達日以降の雇用継続チェック
      dr("SanteiMoreThanTwo") = False '月額変更届項目　二以上事業所該当チェック
      dr("SanteiGeppenYotei") = False '月額変更届項目　固定的賃金変更―変動月　変更月予定チェック
      dr("SanteiNyusha") = False '　月額変更届項目　随時改定　特別改定　特別な要素から除外(入社)
      dr("SanteiKyuka") = False '　月額変更届項目　随時改定　特別改定　特別な要素から除外(休職)
      dr("SanteiNenkan") = False '　月額変更届項目　随時改定　特別改定　特別な要素から除外(他年度遡及改定者)
      dr("SanteiPartTime") = False '　月額変更届項目　随時改定　特別改定　特別な要素から除外(パートタイム労働者)
      dr("SanteiShortTime") = False '　月額変更届項目　随時改定　特別改定　特別な要素から除外(短時間労働者)
      dr("SanteiSonota") = False '月額変更届項目　改定事由　その他チェック

      dr("GeppenAge70") = False '　月変項目　70歳到達日以降の雇用継続チェック
      dr("GeppenMoreThanTwo") = False '　月変項目　二以上事業所該当チェック
      dr("GeppenShortTime") = False '　月変項目　　短時間労働者→短時間労働者に該当　随時改定要件を満たす
      dr("GeppenShokokyu") = False '　月変項目　　初任給が高くなった　随時改定要件を満たす
      dr("GeppenKenpoGeppen") = False '　月変項目　　健保組合　月の途中で随時改定要件を満たした
      dr("GeppenSonota") = False '　月変項目　その他チェック

      dr("ShoyoAge70") = False '　賞与の届書　70歳到達日以降の雇用継続チェック
      dr("ShoyoMoreThanTwo") = False '　賞与の届書　二以上事業所該当チェック
      dr("ShoyoShoyoGassan") = False '　賞与の届書　賞与月額表を使用する

    Next dr
#End Region

#Region "クラウド給与明細利用区分"
    ' Only the first M_NkyBasicInfo row is set.
    ds.Tables("M_NkyBasicInfo").Rows(0)("TokuteiTekiyoJigyoshoKbn") = False

    '項目追加：データ項目マスタ「クラウド給与明細利用区分」
#End Region

#Region "短時間労働者にチェック"
    ' Every employee row starts with ShortTimeWorkKbn set to False.
    For Each dr As DataRow In ds.Tables("M_NkyShainInfo").Rows
      dr("ShortTimeWorkKbn") = False
    Next
#End Region

#Region "健保一時金加入区分から更新"
    ' Each row is visited once, so a grade 1 row changed to 2 below is not also incremented by the
    ' 2 To 30 case in the same pass.
    For Each kind As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow In CType(ds.Tables("M_NkyShainToukyuRireki"), NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiDataTable)
      Select Case kind.KounenToukyu

        ' Shifts grades up by one, for example 15 to 16 and 30 to 31. Values of 0 and 31 or above
        ' match no case and stay unchanged.
        Case 2 To 30
          kind.KounenToukyu += 1

        ' Grade 1 is split by KenpoHoushu. For example, 98000 becomes grade 2 and 88000 stays 1. A
        ' KenpoHoushu of 0 or below leaves the grade at 1.
        Case 1 '健保一時金コード「1」　のデータ
          '健保標準報酬月額が「88000円」より多い場合

          If 88000 < kind.KenpoHoushu Then
            kind.KounenToukyu = 2

          ElseIf 0 < kind.KenpoHoushu AndAlso _
                      kind.KenpoHoushu <= 88000 Then
            kind.KounenToukyu = 1

          End If

      End Select
    Next kind
#End Region

#Region "新データ項目"
    ' DataKoumokuKbn is quoted because it is compared as text, with its leading zero kept ("01").
    ' The two IDs are numeric.
    Dim filter As String = "DataKoumokuKbn = '{0}' AND DataKoumokuID = {1} AND DataSubKoumokuID = {2}"

    '追加：「クラウド給与明細利用区分」
    If ds.Tables("M_NkyDataKoumoku").Select(String.Format(filter, "01", 33, 0)).Length = 0 Then
      ' HyojiJunjo is the display order value; 56 here and 57 for the next item.
      Dim hyoujijunjo As Integer = 56
      Dim dr As DataRow = ds.Tables("M_NkyDataKoumoku").NewRow
      dr("JimushoID") = userContext.JimushoID
      dr("NaibuID") = userContext.Komonsaki.NaibuID
      dr("DataKoumokuKbn") = "01"
      dr("DataKoumokuID") = 33
      dr("DataSubKoumokuID") = 0
      ' The date range "00000000" to "99999999", in the same 8-digit text form, makes the item
      ' apply to every date.
      dr("StartYmd") = "00000000"
      dr("EndYmd") = "99999999"
      dr("DataKoumokuName") = "クラウド給与明細利用区分"
      ' Links the item to the CloudKyuyoKbn column of M_NkyShainInfo.
      dr("DataKoumokuTable") = "M_NkyShainInfo"
      dr("DataKoumokuColumn") = "CloudKyuyoKbn"
      dr("DataKoumokuUpdateFlg") = True
      dr("HyojiJunjo") = hyoujijunjo
      ds.Tables("M_NkyDataKoumoku").Rows.Add(dr)
    End If

    '追加：「短時間労働者区分」
    If ds.Tables("M_NkyDataKoumoku").Select(String.Format(filter, "01", 34, 0)).Length = 0 Then
      Dim hyoujijunjo As Integer = 57
      Dim dr As DataRow = ds.Tables("M_NkyDataKoumoku").NewRow
      dr("JimushoID") = userContext.JimushoID
      dr("NaibuID") = userContext.Komonsaki.NaibuID
      dr("DataKoumokuKbn") = "01"
      dr("DataKoumokuID") = 34
      dr("DataSubKoumokuID") = 0
      dr("StartYmd") = "00000000"
      dr("EndYmd") = "99999999"
      dr("DataKoumokuName") = "短時間労働者区分"
      ' Links this item to the ShortTimeWorkKbn column that was reset to False above.
      dr("DataKoumokuTable") = "M_NkyShainInfo"
      dr("DataKoumokuColumn") = "ShortTimeWorkKbn"
      dr("DataKoumokuUpdateFlg") = True
      dr("HyojiJunjo") = hyoujijunjo
      ds.Tables("M_NkyDataKoumoku").Rows.Add(dr)
    End If
#End Region

    ' M_NkyDataKoumoku and M_NkyShainToukyuRireki are changed by this step, so their names are
    ' added to ConvertedTable below along with the others.
    ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20161215"

    If Me.ConvertedTable.ContainsKey("M_NkyShainHoken") = False Then
      Me.ConvertedTable("M_NkyShainHoken") = Nothing
    End If

    If Me.ConvertedTable.ContainsKey("M_NkyBasicInfo") = False Then
      Me.ConvertedTable("M_NkyBasicInfo") = Nothing
    End If

    If Me.ConvertedTable.ContainsKey("M_NkyShainInfo") = False Then
      Me.ConvertedTable("M_NkyShainInfo") = Nothing
    End If

    If Me.ConvertedTable.ContainsKey("M_NkyShainToukyuRireki") = False Then
      Me.ConvertedTable("M_NkyShainToukyuRireki") = Nothing
    End If

    If Me.ConvertedTable.ContainsKey("M_NkyDataKoumoku") = False Then
      Me.ConvertedTable("M_NkyDataKoumoku") = Nothing
    End If

    Return ds
  End Function


  ''' <summary>
  ''' データ更新
  ''' </summary>
  Private Function Convert20170403(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

#Region "登録マスタ更新"
    ' Both values are compared as quoted text, so the leading zeros in codes such as "024" must
    ' match exactly.
    Dim fltOutput As String = "OutputStyleType = '{0}' AND OutputStyleCode = '{1}'"
    If ds.Tables("M_NkyOutputStyle").Select(String.Format(fltOutput, "2", "024")).Length = 0 Then
      '"区分= 資格取得届　コード＝024　資格取得届（組合管掌健保用）出力様式"
      Dim dr As DataRow = ds.Tables("M_NkyOutputStyle").NewRow()
      dr("JimushoID") = userContext.JimushoID
      dr("NaibuID") = userContext.Komonsaki.NaibuID
      dr("OutputStyleType") = "2"
      dr("OutputStyleCode") = "024"
      dr("StartYmd") = "00000000"
      dr("EndYmd") = "99999999"
      dr("OutputStyleName") = "資格取得届（組合管掌健保用）出力様式"
      ' The two new styles start with different OutputStyleKbn values: "1" here and "0" for code
      ' 025.
      dr("OutputStyleKbn") = "1"

      ds.Tables("M_NkyOutputStyle").Rows.Add(dr)
    End If

    ' Uses the same existence check as code 024, so a rerun does not add a second 025 row.
    If ds.Tables("M_NkyOutputStyle").Select(String.Format(fltOutput, "2", "025")).Length = 0 Then
      '"区分= 資格喪失届　コード＝025　基礎年金番号を出力する

      Dim dr As DataRow = ds.Tables("M_NkyOutputStyle").NewRow()
      dr("JimushoID") = userContext.JimushoID
      dr("NaibuID") = userContext.Komonsaki.NaibuID
      dr("OutputStyleType") = "2"
      dr("OutputStyleCode") = "025"
      dr("StartYmd") = "00000000"
      dr("EndYmd") = "99999999"
      dr("OutputStyleName") = "基礎年金番号を出力する"
      dr("OutputStyleKbn") = "0"

      ds.Tables("M_NkyOutputStyle").Rows.Add(dr)
    End If
#End Region

#Region "コンバート処理後処理"

    ' Like the earlier steps, this requires a first row in M_NkyBasicInfo.
    ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20170403"

    ' Only M_NkyOutputStyle and M_NkyBasicInfo change in this step, so only those two names are
    ' registered.
    If Me.ConvertedTable.ContainsKey("M_NkyOutputStyle") = False Then
      Me.ConvertedTable("M_NkyOutputStyle") = Nothing
    End If

    If Me.ConvertedTable.ContainsKey("M_NkyBasicInfo") = False Then
      Me.ConvertedTable("M_NkyBasicInfo") = Nothing
    End If

#End Region

    Return ds
  End Function

#End Region

End Class
