' Handles the UI events of a pay-slip layout page and exposes filtered row views of its master
' tables. Amount fields pair a text editor with a combo box through two lookup tables:
' txtControlsTable maps a text name to its combo, and cboControlsTable maps a combo name back to
' its text editor. itemtable keeps one Boolean flag per combo name, which the Enter, Leave, F5 and
' overwrite handlers read and flip. Handlers that reload the page first call GetResults and stop
' if it returns True; otherwise they call PageSave, empty the three tables and rebuild them. The
' shared loadFalg flag is lowered while a reload or programmatic selection runs, so the
' SelectedIndexChanged and CheckedChanged handlers ignore the events that work raises.
Imports Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Data.Locales
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

#Region "その他非同期処理"
    ''' <summary>
    ''' フォーカス設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' Only the path through the GetResults check returns True. Every other path, including a
        ' caught exception, ends the function with the Boolean default False, and that value is
        ' what the base class receives.
        Try
            ' Moving focus to the button first raises Leave on whichever editor was focused. Its
            ' Leave handler then settles the text and the itemtable flag before GetResults and
            ' PageSave run.
            btnAffirmation.Focus()

            ' changeFlag is False on this path and in the format-option handler, but the
            ' cboKoyouKbn handler sets it True before making the same GetResults call.
            changeFlag = False

            '競合チェック
            If GetResults() Then
                ' When GetResults is True the page is neither saved nor reset. errorFlag is
                ' cleared so that cboKoyouKbn_SelectedIndexChanged is not left blocked.
                errorFlag = False
                Return True
            End If

            ' Reached only when GetResults returned False, so the save always comes after that
            ' check and never replaces it.
            PageSave()

            ' If the page stays open, the controls and all three pairing tables are emptied.
            ' loadFalg is lowered, so combo and option events stay ignored until PageAfterSelect
            ' raises it again.
            If isPageClose = False Then
                '初期化処理
                SetFunctionKey(False)
                ClearControls()
                loadFalg = False
                ' Each table is cleared, and SetGamenItemData repopulates them during the next
                ' reload; stale control names from the previous page must not survive into it.
                itemtable.Clear()
                txtControlsTable.Clear()
                cboControlsTable.Clear()
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Function

    ''' <summary>タブ切替時処理</summary>
    Protected Overrides Sub PageAfterSelect()
        ' Runs the reload steps in order and raises loadFalg only at the end. If any step throws,
        ' loadFalg keeps its previous value and the exception is shown.
        Try
            '画面データ取得
            InitData()

            SetKaniShosaiImage()

            SetFunctionKey(False)

            ' ツールチップ表示文言取得
            Dim msgId As String = "Nky_Inf_KaniShosaiKomokuCheck"
            ' The tooltip text is fetched from the message store under a fixed ID rather than
            ' written into the form. The same text is attached to both format options.
            Dim gateway As New FwkMessageInfoLogicGW
            Dim msg As MessageInfoData
            msg = gateway.GetMessageInfo(UserContext, msgId, "", "", "", "", "", "")

            ' ツールチップ表示設定
            Me.ToolTip1.RemoveAll()
            ' RemoveAll, just above, clears the tooltip of every control first. After each tab
            ' switch, only the two option buttons carry one.
            Me.ToolTip1.SetToolTip(optKaniYoshikiKbn1, msg.MessageContents)
            Me.ToolTip1.SetToolTip(optKaniYoshikiKbn2, msg.MessageContents)
            ' AutoPopDelay is in milliseconds, so the tooltip stays up for 30 seconds. That gives
            ' time to read the 14-point text that ToolTip1_Draw renders.
            Me.ToolTip1.AutoPopDelay = 30000
            ' Set last on purpose. Until this point the CheckedChanged and SelectedIndexChanged
            ' handlers return immediately, so values filled in by InitData do not trigger saves or
            ' reloads.
            loadFalg = True
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F5キーを触ると、初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoLayoutInfo_F5KeyDown() Handles Me.F5KeyDown

        ' controlsFoucs is the last text editor left, or the last paired editor entered, and its
        ' name looks up the combo it belongs to. F5 therefore acts on that editor, not on
        ' whichever control has focus.
        Dim cbo As JalnorexComboEditor = txtControlsTable.Item(controlsFoucs.Name)

        ' GetControlsMode picks the direction of the toggle. True leads to the first branch, which
        ' ends with the flag False and SetRendoOnly(..., True). False leads to the second branch,
        ' which ends with the flag True and SetRendoOnly(..., False).
        Dim controlsMode As Boolean = GetControlsMode(cbo)

        If controlsMode = True Then
            ' The stored flag is read before CompareValue runs, so the fixed DBValue constants
            ' below are restored only when the field was flagged True beforehand.
            Dim hyojiNameKbn As Boolean = NullReplace.NBool(itemtable.Item(cbo.Name))
            CompareValue(cbo, False)
            If hyojiNameKbn Then
                ' Substring(3) drops the first three characters of each name. Combo and text names
                ' that differ only in that prefix compare equal: cboKojo34 and txtKojo34 both
                ' reduce to Kojo34.
                Select Case cbo.Name.Substring(3)
                    ' Only these five fields have their DBValue reset to a fixed constant. A combo
                    ' matching none of them is left to CompareValue alone.
                    Case txtShikyu(24).Name.Substring(3)
                        '控除差引総支給額
                        CType(txtShikyu(24), JalnorexTextEditor).DBValue = TOTAL_PAID
                    Case txtKojo(7).Name.Substring(3)
                        '法令により控除
                        CType(txtKojo(7), JalnorexTextEditor).DBValue = DELETE_BY_LAW
                    Case txtKojo(34).Name.Substring(3)
                        '控除計
                        CType(txtKojo(34), JalnorexTextEditor).DBValue = DELETE_TOTAL
                    Case txtKojo(35).Name.Substring(3)
                        '調整
                        CType(txtKojo(35), JalnorexTextEditor).DBValue = ADJUST
                    Case txtKojo(36).Name.Substring(3)
                        '控除総計
                        CType(txtKojo(36), JalnorexTextEditor).DBValue = DELETE_TOTAL_ALL
                End Select
            End If

            ' The text editor, controlsFoucs, is passed to SetRendoOnly rather than the combo, so
            ' the state change lands on the field the user was in.
            SetRendoOnly(controlsFoucs, True)

            ' Remove followed by Add replaces the combo's entry, so Add never meets an existing
            ' key. After this branch the flag reads False.
            itemtable.Remove(cbo.Name)
            itemtable.Add(cbo.Name, False)
        Else
            SetRendoOnly(controlsFoucs, False)

            ' This branch mirrors the one above. The flag becomes True, so the next F5 press or
            ' Leave sees the opposite state and GetControlsMode decides again from there.
            itemtable.Remove(cbo.Name)
            itemtable.Add(cbo.Name, True)
        End If


    End Sub

    ''' <summary>
    ''' F6キーを触ると、１番目が選択される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoLayoutInfo_F6KeyDown() Handles Me.F6KeyDown

        ' F6, F7 and F8 each call InitCombo with True and positions 1, 2 and 3 respectively; those
        ' numbers are the only difference between the three handlers.
        InitCombo(True, 1)

    End Sub

    ''' <summary>
    ''' F7キーを触ると、２番目が選択される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoLayoutInfo_F7KeyDown() Handles Me.F7KeyDown

        InitCombo(True, 2)

    End Sub

    ''' <summary>
    ''' F8キーを触ると、３番目が選択される
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoLayoutInfo_F8KeyDown() Handles Me.F8KeyDown
        InitCombo(True, 3)
    End Sub

    ''' <summary>
    ''' F9キー押下
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoLayoutInfo_F9KeyDown() Handles Me.F9KeyDown
        ' 給与明細書参考画像表示
        DisplayKyuyoMeisaiImage()
    End Sub

    ''' <summary>
    ''' SF6 opens the default-format dialog modally and afterwards copies the office data held by
    ''' the holder back onto this form.
    ''' </summary>
    Private Sub frmNkyKyuyoLayoutInfo_SF6KeyDown() Handles Me.SF6KeyDown

        Try
            ' A dialog left over from an earlier SF6 press is disposed and the field cleared, so
            ' each press shows a newly constructed form.
            If Me.formKaniYoshikiKbnDefault IsNot Nothing Then

                ' 再表示のためのDispose
                formKaniYoshikiKbnDefault.Dispose()
                formKaniYoshikiKbnDefault.Close()
                formKaniYoshikiKbnDefault = Nothing
            End If

            ' The holder carries nkyJimushoInfo into the dialog. ShowDialog is modal, so the copy
            ' back after it runs only once the dialog has closed.
            Dim holder As New NkyKaniYoshikiKbnDefaultDataHolder()
            holder.NkyJimushoInfo = nkyJimushoInfo

            If Me.formKaniYoshikiKbnDefault Is Nothing Then

                Me.formKaniYoshikiKbnDefault = New frmNkyKaniYoshikiKbnDefault

                FormController.Instance.ShowDialog(Me.formKaniYoshikiKbnDefault, Me.ParentForm, holder)
            End If
            ' 共通情報データ更新
            nkyJimushoInfo = holder.NkyJimushoInfo
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "テキスト項目"

#Region "渡し"
    ''' <summary>
    ''' 渡し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub txtKintai01_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtKintai01.Enter, txtKintai02.Enter, txtKintai03.Enter, txtKintai04.Enter, _
    txtKintai05.Enter, txtKintai06.Enter, txtKintai07.Enter, txtKintai08.Enter, txtKintai09.Enter, _
    txtKintai10.Enter, txtKintai11.Enter, txtKintai12.Enter, txtKintai13.Enter, txtKintai14.Enter, _
    txtKintai15.Enter, txtKintai16.Enter, txtKintai17.Enter, txtKintai18.Enter, txtKintai19.Enter, _
    txtKintai20.Enter, txtKintai21.Enter, txtKintai22.Enter, txtKintai23.Enter, txtKintai24.Enter, _
    txtKintai25.Enter, txtKintai26.Enter, txtKintai27.Enter, txtKintai28.Enter, txtKintai29.Enter, _
    txtKintai30.Enter, txtKintai31.Enter, txtKintai32.Enter, txtKintai33.Enter, txtKintai34.Enter, _
    txtKintai35.Enter, txtKintai36.Enter

        ' sender is converted implicitly to the result-editor type. The Shikyu, Kojo and Other
        ' Enter handlers forward their sender unchanged, so every control routed here must be of
        ' that type.
        Dim txt As JalnorexResultTextEditor = sender
        ' A text editor with no paired combo gets Nothing here and falls to the final Else branch,
        ' where function keys and overwrite are switched off.
        Dim cbo As JalnorexComboEditor = txtControlsTable.Item(txt.Name)

        If Not cbo Is Nothing Then
            ' An empty combo turns function keys and overwrite off. Any text in the combo turns
            ' both on.
            If String.Empty.Equals(cbo.Text) Then
                SetFunctionKey(False)
                txt.UseOverWrite = False
            Else
                SetFunctionKey(True)
                txt.UseOverWrite = True
            End If

            ' Enter updates controlsFoucs only for paired editors, whereas the Leave handler
            ' updates it for every editor it receives.
            controlsFoucs = txt
        Else
            SetFunctionKey(False)
            txt.UseOverWrite = False
        End If

        ' Background colour is red 216, green 228, with blue parsed from hex. f8 (248) gives the
        ' lighter shade when overwrite is off or the editor is empty. bb (187) gives the deeper
        ' shade only when overwriting a non-empty value.
        If txt.IsOverWrite = False Then
            txt.BackColor = System.Drawing.Color.FromArgb(216, 228, System.Int32.Parse("f8", System.Globalization.NumberStyles.HexNumber))
        Else
            If String.Empty.Equals(txt.Text) = False Then
                txt.BackColor = System.Drawing.Color.FromArgb(216, 228, System.Int32.Parse("bb", System.Globalization.NumberStyles.HexNumber))
            Else
                txt.BackColor = System.Drawing.Color.FromArgb(216, 228, System.Int32.Parse("f8", System.Globalization.NumberStyles.HexNumber))
            End If
        End If

    End Sub

    ''' <summary>
    ''' 渡し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub txtKintai02_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Fixed handling for the fields routed here by txtShikyu02_Enter and txtKojo02_Enter; this
        ' method has no Handles clause of its own. Function keys and overwrite are switched off,
        ' the editor is made read-only, and the background is always the lighter 248-blue shade,
        ' whatever its combo holds.
        Dim txt As JalnorexResultTextEditor = sender
        Dim cbo As JalnorexComboEditor = txtControlsTable.Item(txt.Name)

        SetFunctionKey(False)
        txt.UseOverWrite = False
        txt.ReadOnly = True


        txt.BackColor = System.Drawing.Color.FromArgb(216, 228, System.Int32.Parse("f8", System.Globalization.NumberStyles.HexNumber))
    End Sub

    ''' <summary>
    ''' 渡し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub txtShikyu01_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtShikyu01.Enter, txtShikyu02.Enter, txtShikyu03.Enter, txtShikyu04.Enter, _
    txtShikyu05.Enter, txtShikyu06.Enter, txtShikyu07.Enter, txtShikyu08.Enter, txtShikyu09.Enter, _
    txtShikyu10.Enter, txtShikyu11.Enter, txtShikyu12.Enter, txtShikyu13.Enter, txtShikyu14.Enter, _
    txtShikyu15.Enter, txtShikyu16.Enter, txtShikyu17.Enter, txtShikyu18.Enter, txtShikyu19.Enter, _
    txtShikyu20.Enter, txtShikyu21.Enter, txtShikyu22.Enter, txtShikyu23.Enter

        ' Pay fields 01 to 23 reuse the Kintai Enter logic unchanged. txtShikyu24 is sent to the
        ' read-only variant instead.
        txtKintai01_Enter(sender, e)
    End Sub

    Private Sub txtShikyu02_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShikyu24.Enter
        txtKintai02_Enter(sender, e)
    End Sub

    ''' <summary>
    ''' 渡し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub txtKojo01_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtKojo01.Enter, txtKojo02.Enter, txtKojo03.Enter, txtKojo04.Enter, _
    txtKojo05.Enter, txtKojo06.Enter, txtKojo08.Enter, txtKojo09.Enter, _
    txtKojo13.Enter, txtKojo14.Enter, _
    txtKojo15.Enter, txtKojo16.Enter, txtKojo17.Enter, txtKojo18.Enter, txtKojo19.Enter, _
    txtKojo20.Enter, txtKojo21.Enter, txtKojo22.Enter, txtKojo23.Enter, txtKojo25.Enter, _
    txtKojo26.Enter, txtKojo27.Enter, txtKojo28.Enter, txtKojo29.Enter, txtKojo30.Enter, _
    txtKojo31.Enter, txtKojo32.Enter, txtKojo33.Enter

        ' The deduction fields listed here share the same Enter logic. txtKojo07, txtKojyoYobi and
        ' txtKojo34 to txtKojo36 go to the read-only variant instead.
        txtKintai01_Enter(sender, e)
    End Sub

    Private Sub txtKojo02_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKojo07.Enter, txtKojyoYobi.Enter, txtKojo34.Enter, txtKojo35.Enter, txtKojo36.Enter
        txtKintai02_Enter(sender, e)
    End Sub

    ''' <summary>
    ''' Both Other fields take the shared paired-editor logic, so they also track controlsFoucs and
    ''' the overwrite colour.
    ''' </summary>
    Private Sub txtOther01_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOther01.Enter, txtOther02.Enter
        txtKintai01_Enter(sender, e)
    End Sub
#End Region

#Region "離し"
    ''' <summary>
    ''' 離し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub txtKintai01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtKintai01.Leave, txtKintai02.Leave, txtKintai03.Leave, txtKintai04.Leave, _
    txtKintai05.Leave, txtKintai06.Leave, txtKintai07.Leave, txtKintai08.Leave, txtKintai09.Leave, _
    txtKintai10.Leave, txtKintai11.Leave, txtKintai12.Leave, txtKintai13.Leave, txtKintai14.Leave, _
    txtKintai15.Leave, txtKintai16.Leave, txtKintai17.Leave, txtKintai18.Leave, txtKintai19.Leave, _
    txtKintai20.Leave, txtKintai21.Leave, txtKintai22.Leave, txtKintai23.Leave, txtKintai24.Leave, _
    txtKintai25.Leave, txtKintai26.Leave, txtKintai27.Leave, txtKintai28.Leave, txtKintai29.Leave, _
    txtKintai30.Leave, txtKintai31.Leave, txtKintai32.Leave, txtKintai33.Leave, txtKintai34.Leave, _
    txtKintai35.Leave, txtKintai36.Leave
        ' Function keys are always switched off on leaving. controlsFoucs is set for every editor,
        ' paired or not, so a later F5 press targets the editor just left.
        SetFunctionKey(False)

        Dim txt As JalnorexResultTextEditor = sender
        controlsFoucs = txt
        Dim cbo As JalnorexComboEditor = txtControlsTable.Item(txt.Name)
        If Not cbo Is Nothing Then

            ' When the combo is empty, an ordinary field is cleared, flagged False and passed to
            ' SetRendoOnly(True), then the handler returns. The five named fields skip that and
            ' fall through to the flag-based logic below.
            If String.Empty.Equals(cbo.Text) Then

                Select Case txt.Name
                    Case CType(txtShikyu(24), JalnorexTextEditor).Name
                        '控除差引総支給額は飛ばし
                    Case CType(txtKojo(7), JalnorexTextEditor).Name
                        '法令により控除は飛ばし
                    Case CType(txtKojo(34), JalnorexTextEditor).Name
                        '控除計は飛ばし
                    Case CType(txtKojo(35), JalnorexTextEditor).Name
                        '調整は飛ばし
                    Case CType(txtKojo(36), JalnorexTextEditor).Name
                        '控除総計は飛ばし
                    Case Else
                        CType(txt, JalnorexTextEditor).Text = String.Empty

                        itemtable.Remove(cbo.Name)
                        itemtable.Add(cbo.Name, False)

                        SetRendoOnly(txt, True)

                        Return
                End Select

            End If
            ' From here the stored flag drives both calls, with SetRendoOnly getting its negation.
            ' For example, a flag of True gives CompareValue(cbo, True) and SetRendoOnly(txt,
            ' False).
            Dim hyojiNameKbn As Boolean = NullReplace.NBool(itemtable.Item(cbo.Name))

            CompareValue(cbo, hyojiNameKbn)

            SetRendoOnly(txt, Not hyojiNameKbn)

            ' When the flag is False, the five named fields get back the same fixed DBValue
            ' constants that the F5 handler restores.
            If hyojiNameKbn = False Then
                Select Case txt.Name
                    Case CType(txtShikyu(24), JalnorexTextEditor).Name
                        '控除差引総支給額
                        CType(txtShikyu(24), JalnorexTextEditor).DBValue = TOTAL_PAID
                    Case CType(txtKojo(7), JalnorexTextEditor).Name
                        '法令により控除
                        CType(txtKojo(7), JalnorexTextEditor).DBValue = DELETE_BY_LAW
                    Case CType(txtKojo(34), JalnorexTextEditor).Name
                        '控除計
                        CType(txtKojo(34), JalnorexTextEditor).DBValue = DELETE_TOTAL
                    Case CType(txtKojo(35), JalnorexTextEditor).Name
                        '調整
                        CType(txtKojo(35), JalnorexTextEditor).DBValue = ADJUST
                    Case CType(txtKojo(36), JalnorexTextEditor).Name
                        '控除総計
                        CType(txtKojo(36), JalnorexTextEditor).DBValue = DELETE_TOTAL_ALL
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' 離し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub txtShikyu01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtShikyu01.Leave, txtShikyu02.Leave, txtShikyu03.Leave, txtShikyu04.Leave, _
    txtShikyu05.Leave, txtShikyu06.Leave, txtShikyu07.Leave, txtShikyu08.Leave, txtShikyu09.Leave, _
    txtShikyu10.Leave, txtShikyu11.Leave, txtShikyu12.Leave, txtShikyu13.Leave, txtShikyu14.Leave, _
    txtShikyu15.Leave, txtShikyu16.Leave, txtShikyu17.Leave, txtShikyu18.Leave, txtShikyu19.Leave, _
    txtShikyu20.Leave, txtShikyu21.Leave, txtShikyu22.Leave, txtShikyu23.Leave

        ' Pay fields 01 to 23 share the Kintai Leave logic; each one passes through unchanged.
        txtKintai01_Leave(sender, e)
    End Sub

    ''' <summary>
    ''' 離し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub txtKojo01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtKojo13.Leave, txtKojo14.Leave, _
    txtKojo15.Leave, txtKojo16.Leave, txtKojo17.Leave, txtKojo18.Leave, txtKojo19.Leave, _
    txtKojo20.Leave, txtKojo21.Leave, txtKojo22.Leave, txtKojo23.Leave, txtKojo25.Leave, _
    txtKojo26.Leave, txtKojo27.Leave, txtKojo28.Leave, txtKojo29.Leave, txtKojo30.Leave, _
    txtKojo31.Leave, txtKojo32.Leave, txtKojo33.Leave

        ' Only deduction fields 13 to 33, minus 24, are wired to the shared Leave logic.
        txtKintai01_Leave(sender, e)
    End Sub

    Private Sub txtOther01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOther01.Leave, txtOther02.Leave

        txtKintai01_Leave(sender, e)
    End Sub
#End Region

#End Region

#Region "コンボ項目"
    ''' <summary>
    ''' 「簡易式」欄のOPTION CHANGE処理
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub optKaniYoshikiKbn_SelectedIndexChanged( _
                ByVal sender As Object, _
                ByVal e As System.EventArgs _
    ) Handles optKaniYoshikiKbn1.CheckedChanged, optKaniYoshikiKbn2.CheckedChanged

        Try

            ' CheckedChanged fires for both the button being cleared and the button being set.
            ' Only the newly checked button carries on, so the body runs once per user choice.
            If CType(sender, JalnorexRadioButton).Checked = False Then Exit Sub

            ' Ignored while the page is loading, or while this handler is itself changing the
            ' options.
            If loadFalg = False Then
                Exit Sub
            End If

            Dim gateway As New FwkMessageInfoLogicGW

            ' Lowered before any option is changed programmatically. The CheckedChanged events
            ' raised by the reverts below then return at the loadFalg check instead of
            ' re-entering.
            loadFalg = False

            SetFunctionKey(False)

            changeFlag = False

            ' If GetResults is True, the other option is checked again to undo the user's choice.
            ' loadFalg is restored explicitly on this path because Exit Sub skips the assignment
            ' after End Try.
            If GetResults() = True Then
                If optKaniYoshikiKbn1.Checked Then
                    optKaniYoshikiKbn2.Checked = True
                Else
                    optKaniYoshikiKbn1.Checked = True
                End If
                loadFalg = True
                Exit Sub
            End If

            ' The current page is saved under the old format before the display switches to the
            ' new one.
            PageSave()

            errorFlag = False

            ' 選択されたオプションボタンをキーに、切り替え処理実行
            If optKaniYoshikiKbn1.Checked Then
                ' 簡易式
                SwitchDisplayByKaniYoshikiKbn(True)
            Else
                ' 詳細式
                SwitchDisplayByKaniYoshikiKbn(False)
            End If

            ' 給与明細書タイプが「簡易式」の場合、入力不可の項目データを削除
            If optKaniYoshikiKbn1.Checked Then
                ' メッセージ設定
                ' メッセージ設定
                Dim infoData As MessageInfoData2
                ' Choosing the simple format asks for confirmation through a two-button dialog
                ' whose default result and initial focus are the second button. Only the first
                ' button applies the change.
                Dim msgParams As MessageParameter() = GetKaniMessageParams()
                infoData = gateway.GetMessageInfoEX2(UserContext, "Nky_Con_KaniYoshikiChange", msgParams)

                Dim result As MessageDialogResult2 = UIUtil.ShowCustomButtonMessage2(UserContext, _
                                                                infoData.MessageTitle, _
                                                                infoData.MessageContents, _
                                                                MessageBoxIcon.Question, _
                                                                infoData.MessageIsHTML, _
                                                                OutputSize.M, _
                                                                infoData.CustomBottomText1, String.Empty, String.Empty, infoData.CustomBottomText2, String.Empty, String.Empty, String.Empty, String.Empty, _
                                                                String.Empty, String.Empty, String.Empty, String.Empty, _
                                                                MessageDialogResult2.CustomButton2, MessageButtonInitFocus.CustomButton2, False)

                ' On confirmation, items unusable in the simple format are deleted, the three
                ' pairing tables are emptied and rebuilt by SetGamenItemData(False), and then
                ' basic info and output style are saved, in that order.
                If result.Equals(MessageDialogResult2.CustomButton1) Then

                    '1: Delete Kani Unable Item
                    DeleteKaniUnableItems()

                    '2:FormClear
                    itemtable.Clear()
                    txtControlsTable.Clear()
                    cboControlsTable.Clear()

                    SetGamenItemData(False)
                    '3:Save basic info
                    SaveBasicInfo()

                    ' 1.SaveOutputStyle
                    SaveOutputStyle()
                Else
                    ' On refusal, the detailed option is checked again; its event is ignored
                    ' because loadFalg is still False. The display is switched back to match.
                    optKaniYoshikiKbn2.Checked = True
                    SwitchDisplayByKaniYoshikiKbn(False)
                End If
            Else
                ' Choosing the detailed format asks a Yes/No question. Yes saves basic info only.
                ' No re-checks the simple option and switches the display back.
                Dim dialogResultForKani As DialogResult = UIUtil.ShowConfirmMessage(gateway.GetMessageInfo(UserContext, "Nky_Con_SyosaiYoshikiChange").MessageContents, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If dialogResultForKani = DialogResult.Yes Then
                    ' 2.SaveBasicInfo
                    SaveBasicInfo()
                Else
                    optKaniYoshikiKbn1.Checked = True
                    SwitchDisplayByKaniYoshikiKbn(True)
                End If
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
        ' Placed outside the Try so that loadFalg is restored after both the normal path and a
        ' caught exception.
        loadFalg = True

    End Sub

    ''' <summary>
    ''' 数値項目コンボボックスの項目を選択する時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboKintai01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                        Handles cboKintai01.SelectedIndexChanged, cboKintai02.SelectedIndexChanged, cboKintai03.SelectedIndexChanged, cboKintai04.SelectedIndexChanged, _
                                cboKintai05.SelectedIndexChanged, cboKintai06.SelectedIndexChanged, cboKintai07.SelectedIndexChanged, cboKintai08.SelectedIndexChanged, cboKintai09.SelectedIndexChanged, _
                                cboKintai10.SelectedIndexChanged, cboKintai11.SelectedIndexChanged, cboKintai12.SelectedIndexChanged, cboKintai13.SelectedIndexChanged, cboKintai14.SelectedIndexChanged, _
                                cboKintai15.SelectedIndexChanged, cboKintai16.SelectedIndexChanged, cboKintai17.SelectedIndexChanged, cboKintai18.SelectedIndexChanged, cboKintai19.SelectedIndexChanged, _
                                cboKintai20.SelectedIndexChanged, cboKintai21.SelectedIndexChanged, cboKintai22.SelectedIndexChanged, cboKintai23.SelectedIndexChanged, cboKintai24.SelectedIndexChanged, _
                                cboKintai25.SelectedIndexChanged, cboKintai26.SelectedIndexChanged, cboKintai27.SelectedIndexChanged, cboKintai28.SelectedIndexChanged, cboKintai29.SelectedIndexChanged, cboKintai30.SelectedIndexChanged, cboKintai31.SelectedIndexChanged, cboKintai32.SelectedIndexChanged, cboKintai33.SelectedIndexChanged, _
                                cboKintai34.SelectedIndexChanged, cboKintai35.SelectedIndexChanged, cboKintai36.SelectedIndexChanged
        ' Events raised while the form fills or resets its combos are ignored, so only user
        ' selections reach SetComboAndTextVaule.
        If loadFalg = False Then
            Return
        End If

        SetFunctionKey(False)

        Dim modeFlag As Boolean = False

        'キャスト
        Dim cbo As JalnorexComboEditor = CType(sender, JalnorexComboEditor)

        ' Here modeFlag comes from GetControlsMode, not from itemtable as in the combo Leave
        ' handler. It is passed with the combo's name and 0 to SetComboAndTextVaule.
        modeFlag = GetControlsMode(cbo)

        'Textのカーソル移動ボタンの割り当て

        SetComboAndTextVaule(cbo.Name, 0, modeFlag, cbo)

    End Sub

    ''' <summary>
    ''' 支給（コンボボタンの操作処理）
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboShikyu01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                Handles cboShikyu01.SelectedIndexChanged, cboShikyu02.SelectedIndexChanged, cboShikyu03.SelectedIndexChanged, cboShikyu04.SelectedIndexChanged, cboShikyu05.SelectedIndexChanged, _
                                        cboShikyu06.SelectedIndexChanged, cboShikyu07.SelectedIndexChanged, cboShikyu08.SelectedIndexChanged, _
                                        cboShikyu09.SelectedIndexChanged, cboShikyu10.SelectedIndexChanged, cboShikyu11.SelectedIndexChanged, cboShikyu12.SelectedIndexChanged, cboShikyu13.SelectedIndexChanged, _
                                        cboShikyu14.SelectedIndexChanged, cboShikyu15.SelectedIndexChanged, cboShikyu16.SelectedIndexChanged, cboShikyu17.SelectedIndexChanged, cboShikyu18.SelectedIndexChanged, _
                                        cboShikyu19.SelectedIndexChanged, cboShikyu20.SelectedIndexChanged, cboShikyu21.SelectedIndexChanged, cboShikyu22.SelectedIndexChanged, cboShikyu23.SelectedIndexChanged

        ' The pay, deduction and Other combos all route to one selection handler, so a change made
        ' there applies to every group.
        cboKintai01_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' 控除（コンボボタンの操作処理）
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboKojo13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                        Handles cboKojo26.SelectedIndexChanged, cboKojo27.SelectedIndexChanged, cboKojo28.SelectedIndexChanged, cboKojo29.SelectedIndexChanged, cboKojo30.SelectedIndexChanged, _
                                cboKojo25.SelectedIndexChanged, cboKojo22.SelectedIndexChanged, cboKojo23.SelectedIndexChanged, cboKojo14.SelectedIndexChanged, cboKojo15.SelectedIndexChanged, _
                                cboKojo16.SelectedIndexChanged, cboKojo17.SelectedIndexChanged, cboKojo18.SelectedIndexChanged, cboKojo19.SelectedIndexChanged, cboKojo20.SelectedIndexChanged, _
                                cboKojo21.SelectedIndexChanged, cboKojo13.SelectedIndexChanged, cboKojo32.SelectedIndexChanged, cboKojo33.SelectedIndexChanged, cboKojo31.SelectedIndexChanged

        cboKintai01_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' その他（コンボボタンの操作処理）
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboOther01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                        Handles cboOther01.SelectedIndexChanged, cboOther02.SelectedIndexChanged

        cboKintai01_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>給与区分コンボボックス項目選択時</summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboKoyouKbn.SelectedIndexChanged

        ' Runs only when loading has finished and no error is pending; cboKoyouKbn_Leave clears
        ' errorFlag. loadFalg is lowered at once to block re-entry while the page reloads.
        If Not (loadFalg = True And errorFlag = False) Then Exit Sub
        loadFalg = False

        Try
            SetFunctionKey(False)

            ' changeFlag is set True before GetResults here, whereas the page-switch and
            ' format-switch paths set it False.
            changeFlag = True

            '競合チェック
            If GetResults() Then
                ' On a True result the new employment type is not applied and the reload is
                ' skipped; loadFalg is restored because Exit Sub bypasses the assignment after End
                ' Try.
                loadFalg = True
                Exit Sub
            End If

            PageSave()

            errorFlag = False

            ' The chosen combo code becomes layoutKoyouKbnID, which NkyKyuyoLayoutRow uses as its
            ' filter. The selected position is kept in selectIndex.
            layoutKoyouKbnID = NullReplace.NInt(GetComboCode(cboKoyouKbn, CType(cboKoyouKbn, GrapeCity.Win.Input.Combo).Text))
            selectIndex = NullReplace.NInt(CType(sender, GrapeCity.Win.Input.Combo).SelectedIndex)

            ' All pairings are discarded before SetGamenItemData rebuilds the screen for the new
            ' type, so no control names from the previous type remain.
            itemtable.Clear()
            txtControlsTable.Clear()
            cboControlsTable.Clear()

            SetGamenItemData(False)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
        ' Placed after End Try, so it covers both the normal path and a caught exception.
        loadFalg = True

    End Sub

    ''' <summary>
    ''' 給与区分コンボボックスLeave時
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.Leave
        ' Leaving the combo clears errorFlag, which re-enables cboKoyouKbn_SelectedIndexChanged
        ' for the next change.
        errorFlag = False
    End Sub

    ''' <summary>
    ''' 離し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboKintai01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboKintai01.Leave, cboKintai02.Leave, cboKintai03.Leave, cboKintai04.Leave, _
    cboKintai05.Leave, cboKintai06.Leave, cboKintai07.Leave, cboKintai08.Leave, cboKintai09.Leave, _
    cboKintai10.Leave, cboKintai11.Leave, cboKintai12.Leave, cboKintai13.Leave, cboKintai14.Leave, _
    cboKintai15.Leave, cboKintai16.Leave, cboKintai17.Leave, cboKintai18.Leave, cboKintai19.Leave, _
    cboKintai20.Leave, cboKintai21.Leave, cboKintai22.Leave, cboKintai23.Leave, cboKintai24.Leave, _
    cboKintai25.Leave, cboKintai26.Leave, cboKintai27.Leave, cboKintai28.Leave, cboKintai29.Leave, _
    cboKintai30.Leave, cboKintai31.Leave, cboKintai32.Leave, cboKintai33.Leave, cboKintai34.Leave, _
    cboKintai35.Leave, cboKintai36.Leave

        Dim modeFlag As Boolean = False

        'キャスト
        Dim cbo As JalnorexComboEditor = CType(sender, JalnorexComboEditor)

        ' An emptied combo clears its paired text, sets the flag False and calls
        ' SetRendoOnly(True). A combo with text instead gets CompareValue with its stored
        ' itemtable flag.
        If String.Empty.Equals(cbo.Text) Then

            ' cboControlsTable is the reverse lookup, from combo name to text editor. A combo with
            ' no paired editor is left alone.
            Dim txt As JalnorexResultTextEditor = cboControlsTable.Item(cbo.Name)

            If Not txt Is Nothing Then

                CType(txt, JalnorexTextEditor).Text = String.Empty

                itemtable.Remove(cbo.Name)
                itemtable.Add(cbo.Name, False)

                SetRendoOnly(txt, True)
            End If
        Else

            modeFlag = NullReplace.NBool(itemtable.Item(cbo.Name))

            CompareValue(cbo, modeFlag)

        End If

    End Sub

    ''' <summary>
    ''' 支給の離し設定
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboShikyu01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboShikyu01.Leave, cboShikyu02.Leave, cboShikyu03.Leave, cboShikyu04.Leave, cboShikyu05.Leave, _
            cboShikyu06.Leave, cboShikyu07.Leave, cboShikyu08.Leave, cboShikyu09.Leave, cboShikyu10.Leave, _
            cboShikyu11.Leave, cboShikyu12.Leave, cboShikyu13.Leave, cboShikyu14.Leave, cboShikyu15.Leave, _
            cboShikyu16.Leave, cboShikyu17.Leave, cboShikyu18.Leave, cboShikyu19.Leave, cboShikyu20.Leave, _
            cboShikyu21.Leave, cboShikyu22.Leave, cboShikyu23.Leave, cboShikyu24.Leave

        ' Pay combos 01 to 24 share the Kintai combo Leave logic.
        cboKintai01_Leave(sender, e)
    End Sub

    Private Sub cboKojo13_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboKojo13.Leave, cboKojo14.Leave, cboKojo15.Leave, cboKojo16.Leave, cboKojo17.Leave, _
            cboKojo18.Leave, cboKojo19.Leave, cboKojo20.Leave, cboKojo21.Leave, cboKojo22.Leave, _
            cboKojo23.Leave, cboKojo25.Leave, cboKojo26.Leave, cboKojo27.Leave, cboKojo28.Leave, _
            cboKojo29.Leave, cboKojo30.Leave, cboKojo31.Leave, cboKojo32.Leave, cboKojo33.Leave
        ' Deduction combos 13 to 33, minus 24, share the same combo Leave logic.
        cboKintai01_Leave(sender, e)
    End Sub

    Private Sub cboOther01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOther01.Leave, cboOther02.Leave
        cboKintai01_Leave(sender, e)
    End Sub

    ''' <summary> 
    ''' 給与区分MOUSE ENTER イベント
    ''' </summary> 

    Private Sub cboKoyouKbn_MouseEnter(sender As Object, e As EventArgs) Handles cboKoyouKbn.MouseEnter
        Try
            ' SetBeforeKoyouKbnID is called on hover, key down, key up and wheel, each time only
            ' when an item is selected. SelectedIndex is -1 when no item is selected.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                SetBeforeKoyouKbnID()
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary> 
    ''' 給与区分KeyDown イベント
    ''' </summary> 

    Private Sub cboKoyouKbn_KeyDown(sender As Object, e As KeyEventArgs) Handles cboKoyouKbn.KeyDown
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                SetBeforeKoyouKbnID()
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary> 
    ''' 給与区分KeyUp イベント
    ''' </summary> 

    Private Sub cboKoyouKbn_KeyUp(sender As Object, e As KeyEventArgs) Handles cboKoyouKbn.KeyUp
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                SetBeforeKoyouKbnID()
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary> 
    ''' 給与区分MOUSE WHEEL イベント
    ''' </summary> 

    Private Sub cboKoyouKbn_MouseWheel(sender As Object, e As MouseEventArgs) Handles cboKoyouKbn.MouseWheel
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                SetBeforeKoyouKbnID()
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region


