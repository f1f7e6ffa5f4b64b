' Loads three data sets held by the parent frmNkyZeiritsuInfo into this page's text boxes and its
' shtKotsu and shtKisoKojo sheets, checks them, and writes the edited values back into the same
' data objects through their N-prefixed fields. The parent calls PageAfterSelect when the page is
' shown, which runs InitData, and PageBeforeSelect when leaving, which clears cell errors, runs
' PageCheck and the duplicate check in DataCheck, and then PageSave. Each TsukinKbnID sits at a
' fixed cell of shtKotsu with the ID stored beside its value, so PageSave can find that cell again
' by ID. F6 to F8 add, insert and delete shtKisoKojo rows, and those keys on the parent's shared
' UclBaseFunctionControl are switched on only while that sheet has focus.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyZeiritsuKotsuInfo

    ''' <summary>
    ''' 交通費に関する項目列挙
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ShtKotsuColumn
        ''' <summary>
        ''' Column indexes of shtKotsu. Each Hikazei column holds the value and the TsukinKbn column
        ''' two to its right holds the TsukinKbnID of that cell, which is what PageSave matches on.
        ''' InitData fills the ChushaNashi pair for IDs 2 to 7 and 9 to 13, and the ChushaAri pair
        ''' for IDs 14 to 24. Column 0 has no member here and is never written by this code.
        ''' </summary>
        HikazeiChushaNashi = 1
        HikazeiChushaAri = 2
        TsukinKbnChushaNashi = 3
        TsukinKbnChushaAri = 4
    End Enum

    ''' <summary>
    ''' 基礎控除の額に関する項目
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum KyuyoGensenTokureiKisoColumn
        ''' <summary>
        ''' Column indexes of shtKisoKojo used by InitData, DataCheck and PageSave. Column 0 is the
        ''' key column: rows with an empty cell there are skipped by SetFunctionKey's count and by
        ''' PageSave, and only this column gets duplicate error marks. Column 1 is not named and is
        ''' not read or written here.
        ''' </summary>
        ShahoKojo = 0
        Kojo = 2
    End Enum

#Region "イベントハンドラー登録とF6～F8キーの処理"

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' F6キーでのFlexibleRow行追加処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F6KeyDown() Handles MyBase.F6KeyDown
        ' F6 fires even when the key is shown as disabled, so the handler re-checks the flag that
        ' SetFunctionKey keeps on the parent's function control.
        Try
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            If Not frm.UclBaseFunctionControl.F6Enabled Then
                Return
            End If

            '基礎控除の額
            Dim rowIndex As Integer = NkyCommon.AddFlexibleRow(btnAffirmation, shtKisoKojo, 1)
            ' Moves the cursor to the first column of the row index returned by the add call, so
            ' typing can continue in the new row's key cell.
            shtKisoKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, rowIndex)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F7キーでのFlexibleRow行挿入処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F7KeyDown() Handles MyBase.F7KeyDown
        ' Same guard as F6: F7 is only acted on while SetFunctionKey has enabled it, which happens
        ' while shtKisoKojo has focus.
        Try
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            If Not frm.UclBaseFunctionControl.F7Enabled Then
                Return
            End If

            '基礎控除の額
            Dim rowindex As Integer = NkyCommon.InsertFlexibleRow(btnAffirmation, shtKisoKojo, 1)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F8キーでのFlexibleRow行削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uclBaseFunction_F8KeyDown() Handles MyBase.F8KeyDown
        ' Delete is guarded twice: by the F8 flag, which SetFunctionKey turns on only when more
        ' than one row has a value in column 0, and by a confirmation message.
        Try
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            If Not frm.UclBaseFunctionControl.F8Enabled Then
                Return
            End If

            ' Any answer other than Yes leaves the sheet untouched.
            If UIUtil.ShowMessage(frm.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                Return
            End If

            '基礎控除の額
            Dim rowIndex As Integer = NkyCommon.DeleteFlexibleRow(btnAffirmation, shtKisoKojo, 1, 9, True, 0)
            ' A result of -1 means no row index came back from the delete call, so the cursor is
            ' not moved.
            If rowIndex = -1 Then Return

            '行削除後のフォーカス設定・選択
            shtKisoKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, rowIndex)
            ' After placing the cursor on the returned row, the EnterCell key action is sent to
            ' the sheet for that cell.
            shtKisoKojo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)

            Dim pos = shtKisoKojo.ActivePosition
            ' Errors are cleared only when the cursor sits in the ShahoKojo column, the one column
            ' DataCheck marks, so duplicate marks on a row that has shifted position do not
            ' remain.
            If pos.Column = KyuyoGensenTokureiKisoColumn.ShahoKojo Then
                '行削除後にエラーポジションが残らないようエラークリア
                ErrorChange()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' エラー情報を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub ErrorChange()

        ' Clears the error mark on column 0 of every row. Column 0 is ShahoKojo, the only column
        ' DataCheck marks, so this removes all marks this page can set. It runs before each check
        ' in PageBeforeSelect, after an F8 delete, and on any ShahoKojo edit.
        Dim i As Integer

        '基礎控除の額
        For i = 0 To shtKisoKojo.MaxRows - 1
            shtKisoKojo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
        Next

    End Sub

