' Edits the list of banks used for deductions (shtKyuBankInfo) alongside a read-only list of
' common banks (shtKyoBankInfo), both loaded from one NkyBankInyoResultData fetched through
' NkyBankInyoBusinessLogicGW when the form loads. The F5 key or the add button copies the selected
' common-bank rows into the deduction sheet, skipping codes already present, while F6, F7 and F8
' add, insert and delete deduction rows. Common-bank rows whose code also appears in the deduction
' sheet are tinted with assignColor, and this tint is recomputed whenever the deduction codes
' change. On closing, duplicate codes cancel the close; otherwise the sheet is copied back into
' the shared result data, sorted, renumbered and saved through the same gateway. Focus and cell
' events keep the F5 to F8 buttons in step with whichever sheet or button has focus.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.ComponentModel

''' <summary>
''' The form's single data source is m_NkyBankInyo. Load fills it and the sheets from it, and
''' Closing writes the deduction sheet back into it before saving.
''' </summary>
<ClassVersionAttribute("11.3.0")> _
Public Class frmNkyBankInyo
    Inherits frmNkyBase

#Region "コンストラクタ"
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub
#End Region


#Region "フォームロードメソッド"
    '******************************************************************************
    '機能：フォームロード時のイベントハンドラ
    '
    '引数：[in]　sender：イベント発生オブジェクト
    '　　：[in]　e：イベントパラメータ
    '
    '戻値：なし
    '******************************************************************************
    Private Sub frmNkyBankInyo_Load( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs _
                    ) Handles MyBase.Load

        '　進捗画面
        Dim pinfrm As New JalnorexProgressDialog

        ' Cell controllers are initialised before any value is written, so SetData works on
        ' freshly prepared cells. Tab settings let the Tab key move between cells inside each
        ' sheet as well as out of it.
        Try
            '　メッセージの表示
            pinfrm.UseWaitMessage = True
            pinfrm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pinfrm.Show(Me)

            'シートコントローラ
            shtKyoBankInfo.Controller.InitCell()
            shtKyuBankInfo.Controller.InitCell()

            shtKyoBankInfo.Controller.IsCellMoveOnTab = True
            shtKyoBankInfo.Controller.IsMoveOnTab = True
            shtKyuBankInfo.Controller.IsCellMoveOnTab = True
            shtKyuBankInfo.Controller.IsMoveOnTab = True

            '業務ロジックの取得メソッドを実行する　控除銀行情報取得、銀行情報取得
            Dim gwNkyBy As New NkyBankInyoBusinessLogicGW
            ' One gateway call returns both the bank list in use and the common bank master, and
            ' every later read goes through this object.
            m_NkyBankInyo = gwNkyBy.GetData(UserContext)

            '銀行情報
            m_NkyShiyouBankData = m_NkyBankInyo.NkyShiyouBank
            ' These two fields hold references taken from the result. The sheet-filling code reads
            ' through BankInyoResultData instead.
            m_CmmBankData = m_NkyBankInyo.CmmBank


            '行ヘッター
            CType(Me.shtKyoBankInfo, Sheet).RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            CType(Me.shtKyuBankInfo, Sheet).RowHeaders.GetColumn(0).CaptionFormat = "%1%"

            '埋め込み処理
            SetData()

        Catch ex As Exception
            ' A failure while loading is only reported; the form stays open with whatever was
            ' filled before the error.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' The progress dialog is closed and disposed on every path, including after an
            ' exception.
            pinfrm.Close()
            pinfrm.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The close is allowed only when no two deduction rows share a bank code. The first duplicate
    ''' found cancels the close and leaves both cells marked; otherwise the sheet is saved. An
    ''' exception thrown while saving is reported, and the close is not cancelled.
    ''' </summary>
    Private Sub frmNkyBankInyo_Closing( _
                ByVal sender As System.Object, _
                ByVal e As CancelEventArgs _
                    ) Handles MyBase.Closing

        '　進捗画面
        Dim pinfrm As New JalnorexProgressDialog

        Try
            '　メッセージの表示
            pinfrm.UseWaitMessage = True
            pinfrm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pinfrm.Show(Me)

            ' Moving focus to the confirm button first makes the sheet commit any cell still being
            ' edited before values are read.
            btnAffirmation.Focus()

            ' Old error marks are wiped from the whole code column so only duplicates found in
            ' this pass stay marked.
            With shtKyuBankInfo.Controller
                For row As Integer = 0 To shtKyuBankInfo.MaxRows - 1
                    .ClearCellError(New Position(0, row))
                Next
            End With

            Dim strRowNo As String
            Dim intRowNo As Integer
            For intRowNo = 0 To shtKyuBankInfo.MaxRows - 1
                With shtKyuBankInfo.Controller
                    strRowNo = NStr(.GetDBValue(New Position(0, intRowNo))).Trim
                End With
                ' CheckBankCode compares this row's code with every other row. For example, with
                ' "0005" in rows 1 and 4, the check for row 1 finds row 4 and the close stops
                ' there.
                If CheckBankCode(intRowNo, strRowNo) Then
                    shtKyuBankInfo.Focus()
                    shtKyuBankInfo.KeyAction(KeyAction.CellSelectAll)
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Err_BankDuplicate", "", "", "", "", "", "")
                    e.Cancel = True
                    Exit Sub
                End If
            Next
            '更新処理
            Call FormSave()

            ' The function keys are cleared because the form is going away and no sheet keeps
            ' focus.
            DisabledFunction()

            If e.Cancel Then
                Exit Sub
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            pinfrm.Close()
            pinfrm.Dispose()
        End Try

    End Sub

#End Region

#Region "ローカルメソッド"
    '******************************************************************************
    '機能：フォーム保存処理
    '
    '引数：なし
    '
    '戻値：なし
    '******************************************************************************
    Private Sub FormSave()

        'データの取得処理
        GetDataNkyBankInyo()

        'データの保存処理
        SetDataNkyBankInyoResultBusinessLogic()

    End Sub

    ''' <summary>
    ''' データの保存処理
    ''' </summary>
    Private Sub SetDataNkyBankInyoResultBusinessLogic()

        ' A new gateway instance sends the whole result object, including the rebuilt bank list,
        ' back for saving.
        Dim gwNkyBy As New NkyBankInyoBusinessLogicGW
        gwNkyBy.SetData(Me.UserContext, m_NkyBankInyo)

    End Sub

    'ガイドより追加
    Private Sub frmNkyBankInyo_F5KeyDown() Handles Me.F5KeyDown

        ' F5 copies the selected common-bank rows into the deduction sheet. Redraw is switched off
        ' before the enabled check, and the Finally block restores it on every exit, including the
        ' early ones.
        Try

            shtKyoBankInfo.Redraw = False
            shtKyuBankInfo.Redraw = False

            ' The handler does nothing unless InitFunctionButton_shtKyoBankInfo has enabled F5.
            ' That happens only while the common-bank sheet or the add button has focus.
            If Not uclBaseFunction.F5Enabled Then
                Exit Sub
            End If

            ' IME を確定させるための処理
            If Not Me.Validate() Then
                Exit Sub
            End If

            '　編集開始
            NkyCommon.SheetEditStrat(Nothing, shtKyoBankInfo)

            AddDataNkyBank()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtKyoBankInfo, False)
            shtKyuBankInfo.Redraw = True
            shtKyoBankInfo.Redraw = True
        End Try
    End Sub

    '行追加
    Private Sub frmNkyBankInyo_F6KeyDown() Handles Me.F6KeyDown

        ' F6 appends a deduction row through NkyCommon.AddFlexibleRow and moves the cursor to it.
        ' Only Pap05Exception is caught here, so any other exception goes on to the caller.
        Dim row As Integer
        Dim intRetRow As Integer

        Try

            If Not uclBaseFunction.F6Enabled Then
                Exit Sub
            End If

            ' IME を確定させるための処理
            If Not Me.Validate() Then
                Exit Sub
            End If

            With shtKyuBankInfo.Controller
                For row = 0 To shtKyuBankInfo.MaxRows - 1
                    .ClearCellError(New Position(0, row))
                Next
            End With

            intRetRow = NkyCommon.AddFlexibleRow(Me.btnAffirmation, shtKyuBankInfo, 1)
            ' A negative return means no row was added, and the active cell is left where it was.
            ' Otherwise the cursor goes to the code column of the returned row.
            If 0 > intRetRow Then

            Else
                shtKyuBankInfo.ActivePosition = New Position(0, intRetRow)

            End If

        Catch ex As Pap05Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    '行挿入
    Private Sub frmNkyBankInyo_F7KeyDown() Handles Me.F7KeyDown

        ' F7 inserts a deduction row and then records the code and name at the active row into
        ' preBankCode and preBankName.
        Dim row As Integer
        Dim rowRet As Integer

        Try

            If Not uclBaseFunction.F7Enabled Then
                Exit Sub
            End If

            ' IME を確定させるための処理
            If Not Me.Validate() Then
                Exit Sub
            End If

            For row = 0 To shtKyuBankInfo.MaxRows - 1
                shtKyuBankInfo.Controller.ClearCellError(New Position(0, row))
            Next

            ' The returned row index is kept in rowRet but not used further.
            rowRet = NkyCommon.InsertFlexibleRow(Me.btnAffirmation, shtKyuBankInfo, 1)

            SetPreBankData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    '行削除
    Private Sub frmNkyBankInyo_F8KeyDown() Handles Me.F8KeyDown

        ' F8 deletes every selected deduction row after a confirmation. The progress dialog is
        ' created only after a Yes answer, which is why the Finally block checks it for Nothing.
        Dim pinfrm As JalnorexProgressDialog = Nothing
        Dim row As Integer
        Dim celRow As Integer
        Dim rng As Range
        Dim rangArray() As Range
        Dim colNo As Integer

        Dim tmp As Integer
        Dim i As Integer
        Dim iSetRow As Integer
        Dim intRetRow As Integer
        Dim msgRet As DialogResult

        Try

            If Not uclBaseFunction.F8Enabled Then
                Exit Sub
            End If

            ' IME を確定させるための処理
            If Not Me.Validate() Then
                Exit Sub
            End If

            shtKyoBankInfo.Redraw = False
            shtKyuBankInfo.Redraw = False

            For row = 0 To shtKyuBankInfo.MaxRows - 1
                shtKyuBankInfo.Controller.ClearCellError(New Position(0, row))
            Next

            ' paraRowList collects each distinct selected row index once. Overlapping blocks are
            ' merged through the dicSelectRow keys.
            Dim selectedRow As Integer = 0
            Dim paraRowList As New ArrayList
            colNo = 0

            rangArray = shtKyuBankInfo.GetBlocks(BlocksType.SelectedCells)
            '削除確認ダイアログ
            msgRet = UIUtil.ShowMessage(Me.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "")
            If msgRet <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            pinfrm = New JalnorexProgressDialog
            pinfrm.UseWaitMessage = True
            pinfrm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pinfrm.Show(Me)

            ' Clearing F8Flag keeps shtKyuBankInfo_LeaveCell from recolouring on every cursor move
            ' made by the deletion loop. It is set again once all rows are gone.
            F8Flag = False

            Dim dicSelectRow As New Hashtable

            For Each rng In rangArray
                For celRow = rng.TopRow To rng.BottomRow
                    If Not dicSelectRow.ContainsKey(celRow.ToString) Then
                        dicSelectRow.Add(celRow.ToString, DBNull.Value)
                        selectedRow = NInt(celRow)
                        paraRowList.Add(selectedRow)
                    End If
                Next
            Next

            ' This is a selection sort into descending order, so selected rows 2, 5 and 3 become
            ' 5, 3 and 2. Deleting from the bottom up keeps the indices still waiting in the list
            ' pointing at the rows they were taken from.
            tmp = 0
            For i = 0 To paraRowList.Count - 2
                For iSetRow = i + 1 To paraRowList.Count - 1
                    If NInt(paraRowList.Item(i)) < NInt(paraRowList.Item(iSetRow)) Then
                        tmp = NInt(paraRowList.Item(i))
                        paraRowList.Item(i) = NInt(paraRowList.Item(iSetRow))
                        paraRowList.Item(iSetRow) = tmp
                    End If
                Next
            Next

            ' Each deletion places the active cell on the target row because DeleteRows works at
            ' the active position. Only the last return value survives the loop.
            For i = 0 To paraRowList.Count - 1
                shtKyuBankInfo.ActivePosition = New Position(0, NInt(paraRowList(i)))
                intRetRow = NkyCommon.DeleteRows(False, Me.btnAffirmation, shtKyuBankInfo, 1, 20, True)

            Next
            F8Flag = True

            ' A result of 0 resets the whole sheet with InitSheet. Any non-negative result also
            ' recolours the common sheet and moves the cursor to that row.
            If intRetRow = 0 Then
                shtKyuBankInfo.Controller.InitSheet()
            End If

            If 0 > intRetRow Then

            Else
                IsAdditionColor()

                shtKyuBankInfo.ActivePosition = New Position(0, intRetRow)
                shtKyuBankInfo.Focus()
            End If

            shtKyuBankInfo.KeyAction(KeyAction.CellSelectAll)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtKyuBankInfo.Redraw = True
            shtKyoBankInfo.Redraw = True
            If Not pinfrm Is Nothing Then
                pinfrm.Close()
                pinfrm.Dispose()
            End If
        End Try
    End Sub

