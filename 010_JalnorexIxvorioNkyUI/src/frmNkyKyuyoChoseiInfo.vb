' Edits the category '5' rows of the parent entry form's M_NkyKyuyoSonota data in a two-column
' sheet, where column 0 holds the item name and column 1 a title print choice. On each page
' selection, InitData takes the data sets from the parent frmNkyKyuyoInfoEntry and fills the
' sheet: first the rows that have an attribute code, then the user rows that have none. On leaving
' the page, PageCheck guards the switch and PageSave writes the sheet back to the same rows in the
' same order. Clearing a name marks the item unused and, for user rows, also clears its layout
' rows through SetKyuyoLayoutData. The filter properties read the fields koumokuZokuseiCode and
' koumokuId, so callers set those fields first.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.1.0")> _
Public Class frmNkyKyuyoChoseiInfo
    Inherits frmNkyTreePageBase

#Region "メンバー"

    ''' <summary>
    ''' Data sets taken from the parent entry form in InitData; the filter properties and PageSave
    ''' need InitData to have run first, and all edits go to these objects.
    ''' </summary>
    Private kyuyoSonotaData As NkyKyuyoSonotaData
    Private kyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData
    Private kyuyoLayoutData As NkyKyuyoLayoutData

    ''' <summary>
    ''' Filter parameters for NkyKyuyoLayoutInfo and NkyKyuyoKoumokuZokuseiInfo; each property reads
    ''' the current value, so it must be set just before the property is read.
    ''' </summary>
    Private koumokuId As Integer
    Private koumokuZokuseiCode As String

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

