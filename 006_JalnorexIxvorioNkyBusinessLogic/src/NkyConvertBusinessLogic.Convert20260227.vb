' Carries a payroll DataSet forward for the 20260227 conversion and provides two helpers: one
' builds a context and one rounds an amount. Convert20260227 edits the tables in place. It updates
' header version fields, remaps commute categories by distance band, fills a common rate that is
' still zero, and adds a parking-fee data item. It then records each table it touched in
' ConvertedTable. SetNkyUserContext builds a subsystem context from the menu logic's data, and
' HokenryoAcc rounds an insurance amount by a fraction rule read from a deduction row or a
' fallback code.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyEtcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoData
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Util
Imports Jalnorex.Ixvorio.Framework.Library.Math
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.NkyEtcBusinessLogic
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Public Partial Class NkyConvertBusinessLogic
    Inherits BusinessLogicBase

#Region " Declaration "

#End Region

#Region " Convert Method "

    ''' <summary>
    ''' 20260227
    ''' </summary>
    ''' <param name="Ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20260227(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

        Dim whereClause As String

        ' Collects the names of tables this step changes. A name can appear twice, and the
        ' ContainsKey check at the end keeps a single entry.
        Dim convertTargetTable As New List(Of String)

        ' ヘッダー
        ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion") = LastVersion
        ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateRyoritsu") = DBNull.Value
        ds.Tables("M_NkyBasicInfo").Rows(0).Item("KenpoDefaultMessageFlg") = False

        convertTargetTable.Add("M_NkyBasicInfo")

        Dim teiji As NkyTsukinKbnHistoryDac = New NkyTsukinKbnHistoryDac()
        ' Loads the commute category master as of 20260401. The filters below read its
        ' M_NkyTsukinKbn table and repeat the same date in their StartYmd/EndYmd conditions.
        Dim tsukinKbn As DataSet = teiji.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, "20260401", Nothing, Nothing, 0)

        For Each row As DataRow In ds.Tables("M_NkyShainInfo").Rows
            ' ChushajoDai is cleared for every employee, before the distance check, so the new
            ' parking column starts empty on all rows.
            row("ChushajoDai") = DBNull.Value

            ' Only distances from 65 up to 998 are remapped. Distances below 65, and 999 or more,
            ' keep their current category.
            If NInt(row("TsukinKyori")) >= 65 AndAlso
                NInt(row("TsukinKyori")) < 999 Then
                ' The band match takes categories whose lower limit is at or below the distance
                ' and whose upper limit is above it, and only IDs below 14. For example, distance
                ' 70 matches a row with TsukinKyoriKagen 65 and TsukinKyoriJyogen 75.
                Dim whereTsukinKbn As String = "StartYmd <= 20260401 AND EndYmd >= 20260401 " & _
                                    "AND TsukinKbnID < 14 " & _
                                    "AND TsukinKyoriKagen <= " & NInt(row("TsukinKyori")) & " " & _
                                    "AND TsukinKyoriJyogen > " & NInt(row("TsukinKyori"))

                If NInt(row("TsukinKbnID")) = 9 Then
                    ' Only employees still on category 9 are moved. Element 0 of the filter result
                    ' is read directly, so at least one band must match or the indexing throws.
                    row("TsukinKbnID") = NInt(tsukinKbn.Tables("M_NkyTsukinKbn").Select(whereTsukinKbn)(0)("TsukinKbnID"))
                End If

                ' Commuter-pass rows with the same KanriID get the same remap, so their category
                ' stays in line with the employee's.
                For Each tsukinteiki As DataRow _
                    In ds.Tables("M_NkyShainTsukinTeiki").Select("KanriID = " & NInt(row("KanriID")))

                    If NInt(tsukinteiki("TeikiTsukinKbn")) = 9 Then
                        tsukinteiki("TeikiTsukinKbn") = NInt(tsukinKbn.Tables("M_NkyTsukinKbn").Select(whereTsukinKbn)(0)("TsukinKbnID"))
                    End If

                Next

            End If
        Next

        convertTargetTable.Add("M_NkyShainInfo")
        convertTargetTable.Add("M_NkyShainTsukinTeiki")

        ' 20260401から雇用保険料率改正
        Dim drs As DataRow() = ds.Tables("M_NkyCommonRyoritsu").Select("HokenShubetsu = 8")
        ' Only a zero rate is replaced, so a rate that is already set is kept and the table is
        ' marked only in that case. A row with HokenShubetsu 8 must exist, because element 0 is
        ' read directly.
        If NDec(drs(0)("Ryoritsu")) = 0 Then
            drs(0)("Ryoritsu") = 1.15D
            drs(0)("ZentaiRyoritsu") = 0D
            convertTargetTable.Add("M_NkyCommonRyoritsu")
        End If

        ' 駐車場代の追加
        ' M_NkyDataKoumoku
        whereClause = "DataKoumokuKbn = '{0}' AND DataKoumokuID = {1} "
        Dim drNkyKomoku As DataRow() = ds.Tables("M_NkyDataKoumoku").Select( _
            String.Format(whereClause, _
                          "05", 16) _
                                        )

        convertTargetTable.Add("M_NkyDataKoumoku")

        Dim dataKoumokuTable As NkyDataKoumokuData.M_NkyDataKoumokuDataTable = _
            CType(ds.Tables("M_NkyDataKoumoku"), NkyDataKoumokuData.M_NkyDataKoumokuDataTable)

        ' These names must stay in the same order as the positions in each insertValues array,
        ' because the loop copies values by index.
        Dim columnNames As String() = {"DataKoumokuKbn", "DataKoumokuID", "DataSubKoumokuID", _
                                       "StartYmd", "EndYmd", "DataKoumokuName", _
                                       "DataKoumokuTable", "DataKoumokuColumn", _
                                       "DataKoumokuUpdateFlg", "HyojiJunjo"}
        ' Holds one item: kbn "05", ID 22, sub 0, valid from 00000000 to 99999999, tied to
        ' M_NkyShainInfo.ChushajoDai, with display order 50.
        Dim insertValues As List(Of Object()) = New List(Of Object()) From { _
            New Object() {"05", 22, 0, "00000000", "99999999", "駐車場代", "M_NkyShainInfo", "ChushajoDai", "True", "50"}}
        Dim newRow As NkyDataKoumokuData.M_NkyDataKoumokuRow = Nothing
        Dim koumokuKbn As String = String.Empty
        Dim koumokuID As Integer = 0
        Dim subKoumokuID As Integer = 0

        For Each values As Object() In insertValues
            koumokuKbn = CStr(values(0))
            koumokuID = CInt(values(1))
            subKoumokuID = CInt(values(2))

            ' The key is kbn plus ID plus sub ID. If a row with that key already exists, the item
            ' is skipped, so running the conversion again adds no duplicate.
            If Not dataKoumokuTable.AsEnumerable().Any(Function(r) koumokuKbn = CStr(r("DataKoumokuKbn")) AndAlso _
                                                                  koumokuID = CInt(r("DataKoumokuID")) AndAlso _
                                                                  subKoumokuID = CInt(r("DataSubKoumokuID"))) Then
                newRow = dataKoumokuTable.NewM_NkyDataKoumokuRow()
                ' The owner keys come from the user context, not from the values array.
                newRow.JimushoID = userContext.JimushoID
                newRow.NaibuID = userContext.Komonsaki.NaibuID
                For columnIndex As Integer = 0 To columnNames.Count() - 1
                    newRow(columnNames(columnIndex)) = values(columnIndex)
                Next
                dataKoumokuTable.AddM_NkyDataKoumokuRow(newRow)
            End If
        Next

        ' The same name was added earlier; the ContainsKey check below keeps one entry.
        convertTargetTable.Add("M_NkyDataKoumoku")

        For Each convertTable As String In convertTargetTable
            ' ConvertedTable is used as a set keyed by table name. Entries that are already
            ' present are left unchanged.
            If ConvertedTable.ContainsKey(convertTable) = False Then
                ConvertedTable(convertTable) = Nothing
            End If
        Next

        convertTargetTable = Nothing

        ' Returns the same DataSet instance, modified in place.
        Return ds

    End Function

