' Loads one set of code/name rows into shtBukaInfoSaki for editing, and shows source rows from
' m_CmmBumonInfoData in shtBukaInfoMoto. Load registers exclusion, fetches everything through the
' result gateway and keeps a deep copy of the loaded rows for later comparison. Rows reach Saki by
' copying selected or all Moto rows (Add button or F5) or by typing; F6 to F8 add, insert and
' delete rows. Moto rows whose code appears in Saki are tinted with assignColor. On closing, Saki
' is validated and rebuilt into the result table, which is sent back with the list of changed
' codes before exclusion is released.
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports GrapeCity.Win.ElTabelle

''' <summary>
''' Function keys follow focus: the Add button gives F5 only, the Saki sheet gives F6 to F8, and
''' leaving either sheet turns them all off.
''' </summary>
<ClassVersion("1.1.1")> _
Public Class frmNkyBukaInfoEntry
    Inherits frmNkyBase


    ''' <summary>
    ''' Source rows for the Moto sheet, always read through KomonsakiBumonInfo so row i of the sheet
    ''' matches index i of the sorted array.
    ''' </summary>
    Private m_CmmBumonInfoData As CmmKomonsakiBumonInfoData
    ''' <summary>
    ''' Loaded rows used to fill the Saki sheet. At load it is given the result's BukaData, the same
    ''' object that GetDataBuka later clears and refills.
    ''' </summary>
    Private m_NkyBukaData As NkyBukaData
    ''' <summary>
    ''' The gateway result that is both loaded and saved. Its BukaData table is rebuilt from the
    ''' Saki sheet before any preview or save.
    ''' </summary>
    Private m_NkyBuKaResultData As NkyBukaResultData
    Private m_IsLeavingCell As Boolean = False
    ''' <summary>
    ''' Code and name of the active Saki row, captured on entering the sheet and after F7.
    ''' UpdateBuka compares the row against them on leave.
    ''' </summary>
    Private m_PreBukaCode As String
    Private m_PreBukaName As String
    ''' <summary>
    ''' Held False while F8 deletes rows, so that LeaveCell events raised by each delete do not
    ''' recolor the Moto sheet partway through.
    ''' </summary>
    Private F8Flag As Boolean = True
    ''' <summary>
    ''' When above zero and existing rows were changed, saving shows the recalculation notice.
    ''' </summary>
    Private m_ShainCount As Integer
    ''' <summary>
    ''' Set only at the end of a successful load. Closing after a failed load then skips validation
    ''' and saving, but the Finally block still releases exclusion.
    ''' </summary>
    Private m_IsLoaded As Boolean = False

    ''' <summary>
    ''' Deep copy of the rows as loaded, taken before any edit. DataUpdateCheck and
    ''' UpdateChangedBukaCodeList compare it with the rebuilt table.
    ''' </summary>
    Private m_InitialBukaData As NkyBukaData
    Public Property ShainCount() As Integer
        Get
            Return Me.m_ShainCount
        End Get
        Set(ByVal value As Integer)
            m_ShainCount = value
        End Set
    End Property

    Public Property InitialBukaData() As NkyBukaData
        Get
            Return Me.m_InitialBukaData
        End Get
        Set(ByVal value As NkyBukaData)
            m_InitialBukaData = value
        End Set
    End Property

#Region "画面アクション処理"

    Private Sub frmNkyBukaInfoEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Exclusion is registered before data is read. The snapshot copy is taken right after the
        ' fetch, while it still equals the stored rows. Moto is filled before Saki so its rows can
        ' be tinted.
        Try
            ' 排他制御の開始
            ExclusionRegist()

            Me.shtBukaInfoMoto.Controller.InitSheet()
            Me.shtBukaInfoSaki.Controller.InitSheet()
            Me.shtBukaInfoMoto.Controller.IsCellMoveOnTab = True
            Me.shtBukaInfoMoto.Controller.IsMoveOnTab = True
            Me.shtBukaInfoSaki.Controller.IsCellMoveOnTab = True
            Me.shtBukaInfoSaki.Controller.IsMoveOnTab = True

            Dim nkyBuKaResult As NkyBuKaResultBusinessLogicGW = New NkyBuKaResultBusinessLogicGW()
            m_NkyBuKaResultData = nkyBuKaResult.GetData(Me.UserContext)
            m_CmmBumonInfoData = m_NkyBuKaResultData.BumonInfoData
            m_NkyBukaData = m_NkyBuKaResultData.BukaData
            InitialBukaData = CType(m_NkyBuKaResultData.BukaData.Copy, NkyBukaData)
            ShainCount = m_NkyBuKaResultData.ShainCount

            Me.shtBukaInfoMoto.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            Me.shtBukaInfoSaki.RowHeaders.GetColumn(0).CaptionFormat = "%1%"

            Call SetData()
            Call DisabledFunction()
            m_IsLoaded = True

        Catch oExcept As Exception
            ShowExceptionMessage(oExcept)
            ' A failed load shows the error and then queues Close through BeginInvoke, so the form
            ' closes after the Load handler has returned.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))

        End Try
    End Sub


#Region "ボタン操作"

#Region "ボタン：追加"

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Both sheets are edited here: Moto rows are tinted and Saki rows are written. Redraw
        ' stays off and edit mode stays open until the Finally block, which restores both even on
        ' error.
        Try
            Me.shtBukaInfoMoto.Redraw = False
            Me.shtBukaInfoSaki.Redraw = False
            SheetEditStrat(Nothing, Me.shtBukaInfoMoto)
            SheetEditStrat(Nothing, Me.shtBukaInfoSaki)

            ' With optShoriMode1 checked, all of Saki is replaced with every source row after a
            ' confirmation. Otherwise only the rows selected in Moto are copied.
            If Me.optShoriMode1.Checked Then
                Call SetAllDataNenBuka()
            Else
                Call GetBuka()
            End If
            Call Me.EnabledFunction_shtKouYakushokuInfo()

        Catch oExcept As Exception
            Call ShowExceptionMessage(oExcept)

        Finally
            Call SheetEditEnd(Me.shtBukaInfoMoto, False)
            Call SheetEditEnd(Me.shtBukaInfoSaki, False)
            Me.shtBukaInfoMoto.Redraw = True
            Me.shtBukaInfoSaki.Redraw = True
        End Try
    End Sub

    Private Sub btnAdd_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.GotFocus
        ' While the button has focus only F5 is offered; LostFocus takes it away again.
        Try
            Call DisabledFunction()
            Call EnabledFunction_shtKouYakushokuInfo()

        Catch oExcept As Exception
            ShowExceptionMessage(oExcept)
        End Try
    End Sub

    Private Sub btnAdd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.LostFocus
        Try
            Call DisabledFunction_shtKouYakushokuInfo()

        Catch oExcept As Exception
            ShowExceptionMessage(oExcept)
        End Try
    End Sub

#End Region

#End Region

#Region "キー操作"

#Region "F5キー：ガイドより追加"

    Private Sub frmNkyBukaInfoEntry_F5KeyDown() Handles Me.F5KeyDown
        Try
            ' The key event arrives whatever the function bar shows, so the enabled flag is
            ' checked first. F5 repeats the Add button's work but only opens edit mode on Saki.
            If Not Me.uclBaseFunction.F5Enabled Then
                Exit Sub
            End If
            SheetEditStrat(Nothing, Me.shtBukaInfoSaki)
            For i As Integer = 0 To Me.shtBukaInfoSaki.MaxRows - 1
                Me.shtBukaInfoSaki.Controller.ClearCellError(New Position(0, i))
            Next
            If Me.optShoriMode1.Checked Then
                Call SetAllDataNenBuka()
            Else
                Call GetBuka()
            End If

        Catch oExcept As Exception
            Call ShowExceptionMessage(oExcept)

        Finally
            Call SheetEditEnd(Me.shtBukaInfoSaki, False)

        End Try
    End Sub

#End Region

#Region "F6キー：行追加"

    Private Sub frmNkyBukaInfoEntry_F6KeyDown() Handles Me.F6KeyDown
        ' AddFlexibleRow returns a row index, or a negative value when no row was added; only a
        ' real index moves the cursor to column 0 of the new row.
        Try
            If Not Me.uclBaseFunction.F6Enabled Then
                Exit Sub
            End If
            For i As Integer = 0 To Me.shtBukaInfoSaki.MaxRows - 1
                Me.shtBukaInfoSaki.Controller.ClearCellError(New Position(0, i))
            Next
            Dim nRet As Integer = AddFlexibleRow(Me.btnAffirmation, Me.shtBukaInfoSaki, 1)
            If -1 < nRet Then
                Me.shtBukaInfoSaki.ActivePosition = New Position(0, nRet)
            End If

        Catch oExcept As Exception
            ShowExceptionMessage(oExcept)

        End Try
    End Sub

#End Region

#Region "F7キー：行挿入"

    Private Sub frmNkyBukaInfoEntry_F7KeyDown() Handles Me.F7KeyDown
        Try
            If Not Me.uclBaseFunction.F7Enabled Then
                Exit Sub
            End If
            For i As Integer = 0 To Me.shtBukaInfoSaki.MaxRows - 1
                Me.shtBukaInfoSaki.Controller.ClearCellError(New Position(0, i))
            Next
            Dim nRet As Integer = InsertFlexibleRow(Me.btnAffirmation, Me.shtBukaInfoSaki, 1)
            ' The active row is recaptured after the insert, so the next UpdateBuka compares
            ' against the row now under the cursor.
            Call SetPreBukaData()

        Catch oExcept As Exception
            ShowExceptionMessage(oExcept)

        End Try
    End Sub

#End Region

#Region "F8キー：行削除"

    Private Sub frmNkyBukaInfoEntry_F8KeyDown() Handles Me.F8KeyDown
        Try
            If Not Me.uclBaseFunction.F8Enabled Then
                Exit Sub
            End If

            ' Edit mode opens before the confirmation. Exit Sub inside the Try block still runs
            ' the Finally block, so edit mode is closed on every path.
            SheetEditStrat(Nothing, Me.shtBukaInfoSaki)
            For i As Integer = 0 To Me.shtBukaInfoSaki.MaxRows - 1
                Me.shtBukaInfoSaki.Controller.ClearCellError(New Position(0, i))
            Next
            Dim intRowCnt As Integer = 0
            Dim intMoveRowCnt As Integer = 0
            Dim myList As New ArrayList
            Dim myRanges As Range() = Me.shtBukaInfoSaki.GetBlocks()
            If Not DialogResult.Yes = ShowMessage(Me.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") Then
                Exit Sub
            End If
            F8Flag = False
            ' The hashtable keyed by row number keeps each row once when selected blocks overlap.
            ' Example: blocks covering rows 2-3 and 3-5 give rows 2, 3, 4 and 5.
            Dim dy As Hashtable = New Hashtable
            Dim myRange As Range
            For Each myRange In myRanges
                Dim x As Integer
                For x = myRange.TopRow To myRange.BottomRow
                    If Not dy.ContainsKey(x.ToString) Then
                        dy.Add(x.ToString, DBNull.Value)
                        intRowCnt = NullReplace.NInt(x)
                        myList.Add(intRowCnt)
                    End If
                Next x
            Next myRange
            Dim temp As Integer = 0
            ' An exchange sort puts the rows in descending order, so they are deleted bottom-up.
            ' Deleting a lower row first never shifts the index of a row still waiting. Example:
            ' [2, 3, 5] becomes [5, 3, 2].
            For i As Integer = 0 To myList.Count - 2
                For j As Integer = i + 1 To myList.Count - 1
                    If NullReplace.NInt(myList(i)) < NullReplace.NInt(myList(j)) Then
                        temp = NullReplace.NInt(myList(i))
                        myList(i) = NullReplace.NInt(myList(j))
                        myList(j) = temp
                    End If
                Next j
            Next i
            For h As Integer = 0 To myList.Count - 1
                Me.shtBukaInfoSaki.ActivePosition = New Position(0, NullReplace.NInt(myList(h)))
                intMoveRowCnt = DeleteRows(False, Me.btnAffirmation, Me.shtBukaInfoSaki, 1, 18, True)
            Next
            F8Flag = True
            ' intMoveRowCnt is the result of the last DeleteRows call. Zero resets the sheet; zero
            ' or more also recolors Moto and moves the cursor to that row.
            If intMoveRowCnt = 0 Then
                Me.shtBukaInfoSaki.Controller.InitSheet()
            End If
            If -1 < intMoveRowCnt Then
                ' 上プレビュー配色
                Call IsAdditionColor()
                Me.shtBukaInfoSaki.ActivePosition = New Position(0, intMoveRowCnt)
                Me.shtBukaInfoSaki.Focus()
            End If
            Me.shtBukaInfoSaki.KeyAction(Jalnorex.Ixvorio.Framework.Data.FwkConst.KeyAction.RecentCellModify)
        Catch oExcept As Exception
            ShowExceptionMessage(oExcept)
        Finally
            Call SheetEditEnd(Me.shtBukaInfoSaki, False)
        End Try
    End Sub

#End Region

#Region "F9キー：プレビュー"

    Private Sub frmNkyBukaInfoEntry_F9KeyDown() Handles Me.F9KeyDown
        Try
            If Not Me.uclBaseFunction.F9Enabled Then
                Exit Sub
            End If
            ' Moving focus to the button makes the Saki sheet raise Leave, which recolors and runs
            ' UpdateBuka before the cells are validated and read.
            Me.btnAffirmation.Focus()
            If Not ValidatedShtBukaInfoSaki() Then
                Exit Sub
            End If
            SheetEditStrat(Nothing, Me.shtBukaInfoSaki)
            Call GetDataBuka()
            Dim ksDs As DataSet = New DataSet()
            With m_NkyBuKaResultData
                ' The report DataSet gets a copy of the table, because a DataTable that already
                ' belongs to a DataSet cannot be added to another one.
                ksDs.Tables.Add(.BukaData.M_NkyBuka.Copy)
            End With

            Dim rcReport As ReportController = New ReportController(Me)
            Dim infos As OutputInfoCollection = New OutputInfoCollection()
            infos.add(Me.UserContext, "NkyBukaEdit", 1, ReportSyurui.Excel, ksDs, Nothing)
            ' Excel出力実行
            rcReport.ReportStart(Me.UserContext, OutputSyurui.Excel, PrintSyurui.Preview, False, infos, False, False)
            ' リソースを解放します
            ksDs.Dispose()
            ksDs = Nothing
            rcReport = Nothing
            infos = Nothing

        Catch Oexcept As Exception
            ShowExceptionMessage(Oexcept)

        Finally
            Call SheetEditEnd(Me.shtBukaInfoSaki, False)

        End Try
    End Sub

#End Region

#Region "ＥＮＤキー"

    Private Sub frmNkyBukaInfoEntry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' After a failed load the form closes without checking or saving anything.
            If Not m_IsLoaded Then
                Exit Sub
            End If
            ' A validation or save failure cancels the close, so the form stays open. An exception
            ' inside the Try block is only shown, and the close then goes ahead.
            If Not ValidatedShtBukaInfoSaki() Then
                e.Cancel = True
                Exit Sub
            End If
            If Not FormSave() Then
                e.Cancel = True
                Exit Sub
            End If

        Catch oExcept As Exception
            Call ShowExceptionMessage(oExcept)

        Finally
            ' Exclusion is released only when the form really closes.
            If Not e.Cancel Then
                ' 排他制御を解除します
                ExclusionRelease()
            End If

        End Try
    End Sub

#End Region

    Private Function FormSave() As Boolean

        Try
            ' The table is rebuilt first because the comparison, the changed-code list and the
            ' save all read it. The changed list has to be stored on the result before SetData
            ' sends it.
            Call GetDataBuka() '現在のシートの情報を収集する

            If DataUpdateCheck() AndAlso ShainCount > 0 Then
                ShowMessage(Me.UserContext, "Nky_Inf_ReCalculate", "", "", "", "", "", "")
            End If
            UpdateChangedBukaCodeList()
            Call SetDataNenBukaBusinessLogic()

            ' On an exception the message is shown and the function ends without a Return, so it
            ' yields False and Closing cancels.
            Return True
        Catch oExcept As Exception
            Call ShowExceptionMessage(oExcept)
        End Try
    End Function

    Private Sub GetDataBuka()

        ' モデル結果の取得
        Dim iNo As Integer = 1
        Call Me.m_NkyBuKaResultData.BukaData.M_NkyBuka.Clear()

        For j As Integer = 0 To Me.shtBukaInfoSaki.Rows.Count - 1
            Dim strBukaCode As String = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, j))).TrimEnd
            Dim strBukaName As String = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(1, j))).TrimEnd

            If Not String.Empty.Equals(strBukaCode) Then
                Dim newRow As NkyBukaData.M_NkyBukaRow = Me.m_NkyBuKaResultData.BukaData.M_NkyBuka.NewM_NkyBukaRow

                With newRow
                    .NJimushoID = Me.UserContext.JimushoID
                    .NNaibuID = Me.UserContext.Komonsaki.NaibuID
                    .NBukaID = iNo
                    .NStartYmd = "00000000"
                    .NEndYmd = "99999999"
                    .NBukaCode = strBukaCode
                    If String.Empty.Equals(strBukaName) Then
                        .NBukaName = DBNull.Value
                    Else
                        .NBukaName = strBukaName
                    End If

                End With

                ' データを格納します
                m_NkyBuKaResultData.BukaData.M_NkyBuka.AddM_NkyBukaRow(newRow)
                iNo += 1
            End If
        Next

        '部課IDをソートした順に採番し直す
        Dim BukaCodeOrderedTable As DataSet = New DataSet()
        BukaCodeOrderedTable.Merge(m_NkyBuKaResultData.BukaData.M_NkyBuka)
        m_NkyBuKaResultData.BukaData.M_NkyBuka.Clear()
        m_NkyBuKaResultData.BukaData.Merge(BukaCodeOrderedTable.Tables(0).Select(String.Empty, "BukaCode"))

        'PrimaryKey制約回避
        Dim primaryKey = m_NkyBuKaResultData.BukaData.M_NkyBuka.PrimaryKey
        m_NkyBuKaResultData.BukaData.M_NkyBuka.PrimaryKey = Nothing

        Dim bukaid As Integer = 1
        For Each bukarow As NkyBukaData.M_NkyBukaRow In m_NkyBuKaResultData.BukaData.M_NkyBuka
            bukarow.BukaID = bukaid
            bukaid += 1
        Next

        'PrimaryKey制約をもとに戻す
        m_NkyBuKaResultData.BukaData.M_NkyBuka.PrimaryKey = primaryKey
    End Sub


    ' 部課情報の設定
    Private Sub SetDataNenBukaBusinessLogic()
        Try
            Dim nkyBuKaResult As NkyBuKaResultBusinessLogicGW = New NkyBuKaResultBusinessLogicGW()
            nkyBuKaResult.SetData(Me.UserContext, m_NkyBuKaResultData)
            nkyBuKaResult = Nothing

        Catch oExcept As Exception
            Throw
        End Try
    End Sub

    Private Sub shtBukaInfoMoto_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtBukaInfoMoto.Enter
        Try
            ' Keys.Back (8) Or Keys.LButton (1) equals Keys.Tab (9), so this value is Shift+Tab.
            ' Entering that way goes to the last visible column of the last row; plain Tab goes to
            ' the first cell.
            If Me.LastKeyData = (Keys.Back Or Keys.LButton Or Keys.Shift) Then
                Dim stMoto As Integer = Me.shtBukaInfoMoto.MaxColumns - 1
                While Me.shtBukaInfoMoto.Columns(stMoto).Hidden
                    stMoto = stMoto - 1
                End While
                Me.shtBukaInfoMoto.ActivePosition = New Position(stMoto, Me.shtBukaInfoMoto.MaxRows - 1)
            ElseIf Me.LastKeyData = Keys.Tab Then
                Me.shtBukaInfoMoto.ActivePosition = New Position(0, 0)
            End If
            ' The remembered key is cleared so that a later Enter raised by a mouse click does not
            ' reposition the cursor.
            Call Me.ClearLastKey()
            Call EnabledFunction_shtKouYakushokuInfo()
        Catch oExcept As Exception
            Call ShowExceptionMessage(oExcept)
        End Try
    End Sub

    Private Sub shtBukaInfoSaki_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtBukaInfoSaki.Enter
        Try
            If Me.LastKeyData = (Keys.Back Or Keys.LButton Or Keys.Shift) Then
                Dim stSaki As Integer = Me.shtBukaInfoSaki.MaxColumns - 1
                While Me.shtBukaInfoSaki.Columns(stSaki).Hidden
                    stSaki = stSaki - 1
                End While
                Me.shtBukaInfoSaki.ActivePosition = New Position(stSaki, Me.shtBukaInfoSaki.MaxRows - 1)
            ElseIf Me.LastKeyData = Keys.Tab Then
                Me.shtBukaInfoSaki.ActivePosition = New Position(0, 0)
            End If
            Call Me.ClearLastKey()
            ' Disabling everything first removes F5, which is meant only for the Add button. Then
            ' F6 to F8 are enabled and the active row is captured for UpdateBuka.
            Call DisabledFunction()
            Call EnabledFunction()
            Call SetPreBukaData()
        Catch oExcept As Exception
            Call ShowExceptionMessage(oExcept)
        End Try
    End Sub

    Private Sub shtBukaInfoMoto_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtBukaInfoMoto.Leave
        Try
            Call DisabledFunction()
        Catch oExcept As Exception
            Call ShowExceptionMessage(oExcept)
        End Try
    End Sub

    Private Sub shtBukaInfoSaki_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtBukaInfoSaki.Leave
        Try
            Me.shtBukaInfoMoto.Redraw = False
            Me.shtBukaInfoSaki.Redraw = False
            ' Moto tints are recomputed only when Saki was edited. Modified is reset afterwards,
            ' so unchanged visits skip the work.
            If Me.shtBukaInfoSaki.Modified Then
                SheetEditStrat(Nothing, Me.shtBukaInfoMoto)
                Call IsAdditionColor()
                Me.shtBukaInfoSaki.Modified = False
            End If
            Call DisabledFunction()
            Call UpdateBuka()
        Catch oExcept As Exception
            Call ShowExceptionMessage(oExcept)
        Finally
            Call SheetEditEnd(Me.shtBukaInfoMoto, False)
            Me.shtBukaInfoMoto.Redraw = True
            Me.shtBukaInfoSaki.Redraw = True
        End Try
    End Sub

    Private Sub shtBukaInfoSaki_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtBukaInfoSaki.LeaveCell
        ' Skipped while F8 deletes rows. Leaving column 0, the code column, after an edit recolors
        ' Moto; name edits never affect the tint because matching uses codes only.
        If F8Flag = True Then
            Dim thisColInx As Integer = Me.shtBukaInfoSaki.ActivePosition.Column
            Dim thisRowInx As Integer = Me.shtBukaInfoSaki.ActivePosition.Row

            Select Case thisColInx
                Case 0
                    If (Me.shtBukaInfoSaki.Modified) Then
                        Me.shtBukaInfoMoto.Redraw = False
                        Call IsAdditionColor()
                        Me.shtBukaInfoMoto.Redraw = True
                        Me.shtBukaInfoSaki.Modified = False
                    End If
            End Select
        End If
    End Sub

#End Region

    Private ReadOnly Property KomonsakiBumonInfo() As CmmKomonsakiBumonInfoData.M_CmmKomonsakiBumonInfoRow()
        Get
            ' Runs a new sorted Select on every access, so the array's indices follow BumonCode
            ' order and not table order.
            Return _
                CType(Me.m_CmmBumonInfoData.M_CmmKomonsakiBumonInfo.Select(String.Empty, "BumonCode"),
                      CmmKomonsakiBumonInfoData.M_CmmKomonsakiBumonInfoRow())
        End Get
    End Property

    Private ReadOnly Property BukaData() As NkyBukaData.M_NkyBukaRow()
        Get
            ' Sorted by BukaCode, so Saki rows are loaded in code order.
            Return CType(Me.m_NkyBukaData.M_NkyBuka.Select(String.Empty, "BukaCode"), NkyBukaData.M_NkyBukaRow())
        End Get
    End Property

#End Region

#Region "Function制御"

    ''' <summary>
    ''' ファンクションの設定をします
    ''' </summary>
    Private Sub EnabledFunction()
        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F6KeyText = "行追加"
            Me.uclBaseFunction.F6Enabled = True
            Me.uclBaseFunction.F7KeyText = "行挿入"
            Me.uclBaseFunction.F7Enabled = True
            Me.uclBaseFunction.F8KeyText = "行削除"
            Me.uclBaseFunction.F8Enabled = True
        End If
    End Sub

    Private Sub EnabledFunction_shtKouYakushokuInfo()
        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F5KeyText = "ガイドより追加"
            Me.uclBaseFunction.F5Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' ファンクションの設定を解除します
    ''' </summary>
    Private Sub DisabledFunction()
        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F5KeyText = String.Empty
            Me.uclBaseFunction.F5Enabled = False
            Me.uclBaseFunction.F6KeyText = String.Empty
            Me.uclBaseFunction.F6Enabled = False
            Me.uclBaseFunction.F7KeyText = String.Empty
            Me.uclBaseFunction.F7Enabled = False
            Me.uclBaseFunction.F8KeyText = String.Empty
            Me.uclBaseFunction.F8Enabled = False
        End If
    End Sub

    Private Sub DisabledFunction_shtKouYakushokuInfo()

        If Not IsNothing(Me.uclBaseFunction) Then
            Me.uclBaseFunction.F5KeyText = String.Empty
            Me.uclBaseFunction.F5Enabled = False
        End If
    End Sub

#End Region

#Region "機能"

#Region "データ設定"

    ''' <summary>
    ''' データの設定をします
    ''' </summary>
    Private Sub SetData()
        ' Moto is filled first because SetDataNenBuka ends by tinting the Moto rows whose codes
        ' appear in Saki.
        Call SetDataKomonBumon()
        Call SetDataNenBuka()
    End Sub