#End Region

#Region "画面共通処理"


    ''' <summary>
    ''' 画面遷移時の処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' True from either check is returned before PageSave runs. When both checks pass, PageSave
        ' runs and the function returns its default False. An exception, a failed save too, is
        ' shown and yields True, so the user stays on the page.
        Try
            ' Stale marks from an earlier failed attempt are removed first, so DataCheck starts
            ' from a sheet without errors.
            Call ErrorChange()
            ' Moving focus to the button takes it off the sheets; if shtKisoKojo had focus, its
            ' LostFocus handler turns F6 to F8 off before the checks run.
            btnAffirmation.Focus()

            '入力チェック
            If PageCheck() Then Return True

            'データチェック
            If DataCheck() Then Return True

            '退避処理
            PageSave()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' 画面遷移後処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()
        Try
            ' InitData casts ParentForm to frmNkyZeiritsuInfo and reads its data, so it is skipped
            ' in the designer.
            If Me.DesignMode Then Return

            '処理
            Call InitData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyZeiritsuKotsuInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both sheets are set up through their controllers when the page loads, before
            ' InitData fills them on PageAfterSelect.
            shtKotsu.Controller.InitSheet()
            shtKisoKojo.Controller.InitSheet()

            'Tabキーでセル移動
            shtKotsu.Controller.IsCellMoveOnTab = True
            ' With both flags set, Tab moves between cells inside a sheet and out of the sheet at
            ' its end.
            shtKotsu.Controller.IsMoveOnTab = True
            shtKisoKojo.Controller.IsCellMoveOnTab = True
            shtKisoKojo.Controller.IsMoveOnTab = True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "SheetのFunctionKey設定にかかわる処理"

    ''' <summary>
    ''' シートとシートのFunctionKey設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKyuyoSyutokuKojo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                   Handles shtKisoKojo.LostFocus

        ' Leaving shtKisoKojo turns F6 to F8 off, so the row keys cannot act on this sheet while
        ' another control has focus.
        SetFunctionKey(False)

    End Sub

    ''' <summary>
    ''' シートとシートのFunctionKey設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKyuyoSyutokuKojo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                       Handles shtKisoKojo.GotFocus

        ' Entering shtKisoKojo turns F6 and F7 on and decides F8 from the current count of filled
        ' rows.
        SetFunctionKey(True)

    End Sub

    ''' <summary>
    ''' シートのFunctionKey設定
    ''' </summary>
    ''' <param name="flg">フォーカスが入っている場合True フォーカスが外れたらfalse</param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        ' With flg True, F6 and F7 are enabled and F8 is enabled only if more than one row has a
        ' non-blank column 0. Example: column 0 values "100", "" and "200" give a count of 2, so
        ' F8 is on; with just "100" filled the count is 1 and F8 is off, so the last filled row
        ' cannot be deleted with F8. With flg False all three keys are disabled and their texts
        ' emptied.
        Try
            Dim data As String
            Dim DelflgCnt As Integer = 0

            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            If flg Then
                frm.UclBaseFunctionControl.F6KeyText = "行追加"
                frm.UclBaseFunctionControl.F6Enabled = True
                frm.UclBaseFunctionControl.F7KeyText = "行挿入"
                frm.UclBaseFunctionControl.F7Enabled = True

                '削除対象行をカウントする
                Dim i As Integer
                For i = 0 To Me.shtKisoKojo.MaxRows - 1
                    data = String.Empty
                    ' The cell value is trimmed at its end before comparing, so a value of only
                    ' spaces counts as empty and is not counted.
                    If Not data.Equals(Me.shtKisoKojo.Controller.GetDBValue( _
                       New GrapeCity.Win.ElTabelle.Position(0, i)).ToString().TrimEnd()) Then
                        DelflgCnt = DelflgCnt + 1
                    End If
                Next
                If DelflgCnt > 1 Then
                    frm.UclBaseFunctionControl.F8KeyText = "行削除"
                    frm.UclBaseFunctionControl.F8Enabled = True
                Else
                    frm.UclBaseFunctionControl.F8KeyText = String.Empty
                    frm.UclBaseFunctionControl.F8Enabled = False
                End If
            Else
                frm.UclBaseFunctionControl.F6KeyText = String.Empty
                frm.UclBaseFunctionControl.F6Enabled = False
                frm.UclBaseFunctionControl.F7KeyText = String.Empty
                frm.UclBaseFunctionControl.F7Enabled = False
                frm.UclBaseFunctionControl.F8KeyText = String.Empty
                frm.UclBaseFunctionControl.F8Enabled = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "データ取得画面表示"

    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()
        '引数として控除と交通費データが必要
        Dim dataKojo As NkyKyuyoGensenTokurei2Data
        Dim dataKojokiso As NkyKyuyoGensenTokureiKisoData
        Dim dataKotsu As NkyTsukinKbnData

        Try
            ' All three data objects come from the parent form; the controls on this page only
            ' mirror them until PageSave writes back.
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            dataKotsu = frm.NkyZeiritsuInfoData.NkyTsukinKbnData
            dataKojo = frm.NkyZeiritsuInfoData.NkyKyuyoGensenTokurei2Data
            dataKojokiso = frm.NkyZeiritsuInfoData.NkyKyuyoGensenTokureiKisoData

            '交通費データからの画面の初期表示
            If 0 < dataKotsu.M_NkyTsukinKbn.Count Then
                Dim util As New DateUtil
                ' The label date comes from the first row only. ParseExact with the yyyyMMdd
                ' pattern throws on any other form, and the catch below shows that exception and
                ' stops the rest of the loading.
                Dim dateString As String = dataKotsu.M_NkyTsukinKbn(0).StartYmd
                Dim kcymd As Date = Date.ParseExact(dateString, "yyyyMMdd", Nothing)
                lblShikouDate.Text = _
                    String.Format("【{0}以後適用分】", util.ToJapaneseEra(kcymd).Text)

                Dim i As Integer
                Dim row As NkyTsukinKbnData.M_NkyTsukinKbnRow
                ' Each TsukinKbnID goes to one fixed place: IDs 1 and 8 to text boxes, 2 to 7 to
                ' ChushaNashi rows 5 to 10, 9 to 13 to ChushaNashi rows 4 down to 0, and 14 to 24
                ' to ChushaAri rows 10 down to 0. Example: ID 16 writes Hikazei to column 2 and 16
                ' to column 4 of row 8. IDs outside 1 to 24 are ignored, and if an ID appears
                ' twice the later row wins.
                For i = 0 To dataKotsu.M_NkyTsukinKbn.Rows.Count - 1
                    row = dataKotsu.M_NkyTsukinKbn(i)
                    Select Case row.TsukinKbnID
                        Case 1  '交通機関又は有料道路
                            txtKotsuKikanUryoDoro.DBValue = row.Hikazei
                        Case 2  '自動車
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 5), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 5), row.TsukinKbnID)
                        Case 3  '自転車
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 6), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 6), row.TsukinKbnID)
                        Case 4  '自動二輪
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 7), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 7), row.TsukinKbnID)
                        Case 5  '被服
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 8), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 8), row.TsukinKbnID)
                        Case 6  '車両等
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 9), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 9), row.TsukinKbnID)
                        Case 7  '駐車場
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 10), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 10), row.TsukinKbnID)
                        Case 8  '通勤手当が課税対象
                            txtTsukinTeate.DBValue = row.Hikazei
                        Case 9  '交通機関又は有料道路
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 4), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 4), row.TsukinKbnID)
                        Case 10 '自転車
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 3), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 3), row.TsukinKbnID)
                        Case 11 '自動二輪
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 2), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 2), row.TsukinKbnID)
                        Case 12 '被服
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 1), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 1), row.TsukinKbnID)
                        Case 13 '車両等
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaNashi, 0), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaNashi, 0), row.TsukinKbnID)
                        Case 14  '交通機関又は有料道路
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 10), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 10), row.TsukinKbnID)
                        Case 15  '自転車
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 9), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 9), row.TsukinKbnID)
                        Case 16  '自動二輪
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 8), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 8), row.TsukinKbnID)
                        Case 17 '被服
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 7), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 7), row.TsukinKbnID)
                        Case 18 '車両等
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 6), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 6), row.TsukinKbnID)
                        Case 19 '駐車場
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 5), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 5), row.TsukinKbnID)
                        Case 20 '交通機関又は有料道路
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 4), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 4), row.TsukinKbnID)
                        Case 21 '自転車
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 3), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 3), row.TsukinKbnID)
                        Case 22 '自動二輪
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 2), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 2), row.TsukinKbnID)
                        Case 23 '被服
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 1), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 1), row.TsukinKbnID)
                        Case 24 '車両等
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.HikazeiChushaAri, 0), row.Hikazei)
                            shtKotsu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                        ShtKotsuColumn.TsukinKbnChushaAri, 0), row.TsukinKbnID)
                        Case Else
                    End Select
                    row = Nothing
                Next
            End If
            ' Column 1 of row 0 is the HikazeiChushaNashi cell that holds ID 13, the first
            ' editable value in the sheet.
            shtKotsu.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, 0)
            shtKotsu.Select()

            '控除画面の初期表示
            If 0 < dataKojo.M_NkyKyuyoGensenTokurei2.Count Then
                Dim i As Integer
                Dim row As NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2Row
                For i = 0 To dataKojo.M_NkyKyuyoGensenTokurei2.Rows.Count - 1
                    row = dataKojo.M_NkyKyuyoGensenTokurei2(i)
                    ' GyoID 1 fills txtHaigusya and GyoID 2 fills txtFuyo; rows with any other
                    ' GyoID are not shown.
                    Select Case row.GyoID
                        Case 1  '配偶者控除の額
                            txtHaigusya.DBValue = row.Kojo
                        Case 2
                            txtFuyo.DBValue = row.Kojo
                        Case Else
                    End Select
                    row = Nothing
                Next
            End If
            ' Editing of shtKisoKojo is wrapped between SheetEditStrat here and SheetEditEnd in
            ' the Finally block, so the end call runs even when loading fails.
            NkyCommon.SheetEditStrat(Nothing, shtKisoKojo)
            ' Every cell from the first column and row to the last is cleared before refilling, so
            ' rows from an earlier showing of the page do not stay behind when the data now has
            ' fewer rows.
            shtKisoKojo.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, _
               shtKisoKojo.MaxColumns - 1, shtKisoKojo.MaxRows - 1), CType(1, GrapeCity.Win.ElTabelle.DataTransferMode))

            If 0 < dataKojokiso.M_NkyKyuyoGensenTokureiKiso.Count Then
                Dim row As NkyKyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKisoRow
                Dim sgyo As Integer
                For sgyo = 0 To dataKojokiso.M_NkyKyuyoGensenTokureiKiso.Rows.Count - 1
                    ' When the data has more rows than the sheet, one AddFlexibleRow call is made
                    ' for each data row index at or past the current MaxRows before that row is
                    ' written.
                    If sgyo >= shtKisoKojo.MaxRows Then
                        NkyCommon.AddFlexibleRow(btnAffirmation, shtKisoKojo, 1)
                    End If
                    row = dataKojokiso.M_NkyKyuyoGensenTokureiKiso(sgyo)

                    shtKisoKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                       KyuyoGensenTokureiKisoColumn.ShahoKojo, sgyo), row.ShahoKojo)
                    shtKisoKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                                       KyuyoGensenTokureiKisoColumn.Kojo, sgyo), row.Kojo)
                    row = Nothing
                Next
                Dim util As New DateUtil
                ' The label date is taken from the first data row and only set when at least one
                ' row exists.
                Dim dateString As String = dataKojokiso.M_NkyKyuyoGensenTokureiKiso(0).StartYmd
                Dim kcymd As Date = Date.ParseExact(dateString, "yyyyMMdd", Nothing)
                lblTekiyoDate.Text = _
                    String.Format("【{0}以後適用分】", util.ToJapaneseEra(kcymd).Text)

            End If
            shtKisoKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            ' Focusing shtKisoKojo and then selecting the text box raises that sheet's GotFocus
            ' and LostFocus handlers, so F6 to F8 end disabled and the cursor ends in
            ' txtKotsuKikanUryoDoro.
            shtKisoKojo.Focus()

            txtKotsuKikanUryoDoro.Select()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtKisoKojo, False)
        End Try
    End Sub

