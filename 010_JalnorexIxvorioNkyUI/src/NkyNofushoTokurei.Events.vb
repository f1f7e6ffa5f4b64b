' Event handling for the NkyNofushoTokurei input control, which is hosted in frmNkyNofushoInput
' and reads the parent's NkyNofushoResultData. Load wires the parent's F5 key, clears the fields
' and restores the period radio buttons and month combos. After that, visibility changes pair
' GetData(-1) on hide with SetData on show. F5 toggles the overwrite flag of whichever listed
' field has focus, and an overwrite change made by the user triggers SetDataRendo. The shared
' m_IsSettingData flag marks programmatic updates so the change handlers ignore them, and
' m_HasLoaded keeps VisibleChanged idle until Load has finished.
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl
    Implements INkyNofushoInputControl

#Region "プロパティ"
    ''' <summary>
    ''' DirectCast of a missing parent yields Nothing, and a parent of any other form type raises
    ''' InvalidCastException, so every handler below assumes frmNkyNofushoInput is the host.
    ''' </summary>
    Private ReadOnly Property ParentNofushoInputForm() As frmNkyNofushoInput
        Get
            Return DirectCast(Me.ParentForm, frmNkyNofushoInput)
        End Get
    End Property

    Private ReadOnly Property ParentNofushoResultData() As NkyNofushoResultData
        Get
            Return ParentNofushoInputForm.NofushoResultData
        End Get
    End Property
#End Region

