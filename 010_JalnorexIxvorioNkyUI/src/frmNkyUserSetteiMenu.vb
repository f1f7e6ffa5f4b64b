''' <summary>
''' Lets the user assign menu buttons from four menu pages to numbered slots in a two-half sheet,
''' and saves that assignment either per office or per user ID. Load takes an exclusive lock, reads
''' which setting unit is stored and loads the matching saved rows. It then walks the page controls
''' to build m_MenuIDList, which maps a "page number + button number" code to a menu ID and a
''' caption, blanks out hidden menus and fills the sheet. Picking a button through click, mouse
''' down, Add or F6 writes its code into the active slot. Leaving a cell, F3, F9, a unit switch and
''' closing all run ErrorCheck, which rejects unknown and duplicate codes. Saving rebuilds the data
''' table from the sheet, replaces the stored rows through the gateway and records the unit in use;
''' the lock is released only when the close goes ahead.
''' </summary>
Public Class frmNkyUserSetteiMenu
    Inherits frmNkyBase
    Implements INkyMenuForm
    Implements INkyUserMenuSettei

#Region "メンバー変数"

    ''' <summary>
    ''' Message ID that ErrorCheck shows when the same code appears in two slots.
    ''' </summary>
    Private Const m_MessageID As String = "Nky_Err_duplicateMenuNumber"

    ''' <summary>
    ''' Holds the message ID of the last failed duplicate check; ErrorCheck resets it to empty on
    ''' every call.
    ''' </summary>
    Private ErrorMessage As String = ""
    ''' <summary>
    ''' Gates the LeaveCell validation. It is turned off while code edits cells or moves focus
    ''' itself (F8, OnClick, Closing), so those steps cannot trigger ErrorCheck and cancel the cell
    ''' move.
    ''' </summary>
    Private LeaveCellCheck As Boolean = True

    ''' <summary>
    ''' ユーザ設定メニュー選択メニューの列番号
    ''' </summary>
    Private Const LeftSelectMenuNumber As Int32 = 1
    ''' <summary>
    ''' Each half of the sheet has three columns: slot number, selected code and menu ID. Columns 1
    ''' and 4 are the code columns of the left and right halves.
    ''' </summary>
    Private Const RightSelectMenuNumber As Int32 = 4

    ''' <summary>
    ''' Menu control data, loaded in Load and exposed through the MenuData property.
    ''' </summary>
    Private m_MenuData As Data.NkyMenuControlData
    ''' <summary>
    ''' Saved slot rows for the current setting unit. SetDBData reads them, MakeUserMenuDBData
    ''' rebuilds them and DeleteInsert writes them back.
    ''' </summary>
    Private m_UserMenuData As Data.NkyUserSetteiMenuData

    ''' <summary>
    ''' F12キーを使用しているかのフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private IsF12Flag As Boolean = False
    ''' <summary>
    ''' メニュー情報の格納配列の要素数
    ''' </summary>
    Private m_MenuIDListCount As Integer = 0
    ''' <summary>
    ''' メニュー情報格納配列
    ''' </summary>
    Private m_MenuIDList(2, 0) As String

    ''' <summary>
    ''' While False, optJimusho_CheckedChanged ignores radio changes. Load, F3 and the rollback in
    ''' SetteiTaniChange clear it while they flip the radios themselves, so a switch is not
    ''' processed twice.
    ''' </summary>
    Private IsSetteiTaniChange As Boolean = False

    ''' <summary>
    ''' Row 1 holds the menu IDs to hide and row 0 the code that ButtonVisible returns for each. It
    ''' is rebuilt on every combo change.
    ''' </summary>
    Private m_InvisibleMenuList(1, 0) As String

    ''' <summary>
    ''' Number of entries in m_InvisibleMenuList, taken from the list built in
    ''' cmbHyojiMenu_SelectedIndexChanged.
    ''' </summary>
    Private m_InvisibleMenuCount As Integer

    ''' <summary>シートの座標</summary>
    Private m_TempRow As Integer = -1, m_TempCol As Integer = -1

    ''' <summary>ツールチップ</summary>
    Private m_Tooltip As New System.Windows.Forms.ToolTip()

    ''' <summary>
    ''' The four menu pages. Load creates them, SetPanel swaps them in and out of pnlPage, and the
    ''' Disposed handler frees them.
    ''' </summary>
    Private jizenToroku As frmNkyMenuPageJizenToroku
    Private kyuyoShori As frmNkyMenuPageKyuyoShori
    Private shoyoShori As frmNkyMenuPageShoyoShori
    Private shahoShori As frmNkyMenuPageShahoShori

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Menu control data for the INkyMenuForm interface; Load overwrites it with fresh data from
    ''' the gateway.
    ''' </summary>
    Public Property MenuData As Data.NkyMenuControlData Implements INkyMenuForm.MenuData
        Get
            MenuData = m_MenuData
        End Get
        Set(ByVal Value As Data.NkyMenuControlData)
            m_MenuData = Value
        End Set
    End Property

#End Region

