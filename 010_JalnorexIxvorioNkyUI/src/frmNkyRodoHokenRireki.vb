' Shows the employment insurance rate history as a grid of date ranges. The user can pick a
' period, add a new start date or delete a period, and every change is written straight into the
' data holder's rate table. On load, the table rows with JigyoshoKbn '1' are laid out newest
' first. Each grid row holds era-formatted dates for display plus the raw YYYYMMDD values in
' columns 5 and 6, which the other handlers read back; "00000000" marks an open start and
' "99999999" an open end. Adding closes the earlier period the day before the new start, and
' deleting hands the freed range to a neighbouring period, while choosing a period or closing
' after a delete leaves a start date in the holder's TekiyoDay.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports GrapeCity.Win.ElTabelle

''' <summary>
''' The form casts DataHolder to NkyRodoHokenRirekiDataHolder and the holder's ParentForm to
''' frmNkyTreeInputBase without any type check, so both must have those types.
''' </summary>
Public Class frmNkyRodoHokenRireki
#Region "Const Declaration"
    ' 列番号
    Private Const CONST_IDX_STR_STARTYMD As Integer = 0
    ''' <summary>
    ''' Column 1 only ever holds the "～" separator between the two displayed dates.
    ''' </summary>
    Private Const CONST_IDX_STR_MARK As Integer = 1
    Private Const CONST_IDX_STR_ENDYMD As Integer = 2
    ''' <summary>
    ''' Columns 3 and 4 are button cells; CellNotify treats column 3 as the reference button and any
    ''' other button column as delete.
    ''' </summary>
    Private Const CONST_IDX_SANSHO As Integer = 3
    Private Const CONST_IDX_DELETE As Integer = 4
    ''' <summary>
    ''' Columns 5 and 6 hold the raw YYYYMMDD strings that all comparisons, searches and copies use;
    ''' some code addresses them by the literals 5 and 6 rather than these constants.
    ''' </summary>
    Private Const CONST_IDX_STARTYMD As Integer = 5
    Private Const CONST_IDX_ENDYMD As Integer = 6
    ''' <summary>
    ''' The format copy in InitForm spans columns 0 through CONST_MAXCOLUMN - 2, that is 0 to 6.
    ''' </summary>
    Private Const CONST_MAXCOLUMN As Integer = 8
    ''' <summary>
    ''' InitForm copies row formats only from this row index on, the Enter handler targets row
    ''' CONST_DEFALUTROW - 1 on Shift+Tab, and CellNotify only reacts to notifications whose Name
    ''' equals this value.
    ''' </summary>
    Private Const CONST_DEFALUTROW As Integer = 10

#End Region

    ''' <summary>労働保険履歴情報データ保持クラス</summary>
    ''' <remarks></remarks>
    Private m_RodoHokenRirekiDataHolder As NkyRodoHokenRirekiDataHolder

    ''' <summary> 前回のKey入力を覚えておくフィールド </summary>
    ''' <remarks></remarks>
    Private mLastKeyData As Keys

    ''' <summary> 履歴参照フラグ </summary>
    ''' <remarks></remarks>
    Private mRirekiSanshoFlag As Boolean = False

    ''' <summary> 履歴削除フラグ </summary>
    ''' <remarks></remarks>
    Private mRirekiSakujoFlag As Boolean = False

#Region "フォームロード"
    ''' <summary>フォームロードイベント</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenRireki_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The sheet is initialised here before InitForm fills it, and InitForm initialises it
            ' again after it may add rows.
            shtRireki.Controller.InitSheet()

            shtRireki.Controller.IsCellMoveOnTab = True
            shtRireki.Controller.IsMoveOnTab = True

            ' 画面の初期処理
            InitForm()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "フォームクロージング"
    ''' <summary>フォームクロージングイベント</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenRireki_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            '閉じる時、適用開始につき、
            '画面に表示されるもの以外データが発生した場合、どうしても処理する
            If mRirekiSakujoFlag AndAlso Not mRirekiSanshoFlag Then
                ' flag stays True only when TekiyoDay matches no row's start value, as happens
                ' after a delete removed the period it pointed to; this block is skipped when a
                ' reference already chose a row.
                Dim flag As Boolean = True
                For i As Integer = 0 To shtRireki.Rows.Count - 1
                    If m_RodoHokenRirekiDataHolder.TekiyoDay = NullReplace.NStr(shtRireki.GetDBValue(New Position(5, i))) Then
                        flag = False
                        Exit For
                    End If
                Next
                If flag Then
                    ' Rows are laid out by StartYmd descending, so row 0 holds the newest
                    ' remaining start and becomes the fallback.
                    m_RodoHokenRirekiDataHolder.TekiyoDay = NullReplace.NStr(shtRireki.GetDBValue(New Position(5, 0)))
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "ボタンセル押下時処理"

    ''' <summary>
    ''' 参照ボタンよびましたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtRireki_CellNotify(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs) Handles shtRireki.CellNotify
        Try
            ' The current cell moves to the notified cell first, so CellEditor reflects that
            ' cell's editor when it is tested below.
            shtRireki.CellPosition = e.Position
            'ボタンセル押下時のチェック処理
            If TypeOf (shtRireki.CellEditor) Is GrapeCity.Win.ElTabelle.Editors.ButtonEditor Then
                Select Case e.Name
                    Case CONST_DEFALUTROW
                        '履歴参照
                        If e.Position.Column = 3 Then
                            ' The row's raw start, such as "20200401", is stored, and the
                            ' reference flag is set before Close so that the Closing handler keeps
                            ' this choice.
                            RodoHokenRirekiDataHolder.TekiyoDay = NullReplace.NStr(shtRireki.GetDBValue(New Position(5, e.Position.Row)))
                            mRirekiSanshoFlag = True
                            Close()
                        Else
                            ' Any button column other than 3, which in this layout is the delete
                            ' column 4, goes to DeleteData.
                            DeleteData(e)
                        End If
                End Select
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 追加ボタンよびましたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' moto and entiti are declared outside the loops because the sheet updates after each loop
        ' use the last table row that was processed.
        Dim moto As Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow = Nothing
        Dim hontaiHome() As DataRow
        Dim entiti As Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow = Nothing
        Try
            Dim row As Integer

            ' A missing date is rejected before editing starts; the Finally block still runs
            ' SheetEditEnd on this and the other early return.
            If txtTekiyoKaishibi.DBValue Is DBNull.Value Then
                txtTekiyoKaishibi.SetError()
                txtTekiyoKaishibi.Focus()
                UIUtil.ShowMessage(UserContext, "Nky_Err_HokenStaymdRequired", "", "", "", "", "", "")
                Return
            End If

            ' For example, "2020/04/01" becomes "20200401", the same form as column 5, so the
            ' duplicate check below is plain string equality.
            Dim hokenStaymd As String = NullReplace.NStr(txtTekiyoKaishibi.DBValue).Replace("/", "")

            For row = 0 To shtRireki.MaxRows - 1
                If hokenStaymd.Equals(NullReplace.NStr(shtRireki.GetDBValue(New Position(5, row)))) Then
                    txtTekiyoKaishibi.SetError()
                    txtTekiyoKaishibi.Focus()
                    UIUtil.ShowMessage(UserContext, "Nky_Err_HokenStaymdDuplicate", "", "", "", "", "", "")
                    Return
                End If
            Next

            ' シートの編集開始
            NkyCommon.SheetEditStrat(Nothing, shtRireki)
            ' Because rows are newest first, this stops at the first period that starts before the
            ' new date. For example, with starts 20220401 and 20200401 and a new start of
            ' 20210401, row becomes 1; if no row qualifies, row ends at MaxRows.
            For row = 0 To shtRireki.MaxRows - 1
                If NullReplace.NInt(shtRireki.GetDBValue(New Position(5, row))) < NullReplace.NInt(hokenStaymd) Then
                    Exit For
                End If
            Next

            ' row 0 means the new date is later than the newest start, so the newest period is
            ' closed the day before and an open-ended copy is placed above it.
            If row = 0 Then
                hontaiHome = (From ent In RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.AsEnumerable _
                              Where NullReplace.NStr(ent("JimushoID")) = UserContext.JimushoID _
                                  AndAlso NullReplace.NStr(ent("StartYmd")) = NullReplace.NStr(shtRireki.GetDBValue(New Position(5, row)))).ToArray
                For Each moto In hontaiHome
                    ' The end is the new start minus one day, so 2021/04/01 gives "20210331";
                    ' removing the slashes assumes the current culture's short date pattern is
                    ' year/month/day separated by slashes.
                    moto.NEndYmd = CDate(txtTekiyoKaishibi.DBValue).AddDays(-1).ToShortDateString.Replace("/", "")

                    entiti = RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.NewM_NkyKoyouRyoritsuRow()

                    ' The copy takes all rate values from the period being split, and its dates
                    ' are then overwritten.
                    CopyKoyouRyoritsuData(entiti, moto)

                    entiti.NStartYmd = hokenStaymd
                    ' "99999999" is the open-end marker, which InitForm leaves blank on screen.
                    entiti.NEndYmd = "99999999"

                    RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.AddM_NkyKoyouRyoritsuRow(entiti)
                Next

                ' 適用終了日
                shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, row), _
                    FromatString2Era(NullReplace.NStr(moto.NEndYmd)))
                '適用終了日DB値
                shtRireki.Controller.SetDBValue(New Position(CONST_IDX_ENDYMD, row), moto.NEndYmd)

                ' 履歴情報を設定
                shtRireki.Focus()
                ' The active cell is placed on row before the insert; the values written
                ' afterwards at that same index belong to the inserted row, and the closed period
                ' moves down one.
                shtRireki.ActivePosition = New Position(CONST_IDX_SANSHO, row)
                NkyCommon.InsertFlexibleRow(Nothing, shtRireki, 1)


                shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_STARTYMD, row), FromatString2Era(NullReplace.NStr(entiti.NStartYmd)))
                shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_MARK, row), "～")

                shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STARTYMD, row), entiti.NStartYmd)
                shtRireki.Controller.SetDBValue(New Position(CONST_IDX_ENDYMD, row), entiti.NEndYmd)
            Else
                ' This branch is reached when the new date is earlier than the newest start.
                Dim lastRow As Integer
                For lastRow = 0 To shtRireki.MaxRows - 1
                    ' This finds the row with the open start "00000000", which is the oldest
                    ' period; if there is none, lastRow ends at MaxRows.
                    If NullReplace.NStr(shtRireki.GetDBValue(New Position(5, lastRow))) = "00000000" Then
                        Exit For
                    End If
                Next
                ' When the new date falls before the oldest period's end, that period is split.
                ' For example, 00000000–20190331 with a new start of 20180401 becomes
                ' 20180401–20190331, plus a copy 00000000–20180331.
                If NullReplace.NInt(hokenStaymd) < NullReplace.NInt(shtRireki.GetDBValue(New Position(6, lastRow))) Then
                    hontaiHome = (From ent In RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.AsEnumerable _
                                  Where NullReplace.NStr(ent("JimushoID")) = UserContext.JimushoID _
                                      AndAlso NullReplace.NStr(ent("StartYmd")) = NullReplace.NStr(shtRireki.GetDBValue(New Position(5, lastRow)))).ToArray
                    For Each moto In hontaiHome
                        entiti = RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.NewM_NkyKoyouRyoritsuRow()

                        CopyKoyouRyoritsuData(entiti, moto)

                        ' The existing table rows keep their identity and take the new start,
                        ' while the copy becomes the open-start period.
                        moto.NStartYmd = hokenStaymd
                        entiti.NStartYmd = "00000000"
                        entiti.NEndYmd = CDate(txtTekiyoKaishibi.DBValue).AddDays(-1).ToShortDateString.Replace("/", "")
                        RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.AddM_NkyKoyouRyoritsuRow(entiti)
                    Next

                    ' A row is appended for the copy, which is now the oldest period; its
                    ' displayed start stays blank because its start is "00000000".
                    NkyCommon.AddFlexibleRow(Nothing, shtRireki, 1)
                    lastRow += 1
                    shtRireki.Focus()
                    shtRireki.ActivePosition = New Position(CONST_IDX_SANSHO, lastRow)
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_MARK, lastRow), "～")

                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, lastRow), FromatString2Era(NullReplace.NStr(entiti.NEndYmd)))
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STARTYMD, lastRow), entiti.NStartYmd)
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_ENDYMD, lastRow), entiti.NEndYmd)

                    ' The previous oldest row, now one above the new last row, shows the new
                    ' start.
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_STARTYMD, lastRow - 1), FromatString2Era(NullReplace.NStr(moto.NStartYmd)))
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STARTYMD, lastRow - 1), moto.NStartYmd)
                Else
                    ' In the general case, the period on row, which starts before the new date,
                    ' ends the day before it, and a copy starting on the new date keeps the old
                    ' end.
                    hontaiHome = (From ent In RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.AsEnumerable _
                                  Where NullReplace.NStr(ent("JimushoID")) = UserContext.JimushoID _
                                      AndAlso NullReplace.NStr(ent("StartYmd")) = NullReplace.NStr(shtRireki.GetDBValue(New Position(5, row)))).ToArray

                    For Each moto In hontaiHome
                        entiti = RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.NewM_NkyKoyouRyoritsuRow()

                        CopyKoyouRyoritsuData(entiti, moto)

                        ' For example, a new start of 20210401 and a period of 20200401–20220331
                        ' give an original of 20200401–20210331 and a copy of 20210401–20220331.
                        moto.NEndYmd = CDate(txtTekiyoKaishibi.DBValue).AddDays(-1).ToShortDateString.Replace("/", "")
                        entiti.NStartYmd = hokenStaymd
                        RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.AddM_NkyKoyouRyoritsuRow(entiti)
                    Next

                    ' 履歴情報を設定
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, row), FromatString2Era(NullReplace.NStr(moto.NEndYmd)))
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_ENDYMD, row), moto.NEndYmd)

                    shtRireki.Focus()
                    shtRireki.ActivePosition = New Position(CONST_IDX_SANSHO, row)
                    ' The insert follows the same rule as the top-row case: the inserted row takes
                    ' index row and the shortened period moves down.
                    NkyCommon.InsertFlexibleRow(Nothing, shtRireki, 1)

                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_STARTYMD, row), FromatString2Era(NullReplace.NStr(entiti.NStartYmd)))
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_MARK, row), "～")
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, row), FromatString2Era(NullReplace.NStr(entiti.NEndYmd)))

                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STARTYMD, row), entiti.NStartYmd)
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_ENDYMD, row), entiti.NEndYmd)
                End If
            End If

            ' 労働保険履歴情報更新フラグ
            RodoHokenRirekiDataHolder.IsKoyouRyoritsuUpDate = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Sheet editing ends whether the add succeeded, threw an exception or returned early.
            NkyCommon.SheetEditEnd(shtRireki, False)
        End Try
    End Sub

    ''' <summary>閉じるボタンClickイベント</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' 画面を閉じる
            Me.Close()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' The backing field is overwritten on every Get, so a value assigned through the setter is not
    ''' what the getter returns.
    ''' </summary>
    Private mNkyUserContextData As Data.NkyUserContextData
    Public Property UserContext() As Data.NkyUserContextData
        Get
            ' The context always comes from the parent form held by the data holder.
            Dim ParentForm As frmNkyTreeInputBase = CType(RodoHokenRirekiDataHolder.ParentForm, frmNkyTreeInputBase)
            mNkyUserContextData = ParentForm.UserContext
            Return mNkyUserContextData
        End Get
        Set(ByVal value As Data.NkyUserContextData)
            mNkyUserContextData = value
        End Set
    End Property

    ''' <summary>労働保険履歴情報データ保持クラス</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property RodoHokenRirekiDataHolder() As NkyRodoHokenRirekiDataHolder
        Get
            ' This is Nothing until InitForm runs during Load.
            Return m_RodoHokenRirekiDataHolder
        End Get
    End Property

#End Region

    ''' <summary>画面を初期化</summary>
    ''' <remarks></remarks>
    Private Sub InitForm()
        ' Every other handler reads the holder through this field, so this must run first.
        m_RodoHokenRirekiDataHolder = CType(DataHolder, NkyRodoHokenRirekiDataHolder)

        ' 雇用保険料率情報を取得
        With RodoHokenRirekiDataHolder.KoyouRyoritsu

            ' 全部要素が存在しないとき
            For i As Integer = 0 To shtRireki.MaxRows - 1
                ' The displayed date cells can never become the active cell.
                shtRireki(CONST_IDX_STR_STARTYMD, i).CanActivate = False
                shtRireki(CONST_IDX_STR_MARK, i).CanActivate = False
                shtRireki(CONST_IDX_STR_ENDYMD, i).CanActivate = False
            Next

            ' 履歴情報を設定
            Dim arrRows() As DataRow = .M_NkyKoyouRyoritsu.Select("JigyoshoKbn = '1'", "StartYmd DESC")
            ' When no rows match, the grid stays empty and the date box is left unset.
            If 0 < arrRows.Length Then
                ' When there are more periods than rows, the sheet grows, and each row from
                ' CONST_DEFALUTROW on gets row 0's format and height.
                If arrRows.Length > shtRireki.Rows.Count Then
                    shtRireki.MaxRows = arrRows.Length
                End If
                Dim formRange As New GrapeCity.Win.ElTabelle.Range(0, 0, CONST_MAXCOLUMN - 2, 0)
                For i As Integer = CONST_DEFALUTROW To arrRows.Length - 1
                    Dim copyPos As New GrapeCity.Win.ElTabelle.Position(0, i)
                    ' フォームの1行目から2行目をコピーする
                    shtRireki.Copy(formRange, copyPos, GrapeCity.Win.ElTabelle.DataTransferMode.Format)
                    '高さを調整
                    shtRireki.Rows(i).Height = shtRireki.Rows(0).Height
                Next

                ' The sheet is initialised again after its rows and formats change and before any
                ' values are written.
                shtRireki.Controller.InitSheet()

                Dim entity As Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow
                For i As Integer = 0 To arrRows.Length - 1
                    entity = CType(arrRows(i), Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow)

                    '適用開始日
                    If Not "00000000".Equals(entity.NStartYmd) Then
                        ' An open start "00000000" is left blank because it is not a real date.
                        shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_STARTYMD, i), FromatString2Era(NullReplace.NStr(entity.NStartYmd)))
                    End If
                    '～
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_MARK, i), "～")
                    '適用終了日
                    If Not "99999999".Equals(entity.NEndYmd) Then
                        shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, i), FromatString2Era(NullReplace.NStr(entity.NEndYmd)))
                    End If
                    ' 適用開始日DB値
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_STARTYMD, i), entity.NStartYmd)
                    ' 適用終了日DB値
                    shtRireki.Controller.SetDBValue(New Position(CONST_IDX_ENDYMD, i), entity.NEndYmd)

                    entity = Nothing
                Next

                ' TekiyoDay is YYYYMMDD. Inserting at 6 before 4 keeps the second index valid, so
                ' "20200401" becomes "202004/01" and then "2020/04/01".
                If Not "00000000".Equals(m_RodoHokenRirekiDataHolder.TekiyoDay) Then
                    txtTekiyoKaishibi.DBValue = CDate(m_RodoHokenRirekiDataHolder.TekiyoDay.Insert(6, "/").Insert(4, "/"))
                End If
            End If
        End With
    End Sub

    ''' <summary>削除を行う</summary>
    ''' <param name="e">CellNotifyEventArgs</param>
    ''' <remarks></remarks>
    Private Sub DeleteData(ByVal e As GrapeCity.Win.ElTabelle.CellNotifyEventArgs)
        '適用開始日未入力の場合、削除しない
        If NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row))).Length = 0 Then
            ' An empty start value marks a padding row, so there is nothing to delete.
            Return
        End If

        '最後1件を削除する際、エラー
        If IsLastData() Then
            ' The delete is refused when one or no periods remain.
            UIUtil.ShowMessage(UserContext, "Nky_Err_HokenRirekiDelete", "", "", "", "", "", "")
            Return
        End If

        '削除する
        If UIUtil.ShowMessage(UserContext, "Nky_Con_HokenRirekiDelete", "", "", "", "", "", "") = DialogResult.No Then
            ' Any answer other than No goes ahead with the delete.
            Return
        End If

        ' 該当履歴を出力
        Dim arrRows() As DataRow = RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.Select( _
            "StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row))) & "'")
        ' The filter above matches on StartYmd alone, so every table row with that start is
        ' removed, whatever its JigyoshoKbn or JimushoID.
        Dim entity As Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow
        For Each entity In arrRows
            RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.Rows.Remove(entity)
        Next

        'シート上一番上の履歴を削除する時、
        '一個上の履歴を延長する
        If 0 = e.Position.Row Then
            '開始日取得時に0件の場合nullが返る
            arrRows = RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.Select( _
                "StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row + 1))) & "'")
            ' When the newest period is deleted, the period below it becomes open-ended. For
            ' example, deleting 20210401–99999999 extends 20200401–20210331 to 99999999.
            For Each entity In arrRows
                entity.NEndYmd = "99999999"
            Next

            '終わり日に対し、999999がOverflow
            shtRireki.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, e.Position.Row + 1), String.Empty, False, False, "オーバーフローが発生しました。")
            ' The next row's displayed end is cleared and its stored end becomes the open-end
            ' marker.
            shtRireki.SetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row + 1), "99999999", False, False, "オーバーフローが発生しました。")
        Else
            'シート上一番上ではない場合
            If "00000000".Equals(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row))) Then
                '適用開始日未入力の場合
                arrRows = RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.Select( _
                    "StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row - 1))) & "'")
                ' When the open-start oldest row is deleted, the period above it takes the open
                ' start "00000000", and the sheet copies the deleted row's blank displayed start
                ' into it.
                For Each entity In arrRows
                    entity.NStartYmd = "00000000"
                Next
                ' 適用開始日が未入力なので、１行目の適用終了日をクリア
                shtRireki.SetDBValue(New Position(CONST_IDX_STR_STARTYMD, e.Position.Row - 1), _
                                    shtRireki.GetDBValue(New Position(CONST_IDX_STR_STARTYMD, e.Position.Row)), False, _
                                    False, "オーバーフローが発生しました。")
                shtRireki.SetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row - 1), _
                                    shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row)), False, _
                                    False, "オーバーフローが発生しました。")
            Else
                '適用開始日入力の場合
                arrRows = RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu.Select( _
                    "StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row + 1))) & "'")
                ' For a middle row, the older period below takes over the deleted period's end.
                ' For example, deleting 20200401–20210331 above 20190401–20200331 makes the latter
                ' run to 20210331.
                For Each entity In arrRows
                    entity.NEndYmd = shtRireki.GetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row))
                Next
                ' 適用開始日が未入力なので、１行目の適用終了日をクリア
                shtRireki.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, e.Position.Row + 1), _
                                     shtRireki.GetDBValue(New Position(CONST_IDX_STR_ENDYMD, e.Position.Row)), False, _
                                     False, "オーバーフローが発生しました。")
                shtRireki.SetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row + 1), _
                                     shtRireki.GetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row)), False, _
                                     False, "オーバーフローが発生しました。")
            End If
        End If
        ' This counts the distinct StartYmd values left in the whole table; with a single one,
        ' both displayed dates on the top row are cleared, leaving only "～".
        If 1 = (From row In RodoHokenRirekiDataHolder.KoyouRyoritsu.M_NkyKoyouRyoritsu Group By id = row("StartYmd") Into Group).Count Then
            shtRireki.SetDBValue(New Position(0, 0), String.Empty, False, False, "オーバーフローが発生しました。")
            shtRireki.SetDBValue(New Position(2, 0), String.Empty, False, False, "オーバーフローが発生しました。")
        End If

        ' 空行表示行を追加
        NkyCommon.DeleteFlexibleRow(Nothing, shtRireki, 1, CONST_DEFALUTROW, False, 0)

        ' This flag makes the Closing handler check again that TekiyoDay still names an existing
        ' period.
        mRirekiSakujoFlag = True

        ' 労働保険履歴情報更新フラグ
        RodoHokenRirekiDataHolder.IsKoyouRyoritsuUpDate = True
    End Sub

    ''' <summary>最後1件を削除する際、エラー</summary>
    ''' <remarks></remarks>
    Private Function IsLastData() As Boolean
        Dim count As Integer = 0
        ' The check counts every sheet row whose stored start is non-empty, padding rows included
        ' as zero.
        For i As Integer = 0 To shtRireki.Rows.Count - 1
            If 0 < NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, i))).Length Then
                count += 1
            End If
        Next
        If 1 < count Then
            Return False
        End If

        ' This returns True for zero or one filled row, so DeleteData refuses the delete in both
        ' cases.
        Return True
    End Function

    ''' <summary>労働保険料率情報コピー</summary>
    ''' <param name="saki">コピー先</param>
    ''' <param name="moto">コピー元</param>
    ''' <remarks></remarks>
    Private Sub CopyKoyouRyoritsuData(ByVal saki As Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow, _
                                         ByVal moto As Data.NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow)
        With Me.RodoHokenRirekiDataHolder
            ' Only these six fields are copied, and the last-update user is set to the parent
            ' form's current user rather than copied.
            saki.NJimushoID = moto.NJimushoID
            saki.NJigyoshoKbn = moto.NJigyoshoKbn
            saki.NStartYmd = moto.NStartYmd
            saki.NEndYmd = moto.NEndYmd
            saki.NZentaiRyoritsu = moto.NZentaiRyoritsu
            saki.NRyoritsu = moto.NRyoritsu
            saki.NLastUpdateUserID = .ParentForm.UserContext.User.UserID
        End With
    End Sub

    ''' <summary>textを"平成 xx 年 xx 月 xx 日に変換する</summary>
    ''' <param name="value">YYYYMMDD</param>
    ''' <returns>"平成 xx 年 xx 月 xx 日</returns>
    ''' <remarks></remarks>
    Private Function FromatString2Era(value As String) As String
        Dim dateUtil As New Framework.Library.DateUtil
        ' This initial instance is replaced by the result of ToJapaneseEra.
        Dim tempValue As New Framework.Library.JapaneseEra
        'YYYYMMDDーーー＞YYYY/MM/DD
        tempValue = dateUtil.ToJapaneseEra(ConvertString2Date(value))

        Return tempValue.Text
    End Function

    ''' <summary>
    ''' YYYYMMDDーーー＞YYYY/MM/DD
    ''' </summary>
    ''' <param name="value">YYYYMMDD形式の文字列</param>
    ''' <returns>YYYY/MM/DD形式の日付文字列</returns>
    ''' <remarks> </remarks>
    Private Function ConvertString2Date(value As String) As Date

        ' The input must be YYYYMMDD. A string shorter than six characters makes Insert throw
        ' ArgumentOutOfRangeException, and "00000000" is not a valid date for CDate, which is why
        ' callers skip the markers.
        Return CDate(value.Insert(6, "/").Insert(4, "/"))
    End Function

