' Drives the per-item editing of a bonus layout page in which each result text editor is paired
' with a combo. txtControlsTable maps an editor name to its combo, cboControlsTable maps a combo
' name back to its editor, and itemtable keeps a Boolean per combo name that the handlers turn
' into SetRendoOnly(editor, Not flag). Focus, selection, overwrite and F5 events all read and
' rewrite that shared state, and controlsFoucs remembers the editor last entered or left so F5
' knows which item to act on. loadFalg gates the selection and overwrite handlers:
' PageBeforeSelect clears it along with the three tables, and PageAfterSelect sets it again only
' after InitData has loaded the datasets that the row-filter properties read. F7 and F8 reset the
' Shikyu and Kojo items through InitCombo.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class frmNkyShoyoLayoutInfo
    Inherits frmNkyTreePageBase


    '''<summary>フォーカス・イン時処理</summary>
    Private Sub txtShikyu01_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles _
        txtShikyu01.Enter, txtShikyu02.Enter, txtShikyu03.Enter,
        txtShikyu04.Enter, txtShikyu05.Enter,
        txtShikyu13.Enter, txtShikyu14.Enter, txtShikyu15.Enter,
        txtShikyu16.Enter, txtShikyu17.Enter, txtShikyu18.Enter


        Dim cboWork As JalnorexComboEditor

        ' DirectCast expects every sender to be a JalnorexResultTextEditor, because the Kojo and
        ' Other Enter handlers forward their own senders here.
        Dim txtWork As JalnorexResultTextEditor = DirectCast(sender, JalnorexResultTextEditor)


        ' The paired combo is looked up by the editor's own name. When the table yields Nothing
        ' for this editor, the Else branch runs instead.
        cboWork = CType(txtControlsTable.Item(txtWork.Name), JalnorexComboEditor)

        If cboWork IsNot Nothing Then

            '値がない場合、編集不可
            If String.Empty.Equals(cboWork.Text) Then
                ' With an empty combo, the five fixed-value items (cboShikyu(18), cboKojo(7), 19,
                ' 20 and 21) also become read-only, while the other items only lose overwrite.
                ' Function keys are disabled in both cases.
                Select Case cboWork.Name
                    Case cboShikyu(18).Name, cboKojo(7).Name, cboKojo(19).Name,
                        cboKojo(20).Name, cboKojo(21).Name
                        SetFunctionKey(False)
                        txtWork.UseOverWrite = False
                        txtWork.ReadOnly = True
                    Case Else
                        SetFunctionKey(False)
                        txtWork.UseOverWrite = False
                End Select
            Else
                ' A combo that has a value enables the function keys, F5 among them, and allows
                ' overwriting the editor.
                SetFunctionKey(True)
                txtWork.UseOverWrite = True
            End If

            ' Enter stores the editor only when a paired combo exists, whereas Leave stores it in
            ' every case. The F5 handler acts on whichever editor was stored last.
            controlsFoucs = txtWork
        Else
            txtWork.UseOverWrite = False
        End If
        ' Background is light blue while overwrite is off or the text is empty, and yellow-green
        ' only when overwrite is on and text is present. txtShikyu01_Leave repeats the same
        ' three-way rule.
        If Not txtWork.IsOverWrite() Then
            txtWork.BackColor = Color.FromArgb(216, 228, 248) '水色
        ElseIf Not String.Empty.Equals(txtWork.Text) Then
            txtWork.BackColor = Color.FromArgb(216, 228, 187) '黄緑
        Else
            txtWork.BackColor = Color.FromArgb(216, 228, 248) '水色
        End If
    End Sub
    ''' <summary>支給名称入力リスト焦点イベント処理</summary>
    Private Sub txtKojo01_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtKojo01.Enter, txtKojo02.Enter, txtKojo03.Enter,
        txtKojo04.Enter, txtKojo05.Enter, txtKojo06.Enter, txtKojo07.Enter, txtKojo08.Enter,
        txtKojo13.Enter, txtKojo14.Enter, txtKojo15.Enter,
        txtKojo16.Enter, txtKojo17.Enter, txtKojo18.Enter,
        txtKojo19.Enter, txtKojo20.Enter, txtKojo21.Enter
        ' Forwarding keeps the logic keyed only on the sender, so the Kojo editors get the same
        ' fixed-item handling for txtKojo(7) and txtKojo(19) to txtKojo(21).
        txtShikyu01_Enter(sender, e)
    End Sub

    '''<summary>フォーカス・イン時処理</summary>
    Private Sub txtOther01_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtOther01.Enter, txtOther02.Enter
        txtShikyu01_Enter(sender, e)
    End Sub

    '''<summary>フォーカス・アウト時処理</summary>
    Private Sub txtShikyu01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtShikyu01.Leave, txtShikyu02.Leave, txtShikyu03.Leave,
        txtShikyu04.Leave, txtShikyu05.Leave,
        txtShikyu13.Leave, txtShikyu14.Leave, txtShikyu15.Leave,
        txtShikyu16.Leave, txtShikyu17.Leave, txtShikyu18.Leave

        ' Leaving turns the function keys off first. Entering the next editor turns them back on
        ' if its combo has a value.
        SetFunctionKey(False)

        Dim txtWork As JalnorexResultTextEditor = DirectCast(sender, JalnorexResultTextEditor)
        ' Stored even when the editor has no paired combo, unlike in the Enter handler.
        controlsFoucs = txtWork


        Dim parent As frmNkyShoyoInfoEntry =
            DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)


        Dim cboWork As JalnorexComboEditor

        cboWork = CType(txtControlsTable.Item(txtWork.Name), JalnorexComboEditor)

        If cboWork IsNot Nothing Then

            '空の場合、セットに進まず
            If String.Empty.Equals(cboWork.Text) AndAlso
                txtWork.Name <> txtShikyu(18).Name AndAlso
                txtWork.Name <> txtKojo(7).Name AndAlso
                txtWork.Name <> txtKojo(19).Name AndAlso
                txtWork.Name <> txtKojo(20).Name AndAlso txtWork.Name <> txtKojo(21).Name Then

                ' Empty combo on an ordinary item: the text is cleared, the flag is reset to
                ' False, and the method exits before recoloring, so the color set on Enter stays.
                ' The five fixed items skip this branch even when their combo is empty.
                txtWork.Text = String.Empty
                ' Remove followed by Add replaces the entry with False; the same pair is used
                ' wherever itemtable is written.
                itemtable.Remove(cboWork.Name)
                itemtable.Add(cboWork.Name, False)
                Exit Sub
            Else
                ' The stored flag is checked against the combo, then the editor becomes
                ' linked-only when the flag is False and free when it is True.
                Dim flag As Boolean = NBool(itemtable.Item(cboWork.Name))
                CompareValue(cboWork, flag)
                SetRendoOnly(txtWork, Not flag)
                ' With flag False the fixed items get their constant DBValue written again; for
                ' example, leaving txtKojo(20) with flag False writes ADJUST.
                If Not flag Then
                    Select Case txtWork.Name
                        Case txtShikyu(18).Name
                            txtShikyu(18).DBValue = TOTAL_PAID
                        Case txtKojo(7).Name
                            txtKojo(7).DBValue = DELETE_BY_LAW
                        Case txtKojo(19).Name
                            txtKojo(19).DBValue = DELETE_TOTAL
                        Case txtKojo(20).Name
                            txtKojo(20).DBValue = ADJUST
                        Case txtKojo(21).Name
                            txtKojo(21).DBValue = DELETE_TOTAL_ALL
                    End Select
                End If
            End If
        End If

        ' Same three-way coloring as on Enter, reached only when the early exit above did not
        ' happen.
        If Not txtWork.IsOverWrite() Then
            txtWork.BackColor = Color.FromArgb(216, 228, 248) '水色
        ElseIf Not String.Empty.Equals(txtWork.Text) Then
            txtWork.BackColor = Color.FromArgb(216, 228, 187) '黄緑
        Else
            txtWork.BackColor = Color.FromArgb(216, 228, 248) '水色
        End If

    End Sub

    ''' <summary>支給名称入力リスト焦点イベント処理</summary>
    Private Sub txtKojo01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtKojo01.Leave, txtKojo02.Leave, txtKojo03.Leave,
        txtKojo04.Leave, txtKojo05.Leave, txtKojo06.Leave, txtKojo07.Leave, txtKojo08.Leave,
        txtKojo13.Leave, txtKojo14.Leave, txtKojo15.Leave,
        txtKojo16.Leave, txtKojo17.Leave, txtKojo18.Leave, _
        txtKojo19.Leave, txtKojo20.Leave, txtKojo21.Leave
        txtShikyu01_Leave(sender, e)
    End Sub

    Private Sub txtOther01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtOther01.Leave, txtOther02.Leave

        txtShikyu01_Leave(sender, e)
    End Sub

    ''' <summary>支給名称リスト選択変更イベント処理</summary>
    Private Sub cboShikyu01_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles cboShikyu01.SelectedIndexChanged, cboShikyu02.SelectedIndexChanged, cboShikyu03.SelectedIndexChanged,
         cboShikyu04.SelectedIndexChanged, cboShikyu05.SelectedIndexChanged,
         cboShikyu13.SelectedIndexChanged, cboShikyu14.SelectedIndexChanged, cboShikyu15.SelectedIndexChanged,
         cboShikyu16.SelectedIndexChanged, cboShikyu17.SelectedIndexChanged, cboShikyu18.SelectedIndexChanged

        ' Ignored while loadFalg is False, that is during page loading, page change or an
        ' employment type switch. This keeps programmatic selection changes from reaching
        ' SetComboAndTextVaule.
        If loadFalg = False Then
            Exit Sub
        End If
        SetFunctionKey(False)
        Dim txtWork As JalnorexResultTextEditor
        Dim flag As Boolean = False
        Dim cboWork As JalnorexComboEditor = DirectCast(sender, JalnorexComboEditor)
        ' GetControlsMode decides the flag passed together with mode 0. The F7/F8 reset in
        ' InitCombo uses mode 1 and passes no combo.
        flag = GetControlsMode(cboWork)
        SetComboAndTextVaule(cboWork.Name, 0, flag, cboWork)

    End Sub

    ''' <summary>支給名称リスト選択変更イベント処理</summary>
    Private Sub cboKojo13_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles cboKojo13.SelectedIndexChanged, cboKojo14.SelectedIndexChanged, cboKojo15.SelectedIndexChanged,
         cboKojo16.SelectedIndexChanged, cboKojo17.SelectedIndexChanged, cboKojo18.SelectedIndexChanged, _
         cboKojo19.SelectedIndexChanged, cboKojo20.SelectedIndexChanged
        ' Only cboKojo13 to cboKojo20 forward their selection changes to the Shikyu handler.
        cboShikyu01_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cboOther01_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboOther01.SelectedIndexChanged, cboOther02.SelectedIndexChanged

        cboShikyu01_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>雇用区分変更時ロード処理
    ''' </summary>
    ''' <param name="sender">送信元コントロール</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles cboKoyouKbn.SelectedIndexChanged

        ' loadFalg also guards against re-entry: it is cleared at once, so the selection changes
        ' caused by the reload below are ignored.
        If Not loadFalg Then
            Exit Sub
        End If
        Me.loadFalg = False

        Try
            SetFunctionKey(False)

            ' The current layout is saved before layoutKoyouKbnID changes, so it is stored under
            ' the employment type being left.
            PageSave()
            '現在の賞与区分変更時処理，保存

            layoutKoyouKbnID = NInt(GetComboCode(cboKoyouKbn, cboKoyouKbn.Text))

            ' 鍵を掛けない項目の権限管理リストを、クリアする  
            itemtable.Clear()
            ' Both pairing tables are emptied together with itemtable before
            ' SetGamenItemData(False) sets up the items of the new employment type.
            txtControlsTable.Clear()
            cboControlsTable.Clear()
            'ある場合それをセット
            SetGamenItemData(False)

        Catch ex As Exception
            ' The error is shown and not rethrown, so the tables stay cleared.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

        ' This line is outside the Try, so loadFalg is restored even when saving or reloading
        ' throws.
        loadFalg = True

    End Sub

    '''<summary>テキスト失った時処理</summary>
    Private Sub cboShikyu01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles cboShikyu01.Leave, cboShikyu02.Leave, cboShikyu03.Leave,
         cboShikyu04.Leave, cboShikyu05.Leave,
         cboShikyu13.Leave, cboShikyu14.Leave, cboShikyu15.Leave,
         cboShikyu16.Leave, cboShikyu17.Leave, cboShikyu18.Leave

        Dim txtWork As JalnorexResultTextEditor
        Dim flag As Boolean = False
        Dim cboWork As JalnorexComboEditor = DirectCast(sender, JalnorexComboEditor)

        '空の場合、テキストに空を入れる
        If String.Empty.Equals(cboWork.Text) Then

            ' Empty combo: its editor is found through cboControlsTable, cleared, given flag False
            ' and made linked-only.
            txtWork = CType(cboControlsTable.Item(cboWork.Name), JalnorexResultTextEditor)
            If txtWork IsNot Nothing Then
                txtWork.Text = String.Empty
                itemtable.Remove(cboWork.Name)
                itemtable.Add(cboWork.Name, False)

                SetRendoOnly(txtWork, True)
            End If
        Else
            ' A combo with a value keeps its stored flag, which is only checked against the combo
            ' here.
            flag = NBool(itemtable.Item(cboWork.Name))
            CompareValue(cboWork, flag)
        End If

    End Sub

    ''' <summary>控除名称リストテキスト失った時処理</summary>
    Private Sub cboKojo13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles cboKojo13.Leave, cboKojo14.Leave, cboKojo15.Leave,
         cboKojo16.Leave, cboKojo17.Leave, cboKojo18.Leave
        cboShikyu01_Leave(sender, e)
    End Sub

    Private Sub cboOther01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboOther01.Leave, cboOther02.Leave

        cboShikyu01_Leave(sender, e)
    End Sub

    ''' <summary>
    ''' ページ選択変更前処理（オーバーライド）
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' Saves, clears and switches off event handling before the page changes. The function has
        ' no Return statement, so it yields False, the Boolean default.
        Try
            ' ボタンの不可視
            Me.CountControl()

            'ボタン押下時保存処理
            PageSave()

            'ファンションキーの制御
            SetFunctionKey(False)

            ' クリア

            ClearControls()

            ' From here until PageAfterSelect finishes, loadFalg stays False, so the selection and
            ' overwrite handlers do nothing.
            loadFalg = False

            itemtable.Clear()
            txtControlsTable.Clear()
            cboControlsTable.Clear()

        Catch ex As Exception
            ' The error is shown and the function still yields False.
            NkyCommon.ShowExceptionMessage(ex)
        End Try


    End Function

    ''' <summary>
    ''' ページ選択後処理（オーバーライド）
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()

        ' InitData catches its own exceptions, so the lines after it are reached even when loading
        ' fails.
        Try
            'データ初期化処理
            InitData()

            'ファンションキーの制御
            SetFunctionKey(False)

            ' Set last, so events raised while InitData fills the combos are ignored.
            loadFalg = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    Private Sub txtShikyu_OverWriteCheckedChanged() Handles txtShikyu01.OverWriteCheckedChanged, txtShikyu02.OverWriteCheckedChanged, txtShikyu03.OverWriteCheckedChanged, txtShikyu04.OverWriteCheckedChanged, txtShikyu05.OverWriteCheckedChanged, _
        txtShikyu13.OverWriteCheckedChanged, txtShikyu14.OverWriteCheckedChanged, txtShikyu15.OverWriteCheckedChanged, _
        txtShikyu16.OverWriteCheckedChanged, txtShikyu17.OverWriteCheckedChanged, txtShikyu18.OverWriteCheckedChanged, _
    txtKojo01.OverWriteCheckedChanged, txtKojo02.OverWriteCheckedChanged, txtKojo03.OverWriteCheckedChanged, txtKojo04.OverWriteCheckedChanged, txtKojo05.OverWriteCheckedChanged, txtKojo06.OverWriteCheckedChanged, txtKojo07.OverWriteCheckedChanged, txtKojo08.OverWriteCheckedChanged, _
        txtKojo13.OverWriteCheckedChanged, txtKojo14.OverWriteCheckedChanged, txtKojo15.OverWriteCheckedChanged, _
        txtKojo16.OverWriteCheckedChanged, txtKojo17.OverWriteCheckedChanged, txtKojo18.OverWriteCheckedChanged, _
        txtKojo19.OverWriteCheckedChanged, txtKojo20.OverWriteCheckedChanged, txtKojo21.OverWriteCheckedChanged, _
        txtOther01.OverWriteCheckedChanged, txtOther02.OverWriteCheckedChanged
        ' The F5 logic runs only when loadFalg is True and setRendoOnlyFlg is False.
        If loadFalg And Not setRendoOnlyFlg Then
            frmNkyShoyoLayoutInfo_F5KeyDown()
        End If
    End Sub
    Private Sub frmNkyShoyoLayoutInfo_F5KeyDown() Handles Me.F5KeyDown
        ' The combo comes from controlsFoucs, the editor last entered or left, not from the key
        ' event itself.
        Dim cboControls = CType(txtControlsTable.Item(controlsFoucs.Name), JalnorexComboEditor)
        ' When GetControlsMode returns True, the item becomes linked-only with flag False.
        ' Otherwise it becomes free with flag True.
        If GetControlsMode(cboControls) Then
            Dim flag As Boolean = NBool(itemtable.Item(cboControls.Name))
            CompareValue(cboControls, False)
            If Not flag Then
                ' Substring(3) strips the three-letter prefix so that combo and editor names can
                ' match; for names such as cboKojo07 and txtKojo07, both become Kojo07.
                Select Case cboControls.Name.Substring(3)
                    Case txtShikyu(18).Name.Substring(3)
                        txtShikyu(18).DBValue = TOTAL_PAID
                    Case txtKojo(7).Name.Substring(3)
                        txtKojo(7).DBValue = DELETE_BY_LAW
                    Case txtKojo(19).Name.Substring(3)
                        txtKojo(19).DBValue = DELETE_TOTAL
                    Case txtKojo(20).Name.Substring(3)
                        txtKojo(20).DBValue = ADJUST
                    Case txtKojo(21).Name.Substring(3)
                        txtKojo(21).DBValue = DELETE_TOTAL_ALL
                End Select
            End If
            SetRendoOnly(controlsFoucs, True)
            itemtable.Remove(cboControls.Name)
            itemtable.Add(cboControls.Name, False)
        Else
            SetRendoOnly(controlsFoucs, False)
            itemtable.Remove(cboControls.Name)
            itemtable.Add(cboControls.Name, True)
        End If
    End Sub

    ''' <summary>F7キーダウンのイベントハンドラー</summary>
    Private Sub frmNkyShoyoLayoutInfo_F7KeyDown() Handles Me.F7KeyDown
        ' F7 resets the Shikyu items and F8 the Kojo items, each only after a confirmation dialog.
        InitCombo(True, 1)
    End Sub

    ''' <summary>F8キーダウンのイベントハンドラー</summary>
    Private Sub frmNkyShoyoLayoutInfo_F8KeyDown() Handles Me.F8KeyDown
        InitCombo(True, 2)
    End Sub

#Region "プロパティ"

    ''' <value>賞与登録/修正結果データを設定します。</value>
    ''' <returns>賞与登録/修正結果データを返します。</returns>
    Private Property NkyShoyoInfoEntryResultData As NkyShoyoInfoEntryResultData
        Get
            Return resultData
        End Get
        Set(ByVal Value As NkyShoyoInfoEntryResultData)
            resultData = Value
        End Set
    End Property

    ''' <summary>対応データテーブルの行オブジェクト</summary>
    Private ReadOnly Property NkyShoyoKbnRow As NkyKoyouKbnData.M_NkyKoyouKbnRow()
        Get
            ' Employment types whose trimmed name is not blank, ordered by KoyouKbnID.
            Return CType(Me.nkyShoyoKbn.M_NkyKoyouKbn.Select("TRIM(KOYOUKBNNAME) <> ''", "KoyouKbnID"), NkyKoyouKbnData.M_NkyKoyouKbnRow())
        End Get
    End Property

    Private ReadOnly Property NkyShoyoLayoutRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow()
        Get
            ' layoutKoyouKbnID is concatenated into the filter as a quoted literal; a value of 2
            ' gives KoyouKbnID ='2'. Rows are ordered by KoumokuLayoutID.
            Dim filter As String = "KoyouKbnID ='" & layoutKoyouKbnID & "'"
            Return CType(Me.nkyShoyoLayout.M_NkyShoyoLayout.Select(filter, "KoumokuLayoutID"), NkyShoyoLayoutData.M_NkyShoyoLayoutRow())
        End Get

    End Property

    Private ReadOnly Property NkyShoyoShikyuYoteiRow As NkyShoyoShikyuData.M_NkyShoyoShikyuRow()
        Get
            Dim filter As String
            ' In-use KoumokuKbn '3' rows that have an attribute code, ordered by that code.
            ' NkyShoyoShikyuUserRow takes the rows without a code, so the two properties split the
            ' in-use '3' rows between them.
            filter = "KoumokuKbn = '3' AND KoumokuZokuseiCode IS NOT NULL AND KoumokuUseFlg = TRUE"
            Return CType(Me.nkyShoyoShikyu.M_NkyShoyoShikyu.Select(filter, "KoumokuZokuseiCode"), NkyShoyoShikyuData.M_NkyShoyoShikyuRow())
        End Get
    End Property

    Private ReadOnly Property NkyShoyoShikyuUserRow As NkyShoyoShikyuData.M_NkyShoyoShikyuRow()
        Get
            Dim filter As String
            ' These rows have no code, so they are ordered by HyojiJunjo instead.
            filter = "KoumokuKbn = '3' AND KoumokuZokuseiCode IS NULL AND KoumokuUseFlg = TRUE"
            Return CType(Me.nkyShoyoShikyu.M_NkyShoyoShikyu.Select(filter, "HyojiJunjo"), NkyShoyoShikyuData.M_NkyShoyoShikyuRow())
        End Get
    End Property

    Private ReadOnly Property NkyShoyoKojoShaHoRow As NkyShoyoKojoData.M_NkyShoyoKojoRow()
        Get
            Dim filter As String
            ' The four Kojo properties split the in-use KoumokuKbn '4' rows: codes 001 to 006
            ' here, 007 in NkyShoyoKojoZeiRow, any other code in NkyShoyoKojoOutZeiRow, and no
            ' code in NkyShoyoKojoUserRow.
            filter = "KoumokuKbn = '4' AND (" _
                & "KoumokuZokuseiCode = '001'  OR KoumokuZokuseiCode = '002' OR KoumokuZokuseiCode = '003' OR " _
                & "KoumokuZokuseiCode = '004' OR KoumokuZokuseiCode = '005' OR KoumokuZokuseiCode = '006') AND KoumokuUseFlg = TRUE "
            Return CType(Me.nkyShoyoKojo.M_NkyShoyoKojo.Select(filter, "KoumokuZokuseiCode"), NkyShoyoKojoData.M_NkyShoyoKojoRow())
        End Get
    End Property

    Private ReadOnly Property NkyShoyoKojoZeiRow As NkyShoyoKojoData.M_NkyShoyoKojoRow()
        Get
            Dim filter As String
            filter = "KoumokuKbn = '4' AND KoumokuZokuseiCode = '007' AND KoumokuUseFlg = TRUE"
            Return CType(Me.nkyShoyoKojo.M_NkyShoyoKojo.Select(filter, "KoumokuZokuseiCode"), NkyShoyoKojoData.M_NkyShoyoKojoRow())
        End Get
    End Property

    Private ReadOnly Property NkyShoyoKojoOutZeiRow As NkyShoyoKojoData.M_NkyShoyoKojoRow()
        Get
            Dim filter As String
            filter = "KoumokuKbn = '4' AND KoumokuZokuseiCode IS NOT NULL AND " _
                & "KoumokuZokuseiCode <> '001' AND KoumokuZokuseiCode <> '002' AND " _
                & "KoumokuZokuseiCode <> '003' AND KoumokuZokuseiCode <> '004' AND " _
                & "KoumokuZokuseiCode <> '005' AND KoumokuZokuseiCode <> '006' AND " _
                & "KoumokuZokuseiCode <> '007' AND KoumokuUseFlg = TRUE "
            Return CType(Me.nkyShoyoKojo.M_NkyShoyoKojo.Select(filter, "KoumokuZokuseiCode"), NkyShoyoKojoData.M_NkyShoyoKojoRow())
        End Get
    End Property

    Private ReadOnly Property NkyShoyoKojoUserRow As NkyShoyoKojoData.M_NkyShoyoKojoRow()
        Get
            Dim filter As String
            filter = "KoumokuKbn = '4' AND KoumokuZokuseiCode IS NULL AND KoumokuUseFlg = TRUE "
            Return CType(Me.nkyShoyoKojo.M_NkyShoyoKojo.Select(filter, "HyojiJunjo"), NkyShoyoKojoData.M_NkyShoyoKojoRow())
        End Get
    End Property

    Private ReadOnly Property NkyShoyoSonotaYoteiRow As NkyShoyoSonotaData.M_NkyShoyoSonotaRow()
        Get
            Dim filter As String
            ' The same coded and uncoded split is applied to the in-use KoumokuKbn '5' rows.
            filter = "KoumokuKbn = '5' AND KoumokuZokuseiCode IS NOT NULL AND KoumokuUseFlg = TRUE"
            Return CType(Me.nkyShoyoSonota.M_NkyShoyoSonota.Select(filter, "KoumokuZokuseiCode"), NkyShoyoSonotaData.M_NkyShoyoSonotaRow())
        End Get
    End Property

    Private ReadOnly Property NkyShoyoSonotaUserRow As NkyShoyoSonotaData.M_NkyShoyoSonotaRow()
        Get
            Dim filter As String
            filter = "KoumokuKbn = '5' AND KoumokuZokuseiCode IS NULL AND KoumokuUseFlg = TRUE"
            Return CType(Me.nkyShoyoSonota.M_NkyShoyoSonota.Select(filter, "HyojiJunjo"), NkyShoyoSonotaData.M_NkyShoyoSonotaRow())
        End Get
    End Property

