' Lets the user pick employees from a grid, optionally narrowed by a department code range and by
' the first kana of the reading, and hands the choice back through the data holder. Load reads the
' holder parameters, fetches employee, department, basic-info and slip data through service
' gateways, and paints the grid in the display order taken from basic info. The kana buttons,
' search and OK all lead into SetShainListInfo or editDataSetByGamen, which share furiGana,
' kanaFrom, kanaTo, selectKbn and okButtonFlg. Closing sets the dialog result and passes the
' selected KanriId to the caller's interface. The window position is saved on each move and
' restored on load.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("10.1.0")> _
Partial Public Class frmNkyShainSearch
    Inherits frmNkyBase
    Implements NkyJalnorexGuide2Interface

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#Region " Private Declaration "
    ''' <summary>
    ''' Set as soon as Closing begins, so that txtShainCode_Leave does not call Close a second time
    ''' while the form is already closing.
    ''' </summary>
    Private closeFlg As Boolean = False
    ''' <summary>
    ''' Holds the fetched employee list plus the department and basic-info sets. Load and
    ''' ShainInfoSelect replace it, btnSearch_Click replaces only its employee list, and every grid
    ''' fill reads it.
    ''' </summary>
    Private shainSearchResultData As NkyShainSearchResultData
    ''' <summary>
    ''' Department rows sorted by code, copied in at Load. NkyBukaRow looks names up here, and each
    ''' guide popup gets its own copy.
    ''' </summary>
    Private bukaData As NkyBukaData = New NkyBukaData
    ''' <summary>
    ''' Rows from the kyuyo meisai gateway, read only when the caller is frmNkyKyuyoMeisaiInput, to
    ''' flag employees that have no row for the month.
    ''' </summary>
    Private kyuyoMeisaiData As NkyKyuyoMeisaiInputResultData = New NkyKyuyoMeisaiInputResultData
    ''' <summary>
    ''' Rows from the shoyo meisai gateway, read only when the caller is frmNkyShoyoMeisaiInput, to
    ''' flag employees that have no row for the round.
    ''' </summary>
    Private shoyoMeisaiData As NkyShoyoMeisaiInputResultData = New NkyShoyoMeisaiInputResultData
    ''' <summary>
    ''' Caller type code. It is passed to the gateways, and in btnOK_Click it decides whether the
    ''' returned list is filtered by kana.
    ''' </summary>
    Private yobiMotoTyp As String = String.Empty
    ''' <summary>
    ''' Department range bounds, where empty or Nothing means open. They are seeded from the holder,
    ''' updated by the Leave handlers and btnSearch_Click, and written back to the holder on OK.
    ''' </summary>
    Private bukaCodeFrom As String = String.Empty
    Private bukaCodeTo As String = String.Empty
    ''' <summary>
    ''' Month, round and start year-month from the holder, passed through to the data fetch. tsuki
    ''' and kai also key the slip-existence lookups in the grid fills.
    ''' </summary>
    Private tsuki As Integer = 0
    Private kai As Integer = 0
    Private santeiKaishiYm As Integer = 0
    ''' <summary>
    ''' Falls back to "0" when the holder supplies nothing.
    ''' </summary>
    Private taisyoSyainKbn As String = "0"
    ''' <summary>
    ''' "1" lets a grid row be chosen: the KanriId is captured on click and a double-click accepts.
    ''' Any other value blocks both and makes every fill set isReturn.
    ''' </summary>
    Private sentakuKahi As String = "0"
    ''' <summary>
    ''' Current kana band label. "すべて" means no reading filter and "他" means readings outside ｱ to
    ''' ﾝ. Each kana handler compares against it to skip refills that would change nothing.
    ''' </summary>
    Private furiGana As String = "すべて"
    ''' <summary>
    ''' Scratch key read by NkyBukaRow; it must be assigned just before that property is read.
    ''' </summary>
    Private bukacode As String = String.Empty
    ''' <summary>
    ''' Inclusive bounds on the first character of ShainNameFurigana used by editDataSetByGamen.
    ''' Both stay empty until a kana handler runs.
    ''' </summary>
    Private kanaFrom As String = String.Empty
    Private kanaTo As String = String.Empty

    ''' <summary>
    ''' Set by btnOK_Click before the refill, so editDataSetByGamen builds the returned list instead
    ''' of repainting. Closing reads it to choose OK or Cancel.
    ''' </summary>
    Public okButtonFlg As Boolean = False
    ''' <summary>
    ''' Caller interface, notified on close and handed the holder when an employee was chosen.
    ''' </summary>
    Private myInterface As NkyShainInfoInterface
    ''' <summary>
    ''' Forces the next kana handler to refilter even when its band is already current. Search, OK
    ''' and a non-empty holder furiGana set it; a completed fill clears it.
    ''' </summary>
    Private selectKbn As Boolean = False
    ''' <summary>
    ''' Records which department box opened the guide: 1 for from, 2 for to, 0 for none yet.
    ''' JalnorexGuideCallBack reads it.
    ''' </summary>
    Private guideFlg As Integer = 0
    ''' <summary>
    ''' Most recent department guide; each Enter on a range box replaces it.
    ''' </summary>
    Private guiBuka As NkyJalnorexGuide2
#End Region

#Region " MyDataHolder "

    ''' <summary>
    ''' Typed view of the base class DataHolder. Setting it replaces the holder that GetParameter
    ''' reads and that Closing and btnOK_Click write.
    ''' </summary>
    Public Property MyDataHolder() As NkyShainSearchDataHolder
        Get
            Return CType(Me.DataHolder, NkyShainSearchDataHolder)
        End Get
        Set(ByVal Value As NkyShainSearchDataHolder)
            Me.DataHolder = Value
        End Set
    End Property

#End Region

#Region " EnabledShainCodeLeave "
    ''' <summary>
    ''' Backing field for ShainCodeLeaveSkip; txtShainCode_Leave consumes it after one skip.
    ''' </summary>
    Private SkipLeave As Boolean

    ''' <summary>
    ''' 社員コードタブリーブ処理をスキップするかを取得、設定します。
    ''' </summary>
    Public Property ShainCodeLeaveSkip() As Boolean
        Get
            Return SkipLeave
        End Get
        Set(ByVal value As Boolean)
            SkipLeave = value
        End Set
    End Property

#End Region

#Region " frmLoad "
    ''' <summary>
    ''' 基本情報検索 の Load イベントです。
    ''' </summary>
    Private Sub frmNkyShainSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' 初期処理
            closeFlg = False

            uclBaseHeader.Visible = False
            'タッチパネルからの検索結果戻りトリガー
            isReturn = False

            ' 画面制御
            Me.SetFunction()

            ' パラメータセット
            Me.GetParameter()
            ' GetParameter must run first, because the fetch below uses the range, type, month and
            ' round it has just loaded.
            Dim shainSearchBL As New ServiceGateway.NkyShainSearchBusinessLogicGW
            '全読み込みだった場合　NkyKyuyoMeisai, NkyShoyoMeisaiのデータセットも取得する
            Dim blKyuyoMeisai As New ServiceGateway.NkyKyuyoMeisaiInputBusinessLogicGW
            Dim blShoyoMeisai As New ServiceGateway.NkyShoyoMeisaiInputBusinessLogicGW
            shainSearchResultData = shainSearchBL.GetData(UserContext, 0, yobiMotoTyp, taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, tsuki, kai, santeiKaishiYm)
            ' The slip sets are fetched whole and filtered per employee later, during each grid
            ' fill.
            kyuyoMeisaiData = blKyuyoMeisai.GetData(UserContext)
            shoyoMeisaiData = blShoyoMeisai.GetData(UserContext)
            ' 部課情報をセットする
            If 0 < shainSearchResultData.NkyBukaData.Tables.Count Then
                ' Rows are merged in department code order, so the guide popups list them sorted.
                bukaData.Merge(shainSearchResultData.NkyBukaData.Tables(0).Select("", "BukaCode ASC"))
            End If
            Dim dtBasicInfo As NkyBasicInfoData = shainSearchResultData.NkyBasicInfoData
            ' Only the first basic-info row is read. Its display-order code must be stored before
            ' any fill, because every sort string is chosen from it.
            Dim drBasicInfo As NkyBasicInfoData.M_NkyBasicInfoRow = dtBasicInfo.M_NkyBasicInfo(0)

            m_ShainHyojiJunKbn = drBasicInfo.ShainHyojiJunKbn

            SetBukaInfo()

            ' kanaFrom and kanaTo are still empty at this point. ShainInfoSelect below fetches the
            ' list again and refills it for the stored band through ParmAkasatana.
            Me.editDataSetByGamen()
            ShainInfoSelect()
            ' When selection is blocked, focus goes to Cancel. Otherwise the click handler is run
            ' by hand so that ParmKanriId matches the grid's active row from the start.
            If "0".Equals(NullReplace.NStr(sentakuKahi).TrimEnd) Then
                btnCancel.Select()
            Else
                shtShainInfo.Select()
                shtShainInfo_Click(Nothing, Nothing)
            End If

            If Me.frmParent IsNot Nothing Then
                Me.Owner = Me.frmParent
            End If

            ' In read-only mode the buttons and title bar box are hidden. WndProc and
            ' btnCancel_Click enforce the same restriction.
            If Me.isReadOnly Then
                btnOK.Visible = False
                btnCancel.Visible = False
                Me.ControlBox = False
            End If

            ' The position is restored before m_IsFormLoaded is set, so this move is not saved
            ' back.
            LoadGuideInfo()

            m_IsFormLoaded = True

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " GuideInfo "
    ''' <summary>
    ''' Gates SaveGuideInfo so that moves made while loading are not saved.
    ''' </summary>
    Private m_IsFormLoaded As Boolean = False

    ''' <summary>
    ''' GuideInfoを読み込み
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadGuideInfo()
        Dim info As GuideInfoData
        ' The guide info is keyed by this form's name, used as both form and help ID, with
        ' "txtShainCode" as control. This is the same key that SaveGuideInfo writes.
        info = GuideController.Instance.GetGuideInfo(Me.Name, Me.Name, "txtShainCode")

        If info Is Nothing Then Return

        Dim left As Integer = info.Left, top As Integer = info.Top, width As Integer = info.Width, height As Integer = info.Height
        ' The saved rectangle is fitted into the working area of the screen it overlaps most.
        Dim screenRect As Rectangle = Screen.GetWorkingArea(New Rectangle(left, top, width, height))
        If left < screenRect.Left Then left = screenRect.Left
        If top < screenRect.Top Then top = screenRect.Top
        ' Example: with a 1920x1040 working area at 0,0, a saved left of 1800 and a width of 400,
        ' 1800+400 = 2200 exceeds 1920, so left becomes 1520. The right and bottom checks run
        ' after the left and top checks, so a form wider than the area ends with a negative left.
        If screenRect.Right < left + width Then left = screenRect.Right - width
        If screenRect.Bottom < top + height Then top = screenRect.Bottom - height
        Dim location As New Point(left, top)

        ' Only the location is restored; the saved size and column widths are not applied here.
        Me.Location = location
    End Sub

    ''' <summary>
    ''' Records the form's position and size plus the caption and width of each visible grid column,
    ''' under the key LoadGuideInfo reads.
    ''' </summary>
    Private Sub SaveGuideInfo()

        Dim info As New GuideInfoData()

        Dim columnCount As Integer = 0
        Dim columnNames() As String
        Dim columnWidth() As Integer

        For i As Integer = 0 To shtShainInfo.Columns.Count - 1
            If shtShainInfo.Columns(i).Hidden = False Then
                ' Both arrays grow by one slot per visible column. If no column is visible they
                ' stay Nothing.
                ReDim Preserve columnNames(columnCount)
                ReDim Preserve columnWidth(columnCount)
                columnNames(columnCount) = shtShainInfo.ColumnHeaders(i).Caption
                columnWidth(columnCount) = shtShainInfo.Columns(i).Width

                columnCount += 1
            End If
        Next

        info.FormID = Me.Name
        info.HelpID = Me.Name
        info.Control = "txtShainCode"

        info.Left = Me.Location.X
        info.Top = Me.Location.Y
        info.Width = Me.Width
        info.Height = Me.Height

        info.ColumnName = columnNames
        info.ColumnWidth = columnWidth

        GuideController.Instance.SetGuideInfo(info)

    End Sub
#End Region

    ''' <summary>
    ''' Saves on every move once loading has finished, so the next open returns to the last
    ''' position.
    ''' </summary>
    Private Sub frmNkyShainSearch_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged
        If m_IsFormLoaded Then
            SaveGuideInfo()
        End If
    End Sub

#Region " btnSearch_Click "
    ''' <summary>
    ''' Re-fetches the employee list for the current department range, then refills the grid under
    ''' whichever kana button is checked.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' Set first so that the kana handler refills even though the band has not changed.
            selectKbn = True
            ' An empty box leaves the stored bound unchanged; only an entered code replaces
            ' bukaCodeFrom or bukaCodeTo.
            If Not (String.Empty.Equals(NullReplace.NStr(txtBukaCodeGuideFrom.Text).TrimEnd)) Then
                bukaCodeFrom = NullReplace.NStr(txtBukaCodeGuideFrom.Text).TrimEnd
                If Not (String.Empty.Equals(NullReplace.NStr(txtBukaCodeGuideTo.Text).TrimEnd)) Then
                    bukaCodeTo = NullReplace.NStr(txtBukaCodeGuideTo.Text).TrimEnd
                    ' String order decides. For example, "200".CompareTo("150") is greater than 0,
                    ' so both boxes are marked and the handler returns before any fetch.
                    If bukaCodeFrom.CompareTo(bukaCodeTo) > 0 Then
                        txtBukaCodeGuideFrom.Focus()
                        txtBukaCodeGuideFrom.SetError()
                        txtBukaCodeGuideTo.SetError()
                        UIUtil.ShowMessage(UserContext, "Nky_Err_BukaCompare", "", "", "", "", "", "")
                        Return
                    Else
                        txtBukaCodeGuideFrom.ClearError()
                        txtBukaCodeGuideTo.ClearError()
                    End If
                Else
                    txtBukaCodeGuideFrom.ClearError()
                End If
            ElseIf Not (String.Empty.Equals(NullReplace.NStr(txtBukaCodeGuideTo.Text).TrimEnd)) Then '部課が入力されていない場合は、入力チェックを行いません。
                bukaCodeTo = NullReplace.NStr(txtBukaCodeGuideTo.Text).TrimEnd
                txtBukaCodeGuideTo.ClearError()
            Else
                txtBukaCodeGuideTo.ClearError()
            End If
            ' 社員の絞込み条件を設定し、明細情報の取得を実施する
            shainSearchResultData.NkyShainInfoDataSet = NkyCommon.GetShainInfo(UserContext, yobiMotoTyp, _
                                                                               taisyoSyainKbn, _
                                                                               bukaCodeFrom, _
                                                                               bukaCodeTo, tsuki, kai, _
                                                                               santeiKaishiYm, _
                                                                               Nothing)

            OptAkasatana() '設定した振り仮名の条件を設定し、一覧パーツを更新する。

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " txtBukaCodeGuideFrom_Leave "
    ''' <summary>
    ''' Acts only when the box text differs from the stored bound, so tabbing through an unchanged
    ''' box skips the lookup.
    ''' </summary>
    Private Sub txtBukaCodeGuideFrom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBukaCodeGuideFrom.Leave
        Try
            '検索条件入力の'from' 部課情報を表示する
            If (bukaCodeFrom Is Nothing AndAlso Not String.Empty.Equals(NullReplace.NStr(txtBukaCodeGuideFrom.Text).TrimEnd)) _
                Or (bukaCodeFrom IsNot Nothing AndAlso Not bukaCodeFrom.Equals(NullReplace.NStr(txtBukaCodeGuideFrom.Text).TrimEnd)) Then
                ' The box text becomes the new bound. A blank box clears the shown department
                ' name.
                bukaCodeFrom = NullReplace.NStr(txtBukaCodeGuideFrom.Text).TrimEnd
                If Not (String.Empty.Equals(NullReplace.NStr(bukaCodeFrom).TrimEnd)) Then
                    bukacode = NullReplace.NStr(bukaCodeFrom).TrimEnd
                    ' When no department row matches, the name box is left empty.
                    If NkyBukaRow.Length <> 0 Then
                        txtBukaCodeFrom.Text = NkyBukaRow(0).BukaName
                    Else
                        txtBukaCodeFrom.Text = String.Empty
                    End If
                Else
                    txtBukaCodeFrom.Text = String.Empty
                End If
            End If
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " txtBukaCodeGuideTo_Leave "
    ''' <summary>
    ''' Follows the same rule as the from box, applied to bukaCodeTo and txtBukaCodeTo.
    ''' </summary>
    Private Sub txtBukaCodeGuideTo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBukaCodeGuideTo.Leave
        Try
            '検索条件入力の'To' 部課情報を表示する
            If (bukaCodeTo Is Nothing AndAlso Not String.Empty.Equals(NullReplace.NStr(txtBukaCodeGuideTo.Text).TrimEnd)) _
                Or (bukaCodeTo IsNot Nothing AndAlso Not bukaCodeTo.Equals(NullReplace.NStr(txtBukaCodeGuideTo.Text).TrimEnd)) Then
                bukaCodeTo = NullReplace.NStr(txtBukaCodeGuideTo.Text).TrimEnd
                If Not (String.Empty.Equals(NullReplace.NStr(bukaCodeTo).TrimEnd)) Then
                    bukacode = NullReplace.NStr(bukaCodeTo).TrimEnd
                    If NkyBukaRow.Length <> 0 Then
                        txtBukaCodeTo.Text = NkyBukaRow(0).BukaName
                    Else
                        txtBukaCodeTo.Text = String.Empty
                    End If
                Else
                    txtBukaCodeTo.Text = String.Empty
                End If
            End If
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " optAkasatana00_Click "
    ''' <summary>
    ''' The すべて band bypasses the kana filter and fills from the whole list through
    ''' SetShainListInfo.
    ''' </summary>
    Private Sub optAkasatana00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana00.Click
        If selectKbn Or Not ("すべて".Equals(furiGana)) Then
            furiGana = "すべて"
            SetShainListInfo()
        End If
    End Sub
#End Region

#Region " optAkasatana01_Click "
    Private Sub optAkasatana01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana01.Click
        ' Each kana handler refills only when forced by selectKbn or when the band changes, so
        ' repeated clicks on the current band do nothing.
        If selectKbn Or Not ("あ".Equals(furiGana)) Then
            furiGana = "あ"
            ' Bounds are half-width katakana and inclusive, so あ keeps readings whose first
            ' character is ｱ through ｵ.
            kanaFrom = "ｱ"
            kanaTo = "ｵ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana02_Click "
    Private Sub optAkasatana02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana02.Click
        If selectKbn Or Not ("か".Equals(furiGana)) Then
            furiGana = "か"
            ' A half-width voiced mark is a separate character, so a reading that starts with ｶﾞ
            ' starts with ｶ and falls in this band.
            kanaFrom = "ｶ"
            kanaTo = "ｺ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana03_Click "
    Private Sub optAkasatana03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana03.Click
        If selectKbn Or Not ("さ".Equals(furiGana)) Then
            furiGana = "さ"
            kanaFrom = "ｻ"
            kanaTo = "ｿ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana04_Click "
    Private Sub optAkasatana04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana04.Click
        If selectKbn Or Not ("た".Equals(furiGana)) Then
            furiGana = "た"
            kanaFrom = "ﾀ"
            kanaTo = "ﾄ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana05_Click "
    Private Sub optAkasatana05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana05.Click
        If selectKbn Or Not ("な".Equals(furiGana)) Then
            furiGana = "な"
            kanaFrom = "ﾅ"
            kanaTo = "ﾉ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana06_Click "
    Private Sub optAkasatana06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana06.Click
        If selectKbn Or Not ("は".Equals(furiGana)) Then
            furiGana = "は"
            kanaFrom = "ﾊ"
            kanaTo = "ﾎ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana07_Click "
    Private Sub optAkasatana07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana07.Click
        If selectKbn Or Not ("ま".Equals(furiGana)) Then
            furiGana = "ま"
            kanaFrom = "ﾏ"
            kanaTo = "ﾓ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana08_Click "
    Private Sub optAkasatana08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana08.Click
        If selectKbn Or Not ("や".Equals(furiGana)) Then
            furiGana = "や"
            kanaFrom = "ﾔ"
            kanaTo = "ﾖ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana09_Click "
    Private Sub optAkasatana09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana09.Click
        If selectKbn Or Not ("ら".Equals(furiGana)) Then
            furiGana = "ら"
            kanaFrom = "ﾗ"
            kanaTo = "ﾛ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana10_Click "
    Private Sub optAkasatana10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana10.Click
        If selectKbn Or Not ("わ".Equals(furiGana)) Then
            furiGana = "わ"
            kanaFrom = "ﾜ"
            kanaTo = "ﾝ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " optAkasatana11_Click "
    Private Sub optAkasatana11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAkasatana11.Click
        If selectKbn Or Not ("他".Equals(furiGana)) Then
            furiGana = "他"
            ' The full ｱ..ﾝ pair is the signal editDataSetByGamen reads as "keep readings whose
            ' first character lies outside that range".
            kanaFrom = "ｱ"
            kanaTo = "ﾝ"
            editDataSetByGamen()
        End If
    End Sub
#End Region

#Region " shtShainInfo_Click "
    ''' <summary>
    ''' Copies the active row's KanriId into the holder, but only when selection is allowed. Every
    ''' other path leaves it at 0, which Closing treats as no selection.
    ''' </summary>
    Private Sub shtShainInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtShainInfo.Click
        '選択可否判定がTrueの場合にフォーカスを設定
        If "1".Equals(NullReplace.NStr(sentakuKahi).TrimEnd) Then

            Dim pos As GrapeCity.Win.ElTabelle.Position
            Dim row As Integer
            pos = shtShainInfo.ActivePosition
            row = pos.Row
            '選択されていない場合はクリア
            If row = -1 Then
                MyDataHolder.ParmKanriId = 0
                Return
            End If
            '合っている場合にフォーカスを設定

            If Not String.Empty.Equals(NullReplace.NStr(shtShainInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, row))).TrimEnd) Then
                MyDataHolder.ParmKanriId = NullReplace.NInt(shtShainInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, row)))
            Else
                ' クリア 
                MyDataHolder.ParmKanriId = 0
            End If
        Else
            'クリア
            MyDataHolder.ParmKanriId = 0
        End If

    End Sub
#End Region

#Region " btnOK_Click "
    ''' <summary>
    ''' Builds the returned employee list, stores the range and band in the holder for the next
    ''' open, then closes the form.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' 社員を選択してOKボタン押下
            okButtonFlg = True
            selectKbn = True
            Dim sortFlg As Boolean

            '処理区分が2,4,5,6,7,8,10のときのみ
            If Not ("すべて".Equals(NullReplace.NStr(furiGana).TrimEnd)) _
              AndAlso (("2".Equals(NullReplace.NStr(yobiMotoTyp).TrimEnd)) _
              Or ("4".Equals(NullReplace.NStr(yobiMotoTyp).TrimEnd)) _
              Or ("5".Equals(NullReplace.NStr(yobiMotoTyp).TrimEnd)) _
              Or ("6".Equals(NullReplace.NStr(yobiMotoTyp).TrimEnd)) _
              Or ("7".Equals(NullReplace.NStr(yobiMotoTyp).TrimEnd)) _
              Or ("8".Equals(NullReplace.NStr(yobiMotoTyp).TrimEnd)) _
              Or ("10".Equals(NullReplace.NStr(yobiMotoTyp).TrimEnd))) Then

                ' Runs the handler of the checked button, whose filtered rows replace the
                ' same-named table in the holder's existing ParmShainInfoList. If the band matches
                ' no rows, the holder list is left as it was.
                OptAkasatana()

            Else
                Dim sortString As String

                sortFlg = True
                ' Select Case on True takes the first display-order code that matches, the same
                ' mapping the grid fills use.
                Select Case sortFlg
                    Case m_ShainHyojiJunKbn.Equals("0")
                        sortString = "BukaCode ASC, ShainCode ASC"
                    Case m_ShainHyojiJunKbn.Equals("1")
                        sortString = "ShainCode ASC"
                    Case m_ShainHyojiJunKbn.Equals("2")
                        sortString = "Shikyubi ASC, BukaCode ASC, ShainCode ASC"
                    Case m_ShainHyojiJunKbn.Equals("3")
                        sortString = "Shikyubi ASC, ShainCode ASC"
                    Case Else
                        sortString = "BukaCode ASC, ShainCode ASC"
                End Select
                Dim drShain As DataRow() = shainSearchResultData.NkyShainInfoDataSet.Tables(0).Select("", sortString)
                Dim tblShain As New DataTable
                ' Clone copies only the schema, so the sorted rows are imported one by one and the
                ' new table is wrapped in a fresh DataSet for the holder.
                tblShain = shainSearchResultData.NkyShainInfoDataSet.Tables(0).Clone()

                Dim i As Integer
                For i = 0 To drShain.Length - 1
                    tblShain.ImportRow(drShain(i)) '値が入っているもの
                Next
                Dim dsShain As New DataSet()
                dsShain.Tables.Add(tblShain)

                MyDataHolder.ParmShainInfoList = dsShain
            End If

            ' Saved so that a later open restores the same range and band through GetParameter.
            MyDataHolder.ParmBukaCodeFrom = bukaCodeFrom
            MyDataHolder.ParmBukaCodeTo = bukaCodeTo
            MyDataHolder.ParmFuriGana = furiGana

            ' Close raises Closing, which reports OK because okButtonFlg is now set.
            Me.Close()

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " btnCancel_Click "
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Read-only mode ignores Cancel.
        If isReadOnly Then Return
        Me.Close()
    End Sub
