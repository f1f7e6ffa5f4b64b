' Prints the M_NkyBuka table as a paged form with 40 rows per page, using the same open, fill and
' close cycle for each page as the bank list. rowCounter carries the table index and the running
' number across pages.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine

<ClassVersionAttribute("1.0.0")> _
Public Class NkyBukaEdit
    Inherits EditBase

#Region "Consts"
    ''' <summary>部課・係・所マスタ</summary>
    Const NKYBUKA As String = "M_NkyBuka"
    Private Const NKYBUKAEDIT As String = "NkyBuka"
    Private Const LEIYA As String = "DATA, LABEL, WAKU"
    Private Const [STR_ZERO] As String = "0"
    Private Const BUKACODE As String = "BukaCode"
    Private Const BUKANAME As String = "BukaName"
    Private Const TITLEKAISHAMEI As String = "Title-KaishaMei"
    Private Const PAGENO As String = "PageNo"
    Private Const STR_NO As String = "No-"
    Private Const STR_BUKACODE As String = "BukaCode-"
    Private Const STR_BUKANAME As String = "BukaName-"
#End Region

#Region "public Methods"
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        Dim dataCount As Integer = info.Data.Tables(NKYBUKA).Rows.Count
        Dim pageCount As Integer

        '総ページ数の計算
        If dataCount = 0 Then
            pageCount = 1
        ElseIf dataCount Mod 40 = 0 Then
            pageCount = dataCount \ 40
        Else
            pageCount = (dataCount \ 40) + 1
        End If

        Dim rowCounter As Integer = 0
        Dim j As Integer

        Dim rowCount As Integer

        For i As Integer = 0 To pageCount - 1
            Report.FormOpen(NKYBUKAEDIT, True)
            Report.LayerSet(LEIYA)
            '位置補正
            Me.PositionSetting(Report, info)
            Report.Text(TITLEKAISHAMEI, MyBase.UserContext.Komonsaki.Name) '会社名
            'ページ
            Report.Text(PAGENO, i + 1)
            ' rowCount is the inclusive upper bound of the loop below, so 39 covers slots 0 to 39,
            ' which is 40 rows on a full page.
            If i <> pageCount - 1 Then
                rowCount = 39
            Else
                ' With 85 rows, page i = 2 gets 85 - 80 - 1 = 4, so slots 0 to 4 take the last 5
                ' rows. With no data this is -1, and no slot is filled.
                rowCount = dataCount - 40 * i - 1
            End If

            For j = 0 To rowCount
                '通し番号
                Report.Text(STR_NO & (j + 1).ToString.PadLeft(2, "0"c), rowCounter + 1)
                Report.Text(STR_BUKACODE & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYBUKA).Rows(rowCounter)(BUKACODE)) '部課・係・所コード
                Report.Text(STR_BUKANAME & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYBUKA).Rows(rowCounter)(BUKANAME)) '部課・係・所名
                rowCounter = rowCounter + 1
            Next j

            Report.FormClose()
        Next i
    End Sub
#End Region
End Class
