' Bank and branch details are filled in from a guide dialog's result, data is saved and the form
' moves on after confirmation, an F5 key toggles bank and branch fields between manual entry and
' values looked up from bankShitenData, and the employee code is checked before saving. Every
' method here casts ParentForm to frmNkyShainInfoInput and works through that parent's data,
' KanriID values and function-key control. State is shared through fields: guideFlg selects how
' the guide result is used, bankShitenInfo40 is filled for SetModeItem, and kanriID and
' processMode steer DoAffirmation and KomokuChk.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class frmNkyShainFurikomiInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase
    Implements Jalnorex.Ixvorio.Nky.UI.NkyShainInfoInterface
    Implements Jalnorex.Ixvorio.Nky.UI.NkyJalnorexGuide2Interface

    ''' <summary>
    ''' Receives the guide result as a positional list. An empty list changes nothing. When guideFlg
    ''' is 1, six entries are read, and five when it is 2 or 3. Any other guideFlg value ignores the
    ''' result. A shorter list throws, and the exception is shown by the Catch below rather than
    ''' passed to the caller.
    ''' </summary>
    Public Sub JalnorexGuideCallBack(ByVal holder As NkyJalnorexGuide2DataHolder) Implements Jalnorex.Ixvorio.Nky.UI.NkyJalnorexGuide2Interface.JalnorexGuideCallBack
        Try

            If holder.RetDataArrayList.Count = 0 Then
                Return
            End If

            If guideFlg = 1 Then
                Me.txtFurikomiBankID.DBValue = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Trim()
                ' Entries 1 and 2 are joined with no separator, so "ABC" and "DEF" give "ABCDEF".
                ' The same is done for entries 3 and 4 in txtKozaCode.
                Me.txtShitenName.DBValue = _
                                            Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(1)) & _
                                            Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(2))
                Me.txtKozaCode.DBValue = _
                                            Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(3)) & _
                                            Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(4))
                ' Entry 5 is kept as an Integer in furikomiBankID, separate from the text boxes,
                ' for later use by the form.
                Me.furikomiBankID = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(holder.RetDataArrayList(5))
            ElseIf guideFlg = 2 OrElse guideFlg = 3 Then
                ' Entry 0 is split at four characters. "00051234" gives "0005" in slot 0 and
                ' "1234" in slot 3, while "0005" stays whole in slot 0 and leaves slot 3 empty.
                If Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Length > 4 Then
                    bankShitenInfo40(0) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Substring(0, 4)
                Else
                    bankShitenInfo40(0) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0))
                End If
                bankShitenInfo40(1) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(1))
                bankShitenInfo40(2) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(2))
                ' The same length test as above decides whether slot 3 gets the remainder after
                ' the first four characters.
                If Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Length > 4 Then
                    bankShitenInfo40(3) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Substring(4, (Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Length - 4))
                Else
                    bankShitenInfo40(3) = String.Empty
                End If
                bankShitenInfo40(4) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(3))
                bankShitenInfo40(5) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(4))
                ' Runs after all six slots of bankShitenInfo40 are set, so anything it reads from
                ' the array reflects this selection.
                SetModeItem(guideFlg)

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub DoAffirmation()
        ' DirectCast throws if the parent is not a frmNkyShainInfoInput. This form is only usable
        ' inside that parent.
        Dim parForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        Dim shainBL As New NkyShainInfoInputBusinessLogicGW()
        ' The KanriID is taken from the first row of the parent's first table, so that table must
        ' hold at least one row before saving.
        shainBL.SetData(UserContext, parForm.NkyShainInfoInputData, Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(parForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID")), False)

        ' Mode 1 clears kanriID to 0 and hands it to the parent with the loop-add flag, so the
        ' parent starts a fresh entry.
        If Me.processMode = 1 Then
            parForm.isLoopAddMode = True
            kanriID = 0
            parForm.parKanriID = kanriID
        ElseIf Me.processMode = 2 Then
            ' Maps the three option buttons to 0, 1 or 2. If none is checked, the Integer keeps
            ' its default of 0, the same as the first option.
            Dim shainSentaku As Integer
            If optShainSentaku1.Checked Then
                shainSentaku = 0
            ElseIf optShainSentaku2.Checked Then
                shainSentaku = 1
            ElseIf optShainSentaku3.Checked Then
                shainSentaku = 2
            End If

            ' A result of 0 means there is no next record, so the parent is not asked to move and
            ' kanriID keeps its current value.
            Me.cugiKanriID = parForm.GetNextKanriID(kanriID, shainSentaku)
            If cugiKanriID <> 0 Then
                ' The parent receives its own GetShainSentaku reading of the options, not the
                ' local shainSentaku value.
                parForm.NkyShainInfo_F8KeyDown(parForm.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
                ' Read back after the parent has moved, so kanriID follows whatever record the
                ' parent now shows.
                kanriID = parForm.parKanriID
            End If
        End If
    End Sub

    '******************************
    'F5キーの内容
    '******************************
    Private Sub UwakagiChange(Optional ByVal selfFlg As Boolean = False)
        Dim paramBankCode1 As String
        Dim paramBankCode2 As String
        Dim paramShitenCode1 As String
        Dim paramShitenCode2 As String
        Dim retBankShitenInfo As Hashtable

        ' The codes are read and trimmed before the F5 check. Each branch below looks up a bank
        ' and branch from the first pair or the second pair of codes.
        paramBankCode1 = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtBankCode1.Text).TrimEnd()
        paramBankCode2 = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtBankCode2.Text).TrimEnd()
        paramShitenCode1 = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShitenCode1.Text).TrimEnd()
        paramShitenCode2 = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShitenCode2.Text).TrimEnd()

        ' Marks that the fields are being changed by code. It is cleared at the end of the method.
        m_changeFlg = True

        Dim parForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        ' Nothing is toggled while the parent has F5 disabled.
        If parForm.UclBaseFunctionControl.F5Enabled = False Then
            Return
        End If

        ' Select Case True runs only the first branch whose field has focus. If none of the eight
        ' listed fields has focus, nothing changes.
        Select Case True
            Case True = txtBankNameFurigana1.Focused
                '銀行名（フリガナ）
                If selfFlg = False Then
                    ' A plain F5 press (selfFlg False) flips the mode. With selfFlg True, the
                    ' current mode is kept and only the refresh below applies.
                    txtBankNameFurigana1.IsOverWrite = Not txtBankNameFurigana1.IsOverWrite
                Else
                    txtBankNameFurigana1.IsOverWrite = txtBankNameFurigana1.IsOverWrite
                End If

                ' Leaving overwrite mode replaces the typed text with the looked-up value. For
                ' example, a field in overwrite mode pressed with F5 becomes False here and is
                ' refilled from bankShitenData. Pressing F5 again returns it to manual entry
                ' without clearing the text.
                If txtBankNameFurigana1.IsOverWrite = False Then
                    retBankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, paramBankCode1, paramShitenCode1)
                    txtBankNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(retBankShitenInfo("BankNameFurigana")).TrimEnd()
                End If

            Case True = txtShitenCode1.Focused
                '支店コード
                If selfFlg = False Then
                    txtShitenCode1.IsOverWrite = Not txtShitenCode1.IsOverWrite
                Else
                    txtShitenCode1.IsOverWrite = txtShitenCode1.IsOverWrite
                End If

                If txtShitenCode1.IsOverWrite = False Then
                    ' The branch code itself is refilled from the lookup, keyed by the current
                    ' bank and branch code text.
                    retBankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, paramBankCode1, paramShitenCode1)
                    txtShitenCode1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(retBankShitenInfo("ShitenCode")).TrimEnd()
                End If

            Case True = txtShitenName1.Focused
                '支店名
                If selfFlg = False Then
                    txtShitenName1.IsOverWrite = Not txtShitenName1.IsOverWrite
                Else
                    txtShitenName1.IsOverWrite = txtShitenName1.IsOverWrite
                End If

                If txtShitenName1.IsOverWrite = False Then
                    retBankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, paramBankCode1, paramShitenCode1)
                    txtShitenName1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(retBankShitenInfo("ShitenName")).TrimEnd()
                End If

            Case True = txtShitenNameFurigana1.Focused
                '支店名（フリガナ）
                If selfFlg = False Then
                    txtShitenNameFurigana1.IsOverWrite = Not txtShitenNameFurigana1.IsOverWrite
                End If
                ' From this branch on, the self-assignment runs in both cases, which gives the
                ' same result as the Else form used in the first three branches.
                txtShitenNameFurigana1.IsOverWrite = txtShitenNameFurigana1.IsOverWrite

                If txtShitenNameFurigana1.IsOverWrite = False Then
                    retBankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, paramBankCode1, paramShitenCode1)
                    txtShitenNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(retBankShitenInfo("ShitenNameFurigana")).TrimEnd()
                End If

            Case True = txtBankNameFurigana2.Focused
                '銀行名（フリガナ）
                If selfFlg = False Then
                    txtBankNameFurigana2.IsOverWrite = Not txtBankNameFurigana2.IsOverWrite
                End If
                txtBankNameFurigana2.IsOverWrite = txtBankNameFurigana2.IsOverWrite
                If txtBankNameFurigana2.IsOverWrite = False Then
                    ' Fields in the second set look up with paramBankCode2 and paramShitenCode2,
                    ' so the two accounts never read each other's codes.
                    retBankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, paramBankCode2, paramShitenCode2)
                    txtBankNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(retBankShitenInfo("BankNameFurigana")).TrimEnd()
                End If

            Case True = txtShitenCode2.Focused
                '支店コード
                If selfFlg = False Then
                    txtShitenCode2.IsOverWrite = Not txtShitenCode2.IsOverWrite
                End If
                txtShitenCode2.IsOverWrite = txtShitenCode2.IsOverWrite
                If txtShitenCode2.IsOverWrite = False Then
                    retBankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, paramBankCode2, paramShitenCode2)
                    txtShitenCode2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(retBankShitenInfo("ShitenCode")).TrimEnd()
                End If

            Case True = txtShitenName2.Focused
                '支店名
                If selfFlg = False Then
                    txtShitenName2.IsOverWrite = Not txtShitenName2.IsOverWrite
                End If
                txtShitenName2.IsOverWrite = txtShitenName2.IsOverWrite
                If txtShitenName2.IsOverWrite = False Then
                    retBankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, paramBankCode2, paramShitenCode2)
                    txtShitenName2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(retBankShitenInfo("ShitenName")).TrimEnd()
                End If

            Case True = txtShitenNameFurigana2.Focused
                '支店名（フリガナ）
                If selfFlg = False Then
                    txtShitenNameFurigana2.IsOverWrite = Not txtShitenNameFurigana2.IsOverWrite
                End If
                txtShitenNameFurigana2.IsOverWrite = txtShitenNameFurigana2.IsOverWrite
                If txtShitenNameFurigana2.IsOverWrite = False Then
                    retBankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, paramBankCode2, paramShitenCode2)
                    txtShitenNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(retBankShitenInfo("ShitenNameFurigana")).TrimEnd()
                End If
        End Select
        m_changeFlg = False
    End Sub

    '****************************************
    'チェック
    '****************************************
    Private Function KomokuChk() As Boolean
        ' retFlg is only returned after an exception, so any error during the checks makes the
        ' function return False.
        Dim retFlg As Boolean
        Dim parForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        Try
            If processMode = 1 Then
                Dim codeChkRow() As System.Data.DataRow
                ' Apostrophes are doubled so that the code fits inside a quoted DataTable.Select
                ' filter literal. For example, O'1 becomes 'O''1'.
                codeChkRow = parForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0). _
                         Select("ShainCode ='" & _
                         Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "'")

                ' In mode 1, a match in the parent's table passes. When no row matches, the error
                ' is shown and the check stops.
                If 0 <> codeChkRow.Length Then
                Else
                    txtShainCode.SetError()
                    UIUtil.ShowMessage(parForm.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "")
                    ' On each failure, the text is reset to Code and focus returns to the field
                    ' before False is returned.
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                    Return False
                End If
            Else
                ' In other modes, a code that is empty after trimming trailing spaces is rejected.
                If String.Empty.Equals(RTrim(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShainCode.DBValue))) Then
                    txtShainCode.SetError()
                    UIUtil.ShowMessage(parForm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                    Return False
                End If
            End If

            '社員コード採番方式が1の場合、数字以外の入力は不可
            If ("1".Equals(syaYinNyuyokuKodoHosiki) AndAlso 999999 < Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(RTrim(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShainCode.DBValue)))) Then
                ' Under method "1", a numeric value above 999999 is rejected. For example,
                ' "1000000" converts to 1000000, which is greater than 999999.
                txtShainCode.SetError()
                UIUtil.ShowMessage(parForm.UserContext, "Nky_Err_ShainCodeNumbering", "", "", "", "", "", "")
                txtShainCode.Text = Code
                txtShainCode.Focus()
                Return False
            ElseIf ("1".Equals(syaYinNyuyokuKodoHosiki) Or "2".Equals(syaYinNyuyokuKodoHosiki)) AndAlso Not (NkyCommon.IsValidNumericShainCode(RTrim(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShainCode.DBValue)))) Then
                ' Under method "1" or "2", a code that NkyCommon.IsValidNumericShainCode rejects
                ' fails with the input message.
                txtShainCode.SetError()
                'ルールID:N00216 社員コードチェック条件区分"1." → メッセージ[Nky_Err_ShainCodeInput]
                'ルールID:N00217 社員コードチェック条件区分"2." → メッセージ[Nky_Err_ShainCodeInput]
                UIUtil.ShowMessage(parForm.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "")
                txtShainCode.Text = Code
                txtShainCode.Focus()
                Return False
            End If

            ' Reached only when the mode check and both numbering checks pass.
            Return True
        Catch ex As Exception
            retFlg = False
        End Try
        Return retFlg
    End Function

End Class
