' Holds the pre-update date validation for the shtFuyoSha sheet, the handlers that react to the
' employee's own and spouse selections, the overwrite toggle for the count text boxes, and the
' recount that fills txtFuyosu and txtGensenFuyosu. Most combo and option change handlers end in
' getFuyoCount, which rebuilds the intFuyoSouCnt and gensenFuyoCnt fields from the current
' selections. It then either shows an automatic total or, when the stored overwrite flag is set,
' the saved count. UwakagiChange flips a focused box between automatic and overwrite, writes that
' mode into ShainFuyoNinzuData or ShainInfoInfo, and keeps m_changeFlg raised while it runs.
' PageCheck returns True on the first bad row and sets elDateErrFlag.
#Region " Imports "
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Imports GrapeCity.Win.ElTabelle
#End Region

Partial Public Class frmNkyShainFuyoInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface


#Region "Windows フォーム デザイナで生成されたコード "

#End Region

#Region " フィールド宣言 "
    '扶養人数用データセット

#End Region


#Region "Protectedメソッド(オーバーライド)"
    ''' <summary>
    ''' 更新前チェック処理    
    ''' </summary>
    ''' <returns>True:エラーあり　False:エラーなし</returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageCheck() As Boolean
        ' errFlg stays False in the shown code, because every failing check returns True at once.
        ' The loop therefore stops at the first bad row, and the rows below it are not checked.
        Dim errFlg As Boolean = False
        ClearSheetErr()

        ' Each row is read through NInt from columns 7, 8, 10 and 12. Columns 8, 10 and 12 are
        ' passed together as three date parts. The value in column 7 is always raised by 1 before
        ' it is passed on, so a 0 in that column reaches checkYear or checkDate as 1.
        For cnt As Integer = 0 To shtFuyoSha.MaxRows - 1

            '扶養者情報シート
            '生年月日入力区分がFalseで、年が0以上の場合、年をチェック
            If ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                0 <= NInt(shtFuyoSha.GetDBValue(New Position(7, cnt))) AndAlso
                0 < NInt(shtFuyoSha.GetDBValue(New Position(8, cnt))) Then

                ' On a failed year check, the cursor moves to column 8 of row cnt and the
                ' sheet takes focus before True stops the update.
                If Not checkYear(NInt(shtFuyoSha.GetDBValue(New Position(7, cnt))) + 1, NInt(shtFuyoSha.GetDBValue(New Position(8, cnt)))) Then
                    shtFuyoSha.ActivePosition = New Position(8, cnt)
                    shtFuyoSha.Focus()
                    ' elDateErrFlag is set on all three failure paths, so callers can tell that
                    ' the True result came from a date check.
                    elDateErrFlag = True
                    Return True
                End If
            End If

            '生年月日入力区分がTrue、またはFalseで年が0以上の時
            If ShainInfoInfo(0).BirthdayInputKbn = True OrElse
                (ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                0 <= NInt(shtFuyoSha.GetDBValue(New Position(7, cnt)))) Then

                ' All three of columns 8, 10 and 12 must be above zero. A row with any of them at
                ' 0 or below is treated as not yet entered and is not validated.
                If 0 < NInt(shtFuyoSha.GetDBValue(New Position(8, cnt))) Then
                    If 0 < NInt(shtFuyoSha.GetDBValue(New Position(10, cnt))) Then
                        If 0 < NInt(shtFuyoSha.GetDBValue(New Position(12, cnt))) Then
                            ' The two branches below are exclusive, because one tests True and the
                            ' other tests not True. For example, with BirthdayInputKbn False and
                            ' columns 7, 8, 10, 12 holding 3, 5, 4, 1, checkDate receives 4, 5, 4,
                            ' 1. With BirthdayInputKbn True, ChristianEraCheckDate receives only
                            ' 5, 4, 1.
                            If ShainInfoInfo(0).BirthdayInputKbn = True Then
                                If Not ChristianEraCheckDate(NInt(shtFuyoSha.GetDBValue(New Position(8, cnt))),
                                        NInt(shtFuyoSha.GetDBValue(New Position(10, cnt))),
                                        NInt(shtFuyoSha.GetDBValue(New Position(12, cnt)))) Then
                                    elDateErrFlag = True
                                    Return True
                                End If
                            End If
                            '生年月日入力区分がTrue以外の場合実施
                            If ShainInfoInfo(0).BirthdayInputKbn <> True Then
                                If Not checkDate(NInt(shtFuyoSha.GetDBValue(New Position(7, cnt))) + 1,
                                                NInt(shtFuyoSha.GetDBValue(New Position(8, cnt))),
                                                NInt(shtFuyoSha.GetDBValue(New Position(10, cnt))),
                                                NInt(shtFuyoSha.GetDBValue(New Position(12, cnt)))) Then
                                    elDateErrFlag = True
                                    Return True
                                End If
                            End If
                            ' A row that passes every date check moves on to the next
                            ' row. A row whose year or date columns are not all above zero
                            ' skips the date checks and also moves on to the next row.
                        End If
                    End If
                End If
            End If
        Next

        ' This line is reached only when every row either passed or was skipped, so PageCheck
        ' returns False here.
        Return errFlg
    End Function