#Region "ロードイベント"
    Private Sub frmNkyUserSetteiMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        '排他制御
        ExclusionRegist()     '実行キーを入れて処理
        ' When the lock fails nothing is loaded. Closing also skips saving in this case and checks
        ' this same flag.
        If IsExclusionError Then
            Exit Sub
        End If

        'シートにデータの設定中はイベントが発生するため一度フラグをオフにしておく
        IsSetteiTaniChange = False

        ' A stored kbn of "1" means the user-ID unit and anything else means the office unit,
        ' matching the values written by SetUserSetteiMenuKbn.
        Dim fwkGw As New Framework.UI.ServiceGateway.FwkUserInfoLogicGW

        'ユーザーID単位のデータの場合
        If fwkGw.GetNkyUserSetteiMenuKbn(UserContext) = "1" Then
            optUserID.Checked = True
            'ユーザー設定メニュー情報取得
            Dim gw As New ServiceGateway.NkyUserSetteiMenuLogicGW
            m_UserMenuData = gw.GetUserSetteiMenuDataUser(UserContext)
        Else
            optJimusho.Checked = True
            Dim gw As New ServiceGateway.NkyUserSetteiMenuLogicGW
            m_UserMenuData = gw.GetUserSetteiMenuData(UserContext)
        End If

        ' Client users are fixed to the user-ID unit and F3, which switches units, is disabled.
        ' The radio change here is ignored because IsSetteiTaniChange is still False.
        If UserContext.User.IsKomonsakiUser() Then
            optJimusho.Enabled = False
            optUserID.Checked = True
            optUserID.Enabled = False
            lblJimushoChuki1.Enabled = False
            lblJimushoChuki2.Enabled = False
            Me.uclBaseFunction.F3KeyText = ""
            Me.uclBaseFunction.F3Enabled = False
        End If

        '画面の表示項目値設定
        Dim NkyGw As New ServiceGateway.NkyMenuControlLogicGW
        ' Refreshes the menu control data from the gateway for the current user.
        m_MenuData = NkyGw.GetMenuControlData(UserContext)

        ' The pages must exist before SetComboItem, because selecting a combo item calls SetPanel
        ' and ButtonVisible with them.
        jizenToroku = New frmNkyMenuPageJizenToroku
        kyuyoShori = New frmNkyMenuPageKyuyoShori
        shoyoShori = New frmNkyMenuPageShoyoShori
        shahoShori = New frmNkyMenuPageShahoShori

        Dim iComboIndex As Integer


        'コンボボックスアイテム
        Call SetComboItem()


        'グループメニューコンボボックスの一番上の行を選択
        For iComboIndex = cmbHyojiMenu.Items.Count - 1 To 0 Step -1
            ' Selecting from the last item down to the first runs SelectedIndexChanged for each
            ' page, which shows it and hides its buttons. The loop ends with the first item
            ' selected.
            cmbHyojiMenu.SelectedIndex = iComboIndex
        Next

        ' Builds the code table from all four pages. CInt("02") gives 2, so a button with
        ' MenuNumber 3 on page "02" gets the code "23".
        MakeMenuIDListData("01", jizenToroku)
        MakeMenuIDListData("02", kyuyoShori)
        MakeMenuIDListData("03", shoyoShori)
        MakeMenuIDListData("04", shahoShori)

        ' Entries whose menu ID is in the hidden list get the code "NULL" and an empty caption, so
        ' GetMenuID, ErrorCheck and tooltips no longer resolve a typed code to them.
        For i = 0 To m_MenuIDListCount - 1
            For j = 0 To m_InvisibleMenuCount - 1
                If m_MenuIDList(1, i).Equals(m_InvisibleMenuList(1, j)) Then
                    m_MenuIDList(0, i) = "NULL"
                    m_MenuIDList(2, i) = ""
                End If
            Next
        Next
        ' Resets the cells, then fills the code and ID columns from the saved rows.
        shtUserSetteiMenu.Controller.InitCell()
        Call SetMenuListData()

        Dim i2 As Integer
        ' Slot number and ID columns cannot be activated, so the cursor only lands on code columns
        ' 1 and 4. F3, F9, LeaveCell and Closing rely on this when they write to the column right
        ' of the active one.
        For i2 = 0 To shtUserSetteiMenu.MaxRows - 1
            shtUserSetteiMenu(0, i2).CanActivate = False
            shtUserSetteiMenu(2, i2).CanActivate = False
            shtUserSetteiMenu(3, i2).CanActivate = False
            shtUserSetteiMenu(5, i2).CanActivate = False
        Next

        ' The Tab key moves the cursor between cells.
        Me.shtUserSetteiMenu.Controller.IsCellMoveOnTab = True

        ' Unit switching is enabled only after the sheet has been filled.
        IsSetteiTaniChange = True

    End Sub
#End Region

#Region "コンボボックス SelectedIndexChanged"
    Private Sub cmbHyojiMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHyojiMenu.SelectedIndexChanged
        Dim AryList As New ArrayList
        AryList.Add("mnuNkyNenchoRendoSetting")
        AryList.Add("mnuNkyUserSetteiMenu")
        ' The hidden list is rebuilt from these two menu IDs on every selection.
        m_InvisibleMenuCount = AryList.Count()
        ' ReDim without Preserve clears both rows. The upper bound equals the count, so there is
        ' one spare element.
        ReDim m_InvisibleMenuList(1, m_InvisibleMenuCount)
        Dim i As Integer
        Dim j As Integer


        For i = 0 To AryList.Count - 1
            m_InvisibleMenuList(1, i) = AryList(i)
        Next


        ' The case is chosen by the item's text from SetComboItem. Item 04 lists both captions
        ' because its text depends on the start of the fiscal year.
        Select Case cmbHyojiMenu.Value
            Case "01：事前登録処理"

                ' Only the first page hides the listed menu IDs, storing each one's code in row 0.
                For j = 0 To m_InvisibleMenuCount - 1
                    m_InvisibleMenuList(0, j) = ButtonVisible(jizenToroku, m_InvisibleMenuList(1, j))
                Next
                SetPanel(jizenToroku)

            Case "02：給与関連処理"

                SetPanel(kyuyoShori)

            Case "03：賞与関連処理"

                SetPanel(shoyoShori)

            Case "04：社会保険・労働保険・所得拡大促進税制", "04：社会保険・労働保険・賃上げ促進税制"

                ' The office station output button is disabled for fiscal years before a fixed
                ' threshold year, or when the client's Kubun is 1.
                If UserContext.Komonsaki.ToJigyoNendo.Year < 2021 OrElse UserContext.Komonsaki.Kubun = 1 Then
                    'Nky_Info_009
                    shahoShori.btnOfficeStationOutput.Enabled = False
                End If
                SetPanel(shahoShori)
        End Select

    End Sub
