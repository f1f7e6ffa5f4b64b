' Rebuilds the employee table of the withholding report before the report is edited, then hands
' the edit itself to NkyGensenEdit. OutputEdit runs the rebuild only when the customize object's
' OnceFlag is set and IsCloud is off, and clears the flag so later calls with the same customize
' object reuse the rebuilt table. CreateReportData filters and sorts M_NkyShainInfo with a
' DataTable filter built from the output settings. It then keeps only employees with a positive
' M_NkyGensen payment amount, unless the settings ask for unpaid employees too, and swaps the
' result into info.Data.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyGensenEditControlクラス
''' </summary>
''' <remarks></remarks>
Public Class NkyGensenEditControl
    Inherits EditBase

    ''' <summary>
    ''' Set by OutputEdit before CreateReportData runs; CreateReportData reads every filter, sort
    ''' and output option from it, so the two calls must keep that order.
    ''' </summary>
    Private customInfo As NkyGensenOutputCustomInfo

    ''' <summary>
    ''' 帳票編集処理
    ''' </summary>
    ''' <param name="Report">帳票(レイアウト)データ</param>
    ''' <param name="info">帳票出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        If Not info.Data Is Nothing Then
            customInfo = CType(info.Customize, NkyGensenOutputCustomInfo)

            ' OnceFlag stays False after the first rebuild, so the filter is applied only once and
            ' is not stacked again on the already reduced table.
            If customInfo.OnceFlag Then
                If Not customInfo.IsCloud Then
                    CreateReportData(info)
                    customInfo.OnceFlag = False
                End If
            End If

            ' Delegation happens whether or not the table was rebuilt, so NkyGensenEdit always
            ' sees whatever M_NkyShainInfo currently sits in info.Data.
            Dim ctr As New NkyGensenEdit()
            ctr.UserContext = Me.UserContext
            ctr.OutputEdit(Report, info)
        End If
    End Sub

    ''' <summary>
    ''' 給与計算のr銘_gnp_fから徴収猟kが0より大きい従業員のみを出力されるようにデータを作り直す
    ''' </summary>
    ''' <param name="info">帳票出力情報</param>
    ''' <remarks></remarks>
    Private Sub CreateReportData(ByVal info As OutputInfoItem)
        Dim int As Integer
        Dim strWhere As String, strSort As String
        Dim nkyInf As New NkyShainInfoData()
        Dim genG As New NkyGensenData()
        Dim result() As NkyShainInfoData.M_NkyShainInfoRow
        Dim dr() As DataRow
        Dim dt As DataTable
        Dim gensenRow As NkyGensenData.M_NkyGensenRow

        ' Merging into typed datasets allows the typed Select result and the primary-key lookup
        ' FindByJimushoIDNaibuIDKanriID further down.
        nkyInf.Merge(info.Data.Tables("M_NkyShainInfo"))
        genG.Merge(info.Data.Tables("M_NkyGensen"))

        '事業年度内で退社していないもの
        strWhere += String.Format(" (TaishokuYmd IS NULL OR '{0}' <= TaishokuYmd) ", UserContext.Komonsaki.FromJigyoNendo)

        '給与計算からのクラウドデータの出力条件
        If customInfo.CloudKyuyoOutputKbn Is Nothing OrElse customInfo.CloudKyuyoOutputKbn.Equals("0") Then
            ' 出力条件指定なし
        ElseIf customInfo.CloudKyuyoOutputKbn.Equals("1") Then
            'オンプレ
            strWhere += " AND CloudKyuyoKbn = 0 "
        Else
            'クラウド
            strWhere += " AND CloudKyuyoKbn = 1 "
        End If

        '項目が指定されていた場合
        If customInfo.OutputShiteiKbn <> NkyGensenOutputCustomInfo.OutputShitei.SyuruiShitei Then
            ' KanriID selection builds one OR group, for example IDs "A1","B2" give AND ( KanriID
            ' = 'A1' OR KanriID = 'B2' ); an empty list adds no clause, so every employee passing
            ' the other conditions is kept.
            If customInfo.OutputShiteiKbn = NkyGensenOutputCustomInfo.OutputShitei.KanriIdShitei Then
                If customInfo.KanriIdList.Length > 0 Then
                    strWhere += " AND ("
                    For int = 0 To customInfo.KanriIdList.Length - 1
                        If int > 0 Then
                            strWhere += " OR "
                        End If
                        strWhere += " KanriID = '" & EscapeFilterValue(customInfo.KanriIdList(int)) & "'"
                    Next
                    strWhere += " ) "

                End If

            Else
                ' Range selection: each non-empty bound adds one string comparison, and an empty
                ' From or To leaves that side of the range open.
                If customInfo.JigyoshoCodeFrom <> "" Then
                    strWhere += " AND JigyoshoCode >= '" & EscapeFilterValue(customInfo.JigyoshoCodeFrom) & "'"
                End If
                If customInfo.JigyoshoCodeTo <> "" Then
                    strWhere += " AND JigyoshoCode <= '" & EscapeFilterValue(customInfo.JigyoshoCodeTo) & "'"
                End If
                If customInfo.BukaCodeFrom <> "" Then
                    strWhere += " AND BukaCode >= '" & EscapeFilterValue(customInfo.BukaCodeFrom) & "'"
                End If
                If customInfo.BukaCodeTo <> "" Then
                    strWhere += " AND BukaCode <= '" & EscapeFilterValue(customInfo.BukaCodeTo) & "'"
                End If
                If customInfo.ShainCodeFrom <> "" Then
                    strWhere += " AND ShainCode >= '" & EscapeFilterValue(customInfo.ShainCodeFrom) & "'"
                End If
                If customInfo.ShainCodeTo <> "" Then
                    strWhere += " AND ShainCode <= '" & EscapeFilterValue(customInfo.ShainCodeTo) & "'"
                End If
            End If
        End If

        ' Any order other than employee-code order sorts by department first and by employee code
        ' within it.
        If customInfo.OutputJunjoKbn.Equals(NkyGensenOutputCustomInfo.OutputJunjo.ShainCodeJyunjyo) Then
            strSort = " ShainCode ASC "
        Else
            strSort = " BukaCode ASC, ShainCode ASC "
        End If
        ' Makes the string comparisons in the filter case sensitive.
        nkyInf.M_NkyShainInfo.CaseSensitive = True

        dr = nkyInf.M_NkyShainInfo.Select(strWhere, strSort)
        result = CType(dr, NkyShainInfoData.M_NkyShainInfoRow())

        ' Clone copies only the schema, so the new table starts empty and receives just the rows
        ' imported below, still in the sorted order.
        dt = nkyInf.M_NkyShainInfo.Clone

        For int = 0 To result.Length - 1

            ' When unpaid employees are excluded, an employee is dropped if there is no
            ' M_NkyGensen row for its JimushoID, NaibuID and KanriID, or if ShiharaiKingaku is 0
            ' or less.
            If customInfo.IsShikyuNothingOutput = False Then
                gensenRow = genG.M_NkyGensen.FindByJimushoIDNaibuIDKanriID(result(int).JimushoID, result(int).NaibuID, result(int).KanriID)

                If Not gensenRow Is Nothing _
                   AndAlso 0 < gensenRow.ShiharaiKingaku Then

                    dt.ImportRow(result(int))
                End If
            Else
                dt.ImportRow(result(int))
            End If
        Next

        ' The old table has to be removed before the clone, which has the same name, can be added
        ' to info.Data.
        info.Data.Tables.Remove("M_NkyShainInfo")
        info.Data.Tables.Add(dt)
        nkyInf.Dispose()
    End Sub

    ''' <summary>
    ''' 抽出条件に埋め込む文字列のシングルクォートをエスケープする
    ''' </summary>
    ''' <param name="value">対象文字列</param>
    ''' <returns>エスケープ後の文字列</returns>
    ''' <remarks></remarks>
    Private Shared Function EscapeFilterValue(ByVal value As String) As String
        ' Doubles each single quote so the value stays inside its quoted filter literal, e.g. A'B
        ' becomes A''B; Nothing is returned as it is.
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function
End Class
