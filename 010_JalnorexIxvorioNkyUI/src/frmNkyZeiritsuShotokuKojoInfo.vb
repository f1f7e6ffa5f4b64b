' Edits a table of social insurance (社保) thresholds, each with a rate and an added amount, on a
' page hosted by frmNkyZeiritsuInfo, and keeps it in that parent's NkyKyuyoGensenTokurei1Data.
' PageAfterSelect fills the sheet through InitData and turns on the function keys.
' PageBeforeSelect runs PageCheck and DataCheck, then writes the sheet back through PageSave;
' returning True from it stops the page change. F6, F7 and F8 add, insert and delete sheet rows,
' and SetFunctionKey keeps those keys on the parent form in step with focus and with how many rows
' are filled. Error marks that DataCheck sets are cleared by ErrorChange when the user edits.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' Hosted only inside frmNkyZeiritsuInfo: every handler casts ParentForm to that type to reach its
''' data set, user context and function key bar.
''' </summary>
<ClassVersion("12.1.0")>
Public Class frmNkyZeiritsuShotokuKojoInfo
    Inherits frmNkyTreePageBase

#Region "列挙体"
    ''' <summary>
    ''' Sheet column indexes of the three stored values. They are 0, 3 and 6, so ErrorChange's range
    ''' 0 to Kasan - 1 covers columns 0 through 5.
    ''' </summary>
    Private Enum KyuyoGensenTokurei1Column As Integer
        ShahoKojo = 0 '社保
        Ritsu = 3 '割合
        Kasan = 6 '加算額
    End Enum
#End Region