#End Region

#Region "ファンクションイベント"

    ''' <summary>
    ''' F3
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclFunction_F3KeyDown() Handles uclBaseFunction.F3KeyDown

        ' Ends cell editing, then stores the ID for the code typed in the active cell so the ID
        ' column matches before validation runs.
        shtUserSetteiMenu.EditState = False

        Dim pos As New GrapeCity.Win.ElTabelle.Position
        pos = shtUserSetteiMenu.ActivePosition()

        shtUserSetteiMenu.Item(pos.Column + 1, pos.Row).Value = GetMenuID(shtUserSetteiMenu.Item(pos.Column, pos.Row).Text)

        ' Flips the radios with the change handler muted, then calls SetteiTaniChange directly so
        ' the switch runs exactly once. If the check fails, SetteiTaniChange flips the radios
        ' back.
        IsSetteiTaniChange = False

        '設定単位の変更
        If optJimusho.Checked Then
            optJimusho.Checked = False
            optUserID.Checked = True
        Else
            optJimusho.Checked = True
            optUserID.Checked = False
        End If

        Call SetteiTaniChange()

        IsSetteiTaniChange = True

        'otherButtonからフォーカスを外しておく
        btnAffirmation.Focus()
        ' Focus goes to the confirm button and then back to the sheet, so no page button keeps
        ' focus.
        shtUserSetteiMenu.Focus()

    End Sub

    ''' <summary>
    ''' F9
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclFunction_F9KeyDown() Handles uclBaseFunction.F9KeyDown
        ' Commits the edit and syncs the active row's ID, as F3 does, before validating.
        shtUserSetteiMenu.EditState = False
        Dim pos As New GrapeCity.Win.ElTabelle.Position
        pos = shtUserSetteiMenu.ActivePosition()

        shtUserSetteiMenu.Item(pos.Column + 1, pos.Row).Value = GetMenuID(shtUserSetteiMenu.Item(pos.Column, pos.Row).Text)
        '入力チェック

        If ErrorCheck() Then
            ' Once the check passes, the sheet is saved under the current unit, the unit is
            ' recorded and the preview opens as a modal dialog.
            Dim frm3010 As New frmNkyUserMenuPreview
            'データ設定
            MakeUserMenuDBData()
            '登録
            DeleteInsert(optUserID.Checked)
            Call SetUserSetteiMenuKbn()

            Call Framework.UI.FormController.Instance.ShowDialog(frm3010, Me, Nothing)
        End If
    End Sub

#End Region

