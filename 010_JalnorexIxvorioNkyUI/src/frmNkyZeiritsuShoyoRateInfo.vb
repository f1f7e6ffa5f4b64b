Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 賞与税率表: page of frmNkyZeiritsuInfo that shows and edits the bonus withholding rate table
''' (賞与に対する源泉徴収税額の算出率の表) held in the parent form's NkyShoyoGensenKouranData. Each
''' row is one rate (GensenZeiRitsu) with the amounts of the previous month's pay after social
''' insurance (ShahoKojoFuyo0-7) for 0 to 7 or more dependants. The table is loaded when the page
''' is shown and written back when the page is left; the parent saves it on close.
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class frmNkyZeiritsuShoyoRateInfo
    Inherits frmNkyTreePageBase

#Region "列挙体"
    ''' <summary>
    ''' Sheet columns: the rate, then ShahoKojoFuyo0 to ShahoKojoFuyo7 in columns 1 to 8, one per
    ''' number of dependants (0 to 7 or more).
    ''' </summary>
    Private Enum ShoyoGensenKouranColumn
        GensenZeiRitsu = 0
        ShahoKojoFuyo0 = 1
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
    ''' <returns>True keeps the user on this page (a duplicate rate was found).</returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean

        Try

            'ページ前処理
            Me.ErrorChange()

            'アフォーメーションを設定
            Me.btnAffirmation.Focus()

            'ページチェック処理
            If Me.PageCheck = True Then
                Return True
            End If

            'データチェック処理
            If Me.DataCheck = True Then
                Return True
            End If

            '保存処理
            Me.PageSave()

            'ファンクションキーバー設定
            SetFunctionKey(False)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' ページ表示時処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()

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

        Try
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm

            If frm.UclBaseFunctionControl.F6Enabled = False Then
                Exit Sub
            End If

            '行追加
            Dim newRow As Integer = AddFlexibleRow(Me.btnAffirmation, shtShoyoRate, 1)
            shtShoyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, newRow)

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
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm

            If frm.UclBaseFunctionControl.F7Enabled = False Then
                Exit Sub
            End If

            '行挿入
            InsertFlexibleRow(Me.btnAffirmation, shtShoyoRate, 1)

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
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm

            If frm.UclBaseFunctionControl.F8Enabled = False Then
                Exit Sub
            End If

            '削除の確認メッセージを表示
            If UIUtil.ShowMessage(frm.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> DialogResult.Yes Then
                Exit Sub
            End If

            '行削除処理
            Dim row As Integer = DeleteFlexibleRow(Me.btnAffirmation, shtShoyoRate, 1, 10, True, 0)
            If row = -1 Then
                Exit Sub
            End If
            shtShoyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, row)

            ' The deleted row may have been half of a duplicate pair.
            ErrorChange()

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
    Private Sub frmNkyZeiritsuShoyoRateInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            'エルシートの初期設定
            shtShoyoRate.Controller.InitSheet()
            Me.shtShoyoRate.Controller.IsCellMoveOnTab = True
            Me.shtShoyoRate.Controller.IsMoveOnTab = True

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region

#Region "シート移動"

    Private Sub shtShoyoRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShoyoRate.LostFocus

        ' Row keys are offered only while the sheet has focus.
        SetFunctionKey(False)

    End Sub

    Private Sub shtShoyoRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShoyoRate.GotFocus

        SetFunctionKey(True)

    End Sub

#End Region

#Region "ローカル処理"

    ''' <summary>
    ''' Puts the parent's bonus rate table on the sheet, in GyoID order, and shows the start date
    ''' of the period it applies to.
    ''' </summary>
    Private Sub InitData()

        Try
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm
            Dim spreadData As NkyShoyoGensenKouranData = frm.NkyZeiritsuInfoData.NkyShoyoGensenKouranData

            'シートのデータを一旦クリア
            SheetEditStrat(Nothing, Me.shtShoyoRate)
            Me.shtShoyoRate.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, Me.shtShoyoRate.MaxColumns - 1, Me.shtShoyoRate.MaxRows - 1))

            If 0 < spreadData.M_NkyShoyoGensenKouran.Count Then

                ' Rows are merged back ordered by GyoID, so sheet row i holds the i-th GyoID.
                Dim sortData As New DataSet()
                sortData.Merge(spreadData.M_NkyShoyoGensenKouran)
                spreadData.M_NkyShoyoGensenKouran.Clear()
                spreadData.Merge(sortData.Tables(0).Select(String.Empty, "GyoID"))

                For i As Integer = 0 To spreadData.M_NkyShoyoGensenKouran.Rows.Count - 1

                    '追加行処理
                    If i >= shtShoyoRate.MaxRows Then
                        AddFlexibleRow(Me.btnAffirmation, Me.shtShoyoRate, 1)
                    End If

                    Dim kouranRow As NkyShoyoGensenKouranData.M_NkyShoyoGensenKouranRow = spreadData.M_NkyShoyoGensenKouran(i)
                    shtShoyoRate.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(ShoyoGensenKouranColumn.GensenZeiRitsu, i), kouranRow.NGensenZeiRitsu)
                    For fuyo As Integer = 0 To 7
                        shtShoyoRate.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(ShoyoGensenKouranColumn.ShahoKojoFuyo0 + fuyo, i), kouranRow("ShahoKojoFuyo" & fuyo))
                    Next

                Next

                '適用期間をタイトル部に描画
                Dim dateUtility As New DateUtil
                Dim nengaph As Date = Date.ParseExact(spreadData.M_NkyShoyoGensenKouran(0).StartYmd, "yyyyMMdd", Nothing)
                Me.lblTekiyoDate.Text = String.Format("【{0}以後適用分】", dateUtility.ToJapaneseEra(nengaph).Text)

            End If

            shtShoyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            Me.shtShoyoRate.Focus()

        Catch ex As Exception

            ShowExceptionMessage(ex)

        Finally
            SheetEditEnd(shtShoyoRate, False)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True at the first rate that stands on more than one row, after marking those cells
    ''' and showing the message. Blank rates are skipped.
    ''' </summary>
    Private Function DataCheck() As Boolean

        Dim frm As frmNkyZeiritsuInfo = Me.ParentForm
        Dim col As Integer = ShoyoGensenKouranColumn.GensenZeiRitsu

        For i As Integer = 0 To Me.shtShoyoRate.MaxRows - 2
            If String.Empty.Equals(NStr(Me.shtShoyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(col, i))).TrimEnd) Then
                Continue For
            End If
            Dim found As Boolean = False
            For compareI As Integer = i + 1 To Me.shtShoyoRate.MaxRows - 1
                If String.Empty.Equals(NStr(Me.shtShoyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(col, compareI))).TrimEnd) = False _
                    AndAlso NDec(Me.shtShoyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(col, i))) = NDec(Me.shtShoyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(col, compareI))) Then
                    Me.shtShoyoRate.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(col, i))
                    Me.shtShoyoRate.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(col, compareI))
                    found = True
                End If
            Next
            If found Then
                Me.shtShoyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(col, i)
                Me.shtShoyoRate.Focus()
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_GensenZeiRitsuDuplicate", "", "", "", "", "", "")
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Writes the sheet back into the parent's table: rows with a rate, sorted by rate, GyoID 1..n,
    ''' all with the StartYmd of the loaded table's first row and an open end.
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean

        Try
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm
            Dim spreadData As NkyShoyoGensenKouranData = frm.NkyZeiritsuInfoData.NkyShoyoGensenKouranData

            ' Read before Clear; with an empty table the rows typed take the business year's start.
            Dim wsTekiyoStartya As String = frm.UserContext.JigyoStartYmd
            If 0 < spreadData.M_NkyShoyoGensenKouran.Count Then
                wsTekiyoStartya = CStr(spreadData.M_NkyShoyoGensenKouran.Rows(0).Item("StartYmd"))
            End If

            spreadData.M_NkyShoyoGensenKouran.Clear()

            '税率の昇順でソート
            Dim items() As GrapeCity.Win.ElTabelle.SortItem = {New GrapeCity.Win.ElTabelle.SortItem(ShoyoGensenKouranColumn.GensenZeiRitsu, False, GrapeCity.Win.ElTabelle.SortOrder.Ascending)}
            Me.shtShoyoRate.Sort(items)

            Dim rowid As Integer = 0
            For row As Integer = 0 To Me.shtShoyoRate.MaxRows - 1
                If String.Empty.Equals(NStr(Me.shtShoyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(ShoyoGensenKouranColumn.GensenZeiRitsu, row))).TrimEnd) Then
                    Continue For
                End If

                Dim kouranRow As NkyShoyoGensenKouranData.M_NkyShoyoGensenKouranRow = spreadData.M_NkyShoyoGensenKouran.NewM_NkyShoyoGensenKouranRow
                kouranRow.NJimushoID = frm.UserContext.JimushoID
                rowid += 1
                kouranRow.NGyoID = rowid
                kouranRow.NStartYmd = wsTekiyoStartya
                kouranRow.NEndYmd = "99999999"
                kouranRow.NGensenZeiRitsu = NDec(Me.shtShoyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(ShoyoGensenKouranColumn.GensenZeiRitsu, row)))
                For fuyo As Integer = 0 To 7
                    Dim value As Object = Me.shtShoyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(ShoyoGensenKouranColumn.ShahoKojoFuyo0 + fuyo, row))
                    kouranRow("ShahoKojoFuyo" & fuyo) = If(IsDBNull(value), value, NStr(value).Trim)
                Next

                spreadData.M_NkyShoyoGensenKouran.AddM_NkyShoyoGensenKouranRow(kouranRow)
            Next

            Return True

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' ファンクションキーバー設定処理
    ''' </summary>
    ''' <param name="flg">False: the row keys are taken away. True: they are offered.</param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        Try
            Dim frm As frmNkyZeiritsuInfo = Me.ParentForm

            If flg = True Then
                frm.UclBaseFunctionControl.F6KeyText = "行追加"
                frm.UclBaseFunctionControl.F6Enabled = True
                frm.UclBaseFunctionControl.F7KeyText = "行挿入"
                frm.UclBaseFunctionControl.F7Enabled = True

                ' Delete is offered only while more than one row has a rate.
                Dim wscntRow As Integer = 0
                For i As Integer = 0 To Me.shtShoyoRate.MaxRows - 1
                    If String.Empty.Equals(NStr(Me.shtShoyoRate.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(ShoyoGensenKouranColumn.GensenZeiRitsu, i))).TrimEnd) = False Then
                        wscntRow += 1
                    End If
                Next
                If wscntRow > 1 Then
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

            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' An edited rate clears the duplicate marks.
    ''' </summary>
    Private Sub shtShoyoRate_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtShoyoRate.ValueChanged

        If Me.shtShoyoRate.ActivePosition.Column = ShoyoGensenKouranColumn.GensenZeiRitsu Then
            ErrorChange()
        End If

    End Sub

    ''' <summary>
    ''' エラー色解除
    ''' </summary>
    Protected Sub ErrorChange()

        For row As Integer = 0 To Me.shtShoyoRate.MaxRows - 1
            Me.shtShoyoRate.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(ShoyoGensenKouranColumn.GensenZeiRitsu, row))
        Next

    End Sub

    ''' <summary>
    ''' Tab enters the sheet at its first cell, Shift+Tab at the last visible cell of its last row.
    ''' </summary>
    Private Sub shtShoyoRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShoyoRate.Enter
        Try
            If LastKeyData = (Keys.Tab Or Keys.Shift) Then
                Dim wsColumn As Integer = Me.shtShoyoRate.MaxColumns - 1
                Do While Me.shtShoyoRate.Columns(wsColumn).Hidden
                    wsColumn = wsColumn - 1
                Loop
                Me.shtShoyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(wsColumn, Me.shtShoyoRate.MaxRows - 1)
            ElseIf LastKeyData = Keys.Tab Then
                Me.shtShoyoRate.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If
            ClearLastKey()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F8 follows the current count of rows with a rate.
    ''' </summary>
    Private Sub shtShoyoRate_LeaveCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShoyoRate.LeaveCell

        Try
            SetFunctionKey(True)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

End Class
