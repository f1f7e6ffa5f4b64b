' Fills a form's bank-transfer fields from two sources: a guide callback that returns a list of
' values, and Leave events on the bank and branch code boxes that resolve names through
' NkyCommon.GetBankShitenInfo. The guideFlg field decides where callback data goes. For the two
' bank/branch sets, the callback first unpacks the data into the six-slot bankShitenInfo40 array
' and then hands off to SetModeItem, which writes the boxes and the temp* fields. Each dependent
' box has an IsOverWrite flag, and auto-fill skips any box whose flag is set. UwakagiChange flips
' that flag for the focused box, and when the flag ends up cleared it restores the box's value
' from the lookup.
Partial Public Class frmNkyShainFurikomiShoyoInfo
    Inherits frmNkyBase
    Implements NkyJalnorexGuide2Interface

#Region " メンバー変数 "

#End Region

#Region " メゾット "

#Region " 読込系 "

    ''' <summary>
    ''' 口座情報と銀行・支店情報をテキストボックスに設定
    ''' </summary>
    ''' <param name="isflag"> 口座情報か, 銀行・支店情報か separator:0 , account:1 , bank1:2 , bank2:3 </param>
    ''' <remarks></remarks>
    Private Function SetModeItem(ByVal isflag As Integer)

        ' Holds the branch lookup result; it is assigned only inside the two Case branches.
        Dim bankShitenInfo As Hashtable

        ' Values other than 2 or 3 fall through and change nothing. No return value is ever
        ' assigned, so the function returns Nothing.
        Select Case isflag
            ' Case 2 fills bank/branch set 1. The bankShitenInfo40 slots, as JalnorexGuideCallBack
            ' fills them, are: 0 bank code, 1 bank name, 2 bank furigana, 3 branch code, 4 branch
            ' name, 5 branch furigana.
            Case 2 ' 1口座の場合

                ''DB側情報設定
                txtBankCode1.DBValue = bankShitenInfo40(0)

                ''銀行名、銀行カナ名を設定
                Me.txtBankName1.Text = bankShitenInfo40(1)
                ' The bank name is always replaced, but the furigana box keeps its current text
                ' while its IsOverWrite flag is set.
                If Not Me.txtBankNameFurigana1.IsOverWrite Then
                    Me.txtBankNameFurigana1.Text = bankShitenInfo40(2)
                End If

                ''支店コードの設定
                If Not Me.txtShitenCode1.IsOverWrite Then
                    ' The branch code is written before the lookup below, so the lookup uses the
                    ' guide's code unless this box is in overwrite mode, in which case the code
                    ' already in the box is used.
                    Me.txtShitenCode1.Text = bankShitenInfo40(3)
                End If

                ''支店名、支店カナ名の設定
                bankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, Me.txtBankCode1.Text, Me.txtShitenCode1.Text)
                ' The branch name and furigana come from the master lookup on the box texts, not
                ' from slots 4 and 5. A box in overwrite mode keeps its own text.
                If Not Me.txtShitenName1.IsOverWrite Then
                    Me.txtShitenName1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenName")).TrimEnd
                End If

                If Not Me.txtShitenNameFurigana1.IsOverWrite Then
                    Me.txtShitenNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenNameFurigana")).TrimEnd
                End If

                ' The temp fields take the guide's own values from slots 2 to 5, trimmed,
                ' regardless of the overwrite flags. They can therefore differ from what the boxes
                ' now show.
                tempBankNameFurigana1 = bankShitenInfo40(2).TrimEnd
                tempShitenCode1 = bankShitenInfo40(3).TrimEnd
                tempShitenName1 = bankShitenInfo40(4).TrimEnd
                tempShitenNameFurigana1 = bankShitenInfo40(5).TrimEnd

            ' Mirrors Case 2 for set 2, writing the *2 boxes and the temp*2 fields.
            Case 3

                ''DB側情報
                txtBankCode2.DBValue = bankShitenInfo40(0)

                ''銀行名、銀行カナ名を設定
                Me.txtBankName2.Text = bankShitenInfo40(1)
                If Not Me.txtBankNameFurigana2.IsOverWrite Then
                    Me.txtBankNameFurigana2.Text = bankShitenInfo40(2)
                End If

                ''支店コードの設定
                If Not Me.txtShitenCode2.IsOverWrite Then
                    Me.txtShitenCode2.Text = bankShitenInfo40(3)
                End If

                ''支店名、支店カナ名の設定
                bankShitenInfo = NkyCommon.GetBankShitenInfo(bankShitenData, Me.txtBankCode2.Text, Me.txtShitenCode2.Text)
                If Not Me.txtShitenName2.IsOverWrite Then
                    Me.txtShitenName2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenName")).TrimEnd
                End If

                If Not Me.txtShitenNameFurigana2.IsOverWrite Then
                    Me.txtShitenNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenNameFurigana")).TrimEnd
                End If

                ' As in set 1, these copies ignore the overwrite flags and come straight from the
                ' array.
                tempBankNameFurigana2 = bankShitenInfo40(2).TrimEnd
                tempShitenCode2 = bankShitenInfo40(3).TrimEnd
                tempShitenName2 = bankShitenInfo40(4).TrimEnd
                tempShitenNameFurigana2 = bankShitenInfo40(5).TrimEnd

        End Select

    End Function
#End Region


    ''' <summary>
    ''' ガイド戻り処理
    ''' </summary>
    ''' <param name="holder"></param>
    ''' <remarks></remarks>
    Public Sub JalnorexGuideCallBack(ByVal holder As Jalnorex.Ixvorio.Nky.UI.NkyJalnorexGuide2DataHolder) Implements NkyJalnorexGuide2Interface.JalnorexGuideCallBack
        ' Any exception while unpacking the returned list is reported through ShowExceptionMessage
        ' and does not propagate out of the callback.
        Try

            ' An empty result list leaves every field as it was.
            If holder.RetDataArrayList.Count = 0 Then
                Exit Sub
            End If

            ' guideFlg picks the target: 1 for the transfer bank ID fields, 2 and 3 for
            ' bank/branch sets 1 and 2. Any other value does nothing.
            If guideFlg = 1 Then
                ' Result layout for this case: element 0 is the ID, elements 1 and 2 are joined
                ' into the branch name box, elements 3 and 4 are joined into the account code box,
                ' and element 5 is converted to an Integer for furikomiBankID.
                Me.txtFurikomiBankID.DBValue = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Trim
                Me.txtShitenName.DBValue = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(1)) + _
                                           Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(2))

                Me.txtKozaCode.DBValue = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(3)) + _
                                         Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(4))

                furikomiBankID = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(holder.RetDataArrayList(5))

            ElseIf guideFlg = 2 OrElse guideFlg = 3 Then


                ' 銀行コードを更新
                If Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Length > 4 Then
                    ' Element 0 carries the bank code and branch code run together, and the first
                    ' four characters are the bank code. For example, "0005123" gives bank "0005".
                    bankShitenInfo40(0) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Substring(0, 4)
                Else
                    ' A value of four characters or fewer is taken whole as the bank code, and
                    ' slot 3 below becomes empty.
                    bankShitenInfo40(0) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0))
                End If

                ' 銀行名を更新
                bankShitenInfo40(1) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(1))
                ' 銀行ふりがなを更新
                bankShitenInfo40(2) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(2))

                ' 支店コードを生成する
                If Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Length > 4 Then
                    ' Everything after the fourth character becomes the branch code, whatever its
                    ' length. For example, "0005123" gives branch "123".
                    bankShitenInfo40(3) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Substring(4, Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(0)).Length - 4)
                Else
                    bankShitenInfo40(3) = String.Empty
                End If


                ' 支店名を更新
                bankShitenInfo40(4) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(3))
                ' 支店ふりがなを更新
                bankShitenInfo40(5) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(holder.RetDataArrayList(4))
                ' guideFlg 2 fills set 1 and guideFlg 3 fills set 2, because SetModeItem's Case
                ' values are the same numbers.
                SetModeItem(guideFlg)

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#Region " チェック系 "