#Region "LeaveCell時のエラーチェック(オススメシート)"
    Private Sub shtUserSetteiMenu_LeaveCell(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtUserSetteiMenu.LeaveCell

        If LeaveCellCheck Then

            Dim iCol As Integer = shtUserSetteiMenu.ActivePosition.Column
            Dim iRow As Integer = shtUserSetteiMenu.ActivePosition.Row

            ' Fills the ID column for the cell being left. A failed check cancels the move and
            ' keeps the cursor on the bad cell.
            shtUserSetteiMenu(iCol + 1, shtUserSetteiMenu.ActivePosition.Row).Value = GetMenuID(shtUserSetteiMenu.Item(iCol, iRow).Text)

            If Not ErrorCheck() Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub
#End Region

#Region "コマンド操作"

    ''' <summary>
    ''' F8
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F8KeyDown() Handles uclBaseFunction.F8KeyDown
        ' Maps any column in a half to that half's code column. For example, column 5 gives (5 \
        ' 3) * 3 + 1 = 4, and columns 0 to 2 give 1.
        Dim MenuNumberCol As Integer = (shtUserSetteiMenu.ActivePosition.Column \ 3) * 3 + 1
        Dim ActiveRow As Integer = shtUserSetteiMenu.ActivePosition.Row

        shtUserSetteiMenu.Redraw = False
        ' Validation is muted so clearing the code cannot cancel a cell move.
        LeaveCellCheck = False

        'セルを削除
        shtUserSetteiMenu.EditState = False
        ' Only the code is cleared. The stale ID is not saved, because MakeUserData skips slots
        ' whose code is empty.
        shtUserSetteiMenu(MenuNumberCol, ActiveRow).Value = Nothing
        shtUserSetteiMenu.EditState = False

        LeaveCellCheck = True



        shtUserSetteiMenu.Redraw = True

    End Sub

    ''' <summary>
    ''' F10
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F10KeyDown() Handles uclBaseFunction.F10KeyDown

        ' Moves focus to the confirm button.
        btnAffirmation.Focus()

    End Sub

    ''' <summary>
    ''' F6
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F6KeyDown() Handles uclBaseFunction.F6KeyDown
        ' A button number is found only when the focus is inside the page panel, which is where
        ' GetFocusButtonMenuNumber searches.
        If pnlPage.ContainsFocus Then
            Call SetSelectMenuNumberByAddButton()
        End If
    End Sub

#End Region

#Region "確認ボタン処理"
    ''' <summary>
    ''' 確認ボタン処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBaseAffirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAffirmation.Click
        ' Marks that closing was asked for through confirm or F12. If the check then fails,
        ' ErrorCheck shows its message even with msOff set and Closing cancels the close.
        IsF12Flag = True
    End Sub

#End Region

#Region "追加ボタンClick処理"
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Same as F6: only acts while a page button inside the panel has focus.
        If pnlPage.ContainsFocus Then
            Call SetSelectMenuNumberByAddButton()
        End If
    End Sub
#End Region

#Region "共通ファンクションキーイベント"
    ''' <summary>
    ''' F12クリック時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F12KeyDown() Handles uclBaseFunction.F12KeyDown
        ' Ends the edit so the typed value reaches the cell before Closing reads it.
        shtUserSetteiMenu.EditState = False
        IsF12Flag = True
    End Sub


    ''' <summary>
    ''' 無条件で全終了
    ''' </summary>
    Private Sub uclBaseFunction_SF12KeyDown() Handles uclBaseFunction.SF12KeyDown
        ' Closes every form through the controller; Closing still runs for this form.
        shtUserSetteiMenu.EditState = False
        Framework.UI.FormController.Instance.AllClose()
    End Sub
#End Region

#Region "フォームの閉じる時"
    ''' <summary>
    '''画面を閉じる時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyUserSetteiMenu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Validation is muted and the active row's ID is synced before the final check.
        LeaveCellCheck = False
        shtUserSetteiMenu.EditState = False
        Dim iCol As Integer = shtUserSetteiMenu.ActivePosition.Column
        Dim iRow As Integer = shtUserSetteiMenu.ActivePosition.Row

        shtUserSetteiMenu(iCol + 1, shtUserSetteiMenu.ActivePosition.Row).Value = GetMenuID(shtUserSetteiMenu.Item(iCol, iRow).Text)
        If Not IsExclusionError Then
            ' With msOff True, the duplicate message is shown only when IsF12Flag is set. A valid
            ' sheet is saved and the unit recorded whether or not the close came from F12.
            If ErrorCheck(True) Then
                '確認押下処理
                MakeUserMenuDBData()
                '登録
                DeleteInsert(optUserID.Checked)
                Call SetUserSetteiMenuKbn()
            Else
                ' An invalid sheet blocks the close only when it was requested through F12 or
                ' confirm. Any other close goes ahead without saving.
                If IsF12Flag Then
                    e.Cancel = True
                    ' Clears the flag so a later close without F12 or confirm is not blocked.
                    IsF12Flag = False
                End If
            End If
        End If


        LeaveCellCheck = True
        ' The lock is released only when the form actually closes, so a cancelled close keeps it.
        If Not e.Cancel Then
            ExclusionRelease()      '排他制御は実行をうしろに
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Frees the four page forms that SetPanel kept for reuse, and the tooltip.
    ''' </summary>
    Private Sub frmNkyUserSetteiMenu_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Not jizenToroku Is Nothing Then
            jizenToroku.Dispose()
            jizenToroku = Nothing
        End If

        If Not kyuyoShori Is Nothing Then
            kyuyoShori.Dispose()
            kyuyoShori = Nothing
        End If

        If Not shoyoShori Is Nothing Then
            shoyoShori.Dispose()
            shoyoShori = Nothing
        End If

        If Not shahoShori Is Nothing Then
            shahoShori.Dispose()
            shahoShori = Nothing
        End If

        If Not m_Tooltip Is Nothing Then
            m_Tooltip.Dispose()
        End If
    End Sub

    Private Sub shtUserSetteiMenu_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles shtUserSetteiMenu.MouseMove
        Dim range As New GrapeCity.Win.ElTabelle.Range
        Dim target As Point
        Dim strMenuNumber As String
        Dim strToolTipText As String

        target.X = e.X
        target.Y = e.Y

        If shtUserSetteiMenu.HitTest(target, range) = GrapeCity.Win.ElTabelle.SheetArea.Cell Then
            ' The tooltip is rebuilt only when the pointer enters a different cell than the cached
            ' row and column.
            If Not m_TempRow = range.TopRow OrElse Not m_TempCol = range.LeftColumn Then
                ' Slot number columns 0 and 3 get no tooltip. The cached position is reset so
                ' returning to a code cell rebuilds it.
                If range.LeftColumn = 0 OrElse range.LeftColumn = 3 Then
                    m_Tooltip.Dispose()
                    m_TempRow = -1
                    m_TempCol = -1
                    Exit Sub
                End If
                m_TempRow = range.TopRow
                m_TempCol = range.LeftColumn
                ' A new ToolTip with a 300 ms delay replaces the old one on every cell change.
                m_Tooltip.Dispose()
                m_Tooltip = New System.Windows.Forms.ToolTip()
                m_Tooltip.InitialDelay = 300
                strMenuNumber = ""
                strToolTipText = ""

                ' The caption is looked up by the cell's text as a code. ID cells do not match any
                ' code, so their tooltip text is empty.
                strMenuNumber = shtUserSetteiMenu.Item(m_TempCol, m_TempRow).Text
                For i = 0 To m_MenuIDListCount - 1
                    If strMenuNumber.Equals(m_MenuIDList(0, i)) Then
                        strToolTipText = m_MenuIDList(2, i)
                        Exit For
                    End If
                Next
                m_Tooltip.SetToolTip(shtUserSetteiMenu, strToolTipText)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 設定単位チェンジ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optJimusho_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optJimusho.CheckedChanged

        ' Only this radio's event is handled. The two radios are exclusive, so each switch raises
        ' it exactly once.
        If IsSetteiTaniChange Then

            Call SetteiTaniChange()

        End If

    End Sub

#Region "メニューボタン"
    ''' <summary>
    ''' ボタンのOnClic処理
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Public Sub OnClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Implements INkyMenuForm.OnClick

        'オリジナルボタンを取得する
        Dim NKyoriginalButton As NKyMenuButton = DirectCast(sender, NKyMenuButton)

        ' Focusing the clicked button lets GetFocusButtonMenuNumber find it. Validation is muted
        ' while focus leaves the sheet.
        LeaveCellCheck = False

        shtUserSetteiMenu.EditState = False
        NKyoriginalButton.Focus()
        LeaveCellCheck = True

        ' Writes the button's code into the active slot, then advances the cursor for the next
        ' pick.
        Call SetSelectMenuNumberByAddButton()
        Call MoveNextCell()
    End Sub
#End Region

#Region "メニューボタンMouseDown"
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Public Sub MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Implements INkyUserMenuSettei.MouseDown
        ' Writes the code of the focused button, returns focus to the sheet and advances the
        ' cursor.
        Call SetSelectMenuNumberByAddButton()
        shtUserSetteiMenu.Focus()
        'プレビューへ制御を渡す処理に向かわないときの専用な処理
        Call MoveNextCell()
    End Sub
#End Region

#Region "次のセルへフォーカスを移動"
    ''' <summary>
    ''' 次のセルへフォーカスを移動
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MoveNextCell()

        ' Drawing is suspended so the key actions below do not flicker.
        Me.shtUserSetteiMenu.Redraw = False

        '最後の行なら上へ　それ以外は下へ
        If shtUserSetteiMenu.ActivePosition.Row = shtUserSetteiMenu.Rows.Count - 1 Then
            ' On the last row the cursor moves with the sheet's key actions instead of NextRow.
            ' The path differs when the active column is 4, the right code column.
            If shtUserSetteiMenu.ActivePosition.Column - 1 = 3 Then
                shtUserSetteiMenu.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.PrevRow)
                shtUserSetteiMenu.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EndColumn)
            Else
                shtUserSetteiMenu.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.PrevColumn)
                shtUserSetteiMenu.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EndColumn)
            End If
        Else
            ' On any other row the cursor moves down one row in the same column.
            shtUserSetteiMenu.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.NextRow)
        End If

        ' Drawing resumes once the cursor has moved.
        Me.shtUserSetteiMenu.Redraw = True

    End Sub