#End Region

#Region " shtShainInfo_DoubleClick "
    '社員一覧ダブルクリック処理
    Private Sub shtShainInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShainInfo.DoubleClick
        ' isReturn is set whenever selection is not allowed, which makes double-click acceptance
        ' do nothing.
        If isReturn Then Return
        btnOK_Click(Nothing, Nothing)
    End Sub
#End Region

#Region " Form Closing "
    ''' <summary>
    ''' Formを閉じる。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShainSearch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Set first so that focus leaving txtShainCode during the close does not trigger
            ' another Close.
            closeFlg = True
            ' Clearing the WithEvents field detaches txtShainCode_Leave from the caller's box.
            txtShainCode = Nothing
            If Not myInterface Is Nothing Then
                myInterface.SearchFormCloseing()
            End If

            ' Any close not started by OK reports Cancel, including the title bar and
            ' txtShainCode_Leave.
            If okButtonFlg = False Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                MyDataHolder.ParmResult = System.Windows.Forms.DialogResult.Cancel
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                MyDataHolder.ParmResult = System.Windows.Forms.DialogResult.OK
            End If
            ' The callback fires only for a nonzero KanriId, whether the result is OK or Cancel.
            If Not (myInterface Is Nothing) AndAlso Not (MyDataHolder.ParmKanriId = 0) Then
                myInterface.TxtShainCodeCallBack(MyDataHolder)
            End If

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Opens the department guide each time the from box gains focus. guideFlg 1 tells
    ''' JalnorexGuideCallBack to fill the from pair.
    ''' </summary>
    Private Sub txtBukaCodeGuideFrom_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBukaCodeGuideFrom.Enter

        Try
            'ガイドを出すためのフラグの設定
            guideFlg = 1

            '部課コード表示エリアのデータセットを作る
            Dim dsBuka As New DataSet()
            ' Merge copies the rows into a new DataSet, so the guide works on its own copy of
            ' bukaData.
            dsBuka.Merge(bukaData)
            '部課GUIDEタイプインスタンス
            guiBuka = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Buka, dsBuka)

            guiBuka.MyDataHolder = New NkyJalnorexGuide2DataHolder()
            ' ParmInterface = Me routes the guide's selection back to JalnorexGuideCallBack.
            guiBuka.MyDataHolder.ParmInterface = Me
            guiBuka.TargetControl = CType(sender, Control)
            '再表示
            guiBuka.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)

            ' After the guide is shown, Enter and Shift+Enter are rebound to move to the next and
            ' previous cell.
            txtBukaCodeGuideFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextCell, GrapeCity.Win.Input.KeyActions.PreviousCell})

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the department guide each time the to box gains focus. guideFlg 2 tells
    ''' JalnorexGuideCallBack to fill the to pair.
    ''' </summary>
    Private Sub txtBukaCodeGuideTo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBukaCodeGuideTo.Enter

        Try

            'ガイドを出すためのフラグの設定
            guideFlg = 2

            '部課コード表示エリアのデータセットを作る
            Dim dsBuka As New DataSet()
            dsBuka.Merge(bukaData)
            '部課GUIDEタイプインスタンス
            guiBuka = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Buka, dsBuka)
            guiBuka.MyDataHolder = New NkyJalnorexGuide2DataHolder()
            guiBuka.MyDataHolder.ParmInterface = Me
            guiBuka.TargetControl = CType(sender, Control)
            '再表示
            guiBuka.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)

            txtBukaCodeGuideTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextCell, GrapeCity.Win.Input.KeyActions.PreviousCell})

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#Region " get NkyBukaRow "
    '部課パーツに設定するための部課Row値を取得する。
    Private ReadOnly Property NkyBukaRow() As NkyBukaData.M_NkyBukaRow()
        Get
            Dim whereString As String
            ' Exact match on BukaCode using the current bukacode. The result is an empty array
            ' when nothing matches, so callers test Length before reading index 0.
            whereString = "BukaCode = '" & bukacode & "'"
            Return CType(bukaData.M_NkyBuka.Select(whereString), NkyBukaData.M_NkyBukaRow())
        End Get
    End Property
