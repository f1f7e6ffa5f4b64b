' Copies the layout editor's on-screen selections into the layout data rows and supports that
' editor with control setup, reset and display helpers. PageSave walks every M_NkyKyuyoLayoutRow
' and decodes its NKoumokuLayoutID into a group digit and a slot number. It then reads the
' matching combo box and caption box from the 1-based control arrays and writes the item code,
' caption and caption flag back to the row. SetControlsValue must run before PageSave,
' ClearControls or SwitchDisplayByKaniYoshikiKbn, because it fills those arrays and leaves
' deduction slots 10, 11, 12 and 24 empty. The other routines set the parent entry form's function
' keys, toggle editor read-only state, check the reported validation result, keep the
' employment-type selection for restoring, and find and open the statement image PDF.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.uppercontrollers
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.ExcelImportExport
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.NkyKyuyoMasterCommon
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoLayoutData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoLayoutSeigyoData

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

#Region "保存処理"

    ''' <summary>
    ''' Writes control values into the rows in place and does not commit them anywhere; it returns
    ''' True once every row is processed. It returns False, through the Boolean default, when any
    ''' step throws, and rows already updated keep their new values.
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean


        Dim strReturn As String
        Dim intNum As Integer = 0
        Dim strNKoumokuLayoutID As String


        Try

            'レイアウト用データテーブル
            Dim drL As M_NkyKyuyoLayoutRow

            'DataSetの件数で繰り返す
            For i As Integer = 0 To Me.NkyKyuyoLayoutRow.Length - 1
                drL = NkyKyuyoLayoutRow(i)

                ' The first character of NKoumokuLayoutID picks the group and the next two give
                ' the slot, so "224" gives group "2" and slot 24. An ID shorter than three
                ' characters makes Substring throw, which ends the save through the Catch.
                strNKoumokuLayoutID = NStr(drL.NKoumokuLayoutID).Substring(0, 1)
                intNum = NInt(NStr(drL.NKoumokuLayoutID).Substring(1, 2))

                Select Case strNKoumokuLayoutID

                    Case "1"    '勤怠
                        ' An empty combo text means no item is placed in this slot, and the Else
                        ' branch clears the row.
                        If String.Empty.Equals(cboKintai(intNum).Text) = False Then
                            strReturn = GetComboCode(cboKintai(intNum), cboKintai(intNum).Text)

                            ' The code returned for the chosen item is split so that its first
                            ' character becomes NKoumokuKbn and the rest becomes NKoumokuID, so
                            ' for a code "K0012" Kbn is "K" and ID is "0012".
                            drL.NKoumokuKbn = strReturn.Substring(0, 1)
                            drL.NKoumokuID = strReturn.Substring(1)

                            ' A caption that is blank after trimming trailing spaces is stored as
                            ' DBNull rather than as an empty string.
                            If String.Empty.Equals(NStr(txtKintai(intNum).Text).TrimEnd()) = True Then
                                drL.NKoumokuDisplayName = DBNull.Value
                            Else
                                drL.NKoumokuDisplayName = NStr(txtKintai(intNum).Text).TrimEnd()
                            End If
                            ' The caption flag is looked up in itemtable by the combo's control
                            ' name and converted with NBool, so the combo's Name must be a key
                            ' that itemtable holds.
                            drL.NKoumokuHyojiNameKbn = NBool(itemtable(cboKintai(intNum).Name))
                        Else
                            ' With no item chosen, all four fields are reset so that a slot
                            ' emptied on screen is also emptied in the row.
                            drL.NKoumokuKbn = DBNull.Value
                            drL.NKoumokuID = DBNull.Value
                            drL.NKoumokuDisplayName = DBNull.Value
                            drL.NKoumokuHyojiNameKbn = 0
                        End If

                    Case "2"    '支給

                        ' Layout 224 is a fixed item: only its caption and caption flag are saved,
                        ' from GetControlsMode on the combo and the caption box, while NKoumokuKbn
                        ' and NKoumokuID stay as loaded.
                        Select Case NInt(drL.NKoumokuLayoutID)
                            Case 224
                                '前月の繰り越しの表示項目名
                                If GetControlsMode(cboShikyu(intNum)) = True Then
                                    drL.NKoumokuHyojiNameKbn = 1
                                Else
                                    drL.NKoumokuHyojiNameKbn = 0
                                End If
                                If String.Empty.Equals(NStr(txtShikyu(intNum).Text).TrimEnd()) = False Then
                                    drL.NKoumokuDisplayName = NStr(txtShikyu(intNum).Text).TrimEnd()
                                Else
                                    drL.NKoumokuDisplayName = DBNull.Value
                                End If
                            Case Else


                                ' The other payment slots follow the same rules as the attendance
                                ' group: combo code split into Kbn and ID, blank caption stored as
                                ' DBNull, and an empty combo clears the row.
                                If String.Empty.Equals(cboShikyu(intNum).Text) = False Then
                                    strReturn = GetComboCode(cboShikyu(intNum), cboShikyu(intNum).Text)

                                    drL.NKoumokuKbn = strReturn.Substring(0, 1)
                                    drL.NKoumokuID = strReturn.Substring(1)

                                    If String.Empty.Equals(NStr(txtShikyu(intNum).Text).TrimEnd()) = True Then
                                        drL.NKoumokuDisplayName = DBNull.Value
                                    Else
                                        drL.NKoumokuDisplayName = NStr(txtShikyu(intNum).Text).TrimEnd()
                                    End If
                                    drL.NKoumokuHyojiNameKbn = NBool(itemtable(cboShikyu(intNum).Name))
                                Else
                                    drL.NKoumokuKbn = DBNull.Value
                                    drL.NKoumokuID = DBNull.Value
                                    drL.NKoumokuDisplayName = DBNull.Value
                                    drL.NKoumokuHyojiNameKbn = 0
                                End If
                        End Select

                    Case "3"    '控除


                        ' Deduction layout slots are shifted past the control-array positions that
                        ' SetControlsValue leaves empty. Slots 1–9 map unchanged, 10–20 map to
                        ' 13–23 (310 becomes 13), and 21 and above map to 25 and up (321 becomes
                        ' 25, 332 becomes 36).
                        If intNum > 9 AndAlso intNum < 21 Then
                            intNum = intNum + 3
                        ElseIf intNum > 20 Then
                            intNum = intNum + 4
                        End If

                        '正規職員の雇用保険料、所得税、住民税、特別徴収をループの対象外とする
                        If intNum <= 36 Then
                            ' After the shift, only rows whose array index is at most 36 are
                            ' written; 333 becomes index 37, so that row is left untouched.
                            Select Case NInt(drL.NKoumokuLayoutID)
                                ' Layout 307 (index 7) is handled like 224: only its caption and
                                ' caption flag are saved, from GetControlsMode and the caption
                                ' box.
                                Case 307, 334, 335, 336

                                    '支払額の表示項目名
                                    If GetControlsMode(cboKojo(intNum)) = True Then
                                        drL.NKoumokuHyojiNameKbn = 1
                                    Else
                                        drL.NKoumokuHyojiNameKbn = 0
                                    End If

                                    If String.Empty.Equals(NStr(txtKojo(intNum).Text).TrimEnd()) = False Then
                                        drL.NKoumokuDisplayName = NStr(txtKojo(intNum).Text).TrimEnd()
                                    Else
                                        drL.NKoumokuDisplayName = DBNull.Value
                                    End If

                                Case Else

                                    If String.Empty.Equals(cboKojo(intNum).Text) = False Then
                                        strReturn = GetComboCode(cboKojo(intNum), cboKojo(intNum).Text)

                                        drL.NKoumokuKbn = strReturn.Substring(0, 1)
                                        drL.NKoumokuID = strReturn.Substring(1)

                                        If String.Empty.Equals(NStr(txtKojo(intNum).Text).TrimEnd()) = True Then
                                            drL.NKoumokuDisplayName = DBNull.Value
                                        Else
                                            drL.NKoumokuDisplayName = NStr(txtKojo(intNum).Text).TrimEnd()
                                        End If
                                        drL.NKoumokuHyojiNameKbn = NBool(itemtable(cboKojo(intNum).Name))
                                    Else
                                        drL.NKoumokuKbn = DBNull.Value
                                        drL.NKoumokuID = DBNull.Value
                                        drL.NKoumokuDisplayName = DBNull.Value
                                        drL.NKoumokuHyojiNameKbn = 0
                                    End If
                            End Select
                        End If
                    Case "4"    'その他

                        ' The "other" group has only slots 1 and 2 in its arrays, so an ID such as
                        ' "403" would index past what SetControlsValue fills.
                        If String.Empty.Equals(cboOther(intNum).Text) = False Then
                            strReturn = GetComboCode(cboOther(intNum), cboOther(intNum).Text)

                            drL.NKoumokuKbn = strReturn.Substring(0, 1)
                            drL.NKoumokuID = strReturn.Substring(1)

                            If String.Empty.Equals(NStr(txtOther(intNum).Text).TrimEnd()) = True Then
                                drL.NKoumokuDisplayName = DBNull.Value
                            Else
                                drL.NKoumokuDisplayName = NStr(txtOther(intNum).Text).TrimEnd()
                            End If
                            drL.NKoumokuHyojiNameKbn = NBool(itemtable(cboOther(intNum).Name))
                        Else
                            drL.NKoumokuKbn = DBNull.Value
                            drL.NKoumokuID = DBNull.Value
                            drL.NKoumokuDisplayName = DBNull.Value
                            drL.NKoumokuHyojiNameKbn = 0
                        End If
                End Select

                drL = Nothing

            Next

            ' Reached only when every row has been written without an exception.
            Return True


        Catch ex As Exception
            ' After the message the function ends without a Return, so VB yields False and the
            ' caller sees the save as failed.
            ShowExceptionMessage(ex)
        End Try


    End Function