#End Region

#Region "メニュー番号からメニューID取得メソッド"
    ''' <summary>
    ''' メニューIDの取得処理
    ''' </summary>
    ''' <param name="SelectMenuNumber">メニュー番号</param>
    ''' <returns>メニューID</returns>
    ''' <remarks></remarks>
    Private Function GetMenuID(ByVal SelectMenuNumber As String) As String
        ' Linear search of the code table. It returns empty when nothing matches, including for an
        ' empty code.
        GetMenuID = ""
        For i = 0 To m_MenuIDListCount - 1
            If SelectMenuNumber.Equals(m_MenuIDList(0, i)) Then
                GetMenuID = m_MenuIDList(1, i)
                Exit For
            End If
        Next
    End Function
#End Region

#Region "メニューマスタ一覧の取得"
    ''' <summary>
    ''' メニューリスト取得
    ''' </summary>
    ''' <param name="SelectMenuNumber">処理メニュー番号</param>
    ''' <param name="Value">コントロール</param>
    ''' <remarks></remarks>
    Private Sub MakeMenuIDListData(ByVal SelectMenuNumber As String, ByVal Value As System.Windows.Forms.Control)
        ' Depth-first walk of the whole control tree below the page. Each NKyMenuButton found is
        ' appended, and the walk also descends into each child's controls.
        Dim Cnt As Integer
        Dim NkyButton As NKyMenuButton
        For Cnt = 0 To Value.Controls.Count - 1
            If TypeOf Value.Controls(Cnt) Is NKyMenuButton Then
                NkyButton = DirectCast(Value.Controls(Cnt), NKyMenuButton)
                ' Only the last dimension can be preserved, so the table keeps code, ID and
                ' caption in the first dimension and grows by one column per button.
                ReDim Preserve m_MenuIDList(2, m_MenuIDListCount)
                ' CInt drops the leading zero of the page value, so "01" becomes 1.
                m_MenuIDList(0, m_MenuIDListCount) = CInt(SelectMenuNumber) & NkyButton.MenuNumber
                m_MenuIDList(1, m_MenuIDListCount) = NkyButton.MenuID
                m_MenuIDList(2, m_MenuIDListCount) = NkyButton.Text

                m_MenuIDListCount += 1
            End If

            Call MakeMenuIDListData(SelectMenuNumber, Value.Controls(Cnt))

        Next
    End Sub
#End Region

