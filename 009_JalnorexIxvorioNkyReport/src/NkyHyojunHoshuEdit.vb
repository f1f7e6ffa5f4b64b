' Fills the standard-remuneration grade table form: one line per health-insurance row, showing its
' lower and upper monthly bounds, its health grade and amount, and the pension grade and amount
' whose standard remuneration falls inside those bounds. Field names are a fixed prefix plus the
' two-digit line number. blLayer records whether the form is still open, so the Finally block
' closes it only when an exception leaves it open.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' NkyHyojunHoshuEditクラス
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyHyojunHoshuEdit
    Inherits EditBase

    Private Const NKYHYOJUNHOUSHUKENPO As String = "M_NkyHyojunHoushuKenpo"
    Private Const NKYHYOJUNHOUSHUKOUNEN As String = "M_NkyHyojunHoushuKounen"
    Private Const NKYHYOJUNHOSHU As String = "NkyHyojunHoshu"
    ''' <summary>
    ''' Layer list handed to LayerSet right after the form is opened.
    ''' </summary>
    Private Const LEIYA As String = "DATA, LABEL, WAKU"

    Private Const HOUSHUKAGEN As String = "HoushuKagen"
    Private Const HOUSHUJYOGEN As String = "HoushuJyogen"
    Private Const KENPOTOUKYU As String = "KenpoToukyu"
    Private Const HYOJUNHOUSHU As String = "HyojunHoushu"
    Private Const KOUNENTOUKYU As String = "KounenToukyu"

    Private Const STR_ZERO As String = "0"

    ''' <summary>
    ''' Field-name prefixes; line i of the data is written to prefix plus (i + 1) padded to two
    ''' digits, e.g. i = 0 gives "HoushuGetugakuIjyo-01".
    ''' </summary>
    Private Const HOUSHUGETUGAKUIJYO As String = "HoushuGetugakuIjyo-"
    Private Const HOUSHUGETUGAKUMIMAN As String = "HoushuGetugakuMiman-"
    Private Const KENKOHOKENTOUKYU As String = "KenkoHokenToukyu-"
    Private Const KENKOHOKENGETUGAKU As String = "KenkoHokenGetugaku-"
    Private Const KOSEINENKINTOUKYU As String = "KoseiNenkinToukyu-"
    Private Const KOSEINENKINGETUGAKU As String = "KoseiNenkinGetugaku-"
    Private Const KIGO As String = "Kigo-"

    ''' <summary>
    ''' 帳票編集処理
    ''' </summary>
    ''' <param name="Report">帳票(レイアウト)データ</param>
    ''' <param name="info">帳票出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        Dim dcHoushuGetsugakuIjyo As Decimal = 0
        Dim dcHoushuGetsugakuMiman As Decimal = 0
        Dim dcHyojunHoushuA As Decimal = 0
        Dim dcHyojunHoushuB As Decimal = 0
        Dim blLayer As Boolean = False

        Try

            ' blLayer becomes True only after FormOpen succeeds and is reset after the normal
            ' FormClose, so the Finally block never closes the form twice.
            blLayer = False
            Report.FormOpen(NKYHYOJUNHOSHU)
            blLayer = True

            Report.LayerSet(LEIYA)

            PositionSetting(Report, info)

            ' Each health-insurance row becomes one form line; its HoushuKagen and HoushuJyogen
            ' are the bounds for the lookups below.
            For i As Integer = 0 To info.Data.Tables(NKYHYOJUNHOUSHUKENPO).Rows.Count - 1

                dcHoushuGetsugakuIjyo = NullReplace.NDec(info.Data.Tables(NKYHYOJUNHOUSHUKENPO).Rows(i).Item(HOUSHUKAGEN))

                ' The first line's lower bound is printed blank and the others are printed in
                ' thousands format, e.g. 1234567 becomes "1,234,567".
                If 0 = i Then
                    Report.Text(HOUSHUGETUGAKUIJYO & (i + 1).ToString.PadLeft(2, STR_ZERO), String.Empty)
                Else
                    Report.Text(HOUSHUGETUGAKUIJYO & (i + 1).ToString.PadLeft(2, STR_ZERO), _
                                    Microsoft.VisualBasic.Format(dcHoushuGetsugakuIjyo, "##,###,##0"))
                End If

                dcHoushuGetsugakuMiman = NullReplace.NDec(info.Data.Tables(NKYHYOJUNHOUSHUKENPO).Rows(i).Item(HOUSHUJYOGEN))

                ' An upper bound equal to 99999999 is printed blank instead of as a number.
                If 0 = dcHoushuGetsugakuMiman.CompareTo(NullReplace.NDec(99999999)) Then
                    Report.Text(HOUSHUGETUGAKUMIMAN & (i + 1).ToString.PadLeft(2, STR_ZERO), _
                                    String.Empty)
                Else
                    Report.Text(HOUSHUGETUGAKUMIMAN & (i + 1).ToString.PadLeft(2, STR_ZERO), _
                                    Microsoft.VisualBasic.Format(dcHoushuGetsugakuMiman, "##,###,##0"))
                End If

                For j As Integer = 0 To info.Data.Tables(NKYHYOJUNHOUSHUKENPO).Rows.Count - 1
                    dcHyojunHoushuA = NullReplace.NDec(info.Data.Tables(NKYHYOJUNHOUSHUKENPO).Rows(i).Item(HYOJUNHOUSHU))
                    If 0 <= dcHyojunHoushuA.CompareTo(dcHoushuGetsugakuIjyo) _
                      AndAlso 0 < dcHoushuGetsugakuMiman.CompareTo(dcHyojunHoushuA) Then

                        Report.Text(KENKOHOKENTOUKYU & (i + 1).ToString.PadLeft(2, STR_ZERO), _
                                    NullReplace.NInt(info.Data.Tables(NKYHYOJUNHOUSHUKENPO).Rows(i).Item(KENPOTOUKYU)))
                        Report.Text(KENKOHOKENGETUGAKU & (i + 1).ToString.PadLeft(2, STR_ZERO), _
                                    Microsoft.VisualBasic.Format(dcHyojunHoushuA, "##,###,##0"))
                    End If

                Next

                ' Takes the first pension row whose HyojunHoushu satisfies lower bound <= amount <
                ' upper bound, writes its KounenToukyu and amount on the same line, and stops
                ' there because of Exit For; if no row matches, the pension fields of that line
                ' stay unwritten.
                For j As Integer = 0 To info.Data.Tables(NKYHYOJUNHOUSHUKOUNEN).Rows.Count - 1
                    dcHyojunHoushuB = NullReplace.NDec(info.Data.Tables(NKYHYOJUNHOUSHUKOUNEN).Rows(j).Item(HYOJUNHOUSHU))
                    If 0 <= dcHyojunHoushuB.CompareTo(dcHoushuGetsugakuIjyo) _
                      AndAlso 0 < dcHoushuGetsugakuMiman.CompareTo(dcHyojunHoushuB) Then

                        Report.Text(KOSEINENKINTOUKYU & (i + 1).ToString.PadLeft(2, STR_ZERO), _
                                    NullReplace.NInt(info.Data.Tables(NKYHYOJUNHOUSHUKOUNEN).Rows(j).Item(KOUNENTOUKYU)))
                        Report.Text(KOSEINENKINGETUGAKU & (i + 1).ToString.PadLeft(2, STR_ZERO), _
                                    Microsoft.VisualBasic.Format(dcHyojunHoushuB, "##,###,##0"))
                        Exit For
                    End If
                Next
            Next

            ' Normal close; blLayer is cleared at once so Finally does nothing more.
            Report.FormClose()
            blLayer = False

        Finally
            If blLayer Then
                Report.FormClose()
            End If
        End Try
    End Sub

End Class
