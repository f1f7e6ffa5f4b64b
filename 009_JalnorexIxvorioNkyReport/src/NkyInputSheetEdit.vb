' Writes the input sheet to an Excel template through the engine's XlsCreator. Tables(0) lists
' item definitions and Tables(1) lists employees with per-item amounts from column 18 on. The
' header shows the selection ranges, and each item with a non-null column 3 becomes a column
' starting at J4. Each employee whose column 4 is false gets one row starting at row A5. In
' payroll mode (FuncKbn = 2) the template, the company name, how zero amounts are shown, the row
' height and the borders all differ.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyInputSheetEditクラス
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.2.1")> _
Public Class NkyInputSheetEdit
    Inherits EditBase

    ''' <summary>
    ''' FuncKbn value that selects the payroll variant of the sheet.
    ''' </summary>
    Private Const KYUYO As Integer = 2

    ''' <summary>
    ''' 帳票編集処理
    ''' </summary>
    ''' <param name="Report">帳票(レイアウト)データ</param>
    ''' <param name="info">帳票出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        Dim int As Integer
        Dim Customize As NkyInputSheetParametersData = CType(info.Customize, NkyInputSheetParametersData)
        Dim srcData As DataTable = info.Data.Tables(0)
        Dim shainData As DataTable = info.Data.Tables(1)
        Dim xls As ExcelCreator.XlsCreator

        If Customize.FuncKbn = KYUYO Then
            Report.FormOpen("NkyInputSheetKyuyo", True)
        Else
            Report.FormOpen("NkyInputSheet", True)
        End If
        xls = CType(Report, EngineExcel).xlsCreator

        xls.Cell("D1").Value = Customize.KoyouKbnID
        xls.Cell("E1").Value = Customize.KoyouKbnName
        ' The caller passes -1 for an unset office code, so a range is shown when either bound is
        ' set; the missing side is blank, and "すべて" is shown when both are unset.
        If Customize.JigyoshoCodeFrom <> -1 OrElse Customize.JigyoshoCodeTo <> -1 Then              ' 基盤側は、未指定で-1が指定される。
            If Customize.JigyoshoCodeFrom <> -1 Then
                xls.Cell("G2").Value = Customize.JigyoshoCodeFrom
            Else
                xls.Cell("G2").Value = String.Empty
            End If
            xls.Cell("H2").Value = "～"
            If Customize.JigyoshoCodeTo <> -1 Then
                xls.Cell("I2").Value = Customize.JigyoshoCodeTo
            Else
                xls.Cell("I2").Value = String.Empty
            End If
        Else
            xls.Cell("G2").Value = "すべて"
            xls.Cell("H2").Value = String.Empty
            xls.Cell("I2").Value = String.Empty
        End If
        ' Department and employee ranges use an empty string for unset and are written as they are
        ' when either bound is set.
        If String.Empty.Equals(Customize.BukaCodeFrom) = False OrElse String.Empty.Equals(Customize.BukaCodeTo) = False Then                ' 基盤側は、未指定で""が指定される
            xls.Cell("M2").Value = Customize.BukaCodeFrom
            xls.Cell("N2").Value = "～"
            xls.Cell("O2").Value = Customize.BukaCodeTo
        Else
            xls.Cell("M2").Value = "すべて"
            xls.Cell("N2").Value = String.Empty
            xls.Cell("O2").Value = String.Empty
        End If
        If String.Empty.Equals(Customize.ShainCodeFrom) = False OrElse String.Empty.Equals(Customize.ShainCodeTo) = False Then                ' 基盤側は、未指定で""が指定される
            xls.Cell("S2").Value = Customize.ShainCodeFrom
            xls.Cell("T2").Value = "～"
            xls.Cell("U2").Value = Customize.ShainCodeTo
        Else
            xls.Cell("S2").Value = "すべて"
            xls.Cell("T2").Value = String.Empty
            xls.Cell("U2").Value = String.Empty
        End If


        If Customize.FuncKbn = KYUYO Then
            xls.Cell("H3").Value = UserContext.Komonsaki.Name
        End If

        Dim n As Integer = 0
        ' n counts only items with a non-null column 3, so item headings are packed into
        ' consecutive columns from J4 with no gaps for skipped items.
        For i As Integer = 0 To srcData.Rows.Count - 1
            If IsDBNull(srcData.Rows(i).Item(3)) = False Then
                xls.Cell("J4", n, 0).Value = srcData.Rows(i).Item(5)
                n = n + 1
            End If
        Next

        int = 0
        For Each dr As DataRow In shainData.Rows

            ' Only employees whose column 4 is false are written; int counts written rows, so the
            ' sheet stays gap-free and the sequence number is int + 1.
            If NullReplace.NBool(dr.Item(4)) = False Then
                ' Copies the current row template before it is filled, so the next written
                ' employee has a formatted row to use.
                xls.RowCopy(int + 4, int + 5)

                xls.Cell("A5", 0, int).Value = int + 1
                If NullReplace.NBool(dr.Item(NullReplace.NInt(4))) = False Then
                    xls.Cell("A5", 1, int).Value = 0
                Else
                    xls.Cell("A5", 1, int).Value = 1
                End If
                If NullReplace.NBool(dr.Item(NullReplace.NInt(5))) = False Then
                    xls.Cell("A5", 2, int).Value = 0
                Else
                    xls.Cell("A5", 2, int).Value = 1
                End If


                ' Column 3 of the employee row chooses which set of six columns fills sheet
                ' columns 3 to 8: columns 6, 7, 10, 11, 14, 15 when it is set, and 8, 9, 12, 13,
                ' 16, 17 when it is DBNull.
                If dr.Item(3) Is DBNull.Value = False Then
                    xls.Cell("A5", 3, int).Value = dr.Item(6)
                    xls.Cell("A5", 4, int).Value = dr.Item(7)
                    xls.Cell("A5", 5, int).Value = dr.Item(10)
                    xls.Cell("A5", 6, int).Value = dr.Item(11)
                    xls.Cell("A5", 7, int).Value = dr.Item(14)
                    xls.Cell("A5", 8, int).Value = dr.Item(15)
                Else
                    xls.Cell("A5", 3, int).Value = dr.Item(8)
                    xls.Cell("A5", 4, int).Value = dr.Item(9)
                    xls.Cell("A5", 5, int).Value = dr.Item(12)
                    xls.Cell("A5", 6, int).Value = dr.Item(13)
                    xls.Cell("A5", 7, int).Value = dr.Item(16)
                    xls.Cell("A5", 8, int).Value = dr.Item(17)
                End If

                ' Amount for item m is dr.Item(18 + m), but it is placed at packed column n, which
                ' advances only for items that have a heading. This keeps each amount under the
                ' heading written in the first loop, e.g. with item 1 skipped, item 2's amount
                ' lands in the second column.
                n = 0
                For m As Integer = 0 To srcData.Rows.Count - 1
                    If srcData.Rows(m).Item(3) Is DBNull.Value = False Then
                        ' In payroll mode, zero amounts are left blank and the column still
                        ' advances.
                        If Customize.FuncKbn <> KYUYO OrElse NullReplace.NDec(dr.Item(18 + m)) <> 0 Then
                            xls.Cell("J5", n, int).Value = dr.Item(18 + m)
                        End If
                        n = n + 1
                    End If
                Next

                If Customize.FuncKbn = KYUYO Then
                    xls.Cell("A5", 0, int).RowHeight = 12
                End If

                int = int + 1
            End If
        Next

        If Customize.FuncKbn = KYUYO Then

            ' The print area and borders span n item columns and int employee rows, so both loops
            ' must finish before this point.
            xls.PrintArea(7, 2, 8 + n, 3 + int)
            xls.Pos(7, 3, 8 + n, 3 + int).Attr.Box(ExcelCreator.xlBoxType.Inside, ExcelCreator.xlLineStyle.OutsideFrame)            ' 「内側横線」と「内側縦線」
            ' Adds a bottom border after every fifth employee row, e.g. int = 12 gives Floor(12 /
            ' 5) = 2 lines, under rows 5 and 10.
            For j As Integer = 1 To CInt(Math.Floor(int / 5))
                xls.Pos(7, 3 + 5 * j, 8 + n, 3 + 5 * j).Attr.Box(ExcelCreator.xlBoxType.Bottom, ExcelCreator.xlLineStyle.InsideFrame)
            Next
            xls.Pos(7, 3, 8 + n, 3).Attr.Box(ExcelCreator.xlBoxType.All, ExcelCreator.xlLineStyle.InsideFrame)
            xls.Pos(7, 3, 8 + n, 3).Attr.Box(ExcelCreator.xlBoxType.Bottom, ExcelCreator.xlLineStyle.InsideFrame)
            xls.Pos(7, 3 + int, 8 + n, 3 + int).Attr.Box(ExcelCreator.xlBoxType.Bottom, ExcelCreator.xlLineStyle.InsideFrame)


        End If

        Report.FormClose()
    End Sub

End Class