#Region "コンボボックス設定"
    ''' <summary>
    ''' コンボボックス設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetComboItem()

        'コンボボックスの編集
        Dim ComboObject1 As New GrapeCity.Win.Input.ComboItem()
        ' Each item carries a two-digit page value and a caption; the Value is used as the page
        ' prefix of codes.
        ComboObject1.Value = "01"
        ComboObject1.Content = "01：事前登録処理"
        ComboObject1.Visible = True


        Dim ComboObject2 As New GrapeCity.Win.Input.ComboItem()
        ComboObject2.Value = "02"
        ComboObject2.Content = "02：給与関連処理"
        ComboObject2.Visible = True


        'コンボボックスの編集
        Dim ComboObject3 As New GrapeCity.Win.Input.ComboItem()
        ComboObject3.Value = "03"
        ComboObject3.Content = "03：賞与関連処理"
        ComboObject3.Visible = True


        'コンボボックスの編集
        Dim ComboObject4 As New GrapeCity.Win.Input.ComboItem()
        ComboObject4.Value = "04"
        ' The caption of item 04 depends on whether the client's basic fiscal year starts on or
        ' after a fixed cutoff date.
        If New DateTime(2022, 4, 1) <= UserContext.Komonsaki.FromBasicJigyoNendo Then
            ComboObject4.Content = "04：社会保険・労働保険・賃上げ促進税制"
        Else
            ComboObject4.Content = "04：社会保険・労働保険・所得拡大促進税制"
        End If
        ComboObject4.Visible = True

        cmbHyojiMenu.Items.Add(ComboObject1)
        cmbHyojiMenu.Items.Add(ComboObject2)
        cmbHyojiMenu.Items.Add(ComboObject3)
        cmbHyojiMenu.Items.Add(ComboObject4)

    End Sub
#End Region

#Region "メニューリストのデータ設定 "
    ''' <summary>
    ''' メニューリストのデータ設定 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMenuListData()

        Dim i As Integer

        ' Fills both halves of every row from the saved data.
        For i = 0 To shtUserSetteiMenu.MaxRows - 1
            SetDBData(i, 0)
            SetDBData(i, 3)
        Next
    End Sub
#End Region

#Region "DBデータのメニューリストへの設定 "
    ''' <summary>
    ''' DBデータのメニューリストへの設定 
    ''' </summary>
    ''' <param name="row">行数</param>
    ''' <param name="col">列数</param>
    ''' <remarks></remarks>
    Private Sub SetDBData(ByVal row As Integer, ByVal col As Integer)

        'DBデータ選択
        Dim DBRows() As Data.NkyUserSetteiMenuData.M_NkyUserSetteiMenuRow = DirectCast(m_UserMenuData.M_NkyUserSetteiMenu.Select("MenuNumber = " & shtUserSetteiMenu.Item(col, row).Value), Data.NkyUserSetteiMenuData.M_NkyUserSetteiMenuRow())

        'データがある場合は設定
        If DBRows.Length > 0 Then
            ' The slot number in column col filters the saved rows by MenuNumber, and the first
            ' match supplies the code and the ID.
            shtUserSetteiMenu.Item(col + 1, row).Value = DBRows(0).SelectMenuNumber
            shtUserSetteiMenu.Item(col + 2, row).Value = DBRows(0).MenuID
        Else
            ' With no saved row both cells are cleared, so switching units does not leave the
            ' previous unit's values behind.
            shtUserSetteiMenu.Item(col + 1, row).Value = DBNull.Value
            shtUserSetteiMenu.Item(col + 2, row).Value = DBNull.Value
        End If

    End Sub
#End Region

#Region "選択している行のボタンのメニュー番号取得"

    ''' <summary>
    ''' 選択している行のボタンのメニュー番号取得
    ''' </summary>
    ''' <param name="value">体と領域</param>
    ''' <returns>メニュー番号</returns>
    ''' <remarks></remarks>
    Private Function GetFocusButtonMenuNumber(ByVal value As System.Windows.Forms.Control) As String
        ' Depth-first search for the focused NKyMenuButton. It returns only the button's own
        ' number, and the caller adds the page prefix.
        Dim NkyButton As NKyMenuButton
        Dim Cnt As Integer
        GetFocusButtonMenuNumber = ""
        For Cnt = 0 To value.Controls.Count - 1
            If TypeOf value.Controls(Cnt) Is NKyMenuButton Then
                NkyButton = DirectCast(value.Controls(Cnt), NKyMenuButton)
                If (NkyButton.Focused) Then
                    GetFocusButtonMenuNumber = NkyButton.MenuNumber
                End If
            End If

            ' Stops as soon as a number is found, so a focused button deeper in the tree is not
            ' overwritten by a later sibling.
            If 0 < GetFocusButtonMenuNumber.Length Then
                Exit Function
            End If

            GetFocusButtonMenuNumber = GetFocusButtonMenuNumber(value.Controls(Cnt))

        Next

    End Function

#End Region

