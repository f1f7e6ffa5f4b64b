' Edits the formulas of the payment items, up to five terms each, for one employment class at a
' time, in a grid. Each payment item is one row, terms sit in columns 0, 2, 4, 6 and 8, and
' operators sit in the odd columns between them. Loading takes the data sets from the owning entry
' form, then fills the class combo, the row headers and five identical term lists. It then paints
' the shown class's formula rows into the grid and locks rows that may not be edited. Term cells
' are checked as the user leaves them; switching class, F6 and closing check the whole grid, then
' write it back into the formula and payment rows. nkyKoyouKbnID decides which formula rows every
' query sees, so it must still name the displayed class when the grid is written back.
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("11.3.0")> _
Public Class frmNkyKyuyoShikyuKeisan
    Inherits frmNkyBase

    ''' <summary>
    ''' Data sets taken from the owner form in FormLoad; the grid is filled from their rows and
    ''' edits are written back into the same tables reached through these references.
    ''' </summary>
    Private nkyKyuyoKeisanShiki As NkyKyuyoKeisanShikiData
    Private nkyKyuyoShikyu As NkyKyuyoShikyuData
    Private nkyKyuyoKintai As NkyKyuyoKintaiData
    Private nkyKyuyoTanka As NkyKyuyoTankaData
    Private nkyKyuyoYuukyu As NkyKyuyoYuukyuData
    Private nkyKyuyoKeisanUchiwake As NkyKyuyoKeisanUchiwakeData
    Private nkyKyuyoKoumokuZokusei As NkyKyuyoKoumokuZokuseiData
    Private nkyKoyouKbn As NkyKoyouKbnData
    '単価ロジック設定項目 
    Private tankaSikiData As New DataSet
    ''' <summary>
    ''' ID of the employment class whose formulas are on screen. Every formula and breakdown query
    ''' filters on it, so it may change only after the grid has been written back to the previous
    ''' class (see PageSeitei).
    ''' </summary>
    Private nkyKoyouKbnID As Integer
    ''' <summary>
    ''' The combo index is kept so SelectedIndexChanged can put the selection back when validation
    ''' rejects a class change.
    ''' </summary>
    Private nkyKoyouKbnIDx As Integer '表示区分IDのIndex
    ''' <summary>
    ''' Filter value used only by KyuyoKoumokuZokuseiData.
    ''' </summary>
    Private nKyKoumokuZokuseiCode As String
    ''' <summary>
    ''' Shared editors for term columns 0, 2, 4, 6 and 8. All five always hold the same entries in
    ''' the same order, because they are cleared together and filled only through GetComboxKeisan
    ''' and GetDoroppudaun, so an index or code found in one is valid in the others.
    ''' </summary>
    Private cboKeisan1 As New SuperiorComboEditor
    Private cboKeisan2 As New SuperiorComboEditor
    Private cboKeisan3 As New SuperiorComboEditor
    Private cboKeisan4 As New SuperiorComboEditor
    Private cboKeisan5 As New SuperiorComboEditor
    ''' <summary>
    ''' False until FormLoad has finished and while the class combo is being set back by code;
    ''' SelectedIndexChanged then skips validation once and sets it True again.
    ''' </summary>
    Private isFlg As Boolean = False
    ''' <summary>
    ''' Cell last marked in error by a term check. LeaveCell and a class change clear that mark, and
    ''' LeaveCell sends the cursor back here when the check fails.
    ''' </summary>
    Private clearRow As Integer
    Private clearColumn As Integer
    ''' <summary>
    ''' True while the cell at clearColumn/clearRow carries an error mark set during ChkNyuryoku.
    ''' </summary>
    Private errFlg As Boolean = False
    'add 2017.04.24
    Private errKoumokuFlg As Boolean = False
    ''' <summary>
    ''' False while the form loads, so the SelectedIndexChanged raised when GetKoyouKbn selects the
    ''' first class does nothing.
    ''' </summary>
    Private loadFlg As Boolean

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows a wait dialog and loads all data inside an edit bracket on the grid. SheetEditEnd and
    ''' loadFlg = True sit in Finally, so the grid bracket is closed and class changes are handled
    ''' even if loading throws.
    ''' </summary>
    Private Sub frmNkyKyuyoShikyuKeisan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dialog As JalnorexProgressDialog
        Try
            loadFlg = False
            dialog = New JalnorexProgressDialog
            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

            dialog.Show(Me)

            NkyCommon.SheetEditStrat(Nothing, shtSikyuKeisan)

            ' Tab moves from cell to cell inside the grid, so keyboard users go through the term
            ' cells in order.
            shtSikyuKeisan.Controller.InitSheet()
            shtSikyuKeisan.Controller.IsCellMoveOnTab = True
            shtSikyuKeisan.Controller.IsMoveOnTab = True

            'フォームロード処理
            Call FormLoad()

            ' Validation on a class change runs only while this is True, so the combo changes made
            ' during FormLoad are never checked as user changes.
            isFlg = True

            'ファンクション設定処理
            Call SetFunctionKey()

            'フォーカスを先頭行へ 
            Dim i As Integer = shtSikyuKeisan.ActivePosition.Row
            ' Moves the active cell to column 0 of whatever row is active, when a row is active at
            ' all.
            If (i > -1) Then
                shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
            End If

            dialog.Close()
            dialog.Dispose()
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            Call NkyCommon.SheetEditEnd(shtSikyuKeisan, False)
            loadFlg = True
        End Try
    End Sub

    ''' <summary>
    ''' 表示区分変更（ｺﾝﾎﾞ)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.SelectedIndexChanged
        Try
            'add start 2017.1.20
            If Not loadFlg Then
                Return
            End If
            'add end 2017.1.20
            NkyCommon.SheetEditStrat(Nothing, shtSikyuKeisan)
            'add 2017.03.30
            If errFlg AndAlso isFlg Then
                shtSikyuKeisan.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(clearColumn, clearRow))
                errFlg = False
            End If
            'add 2017.04.24
            If errKoumokuFlg AndAlso isFlg Then
                Call ErrorsBlackColor()
                errKoumokuFlg = False
            End If
            ' Normal path: check the active cell and every row, then save the shown class and
            ' display the new one. On failure isFlg is set False and the combo goes back to
            ' nkyKoyouKbnIDx. That raises this handler again, which skips the checks, only
            ' restores isFlg, and leaves the grid as the user left it.
            If isFlg Then
                If ChkNyuryoku() Then
                    If ChkErr() Then
                        Call PageSeitei()
                    Else
                        isFlg = False
                        cboKoyouKbn.SelectedIndex = nkyKoyouKbnIDx
                    End If
                Else
                    isFlg = False
                    cboKoyouKbn.SelectedIndex = nkyKoyouKbnIDx
                End If
            Else
                isFlg = True
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            Call NkyCommon.SheetEditEnd(shtSikyuKeisan, False)
        End Try
    End Sub

    ''' <summary>
    ''' コンボを選択中に表示区分IDを変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.MouseEnter
        Try
            ' These input handlers refresh nkyKoyouKbnID and nkyKoyouKbnIDx from the current
            ' selection, which SelectedIndexChanged relies on for saving and reverting; the -1
            ' guard avoids reading an entry when nothing is selected.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' コンボを選択中に表示区分IDを変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKoyouKbn.KeyDown
        Try
            ' Same refresh of the stored class ID and index as on mouse enter.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub cboKoyouKbn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKoyouKbn.KeyUp
        Try
            ' Same refresh of the stored class ID and index as on mouse enter.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' コンボを選択中に表示区分IDを変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboKoyouKbn.MouseWheel
        Try
            ' Same refresh of the stored class ID and index as on mouse enter.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 内訳
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoShikyuKeisan_F6KeyDown() Handles uclBaseFunction.F6KeyDown
        Try
            Dim dialog As JalnorexProgressDialog
            dialog = New JalnorexProgressDialog
            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

            dialog.Show(Me)

            'エラーが発生している項目をすべて通常色に戻す
            btnAffirmation.Focus()
            ErrorsBlackColor()

            ' The breakdown dialog opens only when the active cell and every row pass; SaveData
            ' first writes the grid into the data sets, so the dialog works on the current
            ' formulas of class nkyKoyouKbnID.
            If ChkNyuryoku() Then
                If ChkErr() Then
                    Call SaveData()
                    'フォームの表示
                    Dim wndNextForm As New frmNkyKyuyoShikyuUchiwake
                    wndNextForm.MKoyouKbnID = nkyKoyouKbnID
                    dialog.Close()
                    dialog.Dispose()
                    ' On Cancel the term lists are rebuilt, because GetComboxUchiwake reads
                    ' breakdown rows as they now stand, and the grid is repainted from the formula
                    ' rows. The lists are cleared first because GetComboxKeisan only appends.
                    If FormController.Instance.ShowDialog(wndNextForm, Me.Owner, Nothing) = Windows.Forms.DialogResult.Cancel Then
                        NkyCommon.SheetEditStrat(Nothing, shtSikyuKeisan)
                        cboKeisan1.Items.Clear()
                        cboKeisan2.Items.Clear()
                        cboKeisan3.Items.Clear()
                        cboKeisan4.Items.Clear()
                        cboKeisan5.Items.Clear()
                        Call GetComboxKeisan()
                        Call GetCboText()
                    End If
                End If
            End If
            dialog.Close()
            dialog.Dispose()
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            Call NkyCommon.SheetEditEnd(shtSikyuKeisan, False)
        End Try
    End Sub

    Private Sub shtSikyuKeisan_LeaveCell(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtSikyuKeisan.LeaveCell
        Try
            'add 2017.03.30
            If errFlg Then
                shtSikyuKeisan.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(clearColumn, clearRow))
                errFlg = False
            End If
            ' When the cell being left fails, the move target is replaced by the flagged cell, so
            ' the cursor stays where the error is.
            If ChkNyuryoku() = True Then
            Else
                e.NewPosition = New GrapeCity.Win.ElTabelle.Position(clearColumn, clearRow)
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyKyuyoShikyuKeisan_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            'エラーが発生している項目をすべて通常色に戻す
            btnAffirmation.Focus()
            ErrorsBlackColor()
            ' Closing runs the same checks as F6. When they pass, SaveData writes the grid into
            ' the data sets; otherwise the close is cancelled and the marked cell keeps focus.
            If ChkNyuryoku() Then
                If ChkErr() Then
                    'エラー未発生の場合データ保存
                    Dim dialog As JalnorexProgressDialog
                    dialog = New JalnorexProgressDialog
                    dialog.UseWaitMessage = True
                    dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

                    dialog.Show(Me)
                    Call SaveData()
                    dialog.Close()
                    dialog.Dispose()
                Else
                    e.Cancel = True
                    Return
                End If
            Else
                e.Cancel = True
                Return
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally

        End Try
    End Sub

    Private ReadOnly Property KyuyoShikyuYoyakuData() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            ' Reserved payment items: category '3' rows with an attribute code, sorted by that
            ' code. They fill grid rows 0 to Length-1 in this order, and every member that maps a
            ' grid row to an item relies on the same order.
            Dim searchStr As String = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            Return nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(searchStr, "KoumokuZokuseiCode")
        End Get
    End Property

    Private ReadOnly Property KyuyoShikyuYuzaData() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            ' User payment items: category '3' rows without an attribute code, sorted by
            ' HyojiJunjo. The user item at index l sits on grid row l plus the reserved count.
            Dim searchStr As String = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NULL"
            Return nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(searchStr, "HyojiJunjo")
        End Get
    End Property


    Private ReadOnly Property KoyouKbnData() As NkyKoyouKbnData.M_NkyKoyouKbnRow()
        Get
            ' Employment classes whose trimmed name is not blank, in ID order; this is also the
            ' combo order.
            Dim searchStr As String = "TRIM(KOYOUKBNNAME) <> ''"
            Return nkyKoyouKbn.M_NkyKoyouKbn.Select(searchStr, "KoyouKbnID")
        End Get
    End Property

    Private ReadOnly Property KyuyoKeisanShikiData() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' Formula rows of the shown class for payment items, sorted by item ID, then term
            ' number. The query runs again on each access with the current nkyKoyouKbnID, so an
            ' index taken from one access matches another only while that ID is unchanged.
            Dim searchStr As String = "KOYOUKBNID = '" & nkyKoyouKbnID & "'" & _
             "AND KOUMOKUKBN = '3'"
            Return nkyKyuyoKeisanShiki.M_NkyKyuyoKeisanShiki.Select(searchStr, "KoumokuID , KeisanShikiID")
        End Get
    End Property

    Private ReadOnly Property KyuyoKeisanShikiData_KeisanKoumoku1(ByVal row As Integer) As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' Term-1 rows of one payment item across all employment classes. The argument is an
            ' item ID, not a grid row; GetNKeisanShikiUseFlgValue passes KoumokuID.
            Dim searchStr As String = "KEISANSHIKIID = '1' AND KOUMOKUID = '" & row & "' AND KOUMOKUKBN = '3'"
            Return nkyKyuyoKeisanShiki.M_NkyKyuyoKeisanShiki.Select(searchStr, "KOYOUKBNID")
        End Get
    End Property

    Private ReadOnly Property KyuyoKintaiYoyakuData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' Attendance items in use that have an attribute code, by code; they come first in the
            ' term lists.
            Dim searchStr As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NOT NULL AND KOUMOKUUSEFLG = TRUE"
            Return nkyKyuyoKintai.M_NkyKyuyoKintai.Select(searchStr, "KoumokuZokuseiCode")
        End Get
    End Property

    Private ReadOnly Property KyuyoKintaiYuuzaData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' Attendance items in use without an attribute code, by HyojiJunjo; they follow the
            ' coded ones.
            Dim searchStr As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NULL AND KOUMOKUUSEFLG = TRUE"
            Return nkyKyuyoKintai.M_NkyKyuyoKintai.Select(searchStr, "HyojiJunjo")
        End Get
    End Property


    Private ReadOnly Property KyuyoTankaYoyakuData() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            ' Unit-price items in use with an attribute code, by code.
            Dim searchStr As String = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE IS NOT NULL AND KOUMOKUUSEFLG = TRUE"
            Return nkyKyuyoTanka.M_NkyKyuyoTanka.Select(searchStr, "KoumokuZokuseiCode")
        End Get
    End Property

    Private ReadOnly Property KyuyoTankaYuuzaData() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            ' Unit-price items in use without an attribute code, by HyojiJunjo.
            Dim searchStr As String = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE IS NULL AND KOUMOKUUSEFLG = TRUE"
            Return nkyKyuyoTanka.M_NkyKyuyoTanka.Select(searchStr, "HyojiJunjo")
        End Get
    End Property

    Private ReadOnly Property KyuyoYuukyuData() As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow()
        Get
            ' Category '6' rows with attribute code '003' or '004', by code; only these rows of
            ' that table appear in the term lists.
            Dim searchStr As String = "KOUMOKUKBN = '6' AND (KOUMOKUZOKUSEICODE = '003' OR KOUMOKUZOKUSEICODE = '004')"
            Return nkyKyuyoYuukyu.M_NkyKyuyoYuukyu.Select(searchStr, "KoumokuZokuseiCode")
        End Get
    End Property

    Private ReadOnly Property KyuyoKeisanUchiwakeData() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Get
            ' Breakdown rows of the shown class for payment items whose name is not blank and
            ' whose term number is 1, by item ID; each becomes one term-list entry.
            Dim searchStr As String = "KOYOUKBNID = '" & nkyKoyouKbnID & "'" & _
                                         "AND KOUMOKUKBN = '3'" & _
                                         " AND TRIM(UCHIWAKENAME) <> ''" & _
                                         " AND KEISANSHIKIID = '1'"
            Return nkyKyuyoKeisanUchiwake.M_NkyKyuyoKeisanUchiwake.Select(searchStr, "KoumokuID")
        End Get
    End Property

    Private ReadOnly Property KyuyoKoumokuZokuseiData() As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow()
        Get
            ' Category '1' attribute rows whose code equals nKyKoumokuZokuseiCode.
            Dim searchStr As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE = '" & nKyKoumokuZokuseiCode & "'"
            Return nkyKyuyoKoumokuZokusei.M_NkyKyuyoKoumokuZokusei.Select(searchStr)
        End Get
    End Property

    ''' <summary>
    ''' 「内訳」ボタンのファンクション設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey()
        Try
            'F6キー内訳機能設定
            uclBaseFunction.F6KeyText = "内訳"
            uclBaseFunction.F6Enabled = True
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormLoad()
        ' The owner must be the entry form: CType fails for any other owner, and the exception
        ' reaches the Load handler's message.
        Dim nkyKyuyoInfoEntry As frmNkyKyuyoInfoEntry = CType(Me.Owner, frmNkyKyuyoInfoEntry)
        Me.nkyKyuyoKintai = nkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKintaiData
        Me.nkyKyuyoTanka = nkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoTankaData
        Me.nkyKyuyoYuukyu = nkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoYuukyuData
        Me.nkyKyuyoShikyu = nkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoShikyuData
        Me.nkyKyuyoKeisanShiki = nkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData
        Me.nkyKyuyoKeisanUchiwake = nkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKeisanUchiwakeData
        Me.nkyKyuyoKoumokuZokusei = nkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
        Me.nkyKoyouKbn = nkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKoyouKbnData
        Call InitData()
    End Sub

    Private Sub InitData()
        ' Order matters. The class is chosen first because GetCboText filters on nkyKoyouKbnID.
        ' The term lists must exist before GetCboText matches codes against them. GetSeigyo locks
        ' rows after headers and values are in place.
        Call GetKoyouKbn()
        Call GetKyuyoShikyu()
        Call GetComboxKeisan()
        Call GetCboText()
        Call GetSeigyo()
    End Sub

    ''' <summary>
    ''' 雇用区分のセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetKoyouKbn()
        Dim m_NkyKoyouKbnRow As NkyKoyouKbnData.M_NkyKoyouKbnRow() = KoyouKbnData
        ' Each entry shows the class name and carries the class ID as its description, which
        ' SetNkyKoyouKbnID reads back. The first class becomes the shown one. Selecting index 0
        ' raises SelectedIndexChanged, which returns at once because loadFlg is still False. With
        ' no classes the combo stays empty.
        If 0 < m_NkyKoyouKbnRow.Length Then
            For i As Integer = 0 To m_NkyKoyouKbnRow.Length - 1
                cboKoyouKbn.Items.Add(Nothing, NullReplace.NStr(KoyouKbnData(i).NKoyouKbnName), NullReplace.NInt(KoyouKbnData(i).NKoyouKbnID))
            Next
            nkyKoyouKbnID = m_NkyKoyouKbnRow(0).KoyouKbnID
            cboKoyouKbn.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' 支給より項目名称セット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetKyuyoShikyu()
        Dim M_NkyKyuyoShikyuRowYoyaku As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyuYoyakuData
        Dim m_NkyKyuyoShikyuRowYuza As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyuYuzaData
        ' With no payment items the row headers are left as they are.
        If 0 = M_NkyKyuyoShikyuRowYoyaku.Length AndAlso 0 = m_NkyKyuyoShikyuRowYuza.Length Then
            Return
        Else
            ' Names reserved items on rows 0 to n-1 and user items from row n on, where n is the
            ' reserved count; with 3 reserved items the first user item heads row 3.
            For i As Integer = 0 To M_NkyKyuyoShikyuRowYoyaku.Length - 1
                Dim M_NkyKyuyoShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = M_NkyKyuyoShikyuRowYoyaku(i)
                shtSikyuKeisan.RowHeaders(i).Caption = NullReplace.NStr(M_NkyKyuyoShikyuRowYoyaku(i).NKoumokuName)
                M_NkyKyuyoShikyuRow = Nothing
            Next
            For i As Integer = 0 To m_NkyKyuyoShikyuRowYuza.Length - 1
                Dim M_NkyKyuyoShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = m_NkyKyuyoShikyuRowYuza(i)
                shtSikyuKeisan.RowHeaders(i + M_NkyKyuyoShikyuRowYoyaku.Length).Caption = NullReplace.NStr(m_NkyKyuyoShikyuRowYuza(i).NKoumokuName)
                M_NkyKyuyoShikyuRow = Nothing
            Next
        End If
    End Sub

    ''' <summary>
    ''' 計算式コンボセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetComboxKeisan()
        ' Every list starts with a blank entry at index 0, so clearing a term is an ordinary
        ' choice and chkIntput accepts an empty cell.
        cboKeisan1.Items.Add(String.Empty)
        cboKeisan2.Items.Add(String.Empty)
        cboKeisan3.Items.Add(String.Empty)
        cboKeisan4.Items.Add(String.Empty)
        cboKeisan5.Items.Add(String.Empty)
        cboKeisan1.ItemHeight = 15
        cboKeisan2.ItemHeight = 15
        cboKeisan3.ItemHeight = 15
        cboKeisan4.ItemHeight = 15
        cboKeisan5.ItemHeight = 15
        cboKeisan1.MaxDropDownItems = 22
        cboKeisan2.MaxDropDownItems = 22
        cboKeisan3.MaxDropDownItems = 22
        cboKeisan4.MaxDropDownItems = 22
        cboKeisan5.MaxDropDownItems = 22
        ' Entries are appended in a fixed order: attendance, unit price, paid leave, breakdowns.
        ' Each is added to all five lists at once, so their indexes stay aligned.
        Call GetComboxKintai()
        Call GetComboxTanka()
        Call GetComboxYuukyu()
        Call GetComboxUchiwake()
        ' One editor object serves a column on every row, so rebuilding a list changes the choices
        ' for that whole column.
        For i As Integer = 0 To shtSikyuKeisan.MaxRows - 1
            shtSikyuKeisan(0, i).Editor = cboKeisan1
            shtSikyuKeisan(2, i).Editor = cboKeisan2
            shtSikyuKeisan(4, i).Editor = cboKeisan3
            shtSikyuKeisan(6, i).Editor = cboKeisan4
            shtSikyuKeisan(8, i).Editor = cboKeisan5
        Next

    End Sub

    ''' <summary>
    ''' 勤怠のコンボセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetComboxKintai()
        Dim m_NkyKyuyoKintaiRowYoyaku As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYoyakuData
        Dim m_NkyKyuyoKintaiRowYuza As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYuuzaData
        Dim hyojiJunjo As Integer
        Dim txt As String
        '予約項目取得
        For i As Integer = 0 To m_NkyKyuyoKintaiRowYoyaku.Length - 1
            Dim M_NkyKyuyoKintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = m_NkyKyuyoKintaiRowYoyaku(i)
            If NullReplace.NBool(M_NkyKyuyoKintaiRow.NKoumokuUseFlg) Then
                ' The entry code is the category digit followed by the item ID, read as one
                ' number: category '1' with ID 5 gives 15. UpdateKyuyoKeisanShiki later splits
                ' such a code into its first character and the rest.
                hyojiJunjo = NullReplace.NInt(NullReplace.NStr(M_NkyKyuyoKintaiRow.NKoumokuKbn) & NullReplace.NStr(M_NkyKyuyoKintaiRow.NKoumokuID))
                ' Reserved entries are labelled with the category word and the item name only.
                txt = "勤怠 " & NullReplace.NStr(M_NkyKyuyoKintaiRow.NKoumokuName)
                Call GetDoroppudaun(txt, hyojiJunjo)
            End If
            M_NkyKyuyoKintaiRow = Nothing
        Next
        '有り項目取得
        For i As Integer = 0 To m_NkyKyuyoKintaiRowYuza.Length - 1
            Dim M_NkyKyuyoKintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = m_NkyKyuyoKintaiRowYuza(i)
            If NullReplace.NBool(M_NkyKyuyoKintaiRow.NKoumokuUseFlg) Then
                Dim joji As Integer = NullReplace.NInt(m_NkyKyuyoKintaiRowYuza(i).NHyojiJunjo)
                hyojiJunjo = NullReplace.NInt(NullReplace.NStr(M_NkyKyuyoKintaiRow.NKoumokuKbn) & NullReplace.NStr(M_NkyKyuyoKintaiRow.NKoumokuID))
                ' User entries also show their display order padded to two digits: HyojiJunjo 7
                ' gives the label '勤怠07 ' followed by the name.
                txt = "勤怠" & NullReplace.NStr(joji).PadLeft(2, "0"c) & " " & NullReplace.NStr(M_NkyKyuyoKintaiRow.NKoumokuName)
                Call GetDoroppudaun(txt, hyojiJunjo)
            End If
            M_NkyKyuyoKintaiRow = Nothing
        Next
    End Sub

    ''' <summary>
    ''' 単価のコンボセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetComboxTanka()
        Dim m_NkyKyuyoTankaRowYoyaku As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = KyuyoTankaYoyakuData
        Dim m_NkyKyuyoTankaRowYuza As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = KyuyoTankaYuuzaData
        Dim hyojiJunjo As Integer
        Dim txt As String
        '予約項目取得
        For i As Integer = 0 To m_NkyKyuyoTankaRowYoyaku.Length - 1
            Dim M_NkyKyuyoTankaRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow = m_NkyKyuyoTankaRowYoyaku(i)
            If NullReplace.NBool(M_NkyKyuyoTankaRow.NKoumokuUseFlg) Then
                ' Codes here start with the unit-price category digit; ChkZangyo and ChkFuZangyo
                ' recognise a chosen unit price by a leading '2'.
                hyojiJunjo = NullReplace.NInt(NullReplace.NStr(M_NkyKyuyoTankaRow.NKoumokuKbn) & NullReplace.NStr(M_NkyKyuyoTankaRow.NKoumokuID))
                txt = "単価 " & NullReplace.NStr(M_NkyKyuyoTankaRow.NKoumokuName)
                Call GetDoroppudaun(txt, hyojiJunjo)
            End If
            M_NkyKyuyoTankaRow = Nothing
        Next
        '有り項目取得
        For i As Integer = 0 To m_NkyKyuyoTankaRowYuza.Length - 1
            Dim M_NkyKyuyoTankaRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow = m_NkyKyuyoTankaRowYuza(i)
            If NullReplace.NBool(M_NkyKyuyoTankaRow.NKoumokuUseFlg) Then
                Dim joji As Integer = NullReplace.NInt(m_NkyKyuyoTankaRowYuza(i).NHyojiJunjo)
                hyojiJunjo = NullReplace.NInt(NullReplace.NStr(M_NkyKyuyoTankaRow.NKoumokuKbn) & NullReplace.NStr(M_NkyKyuyoTankaRow.NKoumokuID))
                ' User unit-price labels carry the two-digit display order, as for attendance.
                txt = "単価" & NullReplace.NStr(joji).PadLeft(2, "0"c) & " " & NullReplace.NStr(M_NkyKyuyoTankaRow.NKoumokuName)
                Call GetDoroppudaun(txt, hyojiJunjo)
            End If
            M_NkyKyuyoTankaRow = Nothing
        Next
    End Sub

    ''' <summary>
    ''' 有給のコンボセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetComboxYuukyu()
        Dim m_NkyKyuyoYuukyuRowArray As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow() = KyuyoYuukyuData
        For i As Integer = 0 To m_NkyKyuyoYuukyuRowArray.Length - 1
            Dim M_NkyKyuyoYuukyuRow As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow = m_NkyKyuyoYuukyuRowArray(i)
            ' Paid-leave entries are added without a use-flag check; their code is built the same
            ' way as for attendance.
            Dim hyojiJunjo As Integer = NullReplace.NInt(NullReplace.NStr(M_NkyKyuyoYuukyuRow.NKoumokuKbn) & NullReplace.NStr(M_NkyKyuyoYuukyuRow.NKoumokuID))
            Dim txt As String = "有休 " & NullReplace.NStr(M_NkyKyuyoYuukyuRow.NKoumokuName)
            Call GetDoroppudaun(txt, hyojiJunjo)
            M_NkyKyuyoYuukyuRow = Nothing
        Next
    End Sub

    Private Sub GetComboxUchiwake()
        Dim value As Integer
        Dim txt As String
        For i As Integer = 0 To KyuyoKeisanUchiwakeData.Length - 1
            Dim wake As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow = KyuyoKeisanUchiwakeData(i)
            ' Breakdown codes are '9' followed by the item ID: ID 3 gives 93 and the label '内訳03 '
            ' plus its name. The leading 9 is what ChkZangyo and ChkFuZangyo test for.
            value = NullReplace.NInt("9" & NullReplace.NStr(wake.NKoumokuID))
            txt = "内訳" & NullReplace.NStr(wake.NKoumokuID).PadLeft(2, "0"c) & " " & NullReplace.NStr(wake.NUchiwakeName)

            Call GetDoroppudaun(txt, value)
            wake = Nothing
        Next
    End Sub

    ''' <summary>
    ''' コンボにテキストをセット
    ''' </summary>
    ''' <param name="val">テキスト</param>
    ''' <remarks></remarks>
    Private Sub GetDoroppudaun(ByVal val As String, ByVal code As Integer)
        ' Adds one entry, with label val and code code, to all five term lists in the same
        ' position.
        cboKeisan1.Items.Add(Nothing, val, code)
        cboKeisan2.Items.Add(Nothing, val, code)
        cboKeisan3.Items.Add(Nothing, val, code)
        cboKeisan4.Items.Add(Nothing, val, code)
        cboKeisan5.Items.Add(Nothing, val, code)
    End Sub

    Private Sub GetNothing()
        ' Resets the grid before repainting so that no values of the previously shown class
        ' remain. Term cells become blank and operator cells 1, 3, 5 and 7 get the value "0".
        For i As Integer = 0 To shtSikyuKeisan.MaxRows - 1
            shtSikyuKeisan(0, i).Text = String.Empty
            shtSikyuKeisan(2, i).Text = String.Empty
            shtSikyuKeisan(4, i).Text = String.Empty
            shtSikyuKeisan(6, i).Text = String.Empty
            shtSikyuKeisan(8, i).Text = String.Empty
            shtSikyuKeisan(1, i).Value = "0"
            shtSikyuKeisan(3, i).Value = "0"
            shtSikyuKeisan(5, i).Value = "0"
            shtSikyuKeisan(7, i).Value = "0"
        Next
    End Sub

    ''' <summary>
    ''' 各支給項目の計算式情報をコンボにセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetCboText()
        ' The grid is cleared first; if the shown class has no formula rows it stays blank.
        GetNothing()
        If Not 0 < KyuyoKeisanShikiData.Length Then
            Return
        End If
        Dim pKoumkoKbn As String
        Dim keisanShikiID As Integer
        Dim pEnzanshiKbn As String
        Dim parameterKbn As String
        Dim parameterKoumokuID As Integer
        Dim koumokuID As Integer
        Dim parameterKoteichi As Object
        Dim rowCount As Integer '予約数
        ' The reserved count is the offset of the first user-item row.
        rowCount = KyuyoShikyuYoyakuData.Length
        ' Each formula row is matched to its grid row by item ID. ParameterKbn '0' means a fixed
        ' value, shown formatted as money; '1' means a referenced item, shown by its term-list
        ' label; any other value leaves the term blank. The operator is written for every matched
        ' row.
        For j As Integer = 0 To KyuyoKeisanShikiData.Length - 1
            keisanShikiID = NullReplace.NInt(KyuyoKeisanShikiData(j).NKeisanShikiID)
            pEnzanshiKbn = NullReplace.NStr(KyuyoKeisanShikiData(j).NParameterEnzanshiKbn).TrimEnd
            parameterKbn = NullReplace.NStr(KyuyoKeisanShikiData(j).NParameterKbn).TrimEnd
            pKoumkoKbn = NullReplace.NStr(KyuyoKeisanShikiData(j).NParameterKoumokuKbn).TrimEnd
            parameterKoumokuID = NullReplace.NInt(KyuyoKeisanShikiData(j).NParameterKoumokuID)
            koumokuID = NullReplace.NInt(KyuyoKeisanShikiData(j).NKoumokuID)
            parameterKoteichi = KyuyoKeisanShikiData(j).NParameterKoteichi
            '予約行のセット
            For k As Integer = 0 To KyuyoShikyuYoyakuData.Length - 1
                Dim m_NkyKyuyoShikyuRowYoyaku As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = KyuyoShikyuYoyakuData(k)
                If NullReplace.NInt(m_NkyKyuyoShikyuRowYoyaku.NKoumokuID) = koumokuID Then
                    ' A single formula row matches at most one reserved row, since each item ID
                    ' heads its own row.
                    If "0".Equals(parameterKbn) Then
                        SetDoroppudaunText(keisanShikiID, parameterKoteichi, k)
                    ElseIf "1".Equals(parameterKbn) Then
                        SetValue(keisanShikiID, k, pKoumkoKbn, parameterKoumokuID)
                    End If
                    Call GetSiki(pEnzanshiKbn, keisanShikiID, k)
                End If
                m_NkyKyuyoShikyuRowYoyaku = Nothing
            Next
            '有り項目セット
            For l As Integer = 0 To KyuyoShikyuYuzaData.Length - 1
                Dim M_NkyKyuyoShikyuRowYuza As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = KyuyoShikyuYuzaData(l)
                If NullReplace.NInt(M_NkyKyuyoShikyuRowYuza.NKoumokuID) = koumokuID Then
                    If "0".Equals(parameterKbn) Then
                        SetDoroppudaunText(keisanShikiID, parameterKoteichi, l + rowCount)
                    ElseIf "1".Equals(parameterKbn) Then
                        Call SetValue(keisanShikiID, l + rowCount, pKoumkoKbn, parameterKoumokuID)
                    End If
                    Call GetSiki(pEnzanshiKbn, keisanShikiID, l + rowCount)
                End If
                M_NkyKyuyoShikyuRowYuza = Nothing
            Next
        Next
    End Sub

    Private Sub SetDoroppudaunText(ByVal KeisanShikiID As Integer, ByVal val As Object, ByVal row As Integer)
        ' Term n goes to column 2(n-1), so term 3 lands in column 4. A DBNull fixed value leaves
        ' the cell blank, and term numbers outside 1 to 5 are ignored.
        If val IsNot DBNull.Value Then
            Select Case KeisanShikiID
                Case 1
                    shtSikyuKeisan(0, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
                Case 2
                    shtSikyuKeisan(2, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
                Case 3
                    shtSikyuKeisan(4, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
                Case 4
                    shtSikyuKeisan(6, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
                Case 5
                    shtSikyuKeisan(8, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
            End Select
        End If
    End Sub

    Private Sub SetValue(ByVal KeisanShikiID As Integer, ByVal row As Integer, ByVal pKoumkoKbn As String, ByVal ParameterKoumokuID As Integer)
        ' Finds the term-list entry whose code equals the category followed by the item ID ('2'
        ' and 12 give 212) and shows its label in the term's column. The scan does not stop, so
        ' the last matching entry wins; with no match the cell keeps the blank GetNothing gave it.
        Select Case KeisanShikiID
            Case 1
                For i As Integer = 0 To cboKeisan1.Items.Count - 1
                    If NullReplace.NInt(cboKeisan1.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisan(0, row).Text = NullReplace.NStr(cboKeisan1.Items(i).Content)
                    End If
                Next
            Case 2
                For i As Integer = 0 To cboKeisan2.Items.Count - 1
                    If NullReplace.NInt(Me.cboKeisan2.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisan(2, row).Text = NullReplace.NStr(cboKeisan2.Items(i).Content)
                    End If
                Next
            Case 3
                For i As Integer = 0 To cboKeisan3.Items.Count - 1
                    If NullReplace.NInt(cboKeisan3.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisan(4, row).Text = NullReplace.NStr(cboKeisan3.Items(i).Content)
                    End If
                Next
            Case 4
                For i As Integer = 0 To cboKeisan4.Items.Count - 1
                    If NullReplace.NInt(cboKeisan4.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisan(6, row).Text = NullReplace.NStr(cboKeisan4.Items(i).Content)
                    End If
                Next
            Case 5
                For i As Integer = 0 To cboKeisan5.Items.Count - 1
                    If NullReplace.NInt(cboKeisan5.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisan(8, row).Text = NullReplace.NStr(cboKeisan5.Items(i).Content)
                    End If
                Next
        End Select
    End Sub

    Private Sub GetSiki(ByVal pEnzanshiKbn As String, ByVal KeisanShikiID As Integer, ByVal row As Integer)
        Dim siki As String = Nothing
        ' Maps operator codes 1 to 4 to ＋ － × ÷; any other code leaves siki as Nothing.
        If "1".Equals(pEnzanshiKbn) Then
            siki = "＋"
        ElseIf "2".Equals(pEnzanshiKbn) Then
            siki = "－"
        ElseIf "3".Equals(pEnzanshiKbn) Then
            siki = "×"
        ElseIf "4".Equals(pEnzanshiKbn) Then
            siki = "÷"
        End If
        ' The operator for term n sits in column 2n-3, to the left of the term: term 3 with code
        ' '3' puts × in column 3. Term 1 has no operator cell.
        Select Case KeisanShikiID
            Case 2
                shtSikyuKeisan(1, row).Text = siki
            Case 3
                shtSikyuKeisan(3, row).Text = siki
            Case 4
                shtSikyuKeisan(5, row).Text = siki
            Case 5
                shtSikyuKeisan(7, row).Text = siki
        End Select
    End Sub

    ''' <summary>
    ''' 計算式保存時演算子の情報設定
    ''' </summary>
    ''' <param name="pEnzanshiKbn"></param>
    ''' <remarks></remarks>
    Private Function SetSiki(ByVal pEnzanshiKbn As String) As String
        ' Inverse of GetSiki for saving: a symbol becomes its code, and anything else, including a
        ' blank cell, gives Nothing.
        If "＋".Equals(pEnzanshiKbn) Then
            Return "1"
        ElseIf "－".Equals(pEnzanshiKbn) Then
            Return "2"
        ElseIf "×".Equals(pEnzanshiKbn) Then
            Return "3"
        ElseIf "÷".Equals(pEnzanshiKbn) Then
            Return "4"
        End If
        Return Nothing
    End Function

    Private Sub GetSeigyo()
        ' Locks all nine cells of a payment row when the item is not in use, has attribute code
        ' '002', or has KoteiHendouKbn '0'. Grid rows are mapped as in GetKyuyoShikyu: reserved
        ' first, user items after.
        For i As Integer = 0 To KyuyoShikyuYoyakuData.Length - 1
            Dim M_NkyKyuyoShikyuRowYoyaku As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = KyuyoShikyuYoyakuData(i)
            '勤怠、交通費単価ロック設定(勤怠（普）、勤怠（人）、交通費（普）、交通費（人）)
            If Not M_NkyKyuyoShikyuRowYoyaku.KoumokuUseFlg OrElse _
               "002".Equals(NullReplace.NStr(M_NkyKyuyoShikyuRowYoyaku.NKoumokuZokuseiCode)) OrElse _
               "0".Equals(NullReplace.NStr(M_NkyKyuyoShikyuRowYoyaku.NKoteiHendouKbn)) Then
                For j As Integer = 0 To 8
                    shtSikyuKeisan(j, i).Enabled = False
                Next
            End If
            M_NkyKyuyoShikyuRowYoyaku = Nothing
        Next
        '有り項目用設定
        For i As Integer = 0 To KyuyoShikyuYuzaData.Length - 1
            Dim M_NkyKyuyoShikyuRowYuza As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = KyuyoShikyuYuzaData(i)
            '勤怠、交通費単価ロック設定(勤怠（普）、勤怠（人）、交通費（普）、交通費（人）)
            If Not NullReplace.NBool(M_NkyKyuyoShikyuRowYuza.NKoumokuUseFlg) OrElse _
               "002".Equals(NullReplace.NStr(M_NkyKyuyoShikyuRowYuza.NKoumokuZokuseiCode)) OrElse _
               "0".Equals(NullReplace.NStr(M_NkyKyuyoShikyuRowYuza.NKoteiHendouKbn)) Then
                For j As Integer = 0 To 8
                    shtSikyuKeisan(j, i + KyuyoShikyuYoyakuData.Length).Enabled = False
                Next
            End If
            M_NkyKyuyoShikyuRowYuza = Nothing
        Next
    End Sub

    Private Function ChkErr() As Boolean
        ' Only rows that hold payment items are checked, and rows that are not enabled are
        ' skipped.
        Dim rowCount As Integer = KyuyoShikyuYoyakuData.Length + KyuyoShikyuYuzaData.Length
        For i As Integer = 0 To rowCount - 1
            If shtSikyuKeisan.Rows(i).Enabled Then
                Dim Keisan1 As String = shtSikyuKeisan(0, i).Text.TrimEnd
                Dim Keisan2 As String = shtSikyuKeisan(2, i).Text.TrimEnd
                Dim Keisan3 As String = shtSikyuKeisan(4, i).Text.TrimEnd
                Dim Keisan4 As String = shtSikyuKeisan(6, i).Text.TrimEnd
                Dim Keisan5 As String = shtSikyuKeisan(8, i).Text.TrimEnd
                ' The first row that fails sets errKoumokuFlg, so its marks are cleared on the
                ' next class change, and ends the scan.
                If Not ChkKeisanNull(i, Keisan1, Keisan2, Keisan3, Keisan4, Keisan5) Then
                    errKoumokuFlg = True
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    Private Sub PageSeitei()
        Dim dialog As JalnorexProgressDialog
        dialog = New JalnorexProgressDialog
        dialog.UseWaitMessage = True
        dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

        dialog.Show(Me)
        ' Writes the grid back while nkyKoyouKbnID still names the class on screen, and only then
        ' reads the new selection. Swapping these two calls would save the grid into the rows of
        ' the newly chosen class.
        Call SetKyuyoKeisanShikiData()
        Call SetNkyKoyouKbnID()
        ' The lists are rebuilt because the breakdown entries depend on the class.
        cboKeisan1.Items.Clear()
        cboKeisan2.Items.Clear()
        cboKeisan3.Items.Clear()
        cboKeisan4.Items.Clear()
        cboKeisan5.Items.Clear()
        Call GetComboxKeisan()
        Call GetCboText()
        dialog.Close()
        dialog.Dispose()
    End Sub

    ''' <summary>
    ''' 計算情報のロジック実行
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKyuyoKeisanShikiData()
        Dim M_NkyKyuyoShikyuRowYoyaku As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyuYoyakuData
        Dim M_NkyKyuyoShikyuRowYuzaRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyuYuzaData
        Dim keisanShiki As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow() = KyuyoKeisanShikiData
        '表示中の項目数0の場合は処理を行わない
        If 0 = M_NkyKyuyoShikyuRowYoyaku.Length AndAlso 0 = M_NkyKyuyoShikyuRowYuzaRows.Length Then Return
        ' Skipped when the grid has not been edited since the last write-back; Modified is reset
        ' at the end.
        If shtSikyuKeisan.Modified = False Then
            Return
        End If
        Dim keisan1 As String
        Dim keisan2 As String
        Dim keisan3 As String
        Dim keisan4 As String
        ' For each grid row, every formula row of the same item is updated from the cell of its
        ' term number and the operator cell to its left. Only existing formula rows are updated: a
        ' term with no row in the table is not saved. j is passed on as an index into
        ' KyuyoKeisanShikiData, which UpdateKyuyoKeisanShiki queries again with the same filter
        ' and order.
        For i As Integer = 0 To M_NkyKyuyoShikyuRowYoyaku.Length - 1
            Dim m_NkyKyuyoSikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = M_NkyKyuyoShikyuRowYoyaku(i)
            For j As Integer = 0 To keisanShiki.Length - 1
                If NullReplace.NInt(keisanShiki(j).NKoumokuID) = NullReplace.NInt(m_NkyKyuyoSikyu.NKoumokuID) Then
                    Select Case NullReplace.NInt(keisanShiki(j).NKeisanShikiID)
                        Case 1
                            ' Term 1 passes an empty operator, which UpdateKyuyoKeisanShiki stores
                            ' as DBNull.
                            Call UpdateKyuyoKeisanShiki(j, i, 0, String.Empty, cboKeisan1)
                        Case 2
                            keisan1 = NullReplace.NStr(shtSikyuKeisan(1, i).Text.TrimEnd)
                            keisan1 = SetSiki(keisan1)
                            Call UpdateKyuyoKeisanShiki(j, i, 2, keisan1, cboKeisan2)
                        Case 3
                            keisan2 = NullReplace.NStr(shtSikyuKeisan(3, i).Text.TrimEnd)
                            keisan2 = SetSiki(keisan2)
                            Call UpdateKyuyoKeisanShiki(j, i, 4, keisan2, cboKeisan3)
                        Case 4
                            keisan3 = NullReplace.NStr(shtSikyuKeisan(5, i).Text.TrimEnd)
                            keisan3 = SetSiki(keisan3)
                            Call UpdateKyuyoKeisanShiki(j, i, 6, keisan3, cboKeisan4)
                        Case 5
                            keisan4 = NullReplace.NStr(shtSikyuKeisan(7, i).Text.TrimEnd)
                            keisan4 = SetSiki(keisan4)
                            Call UpdateKyuyoKeisanShiki(j, i, 8, keisan4, cboKeisan5)
                    End Select
                End If
            Next
            m_NkyKyuyoSikyu = Nothing
        Next
        ' User items are read from grid row i plus the reserved count.
        For i As Integer = 0 To M_NkyKyuyoShikyuRowYuzaRows.Length - 1
            Dim m_NkyKyuyoSikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = M_NkyKyuyoShikyuRowYuzaRows(i)
            For j As Integer = 0 To keisanShiki.Length - 1
                If NullReplace.NInt(keisanShiki(j).NKoumokuID) = NullReplace.NInt(m_NkyKyuyoSikyu.NKoumokuID) Then
                    Select Case NullReplace.NInt(keisanShiki(j).NKeisanShikiID)
                        Case 1
                            Call UpdateKyuyoKeisanShiki(j, i + M_NkyKyuyoShikyuRowYoyaku.Length, 0, String.Empty, cboKeisan1)
                        Case 2
                            keisan1 = NullReplace.NStr(shtSikyuKeisan(1, i + M_NkyKyuyoShikyuRowYoyaku.Length).Text.TrimEnd)
                            keisan1 = SetSiki(keisan1)
                            Call UpdateKyuyoKeisanShiki(j, i + M_NkyKyuyoShikyuRowYoyaku.Length, 2, keisan1, cboKeisan2)
                        Case 3
                            keisan2 = NullReplace.NStr(shtSikyuKeisan(3, i + M_NkyKyuyoShikyuRowYoyaku.Length).Text.TrimEnd)
                            keisan2 = SetSiki(keisan2)
                            Call UpdateKyuyoKeisanShiki(j, i + M_NkyKyuyoShikyuRowYoyaku.Length, 4, keisan2, cboKeisan3)
                        Case 4
                            keisan3 = NullReplace.NStr(shtSikyuKeisan(5, i + M_NkyKyuyoShikyuRowYoyaku.Length).Text.TrimEnd)
                            keisan3 = SetSiki(keisan3)
                            Call UpdateKyuyoKeisanShiki(j, i + M_NkyKyuyoShikyuRowYoyaku.Length, 6, keisan3, cboKeisan4)
                        Case 5
                            keisan4 = NullReplace.NStr(shtSikyuKeisan(7, i + M_NkyKyuyoShikyuRowYoyaku.Length).Text.TrimEnd)
                            keisan4 = SetSiki(keisan4)
                            Call UpdateKyuyoKeisanShiki(j, i + M_NkyKyuyoShikyuRowYoyaku.Length, 8, keisan4, cboKeisan5)
                    End Select
                End If
            Next
            m_NkyKyuyoSikyu = Nothing
        Next
        shtSikyuKeisan.Modified = False
    End Sub

    Private Sub UpdateKyuyoKeisanShiki(ByVal i As Integer, ByVal row As Integer, ByVal column As Integer, ByVal ParameterEnzanshiKbn As String, ByVal keisan As SuperiorComboEditor)
        Dim m_NkyKyuyoKeisanShikiRows As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow() = KyuyoKeisanShikiData
        ' The operator is written first, and may be overridden at the end when the term cell is
        ' empty.
        If String.Empty.Equals(ParameterEnzanshiKbn) Then
            m_NkyKyuyoKeisanShikiRows(i).NParameterEnzanshiKbn = DBNull.Value
        Else
            m_NkyKyuyoKeisanShikiRows(i).NParameterEnzanshiKbn = ParameterEnzanshiKbn
        End If
        ' A cell whose text equals a term-list label becomes a reference: ParameterKbn '1', with
        ' the first character of the entry code as category and the rest as item ID, so code 212
        ' stores '2' and 12. Any other text gives ParameterKbn '0' and no reference.
        If Not ChkCbo(row, column, keisan) = -2 Then
            m_NkyKyuyoKeisanShikiRows(i).NParameterKbn = "1"
            m_NkyKyuyoKeisanShikiRows(i).NParameterKoumokuKbn = NullReplace.NStr(keisan.Items(ChkCbo(row, column, keisan)).Description).Substring(0, 1)
            Dim joji As String = NullReplace.NStr(keisan.Items(ChkCbo(row, column, keisan)).Description).Substring(1)
            m_NkyKyuyoKeisanShikiRows(i).NParameterKoumokuID = NullReplace.NInt(joji)
        Else
            m_NkyKyuyoKeisanShikiRows(i).NParameterKbn = "0"
            m_NkyKyuyoKeisanShikiRows(i).NParameterKoumokuKbn = DBNull.Value
            m_NkyKyuyoKeisanShikiRows(i).NParameterKoumokuID = DBNull.Value
        End If
        'add 170303
        If NkyCommon.IsDecimal(shtSikyuKeisan(column, row).Text.TrimEnd) Then
            m_NkyKyuyoKeisanShikiRows(i).NParameterKoteichi = shtSikyuKeisan(column, row).Text.TrimEnd
        Else
            m_NkyKyuyoKeisanShikiRows(i).NParameterKoteichi = DBNull.Value
        End If
        ' An empty term still gets operator '1', which overrides the DBNull set for term 1.
        If String.Empty.Equals(shtSikyuKeisan(column, row).Text.TrimEnd) Then
            m_NkyKyuyoKeisanShikiRows(i).NParameterEnzanshiKbn = "1"
        End If
    End Sub

    Private Function ChkCbo(ByVal row As Integer, ByVal column As Integer, ByVal keisan As SuperiorComboEditor) As Integer
        ' Returns the index of the entry whose label equals the cell text, or -2 when the cell is
        ' blank or matches nothing. The blank entry at index 0 is never returned, because blank
        ' text is skipped.
        For i As Integer = 0 To keisan.Items.Count - 1
            Dim str As String = shtSikyuKeisan(column, row).Text.TrimEnd
            If String.Empty.Equals(str) Then
            ElseIf str.Equals(CType(keisan.Items(i).Content, String)) Then
                Return i
            End If
        Next
        Return -2
    End Function

    ''' <summary>
    ''' 内訳参照の為に値をセットする(基本勤怠クラス、画面クラスにも同措置必要）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNkyKoyouKbnID()
        ' Reads the class ID from the selected entry's description and keeps its index for
        ' reverting. A selection is needed, which the combo input handlers check before calling.
        Me.nkyKoyouKbnID = NullReplace.NInt(Me.cboKoyouKbn.Items(Me.cboKoyouKbn.SelectedIndex).Description)
        'Info 表示区分IDのIndexを取得
        nkyKoyouKbnIDx = NullReplace.NInt(cboKoyouKbn.SelectedIndex)
    End Sub

    Private Sub SetData()
        ' Updates the payment rows first and the formula rows after, without refreshing
        ' tankaSikiData; SaveData runs these in the other order.
        Call SetKyuyoShikyuData()         '支払情報
        Call SetKyuyoKeisanShikiData()    '各種計算情報
    End Sub


    ''' <summary>
    ''' 単価のロジック取得
    ''' </summary>
    ''' <param name="koumokuKbn">項目区分</param>
    ''' <param name="KoumokuID">項目ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTankaLogic(ByVal koumokuKbn As String, ByVal KoumokuID As Integer) As Integer
        ' Looks up the unit-price logic flag for a category and item ID in the first table of
        ' tankaSikiData (columns 0, 1 and 2) and returns the first match. With no match or no rows
        ' it falls off the end and returns the Integer default 0, so callers treat the item as
        ' having none. The category is compared as a string, so column 0 must hold a String.
        If Not tankaSikiData Is Nothing AndAlso 0 < tankaSikiData.Tables(0).Rows.Count Then
            For i As Integer = 0 To tankaSikiData.Tables(0).Rows.Count - 1
                If koumokuKbn.Equals(tankaSikiData.Tables(0).Rows(i).Item(0)) AndAlso _
                   KoumokuID = NullReplace.NInt(tankaSikiData.Tables(0).Rows(i).Item(1)) Then
                    Return NullReplace.NInt(tankaSikiData.Tables(0).Rows(i).Item(2)) '単価ロジックがある(0:なし １:あり)
                End If
            Next
        End If
    End Function

    Private Function ChkKeisanGoumoku(ByVal column As Integer, ByVal row As Integer) As String
        ' Returns, as text, the code of the entry whose label equals the cell text, or an empty
        ' string for a blank cell or free input. Searching cboKeisan1 serves every term column
        ' because all five lists are identical.
        Dim KeisanText As String = shtSikyuKeisan(column, row).Text.TrimEnd
        For i As Integer = 0 To cboKeisan1.Items.Count - 1
            If Not String.Empty.Equals(KeisanText) Then
                If cboKeisan1.Items(i).Content.Equals(KeisanText) Then
                    Return NullReplace.NStr(cboKeisan1.Items(i).Description)
                End If
            End If
        Next
        Return String.Empty
    End Function

    ''' <summary>
    ''' 保存ボタンのF6 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveData()
        ' Formulas are written first, so TankaSikiLogic and GetNKeisanShikiUseFlgValue see the
        ' edited rows. TankaSikiLogic runs before SetKyuyoShikyuData, which reads its result
        ' through GetTankaLogic.
        Call SetKyuyoKeisanShikiData()
        '単価ロジック取得保存（）
        tankaSikiData = NkyCommon.TankaSikiLogic(Me.nkyKyuyoKeisanShiki, Me.nkyKyuyoKeisanUchiwake, tankaSikiData)
        Call SetKyuyoShikyuData()
    End Sub

    '支給ロジック
    Private Sub SetKyuyoShikyuData()
        ' With no payment items nothing is updated.
        Dim m_NkyKyuyoShikyuRowsYoyaku As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyuYoyakuData
        Dim m_NkyKyuyoShikyuRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyuYuzaData
        If 0 = m_NkyKyuyoShikyuRowsYoyaku.Length AndAlso 0 = m_NkyKyuyoShikyuRows.Length Then
            Return
        End If
        Dim NKeisanShikiUseFlg As Boolean
        For i As Integer = 0 To m_NkyKyuyoShikyuRowsYoyaku.Length - 1
            Dim M_NkyKyuyoShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = m_NkyKyuyoShikyuRowsYoyaku(i)
            ' An item with formulas gets calculation level 7 when GetTankaLogic reports 1, and 5
            ' otherwise. An item without formulas gets the flag False and level 4.
            NKeisanShikiUseFlg = GetNKeisanShikiUseFlgValue(M_NkyKyuyoShikyuRow.KoumokuID, i)

            If NKeisanShikiUseFlg Then
                M_NkyKyuyoShikyuRow.NKeisanShikiUseFlg = NKeisanShikiUseFlg
                If GetTankaLogic(NullReplace.NStr(M_NkyKyuyoShikyuRow.NKoumokuKbn), NullReplace.NInt(M_NkyKyuyoShikyuRow.NKoumokuID)) = 1 Then
                    M_NkyKyuyoShikyuRow.NKeisanLevel = 7
                Else
                    M_NkyKyuyoShikyuRow.NKeisanLevel = 5
                End If
            Else
                M_NkyKyuyoShikyuRow.NKeisanShikiUseFlg = NKeisanShikiUseFlg
                M_NkyKyuyoShikyuRow.NKeisanLevel = 4
            End If
            M_NkyKyuyoShikyuRow = Nothing
        Next

        For i As Integer = 0 To m_NkyKyuyoShikyuRows.Length - 1
            Dim M_NkyKyuyoShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = m_NkyKyuyoShikyuRows(i)
            ' A user item sits at its list index plus the reserved count, the same row GetCboText
            ' fills as l + rowCount.
            NKeisanShikiUseFlg = GetNKeisanShikiUseFlgValue(M_NkyKyuyoShikyuRow.KoumokuID, i + m_NkyKyuyoShikyuRowsYoyaku.Length)

            If NKeisanShikiUseFlg Then
                M_NkyKyuyoShikyuRow.NKeisanShikiUseFlg = NKeisanShikiUseFlg
                If GetTankaLogic(NullReplace.NStr(M_NkyKyuyoShikyuRow.NKoumokuKbn), NullReplace.NInt(M_NkyKyuyoShikyuRow.NKoumokuID)) = 1 Then
                    M_NkyKyuyoShikyuRow.NKeisanLevel = 7
                Else
                    M_NkyKyuyoShikyuRow.NKeisanLevel = 5
                End If
            Else
                M_NkyKyuyoShikyuRow.NKeisanShikiUseFlg = NKeisanShikiUseFlg
                M_NkyKyuyoShikyuRow.NKeisanLevel = 4
            End If
            M_NkyKyuyoShikyuRow = Nothing
        Next
    End Sub

    Private Function GetNKeisanShikiUseFlgValue(ByVal row As Integer, ByVal index As Integer) As Boolean
        Dim NKeisanShikiUseFlg As Boolean = False
        ' The item counts as having a formula when its term-1 cell on this grid row is filled.
        ' When that cell is blank, it still counts when any class's term-1 row for the item has a
        ' referenced item or a fixed value, so an item left blank here keeps the flag if another
        ' class still gives it a first term.
        If Not String.Empty.Equals(shtSikyuKeisan(0, index).Text.TrimEnd) Then
            NKeisanShikiUseFlg = True
        Else
            Dim KyuyoKeisanShikiRows As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow() = KyuyoKeisanShikiData_KeisanKoumoku1(row)
            For k As Integer = 0 To KyuyoKeisanShikiRows.Length - 1
                Dim NkyKyuyoKeisanShikiRow As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow = KyuyoKeisanShikiRows(k)
                If Not (NkyKyuyoKeisanShikiRow.NParameterKoumokuID Is DBNull.Value) Or Not (NkyKyuyoKeisanShikiRow.NParameterKoteichi Is DBNull.Value) Then
                    NKeisanShikiUseFlg = True
                    Exit For
                End If
            Next
        End If
        Return NKeisanShikiUseFlg
    End Function

    Private Function ChkNyuryoku() As Boolean
        Dim column As Integer
        Dim row As Integer
        row = shtSikyuKeisan.ActivePosition.Row
        column = shtSikyuKeisan.ActivePosition.Column
        Dim keisan As String
        ' Only term cells are checked, and any other active cell passes. The check reads the
        ' active position, so callers must run it before the cursor moves.
        If column = 0 OrElse column = 2 OrElse column = 4 OrElse column = 6 OrElse column = 8 Then
            keisan = shtSikyuKeisan(column, row).Text.TrimEnd
            ' Text that is not a list label must be a decimal from 0 to 999999.99 with at most two
            ' digits after the point; '12.345' fails the last test. Each failure shows the input
            ' message and, when that returns OK, marks and focuses the cell and records it in
            ' clearColumn/clearRow.
            If Not chkIntput(keisan) Then
                If Not NkyCommon.IsDecimal(keisan) AndAlso _
                   UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                    shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                    Me.shtSikyuKeisan.Focus()
                    clearColumn = column
                    clearRow = row
                    errFlg = True
                    Return False
                Else

                    If NullReplace.NDec(keisan) < NullReplace.NDec(0) OrElse NullReplace.NDec(keisan) > NullReplace.NDec(999999.99) Then
                        If UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                            shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                            shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                            Me.shtSikyuKeisan.Focus()
                            clearColumn = column
                            clearRow = row
                            errFlg = True
                            Return False
                        End If
                    End If

                    If keisan.IndexOf(".") > 0 AndAlso keisan.Substring(keisan.IndexOf(".") + 1).Length > 2 Then
                        If UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                            shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                            shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                            Me.shtSikyuKeisan.Focus()
                            clearColumn = column
                            clearRow = row
                            errFlg = True
                            Return False
                        End If
                    End If
                End If
            End If
            ' When the cell's stored value is -1 but its text is a list label, the stored value
            ' becomes that label's index, because ChkZangyo and ChkFuZangyo read the stored value
            ' as an entry index.
            If NullReplace.NInt(shtSikyuKeisan.GetDBValue(shtSikyuKeisan.ActivePosition)) = -1 AndAlso chkIntput(keisan) Then '2017.02.24修正
                For keisanIndex As Integer = 0 To cboKeisan1.Items.Count - 1     '2016.10.07 修正Phase I
                    If cboKeisan1.Items(keisanIndex).Content.Equals(keisan) Then
                        shtSikyuKeisan.Controller.SetDBValue(shtSikyuKeisan.ActivePosition, keisanIndex)
                    End If
                Next
            End If
            ' Last check: rejects choices that conflict with the row's overtime or absence
            ' unit-price settings; either failure leaves errFlg set.
            If ChkZangyo(column, row) AndAlso ChkFuZangyo(column, row) Then
            Else
                errFlg = True
                Return False
            End If
        End If
        Return True
    End Function

    Private Function chkIntput(ByVal keisan As String) As Boolean
        ' True when the text equals the trimmed label of any term-list entry; the blank first
        ' entry lets an empty cell pass.
        For i As Integer = 0 To cboKeisan1.Items.Count - 1
            Dim cboText As String = NullReplace.NStr(cboKeisan1.Items(i).Content).TrimEnd
            If cboText.Equals(keisan) Then
                Return True
            End If
        Next
        Return False
    End Function

    Private ReadOnly Property NkyKyuyoTankaInfo(ByVal nKomokuID As String) As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            ' Unit-price rows (category '2') with the given item ID; the checks below look only at
            ' the first one.
            Dim searchStr As String = "KOUMOKUKBN = '2' AND KOUMOKUID = '" & nKomokuID & "'"
            Return nkyKyuyoTanka.M_NkyKyuyoTanka.Select(searchStr)
        End Get
    End Property

    ''' <summary>
    ''' 残業チェック　計算式割り当てした支給項目の中に残業単価を使用している項目を使用して方がどうかをチェック
    ''' </summary>
    ''' <param name="column">対象のColumn</param>
    ''' <param name="row">対象のRow</param>
    ''' <returns>  Return True なし　False    あり</returns>
    ''' <remarks></remarks>
    Private Function ChkZangyo(ByVal column As Integer, ByVal row As Integer) As Boolean
        '項目は残業の場合出ない場合ROW>予約行数
        If Not String.Empty.Equals(ChkKeisanGoumoku(column, row)) Then
            ' First case: the term is a unit-price entry (code starting with '2') on a payment row
            ' that has ZangyouTankaKbn set. The entry is found through the active cell's stored
            ' value, used as an index into column 2's list, which equals every term list. Its code
            ' without the leading digit is the unit-price item ID.
            If row < KyuyoShikyuYoyakuData.Length + KyuyoShikyuYuzaData.Length Then
                If "2".Equals(ChkKeisanGoumoku(column, row).Substring(0, 1)) Then
                    '勤怠、交通費単価の時
                    If KyuyoShikyuYoyakuData.Length > row Then '予約
                        If KyuyoShikyuYoyakuData(row).ZangyouTankaKbn Then '残業単価が設定されていれば
                            Dim keisanCbo As SuperiorComboEditor
                            keisanCbo = shtSikyuKeisan(2, row).Editor
                            Dim parameterKoteiID As String = NullReplace.NStr(keisanCbo.Items(NullReplace.NInt(shtSikyuKeisan.GetDBValue(shtSikyuKeisan.ActivePosition))).Description).Substring(1)
                            Dim m_NkyKyuyoTankaRowArray As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = NkyKyuyoTankaInfo(parameterKoteiID) '単価の中から検索
                            If 0 < m_NkyKyuyoTankaRowArray.Length Then
                                ' The choice is rejected when that unit price itself uses a
                                ' formula.
                                If m_NkyKyuyoTankaRowArray(0).KeisanShikiUseFlg.Equals(True) Then '使用する計算式が設定されていれば
                                    If UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiZangyoSelect", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                                        shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                                        shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                                        Me.shtSikyuKeisan.Focus()
                                        clearColumn = column
                                        clearRow = row
                                        Return False
                                    End If
                                End If
                            End If
                        End If
                    Else '有
                        ' A user row is found at the grid row minus the reserved count.
                        If KyuyoShikyuYuzaData(row - KyuyoShikyuYoyakuData.Length).ZangyouTankaKbn Then  '残業単価が設定されていれば
                            Dim keisanCbo As SuperiorComboEditor
                            keisanCbo = shtSikyuKeisan(2, row).Editor
                            Dim parameterKoteiID As String = NullReplace.NStr(keisanCbo.Items(NullReplace.NInt(shtSikyuKeisan.GetDBValue(shtSikyuKeisan.ActivePosition))).Description).Substring(1)
                            Dim m_NkyKyuyoTankaRowArray As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = NkyKyuyoTankaInfo(parameterKoteiID) '単価の中から検索
                            If m_NkyKyuyoTankaRowArray(0).KeisanShikiUseFlg.Equals(True) Then
                                If m_NkyKyuyoTankaRowArray(0).KeisanShikiUseFlg.Equals(True) Then '使用する計算式が設定されていれば
                                    If UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiZangyoSelect", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                                        shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                                        shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                                        Me.shtSikyuKeisan.Focus()
                                        clearColumn = column
                                        clearRow = row
                                        Return False
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        '項目は残業でない場合ROW<=予約行数
        If Not String.Empty.Equals(ChkKeisanGoumoku(column, row)) Then
            ' Second case: the term is a breakdown entry (code starting with '9'). When the row's
            ' item has ZangyouTankaKbn, the breakdown rows of the shown class for that breakdown
            ' item that reference a unit price are checked, and the first such unit price that
            ' uses a formula rejects the choice.
            If row < KyuyoShikyuYoyakuData.Length + KyuyoShikyuYuzaData.Length Then
                '内訳書に残業の場合（この行の計算式で使われている計算内訳書の中で単価があるものを参照する）
                If "9".Equals(ChkKeisanGoumoku(column, row).Substring(0, 1)) Then
                    Dim wariFlg As Boolean
                    '支給項目の残業単価どれか一つでも(同じIDは重複しない)に設定されていれば
                    If KyuyoShikyuYoyakuData.Length > row Then '予約
                        wariFlg = KyuyoShikyuYoyakuData(row).ZangyouTankaKbn
                    Else     '有
                        wariFlg = KyuyoShikyuYuzaData(row - KyuyoShikyuYoyakuData.Length).ZangyouTankaKbn
                    End If
                    If wariFlg Then
                        '計算内訳書該当データ取得
                        Dim searchStr As String = "KOYOUKBNID = '" & nkyKoyouKbnID & "'" & _
                         "AND KOUMOKUKBN = '3' AND KOUMOKUID = '" & ChkKeisanGoumoku(column, row).Substring(1) & "' " & _
                         "AND PARAMETERKOUMOKUKBN = '2'"
                        Dim m_NkyKyuyoKeisanUchiwakeRowRows As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow() = _
                        nkyKyuyoKeisanUchiwake.M_NkyKyuyoKeisanUchiwake.Select(searchStr)
                        If 1 <= m_NkyKyuyoKeisanUchiwakeRowRows.Length Then
                            For Each m_NkyKyuyoKeisanUchiwakeRow As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow In m_NkyKyuyoKeisanUchiwakeRowRows
                                '残業単価の中から検索
                                Dim m_NkyKyuyoTankaRowArray As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = _
                                NkyKyuyoTankaInfo(NullReplace.NStr(m_NkyKyuyoKeisanUchiwakeRow.NParameterKoumokuID))
                                If 0 < m_NkyKyuyoTankaRowArray.Length Then
                                    If m_NkyKyuyoTankaRowArray(0).KeisanShikiUseFlg.Equals(True) Then
                                        If UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiZangyoSelect", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                                            shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                                            shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                                            Me.shtSikyuKeisan.Focus()
                                            clearColumn = column
                                            clearRow = row
                                            Return False
                                        Else
                                            ' If the message does not return OK, the scan stops
                                            ' and the choice is accepted.
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        End If

                    End If
                End If
            End If
        End If

        ' Reached when neither case rejects the term, including blank cells and free input.
        Return True
    End Function

    ''' <summary>
    ''' 残業チェック　計算式割り当てした支給項目の中に欠勤単価を使用している項目を使用して方がどうかをチェック
    ''' </summary>
    ''' <param name="column">対象のColumn</param>
    ''' <param name="row">対象のRow</param>
    ''' <returns>  Return True なし　False    あり</returns>
    ''' <remarks></remarks>
    Private Function ChkFuZangyo(ByVal column As Integer, ByVal row As Integer) As Boolean
        '項目は残業の場合Row>予約行数
        If Not String.Empty.Equals(ChkKeisanGoumoku(column, row)) Then
            ' Runs the same two checks as ChkZangyo, but driven by FushurouTankaKbn and reported
            ' with the absence message.
            If row < KyuyoShikyuYoyakuData.Length + KyuyoShikyuYuzaData.Length Then
                If "2".Equals(ChkKeisanGoumoku(column, row).Substring(0, 1)) Then
                    '勤怠、交通費単価の時
                    If KyuyoShikyuYoyakuData.Length > row Then '予約
                        If KyuyoShikyuYoyakuData(row).FushurouTankaKbn Then '残業単価が設定されていれば
                            Dim keisanCbo As SuperiorComboEditor
                            keisanCbo = shtSikyuKeisan(2, row).Editor
                            Dim parameterKoteiID As String = NullReplace.NStr(keisanCbo.Items(NullReplace.NInt(shtSikyuKeisan.GetDBValue(shtSikyuKeisan.ActivePosition))).Description).Substring(1)
                            '単価の中から検索
                            Dim m_NkyKyuyoTankaRowArray As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = NkyKyuyoTankaInfo(parameterKoteiID)
                            If 0 < m_NkyKyuyoTankaRowArray.Length Then
                                If m_NkyKyuyoTankaRowArray(0).KeisanShikiUseFlg.Equals(True) Then '使用する計算式が設定されていれば
                                    If UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiKekkinSelect", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                                        shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                                        shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                                        Me.shtSikyuKeisan.Focus()
                                        clearColumn = column
                                        clearRow = row
                                        Return False
                                    End If
                                End If
                            End If
                        End If
                    Else '有
                        If KyuyoShikyuYuzaData(row - KyuyoShikyuYoyakuData.Length).FushurouTankaKbn Then  '残業単価が設定されていれば
                            Dim keisanCbo As SuperiorComboEditor
                            keisanCbo = shtSikyuKeisan(2, row).Editor
                            Dim parameterKoteiID As String = NullReplace.NStr(keisanCbo.Items(NullReplace.NInt(shtSikyuKeisan.GetDBValue(shtSikyuKeisan.ActivePosition))).Description).Substring(1)
                            '単価の中から検索
                            Dim m_NkyKyuyoTankaRowArray As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = NkyKyuyoTankaInfo(parameterKoteiID)
                            If 0 < m_NkyKyuyoTankaRowArray.Length Then
                                If m_NkyKyuyoTankaRowArray(0).KeisanShikiUseFlg.Equals(True) Then '使用する計算式が設定されていれば
                                    If UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiKekkinSelect", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                                        shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                                        shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                                        Me.shtSikyuKeisan.Focus()
                                        clearColumn = column
                                        clearRow = row
                                        Return False
                                    End If
                                End If
                            End If

                        End If
                    End If
                End If
            End If
        End If

        '項目は残業でない場合Row<=予約行数
        If Not String.Empty.Equals(ChkKeisanGoumoku(column, row)) Then
            If row < KyuyoShikyuYoyakuData.Length + KyuyoShikyuYuzaData.Length Then
                '内訳書に残業の場合（この行の計算式で使われている計算内訳書の中で単価があるものを参照する）
                If "9".Equals(ChkKeisanGoumoku(column, row).Substring(0, 1)) Then
                    Dim wariFlg As Boolean
                    '支給項目の残業単価どれか一つでも(同じIDは重複しない)に設定されていれば
                    If KyuyoShikyuYoyakuData.Length > row Then '予約
                        wariFlg = KyuyoShikyuYoyakuData(row).FushurouTankaKbn
                    Else     '有
                        wariFlg = KyuyoShikyuYuzaData(row - KyuyoShikyuYoyakuData.Length).FushurouTankaKbn
                    End If
                    If wariFlg Then
                        '計算内訳書該当データ取得
                        Dim searchStr As String = "KOYOUKBNID = '" & nkyKoyouKbnID & "'" & _
                         "AND KOUMOKUKBN = '3' AND KOUMOKUID = '" & ChkKeisanGoumoku(column, row).Substring(1) & "'" & _
                         "AND PARAMETERKOUMOKUKBN = '2'"

                        Dim m_NkyKyuyoKeisanUchiwakeRowRows As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow() = _
                        nkyKyuyoKeisanUchiwake.M_NkyKyuyoKeisanUchiwake.Select(searchStr)
                        If 1 <= m_NkyKyuyoKeisanUchiwakeRowRows.Length Then
                            For Each m_NkyKyuyoKeisanUchiwakeRow As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow In m_NkyKyuyoKeisanUchiwakeRowRows
                                '残業単価の中から検索
                                Dim m_NkyKyuyoTankaRowArray As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = _
                                NkyKyuyoTankaInfo(NullReplace.NStr(m_NkyKyuyoKeisanUchiwakeRow.NParameterKoumokuID))

                                If 0 < m_NkyKyuyoTankaRowArray.Length Then
                                    If m_NkyKyuyoTankaRowArray(0).KeisanShikiUseFlg.Equals(True) Then
                                        If UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiKekkinSelect", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                                            shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                                            shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                                            Me.shtSikyuKeisan.Focus()
                                            clearColumn = column
                                            clearRow = row
                                            Return False
                                        Else
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        End If
        ' Reached when neither case rejects the term.
        Return True
    End Function

    Private Function ChkKeisanNull(ByVal row As Integer, ByVal mKeisanText1 As String, ByVal mKeisanText2 As String, ByVal mKeisanText3 As String, ByVal mKeisanText4 As String, ByVal mKeisanText5 As String) As Boolean
        ' Terms must be filled from the left: a filled term n needs terms 1 to n-1. Only the first
        ' term found with a gap fails the row.
        If Not String.Empty.Equals(mKeisanText2) Then
            If String.Empty.Equals(mKeisanText1) Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "")
                GetKeisanMsgNull(0, row)
                Me.shtSikyuKeisan.Focus()
                Return False
            End If
        End If
        ' With term 3 filled and term 2 blank, one message is shown and column 2 is marked, plus
        ' column 0 if term 1 is blank too. Marks are set right to left, so the active cell ends on
        ' the leftmost gap.
        If Not String.Empty.Equals(mKeisanText3) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "")
                If String.Empty.Equals(mKeisanText2) Then
                    GetKeisanMsgNull(2, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    GetKeisanMsgNull(0, row)
                End If
                Me.shtSikyuKeisan.Focus()
                Return False
            End If
        End If
        If Not String.Empty.Equals(mKeisanText4) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) OrElse String.Empty.Equals(mKeisanText3) Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "")
                If String.Empty.Equals(mKeisanText3) Then
                    GetKeisanMsgNull(4, row)
                End If
                If String.Empty.Equals(mKeisanText2) Then
                    GetKeisanMsgNull(2, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    GetKeisanMsgNull(0, row)
                End If
                Me.shtSikyuKeisan.Focus()
                Return False
            End If
        End If
        If Not String.Empty.Equals(mKeisanText5) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) OrElse String.Empty.Equals(mKeisanText3) OrElse String.Empty.Equals(mKeisanText4) Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "")
                If String.Empty.Equals(mKeisanText4) Then
                    GetKeisanMsgNull(6, row)
                End If
                If String.Empty.Equals(mKeisanText3) Then
                    GetKeisanMsgNull(4, row)
                End If
                If String.Empty.Equals(mKeisanText2) Then
                    GetKeisanMsgNull(2, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    GetKeisanMsgNull(0, row)
                End If
                Me.shtSikyuKeisan.Focus()
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub GetKeisanMsgNull(ByVal column As Integer, ByVal row As Integer)
        ' Moves the cursor to the cell and marks it, so after several calls the last one decides
        ' where the cursor rests.
        shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
        shtSikyuKeisan.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
    End Sub

    ''' <summary>
    ''' エラーの項目の背景を通常の色が戻す
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ErrorsBlackColor()
        ' Clears the marks on every term cell of every grid row, including rows beyond the payment
        ' items; errFlg is not reset here.
        Dim Rowmax As Integer = shtSikyuKeisan.MaxRows
        For i As Integer = 0 To Rowmax - 1
            shtSikyuKeisan.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
            shtSikyuKeisan.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(2, i))
            shtSikyuKeisan.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(4, i))
            shtSikyuKeisan.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(6, i))
            shtSikyuKeisan.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(8, i))
        Next
        'add 2017.05.11
        errKoumokuFlg = False
    End Sub

    ''' <summary>
    ''' シートの中へ移動後、計算式の第一列にアクティブ状態にする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtSikyuKeisan_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtSikyuKeisan.Enter
        Dim i As Integer
        ' Entering with Tab or Enter activates the first enabled column-0 cell from the top.
        ' Entering with Shift+Tab (LButton Or Back has the value of Tab) or a Shift press
        ' activates the last enabled column-8 cell from the bottom. The recorded key is then
        ' cleared.
        If (LastKeyData = Keys.Tab OrElse LastKeyData = Keys.Enter) Then
            For i = 0 To shtSikyuKeisan.MaxRows - 1
                If shtSikyuKeisan.Item(0, i).Enabled = True Then
                    shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                    Exit For
                End If
            Next i
        ElseIf (LastKeyData = (Keys.LButton Or Keys.Back Or Keys.Shift) OrElse LastKeyData = (Keys.Shift Or Keys.ShiftKey)) Then
            For i = shtSikyuKeisan.MaxRows To 1 Step -1
                If shtSikyuKeisan.Item(8, i - 1).Enabled = True Then
                    shtSikyuKeisan.ActivePosition = New GrapeCity.Win.ElTabelle.Position(8, i - 1)
                    Exit For
                End If
            Next i
        End If
        ClearLastKey()
    End Sub

End Class
