' Maintains a sheet of bank and branch rows: it loads them through
' NkyBankInfoEntryBusinessLogicGW, lets the user edit, add, insert, delete, renumber and print
' them, and saves them back. Load and F5 fetch the result data, point the two master fields at its
' tables and call SetData to fill the sheet and the bank code dropdown. Before any save, print or
' renumber, GetDataBankShiten rebuilds the branch table from the sheet, so the sheet is always the
' source of truth. The bank code being edited is kept in m_bankCode, which DropdownBankInfo uses
' to find the bank name. An exclusion is registered on load and released only when the form
' actually closes or while the F5 dialog is open.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.FormController
Imports Jalnorex.Ixvorio.Framework.UI.FunctionKey.Manipulation
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShiyouBankData
Imports Jalnorex.Ixvorio.Nky.Data.NkyBankShitenData
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' The sheet's columns are used by index throughout: 0 bank code, 1 bank name, 2 bank name reading,
''' 3 branch code, 4 branch name, 5 branch name reading.
''' </summary>
Public Class frmNkyBankInfoEntry

    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

#Region " 変数定義 "

    '支部銀行マスタData
    Private m_NkyShiyouBankData As NkyShiyouBankData

    '銀行支店マスタData
    Private m_NkyBankShitenData As NkyBankShitenData

    '銀行情報登録・訂正Result用のデータ
    Private m_NkyBankInfoEntryResultData As NkyBankInfoEntryResultData

    '銀行コードコンボボックス
    Private m_BankCodeComboBoxEditor As New GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor

    '頭に0を付けた銀行コード
    Private m_bankCode As String = String.Empty

    'ふりがな取得用IMEハンドラ
    Friend WithEvents Furigana As New GrapeCity.Win.ElTabelle.ImeHandler

    ''' <summary>
    ''' Accumulates IME reading text from Furigana_ResultString while the user types in a name cell;
    ''' shtBankInfo_LeaveCell copies it to the reading column and resets it to empty whenever a cell
    ''' is left.
    ''' </summary>
    Private furiganaStr As String = String.Empty

#End Region

#Region " 初期処理 "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyBankInfoEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The progress dialog is shown before the Try so the Finally block can always close and
        ' dispose it, even when loading fails.
        Dim pd As New JalnorexProgressDialog
        pd.UseWaitMessage = True
        pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        pd.Show(Me)

        Try

            ' The form-level IME handler is bound to the sheet's IME, so its ResultString events
            ' feed furiganaStr.
            Me.Furigana = shtBankInfo.Ime
            '排他チェックを行なう
            ExclusionRegist()

            '起動時に当該シートを初期化
            shtBankInfo.Controller.InitSheet()

            ' Tab moves between cells inside the sheet rather than leaving it.
            shtBankInfo.Controller.IsCellMoveOnTab = True

            shtBankInfo.Controller.IsMoveOnTab = True

            ' 銀行情報登録・訂正
            Dim o As New NkyBankInfoEntryBusinessLogicGW

            '値の取得
            m_NkyBankInfoEntryResultData = o.GetData(UserContext)

            ' Both master fields point at tables inside the result object, so GetDataBankShiten's
            ' later changes to that object's branch table are seen by BankInfo too.
            m_NkyShiyouBankData = m_NkyBankInfoEntryResultData.NkyShiyouBank
            m_NkyBankShitenData = m_NkyBankInfoEntryResultData.NkyBankShiten

            ' SetData must run after both master fields are assigned, because it reads both
            ' tables.
            SetData()

            ' Seeds m_bankCode from the first row so DropdownBankInfo has a code before any cell
            ' has been entered.
            m_bankCode = NullReplace.NStr(shtBankInfo(0, 0).Text).Trim

            ' With no stored rows the sheet keeps its default position; otherwise focus starts in
            ' column 1 (bank name) of row 0.
            If BankInfo.Length = 0 Then
                '処理なし
            Else
                shtBankInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, 0)
            End If

        Catch ex As Exception
            ' Errors are shown rather than rethrown, so the form still opens even if loading or
            ' the exclusion step fails.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '進捗表示ダイアログを閉じる
            pd.Close()
            pd.Dispose()
        End Try
    End Sub

#End Region

#Region " ファンクションキー押下 "

    ''' <summary>
    ''' フォームクロージング
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyBankInfoEntry_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' The dialog is created outside the Try so the Finally can dispose it on every path,
        ' including a cancelled close.
        Dim pd As New JalnorexProgressDialog
        pd.UseWaitMessage = True
        pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        pd.Show(Me)

        ' Moving focus to the button first takes it off the sheet, which fires shtBankInfo_Leave
        ' to pad the codes and finish editing before validation reads the cells.
        Try

            'フォーカスを設定する
            Me.btnAffirmation.Focus()

            '銀行情報登録・訂正シートのバリデートチェック
            If Not ValidatedShtBankInfo() Then
                ' A duplicate bank and branch pair keeps the form open; the validation routine has
                ' already marked the cells and shown a message.
                e.Cancel = True
                Return
            End If

            ' データを更新する
            FormSave()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            ' A failed save also keeps the form open, so edits are not lost.
            e.Cancel = True
        Finally
            ' A close cancelled by validation keeps the exclusion held while the form stays open.
            ' A failed save also sets Cancel, so the form stays open with the exclusion held.
            If Not e.Cancel Then
                ' The exclusion is released only when the close goes ahead.
                ExclusionRelease()
            End If
            '進捗表示ダイアログを閉じる
            pd.Close()
            pd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' シートエンター処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtBankInfo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtBankInfo.Enter
        ' Positions the cursor according to how focus arrived, then enables the row buttons that
        ' apply only while the sheet has focus.
        Try

            'BackSpaceキーで遷移してきた場合
            If Me.LastKeyData = (Keys.LButton Or Keys.Back Or Keys.Shift) Then

                ' Starts at the rightmost column and steps left past hidden columns to find the
                ' last visible one.
                Dim i As Integer = shtBankInfo.MaxColumns - 1

                '行の最後から非表示ではない列を特定する
                While shtBankInfo.Columns(i).Hidden
                    i -= 1
                End While

                '非表示じゃない最終列（セル）を取得する
                shtBankInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(i, shtBankInfo.MaxRows - 1)

            ElseIf Me.LastKeyData = Keys.Tab Then
                ' A forward Tab enters at the first cell of the first row.
                shtBankInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If

            ' The key is cleared so a later Enter from a mouse click does not reuse the old Tab.
            Me.ClearLastKey()

            ' Enables F6 to F8 for row editing; shtBankInfo_Leave disables them again.
            InitFunctionButton()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' シートをリーブした時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtBankInfo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtBankInfo.Leave

        ' Mirrors the padding in shtBankInfo_LeaveCell, because leaving the whole sheet does not
        ' always raise LeaveCell for the active cell.
        Try
            Dim cul As Integer = shtBankInfo.ActivePosition.Column
            Dim row As Integer = shtBankInfo.ActivePosition.Row

            ' Bank codes are left-padded to 4 digits, for example "12" becomes "0012"; empty cells
            ' are left empty so blank rows stay blank.
            If cul = 0 And (Not ("".Equals(shtBankInfo(cul, row).Text))) Then

                '銀行コードの0埋め（空じゃないとき）
                shtBankInfo(cul, row).Text = shtBankInfo(cul, row).Text.TrimEnd.PadLeft(4, "0"c)

            ElseIf cul = 3 And (Not ("".Equals(shtBankInfo(cul, row).Text))) Then

                '支店コードの0埋め（空じゃないとき）
                shtBankInfo(cul, row).Text = shtBankInfo(cul, row).Text.TrimEnd.PadLeft(3, "0"c)

            End If

            ' Commits any in-progress edit so the padded text and typed values reach the cell
            ' before other handlers read them.
            shtBankInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.FinishEdit)

            'ファンクションボタン
            DisabledFunction()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F5キー押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBankInfoEntry_F5KeyDown() Handles Me.F5KeyDown
        ' Saves, opens the bank reading dialog, then reloads the sheet from the database so
        ' changes made in that dialog are shown.
        Try
            '保存（登録・訂正処理）
            'フォーカスを設定する
            Me.btnAffirmation.Focus()

            '銀行情報登録・訂正シートのバリデートチェック
            If Not ValidatedShtBankInfo() Then
                ' Nothing is saved when validation fails.
                Return
            End If

            ' データを更新する
            FormSave()

            '排他解除
            ExclusionRelease()

            ' The exclusion is released while the other dialog runs and is always re-registered in
            ' the Finally block, even if the dialog throws.
            Try
                '銀行名称読込処理を呼ぶ
                FormController.Instance.ShowDialog(New frmNkyBankInyo, Me, Nothing)
            Finally
                '排他チェックを行なう
                ExclusionRegist()
            End Try

            ' 銀行情報登録・訂正
            Dim o As New NkyBankInfoEntryBusinessLogicGW

            '値の取得
            m_NkyBankInfoEntryResultData = o.GetData(UserContext)

            ' Re-points both master fields at the freshly loaded result before SetData rebuilds
            ' the sheet and dropdown.
            m_NkyShiyouBankData = m_NkyBankInfoEntryResultData.NkyShiyouBank
            m_NkyBankShitenData = m_NkyBankInfoEntryResultData.NkyBankShiten

            ' SetData also clears the dropdown items; clearing here as well leaves no stale bank
            ' entries if SetData fails part way.
            m_BankCodeComboBoxEditor.Items.Clear()

            SetData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F6キー押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBankInfoEntry_F6KeyDown() Handles Me.F6KeyDown
        ' Clears the duplicate markers in columns 0 and 3 first, since adding a row shifts
        ' positions and stale markers would sit on the wrong rows.
        Try
            Dim startAddRow As Integer

            For i As Integer = 0 To shtBankInfo.MaxRows - 1
                shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(3, i))
            Next

            '行追加処理
            startAddRow = NkyCommon.AddFlexibleRow(btnAffirmation, shtBankInfo, 1)

            ' AddFlexibleRow returns -1 when no row was added, and then focus stays where it was.
            If -1 < startAddRow Then
                '追加された行の先頭のセルにフォーカスする
                shtBankInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, startAddRow)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F7キー押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBankInfoEntry_F7KeyDown() Handles Me.F7KeyDown
        ' Same marker clearing as F6, then inserts one row; the returned index is not used.
        Dim iner As Integer
        Try

            For i As Integer = 0 To shtBankInfo.MaxRows - 1
                shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(3, i))
            Next
            iner = NkyCommon.InsertFlexibleRow(btnAffirmation, shtBankInfo, 1)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F8キー押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBankInfoEntry_F8KeyDown() Handles Me.F8KeyDown
        ' Deletes every row touched by the current selection, after the user confirms.
        Const BlocksType As GrapeCity.Win.ElTabelle.BlocksType = GrapeCity.Win.ElTabelle.BlocksType.Selection
        Dim rowIdx As Integer
        Dim Blocks() As GrapeCity.Win.ElTabelle.Range
        Dim iValue As Integer
        Dim htValue As Hashtable
        Dim lstValue As ArrayList
        Dim range As GrapeCity.Win.ElTabelle.Range
        Dim intTmp As Integer
        Dim startAddRow As Integer
        Try
            ' Redraw is suspended during the deletes and restored in the Finally block on every
            ' path, including the early Exit Sub.
            shtBankInfo.Redraw = False

            'フォーカスを設定する
            Me.btnAffirmation.Focus()

            ' Duplicate markers are cleared before deleting because the row positions they sit on
            ' will change.
            For i As Integer = 0 To shtBankInfo.MaxRows - 1
                shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(3, i))
            Next

            iValue = 0

            lstValue = New ArrayList

            rowIdx = 0

            'シートのブロック情報を一括受取
            Blocks = shtBankInfo.GetBlocks(BlocksType)

            ' メッセージボックス表示
            If UIUtil.ShowMessage(UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                ' Any answer other than Yes leaves the sheet unchanged; Redraw is still restored
                ' by the Finally block.
                Exit Sub
            End If

            ' The hashtable removes duplicate row numbers when selection blocks overlap, so each
            ' row is deleted once; for example, blocks covering rows 2-4 and 3-5 yield 2, 3, 4, 5.
            htValue = New Hashtable
            For Each range In Blocks
                For i As Integer = range.TopRow To range.BottomRow

                    If Not htValue.ContainsKey(i.ToString()) Then

                        htValue.Add(i.ToString(), System.DBNull.Value)


                        iValue = NullReplace.NInt(i)
                        lstValue.Add(iValue)
                    End If
                Next
            Next

            ' Exchange-sorts the row numbers into descending order so the bottom rows are deleted
            ' first and the indices still to be deleted do not shift; selected rows 2, 5, 3 become
            ' 5, 3, 2.
            intTmp = 0

            For i As Integer = 0 To lstValue.Count - 2
                For j As Integer = i + 1 To lstValue.Count - 1
                    If NullReplace.NInt(lstValue(i)) < NullReplace.NInt(lstValue(j)) Then
                        intTmp = NullReplace.NInt(lstValue(i))
                        lstValue(i) = NullReplace.NInt(lstValue(j))
                        lstValue(j) = intTmp
                    End If
                Next
            Next

            ' Each row is deleted by making it active and calling DeleteRows, which uses the
            ' active position.
            For k As Integer = 0 To lstValue.Count - 1
                shtBankInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, NullReplace.NInt(lstValue(k)))
                startAddRow = NkyCommon.DeleteRows(False, btnAffirmation, shtBankInfo, 1, 23, True)
            Next

            ' Focuses the row index returned by the last delete, unless it is -1.
            If -1 < startAddRow Then
                ' フォーカス移動(先頭セル)
                shtBankInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, startAddRow)
                shtBankInfo.Focus()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtBankInfo.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' F9キー押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBankInfoEntry_F9KeyDown() Handles Me.F9KeyDown

        ' Prints the sheet's current contents through a print preview without saving them.
        Try

            ' フォーカスを設定する
            Me.btnAffirmation.Focus()

            ' 入力チェック
            If Not ValidatedShtBankInfo() Then
                Return
            End If

            ' The sheet is validated first so duplicate pairs are never printed.
            Dim ds As DataSet
            Dim oi As Framework.Report.Engine.OutputInfoCollection
            Dim rpt As Framework.Report.Engine.ReportController

            ' 更新用データセットの取得
            GetDataBankShiten()

            '印刷対象のデータを作成
            ds = New DataSet
            ' The print uses a copy of the table rebuilt from the sheet, in the same bank and
            ' branch code order that a save would use.
            With m_NkyBankInfoEntryResultData
                ds.Tables.Add(.NkyBankShiten.M_NkyBankShiten.Copy())
            End With

            ' レポートコントローラーの初期化
            rpt = New Framework.Report.Engine.ReportController(Me)

            ' 印刷情報作成
            oi = New Framework.Report.Engine.OutputInfoCollection
            oi.add(UserContext, "NkyBankEdit", 1, Framework.Report.Engine.ReportSyurui.NkyBankEdit, ds, Nothing)

            ' レポート処理開始
            rpt.ReportStart(UserContext, Framework.Report.Engine.OutputSyurui.PrintPreview, Framework.Report.Engine.PrintSyurui.PrintOnly, False, oi, False, False)

            ' The DataSet is disposed only after ReportStart returns, so the report can still read
            ' it while it runs.
            ds.Dispose()
            ds = Nothing
            rpt = Nothing
            oi = Nothing

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' シフトF6キー押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBankInfoEntry_SF6KeyDown() Handles Me.SF6KeyDown
        ' Renumbers display order by code and redraws the sheet; nothing is saved until F5 or
        ' close.
        Dim HyojiJunjoNo As Integer
        Dim row As NkyBankShitenData.M_NkyBankShitenRow

        Try
            ' 更新用データセットの取得
            GetDataBankShiten()

            ' After GetDataBankShiten the table is sorted by bank code then branch code, so
            ' display orders 1, 2, 3... follow that sort and any gaps left by blank sheet rows are
            ' removed.
            HyojiJunjoNo = 1
            For Each row In m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten
                row.HyojiJunjo = HyojiJunjoNo
                HyojiJunjoNo = HyojiJunjoNo + 1
            Next

            ' 初期化
            m_NkyShiyouBankData = m_NkyBankInfoEntryResultData.NkyShiyouBank
            ' SetData then reads BankInfo in the new order, so the sheet is redrawn sorted.
            m_NkyBankShitenData = m_NkyBankInfoEntryResultData.NkyBankShiten

            SetData()

            Me.btnAffirmation.Focus()

            NkyCommon.SheetEditEnd(shtBankInfo, False)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " Private プロパティ "

    ''' <summary>
    ''' 入力中の銀行コードに該当する支部銀行情報を取得する
    ''' </summary>
    ''' <value>支部銀行情報</value>
    ''' <returns>支部銀行情報</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property DropdownBankInfo() As NkyShiyouBankData.M_NkyShiyouBankRow()
        Get
            ' Builds a DataTable filter on the bank master. The code is passed through
            ' NullReplace.NInt and back to text, so the padded sheet value "0005" is looked up as
            ' "5".
            Dim filter As String = "BankCode = '" & NullReplace.NStr(NullReplace.NInt(m_bankCode)) & "'"


            Return CType(m_NkyShiyouBankData.M_NkyShiyouBank.Select(filter), NkyShiyouBankData.M_NkyShiyouBankRow())
        End Get
    End Property

    ''' <summary>
    ''' 銀行支店情報を表示順に取得する
    ''' </summary>
    ''' <value>銀行支店情報</value>
    ''' <returns>銀行支店情報</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property BankInfo() As NkyBankShitenData.M_NkyBankShitenRow()
        Get
            ' An empty filter selects every row, sorted by display order; the table is queried
            ' again each time this property is read.
            Return CType(m_NkyBankShitenData.M_NkyBankShiten.Select("", "HyojiJunjo asc"), NkyBankShitenData.M_NkyBankShitenRow())
        End Get

    End Property

#End Region

#Region " private メソッド   "

    ''' <summary>
    ''' ファンクションボタンの設定を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitFunctionButton()
        ' Sets the labels and enables F6 to F8 (add, insert and delete row) while the sheet has
        ' focus; the null check allows for forms without the function bar.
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
    ''' ファンクションボタンを無効とする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisabledFunction()
        ' Clears the labels and disables F6 to F8 once the sheet loses focus, so row operations
        ' cannot target the sheet from elsewhere.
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
    ''' データをセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetData()

        ' Fills the sheet and the bank code dropdown from the two master tables; callers must
        ' assign both master fields first.
        Dim InfoCount As Integer
        Dim ShiyouBankCount As Integer

        Dim tmpHtRow As DataRow
        Dim tmpInfoCode As Integer

        Dim ShiyouBankName As String
        Dim dt As DataTable

        ' シートの行数の設定（+過剰行数を設定する）

        NkyCommon.ChangeSheetMaxRowStrat(shtBankInfo, m_NkyBankShitenData.M_NkyBankShiten.Count, 23)


        ' シートのデータ処理開始
        NkyCommon.SheetEditStrat(Nothing, shtBankInfo)


        '銀行データをテーブルにコピーする
        dt = New DataTable
        ' The local table holds only code and name, so it can be sorted without changing the bank
        ' master itself.
        dt.Clear()
        dt.Columns.Add("BankCode")
        dt.Columns.Add("BankName")

        For i As Integer = 0 To m_NkyShiyouBankData.M_NkyShiyouBank.Count - 1
            tmpHtRow = dt.NewRow()
            tmpHtRow.Item("BankCode") = m_NkyShiyouBankData.M_NkyShiyouBank.Item(i).NBankCode
            tmpHtRow.Item("BankName") = m_NkyShiyouBankData.M_NkyShiyouBank.Item(i).NBankName
            dt.Rows.Add(tmpHtRow)
        Next

        '銀行データをソート
        For j As Integer = 0 To dt.Rows.Count - 2
            For k As Integer = j + 1 To dt.Rows.Count - 1
                If NullReplace.NInt(dt.Rows(j).Item("BankCode")) > NullReplace.NInt(dt.Rows(k).Item("BankCode")) Then
                    tmpInfoCode = NullReplace.NInt(dt.Rows(j).Item("BankCode"))
                    ShiyouBankName = NullReplace.NStr(dt.Rows(j).Item("BankName"))
                    ' Swapped codes are written back as integers, so any leading zeros in the
                    ' master codes are dropped here; SetAddCount pads them again for display.
                    dt.Rows(j).Item("BankCode") = NullReplace.NInt(dt.Rows(k).Item("BankCode"))
                    dt.Rows(j).Item("BankName") = NullReplace.NStr(dt.Rows(k).Item("BankName"))
                    dt.Rows(k).Item("BankCode") = tmpInfoCode
                    dt.Rows(k).Item("BankName") = ShiyouBankName
                End If
            Next
        Next

        ShiyouBankCount = dt.Rows.Count

        InfoCount = BankInfo.Length

        ' Commits any pending edit before the row count and the cells are rewritten.
        shtBankInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.FinishEdit)

        ' シートの行数の設定（必要な行数が足りない場合は追加します）
        If shtBankInfo.MaxRows < InfoCount Then
            shtBankInfo.MaxRows = InfoCount
            For cnt As Integer = 23 To shtBankInfo.MaxRows - 1
                shtBankInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 0, shtBankInfo.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, cnt), GrapeCity.Win.ElTabelle.DataTransferMode.All)
                shtBankInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, shtBankInfo.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, cnt), GrapeCity.Win.ElTabelle.DataTransferMode.All)
                shtBankInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 2, shtBankInfo.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, cnt), GrapeCity.Win.ElTabelle.DataTransferMode.All)
                shtBankInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 3, shtBankInfo.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, cnt), GrapeCity.Win.ElTabelle.DataTransferMode.All)
                shtBankInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 4, shtBankInfo.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, cnt), GrapeCity.Win.ElTabelle.DataTransferMode.All)
                shtBankInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 5, shtBankInfo.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, cnt), GrapeCity.Win.ElTabelle.DataTransferMode.All)
            Next
            shtBankInfo.Rows.SetAllRowsHeight(shtBankInfo.Rows(0).Height)
            shtBankInfo.Controller.InitSheet()
        End If

        m_BankCodeComboBoxEditor.Items.Clear()
        ' The empty first item lets the user blank a bank code from the dropdown, which then
        ' clears the rest of the row.
        m_BankCodeComboBoxEditor.Items.Add(String.Empty)

        For tacode As Integer = 0 To ShiyouBankCount - 1

            If Not m_BankCodeComboBoxEditor.Items.Contains(dt.Rows(tacode).Item("BankCode")) Then
                ' Each dropdown entry is the 4-digit padded code, a space, and the name, for
                ' example "0005 name".
                m_BankCodeComboBoxEditor.Items.Add(SetAddCount(NullReplace.NStr(dt.Rows(tacode).Item("BankCode")).Trim(), 4) & " " & NullReplace.NStr(dt.Rows(tacode).Item("BankName")).Trim)
            End If
        Next


        ' The editor accepts at most 4 characters, matching the 4-digit padding applied on cell
        ' leave.
        m_BankCodeComboBoxEditor.MaxLength = 4
        m_BankCodeComboBoxEditor.MaxDropDownItems = 20
        m_BankCodeComboBoxEditor.DropDownWidth = 300
        m_BankCodeComboBoxEditor.AllowSpace = GrapeCity.Win.ElTabelle.Editors.AllowSpace.No
        m_BankCodeComboBoxEditor.Format = "9"

        shtBankInfo.Columns(0).Editor = m_BankCodeComboBoxEditor

        ' Rows are filled in display order; the bank code is written as text, the other columns as
        ' database values through the controller.
        If 0 < InfoCount Then
            For recount As Integer = 0 To InfoCount - 1
                shtBankInfo(0, recount).Text = BankInfo(recount).BankCode().TrimEnd()
                shtBankInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, recount), BankInfo(recount).NBankName)
                shtBankInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, recount), BankInfo(recount).NBankNameFurigana)
                shtBankInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, recount), BankInfo(recount).NShitenCode)
                shtBankInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, recount), BankInfo(recount).NShitenName)
                shtBankInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, recount), BankInfo(recount).NShitenNameFurigana)
            Next
        End If

        ' Ends the edit session opened by SheetEditStrat and trims the spare rows added at the
        ' start.
        NkyCommon.SheetEditEnd(shtBankInfo, False)
        ' シートの行数の設定（余った行数を削除）
        NkyCommon.ChangeSheetMaxRowEnd(shtBankInfo)

    End Sub


    ''' <summary>
    ''' シート入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidatedShtBankInfo() As Boolean

        ' Returns False at the first row whose bank code plus branch code matches any later row,
        ' after marking all those matching cells; empty keys are skipped, so blank rows never
        ' count as duplicates.
        Dim cntr As Integer = 0
        Dim tmpcnt As Integer = 0
        Dim bankShitenCodeStr As String

        For maxrowCount As Integer = tmpcnt To shtBankInfo.MaxRows - 1

            shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, maxrowCount))
            shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(3, maxrowCount))

            ' The key joins the 4-digit bank code and the 3-digit branch code with no separator;
            ' bank code "0001" with branch "001" gives "0001001".
            bankShitenCodeStr = shtBankInfo(0, maxrowCount).Text.TrimEnd() & NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, maxrowCount))).TrimEnd()

            If 0 <= maxrowCount Then
                If Not String.Empty.Equals(bankShitenCodeStr) Then
                    ' Only rows below the current one are compared, so each pair is checked once,
                    ' from its upper row.
                    For chkcnt As Integer = maxrowCount + 1 To shtBankInfo.MaxRows - 1

                        If bankShitenCodeStr.Equals(CStr(shtBankInfo(0, chkcnt).Text.TrimEnd) & NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, chkcnt))).TrimEnd) Then
                            ' Every later match is marked, so all copies of the pair show an
                            ' error, not only the first.
                            shtBankInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, chkcnt))
                            shtBankInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(3, chkcnt))
                            cntr = 1
                        End If
                    Next

                    If 1 = cntr Then
                        shtBankInfo.Focus()
                        ' Focus goes to the first row of the duplicate group, and that row is
                        ' marked too.
                        shtBankInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, maxrowCount)
                        shtBankInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, maxrowCount))
                        shtBankInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(3, maxrowCount))
                        shtBankInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.FinishEdit)

                        UIUtil.ShowMessage(UserContext, "Nky_Err_BankShitenDuplicate", "", "", "", "", "", "")
                        Return False
                    End If
                End If
            End If

        Next

        ' Every row was checked with no duplicate pair found.
        Return True

    End Function

    ''' <summary>
    ''' 登録時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormSave()

        ' Rebuilds the table from the sheet, then saves it; both steps must run in this order or
        ' stale rows would be sent.
        Try
            ' 更新用データセットの取得
            GetDataBankShiten()

            ' データを更新する
            SetDataNkyBankBusinessLogic()

        Catch ex As Exception
            ' Rethrown so that close cancels and F5 stops before releasing the exclusion.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 銀行情報シートより、更新用データセットの取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetDataBankShiten()
        ' Replaces the branch table in the shared result object with one built from the sheet,
        ' sorted by bank and branch code, with IDs numbered 1 to n.
        Dim bankCode As String
        Dim bankName As String
        Dim bankNameFurigana As String
        Dim shitenCode As String
        Dim shitenName As String
        Dim shitenNameFurigana As String

        Dim cnt As Integer

        Dim newRow As NkyBankShitenData.M_NkyBankShitenRow
        cnt = 1

        ' New rows get this start date and an end date of "99999999".
        Const DefaultDate As String = "00000000"

        '取得前に全件削除
        m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten.Clear()

        ' Every sheet row is read; only rows with a bank code become table rows.
        For bankCount As Integer = 0 To shtBankInfo.Rows.Count - 1

            bankCode = shtBankInfo(0, bankCount).Text.TrimEnd()
            bankName = NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, bankCount))).TrimEnd()
            ' Both reading columns pass through NkyCommon.ChangeYouon before they are stored.
            bankNameFurigana = NkyCommon.ChangeYouon(NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, bankCount))).TrimEnd())
            shitenCode = NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, bankCount))).TrimEnd()
            shitenName = NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, bankCount))).TrimEnd()
            shitenNameFurigana = NkyCommon.ChangeYouon(NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(5, bankCount))).TrimEnd())


            If Not String.Empty.Equals(bankCode) Then

                '使用カラムがある場合

                'Row作成
                newRow = m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten.NewM_NkyBankShitenRow()
                With newRow
                    .NJimushoID = UserContext.JimushoID
                    .NNaibuID = UserContext.Komonsaki.NaibuID
                    ' IDs here count only the rows kept; they are replaced after sorting.
                    .NBankShitenID = cnt
                    .NStartYmd = DefaultDate
                    .NEndYmd = "99999999"
                    .NBankCode = bankCode
                    ' Empty text is stored as DBNull rather than as an empty string, for each
                    ' optional column.
                    If String.Empty.Equals(bankName) Then
                        .NBankName = System.DBNull.Value
                    Else
                        .NBankName = bankName
                    End If
                    If String.Empty.Equals(bankNameFurigana) Then
                        .NBankNameFurigana = System.DBNull.Value
                    Else
                        .NBankNameFurigana = bankNameFurigana
                    End If
                    If String.Empty.Equals(shitenCode) Then
                        .NShitenCode = System.DBNull.Value
                    Else
                        .NShitenCode = shitenCode
                    End If
                    If String.Empty.Equals(shitenName) Then
                        .NShitenName = System.DBNull.Value
                    Else
                        .NShitenName = shitenName
                    End If
                    If String.Empty.Equals(shitenNameFurigana) Then
                        .NShitenNameFurigana = System.DBNull.Value
                    Else
                        .NShitenNameFurigana = shitenNameFurigana
                    End If
                    ' Display order is the sheet row index plus one, so blank rows leave gaps;
                    ' rows 0 and 2 filled give 1 and 3 until F6 with Shift renumbers them.
                    .NHyojiJunjo = bankCount + 1

                End With

                'データセット作成
                m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten.AddM_NkyBankShitenRow(newRow)

                cnt = cnt + 1

            End If
        Next

        'NkyBankShitenをソートして渡す
        Dim tmpDs As New DataSet
        Dim tmpDt As New DataTable

        ' Sorts by copying the rows to a temporary DataSet, clearing the real table, and merging
        ' back the rows selected in BankCode, ShitenCode order.
        tmpDs.Merge(m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten)
        m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten.Clear()
        m_NkyBankInfoEntryResultData.NkyBankShiten.Merge(tmpDs.Tables(0).Select("", "BankCode, ShitenCode"))

        Dim pk() As DataColumn
        ' The primary key is removed while IDs are renumbered, since giving one row an ID that
        ' another row still holds would break the key part way through; it is restored afterwards.
        pk = m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten.PrimaryKey
        m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten.PrimaryKey = Nothing

        Dim no As Integer = 1
        For Each row As NkyBankShitenData.M_NkyBankShitenRow In m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten
            ' IDs become 1 to n in code order; for three kept rows they are 1, 2, 3.
            row.NBankShitenID = no
            no = no + 1
        Next

        m_NkyBankInfoEntryResultData.NkyBankShiten.M_NkyBankShiten.PrimaryKey = pk

    End Sub

    ''' <summary>
    ''' 銀行情報登録・訂正ビジネスを呼び出し、登録処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataNkyBankBusinessLogic()
        Try
            ' Sends the whole result object, including the rebuilt branch table, to the business
            ' layer for saving.
            Dim NkyBankInfoEntryBusiness As NkyBankInfoEntryBusinessLogicGW = New NkyBankInfoEntryBusinessLogicGW()

            NkyBankInfoEntryBusiness.SetData(UserContext, m_NkyBankInfoEntryResultData)

            NkyBankInfoEntryBusiness = Nothing

        Catch ex As Exception
            ' Rethrown so FormSave's callers can show the error and stop.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 付け足し処理
    ''' </summary>
    ''' <param name="input"></param>
    ''' <param name="i"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetAddCount(ByVal input As String, ByVal i As Integer) As String
        ' Left-pads a non-empty string with zeros to width i; empty stays empty. "5" with width 4
        ' gives "0005".
        Dim output As String = String.Empty
        If Not String.Empty.Equals(input) Then
            output = input.PadLeft(i, "0"c)
        End If
        Return output
    End Function

