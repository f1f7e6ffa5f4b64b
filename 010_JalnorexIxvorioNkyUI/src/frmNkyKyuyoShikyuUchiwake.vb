' Runs a dialog that edits, for one KoyouKbnID at a time, a grid of breakdown rows: a name in
' column 0, up to five operands in columns 1, 3, 5, 7 and 9, operators in columns 2, 4, 6 and 8,
' and a ShikyuHasuShori code in column 10. On load it takes its datasets from the owning
' frmNkyKyuyoInfoEntry, pads M_NkyKyuyoKeisanUchiwake with default rows, fills the KoyouKbn combo
' and five shared operand dropdowns, and paints the grid from the table. Cell moves, combo changes
' and closing all pass through ChkNyuryoku and ChkErr. When they pass, a combo change writes the
' grid back for the old KoyouKbnID before repainting for the new one, and closing writes it back,
' adjusts M_NkyKyuyoShikyu rows and drops unnamed breakdown rows. The fields nkyKoyouKbnID, isFlg
' and the err* flags carry state between these event handlers.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports GrapeCity.Win.ElTabelle.Editors

<Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Public Class frmNkyKyuyoShikyuUchiwake
    Inherits frmNkyBase

    ''' <summary>
    ''' Dataset references taken from the owner in FormLoad; nkyKyuyoKeisanUchiwake is the one this
    ''' dialog writes into, nkyKyuyoShikyu rows get their KeisanLevel changed in SetKyuyoShikyuData,
    ''' and the others are read to build dropdowns and checks.
    ''' </summary>
    Private nkyKyuyoKeisanShiki As Data.NkyKyuyoKeisanShikiData
    Private nkyKyuyoShikyu As Data.NkyKyuyoShikyuData
    Private nkyKyuyoKintai As Data.NkyKyuyoKintaiData
    Private nkyKyuyoTanka As Data.NkyKyuyoTankaData
    Private nkyKyuyoYuukyu As Data.NkyKyuyoYuukyuData
    Private nkyKyuyoKeisanUchiwake As Data.NkyKyuyoKeisanUchiwakeData
    Private nkyKyuyoKoumokuZokusei As Data.NkyKyuyoKoumokuZokuseiData
    Private nkyKoyouKbn As Data.NkyKoyouKbnData
    ''' <summary>
    ''' Result of NkyCommon.TankaSikiLogic, replaced in SaveData just before SetKyuyoShikyuData
    ''' reads its first table through GetTankaLogic; until then it is a new, empty DataSet.
    ''' </summary>
    Private tankaSikiData As New DataSet
    ''' <summary>
    ''' KoyouKbnID whose breakdown rows the grid currently shows; every row filter in this class
    ''' uses it. The caller sets it through MKoyouKbnID before load, and SetNkyKoyouKbnID later
    ''' rewrites it from the combo.
    ''' </summary>
    Private nkyKoyouKbnID As Integer
    ''' <summary>
    ''' Combo index recorded alongside nkyKoyouKbnID by SetNkyKoyouKbnID; SelectedIndexChanged
    ''' restores this index when validation fails.
    ''' </summary>
    Private nkyKoyouKbnIDx As Integer
    Private nKyKoumokuZokuseiCode As String
    Private uchiwakeLength As Integer
    ''' <summary>
    ''' KoumokuID of the grid row last checked by ChkNyuryoku, stored there for the ChkZangyo and
    ''' ChkFuZangyo filters.
    ''' </summary>
    Private uchiwakeID As Integer
    ''' <summary>
    ''' Five dropdown editors with identical item lists, one per operand column (1, 3, 5, 7, 9);
    ''' each item's Content is the display text and its Description is the numeric code built from
    ''' KoumokuKbn and KoumokuID.
    ''' </summary>
    Private cboKeisan1 As New SuperiorComboEditor
    Private cboKeisan2 As New SuperiorComboEditor
    Private cboKeisan3 As New SuperiorComboEditor
    Private cboKeisan4 As New SuperiorComboEditor
    Private cboKeisan5 As New SuperiorComboEditor
    ''' <summary>
    ''' Gate for cboKoyouKbn_SelectedIndexChanged: while False, the next change event only re-arms
    ''' the flag instead of validating and repainting, which is how the initial selection and a
    ''' revert pass through without side effects.
    ''' </summary>
    Private isFlg As Boolean = False
    ''' <summary>
    ''' Position of the last cell marked by ChkNyuryoku or its helpers; errFlg says that mark is
    ''' still set, so LeaveCell or the combo handler clears it before checking again.
    ''' </summary>
    Private errColumn As Integer
    Private errRow As Integer
    Private errFlg As Boolean = False
    ''' <summary>
    ''' Set when ChkErr has marked empty operand cells through ChkKeisanNull; those marks are
    ''' cleared in bulk by ErrorsBlackColor rather than through errColumn and errRow.
    ''' </summary>
    Private errKoumokuFlg As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 雇用区分DATA
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KoyouKbnData() As Data.NkyKoyouKbnData.M_NkyKoyouKbnRow()
        Get
            ' Rows whose KOYOUKBNNAME is not blank after trimming, ordered by KoyouKbnID; this
            ' order is the order of items in cboKoyouKbn, so combo indices map onto this array.
            Return CType(nkyKoyouKbn.M_NkyKoyouKbn.Select("TRIM(KOYOUKBNNAME) <> ''", "KoyouKbnID"), Data.NkyKoyouKbnData.M_NkyKoyouKbnRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与計算式内訳勤怠DATA
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property rowKyuyoKeisanUchiwake() As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Get
            Dim where As String

            ' One row per KoumokuID (its KeisanShikiID 1 row) for the current KoyouKbnID and
            ' KOUMOKUKBN 3, ordered by KoumokuID. Index i of this array is grid row i throughout
            ' the class, so any change to the filter or sort changes which record each grid line
            ' reads and writes.
            where = "KOYOUKBNID = '" & nkyKoyouKbnID & "'AND KOUMOKUKBN = '3' AND KeisanShikiID = '1' "

            Return CType(nkyKyuyoKeisanUchiwake.M_NkyKyuyoKeisanUchiwake.Select(where, "KoumokuID"), Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
        End Get
    End Property

#Region "雇用区分ID変わり"
    ''' <summary>
    ''' 給与計算式内訳data
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoKeisanUchiwakeData() As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Get
            Dim where As String

            ' All KeisanShikiID rows for the current KoyouKbnID and KOUMOKUKBN 3; only its length
            ' is used, as an early exit in SetKyuyoKeisanUchiwakeData.
            where = "KOYOUKBNID = '" & nkyKoyouKbnID & "'AND KOUMOKUKBN = '3' "

            Return CType(nkyKyuyoKeisanUchiwake.M_NkyKyuyoKeisanUchiwake.Select(where, "KoumokuID"), Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
        End Get
    End Property
    ''' <summary>
    ''' 給与計算式内訳勤怠DATA
    ''' </summary>
    ''' <param name="p_KoumokuID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function KyuyoKeisanUchiwakeDataKoumokuID(ByVal p_KoumokuID As Integer) As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Dim where As String

        ' The KeisanShikiID rows of one KoumokuID for the current KoyouKbnID. Each access runs a
        ' fresh Select, so callers that index it repeatedly, such as UpdateKyuyoKeisanShiki, rely
        ' on the row set and order staying the same between calls; none of the values they write
        ' is part of this filter.
        where = "KOYOUKBNID = '" & nkyKoyouKbnID & "'" & _
                "AND KOUMOKUKBN = '3' " & _
                "AND KOUMOKUID = ' " & p_KoumokuID & "' "

        Return CType(nkyKyuyoKeisanUchiwake.M_NkyKyuyoKeisanUchiwake.Select(where, "KoumokuID"), Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
    End Function

    ''' <summary>
    ''' 計算式内訳LOADのセット
    ''' </summary>
    ''' <param name="p_KoumokuID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function KyuyoKeisanUchiwakeDataKoumokuIDLoad(ByVal p_KoumokuID As Integer) As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Dim where As String

        ' Same as KyuyoKeisanUchiwakeDataKoumokuID but also requires UCHIWAKENAME <> '', so
        ' GetCboText only paints steps whose own row carries a name; UpdateKyuyoKeisanShiki writes
        ' the name to each step it saves.
        where = "KOYOUKBNID = '" & nkyKoyouKbnID & "'" & _
                "AND KOUMOKUKBN = '3' " & _
                "AND UCHIWAKENAME <> '' AND KOUMOKUID = ' " & p_KoumokuID & "' "

        Return CType(nkyKyuyoKeisanUchiwake.M_NkyKyuyoKeisanUchiwake.Select(where, "KoumokuID"), Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
    End Function

#End Region

#Region "給与情報勤怠Property"
    ''' <summary>
    ''' 給与勤怠予約データ
    ''' </summary>
    ''' <returns>Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoKintaiYoyakuData() As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            Dim where As String

            ' KOUMOKUKBN 1 rows in use that have a KOUMOKUZOKUSEICODE, ordered by that code;
            ' GetComboxKintai lists them first, without a display-order number in the label.
            where = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NOT NULL " & _
                    "AND KOUMOKUUSEFLG = TRUE"

            Return CType(nkyKyuyoKintai.M_NkyKyuyoKintai.Select(where, "KoumokuZokuseiCode"), Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与勤怠遊座データ
    ''' </summary>
    ''' <returns>Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoKintaiYuuzaData() As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            Dim where As String

            ' KOUMOKUKBN 1 rows in use without a KOUMOKUZOKUSEICODE, ordered by HyojiJunjo, whose
            ' number GetComboxKintai puts into the item label.
            where = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NULL " & _
                    "AND KOUMOKUUSEFLG = TRUE"

            Return CType(nkyKyuyoKintai.M_NkyKyuyoKintai.Select(where, "HyojiJunjo"), Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

#End Region

#Region "給与情報単価Property"

    ''' <summary>
    ''' 給与単価予約データ()_項目使用フラグTTUである
    ''' </summary>
    ''' <returns>Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow()</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoTankaYoyakuData() As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            Dim where As String

            ' Same split as the KOUMOKUKBN 1 properties, for KOUMOKUKBN 2 rows; items built from
            ' these get codes starting with "2", which ChkZangyo and ChkFuZangyo test for.
            where = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE IS NOT NULL " & _
                    "AND KOUMOKUUSEFLG = TRUE"

            Return CType(nkyKyuyoTanka.M_NkyKyuyoTanka.Select(where, "KoumokuZokuseiCode"), Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与単価遊座データ
    ''' </summary>
    ''' <returns>Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow()</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoTankaYuuzaData() As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            Dim where As String

            ' KOUMOKUKBN 2 counterpart of KyuyoKintaiYuuzaData, ordered by HyojiJunjo.
            where = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE IS NULL " & _
                    "AND KOUMOKUUSEFLG = TRUE"

            Return CType(nkyKyuyoTanka.M_NkyKyuyoTanka.Select(where, "HyojiJunjo"), Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow())
        End Get
    End Property

#End Region

    ''' <summary>
    ''' 給与有休data
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoYuukyuData() As Data.NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow()
        Get
            Dim where As String

            ' KOUMOKUKBN 6 rows whose KOUMOKUZOKUSEICODE is '003' or '004', ordered by that code;
            ' unlike the other dropdown sources there is no KOUMOKUUSEFLG condition.
            where = "KOUMOKUKBN = '6' AND (KOUMOKUZOKUSEICODE = '003' OR KOUMOKUZOKUSEICODE = '004')"

            Return CType(nkyKyuyoYuukyu.M_NkyKyuyoYuukyu.Select(where, "KoumokuZokuseiCode"), Data.NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow())
        End Get
    End Property

#Region "給与情報支給Property"

    ''' <summary>
    ''' 給与支給予約データ
    ''' </summary>
    ''' <returns>Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoShikyuYoyakuData() As Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            Dim where As String

            ' KOUMOKUKBN 3 rows of M_NkyKyuyoShikyu with a KOUMOKUZOKUSEICODE; SetKyuyoShikyuData
            ' updates them, and ChkZangyo and ChkFuZangyo use the combined count of both shikyu
            ' properties as a row bound.
            where = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            Return CType(nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(where, "KoumokuZokuseiCode"), Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与支給遊座データ
    ''' </summary>
    ''' <returns>Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoShikyuYuzaData() As Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            Dim where As String

            ' KOUMOKUKBN 3 shikyu rows without a KOUMOKUZOKUSEICODE, ordered by HyojiJunjo.
            where = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NULL"
            Return CType(nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(where, "HyojiJunjo"), Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Exposes nkyKoyouKbnID: setting it before the form loads decides which combo item
    ''' GetKoyouKbnData preselects, and reading it afterwards gives the KoyouKbnID last taken from
    ''' the combo.
    ''' </summary>
    Public Property MKoyouKbnID() As Integer
        Get
            Return nkyKoyouKbnID
        End Get
        Set(ByVal value As Integer)
            nkyKoyouKbnID = value
        End Set
    End Property

#Region "イベント"
    ''' <summary>
    ''' Builds the whole screen under a progress dialog. Any exception is shown through NkyCommon
    ''' and loading stops at that point, but the Finally block still closes and disposes the dialog
    ''' and calls SheetEditEnd to pair with SheetEditStrat.
    ''' </summary>
    Private Sub frmNkyKyuyoShikyuUchiwake_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dialog As New Framework.UI.JalnorexProgressDialog
        Try
            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dialog.Show(Me)
            NkyCommon.SheetEditStrat(Nothing, shtSikyuKeisanUchiwake)
            shtSikyuKeisanUchiwake.Controller.InitCell()
            shtSikyuKeisanUchiwake.Controller.IsCellMoveOnTab = True
            shtSikyuKeisanUchiwake.Controller.IsMoveOnTab = True
            FormLoad()
            ' Armed only after FormLoad, so any SelectedIndexChanged raised while FormLoad fills
            ' the combo takes the handler's Else branch instead of validating and repainting.
            isFlg = True
            Dim activeRow As Integer = shtSikyuKeisanUchiwake.ActivePosition.Row
            ' Keeps the active row but moves to column 0, the name column; a row of -1 leaves the
            ' position alone.
            If -1 < activeRow Then
                shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, activeRow)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            dialog.Close()
            dialog.Dispose()
            NkyCommon.SheetEditEnd(shtSikyuKeisanUchiwake, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the KoyouKbn selection changes. SetNkyKoyouKbnID is not called here until
    ''' PageSeitei has saved, so the save goes into the rows of the KoyouKbnID last captured by the
    ''' mouse and key handlers below. On a failed check the index is set back to nkyKoyouKbnIDx with
    ''' isFlg False; that assignment raises this event again, which then only sets isFlg back to
    ''' True.
    ''' </summary>
    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.SelectedIndexChanged
        Try
            NkyCommon.SheetEditStrat(Nothing, shtSikyuKeisanUchiwake)
            ' Clears a leftover single-cell mark from ChkNyuryoku and any ChkErr marks once
            ' loading is done, so the checks below start from an unmarked sheet.
            If errFlg AndAlso isFlg Then
                shtSikyuKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(errColumn, errRow))
                errFlg = False
            End If
            If errKoumokuFlg AndAlso isFlg Then
                ErrorsBlackColor()
                errKoumokuFlg = False
            End If
            If isFlg Then
                If ChkNyuryoku() Then
                    If ChkErr() Then
                        PageSeitei()
                    Else
                        ' Reverting with isFlg False makes the re-raised event take the Else
                        ' branch, so the revert itself is neither validated nor saved.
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
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtSikyuKeisanUchiwake, False)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes nkyKoyouKbnID and nkyKoyouKbnIDx from the selected item whenever the pointer
    ''' enters the combo; together with the key and wheel handlers this records the selection that
    ''' SelectedIndexChanged saves into or reverts to. Index -1 is skipped because SetNkyKoyouKbnID
    ''' indexes Items with it.
    ''' </summary>
    Private Sub cboKoyouKbn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.MouseEnter
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same refresh as MouseEnter, on key press; KeyUp and MouseWheel below do the same.
    ''' </summary>
    Private Sub cboKoyouKbn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKoyouKbn.KeyDown
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub cboKoyouKbn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKoyouKbn.KeyUp
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub cboKoyouKbn_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboKoyouKbn.MouseWheel
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the previous mark, then validates the cell at the active position through
    ''' ChkNyuryoku; on failure e.NewPosition is redirected to errColumn and errRow, which
    ''' ChkNyuryoku has just set, so the cursor stays on the bad cell.
    ''' </summary>
    Private Sub shtSikyuKeisanUchiwake_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtSikyuKeisanUchiwake.LeaveCell
        Try
            If errFlg Then
                shtSikyuKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(errColumn, errRow))
                errFlg = False
            End If
            If ChkNyuryoku() Then
                Return
            End If
            e.NewPosition = New GrapeCity.Win.ElTabelle.Position(errColumn, errRow)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closing validates the active cell and then the whole grid; only when both pass are the edits
    ''' written to the datasets, otherwise e.Cancel keeps the dialog open with the offending cells
    ''' marked. ErrorsBlackColor runs first so marks from an earlier attempt do not linger.
    ''' </summary>
    Private Sub frmNkyKyuyoShikyuUchiwake_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            btnAffirmation.Focus()
            ErrorsBlackColor()
            If ChkNyuryoku() Then
                If ChkErr() Then
                    Dim dialog As New Framework.UI.JalnorexProgressDialog
                    dialog.UseWaitMessage = True
                    dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                    dialog.Show(Me)
                    SaveData()
                    dialog.Close()
                    dialog.Dispose()
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "FormLoad用ロジック"
    ''' <summary>
    ''' Formロード
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormLoad()
        ' If Owner is Nothing, parent is Nothing and the next line throws; an owner of another
        ' type makes DirectCast throw, so the dialog must be shown with a frmNkyKyuyoInfoEntry
        ' owner.
        Dim parent As frmNkyKyuyoInfoEntry = DirectCast(Owner, frmNkyKyuyoInfoEntry)

        ' CreateKyuyoKeisanUchiwake adds missing rows to the dataset it is given and returns that
        ' same object, so later grid edits go into the dataset obtained from the owner's
        ' NkyKyuyoInfoEntryData.
        nkyKyuyoKeisanUchiwake = CreateKyuyoKeisanUchiwake(parent.NkyKyuyoInfoEntryData.NkyKyuyoKeisanUchiwakeData)

        nkyKoyouKbn = parent.NkyKyuyoInfoEntryData.NkyKoyouKbnData
        nkyKyuyoKintai = parent.NkyKyuyoInfoEntryData.NkyKyuyoKintaiData
        nkyKyuyoTanka = parent.NkyKyuyoInfoEntryData.NkyKyuyoTankaData
        nkyKyuyoYuukyu = parent.NkyKyuyoInfoEntryData.NkyKyuyoYuukyuData
        nkyKyuyoKeisanShiki = parent.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData
        nkyKyuyoShikyu = parent.NkyKyuyoInfoEntryData.NkyKyuyoShikyuData

        InitData()
    End Sub

    ''' <summary>
    ''' InitData
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()
        ' Order matters: GetKoyouKbnData sets nkyKoyouKbnID, which the row filters in
        ' GetKyuyoUchiwakeData and GetCboText use, and GetComboxKeisan must fill the dropdown
        ' items before GetCboText looks up item texts by code in SetValue.
        GetKoyouKbnData()

        GetKyuyoUchiwakeData()

        GetComboxKeisan()

        GetCboText()
    End Sub

    ''' <summary>
    ''' 雇用区分の予約地名をCOMBOXに表示する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetKoyouKbnData()
        ' Fills cboKoyouKbn with each KoyouKbn row (text KoyouKbnName, Description KoyouKbnID) and
        ' selects the item matching nkyKoyouKbnID. With no match selectRow stays 0 and the first
        ' item is selected; with several matches the last wins. SetNkyKoyouKbnID then reads the ID
        ' back from the selected item. With no rows nothing is selected and nkyKoyouKbnID keeps
        ' the caller's value.
        Dim selectRow As Integer
        Dim koyouKbnDataSelect As Data.NkyKoyouKbnData.M_NkyKoyouKbnRow() = KoyouKbnData

        If 0 < koyouKbnDataSelect.Length Then
            For i As Integer = 0 To koyouKbnDataSelect.Length - 1
                cboKoyouKbn.Items.Add(Nothing, KoyouKbnData(i).KoyouKbnName, KoyouKbnData(i).KoyouKbnID)
                If NullReplace.NInt(KoyouKbnData(i).NKoyouKbnID) = nkyKoyouKbnID Then
                    selectRow = i
                End If
            Next
            cboKoyouKbn.SelectedIndex = selectRow
            SetNkyKoyouKbnID()
        End If
    End Sub

    ''' <summary>
    ''' 給与計算式内訳内訳名称の設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetKyuyoUchiwakeData()
        Dim shikyuRow As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow

        ' Writes row headers, names and column 10 codes for the current KoyouKbnID, one grid row
        ' per entry of rowKyuyoKeisanUchiwake. Example: KoumokuID 7 gives the header "内訳07" and
        ' KoumokuID 12 gives "内訳12".
        Dim uchiwakeRow As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow() = rowKyuyoKeisanUchiwake

        ' With no rows only the header captions are blanked and cell contents stay as they are,
        ' which is why PageSeitei runs GetNothing before this.
        If 0 = uchiwakeRow.Length Then
            For i As Integer = 0 To shtSikyuKeisanUchiwake.RowHeaders.MaxRows - 1
                shtSikyuKeisanUchiwake.RowHeaders(i).Caption = String.Empty
            Next
            Return
        End If

        uchiwakeLength = 0
        For i As Integer = 0 To uchiwakeRow.Length - 1
            shikyuRow = uchiwakeRow(i)
            uchiwakeLength = uchiwakeLength + 1
            shtSikyuKeisanUchiwake.RowHeaders(i).Caption = "内訳" & NullReplace.NStr(shikyuRow.NKoumokuID).PadLeft(2, "0"c)
            shtSikyuKeisanUchiwake(0, i).Text = NullReplace.NStr(shikyuRow.NUchiwakeName)
            ' Stored ShikyuHasuShori codes map to column 10 values as "1"→1, "0"→3, "2"→2, "3"→0;
            ' UpdateKyuyoKeisanShiki applies the reverse mapping, so a value survives load and
            ' save unchanged. Any other code, including an empty one, leaves the cell as it was.
            If "1".Equals(shikyuRow.NShikyuHasuShori) Then
                shtSikyuKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, i), 1)
            ElseIf "0".Equals(shikyuRow.NShikyuHasuShori) Then
                shtSikyuKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, i), 3)
            ElseIf "2".Equals(shikyuRow.NShikyuHasuShori) Then
                shtSikyuKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, i), 2)
            ElseIf "3".Equals(shikyuRow.NShikyuHasuShori) Then
                shtSikyuKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, i), 0)
            End If

        Next

    End Sub

    ''' <summary>
    ''' 計算式内訳用コンボボックス
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetComboxKeisan()
        ' Each dropdown starts with an empty item so an operand can be cleared; ChkNyuryoku also
        ' relies on it, since empty text then matches an item in chkIntput.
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

        ' Items are appended in this order: KOUMOKUKBN 1, then 2, then 6, each through
        ' GetDoroppudaun, so all five editors end with the same items at the same indices.
        GetComboxKintai()
        GetComboxTanka()
        GetComboxYuukyu()

        ' Every row gets the shared editor of its column: column 1 uses cboKeisan1, column 3
        ' cboKeisan2, and so on up to column 9 with cboKeisan5.
        For i As Integer = 0 To shtSikyuKeisanUchiwake.MaxRows - 1
            shtSikyuKeisanUchiwake(1, i).Editor = cboKeisan1
            shtSikyuKeisanUchiwake(3, i).Editor = cboKeisan2
            shtSikyuKeisanUchiwake(5, i).Editor = cboKeisan3
            shtSikyuKeisanUchiwake(7, i).Editor = cboKeisan4
            shtSikyuKeisanUchiwake(9, i).Editor = cboKeisan5
        Next
    End Sub

    ''' <summary>
    ''' 計算式内訳用勤怠
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetComboxKintai()
        ' Adds the KOUMOKUKBN 1 rows to the dropdowns: first the rows with a KOUMOKUZOKUSEICODE,
        ' labelled "勤怠 " plus the name, then the others, labelled with their HyojiJunjo padded to
        ' two digits.
        Dim pKinmtaiYoyakuData As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYoyakuData
        Dim pKinmtaiYuukyuData As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYuuzaData
        Dim val As String
        Dim code As Integer
        Dim nRe As Integer

        ' The item code concatenates KoumokuKbn and KoumokuID as text and converts the result:
        ' KoumokuKbn "1" with KoumokuID 12 gives "112" and code 112. UpdateKyuyoKeisanShiki splits
        ' it back, taking the first character as KoumokuKbn and the rest as KoumokuID.
        For i As Integer = 0 To pKinmtaiYoyakuData.Length - 1
            Dim yoyakuRow As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
            yoyakuRow = pKinmtaiYoyakuData(i)
            If Not yoyakuRow.KoumokuUseFlg Then
                Continue For
            End If
            'コード
            code = NullReplace.NInt(NullReplace.NStr(yoyakuRow.NKoumokuKbn) & _
                                    NullReplace.NStr(yoyakuRow.NKoumokuID))
            '表示名称
            val = "勤怠 " & NullReplace.NStr(yoyakuRow.NKoumokuName)
            GetDoroppudaun(val, code)
            yoyakuRow = Nothing
        Next

        For r As Integer = 0 To pKinmtaiYuukyuData.Length - 1
            Dim yuuzaRow As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = pKinmtaiYuukyuData(r)
            If NullReplace.NBool(yuuzaRow.NKoumokuUseFlg) = False Then
                Continue For
            End If
            ' Label example: HyojiJunjo 3 and name X give "勤怠03 X"; a HyojiJunjo of 100 keeps all
            ' three digits.
            nRe = NullReplace.NInt(pKinmtaiYuukyuData(r).NHyojiJunjo)
            'コード
            code = NullReplace.NInt(NullReplace.NStr(yuuzaRow.NKoumokuKbn) & _
                                    NullReplace.NStr(yuuzaRow.NKoumokuID))
            '表示名称
            val = "勤怠" & CStr(nRe).PadLeft(2, "0"c) & " " & NullReplace.NStr(yuuzaRow.NKoumokuName)
            GetDoroppudaun(val, code)
            yuuzaRow = Nothing
        Next
    End Sub

    ''' <summary>
    ''' 計算式内訳用単価
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetComboxTanka()
        ' Same as GetComboxKintai for KOUMOKUKBN 2 rows with the "単価" prefix; their codes start
        ' with "2", which ChkZangyo and ChkFuZangyo look for.
        Dim pTankaYoyakuData As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = KyuyoTankaYoyakuData
        Dim pTankaYuukyuData As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = KyuyoTankaYuuzaData
        Dim code As Integer
        Dim val As String
        Dim nRe As Integer

        For i As Integer = 0 To pTankaYoyakuData.Length - 1
            Dim yoyakuRow As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow
            yoyakuRow = pTankaYoyakuData(i)
            If NullReplace.NBool(yoyakuRow.NKoumokuUseFlg) = False Then
                Continue For
            End If
            code = NullReplace.NInt(NullReplace.NStr(yoyakuRow.NKoumokuKbn) & _
                                    NullReplace.NStr(yoyakuRow.NKoumokuID))
            val = "単価 " & NullReplace.NStr(yoyakuRow.NKoumokuName)
            GetDoroppudaun(val, code)
            yoyakuRow = Nothing
        Next

        For r As Integer = 0 To pTankaYuukyuData.Length - 1
            Dim yuuzaRow As Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow = pTankaYuukyuData(r)
            If NullReplace.NBool(yuuzaRow.NKoumokuUseFlg) = False Then
                Continue For
            End If
            nRe = NullReplace.NInt(pTankaYuukyuData(r).NHyojiJunjo)
            code = NullReplace.NInt(NullReplace.NStr(yuuzaRow.NKoumokuKbn) & _
                                                        NullReplace.NStr(yuuzaRow.NKoumokuID))
            val = "単価" & (NullReplace.NStr(nRe)).PadLeft(2, "0"c) & " " & NullReplace.NStr(yuuzaRow.NKoumokuName)
            GetDoroppudaun(val, code)
            yuuzaRow = Nothing
        Next
    End Sub

    ''' <summary>
    ''' 計算式内訳用有休
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetComboxYuukyu()
        ' Adds the KOUMOKUKBN 6 rows, labelled "有休 " plus the name, without any use-flag check.
        Dim pYuukyuData() As Data.NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow = KyuyoYuukyuData
        For i As Integer = 0 To pYuukyuData.Length - 1
            Dim KoumokuZokuRow As Data.NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow = pYuukyuData(i)
            Dim code As Integer = NullReplace.NInt(NullReplace.NStr(KoumokuZokuRow.NKoumokuKbn) & _
                                                   NullReplace.NStr(KoumokuZokuRow.NKoumokuID))
            Dim val As String = "有休 " & (NullReplace.NStr(KoumokuZokuRow.NKoumokuName))
            GetDoroppudaun(val, code)
            KoumokuZokuRow = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Adds one item to all five editors with the same text and code, keeping their indices
    ''' aligned; chkIntput and ChkKeisanGoumoku search only cboKeisan1 and depend on that.
    ''' </summary>
    Private Sub GetDoroppudaun(ByVal val As String, ByVal code As Integer)
        cboKeisan1.Items.Add(Nothing, val, code)
        cboKeisan2.Items.Add(Nothing, val, code)
        cboKeisan3.Items.Add(Nothing, val, code)
        cboKeisan4.Items.Add(Nothing, val, code)
        cboKeisan5.Items.Add(Nothing, val, code)
    End Sub

    ''' <summary>
    ''' 計算式内訳情報消す
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetNothing()
        ' Blanks headers, names and operand cells and sets the operator and column 10 cells to "0"
        ' on every sheet row, so a repaint for another KoyouKbnID starts empty even where the new
        ' KoyouKbnID has fewer rows.
        For i As Integer = 0 To shtSikyuKeisanUchiwake.MaxRows - 1
            shtSikyuKeisanUchiwake.RowHeaders(i).Caption = String.Empty
            shtSikyuKeisanUchiwake(0, i).Text = String.Empty
            shtSikyuKeisanUchiwake(1, i).Text = String.Empty
            shtSikyuKeisanUchiwake(3, i).Text = String.Empty
            shtSikyuKeisanUchiwake(5, i).Text = String.Empty
            shtSikyuKeisanUchiwake(7, i).Text = String.Empty
            shtSikyuKeisanUchiwake(9, i).Text = String.Empty
            shtSikyuKeisanUchiwake(2, i).Value = "0"
            shtSikyuKeisanUchiwake(4, i).Value = "0"
            shtSikyuKeisanUchiwake(6, i).Value = "0"
            shtSikyuKeisanUchiwake(8, i).Value = "0"
            shtSikyuKeisanUchiwake(10, i).Value = "0"
        Next
    End Sub

    ''' <summary>
    ''' 内訳計算式テキストに表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetCboText()
        ' Paints operands and operators for each breakdown row with a non-blank UchiwakeName. For
        ' each KeisanShikiID step of that KoumokuID, ParameterKbn "0" puts the stored constant
        ' into the operand column, "1" puts the text of the dropdown item whose code matches the
        ' stored item, and the operator goes into the column left of the operand.
        Dim pkoumokuID As Integer
        For i As Integer = 0 To rowKyuyoKeisanUchiwake.Length - 1
            If String.Empty.Equals(NullReplace.NStr(rowKyuyoKeisanUchiwake(i).NUchiwakeName).TrimEnd()) Then
                Continue For
            End If
            pkoumokuID = NullReplace.NInt(rowKyuyoKeisanUchiwake(i).NKoumokuID)
            For h As Integer = 0 To KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID).Length - 1
                If NullReplace.NInt(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).NKoumokuID) = NullReplace.NInt(rowKyuyoKeisanUchiwake(i).NKoumokuID) Then
                    ' Example: a step with KeisanShikiID 3, ParameterKbn "0" and ParameterKoteichi
                    ' 1500 writes to column 5 through NkyCommon.formatMoney; with ParameterKbn
                    ' "1", ParameterKoumokuKbn "2" and ParameterKoumokuID 15, column 5 shows the
                    ' text of the item with code 215.
                    If "0".Equals(NullReplace.NStr(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).NParameterKbn)) Then
                        'フロアパラメータ区分が定数値　＝　"0"
                        'フロアパラメータ定数値
                        SetDoroppudaunText(NullReplace.NInt(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).NKeisanShikiID), _
                                           KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).NParameterKoteichi, i)
                    ElseIf "1".Equals(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).ParameterKbn) Then
                        'フロアパラメータ区分が項目　＝　"1"
                        SetValue(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).KeisanShikiID, i, _
                                 NullReplace.NStr(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).NParameterKoumokuKbn), NullReplace.NInt(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).ParameterKoumokuID))

                    End If
                    ' GetSiki is called for every step, including KeisanShikiID 1, for which it
                    ' writes nothing.
                    GetSiki(NullReplace.NStr(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).NParameterEnzanshiKbn), NullReplace.NInt(KyuyoKeisanUchiwakeDataKoumokuIDLoad(pkoumokuID)(h).KeisanShikiID), i)
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' テキストボックスに表示
    ''' KeisanShikiID別に列ナンバーを指定する
    ''' </summary>
    ''' <param name="KeisanShikiID"></param>
    ''' <param name="val"></param>
    ''' <remarks></remarks>
    Private Sub SetDoroppudaunText(ByVal KeisanShikiID As Integer, ByVal val As Object, ByVal row As Integer)
        ' KeisanShikiID n selects operand column 2n − 1 (1→1, 3→5, 5→9); a DBNull constant leaves
        ' the cell untouched and IDs outside 1 to 5 are ignored.
        If val Is System.DBNull.Value Then
            Return
        End If
        Select Case KeisanShikiID
            Case 1
                shtSikyuKeisanUchiwake(1, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
            Case 2
                shtSikyuKeisanUchiwake(3, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
            Case 3
                shtSikyuKeisanUchiwake(5, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
            Case 4
                shtSikyuKeisanUchiwake(7, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
            Case 5
                shtSikyuKeisanUchiwake(9, row).Text = NkyCommon.formatMoney(NullReplace.NStr(val))
        End Select
    End Sub

    ''' <summary>
    ''' フロアパラメータ区分が項目　＝　"1"
    ''' </summary>
    ''' <param name="KeisanShikiID"></param>
    ''' <param name="row"></param>
    ''' <param name="pKoumkoKbn"></param>
    ''' <param name="ParameterKoumokuID"></param>
    ''' <remarks></remarks>
    Private Sub SetValue(ByVal KeisanShikiID As Integer, ByVal row As Integer, ByVal pKoumkoKbn As String, ByVal ParameterKoumokuID As Integer)
        ' For KeisanShikiID n, scans editor n for the item whose code equals pKoumkoKbn (trailing
        ' spaces removed) followed by ParameterKoumokuID, and writes its text to column 2n − 1.
        ' The scan does not stop at a match, so if several items share a code the last one is
        ' shown; no match leaves the cell unchanged.
        Select Case KeisanShikiID
            Case 1
                For i As Integer = 0 To cboKeisan1.Items.Count - 1
                    If NullReplace.NInt(cboKeisan1.Items(i).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisanUchiwake(1, row).Text = NullReplace.NStr(cboKeisan1.Items(i).Content)
                    End If
                Next
            Case 2
                For k As Integer = 0 To cboKeisan2.Items.Count - 1
                    If NullReplace.NInt(cboKeisan2.Items(k).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisanUchiwake(3, row).Text = NullReplace.NStr(cboKeisan2.Items(k).Content)
                    End If
                Next
            Case 3
                For h As Integer = 0 To cboKeisan3.Items.Count - 1
                    If NullReplace.NInt(cboKeisan3.Items(h).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisanUchiwake(5, row).Text = NullReplace.NStr(cboKeisan3.Items(h).Content)
                    End If
                Next
            Case 4
                For r As Integer = 0 To cboKeisan4.Items.Count - 1
                    If NullReplace.NInt(cboKeisan4.Items(r).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisanUchiwake(7, row).Text = NullReplace.NStr(cboKeisan4.Items(r).Content)
                    End If
                Next
            Case 5
                For r As Integer = 0 To cboKeisan5.Items.Count - 1
                    If NullReplace.NInt(cboKeisan5.Items(r).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        shtSikyuKeisanUchiwake(9, row).Text = NullReplace.NStr(cboKeisan5.Items(r).Content)
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' 計算内訳の計算式の演算式を表示する
    ''' </summary>
    ''' <param name="pEnzanshiKbn"></param>
    ''' <param name="KeisanShikiID"></param>
    ''' <remarks></remarks>
    Private Sub GetSiki(ByVal pEnzanshiKbn As String, ByVal KeisanShikiID As Integer, ByVal row As Integer)
        ' Turns operator code "1" to "4" into the full-width ＋, －, × or ÷ and writes it to column
        ' 2n − 2 for KeisanShikiID n from 2 to 5 (2→2, 5→8). KeisanShikiID 1 has no operator
        ' column; an unknown code writes Nothing into the cell.
        Dim textEnzanshiKbn As String = Nothing
        If "1".Equals(pEnzanshiKbn) Then
            textEnzanshiKbn = "＋"
        ElseIf "2".Equals(pEnzanshiKbn) Then
            textEnzanshiKbn = "－"
        ElseIf "3".Equals(pEnzanshiKbn) Then
            textEnzanshiKbn = "×"
        ElseIf "4".Equals(pEnzanshiKbn) Then
            textEnzanshiKbn = "÷"
        End If

        Select Case KeisanShikiID
            Case 2
                shtSikyuKeisanUchiwake(2, row).Text = textEnzanshiKbn
            Case 3
                shtSikyuKeisanUchiwake(4, row).Text = textEnzanshiKbn
            Case 4
                shtSikyuKeisanUchiwake(6, row).Text = textEnzanshiKbn
            Case 5
                shtSikyuKeisanUchiwake(8, row).Text = textEnzanshiKbn
        End Select
    End Sub

    ''' <summary>
    ''' 計算内訳の計算式の演算式をData用値に設定する
    ''' </summary>
    ''' <param name="pEnzanshiKbn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetSiki(ByVal pEnzanshiKbn As String) As String

        ' Reverse of GetSiki: the full-width symbol read from an operator cell becomes code "1" to
        ' "4". Only those exact characters match; anything else, including empty text, returns
        ' Nothing.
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

#End Region


    ''' <summary>
    ''' エラーチェクロジック
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ChkErr() As Boolean
        '計算式の項目
        Dim keisanGoumokuData As Integer = rowKyuyoKeisanUchiwake.Length
        Dim mKeisanText1 As String
        Dim mKeisanText2 As String
        Dim mKeisanText3 As String
        Dim mKeisanText4 As String
        Dim mKeisanText5 As String

        ' Checks each enabled row that has a rowKyuyoKeisanUchiwake entry: its five operand texts,
        ' trimmed at the end, go to ChkKeisanNull, and the first failing row stops the loop with
        ' errKoumokuFlg set and its cells marked. Disabled rows and rows beyond that count are not
        ' checked.
        For i As Integer = 0 To keisanGoumokuData - 1
            If shtSikyuKeisanUchiwake.Rows(i).Enabled Then
                mKeisanText1 = shtSikyuKeisanUchiwake(1, i).Text.TrimEnd()
                mKeisanText2 = shtSikyuKeisanUchiwake(3, i).Text.TrimEnd()
                mKeisanText3 = shtSikyuKeisanUchiwake(5, i).Text.TrimEnd()
                mKeisanText4 = shtSikyuKeisanUchiwake(7, i).Text.TrimEnd()
                mKeisanText5 = shtSikyuKeisanUchiwake(9, i).Text.TrimEnd()
                '計算式IDが3～5だから空白かどうかを指定する
                If ChkKeisanNull(i, mKeisanText1, mKeisanText2, mKeisanText3, mKeisanText4, mKeisanText5) = False Then
                    errKoumokuFlg = True
                    Return False
                End If
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Switches the grid to the newly selected KoyouKbnID. The save must come first, while
    ''' nkyKoyouKbnID still names the KoyouKbnID shown on screen; only then does SetNkyKoyouKbnID
    ''' take the new one, after which the sheet is cleared and repainted from the dataset.
    ''' </summary>
    Private Sub PageSeitei()
        Dim dialog As New Framework.UI.JalnorexProgressDialog
        dialog.UseWaitMessage = True
        dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        Try
            dialog.Show(Me)
            SetKyuyoKeisanUchiwakeData()
            SetNkyKoyouKbnID()
            GetNothing()
            GetKyuyoUchiwakeData()
            GetCboText()
        Finally
            dialog.Close()
            dialog.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 計算式内訳データを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKyuyoKeisanUchiwakeData()
        ' Copies the grid into the M_NkyKyuyoKeisanUchiwake rows of the current KoyouKbnID. Grid
        ' row i belongs to rowKyuyoKeisanUchiwake(i); each step n of that KoumokuID is updated
        ' from operand column 2n − 1 and, from step 2 on, from operator column 2n − 2 converted by
        ' SetSiki.
        If 0 = Me.KyuyoKeisanUchiwakeData.Length Then
            Return
        End If
        Dim koumokuID As Integer
        Dim parameterKbn As String
        Dim parameterKoumokuID As String
        ' A row is skipped only when its first operand is blank and its stored UchiwakeName is
        ' null, so a row never named and never filled keeps its defaults, while a named row is
        ' rewritten even when emptied.
        For i As Integer = 0 To rowKyuyoKeisanUchiwake.Length - 1
            If String.Empty.Equals(shtSikyuKeisanUchiwake(1, i).Text.TrimEnd()) _
            AndAlso rowKyuyoKeisanUchiwake(i).IsUchiwakeNameNull Then
                Continue For
            End If
            koumokuID = NullReplace.NInt(rowKyuyoKeisanUchiwake(i).NKoumokuID)
            For h As Integer = 0 To KyuyoKeisanUchiwakeDataKoumokuID(koumokuID).Length - 1
                If NullReplace.NInt(KyuyoKeisanUchiwakeDataKoumokuID(koumokuID)(h).NKoumokuID) = koumokuID Then
                    Select Case KyuyoKeisanUchiwakeDataKoumokuID(koumokuID)(h).KeisanShikiID
                        Case 1
                            ' Step 1 has no operator, so String.Empty is passed and
                            ' UpdateKyuyoKeisanShiki stores DBNull, unless its empty-operand rule
                            ' then overwrites it with "1".
                            UpdateKyuyoKeisanShiki(h, i, 1, String.Empty, cboKeisan1)
                        Case 2
                            parameterKbn = SetSiki(shtSikyuKeisanUchiwake(2, i).Text.TrimEnd())
                            UpdateKyuyoKeisanShiki(h, i, 3, parameterKbn, cboKeisan2)
                        Case 3
                            parameterKoumokuID = SetSiki(shtSikyuKeisanUchiwake(4, i).Text.TrimEnd())
                            UpdateKyuyoKeisanShiki(h, i, 5, parameterKoumokuID, cboKeisan3)
                        Case 4
                            parameterKoumokuID = SetSiki(shtSikyuKeisanUchiwake(6, i).Text.TrimEnd())
                            UpdateKyuyoKeisanShiki(h, i, 7, parameterKoumokuID, cboKeisan4)
                        Case 5
                            Dim SByuKeisanRyaku As String
                            SByuKeisanRyaku = SetSiki(shtSikyuKeisanUchiwake(8, i).Text.TrimEnd())
                            UpdateKyuyoKeisanShiki(h, i, 9, SByuKeisanRyaku, cboKeisan5)
                    End Select
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes one step: i indexes KyuyoKeisanUchiwakeDataKoumokuID for the KoumokuID of grid row
    ''' row, column is the operand column and keisan its editor. Operand text matching a dropdown
    ''' item is stored as an item reference, text that parses as a decimal as a constant, and the
    ''' column 0 name and column 10 code are copied to the step as well.
    ''' </summary>
    Private Sub UpdateKyuyoKeisanShiki(ByVal i As Integer, ByVal row As Integer, _
                                       ByVal column As Integer, ByVal ParameterEnzanshiKbn As String, _
                                       ByVal keisan As SuperiorComboEditor)

        Dim m_KoumokuIDchk As Integer = NullReplace.NInt(rowKyuyoKeisanUchiwake(row).NKoumokuID)

        If String.Empty.Equals(ParameterEnzanshiKbn) Then
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterEnzanshiKbn = DBNull.Value
        Else
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterEnzanshiKbn = ParameterEnzanshiKbn
        End If

        ' ChkCbo returns the item index or -2. A match sets ParameterKbn "1" and splits the item
        ' code, for example code 215 into ParameterKoumokuKbn "2" and ParameterKoumokuID 15; no
        ' match sets ParameterKbn "0" and clears the item reference.
        If ChkCbo(row, column, keisan) <> -2 Then
            'フロアパラメータ区分が項目　＝　"1"
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterKbn = "1"

            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterKoumokuKbn = _
                NullReplace.NStr(keisan.Items(ChkCbo(row, column, keisan)).Description).Substring(0, 1)

            Dim k As String = CStr(keisan.Items(ChkCbo(row, column, keisan)).Description).Substring(1)

            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterKoumokuID = NullReplace.NInt(k)
        Else
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterKbn = "0"

            'フロアパラメータ区分が定数値　＝　"0"
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterKoumokuKbn = DBNull.Value
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterKoumokuID = DBNull.Value
        End If

        ' The constant is set independently of the match: numeric text such as "1500" is stored in
        ' ParameterKoteichi, anything else, including an item's display text, stores DBNull.
        If NkyCommon.IsDecimal(shtSikyuKeisanUchiwake(column, row).Text.TrimEnd()) Then
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i). _
                NParameterKoteichi = shtSikyuKeisanUchiwake(column, row).Text.TrimEnd()
        Else
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i). _
               NParameterKoteichi = DBNull.Value
        End If
        'グリッド formula項目に空白の場合
        If String.Empty.Equals(shtSikyuKeisanUchiwake(column, row).Text.TrimEnd()) Then
            ' An empty operand cell forces the operator code to "1", so a cleared step ends with
            ' ParameterKbn "0", no item, no constant and operator "1".
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NParameterEnzanshiKbn = "1"
        End If

        KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NUchiwakeName = shtSikyuKeisanUchiwake(0, row).Text.TrimEnd()
        ' Reverse of the load mapping in GetKyuyoUchiwakeData: 0→"3", 1→"1", 2→"2", 3→"0"; other
        ' values leave NShikyuHasuShori unchanged.
        Dim shikyuHasuShori As Integer = NullReplace.NInt(shtSikyuKeisanUchiwake.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(10, row)))
        If shikyuHasuShori = 0 Then
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NShikyuHasuShori = "3"
        ElseIf shikyuHasuShori = 1 Then
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NShikyuHasuShori = "1"
        ElseIf shikyuHasuShori = 2 Then
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NShikyuHasuShori = "2"
        ElseIf shikyuHasuShori = 3 Then
            KyuyoKeisanUchiwakeDataKoumokuID(m_KoumokuIDchk)(i).NShikyuHasuShori = "0"
        End If
    End Sub

