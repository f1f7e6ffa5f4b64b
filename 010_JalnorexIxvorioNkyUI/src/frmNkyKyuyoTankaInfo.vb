' Shows the unit-price items of a pay-entry form in the grid shtTanka and writes edits back to the
' typed datasets held by the parent frmNkyKyuyoInfoEntry. PageAfterSelect calls InitData, which
' fills the grid: rows with an attribute code come first, sorted by code, and user rows follow,
' sorted by HYOJIJUNJO. PageSave walks the same two row sets in the same order to copy names,
' values and formula flags back. PageCheck runs on leaving a cell, changing tab and pressing F6,
' and can undo a blanked name. The fields koumokuId, koumokuZokuseiCode and parameterKoumokuId are
' filter inputs for the lookup properties, so each must be set before its property is read.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.2.1")>
Public Class frmNkyKyuyoTankaInfo

#Region "メンバー"
    Private nkyKyuyoTankaInfoResultData As Data.NkyKyuyoInfoEntryResultData
    ''' <summary>
    ''' These dataset fields are assigned in InitData from the parent form's NkyKyuyoInfoEntryData,
    ''' and every filter property reads them, so no property works before InitData has run.
    ''' </summary>
    Private nkyKyuyoTankaData As Data.NkyKyuyoTankaData
    Private nkyKyuyoKoumokuZokuseiData As Data.NkyKyuyoKoumokuZokuseiData
    Private nkyKyuyoKeisanShikiData As Data.NkyKyuyoKeisanShikiData
    Private nkyKyuyoLayoutData As Data.NkyKyuyoLayoutData
    Private nkyKyuyoKeisanData As Data.NkyKyuyoKeisanTableData
    ''' <summary>
    ''' Filter input for NkyKyuyoKeisanShikiInfo and NkyKyuyoLayoutInfo. SetNowData and
    ''' SetKyuyoLayoutData set it, and the F6 handler passes it to the formula dialog.
    ''' </summary>
    Private koumokuId As Integer
    ''' <summary>
    ''' Filter input for NkyKyuyoKoumokuZokuseiInfo. InitData sets it once for each attribute row
    ''' before reading that property.
    ''' </summary>
    Private koumokuZokuseiCode As String
    ''' <summary>
    ''' Filter input for NkyKyuyoKeisanShikiCheckInfo, set by HasSelectCheckErr.
    ''' </summary>
    Private parameterKoumokuId As Integer
    Private kisoKoumokuId As String
    ''' <summary>
    ''' Sheet row where PageCheck last restored a deleted name. LeaveCell sends the cursor back to
    ''' column 0 of this row, and the next PageCheck clears the error mark on it first.
    ''' </summary>
    Private row As Integer
    ''' <summary>
    ''' KoumokuID strings of user rows that already had a name when InitData ran. PageSave checks
    ''' this list to tell newly named formula items from existing ones.
    ''' </summary>
    Private OldKoumokuIDs As New ArrayList()
    ''' <summary>
    ''' KoumokuID strings of user rows that have a name and a formula flag but are not in
    ''' OldKoumokuIDs. PageSave hands this list to the parent as TankaKoumokuIDsArray.
    ''' </summary>
    Private TankaKoumokuIDs As New ArrayList()
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "共通入力情報取得"

    ''' <summary>
    ''' Rows of KOUMOKUKBN 2 that have an attribute code, sorted by that code. They fill the sheet
    ''' from row 0. Each read runs Select again, so the result follows the current table contents.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoTankaInfo() As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            Dim filterText As String = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            Dim sortedRows() As DataRow = nkyKyuyoTankaData.M_NkyKyuyoTanka.Select(filterText, "KOUMOKUZOKUSEICODE")
            Return DirectCast(sortedRows, Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow())
        End Get
    End Property

    ''' <summary>
    ''' Rows of KOUMOKUKBN 2 with no attribute code, sorted by HYOJIJUNJO. In the sheet they start
    ''' right after the last attribute row.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoTankaUserInfo() As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            Dim filterText As String = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE IS NULL"
            Dim sortedRows() As DataRow = nkyKyuyoTankaData.M_NkyKyuyoTanka.Select(filterText, "HYOJIJUNJO")
            Return DirectCast(sortedRows, Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow())
        End Get
    End Property

#End Region

#Region "単価項目属性情報"

    ''' <summary>
    ''' 表示行数に応じた単価項目属性情報取得
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKoumokuZokuseiInfo() As Data.NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow()
        Get
            ' Matches on the koumokuZokuseiCode field as it was last set, so the caller must set
            ' that field first.
            Dim filterText As String = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE = '" & koumokuZokuseiCode & "'"
            Dim sortedRows() As DataRow = nkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokusei.Select(filterText)
            Return DirectCast(sortedRows, Data.NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow())
        End Get
    End Property

#End Region

#Region "計算式情報取得"

    ''' <summary>
    ''' 表示行数に応じた計算式情報取得 
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKeisanShikiInfo() As Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            Dim filterText As String = "KOUMOKUKBN = '1' AND KOUMOKUID = '" & koumokuId & "'"
            Dim sortedRows() As DataRow = nkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(filterText)
            Return DirectCast(sortedRows, Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        End Get
    End Property

#End Region

#Region "表示行数に応じた給与明細フォーマット情報格納"

    Private ReadOnly Property NkyKyuyoLayoutInfo() As Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow()
        Get
            ' Layout rows for KOUMOKUKBN 2 and the current koumokuId. Once a row's KOUMOKUID is
            ' cleared, it no longer matches this filter.
            Dim filterText As String = "KOUMOKUKBN = '2' AND KOUMOKUID = '" & koumokuId & "'"
            Dim sortedRows As DataRow() = nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(filterText)
            Return DirectCast(sortedRows, Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())
        End Get
    End Property

#End Region

#Region "選択チェック用計算式情報取得"

    ''' <summary>
    ''' 単価項目の選択項目チェック用計算式情報取得 
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKeisanShikiCheckInfo() As Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' Formula rows whose parameter is the unit-price item parameterKoumokuId. A non-empty
            ' result means some formula uses that item.
            Dim filterText As String = "PARAMETERKOUMOKUKBN = '2' AND PARAMETERKOUMOKUID = '" & parameterKoumokuId & "'"
            Dim sortedRows() As DataRow = nkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(filterText)
            Return DirectCast(sortedRows, Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        End Get
    End Property

#End Region

    Private Sub frmNkyKyuyoTankaInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only sets up the sheet and Tab movement between cells. Data is loaded later, in
        ' PageAfterSelect.
        Try
            shtTanka.Controller.InitSheet()
            shtTanka.Controller.IsCellMoveOnTab = True
            shtTanka.Controller.IsMoveOnTab = True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#Region "画面遷移時、画面初期化処理"

    ''' <summary>
    ''' 画面初期化処理
    ''' </summary>
    Private Sub InitData()

        Try
            ' SheetEditStrat is paired with SheetEditEnd in the Finally block. That ends the edit
            ' state even after the early Exit Sub or an exception.
            NkyCommon.SheetEditStrat(Nothing, shtTanka)

            ' CType throws if the parent is not frmNkyKyuyoInfoEntry, and the Catch below then
            ' shows the message.
            Dim entryForm As frmNkyKyuyoInfoEntry = CType(Me.ParentForm, frmNkyKyuyoInfoEntry)
            nkyKyuyoTankaData = entryForm.NkyKyuyoInfoEntryData.NkyKyuyoTankaData
            nkyKyuyoKoumokuZokuseiData = entryForm.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
            nkyKyuyoKeisanShikiData = entryForm.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData
            nkyKyuyoKeisanData = entryForm.NkyKyuyoInfoEntryData.NkyKyuyoKeisanTableData
            nkyKyuyoLayoutData = entryForm.NkyKyuyoInfoEntryData.NkyKyuyoLayoutData

            ' With no unit-price rows at all, the grid is left as it is. The Finally block still
            ' runs.
            If NkyKyuyoTankaInfo.Length = 0 AndAlso NkyKyuyoTankaUserInfo.Length = 0 Then
                Exit Sub
            End If

            Dim index As Integer
            Dim j As Integer
            For index = 0 To NkyKyuyoTankaInfo.Length - 1
                Dim nkyKyuyoTanka As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow = NkyKyuyoTankaInfo(index)
                ' Sets the filter code before the attribute lookup below. Trailing blanks are
                ' trimmed before the code goes into the filter.
                koumokuZokuseiCode = NullReplace.NStr(nkyKyuyoTanka.NKoumokuZokuseiCode).TrimEnd
                ' The row header gets the attribute name only when a matching attribute row
                ' exists. Otherwise the header keeps its current caption.
                If 0 <> NkyKyuyoKoumokuZokuseiInfo.Length() Then
                    shtTanka.RowHeaders(index).Caption = NullReplace.NStr(NkyKyuyoKoumokuZokuseiInfo(0).NKoumokuZokuseiName)
                End If
                ' Column layout used by every method here: 0 is the name, 1 is NHikazei, 2 is the
                ' formula flag as 1 or 0, and 3 is the formula button cell.
                shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, index), NullReplace.NStr(nkyKyuyoTanka.NKoumokuName))
                shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, index), NullReplace.NStr(nkyKyuyoTanka.NHikazei))
                ' The flag is compared as the text "True". False, null and anything else give 0.
                If NullReplace.NStr(nkyKyuyoTanka.NKeisanShikiUseFlg) = "True" Then
                    shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, index), 1)
                Else
                    shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, index), 0)
                End If
            Next
            ' User row j goes to sheet row i + j. For example, with 3 attribute rows, user row 0
            ' lands on sheet row 3.
            Dim i = NkyKyuyoTankaInfo.Length
            For j = 0 To NkyKyuyoTankaUserInfo.Length - 1
                Dim nkyKyuyoTankaUser As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow = NkyKyuyoTankaUserInfo(j)
                ' Records user items that are already named at load, so PageSave can pick out only
                ' the newly added formula items.
                If Not nkyKyuyoTankaUser.KoumokuName Is Nothing AndAlso Not String.Empty.Equals(nkyKyuyoTankaUser.KoumokuName) Then
                    OldKoumokuIDs.Add(nkyKyuyoTankaUser.KoumokuID.ToString())
                End If
                ' The caption ends with HyojiJunjo padded to two digits: 7 becomes "07", and 12
                ' stays "12".
                shtTanka.RowHeaders(i + j).Caption = "単価" & nkyKyuyoTankaUser.HyojiJunjo.ToString.PadLeft(2, CChar("0"))
                shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i + j), NullReplace.NStr(nkyKyuyoTankaUser.NKoumokuName))
                shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i + j), NullReplace.NStr(nkyKyuyoTankaUser.NHikazei))
                If NullReplace.NStr(nkyKyuyoTankaUser.NKeisanShikiUseFlg) = "True" Then
                    shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i + j), 1)
                Else
                    shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i + j), 0)
                End If
            Next
            ' Disables the column 3 button for every row whose name is blank or whose flag is 0.
            ' PageAfterSelect calls SetF6Key(True) after this, and EnteringCell resets F6 per row,
            ' so these F6 calls do not decide the final state.
            For index = 0 To shtTanka.MaxRows - 1
                If String.Empty.Equals(shtTanka.Item(0, index).Text.TrimEnd) Then
                    shtTanka.Item(3, index).Enabled = False
                    SetF6Key(False)
                Else
                    If NullReplace.NInt(shtTanka(2, index).Value).Equals(0) Then
                        shtTanka.Item(3, index).Enabled = False
                        SetF6Key(False)
                    End If

                End If
            Next
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtTanka, False)
        End Try
    End Sub