#Region "コントロールイベント"
    Private Sub MyLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' F5 is raised on the parent's function control, not on this control, so it is routed
            ' here to MyF5KeyDown.
            AddHandler ParentNofushoInputForm.UclBaseFunctionControl.F5KeyDown, AddressOf MyF5KeyDown
            ' With AutoCheck on, clicking either radio button checks it and unchecks its sibling
            ' in the same container.
            optShukeiKknKami.AutoCheck = True
            optShukeiKknShimo.AutoCheck = True

            Me.ClearDataNofusho()

            SetVisibleMiseisanArea(False)
            SetVisibleZenNenMiseisanArea(False)

            ' Only row 0 is read, so an empty M_CmmKomonsakiInfo throws, and the Catch below
            ' reports the error through ShowExceptionMessage.
            If ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo(0).HojinKojinKbn = True Then
                Me.gpbNofushoInyoDataKbn.Visible = True
            Else
                Me.gpbNofushoInyoDataKbn.Visible = False
            End If

            '納付書集計期間
            Dim shukeiKkn As String = ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoEntryKikan
            ' Calling Equals on the literal is still valid when shukeiKkn is Nothing; any value
            ' other than "1" or "2" leaves both buttons unchecked, which skips the month restore.
            If "1".Equals(shukeiKkn) Then
                Me.optShukeiKknKami.Checked = True
            ElseIf "2".Equals(shukeiKkn) Then
                Me.optShukeiKknShimo.Checked = True
            End If

            If optShukeiKknKami.Checked OrElse optShukeiKknShimo.Checked Then
                ' The guard is raised while the combos are filled, so handlers that check
                ' m_IsSettingData treat the index changes as programmatic.
                m_IsSettingData = True

                Dim fromMonth As Integer = ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoEntryFromMonth
                Dim toMonth As Integer = ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoEntryToMonth

                ' Months above 6 map to fromMonth - 6 (9 gives index 3), months 1 to 6 map to
                ' themselves (4 gives index 4), and 0 or a negative month leaves the selection
                ' unchanged.
                If 6 < fromMonth Then
                    cboShukeiKknFrom.SelectedIndex = fromMonth - 6
                ElseIf 1 <= fromMonth Then
                    cboShukeiKknFrom.SelectedIndex = fromMonth
                End If

                ' This applies the same mapping as the from-month: 12 gives index 6 and 2 gives
                ' index 2.
                If 6 < toMonth Then
                    cboShukeiKknTo.SelectedIndex = toMonth - 6
                ElseIf 1 <= toMonth Then
                    cboShukeiKknTo.SelectedIndex = toMonth
                End If

                m_IsSettingData = False
            End If
            ' This is set only when Load completes, so if Load throws, later VisibleChanged events
            ' do nothing.
            m_HasLoaded = True
            Me.SetStartFocusControl()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub MyVisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Try
            If m_HasLoaded = False Then Exit Sub

            ' Hiding calls GetData(-1); showing first sets the start focus and then calls SetData.
            If Me.Visible = False Then
                Me.GetData(-1)
                Exit Sub
            End If

            Me.SetStartFocusControl()
            Me.SetData()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            Dim result As Boolean = False
            ' Shift+Enter on either radio button moves focus backward (forward=False), counting
            ' only tab stops, including nested controls and wrapping, relative to this control
            ' within the parent form.
            If keyData = (System.Windows.Forms.Keys.Enter Or
                          System.Windows.Forms.Keys.Shift) Then
                If Me.ActiveControl Is optShukeiKknKami _
                OrElse Me.ActiveControl Is optShukeiKknShimo Then
                    Me.ParentNofushoInputForm.SelectNextControl(Me, False, True, True, True)
                    result = True
                End If
            End If

            ' Returning True marks the key as handled so the base class does not process it. If an
            ' exception is caught, the function falls through and returns the default False.
            If result = False Then
                Return MyBase.ProcessDialogKey(keyData)
            Else
                Return True
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' Entering any of these fields enables F5 and leaving it disables F5 again; MyF5KeyDown checks
    ''' F5Enabled, so F5 acts only while one of these fields has focus.
    ''' </summary>
    Private Sub UwagakiKoumoku_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtShainName.Enter, _
                txtAddress2.Enter, _
                txtAddress1.Enter, _
                txtJigyoNendo.Enter, _
                txtZeimushoName.Enter, _
                txtNofushoNumber.Enter, _
                txtYubinNumber.Enter, _
                txtTel.Enter, _
                txtMiseisan.Enter
        Try
            Me.ParentNofushoInputForm.SetF5Enabled(True)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
    Private Sub UwagakiKoumoku_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtShainName.Leave, _
                txtAddress2.Leave, _
                txtAddress1.Leave, _
                txtJigyoNendo.Leave, _
                txtZeimushoName.Leave, _
                txtNofushoNumber.Leave, _
                txtYubinNumber.Leave, _
                txtTel.Leave, _
                txtMiseisan.Leave
        Try
            Me.ParentNofushoInputForm.SetF5Enabled(False)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
    Private Sub UwagakiKoumoku_OverWriteCheckedChanged() _
        Handles txtShainName.OverWriteCheckedChanged, _
                txtAddress2.OverWriteCheckedChanged, _
                txtAddress1.OverWriteCheckedChanged, _
                txtJigyoNendo.OverWriteCheckedChanged, _
                txtZeimushoName.OverWriteCheckedChanged, _
                txtNofushoNumber.OverWriteCheckedChanged, _
                txtYubinNumber.OverWriteCheckedChanged, _
                txtTel.OverWriteCheckedChanged
        Try
            If m_IsSettingData Then Exit Sub
            ' This reacts only when the active control is one of these editor types and its text
            ' state is Override, which ignores flag changes that arrive while the control is being
            ' filled.
            If TypeOf Me.ActiveControl IsNot JalnorexResultTextEditor _
            AndAlso TypeOf Me.ActiveControl IsNot JalnorexResultNumericEditor _
            AndAlso TypeOf Me.ActiveControl IsNot JalnorexResultMaskedEdit _
            AndAlso TypeOf Me.ActiveControl IsNot JalnorexTelEditor Then
                Exit Sub
            End If
            If UIUtil.GetResultTextState(Me.ActiveControl) <> UIUtil.TextState.Override Then
                Exit Sub
            End If
            Me.SetDataRendo()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Try, so any exception raised by the calculations propagates to the
    ''' caller.
    ''' </summary>
    Private Sub txtMiseisan_OverWriteCheckedChanged() _
            Handles txtMiseisan.OverWriteCheckedChanged
        If m_IsSettingData Then Exit Sub

        Dim honzei As Decimal = CalcHonzei()

        Dim kurikoshiGaku As Decimal = 0
        ' A negative honzei yields a carry-over amount from CalcMiseisanKurikoshiGaku; otherwise
        ' the field is set to 0 (for example, honzei 500 gives 0).
        If honzei < 0 Then
            kurikoshiGaku = CalcMiseisanKurikoshiGaku(honzei)
        End If
        txtMiseisan.DBValue = kurikoshiGaku

        If UIUtil.GetResultTextState(txtMiseisan) <> UIUtil.TextState.Override Then
            Exit Sub
        End If
        ' Focus is moved past txtMiseisan before its area is hidden, so focus is not left in a
        ' control that is about to disappear.
        If honzei >= 0 Then
            Me.SelectNextControl(txtMiseisan, True, True, True, True)
            Me.SetVisibleMiseisanArea(False)
        End If
    End Sub


    Private Sub MyF5KeyDown()
        Try
            If ParentNofushoInputForm.UclBaseFunctionControl.F5Enabled = False Then
                Exit Sub
            End If
            If txtJigyoNendo.Focused Then
                txtJigyoNendo.IsOverWrite = Not (txtJigyoNendo.IsOverWrite)
            ElseIf txtZeimushoName.Focused Then
                txtZeimushoName.IsOverWrite = Not (txtZeimushoName.IsOverWrite)
            ElseIf txtNofushoNumber.Focused Then
                txtNofushoNumber.IsOverWrite = Not (txtNofushoNumber.IsOverWrite)
            ElseIf txtAddress1.Focused Then
                txtAddress1.IsOverWrite = Not (txtAddress1.IsOverWrite)
            ElseIf txtAddress2.Focused Then
                txtAddress2.IsOverWrite = Not (txtAddress2.IsOverWrite)
            ElseIf txtShainName.Focused Then
                txtShainName.IsOverWrite = Not (txtShainName.IsOverWrite)
            ElseIf txtYubinNumber.Focused Then
                txtYubinNumber.IsOverWrite = Not (txtYubinNumber.IsOverWrite)
            ElseIf txtTel.txtTel1.Focused _
            OrElse txtTel.txtTel2.Focused _
            OrElse txtTel.txtTel3.Focused Then
                txtTel.IsOverWrite = Not (txtTel.IsOverWrite)
            ElseIf txtMiseisan.Focused Then
                txtMiseisan.IsOverWrite = Not (txtMiseisan.IsOverWrite)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


    Private Sub Zeigaku_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtTaishokuZei.Validated, _
                txtZeiriZei.Validated, _
                txtYakuinShoyoZei.Validated, _
                txtChoseiFusokuZei.Validated, _
                txtShoyoZei.Validated, _
                txtKyuyoZei.Validated, _
                txtEntaizei.Validated, _
                txtChoseiChokaZei.Validated, _
                txtHiyatoiZei.Validated
        Try
            If m_IsSettingData Then Exit Sub
            ' The cast assumes every wired sender is a JalnorexNumericEditor; any other type
            ' throws and is reported by the Catch.
            Dim txt As JalnorexNumericEditor = DirectCast(sender, JalnorexNumericEditor)
            ' Modified is cleared before the totals are recomputed, so a later validation without
            ' a new edit does not trigger ShowGoukeiCalcResult again.
            If txt.Modified Then
                txt.Modified = False
                ShowGoukeiCalcResult()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
    Private Sub cboNofushoInyoDataKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles cboNofushoInyoDataKbn1.SelectedIndexChanged, _
    cboNofushoInyoDataKbn2.SelectedIndexChanged
        Try
            ' This runs the same GetData(-1)/SetData pair used on hide and show, reloading the
            ' fields for the new selection; it is not gated by m_IsSettingData.
            Me.GetData(-1)
            Me.SetData()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