#Region "部課情報"

#Region "data"

#Region "顧問先部課情報"

    Private Sub SetDataKomonBumon()
        ' With no source rows, the Moto sheet is left exactly as InitSheet set it.
        Dim rowCount As Integer = Me.KomonsakiBumonInfo.Length
        Dim i As Integer
        If 0 >= rowCount Then
            Exit Sub
        End If
        SheetEditStrat(Nothing, Me.shtBukaInfoMoto)
        Me.shtBukaInfoMoto.Clear(New Range(0, 0, Me.shtBukaInfoMoto.MaxColumns - 1, Me.shtBukaInfoMoto.MaxRows - 1), DataTransferMode.ValuesAndFormats)
        ' The sheet grows only when there are more source rows than it has. The style and height
        ' of row 0 are copied onto each added row from 18 up. Example: 25 source rows set MaxRows
        ' to 25 and style rows 18 to 24.
        If Me.shtBukaInfoMoto.MaxRows < rowCount Then
            Me.shtBukaInfoMoto.MaxRows = rowCount
            For i = 18 To Me.shtBukaInfoMoto.MaxRows - 1
                Me.shtBukaInfoMoto.Copy(New Range(0, 0, 0, 0), New Position(0, i), DataTransferMode.VisualStylesAndNegotiatedStyle)
                Me.shtBukaInfoMoto.Copy(New Range(0, 0, 1, 0), New Position(0, i), DataTransferMode.VisualStylesAndNegotiatedStyle)
                Me.shtBukaInfoMoto.Rows(i).Height = Me.shtBukaInfoMoto.Rows(0).Height
            Next
            Me.shtBukaInfoMoto.Controller.InitSheet()
        End If

        If 0 < rowCount Then

            For i = 0 To rowCount - 1

                '   部課Code
                Me.shtBukaInfoMoto.Controller.SetDBValue(New Position(0, i), Me.KomonsakiBumonInfo(i).NBumonCode)
                '   部課名称
                Me.shtBukaInfoMoto.Controller.SetDBValue(New Position(1, i), Me.KomonsakiBumonInfo(i).NBumonName)
            Next

        End If
        SheetEditEnd(Me.shtBukaInfoMoto, False)
    End Sub