#Region "コントロール配置"
    ''' <summary>
    ''' コントロール配置
    ''' </summary>
    ''' <param name="value">コントロール</param>
    ''' <remarks></remarks>
    Private Sub SetPanel(ByVal value As System.Windows.Forms.Control)
        ' The page shown before is removed but not disposed. The four pages are kept for reuse and
        ' freed in frmNkyUserSetteiMenu_Disposed.
        If 0 < pnlPage.Controls.Count Then
            pnlPage.Controls.RemoveAt(0)
        End If
        ' The page is placed at the panel's origin and shown.
        value.Location = New Point(0, 0)
        pnlPage.Controls.Add(value)
        value.Visible = True
    End Sub
#End Region

#Region "テーブルデータ作成"

    ''' <summary>
    ''' テーブルデータ作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeUserMenuDBData()

        Dim i As Integer


        ' The table is emptied and refilled from the sheet, so DeleteInsert receives the full
        ' replacement set.
        m_UserMenuData.M_NkyUserSetteiMenu.Clear()

        For i = 0 To shtUserSetteiMenu.MaxRows - 1
            ' Passes the slot number, code and ID of the left half, then of the right half.
            Call MakeUserData(shtUserSetteiMenu(0, i).Value, shtUserSetteiMenu(1, i).Text, shtUserSetteiMenu(2, i).Text)
            Call MakeUserData(shtUserSetteiMenu(3, i).Value, shtUserSetteiMenu(4, i).Text, shtUserSetteiMenu(5, i).Text)
        Next

    End Sub
#End Region

#Region "DB格納"
    ''' <summary>
    ''' DB格納
    ''' </summary>
    ''' <param name="MenuNumber">実行メニュー番号</param>
    ''' <param name="SelectMenuNumber">選択した処理メニュー</param>
    ''' <param name="MenuID">処理メニュー地方</param>
    ''' <remarks></remarks>
    Private Sub MakeUserData(ByVal MenuNumber As Integer, ByVal SelectMenuNumber As String, ByVal MenuID As String)

        ' Empty slots produce no row.
        If SelectMenuNumber.Length > 0 Then
            Dim drUserDataRow As Data.NkyUserSetteiMenuData.M_NkyUserSetteiMenuRow = m_UserMenuData.M_NkyUserSetteiMenu.NewRow
            ' The row gets the office ID and a StartYmd equal to the date part of the client's
            ' FromJigyoNendo.
            drUserDataRow.JimushoID = UserContext.JimushoID
            drUserDataRow.MenuNumber = MenuNumber
            drUserDataRow.SelectMenuNumber = SelectMenuNumber
            drUserDataRow.MenuID = MenuID
            drUserDataRow.StartYmd = UserContext.Komonsaki.FromJigyoNendo.Date
            Call m_UserMenuData.M_NkyUserSetteiMenu.AddM_NkyUserSetteiMenuRow(drUserDataRow)
        End If

    End Sub

#End Region

#Region "メニュー番号追加"

    ''' <summary>
    ''' メニュー番号追加
    ''' </summary>
    ''' <remarks>追加ボタン及び、Ｆ6キー時</remarks>
    Private Sub SetSelectMenuNumberByAddButton()

        ' Same half-to-code-column mapping as F8.
        Dim MenuNumberCol As Integer = (shtUserSetteiMenu.ActivePosition.Column \ 3) * 3 + 1

        'ボタン制御
        Dim NkyButtonNumber As String = GetFocusButtonMenuNumber(pnlPage)
        ' Nothing is written unless a page button has focus.
        If NkyButtonNumber.Length > 0 Then

            ' The combo value gives the page prefix. For example, value "03" and button number 7
            ' give "37".
            Dim strSelectMenuNumber As String = CInt(DirectCast(cmbHyojiMenu.SelectedItem, GrapeCity.Win.Input.ComboItem).Value) & NkyButtonNumber

            shtUserSetteiMenu(MenuNumberCol, shtUserSetteiMenu.ActivePosition.Row).Value = strSelectMenuNumber
            ' The ID column is filled from the code table; a code for a hidden menu resolves to
            ' empty.
            shtUserSetteiMenu(MenuNumberCol + 1, shtUserSetteiMenu.ActivePosition.Row).Value = GetMenuID(strSelectMenuNumber)

        End If

    End Sub
#End Region

#Region "DB更新"
    ''' <summary>
    '''  DB更新
    ''' </summary>
    ''' <param name="isUserID">設定単位</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsert(ByVal isUserID As Boolean)
        ' Chooses the gateway call for the user-ID unit or for the office unit, both passing the
        ' rebuilt table.
        Dim gw As New ServiceGateway.NkyUserSetteiMenuLogicGW

        ' The caller decides which unit's rows are replaced; SetteiTaniChange passes the previous
        ' unit.
        If isUserID = True Then
            gw.DeleteInsertUserSetteiMenuDataUser(UserContext, m_UserMenuData)
        Else
            gw.DeleteInsertUserSetteiMenuData(UserContext, m_UserMenuData)
        End If

    End Sub
#End Region