#End Region

#Region "UIコントロールの位置をテーブルにセットする"
    ''' <summary>
    ''' Binds each designer control to a 1-based slot in its group's array, so other routines can
    ''' loop by slot number; slot 0 of each array stays unused.
    ''' </summary>
    Private Sub SetControlsValue()

        '勤怠ヘッダー格納
        cboKintai(1) = cboKintai01
        cboKintai(2) = cboKintai02
        cboKintai(3) = cboKintai03
        cboKintai(4) = cboKintai04
        cboKintai(5) = cboKintai05
        cboKintai(6) = cboKintai06
        cboKintai(7) = cboKintai07
        cboKintai(8) = cboKintai08
        cboKintai(9) = cboKintai09
        cboKintai(10) = cboKintai10
        cboKintai(11) = cboKintai11
        cboKintai(12) = cboKintai12
        cboKintai(13) = cboKintai13
        cboKintai(14) = cboKintai14
        cboKintai(15) = cboKintai15
        cboKintai(16) = cboKintai16
        cboKintai(17) = cboKintai17
        cboKintai(18) = cboKintai18
        cboKintai(19) = cboKintai19
        cboKintai(20) = cboKintai20
        cboKintai(21) = cboKintai21
        cboKintai(22) = cboKintai22
        cboKintai(23) = cboKintai23
        cboKintai(24) = cboKintai24
        cboKintai(25) = cboKintai25
        cboKintai(26) = cboKintai26
        cboKintai(27) = cboKintai27
        cboKintai(28) = cboKintai28
        cboKintai(29) = cboKintai29
        cboKintai(30) = cboKintai30
        cboKintai(31) = cboKintai31
        cboKintai(32) = cboKintai32
        cboKintai(33) = cboKintai33
        cboKintai(34) = cboKintai34
        cboKintai(35) = cboKintai35
        cboKintai(36) = cboKintai36

        txtKintai(1) = txtKintai01
        txtKintai(2) = txtKintai02
        txtKintai(3) = txtKintai03
        txtKintai(4) = txtKintai04
        txtKintai(5) = txtKintai05
        txtKintai(6) = txtKintai06
        txtKintai(7) = txtKintai07
        txtKintai(8) = txtKintai08
        txtKintai(9) = txtKintai09
        txtKintai(10) = txtKintai10
        txtKintai(11) = txtKintai11
        txtKintai(12) = txtKintai12
        txtKintai(13) = txtKintai13
        txtKintai(14) = txtKintai14
        txtKintai(15) = txtKintai15
        txtKintai(16) = txtKintai16
        txtKintai(17) = txtKintai17
        txtKintai(18) = txtKintai18
        txtKintai(19) = txtKintai19
        txtKintai(20) = txtKintai20
        txtKintai(21) = txtKintai21
        txtKintai(22) = txtKintai22
        txtKintai(23) = txtKintai23
        txtKintai(24) = txtKintai24
        txtKintai(25) = txtKintai25
        txtKintai(26) = txtKintai26
        txtKintai(27) = txtKintai27
        txtKintai(28) = txtKintai28
        txtKintai(29) = txtKintai29
        txtKintai(30) = txtKintai30
        txtKintai(31) = txtKintai31
        txtKintai(32) = txtKintai32
        txtKintai(33) = txtKintai33
        txtKintai(34) = txtKintai34
        txtKintai(35) = txtKintai35
        txtKintai(36) = txtKintai36

        '支給ヘッダー格納

        cboShikyu(1) = cboShikyu01
        cboShikyu(2) = cboShikyu02
        cboShikyu(3) = cboShikyu03
        cboShikyu(4) = cboShikyu04
        cboShikyu(5) = cboShikyu05
        cboShikyu(6) = cboShikyu06
        cboShikyu(7) = cboShikyu07
        cboShikyu(8) = cboShikyu08
        cboShikyu(9) = cboShikyu09
        cboShikyu(10) = cboShikyu10
        cboShikyu(11) = cboShikyu11
        cboShikyu(12) = cboShikyu12
        cboShikyu(13) = cboShikyu13
        cboShikyu(14) = cboShikyu14
        cboShikyu(15) = cboShikyu15
        cboShikyu(16) = cboShikyu16
        cboShikyu(17) = cboShikyu17
        cboShikyu(18) = cboShikyu18
        cboShikyu(19) = cboShikyu19
        cboShikyu(20) = cboShikyu20
        cboShikyu(21) = cboShikyu21
        cboShikyu(22) = cboShikyu22
        cboShikyu(23) = cboShikyu23
        cboShikyu(24) = cboShikyu24

        txtShikyu(1) = txtShikyu01
        txtShikyu(2) = txtShikyu02
        txtShikyu(3) = txtShikyu03
        txtShikyu(4) = txtShikyu04
        txtShikyu(5) = txtShikyu05
        txtShikyu(6) = txtShikyu06
        txtShikyu(7) = txtShikyu07
        txtShikyu(8) = txtShikyu08
        txtShikyu(9) = txtShikyu09
        txtShikyu(10) = txtShikyu10
        txtShikyu(11) = txtShikyu11
        txtShikyu(12) = txtShikyu12
        txtShikyu(13) = txtShikyu13
        txtShikyu(14) = txtShikyu14
        txtShikyu(15) = txtShikyu15
        txtShikyu(16) = txtShikyu16
        txtShikyu(17) = txtShikyu17
        txtShikyu(18) = txtShikyu18
        txtShikyu(19) = txtShikyu19
        txtShikyu(20) = txtShikyu20
        txtShikyu(21) = txtShikyu21
        txtShikyu(22) = txtShikyu22
        txtShikyu(23) = txtShikyu23
        txtShikyu(24) = txtShikyu24


        '控除ヘッダー格納

        cboKojo(1) = cboKojo01
        cboKojo(2) = cboKojo02
        cboKojo(3) = cboKojo03
        cboKojo(4) = cboKojo04
        cboKojo(5) = cboKojo05
        cboKojo(6) = cboKojo06
        cboKojo(7) = cboKojo07
        cboKojo(8) = cboKojo08
        cboKojo(9) = cboKojo09

        ' Deduction slots 10, 11 and 12 are left unassigned, matching the +3 shift in PageSave and
        ' the skip list in ClearControls.
        cboKojo(13) = cboKojo13
        cboKojo(14) = cboKojo14
        cboKojo(15) = cboKojo15
        cboKojo(16) = cboKojo16
        cboKojo(17) = cboKojo17
        cboKojo(18) = cboKojo18
        cboKojo(19) = cboKojo19
        cboKojo(20) = cboKojo20
        cboKojo(21) = cboKojo21
        cboKojo(22) = cboKojo22
        cboKojo(23) = cboKojo23

        ' Slot 24 is also left unassigned, matching the +4 shift that PageSave applies to layout
        ' slots 21 and above.
        cboKojo(25) = cboKojo25
        cboKojo(26) = cboKojo26
        cboKojo(27) = cboKojo27
        cboKojo(28) = cboKojo28
        cboKojo(29) = cboKojo29
        cboKojo(30) = cboKojo30
        cboKojo(31) = cboKojo31
        cboKojo(32) = cboKojo32
        cboKojo(33) = cboKojo33
        cboKojo(34) = cboKojo34
        cboKojo(35) = cboKojo35
        cboKojo(36) = cboKojo36

        txtKojo(1) = txtKojo01
        txtKojo(2) = txtKojo02
        txtKojo(3) = txtKojo03
        txtKojo(4) = txtKojo04
        txtKojo(5) = txtKojo05
        txtKojo(6) = txtKojo06
        txtKojo(7) = txtKojo07
        txtKojo(8) = txtKojo08
        txtKojo(9) = txtKojo09

        txtKojo(13) = txtKojo13
        txtKojo(14) = txtKojo14
        txtKojo(15) = txtKojo15
        txtKojo(16) = txtKojo16
        txtKojo(17) = txtKojo17
        txtKojo(18) = txtKojo18
        txtKojo(19) = txtKojo19
        txtKojo(20) = txtKojo20
        txtKojo(21) = txtKojo21
        txtKojo(22) = txtKojo22
        txtKojo(23) = txtKojo23

        txtKojo(25) = txtKojo25
        txtKojo(26) = txtKojo26
        txtKojo(27) = txtKojo27
        txtKojo(28) = txtKojo28
        txtKojo(29) = txtKojo29
        txtKojo(30) = txtKojo30
        txtKojo(31) = txtKojo31
        txtKojo(32) = txtKojo32
        txtKojo(33) = txtKojo33
        txtKojo(34) = txtKojo34
        txtKojo(35) = txtKojo35
        txtKojo(36) = txtKojo36

        'その他ヘッダー格納

        cboOther(1) = cboOther01
        ' The "other" group has two slots, and ClearControls clears exactly these two.
        cboOther(2) = cboOther02

        txtOther(1) = txtOther01
        txtOther(2) = txtOther02

    End Sub
