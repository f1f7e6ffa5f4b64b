' Prints the free-item name list. Every row of the first table in info.Data becomes a numbered
' line, 114 lines per page, and each page carries the company name, page number and the Customize
' value as its heading. OutputEdit opens, fills and closes one form per page. A counter shared
' across pages keeps row numbers and row indexes running on from one page to the next.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine

''' <summary>
'''  <para>タイトル: 自由項目データ出力</para>
'''  <para>説    明: 自由項目データ</para>
'''  <para>著    作: </para>
'''  <para>変更日付: 11/12/01</para>
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyFreeEdit
    Inherits EditBase

#Region "定数定義"

    Private Const NKYFREE As String = "NkyFree"
    Private Const LEIYA As String = "DATA, LABEL, WAKU"
    Private Const STR_ZERO As String = "0"

    'タイトル欄
    Private Const TITLEKAISHAMEI As String = "KaishaMei"
    Private Const FREEMIDASHINAME As String = "FreeMidashiName"
    Private Const PAGENO As String = "PageNo"
    '項目
    Private Const COLUMN_NO As String = "No-"
    Private Const COLUMN_NAME As String = "Name-"
    Private Const COLUMN_FREEKOUMOKUNAME As String = "FreeKoumokuName"

    '帳票用定数
    Private Const MAXROWS_114 As Integer = 114

#End Region

    ''' <summary>
    ''' 出力用成型
    ''' </summary>
    ''' <param name="Report">帳票オブジェクト</param>
    ''' <param name="info">出力情報アイテム</param>
    ''' <remarks></remarks>
    ''' <history>2011.12.01　新規作成</history>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        Dim lDataCnt As Integer    'データカウント
        Dim lPagecnt As Integer
        Dim lMaxRows As Integer

        'データカウント
        lDataCnt = info.Data.Tables(0).Rows.Count()

        'ページ制御
        If lDataCnt Mod MAXROWS_114 = 0 Then
            ' The page count is the row count rounded up to whole pages of 114, so 230 rows give 3
            ' pages.
            lPagecnt = lDataCnt \ MAXROWS_114
        Else
            lPagecnt = lDataCnt \ MAXROWS_114 + 1
        End If
        ' With no rows one page is still printed, carrying only the heading. The last-page bound
        ' below then becomes -1, so the row loop does not run.
        If lPagecnt = 0 Then
            lPagecnt = 1
        End If

        Dim lCntData As Integer = 0
        Dim i As Integer = 0
        Do While i <= lPagecnt - 1

            Report.FormOpen(NKYFREE, True)
            Report.LayerSet(LEIYA)
            'Excellビット情報
            PositionSetting(Report, info)

            ' ヘッダ
            Report.Text(TITLEKAISHAMEI, UserContext.Komonsaki.Name)
            Report.Text(PAGENO, i + 1)
            Report.Text(FREEMIDASHINAME, CStr(info.Customize))

            If i <> lPagecnt - 1 Then
                lMaxRows = MAXROWS_114 - 1
            Else
                ' Last row index on the final page: for 230 rows on page 3 (i = 2) it is 230 - 228
                ' - 1 = 1, so two lines are filled.
                lMaxRows = lDataCnt - (MAXROWS_114 * i) - 1
            End If

            Dim j As Integer = 0
            Do While j <= lMaxRows

                ' Field names use the position on the page, zero-padded to three digits (No-001 to
                ' No-114). The printed number is the overall row position, lCntData + 1.
                Report.Text(COLUMN_NO & (j + 1).ToString.PadLeft(3, "0"c), lCntData + 1)
                Report.Text(COLUMN_NAME & (j + 1).ToString.PadLeft(3, "0"c), info.Data.Tables(0).Rows(lCntData).Item(COLUMN_FREEKOUMOKUNAME))
                lCntData += 1

                j += 1

            Loop

            Report.FormClose()

            i += 1

        Loop

    End Sub

End Class
