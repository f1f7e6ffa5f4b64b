' Edits the rank-based calculation table for one pay item. For each employment category, the grid
' shows one row per rank: a lower bound, an upper bound, the base attendance item, and the fixed
' values for calculation parts 2 to 4. On load, the datasets come from the owning entry form,
' missing placeholder rows are added, and then the category combo, item caption, base-item combo
' and grid are filled in that order. Switching category validates the upper bounds, writes the
' grid back into the previously shown category's rows and redraws from the new category; closing
' validates, writes back and deletes every table row whose base item ID is null. The fields
' prmkoyouKbnID, kisoLength and isFlg are shared by these paths: they decide which rows are read
' and written, how many grid rows are in use, and whether a category change is checked or skipped.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Framework.UI.JalnorexLine

''' <summary>
''' The owner must be a frmNkyKyuyoInfoEntry, and pKoumokuKbn and pKoumokuID must be assigned before
''' the form loads. FormLoad casts the owner, and the placeholder rows and the item filters all use
''' the item ID and item category.
''' </summary>
<ClassVersion("11.3.0")> _
Public Class frmNkyKyuyoShikyuKeisanhyo
    Inherits frmNkyBase

    ''' <summary>
    ''' Holds the table returned by CreateKyuyoKeisanTable, so placeholder rows for every category,
    ''' rank and part exist before any filtering.
    ''' </summary>
    Private kyuyoKeisanTableData As NkyKyuyoKeisanTableData    ' 給与計算テーブル情報テーブルデータ
    Private kyuyoShikyuData As NkyKyuyoShikyuData              ' 給与支給情報テーブルデータ
    Private kyuyoKintaiData As NkyKyuyoKintaiData              ' 給与勤怠情報テーブルデータ
    Private kyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData ' 給与項目属性情報テーブルデータ
    Private koyouKbnData As NkyKoyouKbnData '雇用区分情報テーブルデータ
    ''' <summary>
    ''' Chooses the category whose rows KyuyoKeisanTable returns, for both reading into the grid and
    ''' writing back. GetKoyouKbnData sets it to the first listed category, and SetNkyKoyouKbnID
    ''' sets it from the combo.
    ''' </summary>
    Private prmkoyouKbnID As Integer = 0    ' 雇用区分ID
    Private prmKoumokuKbn As String = String.Empty   'プロパティー 項目区分
    Private prmKoumokuID As Integer = 0     ' 項目ID
    ''' <summary>
    ''' Combo index of the category last taken over by SetNkyKoyouKbnID. It is restored into the
    ''' combo when validation rejects a category change.
    ''' </summary>
    Private koyouKbnIdx As Integer = 0      ' 雇用区分ID
    Private koumokuZokuseiCode As String = String.Empty ' 項目属性コード
    ''' <summary>
    ''' False until loading finishes, and set False again just before a rejected change is reverted.
    ''' While False, the category selection handler only sets it back to True instead of validating
    ''' and saving.
    ''' </summary>
    Private isFlg As Boolean = False
    ''' <summary>
    ''' Column and row of the cell that ChkErr last marked as in error and made active.
    ''' </summary>
    Private koyouColumn As Integer = 0      ' コラム
    Private koyouRow As Integer = 0         ' 行
    ''' <summary>
    ''' Number of grid rows filled by GeKensanKiso, one per rank that has a part 1 row. It bounds
    ''' the loops in write-back, validation, bound formatting and base-item refresh.
    ''' </summary>
    Private kisoLength As Integer = 0       ' 基数
    ''' <summary>
    ''' Set by ChkErr when an upper bound follows an empty one; reset before ChkErr returns False.
    ''' </summary>
    Private errFlg As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "共通メソッド＆プロパティー"
    ''' <summary>
    ''' プロパティー 項目区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property pKoumokuKbn() As String
        Get
            Return prmKoumokuKbn
        End Get

        Set(ByVal Value As String)
            Me.prmKoumokuKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' プロパティー 項目ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property pKoumokuID() As Integer
        Get
            Return Me.prmKoumokuID
        End Get


        Set(ByVal Value As Integer)
            Me.prmKoumokuID = Value
        End Set
    End Property

    ''' <summary>
    ''' 給与項目属性情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property nkyKyuyoShikyu() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            Dim filter As String
            ' Matches the shipped item rows for the current item category and ID, sorted by
            ' attribute code so that element 0 decides how the caption is built.
            filter = "KOUMOKUKBN = '" & prmKoumokuKbn & "' AND KOUMOKUID = '" & pKoumokuID & "'"
            Return DirectCast(kyuyoShikyuData.M_NkyKyuyoShikyu.Select(filter, "KoumokuZokuseiCode"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

    ''' <summary>
    ''' 雇用区分情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property nkyKoyouKbn() As NkyKoyouKbnData.M_NkyKoyouKbnRow()
        Get
            ' Categories with a blank or whitespace-only name are left out. Sorting by KoyouKbnID
            ' makes index 0 of the combo the lowest listed ID.
            Dim filter As String = "TRIM(KOYOUKBNNAME) <> ''"
            Return DirectCast(Me.koyouKbnData.M_NkyKoyouKbn.Select(filter, "KoyouKbnID"), NkyKoyouKbnData.M_NkyKoyouKbnRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与計算テーブル情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoKeisanTable() As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow()
        Get
            ' Sorting by RankID then KeisanShikiID places each rank's part 1 row ahead of its
            ' parts 2 to 4. GeKensanKiso relies on this to write parts 2 to 4 onto the grid row
            ' that part 1 just opened; for example, rank 1 parts 1,2,3,4 all land on grid row 0.
            Dim filter As String = "KoyouKbnID = '" & prmkoyouKbnID & "'" & "AND KoumokuKbn = '" & prmKoumokuKbn & "' AND KoumokuID = '" & prmKoumokuID & "'"
            Return DirectCast(Me.kyuyoKeisanTableData.M_NkyKyuyoKeisanTable.Select(filter, "RankID,KeisanShikiID"), NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow())
        End Get
    End Property

    ''' <summary>
    ''' 給与勤怠情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoKintaiYoyakuData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' Attendance items in use that have an attribute code, ordered by that code. They are
            ' listed first in the base-item combo.
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NOT NULL AND KOUMOKUUSEFLG = TRUE"
            Return DirectCast(Me.kyuyoKintaiData.M_NkyKyuyoKintai.Select(filter, "KoumokuZokuseiCode"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property


    ''' <summary>
    ''' 給与勤怠情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property KyuyoKintaiYuuzaData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' Attendance items in use without an attribute code, ordered by display order. They
            ' follow the coded items in the base-item combo.
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NULL AND KOUMOKUUSEFLG = TRUE"
            Return DirectCast(Me.kyuyoKintaiData.M_NkyKyuyoKintai.Select(filter, "HyojiJunjo"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    ''' <summary>
    ''' 支給計算表情報論理ロジック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormLoad()
        ' DirectCast throws if the owner is another form type, and a missing owner fails on the
        ' next line, so this form works only when opened by the entry form.
        Dim parentFrom As frmNkyKyuyoInfoEntry = DirectCast(Me.Owner, frmNkyKyuyoInfoEntry)
        Me.kyuyoKintaiData = parentFrom.NkyKyuyoInfoEntryData.NkyKyuyoKintaiData
        Me.kyuyoShikyuData = parentFrom.NkyKyuyoInfoEntryData.NkyKyuyoShikyuData
        ' The placeholder rows must be added before InitData, because every later filter expects a
        ' row for each rank and part of the current item.
        Me.kyuyoKeisanTableData = Me.CreateKyuyoKeisanTable(parentFrom.NkyKyuyoInfoEntryData.NkyKyuyoKeisanTableData)
        Me.kyuyoKoumokuZokuseiData = parentFrom.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
        Me.koyouKbnData = parentFrom.NkyKyuyoInfoEntryData.NkyKoyouKbnData
        ' Runs after the sheet is initialised in the Load handler, so the grid cells exist when
        ' they are filled.
        Me.InitData()
    End Sub


    ''' <summary>
    ''' 画面項目設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()
        ' Order matters: the category step sets prmkoyouKbnID, which KyuyoKeisanTable filters on.
        ' The base-item combo must be filled before GetKiso and GeKensanKiso search its items.
        Me.GetKoyouKbnData() '雇用区分項目設定
        Me.GetKyuyoShikyuData()  '支給項目設定
        Me.GetCboKiso() '基数となる項目のコンボボックス項目設定
        Me.GetKiso() '基数となる項目とランク項目設定
        Me.GeKensanKiso()
    End Sub

    ''' <summary>
    ''' 雇用区分項目設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetKoyouKbnData()
        Dim koyouKbnArr As NkyKoyouKbnData.M_NkyKoyouKbnRow() = Me.nkyKoyouKbn
        ' With no named category the combo stays empty and prmkoyouKbnID stays 0, so the table
        ' filters match whatever rows carry ID 0.
        If 0 >= koyouKbnArr.Length Then
            Return
        End If

        Dim I As Integer
        For I = 0 To koyouKbnArr.Length - 1
            ' The visible text is the category name and the Description holds its ID, which
            ' SetNkyKoyouKbnID reads back.
            cboKoyouKbn.Items.Add(Nothing, koyouKbnArr(I).KoyouKbnName, koyouKbnArr(I).NKoyouKbnID)
        Next
        prmkoyouKbnID = NullReplace.NInt(koyouKbnArr(0).NKoyouKbnID)
        ' If this raises the selection-changed event, isFlg is still False during load, so the
        ' handler only flips the flag and does not validate or save an empty grid.
        Me.cboKoyouKbn.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' 支給項目設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetKyuyoShikyuData()
        Dim kyuyoshikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = Me.nkyKyuyoShikyu
        ' Leaves the caption untouched when the current item has no shipped row.
        If 0 = kyuyoshikyuRow.Length Then
            Return
        End If
        ' Items with an attribute code show the name only. Other items show a two-digit display
        ' order; for example, HyojiJunjo 3 gives "支給03 name".
        If Not String.Empty.Equals(NullReplace.NStr(kyuyoshikyuRow(0).NKoumokuZokuseiCode)) Then
            Me.txtSikyu.DBValue = "支給" & " " & NullReplace.NStr(kyuyoshikyuRow(0).NKoumokuName)
        Else
            Me.txtSikyu.DBValue = "支給" & NullReplace.NStr(kyuyoshikyuRow(0).NHyojiJunjo).PadLeft(2, "0"c) & " " & NullReplace.NStr(kyuyoshikyuRow(0).NKoumokuName)
        End If
    End Sub

    ''' <summary>
    ''' 基数となる項目のコンボボックス項目設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetCboKiso()
        Dim kintaiYoyakuArr As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = Me.KyuyoKintaiYoyakuData
        Dim kintaiYuuzaArr As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = Me.KyuyoKintaiYuuzaData
        Dim koumokikbn As String = String.Empty '項目区分
        Dim koumokuId As Integer = 0            '項目ID
        ' When no attendance item is in use, the combo is left completely empty, without even the
        ' blank entry.
        If 0 = (kintaiYoyakuArr.Length + kintaiYuuzaArr.Length) Then
            Return
        End If

        ' The blank first entry lets the user pick no base item. Write-back then stores nulls for
        ' the base item, and SaveData deletes such rows.
        Me.cboKisu.Items.Add(String.Empty)
        Dim I As Integer
        For I = 0 To kintaiYoyakuArr.Length - 1
            If NullReplace.NBool(kintaiYoyakuArr(I).NKoumokuUseFlg) Then
                ' The stored value is the item category and ID joined as text and converted to an
                ' integer; category "1" with ID 5 gives 15, and ID 12 gives 112. ChkKeisanGoumoku
                ' later splits the first digit back off as the category.
                koumokuId = NullReplace.NInt(NullReplace.NStr(kintaiYoyakuArr(I).NKoumokuKbn) & NullReplace.NStr(kintaiYoyakuArr(I).NKoumokuID))
                koumokikbn = "勤怠" & " " & NullReplace.NStr(kintaiYoyakuArr(I).NKoumokuName)
                cboKisu.Items.Add(Nothing, koumokikbn, koumokuId)
            End If
        Next

        Dim j As Integer
        For j = 0 To kintaiYuuzaArr.Length - 1
            If NullReplace.NBool(kintaiYuuzaArr(j).NKoumokuUseFlg) Then
                koumokuId = NullReplace.NInt(NullReplace.NStr(kintaiYuuzaArr(j).NKoumokuKbn) & NullReplace.NStr(kintaiYuuzaArr(j).NKoumokuID))
                ' Same value scheme as above, with a two-digit display order in the text;
                ' HyojiJunjo 7 gives "勤怠07 name".
                koumokikbn = "勤怠" & NullReplace.NStr(kintaiYuuzaArr(j).NHyojiJunjo).PadLeft(2, "0"c) & " " & NullReplace.NStr(kintaiYuuzaArr(j).NKoumokuName)
                cboKisu.Items.Add(Nothing, koumokikbn, koumokuId)
            End If
        Next

    End Sub


    ''' <summary>
    ''' 基数となる項目とランク項目設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetKiso()

        Dim keisanArr As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow() = Me.KyuyoKeisanTable
        ' A category with no rows leaves the base-item combo text as it was.
        If 0 = (keisanArr.Length) Then

            Return
        End If
        Dim I As Integer
        For I = 0 To cboKisu.Items.Count - 1
            ' Only the first table row's base item is looked for. The search string pads the
            ' category to two digits before the ID (category "1", ID "5" gives "015"), and the
            ' last matching combo item wins.
            If (NullReplace.NStr(cboKisu.Items(I).Description)) IsNot Nothing AndAlso NullReplace.NStr(cboKisu.Items(I).Description).Equals(NullReplace.NStr(keisanArr(0).NKisoKoumokuKbn).PadLeft(2, "0"c) & NullReplace.NStr(keisanArr(0).NKisoKoumokuID)) Then
                cboKisu.Text = NullReplace.NStr(cboKisu.Items(I).Content)
            End If
        Next

    End Sub


    ''' <summary>
    ''' 基数＆ランク設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GeKensanKiso()

        '当画面の項目をクリア
        Me.GetClear()
        ' 給与計算テーブル情報
        Dim keisanArr As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow() = Me.KyuyoKeisanTable
        ' Reset before the empty check, so a category without rows leaves a cleared grid and zero
        ' rows in use.
        kisoLength = 0
        If 0 = (keisanArr.Length) Then
            Return
        End If
        Dim i As Integer
        Dim j As Integer
        For i = 0 To keisanArr.Length - 1
            ' Only part 1 rows open a new grid row. The header becomes "ランク" plus the two-digit
            ' RankID (rank 7 gives "ランク07"), which SetKyuyoKeisanKisoData later matches on.
            If NullReplace.NInt(keisanArr(i).NKeisanShikiID) = 1 Then

                'ランク
                kisoLength += 1
                Me.shtSikyuKeisanhyo.RowHeaders(kisoLength - 1).Caption = "ランク" & NullReplace.NStr(keisanArr(i).NRankID).PadLeft(2, "0"c)

                '下限
                If keisanArr(i).NRankKagen IsNot DBNull.Value Then
                    ' A stored lower bound is shown with thousands separators and a trailing "～"
                    ' (150000 becomes "150,000～"); a null bound shows "～" alone.
                    Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, kisoLength - 1), Format(NullReplace.NInt(keisanArr(i).NRankKagen), "##,###,##0") & "～")
                Else
                    Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, kisoLength - 1), "～")
                End If
                '上限
                Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, kisoLength - 1), NullReplace.NInt(keisanArr(i).NRankJyogen))

                ' Selects the combo item whose integer value equals the row's base category and ID
                ' joined (category "1", ID 5 gives 15). Its text is then written into column 3 by
                ' GeKensantKoumo for part 1.
                For j = 0 To cboKisu.Items.Count - 1
                    If NullReplace.NInt(cboKisu.Items(j).Description) = NullReplace.NInt(NullReplace.NStr(keisanArr(i).NKisoKoumokuKbn) & NullReplace.NStr(keisanArr(i).NKisoKoumokuID)) Then
                        cboKisu.Text = NullReplace.NStr(cboKisu.Items(j).Content)
                    End If
                Next
            End If
            '基数以外の数式設定を取得
            Me.GeKensantKoumo(keisanArr(i).NKeisanShikiID, kisoLength - 1, _
                   keisanArr(i).NParameterKbn, keisanArr(i).NParameterKoteichi, keisanArr(i).NParameterKoumokuKbn, keisanArr(i).NParameterKoumokuID)
        Next
    End Sub


    ''' <summary>
    ''' 基数以外の数式設定
    ''' </summary>
    ''' <param name="keisanShikiID">数式</param>
    ''' <param name="row">基数数量</param>
    ''' <param name="pKbn">パラメータ１区分</param>
    ''' <param name="pKoteichi">固定値</param>
    ''' <param name="pKoumkoKbn">項目区分</param>
    ''' <param name="pKoumokuID">項目ID</param>
    ''' <remarks></remarks>
    Private Sub GeKensantKoumo(ByVal keisanShikiID As Object, ByVal row As Integer, ByVal pKbn As Object, _
                               ByVal pKoteichi As Object, ByVal pKoumkoKbn As Object, ByVal pKoumokuID As Object)
        ' Each calculation part maps to a grid column: part 1 goes to column 3 as the base item
        ' text, and parts 2, 3 and 4 write their fixed value into columns 5, 7 and 9. Any other
        ' part ID writes nothing.
        Select Case NullReplace.NInt(keisanShikiID)
            Case 1
                '基数項目1
                Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, row), Me.cboKisu.Text.TrimEnd())
            Case 2
                '基数項目2
                Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), pKoteichi)
            Case 3
                '基数項目3
                Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, row), pKoteichi)
            Case 4
                '基数項目4
                Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(9, row), pKoteichi)
        End Select
    End Sub

#End Region


#Region "基数"

    ''' <summary>
    ''' 雇用区分ID設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNkyKoyouKbnID()
        ' Needs a selected item; the Description holds the category ID placed there by
        ' GetKoyouKbnData.
        prmkoyouKbnID = NullReplace.NInt(cboKoyouKbn.Items(cboKoyouKbn.SelectedIndex).Description)
        ' Remembered so that a failed validation can put the combo back on this category.
        koyouKbnIdx = NullReplace.NInt(cboKoyouKbn.SelectedIndex)
    End Sub

    ''' <summary>
    ''' 画面の再明細
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PageSeitei()
        ' Order matters: the grid is written back while prmkoyouKbnID still names the category on
        ' screen. Only then is the new selection read and the grid redrawn; reversing these steps
        ' would store the old grid under the new category.
        Dim pd As New JalnorexProgressDialog
        pd.UseWaitMessage = True '使用しているWaitMessageコントロールの表示をすることを設定
        pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        pd.Show(Me)
        ' The Finally closes and disposes the wait dialog even when saving or redrawing throws.
        Try
        Me.SetKyuyoKeisanKisoData() '登録
        Me.SetNkyKoyouKbnID()
        Me.GetKiso()        ' 画面から取得した雇用区分IDを使用して項目を再描画
        Me.GeKensanKiso()
        Finally
        pd.Close()          'Waitを閉じる
        pd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 登録
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKyuyoKeisanKisoData()
        ' Each used grid row is matched to every table row of the same rank through the "ランク"
        ' caption. That rank's four part rows all receive the same base item and bounds before
        ' each part's own parameters are set.
        Dim keisanArr As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow() = Me.KyuyoKeisanTable
        If 0 = (keisanArr.Length) Then
            Return
        End If
        Dim I As Integer
        Dim j As Integer
        For I = 0 To kisoLength - 1
            For j = 0 To keisanArr.Length - 1
                If Me.shtSikyuKeisanhyo.RowHeaders(I).Caption.Equals("ランク" & NullReplace.NStr(keisanArr(j).NRankID).PadLeft(2, "0"c)) Then
                    '基数項目
                    If Not String.Empty.Equals(Me.ChkKeisanGoumoku(Me.cboKisu.Text.TrimEnd)) Then
                        keisanArr(j).NKisoKoumokuKbn = Me.ChkKeisanGoumoku(Me.cboKisu.Text.TrimEnd).Substring(0, 1) '項目区分
                        keisanArr(j).NKisoKoumokuID = Me.ChkKeisanGoumoku(Me.cboKisu.Text.TrimEnd).Substring(1) '項目ID
                    Else
                        keisanArr(j).NKisoKoumokuKbn = DBNull.Value '項目区分
                        keisanArr(j).NKisoKoumokuID = DBNull.Value '項目ID
                    End If

                    ' The lower-bound cell holds display text. Stripping "～" turns "150,000～" into
                    ' "150,000", which is stored as is, and a bare "～" stores null.
                    If String.Empty.Equals(NullReplace.NStr(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, I))).Replace("～", String.Empty)) = False Then
                        keisanArr(j).NRankKagen = NullReplace.NStr(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, I))).Replace("～", String.Empty)
                    Else
                        keisanArr(j).NRankKagen = DBNull.Value '下限
                    End If

                    ' Emptiness is judged on the cell text, but the stored value comes from the
                    ' cell's DB value.
                    If Not String.Empty.Equals(NullReplace.NStr(Me.shtSikyuKeisanhyo(1, I).Text.TrimEnd)) Then
                        keisanArr(j).NRankJyogen = Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, I)) '上限
                    Else
                        keisanArr(j).NRankJyogen = DBNull.Value '上限
                    End If

                    ' Part 1 takes its parameter from the base item (ParameterKbn "1", no fixed
                    ' value). Parts 2, 3 and 4 set operator codes "2", "3" and "1" with
                    ' ParameterKbn "0" and the fixed value from columns 5, 7 and 9. These are the
                    ' same codes CreateKyuyoKeisanTable gives to new rows.
                    Select Case NullReplace.NInt(keisanArr(j).NKeisanShikiID)
                        Case 1
                            'パラメータ- ２
                            keisanArr(j).NParameterEnzanshiKbn = DBNull.Value
                            'パラメータ- ３
                            keisanArr(j).NParameterKbn = "1"
                            keisanArr(j).NParameterKoteichi = DBNull.Value
                            'パラメータ- ５
                            keisanArr(j).NParameterKoumokuKbn = keisanArr(j).NKisoKoumokuKbn
                            keisanArr(j).NParameterKoumokuID = keisanArr(j).NKisoKoumokuID

                        Case 2
                            'パラメータ- ２
                            keisanArr(j).NParameterEnzanshiKbn = "2"
                            'パラメータ- ３
                            keisanArr(j).NParameterKbn = "0"

                            'パラメータ- ４
                            If Not String.Empty.Equals(NullReplace.NStr(Me.shtSikyuKeisanhyo(5, I).Text.TrimEnd)) Then
                                keisanArr(j).NParameterKoteichi = Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(5, I))
                            Else
                                keisanArr(j).NParameterKoteichi = DBNull.Value
                            End If
                            'パラメータ- ５
                            keisanArr(j).NParameterKoumokuKbn = DBNull.Value
                            keisanArr(j).NParameterKoumokuID = DBNull.Value
                        Case 3
                            'パラメータ- ２
                            keisanArr(j).NParameterEnzanshiKbn = "3"
                            'パラメータ- ３
                            keisanArr(j).NParameterKbn = "0"

                            'パラメータ- ４
                            If Not String.Empty.Equals(NullReplace.NStr(Me.shtSikyuKeisanhyo(7, I).Text.TrimEnd)) Then
                                keisanArr(j).NParameterKoteichi = Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(7, I))
                            Else
                                keisanArr(j).NParameterKoteichi = DBNull.Value
                            End If

                            'パラメータ- ５
                            keisanArr(j).NParameterKoumokuKbn = DBNull.Value
                            keisanArr(j).NParameterKoumokuID = DBNull.Value
                        Case 4
                            'パラメータ- ２
                            keisanArr(j).NParameterEnzanshiKbn = "1"
                            'パラメータ- ３
                            keisanArr(j).NParameterKbn = "0"

                            'パラメータ- ４
                            If Not String.Empty.Equals(NullReplace.NStr(Me.shtSikyuKeisanhyo(9, I).Text.TrimEnd)) Then
                                keisanArr(j).NParameterKoteichi = Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(9, I))
                            Else
                                keisanArr(j).NParameterKoteichi = DBNull.Value
                            End If

                            'パラメータ- ５
                            keisanArr(j).NParameterKoumokuKbn = DBNull.Value
                            keisanArr(j).NParameterKoumokuID = DBNull.Value
                    End Select
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' 基数⇒項目区分を返す
    ''' </summary>
    ''' <param name="content"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkKeisanGoumoku(ByVal content As String) As String
        ' Returns the Description of the first item whose text equals the given text exactly, or
        ' an empty string when the text is blank or no item matches.
        If Not String.Empty.Equals(content) Then
            Dim I As Integer
            For I = 0 To cboKisu.Items.Count - 1
                If (cboKisu.Items(I).Content).Equals(content) Then
                    Return NullReplace.NStr(cboKisu.Items(I).Description)
                End If
            Next
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' 画面データ保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveData()
        '支給項目区分データを設定
        Me.SetKyuyoShikyuData()
        '計算基数データを設定
        Me.SetKyuyoKeisanKisoData()

        '基数項目がnullの行を削除
        Dim dr As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        ' Select returns a separate array, so removing rows inside the loop does not disturb the
        ' iteration. The filter spans the whole table, every category, rank and part, so
        ' placeholder rows never given a base item are removed as well.
        Dim rows As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow() = CType(kyuyoKeisanTableData.M_NkyKyuyoKeisanTable.Select("KisoKoumokuID IS NULL"), NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow())
        Dim I As Integer
        For I = 0 To rows.Length - 1
            dr = rows(I)
            '項目情報の削除
            kyuyoKeisanTableData.M_NkyKyuyoKeisanTable.RemoveM_NkyKyuyoKeisanTableRow(dr)

        Next I
    End Sub

    ''' <summary>
    ''' 支給項目区分データを設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKyuyoShikyuData()
        ' Every shipped row of the current item is marked as using the calculation table, and a
        ' calculation level of 4 is raised to "5"; other levels are kept.
        Dim shikyushikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = Me.nkyKyuyoShikyu
        Dim I As Integer
        For I = 0 To shikyushikyuRow.Length - 1
            '支給項目表示　true
            shikyushikyuRow(I).NKeisanTableUseFlg = True
            '計算レベルが4の場合、計算レベルは5にする
            If 4 = NullReplace.NInt(shikyushikyuRow(I).NKeisanLevel) Then
                shikyushikyuRow(I).NKeisanLevel = "5"
            End If

        Next I
    End Sub

    ''' <summary>
    ''' //グリッドをクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetClear()
        Dim I As Integer
        ' Clears every row up to MaxRows, not just the used ones. Each lower-bound cell gets a
        ' bare "～", matching the display of a null bound.
        For I = 0 To Me.shtSikyuKeisanhyo.MaxRows - 1

            Me.shtSikyuKeisanhyo.RowHeaders(I).Caption = String.Empty
            '下限
            Me.shtSikyuKeisanhyo(0, I).Text = "～"
            '上限
            Me.shtSikyuKeisanhyo(1, I).Text = String.Empty
            '基数項目1
            Me.shtSikyuKeisanhyo(3, I).Text = String.Empty
            '基数項目2
            Me.shtSikyuKeisanhyo(5, I).Text = String.Empty
            '基数項目3
            Me.shtSikyuKeisanhyo(7, I).Text = String.Empty
            '基数項目4
            Me.shtSikyuKeisanhyo(9, I).Text = String.Empty
        Next I
    End Sub

    ''' <summary>
    ''' //Errorsをクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ErrorsClearColor()
        Dim I As Integer
        ' Only column 1 is cleared, because the upper bound is the only column ChkErr marks.
        For I = 0 To Me.shtSikyuKeisanhyo.MaxRows - 1
            shtSikyuKeisanhyo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(1, I))
        Next
    End Sub

    ''' <summary>
    ''' 項目範囲チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkErr() As Boolean
        ' With zero or one used row there is no pair of upper bounds to compare, so the grid
        ' counts as valid.
        If 1 >= kisoLength Then
            Return True
        End If

        '行数
        Dim row As Integer = 0
        Dim I As Integer
        '上限を取得
        For row = 1 To kisoLength - 1
            '上限が入力されている場合
            If NullReplace.NDec(0).CompareTo(NullReplace.NDec(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row)))) <> 0 Then
                '前行の上限が当行の上限以上の場合
                If NullReplace.NDec(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row - 1))) >= NullReplace.NDec(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row))) Then
                    ' Message key for an upper bound that does not increase over the row above;
                    ' the row above is marked and focused.
                    UIUtil.ShowMessage(UserContext, "Nky_Err_KoumokuHanniInput", "", "", "", "", "", "")
                    Me.koyouColumn = 1
                    Me.koyouRow = row - 1
                    Me.shtSikyuKeisanhyo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(Me.koyouColumn, Me.koyouRow)
                    Me.shtSikyuKeisanhyo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(Me.koyouColumn, Me.koyouRow))
                    Me.shtSikyuKeisanhyo.Focus()
                    Return False
                End If
            End If

            If NullReplace.NDec(0).CompareTo(NullReplace.NDec(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row - 1)))) = 0 Then
                If NullReplace.NDec(0).CompareTo(NullReplace.NDec(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row)))) <> 0 Then
                    '前行の上限が未入力の場合
                    UIUtil.ShowMessage(UserContext, "Nky_Err_KoumokuHanniRequired", "", "", "", "", "", "")
                    ' Stops at the first row holding a value after an empty upper bound, leaving
                    ' row at that index for the marking loop below.
                    errFlg = True
                    Exit For
                End If
            End If
        Next

        If errFlg Then
            ' Marks every empty upper bound from the stopping row up to row 0. Because the loop
            ' runs downward, the active cell ends on the highest empty row. With uppers 100, 0,
            ' 300, only row 1 is marked.
            For I = row To 0 Step -1
                If NullReplace.NDec(0).CompareTo(NullReplace.NDec(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, I)))) = 0 Then
                    Me.koyouColumn = 1
                    Me.koyouRow = I
                    Me.shtSikyuKeisanhyo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(Me.koyouColumn, Me.koyouRow)
                    Me.shtSikyuKeisanhyo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(Me.koyouColumn, Me.koyouRow))
                    Me.shtSikyuKeisanhyo.Focus()
                End If
            Next
            errFlg = False
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' //項目区分・項目ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChkKoumoku()
        ' Treats the sheet's active cell as the cell just left. When it is an upper bound in a
        ' used row other than the last, the next row's lower bound display is rebuilt from it.
        Dim I As Integer
        Dim content As String
        '上限を取得
        I = Me.shtSikyuKeisanhyo.ActivePosition.Row
        Dim column As Integer = Me.shtSikyuKeisanhyo.ActivePosition.Column
        content = NullReplace.NStr(Me.shtSikyuKeisanhyo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, I)))
        If column = 1 AndAlso I < kisoLength - 1 Then
            ' An empty or zero upper bound gives the next row a bare "～".
            If NullReplace.NDec(0).CompareTo(NullReplace.NDec(content)) = 0 Then
                Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, I + 1), "～")
            End If
            ' An upper bound of exactly 99999999 also leaves the next row with a bare "～". Any
            ' other non-zero value is shown with separators, so 150000 makes the next row read
            ' "150,000～".
            If NullReplace.NDec(content).CompareTo(NullReplace.NDec(99999999)) <> 0 Then
                If Not NullReplace.NDec(0).CompareTo(NullReplace.NDec(content)) = 0 Then

                    '3byte区切り
                    Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, I + 1), Format(NullReplace.NInt(NullReplace.NDec((content))), "##,###,##0") & "～")
                Else
                    Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, I + 1), "～")
                End If
            Else
                Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, I + 1), "～")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks all 7 categories × 20 ranks × 4 parts, 560 combinations, for item category "3" and
    ''' the current item ID, and adds a row for each one missing. The rows are added to the dataset
    ''' passed in, which is then returned.
    ''' </summary>
    Private Function CreateKyuyoKeisanTable(ByVal ds As NkyKyuyoKeisanTableData) As NkyKyuyoKeisanTableData
        Const FILTER_PARAMETER As String = "KoyouKbnID = {0} AND KoumokuKbn = {1} AND KoumokuID = {2} AND RankID = {3} AND KeisanShikiID = {4}"
        Dim jimushoId As String = UserContext.JimushoID
        Dim kmTantoCode As Integer
        Dim userID As String
        Dim rows() As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        Dim dr As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        kmTantoCode = UserContext.Komonsaki.NaibuID
        userID = UserContext.User.UserID

        For koyouKbnID As Integer = 1 To 7
            For rankID As Integer = 1 To 20
                For numOrder As Integer = 1 To 4
                    ' Each combination runs its own Select over the table, so an existing row for
                    ' the combination is never duplicated.
                    rows = DirectCast(ds.M_NkyKyuyoKeisanTable.Select(String.Format(FILTER_PARAMETER, koyouKbnID, "3", pKoumokuID, rankID, numOrder)), NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow())
                    If rows.Length <= 0 Then
                        dr = ds.M_NkyKyuyoKeisanTable.NewM_NkyKyuyoKeisanTableRow

                        ' The office and client internal IDs come from the current user context,
                        ' so the new rows belong to the signed-in context.
                        dr.JimushoID = jimushoId
                        dr.NaibuID = kmTantoCode
                        dr.KoyouKbnID = koyouKbnID
                        dr.KoumokuKbn = "3"
                        dr.KoumokuID = pKoumokuID
                        dr.RankID = rankID
                        dr.KeisanShikiID = numOrder
                        ' New rows start with the widest date range and null bounds and base item,
                        ' which renders them as empty rank rows. If no base item is set, SaveData
                        ' deletes them.
                        dr.StartYmd = "00000000"
                        dr.EndYmd = "99999999"
                        'オプション
                        dr.SetKisoKoumokuKbnNull()
                        dr.SetKisoKoumokuIDNull()
                        dr.SetRankJyogenNull()
                        dr.SetRankKagenNull()
                        ' Operator codes follow the same part mapping that write-back uses: none
                        ' for part 1, then "2", "3" and "1" for parts 2, 3 and 4.
                        If numOrder = 1 Then
                            dr.SetParameterEnzanshiKbnNull()         '演算子取得
                        ElseIf numOrder = 2 Then
                            dr.ParameterEnzanshiKbn = "2"
                        ElseIf numOrder = 3 Then
                            dr.ParameterEnzanshiKbn = "3"
                        Else
                            dr.ParameterEnzanshiKbn = "1"
                        End If
                        dr.ParameterKbn = "0"
                        dr.SetParameterKoteichiNull()
                        dr.SetParameterKoumokuKbnNull()
                        dr.SetParameterKoumokuIDNull()
                        'プロパティ
                        dr.LastUpdateUserID = userID
                        dr.LastUpdateTime = Date.Now
                        ds.M_NkyKyuyoKeisanTable.AddM_NkyKyuyoKeisanTableRow(dr)
                    End If
                Next
            Next
        Next
        Return ds
    End Function

    Private Sub shtSikyuKeisanhyo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtSikyuKeisanhyo.Enter
        ' Entering the sheet with Shift+Tab jumps to the last cell, column 9 of the last row;
        ' plain Tab starts at the first upper bound, column 1 of row 0.
        If LastKeyData = (System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Tab) Then
            '基数のエリアへShift+Tabで移動した場合、最終セルへ移動
            Me.shtSikyuKeisanhyo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(9, Me.shtSikyuKeisanhyo.MaxRows - 1)
        ElseIf LastKeyData = System.Windows.Forms.Keys.Tab Then
            Me.shtSikyuKeisanhyo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, 0)
        End If
        ' The recorded key is cleared after use so that it affects only this entry into the sheet.
        ClearLastKey()
    End Sub

