' Prints the M_NkyBankShiten table as a paged form with 39 rows per page. Each page is opened, its
' layers are set and its position corrected, and the company name and page number are written
' before the row slots are filled. The page is then closed before the next one opens. One
' rowCounter runs across all pages and serves both as the table index and as the running number
' shown on each row.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine

<ClassVersionAttribute("1.0.0")> _
Public Class NkyBankEdit
    Inherits EditBase

#Region "Consts"
    ''' <summary>銀行支店</summary>
    Const NKYBANKSHITEN As String = "M_NkyBankShiten"
    '帳票定義
    Private Const NKYBANKEDIT As String = "NkyBank"
    Private Const LEIYA As String = "DATA, LABEL, WAKU"
    Private Const [STR_ZERO] As String = "0"
#End Region

#Region "public Methods"
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        Dim dataCount As Integer = info.Data.Tables(NKYBANKSHITEN).Rows.Count
        Dim pageCount As Integer

        '総ページ数の計算
        If dataCount Mod 39 = 0 Then
            pageCount = dataCount \ 39
        Else
            pageCount = (dataCount \ 39) + 1
        End If
        If dataCount = 0 Then
            pageCount = 1
        End If

        Dim rowCounter As Integer = 0
        Dim j As Integer

        Dim rowCount As Integer

        For i As Integer = 0 To pageCount - 1
            Report.FormOpen(NKYBANKEDIT, True)
            Report.LayerSet(LEIYA)
            '位置補正
            Me.PositionSetting(Report, info)
            Report.Text("KaishaMei", MyBase.UserContext.Komonsaki.Name) '会社名
            'ページ
            Report.Text("PageNo", i + 1)
            If i <> pageCount - 1 Then
                rowCount = 39
            Else
                ' The last page takes the remainder. For example, with 80 rows, page i = 2 gets 80
                ' - 78 = 2 slots.
                rowCount = dataCount - 39 * i
            End If

            For j = 0 To rowCount - 1
                '通し番号
                Report.Text("No-" & (j + 1).ToString.PadLeft(2, "0"c), rowCounter + 1)
                Report.Text("BankCode-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYBANKSHITEN).Rows(rowCounter)("bankCode")) '銀行コード
                Report.Text("BankName-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYBANKSHITEN).Rows(rowCounter)("bankName")) '銀行名
                Report.Text("BankNameFurigana-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYBANKSHITEN).Rows(rowCounter)("bankNameFurigana")) '銀行名カナ
                Report.Text("ShitenCode-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYBANKSHITEN).Rows(rowCounter)("shitenCode")) '支店コード
                Report.Text("ShitenName-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYBANKSHITEN).Rows(rowCounter)("shitenName")) '支店名
                Report.Text("ShitenNameFurigana-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYBANKSHITEN).Rows(rowCounter)("shitenNameFurigana")) '支店名カナ
                rowCounter = rowCounter + 1
            Next j

            Report.FormClose()
        Next i
    End Sub
#End Region

End Class
