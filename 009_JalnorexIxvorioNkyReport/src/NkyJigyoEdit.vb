' Prints the office list at 40 rows per page, opening the NkyJigyo form once per page and closing
' it again. Each page has the company name and page number, then numbered rows with office code,
' names and overall rate. A single counter runs across all pages, so row numbers and data
' positions carry on from one page to the next.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' NkyJigyoEditクラス
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyJigyoEdit
    Inherits EditBase

    Private Const NKYJIGYOEDIT As String = "NkyJigyo"
    Private Const LEIYA As String = "DATA, LABEL, WAKU"
    Private Const ZERO As String = "000"

    ''' <summary>
    ''' 帳票編集処理
    ''' </summary>
    ''' <param name="Report">帳票(レイアウト)データ</param>
    ''' <param name="info">帳票出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        ' 1ページ当たり40行表示する
        Dim dtRowCnt As Integer = info.Data.Tables(0).Rows.Count
        Dim pageNum As Integer
        ' Page count is the rows divided by 40 and rounded up, with at least one page, e.g. 85
        ' rows give 3 pages and 0 rows give 1 page.
        If dtRowCnt = 0 Then
            pageNum = 1
        ElseIf dtRowCnt Mod 40 = 0 Then
            pageNum = CInt(dtRowCnt \ 40)
        Else
            pageNum = CInt(dtRowCnt \ 40 + 1)
        End If

        Dim dtRowCnt2 As Integer = 0
        For i As Integer = 0 To pageNum - 1
            Report.FormOpen(NKYJIGYOEDIT)
            Report.LayerSet(LEIYA)

            PositionSetting(Report, info)

            Report.Text("Title-KaishaMei", UserContext.Komonsaki.Name)

            Report.Text("PageNo", i + 1)    'ページ数
            Dim n As Integer
            ' Full pages write slots 0 to 39; the last page writes the rest, e.g. 85 rows give n =
            ' 85 - 80 - 1 = 4, which is 5 rows. With no data n is -1, and a page with only the
            ' header is printed.
            If i <> pageNum - 1 Then
                n = 39
            Else
                n = dtRowCnt - 40 * i - 1   '最後のページ
            End If
            For int As Integer = 0 To n
                Report.Text("No-" & (int + 1).ToString.PadLeft(2, ZERO), (dtRowCnt2 + 1))      'No
                Report.Text("JigyoshoCode-" & (int + 1).ToString.PadLeft(2, ZERO), _
                                info.Data.Tables(0).Rows(dtRowCnt2).Item("JigyoshoCode"))  '事業所コード
                Report.Text("JigyoshoName-" & (int + 1).ToString.PadLeft(2, ZERO), _
                                info.Data.Tables(0).Rows(dtRowCnt2).Item("JigyoshoName")) '事業所名
                Report.Text("JigyoshoHyojiName-" & (int + 1).ToString.PadLeft(2, ZERO), _
                                info.Data.Tables(0).Rows(dtRowCnt2).Item("JigyoshoHyojiName"))   '表示用②（帳票用）
                ' A rate is formatted to three decimals only when present; DBNull is passed
                ' through as it is instead of being formatted.
                If info.Data.Tables(0).Rows(dtRowCnt2).Item("ZentaiRyoritsu") IsNot DBNull.Value Then
                    Report.Text("KenkoHokenRyoRitsu-" & (int + 1).ToString.PadLeft(2, ZERO), _
                                    Format(info.Data.Tables(0).Rows(dtRowCnt2).Item("ZentaiRyoritsu"), "##0.000"))      '全体料率-③A
                Else
                    Report.Text("KenkoHokenRyoRitsu-" & (int + 1).ToString.PadLeft(2, ZERO), _
                                    info.Data.Tables(0).Rows(dtRowCnt2).Item("ZentaiRyoritsu"))      '全体料率-③A
                End If
                dtRowCnt2 = dtRowCnt2 + 1
            Next

            Report.FormClose()
        Next

    End Sub
End Class