#Region "OverWriteChanged"

    Private Sub txtKintai_OverWriteCheckedChanged() Handles txtKintai01.OverWriteCheckedChanged, txtKintai02.OverWriteCheckedChanged, _
                txtKintai03.OverWriteCheckedChanged, txtKintai04.OverWriteCheckedChanged, txtKintai05.OverWriteCheckedChanged, _
                txtKintai06.OverWriteCheckedChanged, txtKintai07.OverWriteCheckedChanged, txtKintai08.OverWriteCheckedChanged, _
                txtKintai09.OverWriteCheckedChanged, txtKintai10.OverWriteCheckedChanged, txtKintai11.OverWriteCheckedChanged, _
                txtKintai12.OverWriteCheckedChanged, txtKintai13.OverWriteCheckedChanged, txtKintai14.OverWriteCheckedChanged, _
                txtKintai15.OverWriteCheckedChanged, txtKintai16.OverWriteCheckedChanged, txtKintai17.OverWriteCheckedChanged, _
                txtKintai18.OverWriteCheckedChanged, txtKintai19.OverWriteCheckedChanged, txtKintai20.OverWriteCheckedChanged, _
                txtKintai21.OverWriteCheckedChanged, txtKintai22.OverWriteCheckedChanged, txtKintai23.OverWriteCheckedChanged, _
                txtKintai24.OverWriteCheckedChanged, txtKintai25.OverWriteCheckedChanged, txtKintai26.OverWriteCheckedChanged, _
                txtKintai27.OverWriteCheckedChanged, txtKintai28.OverWriteCheckedChanged, txtKintai29.OverWriteCheckedChanged, _
                txtKintai30.OverWriteCheckedChanged, txtKintai31.OverWriteCheckedChanged, txtKintai32.OverWriteCheckedChanged, _
                txtKintai33.OverWriteCheckedChanged, txtKintai34.OverWriteCheckedChanged, txtKintai35.OverWriteCheckedChanged, _
                txtKintai36.OverWriteCheckedChanged, txtShikyu01.OverWriteCheckedChanged, txtShikyu02.OverWriteCheckedChanged, _
                txtShikyu03.OverWriteCheckedChanged, txtShikyu04.OverWriteCheckedChanged, txtShikyu05.OverWriteCheckedChanged, _
                txtShikyu06.OverWriteCheckedChanged, txtShikyu07.OverWriteCheckedChanged, txtShikyu08.OverWriteCheckedChanged, _
                txtShikyu09.OverWriteCheckedChanged, txtShikyu10.OverWriteCheckedChanged, txtShikyu11.OverWriteCheckedChanged, _
                txtShikyu12.OverWriteCheckedChanged, txtShikyu13.OverWriteCheckedChanged, txtShikyu14.OverWriteCheckedChanged, _
                txtShikyu15.OverWriteCheckedChanged, txtShikyu16.OverWriteCheckedChanged, txtShikyu17.OverWriteCheckedChanged, _
                txtShikyu18.OverWriteCheckedChanged, txtShikyu19.OverWriteCheckedChanged, txtShikyu20.OverWriteCheckedChanged, _
                txtShikyu21.OverWriteCheckedChanged, txtShikyu22.OverWriteCheckedChanged, txtShikyu23.OverWriteCheckedChanged, _
                txtShikyu24.OverWriteCheckedChanged, txtKojo01.OverWriteCheckedChanged, txtKojo02.OverWriteCheckedChanged, _
                txtKojo03.OverWriteCheckedChanged, txtKojo04.OverWriteCheckedChanged, txtKojo05.OverWriteCheckedChanged, _
                txtKojo06.OverWriteCheckedChanged, txtKojo07.OverWriteCheckedChanged, txtKojo08.OverWriteCheckedChanged, _
                txtKojo09.OverWriteCheckedChanged, txtKojo13.OverWriteCheckedChanged, txtKojo14.OverWriteCheckedChanged, _
                txtKojo15.OverWriteCheckedChanged, txtKojo16.OverWriteCheckedChanged, txtKojo17.OverWriteCheckedChanged, _
                txtKojo18.OverWriteCheckedChanged, txtKojo19.OverWriteCheckedChanged, txtKojo20.OverWriteCheckedChanged, _
                txtKojo21.OverWriteCheckedChanged, txtKojo22.OverWriteCheckedChanged, txtKojo23.OverWriteCheckedChanged, _
                txtKojo25.OverWriteCheckedChanged, txtKojo26.OverWriteCheckedChanged, txtKojo27.OverWriteCheckedChanged, _
                txtKojo28.OverWriteCheckedChanged, txtKojo29.OverWriteCheckedChanged, txtKojo30.OverWriteCheckedChanged, _
                txtKojo31.OverWriteCheckedChanged, txtKojo32.OverWriteCheckedChanged, txtKojo33.OverWriteCheckedChanged, _
                txtKojo34.OverWriteCheckedChanged, txtKojo35.OverWriteCheckedChanged, txtKojo36.OverWriteCheckedChanged, _
                txtOther01.OverWriteCheckedChanged, txtOther02.OverWriteCheckedChanged

        ' Toggling overwrite on any amount editor runs the F5 logic, but only after loading has
        ' finished and while setRendoOnlyFlg is False; otherwise the event is ignored. F5 acts on
        ' controlsFoucs, not on the editor that raised the event.
        If loadFalg And Not setRendoOnlyFlg Then

            frmNkyKyuyoLayoutInfo_F5KeyDown()

        End If

    End Sub

