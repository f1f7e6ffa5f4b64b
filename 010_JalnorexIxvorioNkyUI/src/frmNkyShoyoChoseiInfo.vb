' Tab page of the owner entry form that edits category 5 items in the shtOther sheet. Column 0
' holds the item name and column 1 a title print choice. Fixed items (rows with an attribute code,
' ordered by that code) fill the top rows, and user-adjustable items (no attribute code, ordered
' by display order) follow them. InitData takes the three data sets from the parent
' frmNkyShoyoInfoEntry when the tab is selected, and PageSave and the checks use those fields
' without reloading them. Leaving the tab runs PageCheck and then PageSave, which writes cell
' values back to the rows and keeps the procedure layout table in step with the names.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Nky.Data

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.1.1")> _
Partial Public Class frmNkyShoyoChoseiInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

#Region "画面変数"

    ''' <summary>所有者情報_その他</summary>
    Private nkyShoyoSonotaData As NkyShoyoSonotaData

    ''' <summary>所有者構成項目属性</summary>
    Private nkyShoyoKoumokuZokuseiData As NkyShoyoKoumokuZokuseiData

    ''' <summary>手続画面用のレイアウトデータ</summary>
    Private nkyShoyoLayoutData As NkyShoyoLayoutData

    ''' <summary>予約項目ID</summary>
    Private koumokuId As Integer

    ''' <summary>項目属性コード</summary>
    Private koumokuZokuseiCode As String

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "画面イベント"

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     画面ロード </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub frmNkyShoyoChoseiInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Sheet setup runs once at load, and Tab navigation is switched on here;
            ' shtOther_Enter later picks the entry cell from the last key pressed.
            shtOther.Controller.InitSheet()
            shtOther.Controller.IsCellMoveOnTab = True
            shtOther.Controller.IsMoveOnTab = True
        Catch ex As Exception
            ' Errors in the Load handler are shown in a message instead of being thrown out of it.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     前処理 （チェック処理） </summary>
    ''' --------------------------------------------------------------------------------
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try
            ' Focus moves to btnAffirmation first, taking it off the sheet before PageCheck and
            ' PageSave read the cells.
            Me.btnAffirmation.Focus()
            ' When PageCheck returns True, the function returns True and nothing is saved.
            ' Otherwise PageSave runs, and because no Return follows it the function returns
            ' False, as it also does after an exception.
            If Me.PageCheck() Then
                Return True
            End If
            Me.PageSave()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     タブ選択後処理 </summary>
    ''' --------------------------------------------------------------------------------
    Protected Overrides Sub PageAfterSelect()
        Try
            ' SheetEditStrat and the SheetEditEnd call in Finally bracket the reload, so the end
            ' call runs even when InitData or setFocus throws.
            NkyCommon.SheetEditStrat(Nothing, shtOther)
            ' InitData also refreshes the three data set fields from the parent form, and PageSave
            ' relies on that having happened.
            Call Me.InitData()
            Me.setFocus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtOther, False)
        End Try
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     所有者情報_その他取得 </summary>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property NkyShoyoSonotaInfo() As NkyShoyoSonotaData.M_NkyShoyoSonotaRow()
        Get
            ' Fixed items are the category 5 rows that carry an attribute code, sorted by that
            ' code. That order decides which sheet row each item uses, so InitData and PageSave
            ' must see the same order. Select runs again on every read of this property.
            Dim condition As String = "KOUMOKUKBN = '5' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            Return CType(Me.nkyShoyoSonotaData.M_NkyShoyoSonota.Select(condition, "KOUMOKUZOKUSEICODE"), NkyShoyoSonotaData.M_NkyShoyoSonotaRow())
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     所有者情報_その他取得 </summary>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property NkyShoyoSonotaUserInfo() As NkyShoyoSonotaData.M_NkyShoyoSonotaRow()
        Get
            ' User-adjustable items are the category 5 rows without an attribute code, sorted by
            ' display order; they are placed after the fixed rows.
            Dim condition As String = "KOUMOKUKBN = '5' AND KOUMOKUZOKUSEICODE IS NULL"
            Return CType(Me.nkyShoyoSonotaData.M_NkyShoyoSonota.Select(condition, "HYOJIJUNJO"), NkyShoyoSonotaData.M_NkyShoyoSonotaRow())
        End Get
    End Property
    
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     所有者構成項目属性取得 </summary>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property NkyShoyoKoumokuZokuseiInfo() As NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow()
        Get
            ' The result depends on koumokuZokuseiCode, so the field must be set before each read;
            ' InitData assigns it once per fixed row. The code goes into the quoted filter exactly
            ' as it is.
            Dim condition As String = "KOUMOKUKBN = '5' AND KOUMOKUZOKUSEICODE = '" & Me.koumokuZokuseiCode & "'"
            Return CType(Me.nkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokusei.Select(condition), NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow())
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     手続き用レイアウトテーブル取得 </summary>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property NkyShoyoLayoutInfo() As NkyShoyoLayoutData.M_NkyShoyoLayoutRow()
        Get
            ' The result depends on koumokuId, which SetNkyShoyoLayoutData sets. The integer goes
            ' into the filter quoted, so koumokuId 12 gives KOUMOKUID = '12'.
            Dim condition As String = "KOUMOKUKBN = '5' AND KOUMOKUID = '" & CStr(Me.koumokuId) & "'"
            Return CType(Me.nkyShoyoLayoutData.M_NkyShoyoLayout.Select(condition), NkyShoyoLayoutData.M_NkyShoyoLayoutRow())
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     各フォーム項目へ画面データ設定 </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub InitData()
        Try
            ' The cast requires the page to sit on frmNkyShoyoInfoEntry; with any other parent it
            ' throws, and the Catch shows the message.
            Dim frmNkyShoyoInfoEntry As frmNkyShoyoInfoEntry = CType(Me.ParentForm, frmNkyShoyoInfoEntry)
            nkyShoyoSonotaData = frmNkyShoyoInfoEntry.NkyShoyoInfoEntryData.NkyShoyoSonotaData
            nkyShoyoKoumokuZokuseiData = frmNkyShoyoInfoEntry.NkyShoyoInfoEntryData.NkyShoyoKoumokuZokuseiData
            nkyShoyoLayoutData = frmNkyShoyoInfoEntry.NkyShoyoInfoEntryData.NkyShoyoLayoutData

            ' If there are no category 5 rows of either kind, the sheet is left untouched.
            If (Me.NkyShoyoSonotaInfo.Length = 0 AndAlso Me.NkyShoyoSonotaUserInfo.Length = 0) Then
                Exit Sub
            End If

            Dim i As Integer
            ' Fixed row i goes to sheet row i, and each read of Me.NkyShoyoSonotaInfo runs the
            ' Select again.
            For i = 0 To Me.NkyShoyoSonotaInfo.Length - 1
                Dim rowM_NkyShoyoSonota As NkyShoyoSonotaData.M_NkyShoyoSonotaRow = Me.NkyShoyoSonotaInfo(i)
                ' 変数代入
                koumokuZokuseiCode = rowM_NkyShoyoSonota.KoumokuZokuseiCode.Trim()

                ' 行見出し設定
                If Not NkyShoyoKoumokuZokuseiInfo.Length = 0 Then
                    ' The header comes from the first attribute row matching the
                    ' koumokuZokuseiCode set just above. With no match, the header keeps whatever
                    ' caption it already had.
                    shtOther.RowHeaders.Item(i).Caption = NullReplace.NStr(Me.NkyShoyoKoumokuZokuseiInfo(0).NKoumokuZokuseiName).TrimEnd()
                End If

                'コード項目名連動処理 項目名設定
                shtOther.Controller.SetDBValue(New Position(0, i), rowM_NkyShoyoSonota.KoumokuName)

                'コード項目名連動処理 タイトル印刷区分
                If "1".Equals(rowM_NkyShoyoSonota.NTitlePrintKbn) Then
                    ' Data code "1" shows as 0 and "2" as 1 in column 1. Any other code, including
                    ' null, leaves the cell as it was.
                    shtOther.Controller.SetDBValue(New Position(1, i), 0)
                ElseIf "2".Equals(rowM_NkyShoyoSonota.NTitlePrintKbn) Then
                    shtOther.Controller.SetDBValue(New Position(1, i), 1)
                End If

                ' 変数破棄
                rowM_NkyShoyoSonota = Nothing
            Next i
            'ユーザー調整項目データバインド
            Dim IndexCount As Integer = Me.NkyShoyoSonotaInfo.Length
            ' User rows follow the fixed rows: with 3 fixed rows, user row 0 lands on sheet row 3.
            ' Unlike fixed rows, they show NKoumokuName rather than KoumokuName.
            For i = 0 To Me.NkyShoyoSonotaUserInfo.Length - 1
                Dim rowM_NkyShoyoSonotaUser As NkyShoyoSonotaData.M_NkyShoyoSonotaRow = Me.NkyShoyoSonotaUserInfo(i)
                ' The header is 調整 plus the display order padded to two digits. 7 gives 調整07, 12
                ' gives 調整12, and 123 keeps all three digits because PadLeft never truncates.
                shtOther.RowHeaders.Item(IndexCount + i).Caption = "調整" & rowM_NkyShoyoSonotaUser.HyojiJunjo.ToString.PadLeft(2, "0"c)
                shtOther.Controller.SetDBValue(New Position(0, IndexCount + i), rowM_NkyShoyoSonotaUser.NKoumokuName)

                'コード項目名連動処理 タイトル印刷区分
                If "1".Equals(rowM_NkyShoyoSonotaUser.NTitlePrintKbn) Then
                    shtOther.Controller.SetDBValue(New Position(1, IndexCount + i), 0)
                ElseIf "2".Equals(rowM_NkyShoyoSonotaUser.NTitlePrintKbn) Then
                    shtOther.Controller.SetDBValue(New Position(1, IndexCount + i), 1)
                End If

                rowM_NkyShoyoSonotaUser = Nothing
            Next
        Catch ex As Exception
            ' Rows filled before an exception keep their values on the sheet.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     画面項目からデータテーブルへ設定 </summary>
    ''' --------------------------------------------------------------------------------