#Region "項目コードBYコボクス選択位置番号を返す"
    ''' <summary>
    ''' Returns the index of the first item in keisan whose Content equals the cell text trimmed on
    ''' both ends, or -2 when none matches. Empty text gives -2, so the leading empty item is never
    ''' returned.
    ''' </summary>
    Private Function ChkCbo(ByVal row As Integer, ByVal column As Integer, ByVal keisan As SuperiorComboEditor) As Integer
        Dim KeisanData As String
        For i As Integer = 0 To keisan.Items.Count - 1
            KeisanData = shtSikyuKeisanUchiwake(column, row).Text.Trim
            If Not String.Empty.Equals(KeisanData) AndAlso KeisanData.Equals(CStr(keisan.Items(i).Content)) Then
                Return i
            End If
        Next

        Return -2
    End Function

#End Region

    ''' <summary>
    ''' Reads the KoyouKbnID from the selected item's Description and records the index; callers
    ''' must ensure SelectedIndex is not -1.
    ''' </summary>
    Private Sub SetNkyKoyouKbnID()
        nkyKoyouKbnID = NullReplace.NInt(cboKoyouKbn.Items(cboKoyouKbn.SelectedIndex).Description)
        nkyKoyouKbnIDx = NullReplace.NInt(cboKoyouKbn.SelectedIndex)
    End Sub

#Region "項目コード項目BYグリッド"
    ''' <summary>
    ''' Returns, as text, the code of the cboKeisan1 item whose Content equals the cell text trimmed
    ''' at the end, or String.Empty for an empty cell, a constant or unknown text. The first
    ''' character of a non-empty result is the KoumokuKbn part of the code.
    ''' </summary>
    Private Function ChkKeisanGoumoku(ByVal column As Integer, ByVal row As Integer) As String
        'テキスト項目
        Dim keisanDesc As String = shtSikyuKeisanUchiwake(column, row).Text.TrimEnd()
        For h As Integer = 0 To cboKeisan1.Items.Count - 1
            If Not String.Empty.Equals(keisanDesc) AndAlso DirectCast(cboKeisan1.Items(h).Content, Object).Equals(keisanDesc) Then
                Return CStr(cboKeisan1.Items(h).Description)
            End If
        Next
        Return String.Empty
    End Function
