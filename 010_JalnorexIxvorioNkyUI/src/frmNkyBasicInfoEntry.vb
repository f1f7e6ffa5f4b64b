' Drives a tree-navigated entry screen for company basic settings (root node 会社基本情報), whose child
' pages are switched through treeActiveControl. On load it takes the exclusion lock, fetches the
' result data through the business-logic gateway, keeps a copy of each table as a snapshot, builds
' the tree and resets the change flags. On Shown it may open the insurance page. On Closing it
' lets the current page veto the close and may force the calendar page. It compares the snapshot
' with the edited data to decide on a recalculation message, writes the flags into the result data
' and saves it through the gateway. The lock is released only when the close goes ahead.
Imports Infragistics.Win.UltraWinTree
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI

Public Class frmNkyBasicInfoEntry
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreeInputBase

    ''' <summary>
    ''' Working result data that is loaded in Load, compared with initDataTemp on close and passed
    ''' to SetData; the Friend property NkyBasicInfoResultData reads and replaces this same field.
    ''' </summary>
    Private data As Data.NkyBasicInfoResultData
    ''' <summary>
    ''' 0 after Load; on close a value of 1 forces the recalculation check, and the value is copied
    ''' into the result data.
    ''' </summary>
    Private m_shainCodeFlg As Integer
    ''' <summary>
    ''' Declared with upper bound 7, so it holds eight elements; the array reference itself is
    ''' handed to the result data on close.
    ''' </summary>
    Private m_koyoKbnDeleteFlg(7) As Integer
    Private m_shikyuKbnDeleteFlg(3) As Integer
    ''' <summary>
    ''' Read on close, where a value of 1 makes the recalculation message possible, like
    ''' ShainCodeFlg.
    ''' </summary>
    Private m_shainHokenFlg As Integer
    Private m_kyuyoShikyuBiFlg As Integer
    Private m_shoyoShikyuBiFlg As Integer
    ''' <summary>
    ''' Snapshot of the tables as loaded, used as the baseline for MasterDataUpdateCheck,
    ''' IsInputShikyuKbnUserData and the short-time and shaho checks in Closing.
    ''' </summary>
    Private initDataTemp As NkyBasicInfoResultData
    ''' <summary>
    ''' When True, Closing skips the step that redirects to the calendar page for new 支給区分 input.
    ''' </summary>
    Private _IsCalendarInfoDisplay As Boolean = False
    ''' <summary>
    ''' Cleared at the start of every Closing before the current page's PageClose runs; its value
    ''' after that decides whether the 支給区分 change message is shown again.
    ''' </summary>
    Private _IsShownMessageShikyuKbnChanged As Boolean
    ''' <summary>
    ''' Only carried into the result data on close.
    ''' </summary>
    Private _IsNkyNenchoAutoRendoEnable As Boolean = False
    '社員情報の保険情報の初期表示のための制御をするフラグ
    Private _IsHokenDisplay As Boolean = False

    ''' <summary>
    ''' Order matters: the lock is taken first, then data is loaded and copied, then the tree and
    ''' flags are set up; any exception is shown as a message instead of being thrown.
    ''' </summary>
    Private Sub frmNkyBasicInfoEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' 排他制御
            ExclusionRegist()

            ' On a lock error nothing is loaded, so data and initDataTemp stay Nothing; Closing
            ' checks the same flag and returns before using them.
            If IsExclusionError = True Then
                Return
            End If

            Dim bizLogic As New ServiceGateway.NkyBasicInfoBussinessLogicGW

            ' data now holds every table that the pages and the comparison methods read.
            data = bizLogic.GetData(CType(Me.UserContext, Framework.Data.UserContextData))

            '初期状態のデータを複製し保持する
            initDataTemp = New Data.NkyBasicInfoResultData

            ' Copy duplicates each table's rows, so edits made to data afterwards leave the
            ' snapshot unchanged; without this the comparisons on close would always find no
            ' change.
            initDataTemp.NkyBasicInfoData = CType(data.NkyBasicInfoData.Copy, NkyBasicInfoData)
            initDataTemp.NkyKoyouKbnData = CType(data.NkyKoyouKbnData.Copy, NkyKoyouKbnData)
            initDataTemp.NkyKyuyoShikyubiData = CType(data.NkyKyuyoShikyubiData.Copy, NkyKyuyoShikyubiData)
            initDataTemp.NkyShoyoShikyubiData = CType(data.NkyShoyoShikyubiData.Copy, NkyShoyoShikyubiData)
            initDataTemp.NkyCalenderData = CType(data.NkyCalenderData.Copy, NkyCalenderData)
            initDataTemp.NkyKoyouKbnCalenderData = CType(data.NkyKoyouKbnCalenderData.Copy, NkyKoyouKbnCalenderData)
            initDataTemp.NkyShikyuKbnData = CType(data.NkyShikyuKbnData.Copy, NkyShikyuKbnData)

            ' Taken from the DataHolder passed to this form and consumed once in Me_shown.
            IsHokenDisplay = CType(Me.DataHolder, NkyBasicInfoEntryDataHolder).IsHokenDisplay

            ' Builds the tree and selects the 基本情報 node.
            SetNode()

            CreateInstance()

            '出力編集マスタ保持変数を初期化する
            '社員情報の社員番号の変更
            m_shainCodeFlg = 0
            '雇用区分の削除
            m_koyoKbnDeleteFlg(0) = 0
            ' Elements 0 to 6 are reset here; the Closing handler passes the whole array on.
            m_koyoKbnDeleteFlg(1) = 0
            m_koyoKbnDeleteFlg(2) = 0
            m_koyoKbnDeleteFlg(3) = 0
            m_koyoKbnDeleteFlg(4) = 0
            m_koyoKbnDeleteFlg(5) = 0
            m_koyoKbnDeleteFlg(6) = 0

            '支給区分の削除 
            m_shikyuKbnDeleteFlg(0) = 0
            ' Elements 0 to 2 are reset here, following the same pattern.
            m_shikyuKbnDeleteFlg(1) = 0
            m_shikyuKbnDeleteFlg(2) = 0
            '社員保険情報存在有無
            m_shainHokenFlg = 0
            '給与支給日の存在有無
            m_kyuyoShikyuBiFlg = 0
            '賞与支給日の存在有無
            m_shoyoShikyuBiFlg = 0

        Catch ex As Exception

            '例外処理
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Runs after Load, once the form is visible, so the tree pages exist when the insurance page
    ''' is activated.
    ''' </summary>
    Private Sub Me_shown() Handles Me.Shown

        Try

            ' 初期表示時の社員情報-保険情報の表示制御
            If IsHokenDisplay Then

                ' treeActiveControl is expected to make the insurance page CurrentPage, because
                ' the next line casts CurrentPage to frmNkyBasicHokenInfo and runs its F6
                ' handling.
                MyBase.treeActiveControl("frmNkyBasicHokenInfo")

                '表示した保険単位画面で[F6]キーの処理を実行する
                CType(CurrentPage, frmNkyBasicHokenInfo).frmNkyBasicHokenInfo_F6KeyDown()

            End If

            ' The menu's IsHokenInfoDisplay is a one-shot request: it is cleared before the
            ' insurance page is activated, so later openings of this form are not redirected.
            If CType(FormController.Instance.FindParentForm(Me), frmNkyMenu).IsHokenInfoDisplay Then
                CType(FormController.Instance.FindParentForm(Me), frmNkyMenu).IsHokenInfoDisplay = False
                MyBase.treeActiveControl("frmNkyBasicHokenInfo")
            End If


        Catch ex As Exception
            '例外処理
            NkyCommon.ShowExceptionMessage(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Decides whether the form may close and saves the data; e.Cancel = True keeps the form open
    ''' and also keeps the lock.
    ''' </summary>
    Private Sub frmNkyBasicInfoEntry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Closing is allowed by default; only the page veto and the calendar redirect set Cancel.
        e.Cancel = False

        Try

            'Exceptionが発生している場合
            If IsExclusionError = True Then
                ' The Finally block still runs on this return, and because Cancel is False it
                ' calls ExclusionRelease.
                Return
            End If

            '基本情報画面のデータ変更メッセージの表示制御をクリアする
            IsShownMessageShikyuKbnChanged = False

            ' Page内で閉じるのを阻止するメッセージが出された場合
            If CType(CurrentPage, frmNkyTreePageBase).PageClose() Then
                'Pageを閉じない
                e.Cancel = True
                ' Leaving here with Cancel True means nothing is saved and the lock is kept.
                Exit Sub
            End If

            ' 前回画面表示時と現在の支給区分の内容が異なる場合 かつ カレンダー情報が編集中でない場合
            If (IsCalendarInfoDisplay = False) AndAlso IsInputShikyuKbnUserData() = True Then
                ' 基本情報のみを表示している場合は自動でカレンダー情報に遷移してメッセージを表示する
                If (TypeOf (CurrentPage) Is frmNkyBasicInfo) = False OrElse IsShownMessageShikyuKbnChanged = False Then
                    ' 支給区分の内容を変更した場合の確認メッセージを表示する
                    UIUtil.ShowMessage(CType(Me.UserContext, Framework.Data.UserContextData), "Nky_Inf_ShikyuKbnChanged", "", "", "", "", "", "")
                End If

                ' Key used by SetNode for the calendar node.
                treeActiveControl("frmNkyBasicCalendarInfo")

                ' Cancelling here lets the user review the calendar before closing again; a later
                ' close passes this step only when IsCalendarInfoDisplay is True or there is no
                ' new 支給区分 input.
                e.Cancel = True

                Exit Sub

            End If

            ' データの変更をチェックする

            ' ①マスタ情報に変更がある
            ' ②社員情報 
            ' A）社員マスタ存在判定 が「0」（存在しない）以外（無い場合は表示自体がない）
            ' B）保険料変更 が「1」（変更）の場合
            If (MasterDataUpdateCheck() = True OrElse ShainCodeFlg = 1 OrElse ShainHokenFlg = 1) Then

                If 1 <= data.NkyShainInfoData.M_NkyShainInfo.Count Then

                    ' 「（経理用）計算結果を再計算します」のメッセージを表示する

                    UIUtil.ShowMessage(CType(Me.UserContext, Framework.Data.UserContextData), "Nky_Inf_ReCalculate", "", "", "", "", "", "")

                End If

            End If

            ' NkyBasicInfoResultData returns the data field, so these assignments write the flags
            ' into the object that SetData saves.
            NkyBasicInfoResultData.ShainCodeFlg = ShainCodeFlg
            NkyBasicInfoResultData.KoyoKbnDeleteFlg = KoyoKbnDeleteFlg
            NkyBasicInfoResultData.ShikyuKbnDeleteFlg = ShikyuKbnDeleteFlg
            NkyBasicInfoResultData.ShainHokenFlg = ShainHokenFlg
            NkyBasicInfoResultData.KyuyoShikyuBiFlg = KyuyoShikyuBiFlg
            NkyBasicInfoResultData.ShoyoShikyuBiFlg = ShoyoShikyuBiFlg
            NkyBasicInfoResultData.IsNkyNenchoAutoRendoEnable = IsNkyNenchoAutoRendoEnable

            ' 短時間労働者区分を初期化する必要がある場合、
            ' 登録時に短時間労働者区分の設定を全て「Falseにする」フラグを立てる。

            ' 年間上限管理対象事業所 が「True＝年間上限管理対象事業所」 から「False＝年間上限管理対象事業所」 に変更された場合
            If initDataTemp.NkyBasicInfoData.M_NkyBasicInfo(0).TokuteiTekiyoJigyoshoKbn <> data.NkyBasicInfoData.M_NkyBasicInfo(0).TokuteiTekiyoJigyoshoKbn Then
                If data.NkyBasicInfoData.M_NkyBasicInfo(0).TokuteiTekiyoJigyoshoKbn = False Then
                    NkyBasicInfoResultData.IsNeedShortTimeWorkKubunInitialize = True
                End If
            End If

            ' 社保特例チェック(計算中の保険料通区分が変更していれば社保特例処理をTrue)
            If initDataTemp.NkyBasicInfoData.M_NkyBasicInfo(0).HokenChoshuKbn.Equals(data.NkyBasicInfoData.M_NkyBasicInfo(0).HokenChoshuKbn) = False Then
                NkyBasicInfoResultData.ShahoCalcTokusoFlg = True
            Else
                NkyBasicInfoResultData.ShahoCalcTokusoFlg = False
            End If

            Dim bizLogic As New ServiceGateway.NkyBasicInfoBussinessLogicGW

            ' Saves the result data, which now carries the flags set above, for the user context.
            bizLogic.SetData(CType(Me.UserContext, Framework.Data.UserContextData), NkyBasicInfoResultData)

        Catch ex As Exception

            '例外処理
            NkyCommon.ShowExceptionMessage(ex)

        Finally

            ' Runs after the save, after an exception, and after the early return on a lock error;
            ' the lock is kept only while the form stays open.
            If e.Cancel = False Then

                ' 排他制御解除処理
                ExclusionRelease()

            End If


        End Try

    End Sub

    ''' <summary>
    ''' ツリーが表示する項目のセット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNode()

        'ツリーのルート名を設定する

        NodeAdd("frmNkyBasicInfoEntry", "会社基本情報",
                                    "", Nothing, Nothing, NodeStyle.Default, CheckState.Indeterminate, Nothing, False)

        'ツリーの子ノード設定
        NodeAdd("frmNkyBasicInfo", "基本情報",
                                    "frmNkyBasicInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyBasicInfoEntry", True)
        ' Each child key is the string that treeActiveControl receives elsewhere in this class,
        ' such as frmNkyBasicHokenInfo in Me_shown and frmNkyBasicCalendarInfo in Closing.
        NodeAdd("frmNkyBasicHokenInfo", "保険情報",
                                    "frmNkyBasicHokenInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyBasicInfoEntry", True)
        NodeAdd("frmNkyBasicCalendarInfo", "カレンダー情報",
                                    "frmNkyBasicCalendarInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyBasicInfoEntry", True)
        NodeAdd("frmNkyBasicYukyuInfo", "有休情報",
                                    "frmNkyBasicYukyuInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyBasicInfoEntry", True)
        NodeAdd("frmNkyBasicFreeInfo", "フリー項目情報",
                                    "frmNkyBasicFreeInfo", Nothing, Nothing, NodeStyle.OptionButton, CheckState.Checked, "frmNkyBasicInfoEntry", True)

        'ノードを全開に
        treBase.ExpandAll()
        '基本情報にカーソルをあてる
        treBase.Nodes(0).Nodes("frmNkyBasicInfo").Selected = True

    End Sub

    ''' <summary>
    ''' 画面のマスタデータを更新する必要があるか
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MasterDataUpdateCheck() As Boolean

        ' 計算及び出力に関わる情報が更新されたかを
        ' 一つ一つチェックする

        ' 前回画面で表示していた雇用区分名が初期表示時に比べ変更になっていないか。

        Dim instList As New ArrayList
        ' Returns True at the first difference it finds between the load snapshot and the current
        ' data, and False only when every checked field and row matches.
        Dim initData As NkyBasicInfoData.M_NkyBasicInfoRow
        Dim newData As NkyBasicInfoData.M_NkyBasicInfoRow

        ' Only row 0 of M_NkyBasicInfo is compared, on both sides.
        initData = initDataTemp.NkyBasicInfoData.M_NkyBasicInfo(0)
        newData = data.NkyBasicInfoData.M_NkyBasicInfo(0)
        '基本情報マスタ

        '時間区分
        If initData.JikanKbn.Equals(newData.JikanKbn) = False Then
            Return True
        End If

        '給与締日
        If initData.KyuyoShimebi <> newData.KyuyoShimebi Then
            Return True
        End If

        '給与締日
        If initData.KyuyoShiharaiKbn.Equals(newData.KyuyoShiharaiKbn) = False Then
            Return True
        End If

        '給与支払日
        If initData.KyuyoShiharaibi <> newData.KyuyoShiharaibi Then
            Return True
        End If

        '保険料徴収区分
        If initData.HokenChoshuKbn.Equals(newData.HokenChoshuKbn) = False Then
            Return True
        End If

        '住民税徴収開始区分
        If initData.JyuminzeiChoshuStartKbn.Equals(newData.JyuminzeiChoshuStartKbn) = False Then
            Return True
        End If

        '支給端数処理
        If initData.ShikyuHasuShori.Equals(newData.ShikyuHasuShori) = False Then
            Return True
        End If

        '控除端数処理
        If initData.KojoHasuShori.Equals(newData.KojoHasuShori) = False Then
            Return True
        End If


        '一日所定時間
        If initData.NichiShoteiRoudouJikan <> newData.NichiShoteiRoudouJikan Then
            Return True
        End If

        '所定労働時間入力区分（モード）
        If initData.ShoteiRoudouInputKbn.Equals(newData.ShoteiRoudouInputKbn) = False Then
            Return True
        End If

        '月所定労働日数
        If initData.TsukiShoteiRoudouNissu <> newData.TsukiShoteiRoudouNissu Then
            Return True
        End If

        '月所定労働日数区分
        If initData.TsukiShoteiRoudouNissuKbn <> newData.TsukiShoteiRoudouNissuKbn Then
            Return True
        End If

        '月所定労働時間
        If initData.TsukiShoteiRoudouJikan <> newData.TsukiShoteiRoudouJikan Then
            Return True
        End If

        '月所定労働時間区分
        If initData.TsukiShoteiRoudouJikanKbn <> newData.TsukiShoteiRoudouJikanKbn Then
            Return True
        End If

        '賞与規定回数
        If initData.ShoyoKiteiKaisu <> newData.ShoyoKiteiKaisu Then
            Return True
        End If

        '賞与規定期間月数
        If initData.ShoyoKikanTsukisu <> newData.ShoyoKikanTsukisu Then
            Return True
        End If

        '賞与社保徴収区分
        If initData.ShoyoShahoChoshuKbn <> newData.ShoyoShahoChoshuKbn Then
            Return True
        End If

        Dim i As Integer

        '雇用区分マスタ
        For i = 0 To initDataTemp.NkyKoyouKbnData.M_NkyKoyouKbn.Count - 1

            ' A row whose name was null or empty at load is not compared at all; its KoyouKbnID
            ' goes into instList so that its calendar rows are skipped later.
            Dim initKoyouKbnRow As NkyKoyouKbnData.M_NkyKoyouKbnRow = initDataTemp.NkyKoyouKbnData.M_NkyKoyouKbn(i)

            ' 初期データ内の雇用区分データ名=Nullか「」(空白)であるかを確かめる。
            If (initKoyouKbnRow.IsKoyouKbnNameNull = False AndAlso initKoyouKbnRow.KoyouKbnName.Equals(String.Empty) = False) Then
                'Nullでも空白でもない

                ' 初期データは削除対象外の雇用区分であるかを確かめる
                Dim newKoyouKbnRow As NkyKoyouKbnData.M_NkyKoyouKbnRow = data.NkyKoyouKbnData.M_NkyKoyouKbn(i)

                ' 初期データが削除対象になっていないかを確かめる
                If initKoyouKbnRow.KoyouKbnName.Equals(newKoyouKbnRow.KoyouKbnName) = False Then
                    ' 雇用区分名の内容が初期状態から変更されている
                    Return True
                End If

                ' 計算に関わる情報が初期状態から変更されているかを確かめる
                '一日所定労働時間
                If initKoyouKbnRow.NichiShoteiRoudouJikan <> newKoyouKbnRow.NichiShoteiRoudouJikan Then
                    Return True
                End If

                '月所定労働日数
                If initKoyouKbnRow.TsukiShoteiRoudouNissu <> newKoyouKbnRow.TsukiShoteiRoudouNissu Then
                    Return True
                End If

                ' 月所定労働日数区分
                If initKoyouKbnRow.TsukiShoteiRoudouNissuKbn <> newKoyouKbnRow.TsukiShoteiRoudouNissuKbn Then
                    Return True
                End If

                ' 月所定労働時間
                If initKoyouKbnRow.TsukiShoteiRoudouJikan <> newKoyouKbnRow.TsukiShoteiRoudouJikan Then
                    Return True
                End If

                ' 月所定労働時間区分
                If initKoyouKbnRow.TsukiShoteiRoudouJikanKbn <> newKoyouKbnRow.TsukiShoteiRoudouJikanKbn Then
                    Return True
                End If

            Else
                ' Nullであるか空白である場合
                ' 削除判定リストに追加する
                instList.Add(initKoyouKbnRow.KoyouKbnID)

            End If


        Next

        '給与支給日マスタ
        For i = 0 To initDataTemp.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Count - 1
            ' n holds the snapshot row and o holds the current row at the same position.
            Dim n As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
            Dim o As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
            n = initDataTemp.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi(i)
            o = data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi(i)

            ' When either date is null, the two rows are compared through NShikyubi; otherwise the
            ' two Shikyubi values are compared with CompareTo.
            If (n.IsShikyubiNull = True OrElse o.IsShikyubiNull = True) Then
                If (n.NShikyubi Is o.NShikyubi) = False Then
                    ' 支給日の内容が初期状態からを変更されている
                    Return True
                End If

            Else
                If n.Shikyubi.CompareTo(o.Shikyubi) <> 0 Then
                    ' 支給日の内容が初期状態からを変更されている
                    Return True
                End If
            End If

        Next

        ' 賞与支給日マスタ
        For i = 0 To initDataTemp.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Count - 1
            Dim n As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
            Dim o As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
            n = initDataTemp.NkyShoyoShikyubiData.M_NkyShoyoShikyubi(i)
            o = data.NkyShoyoShikyubiData.M_NkyShoyoShikyubi(i)

            If (n.IsShikyubiNull = True OrElse o.IsShikyubiNull = True) Then
                If (n.NShikyubi Is o.NShikyubi) = False Then
                    ' 支給日の内容が初期状態からを変更されている
                    Return True
                End If

            Else
                If n.Shikyubi.CompareTo(o.Shikyubi) <> 0 Then
                    ' 支給日の内容が初期状態からを変更されている
                    Return True
                End If
            End If

            ' The 賞与名 is compared whatever the outcome of the date checks.
            If n.ShoyoName.Equals(o.ShoyoName) = False Then
                ' 賞与名の内容が初期状態からを変更されている
                Return True
            End If

        Next

        '所定労働時間及び出勤日数（標準暦月毎基準）
        For i = 0 To initDataTemp.NkyCalenderData.M_NkyCalender.Count - 1
            ' Calendar rows are paired by position and three fields are compared: days, hours and
            ' the hours 区分.
            Dim n As Data.NkyCalenderData.M_NkyCalenderRow
            Dim o As Data.NkyCalenderData.M_NkyCalenderRow

            n = initDataTemp.NkyCalenderData.M_NkyCalender(i)
            o = data.NkyCalenderData.M_NkyCalender(i)

            ' 標準暦月毎基準（マスタ）
            ' 所定労働日数
            If n.ShoteiRoudouNissu.CompareTo(o.ShoteiRoudouNissu) <> 0 Then
                ' 所定労働日数の内容が初期状態からを変更されている
                Return True
            End If

            ' 所定労働時間(h)
            If n.ShoteiRoudouJikan.CompareTo(o.ShoteiRoudouJikan) <> 0 Then
                ' 所定労働時間(h)の内容が初期状態からを変更されている
                Return True
            End If

            ' 所定労働時間
            If n.ShoteiRoudouJikanKbn.CompareTo(o.ShoteiRoudouJikanKbn) <> 0 Then
                ' 所定労働時間の内容が初期状態からを変更されている
                Return True
            End If

        Next

        '所定労働時間及び出勤日数（雇用区分別）
        For i = 0 To initDataTemp.NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalender.Count - 1
            Dim n As Data.NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow
            Dim o As Data.NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow

            n = initDataTemp.NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalender(i)

            ' Rows for an 雇用区分 that was blank at load are ignored. For example, if ID 3 had no
            ' name at load, edits to its calendar rows never count as a change.
            If instList.IndexOf(n.KoyouKbnID) = -1 Then

                o = data.NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalender(i)

                ' 所定労働日数
                If n.ShoteiRoudouNissu.CompareTo(o.ShoteiRoudouNissu) <> 0 Then
                    ' 所定労働日数の内容が初期状態からを変更されている
                    Return True
                End If

                ' 所定労働時間(h)
                If n.ShoteiRoudouJikan.CompareTo(o.ShoteiRoudouJikan) <> 0 Then
                    ' 所定労働時間(h)の内容が初期状態からを変更されている
                    Return True
                End If

                ' 所定労働時間
                If n.ShoteiRoudouJikanKbn.CompareTo(o.ShoteiRoudouJikanKbn) <> 0 Then
                    ' 所定労働時間の内容が初期状態からを変更されている
                    Return True
                End If

            End If

        Next

        '年間所定労働時間 
        '所定労働時間(h)
        If initData.KoyoRyoritsu <> newData.KoyoRyoritsu Then
            Return True
        End If

        Return False

    End Function


    ''' <summary>
    ''' 支給区分の内容が前回画面表示時から変更されいるかどうかをチェックする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsInputShikyuKbnUserData() As Boolean

        ' Returns True as soon as a 支給区分 row with a positive ID and a non-blank name matches a
        ' snapshot row whose name was blank, meaning a new entry. Renaming one that already had a
        ' name, such as A to B, does not count.
        For Each row As Data.NkyShikyuKbnData.M_NkyShikyuKbnRow In data.NkyShikyuKbnData.M_NkyShikyuKbn.Rows

            ' ユーザ入力された行であることを確認し支給区分の内容をチェックする
            ' →A）IDが正の数字であること（"0"（任意採番区分に""（空白）が渡されているので、この場合は""はとはじく為「0」は対象外）)
            '   B）かつ、支給区分名=Nullまたは「」（空白）でないかを確かめる。
            If (0 < row.ShikyuKbnID) AndAlso _
                (String.IsNullOrEmpty(Framework.Library.Strings.RemoveSpace(row.ShikyuKbnName)) = False) Then

                ' 対象となっている行がシステムに登録されている支給区分であるかを検索する
                Dim tempRow As Data.NkyShikyuKbnData.M_NkyShikyuKbnRow = _
                    initDataTemp.NkyShikyuKbnData.M_NkyShikyuKbn.FindByJimushoIDNaibuIDShikyuKbnIDStartYmd( _
                            row.JimushoID, row.NaibuID, row.ShikyuKbnID, row.StartYmd)

                ' The lookup uses the four-part key JimushoID, NaibuID, ShikyuKbnID and StartYmd,
                ' so the current row must keep the key it had at load.
                If String.IsNullOrEmpty(Framework.Library.Strings.RemoveSpace(tempRow.ShikyuKbnName)) Then

                    ' ユーザが新規に行った入力内容である
                    Return True
                End If

            End If

        Next

        ' ユーザ入力された支給区分がない 又 ユーザ入力された支給区分の内容が前回開いた時から変わっていない
        Return False

    End Function

    ''' <summary>
    ''' 支給日に値が設定されていない支給区分を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNoInputShikyubiShikyuKbnID() As List(Of Integer)

        ' Lists every named 支給区分 that has no non-null Shikyubi in either the 給与支給日 rows or the
        ' 賞与支給日 rows.
        Dim returnList As New List(Of Integer)

        For Each row As Data.NkyShikyuKbnData.M_NkyShikyuKbnRow In _
                data.NkyShikyuKbnData.M_NkyShikyuKbn.Rows

            ' Uses IsNullOrEmpty without RemoveSpace, so a name made only of spaces counts as
            ' named here, unlike in IsInputShikyuKbnUserData.
            If String.IsNullOrEmpty(row.ShikyuKbnName) = False Then

                Dim _hasValue As Boolean = False

                ' Filters the 給与支給日 rows with a DataTable.Select expression built from the numeric
                ' ID, for example "ShikyuKbnID = 1".
                For Each kshikyubiRow As Data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow _
                        In data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select($"ShikyuKbnID = {row.ShikyuKbnID}")

                    If kshikyubiRow.IsShikyubiNull = False Then
                        _hasValue = True
                        Exit For

                    End If

                Next

                ' The 賞与支給日 rows are checked only when no 給与支給日 is set. For example, ID 1 with
                ' every 給与 date null but one 賞与 date set is not returned.
                If _hasValue = False Then
                    For Each sshikyubiRow As Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow _
                        In data.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select($"ShikyuKbnID = {row.ShikyuKbnID}")

                        If sshikyubiRow.IsShikyubiNull = False Then
                            _hasValue = True
                            Exit For

                        End If
                    Next

                End If

                ' This also covers an ID with no matching rows at all, which is always added.
                If _hasValue = False Then
                    ' 支給区分IDが給与支給日及び賞与支給日に一つも設定されていない場合
                    ' 対象の支給区分IDを返す
                    returnList.Add(row.ShikyuKbnID)

                End If

            End If

        Next

        Return returnList

    End Function

#Region "プロパティ"

    ''' <summary>
    ''' データ:外部で保持してもらい渡してもらう
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property NkyBasicInfoResultData() As NkyBasicInfoResultData
        Set(ByVal value As NkyBasicInfoResultData)
            ' Replaces the working data but not initDataTemp, so the checks on close still compare
            ' against the data as it was at load.
            data = value
        End Set
        Get
            Return data
        End Get
    End Property

    ''' <summary>
    ''' 【プロパティ】 社員番号の変更有無フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShainCodeFlg() As Integer
        Set(ByVal value As Integer)
            m_shainCodeFlg = value
        End Set
        Get
            Return m_shainCodeFlg
        End Get
    End Property

    ''' <summary>
    ''' 【プロパティ】 雇用区分削除処理フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KoyoKbnDeleteFlg() As Integer()
        Set(ByVal value As Integer())
            ' Stores the caller's array reference in place of the one reset in Load.
            m_koyoKbnDeleteFlg = value
        End Set
        Get
            Return m_koyoKbnDeleteFlg
        End Get
    End Property

    ''' <summary>
    ''' 【プロパティ】 支給区分削除処理フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShikyuKbnDeleteFlg() As Integer()
        Set(ByVal value As Integer())
            m_shikyuKbnDeleteFlg = value
        End Set
        Get
            Return m_shikyuKbnDeleteFlg
        End Get
    End Property

    ''' <summary>
    ''' 【プロパティ】
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShainHokenFlg() As Integer
        Set(ByVal value As Integer)
            m_shainHokenFlg = value
        End Set
        Get
            Return m_shainHokenFlg
        End Get
    End Property

    ''' <summary>
    ''' 【プロパティ】
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KyuyoShikyuBiFlg() As Integer
        Set(ByVal value As Integer)
            m_kyuyoShikyuBiFlg = value
        End Set
        Get
            Return m_kyuyoShikyuBiFlg
        End Get
    End Property

    ''' <summary>
    ''' 【プロパティ】
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShoyoShikyuBiFlg() As Integer
        Set(ByVal value As Integer)
            m_shoyoShikyuBiFlg = value
        End Set
        Get
            Return m_shoyoShikyuBiFlg
        End Get
    End Property

    ''' <summary>
    ''' Read in Closing to decide whether a close is redirected to the calendar page.
    ''' </summary>
    Public Property IsCalendarInfoDisplay() As Boolean
        Get
            Return _IsCalendarInfoDisplay
        End Get
        Set(ByVal Value As Boolean)
            _IsCalendarInfoDisplay = Value
        End Set
    End Property

    ''' <summary>
    ''' Reset to False in Closing; when it is True after PageClose and the basic-info page is
    ''' current, the change message is not shown again.
    ''' </summary>
    Public Property IsShownMessageShikyuKbnChanged() As Boolean
        Get
            Return _IsShownMessageShikyuKbnChanged
        End Get
        Set(ByVal Value As Boolean)
            _IsShownMessageShikyuKbnChanged = Value
        End Set
    End Property

    ''' <summary>
    ''' Copied into the result data on close.
    ''' </summary>
    Public Property IsNkyNenchoAutoRendoEnable() As Boolean
        Get
            Return _IsNkyNenchoAutoRendoEnable
        End Get
        Set(ByVal Value As Boolean)
            _IsNkyNenchoAutoRendoEnable = Value
        End Set
    End Property

    ''' <summary>
    ''' Set from the DataHolder in Load; when True, Me_shown opens the insurance page and runs its
    ''' F6 handling.
    ''' </summary>
    Public Property IsHokenDisplay() As Boolean
        Get
            Return _IsHokenDisplay
        End Get
        Set(ByVal Value As Boolean)
            _IsHokenDisplay = Value
        End Set
    End Property

#End Region

End Class
