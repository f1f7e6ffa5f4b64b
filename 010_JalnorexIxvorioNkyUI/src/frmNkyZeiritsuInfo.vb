' Tax-rate settings window that hosts several setting pages under one tree and saves their shared
' result data when it closes. On load it takes an exclusive lock, fetches the combined result
' through the gateway, keeps a detached copy of the employment-insurance rate table as a baseline
' and builds the navigation tree. On closing it lets the active page veto the close and warns that
' a recalculation is needed if any rate differs from the baseline or the update flag is set. It
' then saves the whole result and releases the lock unless the close was cancelled.
Option Strict On
Option Explicit On


Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("1.1.0")> _
Public Class frmNkyZeiritsuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreeInputBase

#Region "変数"

    ''' <summary>
    ''' Result data loaded on open and written back on close, exposed inside the assembly through
    ''' NkyZeiritsuInfoData.
    ''' </summary>
    Private data As Data.NkyZeiritsuInfoResultData
    ''' <summary>
    ''' Baseline of rates as fetched, compared row by row with the live data when the window closes.
    ''' </summary>
    Private m_InitialKoyouRyoritsuData As Data.NkyKoyouRyoritsuData 'マスタの初期値保持
    ''' <summary>
    ''' Set from outside through IsKoyouRyoritsuUpDate; when True the closing handler shows the
    ''' recalculation message even if no rate value differs.
    ''' </summary>
    Private m_IsKoyouRyoritsuUpDate As Boolean = False
#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 初期雇用料率データ
    ''' </summary>
    ''' <returns></returns>
    Public Property InitialKoyouRyoritsuData() As Data.NkyKoyouRyoritsuData

        Get
            Return m_InitialKoyouRyoritsuData
        End Get

        Set(ByVal value As Data.NkyKoyouRyoritsuData)
            m_InitialKoyouRyoritsuData = value
        End Set

    End Property

    ''' <summary>
    ''' 雇用料率を更新したか
    ''' </summary>
    ''' <returns></returns>
    Public Property IsKoyouRyoritsuUpDate() As Boolean

        Get
            Return m_IsKoyouRyoritsuUpDate
        End Get

        Set(ByVal value As Boolean)
            m_IsKoyouRyoritsuUpDate = value
        End Set

    End Property
#End Region

#Region "イベント"

    ''' <summary>
    ''' Load時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyZeiritsuInfo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            '既に起動条件を満たさない場合、処理終了
            ExclusionRegist()
            ' If registering the lock failed, nothing is loaded, the tree is not built and the
            ' data stays Nothing.
            If Me.IsExclusionError = True Then
                Exit Sub
            End If

            '地域カルチャの設定
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP", False)

            Dim bll As New NkyZeiritsuInfoBussinessLogicGW
            ' This becomes the live data that the close handler compares and saves; the next
            ' statement copies its rate table so the baseline does not follow later edits.
            Me.NkyZeiritsuInfoData = bll.GetData(CType(Me.UserContext, UserContextData))

            '初期雇用料率設定
            Me.InitialKoyouRyoritsuData = DirectCast(Me.NkyZeiritsuInfoData.NkyKoyouRyoritsuData.Copy, NkyKoyouRyoritsuData)

            SetNode()

            CreateInstance()

        Catch ex As Exception
            ' A failure during loading is only reported; the form stays open.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Close時（メッセージ出力後）イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyZeiritsuInfo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Closing starts out allowed; only the page veto below turns it into a cancel, and the
        ' Finally block reads this flag to decide whether to release the lock.
        e.Cancel = False

        Try
            '既に起動条件を満たさない場合、処理終了
            If IsExclusionError = True Then
                ' Exit Sub still runs the Finally block, and since Cancel is False there,
                ' ExclusionRelease is called on this path too.
                Exit Sub
            End If

            ' A True result from the active page cancels the close, skips saving and keeps the
            ' lock. The cast throws if the current page is not a tree page base, and that lands in
            ' the Catch.
            If (DirectCast(Me.CurrentPage, frmNkyTreePageBase)).PageClose = True Then
                e.Cancel = True
                Exit Sub
            End If

            'm_InitialKoyouRyoritsuDataはセットデータ実行前のマスタデータを保持したもの
            'Me.NkyZeiritsuInfoData.NkyKoyouRyoritsuData（正式には処理実行後の結果が格納されている）で変更を検知する
            If MasterDataUpdateCheck() OrElse Me.IsKoyouRyoritsuUpDate Then
                '再計算を促すメッセージを出力
                Dim _userContext As UserContextData = CType(Me.UserContext, UserContextData)
                ' The message is informational; its result is not checked, so saving below runs
                ' whether or not it appears.
                UIUtil.ShowMessage(_userContext, "Nky_Inf_ReCalculateCmmSystem", "", "", "", "", "", "")
            End If

            '更新処理
            Dim bll As New NkyZeiritsuInfoBussinessLogicGW
            ' The whole result, including any rate edits, is saved on every close that passes the
            ' page check.
            bll.SetData(CType(Me.UserContext, UserContextData), Me.NkyZeiritsuInfoData)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Releases the lock on every close that was not cancelled, including when saving
            ' threw.
            If e.Cancel = False Then
                ExclusionRelease()
            End If
        End Try
    End Sub

#End Region

#Region "内部プロパティ"

    ''' <summary>
    ''' 税率情報データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property NkyZeiritsuInfoData() As Data.NkyZeiritsuInfoResultData

        Get
            Return Me.data
        End Get

        Set(ByVal value As Data.NkyZeiritsuInfoResultData)
            Me.data = value
        End Set
    End Property

#End Region

#Region "プライベートメソッド"

    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNode()

        ' This first node has no page name and no parent, so it acts as the root; every child
        ' below names its key "frmNkyZeiritsuInfo" as its parent, so it is added first.
        Me.NodeAdd("frmNkyZeiritsuInfo", _
                    "税率設定", _
                    "", _
                    Nothing, _
                    Nothing, _
                    Infragistics.Win.UltraWinTree.NodeStyle.Default, _
                    CheckState.Indeterminate, _
                    Nothing, _
                    False)

        Me.NodeAdd("frmNkyZeiritsuKotsuInfo", _
                    "交通費･控除", _
                    "frmNkyZeiritsuKotsuInfo", _
                    Nothing, _
                    Nothing, _
                    Infragistics.Win.UltraWinTree.NodeStyle.CheckBox, _
                    CheckState.Checked, _
                    "frmNkyZeiritsuInfo", _
                    True)

        Me.NodeAdd("frmNkyZeiritsuShotokuKojoInfo", _
                    "給与所得控除", _
                    "frmNkyZeiritsuShotokuKojoInfo", _
                    Nothing, _
                    Nothing, _
                    Infragistics.Win.UltraWinTree.NodeStyle.CheckBox, _
                    CheckState.Checked, _
                    "frmNkyZeiritsuInfo", _
                    True)

        Me.NodeAdd("frmNkyZeiritsuKyuyoRateInfo", _
                    "給与税率表", _
                    "frmNkyZeiritsuKyuyoRateInfo", _
                    Nothing, _
                    Nothing, _
                    Infragistics.Win.UltraWinTree.NodeStyle.CheckBox, _
                    CheckState.Checked, _
                    "frmNkyZeiritsuInfo", _
                    True)

        Me.NodeAdd("frmNkyZeiritsuShoyoRateInfo", _
                    "賞与税率表", _
                    "frmNkyZeiritsuShoyoRateInfo", _
                    Nothing, _
                    Nothing, _
                    Infragistics.Win.UltraWinTree.NodeStyle.CheckBox, _
                    CheckState.Checked, _
                    "frmNkyZeiritsuInfo", _
                    True)

        Me.NodeAdd("frmNkyZeiritsuOtsuKyuyoInfo", _
                    "給与乙欄税額表", _
                    "frmNkyZeiritsuOtsuKyuyoInfo", _
                    Nothing, _
                    Nothing, _
                    Infragistics.Win.UltraWinTree.NodeStyle.CheckBox, _
                    CheckState.Checked, _
                    "frmNkyZeiritsuInfo", _
                    True)

        Me.NodeAdd("frmNkyZeiritsuOtsuShoyoInfo", _
                    "賞与乙欄税額表", _
                    "frmNkyZeiritsuOtsuShoyoInfo", _
                    Nothing, _
                    Nothing, _
                    Infragistics.Win.UltraWinTree.NodeStyle.CheckBox, _
                    CheckState.Checked, _
                    "frmNkyZeiritsuInfo", _
                    True)

        Me.NodeAdd("frmNkyZeiritsuShahoInfo", _
                    "社会保険･労働保険", _
                    "frmNkyZeiritsuShahoInfo", _
                    Nothing, _
                    Nothing, _
                    Infragistics.Win.UltraWinTree.NodeStyle.CheckBox, _
                    CheckState.Checked, _
                    "frmNkyZeiritsuInfo", _
                    True)

        Me.NodeAdd("frmNkyZeiritsuGetsugakuInfo", _
             "標準報酬月額表", _
             "frmNkyZeiritsuGetsugakuInfo", _
             Nothing, _
             Nothing, _
             Infragistics.Win.UltraWinTree.NodeStyle.CheckBox, _
             CheckState.Checked, _
             "frmNkyZeiritsuInfo", _
             True)

        ' Expanding first makes the children visible before one of them is selected.
        Me.treBase.ExpandAll()

        ' Nodes(0) is the root added above; the transport-and-deduction child becomes the initial
        ' selection.
        Me.treBase.Nodes(0).Nodes("frmNkyZeiritsuKotsuInfo").Selected = True

    End Sub

    ''' <summary>
    ''' Reports whether any rate changed since load by pairing rows of the baseline and the live
    ''' table by position.
    ''' </summary>
    Private Function MasterDataUpdateCheck() As Boolean


        '雇用料率を判断するとき
        For i As Integer = 0 To Me.m_InitialKoyouRyoritsuData.M_NkyKoyouRyoritsu.Rows.Count - 1
            Dim koyouDatas As Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow = InitialKoyouRyoritsuData.M_NkyKoyouRyoritsu(i)
            ' Row i of the live table is matched to row i of the baseline, so the live table needs
            ' at least as many rows; extra live rows are never examined.
            Dim koyouDataNow As Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow = data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsu(i)

            ' For example, equal rates in row 0 and 0.003 versus 0.004 in row 1 return True at i =
            ' 1 without reading further rows.
            If Not koyouDatas.Ryoritsu.Equals(koyouDataNow.Ryoritsu) Then
                Return True
            End If
        Next

        ' Reached only when every baseline row matches, including when the baseline has no rows.
        Return False

    End Function
#End Region


End Class
