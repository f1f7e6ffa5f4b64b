Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Report.Engine

''' <summary>
''' クラス（給与情報_支給）
''' </summary>
''' <remarks>
''' Page 支給項目情報 of 給与項目情報登録・訂正 (frmNkyKyuyoInfoEntry). It edits the pay items (KOUMOKUKBN
''' '3') of the parent's entry data: the reserved items (with an attribute code, in code order)
''' fill the first sheet rows, the user items (in display order) follow them. Columns: 0 name,
''' 1 加減, 2 課税, 3 固定・変動, 4 賃金集計, 5 報酬集計, 6 残業・不就労, 7 残業単価, 8 欠勤・不就労単価,
''' 9 端数, 10 項目名タイトル印字, 11 インプットシート出力, 12 順序. F6 opens the formulas
''' (frmNkyKyuyoShikyuKeisan), F7 the calculation table of the current item
''' (frmNkyKyuyoShikyuKeisanhyo), Shift+F6 deletes the item's formula, F9 previews the settings.
''' </remarks>
<Framework.Library.Attribute.ClassVersion("11.3.0")> _
Public Class frmNkyKyuyoShikyuInfo

#Region "プロパティ"

    ''' <summary>
    ''' 勤怠支給控除計算用結果情報データ
    ''' </summary>
    Private kintaiShikyuKojoKeisanOutputResultData As NkyKintaiShikyuKojoKeisanOutputResultData

    ''' <summary>
    ''' 共通選択パネルカスタム情報データ
    ''' </summary>
    Private commonSelectCustomInfo As New NkyCommonSelectCustomInfo

    ''' <summary>
    ''' 給与支給情報データクラス
    ''' </summary>
    Private nkyKyuyoShikyuData As NkyKyuyoShikyuData

    ''' <summary>
    ''' 給与計算式情報データクラス
    ''' </summary>
    Private nkyKyuyoKeisanShikiData As NkyKyuyoKeisanShikiData

    ''' <summary>
    ''' 給与レイアウトデータクラス
    ''' </summary>
    Private nkyKyuyoLayoutData As NkyKyuyoLayoutData

    ''' <summary>
    ''' 給与項目属性データクラス
    ''' </summary>
    Private nkyKyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData

    ''' <summary>
    ''' 給与項目ID (set before the properties that filter on it are read)
    ''' </summary>
    Private koumokuId As Integer

    ''' <summary>
    ''' 給与項目属性コード
    ''' </summary>
    Private koumokuZokuseiCode As String

    ''' <summary>
    ''' 給与項目ID(計算式が存在するかチェック用)
    ''' </summary>
    Private parameterKoumokuId As Integer

    ''' <summary>
    ''' Cell that the last failed check marked; LeaveCell keeps the cursor on it.
    ''' </summary>
    Private row As Integer
    ''' <summary>
    ''' Together with row, this is read by PageCheck to clear the error mark of the last failed
    ''' check and by LeaveCell to send the cursor back. Both start at zero, so the first clear
    ''' targets cell (0, 0).
    ''' </summary>
    Private col As Integer

    ''' <summary>
    ''' 既存の「支給」項目IDs (user items that had a name when the sheet was filled)
    ''' </summary>
    Private OldKoumokuIDs As New ArrayList

    ''' <summary>
    ''' 新しく追加した「支給」項目IDs (handed to the entry data as NewKoumokuIDsArray)
    ''' </summary>
    Private NewKoumokuIDs As New ArrayList

#End Region

#Region " 初期化処理 "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' 他のタブからこのページを選択する直前の処理
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' Focus moves off the sheet before the check, as in each function-key handler. The
        ' function returns True only when the check fails; otherwise it ends with the default
        ' False after saving.
        Try
            '次のページに移動する前にチェックを行う
            btnAffirmation.Focus()

            ' PageCheck returns True when a check failed and the cell was put back. Returning here
            ' skips PageSave, so the refused value is not written to the entry data.
            If (PageCheck()) Then
                Return True
            End If

            'ページ固有の要素を保存
            PageSave()

            ' When the page is switched rather than closed, the F6, F7, F9 and Shift+F6 keys are
            ' blanked and disabled on the parent, so the next page does not inherit this page's
            ' keys.
            If (Not Me.isPageClose) Then
                SetFunctionKey(False)
            End If

        Catch ex As Exception
            ' After an exception the function returns its default False.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' 他のタブからこのページを選択した直後の処理
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()

        ' The sheet is rebuilt from the parent's entry data on every selection, so changes made on
        ' other pages or in the formula dialogs show here. Only after that are the cursor placed
        ' and the keys enabled.
        Try
            InitData()
            Me.SetFocus()
            SetFunctionKey(True)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    Private Sub frmNkyKyuyoShikyuInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The sheet is initialised once before its Tab settings are applied.
            Me.shtShikyu.Controller.InitSheet()
            Me.shtShikyu.Controller.IsCellMoveOnTab = True    'セルフォーカス事前移動
            Me.shtShikyu.Controller.IsMoveOnTab = True        'Tabキー利用時に移動許可
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#Region "ファンクションキー"

    ''' <summary>
    ''' F6キー処理(計算式)
    ''' </summary>
    Private Sub frmNkyKyuyoShikyuInfo_F6KeyDown() Handles Me.F6KeyDown

        ' Same order as the other keys: leave the sheet, check the active cell, save the sheet
        ' into the data, then open the dialog.
        Try
            btnAffirmation.Focus()

            ' A failed check leaves the formula screen closed.
            If (PageCheck()) Then
                Exit Sub
            End If

            ' Saving first lets the formula screen see names and settings typed into the sheet but
            ' not yet written back.
            PageSave()

            ' The formula screen reads and writes the parent's entry data (its owner).
            FormController.Instance.ShowDialog(New frmNkyKyuyoShikyuKeisan, Me.ParentForm, Nothing)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F7キー処理(計算表)
    ''' </summary>
    Private Sub frmNkyKyuyoShikyuInfo_F7KeyDown() Handles Me.F7KeyDown

        ' The check and save run before the item is looked up, so a name typed just now counts as
        ' a name.
        Try
            btnAffirmation.Focus()

            If (PageCheck()) Then
                Exit Sub
            End If

            ' Without this save, a name typed but not yet written back would still be blank in the
            ' data and F7 would open nothing.
            PageSave()

            ' The table belongs to the item of the active row; a row without an item or without
            ' a name opens nothing.
            If Not SetNowData(shtShikyu.ActivePosition.Row) OrElse 0 = NkyKyuyoShikyuThreeInfo.Length OrElse _
               String.Empty.Equals(NStr(NkyKyuyoShikyuThreeInfo(0).NKoumokuName).TrimEnd) Then
                Exit Sub
            End If

            ' The table screen gets the item class "3" and the ID that SetNowData just stored in
            ' koumokuId.
            Dim keisanhyoForm As New frmNkyKyuyoShikyuKeisanhyo
            keisanhyoForm.pKoumokuKbn = "3"
            keisanhyoForm.pKoumokuID = Me.koumokuId
            FormController.Instance.ShowDialog(keisanhyoForm, Me.ParentForm, Nothing)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shift+F6キー処理(式削除)
    ''' </summary>
    Private Sub frmNkyKyuyoShikyuInfo_SF6KeyDown() Handles Me.SF6KeyDown

        ' The parent is cast to frmNkyKyuyoInfoEntry only for its UserContext, which the
        ' confirmation message needs.
        Try
            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            ' Any answer other than Yes leaves the formulas untouched.
            If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Con_KyuyoShikyuShikiDelete", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            ' A sheet row past the last item does nothing. Otherwise koumokuId now names the item,
            ' and both loops below filter on it.
            If Not SetNowData(shtShikyu.ActivePosition.Row) Then
                Exit Sub
            End If

            ' Every formula row of the item goes back to its empty state.
            For Each keisanShiki As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow In NkyKyuyoKeisanShikiInfo
                ' The formula rows stay in the data and only their parameters are reset, so the
                ' formula screen still finds them for the item.
                With keisanShiki
                    If 1 = NInt(.NKeisanShikiID) Then       'SUM型
                        .NParameterEnzanshiKbn = Nothing
                    Else                                    '残りの式
                        .NParameterEnzanshiKbn = "1"       '「合計」
                    End If
                    .NParameterKbn = "0"                 '「無し」
                    .NParameterKoteichi = DBNull.Value
                    .NParameterKoumokuKbn = Nothing
                    .NParameterKoumokuID = DBNull.Value
                End With
            Next

            ' The item no longer uses a formula; 4 is the level of a pay item without one.
            For Each shikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow In NkyKyuyoShikyuThreeInfo
                ' Each row with this item's ID is changed; the sheet shows neither field, so it is
                ' not reloaded.
                shikyu.NKeisanShikiUseFlg = False
                shikyu.NKeisanLevel = 4
            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F9キー処理(プレビュー)
    ''' </summary>
    Private Sub frmNkyKyuyoShikyuInfo_F9KeyDown() Handles Me.F9KeyDown

        ' The wait dialog is shown first, because storing the data and building the report data
        ' can take a while.
        Try
            Dim tmpProgress As New JalnorexProgressDialog
            tmpProgress.UseWaitMessage = True
            tmpProgress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            tmpProgress.Show()

            ' The parent's entry data is the source for both the store and the preview.
            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            ' As with F6 and F7, a failed check or a failed save stops the preview before anything
            ' is stored.
            btnAffirmation.Focus()

            If (PageCheck()) Then
                ' On this early exit the dialog is closed and disposed here, because the normal
                ' close further down is never reached.
                tmpProgress.Close()
                tmpProgress.Dispose()
                Exit Sub
            End If

            PageSave()

            ' The entry data with this page's edits is stored before the report reads it.
            Dim nkyKyuyoInfoService As New NkyKyuyoInfoEntryBussinessLogicGW
            ' SetData gets the whole entry data, so edits from every page are stored, not only
            ' those on this page.
            nkyKyuyoInfoService.SetData(UserContext, tmpParentForm.NkyKyuyoInfoEntryData)

            ' The string holds year, month and day as eight digits and is passed to GetData as its
            ' target.
            Dim applyDate As DateTime = NkyCommon.GetApplyDate(DBNull.Value)
            Dim targetYearMonth As String = applyDate.ToString("yyyyMMdd")

            ' Keys "1" to "9" name the nine result tables in the same order as they are added to
            ' ds below.
            Dim hTableList As New Hashtable
            hTableList.Add("1", "KintaiInfoTbl")
            hTableList.Add("2", "KintaiKeisanTbl")
            hTableList.Add("3", "ShikyuInfoTbl")
            hTableList.Add("4", "ShikyuKeisanTbl")
            hTableList.Add("5", "ShikyuKeisanHyoTbl")
            hTableList.Add("6", "ShikyuKeisanUchiwakeTbl")
            hTableList.Add("7", "KojoInfoTbl")
            hTableList.Add("8", "KojoKeisanTbl")
            hTableList.Add("9", "KojoKeisanUchiwakeTbl")

            Dim tmpClass As New NkyKintaiShikyuKojoKeisanOutputBusinessLogicGW
            ' The result is kept in the field, and only its first table of each part is used
            ' below.
            kintaiShikyuKojoKeisanOutputResultData = tmpClass.GetData(UserContext, targetYearMonth, commonSelectCustomInfo, hTableList)

            ' Each table is copied because a DataTable can belong to only one DataSet at a time.
            ' Adding an original that already belongs to the result's own DataSet would throw.
            Dim ds As New DataSet
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.KintaiInfoData.Tables(0).Copy)
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.KintaiKeisanData.Tables(0).Copy)
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.ShikyuInfoData.Tables(0).Copy)
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.ShikyuKeisanData.Tables(0).Copy)
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.ShikyuKeisanHyoData.Tables(0).Copy)
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.ShikyuKeisanUchiwakeData.Tables(0).Copy)
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.KojoInfoData.Tables(0).Copy)
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.KojoKeisanData.Tables(0).Copy)
            ds.Tables.Add(kintaiShikyuKojoKeisanOutputResultData.KojoKeisanUchiwakeData.Tables(0).Copy)

            ' The report receives the apply date and the user context alongside the DataSet.
            Dim nkyKeisanTempInfo As New NkyKintaiShikyuKojoKeisanOutputTempData
            nkyKeisanTempInfo.TekiyoYYYYMMDD = applyDate
            nkyKeisanTempInfo.UserContextTemp = Me.UserContext

            ' The report controller is owned by the parent form, not by this page.
            Dim reportController As New ReportController(Me.ParentForm)
            Dim outputColllection As New OutputInfoCollection
            '出力される帳票（計算エディト印刷）
            outputColllection.Add(Me.UserContext, "NkyKeisanEdit", 1, ReportSyurui.MultiReport, ds, nkyKeisanTempInfo)

            ' The wait dialog goes away before the preview opens.
            tmpProgress.Close()
            tmpProgress.Dispose()

            ' The DataSet is disposed only after ReportStart returns.
            reportController.ReportStart(UserContext, OutputSyurui.Preview, PrintSyurui.PrevDisp, False, outputColllection, False, False)

            ds.Dispose()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F6(計算式)、F7(計算表)、SF6(式削除)、F9(プレビュー)を設定する
    ''' </summary>
    Private Sub SetFunctionKey(ByVal flg As Boolean)

        ' F6, F7 and F9 are switched together. Shift+F6 has its own method because EnteringCell
        ' and PageCheck also switch it alone, depending on column 3 of the row.
        Try
            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            If flg = True Then
                tmpParentForm.UclBaseFunctionControl.F6KeyText = "計算式"
                tmpParentForm.UclBaseFunctionControl.F6Enabled = True
                tmpParentForm.UclBaseFunctionControl.F7KeyText = "計算表"
                tmpParentForm.UclBaseFunctionControl.F7Enabled = True
                tmpParentForm.UclBaseFunctionControl.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
                tmpParentForm.UclBaseFunctionControl.F9Enabled = True
            Else
                tmpParentForm.UclBaseFunctionControl.F6KeyText = String.Empty
                tmpParentForm.UclBaseFunctionControl.F6Enabled = False
                tmpParentForm.UclBaseFunctionControl.F7KeyText = String.Empty
                tmpParentForm.UclBaseFunctionControl.F7Enabled = False
                tmpParentForm.UclBaseFunctionControl.F9KeyText = String.Empty
                tmpParentForm.UclBaseFunctionControl.F9Enabled = False
            End If
            SetSF6Key(flg)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' SF6(式削除)を設定する
    ''' </summary>
    Private Sub SetSF6Key(ByVal flg As Boolean)

        ' flg False also clears the key text, not only the enabled state.
        Try
            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)
            If flg = True Then
                tmpParentForm.UclBaseFunctionControl.SF6KeyText = "式削除"
                tmpParentForm.UclBaseFunctionControl.SF6Enabled = True
            Else
                tmpParentForm.UclBaseFunctionControl.SF6KeyText = String.Empty
                tmpParentForm.UclBaseFunctionControl.SF6Enabled = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "シートイベント"

    ''' <summary>
    ''' セルに入る時、「式削除」は固定・変動が「変動」の項目だけ有効
    ''' </summary>
    Private Sub shtShikyu_EnteringCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.EnteringCellEventArgs) Handles shtShikyu.EnteringCell

        ' Column 3 of the row being entered decides: "0" (固定) disables Shift+F6. "1" (変動), or an
        ' empty cell below the items, enables it.
        SetSF6Key(Not "0".Equals(NStr(shtShikyu(3, e.NewPosition.Row).Value)))

    End Sub

    ''' <summary>
    ''' 移動元セルのチェック。エラーの場合はそのセルに戻す
    ''' </summary>
    Private Sub shtShikyu_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtShikyu.LeaveCell

        ' PageCheck False lets the cursor move normally. True means RestoreCell marked a cell, and
        ' the move is redirected to that cell.
        Try
            If Not Me.PageCheck() Then Exit Sub
            ' Position takes the column first, then the row.
            e.NewPosition = New GrapeCity.Win.ElTabelle.Position(Me.col, Me.row)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Edit mode ends whether or not the check failed or threw.
            NkyCommon.SheetEditEnd(shtShikyu, False)
        End Try

    End Sub

    ''' <summary>
    ''' Tab移動で入った時は先頭セル、Shift+Tabの時は最終行の最後の表示列
    ''' </summary>
    Private Sub shtShikyu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShikyu.Enter

        ' Shift+Tab enters at the last row in the right-most column that is not hidden; the loop
        ' steps left past hidden columns.
        If LastKeyData = (Keys.Shift Or Keys.Tab) Then
            Dim maxCol As Integer = Me.shtShikyu.MaxColumns - 1
            While Me.shtShikyu.Columns(maxCol).Hidden
                maxCol = maxCol - 1
            End While
            Me.shtShikyu.ActivePosition = New GrapeCity.Win.ElTabelle.Position(maxCol, Me.shtShikyu.MaxRows - 1)
        ElseIf LastKeyData = Keys.Tab Then
            ' Plain Tab enters at the first cell. Any other way in, such as a mouse click, keeps
            ' the current position.
            Me.shtShikyu.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
        End If
        ' The key is cleared so a later Enter not caused by Tab does not reuse it.
        ClearLastKey()

    End Sub

