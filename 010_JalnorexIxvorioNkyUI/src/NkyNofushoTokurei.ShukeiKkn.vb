' Handles the collection-period part of the payment-slip control: choosing the first half (months
' 1–6) or second half (months 7–12), checking the From/To month combos, and moving slip data
' between the screen and the result data set. Switching the half option saves the screen into the
' half being left, clears the inputs, calls SetNendo, and loads the new half with SetData. The
' recalc button saves the screen, runs NenNofushoCalc, reloads the screen and shows the totals.
' All these paths share m_IsSettingData: SetData raises it while it fills controls, so GetData
' writes nothing back and the combo handler skips CheckDate during that time.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Module.Common.Iko.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.BaseGrid
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.MultiRow
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Newtonsoft.Json

Partial Public Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl

#Region "画面イベント"

#Region "集計期間のコントロールイベント"

    ''' <summary>
    ''' [上期][下期]の選択を行った時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub optShukeiKkn_CheckedChanged(sender As Object, e As EventArgs) _
        Handles optShukeiKknKami.CheckedChanged,
                optShukeiKknShimo.CheckedChanged
        Try
            Dim checkedButton As JalnorexRadioButton = DirectCast(sender, JalnorexRadioButton)

            ' Buttons with AutoCheck turned off are ignored, so nothing is rebuilt or recalculated
            ' for them.
            If Not checkedButton.AutoCheck Then
                Return
            End If
            ' CheckedChanged fires both for the button being unchecked and for the one being
            ' checked; returning on the unchecked one makes the work run once per switch.
            If Not checkedButton.Checked Then
                Return
            End If

            ' シュフト変更のためすべてのコンボを一旦クリア
            cboShukeiKknFrom.Items.Clear()
            cboShukeiKknTo.Items.Clear()

            ' Each list starts with an empty item at index 0, so a real month always has
            ' SelectedIndex 1 or more; the recalc warning check relies on this.
            If optShukeiKknKami.Checked Then
                cboShukeiKknFrom.Value = "1"
                cboShukeiKknTo.Value = "6"

                cboShukeiKknFrom.Items.AddRange(
                    {New ComboItem(0, Nothing, Nothing, Nothing, Nothing, Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 1", Nothing, "1", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 2", Nothing, "2", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 3", Nothing, "3", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 4", Nothing, "4", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 5", Nothing, "5", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 6", Nothing, "6", Color.Transparent, True, Color.Empty, Nothing, True)})

                cboShukeiKknTo.Items.AddRange(
                    {New ComboItem(0, Nothing, Nothing, Nothing, Nothing, Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 1", Nothing, "1", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 2", Nothing, "2", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 3", Nothing, "3", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 4", Nothing, "4", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 5", Nothing, "5", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 6", Nothing, "6", Color.Transparent, True, Color.Empty, Nothing, True)})

            ElseIf optShukeiKknShimo.Checked Then
                cboShukeiKknFrom.Value = "7"
                cboShukeiKknTo.Value = "12"

                cboShukeiKknFrom.Items.AddRange(
                    {New ComboItem(0, Nothing, Nothing, Nothing, Nothing, Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 7", Nothing, "7", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 8", Nothing, "8", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 9", Nothing, "9", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, "10", Nothing, "10", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, "11", Nothing, "11", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, "12", Nothing, "12", Color.Transparent, True, Color.Empty, Nothing, True)})

                cboShukeiKknTo.Items.AddRange(
                    {New ComboItem(0, Nothing, Nothing, Nothing, Nothing, Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 7", Nothing, "7", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 8", Nothing, "8", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, " 9", Nothing, "9", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, "10", Nothing, "10", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, "11", Nothing, "11", Color.Transparent, True, Color.Empty, Nothing, True),
                     New ComboItem(0, Nothing, "12", Nothing, "12", Color.Transparent, True, Color.Empty, Nothing, True)})
            End If

            cboShukeiKknFrom.Clear()
            cboShukeiKknTo.Clear()

            ' 事業年度入力までは再計算しない
            If txtJigyoNendo.Text = String.Empty Then
            Else
                ' The screen still shows the half being left, so it is saved first. With the first
                ' half now checked, 2 is passed, the MonthIndex SetData uses for the second half.
                ' With the second half checked, 1 is passed, for the first half. Nothing is saved
                ' while the fiscal year box is blank.
                If optShukeiKknKami.Checked Then

                    Call GetData(2)

                ElseIf optShukeiKknShimo.Checked Then

                    Call GetData(1)

                End If
            End If

            ' Order matters: inputs and overwrite flags are cleared before SetData loads the new
            ' half's row, so no values carry over from the previous half.
            Call ClearDataNofusho()
            Call SetNendo()
            Call SetData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [月分]を選択したときの処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShukeiKknCombo_Leave(sender As Object, e As EventArgs) Handles cboShukeiKknTo.Leave, cboShukeiKknFrom.Leave
        Try

            ' A combo marked in error is not copied, so the month text box keeps its last valid
            ' value.
            If DirectCast(sender, JalnorexComboEditor).IsError Then
                Return
            End If

            If sender Is cboShukeiKknFrom Then

                txtMonthFrom.DBValue = cboShukeiKknFrom.DBValue

            Else

                txtMonthTo.DBValue = cboShukeiKknTo.DBValue

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A blank value passes the range check. A filled value must lie in the checked half. For
    ''' example, "8" while the first half is checked calls SetError, and e.Cancel keeps focus in the
    ''' combo. CheckDate must also pass. If Integer.Parse throws on non-numeric text, the Catch
    ''' shows the message and Cancel stays unset.
    ''' </summary>
    Private Sub cboShukeiKknFrom_Validating(sender As Object, e As CancelEventArgs) Handles cboShukeiKknFrom.Validating
        Try

            With cboShukeiKknFrom

                ' 値が可能域内か確認
                If .Value = String.Empty Then
                Else
                    If optShukeiKknKami.Checked Then
                        If Integer.Parse(.Value) < 1 OrElse 6 < Integer.Parse(.Value) Then
                            .SetError()
                            e.Cancel = True
                            Return
                        End If

                    ElseIf optShukeiKknShimo.Checked Then
                        If Integer.Parse(.Value) < 7 OrElse 12 < Integer.Parse(.Value) Then
                            .SetError()
                            e.Cancel = True
                            Return
                        End If
                    End If
                End If

                ' 日付チェック
                If Not CheckDate() Then
                    e.Cancel = True
                End If

            End With

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors the From check for the To combo: the same ranges per half (1–6 or 7–12), the
    ''' same blank pass-through, and the same CheckDate gate.
    ''' </summary>
    Private Sub cboShukeiKknTo_Validating(sender As Object, e As CancelEventArgs) Handles cboShukeiKknTo.Validating
        Try

            With cboShukeiKknTo

                ' 値が可能域内か確認
                If .Value = String.Empty Then
                Else

                    If optShukeiKknKami.Checked Then
                        If Integer.Parse(.Value) < 1 OrElse 6 < Integer.Parse(.Value) Then
                            .SetError()
                            e.Cancel = True
                            Return
                        End If

                    ElseIf optShukeiKknShimo.Checked Then
                        If Integer.Parse(.Value) < 7 OrElse 12 < Integer.Parse(.Value) Then
                            .SetError()
                            e.Cancel = True
                            Return
                        End If
                    End If
                End If

                ' 日付チェック
                If Not CheckDate() Then
                    e.Cancel = True
                End If

            End With

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub cboShukeiKkn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShukeiKknFrom.SelectedIndexChanged, cboShukeiKknTo.SelectedIndexChanged
        Dim currentJigyoNendo As Integer = NkyCommon.GetJigyouNendo(ParentNofushoInputForm.UserContext, 0)
        Try
            ' While SetData is filling controls, CheckDate is skipped so loaded values are always
            ' applied. During user edits, a failing CheckDate stops the fiscal year and month
            ' boxes from being updated.
            If Not Me.m_IsSettingData AndAlso Not Me.CheckDate() Then
                Return
            End If

            ' 事業年度上書き入力でないとき事業年度をセット
            If Me.txtJigyoNendo.IsOverWrite Then
            Else
                ' The fiscal year follows the To month. If GetJigyouNendo returns N, a To month of
                ' 1, 2 or 3 gives N - 1, and any other value, such as 12, gives N.
                Select Case NullReplace.NInt(Me.cboShukeiKknTo.DBValue)

                    Case 1, 2, 3
                        Me.txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(ParentNofushoInputForm.UserContext, 0) - 1

                    Case Else
                        Me.txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(ParentNofushoInputForm.UserContext, 0)

                End Select
            End If

            ' 日付入力:自
            Me.txtMonthFrom.DBValue = Me.cboShukeiKknFrom.DBValue

            ' 日付入力:至
            Me.txtMonthTo.DBValue = Me.cboShukeiKknTo.DBValue

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The progress dialog is created on the first click and reused afterwards; the Finally block
    ''' closes it even when a step fails.
    ''' </summary>
    Private Sub btnShukeiKkn_Click(sender As Object, e As EventArgs) Handles btnShukeiKkn.Click
        Try
            If frmProgress Is Nothing Then
                frmProgress = New JalnorexProgressDialog With {
                    .Title = "再計算中.....　",
                  .Message = "ただいま処理中です。" & vbCrLf & "しばらくお待ちください。",
                  .Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous,
                  .UseWaitMessage = True
                }
            End If
            ' The steps run in order: GetData (default index -1) saves the screen, NenNofushoCalc
            ' recalculates, and SetData reloads the current half from the recalculated rows.
            frmProgress.Show()

            '1か月毎の年賦計算処理
            GetData()

            '年賦計算処理
            NenNofushoCalc()

            '確定情報のセット
            SetData()

            '2月支給の場合で2月支給日が入力されていない時のエラーチェック
            If 0 < cboShukeiKknFrom.SelectedIndex AndAlso 0 < cboShukeiKknTo.SelectedIndex Then
                ' The warning appears only when three things hold. Both combos must hold a real
                ' month (index above the blank item 0). The payment-date table must have a
                ' non-deleted row whose BANGOU is "00". Salary headcount, amount and tax must all
                ' be zero. The message is informational only, and the totals are still shown
                ' afterwards.
                If Not ParentNofushoResultData.KyuyoShikyubiData.M_NkyKyuyoShikyubi.AsEnumerable().Where(Function(ByVal row As DataRow)
                                                                                                               Return Not CheckDeleteRow(row) _
                                                                                                                   AndAlso
                                                                                                                   row("BANGOU").ToString() = "00"
                                                                                                           End Function).Any _
                                                                                                           AndAlso
                    NullReplace.NInt(Me.txtKyuyoJinin.DBValue) = 0 AndAlso
                    NullReplace.NDec(Me.txtKyuyoShikyu.DBValue) = 0 AndAlso
                    NullReplace.NDec(Me.txtKyuyoZei.DBValue) = 0 Then

                    UIUtil.ShowMessage(ParentNofushoInputForm.UserContext, "Nky_Inf_ShikyubiInput", "", "", "", "", "", "")
                End If
            End If

            ' The totals are shown after SetData, so they reflect the reloaded screen.
            ShowGoukeiCalcResult()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            frmProgress.Close()
        End Try
    End Sub

#End Region

#Region "データ処理"

    ''' <summary>
    ''' 選択中の期間の納付書データを画面にセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetData()
        ' The flag makes GetData return early and the combo handler skip CheckDate while controls
        ' are filled. Finally resets it on every exit, including the early Return and any
        ' exception.
        m_IsSettingData = True
        Try

        Dim rowCount As Integer = ParentNofushoResultData.NofushoData.M_NkyNofusho.Count
        Dim chokaZei As Decimal

        ' Only the first row with KyuyoShoyoKbn "1" and the matching MonthIndex is loaded: 1 for
        ' the first half, 2 for the second. If no row matches, the screen keeps its current
        ' values, but the overwrite and excess-tax steps still run.
        If optShukeiKknKami.Checked Then
            For rowIdx As Integer = 0 To rowCount - 1
                Dim row As NkyNofushoData.M_NkyNofushoRow = ParentNofushoResultData.NofushoData.M_NkyNofusho(rowIdx)
                If row.KyuyoShoyoKbn = "1" AndAlso row.MonthIndex = 1 Then
                    SetDataNofushoMeisai(rowIdx)
                    Exit For
                End If
            Next

        ElseIf optShukeiKknShimo.Checked Then
            For rowIdx As Integer = 0 To rowCount - 1
                Dim row As NkyNofushoData.M_NkyNofushoRow = ParentNofushoResultData.NofushoData.M_NkyNofusho(rowIdx)
                If row.KyuyoShoyoKbn = "1" AndAlso row.MonthIndex = 2 Then
                    SetDataNofushoMeisai(rowIdx)
                    Exit For
                End If
            Next

        Else
            ' With neither half checked, nothing is loaded; the Finally block still clears the
            ' flag.
            Return
        End If

        ' Overwrite values are applied after the row values, so they take precedence on screen.
        SetDataOverWrite()

        ' The excess amount is CalcHonzei minus the adjustment excess tax, shown negated. For
        ' example, CalcHonzei -3000 and adjustment 5000 give -8000, displayed as 8000.
        chokaZei = CalcHonzei() - NullReplace.NDec(txtChoseiChokaZei.Value)
        txtChoseiChokaZeiOut.DBValue = chokaZei * -1

        ' The excess-output label, box and note are shown only when CalcHonzei is negative.
        ' Otherwise all three are hidden, even though the box has just been given a value.
        If CalcHonzei() < 0 Then
            lblChoseiChokaZeiOut.Visible = True
            txtChoseiChokaZeiOut.Visible = True
            lblChoseiChokaZeiOutHosoku.Visible = True
        Else
            lblChoseiChokaZeiOut.Visible = False
            txtChoseiChokaZeiOut.Visible = False
            lblChoseiChokaZeiOutHosoku.Visible = False
        End If

        Finally
            m_IsSettingData = False
        End Try
    End Sub

    ''' <summary>
    ''' 画面の入力内容を納付書データに取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetData(Optional tsukiIdx As Integer = -1)
        ' While SetData is filling the screen, nothing is written back, so half-loaded control
        ' values cannot overwrite the data rows.
        If m_IsSettingData Then
            Return
        End If

        ' If no result data is attached yet, the call does nothing. tsukiIdx is passed through
        ' unchanged, including the default -1 used by the recalc button.
        If ParentNofushoResultData IsNot Nothing Then
            GetDataNofusho(tsukiIdx)
        End If
    End Sub

    ''' <summary>
    ''' 納付書の入力項目をクリアする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearDataNofusho()
        ' The overwrite flags on the tax office name, slip number, employee name and both address
        ' lines are reset, so values loaded next are not treated as user overwrites.
        txtZeimushoName.IsOverWrite = False
        txtZeimushoName.Clear()
        txtZeimushoNumber.Clear()
        txtNofushoNumber.IsOverWrite = False
        txtNofushoNumber.Clear()
        txtShainName.IsOverWrite = False
        txtShainName.Clear()
        txtAddress1.IsOverWrite = False
        txtAddress1.Clear()
        txtAddress2.IsOverWrite = False
        txtAddress2.Clear()

        ' All headcount, amount and tax boxes are cleared for every category, along with the
        ' adjustment, delinquency tax, summary, principal tax and total.
        txtKyuyoJinin.Clear()
        txtKyuyoShikyu.Clear()
        txtKyuyoZei.Clear()
        txtShoyoJinin.Clear()
        txtShoyoShikyu.Clear()
        txtShoyoZei.Clear()
        txtHiyatoiJinin.Clear()
        txtHiyatoiShikyu.Clear()
        txtHiyatoiZei.Clear()
        txtTaishokuJinin.Clear()
        txtTaishokuShikyu.Clear()
        txtTaishokuZei.Clear()
        txtZeiriJinin.Clear()
        txtZeiriShikyu.Clear()
        txtZeiriZei.Clear()
        txtYakuinShoyoJinin.Clear()
        txtYakuinShoyoShikyu.Clear()
        txtYakuinShoyoZei.Clear()
        txtChoseiFusokuZei.Clear()
        txtChoseiChokaZei.Clear()
        txtEntaizei.Clear()
        txtTekiyo.Clear()
        ' Index 0 puts the form-sending combo back to its first entry.
        cboYoshiSofuYohiKbn.SelectedIndex = 0
        txtHonzei.Clear()
        txtTotal.Clear()
    End Sub

    ''' <summary>
    ''' 指定行の納付書明細を画面にセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataNofushoMeisai(idx As Integer)
        ' An empty slip table leaves the screen untouched. idx is not range-checked against the
        ' table here.
        If ParentNofushoResultData.NofushoData.M_NkyNofusho.Count <= 0 Then
            Return
        End If

        Dim komonsakiRow As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow
        With ParentNofushoResultData.KomonsakiInfoData
            If .M_CmmKomonsakiInfo.Count <= 0 Then
                komonsakiRow = .M_CmmKomonsakiInfo.NewM_CmmKomonsakiInfoRow()
            Else
                komonsakiRow = .M_CmmKomonsakiInfo(0)
            End If
        End With

        With ParentNofushoResultData.NofushoData.M_NkyNofusho(idx)
            ' The half option is synced to the row's MonthIndex. A value other than 1 or 2 leaves
            ' the current selection as it is.
            If .MonthIndex = 1 Then
                optShukeiKknKami.Checked = True
            ElseIf .MonthIndex = 2 Then
                optShukeiKknShimo.Checked = True
            End If

            ' Each row field is copied to its matching box by DBValue: date ranges, headcount,
            ' amount and tax per category, then the adjustment, principal tax, delinquency tax,
            ' total and summary.
            txtKyuyoDateFrom.DBValue = .NKyuyoDateFrom
            txtKyuyoDateTo.DBValue = .NKyuyoDateTo
            txtKyuyoJinin.DBValue = .NKyuyoJinin
            txtKyuyoShikyu.DBValue = .NKyuyoShikyu
            txtKyuyoZei.DBValue = .NKyuyoZei

            txtShoyoDateFrom.DBValue = .NShoyoDateFrom
            txtShoyoDateTo.DBValue = .NShoyoDateTo
            txtShoyoJinin.DBValue = .NShoyoJinin
            txtShoyoShikyu.DBValue = .NShoyoShikyu
            txtShoyoZei.DBValue = .NShoyoZei

            txtHiyatoiJinin.DBValue = .NHiyatoiJinin
            txtHiyatoiShikyu.DBValue = .NHiyatoiShikyu
            txtHiyatoiZei.DBValue = .NHiyatoiZei

            txtTaishokuDateFrom.DBValue = .NTaishokuDateFrom
            txtTaishokuDateTo.DBValue = .NTaishokuDateTo
            txtTaishokuJinin.DBValue = .NTaishokuJinin
            txtTaishokuShikyu.DBValue = .NTaishokuShikyu
            txtTaishokuZei.DBValue = .NTaishokuZei

            txtZeiriDateFrom.DBValue = .NZeiriDateFrom
            txtZeiriDateTo.DBValue = .NZeiriDateTo
            txtZeiriJinin.DBValue = .NZeiriJinin
            txtZeiriShikyu.DBValue = .NZeiriShikyu
            txtZeiriZei.DBValue = .NZeiriZei

            txtYakuinShoyoDateFrom.DBValue = .NYakuinShoyoDateFrom
            txtYakuinShoyoDateTo.DBValue = .NYakuinShoyoDateTo
            txtYakuinShoyoJinin.DBValue = .NYakuinShoyoJinin
            txtYakuinShoyoShikyu.DBValue = .NYakuinShoyoShikyu
            txtYakuinShoyoZei.DBValue = .NYakuinShoyoZei
            txtYakuinShoyoKakuteiDate.DBValue = .NYakuinShoyoKakuteiDate

            txtChoseiFusokuZei.DBValue = .NChoseiFusokuZei
            txtChoseiChokaZei.DBValue = .NChoseiChokaZei
            txtHonzei.DBValue = .NHonzei
            txtEntaizei.DBValue = .NEntaizei
            txtTotal.DBValue = .NTotal
            txtTekiyo.DBValue = .NTekiyo
            ' The form-sending combo is set through NkyCommon.SetNValueCombo rather than by
            ' assigning DBValue.
            NkyCommon.SetNValueCombo(cboYoshiSofuYohiKbn, .NYoshiSofuYohiKbn)
        End With
    End Sub

#End Region

End Class
