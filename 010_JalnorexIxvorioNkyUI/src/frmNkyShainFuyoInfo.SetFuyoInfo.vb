' Fills the dependent-information page of the employee form from the loaded dependent data. For
' each count, SetFuyoInfo chooses between the value stored for the employee and the value from the
' calculation result, using the per-item Kbn flags in the first row of shainFuyoNinzuDataNky.
' ShogaiCountFor applies the same choice to the two disability counts that feed the headline
' totals. When asked, the method also copies each dependent record into one row of the shtFuyoSha
' sheet while m_IsSettingData is raised, and decides which rows may edit column 17. Unless
' isSetPageData is set, it ends by saving the page and refreshing the special deduction.
Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle


Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface,    'ステータスバーに情報を表示できる
        NkyJalnorexGuide2Interface  'イーサムガイドボタン非表示時の処理


#Region "扶養計算結果"
    ''' <summary>
    ''' IsShowFuyosu only controls whether the visibility of txtFuyosuHyoji is worked out a second
    ''' time at the end. IsSetSheet controls whether the dependent sheet is rewritten. Every branch
    ''' reads row 0 of shainFuyoNinzuDataNky, ShainFuyoNinzuData(0) and row 0 of the calculation
    ''' result, so all three must be loaded before the call. When a Kbn flag is True, the box gets
    ''' IsOverWrite = True and the stored value. When it is False, IsOverWrite is cleared and a
    ''' derived value is shown.
    ''' </summary>
    Private Sub SetFuyoInfo(ByVal IsShowFuyosu As Boolean, ByVal IsSetSheet As Boolean)

        '扶養数の必須区分
        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyosuKbn")) = True Then
            '必須の場合
            txtFuyosu.IsOverWrite = True
            txtFuyosu.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyosu))

        Else
            '必須でない場合
            txtFuyosu.IsOverWrite = False
            '扶養数 = 控除対象配偶者数（国内配偶者数 + 国外配偶者数） + 扶養親族の数　＋　生計が同じであるその他の人（扶養親族等）の数
            ' + 障害者の数 + 特別障害者の数（本人が障害者または特別障害者：１ or 本人が同居特別障害者：２)
            Dim intfuyosu As Integer = intFuyoSouCnt + NInt(ShainFuyoNinzuData(0).NFuyoTotal) + ShogaiCountFor("FuyoShogaiTotal", ShainFuyoNinzuData(0).NFuyoShogaiTotal) + ShogaiCountFor("FuyoShogaiDotokuSu", ShainFuyoNinzuData(0).NFuyoShogaiDotokuSu)
            ' The total is capped at two digits. A sum of 105 shows as 99, and 99 itself goes
            ' through the Else branch and also shows as 99. The sum adds intFuyoSouCnt, the stored
            ' NFuyoTotal and the two disability counts picked by ShogaiCountFor, so each
            ' disability count matches the value in its own box.
            If intfuyosu >= 100 Then
                txtFuyosu.Text = "99"
            Else
                txtFuyosu.Text = NStr(intfuyosu)
            End If
        End If

        ' This uses the same flag pattern for the withholding-book count. The derived total
        ' differs from the one above only in starting from gensenFuyoCnt instead of intFuyoSouCnt.
        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("GensenFuyosuKbn")) = True Then
            '必須の場合
            txtGensenFuyosu.IsOverWrite = True
            '経過措置適用の場合、人数はそのまま表示
            txtGensenFuyosu.Text = NStr(NInt(ShainFuyoNinzuData(0).NGensenFuyosu))

        Else
            '必須でない場合
            txtGensenFuyosu.IsOverWrite = False
            ' 源泉徴収簿：扶養数 = 控除対象配偶者の数 + 扶養親族の数　＋　老人扶養親族の数　＋　特定扶養親族の数　＋　２３歳未満の扶養親族の数　＋　同居扶養親族の数
            ' 　＋　障害者の数　＋　特別障害者の数（本人が障害者または特別障害者：１ or 本人が同居特別障害者：２)
            Dim intGensen As Integer = gensenFuyoCnt + NInt(ShainFuyoNinzuData(0).NFuyoTotal) + ShogaiCountFor("FuyoShogaiTotal", ShainFuyoNinzuData(0).NFuyoShogaiTotal) + ShogaiCountFor("FuyoShogaiDotokuSu", ShainFuyoNinzuData(0).NFuyoShogaiDotokuSu)
            ' Same two-digit cap as the withholding-book count. This total also uses the
            ' disability counts that the boxes are given below.
            If 100 <= intGensen Then
                txtGensenFuyosu.Text = "99"
            Else
                txtGensenFuyosu.Text = NStr(intGensen)
            End If
        End If

        ' One DateUtil instance serves every row of the sheet for the Japanese-era conversion.
        Dim dateUtil As New DateUtil

        If IsSetSheet Then

            '扶養者シートセット
            Dim birthday As Date

            ' The flag is raised for the whole fill and lowered only after the loop. There is no
            ' Try/Finally, so an exception from any SetDBValue call inside the loop leaves it
            ' True.
            m_IsSettingData = True

            ' Sheet rows follow the order of ShainFuyoshaData, starting at row 0, so the Nth
            ' record lands in row N-1. Each row uses column 0 for the name, 2 for the reading, 5
            ' and 6 for the relation code and text, 7 to 12 for birthday parts, 14 for age, and 15
            ' to 19 for the classification columns.
            Dim row As Integer = 0
            For Each fuyoCls As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In ShainFuyoshaData
                '氏名
                Me.shtFuyoSha.SetDBValue(New Position(0, row), fuyoCls.NFuyoName, False, False, "オーバーフローが発生しました。")
                '氏名フリガナ
                Me.shtFuyoSha.SetDBValue(New Position(2, row), fuyoCls.NFuyoNameFurigana, False, False, "オーバーフローが発生しました。")
                '続柄コード
                Me.shtFuyoSha.SetDBValue(New Position(5, row), fuyoCls.FuyoZokugaraCode, False, False, "オーバーフローが発生しました。")
                '続柄
                Me.shtFuyoSha.SetDBValue(New Position(6, row), fuyoCls.NFuyoZokugara, False, False, "オーバーフローが発生しました。")

                '生年月日
                If fuyoCls.NFuyoBirthday IsNot DBNull.Value Then
                    ' Birthday parts and the age in column 14 are written only when a birthday is
                    ' stored. Otherwise columns 7 to 14 of that row keep whatever they already
                    ' held. The age comes from AgeCalc, given the birthday formatted with
                    ' STR_FORMATYMD and converted to an integer.
                    birthday = CDate(fuyoCls.NFuyoBirthday)
                    ' A False BirthdayInputKbn selects Japanese-era entry. Column 7 gets EraNumber
                    ' minus one, and columns 8, 10 and 12 get the era year, month and day. The
                    ' Gregorian branch writes columns 8, 10 and 12 only and leaves column 7
                    ' untouched.
                    If ShainInfoInfo(0).BirthdayInputKbn = False Then
                        '和暦の場合
                        Me.shtFuyoSha.SetDBValue(New Position(7, row), NStr(dateUtil.ToJapaneseEra(birthday).EraNumber - 1), False, False, "オーバーフローが発生しました。")
                        Me.shtFuyoSha.SetDBValue(New Position(8, row), NStr(dateUtil.ToJapaneseEra(birthday).Year), False, False, "オーバーフローが発生しました。")
                        Me.shtFuyoSha.SetDBValue(New Position(10, row), NStr(dateUtil.ToJapaneseEra(birthday).Month), False, False, "オーバーフローが発生しました。")
                        Me.shtFuyoSha.SetDBValue(New Position(12, row), NStr(dateUtil.ToJapaneseEra(birthday).Day), False, False, "オーバーフローが発生しました。")
                    Else
                        '西暦の場合
                        Me.shtFuyoSha.SetDBValue(New Position(8, row), NStr(birthday.Year), False, False, "オーバーフローが発生しました。")
                        Me.shtFuyoSha.SetDBValue(New Position(10, row), NStr(birthday.Month), False, False, "オーバーフローが発生しました。")
                        Me.shtFuyoSha.SetDBValue(New Position(12, row), NStr(birthday.Day), False, False, "オーバーフローが発生しました。")
                    End If

                    '年齢
                    Me.shtFuyoSha.SetDBValue(New Position(14, row), NStr(AgeCalc(NInt(Format(CDate(fuyoCls.NFuyoBirthday), STR_FORMATYMD)))), False, False, "オーバーフローが発生しました。")
                End If


                '扶養者区分
                If fuyoCls.NFuyoKbn Is DBNull.Value Then
                    '扶養者区分がnull場合
                    '扶養者区分は1固定
                    Me.shtFuyoSha.SetDBValue(New Position(15, row), 1, False, False, "オーバーフローが発生しました。")
                Else
                    '扶養者区分は、ヘルプ先では0～3だが、シートでは1～4
                    Me.shtFuyoSha.SetDBValue(New Position(15, row), NInt(fuyoCls.NFuyoKbn) + 1, False, False, "オーバーフローが発生しました。")
                End If

                '特定親族特別控除対象者項目
                If NBool(fuyoCls.NFuyoTokuteiSpecialKojoKbn) Then
                    ' Column 16 takes 2 when the special-relative special deduction flag is set,
                    ' and this wins over the result code. Otherwise it takes 1 for NFuyoResultKbn
                    ' 2 and 0 for any other code.
                    Me.shtFuyoSha.SetDBValue(New Position(16, row), 2, False, False, "オーバーフローが発生しました。")
                Else
                    Select Case NInt(fuyoCls.NFuyoResultKbn)
                        Case 2
                            Me.shtFuyoSha.SetDBValue(New Position(16, row), 1, False, False, "オーバーフローが発生しました。")
                        Case Else
                            Me.shtFuyoSha.SetDBValue(New Position(16, row), 0, False, False, "オーバーフローが発生しました。")
                    End Select
                End If

                '（国内）留学状況
                If fuyoCls.NFuyoDokyoKbn Is DBNull.Value Then
                    '留学状況がnull場合
                    '留学状況は0固定
                    Me.shtFuyoSha.SetDBValue(New Position(17, row), 0, False, False, "オーバーフローが発生しました。")
                Else
                    ' A stored study status is written as is, but the enable rules below may
                    ' overwrite it with 0 and lock the cell.
                    Me.shtFuyoSha.SetDBValue(New Position(17, row), NInt(fuyoCls.NFuyoDokyoKbn), False, False, "オーバーフローが発生しました。")
                End If

                '障害者
                If fuyoCls.NFuyoShogaiKbn Is DBNull.Value Then
                    '障害者がnull場合
                    '障害者は1固定
                    Me.shtFuyoSha.SetDBValue(New Position(18, row), 1, False, False, "オーバーフローが発生しました。")
                Else
                    ' As with column 15, the stored disability code is shifted up by one for the
                    ' sheet. A null therefore shows the same as a stored 0.
                    Me.shtFuyoSha.SetDBValue(New Position(18, row), NInt(fuyoCls.NFuyoShogaiKbn) + 1, False, False, "オーバーフローが発生しました。")
                End If

                '国内(海外)の親族
                Select Case fuyoCls.FuyoKokugaiFuyoKbn
                    ' FuyoKokugaiFuyoKbn codes "1" to "3" become sheet values 2 to 4. Any other
                    ' value, including empty, becomes 1.
                    Case "1"
                        Me.shtFuyoSha.SetDBValue(New Position(19, row), 2, False, False, "オーバーフローが発生しました。")
                    Case "2"
                        Me.shtFuyoSha.SetDBValue(New Position(19, row), 3, False, False, "オーバーフローが発生しました。")
                    Case "3"
                        Me.shtFuyoSha.SetDBValue(New Position(19, row), 4, False, False, "オーバーフローが発生しました。")
                    Case Else
                        '未入力または選択しない
                        Me.shtFuyoSha.SetDBValue(New Position(19, row), 1, False, False, "オーバーフローが発生しました。")
                End Select

                '扶養区分の値によって国内海外、その他非居住者チェックの活性状態を変更
                If NInt(fuyoCls.NFuyoKbn) <> 3 AndAlso String.Empty.Equals(NStr(fuyoCls.FuyoDokyoKbn)) Then
                    '選択していない場合
                    Me.shtFuyoSha.SetDBValue(New Position(17, row), 0, False, False, "オーバーフローが発生しました。")

                    ' Four rules for column 17 run in order, and later ones override earlier ones.
                    ' The first applies to any class other than 3 whose FuyoDokyoKbn is empty: the
                    ' cell is cleared to 0 and locked.
                    shtFuyoSha(17, row).Enabled = False
                Else
                    ' When FuyoDokyoKbn is present, or for class 3, classes 1, 2 and 4 are cleared
                    ' to 0 and locked, and every other class is unlocked. For example, class 2
                    ' with FuyoDokyoKbn "1" is locked, while class 5 is unlocked.
                    If NInt(fuyoCls.NFuyoKbn) <> 1 AndAlso NInt(fuyoCls.NFuyoKbn) <> 2 AndAlso NInt(fuyoCls.NFuyoKbn) <> 4 Then
                        shtFuyoSha(17, row).Enabled = True
                    Else
                        Me.shtFuyoSha.SetDBValue(New Position(17, row), 0, False, False, "オーバーフローが発生しました。")

                        shtFuyoSha(17, row).Enabled = False
                    End If
                End If

                ' Spouses (class 0) are then decided by age alone, overriding the rules above. An
                ' age of 69 or less, or no birthday, locks the cell, and 70 or more unlocks it.
                ' Unlocking does not bring back a value already cleared to 0 above.
                If NInt(fuyoCls.NFuyoKbn) = 0 Then
                    '配偶者の場合
                    If fuyoCls.NFuyoBirthday IsNot DBNull.Value Then

                        '年齢算出
                        Dim Age As Integer
                        Age = AgeCalc(NInt(Format(CDate(fuyoCls.NFuyoBirthday), STR_FORMATYMD)))
                        If Age < 70 Then
                            shtFuyoSha(17, row).Enabled = False
                        Else
                            shtFuyoSha(17, row).Enabled = True
                        End If
                    Else
                        '生年月日がnull場合
                        shtFuyoSha(17, row).Enabled = False
                    End If
                End If

                ' Class 3 is also decided last. It stays locked only when both the birthday and
                ' the name are empty, so a row with just a name is editable.
                If NInt(fuyoCls.NFuyoKbn) = 3 Then
                    '生年月日が入力または氏名が入力されている場合は操作可能とする
                    If fuyoCls.NFuyoBirthday Is DBNull.Value AndAlso String.Empty.Equals(NStr(fuyoCls.NFuyoName)) Then
                        '生年月日がない場合と、氏名も入力されていない場合
                        shtFuyoSha(17, row).Enabled = False
                    Else
                        shtFuyoSha(17, row).Enabled = True
                    End If
                End If

                row += 1
            Next

            m_IsSettingData = False
        End If

        ''扶養親族の数を各種項目の設定
        Dim flgShainFuyo As Boolean = False
        ' Each of the eight count boxes follows one pattern. A True Kbn flag shows the stored
        ' count, sets IsOverWrite and raises flgShainFuyo. A False flag shows the
        ' calculation-result column of the same name. These eight flags are the same ones tested
        ' again at the end.
        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoTotalKbn")) = True Then
            '必須の場合
            txtFuyoTotal.IsOverWrite = True
            txtFuyoTotal.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyoTotal))

            '源泉徴収簿の一部に表示を追加
            flgShainFuyo = True
        Else
            '必須でない場合
            txtFuyoTotal.IsOverWrite = False
            '社員特定扶養人数計算の結果を表示
            txtFuyoTotal.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("FuyoTotal")))
        End If


        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoTokuteisuKbn")) = True Then
            '必須の場合
            txtFuyoTokuteisu.IsOverWrite = True
            txtFuyoTokuteisu.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyoTokuteisu))

            '源泉徴収簿の一部に表示を追加
            flgShainFuyo = True
        Else
            '必須でない場合
            txtFuyoTokuteisu.IsOverWrite = False
            txtFuyoTokuteisu.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("FuyoTokuteisu")))
        End If

        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoRojinsuKbn")) = True Then
            '必須の場合
            txtFuyoRojinsu.IsOverWrite = True
            txtFuyoRojinsu.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyoRojinsu))

            '源泉徴収簿の一部に表示を追加
            flgShainFuyo = True
        Else
            '必須でない場合
            txtFuyoRojinsu.IsOverWrite = False
            txtFuyoRojinsu.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("FuyoRojinsu")))
        End If

        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoRoshinsuKbn")) = True Then
            '必須の場合
            txtFuyoRoshinsu.IsOverWrite = True
            txtFuyoRoshinsu.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyoRoshinsu))

            '源泉徴収簿の一部に表示を追加
            flgShainFuyo = True
        Else
            '必須でない場合
            txtFuyoRoshinsu.IsOverWrite = False
            txtFuyoRoshinsu.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("FuyoRoshinsu")))
        End If

        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoRoshingaisuKbn")) = True Then
            '必須の場合
            txtFuyoRoshingaisu.IsOverWrite = True
            txtFuyoRoshingaisu.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyoRoshingaisu))

            '源泉徴収簿の一部に表示を追加
            flgShainFuyo = True
        Else
            '必須でない場合
            txtFuyoRoshingaisu.IsOverWrite = False
            txtFuyoRoshingaisu.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("FuyoRoshingaisu")))
        End If

        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoShogaiTotalKbn")) = True Then
            '必須の場合
            txtFuyoShogaiTotal.IsOverWrite = True
            txtFuyoShogaiTotal.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyoShogaiTotal))

            '源泉徴収簿の一部に表示を追加
            flgShainFuyo = True
        Else
            '必須でない場合
            txtFuyoShogaiTotal.IsOverWrite = False
            txtFuyoShogaiTotal.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("FuyoShogaiTotal")))
        End If

        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoShogaiTokuSuKbn")) = True Then
            '必須の場合
            txtFuyoShogaiTokuSu.IsOverWrite = True
            txtFuyoShogaiTokuSu.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyoShogaiTokuSu))

            '源泉徴収簿の一部に表示を追加
            flgShainFuyo = True
        Else
            '必須でない場合
            txtFuyoShogaiTokuSu.IsOverWrite = False
            txtFuyoShogaiTokuSu.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("FuyoShogaiTokuSu")))
        End If

        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoShogaiDotokuSuKbn")) = True Then
            '必須の場合
            txtFuyoShogaiDotokuSu.IsOverWrite = True
            txtFuyoShogaiDotokuSu.Text = NStr(NInt(ShainFuyoNinzuData(0).NFuyoShogaiDotokuSu))

            '源泉徴収簿の一部に表示を追加
            flgShainFuyo = True
        Else
            '必須でない場合
            txtFuyoShogaiDotokuSu.IsOverWrite = False
            txtFuyoShogaiDotokuSu.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("FuyoShogaiDotokuSu")))
        End If

        '2010年以前の事業年度は年少扶養親族の人数を表示しない
        If UserContext.Komonsaki.FromJigyoNendo.Year > 2010 Then
            lblNensyoNinzu2.Text = NStr(NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("NensyoNinzu")))
        End If


        ' Unlike the other counts, this value is not passed through NInt, so it appears exactly as
        ' NStr renders the result column.
        lblKojoTaishogai2.Text = NStr(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item("KojoTaishogaiNinzu"))   '控除対象外扶養親族

        ' The indicator is visible exactly when at least one of the eight count boxes above shows
        ' a stored value.
        If flgShainFuyo = True Then
            txtFuyosuHyoji.Visible = True
        Else
            txtFuyosuHyoji.Visible = False
        End If

        ' When IsShowFuyosu is True, the visibility set above is kept. When it is False, the same
        ' eight flags are tested again. Any True flag has already raised flgShainFuyo, so the
        ' result matches the setting above.
        If IsShowFuyosu Then
        Else
            '2016年度アップデート----------------------→
            If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoTotalKbn")) = True OrElse
              NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoTokuteisuKbn")) = True OrElse
              NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoRojinsuKbn")) = True OrElse
              NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoRoshinsuKbn")) = True OrElse
              NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoRoshingaisuKbn")) = True OrElse
              NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoShogaiTotalKbn")) = True OrElse
              NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoShogaiTokuSuKbn")) = True OrElse
              NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item("FuyoShogaiDotokuSuKbn")) = True Then
                flgShainFuyo = True
            End If
            If flgShainFuyo = True Then
                txtFuyosuHyoji.Visible = True
            Else
                txtFuyosuHyoji.Visible = False
            End If
            '←----------------------2016年度アップデート
        End If
        ' This runs only when isSetPageData is False. PageSave is called first and
        ' UpdateSpecialKojo after it, so the special deduction refresh follows the save of the
        ' values just displayed.
        If isSetPageData = False Then
            PageSave()
            UpdateSpecialKojo()
        End If
    End Sub

    ''' <summary>
    ''' Picks one count the same way the box of that name does. The flag column is itemName plus
    ''' "Kbn": when that flag is True, the stored value passed in is returned, and otherwise the
    ''' calculation-result column named itemName is used. For "FuyoShogaiTotal", the flag is
    ''' FuyoShogaiTotalKbn and the fallback column is FuyoShogaiTotal. Nothing here links
    ''' storedValue to itemName, so the caller must pass the matching stored value.
    ''' </summary>
    Private Function ShogaiCountFor(ByVal itemName As String, ByVal storedValue As Object) As Integer
        If NBool(shainFuyoNinzuDataNky.Tables(0).Rows(0).Item(itemName & "Kbn")) = True Then
            Return NInt(storedValue)
        End If
        Return NInt(fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows(0).Item(itemName))
    End Function

#End Region  '扶養計算結果表示


End Class