#End Region

#Region "データ"

    ''' <summary>
    ''' 給与支給情報データ(予約項目、項目属性コード順)
    ''' </summary>
    Private ReadOnly Property NkyKyuyoShikyuInfo() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            ' Sheet row n for n below this array's length is element n. GetShikyuRow, PageCheck
            ' and the fill and save loops all rely on that same index.
            Dim filter As String = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            Return DirectCast(Me.nkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(filter, "KOUMOKUZOKUSEICODE"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与支給情報データ(ユーザ項目、表示順序順)
    ''' </summary>
    Private ReadOnly Property NkyKyuyoShikyuUserInfo() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            ' Sorted by display order, so after OrderChangeData renumbers HyojiJunjo, the next
            ' fill shows the rows in the new order.
            Dim filter As String = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NULL"
            Return DirectCast(Me.nkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(filter, "HYOJIJUNJO"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与支給情報データ(Me.koumokuId の項目)
    ''' </summary>
    Private ReadOnly Property NkyKyuyoShikyuThreeInfo() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            ' The filter is built from koumokuId each time the property is read, so the field must
            ' be set first. Each read runs a new Select.
            Dim filter As String = "KOUMOKUKBN = '3' AND KOUMOKUID = '" & Me.koumokuId & "'"
            Return DirectCast(Me.nkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(filter), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与項目属性データ(Me.koumokuZokuseiCode の属性)
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKoumokuZokuseiInfo() As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow()
        Get
            ' The code is trimmed by InitKyuyoShikyuData before this is read, so trailing blanks
            ' do not break the match.
            Dim filter As String = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE = '" & Me.koumokuZokuseiCode & "'"
            Return DirectCast(Me.nkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokusei.Select(filter), NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与計算式情報データ(Me.koumokuId の項目の式)
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKeisanShikiInfo() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            Dim filter As String = "KOUMOKUKBN = '3' AND KOUMOKUID = '" & Me.koumokuId & "'"
            ' Same item filter as NkyKyuyoShikyuThreeInfo, applied to the formula table; Shift+F6
            ' resets these rows.
            Return DirectCast(Me.nkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(filter), NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与計算式情報データ(Me.parameterKoumokuId の支給項目を使う式)
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKeisanShikiCheckInfo() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' These are formulas that take the pay item as a parameter, which is the opposite of
            ' the formulas owned by the item.
            Dim filter As String = "PARAMETERKOUMOKUKBN = '3' AND PARAMETERKOUMOKUID = '" & Me.parameterKoumokuId & "'"
            Return DirectCast(Me.nkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(filter), NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与レイアウトデータ(Me.koumokuId の項目)
    ''' </summary>
    Private ReadOnly Property NkyKyuyoLayoutInfo() As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow()
        Get
            Dim filter As String = "KOUMOKUKBN = '3' AND KOUMOKUID = '" & Me.koumokuId & "'"
            ' The layout slots holding the item; SetKyuyoLayoutData empties them.
            Return DirectCast(Me.nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(filter), NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())
        End Get
    End Property

    ''' <summary>
    ''' シート行の支給項目 (Nothing for a row past the items)
    ''' </summary>
    Private Function GetShikyuRow(ByVal sheetRow As Integer) As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        ' Reserved items come first, user items after them. Example: with 5 reserved and 10 user
        ' items, row 3 gives reserved[3], row 7 gives user[2], and row 15 gives Nothing.
        Dim fixedRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = NkyKyuyoShikyuInfo
        If sheetRow < fixedRows.Length Then
            Return fixedRows(sheetRow)
        End If
        Dim userRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = NkyKyuyoShikyuUserInfo
        If sheetRow - fixedRows.Length < userRows.Length Then
            Return userRows(sheetRow - fixedRows.Length)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' シート行の項目IDを Me.koumokuId に設定する。項目の無い行は False
    ''' </summary>
    Private Function SetNowData(ByVal nowRow As Integer) As Boolean
        ' On success koumokuId changes as a side effect, and ThreeInfo, KeisanShikiInfo and
        ' LayoutInfo then filter on the new ID.
        Dim shikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = GetShikyuRow(nowRow)
        If shikyu Is Nothing Then
            Return False
        End If
        Me.koumokuId = shikyu.KoumokuID
        Return True
    End Function

#End Region

#Region "表示"

    ''' <summary>
    ''' データ設定処理
    ''' </summary>
    Private Sub InitData()

        Try
            ' SheetEditStrat wraps the whole fill, and the Finally always calls the matching
            ' SheetEditEnd, even if the fill throws.
            Call NkyCommon.SheetEditStrat(Nothing, shtShikyu)

            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            ' The page reads and writes the parent form's entry data.
            Me.nkyKyuyoShikyuData = tmpParentForm.NkyKyuyoInfoEntryData.NkyKyuyoShikyuData
            Me.nkyKyuyoKoumokuZokuseiData = tmpParentForm.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
            Me.nkyKyuyoKeisanShikiData = tmpParentForm.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData
            Me.nkyKyuyoLayoutData = tmpParentForm.NkyKyuyoInfoEntryData.NkyKyuyoLayoutData

            ' The fields above must be set first, because every data property reads them.
            InitKyuyoShikyuData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            Call NkyCommon.SheetEditEnd(shtShikyu, False)
        End Try

    End Sub

    ''' <summary>
    ''' 給与支給情報のシート設定処理
    ''' </summary>
    Private Sub InitKyuyoShikyuData()

        ' Both arrays are taken once, so each row index stays stable during the fill.
        Dim fixedRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = NkyKyuyoShikyuInfo
        Dim userRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = NkyKyuyoShikyuUserInfo

        For idx As Integer = 0 To fixedRows.Length - 1
            ' The row header is the name of the item's attribute.
            Me.koumokuZokuseiCode = NStr(fixedRows(idx).NKoumokuZokuseiCode).TrimEnd()
            ' The property is filtered on the code set above. Without a matching attribute row,
            ' the row header keeps its previous caption.
            If 0 <> NkyKyuyoKoumokuZokuseiInfo.Length Then
                shtShikyu.RowHeaders(idx).Caption = NStr(NkyKyuyoKoumokuZokuseiInfo(0).NKoumokuZokuseiName)
            End If
            SetSheetRow(idx, fixedRows(idx))
            ' The order of a reserved item cannot be changed.
            shtShikyu(12, idx).Enabled = False
        Next

        ' User rows start right below the last reserved row.
        Dim cnt As Integer = fixedRows.Length
        For idx As Integer = 0 To userRows.Length - 1
            With userRows(idx)
                ' Names are recorded as strings and only once, because InitData runs on every page
                ' selection. An item named at any fill stays "old" even if its name is later
                ' cleared.
                If Not String.Empty.Equals(NStr(.NKoumokuName)) AndAlso Not OldKoumokuIDs.Contains(.KoumokuID.ToString) Then
                    Me.OldKoumokuIDs.Add(.KoumokuID.ToString)
                End If
                ' For example order 3 gives "支給03".
                shtShikyu.RowHeaders(cnt + idx).Caption = "支給" & .HyojiJunjo.ToString.PadLeft(2, "0"c)
            End With
            SetSheetRow(cnt + idx, userRows(idx))
        Next

    End Sub

    ''' <summary>
    ''' 支給項目1件をシートの1行に設定する (SetDataRow is the inverse)
    ''' </summary>
    Private Sub SetSheetRow(ByVal r As Integer, ByVal shikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow)

        ' Sheet values often differ from stored codes. For 加減, stored "1" shows as 0 (加算) and "0"
        ' shows as 1. A stored code outside the listed ones leaves the cell as it was.
        With shikyu
            '項目名
            SetCell(0, r, NStr(.NKoumokuName))
            '加減 0 = 加算(＋)、1 = 減算(－)
            If "1".Equals(NStr(.NKagenKbn)) Then
                SetCell(1, r, 0)
            ElseIf "0".Equals(NStr(.NKagenKbn)) Then
                SetCell(1, r, 1)
            End If
            '課税 0 = 課税、1 = 非課税
            SetCell(2, r, If(NBool(.NKazeiKbn), 0, 1))
            '固定・変動 0 = 固定、1 = 変動
            SetCell(3, r, NStr(.NKoteiHendouKbn))
            '賃金集計 0 = する、1 = しない
            If "1".Equals(NStr(.NChinginShukeiKbn)) Then
                SetCell(4, r, 0)
            ElseIf "0".Equals(NStr(.NChinginShukeiKbn)) Then
                SetCell(4, r, 1)
            End If
            '報酬集計 0 = 報酬、1 = 現物、2 = 含めない
            If "1".Equals(NStr(.NHoushuShukeiKbn)) Then
                SetCell(5, r, 0)
            ElseIf "2".Equals(NStr(.NHoushuShukeiKbn)) Then
                SetCell(5, r, 1)
            ElseIf "0".Equals(NStr(.NHoushuShukeiKbn)) Then
                SetCell(5, r, 2)
            End If
            '残業・不就労 0 = なし、1 = 残業項目、2 = 欠勤・不就労項目
            SetCell(6, r, NInt(.NZangyouFushurouKbn))
            '残業単価、欠勤・不就労単価 1 = 含める
            SetCell(7, r, If(NBool(.NZangyouTankaKbn), 1, 0))
            SetCell(8, r, If(NBool(.NFushurouTankaKbn), 1, 0))
            '端数 0 = 規定、1 = 切り捨て、2 = 切り上げ、3 = 四捨五入
            If "1".Equals(NStr(.NShikyuHasuShori)) Then
                SetCell(9, r, 1)
            ElseIf "0".Equals(NStr(.NShikyuHasuShori)) Then
                SetCell(9, r, 3)
            ElseIf "2".Equals(NStr(.NShikyuHasuShori)) Then
                SetCell(9, r, 2)
            ElseIf "3".Equals(NStr(.NShikyuHasuShori)) Then
                SetCell(9, r, 0)
            End If
            '項目名タイトル印字 0 = 印字する、1 = 金額があれば印字する
            If "1".Equals(NStr(.NTitlePrintKbn)) Then
                SetCell(10, r, 0)
            ElseIf "2".Equals(NStr(.NTitlePrintKbn)) Then
                SetCell(10, r, 1)
            End If
            'インプットシート出力(定額自動変動区分) 0 = する、1 = しない
            SetCell(11, r, If("1".Equals(NStr(.NKoteigakuHendouKbn)), 0, 1))
            '順序
            SetCell(12, r, NInt(.NHyojiJunjo))
        End With

    End Sub

    ''' <summary>
    ''' Column comes first, then row. The value goes in through the controller's DB value, so it
    ''' holds the code rather than display text.
    ''' </summary>
    Private Sub SetCell(ByVal c As Integer, ByVal r As Integer, ByVal value As Object)
        Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(c, r), value)
    End Sub

    ''' <summary>
    ''' A null cell gives an empty string, and trailing blanks are trimmed, so blank and
    ''' whitespace-only names compare equal to String.Empty.
    ''' </summary>
    Private Function GetCell(ByVal c As Integer, ByVal r As Integer) As String
        Return NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(c, r))).TrimEnd()
    End Function

    ''' <summary>
    ''' フォーカスを設定する処理
    ''' </summary>
    Private Function SetFocus() As Boolean

        ' The return value is never set, so callers get False.
        Try
            shtShikyu.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            shtShikyu.Focus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

#End Region

#Region "保存処理"

    ''' <summary>
    ''' 要素保存処理(ページ専用)
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean

        ' Both the user rows and the reserved count are read before SetNkyKyuyoShikyuData writes
        ' the sheet back, so the row offsets below match those used by the fill.
        Try
            Dim userRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = NkyKyuyoShikyuUserInfo
            Dim cnt As Integer = NkyKyuyoShikyuInfo.Length

            SetNkyKyuyoShikyuData()

            ' A user item whose name was cleared is taken out of the payslip layout.
            For i As Integer = 0 To userRows.Length - 1
                ' The name is read from the sheet, not from the data, so a name cleared in this
                ' session is caught here.
                If String.Empty.Equals(GetCell(0, cnt + i)) Then
                    SetKyuyoLayoutData(userRows(i).KoumokuID)
                End If
            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' 内部データ保存 (every sheet row back into its pay item)
    ''' </summary>
    Private Sub SetNkyKyuyoShikyuData()

        ' The parent is needed only to hand over the list of new item IDs.
        Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)
        ' Both lists are taken before any row changes, so a cleared attribute code does not move
        ' rows between them while they are written.
        Dim fixedRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = NkyKyuyoShikyuInfo
        Dim userRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = NkyKyuyoShikyuUserInfo

        ' Reserved rows use sheet rows 0 up to their count minus one.
        For r As Integer = 0 To fixedRows.Length - 1
            SetDataRow(r, fixedRows(r))
        Next

        Dim cnt As Integer = fixedRows.Length
        For r As Integer = 0 To userRows.Length - 1
            With userRows(r)
                SetDataRow(cnt + r, userRows(r))
                ' A named user item that is 変動 and had no name at load is new: the employees'
                ' amounts of it are marked to be calculated when the screen saves.
                If Not String.Empty.Equals(NStr(.NKoumokuName)) AndAlso "1".Equals(NStr(.NKoteiHendouKbn)) AndAlso _
                   Not OldKoumokuIDs.Contains(.KoumokuID.ToString) AndAlso Not NewKoumokuIDs.Contains(.KoumokuID.ToString) Then
                    Me.NewKoumokuIDs.Add(.KoumokuID.ToString)
                End If
            End With
        Next

        ' The parent's entry data is given the list on every save, so it always sees the current
        ' set.
        tmpParentForm.NkyKyuyoInfoEntryData.NewKoumokuIDsArray = Me.NewKoumokuIDs

    End Sub

    ''' <summary>
    ''' シートの1行を支給項目1件に戻す (SetSheetRow is the inverse)
    ''' </summary>
    Private Sub SetDataRow(ByVal r As Integer, ByVal shikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow)

        With shikyu
            ' Column 0 decides which branch runs; column 10 is written after the If, on both
            ' paths.
            If String.Empty.Equals(GetCell(0, r)) Then
                ' A blank name leaves the item unused with default settings; only the title
                ' print choice is taken from the sheet.
                .NKoumokuName = Nothing
                .NKoumokuUseFlg = False
                .NKoumokuZokuseiCode = Nothing
                .NKagenKbn = "1"
                .NKazeiKbn = True
                .NKoteiHendouKbn = "0"
                .NKoteigakuHendouKbn = "0"
                .NChinginShukeiKbn = "1"
                .NHoushuShukeiKbn = "1"
                .NZangyouFushurouKbn = "0"
                .NZangyouTankaKbn = True
                .NFushurouTankaKbn = True
                .NKeisanShikiUseFlg = False
                .NKeisanTableUseFlg = False
                .NKeisanLevel = 0
                .NShikyuHasuShori = "3"
            Else
                ' The rest of the sheet row is written only for a named item.
                .NKoumokuName = GetCell(0, r)
                .NKoumokuUseFlg = True
                '加減
                If "0".Equals(GetCell(1, r)) Then
                    .NKagenKbn = "1"
                ElseIf "1".Equals(GetCell(1, r)) Then
                    .NKagenKbn = "0"
                End If
                '課税
                If "0".Equals(GetCell(2, r)) Then
                    .NKazeiKbn = True
                ElseIf "1".Equals(GetCell(2, r)) Then
                    .NKazeiKbn = False
                End If
                '固定・変動
                If "0".Equals(GetCell(3, r)) OrElse "1".Equals(GetCell(3, r)) Then
                    .NKoteiHendouKbn = GetCell(3, r)
                End If
                '賃金集計
                If "0".Equals(GetCell(4, r)) Then
                    .NChinginShukeiKbn = "1"
                ElseIf "1".Equals(GetCell(4, r)) Then
                    .NChinginShukeiKbn = "0"
                End If
                '報酬集計
                If "0".Equals(GetCell(5, r)) Then
                    .NHoushuShukeiKbn = "1"
                ElseIf "1".Equals(GetCell(5, r)) Then
                    .NHoushuShukeiKbn = "2"
                ElseIf "2".Equals(GetCell(5, r)) Then
                    .NHoushuShukeiKbn = "0"
                End If
                '残業・不就労
                If "0".Equals(GetCell(6, r)) OrElse "1".Equals(GetCell(6, r)) OrElse "2".Equals(GetCell(6, r)) Then
                    .NZangyouFushurouKbn = GetCell(6, r)
                End If
                '残業単価、欠勤・不就労単価
                .NZangyouTankaKbn = "1".Equals(GetCell(7, r))
                .NFushurouTankaKbn = "1".Equals(GetCell(8, r))
                '端数
                If "0".Equals(GetCell(9, r)) Then
                    .NShikyuHasuShori = "3"
                ElseIf "1".Equals(GetCell(9, r)) Then
                    .NShikyuHasuShori = "1"
                ElseIf "2".Equals(GetCell(9, r)) Then
                    .NShikyuHasuShori = "2"
                ElseIf "3".Equals(GetCell(9, r)) Then
                    .NShikyuHasuShori = "0"
                End If
                'インプットシート出力
                If "0".Equals(GetCell(11, r)) Then
                    .NKoteigakuHendouKbn = "1"
                ElseIf "1".Equals(GetCell(11, r)) Then
                    .NKoteigakuHendouKbn = "0"
                End If
                ' An item taken into use gets the level of a pay item without a formula; a level
                ' set by the formula screens stays.
                If 0 = NInt(.NKeisanLevel) Then
                    .NKeisanLevel = 4
                End If

                ' Layout slots that show the item take the new name unless their display name
                ' was set by hand.
                Dim strFilter As String = String.Format("KoumokuKbn = '{0}' AND KoumokuID = {1}", .KoumokuKbn, .KoumokuID)
                For Each layoutRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow In Me.nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(strFilter)
                    ' KoumokuHyojiNameKbn True marks a display name entered by hand; such a slot
                    ' keeps its name.
                    If Not layoutRow.KoumokuHyojiNameKbn Then
                        layoutRow.NKoumokuDisplayName = .NKoumokuName
                    End If
                Next
            End If
            '項目名タイトル印字
            If "0".Equals(GetCell(10, r)) Then
                .NTitlePrintKbn = "1"
            ElseIf "1".Equals(GetCell(10, r)) Then
                .NTitlePrintKbn = "2"
            End If
        End With

    End Sub

    ''' <summary>
    ''' 給与レイアウト情報初期化処理 (the layout slots of the item lose it)
    ''' </summary>
    Private Sub SetKyuyoLayoutData(ByVal delKoumokuId As Integer)

        ' koumokuId changes here as a side effect, because NkyKyuyoLayoutInfo filters on it. Later
        ' readers see the removed item's ID.
        Me.koumokuId = delKoumokuId
        For Each layoutRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow In NkyKyuyoLayoutInfo
            ' BeginEdit and EndEdit make the four changes one edit of the DataRow.
            layoutRow.BeginEdit()
            layoutRow.NKoumokuKbn = Nothing
            layoutRow.NKoumokuID = DBNull.Value
            layoutRow.NKoumokuDisplayName = Nothing
            layoutRow.NKoumokuHyojiNameKbn = False
            layoutRow.EndEdit()
        Next

    End Sub

#End Region

#Region "チェック"

    ''' <summary>
    ''' チェック処理 (the active cell). True when a check failed: the cell is put back and marked.
    ''' </summary>
    Protected Overrides Function PageCheck() As Boolean

        ' The mark left by the previous failed check is removed first, so only a new failure is
        ' shown.
        shtShikyu.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(col, row))

        Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)
        ' Only the active cell is checked, and its column picks which rule applies.
        Dim i As Integer = shtShikyu.ActivePosition.Row
        Dim c As Integer = shtShikyu.ActivePosition.Column
        ' Reserved rows are the first rows of the sheet, so a row index below their count means a
        ' reserved item.
        Dim isYoyaku As Boolean = i < NkyKyuyoShikyuInfo.Length
        Dim shikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = GetShikyuRow(i)

        ' A row past the items has nothing to check.
        If shikyu Is Nothing Then
            Return False
        End If

        '項目名の削除
        If 0 = c AndAlso Not String.Empty.Equals(NStr(shikyu.NKoumokuName).TrimEnd) AndAlso String.Empty.Equals(GetCell(0, i)) Then
            Dim msgId As String = String.Empty
            If isYoyaku Then
                '予約された項目
                msgId = "Nky_Err_YoyakuKoumokuDelete"
            ElseIf NBool(shikyu.NKeisanShikiUseFlg) Then
                '計算式使用の項目
                msgId = "Nky_Err_KyuyoShikyuShikiDelete"
            ElseIf HasSelectCheckErr(shikyu.KoumokuID) Then
                '他の計算式で使用中の項目
                msgId = "Nky_Err_KyuyoShikyuDelete"
            End If
            ' The cell is put back only when the message returns OK; any other result lets the
            ' blank stand.
            If Not String.Empty.Equals(msgId) AndAlso _
               UIUtil.ShowMessage(tmpParentForm.UserContext, msgId, "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                Return RestoreCell(0, i, NStr(shikyu.NKoumokuName).TrimEnd)
            End If
        End If

        '固定・変動: 計算式を使う項目は「固定」にできない
        If 3 = c AndAlso "0".Equals(GetCell(3, i)) AndAlso NBool(shikyu.NKeisanShikiUseFlg) Then
            If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Err_KyuyoShikyuKoteiUpdate", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                Return RestoreCell(3, i, "1")
            End If
        End If

        '残業・不就労: 残業項目、欠勤・不就労項目は変更できない
        If 6 = c AndAlso Not NStr(shikyu.NZangyouFushurouKbn).Equals(GetCell(6, i)) Then
            Dim msgId As String = String.Empty
            If "1".Equals(NStr(shikyu.NZangyouFushurouKbn)) Then
                msgId = "Nky_Err_KyuyoShikyuZangyoUpdate"
            ElseIf "2".Equals(NStr(shikyu.NZangyouFushurouKbn)) Then
                msgId = "Nky_Err_KyuyoShikyuKekkinUpdate"
            End If
            If Not String.Empty.Equals(msgId) AndAlso _
               UIUtil.ShowMessage(tmpParentForm.UserContext, msgId, "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                Return RestoreCell(6, i, NInt(shikyu.NZangyouFushurouKbn))
            End If
        End If

        '順序 (user items only)
        If 12 = c AndAlso Not isYoyaku Then
            Dim oldNum As Integer = NInt(shikyu.NHyojiJunjo)
            ' Clearing an existing order to 0 is refused, and the old number is put back.
            If 0 <> oldNum AndAlso "0".Equals(GetCell(12, i)) Then
                If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Err_KyuyoShikyuJunjoDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    Return RestoreCell(12, i, oldNum)
                End If
            End If
            ' Example: an item at order 2 set to 4 is moved by OrderChangeData. Setting it to 0 on
            ' an item without an order, or leaving it at 2, changes nothing.
            Dim newNum As Integer = NInt(GetCell(12, i))
            If 0 <> newNum AndAlso oldNum <> newNum Then
                ' The sheet is written back first, then the orders are changed and the sheet
                ' reloaded in the new order.
                OrderChangeData(shikyu, newNum)
                ' The fill runs inside its own edit block, because PageCheck is also called from
                ' LeaveCell.
                Call NkyCommon.SheetEditStrat(Nothing, shtShikyu)
                InitKyuyoShikyuData()
                Call NkyCommon.SheetEditEnd(shtShikyu, False)
            End If
        End If

        ' Shift+F6 follows column 3 of the active row after any change above.
        SetSF6Key(Not "0".Equals(GetCell(3, i)))

        Return False

    End Function

    ''' <summary>
    ''' セルを元の値に戻してエラー表示し、True を返す
    ''' </summary>
    Private Function RestoreCell(ByVal c As Integer, ByVal r As Integer, ByVal value As Object) As Boolean
        ' The previous value is written back and the cell is marked. row and col are kept so
        ' LeaveCell returns to it and the next PageCheck clears the mark.
        SetCell(c, r, value)
        shtShikyu.ActivePosition = New GrapeCity.Win.ElTabelle.Position(c, r)
        shtShikyu.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(c, r))
        Me.row = r
        Me.col = c
        shtShikyu.Focus()
        Return True
    End Function

    ''' <summary>
    ''' 支給項目が他の計算式で使われていれば True
    ''' </summary>
    Private Function HasSelectCheckErr(ByVal selectId As Integer) As Boolean
        ' parameterKoumokuId is changed as a side effect, because the check property filters on
        ' it.
        Me.parameterKoumokuId = selectId
        Return 1 <= NkyKyuyoKeisanShikiCheckInfo.Length
    End Function

    ''' <summary>
    ''' 順序ｼｰﾄデータ入替処理: the item moves to newNo, the others close the gap and make room
    ''' </summary>
    Private Sub OrderChangeData(ByVal shikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow, ByVal newNo As Integer)

        ' The sheet is written back first, because the reload after this call overwrites the sheet
        ' from the data. SetDataRow does not write HyojiJunjo, so shikyu still holds its old
        ' order.
        SetNkyKyuyoShikyuData()

        Dim oldNo As Integer = shikyu.HyojiJunjo
        ' Example: orders 1 to 5 with the item at 2 moved to 4. Old 3 becomes 2, old 4 becomes 3,
        ' and old 5 becomes 4 and then 5 because it is at least 4. The item gets 4, giving 1 to 5
        ' without gaps.
        For Each other As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow In NkyKyuyoShikyuUserInfo
            ' The moved item is skipped here and gets its new order after the loop.
            If other IsNot shikyu Then
                '自分より下の情報を上げる
                If other.HyojiJunjo > oldNo Then
                    other.HyojiJunjo = other.HyojiJunjo - 1
                End If
                '変更後の順序と同じか下の情報を下げる
                If other.HyojiJunjo >= newNo Then
                    other.HyojiJunjo = other.HyojiJunjo + 1
                End If
            End If
        Next
        ' Moving up works the same way. With the item at 4 moved to 2, old 2 and old 3 each rise
        ' by one, and old 5 falls to 4 and then returns to 5.
        shikyu.HyojiJunjo = newNo

    End Sub

#End Region

End Class
