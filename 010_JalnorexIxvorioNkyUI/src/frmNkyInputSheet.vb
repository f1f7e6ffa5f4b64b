' Drives a payroll bulk-entry screen: the form catches button, radio, function-key, sheet and
' closing events and hands each to one shared NkyInputSheetCommon instance, which holds the
' screen's state, such as the selected month option, calculation status and return message ID.
' Almost every handler wraps its work in NkyCommon.SheetEditStrat and a SheetEditEnd in Finally,
' so the end call runs even when the work throws. Load takes the exclusion lock, and Closing
' releases it only when the close is not cancelled. When a DataHolder is passed in, the form
' switches to an import mode that reroutes F10 and F3 to the CSV import path.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle
Imports System.ComponentModel

''' <summary>
''' 給与明細一括入力画面
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.3.0")> _
Public Class frmNkyInputSheet
    Inherits frmNkyBase

    ''' <summary>給与明細一括入力の処理集約クラス</summary>
    Private inputSheetCommon As New NkyInputSheetCommon
    ''' <summary>
    ''' True after a detail display and false after a switch to a different month or a full clear;
    ''' Closing reads it on Shift+Enter to choose between the sheet's last cell and the
    ''' sheet-creation button.
    ''' </summary>
    Private sheetActiveFlg As Boolean

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' 画面ロード処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A wait dialog stays open for the whole load and is closed and disposed in Finally, so an
        ' exception still removes it.
        Dim frm As New JalnorexProgressDialog
        frm.UseWaitMessage = True
        frm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

        frm.Show(Me)
        Try
            '排他チェック
            Me.ExclusionRegist()

            '■シートの初期化
            Me.shtInfo.Controller.InitSheet()
            '2013.08.22 行列入力 遷移時のカーソル移動（縦に移動）
            Me.shtInfo.Controller.IsCellMoveOnTab = True
            ' Both Tab flags are set right after InitSheet so the sheet's own setup does not
            ' override them.
            Me.shtInfo.Controller.IsMoveOnTab = True

            'アマノインポートモードへの変更
            If Not IsNothing(MyBase.DataHolder) Then
                ' Import mode hides the confirm button, because F10 then runs the import instead
                ' of moving focus to that button.
                Me.inputSheetCommon.IsAmanoImportMode = True
                Me.btnAffirmation.Visible = False
                Me.Text = "アマノTimeP@CK「サッと勤怠」・クロノス「Performance」データ取込"
                Me.lblAmanoImport.Visible = True
                '画面IDの変更
                Me.FormID = "frmNkyAmanoImport"
                Me.HelpID = "frmNkyAmanoImport"

            End If

            '■固定ガイドの設定を行う
            Dim GetGuideData As New FwkFixGuideLogicGW
            ' The guide text is looked up by the current FormID, so it follows the mode chosen
            ' above.
            Me.lblKoteGuide.FixGuideString = GetGuideData.GetGuideData(Me.UserContext, Me.FormID).GetGuideinfo(Me.FormID)

            '初期データの設定
            Me.inputSheetCommon.InitData(2, Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            frm.Close()
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 現在選択している給与を決定するボタン(OPT)をクリックした時
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub optKai_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        optMonth1.CheckedChanged, optMonth2.CheckedChanged, optMonth3.CheckedChanged, optMonth4.CheckedChanged, optMonth5.CheckedChanged, _
        optMonth6.CheckedChanged, optMonth7.CheckedChanged, optMonth8.CheckedChanged, optMonth9.CheckedChanged, optMonth10.CheckedChanged, _
        optMonth11.CheckedChanged, optMonth12.CheckedChanged

        Try
            '選択していたオプションの取得
            Dim selOpt As Integer = Me.inputSheetCommon.m_SelOpt

            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)

            Dim opt As JalnorexRadioButton
            opt = CType(sender, JalnorexRadioButton)
            ' CheckedChanged fires on both the button losing its check and the one gaining it;
            ' only the newly checked button triggers the change.
            If opt.Checked = True Then
                '現在選択している給与を決定する
                Me.inputSheetCommon.OptCheckedChanged(Me)

                ' If OptCheckedChanged leaves m_SelOpt as it was, the sheet keeps its active
                ' state.
                If selOpt <> Me.inputSheetCommon.m_SelOpt Then
                    Me.sheetActiveFlg = False
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
        End Try
    End Sub

    ''' <summary>
    ''' 給与区分の選択インデックスが変更された時
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.SelectedIndexChanged
        Try
            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)

            Me.inputSheetCommon.KoyouKbnSelectedIndexChanged(Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
        End Try
    End Sub

    ''' <summary>
    ''' 「明細表示」ボタンをクリックした時
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub btnMeisaiHyoji_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMeisaiHyoji.Click

        Try
            '対象者なしメッセージを初期化
            Me.inputSheetCommon.TaisyokuMsg = String.Empty

            If Me.inputSheetCommon.ValidatedFormCode(Me) = False Then
                ' Exit Sub inside Try still runs the Finally block below.
                Exit Sub
            End If

            ' The flag is set before the display runs, so it stays True even if MeisaiHyojiClick
            ' throws.
            Me.sheetActiveFlg = True
            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)

            '勤怠WSに勤怠計算データを作成後、シートに勤怠データを明細表示
            Me.inputSheetCommon.MeisaiHyojiClick(Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)

            ' The message is shown after SheetEditEnd, and also after an exception, whenever
            ' MeisaiHyojiClick set a non-empty text.
            If Not String.Empty.Equals(Me.inputSheetCommon.TaisyokuMsg) Then
                'アプリケーション共通メッセージを表示
                UIUtil.ShowMessage(Me.UserContext, Me.inputSheetCommon.TaisyokuMsg)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' シートの作成ボタンをクリックした時
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub btnSheetSakusei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSheetSakusei.Click
        Try
            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)
            '入力シートを作成する
            Me.inputSheetCommon.Print(Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
        End Try
    End Sub


    ''' <summary>
    ''' セル通知イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub shtInfo_CellNotify(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs) Handles shtInfo.CellNotify
        Try
            '社員コードの列か確認
            If Me.shtInfo.ActivePosition.Column = 4 Then

                NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)

                Select Case e.Name
                    ' Enablement is recomputed on leaving the cell, after the new value has been
                    ' committed.
                    Case CellNotifyEvents.AfterLeave 'セル通知イベントを契機に処理を行う

                        '5列目以降の保存データコードをキーに、"編集可能"を設定します。
                        '保存データコードのある給与に対し再算定しないようにする為の仕様
                        For colIdx As Integer = 5 To Me.shtInfo.MaxColumns - 1
                            ' Every column from 5 to the last gets the inverse of column 4's
                            ' stored value read as a Boolean: if that value reads True, columns 5
                            ' onward in the row are disabled; if it reads False, they are enabled.
                            Me.shtInfo(colIdx, e.Position.Row).Enabled = _
                                Not (NullReplace.NBool(Me.shtInfo.GetDBValue(New Position(4, e.Position.Row))))

                        Next

                End Select
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
        End Try
    End Sub

    ''' <summary>
    ''' 支給日を変更する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_F3KeyDown() Handles Me.F3KeyDown
        Try

            ' The handler exits when the base control reports F3 disabled, so a key press cannot
            ' bypass a disabled button.
            If Me.UclBaseFunctionControl.F3Enabled = False Then
                Exit Sub
            End If

            ' When the change succeeds, the data is reloaded by the path that matches the mode:
            ' the import in import mode, otherwise the detail display with null arguments.
            If Me.inputSheetCommon.ShikyubiChange(Me) = True Then
                If Me.inputSheetCommon.IsAmanoImportMode = True Then
                    frmNkyInputSheet_F10KeyDown()
                Else
                    btnMeisaiHyoji_Click(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' シート入力情報を全件クリアする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_F5KeyDown() Handles Me.F5KeyDown
        Try
            If Me.UclBaseFunctionControl.F5Enabled = False Then
                Exit Sub
            End If

            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)

            ' The arguments 16 and 22 are passed through unchanged to AllClear.
            Me.inputSheetCommon.AllClear(16, 22, Me)
            ' After a clear there is no detail on the sheet, so Shift+Enter on close moves focus
            ' to the creation button instead.
            Me.sheetActiveFlg = False
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
        End Try

    End Sub

    ''' <summary>
    ''' シート入力情報を作成する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_F6KeyDown() Handles Me.F6KeyDown
        Try

            If Me.UclBaseFunctionControl.F6Enabled = False Then
                Exit Sub
            End If
            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)
            '入力シートを作成する
            Me.inputSheetCommon.Print(Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
        End Try
    End Sub

    ''' <summary>
    ''' シート入力情報を読込む
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_F7KeyDown() Handles Me.F7KeyDown

        Try
            If Me.UclBaseFunctionControl.F7Enabled = False Then
                Exit Sub
            End If
            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)

            Me.inputSheetCommon.Read(Me)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
        End Try

    End Sub

    ''' <summary>
    ''' アマノ勤怠取込を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_F8KeyDown() Handles Me.F8KeyDown
        Try
            If Me.uclBaseFunction.F8Enabled = False Then
                Exit Sub
            End If
            ' Opens the import dialog modally with this form as owner; this handler does no sheet
            ' bracketing.
            FormController.Instance.ShowDialog(New frmNkyAmanoKintai, Me)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 決定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_F10KeyDown() Handles Me.F10KeyDown

        Dim actCtl As Control = Nothing
        Dim frm As JalnorexProgressDialog = Nothing
        ' The selected month option is captured before the import so the message below uses the
        ' month that was chosen when F10 was pressed.
        Dim selOptKbn As Integer = Me.inputSheetCommon.m_SelOpt

        Try
            'F10が使用不可の場合
            If Not Me.uclBaseFunction.F10Enabled Then
                Exit Sub
            End If

            If Me.inputSheetCommon.IsAmanoImportMode = False Then
                '決定ボタンにフォーカスを移してリターンする
                Me.btnAffirmation.Focus()
                ' Outside import mode, F10 only moves focus to the confirm button, so its own
                ' handler runs the confirmation.
                Exit Sub
            End If

            frm = New JalnorexProgressDialog
            frm.UseWaitMessage = True
            frm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

            ' No dialog is created before this point, so an early exit above leaves frm as
            ' Nothing.
            frm.Show(Me)

            '計算状態が"C"の場合
            If Me.inputSheetCommon.CurStatus = "C" Then
                '確認メッセージを表示 
                If UIUtil.ShowMessage(Me.UserContext, "Nky_Con_KyuyoListClear") _
                        <> System.Windows.Forms.DialogResult.Yes Then
                    ' Declining the clear confirmation exits before the import; Finally still
                    ' closes the dialog.
                    Exit Sub
                End If
            End If
            '表示をリフレッシュ
            Me.Refresh()

            'シートがアクティブな場合は雇用区分をアクティブコントロールとする
            If Me.ActiveControl Is Me.shtInfo Then
                ' When the sheet has focus, the employment-type combo is passed as the control to
                ' activate, and the second argument of SheetEditEnd is then True.
                actCtl = Me.cboKoyouKbn
            End If

            NkyCommon.SheetEditStrat(actCtl, Me.shtInfo)

            'アマノCSVを取り込む
            Me.inputSheetCommon.ImportAmanoCSV(Me)
            ' The month-mismatch error gets an extra text naming the previous month; every other
            ' result is shown by its message ID alone.
            If Me.inputSheetCommon.ReturnMessageID.Equals("Nky_Err_AmanoImportMonth") Then
                Dim yokuGetsu As Integer
                Dim yokuGetsuMsg As String
                If selOptKbn = 1 Then
                    ' The previous month wraps: option 1 gives 12, while option 5 gives 4, so the
                    ' text reads "4月分5月支給".
                    yokuGetsu = 12
                Else
                    yokuGetsu = selOptKbn - 1
                End If
                ' A payment type of "0" adds no extra text; any other value adds the
                ' previous-month hint.
                If Me.inputSheetCommon.KyuyoShiharaiKbn.Equals("0") Then
                    yokuGetsuMsg = String.Empty
                Else
                    yokuGetsuMsg = String.Format("翌月支給の場合は{0}月分{1}月支給の勤怠データが取り込み可能です。", _
                        yokuGetsu, selOptKbn)
                End If
                UIUtil.ShowMessage(Me.UserContext, "Nky_Err_AmanoImportMonth", "Yokugetu", yokuGetsuMsg)
            Else
                UIUtil.ShowMessage(Me.UserContext, Me.inputSheetCommon.ReturnMessageID)
            End If

            '個人情報アクセスログの登録（勤怠取込を行った場合のアクセスログを登録する）
            MyBase.RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.Tourokusyuly, Nothing)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' The dialog and the sheet bracket exist only in import mode, so cleanup is limited to
            ' that mode.
            If Me.inputSheetCommon.IsAmanoImportMode = True Then
                NkyCommon.SheetEditEnd(Me.shtInfo, Not IsNothing(actCtl))
                If frm IsNot Nothing Then
                    frm.Close()
                    frm.Dispose()
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 前画面へ戻る
    ''' </summary>
    ''' <remarks></remarks>
    Friend Overrides Sub uclBaseFunction_F12KeyDown()
        Try

            If Me.uclBaseFunction.F12Enabled = False Then
                Exit Sub
            End If

            ' CloseMe leads into the Closing handler, where the input is saved and the lock
            ' released.
            CloseMe()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロージング処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' Records whether the close was cancelled; the Finally block releases the exclusion lock
        ' only when it stays False.
        Dim isSaveCanceled As Boolean = False
        Dim frm As New JalnorexProgressDialog
        frm.UseWaitMessage = True
        frm.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

        frm.Show(Me)
        Try
            'デフォルト値を取得
            e.Cancel = False

            Dim rowIdx As Integer
            ' A Shift+Enter that reaches Closing is treated as backward navigation: the close is
            ' cancelled and focus moves back instead.
            If Me.LastKeyData = (Keys.Shift Or Keys.Enter) Then
                If Me.sheetActiveFlg = True Then
                    'シートにアクティブセルを設定する（非表示列、空白行をスキップする）
                    rowIdx = Me.shtInfo.MaxColumns - 1
                    ' The search moves left past hidden columns, then past disabled cells in the
                    ' last row, landing on the last enabled visible cell of that row.
                    While Me.shtInfo.Columns(rowIdx).Hidden = True
                        rowIdx = rowIdx - 1
                    End While
                    While Me.shtInfo(rowIdx, Me.shtInfo.MaxRows - 1).Enabled = False
                        rowIdx = rowIdx - 1
                    End While
                    Me.shtInfo.ActivePosition = New Position(rowIdx, Me.shtInfo.MaxRows - 1)
                    Me.shtInfo.Select()
                Else
                    Me.btnSheetSakusei.Focus()
                End If

                ' The key is cleared so the next close request is not again taken as Shift+Enter.
                Me.ClearLastKey()
                e.Cancel = True
                isSaveCanceled = True
                Exit Sub
            End If

            '2013.05.23
            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)

            '勤怠保険情報画面から遷移してきた場合
            Try
                If Me.IsHokenInfoDisplay = True Then
                    ' The parent form is cast to frmNkyMenu and told to show the insurance screen,
                    ' and the flag is cleared here so it fires once; exiting skips the save, and
                    ' Finally releases the lock.
                    DirectCast(FormController.Instance.FindParentForm(Me), frmNkyMenu).IsHokenInfoDisplay = True

                    Me.IsHokenInfoDisplay = False

                    Exit Sub
                Else
                    '現在表示している給与の入力シート情報を一旦保存
                    If Me.inputSheetCommon.FormSave(Me) = True Then
                        e.Cancel = True
                        isSaveCanceled = True
                    End If

                End If

            Catch ex As Exception
                ' A failed save shows a save-error message and cancels the close instead of
                ' letting the exception reach the outer handler, so the lock is kept and entered
                ' data is not lost.
                UIUtil.ShowMessage(Me.UserContext, "Nky_Err_SaveInputSheet")
                e.Cancel = True
                isSaveCanceled = True
            End Try

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
            ' The lock is released on every close that goes ahead, including one that saved no
            ' rows.
            If isSaveCanceled = False Then
                '排他解除（保存０件での終了であっても実施する）
                Me.ExclusionRelease()
            End If
            frm.Close()
            frm.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' セルの編集が終了した際に発生するイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub shtInfo_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveEditEventArgs) Handles shtInfo.LeaveEdit

        Try
            NkyCommon.SheetEditStrat(Nothing, Me.shtInfo)
            '数値を設定する（小数点数を反映）
            Me.inputSheetCommon.FormatNumber()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtInfo)
        End Try
    End Sub

    ''' <summary>
    ''' 当フォームがアクティブになったときに発生します。
    ''' </summary>
    ''' <param name="sender">イベントの発生元である System.Windows.Forms.Form。 </param>
    ''' <param name="e">イベント データを格納している System.EventArgs。 </param>
    ''' <remarks></remarks>
    Private Sub frmNkyInputSheet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try
            ' All activation work is delegated to the shared object.
            Me.inputSheetCommon.Activated(Me)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' セルの編集が開始されたときに発生します。
    ''' </summary>
    ''' <param name="sender">イベントの発生元オブジェクト。</param>
    ''' <param name="e">イベント データを格納している <see cref="GrapeCity.Win.ElTabelle.EnterEditEventArgs"/>。</param>
    ''' <remarks></remarks>
    Private Sub shtInfo_EnterEdit(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.EnterEditEventArgs) Handles shtInfo.EnterEdit
        Try
            '横計算用のテキストボックスの内容をクリアする
            Me.inputSheetCommon.SelectionText(Me, Me.shtInfo)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' シートにフォーカスが当った時に発生するイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub shtInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtInfo.Enter
        Try
            Dim rowIdx As Integer
            'Shift+Tab、Shift+Enterキーかどうか
            If Me.LastKeyData = (Keys.Shift Or Keys.Tab) _
                OrElse Me.LastKeyData = (Keys.Shift Or Keys.Enter) Then
                'シートにアクティブセルを設定する（非表示列、空白行をスキップする）
                rowIdx = Me.shtInfo.MaxColumns - 1
                While Me.shtInfo.Columns(rowIdx).Hidden = True
                    rowIdx = rowIdx - 1
                End While
                While Me.shtInfo(rowIdx, Me.shtInfo.MaxRows - 1).Enabled = False
                    rowIdx = rowIdx - 1
                End While
                Me.shtInfo.ActivePosition = New Position(rowIdx, Me.shtInfo.MaxRows - 1)
                Me.shtInfo.Select()
            ElseIf Me.LastKeyData = Keys.Tab OrElse Me.LastKeyData = Keys.Enter Then
                ' Forward entry by Tab or Enter starts at column 4 of the first row, the
                ' employee-code column, and forces that cell to be activatable.
                Me.shtInfo.ActivePosition = New Position(4, 0)
                Me.shtInfo.ActiveCell.CanActivate = True
            End If
            ' The key is cleared on every entry so a stale Shift+Enter cannot later be read by
            ' Closing.
            Me.ClearLastKey()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Both code-range combos share this handler; the sender is cast to the combo type and
    ''' zero-padded when it loses focus. There is no exception handling here, so an error reaches
    ''' the caller.
    ''' </summary>
    Private Sub cboShainCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShainCodeFrom.Leave, cboShainCodeTo.Leave

        Dim cbo As JalnorexComboEditor = CType(sender, JalnorexComboEditor)

        'ゼロパディングを行う
        Me.inputSheetCommon.shainCodeZeroEdit(cbo)
    End Sub

End Class
