Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors
Imports Infragistics.Win
Imports GrapeCity.Win.Input
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("11.3.0")> Partial Public Class frmNkyKyuyoKojoKeisan
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    ''' <summary>
    ''' The eight dataset fields below are filled once in InitData from the owner form's entry data.
    ''' Every property in the Property region queries them with DataTable.Select.
    ''' SetKyuyoKeisanShikiData and SetKojoYoyakuData write the sheet's contents back into rows of
    ''' these same datasets.
    ''' </summary>
    Private m_NkyKyuyoKintaiData As NkyKyuyoKintaiData
    Private m_NkyKyuyoTankaData As NkyKyuyoTankaData
    Private m_NkyKyuyoShikyuData As NkyKyuyoShikyuData
    Private m_NkyKyuyoKojoData As NkyKyuyoKojoData
    Private m_NkyKyuyoKeisanShikiData As NkyKyuyoKeisanShikiData
    Private m_NkyKyuyoKeisanUchiwakeData As NkyKyuyoKeisanUchiwakeData
    Private m_NkyKyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData
    Private m_NkyKoyouKbnData As NkyKoyouKbnData
    ''' <summary>
    ''' Employment category whose formula rows are shown and written; KyuyoKeisanShikiData and
    ''' KyuyoKeisanUchiwakeData filter on it. SetNkyKoyouKbnID refreshes it from the combo before
    ''' the user changes the selection, so during SelectedIndexChanged it still names the previous
    ''' category until GetNkyKyuyoKeisanShikiData updates it.
    ''' </summary>
    Private m_NkyKoyouKbnID As Integer
    ''' <summary>
    ''' Combo index that goes with m_NkyKoyouKbnID; when the checks fail in
    ''' cboKoyouKbn_SelectedIndexChanged, the selection is put back to this index.
    ''' </summary>
    Private m_NkyKoyouKbnidx As Integer
    ''' <summary>
    ''' Editors for the operand columns 0, 2, 4, 6 and 8 (operands 1 to 5). GetDoroppudaun adds the
    ''' same entries to all five, so they hold identical lists. Each entry's Description carries a
    ''' numeric item code and its Content carries the label shown in the cell; chkIntput, SetValue,
    ''' ChkCbo and UpdateKyuyoKeisanShiki all rely on that pairing.
    ''' </summary>
    Private m_Keisan1 As New SuperiorComboEditor
    Private m_Keisan2 As New SuperiorComboEditor
    Private m_Keisan3 As New SuperiorComboEditor
    Private m_Keisan4 As New SuperiorComboEditor
    Private m_Keisan5 As New SuperiorComboEditor
    ''' <summary>
    ''' Guards cboKoyouKbn_SelectedIndexChanged and stays False until InitData ends. When a change
    ''' is rejected, the handler sets it False before restoring the old index, so the event raised
    ''' by that restore only sets it back to True instead of checking and reloading a second time.
    ''' </summary>
    Private m_IsFlg As Boolean = False
    Private m_ErrorRow As Integer = 0
    Private m_ErrorColumn As Integer = 0
    ''' <summary>
    ''' Cell that ChkNyuryoku last marked as an invalid operand. LeaveCell sends the cursor back
    ''' here, and the mark is cleared on the next LeaveCell or category change.
    ''' </summary>
    Private m_DirErrorRow As Integer = 0
    Private m_DirErrorColumn As Integer = 0
    ''' <summary>
    ''' True while that ChkNyuryoku error mark is on the sheet, so the next LeaveCell or category
    ''' change knows to clear it.
    ''' </summary>
    Private m_ErrFlg As Boolean = False
    ''' <summary>
    ''' Set by ChkErr when ChkKeisanNull finds a gap in a row's operands; it tells the category
    ''' handler to clear those marks with ErrorsBlackColor before checking again.
    ''' </summary>
    Private m_ErrKoumokuFlg As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "初期処理"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''     Create      2012/06/10  初期処理
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub frmNkyKyuyoKojoKeisan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setup runs behind a progress dialog; sheet changes are bracketed by
        ' NkyCommon.SheetEditStrat here and SheetEditEnd in Finally, so the bracket is closed even
        ' when InitData throws.
        Try
            Dim p_Dialog As JalnorexProgressDialog
            p_Dialog = New JalnorexProgressDialog()
            p_Dialog.UseWaitMessage = True
            p_Dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            p_Dialog.Show(Me)

            NkyCommon.SheetEditStrat(Nothing, Me.shtKoujoKeisan)

            '起動時初期表示
            Me.shtKoujoKeisan.Controller.InitSheet()
            '各行ずつタブ移動する
            Me.shtKoujoKeisan.Controller.IsCellMoveOnTab = True
            'タブ移動を禁止するかを取得または設定します
            Me.shtKoujoKeisan.Controller.IsMoveOnTab = True

            '初期処理
            Call InitData()

            'ファンクションキーの制御
            SetFunctionKey()

            '雇用区分にフォーカスを設定する
            cboKoyouKbn.Focus()

            '画面を開いた時に、現在カーソルのある行を取得する
            Dim nPos As Integer = shtKoujoKeisan.ActivePosition.Row
            ' Whatever row the sheet reports as active, the cursor is put on operand 1 (column 0)
            ' of that row; a row of -1 means there is no active cell and it is left alone.
            If -1 < nPos Then shtKoujoKeisan.ActivePosition = New Position(0, nPos)

            p_Dialog.Close()
            p_Dialog.Dispose()
        Catch ex As Exception
            ' Any exception from setup is shown by NkyCommon.ShowExceptionMessage instead of
            ' propagating, so the form still opens with whatever was loaded.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtKoujoKeisan, False)
        End Try
    End Sub
#End Region

#Region "F6内訳"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' F6内訳
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''     Create      2012/06/10  F6内訳処理
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub frmNkyKyuyoKojoKeisan_F6KeyDown() Handles uclBaseFunction.F6KeyDown
        Try
            Dim p_Dialog As New JalnorexProgressDialog
            p_Dialog.UseWaitMessage = True
            p_Dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            p_Dialog.Show(Me)
            ' Focus is moved to btnAffirmation before the checks, the same first step the Closing
            ' handler takes before reading the sheet.
            Me.btnAffirmation.Focus()
            ' Old error marks are removed first, so only marks set by this round of checks remain
            ' on the sheet.
            ErrorsBlackColor()
            ' Both checks must pass. ChkNyuryoku validates only the active operand cell, while
            ' ChkErr looks for gaps in every enabled row; AndAlso skips ChkErr once the first
            ' check fails.
            If ChkNyuryoku() AndAlso ChkErr() Then
                ' The sheet is written into the current category's formula rows, so the edits are
                ' already in the datasets before the breakdown form is shown.
                SetKyuyoKeisanShikiData()
                Dim p_Next As New frmNkyKyuyoKojoUchiwake
                p_Next.KoyouKbnID = m_NkyKoyouKbnID
                ' The progress dialog is closed before the modal form opens, so it does not stay
                ' on screen over that form.
                p_Dialog.Close()
                p_Dialog.Dispose()
                '入力結果を渡して呼び出す
                If (FormController.Instance.ShowDialog(p_Next, Me.Owner, Nothing) = Windows.Forms.DialogResult.Cancel) Then
                    ' Only a Cancel result reloads. The 内訳 entries in the combo lists come from
                    ' KyuyoKeisanUchiwakeData, so the lists are cleared and rebuilt and the
                    ' formulas redrawn. GetKeisanGoumoku only appends, so skipping the Clear calls
                    ' would duplicate every entry.
                    NkyCommon.SheetEditStrat(Nothing, Me.shtKoujoKeisan)
                    '内訳画面から帰ってきた場合の処理
                    '計算項目設定をクリア

                    m_Keisan1.Items.Clear()
                    m_Keisan2.Items.Clear()
                    m_Keisan3.Items.Clear()
                    m_Keisan4.Items.Clear()
                    m_Keisan5.Items.Clear()

                    Call GetKeisanGoumoku()
                    Call GetKyuyoKeisanShiki()
                End If
            Else
                ' When the checks fail, only the dialog is closed; the error marks they set stay
                ' visible for the user.
                p_Dialog.Close()
                p_Dialog.Dispose()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtKoujoKeisan, False)
        End Try
    End Sub
#End Region

#Region "Propertyの設定"

    ''' <summary>
    ''' Reserved deduction items (KOUMOKUKBN '4' with an attribute code) ordered by attribute code;
    ''' they fill the sheet's first rows from index 0. Unlike the 勤怠, 単価 and 支給 queries there is no
    ''' KOUMOKUUSEFLG filter, so unused items still take a row, which GetKyuyoKojoData disables.
    ''' Each access runs a new Select.
    ''' </summary>
    Private ReadOnly Property KyuyoKojoYoyakuData() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            p_SelectStr = "KOUMOKUKBN = '4' " _
                        & "AND KOUMOKUZOKUSEICODE IS NOT NULL"

            p_Array = m_NkyKyuyoKojoData.M_NkyKyuyoKojo.Select(p_SelectStr, "KoumokuZokuseiCode")

            Return p_Array
        End Get
    End Property

    ''' <summary>
    ''' User deduction items with no attribute code, ordered by HyojiJunjo. A user item's sheet row
    ''' is its index plus the reserved count; with 6 reserved rows, the third user item (index 2)
    ''' sits on row 8.
    ''' </summary>
    Private ReadOnly Property KyuyoKojoYuuzaData() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow

            p_SelectStr = "KOUMOKUKBN = '4' " _
                        & "AND KOUMOKUZOKUSEICODE IS NULL"

            p_Array = m_NkyKyuyoKojoData.M_NkyKyuyoKojo.Select(p_SelectStr, "HyojiJunjo")

            Return p_Array
        End Get
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 雇用区分 DataTableのプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    '''     Create       
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private ReadOnly Property KoyouKbnData() As NkyKoyouKbnData.M_NkyKoyouKbnRow()
        Get
            ' Employment categories whose name is not blank after trimming, ordered by ID;
            ' GetKoyouKbnData fills cboKoyouKbn from this in the same order.
            Dim p_selectStr As String
            Dim p_KoyouKbnArray() As NkyKoyouKbnData.M_NkyKoyouKbnRow
            p_selectStr = "TRIM(KOYOUKBNNAME) <> ''"
            p_KoyouKbnArray = m_NkyKoyouKbnData.M_NkyKoyouKbn.Select(p_selectStr, "KoyouKbnID")
            Return p_KoyouKbnArray
        End Get
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算式登録  DataTableのプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private ReadOnly Property KyuyoKeisanShikiData() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' Formula rows of the current category for deductions, ordered by item and then by
            ' slot (KeisanShikiID 1 to 5), so one item can have up to five rows, one per operand.
            ' GetKyuyoKeisanShiki draws from this array and SetKyuyoKeisanShikiData writes into it
            ' by position.
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
            p_SelectStr = "KOYOUKBNID = '" & m_NkyKoyouKbnID & "'" _
                            & "AND KOUMOKUKBN = '4'"
            p_Array = m_NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(p_SelectStr, "KoumokuID , KeisanShikiID")
            Return p_Array
        End Get
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算式登録のDataTableのプロパティ(雇用区分、計算項目1の取得用)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private ReadOnly Property KyuyoKeisanShikiData_KeisanKoumoku1(ByVal row As Integer) As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' The argument is compared with KOUMOKUID, so it takes an item ID, not a sheet row.
            ' Returns the slot 1 rows of that item for every category, ordered by category;
            ' GetNKeisanShikiUseFlgValue uses it to see whether any category gives the item a
            ' first operand.
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
            p_SelectStr = "KEISANSHIKIID = '" & 1 & "' " _
                            & "AND KOUMOKUID = '" & row & "' " _
                            & "AND KOUMOKUKBN = '4'"
            p_Array = m_NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(p_SelectStr, "KOYOUKBNID")

            Return p_Array
        End Get
    End Property

    Private ReadOnly Property KyuyoKintaiYoyakuData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' Reserved attendance items that are in use, ordered by attribute code;
            ' GetKeisanGoumoku lists each as "勤怠 name".
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow

            p_SelectStr = "KOUMOKUKBN = '1' " _
                        & "AND KOUMOKUZOKUSEICODE IS NOT NULL " _
                        & "AND KOUMOKUUSEFLG = 'TRUE'"

            p_Array = m_NkyKyuyoKintaiData.M_NkyKyuyoKintai.Select(p_SelectStr, "KoumokuZokuseiCode")

            Return p_Array
        End Get
    End Property

    ''' <summary>
    ''' User attendance items that are in use, ordered by HyojiJunjo; GetKeisanGoumoku lists each as
    ''' "勤怠NN name", with NN taken from HyojiJunjo.
    ''' </summary>
    Private ReadOnly Property KyuyoKintaiYuuzaData() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow

            p_SelectStr = "KOUMOKUKBN = '1' " _
                        & "AND KOUMOKUZOKUSEICODE IS NULL " _
                        & "AND KOUMOKUUSEFLG = 'TRUE'"

            p_Array = m_NkyKyuyoKintaiData.M_NkyKyuyoKintai.Select(p_SelectStr, "HyojiJunjo")

            Return p_Array
        End Get
    End Property


    ''' <summary>
    ''' Reserved unit-price items in use, ordered by attribute code; listed as "単価 name".
    ''' </summary>
    Private ReadOnly Property KyuyoTankaYoyakuData() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow

            p_SelectStr = "KOUMOKUKBN = '2' " _
                        & "AND KOUMOKUZOKUSEICODE IS NOT NULL " _
                        & "AND KOUMOKUUSEFLG = 'TRUE'"

            p_Array = m_NkyKyuyoTankaData.M_NkyKyuyoTanka.Select(p_SelectStr, "KoumokuZokuseiCode")

            Return p_Array
        End Get
    End Property

    ''' <summary>
    ''' User unit-price items in use, ordered by HyojiJunjo; listed as "単価NN name".
    ''' </summary>
    Private ReadOnly Property KyuyoTankaYuuzaData() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow

            p_SelectStr = "KOUMOKUKBN = '2' " _
                        & "AND KOUMOKUZOKUSEICODE IS NULL " _
                        & "AND KOUMOKUUSEFLG = 'TRUE'"

            p_Array = m_NkyKyuyoTankaData.M_NkyKyuyoTanka.Select(p_SelectStr, "HyojiJunjo")

            Return p_Array
        End Get
    End Property


    ''' <summary>
    ''' Reserved payment items in use, ordered by attribute code; listed as "支給 name".
    ''' </summary>
    Private ReadOnly Property KyuyoShikyuYoyakuData() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            Dim p_selectStr As String
            Dim p_Array() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow

            p_selectStr = "KOUMOKUKBN = '3' " _
                        & "AND KOUMOKUZOKUSEICODE IS NOT NULL " _
                        & "AND KOUMOKUUSEFLG = 'TRUE'"

            p_Array = m_NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(p_selectStr, "KoumokuZokuseiCode")

            Return p_Array
        End Get
    End Property

    ''' <summary>
    ''' User payment items in use, ordered by HyojiJunjo; listed as "支給NN name".
    ''' </summary>
    Private ReadOnly Property KyuyoShikyuYuuzaData() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            Dim p_selectStr As String
            Dim p_Array() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow

            p_selectStr = "KOUMOKUKBN = '3' " _
                        & "AND KOUMOKUZOKUSEICODE IS NULL " _
                        & "AND KOUMOKUUSEFLG = 'TRUE'"

            p_Array = m_NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(p_selectStr, "HyojiJunjo")

            Return p_Array
        End Get
    End Property

    ''' <summary>
    ''' Breakdown rows of the current category with a non-blank name, slot 1 only, ordered by
    ''' KoumokuID. Each becomes a "内訳NN" entry in the combo lists, so the lists depend on
    ''' m_NkyKoyouKbnID and must be rebuilt whenever it changes.
    ''' </summary>
    Private ReadOnly Property KyuyoKeisanUchiwakeData() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow()
        Get
            Dim p_SelectStr As String
            Dim p_Array() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
            p_SelectStr = "KOYOUKBNID = '" & m_NkyKoyouKbnID & "'" _
                                        & "AND KOUMOKUKBN = '4' " _
                                        & "AND TRIM(UCHIWAKENAME) <>'' " _
                                        & "AND KEISANSHIKIID = 1"
            p_Array = m_NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.Select(p_SelectStr, "KoumokuID")

            Return p_Array
        End Get
    End Property

