' Prints the transfer bank list from the M_NkyFurikomiBank table, 25 rows per page. Each row shows
' bank and branch codes and names with furigana, the account kind, account number, client name and
' FB code. OutputEdit opens one form per page and writes the company name and page number. It then
' fills numbered fields, using one counter shared across pages as both the printed row number and
' the row index. SetKozaShubetsuConv turns the account kind code into its Japanese label before it
' is printed.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine

''' <summary>
'''  <para>タイトル: 振込銀行データ出力</para>
'''  <para>説    明: 振込銀行データ</para>
'''  <para>著    作: </para>
'''  <para>変更日付: 12/01/19</para>
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyFurikomiEdit
    Inherits EditBase

#Region "定数定義"
    Private Const TB_NKYFURIKOMIBANK As String = "M_NkyFurikomiBank"
    Private Const CRF_NKYFURIKOMI As String = "NkyFurikomi"
    Private Const LEIYA_DLW As String = "DATA, LABEL, WAKU"
    Private Const STR_ZERO As String = "0"

    '口座種別変換用
    Public Const STR_FUCHUU As String = "普通"
    Public Const STR_TOUZA As String = "当座"
    Public Const STR_TYOTIKU As String = "貯蓄"
#End Region

    ''' <summary>
    ''' 出力用成型
    ''' </summary>
    ''' <param name="Report">帳票オブジェクト</param>
    ''' <param name="info">出力情報アイテム</param>
    ''' <remarks></remarks>
    ''' <history>2011/12/01 　新規作成</history>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        Dim lCnt As Integer    'データカウント
        Dim iPageCnt As Integer  '出力ページ数
        Dim lMaxRows As Integer

        'データカウント
        lCnt = info.Data.Tables(TB_NKYFURIKOMIBANK).Rows.Count()

        ' An empty table still gives one page. Otherwise the count is rounded up to pages of 25,
        ' so 51 rows give 3 pages.
        If lCnt = 0 Then
            iPageCnt = 1
        ElseIf lCnt Mod 25 = 0 Then
            iPageCnt = lCnt \ 25
        Else
            iPageCnt = lCnt \ 25 + 1
        End If

        Dim PrintNum As Integer = 0
        Dim i As Integer = 0
        Do While i <= iPageCnt - 1

            Report.FormOpen(CRF_NKYFURIKOMI, True)
            Report.LayerSet(LEIYA_DLW)

            'Excellビット情報
            PositionSetting(Report, info)

            Report.Text("KaishaMei", UserContext.Komonsaki.Name)
            'ページ制御
            Report.Text("PageNo", i + 1)

            ' Every page but the last fills indexes 0 to 24. On the last page the bound is what
            ' remains: for 51 rows on page 3 it is 51 - 50 - 1 = 0, so one row. With no rows it is
            ' -1 and only the heading is printed.
            If i <> iPageCnt - 1 Then
                lMaxRows = 24
            Else
                lMaxRows = lCnt - (25 * i) - 1
            End If

            Dim m As Integer = 0
            Do While m <= lMaxRows

                ' Field suffixes are the position on the page, padded to two digits (-01 to -25),
                ' while PrintNum + 1 numbers rows across the whole list.
                Report.Text("No-" & (m + 1).ToString.PadLeft(2, "0"c), PrintNum + 1)
                Report.Text("BankCode-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("BankCode"))
                Report.Text("BankName-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("BankName"))
                Report.Text("BankNameFurigana-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("BankNameFurigana"))
                Report.Text("ShitenCode-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("ShitenCode"))
                Report.Text("ShitenName-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("ShitenName"))
                Report.Text("ShitenNameFurigana-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("ShitenNameFurigana"))
                ' The kind is converted to a string first so SetKozaShubetsuConv can match it
                ' against its text codes.
                Report.Text("KozaShubetsu-" & (m + 1).ToString.PadLeft(2, "0"c), SetKozaShubetsuConv(NullReplace.NStr(info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("KozaShubetsu"))))
                Report.Text("KozaCode-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("KozaCode"))
                Report.Text("KomonsakiName-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("KomonsakiName"))
                Report.Text("KomonsakiNameFurigana-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("KomonsakiNameFurigana"))
                Report.Text("FBCode-" & (m + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(TB_NKYFURIKOMIBANK).Rows(PrintNum).Item("FBCode"))
                PrintNum += 1

                m += 1
            Loop

            Report.FormClose()

            i += 1
        Loop

    End Sub


    ''' <summary>
    ''' 口座種別を変換する
    ''' </summary>
    ''' <param name="input">文字列</param>
    ''' <returns>日本語文字列</returns>
    ''' <history>2012/01/19 　新規作成</history>
    Private Function SetKozaShubetsuConv(ByVal input As String) As String
        ' Codes "1", "2" and "4" map to 普通, 当座 and 貯蓄. Any other value, including "3" or an empty
        ' string, returns an empty string, so the field prints blank.
        Dim returnStr As String = String.Empty
        Select Case input
            Case "1"
                returnStr = STR_FUCHUU
            Case "2"
                returnStr = STR_TOUZA
            Case "4"
                returnStr = STR_TYOTIKU
        End Select

        Return returnStr
    End Function
End Class