#Region "ページ処理"

    ''' <summary>
    ''' ページ切り替え前処理
    ''' </summary>
    ''' <returns>継続可否(true:中止)</returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try
            ' Moves focus off the sheet so the check and save below run with the sheet no longer
            ' focused.
            btnAffirmation.Focus()

            ' True from PageCheck is returned as is and cancels the switch without saving;
            ' otherwise the function falls through with False and the switch goes ahead, also
            ' after a shown exception.
            If PageCheck() Then
                Return True
            End If

            PageSave()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' ページ切り替え後処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()
        Try
            ' The sheet is refilled from the parent's data every time the page is selected, then
            ' the cursor goes to the first name cell.
            InitData()
            SetFocus()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyKyuyoChoseiInfo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Sheet setup runs once at load; the contents are filled later by InitData.
            shtOther.Controller.InitSheet()
            shtOther.Controller.IsCellMoveOnTab = True
            shtOther.Controller.IsMoveOnTab = True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private ReadOnly Property NkyKyuyoSonotaInfo() As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow()
        Get
            Dim Selection As String
            ' Rows with an attribute code fill the top of the sheet, ordered by that code; the
            ' property runs a new Select on every read.
            Selection = "KOUMOKUKBN = '5' AND KOUMOKUZOKUSEICODE IS NOT NULL"

            Return CType(Me.kyuyoSonotaData.M_NkyKyuyoSonota.Select(Selection, "KOUMOKUZOKUSEICODE"), NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow())
        End Get
    End Property

    Private ReadOnly Property NkyKyuyoSonotaUserInfo() As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow()
        Get
            Dim Selection As String
            ' Rows without an attribute code follow the coded rows, ordered by display order.
            Selection = "KOUMOKUKBN = '5' AND KOUMOKUZOKUSEICODE IS NULL"

            Return CType(Me.kyuyoSonotaData.M_NkyKyuyoSonota.Select(Selection, "HYOJIJUNJO"), NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow())
        End Get
    End Property

    Private ReadOnly Property NkyKyuyoKoumokuZokuseiInfo() As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow()
        Get
            Dim Selection As String
            ' The value of koumokuZokuseiCode is placed in the filter in quotes, so it must be set
            ' before this is read; InitData sets it trimmed.
            Selection = "KOUMOKUKBN = '5' AND KOUMOKUZOKUSEICODE = '" & Me.koumokuZokuseiCode & "'"

            Return CType(Me.kyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokusei.Select(Selection), NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow())
        End Get
    End Property

    Private ReadOnly Property NkyKyuyoLayoutInfo() As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow()
        Get
            Dim Selection As String
            ' Picks the layout rows for koumokuId; once a row's KOUMOKUID is cleared, it no longer
            ' matches.
            Selection = "KOUMOKUKBN = '5' AND KOUMOKUID = '" & Me.koumokuId & "'"

            Return CType(Me.kyuyoLayoutData.M_NkyKyuyoLayout.Select(Selection), NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())
        End Get
    End Property

    ''' <summary>
    ''' データ初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()
        Try
            ' Editing is opened here and closed in Finally, so SheetEditEnd also runs on the early
            ' exit and on an exception.
            NkyCommon.SheetEditStrat(Nothing, shtOther)

            Dim tabInfo As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)
            kyuyoSonotaData = tabInfo.NkyKyuyoInfoEntryData.NkyKyuyoSonotaData
            kyuyoKoumokuZokuseiData = tabInfo.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
            kyuyoLayoutData = tabInfo.NkyKyuyoInfoEntryData.NkyKyuyoLayoutData

            ' With no category '5' rows at all, the sheet is left unchanged.
            If (0 = Me.NkyKyuyoSonotaInfo.Length AndAlso 0 = Me.NkyKyuyoSonotaUserInfo.Length) Then
                Exit Sub
            End If

            Dim i As Integer
            Dim index As Integer
            Dim nKyuyoSonotaRow As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
            For index = 0 To Me.NkyKyuyoSonotaInfo.Length - 1
                nKyuyoSonotaRow = Me.NkyKyuyoSonotaInfo(index)
                ' Sets the filter parameter that NkyKyuyoKoumokuZokuseiInfo uses on the next
                ' lines; the row header keeps its caption when no attribute row matches.
                Me.koumokuZokuseiCode = NullReplace.NStr(nKyuyoSonotaRow.NKoumokuZokuseiCode).TrimEnd()

                If (0 <> Me.NkyKyuyoKoumokuZokuseiInfo.Length) Then
                    Me.shtOther.RowHeaders(index).Caption = NullReplace.NStr(Me.NkyKyuyoKoumokuZokuseiInfo(0).NKoumokuZokuseiName)
                End If

                Me.shtOther.Controller.SetDBValue(New Position(0, index), NullReplace.NStr(nKyuyoSonotaRow.NKoumokuName))

                ' Print kind '1' shows as 0 and '2' as 1 in column 1; any other value leaves the
                ' cell unchanged. PageSave maps these back the reverse way.
                If ("1".Equals(NullReplace.NStr(nKyuyoSonotaRow.NTitlePrintKbn))) Then
                    Me.shtOther.Controller.SetDBValue(New Position(1, index), 0)
                ElseIf ("2".Equals(NullReplace.NStr(nKyuyoSonotaRow.NTitlePrintKbn))) Then
                    Me.shtOther.Controller.SetDBValue(New Position(1, index), 1)
                End If

                nKyuyoSonotaRow = Nothing
            Next

            ' User rows are offset by the number of coded rows: with 3 coded rows and 2 user rows,
            ' the user rows land at sheet rows 3 and 4.
            i = Me.NkyKyuyoSonotaInfo.Length
            For index = 0 To Me.NkyKyuyoSonotaUserInfo.Length - 1
                Dim nKyuyoSonotaRow1 As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow = Me.NkyKyuyoSonotaUserInfo(index)
                ' The header shows the display order padded to two digits, so 3 becomes 調整03.
                Me.shtOther.RowHeaders(i + index).Caption = "調整" & nKyuyoSonotaRow1.HyojiJunjo.ToString.PadLeft(2, "0"c)
                Me.shtOther.Controller.SetDBValue(New Position(0, i + index), NullReplace.NStr(nKyuyoSonotaRow1.NKoumokuName))

                If ("1".Equals(NullReplace.NStr(nKyuyoSonotaRow1.NTitlePrintKbn))) Then
                    Me.shtOther.Controller.SetDBValue(New Position(1, i + index), 0)
                ElseIf ("2".Equals(NullReplace.NStr(nKyuyoSonotaRow1.NTitlePrintKbn))) Then
                    Me.shtOther.Controller.SetDBValue(New Position(1, i + index), 1)
                End If
                nKyuyoSonotaRow1 = Nothing
            Next
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtOther, False)
        End Try
    End Sub

    ''' <summary>
    ''' フォーカス設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Function SetFocus() As Boolean
        Try
            ' Puts the cursor in the name cell of the first row.
            Me.shtOther.ActivePosition = New Position(0, 0)
            Me.shtOther.Focus()
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' データ保存
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean
        Try
            Dim tabInfo As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)
            ' Same empty check as InitData; nothing is written when there are no category '5'
            ' rows.
            If (0 = Me.NkyKyuyoSonotaInfo.Length AndAlso 0 = NkyKyuyoSonotaUserInfo.Length) Then
                Exit Function
            End If

            Dim i As Integer
            Dim index As Integer
            Dim nKyuyoSonotaRow As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
            ' Both sets are captured before the loops because clearing a name also clears the
            ' attribute code that the filters test, which can move a row from one set to the other
            ' and shift the mapping between sheet rows and data rows.
            Dim sonotaInfo As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow() = Me.NkyKyuyoSonotaInfo
            Dim sonotaUserInfo As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow() = Me.NkyKyuyoSonotaUserInfo
            For index = 0 To sonotaInfo.Length - 1
                nKyuyoSonotaRow = sonotaInfo(index)

                ' A non-blank name marks the item used; a blank one clears the name, the use flag
                ' and the attribute code. Column 1 is mapped back in both cases: 0 becomes '1', 1
                ' becomes '2', and any other value keeps the stored kind.
                If Not (String.Empty.Equals(Me.shtOther(0, index).Text.TrimEnd())) Then
                    nKyuyoSonotaRow.NKoumokuName = Me.shtOther(0, index).Text.TrimEnd()
                    nKyuyoSonotaRow.NKoumokuUseFlg = True
                    If ("0".Equals(NullReplace.NStr(Me.shtOther(1, index).Value).TrimEnd())) Then
                        nKyuyoSonotaRow.NTitlePrintKbn = "1"
                    ElseIf ("1".Equals(NullReplace.NStr(Me.shtOther(1, index).Value).TrimEnd())) Then
                        nKyuyoSonotaRow.NTitlePrintKbn = "2"
                    End If

                    Dim Selection As String
                    ' Finds the layout rows with the same category and item ID; only rows whose
                    ' KoumokuHyojiNameKbn is False take the new name as their display name, and
                    ' the others keep their own.
                    Selection = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}", nKyuyoSonotaRow.NKoumokuKbn, nKyuyoSonotaRow.NKoumokuID)

                    Dim rows As DataRow() = Me.kyuyoLayoutData.M_NkyKyuyoLayout.Select(Selection)
                    Dim nKyuyoLayoutRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
                    For Each nKyuyoLayoutRow In rows
                        If Not (nKyuyoLayoutRow.KoumokuHyojiNameKbn) Then
                            nKyuyoLayoutRow.NKoumokuDisplayName = nKyuyoSonotaRow.NKoumokuName
                        End If
                    Next
                Else
                    nKyuyoSonotaRow.NKoumokuName = Nothing
                    nKyuyoSonotaRow.NKoumokuUseFlg = False
                    nKyuyoSonotaRow.NKoumokuZokuseiCode = Nothing
                    If ("0".Equals(NullReplace.NStr(Me.shtOther(1, index).Value).TrimEnd())) Then
                        nKyuyoSonotaRow.NTitlePrintKbn = "1"
                    ElseIf ("1".Equals(NullReplace.NStr(Me.shtOther(1, index).Value).TrimEnd())) Then
                        nKyuyoSonotaRow.NTitlePrintKbn = "2"
                    End If
                End If
                nKyuyoSonotaRow = Nothing
            Next

            ' User rows start right after the coded rows, matching the layout InitData built.
            i = sonotaInfo.Length
            For index = 0 To sonotaUserInfo.Length - 1
                Dim nKyuyoSonotaRow1 As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow = sonotaUserInfo(index)

                If Not (String.Empty.Equals(Me.shtOther(0, i + index).Text.TrimEnd())) Then
                    nKyuyoSonotaRow1.NKoumokuName = Me.shtOther(0, i + index).Text.TrimEnd()
                    nKyuyoSonotaRow1.NKoumokuUseFlg = True
                    If ("0".Equals(NullReplace.NStr(Me.shtOther(1, i + index).Value).TrimEnd())) Then
                        nKyuyoSonotaRow1.NTitlePrintKbn = "1"
                    ElseIf ("1".Equals(NullReplace.NStr(Me.shtOther(1, i + index).Value).TrimEnd())) Then
                        nKyuyoSonotaRow1.NTitlePrintKbn = "2"
                    End If

                    Dim Selection As String
                    Selection = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}", nKyuyoSonotaRow1.NKoumokuKbn, nKyuyoSonotaRow1.NKoumokuID)

                    Dim rows As DataRow() = Me.kyuyoLayoutData.M_NkyKyuyoLayout.Select(Selection)
                    Dim nKyuyoLayoutRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
                    For Each nKyuyoLayoutRow In rows
                        If Not (nKyuyoLayoutRow.KoumokuHyojiNameKbn) Then
                            nKyuyoLayoutRow.NKoumokuDisplayName = nKyuyoSonotaRow1.NKoumokuName
                        End If
                    Next

                Else
                    nKyuyoSonotaRow1.NKoumokuName = Nothing
                    nKyuyoSonotaRow1.NKoumokuUseFlg = False
                    nKyuyoSonotaRow1.NKoumokuZokuseiCode = Nothing

                    If ("0".Equals(NullReplace.NStr(Me.shtOther(1, i + index).Value).TrimEnd())) Then
                        nKyuyoSonotaRow1.NTitlePrintKbn = "1"
                    ElseIf ("1".Equals(NullReplace.NStr(Me.shtOther(1, i + index).Value).TrimEnd())) Then
                        nKyuyoSonotaRow1.NTitlePrintKbn = "2"
                    End If

                    ' For a blanked user row, its layout rows are cleared too; blanked coded rows
                    ' do not do this.
                    Me.SetKyuyoLayoutData(NullReplace.NInt(nKyuyoSonotaRow1.NKoumokuID))
                End If
                nKyuyoSonotaRow1 = Nothing
            Next

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    Private Sub SetKyuyoLayoutData(ByVal delKoumokuId As Integer)
        Try
            ' Sets the filter used by NkyKyuyoLayoutInfo, which is re-read on each step of the
            ' loop.
            Me.koumokuId = delKoumokuId
            Dim i As Integer
            ' Runs from the end because each cleared row drops out of the re-run filter, so the
            ' result shrinks by one each step while i falls by one and stays within range.
            For i = Me.NkyKyuyoLayoutInfo.Length - 1 To 0 Step -1
                Dim nKyuyoLayoutRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow = Me.NkyKyuyoLayoutInfo(i)
                nKyuyoLayoutRow.BeginEdit()
                nKyuyoLayoutRow.NKoumokuKbn = Nothing
                nKyuyoLayoutRow.NKoumokuID = DBNull.Value
                nKyuyoLayoutRow.NKoumokuDisplayName = Nothing
                nKyuyoLayoutRow.NKoumokuHyojiNameKbn = False
                nKyuyoLayoutRow.EndEdit()
                nKyuyoLayoutRow = Nothing
            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' セルフォーカス設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtOther_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles shtOther.Enter

        '直前操作がShift-Tabの時
        If LastKeyData = (Keys.Shift Or Keys.Tab) Then
            ' The loop leaves i at the rightmost visible column, and the cursor goes to the last
            ' row there, so Shift+Tab enters the sheet at its end.
            Dim i As Integer

            '右端の表示列まで移動
            For i = shtOther.MaxColumns - 1 To 0 Step -1
                If Not shtOther.Columns(i).Hidden Then Exit For
            Next
            shtOther.ActivePosition = New Position(i, shtOther.MaxRows - 1)

            '直前操作がTAB
        ElseIf LastKeyData = Keys.Tab Then
            shtOther.ActivePosition = New Position(0, 0)
        End If

        ' Clears the stored key so a later Enter without a Tab leaves the position as it is.
        ClearLastKey()

    End Sub

    ''' <summary>
    ''' セルリーブ時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtOther_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles shtOther.LeaveCell
        Dim btnInfo As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)
        Try
            ' When the check passes, the move proceeds; when it reports an error, the new position
            ' is set to the current cell, so the cursor stays where the restored name was written.
            If (Not PageCheck()) Then
                Exit Sub
            End If
            '同行にセル移動
            e.NewPosition = New Position(shtOther.ActivePosition.Column, shtOther.ActivePosition.Row)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ページチェック
    ''' </summary>
    ''' <returns>True:チェックエラー</returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageCheck() As Boolean
        ' Reports an error only when the cursor is in the name column and YoyakuChkErr returns
        ' False; every other case falls through to the default False.
        If 0 = Me.shtOther.ActivePosition.Column AndAlso Not (Me.YoyakuChkErr) Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns False only for row 0 with a blank name after the user answers OK, when row 0 is
    ''' the first attribute-coded row, and the name is then restored from it. Other rows, and a
    ''' user row in row 0, may be blanked without any check.
    ''' </summary>
    Private Function YoyakuChkErr() As Boolean
        Dim tabInfo As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)
        Dim rowIndex As Integer = Me.shtOther.ActivePosition.Row
        If (0 = rowIndex) AndAlso Me.NkyKyuyoSonotaInfo.Length > rowIndex Then
            If String.Empty.Equals(Me.shtOther(0, rowIndex).Text.Trim) _
                AndAlso UIUtil.ShowMessage(tabInfo.UserContext, "Nky_Err_YoyakuKoumokuDelete", "", "", "", "", "", "") = DialogResult.OK Then

                ' The trimmed KoumokuName from the data row replaces the blank cell; any answer
                ' other than OK leaves the cell blank and the function returns True.
                Me.shtOther.Controller.SetDBValue(New Position(0, rowIndex), Me.NkyKyuyoSonotaInfo(rowIndex).KoumokuName.TrimEnd())
                Return False
            End If
        End If
        Return True
    End Function

#End Region

End Class
