' Edits the payroll list layout as a sheet with one layout row per sheet row, and writes it back
' to the layout table held by the parent entry form. Columns 0 to 6 hold, in order, the category
' label, the item combo index, the connection flag, the title, the name position, the data
' position and AmiKbn. PageAfterSelect fills the category combo editors and then SetData loads the
' table into the sheet. F6, F7 and F8 add, insert and delete rows, and the up and down buttons
' move rows. PageCheck calls PageSave to rebuild the table from the sheet and then validates it.
' F9 runs that check before it previews a title report.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors

''' <summary>
''' The page keeps no copy of the layout rows. Every data property reads through the parent entry
''' form, and the sheet stays the working copy until PageSave writes it back into the table.
''' </summary>
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.2.5")> _
Public Class frmNkyKyuyoListLayoutInfo

#Region "定数定義"
    ''' <summary>デフォルト RowCount</summary>
    Private Const DefaultRowCount As Integer = 70

    ' 勤怠
    Private Const KoumokuID_01 As Integer = 1
    ''' <summary>
    ''' These are the values of fixed combo items that InitComboItem appends after the master rows,
    ''' and IsHissuRow and IsAddKomoku test them. The same number means a different item under each
    ''' category code: 99 is 扶養人数 under "2" but 課税総額 under "3".
    ''' </summary>
    Private Const KoumokuID_02 As Integer = 2
    Private Const KoumokuID_03 As Integer = 3
    Private Const KoumokuID_04 As Integer = 4
    Private Const KoumokuID_05 As Integer = 5
    Private Const KoumokuID_06 As Integer = 6
    Private Const KoumokuID_07 As Integer = 7
    Private Const KoumokuID_08 As Integer = 8
    Private Const KoumokuID_96 As Integer = 96
    Private Const KoumokuID_97 As Integer = 97
    Private Const KoumokuID_98 As Integer = 98
    Private Const KoumokuID_99 As Integer = 99

    ''' <summary>アクション区分key</summary>
    Private Const ACTIONKBN As String = "ActionKbn"

    ''' <summary>帳票種類key</summary>
    Private Const LAYOUTTYP As String = "layoutType"

    ''' <summary>取得区分key</summary>
    Private Const GETKBN As String = "GetKbn"

    ''' <summary>アクション区分 = データ出力</summary>
    Private Const ACTIONKBN_OUTPUTDATA As Integer = 2

    ''' <summary>出力様式コード「0：レイアウト指定様式」</summary>
    Private Const OUTPUT_YOSIKI_CODEKEY_0 As String = "0"

    ''' <summary>取得区分「1:ﾀｲﾄﾙ情報作成」</summary>
    Private Const GETKBN_TITLE As String = "1"
#End Region