#End Region

#Region "ツールチップ関連"

    ''' <summary>
    ''' ツールチップ Popup イベント
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub ToolTip1_Popup( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.PopupEventArgs _
    ) Handles ToolTip1.Popup

        Try
            ' Measures the text with the same 14-point font that Draw uses, so the popup is sized
            ' for the text actually drawn. Using disposes the font afterwards.
            Using displayFont As New Font("ＭＳ ゴシック", 14.0!)
                e.ToolTipSize = TextRenderer.MeasureText(ToolTip1.GetToolTip(e.AssociatedControl), displayFont)
            End Using
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ツールチップ Draw イベント
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub ToolTip1_Draw( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DrawToolTipEventArgs _
    ) Handles ToolTip1.Draw

        Try
            ' 背景を描画
            e.DrawBackground()

            ' Text is aligned left and top. No hotkey prefix is used, so '&' is drawn literally,
            ' and NoWrap keeps each line at the width measured in Popup. Both objects are disposed
            ' at End Using.
            Using sf As New StringFormat(), displayFont As New Font("ＭＳ ゴシック", 14.0!)

                ' 左上に文字列を表示する
                sf.Alignment = StringAlignment.Near             'テキストを左寄せ
                sf.LineAlignment = StringAlignment.Near         '垂直位置を上寄せ
                sf.HotkeyPrefix = Drawing.Text.HotkeyPrefix.None '「&」文字を接頭詞として扱わない
                sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap '文字列を折り返さない

                'ToolTipの文字列を描画
                e.Graphics.DrawString(e.ToolTipText, displayFont, SystemBrushes.ActiveCaptionText, e.Bounds, sf)

            End Using

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' 給与明細書参考画像表示ボタンのクリック時
    ''' </summary>
    ''' <param name="sender">イベント発生者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub btnImageHyoji_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs _
    ) Handles btnImageHyoji.Click
        ' 給与明細書参考画像表示
        DisplayKyuyoMeisaiImage()
    End Sub

