' Loads the bonus item settings through the business-logic gateway, keeps copies of the payment,
' deduction, other and layout tables, and builds a navigation tree of four option-button pages
' under one root node. On close it lets the current page stop the close, compares the edited rows
' against the copies, and shows a recalculation notice when something changed and employee info
' rows exist. It then saves the whole result set back through the gateway. An exclusion lock is
' taken at the start of Load and released in Closing's Finally block unless the close was
' cancelled.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.UIUtil
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' 賞与項目情報登録 登録用フォーム
''' </summary>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.1.0")> _
Public Class frmNkyShoyoInfoEntry
    Inherits frmNkyTreeInputBase

    ''' <summary>
    ''' Working result set filled by GetData in Load and handed unchanged to SetData on close;
    ''' exposed to the rest of the assembly through NkyShoyoInfoEntryData.
    ''' </summary>
    Private data As NkyShoyoInfoEntryResultData

    Friend Property NkyShoyoInfoEntryData() As NkyShoyoInfoEntryResultData
        Get
            Return Me.data
        End Get
        Set(ByVal value As NkyShoyoInfoEntryResultData)
            Me.data = value
        End Set
    End Property

    ''' <summary>
    ''' Snapshot of four of the loaded tables, used only by MasterDataUpdateCheck; the employee info
    ''' table is not copied because that check never compares it.
    ''' </summary>
    Private initDataTemp As NkyShoyoInfoEntryResultData

    ''' <summary>
    ''' フォームロード時のイベントハンドラ
    ''' </summary>
    Private Sub frmNkyShoyoInfoEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' 排他処理
            ExclusionRegist()

            Dim bl As New NkyShoyoInfoEntryBussinessLogicGW

            ' The lock is registered before this read, so the data is fetched while the exclusion
            ' is held.
            Me.NkyShoyoInfoEntryData = bl.GetData(Me.UserContext)

            ' チェック処理用に初期データの一部を保持
            Me.initDataTemp = New NkyShoyoInfoEntryResultData()
            ' DataSet.Copy copies structure and rows, so later edits to Me.data do not reach the
            ' snapshot.
            Me.initDataTemp.NkyShoyoShikyuData = DirectCast(Me.data.NkyShoyoShikyuData.Copy(), NkyShoyoShikyuData)
            Me.initDataTemp.NkyShoyoKojoData = DirectCast(Me.data.NkyShoyoKojoData.Copy(), NkyShoyoKojoData)
            Me.initDataTemp.NkyShoyoSonotaData = DirectCast(Me.data.NkyShoyoSonotaData.Copy(), NkyShoyoSonotaData)
            Me.initDataTemp.NkyShoyoLayoutData = DirectCast(Me.data.NkyShoyoLayoutData.Copy(), NkyShoyoLayoutData)

            SetNode()

            Me.CreateInstance()
        Catch ex As Exception
            ' Any failure in loading, copying or tree setup is only reported, and the form stays
            ' open.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 画面クローズ時のイベントハンドラ
    ''' </summary>
    ''' <param name="sender">メッセージ</param>
    ''' <param name="e">キャンセルイベント</param>
    ''' <remarks>クローズイベントをキャンセルさせ、アプリケーション全体の動作を確定する際に利用</remarks>
    Private Sub frmNkyShoyoInfoEntry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Closing is allowed unless a later step sets Cancel.
        e.Cancel = False
        Try
            ' On an exclusion error the check and save are skipped, but Finally still releases the
            ' lock because Cancel is False.
            If Me.IsExclusionError Then
                Return
            End If

            '未設定の必須項目がある場合はFocus移動してクローズを中止する
            If DirectCast(Me.CurrentPage, frmNkyTreePageBase).PageClose() Then
                e.Cancel = True
                Return
            End If

            '次月データチェック
            If MasterDataUpdateCheck() AndAlso 1 <= Me.data.NkyShainInfoData.M_NkyShainInfo.Count Then
                ShowMessage(Me.UserContext, "Nky_Inf_ReCalculateKomoku", "", "", "", "", "", "")
            End If

            Dim bl As New NkyShoyoInfoEntryBussinessLogicGW
            bl.SetData(Me.UserContext, Me.NkyShoyoInfoEntryData)

        Catch ex As Exception
            ' If the save throws, Cancel stays False, so the form still closes and the lock is
            ' released.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not e.Cancel Then
                '排他解除処理
                ExclusionRelease()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' ノードをセットする。
    ''' </summary>
    Private Sub SetNode()

        ' Root node has no page of its own; each child names it by its key "frmNkyShoyoInfoEntry"
        ' as parent, so it must be added first.
        NodeAdd("frmNkyShoyoInfoEntry", "賞与項目情報", "", Nothing, Nothing, NodeStyle.Default, CheckState.Indeterminate, Nothing, False)

        NodeAdd("frmNkyShoyoShikyuInfo", "支給項目情報", "frmNkyShoyoShikyuInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyShoyoInfoEntry", True)
        NodeAdd("frmNkyShoyoKojoInfo", "控除項目情報", "frmNkyShoyoKojoInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyShoyoInfoEntry", True)
        NodeAdd("frmNkyShoyoChoseiInfo", "調整項目情報", "frmNkyShoyoChoseiInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyShoyoInfoEntry", True)
        NodeAdd("frmNkyShoyoLayoutInfo", "レイアウト情報", "frmNkyShoyoLayoutInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyShoyoInfoEntry", True)

        Me.treBase.ExpandAll()
        ' Selects the payment items child so that page is shown first.
        Me.treBase.Nodes(0).Nodes("frmNkyShoyoShikyuInfo").Selected = True

    End Sub

    ''' <summary>
    ''' さかのぼって修正されたマスターに次月データが存在しているかのフラグ
    ''' </summary>
    ''' <value>True:次月データあり、False：次月データなし</value>
    Private Function MasterDataUpdateCheck() As Boolean

        ' Compares the snapshot with the edited data row by row, by position, and returns True at
        ' the first differing field.
        Dim tKojoRow As NkyShoyoKojoData.M_NkyShoyoKojoRow
        Dim tKojoInitRow As NkyShoyoKojoData.M_NkyShoyoKojoRow

        Dim tShikyuRow As NkyShoyoShikyuData.M_NkyShoyoShikyuRow
        Dim tShikyuInitRow As NkyShoyoShikyuData.M_NkyShoyoShikyuRow

        Dim tSonShonotaRow As NkyShoyoSonotaData.M_NkyShoyoSonotaRow
        Dim tSonShonotaInitRow As NkyShoyoSonotaData.M_NkyShoyoSonotaRow

        Dim tLayoutRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow
        Dim tLayoutInitRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow

        For i As Integer = 0 To Me.initDataTemp.NkyShoyoShikyuData.M_NkyShoyoShikyu.Count - 1
            tShikyuInitRow = Me.initDataTemp.NkyShoyoShikyuData.M_NkyShoyoShikyu(i)
            tShikyuRow = Me.data.NkyShoyoShikyuData.M_NkyShoyoShikyu(i)

            If Not tShikyuInitRow.KoumokuName.Equals(tShikyuRow.KoumokuName) Then Return True
            If Not tShikyuInitRow.KagenKbn.Equals(tShikyuRow.KagenKbn) Then Return True
            If tShikyuInitRow.KazeiKbn <> tShikyuRow.KazeiKbn Then Return True
            If Not tShikyuInitRow.ChinginShukeiKbn.Equals(tShikyuRow.ChinginShukeiKbn) Then Return True
            If Not tShikyuInitRow.HoushuShukeiKbn.Equals(tShikyuRow.HoushuShukeiKbn) Then Return True
            If Not tShikyuInitRow.TitlePrintKbn.Equals(tShikyuRow.TitlePrintKbn) Then Return True
            If Not tShikyuInitRow.ShikyuHasuShori.Equals(tShikyuRow.ShikyuHasuShori) Then Return True
            If tShikyuInitRow.HyojiJunjo <> tShikyuRow.HyojiJunjo Then Return True
        Next

        ' For deduction items only the name, title printing, rounding and display order are
        ' compared.
        For i As Integer = 0 To Me.initDataTemp.NkyShoyoKojoData.M_NkyShoyoKojo.Count - 1
            tKojoInitRow = Me.initDataTemp.NkyShoyoKojoData.M_NkyShoyoKojo(i)
            tKojoRow = Me.data.NkyShoyoKojoData.M_NkyShoyoKojo(i)

            If Not tKojoInitRow.KoumokuName.Equals(tKojoRow.KoumokuName) Then Return True
            If Not tKojoInitRow.TitlePrintKbn.Equals(tKojoRow.TitlePrintKbn) Then Return True
            If Not tKojoInitRow.KojoHasuShori.Equals(tKojoRow.KojoHasuShori) Then Return True
            If tKojoInitRow.HyojiJunjo <> tKojoRow.HyojiJunjo Then Return True
        Next

        ' For other items only the name and title printing are compared.
        For i As Integer = 0 To Me.initDataTemp.NkyShoyoSonotaData.M_NkyShoyoSonota.Count - 1
            tSonShonotaInitRow = Me.initDataTemp.NkyShoyoSonotaData.M_NkyShoyoSonota(i)
            tSonShonotaRow = Me.data.NkyShoyoSonotaData.M_NkyShoyoSonota(i)

            If Not tSonShonotaInitRow.KoumokuName.Equals(tSonShonotaRow.KoumokuName) Then Return True
            If Not tSonShonotaInitRow.TitlePrintKbn.Equals(tSonShonotaRow.TitlePrintKbn) Then Return True
        Next

        ' Layout rows are compared on item kind, item ID, display name and display-name kind.
        For i As Integer = 0 To Me.initDataTemp.NkyShoyoLayoutData.M_NkyShoyoLayout.Count - 1
            tLayoutInitRow = Me.initDataTemp.NkyShoyoLayoutData.M_NkyShoyoLayout(i)
            tLayoutRow = Me.data.NkyShoyoLayoutData.M_NkyShoyoLayout(i)

            If Not tLayoutInitRow.KoumokuKbn.Equals(tLayoutRow.KoumokuKbn) Then Return True
            If tLayoutInitRow.KoumokuID <> tLayoutRow.KoumokuID Then Return True
            If Not tLayoutInitRow.KoumokuDisplayName.Equals(tLayoutRow.KoumokuDisplayName) Then Return True
            If tLayoutInitRow.KoumokuHyojiNameKbn <> tLayoutRow.KoumokuHyojiNameKbn Then Return True
        Next

        ' No compared field differs in any of the four tables.
        Return False

    End Function

End Class
