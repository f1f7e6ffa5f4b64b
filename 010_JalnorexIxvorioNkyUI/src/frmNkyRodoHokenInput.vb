' Drives the labour-insurance wage-total sheet. On load it takes the edit lock, runs a
' previous-year conversion, then loads the detail rows, or builds them through the gateway, and
' writes them to the sheet. On close it reads the sheet back, passes the data to the gateway's
' SetData and, when requested, opens the next screen. Rows 0–11 carry headcount and amount
' columns, rows 12–14 carry amounts only, and row 15 is the total. Each row is computed or
' overridden: the write-only state of its JoyoRodoshaKingaku cell is the row's flag, mirrored into
' twelve Kbn fields that choose between normal and Uwagaki values.
Imports System.Linq
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("11.3.0")>
Partial Public Class frmNkyRodoHokenInput

    ''' <summary>
    ''' Column indices of the sheet, always passed as the first (column) argument of Position here;
    ''' each category has a headcount column followed by its amount column, and column 0 holds the
    ''' month label or the total caption.
    ''' </summary>
    Private Const TsukibetsuUchiwake As Integer = 0               '月別内訳
    Private Const JoyoRodoshaSu As Integer = 1                    '常用労働者数(人数)
    Private Const JoyoRodoshaKingaku As Integer = 2               '常用労働者人数(金額)
    Private Const YakuinRodoshaSu As Integer = 3                  '役員及び事業主家族(労働保険料の額に関するものに限る)(人数)
    Private Const YakuinRodoshaKingaku As Integer = 4             '役員及び事業主家族(労働保険料の額に関するものに限る)(金額)
    Private Const RinjiRodoshaSu As Integer = 5                   '臨時の労働者(人数)
    Private Const RinjiRodoshaKingaku As Integer = 6              '臨時の労働者(金額)
    Private Const RosaiHokenIppanRodoshaSu As Integer = 7             '労災保険一般労働者(人数)
    Private Const RosaiHokenIppanRodoshaKingaku As Integer = 8        '労災保険一般労働者(金額)
    Private Const HiHokenshaSu As Integer = 9                         '被保険者(人数)
    Private Const HiHokenshaKingaku As Integer = 10                   '被保険者(金額)
    Private Const YakuinHiHokenshaSu As Integer = 11                  '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（人数)
    Private Const YakuinHiHokenshaKingaku As Integer = 12             '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（金額)
    Private Const KoyoHokenHiHokenshaSu As Integer = 13               '雇用保険被保険者のみ(人数)
    Private Const KoyoHokenHiHokenshaKingaku As Integer = 14          '雇用保険被保険者のみ(金額)
    Private Const KonenreiHiHokenshaSu As Integer = 15              '高年齢被保険者(人数)
    Private Const KonenreiHiHokenshaKingaku As Integer = 16         '高年齢被保険者(金額)
    ''' <summary>
    ''' Row layout shared by the sheet and the detail table: rows up to KyuyuEndRow take headcounts
    ''' and amounts, the rows after it take amounts only, and TotalRow is the total row written with
    ''' a fixed caption.
    ''' </summary>
    Private Const KyuyuStartRow As Integer = 0                    '給与計算期間開始行
    Private Const KyuyuEndRow As Integer = 11                     '給与計算期間終了行
    Private Const ShoyoStartRow As Integer = 12                   '賞与計算期間開始行
    Private Const ShoyoEndRow As Integer = 14                     '賞与計算期間終了行
    Private Const TotalRow As Integer = 15                        '合計行

    ''' <summary>
    ''' Working copy of everything the screen shows; GetData and ConstructMeisai replace the whole
    ''' object, and row i of its detail table maps to sheet row i throughout.
    ''' </summary>
    Private RodoHokenInputResultData As New NkyRodoHokenInputResultData
    ''' <summary>
    ''' True while rows are written to the sheet by code, so ValueChanged and
    ''' OverWriteCheckedChanged ignore those writes instead of recalculating recursively.
    ''' </summary>
    Private IsSettingData As Boolean = False
    ''' <summary>
    ''' Raised by SetCellWriteOnly only around the last cell of a row toggle; it lets
    ''' OverWriteCheckedChanged recalculate once per toggle and makes GetRodoHokenSanteiRow skip
    ''' reading cell values, so only the row's flags change.
    ''' </summary>
    Private IsOverWriteCheckedChanged As Boolean = False
    ''' <summary>
    ''' Set by F3 or the confirm button; the Closing handler then releases the lock itself and opens
    ''' the next screen.
    ''' </summary>
    Private NextFormOpen As Boolean = False

    '労働保険料算定GW
    Private RodohokensanteiGW As NkyRodoHokenInputBusinessLogicGW = New NkyRodoHokenInputBusinessLogicGW

    ''' <summary>
    ''' 画面起動時の処理です。
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントデータを格納したEventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Order matters here: the lock is taken first, result cells are configured before any data
        ' is written, the previous-year conversion runs before loading, and columns are hidden
        ' before SetRodoHokenSantei so its hidden-column check shows Konenrei cells as zero;
        ' Redraw is restored in Finally even when a step throws.
        Try

            Dim IntJpCnt As Integer
            Dim JpDate As DateUtil
            Dim StrJpCnt As String
            Dim JpEra As JapaneseEra
            Dim StrJpEra As String = ""
            Dim StrHeader As String
            Dim StrJpHeader As String

            '排他制御
            ExclusionRegist()

            'シート再描画中断
            shtRodoHokenSantei.Redraw = False
            '項目間移動をEnterキーで実施する
            shtRodoHokenSantei.Controller.IsFocusMoveOnEnter = True
            shtRodoHokenSantei.Controller.IsMoveOnTab = True
            shtRodoHokenSantei.Controller.IsCellMoveOnTab = True
            'セルの設定をコントローラーから読み込む
            shtRodoHokenSantei.Controller.InitCell()

            ' {0} receives the era name spread out with full-width spaces and {1} the two-wide era
            ' year, ahead of the fixed spaced title text.
            StrHeader = "{0}　　{1}　　年　　度　　確　　定　　賃　　金　　総　　額　"
            '今年度を取得
            JpDate = New DateUtil
            '実費用年度
            JpEra = JpDate.ToJapaneseEra(CDate(String.Format("{0}/04/01", UserContext.Komonsaki.FromJigyoNendo.AddYears(-1).Year)))
            StrJpCnt = JpEra.Era
            StrJpHeader = String.Empty
            ' The first year of an era is shown as 元; any other year is right-aligned to width 2,
            ' so 5 becomes " 5" and 12 stays "12".
            If JpEra.Year = 1 Then
                StrJpHeader = "元"
            Else
                StrJpHeader = String.Format("{0, 2}", JpEra.Year)
            End If

            '名称に空白を入れる
            For IntJpCnt = 0 To StrJpCnt.Length - 1
                If IntJpCnt < StrJpCnt.Length - 1 Then
                    StrJpEra = StrJpEra & StrJpCnt(IntJpCnt) & "　　"
                Else
                    StrJpEra = StrJpEra & StrJpCnt(IntJpCnt)
                End If
            Next

            '見出し
            shtRodoHokenSantei.ColumnHeaders(1, 0).Caption = String.Format(StrHeader, StrJpEra, StrJpHeader)

            '結果セル設定
            InitResultCell()

            ' Must run before GetData so the load below sees the converted previous-year data; the
            ' helper restores the current-year internal ID itself.
            ZennenMeisaiConvert()
            'データ取得
            GetData()

            '2021年1月1日以降の場合
            If (New DateTime(2021, 1, 1) <= UserContext.Komonsaki.FromJigyoNendo) Then
                ' Column 15 has the same index as KonenreiHiHokenshaSu; its Hidden state is what
                ' SetRodoHokenSanteiRow and GetRodoHokenSanteiRow test to force all Konenrei
                ' values to zero from this start date on.
                shtRodoHokenSantei.Columns(15).Hidden = True
                shtRodoHokenSantei.Columns(KonenreiHiHokenshaKingaku).Hidden = True
            End If

            ' Written last, after the columns are hidden, so hidden Konenrei cells show zero from
            ' the first display.
            SetRodoHokenSantei()

        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("画面起動時の処理でエラーが発生しました。", ex)
        Finally
            'シート再描画中断解除
            shtRodoHokenSantei.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' 画面終了時の処理です。
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントデータを格納したCancelEventArgsオブジェクト Cancelプロパティを設定した場合、
    ''' 画面のクローズがキャンセルされます。</param>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenInput_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Records that the lock was already released on the next-screen path, so Finally does not
        ' release it a second time.
        Dim closingFlag As Boolean = False

        Try
            '最後に入力している合計の賞与計算期間終了月の更新日付入力後、エンターキーが押されていないための対応
            shtRodoHokenSantei.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Tab)

            ' Every close, not only the next-screen path, reads all sheet rows back into the data
            ' and hands it to the gateway's SetData; if either step throws, the next screen is not
            ' opened and Finally still releases the lock.
            GetRodoHokenSantei()
            '明細を再構築(ビジネスロジック呼び出し)
            RodohokensanteiGW.SetData(UserContext, RodoHokenInputResultData)

            ' On the next-screen path the lock is released before the next screen is opened under
            ' the menu form found as this form's parent.
            If NextFormOpen = True Then
                '排他制御の解除
                ExclusionRelease()
                ' Set right after the release, so even if opening the next screen throws, Finally
                ' skips a second release.
                closingFlag = True
                '労働保険算定へ
                FormController.Instance.Open("frmNkyRodoHoken", CType(FormController.Instance.FindParentForm(Me), frmNkyMenu))
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("画面終了時の処理でエラーが発生しました。", ex)
        Finally
            '排他制御をしているフォームで閉じるのをキャンセルすることは想定していません
            If closingFlag = False Then
                '排他制御の解除
                ExclusionRelease()
            End If
        End Try
    End Sub