#Region "控除銀行イベント"

    ''' <summary>
    ''' Entering by Shift+Tab (in the Keys enum, LButton Or Back has the value of Tab) puts the
    ''' cursor on the last visible column of the last row. Entering by Tab puts it on the first
    ''' cell. Any other way of entering keeps the current cell.
    ''' </summary>
    Private Sub shtKyuBankInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                             Handles shtKyuBankInfo.Enter
        Try
            Dim colPos As Integer

            If Me.LastKeyData = (Keys.LButton Or Keys.Back Or Keys.Shift) Then
                colPos = shtKyuBankInfo.MaxColumns - 1
                ' The loop walks left past hidden columns. It needs at least one visible column,
                ' or colPos would go below zero.
                Do While shtKyuBankInfo.Columns(colPos).Hidden
                    colPos -= 1
                Loop
                shtKyuBankInfo.ActivePosition = _
                        New Position(colPos, shtKyuBankInfo.MaxRows - 1)
            ElseIf Me.LastKeyData = Keys.Tab Then
                shtKyuBankInfo.ActivePosition = New Position(0, 0)
            End If

            ' The remembered key is cleared so a later entry by mouse is not taken for a Tab
            ' entry.
            Me.ClearLastKey()
            '　ｆ，Ｆ１ｋｅｙの状態によってファンクションボタンを初期化している
            InitFunctionButton()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The row-editing keys F6 to F8 are enabled again on every cell move, because other handlers
    ''' may have switched them off.
    ''' </summary>
    Private Sub shtKyuBankInfo_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                 Handles shtKyuBankInfo.EnteredCell
        Try
            'ファンクションボタンの設定
            InitFunctionButton()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '　表記「１４．」
    '　目的「シート離れの時にＦ１，Ｆ２，Ｆ４，Ｆ５，Ｆ６，Ｆ７，Ｆ８,Ｆ１０,Ｆ１１キーを無効にする」
    Private Sub shtKyuBankInfo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                     Handles shtKyuBankInfo.Leave

        ' Leaving the deduction sheet after an edit refreshes the common sheet's tint. Modified is
        ' then reset, so the same edits do not trigger a second refresh.
        Try

            shtKyuBankInfo.Redraw = False
            shtKyoBankInfo.Redraw = False

            If shtKyuBankInfo.Modified Then

                '　編集開始
                NkyCommon.SheetEditStrat(Nothing, shtKyoBankInfo)
                '---------２重表示チェック-----------
                'コード重複
                IsAdditionColor()

                shtKyuBankInfo.Modified = False
            End If

            'ファンクションボタンの設定
            DisabledFunction()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally

            'シート編集可能TRUE
            NkyCommon.SheetEditEnd(shtKyoBankInfo, False)
            shtKyoBankInfo.Redraw = True
            shtKyuBankInfo.Redraw = True

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Same cursor placement on entry as the deduction sheet. Afterwards only F5 is enabled, for
    ''' copying common banks.
    ''' </summary>
    Private Sub shtKyoBankInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyoBankInfo.Enter
        Try
            Dim colPos As Integer

            If Me.LastKeyData = (Keys.LButton Or Keys.Back Or Keys.Shift) Then
                colPos = shtKyoBankInfo.MaxColumns - 1
                Do While shtKyoBankInfo.Columns(colPos).Hidden
                    colPos -= 1
                Loop
                shtKyoBankInfo.ActivePosition = _
                        New Position(colPos, shtKyoBankInfo.MaxRows - 1)
            ElseIf Me.LastKeyData = Keys.Tab Then
                shtKyoBankInfo.ActivePosition = New Position(0, 0)
            End If

            Me.ClearLastKey()
            '　ｆ，Ｆ１ｋｅｙの状態によってファンクションボタンを初期化している
            InitFunctionButton_shtKyoBankInfo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F5 is enabled again on each cell move because shtKyoBankInfo_LeaveCell switches every key
    ''' off just before.
    ''' </summary>
    Private Sub shtKyoBankInfo_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyoBankInfo.EnteredCell

        Try
            'ファンクションボタンの設定
            InitFunctionButton_shtKyoBankInfo()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '　表記「１４．」
    '　目的「シート離れの時にＦ１，Ｆ２，Ｆ４，Ｆ５，Ｆ６，Ｆ７，Ｆ８,Ｆ１０,Ｆ１１キーを無効にする」
    Private Sub shtKyoBankInfo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyoBankInfo.Leave
        ' Leaving the common sheet turns off F5 to F8 so no key acts on a sheet without focus.
        Try
            'ファンクションボタンの設定
            DisabledFunction()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '　表記「１４－１．」
    Private Sub shtKyoBankInfo_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles shtKyoBankInfo.LeaveCell

        ' All keys go off when a cell is left. The EnteredCell handler that follows turns F5 back
        ' on, so F5 stays usable while the cursor is inside the sheet.
        Try
            'ファンクションボタンの設定
            DisabledFunction()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same work as F5 without checking whether F5 is enabled. Both sheets are put in edit
    ''' mode, and the Finally block takes both out of it and restores redraw.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim pinfrm As New JalnorexProgressDialog
        Try
            '　メッセージの表示
            pinfrm.UseWaitMessage = True
            pinfrm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pinfrm.Show(Me)

            shtKyoBankInfo.Redraw = False
            shtKyuBankInfo.Redraw = False
            '　編集開始
            NkyCommon.SheetEditStrat(Nothing, shtKyoBankInfo)
            NkyCommon.SheetEditStrat(Nothing, shtKyuBankInfo)

            AddDataNkyBank()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtKyoBankInfo, False)
            NkyCommon.SheetEditEnd(shtKyuBankInfo, False)
            shtKyoBankInfo.Redraw = True
            shtKyuBankInfo.Redraw = True
            pinfrm.Close()
            pinfrm.Dispose()
        End Try
    End Sub
    '　表記「追加ボタン」
    Private Sub btnAdd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
                                    Handles btnAdd.GotFocus
        ' All keys are cleared first, and then only F5 is enabled, matching the common sheet.
        Try
            DisabledFunction()
            InitFunctionButton_shtKyoBankInfo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '　表記「１５－５．」
    '　目的「フォーカスは追加ボタンから外れる時にＦ５，Ｆ１０キーを無効にする」
    '　備考　供通銀行情報に無効によって　
    Private Sub btnAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
                                         Handles btnAdd.LostFocus
        ' Only F5 is turned off, so the add button's shortcut does not act once focus moves
        ' elsewhere.
        Try
            DisabledFunction_shtKouYakushokuInfo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region