#Region "変数"
    ''' <summary>レイアウトデフォルト値データ行</summary>
    Private m_LayoutDefaultValue As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow

    ''' <summary>なしComboエディタ</summary>
    Private m_ComboNone As SuperiorComboEditor

    ''' <summary>勤怠計Comboエディタ</summary>
    Private m_ComboKintai As SuperiorComboEditor

    ''' <summary>単価計Comboエディタ</summary>
    Private m_ComboTanka As SuperiorComboEditor

    ''' <summary>有休計Comboエディタ</summary>
    Private m_ComboYuukyu As SuperiorComboEditor

    ''' <summary>支給計Comboエディタ</summary>
    Private m_ComboShikyu As SuperiorComboEditor

    ''' <summary>控除計Comboエディタ</summary>
    Private m_ComboKojo As SuperiorComboEditor

    ''' <summary>その他Comboエディタ</summary>
    Private m_ComboSonota As SuperiorComboEditor
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Property"
    ''' <summary>
    ''' DirectCast throws InvalidCastException if the page is hosted by any other form type. The
    ''' properties below go through it on every read and cache nothing.
    ''' </summary>
    Private ReadOnly Property ResultData() As NkyKyuyoInfoEntryResultData
        Get
            Return DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry).NkyKyuyoInfoEntryData
        End Get
    End Property

    Private ReadOnly Property KyuyoKintaiData() As NkyKyuyoKintaiData
        Get
            Return ResultData.NkyKyuyoKintaiData
        End Get
    End Property

    Private ReadOnly Property KyuyoTankaData() As NkyKyuyoTankaData
        Get
            Return ResultData.NkyKyuyoTankaData
        End Get
    End Property

    Private ReadOnly Property KyuyoYuukyuData() As NkyKyuyoYuukyuData
        Get
            Return ResultData.NkyKyuyoYuukyuData
        End Get
    End Property

    Private ReadOnly Property KyuyoShikyuData() As NkyKyuyoShikyuData
        Get
            Return ResultData.NkyKyuyoShikyuData
        End Get
    End Property

    Private ReadOnly Property KyuyoKojoData() As NkyKyuyoKojoData
        Get
            Return ResultData.NkyKyuyoKojoData
        End Get
    End Property

    Private ReadOnly Property KyuyoSonotaData() As NkyKyuyoSonotaData
        Get
            Return ResultData.NkyKyuyoSonotaData
        End Get
    End Property

    Private ReadOnly Property KyuyoListLayoutData() As NkyKyuyoListLayoutData
        Get
            Return ResultData.NkyKyuyoListLayoutData
        End Get
    End Property

    Private ReadOnly Property KyuyoListLayoutGenponData() As NkyKyuyoListLayoutData
        Get
            Return ResultData.NkyKyuyoListLayoutGenponData
        End Get
    End Property

    ''' <summary>
    ''' Maps a category code "1" to "6" to the label shown in column 0. Any other code, including an
    ''' empty one, yields an empty string.
    ''' </summary>
    Private ReadOnly Property KoumokuKbnName(ByVal koumokuKbn As String) As String
        Get
            Dim result As String = String.Empty

            Select Case koumokuKbn
                Case "1"
                    result = "勤怠"

                Case "2"
                    result = "単価"

                Case "3"
                    result = "支給"

                Case "4"
                    result = "控除"

                Case "5"
                    result = "調整"

                Case "6"
                    result = "有休"
            End Select

            Return result
        End Get
    End Property

    ''' <summary>
    ''' Reverse of KoumokuKbnName for one sheet row. If the user is editing column 0 of that row,
    ''' the in-edit text is used instead of the committed text, so ClearRowValue and SetEnabled see
    ''' a newly chosen category at once. Text that matches no label returns DBNull.Value, not a
    ''' string.
    ''' </summary>
    Private ReadOnly Property KoumokuKbnValue(ByVal index As Integer) As Object
        Get
            Dim result As Object = DBNull.Value
            Dim koumokuKbnText As String = Me.shtLayout.Item(0, index).Text
            ' 入力中は入力中Textを対象にする
            If (Me.shtLayout.ActivePosition.Column = 0) AndAlso (Me.shtLayout.ActivePosition.Row = index) Then
                koumokuKbnText = Me.shtLayout.ActiveCell.Text
            End If

            Select Case koumokuKbnText
                Case "勤怠"
                    result = "1"

                Case "単価"
                    result = "2"

                Case "支給"
                    result = "3"

                Case "控除"
                    result = "4"

                Case "調整"
                    result = "5"

                Case "有休"
                    result = "6"
            End Select

            Return result
        End Get
    End Property

    ''' <summary>
    ''' Column 1 holds a combo item index, and this turns it into the KoumokuID through the editor
    ''' of the row's current category. For example, if the tanka editor has two master items, index
    ''' 2 is the appended 扶養人数 item and returns 99. An empty column 1 returns DBNull.Value.
    ''' </summary>
    Private ReadOnly Property KoumokuIDValue(ByVal index As Integer) As Object
        Get
            Dim result As Object = DBNull.Value
            ' NInt runs before the DBNull test, but the index is only used when that test passes.
            Dim id As Integer = NInt(shtLayout.Controller.GetDBValue(New Position(1, index)))

            If shtLayout.Controller.GetDBValue(New Position(1, index)) IsNot DBNull.Value Then
                result = Me.KoumokuIDComboItem(NStr(KoumokuKbnValue(index))).Items.Item(id).Value
            End If

            Return result
        End Get
    End Property

    ''' <summary>
    ''' Created on first use: not connected, name and data position "1", AmiKbn "0", and no other
    ''' values set. Every caller shares this one row and only reads from it.
    ''' </summary>
    Private ReadOnly Property LayoutDefaultValue() As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow
        Get
            If m_LayoutDefaultValue Is Nothing Then
                m_LayoutDefaultValue = New NkyKyuyoListLayoutData().M_NkyKyuyoListLayout.NewM_NkyKyuyoListLayoutRow
                m_LayoutDefaultValue.NConnectionKbn = False
                m_LayoutDefaultValue.NNamePosisionKbn = "1"
                m_LayoutDefaultValue.NDataPosisionKbn = "1"
                m_LayoutDefaultValue.NAmiKbn = "0"
            End If

            Return m_LayoutDefaultValue
        End Get
    End Property

    ''' <summary>
    ''' Picks the item editor for a category code. Any code outside "1" to "6", including the empty
    ''' string from an unset cell, gets the empty editor.
    ''' </summary>
    Private ReadOnly Property KoumokuIDComboItem(ByVal koumokuKbn As String) As SuperiorComboEditor
        Get
            Dim result As SuperiorComboEditor

            Select Case koumokuKbn
                Case "1"
                    result = Me.m_ComboKintai

                Case "2"
                    result = Me.m_ComboTanka

                Case "3"
                    result = Me.m_ComboShikyu

                Case "4"
                    result = Me.m_ComboKojo

                Case "5"
                    result = Me.m_ComboSonota

                Case "6"
                    result = Me.m_ComboYuukyu

                Case Else
                    result = Me.m_ComboNone
            End Select

            Return result
        End Get
    End Property
#End Region

#Region "Private Method"
    ''' <summary>
    ''' Load only creates the seven editors and gives each the same settings. Their items are filled
    ''' later by InitComboItem from PageAfterSelect, so the editors must exist before the page is
    ''' first selected.
    ''' </summary>
    Private Sub frmNkyKyuyoListLayoutInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The movement between the cells of tab is performed.
            Me.shtLayout.Controller.IsCellMoveOnTab = True
            ' Both flags are set so that Tab walks through the sheet's cells rather than leaving
            ' the sheet.
            Me.shtLayout.Controller.IsMoveOnTab = True

            'Set All Row Height
            Me.shtLayout.Rows.SetAllRowsHeight(Me.shtLayout.Rows(0).Height)

            '初期化関数呼び出し
            Me.shtLayout.Controller.InitCell()

            ' コンボボックスエディタの作成
            Me.m_ComboNone = New GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor()
            Me.m_ComboKintai = New GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor()
            Me.m_ComboTanka = New GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor()
            Me.m_ComboYuukyu = New GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor()
            Me.m_ComboShikyu = New GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor()
            Me.m_ComboKojo = New GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor()
            Me.m_ComboSonota = New GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor()

            ' コンボがクリックされたら使用可のコンボボックスエディター
            Me.m_ComboNone.Editable = False
            Me.m_ComboKintai.Editable = False
            Me.m_ComboTanka.Editable = False
            Me.m_ComboYuukyu.Editable = False
            Me.m_ComboShikyu.Editable = False
            Me.m_ComboKojo.Editable = False
            Me.m_ComboSonota.Editable = False

            ' コンボボックスの表示する項目の数量を設定
            Me.m_ComboNone.ItemHeight = 15
            Me.m_ComboKintai.ItemHeight = 15
            Me.m_ComboTanka.ItemHeight = 15
            Me.m_ComboYuukyu.ItemHeight = 15
            Me.m_ComboShikyu.ItemHeight = 15
            Me.m_ComboKojo.ItemHeight = 15
            Me.m_ComboSonota.ItemHeight = 15
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F6 appends a blank row. Row 0 is copied into the new last row as a value template, and then
    ''' ClearRowValue overwrites all of that row's columns with defaults.
    ''' </summary>
    Private Sub frmNkyKyuyoListLayoutInfo_F6KeyDown() Handles Me.F6KeyDown
        Try
            SheetEditStrat(btnAffirmation, Me.shtLayout)

            ' エラーをクリア
            ClearError()

            ' 全選択し、最終行へペーストし全解除
            Me.shtLayout.MaxRows += 1
            Me.shtLayout.Copy(New Range(0, 0, Me.shtLayout.MaxColumns - 1, 0), New Position(0, Me.shtLayout.MaxRows - 1), DataTransferMode.Value)

            '項目クリアと入力チェック制御の設定
            ClearRowValue(Me.shtLayout.MaxRows - 1, True)
            ' SetEnabled must follow ClearRowValue, because it reads the category and ID that
            ' ClearRowValue has just written.
            SetEnabled(Me.shtLayout.MaxRows - 1)

            '初期化関数呼び出し
            Me.shtLayout.Controller.InitCell()

            SheetEditEnd(shtLayout, True)

            ' Leaves the caret in the first column of the appended row, ready for input.
            Me.shtLayout.ActivePosition = New Position(0, Me.shtLayout.MaxRows - 1)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F7 inserts a blank row above the active row. It is refused when the active row's connection
    ''' flag is set, because the new row would sit between that row and the row it connects to.
    ''' </summary>
    Private Sub frmNkyKyuyoListLayoutInfo_F7KeyDown() Handles Me.F7KeyDown
        Try
            ' 挿入行を計算
            Dim row As Integer
            row = Me.shtLayout.ActivePosition.Row

            If NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, row))) Then
                Me.shtLayout.Controller.SetCellError(New Position(2, row))
                UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutInsert")
                Me.shtLayout.ActivePosition = New Position(2, row)
                Return
            End If

            Dim targetRow As Integer = 0

            ' Inserting at row 0 pushes the old first row down to row 1, so the template is read
            ' from row 1 in that case. For any other position row 0 is unaffected.
            If row = 0 Then targetRow = 1

            SheetEditStrat(btnAffirmation, Me.shtLayout)
            ' エラーをクリア
            ClearError()

            ' 全選択し、アクティブRowへペーストし全解除
            Me.shtLayout.MaxRows += 1
            ' MaxRows is raised before InsertRow, so the sheet gains one row overall.
            Me.shtLayout.InsertRow(row, 1)
            Me.shtLayout.Copy(New Range(0, targetRow, Me.shtLayout.MaxColumns - 1, targetRow), New Position(0, row), DataTransferMode.Value)

            '項目クリアと入力チェック制御の設定
            ClearRowValue(row, True)
            SetEnabled(row)

            '初期化関数呼び出し
            Me.shtLayout.Controller.InitCell()

            SheetEditEnd(shtLayout, True)

            Me.shtLayout.ActivePosition = New Position(0, row)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F8 deletes the selected rows after the user confirms. The whole delete is refused when
    ''' IsConnectionNoSet finds that the row just below the selection is connected to a selected row
    ''' that would be removed.
    ''' </summary>
    Private Sub frmNkyKyuyoListLayoutInfo_F8KeyDown() Handles Me.F8KeyDown
        Try
            ' お尋ね
            If (UIUtil.ShowMessage(UserContext, "Nky_Con_SelectedRowDelete") <> DialogResult.Yes) Then Exit Sub

            SheetEditStrat(btnAffirmation, Me.shtLayout)
            ' エラーをクリア
            ClearError()

            ' 選択範囲より行をセットします。
            Dim selectedRange() As Integer = GetSelectedRange()
            ' This is the largest selected index, because GetSelectedRange returns its rows sorted
            ' ascending.
            Dim topRow As Integer = selectedRange(selectedRange.Length - 1)

            If IsConnectionNoSet() = True Then
                Dim targetIndex As Integer = topRow

                ' If the bottom row's connection cell is disabled, the error is marked on the
                ' first row below it whose connection cell is enabled.
                If Me.shtLayout.Item(2, targetIndex).Enabled = False Then
                    If targetIndex < Me.shtLayout.MaxRows - 1 Then
                        For targetIndex = topRow + 1 To Me.shtLayout.MaxRows - 1
                            If Me.shtLayout.Item(2, targetIndex).Enabled = True Then
                                Exit For
                            End If
                        Next
                    End If
                End If

                Me.shtLayout.Controller.SetCellError(New Position(2, targetIndex))
                UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutDelete")
                Me.shtLayout.ActivePosition = New Position(2, targetIndex)
            Else
                Dim activeRow As Integer = Me.shtLayout.ActivePosition.Row

                ' Rows are deleted from the highest index down, so the indices still waiting in
                ' selectedRange stay valid. Required rows are skipped without a message.
                dgdLayout.Redraw = False

                ' 選択行をすべて削除します。
                For i As Integer = selectedRange.Length - 1 To 0 Step -1
                    ' 削除対象の行は必須行か？
                    If IsHissuRow(NStr(KoumokuKbnValue(selectedRange(i))), NInt(KoumokuIDValue(selectedRange(i)))) = True Then
                        ' Nop
                        Continue For
                    End If

                    ' 警告を出さずに行を削除できるようにする(１行しかない場合、よりも前に行を追加する)
                    If Me.shtLayout.MaxRows = DefaultRowCount Then
                        ' While the sheet is at its 70-row minimum, a blank row is appended before
                        ' each delete. For example, deleting two rows from a 70-row sheet leaves
                        ' 70 rows, with two blank rows at the end.
                        Me.shtLayout.MaxRows += 1
                        Me.shtLayout.Copy(New Range(0, 0, Me.shtLayout.MaxColumns - 1, 0), New Position(0, Me.shtLayout.MaxRows - 1), DataTransferMode.Value)
                        ClearRowValue(Me.shtLayout.MaxRows - 1, True)
                        SetEnabled(Me.shtLayout.MaxRows - 1)
                    End If

                    Me.shtLayout.Controller.DeleteLine(selectedRange(i))
                Next

                ' 初期化関数呼び出し
                Me.shtLayout.Controller.InitCell()

                ' アクティブをセットする
                If Me.shtLayout.MaxRows - 1 < activeRow Then activeRow = Me.shtLayout.MaxRows - 1

                ' After the delete, the active row is clamped to the last row and placed in its
                ' first enabled column. Required rows have columns 0 to 2 disabled.
                If Me.shtLayout.Item(0, activeRow).Enabled = True Then
                    Me.shtLayout.ActivePosition = New Position(0, activeRow)
                Else
                    For j As Integer = 1 To Me.shtLayout.MaxColumns - 1
                        If Me.shtLayout.Item(j, activeRow).Enabled = True Then
                            Me.shtLayout.ActivePosition = New Position(j, activeRow)
                            Exit For
                        End If
                    Next
                End If

                dgdLayout.Redraw = True
            End If

            SheetEditEnd(shtLayout, True)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9 previews the list title output. PageCheck saves the sheet into the layout table first, so
    ''' the preview reflects the current edits, and any validation error stops the preview here.
    ''' </summary>
    Private Sub frmNkyKyuyoListLayoutInfo_F9KeyDown() Handles Me.F9KeyDown
        Try
            If PageCheck() = True Then
                Exit Sub
            End If
            Dim gw As New ServiceGateway.NkyKyuyoInfoEntryBussinessLogicGW()
            gw.SetData(UserContext, ResultData) '印刷するためSetDataは必須
            '給与データ一覧出力用のパラメータ（Hashtable）
            Dim param As New Hashtable
            Dim CustomInfo As New NkyKyuyoListOutputCustomInfo
            Dim outputInfos As New OutputInfoCollection
            Dim dataresult As NkyKyuyoListOutputResultData
            Dim gw2 As ServiceGateway.NkyKyuyoListOutputBusinessLogicGW
            Dim rptController As New ReportController(Me.ParentForm)

            '出力アクション区分
            param.Add(ACTIONKBN, ACTIONKBN_OUTPUTDATA)

            '帳票種類
            param.Add(LAYOUTTYP, OUTPUT_YOSIKI_CODEKEY_0)

            '取得区分
            param.Add(GETKBN, GETKBN_TITLE)

            'プレビュー定否
            CustomInfo.PreviewModeValue = True
            CustomInfo.LayoutSiteiYosikiValue = OUTPUT_YOSIKI_CODEKEY_0

            '指示画面ヘッダー情報
            CustomInfo.JigyoshoFrom = String.Empty
            CustomInfo.JigyoshoTo = String.Empty
            CustomInfo.BukaCodeFrom = String.Empty
            CustomInfo.BukaCodeTo = String.Empty
            CustomInfo.ShainFrom = String.Empty
            CustomInfo.ShainTo = String.Empty

            gw2 = New ServiceGateway.NkyKyuyoListOutputBusinessLogicGW()
            ' The request uses only fixed parameters: the data-output action, layout-specified
            ' form "0" and the title-information get type. Only the returned title table is passed
            ' to the report.
            dataresult = gw2.GetData(UserContext, param, Nothing)

            ' 一覧メイン情報は出力異なるタイトル行を出力
            Call outputInfos.add(UserContext, "NkyKyuyoListEdit", 1, ReportSyurui.Detail, dataresult.KyuyoTitleDataForPrint, CustomInfo)

            ' Sends the report to preview output only.
            Call rptController.ReportStart(UserContext, OutputSyurui.Preview, PrintSyurui.Report, False, outputInfos, False, False)

            param = Nothing
            CustomInfo = Nothing
            dataresult.Dispose()
            dataresult = Nothing
            rptController = Nothing
            outputInfos = Nothing
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, SF6 reloads the sheet from KyuyoListLayoutGenponData. The working layout
    ''' table does not change until the next PageSave copies the sheet into it.
    ''' </summary>
    Private Sub frmNkyKyuyoListLayoutInfo_SF6KeyDown() Handles Me.SF6KeyDown
        Try
            ' エッサム初期値
            If UIUtil.ShowMessage(UserContext, "Nky_Con_LayoutJalnorexDefault") <> DialogResult.Yes Then Exit Sub

            Call btnAffirmation.Focus()
            SetData(Me.KyuyoListLayoutGenponData)
            Me.shtLayout.ActivePosition = New Position(0, 0)

            Me.shtLayout.Focus()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts only to a combo's selected index changing. In column 1 the new item index is written
    ''' as the DB value at once, so that KoumokuIDValue sees it when SetEnabled runs. In any other
    ''' column the caret moves to the next cell. A change in column 0 also resets the rest of the
    ''' row through ClearRowValue(row, False), which swaps in the new category's ID editor.
    ''' </summary>
    Private Sub shtLayout_CellNotify(sender As Object, e As CellNotifyEventArgs) Handles shtLayout.CellNotify
        Try
            Dim column, row As Integer

            ' アクティブセルを取得する
            column = Me.shtLayout.ActivePosition.Column
            row = Me.shtLayout.ActivePosition.Row

            ' コンボのIndexが変わる場合
            If (e.Name = CellNotifyEvents.SelectedIndexChanged) Then
                If column = 1 Then
                    Me.shtLayout.Controller.SetDBValue(New Position(1, row), Me.shtLayout.ActiveCell.Value)
                Else
                    Me.shtLayout.KeyAction(KeyAction.SelectNextCell)
                End If

                If column = 0 Then
                    ClearRowValue(row, False)
                End If

                ' Columns 0 to 2 decide which cells of the row are enabled, so the input rules are
                ' reapplied only for them.
                If column <= 2 Then
                    SetEnabled(row)
                End If
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F6 and F7 are labelled and enabled only while the sheet has focus. F8 depends on the
    ''' selection, so SetEnabledF8Key also runs on cell entry and on selection changes.
    ''' </summary>
    Private Sub shtLayout_Enter(sender As Object, e As EventArgs) Handles shtLayout.Enter
        Try
            Dim entryForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            entryForm.UclBaseFunctionControl.F6KeyText = "行追加"
            entryForm.UclBaseFunctionControl.F6Enabled = True

            entryForm.UclBaseFunctionControl.F7KeyText = "行挿入"
            entryForm.UclBaseFunctionControl.F7Enabled = True

            SetEnabledF8Key()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtLayout_EnteredCell(sender As Object, e As EventArgs) Handles shtLayout.EnteredCell
        Try
            SetEnabledF8Key()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the sheet blanks and disables F6, F7 and F8 again.
    ''' </summary>
    Private Sub shtLayout_Leave(sender As Object, e As EventArgs) Handles shtLayout.Leave
        Try
            Dim entryForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            entryForm.UclBaseFunctionControl.F6KeyText = String.Empty
            entryForm.UclBaseFunctionControl.F6Enabled = False

            entryForm.UclBaseFunctionControl.F7KeyText = String.Empty
            entryForm.UclBaseFunctionControl.F7Enabled = False

            entryForm.UclBaseFunctionControl.F8KeyText = String.Empty
            entryForm.UclBaseFunctionControl.F8Enabled = False
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtLayout_SelectionSizeChanged(sender As Object, e As SelectionSizeChangedEventArgs) Handles shtLayout.SelectionSizeChanged
        Try
            SetEnabledF8Key()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected rows up or down by swapping them with the neighbouring row together with
    ''' any rows connected to it. Nothing happens at the top edge going up or at the bottom edge
    ''' going down. The move is refused if it would break a connection.
    ''' </summary>
    Private Sub btnUpDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click, btnUp.Click
        Try
            '-----------------------------------------------------
            '行移動処理
            '-----------------------------------------------------
            Dim copyRowCount As Integer

            Dim isUp As Boolean = True

            ' True when the row below the selection is connected to a selected row, which would be
            ' left behind by the move.
            Dim connectionSet As Boolean = IsConnectionNoSet()

            Dim selectedRange() As Integer = GetSelectedRange()
            Dim topRow As Integer = selectedRange(0)
            Dim bottomRow As Integer = selectedRange(selectedRange.Length - 1)
            Dim targetRow As Integer = bottomRow

            If sender Is btnDown Then
                isUp = False
            End If

            dgdLayout.Redraw = False

            'エラー解除
            ClearError()

            '結合チェック
            If Not connectionSet Then
                ' A connected top row would also be separated from the row above it. In that case
                ' the error is shown on the top row instead of the bottom row.
                If NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, topRow))) Then
                    connectionSet = True
                    targetRow = topRow
                End If
            End If

            If connectionSet Then
                Me.shtLayout.Controller.SetCellError(New Position(2, targetRow))
                UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutIdo")
                Me.shtLayout.ActivePosition = New Position(2, targetRow)
                shtLayout.Focus()

                '一番上の行で上にいけない
            ElseIf Not isUp OrElse (topRow <> 0) Then

                '一番した行で下にいけない
                If isUp OrElse (bottomRow <> Me.shtLayout.MaxRows - 1) Then

                    copyRowCount = 1
                    Dim i As Integer

                    'Shift時の動き
                    Dim moveOffset As Integer = 1

                    '現在表示行の開始位置設定
                    Dim start As Integer = bottomRow + 1
                    '現在表示行の終了位置設定
                    Dim last As Integer = Me.shtLayout.MaxRows - 1

                    Dim activeblock As Range = Me.shtLayout.GetBlocks(BlocksType.Selection)(0)
                    '上行の場合
                    If isUp Then
                        start = topRow - 1
                        last = 0
                        moveOffset = -1
                    End If

                    ' Grows copyRowCount over the neighbouring connected group. Going up from
                    ' topRow-1, each row whose flag is set joins the row above it. With the
                    ' selection starting at row 5 and row 4 connected while row 3 is not,
                    ' copyRowCount becomes 2. Going down, each row after bottomRow+1 whose flag is
                    ' set is added.
                    For i = start To last Step moveOffset
                        If isUp Then
                            If NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, i))) Then
                                copyRowCount += 1
                                Continue For
                            End If
                        End If
                        If Not isUp AndAlso (i <> last) Then
                            If NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, i + 1))) Then
                                copyRowCount += 1
                                Continue For
                            End If

                            Exit For
                        End If
                        Exit For
                    Next

                    Dim newIndex As Integer
                    Dim copyIndex As Integer

                    ' The neighbouring group is placed on the other side of the selection. Going
                    ' up it lands just after bottomRow. Going down it lands at topRow, and the
                    ' selection shifts down by the number of inserted rows.
                    If isUp AndAlso (bottomRow <> Me.shtLayout.MaxRows) Then
                        newIndex = bottomRow + 1
                    ElseIf Not isUp Then
                        newIndex = topRow
                    End If

                    ' MaxRows grows by copyRowCount to make room for the inserted rows. Deleting
                    ' the source rows afterwards brings it back to oldMaxRows.
                    Dim oldMaxRows As Integer = Me.shtLayout.MaxRows

                    '一行追加
                    Me.shtLayout.MaxRows += copyRowCount

                    ' あらかじめShtが構成するRowEnabledを書き換えないとDeleteLineが正常動作しないため
                    ' アクティブの位置を調整する前に、一度UIActionを解除しておくための暫定措置。
                    Me.shtLayout.Controller.InitCell()

                    '新規行をコピー
                    If Not isUp OrElse (bottomRow <> oldMaxRows) Then

                        Me.shtLayout.InsertRow(newIndex, copyRowCount)

                        ' This branch is taken only when moving down, since newIndex then equals
                        ' topRow. It keeps topRow and bottomRow pointing at the selection after
                        ' the insert.
                        If newIndex <= bottomRow Then
                            topRow = topRow + copyRowCount
                            bottomRow = bottomRow + copyRowCount
                        End If
                    End If


                    ' copyIndex is where the neighbouring group sits after the insert.
                    copyIndex = bottomRow + 1
                    If isUp Then
                        copyIndex = topRow - copyRowCount
                    End If

                    'コピー
                    For j As Integer = 0 To copyRowCount - 1
                        ' For example, to move rows 5-6 up with row 4 unconnected: copyRowCount is
                        ' 1, a row is inserted at 7, row 4 is copied to 7, and row 4 is deleted.
                        ' The selection ends at rows 4-5 and the moved row at 6.
                        Me.shtLayout.Controller.CopyLine(copyIndex + j, newIndex + j)
                    Next

                    'コピー元削除
                    For j As Integer = 0 To copyRowCount - 1
                        ' The delete always uses the same index, because each DeleteLine shifts
                        ' the following rows up into it.
                        Me.shtLayout.Controller.DeleteLine(copyIndex)
                    Next


                    '初期化関数呼び出し
                    Me.shtLayout.Controller.InitCell()

                    ' Blockの再設定では、背景色がクリアされないため、一度アクティブセルの色を取得し、戻す
                    Dim cellBackColor As Color = Me.shtLayout.ActiveCell.BackColor

                    ' Setアクティブセル(現在の)
                    Dim newActive As Position = New Position(Me.shtLayout.ActivePosition.Column, (Me.shtLayout.ActivePosition.Row + (copyRowCount * moveOffset)))
                    ' The active cell and the selection block move by copyRowCount in the move
                    ' direction, so they stay on the rows the user selected.
                    Me.shtLayout.ActivePosition = newActive
                    Me.shtLayout.ActiveCell.BackColor = cellBackColor

                    '選択ブロック再設定
                    Me.shtLayout.CellRange = New Range(activeblock.LeftColumn, _
                                                       activeblock.TopRow + (copyRowCount * moveOffset), _
                                                       activeblock.RightColumn, _
                                                       activeblock.BottomRow + (copyRowCount * moveOffset), _
                                                       activeblock.RangeStyle)
                    Me.shtLayout.UIAction = GrapeCity.Win.ElTabelle.UIAction.Selection
                End If
            End If

            dgdLayout.Redraw = True
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "Override Method"
    ''' <summary>
    ''' 画面表示時の事後処理を行います。
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        ' The combos must be filled before SetData, because SetData turns each stored KoumokuID
        ' into an item index in those editors.
        Try
            ' Comboアイテム設定
            InitComboItem()

            SetData(Me.KyuyoListLayoutData)

            Dim entryForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            entryForm.UclBaseFunctionControl.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
            entryForm.UclBaseFunctionControl.F9Enabled = True

            entryForm.UclBaseFunctionControl.SF6KeyText = "エッサム" & ControlChars.CrLf & "初期値"
            entryForm.UclBaseFunctionControl.SF6Enabled = True

            ' Required rows have column 0 disabled, so the caret then falls back to column 3, the
            ' title.
            If Me.shtLayout.Item(0, 0).Enabled = True Then
                Me.shtLayout.ActivePosition = New Position(0, 0)
            Else
                Me.shtLayout.ActivePosition = New Position(3, 0)
            End If

            Me.shtLayout.ActiveCell.BackColor = Color.Empty

            Me.btnAffirmation.Select()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 他画面への移動事前処理を行います。
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try
            ' When PageCheck reports an error, this returns True and leaves the F9 and SF6 keys as
            ' they are. Otherwise it clears both keys and returns False, the default value.
            If Me.PageCheck Then
                Return True
            End If

            Dim entryForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            entryForm.UclBaseFunctionControl.F9KeyText = String.Empty
            entryForm.UclBaseFunctionControl.F9Enabled = False

            entryForm.UclBaseFunctionControl.SF6KeyText = String.Empty
            entryForm.UclBaseFunctionControl.SF6Enabled = False
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' 画面登録前チェック処理を行います。
    ''' </summary>
    Protected Overrides Function PageCheck() As Boolean
        '登録ボタンにフォーカスセット
        Me.btnAffirmation.Focus()

        ' PageSave rebuilds the layout table from the sheet, so every check below reads the table.
        ' A table row maps back to sheet row ListLayoutID - 1. The function returns True at the
        ' first error, after marking the cell, showing the message and moving the caret there.
        PageSave()

        'エラーのクリア
        ClearError()

        ' お尋ね情報のチェック
        If CType(Me.ParentForm, frmNkyKyuyoInfoEntry).CheckMisetteiError(False) = True Then
            Return True
        End If

        Dim i As Integer
        Dim cnt As Integer = KyuyoListLayoutData.M_NkyKyuyoListLayout.Count
        Dim RowData As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow
        Dim BefRowData As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow

        '結合処理②
        '(1)一つ前の項目と種類が違う場合(例)
        '連結されている場合、前の項目と種類が異なっている場合はエラー
        '例：(O)勤怠名 -> 勤怠計-> (X)単価名
        '　：(O)勤怠名 -> 勤怠計-> 支給名 -> (X)支給額
        For i = cnt - 1 To 1 Step -1
            ' Each connected row is checked against the row before it. Category "1" must follow
            ' "2", "2" must follow "1", "3" must follow "3" and "4" must follow "4", and the
            ' previous row must be one of "1" to "4". So a connected 単価 row after a 勤怠 row passes,
            ' but a connected 勤怠 row after another 勤怠 row fails.
            RowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i)
            BefRowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i - 1)

            ' カレント項目がつながってるとき
            If RowData.ConnectionKbn = True Then
                ' 勤怠の時は「勤怠」「勤怠計」のみを許可
                If (RowData.KoumokuKbn.Equals("1") AndAlso Not BefRowData.KoumokuKbn.Equals("2")) _
                    OrElse (RowData.KoumokuKbn.Equals("2") AndAlso Not BefRowData.KoumokuKbn.Equals("1")) _
                    OrElse (RowData.KoumokuKbn.Equals("3") AndAlso Not BefRowData.KoumokuKbn.Equals("3")) _
                    OrElse (RowData.KoumokuKbn.Equals("4") AndAlso Not BefRowData.KoumokuKbn.Equals("4")) _
                    OrElse Not (BefRowData.KoumokuKbn.Equals("1") _
                        OrElse BefRowData.KoumokuKbn.Equals("2") _
                        OrElse BefRowData.KoumokuKbn.Equals("3") _
                        OrElse BefRowData.KoumokuKbn.Equals("4")) Then
                    Me.shtLayout.Controller.SetCellError(New Position(2, RowData.ListLayoutID - 1))
                    UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutKintai")
                    Me.shtLayout.ActivePosition = New Position(2, RowData.ListLayoutID - 1)
                    Me.shtLayout.Focus()
                    Return True
                End If
            End If
        Next

        '結合処理③
        '連結処理中に連結項目に、連結項目があったらエラー
        '例：(X)給与名(連結なし) -> (O)勤怠名(連結あり) -> (O)勤怠計名(連結あり) -> (X)単価名(連結)
        '　：(X)給与名(連結なし) -> (O)勤怠名(連結あり) -> (O)勤怠計名(連結なし) -> (X)単価名(連結)
        For i = cnt - 1 To 1 Step -1
            RowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i)
            BefRowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i - 1)

            ' カレント項目が連結されているか
            If RowData.ConnectionKbn = True Then
                ' A connected category "1" or "2" row whose previous row is also connected fails.
                ' This stops a 勤怠 or 単価 pair from being extended to a third row.
                If RowData.KoumokuKbn.Equals("1") OrElse RowData.KoumokuKbn.Equals("2") Then
                    ' 一つ前も連結している場合
                    If BefRowData.ConnectionKbn = True Then
                        Me.shtLayout.Controller.SetCellError(New Position(2, RowData.ListLayoutID - 1))
                        UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutOver2")
                        Me.shtLayout.ActivePosition = New Position(2, RowData.ListLayoutID - 1)
                        Me.shtLayout.Focus()
                        Return True
                    End If
                End If
            End If
        Next

        '結合処理④
        '連結座標が狭い場合(※②,③はIsCollectOKに移行)
        '例：▽給与名→（O）勤怠名->(X)単価名
        For i = cnt - 1 To 1 Step -1
            RowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i)
            BefRowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i - 1)

            ' IsAddKomoku is True for required rows and for the fixed extras 2/99, 3/96, 3/98,
            ' 4/97 and 4/98. Any connection into or out of such a row fails, for example a
            ' connected row placed after the 非課税額 row.
            If (IsAddKomoku(RowData.KoumokuKbn, RowData.KoumokuID) = True) AndAlso (RowData.ConnectionKbn = True) Then
                ' Nop
            ElseIf (IsAddKomoku(BefRowData.KoumokuKbn, BefRowData.KoumokuID) = True) AndAlso (RowData.ConnectionKbn = True) Then
                ' Nop
            Else
                Continue For
            End If

            Dim errIndex As Integer = RowData.ListLayoutID - 1

            If RowData.ConnectionKbn = False Then
                errIndex = BefRowData.ListLayoutID - 1
            End If

            Me.shtLayout.Controller.SetCellError(New Position(2, errIndex))
            UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutGassan")
            Me.shtLayout.ActivePosition = New Position(2, errIndex)
            Me.shtLayout.Focus()
            Return True
        Next

        ' 最初の要素は連結してはだめ
        If (0 < cnt) AndAlso (KyuyoListLayoutData.M_NkyKyuyoListLayout(0).ConnectionKbn = True) Then
            ' The first row has no row before it, so a connection flag on it is rejected.
            Me.shtLayout.Controller.SetCellError(New Position(2, 0))
            UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutGassan")
            Me.shtLayout.ActivePosition = New Position(2, 0)
            Me.shtLayout.Focus()
            Return True
        End If

        '結合処理⑥
        '給与から控除の連結座標が狭い場合(※②,③はIsCollectOKに移行)
        '例：▽控除項目→（O）法定控除合計などの項目->(X)法定控除項目
        For i = cnt - 1 To 1 Step -1
            RowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i)
            BefRowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i - 1)

            ' A connection between a category "4" row with ID 1 to 6 and any other kind of row
            ' fails, whichever side the detail row is on. Two such detail rows may connect: ID 3
            ' connected after ID 5 passes, but ID 10 connected after ID 3 fails.
            If (IsHoteiKojoUchiwakeKomoku(RowData.KoumokuKbn, RowData.KoumokuID) = True) AndAlso (RowData.ConnectionKbn = True) AndAlso (IsHoteiKojoUchiwakeKomoku(BefRowData.KoumokuKbn, BefRowData.KoumokuID) = False) Then
                ' Nop
            ElseIf (IsHoteiKojoUchiwakeKomoku(RowData.KoumokuKbn, RowData.KoumokuID) = False) AndAlso (RowData.ConnectionKbn = True) AndAlso (IsHoteiKojoUchiwakeKomoku(BefRowData.KoumokuKbn, BefRowData.KoumokuID) = True) Then
                ' Nop
            Else
                Continue For
            End If

            Me.shtLayout.Controller.SetCellError(New Position(2, RowData.ListLayoutID - 1))
            UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutGassan")
            Me.shtLayout.ActivePosition = New Position(2, RowData.ListLayoutID - 1)
            Me.shtLayout.Focus()
            Return True
        Next

        '重複チェック②
        '項目の重複チェック 1~4,8~10の項目はＯＫ、5~7の項目は不可
        For i = cnt - 1 To 0 Step -1
            RowData = KyuyoListLayoutData.M_NkyKyuyoListLayout(i)

            ' DataTable.Compute counts the rows with the same category and ID, and a count above
            ' one fails. The loop runs from the bottom, so the last occurrence is the one
            ' reported. Rows without an ID are skipped.
            If Not RowData.IsKoumokuIDNull AndAlso 1 < NInt(KyuyoListLayoutData.M_NkyKyuyoListLayout.Compute("COUNT(KoumokuKbn)", String.Format("KoumokuKbn = '{0}' AND KoumokuID = {1}", RowData.KoumokuKbn, RowData.KoumokuID))) Then
                Me.shtLayout.Controller.SetCellError(New Position(1, RowData.ListLayoutID - 1))
                UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutChofuku")
                Me.shtLayout.ActivePosition = New Position(1, RowData.ListLayoutID - 1)
                Me.shtLayout.Focus()
                Return True
            End If
        Next

        ' 71行目以降に設定している場合はエラー
        If (0 < cnt) AndAlso (DefaultRowCount < KyuyoListLayoutData.M_NkyKyuyoListLayout(cnt - 1).OutputRowNumber) Then
            ' The last row's OutputRowNumber counts the unconnected rows up to it. If it is above
            ' 70, the message receives the excess: 73 reports "3". No cell is marked for this
            ' error.
            UIUtil.ShowMessage(UserContext, "Nky_Err_LayoutOver70", "RowCount", (KyuyoListLayoutData.M_NkyKyuyoListLayout(cnt - 1).OutputRowNumber - DefaultRowCount).ToString)
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' 登録処理を行います。
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean
        Dim result As Boolean
        Dim MaxRows As Integer
        Dim row As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow
        Dim outNo As Integer

        ' Scans up from the bottom for the last row that has a category or a title. Blank rows
        ' after it are not saved. If every row is blank the scan ends at -1, and the loop below
        ' adds nothing, leaving the table empty.
        MaxRows = Me.shtLayout.MaxRows - 1

        ' 最終行以降で削除
        For MaxRows = MaxRows To 0 Step -1
            If KoumokuKbnValue(MaxRows) IsNot DBNull.Value Then
                Exit For
            End If

            If KoumokuKbnValue(MaxRows) IsNot DBNull.Value Then
                Exit For
            End If

            If NStr(Me.shtLayout.Controller.GetDBValue(New Position(3, MaxRows))).Equals(String.Empty) = False Then
                Exit For
            End If
        Next

        outNo = 0

        '一端クリアして登録
        KyuyoListLayoutData.M_NkyKyuyoListLayout.Clear()

        For index As Integer = 0 To MaxRows
            If NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, index))) = False Then
                ' outNo counts unconnected rows, so a connected row shares the output row number
                ' of the row it attaches to. Flags F, F, T, F give output rows 1, 2, 2, 3.
                outNo += 1
            End If

            row = KyuyoListLayoutData.M_NkyKyuyoListLayout.NewM_NkyKyuyoListLayoutRow()
            row.NJimushoID = UserContext.JimushoID
            row.NNaibuID = UserContext.Komonsaki.NaibuID
            ' ListLayoutID is the sheet row plus one. PageCheck relies on this to find the cell to
            ' mark.
            row.NListLayoutID = index + 1
            row.NStartYmd = "00000000"
            row.NEndYmd = "99999999"
            row.NKoumokuKbn = KoumokuKbnValue(index)
            ' Column 1 is turned back from an item index into a KoumokuID through the row's
            ' current editor.
            row.NKoumokuID = KoumokuIDValue(index)
            row.NConnectionKbn = NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, index)))
            row.NOutputRowNumber = outNo
            row.NTitleName = Me.shtLayout.Controller.GetDBValue(New Position(3, index))
            row.NNamePosisionKbn = Me.shtLayout.Controller.GetDBValue(New Position(4, index))
            row.NDataPosisionKbn = Me.shtLayout.Controller.GetDBValue(New Position(5, index))
            row.NAmiKbn = Me.shtLayout.Controller.GetDBValue(New Position(6, index))

            KyuyoListLayoutData.M_NkyKyuyoListLayout.AddM_NkyKyuyoListLayoutRow(row)
        Next

        Return result
    End Function

    ''' <summary>
    ''' Tab、Shift+Tab、Shift+Enterキーの移動先をオーバーライドします
    ''' </summary>
    ''' <param name="keyData">キー情報</param>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The active control is identified by name. Tab from the confirm button wraps into the
        ' sheet at its first cell instead of moving to the next control.
        If Me.ActiveControl.Name.Equals(Me.btnAffirmation.Name) = True AndAlso keyData = Keys.Tab Then
            ' 登録のTabキー押下時はシートの1番目の項目にフォーカスを移動
            Me.shtLayout.ActivePosition = New Position(0, 0)
            Me.shtLayout.Focus()

            Return True
        Else
            If Me.ActiveControl.Name.Equals(Me.btnUp.Name) Then
                If keyData = (Keys.Shift _
                                Or Keys.Tab) _
                OrElse keyData = (Keys.Shift _
                                Or Keys.Enter) Then
                    ' 下から上方向にシートの入力可能項目へシフトTabキーのときフォーカスを移動
                    Dim bIn As Boolean = False
                    Dim ptX, ptY As Integer

                    ' Shift+Tab or Shift+Enter from btnUp goes to the last enabled sheet cell,
                    ' scanning rows from the bottom and columns from the right.
                    For ptY = Me.shtLayout.MaxRows - 1 To 0 Step -1
                        For ptX = Me.shtLayout.MaxColumns - 1 To 0 Step -1
                            If Me.shtLayout.Item(ptX, ptY).Enabled = True Then
                                bIn = True
                                Exit For
                            End If
                        Next

                        If bIn = True Then
                            Exit For
                        End If
                    Next

                    Me.shtLayout.ActivePosition = New Position(ptX, ptY)
                    Me.shtLayout.Focus()

                    Return True
                End If
            End If
        End If

        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' Comboアイテムの表示テキストを作成します。
    ''' </summary>
    ''' <param name="koumokuKbn">koumokuKbn</param>
    ''' <param name="koumokuName">KoumokuName</param>
    ''' <param name="hyojiJunjo">HyojiJunjo</param>
    ''' <param name="zokuseiCode">ZokuseiCode</param>
    ''' <returns>表示テキスト</returns>
    ''' <remarks></remarks>
    Private Function SetComboItemContent(ByVal koumokuKbn As String, _
                                         ByVal koumokuName As String, _
                                         ByVal hyojiJunjo As Object, _
                                         ByVal zokuseiCode As Object) _
                        As String

        Dim number As String = String.Empty

        ' A display-order number is shown only for categories other than "6" and only when the
        ' item has no attribute code. So category "1" with HyojiJunjo 3 shows as 勤怠3, a space and
        ' the name, while a 有休 item shows as 有休, a space and the name.
        If Not koumokuKbn.Equals("6") AndAlso (zokuseiCode Is DBNull.Value) Then
            number = NStr(hyojiJunjo)
        End If

        Return [String].Format("{0}{1} {2}", Me.KoumokuKbnName(koumokuKbn), number, koumokuName)
    End Function

#End Region

#Region "Private Method"
    ''' <summary>
    ''' Refills every category editor except the empty one. Master rows come first in HyojiJunjo
    ''' order (有休 rows in KoumokuZokuseiCode order), then the fixed items. The 【必須】 items are hidden
    ''' from the drop-down, but rows that already hold them still resolve. Their values are exactly
    ''' the combinations IsHissuRow tests.
    ''' </summary>
    Private Sub InitComboItem()
        ' Combo項目クリア
        Me.m_ComboKintai.Items.Clear()
        Me.m_ComboTanka.Items.Clear()
        Me.m_ComboYuukyu.Items.Clear()
        Me.m_ComboShikyu.Items.Clear()
        Me.m_ComboKojo.Items.Clear()
        Me.m_ComboSonota.Items.Clear()

        ' Combo項目データの設定
        Dim combo As GrapeCity.Win.ElTabelle.Editors.ComboItem
        ' 勤怠, 単価, 有休 and その他 take only rows with KoumokuUseFlg = 1, while 支給 and 控除 take every row
        ' of their category.
        Dim kintaiRows() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = DirectCast(KyuyoKintaiData.M_NkyKyuyoKintai.Select("KoumokuUseFlg = 1 AND KoumokuKbn = '1'", "HyojiJunjo"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        Dim kojoRows() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim shikyuRows() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        Dim sonotaRows() As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
        Dim tankaRows() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
        Dim yuukyuRows() As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow
        Dim kintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
        Dim tankaRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
        Dim yuukyuRow As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow
        Dim shikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        Dim kojoRow As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim sonotaRow As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow

        ' 勤怠のデータの設定
        For Each kintaiRow In kintaiRows
            combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()

            combo.Content = Me.SetComboItemContent(kintaiRow.KoumokuKbn, kintaiRow.KoumokuName, kintaiRow.NHyojiJunjo, kintaiRow.NKoumokuZokuseiCode)
            combo.Value = kintaiRow.KoumokuID

            Me.m_ComboKintai.Items.Add(combo)
        Next

        ' 単価計のデータの設定
        tankaRows = DirectCast(KyuyoTankaData.M_NkyKyuyoTanka.Select("KoumokuUseFlg = 1 AND KoumokuKbn = '2'", "HyojiJunjo"), NkyKyuyoTankaData.M_NkyKyuyoTankaRow())

        For Each tankaRow In tankaRows
            combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()

            combo.Content = Me.SetComboItemContent(tankaRow.KoumokuKbn, tankaRow.KoumokuName, tankaRow.NHyojiJunjo, tankaRow.NKoumokuZokuseiCode)
            combo.Value = tankaRow.KoumokuID

            Me.m_ComboTanka.Items.Add(combo)
        Next

        ' 扶養人数
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "扶養人数"
        combo.Value = KoumokuID_99
        Me.m_ComboTanka.Items.Add(combo)

        ' 有休計のデータの設定
        yuukyuRows = DirectCast(KyuyoYuukyuData.M_NkyKyuyoYuukyu.Select("KoumokuUseFlg = 1 AND KoumokuKbn = '6'", "KoumokuZokuseiCode"), NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow())

        For Each yuukyuRow In yuukyuRows
            combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()

            ' Passing DBNull for both the order and the attribute code keeps 有休 items unnumbered.
            combo.Content = Me.SetComboItemContent(yuukyuRow.KoumokuKbn, yuukyuRow.KoumokuName, DBNull.Value, DBNull.Value)
            combo.Value = yuukyuRow.KoumokuID

            Me.m_ComboYuukyu.Items.Add(combo)
        Next

        ' 支給計のデータの設定
        shikyuRows = DirectCast(KyuyoShikyuData.M_NkyKyuyoShikyu.Select("KoumokuKbn = '3'", "HyojiJunjo"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())

        For Each shikyuRow In shikyuRows
            combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()

            combo.Content = Me.SetComboItemContent(shikyuRow.KoumokuKbn, shikyuRow.KoumokuName, shikyuRow.NHyojiJunjo, shikyuRow.NKoumokuZokuseiCode)

            combo.Value = shikyuRow.KoumokuID
            Me.m_ComboShikyu.Items.Add(combo)
        Next

        ' その他支給計
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "その他支給計"
        combo.Value = KoumokuID_96
        Me.m_ComboShikyu.Items.Add(combo)

        ' 総支給額
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "総支給額【必須】"
        combo.Value = KoumokuID_97
        combo.Visible = False
        Me.m_ComboShikyu.Items.Add(combo)

        ' 非課税額
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "非課税額"
        combo.Value = KoumokuID_98
        Me.m_ComboShikyu.Items.Add(combo)

        ' 課税総額
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "課税総額【必須】"
        combo.Value = KoumokuID_99
        combo.Visible = False
        Me.m_ComboShikyu.Items.Add(combo)

        ' 控除のデータの設定
        kojoRows = DirectCast(KyuyoKojoData.M_NkyKyuyoKojo.Select("KoumokuKbn = '4'", "HyojiJunjo"), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())

        For Each kojoRow In kojoRows
            combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()

            ' Master rows with IDs 7 and 8 get fixed labels and are hidden like the other required
            ' items, instead of using their master names.
            Select Case kojoRow.KoumokuID
                Case KoumokuID_07
                    combo.Content = "所得税【必須】"
                    combo.Visible = False

                Case KoumokuID_08
                    combo.Content = "住民税【必須】"
                    combo.Visible = False

                Case Else
                    combo.Content = Me.SetComboItemContent(kojoRow.KoumokuKbn, kojoRow.KoumokuName, kojoRow.NHyojiJunjo, kojoRow.NKoumokuZokuseiCode)
            End Select
            combo.Value = kojoRow.KoumokuID
            Me.m_ComboKojo.Items.Add(combo)
        Next

        ' 法定控除集計
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "法定控除計【必須】"
        combo.Value = KoumokuID_96
        combo.Visible = False
        Me.m_ComboKojo.Items.Add(combo)

        ' 調整
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "調整"
        combo.Value = KoumokuID_97
        Me.m_ComboKojo.Items.Add(combo)

        ' その他控除計
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "その他控除計"
        combo.Value = KoumokuID_98
        Me.m_ComboKojo.Items.Add(combo)

        ' 控除総計
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "控除総計【必須】"
        combo.Value = KoumokuID_99
        combo.Visible = False
        Me.m_ComboKojo.Items.Add(combo)

        ' その他のデータの設定
        sonotaRows = DirectCast(KyuyoSonotaData.M_NkyKyuyoSonota.Select("KoumokuUseFlg = 1 AND KoumokuKbn = '5'", "HyojiJunjo"), NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow())

        For Each sonotaRow In sonotaRows
            combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()

            combo.Content = Me.SetComboItemContent(sonotaRow.KoumokuKbn, sonotaRow.KoumokuName, sonotaRow.NHyojiJunjo, sonotaRow.NKoumokuZokuseiCode)
            combo.Value = sonotaRow.KoumokuID
            Me.m_ComboSonota.Items.Add(combo)
        Next

        ' 調整計
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "調整計【必須】"
        combo.Value = KoumokuID_98
        combo.Visible = False
        Me.m_ComboSonota.Items.Add(combo)

        ' 差引支給額
        combo = New GrapeCity.Win.ElTabelle.Editors.ComboItem()
        combo.Content = "差引支給額【必須】"
        combo.Value = KoumokuID_99
        combo.Visible = False
        Me.m_ComboSonota.Items.Add(combo)
    End Sub

    ''' <summary>
    ''' シートにデータを設定します。
    ''' </summary>
    ''' <param name="layoutData">レイアウトデータ</param>
    Private Sub SetData(ByVal layoutData As NkyKyuyoListLayoutData)
        ' Rebuilds the sheet from the given table. It shrinks the sheet to one row and clears it,
        ' then sizes it to the larger of 70 and the row count. Rows are loaded in ListLayoutID
        ' order. Row 0 is copied into each later row as a template before its values are written,
        ' and rows past the data get the defaults.
        Dim layoutRows As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow()

        Dim layoutRow As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow

        Dim j As Integer
        Dim i As Integer

        ' Redraw stays off for the whole rebuild. SetEnabled, called for each row, leaves it off
        ' because it restores the state it found.
        Me.shtLayout.Redraw = False

        ' MaxRowCountから1に
        Me.shtLayout.MaxRows = 1

        'ShtClear
        For j = 0 To Me.shtLayout.MaxColumns - 1
            Me.shtLayout.Item(CInt(j), 0).BackColor = Color.Empty
        Next

        ' エラーをクリア
        ClearError()

        ' シートをクリア
        Me.shtLayout.Clear(New Range(0, 0, Me.shtLayout.MaxColumns - 1, Me.shtLayout.MaxRows - 1), DataTransferMode.All)

        ' RowCountを設定
        If DefaultRowCount < layoutData.M_NkyKyuyoListLayout.Count Then
            Me.shtLayout.MaxRows = layoutData.M_NkyKyuyoListLayout.Count
        Else
            Me.shtLayout.MaxRows = DefaultRowCount
        End If

        ' An empty filter with a sort on ListLayoutID returns every row in sheet order, whatever
        ' order the table holds them in.
        layoutRows = DirectCast(layoutData.M_NkyKyuyoListLayout.Select(String.Empty, "ListLayoutID"), NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow())

        For i = 0 To Me.shtLayout.MaxRows - 1
            If 0 < i Then
                Me.shtLayout.Copy(New Range(0, 0, Me.shtLayout.MaxColumns - 1, 0), New Position(0, i), DataTransferMode.Value)
            End If

            If i < layoutRows.Length Then
                layoutRow = layoutRows(i)
            Else
                layoutRow = Me.LayoutDefaultValue
            End If

            ' データの設定
            Me.shtLayout.Controller.SetDBValue(New Position(0, i), Me.KoumokuKbnName(layoutRow.KoumokuKbn))

            ' Comboエディター差替
            Me.shtLayout.Item(1, i).Editor = Me.KoumokuIDComboItem(layoutRow.KoumokuKbn)

            ' データの設定
            Me.shtLayout.Controller.SetDBValue(New Position(1, i), KoumokuIDComboItem(layoutRow.KoumokuKbn).FindStringExact(NStr(layoutRow.NKoumokuID), GrapeCity.Win.ElTabelle.Editors.TargetMember.Value))
            Me.shtLayout.Controller.SetDBValue(New Position(2, i), layoutRow.NConnectionKbn)
            Me.shtLayout.Controller.SetDBValue(New Position(3, i), layoutRow.NTitleName)
            Me.shtLayout.Controller.SetDBValue(New Position(4, i), layoutRow.NNamePosisionKbn)
            Me.shtLayout.Controller.SetDBValue(New Position(5, i), layoutRow.NDataPosisionKbn)
            Me.shtLayout.Controller.SetDBValue(New Position(6, i), layoutRow.NAmiKbn)

            '入力チェック制御の設定
            SetEnabled(i)
        Next

        '初期化関数呼び出し
        Me.shtLayout.Controller.InitCell()
        Me.shtLayout.Redraw = True
    End Sub

    ''' <summary>
    ''' 行の値をクリア
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="isClearColumn0"></param>
    ''' <remarks></remarks>
    Private Sub ClearRowValue(ByVal index As Integer, ByVal isClearColumn0 As Boolean)
        ' デフォルト値で行をクリアする
        Dim defaultData As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow = Me.LayoutDefaultValue

        ' データの設定
        If isClearColumn0 = True Then
            ' F6 and F7 pass True, so column 0 is also reset from the default row. CellNotify
            ' passes False after a category change, so the newly chosen category is kept.
            Me.shtLayout.Controller.SetDBValue(New Position(0, index), Me.KoumokuKbnName(defaultData.KoumokuKbn))
        End If

        ' -1 matches no item index. The editor is then replaced to match column 0, which
        ' KoumokuKbnValue reads including any text still being edited.
        Me.shtLayout.Controller.SetDBValue(New Position(1, index), -1)

        ' Comboエディター差替
        Me.shtLayout.Item(1, index).Editor = Me.KoumokuIDComboItem(NStr(KoumokuKbnValue(index)))
        Me.shtLayout.Controller.SetDBValue(New Position(2, index), defaultData.NConnectionKbn)
        Me.shtLayout.Controller.SetDBValue(New Position(3, index), defaultData.NTitleName)
        Me.shtLayout.Controller.SetDBValue(New Position(4, index), defaultData.NNamePosisionKbn)
        Me.shtLayout.Controller.SetDBValue(New Position(5, index), defaultData.NDataPosisionKbn)
        Me.shtLayout.Controller.SetDBValue(New Position(6, index), defaultData.NAmiKbn)
    End Sub

    ''' <summary>
    ''' 入力規制される要素の行かどうかを判定
    ''' </summary>
    ''' <param name="koumokuKbn">項目区分</param>
    ''' <param name="koumokuID">項目ID</param>
    ''' <returns>入力規制の行ならTrue</returns>
    Private Function IsHissuRow(ByVal koumokuKbn As String, _
                                ByVal koumokuID As Integer) _
                        As Boolean

        ' These combinations are exactly the hidden 【必須】 items. F8 skips such rows, F8 is disabled
        ' when only such rows are selected, and SetEnabled locks their columns 0 to 2.
        Dim result As Boolean = False

        If koumokuKbn.Equals("3") = True AndAlso (koumokuID = KoumokuID_97 OrElse koumokuID = KoumokuID_99) Then
            ' 支給計
            ' 総支給額 / 課税・非課税を区別できず、総額のみの場合
            result = True
        ElseIf koumokuKbn.Equals("4") = True AndAlso _
                (koumokuID = KoumokuID_07 OrElse (koumokuID = KoumokuID_08 OrElse koumokuID = KoumokuID_96 OrElse koumokuID = KoumokuID_99)) Then
            ' 控除計
            ' （連結NO無しの）所得税 / 住民税 / 法定控除計 / 控除総合
            result = True
        ElseIf koumokuKbn.Equals("5") = True AndAlso (koumokuID = KoumokuID_98 OrElse koumokuID = KoumokuID_99) Then
            ' その他計
            ' 調整計 / 差引支給額
            result = True
        End If

        Return result
    End Function

    ''' <summary>
    ''' レイアウト移送で追加される要素の行かどうかを判定
    ''' </summary>
    ''' <param name="koumokuKbn">項目区分</param>
    ''' <param name="koumokuID">項目ID</param>
    ''' <returns>追加される要素の行ならTrue</returns>
    Private Function IsAddKomoku(ByVal koumokuKbn As String, ByVal koumokuID As Integer) As Boolean
        Dim result As Boolean = False

        ' Every required row counts as True here. Only rows that are not required go on to the
        ' listed extra IDs.
        If Me.IsHissuRow(koumokuKbn, koumokuID) = False Then
            If koumokuKbn.Equals("2") AndAlso (koumokuID = KoumokuID_99) Then
                ' 単価計
                ' 扶養人数
            ElseIf koumokuKbn.Equals("3") AndAlso (koumokuID = KoumokuID_96 OrElse koumokuID = KoumokuID_98) Then
                ' 支給集計
                ' その他支給合計 / 非課税額

            ElseIf koumokuKbn.Equals("4") AndAlso (koumokuID = KoumokuID_97 OrElse koumokuID = KoumokuID_98) Then
                ' 控除集計
                ' 調整 / その他控除集計
            Else
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' ほていこうじょ内訳要素の行かどうかを判定
    ''' </summary>
    ''' <param name="koumokuKbn">項目区分</param>
    ''' <param name="koumokuID">項目ID</param>
    ''' <returns>法定控除内訳の行ならTrue</returns>
    Private Function IsHoteiKojoUchiwakeKomoku(ByVal koumokuKbn As String, ByVal koumokuID As Integer) As Boolean
        Dim result As Boolean = False

        If koumokuKbn.Equals("4") Then
            ' Only IDs 1 to 6 of category "4" count. The required tax rows 7 and 8 fall outside
            ' this range.
            If (1 <= koumokuID AndAlso koumokuID <= 6) Then
                Return True
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' 入力可能を設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetEnabled(ByVal index As Integer)
        ' The current Redraw state is saved, and Redraw is toggled only if it was on. Calls made
        ' from SetData, which has already turned redraw off, therefore do not switch it back on
        ' partway through.
        Dim redraw As Boolean = Me.shtLayout.Redraw
        Dim kbnValue As Object = KoumokuKbnValue(index)
        Dim idValue As Object = KoumokuIDValue(index)

        ' シートの再描画OFF
        If redraw Then
            Me.shtLayout.Redraw = False
        End If

        ' 初期化
        Me.shtLayout.Item(0, index).Enabled = True
        Me.shtLayout.Item(1, index).Enabled = True
        Me.shtLayout.Item(2, index).Enabled = True
        Me.shtLayout.Item(3, index).Enabled = True
        Me.shtLayout.Item(4, index).Enabled = True
        Me.shtLayout.Item(5, index).Enabled = True
        Me.shtLayout.Item(6, index).Enabled = True

        If Me.IsHissuRow(NStr(kbnValue), NInt(idValue)) = True Then
            ' どのデータか確定できないため１～３の入力を不可
            Me.shtLayout.Item(0, index).Enabled = False
            Me.shtLayout.Item(1, index).Enabled = False
            Me.shtLayout.Item(2, index).Enabled = False
        End If

        ' 画面が初期化されている場合
        If kbnValue Is DBNull.Value Then
            ' 初期化
            Me.shtLayout.Item(1, index).Enabled = False
        End If

        ' AndAlso binds tighter than OrElse. The connection cell is disabled when there is no ID,
        ' or when the category is none of "1" to "4".
        If idValue Is DBNull.Value _
            OrElse Not "1".Equals(kbnValue) _
            AndAlso Not "2".Equals(kbnValue) _
            AndAlso Not "3".Equals(kbnValue) _
            AndAlso Not "4".Equals(kbnValue) Then
            ' NOP
            Me.shtLayout.Item(2, index).Enabled = False
        End If

        ' A connected row's title and format columns are locked, since only the connection flag
        ' and the item are set on such a row.
        If NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, index))) = True Then
            Me.shtLayout.Item(3, index).Enabled = False
            Me.shtLayout.Item(4, index).Enabled = False
            Me.shtLayout.Item(5, index).Enabled = False
            Me.shtLayout.Item(6, index).Enabled = False
        End If

        ' 画面が初期化されている場合
        If idValue Is DBNull.Value Then
            ' 初期化
            Me.shtLayout.Item(5, index).Enabled = False
        End If

        ' シートの再描画ON
        If redraw Then
            Me.shtLayout.Redraw = True
        End If
    End Sub

    ''' <summary>
    ''' F8キーの入力可能を設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetEnabledF8Key()
        ' enableCount counts the required rows at the start of the selection and stops at the
        ' first row that is not required. It equals the selection size only when every selected
        ' row is required, and only then is F8 disabled.
        Dim enableCount As Integer = 0
        Dim selectedRange() As Integer = GetSelectedRange()
        Dim entryForm As frmNkyKyuyoInfoEntry
        Dim index As Integer

        entryForm = CType(Me.ParentForm, frmNkyKyuyoInfoEntry)

        ' 保護ではない行が存在することを確認する
        For Each index In selectedRange
            If Not IsHissuRow(NStr(KoumokuKbnValue(index)), NInt(KoumokuIDValue(index))) Then
                Exit For
            End If

            enableCount += 1
        Next

        If 0 < selectedRange.Length AndAlso (selectedRange.Length = enableCount) Then
            entryForm.UclBaseFunctionControl.F8KeyText = String.Empty
            entryForm.UclBaseFunctionControl.F8Enabled = False
        Else
            entryForm.UclBaseFunctionControl.F8KeyText = "行削除"
            entryForm.UclBaseFunctionControl.F8Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' エラーをクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearError()
        ' Only columns 1 and 2 are cleared, because those are the only cells this page marks with
        ' SetCellError.
        Dim redraw As Boolean = Me.shtLayout.Redraw

        ' シートの再描画OFF
        If redraw Then
            Me.shtLayout.Redraw = False
        End If

        For index As Integer = 0 To Me.shtLayout.MaxRows - 1
            Me.shtLayout.Controller.ClearCellError(New Position(1, index))
            Me.shtLayout.Controller.ClearCellError(New Position(2, index))
        Next

        ' シートの再描画ON
        If redraw Then
            Me.shtLayout.Redraw = True
        End If
    End Sub

    Private Function GetSelectedRange() As Integer()
        ' Collects the rows of every selection block with no repeats and sorts them ascending.
        ' Blocks covering rows 1-2 and 2-4 give 1, 2, 3, 4. Callers read the first and last
        ' elements.
        Dim listIndex As New ArrayList()
        Dim selectedRange() As Range = Me.shtLayout.GetBlocks(BlocksType.Selection)

        For Each block As Range In selectedRange
            For bottomRow As Integer = block.TopRow To block.BottomRow
                If listIndex.Contains(bottomRow) = False Then
                    listIndex.Add(bottomRow)
                End If
            Next
        Next

        listIndex.Sort()

        Return DirectCast(listIndex.ToArray(GetType(Integer)), Integer())
    End Function

    ''' <summary>
    ''' Looks at the row just below the bottom selected row, and returns False when the bottom row
    ''' is the sheet's last row. It returns True when that next row is connected and either the
    ''' bottom row is unconnected or some other selected row is unconnected. Rows 3-4 selected with
    ''' row 4 unconnected and row 5 connected give True. Rows 3-4 both connected give False.
    ''' </summary>
    Private Function IsConnectionNoSet() As Boolean
        Dim topBottomRow As Integer
        Dim isTopIsConnected As Boolean
        Dim result As Boolean = False
        Dim existNotConnectRow As Boolean = False

        Dim selectRange() As Integer = GetSelectedRange()
        topBottomRow = selectRange(selectRange.Length - 1)

        isTopIsConnected = NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, topBottomRow)))

        If (topBottomRow < Me.shtLayout.MaxRows - 1) Then
            If isTopIsConnected AndAlso 1 < selectRange.Length Then
                ' 上連結の場合　連結されていない行が選択行にあることを探す
                For i As Integer = selectRange.Length - 2 To 0 Step -1
                    If Not NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, selectRange(i)))) Then
                        existNotConnectRow = True
                        Exit For
                    End If
                Next
            End If

            If Not isTopIsConnected OrElse existNotConnectRow Then
                ' 1:下項目が連結を設定しているか
                If NBool(Me.shtLayout.Controller.GetDBValue(New Position(2, topBottomRow + 1))) Then
                    result = True
                End If
            End If
        End If

        Return result
    End Function
#End Region
End Class
