' Prints one sheet of the employment-insurance loss form for each row of the applicant table in
' the output info. Each sheet is filled from that row, from the first row of the office master and
' output style tables, and from the submission date held in the customize object. For each row the
' form is opened, its layers are set and positions are adjusted before any text is written, and
' the form is closed in a Finally block only when opening succeeded. Codes are padded to fixed
' widths and split into single-character boxes, and dates are converted to Japanese era values and
' split into two-digit boxes with a leading zero. The office data and the submission date do not
' vary by row, so every sheet in one call carries the same office block and date.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine

''' -----------------------------------------------------------------------------
''' Project	 : Nky.Report
''' Class	 : NkyKoyoSoshitsu
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' 雇用喪失届
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
<ClassVersion("1.1.1")> _
Public Class NkyKoyoSoshitsuEdit : Inherits EditBase

#Region "定数"

    ' フォーム名 
    Private Const FORMNAME As String = "NkyKoyoSoshitsu"
    ' レイヤー名
    Private Const LEIYA As String = "DATA, LABEL, WAKU"
    ' 出力形式マスタ
    Private Const M_NKYOUTPUTSTYLE As String = "M_NkyOutputStyle"

    ' 事業所マスタ
    Private Const M_CMMKOMONSAKIINFO As String = "M_CmmKomonsakiInfo"

    ' 申請データー
    Private Const NKYSHAININFOANDNKYSHAINHOKEN As String = "NkyShainInfoANDNkyShainHoken"

    ' 元号
    Private Const MEIJI As String = "明治"
    ''' <summary>
    ''' These are compared with the Era value returned by ToJapaneseEra; only Taisho, Showa and
    ''' Heisei are tested in the code below.
    ''' </summary>
    Private Const TAISYOU As String = "大正"
    Private Const SHOUWA As String = "昭和"
    Private Const HEISEI As String = "平成"

#End Region

#Region "帳票編集"

    ''' <summary>
    ''' Walks shinseiTable by index and prints one sheet per row. info.Customize must be a
    ''' NkyKoyoSoshitsuOutputCustomInfo, or the DirectCast throws before any form is opened.
    ''' DataTableCollection returns Nothing for an absent table name, so a missing table fails at
    ''' its first use. With zero applicant rows the loop body never runs and no form is opened.
    ''' </summary>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, _
                             ByVal info As OutputInfoItem)

        ' Declared outside the loop but reset to False at the start of each row, so one row's
        ' Finally never sees the previous row's True.
        Dim flgOutput As Boolean = False ' 出力開始フラグ

        ' カスタマイズオブジェクト
        Dim o As NkyKoyoSoshitsuOutputCustomInfo = _
            DirectCast(info.Customize, NkyKoyoSoshitsuOutputCustomInfo)

        ' 出力形式マスタ
        Dim outputStyleTable As DataTable = info.Data.Tables(M_NKYOUTPUTSTYLE)

        ' 申請データー
        Dim shinseiTable As DataTable = info.Data.Tables(NKYSHAININFOANDNKYSHAINHOKEN)

        ' 事業所マスタ
        Dim komonsakiInfoTable As DataTable = info.Data.Tables(M_CMMKOMONSAKIINFO)

        ' A single converter instance serves every row and every date column.
        Dim eraCalculation As New DateUtil ' 年号計算


        '　社員数分帳票出力

        For i As Integer = 0 To shinseiTable.Rows.Count - 1 Step 1
            ' Try with Finally but no Catch: an exception in any row still closes that row's open
            ' form, then propagates out of the loop, so later rows are not printed.
            Try
                ' 変数宣言 
                Dim koyouHihokenshaCode As String = String.Empty ' 雇用被保険者番号
                ' Built per row from the three RouhoJimushoCode columns into an eleven-character
                ' string, the same way as the insured number.
                Dim roudouhokenJimushoCode As String = String.Empty ' 労働保険 事業所番号

                Dim eraKoyoushutoku As JapaneseEra ' 雇用取得年月日
                Dim eraTaishoku As JapaneseEra ' 退職年月日
                Dim eraBirthday As JapaneseEra ' 生年月日
                ' Filled from KoyouSoshitsuYmd and used only when TaishokuYmd is null.
                Dim eraRishokuhyo As JapaneseEra ' 離職票提出年月日

                ' Counters for the two padding loops below; their values are not read afterwards.
                Dim intlength1 As Integer
                Dim intlength2 As Integer

                ' 開始
                flgOutput = False

                ' フォームをオープン
                Report.FormOpen(FORMNAME, True)
                ' Set only after FormOpen returns, so a failure inside FormOpen leaves the flag
                ' False and the Finally does not call FormClose.
                flgOutput = True

                ' レイヤーセット
                Report.LayerSet(LEIYA)

                ' 出力位置調整
                PositionSetting(Report, info)

                '=======================上部項目==========================

                '------------------雇用保険被保険者番号--------------------------  
                ' 被保険者番号連結
                ' 雇用保険被保険者番号1
                koyouHihokenshaCode =
                 NStr(shinseiTable.Rows(i)("KoyouHihokenshaCode1")) & "    "
                ' Appending four spaces before cutting to four makes part 1 exactly four
                ' characters: "12" becomes "12  " and "12345" becomes "1234".
                koyouHihokenshaCode = koyouHihokenshaCode.Substring(0, 4)
                ' 雇用保険被保険者番号2
                koyouHihokenshaCode = koyouHihokenshaCode & _
                    NStr(shinseiTable.Rows(i)("KoyouHihokenshaCode2")) & "      "

                ' The first four characters are part 1, so cutting to ten keeps the first six
                ' characters of part 2, space-padded when shorter. For example, part 1 "1234" and
                ' part 2 "567890" give "1234567890".
                koyouHihokenshaCode = koyouHihokenshaCode.Substring(0, 10)
                ' 雇用保険被保険者番号3
                koyouHihokenshaCode = koyouHihokenshaCode & _
                    NStr(shinseiTable.Rows(i)("KoyouHihokenshaCode3"))


                ' Pads to eleven characters. The upper bound 11 - Length - 1 runs 11 - Length
                ' times, and zero times once the string is eleven or longer. Part 3 "1" gives
                ' "12345678901" with no padding, and an empty part 3 gives "1234567890 ".
                ' Characters past the eleventh are never printed.
                For intlength1 = 0 To 11 - koyouHihokenshaCode.Length - 1 Step 1
                    koyouHihokenshaCode = koyouHihokenshaCode & " "
                Next
                ' Each of the eleven boxes gets one character, positions 0 to 10 in order; the
                ' padding above guarantees every Substring index exists.
                Report.Text("KoyouHihokenshaCode-01", koyouHihokenshaCode.Substring(0, 1))
                Report.Text("KoyouHihokenshaCode-02", koyouHihokenshaCode.Substring(1, 1))
                Report.Text("KoyouHihokenshaCode-03", koyouHihokenshaCode.Substring(2, 1))
                Report.Text("KoyouHihokenshaCode-04", koyouHihokenshaCode.Substring(3, 1))
                Report.Text("KoyouHihokenshaCode-05", koyouHihokenshaCode.Substring(4, 1))
                Report.Text("KoyouHihokenshaCode-06", koyouHihokenshaCode.Substring(5, 1))
                Report.Text("KoyouHihokenshaCode-07", koyouHihokenshaCode.Substring(6, 1))
                Report.Text("KoyouHihokenshaCode-08", koyouHihokenshaCode.Substring(7, 1))
                Report.Text("KoyouHihokenshaCode-09", koyouHihokenshaCode.Substring(8, 1))
                Report.Text("KoyouHihokenshaCode-10", koyouHihokenshaCode.Substring(9, 1))
                Report.Text("KoyouHihokenshaCode-11", koyouHihokenshaCode.Substring(10, 1))

                '-----------------被保険者番号(労働保険)--------------------------  
                ' 労働保険 事業所番号連結
                ' 雇用保険 事業所番号1
                roudouhokenJimushoCode = _
                 NStr(shinseiTable.Rows(i)("RouhoJimushoCode1")) & "    "
                ' Same fixed-width layout as the insured number: four characters from part 1 and
                ' six from part 2, then part 3.
                roudouhokenJimushoCode = roudouhokenJimushoCode.Substring(0, 4)

                ' 雇用保険 事業所番号2
                roudouhokenJimushoCode = roudouhokenJimushoCode & _
                    NStr(shinseiTable.Rows(i)("RouhoJimushoCode2")) & "      "

                ' 雇用保険 事業所番号3
                roudouhokenJimushoCode = roudouhokenJimushoCode.Substring(0, 10)

                ' Part 3 is appended after the cut to ten, so its length is limited only by the
                ' eleven boxes below.
                roudouhokenJimushoCode = roudouhokenJimushoCode & _
                    NStr(shinseiTable.Rows(i)("RouhoJimushoCode3"))


                ' Same padding to eleven characters as above, so every Substring below stays in
                ' range.
                For intlength2 = 0 To 11 - roudouhokenJimushoCode.Length - 1 Step 1
                    roudouhokenJimushoCode = roudouhokenJimushoCode & " "
                Next

                ' Eleven boxes, one character each, taken from positions 0 to 10.
                Report.Text("RouhoJimushoCode-01", roudouhokenJimushoCode.Substring(0, 1))
                Report.Text("RouhoJimushoCode-02", roudouhokenJimushoCode.Substring(1, 1))
                Report.Text("RouhoJimushoCode-03", roudouhokenJimushoCode.Substring(2, 1))
                Report.Text("RouhoJimushoCode-04", roudouhokenJimushoCode.Substring(3, 1))
                Report.Text("RouhoJimushoCode-05", roudouhokenJimushoCode.Substring(4, 1))
                Report.Text("RouhoJimushoCode-06", roudouhokenJimushoCode.Substring(5, 1))
                Report.Text("RouhoJimushoCode-07", roudouhokenJimushoCode.Substring(6, 1))
                Report.Text("RouhoJimushoCode-08", roudouhokenJimushoCode.Substring(7, 1))
                Report.Text("RouhoJimushoCode-09", roudouhokenJimushoCode.Substring(8, 1))
                Report.Text("RouhoJimushoCode-10", roudouhokenJimushoCode.Substring(9, 1))
                Report.Text("RouhoJimushoCode-11", roudouhokenJimushoCode.Substring(10, 1))

                ' 雇用期間　雇用した年月日
                If shinseiTable.Rows(i)("KoyouShutokuYmd") IsNot DBNull.Value Then
                    ' Only an Era equal to the Showa or Heisei constant gets an era digit, 3 or 4;
                    ' any other era leaves the KoyouShutokuYmd-00 box unwritten while year, month
                    ' and day are still printed.
                    eraKoyoushutoku = eraCalculation.ToJapaneseEra(shinseiTable.Rows(i)("KoyouShutokuYmd"))
                    Select Case eraKoyoushutoku.Era
                        Case SHOUWA
                            Report.Text("KoyouShutokuYmd-00", "3")
                        Case HEISEI
                            Report.Text("KoyouShutokuYmd-00", "4")
                        Case Else
                    End Select
                    ' 年（元号）
                    If 10 <= eraKoyoushutoku.Year Then
                        ' A two-digit value is split into a tens box and a units box; a value of
                        ' 100 or more would print only its first two digits.
                        Report.Text("KoyouShutokuYmd-01", _
                                    NStr(eraKoyoushutoku.Year).Substring(0, 1))
                        Report.Text("KoyouShutokuYmd-02", _
                                    NStr(eraKoyoushutoku.Year).Substring(1, 1))
                    Else
                        ' A single-digit value gets a leading "0": year 5 prints "0" and "5", and
                        ' month 3 prints "0" and "3".
                        Report.Text("KoyouShutokuYmd-01", "0")
                        Report.Text("KoyouShutokuYmd-02", NStr(eraKoyoushutoku.Year))
                    End If
                    ' 月
                    If 10 <= eraKoyoushutoku.Month Then
                        Report.Text("KoyouShutokuYmd-03", _
                                    NStr(eraKoyoushutoku.Month).Substring(0, 1))
                        Report.Text("KoyouShutokuYmd-04", _
                                    NStr(eraKoyoushutoku.Month).Substring(1, 1))
                    Else
                        Report.Text("KoyouShutokuYmd-03", "0")
                        Report.Text("KoyouShutokuYmd-04", NStr(eraKoyoushutoku.Month))
                    End If
                    ' 日
                    If 10 <= eraKoyoushutoku.Day Then
                        Report.Text("KoyouShutokuYmd-05", _
                                    NStr(eraKoyoushutoku.Day).Substring(0, 1))
                        Report.Text("KoyouShutokuYmd-06", _
                                    NStr(eraKoyoushutoku.Day).Substring(1, 1))
                    Else
                        Report.Text("KoyouShutokuYmd-05", "0")
                        Report.Text("KoyouShutokuYmd-06", NStr(eraKoyoushutoku.Day))
                    End If
                End If


                ' 雇用終了した年月日
                If shinseiTable.Rows(i)("TaishokuYmd") IsNot DBNull.Value Then
                    ' Unlike the acquisition date, the separation date has no era digit box; only
                    ' year, month and day are written.
                    eraTaishoku = eraCalculation.ToJapaneseEra(shinseiTable.Rows(i)("TaishokuYmd"))
                    ' 年（元号）
                    If 10 <= eraTaishoku.Year Then
                        Report.Text("TaishokuYmd-01", _
                                    NStr(eraTaishoku.Year).Substring(0, 1))
                        Report.Text("TaishokuYmd-02", _
                                    NStr(eraTaishoku.Year).Substring(1, 1))
                    Else
                        Report.Text("TaishokuYmd-01", "0")
                        Report.Text("TaishokuYmd-02", NStr(eraTaishoku.Year))
                    End If
                    ' 月
                    If 10 <= eraTaishoku.Month Then
                        Report.Text("TaishokuYmd-03", _
                                    NStr(eraTaishoku.Month).Substring(0, 1))
                        Report.Text("TaishokuYmd-04", _
                                    NStr(eraTaishoku.Month).Substring(1, 1))
                    Else
                        Report.Text("TaishokuYmd-03", "0")
                        Report.Text("TaishokuYmd-04", NStr(eraTaishoku.Month))
                    End If
                    ' 日
                    If 10 <= eraTaishoku.Day Then
                        Report.Text("TaishokuYmd-05", _
                                    NStr(eraTaishoku.Day).Substring(0, 1))
                        Report.Text("TaishokuYmd-06", _
                                    NStr(eraTaishoku.Day).Substring(1, 1))
                    Else
                        Report.Text("TaishokuYmd-05", "0")
                        Report.Text("TaishokuYmd-06", NStr(eraTaishoku.Day))
                    End If
                ElseIf shinseiTable.Rows(i)("KoyouSoshitsuYmd") IsNot DBNull.Value Then
                    ' Fallback when TaishokuYmd is null: KoyouSoshitsuYmd fills the same
                    ' TaishokuYmd boxes with the same zero padding. When both columns are null
                    ' these boxes stay empty.
                    eraRishokuhyo = eraCalculation.ToJapaneseEra(shinseiTable.Rows(i)("KoyouSoshitsuYmd"))
                    ' 年（元号）
                    If 10 <= eraRishokuhyo.Year Then
                        Report.Text("TaishokuYmd-01", _
                                    NStr(eraRishokuhyo.Year).Substring(0, 1))
                        Report.Text("TaishokuYmd-02", _
                                    NStr(eraRishokuhyo.Year).Substring(1, 1))
                    Else
                        Report.Text("TaishokuYmd-01", "0")
                        Report.Text("TaishokuYmd-02", NStr(eraRishokuhyo.Year))
                    End If
                    ' 月
                    If 10 <= eraRishokuhyo.Month Then
                        Report.Text("TaishokuYmd-03", _
                                    NStr(eraRishokuhyo.Month).Substring(0, 1))
                        Report.Text("TaishokuYmd-04", _
                                    NStr(eraRishokuhyo.Month).Substring(1, 1))
                    Else
                        Report.Text("TaishokuYmd-03", "0")
                        Report.Text("TaishokuYmd-04", NStr(eraRishokuhyo.Month))
                    End If
                    ' 日
                    If 10 <= eraRishokuhyo.Day Then
                        Report.Text("TaishokuYmd-05", _
                                    NStr(eraRishokuhyo.Day).Substring(0, 1))
                        Report.Text("TaishokuYmd-06", _
                                    NStr(eraRishokuhyo.Day).Substring(1, 1))
                    Else
                        Report.Text("TaishokuYmd-05", "0")
                        Report.Text("TaishokuYmd-06", NStr(eraRishokuhyo.Day))
                    End If
                End If

                ' 離職票の交付希望
                ' 離職票の交付希望  チェックを入れる
                Report.Text("RishokuHyoKohuKibo", "1")

                ' 被保険者 氏名（カナ）
                Report.Text("ShainFurigana", NStr(shinseiTable.Rows(i)("ShainNameFurigana")))

                ' 被保険者 氏名（氏名）
                Report.Text("ShainName", Strings.MidB2(NStr(shinseiTable.Rows(i)("ShainName")), 1, 30).Value)

                ' 被保険者　性別 
                If "0".Equals(NStr(shinseiTable.Rows(i)("Seibetsu"))) Then
                    ' Seibetsu "0" shows only the SeibetsuOtoko mark, "1" shows only SeibetsuOna,
                    ' and any other value hides both.
                    Report.Visible("SeibetsuOna", False)
                    Report.Visible("SeibetsuOtoko", True)
                ElseIf "1".Equals(NStr(shinseiTable.Rows(i)("Seibetsu"))) Then
                    Report.Visible("SeibetsuOna", True)
                    Report.Visible("SeibetsuOtoko", False)
                Else
                    Report.Visible("SeibetsuOna", False)
                    Report.Visible("SeibetsuOtoko", False)
                End If

                ' 被保険者生年月日  和暦　年月日 作成 
                If shinseiTable.Rows(i)("Birthday") IsNot DBNull.Value Then

                    eraBirthday = eraCalculation.ToJapaneseEra(shinseiTable.Rows(i)("Birthday"))

                    ' Exactly one era mark is shown for Taisho, Showa or Heisei. For any other Era
                    ' all three marks are hidden, while year, month and day are still printed.
                    If TAISYOU.Equals(eraBirthday.Era) Then
                        Report.Visible("BirthdayGengoHeisei", False)
                        Report.Visible("BirthdayGengoShowa", False)
                        Report.Visible("BirthdayGengoTaisho", True)
                    ElseIf SHOUWA.Equals(eraBirthday.Era) Then
                        Report.Visible("BirthdayGengoHeisei", False)
                        Report.Visible("BirthdayGengoShowa", True)
                        Report.Visible("BirthdayGengoTaisho", False)
                    ElseIf HEISEI.Equals(eraBirthday.Era) Then
                        Report.Visible("BirthdayGengoHeisei", True)
                        Report.Visible("BirthdayGengoShowa", False)
                        Report.Visible("BirthdayGengoTaisho", False)
                    Else
                        Report.Visible("BirthdayGengoHeisei", False)
                        Report.Visible("BirthdayGengoShowa", False)
                        Report.Visible("BirthdayGengoTaisho", False)
                    End If

                    ' Year, month and day are passed to single fields as they are, without the
                    ' zero padding used for the boxed dates above.
                    Report.Text("BirthdayYear", eraBirthday.Year)
                    Report.Text("BirthdayMonth", eraBirthday.Month)
                    Report.Text("BirthdayDay", eraBirthday.Day)
                Else
                    ' With no birthday, every era mark including BirthdayGengoMeizi is hidden and
                    ' no year, month or day is written.
                    Report.Visible("BirthdayGengoHeisei", False)
                    Report.Visible("BirthdayGengoMeizi", False)
                    Report.Visible("BirthdayGengoShowa", False)
                    Report.Visible("BirthdayGengoTaisho", False)
                End If

                ' 被保険者　住所 
                ' 社員情報と社員雇用保険のデータから取得する
                Report.Text("ShainZigyoshoShozaiti", _
                             "〒" & NStr(shinseiTable.Rows(i)("ZipCode")) & "" & _
                             vbCrLf & _
                             NStr(shinseiTable.Rows(i)("Address1")) _
                             & " " & NStr(shinseiTable.Rows(i)("Address2")))

                ' 氏名ふりがな（事業主）
                ' 印字はあるが入力チェック無いため、未入力を想定する

                ' 事業所情報を取得
                If 0 < komonsakiInfoTable.Rows.Count Then
                    ' 法人個人区分の判定
                    If (NullReplace.NBool(komonsakiInfoTable.Rows(0)("HojinKojinKbn"))) Then
                        ' Only row 0 of the office master is read. Both branches of HojinKojinKbn
                        ' print the same name, zip, address and phone, and differ only in what
                        ' goes into ZigyoshoName.
                        Report.Text("JimushoName", NStr(komonsakiInfoTable.Rows(0)("KomonsakiName")))
                        Report.Text("Yubin", NStr(komonsakiInfoTable.Rows(0)("ZipCode")))
                        ' Address1 and Address2 are joined with no separator, unlike the employee
                        ' address, which puts a space between them.
                        Report.Text("ZigyoshoShozaiti", NStr(komonsakiInfoTable.Rows(0)("Address1")) & _
                                    NStr(komonsakiInfoTable.Rows(0)("Address2")))

                        ' 事業所名称（略称） (出力形式区分が「印字」の場合)
                        If 0 < outputStyleTable.Rows.Count Then
                            ' String.Equals(Object) is true only when the column value is the
                            ' string "1", so OutputStyleKbn must hold text for this field to
                            ' print. In this branch ZigyoshoName gets only DaihyoshaName.
                            If "1".Equals(outputStyleTable.Rows(0)("OutputStyleKbn")) Then
                                Report.Text("ZigyoshoName", NStr(komonsakiInfoTable.Rows(0)("DaihyoshaName")))
                            End If
                        End If

                        Report.Text("ZigyoshoTel", NStr(komonsakiInfoTable.Rows(0)("Tel1")))
                    Else
                        Report.Text("JimushoName", NStr(komonsakiInfoTable.Rows(0)("KomonsakiName")))
                        Report.Text("Yubin", NStr(komonsakiInfoTable.Rows(0)("ZipCode")))
                        Report.Text("ZigyoshoShozaiti", NStr(komonsakiInfoTable.Rows(0)("Address1")) & _
                                    NStr(komonsakiInfoTable.Rows(0)("Address2")))

                        ' 事業所名称（略称） (出力形式区分が「印字」の場合)
                        If 0 < outputStyleTable.Rows.Count Then
                            If "1".Equals(outputStyleTable.Rows(0)("OutputStyleKbn")) Then
                                ' In this branch ZigyoshoName gets KomonsakiName and DaihyoshaName
                                ' on two lines, joined by a line break.
                                Report.Text("ZigyoshoName", _
                                            NStr(komonsakiInfoTable.Rows(0)("KomonsakiName")) & _
                                            vbCrLf & _
                                            NStr(komonsakiInfoTable.Rows(0)("DaihyoshaName")))
                            End If
                        End If

                        Report.Text("ZigyoshoTel", NStr(komonsakiInfoTable.Rows(0)("Tel1")))
                    End If
                End If


                '　カスタマイズ入力項目の設定 
                ' 提出日

                Report.Text("Year", o.TeishutsuBiYear)
                ' The submission date comes from the customize object rather than the row, so
                ' every sheet in one call carries the same date.
                Report.Text("Month", o.TeishutsuBiMonth)
                Report.Text("Day", o.TeishutsuBiDay)

            Finally
                ' Closes the form only if FormOpen succeeded for this row, as recorded by the flag
                ' set just after it.
                If flgOutput Then
                    Report.FormClose()
                End If
            End Try

        Next

    End Sub

#End Region

End Class