#End Region

#Region "データチェック"

    ''' <summary>
    ''' データチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DataCheck() As Boolean
        ' Returns True when two filled ShahoKojo cells hold the same integer, after marking them
        ' and showing a message. Each filled row is compared with every later row, so the outer
        ' loop stops one row before the end. Example: values 100, 200, 100, 100 make row 0 match
        ' rows 2 and 3; all three are marked, the cursor goes to row 0, and only that first
        ' duplicate group is reported. Values are compared as integers, so "0100" equals "100".
        Try
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            Dim dataKojokiso As NkyKyuyoGensenTokureiKisoData = frm.NkyZeiritsuInfoData.NkyKyuyoGensenTokureiKisoData

            'フラグ
            Dim errflg As Boolean = False
            ' False is the result when no duplicate is found and also after an exception, since
            ' the catch below does not change it.
            DataCheck = False

            '基礎控除の額のチェック
            Dim sgyou As Integer
            Dim egyou As Integer

            For sgyou = 0 To Me.shtKisoKojo.MaxRows - 2
                If Not String.Empty.Equals( _
                Me.shtKisoKojo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                KyuyoGensenTokureiKisoColumn.ShahoKojo, sgyou)).ToString().TrimEnd()) Then

                    For egyou = sgyou + 1 To Me.shtKisoKojo.MaxRows - 1
                        If Not String.Empty.Equals( _
                               Me.shtKisoKojo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position( _
                               KyuyoGensenTokureiKisoColumn.ShahoKojo, egyou)).ToString().TrimEnd()) Then

                            ' Int32.Parse throws on text that is not an integer; that exception
                            ' goes to the catch, which shows it and returns False.
                            If Int32.Parse(Me.shtKisoKojo.Controller.GetDBValue( _
                               New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokureiKisoColumn.ShahoKojo, sgyou)).ToString().TrimEnd()) = _
                               Int32.Parse(Me.shtKisoKojo.Controller.GetDBValue( _
                               New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokureiKisoColumn.ShahoKojo, egyou)).ToString().TrimEnd()) Then
                                Me.shtKisoKojo.Controller.SetCellError( _
                                   New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokureiKisoColumn.ShahoKojo, sgyou))
                                Me.shtKisoKojo.Controller.SetCellError( _
                                   New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokureiKisoColumn.ShahoKojo, egyou))
                                Me.shtKisoKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokureiKisoColumn.ShahoKojo, sgyou)
                                Me.shtKisoKojo.Focus()
                                errflg = True
                            End If
                        End If
                    Next
                End If

                ' The flag is checked after the inner loop has finished, so every later duplicate
                ' of the current row is marked before returning.
                If errflg Then
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShahoKojoDuplicate", "", "", "", "", "", "")
                    Return True
                End If
            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

