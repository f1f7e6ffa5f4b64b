' Lets the user edit a grid of three-value rows (the columns named in KyuyoGensenTokurei3Column)
' on a page inside a frmNkyZeiritsuInfo parent, then loads it from and saves it back to the
' parent's M_NkyKyuyoGensenTokurei3 table. When the page is shown, PageAfterSelect calls InitData
' to fill the grid in GyoID order and then turns on the row function keys. When the page is left,
' PageBeforeSelect clears error marks and runs PageCheck and the duplicate check in DataCheck.
' Only if both pass does it call PageSave, which rebuilds the table from the grid. F6, F7 and F8
' add, insert and delete grid rows, each gated by the parent's key flags, which SetFunctionKey
' recomputes as focus and cells change. The parent's data set is the state shared by the load,
' check and save steps.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("10.1.2")> _
Public Class frmNkyZeiritsuKyuyoRateInfo
    Inherits frmNkyTreePageBase

#Region "列挙体"
    ''' <summary>
    ''' Values are grid column indexes, so columns 0, 2 and 4 hold the data; columns 1 and 3 are
    ''' never read or written as data in this class.
    ''' </summary>
    Private Enum KyuyoGensenTokurei3Column
        KazeiKyuyoShotoku = 0
        Ritsu = 2
        Kojo = 4
    End Enum

#End Region
#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナに必要です。
        InitializeComponent()

    End Sub
#End Region

#Region "ページング処理"
    ''' <summary>
    ''' ページ離脱時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' True is returned only when PageCheck or DataCheck reports a problem, and then PageSave
        ' is skipped. Otherwise the function reaches its end without a Return and yields False,
        ' and so does the Catch path.
        Try

            'ページ前処理
            Me.ErrorChange()

            'アフォーメーションを設定
            Me.btnAffirmation.Focus()

            'ページチェック処理
            If Me.PageCheck = True Then
                ' The grid is left unsaved and the function keys are left as they were.
                Return True
            End If

            'データチェック処理
            If Me.DataCheck = True Then
                ' DataCheck has already marked the duplicate cells, shown its message and focused
                ' the first offending cell, so nothing more is done here.
                Return True
            End If

            'アフォーメーションを設定
            Me.btnAffirmation.Focus()

            '保存処理
            Me.PageSave()

            'ファンクションキーバー設定
            SetFunctionKey(False)

        Catch ex As Exception

            ' An exception anywhere above, including inside PageSave's own handling, ends with
            ' False, as if the checks had passed.
            ShowExceptionMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' ページ表示時処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()

        ' InitData must run before SetFunctionKey, because SetFunctionKey counts the filled rows
        ' in the grid to decide whether F8 may be enabled.
        Try

            '画面表示データ設定
            InitData()

            'ファンクションキーバー設定
            SetFunctionKey(True)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F6行追加押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F6KeyDown() Handles MyBase.F6KeyDown

        ' The parent form owns the enabled state of the key bar, so a key press arriving while F6
        ' is disabled there is ignored.
        Try
            '呼び出し元Formを取得
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm

            'Formで制御を行う
            If frm.UclBaseFunctionControl.F6Enabled = False Then
                Exit Sub
            End If

            '行追加と挿入処理
            Dim newRow As Integer = AddFlexibleRow(Me.btnAffirmation, shtKyuyoRate, 1)
            ' Puts the cursor in column 0 of the row that AddFlexibleRow reports, so typing starts
            ' at the first value of the new row.
            shtKyuyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, newRow)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F7行挿入押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F7KeyDown() Handles MyBase.F7KeyDown

        Try
            '呼び出し元Formを取得
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm

            'Formで制御を行う
            If frm.UclBaseFunctionControl.F7Enabled = False Then
                ' The insert itself is done by InsertFlexibleRow; unlike F6, the active cell is
                ' not moved afterwards.
                Exit Sub
            End If

            '行追加と挿入処理
            Dim newRow As Integer = InsertFlexibleRow(Me.btnAffirmation, shtKyuyoRate, 1)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F8行削除押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F8KeyDown() Handles MyBase.F8KeyDown

        Try
            '呼び出し元Formを取得
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm

            'Formで制御を行う
            If frm.UclBaseFunctionControl.F8Enabled = False Then
                ' F8 is only enabled by SetFunctionKey when more than one complete row exists, so
                ' this guard also protects the last complete row.
                Exit Sub
            End If

            '削除の確認メッセージを表示
            If UIUtil.ShowMessage(frm.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> DialogResult.Yes Then
                'キャンセルの場合
                Exit Sub
            End If

            '行削除処理
            Dim row As Integer = DeleteFlexibleRow(Me.btnAffirmation, shtKyuyoRate, 1, 7, True, 0)
            ' A result of -1 means no row was deleted, so the cursor and error marks stay
            ' untouched.
            If row = -1 Then
                Exit Sub
            End If
            'アクティブセルを移動
            shtKyuyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, row)

            ' After placing the cursor at column 0 of the returned row, ShiftTab moves it one cell
            ' back. Error marks are cleared only if that move ends in column 0 or 3.
            shtKyuyoRate.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.ShiftTab)
            If shtKyuyoRate.ActivePosition.Column = 0 Or Me.shtKyuyoRate.ActivePosition.Column = 3 Then
                '標準セルグループに移動した場合はエラーを解除
                ErrorChange()
            End If

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub
#End Region

