' Edits the deduction items (item category '4') of the payroll data held by the parent entry form.
' It shows them in the sheet shtKojo and writes edits back into the parent's shared data sets.
' Rows with an attribute code come first, ordered by that code, and rows without one follow,
' ordered by display order, so a sheet row maps to the first list below that list's length and to
' the second list after it. Selecting the page loads the sheet; leaving it, opening the formula
' dialog (F6) or previewing (F9) runs PageCheck and, only when it reports no problem, PageSave.
' Several filter properties read the fields koumokuId, koumokuZokuseiCode and parameterKoumokuId,
' so each caller sets the matching field just before reading the property.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Report.Engine


''' <summary>
''' クラス（給与情報_控除）
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersion("11.3.0")> _
Public Class frmNkyKyuyoKojoInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

#Region "プロパティ"

    ''' <summary>
    ''' 勤怠支給控除計算用結果情報データ
    ''' </summary>
    ''' <remarks></remarks>
    Private kintaiShikyuKojoKeisanOutputResultData As NkyKintaiShikyuKojoKeisanOutputResultData

    ''' <summary>
    ''' 共通選択パネルカスタム情報データ
    ''' </summary>
    ''' <remarks></remarks>
    Private commonSelectCustomInfo As New NkyCommonSelectCustomInfo

    ''' <summary>
    ''' 給与控除情報データクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoKojoData As NkyKyuyoKojoData

    ''' <summary>
    ''' 給与計算式情報データクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoKeisanShikiData As NkyKyuyoKeisanShikiData

    ''' <summary>
    ''' 給与レイアウトデータクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoLayoutData As NkyKyuyoLayoutData


    ''' <summary>
    ''' 給与勤怠情報データクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoKintaiData As NkyKyuyoKintaiData


    ''' <summary>
    ''' 給与単価データクラス 
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoTankaData As NkyKyuyoTankaData

    ''' <summary>
    ''' 給与支給額データクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoShikyuData As NkyKyuyoShikyuData

    ''' <summary>
    ''' 給与計算内訳データクラス 
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoKeisanUchiwakeData As NkyKyuyoKeisanUchiwakeData

    ''' <summary>
    ''' 給与項目属性データクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData

    ''' <summary>
    ''' 雇用区分データクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKoyouKbnData As NkyKoyouKbnData

    ''' <summary>
    ''' 給与控除情報データクラスチェンジデータを格納する配列
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyKyuyoKojoChangeInfo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow

    ''' <summary>
    ''' 給与項目ID
    ''' </summary>
    ''' <remarks></remarks>
    Private koumokuId As Integer

    ''' <summary>
    ''' 給与項目属性コード
    ''' </summary>
    ''' <remarks></remarks>
    Private koumokuZokuseiCode As String

    ''' <summary>
    ''' 給与項目ID(計算式が存在するかチェック用)
    ''' </summary>
    ''' <remarks></remarks>
    Private parameterKoumokuId As Integer

    ''' <summary>
    ''' 行
    ''' </summary>
    ''' <remarks></remarks>
    Private row As Integer

    ''' <summary>
    ''' 列
    ''' </summary>
    ''' <remarks></remarks>
    Private col As Integer

    ''' <summary>
    ''' 既存の「控除」項目IDs
    ''' </summary>
    ''' <remarks></remarks>
    Private OldKoumokuIDs As New ArrayList

    ''' <summary>
    ''' 新しく追加した「控除」項目IDs
    ''' </summary>
    ''' <remarks></remarks>
    Private KojoKoumokuIDs As New ArrayList

    ''' <summary>
    ''' 「控除項目名」チェックフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private isKoumokuCheck As Boolean = False

#End Region