#End Region

#Region "データ退避処理"

    ''' <summary>
    ''' データ退避
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean
        ' Copies the page's values into the N-prefixed fields of the parent's data. It has no
        ' explicit return value, and an exception is rethrown so that PageBeforeSelect shows it
        ' and keeps the user on the page.
        Try

            '引数として控除と交通費データが必要
            Dim dataKojo As NkyKyuyoGensenTokurei2Data
            Dim dataKojokiso As NkyKyuyoGensenTokureiKisoData
            Dim dataKotsu As NkyTsukinKbnData
            '交通費データ、控除データ
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            dataKotsu = frm.NkyZeiritsuInfoData.NkyTsukinKbnData
            dataKojo = frm.NkyZeiritsuInfoData.NkyKyuyoGensenTokurei2Data
            dataKojokiso = frm.NkyZeiritsuInfoData.NkyKyuyoGensenTokureiKisoData

            Dim i As Integer
            'Tsukinkbn
            For i = dataKotsu.M_NkyTsukinKbn.Rows.Count - 1 To 0 Step -1
                Dim trow As NkyTsukinKbnData.M_NkyTsukinKbnRow
                trow = dataKotsu.M_NkyTsukinKbn(i)
                trow.NStartYmd = dataKotsu.M_NkyTsukinKbn(0).StartYmd
                trow.NEndYmd = "99999999"

                Dim row As NkyTsukinKbnData.M_NkyTsukinKbnRow
                row = dataKotsu.M_NkyTsukinKbn(i)
                ' IDs 1 and 8 come from their text boxes. Any other ID is searched for in both
                ' TsukinKbn columns of every shtKotsu row, and the Hikazei cell beside the match
                ' is taken. Example: ID 16 is found in column 4 of row 8, so NHikazei gets column
                ' 2 of row 8. An ID not found in the sheet keeps its NHikazei unchanged.
                Select Case row.TsukinKbnID
                    Case 1  '交通機関又は有料道路
                        trow.NHikazei = txtKotsuKikanUryoDoro.DBValue
                    Case 8  '通勤手当が課税対象
                        trow.NHikazei = txtTsukinTeate.DBValue
                    Case Else
                        Dim j As Integer
                        For j = 0 To shtKotsu.MaxRows - 1
                            If row.TsukinKbnID = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me.shtKotsu.Controller.GetDBValue( _
                               New GrapeCity.Win.ElTabelle.Position(ShtKotsuColumn.TsukinKbnChushaNashi, j))) Then
                                trow.NHikazei = Me.shtKotsu.Controller.GetDBValue( _
                                   New GrapeCity.Win.ElTabelle.Position(ShtKotsuColumn.HikazeiChushaNashi, j))
                            ElseIf row.TsukinKbnID = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me.shtKotsu.Controller.GetDBValue( _
                                   New GrapeCity.Win.ElTabelle.Position(ShtKotsuColumn.TsukinKbnChushaAri, j))) Then
                                trow.NHikazei = Me.shtKotsu.Controller.GetDBValue( _
                                   New GrapeCity.Win.ElTabelle.Position(ShtKotsuColumn.HikazeiChushaAri, j))
                            End If
                        Next
                End Select
                row = Nothing
            Next

            '控除データ
            'Kojo
            If 3 = dataKojo.M_NkyKyuyoGensenTokurei2.Count Then
                For i = 0 To 1
                    Dim kojorow As NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2Row
                    kojorow = dataKojo.M_NkyKyuyoGensenTokurei2(i)
                    kojorow.NStartYmd = "00000000"
                    kojorow.NEndYmd = "99999999"
                    Select Case i
                        Case 0  '配偶者控除の額
                            kojorow.NKojo = txtHaigusya.DBValue
                        Case 1  '扶養控除の額
                            kojorow.NKojo = txtFuyo.DBValue
                        Case Else
                    End Select
                Next
            Else
                dataKojo.M_NkyKyuyoGensenTokurei2.Clear()
                Dim j As Integer
                Dim rowadd As Boolean
                For j = 1 To 2
                    rowadd = False
                    ' A text box whose Value is Nothing gets no row, so an empty field produces no
                    ' GyoID row in the rebuilt table.
                    If 1 = j AndAlso txtHaigusya.Value Is Nothing Then
                        rowadd = True
                    ElseIf 2 = j AndAlso txtFuyo.Value Is Nothing Then
                        rowadd = True
                    End If
                    If Not rowadd Then
                        Dim kojorow As NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2Row
                        kojorow = dataKojo.M_NkyKyuyoGensenTokurei2.NewM_NkyKyuyoGensenTokurei2Row
                        ' New rows take the office ID from the user context, along with the fixed
                        ' dates "00000000" to "99999999".
                        kojorow.NJimushoID = frm.UserContext.JimushoID
                        kojorow.NGyoID = j
                        kojorow.NStartYmd = "00000000"
                        kojorow.NEndYmd = "99999999"
                        Select Case j
                            Case 1  '配偶者控除の額
                                kojorow.NKojo = txtHaigusya.DBValue
                            Case 2  '扶養控除の額
                                kojorow.NKojo = txtFuyo.DBValue
                            Case Else
                        End Select
                        dataKojo.M_NkyKyuyoGensenTokurei2.AddM_NkyKyuyoGensenTokurei2Row(kojorow)
                    End If
                Next
            End If

            '基礎控除の額
            '開始年月日取り出し
            NkyCommon.SheetEditStrat(Nothing, shtKisoKojo)
            ' This is read before the Clear below empties the table, and every rebuilt row takes
            ' this start date. With no rows, it is the start of the business year.
            Dim startYmd As String = frm.UserContext.JigyoStartYmd
            If 0 < dataKojokiso.M_NkyKyuyoGensenTokureiKiso.Count Then
                ' The start date is read through the untyped column accessor of the first row.
                startYmd = CStr(dataKojokiso.M_NkyKyuyoGensenTokureiKiso.Rows(0)("StartYmd"))
            End If

            ' The table is emptied and then rebuilt only from the sheet, so rows deleted on the
            ' sheet disappear from the data.
            dataKojokiso.M_NkyKyuyoGensenTokureiKiso.Clear()
            Dim sort As GrapeCity.Win.ElTabelle.SortItem() = _
                     {New GrapeCity.Win.ElTabelle.SortItem(0, False, _
                     GrapeCity.Win.ElTabelle.SortOrder.Ascending)}
            ' Sorting by column 0 ascending reorders the visible sheet itself, and the GyoID
            ' numbers given below follow this sorted order.
            shtKisoKojo.Sort(sort)

            Dim rowNum As Integer = 0

            ' Each row with a non-blank column 0 becomes one data row, and GyoID counts from 1
            ' without gaps. Example: filled rows at sheet indexes 1 and 3 get GyoID 1 and 2. A row
            ' with a blank column 0 is dropped even if its Kojo cell has a value.
            For i = 0 To shtKisoKojo.MaxRows - 1
                Dim rowData As String = String.Empty
                If Not rowData.Equals(Me.shtKisoKojo.Controller.GetDBValue( _
                    New GrapeCity.Win.ElTabelle.Position(0, i)).ToString().TrimEnd()) Then
                    Dim nkrow As NkyKyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKisoRow
                    nkrow = dataKojokiso.M_NkyKyuyoGensenTokureiKiso.NewM_NkyKyuyoGensenTokureiKisoRow
                    nkrow.NJimushoID = frm.UserContext.JimushoID
                    rowNum = rowNum + 1
                    nkrow.NGyoID = rowNum
                    nkrow.NStartYmd = startYmd
                    nkrow.NEndYmd = "99999999"
                    nkrow.NShahoKojo = Me.shtKisoKojo.Controller.GetDBValue( _
                        New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokureiKisoColumn.ShahoKojo, i))
                    nkrow.NKojo = Me.shtKisoKojo.Controller.GetDBValue( _
                        New GrapeCity.Win.ElTabelle.Position(KyuyoGensenTokureiKisoColumn.Kojo, i))
                    dataKojokiso.M_NkyKyuyoGensenTokureiKiso.AddM_NkyKyuyoGensenTokureiKisoRow(nkrow)
                End If
            Next

        Catch ex As Exception
            ' Rethrowing after the Finally block has ended the sheet edit lets the caller's catch
            ' show the error and return True.
            Throw
        Finally
            NkyCommon.SheetEditEnd(shtKisoKojo, False)
        End Try
    End Function

