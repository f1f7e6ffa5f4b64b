' Maintains a client's list of transfer-destination accounts in an editable sheet
' (shtFurikomiInfo), shown beside a sheet of the client's own bank accounts (shtTorihikiGinkou)
' whose rows can be copied across. On load, one NkyFurikomiInyoResultData is fetched from
' NkyFurikomiInyoBusinessLogicGW and kept in m_NkyFurikomiInyo, and SetData fills both sheets from
' its tables. On closing, FormSave rebuilds the transfer table from the non-blank sheet rows and
' hands the same object back through the gateway's SetData. F5 and the add button copy selected
' bank rows not yet present into blank transfer rows, F6, F7 and F8 add, insert and delete
' transfer rows, and IsAdditionColor recolours each bank row whose four key cells match a transfer
' row. The Enter, Leave and focus handlers of the two sheets and the button decide which function
' keys are active.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' Form built on frmNkyBase. The three m_ fields are assigned only in the Load handler, and the
''' rest of the form reads the data through FurikomiInyoResultData. If the gateway call in Load
''' throws, m_NkyFurikomiInyo stays Nothing, so the later save on closing fails inside the Closing
''' handler's own catch.
''' </summary>
<ClassVersionAttribute("11.3.0")> _
Public Class frmNkyFurikomiInyo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    '============================================
    '       メンバー変数宣言
    '============================================
    ''' <summary>顧問先銀行データ</summary>
    Private m_CmmKomonsakiBankData As CmmKomonsakiBankData
    ''' <summary>振込先銀行データ</summary>
    Private m_NkyFurikomiBankData As NkyFurikomiBankData
    ''' <summary>振込情報</summary>
    Private m_NkyFurikomiInyo As NkyFurikomiInyoResultData

    ''' <summary>前の画面で選択されていた孫銀行名</summary>
    Private preFurikomiBankName As String
    ''' <summary>前の画面で選択されていた孫銀行支店名</summary>
    Private preFurikomiShitenName As String
    ''' <summary>前の画面で選択されていた預金種別</summary>
    Private preFurikomiKozaShubetsu As String
    ''' <summary>前の画面で選択されていた口座番号</summary>
    Private preFurikomiKozaCode As String

#Region "コンストラクタ、初期処理"
    ''' <summary>
    ''' Only the designer-built controls are created here. The two sheets receive their data in the
    ''' Load handler, after InitSheet has prepared them.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' 画面ロード
    ''' </summary>
    ''' <history>
    '''   新規作成     2007.08.27        第一次標準
    ''' </history>
    Private Sub frmNkyFurikomiInyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait dialog is shown with this form as owner for the whole load. It is closed and
        ' disposed in Finally, so it goes away even when the gateway call or the sheet filling
        ' throws.
        Dim progress As JalnorexProgressDialog = New JalnorexProgressDialog()

        progress.UseWaitMessage = True
        progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        progress.Show(Me)

        Try
            ' Both sheets are initialised before any value is written, so SetData and the
            ' row-growing code below work on prepared sheets rather than on the designer state.
            shtTorihikiGinkou.Controller.InitSheet()
            shtFurikomiInfo.Controller.InitSheet()

            ' 「タブキー」＆「矢印キー」で移動
            shtTorihikiGinkou.Controller.IsCellMoveOnTab = True
            shtTorihikiGinkou.Controller.IsMoveOnTab = True

            ' The transfer sheet gets the same Tab and arrow-key movement settings as the bank
            ' sheet. Where the cursor lands on entry is decided later in the sheet Enter handlers.
            shtFurikomiInfo.Controller.IsCellMoveOnTab = True
            shtFurikomiInfo.Controller.IsMoveOnTab = True

            Dim businessLogic As New NkyFurikomiInyoBusinessLogicGW()
            ' A single gateway call returns the whole screen state. Its two bank tables feed the
            ' sheets, and later GetDataNkyFurikomiInyo replaces the transfer table inside this
            ' same instance before it is written back.
            m_NkyFurikomiInyo = businessLogic.GetData(UserContext)

            ' These fields only keep references to the two tables. SetData, GetDataNkyFurikomiInyo
            ' and CmmKomonsakiBank all reach the tables through FurikomiInyoResultData instead.
            m_NkyFurikomiBankData = m_NkyFurikomiInyo.NkyFurikomiBank
            m_CmmKomonsakiBankData = m_NkyFurikomiInyo.CmmKomonsakiBank

            ' 行ヘッダの書式を設定する
            shtFurikomiInfo.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            shtFurikomiInfo.RowHeaders.GetColumn(0).CaptionFormat = "%1%"

            ' データの設定
            SetData()

        Catch exp As Exception
            ' Exceptions are not rethrown, so after a load failure the form stays open with
            ' whatever had been filled so far.
            Call ShowExceptionMessage(exp)
        Finally
            progress.Close()
            progress.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 画面クロージング
    ''' </summary>
    ''' <history>
    '''   新規作成     2007.08.27        第一次標準
    ''' </history>
    Private Sub frmNkyFurikomiInyo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Same wait dialog as in Load. It covers the save, is closed in Finally, and is disposed
        ' even if FormSave throws.
        Dim progress As JalnorexProgressDialog = New JalnorexProgressDialog()

        progress.UseWaitMessage = True
        progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        progress.Show(Me)

        Try
            ' カレントセルの確定
            btnAffirmation.Focus()

            ' The save runs on every close, whatever caused it. e.Cancel is never set, so a save
            ' error is shown to the user but does not keep the form open.
            FormSave()

            ' The function keys are cleared once the data has been saved, so no F5 to F8 action
            ' stays offered while the form closes.
            Me.DisabledFunction()

        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        Finally
            progress.Close()
            progress.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' フォームのデータを保存する。
    ''' </summary>
    ''' <history>
    '''   修正     2007.08.27        第一次標準
    ''' </history>
    Private Sub FormSave()

        ' Order matters. The sheet must first be read back into the transfer table of
        ' m_NkyFurikomiInyo, and only then is the object handed to the gateway. With the calls
        ' swapped, the gateway would receive the table as it was loaded.
        Me.GetDataNkyFurikomiInyo()
        Me.SetDataNkyFurikomiInyoResultBusinessLogic()

    End Sub

    ''' <summary>
    ''' フォームのデータを振込入力キャッシュに保存する。
    ''' </summary>
    ''' <history>
    '''   修正     2007.08.27        第一次標準
    ''' </history>
    Private Sub SetDataNkyFurikomiInyoResultBusinessLogic()

        ' A fresh gateway instance is created for the write, as in Load. It receives the same
        ' result object that GetData returned, with its transfer table rebuilt from the sheet.
        Dim businessLogic As New NkyFurikomiInyoBusinessLogicGW()
        businessLogic.SetData(UserContext, m_NkyFurikomiInyo)

    End Sub

#End Region