#End Region

    ''' <summary>
    ''' Reacts to edit events: a cancelled edit fills or clears the row from the bank code, a value
    ''' change in the code column is capped at 4 characters, and duplicate markers are cleared
    ''' whenever a code cell is involved.
    ''' </summary>
    Private Sub shtBankInfo_CellNotify(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs) Handles shtBankInfo.CellNotify
        Dim col As Integer

        Select Case e.Name
            Case GrapeCity.Win.ElTabelle.CellNotifyEvents.CancelEdit

                ' An empty bank code clears columns 1 to 5 of the row, so no name or branch is
                ' left without a bank.
                If String.Empty.Equals(NullReplace.NStr(shtBankInfo.ActiveCell.Text).TrimEnd()) Then
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")

                Else

                    ' m_bankCode is updated before DropdownBankInfo is read, since the property
                    ' filters on it.
                    Me.m_bankCode = NullReplace.NStr(shtBankInfo.ActiveCell.Text).Trim

                    If DropdownBankInfo.Length > 0 Then

                        ' Only when the master name differs from the sheet is the row reset: the
                        ' name is replaced and the readings and branch columns are cleared,
                        ' because they belonged to the previous bank.
                        If Not shtBankInfo(1, e.Position.Row).Text.Trim.Equals(DropdownBankInfo(0).BankName.Trim) Then
                            shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, e.Position.Row), DropdownBankInfo(0).BankName, False, False, "オーバーフローが発生しました。")
                            shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")
                            shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")
                            shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")
                            shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, e.Position.Row), String.Empty, False, False, "オーバーフローが発生しました。")
                        End If

                    End If
                End If

            Case GrapeCity.Win.ElTabelle.CellNotifyEvents.ValueChanged
                col = shtBankInfo.ActivePosition.Column

                If col = 0 Then

                    ' Text longer than 4 characters is cut to its first 4; "123456" becomes
                    ' "1234".
                    If 4 < NullReplace.NStr(shtBankInfo.ActiveCell.Text).TrimEnd().Length Then
                        shtBankInfo.ActiveCell.Text = NullReplace.NStr(shtBankInfo.ActiveCell.Text).TrimEnd().Substring(0, 4)
                    End If
                End If

        End Select

        ' Editing a bank or branch code may resolve a duplicate, so all duplicate markers are
        ' cleared until the next validation.
        If shtBankInfo.ActivePosition.Column = 0 Or shtBankInfo.ActivePosition.Column = 3 Then
            ShtBankErrorClear()
        End If

    End Sub

    ''' <summary>
    ''' Clears both duplicate markers on every row where either one is set; the return value is
    ''' always True.
    ''' </summary>
    Private Function ShtBankErrorClear() As Boolean
        For i As Integer = 0 To shtBankInfo.MaxRows - 1

            If shtBankInfo.Controller.IsCellError(New GrapeCity.Win.ElTabelle.Position(0, i)) _
            Or shtBankInfo.Controller.IsCellError(New GrapeCity.Win.ElTabelle.Position(3, i)) _
            Then
                shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                shtBankInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(3, i))
            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Pads codes, copies the IME reading to an empty reading column, and fills the bank name from
    ''' the code when the user leaves a cell.
    ''' </summary>
    Private Sub shtBankInfo_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtBankInfo.LeaveCell
        Try

            Dim cul As Integer = shtBankInfo.ActivePosition.Column
            Dim row As Integer = shtBankInfo.ActivePosition.Row

            ' Same 4-digit and 3-digit zero padding as in shtBankInfo_Leave.
            If cul = 0 And (Not ("".Equals(shtBankInfo(cul, row).Text))) Then

                '銀行コードの0埋め（空じゃないとき）
                shtBankInfo(cul, row).Text = shtBankInfo(cul, row).Text.TrimEnd.PadLeft(4, "0"c)

            ElseIf cul = 3 And (Not ("".Equals(shtBankInfo(cul, row).Text))) Then

                '支店コードの0埋め（空じゃないとき）
                shtBankInfo(cul, row).Text = shtBankInfo(cul, row).Text.TrimEnd.PadLeft(3, "0"c)

            End If

            ' Leaving the bank name column copies the collected reading into column 2 only if that
            ' column is empty, so a reading already entered is never overwritten.
            If cul = 1 Then
                If String.Empty.Equals(NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, row)))) Then

                    shtBankInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, row), furiganaStr)
                End If

                furiganaStr = String.Empty

            ElseIf cul = 4 Then
                If String.Empty.Equals(NullReplace.NStr(shtBankInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row)))) Then

                    shtBankInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), furiganaStr)
                End If

                furiganaStr = String.Empty
            Else
                ' Readings are collected per cell; leaving any other column discards them.
                furiganaStr = String.Empty
            End If

            ' m_bankCode is taken from the cell after padding, so it holds the 4-digit form.
            If cul = 0 Then
                Me.m_bankCode = NullReplace.NStr(shtBankInfo.ActiveCell.Text).Trim

                If "".Equals(m_bankCode) Then
                    ' Blanking the bank code clears the whole row.
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row), String.Empty, False, False, "オーバーフローが発生しました。")
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, row), String.Empty, False, False, "オーバーフローが発生しました。")
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, row), String.Empty, False, False, "オーバーフローが発生しました。")
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, row), String.Empty, False, False, "オーバーフローが発生しました。")
                    shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), String.Empty, False, False, "オーバーフローが発生しました。")
                Else
                    ' With a known code, only the bank name is replaced; the readings and branch
                    ' columns are kept, unlike the CancelEdit path.
                    If DropdownBankInfo.Length > 0 AndAlso Not shtBankInfo(1, row).Text.Trim.Equals(DropdownBankInfo(0).BankName.Trim) Then
                        shtBankInfo.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row), DropdownBankInfo(0).BankName, False, False, "オーバーフローが発生しました。")
                    End If
                End If
            End If

            If shtBankInfo.ActivePosition.Column = 0 Or shtBankInfo.ActivePosition.Column = 3 Then
                ShtBankErrorClear()
            End If


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each reading returned by the IME is added to the end of furiganaStr, so a name typed in
    ''' several conversions builds its full reading.
    ''' </summary>
    Private Sub Furigana_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ResultStringEventArgs) Handles Furigana.ResultString
        Me.furiganaStr = Me.furiganaStr & e.ReadString

    End Sub

    ''' <summary>
    ''' Entering the bank code column records its current code, so DropdownBankInfo and the later
    ''' change checks compare against the right code.
    ''' </summary>
    Private Sub shtBankInfo_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtBankInfo.EnteredCell

        Try
            Dim cul As Integer = shtBankInfo.ActivePosition.Column

            If cul = 0 Then
                Me.m_bankCode = NullReplace.NStr(shtBankInfo.ActiveCell.Text).Trim

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

End Class