#Region " 初期化処理 "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' 他のタブからこのページを選択する直前の処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean

        ' Moving focus to btnAffirmation first ends any cell edit in progress, so PageCheck and
        ' PageSave see the value just typed. A True result from PageCheck means it found a
        ' problem, and that True is returned as is; otherwise the sheet is saved and the function
        ' falls through with the default False.
        Try

            '次のページに移動する前にチェックを行う
            btnAffirmation.Focus()

            ''要素のチェック
            If (PageCheck()) Then
                Return True
            End If

            'ページ固有の要素を保存
            PageSave()

            ' Unless isPageClose is set, F6, F7 and F9 are cleared when the user switches away
            ' from this page.
            If (Not Me.isPageClose) Then
                SetFunctionKey(False)
            End If

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' 他のタブからこのページを選択した直後の処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()

        ' Reloads the sheet from the parent's data every time the page is shown, so it reflects
        ' that data at that moment. It then puts the cursor on the first cell and turns on F6,
        ' Shift+F6 and F9.
        Try

            'テーブルアダプタにてデータの読込を行う
            ''画面で設定されている課税区分の情報でデータを検索する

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
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>画面項目を初期化する</remarks>
    Private Sub frmNkyKyuyoKojoInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' The sheet is initialised once at load, before any page selection fills it with rows;
            ' the two flags let the Tab key move the active cell within the sheet.
            Me.shtKojo.Controller.InitSheet()
            Me.shtKojo.Controller.IsCellMoveOnTab = True    'セルフォーカス事前移動
            Me.shtKojo.Controller.IsMoveOnTab = True        'Tabキー利用時に移動許可

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F6キー処理(計算式)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoKojoInfo_F6KeyDown() Handles Me.F6KeyDown

        ' Opens the formula dialog only after the same check-and-save sequence used when leaving
        ' the page, so the shared data already holds the sheet's current values when the dialog
        ' opens. A failed check stops here without opening it.
        Try

            Dim tmpParentForm As frmNkyKyuyoInfoEntry

            tmpParentForm = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            ''現在のフォーカスを一度次の移動先に移す
            btnAffirmation.Focus()

            'チェック処理
            If (PageCheck()) Then
                Exit Sub
            End If

            'ページ固有の要素を保存
            PageSave()

            ' The dialog is shown modally over the parent form, and no result is read back here.
            FormController.Instance.ShowDialog(New frmNkyKyuyoKojoKeisan, Me.ParentForm, Nothing)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' セルの入力へ入る時、「F6キー」を使用可能になる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKojo_EnteringCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.EnteringCellEventArgs) Handles shtKojo.EnteringCell

        ' Shift+F6 (formula delete) is offered only on rows whose column 1 value is not "0". It
        ' reads the row being entered, e.NewPosition, rather than the current active row.
        Dim DacCode As String = "0"

        If (Not DacCode.Equals(NStr(shtKojo(1, e.NewPosition.Row).Value))) Then

            Me.SetSF6Key(True)

        Else

            Me.SetSF6Key(False)

        End If

    End Sub

    ''' <summary>
    ''' F6キー処理(計算式)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoKojoInfo_SF6KeyDown() Handles Me.SF6KeyDown

        ' Clears the calculation formula of the deduction item on the active row after the user
        ' confirms.
        Try

            Dim tmpParentForm As frmNkyKyuyoInfoEntry

            tmpParentForm = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            ' Only an explicit Yes continues; any other answer leaves the data untouched.
            If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Con_KyuyoKojoShikiDelete", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then

                Exit Sub

            End If

            ' Sheet rows below the count of attribute-coded rows map directly to that list. Other
            ' rows map to the user-added list through a 1-based index: with 3 coded rows, sheet
            ' row 4 gives i = 4 - 3 + 1 = 2, the second user row, read at index 1.
            If Me.NkyKyuyoKojoInfo.Length >= shtKojo.ActivePosition.Row + 1 Then
                ' Sets the shared koumokuId read by NkyKyuyoKeisanShikiInfo and
                ' NkyKyuyoKojoThreeInfo below.
                Me.koumokuId = NInt(NkyKyuyoKojoInfo(shtKojo.ActivePosition.Row).NKoumokuID)
            Else

                Dim i As Integer = shtKojo.ActivePosition.Row - NkyKyuyoKojoInfo.Length + 1

                ' A row past the end of both lists has no item behind it, so nothing is deleted.
                If NkyKyuyoKojoUserInfo.Length < i Then
                    Exit Sub
                End If

                Me.koumokuId = NInt(NkyKyuyoKojoUserInfo(i - 1).NKoumokuID)

            End If

            ' There is nothing to reset when neither the formula table nor the deduction table has
            ' a row for this item ID.
            If 0 = Me.NkyKyuyoKeisanShikiInfo.Length AndAlso 0 = Me.NkyKyuyoKojoThreeInfo.Length Then
                Exit Sub
            End If

            '給与計算式情報と給与控除情報を更新する
            For idx As Integer = 0 To NkyKyuyoKeisanShikiInfo.Length - 1
                ' Each formula row of the item is returned to its empty state, with no parameter,
                ' fixed value or referenced item. Formula ID 1, commented as the SUM type, gets no
                ' operator; every other formula gets "1", commented as 合計.
                With NkyKyuyoKeisanShikiInfo(idx)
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

            ' Clearing the use flag on the item row itself makes HasChangeCheckErr and PageCheck
            ' treat the item as having no formula from now on.
            For idx As Integer = 0 To NkyKyuyoKojoThreeInfo.Length - 1
                With NkyKyuyoKojoThreeInfo(idx)
                    .NKeisanShikiUseFlg = False             '「計算式使用」なし
                End With
            Next

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 移動元セルのイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtKojo_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtKojo.LeaveCell

        ' isKoumokuCheck is raised only around this PageCheck call, so the duplicate-name scan is
        ' skipped when the user just leaves a cell; Finally always lowers it again, also after an
        ' exception. When PageCheck reports a problem, the move is redirected to column 0 of the
        ' row it stored in Me.row, keeping the cursor on the offending row.
        Try
            '「項目名」チェックフラグ
            isKoumokuCheck = True
            '項目のチェック処理(控除項目名が重複していないか？)
            If Not Me.PageCheck() Then Exit Sub
            '「稼働時間人的項目用」が無効ため、フォーカスが戻り、移動不可となる不良を対応
            e.NewPosition = New GrapeCity.Win.ElTabelle.Position(0, Me.row)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        Finally

            '選択されているセルの編集を終了する
            NkyCommon.SheetEditEnd(shtKojo, False)
            '「項目名」チェックフラグ
            isKoumokuCheck = False
        End Try

    End Sub