#Region "ファンクションＫｅｙイベント"

    '''************************************************************************************************
    ''' <summary>
    ''' F5ｷｰ：追加
    ''' </summary>
    '''***********************************************************************************************
    Private Sub frmNkyFurikomiInyo_F5KeyDown() Handles MyBase.F5KeyDown
        Try
            ' F5 is enabled only by InitFunctionButton_shtKyoBankInfo (bank sheet entered or add
            ' button focused), so presses arriving in any other state are ignored. A failed
            ' Validate also cancels the add.
            If False = uclBaseFunction.F5Enabled Then Exit Sub
            If False = Me.Validate() Then Exit Sub

            ' Only the bank sheet is bracketed here, while the add button brackets both sheets.
            ' Because Exit Sub inside Try still runs Finally, SheetEditEnd is called even when a
            ' guard above exits before SheetEditStrat.
            NkyCommon.SheetEditStrat(Nothing, shtTorihikiGinkou)
            ' データの追加
            ' 行の高さ該当のカラーの設定を含む
            AddDataNkyFurikomi()
        Catch exp As Exception
            ' An error while copying rows is reported, and the bank sheet's edit bracket is still
            ' closed by the Finally below.
            Call ShowExceptionMessage(exp)
        Finally
            NkyCommon.SheetEditEnd(shtTorihikiGinkou, False)
        End Try

    End Sub

    '''************************************************************************************************
    ''' <summary>
    ''' F6ｷｰ：行追加処理
    ''' </summary>
    '''***********************************************************************************************
    Private Sub frmNkyFurikomiInyo_F6KeyDown() Handles MyBase.F6KeyDown

        Try
            ' F6 is enabled by InitFunctionButton, which runs when the transfer sheet or one of
            ' its cells is entered. A failed Validate stops the row addition.
            If False = uclBaseFunction.F6Enabled Then Exit Sub
            If False = Me.Validate() Then Exit Sub

            Dim lngAddNextRowNo As Integer

            ' 行追加
            lngAddNextRowNo = NkyCommon.AddFlexibleRow(btnAffirmation, shtFurikomiInfo, 1)

            ' A negative row number from AddFlexibleRow means no row was added, and the cursor
            ' stays where it is. Otherwise the cursor moves to column 0 of the returned row.
            If (0 > lngAddNextRowNo) Then
                Exit Sub
            End If
            ' カーソルの移動
            shtFurikomiInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, lngAddNextRowNo)
        Catch exp As Pap05Exception
            ' Only Pap05Exception is caught in this handler. Other exception types leave the key
            ' handler unhandled.
            Call ShowExceptionMessage(exp)
        End Try

    End Sub

    '''************************************************************************************************
    ''' <summary>
    ''' F7ｷｰ：行挿入処理
    ''' </summary>
    '''***********************************************************************************************
    Private Sub frmNkyFurikomiInyo_F7KeyDown() Handles MyBase.F7KeyDown

        Try
            ' Same guards as F6: the key must be enabled and validation of the focused control
            ' must succeed.
            If False = uclBaseFunction.F7Enabled Then Exit Sub
            If False = Me.Validate() Then Exit Sub

            ' After InsertFlexibleRow, SetPreFurikomiBankData copies the four key cells of the row
            ' that is now active into the pre* fields.
            Dim lngInsertRowNo As Integer
            ' 行挿入

            lngInsertRowNo = NkyCommon.InsertFlexibleRow(btnAffirmation, shtFurikomiInfo, 1)

            ' 前画面の孫取引銀行データを取得する
            SetPreFurikomiBankData()

        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        End Try

    End Sub

    '''************************************************************************************************
    ''' <summary>
    ''' F8ｷｰ：行削除処理
    ''' </summary>
    '''***********************************************************************************************
    Private Sub frmNkyFurikomiInyo_F8KeyDown() Handles MyBase.F8KeyDown

        Try
            ' Redraw is switched off before the guards so the loop of deletions below does not
            ' repaint after each row. Finally switches it back on, including when a guard or the
            ' confirmation exits early.
            shtFurikomiInfo.Redraw = False

            If False = uclBaseFunction.F8Enabled Then Exit Sub
            If False = Me.Validate() Then Exit Sub

            Dim lngAddNextRowNo As Integer
            ' arrMultiSelect collects each selected row index once. It is then sorted so that rows
            ' can be deleted from the bottom up.
            Dim arrMultiSelect As New ArrayList
            Dim areadeleteRows() As GrapeCity.Win.ElTabelle.Range
            Dim irngDeleteRows As GrapeCity.Win.ElTabelle.Range
            Dim i As Int32
            Dim iSwap As Int32


            '前の行の挿入位置
            lngAddNextRowNo = 0
            '削除する行を選択
            areadeleteRows = shtFurikomiInfo.GetBlocks(GrapeCity.Win.ElTabelle.BlocksType.All)
            '共通部分のメソッド
            If UIUtil.ShowMessage(UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> DialogResult.Yes Then
                ' Any answer other than Yes to the confirmation leaves the sheet unchanged. Redraw
                ' is still restored by Finally.
                Exit Sub
            End If

            ' Where selected blocks overlap, deletedic (keyed by the row index as a string) keeps
            ' a row from being queued twice. For example, blocks covering rows 2–4 and 3–5 queue
            ' 2, 3, 4, 5.
            Dim deletedic As New Hashtable
            For Each irngDeleteRows In areadeleteRows
                For i = CType(irngDeleteRows, Global.GrapeCity.Win.ElTabelle.Range).TopRow To CType(irngDeleteRows, Global.GrapeCity.Win.ElTabelle.Range).BottomRow
                    If deletedic.ContainsKey(i.ToString) = False Then
                        deletedic.Add(i.ToString, System.DBNull.Value)
                        lngAddNextRowNo = NullReplace.NInt(i)
                        arrMultiSelect.Add(lngAddNextRowNo)
                    End If
                Next
            Next

            'リストを降順に
            iSwap = 0
            ' An exchange sort puts the queued rows in descending order, so deleting one row never
            ' shifts the index of a row still waiting. For example, 2, 5, 3 becomes 5, 3, 2, and
            ' removing row 5 first leaves rows 3 and 2 where they were.
            For i = 0 To arrMultiSelect.Count - 2
                For j = i + 1 To arrMultiSelect.Count - 1
                    If NullReplace.NInt(arrMultiSelect(i)) < NullReplace.NInt(arrMultiSelect(j)) Then
                        '降順にスワップする
                        iSwap = NullReplace.NInt(arrMultiSelect(i))
                        arrMultiSelect(i) = NullReplace.NInt(arrMultiSelect(j))
                        arrMultiSelect(j) = iSwap
                    End If
                Next
            Next

            '行の削除
            For i = 0 To arrMultiSelect.Count - 1
                ' 該当エリアの先頭を指定
                shtFurikomiInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, NullReplace.NInt(arrMultiSelect(i)))
                ' 行を削除 [クリア →→ 行削除]
                lngAddNextRowNo = NkyCommon.DeleteRows(False, btnAffirmation, shtFurikomiInfo, 1, 20, True)
            Next

            ' Only the result of the last DeleteRows call decides what follows. At -1 or below,
            ' the recolouring and cursor move are skipped, but the EnterCell key action below is
            ' sent in every case.
            If (-1 < lngAddNextRowNo) Then
                'シート更新時に背景色を反映
                Me.IsAdditionColor()

                ' IsAdditionColor runs after the deletions because a removed transfer row may have
                ' been the only match for a bank row, which must then lose its colour.
                shtFurikomiInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, lngAddNextRowNo)
                shtFurikomiInfo.Focus()
            End If
            shtFurikomiInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        Finally
            shtFurikomiInfo.Redraw = True
        End Try
    End Sub