#End Region

#Region "イベント"
    ''' <summary>
    ''' 画面ロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoShikyuKeisanhyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The outer Try shows any load failure, and its Finally always ends the sheet edit opened
        ' below; the inner Finally always closes the wait dialog.
        Try
            Dim pd As New JalnorexProgressDialog
            pd.UseWaitMessage = True '使用しているWaitMessageコントロールの表示をすることを設定
            pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pd.Show(Me)
            Try
            NkyCommon.SheetEditStrat(Nothing, shtSikyuKeisanhyo)
            shtSikyuKeisanhyo.Controller.InitSheet()

            'Enterキーによるエリア移動
            Me.shtSikyuKeisanhyo.Controller.IsCellMoveOnTab = True
            Me.shtSikyuKeisanhyo.Controller.IsMoveOnTab = True

            '画面
            FormLoad()

            ' Set only after a successful load, so category changes from here on are validated and
            ' saved before the redraw.
            isFlg = True
            Finally
            'Waitを閉じる
            pd.Close()
            pd.Dispose()
            End Try
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtSikyuKeisanhyo, False)
        End Try
    End Sub

    ''' <summary>
    '''  雇用区分選択イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.SelectedIndexChanged
        Try
            NkyCommon.SheetEditStrat(Nothing, shtSikyuKeisanhyo)
            ' When isFlg is False (during load or while reverting a rejected change), the event
            ' only re-arms the flag, which prevents the revert below from validating again.
            If isFlg Then
                'Errorsをクリア
                Call ErrorsClearColor()
                If ChkErr() Then
                    ' Focus leaves the sheet before the grid is written back and redrawn for the
                    ' new category.
                    Me.btnAffirmation.Focus()
                    Call PageSeitei()
                Else
                    ' Cleared before the revert so that the event raised by restoring koyouKbnIdx
                    ' is skipped.
                    isFlg = False
                    cboKoyouKbn.SelectedIndex = koyouKbnIdx
                End If
            Else
                isFlg = True
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtSikyuKeisanhyo, False)
        End Try
    End Sub


    ''' <summary>
    ''' 基数となる項目選択イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKisu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKisu.SelectedIndexChanged
        Try
            NkyCommon.SheetEditStrat(Nothing, shtSikyuKeisanhyo)
            ' 給与計算テーブル情報
            Dim keisanArr As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow() = Me.KyuyoKeisanTable
            Dim loopFrom As Integer
            ' Copies the chosen base item text into column 3 of every used row. Write-back still
            ' takes the base item from the combo itself.
            For loopFrom = 0 To kisoLength - 1
                '基数項目
                Me.shtSikyuKeisanhyo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, loopFrom), Me.cboKisu.Text)
            Next
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtSikyuKeisanhyo, False)
        End Try
    End Sub

    ''' <summary>
    ''' 項目区分・項目ID
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtSikyuKeisanhyo_LeaveCell(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtSikyuKeisanhyo.LeaveCell
        Try
            ' Rebuilds the next row's lower bound display each time a cell is left; exceptions are
            ' shown rather than propagated.
            Call ChkKoumoku()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' 支給計算表情報閉じるイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoShikyuKeisanhyo_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            Me.btnAffirmation.Focus()
            'Errorsをクリア
            Call ErrorsClearColor()
            ' A failed check cancels the close so the user can correct the marked cell. On
            ' success, bounds are reformatted and the data is written back before the form closes.
            If ChkErr() Then
                Dim pd As New JalnorexProgressDialog
                pd.UseWaitMessage = True '使用しているWaitMessageコントロールの表示をすることを設定
                pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                pd.Show(Me)
                'データフォーマット
                Call ChkKoumoku()
                'データ保存
                Call SaveData()

                'Waitを閉じる
                pd.Close()
                pd.Dispose()
            Else
                e.Cancel = True
            End If

        Catch ex As System.Exception
            ' After an exception is shown, Cancel is left unset, so the form still closes.
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub


    ''' <summary>
    ''' 雇用区分選択イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles cboKoyouKbn.MouseEnter
        Try
            ' These input handlers keep prmkoyouKbnID and koyouKbnIdx on the category still shown
            ' before the user changes it, because PageSeitei writes the grid back under that ID
            ' before reading the new selection. The -1 check avoids indexing with no selection.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 雇用区分選択イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboKoyouKbn.KeyDown
        Try
            ' A key press updates the stored category from the current selection before the key
            ' can change it.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 雇用区分選択イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboKoyouKbn.KeyUp
        Try
            ' Repeated after the key is released, for a selection that no change event has yet
            ' taken over.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' 雇用区分選択イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboKoyouKbn_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboKoyouKbn.MouseWheel
        Try
            ' Mouse wheel scrolling can change the selection, so the stored category is refreshed
            ' first.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region


End Class
