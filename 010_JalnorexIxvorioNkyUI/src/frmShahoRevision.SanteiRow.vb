' Fills the insurance calculation revision grid from one calculation record. Each record is spread
' over three consecutive grid rows starting at i*3, so record 0 uses rows 0–2 and record 1 uses
' rows 3–5. Nullable fields are tested through their N-prefixed counterparts against DBNull, and a
' null field is shown as empty text. Codes are turned into display labels, and yyyymm values are
' turned into first-of-month dates. Two form-level flags, isTokureiYokugetsu and
' koteikyuHendouSetFlg, change how month counts and the fixed-pay change column appear.
Option Strict On
Option Explicit On 

Imports System.Reflection.Assembly
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' 社会保険算定書修正画面
''' </summary>
''' <remarks></remarks>
Partial Public Class frmShahoRevision
    Inherits frmNkyBase

#Region "定数、変数"


    '処理年月日ロジック

#End Region

#Region "画面制御、状態遷移"


#End Region

#Region "画面設定"

    ''' <summary>
    ''' 算定データセット
    ''' </summary>
    ''' <param name="i">行インデックス</param>
    ''' <param name="dtRow">対象レコード</param>
    Private Sub setSanteiData(ByVal i As Integer, ByVal dtRow As NkyShahoSanteiData.T_NkyShahoSanteiRow)

        ' Each typed property is read only after its N-prefixed value is known not to be DBNull. A
        ' null field writes empty text, so no value from a record shown earlier in the same cell
        ' remains.
        If dtRow.NJigyoshoCode IsNot DBNull.Value Then
            Me.dgdHokenSantei(1, i * 3).Text = CStr(dtRow.JigyoshoCode)
        Else
            Me.dgdHokenSantei(1, i * 3).Text = String.Empty
        End If
        If dtRow.NJigyoshoName IsNot DBNull.Value Then
            Me.dgdHokenSantei(2, i * 3).Text = dtRow.JigyoshoName
        Else
            Me.dgdHokenSantei(2, i * 3).Text = String.Empty
        End If
        If dtRow.NBukaCode IsNot DBNull.Value Then
            Me.dgdHokenSantei(1, i * 3 + 1).Text = dtRow.BukaCode
        Else
            Me.dgdHokenSantei(1, i * 3 + 1).Text = String.Empty
        End If
        If dtRow.NBukaName IsNot DBNull.Value Then
            Me.dgdHokenSantei(2, i * 3 + 1).Text = dtRow.BukaName
        Else
            Me.dgdHokenSantei(2, i * 3 + 1).Text = String.Empty
        End If
        If dtRow.NKenpoCode IsNot DBNull.Value Then
            Me.dgdHokenSantei(0, i * 3 + 2).Text = dtRow.KenpoCode
        Else
            Me.dgdHokenSantei(0, i * 3 + 2).Text = String.Empty
        End If
        If dtRow.NShainCode IsNot DBNull.Value Then
            Me.dgdHokenSantei(1, i * 3 + 2).Text = dtRow.ShainCode
        Else
            Me.dgdHokenSantei(1, i * 3 + 2).Text = String.Empty
        End If
        If dtRow.NShainName IsNot DBNull.Value Then
            Me.dgdHokenSantei(2, i * 3 + 2).Text = dtRow.ShainName
        Else
            Me.dgdHokenSantei(2, i * 3 + 2).Text = String.Empty
        End If
        Dim birthdayText As String
        Dim JyuzenKaiteiTukiStr As String
        If dtRow.NBirthday IsNot DBNull.Value Then
            Dim jpEra As JapaneseEra

            ' The birthday is shown as the first character of the era name followed by year, month
            ' and day, with no zero padding. For example, year 5, month 3, day 9 gives that
            ' character plus 5年3月9日.
            jpEra = Me.DateUtil.ToJapaneseEra(dtRow.Birthday)
            '2015/08/16 税務対応 start

            '和暦-年-月-日に変更
            birthdayText = jpEra.Era.Substring(0, 1) + jpEra.Year.ToString + "年" + jpEra.Month.ToString + "月" + jpEra.Day.ToString + "日"

            Me.dgdHokenSantei(PART_NISSU, i * 3).Text = birthdayText
            '2015/08/16 税務対応 end
        Else
            With Me.dgdHokenSantei
                .Item(PART_NISSU, i * 3).Text = String.Empty
            End With
        End If
        With Me.dgdHokenSantei
            ' Column 9 holds one month count per row of the record, and these counts are adjusted
            ' below when isTokureiYokugetsu is set.
            .Item(9, i * 3).Text = CStr(dtRow.ShiharaiKisoTsuki1)
            .Item(9, i * 3 + 1).Text = CStr(dtRow.ShiharaiKisoTsuki2)
            .Item(9, i * 3 + 2).Text = CStr(dtRow.ShiharaiKisoTsuki3)

            '特例有給対象月の場合、対象月数が+1された状態なので1-0-0表示にする
            If Me.isTokureiYokugetsu Then

                '特例有給月でなくても0のケースがあるのでEmpty値でない場合+1をセット
                For rowOffset As Integer = 0 To 2
                    ' Only non-empty cells are adjusted. A count of 12 or more becomes 1, and
                    ' anything lower is increased by one, so 11 becomes 12, 12 becomes 1 and 0
                    ' becomes 1. Integer.Parse expects whole-number text here.
                    If Not .Item(9, i * 3 + rowOffset).Text.Equals(String.Empty) Then
                        If 12 <= Integer.Parse(.Item(9, i * 3 + rowOffset).Text) Then
                            .Item(9, i * 3 + rowOffset).Text = "1"
                        Else
                            .Item(9, i * 3 + rowOffset).Text = (Integer.Parse(.Item(9, i * 3 + rowOffset).Text) + 1).ToString
                        End If
                    End If
                Next
            End If
            ' Base days are set through Value rather than Text, unlike the neighbouring columns.
            .Item(10, i * 3).Value = dtRow.ShiharaiKisoNissu1
            .Item(10, i * 3 + 1).Value = dtRow.ShiharaiKisoNissu2
            .Item(10, i * 3 + 2).Value = dtRow.ShiharaiKisoNissu3
            ' Cash payments go to the SANTEI_KISONISSU_TANJIKAN column and in-kind payments go to
            ' column 12, with one month per row.
            .Item(SANTEI_KISONISSU_TANJIKAN, i * 3).Text = CStr(dtRow.KinsenShiharai1)
            .Item(12, i * 3).Text = CStr(dtRow.GenbutsuShiharai1)
            .Item(SANTEI_KISONISSU_TANJIKAN, i * 3 + 1).Text = CStr(dtRow.KinsenShiharai2)
            .Item(12, i * 3 + 1).Text = CStr(dtRow.GenbutsuShiharai2)
            .Item(SANTEI_KISONISSU_TANJIKAN, i * 3 + 2).Text = CStr(dtRow.KinsenShiharai3)
            .Item(12, i * 3 + 2).Text = CStr(dtRow.GenbutsuShiharai3)
            ' The remuneration's null state alone decides whether both the previous health
            ' remuneration (second row) and its grade (third row) are shown. Column 6 below
            ' follows the same pattern for pension.
            If dtRow.NJyuzenKenpoHoushu IsNot DBNull.Value Then
                .Item(3, i * 3 + 1).Text = CStr(dtRow.JyuzenKenpoHoushu)
                .Item(3, i * 3 + 2).Text = CStr(dtRow.JyuzenKenpoToukyu)
            Else
                .Item(3, i * 3 + 1).Text = String.Empty
                .Item(3, i * 3 + 2).Text = String.Empty
            End If
            '2015/08/31　過年度遡及対応 Start
            If dtRow.NJyuzenKounenHoushu IsNot DBNull.Value Then
                .Item(6, i * 3 + 1).Text = CStr(dtRow.JyuzenKounenHoushu)
                .Item(6, i * 3 + 2).Text = CStr(dtRow.JyuzenKounenToukyu)
            Else
                .Item(6, i * 3 + 1).Text = String.Empty
                .Item(6, i * 3 + 2).Text = String.Empty
            End If
            '2015/08/31　過年度遡及対応 End
            If dtRow.NJyuzenKaiteiTsuki IsNot DBNull.Value AndAlso Not NullReplace.NStr(dtRow.NJyuzenKaiteiTsuki).Equals("000000") Then
                JyuzenKaiteiTukiStr = dtRow.JyuzenKaiteiTsuki
                '2015/06/22 税務対応 start
                .Item(KISAN_NISSU, i * 3 + 2).Text = JyuzenKaiteiTukiStr.Substring(0, 4) + "年" + JyuzenKaiteiTukiStr.Substring(4, 2) + "月"
                '2015/06/22 税務対応 end
            Else
                ' Clearing with DataOnly removes the cell value but keeps the cell's formatting.
                .Clear(New GrapeCity.Win.ElTabelle.Range(KISAN_NISSU, i * 3 + 2, KISAN_NISSU, i * 3 + 2), GrapeCity.Win.ElTabelle.DataTransferMode.DataOnly)
            End If
            ' TekiyoKaishiYm is read as a yyyymm integer and formatted with a fixed day of 01, so
            ' 201509 becomes "2015/09/01" and is parsed into that date. The same column holds the
            ' birthday in the first row and the insurance type in the second.
            Dim tekiyoKaishiYm As Date = Date.Parse(Format(CInt(dtRow.TekiyoKaishiYm), "0000/00/'01'"))
            .Item(PART_NISSU, i * 3 + 2).Value = tekiyoKaishiYm

            '社保種別のセット
            Me.dgdHokenSantei(PART_NISSU, i * 3 + 1).Text = getShahoSyubetu(dtRow.ShahoShubetsu)

            ' Column 13 holds each month's payment total. Column 14 stacks the overall total, the
            ' average and the revised average in its three rows.
            .Item(13, i * 3).Text = CStr(dtRow.ShiharaiGakuKei1)
            .Item(13, i * 3 + 1).Text = CStr(dtRow.ShiharaiGakuKei2)
            .Item(13, i * 3 + 2).Text = CStr(dtRow.ShiharaiGakuKei3)
            .Item(14, i * 3).Text = CStr(dtRow.ShikyuGoukei)
            If dtRow.NShikyuHeikin IsNot DBNull.Value Then
                .Item(14, i * 3 + 1).Text = CStr(dtRow.ShikyuHeikin)
            Else
                .Item(14, i * 3 + 1).Text = String.Empty
            End If
            If dtRow.NShuseiHeikin IsNot DBNull.Value Then
                .Item(14, i * 3 + 2).Text = CStr(dtRow.ShuseiHeikin)
            Else
                .Item(14, i * 3 + 2).Text = String.Empty
            End If
            ' Decided remuneration and grade for health insurance (column 5) and pension (column
            ' 8) are written without null checks, remuneration in the second row and grade in the
            ' third.
            .Item(5, i * 3 + 1).Text = CStr(dtRow.KetteiKenpoHoushu)
            .Item(8, i * 3 + 1).Text = CStr(dtRow.KetteiKounenHoushu)
            .Item(5, i * 3 + 2).Text = CStr(dtRow.KetteiKenpoToukyu)
            .Item(8, i * 3 + 2).Text = CStr(dtRow.KetteiKounenToukyu)

            ' From top to bottom, column 16 holds the retroactive payment, the raise/decrease
            ' label and the raise/decrease month.
            If dtRow.NSokyuShiharai IsNot DBNull.Value Then
                .Item(16, i * 3).Text = CStr(dtRow.SokyuShiharai)
            Else
                .Item(16, i * 3).Text = String.Empty
            End If
            Dim ShokoukyuKbn As String = String.Empty
            ' Codes other than "1" and "2" leave the label empty.
            If "1".Equals(dtRow.ShokoukyuKbn) Then
                ShokoukyuKbn = "昇給"
            ElseIf "2".Equals(dtRow.ShokoukyuKbn) Then
                ShokoukyuKbn = "降給"
            End If
            .Item(16, i * 3 + 1).Text = ShokoukyuKbn
            ' The raise/decrease month becomes a first-of-month date only when it is non-empty and
            ' numeric. Otherwise the cell value is set to DBNull rather than to empty text.
            If dtRow.NShokoukyuYm IsNot DBNull.Value AndAlso Not NullReplace.NStr(dtRow.NShokoukyuYm).Equals(String.Empty) Then
                If IsNumeric(dtRow.ShokoukyuYm) Then
                    Dim tekiyoKaishiYm2 As Date = Date.Parse(Format(CInt(dtRow.NShokoukyuYm), "0000/00/'01'"))
                    .Item(16, i * 3 + 2).Value = tekiyoKaishiYm2
                Else
                    .Item(16, i * 3 + 2).Value = DBNull.Value
                End If
            Else
                .Item(16, i * 3 + 2).Value = DBNull.Value
            End If
            ' The reason text shares the KISAN_NISSU column with the previous revision month,
            ' which sits one row below it.
            If dtRow.NRiyu IsNot DBNull.Value Then
                .Item(KISAN_NISSU, i * 3 + 1).Text = dtRow.Riyu
            Else
                .Item(KISAN_NISSU, i * 3 + 1).Text = String.Empty
            End If
            ' The management ID is stored in column 18 of the record's first row.
            .Item(18, i * 3).Text = CStr(dtRow.KanriID)
            Dim strKbn As String = CStr(dtRow.SanteiKbn)
            ' Calculation type "1" shows SHAHO_GEPPEN and "2" shows nothing. Any other value falls
            ' through to SHAHO_SANTEI.
            If strKbn.Equals("1") Then
                .Item(0, i * 3).Text = SHAHO_GEPPEN
            ElseIf strKbn.Equals("2") Then
                .Item(0, i * 3).Text = String.Empty
            Else
                .Item(0, i * 3).Text = SHAHO_SANTEI
            End If

            Dim kouteikyuHendouKbnStr As String = String.Empty

            ' KoteikyuHendouKbn maps "0", "1" and "2" to the stay, up and down labels. Any other
            ' value leaves the text empty.
            If dtRow.KoteikyuHendouKbn.Equals("0") Then
                kouteikyuHendouKbnStr = KOTEIKYUHENDOU_STAY

            ElseIf dtRow.KoteikyuHendouKbn.Equals("1") Then
                kouteikyuHendouKbnStr = KOTEIKYUHENDOU_UP

            ElseIf dtRow.KoteikyuHendouKbn.Equals("2") Then
                kouteikyuHendouKbnStr = KOTEIKYUHENDOU_DOWN

            End If

            ' The label is shown only when koteikyuHendouSetFlg is set. Otherwise the cell is
            ' blanked even though the code was mapped.
            If Me.koteikyuHendouSetFlg Then
                .Item(0, i * 3 + 1).Text = kouteikyuHendouKbnStr
            Else
                .Item(0, i * 3 + 1).Text = String.Empty
            End If

            '固定給変動区分が「変動有」で変動区分が変わっていればセルを緑色にする
            If Me.koteikyuHendouSetFlg AndAlso dtRow.KoteikyuHendouKbnChangeKbn Then
                ' The green colour marks a changed fixed-pay category only while the flag is on.
                ' The else branch sets the lavender colour in every other case, so a row refilled
                ' for another record does not keep an earlier highlight.
                Me.dgdHokenSantei.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i * 3 + 1), Color.FromArgb(216, 228, 187))
            Else
                Me.dgdHokenSantei.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i * 3 + 1), Color.FromArgb(220, 210, 255))
            End If


        End With
    End Sub

#End Region

End Class