#End Region

#Region " SetShainListInfo "
    ''' <summary>
    ''' Paints the whole fetched list into the grid in display order, with no kana filter. The すべて
    ''' band uses this path.
    ''' </summary>
    Private Sub SetShainListInfo()
        Try
            shtShainInfo.Redraw = False
            NkyCommon.SheetEditStrat(Nothing, shtShainInfo)
            ' The grid is emptied first, so any early return below leaves it blank.
            shtShainInfo.MaxRows = 0
            If Not ("1".Equals(NullReplace.NStr(sentakuKahi).TrimEnd)) Then
                isReturn = True
            End If

            ' When there is no list or no rows, the grid stays empty; Finally still ends the edit
            ' and restores redraw.
            If 0 = shainSearchResultData.NkyShainInfoDataSet.Tables.Count OrElse 0 = shainSearchResultData.NkyShainInfoDataSet.Tables(0).Rows.Count Then
                Return
            End If

            If shtShainInfo.MaxRows < shainSearchResultData.NkyShainInfoDataSet.Tables(0).Rows.Count Then
                shtShainInfo.MaxRows = shainSearchResultData.NkyShainInfoDataSet.Tables(0).Rows.Count
                ' Rows added by raising MaxRows take the first row's height before their cells are
                ' initialised.
                shtShainInfo.Rows.SetAllRowsHeight(shtShainInfo.Rows(0).Height)
                shtShainInfo.Controller.InitCell()
            End If

            Dim sortString As String

            ' Display-order codes: 0 sorts by department then code, 1 by code, 2 by Shikyubi then
            ' department then code, 3 by Shikyubi then code, and anything else as 0.
            Select Case True
                Case m_ShainHyojiJunKbn.Equals("0")
                    sortString = "BukaCode ASC, ShainCode ASC"
                Case m_ShainHyojiJunKbn.Equals("1")
                    sortString = "ShainCode ASC"
                Case m_ShainHyojiJunKbn.Equals("2")
                    sortString = "Shikyubi ASC, BukaCode ASC, ShainCode ASC"
                Case m_ShainHyojiJunKbn.Equals("3")
                    sortString = "Shikyubi ASC, ShainCode ASC"
                Case Else
                    sortString = "BukaCode ASC, ShainCode ASC"
            End Select
            Dim drShain As DataRow() = shainSearchResultData.NkyShainInfoDataSet.Tables(0).Select("", sortString)

            Dim row As Integer
            For row = 0 To drShain.Length - 1
                ' Grid columns 1 to 4 take data columns 1, 2, 5 and 0. Column 0 lands in grid
                ' column 4, where shtShainInfo_Click reads it back.
                shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row), drShain(row).Item(1))

                '退職者に"(退)"を付加する
                If NullReplace.NStr(drShain(row)("ShainStatus")) <> "3" Then
                    shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, row), drShain(row)(2))
                Else
                    shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, row), "(退)" & NullReplace.NStr(drShain(row)(2)))
                End If
                shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, row), drShain(row)(5))
                shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, row), drShain(row)(0))
                ' Column 5 gets ＊ when the slip table has no row for this month and employee with
                ' MeisaiMakingKbn = 1. Other callers leave it untouched, and GetParameter hides it
                ' for them.
                If MyDataHolder.ParmyobiMotoGamenId = "frmNkyKyuyoMeisaiInput" Then
                    Dim MeisaiMade As Integer = kyuyoMeisaiData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("Tsuki = '" & tsuki & "' And KanriID = '" & NullReplace.NStr(drShain(row)(0)) & "' And MeisaiMakingKbn = 1").Length
                    If MeisaiMade = 0 Then
                        shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), "＊")
                    Else
                        shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), "")
                    End If
                ElseIf MyDataHolder.ParmyobiMotoGamenId = "frmNkyShoyoMeisaiInput" Then
                    ' The same marker logic, keyed by round instead of month.
                    Dim MeisaiMade As Integer = shoyoMeisaiData.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select("Kai = '" & kai & "' And KanriID = '" & NullReplace.NStr(drShain(row)(0)) & "' And MeisaiMakingKbn = 1").Length
                    If MeisaiMade = 0 Then
                        shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), "＊")
                    Else
                        shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), "")
                    End If
                End If
            Next row
            ' Cleared only after a complete fill, so the next click on the current band is
            ' skipped.
            selectKbn = False
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtShainInfo, False)
            shtShainInfo.Redraw = True
        End Try

    End Sub