#End Region

#Region "キーデータ補正処理"

    ''' <summary>
    ''' Converts a sheet row into a KoumokuID in koumokuId, using the same layout as InitData. For
    ''' example, with 3 attribute rows, nowRow 4 gives userTanka 2, which is user row index 1.
    ''' </summary>
    Private Sub SetNowData(ByVal nowRow As Integer)
        Try
            Dim entryForm As frmNkyKyuyoInfoEntry = CType(Me.ParentForm, frmNkyKyuyoInfoEntry)
            If NkyKyuyoTankaInfo.Length = 0 AndAlso NkyKyuyoTankaUserInfo.Length = 0 Then
                Exit Sub
            End If
            ' nowRow is below the attribute row count, so it indexes the attribute rows directly.
            If NkyKyuyoTankaInfo.Length >= nowRow + 1 Then
                Me.koumokuId = NkyKyuyoTankaInfo(nowRow).KoumokuID
            Else
                Dim userTanka As Integer = nowRow - NkyKyuyoTankaInfo.Length + 1
                ' For a row past the last user row, the method returns and koumokuId keeps its
                ' previous value.
                If NkyKyuyoTankaUserInfo.Length < userTanka Then
                    Return
                End If
                Me.koumokuId = NkyKyuyoTankaUserInfo(userTanka - 1).KoumokuID
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "画面のフォーカス設定処理"

    ''' <summary>
    ''' 参画画面から戻る場合、選択されたセルにフォーカスを当てる。
    ''' </summary>
    Private Sub SetFocus()
        Try
            ' Always activates column 0 of row 0, whatever cell was active before.
            shtTanka.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            shtTanka.Focus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "保存処理"

    ''' <summary>
    ''' Copies the grid back into the unit-price rows and their layout display names. The Function
    ''' has no Return statement, so it returns False. The properties are read once into locals, so
    ''' both loops index a fixed set of rows.
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean
        Try
            Dim entryForm As frmNkyKyuyoInfoEntry = CType(Me.ParentForm, frmNkyKyuyoInfoEntry)
            ' Exit Try skips the rest of the block, so nothing is saved and no ID list is handed
            ' to the parent.
            If NkyKyuyoTankaInfo.Length = 0 AndAlso NkyKyuyoTankaUserInfo.Length = 0 Then
                Exit Try
            End If
            Dim index As Integer
            Dim tankaInfo() As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow = NkyKyuyoTankaInfo
            Dim tankaUserInfo() As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow = NkyKyuyoTankaUserInfo
            ' Sheet rows 0 to tankaInfo.Length - 1 correspond to these attribute rows in the same
            ' order InitData used.
            For index = 0 To tankaInfo.Length - 1
                Dim nkyKyuyoTanka As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow = tankaInfo(index)

                If Not String.Empty.Equals(shtTanka.Item(0, index).Text.TrimEnd) Then
                    nkyKyuyoTanka.NKoumokuName = shtTanka.Item(0, index).Text.TrimEnd
                    nkyKyuyoTanka.NKoumokuUseFlg = True
                    ' A blank column 1 leaves the stored NHikazei unchanged rather than setting it
                    ' to zero.
                    If Not String.Empty.Equals(shtTanka.Item(1, index).Text.TrimEnd) Then
                        nkyKyuyoTanka.NHikazei = NullReplace.NDec((shtTanka.Item(1, index).Text.TrimEnd))
                    End If
                    ' Column 2 value 1 gives True, and any other value, including empty, gives
                    ' False.
                    If NullReplace.NInt(shtTanka(2, index).Value).Equals(1) Then
                        nkyKyuyoTanka.NKeisanShikiUseFlg = True
                    Else
                        nkyKyuyoTanka.NKeisanShikiUseFlg = False
                    End If
                    ' A named item whose NKeisanLevel is 0 or null gets 3, so no named item is
                    ' saved with level 0.
                    If 0 = NullReplace.NInt(nkyKyuyoTanka.NKeisanLevel) Then
                        nkyKyuyoTanka.NKeisanLevel = 3
                    End If

                    ' Finds the layout rows for this item. The values are inserted without quotes,
                    ' so they are compared as numbers.
                    Dim strHosei As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}",
                                                            nkyKyuyoTanka.NKoumokuKbn,
                                                            nkyKyuyoTanka.NKoumokuID)
                    Dim dataRows() As DataRow = nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(strHosei)
                    Dim nkyKyuyoLayoutRow As Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
                    For Each nkyKyuyoLayoutRow In dataRows
                        ' Only layout rows with KoumokuHyojiNameKbn False follow the item name.
                        ' Rows with True keep their own display name.
                        If nkyKyuyoLayoutRow.KoumokuHyojiNameKbn = False Then
                            nkyKyuyoLayoutRow.NKoumokuDisplayName = nkyKyuyoTanka.NKoumokuName
                        End If
                    Next
                Else
                    ' A blank name resets the item to default settings. Attribute rows keep their
                    ' attribute code, so they stay reserved rows, and their layout entries. User
                    ' rows also detach them, via SetKyuyoLayoutData below.
                    nkyKyuyoTanka.NKoumokuName = Nothing
                    nkyKyuyoTanka.NKoumokuUseFlg = False
                    nkyKyuyoTanka.NHikazei = 0
                    nkyKyuyoTanka.NKeisanShikiUseFlg = False
                    nkyKyuyoTanka.NKeisanLevel = 0
                    nkyKyuyoTanka.NShoteiRoudouKbn = "1"
                    nkyKyuyoTanka.NShoteiRoudouKbn2 = "4"
                    nkyKyuyoTanka.NShoteiRoudouKbn3 = "1"
                    nkyKyuyoTanka.NShoteiRoudouKbn4 = "1"
                    nkyKyuyoTanka.NShoteiRoudouKbn5 = "1"
                    nkyKyuyoTanka.NShoteiRoudouKbn6 = "1"
                    nkyKyuyoTanka.NShoteiRoudouKbn7 = "1"
                    nkyKyuyoTanka.NWarimashiRitsu = "1.000"
                    nkyKyuyoTanka.MaeTankaHasuShoriTanni = "0"
                    nkyKyuyoTanka.MaeTankaHasuShoriKbn = "3"
                    nkyKyuyoTanka.NTankaHasuShoriTanni = "0"
                    nkyKyuyoTanka.NTankaHasuShoriKbn = "1"
                    nkyKyuyoTanka.NShikyuSentakuKbn = "0"
                End If
            Next
            Dim j As Integer
            ' Uses the same i + j offset as InitData, so user row j is read from sheet row i + j.
            Dim i = tankaInfo.Length
            For j = 0 To tankaUserInfo.Length - 1
                Dim nkyKyuyoTankaUser As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow = tankaUserInfo(j)

                If Not String.Empty.Equals(shtTanka.Item(0, i + j).Text.TrimEnd) Then
                    nkyKyuyoTankaUser.NKoumokuName = shtTanka.Item(0, i + j).Text.TrimEnd
                    nkyKyuyoTankaUser.NKoumokuUseFlg = True
                    If Not String.Empty.Equals(shtTanka.Item(1, i + j).Text.TrimEnd) Then
                        nkyKyuyoTankaUser.NHikazei = NullReplace.NDec((shtTanka.Item(1, i + j).Text.TrimEnd))
                    End If
                    If NullReplace.NInt(shtTanka(2, i + j).Value).Equals(1) Then
                        nkyKyuyoTankaUser.NKeisanShikiUseFlg = True
                    Else
                        nkyKyuyoTankaUser.NKeisanShikiUseFlg = False
                    End If
                    If 0 = NullReplace.NInt(nkyKyuyoTankaUser.NKeisanLevel) Then
                        nkyKyuyoTankaUser.NKeisanLevel = 3
                    End If

                    Dim strHosei As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}",
                                                            nkyKyuyoTankaUser.NKoumokuKbn,
                                                            nkyKyuyoTankaUser.NKoumokuID)
                    Dim dataRowsUser() As DataRow = nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(strHosei)
                    Dim nkyKyuyoLayoutUserRow As Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
                    For Each nkyKyuyoLayoutUserRow In dataRowsUser
                        If nkyKyuyoLayoutUserRow.KoumokuHyojiNameKbn = False Then
                            nkyKyuyoLayoutUserRow.NKoumokuDisplayName = nkyKyuyoTankaUser.NKoumokuName
                        End If
                    Next
                Else
                    nkyKyuyoTankaUser.NKoumokuName = Nothing
                    nkyKyuyoTankaUser.NKoumokuUseFlg = False
                    ' Clearing the attribute code keeps a cleared user row inside the
                    ' NkyKyuyoTankaUserInfo filter, so later reads find it at the same position.
                    nkyKyuyoTankaUser.NKoumokuZokuseiCode = Nothing
                    nkyKyuyoTankaUser.NHikazei = 0
                    nkyKyuyoTankaUser.NKeisanShikiUseFlg = False
                    nkyKyuyoTankaUser.NKeisanLevel = 0
                    nkyKyuyoTankaUser.NShoteiRoudouKbn = "1"
                    nkyKyuyoTankaUser.NShoteiRoudouKbn2 = "4"
                    nkyKyuyoTankaUser.NShoteiRoudouKbn3 = "1"
                    nkyKyuyoTankaUser.NShoteiRoudouKbn4 = "1"
                    nkyKyuyoTankaUser.NShoteiRoudouKbn5 = "1"
                    nkyKyuyoTankaUser.NShoteiRoudouKbn6 = "1"
                    nkyKyuyoTankaUser.NShoteiRoudouKbn7 = "1"
                    nkyKyuyoTankaUser.NWarimashiRitsu = "1.000"
                    nkyKyuyoTankaUser.MaeTankaHasuShoriTanni = "0"
                    nkyKyuyoTankaUser.MaeTankaHasuShoriKbn = "3"
                    nkyKyuyoTankaUser.NTankaHasuShoriTanni = "0"
                    nkyKyuyoTankaUser.NTankaHasuShoriKbn = "1"
                    nkyKyuyoTankaUser.NShikyuSentakuKbn = "0"
                    ' Detaches the item's layout entries. SetKyuyoLayoutData overwrites koumokuId
                    ' as a side effect.
                    SetKyuyoLayoutData(NullReplace.NInt(nkyKyuyoTankaUser.NKoumokuID))
                End If
                ' Checks KoumokuName and KeisanShikiUseFlg. For example, with OldKoumokuIDs
                ' {"101"} and flagged named items 101 and 102, only "102" is added.
                If Not nkyKyuyoTankaUser.KoumokuName Is Nothing Then
                    If True.Equals(nkyKyuyoTankaUser.KeisanShikiUseFlg) Then
                        Dim isExist As Boolean = False
                        ' Both sides are strings, because the IDs were stored with ToString in
                        ' InitData and are added the same way here.
                        For indexTanka As Integer = 0 To OldKoumokuIDs.Count - 1
                            If OldKoumokuIDs.Item(indexTanka).Equals(nkyKyuyoTankaUser.KoumokuID.ToString()) Then
                                isExist = True
                                Exit For
                            End If
                        Next
                        If Not isExist Then
                            TankaKoumokuIDs.Add(nkyKyuyoTankaUser.KoumokuID.ToString())
                        End If
                    End If
                End If
            Next
            ' Hands the collected list to the parent form's shared entry data.
            entryForm.NkyKyuyoInfoEntryData.TankaKoumokuIDsArray = TankaKoumokuIDs
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    '''<summary>
    ''' 単価項目の設定を考慮の直後に、項目選択が解除
    ''' DelKoumokuIDの項目IDを使用して
    ''' 単価項目(給与明細フォーマット情報格納テーブル)
    '''  - 項目区分、項目ID、項目表示名、項目情報表示区分を削除する
    ''' </summary>
    Private Sub SetKyuyoLayoutData(delKoumokuId As Integer)
        Try
            ' Sets the filter input so that NkyKyuyoLayoutInfo returns this item's layout rows.
            Me.koumokuId = delKoumokuId
            ' Runs backwards because each pass reads the property again and the cleared row drops
            ' out of it. With 2 matches, index 1 clears row B, then the new one-element result at
            ' index 0 is row A. A forward loop would go out of range.
            For index As Integer = NkyKyuyoLayoutInfo.Length - 1 To 0 Step -1
                Dim nkyKyuyoLayoutData As Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow = NkyKyuyoLayoutInfo(index)
                ' BeginEdit and EndEdit apply the four column changes as one row edit.
                nkyKyuyoLayoutData.BeginEdit()
                nkyKyuyoLayoutData.NKoumokuKbn = Nothing
                nkyKyuyoLayoutData.NKoumokuID = DBNull.Value
                nkyKyuyoLayoutData.NKoumokuDisplayName = Nothing
                nkyKyuyoLayoutData.NKoumokuHyojiNameKbn = False
                nkyKyuyoLayoutData.EndEdit()
            Next
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "チェック処理"

    ''' <summary>
    ''' Returns True when it has put back a deleted name, which callers treat as "stop". Other paths
    ''' return False or Nothing, and Nothing becomes False for a Boolean. It also sets whether the
    ''' column 3 button of the active row is enabled.
    ''' </summary>
    Protected Overrides Function PageCheck() As Boolean
        ' Removes the error mark left by the previous restore before checking again.
        shtTanka.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, Me.row))

        Dim entryForm As frmNkyKyuyoInfoEntry = CType(Me.ParentForm, frmNkyKyuyoInfoEntry)
        Dim activePosition = shtTanka.ActivePosition
        Dim sheetRowIndex As Integer = activePosition.Row
        Dim tankaIndex As Integer = 0
        tankaIndex = sheetRowIndex
        ' The active row is an attribute row, so it indexes NkyKyuyoTankaInfo directly.
        If NkyKyuyoTankaInfo.Length > tankaIndex Then
            ' Acts only when the name column is active and the stored name is not empty, which
            ' means a named attribute row was blanked in the grid.
            If 0 = shtTanka.ActivePosition.Column AndAlso
                Not String.Empty.Equals(NullReplace.NStr(NkyKyuyoTankaInfo(tankaIndex).NKoumokuName).TrimEnd) Then

                Dim koumokuNameBackup As String = NullReplace.NStr(NkyKyuyoTankaInfo(tankaIndex).NKoumokuName).TrimEnd
                If String.Empty.Equals(shtTanka.Item(0, sheetRowIndex).Text.TrimEnd) Then

                    ' On OK, the stored name is written back and True is returned. Any other
                    ' answer falls through, and the blank name is kept for PageSave to reset.
                    If UIUtil.ShowMessage(entryForm.UserContext, "Nky_Err_YoyakuKoumokuDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                        shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, tankaIndex), koumokuNameBackup)
                        Me.row = sheetRowIndex
                        Return True
                    End If
                End If
            End If

            ' Enables the button only when the formula flag is set, and returns False.
            If NullReplace.NInt(shtTanka(2, sheetRowIndex).Value).Equals(0) Then
                shtTanka.Item(3, sheetRowIndex).Enabled = False
            Else
                shtTanka.Item(3, sheetRowIndex).Enabled = True
            End If
            Return False
        End If

        ' Converts to a 1-based user index. For example, with 3 attribute rows, sheet row 5 gives
        ' 3, which is NkyKyuyoTankaUserInfo(2).
        tankaIndex = sheetRowIndex - NkyKyuyoTankaInfo.Length + 1
        If Not 0 = NkyKyuyoTankaUserInfo.Length Then
            ' Rows past the last user row return Nothing, which is False, without changing column
            ' 3.
            If Not tankaIndex <= NkyKyuyoTankaUserInfo.Length Then
                Return Nothing
            End If

            If 0 = shtTanka.ActivePosition.Column AndAlso
                Not String.Empty.Equals(NullReplace.NStr(NkyKyuyoTankaUserInfo(tankaIndex - 1).NKoumokuName).TrimEnd) Then

                Dim koumokuNameBackup As String = NullReplace.NStr(NkyKyuyoTankaUserInfo(tankaIndex - 1).NKoumokuName).TrimEnd

                ' Restores the name only when it was blanked and some formula still takes this
                ' item as a parameter.
                If String.Empty.Equals(shtTanka.Item(0, sheetRowIndex).Text.TrimEnd) AndAlso
                            HasSelectCheckErr(NullReplace.NInt(NkyKyuyoTankaUserInfo(tankaIndex - 1).NKoumokuID)) Then

                    If UIUtil.ShowMessage(entryForm.UserContext, "Nky_Err_KyuyoTankaDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                        shtTanka.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, sheetRowIndex), koumokuNameBackup)
                        shtTanka.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, sheetRowIndex)
                        ' Marks the cell and stores the row, so LeaveCell can return to it and the
                        ' next PageCheck can clear the mark.
                        shtTanka.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, sheetRowIndex))
                        Me.row = sheetRowIndex
                        shtTanka.Focus()
                        Return True
                    End If
                End If
            End If
        End If

        ' Used for user rows that were not restored: the button is enabled only with a name and a
        ' set flag.
        If String.Empty.Equals(shtTanka.Item(0, sheetRowIndex).Text.TrimEnd) OrElse
            NullReplace.NInt(shtTanka(2, sheetRowIndex).Value).Equals(0) Then
            shtTanka.Item(3, sheetRowIndex).Enabled = False
        Else
            shtTanka.Item(3, sheetRowIndex).Enabled = True
        End If
        Return Nothing

    End Function

