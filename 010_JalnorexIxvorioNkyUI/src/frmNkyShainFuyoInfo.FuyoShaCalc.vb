' Classifies each dependent row of the form's result table into a deduction category, then counts
' the rows by category into a summary table. FuyoShaCalc makes two passes over
' FuyoshaCalcResult.Tables(0). The first pass derives age and FuyoResultKbn, copies the
' cohabitation and disability codes into sheet columns 17 and 18, calls UpdateFuyoshaSummary for
' each row, and enables or resets columns 16 and 17. The second pass counts rows by category and
' writes the counts to row 0 of FuyoninzuCalcResult. The employee's own and the spouse's combo-box
' and option selections are added to the form fields intFuyoSouCnt and gensenFuyoCnt, which are
' zeroed at the start of each call.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase

#Region "変数定義"

#End Region

#Region "コントロール"

#End Region

#Region "プロパティ"

#End Region

#Region "処理"

    ''' <summary>
    ''' 控除額計算
    ''' </summary>
    Public Function FuyoShaCalc(ByVal Flag As Boolean, ByVal row As Integer) As NkyFuyoShaCalcResultData
        ' BirthdayFlg means two different things. In the classification pass it is True when the
        ' row's birthday is blank; in the counting pass it is True when FuyoKbn is blank.
        Dim BirthdayFlg As Boolean = False
        Dim i As Integer
        Dim intYusfuyoTotal As Integer                                          '20110926 add 
        Dim intRojinTotal As Integer                                            '20140107 add 

        ' Both form-level counters are zeroed before either early exit, so a call that stops on
        ' missing input leaves them at zero rather than holding the previous call's totals.
        intFuyoSouCnt = 0                                                       '20110926 add 配偶者特別控除対象者数Total
        gensenFuyoCnt = 0                                                       '源泉控除の計算に使用する扶養者数を計算する '20130619 add


        '1.年号、年度、基前後、生年月日が入力済になっているかをチェックする。
        If String.Empty.Equals(NullReplace.NStr(UserContext.Komonsaki.FromJigyoNendo)) Then Exit Function

        ' Validation pass: a row that has a name or a birthday but no FuyoID stops the whole
        ' calculation. Because this runs before the classification loop, no row has been changed
        ' when that happens.
        For i = 0 To fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows.Count - 1
            If Not String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoName"))) _
                    OrElse Not String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoBirthday"))) Then
                If String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoID"))) Then
                    Exit Function
                End If
            End If
        Next

        '2.生年月日のチェック
        For i = 0 To fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows.Count - 1
            ' A row goes through classification when it has a name or a birthday. Rows with
            ' neither keep their stored values but still reach UpdateFuyoshaSummary and the column
            ' enable logic below.
            BirthdayFlg = String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoBirthday")))
            If Not String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoName"))) OrElse Not BirthdayFlg Then
                '年齢を算出する
                Dim age As Integer = 0
                If Not BirthdayFlg Then
                    ' The birthday is formatted with STR_FORMATYMD and turned into an integer for
                    ' AgeCalc. A row with only a name keeps age 0, and FuyoKbn 0 classes such a
                    ' row as 1 before any age band is checked.
                    age = AgeCalc(NullReplace.NInt(Format(CDate(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoBirthday")), STR_FORMATYMD)))
                End If

                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoAge") = age
                '年齢の場合
                If fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoKbn") Is DBNull.Value Then
                    ' A null FuyoKbn clears the result, so the row falls outside every category
                    ' test in the counting pass.
                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = DBNull.Value
                Else
                    ' FuyoKbn 0 asks for automatic classification from age and fiscal year, and 1
                    ' through 5 are copied straight into FuyoResultKbn. Any other value leaves the
                    ' stored FuyoResultKbn as it was.
                    Select Case NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoKbn"))
                        Case 0
                            If BirthdayFlg Then
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 1
                            ElseIf UserContext.Komonsaki.FromJigyoNendo.Year > 2010 Then
                                ' Fiscal years after 2010 use these bands: 0–15 gives 4, 16–18
                                ' gives 1, 19–22 gives 2, 70 and over gives 3. Everything else,
                                ' including ages 23–29, falls to 1. For example, in 2015 a
                                ' 17-year-old is 1 and a 20-year-old is 2.
                                If age >= 0 AndAlso age < 16 Then
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 4
                                ElseIf age >= 16 AndAlso age <= 18 Then
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 1
                                ElseIf age >= 19 AndAlso age <= 22 Then
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 2 '特定
                                ElseIf age >= 30 AndAlso age <= 69 AndAlso UserContext.Komonsaki.FromJigyoNendo.Year >= 2023 AndAlso NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoShogaiKbn")) = 0 AndAlso NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoKokugaiFuyoKbn")) = 1 Then
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 5
                                ElseIf age >= 70 Then
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 3
                                Else
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 1
                                End If
                            Else
                                ' Fiscal 2010 and earlier have no under-16 band: 16–22 gives 2, 70
                                ' and over gives 3, and the rest give 1. A 10-year-old is
                                ' therefore 1 here instead of 4.
                                If age >= 16 AndAlso age <= 22 Then
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 2 '特定
                                ElseIf age >= 70 Then
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 3 '老親等
                                Else
                                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 1 '一般
                                End If
                            End If
                        Case 1
                            fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 1
                        Case 2
                            fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 2
                        Case 3
                            fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 3
                        Case 4
                            fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 4
                        Case 5
                            fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn") = 5
                        Case Else
                            '算出不能は入力させない。
                    End Select
                End If
                ' For category 3 the cohabitation code may not stay 0: a 0 is set to 1 in both the
                ' row and sheet column 17.
                If 3 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) Then
                    If fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoKbn") Is Nothing OrElse 0 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoDokyoKbn")) Then
                        fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoDokyoKbn") = 1
                        shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(17, i), "1", False, False, "オーバーフローが発生しました。")
                    End If
                End If
                ' Column 17 mirrors FuyoDokyoKbn: codes 1–3 are written as they are and anything
                ' else as "0". For rows not in category 3, this value is set back to 0 after
                ' UpdateFuyoshaSummary.
                Select Case NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoDokyoKbn"))
                    Case 1
                        shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(17, i), "1", False, False, "オーバーフローが発生しました。")
                    Case 2
                        shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(17, i), "2", False, False, "オーバーフローが発生しました。")
                    Case 3
                        shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(17, i), "3", False, False, "オーバーフローが発生しました。")
                    Case Else
                        shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(17, i), "0", False, False, "オーバーフローが発生しました。")
                End Select
                ' Column 18 takes FuyoShogaiKbn shifted up by one (1→"2", 2→"3", 3→"4"). For 0 or
                ' any other code the column is left as it was.
                Select Case NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoShogaiKbn"))
                    Case 1
                        shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(18, i), "2", False, False, "オーバーフローが発生しました。")
                    Case 2
                        shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(18, i), "3", False, False, "オーバーフローが発生しました。")
                    Case 3
                        shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(18, i), "4", False, False, "オーバーフローが発生しました。")
                End Select
            End If
            ' Called for every row, blank ones included, and after classification, so it sees the
            ' new FuyoResultKbn and the sheet values just written.
            UpdateFuyoshaSummary(i)                                         '20110926 add
            ' Only category 3 rows keep an editable column 17. Every other row has it disabled and
            ' reset to 0, so an old cohabitation code cannot remain.
            If 3 <> NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) Then
                Me.shtFuyoSha(17, i).Enabled = False
                shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(17, i), 0, False, False, "オーバーフローが発生しました。")
            Else
                Me.shtFuyoSha(17, i).Enabled = True
            End If
            ' Column 16 is editable only for category 2. For other rows its value is kept only
            ' when the fiscal year is 2025 or earlier and column 0 is not blank. In fiscal 2026 or
            ' later, or when column 0 is blank, it is reset to 0.
            If 2 <> NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) Then
                Me.shtFuyoSha(16, i).Enabled = False
                If UserContext.Komonsaki.FromJigyoNendo.Year <= 2025 AndAlso
                    (UserContext.Komonsaki.FromJigyoNendo.Year >= 2026 OrElse NullReplace.NStr(Me.shtFuyoSha(0, i).Value) <> "") Then
                Else
                    shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(16, i), 0, False, False, "オーバーフローが発生しました。")
                End If
            Else
                Me.shtFuyoSha(16, i).Enabled = True
                ' When a row becomes category 2, a 0 in column 16 gets the default 1, while a
                ' non-zero value already set is kept.
                If NullReplace.NInt(shtFuyoSha.GetDBValue(New GrapeCity.Win.ElTabelle.Position(16, i))) = 0 Then
                    shtFuyoSha.SetDBValue(New GrapeCity.Win.ElTabelle.Position(16, i), "1", False, False, "オーバーフローが発生しました。")
                End If
            End If
        Next

        '扶養人数の算出
        intYusfuyoTotal = 0                                                     '20110926 add
        ' Counters for the second pass; each one ends up in its own column of FuyoninzuCalcResult
        ' row 0.
        Dim Tokuteisu As Integer = 0
        intRojinTotal = 0                                                       '20140107 add 老人扶養親族
        Dim intRoshinTotal2 As Integer = 0                                      '20140107 add 老人扶養親族 同居
        Dim intRoshinTotal3 As Integer = 0                                      '20140107 add 老人扶養親族 別居
        Dim intShougaiTotal As Integer = 0                                      '20140107 add 障がい者
        Dim intShougaitokuTotal As Integer = 0                                  '20140107 add 特別障がい者
        Dim intShougaidotokuTotal As Integer = 0                                '20140107 add 同居特別障がい者
        Dim intNensyouTotal As Integer = 0                                      '20160224 add 年少扶養
        Dim intKojotaishougai As Integer = 0                                    '20160225 add 控除対象外

        For i = 0 To fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows.Count - 1

            ' Rows whose FuyoKbn is blank are left out of every count below, even if they have a
            ' name or birthday.
            If String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoKbn"))) Then
                BirthdayFlg = True
            Else
                BirthdayFlg = False
            End If
            If Not BirthdayFlg Then
                'IF 符億者名称 <> "" OR 符憶者生年月日 <> "" THEN
                If Not String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoName")).TrimEnd()) _
                    OrElse Not String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoBirthday")).TrimEnd()) Then
                    ' FuyoTotal counts rows with a name or birthday, trailing spaces trimmed. It
                    ' leaves out category 5, category 4 after fiscal 2010, and, after fiscal 2025,
                    ' rows with FuyoTokuteiSpecialKojoKbn 2. A category 4 entered by hand in
                    ' fiscal 2010 or earlier is therefore still counted.
                    If UserContext.Komonsaki.FromJigyoNendo.Year > 2010 AndAlso NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) = 4 Then
                    ElseIf NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) = 5 Then
                    Else
                        If UserContext.Komonsaki.FromJigyoNendo.Year > 2025 AndAlso NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoTokuteiSpecialKojoKbn")) = 2 Then
                        Else
                            intYusfuyoTotal += 1
                        End If
                    End If
                End If
                ' The same fiscal-2026-on exclusion also drops a row from the age-group counts,
                ' which, unlike FuyoTotal, do not need a name or birthday. Category 3 rows add to
                ' the elderly total. By FuyoDokyoKbn they also add to the cohabiting total (1) or
                ' the separate total (2); code 3 counts only in the elderly total.
                If UserContext.Komonsaki.FromJigyoNendo.Year > 2025 AndAlso NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoTokuteiSpecialKojoKbn")) = 2 Then
                Else
                    '特定
                    If 2 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) Then
                        Tokuteisu = Tokuteisu + 1
                    End If
                    '老人
                    If 3 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) Then
                        intRojinTotal = intRojinTotal + 1
                    End If
                    '老人同居
                    If 3 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) AndAlso 1 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoDokyoKbn")) Then
                        'FuyoDokyoKbn
                        intRoshinTotal2 = intRoshinTotal2 + 1
                    End If
                    '老人別居
                    If 3 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) AndAlso 2 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoDokyoKbn")) Then
                        'FuyoDokyoKbn
                        intRoshinTotal3 = intRoshinTotal3 + 1
                    End If
                End If

                'IF 符億者名称 <> "" OR 符憶者生年月日 <> "" THEN
                If Not String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoName"))) OrElse Not String.Empty.Equals(NullReplace.NStr(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoBirthday"))) Then

                    ' Disability counts skip category 5 and the fiscal-2026-on exclusion but do
                    ' include under-16 rows. The codes nest: FuyoShogaiKbn 3 adds to all three
                    ' totals, 2 adds to the general and special totals, and 1 adds to the general
                    ' total only.
                    If NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) <> 5 Then
                        '控除対象
                        If UserContext.Komonsaki.FromJigyoNendo.Year > 2025 AndAlso NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoTokuteiSpecialKojoKbn")) = 2 Then
                        Else
                            If 1 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoShogaiKbn")) _
                                OrElse 2 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoShogaiKbn")) _
                                OrElse 3 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoShogaiKbn")) Then

                                '障がい者(一般、特別の判断)
                                intShougaiTotal = intShougaiTotal + 1
                            End If

                            '特別
                            If 2 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoShogaiKbn")) _
                                OrElse 3 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoShogaiKbn")) Then

                                '特別障がい者
                                intShougaitokuTotal = intShougaitokuTotal + 1
                            End If

                            '同居特別
                            If 3 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoShogaiKbn")) Then

                                '同居特別障がい者
                                intShougaidotokuTotal = intShougaidotokuTotal + 1
                            End If

                        End If
                    End If
                End If
                '年少扶養判定
                If 4 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) Then
                    ' Under-16 rows are counted only after fiscal 2010, the same years in which
                    ' automatic classification produces category 4. A 4 entered in an earlier year
                    ' is not counted here.
                    If UserContext.Komonsaki.FromJigyoNendo.Year > 2010 Then
                        intNensyouTotal = intNensyouTotal + 1
                    End If
                End If
                '控除対象外
                If 5 = NullReplace.NInt(fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")) Then
                    ' Category 5 is counted whatever the fiscal year or FuyoTokuteiSpecialKojoKbn.
                    intKojotaishougai = intKojotaishougai + 1
                End If
            End If
        Next

        'VIEWへの登録
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoTotal") = intYusfuyoTotal
        ' These writes expect FuyoninzuCalcResult.Tables(0) to already hold a row 0; the function
        ' does not add one.
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoTokuteisu") = Tokuteisu
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoRojinsu") = intRojinTotal
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoRoshinsu") = intRoshinTotal2
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoRoshingaisu") = intRoshinTotal3
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoShogaiTotal") = intShougaiTotal
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoShogaiTokuSu") = intShougaitokuTotal
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoShogaiDotokuSu") = intShougaidotokuTotal
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("NensyoNinzu") = intNensyouTotal
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("KojoTaishogaiNinzu") = intKojotaishougai

        '本人情報
        If Not Me.ShainInfoInfo(0).ZeigakuhyoKbn.Equals("2") Then
            ' The employee's own entries count only when ZeigakuhyoKbn is not "2". Disability code
            ' 1 or 2 adds one to both form counters.
            If Me.cboHonShogaiKbn.SelectedItem IsNot Nothing AndAlso ("1".Equals(NullReplace.NStr(CType(Me.cboHonShogaiKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Or
                    "2".Equals(NullReplace.NStr(CType(Me.cboHonShogaiKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value))) Then
                '障害者１名と数える
                intFuyoSouCnt += 1
                gensenFuyoCnt += 1 '源泉控除の計算に使用する扶養者数を計算する '20130619 add
            End If
            If Me.cboHonKafuKbn.SelectedItem IsNot Nothing Then
                ' Codes 1–3 each add one to both counters in any fiscal year.
                If "1".Equals(NullReplace.NStr(CType(Me.cboHonKafuKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Or
                        "2".Equals(NullReplace.NStr(CType(Me.cboHonKafuKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Or
                        "3".Equals(NullReplace.NStr(CType(Me.cboHonKafuKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then
                    '寡婦(一般、特別)は一名と数える
                    intFuyoSouCnt += 1
                    gensenFuyoCnt += 1 '源泉控除の計算に使用する扶養者数を計算する '20130619 add
                End If
                ' Code 4 adds one only from fiscal 2021, so before then it adds nothing.
                If UserContext.Komonsaki.FromJigyoNendo.Year >= 2021 AndAlso "4".Equals(NullReplace.NStr(CType(Me.cboHonKafuKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then
                    intFuyoSouCnt += 1
                    gensenFuyoCnt += 1
                End If
            End If
            ' Student code 1 adds one to both counters.
            If Me.cboHonGakuseiKbn.SelectedItem IsNot Nothing AndAlso "1".Equals(NullReplace.NStr(CType(Me.cboHonGakuseiKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then     '20100615 add
                '学生(一般、特別-本人のみ)は一名と数える                                                                                                                           '20100615 add
                intFuyoSouCnt += 1                                                       '20110926 add
                gensenFuyoCnt += 1 '源泉控除の計算に使用する扶養者数を計算する '20130619 add
            End If                                                                                                                                                   '20100615 add
        End If
        '配偶者当の情報
        If Me.optHaiKbn2.Checked Then                                             '20110926 add
            ' A spouse with optHaiKbn2 checked adds one, whatever the other spouse fields hold.
            intFuyoSouCnt += 1                                                      '20110926 add
            gensenFuyoCnt += 1                                                      '源泉控除の計算に使用する扶養者数を計算する '20130619 add
        End If

        ' Spouse disability counts only when both optHaiKbn2 and optHaiDoitsuSeikeiKbn1 are
        ' checked. Codes 1 or 2 add one and code 3 adds two, so a spouse with code 3 raises each
        ' counter by three in all, for example from 0 to 3.
        If Me.cboHaiShogaiKbn.SelectedItem IsNot Nothing AndAlso Me.optHaiKbn2.Checked AndAlso Me.optHaiDoitsuSeikeiKbn1.Checked Then

            If "1".Equals(NullReplace.NStr(CType(Me.cboHaiShogaiKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) OrElse
                "2".Equals(NullReplace.NStr(CType(Me.cboHaiShogaiKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then
                '障害者(一般、特別)は一名と数える
                intFuyoSouCnt += 1                                                      '20110926 add
                gensenFuyoCnt += 1 '源泉控除の計算に使用する扶養者数を計算する '20130619 add
            ElseIf "3".Equals(NullReplace.NStr(CType(Me.cboHaiShogaiKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then
                '同居特別障がい者の場合、二名と数える
                intFuyoSouCnt += 2                                                      '20110926 add
                gensenFuyoCnt += 2 '源泉控除の計算に使用する扶養者数を計算する '20130619 add
            End If

        End If

        ' Fuyosu and GensenFuyosu both take FuyoTotal. The employee and spouse additions are kept
        ' only in intFuyoSouCnt and gensenFuyoCnt.
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("Fuyosu") = fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoTotal")
        fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("GensenFuyosu") = fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0)("FuyoTotal")

    End Function
#End Region

End Class