#End Region

#Region "連動可能フラグを設定"

    ''' <summary>
    ''' Switches a result editor between a read-only, non-overwrite state and an editable, overwrite
    ''' state, each with its own background colour.
    ''' </summary>
    Private Sub SetRendoOnly(ByVal obj As Control, ByVal isRendoOnly As Boolean)

        ' setRendoOnlyFlg is True only while the editor's properties below are being changed, and
        ' is reset once they are done.
        setRendoOnlyFlg = True

        ' obj must be a JalnorexResultTextEditor. Any other control throws here, and with no
        ' handler setRendoOnlyFlg is then left True.
        With CType(obj, JalnorexResultTextEditor)

            ' True gives ReadOnly with IsOverWrite off and background (216,228,248); False gives
            ' an editable editor with IsOverWrite on and background (216,228,187).
            If isRendoOnly = True Then
                .ReadOnly = True
                .IsOverWrite = False
                '背景色設定(連動可のみの背景色)
                .BackColor = Color.FromArgb(216, 228, 248)
            Else
                .ReadOnly = False
                .IsOverWrite = True
                '背景色設定(入力可)
                .BackColor = Color.FromArgb(216, 228, 187)
            End If

        End With

        setRendoOnlyFlg = False

    End Sub

#End Region

#Region "HideGrayモード時のみファンクションキー制御"

    ''' <summary>
    ''' Labels and enables the parent entry form's function keys; flg decides F5 only. F6–F8 are
    ''' always labelled and enabled, and F9 and Shift+F6 depend on pdfExists and the user type.
    ''' </summary>
    Private Sub SetFunctionKey(ByVal flg As Boolean)

        Try
            Dim parentForm As frmNkyKyuyoInfoEntry

            ' Throws InvalidCastException if the hosting form is not frmNkyKyuyoInfoEntry; the
            ' Catch then shows the error and leaves the keys set so far.
            parentForm = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            '上書モード
            If flg Then
                parentForm.UclBaseFunctionControl.F5KeyText = "上書切替"
                parentForm.UclBaseFunctionControl.F5Enabled = True
            Else
                parentForm.UclBaseFunctionControl.F5KeyText = String.Empty
                parentForm.UclBaseFunctionControl.F5Enabled = False
            End If

            '勤怠クリア
            parentForm.UclBaseFunctionControl.F6KeyText = "勤怠ｸﾘｱ"
            parentForm.UclBaseFunctionControl.F6Enabled = True
            '支給クリア
            parentForm.UclBaseFunctionControl.F7KeyText = "支給ｸﾘｱ"
            parentForm.UclBaseFunctionControl.F7Enabled = True

            '控除クリア
            parentForm.UclBaseFunctionControl.F8KeyText = "控除ｸﾘｱ"
            parentForm.UclBaseFunctionControl.F8Enabled = True

            'PDF有の時
            If pdfExists Then
                ' F9 is only turned on here; when pdfExists is False it keeps the state set
                ' elsewhere, such as the cleared state from ClearControls or SetKaniShosaiImage.
                parentForm.UclBaseFunctionControl.F9KeyText = "イメージ" & vbCrLf & "PDF表示"
                parentForm.UclBaseFunctionControl.F9Enabled = True
            End If

            '顧問先ユーザ以外の時
            If DirectCast(UserContext, UserContextData).User.IsKomonsakiUser = False Then
                ' Shift+F6 is offered only when the current user is not a IsKomonsakiUser user.
                parentForm.UclBaseFunctionControl.SF6KeyText = "様式区分" & vbCrLf & "初期設定"
                parentForm.UclBaseFunctionControl.SF6Enabled = True
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "画面クリア"
    ''' <summary>
    ''' Returns the page to a blank state by disabling and unlabelling F5–F9 and Shift+F6, then
    ''' emptying every combo's item list and every caption box in the control arrays, plus the
    ''' employment-type combo.
    ''' </summary>
    Private Sub ClearControls()

        Dim intNum As Integer

        Try

            Dim parentForm As frmNkyKyuyoInfoEntry
            parentForm = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            parentForm.UclBaseFunctionControl.F5KeyText = String.Empty
            parentForm.UclBaseFunctionControl.F5Enabled = False
            parentForm.UclBaseFunctionControl.F6KeyText = String.Empty
            parentForm.UclBaseFunctionControl.F6Enabled = False
            parentForm.UclBaseFunctionControl.F7KeyText = String.Empty
            parentForm.UclBaseFunctionControl.F7Enabled = False
            parentForm.UclBaseFunctionControl.F8KeyText = String.Empty
            parentForm.UclBaseFunctionControl.F8Enabled = False
            parentForm.UclBaseFunctionControl.F9KeyText = String.Empty
            parentForm.UclBaseFunctionControl.F9Enabled = False

            parentForm.UclBaseFunctionControl.SF6KeyText = String.Empty
            parentForm.UclBaseFunctionControl.SF6Enabled = False

            '勤怠項目
            For intNum = 1 To 36
                ' Items.Clear removes the choice list itself, not just the selection, so the
                ' combos must be refilled before they can be used again.
                cboKintai(intNum).Items.Clear()
                txtKintai(intNum).Clear()
            Next intNum

            '支給項目
            For intNum = 1 To 24
                cboShikyu(intNum).Items.Clear()
                txtShikyu(intNum).Clear()
            Next intNum

            '控除項目
            For intNum = 1 To 36

                Select Case intNum

                    ' These slots hold no control (see SetControlsValue), so touching them would
                    ' raise a NullReferenceException.
                    Case 10, 11, 12, 24

                    Case Else
                        cboKojo(intNum).Items.Clear()
                        txtKojo(intNum).Clear()

                End Select

            Next intNum

            'その他項目
            txtOther(1).Clear()
            txtOther(2).Clear()
            cboOther(1).Items.Clear()
            cboOther(2).Items.Clear()

            '雇用区分
            cboKoyouKbn.Items.Clear()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "連動可の結果を取得"
    ''' <summary>
    ''' Shows the message built by ValidatedItemOfForm when it is non-empty; returns True if the
    ''' user confirmed it with OK and False if there was no message.
    ''' </summary>
    Private Function GetResults() As Boolean

        Dim parent As frmNkyKyuyoInfoEntry
        parent = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

        '連動可フラグが立ったものがある場合
        If String.Empty.Equals(ValidatedItemOfForm()) = False Then

            ' ValidatedItemOfForm is called a second time to get the message text, so it is
            ' evaluated twice per check.
            If UIUtil.ShowMessage(DirectCast(parent.UserContext, UserContextData), ValidatedItemOfForm(), "", "", "", "", "", "") = DialogResult.OK Then
                ' On OK the page keeps focus on the first attendance caption and, if the
                ' employment type was changed, restores the earlier selection saved by
                ' SetBeforeKoyouKbnID.
                errorFlag = True

                '雇用区分が変更されている場合
                If changeFlag Then
                    ' selectIndex comes from SetBeforeKoyouKbnID, which must have run before the
                    ' employment-type change for this restore to pick the old item.
                    cboKoyouKbn.SelectedIndex = selectIndex
                End If
                txtKintai01.Focus()
                Return errorFlag
            End If
        Else
            errorFlag = False
        End If
        ' When the dialog returns something other than OK, errorFlag is not reassigned and keeps
        ' the value from the previous call.
        Return errorFlag

    End Function
#End Region

#Region "雇用区分の選択前IDの保持"
    ''' <summary>
    ''' Records the current employment-type selection, both the integer form of the item's
    ''' Description and its index, so GetResults can restore it later; an item must be selected when
    ''' this runs.
    ''' </summary>
    Private Sub SetBeforeKoyouKbnID()

        layoutKoyouKbnID = NInt(cboKoyouKbn.Items(cboKoyouKbn.SelectedIndex).Description)
        selectIndex = NInt(cboKoyouKbn.SelectedIndex)

    End Sub
