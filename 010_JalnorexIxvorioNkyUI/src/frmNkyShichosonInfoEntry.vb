' Edits a list of municipality records held in one dataset and shown in a five-column sheet. Load
' fetches the data through the service gateway, keeps a copy as the comparison baseline and fills
' the sheet through SetData. Closing the form and F5 go through the same save path:
' ValidatedShichosonInfoSaki rejects duplicate codes, GetDataShichoson rebuilds the table from the
' sheet, CheckUpdateData lists the baseline codes that no longer match exactly, and
' SetDataNkyShichosonBusinessLogic sends the result. F5 then opens the code guide and reloads
' everything, and F9 previews the rebuilt table as a report without saving. ExclusionRegist runs
' on load, and ExclusionRelease runs only when the form really closes or while the guide is open.
Imports System.ComponentModel

Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 市町村情報エントリー画面イベント定義
''' </summary>
<Framework.Library.Attribute.ClassVersion("11.3.0")> _
Public Class frmNkyShichosonInfoEntry

    '==============================================================================
    ' メンバー変数定義
    '==============================================================================
    Dim m_NkyShichosonData As NkyShichosonData                      '市町村情報エンティティ
    ''' <summary>
    ''' Holds the table that GetDataShichoson rebuilds and the change list from CheckUpdateData. The
    ''' whole object is handed to the gateway on save; while it is Nothing, a failed close is not
    ''' cancelled.
    ''' </summary>
    Dim m_NkyShichosonInfoEntryResultData As NkyShichosonInfoEntryResultData   'ビジネスロジック受渡し用クラス
    ''' <summary>
    ''' Collects the IME result strings typed since the last cell was left, so a name entered in
    ''' several conversions becomes one reading; for example "A" then "B" gives "AB".
    ''' </summary>
    Dim furiganaStr As String = String.Empty                        'ふりがな文字列
    ''' <summary>
    ''' Replaced in Load by the sheet's own IME handler, so the ResultString handler below receives
    ''' conversions typed into the sheet.
    ''' </summary>
    Friend WithEvents Furigana As New GrapeCity.Win.ElTabelle.ImeHandler   'ふりがな用

    ''引用前の結果
    Private _InitialShichosonData As NkyShichosonData

    Public Sub New()
        InitializeComponent()
    End Sub

    '==============================================================================
    ' プロパティ定義
    '==============================================================================
    ''' <summary>
    ''' 引用前市町村情報
    ''' </summary>
    Private Property InitialShichosonData() As NkyShichosonData
        Get
            Return _InitialShichosonData
        End Get
        Set(ByVal Value As NkyShichosonData)
            _InitialShichosonData = Value
        End Set
    End Property
    '==============================================================================
    ' イベント定義
    '==============================================================================

    ''' <summary>
    ''' 画面初期化状態を作り上げます
    ''' </summary>
    ''' <param name="sender">このメソッドをコールしたオブジェクト。</param>
    ''' <param name="e">イベントデータを格納している System.EventArgs。</param>
    ''' <remarks>データベースからデータを取得します。</remarks>
    Private Sub frmNkyShichosonInfoEntry_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' The progress dialog is closed in Finally, so it disappears even when loading throws.
        Dim dlg As New Framework.UI.JalnorexProgressDialog
        dlg.UseWaitMessage = True
        dlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        dlg.Show(Me)
        Try
            ' Assigning a WithEvents field moves the ResultString handler onto the sheet's IME
            ' object.
            Furigana = shtShichosonInfo.Ime
            ' Registered before the data is read, and paired with the ExclusionRelease calls in
            ' Closing and F5.
            ExclusionRegist()
            shtShichosonInfo.Controller.InitSheet()
            shtShichosonInfo.Controller.IsCellMoveOnTab = True
            shtShichosonInfo.Controller.IsMoveOnTab = True
            Dim NkyShichosonInfoEntryBusinessLogicGW As New ServiceGateway.NkyShichosonInfoEntryBusinessLogicGW
            ' The gateway returns the whole result object; its table is both shown and later
            ' rebuilt in place.
            m_NkyShichosonInfoEntryResultData = NkyShichosonInfoEntryBusinessLogicGW.GetData(UserContext)
            m_NkyShichosonData = m_NkyShichosonInfoEntryResultData.NkyShichoson
            ' This copy is the baseline for CheckUpdateData. It is taken here and again on the
            ' reload after the F5 guide.
            InitialShichosonData = CType(m_NkyShichosonInfoEntryResultData.NkyShichoson.Copy, NkyShichosonData)
            ' SetData needs m_NkyShichosonData set first, because it reads that table's rows.
            SetData()
            shtShichosonInfo.Select()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            dlg.Close()
            dlg.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' 画面終了前処理
    ''' </summary>
    ''' <param name="sender">このメソッドをコールしたオブジェクト。</param>
    ''' <param name="e">イベントデータを格納している CancelEventArgs。</param>
    Private Sub frmNkyShichosonInfoEntry_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' Closing can be cancelled in three ways: a duplicate code, a failed save of loaded data,
        ' or an exception anywhere in the handler.
        Dim dlg As New Framework.UI.JalnorexProgressDialog

        Try
            dlg.UseWaitMessage = True
            dlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dlg.Show(Me)
            ' Moving focus to the button takes it off the sheet, which runs the sheet's Leave
            ' handler before the sheet values are read.
            btnAffirmation.Focus()
            ' Exit Sub still runs the Finally block, and because e.Cancel is True there the lock
            ' is kept and only the dialog is closed.
            If ValidatedShichosonInfoSaki() = False Then
                e.Cancel = True
                Exit Sub
            End If
            ' FormSave passes its exceptions on, so the close is cancelled when saving fails.
            FormSave()
        Catch ex As Exception
            ShowExceptionMessage(ex)
            ' A screen whose data never loaded has nothing to save and still closes.
            If m_NkyShichosonInfoEntryResultData IsNot Nothing Then
                e.Cancel = True
            End If
        Finally
            ' The release happens only once the close is certain to go ahead, so a cancelled close
            ' keeps the form registered.
            If e.Cancel = False Then
                ExclusionRelease()
            End If
            dlg.Close()
            dlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' シートにフォーカスがあたる時のイベントを定義します。
    ''' </summary>
    ''' <param name="sender">イベントを起こしたコンポーネント</param>
    ''' <param name="e">EventArgs</param>
    Private Sub shtShichosonInfo_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles shtShichosonInfo.Enter
        Try
            Dim nTabIndex As Integer
            ' LastKeyData records how focus arrived. Shift+Tab enters at the last visible column
            ' of the bottom row, and Tab enters at the top-left cell.
            If LastKeyData = (Keys.Tab Or Keys.Shift) Then
                ' The search walks left past hidden columns; for example with five columns and
                ' column 4 hidden it lands on column 3.
                nTabIndex = shtShichosonInfo.MaxColumns - 1
                While shtShichosonInfo.Columns.Item(nTabIndex).Hidden = True
                    nTabIndex -= 1
                End While
                shtShichosonInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(nTabIndex, shtShichosonInfo.MaxRows - 1)
            ElseIf LastKeyData = Keys.Tab Then
                shtShichosonInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If
            ' The key is cleared after use, and the F6–F8 buttons are labelled and enabled
            ' whenever the sheet gains focus.
            ClearLastKey()
            InitFunctionButton()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' シートからフォーカスが離れる時のイベントを定義します。
    ''' </summary>
    ''' <param name="sender">イベントを起こしたコンポーネント</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks>行追加ボタンを使用不可とする。</remarks>
    Private Sub shtShichosonInfo_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles shtShichosonInfo.Leave
        Try
            ' Disables F6–F8 when focus leaves the sheet, so those keys do nothing while another
            ' control is active.
            DisabledFunction()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F5キー押下イベントを定義します。
    ''' </summary>
    ''' <remarks>登録更新処理と市町村コード引用ガイドの起動を行う。</remarks>
    Private Sub frmNkyShichosonInfoEntry_F5KeyDown() Handles Me.F5KeyDown
        ' The first progress dialog covers validation and saving only; a second one is created for
        ' the reload.
        Dim dlg As New Framework.UI.JalnorexProgressDialog
        Try
            dlg.UseWaitMessage = True
            dlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dlg.Show(Me)
            ' Taking focus off the sheet here also disables F6–F8 through the sheet's Leave
            ' handler.
            btnAffirmation.Focus()
            If ValidatedShichosonInfoSaki() = False Then
                dlg.Close()
                dlg.Dispose()
                Exit Sub
            End If
            FormSave()

            ' The dialog is closed before the modal guide opens, so it does not stay on screen
            ' while the guide is in use.
            dlg.Close()
            dlg.Dispose()

            ' The lock is released only while the code guide is open and the sheet reloads.
            ExclusionRelease()
            '市町村コード引用ガイドオープン
            Framework.UI.FormController.Instance.ShowDialog(New frmNkyShichosonInyo, Me, Nothing)

            ' A fresh dialog is assigned to dlg, so the Finally block closes this second dialog
            ' and not the one already disposed.
            dlg = New Framework.UI.JalnorexProgressDialog
            dlg.UseWaitMessage = True
            dlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dlg.Show(Me)
            ' The reload mirrors Load, so the baseline snapshot is retaken and the next
            ' CheckUpdateData compares against what the guide left behind.
            Dim NkyShichosonInfoEntryBusinessLogicGW As New ServiceGateway.NkyShichosonInfoEntryBusinessLogicGW
            m_NkyShichosonInfoEntryResultData = NkyShichosonInfoEntryBusinessLogicGW.GetData(UserContext)
            m_NkyShichosonData = m_NkyShichosonInfoEntryResultData.NkyShichoson
            InitialShichosonData = CType(m_NkyShichosonInfoEntryResultData.NkyShichoson.Copy, NkyShichosonData)
            SetData()
            ' The lock is taken back after the reload, so a screen closed for a lock held
            ' elsewhere saves what the guide stored and not the sheet from before it.
            ExclusionRegist()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            dlg.Close()
            dlg.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' F6キー押下イベントを定義します。
    ''' </summary>
    ''' <remarks>行追加を可能とする。</remarks>
    Private Sub frmNkyShichosonInfoEntry_F6KeyDown() Handles Me.F6KeyDown
        Try
            Dim nRowCount As Integer
            ' Clears any duplicate-code marks left in column 0 by an earlier validation before the
            ' rows shift.
            For nRowCount = 0 To shtShichosonInfo.MaxRows - 1
                shtShichosonInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, nRowCount))
            Next
            ' A result below zero is treated as no row to move to; otherwise the cursor goes to
            ' column 0 of the returned row.
            Dim nPostion As Integer = NkyCommon.AddFlexibleRow(btnAffirmation, shtShichosonInfo, 1)
            If -1 < nPostion Then
                shtShichosonInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, nPostion)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F7キー押下イベントを定義します。
    ''' </summary>
    ''' <remarks>行挿入を可能とする。</remarks>
    Private Sub frmNkyShichosonInfoEntry_F7KeyDown() Handles Me.F7KeyDown
        Try
            Dim nRowCount As Integer
            For nRowCount = 0 To shtShichosonInfo.MaxRows - 1
                shtShichosonInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, nRowCount))
            Next
            ' Only the row is inserted here; the active position is left where the shared helper
            ' puts it.
            Dim nPostion As Integer = NkyCommon.InsertFlexibleRow(btnAffirmation, shtShichosonInfo, 1)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F8キー押下イベントを定義します。
    ''' </summary>
    ''' <remarks>行削除を可能とする。</remarks>
    Private Sub frmNkyShichosonInfoEntry_F8KeyDown() Handles Me.F8KeyDown
        Try
            ' Redrawing is switched off while several rows are removed and switched back on in
            ' Finally, even if a delete throws.
            shtShichosonInfo.Redraw = False
            Dim nRowCount As Integer
            Dim nPostion As Integer
            For nRowCount = 0 To shtShichosonInfo.MaxRows - 1
                shtShichosonInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, nRowCount))
            Next
            ' F8 is enabled only while the sheet has focus, so the key does nothing after
            ' DisabledFunction has run.
            If uclBaseFunction.F8Enabled Then

                Dim nRowNo As Integer = 0
                Dim alRowNo As New ArrayList
                Dim aryRangs() As GrapeCity.Win.ElTabelle.Range = shtShichosonInfo.GetBlocks(GrapeCity.Win.ElTabelle.BlocksType.Row)

                Dim answer As DialogResult = Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "")

                If answer = System.Windows.Forms.DialogResult.Yes Then
                    Dim ht As New Hashtable
                    ' Selected blocks can overlap, so the Hashtable lets each row number into
                    ' alRowNo only once; for blocks 2–4 and 3–6 the list holds 2, 3, 4, 5, 6.
                    For Each rng As GrapeCity.Win.ElTabelle.Range In aryRangs
                        For i As Integer = rng.TopRow To rng.BottomRow
                            If Not ht.ContainsKey(i.ToString) Then
                                ht.Add(i.ToString, DBNull.Value)
                                nRowNo = Framework.Library.NullReplace.NInt(i)
                                alRowNo.Add(nRowNo)
                            End If
                        Next
                    Next

                    ' Exchange sort into descending order; for example 2, 7, 5 becomes 7, 5, 2.
                    ' Deleting from the bottom up keeps the numbers still waiting pointing at the
                    ' rows first selected, provided DeleteRows removes the row at the active
                    ' position.
                    Dim work As Integer = 0
                    For k As Integer = 0 To alRowNo.Count - 2
                        For l As Integer = k + 1 To alRowNo.Count - 1
                            If Framework.Library.NullReplace.NInt(alRowNo.Item(k)) < Framework.Library.NullReplace.NInt(alRowNo.Item(l)) Then
                                work = Framework.Library.NullReplace.NInt(alRowNo.Item(k))
                                alRowNo.Item(k) = Framework.Library.NullReplace.NInt(alRowNo.Item(l))
                                alRowNo.Item(l) = work
                            End If
                        Next
                    Next
                    ' Each deletion is aimed at its row by moving the active position there first;
                    ' nPostion keeps only the result of the last call.
                    For i As Integer = 0 To alRowNo.Count - 1
                        shtShichosonInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, Framework.Library.NullReplace.NInt(alRowNo.Item(i)))
                        nPostion = NkyCommon.DeleteRows(False, btnAffirmation, shtShichosonInfo, 1, 20, True)
                    Next

                    ' A result of 0 from the last delete makes the sheet be initialised again
                    ' before the cursor is placed.
                    If nPostion = 0 Then
                        shtShichosonInfo.Controller.InitSheet()
                    End If

                    If -1 < nPostion Then
                        shtShichosonInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, nPostion)
                        shtShichosonInfo.Focus()
                    End If

                    ' Ends with one move down from the placed position, the same step SetData and
                    ' the validation use after positioning.
                    shtShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.CellMoveDown)
                End If
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            ' Runs on every path, so the sheet never stays frozen after an exception.
            shtShichosonInfo.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' F9キー押下イベントを定義します。
    ''' </summary>
    ''' <remarks>フォーマットプレビューへの遷移を行う。</remarks>
    Private Sub frmNkyShichosonInfoEntry_F9KeyDown() Handles Me.F9KeyDown
        Try
            btnAffirmation.Focus()
            If ValidatedShichosonInfoSaki() = False Then
                Return
            End If
            ' The table is rebuilt from the sheet exactly as for a save, but nothing is sent to
            ' the gateway, so the preview shows unsaved edits.
            GetDataShichoson()

            Dim ds As New DataSet
            With m_NkyShichosonInfoEntryResultData
                ' A copy is added because a DataTable can belong to only one DataSet, and the
                ' original table already belongs to the dataset object.
                ds.Tables.Add(.NkyShichoson.M_NkyShichoson.Copy)
            End With

            ' The report named NkyShichosonEdit is started in preview mode with the copied table
            ' as its only data.
            Dim rc As New Framework.Report.Engine.ReportController(Me)
            Dim ro As New Framework.Report.Engine.OutputInfoCollection
            ro.add(UserContext, "NkyShichosonEdit", Framework.Report.Engine.OutputSyurui.Preview, _
                                Framework.Report.Engine.ReportSyurui.ebinfor_Report, ds, Nothing)
            rc.ReportStart(UserContext, Framework.Report.Engine.OutputSyurui.Preview, _
                            Framework.Report.Engine.PrintSyurui.KariOutput, False, ro, False, False)

            ds.Dispose()
            ds = Nothing
            rc = Nothing
            ro = Nothing
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    '==============================================================================
    ' 処理定義
    '==============================================================================

    ''' <summary>
    ''' シート上の市町村情報を取得する
    ''' </summary>
    ''' <remarks>市町村コード順でソートする</remarks>
    Private ReadOnly Property ShichosonInfo() As NkyShichosonData.M_NkyShichosonRow()
        Get
            ' Every read runs a new Select, so each access returns the rows of the current table
            ' ordered by code.
            Return CType(m_NkyShichosonData.M_NkyShichoson.Select(String.Empty, "ShichosonCode asc"), NkyShichosonData.M_NkyShichosonRow())
        End Get
    End Property

    ''' <summary>
    ''' 基本機能ボタンの初期化
    ''' </summary>
    Private Sub InitFunctionButton()
        ' These labels and enabled flags are the ones DisabledFunction clears when the sheet loses
        ' focus.
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F6KeyText = "行追加"
                .F6Enabled = True

                .F7KeyText = "行挿入"
                .F7Enabled = True

                .F8KeyText = "行削除"
                .F8Enabled = True


            End With
        End If
    End Sub

    ''' <summary>
    ''' シート離れた場合に基本機能の行追加ボタンを使用不能にする
    ''' </summary>
    Private Sub DisabledFunction()
        ' The labels are cleared as well, so the function bar shows nothing for F6–F8 away from
        ' the sheet.
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F6KeyText = String.Empty
                .F6Enabled = False

                .F7KeyText = String.Empty
                .F7Enabled = False

                .F8KeyText = String.Empty
                .F8Enabled = False
            End With
        End If
    End Sub

    ''' <summary>
    ''' 取得した市町村情報をシートに表示
    ''' </summary>
    Private Sub SetData()
        ' The data row count and the value 20 are passed to the shared helper before any rows are
        ' written.
        ChangeSheetMaxRowStrat(shtShichosonInfo, m_NkyShichosonData.M_NkyShichoson.Count, 20)
        SheetEditStrat(Nothing, shtShichosonInfo)

        Dim nRowCount As Integer = ShichosonInfo.Length
        shtShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.CellMoveDown)

        'デフォルト20の場合の作業
        If Me.shtShichosonInfo.MaxRows < nRowCount Then
            ' Grows the sheet to fit the data, for example from 20 to 25 rows. Formats are then
            ' copied onto the grown area and every row takes the height of row 0, so the added
            ' rows match the existing ones.
            Me.shtShichosonInfo.MaxRows = nRowCount
            Me.shtShichosonInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 4, shtShichosonInfo.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, 1), GrapeCity.Win.ElTabelle.DataTransferMode.Formats)
            Me.shtShichosonInfo.Rows.SetAllRowsHeight(shtShichosonInfo.Rows.Item(0).Height)
            shtShichosonInfo.Controller.InitSheet()
        End If

        ' Columns are written in this order: 0 code, 1 name, 2 reading, 3 NKozaCode, 4
        ' NShiteiCode. GetDataShichoson reads them back in the same positions.
        If 0 < nRowCount Then
            For nRowIndex As Integer = 0 To nRowCount - 1
                shtShichosonInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, nRowIndex), ShichosonInfo(nRowIndex).NShichosonCode)
                shtShichosonInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, nRowIndex), ShichosonInfo(nRowIndex).NShichosonName)
                shtShichosonInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, nRowIndex), ShichosonInfo(nRowIndex).NShichosonNameFurigana)
                shtShichosonInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, nRowIndex), ShichosonInfo(nRowIndex).NKozaCode)
                shtShichosonInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, nRowIndex), ShichosonInfo(nRowIndex).NShiteiCode)
            Next
        End If
        SheetEditEnd(shtShichosonInfo, False)
        ChangeSheetMaxRowEnd(shtShichosonInfo)

    End Sub

    ''' <summary>
    ''' 市町村情報、保存先のバリデート
    ''' </summary>
    Private Function ValidatedShichosonInfoSaki() As Boolean
        ' Stops at the first duplicate found: both cells are marked, the first one is made active
        ' and a message is shown.
        Dim nDupErr As Integer = 0
        Dim strCode(shtShichosonInfo.MaxRows - 1) As String
        Dim i As Integer
        For i = 0 To shtShichosonInfo.MaxRows - 1
            shtShichosonInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
            ' Values are trimmed at the end only, so "12 " and "12" count as duplicates while "
            ' 12" and "12" do not.
            strCode(i) = Framework.Library.NullReplace.NStr(shtShichosonInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd()
        Next
        ' Empty codes are skipped, because rows without a code are dropped on save anyway.
        For i = 0 To shtShichosonInfo.MaxRows - 2
            If Not (String.Empty.Equals(strCode(i))) Then
                For j As Integer = i + 1 To shtShichosonInfo.MaxRows - 1
                    ' String.Equals compares ordinally, so codes differing only in letter case are
                    ' not duplicates.
                    If strCode(i).Equals(strCode(j)) Then
                        nDupErr = 1
                        shtShichosonInfo.Focus()
                        shtShichosonInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                        shtShichosonInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                        shtShichosonInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, j))
                        shtShichosonInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.CellMoveDown)
                        Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_ShityosonDuplicate", "", "", "", "", "", "")
                        Return False
                    End If
                Next
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' 入力結果を保存
    ''' </summary>
    Private Sub FormSave()
        Try
            ' The order matters. The table is rebuilt first, CheckUpdateData compares the rebuilt
            ' table with the baseline, and only then is the whole result sent. Any exception is
            ' passed on, so callers stop before the release or the guide.
            GetDataShichoson()
            CheckUpdateData()
            SetDataNkyShichosonBusinessLogic()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 画面で入力された市町村情報をコピーする。
    ''' </summary>
    Private Sub GetDataShichoson()

        ' Serves as a temporary ID counter while rows are added; the IDs are reassigned after
        ' sorting.
        Dim nSheetTabDelRowNo As Integer = 1 '市町村ID

        Dim strJimushoID As String = UserContext.JimushoID '事務所ID
        Dim strShiteiCode As String '指定コード
        Dim dtSysDate As Date
        Dim nNaibuID As Integer = UserContext.Komonsaki.NaibuID '内部ID
        Dim strLoginUserID As String = UserContext.User.UserID '登録ＩＤ
        dtSysDate = System.DateTime.Now

        ' The table is emptied and refilled entirely from the sheet, so a row removed from the
        ' sheet disappears from the table.
        Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson.Clear()

        For i As Integer = 0 To shtShichosonInfo.Rows.Count - 1

            Dim strShichosonCode As String = Framework.Library.NullReplace.NStr(shtShichosonInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd()     '市町村コード
            Dim strShichosonName As String = Framework.Library.NullReplace.NStr(shtShichosonInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd()     '市町村名称
            Dim strShichosonNameFurigana As String = NkyCommon.ChangeYouon(Framework.Library.NullReplace.NStr(shtShichosonInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd()) '市町村名称フリガナ()

            ' Column 3 goes into NKozaCode and column 4 into NShiteiCode, matching the columns
            ' SetData wrote them to.
            strShiteiCode = Framework.Library.NullReplace.NStr(shtShichosonInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i))).TrimEnd()          '口座コード
            Dim strKozaCode As String = Framework.Library.NullReplace.NStr(shtShichosonInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i))).TrimEnd()             '指定コード

            '市町村コードが設定されていた場合
            If Not (String.Empty.Equals(strShichosonCode.TrimEnd())) Then
                '追加行の設定を行う
                Dim addRowBeneficiary As NkyShichosonData.M_NkyShichosonRow = m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson.NewM_NkyShichosonRow
                With addRowBeneficiary
                    '入力値より取得した値を設定
                    .NJimushoID = strJimushoID
                    ' A row is kept only if its trimmed code is not empty; the other columns may
                    ' be blank and are then stored as DBNull.
                    .NNaibuID = nNaibuID
                    .NShichosonID = nSheetTabDelRowNo
                    ' Every saved row gets the same fixed start and end values.
                    .NStartYmd = "00000000"
                    .NEndYmd = "99999999"
                    .NShichosonCode = strShichosonCode
                    ' An empty value is stored as DBNull, which is why CheckUpdateData tests for
                    ' NULL rather than an empty string.
                    If (String.Empty.Equals(strShichosonName)) Then
                        .NShichosonName = DBNull.Value
                    Else
                        .NShichosonName = strShichosonName
                    End If
                    If (String.Empty.Equals(strShichosonNameFurigana)) Then
                        .NShichosonNameFurigana = DBNull.Value
                    Else
                        .NShichosonNameFurigana = strShichosonNameFurigana
                    End If
                    If (String.Empty.Equals(strShiteiCode)) Then
                        .NKozaCode = DBNull.Value
                    Else
                        .NKozaCode = strShiteiCode
                    End If
                    If (String.Empty.Equals(strKozaCode)) Then
                        .NShiteiCode = DBNull.Value
                    Else
                        .NShiteiCode = strKozaCode
                    End If
                End With
                Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson.AddM_NkyShichosonRow(addRowBeneficiary)
                nSheetTabDelRowNo += 1

            End If

        Next

        ' 一覧をソート後のものに入れ替える
        Dim ds As New DataSet
        Dim dt As New DataTable
        ' The rows are copied into a separate DataSet, the table is cleared, and they are merged
        ' back from a Select ordered by code. For example, sheet order 300, 100, 200 is stored as
        ' 100, 200, 300.
        ds.Merge(Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson)
        Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson.Clear()
        Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.Merge(ds.Tables(0).Select(String.Empty, "ShichosonCode"))

        ' ID自動採番処理
        Dim dc As DataColumn() = Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson.PrimaryKey
        ' The primary key is removed while the IDs are rewritten and then restored, so its
        ' constraint applies only to the finished numbering.
        Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson.PrimaryKey = Nothing

        Dim i2 As Integer = 1
        For Each drMange As NkyShichosonData.M_NkyShichosonRow In Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson
            ' IDs are reassigned from 1 in code order; for example codes 100, 200, 300 get IDs 1,
            ' 2, 3 whatever their sheet rows were.
            drMange.NShichosonID = i2
            i2 += 1
        Next
        Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson.PrimaryKey = dc

    End Sub

    ''' <summary>
    ''' データが登録されているかチェックする
    ''' </summary>
    Private Sub CheckUpdateData()
        '大文字小文字区別する(するんかしないんかちゃんとしてくれー)
        Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.CaseSensitive = True

        ' データを更新・挿入するコードリストをできる
        Dim ChangeShichosonCodeList As New System.Collections.Generic.List(Of String)(Me.InitialShichosonData.M_NkyShichoson.Rows.Count)

        ' Only codes in the snapshot of the load or of the last reload are checked. A snapshot
        ' row with no exact five-field match in the rebuilt table adds its code, so the list
        ' holds codes that were edited or removed. A code first added since then is never listed.
        For Each dr As NkyShichosonData.M_NkyShichosonRow In Me.InitialShichosonData.M_NkyShichoson.Rows

            ' Single quotes are doubled so that a value containing a quote stays a literal inside
            ' the DataTable filter expression. CaseSensitive set above makes "a" and "A" differ in
            ' these comparisons.
            Dim selectStr As String = _
                String.Format("ShichosonCode = '{0}'", dr.ShichosonCode.Replace("'", "''"))

            '名称
            If dr.IsShichosonNameNull Then
                ' Baseline NULLs are matched with IS NULL, since an equality test against NULL
                ' finds no row.
                selectStr = selectStr & " AND ShichosonName IS NULL"
            Else
                selectStr = selectStr & String.Format(" AND ShichosonName = '{0}'", dr.ShichosonName.Replace("'", "''"))
            End If

            'フリガナ
            If dr.IsShichosonNameFuriganaNull Then
                selectStr = selectStr & " AND ShichosonNameFurigana IS NULL"
            Else
                selectStr = selectStr & String.Format(" AND ShichosonNameFurigana = '{0}'", dr.ShichosonNameFurigana.Replace("'", "''"))
            End If

            If dr.IsKozaCodeNull Then
                selectStr = selectStr & " AND KozaCode IS NULL"
            Else
                selectStr = selectStr & String.Format(" AND KozaCode = '{0}'", dr.KozaCode.Replace("'", "''"))
            End If

            If dr.IsShiteiCodeNull Then
                selectStr = selectStr & " AND ShiteiCode IS NULL"
            Else
                selectStr = selectStr & String.Format(" AND ShiteiCode = '{0}'", dr.ShiteiCode.Replace("'", "''"))
            End If

            '完全一致した行がない＝行が更新もしくは挿入されている
            If Me.m_NkyShichosonInfoEntryResultData.NkyShichoson.M_NkyShichoson.Select(selectStr).Length = 0 Then

                ' For example, baseline code 101 named "A" that is now named "B" has no exact
                ' match and is listed; a code deleted from the sheet is listed the same way.
                ChangeShichosonCodeList.Add(dr.ShichosonCode)

            End If

        Next

        ' 変更された市町村コードの一覧をセットする
        Me.m_NkyShichosonInfoEntryResultData.ChangeShichosonCodeList = ChangeShichosonCodeList.ToArray
    End Sub

    ''' <summary>
    ''' ビジネスロジックへの受渡し(登録要求)
    ''' </summary>
    Private Sub SetDataNkyShichosonBusinessLogic()
        Try

            ' The whole result object is sent: the rebuilt table together with
            ' ChangeShichosonCodeList.
            Dim NkyShichosonInfoEntryBusinessLogicGW As New ServiceGateway.NkyShichosonInfoEntryBusinessLogicGW
            NkyShichosonInfoEntryBusinessLogicGW.SetData(UserContext, Me.m_NkyShichosonInfoEntryResultData)
            NkyShichosonInfoEntryBusinessLogicGW = Nothing

        Catch ex As Exception
            ' Errors from SetData are passed on to FormSave and its callers, which report them.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' セルが離れる時のイベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">LeaveCellEventArgs</param>
    Private Sub shtShichosonInfo_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtShichosonInfo.LeaveCell
        Try
            ' ActivePosition is read as the cell being left; the event arguments are not used.
            Dim nCol As Integer = shtShichosonInfo.ActivePosition.Column
            Dim nRow As Integer = shtShichosonInfo.ActivePosition.Row
            '市町村名称、市町村名称フリガナ
            If nCol = 1 Then
                ' Only when leaving the name column (1) with an empty reading column (2) is the
                ' collected IME text written there, so a reading typed by hand is kept.
                If String.Empty.Equals(Framework.Library.NullReplace.NStr(shtShichosonInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(nCol + 1, nRow)))) Then
                    shtShichosonInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(nCol + 1, nRow), furiganaStr)
                End If
            End If
            ' Reset on every cell leave, so conversions typed in another cell never reach the next
            ' name.
            furiganaStr = String.Empty
        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' IME変換後の文字列を保存し、フリガナ
    ''' 文字列としてセルに設定する
    ''' </summary>
    ''' <param name="sender">イベントソースオブジェクト</param>
    ''' <param name="e">ResultStringEventArgs</param>
    Private Sub Furigana_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ResultStringEventArgs) Handles Furigana.ResultString
        ' Appends each conversion result, so multi-step input builds up the full reading.
        furiganaStr = furiganaStr + e.ReadString
    End Sub

    ''' <summary>
    ''' 市町村コード引用ボタン押下イベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">EventArgs</param>
    Private Sub btnShikuchosonInyo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShikuchosonInyo.Click
        ' The button runs the same handler as the F5 key, including the save, the guide and the
        ' reload.
        Call frmNkyShichosonInfoEntry_F5KeyDown()
    End Sub

    ''' <summary>
    ''' 確認ボタンのキー押下前イベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">PreviewKeyDownEventArgs</param>
    Private Sub btnAffirmation_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles btnAffirmation.PreviewKeyDown
        Try
            ' Shift+Enter on the button puts the sheet's cursor on the last visible column of the
            ' bottom row, the same position the Shift+Tab entry in shtShichosonInfo_Enter uses.
            If (e.KeyCode = Keys.Return) AndAlso (e.Modifiers = Keys.Shift) Then

                Dim nTabIndex As Integer = shtShichosonInfo.MaxColumns - 1
                While shtShichosonInfo.Columns.Item(nTabIndex).Hidden = True
                    nTabIndex -= 1
                End While

                shtShichosonInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(nTabIndex, shtShichosonInfo.MaxRows - 1)
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


End Class