#Region "入力チェック"
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <param name="msOff">msoffフラグ</param>
    ''' <returns>true:OK false:NG</returns>
    ''' <remarks></remarks>
    Private Function ErrorCheck(Optional ByVal msOff As Boolean = False) As Boolean

        ErrorMessage = ""

        For i = shtUserSetteiMenu.MaxRows - 1 To 0 Step -1
            ' Rows are checked from the bottom up, and each row is compared with every row above
            ' it.
            Dim ColL As String = shtUserSetteiMenu(LeftSelectMenuNumber, i).Text
            Dim ColR As String = shtUserSetteiMenu(RightSelectMenuNumber, i).Text

            Dim blnFlg As Boolean = False

            ' A non-empty code must exist in the code table; an empty slot passes.
            If ColL.Length > 0 Then
                For j = 0 To m_MenuIDListCount - 1
                    If ColL.Equals(m_MenuIDList(0, j)) Then
                        blnFlg = True
                        Exit For
                    End If
                Next
            Else
                blnFlg = True
            End If

            If Not blnFlg Then
                ' An unknown code moves the cursor to it and fails without a message.
                shtUserSetteiMenu.ActivePosition() = New GrapeCity.Win.ElTabelle.Position(1, i)
                shtUserSetteiMenu.Focus()
                Return False
            End If

            blnFlg = False
            If ColR.Length > 0 Then
                For j = 0 To m_MenuIDListCount - 1
                    If ColR.Equals(m_MenuIDList(0, j)) Then
                        blnFlg = True
                        Exit For
                    End If
                Next
            Else
                blnFlg = True
            End If

            If Not blnFlg Then
                ' Same unknown-code rule for the right half.
                shtUserSetteiMenu.ActivePosition() = New GrapeCity.Win.ElTabelle.Position(4, i)
                Return False
            End If

            ' Example: row 2 left is "15" and row 0 right is "15". With i = 2 and k = 0, ColL
            ' equals TempColR, so the check fails at column 1, row 2.
            For k = i - 1 To 0 Step -1
                Dim TempColL As String = shtUserSetteiMenu(LeftSelectMenuNumber, k).Text
                Dim TempColR As String = shtUserSetteiMenu(RightSelectMenuNumber, k).Text

                If (ColL.Length > 0 AndAlso (ColL.Equals(TempColL) Or ColL.Equals(TempColR))) Then
                    ErrorMessage = m_MessageID
                    ' The message is suppressed only when msOff is True and IsF12Flag is False.
                    If IsF12Flag Or Not msOff = True Then
                        Call Framework.UI.UIUtil.ShowMessage(UserContext, ErrorMessage, "", "", "", "", "", "")
                    End If
                    shtUserSetteiMenu.ActivePosition() = New GrapeCity.Win.ElTabelle.Position(LeftSelectMenuNumber, i)
                    shtUserSetteiMenu.Focus()
                    Return False
                End If

                If (ColR.Length > 0 AndAlso (ColR.Equals(TempColL) Or ColR.Equals(TempColR))) Then
                    ErrorMessage = m_MessageID
                    If IsF12Flag Or Not msOff = True Then
                        Call Framework.UI.UIUtil.ShowMessage(UserContext, ErrorMessage, "", "", "", "", "", "")
                    End If
                    shtUserSetteiMenu.ActivePosition() = New GrapeCity.Win.ElTabelle.Position(RightSelectMenuNumber, i)
                    shtUserSetteiMenu.Focus()
                    Return False
                End If

            Next

            ' The two halves of the same row may not hold the same code.
            If ColR.Length > 0 AndAlso ColL = ColR Then
                ErrorMessage = m_MessageID
                If IsF12Flag Or Not msOff = True Then
                    Call Framework.UI.UIUtil.ShowMessage(UserContext, ErrorMessage, "", "", "", "", "", "")
                End If
                shtUserSetteiMenu.ActivePosition() = New GrapeCity.Win.ElTabelle.Position(RightSelectMenuNumber, i)
                shtUserSetteiMenu.Focus()
                Return False
            End If

        Next

        ' Reached only when no slot has an unknown or duplicate code.
        Return True

    End Function
#End Region

#Region "ボタンの表示・非表示"

    ''' <summary>
    ''' ボタンの表示・非表示
    ''' </summary>
    ''' <param name="controlName">コントロール名</param>
    ''' <param name="MenuID">メニューID</param>
    ''' <returns>メニュー番号</returns>
    ''' <remarks></remarks>
    Private Function ButtonVisible(ByVal controlName As System.Windows.Forms.Control, ByVal MenuID As String) As String

        ' Searches only two levels: the page's children and their children. Matching buttons are
        ' hidden.
        Dim ctl As System.Windows.Forms.Control
        Dim tp As System.Windows.Forms.Control
        For i = 0 To controlName.Controls.Count - 1
            tp = controlName.Controls(i)
            For j = 0 To tp.Controls.Count - 1
                ctl = tp.Controls(j)

                If TypeOf ctl Is NKyMenuButton Then
                    If DirectCast(ctl, NKyMenuButton).MenuID Is MenuID Then
                        DirectCast(ctl, NKyMenuButton).Visible = False
                    End If
                End If
            Next j
        Next i

        ' Returns the code for the menu ID from the table; with no match the function returns
        ' Nothing.
        For id = 0 To m_MenuIDListCount - 1
            If m_MenuIDList(1, id).Equals(MenuID) Then
                Return m_MenuIDList(0, id)
            End If
        Next
    End Function

#End Region

    ''' <summary>
    ''' 設定単位変更処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetteiTaniChange()

        ' Runs after the radios have already changed, so Not optUserID.Checked names the previous
        ' unit. The sheet is saved under that unit, and the new unit's rows are then loaded and
        ' shown.
        If ErrorCheck() Then
            MakeUserMenuDBData()
            DeleteInsert(Not optUserID.Checked)
            Dim gw As New ServiceGateway.NkyUserSetteiMenuLogicGW
            If Not optJimusho.Checked Then
                m_UserMenuData = gw.GetUserSetteiMenuDataUser(UserContext)
            Else
                m_UserMenuData = gw.GetUserSetteiMenuData(UserContext)
            End If
            Call SetMenuListData()
        Else
            ' On a failed check the radios are flipped back with the handler muted, leaving the
            ' unit unchanged.
            IsSetteiTaniChange = False

            If optJimusho.Checked Then
                optJimusho.Checked = False
                optUserID.Checked = True
            Else
                optJimusho.Checked = True
                optUserID.Checked = False
            End If

            IsSetteiTaniChange = True

        End If
    End Sub

    ''' <summary>
    ''' Stores "0" for the office unit and "1" for the user-ID unit. Load reads this value back
    ''' through GetNkyUserSetteiMenuKbn.
    ''' </summary>
    Private Sub SetUserSetteiMenuKbn()
        Dim kbn As String
        If Me.optJimusho.Checked Then
            kbn = "0"
        Else
            kbn = "1"
        End If

        Dim fwkGw As New Framework.UI.ServiceGateway.FwkUserInfoLogicGW


        fwkGw.SetNkyUserSetteiMenuKbn(UserContext, kbn)

    End Sub

End Class
