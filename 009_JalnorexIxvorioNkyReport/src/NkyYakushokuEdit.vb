' Prints the M_NkyYakushoku table on the NkyYakushoku form, 40 rows per page. For each page the
' form is opened, layers and common fields are set, the client name and page number are written,
' the detail rows are filled, and the form is closed before the next page. rowCnt runs across
' pages, so each table row is printed once with its overall sequence number. Flag columns print as
' あり or なし, and category codes 1, 2 and 3 print as their labels.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 入社情報編集　帳票エディット
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyYakushokuEdit
    Inherits EditBase

    'エンジン定数
    Private Const NKYYAKUSHOKU As String = "M_NkyYakushoku"
    ''' <summary>
    ''' Form opened for each page; the table name above selects the rows.
    ''' </summary>
    Private Const NKYYAKUSHOKUEDIT As String = "NkyYakushoku"

    'レイヤ定数
    Private Const LEIYA As String = "DATA, LABEL, WAKU" '画面・帳票共通項目

    '定数定義
    Private Const STR_ZERO As String = "0" '文字項目ゼロセット

    ''' <summary>
    ''' 帳票出力処理編集
    ''' </summary>
    ''' <param name="Report"></param>
    ''' <param name="info"></param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        Dim cnt As Integer
        Dim PageMAX As Integer
        Dim pCnt As Integer
        Dim dRowCnt As Integer
        Dim iCnt As Integer
        Dim rowCnt As Integer = 0


        '行数とページ数を取得
        cnt = info.Data.Tables(NKYYAKUSHOKU).Rows.Count
        ' Page count is the row count divided by 40, rounded up, with at least one page: 0 rows
        ' give 1, 80 give 2 and 81 give 3.
        If cnt = 0 Then
            PageMAX = 1
        ElseIf cnt Mod 40 = 0 Then
            PageMAX = cnt \ 40
        Else
            PageMAX = cnt \ 40 + 1
        End If
        '1ページ目　会社名　出力
        For pCnt = 0 To PageMAX - 1
            '帳票オープン
            Report.FormOpen(NKYYAKUSHOKUEDIT, True)

            'レイヤセット
            Report.LayerSet(LEIYA)

            '共通項目セット
            PositionSetting(Report, info)

            '会社情報セット
            Report.Text("KaishaMei", UserContext.Komonsaki.Name)
            Report.Text("PageNo", pCnt + 1)

            '明細セット
            If pCnt <> PageMAX - 1 Then
                ' dRowCnt is the last detail index on this page: 39 on full pages. On the last
                ' page it is the remainder minus one, so 81 rows give 81 - 80 - 1 = 0, one row on
                ' page 3.
                dRowCnt = 39
            Else
                ' With no rows this is -1, so the detail loop does not run and a single empty page
                ' is printed.
                dRowCnt = cnt - (40 * pCnt) - 1
            End If


            For iCnt = 0 To dRowCnt

                With info.Data.Tables(NKYYAKUSHOKU).Rows(rowCnt)

                    ' Field names carry the two-digit line on the page, 01 to 40, while No shows
                    ' rowCnt + 1, the position in the whole table.
                    Report.Text("No-" & (iCnt + 1).ToString.PadLeft(2, "0"c), rowCnt + 1)

                    Report.Text("YakushokuID-" & (iCnt + 1).ToString.PadLeft(2, "0"c), .Item("YakushokuCode"))

                    Report.Text("YakushokuName-" & (iCnt + 1).ToString.PadLeft(2, "0"c), .Item("YakushokuName"))

                    ' A null flag prints blank; otherwise CBool chooses between あり and なし.
                    If (.Item("ZangyouKeisanFlg") Is DBNull.Value) = True Then
                        Report.Text("ZangyouKeisanFlg-" & (iCnt + 1).ToString.PadLeft(2, "0"c), String.Empty)
                    ElseIf CBool(.Item("ZangyouKeisanFlg")) = True Then
                        Report.Text("ZangyouKeisanFlg-" & (iCnt + 1).ToString.PadLeft(2, "0"c), "あり")
                    Else
                        Report.Text("ZangyouKeisanFlg-" & (iCnt + 1).ToString.PadLeft(2, "0"c), "なし")
                    End If

                    If (.Item("FushurouKeisanFlg") Is DBNull.Value) = True Then
                        Report.Text("FushurouKeisanFlg-" & (iCnt + 1).ToString.PadLeft(2, "0"c), String.Empty)
                    ElseIf CBool(.Item("FushurouKeisanFlg")) = True Then
                        Report.Text("FushurouKeisanFlg-" & (iCnt + 1).ToString.PadLeft(2, "0"c), "あり")
                    Else
                        Report.Text("FushurouKeisanFlg-" & (iCnt + 1).ToString.PadLeft(2, "0"c), "なし")
                    End If

                    If (.Item("YakushokuKbn") Is DBNull.Value) = True Then
                        Report.Text("YakushokuKbn-" & (iCnt + 1).ToString.PadLeft(2, "0"c), String.Empty)
                    Else
                        ' Codes other than 1, 2 and 3 leave the field unwritten.
                        Select Case NullReplace.NStr(.Item("YakushokuKbn"))
                            Case "1"
                                Report.Text("YakushokuKbn-" & (iCnt + 1).ToString.PadLeft(2, "0"c), "役員")
                            Case "2"
                                Report.Text("YakushokuKbn-" & (iCnt + 1).ToString.PadLeft(2, "0"c), "社員")
                            Case "3"
                                Report.Text("YakushokuKbn-" & (iCnt + 1).ToString.PadLeft(2, "0"c), "臨時員")
                        End Select
                    End If

                End With
                ' rowCnt is not reset per page, so the next page continues from the next table
                ' row.
                rowCnt = rowCnt + 1
            Next iCnt

            '帳票クローズ
            Report.FormClose()

        Next pCnt


    End Sub

End Class
