' Loads the combo boxes and name text boxes of a bonus layout page from item rows, and writes the
' user's choices back into the layout rows on save. SetDataOfOtherItems feeds each item row to
' SetComboData, which turns koumokuLayoutID into a control index and adds an item whose Content
' comes from changeString and whose Description is a kind-plus-ID code from SetComboValue. It then
' selects the entry matching koumokuIDLayout and koumokuLayoutKbn. SetComboData records each
' combo's koumokuHyojiNameKbn mode in itemtable and pairs each combo with its text box in
' cboControlsTable and txtControlsTable. PageSave and CompareValue later read itemtable and use
' GetComboCode to map each selected Content back to its code. koumokuLayoutID, koumokuIDLayout,
' koumokuLayoutKbn and koumokuHyojiNameKbn are read from fields, not passed, so they must describe
' the current layout position before SetDataOfOtherItems is called.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmNkyShoyoLayoutInfo
    Inherits frmNkyTreePageBase


#Region "支給情報"
    ''' <summary>
    ''' [機能]その他の項目のデータをセット
    ''' </summary>
    Private Sub SetDataOfOtherItems(ByVal flag As Boolean)
        ' 共通フラグ
        Dim flg As Boolean = True

        ' その他項目登録用
        If 0 < NkyShoyoSonotaYoteiRow.Length Then
            ' Any row at all clears flg, so the empty-page fallback at the end runs only when both
            ' row arrays are empty.
            flg = False
            For iIndex As Integer = 0 To NkyShoyoSonotaYoteiRow.Length - 1 Step 1
                ' Only when manual-name mode is off, the row whose ID and kind match the layout's
                ' saved item supplies koumokuDisplayName. The field is set before SetComboData
                ' runs for that row and stays set for later rows, so the text box keeps that name
                ' from then on.
                If (Not koumokuHyojiNameKbn) AndAlso _
                   koumokuIDLayout = NullReplace.NInt(NkyShoyoSonotaYoteiRow(iIndex).NKoumokuID) AndAlso _
                   koumokuLayoutKbn.Equals(NullReplace.NStr(NkyShoyoSonotaYoteiRow(iIndex).NKoumokuKbn)) Then
                    koumokuDisplayName = NullReplace.NStr(NkyShoyoSonotaYoteiRow(iIndex).NKoumokuName)
                End If
                ' Argument order is ID, name, display-string type, kind, flag. "7" picks the fixed
                ' prefix in changeString, while the row's own NKoumokuKbn chooses which control
                ' group ("3", "4" or "5") SetComboData fills.
                SetComboData(NullReplace.NInt(NkyShoyoSonotaYoteiRow(iIndex).NKoumokuID), NullReplace.NStr(NkyShoyoSonotaYoteiRow(iIndex).NKoumokuName), "7", NullReplace.NStr(NkyShoyoSonotaYoteiRow(iIndex).NKoumokuKbn), flag)
            Next
        End If

        If 0 < NkyShoyoSonotaUserRow.Length Then
            flg = False
            For iIndex As Integer = 0 To NkyShoyoSonotaUserRow.Length - 1 Step 1
                If (Not koumokuHyojiNameKbn) AndAlso _
                   koumokuIDLayout = NullReplace.NInt(NkyShoyoSonotaUserRow(iIndex).NKoumokuID) AndAlso _
                   koumokuLayoutKbn.Equals(NullReplace.NStr(NkyShoyoSonotaUserRow(iIndex).NKoumokuKbn)) Then
                    koumokuDisplayName = NullReplace.NStr(NkyShoyoSonotaUserRow(iIndex).NKoumokuName)
                End If
                ' hyojiJunjo is a shared field that changeString reads, so it must be set before
                ' SetComboData. With type "8", a row whose order is 3 is listed as ADJUST & "03" &
                ' " " & its name.
                hyojiJunjo = NullReplace.NInt(NkyShoyoSonotaUserRow(iIndex).NHyojiJunjo)
                SetComboData(NullReplace.NInt(NkyShoyoSonotaUserRow(iIndex).NKoumokuID), NullReplace.NStr(NkyShoyoSonotaUserRow(iIndex).NKoumokuName), "8", NullReplace.NStr(NkyShoyoSonotaUserRow(iIndex).NKoumokuKbn), flag)
            Next
        End If

        ' With no rows, kind "5" targets cboOther and flag False adds no item. The combo is then
        ' either left on an existing matching entry or set to index 0, and the text box is emptied
        ' in both cases because koumokuDisplayName was just cleared.
        If flg Then
            ' 値セット
            koumokuDisplayName = String.Empty
            hyojiJunjo = 0
            SetComboData(0, String.Empty, String.Empty, "5", False)
        End If
    End Sub

    ''' <summary>
    ''' [機能]各項目のデータを設定する
    ''' </summary>
    ''' <param name="koumokuID">項目ID</param>
    ''' <param name="koumokuName">項目名称</param>
    ''' <param name="koumokuIdFalg">表示文字列の種別</param>
    ''' <param name="koyouKbnID">項目区分ID</param>
    ''' <param name="flag">文字列の変更フラグ</param>
    Private Sub SetComboData(ByVal koumokuID As Integer, _
                             ByVal koumokuName As String, _
                             ByVal koumokuIdFalg As String, _
                             ByVal koyouKbnID As String, _
                             ByVal flag As Boolean)

        Dim changeCount As Integer = 0
        ' Characters 1 and 2 of koumokuLayoutID give the position, e.g. layout ID "211" yields 11.
        ' Each group below shifts that number so it lands on the matching control array index.
        Dim index As Integer = NullReplace.NInt(NullReplace.NStr(koumokuLayoutID).Substring(1, 2))

        ' コンボボックスの値設定する
        Select Case koyouKbnID
            Case "3"
                ' Positions above 5 move up by 7, so layout 206 maps to cboShikyu(13) and 211 to
                ' cboShikyu(18). Indices 6 to 12 are never produced, which matches the ranges
                ' ClearControls and CompareValue skip.
                If index > 5 Then
                    index += 7
                End If
                ' The loop runs from koumokuIDLayout to itself, so its body executes exactly once
                ' and intCount is not used.
                For intCount As Integer = Me.koumokuIDLayout To Me.koumokuIDLayout Step 1
                    If flag Then
                        ' Index 18 never receives combo items; only its text box carries a label.
                        If index <> 18 Then
                            cboShikyu(index).Items.Add( _
                              Nothing, _
                              changeString(koumokuName, koumokuIdFalg), _
                              SetComboValue(koumokuID, koyouKbnID))
                        End If
                    End If
                    ' At index 18 the text shows TOTAL_PAID unless manual-name mode is on, in
                    ' which case it shows koumokuDisplayName.
                    If index = 18 Then
                        If Not koumokuHyojiNameKbn Then
                            txtShikyu(index).DBValue = TOTAL_PAID
                        Else
                            txtShikyu(index).DBValue = koumokuDisplayName
                        End If
                    Else
                        ' If the saved item's code is already in the list, select it and show its
                        ' display name; otherwise fall back to the first entry and an empty name.
                        changeCount = GetComboIndex(cboShikyu(index))
                        If changeCount <> -1 Then
                            cboShikyu(index).SelectedIndex = changeCount
                            txtShikyu(index).DBValue = koumokuDisplayName
                        Else
                            cboShikyu(index).SelectedIndex = 0
                            txtShikyu(index).DBValue = String.Empty
                        End If
                    End If
                    ' The text box is made read-only when koumokuHyojiNameKbn is False and
                    ' editable when it is True.
                    SetRendoOnly(Me.txtShikyu(index), Not Me.koumokuHyojiNameKbn)
                    ' Only the first call for a given combo records its mode and text-box pairing.
                    ' The ContainsKey checks keep the repeated calls, one per item row, from
                    ' adding the same key twice.
                    If Not itemtable.ContainsKey(cboShikyu(index).Name) Then
                        itemtable.Add(cboShikyu(index).Name, Me.koumokuHyojiNameKbn)
                        cboControlsTable.Add(cboShikyu(index).Name, Me.txtShikyu(index))
                    End If

                    If Not txtControlsTable.ContainsKey(Me.txtShikyu(index).Name) Then
                        txtControlsTable.Add(Me.txtShikyu(index).Name, Me.cboShikyu(index))
                    End If

                Next

            Case "4"
                ' Positions above 8 move up by 4. Layout 309 maps to cboKojo(13), 315, 316 and 317
                ' map to 19, 20 and 21, and 307 stays 7, so indices 9 to 12 are never used.
                If index > 8 Then
                    index += 4
                End If
                For intCount As Integer = Me.koumokuIDLayout To Me.koumokuIDLayout Step 1
                    If flag Then
                        ' Indices 7, 19, 20 and 21 are fixed label rows, the ones PageSave handles
                        ' as layouts 307, 315, 316 and 317. They get no items and no selection.
                        If index <> 7 AndAlso _
                           index <> 19 AndAlso _
                           index <> 20 AndAlso _
                           index <> 21 Then
                            cboKojo(index).Items.Add( _
                               Nothing, _
                               changeString(koumokuName, koumokuIdFalg), _
                               SetComboValue(koumokuID, koyouKbnID))
                        End If
                    End If
                    If index <> 7 AndAlso _
                       index <> 19 AndAlso _
                       index <> 20 AndAlso _
                       index <> 21 Then

                        changeCount = GetComboIndex(cboKojo(index))
                        If changeCount <> -1 Then
                            cboKojo(index).SelectedIndex = changeCount
                            txtKojo(index).DBValue = koumokuDisplayName
                        Else
                            cboKojo(index).SelectedIndex = 0
                            txtKojo(index).DBValue = String.Empty
                        End If
                    Else
                        ' For those rows the text shows a fixed constant per index unless
                        ' manual-name mode is on.
                        If Not koumokuHyojiNameKbn Then
                            If index = 7 Then
                                txtKojo(index).DBValue = DELETE_BY_LAW
                            ElseIf index = 19 Then
                                txtKojo(index).DBValue = DELETE_TOTAL
                            ElseIf index = 20 Then
                                txtKojo(index).DBValue = ADJUST
                            ElseIf index = 21 Then
                                txtKojo(index).DBValue = DELETE_TOTAL_ALL
                            End If
                        Else
                            txtKojo(index).DBValue = koumokuDisplayName
                        End If
                    End If
                    SetRendoOnly(Me.txtKojo(index), Not Me.koumokuHyojiNameKbn)
                    If Not itemtable.ContainsKey(cboKojo(index).Name) Then
                        itemtable.Add(cboKojo(index).Name, Me.koumokuHyojiNameKbn)
                        cboControlsTable.Add(cboKojo(index).Name, Me.txtKojo(index))
                    End If

                    If Not txtControlsTable.ContainsKey(Me.txtKojo(index).Name) Then
                        txtControlsTable.Add(Me.txtKojo(index).Name, Me.cboKojo(index))
                    End If

                Next

            Case "5"
                ' cboOther uses the position unshifted, so layout IDs whose second and third
                ' characters are "01" or "02" reach cboOther(1) or cboOther(2).
                For intCount As Integer = Me.koumokuIDLayout To Me.koumokuIDLayout Step 1
                    If flag Then
                        cboOther(index).Items.Add( _
                         Nothing, _
                         changeString(koumokuName, koumokuIdFalg), _
                         SetComboValue(koumokuID, koyouKbnID))
                    End If

                    changeCount = GetComboIndex(cboOther(index))

                    If changeCount <> -1 Then
                        cboOther(index).SelectedIndex = changeCount
                        txtOther(index).DBValue = koumokuDisplayName
                    Else
                        cboOther(index).SelectedIndex = 0
                        txtOther(index).DBValue = String.Empty
                    End If

                    SetRendoOnly(Me.txtOther(index), Not Me.koumokuHyojiNameKbn)
                    If Not itemtable.ContainsKey(cboOther(index).Name) Then
                        itemtable.Add(cboOther(index).Name, Me.koumokuHyojiNameKbn)
                        cboControlsTable.Add(cboOther(index).Name, Me.txtOther(index))
                    End If

                    If Not txtControlsTable.ContainsKey(Me.txtOther(index).Name) Then
                        txtControlsTable.Add(Me.txtOther(index).Name, Me.cboOther(index))
                    End If

                Next

        End Select

    End Sub

    ''' <summary>
    ''' [機能]表示文字列に番号を追加する
    ''' </summary>
    ''' <param name="param">表示文字列</param>
    ''' <returns>追加後の文字列</returns>
    Private Function changeString(ByVal param As String, ByVal flag As String) As String
        ' hyojiJunjo is padded to two digits: 3 becomes "03", 12 stays "12" and 0 becomes "00".
        ' Longer numbers are left as they are.
        Dim strNum As String = NullReplace.NStr(hyojiJunjo)

        If strNum.Length = 1 Then
            strNum = "0" & strNum
        End If

        ' Every branch puts one space between its prefix and the name, which SplitString later
        ' uses to strip the prefix. Types "3", "4" and "5" share the same prefix, and any type
        ' outside "1" to "7", such as "8", reaches the last branch.
        If "1".Equals(flag) Then
            Return "支給 " & param
        ElseIf "2".Equals(flag) Then
            Return "支給" & strNum & " " & param
        ElseIf "3".Equals(flag) Then
            Return "控除 " & param
        ElseIf "4".Equals(flag) Then
            Return "控除 " & param
        ElseIf "5".Equals(flag) Then
            Return "控除 " & param
        ElseIf "6".Equals(flag) Then
            Return "控除" & strNum & " " & param
        ElseIf "7".Equals(flag) Then
            Return "調整 " & param
        Else
            Return ADJUST & strNum & " " & param
        End If
    End Function

    ''' <summary>
    ''' [機能]コンボボックスで選択された項目の番号
    ''' </summary>
    ''' <param name="koumokuID">項目ID</param>
    ''' <param name="koyouKbnID">項目区分ID</param>
    Private Function SetComboValue(ByVal koumokuID As Integer, ByVal koyouKbnID As String) As String
        ' Joins kind and ID with no separator, e.g. kind "3" and ID 105 give "3105". PageSave
        ' splits the code back by taking the first character as the kind, so the scheme holds only
        ' for one-character kinds.
        Return koyouKbnID & NullReplace.NStr(koumokuID)
    End Function

    ''' <summary>
    ''' [機能]コンボボックスの選択内容を元の文字列に戻す
    ''' </summary>
    ''' <param name="combox">コンボボックス</param>
    ''' <returns>選択状態のインデックス</returns>
    Private Function GetComboIndex(ByVal combox As JalnorexComboEditor) As Integer
        ' Looks for the code of the saved layout item (koumokuIDLayout, koumokuLayoutKbn), not of
        ' the item just added. It compares against each item's Description and returns the first
        ' matching position, or -1.
        Dim index As Integer = -1
        For intCount As Integer = 0 To combox.Items.Count - 1
            If SetComboValue(Me.koumokuIDLayout, Me.koumokuLayoutKbn).Equals(combox.Items(intCount).Description) Then
                index = intCount
                Exit For
            End If
        Next
        Return index
    End Function

    ''' <summary>
    ''' [機能]ファンクションキーの状態を設定する
    ''' </summary>
    ''' <param name="flg">上書切替の有効フラグ</param>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        Try
            ' The page must sit on an frmNkyShoyoInfoEntry. Any failure here, including the cast,
            ' is reported through ShowExceptionMessage instead of propagating to the caller.
            Dim form As frmNkyShoyoInfoEntry = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)

            '[F5：上書き切替]のリンクラベル
            If True = flg Then
                ' Only F5 follows flg. F6 is always cleared and disabled, while F7 and F8 are
                ' always labelled and enabled.
                form.UclBaseFunctionControl.F5KeyText = "上書切替"
                form.UclBaseFunctionControl.F5Enabled = True
            Else
                form.UclBaseFunctionControl.F5KeyText = String.Empty
                form.UclBaseFunctionControl.F5Enabled = False
            End If

            form.UclBaseFunctionControl.F6KeyText = String.Empty
            form.UclBaseFunctionControl.F6Enabled = False

            '[F7:支給CLR]のリンクラベル
            form.UclBaseFunctionControl.F7KeyText = "支給ｸﾘｱ"
            form.UclBaseFunctionControl.F7Enabled = True

            '[F8:控除CLR]のリンクラベル
            form.UclBaseFunctionControl.F8KeyText = "控除ｸﾘｱ"
            form.UclBaseFunctionControl.F8Enabled = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能]コントロールの状態を空にする
    ''' </summary>
    Private Sub ClearControls()
        Try
            ' Disables F5 to F8 and empties the combo lists. Only the items are cleared, so
            ' itemtable and the two pairing tables keep their entries.
            Dim form As frmNkyShoyoInfoEntry = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
            'ファンクションキー
            form.UclBaseFunctionControl.F5KeyText = String.Empty
            form.UclBaseFunctionControl.F5Enabled = False

            form.UclBaseFunctionControl.F6KeyText = String.Empty
            form.UclBaseFunctionControl.F6Enabled = False

            form.UclBaseFunctionControl.F7KeyText = String.Empty
            form.UclBaseFunctionControl.F7Enabled = False

            form.UclBaseFunctionControl.F8KeyText = String.Empty
            form.UclBaseFunctionControl.F8Enabled = False

            ' SetComboData fills only cboShikyu 1 to 5 and 13 to 18, so 6 to 12 are skipped here.
            For intCount As Integer = 1 To 18 Step 1

                Select Case (intCount)

                    Case 6 To 12
                        Continue For

                    Case Else
                        ' コンボボックスの全ての項目を削除する
                        Me.cboShikyu(intCount).Items.Clear()

                End Select

            Next

            ' cboKojo uses 1 to 8 and 13 to 21, so 9 to 12 are skipped.
            For intCount As Integer = 1 To 21 Step 1

                Select Case (intCount)

                    Case 9 To 12
                        Continue For

                    Case Else
                        ' コンボボックスの全ての項目を削除する
                        Me.cboKojo(intCount).Items.Clear()

                End Select

            Next

            ' コンボボックスの全ての項目を削除する
            Me.cboOther(1).Items.Clear()
            Me.cboOther(2).Items.Clear()

            ' コンボボックスの全ての項目を削除する
            Me.cboKoyouKbn.Items.Clear()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能]テキストボックスの入力モードを設定する
    ''' </summary>
    ''' <param name="isRendoOnly">連動入力専用モード</param>
    Private Sub SetRendoOnly(ByVal obj As Control, ByVal isRendoOnly As Boolean)

        ' setRendoOnlyFlg is True only while this method changes the editor's properties.
        setRendoOnlyFlg = True

        Dim _efResultTextEditor As JalnorexResultTextEditor
        ' A control that is not a JalnorexResultTextEditor throws InvalidCastException here.
        _efResultTextEditor = DirectCast(obj, JalnorexResultTextEditor)

        ' The two background colours differ only in their blue component: 248 for read-only and
        ' 187 for direct input.
        If isRendoOnly Then '連動のみ
            _efResultTextEditor.ReadOnly = True
            _efResultTextEditor.IsOverWrite = False
            _efResultTextEditor.BackColor = Color.FromArgb(216, 228, 248)
        Else '直接入力
            _efResultTextEditor.ReadOnly = False
            _efResultTextEditor.IsOverWrite = True
            _efResultTextEditor.BackColor = Color.FromArgb(216, 228, 187)
        End If

        setRendoOnlyFlg = False

    End Sub
#End Region

#Region "支給項目用メソッド"

    ''' <summary>
    ''' [機能]文字列の分離を行う
    ''' </summary>
    Private Function SplitString(ByVal param As String) As String
        Dim out As String = String.Empty

        ' Drops everything up to the first space and returns the rest, e.g. "調整 A B" gives "A B".
        ' A string with no space, or the empty string, returns empty.
        If String.Empty.Equals(param) Then
            Return out
        End If

        Dim info() As String = param.Split(" "c)
        ' The remaining parts are rejoined with single spaces. Spaces inside the name, including
        ' repeated ones, therefore come back exactly as they were.
        For intCounter As Integer = 1 To (info.Length - 1) Step 1
            If info.Length = intCounter + 1 Then
                out = out & info(intCounter)
            Else
                out = out & info(intCounter) & " "
            End If
        Next

        Return out
    End Function