#Region "画面設定処理"
    ''' <summary>
    ''' 画面ロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyZeiritsuKyuyoRateInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The sheet is initialised once per form load; the data itself is filled later by InitData
        ' each time the page is shown.
        Try
            '------------------------------------------------------------
            'エルシートの初期設定
            '------------------------------------------------------------
            shtKyuyoRate.Controller.InitSheet()
            '-- シートのカレントが右端、下側どちらかのセルにあっとときに
            '-- タブを押下している場合、デフォルトでは1行下の左端のセルに
            '-- カレントが移動するが、そのときに行が挿入されるよう設定する
            Me.shtKyuyoRate.Controller.IsCellMoveOnTab = True
            'デフォルトの制御で最終データ＋１行上に移動した後の動きを制御
            Me.shtKyuyoRate.Controller.IsMoveOnTab = True

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region

#Region "シート移動"

    ''' <summary>
    ''' シートからフォーカスが抜けた時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKyuyoRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuyoRate.LostFocus

        ' Leaving the grid disables F6 to F8, so rows cannot be changed while focus is elsewhere
        ' on the page.
        SetFunctionKey(False)

    End Sub

    ''' <summary>
    ''' シートにフォーカスが来た時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKyuyoRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuyoRate.GotFocus

        ' Entering the grid re-enables F6 and F7 and recounts complete rows for F8.
        SetFunctionKey(True)

    End Sub

#End Region

