' Edits the municipality rows held in shtKyuShichosonInfo and saves them back through
' NkyShichosonInyoBusinessLogicGW. On load, the gateway's GetData result is kept whole in
' m_NkyshichosonInyo. Its prefecture names fill cboKyoShichoson, and its NkyShichoson rows fill
' shtKyuShichosonInfo. The municipality codes of the chosen prefecture fill shtKyoShichosonInfo,
' where IsAdditionColor highlights codes already in the edited sheet. F5 or btnAdd copies selected
' shtKyoShichosonInfo rows across, F6, F7 and F8 add, insert and delete edited rows, and focus
' events decide which of these keys are enabled. Saving happens in Closing: it refuses to close
' while two edited rows share a code, otherwise it rebuilds the NkyShichoson table from the sheet
' and passes the whole result object to the gateway's SetData.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle
Imports System.Windows.Forms


<ClassVersionAttribute("11.3.0")> _
Partial Public Class frmNkyShichosonInyo
    Inherits frmNkyBase
#Region "定数"
#End Region
#Region "変数"

    ''' <summary>
    ''' 自治体情報
    ''' </summary>
    ''' <remarks></remarks>
    Private m_CmmJimushoInfoData As CmmJimushoInfoData
    ''' <summary>
    ''' 都道府県コード
    ''' </summary>
    ''' <remarks></remarks>
    Private m_CmmTodofukenCodeData As CmmTodofukenCodeData
    ''' <summary>
    ''' 市区町村コード
    ''' </summary>
    ''' <remarks></remarks>
    Private m_CmmShikuchosonCodeData As CmmShikuchosonCodeData
    ''' <summary>
    ''' 市町村
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NkyShichosonData As NkyShichosonData
    ''' <summary>
    ''' 返却用パラメータ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NkyshichosonInyo As NkyShichosonInyoResultData

    ''' <summary>
    ''' Filled only by SetPreShichosonData, which F7 calls after inserting a row; holds the trimmed
    ''' code of the edited row that is active at that moment.
    ''' </summary>
    Private preShichosonCode As String

    ''' <summary>
    ''' Trimmed name from the same row and the same call as preShichosonCode.
    ''' </summary>
    Private preShichosonName As String

#End Region

#Region "メソッド"
    ''' <summary>
    ''' フォームの初期表示処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShichosonInyo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The wait dialog is shown before any work and closed and disposed in Finally, so it goes
        ' away whether loading succeeds or throws.
        Dim ProDialog As JalnorexProgressDialog = New JalnorexProgressDialog
        ProDialog.UseWaitMessage = True
        ProDialog.Message = "ただ今、処理をおこなっています。" _
                                        + "　　　" _
                                        + "しばらくお待ちください．．．"
        ProDialog.Show(Me)
        ' Cell formatting is prepared on both sheets before SetData writes any values into them.
        Try
            ''初期表示のセルの書式
            Me.shtKyoShichosonInfo.Controller.InitCell()
            Me.shtKyuShichosonInfo.Controller.InitCell()
            ''普通のキーボード
            Me.shtKyoShichosonInfo.Controller.IsCellMoveOnTab = True
            Me.shtKyoShichosonInfo.Controller.IsMoveOnTab = True

            ' Tab navigation is turned on for both sheets; the sheets' Enter handlers then place
            ' the cursor according to whether Tab or Shift+Tab brought focus in.
            Me.shtKyuShichosonInfo.Controller.IsCellMoveOnTab = True
            Me.shtKyuShichosonInfo.Controller.IsMoveOnTab = True
            '返されたパラメータを格納する変数を初期化する
            Dim clsBusinessComponent As NkyShichosonInyoBusinessLogicGW = New NkyShichosonInyoBusinessLogicGW()
            ' GetData returns one result object holding all four tables; it is kept whole because
            ' the same object, after editing, is what FormSave sends back. If this call throws on
            ' the first load, the field stays Nothing and Closing lets the form close without
            ' saving.
            m_NkyshichosonInyo = clsBusinessComponent.GetData(UserContext)

            ' These fields alias parts of the same result; SetData and the helpers read through
            ' ShichosonInyoResultData instead, which returns that same object.
            m_CmmShikuchosonCodeData = m_NkyshichosonInyo.CmmShikuchosonCode
            m_NkyShichosonData = m_NkyshichosonInyo.NkyShichoson

            m_CmmTodofukenCodeData = m_NkyshichosonInyo.CmmTodofukenCode
            m_CmmJimushoInfoData = m_NkyshichosonInyo.CmmJimushoInfo

            Me.shtKyuShichosonInfo.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            Me.shtKyuShichosonInfo.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            '変数に格納された値をシートに設定する
            SetData()
            '機能ボタン非活性
            DisabledFunction()

        Catch Ex As System.Exception
            ' A load failure is reported and the form stays open with whatever was filled before
            ' the exception.
            NkyCommon.ShowExceptionMessage(Ex)
        Finally
            ' ダイアログを閉じて破棄
            ProDialog.Close()
            ProDialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' フォームのクロージング処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShichosonInyo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Setting e.Cancel keeps the form open; that happens on a duplicate code, or on a failed
        ' save once data had been loaded.
        Dim ProDialog As JalnorexProgressDialog = New JalnorexProgressDialog
        ProDialog.UseWaitMessage = True
        ProDialog.Message = "ただ今、処理をおこなっています。" _
                                        + "　　　" _
                                        + "しばらくお待ちください．．．"
        ProDialog.Show(Me)

        Try
            '全て判断
            If CheckAllShichosonCode() Then
                '重複あり
                Me.shtKyuShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
                ' CheckAllShichosonCode has already marked both duplicate cells and put the cursor
                ' on the upper one; the user is told and the close is cancelled so the list can be
                ' corrected first.
                UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShityosonDuplicate", "", "", "", "", "", "")
                e.Cancel = True
                Exit Sub
            End If

            ' The sheet must be turned back into rows of m_NkyshichosonInyo.NkyShichoson before
            ' FormSave, because the save sends that object as it stands.
            GetDataNkyShichosonInyo()
            btnAffirmation.Focus()
            ' 外部接続の保存処理
            FormSave()
            '機能ボタン非活性
            DisabledFunction()

        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
            ' A guide whose data never loaded has nothing to save and still closes.
            If m_NkyshichosonInyo IsNot Nothing Then
                e.Cancel = True
            End If
        Finally
            ' ダイアログを閉じて破棄
            ProDialog.Close()
            ProDialog.Dispose()
        End Try
    End Sub
    ''' <summary>外部接続の保存処理</summary>
    Private Sub FormSave()
        Call SetDataNkyShichosonInyoResultBusinessLogic()
    End Sub

    ''' <summary>外部接続の保存</summary>
    Private Sub SetDataNkyShichosonInyoResultBusinessLogic()
        Dim ServiceGWClass As NkyShichosonInyoBusinessLogicGW = New NkyShichosonInyoBusinessLogicGW
        ' Sends the entire result object: the prefecture, municipality code and office tables read
        ' at load, plus the NkyShichoson rows rebuilt by GetDataNkyShichosonInyo.
        ServiceGWClass.SetData(Me.UserContext, m_NkyshichosonInyo)
    End Sub
    ''' <summary>
    ''' 追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShichosonInyo_F5KeyDown() Handles Me.F5KeyDown
        Dim ProDialog As JalnorexProgressDialog = New JalnorexProgressDialog
        Try
            ' F5 is enabled only while shtKyoShichosonInfo or btnAdd has focus, through
            ' InitFunctionButton_shtKyoShichosonInfo; a press at any other time does nothing.
            If Me.uclBaseFunction.F5Enabled = False Then
                Exit Sub
            End If
            '入力規則を実行する
            Me.Validate()
            ProDialog.UseWaitMessage = True
            ProDialog.Message = "ただ今、処理をおこなっています。" _
                                           + "　　　" _
                                           + "しばらくお待ちください．．．"
            ProDialog.Show(Me)

            '編集開始
            NkyCommon.SheetEditStrat(Me.btnAffirmation, Me.shtKyuShichosonInfo)

            ' Copies the rows selected in shtKyoShichosonInfo into the edited sheet; the edited
            ' sheet leaves edit mode again in Finally whether or not the copy succeeds.
            AddDataNkyShichoson()

        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtKyuShichosonInfo, False)
            ' ダイアログを閉じて破棄
            ProDialog.Close()
            ProDialog.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 行追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShichosonInyo_F6KeyDown() Handles Me.F6KeyDown
        Try
            Try
                ' Redraw is switched off first and restored by the outer Finally on every exit
                ' path, including the early return when F6 is disabled.
                Me.shtKyuShichosonInfo.Redraw = False
                If Me.uclBaseFunction.F6Enabled = False Then
                    Exit Sub
                End If
                '入力規則を実行する
                Me.Validate()
                '単項目のエラーを解除する
                For intRow As Integer = 0 To Me.shtKyuShichosonInfo.MaxRows - 1
                    ' Error marks left in column 0 by an earlier duplicate check are cleared on
                    ' every row before the sheet changes shape.
                    Me.shtKyuShichosonInfo.Controller.ClearCellError(New Position(0, intRow))
                Next intRow

                ' AddFlexibleRow returns the index of the added row, or -1 when none was added;
                ' only a real index moves the cursor there.
                Dim rowNumber As Integer = NkyCommon.AddFlexibleRow(Me.btnAffirmation, Me.shtKyuShichosonInfo, 1)
                If -1 < rowNumber Then
                    Me.shtKyuShichosonInfo.ActivePosition = New Position(0, rowNumber)
                End If

            Catch pEx As Framework.Library.Pap05Exception
                NkyCommon.ShowExceptionMessage(pEx)
            End Try
        Finally
            Me.shtKyuShichosonInfo.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' 行挿入
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShichosonInyo_F7KeyDown() Handles Me.F7KeyDown
        Try
            ' F7 is enabled only after the edited sheet has been entered, through
            ' InitFunctionButton.
            If Me.uclBaseFunction.F7Enabled = False Then
                Exit Sub
            End If
            '入力規則を実行する
            Me.Validate()
            '単項目のエラーを解除する
            For i As Integer = 0 To Me.shtKyuShichosonInfo.MaxRows - 1
                Me.shtKyuShichosonInfo.Controller.ClearCellError(New Position(0, i))
            Next
            Dim rowNumber As Integer = NkyCommon.InsertFlexibleRow(Me.btnAffirmation, Me.shtKyuShichosonInfo, 1)

            ' Records the code and name of whichever edited row is active after the insert into
            ' preShichosonCode and preShichosonName.
            Me.SetPreShichosonData()

        Catch pEx As System.Exception
            NkyCommon.ShowExceptionMessage(pEx)
        End Try
    End Sub
    ''' <summary>
    ''' 行削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShichosonInyo_F8KeyDown() Handles Me.F8KeyDown
        Try
            Try
                ' The enabled check comes before Redraw is switched off, so a disabled F8 returns
                ' without touching either sheet.
                If Me.uclBaseFunction.F8Enabled = False Then
                    Exit Sub
                End If
                ' Both sheets stop redrawing, because deleting edited rows changes which source
                ' rows IsAdditionColor highlights.
                Me.shtKyoShichosonInfo.Redraw = False
                Me.shtKyuShichosonInfo.Redraw = False
                '入力規則を実行する
                Me.Validate()
                '単項目のエラーを解除する
                For i As Integer = 0 To Me.shtKyuShichosonInfo.MaxRows - 1
                    Me.shtKyuShichosonInfo.Controller.ClearCellError(New Position(0, i))
                Next

                Dim minRow As Integer = 0
                Dim rows As ArrayList
                Dim m As Integer
                Dim selected() As Range
                Dim selectRow As Integer

                '行削除
                minRow = 0
                rows = New ArrayList
                ' The selection comes back as rectangular blocks; one block may span several rows,
                ' and blocks may overlap.
                selected = Me.shtKyuShichosonInfo.GetBlocks(BlocksType.Normal)
                ' Any answer but Yes leaves the sheet unchanged; the Finally block still restores
                ' Redraw on both sheets.
                If DialogResult.Yes <> UIUtil.ShowMessage(Me.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") Then
                    Exit Sub
                End If
                ' KeyにRowを持たせたHashtable
                Dim DeleteRows As Hashtable
                ' The Hashtable, keyed by the row index as text, drops rows that appear in more
                ' than one overlapping block, so each index enters rows once.
                DeleteRows = New Hashtable
                For Each uItem As Range In selected
                    For i As Integer = uItem.TopRow To uItem.BottomRow
                        If Not DeleteRows.ContainsKey(i.ToString) Then
                            DeleteRows.Add(i.ToString, System.DBNull.Value)
                            minRow = NullReplace.NInt(i)
                            rows.Add(minRow)
                        End If
                    Next
                Next uItem

                Dim temp As Integer = 0
                ' Exchange sort into descending order: whenever an earlier entry is smaller than a
                ' later one, the two are swapped. A selection of rows 2, 5 and 3 becomes 5, 3, 2.
                For x As Integer = 0 To rows.Count - 2
                    For y As Integer = x + 1 To rows.Count - 1
                        If NullReplace.NInt(rows(x)) < NullReplace.NInt(rows(y)) Then
                            temp = NullReplace.NInt(rows(x))
                            rows(x) = NullReplace.NInt(rows(y))
                            rows(y) = temp
                        End If
                    Next
                Next

                ' Rows are deleted bottom-up, so removing one row never shifts the index of a row
                ' still waiting to be deleted; in the 5, 3, 2 example, row 2 is still row 2 when
                ' its turn comes. DeleteRows works on the active position, so that position is
                ' moved to each row first.
                For m = 0 To rows.Count - 1
                    Me.shtKyuShichosonInfo.ActivePosition = New Position(0, NullReplace.NInt(rows(m)))
                    selectRow = NkyCommon.DeleteRows(False, Me.btnAffirmation, Me.shtKyuShichosonInfo, 1, 20, True)
                Next m
                ' selectRow holds only the result of the last DeleteRows call; a result of 0
                ' reinitialises the whole sheet.
                If selectRow = 0 Then
                    Me.shtKyuShichosonInfo.Controller.InitSheet()
                End If

                ' A non-negative result recolours the source sheet, so deleted codes lose their
                ' highlight there, and puts the cursor on the returned row.
                If -1 < selectRow Then

                    Me.IsAdditionColor()
                    Me.shtKyuShichosonInfo.ActivePosition = New Position(0, selectRow)
                    Me.shtKyuShichosonInfo.Focus()
                End If
                Me.shtKyuShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
            Catch pEx As System.Exception
                NkyCommon.ShowExceptionMessage(pEx)
            End Try
        Finally
            Me.shtKyuShichosonInfo.Redraw = True
            Me.shtKyoShichosonInfo.Redraw = True
        End Try
    End Sub


    Private Sub shtKyuShichosonInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuShichosonInfo.Enter
        Try
            ' After Shift+Tab, the cursor goes to the last row and to the rightmost column that is
            ' not hidden, found by scanning left from the last column. After Tab, it goes to the
            ' top-left cell. Any other last key leaves the active position as the sheet set it.
            If Me.LastKeyData = (System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Tab) Then
                Dim wCol As Integer = Me.shtKyuShichosonInfo.MaxColumns - 1
                While (Me.shtKyuShichosonInfo.Columns(wCol).Hidden = True)
                    wCol = wCol - 1
                End While
                Me.shtKyuShichosonInfo.ActivePosition = New Position(wCol, Me.shtKyuShichosonInfo.MaxRows - 1)
            ElseIf Me.LastKeyData = System.Windows.Forms.Keys.Tab Then
                Me.shtKyuShichosonInfo.ActivePosition = New Position(0, 0)
            End If
            ' LastKeyData is cleared so that a later entry not caused by Tab cannot reuse this
            ' key.
            ClearLastKey()
            ' Entering the edited sheet enables F6, F7 and F8, the row keys that act on this
            ' sheet.
            InitFunctionButton()
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try
    End Sub

    Private Sub shtKyuShichosonInfo_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuShichosonInfo.EnteredCell
        Try
            InitFunctionButton()
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try
    End Sub

    Private Sub shtKyuShichosonInfo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuShichosonInfo.Leave
        Try
            ' Recolouring runs only if the edited sheet changed. Modified is reset afterwards, so
            ' the next Leave or LeaveCell skips the work until there is another edit.
            If Me.shtKyuShichosonInfo.Modified Then
                'シートにカーソルがない
                ''排他制御対象外
                NkyCommon.SheetEditStrat(Me.btnAffirmation, Me.shtKyoShichosonInfo)
                '重複のセルは色を変える
                Me.shtKyoShichosonInfo.Redraw = False
                Me.IsAdditionColor()
                Me.shtKyuShichosonInfo.Modified = False
            End If
            ' Every function key is turned off when focus leaves the edited sheet; the next
            ' sheet's Enter, or btnAdd's GotFocus, turns on the keys it uses.
            DisabledFunction()
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        Finally
            Me.shtKyoShichosonInfo.Redraw = True
            NkyCommon.SheetEditEnd(Me.shtKyoShichosonInfo, False)
        End Try
    End Sub

    Private Sub shtKyoShichosonInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyoShichosonInfo.Enter
        Try
            ' Same Tab and Shift+Tab placement as the edited sheet's Enter handler, applied to the
            ' source sheet.
            If Me.LastKeyData = (System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Tab) Then
                Dim wCol As Integer = Me.shtKyoShichosonInfo.MaxColumns - 1
                While (Me.shtKyoShichosonInfo.Columns(wCol).Hidden = True)
                    wCol = wCol - 1
                End While
                Me.shtKyoShichosonInfo.ActivePosition = New Position(wCol, Me.shtKyoShichosonInfo.MaxRows - 1)
            ElseIf Me.LastKeyData = System.Windows.Forms.Keys.Tab Then
                Me.shtKyoShichosonInfo.ActivePosition = New Position(0, 0)
            End If
            ClearLastKey()
            ' Entering the source sheet enables only F5, the key that copies its selected rows
            ' across.
            InitFunctionButton_shtKyoShichosonInfo()
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try
    End Sub

    Private Sub shtKyoShichosonInfo_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyoShichosonInfo.EnteredCell
        Try
            InitFunctionButton_shtKyoShichosonInfo()
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try
    End Sub

    Private Sub shtKyoShichosonInfo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyoShichosonInfo.Leave
        Try
            DisabledFunction()
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try
    End Sub

    Private Sub shtKyoShichosonInfo_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtKyoShichosonInfo.LeaveCell
        Try
            ' Leaving a cell turns every function key off; EnteredCell on the next cell of this
            ' sheet turns F5 back on, so F5 stays off only once focus is outside the source sheet.
            DisabledFunction()
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try
    End Sub


    Private Sub cboShichoson_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKyoShichoson.SelectedIndexChanged
        Try
            ''変数に格納された値をシートに設定する元の市区町村コードのに設定する
            Me.SetDataKyoShichoson()
            ' After the source sheet is refilled for the newly chosen prefecture, focus and the
            ' cursor move to its first cell.
            Me.shtKyoShichosonInfo.Focus()
            Me.shtKyoShichosonInfo.ActivePosition = New Position(0, 0)
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim ProDialog As JalnorexProgressDialog = New JalnorexProgressDialog
        Try

            ProDialog.UseWaitMessage = True
            ProDialog.Message = "ただ今、処理をおこなっています。" _
                                           + "　　　" _
                                           + "しばらくお待ちください．．．"
            ProDialog.Show(Me)

            '編集開始
            NkyCommon.SheetEditStrat(Me.btnAffirmation, Me.shtKyuShichosonInfo)
            ' The source sheet is also put in edit mode, with no button, because
            ' AddDataNkyShichoson colours the accepted source rows; both sheets leave edit mode in
            ' Finally.
            NkyCommon.SheetEditStrat(Nothing, Me.shtKyoShichosonInfo)
            AddDataNkyShichoson()

        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtKyuShichosonInfo, False)
            NkyCommon.SheetEditEnd(Me.shtKyoShichosonInfo, False)
            ProDialog.Close()
            ProDialog.Dispose()
        End Try
    End Sub

    Private Sub btnAdd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.GotFocus
        Try
            DisabledFunction()
            ' btnAdd does the same work as F5, so while it has focus F5 is offered and F6 to F8
            ' are off.
            InitFunctionButton_shtKyoShichosonInfo()
        Catch Ex As Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try
    End Sub
    Private Sub btnAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.LostFocus
        Try
            ' Losing focus takes away only F5; F6 to F8 were already turned off by GotFocus.
            DisabledFunction_shtKouYakushokuInfo()
        Catch Ex As System.Exception
            NkyCommon.ShowExceptionMessage(Ex)
        End Try
    End Sub

#End Region

#Region "プロパティ定義"

    ''' <summary>
    ''' 返却用パラメータ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property ShichosonInyoResultData() As NkyShichosonInyoResultData
        Set(ByVal Value As NkyShichosonInyoResultData)
            ' Getter and setter both use m_NkyshichosonInyo, so any edit made through this
            ' property changes the object that FormSave later sends.
            Me.m_NkyshichosonInyo = Value
        End Set
        Get
            ShichosonInyoResultData = Me.m_NkyshichosonInyo
        End Get
    End Property
    Private ReadOnly Property assignColor() As Color
        Get
            ' Light cyan background that marks source rows whose code is already in the edited
            ' sheet.
            Return Color.FromArgb(204, 255, 255)
        End Get
    End Property
#End Region

#Region "FUNCTIONキーが使用中"
    ''' <summary>FUNCTIONキーが使用可能にする</summary>
    Private Sub InitFunctionButton_shtKyoShichosonInfo()
        If Not IsNothing(Me.uclBaseFunction) Then
            With Me.uclBaseFunction
                .F5KeyText = "ガイドより追加"
                .F5Enabled = True
            End With
        End If
    End Sub
    ''' <summary>FUNCTIONキーが使用可能にする</summary>
    Private Sub InitFunctionButton()
        If Not IsNothing(Me.uclBaseFunction) Then
            With Me.uclBaseFunction
                .F6KeyText = "行追加"
                .F6Enabled = True
                .F7KeyText = "行挿入"
                .F7Enabled = True
                .F8KeyText = "行削除"
                .F8Enabled = True
            End With
        End If
    End Sub
    ''' <summary>FUNCTIONキーないが非活性</summary>
    Private Sub DisabledFunction()
        If Not IsNothing(Me.uclBaseFunction) Then
            With Me.uclBaseFunction
                ' Each key's label is cleared along with its Enabled flag, so a disabled key shows
                ' no text.
                .F5KeyText = String.Empty
                .F5Enabled = False

                .F6KeyText = String.Empty
                .F6Enabled = False

                .F7KeyText = String.Empty
                .F7Enabled = False

                .F8KeyText = String.Empty
                .F8Enabled = False
            End With
        End If
    End Sub
    ''' <summary>FUNCTIONキーないが非活性</summary>
    Private Sub DisabledFunction_shtKouYakushokuInfo()
        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F5KeyText = String.Empty
            Me.uclBaseFunction.F5Enabled = False
        End If
    End Sub
#End Region

#Region "市町村情報設定"
    Private Sub SetData()
        '都道府県と市区町村リスト初期データ
        Call SetdataTodofuken()
        '給与計算の市町村を設定する
        Call SetDataKyuShichoson()
        '元の市区町村コードを設定する
        Call SetDataKyoShichoson()
    End Sub

    Private Sub SetdataTodofuken()
        ' The combo is emptied first so that reloading does not duplicate items; items are
        ' prefecture names in table order.
        Me.cboKyoShichoson.Items.Clear()
        If Me.ShichosonInyoResultData.CmmTodofukenCode.M_CmmTodofukenCode.Count > 0 Then
            For i As Integer = 0 To Me.ShichosonInyoResultData.CmmTodofukenCode.M_CmmTodofukenCode.Count - 1
                Dim Todofukens As CmmTodofukenCodeData.M_CmmTodofukenCodeRow = Me.ShichosonInyoResultData.CmmTodofukenCode.M_CmmTodofukenCode(i)
                Me.cboKyoShichoson.Items.Add(Todofukens.NTodofukenName)
            Next
        End If

        If Me.ShichosonInyoResultData.CmmJimushoInfo.M_CmmJimushoInfo.Count > 0 Then
            Dim wCmmJimushoInfoRow As CmmJimushoInfoData.M_CmmJimushoInfoRow = Me.ShichosonInyoResultData.CmmJimushoInfo.M_CmmJimushoInfo(0)
            If String.Empty.Equals(Trim(wCmmJimushoInfoRow.Todofuken)) = False Then
                Me.cboKyoShichoson.Value = wCmmJimushoInfoRow.Todofuken
            Else
                Me.cboKyoShichoson.SelectedIndex = -1
            End If
        End If

    End Sub

    Private Sub SetDataKyuShichoson()
        ''編集開始
        NkyCommon.SheetEditStrat(Me.btnAffirmation, Me.shtKyuShichosonInfo)

        Me.shtKyuShichosonInfo.Clear(New Range(0, 0, 1, Me.shtKyuShichosonInfo.MaxRows - 1), CType(1, DataTransferMode))
        Dim i As Integer

        ' This sheet only grows. When there are more stored rows than sheet rows, MaxRows becomes
        ' the row count, each row from index 20 up receives the copied layout, cells are
        ' reinitialised, and every row takes row 0's height. With 25 stored rows and 20 sheet
        ' rows, rows 20 to 24 get the layout this way.
        If Me.shtKyuShichosonInfo.MaxRows < Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.Count Then
            Me.shtKyuShichosonInfo.MaxRows = Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.Count
            Dim lowerRange As Integer = 20
            For i = lowerRange To Me.shtKyuShichosonInfo.MaxRows - 1
                Me.shtKyuShichosonInfo.Copy(New Range(0, 0, 1, Me.shtKyuShichosonInfo.MaxRows - 1), New Position(0, i), CType(2, DataTransferMode))
            Next i
            Me.shtKyuShichosonInfo.Controller.InitCell()
            ' Rowの高さ設定
            Me.shtKyuShichosonInfo.Rows.SetAllRowsHeight(Me.shtKyuShichosonInfo.Rows(0).Height)
        End If

        ' The table is copied into a scratch DataSet, emptied, and refilled from Select with no
        ' filter and ShichosonCode as the sort column. Rows arrive in ascending code order, so
        ' table row i becomes sheet row i.
        Dim wtable As New DataSet
        ''入力した順番で表示させます
        wtable.Merge(Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson)
        Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.Clear()
        Me.ShichosonInyoResultData.NkyShichoson.Merge(wtable.Tables(0).Select(String.Empty, "ShichosonCode"))

        If Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.Count > 0 Then
            For i = 0 To Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.Count - 1
                Dim nkyShis As NkyShichosonData.M_NkyShichosonRow = Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson(i)
                ' Columns 0 to 4 take NShichosonCode, NShichosonName, NShichosonNameFurigana,
                ' NKozaCode and NShiteiCode; GetDataNkyShichosonInyo reads the same columns back
                ' in the same order.
                Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(0, i), nkyShis.NShichosonCode)
                Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(1, i), nkyShis.NShichosonName)
                Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(2, i), nkyShis.NShichosonNameFurigana)
                Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(3, i), nkyShis.NKozaCode)
                Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(4, i), nkyShis.NShiteiCode)

            Next
        End If

        NkyCommon.SheetEditEnd(Me.shtKyuShichosonInfo, False)
    End Sub
    Private Sub SetDataKyoShichoson()
        ' Returns early only when the combo has no items and its value is blank; with items
        ' present, the filter below still runs.
        If 0 = Me.cboKyoShichoson.Items.Count _
              AndAlso String.Empty.Equals(Trim(Me.cboKyoShichoson.Value)) = True Then
            Exit Sub
        End If
        Dim wKoushin As String = "Todofuken='" + Me.cboKyoShichoson.Text.Replace("'", "''") + "'"
        Dim wrows() As CmmShikuchosonCodeData.M_CmmShikuchosonCodeRow = Me.ShichosonInyoResultData.CmmShikuchosonCode.M_CmmShikuchosonCode.Select(wKoushin, "ShikuchosonCode")
        Dim inum As Integer = 0
        Dim i As Integer
        ' inum stays 0 when nothing matches, and then the sheet is only cleared and recoloured.
        If Not wrows Is Nothing Then
            If wrows.Length > 0 Then
                inum = wrows.Length
            End If
        End If
        ''編集開始
        NkyCommon.SheetEditStrat(Me.btnAffirmation, Me.shtKyoShichosonInfo)

        Me.shtKyoShichosonInfo.Clear(New Range(0, 0, 1, Me.shtKyoShichosonInfo.MaxRows - 1), CType(1, DataTransferMode))

        ' Unlike the edited sheet, this one is reset to 20 rows on every refill, so a long list
        ' for one prefecture leaves no extra rows when a shorter one is chosen. With 35 matches it
        ' grows to 35, and rows 20 to 34 receive the copied layout.
        Me.shtKyoShichosonInfo.MaxRows = 20
        If Me.shtKyoShichosonInfo.MaxRows < inum Then
            Me.shtKyoShichosonInfo.MaxRows = inum
            Dim lowerRange As Integer = 20
            For i = lowerRange To Me.shtKyoShichosonInfo.MaxRows - 1
                Me.shtKyoShichosonInfo.Copy(New Range(0, 0, 1, Me.shtKyoShichosonInfo.MaxRows - 1), New Position(0, i), CType(2, DataTransferMode))
            Next i
            Me.shtKyoShichosonInfo.Controller.InitCell()
            ' Rowの高さ設定
            Me.shtKyoShichosonInfo.Rows.SetAllRowsHeight(Me.shtKyoShichosonInfo.Rows(0).Height)
        End If
        If inum <> 0 Then
            For i = 0 To inum - 1
                Dim Shichosons As CmmShikuchosonCodeData.M_CmmShikuchosonCodeRow = wrows(i)
                Me.shtKyoShichosonInfo.Controller.SetDBValue(New Position(0, i), Shichosons.NShikuchosonCode)
                Me.shtKyoShichosonInfo.Controller.SetDBValue(New Position(1, i), Shichosons.NShikuchosonName)
            Next
        End If
        ''重複のセルは色を変える
        Me.IsAdditionColor()
        ''編集終了
        NkyCommon.SheetEditEnd(Me.shtKyoShichosonInfo, False)

    End Sub

    ''' <summary>
    ''' Rebuilds NkyShichoson from the sheet: the table is emptied, then one row is added for each
    ''' sheet row whose code cell is not blank. A row with only a name or other columns filled is
    ''' therefore not saved.
    ''' </summary>
    Private Sub GetDataNkyShichosonInyo()
        ''即時にフォーカス　クリア
        Me.shtKyuShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
        ''データ削除
        Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.Clear()

        Dim JimushoID As String = Me.UserContext.JimushoID
        Dim NaibuID As Integer = Me.UserContext.Komonsaki.NaibuID
        Dim UserID As String = Me.UserContext.User.UserID
        ' One user ID and one timestamp are shared by every row saved in this call.
        Dim LastUpdateTime As DateTime = DateTime.Now

        ' ShichosonID starts at 1 and counts only saved rows, so non-blank rows at sheet positions
        ' 0, 2 and 5 get 1, 2 and 3. These numbers are replaced after the sort below.
        Dim ShichosonID As Integer = 1
        ''行数
        For rows As Integer = 0 To Me.shtKyuShichosonInfo.MaxRows - 1
            If Me.IsBlankRow(rows) = False Then
                Dim l_NkyShichoson As NkyShichosonData.M_NkyShichosonRow = Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.NewM_NkyShichosonRow
                With l_NkyShichoson
                    .JimushoID = JimushoID
                    .NaibuID = NaibuID
                    .ShichosonID = ShichosonID
                    ' Every row is stored with the same fixed StartYmd and EndYmd strings.
                    .StartYmd = "00000000"
                    .EndYmd = "99999999"
                    ''市町村コード
                    .NShichosonCode = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(0, rows))).Trim()
                    ''市町村名
                    If String.Empty.Equals(NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(1, rows))).Trim()) Then
                        ' Blank name, furigana, account and branch cells are stored as DBNull
                        ' rather than empty strings; the code itself cannot be blank here, because
                        ' IsBlankRow has already skipped such rows.
                        .NShichosonName = System.DBNull.Value
                    Else
                        .NShichosonName = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(1, rows))).Trim()
                    End If
                    ''市町村名(フリガナ)
                    If String.Empty.Equals(NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(2, rows))).Trim()) Then
                        .NShichosonNameFurigana = System.DBNull.Value
                    Else
                        .NShichosonNameFurigana = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(2, rows))).Trim()
                    End If
                    ''口座コード
                    If String.Empty.Equals(NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(3, rows))).Trim()) Then
                        .NKozaCode = System.DBNull.Value
                    Else
                        .NKozaCode = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(3, rows))).Trim()
                    End If
                    ''支店コード
                    If String.Empty.Equals(NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(4, rows))).Trim()) Then
                        .NShiteiCode = System.DBNull.Value
                    Else
                        .NShiteiCode = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(4, rows))).Trim()
                    End If
                    .LastUpdateUserID = UserID
                    .LastUpdateTime = LastUpdateTime
                End With
                Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.AddM_NkyShichosonRow(l_NkyShichoson)
                ShichosonID = ShichosonID + 1
            End If
        Next rows

        ' Same copy, clear and Select steps as in SetDataKyuShichoson, leaving the table in
        ' ascending ShichosonCode order.
        Dim wtable As New DataSet
        ''入力した順番で表示させます
        wtable.Merge(Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson)
        Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.Clear()
        Me.ShichosonInyoResultData.NkyShichoson.Merge(wtable.Tables(0).Select(String.Empty, "ShichosonCode"))

        ' The primary key is detached while IDs are renumbered 1, 2, 3 in sorted order, then put
        ' back. If the key includes ShichosonID, setting one row to 1 while another still holds 1
        ' would clash partway through; for example, IDs 2 and 1 in sorted order would briefly both
        ' be 1.
        Dim KeyColumns As DataColumn() = Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.PrimaryKey
        Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.PrimaryKey = Nothing
        Dim IDNum As Integer = 1
        For Each l_shichoson As NkyShichosonData.M_NkyShichosonRow In Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson
            l_shichoson.ShichosonID = IDNum
            IDNum = IDNum + 1
        Next
        Me.ShichosonInyoResultData.NkyShichoson.M_NkyShichoson.PrimaryKey = KeyColumns

    End Sub

    ''' <summary>
    ''' 追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddDataNkyShichoson()
        '画面の初期表示時
        Dim InitRow As Integer = 20
        '給与計算の市町村を取得（必要項目：市町村コード、市町村名）
        '元の市町村コードに設定する
        Dim dr As DataRow
        ' Scratch table of code and name pairs to copy; IsAddCode also uses it as the list of
        ' codes already picked in this call.
        Dim dsAllShichoson As New DataSet
        dsAllShichoson.Tables.Add()
        dsAllShichoson.Tables(0).Columns.Add("ShikuchosonCode")
        dsAllShichoson.Tables(0).Columns.Add("ShikuchosonName")
        Dim kyoShichosonCode As String
        Dim r As Range
        Dim selected() As Range
        Dim i As Integer
        Dim ds As DataSet
        Dim ShikuchosonCode As String
        Dim ShikuchosonName As String
        Dim xx As Integer

        ' Every row of every selected block is visited. Rows with a blank code are skipped, and
        ' IsAddCode drops codes already picked or already in the edited sheet. For a selection
        ' over source codes 103, 101 and 103 while 101 is already edited, only one 103 is
        ' collected.
        selected = Me.shtKyoShichosonInfo.GetBlocks(BlocksType.Normal)
        For Each r In selected
            For i = r.TopRow To r.BottomRow


                If Not String.Empty.Equals(NullReplace.NStr(Me.shtKyoShichosonInfo.Controller.GetDBValue(New Position(0, i))).TrimEnd) Then
                    kyoShichosonCode = NullReplace.NStr(Me.shtKyoShichosonInfo.Controller.GetDBValue(New Position(0, i))).Trim()
                    If IsAddCode(dsAllShichoson, kyoShichosonCode) Then
                        ' The source row is highlighted as soon as it is accepted, before anything
                        ' is written to the edited sheet.
                        AddColor(i)
                        dr = dsAllShichoson.Tables(0).NewRow
                        dr("ShikuchosonCode") = NullReplace.NStr(Me.shtKyoShichosonInfo.Controller.GetDBValue(New Position(0, i))).Trim
                        dr("ShikuchosonName") = NullReplace.NStr(Me.shtKyoShichosonInfo.Controller.GetDBValue(New Position(1, i))).Trim
                        dsAllShichoson.Tables(0).Rows.Add(dr)
                    End If
                End If
            Next
        Next
        ' Picked rows are sorted by code before placing, so they fill edited rows in ascending
        ' code order whatever the selection order was.
        If 0 < dsAllShichoson.Tables(0).Rows.Count Then
            ds = New DataSet
            ds.Merge(dsAllShichoson.Tables(0))
            dsAllShichoson.Clear()
            dsAllShichoson.Merge(ds.Tables(0).Select(String.Empty, "ShikuchosonCode"))
            For xx = 0 To dsAllShichoson.Tables(0).Rows.Count - 1
                ShikuchosonCode = NullReplace.NStr(dsAllShichoson.Tables(0).Rows(xx)(0))
                ShikuchosonName = NullReplace.NStr(dsAllShichoson.Tables(0).Rows(xx)(1))
                ' Each pair goes into the first edited row whose code and name are both blank, or
                ' onto a newly appended row.
                Me.AssignShichoson(ShikuchosonCode, ShikuchosonName)
            Next
            ' Rowの高さ設定
            Me.shtKyuShichosonInfo.Rows.SetAllRowsHeight(Me.shtKyuShichosonInfo.Rows(0).Height)
            ' Cells are reinitialised whenever the edited sheet has more than its initial 20 rows,
            ' which includes rows appended by AssignShichoson.
            If InitRow < Me.shtKyuShichosonInfo.MaxRows Then
                Me.shtKyuShichosonInfo.Controller.InitCell()
            End If
            Me.shtKyuShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
        End If

    End Sub

    ''' <summary>
    ''' Returns False when the trimmed code is found in the picked table or in column 0 of any
    ''' edited row; a blank code skips both comparisons and returns True.
    ''' </summary>
    Private Function IsAddCode(ByVal ds As DataSet, ByVal code As String) As Boolean
        ''追加する市町村は判断
        For r As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If Not String.Empty.Equals(code.Trim) Then
                If code.Trim.Equals(NullReplace.NStr(ds.Tables(0).Rows(r)("ShikuchosonCode")).Trim) Then
                    Return False
                End If
            End If

        Next
        ' The comparison is exact after trimming both sides, so codes that differ only by
        ' surrounding spaces count as the same code.
        For y As Integer = 0 To Me.shtKyuShichosonInfo.MaxRows - 1
            If Not String.Empty.Equals(code.Trim) Then
                If Trim(code).Equals(NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(0, y))).Trim) Then
                    Return False
                End If
            End If

        Next
        Return True

    End Function

    Private Sub AssignShichoson(ByVal code As String, ByVal name As String)
        ' GetBlankShichosonRow returns -1 when no row is blank; then a line is appended, the
        ' layout is copied into it, and the values go into that last row. Otherwise the earliest
        ' blank row is reused: with rows 0 to 2 filled and row 3 empty, the new code lands in row
        ' 3.
        Dim row As Integer = GetBlankShichosonRow(shtKyuShichosonInfo)
        If -1 = row Then
            Me.shtKyuShichosonInfo.Controller.AddLine()
            Dim i As Integer = Me.shtKyuShichosonInfo.MaxRows
            Me.shtKyuShichosonInfo.Copy(New Range(0, 1, 0, 0), New Position(0, i - 1), CType(2, DataTransferMode))

            Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(0, i - 1), code)
            Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(1, i - 1), name)
        Else
            Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(0, row), code)
            Me.shtKyuShichosonInfo.Controller.SetDBValue(New Position(1, row), name)
        End If
    End Sub

    Private Function GetBlankShichosonRow(ByVal sht As JalnorexSheetEx) As Integer
        ' Scans from the top and counts a row as blank only if both code and name are empty; the
        ' other columns are not checked.
        For i As Integer = 0 To sht.Rows.Count - 1
            If String.Empty.Equals(NullReplace.NStr(sht.Controller.GetDBValue(New Position(0, i))).Trim()) Then
                If String.Empty.Equals(NullReplace.NStr(sht.Controller.GetDBValue(New Position(1, i))).Trim()) Then
                    Return i
                End If
            End If

        Next
        Return -1
    End Function
    ''' <summary>
    ''' 単項の市町村があるかどうかを判断する
    ''' </summary>
    ''' <param name="row"></param>
    ''' <remarks></remarks>
    Private Function IsBlankRow(ByVal row As Integer) As Boolean
        ' Only the code column decides: a row whose code is blank counts as blank even when other
        ' cells hold text.
        If NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(0, row))).Trim().Length > 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Clears the error mark on the given row's code cell and returns False for a blank code.
    ''' Otherwise it marks the given row and each later row with the same trimmed code, leaves the
    ''' cursor on the given row, and returns True if any match was found.
    ''' </summary>
    Private Function CheckShichosonCode(ByVal row As Integer, ByVal code As String) As Boolean
        Dim duplicateFlg As Boolean = False
        ''単項目ののエラーをクリアする
        Me.shtKyuShichosonInfo.Controller.ClearCellError(New Position(0, row))

        '' 現在の行が空の場合、重複なし
        If String.Empty.Equals(Trim(code)) = True Then
            Return False
        End If

        'エラーチェック
        ''' 現在の行の下行を比較し、
        For r As Integer = row + 1 To Me.shtKyuShichosonInfo.MaxRows - 2
            ''重複、重複する市町村コードにエラーをセットする
            If Trim(code).Equals(NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(0, r))).Trim) Then
                duplicateFlg = True
                Me.shtKyuShichosonInfo.Focus()
                Me.shtKyuShichosonInfo.ActivePosition = New Position(0, row)
                Me.shtKyuShichosonInfo.Controller.SetCellError(New Position(0, row))
                Me.shtKyuShichosonInfo.Controller.SetCellError(New Position(0, r))
                Me.shtKyuShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
            End If
        Next r
        If duplicateFlg = True Then
            Return True
        End If
        Return False
    End Function

    Private Function CheckAllShichosonCode() As Boolean
        Dim duplicateFlg As Boolean = False
        ' All codes are trimmed into an array once, and every code cell's error mark is cleared,
        ' so marks from an earlier check do not linger.
        Dim shichosonArr(Me.shtKyuShichosonInfo.MaxRows - 1) As String
        For i As Integer = 0 To Me.shtKyuShichosonInfo.MaxRows - 1
            shichosonArr(i) = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(0, i))).Trim
            Me.shtKyuShichosonInfo.Controller.ClearCellError(New Position(0, i))
        Next
        ' Pairs are compared only from a non-blank earlier row, so blank rows never count as
        ' duplicates. The first pair found is marked, the cursor goes to its upper row, and the
        ' function returns True at once; codes 101, blank, 101 stop at rows 0 and 2. Further
        ' duplicate pairs stay unmarked until the next check.
        For j As Integer = 0 To Me.shtKyuShichosonInfo.MaxRows - 2
            If Not String.Empty.Equals(shichosonArr(j)) Then
                For k As Integer = j + 1 To Me.shtKyuShichosonInfo.MaxRows - 1
                    If shichosonArr(j).Equals(shichosonArr(k)) Then
                        duplicateFlg = True
                        Me.shtKyuShichosonInfo.Focus()
                        Me.shtKyuShichosonInfo.ActivePosition = New Position(0, j)
                        Me.shtKyuShichosonInfo.Controller.SetCellError(New Position(0, j))
                        Me.shtKyuShichosonInfo.Controller.SetCellError(New Position(0, k))
                        Me.shtKyuShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
                        Return duplicateFlg
                    End If
                Next
            End If
        Next
        Return duplicateFlg
    End Function
#End Region

#Region "色設定"
    ''' <summary>
    ''' 重複のセルは色を変える
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub IsAdditionColor()
        ' All highlights on the source sheet are cleared first. Then, for each non-blank edited
        ' code, the first source row with the same code gets assignColor on both columns. The
        ' result depends only on the current contents of both sheets, so it can be rerun after any
        ' change.
        Dim i As Integer
        '市町村の市区町村違うセルは色を変える
        For i = 0 To Me.shtKyoShichosonInfo.MaxRows - 1

            '市町村コード
            Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(0, i), Color.Empty)
            Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(1, i), Color.Empty)

        Next
        Dim kyuShichosonCode As String
        For r As Integer = 0 To Me.shtKyuShichosonInfo.MaxRows - 1
            kyuShichosonCode = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(0, r))).Trim()
            If Not String.Empty.Equals(kyuShichosonCode) Then
                For i = 0 To Me.shtKyoShichosonInfo.MaxRows - 1
                    Dim kyoShichosonCode As String = NullReplace.NStr(Me.shtKyoShichosonInfo.Controller.GetDBValue(New Position(0, i))).Trim()
                    If Not String.Empty.Equals(kyoShichosonCode) AndAlso kyuShichosonCode.Equals(kyoShichosonCode) Then
                        Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(0, i), Me.assignColor())
                        Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(1, i), Me.assignColor())
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Highlights every source row whose non-blank code appears anywhere in the edited sheet,
    ''' looping over source rows in the outer loop.
    ''' </summary>
    Private Sub IsAdditionColor2()
        Dim i As Integer
        '市区町村の市町村違うセルは色を変える
        For i = 0 To Me.shtKyoShichosonInfo.MaxRows - 1

            '市町村コード
            Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(0, i), Color.Empty)
            Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(1, i), Color.Empty)

        Next
        Dim kyoShichosonCode As String

        For r As Integer = 0 To Me.shtKyoShichosonInfo.MaxRows - 1
            kyoShichosonCode = NullReplace.NStr(Me.shtKyoShichosonInfo.Controller.GetDBValue(New Position(0, r))).Trim()
            If Not String.Empty.Equals(kyoShichosonCode) Then
                For i = 0 To Me.shtKyuShichosonInfo.MaxRows - 1
                    Dim kyuShichosonCode As String = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(0, i))).Trim()
                    If Not String.Empty.Equals(kyuShichosonCode) AndAlso kyuShichosonCode.Equals(kyoShichosonCode) Then
                        Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(0, r), Me.assignColor())
                        Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(1, r), Me.assignColor())
                        Exit For
                    End If

                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Highlights one source row without clearing any other; AddDataNkyShichoson calls it for each
    ''' accepted row.
    ''' </summary>
    Private Sub AddColor(ByVal row As Integer)
        Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(0, row), Me.assignColor())
        Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(1, row), Me.assignColor())
    End Sub

    ''' <summary>
    ''' Clears the highlight of the first source row whose trimmed code equals code; code itself is
    ''' compared as given, without trimming.
    ''' </summary>
    Private Sub DeleteColor(ByVal code As String)
        For i As Integer = 0 To Me.shtKyoShichosonInfo.MaxRows - 1
            If code.Equals(NullReplace.NStr(Me.shtKyoShichosonInfo.Controller.GetDBValue(New Position(0, i))).Trim()) Then
                Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(0, i), Color.Empty)
                Me.shtKyoShichosonInfo.Controller.SetCellBackColor(New Position(1, i), Color.Empty)
                Exit For
            End If
        Next
    End Sub
#End Region

#Region "F7用"
    Private Sub SetPreShichosonData()
        ' Reads from whichever edited row is active at the time of the call; F7 calls this right
        ' after inserting a row.
        Me.preShichosonCode = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(0, Me.shtKyuShichosonInfo.ActivePosition.Row))).Trim()
        Me.preShichosonName = NullReplace.NStr(Me.shtKyuShichosonInfo.Controller.GetDBValue(New Position(1, Me.shtKyuShichosonInfo.ActivePosition.Row))).Trim()
    End Sub
#End Region

    ''' <summary>
    ''' Recolours the source sheet only when the cell being left is in column 0, the code column,
    ''' because IsAdditionColor compares codes alone and edits to other columns cannot change the
    ''' highlight. Resetting Modified keeps the Leave handler from repeating the work.
    ''' </summary>
    Private Sub shtKyuShichosonInfo_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtKyuShichosonInfo.LeaveCell

        ''ガイドセルの場合
        Select Case Me.shtKyuShichosonInfo.ActivePosition.Column
            ''市町村コード 
            Case 0
                ''shtKyoShichosonInfoセルに色をセット
                If Me.shtKyuShichosonInfo.Modified Then
                    '重複のセルは色を変える
                    Me.shtKyoShichosonInfo.Redraw = False
                    Me.IsAdditionColor()
                    Me.shtKyoShichosonInfo.Redraw = True
                    Me.shtKyuShichosonInfo.Modified = False
                End If
        End Select
    End Sub

End Class