#Region "プロパティ"

    ''' <summary>
    ''' 給与控除情報データ 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoKojoInfo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get

            ' Returns the attribute-coded deduction rows, sorted by attribute code; this order
            ' fixes which sheet rows 0 to Length - 1 they fill. The Select runs again on every
            ' read, so the result follows any change to the table. Callers that need a stable
            ' array keep it in a local.
            Dim filter As String = "KOUMOKUKBN = '4' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            Return DirectCast(Me.nkyKyuyoKojoData.M_NkyKyuyoKojo.Select(filter, "KOUMOKUZOKUSEICODE"), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与控除情報データ(項目属性コードがnull)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoKojoUserInfo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get

            ' Returns the deduction rows without an attribute code, sorted by display order
            ' HYOJIJUNJO. Because the sort key is HYOJIJUNJO, changing a row's order changes its
            ' index on the next read; OrderChangeData and the sheet reload after it depend on
            ' this.
            Dim filter As String = "KOUMOKUKBN = '4' AND KOUMOKUZOKUSEICODE IS NULL"
            Return DirectCast(Me.nkyKyuyoKojoData.M_NkyKyuyoKojo.Select(filter, "HYOJIJUNJO"), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())

        End Get
    End Property

    ''' <summary>
    '''  給与控除情報 MAX記録番号
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoKojoThreeInfo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get

            ' Returns the deduction rows whose ID equals the field koumokuId. The ID is
            ' concatenated into the filter text, so the field must be set before this is read.
            Dim filter As String = "KOUMOKUKBN = '4' AND KOUMOKUID = '" & Me.koumokuId & "'"
            Return DirectCast(Me.nkyKyuyoKojoData.M_NkyKyuyoKojo.Select(filter), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与項目属性データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoKoumokuZokuseiInfo() As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow()
        Get

            ' Returns the attribute master rows for the code in koumokuZokuseiCode, used for row
            ' header captions; an empty result leaves the caption as it is.
            Dim filter As String = "KOUMOKUKBN = '4' AND KOUMOKUZOKUSEICODE = '" & Me.koumokuZokuseiCode & "'"
            Return DirectCast(Me.nkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokusei.Select(filter), NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与計算式情報データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoKeisanShikiInfo() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get

            ' Returns the formula rows defined for the item in koumokuId.
            Dim filter As String = "KOUMOKUKBN = '4' AND KOUMOKUID = '" & Me.koumokuId & "'"
            Return DirectCast(Me.nkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(filter), NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与レイアウトデータ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoLayoutInfo() As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow()
        Get

            ' Returns the layout rows that place the item in koumokuId. SetKyuyoLayoutData clears
            ' their item ID, which removes them from this result.
            Dim filter As String = "KOUMOKUKBN = '4' AND KOUMOKUID = '" & Me.koumokuId & "'"
            Return DirectCast(Me.nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(filter), NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())

        End Get
    End Property

    ''' <summary>
    ''' 給与計算式情報データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyKyuyoKeisanShikiCheckInfo() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get

            ' Returns the formula rows that use the item in parameterKoumokuId as a parameter, not
            ' the formulas belonging to it; a non-empty result means another formula depends on
            ' the item.
            Dim filter As String = "PARAMETERKOUMOKUKBN = '4' AND PARAMETERKOUMOKUID = '" & Me.parameterKoumokuId & "'"
            Return DirectCast(Me.nkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(filter), NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())

        End Get
    End Property

#End Region

#Region "Private"

    ''' <summary>
    ''' データ設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()

        ' SheetEditStrat and the SheetEditEnd in Finally are paired around the refill, and Finally
        ' runs the end call even when loading throws.
        Try

            Call NkyCommon.SheetEditStrat(Nothing, shtKojo)

            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            ' The page keeps references to the parent's data sets, so every edit made here changes
            ' the data the parent holds.
            Me.nkyKyuyoKojoData = tmpParentForm.NkyKyuyoInfoEntryData.NkyKyuyoKojoData
            Me.nkyKyuyoKoumokuZokuseiData = tmpParentForm.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
            '計算式データ
            nkyKyuyoKeisanShikiData = tmpParentForm.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData

            '給与レイアウトデータ 
            nkyKyuyoLayoutData = tmpParentForm.NkyKyuyoInfoEntryData.NkyKyuyoLayoutData

            ' With no deduction rows at all, the sheet is left as it was.
            If 0 = NkyKyuyoKojoInfo.Length AndAlso 0 = NkyKyuyoKojoUserInfo.Length Then
                Return
            End If

            'データセット
            InitKyuyoKojoData()

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        Finally

            Call NkyCommon.SheetEditEnd(shtKojo, False)

        End Try

    End Sub

    ''' <summary>
    ''' フォーカスを設定する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetFocus() As Boolean

        ' Returns the default False in every case; the caller shown here ignores the result.
        Try

            shtKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)

            shtKojo.Focus()

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' 給与控除情報のデータセット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitKyuyoKojoData()

        ' Fills the sheet from the two deduction lists: attribute-coded rows at rows 0 to n - 1,
        ' then user rows from n onward, where n is the coded-row count. Stored codes are
        ' translated to sheet values on the way in, and SetNkyKyuyoKojoData applies the reverse
        ' translation, so the two must change together.
        Try

            If 0 = NkyKyuyoKojoInfo.Length AndAlso 0 = NkyKyuyoKojoUserInfo.Length Then
                Return
            End If

            Dim idx As Integer
            For idx = 0 To NkyKyuyoKojoInfo.Length - 1
                ' koumokuZokuseiCode is set for each row, with trailing blanks trimmed, so that
                ' NkyKyuyoKoumokuZokuseiInfo looks up this row's attribute.
                With NkyKyuyoKojoInfo(idx)

                    '項目属性コード
                    Me.koumokuZokuseiCode = NStr(.NKoumokuZokuseiCode).TrimEnd()

                    ' The row header shows the attribute name, and it is set only when the
                    ' attribute master has that code.
                    If 0 <> NkyKyuyoKoumokuZokuseiInfo.Length Then
                        shtKojo.RowHeaders(idx).Caption = NStr(NkyKyuyoKoumokuZokuseiInfo(0).NKoumokuZokuseiName)
                    End If
                    '項目名
                    Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, idx), NStr(.NKoumokuName))

                    '一定
                    Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, idx), NStr(.KoteiHendouKbn))

                    '控除端数処理
                    If "0".Equals(NStr(.NKojoHasuShori)) Then
                        ' Rounding codes "0" and "3" are swapped between data and sheet, and other
                        ' codes pass through. Stored "0" shows as "3", stored "3" shows as "0",
                        ' and stored "1" stays "1".
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, idx), "3")
                    ElseIf "3".Equals(NStr(.KojoHasuShori)) Then
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, idx), "0")
                    Else
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, idx), NStr(.NKojoHasuShori))
                    End If

                    '印刷するので0 = 印刷し、1 = 印刷しない
                    If "1".Equals(NStr(.NTitlePrintKbn)) Then
                        ' Stored title-print code "1" shows as 0 and "2" shows as 1; any other
                        ' code leaves the cell's current value unchanged.
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, idx), 0)
                    ElseIf "2".Equals(NStr(.NTitlePrintKbn)) Then
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, idx), 1)
                    End If

                    '定額自動変動区分 0 1はチェックを入る、0はチェックを入らない
                    If "1".Equals(NStr(.NKoteigakuHendouKbn)) Then
                        ' Stored fixed-amount variation code "1" shows as 0, and every other value
                        ' shows as 1.
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, idx), 0)
                    Else
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, idx), 1)
                    End If

                    ''表示順序 (非表示とする)
                    Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, idx), NInt(.NHyojiJunjo))
                    ' Display order is loaded for coded rows too, but their order cell is
                    ' disabled, so only user rows can be reordered from the sheet.
                    Me.shtKojo(5, idx).Enabled = False

                End With
            Next

            ' cnt offsets user rows below the coded rows; with 5 coded rows, user index 0 lands on
            ' sheet row 5.
            Dim cnt As Integer = NkyKyuyoKojoInfo.Length

            For idx = 0 To NkyKyuyoKojoUserInfo.Length - 1
                With NkyKyuyoKojoUserInfo(idx)
                    '現存する項目（ユーザー追加された項目だけ記録する）
                    If .KoumokuName IsNot Nothing AndAlso Not String.Empty.Equals(.KoumokuName) Then
                        ' IDs of user rows that already had a name when loaded are remembered in
                        ' OldKoumokuIDs, and SetNkyKyuyoKojoData compares against them to find
                        ' items added during this edit. The list is only tested for membership, so
                        ' an ID recorded again on a later load changes no result.
                        Me.OldKoumokuIDs.Add(.KoumokuID.ToString)
                    End If

                    ' User rows are labelled by display order, padded to two digits; order 7 gives
                    ' the caption 控除07.
                    shtKojo.RowHeaders(cnt + idx).Caption = "控除" & .HyojiJunjo.ToString.PadLeft(2, "0"c)
                    '項目名
                    Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, cnt + idx), NStr(.NKoumokuName))

                    '一定
                    Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, cnt + idx), NStr(.NKoteiHendouKbn))

                    '控除端数処理
                    If "0".Equals(NStr(.NKojoHasuShori)) Then
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, cnt + idx), "3")
                    ElseIf "3".Equals(NStr(.NKojoHasuShori)) Then
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, cnt + idx), "0")
                    Else
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, cnt + idx), NStr(.NKojoHasuShori))
                    End If

                    ''印刷するので0 = 印刷し、1 = 印刷しない
                    If "1".Equals(NStr(.NTitlePrintKbn)) Then
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, cnt + idx), 0)
                    ElseIf "2".Equals(NStr(.NTitlePrintKbn)) Then
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, cnt + idx), 1)
                    End If


                    '定額自動変動区分 0 1はチェックを入る、0はチェックを入らない
                    If "1".Equals(NStr(.NKoteigakuHendouKbn)) Then
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, cnt + idx), 0)
                    Else
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, cnt + idx), 1)
                    End If

                    Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, cnt + idx), NInt(.NHyojiJunjo))

                End With
            Next

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F6(計算式)を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)

        ' F7 is always cleared. True labels and enables F6 (formula), Shift+F6 (formula delete)
        ' and F9 (preview); False clears only F6 and F9, leaving Shift+F6 in whatever state
        ' SetSF6Key last gave it.
        Try

            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)
            tmpParentForm.UclBaseFunctionControl.F7KeyText = String.Empty
            tmpParentForm.UclBaseFunctionControl.F7Enabled = False

            If flg = True Then

                tmpParentForm.UclBaseFunctionControl.F6KeyText = "計算式"
                tmpParentForm.UclBaseFunctionControl.F6Enabled = True

                tmpParentForm.UclBaseFunctionControl.SF6KeyText = "式削除"
                tmpParentForm.UclBaseFunctionControl.SF6Enabled = True

                tmpParentForm.UclBaseFunctionControl.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
                tmpParentForm.UclBaseFunctionControl.F9Enabled = True

            Else

                tmpParentForm.UclBaseFunctionControl.F6KeyText = String.Empty
                tmpParentForm.UclBaseFunctionControl.F6Enabled = False
                tmpParentForm.UclBaseFunctionControl.F9KeyText = String.Empty
                tmpParentForm.UclBaseFunctionControl.F9Enabled = False

            End If

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F6(計算式)を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetSF6Key(ByVal flg As Boolean)

        ' Turns only Shift+F6 on or off. EnteringCell and the end of PageCheck call it with the
        ' column 1 test of the current row.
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

    ''' <summary>
    ''' F9キー処理(プレビュー)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoKojoInfo_F9KeyDown() Handles Me.F9KeyDown

        ' The progress dialog is shown before the check and service calls. Every exit closes and
        ' disposes it: the early return on a failed check, the normal path before the preview
        ' opens, and the Catch when the reference is still set.
        Dim tmpProgress As JalnorexProgressDialog = Nothing
        Try


            tmpProgress = New JalnorexProgressDialog
            tmpProgress.UseWaitMessage = True
            tmpProgress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            tmpProgress.Show()

            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            '現在のフォーカスを一度次の移動先に移す
            btnAffirmation.Focus()

            'チェック処理
            If (PageCheck()) Then
                tmpProgress.Close()
                tmpProgress.Dispose()
                Exit Sub
            End If

            'ページ固有の要素を保存
            PageSave()

            ' The parent's current edit data is handed to the service gateway before the
            ' calculation output is requested.
            Dim nkyKyuyoInfoService = New NkyKyuyoInfoEntryBussinessLogicGW

            nkyKyuyoInfoService.SetData(UserContext, tmpParentForm.NkyKyuyoInfoEntryData)

            Dim targetYearMonth As String = String.Empty
            Dim targetDate As String = String.Empty
            Dim arrayHozonKey(0) As String              '使わないため空欄設定する

            ' applyDate is formatted with the full yyyyMMdd pattern, so targetYearMonth holds
            ' eight digits of year, month and day.
            Dim applyDate As DateTime = NkyCommon.GetApplyDate(DBNull.Value)
            targetYearMonth = applyDate.ToString("yyyyMMdd")
            targetDate = UserContext.GyomuDate.ToString("yyyyMMdd")


            ' Keys "1" to "9" name the nine result tables requested from the calculation output
            ' service. The DataSet below receives their first tables in the same order.
            Dim hTableList As New Hashtable
            '１．勤怠情報テーブル
            hTableList.Add("1", "KintaiInfoTbl")
            '２．勤怠計算テーブル
            hTableList.Add("2", "KintaiKeisanTbl")

            '３．支給情報テーブル
            hTableList.Add("3", "ShikyuInfoTbl")
            '４．支給計算テーブル
            hTableList.Add("4", "ShikyuKeisanTbl")
            '５．支給計算表テーブル
            hTableList.Add("5", "ShikyuKeisanHyoTbl")
            '６．支給計算内訳テーブル
            hTableList.Add("6", "ShikyuKeisanUchiwakeTbl")

            '７．控除情報テーブル
            hTableList.Add("7", "KojoInfoTbl")
            '８．控除計算テーブル
            hTableList.Add("8", "KojoKeisanTbl")
            '９．控除計算内訳テーブル
            hTableList.Add("9", "KojoKeisanUchiwakeTbl")

            Dim tmpClass As New NkyKintaiShikyuKojoKeisanOutputBusinessLogicGW
            kintaiShikyuKojoKeisanOutputResultData = tmpClass.GetData(UserContext, _
                                                                      targetYearMonth, _
                                                                      commonSelectCustomInfo, _
                                                                      hTableList)


            ' Each table is copied because a DataTable that already belongs to one DataSet cannot
            ' be added to another. The copies give the report its own DataSet while the result
            ' data stays intact.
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


            ' Carries the apply date and user context to the report alongside the table data.
            Dim nkyKeisanTempInfo As New NkyKintaiShikyuKojoKeisanOutputTempData

            nkyKeisanTempInfo.TekiyoYYYYMMDD = applyDate
            nkyKeisanTempInfo.UserContextTemp = Me.UserContext

            Dim reportController As New ReportController(Me.ParentForm)

            ' Holds a single report entry, NkyKeisanEdit as PDF, fed with ds and
            ' nkyKeisanTempInfo.
            Dim outputColllection As New OutputInfoCollection

            '出力される帳票（計算エディト印刷）
            outputColllection.add(Me.UserContext, "NkyKeisanEdit", 1, _
                                    ReportSyurui.Pdf, ds, nkyKeisanTempInfo)

            ' Progress is closed and set to Nothing before the preview starts, so the Catch below
            ' does not close it a second time if the report engine throws.
            tmpProgress.Close()
            tmpProgress.Dispose()
            tmpProgress = Nothing


            '**************************************************
            'レポートエンジンへ渡す
            '**************************************************
            reportController.ReportStart(UserContext, _
                                         OutputSyurui.Preview, _
                                         PrintSyurui.Layout, _
                                         False, _
                                         outputColllection, False, False)

            ds.Dispose()
            ds = Nothing
            reportController = Nothing
            outputColllection = Nothing

        Catch ex As Exception

            If tmpProgress IsNot Nothing Then
                tmpProgress.Close()
                tmpProgress.Dispose()
            End If

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 「雇用区分」選択チェック処理 
    ''' </summary>
    ''' <param name="selectId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function HasSelectCheckErr(ByVal selectId As Integer) As Boolean

        ' Stores the ID in parameterKoumokuId for NkyKyuyoKeisanShikiCheckInfo and returns True
        ' when at least one formula uses that item as a parameter. On an exception the message is
        ' shown and the function returns the default False.
        Try

            Me.parameterKoumokuId = selectId


            If 1 <= NkyKyuyoKeisanShikiCheckInfo.Length Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' データ更新チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function HasChangeCheckErr(ByVal nowPos As Integer, ByVal i As Integer) As Boolean

        ' nowPos is the sheet row, and i is the 1-based user index used when the row lies past the
        ' coded rows. The result is True when column 1 reads "0" while the row's item still has
        ' its formula flag set, the combination PageCheck rejects. For example, with 4 coded rows,
        ' nowPos 6 and i 3 test the third user row.
        Try

            If nowPos <= Me.NkyKyuyoKojoInfo.Length - 1 Then
                If "0".Equals(NStr(Me.shtKojo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, nowPos)))) Then
                    '一定、1＝変動額 が「変動」を選択した時エラー
                    If Me.NkyKyuyoKojoInfo(nowPos).KeisanShikiUseFlg Then
                        Return True
                    End If
                End If

            Else
                '一定、1＝変動額 が「変動」を選択した時エラー
                If "0".Equals(NStr(Me.shtKojo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, nowPos)))) AndAlso _
                    Me.NkyKyuyoKojoUserInfo(i - 1).KeisanShikiUseFlg Then
                    Return True
                End If
            End If


            Return False

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' 順序ｼｰﾄデータ入替処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OrderChangeData(ByVal nowPos As Integer, ByVal userNo As Integer)

        ' Moves user row userNo (1-based) to the order typed in column 5 of sheet row nowPos and
        ' renumbers the others. The sheet is written back into the data first, because PageCheck
        ' reloads the whole sheet from data right after this call and unsaved cell edits would
        ' otherwise be lost.
        Try

            '現在の情報を内部データへ設定
            SetNkyKyuyoKojoData()

            '各区分の情報を取得
            Me.nkyKyuyoKojoChangeInfo = NkyKyuyoKojoUserInfo

            ' dataPo is the row's current stored order and viewPo the new one. Example: with
            ' orders 1, 2, 3, 4, the row at 4 is given 2. No order is above 4, so none is lowered;
            ' orders 2, 3 and 4 become 3, 4 and 5; the moved row is then set to 2, giving 1, 2, 3,
            ' 4 with the moved row second.
            Dim dataPo As Integer = NInt(Me.nkyKyuyoKojoChangeInfo(userNo - 1).NHyojiJunjo)
            Dim viewPo As Integer = NInt(shtKojo(5, nowPos).Text)

            '自分より下の情報を上げる
            If Not IsMaxOrder(dataPo) Then
                ' This loop closes the gap at the old order, moving every row after dataPo up by
                ' one. It is skipped when dataPo is above the current maximum.
                For col As Integer = 0 To Me.nkyKyuyoKojoChangeInfo.Length - 1
                    With NkyKyuyoKojoUserInfo(col)
                        If dataPo.CompareTo(NInt(.NHyojiJunjo)) < 0 Then
                            .HyojiJunjo = .HyojiJunjo - 1
                        End If
                    End With
                Next
            End If

            '変更後の順序と同じか上の情報を下げる
            If Not IsMaxOrder(viewPo) Then
                ' This loop opens a slot at the new order, moving every row at or after viewPo
                ' down by one, including the moved row, whose order is overwritten right after. It
                ' is skipped when viewPo is above the maximum, because no row holds that order.
                For col As Integer = 0 To Me.nkyKyuyoKojoChangeInfo.Length - 1
                    With Me.nkyKyuyoKojoChangeInfo(col)
                        If viewPo.CompareTo(NInt(.NHyojiJunjo)) <= 0 Then
                            .HyojiJunjo = .HyojiJunjo + 1
                        End If
                    End With
                Next
            End If

            '入力値を設定
            Me.nkyKyuyoKojoChangeInfo(userNo - 1).HyojiJunjo = viewPo


            '変更後の情報を戻す
            Me.nkyKyuyoKojoChangeInfo.CopyTo(NkyKyuyoKojoUserInfo, 0)

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 指定された順序がMAXか判断
    ''' </summary>
    ''' <param name="order">順序</param>
    ''' <returns>判定結果</returns>
    ''' <remarks></remarks>
    Private Function IsMaxOrder(ByVal order As Integer) As Boolean

        ' Because NkyKyuyoKojoUserInfo is sorted by display order, the pairwise walk leaves maxNum
        ' at the highest order. The result is True only when order is strictly greater: with
        ' orders 1, 2, 3, order 3 gives False and 4 gives True. Reading element 0 of an empty list
        ' raises an exception, which is caught and shown, and the function then returns False.
        Try

            Dim maxNum As Integer = NkyKyuyoKojoUserInfo(0).HyojiJunjo
            For sloop As Integer = 0 To NkyKyuyoKojoUserInfo.Length - 2

                '比較は、MaxNumが順序より小さい時
                If NkyKyuyoKojoUserInfo(sloop).HyojiJunjo < NkyKyuyoKojoUserInfo(sloop + 1).HyojiJunjo Then

                    maxNum = NkyKyuyoKojoUserInfo(sloop + 1).HyojiJunjo

                End If

            Next

            If 0 < order.CompareTo(maxNum) Then

                Return True

            End If

            Return False

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Function

