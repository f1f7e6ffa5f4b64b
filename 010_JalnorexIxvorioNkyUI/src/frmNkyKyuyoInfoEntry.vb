' Implements a tree-navigated form for viewing and saving a set of salary item master tables,
' loaded and saved as one NkyKyuyoInfoEntryResultData through NkyKyuyoInfoEntryBussinessLogicGW.
' On load it takes the exclusion lock, fetches the data and snapshots nine of its tables into
' initDataTemp. It then builds the tree nodes and creates the related screen instances. On closing
' it runs the current page's close and the unset-layout check, builds the "shainUpdate" rows by
' comparing current rows with the snapshot, and asks about them when employees exist. It may show
' a recalculation notice, then saves through the gateway and releases the lock. The snapshot must
' be taken at load before MasterDataUpdateCheck and GetShainUpdateDs read it at close.
Option Explicit On
Option Strict On

Imports Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.MultiRow
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' 給与項目情報登録・訂正　クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("12.1.0")> _
Public Class frmNkyKyuyoInfoEntry
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreeInputBase

#Region "フォーム内変数宣言"
    ''' <summary>
    ''' Working data filled by the gateway in Load, read and edited through NkyKyuyoInfoEntryData,
    ''' and passed to SetData on close. It stays Nothing when the exclusion lock fails, because Load
    ''' exits before the fetch.
    ''' </summary>
    Private data As NkyKyuyoInfoEntryResultData
    ''' <summary>
    ''' Snapshot of the fetched tables, taken before any page is shown. It is the baseline for
    ''' MasterDataUpdateCheck and GetShainUpdateDs. NkyShainInfoData and NkyKyuyoListLayoutData are
    ''' not copied into it, so those are only ever read from data.
    ''' </summary>
    Private initDataTemp As NkyKyuyoInfoEntryResultData
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 給与項目情報登録・訂正データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property NkyKyuyoInfoEntryData As NkyKyuyoInfoEntryResultData
        Set(ByVal NkyKyuyoInfo As NkyKyuyoInfoEntryResultData)
            ' Stores the reference only; nothing is copied here, so edits made through this
            ' property change the same object that is saved on close.
            Me.data = NkyKyuyoInfo
        End Set
        Get
            Return Me.data
        End Get
    End Property
#End Region