#End Region

#Region "簡易レイアウト時は支給・控除項目を非表示"
    ''' <summary>
    ''' 簡易レイアウト時は支給・控除項目を非表示
    ''' </summary>
    ''' <param name="isKani">簡易詳細区分</param>
    Private Sub SwitchDisplayByKaniYoshikiKbn(ByVal isKani As Boolean)

        ' The True and False branches must cover the same slot ranges, or controls disabled in the
        ' simple layout would stay disabled after switching back.
        If isKani Then

            For i As Integer = 11 To 36
                txtKintai(i).Enabled = False
                cboKintai(i).Enabled = False
            Next

            For i As Integer = 11 To 12
                txtShikyu(i).Enabled = False
                cboShikyu(i).Enabled = False
            Next

            For i As Integer = 22 To 23
                txtShikyu(i).Enabled = False
                cboShikyu(i).Enabled = False
            Next

            ' Deduction indexes 20–23 correspond to layout IDs 317–320 and 25–33 to 321–329,
            ' through the shift in PageSave.
            For i As Integer = 20 To 23
                txtKojo(i).Enabled = False
                cboKojo(i).Enabled = False
            Next

            For i As Integer = 25 To 33
                txtKojo(i).Enabled = False
                cboKojo(i).Enabled = False
            Next

            ' The seven Kani panels and the label are shown only in the simple layout; the False
            ' branch hides the same set.
            pnlKani1.Visible = True
            pnlKani2.Visible = True
            pnlKani3.Visible = True
            pnlKani4.Visible = True
            pnlKani5.Visible = True
            pnlKani6.Visible = True
            pnlKani7.Visible = True
            lblKaniYoshikiKbn.Visible = True

        Else

            lblKaniYoshikiKbn.Visible = False
            pnlKani1.Visible = False
            pnlKani2.Visible = False
            pnlKani3.Visible = False
            pnlKani4.Visible = False
            pnlKani5.Visible = False
            pnlKani6.Visible = False
            pnlKani7.Visible = False

            For i As Integer = 11 To 36
                txtKintai(i).Enabled = True
                cboKintai(i).Enabled = True
            Next

            For i As Integer = 11 To 12
                txtShikyu(i).Enabled = True
                cboShikyu(i).Enabled = True
            Next

            For i As Integer = 22 To 23
                txtShikyu(i).Enabled = True
                cboShikyu(i).Enabled = True
            Next

            For i As Integer = 20 To 23
                txtKojo(i).Enabled = True
                cboKojo(i).Enabled = True
            Next

            For i As Integer = 25 To 33
                txtKojo(i).Enabled = True
                cboKojo(i).Enabled = True
            Next

        End If
    End Sub