#Region "プロパティ"


    ''' <summary>
    ''' Wraps m_NkyBankInyo. The data-filling and saving methods read the result through this
    ''' property.
    ''' </summary>
    Private Property BankInyoResultData() As Nky.Data.NkyBankInyoResultData
        Get
            Return m_NkyBankInyo
        End Get
        Set(ByVal Value As Nky.Data.NkyBankInyoResultData)
            m_NkyBankInyo = Value
        End Set
    End Property

    ''' <summary>
    ''' 銀行情報
    ''' </summary>
    Private ReadOnly Property CmmBank() As CmmBankData.M_CmmBankRow()

        Get
            ' Each access runs a new Select on the common bank table, returning its rows ordered
            ' by BankKyodoCode. The result is an array of typed rows.
            Return DirectCast(DirectCast(BankInyoResultData.CmmBank.M_CmmBank, DataTable).Select(String.Empty, "BankKyodoCode"), Data.CmmBankData.M_CmmBankRow())

        End Get
    End Property

    ''' <summary>
    ''' 割当色
    ''' </summary>
    Private ReadOnly Property assignColor() As Color
        Get
            ' Highlight colour for common-bank rows whose code also appears in the deduction
            ' sheet. AddColor and IsAdditionColor use it.
            Return Color.FromArgb(&HCC, &HFF, &HFF)
        End Get
    End Property