#End Region

#Region "振込情報（シートEVENT定義）"
    Private Sub shtFurikomiInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFurikomiInfo.Enter
        Try
            ' Keys.LButton + Keys.Back + Keys.Shift adds up to Shift+Tab (1 + 8 = 9, the value of
            ' Keys.Tab, plus the Shift modifier). Coming in backwards puts the cursor on the last
            ' visible column of the last row, and plain Tab puts it on the first cell.
            If Me.LastKeyData = Keys.LButton + Keys.Back + Keys.Shift Then
                Dim colNo As Integer
                colNo = Me.shtFurikomiInfo.MaxColumns - 1
                ' Hidden columns are skipped from the right. This relies on at least one column
                ' being visible, because the index is only ever decremented.
                While Me.shtFurikomiInfo.Columns(colNo).Hidden
                    colNo = colNo - 1
                End While
                Me.shtFurikomiInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(colNo, shtFurikomiInfo.MaxRows - 1)
            ElseIf Me.LastKeyData = Keys.Tab Then
                Me.shtFurikomiInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If
            ' LastKeyData is cleared after use so that a later Enter, for example one caused by a
            ' mouse click, does not act on a stale key.
            Me.ClearLastKey()
            ' ファンクション制御
            Me.InitFunctionButton()
        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Every cell entry turns F6 to F8 on again, in addition to the sheet-level Enter handler, so
    ''' they are available wherever the cursor moves inside the transfer sheet.
    ''' </summary>
    Private Sub shtFurikomiInfo_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFurikomiInfo.EnteredCell
        Try
            ' ファンクション制御
            Me.InitFunctionButton()
        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Handles shtFurikomiInfo.Leave. If the transfer sheet was edited, the bank-sheet highlight is
    ''' recomputed inside an edit bracket on the bank sheet. Modified is then reset, so a later
    ''' Leave without edits skips the recolouring.
    ''' </summary>
    Private Sub shtKyuBankInfo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtFurikomiInfo.Leave
        Try
            If shtFurikomiInfo.Modified Then
                NkyCommon.SheetEditStrat(Nothing, shtTorihikiGinkou)
                'シート更新時に背景色を反映
                Me.IsAdditionColor()
                NkyCommon.SheetEditEnd(shtTorihikiGinkou, False)
                shtFurikomiInfo.Modified = False
            End If

            ' ファンクション制御
            Me.DisabledFunction()

        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        End Try
    End Sub
#End Region

#Region "取引銀行情報（シートEvent定義）"
    Private Sub shtTorihikiGinkou_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtTorihikiGinkou.Enter
        Try
            ' Same Shift+Tab and Tab cursor placement as the transfer sheet's Enter handler, but
            ' entering the bank sheet enables only F5.
            If Me.LastKeyData = Keys.LButton + Keys.Back + Keys.Shift Then
                Dim colNo As Integer
                colNo = Me.shtTorihikiGinkou.MaxColumns - 1
                While Me.shtTorihikiGinkou.Columns(colNo).Hidden
                    colNo = colNo - 1
                End While
                ' The cursor lands on the last visible column of the last row of the bank sheet,
                ' found the same way as for the transfer sheet.
                Me.shtTorihikiGinkou.ActivePosition = New GrapeCity.Win.ElTabelle.Position(colNo, shtTorihikiGinkou.MaxRows - 1)
            ElseIf Me.LastKeyData = Keys.Tab Then
                Me.shtTorihikiGinkou.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If
            Me.ClearLastKey()
            ' ファンクション制御
            Me.InitFunctionButton_shtKyoBankInfo()
        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        End Try
    End Sub

    Private Sub shtTorihikiGinkou_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtTorihikiGinkou.EnteredCell

    End Sub

    ''' <summary>
    ''' Leaving the bank sheet clears all four function keys, F6 to F8 included, until another
    ''' control's handler enables some again.
    ''' </summary>
    Private Sub shtKyoBankInfo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtTorihikiGinkou.Leave
        Try
            ' ファンクション制御
            Me.DisabledFunction()

        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        End Try
    End Sub

    Private Sub shtTorihikiGinkou_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtTorihikiGinkou.LeaveCell

    End Sub
#End Region

#Region "ガイドより追加（クリック）"
    ''' <summary>
    ''' Performs the same copy as F5 but without the enabled and validation guards. Both sheets are
    ''' bracketed because AddDataNkyFurikomi writes the transfer sheet and colours the bank sheet.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            NkyCommon.SheetEditStrat(Nothing, shtTorihikiGinkou)
            NkyCommon.SheetEditStrat(Nothing, shtFurikomiInfo)
            ' データの追加
            ' 行の高さ該当のカラーの設定を含む
            AddDataNkyFurikomi()
        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        Finally
            NkyCommon.SheetEditEnd(shtTorihikiGinkou, False)
            NkyCommon.SheetEditEnd(shtFurikomiInfo, False)
        End Try
    End Sub

#End Region

#Region "ガイドより追加ボタン（ Gotfocus LostFocus ）イベント定義"

    ''' <summary>
    ''' GotFocus first clears F5 to F8 and then re-enables F5, so while the button has focus only
    ''' the add-from-bank-list key is offered.
    ''' </summary>
    Private Sub btnAdd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.GotFocus
        Try
            Me.DisabledFunction()
            Me.InitFunctionButton_shtKyoBankInfo()
        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Losing focus turns off only F5. F6 to F8 are already off from GotFocus unless a later
    ''' handler enabled them.
    ''' </summary>
    Private Sub btnAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.LostFocus
        Try
            Me.DisabledFunction_shtKouYakushokuInfo()
        Catch exp As Exception
            Call ShowExceptionMessage(exp)
        End Try
    End Sub
#End Region