#Region "PageSave"
    ''' <summary>
    ''' Reads both row groups back from the same sheet positions InitData used. It has no Return, so
    ''' it returns False on every path.
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean
        Try
            Dim frmNkyShoyoInfoEntry As frmNkyShoyoInfoEntry = CType(Me.ParentForm, frmNkyShoyoInfoEntry)

            ' GoTo EndProcess jumps to the label at the end of the Try, skipping all writes when
            ' there are no category 5 rows.
            If (Me.NkyShoyoSonotaInfo.Length = 0 AndAlso Me.NkyShoyoSonotaUserInfo.Length = 0) Then
                GoTo EndProcess
            End If

            Dim i As Integer
            ' A name counts as blank when it is empty after TrimEnd, so a cell holding only spaces
            ' takes the blank branch.
            For i = 0 To Me.NkyShoyoSonotaInfo.Length - 1
                Dim rowM_NkyShoyoSonota As NkyShoyoSonotaData.M_NkyShoyoSonotaRow = Me.NkyShoyoSonotaInfo(i)

                'コード項目名
                If Not String.Empty.Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(0, i))).TrimEnd()) Then
                    'コード項目名連動処理 項目名設定
                    rowM_NkyShoyoSonota.NKoumokuName = NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(0, i))).TrimEnd()
                    ' A non-blank name marks the item as in use, and the trimmed text is stored in
                    ' NKoumokuName.
                    rowM_NkyShoyoSonota.NKoumokuUseFlg = True

                    'コード項目名連動処理 タイトル印刷区分
                    If "0".Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(1, i))).TrimEnd()) Then
                        ' This reverses the InitData mapping: cell value 0 saves "1" and 1 saves
                        ' "2". Any other cell value leaves NTitlePrintKbn unchanged.
                        rowM_NkyShoyoSonota.NTitlePrintKbn = "1"
                    ElseIf "1".Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(1, i))).TrimEnd()) Then
                        rowM_NkyShoyoSonota.NTitlePrintKbn = "2"
                    End If

                    ' 手続画面用レイアウト検索
                    Dim condLayout As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}",
                                                       rowM_NkyShoyoSonota.NKoumokuKbn,
                                                        rowM_NkyShoyoSonota.NKoumokuID)

                    ' 手続き用レイアウトの申請表示名更新
                    Dim layoutRows() As DataRow = Me.nkyShoyoLayoutData.M_NkyShoyoLayout.Select(condLayout)
                    ' Layout rows matching this item's NKoumokuKbn and NKoumokuID take the new
                    ' name as their display name. Rows whose KoumokuHyojiNameKbn is True keep
                    ' their own name. The two values go into the filter unquoted.
                    Dim layoutRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow
                    For Each layoutRow In layoutRows
                        If Not layoutRow.KoumokuHyojiNameKbn Then
                            layoutRow.NKoumokuDisplayName = rowM_NkyShoyoSonota.NKoumokuName
                        End If
                    Next

                Else
                    ' A blank name clears the name and the use flag, but the attribute code is kept
                    ' and the title print code is still saved. For fixed items the layout rows are
                    ' left as they are.
                    rowM_NkyShoyoSonota.NKoumokuName = Nothing
                    rowM_NkyShoyoSonota.NKoumokuUseFlg = False
                    'コード項目名連動処理 タイトル印刷区分
                    If "0".Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(1, i))).TrimEnd()) Then
                        rowM_NkyShoyoSonota.NTitlePrintKbn = "1"
                    ElseIf "1".Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(1, i))).TrimEnd()) Then
                        rowM_NkyShoyoSonota.NTitlePrintKbn = "2"
                    End If
                End If
                ' 変数破棄
                rowM_NkyShoyoSonota = Nothing

            Next i

            'ユーザー調整項目データバインド
            Dim IndexCount As Integer = Me.NkyShoyoSonotaInfo.Length
            ' User rows are read from sheet row IndexCount + i, the same offset InitData wrote
            ' them to.
            For i = 0 To Me.NkyShoyoSonotaUserInfo.Length - 1
                Dim rowM_NkyShoyoSonotaUser As NkyShoyoSonotaData.M_NkyShoyoSonotaRow = Me.NkyShoyoSonotaUserInfo(i)

                'コード項目名
                If Not String.Empty.Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(0, IndexCount + i))).TrimEnd()) Then
                    'コード項目名連動処理 項目名設定
                    rowM_NkyShoyoSonotaUser.NKoumokuName = NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(0, IndexCount + i))).TrimEnd()
                    rowM_NkyShoyoSonotaUser.NKoumokuUseFlg = True
                    'コード項目名連動処理 タイトル印刷区分
                    If "0".Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(1, IndexCount + i))).TrimEnd()) Then
                        rowM_NkyShoyoSonotaUser.NTitlePrintKbn = "1"
                    ElseIf "1".Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(1, IndexCount + i))).TrimEnd()) Then
                        rowM_NkyShoyoSonotaUser.NTitlePrintKbn = "2"
                    End If
                    ' 手続画面用レイアウト検索
                    Dim condLayout As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}",
                                                       rowM_NkyShoyoSonotaUser.NKoumokuKbn,
                                                        rowM_NkyShoyoSonotaUser.NKoumokuID)

                    ' 手続き用レイアウトの申請表示名更新
                    Dim layoutRows() As DataRow = Me.nkyShoyoLayoutData.M_NkyShoyoLayout.Select(condLayout)
                    Dim layoutRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow
                    For Each layoutRow In layoutRows
                        If Not layoutRow.KoumokuHyojiNameKbn Then
                            layoutRow.NKoumokuDisplayName = rowM_NkyShoyoSonotaUser.NKoumokuName
                        End If
                    Next
                Else
                    ' A blank user item is cleared more fully than a fixed one. Its name, use flag
                    ' and NKoumokuZokuseiCode are reset, the title print code is still saved, and
                    ' its layout rows are cleared by SetNkyShoyoLayoutData.
                    rowM_NkyShoyoSonotaUser.NKoumokuName = Nothing
                    rowM_NkyShoyoSonotaUser.NKoumokuUseFlg = False
                    rowM_NkyShoyoSonotaUser.NKoumokuZokuseiCode = Nothing
                    'コード項目名連動処理 タイトル印刷区分
                    If "0".Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(1, IndexCount + i))).TrimEnd()) Then
                        rowM_NkyShoyoSonotaUser.NTitlePrintKbn = "1"
                    ElseIf "1".Equals(NullReplace.NStr(shtOther.Controller.GetDBValue(New Position(1, IndexCount + i))).TrimEnd()) Then
                        rowM_NkyShoyoSonotaUser.NTitlePrintKbn = "2"
                    End If
                    ' NInt turns the row's NKoumokuID into the integer that SetNkyShoyoLayoutData
                    ' stores in koumokuId before it filters.
                    Me.SetNkyShoyoLayoutData(NullReplace.NInt(rowM_NkyShoyoSonotaUser.NKoumokuID))
                End If
                rowM_NkyShoyoSonotaUser = Nothing
            Next


' The label is the target of the early GoTo and sits inside the Try, so the jump stays within the
' block.
EndProcess:
        Catch ex As Exception
            ' An exception stops processing of the remaining rows; rows already written keep their
            ' new values.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

#End Region

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     フォーカス設定 </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub setFocus()
        ' After each reload the cursor goes to column 0 of row 0, the name of the first item.
        shtOther.ActivePosition = New Position(0, 0)
        shtOther.Focus()
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     テーブル内の該当レコードを検索し情報の削除 </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub SetNkyShoyoLayoutData(ByVal delKoumokuId As Integer)

        ' テーブル検索
        ' 変数代入
        Me.koumokuId = delKoumokuId

        ' koumokuId was set just above because NkyShoyoLayoutInfo filters on it, and the property
        ' runs that filter again on every access in this loop.
        Try
            Dim i As Integer
            ' The loop counts down, so if an edited row drops out of the filter result, the rows
            ' still to be visited keep their indices.
            For i = Me.NkyShoyoLayoutInfo.Length - 1 To 0 Step -1
                Dim rowM_NkyShoyoLayout As NkyShoyoLayoutData.M_NkyShoyoLayoutRow = Me.NkyShoyoLayoutInfo(i)
                ' BeginEdit and EndEdit apply the four changes as one edit. The layout row is
                ' detached from the item by clearing its category, ID and display name and setting
                ' its name flag to False.
                rowM_NkyShoyoLayout.BeginEdit()
                rowM_NkyShoyoLayout.NKoumokuKbn = Nothing
                rowM_NkyShoyoLayout.NKoumokuID = DBNull.Value
                rowM_NkyShoyoLayout.NKoumokuDisplayName = Nothing
                rowM_NkyShoyoLayout.NKoumokuHyojiNameKbn = False
                rowM_NkyShoyoLayout.EndEdit()
                ' 変数破棄
                rowM_NkyShoyoLayout = Nothing
            Next i
        Catch ex As Exception
            ' Errors are shown here, so PageSave goes on with the next user row.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     シートエンターイベント </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub shtOther_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtOther.Enter
        Dim i As Integer
        ' Entering with Shift+Tab lands on the last visible column of the bottom row, and the loop
        ' steps left past hidden columns. Plain Tab lands on the first cell, and any other way in
        ' keeps the current position.
        If LastKeyData = (Keys.Tab Or Keys.Shift) Then
            i = shtOther.MaxColumns - 1
            Do While shtOther.Columns(i).Hidden
                i -= 1
            Loop

            shtOther.ActivePosition = New Position(i, shtOther.MaxRows - 1)
        ElseIf LastKeyData = Keys.Tab Then
            shtOther.ActivePosition = New Position(0, 0)
        End If

        ' ClearLastKey is called on every entry, whichever branch ran.
        Me.ClearLastKey()
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     シートセル離脱イベント </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub shtOther_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtOther.LeaveCell
        Dim frmNkyShoyoInfoEntry As frmNkyShoyoInfoEntry = CType(Me.ParentForm, frmNkyShoyoInfoEntry)
        Try
            ' When PageCheck returns False, the move goes ahead. When it returns True, NewPosition
            ' is set to the active cell, which is the one being left, so the cursor stays there.
            ' For example, blanking row 0's name and answering OK restores the name and keeps the
            ' cursor on that cell.
            If (Not Me.PageCheck) Then
                Exit Sub
            End If

            e.NewPosition = New Position(shtOther.ActivePosition.Column, shtOther.ActivePosition.Row)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     入力チェック処理 </summary>
    ''' --------------------------------------------------------------------------------
    Protected Overrides Function PageCheck() As Boolean
        ' Returns True only when the active cell is in column 0 and YoyakuChkErr returns False.
        ' Any other column gives False without running the check.
        If shtOther.ActivePosition.Column = 0 AndAlso
            False = Me.YoyakuChkErr() Then
            Return True
        End If
        Return False
    End Function

