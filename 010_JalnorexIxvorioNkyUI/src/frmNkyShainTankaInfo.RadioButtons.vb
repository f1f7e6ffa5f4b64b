' Backs the wage-rate page of the employee information input wizard. Three grids (rates, payments,
' deductions) show data for either salary, chosen by month, or bonus, chosen by round, and the
' flag kyuyoShoyoSelectionFlg decides which loader each radio-button event calls. Edits in the
' grids are stored through tankaSave, shikyuSave and kojoSave, and each value change marks the
' parent form's calculation items as changed. Page changes and the F7, F8 and F9 keys first move
' focus to the confirm button and run KomokuChk; F7 and F8 then hand control to the parent form
' and reload with its current kanriId. F9 saves the input and prints a salary information report
' for this one employee.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine

Partial Public Class frmNkyShainTankaInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

    ''' <summary>
    ''' Used only in bonus mode, as both the row count and the row height of the payment and
    ''' deduction sheets.
    ''' </summary>
    Private Const MAX_ROWS_20 As Integer = 20 ''Ver58 Add 表示行数20行目を表示
    ''' <summary>
    ''' Format for the eight-digit year-month-day strings passed to the output business logic in the
    ''' F9 handler.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' 個別指定(産休)の文字列
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_BY_PERSON_KOBETU As String = "個別指定"

#Region "Member"

#End Region

    ''' <summary>
    ''' Runs before the wizard leaves this page. It returns True when KomokuChk fails, when
    ''' PageCheck returns True, or when an exception occurs; if it reaches the end it returns the VB
    ''' default of False. The page change goes ahead only in that last case.
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try
            ' Focus moves off the grids before validation, so the editing cell raises its Leave
            ' notification and its text is stored before KomokuChk reads it.
            Me.btnAffirmation.Focus()

            '入力チェック
            If KomokuChk() = False Then
                Return True
            End If
            ' KomokuChk runs first and PageCheck second, so PageCheck is reached only with valid
            ' items.
            If PageCheck() = True Then Return (True)

            ' Releases the search form and its data holder when one is open, so the next page does
            ' not keep them alive.
            If IsNothing(form) = False Then
                form.Dispose()
                form.Close()
                form = Nothing
                nkyShainSearchDataHolder = Nothing
            End If

            ' ''Ver55 Add 確認クリックフラグと最後の場合の確認でなければ処理しない
            If Me.ActiveControl Is Me.btnAffirmation AndAlso IsAffirmationClick AndAlso IsLastPage Then
                ' The confirm step runs only when the confirm button has focus, it was actually
                ' clicked, and this is the last page. A page change triggered any other way skips
                ' it.
                DoAffirmation()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            Return True
        Finally
            ' Clears the click flag in Finally, so it is reset after every call, including early
            ' returns and exceptions.
            IsAffirmationClick = False ''Ver55 Add
        End Try

    End Function

    ''' <summary>
    ''' Reloads the page data and then syncs the employee-status radio buttons with the parent
    ''' form's shainStatus. lastShainSentaku keeps the same 0, 1 or 2 value alongside them.
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()

        Try

            InitData()

            Dim parentForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            ' Any status other than 0, 1 or 2 leaves both the buttons and lastShainSentaku
            ' unchanged.
            Select Case parentForm.shainStatus
                Case 0
                    optShainSentaku1.Checked = True

                    ''Ver59 Add
                    lastShainSentaku = 0
                    ''~Ver59 Add
                Case 1
                    optShainSentaku2.Checked = True

                    ''Ver59 Add
                    lastShainSentaku = 1
                    ''~Ver59 Add
                Case 2
                    optShainSentaku3.Checked = True

                    ''Ver59 Add
                    lastShainSentaku = 2
                    ''~Ver59 Add
            End Select

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The three sheets are initialised once when the page loads, and each is set so that Tab moves
    ''' between cells.
    ''' </summary>
    Private Sub frmNkyShainTankaInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            '控除シート初期化
            shtKojo.Controller.InitSheet()
            '控除シートセル移動をTabキーで行うように設定
            shtKojo.Controller.IsCellMoveOnTab = True
            shtKojo.Controller.IsMoveOnTab = True

            '支給シート初期化
            shtShikyu.Controller.InitSheet()
            '支給シートセル移動をTabキーで行うように設定
            shtShikyu.Controller.IsCellMoveOnTab = True
            shtShikyu.Controller.IsMoveOnTab = True

            '単価シート初期化
            shtTanka.Controller.InitSheet()
            '単価シートセル移動をTabキーで行うように設定
            shtTanka.Controller.IsCellMoveOnTab = True
            shtTanka.Controller.IsMoveOnTab = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 社員選択ボタンクリックイベントでは、社員状況を変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optShainSentaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optShainSentaku1.Click, optShainSentaku2.Click, optShainSentaku3.Click
        ' One handler serves all three status buttons and works out which one was clicked by
        ' comparing control names.
        Dim parentForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

        If optShainSentaku1.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then

            ' The status is compared as a string and written only when it differs. For example,
            ' with status 1, clicking the first button sets it to 0 and moves focus to the
            ' employee code box, while clicking the button that is already selected does nothing.
            If Not "0".Equals(NullReplace.NStr(parentForm.shainStatus)) Then
                parentForm.shainStatus = NullReplace.NInt("0")
                txtShainCode.Focus()
            End If

        ElseIf optShainSentaku2.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then

            If Not "1".Equals(NullReplace.NStr(parentForm.shainStatus)) Then
                parentForm.shainStatus = NullReplace.NInt("1")
                txtShainCode.Focus()
            End If

        ElseIf optShainSentaku3.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then

            If Not "2".Equals(NullReplace.NStr(parentForm.shainStatus)) Then
                parentForm.shainStatus = NullReplace.NInt("2")
                txtShainCode.Focus()
            End If

        End If

    End Sub

    ''' <summary>
    ''' 月選択イベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub optMonth_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMonth1.Enter, _
                                                                                           optMonth2.Enter, _
                                                                                           optMonth3.Enter, _
                                                                                           optMonth4.Enter, _
                                                                                           optMonth5.Enter, _
                                                                                           optMonth6.Enter, _
                                                                                           optMonth7.Enter, _
                                                                                           optMonth8.Enter, _
                                                                                           optMonth9.Enter, _
                                                                                           optMonth10.Enter, _
                                                                                           optMonth11.Enter, _
                                                                                           optMonth12.Enter

        ' This handler runs when a month button gains focus, not only on a click. Checked is set
        ' explicitly so the selection always matches initMonth, and the grids are then reloaded
        ' for that month.
        If optMonth1.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("1")
            optMonth1.Checked = True
        ElseIf optMonth2.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("2")
            optMonth2.Checked = True
        ElseIf optMonth3.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("3")
            optMonth3.Checked = True
        ElseIf optMonth4.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("4")
            optMonth4.Checked = True
        ElseIf optMonth5.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("5")
            optMonth5.Checked = True
        ElseIf optMonth6.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("6")
            optMonth6.Checked = True
        ElseIf optMonth7.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("7")
            optMonth7.Checked = True
        ElseIf optMonth8.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("8")
            optMonth8.Checked = True
        ElseIf optMonth9.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("9")
            optMonth9.Checked = True
        ElseIf optMonth10.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("10")
            optMonth10.Checked = True
        ElseIf optMonth11.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initMonth = NullReplace.NInt("11")
            optMonth11.Checked = True
        Else
            ' Any sender that is not months 1 to 11 falls through to month 12.
            initMonth = NullReplace.NInt("12")
            optMonth12.Checked = True
        End If

        ' The reload follows the current mode, so the same month handler loads bonus data once
        ' bonus mode is active.
        If kyuyoShoyoSelectionFlg Then
            ''賞与データの設定
            Call ShoyoGridDataSet()
        Else
            ''給与データの設定
            Call KyuyoGridDataSet()
        End If

    End Sub

    ''' <summary>
    ''' 回選択イベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub optKai_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles optKai1.Enter, _
                                                                                          optKai2.Enter, _
                                                                                          optKai3.Enter, _
                                                                                          optKai4.Enter, _
                                                                                          optKai5.Enter

        ' Round selection works the same way as month selection: gaining focus sets initKai,
        ' checks the button and reloads the grid for the current mode.
        If optKai1.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initKai = NullReplace.NInt("1")
            optKai1.Checked = True
        ElseIf optKai2.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initKai = NullReplace.NInt("2")
            optKai2.Checked = True
        ElseIf optKai3.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initKai = NullReplace.NInt("3")
            optKai3.Checked = True
        ElseIf optKai4.Name.Equals(DirectCast(sender, JalnorexRadioButton).Name) Then
            initKai = NullReplace.NInt("4")
            optKai4.Checked = True
        Else
            ' Any sender that is not rounds 1 to 4 is treated as round 5.
            initKai = NullReplace.NInt("5")
            optKai5.Checked = True
        End If

        If kyuyoShoyoSelectionFlg Then
            ''賞与データの設定
            Call ShoyoGridDataSet()
        Else
            ''給与データの設定
            Call KyuyoGridDataSet()
        End If

    End Sub

    ''' <summary>
    ''' 単価、支給、控除単体選択時の挙動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optKyuyoShoyo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKyuyoShoyo1.Click

        ' Acts only when switching from bonus back to salary. If the page is already in salary
        ' mode, the click does nothing.
        If kyuyoShoyoSelectionFlg = True Then

            ' 入力チェック
            If KomokuChk() = False Then
                Return
            End If

            ' All three sheets are scrolled back to the top-left cell before the salary data is
            ' reloaded.
            Me.shtTanka.TopLeft = New GrapeCity.Win.ElTabelle.Position(0, 0)
            Me.shtShikyu.TopLeft = New GrapeCity.Win.ElTabelle.Position(0, 0)
            Me.shtKojo.TopLeft = New GrapeCity.Win.ElTabelle.Position(0, 0)
            optKyuyoShoyo1.Checked = True

            ' 給与データの設定
            Call KyuyoGridDataSet()

            ' ラジオボタン初期化
            KyuyoRadioBtnInit()

        End If

    End Sub

    ''' <summary>
    ''' 賞与選択時の挙動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optKyuyoShoyo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKyuyoShoyo2.Click

        ' Acts only when switching from salary to bonus. The input is validated first, so a failed
        ' check leaves the page in salary mode with nothing hidden.
        If kyuyoShoyoSelectionFlg = False Then

            ' 入力チェック
            If KomokuChk() = False Then
                Return
            End If

            ' In bonus mode only the payment and deduction sheets are used. The rate sheet and the
            ' four lines around it are hidden.
            Me.shtShikyu.TopLeft = New GrapeCity.Win.ElTabelle.Position(0, 0)
            Me.shtKojo.TopLeft = New GrapeCity.Win.ElTabelle.Position(0, 0)
            optKyuyoShoyo2.Checked = True

            '単価シートを非表示にする
            shtTanka.Visible = False

            '単価シート囲み線を非表示にする
            linTop.Visible = False
            linBottom.Visible = False
            linLeft.Visible = False
            linRight.Visible = False

            ' 行数を設定する
            shtShikyu.MaxRows = MAX_ROWS_20 ''Ver58 Add
            ' The row count is fixed at 20 for both remaining sheets before the bonus data is
            ' loaded into them.
            shtKojo.MaxRows = MAX_ROWS_20 ''Ver58 Add
            ' Row height is set from the same constant of 20.
            shtShikyu.Rows.SetAllRowsHeight(MAX_ROWS_20) ''Ver58 Add
            shtKojo.Rows.SetAllRowsHeight(MAX_ROWS_20) ''Ver58 Add

            ' 賞与データの設定
            Call ShoyoGridDataSet()

            ' The flag is set only after the bonus data has been loaded, and from then on the
            ' month and round handlers reload bonus data.
            kyuyoShoyoSelectionFlg = True

            '給与選択時のラジオボタンを非表示に
            optMonth1.Visible = False
            optMonth2.Visible = False
            optMonth3.Visible = False
            optMonth4.Visible = False
            optMonth5.Visible = False
            optMonth6.Visible = False
            optMonth7.Visible = False
            optMonth8.Visible = False
            optMonth9.Visible = False
            optMonth10.Visible = False
            optMonth11.Visible = False
            optMonth12.Visible = False

            '賞与選択時のラジオボタンを表示
            optKai1.Visible = True
            optKai2.Visible = True
            optKai3.Visible = True
            optKai4.Visible = True
            optKai5.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' The rate sheet's value cell controls the cell to its left. Changing the value to 0 disables
    ''' that cell and forces its text to "0"; any other value enables it. The row is read from the
    ''' sheet's active position.
    ''' </summary>
    Private Sub shtTanka_CellNotify(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs) Handles shtTanka.CellNotify
        Dim parentForm As frmNkyShainInfoInput

        Dim pos As GrapeCity.Win.ElTabelle.Position
        Dim rowNum As Integer

        pos = shtTanka.ActivePosition
        rowNum = pos.Row

        Select Case e.Name
            Case GrapeCity.Win.ElTabelle.CellNotifyEvents.Changed
                ' Example: if the active cell in column 3 becomes 0, the column 2 cell in the same
                ' row is disabled and shows "0".
                If NullReplace.NStr(shtTanka.ActiveCell.Value).Equals("0") Then
                    shtTanka(e.Position.Column - 1, e.Position.Row).Enabled = False
                    shtTanka(e.Position.Column - 1, e.Position.Row).Text = "0"
                Else
                    shtTanka(e.Position.Column - 1, e.Position.Row).Enabled = True
                End If
                ' After a value change the number is stored, and the parent form is told that
                ' calculation items have changed. When the cell is left, its displayed text is
                ' stored instead.
                tankaSave(rowNum, NullReplace.NInt(shtTanka.ActiveCell.Value))
                parentForm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                parentForm.ChangeKoumokuKeisanKbn = True
            Case GrapeCity.Win.ElTabelle.CellNotifyEvents.Leave
                ' Leave stores the text without setting ChangeKoumokuKeisanKbn; only the Changed
                ' case sets it.
                tankaSave(rowNum, NullReplace.NStr(shtTanka.ActiveCell.Text))
        End Select
    End Sub

    Private Sub shtShikyu_CellNotify(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs) Handles shtShikyu.CellNotify
        Dim parentForm As frmNkyShainInfoInput
        Dim pos As GrapeCity.Win.ElTabelle.Position
        Dim rowNum As Integer

        pos = shtShikyu.ActivePosition
        rowNum = pos.Row

        Select Case e.Name
            Case GrapeCity.Win.ElTabelle.CellNotifyEvents.Changed
                ' On the payment sheet the logic is reversed compared with the rate and deduction
                ' sheets. Only a value of "1" enables the cell to the left, and any other value,
                ' including blank, disables it and sets it to "0".
                If NullReplace.NStr(shtShikyu.ActiveCell.Value).Equals("1") Then
                    shtShikyu(e.Position.Column - 1, e.Position.Row).Enabled = True
                Else
                    shtShikyu(e.Position.Column - 1, e.Position.Row).Enabled = False
                    shtShikyu(e.Position.Column - 1, e.Position.Row).Text = "0"
                End If
                shikyuSave(rowNum, NullReplace.NInt(shtShikyu.ActiveCell.Value))
                parentForm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                parentForm.ChangeKoumokuKeisanKbn = True
            Case GrapeCity.Win.ElTabelle.CellNotifyEvents.Leave
                shikyuSave(rowNum, NullReplace.NStr(shtShikyu.ActiveCell.Text))
        End Select
    End Sub

    Private Sub shtKojo_CellNotify(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs) Handles shtKojo.CellNotify
        Dim parentForm As frmNkyShainInfoInput
        Dim pos As GrapeCity.Win.ElTabelle.Position
        Dim rowNum As Integer

        pos = shtKojo.ActivePosition
        rowNum = pos.Row

        Select Case e.Name
            Case GrapeCity.Win.ElTabelle.CellNotifyEvents.Changed
                If NullReplace.NStr(shtKojo.ActiveCell.Value).Equals("0") Then
                    shtKojo(e.Position.Column - 1, e.Position.Row).Enabled = False
                    shtKojo(e.Position.Column - 1, e.Position.Row).Text = "0"
                Else
                    shtKojo(e.Position.Column - 1, e.Position.Row).Enabled = True
                End If
                kojoSave(rowNum, NullReplace.NInt(shtKojo.ActiveCell.Value))
                parentForm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                parentForm.ChangeKoumokuKeisanKbn = True
            Case GrapeCity.Win.ElTabelle.CellNotifyEvents.Leave
                kojoSave(rowNum, NullReplace.NStr(shtKojo.ActiveCell.Text))
        End Select
    End Sub

    ''' <summary>
    ''' F7 validates the input, then passes the selected employee status to the parent form's F7
    ''' handler. It then takes the parent's current kanriId and reloads this page with it.
    ''' </summary>
    Private Sub frmNkyShainTankaInfo_F7KeyDown() Handles Me.F7KeyDown
        Dim parentForm As frmNkyShainInfoInput
        Try
            Me.btnAffirmation.Focus()

            parentForm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            '入力チェック
            If KomokuChk() = False Then
                Return
            End If

            ' GetShainSentaku reads the three status buttons, so the parent sees the selection as
            ' it is on screen, not only the stored shainStatus.
            parentForm.NkyShainInfo_F7KeyDown(parentForm.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))

            ''Ver59 Add
            kanriId = parentForm.parKanriID
            ''Ver59~

            InitData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F8 follows the same order as F7: move focus, validate, call the parent handler, copy the
    ''' kanriId, reload. If validation fails, the parent is never called.
    ''' </summary>
    Private Sub frmNkyShainTankaInfo_F8KeyDown() Handles Me.F8KeyDown
        Dim parentForm As frmNkyShainInfoInput
        Try
            Me.btnAffirmation.Focus()

            parentForm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            '入力チェック
            If KomokuChk() = False Then
                Return
            End If

            parentForm.NkyShainInfo_F8KeyDown(parentForm.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))

            ''Ver59 Add
            kanriId = parentForm.parKanriID
            ''Ver59~

            InitData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9ボタン押下イベント
    ''' </summary>
    Private Sub frmNkyShainTankaInfo_F9KeyDown() Handles Me.F9KeyDown
        Try
            Dim parentForm As frmNkyShainInfoInput = Nothing

            parentForm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Me.btnAffirmation.Focus()

            ''===========================画面データ更新=============================
            ' 入力チェック
            If KomokuChk() = False Then
                Return
            End If

            '社員賃金基本情報入力BL呼び出し
            With New NkyShainInfoInputBusinessLogicGW()
                ' Saves the current input through the business logic before reading it back for
                ' the report, so the report reflects what is on screen.
                .SetData(UserContext, _
                         parentForm.NkyShainInfoInputData, _
                         kanriId, _
                         False)
            End With

            '------------------------------------------------
            '給与情報出力データ取得ＢＬ呼び出し
            '------------------------------------------------
            Dim nkyKyuyoInfo As New DataSet
            Dim tekiyoYYYYMMDD As String = String.Empty
            Dim gyomuYYYYMMDD As String = String.Empty
            ' A one-element array holding this page's kanriId, so the output targets exactly one
            ' employee.
            Dim selectKanriIds(0) As String

            Dim wTekiyoDate As Date
            wTekiyoDate = NkyCommon.GetApplyDate(DBNull.Value)
            ' NStr turns the kanriId into the string form used in the selection list.
            selectKanriIds(0) = NullReplace.NStr(Me.kanriId)
            tekiyoYYYYMMDD = wTekiyoDate.ToString(STR_FORMATYMD)
            gyomuYYYYMMDD = UserContext.GyomuDate.ToString(STR_FORMATYMD)

            ''個別指定の設定
            commonSelectCustomInfo.SelectList = selectKanriIds
            ' commonSelectCustomInfo is a shared member, so this call overwrites any earlier
            ' selection list and selection type kept in it.
            commonSelectCustomInfo.Kobetsu = STR_BY_PERSON_KOBETU

            With New NkyKyuyoInfoOutputBusinessLogicGW

                ' The result is kept in the kyuyoInfoOutputResultData member, and its print
                ' dataset becomes the report source.
                kyuyoInfoOutputResultData = .GetData(UserContext, _
                                                     gyomuYYYYMMDD, _
                                                     commonSelectCustomInfo)
                nkyKyuyoInfo = kyuyoInfoOutputResultData.KyuyoInfoOutputDataForPrint

                '' レイアウト選択の為パラメータを増やす
                Dim kyuyoInfoOutputTempData As New NkyKyuyoInfoOutputTempData
                ' The apply date from GetApplyDate and the user context are passed to the report
                ' as extra parameters through the temp data object.
                kyuyoInfoOutputTempData.TekiyoYYYYMMDD = wTekiyoDate
                kyuyoInfoOutputTempData.UserContextTemp = UserContext

                ' The report controller is created with the parent form as owner, and the single
                ' output entry names the "NkyKyuyoInfoEdit" layout with a count of 1.
                Dim reportController As New ReportController(Me.ParentForm)
                'レポートマネージャーコントロールを取得

                Dim outputInfos As New OutputInfoCollection
                'レポート出力パラメーター管理クラスを取得
                outputInfos.add(UserContext, _
                                "NkyKyuyoInfoEdit", _
                                1, _
                                ReportSyurui.kyotsuKoumokuReport, _
                                nkyKyuyoInfo, _
                                kyuyoInfoOutputTempData)
                'レポートマネージャーに値を渡す

                'レポート処理呼び出し
                reportController.ReportStart(UserContext, _
                                             OutputSyurui.Report, _
                                             PrintSyurui.umu, _
                                             False, _
                                             outputInfos, _
                                             False, _
                                             False)

                '帳票用データクリア
                nkyKyuyoInfo.Dispose()

                ' The dataset is disposed only after ReportStart returns. The local references are
                ' then cleared.
                nkyKyuyoInfo = Nothing
                reportController = Nothing
                outputInfos = Nothing
            End With
            '---------------------------------------------------

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F10 only moves focus to the confirm button, which makes any cell being edited raise its
    ''' Leave notification.
    ''' </summary>
    Private Sub frmNkyShainTankaInfo_F10KeyDown() Handles Me.F10KeyDown
        Me.btnAffirmation.Focus()
    End Sub

End Class