#Region "社会保険料書込(Page1)"
    ''' <summary>
    ''' ページのオープン時処理
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' True cancels the page change. It is returned when PageCheck or DataCheck finds a
        ' problem, or when an exception is shown.
        Try
            ' Clears old error marks before DataCheck sets new ones, so only current duplicates
            ' stay marked.
            Call ErrorChange()
            'フォーカスの設定
            btnAffirmation.Focus()

            If PageCheck() = True Then
                Return True
            End If

            ' DataCheck runs before PageSave because PageSave clears the data table first and has
            ' no duplicate check of its own.
            If DataCheck() = True Then
                Return True
            End If
            '更新処理
            If PageSave() = False Then
                ' PageSave ends without a Return statement, so its result is the Boolean default
                ' False and this branch always runs after a save. The keys are switched off as the
                ' page is left.
                SetFunctionKey(False)
            End If
            Return False

        Catch ex As Exception
            'エラーが発生した場合、メッセージ表示  
            NkyCommon.ShowExceptionMessage(ex)
            Return True
            'イベント処理を中止  
        End Try
    End Function
    ''' <summary>
    ''' ページのオープン終了時処理
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        ' The sheet has to be filled before SetFunctionKey counts filled rows to decide whether F8
        ' is enabled.
        Try
            Call InitData()
            Call SetFunctionKey(True)

        Catch ex As Exception
            'エラーが発生した場合、メッセージ表示  
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F6行追加押下
    ''' </summary>
    Private Sub uclBaseFunction_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            Dim parentForm As frmNkyZeiritsuInfo = Me.ParentForm
            ' The key event still arrives when the bar button is disabled, so the flag on the
            ' parent bar is checked first.
            If parentForm.UclBaseFunctionControl.F6Enabled = False Then
                'ボタンが押下不可の場合
                Exit Sub
            End If
            '行追加
            Dim addRow As Integer = NkyCommon.AddFlexibleRow(Me.btnAffirmation, shtKyuyoSyutokuKojo, 1)
            ' Puts the cursor on the threshold column of the new row so typing can start at once.
            shtKyuyoSyutokuKojo.ActivePosition = New Position(column:=CInt(KyuyoGensenTokurei1Column.ShahoKojo), row:=addRow)

        Catch ex As Exception
            'エラーが発生した場合、メッセージ表示  
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F7行挿入押下
    ''' </summary>
    Private Sub uclBaseFunction_F7KeyDown() Handles MyBase.F7KeyDown
        Try
            Dim parentForm As frmNkyZeiritsuInfo = Me.ParentForm
            If parentForm.UclBaseFunctionControl.F7Enabled = False Then
                'ボタンが押下不可の場合
                Exit Sub
            End If
            '行挿入
            Dim insertRow As Integer = NkyCommon.InsertFlexibleRow(Me.btnAffirmation, shtKyuyoSyutokuKojo, 1)

        Catch ex As Exception
            'エラーが発生した場合、メッセージ表示  
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F8行削除押下
    ''' </summary>
    Private Sub uclBaseFunction_F8KeyDown() Handles MyBase.F8KeyDown
        Try

            Dim parentForm As frmNkyZeiritsuInfo = Me.ParentForm
            If parentForm.UclBaseFunctionControl.F8Enabled = False Then

                'ボタンが押下不可の場合
                Return
            End If
            'キー操作促進(『選択行を削除してもよろしいですか？』)
            Dim res = UIUtil.ShowMessage(parentForm.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "")
            ' Any answer other than Yes leaves the sheet unchanged.
            If res <> DialogResult.Yes Then
                Exit Sub
            End If

            '行削除
            Dim deleteRow As Integer = NkyCommon.DeleteFlexibleRow(Me.btnAffirmation, shtKyuyoSyutokuKojo, 1, 6, True, 0)
            If deleteRow = -1 Then
                '削除行なし（全件削除時）
                Exit Sub
            End If
            shtKyuyoSyutokuKojo.ActivePosition = New Position(column:=CInt(KyuyoGensenTokurei1Column.ShahoKojo), row:=deleteRow)
            ' Puts the cell into edit mode after the move. If the active column is then 0, 2 or 3,
            ' stale error marks are cleared, the same rule as ValueChanged.
            shtKyuyoSyutokuKojo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
            Dim cellPosition As Position = shtKyuyoSyutokuKojo.ActivePosition
            If cellPosition.Column = 0 Or shtKyuyoSyutokuKojo.ActivePosition.Column = 2 Or shtKyuyoSyutokuKojo.ActivePosition.Column = 3 Then
                Call ErrorChange()
            End If
        Catch ex As Exception
            'エラーが発生した場合、メッセージ表示  
            NkyCommon.ShowExceptionMessage(ex)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' ロード時処理
    ''' </summary>
    Private Sub frmNkyZeiritsuShotokuKojoInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Sheet setup runs once at load, before InitData writes any cell values.
            shtKyuyoSyutokuKojo.Controller.InitSheet()
            'Tabキー・Enterキーでセル移動する
            shtKyuyoSyutokuKojo.Controller.IsCellMoveOnTab = True
            shtKyuyoSyutokuKojo.Controller.IsMoveOnTab = True

        Catch ex As Exception
            'エラーが発生した場合、メッセージ表示  
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' スプレッドのLostFocus処理
    ''' </summary>
    Private Sub shtKyuyoSyutokuKojo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles shtKyuyoSyutokuKojo.LostFocus
        '機能キーの設定
        Call SetFunctionKey(False)
    End Sub
    ''' <summary>
    ''' スプレッドのGotFocus処理
    ''' </summary>
    Private Sub shtKyuyoSyutokuKojo_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles shtKyuyoSyutokuKojo.GotFocus
        '機能キーの設定
        Call SetFunctionKey(True)
    End Sub
    ''' <summary>
    ''' データ取込み
    ''' </summary>
    Private Sub InitData()
        ' The inner Try shows the error and returns, and the outer Finally still runs
        ' SheetEditEnd. Every SheetEditStrat is therefore closed, even on failure.
        Try
            Try
                Dim parentForm As frmNkyZeiritsuInfo = Me.ParentForm
                Dim nkyKyuyoGensenTokurei1Data As NkyKyuyoGensenTokurei1Data = parentForm.NkyZeiritsuInfoData.NkyKyuyoGensenTokurei1Data

                Call NkyCommon.SheetEditStrat(Nothing, shtKyuyoSyutokuKojo)
                ' Empties every cell in the sheet so rows left from an earlier load are not kept
                ' when the table is shorter.
                shtKyuyoSyutokuKojo.Clear(New Range(0, 0, shtKyuyoSyutokuKojo.MaxColumns - 1, shtKyuyoSyutokuKojo.MaxRows - 1), CType(1, DataTransferMode))
                If 0 < nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1.Count Then
                    For r As Integer = 0 To nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1.Count - 1
                        ' The sheet grows one row at a time when the table is longer. With 5 data
                        ' rows and a 3-row sheet, a row is added before rows 3 and 4 are written.
                        If r >= shtKyuyoSyutokuKojo.MaxRows Then
                            '行追加
                            NkyCommon.AddFlexibleRow(Me.btnAffirmation, shtKyuyoSyutokuKojo, 1)
                        End If
                        Dim nkyKyuyoGensenTokurei1Row As NkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1Row = nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1(r)
                        shtKyuyoSyutokuKojo.Controller.SetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), r), nkyKyuyoGensenTokurei1Row.ShahoKojo)
                        shtKyuyoSyutokuKojo.Controller.SetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.Ritsu), r), nkyKyuyoGensenTokurei1Row.Ritsu)
                        shtKyuyoSyutokuKojo.Controller.SetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.Kasan), r), nkyKyuyoGensenTokurei1Row.Kasan)


                        nkyKyuyoGensenTokurei1Row = Nothing
                    Next
                    Dim dateUtil As DateUtil = New DateUtil
                    ' The label uses only the first row's StartYmd, as PageSave writes one start
                    ' date to all rows. The label is not changed when the table is empty.
                    Dim strDay = nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1(0).StartYmd
                    ' StartYmd must be exactly eight digits in yyyyMMdd form, or ParseExact throws
                    ' and the inner Catch shows the message.
                    Dim dtDay = Date.ParseExact(strDay, "yyyyMMdd", Nothing)
                    lblTekiyoDate.Text = String.Format("【{0}以後適用分】", dateUtil.ToJapaneseEra(dtDay).Text)

                End If

                'ActivePostion

                shtKyuyoSyutokuKojo.ActivePosition = New Position(0, 0)
                shtKyuyoSyutokuKojo.Focus()
            Catch ex As Exception
                'エラーが発生した場合、メッセージ表示  
                NkyCommon.ShowExceptionMessage(ex)
                Return
            End Try


        Finally
            '終了処理
            NkyCommon.SheetEditEnd(shtKyuyoSyutokuKojo, False)
        End Try
    End Sub
    ''' <summary>
    ''' データチェック 
    ''' </summary>
    ''' <returns>False:エラー無し True:エラー有り</returns>
    Private Function DataCheck() As Boolean
        Try
            Dim parentForm As frmNkyZeiritsuInfo = Me.ParentForm               'データセット
            Dim nkyKyuyoGensenTokurei1Data As NkyKyuyoGensenTokurei1Data = parentForm.NkyZeiritsuInfoData.NkyKyuyoGensenTokurei1Data
            Dim chk As Boolean = False
            Dim nameChk As Boolean = False
            Dim checkSyaho As String = String.Empty
            Dim checkRitsu As String = String.Empty
            ' Each non-blank threshold is compared with every later row. The outer loop stops at
            ' the next-to-last row because the last row has no later partner.
            For i As Integer = 0 To shtKyuyoSyutokuKojo.MaxRows - 2
                Dim syahoKojo As String = String.Empty
                If syahoKojo.Equals(shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), i)).ToString.TrimEnd) Then
                    'nop
                Else
                    For j As Integer = i + 1 To shtKyuyoSyutokuKojo.MaxRows - 1
                        Dim compSyaho As String = String.Empty
                        If compSyaho.Equals(shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), j)).ToString.TrimEnd) Then
                            'nop
                        Else
                            ' A threshold that is not an Integer throws here. The catch shows the
                            ' message and returns True.
                            Dim item1 As Integer = Integer.Parse(shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), i)).ToString.TrimEnd)
                            ' Values are compared as integers after TrimEnd, so "0100" and "100"
                            ' count as duplicates. Blank cells are skipped on either side.
                            Dim item2 As Integer = Integer.Parse(shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), j)).ToString.TrimEnd)
                            If item1 = item2 Then
                                ' Both cells of the pair are marked, and the cursor goes to the
                                ' earlier one.
                                shtKyuyoSyutokuKojo.Controller.SetCellError(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), i))
                                shtKyuyoSyutokuKojo.Controller.SetCellError(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), j))
                                shtKyuyoSyutokuKojo.ActivePosition = New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), i)
                                shtKyuyoSyutokuKojo.Focus()
                                'コード重複チェック
                                chk = True

                            End If
                        End If

                    Next

                End If
                ' Runs after all later rows are compared for one row i, so every partner of that
                ' row is marked before the message shows. If no duplicate is found, the loop ends
                ' and the function returns the Boolean default False.
                If chk Then
                    Call UIUtil.ShowMessage(parentForm.UserContext, "Nky_Err_ShahoKojoDuplicate", "", "", "", "", "", "")
                    Return True
                End If

                If nameChk Then
                    Call UIUtil.ShowMessage(parentForm.UserContext, "Nky_Err_RitsuDuplicate", "", "", "", "", "", "")
                    Return True
                End If
            Next
        Catch ex As Exception
            'エラーが発生した場合、メッセージ表示  
            NkyCommon.ShowExceptionMessage(ex)
            Return True
        End Try
    End Function
    ''' <summary>
    ''' 更新処理
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean
        Dim parentForm As frmNkyZeiritsuInfo = Me.ParentForm
        Dim nkyKyuyoGensenTokurei1Data As NkyKyuyoGensenTokurei1Data = parentForm.NkyZeiritsuInfoData.NkyKyuyoGensenTokurei1Data
        Call NkyCommon.SheetEditStrat(Nothing, shtKyuyoSyutokuKojo)
        Try
        Dim nkyKyuyoGensenTokurei1Row As NkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1Row
        ' StartYmd has to be read before Clear discards the rows. With an empty table, the rows
        ' typed take the start of the business year.
        Dim startYmd As String = parentForm.UserContext.JigyoStartYmd
        ' The date is read before the data table is cleared. When the table is empty, it falls
        ' back to the business year start from the user context.
        If 0 < nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1.Count Then
            startYmd = CStr(nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1.Rows(0)("StartYmd"))
        End If
        ' The table is rebuilt from the sheet each time rather than updated row by row. Any row
        ' not written back below is lost.
        nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1.Clear()
        ' Sorting by the threshold column first makes the saved row order, and so NGyoID,
        ' ascending by threshold.
        shtKyuyoSyutokuKojo.Sort(New GrapeCity.Win.ElTabelle.SortItem(0, False, GrapeCity.Win.ElTabelle.SortOrder.Ascending))
        Dim row As Integer = 0
        For i As Integer = 0 To shtKyuyoSyutokuKojo.MaxRows - 1
            Dim checkSyaho As String = String.Empty
            ' Only rows where both the threshold and the rate are non-blank are saved. A blank
            ' Kasan does not skip the row.
            If checkSyaho.Equals(shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), i)).ToString.TrimEnd) Then
                'nop
            Else
                Dim checkRitsu As String = String.Empty
                If checkRitsu.Equals(shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.Ritsu), i)).ToString.TrimEnd) Then
                    'nop
                Else
                    nkyKyuyoGensenTokurei1Row = nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1.NewM_NkyKyuyoGensenTokurei1Row
                    nkyKyuyoGensenTokurei1Row.NJimushoID = CType(parentForm.UserContext, UserContextData).JimushoID
                    ' NGyoID counts only saved rows and starts at 1. For sorted rows (100, 5),
                    ' (200, blank) and (300, 10), the saved IDs are 1 and 2.
                    row = row + 1
                    nkyKyuyoGensenTokurei1Row.NGyoID = row
                    nkyKyuyoGensenTokurei1Row.NStartYmd = startYmd
                    ' Every saved row gets the same start date and the open-ended end date
                    ' "99999999".
                    nkyKyuyoGensenTokurei1Row.NEndYmd = "99999999"
                    nkyKyuyoGensenTokurei1Row.NShahoKojo = shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), i))
                    nkyKyuyoGensenTokurei1Row.NRitsu = shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.Ritsu), i))
                    nkyKyuyoGensenTokurei1Row.NKasan = shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.Kasan), i))
                    nkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1.AddM_NkyKyuyoGensenTokurei1Row(nkyKyuyoGensenTokurei1Row)
                End If
            End If
        Next
        Finally
            '終了処理
            NkyCommon.SheetEditEnd(shtKyuyoSyutokuKojo, False)
        End Try
    End Function

    '''<summary>
    '''機能キーの設定
    ''' </summary>
    '''<param name="flg">
    '''True：Enable false：Disable
    ''' </param>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        Try
            Dim rowCount As Integer = 0
            Dim parentForm As frmNkyZeiritsuInfo = Me.ParentForm
            If flg = True Then
                '機能キーの制御(行追加・行挿入)
                parentForm.UclBaseFunctionControl.F6KeyText = "行追加"
                parentForm.UclBaseFunctionControl.F6Enabled = True
                parentForm.UclBaseFunctionControl.F7KeyText = "行挿入"
                parentForm.UclBaseFunctionControl.F7Enabled = True
                ' Counts rows by the same rule PageSave uses to save a row: both threshold and
                ' rate are non-blank.
                For i As Integer = 0 To shtKyuyoSyutokuKojo.MaxRows - 1
                    Dim checkSyaho As String = String.Empty
                    If checkSyaho.Equals(shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.ShahoKojo), i)).ToString.TrimEnd) Then
                        'nop
                    Else
                        Dim checkRitsu As String = String.Empty
                        If checkRitsu.Equals(shtKyuyoSyutokuKojo.Controller.GetDBValue(New Position(CInt(KyuyoGensenTokurei1Column.Ritsu), i)).ToString.TrimEnd) Then
                            'nop
                        Else
                            rowCount = rowCount + 1
                        End If
                    End If
                Next
                ' Delete is offered only with at least two filled rows, so the last filled row
                ' cannot be deleted. For example, 2 filled rows enable F8 and 1 disables it.
                If rowCount > 1 Then
                    parentForm.UclBaseFunctionControl.F8KeyText = "行削除"
                    '機能キーの制御(行削除)
                    parentForm.UclBaseFunctionControl.F8Enabled = True
                Else
                    parentForm.UclBaseFunctionControl.F8KeyText = String.Empty
                    '機能キーの制御(行削除無し)
                    parentForm.UclBaseFunctionControl.F8Enabled = False
                End If

            Else
                '機能キーの制御(行追加・行挿入)		
                parentForm.UclBaseFunctionControl.F6KeyText = String.Empty
                ' With focus off the sheet, all three keys are blanked and disabled, so row
                ' operations cannot run.
                parentForm.UclBaseFunctionControl.F6Enabled = False
                parentForm.UclBaseFunctionControl.F7KeyText = String.Empty
                parentForm.UclBaseFunctionControl.F7Enabled = False
                parentForm.UclBaseFunctionControl.F8KeyText = String.Empty
                parentForm.UclBaseFunctionControl.F8Enabled = False

            End If
        Catch ex As Exception
            'エラーが発生した場合メッセージを表示 
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub shtKyuyoSyutokuKojo_ValueChanged(sender As Object, e As ValueChangedEventArgs) Handles shtKyuyoSyutokuKojo.ValueChanged
        Dim cellPosition As Position = shtKyuyoSyutokuKojo.ActivePosition
        ' Edits in columns 0, 2 or 3 clear every error mark in the sheet, not only the mark on the
        ' edited cell.
        If cellPosition.Column = 0 Or shtKyuyoSyutokuKojo.ActivePosition.Column = 2 Or shtKyuyoSyutokuKojo.ActivePosition.Column = 3 Then
            Call ErrorChange()
        End If
    End Sub

    ''' <summary>
    ''' エラーが再設定されたときの処理
    ''' </summary>
    ''' <remarks>エラーに設定されている行のセル格納列にフラグが設定されていてもエラー格納プロパティがFalseの場合の処理</remarks>
    Protected Sub ErrorChange()

        ' Column Kasan (6) is excluded. DataCheck marks only column 0, so all of its marks are in
        ' range.
        For c As Integer = 0 To CInt(KyuyoGensenTokurei1Column.Kasan) - 1
            For index As Integer = 0 To shtKyuyoSyutokuKojo.MaxRows - 1
                shtKyuyoSyutokuKojo.Controller.ClearCellError(New Position(c, index))
            Next
        Next
    End Sub
    ''' <summary>
    ''' オブジェクトのEnter処理
    ''' </summary>
    Private Sub shtKyuyoSyutokuKojo_Enter(sender As Object, e As System.EventArgs) Handles shtKyuyoSyutokuKojo.Enter
        Try
            Dim max As Integer
            ' Keys.Back Or Keys.LButton equals Keys.Tab, so the first test matches Shift+Tab.
            ' Arriving that way moves the cursor to the last visible column of the last row.
            If LastKeyData = (Keys.Back Or Keys.Shift Or Keys.LButton) OrElse LastKeyData = (Keys.ShiftKey Or Keys.Shift) Then
                '画面上の最後の列を探す
                max = shtKyuyoSyutokuKojo.MaxColumns - 1
                ' Steps left past hidden columns so the cursor lands on a cell the user can see.
                Do While shtKyuyoSyutokuKojo.Columns(max).Hidden = True
                    max = max - 1
                Loop
                '前画面からShift+Tabで遷移してきた場合最後の列にする
                shtKyuyoSyutokuKojo.ActivePosition = New Position(column:=max, row:=shtKyuyoSyutokuKojo.MaxRows - 1)

            ElseIf LastKeyData = Keys.Tab OrElse LastKeyData = Keys.Return Then
                '次画面からTabまたはEnterで遷移してきた場合
                shtKyuyoSyutokuKojo.ActivePosition = New Position(column:=0, row:=0)
            End If
            'LastKeyDataをクリア
            ClearLastKey()

        Catch ex As Exception
            'エラーが発生した場合、メッセージ表示  
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub
    ''' <summary>
    ''' LeaveCell時処理
    ''' </summary>
    Private Sub shtKyuyoSyutokuKojo_LeaveCell(sender As Object, e As EventArgs) Handles shtKyuyoSyutokuKojo.LeaveCell
        Try
            ' Recounting on each cell exit keeps F8 current after a threshold or rate is typed or
            ' erased.
            Call Me.SetFunctionKey(True)
        Catch ex As Exception
            '例外エンキャプ:例外が発生した場合
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region
End Class
