' Holds the per-item input handling and checks for the employee tax page, which sits inside a
' frmNkyShainInfoInput parent form and reaches that parent through ParentForm for its function
' keys, data set and navigation. Focus entering a resident-tax month box turns on F5, and
' UwakagiChange acts only while F5 is on, toggling that box's overwrite state and tax class.
' KomokuChk, CheckNofusaki and CheckTenkyo each return a Boolean that callers use to stop
' processing, and they move focus to the offending control. DoAffirmation then decides which
' employee record comes next.
#Region "Imports"

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

#End Region

Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

    ''' <summary>
    ''' 上書き切替無しへ
    ''' </summary>
    ''' <param name="flg"></param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        ' Any failure, such as ParentForm not being a frmNkyShainInfoInput, is shown through
        ' ShowExceptionMessage instead of being thrown to the caller.
        Try
            Dim parent As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)
            ' The F5 label and its enabled state always change together, so a blank key is never
            ' left clickable.
            If (flg) Then
                parent.UclBaseFunctionControl.F5KeyText = "上書切替"
            Else
                parent.UclBaseFunctionControl.F5KeyText = String.Empty
            End If
            parent.UclBaseFunctionControl.F5Enabled = flg
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フラグを文字にする
    ''' </summary>
    ''' <param name="flg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetFlg(ByVal flg As Boolean) As String
        ' True gives "1" and False gives "0".
        If (flg) Then
            Return "1"
        End If
        Return "0"
    End Function

    ''' <summary>
    ''' テキストボックスがフォーカス獲得した時に発生
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtJyuminzei_Enter(ByVal sender As System.Object, ByVal e As EventArgs) Handles txtJyuminzei5.Enter, txtJyuminzei4.Enter, txtJyuminzei3.Enter, txtJyuminzei2.Enter, txtJyuminzei8.Enter, txtJyuminzei9.Enter, txtJyuminzei10.Enter, txtJyuminzei11.Enter, txtJyuminzei12.Enter
        ' Only these nine month boxes turn F5 on, and UwakagiChange does nothing unless F5 is
        ' enabled.
        Call SetFunctionKey(True)
    End Sub

    ''' <summary>
    ''' 当年翌年区分が変更された時に発生
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboToneYokunenKbn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToneYokunenKbn.SelectedIndexChanged
        Dim wkToneYearsStr As String
        ' Only the year of FromJigyoNendo is used, joined with "0601" and parsed with the
        ' invariant culture as 1 June of that year.
        Dim wkTmpStr As String = String.Concat(DirectCast(UserContext, UserContextData).Komonsaki.FromJigyoNendo.ToString("yyyy"), "0601")
        Dim wkDate As DateTime = DateTime.ParseExact(wkTmpStr, "yyyyMMdd", Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)
        Dim wkToneNendoEraData As JapaneseEra
        ' Index 0 uses that June as is, and any other index moves it one year later, so the label
        ' and the notice name the same year.
        If Me.cboToneYokunenKbn.SelectedIndex = 0 Then
            wkToneNendoEraData = New DateUtil().ToJapaneseEra(wkDate)
            Me.lblShichosonCodeAfter6.Text = "当年6月以降納付先"
        Else
            wkToneNendoEraData = New DateUtil().ToJapaneseEra(wkDate.AddYears(1))
            Me.lblShichosonCodeAfter6.Text = "翌年6月以降納付先"
        End If
        ' Era name plus era year, so the notice reads with a Japanese-calendar year rather than a
        ' Gregorian one.
        wkToneYearsStr = String.Concat(wkToneNendoEraData.Era, wkToneNendoEraData.YearString)
        Me.lblShichosonCodeChangeKbn2.Text = String.Format("※{0}年6月分の住民税徴収より、納付先を自動で切り替えます。", wkToneYearsStr)
    End Sub
    ''' <summary>
    ''' エッサムガイドを閉じた後に呼ばれるデリゲード
    ''' </summary>
    ''' <param name="holder"></param>
    ''' <remarks></remarks>
    Public Sub JalnorexGuideCallBack(ByVal holder As NkyJalnorexGuide2DataHolder) Implements NkyJalnorexGuide2Interface.JalnorexGuideCallBack
        Try
            ' An empty code from the guide means nothing was chosen, so both field pairs stay
            ' unchanged.
            If String.Empty.Equals(holder.RetSelectCode) Then
                Return
            End If

            '現納付先の場合
            If Me.ActiveControl.Name = "txtShichosonCode" Then
                Me.txtShichosonCode.DBValue = holder.RetSelectCode.TrimEnd()
                Me.txtShichosonName.DBValue = holder.RetSelectName.TrimEnd()
            Else '翌年納付先の場合
                Me.txtShichosonCodeAfter6.DBValue = holder.RetSelectCode.TrimEnd()
                Me.txtShichosonNameAfter6.DBValue = holder.RetSelectName.TrimEnd()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 直前に表示されていた社員情報の確定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoAffirmation()
        Dim parent As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)
        Dim businessLogic As New ServiceGateway.NkyShainInfoInputBusinessLogicGW()
        ' Reads KanriID from the first row of the first table, so that table must have at least
        ' one row.
        businessLogic.SetData(UserContext, parent.NkyShainInfoInputData, _
                              NullReplace.NInt(parent.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID")), False)
        Dim shainSentaku As Integer

        ' Mode 1 resets the ID to 0 and puts the parent into loop-add mode, so the next entry
        ' starts blank.
        If processMode = 1 Then                                           '通常登録モードの時
            parent.isLoopAddMode = True
            kanriID = 0
            parent.parKanriID = kanriID
        ElseIf processMode = 2 Then
            ' The radio choice maps to 0, 1 or 2, and stays 0 if none is checked.
            If optShainSentaku1.Checked Then
                shainSentaku = 0
            ElseIf optShainSentaku2.Checked Then
                shainSentaku = 1
            ElseIf optShainSentaku3.Checked Then
                shainSentaku = 2
            End If

            cugiKanriID = parent.GetNextKanriID(kanriID, shainSentaku)
            ' A next ID of 0 means there is no further employee, so the parent is not navigated
            ' and kanriID keeps its value.
            If cugiKanriID <> 0 Then
                Call parent.NkyShainInfo_F8KeyDown(parent.GetShainSentaku(optShainSentaku1, optShainSentaku2, _
                                                                  optShainSentaku3))
                ' Picks up the ID the parent settled on after the F8 navigation.
                kanriID = parent.parKanriID
            End If
        End If
    End Sub

    ''' <summary>
    ''' 税額表区分からフォーカスが離れた時のデリゲード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboZeigakuhyoKbn_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboZeigakuhyoKbn.Leave
        ' Leaving the tax-table combo always returns its background to white.
        Me.cboZeigakuhyoKbn.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' The first Select Case True acts on the first listed month box that has focus; with selfFlg
    ''' False it flips that box's IsOverWrite and sets its tax class.
    ''' </summary>
    Private Sub UwakagiChange(Optional ByVal selfFlg As Boolean = False)
        ' 外部から呼ばれた場合
        m_changeFlg = True
        Dim parent As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)
        ' F5 must already be enabled, which SetFunctionKey(True) does when one of the month boxes
        ' is entered.
        If (Not parent.UclBaseFunctionControl.F5Enabled) Then
            Exit Sub
        End If
        Select Case True
            Case Me.txtJyuminzei2.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei2.IsOverWrite = Not (Me.txtJyuminzei2.IsOverWrite)
                    SetZeiKbn(2)
                End If
                Me.txtJyuminzei2.IsOverWrite = Me.txtJyuminzei2.IsOverWrite
            Case Me.txtJyuminzei3.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei3.IsOverWrite = Not (Me.txtJyuminzei3.IsOverWrite)
                    SetZeiKbn(3)
                End If
                Me.txtJyuminzei3.IsOverWrite = Me.txtJyuminzei3.IsOverWrite
            Case Me.txtJyuminzei4.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei4.IsOverWrite = Not (Me.txtJyuminzei4.IsOverWrite)
                    SetZeiKbn(4)
                End If
                Me.txtJyuminzei4.IsOverWrite = Me.txtJyuminzei4.IsOverWrite
            Case Me.txtJyuminzei5.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei5.IsOverWrite = Not (Me.txtJyuminzei5.IsOverWrite)
                    SetZeiKbn(5)
                End If
                Me.txtJyuminzei5.IsOverWrite = Me.txtJyuminzei5.IsOverWrite
            Case Me.txtJyuminzei8.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei8.IsOverWrite = Not (Me.txtJyuminzei8.IsOverWrite)
                    SetZeiKbn(8)
                End If
                Me.txtJyuminzei8.IsOverWrite = Me.txtJyuminzei8.IsOverWrite
            Case Me.txtJyuminzei9.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei9.IsOverWrite = Not (Me.txtJyuminzei9.IsOverWrite)
                    SetZeiKbn(9)
                End If
                Me.txtJyuminzei9.IsOverWrite = Me.txtJyuminzei9.IsOverWrite
            Case Me.txtJyuminzei10.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei10.IsOverWrite = Not (Me.txtJyuminzei10.IsOverWrite)
                    SetZeiKbn(10)
                End If
                Me.txtJyuminzei10.IsOverWrite = Me.txtJyuminzei10.IsOverWrite
            Case Me.txtJyuminzei11.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei11.IsOverWrite = Not (Me.txtJyuminzei11.IsOverWrite)
                    SetZeiKbn(11)
                End If
                Me.txtJyuminzei11.IsOverWrite = Me.txtJyuminzei11.IsOverWrite
            Case Me.txtJyuminzei12.Focused
                If selfFlg = False Then
                    Me.txtJyuminzei12.IsOverWrite = Not (Me.txtJyuminzei12.IsOverWrite)
                    SetZeiKbn(12)
                End If
                Me.txtJyuminzei12.IsOverWrite = Me.txtJyuminzei12.IsOverWrite
        End Select

        '税区分の切り替え
        Select Case Me.ActiveControl.Name
            Case "txtJyuminzei2"
                SetZeiKbn(2)

            Case "txtJyuminzei3"
                SetZeiKbn(3)

            Case "txtJyuminzei4"
                SetZeiKbn(4)

            Case "txtJyuminzei5"
                SetZeiKbn(5)

            Case "txtJyuminzei8"
                SetZeiKbn(8)

            Case "txtJyuminzei9"
                SetZeiKbn(9)

            Case "txtJyuminzei10"
                SetZeiKbn(10)

            Case "txtJyuminzei11"
                SetZeiKbn(11)

            Case "txtJyuminzei12"
                SetZeiKbn(12)
        End Select

        m_changeFlg = False
    End Sub

    ''' <summary>
    ''' 項目チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function KomokuChk() As Boolean

        ' Each failed check marks txtShainCode, shows a message, puts Code back into the box,
        ' focuses it and returns False.
        Dim parent As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)
        Dim ShainRows() As DataRow

        Try

            '新規人事入力モードの場合
            If processMode = 1 Then

                '社員番号の重複チェック
                ShainRows = parent.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Select("ShainCode ='" _
                                                   & NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "'")

                ' The error path is taken when the filter finds no row with this code.
                If ShainRows.Length = 0 Then
                    txtShainCode.SetError()
                    UIUtil.ShowMessage(parent.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "")
                    txtShainCode.Text = Code
                    txtShainCode.Focus()

                    Return False
                End If

            Else
                '社員コードの未入力チェック
                If String.Empty.Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) = True Then

                    txtShainCode.SetError()
                    UIUtil.ShowMessage(parent.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                    txtShainCode.Text = Code
                    txtShainCode.Focus()

                    Return False
                End If
            End If


            '「社員コードの入力形式-設定」社員コード　入力形式　連番入力の場合
            If syaYinNyuyokuKodoHosiki = "1" Then

                '「999999」を超える数字は入力不可
                If 999999 < NullReplace.NInt(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then

                    txtShainCode.SetError()
                    UIUtil.ShowMessage(parent.UserContext, "Nky_Err_ShainCodeNumbering", "", "", "", "", "", "")
                    txtShainCode.Text = Code
                    txtShainCode.Focus()

                    Return False
                End If

            End If

            '「社員コードの入力形式-設定」社員コード　入力形式　任意/連番入力の場合
            If syaYinNyuyokuKodoHosiki = "1" Or syaYinNyuyokuKodoHosiki = "2" Then

                '数字以外
                If NkyCommon.IsValidNumericShainCode(RTrim(NullReplace.NStr(txtShainCode.DBValue))) = False Then

                    txtShainCode.SetError()
                    UIUtil.ShowMessage(parent.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "")
                    txtShainCode.Text = Code
                    txtShainCode.Focus()

                    Return False
                End If

            End If

            Return True

        Catch ex As Exception
            ' An exception returns False without a message, so the caller cannot tell it apart
            ' from a failed check.
            Return False
        End Try

    End Function
    ''' <summary>
    ''' 納付先名中に「市」「区」を含む場合にWarnメッセージを表示する
    ''' </summary>
    ''' <param name="fromShainCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckNofusaki(ByVal fromShainCode As Boolean) As Boolean
        ' IndexOf must be above 0, so 市 or 区 at the very first character does not count. For
        ' example, a name with 市 at index 2 and 区 at index 4 triggers the warning.
        If 0 < Me.txtShichosonName.Text.IndexOf("市") AndAlso 0 < Me.txtShichosonName.Text.IndexOf("区") Then
            ' Yes returns True to stop the caller. Any other answer goes on to check the
            ' after-June name.
            If UIUtil.ShowBigMessage(UserContext, "Nky_Wrn_ShichosonName", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                ' When the caller is the employee-code check, focus is left where it is.
                If fromShainCode = False Then
                    Me.txtShichosonCode.Focus()
                End If
                Return True
            End If
        End If
        If 0 < Me.txtShichosonNameAfter6.Text.IndexOf("市") AndAlso 0 < Me.txtShichosonNameAfter6.Text.IndexOf("区") Then
            If UIUtil.ShowBigMessage(UserContext, "Nky_Wrn_ShichosonName", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                If fromShainCode = False Then
                    Me.txtShichosonCodeAfter6.Focus()
                End If
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' 徴収年度、徴収期間転記のチェック 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckTenkyo(Optional ByVal fromShainCode As Boolean = False) As Boolean
        ' The check applies only when automatic switching is on but no after-June destination has
        ' been entered.
        If Me.chkShichosonCodeChangeKbn.Checked AndAlso String.IsNullOrEmpty(Me.txtShichosonCodeAfter6.Text) Then
            Dim wkData As String
            ' The message's NendoKbn slot gets 当年 or 翌年 to match the combo.
            If Me.cboToneYokunenKbn.SelectedIndex = 0 Then
                wkData = "当年"
            Else
                wkData = "翌年"
            End If
            Dim msgBoxResutl As System.Windows.Forms.DialogResult = UIUtil.ShowMessage(Me.UserContext, _
                                                                                       "Nky_Con_ChangeKbnClear", _
                                                                                       "NendoKbn", _
                                                                                       wkData, "", "", "", "")
            ' Yes turns switching off and returns False so processing goes on. Any other answer
            ' keeps switching on, focuses the checkbox and returns True to stop.
            If msgBoxResutl = Windows.Forms.DialogResult.Yes Then
                Me.chkShichosonCodeChangeKbn.Checked = False
                Return False
            Else
                If fromShainCode = False Then
                    Me.chkShichosonCodeChangeKbn.Focus()
                End If
                Return True
            End If
        End If
    End Function

End Class
