' Handles employee selection and the dependants sheet's helper logic for this page of the
' employee-info input form. The employee search hands back a holder through TxtShainCodeCallBack
' and SearchFormCloseing, and TxtShainCode_GotFocus4_8 reloads the page for the chosen code. That
' reload saves the current page, writes the parent form's data, then reloads the parent's list and
' employee data and this page's controls. The fields lastShainSentaku (0, 1 or 2 for the three
' radio options) and the parent's shainStatus are kept in step, so a cancelled search can restore
' the previous radio choice. The guide callback writes a chosen code and name into the dependants
' sheet. The date helpers check or clamp the era, year, month and day held in sheet columns 7, 8,
' 10 and 12.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region "コンボボックスで選択された項目の値を返す"

    ''' <summary>
    ''' Returns the Value of the selected item, or DBNull.Value when nothing is selected
    ''' (SelectedIndex -1), so the result can go straight into a nullable data column.
    ''' </summary>
    Friend Shared Function GetNValueCombo(ByVal cmb As JalnorexComboEditor) As Object

        If cmb.SelectedIndex = -1 Then
            Return DBNull.Value
        Else
            Return cmb.Items(cmb.SelectedIndex).Value
        End If

    End Function
#End Region

#Region "社員選択IFの実装"

    ''' <summary>
    ''' Called by the employee search with its result holder, which is kept in a field so
    ''' SearchFormCloseing can read it later. Nothing happens unless ParmKanriId is nonzero. On OK
    ''' it fills the code, name and department. On any other result it restores the last radio
    ''' choice and reloads through TxtShainCode_GotFocus4_8.
    ''' </summary>
    Public Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        Try

            nkyShainSearchDataHolder = holder

            ' These defaults mean a Nothing holder leaves parentKanriId at 0, so the method then
            ' does nothing.
            Dim parentKanriId As Integer = 0
            Dim parentResult As System.Windows.Forms.DialogResult = DialogResult.None

            If Not (nkyShainSearchDataHolder Is Nothing) Then
                parentKanriId = nkyShainSearchDataHolder.ParmKanriId
                parentResult = nkyShainSearchDataHolder.ParmResult
            End If

            If parentKanriId <> 0 Then

                If parentResult = Windows.Forms.DialogResult.OK Then

                    ' Scans table 0 for the row whose column 0 equals the chosen ID. Column 1
                    ' holds the code, column 2 the name and column 5 the department. If no row
                    ' matches, the code box and labels keep their previous values.
                    For i As Integer = 0 To nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows.Count - 1

                        If NInt(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(0)) = nkyShainSearchDataHolder.ParmKanriId Then
                            txtShainCode.DBValue = nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(1)
                            Me.lblShainName.Text = NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(2))
                            Me.lblBukaName.Text = NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(5))
                            Exit For
                        End If
                    Next

                    ' Reset after use. SearchFormCloseing takes a ParmKanriId of 0 as "no choice"
                    ' and restores the previous radio option.
                    nkyShainSearchDataHolder.ParmKanriId = 0

                    ' When focus is still on the code box, this path only moves focus to the count
                    ' field and does no reload here.
                    If Me.ActiveControl Is Me.txtShainCode Then
                        txtFuyosu.Focus()
                    Else

                        Dim eamPage As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
                        Dim shainInfoData As NkyShainInfoData = eamPage.NkyShainInfoInputData.NkyShainInfoData
                        Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow = DirectCast(shainInfoData.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

                        '変更前の社員コードと今回の社員コードが違っていれば処理する。
                        If Not NStr(shainInfoRow.NShainCode).Equals(RTrim(NStr(txtShainCode.DBValue))) Then
                            Call Me.TxtShainCode_GotFocus4_8()
                        Else
                            ' When the code is unchanged, only the parent's employee list is
                            ' refreshed and this page's data is not reloaded.
                            eamPage.GetShainListData(0)
                        End If

                        ' Recomputes the neighbouring employee IDs for the current radio filter.
                        ' Both calls take the same kanriID and the three option buttons.
                        cugiKanriID = eamPage.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                        maeKanriID = eamPage.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

                    End If

                    ' Records the checked radio option as 0, 1 or 2. The cancel paths restore this
                    ' value.
                    If optShainSentaku1.Checked Then
                        lastShainSentaku = 0
                    ElseIf optShainSentaku2.Checked Then
                        lastShainSentaku = 1
                    Else
                        lastShainSentaku = 2
                    End If

                Else

                    ' Not OK: puts the radio options back to the last recorded choice and pushes
                    ' that status to the parent before reloading.
                    Select Case lastShainSentaku
                        Case 0
                            optShainSentaku1.Checked = True
                        Case 1
                            optShainSentaku2.Checked = True
                        Case 2
                            optShainSentaku3.Checked = True
                    End Select

                    Dim eamPage = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                    eamPage.shainStatus = lastShainSentaku

                    Call Me.TxtShainCode_GotFocus4_8()

                End If
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the search form closes. It either restores or records the radio choice, recomputes
    ''' the neighbour IDs, then disposes the search form. It also clears both the form and holder
    ''' fields so the next search starts fresh.
    ''' </summary>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing
        Try
            Dim parentForm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            ' Restore branch: taken when OK was not pressed, or when ParmKanriId is 0. For
            ' example, okButtonFlg True with ParmKanriId 42 takes the Else branch, which records
            ' the checked option instead.
            If form.okButtonFlg = False Or nkyShainSearchDataHolder.ParmKanriId.Equals(0) Then
                Select Case lastShainSentaku
                    Case 0
                        Me.optShainSentaku1.Checked = True
                        parentForm.shainStatus = 0
                    Case 1
                        Me.optShainSentaku2.Checked = True
                        parentForm.shainStatus = 1
                    Case 2
                        parentForm.shainStatus = 2
                        Me.optShainSentaku3.Checked = True
                End Select
            Else

                If Me.optShainSentaku1.Checked Then
                    lastShainSentaku = 0
                    parentForm.shainStatus = 0
                ElseIf Me.optShainSentaku2.Checked Then
                    lastShainSentaku = 1
                    parentForm.shainStatus = 1
                Else
                    lastShainSentaku = 2
                    parentForm.shainStatus = 2
                End If
            End If

            cugiKanriID = parentForm.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            maeKanriID = parentForm.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            form.Dispose()
            form = Nothing
            nkyShainSearchDataHolder = Nothing
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#Region "社員コードでフォーカス取得時"

    ''' <summary>
    ''' Looks up the typed code in the data that GetData returns for mode 5 and the current kanriID,
    ''' then validates it according to processMode. Every early Return puts focus back on the code
    ''' box before anything is saved. Otherwise it saves and writes the current employee, then
    ''' reloads everything for the found ID.
    ''' </summary>
    Private Sub TxtShainCode_GotFocus4_8()

        Try

            Dim eamPage As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
            Dim shainUI As New NkyShainInfoInputBusinessLogicGW
            Dim shainData As NkyShainInfoInputResultData = shainUI.GetData(eamPage.UserContext, 5, kanriID)

            'ページデータの最新化に必要な情報（社員ステータス、社員コード）を比較するために使用
            Dim Row As DataRow
            Dim ds As DataSet = shainData.ShainInfoInputData
            Dim shainstatus As String = String.Empty
            ' Option 1 applies no status filter, option 2 filters on status 1 and option 3 on
            ' status 3. For example, code "A01 " with option 3 gives the filter ShainCode = 'A01'
            ' and ShainStatus=3.
            If Me.optShainSentaku2.Checked = True Then
                shainstatus = "1"
            ElseIf Me.optShainSentaku3.Checked = True Then
                shainstatus = "3"
            End If

            Dim rows() As DataRow
            If Me.optShainSentaku1.Checked = True Then
                ' Trailing spaces are trimmed and single quotes doubled so the code forms a valid
                ' DataTable.Select string literal.
                rows = ds.Tables(0).Select("ShainCode = '" + NStr(txtShainCode.DBValue).TrimEnd.Replace("'", "''") + "'")
            Else
                rows = ds.Tables(0).Select("ShainCode = '" + NStr(txtShainCode.DBValue).TrimEnd.Replace("'", "''") + "' and ShainStatus=" & shainstatus)
            End If
            ' KanID stays 0 when no row matches. That 0 drives the validation below and is also
            ' what gets assigned to kanriID afterwards.
            Dim KanID As Integer = 0

            If rows.Length > 0 Then
                Row = rows(0)
                KanID = NInt(Row.Item("KanriID"))
            End If

            ' In processMode 1 a blank code only refocuses. If the code matches an existing row,
            ' the duplicate message is shown and only Yes continues. When syaYinNyuyokuKodoHosiki
            ' is "1" or "2", a code that fails IsValidNumericShainCode asks again the same way.
            If processMode = 1 Then
                If String.Empty.Equals(Trim(NStr(txtShainCode.DBValue))) Then
                    Me.txtShainCode.Focus()
                    Return
                End If

                If KanID <> 0 Then
                    If Not UIUtil.ShowMessage(eamPage.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                        Me.txtShainCode.Focus()
                        Return
                    End If
                End If

                If "1".Equals(syaYinNyuyokuKodoHosiki) Or "2".Equals(syaYinNyuyokuKodoHosiki) Then
                    If Not IsValidNumericShainCode(RTrim(NStr(txtShainCode.DBValue))) Then
                        If Not UIUtil.ShowMessage(eamPage.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                            Me.txtShainCode.Focus()
                            Return
                        End If
                    End If
                End If

            Else
                ' In other modes the code must already exist. If it is not found, the box is
                ' marked in error. Unless the answer is Yes, the text is reset to Code and focus
                ' returns to the box.
                If String.Empty.Equals(Trim(NStr(txtShainCode.DBValue))) Then
                    Me.txtShainCode.Focus()
                    Return
                ElseIf KanID = 0 Then
                    txtShainCode.SetError()
                    If Not UIUtil.ShowMessage(eamPage.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                        txtShainCode.Text = Code
                        Me.txtShainCode.Focus()
                        Return
                    End If
                End If
            End If

            ' The page is saved and written with parKanriID before it is reassigned below, so the
            ' edits go to the employee that was shown before the switch.
            PageSave()

            Dim shainSetDB As New NkyShainInfoInputBusinessLogicGW
            shainSetDB.SetData(UserContext, eamPage.NkyShainInfoInputData, eamPage.parKanriID, False)

            '現在の選択状態を退避
            If Me.optShainSentaku1.Checked Then
                lastShainSentaku = 0
            ElseIf Me.optShainSentaku2.Checked Then
                lastShainSentaku = 1
            Else
                lastShainSentaku = 2
            End If

            eamPage.shainStatus = lastShainSentaku

            '再度社員リストデータを取得
            eamPage.GetShainListData(0)

            ' The new ID is set only after the write above. It is then shared with the parent so
            ' GetShainData loads the selected employee.
            Me.kanriID = KanID
            eamPage.parKanriID = Me.kanriID

            '選択された社員情報を取得
            eamPage.GetShainData(kanriID, True)

            ' Reloads this page in sequence: read the page data, prepare the birthday display,
            ' fill the controls, then set control states. Focus moves to the count field last.
            GetPageData()

            'DBから取得した生年月日を和暦で表示する準備
            ChangeBirthdayDisplay()

            'ページデータをコントロールにセット
            SetPageData()

            SetPageControl()

            txtFuyosu.Focus()

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try

    End Sub
#End Region

#Region "JalnorexGuideIFコールバック処理(付与者)"

    ''' <summary>
    ''' Guide callback for the dependants sheet. An empty code is ignored. Otherwise the code goes
    ''' to column 5 and the name to column 6 of guideRowIndex. The code is also written into the
    ''' cell that was active, and the active cell then moves two columns right.
    ''' </summary>
    Public Sub JalnorexGuideCallBack(ByVal holder As NkyJalnorexGuide2DataHolder) Implements NkyJalnorexGuide2Interface.JalnorexGuideCallBack
        Try
            '選択コードに値がなければ処理しない
            If String.Empty.Equals(holder.RetSelectCode) Then
                Exit Sub
            End If

            ' skipNextGuideCallBack is one-shot. When it is set, this call only clears it and
            ' returns focus to the sheet, and nothing is written.
            If skipNextGuideCallBack = True Then
                skipNextGuideCallBack = False
                Me.AffermButton.Focus()
                Me.shtFuyoSha.Focus()
                Exit Sub
            End If

            ' The active cell is captured before focus moves, so the code can be written back to
            ' that same cell afterwards.
            Dim pos = New Position(shtFuyoSha.ActivePosition.Column, shtFuyoSha.ActivePosition.Row)

            shtFuyoSha.SetDBValue(New Position(5, Me.guideRowIndex), NStr(holder.RetSelectCode), False, False, "オーバーフローが発生しました。")
            AffermButton.Focus()
            shtFuyoSha.Focus()

            shtFuyoSha(pos.Column, pos.Row).Value = NStr(holder.RetSelectCode)

            shtFuyoSha.SetDBValue(New Position(6, Me.guideRowIndex), NStr(holder.RetSelectName), False, False, "オーバーフローが発生しました。")
            ' If the active cell was the code column 5, this lands on column 7, past the name in
            ' column 6.
            shtFuyoSha.ActivePosition = New Position(shtFuyoSha.ActivePosition.Column + 2, shtFuyoSha.ActivePosition.Row)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#End Region

#Region "フィールドチェック"

    ''' <summary>
    ''' Returns True when DateUtil.ToChristianEra accepts the era date. Only a FormatException
    ''' counts as invalid; any other exception propagates to the caller.
    ''' </summary>
    Private Function checkDate(ByVal jpnEra As Integer, ByVal year As Integer, ByVal month As Integer, ByVal day As Integer) As Boolean
        Dim dUtil As New DateUtil

        Try

            '日付有効性チェック
            dUtil.ToChristianEra(jpnEra, year, month, day)

            Return True

        Catch FormatEx As FormatException
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Checks year, then month, then day against DateUtil's Western-calendar ranges. Each range
    ''' depends on the parts already checked. IsDate on "year/month/day" is the final check.
    ''' </summary>
    Private Function ChristianEraCheckDate(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer) As Boolean

        Dim vRange As DateUtil.ValueRange
        ' 年
        vRange = dUtil.GetChristianYearRange
        If year > vRange.Max Then
            Return False
        End If
        If year < vRange.Min Then
            Return False
        End If
        ' 月
        vRange = dUtil.GetChristianMonthRange(year)
        If month > vRange.Max Then
            Return False
        End If
        If month < vRange.Min Then
            Return False
        End If
        ' 日
        vRange = dUtil.GetChristianDayRange(year, month)
        If day > vRange.Max Then
            Return False
        End If
        If day < vRange.Min Then
            Return False
        End If

        Return IsDate(year & "/" & month & "/" & day)

    End Function

    ''' <summary>
    ''' Reads the sheet row and passes it to the clamping overload. The stored era value is shifted
    ''' by one before it is matched against EraNumber, so a stored 0 matches era number 1. Year,
    ''' month and day come from columns 8, 10 and 12.
    ''' </summary>
    Private Function AdjustDate(ByVal rowIndex As Integer) As Boolean

        Dim day As String
        Dim jpnEraInt As Integer
        Dim dUtil As New DateUtil
        Dim month As String
        Dim adjustFlg As Boolean = True
        Dim year As String

        jpnEraInt = NInt(shtFuyoSha.GetDBValue(New Position(7, rowIndex))) + 1
        year = NStr(shtFuyoSha.GetDBValue(New Position(8, rowIndex)))
        month = NStr(shtFuyoSha.GetDBValue(New Position(10, rowIndex)))
        day = NStr(shtFuyoSha.GetDBValue(New Position(12, rowIndex)))

        Return AdjustDate(rowIndex, jpnEraInt, year, month, day)

    End Function

    ''' <summary>
    ''' Looks up the era name by EraNumber and returns True untouched if none matches. It then
    ''' clamps year, month and day in order, writing any clamped part back to the sheet and
    ''' returning False. A blank part ends the check with True, even if an earlier part was already
    ''' clamped.
    ''' </summary>
    Private Function AdjustDate(ByVal rowIndex As Integer, ByVal jpnEraInt As Integer, ByVal year As String, ByVal month As String, ByVal day As String) As Boolean

        Dim i As Integer
        Dim vRange As DateUtil.ValueRange
        Dim adjustFlg As Boolean = True

        Dim jpn As String
        For i = 0 To dUtil.JapaneseEraInfoCollectionCount - 1
            If jpnEraInt = dUtil.JapaneseEraInfoCollectionInfo(i).EraNumber Then
                jpn = dUtil.JapaneseEraInfoCollectionInfo(i).Name
                Exit For
            End If
        Next
        If jpn = "" Then
            Return True
        End If

        ' 年
        If year = "" Then
            Return True
        End If
        ' For example, if the era's year range were 1 to 30, a year of 35 becomes "30" in column
        ' 8. The month range is then taken for year 30.
        vRange = dUtil.GetYearRange(jpn)
        If CInt(year) > vRange.Max Then
            year = vRange.Max.ToString()
            shtFuyoSha.SetDBValue(New Position(8, rowIndex), year, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        ElseIf CInt(year) < vRange.Min Then
            year = vRange.Min.ToString()
            shtFuyoSha.SetDBValue(New Position(8, rowIndex), year, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        End If
        ' 月
        If month = "" Then
            Return True
        End If
        ' The month range uses the possibly clamped year, and the day range below uses the clamped
        ' year and month. Later parts are therefore always checked against corrected earlier
        ' parts.
        vRange = dUtil.GetMonthRange(jpn, CInt(year))
        If CInt(month) > vRange.Max Then
            month = vRange.Max.ToString()
            shtFuyoSha.SetDBValue(New Position(10, rowIndex), month, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        ElseIf CInt(month) < vRange.Min Then
            month = vRange.Min.ToString()
            shtFuyoSha.SetDBValue(New Position(10, rowIndex), month, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        End If
        ' 日
        If day = "" Then
            Return True
        End If
        vRange = dUtil.GetDayRange(jpn, CInt(year), CInt(month))
        If CInt(day) > vRange.Max Then
            day = vRange.Max.ToString()
            shtFuyoSha.SetDBValue(New Position(12, rowIndex), day, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        ElseIf CInt(day) < vRange.Min Then
            day = vRange.Min.ToString()
            shtFuyoSha.SetDBValue(New Position(12, rowIndex), day, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        End If

        Return adjustFlg

    End Function

    ''' <summary>
    ''' Same clamping as the era overload but for Western-calendar dates, with no era lookup. Blank
    ''' parts stop the check with True, and any clamped part is written back to its sheet column
    ''' with a False result.
    ''' </summary>
    Private Function ChristianEraAdjustDate(ByVal rowIndex As Integer) As Boolean

        Dim day, month, year As String
        Dim vRange As DateUtil.ValueRange
        Dim adjustFlg As Boolean = True

        year = NStr(shtFuyoSha.GetDBValue(New Position(8, rowIndex)))
        month = NStr(shtFuyoSha.GetDBValue(New Position(10, rowIndex)))
        day = NStr(shtFuyoSha.GetDBValue(New Position(12, rowIndex)))

        ' 年
        If year = "" Then
            Return True
        End If
        vRange = dUtil.GetChristianYearRange
        If CInt(year) > vRange.Max Then
            year = vRange.Max.ToString()
            shtFuyoSha.SetDBValue(New Position(8, rowIndex), year, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        ElseIf CInt(year) < vRange.Min Then
            year = vRange.Min.ToString()
            shtFuyoSha.SetDBValue(New Position(8, rowIndex), year, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        End If

        ' 月
        If month = "" Then
            Return True
        End If
        vRange = dUtil.GetChristianMonthRange(CInt(year))
        If CInt(month) > vRange.Max Then
            month = vRange.Max.ToString()
            shtFuyoSha.SetDBValue(New Position(10, rowIndex), month, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        ElseIf CInt(month) < vRange.Min Then
            month = vRange.Min.ToString()
            shtFuyoSha.SetDBValue(New Position(10, rowIndex), month, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        End If

        ' 日
        If day = "" Then
            Return True
        End If
        vRange = dUtil.GetChristianDayRange(CInt(year), CInt(month))
        If CInt(day) > vRange.Max Then
            day = vRange.Max.ToString()
            shtFuyoSha.SetDBValue(New Position(12, rowIndex), day, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        ElseIf CInt(day) < vRange.Min Then
            day = vRange.Min.ToString()
            shtFuyoSha.SetDBValue(New Position(12, rowIndex), day, False, False, "オーバーフローが発生しました。")
            adjustFlg = False
        End If

        Return adjustFlg

    End Function

    ''' <summary>
    ''' Looks up the era name, then checks the year against that era's range. If no era matches, an
    ''' empty name is passed to GetYearRange. A FormatException yields False.
    ''' </summary>
    Private Function checkYear(ByVal jpnEra As Integer, ByVal year As Integer) As Boolean
        Try
            Dim i As Integer
            Dim jpn As String = String.Empty
            For i = 0 To dUtil.JapaneseEraInfoCollectionCount - 1
                If jpnEra = dUtil.JapaneseEraInfoCollectionInfo(i).EraNumber Then
                    jpn = dUtil.JapaneseEraInfoCollectionInfo(i).Name
                    Exit For
                End If
            Next
            If year > dUtil.GetYearRange(jpn).Max OrElse year < dUtil.GetYearRange(jpn).Min Then
                Return False
            End If
            Return True
        Catch FormatEx As FormatException
            Return False
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Entering any of these override-capable boxes enables the override function key. The
    ''' special-deduction amount is the exception: while its target checkbox is checked, the key
    ''' stays off.
    ''' </summary>
    Private Sub txtOverrideItem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoRoshinsu.Enter, txtFuyoShogaiTotal.Enter, txtFuyoShogaiTokuSu.Enter, txtFuyoShogaiDotokuSu.Enter, txtFuyoRoshingaisu.Enter, txtFuyoRojinsu.Enter, txtFuyoTokuteisu.Enter, txtFuyoTotal.Enter, txtFuyosu.Enter, txtGensenFuyosu.Enter, txtSpecialKojoGaku.Enter
        If Me.txtSpecialKojoGaku Is sender Then
            If Me.chkSpecialKojoTaishoKbn.Checked = True Then
                Exit Sub
            End If
        End If

        SetFunctionKey(True, KeyType.Override)
    End Sub

    ''' <summary>
    ''' On leaving any of these boxes, txtFuyosu is recoloured by its own override state whichever
    ''' box was left. The special-deduction amount additionally saves and recalculates when
    ''' modified. Its Modified flag is cleared afterwards so the next leave does not repeat the
    ''' work.
    ''' </summary>
    Private Sub txtOverrideItem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuyoRoshinsu.Leave, txtFuyoShogaiTotal.Leave, txtFuyoShogaiTokuSu.Leave, txtFuyoShogaiDotokuSu.Leave, txtFuyoRoshingaisu.Leave, txtFuyoRojinsu.Leave, txtFuyoTokuteisu.Leave, txtFuyoTotal.Leave, txtFuyosu.Leave, txtGensenFuyosu.Leave, txtSpecialKojoGaku.Leave

        If txtFuyosu.IsOverWrite = False Then
            txtFuyosu.BackColor = System.Drawing.Color.FromArgb(216, 228, 248)
        Else
            txtFuyosu.BackColor = System.Drawing.Color.FromArgb(216, 228, 187)
        End If

        If Me.txtSpecialKojoGaku Is sender Then
            If txtSpecialKojoGaku.Modified Then
                PageSave()
                UpdateSpecialKojo()
                txtSpecialKojoGaku.Modified = False
            End If
        End If

        SetFunctionKey(False, KeyType.Override)
    End Sub

    ''' <summary>
    ''' The dependants grid has its own function-key set, enabled while it has focus and disabled on
    ''' leave.
    ''' </summary>
    Private Sub dgdFuyoSha_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgdFuyoSha.Enter
        SetFunctionKey(True, KeyType.Fuyo)
    End Sub

    Private Sub dgdFuyoSha_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgdFuyoSha.Leave
        SetFunctionKey(False, KeyType.Fuyo)
    End Sub

    ''' <summary>
    ''' Skipped while isSetPageData is set, so filling the controls does not trigger a save.
    ''' Checking the box locks the amount. Unchecking makes it editable, in the override state when
    ''' ShainInfoInfo(0).SpecialKojoGakuKbn is True and as plain input otherwise. Both cases then
    ''' save the page and recalculate.
    ''' </summary>
    Private Sub chkSpecialKojoTaishoKbn_CheckedChanged(sender As Object, e As EventArgs) Handles chkSpecialKojoTaishoKbn.CheckedChanged
        If isSetPageData = False Then
            If Me.chkSpecialKojoTaishoKbn.Checked = True Then
                '対象チェックON時は、入力不可
                txtSpecialKojoGaku.UseOverWrite = False
                UIUtil.SetEnable(txtSpecialKojoGaku, False, UIUtil.TextState.Normal)
            Else
                '対象チェックOFF時は、特定対象者金額に合わせてオーバーライトを設定する
                If ShainInfoInfo(0).SpecialKojoGakuKbn = True Then
                    UIUtil.SetEnable(txtSpecialKojoGaku, True, UIUtil.TextState.Override)
                Else
                    UIUtil.SetEnable(txtSpecialKojoGaku, True, UIUtil.TextState.Input)
                End If
            End If


            PageSave()
            UpdateSpecialKojo()
        End If

    End Sub
End Class