#End Region

#Region " Local Method From NkyMeisaiBusinessLogic "

    'NkyMeisaiBusinessLogicのメソッド群

    ''' <summary>
    ''' ユーザーコンテキストを生成する
    ''' </summary>
    ''' <param name="UserContext">汎用ユーザーコンテキスト</param>
    ''' <returns>給与東京用ユーザーコンテキスト</returns>
    ''' <remarks></remarks>
    Private Function SetNkyUserContext(ByVal UserContext As UserContextData) As NkyUserContextData
        Dim Context As New NkyUserContextData
        '基底の各項目を設定
        Context.SetUserContext(UserContext)

        'NkyMenuLogicクラスから必要なデータを取ってくる
        Dim MenuLogic As New NkyMenuBusinessLogic
        Dim ReturnData As NkyMenuResultData
        Dim NkyKyuyoShikyubiRows() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow

        ReturnData = MenuLogic.GetData(UserContext)

        '給与東京系のシステムID設定
        Context.SubSystemID = "Nky"

        ' Context.Komonsaki is read here and in the GyomuDate fallback, so SetUserContext must run
        ' first.
        Context.JigyoStartYmd = Context.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")

        ' Rows are sorted by Tsuki in descending order, so element 0 is the latest month with
        ' ShikyuKbnID '0' and InputFlg set. If there is no such row, or its Shikyubi is null,
        ' GyomuDate falls back to FromJigyoNendo.
        NkyKyuyoShikyubiRows = _
            ReturnData.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select( _
                "ShikyuKbnID = '0' AND InputFlg = True", "Tsuki DESC")

        If NkyKyuyoShikyubiRows.Length > 0 AndAlso NkyKyuyoShikyubiRows(0).IsShikyubiNull = False Then
            Context.GyomuDate = NkyKyuyoShikyubiRows(0).Shikyubi
        Else
            Context.GyomuDate = Context.Komonsaki.FromJigyoNendo
        End If

        '顧問先の郵便番号
        If ReturnData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then

            ' Only the first client row is used. When there is none, the four fields become empty
            ' strings rather than Nothing.
            With ReturnData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0)
                Context.KomonsakiZipCode = .ZipCode
                Context.KomonsakiAddress1 = .Address1
                Context.KomonsakiAddress2 = .Address2
                Context.KomonsakiTel1 = .Tel1
            End With

        Else

            Context.KomonsakiZipCode = ""
            Context.KomonsakiAddress1 = ""
            Context.KomonsakiAddress2 = ""
            Context.KomonsakiTel1 = ""

        End If

        '前年の内部IDを設定する
        If ReturnData.CmmZenKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then
            ' The first prior-year client row supplies the ID. Without one the value is 0, and the
            ' two-years-back ID below follows the same rule.
            Context.ZennenNaibuID = ReturnData.CmmZenKomonsakiInfoData.M_CmmKomonsakiInfo(0).NaibuID
        Else
            Context.ZennenNaibuID = 0 '無かった場合は本来あり得ない数のIDを返す
        End If

        '前々年の内部IDを設定する
        If ReturnData.CmmZenZenKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then
            Context.ZenZennenNaibuID = ReturnData.CmmZenZenKomonsakiInfoData.M_CmmKomonsakiInfo(0).NaibuID
        Else
            Context.ZenZennenNaibuID = 0 '無かった場合は本来あり得ない数のIDを返す
        End If

        Return Context

    End Function

    ''' <summary>
    ''' 本人負担額端数処理
    ''' </summary>
    ''' <param name="hokenryo">計算した健康保険料</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function HokenryoAcc(ByVal hokenryo As Decimal, ByVal nkyKyuyoKojoRow As Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoRow(), ByVal hasuShori As String) As Decimal
        '本来は金額は別のメソッドINCDECで処理すべき。それは次期にする。
        Dim fiftySen As Decimal = 0.5D, fiftyOneSen As Decimal = 0.51D
        Dim floorAmount As Decimal = Decimal.Floor(hokenryo)
        Dim roundedAmount As Decimal = Decimal.Round(hokenryo, 2)
        ' fraction is the part below one yen, rounded to two places. For 1234.567: floorAmount =
        ' 1234, roundedAmount = 1234.57, fraction = 0.57.
        Dim fraction As Decimal = roundedAmount - floorAmount
        ' Stays empty when the row array is empty, which sends the amount to the final default
        ' rounding.
        Dim hasu As String = String.Empty

        '梅田と共通の参照条件を利用する為、最初のレコードのHasuShoriのみ参照する
        If nkyKyuyoKojoRow.Length > 0 Then
            'データは1件のみ
            For Each dr As Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoRow In nkyKyuyoKojoRow
                ' Each pass overwrites hasu, so the last row's trimmed code is the one used.
                hasu = NStr(dr.NKojoHasuShori).TrimEnd()
            Next
        End If

        '公費の場合は別途端数処理テーブルを用意するべきだが次期
        If "0".Equals(hasu) Then  'ROUND（四捨五入）
            ' Rounding is done in two stages: first to one decimal place with Decimal.Round, then
            ' Math.ToHalfAjust to zero places.
            hokenryo = Decimal.Round(hokenryo, 1)
            hokenryo = Math.ToHalfAjust(hokenryo, 0)
        ElseIf "1".Equals(hasu) Then 'TRUNC(切り捨て)
            hokenryo = Decimal.Floor(hokenryo)
        ElseIf "2".Equals(hasu) Then  'CEIL（切り上げ）
            ' The amount is raised only when the two-place fraction is nonzero. For example,
            ' 1234.57 becomes 1235, while 1234.00 stays 1234.
            If 0 <> fraction.CompareTo(0) Then hokenryo = Decimal.Floor(hokenryo) + 1
        ElseIf "3".Equals(hasu) Then '丸めあり（梅田と同じ方式）
            ' Code "3" defers to the hasuShori argument, which uses the same codes 0 to 2 plus its
            ' own 3.
            If "0".Equals(hasuShori) Then  'ROUND（四捨五入）
                hokenryo = Decimal.Round(hokenryo, 1)
                hokenryo = Math.ToHalfAjust(hokenryo, 0)
            ElseIf "1".Equals(hasuShori) Then 'TRUNC(切り捨て)
                hokenryo = Decimal.Floor(hokenryo)
            ElseIf "2".Equals(hasuShori) Then 'CEIL（切り上げ）
                If 0 <> fraction.CompareTo(0) Then hokenryo = Math.RoundUp(hokenryo, 0)
            ElseIf "3".Equals(hasuShori) Then '丸めあり（梅田）
                ' Fractions up to 0.50 are floored, so 1234.50 becomes 1234. Fractions of 0.51 and
                ' above take the rounding path, as with 1234.51. Because the fraction has two
                ' places, no value falls between the two tests.
                If fiftySen.CompareTo(fraction) >= 0 Then
                    hokenryo = Decimal.Floor(hokenryo)
                End If
                If fiftyOneSen.CompareTo(fraction) <= 0 Then
                    If 0 <> fraction.CompareTo(0) Then
                        hokenryo = Decimal.Round(hokenryo, 1)
                        hokenryo = Math.ToHalfAjust(hokenryo, 0)
                    End If
                End If
            Else  'ROUND（四捨五入）
                hokenryo = Decimal.Round(hokenryo, 1)
                hokenryo = Math.ToHalfAjust(hokenryo, 0)
            End If
        Else
            ' Any other code, including an empty one, uses the default two-stage rounding.
            hokenryo = Decimal.Round(hokenryo, 1)
            hokenryo = Math.ToHalfAjust(hokenryo, 0)
        End If
        Return hokenryo
    End Function

#End Region

End Class