End Class

#Region "データ"

Partial Public Class frmNkyKyuyoLayoutInfo

#Region "プロパティー"
    ''' <summary>
    ''' A plain wrapper around the resultData field, with no checks in either accessor.
    ''' </summary>
    Private Property NkyKyuyoInfoEntryResultData() As NkyKyuyoInfoEntryResultData
        Get
            Return resultData
        End Get
        Set( _
                ByVal value As NkyKyuyoInfoEntryResultData _
        )
            resultData = value
        End Set
    End Property

    ''' <summary>
    ''' 共通コードデータテーブル（M_Coード（給与区分）)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKoyouKbnRow() As NkyKoyouKbnData.M_NkyKoyouKbnRow()

        Get

            ' Returns only employment types whose trimmed name is non-blank, sorted by KoyouKbnID,
            ' so a name made only of spaces is excluded.
            Return CType(nkyKoyouKbn.M_NkyKoyouKbn.Select("TRIM(KOYOUKBNNAME) <> ''", "KoyouKbnID"), NkyKoyouKbnData.M_NkyKoyouKbnRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与レイアウト（M_給与項目レイアウト)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoLayoutRow() As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow()

        Get

            ' layoutKoyouKbnID is concatenated into the filter as a quoted literal; for example, 5
            ' gives KoyouKbnID = '5'. Rows are sorted by KoumokuLayoutID, and the filter is
            ' rebuilt on every read.
            Dim selFilter As String = "KoyouKbnID = '" & layoutKoyouKbnID & "'"
            Return CType(nkyKyuyoLayout.M_NkyKyuyoLayout.Select(selFilter, "KoumokuLayoutID"), NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与レイアウト（M_給与項目レイアウト)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoLayoutRowAll() As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow()

        Get

            ' There is no filter, so this returns every layout row for all employment types,
            ' sorted by KoumokuLayoutID.
            Return CType(nkyKyuyoLayout.M_NkyKyuyoLayout.Select("", "KoumokuLayoutID"), NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与勤怠予定行（M_給与勤怠Data)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoKintaiYoteiRow() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()

        Get
            ' Returns in-use Kintai rows (KoumokuKbn '1') that have an attribute code, sorted by
            ' that code. NkyKyuyoKintaiUserRow takes the in-use rows without one, so the two
            ' properties split the in-use rows by that null test.
            Dim where As String = "KoumokuKbn = '1' AND KoumokuZokuseiCode IS NOT NULL AND KoumokuUseFlg = TRUE "

            Return CType(nkyKyuyoKintai.M_NkyKyuyoKintai.Select(where, "KoumokuZokuseiCode"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与勤怠項目行（M_給与勤怠Data)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoKintaiUserRow() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()

        Get
            ' Sorted by HyojiJunjo, since these rows have no attribute code to order them by.
            Dim where As String = "KoumokuKbn = '1' AND KoumokuZokuseiCode IS NULL AND KoumokuUseFlg = TRUE"

            Return CType(nkyKyuyoKintai.M_NkyKyuyoKintai.Select(where, "HyojiJunjo"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与単価予定行（M_給与単価Data)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoTankaYoteiRow() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()

        Get

            ' The same split as the Kintai pair, applied to KoumokuKbn '2' in the tanka table. The
            ' coded rows are sorted by code.
            Dim where As String = "KoumokuKbn = '2' AND KoumokuZokuseiCode IS NOT NULL AND KoumokuUseFlg = TRUE"

            Return CType(nkyKyuyoTanka.M_NkyKyuyoTanka.Select(where, "KoumokuZokuseiCode"), NkyKyuyoTankaData.M_NkyKyuyoTankaRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与単価項目行（M_給与単価Data)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoTankaUserRow() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()

        Get

            ' These are the tanka rows without a code, sorted by HyojiJunjo.
            Dim where As String = "KoumokuKbn = '2' AND KoumokuZokuseiCode IS NULL AND KoumokuUseFlg = TRUE"

            Return CType(nkyKyuyoTanka.M_NkyKyuyoTanka.Select(where, "HyojiJunjo"), NkyKyuyoTankaData.M_NkyKyuyoTankaRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与支給予定行（M_給与支給Data)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoShikyuYoteiRow() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()

        Get

            ' The same split again, applied to KoumokuKbn '3' in the shikyu table. The coded rows
            ' are sorted by code.
            Dim where As String = "KoumokuKbn = '3' AND KoumokuZokuseiCode IS NOT NULL AND KoumokuUseFlg = TRUE"

            Return CType(nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(where, "KoumokuZokuseiCode"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与支給項目行（M_給与支給Data)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoShikyuUserRow() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()

        Get

            ' These are the shikyu rows without a code, sorted by HyojiJunjo.
            Dim where As String = "KoumokuKbn = '3' AND KoumokuZokuseiCode IS NULL AND KoumokuUseFlg = TRUE"

            Return CType(nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(where, "HyojiJunjo"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())

        End Get
    End Property
#End Region

End Class

#End Region