#Region "ローカル処理"

    ''' <summary>
    ''' Fills the grid from the parent's table and writes the first row's StartYmd, shown as a
    ''' Japanese era date, into lblTekiyoDate. When the table is empty, the grid ends up blank and
    ''' the label keeps its previous text.
    ''' </summary>
    Private Sub InitData()

        Try
            '呼び出し元Formを取得
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm
            Dim spreadData As NkyKyuyoGensenTokurei3Data = frm.NkyZeiritsuInfoData.NkyKyuyoGensenTokurei3Data

            '-------------------------------------------------
            ' シートのデータを一旦クリア
            '-------------------------------------------------
            ' 更新されない場合はV2-V4ファイルに明細が残ってしまう
            SheetEditStrat(Nothing, Me.shtKyuyoRate)
            ' Clears every cell of the whole sheet, so rows left over from a previous display of
            ' the page cannot mix with the data loaded below.
            Me.shtKyuyoRate.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, Me.shtKyuyoRate.MaxColumns - 1, Me.shtKyuyoRate.MaxRows - 1))

            '-------------------------------------------------
            '　画面上部テーブル描画処理
            '-------------------------------------------------
            'DB値存在チェック
            If 0 < spreadData.M_NkyKyuyoGensenTokurei3.Count Then

                ' The table is copied out, emptied and merged back from rows selected with sort
                ' key GyoID, which reorders it by GyoID. For example, stored GyoIDs 3, 1, 2 land
                ' on grid rows 0, 1, 2 as GyoID 1, 2, 3.
                Dim sortData As New DataSet()
                sortData.Merge(spreadData.M_NkyKyuyoGensenTokurei3)
                spreadData.M_NkyKyuyoGensenTokurei3.Clear()
                spreadData.Merge(sortData.Tables(0).Select(String.Empty, "GyoID"))

                'ループで描画処理実行
                Dim i As Integer
                For i = 0 To spreadData.M_NkyKyuyoGensenTokurei3.Rows.Count - 1

                    '追加行処理
                    If i >= shtKyuyoRate.MaxRows Then
                        ' The grid may start with fewer rows than the table holds, so one row is
                        ' appended whenever the index passes MaxRows.
                        AddFlexibleRow(Me.btnAffirmation, Me.shtKyuyoRate, 1)
                    End If

                    With spreadData.M_NkyKyuyoGensenTokurei3(i)
                        ' Only the three enum columns are written; each table row i maps to grid
                        ' row i.
                        shtKyuyoRate.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokurei3Column.KazeiKyuyoShotoku, i), .NKazeiKyuyoShotoku)
                        shtKyuyoRate.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokurei3Column.Ritsu, i), .NRitsu)
                        shtKyuyoRate.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokurei3Column.Kojo, i), .NKojo)
                    End With

                Next

                '-- 適用期間をタイトル部に描画
                Dim dateUtility As New DateUtil
                Dim nengaph As Date
                Dim strNengappi As String
                ' The date comes from the first row after the GyoID sort. PageSave gives every row
                ' the same StartYmd, so any row would give the same value.
                strNengappi = spreadData.M_NkyKyuyoGensenTokurei3(0).StartYmd
                ' The value must be exactly eight digits in yyyyMMdd form. Anything else throws a
                ' FormatException, which is reported by the Catch while the grid keeps the values
                ' already set.
                nengaph = Date.ParseExact(strNengappi, "yyyyMMdd", Nothing)
                Me.lblTekiyoDate.Text = String.Format("【{0}以後適用分】", dateUtility.ToJapaneseEra(nengaph).Text)

            End If

            'フォカーシングのアフォーメーション設定
            shtKyuyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            Me.shtKyuyoRate.Focus()

        Catch ex As Exception

            ShowExceptionMessage(ex)

        Finally
            ' Runs on both success and failure, so the edit session opened by SheetEditStrat is
            ' always closed.
            SheetEditEnd(shtKyuyoRate, False)
        End Try

    End Sub

    ''' <summary>
    ''' データチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DataCheck() As Boolean

        ' Returns True at the first duplicate found and False when there is none. Each value
        ' column is compared on its own, against every later row, skipping blank cells. For
        ' example, column 0 values 100, 200, 100 give a match at rows 0 and 2: both cells are
        ' marked, the cursor goes to (0, 0), the duplicate message is shown and True is returned.
        Try
            '呼び出し元Formを取得
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm
            Dim spreadData As NkyKyuyoGensenTokurei3Data = frm.NkyZeiritsuInfoData.NkyKyuyoGensenTokurei3Data

            Dim checkKazeiKyuyoShotokuFlg As Boolean = False
            Dim checkRitsuFlg As Boolean = False
            Dim checkKojoFlg As Boolean = False

            Dim i As Integer
            Dim compareI As Integer
            ' The outer loop stops at the second-to-last row because the inner loops only compare
            ' against rows below, and the last row has none.
            For i = 0 To Me.shtKyuyoRate.MaxRows - 2

                'KazeiKyuyoShotoku2,3チェック
                If String.Empty.Equals(NStr(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd) = False Then
                    ' The inner loop is not stopped at the first match, so every later row equal
                    ' to row i is marked as an error. The cursor ends at row i.
                    For compareI = i + 1 To Me.shtKyuyoRate.MaxRows - 1
                        '行末でないのにキーがカラは許可しない
                        If String.Empty.Equals(NStr(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, compareI)))) = False Then
                            ' Column 0 is compared as integers after NInt conversion, column 2 as
                            ' decimals through CompareTo, and column 4 as integers again.
                            If NInt(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))) = NInt(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, compareI))) Then
                                Me.shtKyuyoRate.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                                Me.shtKyuyoRate.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, compareI))
                                Me.shtKyuyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                                Me.shtKyuyoRate.Focus()
                                checkKazeiKyuyoShotokuFlg = True
                            End If
                        End If
                    Next
                End If
                ' For each row, the column 0 result is reported before columns 2 and 4 are
                ' examined, so only one kind of duplicate message appears per check.
                If checkKazeiKyuyoShotokuFlg = True Then
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KazeiKyuyoShotokuDuplicate", "", "", "", "", "", "")
                    Return True
                End If

                'Ritsuチェック
                If String.Empty.Equals(NStr(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd) = False Then
                    For compareI = i + 1 To Me.shtKyuyoRate.MaxRows - 1
                        '行末でないのにキーがカラは許可しない
                        If String.Empty.Equals(NStr(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, compareI))).TrimEnd) = False Then
                            ' A decimal comparison is used for this column, so fractional values
                            ' count as equal only when they match exactly.
                            If 0 = NDec(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).CompareTo(NDec(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, compareI)))) Then
                                Me.shtKyuyoRate.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(2, i))
                                Me.shtKyuyoRate.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(2, compareI))
                                Me.shtKyuyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(2, i)
                                Me.shtKyuyoRate.Focus()
                                checkRitsuFlg = True
                            End If
                        End If
                    Next
                End If
                If checkRitsuFlg = True Then
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_RitsuDuplicate", "", "", "", "", "", "")
                    Return True
                End If

                'Kojoチェック
                If String.Empty.Equals(NStr(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i))).TrimEnd) = False Then
                    For compareI = i + 1 To Me.shtKyuyoRate.MaxRows - 1
                        '行末でないのにキーがカラは許可しない
                        If String.Empty.Equals(NStr(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, compareI))).TrimEnd) = False Then
                            ' Same pairwise check as above, applied to the column 4 value.
                            If NInt(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i))) = NInt(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, compareI))) Then
                                Me.shtKyuyoRate.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(4, i))
                                Me.shtKyuyoRate.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(4, compareI))
                                Me.shtKyuyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(4, i)
                                Me.shtKyuyoRate.Focus()
                                checkKojoFlg = True
                            End If
                        End If
                    Next
                End If
                If checkKojoFlg = True Then
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KojoDuplicate", "", "", "", "", "", "")
                    Return True
                End If

            Next

        Catch ex As Exception

            ' After an exception the function returns False, so PageBeforeSelect goes on to save.
            ShowExceptionMessage(ex)

        Finally

        End Try

    End Function

    ''' <summary>
    ''' データセット生成処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean

        ' Rebuilds the parent's table from scratch using the current grid. Only rows with all
        ' three values filled are kept, after sorting the grid by the column 0 value. For example,
        ' three complete rows and one partly filled row produce GyoID 1, 2, 3 in ascending column
        ' 0 order, and the partial row is dropped.
        Try
            '呼び出し元Formを取得
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm
            Dim spreadData As NkyKyuyoGensenTokurei3Data = frm.NkyZeiritsuInfoData.NkyKyuyoGensenTokurei3Data

            'ループで描画処理実行
            Dim row As Integer

            ' StartYmd is read from the first table row before Clear, because Clear removes it.
            ' If the table is empty, the rows typed take the start of the business year.
            Dim wsTekiyoStartya As String = frm.UserContext.JigyoStartYmd
            If 0 < spreadData.M_NkyKyuyoGensenTokurei3.Count Then
                wsTekiyoStartya = CStr(spreadData.M_NkyKyuyoGensenTokurei3.Rows(0).Item("StartYmd"))
            End If

            ' Every existing table row is removed, so rows deleted or emptied in the grid vanish
            ' from the saved data.
            spreadData.M_NkyKyuyoGensenTokurei3.Clear()

            '全体を適用許可項目コード 昇順でソート
            Dim item_id As New GrapeCity.Win.ElTabelle.SortItem(KyuyoGensenTokurei3Column.KazeiKyuyoShotoku, False, GrapeCity.Win.ElTabelle.SortOrder.Ascending)
            Dim items(0) As GrapeCity.Win.ElTabelle.SortItem
            items(0) = item_id
            ' The grid itself is re-sorted, so the user sees the new order the next time the page
            ' is displayed. GyoID then follows this sorted order.
            Me.shtKyuyoRate.Sort(items)

            '-------------------------------------------------
            'データセットに保存処理
            '-------------------------------------------------
            Dim rowid As Integer = 0
            Dim nkyKyuyoGensenTokurei3Row As NkyKyuyoGensenTokurei3Data.M_NkyKyuyoGensenTokurei3Row
            For row = 0 To Me.shtKyuyoRate.MaxRows - 1
                'DATAチェック
                If String.Empty.Equals(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, row)).ToString.TrimEnd) = False _
                    AndAlso String.Empty.Equals(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, row)).ToString.TrimEnd) = False _
                    AndAlso String.Empty.Equals(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, row)).ToString.TrimEnd) = False Then

                    ' New rows are numbered from 1 with no gaps, because skipped grid rows do not
                    ' advance rowid.
                    nkyKyuyoGensenTokurei3Row = spreadData.M_NkyKyuyoGensenTokurei3.NewM_NkyKyuyoGensenTokurei3Row

                    'SetDB項目処理
                    nkyKyuyoGensenTokurei3Row.NJimushoID = CType(Me.ParentForm, frmNkyZeiritsuInfo).UserContext.JimushoID
                    rowid += 1
                    nkyKyuyoGensenTokurei3Row.NGyoID = rowid
                    nkyKyuyoGensenTokurei3Row.NStartYmd = wsTekiyoStartya
                    ' Every saved row gets the same start date and the fixed end value "99999999".
                    nkyKyuyoGensenTokurei3Row.NEndYmd = "99999999"

                    '給与税率を設定する
                    nkyKyuyoGensenTokurei3Row.NKazeiKyuyoShotoku = Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokurei3Column.KazeiKyuyoShotoku, row))
                    nkyKyuyoGensenTokurei3Row.NRitsu = Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokurei3Column.Ritsu, row))
                    nkyKyuyoGensenTokurei3Row.NKojo = Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokurei3Column.Kojo, row))

                    'データセットの行追加
                    spreadData.M_NkyKyuyoGensenTokurei3.AddM_NkyKyuyoGensenTokurei3Row(nkyKyuyoGensenTokurei3Row)

                End If
            Next

        Catch ex As Exception

            ' An exception part-way through leaves the table holding only the rows added before
            ' it.
            ShowExceptionMessage(ex)

        Finally

        End Try

    End Function

    ''' <summary>
    ''' ファンクションキーバー設定処理
    ''' </summary>
    ''' <param name="flg">False:処理を行わずに終了　True:処理を行う</param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        ' With flg False, all three keys are blanked and disabled. With flg True, F6 and F7 are
        ' always enabled, and F8 depends on how many complete rows the grid holds.
        Try
            '呼び出し元Formを取得
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm

            Dim wscntRow As Integer = 0 '行カウント

            If flg = True Then
                '-- 行追加
                frm.UclBaseFunctionControl.F6KeyText = "行追加"
                frm.UclBaseFunctionControl.F6Enabled = True
                '-- 行挿入
                frm.UclBaseFunctionControl.F7KeyText = "行挿入"
                frm.UclBaseFunctionControl.F7Enabled = True

                '行数カウント
                Dim i As Integer
                ' A row counts only when columns 0, 2 and 4 are all non-blank after trailing
                ' spaces are trimmed, which is the same test PageSave uses.
                For i = 0 To Me.shtKyuyoRate.MaxRows - 1
                    If String.Empty.Equals(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i)).ToString.TrimEnd) = False AndAlso _
                               String.Empty.Equals(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i)).ToString.TrimEnd) = False AndAlso _
                               String.Empty.Equals(Me.shtKyuyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i)).ToString.TrimEnd) = False Then

                        '行数カウント
                        wscntRow += 1
                    End If
                Next

                ' Deletion needs at least two complete rows. For example, with one complete row
                ' and two blank rows the count is 1, so F8 is blanked and disabled.
                If wscntRow > 1 Then
                    '-- 行削除
                    frm.UclBaseFunctionControl.F8KeyText = "行削除"
                    frm.UclBaseFunctionControl.F8Enabled = True
                Else
                    'ファンクションキー
                    '-- 行削除
                    frm.UclBaseFunctionControl.F8KeyText = String.Empty
                    frm.UclBaseFunctionControl.F8Enabled = False
                End If


            Else
                'ファンクションキー
                '-- 行追加
                frm.UclBaseFunctionControl.F6KeyText = String.Empty
                frm.UclBaseFunctionControl.F6Enabled = False
                '-- 行挿入
                frm.UclBaseFunctionControl.F7KeyText = String.Empty
                frm.UclBaseFunctionControl.F7Enabled = False
                '-- 行削除
                frm.UclBaseFunctionControl.F8KeyText = String.Empty
                frm.UclBaseFunctionControl.F8Enabled = False
            End If

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' シート上のエラー更新時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKyuyoRate_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtKyuyoRate.ValueChanged

        ' Any value change made while the cursor is in column 0 or 3 clears every error mark in
        ' the sheet, not just the edited cell's.
        If Me.shtKyuyoRate.ActivePosition.Column = 0 Or Me.shtKyuyoRate.ActivePosition.Column = 3 Then
            '標準セルグループに移動した場合はエラーを解除
            ErrorChange()
        End If

    End Sub

    ''' <summary>
    ''' エラー色解除
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub ErrorChange()

        ' Covers columns 0 to 4 for every row, which includes all cells that DataCheck can mark.
        For i As Integer = 0 To 4
            For row As Integer = 0 To Me.shtKyuyoRate.MaxRows - 1
                Me.shtKyuyoRate.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(i, row))
            Next
        Next

    End Sub

    ''' <summary>
    ''' シートにフォーカスが来た時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKyuyoRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuyoRate.Enter
        ' Picks the starting cell according to the key that brought focus into the sheet, so
        ' Shift+Tab enters at the end and Tab enters at the start.
        Try
            '前画面から遷移してきた場合
            If LastKeyData = (Keys.Tab Or Keys.Shift) Then
                '直接アクティブを設定すると上手く設定されないことがあったため
                'ワンクッションいれる
                Dim wsColumn As Integer = 0
                ' Starts at the rightmost column and moves left past hidden columns, so the cursor
                ' lands on the last visible column of the last row.
                wsColumn = Me.shtKyuyoRate.MaxColumns - 1
                Do While Me.shtKyuyoRate.Columns(wsColumn).Hidden
                    wsColumn = wsColumn - 1
                Loop
                Me.shtKyuyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(wsColumn, Me.shtKyuyoRate.MaxRows - 1)
                'タブキーで移動してきた場合
            ElseIf LastKeyData = Keys.Tab Then
                Me.shtKyuyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If
            ' The remembered key is reset after each entry, so a later entry by mouse does not
            ' reuse it.
            ClearLastKey()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' シートのフォーカスがセルから抜けた時に実行する処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKyuyoRate_LeaveCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKyuyoRate.LeaveCell

        Try

            ' Recounting complete rows after each cell edit keeps F8 in step with the grid, for
            ' example enabling it as soon as a second row is filled.
            SetFunctionKey(True)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub
#End Region

End Class