#End Region
#Region "年度部課"

    Private Sub SetDataNenBuka()
        ' The Saki sheet is sized from the loaded row count with 18 as the minimum, then filled in
        ' BukaCode order. Moto tints are recomputed before the resize is closed.
        Call ChangeSheetMaxRowStrat(Me.shtBukaInfoSaki, m_NkyBukaData.M_NkyBuka.Count, 18)
        If 0 < m_NkyBukaData.M_NkyBuka.Count Then

            For i As Integer = 0 To Me.m_NkyBukaData.M_NkyBuka.Count - 1
                With Me.BukaData(i)
                    '   部課code
                    Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(0, i), .NBukaCode)
                    '   部課name
                    Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(1, i), .NBukaName)
                End With

            Next
        End If
        IsAdditionColor()
        Call ChangeSheetMaxRowEnd(Me.shtBukaInfoSaki)
    End Sub

#End Region

#Region "機能"

    ''' <summary>
    ''' For each selected Moto row with a non-blank code, the row is tinted. Its pair is copied into
    ''' Saki unless that same code and name pair is already there. Example: with rows 0 to 2
    ''' selected and row 1 blank, only rows 0 and 2 are processed.
    ''' </summary>
    Private Sub GetBuka()
        Dim strBukaCode As String
        Dim strBukaName As String
        Dim intBukaRow As Integer
        Dim myRanges As Range() = Me.shtBukaInfoMoto.GetBlocks()
        Dim intMinCnt As Integer = 18
        Dim strCode As String
        Dim myRange As Range
        For Each myRange In myRanges
            For j As Int32 = myRange.TopRow To myRange.BottomRow
                strCode = NullReplace.NStr(Me.shtBukaInfoMoto.Controller.GetDBValue(New Position(0, j))).TrimEnd
                If Not String.Empty.Equals(strCode) Then
                    Call AddColor(j)
                    strBukaCode = NullReplace.NStr(Me.shtBukaInfoMoto.Controller.GetDBValue(New Position(0, j))).TrimEnd
                    strBukaName = NullReplace.NStr(Me.shtBukaInfoMoto.Controller.GetDBValue(New Position(1, j))).TrimEnd
                    If Me.AssignBuka(strBukaCode, strBukaName, False) Then
                        Call SetBukaSheet(strBukaCode, strBukaName)
                    End If
                End If
            Next
        Next

        ' A Saki sheet that grew past 18 rows through appended rows is reset once more after all
        ' copies.
        If intMinCnt < Me.shtBukaInfoSaki.MaxRows Then
            Me.shtBukaInfoSaki.Controller.InitSheet()
        End If
    End Sub

    Private Function AssignBuka(ByVal bukaCode As String, ByVal bukaName As String, ByVal isManual As Boolean) As Boolean
        ' Saki is reset on every call. When not manual, it returns False if the exact code and
        ' name pair is already present; a manual call always returns True.
        Me.shtBukaInfoSaki.Controller.InitSheet()

        If Not isManual AndAlso Me.IsAssignBuka(bukaCode, bukaName) Then
            Return False
        End If

        Dim rowBuka As Int32 = Me.FindRowByBuka(bukaCode, bukaName)

        Return True
    End Function

    ''' <summary>
    ''' Compares the displayed text of both cells, trimmed at the end. Only a row where code and
    ''' name both match counts.
    ''' </summary>
    Private Function IsAssignBuka(ByVal bukaCode As String, ByVal bukaName As String) As Boolean
        Dim strCode As String
        Dim strName As String
        For i As Integer = 0 To Me.shtBukaInfoSaki.MaxRows - 1
            strCode = Me.shtBukaInfoSaki(0, i).Text.TrimEnd
            strName = Me.shtBukaInfoSaki(1, i).Text.TrimEnd
            If bukaCode.TrimEnd.Equals(strCode) AndAlso bukaName.TrimEnd.Equals(strName) Then
                Return True
            End If
        Next
        Return False
    End Function

    Private ReadOnly Property assignColor() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(204, 255, 255)
        End Get
    End Property

    ''' <summary>
    ''' Matches on the stored code value alone, ignoring the name.
    ''' </summary>
    Private Function IsAssignBuka(ByVal bukaCode As String) As Boolean

        Dim strCode As String
        For i As Integer = 0 To Me.shtBukaInfoSaki.MaxRows - 1
            strCode = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, i))).TrimEnd
            If bukaCode.TrimEnd.Equals(strCode) Then
                Return True
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' Returns the first Moto row whose trimmed code and name equal the arguments exactly, or -1.
    ''' </summary>
    Private Function FindRowByBuka(ByVal bukaCode As String, ByVal bukaName As String) As Int32
        Dim strCode As String
        Dim strName As String
        For i As Int32 = 0 To Me.shtBukaInfoMoto.MaxRows - 1
            strCode = NullReplace.NStr(Me.shtBukaInfoMoto.Controller.GetDBValue(New Position(0, i))).TrimEnd
            strName = NullReplace.NStr(Me.shtBukaInfoMoto.Controller.GetDBValue(New Position(1, i))).TrimEnd
            If strCode.Equals(bukaCode) AndAlso strName.Equals(bukaName) Then
                Return i
            End If
        Next
        Return -1
    End Function

    Private Sub SetBukaSheet(ByVal bukaCode As String, ByVal bukaName As String)

        Dim row As Int32
        ' A new code goes into the first fully blank Saki row, or into a new row styled like row 0
        ' when none is blank. An existing code only gets its name replaced. Example: Saki holds
        ' A|x and Moto gives A|y; the pair differs, so it gets here and the row becomes A|y.
        If Not Me.IsAssignBuka(bukaCode) Then

            row = Me.GetBlankBukaRow()

            Dim nrow As Integer = 0
            If -1 = row Then
                Me.shtBukaInfoSaki.MaxRows = Me.shtBukaInfoSaki.MaxRows + 1
                nrow = Me.shtBukaInfoSaki.MaxRows
                Me.shtBukaInfoSaki.Copy(New Range(0, 0, 1, 0), New Position(0, nrow - 1), DataTransferMode.VisualStylesAndNegotiatedStyle)
                Me.shtBukaInfoSaki.Rows(nrow - 1).Height = Me.shtBukaInfoSaki.Rows(0).Height
                Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(0, nrow - 1), bukaCode)
                Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(1, nrow - 1), bukaName)
            Else
                Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(0, row), bukaCode)
                Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(1, row), bukaName)
            End If
        Else
            row = Me.GetBukaRow(bukaCode)
            Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(1, row), bukaName)
        End If
    End Sub

    ''' <summary>
    ''' Tests the displayed text of both cells and returns the first row where both are blank, or
    ''' -1.
    ''' </summary>
    Private Function GetBlankBukaRow() As Integer

        Dim strCode As String
        Dim strName As String
        For i As Integer = 0 To Me.shtBukaInfoSaki.Rows.Count - 1
            strCode = Me.shtBukaInfoSaki(0, i).Text.TrimEnd
            strName = Me.shtBukaInfoSaki(1, i).Text.TrimEnd
            If String.Empty.Equals(strCode) AndAlso String.Empty.Equals(strName) Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The argument is not trimmed, so callers pass codes that are already trimmed.
    ''' </summary>
    Private Function GetBukaRow(ByVal bukaCode As String) As Integer
        Dim strCode As String

        For i As Integer = 0 To Me.shtBukaInfoSaki.Rows.Count - 1
            strCode = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, i))).TrimEnd
            If bukaCode.Equals(strCode) Then
                Return i
            End If
        Next
        Return -1
    End Function

    Private Sub SetPreBukaData()

        m_PreBukaCode = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0,
            Me.shtBukaInfoSaki.ActivePosition.Row))).TrimEnd()
        m_PreBukaName = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(1,
            Me.shtBukaInfoSaki.ActivePosition.Row))).TrimEnd()

    End Sub


    ''' <summary>
    ''' Counts Saki rows holding the exact code and name pair. UpdateBuka uses zero to mean the old
    ''' pair is gone from the sheet.
    ''' </summary>
    Private Function CountExistsBuka(ByVal bukaCode As String, ByVal bukaName As String) As Int32
        Dim cnt As Int32 = 0
        Dim strCode As String
        Dim strName As String
        For i As Int32 = 0 To Me.shtBukaInfoSaki.MaxRows - 1
            strCode = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, i))).TrimEnd
            strName = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(1, i))).TrimEnd
            If bukaCode.Equals(strCode) AndAlso bukaName.Equals(strName) Then
                cnt += 1
            End If
        Next
        Return cnt
    End Function

    ''' <summary>
    ''' Returns False when the pair is not in Moto, or when it is a non-manual call and the pair is
    ''' missing from Saki; otherwise True. No cells are changed.
    ''' </summary>
    Private Function UnAssignBuka(ByVal bukaCode As String, ByVal bukaName As String, ByVal isManual As Boolean) As Boolean

        Dim rowBuka As Int32 = Me.FindRowByBuka(bukaCode, bukaName)
        If -1 = rowBuka Then
            Return False
        End If
        If Not isManual AndAlso Not Me.IsAssignBuka(bukaCode, bukaName) Then
            Return False
        End If
        If Not isManual AndAlso Not Me.IsAssignBuka(bukaCode, bukaName) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Compares the active Saki row with the values captured on entry. Only three transitions act:
    ''' blank to filled assigns; filled to different filled unassigns the old pair if no row still
    ''' has it, then assigns; filled to blank unassigns when the old pair is gone. Rows with only a
    ''' code or only a name match none of them.
    ''' </summary>
    Private Sub UpdateBuka()
        Dim actPos As Position
        actPos = Me.shtBukaInfoSaki.ActivePosition
        Dim curBukaCode As String = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, actPos.Row))).TrimEnd
        Dim curBukaName As String = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(1, actPos.Row))).TrimEnd
        Dim postBukaCode As String
        Dim postBukaName As String
        If String.Empty.Equals(curBukaCode) AndAlso String.Empty.Equals(curBukaName) Then
            postBukaCode = String.Empty
            postBukaName = String.Empty
        Else
            postBukaCode = curBukaCode
            postBukaName = curBukaName
        End If

        If m_PreBukaCode.Equals(postBukaCode) AndAlso m_PreBukaName.Equals(postBukaName) Then
            Return
        End If

        If String.Empty.Equals(m_PreBukaCode) AndAlso _
        Not String.Empty.Equals(postBukaCode) AndAlso _
        String.Empty.Equals(m_PreBukaName) AndAlso _
        Not String.Empty.Equals(postBukaName) Then
            Me.AssignBuka(postBukaCode, postBukaName, True)
        ElseIf Not String.Empty.Equals(m_PreBukaCode) AndAlso _
        Not String.Empty.Equals(postBukaCode) AndAlso _
        Not String.Empty.Equals(m_PreBukaName) AndAlso _
        Not String.Empty.Equals(postBukaName) Then
            If 0 = Me.CountExistsBuka(m_PreBukaCode, m_PreBukaName) Then
                Me.UnAssignBuka(m_PreBukaCode, m_PreBukaName, True)
            End If
            Me.AssignBuka(postBukaCode, postBukaName, True)
        ElseIf Not String.Empty.Equals(m_PreBukaCode) AndAlso _
        String.Empty.Equals(postBukaCode) AndAlso _
        Not String.Empty.Equals(m_PreBukaName) AndAlso _
        String.Empty.Equals(postBukaName) AndAlso _
        0 = Me.CountExistsBuka(m_PreBukaCode, m_PreBukaName) Then
            Me.UnAssignBuka(m_PreBukaCode, m_PreBukaName, True)
        End If

    End Sub

    ''' <summary>
    ''' 年度部課の全データ設定をします
    ''' </summary>
    Private Sub SetAllDataNenBuka()
        ' 部課情報に部門情報を設定するか確認します
        If DialogResult.Yes <> ShowMessage(Me.UserContext(), "Nky_Con_AllDataClear", "", "", "", "", "", "") Then
            Exit Sub
        End If
        If Not 0 < Me.m_CmmBumonInfoData.M_CmmKomonsakiBumonInfo.Count Then
            Call ChangeSheetMaxRowStrat(Me.shtBukaInfoSaki, 0, 18)
        Else
            Call ChangeSheetMaxRowStrat(Me.shtBukaInfoSaki, Me.m_CmmBumonInfoData.M_CmmKomonsakiBumonInfo.Count, 18)
            For i As Integer = 0 To (Me.m_CmmBumonInfoData.M_CmmKomonsakiBumonInfo.Count - 1)
                ' Moto row i holds the same sorted source row as index i here, so tinting by index
                ' marks the row that is being copied.
                Call AddColor(i)
                With KomonsakiBumonInfo(i)
                    '   部課code
                    Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(0, i), .NBumonCode)
                    '   部課name
                    Me.shtBukaInfoSaki.Controller.SetDBValue(New Position(1, i), .NBumonName)
                End With
            Next
        End If
        Call ChangeSheetMaxRowEnd(Me.shtBukaInfoSaki)

    End Sub
#End Region

#End Region

#End Region

#End Region

#Region "入力チェック"

    ''' <summary>
    ''' Item名：部課情報・年度部課のデータチェックをします
    ''' </summary>
    Private Function ValidatedShtBukaInfoSaki() As Boolean
        Dim strCode As String
        Dim strName As String
        ' First pass: a row with a name but no code is rejected. Its code cell is flagged and
        ' focused, and the message is shown.
        For r As Int32 = 0 To Me.shtBukaInfoSaki.MaxRows - 1
            Me.shtBukaInfoSaki.Controller.ClearCellError(New Position(0, r))
            strCode = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, r))).TrimEnd
            strName = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(1, r))).TrimEnd
            If Not String.Empty.Equals(strName) Then
                If String.Empty.Equals(strCode) Then
                    Me.shtBukaInfoSaki.Focus()
                    Me.shtBukaInfoSaki.ActivePosition = New Position(0, r)
                    Me.shtBukaInfoSaki.Controller.SetCellError(New Position(0, r))
                    Me.shtBukaInfoSaki.KeyAction(Jalnorex.Ixvorio.Framework.Data.FwkConst.KeyAction.RecentCellModify)
                    ShowMessage(Me.UserContext, "Nky_Err_BukaCodeRequired", "", "", "", "", "", "")
                    Return False
                End If
            End If
        Next

        ' Second pass: for each non-blank code, later rows with the same code are flagged. The
        ' earliest such row is flagged and reported too. Example: code 10 in rows 1 and 4 flags
        ' both and focuses row 1.
        Dim flg As Integer = 0
        For r As Int32 = 0 To Me.shtBukaInfoSaki.MaxRows - 1
            Me.shtBukaInfoSaki.Controller.ClearCellError(New Position(0, r))
            Dim code As String = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, r))).TrimEnd
            If Not String.Empty.Equals(code) Then
                For t As Integer = r + 1 To Me.shtBukaInfoSaki.MaxRows - 1
                    Dim bukaCode As String = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, t))).TrimEnd
                    If code.Equals(bukaCode) Then
                        Me.shtBukaInfoSaki.Controller.SetCellError(New Position(0, t))
                        flg = 1
                    End If
                Next
            End If
            If 1 = flg Then
                Me.shtBukaInfoSaki.Focus()
                Me.shtBukaInfoSaki.ActivePosition = New Position(0, r)
                Me.shtBukaInfoSaki.Controller.SetCellError(New Position(0, r))
                Me.shtBukaInfoSaki.KeyAction(Jalnorex.Ixvorio.Framework.Data.FwkConst.KeyAction.RecentCellModify)
                ShowMessage(Me.UserContext, "Nky_Err_BukaCodeDuplicate", "", "", "", "", "", "")
                Return False
            End If
        Next

        Return True
    End Function