#End Region

#Region "保存処理"

    ''' <summary>
    ''' 要素保存処理(ページ専用)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean

        ' Writes the sheet into the shared data, then removes every user item whose name cell is
        ' blank from the payroll layout. The function always returns the default False.
        Try

            '内部データへ設定
            Call SetNkyKyuyoKojoData()

            Dim cnt As Integer = NkyKyuyoKojoInfo.Length

            ' User rows sit at sheet row cnt + i, below the coded rows.
            For i As Integer = 0 To NkyKyuyoKojoUserInfo.Length - 1
                With NkyKyuyoKojoUserInfo(i)
                    '同じ控除項目IDのレコードが指定されます

                    If String.Empty.Equals(shtKojo(0, cnt + i).Text.TrimEnd) Then

                        ' The item ID passed here also becomes the shared koumokuId.
                        SetKyuyoLayoutData(NInt(.NKoumokuID))

                    End If

                End With
            Next

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' 内部データ保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNkyKyuyoKojoData()

        ' Copies every sheet row back into its deduction row, applying the reverse of the
        ' translations in InitKyuyoKojoData. A row with a name is marked in use with calculation
        ' level 9 and pushes its name to layout entries; a blank row is reset to defaults.
        Try

            Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

            If 0 = NkyKyuyoKojoInfo.Length AndAlso 0 = NkyKyuyoKojoUserInfo.Length Then
                Return
            End If

            ' Both lists are taken before any row changes. This matters because clearing a blank
            ' coded row's attribute code would move it from NkyKyuyoKojoInfo into
            ' NkyKyuyoKojoUserInfo on the next read and shift every sheet-to-row index after it.
            Dim kojoInfo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow = NkyKyuyoKojoInfo
            Dim kojoUserInfo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow = NkyKyuyoKojoUserInfo

            For r As Integer = 0 To kojoInfo.Length - 1
                With kojoInfo(r)
                    ' Names made only of trailing spaces count as blank because the cell text is
                    ' trimmed first.
                    If Not String.Empty.Equals(shtKojo(0, r).Text.TrimEnd) Then
                        '項目名
                        .NKoumokuName = shtKojo(0, r).Text.TrimEnd

                        Dim strFilter As String = String.Empty
                        Dim koumokuHoshu() As DataRow = Nothing
                        Dim koumokuData As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow = Nothing

                        '画面上入力されている項目を取得する(使用フラグがTrueに設定する)
                        .NKoumokuUseFlg = True
                        .NKoteiHendouKbn = NStr(shtKojo(1, r).Value)

                        ' Column 4 maps back with sheet 0 stored as 1 and sheet 1 stored as 0; any
                        ' other sheet value leaves the stored code unchanged.
                        Dim kojoHasuShori As String = NStr(shtKojo(4, r).Value)
                        '定額自動変動区分
                        If "0".Equals(kojoHasuShori) Then
                            .NKoteigakuHendouKbn = 1
                        ElseIf "1".Equals(kojoHasuShori) Then
                            .NKoteigakuHendouKbn = 0
                        End If

                        '控除端数処理
                        If "0".Equals(NStr(shtKojo(2, r).Value)) Then
                            ' For rounding, sheet "0" is stored as "3", "3" as "0", and other
                            ' codes as typed.
                            .NKojoHasuShori = "3"
                        ElseIf "3".Equals(NStr(shtKojo(2, r).Value)) Then
                            .NKojoHasuShori = "0"
                        Else
                            .NKojoHasuShori = NStr(shtKojo(2, r).Value)
                        End If


                        '印刷するので0 = 印刷し、1 = 印刷しない
                        If "0".Equals(NStr(shtKojo(3, r).Value).TrimEnd()) Then
                            ' Sheet print value 0 is stored as "1" and 1 as "2"; other values keep
                            ' the stored code.
                            .NTitlePrintKbn = "1"
                        ElseIf "1".Equals(NStr(shtKojo(3, r).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "2"
                        End If

                        ' Level 9 marks a named item; a blank item gets 0 in the Else branch.
                        .NKeisanLevel = 9

                        '給項目表示名を設定する必要のあるレイアウトを取得する
                        strFilter = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}", .NKoumokuKbn, .NKoumokuID)
                        ' Layout entries placing this item get its new name unless their
                        ' KoumokuHyojiNameKbn flag is True.
                        koumokuHoshu = Me.nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(strFilter)
                        For Each koumokuData In koumokuHoshu
                            If Not koumokuData.KoumokuHyojiNameKbn Then
                                '給与項目表示名を手動で設定しない場合

                                '表示名更新
                                koumokuData.NKoumokuDisplayName = .NKoumokuName
                            End If
                        Next

                    Else
                        ' A blank name resets the item: name and attribute code are cleared, use
                        ' and formula flags turned off, fixed/variable and fixed-amount codes set
                        ' to "0", rounding to "3" and level to 0. The print code still follows
                        ' column 3.
                        .NKoumokuName = Nothing
                        .NKoumokuUseFlg = False
                        .NKoumokuZokuseiCode = Nothing
                        .NKoteiHendouKbn = "0"      '"0"は0が未入力のデフォルト値
                        .NKoteigakuHendouKbn = "0"
                        .NKojoHasuShori = "3"
                        '印刷するので0 = 印刷し、1 = 印刷しない
                        If "0".Equals(NStr(shtKojo(3, r).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "1"
                        ElseIf "1".Equals(NStr(shtKojo(3, r).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "2"
                        End If
                        .NKeisanShikiUseFlg = False
                        .NKeisanLevel = 0
                    End If
                End With
            Next

            ' cnt offsets user rows in the sheet, as in InitKyuyoKojoData.
            Dim cnt As Integer = kojoInfo.Length

            For r As Integer = 0 To kojoUserInfo.Length - 1
                With kojoUserInfo(r)
                    If Not String.Empty.Equals(shtKojo(0, cnt + r).Text.TrimEnd) Then
                        '項目名
                        .NKoumokuName = shtKojo(0, cnt + r).Text.TrimEnd

                        Dim strFilter As String = String.Empty
                        Dim koumokuHoshu() As DataRow = Nothing
                        Dim koumokuData As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow = Nothing

                        '画面上入力されている項目を取得する(使用フラグがTrueに設定する)
                        .NKoumokuUseFlg = True
                        .NKoteiHendouKbn = NStr(shtKojo(1, cnt + r).Value)

                        Dim kojoHasuShori As String = NStr(shtKojo(4, cnt + r).Value)
                        '定額変動区分
                        If "0".Equals(kojoHasuShori) Then
                            .NKoteigakuHendouKbn = 1
                        ElseIf "1".Equals(kojoHasuShori) Then
                            .NKoteigakuHendouKbn = 0
                        End If

                        '控除端数処理
                        If "0".Equals(NStr(shtKojo(2, cnt + r).Value)) Then
                            .NKojoHasuShori = "3"
                        ElseIf "3".Equals(NStr(shtKojo(2, cnt + r).Value)) Then
                            .NKojoHasuShori = "0"
                        Else
                            .NKojoHasuShori = NStr(shtKojo(2, cnt + r).Value)
                        End If

                        '印刷するので0 = 印刷し、1 = 印刷しない
                        If "0".Equals(NStr(shtKojo(3, cnt + r).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "1"
                        ElseIf "1".Equals(NStr(shtKojo(3, cnt + r).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "2"
                        End If

                        .NKeisanLevel = 9

                        '給項目表示名を設定する必要のあるレイアウトを取得する
                        strFilter = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}", .NKoumokuKbn, .NKoumokuID)
                        koumokuHoshu = Me.nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(strFilter)
                        For Each koumokuData In koumokuHoshu
                            If Not koumokuData.KoumokuHyojiNameKbn Then
                                '給与項目表示名を手動で設定しない場合

                                '表示名更新
                                koumokuData.NKoumokuDisplayName = .NKoumokuName
                            End If
                        Next
                    Else
                        .NKoumokuName = Nothing
                        .NKoumokuUseFlg = False
                        .NKoumokuZokuseiCode = Nothing
                        .NKoteiHendouKbn = "0"      '"0"は0が未入力のデフォルト値
                        .NKoteigakuHendouKbn = "0"
                        .NKojoHasuShori = "3"
                        '印刷するので0 = 印刷し、1 = 印刷しない
                        If "0".Equals(NStr(shtKojo(3, cnt + r).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "1"
                        ElseIf "1".Equals(NStr(shtKojo(3, cnt + r).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "2"
                        End If
                        .NKeisanShikiUseFlg = False
                        .NKeisanLevel = 0
                    End If
                    ' A user item counts as newly added when it has a name, its fixed/variable
                    ' code is stored as "1", and its ID is not in OldKoumokuIDs. Such IDs collect
                    ' in KojoKoumokuIDs, which is handed to the parent's data as
                    ' KojoKoumokuIDsArray after the loop.
                    If Not .KoumokuName Is Nothing AndAlso ("1".Equals(.KoteiHendouKbn)) Then
                        Dim bExsit As Boolean = False
                        For i As Integer = 0 To Me.OldKoumokuIDs.Count - 1
                            If Me.OldKoumokuIDs(i).Equals(.KoumokuID.ToString) Then
                                bExsit = True
                                Exit For
                            End If
                        Next
                        If Not bExsit Then
                            '新しく追加した「控除」項目を記録する
                            Me.KojoKoumokuIDs.Add(.KoumokuID.ToString)
                        End If
                    End If
                End With
            Next
            'データセットする
            tmpParentForm.NkyKyuyoInfoEntryData.KojoKoumokuIDsArray = Me.KojoKoumokuIDs

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' 給与レイアウト情報初期化処理
    ''' </summary>
    ''' <param name="delKoumokuId"></param>
    ''' <remarks></remarks>
    Private Sub SetKyuyoLayoutData(ByVal delKoumokuId As Integer)

        ' Sets the shared koumokuId, which also changes what NkyKyuyoKojoThreeInfo and
        ' NkyKyuyoKeisanShikiInfo return afterward. Each pass clears a layout row's item, dropping
        ' it from NkyKyuyoLayoutInfo, which is read again on every pass. Walking down from the
        ' last index keeps the index valid: with 3 rows, pass c = 2 clears the last row, leaving
        ' 2, and c = 1 is again the last.
        Try

            Me.koumokuId = delKoumokuId

            For c As Integer = Me.NkyKyuyoLayoutInfo.Length - 1 To 0 Step -1
                With NkyKyuyoLayoutInfo(c)

                    ' BeginEdit and EndEdit group the four column changes into one edit of the
                    ' row.
                    .BeginEdit()

                    .NKoumokuKbn = Nothing
                    .NKoumokuID = DBNull.Value
                    .NKoumokuDisplayName = Nothing
                    .NKoumokuHyojiNameKbn = False

                    .EndEdit()

                End With
            Next

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region

#Region "チェック"

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PageCheck() As Boolean
        'オーバーライドして、同じ控除項目があれば、エラーを表示してから
        shtKojo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(col, row))

        ' Validates the active cell and returns True when it found a problem and put the cursor
        ' back on it. Me.row and Me.col remember that cell, so the next call first clears its
        ' error mark and LeaveCell can return to it. A cleared name, a fixed/variable change, an
        ' order change and duplicate coded names are checked, each only in the column it concerns.
        Dim tmpParentForm As frmNkyKyuyoInfoEntry = DirectCast(Me.ParentForm, frmNkyKyuyoInfoEntry)

        Dim mPos As Integer
        Dim i As Integer = shtKojo.ActivePosition.Row
        '移動先の位置
        mPos = 0
        ' mPos starts as the sheet row; for user rows it becomes a 1-based user index.
        mPos = i
        ' For a coded row in the name column, clearing a name the item had asks for confirmation.
        ' OK puts the stored name back and fails the check; any other answer lets the blank stand.
        If NkyKyuyoKojoInfo.Length > mPos Then
            If 0 = shtKojo.ActivePosition.Column Then

                If Not String.Empty.Equals(NStr(NkyKyuyoKojoInfo(mPos).NKoumokuName).TrimEnd) Then
                    '最近の入力データを取得する
                    Dim koumokuName As String = NStr(NkyKyuyoKojoInfo(mPos).NKoumokuName).TrimEnd
                    If String.Empty.Equals(shtKojo(0, i).Text.TrimEnd) Then
                        '予約された項目だったら、控除項目削除処理
                        If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Err_YoyakuKoumokuDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                            shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, mPos), koumokuName)
                            Me.row = i
                            Me.col = 0
                            Return True
                        End If
                    End If
                End If


            End If
        Else
            ' Example: with 3 coded rows, sheet row 5 gives mPos = 5 - 3 + 1 = 3, the third user
            ' row, read at index mPos - 1. A row beyond the user list ends the check with the
            ' default False.
            mPos = i - NkyKyuyoKojoInfo.Length + 1
            If mPos > NkyKyuyoKojoUserInfo.Length Then
                Exit Function
            End If

            If 0 <> NkyKyuyoKojoUserInfo.Length Then
                If 0 = shtKojo.ActivePosition.Column Then
                    If Not String.Empty.Equals(NStr(NkyKyuyoKojoUserInfo(mPos - 1).NKoumokuName).TrimEnd) Then
                        '最近の入力データを取得する
                        Dim koumokuName As String = NStr(NkyKyuyoKojoUserInfo(mPos - 1).NKoumokuName).TrimEnd
                        If String.Empty.Equals(shtKojo(0, i).Text.TrimEnd) Then
                            ' A user item whose name was cleared is kept when it still has its own
                            ' formula, or when another formula uses it as a parameter. In each
                            ' case OK restores the name from the stored row and marks the cell,
                            ' and any other answer moves on to the next test.
                            If NBool(NkyKyuyoKojoUserInfo(mPos - 1).NKeisanShikiUseFlg) Then
                                '計算式使用の場合
                                If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Err_KyuyoKojoShikiDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                                    shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), koumokuName)
                                    shtKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                                    shtKojo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                                    Me.row = i
                                    Me.col = 0
                                    shtKojo.Focus()
                                    Return True
                                End If
                            End If

                            If HasSelectCheckErr(NInt(NkyKyuyoKojoUserInfo(mPos - 1).NKoumokuID)) Then
                                '選択されている「雇用区分」確認
                                If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Err_KyuyoKojoDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                                    shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), koumokuName)

                                    shtKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                                    shtKojo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, i))

                                    Me.row = i
                                    Me.col = 0
                                    shtKojo.Focus()
                                    Return True

                                End If
                            End If

                        End If
                    End If
                End If
            End If

        End If

        'F6（計算式）を無効
        If 1 = shtKojo.ActivePosition.Column Then
            ' In column 1, setting "0" on an item that still uses a formula is undone on OK.
            ' Columns 1 and 4 go back to 1 (column 4 value 1 is saved as fixed-amount code 0), and
            ' column 2 is enabled. For a coded row mPos still equals the sheet row, and
            ' HasChangeCheckErr does not read it in that branch.
            If HasChangeCheckErr(i, mPos) Then
                If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Err_KyuyoKojoKoteiUpdate", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), 1)


                    Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i), 1)
                    Me.shtKojo(2, i).Enabled = True

                    shtKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, i)
                    shtKojo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
                    Me.row = i
                    Me.col = 1
                    Me.shtKojo.Focus()
                    Return True
                End If
            End If
        End If

        ' The remaining checks run only when user rows exist.
        If 0 <> NkyKyuyoKojoUserInfo.Length Then
            If 5 = shtKojo.ActivePosition.Column Then
                ' An order cell set to "0" for a row whose stored order is non-zero is restored on
                ' OK and marked. Unlike the checks above, this one does not return, so the later
                ' checks still run.
                If 0 <> NInt(NkyKyuyoKojoUserInfo(mPos - 1).NHyojiJunjo) AndAlso "0".Equals(shtKojo(5, i).Text) Then
                    '控除項目表示順序が未入力の場合
                    If UIUtil.ShowMessage(tmpParentForm.UserContext, "Nky_Err_KyuyoKojoJunjoDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                        Me.shtKojo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i), NInt(NkyKyuyoKojoUserInfo(mPos - 1).HyojiJunjo))
                        Me.shtKojo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(5, i))
                        shtKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(5, i)
                        Me.row = i
                        Me.col = 5
                        Me.shtKojo.Focus()
                    End If
                End If
            End If
            '「項目名」チェックフラグ
            If Not isKoumokuCheck Then
                '控除項目名が重複している場合
                For idx2 As Integer = 0 To Me.NkyKyuyoKojoInfo.Length - 1
                    ' Compares every pair of coded-row names and stops at the first match, marking
                    ' the later row; the scan covers only rows 0 to NkyKyuyoKojoInfo.Length - 1.
                    ' Names are trimmed, so "ABC" and "ABC " are equal, and two blank names also
                    ' match.
                    Dim strName As String = NStr(Me.shtKojo.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, idx2))).TrimEnd
                    For idx3 As Integer = idx2 + 1 To Me.NkyKyuyoKojoInfo.Length - 1
                        If strName.Equals(NStr(Me.shtKojo.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, idx3))).TrimEnd) Then
                            Me.shtKojo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, idx3))
                            Call UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KojoNameChofuku", "", "", "", "", "", "")
                            Me.shtKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, idx3)
                            Me.row = idx3
                            Me.col = 0
                            Me.shtKojo.Focus()
                            Return True
                        End If
                    Next
                Next
            End If
            If 5 = shtKojo.ActivePosition.Column Then
                ' An unchanged order exits with False before Shift+F6 is updated. A changed order
                ' renumbers the user rows and reloads the whole sheet from data, so the rows
                ' reappear in their new order.
                Dim subKojoHyojiJunjo As Integer = NInt(NkyKyuyoKojoUserInfo(mPos - 1).NHyojiJunjo)
                Dim sheetKojoHyojiJunjo As Integer = NInt(shtKojo(5, i).Text)
                If subKojoHyojiJunjo = sheetKojoHyojiJunjo Then
                    Exit Function
                End If
                OrderChangeData(i, mPos)
                Call InitKyuyoKojoData()

            End If


        End If
        '系統の控除項目に”1”が一定です。なら
        If Not "0".Equals(NStr(Me.shtKojo(1, i).Value)) Then
            '給与控除情報の一定は「固定」を選択した時だけ「式削除」は有効
            SetSF6Key(True)
        Else
            SetSF6Key(False)
        End If

    End Function

#End Region

    ''' <summary>
    ''' Places the cursor when the sheet is entered by keyboard. Shift+Tab lands on the last visible
    ''' column of the last row, and Tab lands on the first cell. The loop steps left past hidden
    ''' columns, so if only the last of six columns is hidden, column 4 is chosen. ClearLastKey runs
    ''' on every path, so the same key is not applied again on a later entry.
    ''' </summary>
    Private Sub shtKojo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKojo.Enter
        Dim maxCol As Integer
        If LastKeyData = (Keys.Shift Or Keys.Tab) Then

            maxCol = Me.shtKojo.MaxColumns - 1
            While Me.shtKojo.Columns(maxCol).Hidden
                maxCol = maxCol - 1
            End While

            Me.shtKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(maxCol, Me.shtKojo.MaxRows - 1)

        ElseIf LastKeyData = Keys.Tab Then

            Me.shtKojo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)

        End If
        ClearLastKey()
    End Sub
End Class