#Region "プロパティ"
    ''' <summary>
    ''' 振込入力結果データ
    ''' </summary>
    Private Property FurikomiInyoResultData() As NkyFurikomiInyoResultData
        Get
            ' Returns the field as stored, so it is Nothing whenever the Load handler failed
            ' before the gateway call returned.
            Return m_NkyFurikomiInyo
        End Get

        Set(ByVal Value As NkyFurikomiInyoResultData)
            m_NkyFurikomiInyo = Value
        End Set

    End Property

    ''' <summary>顧問先銀行データの取得すプロパティ。</summary>
    Private ReadOnly Property CmmKomonsakiBank() As CmmKomonsakiBankData.M_CmmKomonsakiBankRow()
        Get
            ' 普通、当座、貯蓄の取引銀行を出力。
            Dim selectString As String = "YokinShubetsu = '普通' OR YokinShubetsu = '当座' OR YokinShubetsu = '貯蓄' OR YokinShubetsu = '普通預金' OR YokinShubetsu = '当座預金'"
            ' Filters the client bank table down to rows whose YokinShubetsu is one of the five
            ' spellings listed in the filter, ordered by BankID. Accounts of any other type never
            ' reach the bank sheet. A new array is built on each access, so every read runs the
            ' filter again.
            Return CType(Me.FurikomiInyoResultData.CmmKomonsakiBank.M_CmmKomonsakiBank.Select(selectString, "BankID"), CmmKomonsakiBankData.M_CmmKomonsakiBankRow())
        End Get
    End Property

    ''' <summary>
    ''' 背景色プロパティ
    ''' </summary>
    Private ReadOnly Property assignColor() As Color
        Get
            ' Highlight colour for bank rows already present in the transfer sheet, used by
            ' AddColor and IsAdditionColor. Color.Empty is what resets a cell.
            Return Color.FromArgb(204, 255, 255)
        End Get

    End Property
#End Region

#Region "メソッド"
    ''' <summary>
    ''' Enables and relabels F5 only. F6 to F8 keep whatever state the previous handler left them
    ''' in.
    ''' </summary>
    Private Sub InitFunctionButton_shtKyoBankInfo()
        'ファンクションキーコントロール表示設定
        If Not IsNothing(Me.uclBaseFunction) Then
            With Me.uclBaseFunction
                .F5KeyText = "ガイドより追加"
                .F5Enabled = True
            End With
        End If

    End Sub
    ''' <summary>
    ''' Enables and relabels F6 to F8 for row operations on the transfer sheet. F5 is left as it
    ''' was.
    ''' </summary>
    Private Sub InitFunctionButton()
        'ファンクションキーコントロール表示設定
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

    ''' <summary>
    ''' Clears the text and disables all four function keys. It is used when a sheet is left, when
    ''' the add button gains focus, and after saving on close.
    ''' </summary>
    Private Sub DisabledFunction()
        If False = IsNothing(Me.uclBaseFunction) Then
            With Me.uclBaseFunction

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
    ''' Clears only F5. The row keys F6 to F8 are unaffected.
    ''' </summary>
    Private Sub DisabledFunction_shtKouYakushokuInfo()
        If False = IsNothing(Me.uclBaseFunction) Then
            With Me.uclBaseFunction
                .F5KeyText = String.Empty
                .F5Enabled = False
            End With
        End If
    End Sub

    ''' <summary>データ格納
    ''' </summary>
    Private Sub SetData()
        ' 振込情報

        SetDataFurikomiInfo()
        ' 取引銀行情報
        SetDataTorihikiGinkou()
    End Sub

    ''' <summary>
    ''' 孫銀行データの設定
    ''' </summary>
    Private Sub SetDataFurikomiInfo()
        ' 編集開始
        NkyCommon.SheetEditStrat(btnAffirmation, shtFurikomiInfo)

        ' クリアー
        shtFurikomiInfo.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, shtFurikomiInfo.MaxRows - 1), GrapeCity.Win.ElTabelle.DataTransferMode.Formatted)
        ' 行数拡張
        If (shtFurikomiInfo.MaxRows < FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.Count) Then
            ' The sheet only grows here, never shrinks. For example, 25 records set MaxRows to 25,
            ' and rows 20–24 each receive a DataTransferMode.All copy at column 0 and row 0's
            ' height.
            shtFurikomiInfo.MaxRows = FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.Count
            ' カレントセルの確定(MaxRowsを変更すると新規行で編集状態になるため)
            btnAffirmation.Focus()

            For rowNo As Integer = 20 To shtFurikomiInfo.MaxRows - 1
                shtFurikomiInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, shtFurikomiInfo.MaxRows - 1), New GrapeCity.Win.ElTabelle.Position(0, rowNo), GrapeCity.Win.ElTabelle.DataTransferMode.All)
                shtFurikomiInfo.Rows(rowNo).Height = shtFurikomiInfo.Rows(0).Height
            Next rowNo
            ' 表示初期化
            shtFurikomiInfo.Controller.InitSheet()
        End If

        ' 昇順ソート
        Dim ds As DataSet = New DataSet()
        ' The table is sorted by merging it into a throwaway DataSet, clearing it, and refilling
        ' it from that copy's rows selected in BankCode order. Row i of the table then lands on
        ' sheet row i in ascending BankCode order.
        ds.Merge(FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank)
        FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.Clear()
        FurikomiInyoResultData.NkyFurikomiBank.Merge(ds.Tables(0).Select(String.Empty, "BankCode"))
        If 0 < FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.Count Then
            For i As Integer = 0 To FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.Count - 1
                ' Transfer sheet columns 0–11 hold bank name, branch name, deposit type, account
                ' number, bank code, bank name furigana, branch code, branch name furigana, client
                ' name, client name furigana, FB code and FurikomiBankID. GetDataNkyFurikomiInyo
                ' reads the same positions back.
                With FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank(i)
                    ' 孫銀行名
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), .NBankName)
                    ' 孫銀行支店名
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), .NShitenName)

                    ' 孫銀行種類
                    Dim iKouzaShubetsu As Integer = CType(NullReplace.NInt(.NKozaShubetsu), Integer)
                    ' Deposit type is translated for display: a stored 4 is shown as 3, and other
                    ' values pass through. GetDataNkyFurikomiInyo maps 3 back to 4 on save. For
                    ' example, stored 4 is shown as 3 and saved as 4 again, while 1 and 2 stay
                    ' unchanged both ways.
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), iKouzaShubetsu)
                    ' 孫銀行種類
                    If (4 = iKouzaShubetsu) Then
                        iKouzaShubetsu = 3
                        shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), iKouzaShubetsu)
                    Else
                        shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), .NKozaShubetsu)
                    End If
                    ' 孫口座番号
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i), .NKozaCode)
                    ' 孫銀行コード
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i), .NBankCode)
                    ' 孫銀行名_フリガナ
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i), .NBankNameFurigana)
                    '孫支店コード
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i), .NShitenCode)
                    ' 孫銀行支店名_フリガナ
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, i), .NShitenNameFurigana)
                    '孫顧問先名
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(8, i), .NKomonsakiName)
                    '孫顧問先名_フリガナ
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(9, i), .NKomonsakiNameFurigana)
                    '孫ファームバンキングコード
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, i), .NFBCode)
                    '振込機関情報ID
                    shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(11, i), .NFurikomiBankID)
                End With
            Next i
        End If
        ' Closes the edit bracket opened at the top of this method with btnAffirmation.
        NkyCommon.SheetEditEnd(shtFurikomiInfo, False)
    End Sub

    Private Sub SetDataTorihikiGinkou()

        ' rowCount is the length of the filtered CmmKomonsakiBank array. With no matching account,
        ' the bank sheet is left as InitSheet prepared it: not cleared, not resized and not
        ' recoloured.
        Dim rowCount As Integer = Me.CmmKomonsakiBank.Length

        If rowCount <= 0 Then
            Exit Sub
        End If
        ' 編集開始
        NkyCommon.SheetEditStrat(Nothing, Me.shtTorihikiGinkou)

        '表示クリア
        Me.shtTorihikiGinkou.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, Me.shtTorihikiGinkou.MaxRows - 1), GrapeCity.Win.ElTabelle.DataTransferMode.Formatted)
        '行数初期化
        shtTorihikiGinkou.MaxRows = 20

        ' The sheet is first reset to 20 rows, then grown to rowCount if needed. For example, 23
        ' accounts give 23 rows, with rows 20–22 given the copied format and row 0's height. 12
        ' accounts leave 20 rows, 8 of them empty.
        If (Me.shtTorihikiGinkou.MaxRows < rowCount) Then
            Me.shtTorihikiGinkou.MaxRows = rowCount

            For i As Integer = 20 To Me.shtTorihikiGinkou.MaxRows - 1
                Me.shtTorihikiGinkou.Copy(New GrapeCity.Win.ElTabelle.Range(0, 0, 1, Me.shtTorihikiGinkou.MaxRows - 1), _
                New GrapeCity.Win.ElTabelle.Position(0, i), GrapeCity.Win.ElTabelle.DataTransferMode.All)
                Me.shtTorihikiGinkou.Rows(i).Height = Me.shtTorihikiGinkou.Rows(0).Height
            Next

            '表示初期化
            shtTorihikiGinkou.Controller.InitSheet()

        End If

        If rowCount > 0 Then

            For i As Integer = 0 To rowCount - 1
                ' Row i shows the i-th filtered account in BankID order: name, branch, deposit
                ' type, account number, and BankID in column 4. Column 2 ends up holding the full
                ' deposit-type text from the second SetDBValue.
                Me.shtTorihikiGinkou.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), Me.CmmKomonsakiBank(i).NBankName)
                Me.shtTorihikiGinkou.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), Me.CmmKomonsakiBank(i).NShitenName)
                Me.shtTorihikiGinkou.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), NullReplace.NStr(Me.CmmKomonsakiBank(i).NYokinShubetsu).Substring(0, 2))
                Me.shtTorihikiGinkou.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), Me.CmmKomonsakiBank(i).NYokinShubetsu)
                Me.shtTorihikiGinkou.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i), Me.CmmKomonsakiBank(i).NKozaCode)
                Me.shtTorihikiGinkou.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i), Me.CmmKomonsakiBank(i).NBankID)
            Next i

        End If
        'シート更新時に背景色を反映
        Me.IsAdditionColor()

        NkyCommon.SheetEditEnd(Me.shtTorihikiGinkou, False)
    End Sub

    ''' <summary>
    ''' Rebuilds the transfer table from the sheet. Each row with a non-blank bank name becomes a
    ''' new record, rows with a blank name are dropped even if other cells hold data, and the table
    ''' ends up sorted on its BankName column.
    ''' </summary>
    Private Sub GetDataNkyFurikomiInyo()

        ' 編集を確定する
        shtFurikomiInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
        ' 孫銀行情報
        Dim preFurikomiBankID As Integer = 0
        ' The highest existing FurikomiBankID is read before the table is cleared, and new rows
        ' are numbered from it. For example, with a maximum of 7, two rows with an empty ID cell
        ' get 8 and 9. With an empty table, numbering starts at 1.
        Dim preFurikomiBank As DataRow() = FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.Select("FurikomiBankID = MAX(FurikomiBankID)")
        If 0 < preFurikomiBank.Length Then
            preFurikomiBankID = CType(NullReplace.NInt(preFurikomiBank(0)("FurikomiBankID")), Integer)
        End If

        'クリア
        FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.Clear()

        Dim tmpStr As String
        ' Every sheet row is visited, including empty padding rows. IsBlankRow decides which rows
        ' are turned into records.
        For i As Integer = 0 To shtFurikomiInfo.MaxRows - 1
            If False = Me.IsBlankRow(i) Then

                ' テーブルより行を取得
                Dim row As NkyFurikomiBankData.M_NkyFurikomiBankRow = FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.NewM_NkyFurikomiBankRow()

                With row
                    ' テナントＩＤ
                    .JimushoID = UserContext.JimushoID

                    '内部ID
                    .NaibuID = UserContext.Komonsaki.NaibuID

                    ' 振込機関情報ID
                    tmpStr = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(11, i))).Trim()
                    ' Rows loaded by SetDataFurikomiInfo carry their ID in column 11 and keep it.
                    ' Rows filled by AssignFurikomi or typed in have an empty column 11 and get
                    ' the next number.
                    If String.Empty.Equals(tmpStr) Then

                        ' 新しいIDを採番
                        preFurikomiBankID = preFurikomiBankID + 1

                        .FurikomiBankID = preFurikomiBankID
                    Else

                        .FurikomiBankID = NullReplace.NInt(tmpStr)
                    End If


                    ' 開始年月日
                    .StartYmd = "00000000"
                    ' 終了年月日
                    .EndYmd = "99999999"
                    ' 孫銀行名
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim()) Then
                        ' Like every text cell below, a bank name that is blank after trimming is
                        ' stored as DBNull, and anything else is stored trimmed. The fixed
                        ' StartYmd and EndYmd just above are written to every rebuilt row.
                        .NBankName = System.DBNull.Value
                    Else
                        .NBankName = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim()
                    End If
                    ' 孫銀行支店名
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).Trim()) Then
                        .NShitenName = System.DBNull.Value
                    Else
                        .NShitenName = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).Trim()
                    End If
                    ' 孫預金種別
                    Dim iYokinShubetsu As Integer = CType(NullReplace.NInt(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))), Integer)

                    ' Reverses the display mapping used on load. A shown 3 is stored as 4 and 0 is
                    ' stored as DBNull. Any other value is stored as the cell value itself,
                    ' untrimmed.
                    If (3 = iYokinShubetsu) Then
                        .NKozaShubetsu = 4
                    ElseIf (0 = iYokinShubetsu) Then
                        .NKozaShubetsu = System.DBNull.Value
                    Else
                        .NKozaShubetsu = shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))
                    End If

                    ' 孫口座番号
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i))).Trim()) Then
                        .NKozaCode = System.DBNull.Value
                    Else
                        .NKozaCode = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i))).Trim()
                    End If
                    ' 孫銀行コード
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i))).Trim()) Then
                        .NBankCode = System.DBNull.Value
                    Else
                        ' Bank codes are left-padded with zeros to 4 characters, and branch codes
                        ' below are padded to 3. For example, '5' becomes '0005' and '12' becomes
                        ' '012'. Longer input is kept as typed, because PadLeft never truncates.
                        .NBankCode = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i))).Trim().PadLeft(4, "0"c)
                    End If

                    ' 孫銀行名フリガナ
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i))).Trim()) Then
                        .NBankNameFurigana = System.DBNull.Value
                    Else
                        .NBankNameFurigana = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i))).Trim()
                    End If
                    ' 孫支店コード
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i))).Trim()) Then
                        .NShitenCode = System.DBNull.Value
                    Else
                        .NShitenCode = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i))).Trim().PadLeft(3, "0"c)
                    End If

                    ' 孫支店名フリガナ
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(7, i))).Trim()) Then
                        .NShitenNameFurigana = System.DBNull.Value
                    Else
                        .NShitenNameFurigana = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(7, i))).Trim()
                    End If
                    ' 孫顧問先名
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(8, i))).Trim()) Then
                        .NKomonsakiName = System.DBNull.Value
                    Else
                        .NKomonsakiName = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(8, i))).Trim()
                    End If
                    ' 孫顧問先名フリガナ
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(9, i))).Trim()) Then
                        .NKomonsakiNameFurigana = System.DBNull.Value
                    Else
                        .NKomonsakiNameFurigana = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(9, i))).Trim()
                    End If
                    ' 孫ファームバンキングコード
                    If String.Empty.Equals(NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(10, i))).Trim()) Then
                        .NFBCode = System.DBNull.Value
                    Else
                        .NFBCode = NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(10, i))).Trim()
                    End If
                    ' LastUpdateUserID is set to the current user on every rebuilt row, including
                    ' rows the user never touched, because all records are recreated.
                    .LastUpdateUserID = UserContext.User.UserID

                End With
                ' Rows are added in sheet order, and the sort below reorders them.
                FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.AddM_NkyFurikomiBankRow(row)
            End If
        Next i
        ' 昇順ソート
        Dim ds As DataSet = New DataSet()
        ' Same merge, clear and select sort as in SetDataFurikomiInfo, but by BankName instead of
        ' BankCode. The saved table and the freshly loaded sheet therefore use different orders.
        ds.Merge(FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank)
        FurikomiInyoResultData.NkyFurikomiBank.M_NkyFurikomiBank.Clear()
        FurikomiInyoResultData.NkyFurikomiBank.Merge(ds.Tables(0).Select(String.Empty, "BankName"))

    End Sub

    ''' <summary>
    ''' Collects the selected bank-sheet rows into the local table datase. Blank rows are skipped,
    ''' as is any name, branch, type and account combination already in datase or on the transfer
    ''' sheet. Each accepted bank row is coloured, and the accepted rows are then written into
    ''' transfer rows through AssignFurikomi.
    ''' </summary>
    Private Sub AddDataNkyFurikomi()
        Dim kamoku As String
        Dim shiten As String
        Dim shubetsu As String
        Dim code As String
        Dim gicode As String
        ' maxrrows is the row count beyond which the transfer sheet is re-initialised after rows
        ' were written.
        Dim maxrrows As Integer = 20
        Dim adddatarow As DataRow
        Dim datase As DataSet = New DataSet
        datase.Tables.Add()

        datase.Tables(0).Columns.Add("BankName")
        datase.Tables(0).Columns.Add("ShitenName")
        datase.Tables(0).Columns.Add("KozaShubetsu")
        datase.Tables(0).Columns.Add("KozaCode")
        datase.Tables(0).Columns.Add("BankCode")
        '選択した全てのセルを追加
        Dim irngDeleteRows As GrapeCity.Win.ElTabelle.Range
        ' Every block of the current bank-sheet selection is walked row by row from TopRow to
        ' BottomRow. Nothing is removed from either sheet here.
        Dim areadeleteRows As GrapeCity.Win.ElTabelle.Range() = Me.shtTorihikiGinkou.GetBlocks(GrapeCity.Win.ElTabelle.BlocksType.All)
        ' 追加行
        For Each irngDeleteRows In areadeleteRows
            Dim lngEndRowNo As Integer
            lngEndRowNo = CType(irngDeleteRows, Global.GrapeCity.Win.ElTabelle.Range).BottomRow
            Dim lngRowNo As Integer
            lngRowNo = CType(irngDeleteRows, Global.GrapeCity.Win.ElTabelle.Range).TopRow
            While (lngRowNo <= lngEndRowNo)
                Dim tmp As String
                ' A row is skipped only when name, branch, type and account are all blank. A
                ' non-blank branch or type jumps straight to GoTopText, and a blank name with a
                ' non-blank account also falls through to GoTopText.
                tmp = String.Empty

                ' 空行ならば、行追加終了
                If tmp.Equals(NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, lngRowNo))).TrimEnd()) Then
                    tmp = String.Empty
                    If False = tmp.Equals(NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, lngRowNo))).TrimEnd()) Then
                        GoTo GoTopText
                    End If
                    tmp = String.Empty
                    If False = tmp.Equals(NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, lngRowNo))).TrimEnd()) Then
                        GoTo GoTopText
                    End If
                    tmp = String.Empty
                    If tmp.Equals(NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, lngRowNo))).TrimEnd()) Then
                        GoTo GoStnext
                    End If
                End If
GoTopText:
                ' Name, branch and account are trimmed here, but the deposit type is passed as
                ' read. IsAddBankName trims it itself for its comparisons.
                kamoku = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, lngRowNo))).Trim()
                shiten = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, lngRowNo))).Trim()
                shubetsu = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, lngRowNo)))
                code = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, lngRowNo))).Trim()

                '取引銀行情報の内容が孫銀行に存在しない場合、追加処理を行う
                If Me.IsAddBankName(datase, kamoku, shiten, shubetsu, code) Then
                    '追加行の背景色を設定
                    Me.AddColor(lngRowNo)

                    ' The values are re-read from the sheet and trimmed, the deposit type
                    ' included. BankCode is set to DBNull because columns 0–3 of the bank sheet
                    ' carry no bank code.
                    adddatarow = datase.Tables(0).NewRow
                    '追加対象行を追加
                    adddatarow.Item("BankName") = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, lngRowNo))).Trim()
                    adddatarow.Item("ShitenName") = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, lngRowNo))).Trim()
                    adddatarow.Item("KozaShubetsu") = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, lngRowNo))).Trim()
                    adddatarow.Item("KozaCode") = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, lngRowNo))).Trim()
                    adddatarow.Item("BankCode") = System.DBNull.Value
                    datase.Tables(0).Rows.Add(adddatarow)
                End If

                ''行位置を次へ
GoStnext:
                lngRowNo = lngRowNo + 1
            End While

        Next
        ' When no selected row was new, nothing is written, the sheet is not re-initialised and no
        ' EnterCell is sent.
        If 0 < datase.Tables(0).Rows.Count Then
            Dim ds As DataSet = New DataSet()
            Dim j As Integer
            ' Same merge, clear and select sort as elsewhere, ordering the collected rows by
            ' BankCode before they are written into the transfer sheet.
            ds.Merge(datase.Tables(0))
            datase.Clear()
            datase.Merge(ds.Tables(0).Select(String.Empty, "BankCode"))
            For j = 0 To (datase.Tables(0).Rows.Count - 1)
                ' Columns are read by index in the order they were added: 0 name, 1 branch, 2
                ' type, 3 account, 4 bank code.
                kamoku = NullReplace.NStr(datase.Tables(0).Rows(j)(0))
                gicode = NullReplace.NStr(datase.Tables(0).Rows(j)(4))
                code = NullReplace.NStr(datase.Tables(0).Rows(j)(3))
                shubetsu = NullReplace.NStr(datase.Tables(0).Rows(j)(2))
                shiten = NullReplace.NStr(datase.Tables(0).Rows(j)(1))
                Me.AssignFurikomi(kamoku, shiten, shubetsu, code, gicode)
            Next

            ' InitSheet runs again only if AssignFurikomi had to grow the transfer sheet beyond 20
            ' rows.
            If maxrrows < Me.shtFurikomiInfo.MaxRows Then
                'シートの更新
                Me.shtFurikomiInfo.Controller.InitSheet()
            End If

            ' 編集を確定する
            shtFurikomiInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)
        End If
    End Sub

    ''' <summary>
    ''' 孫銀行存在判定
    ''' </summary>
    ''' <param name="ds">孫銀行</param>
    ''' <param name="bankname">孫銀行名</param>
    ''' <param name="shitenName">孫銀行支店名</param>
    ''' <param name="yokinShubetsu">孫預金種別</param>
    ''' <param name="kozaCode">孫口座番号</param>
    ''' <returns>True:存在しない（追加する）、False:存在する</returns>
    Private Function IsAddBankName(ByVal ds As DataSet, ByVal bankname As String, ByVal shitenName As String, ByVal yokinShubetsu As String, ByVal kozaCode As String) As Boolean
        '登録済データの確認
        For j As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' The first loop checks candidates already collected in ds, and the second checks the
            ' rows on the transfer sheet. A match on all four trimmed values in either one returns
            ' False, meaning do not add. String.Equals makes the comparison exact and
            ' case-sensitive, apart from the surrounding spaces removed by Trim.
            If String.Empty.Trim().Equals(bankname) Then
                If False = String.Empty.Trim().Equals(shitenName) Then
                    GoTo GoGotCheck
                End If
                If False = String.Empty.Trim().Equals(yokinShubetsu) Then
                    GoTo GoGotCheck
                End If
                If String.Empty.Trim().Equals(kozaCode) Then
                    GoTo GoContCheck
                End If
            End If
