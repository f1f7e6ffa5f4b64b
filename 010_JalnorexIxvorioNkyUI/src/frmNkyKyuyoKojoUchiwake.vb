' Lets the user edit calculation formulas for one employment category at a time and writes them
' back into calculation-breakdown rows taken from the owning entry form. Each formula has up to
' five parameters joined by operators, plus a name and a rounding choice per breakdown row. On
' load the form pads the breakdown table with padding rows, fills the category combo, and lays out
' one sheet row per distinct item ID through rowHashTable. It then builds five identical parameter
' dropdowns and paints the stored formulas. Switching category validates the grid, writes it back
' under the previous category ID, then repaints; closing validates, writes back and drops unnamed
' rows.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.ElTabelle.Editors

''' --------------------------------------------------------------------------------
''' <summary>
'''     控除計算式内訳情報form
''' </summary>
''' --------------------------------------------------------------------------------
<Framework.Library.Attribute.ClassVersion("11.3.0")> _
Public Class frmNkyKyuyoKojoUchiwake
    Inherits frmNkyBase

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Only the designer setup runs here; InitData reads Owner, so all data loading waits for the
    ''' Load event.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

#Region "メンバ"

    ''' 給与勤怠テーブル
    Private m_NkyKyuyoKintaiData As NkyKyuyoKintaiData

    ''' 給与単価テーブル
    Private m_NkyKyuyoTankaData As NkyKyuyoTankaData

    ''' 給与支給テーブル
    Private m_NkyKyuyoShikyuData As NkyKyuyoShikyuData

    ''' 給与控除テーブル
    Private m_NkyKyuyoKojoData As NkyKyuyoKojoData

    ''' 給与計算式テーブル
    Private m_NkyKyuyoKeisanShikiData As NkyKyuyoKeisanShikiData

    ''' 給与計算内訳
    Private m_NkyKyuyoKeisanUchiwakeData As NkyKyuyoKeisanUchiwakeData

    ''' 給与項目属性
    Private m_NkyKyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData

    ''' 雇用区分
    Private m_NkyKoyouKbnData As NkyKoyouKbnData

    ''' 雇用区分ID
    Private m_KoyouKbnID As Integer

    ''' コンボｂｏｘid
    Private m_NkyKoyouKbnidx As Integer

    ''' 内訳長
    Private m_UchiwakeLength As Integer

    ''' 控除計算コンボeditor
    Private m_Keisan1 As New SuperiorComboEditor()
    ''' <summary>
    ''' Five parameter dropdowns, one per formula position, attached to columns 1, 3, 5, 7 and 9.
    ''' SetDoroppudaun always adds the same item to all five, so their lists stay index-for-index
    ''' identical. That is what lets chkIntput and ChkKeisanGoumoku search m_Keisan1 alone.
    ''' </summary>
    Private m_Keisan2 As New SuperiorComboEditor()
    Private m_Keisan3 As New SuperiorComboEditor()
    Private m_Keisan4 As New SuperiorComboEditor()
    Private m_Keisan5 As New SuperiorComboEditor()

    ''' コンボボックスtext変更するflag
    Private m_IsFlg As Boolean = False

    ''' エラーの行
    Private m_ErrorRow As Integer = 0

    ''' エラーの列
    Private m_ErrorColumn As Integer = 0

    ''' エラーの行
    Private m_DirErrorRow As Integer = 0

    ''' エラーの列
    Private m_DirErrorColumn As Integer = 0

    ''' カテゴリ名称格納用
    Private rowHashTable As Hashtable

    ''' エラーflag
    Private m_ErrFlg As Boolean = False

    ''' エラー項目flag
    Private m_ErrKoumokuFlg As Boolean = False

#End Region

#Region "フォーム起動時の処理"
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     FormLoadイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub frmNkyKyuyoKojoUchiwake_Load( _
          ByVal sender As System.Object, _
          ByVal e As System.EventArgs _
          ) Handles Me.Load
        ' Sheet setup and InitData run between SheetEditStrat and SheetEditEnd; SheetEditEnd sits
        ' in Finally, so it also runs when InitData throws.
        Try
            ''データロード中
            Dim prg As JalnorexProgressDialog
            ' The progress dialog stays up while InitData pads the breakdown table and fills the
            ' sheet, and is closed once the active position has been reset.
            prg = New JalnorexProgressDialog()
            prg.UseWaitMessage = True
            prg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            prg.Show(Me)
            ' 控除計算式内訳情報shtの設定
            Call NkyCommon.SheetEditStrat(Nothing, shtKojoKeisanUchiwake)    '制御しない!
            ' Every row gets row 0's height, so the grid looks uniform before InitData possibly
            ' raises MaxRows.
            Call shtKojoKeisanUchiwake.Rows.SetAllRowsHeight(shtKojoKeisanUchiwake.Rows(0).Height)
            Call shtKojoKeisanUchiwake.Controller.InitCell()

            ' Tab moves between cells inside the sheet rather than leaving it;
            ' shtKojoKeisanUchiwake_Enter decides the entry cell from Tab and Shift+Tab.
            Me.shtKojoKeisanUchiwake.Controller.IsCellMoveOnTab = True
            Me.shtKojoKeisanUchiwake.Controller.IsMoveOnTab = True
            ' データ初期処理
            Call InitData()
            '現在のフォーカス位置の行を記録
            Dim row As Integer = Me.shtKojoKeisanUchiwake.ActivePosition.Row
            ' After InitData the active cell moves to column 0 of its current row; this is skipped
            ' when no row is active (-1).
            If (-1 < row) Then
                Me.shtKojoKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, row)
            End If
            ''進捗画面非表示
            prg.Close()
            prg.Dispose()
        Catch ex As Exception
            ' A failure is reported, and the form stays open with whatever InitData managed to
            ' fill.
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            Call NkyCommon.SheetEditEnd(shtKojoKeisanUchiwake, False)    '制御しない!
        End Try
    End Sub
#End Region

#Region "フォームの終了処理"
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     FormClosingイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub frmNkyKyuyoKojoUchiwake_Closing( _
         ByVal sender As System.Object, _
         ByVal e As System.ComponentModel.CancelEventArgs _
         ) Handles Me.Closing
        Try
            ' Focus leaves the sheet before the checks run. ErrorsBlackColor then wipes the marks
            ' left by earlier checks, so only the problems found now stay highlighted.
            Me.btnAffirmation.Focus()
            Call Me.ErrorsBlackColor()
            ' 入力チェックでエラーがない場合
            If ChkNyuryoku() Then
                ' 項目チェックでエラーがない場合
                If ChkErr() Then
                    '' データをメモリへ取り込む
                    ''データセーブ中
                    Dim prg As JalnorexProgressDialog
                    ' Both checks passed. SaveData writes the sheet into the breakdown rows of the
                    ' current category and removes unnamed rows, behind a progress dialog.
                    prg = New JalnorexProgressDialog()
                    prg.UseWaitMessage = True
                    prg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                    prg.Show(Me)
                    Call SaveData()
                    prg.Close()
                    prg.Dispose()
                Else
                    ' ChkErr has already shown its message and marked the empty parameter cells,
                    ' so cancelling keeps the form open on them.
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                ' ChkNyuryoku failed on the active cell and marked it; cancelling keeps the form
                ' open there.
                e.Cancel = True
                Exit Sub
            End If
        Catch ex As Exception
            ' An exception is only reported; e.Cancel is not set on this path, so the form still
            ' closes.
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "イベント"

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     雇用区分コンボボックスのENTERイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub cboKoyouKbn_MouseEnter( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles cboKoyouKbn.MouseEnter
        ' The shown selection's ID and index are captured before the user can pick another entry.
        ' SelectedIndexChanged later writes the sheet back under m_KoyouKbnID and reverts to
        ' m_NkyKoyouKbnidx, so both must match what the sheet shows. The capture is skipped when
        ' nothing is selected, because SetNkyKoyouKbnID indexes Items with SelectedIndex.
        Try
            If Me.cboKoyouKbn.SelectedIndex <> -1 Then
                ' 雇用区分IDが取得する
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''  can foucused のKeydownイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub cboKoyouKbn_KeyDown( _
      ByVal sender As System.Object, _
      ByVal e As System.Windows.Forms.KeyEventArgs _
      ) Handles cboKoyouKbn.KeyDown
        ' Same capture as on mouse enter, taken when a key goes down on the combo, which can come
        ' before a keyboard change of selection.
        Try
            If Me.cboKoyouKbn.SelectedIndex <> -1 Then
                ' 雇用区分IDが取得する
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''  can foucusedのKeyUpイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub cboKoyouKbn_KeyUp( _
   ByVal sender As System.Object, _
   ByVal e As System.Windows.Forms.KeyEventArgs _
   ) Handles cboKoyouKbn.KeyUp
        ' Repeats the capture when the key is released, keeping the recorded ID and index aligned
        ' with the shown entry.
        Try
            If Me.cboKoyouKbn.SelectedIndex <> -1 Then
                ' 雇用区分IDが取得する
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''  can foucusedのMouseWheelイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub cboKoyouKbn_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboKoyouKbn.MouseWheel
        ' Scrolling the wheel can change the selection without a click, so the same capture runs
        ' here.
        Try
            If Me.cboKoyouKbn.SelectedIndex <> -1 Then
                ' 雇用区分IDが取得する
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     雇用区分コンボボックスのchangedイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub cboKoyouKbn_SelectedIndexChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles cboKoyouKbn.SelectedIndexChanged
        ' m_IsFlg picks the branch. True means a user change that must be validated and applied.
        ' False means the index was set by code (the initial fill or a revert below), so the
        ' handler only re-arms the flag.
        Try
            Dim prg As JalnorexProgressDialog
            ' エラーが発生した時に、エラーの色を消します。
            If m_ErrFlg AndAlso m_IsFlg Then
                Me.shtKojoKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(m_DirErrorColumn, m_DirErrorRow))
                m_ErrFlg = False
            End If

            '' エラー項目が発生した時に、項目の色を消します。
            If m_ErrKoumokuFlg AndAlso m_IsFlg Then
                ' Likewise clears the empty-parameter marks left by a failed ChkErr, which set
                ' m_ErrKoumokuFlg.
                Call ErrorsBlackColor()
                m_ErrKoumokuFlg = False
            End If

            If m_IsFlg Then
                ' 入力チェックでエラーがない場合
                If ChkNyuryoku() Then
                    ' エラーがある場合
                    If ChkErr() Then
                        ''データロード中
                        prg = New JalnorexProgressDialog()
                        prg.UseWaitMessage = True
                        prg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                        prg.Show(Me)
                        '' クリア
                        shtKojoKeisanUchiwake.Refresh()
                        ' Processes pending window messages so the refreshed sheet and the
                        ' progress dialog are drawn before the long write-back and repaint.
                        System.Windows.Forms.Application.DoEvents()
                        ' SheetEditStrat pairs with SheetEditEnd in Finally. The write-back below
                        ' must come before GetKyuyoKeisanUchiwakeData. It uses m_KoyouKbnID and
                        ' rowHashTable, which still describe the previous category until
                        ' GetKyuyoKeisanUchiwakeData calls SetNkyKoyouKbnID and rebuilds the
                        ' layout.
                        Call NkyCommon.SheetEditStrat(Nothing, shtKojoKeisanUchiwake)    '制御しない!
                        '' データをメモリから取り込む
                        Call SetKyuyoKeisanUchiwakeData()
                        '' データを取得する
                        Call GetKyuyoKeisanUchiwakeData()
                        ''進捗画面非表示
                        prg.Close()
                        prg.Dispose()
                    Else
                        ' Invalid grid. The flag drops before the previous index is restored. The
                        ' SelectedIndexChanged raised by that assignment then takes the else
                        ' branch, sets m_IsFlg back to True and does not validate or save again.
                        m_IsFlg = False
                        cboKoyouKbn.SelectedIndex = m_NkyKoyouKbnidx
                        Exit Sub
                    End If
                Else
                    ' Same revert when the active cell's own input failed ChkNyuryoku.
                    m_IsFlg = False
                    cboKoyouKbn.SelectedIndex = m_NkyKoyouKbnidx
                    Exit Sub
                End If
            Else
                ' Code-driven change (initial fill or revert): re-arm so the next user change is
                ' validated.
                m_IsFlg = True
            End If


        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' SheetEditEnd runs on every path, including the Exit Sub reverts, which never reach
            ' SheetEditStrat.
            Call NkyCommon.SheetEditEnd(shtKojoKeisanUchiwake, False)    '制御しない!
        End Try
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     coutrl以外のleaveCellイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub shtKojoKeisanUchiwake_LeaveCell( _
         ByVal sender As System.Object, _
         ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs _
         ) Handles shtKojoKeisanUchiwake.LeaveCell
        ' Validates the cell being left. A previous single-cell error mark is cleared first. If
        ' ChkNyuryoku fails, it has marked the cell and recorded it in
        ' m_DirErrorColumn/m_DirErrorRow, and NewPosition sends the cursor back there, so the user
        ' cannot move on while the cell holds bad input.
        Try
            If m_ErrFlg Then
                Me.shtKojoKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(m_DirErrorColumn, m_DirErrorRow))
                m_ErrFlg = False
            End If
            If ChkNyuryoku() Then
                Exit Sub
            Else
                e.NewPosition = New GrapeCity.Win.ElTabelle.Position(m_DirErrorColumn, m_DirErrorRow)
                Exit Sub
            End If
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "プロパティ"

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     雇用区分ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Public Property KoyouKbnID() As Integer
        Get
            ' A caller can set this before the form loads to choose the category GetKoyouKbnData
            ' selects first. From then on SetNkyKoyouKbnID overwrites it with the combo's
            ' selection.
            Return m_KoyouKbnID
        End Get
        Set(ByVal Value As Integer)
            m_KoyouKbnID = Value
        End Set
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     給与計算内訳
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property KyuyoKeisanUchiwakeData() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Get
            ' Breakdown rows of the current category with KOUMOKUKBN '4', sorted by KoumokuID so
            ' all rows of one item ID are adjacent. GetKeisanUchiwakeData and
            ' SetKyuyoKeisanUchiwakeData count sheet rows by that adjacency. Each access runs a
            ' fresh Select.
            Dim filterString As String
            filterString = "KOYOUKBNID = '" & m_KoyouKbnID & "' AND KOUMOKUKBN = '4' "
            Return CType(m_NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.Select(filterString, "KoumokuID"), NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
        End Get
    End Property
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     KoyouKbn
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property KoyouKbnData() As NkyKoyouKbnData.M_NkyKoyouKbnRow()

        Get
            ' Categories whose name is non-blank after trimming, sorted by ID; this is the order
            ' they appear in the combo.
            Dim filterString As String
            filterString = "Trim(KOYOUKBNNAME) <> ''"
            Return CType(m_NkyKoyouKbnData.M_NkyKoyouKbn.Select(filterString, "KoyouKbnID"), NkyKoyouKbnData.M_NkyKoyouKbnRow())

        End Get
    End Property
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     KyuyoKintaiYoyakuData
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property KyuyoKintaiYoyakuData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()

        Get
            ''Data取得のフィルター
            Dim filterString As String
            ' In-use kintai items (category '1') that carry an attribute code, ordered by that
            ' code; their dropdown labels have no number.
            filterString = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NOT NULL AND KOUMOKUUSEFLG = 'TRUE'"
            Return CType(m_NkyKyuyoKintaiData.M_NkyKyuyoKintai.Select(filterString, "KoumokuZokuseiCode"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     KyuyoKintaiYuuzaData
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property KyuyoKintaiYuuzaData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()

        Get
            ''Data取得のフィルター
            Dim filterString As String
            ' In-use kintai items without an attribute code, ordered by display order; their
            ' dropdown labels carry the two-digit display order.
            filterString = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NULL AND KOUMOKUUSEFLG = 'TRUE'"
            Return CType(m_NkyKyuyoKintaiData.M_NkyKyuyoKintai.Select(filterString, "HyojiJunjo"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     KyuyoTankaYoyakuData
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property KyuyoTankaYoyakuData() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()

        Get
            ''Data取得のフィルター
            Dim filterString As String
            ' In-use tanka items (category '2') with an attribute code, ordered by that code.
            filterString = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE IS NOT NULL AND KOUMOKUUSEFLG = 'TRUE'"
            Return CType(m_NkyKyuyoTankaData.M_NkyKyuyoTanka.Select(filterString, "KoumokuZokuseiCode"), NkyKyuyoTankaData.M_NkyKyuyoTankaRow())
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     KyuyoTankaYuuzaData
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property KyuyoTankaYuuzaData() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()

        Get
            ''Data取得のフィルター
            Dim filterString As String
            ' In-use tanka items without an attribute code, ordered by display order.
            filterString = "KOUMOKUKBN = '2' AND KOUMOKUZOKUSEICODE IS NULL AND KOUMOKUUSEFLG = 'TRUE'"
            Return CType(m_NkyKyuyoTankaData.M_NkyKyuyoTanka.Select(filterString, "HyojiJunjo"), NkyKyuyoTankaData.M_NkyKyuyoTankaRow())
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     KyuyoShikyuYoyakuData
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property KyuyoShikyuYoyakuData() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()

        Get
            ''Data取得のフィルター
            Dim filterString As String
            ' In-use shikyu items (category '3') with an attribute code, ordered by that code.
            filterString = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NOT NULL AND KOUMOKUUSEFLG = 'TRUE'"
            Return CType(m_NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(filterString, "KoumokuZokuseiCode"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     KyuyoShikyuYuuzaData
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property KyuyoShikyuYuuzaData() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()

        Get
            ''Data取得のフィルター
            Dim filterString As String
            ' In-use shikyu items without an attribute code, ordered by display order.
            filterString = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NULL AND KOUMOKUUSEFLG = 'TRUE'"
            Return CType(m_NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(filterString, "HyojiJunjo"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
        End Get
    End Property

#End Region

#Region "入力制御処理"


    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     データ初期処理するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub InitData()
        ' フォームhandleの作る
        Dim frmNkyKyuyoInfoEntry As frmNkyKyuyoInfoEntry
        ' The owner must be a frmNkyKyuyoInfoEntry; any other type makes CType throw, and Load
        ' reports the exception.
        frmNkyKyuyoInfoEntry = CType(Me.Owner, frmNkyKyuyoInfoEntry)

        m_NkyKyuyoKintaiData = frmNkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKintaiData
        m_NkyKyuyoTankaData = frmNkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoTankaData
        m_NkyKyuyoShikyuData = frmNkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoShikyuData
        m_NkyKyuyoKojoData = frmNkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKojoData
        m_NkyKyuyoKeisanShikiData = frmNkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData
        ' The breakdown data set is padded before anything reads it. As a result, categories 1–7
        ' have rows for item IDs 1–100 at formula positions 1–5.
        m_NkyKyuyoKeisanUchiwakeData = Me.CreateKyuyoKeisanUchiwake(frmNkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKeisanUchiwakeData)
        m_NkyKyuyoKoumokuZokuseiData = frmNkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
        m_NkyKoyouKbnData = frmNkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKoyouKbnData

        ' 雇用区分を取得します。
        Call GetKoyouKbnData()

        ' 計算式内訳を取得します。
        Call GetKeisanUchiwakeData()

        ' 給与計算式項目を取得します。
        Call GetKyuyoKeisanShikiData()
        ' Order matters. GetKoyouKbnData fixes m_KoyouKbnID, and GetKeisanUchiwakeData builds
        ' rowHashTable and may grow MaxRows. GetKyuyoKeisanShikiData then fills the dropdowns and
        ' attaches editors to every row. Only after that can SetKeisanData map stored parameters
        ' onto sheet rows and dropdown labels.
        Call SetKeisanData()
        ' Arms SelectedIndexChanged, so from here on a user change of category is validated.
        m_IsFlg = True
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     雇用区分を取得します。
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------

    Private Sub GetKoyouKbnData()
        ' Adds each category with its ID as Description and selects the one whose ID equals
        ' KoyouKbnID. With no match idx stays 0, so the first category is shown and
        ' SetNkyKoyouKbnID replaces m_KoyouKbnID with its ID. With no categories the combo stays
        ' empty and m_KoyouKbnID keeps the caller's value.
        Dim idx As Integer = 0
        'データをコンボボックスへセットする
        If 0 < KoyouKbnData.Length Then
            For i As Integer = 0 To KoyouKbnData.Length - 1
                Me.cboKoyouKbn.Items.Add(Nothing, KoyouKbnData(i).NKoyouKbnName, KoyouKbnData(i).NKoyouKbnID)
                If Me.KoyouKbnID = NullReplace.NInt(KoyouKbnData(i).NKoyouKbnID) Then
                    idx = i
                End If
            Next
            ' If this assignment raises SelectedIndexChanged, m_IsFlg is still False here, so the
            ' handler only sets the flag and validates nothing.
            Me.cboKoyouKbn.SelectedIndex = idx
            ' 表示中の雇用区分IDと一致させる
            Call SetNkyKoyouKbnID()
        End If
    End Sub
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     計算式内訳を取得します。
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------

    Private Sub GetKeisanUchiwakeData()
        ' Lays out one sheet row per distinct item ID of the current category, in ascending ID
        ' order. It records item ID → sheet row in rowHashTable, which SetKeisanData and
        ' SetKyuyoKeisanUchiwakeData use to place and read each parameter row.
        Dim array As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Dim count As Integer
        Dim nkoumokuID As Integer
        Dim nuchiwakeName As String

        array = Me.KyuyoKeisanUchiwakeData
        count = array.Length

        ' The table is rebuilt on every call, so after a category switch it describes only the new
        ' category.
        rowHashTable = New Hashtable

        ' Headers of all rows are blanked first, so rows beyond the new count show no stale
        ' caption.
        For i As Integer = 0 To Me.shtKojoKeisanUchiwake.MaxRows - 1
            Me.shtKojoKeisanUchiwake.RowHeaders(i).Caption = String.Empty
        Next

        ' No rows for this category: zero breakdown rows, an empty hashtable, and MaxRows left as
        ' it is.
        If 0 = count Then
            m_UchiwakeLength = 0
            Exit Sub
        End If

        nkoumokuID = NullReplace.NInt(array(0).NKoumokuID)
        nuchiwakeName = NullReplace.NStr(array(0).NUchiwakeName)
        ' The caption is '内訳' plus the ID padded to two digits. ID 7 gives '内訳07'; ID 100 gives
        ' '内訳100', since PadLeft never shortens.
        Me.shtKojoKeisanUchiwake.RowHeaders(0).Caption = "内訳" & NullReplace.NStr(nkoumokuID).PadLeft(2, "0"c)
        Me.shtKojoKeisanUchiwake.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 0), nuchiwakeName, False, False, "オーバーフローが発生しました。")

        ' Rounding is stored as '0'–'3' but column 10 holds a different number: '1'→1, '2'→2,
        ' '0'→3, '3'→0. UpdateKyuyoKeisanUchiwake applies the inverse, and any other stored value
        ' leaves the cell untouched.
        If "1".Equals(array(0).NShikyuHasuShori) Then
            Me.shtKojoKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, 0), 1)
        ElseIf "0".Equals(array(0).NShikyuHasuShori) Then
            Me.shtKojoKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, 0), 3)
        ElseIf "2".Equals(array(0).NShikyuHasuShori) Then
            Me.shtKojoKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, 0), 2)
        ElseIf "3".Equals(array(0).NShikyuHasuShori) Then
            Me.shtKojoKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, 0), 0)
        End If

        ' The first item ID always takes sheet row 0, and the count starts at 1.
        rowHashTable.Add(nkoumokuID, 0)
        m_UchiwakeLength = 1
        If count >= 2 Then

            ' Walks adjacent pairs. A changed item ID opens the next sheet row, and its first
            ' breakdown row supplies the name and rounding. Example: IDs 1,1,1,1,1,2,2,2,2,2 open
            ' row 1 only at the pair (1,2), giving m_UchiwakeLength 2.
            For i As Integer = 0 To count - 2
                If NullReplace.NInt(array(i + 1).NKoumokuID) <> NullReplace.NInt(array(i).NKoumokuID) Then
                    nkoumokuID = NullReplace.NInt(array(i + 1).NKoumokuID)
                    nuchiwakeName = NullReplace.NStr(array(i + 1).NUchiwakeName)
                    Me.shtKojoKeisanUchiwake.RowHeaders(m_UchiwakeLength).Caption = "内訳" & NullReplace.NStr(nkoumokuID).PadLeft(2, "0"c)
                    Me.shtKojoKeisanUchiwake.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, m_UchiwakeLength), nuchiwakeName, False, False, "オーバーフローが発生しました。")

                    If "1".Equals(array(i + 1).NShikyuHasuShori) Then
                        Me.shtKojoKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, m_UchiwakeLength), 1)
                    ElseIf "0".Equals(array(i + 1).NShikyuHasuShori) Then
                        Me.shtKojoKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, m_UchiwakeLength), 3)
                    ElseIf "2".Equals(array(i + 1).NShikyuHasuShori) Then
                        Me.shtKojoKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, m_UchiwakeLength), 2)
                    ElseIf "3".Equals(array(i + 1).NShikyuHasuShori) Then
                        Me.shtKojoKeisanUchiwake.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(10, m_UchiwakeLength), 0)
                    End If

                    rowHashTable.Add(nkoumokuID, m_UchiwakeLength)
                    m_UchiwakeLength = m_UchiwakeLength + 1
                End If
            Next
            ' Rows are added only when the count reaches 20, and then MaxRows becomes count + 1.
            ' Padded categories 1–7 have at least 100 item IDs, so their MaxRows ends at 101 or
            ' more.
            If m_UchiwakeLength >= 20 Then
                Me.shtKojoKeisanUchiwake.MaxRows = m_UchiwakeLength + 1
            End If
        End If
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     給与計算式項目を取得します。
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub GetKyuyoKeisanShikiData()
        ' Builds the dropdown lists, identical for all five parameter editors, then attaches those
        ' editors to the parameter columns of every row.
        Dim value As String
        Dim nhyojijunjo As Integer
        Dim ncode As Integer

        'データをコンボボックスへセットする
        Dim kyuyoKintaiYoyakudatas As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYoyakuData
        Dim kyuyoKintaiYuuzadatas As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYuuzaData
        Dim kyuyoTankaYoyakudatas As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = KyuyoTankaYoyakuData
        Dim kyuyoTankaYuuzadatas As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = KyuyoTankaYuuzaData
        Dim kyuyoShikyuYoyakudatas As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyuYoyakuData
        Dim kyuyoShikyuYuuzadatas As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyuYuuzaData

        ' Each list starts with an empty entry at index 0, ahead of all item entries.
        m_Keisan1.Items.Add(String.Empty)
        m_Keisan2.Items.Add(String.Empty)
        m_Keisan3.Items.Add(String.Empty)
        m_Keisan4.Items.Add(String.Empty)
        m_Keisan5.Items.Add(String.Empty)

        ' All five lists use the same item height.
        m_Keisan1.ItemHeight = 15
        m_Keisan2.ItemHeight = 15
        m_Keisan3.ItemHeight = 15
        m_Keisan4.ItemHeight = 15
        m_Keisan5.ItemHeight = 15

        For i As Integer = 0 To kyuyoKintaiYoyakudatas.Length - 1
            Dim NKintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = kyuyoKintaiYoyakudatas(i)
            ' The item code joins item category and item ID as text and parses the result.
            ' Category '1' with ID 5 becomes 15, and with ID 12 becomes 112.
            ' UpdateKyuyoKeisanUchiwake splits it back by taking the first character as the
            ' category.
            ncode = NullReplace.NInt(NullReplace.NStr(NKintaiRow.NKoumokuKbn) & NullReplace.NStr(NKintaiRow.NKoumokuID))
            value = "勤怠" & " " & NullReplace.NStr(NKintaiRow.NKoumokuName)

            Call SetDoroppudaun(value, ncode)
            NKintaiRow = Nothing
        Next
        For i As Integer = 0 To kyuyoKintaiYuuzadatas.Length - 1
            Dim NKintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = kyuyoKintaiYuuzadatas(i)
            nhyojijunjo = NullReplace.NInt(kyuyoKintaiYuuzadatas(i).NHyojiJunjo)
            ncode = NullReplace.NInt(NullReplace.NStr(NKintaiRow.NKoumokuKbn) & NullReplace.NStr(NKintaiRow.NKoumokuID))
            ' Items without an attribute code show their display order padded to two digits:
            ' display order 3 gives '勤怠03 ' followed by the item name.
            value = "勤怠" & NullReplace.NStr(nhyojijunjo).PadLeft(2, "0"c) & " " & NullReplace.NStr(NKintaiRow.NKoumokuName)

            Call SetDoroppudaun(value, ncode)
            NKintaiRow = Nothing
        Next

        ' Tanka items follow, coded and labeled the same way with the '単価' prefix.
        For i As Integer = 0 To kyuyoTankaYoyakudatas.Length - 1
            Dim NTankaRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow = kyuyoTankaYoyakudatas(i)
            ncode = NullReplace.NInt(NullReplace.NStr(NTankaRow.NKoumokuKbn) & NullReplace.NStr(NTankaRow.NKoumokuID))
            value = "単価" & " " & NullReplace.NStr(NTankaRow.NKoumokuName)
            Call SetDoroppudaun(value, ncode)
            NTankaRow = Nothing
        Next
        For i As Integer = 0 To kyuyoTankaYuuzadatas.Length - 1
            Dim NTankaRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow = kyuyoTankaYuuzadatas(i)
            nhyojijunjo = NullReplace.NInt(kyuyoTankaYuuzadatas(i).NHyojiJunjo)
            ncode = NullReplace.NInt(NullReplace.NStr(NTankaRow.NKoumokuKbn) & NullReplace.NStr(NTankaRow.NKoumokuID))
            value = "単価" & NullReplace.NStr(nhyojijunjo).PadLeft(2, "0"c) & " " & NullReplace.NStr(NTankaRow.NKoumokuName)
            Call SetDoroppudaun(value, ncode)
            NTankaRow = Nothing
        Next

        ' Shikyu items come last with the '支給' prefix. The list order is kintai, tanka, shikyu,
        ' each with attribute-coded items before numbered ones.
        For i As Integer = 0 To kyuyoShikyuYoyakudatas.Length - 1
            Dim NShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = kyuyoShikyuYoyakudatas(i)
            ncode = NullReplace.NInt(NullReplace.NStr(NShikyuRow.NKoumokuKbn) & NullReplace.NStr(NShikyuRow.NKoumokuID))
            value = "支給" & " " & NullReplace.NStr(NShikyuRow.NKoumokuName)

            Call SetDoroppudaun(value, ncode)
            NShikyuRow = Nothing
        Next
        For i As Integer = 0 To kyuyoShikyuYuuzadatas.Length - 1
            Dim NShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = kyuyoShikyuYuuzadatas(i)
            nhyojijunjo = NullReplace.NInt(kyuyoShikyuYuuzadatas(i).NHyojiJunjo)
            ncode = NullReplace.NInt(NullReplace.NStr(NShikyuRow.NKoumokuKbn) & NullReplace.NStr(NShikyuRow.NKoumokuID))
            value = "支給" & NullReplace.NStr(nhyojijunjo).PadLeft(2, "0"c) & " " & NullReplace.NStr(NShikyuRow.NKoumokuName)

            Call SetDoroppudaun(value, ncode)
            NShikyuRow = Nothing
        Next

        ' Editors are attached only up to the current MaxRows, which is why InitData calls this
        ' after GetKeisanUchiwakeData has grown the row count. Each editor instance is shared by
        ' all rows of its column.
        For i As Integer = 0 To Me.shtKojoKeisanUchiwake.MaxRows - 1
            Me.shtKojoKeisanUchiwake(1, i).Editor = m_Keisan1
            Me.shtKojoKeisanUchiwake(3, i).Editor = m_Keisan2
            Me.shtKojoKeisanUchiwake(5, i).Editor = m_Keisan3
            Me.shtKojoKeisanUchiwake(7, i).Editor = m_Keisan4
            Me.shtKojoKeisanUchiwake(9, i).Editor = m_Keisan5
        Next
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     エディターのセット
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub SetKeisanData()
        Dim array As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Dim count As Integer
        Dim nkoumokuID As Integer
        Dim rowIndex As Integer
        Dim KeisanShikiID As Integer
        Dim ParameterEnzanshiKbn As String
        Dim ParameterKbn As String
        Dim ParameterKoteichi As Object
        Dim ParameterKoumokuKbn As String
        Dim ParameterKoumokuID As Integer

        ' Paints each stored breakdown row of the current category into its sheet row. The
        ' parameter column of its formula position gets either a fixed value (ParameterKbn '0') or
        ' a dropdown label (ParameterKbn '1'), then the operator before it is set. Rows with any
        ' other ParameterKbn only get the operator.
        array = Me.KyuyoKeisanUchiwakeData
        count = array.Length

        For i As Integer = 0 To count - 1
            nkoumokuID = NullReplace.NInt(array(i).NKoumokuID)
            ' The sheet row comes from rowHashTable, so GetKeisanUchiwakeData must already have
            ' run for the same category.
            rowIndex = NullReplace.NInt(rowHashTable(array(i).NKoumokuID))
            KeisanShikiID = NullReplace.NInt(array(i).NKeisanShikiID)
            ParameterEnzanshiKbn = NullReplace.NStr(array(i).NParameterEnzanshiKbn).TrimEnd()
            ParameterKbn = NullReplace.NStr(array(i).NParameterKbn).TrimEnd()
            ParameterKoteichi = array(i).NParameterKoteichi
            ParameterKoumokuKbn = NullReplace.NStr(array(i).NParameterKoumokuKbn).TrimEnd()
            ParameterKoumokuID = NullReplace.NInt(array(i).NParameterKoumokuID)
            'komoku setval 2012.08.17
            With array(i)

                If "0".Equals(ParameterKbn) Then
                    Call SetDoroppudaunText(KeisanShikiID, ParameterKoteichi, rowIndex)
                ElseIf "1".Equals(ParameterKbn) Then
                    Call SetValue(KeisanShikiID, rowIndex, ParameterKoumokuKbn, ParameterKoumokuID)
                End If
            End With

            ' Formula position k fills parameter column 2k−1 and operator column 2k−2; position 1
            ' has no operator cell, and GetSiki writes nothing for it.
            Call GetSiki(ParameterEnzanshiKbn, KeisanShikiID, rowIndex)

        Next
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     ドロップダウン項目を設定する
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="code"></param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub SetDoroppudaun(ByVal value As String, ByVal code As Integer)
        ' The label is stored as Content and the numeric item code as Description; SetValue,
        ' ChkCbo, ChkKeisanGoumoku and UpdateKyuyoKeisanUchiwake match on these two fields.
        Me.m_Keisan1.Items.Add(Nothing, value, code)
        Me.m_Keisan2.Items.Add(Nothing, value, code)
        Me.m_Keisan3.Items.Add(Nothing, value, code)
        Me.m_Keisan4.Items.Add(Nothing, value, code)
        Me.m_Keisan5.Items.Add(Nothing, value, code)
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     定値欄項目を設定する
    ''' </summary>
    ''' <param name="KeisanShikiID"></param>
    ''' <param name="value">item内容</param>
    ''' <param name="row">行</param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub SetDoroppudaunText(ByVal KeisanShikiID As Integer, ByVal value As Object, ByVal row As Integer)
        ' Fixed values are written as formatted money text into the parameter column of positions
        ' 1–5 (columns 1, 3, 5, 7, 9); any other position ID writes nothing.
        Select Case KeisanShikiID
            Case 1
                Me.shtKojoKeisanUchiwake(1, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
            Case 2
                Me.shtKojoKeisanUchiwake(3, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
            Case 3
                Me.shtKojoKeisanUchiwake(5, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
            Case 4
                Me.shtKojoKeisanUchiwake(7, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
            Case 5
                Me.shtKojoKeisanUchiwake(9, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
        End Select
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     ドロップダウン項目をセット
    ''' </summary>
    ''' <param name="KeisanShikiID"></param>
    ''' <param name="row">行</param>
    ''' <param name="pKoumkoKbn">項目区分</param>
    ''' <param name="ParameterKoumokuID">項目ID</param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub SetValue(ByVal KeisanShikiID As Integer, _
                         ByVal row As Integer, _
                         ByVal pKoumkoKbn As String, _
                         ByVal ParameterKoumokuID As Integer)
        ' Finds the dropdown item whose code equals the parsed join of category and ID, and writes
        ' its label into the position's parameter column. Example: category '2' and ID 3 give 23.
        ' If several items share a code the last one wins; with none, the cell keeps its text.
        Select Case KeisanShikiID
            Case 1
                For i As Integer = 0 To m_Keisan1.Items.Count - 1
                    If NullReplace.NInt(m_Keisan1.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKojoKeisanUchiwake(1, row).Text = NullReplace.NStr(m_Keisan1.Items(i).Content)
                    End If
                Next
            Case 2
                For i As Integer = 0 To m_Keisan2.Items.Count - 1
                    If NullReplace.NInt(m_Keisan2.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKojoKeisanUchiwake(3, row).Text = NullReplace.NStr(m_Keisan2.Items(i).Content)
                    End If
                Next
            Case 3
                For i As Integer = 0 To m_Keisan3.Items.Count - 1
                    If NullReplace.NInt(m_Keisan3.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKojoKeisanUchiwake(5, row).Text = NullReplace.NStr(m_Keisan3.Items(i).Content)
                    End If
                Next
            Case 4
                For i As Integer = 0 To m_Keisan4.Items.Count - 1
                    If NullReplace.NInt(m_Keisan4.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKojoKeisanUchiwake(7, row).Text = NullReplace.NStr(m_Keisan4.Items(i).Content)
                    End If
                Next
            Case 5
                For i As Integer = 0 To m_Keisan5.Items.Count - 1
                    If NullReplace.NInt(m_Keisan5.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKojoKeisanUchiwake(9, row).Text = NullReplace.NStr(m_Keisan5.Items(i).Content)
                    End If
                Next
        End Select
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' アクティブセルに計算式をセットする
    ''' </summary>
    ''' <param name="pEnzanshiKbn">何回済かを判断する</param>
    ''' <param name="KeisanShikiID">計算式ID</param>
    ''' <param name="row">行</param>
    ''' <remarks></remarks>
    ''' ''' --------------------------------------------------------------------------------
    Private Sub GetSiki(ByVal pEnzanshiKbn As String, ByVal KeisanShikiID As Integer, ByVal row As Integer)
        Dim value As String

        ' Operator codes '1'–'4' become ＋, －, ×, ÷; SetSiki maps them back on write-back.
        If "1".Equals(pEnzanshiKbn) Then
            value = "＋"
        ElseIf "2".Equals(pEnzanshiKbn) Then
            value = "－"
        ElseIf "3".Equals(pEnzanshiKbn) Then
            value = "×"
        ElseIf "4".Equals(pEnzanshiKbn) Then
            value = "÷"
        End If

        ' Position k writes its operator to column 2k−2 for k = 2..5; position 1 falls to Case
        ' Else and writes nothing.
        Select Case KeisanShikiID
            Case 2
                Me.shtKojoKeisanUchiwake(2, row).Text = value
            Case 3
                Me.shtKojoKeisanUchiwake(4, row).Text = value
            Case 4
                Me.shtKojoKeisanUchiwake(6, row).Text = value
            Case 5
                Me.shtKojoKeisanUchiwake(8, row).Text = value
            Case Else

        End Select
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' 計算に<status></status>を設定する
    ''' </summary>
    ''' <param name="pEnzanshiKbn">計算式の内容</param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function SetSiki(ByVal pEnzanshiKbn As String) As String

        ' Inverse of GetSiki; it turns the symbol read from an operator cell into its stored code.
        If "＋".Equals(pEnzanshiKbn) Then
            Return "1"
        ElseIf "－".Equals(pEnzanshiKbn) Then
            Return "2"
        ElseIf "×".Equals(pEnzanshiKbn) Then
            Return "3"
        ElseIf "÷".Equals(pEnzanshiKbn) Then
            Return "4"
        End If

    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' 控除計算式内訳情報formの項目チェック
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function ChkErr() As Boolean
        Dim NKeisanText1 As String
        Dim NKeisanText2 As String
        Dim NKeisanText3 As String
        Dim NKeisanText4 As String
        Dim NKeisanText5 As String

        ' Only rows laid out for the current category are checked, and each must fill its
        ' parameters left to right. The first failing row stops the scan and sets m_ErrKoumokuFlg,
        ' so the next SelectedIndexChanged clears the marks. The function then returns False.
        Dim MaxRow As Integer = m_UchiwakeLength

        ' 入力チェックですべてエラーがない場合
        For i As Integer = 0 To MaxRow - 1

            NKeisanText1 = Me.shtKojoKeisanUchiwake(1, i).Text.TrimEnd()
            NKeisanText2 = Me.shtKojoKeisanUchiwake(3, i).Text.TrimEnd()
            NKeisanText3 = Me.shtKojoKeisanUchiwake(5, i).Text.TrimEnd()
            NKeisanText4 = Me.shtKojoKeisanUchiwake(7, i).Text.TrimEnd()
            NKeisanText5 = Me.shtKojoKeisanUchiwake(9, i).Text.TrimEnd()


            If Not ChkKeisanNull(i, NKeisanText1, NKeisanText2, NKeisanText3, NKeisanText4, NKeisanText5) Then
                m_ErrKoumokuFlg = True
                Return False
            End If
        Next
        Return True


    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' 　計算式入力欄項目内容チェック
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="mKeisanText1">計算式1</param>
    ''' <param name="mKeisanText2">計算式2</param>
    ''' <param name="mKeisanText3">計算式3</param>
    ''' <param name="mKeisanText4">計算式4</param>
    ''' <param name="mKeisanText5">計算式5</param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function ChkKeisanNull(ByVal row As Integer, _
                                  ByVal mKeisanText1 As String, _
                                  ByVal mKeisanText2 As String, _
                                  ByVal mKeisanText3 As String, _
                                  ByVal mKeisanText4 As String, _
                                  ByVal mKeisanText5 As String _
                                  ) As Boolean

        ' A parameter may be filled only when every parameter to its left is filled. Example: text
        ' at position 2 with position 1 empty shows the not-input message and marks column 1.
        If Not String.Empty.Equals(mKeisanText2) Then
            If String.Empty.Equals(mKeisanText1) Then
                Call UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiNotInput", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                Call Me.GetKeisanMsgNull(1, row)
                Me.shtKojoKeisanUchiwake.Focus()
                Return False
            End If
        End If

        If Not String.Empty.Equals(mKeisanText3) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) Then
                Call UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiNotInput", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                ' Empty cells are marked right to left, so the last GetKeisanMsgNull call leaves
                ' the leftmost empty cell active.
                If String.Empty.Equals(mKeisanText2) Then
                    Call Me.GetKeisanMsgNull(3, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    Call Me.GetKeisanMsgNull(1, row)
                End If
                Me.shtKojoKeisanUchiwake.Focus()
                Return False
            End If
        End If

        ' Position 4 needs positions 1–3; every empty one among them is marked.
        If Not String.Empty.Equals(mKeisanText4) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) OrElse String.Empty.Equals(mKeisanText3) Then
                Call UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiNotInput", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                If String.Empty.Equals(mKeisanText3) Then
                    Call Me.GetKeisanMsgNull(5, row)
                End If
                If String.Empty.Equals(mKeisanText2) Then
                    Call Me.GetKeisanMsgNull(3, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    Call Me.GetKeisanMsgNull(1, row)
                End If
                Me.shtKojoKeisanUchiwake.Focus()
                Return False
            End If
        End If

        ' Position 5 needs positions 1–4; every empty one among them is marked, again ending on
        ' the leftmost.
        If Not String.Empty.Equals(mKeisanText5) Then
            If String.Empty.Equals(mKeisanText1) OrElse String.Empty.Equals(mKeisanText2) OrElse String.Empty.Equals(mKeisanText3) OrElse String.Empty.Equals(mKeisanText4) Then
                Call UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiNotInput", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                If String.Empty.Equals(mKeisanText4) Then
                    Call Me.GetKeisanMsgNull(7, row)
                End If
                If String.Empty.Equals(mKeisanText3) Then
                    Call Me.GetKeisanMsgNull(5, row)
                End If
                If String.Empty.Equals(mKeisanText2) Then
                    Call Me.GetKeisanMsgNull(3, row)
                End If
                If String.Empty.Equals(mKeisanText1) Then
                    Call Me.GetKeisanMsgNull(1, row)
                End If
                Me.shtKojoKeisanUchiwake.Focus()
                Return False
            End If
        End If
        ' No gap before any filled position; a row with all parameters empty also passes.
        Return True
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     計算式項目エラーにする
    ''' </summary>
    ''' <param name="column"></param>
    ''' <param name="row"></param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub GetKeisanMsgNull(ByVal column As Integer, ByVal row As Integer)
        ' Moves the cursor to the cell and sets its error mark; ErrorsBlackColor clears such marks
        ' on the parameter columns.
        Me.shtKojoKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(column, row)
        Me.shtKojoKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(column, row))
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     入力する内容はチェックを行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function ChkNyuryoku() As Boolean
        Dim pColumn As Integer
        Dim pRow As Integer
        Dim pKeisanText As String

        ' Checks only the active cell, and only when it is a parameter column (1, 3, 5, 7, 9); any
        ' other column passes at once.
        pRow = Me.shtKojoKeisanUchiwake.ActivePosition.Row
        pColumn = Me.shtKojoKeisanUchiwake.ActivePosition.Column

        If pColumn = 1 OrElse pColumn = 3 OrElse pColumn = 5 OrElse pColumn = 7 OrElse pColumn = 9 Then
            ' 入力内容を取得し
            pKeisanText = Me.shtKojoKeisanUchiwake(pColumn, pRow).Text.TrimEnd()
            ' Text equal to any dropdown label is accepted without numeric checks. Comparing
            ' against m_Keisan1 alone is enough because all five lists are identical.
            If Not chkIntput(pKeisanText, pColumn) Then
                ' Otherwise the text must be a decimal. When the message returns OK, the cell is
                ' marked and recorded in m_DirErrorColumn/m_DirErrorRow. m_ErrFlg is set so that
                ' LeaveCell and SelectedIndexChanged can clear the mark later.
                If Not NkyCommon.IsDecimal(pKeisanText) AndAlso UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiInput", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty) = DialogResult.OK Then
                    m_DirErrorRow = pRow
                    m_DirErrorColumn = pColumn
                    Me.shtKojoKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(pColumn, pRow)
                    Me.shtKojoKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(pColumn, pRow))
                    Me.shtKojoKeisanUchiwake.Focus()
                    m_ErrFlg = True
                    Return False
                End If
                ' The numeric range is 0 to 999999.99 inclusive: -1 and 1000000 fail, 999999.99
                ' passes.
                If (NullReplace.NDec(pKeisanText).CompareTo(NullReplace.NDec(0)) < 0) OrElse (NullReplace.NDec(pKeisanText).CompareTo(NullReplace.NDec(999999.99)) > 0) Then
                    If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiInput", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty) = DialogResult.OK Then
                        m_DirErrorRow = pRow
                        m_DirErrorColumn = pColumn
                        Me.shtKojoKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(pColumn, pRow)
                        Me.shtKojoKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(pColumn, pRow))
                        Me.shtKojoKeisanUchiwake.Focus()
                        m_ErrFlg = True
                        Return False
                    End If
                End If
                ' At most two decimal places. '12.345' has its dot at index 2 and three digits
                ' after it, so it fails; '12.34' passes.
                If pKeisanText.IndexOf(".") > 0 AndAlso pKeisanText.Substring(pKeisanText.IndexOf(".") + 1).Length > 2 Then
                    If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiInput", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty) = DialogResult.OK Then
                        m_DirErrorRow = pRow
                        m_DirErrorColumn = pColumn
                        Me.shtKojoKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(pColumn, pRow)
                        Me.shtKojoKeisanUchiwake.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(pColumn, pRow))
                        Me.shtKojoKeisanUchiwake.Focus()
                        m_ErrFlg = True
                        Return False
                    End If
                End If
            End If
        End If
        ' A non-parameter column, a dropdown label or a valid number all end here with True.
        Return True
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     入力する内容はエラーチェックを行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function chkIntput(ByVal keisan As String, ByVal column As Integer) As Boolean
        Dim value As String

        ' True when the text exactly equals one dropdown label; the comparison is ordinal, and the
        ' caller has trimmed only trailing spaces.
        For i As Integer = 0 To m_Keisan1.Items.Count - 1

            value = NullReplace.NStr(m_Keisan1.Items(i).Content)
            If value.Equals(keisan) Then

                Return True
            End If
        Next
        Return False

    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     項目を選択する
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="column"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function ChkKeisanGoumoku(ByVal column As Integer, ByVal row As Integer) As String
        ' Returns the item code (Description) of the label equal to the cell's trimmed text, or
        ' Nothing for an empty or unmatched cell.
        Dim text As String = Me.shtKojoKeisanUchiwake(column, row).Text.TrimEnd()

        For i As Integer = 0 To m_Keisan1.Items.Count - 1

            If Not String.Empty.Equals(text) Then
                If m_Keisan1.Items(i).Content.Equals(text) Then
                    Return NullReplace.NStr(m_Keisan1.Items(i).Description)
                End If
            End If

        Next

        Return Nothing
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     データセーブ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub SaveData()
        ' Writes the sheet back for the current category, then removes every KoumokuKbn '4'
        ' breakdown row whose name is null or empty. This takes out padding rows the user never
        ' named, and also rows whose name was cleared in column 0.
        SetKyuyoKeisanUchiwakeData()
        ' 計算式内訳の内訳名がnullの場合
        Dim rowdata As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        ' The filter is not limited to m_KoyouKbnID, so rows of every category are affected,
        ' including the other padded categories.
        Dim fifterdatas() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow = CType(m_NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.Select("KoumokuKbn = '4' AND (UchiwakeName IS NULL OR UchiwakeName = '')"), NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
        For index As Integer = 0 To fifterdatas.Length - 1
            rowdata = fifterdatas(index)
            m_NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.RemoveM_NkyKyuyoKeisanUchiwakeRow(rowdata)
        Next
    End Sub
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' 計算式内訳を取得し、計算式内訳テーブルに更新す
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------

    Private Sub SetKyuyoKeisanUchiwakeData()

        Dim array As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Dim count As Integer
        Dim nkoumokuID As Object
        Dim rowIndex As Integer

        ' Writes each sheet row back into the breakdown rows of m_KoyouKbnID. It must run before
        ' the category ID and rowHashTable change, because both must still describe what the sheet
        ' shows.
        array = Me.KyuyoKeisanUchiwakeData
        count = array.Length

        If 0 = count Then
            m_UchiwakeLength = 0
            Exit Sub
        End If

        ' m_UchiwakeLength is recounted the same way as in GetKeisanUchiwakeData, one per change
        ' of item ID in the sorted rows.
        m_UchiwakeLength = 1
        If count >= 2 Then
            For i As Integer = 0 To count - 2
                If NullReplace.NInt(array(i + 1).NKoumokuID) <> NullReplace.NInt(array(i).NKoumokuID) Then
                    m_UchiwakeLength = m_UchiwakeLength + 1
                End If
            Next
        End If

        Dim rowData As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow

        For i As Integer = 0 To array.Length - 1
            nkoumokuID = array(i).NKoumokuID

            ' rowHashTable gives each breakdown row its sheet row; rows whose index is not below
            ' the row count are skipped.
            rowIndex = CInt(rowHashTable(nkoumokuID))
            rowData = Me.KyuyoKeisanUchiwakeData(i)
            If m_UchiwakeLength > rowIndex Then
                ' The position ID selects parameter column 2k−1 and, for k ≥ 2, the operator in
                ' column 2k−2, turned into its code by SetSiki. Example: KeisanShikiID 3 reads its
                ' operator from column 4 and its parameter from column 5. Position 1 passes an
                ' empty operator.
                Select Case NullReplace.NInt(array(i).NKeisanShikiID)
                    Case 1
                        Call Me.UpdateKyuyoKeisanUchiwake(rowData, rowIndex, 1, String.Empty, m_Keisan1)
                    Case 2
                        Dim pEnkzanshi1 As String = SetSiki(NullReplace.NStr(Me.shtKojoKeisanUchiwake(2, rowIndex).Text.TrimEnd()))
                        Call Me.UpdateKyuyoKeisanUchiwake(rowData, rowIndex, 3, pEnkzanshi1, m_Keisan2)
                    Case 3
                        Dim pEnkzanshi2 As String = SetSiki(NullReplace.NStr(Me.shtKojoKeisanUchiwake(4, rowIndex).Text.TrimEnd()))
                        Call Me.UpdateKyuyoKeisanUchiwake(rowData, rowIndex, 5, pEnkzanshi2, m_Keisan3)
                    Case 4
                        Dim pEnkzanshi3 As String = SetSiki(NullReplace.NStr(Me.shtKojoKeisanUchiwake(6, rowIndex).Text.TrimEnd()))
                        Call Me.UpdateKyuyoKeisanUchiwake(rowData, rowIndex, 7, pEnkzanshi3, m_Keisan4)
                    Case 5
                        Dim pEnkzanshi4 As String = SetSiki(NullReplace.NStr(Me.shtKojoKeisanUchiwake(8, rowIndex).Text.TrimEnd()))
                        Call Me.UpdateKyuyoKeisanUchiwake(rowData, rowIndex, 9, pEnkzanshi4, m_Keisan5)
                End Select

            End If
        Next
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     計算式内訳内容更新処理
    ''' </summary>
    ''' <param name="rowData">給与計算内訳内容</param>
    ''' <param name="row">行数</param>
    ''' <param name="column">列数</param>
    ''' <param name="ParameterEnzanshiKbn">計算式の内容</param>
    ''' <param name="keisan">Keisanタイプ</param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Sub UpdateKyuyoKeisanUchiwake( _
                                         ByVal rowData As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow, _
                                         ByVal row As Integer, _
                                         ByVal column As Integer, _
                                         ByVal ParameterEnzanshiKbn As String, _
                                         ByVal keisan As SuperiorComboEditor _
                                         )

        Dim keisankoumoku As String
        Dim shikyuhasushori As Integer
        ' An empty operator code, as passed for position 1, becomes DBNull; the empty-cell rule
        ' further down may replace it with '1'.
        If String.Empty.Equals(ParameterEnzanshiKbn) Then
            rowData.NParameterEnzanshiKbn = DBNull.Value
        Else
            rowData.NParameterEnzanshiKbn = ParameterEnzanshiKbn
        End If

        '' 選択したパラメータkoumoku取得します。
        If ChkCbo(row, column, keisan) <> -2 Then
            keisankoumoku = NullReplace.NStr(keisan.Items(ChkCbo(row, column, keisan)).Description)
            rowData.NParameterKbn = "1"
            rowData.NParameterKoumokuKbn = keisankoumoku.Substring(0, 1)
            rowData.NParameterKoumokuID = NullReplace.NInt(keisankoumoku.Substring(1))
        Else
            rowData.NParameterKbn = "0"
            rowData.NParameterKoumokuKbn = DBNull.Value
            rowData.NParameterKoumokuID = DBNull.Value
        End If

        ' The fixed value is stored only when the text parses as a decimal; a label or empty text
        ' leaves DBNull.
        If NkyCommon.IsDecimal(Me.shtKojoKeisanUchiwake(column, row).Text.TrimEnd()) Then
            rowData.NParameterKoteichi = NullReplace.NDec(Me.shtKojoKeisanUchiwake(column, row).Text.TrimEnd())
        Else
            rowData.NParameterKoteichi = DBNull.Value
        End If

        ' An empty parameter cell forces the operator code to '1', overriding what was read from
        ' the operator column, including the DBNull of position 1.
        If String.Empty.Equals(Me.shtKojoKeisanUchiwake(column, row).Text.TrimEnd()) Then
            rowData.NParameterEnzanshiKbn = "1"
        End If

        ' The name and rounding come from the sheet row, so all five position rows of one item
        ' receive the same values.
        rowData.NUchiwakeName = NullReplace.NStr(Me.shtKojoKeisanUchiwake(0, row).Text.TrimEnd())
        shikyuhasushori = NullReplace.NInt(Me.shtKojoKeisanUchiwake.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(10, row)))

        ' Inverse of the mapping in GetKeisanUchiwakeData: cell 0→'3', 1→'1', 2→'2', 3→'0'. Any
        ' other value leaves the stored code unchanged.
        If shikyuhasushori = 0 Then
            rowData.NShikyuHasuShori = "3"
        ElseIf shikyuhasushori = 1 Then
            rowData.NShikyuHasuShori = "1"
        ElseIf shikyuhasushori = 2 Then
            rowData.NShikyuHasuShori = "2"
        ElseIf shikyuhasushori = 3 Then
            rowData.NShikyuHasuShori = "0"
        End If
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' 計算式内訳更新カラム取得します。
    ''' </summary>
    ''' <param name="row">行</param>
    ''' <param name="column">列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function ChkCbo(ByVal row As Integer, ByVal column As Integer, ByVal keisan As SuperiorComboEditor) As Integer
        Dim index As Integer
        Dim value As String

        ' Returns the index of the first item whose label equals the cell's trimmed text, or -2
        ' when the cell is empty or matches nothing. The empty entry at index 0 is never returned,
        ' because empty text is rejected before the comparison.
        For i As Integer = 0 To keisan.Items.Count - 1
            value = Me.shtKojoKeisanUchiwake(column, row).Text.TrimEnd()

            If Not String.Empty.Equals(value) Then
                If value.Equals(NullReplace.NStr(keisan.Items(i).Content)) Then

                    index = i
                    Return index
                End If
            End If
        Next
        Return -2
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     計算式内訳データを更新します。
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------

    Private Sub GetKyuyoKeisanUchiwakeData()
        'm_NkyKyuyoKeisanUchiwakeData の値を初期化する
        Call SetNkyKoyouKbnID()
        ' Repaint for the newly selected category. SetNkyKoyouKbnID takes the new ID and index,
        ' GetNothing blanks the sheet, and GetKeisanUchiwakeData rebuilds the row layout and
        ' rowHashTable. SetKeisanData then paints the stored formulas.
        Call GetNothing()
        Call GetKeisanUchiwakeData()
        '計算式内訳データを更新します。
        Call SetKeisanData()
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     雇用区分IDを取得します。
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------

    Private Sub SetNkyKoyouKbnID()

        ' The category ID is read from the selected item's Description. Callers must make sure
        ' SelectedIndex is not -1, as the event handlers check. The index is kept so a failed
        ' check can restore it.
        m_KoyouKbnID = NullReplace.NInt(cboKoyouKbn.Items(cboKoyouKbn.SelectedIndex).Description)
        'index の取得
        m_NkyKoyouKbnidx = NullReplace.NInt(cboKoyouKbn.SelectedIndex)
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     計算式内訳すべて項目内容をクリアします。
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------

    Private Sub GetNothing()

        ' On every row, blanks the name and parameter texts and sets the operator cells (2, 4, 6,
        ' 8) and the rounding cell (10) to "0", so rows the new category does not use show nothing
        ' stale.
        For i As Integer = 0 To Me.shtKojoKeisanUchiwake.MaxRows - 1
            Me.shtKojoKeisanUchiwake(0, i).Text = String.Empty
            Me.shtKojoKeisanUchiwake(1, i).Text = String.Empty
            Me.shtKojoKeisanUchiwake(3, i).Text = String.Empty
            Me.shtKojoKeisanUchiwake(5, i).Text = String.Empty
            Me.shtKojoKeisanUchiwake(7, i).Text = String.Empty
            Me.shtKojoKeisanUchiwake(9, i).Text = String.Empty
            Me.shtKojoKeisanUchiwake(2, i).Value = "0"
            Me.shtKojoKeisanUchiwake(4, i).Value = "0"
            Me.shtKojoKeisanUchiwake(6, i).Value = "0"
            Me.shtKojoKeisanUchiwake(8, i).Value = "0"
            Me.shtKojoKeisanUchiwake(10, i).Value = "0"
        Next
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     エラーがある場合、項目の色は黒になります。
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------

    Private Sub ErrorsBlackColor()
        ' 最後の行を取得します。
        Dim maxRows As Integer = Me.shtKojoKeisanUchiwake.MaxRows
        ' Clears error marks on the five parameter columns of every row, which covers any cell
        ' ChkKeisanNull or ChkNyuryoku marked, and resets m_ErrKoumokuFlg.
        For i As Integer = 0 To maxRows - 1
            Me.shtKojoKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
            Me.shtKojoKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(3, i))
            Me.shtKojoKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(5, i))
            Me.shtKojoKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(7, i))
            Me.shtKojoKeisanUchiwake.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(9, i))
        Next
        m_ErrKoumokuFlg = False
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     給与計算内訳情報$formの内容を作ります。
    ''' </summary>
    ''' <param name="ds">給与計算内訳dataset</param>
    ''' <returns></returns>
    ''' --------------------------------------------------------------------------------
    Private Function CreateKyuyoKeisanUchiwake(ByVal ds As NkyKyuyoKeisanUchiwakeData) As NkyKyuyoKeisanUchiwakeData
        ' データ検索文
        Const CkyuyoKeisanUchiwakeDataFilterString As String = "KoyouKbnID = {0} AND KoumokuKbn = {1} AND KoumokuID = {2} AND KeisanShikiID = {3}"
        ' Pads the given data set in place so that each combination of category 1–7, item ID 1–100
        ' and position 1–5 with KoumokuKbn '4' has a row, and returns that same object. That is up
        ' to 7 × 100 × 5 = 3,500 combinations, each checked with its own Select.
        Dim jimushoID As String = UserContext.JimushoID
        Dim naibuID As Integer
        naibuID = UserContext.Komonsaki.NaibuID
        Dim userID As String
        userID = UserContext.User.UserID
        Dim kousinYmdHms As DateTime = DateTime.Now
        Dim drCkyuyoKeisanUchiwake As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        Dim daCkyuyoKeisanUchiwake As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        For i As Integer = 1 To 7
            For j As Integer = 1 To 100
                For k As Integer = 1 To 5
                    ' Existing rows are left untouched; only missing combinations get a new row.
                    daCkyuyoKeisanUchiwake = CType(ds.M_NkyKyuyoKeisanUchiwake.Select(String.Format(CkyuyoKeisanUchiwakeDataFilterString, i, "4", j, k)), NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
                    If daCkyuyoKeisanUchiwake.Length <= 0 Then
                        ' A padding row has a null name, so SaveData removes it unless the user
                        ' names it. Its dates are set to '00000000' and '99999999', and its
                        ' parameter is a fixed value with no value. The operator is '1' except at
                        ' position 1, where it is null.
                        drCkyuyoKeisanUchiwake = ds.M_NkyKyuyoKeisanUchiwake.NewM_NkyKyuyoKeisanUchiwakeRow
                        drCkyuyoKeisanUchiwake.JimushoID = jimushoID
                        drCkyuyoKeisanUchiwake.NaibuID = naibuID
                        drCkyuyoKeisanUchiwake.KoyouKbnID = i
                        drCkyuyoKeisanUchiwake.KoumokuKbn = "4"
                        drCkyuyoKeisanUchiwake.KoumokuID = j
                        drCkyuyoKeisanUchiwake.KeisanShikiID = k
                        drCkyuyoKeisanUchiwake.StartYmd = "00000000"
                        drCkyuyoKeisanUchiwake.EndYmd = "99999999"
                        drCkyuyoKeisanUchiwake.SetUchiwakeNameNull()
                        If k = 1 Then
                            drCkyuyoKeisanUchiwake.SetParameterEnzanshiKbnNull()
                        Else
                            drCkyuyoKeisanUchiwake.ParameterEnzanshiKbn = "1"      ' 1：＋
                        End If
                        drCkyuyoKeisanUchiwake.ParameterKbn = "0"              ' 0：定値,1：項目
                        drCkyuyoKeisanUchiwake.SetParameterKoteichiNull()
                        drCkyuyoKeisanUchiwake.SetParameterKoumokuKbnNull()
                        drCkyuyoKeisanUchiwake.SetParameterKoumokuIDNull()
                        drCkyuyoKeisanUchiwake.LastUpdateUserID = userID
                        ' The audit columns take the session's user and one timestamp captured
                        ' before the loops, shared by every added row.
                        drCkyuyoKeisanUchiwake.LastUpdateTime = kousinYmdHms
                        ds.M_NkyKyuyoKeisanUchiwake.AddM_NkyKyuyoKeisanUchiwakeRow(drCkyuyoKeisanUchiwake)
                    End If
                Next
            Next
        Next
        Return ds
    End Function
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     ENTERイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' --------------------------------------------------------------------------------
    Private Sub shtKojoKeisanUchiwake_Enter( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs _
         ) Handles shtKojoKeisanUchiwake.Enter
        ' LastKeyData is the key that moved focus into the sheet. Keys.LButton Or Keys.Back equals
        ' Keys.Tab, so the first test means Shift+Tab. Entering backwards lands on the last
        ' visible column of the last row, stepping left past hidden columns; a plain Tab lands on
        ' the top-left cell.
        If LastKeyData = (Keys.LButton Or Keys.Back Or Keys.Shift) Then  ' 右上から末尾のセルを選択する
            Dim pColumn As Integer
            pColumn = Me.shtKojoKeisanUchiwake.MaxColumns - 1
            Do While Me.shtKojoKeisanUchiwake.Columns(pColumn).Hidden
                pColumn = pColumn - 1
            Loop
            Me.shtKojoKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(pColumn, Me.shtKojoKeisanUchiwake.MaxRows - 1)
        ElseIf LastKeyData = Keys.Tab Then
            Me.shtKojoKeisanUchiwake.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
        End If
        ' Clears the recorded key so that a later entry into the sheet does not act on it.
        ClearLastKey()
    End Sub
#End Region

End Class