#End Region

#Region "Protectedメソッド"

    ''' <summary>
    ''' [機能]ページの保存を行う
    ''' </summary>
    ''' <returns>処理が完了した場合、True</returns>
    Protected Overrides Function PageSave() As Boolean
        Dim strCbo As String
        Dim indexSub As Integer = 0
        Dim layout As String 'レイアウトの種類

        Try
            ' Each layout row is updated in place. The first character of NKoumokuLayoutID picks
            ' the group and the next two give the position, shifted exactly as in SetComboData so
            ' that row and control indices line up.
            For index As Integer = 0 To NkyShoyoLayoutRow.Length - 1 Step 1
                Dim newLayoutRow As Data.NkyShoyoLayoutData.M_NkyShoyoLayoutRow = NkyShoyoLayoutRow(index)

                layout = NullReplace.NStr(newLayoutRow.NKoumokuLayoutID).Substring(0, 1)
                indexSub = NullReplace.NInt(NullReplace.NStr(newLayoutRow.NKoumokuLayoutID).Substring(1, 2))

                ' Rows whose first character is not "2", "3" or "4" are left unchanged.
                Select Case layout
                    ' Layout 206 becomes position 6 and then cboShikyu(13). Layout 214 would
                    ' become 21 and fail the 18 check, so that row is left untouched.
                    Case "2"    '支給
                        If indexSub > 5 Then
                            indexSub += 7
                        End If

                        'カウンタがGetのカウンタの最大数以下の場合
                        If 18 >= indexSub Then

                            ' Layout 211 (index 18) has no combo selection. Only its mode and
                            ' label text are saved, and its kind and ID columns keep their values.
                            If 211 = NullReplace.NInt(newLayoutRow.NKoumokuLayoutID) Then

                                '手入力チェックボックスがチェックされていた場合
                                If GetControlsMode(cboShikyu(indexSub)) Then
                                    newLayoutRow.NKoumokuHyojiNameKbn = 1
                                Else
                                    newLayoutRow.NKoumokuHyojiNameKbn = 0
                                End If

                                'テキストボックスに値が入っていた場合
                                If Not String.Empty.Equals(NullReplace.NStr(txtShikyu(indexSub).Text).TrimEnd) Then
                                    ' Trailing spaces are trimmed, and a blank name is stored as
                                    ' DBNull.
                                    newLayoutRow.NKoumokuDisplayName = NullReplace.NStr(txtShikyu(indexSub).Text).TrimEnd
                                Else
                                    newLayoutRow.NKoumokuDisplayName = DBNull.Value
                                End If
                            Else
                                '支給コンボボックスに値が入っていた場合
                                If Not String.Empty.Equals(cboShikyu(indexSub).Text) Then

                                    '支給コンボボックスに対し、区分と項目名称に分割する
                                    strCbo = GetComboCode(cboShikyu(indexSub), cboShikyu(indexSub).Text)

                                    ' The selected Content has been mapped back to its code. Its
                                    ' first character becomes NKoumokuKbn and the rest becomes
                                    ' NKoumokuID, so "3105" gives "3" and "105".
                                    newLayoutRow.NKoumokuKbn = strCbo.Substring(0, 1)
                                    newLayoutRow.NKoumokuID = strCbo.Substring(1)

                                    '支給項目名称に値が入っていた場合
                                    If Not String.Empty.Equals(NullReplace.NStr(txtShikyu(indexSub).Text).TrimEnd) Then
                                        newLayoutRow.NKoumokuDisplayName = NullReplace.NStr(txtShikyu(indexSub).Text).TrimEnd
                                    Else
                                        newLayoutRow.NKoumokuDisplayName = DBNull.Value
                                    End If
                                    newLayoutRow.NKoumokuHyojiNameKbn = NullReplace.NBool(itemtable(cboShikyu(indexSub).Name))
                                Else
                                    'コンボボックス、テキストボックスに値が取っていない場合
                                    newLayoutRow.NKoumokuKbn = DBNull.Value
                                    ' With no selection, the item columns are set to DBNull and
                                    ' the mode is set to 0.
                                    newLayoutRow.NKoumokuID = DBNull.Value
                                    newLayoutRow.NKoumokuDisplayName = DBNull.Value
                                    newLayoutRow.NKoumokuHyojiNameKbn = 0
                                End If
                            End If
                        End If
                    Case "3"    '控除

                        If indexSub > 8 Then
                            indexSub += 4
                        End If

                        'カウンタが、Getのカウンタの最大数以下の場合
                        If 21 >= indexSub Then

                            ' These four layouts are the fixed label rows at cboKojo indices 7,
                            ' 19, 20 and 21, saved the same way as layout 211.
                            If 307 = NullReplace.NInt(newLayoutRow.NKoumokuLayoutID) OrElse _
                               315 = NullReplace.NInt(newLayoutRow.NKoumokuLayoutID) OrElse _
                               316 = NullReplace.NInt(newLayoutRow.NKoumokuLayoutID) OrElse _
                               317 = NullReplace.NInt(newLayoutRow.NKoumokuLayoutID) Then

                                '手入力チェックボックスがチェックされていた場合
                                If GetControlsMode(cboKojo(indexSub)) Then
                                    newLayoutRow.NKoumokuHyojiNameKbn = 1
                                Else
                                    newLayoutRow.NKoumokuHyojiNameKbn = 0
                                End If

                                'テキストボックスに値が入っていた場合
                                If Not String.Empty.Equals(NullReplace.NStr(txtKojo(indexSub).Text).TrimEnd) Then
                                    newLayoutRow.NKoumokuDisplayName = NullReplace.NStr(txtKojo(indexSub).Text).TrimEnd
                                Else
                                    newLayoutRow.NKoumokuDisplayName = DBNull.Value
                                End If
                            Else

                                '控除コンボボックスに値が入っていた場合
                                If Not String.Empty.Equals(cboKojo(indexSub).Text) Then

                                    '控除コンボボックスに対し、区分と項目名称に分割する
                                    strCbo = GetComboCode(cboKojo(indexSub), cboKojo(indexSub).Text)

                                    newLayoutRow.NKoumokuKbn = strCbo.Substring(0, 1)
                                    newLayoutRow.NKoumokuID = strCbo.Substring(1)

                                    '控除項目名称に値が入っていた場合
                                    If Not String.Empty.Equals(NullReplace.NStr(txtKojo(indexSub).Text).TrimEnd) Then
                                        newLayoutRow.NKoumokuDisplayName = NullReplace.NStr(txtKojo(indexSub).Text).TrimEnd
                                    Else
                                        newLayoutRow.NKoumokuDisplayName = DBNull.Value
                                    End If
                                    newLayoutRow.NKoumokuHyojiNameKbn = NullReplace.NBool(itemtable(cboKojo(indexSub).Name))
                                Else
                                    newLayoutRow.NKoumokuKbn = DBNull.Value
                                    newLayoutRow.NKoumokuID = DBNull.Value
                                    newLayoutRow.NKoumokuDisplayName = DBNull.Value
                                    newLayoutRow.NKoumokuHyojiNameKbn = 0
                                End If
                            End If
                        End If
                    ' Adjustment rows use the position directly, and only positions 1 and 2 are
                    ' saved.
                    Case "4"    '調整
                        'カウンタが二以下の場合
                        If indexSub <= 2 Then
                            'コンボボックス（調整）に値が入っていた場合
                            If Not String.Empty.Equals(cboOther(indexSub).Text) Then
                                'コンボボックスに対し、区分と項目名称に分割する
                                strCbo = GetComboCode(cboOther(indexSub), cboOther(indexSub).Text)

                                'コンボボックス内のコードを区分とIDに分割後カラムに設定する
                                newLayoutRow.NKoumokuKbn = strCbo.Substring(0, 1)
                                newLayoutRow.NKoumokuID = strCbo.Substring(1)

                                'テキストボックス（項目名称{調整}）に値が入っていた場合
                                If Not String.Empty.Equals(NullReplace.NStr(txtOther(indexSub).Text).TrimEnd) Then
                                    newLayoutRow.NKoumokuDisplayName = NullReplace.NStr(txtOther(indexSub).Text).TrimEnd
                                Else
                                    newLayoutRow.NKoumokuDisplayName = DBNull.Value
                                End If
                                newLayoutRow.NKoumokuHyojiNameKbn = NullReplace.NBool(itemtable(cboOther(indexSub).Name))
                            Else
                                newLayoutRow.NKoumokuKbn = DBNull.Value
                                newLayoutRow.NKoumokuID = DBNull.Value
                                newLayoutRow.NKoumokuDisplayName = DBNull.Value
                                newLayoutRow.NKoumokuHyojiNameKbn = 0
                            End If
                        End If
                End Select
            Next

            ' True is returned only after every row has been written. On any exception the message
            ' is shown and the function ends without a Return, so it yields False.
            Return True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' [機能]コントロールの状態を調べる
    ''' </summary>
    ''' <param name="obj">対象となるコントロール</param>
    ''' <returns>入力モードの状態を表す真偽値</returns>
    Private Function GetControlsMode(ByVal obj As Control) As Boolean
        ' Returns the manual-name mode that SetComboData recorded in itemtable under the control's
        ' name, or False when the control is Nothing.
        Dim mode As Boolean = False

        If obj IsNot Nothing Then
            mode = NullReplace.NBool(itemtable(obj.Name))
        End If

        Return mode
    End Function

    ''' <summary>
    ''' [機能]コンボボックス用コード取得
    ''' </summary>
    ''' <param name="combox">コンボボックス</param>
    ''' <param name="displayText">表示内容</param>
    ''' <returns>コンボボックスに対応するコード</returns>
    Private Function GetComboCode(ByVal combox As JalnorexComboEditor, ByVal displayText As String) As String
        Dim boxCode As String

        ' Returns the Description of the first item whose Content equals displayText, so two items
        ' with the same display text both resolve to the first one's code. When none matches,
        ' boxCode is never assigned and Nothing is returned.
        For intCount As Integer = 0 To combox.Items.Count - 1 Step 1
            If displayText.Equals(combox.Items(intCount).Content) Then
                boxCode = NullReplace.NStr(combox.Items(intCount).Description)
                Exit For
            End If
        Next

        Return boxCode
    End Function


    ''' <summary>
    ''' [機能]コンボボックスに項目重複時、テキストボックスに値設定を行う
    ''' </summary>
    ''' <param name="comboParm">コンボボックス</param>
    ''' <param name="mode">入力モード</param>
    Private Sub CompareValue(ByVal comboParm As JalnorexComboEditor, ByVal mode As Boolean)
        Dim cboTmp As JalnorexComboEditor
        Dim flg As Integer = 0
        ' Characters 3 to 5 of the combo's name choose which group is compared, via STR_SHI,
        ' STR_KOJ and STR_OTH.
        Dim cboTxtNm As String = comboParm.Name.Substring(3, 3)

        ' If no duplicate is found, cboTmp stays comboParm, flg stays 0 and the mode argument is
        ' passed on unchanged.
        cboTmp = comboParm

        'コンボボックスの選択された値が存在した場合
        If Not String.Empty.Equals(comboParm.Text) Then
            ' An empty selection skips the search entirely.
            Select Case cboTxtNm
                Case STR_SHI
                    For indexC As Integer = 1 To 18 Step 1
                        Select Case indexC
                            Case 6 To 12
                                Continue For
                            Case Else
                                ' Any other populated combo in the group whose code equals
                                ' comboParm's code counts as a duplicate. Its recorded mode sets
                                ' flg to 3 in manual-name mode or 1 otherwise.
                                If Not comboParm.Name.Equals(cboShikyu(indexC).Name) Then
                                    '重複しているコードを持つコンボボックスがあった場合
                                    If (Not String.Empty.Equals(cboShikyu(indexC).Text)) AndAlso _
                                       GetComboCode(comboParm, comboParm.Text).Equals(GetComboCode(cboShikyu(indexC), cboShikyu(indexC).Text)) Then
                                        mode = NullReplace.NBool(itemtable(cboShikyu(indexC).Name))
                                        If mode Then
                                            flg = 3
                                        Else
                                            flg = 1
                                        End If
                                        ' There is no Exit For in the supply and deduction loops,
                                        ' so when several duplicates exist the last one in index
                                        ' order wins.
                                        cboTmp = cboShikyu(indexC)
                                    End If
                                End If
                        End Select
                    Next
                Case STR_KOJ
                    For indexC As Integer = 1 To 21 Step 1
                        Select Case indexC
                            Case 9 To 12
                                Continue For
                            Case Else
                                If Not comboParm.Name.Equals(cboKojo(indexC).Name) Then
                                    '重複しているコードを持つコンボボックスがあった場合
                                    If (Not String.Empty.Equals(cboKojo(indexC).Text)) AndAlso _
                                       GetComboCode(comboParm, comboParm.Text).Equals(GetComboCode(cboKojo(indexC), cboKojo(indexC).Text)) Then
                                        mode = NullReplace.NBool(itemtable(cboKojo(indexC).Name))
                                        If mode Then
                                            flg = 3
                                        Else
                                            flg = 1
                                        End If
                                        cboTmp = cboKojo(indexC)
                                    End If
                                End If
                        End Select
                    Next
                Case STR_OTH
                    For indexC As Integer = 1 To 2 Step 1
                        If Not comboParm.Name.Equals(cboOther(indexC).Name) Then
                            '重複しているコードを持つコンボボックスがあった場合
                            If (Not String.Empty.Equals(cboOther(indexC).Text)) AndAlso _
                               GetComboCode(comboParm, comboParm.Text).Equals(GetComboCode(cboOther(indexC), cboOther(indexC).Text)) Then
                                mode = NullReplace.NBool(itemtable(cboOther(indexC).Name))
                                If mode Then
                                    flg = 3
                                Else
                                    flg = 1
                                End If
                                cboTmp = cboOther(indexC)
                                ' For the two adjustment combos the search stops at the first
                                ' duplicate.
                                Exit For
                            End If
                        End If
                    Next
            End Select
        End If

        ' Hands SetComboAndTextVaule the duplicate's name (or comboParm's own name), flg, the mode
        ' and the original combo.
        SetComboAndTextVaule(cboTmp.Name, flg, mode, comboParm)
    End Sub
#End Region

End Class