#Region " 履歴参照セル月フォーカスイベント "

    ''' <summary>
    ''' 履歴参照セル月フォーカスイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub shtFreeKoumokuName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtRireki.Enter
        Try
            ' Entering with Shift+Tab lands on column 4 of row CONST_DEFALUTROW - 1. Tab, Alt+Menu
            ' or no recorded key lands on the reference button of row 0, and the key is then
            ' cleared so a later entry is not judged by a stale key.
            If Me.LastKeyData = (Keys.Shift Or Keys.Tab) Then
                shtRireki.ActivePosition = New Position(CONST_IDX_DELETE, CONST_DEFALUTROW - 1)
            ElseIf Me.LastKeyData = Keys.Tab OrElse _
                    Me.LastKeyData = (Keys.Alt Or Keys.Menu) OrElse _
                    Me.LastKeyData = Keys.None Then
                ' [Form.SelectNextControl/GroupBox]で移動してきた場合で処理を分けます。
                shtRireki.ActivePosition = New Position(CONST_IDX_SANSHO, 0)
            End If

            ' キーを一回クリア
            ClearLastKey()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "キー設定処理"
    ''' <summary>
    ''' キー制御処理
    ''' </summary>
    ''' <param name="keyData">Keys</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2016/10/19 クますイベント戻りボタン対応
    ''' </history>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' キーをメンバーフィールドにコピー
        Me.mLastKeyData = keyData

        ' Every dialog key is recorded before base handling, so LastKeyData is already set when
        ' focus moves into the grid.
        Return MyBase.ProcessDialogKey(keyData)

    End Function

    ''' <summary>
    ''' 直前のキー入力を取得します。
    ''' </summary>
    Public ReadOnly Property LastKeyData() As Keys
        Get
            Return Me.mLastKeyData
        End Get
    End Property

    ''' <summary>
    ''' 最終のキー入力をクリアします。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub ClearLastKey()
        ' Keys.None is also the value the Enter handler treats as entering at row 0's reference
        ' cell.
        Me.mLastKeyData = Keys.None
    End Sub
#End Region

End Class