#End Region

#Region " SetBukaInfo "
    '部課情報の設定
    Private Sub SetBukaInfo()
        ' Shows the holder's range in the code boxes, each with its matching name. A code with no
        ' department row keeps whatever name was already shown.
        Try
            If (bukaCodeFrom IsNot Nothing) AndAlso Not (String.Empty.Equals(NullReplace.NStr(bukaCodeFrom).TrimEnd)) Then
                bukacode = bukaCodeFrom
                txtBukaCodeGuideFrom.Text = bukacode
                If NkyBukaRow.Length <> 0 Then
                    txtBukaCodeFrom.Text = NkyBukaRow(0).BukaName
                End If
            End If

            If (bukaCodeTo IsNot Nothing) AndAlso Not (String.Empty.Equals(NullReplace.NStr(bukaCodeTo).TrimEnd)) Then
                ' When both bounds are set, bukacode ends up holding bukaCodeTo.
                bukacode = bukaCodeTo
                txtBukaCodeGuideTo.Text = bukacode
                If NkyBukaRow.Length <> 0 Then
                    txtBukaCodeTo.Text = NkyBukaRow(0).BukaName
                End If
            End If
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " editDataSetByGamen "
    ''' <summary>
    ''' Applies the kana band. It either paints the matching rows into the grid or, after OK, puts
    ''' them into ParmShainInfoList.
    ''' </summary>
    Private Sub editDataSetByGamen()
        Try
            shtShainInfo.Redraw = False
            NkyCommon.SheetEditStrat(Nothing, shtShainInfo)
            shtShainInfo.MaxRows = 0
            If Not ("1".Equals(NullReplace.NStr(sentakuKahi).TrimEnd)) Then
                isReturn = True
            End If

            Dim sortString As String

            Select Case True
                Case m_ShainHyojiJunKbn.Equals("0")
                    sortString = "BukaCode ASC, ShainCode ASC"
                Case m_ShainHyojiJunKbn.Equals("1")
                    sortString = "ShainCode ASC"
                Case m_ShainHyojiJunKbn.Equals("2")
                    sortString = "Shikyubi ASC, BukaCode ASC, ShainCode ASC"
                Case m_ShainHyojiJunKbn.Equals("3")
                    sortString = "Shikyubi ASC, ShainCode ASC"
                Case Else
                    sortString = "BukaCode ASC, ShainCode ASC"
            End Select

            Dim whereString As String
            ' Example: か gives first character >= 'ｶ' AND <= 'ｺ'. The ｱ..ﾝ pair from 他 flips
            ' instead to readings whose first character is below ｱ or above ﾝ.
            If "ｱ".Equals(kanaFrom) AndAlso "ﾝ".Equals(kanaTo) Then
                whereString = "Substring(ShainNameFurigana, 1, 1) < 'ｱ' OR Substring(ShainNameFurigana, 1, 1) > 'ﾝ'"
            Else
                whereString = "Substring(ShainNameFurigana, 1, 1) >= " & "'" & kanaFrom & "'" _
                            & " AND Substring(ShainNameFurigana, 1, 1) <= " & "'" & kanaTo & "'"
            End If

            Dim tblShain As DataTable = New DataTable()
            ' When there is no list or no rows, the grid stays empty and selectKbn keeps its
            ' value.
            If 0 = shainSearchResultData.NkyShainInfoDataSet.Tables.Count OrElse 0 = shainSearchResultData.NkyShainInfoDataSet.Tables(0).Rows.Count Then
                Return
            End If

            tblShain = shainSearchResultData.NkyShainInfoDataSet.Tables(0).Clone()

            Dim drShain() As DataRow = shainSearchResultData.NkyShainInfoDataSet.Tables(0).Select(whereString, sortString)

            ' No match returns with the grid empty, and in the OK path the holder list is left
            ' untouched.
            If 0 = drShain.Length Then
                ' データが無いときはセルのデータを空白に。
                Return
            End If

            If shtShainInfo.MaxRows < drShain.Length Then
                shtShainInfo.MaxRows = drShain.Length
                shtShainInfo.Rows.SetAllRowsHeight(shtShainInfo.Rows(0).Height)
                shtShainInfo.Controller.InitCell()
            End If

            ' Paint path, with the same column mapping and slip marker as SetShainListInfo.
            If Not okButtonFlg Then
                Dim row As Integer
                For row = 0 To drShain.Length - 1

                    shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, row), drShain(row).Item(1))

                    '退職者に"(退)"を付加する
                    If NullReplace.NStr(drShain(row)("ShainStatus")) <> "3" Then
                        shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, row), drShain(row)(2))
                    Else
                        shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, row), "(退)" & NullReplace.NStr(drShain(row)(2)))
                    End If
                    shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, row), drShain(row)(5))
                    shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, row), drShain(row)(0))
                    If MyDataHolder.ParmyobiMotoGamenId = "frmNkyKyuyoMeisaiInput" Then
                        Dim MeisaiMade As Integer = kyuyoMeisaiData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("Tsuki = '" & tsuki & "' And KanriID = '" & NullReplace.NStr(drShain(row)(0)) & "' And MeisaiMakingKbn = 1").Length
                        If MeisaiMade = 0 Then
                            shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), "＊")
                        Else
                            shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), "")
                        End If
                    ElseIf MyDataHolder.ParmyobiMotoGamenId = "frmNkyShoyoMeisaiInput" Then
                        Dim MeisaiMade As Integer = shoyoMeisaiData.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select("Kai = '" & kai & "' And KanriID = '" & NullReplace.NStr(drShain(row)(0)) & "' And MeisaiMakingKbn = 1").Length
                        If MeisaiMade = 0 Then
                            shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), "＊")
                        Else
                            shtShainInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, row), "")
                        End If
                    End If
                Next row
            Else
                '選択後の場合、選択した社員のデータセットを作る
                Dim k As Integer
                For k = 0 To drShain.Length - 1

                    tblShain.ImportRow(drShain(k))

                Next

                ' The clone keeps the source table's name, so any existing table with that name is
                ' removed first and Add does not meet a duplicate.
                If MyDataHolder.ParmShainInfoList.Tables.Contains(tblShain.TableName) Then
                    MyDataHolder.ParmShainInfoList.Tables.Remove(tblShain.TableName)
                End If
                MyDataHolder.ParmShainInfoList.Tables.Add(tblShain)
            End If

            selectKbn = False
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtShainInfo, False)
            shtShainInfo.Redraw = True
        End Try
    End Sub