#Region " UIコントロールイベント "

    ''' <summary>
    ''' 振込銀行ID Leave
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>7桁に満たない分は無視</remarks>
    Sub txtFurikomiBankID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFurikomiBankID.Leave

        ' Errors during the lookup are shown through ShowExceptionMessage rather than thrown out
        ' of the Leave event.
        Try

            '7桁に満たない分は無視
            If txtFurikomiBankID.Text.Length <> 7 Then
                ' Any length other than exactly seven, including an empty box, clears the name and
                ' account code boxes and stops.
                txtShitenName.Text = String.Empty
                txtKozaCode.Text = String.Empty
                Exit Sub
            End If

            '銀行コード・支店コードに切り分ける
            Dim bankCode As String = txtFurikomiBankID.Text.Substring(0, 4)
            ' Characters 1 to 4 are the bank code and characters 5 to 7 are the branch code, so
            ' "0005123" splits into "0005" and "123".
            Dim shitenCode As String = txtFurikomiBankID.Text.Substring(4, 3)

            ' Single quotes are doubled so the codes stay literal inside the DataTable.Select
            ' filter expression. The result is then cast to the typed row array.
            Dim row() = CType(furikomiBankData.M_NkyFurikomiBank.Select("BankCode = '" & bankCode.Replace("'", "''") & "' AND " & "ShitenCode = '" & shitenCode.Replace("'", "''") & "'"), Data.NkyFurikomiBankData.M_NkyFurikomiBankRow())
            If row.Length > 0 Then
                ' Only the first matching row is used, and the box shows the bank name and branch
                ' name joined with no separator. The account code box is left untouched on a
                ' match.
                txtShitenName.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(row(0).Item("BankName")) + Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(row(0).Item("ShitenName"))
            Else
                ' No match clears both boxes, the same as a wrong length.
                txtShitenName.Text = String.Empty
                txtKozaCode.Text = String.Empty
                Exit Sub
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub


    ''' <summary>
    ''' 銀行コード1 Leave
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Sub txtBankCode1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBankCode1.Leave

        ' Uses both the bank code and the branch code boxes, so changing the bank re-resolves
        ' names against the branch already typed.
        Try

            Dim bankCode As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtBankCode1.Text).TrimEnd
            Dim shitenCode As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShitenCode1.Text).TrimEnd

            Dim bankShitenInfo As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode, shitenCode)
            ' The bank name box has no overwrite check, so it is always replaced by the lookup
            ' result.
            Me.txtBankName1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("BankName")).TrimEnd

            If Not Me.txtBankNameFurigana1.IsOverWrite Then
                Me.txtBankNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("BankNameFurigana")).TrimEnd
            End If

            ' Unlike the branch code Leave handler, this one also rewrites the branch code, unless
            ' that box is in overwrite mode.
            If Not Me.txtShitenCode1.IsOverWrite Then
                Me.txtShitenCode1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenCode")).TrimEnd
            End If

            If Not Me.txtShitenName1.IsOverWrite Then
                Me.txtShitenName1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenName")).TrimEnd
            End If

            If Not Me.txtShitenNameFurigana1.IsOverWrite Then
                Me.txtShitenNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenNameFurigana")).TrimEnd
            End If

        Catch ex As Exception
            ' Failures in the lookup or in setting text are reported here and leave the remaining
            ' boxes unchanged.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 銀行コード2 Leave
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Sub txtBankCode2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBankCode2.Leave

        ' Same steps as txtBankCode1_Leave, but it reads and writes only the set 2 boxes.
        Try

            Dim bankCode As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtBankCode2.Text).TrimEnd
            Dim shitenCode As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShitenCode2.Text).TrimEnd

            Dim bankShitenInfo As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode, shitenCode)
            Me.txtBankName2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("BankName")).TrimEnd

            If Not Me.txtBankNameFurigana2.IsOverWrite Then
                Me.txtBankNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("BankNameFurigana")).TrimEnd
            End If

            If Not Me.txtShitenCode2.IsOverWrite Then
                Me.txtShitenCode2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenCode")).TrimEnd
            End If

            If Not Me.txtShitenName2.IsOverWrite Then
                Me.txtShitenName2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenName")).TrimEnd
            End If

            If Not Me.txtShitenNameFurigana2.IsOverWrite Then
                Me.txtShitenNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenNameFurigana")).TrimEnd
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 支店コード1 Leave
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Sub txtShitenCode1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShitenCode1.Leave

        ' Same lookup as the bank code Leave, but the branch code box itself is not rewritten,
        ' since it holds the value just entered.
        Try

            Dim bankCode As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtBankCode1.Text).TrimEnd
            Dim shitenCode As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShitenCode1.Text).TrimEnd

            Dim bankShitenInfo As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode, shitenCode)
            ' The bank name is refreshed here too, because the lookup key includes the branch
            ' code.
            Me.txtBankName1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("BankName")).TrimEnd

            If Not Me.txtBankNameFurigana1.IsOverWrite Then
                Me.txtBankNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("BankNameFurigana")).TrimEnd
            End If

            If Not Me.txtShitenName1.IsOverWrite Then
                Me.txtShitenName1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenName")).TrimEnd
            End If

            If Not Me.txtShitenNameFurigana1.IsOverWrite Then
                Me.txtShitenNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenNameFurigana")).TrimEnd
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub


    ''' <summary>
    ''' 支店コード2 Leave
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Sub txtShitenCode2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShitenCode2.Leave

        ' Set 2 counterpart of txtShitenCode1_Leave.
        Try

            Dim bankCode As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtBankCode2.Text).TrimEnd
            Dim shitenCode As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShitenCode2.Text).TrimEnd

            Dim bankShitenInfo As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode, shitenCode)
            Me.txtBankName2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("BankName")).TrimEnd

            If Not Me.txtBankNameFurigana2.IsOverWrite Then
                Me.txtBankNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("BankNameFurigana")).TrimEnd
            End If

            If Not Me.txtShitenName2.IsOverWrite Then
                Me.txtShitenName2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenName")).TrimEnd
            End If

            If Not Me.txtShitenNameFurigana2.IsOverWrite Then
                Me.txtShitenNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(bankShitenInfo("ShitenNameFurigana")).TrimEnd
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 上書き変更されたコントロールを判定し取得した
    ''' </summary>
    ''' <param name="selfFlg">自身の状態に基づいて上書き状態を変更する場合 true</param>
    ''' <remarks></remarks>
    Private Sub UwakagiChange(Optional ByVal selfFlg As Boolean = False)

        ' All four codes are read once up front, and any refill below uses these values.
        Dim bankCode1 As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtBankCode1.Text).TrimEnd
        Dim bankCode2 As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtBankCode2.Text).TrimEnd
        Dim shitenCode1 As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShitenCode1.Text).TrimEnd
        Dim shitenCode2 As String = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(txtShitenCode2.Text).TrimEnd

        ' m_changeFlg is held True while the focused box is rewritten below and is set back to
        ' False at the end.
        m_changeFlg = True

        ' Nothing is toggled while the F5 function is disabled or while CheckVlidateError reports
        ' an error.
        If Not UclBaseFunctionControl.F5Enabled Then
            Exit Sub
        End If
        If CheckVlidateError() Then
            Exit Sub
        End If

        ' Select Case True acts on the first of the eight dependent boxes, in this order, that has
        ' focus. If none has focus, nothing changes.
        Select Case True
            Case txtBankNameFurigana1.Focused
                ' With selfFlg False the focused box's overwrite mode flips. With selfFlg True the
                ' mode is kept, and only the refill below can happen.
                If Not selfFlg Then
                    txtBankNameFurigana1.IsOverWrite = Not txtBankNameFurigana1.IsOverWrite

                End If
                txtBankNameFurigana1.IsOverWrite = txtBankNameFurigana1.IsOverWrite
                ' Once overwrite is off, the manual text is discarded and the master value for the
                ' current set 1 codes is restored. For example, custom furigana is replaced by the
                ' lookup's BankNameFurigana.
                If Not txtBankNameFurigana1.IsOverWrite Then
                    Dim info As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode1, shitenCode1)
                    txtBankNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(info("BankNameFurigana")).TrimEnd
                End If

            ' Refilling the branch code uses a lookup keyed on the branch code being replaced. The
            ' box therefore gets whatever ShitenCode the lookup returns for that pair.
            Case txtShitenCode1.Focused
                If Not selfFlg Then
                    txtShitenCode1.IsOverWrite = Not txtShitenCode1.IsOverWrite

                End If
                txtShitenCode1.IsOverWrite = txtShitenCode1.IsOverWrite
                If Not txtShitenCode1.IsOverWrite Then
                    Dim info As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode1, shitenCode1)
                    txtShitenCode1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(info("ShitenCode")).TrimEnd
                End If

            ' Branch name follows the same pattern: flip unless selfFlg, then restore from the
            ' lookup when not in overwrite mode.
            Case txtShitenName1.Focused
                If Not selfFlg Then
                    txtShitenName1.IsOverWrite = Not txtShitenName1.IsOverWrite

                End If
                txtShitenName1.IsOverWrite = txtShitenName1.IsOverWrite
                If Not txtShitenName1.IsOverWrite Then
                    Dim info As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode1, shitenCode1)
                    txtShitenName1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(info("ShitenName")).TrimEnd
                End If

            ' Last set 1 box; the keys are bankCode1 and shitenCode1 like the three cases above.
            Case txtShitenNameFurigana1.Focused
                If Not selfFlg Then
                    txtShitenNameFurigana1.IsOverWrite = Not txtShitenNameFurigana1.IsOverWrite

                End If
                txtShitenNameFurigana1.IsOverWrite = txtShitenNameFurigana1.IsOverWrite
                If Not txtShitenNameFurigana1.IsOverWrite Then
                    Dim info As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode1, shitenCode1)
                    txtShitenNameFurigana1.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(info("ShitenNameFurigana")).TrimEnd
                End If

            ' The four set 2 cases repeat the pattern, with lookups keyed on bankCode2 and
            ' shitenCode2.
            Case txtBankNameFurigana2.Focused
                If Not selfFlg Then
                    txtBankNameFurigana2.IsOverWrite = Not txtBankNameFurigana2.IsOverWrite

                End If
                txtBankNameFurigana2.IsOverWrite = txtBankNameFurigana2.IsOverWrite
                If Not txtBankNameFurigana2.IsOverWrite Then
                    Dim info As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode2, shitenCode2)
                    txtBankNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(info("BankNameFurigana")).TrimEnd
                End If

            ' Restoring the set 2 branch code uses the set 2 codes read at the top.
            Case txtShitenCode2.Focused
                If Not selfFlg Then
                    txtShitenCode2.IsOverWrite = Not txtShitenCode2.IsOverWrite

                End If
                txtShitenCode2.IsOverWrite = txtShitenCode2.IsOverWrite
                If Not txtShitenCode2.IsOverWrite Then
                    Dim info As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode2, shitenCode2)
                    txtShitenCode2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(info("ShitenCode")).TrimEnd
                End If

            ' Set 2 branch name follows the same pattern as set 1.
            Case txtShitenName2.Focused
                If Not selfFlg Then
                    txtShitenName2.IsOverWrite = Not txtShitenName2.IsOverWrite

                End If
                txtShitenName2.IsOverWrite = txtShitenName2.IsOverWrite
                If Not txtShitenName2.IsOverWrite Then
                    Dim info As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode2, shitenCode2)
                    txtShitenName2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(info("ShitenName")).TrimEnd
                End If

            ' Set 2 branch furigana is the last box checked in the focus order.
            Case txtShitenNameFurigana2.Focused
                If Not selfFlg Then
                    txtShitenNameFurigana2.IsOverWrite = Not txtShitenNameFurigana2.IsOverWrite

                End If
                txtShitenNameFurigana2.IsOverWrite = txtShitenNameFurigana2.IsOverWrite
                If Not txtShitenNameFurigana2.IsOverWrite Then
                    Dim info As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode2, shitenCode2)
                    txtShitenNameFurigana2.Text = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(info("ShitenNameFurigana")).TrimEnd
                End If

        End Select
        ' Reached after the Select whether or not any box had focus.
        m_changeFlg = False

    End Sub

#End Region

#End Region

#End Region

End Class
