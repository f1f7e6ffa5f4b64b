' Fills a fixed form of 14 detail rows per page from the rows of the T_NkyShahoSantei table, using
' the CustomInfo row for the grouping flag and the calculation start month. OutputEdit first works
' out the page count, then opens one form per page and walks the table with a single row cursor
' that carries over from page to page. When PrintJimusyo is "1", a new page starts at each change
' of JigyoshoCode between adjacent rows and after every 14 rows of one office; otherwise rows
' simply fill 14 per page. editMoneyComma formats amounts and EditWarekiNen formats era years for
' the fields.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data


'************************************************************
'* クラス名     : 労働保険報酬算定届用紙
'* バージョン   : 1.0
'* 作成日       : 2009/12/02
'************************************************************

<ClassVersionAttribute("12.1.0")> _
Public Class NkySanteiGeppenEdit
    Inherits EditBase

    ''' <summary>
    ''' Name of the DataSet table that supplies every detail row; all row reads in OutputEdit index
    ''' into it.
    ''' </summary>
    Private Const NKYSHAHOSANTEI As String = "T_NkyShahoSantei"

    '帳票定数
    Private Const NKYSANTEIGEPPENEDIT As String = "NkySanteiGeppen"
    ''' <summary>
    ''' Layer list passed to LayerSet each time a page form is opened.
    ''' </summary>
    Private Const LEIYA As String = "DATA, LABEL, WAKU"

    ''' <summary>
    ''' Compared against the KenpoToukyuKekka and KounenToukyuKekka values to decide the "同等" marks.
    ''' </summary>
    Private Const STR_ZERO As String = "0"

    '************************************************************
    '* 機能         : データ編集
    '*
    '* 返り値       : なし
    '*
    '* 機能説明     : 帳票にデータを設定します。
    '*
    '* 備考         : なし
    '*
    '* 引数1        : Report（Out/EngineBase):帳票エンジンオブジェクト
    '* 引数2        : info　（In/OutputInfoItem):帳票情報
    '*
    '************************************************************
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        ' First holds the number of pages to print and then serves as the bound of the page loop,
        ' so it must be final before that loop starts.
        Dim PageIndex As Integer

        Dim TotalRecord As Integer

        Dim ListRecord As Integer

        ' Counts consecutive same-office row pairs while pages are counted in grouped mode, and is
        ' reset at each page break.
        Dim TsukiRecord As Integer

        Dim i As Integer

        Dim j As Integer

        ' Number of row slots the current page will try to fill; in grouped mode the row loop may
        ' stop earlier at an office change.
        Dim DetailRecord As Integer

        Dim JigyoshoCode As String

        Dim NextJigyoshoCode As String

        Dim santeiKbn As Integer

        Dim ShogenSantei As String

        Dim ShogenSa As String

        Dim KyushogenSantei As String

        Dim KyushogenSa As String

        Dim HantaiKenpo As String

        Dim HantaiKounen As String

        Dim className As String

        Dim ShokoukyuVal As String

        Dim TekiyoKaishiYmVal As String

        Dim ShokoukyuYmVal As String

        Dim KaiteiVal As String


        Dim PrintBirthday As Date

        Dim wareki_ym As JapaneseEra

        Dim PrintJimusyo As String

        TotalRecord = info.Data.Tables(NKYSHAHOSANTEI).Rows.Count

        PageIndex = 0

        Dim date_util As New DateUtil

        ' Reads Rows(0) of CustomInfo, so that table must hold at least one row or this line
        ' throws.
        PrintJimusyo = NullReplace.NStr(info.Data.Tables("CustomInfo").Rows(0).Item("PrintJimusyo"))

        ' Expected as a yyyyMM string; characters 5–6 are read later as the month.
        Dim SanteiKaishiYm As String = NullReplace.NStr(info.Data.Tables("CustomInfo").Rows(0).Item("SanteiKaishiYm"))

        If PrintJimusyo.Equals("1") Then

            TsukiRecord = 0

            ' The pair loop below only counts page breaks, so the first page is added here; with
            ' one row the loop never runs and the result is 1 page, with no rows it is 0.
            If TotalRecord <> 0 Then
                PageIndex = 1
            End If

            ' Compares each row with the next one, stopping at TotalRecord - 2 so that j + 1 stays
            ' inside the table.
            For j = 0 To TotalRecord - 2
                JigyoshoCode = NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(j).Item("JigyoshoCode"))
                NextJigyoshoCode = NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(j + 1).Item("JigyoshoCode"))

                If JigyoshoCode.Equals(NextJigyoshoCode) Then
                    TsukiRecord = TsukiRecord + 1
                    ' A 15-row office gives 14 equal pairs, so the count reaches 14 at the pair
                    ' ending in its 15th row and that row goes to a new page; 14 rows give only 13
                    ' pairs and no extra page.
                    If TsukiRecord >= 14 Then
                        '同じ事業所のレコードが14件に達すると１枚用紙を追加する。
                        PageIndex = PageIndex + 1
                        TsukiRecord = 0
                    End If
                Else
                    ' Office code changes between row j and row j + 1, so row j + 1 begins a new
                    ' page and the per-office count restarts.
                    PageIndex = PageIndex + 1
                    TsukiRecord = 0
                End If

            Next

        Else
            ' Plain paging is a ceiling division: 30 rows give 30 \ 14 = 2 with remainder 2, so 3
            ' pages; 28 rows give exactly 2.
            If TotalRecord Mod 14 = 0 Then
                PageIndex = TotalRecord \ 14
            Else
                PageIndex = TotalRecord \ 14 + 1

            End If
        End If

        ' Shared row cursor for all pages; it advances only after a row has been printed.
        ListRecord = 0


        For i = 0 To PageIndex - 1

            ' Each page is a fresh form opened here and closed by FormClose at the end of the page
            ' loop, so every field below is set on the current page.
            Report.FormOpen(NKYSANTEIGEPPENEDIT, True)

            Report.LayerSet(LEIYA)

            '各種項目の位置情報を設定する
            PositionSetting(Report, info)

            Report.Text("Title-KaishaMei", UserContext.Komonsaki.Name)

            ' Page numbers printed on the form are 1-based.
            Report.Text("PageNo", i + 1)

            If i <> PageIndex - 1 Then
                ' Pages before the last always offer all 14 slots.
                DetailRecord = 14
            ElseIf PrintJimusyo.Equals("1") And ListRecord < TotalRecord Then
                ' In grouped mode the last page also offers 14 slots and relies on the
                ' office-change check and the end-of-table check in the row loop to stop.
                DetailRecord = 14
            Else
                ' In plain mode the last page takes the remainder: with 30 rows and i = 2 this is
                ' 30 - 28 = 2 slots.
                DetailRecord = TotalRecord - 14 * i
            End If

            '*****************************************************************
            '*明細＆帳票
            '*****************************************************************

            For j = 0 To DetailRecord - 1

                ' All display values are cleared for each row because some are only set on a match
                ' (the "同等" marks), and they would otherwise carry over from the previous row.
                ShokoukyuVal = ""
                ShogenSantei = ""
                KyushogenSantei = ""
                HantaiKenpo = ""
                HantaiKounen = ""
                ShogenSa = ""
                KyushogenSa = ""

                ' Slot number on the current page; only its zero test is used, to let the first
                ' slot of a page skip the office-change check.
                Dim idx As Integer = j

                '連続帳票ムスビ、同じ事業所は　連続判定済となる

                If PrintJimusyo.Equals("1") And ListRecord < TotalRecord Then

                    ' The first slot of a page prints whatever row the cursor points at, so a page
                    ' that begins a new office is not left empty.
                    If idx > 0 Then
                        ' Compares the previous printed row with the current one; on a change the
                        ' loop exits, the remaining slots stay blank and the cursor still points
                        ' at the new office's first row for the next page.
                        JigyoshoCode = NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord - 1).Item("JigyoshoCode"))
                        NextJigyoshoCode = NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JigyoshoCode"))

                        If Not JigyoshoCode.Equals(NextJigyoshoCode) Then
                            Exit For
                        End If
                    End If
                Else
                    ' Stops at the end of the table, both in plain mode and in grouped mode once
                    ' every row has been printed.
                    If ListRecord >= TotalRecord Then
                        Exit For
                    End If
                End If

                ' Calculation type of the row: 0 is printed as "算定", 1 as "月変", any other value as
                ' blank.
                santeiKbn = NullReplace.NInt(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("santeiKbn"))


                ' Reads the month part of SanteiKaishiYm; for "202404" the substring is "04" and
                ' the April rules apply.
                If SanteiKaishiYm.Substring(4, 2).Equals("04") = True Then
                    ' For type 1 in April the grade difference decides the label: a KenpoToukyuSa
                    ' of -1 gives "算定", while 2 or -3 gives "月変".
                    If santeiKbn = 1 Then
                        '4月の場合、前年度分の判定は昇降給有分が残る
                        If Math.Abs(NullReplace.NInt(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KenpoToukyuSa"))) < 2 Then
                            ShogenSantei = "算定"
                        Else
                            ShogenSantei = "月変"
                        End If

                        If Math.Abs(NullReplace.NInt(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KounenToukyuSa"))) < 2 Then
                            KyushogenSantei = "算定"
                        Else
                            KyushogenSantei = "月変"
                        End If

                    ElseIf santeiKbn = 0 Then
                        '4月の場合、前年度分の判定は合せて算定となる
                        ShogenSantei = "算定"
                        KyushogenSantei = "算定"
                    Else
                        '4月の場合、前年度分の判定は変えて変更なしとなる
                        ShogenSantei = ""
                        KyushogenSantei = ""
                    End If
                Else
                    ' Outside April a type-1 row is labelled only when the grade difference is 2
                    ' or more either way, otherwise left blank; other types stay blank.
                    If santeiKbn = 1 Then
                        '月変のレコードは変動保険料に月変PGより更新される等級差が残る
                        If Math.Abs(NullReplace.NInt(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KenpoToukyuSa"))) < 2 Then
                            ShogenSantei = ""
                        Else
                            ShogenSantei = "月変"
                        End If

                        If Math.Abs(NullReplace.NInt(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KounenToukyuSa"))) < 2 Then
                            KyushogenSantei = ""
                        Else
                            KyushogenSantei = "月変"
                        End If
                    Else
                        ShogenSantei = ""
                        KyushogenSantei = ""
                    End If

                End If

                ' This label depends only on santeiKbn and is independent of the month-based
                ' labels above.
                If santeiKbn = 0 Then
                    ShokoukyuVal = "算定"
                ElseIf santeiKbn = 1 Then
                    ShokoukyuVal = "月変"
                Else
                    ShokoukyuVal = ""
                End If

                ' 変動保険料　保険料使用のため
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KenpoToukyuKekka")).Equals(STR_ZERO) = True Then
                    ' A health insurance grade result of "0" marks the row as "同等"; any other
                    ' result leaves the mark blank.
                    HantaiKenpo = "同等"
                End If

                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KounenToukyuKekka")).Equals(STR_ZERO) = True Then
                    HantaiKounen = "同等"
                End If

                '計算結果は等級表より
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KenpoToukyuKekka")).Equals("0") = True Then
                    ' Grade result "0" maps to "→", "1" to "↑", "2" to "↓", and anything else,
                    ' including an empty value, to blank.
                    ShogenSa = "→"
                ElseIf NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KenpoToukyuKekka")).Equals("1") = True Then
                    ShogenSa = "↑"
                ElseIf NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KenpoToukyuKekka")).Equals("2") = True Then
                    ShogenSa = "↓"
                Else
                    ShogenSa = ""
                End If


                ' Same mapping as for health insurance, applied to the pension grade result.
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KounenToukyuKekka")).Equals("0") = True Then
                    KyushogenSa = "→"
                ElseIf NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KounenToukyuKekka")).Equals("1") = True Then
                    KyushogenSa = "↑"
                ElseIf NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KounenToukyuKekka")).Equals("2") = True Then
                    KyushogenSa = "↓"
                Else
                    KyushogenSa = ""
                End If

                ' No
                Report.Text("No-" & (j + 1).ToString.PadLeft(2, "0"c), ListRecord + 1)

                ' 判定区分
                Report.Text("Hantei-" & (j + 1).ToString.PadLeft(2, "0"c), ShokoukyuVal)

                '事業所コード
                Report.Text("ZimusyoID-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JigyoshoCode"))

                ' 事業所名
                Report.Text("Zimusyome-" & (j + 1).ToString.PadLeft(2, "0"c), Strings.MidB2(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JigyoshoName")), 1, 14).Value)

                ' 現行報酬月額（健保）　"　"
                Report.Text("KyuKenpo-" & (j + 1).ToString.PadLeft(2, "0"c), " ")

                ' 算定
                Report.Text("Santei1-" & (j + 1).ToString.PadLeft(2, "0"c), ShogenSantei)

                '新報酬月額（健保）　"　"
                Report.Text("SinKenpo-" & (j + 1).ToString.PadLeft(2, "0"c), " ")

                '現行報酬月額（厚年）　"　"
                Report.Text("KyuKouho-" & (j + 1).ToString.PadLeft(2, "0"c), " ")

                ' 算定
                Report.Text("Santei2-" & (j + 1).ToString.PadLeft(2, "0"c), KyushogenSantei)

                '新報酬月額（厚年）　"　"
                Report.Text("SinKouho-" & (j + 1).ToString.PadLeft(2, "0"c), " ")


                ' Each field name ends in the slot number padded to two digits (slot 1 gives
                ' "-01"), so the form must define fields "-01" through "-14"; this line begins the
                ' first month's block of payment fields.
                Report.Text("Getu1-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiKisoTsuki1"))
                Report.Text("Hi1-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiKisoNissu1"))
                Report.Text("Okane1-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KinsenShiharai1"))))
                Report.Text("Genbutu1-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("GenbutsuShiharai1"))))
                Report.Text("Housyu1-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiGakuKei1"))))

                ' Amount fields go through editMoneyComma, so 1234567 prints as "1,234,567".
                Report.Text("HousyuuGoukei-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShikyuGoukei"))))

                ' (7)　生年月日
                If Not IsDBNull(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("Birthday")) Then
                    ' A DBNull birthday skips the field entirely, so it stays blank on the form.
                    PrintBirthday = CDate(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("Birthday"))
                    wareki_ym = date_util.ToJapaneseEra(PrintBirthday)
                    ' Built from the first character of the era name, the era year (with "元" for
                    ' year 1), and the month and day followed by their unit characters.
                    Report.Text("Seinenn-" & (j + 1).ToString.PadLeft(2, "0"c), wareki_ym.Era.Substring(0, 1) & EditWarekiNen(wareki_ym.Year) & "年" & wareki_ym.Month.ToString() & "月" & wareki_ym.Day.ToString() & "日")
                End If
                ' (8)　遡及支払額
                Report.Text("Sokyu-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("SokyuShiharai"))))
                ' (9)　部課ID
                Report.Text("BukaID-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("BukaCode"))
                ' (9)　部課名
                Report.Text("Bukame-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("BukaName"))
                '従前の標準報酬月額（健保）
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKenpoHoushu")) = "0" Then
                    ' A stored value of "0" prints as blank rather than as a zero amount; the same
                    ' rule applies to the other standard monthly amounts and grades below.
                    Report.Text("HyouzyunHousyu1-" & (j + 1).ToString.PadLeft(2, "0"c), "")
                Else
                    Report.Text("HyouzyunHousyu1-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKenpoHoushu"))))
                End If
                ' Shows the health insurance "同等" mark computed earlier, or blank.
                Report.Text("Getuhen1-" & (j + 1).ToString.PadLeft(2, "0"c), HantaiKenpo)
                '決定後の標準報酬月額（健保）
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KetteiKenpoHoushu")) = "0" Then
                    Report.Text("HyouzyunHousyu2-" & (j + 1).ToString.PadLeft(2, "0"c), "")
                Else
                    Report.Text("HyouzyunHousyu2-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KetteiKenpoHoushu"))))
                End If

                '従前の標準報酬月額（厚年）
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKounenHoushu")) = "0" Then
                    Report.Text("HyouzyunHousyu3-" & (j + 1).ToString.PadLeft(2, "0"c), "")
                Else
                    Report.Text("HyouzyunHousyu3-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKounenHoushu"))))
                End If
                Report.Text("Getuhen2-" & (j + 1).ToString.PadLeft(2, "0"c), HantaiKounen)
                '決定後の標準報酬月額（厚年）
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KetteiKounenHoushu")) = "0" Then
                    Report.Text("HyouzyunHousyu4-" & (j + 1).ToString.PadLeft(2, "0"c), "")
                Else
                    Report.Text("HyouzyunHousyu4-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KetteiKounenHoushu"))))
                End If
                ' Second month's block of payment fields, laid out in the same way as the first
                ' month's.
                Report.Text("Getu2-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiKisoTsuki2"))
                Report.Text("Hi2-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiKisoNissu2"))
                Report.Text("Okane2-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KinsenShiharai2"))))
                Report.Text("Genbutu2-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("GenbutsuShiharai2"))))
                Report.Text("Housyu2-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiGakuKei2"))))
                '報酬月額平均
                Report.Text("HousyuuHeikin-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShikyuHeikin"))))

                '（被保険者の）保険種別
                If Not IsDBNull(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShahoShubetsu")) Then
                    ' The raw type value is wrapped as "第" & value & "種", so "1" prints as "第1種";
                    ' DBNull leaves the field blank.
                    className = CType(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShahoShubetsu"), String)
                    Report.Text("Syubetu-" & (j + 1).ToString.PadLeft(2, "0"c), "第" & className & "種")
                End If

                '（被保険者の）昇給・降給区分
                Dim SeihanKb As String = String.Empty
                Dim vSeihanKb As String = NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShokoukyuKbn"))
                ' ShokoukyuKbn "1" prints "昇給", "2" prints "降給", and any other value prints an
                ' empty string.
                If "1".Equals(vSeihanKb) Then
                    SeihanKb = "昇給"
                ElseIf "2".Equals(vSeihanKb) Then
                    SeihanKb = "降給"
                End If
                ' The {0:00} format yields the same two-digit suffix as PadLeft on the other
                ' fields.
                Report.Text(String.Format("SyoukouKyusa-{0:00}", j + 1), SeihanKb)
                '（被保険者の）昇給・降給の事由
                Report.Text("Riyu-" & (j + 1).ToString.PadLeft(2, "0"c), Strings.MidB2(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("Riyu")), 1, 26).Value)

                '健保被保険者整理番号 
                Report.Text("KenpoID-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KenpoCode"))
                ' 社員ID
                Report.Text("SyainID-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShainCode"))
                ' 社員名
                Report.Text("Syainme-" & (j + 1).ToString.PadLeft(2, "0"c), Strings.MidB2(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShainName")), 1, 14).Value)

                ' 前回等級
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKenpoToukyu")) = "0" Then
                    ' Previous health insurance grade; "0" is printed as blank.
                    Report.Text("Doukyu1-" & (j + 1).ToString.PadLeft(2, "0"c), "")
                Else
                    Report.Text("Doukyu1-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKenpoToukyu"))
                End If
                ' Arrow derived from KenpoToukyuKekka beside the health insurance grades.
                Report.Text("Doutou1-" & (j + 1).ToString.PadLeft(2, "0"c), ShogenSa)
                ' 決定等級
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KetteiKenpoToukyu")) = "0" Then
                    Report.Text("Doukyu2-" & (j + 1).ToString.PadLeft(2, "0"c), "")
                Else
                    Report.Text("Doukyu2-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KetteiKenpoToukyu"))
                End If

                ' 前回等級
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKounenToukyu")) = "0" Then
                    Report.Text("Doukyu3-" & (j + 1).ToString.PadLeft(2, "0"c), "")
                Else
                    Report.Text("Doukyu3-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKounenToukyu"))
                End If
                ' Arrow derived from KounenToukyuKekka beside the pension grades.
                Report.Text("Doutou2-" & (j + 1).ToString.PadLeft(2, "0"c), KyushogenSa)
                ' 決定等級
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KetteiKounenToukyu")) = "0" Then
                    Report.Text("Doukyu4-" & (j + 1).ToString.PadLeft(2, "0"c), "")
                Else
                    Report.Text("Doukyu4-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KetteiKounenToukyu"))
                End If

                ' Third month's block of payment fields, the last of the three.
                Report.Text("Getu3-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiKisoTsuki3"))
                Report.Text("Hi3-" & (j + 1).ToString.PadLeft(2, "0"c), info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiKisoNissu3"))
                Report.Text("Okane3-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("KinsenShiharai3"))))
                Report.Text("Genbutu3-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("GenbutsuShiharai3"))))
                Report.Text("Housyu3-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShiharaiGakuKei3"))))
                '修正平均
                Report.Text("SyuseiHeikin-" & (j + 1).ToString.PadLeft(2, "0"c), editMoneyComma(NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShuseiHeikin"))))

                '(2) 標準報酬月額が適用される年月
                If Not IsDBNull(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("TekiyoKaishiYm")) Then
                    ' The yyyyMM value becomes a date by inserting a slash and adding the first
                    ' day: "202404" becomes "2024/04/01" before conversion to the era date.
                    TekiyoKaishiYmVal = CType(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("TekiyoKaishiYm"), String)
                    wareki_ym = date_util.ToJapaneseEra(CType(TekiyoKaishiYmVal.Insert(4, "/") & "/01", Date))
                    ' Unlike the birthday, the era name here uses its first two characters, and
                    ' only year and month are printed.
                    Report.Text("Tekiyou-" & (j + 1).ToString.PadLeft(2, "0"c),
                                wareki_ym.Era.Substring(0, 2) & EditWarekiNen(wareki_ym.Year) & "年" & wareki_ym.Month.ToString().TrimStart("0"c) & "月")
                End If

                ' 昇給が適用される年月
                If Not IsDBNull(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShokoukyuYm")) Then
                    ' Converted and printed the same way as the applicable month above; DBNull
                    ' skips the field.
                    ShokoukyuYmVal = CType(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("ShokoukyuYm"), String)
                    wareki_ym = date_util.ToJapaneseEra(CType(ShokoukyuYmVal.Insert(4, "/") & "/01", Date))
                    Report.Text("SyoukouKyugetu-" & (j + 1).ToString.PadLeft(2, "0"c),
                                wareki_ym.Era.Substring(0, 2) & EditWarekiNen(wareki_ym.Year) & "年" & wareki_ym.Month.ToString().TrimStart("0"c) & "月")
                End If

                ' 変更が適用される年月
                If NullReplace.NStr(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKaiteiTsuki")) <> "000000" Then
                    ' "000000" means no revision month, so the field is left blank for it; any
                    ' other value goes through the same yyyyMM conversion.
                    KaiteiVal = CType(info.Data.Tables(NKYSHAHOSANTEI).Rows(ListRecord).Item("JyuzenKaiteiTsuki"), String)
                    wareki_ym = date_util.ToJapaneseEra(CType(KaiteiVal.Insert(4, "/") & "/01", Date))
                    Report.Text("Kaitei-" & (j + 1).ToString.PadLeft(2, "0"c),
                                wareki_ym.Era.Substring(0, 2) & EditWarekiNen(wareki_ym.Year) & "年" & wareki_ym.Month.ToString().TrimStart("0"c) & "月")
                End If
                ' The cursor advances only after a row has been fully printed, so an early Exit
                ' For leaves it on the row that the next page must start with.
                ListRecord = ListRecord + 1
            Next
            ' Closes the page opened at the top of this loop before the next FormOpen.
            Report.FormClose()
        Next


    End Sub
    '************************************************************************************
    '*　関数名     :　editMoneyComma
    '*　機　能　　 :　金額の数値編集を行います
    '*　返り値　　 :　編集後の文字列
    '*　機能説明　 :　金額をカンマ区切りに編集する
    '*　備考　　　 :　なし
    '************************************************************************************
    Private Function editMoneyComma(ByVal money As String) As String

        ' Nothing gives an empty string instead of being formatted.
        If money Is Nothing Then
            Return String.Empty

        End If

        ' The pattern groups by thousands and keeps one digit at minimum, so 0 prints as "0" and
        ' 1234567 prints as "1,234,567".
        Return Format(NullReplace.NDec(money), "##,###,##0")


    End Function

    '************************************************************************************
    '*　関数名     :　EditWarekiNen
    '*　機　能　　 :　帳票の和暦年を"元年"だとか"18"という表現に変換する
    '************************************************************************************
    Private Function EditWarekiNen(ByVal y As Integer) As String
        ' Era year 1 prints as "元" and any other year prints as its number, so 2 gives "2".
        If y = 1 Then
            Return "元"
        Else
            Return y.ToString()
        End If
    End Function

End Class
