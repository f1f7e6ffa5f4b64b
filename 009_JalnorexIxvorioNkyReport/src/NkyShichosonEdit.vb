' Fills the multi-page municipality list form from the rows of the M_NkyShichoson table, at forty
' rows per page. Each page opens a new form, sets its layers and header fields, and writes its
' share of rows into numbered slots. A single row index is carried across pages, so rows keep
' their order.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine

<ClassVersion("1.0.0")> _
Public Class NkyShichosonEdit
    Inherits EditBase

#Region "定数定義"

    ''' <summary>帳票テーブル名定数</summary>
    Private Const TB_NKYSHICHOSON As String = "M_NkyShichoson"
    ''' <summary>帳票フォーム名定数</summary>
    Private Const CRF_NKYSHICHOSON As String = "NkyShichoson"
    ''' <summary>レイヤ設定(帳票フォーム文字定数)</summary>
    Private Const LEIYA_DLW As String = "DATA, LABEL, WAKU"
    ''' <summary>不足数をゼロパディングする為の定数</summary>
    Private Const STR_ZERO As String = "0"

#End Region

    ''' <summary>
    ''' 自治体情報一覧表出力関数
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <param name="info"></param>
    ''' <remarks>自治体情報一覧表を編集する</remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        'データ取得
        'データ数
        Dim dataCnt As Integer = info.Data.Tables(TB_NKYSHICHOSON).Rows.Count
        ' The page count is the row count divided by 40, rounded up, and is at least 1. For
        ' example, 85 rows give 3 pages, and 0 rows still give one page that has only the header.
        Dim pageCount As Integer
        If dataCnt = 0 Then
            pageCount = 1
        ElseIf dataCnt Mod 40 = 0 Then
            pageCount = dataCnt \ 40
        Else
            pageCount = dataCnt \ 40 + 1
        End If

        ' The index is not reset per page, so the printed No value keeps counting across pages,
        ' for example 41 at the top of page 2.
        Dim CurrentDataIndex As Integer = 0

        For loopPage As Integer = 0 To pageCount - 1
            Report.FormOpen(CRF_NKYSHICHOSON, True)
            Report.LayerSet(LEIYA_DLW)

            'ページ内件数
            Dim nKensu As Integer

            '座標合わせ
            PositionSetting(Report, info)

            'NkyShichoson.crp
            '項目設定
            Report.Text("Komonsaki", UserContext.Komonsaki.Name)
            Report.Text("PageNo", loopPage + 1)

            ' nKensu is the inclusive last slot index, so 39 fills 40 slots. On the last page, 85
            ' rows give 85 - 80 - 1 = 4, which is five slots. With 0 rows it becomes -1, and the
            ' inner loop is skipped.
            If loopPage <> pageCount - 1 Then
                nKensu = 39
            Else
                nKensu = dataCnt - 40 * loopPage - 1
            End If

            For j As Integer = 0 To nKensu
                ' The slot suffix is zero-padded to two digits, so j = 0 gives "No-01" and j = 39
                ' gives "No-40".
                Report.Text("No-" & (j + 1).ToString.PadLeft(2, STR_ZERO), CurrentDataIndex + 1)
                Report.Text("ShichosonCode-" & (j + 1).ToString.PadLeft(2, STR_ZERO), _
                            info.Data.Tables(TB_NKYSHICHOSON).Rows(CurrentDataIndex).Item("ShichosonCode"))
                Report.Text("ShichosonName-" & (j + 1).ToString.PadLeft(2, STR_ZERO), _
                            info.Data.Tables(TB_NKYSHICHOSON).Rows(CurrentDataIndex).Item("ShichosonName"))
                Report.Text("ShichosonNameFurigana-" & (j + 1).ToString.PadLeft(2, STR_ZERO), _
                            info.Data.Tables(TB_NKYSHICHOSON).Rows(CurrentDataIndex).Item("ShichosonNameFurigana"))
                Report.Text("KozaCode-" & (j + 1).ToString.PadLeft(2, STR_ZERO), _
                            info.Data.Tables(TB_NKYSHICHOSON).Rows(CurrentDataIndex).Item("KozaCode"))
                Report.Text("ShiteiCode-" & (j + 1).ToString.PadLeft(2, STR_ZERO), _
                            info.Data.Tables(TB_NKYSHICHOSON).Rows(CurrentDataIndex).Item("ShiteiCode"))

                CurrentDataIndex += 1
            Next

            ' The form is closed here so that the next page can open a fresh one.
            Report.FormClose()
        Next

    End Sub

End Class