#End Region

#Region "シートのイベント処理"
    ''' <summary>
    ''' 基礎控除の額入力時にエラーフラグを解除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKisoKojo_ValueChanged(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) _
                                     Handles shtKisoKojo.ValueChanged

        '基礎控除の額
        If shtKisoKojo.ActivePosition.Column = KyuyoGensenTokureiKisoColumn.ShahoKojo Then
            ' Any edit in the ShahoKojo column clears the marks on all rows, not only on the
            ' edited cell, so a corrected pair no longer shows as duplicate.
            ErrorChange()
        End If
    End Sub

    ''' <summary>
    ''' シートEnter時に先頭セルへ移動する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKyuyoSyutokuKojo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                      Handles shtKisoKojo.Enter

        Try

            ' LButton (1) plus Back (8) equals Tab (9), so this value is Shift+Tab: entering
            ' backwards puts the cursor in the last visible column of the last row. Tab or Return
            ' put it in the first cell.
            If Me.LastKeyData = (Keys.LButton Or Keys.Back Or Keys.Shift) Then

                '前セル
                Dim maxCellIndex As Integer = shtKisoKojo.MaxColumns - 1
                ' Hidden columns are skipped from the right until a visible one is found.
                While shtKisoKojo.Columns(maxCellIndex).Hidden
                    maxCellIndex -= 1
                End While

                shtKisoKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position( _
                                  maxCellIndex, shtKisoKojo.MaxRows - 1)
            ElseIf Me.LastKeyData = Keys.Tab OrElse Me.LastKeyData = Keys.Return Then
                shtKisoKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If

            ' The stored key is cleared so that a later Enter on the sheet by another means does
            ' not reuse it.
            Me.ClearLastKey()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' セル離脱時にFunctionKeyを設定する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKisoKojo_LeaveCell(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                Handles shtKisoKojo.LeaveCell
        Try
            ' Leaving a cell recounts filled rows, so F8 follows edits to column 0 while the sheet
            ' has focus.
            Call SetFunctionKey(True)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "入力チェック"
    ''' <summary>
    ''' 交通費制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKotsuKikanUryoDoro_PreviewKeyDown(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) _
                                      Handles txtKotsuKikanUryoDoro.PreviewKeyDown

        Try
            ' Tab or Return sets shtKotsu's cursor to column 1 of row 0 before focus arrives
            ' there, the same cell InitData selects.
            If e.KeyData = Keys.Tab OrElse e.KeyData = Keys.Return Then
                shtKotsu.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, 0)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 交通費制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtTsukinTeate_PreviewKeyDown(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) _
                                      Handles txtTsukinTeate.PreviewKeyDown

        Try
            ' The first value is Shift+Tab; the second adds MButton (4), giving 13, which is
            ' Return, so it is Shift+Return. Either one sets shtKotsu's cursor to column 2,
            ' HikazeiChushaAri, of the last row before focus moves back into that sheet.
            If e.KeyData = (Keys.LButton Or Keys.Back Or Keys.Shift) OrElse _
               e.KeyData = (Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Shift) Then
                shtKotsu.ActivePosition = New GrapeCity.Win.ElTabelle.Position(2, shtKotsu.MaxRows - 1)

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
