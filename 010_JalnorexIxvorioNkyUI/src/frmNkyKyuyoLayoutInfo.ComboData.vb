' Fills and resets the combo boxes and their paired text boxes for the attendance, payment,
' deduction and other item groups of a layout page. SetDataOfKojyoItems and SetDataOfOtherItems
' choose the row arrays for the current koumokuLayoutID and pass each row to SetComboData.
' SetComboData picks the control group from the row's kind code and the control number from the
' layout ID, adds an item when flag is True, and selects the layout's current item through
' GetComboIndex. InitCombo either gives every combo a blank first entry or, after a Yes to a
' confirmation message, clears one group. The methods share the fields koumokuLayoutID,
' koumokuIDLayout, koumokuLayoutKbn, koumokuHyojiNameKbn, koumokuDisplayName and hyojiJunjo, and
' the maps itemtable, cboControlsTable and txtControlsTable.
Option Explicit On


Imports GrapeCity.Win.MultiRow
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Common.Menz.Data
Imports Jalnorex.Ixvorio.Common.Kyot.Data
Imports Jalnorex.Ixvorio.Common.Menz.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase


    ''' <summary>
    ''' Passes the deduction rows for the current layout ID to SetComboData. IDs 301–306 use
    ''' NkyKyuyoKojoShaHoRow and 308–309 use NkyKyuyoKojoZeiRow. ID 307 and IDs 310–332 use
    ''' NkyKyuyoKojoOutZeiRow and then NkyKyuyoKojoUserRow. flag is passed through unchanged and
    ''' decides whether items are added or only reselected.
    ''' </summary>
    Private Sub SetDataOfKojyoItems(ByVal flag As Boolean)
        Dim isEmpty As Boolean = True
        Select Case koumokuLayoutID
            Case 301, 302, 303, 304, 305, 306
                Dim Row = NkyKyuyoKojoShaHoRow
                Dim i As Integer
                If 0 < Row.Length Then
                    isEmpty = False
                    For i = 0 To Row.Length - 1
                        ' Only when koumokuHyojiNameKbn is False does a row whose ID and kind
                        ' match the layout's current item overwrite koumokuDisplayName. It is set
                        ' before SetComboData, so the same call writes the name into the text box.
                        ' If several rows match, the last one wins.
                        If (Not koumokuHyojiNameKbn AndAlso _
                            koumokuIDLayout = NullReplace.NInt(Row(i).NKoumokuID) AndAlso _
                            koumokuLayoutKbn.Equals(NullReplace.NStr(Row(i).NKoumokuKbn))) Then
                            koumokuDisplayName = NullReplace.NStr(Row(i).NKoumokuName)
                        End If
                        ' The row's own kind code, not the layout ID range, chooses the control
                        ' group inside SetComboData; "8" is only passed on to changeString to
                        ' build the item text.
                        Me.SetComboData(NullReplace.NInt(Row(i).NKoumokuID), NullReplace.NStr(Row(i).NKoumokuName), "8", NullReplace.NStr(Row(i).NKoumokuKbn), flag)
                    Next i
                End If
            Case 308, 309
                Dim Row = NkyKyuyoKojoZeiRow
                Dim i As Integer
                If 0 < Row.Length Then
                    isEmpty = False
                    For i = 0 To Row.Length - 1
                        If (Not koumokuHyojiNameKbn AndAlso _
                            koumokuIDLayout = NullReplace.NInt(Row(i).NKoumokuID) AndAlso _
                            koumokuLayoutKbn.Equals(NullReplace.NStr(Row(i).NKoumokuKbn))) Then
                            koumokuDisplayName = NullReplace.NStr(Row(i).NKoumokuName)
                        End If
                        Me.SetComboData(NullReplace.NInt(Row(i).NKoumokuID), NullReplace.NStr(Row(i).NKoumokuName), "9", NullReplace.NStr(Row(i).NKoumokuKbn), flag)
                    Next i
                End If
            ' Layout 307 falls in this branch, not with 301–306. For rows of kind "4" it maps to
            ' deduction control 7, whose text box gets a fixed label instead of a combo selection.
            Case 307, 310, 311, 312, 313, 314, 315, 316, 317, 318, 319, 320, 321, 322, 323, 324, 325, 326, 327, 328, 329, 330, 331, 332
                Dim Row = NkyKyuyoKojoOutZeiRow
                Dim i As Integer
                If 0 < Row.Length Then
                    isEmpty = False
                    For i = 0 To Row.Length - 1
                        If (Not koumokuHyojiNameKbn AndAlso _
                            koumokuIDLayout = NullReplace.NInt(Row(i).NKoumokuID) AndAlso _
                            koumokuLayoutKbn.Equals(NullReplace.NStr(Row(i).NKoumokuKbn))) Then
                            koumokuDisplayName = NullReplace.NStr(Row(i).NKoumokuName)
                        End If
                        Me.SetComboData(NullReplace.NInt(Row(i).NKoumokuID), NullReplace.NStr(Row(i).NKoumokuName), "10", NullReplace.NStr(Row(i).NKoumokuKbn), flag)
                    Next i

                End If
                ' User rows are added after the NkyKyuyoKojoOutZeiRow rows, so they follow them in
                ' the combo. isEmpty stays True only if both arrays are empty.
                Dim Row1 = NkyKyuyoKojoUserRow
                Dim j As Integer
                If 0 < Row1.Length Then
                    isEmpty = False
                    For j = 0 To Row1.Length - 1
                        If (Not koumokuHyojiNameKbn AndAlso _
                            koumokuIDLayout = NullReplace.NInt(Row1(j).NKoumokuID) AndAlso _
                            koumokuLayoutKbn.Equals(NullReplace.NStr(Row1(j).NKoumokuKbn))) Then
                            koumokuDisplayName = NullReplace.NStr(Row1(j).NKoumokuName)
                        End If
                        ' hyojiJunjo is overwritten for each user row, so after the loop it holds
                        ' the last row's value; rows with orders 3, 5 and 9 leave 9.
                        hyojiJunjo = NullReplace.NInt(Row1(j).NHyojiJunjo)

                        Me.SetComboData(NullReplace.NInt(Row1(j).NKoumokuID), NullReplace.NStr(Row1(j).NKoumokuName), "11", NullReplace.NStr(Row1(j).NKoumokuKbn), flag)
                    Next j
                End If
            ' Layout IDs outside the listed ranges count as non-empty, so the blank reset below is
            ' skipped and no control is touched.
            Case Else
                isEmpty = False
        End Select

        ' With no rows, the name and order are cleared and SetComboData runs with kind "4" and
        ' flag False, so nothing is added. The deduction text box ends empty, except for
        ' fixed-label controls 7 and 34–36 while koumokuHyojiNameKbn is False.
        If isEmpty Then
            koumokuDisplayName = String.Empty
            hyojiJunjo = 0
            Me.SetComboData(0, String.Empty, String.Empty, "4", False)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same pattern as SetDataOfKojyoItems to the other-item group, without a layout-ID
    ''' switch. NkyKyuyoSonotaYoteiRow rows are added first with code "12", then
    ''' NkyKyuyoSonotaUserRow rows with code "13".
    ''' </summary>
    Private Sub SetDataOfOtherItems(ByVal flag As Boolean)
        Dim isEmpty As Boolean = True
        Dim Row = NkyKyuyoSonotaYoteiRow
        Dim i As Integer
        If 0 < Row.Length Then
            isEmpty = False
            For i = 0 To Row.Length - 1
                If (Not koumokuHyojiNameKbn AndAlso _
                    koumokuIDLayout = NullReplace.NInt(Row(i).NKoumokuID) AndAlso _
                    koumokuLayoutKbn.Equals(NullReplace.NStr(Row(i).NKoumokuKbn))) Then
                    koumokuDisplayName = NullReplace.NStr(Row(i).NKoumokuName)
                End If
                Me.SetComboData(NullReplace.NInt(Row(i).NKoumokuID), NullReplace.NStr(Row(i).NKoumokuName), "12", NullReplace.NStr(Row(i).NKoumokuKbn), flag)
            Next i
        End If

        Row = NkyKyuyoSonotaUserRow
        Dim j As Integer
        If 0 < Row.Length Then
            isEmpty = False
            For j = 0 To Row.Length - 1
                If (Not koumokuHyojiNameKbn AndAlso _
                    koumokuIDLayout = NullReplace.NInt(Row(j).NKoumokuID) AndAlso _
                    koumokuLayoutKbn.Equals(NullReplace.NStr(Row(j).NKoumokuKbn))) Then
                    koumokuDisplayName = NullReplace.NStr(Row(j).NKoumokuName)
                End If
                ' As for deductions, only the last user row's display order remains in hyojiJunjo.
                hyojiJunjo = NullReplace.NInt(Row(j).NHyojiJunjo)
                Me.SetComboData(NullReplace.NInt(Row(j).NKoumokuID), NullReplace.NStr(Row(j).NKoumokuName), "13", NullReplace.NStr(Row(j).NKoumokuKbn), flag)
            Next j
        End If

        ' When both arrays are empty, kind "5" sends the reset to cboOther and txtOther, with no
        ' item added.
        If isEmpty Then
            koumokuDisplayName = String.Empty
            hyojiJunjo = 0
            Me.SetComboData(0, String.Empty, String.Empty, "5", False)
        End If
    End Sub

    ''' <summary>
    ''' Works in two modes. With isInit False, it calls SetControlsValue, sets a 180 drop-down width
    ''' and adds a blank first entry to each combo; that blank entry is the index 0 SetComboData
    ''' falls back to. With isInit True, type selects the group to clear (1 attendance, 2 payment, 3
    ''' deduction), and type 0 does nothing.
    ''' </summary>
    Private Sub InitCombo(ByVal isInit As Boolean, Optional ByVal type As Integer = 0)
        Dim i As Integer
        If Not isInit Then
            SetControlsValue()
            For i = 1 To 36
                cboKintai(i).DropDownWidth = 180
                cboKintai(i).Items.Add(String.Empty)

            Next i
            For i = 1 To 24
                cboShikyu(i).DropDownWidth = 180
                cboShikyu(i).Items.Add(String.Empty)
            Next i
            ' Loop indexes map to deduction controls in the same way as in SetComboData: 10–20
            ' become 13–23 and 21–32 become 25–36. Controls 10–12 and 24 are therefore skipped
            ' here.
            For i = 1 To 32
                Select Case i
                    Case 21 To 32
                        cboKojo(i + 4).DropDownWidth = 180
                        cboKojo(i + 4).Items.Add(String.Empty)
                    Case 10 To 20
                        cboKojo(i + 3).DropDownWidth = 180
                        cboKojo(i + 3).Items.Add(String.Empty)
                    Case Else
                        cboKojo(i).DropDownWidth = 180
                        cboKojo(i).Items.Add(String.Empty)
                End Select
            Next i
            cboOther(1).DropDownWidth = 180
            cboOther(2).DropDownWidth = 180
            cboOther(1).Items.Add(String.Empty)
            cboOther(2).Items.Add(String.Empty)
            Return
        End If

        If 0 = type Then
            Exit Sub
        End If

        ' DirectCast throws InvalidCastException if the parent form is not a frmNkyKyuyoInfoEntry.
        ' Its UserContext is passed to each confirmation message.
        Dim frm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

        Select Case type
            Case 1 '勤怠レイアウト
                ' Any answer other than Yes leaves every control in the group unchanged.
                If UIUtil.ShowMessage(DirectCast(frm.UserContext, UserContextData), "Nky_Con_KyuyoKintaiLayoutDelete", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                For i = 1 To 36
                    SetComboAndTextVaule(cboKintai(i).Name, 1, False, Nothing)
                Next i
            Case 2 '支給レイアウト
                If UIUtil.ShowMessage(DirectCast(frm.UserContext, UserContextData), "Nky_Con_KyuyoShikyuLayoutDelete", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                ' Control 24 is not cleared like the others. Its text goes back to TOTAL_PAID, and
                ' its itemtable entry becomes False, because Remove followed by Add replaces the
                ' value. SetRendoOnly is called with True, as SetComboData does for control 24
                ' while koumokuHyojiNameKbn is False.
                For i = 1 To 24
                    Select Case i
                        Case 24
                            txtShikyu(i).DBValue = Me.TOTAL_PAID
                            Me.itemtable.Remove(cboShikyu(i).Name)
                            Me.itemtable.Add(cboShikyu(i).Name, False)
                            SetRendoOnly(txtShikyu(i), True)
                        Case Else
                            SetComboAndTextVaule(cboShikyu(i).Name, 1, False, Nothing)
                    End Select
                Next i
            Case 3 '控除レイアウト
                If UIUtil.ShowMessage(DirectCast(frm.UserContext, UserContextData), "Nky_Con_KyuyoKojoLayoutDelete", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                ' Indexes 1–9 and 30–32 (controls 34–36) keep their combo, but their text is
                ' rewritten and their itemtable entry is set to False. Indexes 10–20 and 21–29 map
                ' to controls 13–23 and 25–33 and are fully reset through SetComboAndTextVaule.
                For i = 1 To 32
                    Select Case i
                        Case 1 To 9
                            ' Matching by control name picks the fixed label; in the range 1–9
                            ' only index 7 matches, and every other index gets SplitString of its
                            ' combo's current text.
                            Select Case txtKojo(i).Name
                                Case txtKojo(7).Name
                                    txtKojo(i).DBValue = Me.DELETE_BY_LAW
                                Case txtKojo(34).Name
                                    txtKojo(i).DBValue = Me.DELETE_TOTAL
                                Case txtKojo(35).Name
                                    txtKojo(i).DBValue = Me.ADJUST
                                Case txtKojo(36).Name
                                    txtKojo(i).DBValue = Me.DELETE_TOTAL_ALL
                                Case Else
                                    txtKojo(i).DBValue = SplitString(cboKojo(i).Text)
                            End Select

                            Me.itemtable.Remove(cboKojo(i).Name)
                            Me.itemtable.Add(cboKojo(i).Name, False)
                            SetRendoOnly(txtKojo(i), True)
                        Case 30 To 32
                            Select Case txtKojo(i + 4).Name
                                Case txtKojo(7).Name
                                    txtKojo(i + 4).DBValue = Me.DELETE_BY_LAW
                                Case txtKojo(34).Name
                                    txtKojo(i + 4).DBValue = Me.DELETE_TOTAL
                                Case txtKojo(35).Name
                                    txtKojo(i + 4).DBValue = Me.ADJUST
                                Case txtKojo(36).Name
                                    txtKojo(i + 4).DBValue = Me.DELETE_TOTAL_ALL
                                Case Else
                                    txtKojo(i + 4).DBValue = SplitString(cboKojo(i + 4).Text)
                            End Select

                            Me.itemtable.Remove(cboKojo(i + 4).Name)
                            Me.itemtable.Add(cboKojo(i + 4).Name, False)
                            SetRendoOnly(txtKojo(i + 4), True)
                        Case 10 To 20
                            SetComboAndTextVaule(cboKojo(i + 3).Name, 1, False, Nothing)
                        Case 21 To 29
                            SetComboAndTextVaule(cboKojo(i + 4).Name, 1, False, Nothing)
                    End Select
                Next i
        End Select
    End Sub

    ''' <summary>
    ''' Updates a single control group chosen by koyouKbnID: "1", "2" or "6" attendance, "3"
    ''' payment, "4" deduction, "5" other. Items are added only when flag is True, but the selection
    ''' is always set by GetComboIndex. Each For j loop runs exactly once, because its start and end
    ''' are both koumokuIDLayout.
    ''' </summary>
    Private Sub SetComboData(ByVal koumokuID As Integer, ByVal koumokuName As String, ByVal koumokuIdFalg As String, ByVal koyouKbnID As String, ByVal flag As Boolean)
        Dim i As Integer = 0
        ' The control number is the second and third digit of the layout ID: 315 gives "15", so
        ' 15. The ID's text must be at least three characters long, or Substring throws.
        Dim controlNumber As Integer = NullReplace.NInt(NullReplace.NStr(koumokuLayoutID).Substring(1, 2))

        Select Case koyouKbnID
            Case "1", "2", "6" '勤怠
                For j As Integer = Me.koumokuIDLayout To Me.koumokuIDLayout
                    If flag Then
                        cboKintai(controlNumber).Items.Add(Nothing, Me.changeString(koumokuName, koumokuIdFalg), Me.SetComboValue(koumokuID, koyouKbnID))
                    End If
                    ' Until the matching item is added, i is -1, so the blank index 0 and an empty
                    ' text are shown. The call that adds the item switches the selection to it and
                    ' copies koumokuDisplayName into the text box; later calls keep the first
                    ' match.
                    i = Me.GetComboIndex(cboKintai(controlNumber))
                    If -1 <> i Then
                        cboKintai(controlNumber).SelectedIndex = i
                        txtKintai(controlNumber).DBValue = Me.koumokuDisplayName
                    Else
                        cboKintai(controlNumber).SelectedIndex = 0
                        txtKintai(controlNumber).DBValue = String.Empty
                    End If
                    SetRendoOnly(txtKintai(controlNumber), Not koumokuHyojiNameKbn)
                    ' itemtable and cboControlsTable are filled together on the first call for a
                    ' combo and are not updated later, so the first koumokuHyojiNameKbn stored
                    ' stays. txtControlsTable keeps the reverse link from text box to combo.
                    If Not Me.itemtable.ContainsKey(cboKintai(controlNumber).Name) Then
                        Me.itemtable.Add(cboKintai(controlNumber).Name, Me.koumokuHyojiNameKbn)
                        Me.cboControlsTable.Add(cboKintai(controlNumber).Name, txtKintai(controlNumber))
                    End If
                    If Not Me.txtControlsTable.ContainsKey(txtKintai(controlNumber).Name) Then
                        Me.txtControlsTable.Add(txtKintai(controlNumber).Name, cboKintai(controlNumber))
                    End If
                Next j
            Case "3" '支給
                For j As Integer = Me.koumokuIDLayout To Me.koumokuIDLayout
                    ' Payment control 24 never gets items or a selection. Its text shows
                    ' TOTAL_PAID while koumokuHyojiNameKbn is False, and koumokuDisplayName
                    ' otherwise.
                    If flag AndAlso 24 <> controlNumber Then
                        cboShikyu(controlNumber).Items.Add(Nothing, Me.changeString(koumokuName, koumokuIdFalg), Me.SetComboValue(koumokuID, koyouKbnID))
                    End If
                    If 24 <> controlNumber Then
                        i = Me.GetComboIndex(cboShikyu(controlNumber))
                        If -1 <> i Then
                            cboShikyu(controlNumber).SelectedIndex = i
                            txtShikyu(controlNumber).DBValue = Me.koumokuDisplayName
                        Else
                            cboShikyu(controlNumber).SelectedIndex = 0
                            txtShikyu(controlNumber).DBValue = String.Empty
                        End If
                    Else
                        If Not koumokuHyojiNameKbn Then
                            txtShikyu(controlNumber).DBValue = Me.TOTAL_PAID
                        Else
                            txtShikyu(controlNumber).DBValue = Me.koumokuDisplayName
                        End If

                    End If
                    SetRendoOnly(txtShikyu(controlNumber), Not koumokuHyojiNameKbn)
                    If Not Me.itemtable.ContainsKey(cboShikyu(controlNumber).Name) Then
                        Me.itemtable.Add(cboShikyu(controlNumber).Name, Me.koumokuHyojiNameKbn)
                        Me.cboControlsTable.Add(cboShikyu(controlNumber).Name, txtShikyu(controlNumber))
                    End If
                    If Not Me.txtControlsTable.ContainsKey(txtShikyu(controlNumber).Name) Then
                        Me.txtControlsTable.Add(txtShikyu(controlNumber).Name, cboShikyu(controlNumber))
                    End If
                Next j
            Case "4" '控除

                ' Shifts the control number to the real deduction control: 1–9 stay the same,
                ' 10–20 become 13–23, and 21 and above gain 4. For example, layout 321 gives 25
                ' and layout 332 gives 36.
                If 9 < controlNumber AndAlso controlNumber < 21 Then
                    controlNumber = controlNumber + 3
                ElseIf 20 < controlNumber Then
                    controlNumber = controlNumber + 4
                End If

                For j As Integer = Me.koumokuIDLayout To Me.koumokuIDLayout
                    ' Controls 7, 34, 35 and 36 get no items and no selection. While
                    ' koumokuHyojiNameKbn is False, their text holds a fixed label: DELETE_BY_LAW,
                    ' DELETE_TOTAL, ADJUST or DELETE_TOTAL_ALL, in that order.
                    If flag AndAlso 7 <> controlNumber AndAlso 34 <> controlNumber AndAlso 35 <> controlNumber AndAlso 36 <> controlNumber Then
                        cboKojo(controlNumber).Items.Add(Nothing, Me.changeString(koumokuName, koumokuIdFalg), Me.SetComboValue(koumokuID, koyouKbnID))
                    End If
                    If 7 <> controlNumber AndAlso 34 <> controlNumber AndAlso 35 <> controlNumber AndAlso 36 <> controlNumber Then
                        i = Me.GetComboIndex(cboKojo(controlNumber))
                        If -1 <> i Then
                            cboKojo(controlNumber).SelectedIndex = i
                            txtKojo(controlNumber).DBValue = Me.koumokuDisplayName
                        Else
                            cboKojo(controlNumber).SelectedIndex = 0
                            txtKojo(controlNumber).DBValue = String.Empty
                        End If
                    Else
                        If Not koumokuHyojiNameKbn Then
                            If 7 = controlNumber Then
                                txtKojo(controlNumber).DBValue = Me.DELETE_BY_LAW
                            ElseIf 34 = controlNumber Then
                                txtKojo(controlNumber).DBValue = Me.DELETE_TOTAL
                            ElseIf 35 = controlNumber Then
                                txtKojo(controlNumber).DBValue = Me.ADJUST
                            Else
                                txtKojo(controlNumber).DBValue = Me.DELETE_TOTAL_ALL
                            End If
                        Else
                            txtKojo(controlNumber).DBValue = Me.koumokuDisplayName
                        End If
                    End If

                    SetRendoOnly(txtKojo(controlNumber), Not koumokuHyojiNameKbn)
                    If Not Me.itemtable.ContainsKey(cboKojo(controlNumber).Name) Then
                        Me.itemtable.Add(cboKojo(controlNumber).Name, Me.koumokuHyojiNameKbn)
                        Me.cboControlsTable.Add(cboKojo(controlNumber).Name, txtKojo(controlNumber))
                    End If
                    If Not Me.txtControlsTable.ContainsKey(txtKojo(controlNumber).Name) Then
                        Me.txtControlsTable.Add(txtKojo(controlNumber).Name, cboKojo(controlNumber))
                    End If
                Next j
            ' The control number is used unshifted. InitCombo primes only cboOther 1 and 2.
            Case "5" '控除（その他）
                For j As Integer = Me.koumokuIDLayout To Me.koumokuIDLayout
                    If flag Then
                        cboOther(controlNumber).Items.Add(Nothing, Me.changeString(koumokuName, koumokuIdFalg), Me.SetComboValue(koumokuID, koyouKbnID))
                    End If
                    i = Me.GetComboIndex(cboOther(controlNumber))
                    If -1 <> i Then
                        cboOther(controlNumber).SelectedIndex = i
                        txtOther(controlNumber).DBValue = Me.koumokuDisplayName
                    Else
                        cboOther(controlNumber).SelectedIndex = 0
                        txtOther(controlNumber).DBValue = String.Empty
                    End If
                    SetRendoOnly(txtOther(controlNumber), Not koumokuHyojiNameKbn)
                    If Not Me.itemtable.ContainsKey(cboOther(controlNumber).Name) Then
                        Me.itemtable.Add(cboOther(controlNumber).Name, Me.koumokuHyojiNameKbn)
                        Me.cboControlsTable.Add(cboOther(controlNumber).Name, txtOther(controlNumber))
                    End If
                    If Not Me.txtControlsTable.ContainsKey(txtOther(controlNumber).Name) Then
                        Me.txtControlsTable.Add(txtOther(controlNumber).Name, cboOther(controlNumber))
                    End If
                Next j
        End Select

    End Sub

    ''' <summary>
    ''' Returns the index of the first item whose Description equals SetComboValue of the layout's
    ''' current item ID and kind, or -1 if none does. It also returns -1 for an empty list.
    ''' SetComboData adds items with SetComboValue of each row's ID and kind, so a freshly added
    ''' matching item is found here.
    ''' </summary>
    Private Function GetComboIndex(ByVal combox As JalnorexComboEditor) As Integer
        Dim comboIndex As Integer = -1
        For j As Integer = 0 To combox.Items.Count - 1
            If Me.SetComboValue(Me.koumokuIDLayout, Me.koumokuLayoutKbn).Equals(combox.Items(j).Description) Then
                comboIndex = j
                Exit For
            End If
        Next j

        Return comboIndex
    End Function

End Class