#End Region


#Region "イベント処理部"

    ''' <summary>
    ''' 更新処理実施のキー押下イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoAffirmation()

        ' DirectCast raises InvalidCastException if the page is hosted by any form other than
        ' frmNkyShainInfoInput.
        Dim procPage As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        Dim businessLogic As New ServiceGateway.NkyShainInfoInputBusinessLogicGW
        ' The KanriID comes from the first row of the first table of NkyShainInfoData, so that
        ' table must hold at least one row.
        businessLogic.SetData(UserContext,
                            procPage.NkyShainInfoInputData, NInt(procPage.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID")), False)

        Dim sentakuKbn As Integer
        ' Mode 1 resets kanriID to 0 and passes it to the parent as parKanriID. Mode 2 moves to
        ' the next record. Any other processMode does nothing after SetData.
        If processMode = 1 Then
            procPage.isLoopAddMode = True
            Me.kanriID = 0
            procPage.parKanriID = kanriID
        ElseIf processMode = 2 Then
            ' If none of the three options is checked, sentakuKbn keeps its default of 0, the same
            ' value as the first option.
            If (optShainSentaku1.Checked) Then
                sentakuKbn = 0
            ElseIf (optShainSentaku2.Checked) Then
                sentakuKbn = 1
            ElseIf (optShainSentaku3.Checked) Then
                sentakuKbn = 2
            End If
            cugiKanriID = procPage.GetNextKanriID(Me.kanriID, sentakuKbn)

            ' When GetNextKanriID returns 0, the F8 step is skipped and the page keeps its current
            ' kanriID. Otherwise the page takes the parKanriID that the parent holds after its F8
            ' handler runs.
            If Not cugiKanriID = 0 Then
                procPage.NkyShainInfo_F8KeyDown(procPage.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
                Me.kanriID = procPage.parKanriID
            End If
        End If

    End Sub

    ''' <summary>
    ''' 本人障害区分が変更されたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboHonShogaiKbn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboHonShogaiKbn.SelectedIndexChanged
        ' A change of this selection only recounts. Nothing is written to the data rows here.
        getFuyoCount()

    End Sub

    ''' <summary>
    ''' 本人寡婦区分が変更されたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboHonKafuKbn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboHonKafuKbn.SelectedIndexChanged
        ' The recount runs for every change, including values set from code.
        ' KafuKbnAndHaigushaCheck runs only when this combo has focus, so values loaded while
        ' focus is elsewhere skip it.
        getFuyoCount()

        'アクティブなコントロールが寡婦区分でなければ何もしない
        If Not Me.ActiveControl Is Me.cboHonKafuKbn Then
            Exit Sub
        End If

        KafuKbnAndHaigushaCheck()
    End Sub

    ''' <summary>
    ''' 本人学生区分が変更されたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboHonGakuseiKbn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboHonGakuseiKbn.SelectedIndexChanged
        getFuyoCount()

    End Sub

    ''' <summary>
    ''' 配偶者の国外区分
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboHaiKokugaiFuyoKbn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboHaiKokugaiFuyoKbn.SelectedIndexChanged
        ' Both loading flags must be False, so only user edits reach the spouse data row. An empty
        ' selection is stored as False before the special deduction setting is recalculated.
        If Me.isSetPageData = False AndAlso Not m_IsSettingData Then
            If Me.cboHaiKokugaiFuyoKbn.SelectedItem IsNot Nothing Then
                Me.ShainHaigushaData(0).NHaiKokugaiFuyoKbn = NBool(Me.cboHaiKokugaiFuyoKbn.SelectedItem.Value)
            Else
                Me.ShainHaigushaData(0).NHaiKokugaiFuyoKbn = False
            End If

            '特定収入の適用を再設定
            UpdateSpecialKojo()
        End If
    End Sub

    ''' <summary>
    ''' 配偶者障害区分が変更されたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboHaiShogaiKbn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboHaiShogaiKbn.SelectedIndexChanged
        getFuyoCount()

    End Sub

    ''' <summary>
    ''' 配偶者「２：／あり」</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optHaiKbn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHaiKbn2.CheckedChanged
        ' CheckedChanged fires when this option is unchecked as well as when it is checked. On
        ' unchecking, 3 is recorded if optHaiKbn3 is now checked. If neither option is checked,
        ' savedHaiSelectedValue keeps its previous value. The recount runs in every case.
        If Me.optHaiKbn2.Checked = True Then
            Me.savedHaiSelectedValue = 2
        ElseIf Me.optHaiKbn3.Checked = True Then
            Me.savedHaiSelectedValue = 3
        End If
        getFuyoCount()

    End Sub

    ''' <summary>
    ''' 同一世帯区分「１：／同居」</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optHaiDoitsuSeikeiKbn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHaiDoitsuSeikeiKbn1.CheckedChanged
        ' Only this option's event is handled. Because it also fires when the option loses its
        ' check, HaiDoitsuSeikeiKbn becomes False when the user picks the other choice. The write,
        ' the recount and UpdateSpecialKojo are skipped while page data is being set.
        If Not Me.isSetPageData Then
            Me.ShainHaigushaData(0).HaiDoitsuSeikeiKbn = Me.optHaiDoitsuSeikeiKbn1.Checked
            getFuyoCount()

            '特定収入の適用を再設定
            UpdateSpecialKojo()
        End If
    End Sub


    ''' <summary>
    ''' 扶養者情報シートエンターイベント
    ''' </summary>
    ''' <param name="sender">シート</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub shtFuyoSha_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFuyoSha.Enter
        Try

            '直前のキー入力に応じてアクティブセルを設定する
            If LastKeyData = (Keys.Shift Or Keys.Tab) OrElse
                LastKeyData = (Keys.Shift Or Keys.Return) Then
                Dim maxCol As Integer = shtFuyoSha.MaxColumns - 1

                '非表示の列を除く
                While shtFuyoSha.Columns(maxCol).Hidden = True
                    maxCol -= 1
                End While
                shtFuyoSha.ActivePosition = New Position(maxCol, shtFuyoSha.MaxRows - 1)

            ElseIf LastKeyData = Keys.Tab OrElse
                LastKeyData = (Keys.Return) Then
                shtFuyoSha.ActivePosition = New Position(0, 0)
            End If

            ' The stored key is cleared once it has been used, so a later Enter event that is not
            ' caused by a key does not reuse it.
            ClearLastKey()

            'アクティブセルを取得
            Dim pos As Position = shtFuyoSha.ActivePosition
            '先頭列だったら
            If pos.Column = 0 Then
                ' The column-0 value is captured as it stood when the sheet was entered, and only
                ' when that column is active.
                Me.saveName = NullReplace.NStr(shtFuyoSha.Controller.GetDBValue(pos))
            End If
        Catch ex As Exception
            'エラーメッセージ表示
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


#Region "ブロック制御"
    ''' <summary>
    ''' With selfFlg False, the focused box's mode is flipped. With selfFlg True, the current mode
    ''' is only copied into the data row. m_changeFlg is reset in Finally, so it also drops after
    ''' the early Return or an exception.
    ''' </summary>
    Private Sub UwakagiChange(Optional ByVal selfFlg As Boolean = False)

        Try
            m_changeFlg = True
            Dim procPage As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)


            ' Nothing is toggled while the parent's F5 function is disabled.
            If Not procPage.UclBaseFunctionControl.F5Enabled Then Return

            ' Select Case True takes the first focused box among the eleven listed. If none of
            ' them has focus, no flag changes, but SetFuyoInfo still runs.
            Select Case True
                Case Me.txtFuyosu.Focused
                    If Not selfFlg Then
                        Me.txtFuyosu.IsOverWrite = Not Me.txtFuyosu.IsOverWrite
                    End If
                    Me.txtFuyosu.IsOverWrite = Me.txtFuyosu.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyosuKbn = Me.txtFuyosu.IsOverWrite
                Case Me.txtGensenFuyosu.Focused
                    If Not selfFlg Then
                        Me.txtGensenFuyosu.IsOverWrite = Not Me.txtGensenFuyosu.IsOverWrite
                    End If
                    Me.txtGensenFuyosu.IsOverWrite = Me.txtGensenFuyosu.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NGensenFuyosuKbn = Me.txtGensenFuyosu.IsOverWrite

                Case Me.txtFuyoTotal.Focused
                    If Not selfFlg Then
                        Me.txtFuyoTotal.IsOverWrite = Not Me.txtFuyoTotal.IsOverWrite
                    End If
                    Me.txtFuyoTotal.IsOverWrite = Me.txtFuyoTotal.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyoTotalKbn = Me.txtFuyoTotal.IsOverWrite
                Case Me.txtFuyoTokuteisu.Focused
                    If Not selfFlg Then
                        Me.txtFuyoTokuteisu.IsOverWrite = Not Me.txtFuyoTokuteisu.IsOverWrite
                    End If
                    Me.txtFuyoTokuteisu.IsOverWrite = Me.txtFuyoTokuteisu.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyoTokuteisuKbn = Me.txtFuyoTokuteisu.IsOverWrite
                Case Me.txtFuyoRojinsu.Focused
                    If Not selfFlg Then
                        Me.txtFuyoRojinsu.IsOverWrite = Not Me.txtFuyoRojinsu.IsOverWrite
                    End If
                    Me.txtFuyoRojinsu.IsOverWrite = Me.txtFuyoRojinsu.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyoRojinsuKbn = Me.txtFuyoRojinsu.IsOverWrite
                Case Me.txtFuyoRoshinsu.Focused
                    If Not selfFlg Then
                        Me.txtFuyoRoshinsu.IsOverWrite = Not Me.txtFuyoRoshinsu.IsOverWrite
                    End If
                    Me.txtFuyoRoshinsu.IsOverWrite = Me.txtFuyoRoshinsu.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyoRoshinsuKbn = Me.txtFuyoRoshinsu.IsOverWrite
                Case Me.txtFuyoRoshingaisu.Focused
                    If Not selfFlg Then
                        Me.txtFuyoRoshingaisu.IsOverWrite = Not Me.txtFuyoRoshingaisu.IsOverWrite
                    End If
                    Me.txtFuyoRoshingaisu.IsOverWrite = Me.txtFuyoRoshingaisu.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyoRoshingaisuKbn = Me.txtFuyoRoshingaisu.IsOverWrite
                Case Me.txtFuyoShogaiTotal.Focused
                    If Not selfFlg Then
                        Me.txtFuyoShogaiTotal.IsOverWrite = Not Me.txtFuyoShogaiTotal.IsOverWrite
                    End If
                    Me.txtFuyoShogaiTotal.IsOverWrite = Me.txtFuyoShogaiTotal.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyoShogaiTotalKbn = Me.txtFuyoShogaiTotal.IsOverWrite
                Case Me.txtFuyoShogaiTokuSu.Focused
                    If Not selfFlg Then
                        Me.txtFuyoShogaiTokuSu.IsOverWrite = Not Me.txtFuyoShogaiTokuSu.IsOverWrite
                    End If
                    Me.txtFuyoShogaiTokuSu.IsOverWrite = Me.txtFuyoShogaiTokuSu.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyoShogaiTokuSuKbn = Me.txtFuyoShogaiTokuSu.IsOverWrite
                Case Me.txtFuyoShogaiDotokuSu.Focused
                    If Not selfFlg Then
                        Me.txtFuyoShogaiDotokuSu.IsOverWrite = Not Me.txtFuyoShogaiDotokuSu.IsOverWrite
                    End If
                    Me.txtFuyoShogaiDotokuSu.IsOverWrite = Me.txtFuyoShogaiDotokuSu.IsOverWrite
                    Me.ShainFuyoNinzuData(0).NFuyoShogaiDotokuSuKbn = Me.txtFuyoShogaiDotokuSu.IsOverWrite
                Case Me.txtSpecialKojoGaku.Focused
                    If Not selfFlg Then
                        Me.txtSpecialKojoGaku.IsOverWrite = Not Me.txtSpecialKojoGaku.IsOverWrite
                    End If
                    Me.txtSpecialKojoGaku.IsOverWrite = Me.txtSpecialKojoGaku.IsOverWrite
                    Me.ShainInfoInfo(0).SpecialKojoGakuKbn = Me.txtSpecialKojoGaku.IsOverWrite
            End Select

            ' SetFuyoInfo is called after the flag has been stored and while m_changeFlg is still
            ' True.
            SetFuyoInfo(Me.chkFuyosuHyoji.Checked, False)
        Finally
            m_changeFlg = False
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' 扶養人数取得処理
    ''' </summary>
    Private Sub getFuyoCount()

        ' Both counters are reset on every call, so repeated change events never add up across
        ' calls.
        intFuyoSouCnt = 0
        gensenFuyoCnt = 0

        ' The employee's own items count only when ZeigakuhyoKbn is not "2". Each matching item
        ' adds 1 to both counters.
        If Not ShainInfoInfo(0).ZeigakuhyoKbn.Equals("2") Then

            If Me.cboHonShogaiKbn.SelectedItem IsNot Nothing Then
                '本人障害区分ー"1"又は"2"
                If ("1".Equals(NullReplace.NStr(Me.cboHonShogaiKbn.SelectedItem.Value))) Or
                    ("2".Equals(NullReplace.NStr(Me.cboHonShogaiKbn.SelectedItem.Value))) Then
                    intFuyoSouCnt = intFuyoSouCnt + 1
                    gensenFuyoCnt = gensenFuyoCnt + 1
                End If
            End If

            If Me.cboHonKafuKbn.SelectedItem IsNot Nothing Then
                '寡婦区分ー"1"、"2"又は"3"
                If ("1".Equals(NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value))) Or
                    ("2".Equals(NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value))) Or
                   ("3".Equals(NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value))) Then
                    intFuyoSouCnt = intFuyoSouCnt + 1
                    gensenFuyoCnt = gensenFuyoCnt + 1
                End If
                '寡婦区分ー"4"（2021年度以降）
                If (2021 <= UserContext.Komonsaki.FromJigyoNendo.Year) Then
                    If ("4".Equals(NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value))) Then
                        intFuyoSouCnt = intFuyoSouCnt + 1
                        gensenFuyoCnt = gensenFuyoCnt + 1
                    End If
                End If
            End If

            If Me.cboHonGakuseiKbn.SelectedItem IsNot Nothing Then
                '本人学生区分ー"1"（学生）
                If "1".Equals(NullReplace.NStr(Me.cboHonGakuseiKbn.SelectedItem.Value)) Then
                    intFuyoSouCnt = intFuyoSouCnt + 1
                    gensenFuyoCnt = gensenFuyoCnt + 1
                End If
            End If
        End If

        '配偶者"あり"
        If Me.optHaiKbn2.Checked Then
            intFuyoSouCnt = intFuyoSouCnt + 1
            gensenFuyoCnt = gensenFuyoCnt + 1
        End If

        If Me.cboHaiShogaiKbn.SelectedItem IsNot Nothing Then
            '配偶者あり・生計同一
            If Me.optHaiKbn2.Checked = True AndAlso Me.optHaiDoitsuSeikeiKbn1.Checked = True Then

                '配偶者の障害区分ー"1"又は"2"
                If ("1".Equals(NullReplace.NStr(Me.cboHaiShogaiKbn.SelectedItem.Value))) OrElse
                    ("2".Equals(NullReplace.NStr(Me.cboHaiShogaiKbn.SelectedItem.Value))) Then
                    intFuyoSouCnt = intFuyoSouCnt + 1
                    gensenFuyoCnt = gensenFuyoCnt + 1
                    '配偶者の障害区分ー"3"
                ElseIf ("3".Equals(NullReplace.NStr(Me.cboHaiShogaiKbn.SelectedItem.Value))) Then
                    intFuyoSouCnt = intFuyoSouCnt + 2
                    gensenFuyoCnt = gensenFuyoCnt + 2
                End If

            End If
        End If

        Dim totalCnt As Integer
        ' The mode is read from shainFuyoNinzuDataNky, while the saved count comes from
        ' ShainFuyoNinzuData. When FuyosuKbn is False, the total adds the counter, NFuyoTotal and
        ' the numbers in the two disability text boxes. For example, 5 + 3 + 1 + 0 shows 9, and
        ' any total of 100 or more shows "99".
        If Not NBool(Me.shainFuyoNinzuDataNky.Tables(0).Rows(0)("FuyosuKbn")) Then
            txtFuyosu.IsOverWrite = False
            totalCnt = intFuyoSouCnt + NInt(NullReplace.NStr(NInt(Me.ShainFuyoNinzuData(0).NFuyoTotal))) + NInt(txtFuyoShogaiTotal.Text) + NInt(Me.txtFuyoShogaiDotokuSu.Text)
            If totalCnt >= 100 Then
                Me.txtFuyosu.Text = "99"
            Else
                Me.txtFuyosu.Text = NullReplace.NStr(totalCnt)
            End If
        Else
            txtFuyosu.IsOverWrite = True
            Me.txtFuyosu.Text = NullReplace.NStr(NInt(Me.ShainFuyoNinzuData(0).NFuyosu))
        End If

        ' The same rule is applied with gensenFuyoCnt and the GensenFuyosuKbn flag. totalCnt is
        ' overwritten here, so the value shown in txtFuyosu has no effect on this sum.
        If Not NBool(Me.shainFuyoNinzuDataNky.Tables(0).Rows(0)("GensenFuyosuKbn")) Then
            txtGensenFuyosu.IsOverWrite = False
            totalCnt = gensenFuyoCnt + NInt(NullReplace.NStr(NInt(Me.ShainFuyoNinzuData(0).NFuyoTotal))) + NInt(txtFuyoShogaiTotal.Text) + NInt(Me.txtFuyoShogaiDotokuSu.Text)
            If 100 <= totalCnt Then
                Me.txtGensenFuyosu.Text = "99"
            Else
                Me.txtGensenFuyosu.Text = NullReplace.NStr(totalCnt)
            End If
        Else
            txtGensenFuyosu.IsOverWrite = True
            Me.txtGensenFuyosu.Text = NullReplace.NStr(NInt(Me.ShainFuyoNinzuData(0).NGensenFuyosu))
        End If

    End Sub
#End Region


End Class