#End Region

    ''' <summary>
    ''' データ初期化処理
    ''' </summary>
    Private Sub InitData()
        Try
            '賞与登録/修正データを取得
            Dim parent As frmNkyShoyoInfoEntry =
                DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
            ' resultData is taken from the parent frmNkyShoyoInfoEntry; the DirectCast throws if
            ' the page is hosted in any other form.
            resultData = parent.NkyShoyoInfoEntryData

            'データの取得
            nkyShoyoKbn = resultData.NkyKoyouKbnData
            nkyShoyoLayout = resultData.NkyShoyoLayoutData
            nkyShoyoShikyu = resultData.NkyShoyoShikyuData
            nkyShoyoKojo = resultData.NkyShoyoKojoData
            nkyShoyoSonota = resultData.NkyShoyoSonotaData

            SetComboData()

        Catch ex As Exception
            ' The error is shown and not rethrown, so PageAfterSelect still continues.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' コンボデータセット処理
    ''' </summary>
    Private Sub SetComboData()

        'コンボボックスの初期化
        InitCombo(False)
        'コンボデータの格納
        SetKoyouKbnData()

        ' Called with True on first load. The employment type change calls SetGamenItemData with
        ' False after clearing the tables.
        SetGamenItemData(True)

    End Sub

    ''' <summary>コンボボックスの初期化</summary>
    Private Sub InitCombo(ByVal isInit As Boolean, Optional type As Integer = 0)
        ' Setup branch: SetControlsValue runs, then each combo gets a dropdown 180 wide and an
        ' empty item. The empty item lets the user clear a selection, which the Leave handlers
        ' then treat as no item.
        If Not isInit Then
            SetControlsValue()
            Dim i As Integer
            For i = 1 To 11
                Select Case i
                    ' Loop values 1 to 5 map to cboShikyu(1..5) and 6 to 11 map to
                    ' cboShikyu(13..18); for example i = 6 gives 13 and i = 11 gives 18.
                    Case 6 To 11
                        cboShikyu(i + 7).DropDownWidth = 180
                        cboShikyu(i + 7).Items.Add(String.Empty)
                    Case Else
                        cboShikyu(i).DropDownWidth = 180
                        cboShikyu(i).Items.Add(String.Empty)
                End Select
            Next

            For i = 1 To 17
                Select Case i
                    ' Loop values 1 to 8 map to cboKojo(1..8) and 9 to 17 map to cboKojo(13..21);
                    ' for example i = 9 gives 13 and i = 17 gives 21.
                    Case 9 To 17
                        cboKojo(i + 4).DropDownWidth = 180
                        cboKojo(i + 4).Items.Add(String.Empty)

                    Case Else
                        cboKojo(i).DropDownWidth = 180
                        cboKojo(i).Items.Add(String.Empty)

                End Select
            Next
            cboOther(1).DropDownWidth = 180
            cboOther(2).DropDownWidth = 180
            cboOther(1).Items.Add(String.Empty)
            cboOther(2).Items.Add(String.Empty)

        Else
            ' With isInit True, type 0 does nothing, 1 resets the Shikyu items and 2 resets the
            ' Kojo items, each only after the user answers Yes.
            If 0 = type Then
                Exit Sub
            End If
            Dim parent As frmNkyShoyoInfoEntry =
                DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
            Dim arrMsg() As String
            Select Case type
                Case 1
                    '支給
                    If UIUtil.ShowMessage(parent.UserContext, "Nky_Con_ShoyoShikyuLayoutDelete", "", "", "", "", "", "") = DialogResult.Yes Then
                        Dim i As Integer
                        For i = 1 To 11
                            Select Case i
                                ' cboShikyu(1..5) and cboShikyu(13..17) are reset through
                                ' SetComboAndTextVaule mode 1. For i = 11, txtShikyu(18) instead
                                ' gets TOTAL_PAID, flag False and linked-only.
                                Case 6 To 10
                                    SetComboAndTextVaule(cboShikyu(i + 7).Name, 1, False, Nothing)
                                Case 11
                                    txtShikyu(i + 7).DBValue = TOTAL_PAID
                                    itemtable.Remove(cboShikyu(i + 7).Name)
                                    itemtable.Add(cboShikyu(i + 7).Name, False)
                                    SetRendoOnly(txtShikyu(i + 7), True)
                                Case Else
                                    SetComboAndTextVaule(cboShikyu(i).Name, 1, False, Nothing)
                            End Select
                        Next
                    End If
                Case 2
                    '控除
                    If UIUtil.ShowMessage(parent.UserContext, "Nky_Con_ShoyoKojoLayoutDelete", "", "", "", "", "", "") = DialogResult.Yes Then
                        Dim i As Integer
                        For i = 1 To 17
                            Select Case i
                                ' txtKojo(1..8) keep their combo selection. Their value is taken
                                ' from SplitString of the combo text, or DELETE_BY_LAW for
                                ' txtKojo(7), and each then becomes linked-only with flag False.
                                Case 1 To 8
                                    Select Case txtKojo(i).Name
                                        Case txtKojo(7).Name
                                            txtKojo(i).DBValue = DELETE_BY_LAW
                                        Case txtKojo(19).Name
                                            txtKojo(i).DBValue = DELETE_TOTAL
                                        Case txtKojo(20).Name
                                            txtKojo(i).DBValue = ADJUST
                                        Case txtKojo(21).Name
                                            txtKojo(i).DBValue = DELETE_TOTAL_ALL
                                        Case Else
                                            txtKojo(i).DBValue = SplitString(cboKojo(i).Text)
                                    End Select
                                    itemtable.Remove(cboKojo(i).Name)
                                    itemtable.Add(cboKojo(i).Name, False)

                                    SetRendoOnly(txtKojo(i), True)
                                ' Loop values 15 to 17 map to txtKojo(19..21), which get
                                ' DELETE_TOTAL, ADJUST and DELETE_TOTAL_ALL; for example i = 16 is
                                ' txtKojo(20) and gets ADJUST.
                                Case 15 To 17
                                    Select Case txtKojo(i + 4).Name
                                        Case txtKojo(7).Name
                                            txtKojo(i + 4).DBValue = DELETE_BY_LAW
                                        Case txtKojo(19).Name
                                            txtKojo(i + 4).DBValue = DELETE_TOTAL
                                        Case txtKojo(20).Name
                                            txtKojo(i + 4).DBValue = ADJUST
                                        Case txtKojo(21).Name
                                            txtKojo(i + 4).DBValue = DELETE_TOTAL_ALL
                                        Case Else
                                            txtKojo(i + 4).DBValue = SplitString(cboKojo(i).Text)
                                    End Select
                                    itemtable.Remove(cboKojo(i + 4).Name)
                                    itemtable.Add(cboKojo(i + 4).Name, False)
                                    SetRendoOnly(txtKojo(i + 4), True)
                                ' Loop values 9 to 14 reset cboKojo(13..18) through
                                ' SetComboAndTextVaule mode 1, in the same way as the Shikyu
                                ' items.
                                Case 9 To 14
                                    SetComboAndTextVaule(cboKojo(i + 4).Name, 1, False, Nothing)
                            End Select
                        Next
                    End If
            End Select
        End If
    End Sub

End Class
