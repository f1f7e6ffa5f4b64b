Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Infragistics.Win.UltraWinTree
Imports System.ComponentModel

<ClassVersion("12.0.0")> _
Partial Public Class frmNkyShainInfoInput

#Region "宣言"

    ''' <summary>給与共通データ</summary>
    Private data As NkyShainInfoInputResultData
    ''' <summary>一時格納データ</summary>
    Private tempData As NkyShainInfoInputResultData

    ''' <summary>
    ''' KanriID of the next employee in the current subset, or 0 when there is none. It is kept up
    ''' to date by ProcessCigiShain.
    ''' </summary>
    Private parCugiKanriID As Integer = 0
    ''' <summary>
    ''' KanriID of the previous employee in the current subset, or 0 when there is none. It is kept
    ''' up to date by ProcessMaeShain.
    ''' </summary>
    Private parMaeKanriID As Integer = 0

    ''' <summary>次社員/前社員の対象設定</summary>
    Public shainMode As Integer = 0
    ''' <summary>表示社員一覧対象選択状態設定</summary>
    Public shainStatus As Integer = 0

    ''' <summary>
    ''' KanriID of the employee on screen; it is 0 when the list was empty at load. F7 and F8 save
    ''' under this ID before moving.
    ''' </summary>
    Public parKanriID As Integer = 0

    ''' <summary>部門絞込み 開始部門コード</summary>
    Public parBukaCodeFrom As String = String.Empty
    ''' <summary>部門絞込み 終了部門コード</summary>
    Public parBukaCodeTo As String = String.Empty

    ''' <summary>社員名(ﾌﾘｶﾞﾅ)絞込み</summary>
    Public parShainNameFurigana As String = String.Empty
    ''' <summary>繰返し登録モード</summary>
    Public isLoopAddMode As Boolean = False

    ''' <summary>
    ''' True only while the Closing handler runs.
    ''' </summary>
    Public isClosing As Boolean = False

#End Region

    ''' <summary>
    ''' Field initializers, such as the new ArrayLists, the zero KanriIDs and the empty department
    ''' and name filters, run right after MyBase.New and before InitializeComponent. They are
    ''' therefore in place before any designer code or the Load handler reads them. The constructor
    ''' only builds the controls. Data fetching, the lock and the tree are all left to Load.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    ''' <param name="sender">画面</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShainInfoInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles MyBase.Load

        ' Order matters in this handler. The lock is taken first. The mode 5 baseline must be
        ' loaded before SetInitDataTemp reads it. The sort order must be set before the starting
        ' employee is chosen. SetNode and CreateInstance run only after the current employee is
        ' known.
        Try
            ' 排他制御
            ExclusionRegist()
            ' 排他エラーの場合は処理終了
            If IsExclusionError Then
                ' Me.data stays Nothing on this path. Closing also returns early on the same flag,
                ' before it touches Me.data.
                Exit Sub
            End If

            ' Read once when the form loads. A lock status change while the form is open is not
            ' picked up here.
            Me.canUseMyNumberLockStatus = Me.CanUseMyNumberLockStatusJudge()

            ' データ取得
            Dim gateway As New NkyShainInfoInputBusinessLogicGW
            ' Mode 1 with KanriID 0 becomes the working data, Me.data.
            Me.NkyShainInfoInputData = gateway.GetData(Me.UserContext, 1, 0)
            ' データ更新チェック用初期値
            Me.initDataTemp = gateway.GetData(Me.UserContext, 5, 0)
            ' Only KanriIDs present at load time are added to the tracked list here.
            For Each row As DataRow In Me.initDataTemp.ShainInfoInputData.Tables(0).Rows
                ' ArrayList.IndexOf, which ShainInputDataUpdateCheck uses later, matches with
                ' Equals on boxed values. The cell value stored here must therefore box to the
                ' same type as the Integer KanriID it is later compared with. A KanriID that
                ' appears twice in the mode 5 rows is added twice, which does not change any
                ' IndexOf result.
                Me.CheckKanriIDList.Add(row.Item("KanriID"))
            Next

            ' Must follow the mode 5 fetch, because SetInitDataTemp reads Me.initDataTemp. If the
            ' first employee rows of both share a KanriID, the mode 5 tables stay as the baseline;
            ' otherwise Me.data is copied.
            Me.SetInitDataTemp(Me.data)

            ' 社員情報データ編集
            Dim basicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow
            ' Assumes the basic info table has at least one row. With none, Rows(0) throws and the
            ' handler below shows the error.
            basicInfoRow = CType(Me.data.NkyBasicInfoData.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)
            ' 特定適用事業所区分を格納する
            Me.m_IsTokuteiTekiyoJigyosho = gateway.GetTokuteiTekiyoJigyoshoKubun(Me.UserContext)

            ' 氏名順共通選択は、（共通.基本情報．社員表示順区分）
            ' であること
            Dim selectValue As Boolean = True
            ' Select Case True runs the first Case whose expression is True, so the cases act as
            ' an If/ElseIf chain over ShainHyojiJunKbn. A value outside "0" to "3" falls to the
            ' default order.
            Select Case selectValue
                ' selectSort is later passed as the sort argument of DataTable.Select in
                ' GetProKanriID, GetNextKanriID and the choice of starting employee below. Every
                ' column named in these strings must exist in the first table of
                ' ShainInfoInputData, or those Select calls throw.
                Case basicInfoRow.ShainHyojiJunKbn.Equals("0")
                    ' 部門コード昇順・社員コード昇順
                    Me.selectSort = "BukaCode ASC, ShainCode ASC"
                ' Sorts by ShainCode alone, so employees of different departments interleave. For
                ' example, code 3 in one department and code 5 in another are ordered 3 then 5,
                ' whatever their departments are.
                Case basicInfoRow.ShainHyojiJunKbn.Equals("1")
                    ' 社員コード昇順
                    Me.selectSort = "ShainCode ASC"
                ' Shikyubi comes first, so employees are grouped by payment day, and departments
                ' only order employees who share the same day.
                Case basicInfoRow.ShainHyojiJunKbn.Equals("2")
                    ' 支給日昇順・部門コード昇順・社員コード昇順
                    Me.selectSort = "Shikyubi ASC, BukaCode ASC, ShainCode ASC"
                ' Same as case "2" but without the department key, so within one payment day the
                ' order is by employee code only.
                Case basicInfoRow.ShainHyojiJunKbn.Equals("3")
                    ' 支給日昇順・社員コード昇順
                    Me.selectSort = "Shikyubi ASC, ShainCode ASC"
                ' Also reached when ShainHyojiJunKbn holds any text other than the four listed
                ' codes. As a result, selectSort never keeps the empty string it starts with.
                Case Else
                    ' 上記以外の場合、
                    ' 部門コード昇順・社員コード昇順とする。
                    Me.selectSort = "BukaCode ASC, ShainCode ASC"
            End Select


            ' Picks the starting employee. With no list rows, KanriID 0 and shainMode 1 are set.
            ' If any row has ShainStatus '1', the first of those in selectSort order is shown and
            ' the list is narrowed to that status. Otherwise the first row in table order is used,
            ' because this Select has no sort.
            Me.shainStatus = 0
            ' seb is only used to count the list rows and, in the last branch, to take its first
            ' row. It covers every status, unlike sed.
            Dim seb As DataRow() = Me.data.ShainInfoInputData.Tables(0).Select()
            ' The status is compared as a quoted string literal, and sed(0) is the first status
            ' '1' row in the chosen display order.
            Dim sed As DataRow() = Me.data.ShainInfoInputData.Tables(0).Select("ShainStatus = '1'", Me.selectSort)
            ' The empty list must be tested first. When seb is empty, sed is empty too, and the
            ' final branch would index seb(0) and throw.
            If 0 = seb.Length Then
                Me.parKanriID = 0
                ' shainMode is set to 1 only on this path. The other two paths leave it unchanged.
                Me.shainMode = 1
            ElseIf 0 < sed.Length Then
                ' shainStatus 1 is passed to GetShainListData as its subset argument, and there 1
                ' selects ShainStatus '1'.
                Me.shainStatus = 1
                ' Set before the GetShainListData call. That call also receives the same KanriID
                ' as its argument and loads that employee through GetShainData.
                Me.parKanriID = NullReplace.NInt(sed(0).Item("KanriID"))
                ' Replaces Me.data with the mode 2 result filtered to status '1' and loads that
                ' employee without an update check; see GetShainListData.
                Me.GetShainListData(Me.shainStatus, Me.parKanriID)
            Else
                ' Only parKanriID is set on this path. GetShainData is not called, so the
                ' per-employee sets in Me.data are still those of the mode 1 fetch, and
                ' shainStatus stays 0, leaving the list unfiltered.
                Me.parKanriID = NullReplace.NInt(seb(0).Item("KanriID"))
            End If

            ' Runs on all three paths, including the empty-list path where parKanriID is 0.
            Me.SetNode()
            Me.CreateInstance()

        Catch ex As Exception
            ' A failure here leaves the form open with whatever state was set before the throw.
            ' The lock taken at the start is not released here. Closing releases it in its Finally
            ' block, unless that close is cancelled.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the form is about to close. It lets the current page veto the close, records
    ''' whether the current employee changed, warns once if any employee in the session changed, and
    ''' saves the current employee when its key fields are filled in. Each Exit Sub before the save
    ''' skips the save but still reaches Finally, so the isClosing reset and the lock release happen
    ''' on every path.
    ''' </summary>
    Private Sub frmNkyShainInfoInput_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' Cleared first, so only PageClose can keep the form open.
        e.Cancel = False
        Try
            ' True only while this handler runs; the Finally block resets it.
            Me.isClosing = True
            ' 排他エラーの場合は処理終了
            If IsExclusionError Then
                ' Exit Sub inside Try still runs the Finally block, so ExclusionRelease is called
                ' on this path as well.
                Exit Sub
            End If

            ' ページ CLOSE
            If DirectCast(CurrentPage, frmNkyTreePageBase).PageClose() Then
                ' Setting Cancel keeps the form open. The Finally block then skips
                ' ExclusionRelease, so the lock is kept for as long as the form stays open.
                e.Cancel = True
                Exit Sub
            End If

            ' Runs before the save below, so the edited data is compared with the baseline first.
            ' The recalculation message appears once if any employee in this session was flagged,
            ' not only the current one.
            Me.ShainInputDataUpdateCheck()
            If 1 <= Me.UpdateKanriIDList.Count Then
                ' The return value of ShowMessage is not read, so closing continues to the save
                ' check whatever the user does with the message.
                UIUtil.ShowMessage(Me.UserContext, "Nky_Inf_ReCalculate", "", "", "", "", "", "")
            End If

            ' 社員情報が未入力の場合、処理を抜ける
            If Not NullReplace.NInt(Me.data.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID")).Equals(0) Then
                ' The Rows(0) read on the line above needs at least one employee row. With none,
                ' it throws, the Catch shows the error and the form still closes. A DBNull
                ' ShainCode ends the handler without saving, while Finally still releases the
                ' lock.
                If Me.data.NkyShainInfoData.Tables(0).Rows(0).Item("ShainCode").Equals(DBNull.Value) Then
                    Exit Sub
                ElseIf Me.GetSyaYinNyuyokuKodoHosiki.Equals("1") Then
                    If Me.data.NkyShainInfoData.Tables(0).Rows(0).Item("ShainName").Equals(DBNull.Value) Then
                        Exit Sub
                    End If
                End If
            Else
                ' With KanriID 0 on the employee row, the close skips the save entirely, whatever
                ' the other fields hold.
                Exit Sub
            End If

            Dim gateway As New NkyShainInfoInputBusinessLogicGW
            ' Saved under the KanriID of the employee row on screen, not parKanriID.
            gateway.SetData(Me.UserContext, Me.data, NullReplace.NInt(Me.data.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID")), False)

        Catch ex As Exception
            ' A failed save is shown here, but e.Cancel is still False, so the form closes and the
            ' Finally block releases the lock.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            Me.isClosing = False
            '排他解除
            If Not e.Cancel Then
                ' Skipped only when PageClose kept the form open, so every path that lets the form
                ' close releases the lock.
                ExclusionRelease()
            End If
        End Try

    End Sub

#Region "イベント内部処理"

    ''' <summary>
    ''' F7(前社員)キー処理
    ''' </summary>
    ''' <param name="shainSentaku">処理区分(0:給与計算対象者 1:全対象者)</param>
    ''' <remarks></remarks>
    Public Sub NkyShainInfo_F7KeyDown(ByVal shainSentaku As Integer)
        ' Saves the current employee before moving, then loads the previous one in the subset
        ' chosen by shainSentaku. 0 means all rows, 1 means ShainStatus '1' and 2 means
        ' ShainStatus '3'. The save comes first because GetShainData replaces the per-employee
        ' sets of Me.data.
        Try
            ' 現社員のデータを登録する
            Dim gateway As New NkyShainInfoInputBusinessLogicGW
            ' Saves under parKanriID, while Closing saves under the KanriID read from the employee
            ' row in Me.data. The fourth argument is False here as in Closing.
            gateway.SetData(Me.UserContext, Me.data, Me.parKanriID, False)
            ' ProcessMaeShain disables F7 when this lookup gives 0, so reaching here with no
            ' previous employee is not expected.
            Me.parMaeKanriID = Me.GetProKanriID(parKanriID, shainSentaku)
            ' If the lookup returned 0, parKanriID becomes 0 here, and the next step fetches mode
            ' 3 data for KanriID 0.
            Me.parKanriID = Me.parMaeKanriID

            ' GetShainData runs the update check on the outgoing employee before loading the new
            ' one, which is why True is passed.
            Me.GetShainData(Me.parKanriID, True)

            ' パラメータを更新
            Me.parCugiKanriID = Me.ProcessCigiShain(Me.parKanriID, shainSentaku)
            ' Both neighbours are recomputed from the new position, which also refreshes the F7
            ' and F8 states. Example: with sorted KanriIDs 10, 7 and 3, moving from 7 to 10 leaves
            ' F8 pointing at 7 and F7 disabled.
            Me.parMaeKanriID = Me.ProcessMaeShain(Me.parKanriID, shainSentaku)

        Catch ex As Exception
            ' SetData runs first, so if it throws, the lookup and the load are skipped and
            ' parKanriID still names the employee on screen.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F8(次社員)キー処理
    ''' </summary>
    ''' <param name="shainSentaku">処理区分(0:給与計算対象者 1:全対象者)</param>
    ''' <remarks></remarks>
    Public Sub NkyShainInfo_F8KeyDown(ByVal shainSentaku As Integer)
        ' Mirror of F7: saves, then moves to the next employee in the chosen subset.
        Try
            ' 現社員のデータを登録する
            Dim gateway As New NkyShainInfoInputBusinessLogicGW
            ' Same save as F7. It is made before GetNextKanriID, so the data of the employee
            ' leaving the screen is stored before anything is replaced.
            gateway.SetData(Me.UserContext, Me.data, Me.parKanriID, False)

            ' ProcessCigiShain disables F8 when this lookup gives 0.
            Me.parCugiKanriID = Me.GetNextKanriID(parKanriID, shainSentaku)
            ' If GetNextKanriID returned 0, parKanriID becomes 0 here, and mode 3 is then fetched
            ' for KanriID 0.
            Me.parKanriID = Me.parCugiKanriID

            ' True runs the update check on the employee leaving the screen before the mode 3 data
            ' replaces that employee's sets.
            Me.GetShainData(Me.parKanriID, True)

            ' パラメータを更新
            Me.parCugiKanriID = Me.ProcessCigiShain(Me.parKanriID, shainSentaku)
            ' Example: with sorted KanriIDs 10, 7 and 3, moving from 7 to 3 leaves F7 pointing at
            ' 7 and F8 disabled, because 3 is last.
            Me.parMaeKanriID = Me.ProcessMaeShain(Me.parKanriID, shainSentaku)

        Catch ex As Exception
            ' As in F7, a failed save stops the move before parKanriID changes, and the F7 and F8
            ' states keep their previous values.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "共通定義"
    ''' <summary>給与共通データ</summary>
    Friend Property NkyShainInfoInputData() As NkyShainInfoInputResultData
        Get
            ' Returns the working data object itself, not a copy. Callers that edit through this
            ' property therefore change Me.data directly.
            Return Me.data
        End Get
        Set(ByVal value As NkyShainInfoInputResultData)
            ' Load assigns the mode 1 result through this setter. GetShainListData and
            ' GetShainData change Me.data directly instead.
            Me.data = value
        End Set
    End Property
    ''' <summary>一時格納データ</summary>
    Friend Property NkyShainInfoInputTempData() As NkyShainInfoInputResultData
        Get
            ' Holds the latest scratch fetch made by GetMaxKanriID, GetShainCode or GetKanriID.
            ' Each of those calls overwrites it, so its contents depend on which of them ran last.
            Return Me.tempData
        End Get
        Set(ByVal value As NkyShainInfoInputResultData)
            Me.tempData = value
        End Set
    End Property


    ' 社員情報
    Private ReadOnly Property NkyShainInfo() As NkyShainInfoData.M_NkyShainInfoRow()
        Get
            ' All employee rows in Me.data, sorted by ShainCode as a string.
            Return CType(Me.data.NkyShainInfoData.M_NkyShainInfo.Select(String.Empty, "ShainCode"), NkyShainInfoData.M_NkyShainInfoRow())
        End Get
    End Property
#End Region

#Region "プロパティ"

    ''' <summary>データ更新チェック済みのカンリID</summary>
    Public Property CheckKanriIDList() As ArrayList
        Get
            ' Returns the live list, so callers that add to it change which KanriIDs
            ' ShainInputDataUpdateCheck will compare.
            Return Me.m_CheckKanriIDList
        End Get
        Set(ByVal value As ArrayList)
            ' Replacing the list drops every KanriID that Load recorded, so those employees are no
            ' longer checked unless they are added again.
            Me.m_CheckKanriIDList = value
        End Set
    End Property
    ''' <summary>更新されたカンリID</summary>
    Public Property UpdateKanriIDList() As ArrayList
        Get
            ' Holds each flagged KanriID at most once. Closing reads its count to decide whether
            ' to show the recalculation message.
            Return Me.m_UpdateKanriIDList
        End Get
        Set(ByVal value As ArrayList)
            Me.m_UpdateKanriIDList = value
        End Set
    End Property
    ''' <summary>項目計算区分が変更されたカンリID</summary>
    Friend Property ChangeKoumokuKeisanKbn() As Boolean
        Get
            ' When True, the next ShainInputDataUpdateCheck flags the current employee without
            ' comparing any fields. The check clears it again, so one True forces one flag.
            Return Me.m_ChangeKoumokuKeisanKbn
        End Get
        Set(ByVal value As Boolean)
            Me.m_ChangeKoumokuKeisanKbn = value
        End Set
    End Property
    ''' <summary>特定適用事業所区分</summary>
    Public ReadOnly Property IsTokuteiTekiyoJigyosho() As Boolean
        Get
            ' Set once in Load from the gateway and read-only afterwards. It stays False if Load
            ' exits early on a lock error or throws before reaching that assignment.
            Return Me.m_IsTokuteiTekiyoJigyosho
        End Get
    End Property
    ''' <summary>カンリID</summary>
    Private m_UpdateKanriIDList As New ArrayList
    ''' <summary>表示社員一覧ソート順</summary>
    Private selectSort As String = String.Empty
    ''' <summary>特定適用事業所区分</summary>
    Private m_IsTokuteiTekiyoJigyosho As Boolean = False

#Region "データ更新チェック用初期値"


    ''' <summary>
    ''' Baseline for MasterDataUpdateCheck. It never shares a DataSet with Me.data: it holds either
    ''' the separate mode 5 fetch from Load or sets built from Copy results in SetInitDataTemp.
    ''' </summary>
    Private initDataTemp As NkyShainInfoInputResultData
    ''' <summary>
    ''' KanriIDs eligible for the update check. Load fills it once from the mode 5 rows.
    ''' </summary>
    Private m_CheckKanriIDList As New ArrayList
    Private m_ChangeKoumokuKeisanKbn As Boolean

    ''' <summary>マイナンバーのロック状況を加味して、マイナンバー欄を操作できるか判定する</summary>
    Friend canUseMyNumberLockStatus As Boolean

#End Region

#End Region

#Region "データを取得する処理"

    Public Function GetMaxKanriID() As Integer
        ' Returns the next free KanriID from the mode 4 maximum. A null maximum gives 1, and 41
        ' gives 42. If the maximum is already Int32.MaxValue, the result stays 0, so adding 1 can
        ' never overflow. The mode 4 result must have at least one row, or dr(0) throws.
        GetMaxKanriID = 0

        Dim ba As New NkyShainInfoInputBusinessLogicGW
        ' Replaces NkyShainInfoInputTempData as a side effect; GetShainCode and GetKanriID do the
        ' same.
        NkyShainInfoInputTempData = ba.GetData(Me.UserContext, 4, 0)

        Dim dr As DataRow()
        dr = Me.tempData.ShainInfoInputData.Tables(0).Select()

        ' Only the first row of the mode 4 result is read, so that fetch is expected to return a
        ' single summary row with a MaxKanriID column.
        If dr(0).Item("MaxKanriID") Is DBNull.Value Then
            GetMaxKanriID = 1
        Else
            If Not System.Int32.MaxValue = NullReplace.NInt(dr(0).Item("MaxKanriID")) Then
                GetMaxKanriID = NullReplace.NInt(dr(0).Item("MaxKanriID")) + 1
            End If
        End If
    End Function

    Public Function GetProKanriID(ByVal kanriID As Integer, ByVal koumokuKeisanKbn As Integer) As Integer
        ' Returns the KanriID just before kanriID in selectSort order, within the subset chosen by
        ' koumokuKeisanKbn. 0 means all rows, 1 means ShainStatus '1' and 2 means ShainStatus '3';
        ' any other value returns 0. The result is also 0 when kanriID comes first or is not in
        ' the subset. Example: sorted KanriIDs 10, 7, 3 give 10 for 7, and 0 for 10.
        GetProKanriID = 0

        Dim sh As DataRow()

        ' The three branches differ only in their filter. Each sorts by selectSort, so the
        ' neighbours follow the same order Load used to pick the starting employee.
        If koumokuKeisanKbn = 0 Then
            sh = Me.data.ShainInfoInputData.Tables(0).Select(String.Empty, Me.selectSort)
            ' Linear scan: the first row whose KanriID equals kanriID fixes the position, so a
            ' duplicated KanriID resolves to its first occurrence.
            For i As Integer = 0 To sh.Length - 1
                If kanriID = NullReplace.NInt(sh(i).Item("KanriID")) Then
                    ' Position 0 has no predecessor, so the result stays 0 and ProcessMaeShain
                    ' disables F7.
                    If 0 = i Then
                        Exit For
                    End If
                    GetProKanriID = NullReplace.NInt(sh(i - 1).Item("KanriID"))
                    Exit For
                End If
            Next
        ElseIf koumokuKeisanKbn = 1 Then
            ' An employee whose status is not '1' is not in this subset, so the result is 0 for
            ' that KanriID even when other employees exist.
            sh = Me.data.ShainInfoInputData.Tables(0).Select("ShainStatus = '1' ", Me.selectSort)
            For i As Integer = 0 To sh.Length - 1
                If kanriID = NullReplace.NInt(sh(i).Item("KanriID")) Then
                    If 0 = i Then
                        Exit For
                    End If
                    GetProKanriID = NullReplace.NInt(sh(i - 1).Item("KanriID"))
                    Exit For
                End If
            Next
        ElseIf koumokuKeisanKbn = 2 Then
            ' 非在籍対象者
            sh = Me.data.ShainInfoInputData.Tables(0).Select("ShainStatus = '3' ", Me.selectSort)
            ' Subset 2 uses ShainStatus '3', as GetShainListData does, where subset 2 also maps to
            ' '3'.
            For i As Integer = 0 To sh.Length - 1
                If kanriID = NullReplace.NInt(sh(i).Item("KanriID")) Then
                    If 0 = i Then
                        Exit For
                    End If
                    GetProKanriID = NullReplace.NInt(sh(i - 1).Item("KanriID"))
                    Exit For
                End If
            Next
        End If
    End Function

    Public Function GetNextKanriID(ByVal kanriID As Integer, ByVal koumokuKeisanKbn As Integer) As Integer
        ' Returns the KanriID just after kanriID, with the same subsets as GetProKanriID. It
        ' returns 0 when kanriID comes last or is missing. Example: sorted KanriIDs 10, 7, 3 give
        ' 3 for 7, and 0 for 3.
        GetNextKanriID = 0

        Dim sh As DataRow()

        If koumokuKeisanKbn = 0 Then
            sh = Me.data.ShainInfoInputData.Tables(0).Select(String.Empty, Me.selectSort)
            For i As Integer = 0 To sh.Length - 1
                If kanriID = NullReplace.NInt(sh(i).Item("KanriID")) Then
                    ' The last position has no successor, so the result stays 0 and
                    ' ProcessCigiShain disables F8.
                    If (sh.Length - 1) = i Then
                        Exit For
                    End If
                    GetNextKanriID = NullReplace.NInt(sh(i + 1).Item("KanriID"))
                    Exit For
                End If
            Next
        ElseIf koumokuKeisanKbn = 1 Then
            ' Same filter as GetProKanriID uses for subset 1, so F7 and F8 walk the same sequence
            ' in opposite directions.
            sh = Me.data.ShainInfoInputData.Tables(0).Select("ShainStatus = '1'", Me.selectSort)
            For i As Integer = 0 To sh.Length - 1
                If kanriID = NullReplace.NInt(sh(i).Item("KanriID")) Then
                    If (sh.Length - 1) = i Then
                        Exit For
                    End If
                    GetNextKanriID = NullReplace.NInt(sh(i + 1).Item("KanriID"))
                    Exit For
                End If
            Next
        ElseIf koumokuKeisanKbn = 2 Then
            ' 非在籍対象者
            sh = Me.data.ShainInfoInputData.Tables(0).Select("ShainStatus = '3' ", Me.selectSort)
            For i As Integer = 0 To sh.Length - 1
                If kanriID = NullReplace.NInt(sh(i).Item("KanriID")) Then
                    If (sh.Length - 1) = i Then
                        Exit For
                    End If
                    GetNextKanriID = NullReplace.NInt(sh(i + 1).Item("KanriID"))
                    Exit For
                End If
            Next
        End If
    End Function

    Public Function GetShainCode() As String
        Dim ba As New NkyShainInfoInputBusinessLogicGW
        ' Replaces NkyShainInfoInputTempData, so the scan works on a fresh mode 5 fetch rather
        ' than on the list in Me.data, which GetShainListData may have narrowed to one status.
        NkyShainInfoInputTempData = ba.GetData(Me.UserContext, 5, 0)

        ' Finds the lowest free numeric employee code. Codes are read in string order, and only
        ' numeric ones count. The counter i starts at 1 and advances on each numeric code equal to
        ' it, so the first gap wins. Example: "000001", "000002", "000004" give the padded form of
        ' 3, and "000001", "000002" also give 3. With no rows, the padded form of 1 is returned.
        ' The scan needs string order to match numeric order, which holds when all codes have the
        ' same width.
        GetShainCode = "0"

        Dim dr As DataRow()
        dr = Me.tempData.ShainInfoInputData.Tables(0).Select(String.Empty, "ShainCode")

        ' i holds the candidate code as a number and advances only past codes that are already
        ' taken, counting up from 1.
        Dim i As Integer = 1
        If dr.Length > 0 Then
            For j As Integer = 0 To dr.Length - 1
                ' Non-numeric codes are skipped without moving i, but the last-row check below
                ' still runs for them. Example: "000001" and "ABC" give the padded form of 2,
                ' because i reaches 2 on the first row and the second row is the last.
                If NkyCommon.IsDecimal(NullReplace.NStr(dr(j).Item("ShainCode"))) Then
                    ' A numeric code that differs from i ends the scan at once, even on the last
                    ' row, so the gap value is kept. A duplicate ends it too: "1", "1" give 2.
                    If Not i = NullReplace.NInt(dr(j).Item("ShainCode")) Then
                        GetShainCode = NkyCommon.ZeroPaddingShainCode(NullReplace.NStr(i))
                        Exit For
                    End If
                    i += 1
                End If

                ' On the last row this is reached only when the gap test did not exit first. By
                ' then, i has moved past every numeric code in the unbroken run from 1.
                If j = (dr.Length - 1) Then
                    ' If the scan ends with i at 1000000, "0" is returned instead of a code.
                    If i = 1000000 Then
                        GetShainCode = "0"
                    Else
                        GetShainCode = NkyCommon.ZeroPaddingShainCode(NullReplace.NStr(i))
                    End If
                End If
            Next
        Else
            GetShainCode = NkyCommon.ZeroPaddingShainCode(NullReplace.NStr(i))
        End If

    End Function

    Public Function GetKanriID(ByVal shainCode As String) As Integer
        Dim ba As New NkyShainInfoInputBusinessLogicGW
        NkyShainInfoInputTempData = ba.GetData(Me.UserContext, 5, 0)
        ' Returns the KanriID of the first row whose ShainCode matches, or 0 when none does. The
        ' lookup runs on a fresh mode 5 fetch, not on Me.data.
        GetKanriID = 0

        Dim dr As DataRow()
        ' The code is matched exactly as passed. No padding is added here, so callers must pass
        ' the code in its stored form, and with several matches only the first row returned
        ' counts.
        dr = Me.tempData.ShainInfoInputData.Tables(0).Select(" ShainCode = '" & shainCode & "'", String.Empty)

        If dr.Length > 0 Then
            GetKanriID = NullReplace.NInt(dr(0).Item("KanriID"))
        End If

    End Function

    ''' <summary>
    ''' kanriID is a String here, which is what makes this an overload of the parameterless
    ''' GetShainCode. The value is quoted into the filter expression.
    ''' </summary>
    Public Function GetShainCode(ByVal kanriID As String) As String
        Dim shainInfoData As NkyShainInfoData = Me.data.NkyShainInfoData
        ' Looks only in the employee set now held in Me.data, and returns an empty string when the
        ' KanriID is not there.
        Dim sh As DataRow() = shainInfoData.Tables(0).Select("KanriID = '" & kanriID & "'")
        Dim row As NkyShainInfoData.M_NkyShainInfoRow

        If sh.Length > 0 Then
            ' The row is cast to the typed row only after Select has returned a match, so the cast
            ' always has a row to work on.
            row = CType(sh(0), NkyShainInfoData.M_NkyShainInfoRow)
            GetShainCode = NullReplace.NStr(row.NShainCode)
        Else
            GetShainCode = String.Empty
        End If

    End Function

    Public Function GetShainName(ByVal shainCode As String) As String
        Dim shainInfoData As NkyShainInfoData = Me.data.NkyShainInfoData
        ' Same as GetShainCode: only the employee set in Me.data is searched, and a miss gives an
        ' empty string.
        Dim sh As DataRow() = shainInfoData.Tables(0).Select("ShainCode = '" & shainCode & "'")
        Dim row As NkyShainInfoData.M_NkyShainInfoRow

        If sh.Length > 0 Then
            row = CType(sh(0), NkyShainInfoData.M_NkyShainInfoRow)
            GetShainName = NullReplace.NStr(row.NShainName)
        Else
            GetShainName = String.Empty
        End If

    End Function

    ''' <summary>
    ''' Returns BukaCode of the first row in the employee set of Me.data, or an empty string when
    ''' that set has no rows. The filter takes every row, so with the single employee that
    ''' GetShainData loads it is that employee's department.
    ''' </summary>
    Public Function GetBukaCode(ByVal kanriID As String) As String
        Dim shainInfoData As NkyShainInfoData = Me.data.NkyShainInfoData
        Dim sh As DataRow() = shainInfoData.Tables(0).Select()
        Dim row As NkyShainInfoData.M_NkyShainInfoRow

        If sh.Length > 0 Then
            row = CType(sh(0), NkyShainInfoData.M_NkyShainInfoRow)
            GetBukaCode = NullReplace.NStr(row.NBukaCode)
        Else
            GetBukaCode = String.Empty
        End If
    End Function

    Public Function GetBukaName(ByVal bukaCode As String) As String
        Dim bukaData As NkyBukaData = Me.data.NkyBukaData
        ' Returns an empty string when the department code is not in the department master held by
        ' Me.data.
        Dim sh As DataRow() = bukaData.Tables(0).Select("BukaCode = '" & bukaCode & "'")
        Dim row As NkyBukaData.M_NkyBukaRow

        If sh.Length > 0 Then
            row = CType(sh(0), NkyBukaData.M_NkyBukaRow)
            GetBukaName = NullReplace.NStr(row.NBukaName)
        Else
            GetBukaName = String.Empty
        End If
    End Function

#End Region

#Region "画面表示を行う処理"

#Region "ラジオボタンのチェック状況により、前社員・次社員のボタン・キーの制御を行う"

    ''' <summary>
    ''' ラジオボタンのチェック状況により、前社員・次社員のボタン・キーの制御を行う
    ''' </summary>
    ''' <param name="kanrid">カンリID</param>
    ''' <param name="OptShainSentaku1">給与計算対象者</param>
    ''' <param name="OptShainSentaku2">全対象者</param>
    ''' <param name="OptShainSentaku3">非在籍対象者</param>
    ''' <returns>次社員ID</returns>
    ''' <remarks></remarks>
    Public Function ProcessCigiShain(ByVal kanrid As Integer, ByVal optShainSentaku1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton, _
                                     ByVal optShainSentaku2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton, _
                                     ByVal optShainSentaku3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton) As Integer
        ' The radio button overload turns the three buttons into a subset number with
        ' GetShainSentaku and then delegates, so both overloads update F8 in the same way.
        Dim shainSentaku As Integer = 0

        shainSentaku = GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3)
        Return Me.ProcessCigiShain(kanrid, shainSentaku)

    End Function

    ''' <summary>
    ''' ラジオボタンのチェック状況により、前社員・次社員のボタン・キーの制御を行う
    ''' </summary>
    ''' <param name="kanrid">カンリID</param>
    ''' <param name="shainSentaku">処理区分(0:給与計算対象者 1:全対象者)</param>
    ''' <returns>次社員ID</returns>
    ''' <remarks></remarks>
    Public Function ProcessCigiShain(ByVal kanrid As Integer, ByVal shainSentaku As Integer) As Integer
        ' Stores the result in parCugiKanriID as well as returning it. A result of 0 disables F8
        ' and clears its caption.
        Me.parCugiKanriID = Me.GetNextKanriID(kanrid, shainSentaku)
        ' Zero is the only value that disables F8, so KanriID 0 is never offered as a real next
        ' employee.
        If 0 = Me.parCugiKanriID Then
            Me.UclBaseFunctionControl.F8Enabled = False
            Me.UclBaseFunctionControl.F8KeyText = String.Empty
        Else
            Me.UclBaseFunctionControl.F8Enabled = True
            Me.UclBaseFunctionControl.F8KeyText = "次社員"
        End If
        Return Me.parCugiKanriID

    End Function

    ''' <summary>
    ''' ラジオボタンのチェック状況により、前社員・次社員のボタン・キーの制御を行う
    ''' </summary>
    ''' <param name="kanrid">カンリID</param>
    ''' <param name="OptShainSentaku1">給与計算対象者</param>
    ''' <param name="OptShainSentaku2">全対象者</param>
    ''' <param name="OptShainSentaku3">非在籍対象者</param>
    ''' <returns>前社員ID</returns>
    ''' <remarks></remarks>
    Public Function ProcessMaeShain(ByVal kanrid As Integer, ByVal optShainSentaku1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton, _
                                     ByVal optShainSentaku2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton, _
                                     ByVal optShainSentaku3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton) As Integer
        ' Mirror of the radio button overload of ProcessCigiShain, for F7 and the previous
        ' employee.
        Dim shainSentaku As Integer = 0

        shainSentaku = GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3)
        Return Me.ProcessMaeShain(kanrid, shainSentaku)

    End Function

    ''' <summary>
    ''' ラジオボタンのチェック状況により、前社員・次社員のボタン・キーの制御を行う
    ''' </summary>
    ''' <param name="kanrid">カンリID</param>
    ''' <param name="shainSentaku">処理区分(0:給与計算対象者 1:全対象者)</param>
    ''' <returns>前社員ID</returns>
    ''' <remarks></remarks>
    Public Function ProcessMaeShain(ByVal kanrid As Integer, ByVal shainSentaku As Integer) As Integer
        ' Stores the result in parMaeKanriID as well as returning it. A result of 0 disables F7
        ' and clears its caption.
        Me.parMaeKanriID = Me.GetProKanriID(kanrid, shainSentaku)
        If 0 = Me.parMaeKanriID Then
            Me.UclBaseFunctionControl.F7Enabled = False
            Me.UclBaseFunctionControl.F7KeyText = String.Empty
        Else
            Me.UclBaseFunctionControl.F7Enabled = True
            Me.UclBaseFunctionControl.F7KeyText = "前社員"
        End If

        Return Me.parMaeKanriID

    End Function

    Public Function GetShainSentaku(ByVal optShainSentaku1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton, _
                                    ByVal optShainSentaku2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton, _
                                    ByVal optShainSentaku3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton) As Integer
        ' Buttons are tested in order, so the first checked one wins. With none checked, the
        ' result is 0, the unfiltered list.
        Dim shainSentaku As Integer = 0

        ' The first button gives 0, which GetProKanriID and GetNextKanriID treat as the unfiltered
        ' list. The second gives 1, for ShainStatus '1', and the third gives 2, for ShainStatus
        ' '3'.
        If optShainSentaku1.Checked Then
            shainSentaku = 0
        ElseIf optShainSentaku2.Checked Then
            shainSentaku = 1
        ElseIf optShainSentaku3.Checked Then
            shainSentaku = 2
        End If

        Return shainSentaku

    End Function

#End Region

    Public Sub GetShainListData(ByVal shainSentaku As Integer)
        Dim gateway As New NkyShainInfoInputBusinessLogicGW
        ' Fetches mode 1 again with the current parKanriID. For shainSentaku 1 and 2, the list in
        ' Me.data is replaced in place by the rows with ShainStatus '1' or '3'. If that filter
        ' finds nothing, the existing list is left unchanged. Any other value replaces the whole
        ' list set with the fetched one.
        Dim tempData As NkyShainInfoInputResultData = gateway.GetData(Me.UserContext, 1, Me.parKanriID)

        ' The local tempData declared above hides the field of the same name, so
        ' NkyShainInfoInputTempData is left untouched by this method.
        Dim sh As DataRow()
        Dim shainStatus As Integer

        If 1.Equals(shainSentaku) Or 2.Equals(shainSentaku) Then
            shainStatus = shainSentaku

            ' Subset 2 maps to ShainStatus '3', not '2'.
            If 2.Equals(shainSentaku) Then
                shainStatus = 3
            End If

            ' shainStatus is an Integer concatenated into the filter, so subset 2 produces the
            ' text ShainStatus ='3'.
            sh = tempData.ShainInfoInputData.Tables(0).Select("ShainStatus ='" & shainStatus & "'")
            If sh.Length > 0 Then
                ' The list table is cleared and refilled in place, so any other reference to
                ' Me.data.ShainInfoInputData sees the new rows.
                Me.data.ShainInfoInputData.Tables(0).Clear()
                For sl As Integer = 0 To sh.Length - 1
                    ' ImportRow copies each row's values and row state into the cleared table. A
                    ' row that belongs to another table cannot be added with Rows.Add directly.
                    Me.data.ShainInfoInputData.Tables(0).ImportRow(sh(sl))
                Next

                ' Marks the imported rows as unchanged, so they do not appear as added rows.
                Me.data.ShainInfoInputData.AcceptChanges()
            End If
        Else

            ' Swaps in the fetched list set by reference. The per-employee and master sets of
            ' Me.data are not replaced on this path.
            Me.data.ShainInfoInputData = tempData.ShainInfoInputData

        End If

    End Sub

    Public Sub GetShainListData(ByVal shainSentaku As Integer, ByVal kanriid As Integer)
        Dim gateway As New NkyShainInfoInputBusinessLogicGW
        ' Fetches mode 2 for kanriid and keeps only rows with the chosen status. Unlike the
        ' overload above, if no row has that status the list ends up empty. Subset 0 keeps the
        ' list as fetched.
        Dim tempData As NkyShainInfoInputResultData = gateway.GetData(Me.UserContext, 2, kanriid)

        Dim sh As DataRow()
        Dim shainStatus As Integer

        If 1.Equals(shainSentaku) Or 2.Equals(shainSentaku) Then
            shainStatus = shainSentaku
            If 2 = shainSentaku Then
                shainStatus = 3
            End If

            ' Selects the rows to drop, those whose status differs, rather than the rows to keep.
            sh = tempData.ShainInfoInputData.Tables(0).Select("ShainStatus <>'" & shainStatus & "'")
            ' With no rows to drop, the table already holds only the chosen status, so nothing is
            ' removed or accepted.
            If sh.Length > 0 Then
                For sl As Integer = 0 To sh.Length - 1
                    ' The loop walks the array returned by Select, not the Rows collection, so
                    ' removing rows does not shift the loop.
                    tempData.ShainInfoInputData.Tables(0).Rows.Remove(sh(sl))
                Next
                ' Rows.Remove already takes the rows out. AcceptChanges then marks every pending
                ' change in the whole set, not just this table, as accepted.
                tempData.ShainInfoInputData.AcceptChanges()
            End If
        End If

        ' Replaces Me.data as a whole, master sets included, before the employee is loaded.
        ' GetShainData gets False because the outgoing data is already gone, so an update check
        ' here would not compare the outgoing employee.
        Me.data = tempData
        Me.GetShainData(kanriid, False)

    End Sub

    Public Sub GetShainData(ByVal kanriid As Integer, Optional ByVal updateCheckKbn As Boolean = True)
        ' 社員情報更新チェック
        If updateCheckKbn Then
            ' Must run before the assignments below, while Me.data still holds the outgoing
            ' employee.
            Me.ShainInputDataUpdateCheck()
        End If

        Dim gateway As New NkyShainInfoInputBusinessLogicGW
        ' Mode 3 loads one KanriID. SetInitDataTemp runs before the sets are shared with Me.data,
        ' so the baseline is copied from the data as fetched. Only the per-employee sets are
        ' replaced; master sets such as department and basic info stay as they are.
        Dim setData As NkyShainInfoInputResultData = gateway.GetData(Me.UserContext, 3, kanriid)
        Me.SetInitDataTemp(setData)
        ' Sets are assigned by reference, so Me.data and setData share them from here on.
        Me.data.NkyShainInfoData = setData.NkyShainInfoData
        Me.data.NkyShainFreeKoumokuData = setData.NkyShainFreeKoumokuData
        Me.data.NkyShainKyuyoShikyubiData = setData.NkyShainKyuyoShikyubiData
        Me.data.NkyShainShoyoShikyubiData = setData.NkyShainShoyoShikyubiData
        Me.data.NkyShainHaigushaData = setData.NkyShainHaigushaData
        Me.data.NkyShainFuyoshaData = setData.NkyShainFuyoshaData
        Me.data.NkyShainFuyoNinzuData = setData.NkyShainFuyoNinzuData
        Me.data.NkyShainKyuyoTankaData = setData.NkyShainKyuyoTankaData
        Me.data.NkyShainKyuyoShikyuData = setData.NkyShainKyuyoShikyuData
        Me.data.NkyShainKyuyoKojoData = setData.NkyShainKyuyoKojoData
        Me.data.NkyShainShoyoShikyuData = setData.NkyShainShoyoShikyuData
        Me.data.NkyShainShoyoKojoData = setData.NkyShainShoyoKojoData
        Me.data.NkyShainHokenData = setData.NkyShainHokenData
        Me.data.NkyShainToukyuRirekiData = setData.NkyShainToukyuRirekiData
        Me.data.NkyShainKanyuRirekiData = setData.NkyShainKanyuRirekiData
        Me.data.NkyShainJyuminzeiData = setData.NkyShainJyuminzeiData
        Me.data.NkyShainTsukinTeikiData = setData.NkyShainTsukinTeikiData
        Me.data.NkyShainFurikomiKozaData = setData.NkyShainFurikomiKozaData
        Me.data.NkyShainRyoritsuData = setData.NkyShainRyoritsuData
        Me.data.NkyGensenData = setData.NkyGensenData
    End Sub

    Public Sub SetAllKanriID(ByVal kanriid As Integer)
        ' Rewrites KanriID on every row of the first table in each per-employee set listed. Master
        ' sets are not touched.
        Me.SetDataSetKanriID(Me.data.NkyShainInfoData, kanriid)
        ' Each call writes through the DataSet reference, so the change lands in the set that
        ' Me.data holds. Example: a set with two rows carrying KanriID 0 holds 42 in both rows
        ' after SetAllKanriID(42).
        Me.SetDataSetKanriID(Me.data.NkyShainFreeKoumokuData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainKyuyoShikyubiData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainShoyoShikyubiData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainHaigushaData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainFuyoshaData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainFuyoNinzuData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainKyuyoTankaData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainKyuyoShikyuData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainKyuyoKojoData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainShoyoShikyuData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainShoyoKojoData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainHokenData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainToukyuRirekiData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainKanyuRirekiData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainJyuminzeiData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainTsukinTeikiData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainFurikomiKozaData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyShainRyoritsuData, kanriid)
        Me.SetDataSetKanriID(Me.data.NkyGensenData, kanriid)
    End Sub

    ''' <summary>
    ''' ds is taken ByRef but never reassigned, so the caller's reference is unchanged and only the
    ''' rows are edited.
    ''' </summary>
    Public Sub SetDataSetKanriID(ByRef ds As DataSet, ByVal kanriid As Integer)
        ' Only Tables(0) is changed. A set with no tables or no rows is left as it is.
        If ds.Tables.Count > 0 Then
            If ds.Tables(0).Rows.Count > 0 Then
                For rowCount As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    ' Every row is overwritten, including rows that already hold kanriid. The
                    ' column must exist in Tables(0), or the Item access throws.
                    ds.Tables(0).Rows(rowCount).Item("KanriID") = kanriid
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' ds must already exist and hold no table named ShainInfoTbl and no table with the basic info
    ''' table's name. DataTableCollection.Add throws on a duplicate name, so calling this twice on
    ''' the same DataSet fails at the first Add.
    ''' </summary>
    Public Sub MakeReportEmptyDataSet(ByRef ds As DataSet)
        ' Builds the report layout. Tables(0), named ShainInfoTbl, has one blank row for
        ' SetRowDataToReportData to fill. Columns are String unless a type is given: 0 means Int32
        ' and any other value means DateTime. The names here must match the names written in
        ' SetRowDataToReportData, or those assignments throw.
        Dim wFields As New DataTable("ShainInfoTbl")
        Dim colReports As DataRow
        ' JimushoID is the only key column kept as text. NaibuID and KanriID below are Int32.
        Me.MakeReportTableStructure(wFields, "JimushoID")
        Me.MakeReportTableStructure(wFields, "NaibuID", 0)
        Me.MakeReportTableStructure(wFields, "KanriID", 0)
        ' StartYmd and EndYmd pass 1 as the type argument, which gives DateTime.
        Me.MakeReportTableStructure(wFields, "StartYmd", 1)
        Me.MakeReportTableStructure(wFields, "EndYmd", 1)
        Me.MakeReportTableStructure(wFields, "ShainNameFurigana")
        Me.MakeReportTableStructure(wFields, "ShainName")
        Me.MakeReportTableStructure(wFields, "ShainCode")
        Me.MakeReportTableStructure(wFields, "Seibetsu")
        ' Birthday is a DateTime column, so a value written to it that cannot convert to DateTime
        ' makes the assignment throw.
        Me.MakeReportTableStructure(wFields, "Birthday", 1)
        Me.MakeReportTableStructure(wFields, "BukaCode")
        Me.MakeReportTableStructure(wFields, "BukaName")
        ' YakushokuID stays a String column, although its lookup in SetRowDataToReportData
        ' converts the ID to Integer.
        Me.MakeReportTableStructure(wFields, "YakushokuID")
        Me.MakeReportTableStructure(wFields, "YakushokuName")
        Me.MakeReportTableStructure(wFields, "ShainStatus")
        ' The four employment dates, for hire, retirement and the start and end of leave, are
        ' DateTime columns.
        Me.MakeReportTableStructure(wFields, "NyushaYmd", 1)
        Me.MakeReportTableStructure(wFields, "TaishokuYmd", 1)
        Me.MakeReportTableStructure(wFields, "KyushokuStartYmd", 1)
        Me.MakeReportTableStructure(wFields, "KyushokuEndYmd", 1)
        Me.MakeReportTableStructure(wFields, "Biko")
        Me.MakeReportTableStructure(wFields, "ZipCode")
        Me.MakeReportTableStructure(wFields, "Address1")
        Me.MakeReportTableStructure(wFields, "Address2")
        Me.MakeReportTableStructure(wFields, "Tel")
        Me.MakeReportTableStructure(wFields, "JigyoshoCode")
        Me.MakeReportTableStructure(wFields, "JigyoshoName")
        Me.MakeReportTableStructure(wFields, "KoyouKbnName")
        Me.MakeReportTableStructure(wFields, "ShikyuKbnName")
        Me.MakeReportTableStructure(wFields, "ShiharaiKbn")
        Me.MakeReportTableStructure(wFields, "ShortTimeWorkKbn")
        ' Five heading names, then five item names below. Slot n of each pair is filled from
        ' FreeMidashiID n.
        Me.MakeReportTableStructure(wFields, "FreeMidashiName1")
        Me.MakeReportTableStructure(wFields, "FreeMidashiName2")
        Me.MakeReportTableStructure(wFields, "FreeMidashiName3")
        Me.MakeReportTableStructure(wFields, "FreeMidashiName4")
        Me.MakeReportTableStructure(wFields, "FreeMidashiName5")
        Me.MakeReportTableStructure(wFields, "FreeKoumokuName1")
        Me.MakeReportTableStructure(wFields, "FreeKoumokuName2")
        Me.MakeReportTableStructure(wFields, "FreeKoumokuName3")
        Me.MakeReportTableStructure(wFields, "FreeKoumokuName4")
        Me.MakeReportTableStructure(wFields, "FreeKoumokuName5")
        ' Fuyosu and GensenFuyosu open the dependant count group. The rest of that group follows
        ' the ten dependant slots.
        Me.MakeReportTableStructure(wFields, "Fuyosu")
        Me.MakeReportTableStructure(wFields, "GensenFuyosu")
        Me.MakeReportTableStructure(wFields, "HonShogaiKbn")
        Me.MakeReportTableStructure(wFields, "HonKafuKbn")
        Me.MakeReportTableStructure(wFields, "HonGakuseiKbn")
        ' Spouse columns. Among them only HaiBirthday is DateTime.
        Me.MakeReportTableStructure(wFields, "HaiKbn")
        Me.MakeReportTableStructure(wFields, "HaiName")
        Me.MakeReportTableStructure(wFields, "HaiBirthday", 1)
        Me.MakeReportTableStructure(wFields, "HaiKojoKbn")
        Me.MakeReportTableStructure(wFields, "HaiRojinResultKbn")
        Me.MakeReportTableStructure(wFields, "HaiShogaiKbn")
        ' Each dependant slot has eight columns named with its slot number, for slots 1 to 10,
        ' which makes 80 columns in all.
        Me.MakeReportTableStructure(wFields, "FuyoName1")
        Me.MakeReportTableStructure(wFields, "FuyoKbn1")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara1")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday1")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn1")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn1")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn1")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn1")
        Me.MakeReportTableStructure(wFields, "FuyoName2")
        Me.MakeReportTableStructure(wFields, "FuyoKbn2")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara2")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday2")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn2")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn2")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn2")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn2")
        Me.MakeReportTableStructure(wFields, "FuyoName3")
        Me.MakeReportTableStructure(wFields, "FuyoKbn3")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara3")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday3")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn3")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn3")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn3")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn3")
        Me.MakeReportTableStructure(wFields, "FuyoName4")
        Me.MakeReportTableStructure(wFields, "FuyoKbn4")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara4")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday4")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn4")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn4")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn4")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn4")
        Me.MakeReportTableStructure(wFields, "FuyoName5")
        Me.MakeReportTableStructure(wFields, "FuyoKbn5")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara5")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday5")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn5")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn5")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn5")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn5")
        Me.MakeReportTableStructure(wFields, "FuyoName6")
        Me.MakeReportTableStructure(wFields, "FuyoKbn6")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara6")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday6")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn6")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn6")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn6")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn6")
        Me.MakeReportTableStructure(wFields, "FuyoName7")
        Me.MakeReportTableStructure(wFields, "FuyoKbn7")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara7")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday7")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn7")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn7")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn7")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn7")
        Me.MakeReportTableStructure(wFields, "FuyoName8")
        Me.MakeReportTableStructure(wFields, "FuyoKbn8")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara8")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday8")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn8")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn8")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn8")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn8")
        Me.MakeReportTableStructure(wFields, "FuyoName9")
        Me.MakeReportTableStructure(wFields, "FuyoKbn9")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara9")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday9")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn9")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn9")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn9")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn9")
        Me.MakeReportTableStructure(wFields, "FuyoName10")
        Me.MakeReportTableStructure(wFields, "FuyoKbn10")
        Me.MakeReportTableStructure(wFields, "FuyoZokugara10")
        Me.MakeReportTableStructure(wFields, "FuyoBirthday10")
        Me.MakeReportTableStructure(wFields, "FuyoResultKbn10")
        Me.MakeReportTableStructure(wFields, "FuyoDokyoKbn10")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiKbn10")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteiSpecialKojoKbn10")
        ' FuyoTotal through KojoTaishogai complete the dependant count group, all filled from the
        ' dependant count set.
        Me.MakeReportTableStructure(wFields, "FuyoTotal")
        Me.MakeReportTableStructure(wFields, "FuyoTokuteisu")
        Me.MakeReportTableStructure(wFields, "FuyoRojinsu")
        Me.MakeReportTableStructure(wFields, "FuyoRoshinsu")
        Me.MakeReportTableStructure(wFields, "FuyoRoshingaisu")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiTotal")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiTokuSu")
        Me.MakeReportTableStructure(wFields, "FuyoShogaiDotokuSu")
        Me.MakeReportTableStructure(wFields, "Nenshosu")
        Me.MakeReportTableStructure(wFields, "KojoTaishogai")
        ' Three columns per insurance type, with the type number as the suffix.
        Me.MakeReportTableStructure(wFields, "HokenShubetsu1")
        Me.MakeReportTableStructure(wFields, "HihokenshaKbn1")
        Me.MakeReportTableStructure(wFields, "ShikakuShutokuKbn1")
        Me.MakeReportTableStructure(wFields, "HokenShubetsu3")
        Me.MakeReportTableStructure(wFields, "HihokenshaKbn3")
        Me.MakeReportTableStructure(wFields, "ShikakuShutokuKbn3")
        Me.MakeReportTableStructure(wFields, "HokenShubetsu4")
        Me.MakeReportTableStructure(wFields, "HihokenshaKbn4")
        Me.MakeReportTableStructure(wFields, "ShikakuShutokuKbn4")
        Me.MakeReportTableStructure(wFields, "HokenShubetsu5")
        Me.MakeReportTableStructure(wFields, "HihokenshaKbn5")
        Me.MakeReportTableStructure(wFields, "ShikakuShutokuKbn5")
        ' Insurance code columns, filled from the first insurance row of the employee without any
        ' master lookup.
        Me.MakeReportTableStructure(wFields, "KenpoCode")
        Me.MakeReportTableStructure(wFields, "KounenCode1")
        Me.MakeReportTableStructure(wFields, "KounenCode2")
        Me.MakeReportTableStructure(wFields, "KikinKanyushaCode")
        Me.MakeReportTableStructure(wFields, "KoyouHihokenshaCode1")
        Me.MakeReportTableStructure(wFields, "KoyouHihokenshaCode2")
        Me.MakeReportTableStructure(wFields, "KoyouHihokenshaCode3")
        Me.MakeReportTableStructure(wFields, "RousaiTaishoshaKbn")
        ' ShichosonName comes from the municipality master, and the other two columns come from
        ' the resident tax row.
        Me.MakeReportTableStructure(wFields, "ShichosonCode")
        Me.MakeReportTableStructure(wFields, "ShichosonName")
        Me.MakeReportTableStructure(wFields, "JyuminzeiKojinCode")
        Me.MakeReportTableStructure(wFields, "TsukinhiKeisanKbn")
        ' Tsukinhi and KotsuTsukinhi are Int32 columns, so the values written to them must convert
        ' to integers.
        Me.MakeReportTableStructure(wFields, "Tsukinhi", 0)
        Me.MakeReportTableStructure(wFields, "KotsuTsukinhi", 0)
        Me.MakeReportTableStructure(wFields, "HendoTsukinhiInputKbn")
        ' Commuter pass slot 1. Slots 2 and 3 repeat these six columns with their own suffix, and
        ' TeikiShikyu n is the only Int32 among them.
        Me.MakeReportTableStructure(wFields, "TeikiTsukisu1")
        Me.MakeReportTableStructure(wFields, "TeikiShikyuTsuki1")
        Me.MakeReportTableStructure(wFields, "TeikiShikyu1", 0)
        Me.MakeReportTableStructure(wFields, "TeikiTsukinKbn1")
        Me.MakeReportTableStructure(wFields, "TeikiShikyuKbn1")
        ' Named Bikop n, distinct from the employee Biko column. It takes the pass row's Biko.
        Me.MakeReportTableStructure(wFields, "Bikop1")
        Me.MakeReportTableStructure(wFields, "TeikiTsukisu2")
        Me.MakeReportTableStructure(wFields, "TeikiShikyuTsuki2")
        Me.MakeReportTableStructure(wFields, "TeikiShikyu2", 0)
        Me.MakeReportTableStructure(wFields, "TeikiTsukinKbn2")
        Me.MakeReportTableStructure(wFields, "TeikiShikyuKbn2")
        Me.MakeReportTableStructure(wFields, "Bikop2")
        Me.MakeReportTableStructure(wFields, "TeikiTsukisu3")
        Me.MakeReportTableStructure(wFields, "TeikiShikyuTsuki3")
        Me.MakeReportTableStructure(wFields, "TeikiShikyu3", 0)
        Me.MakeReportTableStructure(wFields, "TeikiTsukinKbn3")
        Me.MakeReportTableStructure(wFields, "TeikiShikyuKbn3")
        Me.MakeReportTableStructure(wFields, "Bikop3")
        Me.MakeReportTableStructure(wFields, "TsukinKbn")
        ' FurikomiBankID and the four unsuffixed bank columns are shared. They take the bank
        ' master row of whichever salary account resolves last.
        Me.MakeReportTableStructure(wFields, "FurikomiBankID")
        Me.MakeReportTableStructure(wFields, "BankName")
        Me.MakeReportTableStructure(wFields, "ShitenName")
        Me.MakeReportTableStructure(wFields, "KozaShubetsu")
        Me.MakeReportTableStructure(wFields, "KozaCode")
        ' Accounts 1 to 4 each have five columns. SetRowDataToReportData fills 1 and 2 from salary
        ' accounts and 3 and 4 from bonus accounts.
        Me.MakeReportTableStructure(wFields, "BankName1")
        Me.MakeReportTableStructure(wFields, "ShitenName1")
        Me.MakeReportTableStructure(wFields, "KozaShubetsu1")
        Me.MakeReportTableStructure(wFields, "KozaCode1")
        Me.MakeReportTableStructure(wFields, "FurikomiKozaID1")
        Me.MakeReportTableStructure(wFields, "BankName2")
        Me.MakeReportTableStructure(wFields, "ShitenName2")
        Me.MakeReportTableStructure(wFields, "KozaShubetsu2")
        Me.MakeReportTableStructure(wFields, "KozaCode2")
        Me.MakeReportTableStructure(wFields, "FurikomiKozaID2")
        Me.MakeReportTableStructure(wFields, "BankName3")
        Me.MakeReportTableStructure(wFields, "ShitenName3")
        Me.MakeReportTableStructure(wFields, "KozaShubetsu3")
        Me.MakeReportTableStructure(wFields, "KozaCode3")
        Me.MakeReportTableStructure(wFields, "FurikomiKozaID3")
        Me.MakeReportTableStructure(wFields, "BankName4")
        Me.MakeReportTableStructure(wFields, "ShitenName4")
        Me.MakeReportTableStructure(wFields, "KozaShubetsu4")
        Me.MakeReportTableStructure(wFields, "KozaCode4")
        Me.MakeReportTableStructure(wFields, "FurikomiKozaID4")
        ' Twelve pairs of month and payment day columns, Tsukis n and Shikyubis n.
        Me.MakeReportTableStructure(wFields, "Tsukis1")
        Me.MakeReportTableStructure(wFields, "Shikyubis1")
        Me.MakeReportTableStructure(wFields, "Tsukis2")
        Me.MakeReportTableStructure(wFields, "Shikyubis2")
        Me.MakeReportTableStructure(wFields, "Tsukis3")
        Me.MakeReportTableStructure(wFields, "Shikyubis3")
        Me.MakeReportTableStructure(wFields, "Tsukis4")
        Me.MakeReportTableStructure(wFields, "Shikyubis4")
        Me.MakeReportTableStructure(wFields, "Tsukis5")
        Me.MakeReportTableStructure(wFields, "Shikyubis5")
        Me.MakeReportTableStructure(wFields, "Tsukis6")
        Me.MakeReportTableStructure(wFields, "Shikyubis6")
        Me.MakeReportTableStructure(wFields, "Tsukis7")
        Me.MakeReportTableStructure(wFields, "Shikyubis7")
        Me.MakeReportTableStructure(wFields, "Tsukis8")
        Me.MakeReportTableStructure(wFields, "Shikyubis8")
        Me.MakeReportTableStructure(wFields, "Tsukis9")
        Me.MakeReportTableStructure(wFields, "Shikyubis9")
        Me.MakeReportTableStructure(wFields, "Tsukis10")
        Me.MakeReportTableStructure(wFields, "Shikyubis10")
        Me.MakeReportTableStructure(wFields, "Tsukis11")
        Me.MakeReportTableStructure(wFields, "Shikyubis11")
        Me.MakeReportTableStructure(wFields, "Tsukis12")
        Me.MakeReportTableStructure(wFields, "Shikyubis12")
        ' Five pairs of extra payment columns, Kait n and Shikyubit n.
        Me.MakeReportTableStructure(wFields, "Kait1")
        Me.MakeReportTableStructure(wFields, "Shikyubit1")
        Me.MakeReportTableStructure(wFields, "Kait2")
        Me.MakeReportTableStructure(wFields, "Shikyubit2")
        Me.MakeReportTableStructure(wFields, "Kait3")
        Me.MakeReportTableStructure(wFields, "Shikyubit3")
        Me.MakeReportTableStructure(wFields, "Kait4")
        Me.MakeReportTableStructure(wFields, "Shikyubit4")
        Me.MakeReportTableStructure(wFields, "Kait5")
        Me.MakeReportTableStructure(wFields, "Shikyubit5")
        ' Paid leave columns close the layout. They come straight from the employee row.
        Me.MakeReportTableStructure(wFields, "YuukyuFuyoKbn")
        Me.MakeReportTableStructure(wFields, "YuukyuKoushinTsuki")
        Me.MakeReportTableStructure(wFields, "YuukyuFuyoGendoNissu")
        Me.MakeReportTableStructure(wFields, "YuukyuKoushinKaishiNen")
        Me.MakeReportTableStructure(wFields, "YuukyuMinusKbn")
        Me.MakeReportTableStructure(wFields, "ZenkaiYuukyuFuyoNissu")
        ' Last of the 253 columns in the layout.
        Me.MakeReportTableStructure(wFields, "YuukyuKasanNissu")

        ' Added as the first table, so the basic info copy below becomes the second. The copy is
        ' needed because a DataTable can belong to only one DataSet, and the original still
        ' belongs to Me.data.
        ds.Tables.Add(wFields)

        ' Every column of the blank row starts as DBNull. Fields whose lookups find nothing keep
        ' that value.
        colReports = wFields.NewRow
        ' NewRow gives every column its default, DBNull here. Rows.Add makes the row part of the
        ' table, so Rows(0) of the first table exists for the caller to fill.
        wFields.Rows.Add(colReports)

        ' 基本情報データ
        ds.Tables.Add(Me.NkyShainInfoInputData.NkyBasicInfoData.M_NkyBasicInfo.Copy)

    End Sub

    ''' <summary>
    ''' Adds a String column. The caption repeats the column name, and the AutoIncrement, ReadOnly
    ''' and Unique settings restate the DataColumn defaults.
    ''' </summary>
    Private Sub MakeReportTableStructure(ByRef tbl As DataTable, _
                                         ByVal colName As String)
        Dim dstCol As New DataColumn()

        dstCol.DataType = Type.GetType("System.String")
        dstCol.ColumnName = colName
        dstCol.AutoIncrement = False
        dstCol.Caption = colName
        dstCol.ReadOnly = False
        dstCol.Unique = False
        tbl.Columns.Add(dstCol)
    End Sub

    ''' <summary>
    ''' Typed overload. Columns built here reject values that cannot convert to their type, which
    ''' String columns would accept.
    ''' </summary>
    Private Sub MakeReportTableStructure(ByRef tbl As DataTable, _
                                         ByVal colName As String, _
                                         ByVal colType As Integer)
        Dim dstCol As New DataColumn()

        ' Any colType other than 0 gives DateTime; there is no third type.
        If 0 = colType Then
            dstCol.DataType = Type.GetType("System.Int32")
        Else
            dstCol.DataType = Type.GetType("System.DateTime")
        End If
        dstCol.ColumnName = colName
        dstCol.AutoIncrement = False
        dstCol.Caption = colName
        dstCol.ReadOnly = False
        dstCol.Unique = False
        tbl.Columns.Add(dstCol)
    End Sub

    Public Sub SetRowDataToReportData(ByRef rowLine As DataRow, _
                                      ByVal kanriid As Integer, _
                                      ByRef resultData As NkyShainInfoInputResultData)
        ' Fills rowLine, as built by MakeReportEmptyDataSet, for one KanriID from resultData. Each
        ' block filters on KanriID and a fixed slot number: months 1 to 12, extra payments 1 to 5,
        ' dependants 1 to 10, free headings 1 to 5, accounts 1 and 2. A slot with no row leaves
        ' its columns DBNull. Names are looked up in the master sets of resultData, not Me.data.
        Dim shainInfoData As NkyShainInfoData
        Dim sh As DataRow()
        ' jimushoID and naibuID come from the user context and are used only to narrow the bank
        ' master lookup for the salary accounts.
        Dim jimushoID As String = Me.UserContext.JimushoID
        Dim nendo_B As DateTime
        Dim ymd_A As String
        Dim jigyonendo_B As String
        Dim naibuID As Integer = Me.UserContext.Komonsaki.NaibuID

        ' The apply date in yyyyMMdd form. Dates in this fixed-width form compare correctly as
        ' strings, and the commuting class lookups below rely on that.
        nendo_B = NkyCommon.GetApplyDate(DBNull.Value)
        ' ymd_A is the copy of the apply date that survives to the end, because nendo_B is
        ' reassigned in the commuting blocks.
        ymd_A = nendo_B.ToString("yyyyMMdd")

        ' 社員情報データ
        shainInfoData = resultData.NkyShainInfoData
        ' Only the first matching employee row is used.
        sh = shainInfoData.Tables(0).Select("KanriID = '" & kanriid & "'")
        Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow
        ' Without an employee row, every employee-based column, the master names and the commuting
        ' class stay DBNull. The blocks after this If still run against the other sets.
        If sh.Length > 0 Then
            shainInfoRow = CType(sh(0), NkyShainInfoData.M_NkyShainInfoRow)
            rowLine.Item("ShainNameFurigana") = shainInfoRow.NShainNameFurigana
            rowLine.Item("ShainName") = shainInfoRow.NShainName
            rowLine.Item("ShainCode") = shainInfoRow.NShainCode
            rowLine.Item("Seibetsu") = shainInfoRow.NSeibetsu
            ' Birthday goes into a DateTime column, as do the four employment dates below.
            rowLine.Item("Birthday") = shainInfoRow.NBirthday
            rowLine.Item("ShainStatus") = shainInfoRow.NShainStatus
            rowLine.Item("NyushaYmd") = shainInfoRow.NNyushaYmd
            rowLine.Item("TaishokuYmd") = shainInfoRow.NTaishokuYmd
            rowLine.Item("KyushokuStartYmd") = shainInfoRow.NKyushokuStartYmd
            rowLine.Item("KyushokuEndYmd") = shainInfoRow.NKyushokuEndYmd
            rowLine.Item("Biko") = shainInfoRow.NBiko
            rowLine.Item("ZipCode") = shainInfoRow.NZipCode
            rowLine.Item("Address1") = shainInfoRow.NAddress1
            rowLine.Item("Address2") = shainInfoRow.NAddress2
            rowLine.Item("Tel") = shainInfoRow.NTel
            rowLine.Item("ShiharaiKbn") = shainInfoRow.NShiharaiKbn
            rowLine.Item("ShortTimeWorkKbn") = shainInfoRow.NShortTimeWorkKbn
            rowLine.Item("HonShogaiKbn") = shainInfoRow.NHonShogaiKbn
            rowLine.Item("HonKafuKbn") = shainInfoRow.NHonKafuKbn
            rowLine.Item("HonGakuseiKbn") = shainInfoRow.NHonGakuseiKbn
            rowLine.Item("TsukinhiKeisanKbn") = shainInfoRow.NTsukinhiKeisanKbn
            rowLine.Item("Tsukinhi") = shainInfoRow.NTsukinhi
            rowLine.Item("KotsuTsukinhi") = shainInfoRow.NKotsuTsukinhi
            rowLine.Item("HendoTsukinhiInputKbn") = shainInfoRow.NHendoTsukinhiInputKbn
            rowLine.Item("YuukyuFuyoKbn") = shainInfoRow.NYuukyuFuyoKbn
            rowLine.Item("YuukyuKoushinTsuki") = shainInfoRow.NYuukyuKoushinTsuki
            rowLine.Item("YuukyuFuyoGendoNissu") = shainInfoRow.NYuukyuFuyoGendoNissu
            rowLine.Item("YuukyuKoushinKaishiNen") = shainInfoRow.NYuukyuKoushinKaishiNen
            rowLine.Item("YuukyuMinusKbn") = shainInfoRow.NYuukyuMinusKbn
            rowLine.Item("ZenkaiYuukyuFuyoNissu") = shainInfoRow.NZenkaiYuukyuFuyoNissu
            rowLine.Item("YuukyuKasanNissu") = shainInfoRow.NYuukyuKasanNissu

            ' 部門データ
            rowLine.Item("BukaCode") = shainInfoRow.NBukaCode
            Dim bukaData As NkyBukaData = resultData.NkyBukaData
            ' If the department is missing from the master, BukaCode is still written and BukaName
            ' stays DBNull. The job title, office, employment class and payment class lookups
            ' below follow the same rule.
            sh = bukaData.Tables(0).Select("BukaCode = '" & NullReplace.NStr(shainInfoRow.NBukaCode) & "'")
            Dim bukaRow As NkyBukaData.M_NkyBukaRow
            If sh.Length > 0 Then
                bukaRow = CType(sh(0), NkyBukaData.M_NkyBukaRow)
                rowLine.Item("BukaName") = bukaRow.NBukaName
            End If


            ' 役職データ
            Dim yakushokuData As NkyYakushokuData = resultData.NkyYakushokuData

            ' Unlike BukaCode and JigyoshoCode, YakushokuID is written only from the matched
            ' master row, so it stays DBNull when the job title is not in the master.
            sh = yakushokuData.Tables(0).Select("YakushokuID = '" & NullReplace.NInt(shainInfoRow.NYakushokuID) & "'")
            Dim nkyYakushokuRow As NkyYakushokuData.M_NkyYakushokuRow
            If sh.Length > 0 Then
                nkyYakushokuRow = CType(sh(0), NkyYakushokuData.M_NkyYakushokuRow)
                rowLine.Item("YakushokuID") = nkyYakushokuRow.NYakushokuID
                rowLine.Item("YakushokuName") = nkyYakushokuRow.NYakushokuName
            End If

            ' 事業所データ
            rowLine.Item("JigyoshoCode") = shainInfoRow.NJigyoshoCode
            Dim jigyoshoData As NkyJigyoshoData = resultData.NkyJigyoshoData
            ' JigyoshoCode is converted to Integer for the lookup but was written just above as it
            ' appears on the employee row.
            sh = jigyoshoData.Tables(0).Select("JigyoshoCode = '" & NullReplace.NInt(shainInfoRow.NJigyoshoCode) & "'")
            Dim nkyJigyoshoRow As NkyJigyoshoData.M_NkyJigyoshoRow
            If sh.Length > 0 Then
                nkyJigyoshoRow = CType(sh(0), NkyJigyoshoData.M_NkyJigyoshoRow)
                rowLine.Item("JigyoshoName") = nkyJigyoshoRow.NJigyoshoName
            End If

            ' 雇用区分データ
            Dim koyouKbnData As NkyKoyouKbnData = resultData.NkyKoyouKbnData

            ' Only the name is written for the employment class, because its ID has no report
            ' column.
            sh = koyouKbnData.Tables(0).Select("KoyouKbnID = '" & NullReplace.NInt(shainInfoRow.NKoyouKbnID) & "'")
            Dim nkyKoyouKbnRow As NkyKoyouKbnData.M_NkyKoyouKbnRow
            If sh.Length > 0 Then
                nkyKoyouKbnRow = CType(sh(0), NkyKoyouKbnData.M_NkyKoyouKbnRow)
                rowLine.Item("KoyouKbnName") = nkyKoyouKbnRow.NKoyouKbnName
            End If

            ' 支給区分データ
            Dim shikyuKbnData As NkyShikyuKbnData = resultData.NkyShikyuKbnData
            ' Payment class follows the same rule: only the name is written, found by the Integer
            ' form of the ID.
            sh = shikyuKbnData.Tables(0).Select("ShikyuKbnID = '" & NullReplace.NInt(shainInfoRow.NShikyuKbnID) & "'")
            Dim nkyShikyuKbnRow As NkyShikyuKbnData.M_NkyShikyuKbnRow
            If sh.Length > 0 Then
                nkyShikyuKbnRow = CType(sh(0), NkyShikyuKbnData.M_NkyShikyuKbnRow)
                rowLine.Item("ShikyuKbnName") = nkyShikyuKbnRow.NShikyuKbnName
            End If

            ' 通勤区分データ
            Dim tsukinKbnData As NkyTsukinKbnData = resultData.NkyTsukinKbnDataAll

            ' nendo_B is reused for the fiscal year start, then for each commuting class start
            ' date, so it no longer holds the apply date.
            nendo_B = Me.UserContext.Komonsaki.FromJigyoNendo

            ' Up to the fixed fiscal year, while the apply date is not after the fixed cutoff
            ' string, the class row is the one starting on the fixed start date. Otherwise it is
            ' the row whose StartYmd to EndYmd range covers the apply date. And evaluates both
            ' sides, and both must hold.
            If nendo_B.Year <= 2026 And ymd_A <= "20260331" Then
                ' In this branch the class row is found by its fixed start date alone, not by a
                ' date range.
                sh = tsukinKbnData.Tables(0).Select("TsukinKbnID = '" & NullReplace.NInt(shainInfoRow.NTsukinKbnID) & "' AND StartYmd = '20260401'")
            Else
                ' Here the class row is the one whose StartYmd to EndYmd range covers ymd_A, with
                ' both bounds included.
                sh = tsukinKbnData.Tables(0).Select("TsukinKbnID = '" & NullReplace.NInt(shainInfoRow.NTsukinKbnID) & "' AND StartYmd <= '" & ymd_A & "' AND EndYmd >= '" & ymd_A & "'")
            End If
            Dim nkyTsukinKbnRow As NkyTsukinKbnData.M_NkyTsukinKbnRow
            ' With no class row found, TsukinKbn stays DBNull.
            If sh.Length > 0 Then
                nkyTsukinKbnRow = CType(sh(0), NkyTsukinKbnData.M_NkyTsukinKbnRow)
                ' StartYmd holds yyyyMMdd as a number. Formatting it with "0000/00/00" inserts
                ' slashes so Date.Parse can read it. Subtracting one day gives the last day before
                ' the class took effect, for example the last day of the previous month for a
                ' class starting on the first.
                nendo_B = Date.Parse(Format(NullReplace.NInt(nkyTsukinKbnRow.StartYmd), "0000/00/00"))
                ' jigyonendo_B is the day before the found row starts, in yyyyMMdd form, ready for
                ' string comparison with ymd_A and EndYmd.
                jigyonendo_B = nendo_B.AddDays(-1).ToString("yyyyMMdd")
                ' If the apply date falls on or before that day, the name comes from the old class
                ' row. That row is found by TsukinKbnOldID and ends on that day.
                If ymd_A <= jigyonendo_B Then
                    ' 変更前データ
                    sh = tsukinKbnData.Tables(0).Select("TsukinKbnID = '" & nkyTsukinKbnRow.TsukinKbnOldID & "' AND EndYmd = '" & jigyonendo_B & "'")
                    ' This step expects the old row to exist. With no match, sh(0) throws and the
                    ' remaining blocks of this method do not run.
                    nkyTsukinKbnRow = CType(sh(0), NkyTsukinKbnData.M_NkyTsukinKbnRow)
                End If
                ' Written from whichever row was chosen, the current class or its predecessor.
                rowLine.Item("TsukinKbn") = nkyTsukinKbnRow.NTsukinKbnName
            End If
        End If

        '  自由項目名称データ

        Dim shainFreeKoumokuData As NkyShainFreeKoumokuData = resultData.NkyShainFreeKoumokuData
        ' For each heading slot, the employee's chosen item supplies FreeKoumokuID. The heading
        ' name is found by FreeMidashiID alone, and the item name needs both IDs.
        sh = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '1' AND KanriID = '" & kanriid & "'")
        Dim shainFreeKoumokuRow As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow
        Dim freeMidashiData As NkyFreeMidashiData
        Dim freeMidashiRow As NkyFreeMidashiData.M_NkyFreeMidashiRow
        Dim freeKoumokuData As NkyFreeKoumokuData
        Dim freeKoumokuRow As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
        ' Slot 1 is filled only when the employee has a chosen item for heading 1. Otherwise even
        ' the heading name is not written.
        If sh.Length > 0 Then
            If sh.Length > 0 Then
                shainFreeKoumokuRow = CType(sh(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)
                freeMidashiData = resultData.NkyFreeMidashiData
                sh = freeMidashiData.Tables(0).Select("FreeMidashiID = '1'")
                If sh.Length > 0 Then
                    freeMidashiRow = CType(sh(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    rowLine.Item("FreeMidashiName1") = freeMidashiRow.NFreeMidashiName
                End If

                freeKoumokuData = resultData.NkyFreeKoumokuData
                ' CStr turns the chosen FreeKoumokuID into the quoted filter value, and the match
                ' also requires FreeMidashiID 1.
                sh = freeKoumokuData.Tables(0).Select("FreeMidashiID = '1' AND FreeKoumokuID = '" & CStr(shainFreeKoumokuRow.FreeKoumokuID) & "'")
                If sh.Length > 0 Then
                    freeKoumokuRow = CType(sh(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                    rowLine.Item("FreeKoumokuName1") = freeKoumokuRow.NFreeKoumokuName
                End If
            End If
        End If

        ' Heading 2. Headings 3 to 5 below repeat the same two lookups with their own slot number
        ' and columns.
        sh = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '2' AND KanriID = '" & kanriid & "'")
        Dim shainFreeKoumokuRow2 As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow

        If sh.Length > 0 Then
            If sh.Length > 0 Then
                shainFreeKoumokuRow2 = CType(sh(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)
                freeMidashiData = resultData.NkyFreeMidashiData
                sh = freeMidashiData.Tables(0).Select("FreeMidashiID = '2'")
                Dim freeMidashiRow2 As NkyFreeMidashiData.M_NkyFreeMidashiRow
                If sh.Length > 0 Then
                    freeMidashiRow2 = CType(sh(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    rowLine.Item("FreeMidashiName2") = freeMidashiRow2.NFreeMidashiName
                End If


                freeKoumokuData = resultData.NkyFreeKoumokuData
                sh = freeKoumokuData.Tables(0).Select("FreeMidashiID = '2' AND FreeKoumokuID = '" & CStr(shainFreeKoumokuRow2.FreeKoumokuID) & "'")
                Dim freeKoumokuRow2 As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
                If sh.Length > 0 Then
                    freeKoumokuRow2 = CType(sh(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                    rowLine.Item("FreeKoumokuName2") = freeKoumokuRow2.NFreeKoumokuName
                End If

            End If
        End If

        sh = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '3' AND KanriID = '" & kanriid & "'")

        Dim shainFreeKoumokuRow3 As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow

        If sh.Length > 0 Then
            If sh.Length > 0 Then
                shainFreeKoumokuRow3 = CType(sh(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)
                freeMidashiData = resultData.NkyFreeMidashiData
                sh = freeMidashiData.Tables(0).Select("FreeMidashiID = '3'")
                Dim freeMidashiRow2 As NkyFreeMidashiData.M_NkyFreeMidashiRow
                If sh.Length > 0 Then
                    freeMidashiRow2 = CType(sh(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    rowLine.Item("FreeMidashiName3") = freeMidashiRow2.NFreeMidashiName
                End If

                freeKoumokuData = resultData.NkyFreeKoumokuData
                sh = freeKoumokuData.Tables(0).Select("FreeMidashiID = '3' AND FreeKoumokuID = '" & CStr(shainFreeKoumokuRow3.FreeKoumokuID) & "'")
                Dim freeKoumokuRow2 As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
                If sh.Length > 0 Then
                    freeKoumokuRow2 = CType(sh(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                    rowLine.Item("FreeKoumokuName3") = freeKoumokuRow2.NFreeKoumokuName
                End If
            End If
        End If

        sh = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '4' AND KanriID = '" & kanriid & "'")

        Dim shainFreeKoumokuRow4 As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow

        If sh.Length > 0 Then
            If sh.Length > 0 Then
                shainFreeKoumokuRow4 = CType(sh(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)
                freeMidashiData = resultData.NkyFreeMidashiData
                sh = freeMidashiData.Tables(0).Select("FreeMidashiID = '4'")
                Dim freeMidashiRow2 As NkyFreeMidashiData.M_NkyFreeMidashiRow
                If sh.Length > 0 Then
                    freeMidashiRow2 = CType(sh(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    rowLine.Item("FreeMidashiName4") = freeMidashiRow2.NFreeMidashiName
                End If

                freeKoumokuData = resultData.NkyFreeKoumokuData
                sh = freeKoumokuData.Tables(0).Select("FreeMidashiID = '4' AND FreeKoumokuID = '" & CStr(shainFreeKoumokuRow4.FreeKoumokuID) & "'")
                Dim freeKoumokuRow2 As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
                If sh.Length > 0 Then
                    freeKoumokuRow2 = CType(sh(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                    rowLine.Item("FreeKoumokuName4") = freeKoumokuRow2.NFreeKoumokuName
                End If

            End If
        End If

        ' Heading 5 is the last free slot. No report columns exist for a sixth.
        sh = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '5' AND KanriID = '" & kanriid & "'")

        Dim shainFreeKoumokuRow5 As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow

        If sh.Length > 0 Then
            If sh.Length > 0 Then
                shainFreeKoumokuRow5 = CType(sh(0), NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow)
                freeMidashiData = resultData.NkyFreeMidashiData
                sh = freeMidashiData.Tables(0).Select("FreeMidashiID = '5'")
                Dim freeMidashiRow2 As NkyFreeMidashiData.M_NkyFreeMidashiRow
                If sh.Length > 0 Then
                    freeMidashiRow2 = CType(sh(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    rowLine.Item("FreeMidashiName5") = freeMidashiRow2.NFreeMidashiName
                End If

                freeKoumokuData = resultData.NkyFreeKoumokuData
                sh = freeKoumokuData.Tables(0).Select("FreeMidashiID = '5' AND FreeKoumokuID = '" & CStr(shainFreeKoumokuRow5.FreeKoumokuID) & "'")
                Dim freeKoumokuRow2 As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
                If sh.Length > 0 Then
                    freeKoumokuRow2 = CType(sh(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                    rowLine.Item("FreeKoumokuName5") = freeKoumokuRow2.NFreeKoumokuName
                End If
            End If
        End If

        ' 定期支給日データ
        Dim shainKyuyoShikyubiData As NkyShainKyuyoShikyubiData = resultData.NkyShainKyuyoShikyubiData
        ' Each of the twelve month slots is filled only if a row with that Tsuki exists for the
        ' employee.
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '1' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        ' When several rows match month 1, for example rows with different StartYmd values, only
        ' the first one returned is used.
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            ' Tsukis1 takes the Tsuki value itself, so it reads 1 whenever the slot is filled.
            rowLine.Item("Tsukis1") = shainKyuyoShikyubiRow.NTsuki
            rowLine.Item("Shikyubis1") = shainKyuyoShikyubiRow.NShikyubi
        End If
        ' Month 2. The blocks for months 3 to 12 follow the same pattern.
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '2' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow2 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow2 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis2") = shainKyuyoShikyubiRow2.NTsuki
            rowLine.Item("Shikyubis2") = shainKyuyoShikyubiRow2.NShikyubi
        End If
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '3' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow3 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow3 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis3") = shainKyuyoShikyubiRow3.NTsuki
            rowLine.Item("Shikyubis3") = shainKyuyoShikyubiRow3.NShikyubi
        End If
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '4' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow4 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow4 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis4") = shainKyuyoShikyubiRow4.NTsuki
            rowLine.Item("Shikyubis4") = shainKyuyoShikyubiRow4.NShikyubi
        End If
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '5' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow5 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow5 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis5") = shainKyuyoShikyubiRow5.NTsuki
            rowLine.Item("Shikyubis5") = shainKyuyoShikyubiRow5.NShikyubi
        End If
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '6' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow6 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow6 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis6") = shainKyuyoShikyubiRow6.NTsuki
            rowLine.Item("Shikyubis6") = shainKyuyoShikyubiRow6.NShikyubi
        End If
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '7' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow7 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow7 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis7") = shainKyuyoShikyubiRow7.NTsuki
            rowLine.Item("Shikyubis7") = shainKyuyoShikyubiRow7.NShikyubi
        End If
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '8' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow8 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow8 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis8") = shainKyuyoShikyubiRow8.NTsuki
            rowLine.Item("Shikyubis8") = shainKyuyoShikyubiRow8.NShikyubi
        End If
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '9' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow9 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow9 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis9") = shainKyuyoShikyubiRow9.NTsuki
            rowLine.Item("Shikyubis9") = shainKyuyoShikyubiRow9.NShikyubi
        End If
        ' The filter compares Tsuki with '10' as a whole value, so rows for month 1 are not picked
        ' up here.
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '10' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow10 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow

        If sh.Length > 0 Then
            shainKyuyoShikyubiRow10 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis10") = shainKyuyoShikyubiRow10.NTsuki
            rowLine.Item("Shikyubis10") = shainKyuyoShikyubiRow10.NShikyubi
        End If
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '11' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow11 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow11 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis11") = shainKyuyoShikyubiRow11.NTsuki
            rowLine.Item("Shikyubis11") = shainKyuyoShikyubiRow11.NShikyubi
        End If
        ' Month 12 ends the regular payment slots.
        sh = shainKyuyoShikyubiData.Tables(0).Select("Tsuki = '12' AND KanriID = '" & kanriid & "'")
        Dim shainKyuyoShikyubiRow12 As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        If sh.Length > 0 Then
            shainKyuyoShikyubiRow12 = CType(sh(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow)
            rowLine.Item("Tsukis12") = shainKyuyoShikyubiRow12.NTsuki
            rowLine.Item("Shikyubis12") = shainKyuyoShikyubiRow12.NShikyubi
        End If

        ' 臨時支給日データ
        Dim shainShoyoShikyubiData As NkyShainShoyoShikyubiData = resultData.NkyShainShoyoShikyubiData
        ' Extra payment days are keyed by Kai 1 to 5, not by month.
        sh = shainShoyoShikyubiData.Tables(0).Select("Kai = '1' AND KanriID = '" & kanriid & "'")
        Dim shainShoyoShikyubiRow As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        If sh.Length > 0 Then
            shainShoyoShikyubiRow = CType(sh(0), NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow)
            ' Kait1 takes the Kai value itself, so it reads 1 whenever the slot is filled.
            rowLine.Item("Kait1") = shainShoyoShikyubiRow.NKai
            rowLine.Item("Shikyubit1") = shainShoyoShikyubiRow.NShikyubi
        End If
        sh = shainShoyoShikyubiData.Tables(0).Select("Kai = '2' AND KanriID = '" & kanriid & "'")
        Dim shainShoyoShikyubiRow2 As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        If sh.Length > 0 Then
            shainShoyoShikyubiRow2 = CType(sh(0), NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow)
            rowLine.Item("Kait2") = shainShoyoShikyubiRow2.NKai
            rowLine.Item("Shikyubit2") = shainShoyoShikyubiRow2.NShikyubi
        End If
        sh = shainShoyoShikyubiData.Tables(0).Select("Kai = '3' AND KanriID = '" & kanriid & "'")
        Dim shainShoyoShikyubiRow3 As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        If sh.Length > 0 Then
            shainShoyoShikyubiRow3 = CType(sh(0), NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow)
            rowLine.Item("Kait3") = shainShoyoShikyubiRow3.NKai
            rowLine.Item("Shikyubit3") = shainShoyoShikyubiRow3.NShikyubi
        End If
        sh = shainShoyoShikyubiData.Tables(0).Select("Kai = '4' AND KanriID = '" & kanriid & "'")
        Dim shainShoyoShikyubiRow4 As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        If sh.Length > 0 Then
            shainShoyoShikyubiRow4 = CType(sh(0), NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow)
            rowLine.Item("Kait4") = shainShoyoShikyubiRow4.NKai
            rowLine.Item("Shikyubit4") = shainShoyoShikyubiRow4.NShikyubi
        End If
        ' Extra payment slot 5 is the last. A Kai of 6 or more has no column and does not appear
        ' in the report.
        sh = shainShoyoShikyubiData.Tables(0).Select("Kai = '5' AND KanriID = '" & kanriid & "'")
        Dim shainShoyoShikyubiRow5 As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        If sh.Length > 0 Then
            shainShoyoShikyubiRow5 = CType(sh(0), NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow)
            rowLine.Item("Kait5") = shainShoyoShikyubiRow5.NKai
            rowLine.Item("Shikyubit5") = shainShoyoShikyubiRow5.NShikyubi
        End If

        ' 配偶者情報データ
        Dim haigushaData As NkyShainHaigushaData = resultData.NkyShainHaigushaData
        ' The spouse row is found by KanriID only, and the first match fills all six spouse
        ' columns.
        sh = haigushaData.Tables(0).Select("KanriID = '" & kanriid & "'")
        Dim haigushaRow As NkyShainHaigushaData.M_NkyShainHaigushaRow
        If sh.Length > 0 Then
            haigushaRow = CType(sh(0), NkyShainHaigushaData.M_NkyShainHaigushaRow)
            rowLine.Item("HaiKbn") = haigushaRow.NHaiKbn
            rowLine.Item("HaiName") = haigushaRow.NHaiName
            rowLine.Item("HaiBirthday") = haigushaRow.NHaiBirthday
            rowLine.Item("HaiKojoKbn") = haigushaRow.NHaiKojoKbn
            rowLine.Item("HaiRojinResultKbn") = haigushaRow.NHaiRojinResultKbn
            rowLine.Item("HaiShogaiKbn") = haigushaRow.NHaiShogaiKbn
        End If

        ' 扶養者情報データ
        Dim fuyoshaData As NkyShainFuyoshaData = resultData.NkyShainFuyoshaData
        ' Dependant slots 1 to 10 are keyed by FuyoID. The birthday columns for dependants were
        ' created as String in the report layout.
        sh = fuyoshaData.Tables(0).Select("FuyoID ='1' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn1") = fuyoshaRow.NFuyoKbn
            rowLine.Item("FuyoName1") = fuyoshaRow.NFuyoName
            rowLine.Item("FuyoZokugara1") = fuyoshaRow.NFuyoZokugara
            rowLine.Item("FuyoBirthday1") = fuyoshaRow.NFuyoBirthday
            rowLine.Item("FuyoResultKbn1") = fuyoshaRow.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn1") = fuyoshaRow.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn1") = fuyoshaRow.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn1") = fuyoshaRow.NFuyoTokuteiSpecialKojoKbn
        End If
        ' Dependant slots 2 to 10 repeat slot 1 with their own FuyoID and column suffix.
        sh = fuyoshaData.Tables(0).Select("FuyoID ='2' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow2 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow2 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn2") = fuyoshaRow2.NFuyoKbn
            rowLine.Item("FuyoName2") = fuyoshaRow2.NFuyoName
            rowLine.Item("FuyoZokugara2") = fuyoshaRow2.NFuyoZokugara
            rowLine.Item("FuyoBirthday2") = fuyoshaRow2.NFuyoBirthday
            rowLine.Item("FuyoResultKbn2") = fuyoshaRow2.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn2") = fuyoshaRow2.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn2") = fuyoshaRow2.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn2") = fuyoshaRow2.NFuyoTokuteiSpecialKojoKbn
        End If
        sh = fuyoshaData.Tables(0).Select("FuyoID ='3' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow3 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow3 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn3") = fuyoshaRow3.NFuyoKbn
            rowLine.Item("FuyoName3") = fuyoshaRow3.NFuyoName
            rowLine.Item("FuyoZokugara3") = fuyoshaRow3.NFuyoZokugara
            rowLine.Item("FuyoBirthday3") = fuyoshaRow3.NFuyoBirthday
            rowLine.Item("FuyoResultKbn3") = fuyoshaRow3.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn3") = fuyoshaRow3.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn3") = fuyoshaRow3.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn3") = fuyoshaRow3.NFuyoTokuteiSpecialKojoKbn
        End If
        sh = fuyoshaData.Tables(0).Select("FuyoID ='4' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow4 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow4 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn4") = fuyoshaRow4.NFuyoKbn
            rowLine.Item("FuyoName4") = fuyoshaRow4.NFuyoName
            rowLine.Item("FuyoZokugara4") = fuyoshaRow4.NFuyoZokugara
            rowLine.Item("FuyoBirthday4") = fuyoshaRow4.NFuyoBirthday
            rowLine.Item("FuyoResultKbn4") = fuyoshaRow4.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn4") = fuyoshaRow4.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn4") = fuyoshaRow4.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn4") = fuyoshaRow4.NFuyoTokuteiSpecialKojoKbn
        End If
        sh = fuyoshaData.Tables(0).Select("FuyoID ='5' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow5 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow5 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn5") = fuyoshaRow5.NFuyoKbn
            rowLine.Item("FuyoName5") = fuyoshaRow5.NFuyoName
            rowLine.Item("FuyoZokugara5") = fuyoshaRow5.NFuyoZokugara
            rowLine.Item("FuyoBirthday5") = fuyoshaRow5.NFuyoBirthday
            rowLine.Item("FuyoResultKbn5") = fuyoshaRow5.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn5") = fuyoshaRow5.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn5") = fuyoshaRow5.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn5") = fuyoshaRow5.NFuyoTokuteiSpecialKojoKbn
        End If
        sh = fuyoshaData.Tables(0).Select("FuyoID ='6' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow6 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow6 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn6") = fuyoshaRow6.NFuyoKbn
            rowLine.Item("FuyoName6") = fuyoshaRow6.NFuyoName
            rowLine.Item("FuyoZokugara6") = fuyoshaRow6.NFuyoZokugara
            rowLine.Item("FuyoBirthday6") = fuyoshaRow6.NFuyoBirthday
            rowLine.Item("FuyoResultKbn6") = fuyoshaRow6.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn6") = fuyoshaRow6.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn6") = fuyoshaRow6.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn6") = fuyoshaRow6.NFuyoTokuteiSpecialKojoKbn
        End If
        sh = fuyoshaData.Tables(0).Select("FuyoID ='7' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow7 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow7 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn7") = fuyoshaRow7.NFuyoKbn
            rowLine.Item("FuyoName7") = fuyoshaRow7.NFuyoName
            rowLine.Item("FuyoZokugara7") = fuyoshaRow7.NFuyoZokugara
            rowLine.Item("FuyoBirthday7") = fuyoshaRow7.NFuyoBirthday
            rowLine.Item("FuyoResultKbn7") = fuyoshaRow7.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn7") = fuyoshaRow7.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn7") = fuyoshaRow7.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn7") = fuyoshaRow7.NFuyoTokuteiSpecialKojoKbn
        End If
        sh = fuyoshaData.Tables(0).Select("FuyoID ='8' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow8 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow8 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn8") = fuyoshaRow8.NFuyoKbn
            rowLine.Item("FuyoName8") = fuyoshaRow8.NFuyoName
            rowLine.Item("FuyoZokugara8") = fuyoshaRow8.NFuyoZokugara
            rowLine.Item("FuyoBirthday8") = fuyoshaRow8.NFuyoBirthday
            rowLine.Item("FuyoResultKbn8") = fuyoshaRow8.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn8") = fuyoshaRow8.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn8") = fuyoshaRow8.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn8") = fuyoshaRow8.NFuyoTokuteiSpecialKojoKbn
        End If
        sh = fuyoshaData.Tables(0).Select("FuyoID ='9' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow9 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow9 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn9") = fuyoshaRow9.NFuyoKbn
            rowLine.Item("FuyoName9") = fuyoshaRow9.NFuyoName
            rowLine.Item("FuyoZokugara9") = fuyoshaRow9.NFuyoZokugara
            rowLine.Item("FuyoBirthday9") = fuyoshaRow9.NFuyoBirthday
            rowLine.Item("FuyoResultKbn9") = fuyoshaRow9.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn9") = fuyoshaRow9.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn9") = fuyoshaRow9.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn9") = fuyoshaRow9.NFuyoTokuteiSpecialKojoKbn
        End If
        ' FuyoID '10' is matched as a whole value, like the month filter, so slot 1 rows are not
        ' picked up.
        sh = fuyoshaData.Tables(0).Select("FuyoID ='10' AND KanriID = '" & kanriid & "'")
        Dim fuyoshaRow10 As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        If sh.Length > 0 Then
            fuyoshaRow10 = CType(sh(0), NkyShainFuyoshaData.M_NkyShainFuyoshaRow)
            rowLine.Item("FuyoKbn10") = fuyoshaRow10.NFuyoKbn
            rowLine.Item("FuyoName10") = fuyoshaRow10.NFuyoName
            rowLine.Item("FuyoZokugara10") = fuyoshaRow10.NFuyoZokugara
            rowLine.Item("FuyoBirthday10") = fuyoshaRow10.NFuyoBirthday
            rowLine.Item("FuyoResultKbn10") = fuyoshaRow10.NFuyoResultKbn
            rowLine.Item("FuyoDokyoKbn10") = fuyoshaRow10.NFuyoDokyoKbn
            rowLine.Item("FuyoShogaiKbn10") = fuyoshaRow10.NFuyoShogaiKbn
            rowLine.Item("FuyoTokuteiSpecialKojoKbn10") = fuyoshaRow10.NFuyoTokuteiSpecialKojoKbn
        End If

        ' 扶養人数
        Dim shainFuyoNinzuData As NkyShainFuyoNinzuData = resultData.NkyShainFuyoNinzuData
        ' Dependant counts come from the first row for the employee. FuyoTotal through
        ' KojoTaishogai are copied as stored, not recounted from the dependant slots.
        sh = shainFuyoNinzuData.Tables(0).Select("KanriID = '" & kanriid & "'")
        Dim shainFuyoNinzuRow As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow
        If sh.Length > 0 Then
            shainFuyoNinzuRow = CType(sh(0), NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow)
            rowLine.Item("Fuyosu") = shainFuyoNinzuRow.NFuyosu
            rowLine.Item("GensenFuyosu") = shainFuyoNinzuRow.NGensenFuyosu
            rowLine.Item("FuyoTotal") = shainFuyoNinzuRow.NFuyoTotal
            rowLine.Item("FuyoTokuteisu") = shainFuyoNinzuRow.NFuyoTokuteisu
            rowLine.Item("FuyoRojinsu") = shainFuyoNinzuRow.NFuyoRojinsu
            rowLine.Item("FuyoRoshinsu") = shainFuyoNinzuRow.NFuyoRoshinsu
            rowLine.Item("FuyoRoshingaisu") = shainFuyoNinzuRow.NFuyoRoshingaisu
            rowLine.Item("FuyoShogaiTotal") = shainFuyoNinzuRow.NFuyoShogaiTotal
            rowLine.Item("FuyoShogaiTokuSu") = shainFuyoNinzuRow.NFuyoShogaiTokuSu
            rowLine.Item("FuyoShogaiDotokuSu") = shainFuyoNinzuRow.NFuyoShogaiDotokuSu
            rowLine.Item("Nenshosu") = shainFuyoNinzuRow.NNenshosu
            rowLine.Item("KojoTaishogai") = shainFuyoNinzuRow.NKojoTaishogai
        End If

        '   健保・厚年情報
        Dim shainHokenData As NkyShainHokenData = resultData.NkyShainHokenData
        ' Only the first insurance row for the employee is read, and its codes are copied without
        ' any master lookup.
        sh = shainHokenData.Tables(0).Select("KanriID = '" & kanriid & "'")
        Dim shainHokenRow As NkyShainHokenData.M_NkyShainHokenRow
        If sh.Length > 0 Then
            shainHokenRow = CType(sh(0), NkyShainHokenData.M_NkyShainHokenRow)
            rowLine.Item("KenpoCode") = shainHokenRow.NKenpoCode
            rowLine.Item("KounenCode1") = shainHokenRow.NKounenCode1
            rowLine.Item("KounenCode2") = shainHokenRow.NKounenCode2
            rowLine.Item("KikinKanyushaCode") = shainHokenRow.NKikinKanyushaCode
            rowLine.Item("KoyouHihokenshaCode1") = shainHokenRow.NKoyouHihokenshaCode1
            rowLine.Item("KoyouHihokenshaCode2") = shainHokenRow.NKoyouHihokenshaCode2
            rowLine.Item("KoyouHihokenshaCode3") = shainHokenRow.NKoyouHihokenshaCode3
            rowLine.Item("RousaiTaishoshaKbn") = shainHokenRow.NRousaiTaishoshaKbn
        End If

        '   加入歴情報
        Dim shainKanyuRirekiData As NkyShainKanyuRirekiData
        shainKanyuRirekiData = resultData.NkyShainKanyuRirekiData
        ' Insurance types 1, 3, 4 and 5 each have a column group; there is no group for type 2.
        sh = shainKanyuRirekiData.Tables(0).Select("HokenShubetsu = '1' AND KanriID = '" & kanriid & "'")
        Dim shainKanyuRirekiRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
        ' HokenShubetsu1 takes the row's own type value, so it reads 1 whenever the group is
        ' filled.
        If sh.Length > 0 Then
            shainKanyuRirekiRow = CType(sh(0), NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow)
            rowLine.Item("HokenShubetsu1") = shainKanyuRirekiRow.NHokenShubetsu
            rowLine.Item("HihokenshaKbn1") = shainKanyuRirekiRow.NHihokenshaKbn
            rowLine.Item("ShikakuShutokuKbn1") = shainKanyuRirekiRow.NShikakuShutokuKbn
        End If
        sh = shainKanyuRirekiData.Tables(0).Select("HokenShubetsu = '3' AND KanriID = '" & kanriid & "'")
        Dim shainKanyuRirekiRow3 As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
        If sh.Length > 0 Then
            shainKanyuRirekiRow3 = CType(sh(0), NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow)
            rowLine.Item("HokenShubetsu3") = shainKanyuRirekiRow3.NHokenShubetsu
            rowLine.Item("HihokenshaKbn3") = shainKanyuRirekiRow3.NHihokenshaKbn
            rowLine.Item("ShikakuShutokuKbn3") = shainKanyuRirekiRow3.NShikakuShutokuKbn
        End If
        sh = shainKanyuRirekiData.Tables(0).Select("HokenShubetsu = '4' AND KanriID = '" & kanriid & "'")
        Dim shainKanyuRirekiRow4 As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
        If sh.Length > 0 Then
            shainKanyuRirekiRow4 = CType(sh(0), NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow)
            rowLine.Item("HokenShubetsu4") = shainKanyuRirekiRow4.NHokenShubetsu
            rowLine.Item("HihokenshaKbn4") = shainKanyuRirekiRow4.NHihokenshaKbn
            rowLine.Item("ShikakuShutokuKbn4") = shainKanyuRirekiRow4.NShikakuShutokuKbn
        End If
        sh = shainKanyuRirekiData.Tables(0).Select("HokenShubetsu = '5' AND KanriID = '" & kanriid & "'")
        Dim shainKanyuRirekiRow5 As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
        If sh.Length > 0 Then
            shainKanyuRirekiRow5 = CType(sh(0), NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow)
            rowLine.Item("HokenShubetsu5") = shainKanyuRirekiRow5.NHokenShubetsu
            rowLine.Item("HihokenshaKbn5") = shainKanyuRirekiRow5.NHihokenshaKbn
            rowLine.Item("ShikakuShutokuKbn5") = shainKanyuRirekiRow5.NShikakuShutokuKbn
        End If

        '   住民税情報
        Dim shainJyuminzeiData As NkyShainJyuminzeiData = resultData.NkyShainJyuminzeiData
        ' The resident tax row supplies the municipality code, which then drives the name lookup
        ' in the municipality master.
        sh = shainJyuminzeiData.Tables(0).Select("KanriID = '" & kanriid & "'")
        Dim shainJyuminzeiRow As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
        If sh.Length > 0 Then
            shainJyuminzeiRow = CType(sh(0), NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow)
            rowLine.Item("ShichosonCode") = shainJyuminzeiRow.NShichosonCode
            rowLine.Item("JyuminzeiKojinCode") = shainJyuminzeiRow.NJyuminzeiKojinCode

            ' 市町村データ
            Dim shichosonData As NkyShichosonData = resultData.NkyShichosonData
            ' The municipality name is looked up only when a resident tax row exists.
            sh = shichosonData.Tables(0).Select("ShichosonCode = '" & NullReplace.NStr(shainJyuminzeiRow.NShichosonCode) & "'")
            Dim shichosonRow As NkyShichosonData.M_NkyShichosonRow
            If sh.Length > 0 Then
                shichosonRow = CType(sh(0), NkyShichosonData.M_NkyShichosonRow)
                rowLine.Item("ShichosonName") = shichosonRow.NShichosonName
            End If
        End If

        '   通勤手当定期情報
        Dim shainTsukinTeikiData As NkyShainTsukinTeikiData = resultData.NkyShainTsukinTeikiData
        ' The full commuting class set is used here too, the same set the employee's commuting
        ' class came from.
        Dim nkyTsukinKbnDataAll As NkyTsukinKbnData = resultData.NkyTsukinKbnDataAll

        ' Commuter pass slot 1, found by TsukinTeikiID. Slots 2 and 3 below repeat the same steps.
        sh = shainTsukinTeikiData.Tables(0).Select("TsukinTeikiID = '1' AND KanriID = '" & kanriid & "'")

        Dim shainTsukinTeikiRow As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow

        If sh.Length > 0 Then
            shainTsukinTeikiRow = CType(sh(0), NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow)
            rowLine.Item("TeikiTsukisu1") = shainTsukinTeikiRow.NTeikiTsukisu
            rowLine.Item("TeikiShikyuTsuki1") = shainTsukinTeikiRow.NTeikiShikyuTsuki
            ' TeikiShikyu1 is an Int32 column.
            rowLine.Item("TeikiShikyu1") = shainTsukinTeikiRow.NTeikiShikyu
            rowLine.Item("TeikiShikyuKbn1") = shainTsukinTeikiRow.NTeikiShikyuKbn
            rowLine.Item("Bikop1") = shainTsukinTeikiRow.NBiko

            ' 通勤区分データ
            If Me.UserContext.Komonsaki.FromJigyoNendo.Year <= 2026 And ymd_A <= "20260331" Then
                ' Same date rule as the employee commuting class above, applied to each commuter
                ' pass slot.
                sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & NullReplace.NInt(shainTsukinTeikiRow.NTeikiTsukinKbn) & "' AND StartYmd = '20260401'")
            Else
                ' The year test above reads FromJigyoNendo directly, because by now nendo_B may
                ' hold a commuting class date from the employee block.
                sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & NullReplace.NInt(shainTsukinTeikiRow.NTeikiTsukinKbn) & "' AND StartYmd <= '" & ymd_A & "' AND EndYmd >= '" & ymd_A & "'")
            End If
            Dim nkyTsukinKbnRow1 As NkyTsukinKbnData.M_NkyTsukinKbnRow
            If sh.Length > 0 Then
                nkyTsukinKbnRow1 = CType(sh(0), NkyTsukinKbnData.M_NkyTsukinKbnRow)
                ' Same reuse of nendo_B as above. Here the previous day is computed in two steps;
                ' slots 2 and 3 do it in one chained call with the same result.
                nendo_B = Date.Parse(Format(NullReplace.NInt(nkyTsukinKbnRow1.StartYmd), "0000/00/00"))
                nendo_B = nendo_B.AddDays(-1)
                jigyonendo_B = nendo_B.ToString("yyyyMMdd")
                If ymd_A <= jigyonendo_B Then
                    ' 変更前データ
                    sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & nkyTsukinKbnRow1.TsukinKbnOldID & "' AND EndYmd = '" & jigyonendo_B & "'")
                    ' As for the employee class, the old row must exist, or sh(0) throws.
                    nkyTsukinKbnRow1 = CType(sh(0), NkyTsukinKbnData.M_NkyTsukinKbnRow)
                End If
                rowLine.Item("TeikiTsukinKbn1") = nkyTsukinKbnRow1.NTsukinKbnName
            End If
        End If

        sh = shainTsukinTeikiData.Tables(0).Select("TsukinTeikiID = '2' AND KanriID = '" & kanriid & "'")
        Dim shainTsukinTeikiRow2 As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow

        If sh.Length > 0 Then
            shainTsukinTeikiRow2 = CType(sh(0), NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow)
            rowLine.Item("TeikiTsukisu2") = shainTsukinTeikiRow2.NTeikiTsukisu
            rowLine.Item("TeikiShikyuTsuki2") = shainTsukinTeikiRow2.NTeikiShikyuTsuki
            rowLine.Item("TeikiShikyu2") = shainTsukinTeikiRow2.NTeikiShikyu
            rowLine.Item("TeikiShikyuKbn2") = shainTsukinTeikiRow2.NTeikiShikyuKbn
            rowLine.Item("Bikop2") = shainTsukinTeikiRow2.NBiko

            ' 通勤区分データ
            If Me.UserContext.Komonsaki.FromJigyoNendo.Year <= 2026 And ymd_A <= "20260331" Then
                sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & NullReplace.NInt(shainTsukinTeikiRow2.NTeikiTsukinKbn) & "' AND StartYmd = '20260401'")
            Else
                sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & NullReplace.NInt(shainTsukinTeikiRow2.NTeikiTsukinKbn) & "' AND StartYmd <= '" & ymd_A & "' AND EndYmd >= '" & ymd_A & "'")
            End If
            Dim nkyTsukinKbnRow2 As NkyTsukinKbnData.M_NkyTsukinKbnRow
            If sh.Length > 0 Then
                nkyTsukinKbnRow2 = CType(sh(0), NkyTsukinKbnData.M_NkyTsukinKbnRow)
                nendo_B = Date.Parse(Format(NullReplace.NInt(nkyTsukinKbnRow2.StartYmd), "0000/00/00")).AddDays(-1)
                jigyonendo_B = nendo_B.ToString("yyyyMMdd")
                If ymd_A <= jigyonendo_B Then
                    ' 変更前データ
                    sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & nkyTsukinKbnRow2.TsukinKbnOldID & "' AND EndYmd = '" & jigyonendo_B & "'")
                    nkyTsukinKbnRow2 = CType(sh(0), NkyTsukinKbnData.M_NkyTsukinKbnRow)
                End If
                rowLine.Item("TeikiTsukinKbn2") = nkyTsukinKbnRow2.NTsukinKbnName
            End If
        End If

        sh = shainTsukinTeikiData.Tables(0).Select("TsukinTeikiID = '3' AND KanriID = '" & kanriid & "'")
        Dim shainTsukinTeikiRow3 As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow

        If sh.Length > 0 Then
            shainTsukinTeikiRow3 = CType(sh(0), NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow)
            rowLine.Item("TeikiTsukisu3") = shainTsukinTeikiRow3.NTeikiTsukisu
            rowLine.Item("TeikiShikyuTsuki3") = shainTsukinTeikiRow3.NTeikiShikyuTsuki
            rowLine.Item("TeikiShikyu3") = shainTsukinTeikiRow3.NTeikiShikyu
            rowLine.Item("TeikiShikyuKbn3") = shainTsukinTeikiRow3.NTeikiShikyuKbn
            rowLine.Item("Bikop3") = shainTsukinTeikiRow3.NBiko

            ' 通勤区分データ
            If Me.UserContext.Komonsaki.FromJigyoNendo.Year <= 2026 And ymd_A <= "20260331" Then
                sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & NullReplace.NInt(shainTsukinTeikiRow3.NTeikiTsukinKbn) & "' AND StartYmd = '20260401'")
            Else
                sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & NullReplace.NInt(shainTsukinTeikiRow3.NTeikiTsukinKbn) & "' AND StartYmd <= '" & ymd_A & "' AND EndYmd >= '" & ymd_A & "'")
            End If
            Dim nkyTsukinKbnRow3 As NkyTsukinKbnData.M_NkyTsukinKbnRow
            If sh.Length > 0 Then
                nkyTsukinKbnRow3 = CType(sh(0), NkyTsukinKbnData.M_NkyTsukinKbnRow)
                nendo_B = Date.Parse(Format(NullReplace.NInt(nkyTsukinKbnRow3.StartYmd), "0000/00/00")).AddDays(-1)
                jigyonendo_B = nendo_B.ToString("yyyyMMdd")
                If ymd_A <= jigyonendo_B Then
                    ' 変更前データ
                    sh = nkyTsukinKbnDataAll.Tables(0).Select("TsukinKbnID = '" & nkyTsukinKbnRow3.TsukinKbnOldID & "' AND EndYmd = '" & jigyonendo_B & "'")
                    nkyTsukinKbnRow3 = CType(sh(0), NkyTsukinKbnData.M_NkyTsukinKbnRow)
                End If
                rowLine.Item("TeikiTsukinKbn3") = nkyTsukinKbnRow3.NTsukinKbnName
            End If
        End If

        '   振込情報
        Dim shainFurikomiKozaData As NkyShainFurikomiKozaData = resultData.NkyShainFurikomiKozaData

        ' Salary accounts, KyuyoShoyoKbn '1', fill groups 1 and 2. They also fill the shared
        ' FurikomiBankID and bank columns from the transfer bank master, limited to the current
        ' JimushoID and NaibuID.
        sh = shainFurikomiKozaData.Tables(0).Select("FurikomiKozaID = '1' AND KyuyoShoyoKbn = '1' AND KanriID = '" & kanriid & "'")
        Dim shainFurikomiKozaRow As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow

        If sh.Length > 0 Then
            shainFurikomiKozaRow = CType(sh(0), NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow)

            ' Account group 1 is filled from the account row itself, before and apart from the
            ' bank master lookup.
            rowLine.Item("BankName1") = shainFurikomiKozaRow.NBankName
            rowLine.Item("ShitenName1") = shainFurikomiKozaRow.NShitenName
            rowLine.Item("KozaShubetsu1") = shainFurikomiKozaRow.NKozaShubetsu
            rowLine.Item("KozaCode1") = shainFurikomiKozaRow.NKozaCode
            rowLine.Item("FurikomiKozaID1") = shainFurikomiKozaRow.NFurikomiKozaID

            Dim furikomiBankData As NkyFurikomiBankData = resultData.NkyFurikomiBankData
            Dim furinf As NkyFurikomiBankData.M_NkyFurikomiBankRow
            ' The bank master row must match the bank ID together with the current JimushoID and
            ' NaibuID.
            sh = furikomiBankData.Tables(0).Select("FurikomiBankID = '" & NullReplace.NInt(shainFurikomiKozaRow.NFurikomiBankID) & "' AND JimushoID = '" & jimushoID _
                                                    & "' AND NaibuID = '" & naibuID & "'")
            If sh.Length > 0 Then
                furinf = CType(sh(0), NkyFurikomiBankData.M_NkyFurikomiBankRow)

                ' FurikomiBankID is written only when the master row is found, unlike the account
                ' group columns above.
                rowLine.Item("FurikomiBankID") = shainFurikomiKozaRow.NFurikomiBankID
                rowLine.Item("BankName") = furinf.NBankName
                rowLine.Item("ShitenName") = furinf.NShitenName
                rowLine.Item("KozaShubetsu") = furinf.NKozaShubetsu
                rowLine.Item("KozaCode") = furinf.NKozaCode

            End If
        End If

        ' Salary account 2 fills group 2 in the same way as account 1.
        sh = shainFurikomiKozaData.Tables(0).Select("FurikomiKozaID = '2' AND KyuyoShoyoKbn = '1'  AND KanriID = '" & kanriid & "'")
        Dim shainFurikomiKozaRow2 As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow

        If sh.Length > 0 Then
            shainFurikomiKozaRow2 = CType(sh(0), NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow)

            rowLine.Item("BankName2") = shainFurikomiKozaRow2.NBankName
            rowLine.Item("ShitenName2") = shainFurikomiKozaRow2.NShitenName
            rowLine.Item("KozaShubetsu2") = shainFurikomiKozaRow2.NKozaShubetsu
            rowLine.Item("KozaCode2") = shainFurikomiKozaRow2.NKozaCode
            rowLine.Item("FurikomiKozaID2") = shainFurikomiKozaRow2.NFurikomiKozaID

            Dim furikomiBankData As NkyFurikomiBankData = resultData.NkyFurikomiBankData
            Dim furinf As NkyFurikomiBankData.M_NkyFurikomiBankRow
            sh = furikomiBankData.Tables(0).Select("FurikomiBankID = '" & NullReplace.NInt(shainFurikomiKozaRow2.NFurikomiBankID) & "' AND JimushoID = '" & jimushoID _
                                                   & "' AND NaibuID = '" & naibuID & "'")
            If sh.Length > 0 Then
                furinf = CType(sh(0), NkyFurikomiBankData.M_NkyFurikomiBankRow)

                ' If both salary accounts resolve a bank, this second one overwrites the shared
                ' bank columns.
                rowLine.Item("FurikomiBankID") = shainFurikomiKozaRow2.NFurikomiBankID
                rowLine.Item("BankName") = furinf.NBankName
                rowLine.Item("ShitenName") = furinf.NShitenName
                rowLine.Item("KozaShubetsu") = furinf.NKozaShubetsu
                rowLine.Item("KozaCode") = furinf.NKozaCode

            End If
        End If

        ' Bonus accounts, KyuyoShoyoKbn '2', fill groups 3 and 4 only; no bank master lookup is
        ' made for them.
        sh = shainFurikomiKozaData.Tables(0).Select("FurikomiKozaID = '1' AND KyuyoShoyoKbn = '2' AND KanriID = '" & kanriid & "'")
        Dim shainFurikomiKozaRow3 As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow

        If sh.Length > 0 Then
            shainFurikomiKozaRow3 = CType(sh(0), NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow)

            rowLine.Item("BankName3") = shainFurikomiKozaRow3.NBankName
            rowLine.Item("ShitenName3") = shainFurikomiKozaRow3.NShitenName
            rowLine.Item("KozaShubetsu3") = shainFurikomiKozaRow3.NKozaShubetsu
            rowLine.Item("KozaCode3") = shainFurikomiKozaRow3.NKozaCode
            rowLine.Item("FurikomiKozaID3") = shainFurikomiKozaRow3.NFurikomiKozaID
        End If

        ' Bonus account 2 fills group 4. No other column in the row depends on it.
        sh = shainFurikomiKozaData.Tables(0).Select("FurikomiKozaID = '2' AND KyuyoShoyoKbn = '2'  AND KanriID = '" & kanriid & "'")
        Dim shainFurikomiKozaRow4 As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow

        If sh.Length > 0 Then
            shainFurikomiKozaRow4 = CType(sh(0), NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow)

            rowLine.Item("BankName4") = shainFurikomiKozaRow4.NBankName
            rowLine.Item("ShitenName4") = shainFurikomiKozaRow4.NShitenName
            rowLine.Item("KozaShubetsu4") = shainFurikomiKozaRow4.NKozaShubetsu
            rowLine.Item("KozaCode4") = shainFurikomiKozaRow4.NKozaCode
            rowLine.Item("FurikomiKozaID4") = shainFurikomiKozaRow4.NFurikomiKozaID
        End If
    End Sub

    Public Function GetSyaYinNyuyokuKodoHosiki() As String
        Dim basicInfoData As NkyBasicInfoData = Me.data.NkyBasicInfoData

        ' Returns NShainKbn from the first basic info row, or "0" when the table is empty. Closing
        ' requires a ShainName before saving only when this returns "1".
        If (basicInfoData.Tables(0).Rows.Count > 0) Then
            Dim basicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow = _
                CType(basicInfoData.Tables(0).Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)
            GetSyaYinNyuyokuKodoHosiki = NullReplace.NStr(basicInfoRow.NShainKbn)
        Else
            GetSyaYinNyuyokuKodoHosiki = "0"
        End If
    End Function

#End Region

#Region "ノードの作成"

    Private Sub SetNode()

        ' The root node has no page of its own. Each child key is also the page name passed as the
        ' third argument. The basic info key must stay as written, because the selection at the
        ' end of this method finds the node by that key.
        MyBase.NodeAdd("frmNkyShainInfoInput", "社員情報", String.Empty, Nothing, Nothing, NodeStyle.Default, System.Windows.Forms.CheckState.Indeterminate, Nothing, False)
        ' Every child names the root key as its parent and uses NodeStyle.Standard and
        ' CheckState.Checked. The root uses NodeStyle.Default and CheckState.Indeterminate, and
        ' has no parent.
        MyBase.NodeAdd("frmNkyShainBasicInfo", "基本情報", "frmNkyShainBasicInfo", Nothing, Nothing, NodeStyle.Standard, System.Windows.Forms.CheckState.Checked, "frmNkyShainInfoInput", True)
        MyBase.NodeAdd("frmNkyShainFuyoInfo", "扶養情報", "frmNkyShainFuyoInfo", Nothing, Nothing, NodeStyle.Standard, System.Windows.Forms.CheckState.Checked, "frmNkyShainInfoInput", True)
        MyBase.NodeAdd("frmNkyShainTankaInfo", "給与単価情報", "frmNkyShainTankaInfo", Nothing, Nothing, NodeStyle.Standard, System.Windows.Forms.CheckState.Checked, "frmNkyShainInfoInput", True)
        MyBase.NodeAdd("frmNkyShainShahoInfo", "社保情報", "frmNkyShainShahoInfo", Nothing, Nothing, NodeStyle.Standard, System.Windows.Forms.CheckState.Checked, "frmNkyShainInfoInput", True)
        MyBase.NodeAdd("frmNkyShainZeiInfo", "税情報", "frmNkyShainZeiInfo", Nothing, Nothing, NodeStyle.Standard, System.Windows.Forms.CheckState.Checked, "frmNkyShainInfoInput", True)
        MyBase.NodeAdd("frmNkyShainTsukinInfo", "通勤手当情報", "frmNkyShainTsukinInfo", Nothing, Nothing, NodeStyle.Standard, System.Windows.Forms.CheckState.Checked, "frmNkyShainInfoInput", True)
        ' This node is the only one whose fifth argument is a control name, txtShitenName, rather
        ' than Nothing.
        MyBase.NodeAdd("frmNkyShainFurikomiInfo", "振込情報", "frmNkyShainFurikomiInfo", Nothing, "txtShitenName", NodeStyle.Standard, System.Windows.Forms.CheckState.Checked, "frmNkyShainInfoInput", True)
        ' Last of the eight child nodes.
        MyBase.NodeAdd("frmNkyShainYukyuInfo", "有休情報", "frmNkyShainYukyuInfo", Nothing, Nothing, NodeStyle.Standard, System.Windows.Forms.CheckState.Checked, "frmNkyShainInfoInput", True)

        ' ノードをすべて展開する
        Me.treBase.ExpandAll()

        ' 基本情報をフォーカスする
        Me.treBase.Nodes(0).Nodes("frmNkyShainBasicInfo").Selected = True
    End Sub

#End Region

#Region "処理保留中"

    Public Sub MyClose()
        ' Exceptions from CloseMe are shown to the user and are not rethrown.
        Try
            MyBase.CloseMe()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "データ更新チェック"

    ''' <summary>
    ''' Keeps the baseline that MasterDataUpdateCheck compares against. If the baseline and the
    ''' incoming data both hold an employee row with the same KanriID, the old baseline is kept.
    ''' Edits made since that employee was first loaded therefore still count as changes after a
    ''' save and reload. Otherwise the baseline is rebuilt from copies of the incoming sets, so
    ''' later edits to Me.data cannot change it. Me.initDataTemp must be set before the first call;
    ''' Load does this with the mode 5 fetch.
    ''' </summary>
    Public Sub SetInitDataTemp(ByVal nextInitData As NkyShainInfoInputResultData)
        ' AndAlso stops at the first false test, so M_NkyShainInfo(0) is read only when both
        ' tables have rows. Example: a baseline with KanriID 7 and incoming data with KanriID 7
        ' keep the baseline. Incoming KanriID 9, or an empty table on either side, rebuilds it.
        If (0 < Me.initDataTemp.NkyShainInfoData.M_NkyShainInfo.Count) AndAlso _
                (0 < nextInitData.NkyShainInfoData.M_NkyShainInfo.Count) AndAlso _
                (Me.initDataTemp.NkyShainInfoData.M_NkyShainInfo(0).KanriID = nextInitData.NkyShainInfoData.M_NkyShainInfo(0).KanriID) Then
            Exit Sub
        End If
        ' Only the sets copied below get a baseline. The free item and bank transfer account sets
        ' are not copied, and MasterDataUpdateCheck does not compare them either.
        Me.initDataTemp = New NkyShainInfoInputResultData
        ' Each Copy duplicates schema and rows, and CType casts the result back to the typed set.
        ' The baseline therefore holds its own rows, which edits to Me.data cannot reach.
        Me.initDataTemp.NkyShainInfoData = CType(nextInitData.NkyShainInfoData.Copy, NkyShainInfoData)
        Me.initDataTemp.NkyShainKyuyoShikyubiData = CType(nextInitData.NkyShainKyuyoShikyubiData.Copy, NkyShainKyuyoShikyubiData)
        Me.initDataTemp.NkyShainShoyoShikyubiData = CType(nextInitData.NkyShainShoyoShikyubiData.Copy, NkyShainShoyoShikyubiData)
        Me.initDataTemp.NkyShainHaigushaData = CType(nextInitData.NkyShainHaigushaData.Copy, NkyShainHaigushaData)
        Me.initDataTemp.NkyShainFuyoshaData = CType(nextInitData.NkyShainFuyoshaData.Copy, NkyShainFuyoshaData)
        Me.initDataTemp.NkyShainFuyoNinzuData = CType(nextInitData.NkyShainFuyoNinzuData.Copy, NkyShainFuyoNinzuData)
        Me.initDataTemp.NkyShainKyuyoTankaData = CType(nextInitData.NkyShainKyuyoTankaData.Copy, NkyShainKyuyoTankaData)
        Me.initDataTemp.NkyShainKyuyoShikyuData = CType(nextInitData.NkyShainKyuyoShikyuData.Copy, NkyShainKyuyoShikyuData)
        Me.initDataTemp.NkyShainKyuyoKojoData = CType(nextInitData.NkyShainKyuyoKojoData.Copy, NkyShainKyuyoKojoData)
        Me.initDataTemp.NkyShainShoyoShikyuData = CType(nextInitData.NkyShainShoyoShikyuData.Copy, NkyShainShoyoShikyuData)
        Me.initDataTemp.NkyShainShoyoKojoData = CType(nextInitData.NkyShainShoyoKojoData.Copy, NkyShainShoyoKojoData)
        Me.initDataTemp.NkyShainHokenData = CType(nextInitData.NkyShainHokenData.Copy, NkyShainHokenData)
        Me.initDataTemp.NkyShainToukyuRirekiData = CType(nextInitData.NkyShainToukyuRirekiData.Copy, NkyShainToukyuRirekiData)
        Me.initDataTemp.NkyShainKanyuRirekiData = CType(nextInitData.NkyShainKanyuRirekiData.Copy, NkyShainKanyuRirekiData)
        Me.initDataTemp.NkyShainJyuminzeiData = CType(nextInitData.NkyShainJyuminzeiData.Copy, NkyShainJyuminzeiData)
        Me.initDataTemp.NkyShainTsukinTeikiData = CType(nextInitData.NkyShainTsukinTeikiData.Copy, NkyShainTsukinTeikiData)
        Me.initDataTemp.NkyShainRyoritsuData = CType(nextInitData.NkyShainRyoritsuData.Copy, NkyShainRyoritsuData)
        Me.initDataTemp.NkyGensenData = CType(nextInitData.NkyGensenData.Copy, NkyGensenData)
    End Sub

    ''' <summary>
    ''' データ更新チェックを行う。
    ''' </summary>
    Public Sub ShainInputDataUpdateCheck()
        ' 社員情報が存在する場合のみチェックする
        If 0 < Me.data.NkyShainInfoData.M_NkyShainInfo.Count Then
            ' Only the first employee row is checked. GetShainData loads Me.data one KanriID at a
            ' time.
            Dim kanriId As Integer = Me.data.NkyShainInfoData.M_NkyShainInfo(0).KanriID
            ' Employees missing from the baseline list are never tracked. An employee already
            ' flagged is not checked again, so UpdateKanriIDList holds each KanriID at most once.
            ' The force flag is cleared on this path too.
            If (Me.CheckKanriIDList.IndexOf(kanriId) = -1) OrElse _
                (Me.UpdateKanriIDList.IndexOf(kanriId) <> -1) Then
                ' チェック対象とならないカンリIDの場合
                ' または既に更新されたカンリIDの場合
                Me.ChangeKoumokuKeisanKbn = False
                Exit Sub

            End If

            ' マスタデータの更新判定
            If Me.ChangeKoumokuKeisanKbn OrElse Me.MasterDataUpdateCheck Then
                ' The IndexOf test is a second guard against duplicates. The early exit above
                ' already skips employees that are flagged.
                If Me.UpdateKanriIDList.IndexOf(kanriId) = -1 Then
                    Me.UpdateKanriIDList.Add(kanriId)
                End If
            End If
        End If
        ' Cleared on every path, including when no employee row exists, so a forced flag applies
        ' to one check only.
        Me.ChangeKoumokuKeisanKbn = False
    End Sub

    ''' <summary>
    ''' マスターデータが更新されているかを判定する。
    ''' </summary>
    ''' <returns>True:更新されている、False:更新されていない</returns>
    Private Function MasterDataUpdateCheck() As Boolean
        ' 社員情報
        Dim orgShainInfo As NkyShainInfoData.M_NkyShainInfoRow = Me.initDataTemp.NkyShainInfoData.M_NkyShainInfo(0)
        ' Returns True at the first field that differs, and False only when every compared field
        ' matches. Both sides are read through index 0, so these sets each need at least one row
        ' in both the baseline and Me.data: employee, spouse, dependant count, insurance, grade
        ' history and resident tax. An empty set makes the indexing throw.
        Dim newShainInfo As NkyShainInfoData.M_NkyShainInfoRow = Me.data.NkyShainInfoData.M_NkyShainInfo(0)
        ' Text fields are compared with Equals, an exact comparison, so even a trailing space
        ' counts as a change here, unlike BukaCode below.
        If Not orgShainInfo.ShainCode.Equals(newShainInfo.ShainCode) Then Return True
        If Not orgShainInfo.ShainName.Equals(newShainInfo.ShainName) Then Return True
        If Not orgShainInfo.ShainNameFurigana.Equals(newShainInfo.ShainNameFurigana) Then Return True
        If Not orgShainInfo.Seibetsu.Equals(newShainInfo.Seibetsu) Then Return True
        ' Numeric IDs are compared with the <> operator.
        If orgShainInfo.YakushokuID <> newShainInfo.YakushokuID Then Return True
        ' Date.Compare is reached only when both dates are present; a null on either side goes
        ' through the branch above. The same pattern repeats for every optional date below.
        If orgShainInfo.IsBirthdayNull OrElse newShainInfo.IsBirthdayNull Then
            If orgShainInfo.NBirthday IsNot newShainInfo.NBirthday Then
                Return True
            End If
        Else
            ' Date.Compare treats two dates as equal only when they match to the tick, time of day
            ' included.
            If Not Date.Compare(orgShainInfo.Birthday, newShainInfo.Birthday).Equals(0) Then
                Return True
            End If
        End If
        If orgShainInfo.JigyoshoCode <> newShainInfo.JigyoshoCode Then Return True
        ' TrimEnd lets a padded and an unpadded department code match, so "01  " equals "01".
        ' Leading spaces still count as a difference.
        If Not orgShainInfo.BukaCode.TrimEnd().Equals(newShainInfo.BukaCode.TrimEnd()) Then Return True
        If orgShainInfo.KoyouKbnID <> newShainInfo.KoyouKbnID Then Return True
        If orgShainInfo.ShikyuKbnID <> newShainInfo.ShikyuKbnID Then Return True
        If Not orgShainInfo.ShiharaiKbn.Equals(newShainInfo.ShiharaiKbn) Then Return True
        ' Hire, retirement and leave dates follow the same pattern as Birthday: the null test
        ' first, then Date.Compare.
        If orgShainInfo.IsNyushaYmdNull OrElse newShainInfo.IsNyushaYmdNull Then
            If orgShainInfo.NNyushaYmd IsNot newShainInfo.NNyushaYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgShainInfo.NyushaYmd, newShainInfo.NyushaYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgShainInfo.IsTaishokuYmdNull OrElse newShainInfo.IsTaishokuYmdNull Then
            If orgShainInfo.NTaishokuYmd IsNot newShainInfo.NTaishokuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgShainInfo.TaishokuYmd, newShainInfo.TaishokuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgShainInfo.IsKyushokuStartYmdNull OrElse newShainInfo.IsKyushokuStartYmdNull Then
            If orgShainInfo.NKyushokuStartYmd IsNot newShainInfo.NKyushokuStartYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgShainInfo.KyushokuStartYmd, newShainInfo.KyushokuStartYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgShainInfo.IsKyushokuEndYmdNull OrElse newShainInfo.IsKyushokuEndYmdNull Then
            If orgShainInfo.NKyushokuEndYmd IsNot newShainInfo.NKyushokuEndYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgShainInfo.KyushokuEndYmd, newShainInfo.KyushokuEndYmd).Equals(0) Then
                Return True
            End If
        End If
        ' A changed ShainStatus counts as a change. The same field also decides which F7 and F8
        ' subset the employee falls in.
        If Not orgShainInfo.ShainStatus.Equals(newShainInfo.ShainStatus) Then Return True
        If Not orgShainInfo.HonShogaiKbn.Equals(newShainInfo.HonShogaiKbn) Then Return True
        If Not orgShainInfo.HonKafuKbn.Equals(newShainInfo.HonKafuKbn) Then Return True
        If orgShainInfo.HonGakuseiKbn <> newShainInfo.HonGakuseiKbn Then Return True
        If orgShainInfo.KounaiinKbn <> newShainInfo.KounaiinKbn Then Return True
        If Not orgShainInfo.ZeigakuhyoKbn.Equals(newShainInfo.ZeigakuhyoKbn) Then Return True
        If Not orgShainInfo.TsukinhiKeisanKbn.Equals(newShainInfo.TsukinhiKeisanKbn) Then Return True
        ' Commuting allowance settings, from here to TsukinKbnID, are compared field by field.
        If orgShainInfo.Tsukinhi <> newShainInfo.Tsukinhi Then Return True
        If Not orgShainInfo.TsukinhiKoumokuKbn.Equals(newShainInfo.TsukinhiKoumokuKbn) Then Return True
        If orgShainInfo.TsukinhiKoumokuID <> newShainInfo.TsukinhiKoumokuID Then Return True
        If orgShainInfo.TsukinhiJyogen <> newShainInfo.TsukinhiJyogen Then Return True
        If orgShainInfo.TsukinKyori <> newShainInfo.TsukinKyori Then Return True
        If orgShainInfo.TsukinKbnID <> newShainInfo.TsukinKbnID Then Return True
        ' The paid leave fields close the employee row comparison.
        If orgShainInfo.YuukyuFuyoKbn <> newShainInfo.YuukyuFuyoKbn Then Return True
        If orgShainInfo.YuukyuKoushinTsuki <> newShainInfo.YuukyuKoushinTsuki Then Return True
        If orgShainInfo.YuukyuFuyoGendoNissu <> newShainInfo.YuukyuFuyoGendoNissu Then Return True
        If orgShainInfo.YuukyuKoushinKaishiNen <> newShainInfo.YuukyuKoushinKaishiNen Then Return True
        If orgShainInfo.YuukyuMinusKbn <> newShainInfo.YuukyuMinusKbn Then Return True
        If orgShainInfo.YuukyuKasanNissu <> newShainInfo.YuukyuKasanNissu Then Return True
        If orgShainInfo.ZenkaiYuukyuFuyoNissu <> newShainInfo.ZenkaiYuukyuFuyoNissu Then Return True
        If orgShainInfo.YuukyuFuyoGendoNissuKei <> newShainInfo.YuukyuFuyoGendoNissuKei Then Return True
        If orgShainInfo.YuukyuFurikaeKbn <> newShainInfo.YuukyuFurikaeKbn Then Return True
        If orgShainInfo.JikanYuukyuFuyoKbn <> newShainInfo.JikanYuukyuFuyoKbn Then Return True
        ' At this point every employee row field compared above has matched. The remaining checks
        ' look at the other sets.
        If orgShainInfo.JikanYuukyuFuyoNissu <> newShainInfo.JikanYuukyuFuyoNissu Then Return True


        ' 定期支給日情報
        For Each newRow As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow In Me.data.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi
            ' Rows are matched on the full key, including StartYmd. A new row with no baseline
            ' match is skipped, so an added row, or one whose StartYmd changed, does not count as
            ' a change. Baseline rows that are gone from Me.data are never visited, because the
            ' loop runs over the new rows only.
            Dim orgRow As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow = Me.initDataTemp.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.FindByJimushoIDNaibuIDKanriIDTsukiKaiStartYmd( _
                                                            newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.Tsuki, newRow.Kai, newRow.StartYmd)
            If orgRow Is Nothing Then
                Continue For
            End If
            If orgRow.IsShikyubiNull OrElse newRow.IsShikyubiNull Then
                If orgRow.NShikyubi IsNot newRow.NShikyubi Then
                    Return True
                End If
            Else
                If Not Date.Compare(orgRow.Shikyubi, newRow.Shikyubi).Equals(0) Then
                    Return True
                End If
            End If
            ' ShikyubiKbn is compared after the date, with <>.
            If orgRow.ShikyubiKbn <> newRow.ShikyubiKbn Then
                Return True
            End If
        Next

        ' 臨時支給日情報
        For Each newRow As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow In Me.data.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi
            ' Extra payment day rows use the same key, Tsuki and Kai included, and the same checks
            ' as the regular payment day rows.
            Dim orgRow As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow = Me.initDataTemp.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.FindByJimushoIDNaibuIDKanriIDTsukiKaiStartYmd( _
                                                            newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.Tsuki, newRow.Kai, newRow.StartYmd)
            If orgRow Is Nothing Then
                Continue For
            End If
            If orgRow.IsShikyubiNull OrElse newRow.IsShikyubiNull Then
                If orgRow.NShikyubi IsNot newRow.NShikyubi Then
                    Return True
                End If
            Else
                If Not Date.Compare(orgRow.Shikyubi, newRow.Shikyubi).Equals(0) Then
                    Return True
                End If
            End If
            If orgRow.ShikyubiKbn <> newRow.ShikyubiKbn Then
                Return True
            End If
        Next

        ' 配偶者情報
        Dim orgHaigusha As NkyShainHaigushaData.M_NkyShainHaigushaRow = Me.initDataTemp.NkyShainHaigushaData.M_NkyShainHaigusha(0)
        ' Only the first spouse row on each side is compared.
        Dim newHaigusha As NkyShainHaigushaData.M_NkyShainHaigushaRow = Me.data.NkyShainHaigushaData.M_NkyShainHaigusha(0)
        ' The spouse comparison covers the class, the birthday and three deduction flags. HaiName
        ' is not among the compared fields.
        If orgHaigusha.HaiKbn <> newHaigusha.HaiKbn Then
            Return True
        End If
        If orgHaigusha.IsHaiBirthdayNull OrElse newHaigusha.IsHaiBirthdayNull Then
            If orgHaigusha.NHaiBirthday IsNot newHaigusha.NHaiBirthday Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHaigusha.HaiBirthday, newHaigusha.HaiBirthday).Equals(0) Then
                Return True
            End If
        End If
        If Not orgHaigusha.HaiKojoKbn.Equals(newHaigusha.HaiKojoKbn) Then
            Return True
        End If
        If Not orgHaigusha.HaiRojinKbn.Equals(newHaigusha.HaiRojinKbn) Then
            Return True
        End If
        If Not orgHaigusha.HaiShogaiKbn.Equals(newHaigusha.HaiShogaiKbn) Then
            Return True
        End If

        ' 扶養者情報
        For Each newRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In Me.data.NkyShainFuyoshaData.M_NkyShainFuyosha
            ' Dependant rows are matched by FuyoID and StartYmd. Dependants with no baseline row
            ' are skipped.
            Dim orgRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow = Me.initDataTemp.NkyShainFuyoshaData.M_NkyShainFuyosha.FindByJimushoIDNaibuIDKanriIDFuyoIDStartYmd( _
                                                                newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.FuyoID, newRow.StartYmd)
            If orgRow Is Nothing Then
                Continue For
            End If
            ' Name and relation are compared exactly, as text.
            If Not orgRow.FuyoName.Equals(newRow.FuyoName) Then
                Return True
            End If
            If Not orgRow.FuyoZokugara.Equals(newRow.FuyoZokugara) Then
                Return True
            End If
            If orgRow.IsFuyoBirthdayNull OrElse newRow.IsFuyoBirthdayNull Then
                If orgRow.NFuyoBirthday IsNot newRow.NFuyoBirthday Then
                    Return True
                End If
            Else
                If Not Date.Compare(orgRow.FuyoBirthday, newRow.FuyoBirthday).Equals(0) Then
                    Return True
                End If
            End If
            ' A null FuyoKbn in the baseline against "0" now is treated as unchanged. Every other
            ' pairing is compared as a value.
            If (Not orgRow.IsFuyoKbnNull) OrElse (Not "0".Equals(newRow.FuyoKbn)) Then
                If Not orgRow.FuyoKbn.Equals(newRow.FuyoKbn) Then
                    Return True
                End If
            End If
            If Not orgRow.FuyoDokyoKbn.Equals(newRow.FuyoDokyoKbn) Then
                Return True
            End If
            ' Same rule as FuyoKbn: null in the baseline and "0" now counts as unchanged.
            If (Not orgRow.IsFuyoShogaiKbnNull) OrElse (Not "0".Equals(newRow.FuyoShogaiKbn)) Then
                If Not orgRow.FuyoShogaiKbn.Equals(newRow.FuyoShogaiKbn) Then
                    Return True
                End If
            End If
            If Not orgRow.FuyoTokuteiSpecialKojoKbn.Equals(newRow.FuyoTokuteiSpecialKojoKbn) Then
                Return True
            End If
        Next

        ' 扶養人数
        Dim orgFuyoNinzu As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow = _
            Me.initDataTemp.NkyShainFuyoNinzuData.M_NkyShainFuyoNinzu(0)
        Dim newFuyoNinzu As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow = _
            Me.data.NkyShainFuyoNinzuData.M_NkyShainFuyoNinzu(0)
        ' Each count is compared together with its companion Kbn field, in pairs from Fuyosu down
        ' to FuyoShogaiDotokuSu.
        If orgFuyoNinzu.Fuyosu <> newFuyoNinzu.Fuyosu Then Return True
        If orgFuyoNinzu.FuyosuKbn <> newFuyoNinzu.FuyosuKbn Then Return True
        If orgFuyoNinzu.GensenFuyosu <> newFuyoNinzu.GensenFuyosu Then Return True
        If orgFuyoNinzu.GensenFuyosuKbn <> newFuyoNinzu.GensenFuyosuKbn Then Return True
        If orgFuyoNinzu.FuyoTotal <> newFuyoNinzu.FuyoTotal Then Return True
        If orgFuyoNinzu.FuyoTotalKbn <> newFuyoNinzu.FuyoTotalKbn Then Return True
        If orgFuyoNinzu.FuyoTokuteisu <> newFuyoNinzu.FuyoTokuteisu Then Return True
        If orgFuyoNinzu.FuyoTokuteisuKbn <> newFuyoNinzu.FuyoTokuteisuKbn Then Return True
        If orgFuyoNinzu.FuyoRojinsu <> newFuyoNinzu.FuyoRojinsu Then Return True
        If orgFuyoNinzu.FuyoRojinsuKbn <> newFuyoNinzu.FuyoRojinsuKbn Then Return True
        If orgFuyoNinzu.FuyoRoshinsu <> newFuyoNinzu.FuyoRoshinsu Then Return True
        If orgFuyoNinzu.FuyoRoshinsuKbn <> newFuyoNinzu.FuyoRoshinsuKbn Then Return True
        If orgFuyoNinzu.FuyoRoshingaisu <> newFuyoNinzu.FuyoRoshingaisu Then Return True
        If orgFuyoNinzu.FuyoRoshingaisuKbn <> newFuyoNinzu.FuyoRoshingaisuKbn Then Return True
        If orgFuyoNinzu.FuyoShogaiTotal <> newFuyoNinzu.FuyoShogaiTotal Then Return True
        If orgFuyoNinzu.FuyoShogaiTotalKbn <> newFuyoNinzu.FuyoShogaiTotalKbn Then Return True
        If orgFuyoNinzu.FuyoShogaiTokuSu <> newFuyoNinzu.FuyoShogaiTokuSu Then Return True
        If orgFuyoNinzu.FuyoShogaiTokuSuKbn <> newFuyoNinzu.FuyoShogaiTokuSuKbn Then Return True
        If orgFuyoNinzu.FuyoShogaiDotokuSu <> newFuyoNinzu.FuyoShogaiDotokuSu Then Return True
        If orgFuyoNinzu.FuyoShogaiDotokuSuKbn <> newFuyoNinzu.FuyoShogaiDotokuSuKbn Then Return True
        ' Nenshosu has no Kbn partner in this comparison, and KojoTaishogai is not compared.
        If orgFuyoNinzu.Nenshosu <> newFuyoNinzu.Nenshosu Then Return True

        ' 給与単価情報
        For Each newRow As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow In Me.data.NkyShainKyuyoTankaData.M_NkyShainKyuyoTanka
            ' Amount rows are matched by the full key, including Tsuki, Kai, KoumokuKbn, KoumokuID
            ' and StartYmd. Only rows found in the baseline are compared; the five loops below
            ' follow the same rule for payment and deduction amounts.
            Dim orgRow As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow = Me.initDataTemp.NkyShainKyuyoTankaData.M_NkyShainKyuyoTanka.FindByJimushoIDNaibuIDKanriIDTsukiKaiKoumokuKbnKoumokuIDStartYmd( _
                            newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.Tsuki, newRow.Kai, newRow.KoumokuKbn, newRow.KoumokuID, newRow.StartYmd)
            If orgRow IsNot Nothing Then
                If Not orgRow.Tanka.Equals(newRow.Tanka) Then
                    Return True
                End If
            End If
        Next
        ' The four loops from here compare salary payment, salary deduction, bonus payment and
        ' bonus deduction amounts. They use the same key and the same found-only rule as the unit
        ' prices.
        For Each newRow As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow In Me.data.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu
            Dim orgRow As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow = Me.initDataTemp.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.FindByJimushoIDNaibuIDKanriIDTsukiKaiKoumokuKbnKoumokuIDStartYmd( _
                            newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.Tsuki, newRow.Kai, newRow.KoumokuKbn, newRow.KoumokuID, newRow.StartYmd)
            If orgRow IsNot Nothing Then
                If Not orgRow.Shikyu.Equals(newRow.Shikyu) Then
                    Return True
                End If
            End If
        Next
        For Each newRow As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow In Me.data.NkyShainKyuyoKojoData.M_NkyShainKyuyoKojo
            Dim orgRow As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow = Me.initDataTemp.NkyShainKyuyoKojoData.M_NkyShainKyuyoKojo.FindByJimushoIDNaibuIDKanriIDTsukiKaiKoumokuKbnKoumokuIDStartYmd( _
                            newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.Tsuki, newRow.Kai, newRow.KoumokuKbn, newRow.KoumokuID, newRow.StartYmd)
            If orgRow IsNot Nothing Then
                If Not orgRow.Kojo.Equals(newRow.Kojo) Then
                    Return True
                End If
            End If
        Next
        For Each newRow As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow In Me.data.NkyShainShoyoShikyuData.M_NkyShainShoyoShikyu
            Dim orgRow As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow = Me.initDataTemp.NkyShainShoyoShikyuData.M_NkyShainShoyoShikyu.FindByJimushoIDNaibuIDKanriIDTsukiKaiKoumokuKbnKoumokuIDStartYmd( _
                            newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.Tsuki, newRow.Kai, newRow.KoumokuKbn, newRow.KoumokuID, newRow.StartYmd)
            If orgRow IsNot Nothing Then
                If Not orgRow.Shikyu.Equals(newRow.Shikyu) Then
                    Return True
                End If
            End If
        Next
        For Each newRow As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow In Me.data.NkyShainShoyoKojoData.M_NkyShainShoyoKojo
            Dim orgRow As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow = Me.initDataTemp.NkyShainShoyoKojoData.M_NkyShainShoyoKojo.FindByJimushoIDNaibuIDKanriIDTsukiKaiKoumokuKbnKoumokuIDStartYmd( _
                            newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.Tsuki, newRow.Kai, newRow.KoumokuKbn, newRow.KoumokuID, newRow.StartYmd)
            If orgRow IsNot Nothing Then
                If Not orgRow.Kojo.Equals(newRow.Kojo) Then
                    Return True
                End If
            End If
        Next

        ' 健保厚年情報
        Dim orgHoken As NkyShainHokenData.M_NkyShainHokenRow = Me.initDataTemp.NkyShainHokenData.M_NkyShainHoken(0)
        ' Insurance has ten optional dates, acquisition and loss for each of five schemes. Each is
        ' compared with the null-then-compare pattern.
        Dim newHoken As NkyShainHokenData.M_NkyShainHokenRow = Me.data.NkyShainHokenData.M_NkyShainHoken(0)
        If orgHoken.IsKenpoShutokuYmdNull OrElse newHoken.IsKenpoShutokuYmdNull Then
            If orgHoken.NKenpoShutokuYmd IsNot newHoken.NKenpoShutokuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KenpoShutokuYmd, newHoken.KenpoShutokuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKenpoSoshitsuYmdNull OrElse newHoken.IsKenpoSoshitsuYmdNull Then
            If orgHoken.NKenpoSoshitsuYmd IsNot newHoken.NKenpoSoshitsuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KenpoSoshitsuYmd, newHoken.KenpoSoshitsuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKaigoShutokuYmdNull OrElse newHoken.IsKaigoShutokuYmdNull Then
            If orgHoken.NKaigoShutokuYmd IsNot newHoken.NKaigoShutokuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KaigoShutokuYmd, newHoken.KaigoShutokuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKaigoSoshitsuYmdNull OrElse newHoken.IsKaigoSoshitsuYmdNull Then
            If orgHoken.NKaigoSoshitsuYmd IsNot newHoken.NKaigoSoshitsuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KaigoSoshitsuYmd, newHoken.KaigoSoshitsuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKounenShutokuYmdNull OrElse newHoken.IsKounenShutokuYmdNull Then
            If orgHoken.NKounenShutokuYmd IsNot newHoken.NKounenShutokuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KounenShutokuYmd, newHoken.KounenShutokuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKounenSoshitsuYmdNull OrElse newHoken.IsKounenSoshitsuYmdNull Then
            If orgHoken.NKounenSoshitsuYmd IsNot newHoken.NKounenSoshitsuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KounenSoshitsuYmd, newHoken.KounenSoshitsuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKikinShutokuYmdNull OrElse newHoken.IsKikinShutokuYmdNull Then
            If orgHoken.NKikinShutokuYmd IsNot newHoken.NKikinShutokuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KikinShutokuYmd, newHoken.KikinShutokuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKikinSoshitsuYmdNull OrElse newHoken.IsKikinSoshitsuYmdNull Then
            If orgHoken.NKikinSoshitsuYmd IsNot newHoken.NKikinSoshitsuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KikinSoshitsuYmd, newHoken.KikinSoshitsuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKoyouShutokuYmdNull OrElse newHoken.IsKoyouShutokuYmdNull Then
            If orgHoken.NKoyouShutokuYmd IsNot newHoken.NKoyouShutokuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KoyouShutokuYmd, newHoken.KoyouShutokuYmd).Equals(0) Then
                Return True
            End If
        End If
        If orgHoken.IsKoyouSoshitsuYmdNull OrElse newHoken.IsKoyouSoshitsuYmdNull Then
            If orgHoken.NKoyouSoshitsuYmd IsNot newHoken.NKoyouSoshitsuYmd Then
                Return True
            End If
        Else
            If Not Date.Compare(orgHoken.KoyouSoshitsuYmd, newHoken.KoyouSoshitsuYmd).Equals(0) Then
                Return True
            End If
        End If
        ' After the dates, only YakushokuKbn and RousaiTaishoshaKbn are compared. The insurance
        ' code fields shown in the report are not.
        If Not orgHoken.YakushokuKbn.Equals(newHoken.YakushokuKbn) Then
            Return True
        End If
        If orgHoken.RousaiTaishoshaKbn <> newHoken.RousaiTaishoshaKbn Then
            Return True
        End If

        ' 等級履歴情報
        Dim orgToukyuRireki As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow = _
            Me.initDataTemp.NkyShainToukyuRirekiData.M_NkyShainToukyuRireki(0)
        ' Only the health and pension remuneration amounts of the first grade history row are
        ' compared; other grade history rows are ignored.
        Dim newToukyuRireki As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow = _
            Me.data.NkyShainToukyuRirekiData.M_NkyShainToukyuRireki(0)
        If Not orgToukyuRireki.KenpoHoushu.Equals(newToukyuRireki.KenpoHoushu) Then
            Return True
        End If
        If Not orgToukyuRireki.KounenHoushu.Equals(newToukyuRireki.KounenHoushu) Then
            Return True
        End If

        ' 加入歴情報
        For Each newRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow In Me.data.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki
            ' Enrolment history rows are matched by insurance type and StartYmd. Unmatched new
            ' rows are skipped, as in the loops above.
            Dim orgRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow = _
                Me.initDataTemp.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki.FindByJimushoIDNaibuIDKanriIDHokenShubetsuStartYmd( _
                                        newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.HokenShubetsu, newRow.StartYmd)
            If orgRow IsNot Nothing Then
                ' HihokenshaKbn is compared with <> and ShikakuShutokuKbn with Equals.
                If orgRow.HihokenshaKbn <> newRow.HihokenshaKbn Then
                    Return True
                End If
                If Not orgRow.ShikakuShutokuKbn.Equals(newRow.ShikakuShutokuKbn) Then
                    Return True
                End If
            End If
        Next

        ' 住民税情報
        Dim orgJyuminzei As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow = Me.initDataTemp.NkyShainJyuminzeiData.M_NkyShainJyuminzei(0)
        Dim newJyuminzei As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow = Me.data.NkyShainJyuminzeiData.M_NkyShainJyuminzei(0)
        ' Resident tax fields Jyuminzei1 to Jyuminzei12 are compared in order. Fields 2 to 5 and 8
        ' to 12 are each followed by their Kbn field, while 1, 6 and 7 have none.
        If Not orgJyuminzei.JyuminzeiChoshuKbn.Equals(newJyuminzei.JyuminzeiChoshuKbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei1.Equals(newJyuminzei.Jyuminzei1) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei2.Equals(newJyuminzei.Jyuminzei2) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei2Kbn.Equals(newJyuminzei.Jyuminzei2Kbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei3.Equals(newJyuminzei.Jyuminzei3) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei3Kbn.Equals(newJyuminzei.Jyuminzei3Kbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei4.Equals(newJyuminzei.Jyuminzei4) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei4Kbn.Equals(newJyuminzei.Jyuminzei4Kbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei5.Equals(newJyuminzei.Jyuminzei5) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei5Kbn.Equals(newJyuminzei.Jyuminzei5Kbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei6.Equals(newJyuminzei.Jyuminzei6) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei7.Equals(newJyuminzei.Jyuminzei7) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei8.Equals(newJyuminzei.Jyuminzei8) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei8Kbn.Equals(newJyuminzei.Jyuminzei8Kbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei9.Equals(newJyuminzei.Jyuminzei9) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei9Kbn.Equals(newJyuminzei.Jyuminzei9Kbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei10.Equals(newJyuminzei.Jyuminzei10) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei10Kbn.Equals(newJyuminzei.Jyuminzei10Kbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei11.Equals(newJyuminzei.Jyuminzei11) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei11Kbn.Equals(newJyuminzei.Jyuminzei11Kbn) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei12.Equals(newJyuminzei.Jyuminzei12) Then
            Return True
        End If
        If Not orgJyuminzei.Jyuminzei12Kbn.Equals(newJyuminzei.Jyuminzei12Kbn) Then
            Return True
        End If

        ' 通勤手当定期情報
        For Each newRow As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow In Me.data.NkyShainTsukinTeikiData.M_NkyShainTsukinTeiki
            Dim orgRow As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow = Me.initDataTemp.NkyShainTsukinTeikiData.M_NkyShainTsukinTeiki.FindByJimushoIDNaibuIDKanriIDTsukinTeikiIDStartYmd( _
                                                                    newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.TsukinTeikiID, newRow.StartYmd)
            If orgRow IsNot Nothing Then
                If Not orgRow.TeikiTsukisu.Equals(newRow.TeikiTsukisu) Then
                    Return True
                End If
                If Not orgRow.TeikiShikyuTsuki.Equals(newRow.TeikiShikyuTsuki) Then
                    Return True
                End If
                If Not orgRow.TeikiShikyu.Equals(newRow.TeikiShikyu) Then
                    Return True
                End If
                ' The comparison is skipped only when the baseline is "1" and the new value is
                ' null, so that pairing counts as unchanged. Any other pairing is compared.
                If (Not orgRow.TeikiShikyuKbn.Equals("1")) OrElse (Not newRow.IsTeikiShikyuKbnNull) Then
                    If Not orgRow.TeikiShikyuKbn.Equals(newRow.TeikiShikyuKbn) Then
                        Return True
                    End If
                End If
                ' Biko is compared exactly, so an edited note alone is enough to flag the
                ' employee.
                If Not orgRow.Biko.Equals(newRow.Biko) Then
                    Return True
                End If
            End If
        Next

        ' 率情報
        For Each newRow As NkyShainRyoritsuData.M_NkyShainRyoritsuRow In Me.data.NkyShainRyoritsuData.M_NkyShainRyoritsu
            ' Rate rows use the same key as enrolment history; only rows present in the baseline
            ' are compared.
            Dim orgRow As NkyShainRyoritsuData.M_NkyShainRyoritsuRow = _
                Me.initDataTemp.NkyShainRyoritsuData.M_NkyShainRyoritsu.FindByJimushoIDNaibuIDKanriIDHokenShubetsuStartYmd( _
                                        newRow.JimushoID, newRow.NaibuID, newRow.KanriID, newRow.HokenShubetsu, newRow.StartYmd)
            If orgRow IsNot Nothing Then
                ' Hokenryo is compared with Equals and HokenryoKbn with <>.
                If Not orgRow.Hokenryo.Equals(newRow.Hokenryo) Then
                    Return True
                End If
                If orgRow.HokenryoKbn <> newRow.HokenryoKbn Then
                    Return True
                End If
            End If
        Next

        ' Reached only after every check above found no difference.
        Return False
    End Function

#End Region

    ''' <summary>
    ''' マイナンバーのロック状況を加味して、マイナンバー欄を操作できるか判定する
    ''' </summary>
    ''' <returns>権限がある場合True、権限がない場合False</returns>
    Private Function CanUseMyNumberLockStatusJudge() As Boolean

        ' Only an unlocked state allows editing. Lock and [Nothing] (no lock setting) both return
        ' False, and any other status returns True. [Nothing] is the enum member here, not the
        ' Visual Basic keyword.
        Dim gateway As FwkMyNumberUtilLogicGW = New FwkMyNumberUtilLogicGW()
        ' The status is read once per call. Load stores the result in canUseMyNumberLockStatus.
        Dim mynumberLockStatus As FwkConst.MyNumberLockStatus = gateway.GetMyNumberLockStatus(Me.UserContext)

        If mynumberLockStatus = FwkConst.MyNumberLockStatus.Lock OrElse _
            mynumberLockStatus = FwkConst.MyNumberLockStatus.[Nothing] Then
            ' ロック状態・ロック設定をしていない場合
            Return False
        Else
            ' アンロック状態の場合
            Return True
        End If

    End Function
End Class