#Region "コード名連動チェック"
    ''' <summary>
    ''' Returns False only after the user answers OK to the Nky_Err_YoyakuKoumokuDelete message and
    ''' the name has been put back; every other path returns True.
    ''' </summary>
    Private Function YoyakuChkErr() As Boolean
        'コード項目名
        Dim rowID As Integer
        Dim Message As DialogResult
        Dim frmNkyShoyoInfoEntry As frmNkyShoyoInfoEntry = CType(Me.ParentForm, frmNkyShoyoInfoEntry)

        rowID = shtOther.ActivePosition.Row
        ' Only sheet row 0 is checked, and only when at least one fixed row exists, since row 0
        ' then holds the first fixed item. An empty or spaces-only name there raises the message;
        ' rows below 0 always pass.
        If 0 = rowID _
    AndAlso Me.NkyShoyoSonotaInfo.Length > 0 _
    AndAlso String.Empty.Equals(CStr(shtOther.Item(0, rowID).Text).Trim()) Then
            Message = UIUtil.ShowMessage(CType(frmNkyShoyoInfoEntry.UserContext, UserContextData), "Nky_Err_YoyakuKoumokuDelete", "", "", "", "", "", "")
            If Windows.Forms.DialogResult.OK = Message Then
                ' rowID is 0 here, so the first fixed item's KoumokuName, trimmed at the end, is
                ' written back into the cell.
                shtOther.Controller.SetDBValue(New Position(0, rowID), Me.NkyShoyoSonotaInfo(rowID).KoumokuName.TrimEnd())
                Return False
            Else
                Return True
            End If
        End If
        Return True
    End Function
#End Region

#End Region

End Class