#End Region

#Region " OptAkasatana "
    '押されたボタンの振り仮名のデータセットを作る
    Private Sub OptAkasatana()
        Try
            ' Reruns the handler of whichever kana button is checked. Callers set selectKbn first
            ' so the handler does not skip. furiGana is then set to the same value the handler
            ' set.
            Select Case True
                Case optAkasatana00.Checked
                    SetShainListInfo()
                    furiGana = "すべて"
                Case optAkasatana01.Checked
                    optAkasatana01_Click(Nothing, Nothing)
                    furiGana = "あ"
                Case optAkasatana02.Checked
                    optAkasatana02_Click(Nothing, Nothing)
                    furiGana = "か"
                Case optAkasatana03.Checked
                    optAkasatana03_Click(Nothing, Nothing)
                    furiGana = "さ"
                Case optAkasatana04.Checked
                    optAkasatana04_Click(Nothing, Nothing)
                    furiGana = "た"
                Case optAkasatana05.Checked
                    optAkasatana05_Click(Nothing, Nothing)
                    furiGana = "な"
                Case optAkasatana06.Checked
                    optAkasatana06_Click(Nothing, Nothing)
                    furiGana = "は"
                Case optAkasatana07.Checked
                    optAkasatana07_Click(Nothing, Nothing)
                    furiGana = "ま"
                Case optAkasatana08.Checked
                    optAkasatana08_Click(Nothing, Nothing)
                    furiGana = "や"
                Case optAkasatana09.Checked
                    optAkasatana09_Click(Nothing, Nothing)
                    furiGana = "ら"
                Case optAkasatana10.Checked
                    optAkasatana10_Click(Nothing, Nothing)
                    furiGana = "わ"
                Case optAkasatana11.Checked
                    optAkasatana11_Click(Nothing, Nothing)
                    furiGana = "他"
            End Select
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " ParmAkasatana "

    '振り仮名からラジオボタンを選択する
    Private Sub ParmAkasatana()

        Try
            ' Reverse of OptAkasatana: checks the button for the stored furiGana and runs its
            ' handler. An unrecognised value falls back to すべて.
            Select Case furiGana
                Case "すべて"
                    optAkasatana00.Checked = True
                    SetShainListInfo()
                Case "あ"
                    optAkasatana01.Checked = True
                    optAkasatana01_Click(Nothing, Nothing)
                Case "か"
                    optAkasatana02.Checked = True
                    optAkasatana02_Click(Nothing, Nothing)
                Case "さ"
                    optAkasatana03.Checked = True
                    optAkasatana03_Click(Nothing, Nothing)
                Case "た"
                    optAkasatana04.Checked = True
                    optAkasatana04_Click(Nothing, Nothing)
                Case "な"
                    optAkasatana05.Checked = True
                    optAkasatana05_Click(Nothing, Nothing)
                Case "は"
                    optAkasatana06.Checked = True
                    optAkasatana06_Click(Nothing, Nothing)
                Case "ま"
                    optAkasatana07.Checked = True
                    optAkasatana07_Click(Nothing, Nothing)
                Case "や"
                    optAkasatana08.Checked = True
                    optAkasatana08_Click(Nothing, Nothing)
                Case "ら"
                    optAkasatana09.Checked = True
                    optAkasatana09_Click(Nothing, Nothing)
                Case "わ"
                    optAkasatana10.Checked = True
                    optAkasatana10_Click(Nothing, Nothing)
                Case "他"
                    optAkasatana11.Checked = True
                    optAkasatana11_Click(Nothing, Nothing)
                Case Else
                    optAkasatana00.Checked = True
                    SetShainListInfo()
            End Select

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