GoGotCheck:
            '銀行が一致していれば、次のチェックを行う（支店名）
            If bankname.Trim().Equals(NullReplace.NStr(ds.Tables(0).Rows(j).Item("BankName")).Trim()) Then
                '支店名が一致していれば、次のチェックを行う(預金種別)
                If shitenName.Trim().Equals(NullReplace.NStr(ds.Tables(0).Rows(j).Item("ShitenName")).Trim()) Then
                    '預金種別が一致していれば、次のチェックを行う(口座番号)
                    If yokinShubetsu.Trim().Equals(NullReplace.NStr(ds.Tables(0).Rows(j).Item("KozaShubetsu")).Trim()) Then
                        '口座番号が一致しているならば、追加しない。
                        If kozaCode.Trim().Equals(NullReplace.NStr(ds.Tables(0).Rows(j).Item("KozaCode")).Trim()) Then
                            ' An exact match on all four values in the pending table means the
                            ' same bank row was selected twice, for example through overlapping
                            ' selection blocks.
                            Return False

                        End If
                    End If
                End If
            End If
GoContCheck:
        Next

        '表示しているシートに対して確認
        For rowNo As Integer = 0 To Me.shtFurikomiInfo.MaxRows - 1
            ' All MaxRows transfer rows are scanned, including empty padding rows. An empty sheet
            ' row can only match an all-empty candidate, and the blank pre-check skips such a
            ' candidate.
            If String.Empty.Trim().Equals(bankname) Then
                If False = String.Empty.Trim().Equals(shitenName) Then
                    GoTo GotCheck
                End If
                If False = String.Empty.Trim().Equals(yokinShubetsu) Then
                    GoTo GotCheck
                End If
                If String.Empty.Trim().Equals(kozaCode) Then
                    GoTo ContCheck
                End If
            End If
