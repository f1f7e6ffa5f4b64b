' Copies the edited values of the employee dependents page into the typed data rows that back it.
' PageSave fills the employee row and then the spouse row. It then calls SaveFuyoshaInfo for the
' ten dependent grid rows and fills the dependent-count row. Last, it compares each table with the
' snapshot taken at initial display to decide NenchoRendoTaishoKbn. SaveFuyoshaInfo checks each
' row's birth date and stops at the first invalid row, setting elDateErrFlag. SetNValueCombo is a
' shared helper that selects a combo item by its value.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase

    ''' <summary>
    ''' <para>作成日：2012/04/10</para>
    ''' <para>機能：扶養者情報を保存する</para>
    ''' </summary>
    ''' <returns> True /  False </returns>
    Private Function SaveFuyoshaInfo(Optional ByVal year As Integer = 0, Optional ByVal row As Integer = -1) As Boolean
        Dim dUtil = New DateUtil

        ' Walks grid rows 0 to 9 and pairs each with ShainFuyoshaData(i), so both the grid and
        ' that collection need at least ten rows. The values of one row are written before the
        ' next row is read, so when a later row fails validation, the earlier rows already hold
        ' their edited values.
        For i As Integer = 0 To 9
            ' Resets nowYear for every row. The caller's year survives only for the row equal to
            ' row, and only when it is non-zero. With the defaults (0, -1), every row takes its
            ' year from column 8.
            Me.nowYear = year
            Dim FuyoShaHensyu As NkyShainFuyoshaData.M_NkyShainFuyoshaRow = ShainFuyoshaData(i)
            With FuyoShaHensyu
                .NFuyoName = NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(0, i))).TrimEnd()
                .NFuyoNameFurigana = NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(2, i))).TrimEnd()
                ' A zero entry in fuyoNumberIDList means the row has no linked ID, so the column
                ' is set to null instead of 0.
                If fuyoNumberIDList.Item(i) <> 0 Then
                    .FuyoMyNumberID = Me.fuyoNumberIDList.Item(i)
                Else
                    .SetFuyoMyNumberIDNull()
                End If
                .FuyoZokugaraCode = NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(5, i))).TrimEnd()
                .NFuyoZokugara = NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(6, i))).TrimEnd()
                If row <> i OrElse nowYear = 0 Then
                    nowYear = NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, i)))
                End If
                ' Runs only in the mode where column 7 selects the calendar (BirthdayInputKbn
                ' False) and a positive year is present. On failure, the caret is moved to the
                ' year cell and focus is given to the grid before returning False.
                If ShainInfoInfo(0).BirthdayInputKbn = False AndAlso 0 <= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, i))) AndAlso 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, i))) AndAlso checkYear(NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, i))) + 1, nowYear) = False Then
                    Me.shtFuyoSha.ActivePosition = New Position(8, i)
                    Me.elDateErrFlag = True
                    Me.shtFuyoSha.Focus()
                    Return False
                End If
                ' A full date is needed before anything is stored. Year, month and day (columns 8,
                ' 10, 12) must all be positive. Column 7 must also be non-negative unless western
                ' input is used. Otherwise the birthday becomes DBNull.
                If (ShainInfoInfo(0).BirthdayInputKbn OrElse 0 <= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, i)))) AndAlso 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, i))) AndAlso 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, i))) AndAlso 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, i))) Then
                    If ShainInfoInfo(0).BirthdayInputKbn Then
                        ' This failure path returns without moving focus, unlike the year check
                        ' above.
                        If Not ChristianEraCheckDate(NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, i))), NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, i))), NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, i)))) Then
                            Me.elDateErrFlag = True
                            Return False
                        End If
                    ElseIf Not checkDate(NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, i))) + 1, NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, i))), NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, i))), NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, i)))) Then
                        Me.elDateErrFlag = True
                        Return False
                    End If
                    ' The flag is cleared only after this row's date has passed its check.
                    Me.elDateErrFlag = False
                    If ShainInfoInfo(0).BirthdayInputKbn = False Then
                        ' Column 7 plus one is passed as the first argument of ToChristianEra, the
                        ' same offset that checkYear and checkDate receive.
                        .NFuyoBirthday = dUtil.ToChristianEra(NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, i))) + 1, NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, i))), NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, i))), NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, i))))
                    Else
                        ' Western input is joined as text and parsed. For example, year 1990,
                        ' month 4 and day 1 give "1990/4/1".
                        .NFuyoBirthday = DateTime.Parse(NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(8, i))) & "/" & NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(10, i))) & "/" & NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(12, i))))
                    End If
                Else
                    .NFuyoBirthday = DBNull.Value
                End If
                ' A zero here leaves the stored NFuyoKbn untouched. Any other cell value is stored
                ' minus one, so 3 is stored as 2.
                If NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(15, i))) <> 0 Then
                    .NFuyoKbn = NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(15, i))) - 1
                End If
                ' Copies the result flag from row i of the calculation result table, so that table
                ' must have a row for every grid row.
                .NFuyoResultKbn = fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(i)("FuyoResultKbn")
                ' Only the cell value 2 counts as True. Every other value, including 0 or an empty
                ' cell, stores False.
                If NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(16, i))) = 2 Then
                    .NFuyoTokuteiSpecialKojoKbn = True
                Else
                    .NFuyoTokuteiSpecialKojoKbn = False
                End If
                ' When the cell reads 0, the column is rewritten only if the stored value does not
                ' already read as 0. Any non-zero value is always written.
                If 0 = NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(17, i))) Then
                    If NullReplace.NInt(.NFuyoDokyoKbn) <> NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(17, i))) Then
                        .NFuyoDokyoKbn = NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(17, i)))
                    End If
                Else
                    .NFuyoDokyoKbn = NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(17, i)))
                End If
                ' Like NFuyoKbn, a zero cell keeps the old value, and other values are stored
                ' minus one.
                If NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(18, i))) <> 0 Then
                    .NFuyoShogaiKbn = NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(18, i))) - 1
                End If

                ' Converts the cell's numeric value into the stored string code. Cell values 2, 3
                ' and 4 become "1", "2" and "3". Anything else, including an empty cell, becomes
                ' "0".
                Select Case NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(19, i)))
                    Case 2
                        .FuyoKokugaiFuyoKbn = "1"
                    Case 3
                        .FuyoKokugaiFuyoKbn = "2"
                    Case 4
                        .FuyoKokugaiFuyoKbn = "3"
                    Case Else
                        .FuyoKokugaiFuyoKbn = "0"
                End Select
            End With
        Next

        ' Reached only when all ten rows have passed their date checks.
        Return True
    End Function


    ''' <summary>
    ''' <para>作成日：2011/09/16</para>
    ''' <para>機能：ページ情報を保存する</para>
    ''' </summary>
    ''' <returns> True /  False </returns>
    Protected Overrides Function PageSave() As Boolean

        Dim bRet As Boolean

        Try
            Dim d As New DateUtil
            Dim CntHenshu As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            Dim hensyu As NkyShainInfoData.M_NkyShainInfoRow = ShainInfoInfo(0)

            With hensyu
                ' Combos with nothing selected leave the stored employee values as they were.
                If cboHonShogaiKbn.SelectedItem IsNot Nothing Then
                    .NHonShogaiKbn = cboHonShogaiKbn.SelectedItem.Value
                End If

                If Me.cboHonKafuKbn.SelectedItem IsNot Nothing Then
                    .NHonKafuKbn = cboHonKafuKbn.SelectedItem.Value
                End If

                If Me.cboHonGakuseiKbn.SelectedItem IsNot Nothing Then
                    .NHonGakuseiKbn = NullReplace.NBool(cboHonGakuseiKbn.SelectedItem.Value)
                End If

                .SpecialKojoTaishoKbn = Me.chkSpecialKojoTaishoKbn.Checked
                .NSpecialKojoGaku = txtSpecialKojoGaku.DBValue
                ' Each amount is paired with its IsOverWrite flag, which records whether the
                ' amount was typed over.
                .SpecialKojoGakuKbn = txtSpecialKojoGaku.IsOverWrite

                .NSpecialKojoZan = txtSpecialKojoZan.DBValue
            End With


            Dim haiHensyu As NkyShainHaigushaData.M_NkyShainHaigushaRow = ShainHaigushaData(0)

            With haiHensyu
                '配偶者
                If Me.optHaiKbn1.Checked Then
                    ' HaiKbn is False only when the first option is chosen. Any other choice
                    ' stores True.
                    .HaiKbn = False
                Else
                    .HaiKbn = True
                End If
                '配偶者の場合、所得控除対象区分が設定されるので。
                .HaiKojoKbn = If(optHaiKbn2.Checked, "1", "0")

                .HaiDoitsuSeikeiKbn = optHaiDoitsuSeikeiKbn1.Checked
                .NHaiName = txtHaiName.DBValue
                .NHaiNameFurigana = txtHaiNameFurigana.DBValue

                ' The birthday is read from whichever text box matches the employee's input mode,
                ' wareki or western.
                If Not hensyu.BirthdayInputKbn Then
                    .NHaiBirthday = txtHaiBirthday.DBValue
                Else
                    .NHaiBirthday = txtChristianEraHaiBirthday.DBValue
                End If

                ' When nothing is selected, "2" is stored as the default.
                If cboHaiRojinKbn.SelectedItem IsNot Nothing Then
                    .NHaiRojinKbn = cboHaiRojinKbn.SelectedItem.Value
                Else
                    .NHaiRojinKbn = "2"
                End If
                ' For "2", the result is worked out from age. An age of 72 gives 1 and an age of
                ' 69 gives 0. For any other selection, the combo value itself becomes the result.
                If "2".Equals(NullReplace.NStr(.NHaiRojinKbn)) Then
                    If NullReplace.NInt(txtHaiAge.DBValue) >= 70 Then
                        .NHaiRojinResultKbn = 1
                    Else
                        .NHaiRojinResultKbn = 0
                    End If
                ElseIf cboHaiRojinKbn.SelectedItem IsNot Nothing Then
                    .NHaiRojinResultKbn = cboHaiRojinKbn.SelectedItem.Value
                End If

                ' When nothing is selected, these two fields fall back to "0" and False instead of
                ' keeping their old values.
                If Me.cboHaiShogaiKbn.SelectedItem IsNot Nothing Then
                    .NHaiShogaiKbn = cboHaiShogaiKbn.SelectedItem.Value
                Else
                    .NHaiShogaiKbn = "0"
                End If

                If Me.cboHaiKokugaiFuyoKbn.SelectedItem IsNot Nothing Then
                    .NHaiKokugaiFuyoKbn = NullReplace.NBool(cboHaiKokugaiFuyoKbn.SelectedItem.Value)
                Else
                    .NHaiKokugaiFuyoKbn = False
                End If

            End With


            ' Called with the default arguments, so every row's year is read from grid column 8.
            SaveFuyoshaInfo()


            Dim fuyoNinzuHensyu As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow = ShainFuyoNinzuData(0)

            With fuyoNinzuHensyu
                ' Each count is stored next to its IsOverWrite flag so a typed-over value can be
                ' told apart from a computed one.
                .NFuyosu = NullReplace.NInt(txtFuyosu.Text)
                .NGensenFuyosu = NullReplace.NInt(txtGensenFuyosu.Text)
                .NFuyosuKbn = txtFuyosu.IsOverWrite
                .NGensenFuyosu = txtGensenFuyosu.DBValue
                .NGensenFuyosuKbn = txtGensenFuyosu.IsOverWrite
                .NFuyoTotal = txtFuyoTotal.DBValue
                .NFuyoTotalKbn = txtFuyoTotal.IsOverWrite
                .NFuyoTokuteisu = txtFuyoTokuteisu.DBValue
                .NFuyoTokuteisuKbn = txtFuyoTokuteisu.IsOverWrite
                .NFuyoRojinsu = txtFuyoRojinsu.DBValue
                .NFuyoRojinsuKbn = txtFuyoRojinsu.IsOverWrite
                .NFuyoRoshinsu = txtFuyoRoshinsu.DBValue
                .NFuyoRoshinsuKbn = txtFuyoRoshinsu.IsOverWrite
                .NFuyoRoshingaisu = txtFuyoRoshingaisu.DBValue
                .NFuyoRoshingaisuKbn = txtFuyoRoshingaisu.IsOverWrite
                .NFuyoShogaiTotal = txtFuyoShogaiTotal.DBValue
                .NFuyoShogaiTotalKbn = txtFuyoShogaiTotal.IsOverWrite
                .NFuyoShogaiTokuSu = txtFuyoShogaiTokuSu.DBValue
                .NFuyoShogaiTokuSuKbn = txtFuyoShogaiTokuSu.IsOverWrite
                .NFuyoShogaiDotokuSu = txtFuyoShogaiDotokuSu.DBValue
                .NFuyoShogaiDotokuSuKbn = txtFuyoShogaiDotokuSu.IsOverWrite
                '年少者数
                .NNenshosu = lblNensyoNinzu2.Text
                ' The minor count is taken from a label, so it is always stored as not
                ' overwritten.
                .NNenshosuKbn = False
                '対象控除額
                .NKojoTaishogai = lblKojoTaishogai2.Text
            End With

            '年調連動対象区分
            '初期表示データと編集操作後のデータを比較し、
            'データが変わっている場合は年調連動対象は現状の値を保持し、
            'データが変わっていない場合は年調連動対象は初期表示時の値を保持する
            '従業員情報

            'フォームから保持している初期表示データ、入力データに見る変更区分を取得する。
            If NkyCommon.CheckChangedData(Me.m_InitialShainInfoData.M_NkyShainInfo, Me.shainInfoDataNky.M_NkyShainInfo, ShainInfoInfo(0).NenchoRendoTaishoKbn) Then
                ' Called once per table, in order: employee, spouse, dependents, counts. These
                ' checks must come after every row above has been written, or edits would be
                ' missed. Each call is given the current NenchoRendoTaishoKbn. A True result sets
                ' it to True, and a False result leaves it unchanged.
                ShainInfoInfo(0).NenchoRendoTaishoKbn = True
            End If
            '配偶者情報
            If NkyCommon.CheckChangedData(Me.m_InitialShainHaigushaData.M_NkyShainHaigusha, Me.shainHaigushaDataNky.M_NkyShainHaigusha, ShainInfoInfo(0).NenchoRendoTaishoKbn) Then
                ShainInfoInfo(0).NenchoRendoTaishoKbn = True
            End If
            '扶養者情報 
            If NkyCommon.CheckChangedData(Me.m_InitialShainFuyosha.M_NkyShainFuyosha, Me.shainFuyoshaDataNky.M_NkyShainFuyosha, ShainInfoInfo(0).NenchoRendoTaishoKbn) Then
                ShainInfoInfo(0).NenchoRendoTaishoKbn = True
            End If
            '扶養人数
            If NkyCommon.CheckChangedData(Me.m_InitialShainFuyoNinzu.M_NkyShainFuyoNinzu, Me.shainFuyoNinzuDataNky.M_NkyShainFuyoNinzu, ShainInfoInfo(0).NenchoRendoTaishoKbn) Then
                ShainInfoInfo(0).NenchoRendoTaishoKbn = True
            End If
            ' Reported as True even if SaveFuyoshaInfo returned False, because that result is not
            ' checked here.
            bRet = True
        Catch ex As Exception
            ' Any exception during copying is shown to the user and turned into a False result.
            NkyCommon.ShowExceptionMessage(ex)
            bRet = False
        End Try

        Return bRet
    End Function
    Friend Shared Sub SetNValueCombo(ByVal cmb As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor, ByVal val As Object)
        ' DBNull clears the selection.
        If Object.ReferenceEquals(val, DBNull.Value) Then
            cmb.SelectedIndex = -1
        Else
            ' Scans the items in order and selects the first match. If no item matches, the
            ' current selection stays as it was.
            For cnt As Integer = 0 To cmb.Items.Count - 1
                If Not cmb.Items.Item(cnt) Is Nothing AndAlso Not val Is Nothing Then
                    Dim getValue As String = NullReplace.NStr(cmb.Items.Item(cnt).Value)
                    ' Item values are compared as strings using String.Equals(Object). A match
                    ' happens only when val is a String with the same text, so a boxed 1 never
                    ' matches an item whose value is "1".
                    If getValue.Equals(val) Then
                        cmb.SelectedIndex = cnt
                        Exit For
                    End If
                End If
            Next
        End If

    End Sub


End Class