#Region " SetFunction "
    Private Sub SetFunction()
        Try
            ' Every function key and shifted function key from 1 to 12 is disabled, together with
            ' btnAffirmation.
            Me.UclBaseFunctionControl.F1Enabled = False
            Me.UclBaseFunctionControl.F2Enabled = False
            Me.UclBaseFunctionControl.F3Enabled = False
            Me.UclBaseFunctionControl.F4Enabled = False
            Me.UclBaseFunctionControl.F5Enabled = False
            Me.UclBaseFunctionControl.F6Enabled = False
            Me.UclBaseFunctionControl.F7Enabled = False
            Me.UclBaseFunctionControl.F8Enabled = False
            Me.UclBaseFunctionControl.F9Enabled = False
            Me.UclBaseFunctionControl.F10Enabled = False
            Me.UclBaseFunctionControl.F11Enabled = False
            Me.UclBaseFunctionControl.F12Enabled = False
            Me.btnAffirmation.Enabled = False

            Me.UclBaseFunctionControl.SF1Enabled = False
            Me.UclBaseFunctionControl.SF2Enabled = False
            Me.UclBaseFunctionControl.SF3Enabled = False
            Me.UclBaseFunctionControl.SF4Enabled = False
            Me.UclBaseFunctionControl.SF5Enabled = False
            Me.UclBaseFunctionControl.SF6Enabled = False
            Me.UclBaseFunctionControl.SF7Enabled = False
            Me.UclBaseFunctionControl.SF8Enabled = False
            Me.UclBaseFunctionControl.SF9Enabled = False
            Me.UclBaseFunctionControl.SF10Enabled = False
            Me.UclBaseFunctionControl.SF11Enabled = False
            Me.UclBaseFunctionControl.SF12Enabled = False
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " 社員検索Open "
    Friend Shared Sub DisplayShainSearch(ByVal frm As FormBase, ByRef myDataHolder As NkyShainSearchDataHolder)
        Try
            ' FormControllerによるFormのオープン (追加Form用)
            FormController.Instance.OpenAppend("frmNkyShainSearch", frm, myDataHolder)
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " GetParameter "

    Private Sub GetParameter()
        Try
            ' sentakuKahi
            If Not MyDataHolder.ParmSentakuKahi Is Nothing AndAlso Not String.Empty.Equals(NullReplace.NStr(MyDataHolder.ParmSentakuKahi).TrimEnd) Then
                sentakuKahi = MyDataHolder.ParmSentakuKahi
            Else
                sentakuKahi = "0"
            End If

            ' Marker column 5 is shown only for these two callers, and grid column 2 narrows from
            ' 149 to 125 while it is visible.
            If MyDataHolder.ParmyobiMotoGamenId = "frmNkyKyuyoMeisaiInput" OrElse MyDataHolder.ParmyobiMotoGamenId = "frmNkyShoyoMeisaiInput" Then
                lblMisakuseiKbn.Visible = True
                shtShainInfo.Columns(5).Hidden = False
                shtShainInfo.Columns(2).Width = 125
            Else
                lblMisakuseiKbn.Visible = False
                shtShainInfo.Columns(5).Hidden = True
                shtShainInfo.Columns(2).Width = 149
            End If

            yobiMotoTyp = MyDataHolder.ParmYobiMotoTyp

            ' No default is applied, so a bound may be Nothing; the Leave handlers and SetBukaInfo
            ' test for that.
            bukaCodeFrom = MyDataHolder.ParmBukaCodeFrom
            bukaCodeTo = MyDataHolder.ParmBukaCodeTo

            tsuki = MyDataHolder.ParmTsuki

            kai = MyDataHolder.ParmKai

            santeiKaishiYm = MyDataHolder.ParmSanteiKaishiYm

            If Not MyDataHolder.ParmFuriGana Is Nothing AndAlso Not String.Empty.Equals(NullReplace.NStr(MyDataHolder.ParmFuriGana).TrimEnd) Then

                furiGana = MyDataHolder.ParmFuriGana
                ' A carried-over band forces the first kana refill through selectKbn.
                selectKbn = True
            Else
                furiGana = "すべて"

            End If

            If Not MyDataHolder.ParmTaisyoSyainKbn Is Nothing AndAlso Not String.Empty.Equals(NullReplace.NStr(MyDataHolder.ParmTaisyoSyainKbn).TrimEnd) Then

                taisyoSyainKbn = MyDataHolder.ParmTaisyoSyainKbn
            Else
                taisyoSyainKbn = "0"
            End If

            ' The interface, caller text box and parent are replaced only when the holder supplies
            ' them, so a later ShainInfoSelect with fewer values keeps the earlier ones.
            If Not MyDataHolder.ParmInterface Is Nothing Then
                myInterface = MyDataHolder.ParmInterface
            End If

            If Not MyDataHolder.ParmTxtShainCode Is Nothing Then
                ' Assigning the WithEvents field hooks txtShainCode_Leave to the caller's box.
                txtShainCode = MyDataHolder.ParmTxtShainCode
            End If

            If Not MyDataHolder.ParmFrmParent Is Nothing Then
                frmParent = MyDataHolder.ParmFrmParent
            End If

            isReadOnly = MyDataHolder.ParmIsReadOnly

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " ShainInfoSelect "
    ''' <summary>
    ''' Caller's employee code box; when focus leaves it, this form closes.
    ''' </summary>
    Private WithEvents txtShainCode As JalnorexTextEditor = Nothing
    Private frmParent As FormBase = Nothing
    Private isReadOnly As Boolean = False
    ''' <summary>
    ''' When True, double-click acceptance is blocked. Each fill sets it when selection is not
    ''' allowed, and Load clears it.
    ''' </summary>
    Private isReturn As Boolean = False

    ''' <summary>
    ''' Re-initialises the form from a holder: reloads the parameters, fetches the employee list
    ''' again, syncs the department names and refills the grid for the stored band. Slip data is not
    ''' fetched again here.
    ''' </summary>
    Public Sub ShainInfoSelect(ByRef parmDataHolder As NkyShainSearchDataHolder)

        Try
            ' 非アクティブの場合は抜ける
            If Me.ActiveControl Is Nothing AndAlso Not TypeOf Me.Owner Is frmNkyOutputBase Then
                Return
            End If

            ' The holder is replaced before GetParameter runs, so every field comes from the new
            ' holder.
            MyDataHolder = parmDataHolder

            GetParameter()

            Dim shainSearchBL As New ServiceGateway.NkyShainSearchBusinessLogicGW

            shainSearchResultData = shainSearchBL.GetData(UserContext, 0, yobiMotoTyp, taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, tsuki, kai, santeiKaishiYm)

            ' The Leave handlers are called by hand to refresh the names. Where a box's text
            ' differs from the bound just read, the box text becomes the bound.
            txtBukaCodeGuideFrom_Leave(Nothing, Nothing)
            txtBukaCodeGuideTo_Leave(Nothing, Nothing)


            ' 社員一覧にデータセット

            ParmAkasatana()

        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes from the current holder; Load calls this overload.
    ''' </summary>
    Public Sub ShainInfoSelect()
        ShainInfoSelect(MyDataHolder)
    End Sub

#End Region

#Region " JalnorexGuideCallBack "

    ''' <summary>
    ''' Receives the department guide's choice, and an empty code means nothing was chosen. The
    ''' range fields are not updated here; they change on Leave or on search.
    ''' </summary>
    Public Sub JalnorexGuideCallBack(ByVal holder As NkyJalnorexGuide2DataHolder) Implements NkyJalnorexGuide2Interface.JalnorexGuideCallBack
        Try
            If String.Empty.Equals(holder.RetSelectCode) Then
                Return
            End If

            ' guideFlg selects which code and name pair receives the trimmed values.
            If 1 = guideFlg Then
                txtBukaCodeGuideFrom.DBValue = holder.RetSelectCode.Trim()
                txtBukaCodeFrom.DBValue = holder.RetSelectName.Trim()
            ElseIf 2 = guideFlg Then
                txtBukaCodeGuideTo.DBValue = holder.RetSelectCode.Trim()
                txtBukaCodeTo.DBValue = holder.RetSelectName.Trim()
            End If
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " txtShainCode_Leave "
    ''' <summary>
    ''' Closes this form when focus leaves the caller's employee code box, unless a skip was
    ''' requested. A requested skip is used up by a single Leave.
    ''' </summary>
    Private Sub txtShainCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShainCode.Leave
        Try
            ' 社員検索Formを閉じていない場合に閉じる
            If (Not closeFlg) Then
                If Not ShainCodeLeaveSkip Then
                    Me.Close()
                Else
                    ' タッチパネルで、クリックが固まるのを防ぐため
                    ShainCodeLeaveSkip = False
                End If
            End If
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " WndProc "

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' In read-only mode, the system close command from the title bar button or Alt+F4 is
        ' discarded before base handling.
        If isReadOnly Then
            ' パラメータ readOnly:=True の場合、閉じるボタンをdisabledに
            Const WM_SYSCOMMAND As Integer = 274
            Const SC_CLOSE As Integer = 61536
            If m.Msg = WM_SYSCOMMAND _
                And (m.WParam.ToInt32() = SC_CLOSE) Then
                Return
            End If
        End If
        MyBase.WndProc(m)

    End Sub

#End Region

#Region " SheetデータセットFG "
    ''' <summary>
    ''' Display-order code from basic info, set at Load. It chooses the sort in every fill and in
    ''' btnOK_Click.
    ''' </summary>
    Private m_ShainHyojiJunKbn As String = "0"
#End Region

End Class