GotCheck:
            '銀行が一致していれば、次のチェックを行う（支店名）
            If Trim(bankname).Equals(NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, rowNo))).Trim()) Then
                '支店名が一致していれば、次のチェックを行う(預金種別)
                If Trim(shitenName).Equals(NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, rowNo))).Trim()) Then
                    '預金種別が一致していれば、次のチェックを行う(口座番号)
                    If Trim(yokinShubetsu).Equals(NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, rowNo))).Trim()) Then
                        '口座番号が一致しているならば、追加しない。
                        If Trim(kozaCode).Equals(NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, rowNo))).Trim()) Then
                            ' Also returns False when the transfer sheet already holds the same
                            ' name, branch, type and account. Such a bank row is therefore neither
                            ' copied again nor newly coloured by AddColor.
                            Return False

                        End If
                    End If
                End If
            End If
ContCheck:
        Next
        ' True means no match in either source, and the caller adds the row and colours it.
        Return True

    End Function

    ''' <summary>
    ''' Writes only columns 0–4 of the target row. Column 11 stays empty, so GetDataNkyFurikomiInyo
    ''' later assigns a new FurikomiBankID to the row.
    ''' </summary>
    Private Sub AssignFurikomi(ByVal bankName As String, ByVal shitenName As String, ByVal kozaShubetsu As String, ByVal kozaCode As String, ByVal giCode As String)

        ' GetBlankBankRow returns the first transfer row whose name, branch, type and account
        ' cells are all empty, or -1 when there is none.
        Dim insertRow As Integer = Me.GetBlankBankRow(Me.shtFurikomiInfo)
        Dim rowCount As Integer

        ' With no blank row, the sheet grows by one. The new last row gets a DataTransferMode.All
        ' copy and row 0's height, and the values are written there. For example, 20 full rows
        ' become 21, and row 20 is filled.
        If -1 = insertRow Then
            Me.shtFurikomiInfo.MaxRows = Me.shtFurikomiInfo.MaxRows + 1
            rowCount = Me.shtFurikomiInfo.MaxRows
            Me.shtFurikomiInfo.Copy(New GrapeCity.Win.ElTabelle.Range(0, 1, 0, 0), New GrapeCity.Win.ElTabelle.Position(0, rowCount - 1), GrapeCity.Win.ElTabelle.DataTransferMode.All)
            Me.shtFurikomiInfo.Rows(rowCount - 1).Height = Me.shtFurikomiInfo.Rows(0).Height
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, rowCount - 1), bankName)
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, rowCount - 1), shitenName)
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, rowCount - 1), kozaShubetsu)
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, rowCount - 1), kozaCode)
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, rowCount - 1), giCode)

        Else
            ''あったら書き込む
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, insertRow), bankName)
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, insertRow), shitenName)
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, insertRow), kozaShubetsu)
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, insertRow), kozaCode)
            Me.shtFurikomiInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, insertRow), giCode)
        End If
    End Sub

    Private Function GetBlankBankRow(ByVal sht As JalnorexSheetEx) As Integer

        ' Column 0 is read through sht's cell indexer, but columns 1–3 are always read from
        ' shtFurikomiInfo. The result is therefore only meaningful when sht is shtFurikomiInfo, as
        ' in AssignFurikomi.
        For i As Integer = 0 To sht.Rows.Count - 1
            If String.Empty.Equals(Trim(CType(sht(0, i).Value, String))) Then
                Dim tmp As String
                tmp = String.Empty
                ' 空行ならば、行追加終了
                If tmp.Equals(NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd()) Then
                    tmp = String.Empty
                    If tmp.Equals(NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd()) Then
                        tmp = String.Empty
                        If tmp.Equals(NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i))).TrimEnd()) Then
                            Return i

                        End If
                    End If
                End If
            End If

        Next
        Return -1
    End Function

    ''' <summary>
    ''' 渡されたインデックス番号の行が空行かどうか
    ''' </summary>
    Private Function IsBlankRow(ByVal row As Integer) As Boolean

        ' Only column 0 decides. For example, a row with an account number but no bank name counts
        ' as blank and is skipped by GetDataNkyFurikomiInyo.
        If 0 < NullReplace.NStr(shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, row))).Trim().Length Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' 取引銀行情報のうち振込情報に登録済みの行に背景色を付ける
    ''' </summary>
    Private Sub IsAdditionColor()

        ' First resets columns 0–4 of every bank row to Color.Empty. Then, for each transfer row
        ' that is not fully empty, it colours columns 0–3 of the first bank row whose trimmed
        ' name, branch, type and account all match.
        Dim i As Integer
        Dim furikomiBankName As String
        Dim furikomiShitenName As String
        Dim furikomiKozaShubetsu As String
        Dim furikomiKozaCode As String

        '背景色を初期色に戻す
        For i = 0 To Me.shtTorihikiGinkou.MaxRows - 1
            ' 初期色に戻す
            Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
            Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
            Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(2, i), Color.Empty)
            Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(3, i), Color.Empty)
            Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(4, i), Color.Empty)
        Next

        For i = 0 To Me.shtFurikomiInfo.MaxRows - 1

            furikomiBankName = NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim()
            furikomiShitenName = NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).Trim()
            furikomiKozaShubetsu = NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).Trim()
            furikomiKozaCode = NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i))).Trim()

            ' A transfer row with all four key cells empty is skipped by Continue For. If any of
            ' the four is filled, control goes on to the matching loop.
            If String.Empty.Equals(furikomiBankName) Then
                If False = String.Empty.Equals(furikomiShitenName) Then
                    GoTo GoContinue
                End If
                If False = String.Empty.Equals(furikomiKozaShubetsu) Then
                    GoTo GoContinue
                End If
                If String.Empty.Equals(furikomiKozaCode) Then
                    Continue For
                End If
            End If