#End Region

#Region "変数"
    ''' <summary>
    ''' Set at load from the gateway result. None of the code shown here reads it again.
    ''' </summary>
    Private m_CmmBankData As CmmBankData
    ''' <summary>
    ''' Set at load from the gateway result. None of the code shown here reads it again.
    ''' </summary>
    Private m_NkyShiyouBankData As NkyShiyouBankData

    ''' <summary>
    ''' Holds the result object returned by the gateway. The sheets are filled from it, and it is
    ''' rebuilt and sent back when the form closes.
    ''' </summary>
    Private m_NkyBankInyo As NkyBankInyoResultData

    'Ｆ８キー処理変数
    Private preBankCode As String
    ''' <summary>
    ''' SetPreBankData fills preBankName and preBankCode above from the active deduction row after
    ''' an F7 insert.
    ''' </summary>
    Private preBankName As String
    ''' <summary>
    ''' While False, the deduction sheet's LeaveCell handler skips recolouring. It starts True and
    ''' is False only inside the F8 deletion loop.
    ''' </summary>
    Private F8Flag As Boolean = True
#End Region

#Region "ファンクションキー設定"

    ''' <summary>
    ''' 共通銀行情報用のファンクションボタン設定
    ''' </summary>
    Private Sub InitFunctionButton_shtKyoBankInfo()

        ' Only F5 is turned on; the text and state of other keys are left as they are.
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
                .F5KeyText = "ガイドより追加"
                .F5Enabled = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' 控除銀行情報用のファンクションボタン設定
    ''' </summary>
    Private Sub InitFunctionButton()

        ' Turns on the three row-editing keys for the deduction sheet. F5 is left as it is.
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
    ''' Ｆ５～Ｆ８キーを無効にする
    ''' </summary>
    Private Sub DisabledFunction()

        ' Every key from F5 to F8 loses both its caption and its enabled state. Each handler
        ' checks that state before doing anything.
        If Not IsNothing(uclBaseFunction) Then
            With uclBaseFunction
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

    ''' <summary>
    ''' Ｆ５キーを無効にする
    ''' </summary>
    Private Sub DisabledFunction_shtKouYakushokuInfo()

        ' Only F5 is cleared, so keys enabled by the deduction sheet are left alone.
        If Not IsNothing(uclBaseFunction) Then
            uclBaseFunction.F5KeyText = String.Empty
            uclBaseFunction.F5Enabled = False
        End If

    End Sub

#End Region

#Region "データ設定"

    ''' <summary>
    ''' 埋め込み処理
    ''' </summary>
    Private Sub SetData()

        ' The deduction sheet must be filled first, because SetDataKyoBankInfo tints common rows
        ' by comparing them with its codes.
        SetDataKyuBankInfo()
        SetDataKyoBankInfo()

    End Sub

    ''' <summary>
    ''' 控除銀行情報の埋め込み
    ''' </summary>
    Private Sub SetDataKyuBankInfo()

        ' Fills the deduction sheet from the bank list in use, sorted by numeric code. Only the
        ' code and name columns are cleared, so other cell settings remain.
        NkyCommon.SheetEditStrat(btnAffirmation, shtKyuBankInfo)

        Dim strTmpCode As String
        Dim rowData As DataRow
        Dim strTmpName As String
        Dim dtBank As DataTable
        Dim row As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim intSetRow As Integer

        shtKyuBankInfo.Clear(New Range(0, 0, 1, shtKyuBankInfo.MaxRows - 1), DataTransferMode.DataOnly)

        '　行数が足りない場合は行を増やす
        If shtKyuBankInfo.MaxRows < BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.Count Then
            ' Rows from 20 upward are formatted by autofill copy from the sheet's first columns,
            ' and each gets row 0's height. The sheet's design is assumed to have 20 prepared
            ' rows.
            shtKyuBankInfo.MaxRows = BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.Count
            btnAffirmation.Focus()
            For row = 20 To shtKyuBankInfo.MaxRows - 1
                shtKyuBankInfo.Copy(New Range(0, 0, 1, shtKyuBankInfo.MaxRows - 1), New Position(0, row), DataTransferMode.Autofill)
                shtKyuBankInfo.Rows(row).Height = shtKyuBankInfo.Rows(0).Height
            Next
            shtKyuBankInfo.Controller.InitCell()
        End If

        '　格納データテーブルの宣言
        dtBank = New DataTable
        ' dtBank is a scratch table used only for sorting, so sorting never touches the typed data
        ' table itself.
        dtBank.Clear()
        dtBank.Columns.Add("BankCode")
        dtBank.Columns.Add("BankName")

        For i = 0 To BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.Count - 1
            rowData = dtBank.NewRow
            ' Codes are right-trimmed and zero-padded to four characters, so "123" becomes
            ' "0123".
            rowData("BankCode") = NStr(BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank(i).NBankCode).TrimEnd.PadLeft(4, "0"c)
            rowData("BankName") = BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank(i).NBankName
            dtBank.Rows.Add(rowData)
        Next

        '　銀行コード順に並べ替え
        For j = 0 To dtBank.Rows.Count - 2
            For k = j + 1 To dtBank.Rows.Count - 1
                ' The sort compares codes as integers, so "0123" ranks as 123 and "0045" as
                ' 45. Equal codes are never swapped.
                If NInt(dtBank.Rows(j)("BankCode")) > NInt(dtBank.Rows(k)("BankCode")) Then
                    strTmpCode = NStr(dtBank.Rows(j)("BankCode"))
                    strTmpName = NStr(dtBank.Rows(j)("BankName"))
                    dtBank.Rows(j)("BankCode") = NStr(dtBank.Rows(k)("BankCode"))
                    dtBank.Rows(j)("BankName") = NStr(dtBank.Rows(k)("BankName"))
                    dtBank.Rows(k)("BankCode") = strTmpCode
                    dtBank.Rows(k)("BankName") = strTmpName
                End If
            Next
        Next

        '　シートへの設定
        If 0 < dtBank.Rows.Count Then
            For intSetRow = 0 To dtBank.Rows.Count - 1
                shtKyuBankInfo.Controller.SetDBValue(New Position(0, intSetRow), dtBank.Rows(intSetRow)("BankCode"))
                shtKyuBankInfo.Controller.SetDBValue(New Position(1, intSetRow), dtBank.Rows(intSetRow)("BankName"))
            Next
        End If

        NkyCommon.SheetEditEnd(shtKyuBankInfo, False)

    End Sub

    ''' <summary>
    ''' 共通銀行情報の埋め込み
    ''' </summary>
    Private Sub SetDataKyoBankInfo()

        ' The common sheet is filled from the sorted CmmBank array. With no rows it is left
        ' exactly as it was, even without clearing.
        Dim intCount As Integer = CmmBank.Length

        If 0 >= intCount Then
            Exit Sub
        End If

        shtKyoBankInfo.Redraw = False
        NkyCommon.SheetEditStrat(Nothing, shtKyoBankInfo)

        Dim row As Integer

        shtKyoBankInfo.Clear(New Range(0, 0, 1, shtKyoBankInfo.MaxRows - 1), DataTransferMode.DataOnly)
        ' The sheet is reset to 20 rows before growing, so it never keeps extra rows from an
        ' earlier, longer fill.
        shtKyoBankInfo.MaxRows = 20

        '　行数が足りない場合は行を増やす
        If shtKyoBankInfo.MaxRows < intCount Then
            shtKyoBankInfo.MaxRows = intCount
            ' All rows get row 0's height, so added rows match the designed ones.
            shtKyoBankInfo.Rows.SetAllRowsHeight(shtKyoBankInfo.Rows(0).Height)
            shtKyoBankInfo.Controller.InitCell()
        End If

        If 0 < intCount Then
            For row = 0 To intCount - 1
                shtKyoBankInfo.Controller.SetDBValue(New Position(0, row), CmmBank(row).BankKyodoCode)
                shtKyoBankInfo.Controller.SetDBValue(New Position(1, row), CmmBank(row).BankName)
            Next
        End If

        '　２色表示
        IsAdditionColor(True)

        NkyCommon.SheetEditEnd(shtKyoBankInfo, False)
        shtKyoBankInfo.Redraw = True

    End Sub

    ''' <summary>
    ''' データの取得処理
    ''' </summary>
    Private Sub GetDataNkyBankInyo()

        ' Rebuilds the bank table in use from the deduction sheet. Each non-blank row becomes a
        ' new typed row with a running ShiyouBankID, then the rows are sorted by code and the IDs
        ' are reassigned in that order.
        shtKyuBankInfo.KeyAction(KeyAction.CellSelectAll)

        ' The table is emptied first, so rows deleted on the sheet disappear from the saved data.
        BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.Clear()

        Dim dsSort As DataSet
        Dim intBankID As Integer = 1
        Dim bankRow As NkyShiyouBankData.M_NkyShiyouBankRow
        Dim newRow As NkyShiyouBankData.M_NkyShiyouBankRow
        Dim intNo As Integer
        Dim pkColumns() As DataColumn
        Dim row As Integer

        '　シートの内容をデータテーブルに設定
        For row = 0 To shtKyuBankInfo.MaxRows - 1
            ' A row counts only if its code column is not blank. A row holding just a name is
            ' dropped.
            If Not IsBlankRow(row) Then
                newRow = BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.NewM_NkyShiyouBankRow()
                With newRow
                    .JimushoID = CType(UserContext, UserContextData).JimushoID
                    .NaibuID = CType(UserContext, UserContextData).Komonsaki.NaibuID
                    .ShiyouBankID = intBankID
                    .LastUpdateUserID = CType(UserContext, UserContextData).User.UserID
                    .StartYmd = "00000000"
                    .EndYmd = "99999999"
                    .NBankCode = NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(0, row))).Trim
                    ' An empty name is stored as DBNull rather than as an empty string.
                    If String.Empty.Equals(NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(1, row))).Trim) Then
                        .NBankName = DBNull.Value
                    Else
                        .NBankName = NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(1, row))).Trim
                    End If
                End With
                BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.AddM_NkyShiyouBankRow(newRow)
                intBankID += 1
            End If
        Next
        newRow = Nothing

        '　銀行コード順に並べ替え
        dsSort = New DataSet
        ' Sorting goes through a copy: the rows are merged into a new DataSet, the original table
        ' is emptied, and the rows are merged back in the order of the "BankCode" sort.
        dsSort.Merge(BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank)
        BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.Clear()
        BankInyoResultData.NkyShiyouBank.Merge(dsSort.Tables(0).Select(String.Empty, "BankCode"))

        '　使用銀行IDの振り直し
        pkColumns = BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.PrimaryKey
        ' The key is removed while renumbering, because a new ID can briefly match one still held
        ' by a later row. For example, with IDs 3, 1, 2 after sorting, setting the first row to 1
        ' would clash with the row still holding 1. The key is restored afterwards.
        BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.PrimaryKey = Nothing
        intNo = 1
        For Each bankRow In BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank
            bankRow.ShiyouBankID = intNo
            intNo += 1
        Next
        BankInyoResultData.NkyShiyouBank.M_NkyShiyouBank.PrimaryKey = pkColumns

    End Sub

#End Region

#Region "ガイド機能 シートユーティル設定"

    ''' <summary>
    ''' Returns the first row whose code and name are both blank, or -1 if none is. Unlike most
    ''' loops here, it uses Rows.Count instead of MaxRows.
    ''' </summary>
    Private Function GetBlankBankRow(ByVal sht As JalnorexSheetEx) As Integer

        Dim row As Integer

        For row = 0 To sht.Rows.Count - 1
            If String.Empty.Equals(NStr(sht.Controller.GetDBValue(New Position(0, row))).Trim) Then
                If String.Empty.Equals(NStr(sht.Controller.GetDBValue(New Position(1, row))).Trim) Then
                    Return row
                End If
            End If
        Next
        Return -1

    End Function


    ''' <summary>
    ''' 空白行チェック
    ''' </summary>
    ''' <param name="row">行番号</param>
    ''' <returns>True:空白行・False:空白では無い行</returns>
    Private Function IsBlankRow(ByVal row As Integer) As Boolean

        ' Only the code column decides blankness; the name column is ignored.
        Dim intCodeLen As Integer = 0

        intCodeLen = NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(0, row))).Trim.Length

        If 0 < intCodeLen Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' コードの重複チェック
    ''' </summary>
    ''' <param name="row">シート行数</param>
    ''' <param name="code">銀行コード</param>
    Private Function CheckBankCode(ByVal row As Integer, ByVal code As String) As Boolean

        ' Returns True when the given code, trimmed, also appears in any other row of the
        ' deduction sheet. An empty code returns False at once. Every match marks both cells as
        ' errors and puts the cursor on the row being checked, and the loop keeps going to mark
        ' further matches.
        Dim intLpRow As Integer
        Dim blnRet As Boolean = False

        ' The row's own error mark is removed first, so a row that is no longer duplicated loses
        ' an old mark.
        shtKyuBankInfo.Controller.ClearCellError(New Position(0, row))

        If String.Empty.Equals(Trim(code)) Then

            Return False

        End If

        '// コードの重複チェック
        For intLpRow = 0 To shtKyuBankInfo.MaxRows - 1
            If Not intLpRow.Equals(row) Then
                If Trim(code).Equals(NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(0, intLpRow))).Trim) Then
                    blnRet = True

                    shtKyuBankInfo.ActivePosition = New Position(0, row)
                    shtKyuBankInfo.Focus()

                    shtKyuBankInfo.Controller.SetCellError(New Position(0, row))
                    shtKyuBankInfo.Controller.SetCellError(New Position(0, intLpRow))

                    shtKyuBankInfo.KeyAction(KeyAction.CellSelectAll)
                End If
            End If
        Next


        If blnRet Then
            Return True
        End If

        Return False

    End Function


    ''' <summary>
    ''' Recolours the common sheet to show which of its codes the deduction sheet uses. With fLoad
    ''' True the clearing pass is skipped, since the common sheet has just been filled and holds no
    ''' tint yet.
    ''' </summary>
    Private Sub IsAdditionColor(Optional ByVal fLoad As Boolean = False)

        Dim intLpRow As Integer
        Dim intLpRowComp As Integer
        Dim strKyoCompName As String
        Dim strKyuCompName As String


        '共通銀行情報の色をクリアする
        If Not fLoad Then
            For intLpRow = 0 To shtKyoBankInfo.MaxRows - 1
                shtKyoBankInfo.Controller.SetCellBackColor(New Position(0, intLpRow), Color.Empty)
                shtKyoBankInfo.Controller.SetCellBackColor(New Position(1, intLpRow), Color.Empty)
            Next
        End If

        '控除銀行情報の行数分、ループ。
        For intLpRow = 0 To shtKyuBankInfo.MaxRows - 1
            '控除銀行情報からコード名取得
            strKyuCompName = NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(0, intLpRow))).Trim

            If Not String.Empty.Equals(strKyuCompName) Then
                '共通銀行情報の行数分、ループ
                For intLpRowComp = 0 To shtKyoBankInfo.MaxRows - 1
                    '共通銀行情報からコード名取得
                    strKyoCompName = NStr(shtKyoBankInfo.Controller.GetDBValue(New Position(0, intLpRowComp))).Trim
                    '控除を共通銀行情報であるかチェック
                    If Not String.Empty.Equals(strKyoCompName) Then
                        '控除銀行情報と共通銀行情報が等しれば、処理継続。
                        If strKyuCompName.Equals(strKyoCompName) Then
                            '２色表示をする
                            shtKyoBankInfo.Controller.SetCellBackColor(New Position(0, intLpRowComp), assignColor)
                            shtKyoBankInfo.Controller.SetCellBackColor(New Position(1, intLpRowComp), assignColor)

                            Exit For
                        End If
                    End If
                Next
            End If

        Next

    End Sub
