' Helpers for a form partial class that builds item label strings, stops the same item code from
' being picked twice within one combo group, and checks which item codes may be combined. A change
' to a combo goes to CompareValue, which uses GetComboCode to look for another combo in the same
' group (cboKintai, cboShikyu, cboKojo or cboOther) showing the same code. It then hands a type of
' 0, 1 or 3 to SetComboAndTextVaule, which resets combos, fills or clears the paired text editors
' through SplitString, and rewrites the per-combo Boolean flags in itemtable. Those itemtable
' flags are the state shared with GetControlsMode and CompareValue, and cboControlsTable supplies
' the text editor that belongs to a combo name. ValidatedItemOfForm reads every filled cboKintai
' combo and returns an error key for a combination it rejects, or an empty string.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.Extension
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

#Region "定数"

    '勤怠レイアウト調整項目

    '項目区分


#End Region


#Region "変数"


#End Region

    'テンプレート機能追加　----START----'


    'テンプレート機能追加　----END----'

#Region "Utility"

    ''' <summary>
    ''' 項目表示順序文字列を設定する
    ''' </summary>
    ''' <param name="param"></param>
    ''' <param name="flag"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function changeString(ByVal param As String, ByVal flag As String) As String
        'テンプレート機能追加　----START----'

        Dim PrmJun As String = NStr(hyojiJunjo)

        ' A one-character order value is left-padded to two digits, e.g. "5" becomes "05". Values
        ' of any other length are used unchanged.
        If PrmJun.Length = 1 Then
            PrmJun = "0" & PrmJun
        End If
        ' Each flag picks a fixed prefix, and a single space always separates the prefix from
        ' param. Flags 2, 4, 7, 11 and any unlisted flag also insert the padded order number.
        ' Flags 8, 9 and 10 give the same result.
        Dim strName = ""

        If "1".Equals(flag) Then
            strName = "勤怠 " & param
        ElseIf ("2").Equals(flag) Then
            ' Example: with hyojiJunjo giving "5", flag "2" and param "X", the result is "勤怠05 X".
            ' With flag "1" it would be "勤怠 X".
            strName = "勤怠" & PrmJun & " " & param
        ElseIf ("3").Equals(flag) Then
            strName = "単価 " & param
        ElseIf ("4").Equals(flag) Then
            strName = "単価" & PrmJun & " " & param
        ElseIf ("5").Equals(flag) Then
            strName = "支給 " & param
        ElseIf ("6").Equals(flag) Then
            strName = "有休 " & param
        ElseIf ("7").Equals(flag) Then
            strName = "支給" & PrmJun & " " & param
        ElseIf ("8").Equals(flag) Then
            strName = "控除 " & param
        ElseIf ("9").Equals(flag) Then
            strName = "控除 " & param
        ElseIf ("10").Equals(flag) Then
            strName = "控除 " & param
        ElseIf ("11").Equals(flag) Then
            strName = "控除" & PrmJun & " " & param
        ElseIf ("12").Equals(flag) Then
            strName = "調整 " & param
        Else
            ' Any flag outside "1" to "12", including Nothing or an empty string, falls through to
            ' the ADJUST prefix plus the order number.
            strName = ADJUST & PrmJun & " " & param
        End If
        Return strName
    End Function

    ''' <summary>
    ''' コンボボックスに表示するデフォルト値と、隠し内容項目を連結した
    ''' 文字列を返す
    ''' </summary>
    ''' <param name="koumokuID"></param>
    ''' <param name="koyouKbnID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetComboValue(ByVal koumokuID As Integer, ByVal koyouKbnID As String) As String
        ' Joins the two values with no separator, so koyouKbnID "6" and koumokuID 12 give "612".
        ' ValidatedItemOfForm splits a code at its first character, which lines up with this
        ' layout only when koyouKbnID is one character long.
        SetComboValue = koyouKbnID & NStr(koumokuID)
    End Function

    ''' <summary>
    ''' CheckBox がTrueの場合、選択したアイテムが以前にセットしていると、他のアイテムが
    ''' 調整項目としてセットする設計
    ''' </summary>
    ''' <param name="obj"></param>
    ''' <returns>CheckBoxのON、OFF</returns>
    ''' <remarks></remarks>
    Private Function GetControlsMode(ByVal obj As System.Windows.Forms.Control) As Boolean
        ' A Nothing control gives False without touching itemtable. Otherwise the result is that
        ' control's itemtable flag, looked up by control name.
        GetControlsMode = False
        If obj IsNot Nothing Then
            GetControlsMode = NBool(itemtable(obj.Name))
        End If
    End Function

    ''' <summary>
    ''' 新規のコントロールと対象のコントロールの値が一緒、且つCheckBoxがTrueの場合、
    ''' 他のコントロールの値を取消しする。
    ''' </summary>
    ''' <param name="comboParm"></param>
    ''' <param name="mode">CheckBox</param>
    ''' <remarks></remarks>
    Private Sub CompareValue(ByVal comboParm As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor, ByVal mode As Boolean)

        'テンプレート機能追加　----START----'

        Dim lngComboLoop = 0
        ' When no other combo carries the same code, txtCombo stays as comboParm and lngComboLoop
        ' stays 0. SetComboAndTextVaule then only refreshes comboParm's own text.
        Dim txtCombo = comboParm
        ' The three characters starting at index 3 of the name pick the combo group. Names shorter
        ' than six characters make Substring throw. SetComboAndTextVaule slices the name the same
        ' way.
        Dim controlName = comboParm.Name.Substring(3, 3)
        ' An empty selection skips the duplicate search, so the call at the end still runs with
        ' type 0 and the mode passed in.
        If Not String.Empty.Equals(comboParm.Text) Then
            '勤怠
            If STR_KIN.Equals(controlName) Then
                ' Only cboKintai indexes 1 to 36 are scanned. The first duplicate found ends the
                ' search (Exit For).
                For loopKin As Integer = 1 To 36
                    '処理対象と一致する、且つ処理対象が空ではない、且つコードが一致する場合
                    If Not comboParm.Name.Equals(cboKintai(loopKin).Name) AndAlso
                       Not String.Empty.Equals(cboKintai(loopKin).Text) AndAlso
                       GetComboCode(comboParm, comboParm.Text).Equals(GetComboCode(cboKintai(loopKin), cboKintai(loopKin).Text)) Then
                        'モードを取得
                        mode = NBool(itemtable(cboKintai(loopKin).Name))
                        '一致した場合に前後でコントロール名が入れ替わるため
                        If mode Then
                            '勤怠調整項目が使用されている場合
                            lngComboLoop = 3
                        Else
                            ' Type 1 clears or refills the duplicate combo. Type 3 also moves its
                            ' text into comboParm's own editor (see SetComboAndTextVaule).
                            lngComboLoop = 1
                        End If
                        txtCombo = cboKintai(loopKin)
                        Exit For
                    End If
                Next
            ElseIf STR_SHI.Equals(controlName) Then
                '支給
                For loopShi As Integer = 1 To 24
                    ' Index 24 is never compared. This loop has no Exit For, so when several
                    ' cboShikyu combos share the code, the last one wins.
                    If loopShi <> 24 Then
                        '処理対象と一致する、且つ処理対象が空ではない、且つコードが一致する場合
                        If Not comboParm.Name.Equals(cboShikyu(loopShi).Name) AndAlso
                            Not String.Empty.Equals(cboShikyu(loopShi).Text) AndAlso
                            GetComboCode(comboParm, comboParm.Text).Equals(GetComboCode(cboShikyu(loopShi), cboShikyu(loopShi).Text)) Then
                            mode = NBool(itemtable(cboShikyu(loopShi).Name))
                            If mode Then
                                '支給調整項目が使用されている場合
                                lngComboLoop = 3
                            Else
                                lngComboLoop = 1
                            End If
                            txtCombo = cboShikyu(loopShi)
                        End If
                    End If
                Next

            ElseIf STR_KOJ.Equals(controlName) Then
                '控除
                For loopKoj As Integer = 1 To 36
                    '控除項目の行制限

                    Select Case loopKoj
                        ' These cboKojo indexes are skipped. SetComboAndTextVaule skips the same
                        ' list, and the two lists must stay the same or a matched name would not
                        ' be found there. Without Exit For, the last match wins.
                        Case 7, 10 To 12, 24, 34 To 36
                        Case Else
                            '処理対象と一致する、且つ処理対象が空ではない、且つコードが一致する場合
                            If Not comboParm.Name.Equals(cboKojo(loopKoj).Name) AndAlso
                                Not String.Empty.Equals(cboKojo(loopKoj).Text) AndAlso
                                 GetComboCode(comboParm, comboParm.Text).Equals(GetComboCode(cboKojo(loopKoj), cboKojo(loopKoj).Text)) Then
                                mode = NBool(itemtable(cboKojo(loopKoj).Name))
                                If mode Then
                                    '控除調整項目が使用されている場合
                                    lngComboLoop = 3
                                Else
                                    lngComboLoop = 1
                                End If
                                txtCombo = cboKojo(loopKoj)
                            End If
                    End Select

                Next

            ElseIf STR_OTH.Equals(controlName) Then
                'その他
                For loopOth As Integer = 1 To 2
                    '処理対象と一致する、且つ処理対象が空ではない、且つコードが一致する場合
                    If Not comboParm.Name.Equals(cboOther(loopOth).Name) AndAlso
                        Not String.Empty.Equals(cboOther(loopOth).Text) AndAlso
                        GetComboCode(comboParm, comboParm.Text).Equals(GetComboCode(cboOther(loopOth), cboOther(loopOth).Text)) Then
                        ' Same rule as the cboKintai group: the first matching cboOther combo
                        ' among indexes 1 and 2 decides mode and type.
                        mode = NBool(itemtable(cboOther(loopOth).Name))
                        If mode Then
                            lngComboLoop = 3
                        Else
                            lngComboLoop = 1
                        End If
                        txtCombo = cboOther(loopOth)
                        Exit For
                    End If
                Next
            End If
        End If
        ' Example: comboParm shows code "612" and cboKintai(4) already shows it with flag True.
        ' The call then becomes (cboKintai(4).Name, 3, True, comboParm), so the text moves from
        ' row 4 to comboParm's editor.
        SetComboAndTextVaule(txtCombo.Name, lngComboLoop, mode, comboParm)
    End Sub

    ''' <summary>
    ''' Comboの内容項目を取得する
    ''' </summary>
    ''' <param name="combox"></param>
    ''' <param name="displayText"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetComboCode(ByVal combox As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor, ByVal displayText As String) As String
        ' The loop scans items from index 0 and stops at the first item whose Content equals
        ' displayText. Its Description becomes the code.
        Dim lngLoop As Integer = 0
        Dim comboCode As String
        For lngLoop = lngLoop To combox.Items.Count - 1
            If displayText.Equals(combox.Items(lngLoop).Content) Then
                comboCode = NStr(combox.Items(lngLoop).Description)
                Exit For
            End If
        Next
        ' When no item's Content matches, comboCode was never assigned and the function returns
        ' Nothing.
        Return comboCode
    End Function

    ''' <summary>
    ''' Comboの状態とTextの状態を設定する
    ''' </summary>
    ''' <param name="controlsName"></param>
    ''' <param name="type"></param>
    ''' <param name="mode"></param>
    ''' <param name="combo"></param>
    ''' <remarks></remarks>
    Private Sub SetComboAndTextVaule(ByVal controlsName As String, ByVal type As Integer, ByVal mode As Boolean, Optional combo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor = Nothing)
        ' Same three-character slice of the name as in CompareValue. It picks which combo and text
        ' editor arrays are searched for controlsName.
        Dim controlType = controlsName.Substring(3, 3)
        Dim textObj As JalnorexResultTextEditor
        If STR_KIN.Equals(controlType) Then
            For loopKin As Integer = 1 To 36
                If controlsName.Equals(cboKintai(loopKin).Name) Then
                    ' Types 1 and 2 act on the matched combo alone: it is reset to item 0, its
                    ' editor is refilled or cleared, and its flag becomes False.
                    If 1 = type OrElse 2 = type Then
                        'コンボボックスの番号初期化
                        cboKintai(loopKin).SelectedIndex = 0
                        'Textの変更
                        If mode = False Then
                            ' The reset to index 0 runs first, so this reads the text of item 0,
                            ' not the text the combo showed before the call.
                            txtKintai(loopKin).DBValue = SplitString(cboKintai(loopKin).Text)
                        Else
                            txtKintai(loopKin).DBValue = String.Empty
                        End If
                        'フラグの変更
                        itemtable.Remove(cboKintai(loopKin).Name)
                        ' The entry is removed and added again to store False for this combo name.
                        itemtable.Add(cboKintai(loopKin).Name, False)
                        SetRendoOnly(txtKintai(loopKin), True)
                    ElseIf 3 = type Then
                        'フラグの置き換え
                        itemtable.Remove(combo.Name)
                        ' Type 3 hands the adjusted state to the combo passed in. That combo gets
                        ' flag True, and combo must not be Nothing here.
                        itemtable.Add(combo.Name, True)
                        textObj = cboControlsTable(combo.Name)
                        ' cboControlsTable maps the new combo's name to its own text editor. The
                        ' old row's editor text is copied there before the old editor is cleared
                        ' below.
                        textObj.DBValue = txtKintai(loopKin).Text
                        SetRendoOnly(textObj, False)
                        'コンボボックスの番号初期化
                        cboKintai(loopKin).SelectedIndex = 0
                        'フラグとTextの変更
                        txtKintai(loopKin).DBValue = String.Empty
                        itemtable.Remove(cboKintai(loopKin).Name)
                        itemtable.Add(cboKintai(loopKin).Name, False)
                        SetRendoOnly(txtKintai(loopKin), True)
                    Else
                        ' Type 0 means no duplicate was found, so controlsName is the changed
                        ' combo itself. Its editor is refreshed only when mode is False, and the
                        ' combo is not reset.
                        If False = mode Then
                            txtKintai(loopKin).DBValue = SplitString(cboKintai(loopKin).Text)
                        End If
                    End If
                End If
            Next
        ElseIf STR_SHI.Equals(controlType) Then
            For loopShi As Integer = 1 To 24
                Select Case loopShi
                    ' Index 24 is skipped here too, matching the cboShikyu loop in CompareValue.
                    Case 24

                    Case Else
                        If controlsName.Equals(cboShikyu(loopShi).Name) Then
                            If 1 = type OrElse 2 = type Then
                                'コンボボックスの番号初期化
                                cboShikyu(loopShi).SelectedIndex = 0
                                'Textの変更
                                If mode = False Then
                                    txtShikyu(loopShi).DBValue = SplitString(cboShikyu(loopShi).Text)
                                Else
                                    txtShikyu(loopShi).DBValue = String.Empty
                                End If
                                'フラグの変更
                                itemtable.Remove(cboShikyu(loopShi).Name)
                                itemtable.Add(cboShikyu(loopShi).Name, False)
                                SetRendoOnly(txtShikyu(loopShi), True)
                            ElseIf 3 = type Then
                                'フラグの置き換え
                                itemtable.Remove(combo.Name)
                                itemtable.Add(combo.Name, True)
                                textObj = cboControlsTable(combo.Name)
                                textObj.DBValue = txtShikyu(loopShi).Text
                                SetRendoOnly(textObj, False)
                                'コンボボックスの番号初期化
                                cboShikyu(loopShi).SelectedIndex = 0
                                'フラグとTextの変更
                                txtShikyu(loopShi).DBValue = String.Empty
                                itemtable.Remove(cboShikyu(loopShi).Name)
                                itemtable.Add(cboShikyu(loopShi).Name, False)
                                SetRendoOnly(txtShikyu(loopShi), True)
                            Else
                                If False = mode Then
                                    txtShikyu(loopShi).DBValue = SplitString(cboShikyu(loopShi).Text)
                                End If
                            End If
                        End If
                End Select
            Next
        ElseIf STR_KOJ.Equals(controlType) Then
            For loopKoj As Integer = 1 To 36
                Select Case loopKoj
                    ' This must stay the same skip list as the cboKojo loop in CompareValue.
                    Case 7, 10 To 12, 24, 34 To 36
                    Case Else
                        If controlsName.Equals(cboKojo(loopKoj).Name) Then
                            If 1 = type OrElse 2 = type Then
                                'コンボボックスの番号初期化
                                cboKojo(loopKoj).SelectedIndex = 0
                                'Textの変更
                                If mode = False Then
                                    txtKojo(loopKoj).DBValue = SplitString(cboKojo(loopKoj).Text)
                                Else
                                    txtKojo(loopKoj).DBValue = String.Empty
                                End If
                                'フラグの変更
                                itemtable.Remove(cboKojo(loopKoj).Name)
                                itemtable.Add(cboKojo(loopKoj).Name, False)
                                SetRendoOnly(txtKojo(loopKoj), True)
                            ElseIf 3 = type Then
                                'フラグの置き換え
                                itemtable.Remove(combo.Name)
                                itemtable.Add(combo.Name, True)
                                textObj = cboControlsTable(combo.Name)
                                textObj.DBValue = txtKojo(loopKoj).Text
                                SetRendoOnly(textObj, False)
                                'コンボボックスの番号初期化
                                cboKojo(loopKoj).SelectedIndex = 0

                                'フラグとTextの変更
                                txtKojo(loopKoj).DBValue = String.Empty
                                itemtable.Remove(cboKojo(loopKoj).Name)
                                itemtable.Add(cboKojo(loopKoj).Name, False)
                                SetRendoOnly(txtKojo(loopKoj), True)
                            Else
                                If False = mode Then
                                    txtKojo(loopKoj).DBValue = SplitString(cboKojo(loopKoj).Text)
                                End If
                            End If
                        End If
                End Select
            Next

        ElseIf STR_OTH.Equals(controlType) Then
            For loopOth As Integer = 1 To 2
                ' cboOther has only indexes 1 and 2. Handling is the same as for the other groups.
                If controlsName.Equals(cboOther(loopOth).Name) Then
                    If 1 = type OrElse 2 = type Then
                        'コンボボックスの番号初期化
                        cboOther(loopOth).SelectedIndex = 0
                        'Textの変更
                        If mode = False Then
                            txtOther(loopOth).DBValue = SplitString(cboOther(loopOth).Text)
                        Else
                            txtOther(loopOth).DBValue = String.Empty
                        End If
                        'フラグの変更
                        itemtable.Remove(cboOther(loopOth).Name)
                        itemtable.Add(cboOther(loopOth).Name, False)
                        SetRendoOnly(txtOther(loopOth), True)
                    ElseIf 3 = type Then
                        'フラグの置き換え
                        itemtable.Remove(combo.Name)
                        itemtable.Add(combo.Name, True)
                        textObj = cboControlsTable(combo.Name)
                        textObj.DBValue = txtOther(loopOth).Text
                        SetRendoOnly(textObj, False)
                        'コンボボックスの番号初期化
                        cboOther(loopOth).SelectedIndex = 0
                        'フラグとTextの変更
                        txtOther(loopOth).DBValue = String.Empty
                        itemtable.Remove(cboOther(loopOth).Name)
                        itemtable.Add(cboOther(loopOth).Name, False)
                        SetRendoOnly(txtOther(loopOth), True)
                    Else
                        If False = mode Then
                            txtOther(loopOth).DBValue = SplitString(cboOther(loopOth).Text)
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' 内容項目は複数の場合、空白をトリムする
    ''' </summary>
    ''' <param name="param"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SplitString(ByVal param As String) As String
        ' An empty input returns an empty string before Split is called.
        SplitString = String.Empty
        If String.Empty.Equals(param) Then
            Exit Function
        End If
        ' Splitting on single spaces keeps empty pieces, so runs of spaces are kept from the
        ' second piece onward.
        Dim result = param.Split(New [Char]() {" "c})
        ' The first piece is dropped and the rest are joined with single spaces. "勤怠05 X" gives
        ' "X", "A B C" gives "B C", and text with no space gives an empty string.
        For i As Integer = 1 To result.Length - 1
            ' No space is added after the last piece.
            If result.Length = i + 1 Then
                SplitString = SplitString & result(i)
            Else
                SplitString = SplitString & result(i) & " "
            End If
        Next
    End Function

    ''' <summary>
    ''' フォーム上アイテムの検証
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidatedItemOfForm() As String
        'チェック結果
        Dim YukyuItemValidFlg(13) As Boolean
        Dim Chks As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow()
        Dim CKchk As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        'INITIALIZE
        For i As Integer = 0 To 12
            YukyuItemValidFlg(i) = False
        Next
        '------
        For i As Integer = 1 To 36
            If Not String.Empty.Equals(cboKintai(i).Text) Then
                ' The combo's code is split at its first character. The rest becomes
                ' koumokuYukyuID as an integer and the first character becomes koumokuYukyuKBN.
                ' Example: "612" gives ID 12 and category "6".
                koumokuYukyuID = NInt((GetComboCode(cboKintai(i), cboKintai(i).Text).Substring(1)))
                '欠勤休職サブフォーム表示仕様統一 ー START ー
                Chks = NkyCheckKyuyoYuukyuRow
                '欠勤休職サブフォーム表示仕様統一 ー  END  ー

                koumokuYukyuKBN = GetComboCode(cboKintai(i), cboKintai(i).Text).Substring(0, 1)
                ' Only category "6" and "1" items set flags. Each pass looks at element 0 of the
                ' row array and ignores any later rows.
                If ("6").Equals(koumokuYukyuKBN) Then
                    ' An empty row array sets no flag for this combo.
                    If 0 < Chks.Length Then
                        'KYU_YUK_IIDとKYUSEC_BS(単位区分)からInit
                        Select Case NStr(Chks(0).NKoumokuZokuseiCode)
                            '時間有給の場合
                            '時間の場合
                            Case "001"
                                YukyuItemValidFlg(0) = True

                            Case "002"
                                YukyuItemValidFlg(1) = True

                            Case "003"
                                YukyuItemValidFlg(2) = True

                                '日数有給の場合
                                '日数の場合
                            Case "004"
                                YukyuItemValidFlg(3) = True

                            Case "005"
                                YukyuItemValidFlg(4) = True

                            Case "006"
                                YukyuItemValidFlg(5) = True

                                '振替有給の場合
                                '回数の場合
                            Case "007"
                                YukyuItemValidFlg(6) = True

                            Case "008"
                                YukyuItemValidFlg(7) = True

                            Case "009"
                                YukyuItemValidFlg(8) = True

                                '時間の場合
                            Case "010"
                                YukyuItemValidFlg(9) = True

                            Case "011"
                                YukyuItemValidFlg(10) = True

                            Case "012"
                                YukyuItemValidFlg(11) = True
                        End Select
                    End If
                ElseIf ("1").Equals(koumokuYukyuKBN) Then
                    CKchk = NkyCheckKyuyoKintaiRow
                    If 0 < CKchk.Length Then
                        ' Slot 12 only matters to the third check below, where it is needed along
                        ' with slots 6 to 11.
                        If "007".Equals(NStr(CKchk(0).KoumokuZokuseiCode)) Then
                            YukyuItemValidFlg(12) = True
                        End If
                    End If
                End If
            End If
        Next
        ' Slots 0, 2 and 4 must be all off or all on. Example: only 0 and 2 set returns
        ' "Nky_Err_YuukyuLayoutSelect" right away.
        If Not YukyuItemValidFlg(0) AndAlso Not YukyuItemValidFlg(2) AndAlso Not YukyuItemValidFlg(4) Then
            ValidatedItemOfForm = String.Empty
        ElseIf YukyuItemValidFlg(0) AndAlso YukyuItemValidFlg(2) AndAlso YukyuItemValidFlg(4) Then
            ValidatedItemOfForm = String.Empty
        Else
            Return "Nky_Err_YuukyuLayoutSelect"
        End If
        ' Slots 1, 3 and 5 may be on only when all six slots 0 to 5 are on. Setting any of 1, 3 or
        ' 5 without the rest returns "Nky_Err_JikanYuukyuLayoutSelect".
        If Not YukyuItemValidFlg(1) AndAlso Not YukyuItemValidFlg(3) AndAlso Not YukyuItemValidFlg(5) Then
            ValidatedItemOfForm = String.Empty
        ElseIf YukyuItemValidFlg(0) AndAlso YukyuItemValidFlg(1) AndAlso YukyuItemValidFlg(2) AndAlso YukyuItemValidFlg(3) AndAlso YukyuItemValidFlg(4) AndAlso YukyuItemValidFlg(5) Then
            ValidatedItemOfForm = String.Empty
        Else
            Return "Nky_Err_JikanYuukyuLayoutSelect"
        End If
        ' Slots 6 to 11 must all be off, or slots 6 to 12 must all be on. Slot 12 alone passes.
        ' The checks run in order, the first failure is returned, and an empty string means every
        ' check passed.
        If Not YukyuItemValidFlg(6) AndAlso Not YukyuItemValidFlg(7) AndAlso Not YukyuItemValidFlg(8) AndAlso Not YukyuItemValidFlg(9) AndAlso Not YukyuItemValidFlg(10) AndAlso Not YukyuItemValidFlg(11) Then
            ValidatedItemOfForm = String.Empty
        ElseIf YukyuItemValidFlg(6) AndAlso YukyuItemValidFlg(7) AndAlso YukyuItemValidFlg(8) AndAlso YukyuItemValidFlg(9) AndAlso YukyuItemValidFlg(10) AndAlso YukyuItemValidFlg(11) AndAlso YukyuItemValidFlg(12) Then
            ValidatedItemOfForm = String.Empty
        Else
            Return "Nky_Err_FurikaeYuukyuLayoutSelect"
        End If
    End Function

#End Region

End Class
