' Handles employee-code entry, the employee search dialog and the guide dialog for the
' social-insurance page of the parent employee input form. It also holds helpers that move values
' between screen controls and data rows. Premium edits from four text boxes are copied into the
' rate-info row arrays. The code check and the dialog callbacks validate the entered code, save
' the page through the business-logic gateway, and then reload the parent form for the chosen
' employee. The radio buttons, lastShainSentaku and the parent form's shainStatus are kept in step
' across the search callback, the closing handler and the code check. The grade helpers clamp a
' pay amount to the maximum and minimum rows of the pension pay tables.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyShainShahoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

    '"1"-追加、"2"-修正 ',"3"-削除

    '社員検索ダイアログ表示フラグ

    '最後の社員処理ステータス 

    Private Sub NkyShainRyoritsuUpdate(ByVal hokenSyubtuParam As String)
        ' Takes a kind key from "1" to "4", each tied to one premium text box. It writes that
        ' box's premium and overwrite flag into every row of NkyShainRyoritsuInfo1. It then fills
        ' NkyShainRyoritsuInfo2: an overwritten box copies the same premium into every row, and
        ' otherwise each row gets its own SanteiHokenryo back. Any other key leaves the Info1 rows
        ' untouched and the flag False, so every Info2 row is reset to SanteiHokenryo.
        Dim blnSetHokenryoKbn As Boolean = False
        Dim hokenryo As Integer = 0
        Dim i As Integer = 0
        Dim k As Integer = 0
        For i = 0 To Me.NkyShainRyoritsuInfo1(hokenSyubtuParam).Length - 1
            With Me.NkyShainRyoritsuInfo1(hokenSyubtuParam)(i)
                If "1".Equals(hokenSyubtuParam) Then
                    ' Blank text becomes DBNull through EditRegistDateValue. Every row reads the
                    ' same text box, so hokenryo ends up the same whichever row is processed last.
                    .NHokenryo = EditRegistDateValue(NullReplace.NDec(txtKenpoHokenryo.Text.TrimEnd))
                    .NHokenryoKbn = txtKenpoHokenryo.IsOverWrite
                    blnSetHokenryoKbn = txtKenpoHokenryo.IsOverWrite
                    hokenryo = NullReplace.NInt(.NHokenryo)
                ElseIf "2".Equals(hokenSyubtuParam) Then
                    .NHokenryo = EditRegistDateValue(NullReplace.NDec(txtKaigoHokenryo.Text.TrimEnd))
                    .NHokenryoKbn = txtKaigoHokenryo.IsOverWrite
                    blnSetHokenryoKbn = txtKaigoHokenryo.IsOverWrite
                    hokenryo = NullReplace.NInt(.NHokenryo)
                ElseIf "3".Equals(hokenSyubtuParam) Then
                    .NHokenryo = EditRegistDateValue(NullReplace.NDec(txtKounenHokenryo.Text.TrimEnd))
                    .NHokenryoKbn = txtKounenHokenryo.IsOverWrite
                    blnSetHokenryoKbn = txtKounenHokenryo.IsOverWrite
                    hokenryo = NullReplace.NInt(.NHokenryo)
                ElseIf "4".Equals(hokenSyubtuParam) Then
                    .NHokenryo = EditRegistDateValue(NullReplace.NDec(txtKikinKakekin.Text.TrimEnd))
                    .NHokenryoKbn = txtKikinKakekin.IsOverWrite
                    blnSetHokenryoKbn = txtKikinKakekin.IsOverWrite
                    hokenryo = NullReplace.NInt(.NHokenryo)
                End If
            End With
        Next
        ' The flag comes from the last Info1 row. All rows read the same box, so they agree. An
        ' empty Info1 array leaves the flag False, which sends the Info2 rows down the
        ' SanteiHokenryo branch.
        If blnSetHokenryoKbn Then
            For k = 0 To Me.NkyShainRyoritsuInfo2(hokenSyubtuParam).Length - 1
                With Me.NkyShainRyoritsuInfo2(hokenSyubtuParam)(k)
                    .NHokenryo = hokenryo
                    .NHokenryoKbn = blnSetHokenryoKbn
                End With
            Next
        Else
            For k = 0 To Me.NkyShainRyoritsuInfo2(hokenSyubtuParam).Length - 1
                With Me.NkyShainRyoritsuInfo2(hokenSyubtuParam)(k)
                    .NHokenryo = .SanteiHokenryo
                    .NHokenryoKbn = blnSetHokenryoKbn
                End With
            Next
        End If

    End Sub

    ''' <summary>
    ''' Joins the era text, year and month with the kanji markers. For example, era text X, year 5
    ''' and month 4 give "X5年4月". The day is never included.
    ''' </summary>
    Private Function EditYmd(ByVal jpEra As JapaneseEra) As String
        Dim ymd As New System.Text.StringBuilder
        ymd.Append(jpEra.Era)
        ymd.Append(NullReplace.NStr(jpEra.Year))
        ymd.Append("年")
        ymd.Append(NullReplace.NStr(jpEra.Month))
        ymd.Append("月")
        Return ymd.ToString
    End Function

    ''' <summary>
    ''' Maps between the three status display constants and codes in both directions. isflag 1 turns
    ''' a constant into a code and isflag 2 turns a code back into its constant. For example,
    ''' STR_SOUSITU with isflag 1 gives "3", and "3" with isflag 2 gives STR_SOUSITU again. An
    ''' unknown input, or an isflag other than 1 or 2, returns an empty string.
    ''' </summary>
    Private Function SetShikakuShutokuKbnConv(ByVal input As String, ByVal isflag As Integer) As String
        Dim rtnStr As String = String.Empty
        If isflag = 1 Then
            Select Case input
                Case STR_SYUTOKU
                    rtnStr = "1"
                Case STR_SOUSITU
                    rtnStr = "3"
                Case STR_MENJYO
                    rtnStr = "2"
            End Select
        End If
        If isflag = 2 Then
            Select Case input
                Case "1"
                    rtnStr = STR_SYUTOKU
                Case "3"
                    rtnStr = STR_SOUSITU
                Case "2"
                    rtnStr = STR_MENJYO
            End Select
        End If
        Return rtnStr
    End Function

    ''' <summary>
    ''' Uses the same two-way pattern over a different constant set. STR_MENJYO has the code "2"
    ''' here and in SetShikakuShutokuKbnConv, so a stored "2" alone does not show which list it came
    ''' from.
    ''' </summary>
    Private Function SetKbnConv(ByVal input As String, ByVal isflag As Integer) As String
        Dim rtnStr As String = String.Empty
        If isflag = 1 Then
            Select Case input
                Case STR_JDOUHANDAN
                    rtnStr = "1"
                Case STR_CHISHILYUU
                    rtnStr = "3"
                Case STR_MENJYO
                    rtnStr = "2"
            End Select
        End If
        If isflag = 2 Then
            Select Case input
                Case "1"
                    rtnStr = STR_JDOUHANDAN
                Case "3"
                    rtnStr = STR_CHISHILYUU
                Case "2"
                    rtnStr = STR_MENJYO
            End Select
        End If
        Return rtnStr
    End Function

    ''' <summary>
    ''' Turns Nothing, or a value whose string form is empty, into DBNull so it can be stored in a
    ''' data row. Any other value is returned unchanged, including 0.
    ''' </summary>
    Private Function EditRegistDateValue(ByVal value As Object) As Object
        If (value Is Nothing) OrElse (String.Empty.Equals(NullReplace.NStr(value))) Then
            Return DBNull.Value
        End If
        Return value
    End Function

    ''' <summary>
    ''' Blank or whitespace-only text gives DBNull. Any other text goes through CDate, which throws
    ''' when the text is not a date. A Nothing argument throws at TrimEnd.
    ''' </summary>
    Private Function NDate(ByVal value As String) As Object
        If String.Empty.Equals(value.TrimEnd) Then
            Return DBNull.Value
        End If
        Return CDate(value)
    End Function

    ''' <summary>
    ''' Selects the first combo item whose value, converted to a string, equals val, and a DBNull
    ''' val clears the selection. String.Equals against an Object matches only a String with the
    ''' same text, so an Integer 1 will not select an item whose value is "1". When nothing matches,
    ''' or val is Nothing, the previous selection stays.
    ''' </summary>
    Friend Shared Sub SetNValueCombo(ByVal cmb As JalnorexComboEditor, ByVal val As Object)
        If val Is DBNull.Value Then
            cmb.SelectedIndex = -1
            Return
        End If

        For i As Integer = 0 To cmb.Items.Count - 1
            Dim retValue As String
            If Not cmb.Items(i) Is Nothing AndAlso Not val Is Nothing Then
                retValue = NullReplace.NStr(cmb.Items(i).Value)
                If retValue.Equals(val) Then
                    cmb.SelectedIndex = i
                    Exit For
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reverses SetNValueCombo. No selection gives DBNull; otherwise the item's raw Value is
    ''' returned without converting it to a string.
    ''' </summary>
    Friend Shared Function GetNValueCombo(ByVal cmb As JalnorexComboEditor) As Object
        If cmb.SelectedIndex = -1 Then
            Return DBNull.Value
        End If
        Return cmb.Items(cmb.SelectedIndex).Value
    End Function

    ''' <summary>
    ''' Appends one input row for the premium calculation to the first table of ShahoHokenCalcDs,
    ''' with Hokenryo left as DBNull. Rows accumulate, because nothing here clears the table first.
    ''' </summary>
    Private Sub EditShahoHokenCalcDs(ByVal parKanriID As Integer, ByVal hoKensyubtu As String, ByVal Houshu As Decimal, ByVal ryoritsu As Decimal)
        Dim addDr As DataRow
        addDr = ShahoHokenCalcDs.Tables(0).NewRow
        addDr("KanriID") = parKanriID
        addDr("HokenSyubtu") = hoKensyubtu
        addDr("Houshu") = Houshu
        addDr("Ryoritsu") = ryoritsu
        addDr("Hokenryo") = DBNull.Value
        ShahoHokenCalcDs.Tables(0).Rows.Add(addDr)
    End Sub

    ''' <summary>
    ''' Checks the typed employee code against the list from GetData. Edit mode requires the code to
    ''' exist, and new mode requires it to be unused and, for some input methods, numeric. If the
    ''' code passes, the page is saved and the form switches to the matched employee.
    ''' </summary>
    Private Sub txtShainCode_GotFocus4_8()
        Dim inputForm As frmNkyShainInfoInput = Me.ParentForm

        Dim shainInfoInputResult As NkyShainInfoInputResultData

        Dim shainDa As New NkyShainInfoInputBusinessLogicGW
        ' Table 0 of the result is the employee list that the code lookup below searches.
        shainInfoInputResult = shainDa.GetData(inputForm.UserContext, 5, kanriID)
        With shainInfoInputResult.ShainInfoInputData
            Dim findRows As DataRow()
            ' 社員コードチェック
            Dim parKanriID As Integer = 0
            Dim shainRow As DataRow
            Dim shainSta As String = String.Empty
            ' Option 2 filters on status 1 and option 3 on status 3. Option 1 searches without a
            ' status filter, so shainSta is not used then.
            If optShainSentaku2.Checked Then
                shainSta = CStr(1)
            ElseIf optShainSentaku3.Checked Then
                shainSta = CStr(3)
            End If
            If optShainSentaku1.Checked Then
                ' Single quotes are doubled so the code stays a valid literal in the DataTable
                ' filter expression. For example, O'B becomes 'O''B'. Trailing spaces are trimmed
                ' before matching.
                findRows = .Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd.Replace("'", "''") & "'")
            Else
                findRows = .Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd.Replace("'", "''") & "' and ShainStatus=" & shainSta)
            End If
            ' The first matching row wins. No match leaves parKanriID at 0, and both mode checks
            ' below read 0 as "code not registered".
            If (0 < findRows.Length) Then
                shainRow = findRows(0)
                parKanriID = NullReplace.NInt(shainRow("KanriID"))
            End If

            '新規モードの場合
            If processMode = 1 Then

                '入力されたコードをチェック
                Dim inputCode As String = NullReplace.NStr(txtShainCode.DBValue).TrimEnd
                ' A blank code only returns focus to the box, with no message shown.
                If String.Empty.Equals(inputCode) Then
                    txtShainCode.Focus()
                    Return
                End If

                '既に登録されている場合、確認ダイアログを表示し、
                'OKを押されたらフォーカスを発行元に遷移する
                If parKanriID <> 0 Then
                    UIUtil.ShowMessage(inputForm.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "")
                    txtShainCode.Focus()
                    Return
                End If

                ' 社員コードは数字型チェック
                If ("1".Equals(syaYinNyuyokuKodoHosiki) Or "2".Equals(syaYinNyuyokuKodoHosiki)) Then
                    ' The numeric check runs only when the code input method is "1" or "2"; other
                    ' values accept any code that is not a duplicate.
                    Dim ck As Boolean = NkyCommon.IsValidNumericShainCode(NullReplace.NStr(txtShainCode.DBValue).TrimEnd)
                    If Not ck Then
                        UIUtil.ShowMessage(inputForm.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "")
                        txtShainCode.Focus()
                        Return
                    End If
                End If

            Else '修正モードの場合
                '入力されたコードをチェック
                Dim inputCode As String = NullReplace.NStr(txtShainCode.DBValue).TrimEnd
                If String.Empty.Equals(inputCode) Then
                    txtShainCode.Focus()
                    Return
                End If

                '存在しない場合はエラーメッセージを表示して、フォーカスを発行元項目に遷移する
                If parKanriID = 0 Then
                    ' Besides the message, the box text is reset to Me.Code, so the code of the
                    ' employee still loaded is shown again.
                    Me.txtShainCode.SetError()
                    UIUtil.ShowMessage(inputForm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                    Me.txtShainCode.Text = Me.Code
                    txtShainCode.Focus()
                    Return
                End If
            End If

            '修正内容を格納する
            PageSave()
            Dim shainsaveDa As New NkyShainInfoInputBusinessLogicGW
            ' This saves the employee that was loaded before, because inputForm.parKanriID
            ' is not switched to the new employee until further down. PageSave has to run
            ' first so the screen's edits are in NkyShainInfoInputData when it is written.
            shainsaveDa.SetData(UserContext, inputForm.NkyShainInfoInputData, inputForm.parKanriID, False)

            ' The selection is remembered in lastShainSentaku so that the search callbacks and
            ' SearchFormCloseing can restore it. It is copied to the parent's shainStatus before
            ' the list is reloaded.
            If optShainSentaku1.Checked = True Then
                lastShainSentaku = NkyCommon.ShainCheck.ZEN_SHAIN
            ElseIf optShainSentaku2.Checked = True Then
                lastShainSentaku = NkyCommon.ShainCheck.JIZEN_SHAIN
            Else
                lastShainSentaku = NkyCommon.ShainCheck.MAE_SHAIN
            End If
            inputForm.shainStatus = lastShainSentaku

            ' The order matters: reload the list with the new status, switch kanriID and the
            ' parent's parKanriID, load that employee's data, and only then run InitData to
            ' refresh this page from it.
            inputForm.GetShainListData(0)
            kanriID = parKanriID
            inputForm.parKanriID = kanriID
            inputForm.GetShainData(kanriID, True)
            InitData()
            txtKenpoToukyu.Focus()
        End With
    End Sub


    ''' <summary>
    ''' Runs when the search dialog returns and sets popUpFlg. A Nothing holder, or a ParmKanriId of
    ''' 0, does nothing more. On OK, the row of ParmShainInfoList whose column 0 equals the id
    ''' supplies the code (column 1), the name (column 2) and lblBukaName (column 5).
    ''' </summary>
    Public Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        Try
            popUpFlg = True
            Me.nkyShainSearchDataHolder = holder
            Dim selectedKanriId As Integer = 0
            Dim parResult As Windows.Forms.DialogResult = Windows.Forms.DialogResult.None
            If Not Me.nkyShainSearchDataHolder Is Nothing Then
                selectedKanriId = nkyShainSearchDataHolder.ParmKanriId
                parResult = nkyShainSearchDataHolder.ParmResult
            End If
            If (Not selectedKanriId = 0) Then
                If parResult = Windows.Forms.DialogResult.OK Then
                    For index As Integer = 0 To nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows.Count - 1
                        If NullReplace.NInt(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(index)(0)) = nkyShainSearchDataHolder.ParmKanriId Then
                            Me.txtShainCode.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(index)(1)).TrimEnd
                            Me.lblShainName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(index)(2)).TrimEnd
                            Me.lblBukaName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(index)(5)).TrimEnd
                            Exit For
                        End If
                    Next
                    ' The id is cleared once it has been used.
                    nkyShainSearchDataHolder.ParmKanriId = 0
                    ' With focus still on the code box, only the focus moves. The code check and
                    ' the neighbour-id update below run only when focus is elsewhere.
                    If ActiveControl Is txtShainCode Then
                        txtKenpoToukyu.Focus()
                    Else
                        Dim inputForm As frmNkyShainInfoInput = Me.ParentForm
                        Dim InputData As NkyShainInfoData = inputForm.NkyShainInfoInputData.NkyShainInfoData
                        Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow = InputData.Tables(0).Rows(0)
                        ' Compares the code in the loaded data row with the returned code. A
                        ' different code runs the full check, save and switch, while the same code
                        ' only refreshes the list.
                        If Not NullReplace.NStr(shainInfoRow.NShainCode).Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd) Then
                            Me.txtShainCode_GotFocus4_8()
                        Else
                            '新しい一覧を取得する
                            inputForm.GetShainListData(0)
                        End If
                        ' The next and previous ids are recomputed around kanriID for the radio
                        ' option now checked.
                        Me.cugiKanriID = inputForm.ProcessCigiShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                        Me.maeKanriID = inputForm.ProcessMaeShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                    End If
                    '最後の社員処理ステータスを更新する 
                    If optShainSentaku1.Checked = True Then
                        lastShainSentaku = NkyCommon.ShainCheck.ZEN_SHAIN
                    ElseIf optShainSentaku2.Checked = True Then
                        lastShainSentaku = NkyCommon.ShainCheck.JIZEN_SHAIN
                    Else
                        lastShainSentaku = NkyCommon.ShainCheck.MAE_SHAIN
                    End If
                Else
                    '前回のステータスを復元する 
                    Select Case lastShainSentaku
                        ' For a result other than OK with a nonzero id, the radio buttons and the
                        ' parent's status are restored from lastShainSentaku, and the code check
                        ' still runs on whatever the box holds.
                        Case NkyCommon.ShainCheck.ZEN_SHAIN
                            optShainSentaku1.Checked = True
                        Case NkyCommon.ShainCheck.JIZEN_SHAIN
                            optShainSentaku2.Checked = True
                        Case NkyCommon.ShainCheck.MAE_SHAIN
                            optShainSentaku3.Checked = True
                    End Select
                    Dim inputForm As frmNkyShainInfoInput = Me.ParentForm
                    inputForm.shainStatus = lastShainSentaku

                    txtShainCode_GotFocus4_8()
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs as the search dialog closes. Without the OK flag, or with no id chosen, the radio
    ''' buttons and the parent's status are restored from lastShainSentaku; otherwise the current
    ''' option becomes the new last one. Either way the neighbour ids are recomputed and the dialog
    ''' is disposed and released, so a later search needs a new dialog and holder.
    ''' </summary>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing
        Try
            Dim inputForm As frmNkyShainInfoInput = Me.ParentForm
            ' Or evaluates both sides, so nkyShainSearchDataHolder must be set even when
            ' okButtonFlg is False. If it is Nothing, the handler ends in the Catch.
            If Not form.okButtonFlg Or nkyShainSearchDataHolder.ParmKanriId.Equals(0) Then
                Select Case lastShainSentaku
                    ' A lastShainSentaku value that matches none of the three cases leaves the
                    ' radio buttons and the parent's status as they are.
                    Case CInt(NkyCommon.ShainCheck.ZEN_SHAIN)
                        optShainSentaku1.Checked = True
                        inputForm.shainStatus = NkyCommon.ShainCheck.ZEN_SHAIN
                    Case CInt(NkyCommon.ShainCheck.JIZEN_SHAIN)
                        optShainSentaku2.Checked = True
                        inputForm.shainStatus = NkyCommon.ShainCheck.JIZEN_SHAIN
                    Case CInt(NkyCommon.ShainCheck.MAE_SHAIN)
                        inputForm.shainStatus = NkyCommon.ShainCheck.MAE_SHAIN
                        optShainSentaku3.Checked = True
                End Select
            Else
                If optShainSentaku1.Checked = True Then
                    lastShainSentaku = NkyCommon.ShainCheck.ZEN_SHAIN
                    inputForm.shainStatus = NkyCommon.ShainCheck.ZEN_SHAIN
                ElseIf optShainSentaku2.Checked = True Then
                    lastShainSentaku = NkyCommon.ShainCheck.JIZEN_SHAIN
                    inputForm.shainStatus = NkyCommon.ShainCheck.JIZEN_SHAIN
                Else
                    lastShainSentaku = NkyCommon.ShainCheck.MAE_SHAIN
                    inputForm.shainStatus = NkyCommon.ShainCheck.MAE_SHAIN
                End If
            End If
            Me.cugiKanriID = inputForm.ProcessCigiShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            Me.maeKanriID = inputForm.ProcessMaeShain(Me.kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)


            popUpFlg = True
            form.Dispose()
            form = Nothing
            nkyShainSearchDataHolder = Nothing
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts item 0 of RetDataArrayList into txtKenpoHoushu, item 1 into txtKenpoToukyu and item 2
    ''' into txtKounenToukyu, with empty strings stored as DBNull. An empty list returns at once. A
    ''' list with one or two items throws on the missing index and ends in the Catch.
    ''' </summary>
    Public Sub JalnorexGuideCallBack(ByVal holder As NkyJalnorexGuide2DataHolder) Implements NkyJalnorexGuide2Interface.JalnorexGuideCallBack
        Try
            If holder.RetDataArrayList.Count = 0 Then
                Return
            End If
            If Not String.Empty.Equals(holder.RetDataArrayList(0)) Then
                Me.txtKenpoHoushu.DBValue = holder.RetDataArrayList(0)
            Else
                Me.txtKenpoHoushu.DBValue = DBNull.Value
            End If
            If Not String.Empty.Equals(holder.RetDataArrayList(1)) Then
                Me.txtKenpoToukyu.DBValue = holder.RetDataArrayList(1)
            Else
                Me.txtKenpoToukyu.DBValue = DBNull.Value
            End If

            '参照後の保険等級の自動計算
            Dim intHouhu_Kounen As Integer
            ' When item 2 is blank, the pension grade is recomputed from the amount just set, once
            ' per row of NkyHyojunHoushuKounen1. Each pass overwrites the last, so the final row's
            ' grade is kept unless the amount falls outside the bounds. An empty array leaves the
            ' box unchanged.
            If Not String.Empty.Equals(holder.RetDataArrayList(2)) Then
                Me.txtKounenToukyu.DBValue = holder.RetDataArrayList(2)
            Else
                If NkyHyojunHoushuKounen1.Length > 0 Then
                    Dim kounenRow As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow
                    For wIdx As Integer = 0 To NkyHyojunHoushuKounen1.Length - 1
                        kounenRow = Me.NkyHyojunHoushuKounen1(wIdx)
                        intHouhu_Kounen = NullReplace.NInt(kounenRow.NKounenToukyu)
                        txtKounenToukyu.DBValue = getHokentoukyu(NullReplace.NDec(txtKenpoHoushu.DBValue), NullReplace.NInt(intHouhu_Kounen))
                    Next
                End If
            End If
            ' Focus moves to the office-insurance button only after all three boxes are filled.
            btnJimushoHoken.Select()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves all of the parent's input data under the KanriID from the first row of the employee
    ''' info table, not under the kanriID field. Mode 1 then switches the parent into looped add
    ''' mode with id 0, so the next entry is a new employee. Mode 2 moves to the next employee under
    ''' the current filter through the F8 handler, and any other mode only saves.
    ''' </summary>
    Private Sub DoAffirmation()
        Dim parentInputForm As frmNkyShainInfoInput = Me.ParentForm
        Dim shainDa As New NkyShainInfoInputBusinessLogicGW
        shainDa.SetData(UserContext, parentInputForm.NkyShainInfoInputData, NullReplace.NInt(parentInputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID")), False)
        If processMode = 1 Then
            parentInputForm.isLoopAddMode = True
            kanriID = 0
            parentInputForm.parKanriID = kanriID
        ElseIf processMode = 2 Then

            '念のため、現在選択しているか判定を取って、もし違うならそのIDを使用する
            Dim shainStatus As Integer
            ' If no option is checked, shainStatus stays 0.
            If optShainSentaku1.Checked Then
                shainStatus = CInt(NkyCommon.ShainCheck.ZEN_SHAIN)
            ElseIf optShainSentaku2.Checked Then
                shainStatus = CInt(NkyCommon.ShainCheck.JIZEN_SHAIN)
            ElseIf optShainSentaku3.Checked Then
                shainStatus = CInt(NkyCommon.ShainCheck.MAE_SHAIN)
            End If
            Me.cugiKanriID = parentInputForm.GetNextKanriID(kanriID, shainStatus)
            ' Moving on happens only when a next employee exists. Otherwise kanriID keeps the
            ' employee that was just saved.
            If Me.cugiKanriID <> 0 Then
                Dim focusObj As String = parentInputForm.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3)
                parentInputForm.NkyShainInfo_F8KeyDown(focusObj)
                kanriID = parentInputForm.parKanriID
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clamps the amount to the range from the minimum to the maximum HyojunHoushu. Each loop
    ''' overwrites, so only the last row of each array counts, and an empty array leaves that bound
    ''' at 0. For example, with a maximum of 650000 and a minimum of 88000, 700000 gives 650000,
    ''' 50000 gives 88000, and 300000 is returned unchanged.
    ''' </summary>
    Private Function makeHokenryou(ByVal intHyojunHoushu As Decimal) As Decimal
        Dim intHyojunHoushuMax As Decimal
        Dim intHyojunHoushuMin As Decimal
        Dim intReturnHoushu As Decimal
        Dim kounenRow As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow
        For wIdx As Integer = 0 To NkyHyojunHoushuKounenMax.Length - 1
            kounenRow = Me.NkyHyojunHoushuKounenMax(wIdx)
            intHyojunHoushuMax = NullReplace.NInt(kounenRow.HyojunHoushu)
        Next
        For wIdx As Integer = 0 To NkyHyojunHoushuKounenMIn.Length - 1
            kounenRow = Me.NkyHyojunHoushuKounenMIn(wIdx)
            intHyojunHoushuMin = NullReplace.NInt(kounenRow.HyojunHoushu)
        Next
        intReturnHoushu = intHyojunHoushu
        If intHyojunHoushu > intHyojunHoushuMax Then
            intReturnHoushu = intHyojunHoushuMax
        ElseIf intHyojunHoushu < intHyojunHoushuMin Then
            intReturnHoushu = intHyojunHoushuMin
        End If
        Return intReturnHoushu
    End Function

    ''' <summary>
    ''' Uses the same bounds as makeHokenryou, but returns a grade. An amount above the maximum
    ''' takes the maximum row's NKounenToukyu, one below the minimum takes the minimum row's grade,
    ''' and otherwise intMotoToukyu is returned. For example, with rows (650000, grade 32) and
    ''' (88000, grade 1), 700000 gives 32 and 300000 keeps the grade passed in.
    ''' </summary>
    Private Function getHokentoukyu(ByVal intHyojunHoushu As Decimal, ByVal intMotoToukyu As Integer) As Integer
        Dim intHyojunHoushuMax As Decimal
        Dim intToukyuMax As Integer
        Dim intHyojunHoushuMin As Decimal
        Dim intToukyuMin As Integer
        Dim intReturnToukyu As Integer

        Dim kounenRow As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow
        For wIdx As Integer = 0 To NkyHyojunHoushuKounenMax.Length - 1
            kounenRow = Me.NkyHyojunHoushuKounenMax(wIdx)
            intHyojunHoushuMax = NullReplace.NInt(kounenRow.HyojunHoushu)
            intToukyuMax = NullReplace.NInt(kounenRow.NKounenToukyu)
        Next
        For wIdx As Integer = 0 To NkyHyojunHoushuKounenMIn.Length - 1
            kounenRow = Me.NkyHyojunHoushuKounenMIn(wIdx)
            intHyojunHoushuMin = NullReplace.NInt(kounenRow.HyojunHoushu)
            intToukyuMin = NullReplace.NInt(kounenRow.NKounenToukyu)
        Next
        intReturnToukyu = intMotoToukyu
        If intHyojunHoushu > intHyojunHoushuMax Then
            intReturnToukyu = NullReplace.NInt(intToukyuMax)
        ElseIf intHyojunHoushu < intHyojunHoushuMin Then
            intReturnToukyu = NullReplace.NInt(intToukyuMin)
        End If
        Return intReturnToukyu
    End Function

    ''' <summary>
    ''' Blank text or "0" resets the amount and both grades to 0 together, so no grade is left over
    ''' from an amount that was cleared.
    ''' </summary>
    Private Sub txtKenpoHoushu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKenpoHoushu.ValueChanged
        If String.Empty.Equals(Me.txtKenpoHoushu.Text.TrimEnd) Or "0".Equals(Me.txtKenpoHoushu.Text.TrimEnd) Then
            Me.txtKenpoHoushu.DBValue = 0
            Me.txtKenpoToukyu.DBValue = 0
            Me.txtKounenToukyu.DBValue = 0
        End If
    End Sub

    ''' <summary>
    ''' Sets a fixed background colour on leaving the box. Nothing in this code changes it back.
    ''' </summary>
    Private Sub txtKenpoToukyu_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKenpoToukyu.Leave
        Me.txtKenpoToukyu.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
    End Sub
End Class