#End Region

#Region "簡易詳細画像ファイル名格納"
    ''' <summary>
    ''' 簡易詳細画像ファイル名格納
    ''' </summary>
    Private Sub SetKaniShosaiImage()

        ' Builds the image PDF path from the CRF folder for the current subsystem and version; the
        ' file name is fixed.
        m_PdfPath = PathInfo.GetCrfFilePath(False, DirectCast(UserContext, UserContextData).SubSystemID, DirectCast(UserContext, UserContextData).SubSystemVersion, True) + "KyuyoMeisaiImage.pdf"

        '当画面を開いた瞬間、イメージPDFをダウンロードする
        If AccessController.Instance.isCloud() Then
            ' In cloud mode, m_PdfPath is replaced with the path that FileDownload returns, but
            ' only when the cloud copy exists; otherwise the original path is kept and checked
            ' below.
            Dim cldU As New CloudUtil
            If cldU.CloudFileExists(m_PdfPath) Then
                m_PdfPath = cldU.FileDownload(m_PdfPath)
            End If
        End If

        ' Only sets pdfExists to False and disables F9 and the image button; when the file is
        ' found, the flag and controls keep their current state.
        If System.IO.File.Exists(m_PdfPath) = False Then
            pdfExists = False
            Dim parentForm As frmNkyKyuyoInfoEntry
            parentForm = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            parentForm.UclBaseFunctionControl.F9KeyText = String.Empty
            parentForm.UclBaseFunctionControl.F9Enabled = False

            btnImageHyoji.Cursor = Cursors.Arrow
            btnImageHyoji.Enabled = False
        End If

    End Sub
#End Region

#Region "給与明細イメージ表示ボタン"

    ''' <summary>
    ''' Opens the image PDF found by SetKaniShosaiImage with the program Windows associates with the
    ''' file; nothing happens if the file is no longer there.
    ''' </summary>
    Private Sub DisplayKyuyoMeisaiImage()

        Try
            If System.IO.File.Exists(m_PdfPath) Then
                ' Process.Start with a document path opens it through the shell, so a missing PDF
                ' viewer shows up as an exception.
                System.Diagnostics.Process.Start(m_PdfPath)
            End If
        Catch ex As Exception
            ' Any failure to open the file is reported as a warning that includes the exception;
            ' it is not rethrown.
            UIUtil.ShowWarningMessage("イメージPDFを開くことができませんでした。" + vbCrLf + _
                                      "Adobe Readerがセットアップされているか確認してください。", ex, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, False)
        End Try

    End Sub

#End Region

End Class