#End Region

#Region "ガイドφ機能 作成項目データ設定"

    ''' <summary>
    ''' ガイド選択時の情報設定と、行追加
    ''' </summary>
    Private Sub AddDataNkyBank()

        ' Collects the non-blank selected rows of the common sheet into dsBankCode, skipping codes
        ' already collected or already on the deduction sheet. It tints each collected row, pads
        ' short codes, sorts them and writes each into a blank or new deduction row.
        Dim row As Integer
        Dim rowData As DataRow
        Dim dsBankCode As DataSet
        Dim i As Integer
        Dim strCode As String
        Dim strName As String
        Dim rangArray() As Range
        Dim rng As Range
        Dim maxcount As Integer = 20
        Dim ds As DataSet

        '　選択ブロックの取得
        rangArray = shtKyoBankInfo.GetBlocks(BlocksType.SelectedCells)

        '　格納データセットの宣言
        dsBankCode = New DataSet
        dsBankCode.Tables.Add()
        dsBankCode.Tables(0).Columns.Add("BankKyodoCode")
        dsBankCode.Tables(0).Columns.Add("BankName")

        ' Focus moves away from both sheets first, so any pending cell edit is committed before
        ' values are read.
        btnAffirmation.Focus()

        '■選択行の判定
        '　選択行の判定
        For Each rng In rangArray
            For row = rng.TopRow To rng.BottomRow
                '　空白行でない場合
                If Not String.Empty.Equals(NStr(shtKyoBankInfo.Controller.GetDBValue(New Position(0, row))).TrimEnd) Then
                    Dim strBankCode As String = NStr(shtKyoBankInfo.Controller.GetDBValue(New Position(0, row))).Trim

                    '　既にシートに存在する銀行コードの場合は無視する。
                    If IsAddCode(dsBankCode, strBankCode) Then
                        '　２色表示
                        AddColor(row)

                        '　データセットに追加
                        rowData = dsBankCode.Tables(0).NewRow
                        strCode = NStr(shtKyoBankInfo.Controller.GetDBValue(New Position(0, row))).Trim

                        ' Codes shorter than four characters are zero-padded to four, so "12"
                        ' becomes "0012". Longer codes are kept unchanged.
                        If Not String.Empty.Equals(strCode) AndAlso strCode.Length < 4 Then
                            strCode = Microsoft.VisualBasic.Right("000" & strCode, 4)
                        End If

                        rowData("BankKyodoCode") = strCode

                        rowData("BankName") = NStr(shtKyoBankInfo.Controller.GetDBValue(New Position(1, row))).Trim

                        dsBankCode.Tables(0).Rows.Add(rowData)

                    End If
                End If
            Next
        Next

        If 0 < dsBankCode.Tables(0).Rows.Count Then

            '　格納データセットの整理とソート
            ds = New DataSet
            ' The same merge round trip as in GetDataNkyBankInyo sorts the collected rows. Because
            ' the codes are padded, the text order matches numeric order, so "0009" comes before
            ' "0010".
            ds.Merge(dsBankCode.Tables(0))
            dsBankCode.Clear()

            '　控除銀行コードの文字数が１桁と判断してソートの際に[1][2]...[9][10][11]とやる。
            dsBankCode.Merge(ds.Tables(0).Select(String.Empty, "BankKyodoCode"))

            ''　控除銀行情報設定
            For i = 0 To dsBankCode.Tables(0).Rows.Count - 1
                strCode = NStr(dsBankCode.Tables(0).Rows(i)(0))
                strName = NStr(dsBankCode.Tables(0).Rows(i)(1))
                AssignBank(strCode, strName)
            Next

            '　行高さ設定
            shtKyuBankInfo.Rows.SetAllRowsHeight(shtKyuBankInfo.Rows(0).Height)

            '　　コード０など余分な行がある場合は消す。
            If maxcount < shtKyuBankInfo.MaxRows Then
                shtKyuBankInfo.Controller.InitCell()
            End If

            '　キー制御
            shtKyuBankInfo.KeyAction(KeyAction.CellSelectAll)

        End If

    End Sub

    ''' <summary>
    ''' マスタに追加すべきコードであるか判定する
    ''' </summary>
    ''' <param name="ds">格納先DataSet</param>
    ''' <param name="code">比較用コード</param>
    ''' <returns>True:追加する・False:追加しない</returns>
    Private Function IsAddCode(ByVal ds As DataSet, ByVal code As String) As Boolean

        ' Returns False when the trimmed code is already in the collected DataSet or in the
        ' deduction sheet's code column, and True otherwise. An empty code skips both checks and
        ' so returns True.
        Dim row As Integer
        Dim ctlRow As Integer

        '　DataSet内の重複チェック  
        For row = 0 To ds.Tables(0).Rows.Count - 1
            If Not String.Empty.Equals(code.Trim) AndAlso code.Trim.Equals(NStr(ds.Tables(0).Rows(row)("BankKyodoCode")).Trim) Then
                Return False
            End If
        Next

        '　シート（控除）内の重複チェック
        For ctlRow = 0 To shtKyuBankInfo.MaxRows - 1
            If Not String.Empty.Equals(Trim(code)) Then
                If Trim(code).Equals(NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(0, ctlRow))).Trim) Then
                    Return False
                End If
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' 控除項目に共通項目をセットする
    ''' </summary>
    ''' <param name="code">コード</param>
    ''' <param name="name">名称</param>
    Private Sub AssignBank(ByVal code As String, ByVal name As String)

        ' The value goes into the first fully blank deduction row. When there is none, a line is
        ' added and formatted by autofill copy, and the values go into the new last row.
        Dim row As Integer = GetBlankBankRow(shtKyuBankInfo)

        If -1 = row Then
            shtKyuBankInfo.Controller.AddLine()
            Dim addRow As Integer = shtKyuBankInfo.MaxRows
            shtKyuBankInfo.Copy(New Range(0, 1, 0, 0), New Position(0, addRow - 1), DataTransferMode.Autofill)

            shtKyuBankInfo.Controller.SetDBValue(New Position(0, addRow - 1), code)
            shtKyuBankInfo.Controller.SetDBValue(New Position(1, addRow - 1), name)
        Else
            shtKyuBankInfo.Controller.SetDBValue(New Position(0, row), code)
            shtKyuBankInfo.Controller.SetDBValue(New Position(1, row), name)

        End If

    End Sub

    ''' <summary>
    ''' Tints the code and name cells of one common-sheet row with assignColor.
    ''' </summary>
    Private Sub AddColor(ByVal row As Integer)

        shtKyoBankInfo.Controller.SetCellBackColor(New Position(0, row), assignColor)
        shtKyoBankInfo.Controller.SetCellBackColor(New Position(1, row), assignColor)

    End Sub

    ''' <summary>
    ''' Removes the tint from the first common-sheet row whose trimmed code equals code. Other rows
    ''' with the same code keep their colour.
    ''' </summary>
    Private Sub DeleteColor(ByVal code As String)
        Dim row As Integer
        For row = 0 To shtKyoBankInfo.MaxRows - 1
            If code.Equals(NStr(shtKyoBankInfo.Controller.GetDBValue(New Position(0, row))).Trim) Then
                shtKyoBankInfo.Controller.SetCellBackColor(New Position(0, row), Color.Empty)
                shtKyoBankInfo.Controller.SetCellBackColor(New Position(1, row), Color.Empty)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Ｆ８キーの時にF9キー追加用に前銀行コード、前銀行名を取得する
    ''' </summary>
    Private Sub SetPreBankData()

        ' 前の銀行コードを取得
        preBankCode = NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(0, shtKyuBankInfo.ActivePosition.Row))).Trim
        ' 前の銀行名を取得
        preBankName = NStr(shtKyuBankInfo.Controller.GetDBValue(New Position(1, shtKyuBankInfo.ActivePosition.Row))).Trim

    End Sub