#End Region

#Region "初期処理"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データ初期表示
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''    2011/06/13 データ移送処理
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub InitData()
        ' The owner must be a frmNkyKyuyoInfoEntry; otherwise CType throws, and Load's handler
        ' shows the exception. The fields then take their datasets from the owner's entry data,
        ' and all later reads and writes in this form go through those fields.
        Dim p_NkyKyuyoInfoEntry As frmNkyKyuyoInfoEntry
        p_NkyKyuyoInfoEntry = CType(Me.Owner, frmNkyKyuyoInfoEntry)

        '上位画面に情報を移送
        m_NkyKyuyoKintaiData = p_NkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKintaiData '1 各種金額控除項目[勤怠]
        m_NkyKyuyoTankaData = p_NkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoTankaData '2 各種金額控除項目[単価]
        m_NkyKyuyoShikyuData = p_NkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoShikyuData '3 各種金額控除項目[支給]
        m_NkyKyuyoKojoData = p_NkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKojoData '4 各種金額控除項目[控除]
        m_NkyKyuyoKeisanShikiData = p_NkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData '5 給与計算式登録
        m_NkyKyuyoKeisanUchiwakeData = p_NkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKeisanUchiwakeData '6 給与計算式内訳登録
        m_NkyKyuyoKoumokuZokuseiData = p_NkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData '7 給与項目属性登録
        m_NkyKoyouKbnData = p_NkyKyuyoInfoEntry.NkyKyuyoInfoEntryData.NkyKoyouKbnData '9 雇用区分登録

        '雇用区分の情報を取得する
        Call GetKoyouKbnData()
        '【給与金額控除】の各項目取得 
        Call GetKyuyoKojoData()

        '計算項目の設定
        Call GetKeisanGoumoku()
        ' Order matters. GetKoyouKbnData sets m_NkyKoyouKbnID, which the 内訳 and formula queries
        ' filter on. The combo lists must exist before GetKyuyoKeisanShiki, because SetValue finds
        ' item labels in m_Keisan1 to m_Keisan5 by code.
        Call GetKyuyoKeisanShiki()
        ' From this point on, category changes are checked and reloaded by
        ' cboKoyouKbn_SelectedIndexChanged.
        m_IsFlg = True

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 雇用区分の情報を取得する
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetKoyouKbnData()
        Dim p_i As Integer
        '雇用区分情報のDatatable Array用
        Dim p_KoyouKbnData() As NkyKoyouKbnData.M_NkyKoyouKbnRow

        '雇用区分情報のDatatable Array用
        p_KoyouKbnData = KoyouKbnData

        '雇用区分情報のDatatable件数
        p_i = p_KoyouKbnData.Length
        ' With no categories the combo stays empty and m_NkyKoyouKbnID keeps 0, so the formula and
        ' breakdown queries filter on category 0.
        If 0 < p_i Then

            'データ　設定
            For p_row As Integer = 0 To p_i - 1
                ' Each entry keeps the category ID in its description slot, which SetNkyKoyouKbnID
                ' reads back. The loop reads the KoyouKbnData property again for every entry; each
                ' read is a new Select in the same order as p_KoyouKbnData.
                cboKoyouKbn.Items.Add(Nothing, NullReplace.NStr(KoyouKbnData(p_row).NKoyouKbnName), NullReplace.NInt(KoyouKbnData(p_row).NKoyouKbnID))
            Next

            '初期コードを設定する
            m_NkyKoyouKbnID = p_KoyouKbnData(0).KoyouKbnID

            'データがある場合 先頭のコードを設定
            cboKoyouKbn.SelectedIndex = 0

        End If

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 【給与金額控除】の各項目取得 
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetKyuyoKojoData()
        'Arrayの設定

        Dim p_KyuyoKojoYoyakuData() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        ' Reserved and user items come from separate queries; reserved rows go first, and user
        ' rows are offset by the reserved count. The same layout is used everywhere the sheet is
        ' mapped to data.
        Dim p_KyuyoKojoYuuzaData() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        'データ件数
        p_KyuyoKojoYoyakuData = KyuyoKojoYoyakuData
        p_KyuyoKojoYuuzaData = KyuyoKojoYuuzaData

        Dim p_kensuu As Integer = p_KyuyoKojoYoyakuData.Length '予約件数
        Dim p_itemsu As Integer = p_KyuyoKojoYuuzaData.Length '有給件数

        'データがある場合
        For p_Yoyaku As Integer = 0 To p_kensuu - 1
            Dim p_value As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            p_value = p_KyuyoKojoYoyakuData(p_Yoyaku)
            ' The row header shows the item name, so row n of the sheet stands for the nth item in
            ' this combined order.
            Me.shtKoujoKeisan.RowHeaders(p_Yoyaku).Caption = NullReplace.NStr(p_KyuyoKojoYoyakuData(p_Yoyaku).NKoumokuName)
            ' A reserved row becomes read-only in all nine columns (operands and operators) when
            ' the item is not in use, has attribute code text, or has KoteiHendouKbn "0". The
            ' query already requires a non-null code, so only a code whose text comes out empty
            ' leaves a used, non-"0" reserved row editable.
            If Not p_value.KoumokuUseFlg OrElse Not String.Empty.Equals(NullReplace.NStr(p_value.NKoumokuZokuseiCode)) OrElse "0".Equals(p_value.KoteiHendouKbn) Then
                For iCol As Integer = 0 To 8
                    Me.shtKoujoKeisan.Cell(iCol, p_Yoyaku).Enabled = False
                Next
            End If
            p_value = Nothing
        Next
        For p_Yuuza As Integer = 0 To p_itemsu - 1
            Dim p_value As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            p_value = p_KyuyoKojoYuuzaData(p_Yuuza)
            Me.shtKoujoKeisan.RowHeaders(p_Yuuza + p_kensuu).Caption = NullReplace.NStr(p_KyuyoKojoYuuzaData(p_Yuuza).NKoumokuName)
            ' User rows have no attribute code, so only the use flag and KoteiHendouKbn "0"
            ' disable them. ChkErr skips rows whose column 0 is disabled, and shtKoujoKeisan_Enter
            ' never lands on one.
            If Not p_value.KoumokuUseFlg OrElse "0".Equals(p_value.KoteiHendouKbn) Then
                For iCol As Integer = 0 To 8
                    Me.shtKoujoKeisan.Cell(iCol, p_Yuuza + p_kensuu).Enabled = False
                Next
            End If
            p_value = Nothing
        Next
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算項目表示
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetKeisanGoumoku()

        ' Each of the five lists is given the same item height, blank first entry and entries, so
        ' any list can answer for all of them.
        m_Keisan1.ItemHeight = 15
        m_Keisan2.ItemHeight = 15
        m_Keisan3.ItemHeight = 15
        m_Keisan4.ItemHeight = 15
        m_Keisan5.ItemHeight = 15

        ' The blank first entry lets an operand be empty: chkIntput matches "" against it, so a
        ' cleared cell passes ChkNyuryoku. ChkCbo ignores blank text, so it never returns this
        ' entry.
        m_Keisan1.Items.Add(String.Empty)
        m_Keisan2.Items.Add(String.Empty)
        m_Keisan3.Items.Add(String.Empty)
        m_Keisan4.Items.Add(String.Empty)
        m_Keisan5.Items.Add(String.Empty)

        Dim p_yoyakuItemSu As Integer
        Dim p_yuuzaItemSu As Integer
        Dim p_uchiwakeItemSu As Integer
        Dim p_Code As Integer
        Dim p_value As String
        Dim p_number As Integer

        '勤怠の予約件数
        p_yoyakuItemSu = KyuyoKintaiYoyakuData.Length
        ' Each property reference in these loops runs a fresh Select; the order is stable because
        ' nothing here changes the tables.
        For p_rowYoyaku As Integer = 0 To p_yoyakuItemSu - 1
            Dim p_KintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
            p_KintaiRow = KyuyoKintaiYoyakuData(p_rowYoyaku)
            ' The code joins kind and ID as text before turning it into a number: kind "1" and ID
            ' 12 give "112", which becomes 112. UpdateKyuyoKeisanShiki later reads the first
            ' character back as the kind and the rest as the ID.
            p_Code = NullReplace.NInt(NullReplace.NStr(p_KintaiRow.NKoumokuKbn) + NullReplace.NStr(p_KintaiRow.NKoumokuID))
            p_value = "勤怠 " & NullReplace.NStr(p_KintaiRow.NKoumokuName)
            GetDoroppudaun(p_value, p_Code)
            p_KintaiRow = Nothing
        Next
        '勤怠の有給件数
        p_yuuzaItemSu = KyuyoKintaiYuuzaData.Length

        For p_rowYuuza As Integer = 0 To p_yuuzaItemSu - 1
            Dim p_KintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
            p_KintaiRow = KyuyoKintaiYuuzaData(p_rowYuuza)
            ' HyojiJunjo becomes the number in the label, padded to two digits: 3 gives "勤怠03
            ' name" and 12 stays "勤怠12 name"; a three-digit value is not cut.
            p_number = NullReplace.NInt(KyuyoKintaiYuuzaData(p_rowYuuza).NHyojiJunjo)
            p_Code = NullReplace.NInt(NullReplace.NStr(p_KintaiRow.NKoumokuKbn) + NullReplace.NStr(p_KintaiRow.NKoumokuID))
            p_value = "勤怠" & NullReplace.NStr(p_number).PadLeft(2, CChar("0")) & " " & NullReplace.NStr(p_KintaiRow.NKoumokuName)
            GetDoroppudaun(p_value, p_Code)
            p_KintaiRow = Nothing
        Next

        '単価の予約件数
        p_yoyakuItemSu = KyuyoTankaYoyakuData.Length
        For p_rowYoyaku As Integer = 0 To p_yoyakuItemSu - 1
            Dim p_TankaRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
            p_TankaRow = KyuyoTankaYoyakuData(p_rowYoyaku)
            p_Code = NullReplace.NInt(NullReplace.NStr(p_TankaRow.NKoumokuKbn) + NullReplace.NStr(p_TankaRow.NKoumokuID))
            p_value = "単価 " & NullReplace.NStr(p_TankaRow.NKoumokuName)
            GetDoroppudaun(p_value, p_Code)
            p_TankaRow = Nothing
        Next
        '単価の有給件数
        p_yuuzaItemSu = KyuyoTankaYuuzaData.Length
        For p_rowYuuza As Integer = 0 To p_yuuzaItemSu - 1
            Dim p_TankaRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
            p_TankaRow = KyuyoTankaYuuzaData(p_rowYuuza)
            ' Here HyojiJunjo is read directly from the row, not through NullReplace as in the
            ' attendance loop above.
            p_number = KyuyoTankaYuuzaData(p_rowYuuza).HyojiJunjo
            p_Code = NullReplace.NInt(NullReplace.NStr(p_TankaRow.NKoumokuKbn) + NullReplace.NStr(p_TankaRow.NKoumokuID))
            p_value = "単価" & NullReplace.NStr(p_number).PadLeft(2, CChar("0")) & " " & NullReplace.NStr(p_TankaRow.NKoumokuName)
            GetDoroppudaun(p_value, p_Code)
            p_TankaRow = Nothing
        Next

        '支給の予約件数
        p_yoyakuItemSu = KyuyoShikyuYoyakuData.Length
        For p_rowYoyaku As Integer = 0 To p_yoyakuItemSu - 1
            Dim p_ShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
            p_ShikyuRow = KyuyoShikyuYoyakuData(p_rowYoyaku)
            p_Code = NullReplace.NInt(NullReplace.NStr(p_ShikyuRow.NKoumokuKbn) + NullReplace.NStr(p_ShikyuRow.NKoumokuID))
            p_value = "支給 " + NullReplace.NStr(p_ShikyuRow.NKoumokuName)
            GetDoroppudaun(p_value, p_Code)
            p_ShikyuRow = Nothing
        Next

        p_yuuzaItemSu = KyuyoShikyuYuuzaData.Length

        ' The upper bound comes from a fresh query rather than p_yuuzaItemSu; both count the same
        ' rows.
        For p_rowYuuza As Integer = 0 To KyuyoShikyuYuuzaData.Length - 1
            Dim p_ShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
            p_ShikyuRow = KyuyoShikyuYuuzaData(p_rowYuuza)
            p_number = KyuyoShikyuYuuzaData(p_rowYuuza).HyojiJunjo
            p_Code = NullReplace.NInt(NullReplace.NStr(p_ShikyuRow.NKoumokuKbn) + NullReplace.NStr(p_ShikyuRow.NKoumokuID))
            p_value = "支給" & NullReplace.NStr(p_number).PadLeft(2, CChar("0")) & " " & NullReplace.NStr(p_ShikyuRow.NKoumokuName)
            GetDoroppudaun(p_value, p_Code)
            p_ShikyuRow = Nothing
        Next

        '内訳Arrayの件数を取得する
        p_uchiwakeItemSu = KyuyoKeisanUchiwakeData.Length

        '内訳情報をコンボボックスに追加する
        For p_rowUchiwake As Integer = 0 To p_uchiwakeItemSu - 1
            Dim p_UchiwakeRow As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
            p_UchiwakeRow = KyuyoKeisanUchiwakeData(p_rowUchiwake)
            p_number = KyuyoKeisanUchiwakeData(p_rowUchiwake).KoumokuID
            ' Breakdown entries always use 9 as the kind prefix: KoumokuID 3 gives code "93",
            ' which becomes 93, and the label "内訳03 name". Saving such an operand stores kind "9"
            ' and ID 3.
            p_Code = NullReplace.NInt(NullReplace.NStr(9) + NullReplace.NStr(p_UchiwakeRow.NKoumokuID))
            p_value = "内訳" & NullReplace.NStr(p_number).PadLeft(2, CChar("0")) & " " & NullReplace.NStr(p_UchiwakeRow.NUchiwakeName)
            GetDoroppudaun(p_value, p_Code)
            p_UchiwakeRow = Nothing
        Next
        ' Each list shows up to 22 entries at once before scrolling.
        m_Keisan1.MaxDropDownItems = 22
        m_Keisan2.MaxDropDownItems = 22
        m_Keisan3.MaxDropDownItems = 22
        m_Keisan4.MaxDropDownItems = 22
        m_Keisan5.MaxDropDownItems = 22

        ' The editors are attached only to the even operand columns; the odd operator columns are
        ' not touched here. The assignment is repeated after every rebuild.
        Me.shtKoujoKeisan.Columns(0).Editor = m_Keisan1
        Me.shtKoujoKeisan.Columns(2).Editor = m_Keisan2
        Me.shtKoujoKeisan.Columns(4).Editor = m_Keisan3
        Me.shtKoujoKeisan.Columns(6).Editor = m_Keisan4
        Me.shtKoujoKeisan.Columns(8).Editor = m_Keisan5
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算式表示
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetKyuyoKeisanShiki()

        'シート上をクリア(0に設定)
        GetNothing()

        ' The sheet is cleared first, so operands without a formula row show blank and operators
        ' show the "0" value set by GetNothing.
        Dim p_value As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
        Dim p_kensuu As Integer
        Dim p_itemsu As Integer
        p_kensuu = KyuyoKojoYoyakuData.Length
        p_itemsu = KyuyoKojoYuuzaData.Length


        ' Example: a row with KoumokuID 7, KeisanShikiID 2, ParameterKbn "1", ParameterKoumokuKbn
        ' "2", ParameterKoumokuID 4 and ParameterEnzanshiKbn "3" lands on the sheet row of item 7.
        ' Column 2 gets the label whose code is 24, and column 1 gets "×".
        For p_row As Integer = 0 To KyuyoKeisanShikiData.Length - 1
            Dim p_number As Integer
            Dim p_KeisanShikiID As Integer
            Dim p_EnzanshiKbn As String
            Dim p_PatameterKbn As String
            Dim p_Patameterteichi As Object
            Dim p_ParameterKoumokuKbn As String
            Dim p_ParameterKoumokuID As Integer
            Dim p_kotei As Integer
            p_value = KyuyoKeisanShikiData(p_row)
            p_number = NullReplace.NInt(p_value.NKoumokuID)
            p_KeisanShikiID = NullReplace.NInt(p_value.NKeisanShikiID)
            p_EnzanshiKbn = NullReplace.NStr(p_value.NParameterEnzanshiKbn)
            p_PatameterKbn = NullReplace.NStr(p_value.NParameterKbn)
            p_Patameterteichi = p_value.NParameterKoteichi
            p_ParameterKoumokuKbn = NullReplace.NStr(p_value.NParameterKoumokuKbn)
            p_ParameterKoumokuID = NullReplace.NInt(p_value.NParameterKoumokuID)
            p_kotei = NullReplace.NInt(p_value.NKoumokuID)
            ' The formula row is drawn on the sheet row of the deduction item with the same
            ' KoumokuID, searched among reserved rows and then user rows. ParameterKbn "0" means a
            ' fixed value and "1" an item reference; any other value leaves the operand blank, but
            ' the operator is still drawn.
            For p_row_yoyaku As Integer = 0 To p_kensuu - 1
                Dim p_value_Yoyaku As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
                p_value_Yoyaku = KyuyoKojoYoyakuData(p_row_yoyaku)
                If NullReplace.NInt(p_value_Yoyaku.NKoumokuID) = p_kotei Then
                    If "0".Equals(p_PatameterKbn) Then
                        Call SetDoroppudaunText(p_KeisanShikiID, p_Patameterteichi, p_row_yoyaku)
                    ElseIf "1".Equals(p_PatameterKbn) Then
                        Call SetValue(p_KeisanShikiID, p_row_yoyaku, p_ParameterKoumokuKbn, p_ParameterKoumokuID)
                    End If
                    ' GetSiki runs for every matching row; for slot 1 it writes nothing, because
                    ' operand 1 has no operator before it.
                    Call GetSiki(p_EnzanshiKbn, p_KeisanShikiID, p_row_yoyaku)
                End If
                p_value_Yoyaku = Nothing
            Next
            For p_row_yuuza As Integer = 0 To p_itemsu - 1
                Dim p_value_Yuuza As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
                p_value_Yuuza = KyuyoKojoYuuzaData(p_row_yuuza)
                If NullReplace.NInt(p_value_Yuuza.NKoumokuID) = p_kotei Then
                    If "0".Equals(p_PatameterKbn) Then
                        ' User rows sit after the reserved ones, hence the p_kensuu offset in the
                        ' row passed to each writer.
                        Call SetDoroppudaunText(p_KeisanShikiID, p_Patameterteichi, p_row_yuuza + p_kensuu)
                    ElseIf "1".Equals(p_PatameterKbn) Then
                        Call SetValue(p_KeisanShikiID, p_row_yuuza + p_kensuu, p_ParameterKoumokuKbn, p_ParameterKoumokuID)
                    End If
                    Call GetSiki(p_EnzanshiKbn, p_KeisanShikiID, p_row_yuuza + p_kensuu)
                End If
                p_value_Yuuza = Nothing
            Next
        Next
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算項目設定
    ''' </summary>
    ''' <param name="value">計算項目</param>
    ''' <param name="code">コード内容</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetDoroppudaun(ByVal value As String, ByVal code As Integer)
        ' The same label and code are appended to all five lists, so the order of calls in
        ' GetKeisanGoumoku sets the order of entries.
        m_Keisan1.Items.Add(Nothing, value, code)
        m_Keisan2.Items.Add(Nothing, value, code)
        m_Keisan3.Items.Add(Nothing, value, code)
        m_Keisan4.Items.Add(Nothing, value, code)
        m_Keisan5.Items.Add(Nothing, value, code)

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算項目嘱託員係数　を設定する
    ''' </summary>
    ''' <param name="KeisanShikiID">計算式ID</param>
    ''' <param name="value">データ値</param>
    ''' <param name="row">シート行</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub SetDoroppudaunText(ByVal KeisanShikiID As Integer, ByVal value As Object, ByVal row As Integer)
        ' Slot n writes operand column 2(n-1), so slot 3 goes to column 4. The value is formatted
        ' by NkyCommon.formatMoney, and slot numbers outside 1 to 5 write nothing.
        Select Case KeisanShikiID
            Case 1
                Me.shtKoujoKeisan.Cell(0, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
            Case 2
                Me.shtKoujoKeisan.Cell(2, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
            Case 3
                Me.shtKoujoKeisan.Cell(4, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
            Case 4
                Me.shtKoujoKeisan.Cell(6, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
            Case 5
                Me.shtKoujoKeisan.Cell(8, row).Text = NkyCommon.formatMoney(NullReplace.NStr(value))
        End Select
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算項目　を設定する
    ''' </summary>
    ''' <param name="KeisanShikiID">計算式ID</param>
    ''' <param name="row">シート行</param>
    ''' <param name="pKoumkoKbn">計算項目区分</param>
    ''' <param name="ParameterKoumokuID">計算項目ID</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub SetValue(ByVal KeisanShikiID As Integer, ByVal row As Integer, ByVal pKoumkoKbn As String, ByVal ParameterKoumokuID As Integer)
        ' Looks for the entry whose Description, read as an integer, equals kind and ID joined as
        ' text: kind "2 " trimmed to "2" with ID 4 gives "24", which becomes 24. With no match the
        ' operand keeps the blank from GetNothing. The loop does not stop at a match, so a later
        ' entry with an equal code wins.
        Select Case KeisanShikiID
            Case 1
                For p_rowKeisan As Integer = 0 To m_Keisan1.Items.Count - 1
                    If NullReplace.NInt(m_Keisan1.Items(p_rowKeisan).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKoujoKeisan.Cell(0, row).Text = NullReplace.NStr(m_Keisan1.Items(p_rowKeisan).Content)
                    End If
                Next
            Case 2
                For p_rowKeisan As Integer = 0 To m_Keisan2.Items.Count - 1
                    If NullReplace.NInt(m_Keisan2.Items(p_rowKeisan).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKoujoKeisan.Cell(2, row).Text = NullReplace.NStr(m_Keisan2.Items(p_rowKeisan).Content)
                    End If
                Next
            Case 3
                For p_rowKeisan As Integer = 0 To m_Keisan3.Items.Count - 1
                    If NullReplace.NInt(m_Keisan3.Items(p_rowKeisan).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKoujoKeisan.Cell(4, row).Text = NullReplace.NStr(m_Keisan3.Items(p_rowKeisan).Content)
                    End If
                Next
            Case 4
                For p_rowKeisan As Integer = 0 To m_Keisan4.Items.Count - 1
                    If NullReplace.NInt(m_Keisan4.Items(p_rowKeisan).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKoujoKeisan.Cell(6, row).Text = NullReplace.NStr(m_Keisan4.Items(p_rowKeisan).Content)
                    End If
                Next
            Case 5
                For p_rowKeisan As Integer = 0 To m_Keisan5.Items.Count - 1
                    If NullReplace.NInt(m_Keisan5.Items(p_rowKeisan).Description) = NullReplace.NInt(pKoumkoKbn.TrimEnd() & NullReplace.NStr(ParameterKoumokuID)) Then
                        Me.shtKoujoKeisan.Cell(8, row).Text = NullReplace.NStr(m_Keisan5.Items(p_rowKeisan).Content)
                    End If
                Next
        End Select
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データを設定します
    ''' </summary>
    ''' <param name="pEnzanshiKbn">演算式区分</param>
    ''' <param name="KeisanShikiID">計算式ID</param>
    ''' <param name="row">シート行</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetSiki(ByVal pEnzanshiKbn As String, ByVal KeisanShikiID As Integer, ByVal row As Integer)
        ' Operator codes 1 to 4 map to the full-width symbols ＋, －, × and ÷; any other code gives
        ' Nothing, which blanks the cell.
        Dim p_rSikiId As String = Nothing
        If "1".Equals(pEnzanshiKbn) Then
            p_rSikiId = "＋"
        ElseIf "2".Equals(pEnzanshiKbn) Then
            p_rSikiId = "－"
        ElseIf "3".Equals(pEnzanshiKbn) Then
            p_rSikiId = "×"
        ElseIf "4".Equals(pEnzanshiKbn) Then
            p_rSikiId = "÷"
        End If


        ' Slot 1 has no operator because it starts the formula. Slot n's operator goes in column
        ' 2n-3, just left of its operand: slot 2 uses column 1 and slot 5 uses column 7.
        Select Case KeisanShikiID
            Case 2
                Me.shtKoujoKeisan.Cell(1, row).Text = p_rSikiId
            Case 3
                Me.shtKoujoKeisan.Cell(3, row).Text = p_rSikiId
            Case 4
                Me.shtKoujoKeisan.Cell(5, row).Text = p_rSikiId
            Case 5
                Me.shtKoujoKeisan.Cell(7, row).Text = p_rSikiId
        End Select
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 符号を設定する
    ''' </summary>
    ''' <param name="pEnzanshiKbn">符号文字</param>
    ''' <returns>符号ＩＤ</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function SetSiki(ByVal pEnzanshiKbn As String) As String
        ' This is the reverse of GetSiki, used when saving operator cells. Any other text,
        ' including the "0" set by GetNothing or a blank, returns Nothing.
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

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 控除計算式情報の制御情報を取得する
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetSeigyo()
        ' Applies the same disabling rules as GetKyuyoKojoData without setting headers. Cells are
        ' only ever disabled here, never enabled again.
        Dim p_KyuyoKojoYoyakuData() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim p_KyuyoKojoYuuzaData() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow

        p_KyuyoKojoYoyakuData = KyuyoKojoYoyakuData
        p_KyuyoKojoYuuzaData = KyuyoKojoYuuzaData


        ' Reserved rows start at sheet row 0, matching the layout GetKyuyoKojoData set up.
        For p_row As Integer = 0 To p_KyuyoKojoYoyakuData.Length - 1
            Dim p_value As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            p_value = p_KyuyoKojoYoyakuData(p_row)
            If Not p_value.KoumokuUseFlg OrElse Not String.Empty.Equals(NullReplace.NStr(p_value.NKoumokuZokuseiCode)) OrElse "0".Equals(p_value.KoteiHendouKbn) Then
                For iCol As Integer = 0 To 8
                    Me.shtKoujoKeisan.Cell(iCol, p_row).Enabled = False
                Next
            End If
            p_value = Nothing
        Next

        ' User rows are offset by the reserved count, as in every other sheet mapping.
        For p_row As Integer = 0 To p_KyuyoKojoYuuzaData.Length - 1
            Dim p_value As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            p_value = p_KyuyoKojoYuuzaData(p_row)
            If Not p_value.KoumokuUseFlg OrElse "0".Equals(p_value.KoteiHendouKbn) Then
                For iCol As Integer = 0 To 8
                    Me.shtKoujoKeisan.Cell(iCol, p_row + p_KyuyoKojoYoyakuData.Length).Enabled = False
                Next
            End If
            p_value = Nothing
        Next

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' シート上をクリア(0)に設定
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetNothing()
        ' Covers every sheet row up to MaxRows, not just the item rows. Operand cells get empty
        ' text and operator cells get the value "0".
        For p_row As Integer = 0 To Me.shtKoujoKeisan.MaxRows - 1
            Me.shtKoujoKeisan.Cell(0, p_row).Text = String.Empty
            Me.shtKoujoKeisan.Cell(2, p_row).Text = String.Empty
            Me.shtKoujoKeisan.Cell(4, p_row).Text = String.Empty
            Me.shtKoujoKeisan.Cell(6, p_row).Text = String.Empty
            Me.shtKoujoKeisan.Cell(8, p_row).Text = String.Empty
            Me.shtKoujoKeisan.Cell(1, p_row).Value = "0"
            Me.shtKoujoKeisan.Cell(3, p_row).Value = "0"
            Me.shtKoujoKeisan.Cell(5, p_row).Value = "0"
            Me.shtKoujoKeisan.Cell(7, p_row).Value = "0"
        Next
    End Sub

#End Region

#Region "雇用区分のイベント"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 雇用区分選択変更　
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.SelectedIndexChanged
        Try

            Dim p_Dialog As JalnorexProgressDialog
            NkyCommon.SheetEditStrat(Nothing, Me.shtKoujoKeisan)
            ' The ChkNyuryoku mark is cleared only after initialisation, since m_DirErrorColumn
            ' and m_DirErrorRow mean nothing before then.
            If m_ErrFlg AndAlso m_IsFlg Then
                '赤字のセルを解除する
                Me.shtKoujoKeisan.Controller.ClearCellError(New Position(m_DirErrorColumn, m_DirErrorRow))
                m_ErrFlg = False
            End If

            ' Marks from a previous ChkErr failure are cleared so this round of checks starts
            ' clean.
            If m_ErrKoumokuFlg AndAlso m_IsFlg Then
                ErrorsBlackColor()
                m_ErrKoumokuFlg = False
            End If

            ' While m_IsFlg is False (during InitData, or when this handler restores the previous
            ' index) the event only sets the flag back to True.
            If m_IsFlg Then
                ' The current sheet must pass both checks before the category may change. On
                ' failure the combo goes back to m_NkyKoyouKbnidx, which SetNkyKoyouKbnID recorded
                ' before the change.
                If ChkNyuryoku() Then
                    If ChkErr() Then
                        p_Dialog = New JalnorexProgressDialog
                        p_Dialog.UseWaitMessage = True
                        p_Dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

                        p_Dialog.Show(Me)
                        ' Refresh and DoEvents let the dialog and sheet paint before the reload.
                        ' SetKyuyoKeisanShikiData then runs while m_NkyKoyouKbnID still holds the
                        ' previous category, so the edits are stored under that category.
                        ' GetNkyKyuyoKeisanShikiData then switches to the new ID.
                        Me.shtKoujoKeisan.Refresh()
                        Application.DoEvents()
                        '雇用区分選択項目を設定する
                        Call SetKyuyoKeisanShikiData()
                        '雇用区分別に「給与計算式」を取得
                        Call GetNkyKyuyoKeisanShikiData()
                        '計算項目設定をクリア
                        m_Keisan1.Items.Clear()
                        m_Keisan2.Items.Clear()
                        m_Keisan3.Items.Clear()
                        m_Keisan4.Items.Clear()
                        m_Keisan5.Items.Clear()
                        ' GetNkyKyuyoKeisanShikiData drew the new formulas while the lists still
                        ' held the old category's 内訳 entries. The lists are rebuilt for the new
                        ' category and the formulas are drawn again, so breakdown references
                        ' resolve to the right labels.
                        Call GetKeisanGoumoku()
                        Call GetKyuyoKeisanShiki()
                        p_Dialog.Close()
                        p_Dialog.Dispose()
                    Else
                        ' The flag is turned off first, so the SelectedIndexChanged raised by
                        ' restoring the index only sets it back to True.
                        m_IsFlg = False
                        cboKoyouKbn.SelectedIndex = m_NkyKoyouKbnidx
                    End If
                Else
                    m_IsFlg = False
                    cboKoyouKbn.SelectedIndex = m_NkyKoyouKbnidx
                End If
            Else
                m_IsFlg = True
            End If


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtKoujoKeisan, False)
        End Try

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 雇用区分ID設定　発生時処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub cboKoyouKbn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.MouseEnter
        Try
            ' MouseEnter, KeyDown, KeyUp and MouseWheel all record the selection before the user
            ' can change it, so SelectedIndexChanged still sees the previous category. The -1
            ' guard avoids indexing Items with -1 when nothing is selected.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 雇用区分ID設定
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub cboKoyouKbn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKoyouKbn.KeyDown
        Try
            ' Pressing a key on the combo records the category that is selected before the key
            ' changes it.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub cboKoyouKbn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKoyouKbn.KeyUp
        Try
            ' Recording again after the key is released keeps the stored values in line with
            ' whatever selection the key left.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 雇用区分ID設定
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub cboKoyouKbn_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboKoyouKbn.MouseWheel
        Try
            ' Wheel scrolling over the combo records the selection in the same way.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 選択された雇用区分のIDとインデックスを保持する
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub SetNkyKoyouKbnID()
        ' The description slot holds the category ID that GetKoyouKbnData stored; callers must
        ' make sure SelectedIndex is not -1.
        m_NkyKoyouKbnID = NullReplace.NInt(cboKoyouKbn.Items(cboKoyouKbn.SelectedIndex).Description)
        m_NkyKoyouKbnidx = NullReplace.NInt(cboKoyouKbn.SelectedIndex)
    End Sub

#End Region

#Region "計算式設定のチェック処理"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算式設定のチェック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub shtKoujoKeisan_LeaveCell(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtKoujoKeisan.LeaveCell
        Try
            ' Leaving any cell clears the previous ChkNyuryoku mark first, so at most one such
            ' mark is on the sheet.
            If m_ErrFlg Then
                '赤字のセルを解除する
                Me.shtKoujoKeisan.Controller.ClearCellError(New Position(m_DirErrorColumn, m_DirErrorRow))
                m_ErrFlg = False
            End If
            ' ChkNyuryoku checks the cell being left, which is still the active position during
            ' LeaveCell. On failure NewPosition sends the cursor back to the cell it recorded, so
            ' the user cannot move on from an invalid operand.
            If Not ChkNyuryoku() Then
                e.NewPosition = New Position(m_DirErrorColumn, m_DirErrorRow)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "クロージングイベント"
    Private Sub frmNkyKyuyoKojoKeisan_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Focus moves off the sheet and old marks are cleared before the checks, the same
            ' steps F6 takes.
            Me.btnAffirmation.Focus()
            ErrorsBlackColor()
            ' Closing is blocked through e.Cancel when either check fails, leaving the error marks
            ' for the user.
            If ChkNyuryoku() Then
                'エラーチェック
                If ChkErr() Then
                    Dim p_Dialog As JalnorexProgressDialog
                    p_Dialog = New JalnorexProgressDialog()
                    p_Dialog.UseWaitMessage = True
                    p_Dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                    p_Dialog.Show(Me)
                    ' Saving only changes the in-memory rows taken from the owner: the formula
                    ' rows of the current category and each deduction item's use flag.
                    Call SaveData()
                    p_Dialog.Close()
                    p_Dialog.Dispose()
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            ' e.Cancel keeps whatever value it had when the exception was thrown, so an exception
            ' before it is set lets the form close.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not e.Cancel Then
            End If
        End Try
    End Sub
#End Region

#Region "ファンクションキー制御"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' ファンクションキーの制御
    ''' </summary>    
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub SetFunctionKey()
        Try

            ' F6 is labelled 内訳 and enabled; pressing it raises F6KeyDown, handled by
            ' frmNkyKyuyoKojoKeisan_F6KeyDown.
            Me.uclBaseFunction.F6KeyText = "内訳"
            Me.uclBaseFunction.F6Enabled = True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "計算項目の入力チェック"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算式のエラーチェック
    ''' </summary>
    ''' <returns>True:エラーなし｜False:エラーあり</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function ChkErr() As Boolean
        ' The operand-cell flag is reset here, while m_ErrKoumokuFlg is set only on failure and
        ' cleared later by ErrorsBlackColor.
        m_ErrFlg = False
        ' Only rows that stand for deduction items are checked: the reserved count plus the user
        ' count. Later sheet rows are ignored.
        Dim p_Count As Integer = KyuyoKojoYoyakuData.Length + KyuyoKojoYuuzaData.Length
        Dim mKeisanText1 As String
        Dim mKeisanText2 As String
        Dim mKeisanText3 As String
        Dim mKeisanText4 As String
        Dim mKeisanText5 As String
        For p_row As Integer = 0 To p_Count - 1
            ' Rows with column 0 disabled belong to read-only items and are skipped.
            If Me.shtKoujoKeisan.Cell(0, p_row).Enabled Then
                mKeisanText1 = Me.shtKoujoKeisan.Cell(0, p_row).Text.TrimEnd()
                mKeisanText2 = Me.shtKoujoKeisan.Cell(2, p_row).Text.TrimEnd()
                mKeisanText3 = Me.shtKoujoKeisan.Cell(4, p_row).Text.TrimEnd()
                mKeisanText4 = Me.shtKoujoKeisan.Cell(6, p_row).Text.TrimEnd()
                mKeisanText5 = Me.shtKoujoKeisan.Cell(8, p_row).Text.TrimEnd()
                ' The first failing row ends the scan, so each call marks the gaps of at most one
                ' row.
                If Not ChkKeisanNull(p_row, mKeisanText1, mKeisanText2, mKeisanText3, mKeisanText4, mKeisanText5) Then
                    m_ErrKoumokuFlg = True
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算項目の入力チェック
    ''' </summary>
    ''' <param name="row">シート行(Index[-2]:項目未選択, Index[0]～:各項目)</param>
    ''' <param name="mKeisanText1">計算項目1用の文字列</param>
    ''' <param name="mKeisanText2">計算項目2用の文字列</param>
    ''' <param name="mKeisanText3">計算項目3用の文字列</param>
    ''' <param name="mKeisanText4">計算項目4用の文字列</param>
    ''' <param name="mKeisanText5">計算項目5用の文字列</param>
    ''' <returns>True:入力チェックOK｜False:入力チェックNG</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function ChkKeisanNull(ByVal row As Integer, ByVal mKeisanText1 As String, ByVal mKeisanText2 As String, ByVal mKeisanText3 As String, ByVal mKeisanText4 As String, ByVal mKeisanText5 As String) As Boolean
        '計算項目2:値あり かつ 計算項目1:値なし
        If Not (String.Empty.Equals(mKeisanText2)) AndAlso (String.Empty.Equals(mKeisanText1)) Then
            ' Operand 2 is filled but operand 1 is blank. The message is shown; only when it
            ' returns OK is column 0 marked and focused. The row fails either way.
            If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                '左側の当該列にフォーカス＆エラーセット
                Me.shtKoujoKeisan.ActivePosition = New Position(0, row)
                Me.shtKoujoKeisan.Controller.SetCellError(New Position(0, row))
                Me.shtKoujoKeisan.Focus()
            End If
            Return False    '入力チェックNG
        End If

        '計算項目3:値あり かつ 計算項目1:値なし または 計算項目2:値なし
        If Not (String.Empty.Equals(mKeisanText3)) Then
            ' Operand 3 needs both earlier operands. Marks are set from right to left, so when
            ' operands 1 and 2 are both blank the cursor ends on column 0, the leftmost gap.
            If (String.Empty.Equals(mKeisanText1)) OrElse (String.Empty.Equals(mKeisanText2)) Then
                If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    If (String.Empty.Equals(mKeisanText2)) Then
                        '後方の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(2, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(2, row))
                    End If
                    If (String.Empty.Equals(mKeisanText1)) Then
                        '左側の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(0, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(0, row))
                    End If
                    Me.shtKoujoKeisan.Focus()
                End If
                Return False    '入力チェックNG
            End If
        End If

        '計算項目4:値あり かつ 計算項目1:値なし または 計算項目2:値なし または 計算項目3:値なし
        If Not (String.Empty.Equals(mKeisanText4)) Then
            ' Operand 4 needs operands 1 to 3, checked the same way. Only blanks before the filled
            ' operand are marked; this block does not look at operand 5.
            If (String.Empty.Equals(mKeisanText1)) OrElse (String.Empty.Equals(mKeisanText2)) OrElse (String.Empty.Equals(mKeisanText3)) Then
                If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    If (String.Empty.Equals(mKeisanText3)) Then
                        '後方の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(4, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(4, row))
                    End If
                    If (String.Empty.Equals(mKeisanText2)) Then
                        '後方の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(2, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(2, row))
                    End If
                    If (String.Empty.Equals(mKeisanText1)) Then
                        '左側の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(0, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(0, row))
                    End If
                    Me.shtKoujoKeisan.Focus()
                End If
                Return False    '入力チェックNG
            End If
        End If

        '計算項目5:値あり かつ 計算項目1:値なし または 計算項目2:値なし または 計算項目3:値なし または 計算項目4:値なし
        If Not (String.Empty.Equals(mKeisanText5)) Then
            ' Example: operands 1 and 3 blank with operand 5 filled gives marks on columns 4 and
            ' 0, and the cursor ends on column 0 because that assignment runs last.
            If (String.Empty.Equals(mKeisanText1)) OrElse (String.Empty.Equals(mKeisanText2)) OrElse (String.Empty.Equals(mKeisanText3)) OrElse (String.Empty.Equals(mKeisanText4)) Then
                If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    If (String.Empty.Equals(mKeisanText4)) Then
                        '後方の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(6, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(6, row))
                    End If
                    If (String.Empty.Equals(mKeisanText3)) Then
                        '後方の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(4, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(4, row))
                    End If
                    If (String.Empty.Equals(mKeisanText2)) Then
                        '後方の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(2, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(2, row))
                    End If
                    If (String.Empty.Equals(mKeisanText1)) Then
                        '左側の当該列にフォーカス＆エラーセット
                        Me.shtKoujoKeisan.ActivePosition = New Position(0, row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(0, row))
                    End If
                    Me.shtKoujoKeisan.Focus()
                End If
                Return False    '入力チェックNG
            End If
        End If

        '上記以外は入力チェックOK
        Return True
    End Function
#End Region

#Region "入力チェック"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <remarks></remarks>
    ''' <returns>TrueまたはFalseを返す</returns>
    ''' <history>
    '''     Create     2012/11/09
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function ChkNyuryoku() As Boolean
        Dim p_row, p_column As Integer
        Dim mKeisan As String
        ' Only the active cell is checked, and only when it is in an operand column (0, 2, 4, 6 or
        ' 8); in an operator column the check passes.
        p_row = Me.shtKoujoKeisan.ActivePosition.Row
        p_column = Me.shtKoujoKeisan.ActivePosition.Column
        If (0 = p_column OrElse 2 = p_column OrElse 4 = p_column OrElse 6 = p_column OrElse 8 = p_column) Then

            mKeisan = Me.shtKoujoKeisan.Cell(p_column, p_row).Text.Trim
            ' Text equal to a list label, including the blank entry, is accepted as is; anything
            ' else must be a number that passes the checks below.
            If Not chkIntput(mKeisan, p_column) Then
                ' Non-numeric text shows the message. When it returns OK, the cell is recorded in
                ' m_DirErrorRow and m_DirErrorColumn, marked and focused, and m_ErrFlg is set for
                ' LeaveCell and the category handler.
                If Not (NkyCommon.IsDecimal(mKeisan)) Then
                    If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                        m_DirErrorRow = p_row
                        m_DirErrorColumn = p_column
                        Me.shtKoujoKeisan.ActivePosition = New Position(p_column, p_row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(p_column, p_row))
                        Me.shtKoujoKeisan.Focus()
                        m_ErrFlg = True
                        Return False
                    End If
                End If
                ' Numbers must lie between 0 and 999999.99: "-1" and "1000000" fail, while "0" and
                ' "999999.99" pass.
                If NullReplace.NDec(mKeisan).CompareTo(NullReplace.NDec(0)) < 0 OrElse (NullReplace.NDec(mKeisan)).CompareTo(NullReplace.NDec(999999.99)) > 0 Then
                    If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                        m_DirErrorRow = p_row
                        m_DirErrorColumn = p_column
                        Me.shtKoujoKeisan.ActivePosition = New Position(p_column, p_row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(p_column, p_row))
                        Me.shtKoujoKeisan.Focus()
                        m_ErrFlg = True
                        Return False
                    End If
                End If
                ' At most two digits may follow the point: in "12.345" the point is at index 2 and
                ' "345" has three digits, so it fails, while "12.34" passes.
                If mKeisan.IndexOf(".") > 0 AndAlso mKeisan.Substring(mKeisan.IndexOf(".") + 1).Length > 2 Then
                    If UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                        m_DirErrorRow = p_row
                        m_DirErrorColumn = p_column
                        Me.shtKoujoKeisan.ActivePosition = New Position(p_column, p_row)
                        Me.shtKoujoKeisan.Controller.SetCellError(New Position(p_column, p_row))
                        Me.shtKoujoKeisan.Focus()
                        m_ErrFlg = True
                        Return False
                    End If
                End If
            End If


        End If
        Return True
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算項目を入力する場合は必ず下記のどれかを入力でなければならない
    ''' </summary>
    '''<param name="keisan">計算項目の値(入力した値)</param>    
    ''' <remarks></remarks>
    ''' <history> 
    '''     Create      
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function chkIntput(ByVal keisan As String, ByVal column As Integer) As Boolean
        ' The text is compared with m_Keisan1's labels, which are the same as the other four lists
        ' because GetDoroppudaun fills them together.
        Dim p_value As String
        ' The comparison is exact and case-sensitive; the caller trims the cell text, and each
        ' label is trimmed at its end.
        For iRow As Integer = 0 To m_Keisan1.Items.Count - 1
            p_value = NullReplace.NStr(m_Keisan1.Items(iRow).Content).TrimEnd()
            If p_value.Equals(keisan) Then
                Return True
            End If
        Next
        Return False
    End Function

#End Region

#Region " 給与計算式登録情報取得処理 "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 雇用区分別に「給与計算式」を取得
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub GetNkyKyuyoKeisanShikiData()
        '雇用区分ID設定
        Call SetNkyKoyouKbnID()
        '給与計算式
        Call GetKyuyoKeisanShiki()

    End Sub

#End Region

#Region "日本語"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データ保存
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    '''     Create      2012/06/10  データ保存
    ''' -----------------------------------------------------------------------------
    Private Sub SaveData()
        '【計算式登録】
        Call SetKyuyoKeisanShikiData()

        '【給与金額控除】DataSet有給項目の情報を最新化
        Call SetKojoYoyakuData()

    End Sub


#End Region

#Region "【計算式有効フラグ】"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 『【給与金額控除】DataSet予約項目の情報を最新化』
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub SetKojoYoyakuData()
        ' With no deduction items there is nothing to flag.
        Dim p_Length1 As Integer = KyuyoKojoYoyakuData.Length
        Dim p_Length2 As Integer = KyuyoKojoYuuzaData.Length
        If 0 = p_Length1 AndAlso 0 = p_Length2 Then
            Exit Sub
        End If
        For p_row As Integer = 0 To KyuyoKojoYoyakuData.Length - 1
            Dim p_value As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            Dim p_UseFlg As Boolean
            p_value = KyuyoKojoYoyakuData(p_row)
            ' Each reserved item's flag is worked out from its KoumokuID and its sheet row.
            p_UseFlg = GetNKeisanShikiUseFlgValue(p_value.KoumokuID, p_row)

            ' Both branches store p_UseFlg, so the stored flag equals GetNKeisanShikiUseFlgValue's
            ' result for this item.
            If Not String.Empty.Equals(Me.shtKoujoKeisan.Cell(0, p_row).Text.TrimEnd()) Then
                '計算項目1～5のどれかに値がある
                p_value.NKeisanShikiUseFlg = p_UseFlg
            Else
                p_value.NKeisanShikiUseFlg = p_UseFlg
            End If
            p_value = Nothing
        Next

        For p_row As Integer = 0 To KyuyoKojoYuuzaData.Length - 1
            Dim p_value As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            Dim p_UseFlg As Boolean
            p_value = KyuyoKojoYuuzaData(p_row)
            ' User items use their offset sheet row, as everywhere else.
            p_UseFlg = GetNKeisanShikiUseFlgValue(p_value.KoumokuID, p_row + KyuyoKojoYoyakuData.Length)
            If Not String.Empty.Equals(Me.shtKoujoKeisan.Cell(0, p_row + KyuyoKojoYoyakuData.Length).Text.TrimEnd()) Then
                '計算項目1～5のどれかに値がある
                p_value.NKeisanShikiUseFlg = p_UseFlg
            Else
                p_value.NKeisanShikiUseFlg = p_UseFlg
            End If
            p_value = Nothing
        Next
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算項目に対するパラメーター区分が「0:定数」か
    ''' </summary>
    ''' <param name="row">項目ID</param>
    ''' <returns>TureまたはFalseを返す</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function GetNKeisanShikiUseFlgValue(ByVal row As Integer, ByVal index As Integer) As Boolean
        '初期を設定する
        Dim p_ReturnValue As Boolean = False
        ' True when the item's operand 1 cell on the sheet is not blank. Otherwise the item is
        ' still flagged when any category's slot 1 row for it holds an item ID or a fixed value.
        ' Example: the cell is blank for the current category, but another category's slot 1 row
        ' has a fixed value of 100, so the result is True.
        If Not String.Empty.Equals(NullReplace.NStr(Me.shtKoujoKeisan.Cell(0, index).Text).TrimEnd()) Then
            p_ReturnValue = True
        Else
            Dim p_Value() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
            Dim p_Length As Integer

            p_Value = KyuyoKeisanShikiData_KeisanKoumoku1(row)

            p_Length = p_Value.Length

            For p_row As Integer = 0 To p_Length - 1
                ' Only DBNull counts as empty here; a slot 1 row with both fields DBNull does not
                ' set the flag.
                If Not p_Value(p_row).NParameterKoumokuID Is System.DBNull.Value Or Not p_Value(p_row).NParameterKoteichi Is System.DBNull.Value Then
                    p_ReturnValue = True
                    Exit For
                End If
            Next
        End If

        Return p_ReturnValue
    End Function
#End Region

#Region "明細変換"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 『【給与金額控除】DataSet項目の情報を最新化』
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub SetKyuyoKeisanShikiData()
        Dim p_yoyakuData() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim p_yuuzaData() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        p_yoyakuData = KyuyoKojoYoyakuData
        p_yuuzaData = KyuyoKojoYuuzaData

        Dim p_KeisanKbn As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        p_KeisanKbn = KyuyoKeisanShikiData
        '【計算式】の項目取得（雇用区分、計算項目1以外） 
        Dim p_Length1 As Integer = p_yoyakuData.Length
        Dim p_Length2 As Integer = p_yuuzaData.Length
        ' With no deduction items there are no sheet rows to read.
        If 0 = p_Length1 AndAlso 0 = p_Length2 Then
            Exit Sub
        End If
        ' An unmodified sheet writes nothing. Modified is reset at the end, so a later call with
        ' no edits in between writes nothing more.
        If Not Me.shtKoujoKeisan.Modified Then '2011/10/13
            Exit Sub
        End If
        ' For each reserved row, every formula row with the same KoumokuID is updated from the
        ' matching sheet columns. A slot with no formula row gets nothing written, because no rows
        ' are added here.
        For i As Integer = 0 To p_yoyakuData.Length - 1
            Dim pnyData As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            pnyData = p_yoyakuData(i)
            '計算項目の数だけ計算式と練習できている所を探す
            For count As Integer = 0 To p_KeisanKbn.Length - 1
                If NullReplace.NInt(p_KeisanKbn(count).NKoumokuID) = NullReplace.NInt(pnyData.NKoumokuID) Then
                    Select Case NullReplace.NInt(p_KeisanKbn(count).NKeisanShikiID)
                        Case 1 '雇用区分の計算項目１の値を設定する-----------------
                            ' Slot 1 passes an empty operator, which UpdateKyuyoKeisanShiki stores
                            ' as DBNull.
                            Call UpdateKyuyoKeisanShiki(count, i, 0, String.Empty, m_Keisan1)
                        Case 2 '計算項目2
                            Dim p_value As String
                            ' The operator is read from the column left of the operand and turned
                            ' into a code by SetSiki: "×" becomes "3".
                            p_value = SetSiki(NullReplace.NStr(Me.shtKoujoKeisan.Cell(1, i).Text.TrimEnd))
                            Call UpdateKyuyoKeisanShiki(count, i, 2, p_value, m_Keisan2)
                        Case 3 '計算項目3----
                            Dim p_value As String
                            p_value = SetSiki(NullReplace.NStr(Me.shtKoujoKeisan.Cell(3, i).Text.TrimEnd))
                            Call UpdateKyuyoKeisanShiki(count, i, 4, p_value, m_Keisan3)
                        Case 4 '計算項目4---
                            Dim p_value As String
                            p_value = SetSiki(NullReplace.NStr(Me.shtKoujoKeisan.Cell(5, i).Text.TrimEnd))
                            Call UpdateKyuyoKeisanShiki(count, i, 6, p_value, m_Keisan4)
                        Case 5 '計算項目5------
                            Dim p_value As String
                            p_value = SetSiki(NullReplace.NStr(Me.shtKoujoKeisan.Cell(7, i).Text.TrimEnd))
                            Call UpdateKyuyoKeisanShiki(count, i, 8, p_value, m_Keisan5)
                    End Select
                End If
            Next
            pnyData = Nothing
        Next

        For iRow As Integer = 0 To p_yuuzaData.Length - 1
            Dim yuzData As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            yuzData = p_yuuzaData(iRow)

            For iRowKeisan As Integer = 0 To p_KeisanKbn.Length - 1
                If NullReplace.NInt(p_KeisanKbn(iRowKeisan).NKoumokuID) = NullReplace.NInt(yuzData.NKoumokuID) Then
                    Select Case NullReplace.NInt(p_KeisanKbn(iRowKeisan).NKeisanShikiID)
                        Case 1
                            '雇用区分の計算項目１の値を設定する-----------------
                            Call UpdateKyuyoKeisanShiki(iRowKeisan, iRow + p_yoyakuData.Length, 0, String.Empty, m_Keisan1)
                        Case 2
                            '雇用区分の計算項目2
                            Dim p_value As String
                            p_value = SetSiki(NullReplace.NStr(Me.shtKoujoKeisan.Cell(1, iRow + p_yoyakuData.Length).Text.TrimEnd))
                            Call UpdateKyuyoKeisanShiki(iRowKeisan, iRow + p_yoyakuData.Length, 2, p_value, m_Keisan2)
                        Case 3
                            '雇用区分の計算項目3
                            Dim p_value As String
                            p_value = SetSiki(NullReplace.NStr(Me.shtKoujoKeisan.Cell(3, iRow + p_yoyakuData.Length).Text.TrimEnd))
                            Call UpdateKyuyoKeisanShiki(iRowKeisan, iRow + p_yoyakuData.Length, 4, p_value, m_Keisan3)
                        Case 4
                            '雇用区分の計算項目4
                            Dim p_value As String
                            p_value = SetSiki(NullReplace.NStr(Me.shtKoujoKeisan.Cell(5, iRow + p_yoyakuData.Length).Text.TrimEnd))
                            Call UpdateKyuyoKeisanShiki(iRowKeisan, iRow + p_yoyakuData.Length, 6, p_value, m_Keisan4)
                        Case 5
                            '雇用区分の計算項目5
                            Dim p_value As String
                            p_value = SetSiki(NullReplace.NStr(Me.shtKoujoKeisan.Cell(7, iRow + p_yoyakuData.Length).Text.TrimEnd))
                            Call UpdateKyuyoKeisanShiki(iRowKeisan, iRow + p_yoyakuData.Length, 8, p_value, m_Keisan5)
                    End Select
                End If
            Next
            yuzData = Nothing
        Next
        ' Clearing Modified marks the sheet as saved for the check at the top of this method.
        Me.shtKoujoKeisan.Modified = False '2011/10/13
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算式雇用区分計算項目用　更新処理
    ''' </summary>
    '''<param name="i">Datasetインデックス</param>
    ''' <param name="row">シート行</param>
    ''' <param name="column">シート列</param>
    ''' ''' <param name="ParameterEnzanshiKbn">パラメーター演算式区分</param>
    ''' <remarks></remarks>
    ''' <history>
    '''     Create       
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub UpdateKyuyoKeisanShiki(ByVal i As Integer, ByVal row As Integer, ByVal column As Integer, _
                                       ByVal ParameterEnzanshiKbn As String, ByVal keisan As SuperiorComboEditor)
        ' i is a position in this fresh query, which has the same filter and order as the caller's
        ' array. The caller only changes parameter fields, never category, kind, item or slot, so
        ' positions still match.
        Dim p_Data() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
        p_Data = KyuyoKeisanShikiData
        '画面で選択された項目をデータｾｯﾄに設定する ---------------------------*/

        '演算式区分
        If String.Empty.Equals(ParameterEnzanshiKbn) Then
            ' An empty operator code is stored as DBNull, which is how slot 1 keeps no operator.
            p_Data(i).NParameterEnzanshiKbn = DBNull.Value
        Else
            p_Data(i).NParameterEnzanshiKbn = ParameterEnzanshiKbn
        End If

        ' ChkCbo gives the index of the entry whose label equals the cell text, and its code is
        ' split into kind and ID: "93" gives kind "9" and ID 3, and "112" gives kind "1" and ID
        ' 12.
        If ChkCbo(row, column, keisan) <> -2 Then
            Dim p_str As String = NullReplace.NStr(keisan.Items(ChkCbo(row, column, keisan)).Description)
            '計算項目能出現ある場合--------------------------------------
            'パラメーター区分
            p_Data(i).NParameterKbn = "1"
            '計算項目区分
            p_Data(i).NParameterKoumokuKbn = (p_str.Substring(0, 1))
            'パラメーター項目ID
            p_Data(i).NParameterKoumokuID = NullReplace.NInt(p_str.Substring(1))
        Else
            '出現しない
            'パラメーター区分
            p_Data(i).NParameterKbn = "0"
            '計算項目区分
            p_Data(i).NParameterKoumokuKbn = DBNull.Value
            'パラメーター項目ID
            p_Data(i).NParameterKoumokuID = DBNull.Value
        End If

        ' Numeric text is stored as the fixed value: a cell holding "1500" matches no label, so it
        ' is saved with ParameterKbn "0" and a fixed value of 1500.
        If NkyCommon.IsDecimal(Me.shtKoujoKeisan.Cell(column, row).Text.TrimEnd) Then
            p_Data(i).NParameterKoteichi = NullReplace.NDec(Me.shtKoujoKeisan.Cell(column, row).Text.TrimEnd)
        Else
            p_Data(i).NParameterKoteichi = DBNull.Value
        End If
        ' A blank operand forces the operator to "1", overriding the earlier assignment. An empty
        ' slot is therefore stored with operator "1", ParameterKbn "0" and DBNull item and value.
        If String.Empty.Equals(Me.shtKoujoKeisan.Cell(column, row).Text.TrimEnd) Then
            p_Data(i).NParameterEnzanshiKbn = "1"
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 計算項目の存在チェック
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="column"></param>
    ''' <param name="keisan"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function ChkCbo(ByVal row As Integer, ByVal column As Integer, ByVal keisan As SuperiorComboEditor) As Integer
        Dim p_value As String
        ' Returns the first index whose label equals the trimmed cell text. Blank text never
        ' matches, so the blank entry at index 0 is never returned, and -2 means no entry matched.
        For iRow As Integer = 0 To keisan.Items.Count - 1
            p_value = Me.shtKoujoKeisan.Cell(column, row).Text.TrimEnd
            If Not String.Empty.Equals(p_value) AndAlso p_value.Equals(NullReplace.NStr(keisan.Items(iRow).Content)) Then
                Return iRow
            End If
        Next
        Return -2
    End Function

#End Region

#Region "エラーচェック-黒色"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' エラーセルを黒色に戻る
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub ErrorsBlackColor()

        ' Covers every sheet row up to MaxRows, but only the operand columns, the only ones this
        ' form ever marks.
        Dim p_row As Integer = Me.shtKoujoKeisan.MaxRows
        For iRow As Integer = 0 To p_row - 1
            Me.shtKoujoKeisan.Controller.ClearCellError(New Position(0, iRow))
            Me.shtKoujoKeisan.Controller.ClearCellError(New Position(2, iRow))
            Me.shtKoujoKeisan.Controller.ClearCellError(New Position(4, iRow))
            Me.shtKoujoKeisan.Controller.ClearCellError(New Position(6, iRow))
            Me.shtKoujoKeisan.Controller.ClearCellError(New Position(8, iRow))
        Next
        m_ErrKoumokuFlg = False
    End Sub
#End Region

    '   /*****************************************************************************
    '    *	関数名　：工数情シートエンタを移動する
    '    *	機能　　：現在位置によってフォーカス制御する
    '    *****************************************************************************/

    Private Sub shtKoujoKeisan_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKoujoKeisan.Enter
        Dim iRow As Integer
        ' LastKeyData and ClearLastKey come from the base form. Entering the sheet with Tab or
        ' Enter lands on the first row whose operand 1 is enabled, skipping read-only items; if
        ' none is enabled, the position is left unchanged.
        If LastKeyData = Keys.Tab OrElse LastKeyData = Keys.Enter Then
            For iRow = 0 To Me.shtKoujoKeisan.MaxRows - 1
                If Me.shtKoujoKeisan.Cell(0, iRow).Enabled Then
                    Me.shtKoujoKeisan.ActivePosition = New Position(0, iRow)
                    Exit For
                End If
            Next
        ElseIf LastKeyData = (Keys.Tab Or Keys.Shift) OrElse LastKeyData = (Keys.Shift Or Keys.ShiftKey) Then
            ' Entering backwards with Shift+Tab (or the recorded Shift and ShiftKey combination)
            ' scans from the bottom for an enabled operand 5. iRow - 1 covers rows MaxRows - 1
            ' down to 0.
            For iRow = Me.shtKoujoKeisan.MaxRows To 1 Step -1
                If Me.shtKoujoKeisan.Cell(8, iRow - 1).Enabled Then
                    Me.shtKoujoKeisan.ActivePosition = New Position(8, iRow - 1)
                    Exit For
                End If
            Next
        End If
        ' The key is cleared so that a later entry by mouse does not reuse a stale Tab or Enter.
        Call ClearLastKey()
    End Sub

End Class
