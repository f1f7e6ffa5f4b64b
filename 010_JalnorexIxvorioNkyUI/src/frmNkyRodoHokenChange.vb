' Shows an employee's labor insurance settings from the data holder and lets the user edit them.
' Load fills the pay-period label, the employee code and name, the two option pairs and the
' three-entry combo, then saves the displayed values into the default fields. Closing compares the
' controls with those saved values to set the changed flag. If the employment insurance option
' changed on an unlocked record, it asks for confirmation before recalculation, and it copies the
' control values back into the holder.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("10.2.0")> _
Public Class frmNkyRodoHokenChange

    ' 給与/賞与区分
    Private Const Kyoyo As String = "0"
    Private Const Shoyo As String = "1"
    ' 給与/賞与区分による表示文字列
    Private Const KyuyoShikyuTsuki As String = "給与支給月"
    Private Const ShoyoShikyuKai As String = "賞与支給回"

    ''' <summary>
    ''' These hold the values as displayed at the end of Initialize, and the closing handler
    ''' compares the controls against them.
    ''' </summary>
    Private defaultKoyoHokenKbn As Boolean
    Private defaultRodoHokenKbn As String
    Private defaultRosaiHokenKbn As Boolean

    ''' <summary>
    ''' Gives typed access to the form's DataHolder, and both handlers read and write through it.
    ''' </summary>
    Private ReadOnly Property RodoHokenChangeDataHolder As NkyRodoHokenChangeDataHolder
        Get
            Return DataHolder
        End Get
    End Property

    Private Sub frmNkyRodoHokenChange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            '■初期化処理
            Initialize()

        Catch ex As Exception
            UIUtil.ShowErrorMessage("画面起動時の処理でエラーが発生しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
        End Try

    End Sub

    Private Sub frmNkyRodoHokenChange_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            ' The combo index is the stored code minus one, so a default of "2" matches index 1.
            If optKoyoHokenKbn1.Checked = defaultKoyoHokenKbn AndAlso cboRodoHoken.SelectedIndex = NullReplace.NInt(defaultRodoHokenKbn) - 1 AndAlso optRosaiHokenKbn1.Checked = defaultRosaiHokenKbn Then
                RodoHokenChangeDataHolder.IsRodoHokenChanged = False
            Else
                RodoHokenChangeDataHolder.IsRodoHokenChanged = True
            End If

            ' A locked record never requests recalculation, even when the employment insurance
            ' option changed.
            If RodoHokenChangeDataHolder.IsLocked Then
                RodoHokenChangeDataHolder.IsRecalcRodoHoken = False

            ElseIf optKoyoHokenKbn1.Checked = defaultKoyoHokenKbn Then
                RodoHokenChangeDataHolder.IsRecalcRodoHoken = False

            Else
                ' A Yes answer requests recalculation, and any other answer cancels the close so
                ' the form stays open, leaving the recalculation flag as it was.
                Dim ans As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Con_KoyoHokenReCalc", "", "", "", "", "", "")
                If ans = Windows.Forms.DialogResult.Yes Then
                    RodoHokenChangeDataHolder.IsRecalcRodoHoken = True
                Else
                    e.Cancel = True
                End If
            End If


            ' These assignments run whether or not the close was cancelled.
            RodoHokenChangeDataHolder.KoyoHokenKbn = optKoyoHokenKbn1.Checked
            ' Converts the index back to a code, so the third entry at index 2 is stored as "3".
            RodoHokenChangeDataHolder.RodoHokeKbn = NullReplace.NStr(cboRodoHoken.SelectedIndex + 1)
            RodoHokenChangeDataHolder.RosaiHokenKbn = optRosaiHokenKbn1.Checked

        Catch ex As Exception
            UIUtil.ShowErrorMessage("画面終了時の処理でエラーが発生しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.CloseMe()

    End Sub

    Private Sub Initialize()

        Dim item0 As GrapeCity.Win.Input.ComboItem

        '給与支給月の設定
        If RodoHokenChangeDataHolder.KyuyoShoyoKbn.Equals(Kyoyo) Then
            lblShikyuTsukiKaiTitle.Text = KyuyoShikyuTsuki
            ' Pads to two characters with a space, so month 4 shows as " 4月".
            lblShikyuTsukiKai.Text = String.Format("{0}月", RodoHokenChangeDataHolder.Tsuki.ToString.PadLeft(2, CType(" ", Char)))

        ElseIf RodoHokenChangeDataHolder.KyuyoShoyoKbn.Equals(Shoyo) Then
            lblShikyuTsukiKaiTitle.Text = ShoyoShikyuKai
            lblShikyuTsukiKai.Text = String.Format("{0}回", RodoHokenChangeDataHolder.Kai.ToString.PadLeft(2, CType(" ", Char)))

        End If

        '社員コードと社員名の設定
        If Not IsNothing(RodoHokenChangeDataHolder.NkyShainInfo) Then
            ' Only the first row of the employee info is shown.
            With RodoHokenChangeDataHolder.NkyShainInfo.M_NkyShainInfo.Item(0)
                txtShainCode.Text = .ShainCode
                lblShainName.Text = .ShainName
            End With
        End If

        '雇用保険被保険者区分の設定
        If RodoHokenChangeDataHolder.KoyoHokenKbn = True Then
            optKoyoHokenKbn1.Checked = True
        Else
            optKoyoHokenKbn2.Checked = True
        End If

        '労働保険区分の設定
        Dim aryRodohokenKbns() As String = {"役員", "社員", "臨時員"}
        Dim i As Integer
        For i = 0 To aryRodohokenKbns.Length - 1
            item0 = New GrapeCity.Win.Input.ComboItem
            item0.Content = aryRodohokenKbns(i)
            cboRodoHoken.Items.Add(item0)
        Next
        ' Code "1" selects index 0, the first of the three entries.
        cboRodoHoken.SelectedIndex = NullReplace.NInt(RodoHokenChangeDataHolder.RodoHokeKbn) - 1

        '労災保険対象者区分の設定
        If RodoHokenChangeDataHolder.RosaiHokenKbn = True Then
            optRosaiHokenKbn1.Checked = True
        Else
            optRosaiHokenKbn2.Checked = True
        End If
        ' Taken from the controls rather than the holder, so the closing comparison uses exactly
        ' what was shown.
        defaultKoyoHokenKbn = optKoyoHokenKbn1.Checked
        defaultRodoHokenKbn = NullReplace.NStr(cboRodoHoken.SelectedIndex + 1)
        defaultRosaiHokenKbn = optRosaiHokenKbn1.Checked

    End Sub
End Class