GoContinue:
            Dim iRowCounter As Integer
            Dim kamoku As String
            Dim shiten As String
            Dim shubetsu As String
            Dim code As String

            ' Bank rows with all four cells empty are skipped the same way, so empty padding rows
            ' never take the highlight.
            For iRowCounter = 0 To Me.shtTorihikiGinkou.MaxRows - 1
                kamoku = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, iRowCounter))).Trim()
                shiten = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, iRowCounter))).Trim()
                shubetsu = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, iRowCounter))).Trim()
                code = NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, iRowCounter))).Trim()

                If String.Empty.Equals(kamoku) Then
                    If False = String.Empty.Equals(shiten) Then
                        GoTo GoContine
                    End If
                    If False = String.Empty.Equals(shubetsu) Then
                        GoTo GoContine
                    End If
                    If String.Empty.Equals(code) Then
                        Continue For
                    End If
                End If
GoContine:
                ' All four values must be equal as trimmed strings, compared exactly and
                ' case-sensitively. A difference in any one of them leaves the bank row
                ' uncoloured.
                If furikomiBankName.Equals(kamoku) _
                AndAlso furikomiShitenName.Equals(shiten) _
                AndAlso furikomiKozaShubetsu.Equals(shubetsu) _
                AndAlso furikomiKozaCode.Equals(code) Then
                    Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, iRowCounter), Me.assignColor)
                    Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, iRowCounter), Me.assignColor)
                    Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(2, iRowCounter), Me.assignColor)
                    Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(3, iRowCounter), Me.assignColor)
                    ' Exit For stops at the first match. If several bank rows hold identical
                    ' values, one transfer row colours only the first of them.
                    Exit For
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' 取引銀行情報の背景色追加を行う
    ''' </summary>
    ''' <param name="row">対象行</param>
    Private Sub AddColor(ByVal row As Integer)
        ' Colours columns 0–3 of one bank row. AddDataNkyFurikomi calls this as rows are accepted,
        ' and the next IsAdditionColor call recomputes all colours from scratch.
        Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, row), Me.assignColor)
        Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, row), Me.assignColor)
        Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(2, row), Me.assignColor)
        Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(3, row), Me.assignColor)
    End Sub

    ''' <summary>
    ''' 取引銀行情報の背景色削除を行う
    ''' </summary>
    ''' <param name="name">削除するに該当する孫銀行名称</param>
    Private Sub DeleteColor(ByVal name As String)

        ' Clears columns 0–3 of the first bank row whose trimmed name equals name, and stops
        ' there. Later rows with the same name keep their colour.
        For i As Integer = 0 To Me.shtTorihikiGinkou.MaxRows - 1
            If name.Equals(NullReplace.NStr(Me.shtTorihikiGinkou.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).Trim()) Then
                Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(0, i), Color.Empty)
                Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(1, i), Color.Empty)
                Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(2, i), Color.Empty)
                Me.shtTorihikiGinkou.Controller.SetCellBackColor(New GrapeCity.Win.ElTabelle.Position(3, i), Color.Empty)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' 前の画面の入力データを取得する
    ''' </summary>
    Private Sub SetPreFurikomiBankData()

        ' Copies the trimmed four key cells of the transfer row at the active position into the
        ' pre* fields. F7 calls this right after inserting a row.
        Me.preFurikomiBankName = NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, Me.shtFurikomiInfo.ActivePosition.Row))).Trim()
        Me.preFurikomiShitenName = NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, Me.shtFurikomiInfo.ActivePosition.Row))).Trim()
        Me.preFurikomiKozaShubetsu = NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, Me.shtFurikomiInfo.ActivePosition.Row))).Trim()
        Me.preFurikomiKozaCode = NullReplace.NStr(Me.shtFurikomiInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, Me.shtFurikomiInfo.ActivePosition.Row))).Trim()
    End Sub

    ''' <summary>
    ''' 口座名の作成
    ''' </summary>
    ''' <param name="intKouza">口座種別の値</param>
    Private Function MakeKouzaName(ByVal intKouza As String) As String
        ' Maps the deposit-type codes "1", "2" and "4" to their names. Any other value falls
        ' through the Select Case, so the function returns Nothing.
        Select Case intKouza
            Case "1"
                Return "普通"

            Case "2"
                Return "当座"

            Case "4"
                Return "貯蓄"

        End Select

    End Function

    Private Sub shtTorihikiGinkou_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtTorihikiGinkou.ValueChanged

    End Sub

#End Region

End Class