#Region "フォームロード"
    ''' <summary>
    ''' ロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoInfoEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The lock is taken before fetching. If it fails, nothing is loaded or built, and Closing
        ' also checks IsExclusionError so it never reaches code that reads the unloaded data.
        Try
            '排他登録
            ExclusionRegist()
            '排他エラーが取れたら処理を終了する
            If Me.IsExclusionError = True Then Exit Sub

            ''給与項目情報登録・訂正GW生成
            Dim gw As New NkyKyuyoInfoEntryBussinessLogicGW()

            '給与項目情報取得処理の呼び出し
            Me.NkyKyuyoInfoEntryData = DirectCast(gw.GetData(UserContext), NkyKyuyoInfoEntryResultData)

            '初期表示時の取得データ（マスタの比較に使用するため、データのコピーを行う）
            Me.initDataTemp = New NkyKyuyoInfoEntryResultData()
            ' DataSet.Copy copies structure and rows, so later edits to rows in data leave this
            ' snapshot unchanged. The copies are made right after GetData, so they hold the server
            ' state before the user edits anything.
            Me.initDataTemp.NkyKyuyoKintaiData = DirectCast(Me.data.NkyKyuyoKintaiData.Copy(), NkyKyuyoKintaiData)
            Me.initDataTemp.NkyKyuyoTankaData = DirectCast(Me.data.NkyKyuyoTankaData.Copy(), NkyKyuyoTankaData)
            Me.initDataTemp.NkyKyuyoShikyuData = DirectCast(Me.data.NkyKyuyoShikyuData.Copy(), NkyKyuyoShikyuData)
            Me.initDataTemp.NkyKyuyoKojoData = DirectCast(Me.data.NkyKyuyoKojoData.Copy(), NkyKyuyoKojoData)
            Me.initDataTemp.NkyKyuyoSonotaData = DirectCast(Me.data.NkyKyuyoSonotaData.Copy(), NkyKyuyoSonotaData)
            Me.initDataTemp.NkyKyuyoKeisanShikiData = DirectCast(Me.data.NkyKyuyoKeisanShikiData.Copy(), NkyKyuyoKeisanShikiData)
            Me.initDataTemp.NkyKyuyoKeisanUchiwakeData = DirectCast(Me.data.NkyKyuyoKeisanUchiwakeData.Copy(), NkyKyuyoKeisanUchiwakeData)
            Me.initDataTemp.NkyKyuyoKeisanTableData = DirectCast(Me.data.NkyKyuyoKeisanTableData.Copy(), NkyKyuyoKeisanTableData)
            Me.initDataTemp.NkyKyuyoLayoutData = DirectCast(Me.data.NkyKyuyoLayoutData.Copy(), NkyKyuyoLayoutData)
            'Nodeセット
            SetNode()
            '関連画面インスタンス生成
            CreateInstance()
        Catch ex As Exception
            ' Any failure in fetching, copying or building the tree is only reported; the form
            ' stays open and the fields may be partly set.
            ShowExceptionMessage(ex)
        End Try


    End Sub


    ''' <summary>
    ''' 画面閉じる時のチェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyKyuyoInfoEntry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' The dialog is shown before the Try, and the Finally closes and disposes it on every
        ' path, including the Exit Sub branches inside the Try.
        Dim Progress As New JalnorexProgressDialog
        Progress.UseWaitMessage = True
        Progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        Progress.Show(Me)
        '閉じてもいい
        e.Cancel = False
        Try
            '排他エラーが取れたらチェック→処理をしない
            If (Me.IsExclusionError) Then
                ' Without the lock, the checks, prompts and save are skipped and the form is
                ' allowed to close; the Finally block still runs.
                Exit Sub
            End If

            '子画面の入力結果を親フォームに連携する
            If DirectCast(Me.CurrentPage, frmNkyTreePageBase).PageClose() OrElse Me.CheckMisetteiError(True) Then
                e.Cancel = True
                Exit Sub
            End If
            ' Rebuilt on every close attempt, so a cancelled close followed by further edits
            ' produces a fresh list.
            NkyKyuyoInfoEntryData.ShainUpdateDs = Me.GetShainUpdateDs()
            ' The table is emptied, so SetData receives no rows, in three cases: no flag changes
            ' were found, there are no employee rows, or the user answers anything but Yes.
            ' Because of OrElse, the prompt appears only when both row counts are at least one.
            ' For example, one row whose KoteiHendouKbn went from "0" to "1" with two employees
            ' triggers the prompt; answering No clears the row.
            If 0 >= NkyKyuyoInfoEntryData.ShainUpdateDs.Tables("shainUpdate").Rows.Count OrElse 1 > Me.data.NkyShainInfoData.M_NkyShainInfo.Count OrElse
                Not UIUtil.ShowMessage(Me.UserContext, "Nky_Con_ShainDataUpdate", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                NkyKyuyoInfoEntryData.ShainUpdateDs.Clear()
            End If
            ' MasterDataUpdateCheck is evaluated first, even when there are no employees. The
            ' message is only a notice; saving continues whatever the result.
            If Me.MasterDataUpdateCheck() AndAlso 1 <= Me.data.NkyShainInfoData.M_NkyShainInfo.Count Then
                UIUtil.ShowMessage(Me.UserContext, "Nky_Inf_ReCalculateKomoku", "", "", "", "", "", "")
            End If
            '更新処理呼び出し
            Dim gw As NkyKyuyoInfoEntryBussinessLogicGW = New NkyKyuyoInfoEntryBussinessLogicGW()
            ' If SetData throws, the Catch cancels the close, so the user stays on the form with
            ' the edits intact.
            gw.SetData(UserContext, NkyKyuyoInfoEntryData)
        Catch ex As Exception
            'エラーが発生した場合は画面をクローズしない
            e.Cancel = True
            ShowExceptionMessage(ex)
        Finally
            ' The lock is released only when the form is really closing; a cancelled close keeps
            ' it held.
            If (e.Cancel) = False Then
                '排他解除
                ExclusionRelease()
            End If
            '初期化されたエフェクトメッセージを非表示
            Progress.Close()
            Progress.Dispose()
        End Try
    End Sub
#End Region

#Region "ツリーメニュー"
    ''' <summary>
    ''' ノードを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNode()

        ' Root node with no target form; the seven entries below each name a page form and hang
        ' under the root key "frmNkyKyuyoInfoEntry".
        NodeAdd("frmNkyKyuyoInfoEntry", "給与項目情報", "", Nothing, Nothing, NodeStyle.Default, CheckState.Indeterminate, Nothing, False)
        NodeAdd("frmNkyKyuyoKintaiInfo", "勤怠項目情報", "frmNkyKyuyoKintaiInfo", Nothing, Nothing, NodeStyle.OptionTree, CheckState.Checked, "frmNkyKyuyoInfoEntry", True)
        NodeAdd("frmNkyKyuyoTankaInfo", "単価項目情報", "frmNkyKyuyoTankaInfo", Nothing, Nothing, NodeStyle.OptionTree, CheckState.Checked, "frmNkyKyuyoInfoEntry", True)
        NodeAdd("frmNkyKyuyoShikyuInfo", "支給項目情報", "frmNkyKyuyoShikyuInfo", Nothing, Nothing, NodeStyle.OptionTree, CheckState.Checked, "frmNkyKyuyoInfoEntry", True)
        NodeAdd("frmNkyKyuyoKojoInfo", "控除項目情報", "frmNkyKyuyoKojoInfo", Nothing, Nothing, NodeStyle.OptionTree, CheckState.Checked, "frmNkyKyuyoInfoEntry", True)
        NodeAdd("frmNkyKyuyoChoseiInfo", "調整項目情報", "frmNkyKyuyoChoseiInfo", Nothing, Nothing, NodeStyle.OptionTree, CheckState.Checked, "frmNkyKyuyoInfoEntry", True)
        NodeAdd("frmNkyKyuyoLayoutInfo", "明細レイアウト情報", "frmNkyKyuyoLayoutInfo", Nothing, Nothing, NodeStyle.OptionTree, CheckState.Checked, "frmNkyKyuyoInfoEntry", True)
        NodeAdd("frmNkyKyuyoListLayoutInfo", "一覧レイアウト情報", "frmNkyKyuyoListLayoutInfo", Nothing, Nothing, NodeStyle.OptionTree, CheckState.Checked, "frmNkyKyuyoInfoEntry", True)

        ' Expands the tree so every page node is visible at start.
        treBase.ExpandAll()

        ' Looks up the child by the string passed as the first argument to NodeAdd, so that key
        ' must stay in step with the NodeAdd call above. Selecting it makes the Kintai page the
        ' first one shown.
        treBase.Nodes(0).Nodes("frmNkyKyuyoKintaiInfo").Selected = True
    End Sub
    ''' <summary>
    ''' 基礎項目情報、支給・控除のマスタの更新がある場合、trueを返します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MasterDataUpdateCheck() As Boolean
        ' Returns True at the first difference found and False only when every group matches.
        ' Variables ending in "New", and layoutNewRow, hold snapshot rows from initDataTemp. The
        ' unsuffixed ones, and layoutOldRow, hold the current rows from data.
        Dim keisanTableKeyNameNum As String
        Dim uchiwakeKeyNameNum As String
        Dim rowIdx As Integer
        Dim shikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        Dim shikyuNew As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        Dim kojo As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim kojoNew As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim sonota As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
        Dim sonotaNew As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
        Dim tanka As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
        Dim tankaNew As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
        Dim kintai As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
        Dim kintaiNew As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
        Dim keisanTableRows() As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        Dim keisanTableRow As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        Dim uchiwakeSearchRows() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        Dim uchiwakeKeisanSikiRow As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        Dim layoutNewRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
        Dim layoutOldRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
        Dim keisanShikiRow As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
        Dim keisanShikiSearchRow As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
        Dim i As Integer
        '給与項目データに変更があれば、True
        For i = 0 To CInt(initDataTemp.NkyKyuyoKintaiData.M_NkyKyuyoKintai.Count - 1)
            kintaiNew = Me.initDataTemp.NkyKyuyoKintaiData.M_NkyKyuyoKintai(i)
            kintai = Me.data.NkyKyuyoKintaiData.M_NkyKyuyoKintai(i)
            ' String.Equals compares ordinally and is case-sensitive, so a change in letter case
            ' alone counts as a change.
            If Not kintaiNew.KoumokuName.Equals(kintai.KoumokuName) Then
                Return True
            End If
            If Not kintaiNew.KintaiInputKbn.Equals(kintai.KintaiInputKbn) Then
                Return True
            End If
            If Not kintaiNew.KagenKbn.Equals(kintai.KagenKbn) Then
                Return True
            End If

            If Not kintaiNew.TitlePrintKbn.Equals(kintai.TitlePrintKbn) Then
                Return True
            End If
        Next

        ' Tanka rows compare the name, both flags, all seven ShoteiRoudouKbn columns, the rate and
        ' both rounding pairs; a change in any of them reports an update.
        For i = 0 To CInt(initDataTemp.NkyKyuyoTankaData.M_NkyKyuyoTanka.Count - 1)
            tankaNew = Me.initDataTemp.NkyKyuyoTankaData.M_NkyKyuyoTanka(i)
            tanka = Me.data.NkyKyuyoTankaData.M_NkyKyuyoTanka(i)
            If Not tankaNew.KoumokuName.Equals(tanka.KoumokuName) Then
                Return True
            End If
            If tankaNew.Hikazei <> tanka.Hikazei Then
                Return True
            End If
            If tankaNew.KeisanShikiUseFlg <> tanka.KeisanShikiUseFlg Then
                Return True
            End If
            If Not tankaNew.ShoteiRoudouKbn.Equals(tanka.ShoteiRoudouKbn) Then
                Return True
            End If
            If Not tankaNew.ShoteiRoudouKbn2.Equals(tanka.ShoteiRoudouKbn2) Then
                Return True
            End If
            If Not tankaNew.ShoteiRoudouKbn3.Equals(tanka.ShoteiRoudouKbn3) Then
                Return True
            End If
            If Not tankaNew.ShoteiRoudouKbn4.Equals(tanka.ShoteiRoudouKbn4) Then
                Return True
            End If
            If Not tankaNew.ShoteiRoudouKbn5.Equals(tanka.ShoteiRoudouKbn5) Then
                Return True
            End If
            If Not tankaNew.ShoteiRoudouKbn6.Equals(tanka.ShoteiRoudouKbn6) Then
                Return True
            End If
            If Not tankaNew.ShoteiRoudouKbn7.Equals(tanka.ShoteiRoudouKbn7) Then
                Return True
            End If
            If tankaNew.WarimashiRitsu <> tanka.WarimashiRitsu Then
                Return True
            End If
            If Not tankaNew.MaeTankaHasuShoriTanni.Equals(tanka.MaeTankaHasuShoriTanni) Then
                Return True
            End If
            If Not tankaNew.MaeTankaHasuShoriKbn.Equals(tanka.MaeTankaHasuShoriKbn) Then
                Return True
            End If
            If Not tankaNew.TankaHasuShoriTanni.Equals(tanka.TankaHasuShoriTanni) Then
                Return True
            End If
            If Not tankaNew.TankaHasuShoriKbn.Equals(tanka.TankaHasuShoriKbn) Then
                Return True
            End If
            If Not tankaNew.ShikyuSentakuKbn.Equals(tanka.ShikyuSentakuKbn) Then
                Return True
            End If

        Next
        ' HyojiJunjo is included, so only reordering Shikyu items still counts as a master update.
        For i = 0 To CInt(initDataTemp.NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Count - 1)
            shikyuNew = Me.initDataTemp.NkyKyuyoShikyuData.M_NkyKyuyoShikyu(i)
            shikyu = Me.data.NkyKyuyoShikyuData.M_NkyKyuyoShikyu(i)
            If Not shikyuNew.KoumokuName.Equals(shikyu.KoumokuName) Then
                Return True
            End If
            If Not shikyuNew.KagenKbn.Equals(shikyu.KagenKbn) Then
                Return True
            End If
            If shikyuNew.KazeiKbn <> shikyu.KazeiKbn Then
                Return True
            End If
            If Not shikyuNew.KoteiHendouKbn.Equals(shikyu.KoteiHendouKbn) Then
                Return True
            End If
            If Not shikyuNew.KoteigakuHendouKbn.Equals(shikyu.KoteigakuHendouKbn) Then
                Return True
            End If
            If Not shikyuNew.ChinginShukeiKbn.Equals(shikyu.ChinginShukeiKbn) Then
                Return True
            End If
            If Not shikyuNew.HoushuShukeiKbn.Equals(shikyu.HoushuShukeiKbn) Then
                Return True
            End If
            If Not shikyuNew.ZangyouFushurouKbn.Equals(shikyu.ZangyouFushurouKbn) Then
                Return True
            End If
            If shikyuNew.ZangyouTankaKbn <> shikyu.ZangyouTankaKbn Then
                Return True
            End If
            If shikyuNew.FushurouTankaKbn <> shikyu.FushurouTankaKbn Then
                Return True
            End If
            If Not shikyuNew.TitlePrintKbn.Equals(shikyu.TitlePrintKbn) Then
                Return True
            End If
            If Not shikyuNew.ShikyuHasuShori.Equals(shikyu.ShikyuHasuShori) Then
                Return True
            End If
            ' Comparison binds tighter than Not in Visual Basic, so this reads Not (a = b).
            If Not shikyuNew.HyojiJunjo = shikyu.HyojiJunjo Then
                Return True
            End If
        Next
        ' Kojo rows are compared by position on the same pattern, including HyojiJunjo, so
        ' reordering counts here too.
        For i = 0 To CInt(initDataTemp.NkyKyuyoKojoData.M_NkyKyuyoKojo.Count - 1)
            kojoNew = Me.initDataTemp.NkyKyuyoKojoData.M_NkyKyuyoKojo(i)
            kojo = Me.data.NkyKyuyoKojoData.M_NkyKyuyoKojo(i)
            If Not kojoNew.KoumokuName.Equals(kojo.KoumokuName) Then
                Return True
            End If
            If Not kojoNew.KoteiHendouKbn.Equals(kojo.KoteiHendouKbn) Then
                Return True
            End If
            If Not kojoNew.KoteigakuHendouKbn.Equals(kojo.KoteigakuHendouKbn) Then
                Return True
            End If

            If Not kojoNew.TitlePrintKbn.Equals(kojo.TitlePrintKbn) Then
                Return True
            End If
            If Not kojoNew.KojoHasuShori.Equals(kojo.KojoHasuShori) Then
                Return True
            End If
            If Not kojoNew.HyojiJunjo = kojo.HyojiJunjo Then
                Return True
            End If
        Next
        ' Only the name and TitlePrintKbn are compared for Sonota rows.
        For i = 0 To CInt(initDataTemp.NkyKyuyoSonotaData.M_NkyKyuyoSonota.Count - 1)
            sonotaNew = Me.initDataTemp.NkyKyuyoSonotaData.M_NkyKyuyoSonota(i)
            sonota = Me.data.NkyKyuyoSonotaData.M_NkyKyuyoSonota(i)
            If Not sonotaNew.KoumokuName.Equals(sonota.KoumokuName) Then
                Return True
            End If
            If Not sonotaNew.TitlePrintKbn.Equals(sonota.TitlePrintKbn) Then
                Return True
            End If

        Next
        ' Each current formula row is found in the snapshot by its full seven-column key. Rows
        ' with no snapshot match, such as newly added ones, are skipped. Snapshot rows missing
        ' from data are not detected by this loop.
        For Each keisanShikiRow In data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki
            keisanShikiSearchRow = initDataTemp.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.FindByJimushoIDNaibuIDKoyouKbnIDKoumokuKbnKoumokuIDKeisanShikiIDStartYmd(
              keisanShikiRow.JimushoID, keisanShikiRow.NaibuID, keisanShikiRow.KoyouKbnID, keisanShikiRow.KoumokuKbn, keisanShikiRow.KoumokuID, keisanShikiRow.KeisanShikiID, keisanShikiRow.StartYmd)
            If keisanShikiSearchRow IsNot Nothing Then
                ' A change in ParameterEnzanshiKbn is ignored when KeisanShikiID is 1; the other
                ' parameter columns are compared for every ID.
                If keisanShikiSearchRow.KeisanShikiID <> 1 AndAlso Not keisanShikiSearchRow.ParameterEnzanshiKbn.Equals(keisanShikiRow.ParameterEnzanshiKbn) Then
                    Return True
                End If
                If Not keisanShikiSearchRow.ParameterKbn.Equals(keisanShikiRow.ParameterKbn) Then
                    Return True
                End If
                If keisanShikiSearchRow.ParameterKoteichi <> keisanShikiRow.ParameterKoteichi Then
                    Return True
                End If
                If Not keisanShikiSearchRow.ParameterKoumokuKbn.Equals(keisanShikiRow.ParameterKoumokuKbn) Then
                    Return True
                End If
                If keisanShikiSearchRow.ParameterKoumokuID <> keisanShikiRow.ParameterKoumokuID Then
                    Return True
                End If
            End If
        Next

        ' Breakdown rows are matched on KoyouKbnID, KoumokuKbn, KoumokuID and KeisanShikiID only,
        ' without JimushoID or NaibuID. Only the first match is compared, and a current row with
        ' no match is ignored.
        For rowIdx = 0 To CInt(Me.data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.Count - 1)
            uchiwakeKeisanSikiRow = Me.data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake(rowIdx)

            ' KoumokuKbn is quoted in the filter because it is compared as text; the other three
            ' values are written unquoted as numbers.
            uchiwakeKeyNameNum = String.Format("KoyouKbnID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2} AND KeisanShikiID = {3}",
                                        uchiwakeKeisanSikiRow.KoyouKbnID, uchiwakeKeisanSikiRow.KoumokuKbn, uchiwakeKeisanSikiRow.KoumokuID, uchiwakeKeisanSikiRow.KeisanShikiID)

            uchiwakeSearchRows = CType(Me.initDataTemp.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.Select(uchiwakeKeyNameNum), NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())

            If 0 < uchiwakeSearchRows.Length Then
                If Not uchiwakeSearchRows(0).UchiwakeName.Equals(uchiwakeKeisanSikiRow.UchiwakeName) Then
                    Return True
                End If
                If Not uchiwakeSearchRows(0).ParameterEnzanshiKbn.Equals(uchiwakeKeisanSikiRow.ParameterEnzanshiKbn) Then
                    Return True
                End If
                If Not uchiwakeSearchRows(0).ParameterKbn.Equals(uchiwakeKeisanSikiRow.ParameterKbn) Then
                    Return True
                End If
                If uchiwakeSearchRows(0).ParameterKoteichi <> uchiwakeKeisanSikiRow.ParameterKoteichi Then
                    Return True
                End If
                If Not uchiwakeSearchRows(0).ParameterKoumokuKbn.Equals(uchiwakeKeisanSikiRow.ParameterKoumokuKbn) Then
                    Return True
                End If
                If uchiwakeSearchRows(0).ParameterKoumokuID <> uchiwakeKeisanSikiRow.ParameterKoumokuID Then
                    Return True
                End If
                If Not uchiwakeSearchRows(0).ShikyuHasuShori.Equals(uchiwakeKeisanSikiRow.ShikyuHasuShori) Then
                    Return True
                End If
            End If

        Next
        ' A different row count alone counts as a change. For example, a snapshot of 5 rows
        ' against 6 current rows returns True without comparing any fields.
        If initDataTemp.NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTable.Count = data.NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTable.Count Then
            For rowIdx = 0 To CInt(Me.data.NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTable.Count - 1)
                keisanTableRow = Me.data.NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTable(rowIdx)

                keisanTableKeyNameNum = String.Format("KoyouKbnID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2} AND RankID = {3} AND KeisanShikiID = {4}",
                                        keisanTableRow.KoyouKbnID, keisanTableRow.KoumokuKbn, keisanTableRow.KoumokuID, keisanTableRow.RankID, keisanTableRow.KeisanShikiID)

                keisanTableRows = CType(Me.initDataTemp.NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTable.Select(keisanTableKeyNameNum), NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow())

                ' With equal counts, a current row that has no snapshot match means a key changed,
                ' so the Else branch returns True.
                If 0 < keisanTableRows.Length Then
                    If Not keisanTableRows(0).KisoKoumokuKbn.Equals(keisanTableRow.KisoKoumokuKbn) Then
                        Return True
                    End If
                    If keisanTableRows(0).KisoKoumokuID <> keisanTableRow.KisoKoumokuID Then
                        Return True
                    End If
                    If keisanTableRows(0).RankKagen <> keisanTableRow.RankKagen Then
                        Return True
                    End If
                    If keisanTableRows(0).RankJyogen <> keisanTableRow.RankJyogen Then
                        Return True
                    End If
                    If Not keisanTableRows(0).ParameterKbn.Equals(keisanTableRow.ParameterKbn) Then
                        Return True
                    End If
                    If keisanTableRows(0).ParameterKoteichi <> keisanTableRow.ParameterKoteichi Then
                        Return True
                    End If
                    If Not keisanTableRows(0).ParameterKoumokuKbn.Equals(keisanTableRow.ParameterKoumokuKbn) Then
                        Return True
                    End If
                    If keisanTableRows(0).ParameterKoumokuID <> keisanTableRow.ParameterKoumokuID Then
                        Return True
                    End If
                Else
                    Return True
                End If

            Next
        Else
            Return True
        End If


        ' Layout rows are compared by position, and KoumokuKbn and KoumokuID are among the
        ' compared fields, so moving an item to another slot is reported as a change.
        For rowIdx = 0 To CInt(Me.initDataTemp.NkyKyuyoLayoutData.M_NkyKyuyoLayout.Count - 1)
            layoutNewRow = Me.initDataTemp.NkyKyuyoLayoutData.M_NkyKyuyoLayout(rowIdx)
            layoutOldRow = Me.data.NkyKyuyoLayoutData.M_NkyKyuyoLayout(rowIdx)
            If Not layoutNewRow.KoumokuKbn.Equals(layoutOldRow.KoumokuKbn) Then
                Return True
            End If
            If layoutNewRow.KoumokuID <> layoutOldRow.KoumokuID Then
                Return True
            End If
            If Not layoutNewRow.KoumokuDisplayName.Equals(layoutOldRow.KoumokuDisplayName) Then
                Return True
            End If
            If layoutNewRow.KoumokuHyojiNameKbn <> layoutOldRow.KoumokuHyojiNameKbn Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' 未設定項目があればメッセージを表示し、Trueを返します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function CheckMisetteiError(ByVal isBaseCheck As Boolean) As Boolean
        ' The empty string means no error so far; a message ID is set at most once, and only one
        ' message is ever shown.
        Dim errorMsgId As String = String.Empty
        Dim shikyuSonotaMsgId As String = "Nky_Err_LayoutShikyuSonota"
        Dim kojoSonotaMsgId As String = "Nky_Err_LayoutKojoSonota"

        ' Closing passes True and gets the "Tree" message variants; other callers passing False
        ' get the plain IDs.
        If isBaseCheck Then
            shikyuSonotaMsgId = "Nky_Err_LayoutShikyuSonotaTree"
            kojoSonotaMsgId = "Nky_Err_LayoutKojoSonotaTree"
        End If
        ' Nky_Err_Layout　「未設定の項目があります。」支給その他（T_NkyKyuyoListLayout）
        If IsMisettei("3", 96) Then
            errorMsgId = shikyuSonotaMsgId
        End If
        ' Nky_Err_Layout　「未設定の項目があります。」控除その他（T_NkyKyuyoListLayout）
        If errorMsgId.Equals(String.Empty) AndAlso IsMisettei("4", 98) Then
            errorMsgId = kojoSonotaMsgId
        End If

        If Not errorMsgId.Equals(String.Empty) Then
            UIUtil.ShowMessage(UserContext, errorMsgId, "", "", "", "", "", "")
        End If
        ' Returns True exactly when a message was shown, which is what makes Closing cancel.
        Return Not errorMsgId.Equals(String.Empty)
    End Function


    ''' <summary>
    ''' 支給・控除その他の未設定チェック
    ''' </summary>
    ''' <param name="koumokuKbn">項目区分</param>
    ''' <param name="etcKoumokuID">その他項目ID</param>
    ''' <returns>未設定の場合 True</returns>
    ''' <remarks></remarks>
    Private Function IsMisettei(ByVal koumokuKbn As String, ByVal etcKoumokuID As Integer) As Boolean

        ' Checking happens only when the list layout lacks the given catch-all row (KoumokuKbn
        ' with etcKoumokuID). Otherwise the result is False at once.
        Dim retBuf As Boolean = False

        ' 支給または控除の該当項目データ数
        Dim itemCount As Integer = 0
        ' レイアウトリストの支給または控除のその他項目データ数
        Dim layoutCount As Integer
        ' 支給または控除の該当その他項目データが未設定の場合は、True
        Dim customSet As Boolean = False

        ' 選択されたレイアウトリストにその他項目が無い場合
        If (NullReplace.NInt(NkyKyuyoInfoEntryData.NkyKyuyoListLayoutData.M_NkyKyuyoListLayout.Compute("COUNT(KoumokuKbn)", _
         String.Format("KoumokuKbn = '{0}' AND KoumokuID = {1}", koumokuKbn, etcKoumokuID))) = 0) Then

            Dim kyuyoDS As DataSet = Nothing

            ' 区分による設定
            If (koumokuKbn.Equals("3")) Then
                kyuyoDS = NkyKyuyoInfoEntryData.NkyKyuyoShikyuData
            ElseIf (koumokuKbn.Equals("4")) Then
                kyuyoDS = NkyKyuyoInfoEntryData.NkyKyuyoKojoData
            End If

            ' Only rows with KoumokuUseFlg = 1 of the same KoumokuKbn are examined, taken in the
            ' order Select returns them.
            Dim kyuyoDRs As DataRow() = _
             kyuyoDS.Tables(0).Select(String.Format("KoumokuUseFlg = 1 AND KoumokuKbn = '{0}'", koumokuKbn))

            ' 支給または控除のその他項目を検索
            For Each dr As DataRow In kyuyoDRs

                layoutCount = NullReplace.NInt(NkyKyuyoInfoEntryData.NkyKyuyoListLayoutData.M_NkyKyuyoListLayout.Compute("COUNT(KoumokuKbn)", _
                 String.Format("KoumokuKbn = '{0}' AND KoumokuID = {1}", dr("KoumokuKbn"), dr("KoumokuID"))))

                ' 支給または控除の該当項目の最初の場合は
                ' 選択されたレイアウトリストに、該当データが１つでも無ければ未設定になる
                If itemCount = 0 AndAlso 0 < layoutCount Then
                    customSet = True
                End If

                ' - レイアウトに未設定項目が１つでもあれば、未設定とする
                ' 未設定項目が支給または控除の最後の１つでもあれば、未設定とする
                If (0 < layoutCount AndAlso Not customSet) OrElse (customSet AndAlso layoutCount = 0) Then
                    retBuf = True
                    Exit For
                End If

                itemCount += 1
            Next

        End If
        Return retBuf

    End Function

    ''' <summary>
    ''' 勤怠項目情報、単価項目情報、支給項目情報、控除項目情報のマスタ更新情報を設定します
    ''' </summary>
    ''' <returns>更新対象情報</returns>
    ''' <remarks></remarks>
    Private Function GetShainUpdateDs() As DataSet
        ' The result is a new DataSet whose single table, "shainUpdate", lists JimushoID, NaibuID,
        ' KoumokuKbn and KoumokuID for items whose checked flag went from off to on. Closing reads
        ' the table by that name.
        Dim updateDs As New DataSet
        Dim updateDr As DataRow

        updateDs.Tables.Add("shainUpdate")
        With updateDs.Tables("shainUpdate")
            .Columns.Add("JimushoID", GetType(System.String))
            .Columns.Add("NaibuID", GetType(System.Int32))
            .Columns.Add("KoumokuKbn", GetType(System.String))
            .Columns.Add("KoumokuID", GetType(System.Int32))
        End With
        ' Each entry names a dataset looked up through FindDataset, the column to check, and the
        ' text that column must show for on and for off.
        Dim chkList As New List(Of TableInfo)
        chkList.Add(New TableInfo With {.TypeDataSetID = "NkyKyuyoTankaData", .FieldName = "KeisanShikiUseFlg", .TrueValue = "True", .FalseValue = "False"})
        chkList.Add(New TableInfo With {.TypeDataSetID = "NkyKyuyoShikyuData", .FieldName = "KoteiHendouKbn", .TrueValue = "1", .FalseValue = "0"})
        chkList.Add(New TableInfo With {.TypeDataSetID = "NkyKyuyoKojoData", .FieldName = "KoteiHendouKbn", .TrueValue = "1", .FalseValue = "0"})

        For Each checkTable As TableInfo In chkList
            ' Tables(0) of each dataset is scanned in both data and initDataTemp, so the checked
            ' column must be in the first table. ToList fixes the matching rows before any output
            ' row is added.
            For Each oldRow As DataRow In data.FindDataset(checkTable.TypeDataSetID).Tables(0).AsEnumerable().Where(
                    Function(r1)
                        ' The comparison uses the text from NullReplace.NStr, so the stored value
                        ' must render exactly as TrueValue (for example "True" or "1") to count as
                        ' on.
                        If NullReplace.NStr(r1(checkTable.FieldName)) = checkTable.TrueValue Then
                            If initDataTemp.FindDataset(checkTable.TypeDataSetID).Tables(0).AsEnumerable().Any(
                                    Function(r2)
                                        ' A snapshot row matches only if its KoumokuName is not
                                        ' blank after trimming, its KoumokuKbn and KoumokuID equal
                                        ' the current row's, and its flag renders as FalseValue.
                                        ' Items with no snapshot row, or with a blank snapshot
                                        ' name, are never listed.
                                        If (Not NullReplace.NStr(r2("KoumokuName")).Trim().Equals(String.Empty)) AndAlso NullReplace.NStr(r1("KoumokuKbn")) = NullReplace.NStr(r2("KoumokuKbn")) AndAlso
                                           NullReplace.NInt(r1("KoumokuID")) = NullReplace.NInt(r2("KoumokuID")) AndAlso
                                           NullReplace.NStr(r2(checkTable.FieldName)) = checkTable.FalseValue Then

                                            Return True
                                        Else
                                            Return False
                                        End If
                                    End Function
                                ) Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    End Function
                ).ToList()
                ' One output row is added for each matching current row, with the key values taken
                ' from that current row.
                updateDr = updateDs.Tables("shainUpdate").NewRow()
                updateDr("JimushoID") = NullReplace.NStr(oldRow.Item("JimushoID"))
                updateDr("NaibuID") = NullReplace.NInt(oldRow.Item("NaibuID"))
                updateDr("KoumokuKbn") = NullReplace.NStr(oldRow.Item("KoumokuKbn"))
                updateDr("KoumokuID") = NullReplace.NInt(oldRow.Item("KoumokuID"))
                updateDs.Tables("shainUpdate").Rows.Add(updateDr)
            Next
        Next
        Return updateDs
    End Function
#End Region

#Region "クラス"
    ''' <summary>
    ''' Describes one off-to-on flag check used by GetShainUpdateDs.
    ''' </summary>
    Private Class TableInfo
        Public Property TypeDataSetID As String
        Public Property FieldName As String
        Public Property TrueValue As String
        Public Property FalseValue As String
    End Class
#End Region

End Class