#End Region

#Region "次のタブをクリックする時、チェック情報を行う。"

    ''' <summary>
    ''' 次のタブをクリックする時、より自動遷移の場合
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' Returns True to keep this tab when PageCheck restored a name. Otherwise it saves and
        ' returns False.
        Try
            ' 応答のため他のコントロールへフォーカスを移動
            btnAffirmation.Focus()
            ' 登録処理(画面のチェック処理を含む)
            '必須項目入力チェック、ヘッダー、明細間のチェック
            If PageCheck() Then
                Return True
            End If

            ' 画面項目を業務ロジックに設定
            PageSave()
            ' isPageClose is declared outside this class. When it is False, F6 is turned off after
            ' the save.
            If isPageClose = False Then
                SetF6Key(False)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

#End Region

#Region "画面遷移時、画面データ(タブ)を作成する。"

    ''' <summary>
    ''' ページに初期化処理
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        ' InitData must run before SetF6Key(True), so that this final call decides the F6 state
        ' after any calls InitData made.
        Try
            ' 画面データを初期データに設定
            InitData()
            SetFocus()
            ' 次ページ以降に遷移することが可能な状態にする
            SetF6Key(True)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "単価項目のセルをアクティブ状態に設定(F6ボタン) "

    ''' <summary>
    ''' 計算式F6ボタンのクリック制御
    ''' </summary>
    Private Sub frmNkyKyuyoTankaInfo_F6KeyDown() Handles Me.F6KeyDown
        Dim entryForm As frmNkyKyuyoInfoEntry
        Dim tankaKeisanForm As frmNkyKyuyoTankaKeisan
        ' Checks and saves before the dialog opens, so the dialog sees the current grid values.
        Try
            entryForm = CType(Me.ParentForm, frmNkyKyuyoInfoEntry)
            ' 応答のため他のコントロールへフォーカスを移動
            btnAffirmation.Focus()
            ' 登録処理(画面のチェック処理を含む)
            '必須項目入力チェック、ヘッダー、明細間のチェック
            If PageCheck() Then
                Exit Sub
            End If

            ' 画面項目を業務ロジックに設定
            PageSave()

            tankaKeisanForm = New frmNkyKyuyoTankaKeisan
            ' Resolves the active row to koumokuId. For a row past the last item, the previous
            ' koumokuId is passed on.
            SetNowData(Me.shtTanka.ActivePosition.Row)
            tankaKeisanForm.KoumokuID = koumokuId
            tankaKeisanForm.KoumokuKbn = "2"

            ' Opens the formula dialog for this item with KoumokuKbn "2", shown modally over the
            ' parent form.
            Jalnorex.Ixvorio.Framework.UI.FormController.Instance.ShowDialog(tankaKeisanForm, Me.ParentForm, Nothing)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "単価項目のセルを編集できない状態にする。"

    ''' <summary>
    ''' 単価項目のセルを編集できない状態にする。
    ''' </summary>
    Private Sub shtTanka_LeaveCell(sender As Object, e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtTanka.LeaveCell
        Try
            ' When PageCheck restored a name, the move goes to column 0 of Me.row instead of the
            ' requested cell.
            If True.Equals(PageCheck()) Then
                e.NewPosition = New GrapeCity.Win.ElTabelle.Position(0, Me.row)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "F6ボタン状態設定"

    Private Sub shtTanka_CellNotify(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs) Handles shtTanka.CellNotify
        Try
            ' Reacts only to clicks in a button editor cell. It checks first, then runs the F6
            ' handler, which repeats the check, saves and opens the dialog.
            If TypeOf shtTanka.ActiveCell.Editor Is GrapeCity.Win.ElTabelle.Editors.ButtonEditor Then
                'ボタン押した状態
                Select Case e.Name
                    Case GrapeCity.Win.ElTabelle.CellNotifyEvents.TrueClick
                        ' 応答のため他のコントロールへフォーカスを移動
                        btnAffirmation.Focus()
                        ' 登録処理(画面のチェック処理を含む)
                        '必須項目入力チェック、ヘッダー、明細間のチェック
                        If PageCheck() Then
                            Exit Sub
                        End If

                        frmNkyKyuyoTankaInfo_F6KeyDown()
                End Select
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtTanka_EnteringCell(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.EnteringCellEventArgs) Handles shtTanka.EnteringCell
        ' F6 availability follows the enabled state of the column 3 button in the row being
        ' entered.
        If shtTanka.Item(3, e.NewPosition.Row).Enabled Then
            SetF6Key(True)
        Else
            SetF6Key(False)
        End If
    End Sub

#End Region

#Region "Tabキー・Enterキーでの移動制御を行う。"

    ''' <summary>
    ''' Tabキー、Enterキーでの移動制御
    ''' </summary>
    Private Sub shtTanka_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtTanka.Enter

        ' Tab or Enter into the sheet starts at the first cell. Shift+Tab goes to the last row, in
        ' column 3 if its button is enabled, otherwise column 2.
        If LastKeyData = Keys.Tab OrElse LastKeyData = Keys.Enter Then
            shtTanka.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
        ElseIf LastKeyData = (Keys.Shift + Keys.Tab) OrElse
                    LastKeyData = (Keys.Shift + Keys.ShiftKey) Then
            If Not shtTanka.Item(3, shtTanka.MaxRows - 1).Enabled Then
                shtTanka.ActivePosition = New GrapeCity.Win.ElTabelle.Position(2, shtTanka.MaxRows - 1)
            Else
                shtTanka.ActivePosition = New GrapeCity.Win.ElTabelle.Position(3, shtTanka.MaxRows - 1)
            End If
        End If
        ' Clears the recorded key so it cannot steer a later entry into the sheet.
        ClearLastKey()
    End Sub

#End Region

#Region "選択してる合計項目チェックメソッド"

    ''' <summary>
    ''' 選択してる単価項目チェックメソッド
    ''' </summary>
    ''' <returns>選択していなかったらfalse</returns>
    Private Function HasSelectCheckErr(selectId As Integer) As Boolean
        Dim result As Boolean

        Try
            parameterKoumokuId = selectId
            ' At least one formula row that takes the item as a parameter gives True. On an
            ' exception, result keeps its default of False.
            If 1 <= NkyKyuyoKeisanShikiCheckInfo.Length Then
                result = True
                Return result
            End If

            result = False

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
        Return result
    End Function

#End Region

#Region "計算式F6ボタン状態設定メソッド"

    ''' <summary>
    ''' 計算式F6ボタン状態設定
    ''' </summary>
    ''' <param name="flg">状態フラグ</param>
    Private Sub SetF6Key(ByVal flg As Boolean)
        Try
            Dim nkyKyuyoForm As frmNkyKyuyoInfoEntry = CType(Me.ParentForm, frmNkyKyuyoInfoEntry)
            ' True shows the F6 caption and enables the key. False blanks the caption and disables
            ' it.
            If flg Then
                nkyKyuyoForm.UclBaseFunctionControl.F6KeyText = "計算式"
                nkyKyuyoForm.UclBaseFunctionControl.F6Enabled = True
            Else
                nkyKyuyoForm.UclBaseFunctionControl.F6KeyText = String.Empty
                nkyKyuyoForm.UclBaseFunctionControl.F6Enabled = False
            End If

            ' Shift+F6 is always blanked and disabled on this page, whatever flg is.
            nkyKyuyoForm.UclBaseFunctionControl.SF6KeyText = String.Empty
            nkyKyuyoForm.UclBaseFunctionControl.SF6Enabled = False

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