#End Region
#Region "データセーブ"
    ''' <summary>
    ''' Order matters: the grid is written to the breakdown rows first, NkyCommon.TankaSikiLogic
    ''' then builds tankaSikiData from the formula and breakdown datasets, SetKyuyoShikyuData reads
    ''' it through GetTankaLogic, and only then are unnamed rows removed.
    ''' </summary>
    Private Sub SaveData()
        '計算式内訳
        SetKyuyoKeisanUchiwakeData()
        tankaSikiData = NkyCommon.TankaSikiLogic(nkyKyuyoKeisanShiki, nkyKyuyoKeisanUchiwake, tankaSikiData)
        '給与支給単価種類
        SetKyuyoShikyuData()

        ' Removes every KOUMOKUKBN 3 breakdown row whose UchiwakeName is null or empty, across all
        ' KoyouKbnIDs, including placeholder rows CreateKyuyoKeisanUchiwake added with a null
        ' name; the typed Remove method takes rows out of the table rather than marking them
        ' deleted.
        Dim foreKeisanUchiwake() As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        foreKeisanUchiwake = CType(nkyKyuyoKeisanUchiwake. _
                                   M_NkyKyuyoKeisanUchiwake.Select("KoumokuKbn = '3' " & _
                                                                   "AND (UchiwakeName IS NULL " & _
                                                                        "OR UchiwakeName = '')"), _
                                                                   Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())

        For index As Integer = 0 To foreKeisanUchiwake.Length - 1
            nkyKyuyoKeisanUchiwake.M_NkyKyuyoKeisanUchiwake. _
                RemoveM_NkyKyuyoKeisanUchiwakeRow(foreKeisanUchiwake(index))

        Next
    End Sub

    ''' <summary>
    ''' For KOUMOKUKBN 3 shikyu rows whose KeisanLevel is 1, sets KeisanLevel to 7 when
    ''' GetTankaLogic returns 1 for the row's KoumokuKbn and KoumokuID, otherwise to 5; other levels
    ''' are left alone. The properties re-run their Select on each access, which keeps index i valid
    ''' because KeisanLevel is not part of their filters.
    ''' </summary>
    Private Sub SetKyuyoShikyuData()
        If 0 = KyuyoShikyuYoyakuData.Length AndAlso 0 = KyuyoShikyuYuzaData.Length Then
            Return
        End If
        Dim i As Integer
        For i = 0 To KyuyoShikyuYoyakuData.Length - 1
            Dim yoyaku As Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
            yoyaku = KyuyoShikyuYoyakuData(i)
            If yoyaku.KeisanLevel = 1 Then
                If GetTankaLogic(NullReplace.NStr(yoyaku.NKoumokuKbn), NullReplace.NInt(yoyaku.NKoumokuID)) = 1 Then
                    yoyaku.NKeisanLevel = 7
                Else
                    yoyaku.NKeisanLevel = 5
                End If
            End If
            yoyaku = Nothing
        Next
        For s As Integer = 0 To KyuyoShikyuYuzaData.Length - 1
            Dim yuuza As Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
            yuuza = KyuyoShikyuYuzaData(s)
            If NullReplace.NInt(yuuza.NKeisanLevel) = 1 Then
                If GetTankaLogic(NullReplace.NStr(yuuza.NKoumokuKbn), NullReplace.NInt(yuuza.NKoumokuID)) = 1 Then
                    yuuza.NKeisanLevel = 7
                Else
                    yuuza.NKeisanLevel = 5
                End If
            End If
            yuuza = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Returns column 2, as an integer, of the first row in tankaSikiData's first table whose
    ''' column 0 equals KoumoKbn as a string and whose column 1 equals KoumokuID; returns 0 when
    ''' nothing matches or the table is empty. tankaSikiData must hold at least one table.
    ''' </summary>
    Private Function GetTankaLogic(ByVal KoumoKbn As String, ByVal KoumokuID As Integer) As Integer
        If 0 < tankaSikiData.Tables(0).Rows.Count Then
            For i As Integer = 0 To tankaSikiData.Tables(0).Rows.Count - 1
                If KoumoKbn.Equals(tankaSikiData.Tables(0).Rows(i).Item(0)) _
                AndAlso KoumokuID = NullReplace.NInt(tankaSikiData.Tables(0).Rows(i).Item(1)) Then
                    Return NullReplace.NInt(tankaSikiData.Tables(0).Rows(i).Item(2))
                End If
            Next
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Validates the active cell only when it is an operand column (1, 3, 5, 7, 9); any other cell
    ''' passes. Text matching a dropdown item skips the numeric checks; otherwise it must be a
    ''' decimal from 0 to 999999.99 with at most two decimals. Every operand then goes through
    ''' ChkZangyo and ChkFuZangyo, and failures mark the cell and set errColumn, errRow and errFlg.
    ''' </summary>
    Private Function ChkNyuryoku() As Boolean
        Dim row As Integer
        Dim column As Integer
        row = shtSikyuKeisanUchiwake.ActivePosition.Row
        column = shtSikyuKeisanUchiwake.ActivePosition.Column
        If column = 1 OrElse column = 3 OrElse column = 5 OrElse column = 7 OrElse column = 9 Then
            Dim keisan As String = shtSikyuKeisanUchiwake(column, row).Text.TrimEnd

            ' Empty text matches the empty first dropdown item, so a blank operand passes here.
            If chkIntput(keisan) = False Then
                If NkyCommon.IsDecimal(keisan) = False Then
                    ' The cell is marked and False returned only when the message box returns OK;
                    ' any other result goes on to the range check.
                    If Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", String.Empty, String.Empty, _
                                                   String.Empty, String.Empty, String.Empty, String.Empty) = DialogResult.OK Then
                        shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                        shtSikyuKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                        shtSikyuKeisanUchiwake.Focus()
                        errColumn = column
                        errRow = row
                        errFlg = True
                        Return False
                    End If
                End If
                Dim keisanValue As Decimal = NullReplace.NDec(keisan)
                ' Example: "1000000" exceeds 999999.99 and fails, while "999999.99" passes.
                If keisanValue.CompareTo(NullReplace.NDec(0)) < 0 OrElse 0 < NullReplace.NDec(keisan).CompareTo(NullReplace.NDec(999999.99)) Then
                    If Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", String.Empty, String.Empty, _
                                               String.Empty, String.Empty, String.Empty, String.Empty) = DialogResult.OK Then
                        shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                        shtSikyuKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                        shtSikyuKeisanUchiwake.Focus()
                        errColumn = column
                        errRow = row
                        errFlg = True
                        Return False
                    End If
                End If
                ' Counts the characters after the first period: "12.5" passes with one, "12.345"
                ' fails with three.
                If keisan.IndexOf(".") >= 0 Then
                    If keisan.Substring(keisan.IndexOf(".") + 1).Length > 2 Then
                        If Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", String.Empty, String.Empty, _
                                                       String.Empty, String.Empty, String.Empty, String.Empty) = DialogResult.OK Then
                            shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                            shtSikyuKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                            shtSikyuKeisanUchiwake.Focus()
                            errColumn = column
                            errRow = row
                            errFlg = True
                            Return False
                        End If
                    End If
                End If
            End If
            ' uchiwakeID is updated only for rows that have a breakdown entry; on other rows it
            ' keeps the value from an earlier check.
            If row <= rowKyuyoKeisanUchiwake.Length - 1 Then
                uchiwakeID = NullReplace.NInt(rowKyuyoKeisanUchiwake(row).NKoumokuID)
            End If

            ' ChkFuZangyo runs only when ChkZangyo passes.
            If ChkZangyo(column, row) AndAlso ChkFuZangyo(column, row) Then
                Return True
            Else
                errColumn = column
                errRow = row
                errFlg = True
                Return False
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' True when the text equals an item's Content after trimming its end; cboKeisan1 stands for
    ''' all five editors because they hold the same items.
    ''' </summary>
    Private Function chkIntput(ByVal keisan As String) As Boolean
        For i As Integer = 0 To cboKeisan1.Items.Count - 1
            Dim keisanText As String = NullReplace.NStr(cboKeisan1.Items.Item(i).Content)
            keisanText = keisanText.TrimEnd
            If keisanText.Equals(keisan) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Applies only when the operand is a KOUMOKUKBN 2 item and the row index is below the combined
    ''' count of the two shikyu properties. It finds formula rows of the current KoyouKbnID with
    ''' KOUMOKUKBN 3, ParameterKOUMOKUKBN 9 and ParameterKoumokuID equal to uchiwakeID, and rejects
    ''' the operand if any of their KoumokuIDs has a KOUMOKUKBN 3 shikyu row with ZangyouTankaKbn
    ''' True.
    ''' </summary>
    Private Function ChkZangyo(ByVal column As Integer, ByVal row As Integer) As Boolean
        Dim keisanGoumoku As String
        Dim foreKeisani As Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Dim foreShikyu As Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = Nothing
        If Not String.Empty.Equals(ChkKeisanGoumoku(column, row)) _
        AndAlso row < KyuyoShikyuYoyakuData.Length + KyuyoShikyuYuzaData.Length _
        AndAlso "2".Equals(ChkKeisanGoumoku(column, row).Substring(0, 1)) Then
            keisanGoumoku = "KOYOUKBNID = '" & nkyKoyouKbnID & "'" & _
                "AND KOUMOKUKBN = '3' AND ParameterKOUMOKUKBN = '9'" & _
                " AND ParameterKoumokuID = '" & uchiwakeID & "'"
            foreKeisani = CType(nkyKyuyoKeisanShiki.M_NkyKyuyoKeisanShiki.Select(keisanGoumoku, "KoumokuID"), Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
            If 0 < foreKeisani.Length Then
                Dim shikyuWhere As String
                For i As Integer = 0 To foreKeisani.Length - 1
                    ' The loop stops at the first formula row whose KoumokuID has such a shikyu
                    ' row, so foreShikyu then holds those matches.
                    shikyuWhere = "KOUMOKUKBN = '3' AND KoumokuID = '" & foreKeisani(i).KoumokuID & "' AND " & _
                    "ZangyouTankaKbn = true"
                    foreShikyu = CType(nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(shikyuWhere), Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
                    If foreShikyu.Length >= 1 Then
                        Exit For
                    End If
                Next
                If foreShikyu.Length >= 1 Then
                    ' As in ChkNyuryoku, the cell is marked only when the message returns OK;
                    ' errFlg is set by the caller on a False result.
                    If Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiZangyoSelect", String.Empty, String.Empty, _
                                                           String.Empty, String.Empty, String.Empty, String.Empty) = DialogResult.OK Then
                        shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                        shtSikyuKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                        shtSikyuKeisanUchiwake.Focus()
                        errColumn = column
                        errRow = row
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same rule as ChkZangyo, with FushurouTankaKbn in place of ZangyouTankaKbn and its own
    ''' message.
    ''' </summary>
    Private Function ChkFuZangyo(ByVal column As Integer, ByVal row As Integer) As Boolean
        Dim keisanGoumoku As String
        Dim foreKeisani As Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Dim foreKittai As Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = Nothing
        If Not String.Empty.Equals(ChkKeisanGoumoku(column, row)) _
        AndAlso row < KyuyoShikyuYoyakuData.Length + KyuyoShikyuYuzaData.Length _
        AndAlso "2".Equals(ChkKeisanGoumoku(column, row).Substring(0, 1)) Then
            keisanGoumoku = "KOYOUKBNID = '" & nkyKoyouKbnID & "'" & _
                "AND KOUMOKUKBN = '3' AND ParameterKOUMOKUKBN = '9'" & _
                " AND ParameterKoumokuID = '" & uchiwakeID & "'"
            foreKeisani = CType(nkyKyuyoKeisanShiki.M_NkyKyuyoKeisanShiki.Select(keisanGoumoku, "KoumokuID"), Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
            If 0 < foreKeisani.Length Then
                Dim kittaiWhere As String
                For i As Integer = 0 To foreKeisani.Length - 1
                    kittaiWhere = "KOUMOKUKBN = '3' AND KoumokuID = '" & foreKeisani(i).KoumokuID & "' AND " & _
                    "FushurouTankaKbn = true"
                    foreKittai = CType(nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select(kittaiWhere), Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
                    If foreKittai.Length >= 1 Then
                        Exit For
                    End If
                Next
                If foreKittai.Length >= 1 Then
                    If Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiKekkinSelect", String.Empty, String.Empty, _
                                                           String.Empty, String.Empty, String.Empty, String.Empty) = DialogResult.OK Then
                        shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
                        shtSikyuKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
                        shtSikyuKeisanUchiwake.Focus()
                        errColumn = column
                        errRow = row
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function

#Region "演算式チェク"
    ''' <summary>
    ''' 計算式内訳チェクロジック
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="mKeisanText1"></param>
    ''' <param name="mKeisanText2"></param>
    ''' <param name="mKeisanText3"></param>
    ''' <param name="mKeisanText4"></param>
    ''' <param name="mKeisanText5"></param>
    ''' <returns></returns>
    ''' <remarks>予約計算式がNULLかどうかを確認する</remarks>
    Private Function ChkKeisanNull(ByVal row As Integer, ByVal mKeisanText1 As String, ByVal mKeisanText2 As String, _
                                   ByVal mKeisanText3 As String, ByVal mKeisanText4 As String, ByVal mKeisanText5 As String) As Boolean
        ' Enforces that operands fill from the left: a non-empty operand n needs operands 1 to n −
        ' 1 non-empty. Checks run from operand 2 upward and stop at the first failure. Example:
        ' operands 1 and 2 empty with operand 3 filled shows the message and marks columns 3 and
        ' 1, and marking column 1 last leaves it as the active cell.
        If Not String.Empty.Equals(mKeisanText2) Then
            If String.Empty.Equals(mKeisanText1) Then
                Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty)
                GetKeisanMsgNull(1, row)
                shtSikyuKeisanUchiwake.Focus()
                Return False
            End If
        End If
        If Not String.Empty.Equals(mKeisanText3) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) Then
                Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty)
                If String.Empty.Equals(mKeisanText2) Then
                    GetKeisanMsgNull(3, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    GetKeisanMsgNull(1, row)
                End If
                shtSikyuKeisanUchiwake.Focus()
                Return False
            End If
        End If
        If Not String.Empty.Equals(mKeisanText4) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) _
            OrElse String.Empty.Equals(mKeisanText3) Then
                Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty)
                If String.Empty.Equals(mKeisanText3) Then
                    GetKeisanMsgNull(5, row)
                End If
                If String.Empty.Equals(mKeisanText2) Then
                    GetKeisanMsgNull(3, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    GetKeisanMsgNull(1, row)
                End If
                shtSikyuKeisanUchiwake.Focus()
                Return False
            End If
        End If
        If Not String.Empty.Equals(mKeisanText5) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) _
            OrElse String.Empty.Equals(mKeisanText3) OrElse String.Empty.Equals(mKeisanText4) Then
                Framework.UI.UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty)
                If String.Empty.Equals(mKeisanText4) Then
                    GetKeisanMsgNull(7, row)
                End If
                If String.Empty.Equals(mKeisanText3) Then
                    GetKeisanMsgNull(5, row)
                End If
                If String.Empty.Equals(mKeisanText2) Then
                    GetKeisanMsgNull(3, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    GetKeisanMsgNull(1, row)
                End If
                shtSikyuKeisanUchiwake.Focus()
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Moves to the cell and marks it; the mark stays until ErrorsBlackColor or ClearCellError
    ''' removes it.
    ''' </summary>
    Private Sub GetKeisanMsgNull(ByVal column As Integer, ByVal row As Integer)
        shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
        shtSikyuKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
    End Sub
#End Region

    ''' <summary>
    ''' Clears marks on the name and operand columns of every sheet row; operator columns and column
    ''' 10 are not touched, as no check marks them.
    ''' </summary>
    Private Sub ErrorsBlackColor()
        Dim sheetRowNum As Integer = shtSikyuKeisanUchiwake.MaxRows
        For i As Integer = 0 To sheetRowNum - 1
            shtSikyuKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
            shtSikyuKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
            shtSikyuKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(3, i))
            shtSikyuKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(5, i))
            shtSikyuKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(7, i))
            shtSikyuKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(9, i))
        Next
        errKoumokuFlg = False
    End Sub
#End Region

    ''' <summary>
    ''' 給与計算式内訳追加内容
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoKeisanUchiwake(ByVal ds As Data.NkyKyuyoKeisanUchiwakeData) As Data.NkyKyuyoKeisanUchiwakeData
        ' Ensures the dataset has a row for every KoyouKbnID 1 to 7, KoumokuID 1 to 100 and
        ' KeisanShikiID 1 to 5 under KoumokuKbn "3", 3,500 combinations, adding only missing ones.
        ' Added rows take JimushoID, NaibuID and user ID from UserContext and have no
        ' UchiwakeName, ParameterKbn "0", and no constant or item; SaveData later removes those
        ' still unnamed.
        Dim sqlText As String = "KoyouKbnID = {0} AND KoumokuKbn = {1} " & _
                            "AND KoumokuID = {2} AND KeisanShikiID = {3}"
        Dim jimushoID As String = UserContext.JimushoID
        Dim naibuID As Integer = UserContext.Komonsaki.NaibuID
        Dim userID As String = UserContext.User.UserID
        Dim row As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        Dim row1() As Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        For i As Integer = 1 To 7
            For j As Integer = 1 To 100
                For k As Integer = 1 To 5
                    ' One Select per combination, with i, "3", j and k filled into sqlText: for i
                    ' = 2, j = 15, k = 4 the filter reads KoyouKbnID = 2 AND KoumokuKbn = 3 AND
                    ' KoumokuID = 15 AND KeisanShikiID = 4.
                    row1 = CType(ds.M_NkyKyuyoKeisanUchiwake.Select(String.Format(sqlText, i, "3", j, k)), Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
                    If row1.Length <= 0 Then
                        row = ds.M_NkyKyuyoKeisanUchiwake.NewM_NkyKyuyoKeisanUchiwakeRow()
                        ' PK
                        row.JimushoID = jimushoID
                        row.NaibuID = naibuID
                        row.KoyouKbnID = i
                        row.KoumokuKbn = "3"
                        row.KoumokuID = j
                        row.KeisanShikiID = k
                        ' PK以外
                        row.StartYmd = "00000000"
                        row.EndYmd = "99999999"
                        row.SetUchiwakeNameNull()
                        ' Step 1 gets a null operator and later steps operator "1", the same state
                        ' UpdateKyuyoKeisanShiki leaves in a cleared step from 2 on.
                        If k = 1 Then
                            row.SetParameterEnzanshiKbnNull()
                        Else
                            row.ParameterEnzanshiKbn = "1"
                        End If
                        row.ParameterKbn = "0"
                        row.SetParameterKoteichiNull()
                        row.SetParameterKoumokuKbnNull()
                        row.SetParameterKoumokuIDNull()
                        ' 管理項目
                        row.LastUpdateUserID = userID
                        row.LastUpdateTime = DateTime.Now
                        ds.M_NkyKyuyoKeisanUchiwake.AddM_NkyKyuyoKeisanUchiwakeRow(row)
                    End If
                Next
            Next
        Next

        Return ds
    End Function


    ''' <summary>
    ''' When the sheet is entered with LastKeyData equal to Shift+Tab, the last visible column of
    ''' the last row becomes active; with plain Tab, the first cell. ClearLastKey runs whichever way
    ''' the sheet was entered.
    ''' </summary>
    Private Sub shtSikyuKeisanUchiwake_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles shtSikyuKeisanUchiwake.Enter

        If LastKeyData = (Keys.Tab Or Keys.Shift) Then
            '最終列を求める
            Dim column As Integer = shtSikyuKeisanUchiwake.MaxColumns - 1
            ' Walks left past hidden columns, so at least one visible column is required.
            While shtSikyuKeisanUchiwake.Columns(column).Hidden
                column -= 1
            End While

            shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, shtSikyuKeisanUchiwake.MaxRows - 1)
        ElseIf LastKeyData = Keys.Tab Then
            shtSikyuKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
        End If

        '一旦クリア
        ClearLastKey()
    End Sub

End Class
