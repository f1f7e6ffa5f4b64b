' Prepares the social insurance revision screen when the form loads and fills its dgdHokenSantei
' grid. Load derives two business dates and a calculation kind from the holder's SanteiKaishiYm,
' fetches current-month and previous-month data in one gateway call, and copies the result into
' fields. SetData then builds t_NkyShahoSantei rows and lays out the grid. Each displayed employee
' takes three consecutive grid rows (i*3, i*3+1, i*3+2), and every later method relies on that
' layout. Fields set in Load, such as tourokuKbn, t_NkyRevision and shoKoKyuEditor, must be
' assigned before SetData runs, because the later methods read them.
Option Explicit On 
Option Strict Off
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle.Editors
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmShahoRevision
    Inherits frmNkyBase

#Region "宣言"
    'メンバ変数

    ''Ver12.1対応
    ''前月度関連フィールド

    '給与計算開始年月（処理年月）
    ''対象年月
    '進捗表示用
    'Ver13.9.2 特例容月対応

    ''庶交給入力用コンボボックス

#End Region

    ' FORMイベント
#Region "Formイベント"
    ''' <summary>
    ''' 画面ロード時に呼ばれる処理です。
    ''' </summary>
    Private Sub frmShahoRevision_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The Finally block closes and disposes the progress dialog both after a normal load and
        ' after an exception that Catch has reported.
        Try
            '進捗画面の表示
            Me.frmProgress = New JalnorexProgressDialog()
            Me.frmProgress.UseWaitMessage = True
            Me.frmProgress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            Me.frmProgress.Show(Me)
            Dim blService As NkyShahoRevisionBusinessLogicGW = New NkyShahoRevisionBusinessLogicGW
            Dim tmpMonth As Integer
            Dim tmpYear As Integer

            ' SanteiKaishiYm is read as yyyyMM, with Substring(0, 4) as the year and Substring(4)
            ' as the month. A shorter or non-numeric value makes Integer.Parse throw, the Catch
            ' reports it, and the rest of the load is skipped.
            m_SanteiKaishiYm = DirectCast(DataHolder, NkyShahoInfoDataHolder).SanteiKaishiYm
            isTokureiYokugetsu = DirectCast(DataHolder, NkyShahoInfoDataHolder).TokureiYokugetsu
            tmpYear = Integer.Parse(m_SanteiKaishiYm.Substring(0, 4))
            ' workYm is the start month plus 3, or plus 4 when isTokureiYokugetsu is True. For
            ' example, 202307 gives month 10 and workYm "202310", and 202311 gives 14, which wraps
            ' to "202402".
            If Me.isTokureiYokugetsu = True Then
                tmpMonth = Integer.Parse(m_SanteiKaishiYm.Substring(4)) + 4
            Else
                tmpMonth = Integer.Parse(m_SanteiKaishiYm.Substring(4)) + 3
            End If
            ' A single wrap is enough, because the month can reach at most 12 + 4 = 16.
            If tmpMonth > 12 Then
                tmpMonth = tmpMonth - 12
                tmpYear = tmpYear + 1
            End If
            ' PadLeft keeps the month at two digits, so month 2 becomes "02".
            Me.workYm = tmpYear.ToString & tmpMonth.ToString.PadLeft(2, "0"c)

            '対象月
            If Me.isTokureiYokugetsu = True Then
                ' The target month is the start month plus 1, or plus 2 under isTokureiYokugetsu.
                ' It is computed separately from workYm and wraps into the next year the same way.
                tmpMonth = Integer.Parse(m_SanteiKaishiYm.Substring(4)) + 2
            Else
                tmpMonth = Integer.Parse(m_SanteiKaishiYm.Substring(4)) + 1
            End If
            ' The year is re-parsed because tmpYear may already have been incremented by the
            ' workYm wrap above.
            tmpYear = Integer.Parse(m_SanteiKaishiYm.Substring(0, 4))
            If tmpMonth > 12 Then
                tmpMonth = tmpMonth - 12
                tmpYear = tmpYear + 1
            End If
            ' tmpGyomuDate1 is the last day of the target month as yyyyMMdd, for example 202401
            ' becomes "20240229". DaysInMonth is always 28 to 31, so no padding is needed.
            ' tmpGyomuDate2 is the first day of workYm.
            tmpGyomuDate1 = tmpYear.ToString & tmpMonth.ToString.PadLeft(2, "0"c) & DateTime.DaysInMonth(tmpYear, tmpMonth).ToString
            tmpGyomuDate2 = workYm & "01"
            '社保連動データの取得
            tmpMonth = 4
            ' santeiKbn is 1 when the start month equals 4, or 3 under isTokureiYokugetsu, and 2
            ' for any other month.
            If isTokureiYokugetsu = True Then
                tmpMonth = 3
            End If
            tourokuKbn = DirectCast(DataHolder, NkyShahoInfoDataHolder).TourokuKbn
            If Integer.Parse(Me.m_SanteiKaishiYm.Substring(4)) = tmpMonth Then
                santeiKbn = 1
            Else
                santeiKbn = 2
            End If
            'Ver12.1対応 一括ロジック呼び出し
            m_NkyShahoRevision = blService.GetSanteiData(Me.UserContext _
                                                          , tmpGyomuDate1 _
                                                          , tmpGyomuDate2 _
                                                          , Me.m_SanteiKaishiYm)
            '' 必要なデータを各フィールドに設定
            m_NkyCalender = m_NkyShahoRevision.CalenderData                         '今月度
            m_NkyHoushuKenpo = m_NkyShahoRevision.HyojunHoushuKenpoData
            m_NkyHoushuKounen = m_NkyShahoRevision.HyojunHoushuKounenData
            t_NkyKyuyoMeisai = m_NkyShahoRevision.KyuyoMeisaiData
            m_NkyShainToukyu = m_NkyShahoRevision.ShainToukyuRirekiData
            m_NkyShainToukyuKaitei = m_NkyShahoRevision.ShainToukyuRirekiKaiteiData
            m_NkyShainHokenKanyu = m_NkyShahoRevision.ShainHokenKanyuRirekiData
            t_NkyKyuyoMeisaiKintai = m_NkyShahoRevision.KyuyoMeisaiKintaiData
            m_NkyShainKyuyoTanka = m_NkyShahoRevision.ShainKyuyoTankaData
            m_NkyBasicInfo = m_NkyShahoRevision.BasicInfoData
            m_NkyKoyouKbnCalender = m_NkyShahoRevision.KoyouKbnCalenderData

            ''Ver12.1対応 前月のデータも取得
            Me.m_PrevNkyCalender = Me.m_NkyShahoRevision.PrevCalenderData            '前月度
            Me.t_PrevNkyKyuyoMeisai = Me.m_NkyShahoRevision.PrevKyuyoMeisaiData
            Me.t_PrevNkyKyuyoMeisaiKintai = Me.m_NkyShahoRevision.PrevKyuyoMeisaiKintaiData
            Me.m_PrevNkyShainKyuyoTanka = Me.m_NkyShahoRevision.PrevShainKyuyoTankaData
            Me.m_PrevNkyBasicInfo = Me.m_NkyShahoRevision.PrevBasicInfoData
            Me.m_PrevNkyKoyouKbnCalender = Me.m_NkyShahoRevision.PrevKoyouKbnCalenderData

            '''' 連動内容
            t_NkyRevision = Me.m_NkyShahoRevision.ShahoRevisionData
            ' m_NkyKyuyoCalc is requested only when tourokuKbn is "0". Otherwise it is not
            ' assigned here.
            If tourokuKbn.Equals("0") Then
                '時短の時、別ユーザーコンテキストによる当初確定単価を取得
                Dim zennenUserContext As NkyUserContextData = Nothing
                ' If the start year is the year before the client's FromJigyoNendo, the
                ' previous-year context is obtained from the parent form's UserContext. Otherwise
                ' the current UserContext is used. If the gateway returns Nothing,
                ' zennenUserContext stays Nothing and no calculation data is fetched.
                If UserContext.Komonsaki.FromJigyoNendo.Year - 1 = Integer.Parse(Me.m_SanteiKaishiYm.Substring(0, 4)) Then
                    Dim fwkKomonsakiUtilGW As FwkKomonsakiUtilLogicGW = New FwkKomonsakiUtilLogicGW()
                    '' Ver11.4対応　別ユーザコンテキストの取得（第三者機能IF用）
                    Dim fwkUserContext As UserContextData = fwkKomonsakiUtilGW.GetZennenUserContext(FormController.Instance.FindParentForm(Me).UserContext, UserContext.Komonsaki.NaibuID, UserContext.SubSystemID)
                    If Not fwkUserContext Is Nothing Then
                        zennenUserContext = NkyCommon.SetNkyUserContext(fwkUserContext)
                    End If
                Else
                    zennenUserContext = Me.UserContext
                End If
                If Not zennenUserContext Is Nothing Then
                    ' Only the start month, as an integer, is passed along with the chosen
                    ' context.
                    Me.m_NkyKyuyoCalc = blService.GetKoteikyuHendoCalcData(zennenUserContext, Integer.Parse(Me.m_SanteiKaishiYm.Substring(4)))
                End If
            End If

            ''庶交給入力用コンボボックスモデルを取得
            Me.shoKoKyuEditor = CType(Me.dgdHokenSantei(16, 1).Editor.Clone(), GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor)

            '''' 画面にデータを設定
            SetData()
            ' The controller settings come after SetData, so they apply to the grid as resized by
            ' setGuiInfo. The shoKoKyuEditor clone, taken just above from cell (16, 1), must exist
            ' before SetData because setGuiInfo assigns it to every employee's second row.
            Me.dgdHokenSantei.Controller.InitCell()
            Me.dgdHokenSantei.Controller.IsCellMoveOnTab = True
            Me.dgdHokenSantei.Controller.IsMoveOnTab = True

            ' loadFlg becomes 1 only when every step above has completed without an exception.
            Me.loadFlg = 1

        Catch ex As Exception
            ' The exception is shown and not rethrown, so the form stays open with whatever data
            ' was filled before the failure.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            Me.frmProgress.Close()
            Me.frmProgress.Dispose()
        End Try

    End Sub

#End Region

    ' データの編集
#Region "データの編集"
    ''' <summary>
    ''' 画面の各データビューにデータを設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetData()

        ' setGuiInfo sizes the grid from the displayed rows of t_NkyShahoSantei, so it must run after
        ' setSanteiData.
        setInitGuiInfo()
        setSanteiData()
        ' The count passed is the number of t_NkyShahoSantei rows that match the hyojiShain filter
        ' in sort order, converted to the string form that setGuiInfo parses.
        setGuiInfo(Me.t_NkyShahoSantei.T_NkyShahoSantei.Select(hyojiShain, sort).Length.ToString)

    End Sub

    ''' <summary>
    ''' 画面の初期表示を行います。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setInitGuiInfo()

    End Sub

    ''' <summary>
    ''' 画面の初期表示を行います。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGuiInfo(Optional max As String = "")
        Dim rowEditor As GrapeCity.Win.ElTabelle.Editors.DateEditor
        Dim i As Integer
        Dim j As Integer

        ' An empty max means all rows of T_NkyShahoSantei are laid out. Any other value must parse
        ' as an integer, or Integer.Parse throws.
        If max.Equals("") Then
            j = Me.t_NkyShahoSantei.T_NkyShahoSantei.Count
        Else
            j = Integer.Parse(max)
        End If

        i = j

        ' Each employee takes three grid rows, so 5 displayed employees give 15 rows.
        Me.dgdHokenSantei.MaxRows = i * 3

        Me.dgdHokenSantei.Rows.SetAllRowsHeight(24)
        '日付エディタの生成
        rowEditor = New GrapeCity.Win.ElTabelle.Editors.DateEditor
        ' This date editor shows an era year and month with the "ggge年M月" pattern, has no dropdown
        ' and ignores spin keys. One instance is shared by several cells in every employee block.
        rowEditor.Format = New GrapeCity.Win.ElTabelle.Editors.DateFormat("ggge年M月", "", "")
        rowEditor.PromptChar = " "c
        rowEditor.DisplayFormat = New GrapeCity.Win.ElTabelle.Editors.DateDisplayFormat("ggge年M月", " ", "")
        rowEditor.ShowDropDown = GrapeCity.Win.ElTabelle.Editors.Visibility.Hidden
        rowEditor.SpinOnKeys = False

        '数値エディタの生成
        Dim editorValue As New GrapeCity.Win.ElTabelle.Editors.NumberEditor
        ' Input is up to eight digits without grouping, display uses comma grouping, and values
        ' are limited to -99999999 through 99999999.
        editorValue.Format = New GrapeCity.Win.ElTabelle.Editors.NumberFormat("########", "", "", "-", "", "", "")
        editorValue.DisplayFormat = New GrapeCity.Win.ElTabelle.Editors.NumberFormat("##,###,###", "", "", "-", "", "", "")
        editorValue.ShowDropDown = GrapeCity.Win.ElTabelle.Editors.Visibility.Hidden
        editorValue.MaxValue = 99999999
        editorValue.MinValue = -99999999
        editorValue.SpinOnKeys = False

        '''' セルを初期化
        For i = 0 To j - 1
            ' Columns 0–9, 13 and 15 are disabled in all three rows, and column 14 in the first
            ' two. Column 17 is disabled in the first row, left untouched in the second, and
            ' enabled in the third. Columns 10–12 and 16 are not disabled here.
            Me.dgdHokenSantei(0, i * 3).Enabled = False
            Me.dgdHokenSantei(1, i * 3).Enabled = False
            Me.dgdHokenSantei(2, i * 3).Enabled = False
            Me.dgdHokenSantei(3, i * 3).Enabled = False
            Me.dgdHokenSantei(4, i * 3).Enabled = False
            Me.dgdHokenSantei(5, i * 3).Enabled = False
            Me.dgdHokenSantei(6, i * 3).Enabled = False
            Me.dgdHokenSantei(7, i * 3).Enabled = False
            Me.dgdHokenSantei(8, i * 3).Enabled = False
            Me.dgdHokenSantei(9, i * 3).Enabled = False
            Me.dgdHokenSantei(13, i * 3).Enabled = False
            Me.dgdHokenSantei(14, i * 3).Enabled = False
            Me.dgdHokenSantei(15, i * 3).Enabled = False
            Me.dgdHokenSantei(17, i * 3).Enabled = False
            Me.dgdHokenSantei(0, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(1, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(2, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(3, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(4, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(5, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(6, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(7, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(8, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(9, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(13, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(14, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(15, i * 3 + 1).Enabled = False
            Me.dgdHokenSantei(0, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(1, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(2, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(3, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(4, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(5, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(6, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(7, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(8, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(9, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(13, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(15, i * 3 + 2).Enabled = False
            Me.dgdHokenSantei(17, i * 3 + 2).Enabled = True

            ''' 入力モードのセル          
            Me.dgdHokenSantei.CellPosition = New Position(PART_NISSU, i * 3 + 2)
            Me.dgdHokenSantei.CellEditor = rowEditor
            Me.dgdHokenSantei.CellPosition = New Position(16, i * 3 + 2)
            Me.dgdHokenSantei.CellEditor = rowEditor

            ' In column 16, the first row gets the numeric editor, right-aligned, and the second
            ' row gets the cloned combo editor with alignment reset.
            Me.dgdHokenSantei.CellPosition = New Position(16, i * 3)
            Me.dgdHokenSantei.CellEditor = editorValue
            Me.dgdHokenSantei.CellAlignHorizontal = GrapeCity.Win.ElTabelle.AlignHorizontal.Right
            Me.dgdHokenSantei.CellPosition = New Position(16, i * 3 + 1)
            Me.dgdHokenSantei.CellEditor = Me.shoKoKyuEditor
            Me.dgdHokenSantei.CellAlignHorizontal = GrapeCity.Win.ElTabelle.AlignHorizontal.Unknown

            ' The enabled column 17 cell in the third row gets the date editor, centered.
            Me.dgdHokenSantei.CellPosition = New Position(17, i * 3 + 2)
            Me.dgdHokenSantei.CellEditor = rowEditor
            Me.dgdHokenSantei.CellAlignHorizontal = GrapeCity.Win.ElTabelle.AlignHorizontal.Center

            Dim ddLine As New GrapeCity.Win.ElTabelle.BorderLine
            Dim ssLine As New GrapeCity.Win.ElTabelle.BorderLine

            ddLine.Color = System.Drawing.Color.SteelBlue
            ddLine.LineStyle = GrapeCity.Win.ElTabelle.BorderLineStyle.Dotted
            ssLine.Color = System.Drawing.Color.SteelBlue
            ssLine.LineStyle = GrapeCity.Win.ElTabelle.BorderLineStyle.Thin
            ' Dotted bottom borders separate the three rows of one employee, and a thin solid
            ' border under the third row separates employees. Each range spans columns 0 to 17.
            Me.dgdHokenSantei.SetBorder(New GrapeCity.Win.ElTabelle.Range(0, i * 3, 17, i * 3), ddLine, GrapeCity.Win.ElTabelle.Borders.Bottom)
            Me.dgdHokenSantei.SetBorder(New GrapeCity.Win.ElTabelle.Range(0, i * 3 + 1, 17, i * 3 + 1), ddLine, GrapeCity.Win.ElTabelle.Borders.Bottom)
            Me.dgdHokenSantei.SetBorder(New GrapeCity.Win.ElTabelle.Range(0, i * 3 + 2, 17, i * 3 + 2), ssLine, GrapeCity.Win.ElTabelle.Borders.Bottom)

            ' This pass runs after the Enabled flags above are set, so any cell left disabled gets
            ' the light purple background. The disabled column 17 cell in the first row gets the
            ' system Control color instead.
            For k As Integer = 0 To 17
                For l As Integer = 0 To 2
                    If Me.dgdHokenSantei(k, i * 3 + l).Enabled = False Then
                        Me.dgdHokenSantei.CellRange = New GrapeCity.Win.ElTabelle.Range(k, i * 3 + l, k, i * 3 + l)
                        Me.dgdHokenSantei.CellBackColor = Color.FromArgb(220, 210, 255)
                        If k = 17 And l = 0 Then
                            Me.dgdHokenSantei.CellBackColor = System.Drawing.SystemColors.Control
                        End If
                    End If
                Next
            Next
        Next

        ' InitCell runs once, after every block has been laid out and colored.
        Me.dgdHokenSantei.Controller.InitCell()

    End Sub

    ''' <summary>
    ''' 画面の各データビューにデータを設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setSanteiData()
        Dim ix As Integer
        Dim instDateUtil As Jalnorex.Ixvorio.Framework.Library.DateUtil = New Jalnorex.Ixvorio.Framework.Library.DateUtil
        Dim selectRows() As DataRow
        Dim shahoInfoData As NkyShahoSanteiData.T_NkyShahoSanteiRow

        ' t_NkyRevision was assigned from ShahoRevisionData during Load, so rowSantei indexes the
        ' same table in both places. With tourokuKbn "0" every source row is added as new.
        ' Otherwise only rows whose SanteiKaishiYm is not DBNull are updated.
        For rowSantei As Integer = 0 To m_NkyShahoRevision.ShahoRevisionData.Tables(0).Rows.Count - 1
            If tourokuKbn = "0" Then
                setNewShahoSanteiDataSet(rowSantei)
            Else
                ' 社保査定情報が廃止されている場合
                If Not IsDBNull(t_NkyRevision.Tables(0).Rows(rowSantei)("SanteiKaishiYm")) Then
                    setUpdShahoSanteiDataSet(rowSantei)
                End If
            End If
        Next

        ' The position ix in this filtered and sorted array is the employee's block in the grid,
        ' which uses rows ix*3 to ix*3+2.
        selectRows = Me.t_NkyShahoSantei.T_NkyShahoSantei.Select(hyojiShain, sort)

        ' The grid is laid out for exactly these rows before any values are written into it.
        Me.setGuiInfo(selectRows.Length.ToString)
        If selectRows.Length > 0 Then
            For ix = 0 To selectRows.Length - 1

                shahoInfoData = CType(selectRows(ix), NkyShahoSanteiData.T_NkyShahoSanteiRow)
                '年齢、保険料区分、学生区分、介護年月日等を表示
                Call setSanteiData(ix, shahoInfoData)
                Call calcShahoSyubetu(ix)
                Call calcHoushu(ix)
            Next
        End If
        ' Redraw is switched on only after every displayed employee has been filled and
        ' calculated.
        Me.dgdHokenSantei.Redraw = True

    End Sub

#End Region


End Class