#End Region

#Region "控除銀行NO追加処理"
    '　表記「１９．」
    '　目的「セル内容を変更し、次のセルにフォーカスが当たった時のイベント」
    '　備考　キーは（Ｆ１，Ｆ２，Ｆ３，Ｆ４，Ｆ５，Ｆ６，Ｆ７，Ｆ８）処理「Ｆ８キー処理」
    Private Sub shtKyuBankInfo_LeaveCell(ByVal sender As Object, _
                                        ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs _
                                            ) Handles shtKyuBankInfo.LeaveCell

        ' When a code cell of the deduction sheet was changed, the common sheet's tint is
        ' recomputed. Modified is then reset so shtKyuBankInfo_Leave does not repeat the work.
        If Me.F8Flag Then

            Dim colPos As Integer = shtKyuBankInfo.ActivePosition.Column
            Dim rowPos As Integer = shtKyuBankInfo.ActivePosition.Row

            '　セルの変更処理の判定
            Select Case colPos

                Case 0
                    If shtKyuBankInfo.Modified Then
                        shtKyoBankInfo.Redraw = False
                        IsAdditionColor()
                        shtKyoBankInfo.Redraw = True
                        shtKyuBankInfo.Modified = False
                    End If

            End Select
        End If

    End Sub
#End Region


End Class