#Region "シートEventHandlers"

    ''' <summary>
    ''' シートが選択された時のイベントハンドラーです。
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントデータを格納したEventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub shtRodoHokenSantei_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtRodoHokenSantei.Enter
        Try
            ' Entering with Shift+Tab lands on column 16 of row 14, the last bonus row, with the
            ' row taken from the constant KoyoHokenHiHokenshaKingaku whose value is 14; entering
            ' with Tab lands on column 1 of row 0; any other way in leaves the active cell as it
            ' is.
            If Me.LastKeyData = Keys.Shift + Keys.Tab Then
                shtRodoHokenSantei.ActivePosition = (New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaKingaku, KoyoHokenHiHokenshaKingaku))
            ElseIf Me.LastKeyData = Keys.Tab Then
                shtRodoHokenSantei.ActivePosition = (New GrapeCity.Win.ElTabelle.Position(1, 0))
            End If
            ' F5 is labelled and enabled only while the sheet has focus; the Leave handler clears
            ' it again and the F5 handler returns early while it is disabled.
            uclBaseFunction.F5KeyText = "行上書" & vbCrLf & "切   替"
            uclBaseFunction.F5Enabled = True
        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("フォーカス遷移時の処理でエラーが発生しました。", ex)
        End Try
    End Sub

    ''' <summary>
    ''' 他のコントロールへフォーカスが遷移する直前の処理です。
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントデータを格納したEventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub shtRodoHokenSantei_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtRodoHokenSantei.Leave
        Try
            uclBaseFunction.F5KeyText = ""
            uclBaseFunction.F5Enabled = False
        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("フォーカス遷移後の処理でエラーが発生しました。", ex)
        End Try
    End Sub

    ''' <summary>
    ''' 上書き可能セルの上書き切り替え時の処理です。
    ''' </summary>
    ''' <param name="CellPosition">対象セルの位置</param>
    ''' <remarks></remarks>
    Private Sub shtRodoHokenSantei_OverWriteCheckedChanged(ByVal CellPosition As GrapeCity.Win.ElTabelle.Position) Handles shtRodoHokenSantei.OverWriteCheckedChanged
        Try

            ' Ignores toggles caused by SetRodoHokenSantei or CalcMeisai writing rows, whose cell
            ' states come from the stored flags.
            If IsSettingData Then Return

            ' Acts only during SetCellWriteOnly's final cell, so a row toggle of up to twelve
            ' cells triggers one recalculation, after every cell already has its new state.
            If IsOverWriteCheckedChanged Then

                ' Only switching override off recalculates, giving the row computed values again;
                ' switching it on keeps the displayed values until the user edits one, which
                ' ValueChanged then stores in the Uwagaki fields.
                If Not shtRodoHokenSantei.Controller.IsCellWriteOnly(CellPosition) Then
                    CalcMeisai(CellPosition.Row)
                End If

            End If
        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("上書切替時の処理でエラーが発生しました。", ex)
        End Try
    End Sub

    ''' <summary>
    ''' セルの値が変更された時に発生します。
    ''' </summary>
    ''' <param name="sender">発生元オブジェクト</param>
    ''' <param name="e">ValueChangedEventArgs</param>
    ''' <remarks></remarks>
    Private Sub shtRodoHokenSantei_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtRodoHokenSantei.ValueChanged
        Try

            If IsSettingData Then Return

            ' Every user edit recalculates the row of the active cell and rewrites it together
            ' with the total row through CalcMeisai.
            CalcMeisai(shtRodoHokenSantei.ActivePosition.Row)
        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("値変更時の処理でエラーが発生しました。", ex)
        End Try
    End Sub

#End Region

#Region "FunctionkeyEventHandlers"

    ''' <summary>
    ''' F3キーが押された時の処理です。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenInput_F3KeyDown() Handles Me.F3KeyDown
        ' The work happens in the Closing handler triggered by CloseMe: it saves the data and,
        ' because NextFormOpen is set, opens the next screen.
        Try

            '次画面へ
            NextFormOpen = True
            'この後閉じる時、システムメッセージの表示をスキップします。
            IsSilentClose = True
            '自分自身を閉じます
            CloseMe()

        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("F3キー押下時の処理でエラーが発生しました。", ex)
        End Try
    End Sub

    ''' <summary>
    ''' 行上書き切替ます。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenInput_F5KeyDown() Handles Me.F5KeyDown

        Try

            ' F5 is enabled only while the sheet is focused, so pressing it elsewhere does
            ' nothing.
            If Not uclBaseFunction.F5Enabled Then Return

            shtRodoHokenSantei.Redraw = False
            Dim postion As GrapeCity.Win.ElTabelle.Position = shtRodoHokenSantei.ActivePosition
            ' Reads the override state of the row's JoyoRodoshaKingaku cell. The state of that row's result cells
            ' decides whether the toggle goes into or out of override mode.
            Dim overWritable = shtRodoHokenSantei.Controller.IsCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, postion.Row))
            ' The stored value of column 0 names the row in the confirmation message; an empty
            ' value is shown as 選択 instead.
            Dim Tsuki = NullReplace.NStr(shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, postion.Row)))

            If Tsuki.Equals(String.Empty) Then
                Tsuki = "選択"
            End If

            '行上書き切替の確認
            If UIUtil.ShowMessage(Me.UserContext, "Nky_Con_RowOverWrite", "YearMonth", Tsuki) = Windows.Forms.DialogResult.Yes Then
                ' The whole row flips to the opposite of its current state, amount columns on
                ' every row and headcount columns only on rows 0–11; switching off then
                ' recalculates the row through OverWriteCheckedChanged.
                SetCellWriteOnly(postion.Row, Not overWritable)
            End If
            shtRodoHokenSantei.Redraw = True

        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            shtRodoHokenSantei.Redraw = True
            ' Redraw is restored on both paths because the sheet was frozen at the start of this
            ' handler.
            UIUtil.ShowErrorMessage("F5キー押下時の処理でエラーが発生しました。", ex)
        End Try
    End Sub

    ''' <summary>
    ''' F7キーが押された時の処理です。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenInput_F7KeyDown() Handles Me.F7KeyDown
        Try
            ' After confirmation every row, bonus and total rows included, is zeroed in memory and
            ' redisplayed; nothing is saved until the screen closes.
            If UIUtil.ShowMessage(Me.UserContext, "Nky_Con_AllMeisaiClear") = Windows.Forms.DialogResult.Yes Then
                '表示を更新する
                ClearMeisai()

            End If

        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("F7キー押下時の処理でエラーが発生しました。", ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9キーが押された時の処理です。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenInput_F9KeyDown() Handles Me.F9KeyDown
        Try

            ' Nothing is rebuilt unless the first confirmation is answered Yes.
            If UIUtil.ShowMessage(Me.UserContext, "Nky_Con_RodoHokenReCalc") = Windows.Forms.DialogResult.Yes Then
                '上書き入力されている場合
                If CheckUwagaki() = True Then
                    ' With any overridden row the user chooses: Yes rebuilds but restores the
                    ' overridden rows, No rebuilds everything from scratch, and any other answer
                    ' leaves the sheet untouched; with no overrides the rebuild runs directly.
                    Select Case UIUtil.ShowMessage(Me.UserContext, "Nky_Con_RodoHokenReCalcKeep")
                        Case Windows.Forms.DialogResult.Yes '「は　い」　上書き入力行を保持して再集計
                            ReConstructMeisai(True)
                        Case Windows.Forms.DialogResult.No '「いいえ」上書き入力行は保持せずに再集計
                            ReConstructMeisai(False)
                    End Select
                Else '上書き入力無しの場合
                    '明細を再構築(ビジネスロジック呼び出し)
                    ReConstructMeisai(False)
                End If
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("F9キー押下時の処理でエラーが発生しました。", ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' 確認ボタン押下処理です。
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントデータを格納したEventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Friend Overrides Sub btnAffirmation_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Same path as F3: the Closing handler triggered by CloseMe saves the data and opens the
        ' next screen.
        Try

            '次画面へ
            NextFormOpen = True
            'この後閉じる時、システムメッセージの表示をスキップします。
            IsSilentClose = True
            '自分自身を閉じます
            CloseMe()

        Catch ex As Exception
            '例外が発生した時の処理
            '(ここで発生した例外は全てここで処理する)
            UIUtil.ShowErrorMessage("確認ボタン押下時の処理でエラーが発生しました。", ex)
        End Try

    End Sub

    ''' <summary>
    ''' データの取得をおこないます。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetData()

        ' The gateway load replaces the whole data object; only when its detail table comes back
        ' with no rows is a fresh set built through ConstructMeisai, so stored rows, overrides
        ' included, are reused whenever they exist.
        Dim JpDate As DateUtil = New DateUtil

        '賃金・労働保険料マスタデータ
        RodoHokenInputResultData = RodohokensanteiGW.GetData(UserContext, 1)

        '労働保険算定明細データテーブル（データが未作成の場合）
        If RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Count = 0 Then
            '明細を作成
            ConstructMeisai()
        End If

    End Sub

    ''' <summary>
    ''' シート上のデータをセットします。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetRodoHokenSantei()

        Dim RowCnt As Integer
        ' Set for the whole loop so the sheet events raised by these writes do not recalculate;
        ' one sheet row is written per table row, by the same index.
        IsSettingData = True
        For RowCnt = 0 To RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Count - 1
            SetRodoHokenSanteiRow(RowCnt)
        Next
        IsSettingData = False

    End Sub

    ''' <summary>
    ''' シート上のデータを取得します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetRodoHokenSantei()

        Dim RowCnt As Integer
        ' Reads every table row back from the sheet by the same index; used before saving on close
        ' and before a rebuild that keeps overrides.
        For RowCnt = 0 To RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Count - 1
            GetRodoHokenSanteiRow(RowCnt)
        Next

    End Sub

    ''' <summary>
    ''' シート上からデータを取得します。
    ''' </summary>
    ''' <param name="i">行位置</param>
    ''' <remarks></remarks>
    Private Sub GetRodoHokenSanteiRow(ByVal i As Integer)

        Dim IsOverWrite As Boolean

        With RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei(i)

            ' The row's override state is read from its JoyoRodoshaKingaku cell alone; the other
            ' cells share it because SetCellWriteOnly always switches them together.
            IsOverWrite = shtRodoHokenSantei.Controller.IsCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, i))

            ' During a row toggle no values are read; only the flags below change, so the last
            ' values read stay in both the normal and the Uwagaki fields.
            If Not IsOverWriteCheckedChanged Then

                ' A computed row stores sheet amounts in the normal fields and an overridden row
                ' in the Uwagaki fields; the other set keeps its previous values, so switching
                ' back later still finds them.
                If Not IsOverWrite Then

                    '常用労働者人数
                    .NJoyoRodoshaKingaku = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, i))
                    '役員及び事業主家族(労働保険料の額に関するものに限る)
                    .NYakuinRodoshaKingaku = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaKingaku, i))
                    '臨時の労働者
                    .NRinjiRodoshaKingaku = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaKingaku, i))
                    '被保険者
                    .NHiHokenshaKingaku = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(HiHokenshaKingaku, i))
                    '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)
                    .NYakuinHiHokenshaKingaku = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaKingaku, i))
                    '高年齢被保険者
                    .NKonenreiHiHokenshaKingaku = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaKingaku, i))
                Else
                    '常用労働者人数(上書き)
                    .NJoyoRodoshaKingakuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, i))
                    '役員及び事業主家族(労働保険料の額に関するものに限る)(上書き)
                    .NYakuinRodoshaKingakuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaKingaku, i))
                    '臨時の労働者(上書き)
                    .NRinjiRodoshaKingakuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaKingaku, i))
                    '被保険者(上書き)
                    .NHiHokenshaKingakuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(HiHokenshaKingaku, i))
                    '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)(上書き)
                    .NYakuinHiHokenshaKingakuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaKingaku, i))
                    '高年齢被保険者(上書き)
                    .NKonenreiHiHokenshaKingakuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaKingaku, i))
                End If

                ' Headcounts are read only for rows 0–11; bonus and total rows have no headcount
                ' input.
                If i <= KyuyuEndRow Then

                    If Not IsOverWrite Then

                        '常用労働者人数
                        .NJoyoRodoshaSu = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaSu, i))
                        '役員及び事業主家族(労働保険料の額に関するものに限る)
                        .NYakuinRodoshaSu = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaSu, i))
                        '臨時の労働者
                        .NRinjiRodoshaSu = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaSu, i))
                        '被保険者
                        .NHiHokenshaSu = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(HiHokenshaSu, i))
                        '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)
                        .NYakuinHiHokenshaSu = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaSu, i))
                        '高年齢被保険者
                        .NKonenreiHiHokenshaSu = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaSu, i))
                    Else
                        '常用労働者人数(上書き)
                        .NJoyoRodoshaSuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaSu, i))
                        '役員及び事業主家族(労働保険料の額に関するものに限る)(上書き)
                        .NYakuinRodoshaSuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaSu, i))
                        '臨時の労働者(上書き)
                        .NRinjiRodoshaSuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaSu, i))
                        '被保険者(上書き)
                        .NHiHokenshaSuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(HiHokenshaSu, i))
                        '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)(上書き)
                        .NYakuinHiHokenshaSuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaSu, i))
                        '高年齢被保険者(上書き)
                        .NKonenreiHiHokenshaSuUwagaki = shtRodoHokenSantei.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaSu, i))
                    End If

                End If
            End If

            ' All twelve flags follow the single state read above, whether or not values were
            ' read, so the data never holds a partly overridden row.
            .JoyoRodoshaKingakuKbn = IsOverWrite
            .YakuinRodoshaKingakuKbn = IsOverWrite
            .RinjiRodoshaKingakuKbn = IsOverWrite
            .HiHokenshaKingakuKbn = IsOverWrite
            .YakuinHiHokenshaKingakuKbn = IsOverWrite
            .KonenreiHiHokenshaKingakuKbn = IsOverWrite
            .JoyoRodoshaSuKbn = IsOverWrite
            .YakuinRodoshaSuKbn = IsOverWrite
            .RinjiRodoshaSuKbn = IsOverWrite
            .HiHokenshaSuKbn = IsOverWrite
            .YakuinHiHokenshaSuKbn = IsOverWrite
            .KonenreiHiHokenshaSuKbn = IsOverWrite

            ' While the KonenreiHiHokenshaSu column is hidden, all four Konenrei values are forced
            ' to zero whatever the sheet or earlier data held.
            If shtRodoHokenSantei.Columns(KonenreiHiHokenshaSu).Hidden Then
                .NKonenreiHiHokenshaKingaku = 0D
                .NKonenreiHiHokenshaKingakuUwagaki = 0D
                .NKonenreiHiHokenshaSu = 0D
                .NKonenreiHiHokenshaSuUwagaki = 0D
            End If

        End With
    End Sub

    ''' <summary>
    ''' シート上から行単位でデータをセットします。
    ''' </summary>
    ''' <param name="i"></param>
    ''' <remarks></remarks>
    Private Sub SetRodoHokenSanteiRow(ByVal i As Integer)

        With RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei(i)

            ' Cell states are set first from JoyoRodoshaKingakuKbn, so a later
            ' GetRodoHokenSanteiRow reads back the same override state; both callers in this class
            ' set IsSettingData, so the resulting toggle events do not recalculate.
            SetCellWriteOnly(i, .JoyoRodoshaKingakuKbn)

            ' Column 0 gets the fixed caption 合計 on the total row and the stored month label on
            ' every other row.
            If i = TotalRow Then
                '合計
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(TsukibetsuUchiwake, i), "合計")
            Else
                '月別内訳
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(TsukibetsuUchiwake, i), .TsukiBetsuUchiwake)

            End If

            '労災保険一般労働者(金額)
            NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(RosaiHokenIppanRodoshaKingaku, i), .RosaiHokenIppanRodoshaKingaku)
            '雇用保険被保険者のみ(金額)
            NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(KoyoHokenHiHokenshaKingaku, i), .KoyoHokenHiHokenshaKingaku)

            ' Overridden rows show their Uwagaki amounts, but the total row always shows computed
            ' amounts even when its flag is set; the Rosai and Koyo amount columns above are
            ' always computed values.
            If .JoyoRodoshaKingakuKbn AndAlso i < TotalRow Then
                '（上書き）常用労働者金額
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, i), .JoyoRodoshaKingakuUwagaki)
                '（上書き）役員及び事業主家族金額（労働保険料の額に関するものに限る）
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaKingaku, i), .YakuinRodoshaKingakuUwagaki)
                '（上書き）臨時労働者金額
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaKingaku, i), .RinjiRodoshaKingakuUwagaki)
                '（上書き）被保険者金額
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(HiHokenshaKingaku, i), .HiHokenshaKingakuUwagaki)
                '（上書き）役員及び事業主家族金額(雇用保険印紙請求額に関するものに限る)
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaKingaku, i), .YakuinHiHokenshaKingakuUwagaki)
                '（上書き）高年齢被保険者金額
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaKingaku, i), .KonenreiHiHokenshaKingakuUwagaki)

            Else
                '常用労働者金額
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, i), .JoyoRodoshaKingaku)
                '役員及び事業主家族金額（労働保険料の額に関するものに限る）
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaKingaku, i), .YakuinRodoshaKingaku)
                '臨時労働者金額
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaKingaku, i), .RinjiRodoshaKingaku)
                '被保険者金額
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(HiHokenshaKingaku, i), .HiHokenshaKingaku)
                '役員及び事業主家族金額(雇用保険印紙請求額に関するものに限る)
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaKingaku, i), .YakuinHiHokenshaKingaku)
                '高年齢被保険者金額
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaKingaku, i), .KonenreiHiHokenshaKingaku)

            End If

            ' Headcount cells are written only for rows 0–11, with the Rosai and Koyo headcounts
            ' always computed.
            If i <= KyuyuEndRow Then

                '労災保険一般労働者(人数)
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(RosaiHokenIppanRodoshaSu, i), .RosaiHokenIppanRodoshaSu)
                '雇用保険被保険者のみ(人数)
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(KoyoHokenHiHokenshaSu, i), .KoyoHokenHiHokenshaSu)

                ' The same amount flag chooses between Uwagaki and computed headcounts, matching
                ' how GetRodoHokenSanteiRow reads them back.
                If .JoyoRodoshaKingakuKbn Then
                    '（上書き）労働者人数（賞与支払データは除く）
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaSu, i), .JoyoRodoshaSuUwagaki)
                    '（上書き）役員及び事業主家族人数（労働保険料の額に関するものに限る）
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaSu, i), .YakuinRodoshaSuUwagaki)
                    '（上書き）臨時労働者人数
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaSu, i), .RinjiRodoshaSuUwagaki)
                    '（上書き）被保険者人数
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(HiHokenshaSu, i), .HiHokenshaSuUwagaki)
                    '（上書き）役員及び事業主家族人数(雇用保険印紙請求額に関するものに限る)（賞与支払データを除き、 役員賞与を含む)
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaSu, i), .YakuinHiHokenshaSuUwagaki)
                    '（上書き）高年齢被保険者人数
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaSu, i), .KonenreiHiHokenshaSuUwagaki)

                Else
                    '労働者人数（賞与支払データは除く）
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaSu, i), .JoyoRodoshaSu)
                    '役員及び事業主家族人数（労働保険料の額に関するものに限る）
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaSu, i), .YakuinRodoshaSu)
                    '臨時労働者人数
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaSu, i), .RinjiRodoshaSu)
                    '被保険者人数
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(HiHokenshaSu, i), .HiHokenshaSu)
                    '役員及び事業主家族人数(雇用保険印紙請求額に関するものに限る)（賞与支払データを除き、 役員賞与を含む)
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaSu, i), .YakuinHiHokenshaSu)
                    '高年齢被保険者人数
                    NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaSu, i), .KonenreiHiHokenshaSu)

                End If

            End If

            ' Hidden Konenrei columns always display zero, matching the zeros
            ' GetRodoHokenSanteiRow stores for them.
            If shtRodoHokenSantei.Columns(KonenreiHiHokenshaSu).Hidden Then
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaKingaku, i), 0D)
                NkyCommon.SetNValue(shtRodoHokenSantei, New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaSu, i), 0D)
            End If

        End With
    End Sub

    ''' <summary>
    ''' データ取得して明細を作成します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ConstructMeisai()

        ' A progress dialog owned by this form stays up while the gateway builds the detail rows;
        ' the gateway's result replaces the data object, and Finally closes and disposes the
        ' dialog even when the build throws, leaving the exception to the caller's handler.
        Dim dialog As JalnorexProgressDialog = Nothing

        dialog = New JalnorexProgressDialog
        dialog.UseWaitMessage = True
        dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        dialog.Show(Me)

        '取得データでモデルデータを生成する
        Try
            RodoHokenInputResultData = RodohokensanteiGW.ConstructMeisai(UserContext, RodoHokenInputResultData)

        Finally
            dialog.Close()
            dialog.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' データ再構築します。
    ''' </summary>
    ''' <param name="IsKeepUwagaki"></param>
    ''' <remarks></remarks>
    Private Sub ReConstructMeisai(ByVal IsKeepUwagaki As Boolean)

        ' SITable holds a snapshot of the data before the rebuild, needed because ConstructMeisai
        ' replaces RodoHokenInputResultData with a new object.
        Dim SITable As New DataSet
        Dim SiwakeIsWriteOnly As Boolean = False
        Dim ReadRow As Integer

        If IsKeepUwagaki Then '上書き入力行を保持して再集計

            ' Pending sheet edits are pulled into the data first so the snapshot holds what the
            ' user currently sees, overrides included.
            GetRodoHokenSantei()

            SITable.Merge(RodoHokenInputResultData.NkyRodoHokenSanteiData.Copy)

        End If

        '明細を作成
        ConstructMeisai()

        If IsKeepUwagaki Then
            ' Rows are matched by index between the rebuilt table and the first table of the
            ' snapshot, so the snapshot needs at least as many rows as the rebuilt table, in the
            ' same order.
            For ReadRow = 0 To RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Count - 1

                'データテーブルより値の上書き状況を取得する
                SiwakeIsWriteOnly = NullReplace.NBool(SITable.Tables(0).Rows(ReadRow).Item("JoyoRodoshaKingakuKbn"))

                With RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei(ReadRow)

                    ' Only rows overridden before the rebuild are restored: all twelve flags are
                    ' set, the twelve override values are copied back through NInt or NDec, and
                    ' the row is recalculated; other rows keep the freshly built values.
                    If SiwakeIsWriteOnly Then
                        .JoyoRodoshaSuKbn = True                '常用労働者人数(上書き)
                        .JoyoRodoshaKingakuKbn = True           '常用労働者人数(上書き)
                        .RinjiRodoshaSuKbn = True               '臨時の労働者(上書き)
                        .RinjiRodoshaKingakuKbn = True          '臨時の労働者(上書き)
                        .YakuinRodoshaSuKbn = True              '役員及び事業主家族(労働保険料の額に関するものに限る)(上書き)
                        .YakuinRodoshaKingakuKbn = True         '役員及び事業主家族(労働保険料の額に関するものに限る)(上書き)
                        .HiHokenshaSuKbn = True                 '被保険者(上書き)
                        .HiHokenshaKingakuKbn = True            '被保険者(上書き)
                        .YakuinHiHokenshaSuKbn = True           '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)(上書き)
                        .YakuinHiHokenshaKingakuKbn = True      '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)(上書き)
                        .KonenreiHiHokenshaSuKbn = True         '高年齢被保険者(上書き)
                        .KonenreiHiHokenshaKingakuKbn = True    '高年齢被保険者(上書き)
                        '上書き人数金額

                        .JoyoRodoshaSuUwagaki = NullReplace.NInt(SITable.Tables(0).Rows(ReadRow).Item("JoyoRodoshaSuUwagaki"))                    '常用労働者人数(人数)上書き
                        .RinjiRodoshaSuUwagaki = NullReplace.NInt(SITable.Tables(0).Rows(ReadRow).Item("RinjiRodoshaSuUwagaki"))                  '臨時の労働者(人数)上書き
                        .YakuinRodoshaSuUwagaki = NullReplace.NInt(SITable.Tables(0).Rows(ReadRow).Item("YakuinRodoshaSuUwagaki"))                '役員及び事業主家族(労働保険料の額に関するものに限る)(人数)上書き
                        .HiHokenshaSuUwagaki = NullReplace.NInt(SITable.Tables(0).Rows(ReadRow).Item("HiHokenshaSuUwagaki"))                      '被保険者(人数)上書き
                        .YakuinHiHokenshaSuUwagaki = NullReplace.NInt(SITable.Tables(0).Rows(ReadRow).Item("YakuinHiHokenshaSuUwagaki"))          '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（人数)上書き
                        .KonenreiHiHokenshaSuUwagaki = NullReplace.NInt(SITable.Tables(0).Rows(ReadRow).Item("KonenreiHiHokenshaSuUwagaki"))      '高年齢被保険者(人数)上書き
                        .JoyoRodoshaKingakuUwagaki = NullReplace.NDec(SITable.Tables(0).Rows(ReadRow).Item("JoyoRodoshaKingakuUwagaki"))          '常用労働者人数(金額)上書き
                        .RinjiRodoshaKingakuUwagaki = NullReplace.NDec(SITable.Tables(0).Rows(ReadRow).Item("RinjiRodoshaKingakuUwagaki"))        '臨時の労働者(金額)上書き
                        .YakuinRodoshaKingakuUwagaki = NullReplace.NDec(SITable.Tables(0).Rows(ReadRow).Item("YakuinRodoshaKingakuUwagaki"))      '役員及び事業主家族(労働保険料の額に関するものに限る)(金額)上書き
                        .HiHokenshaKingakuUwagaki = NullReplace.NDec(SITable.Tables(0).Rows(ReadRow).Item("HiHokenshaKingakuUwagaki"))            '被保険者(金額)上書き
                        .YakuinHiHokenshaKingakuUwagaki = NullReplace.NDec(SITable.Tables(0).Rows(ReadRow).Item("YakuinHiHokenshaKingakuUwagaki")) '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（金額)上書き
                        .KonenreiHiHokenshaKingakuUwagaki = NullReplace.NDec(SITable.Tables(0).Rows(ReadRow).Item("KonenreiHiHokenshaKingakuUwagaki"))    '高年齢被保険者(金額)上書き

                        '上書き金額で明細再集計
                        Dim row As Integer = ReadRow + 1
                        ' The gateway takes a 1-based row number: table row 0 is passed as 1,
                        ' exactly as in CalcMeisai.
                        RodohokensanteiGW.CalcMeisaiRow(UserContext, RodoHokenInputResultData.NkyRodoHokenSanteiData, row)
                    End If
                End With

            Next
        End If

        '画面を更新する
        shtRodoHokenSantei.Redraw = False
        ' Writes the rebuilt rows with redraw frozen; SetRodoHokenSantei also resets each row's
        ' cell override state from the restored flags.
        SetRodoHokenSantei()
        shtRodoHokenSantei.Redraw = True

    End Sub

    ''' <summary>
    ''' 明細を計算します。
    ''' </summary>
    ''' <param name="i">行インデックス</param>
    ''' <remarks></remarks>
    Private Sub CalcMeisai(i As Integer)

        ' Round trip for one row: sheet to data, recalculation by the gateway, then data back to
        ' the sheet along with the total row. Example: an edit in row 3 is passed to CalcMeisaiRow
        ' as row 4, then rows 3 and 15 are redisplayed.
        GetRodoHokenSanteiRow(i)
        Dim row As Integer = i + 1
        RodohokensanteiGW.CalcMeisaiRow(UserContext, RodoHokenInputResultData.NkyRodoHokenSanteiData, row)
        ' Writing back under IsSettingData stops ValueChanged and OverWriteCheckedChanged from
        ' calling CalcMeisai again for these writes.
        IsSettingData = True
        SetRodoHokenSanteiRow(i)
        SetRodoHokenSanteiRow(TotalRow)
        IsSettingData = False

    End Sub

    ''' <summary>
    ''' 明細をクリアします。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearMeisai()

        '内訳月，常用労働者(金額)，労災保険一般労働者(金額)，役員及び事業主家族(労働保険料の額に関するものに限る)(金額)，臨時の労働者(金額)，
        '被保険者(金額)，高年齢被保険者(金額)，役員及び事業主家族(雇用保険印紙請求額に関するものに限る)，雇用保険被保険者のみ、に関して
        '値をクリアする

        Dim MeisaiCount As Integer

        ' Every table row, bonus and total rows included, loses its computed and Uwagaki amounts
        ' and its flags; headcounts are cleared only on rows 0–11, and TsukiBetsuUchiwake is left
        ' as it is.
        For MeisaiCount = 0 To RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Count - 1

            With RodoHokenInputResultData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei(MeisaiCount)

                .JoyoRodoshaKingaku = 0             '常用労働者(金額)
                .YakuinRodoshaKingaku = 0           '役員及び事業主家族(労働保険料の額に関するものに限る)(金額)
                .RinjiRodoshaKingaku = 0            '臨時の労働者(金額)
                .RosaiHokenIppanRodoshaKingaku = 0  '労災保険一般労働者(金額)
                .HiHokenshaKingaku = 0              '被保険者(金額)
                .YakuinHiHokenshaKingaku = 0        '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)(金額)
                .KoyoHokenHiHokenshaKingaku = 0     '雇用保険被保険者のみ(金額)
                .KonenreiHiHokenshaKingaku = 0      '高年齢被保険者(金額)

                .JoyoRodoshaKingakuUwagaki = 0             '常用労働者(金額)
                .YakuinRodoshaKingakuUwagaki = 0           '役員及び事業主家族(労働保険料の額に関するものに限る)(金額)
                .RinjiRodoshaKingakuUwagaki = 0            '臨時の労働者(金額)
                .HiHokenshaKingakuUwagaki = 0              '被保険者(金額)
                .YakuinHiHokenshaKingakuUwagaki = 0        '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)(金額)
                .KonenreiHiHokenshaKingakuUwagaki = 0      '高年齢被保険者(金額)

                '給与計算期間の行のみ入力対象
                If MeisaiCount <= KyuyuEndRow Then

                    .JoyoRodoshaSu = 0              '常用労働者（人数）
                    .YakuinRodoshaSu = 0            '役員及び事業主家族(労働保険料の額に関するものに限る)（人数）
                    .RinjiRodoshaSu = 0             '臨時の労働者（人数）
                    .RosaiHokenIppanRodoshaSu = 0   '労災保険一般労働者(人数)
                    .HiHokenshaSu = 0               '被保険者（人数）
                    .YakuinHiHokenshaSu = 0         '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（人数）
                    .KoyoHokenHiHokenshaSu = 0      '雇用保険被保険者のみ(人数)
                    .KonenreiHiHokenshaSu = 0       '高年齢被保険者(人数)

                    .JoyoRodoshaSuUwagaki = 0              '常用労働者（人数）
                    .YakuinRodoshaSuUwagaki = 0            '役員及び事業主家族(労働保険料の額に関するものに限る)（人数）
                    .RinjiRodoshaSuUwagaki = 0             '臨時の労働者（人数）
                    .HiHokenshaSuUwagaki = 0               '被保険者（人数）
                    .YakuinHiHokenshaSuUwagaki = 0         '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（人数）
                    .KonenreiHiHokenshaSuUwagaki = 0       '高年齢被保険者(人数)

                End If

                ' With every flag cleared, the redisplay below also switches each row's cells out
                ' of override.
                .JoyoRodoshaKingakuKbn = False          '常用労働者(上書き)
                .YakuinRodoshaKingakuKbn = False        '役員及び事業主家族(労働保険料の額に関するものに限る)(上書き)
                .RinjiRodoshaKingakuKbn = False         '臨時の労働者(上書き)
                .HiHokenshaKingakuKbn = False           '被保険者(上書き)
                .YakuinHiHokenshaKingakuKbn = False     '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)(上書き)
                .KonenreiHiHokenshaKingakuKbn = False   '高年齢被保険者(上書き)
                .JoyoRodoshaSuKbn = False               '常用労働者（人数）(上書き)
                .YakuinRodoshaSuKbn = False             '役員及び事業主家族(労働保険料の額に関するものに限る)（人数）(上書き)
                .RinjiRodoshaSuKbn = False              '臨時の労働者（人数）(上書き)
                .HiHokenshaSuKbn = False                '被保険者（人数）(上書き)
                .YakuinHiHokenshaSuKbn = False          '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（人数）(上書き)
                .KonenreiHiHokenshaSuKbn = False        '高年齢被保険者(人数)(上書き)

            End With

        Next

        ' The sheet is refreshed straight from the cleared data; the gateway is not called, so
        ' nothing is recalculated or saved here.
        shtRodoHokenSantei.Redraw = False
        SetRodoHokenSantei()
        shtRodoHokenSantei.Redraw = True

    End Sub

    ''' <summary>
    ''' 結果セルを設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitResultCell()

        ' Marks the overridable cells as result cells and greys out each one's own override menu
        ' item, leaving the row-wide F5 toggle; the Rosai and Koyo columns are never marked, and
        ' headcount columns only on rows 0–11.
        Dim RowCnt As Integer

        For RowCnt = 0 To shtRodoHokenSantei.MaxRows - 1
            ' RowCnt < MaxRows - 1 skips the last sheet row; with 16 rows that is row 15, the
            ' total row.
            If RowCnt < (shtRodoHokenSantei.MaxRows - 1) Then
                shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, RowCnt), True)
                DisabledOverWriteMenu(shtRodoHokenSantei.Item(JoyoRodoshaKingaku, RowCnt))
                shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaKingaku, RowCnt), True)
                DisabledOverWriteMenu(shtRodoHokenSantei.Item(YakuinRodoshaKingaku, RowCnt))
                shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaKingaku, RowCnt), True)
                DisabledOverWriteMenu(shtRodoHokenSantei.Item(RinjiRodoshaKingaku, RowCnt))
                shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(HiHokenshaKingaku, RowCnt), True)
                DisabledOverWriteMenu(shtRodoHokenSantei.Item(HiHokenshaKingaku, RowCnt))
                shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaKingaku, RowCnt), True)
                DisabledOverWriteMenu(shtRodoHokenSantei.Item(YakuinHiHokenshaKingaku, RowCnt))
                shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaKingaku, RowCnt), True)
                DisabledOverWriteMenu(shtRodoHokenSantei.Item(KonenreiHiHokenshaKingaku, RowCnt))
                If RowCnt <= KyuyuEndRow Then
                    shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaSu, RowCnt), True)
                    DisabledOverWriteMenu(shtRodoHokenSantei.Item(JoyoRodoshaSu, RowCnt))
                    shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaSu, RowCnt), True)
                    DisabledOverWriteMenu(shtRodoHokenSantei.Item(YakuinRodoshaSu, RowCnt))
                    shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaSu, RowCnt), True)
                    DisabledOverWriteMenu(shtRodoHokenSantei.Item(RinjiRodoshaSu, RowCnt))
                    shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(HiHokenshaSu, RowCnt), True)
                    DisabledOverWriteMenu(shtRodoHokenSantei.Item(HiHokenshaSu, RowCnt))
                    shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaSu, RowCnt), True)
                    DisabledOverWriteMenu(shtRodoHokenSantei.Item(YakuinHiHokenshaSu, RowCnt))
                    shtRodoHokenSantei.Controller.SetResultCell(New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaSu, RowCnt), True)
                    DisabledOverWriteMenu(shtRodoHokenSantei.Item(KonenreiHiHokenshaSu, RowCnt))
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' セルの上書きを設定します。
    ''' </summary>
    ''' <param name="i">行インデックス</param>
    ''' <param name="IsOverWrite">上書きするかどうか</param>
    ''' <remarks></remarks>
    Private Sub SetCellWriteOnly(ByVal i As Integer, ByVal IsOverWrite As Boolean)

        If i <= KyuyuEndRow Then '人数の欄は給与計算期間の行のみ入力対象（賞与の行は非入力対象）
            shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaSu, i), IsOverWrite) '常用労働者人数(人数)
            shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaSu, i), IsOverWrite) '役員及び事業主家族(労働保険料の額に関するものに限る)(人数)
            shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaSu, i), IsOverWrite) '臨時の労働者(人数)
            shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(HiHokenshaSu, i), IsOverWrite) '被保険者(人数)
            shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaSu, i), IsOverWrite) '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（人数)
            shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaSu, i), IsOverWrite) '高年齢被保険者(人数)
        End If
        ' Amount columns switch on every row, including bonus and total rows.
        shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, i), IsOverWrite) '常用労働者(金額)
        shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(YakuinRodoshaKingaku, i), IsOverWrite) '役員及び事業主家族(労働保険料の額に関するものに限る)(金額)
        shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(RinjiRodoshaKingaku, i), IsOverWrite) '臨時の労働者(金額)
        shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(HiHokenshaKingaku, i), IsOverWrite) '被保険者(金額)
        shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(YakuinHiHokenshaKingaku, i), IsOverWrite) '役員及び事業主家族(雇用保険印紙請求額に関するものに限る)（金額)
        ' The flag is raised only for the last cell, so OverWriteCheckedChanged recalculates once,
        ' after every other cell of the row, JoyoRodoshaKingaku included, already has its new
        ' state.
        IsOverWriteCheckedChanged = True
        shtRodoHokenSantei.Controller.SetCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(KonenreiHiHokenshaKingaku, i), IsOverWrite) '高年齢被保険者(金額)
        ' Lowered straight after, so later toggle events outside a row toggle do not recalculate.
        IsOverWriteCheckedChanged = False

    End Sub

    ''' <summary>
    ''' 上書きするチェックボックスをグレーアウトします。
    ''' </summary>
    ''' <param name="myCell">セル</param>
    ''' <remarks></remarks>
    Private Sub DisabledOverWriteMenu(ByVal myCell As GrapeCity.Win.ElTabelle.Cell)
        ' Only NumberEditor cells are changed: the first context-menu item whose text contains
        ' 上書きする is disabled, the search stops there, and the editor is assigned back to the cell.
        If TypeOf myCell.Editor Is GrapeCity.Win.ElTabelle.Editors.NumberEditor Then
            Dim editor As New GrapeCity.Win.ElTabelle.Editors.NumberEditor
            editor = myCell.Editor

            For Each menu As Windows.Forms.MenuItem In editor.ContextMenu.MenuItems
                If menu.Text.Contains("上書きする") Then
                    menu.Enabled = False
                    Exit For
                End If
            Next

            myCell.Editor = editor

        End If
    End Sub

    ''' <summary>
    ''' 上書き入力されているかを判定
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function CheckUwagaki() As Boolean

        Dim RowCnt As Integer

        ' Scans every sheet row, the total row included, using the JoyoRodoshaKingaku cell's
        ' write-only state as the row's override flag; the first overridden row ends the scan with
        ' True.
        For RowCnt = 0 To shtRodoHokenSantei.MaxRows - 1
            If shtRodoHokenSantei.Controller.IsCellWriteOnly(New GrapeCity.Win.ElTabelle.Position(JoyoRodoshaKingaku, RowCnt)) Then Return True
        Next

        Return False

    End Function

    ''' <summary>
    ''' Runs the previous-year conversion with the internal ID temporarily set to the previous-year
    ''' ID, and only when ConvertCheck allows it; Finally restores the current-year ID even if the
    ''' check or conversion throws, so GetData, called next in Load, runs with the current-year ID.
    ''' </summary>
    Private Sub ZennenMeisaiConvert()

        '実年度をコピー
        Dim Tmp_NaibuID As Integer = UserContext.Komonsaki.NaibuID

        '内部IDを前年度に
        UserContext.Komonsaki.NaibuID = UserContext.ZennenNaibuID  '前年度

        Try
            Dim GW As New NkyConvertBusinessLogicGW
            If GW.ConvertCheck(UserContext) Then
                GW.ConvertControl(UserContext)

            End If
        Finally
            '実年度へもどす
            UserContext.Komonsaki.NaibuID = Tmp_NaibuID
        End Try

    End Sub

End Class