#End Region

    ''' <summary>
    ''' All Moto tints are cleared first. Then each non-blank Saki code tints only the first Moto
    ''' row with the same code, trimmed at both ends.
    ''' </summary>
    Private Sub IsAdditionColor()
        Dim strCode As String
        Dim strBukaCode As String
        For j As Int32 = 0 To Me.shtBukaInfoMoto.MaxRows - 1
            Me.shtBukaInfoMoto.Controller.SetCellBackColor(New Position(0, j), Color.Empty)
            Me.shtBukaInfoMoto.Controller.SetCellBackColor(New Position(1, j), Color.Empty)
        Next
        For i As Int32 = 0 To Me.shtBukaInfoSaki.MaxRows - 1
            strBukaCode = NullReplace.NStr(Me.shtBukaInfoSaki.Controller.GetDBValue(New Position(0, i))).Trim

            If Not String.Empty.Equals(strBukaCode) Then
                For j As Int32 = 0 To Me.shtBukaInfoMoto.MaxRows - 1
                    strCode = NullReplace.NStr(Me.shtBukaInfoMoto.Controller.GetDBValue(New Position(0, j))).Trim
                    If Not String.Empty.Equals(strCode) Then
                        If strBukaCode.Equals(strCode) Then
                            Me.shtBukaInfoMoto.Controller.SetCellBackColor(New Position(0, j), Me.assignColor)
                            Me.shtBukaInfoMoto.Controller.SetCellBackColor(New Position(1, j), Me.assignColor)
                            Exit For
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub AddColor(ByVal row As Integer)
        Me.shtBukaInfoMoto.Controller.SetCellBackColor(New Position(0, row), Me.assignColor)
        Me.shtBukaInfoMoto.Controller.SetCellBackColor(New Position(1, row), Me.assignColor)

    End Sub

    Private Function DataUpdateCheck() As Boolean

        ' Looks only at rows that were there at load: one removed, or one whose name changed,
        ' gives True. Codes added since load are not checked. Quotes are doubled so the code can
        ' sit inside the filter literal. Example: original A, B and current A, B, C gives False.
        For Each initialBukaDataRow As NkyBukaData.M_NkyBukaRow In Me.InitialBukaData.M_NkyBuka.Rows

            Dim findList() As NkyBukaData.M_NkyBukaRow = Me.m_NkyBuKaResultData.BukaData.M_NkyBuka.Select("BukaCode = '" & initialBukaDataRow.BukaCode.Replace("'", "''") & "'")
            If findList.Length = 0 Then
                Return True
            Else
                If Not initialBukaDataRow.BukaName.Equals(findList(0).BukaName) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    Private Sub UpdateChangedBukaCodeList()
        ' Uses the same test as DataUpdateCheck but collects every original code that was removed
        ' or renamed, and stores them on the result so they are sent with it.
        Dim changedBukaCodeList As List(Of String) = New List(Of String)(Me.InitialBukaData.M_NkyBuka.Rows.Count)

        For Each initialBukaDataRow As NkyBukaData.M_NkyBukaRow In Me.InitialBukaData.M_NkyBuka.Rows
            Dim findList() As NkyBukaData.M_NkyBukaRow = Me.m_NkyBuKaResultData.BukaData.M_NkyBuka.Select(String.Format("BukaCode = '{0}'", initialBukaDataRow.BukaCode.Replace("'", "''")))
            If findList.Length = 0 Then
                changedBukaCodeList.Add(initialBukaDataRow.BukaCode)
            Else
                If Not initialBukaDataRow.BukaName.Equals(findList(0).BukaName) Then
                    changedBukaCodeList.Add(initialBukaDataRow.BukaCode)
                End If
            End If
        Next
        m_NkyBuKaResultData.ChangedBukaCodeList = changedBukaCodeList.ToArray()
    End Sub

#End Region

End Class
