' Shows the insurance history periods whose JigyoshoID is 0 in shtRireki, newest first, and lets
' the user pick one as reference, delete one, or insert a new period from a typed date or from the
' current prefecture rate row. InitForm copies each record into the sheet: era text goes in
' columns 0 to 2, and the raw ID, start and end go in columns 5 to 7. Every later handler uses
' those raw columns as keys for Select queries on the holder's tables. Add and delete change the
' DataTables and the sheet rows together, so that each period's end stays one day before the next
' newer start. Closing writes a start date back to the holder's TekiyoDay, chosen from the
' reference, delete and add state kept in three fields.
Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

Public Class frmNkyHokenRireki
    Inherits FormBase

#Region "定義"

    ''' <summary>
    ''' Concatenated unquoted into the Select filters in InitForm and SetEnabledbtnRirekiAdd, giving
    ''' "JigyoshoID = 0"; other queries in this class write the literal 0 directly.
    ''' </summary>
    Private CONST_JIGYOSHOID_0 As String = "0"
    ''' <summary>
    ''' シートカラム定義
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CONST_IDX_STR_STARTYMD As Integer = 0
    ''' <summary>
    ''' Sheet layout: columns 0 to 2 hold display text (start in era form, the "～" mark, end in era
    ''' form), columns 3 and 4 are buttons, and columns 5 to 7 hold raw values that the handlers
    ''' read back as lookup keys.
    ''' </summary>
    Private Const CONST_IDX_STR_MARK As Integer = 1
    Private Const CONST_IDX_STR_ENDYMD As Integer = 2
    ''' <summary>
    ''' Reference button column; CellNotify treats a button in this column as "use this period", and
    ''' the sheet Enter handler activates it in row 0.
    ''' </summary>
    Private Const CONST_IDX_SANSHO As Integer = 3
    ''' <summary>
    ''' Delete button column; CellNotify sends any button column other than 3 to DeleteData.
    ''' </summary>
    Private Const CONST_IDX_DELETE As Integer = 4
    Private Const CONST_IDX_JIGYOSHOID As Integer = 5
    ''' <summary>
    ''' Raw yyyyMMdd start strings are compared as plain strings throughout, which follows date
    ''' order because every value has the same width, e.g. "20241001" &gt; "20240401"; the oldest
    ''' period keeps "00000000" here.
    ''' </summary>
    Private Const CONST_IDX_STARTYMD As Integer = 6
    ''' <summary>
    ''' Raw end string; the newest period carries "99999999", which every shown query uses to find
    ''' the current row.
    ''' </summary>
    Private Const CONST_IDX_ENDYMD As Integer = 7
    ''' <summary>
    ''' Count of columns 0 through 7 defined above.
    ''' </summary>
    Private Const CONST_MAXCOLUMN As Integer = 8
    ''' <summary>
    ''' 表示件数：１０件
    ''' </summary>
    Private Const CONST_DEFALUTROW As Integer = 10

    ''' <summary>
    ''' Set once in InitForm from DataHolder; every table read or changed here, and the parent form,
    ''' is reached through it, so nothing that uses it may run before InitForm.
    ''' </summary>
    Private m_HokenRirekiDataHolder As NkyHokenRirekiDataHolder

    ''' <summary>
    ''' 直前に押されていたキー
    ''' </summary>
    ''' <remarks></remarks>
    Private mLastKeyData As Keys

    ''' <summary>
    ''' 参照ボタン押下フラグ
    ''' </summary>
    Private mRirekiSanshoFlag As Boolean = False

    ''' <summary>
    ''' 削除ボタン押下フラグ
    ''' </summary>
    Private mRirekiSakujoFlag As Boolean = False

    ''' <summary>
    ''' Backing field for UserContext; the getter reloads it from the parent form on every read, so
    ''' a value given through the setter lasts only until the next Get.
    ''' </summary>
    Private mNkyUserContextData As NkyUserContextData
    ''' <summary>
    ''' 現在の保険情報開始日
    ''' </summary>
    Private HokenInfoStartYmd As String

#End Region

#Region "Property"
    Public Property UserContext() As NkyUserContextData
        Get
            ' Casts the holder's ParentForm to frmNkyTreeInputBase and returns its context; this
            ' works only after InitForm has assigned the holder.
            Dim tmpForm As frmNkyTreeInputBase = Me.HokenRirekiDataHolder.ParentForm
            mNkyUserContextData = tmpForm.UserContext
            Return mNkyUserContextData
        End Get
        Set(value As NkyUserContextData)
            mNkyUserContextData = value
        End Set
    End Property

    Public ReadOnly Property HokenRirekiDataHolder As NkyHokenRirekiDataHolder
        Get
            Return m_HokenRirekiDataHolder
        End Get
    End Property

#End Region

#Region "初期化"

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' フォームの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitForm()
        ' Must be the first step, because the HokenRirekiDataHolder and UserContext properties
        ' read this field.
        m_HokenRirekiDataHolder = DataHolder

        Dim hokenDataRecord As NkyHokenData = HokenRirekiDataHolder.HokenInfo
        Dim detalutRows() As System.Data.DataRow
        Dim selectedHokenInfoRow As NkyHokenData.M_NkyHokenRow
        Dim ryoritsuDataRecord As NkyRyoritsuData = HokenRirekiDataHolder.RyoritsuInfo
        ' 日付表示列を選択不可とする
        For i As Integer = 0 To shtRireki.MaxRows - 1
            shtRireki(CONST_IDX_STR_STARTYMD, i).CanActivate = False
            shtRireki(CONST_IDX_STR_MARK, i).CanActivate = False
            shtRireki(CONST_IDX_STR_ENDYMD, i).CanActivate = False
        Next

        ' Sorting by StartYmd DESC puts the newest period in row 0 and the oldest at the bottom;
        ' the insertion scans and neighbour updates in the add and delete handlers depend on this
        ' order.
        detalutRows = hokenDataRecord.M_NkyHoken.Select("JigyoshoID = " & CONST_JIGYOSHOID_0, "StartYmd DESC")
        'データが存在する場合のみ設定を行う
        If 0 < detalutRows.Length Then
            '行数設定
            If detalutRows.Length > shtRireki.Rows.Count Then
                ' Only grows the sheet; with 10 or fewer records, MaxRows is left as designed.
                shtRireki.MaxRows = detalutRows.Length
            End If

            'フォーマット設定
            Dim sourceRange As New GrapeCity.Win.ElTabelle.Range(0, 0, CONST_IDX_ENDYMD, 0)
            For i As Integer = CONST_DEFALUTROW To detalutRows.Length - 1
                Dim destinationPosition As New GrapeCity.Win.ElTabelle.Position(0, i)
                shtRireki.Copy(sourceRange, destinationPosition, CType(2, GrapeCity.Win.ElTabelle.DataTransferMode))
                shtRireki.Rows(i).Height = shtRireki.Rows(0).Height
            Next

            'Ｘシートの初期化
            shtRireki.Controller.InitSheet()

            '日付表示設定
            selectedHokenInfoRow = detalutRows(0)
            For i As Integer = 0 To detalutRows.Length - 1
                Dim info As NkyHokenData.M_NkyHokenRow = detalutRows(i)
                'データ設定
                If "00000000".Equals(info.NStartYmd) = False Then
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), FromatString2Era(NullReplace.NStr(info.NStartYmd)))
                Else
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), FromatString2Era(CType(UserContext, UserContextData).Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")))
                End If
                shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), "～")
                ' An end of "99999999" leaves the end display cell empty, so the current period
                ' shows only its start and the "～" mark.
                If "99999999".Equals(info.NEndYmd) = False Then
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), FromatString2Era(NullReplace.NStr(info.NEndYmd)))
                End If
                ' Raw values go into the key columns unchanged; DeleteData, the add handlers and
                ' Closing read them back from here, not from the display text.
                shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_JIGYOSHOID, i), info.NJigyoshoID)
                shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STARTYMD, i), info.NStartYmd)
                shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_ENDYMD, i), info.NEndYmd)
            Next

            '履歴表示日付初期値設定
            If "00000000".Equals(m_HokenRirekiDataHolder.TekiyoDay) = False Then
                txtTekiyoKaishibi.DBValue = CDate(m_HokenRirekiDataHolder.TekiyoDay.Insert(6, "/").Insert(4, "/"))
            Else
                ' A TekiyoDay of "00000000" seeds the date box with the business-year start
                ' instead.
                txtTekiyoKaishibi.DBValue = CType(UserContext, UserContextData).Komonsaki.FromJigyoNendo
            End If

            '履歴追加ボタンの状態制御
            SetEnabledbtnRirekiAdd()
        End If
    End Sub

    ''' <summary>
    ''' ･フォームの読込
    ''' </summary>
    ''' <param name="sender">呼出元コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub frmNkyHokenRireki_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'シートのカラム位置設定
            shtRireki.Controller.InitSheet()
            shtRireki.Controller.IsCellMoveOnTab = True
            shtRireki.Controller.IsMoveOnTab = True
            '画面初期表示
            InitForm()
            ' When the holder asks for history registration on open, the add-history click runs at
            ' once. That handler skips its confirmations because of this flag and clears the flag
            ' in its Finally.
            If HokenRirekiDataHolder.IsOpenHistoryRegistr Then
                btnRirekiAdd_Click(sender, e)
            End If
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "画面終了"

    ''' <summary>
    ''' ･フォームの終了
    ''' </summary>
    ''' <param name="sender">呼出元コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub frmNkyHokenRireki_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim endYmd As String
        Dim gyomuYmd As String
        Dim startYmd As String
        Try
            '削除後は業務日付を含む履歴を表示対象とする
            If mRirekiSakujoFlag AndAlso Not mRirekiSanshoFlag Then
                gyomuYmd = UserContext.GyomuDate.ToString("yyyyMMdd")
                For i As Integer = 0 To shtRireki.Rows.Count - 1
                    startYmd = NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, i)))
                    endYmd = NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_ENDYMD, i)))
                    If gyomuYmd >= startYmd AndAlso gyomuYmd <= endYmd Then
                        HokenRirekiDataHolder.TekiyoDay = startYmd
                        Exit Sub
                    End If
                Next
                Exit Sub
            End If

            ' HokenInfoStartYmd is set only by the add-history handler. In VB a Nothing string
            ' compares equal to String.Empty, so the assignment is skipped when that handler never
            ' ran.
            If HokenInfoStartYmd <> String.Empty AndAlso Not mRirekiSanshoFlag Then
                HokenRirekiDataHolder.TekiyoDay = HokenInfoStartYmd
            End If
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "閉じるボタン押下"

    ''' <summary>
    ''' ･閉じるボタンの押下
    ''' </summary>
    ''' <param name="sender">呼出元コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "参照ボタン押下"

    ''' <summary>
    ''' ･参照ボタンの押下
    ''' </summary>
    ''' <param name="sender">呼出元コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub shtRireki_CellNotify(sender As Object, e As CellNotifyEventArgs) Handles shtRireki.CellNotify
        Try
            'セルの情報選択
            shtRireki.CellPosition = CType(e.Position, Position)

            If TypeOf shtRireki.CellEditor Is GrapeCity.Win.ElTabelle.Editors.ButtonEditor Then
                ' Only notifications whose Name equals CONST_DEFALUTROW (10) are handled.
                If e.Name = CONST_DEFALUTROW Then
                    ' The Case expression is the clicked column, so the first branch runs only for
                    ' column 3; any other button column, in practice the delete column 4, goes to
                    ' DeleteData.
                    Select Case CONST_IDX_SANSHO
                        Case e.Position.Column
                            ' Hands the clicked row's raw start back to the holder. The flag set
                            ' next stops Closing from overwriting this value.
                            Me.HokenRirekiDataHolder.TekiyoDay = NullReplace.NStr(shtRireki.GetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STARTYMD, e.Position.Row)))
                            mRirekiSanshoFlag = True
                            Me.Close()
                        Case Else
                            DeleteData(e)
                    End Select
                End If
            End If

        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "追加ボタン押下"

    ''' <summary>
    ''' ･追加ボタンの押下
    ''' </summary>
    ''' <param name="sender">呼出元コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Try
            ' 適用開始ymdが空の場合エラーとする
            If txtTekiyoKaishibi.DBValue Is DBNull.Value Then
                txtTekiyoKaishibi.SetError()
                txtTekiyoKaishibi.Focus()
                UIUtil.ShowMessage(Me.HokenRirekiDataHolder.ParentForm.UserContext, "Nky_Err_HokenStaymdRequired", "", "", "", "", "", "")
                Exit Sub
            End If

            '適用開始ymdが事業年度開始日より過去の場合エラーとする
            If CType(txtTekiyoKaishibi.DBValue, Date) < Me.HokenRirekiDataHolder.ParentForm.UserContext.Komonsaki.FromJigyoNendo Then
                txtTekiyoKaishibi.SetError()
                txtTekiyoKaishibi.Focus()
                UIUtil.ShowMessage(Me.HokenRirekiDataHolder.ParentForm.UserContext, "Nky_Err_HokenStaymdInput", "", "", "", "", "", "")
                Exit Sub
            End If

            '適用開始ymdが事業年度開始日より未来の場合の適用開始ymd 
            Dim StartYmd As String
            ' A date equal to the business-year start is stored as "00000000", the same form the
            ' oldest period uses. Any other date becomes yyyyMMdd by stripping "/" from the short
            ' date string, which relies on the current culture's short format being
            ' year/month/day, e.g. 2024/10/01 to "20241001".
            If CType(txtTekiyoKaishibi.DBValue, Date) <> Me.HokenRirekiDataHolder.ParentForm.UserContext.Komonsaki.FromJigyoNendo Then
                Dim inputDate As Date = CType(txtTekiyoKaishibi.DBValue, Date)
                StartYmd = inputDate.ToShortDateString().Replace("/", "")
            Else
                StartYmd = "00000000"
            End If

            '入力した日付が既に履歴の開始日として存在するか判断
            For i As Integer = 0 To shtRireki.MaxRows - 1
                If StartYmd.Equals(NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, i)))) = True Then
                    txtTekiyoKaishibi.SetError()
                    txtTekiyoKaishibi.Focus()
                    UIUtil.ShowMessage(Me.HokenRirekiDataHolder.ParentForm.UserContext, "Nky_Err_HokenStaymdDuplicate", "", "", "", "", "", "")
                    Exit Sub
                End If
            Next

            ' Answering No here leaves the tables and the sheet untouched.
            If UIUtil.ShowMessage(Me.HokenRirekiDataHolder.ParentForm.UserContext, "Nky_Con_HokenRirekiUpdate", "", "", "", "", "", "") = DialogResult.No Then
                Exit Sub
            End If

            ' Paired with SheetEditEnd in Finally. Finally runs on every exit, including the
            ' validation exits above, which happen before this call.
            Call SheetEditStrat(Nothing, shtRireki)

            ' Marks the parent entry form as having insurance changes. The DirectCast throws if
            ' the parent is another type, and the Catch then shows the error.
            DirectCast(Me.HokenRirekiDataHolder.ParentForm, frmNkyBasicInfoEntry).ShainHokenFlg = 1

            ' Created detached; it joins the table only in a branch that finds a source record to
            ' copy.
            Dim updHokenRows As NkyHokenData.M_NkyHokenRow = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.NewM_NkyHokenRow
            Dim detalutRows() As System.Data.DataRow '共通処理

            '適用開始ymdが最新の場合
            If StartYmd.CompareTo(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, 0))) > 0 Then
                ' Finds the current newest record by the ID and start held in row 0's key columns.
                detalutRows = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, 0))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, 0))) & "'")
                If 0 < detalutRows.Length Then
                    'DataRow を内部的に格納している DataTable が同 じ場合は別の DataRow 配列にコピー
                    CopyHokeInfo(updHokenRows, detalutRows(0))
                    updHokenRows.NStartYmd = StartYmd
                    updHokenRows.NEndYmd = "99999999"
                    HokenRirekiDataHolder.HokenInfo.M_NkyHoken.AddM_NkyHokenRow(updHokenRows)
                    CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd = CType(txtTekiyoKaishibi.DBValue, Date).AddDays(-1).ToShortDateString().Replace("/", "")

                    ' Row 0 still shows the old period, so its end text and raw end are updated
                    ' before the insert.
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, 0), FromatString2Era(NullReplace.NStr(CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd)))
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, 0), NullReplace.NStr(CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd))

                    ' Row 0 is made active just before InsertFlexibleRow; the new period's values
                    ' are then written into row 0, and the old period is read from row 1
                    ' afterwards.
                    shtRireki.Focus()
                    shtRireki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(3, 0)
                    'Ｘシートに行追加
                    Call InsertFlexibleRow(Nothing, shtRireki, 1)

                    ' No end display is written, matching how InitForm shows a "99999999" end.
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_STARTYMD, 0), FromatString2Era(NullReplace.NStr(updHokenRows.NStartYmd)))
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_MARK, 0), "～")

                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_JIGYOSHOID, 0), updHokenRows.NJigyoshoID)
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STARTYMD, 0), updHokenRows.NStartYmd)
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_ENDYMD, 0), updHokenRows.NEndYmd)
                End If

                Dim ryoritsuInfo As NkyRyoritsuData.M_NkyRyoritsuDataTable = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu
                ' Row 1 now holds the period that was newest. Each of its rate rows is closed on
                ' the day before the typed date and cloned with the new start and the "99999999"
                ' end, so the new period gets one rate row per old one.
                Dim ryoritsuDetalutRows() As System.Data.DataRow = ryoritsuInfo.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, 1))) & "'")
                For Each oldRyoritsuRow As System.Data.DataRow In ryoritsuDetalutRows
                    'DataRow を内部的に格納している DataTable が同 じ場合は別の DataRow 配列にコピー
                    CType(oldRyoritsuRow, NkyRyoritsuData.M_NkyRyoritsuRow).NEndYmd = CType(txtTekiyoKaishibi.DBValue, Date).AddDays(-1).ToShortDateString().Replace("/", "")
                    Dim updRyoritsuRows As NkyRyoritsuData.M_NkyRyoritsuRow = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.NewM_NkyRyoritsuRow
                    CopyRyoritsuInfo(updRyoritsuRows, oldRyoritsuRow)
                    updRyoritsuRows.NStartYmd = StartYmd
                    updRyoritsuRows.NEndYmd = "99999999"
                    HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.AddM_NkyRyoritsuRow(updRyoritsuRows)
                Next
            Else
                ' Finds the first row whose start is earlier than the typed date; that row index
                ' is where the new period goes. If no row qualifies, the For loop ends with i
                ' equal to MaxRows and nothing is inserted.
                Dim i As Integer = 0
                For i = 0 To shtRireki.MaxRows - 1
                    If StartYmd.CompareTo(shtRireki.Controller.GetDBValue(New Position(CONST_IDX_STARTYMD, i))) > 0 Then
                        Exit For
                    End If
                Next
                If i < shtRireki.MaxRows Then
                    ' Example: starts "20240401", "20230401", "00000000" with a typed "20231001"
                    ' give i = 1. The new record copies row 1, starts "20231001" and ends
                    ' "20240331" (the day before row 0's start), and row 1 then ends "20230930".
                    detalutRows = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, i))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, i))) & "'")
                    If 0 < detalutRows.Length Then
                        '保険データフォーマットコピー
                        CopyHokeInfo(updHokenRows, detalutRows(0))
                        updHokenRows.NStartYmd = StartYmd
                        ' i is at least 1 here, because a later date took the branch above and an
                        ' equal date was rejected as a duplicate, so row i-1 exists and holds a
                        ' real date.
                        updHokenRows.NEndYmd = ConvertString2Date(NullReplace.NStr(shtRireki.Controller.GetDBValue(New Position(CONST_IDX_STARTYMD, i - 1)))).AddDays(-1).ToShortDateString().Replace("/", "")
                        HokenRirekiDataHolder.HokenInfo.M_NkyHoken.AddM_NkyHokenRow(updHokenRows)
                        '保険データ更新
                        CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd = CType(txtTekiyoKaishibi.DBValue, Date).AddDays(-1).ToShortDateString().Replace("/", "")
                        'Ｘシート編集
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), FromatString2Era(NullReplace.NStr(CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd)))
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, i), NullReplace.NStr(CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd))

                        shtRireki.Focus()
                        shtRireki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(3, i)
                        'Ｘシートに行追加
                        Call InsertFlexibleRow(Nothing, shtRireki, 1)

                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_STARTYMD, i), FromatString2Era(NullReplace.NStr(updHokenRows.NStartYmd)))
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_MARK, i), "～")
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_ENDYMD, i), FromatString2Era(NullReplace.NStr(updHokenRows.NEndYmd)))
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_JIGYOSHOID, i), updHokenRows.NJigyoshoID)
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STARTYMD, i), updHokenRows.NStartYmd)
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_ENDYMD, i), updHokenRows.NEndYmd)
                    End If
                    '料率データフォーマットコピー
                    Dim ryoritsuInfo As NkyRyoritsuData.M_NkyRyoritsuDataTable = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu
                    ' Rate rows of the period now at row i+1 are closed on the day before the
                    ' typed date and cloned into the new period, whose end is the same as the new
                    ' insurance record's end.
                    Dim ryoritsuDetalutRows() As System.Data.DataRow = ryoritsuInfo.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, i + 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, i + 1))) & "'")
                    For Each oldRyoritsuRow As System.Data.DataRow In ryoritsuDetalutRows
                        'DataRow を内部的に格納している DataTable が同 じ場合は別の DataRow 配列にコピー
                        CType(oldRyoritsuRow, NkyRyoritsuData.M_NkyRyoritsuRow).NEndYmd = CType(txtTekiyoKaishibi.DBValue, Date).AddDays(-1).ToShortDateString().Replace("/", "")

                        Dim updRyoritsuRows As NkyRyoritsuData.M_NkyRyoritsuRow = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.NewM_NkyRyoritsuRow
                        CopyRyoritsuInfo(updRyoritsuRows, oldRyoritsuRow)
                        updRyoritsuRows.NStartYmd = StartYmd
                        updRyoritsuRows.NEndYmd = updHokenRows.NEndYmd
                        HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.AddM_NkyRyoritsuRow(updRyoritsuRows)
                    Next
                End If
            End If


            '履歴追加ボタンの状態制御
            SetEnabledbtnRirekiAdd()

        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        Finally
            ' Always ends sheet editing, whether the add finished, exited early or failed.
            Call SheetEditEnd(shtRireki, False)
        End Try

    End Sub

#End Region

#Region "削除ボタン押下"

    ''' <summary>
    ''' 保険履歴の削除
    ''' </summary>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub DeleteData(ByVal e As CellNotifyEventArgs)
        Dim detalutRows() As System.Data.DataRow
        Dim deleteStartYmd As String
        Dim deleteEndYmd As String

        '空行の場合は処理しない
        If NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STR_STARTYMD, e.Position.Row))).Length = 0 Then
            Exit Sub
        End If

        '最後の履歴は削除不可
        If IsLastData() Then
            UIUtil.ShowMessage(Me.HokenRirekiDataHolder.ParentForm.UserContext, "Nky_Err_HokenRirekiDelete", "", "", "", "", "", "")
            Exit Sub
        End If

        ' Two confirmations, delete and then update; No on either leaves everything unchanged.
        If UIUtil.ShowMessage(Me.HokenRirekiDataHolder.ParentForm.UserContext, "Nky_Con_HokenRirekiDelete", "", "", "", "", "", "") = DialogResult.No Then
            Exit Sub
        End If

        If UIUtil.ShowMessage(Me.HokenRirekiDataHolder.ParentForm.UserContext, "Nky_Con_HokenRirekiUpdate", "", "", "", "", "", "") = DialogResult.No Then
            Exit Sub
        End If

        ' Flags the parent entry form as changed, as the add handlers do.
        DirectCast(Me.HokenRirekiDataHolder.ParentForm, frmNkyBasicInfoEntry).ShainHokenFlg = 1

        '保険データ削除
        detalutRows = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, e.Position.Row))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row))) & "'")
        ' Select returns a separate array, so rows can be removed from the table while the loop
        ' runs over that array.
        For Each deleteRow As System.Data.DataRow In detalutRows
            HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Rows.Remove(deleteRow)
        Next

        '料率データ削除
        detalutRows = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, e.Position.Row))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row))) & "'")
        ' The deleted period's start and end are taken from its first rate row before removal, for
        ' DeleteShainRyoritsuData. This needs at least one rate row; otherwise the index throws
        ' and the CellNotify handler's Catch shows it.
        deleteStartYmd = NullReplace.NStr(detalutRows(0)("StartYmd"))
        deleteEndYmd = NullReplace.NStr(detalutRows(0)("EndYmd"))
        For Each deleteRow As System.Data.DataRow In detalutRows
            HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.Rows.Remove(deleteRow)
        Next

        '社員料率データ削除
        DeleteShainRyoritsuData(deleteStartYmd, deleteEndYmd)

        ' Deleting the newest period makes row 1 the current one: its insurance and rate rows get
        ' end "99999999", its end text is cleared and its raw end is set to "99999999".
        If 0 = e.Position.Row Then
            '最新の履歴を削除した場合、次の履歴を最新とする
            detalutRows = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, e.Position.Row + 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row + 1))) & "'")
            For Each updateRow As System.Data.DataRow In detalutRows
                CType(updateRow, NkyHokenData.M_NkyHokenRow).NEndYmd = "99999999"
            Next

            detalutRows = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, e.Position.Row + 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row + 1))) & "'")
            For Each updateRow As System.Data.DataRow In detalutRows
                CType(updateRow, NkyRyoritsuData.M_NkyRyoritsuRow).NEndYmd = "99999999"
            Next

            shtRireki.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, e.Position.Row + 1), String.Empty, False, False, "オーバーフローが発生しました。")
            shtRireki.SetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row + 1), "99999999", False, False, "オーバーフローが発生しました。")
        Else
            ' Deleting the oldest period (raw start "00000000") extends the next newer period,
            ' row-1, back to the start: its rows take "00000000" and its sheet start cells copy
            ' the deleted row's.
            If "00000000".Equals(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row))) Then
                '最古の履歴を削除した場合、一つ新しい履歴の開始日を引き継ぐ
                detalutRows = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, e.Position.Row - 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row - 1))) & "'")
                For Each updateRow As System.Data.DataRow In detalutRows
                    CType(updateRow, NkyHokenData.M_NkyHokenRow).NStartYmd = "00000000"
                Next

                detalutRows = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, e.Position.Row - 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row - 1))) & "'")
                For Each updateRow As System.Data.DataRow In detalutRows
                    CType(updateRow, NkyRyoritsuData.M_NkyRyoritsuRow).NStartYmd = "00000000"
                Next

                shtRireki.SetDBValue(New Position(CONST_IDX_STR_STARTYMD, e.Position.Row - 1), shtRireki.GetDBValue(New Position(CONST_IDX_STR_STARTYMD, e.Position.Row)), False, False, "オーバーフローが発生しました。")
                shtRireki.SetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row - 1), shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row)), False, False, "オーバーフローが発生しました。")
            Else
                '途中の履歴を削除した場合、一つ古い履歴の終了日を引き継ぐ
                detalutRows = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, e.Position.Row + 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row + 1))) & "'")
                For Each updateRow As System.Data.DataRow In detalutRows
                    CType(updateRow, NkyHokenData.M_NkyHokenRow).NEndYmd = shtRireki.GetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row))
                Next

                detalutRows = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, e.Position.Row + 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, e.Position.Row + 1))) & "'")
                For Each updateRow As System.Data.DataRow In detalutRows
                    CType(updateRow, NkyRyoritsuData.M_NkyRyoritsuRow).NEndYmd = shtRireki.GetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row))
                Next

                shtRireki.SetDBValue(New Position(CONST_IDX_STR_ENDYMD, e.Position.Row + 1), shtRireki.GetDBValue(New Position(CONST_IDX_STR_ENDYMD, e.Position.Row)), False, False, "オーバーフローが発生しました。")
                shtRireki.SetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row + 1), shtRireki.GetDBValue(New Position(CONST_IDX_ENDYMD, e.Position.Row)), False, False, "オーバーフローが発生しました。")
            End If
        End If

        'Ｘシートの行削除
        Call DeleteFlexibleRow(Nothing, shtRireki, 1, CONST_DEFALUTROW, False, 0)

        ' Read by Closing to choose the period that encloses the business date.
        mRirekiSakujoFlag = True

        '履歴追加ボタンの状態制御
        SetEnabledbtnRirekiAdd()
    End Sub

    ''' <summary>
    ''' 社員料率データの削除
    ''' </summary>
    ''' <param name="deleteStartYmd">削除する履歴の開始日</param>
    ''' <param name="deleteEndYmd">削除する履歴の終了日</param>
    ''' <remarks></remarks>
    Private Sub DeleteShainRyoritsuData(ByVal deleteStartYmd As String, ByVal deleteEndYmd As String)
        Dim shainRyoritsuRows() As NkyShainRyoritsuData.M_NkyShainRyoritsuRow
        ' The deleted oldest period is matched by start "00000000" together with its end; any
        ' other period is matched by its start alone.
        If deleteStartYmd.Equals("00000000") Then
            shainRyoritsuRows = DirectCast(HokenRirekiDataHolder.ShainRyoritsu.M_NkyShainRyoritsu.Select(String.Format("StartYmd = '00000000' AND EndYmd = '{0}'", deleteEndYmd)), NkyShainRyoritsuData.M_NkyShainRyoritsuRow())
        Else
            shainRyoritsuRows = DirectCast(HokenRirekiDataHolder.ShainRyoritsu.M_NkyShainRyoritsu.Select(String.Format("StartYmd = '{0}'", deleteStartYmd)), NkyShainRyoritsuData.M_NkyShainRyoritsuRow())
        End If

        Dim kanriRows() As NkyShainRyoritsuData.M_NkyShainRyoritsuRow
        Dim toukyuRows() As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow
        ' Looks for grade history rows for the same KanriID and period, using the same start/end
        ' rule as above.
        For Each shainRow As NkyShainRyoritsuData.M_NkyShainRyoritsuRow In shainRyoritsuRows
            If deleteStartYmd.Equals("00000000") Then
                toukyuRows = DirectCast(HokenRirekiDataHolder.ShainToukyuRireki.M_NkyShainToukyuRireki.Select(String.Format("KanriID = {0} AND StartYmd = '00000000' AND EndYmd = '{1}'", shainRow.KanriID, deleteEndYmd)), NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow())
            Else
                toukyuRows = DirectCast(HokenRirekiDataHolder.ShainToukyuRireki.M_NkyShainToukyuRireki.Select(String.Format("KanriID = {0} AND StartYmd = '{1}'", shainRow.KanriID, deleteStartYmd)), NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow())
            End If

            '等級履歴が存在しない場合のみ削除する
            If 0 = toukyuRows.Length Then
                ' All rows for this KanriID and HokenShubetsu. Neighbours are taken by array
                ' position, with i+1 read as the next newer period and i-1 as the next older one,
                ' so this relies on the Select result being in ascending start order.
                kanriRows = DirectCast(HokenRirekiDataHolder.ShainRyoritsu.M_NkyShainRyoritsu.Select(String.Format("KanriID = {0} AND HokenShubetsu = {1}", shainRow.KanriID, shainRow.HokenShubetsu)), NkyShainRyoritsuData.M_NkyShainRyoritsuRow())
                For i As Integer = 0 To kanriRows.Length - 1
                    If kanriRows(i).StartYmd.Equals(shainRow.StartYmd) Then
                        ' Same merging rule as DeleteData. Removing the "00000000" row hands that
                        ' start to the next newer row; removing any other row hands its end to the
                        ' next older row.
                        If shainRow.StartYmd.Equals("00000000") Then
                            HokenRirekiDataHolder.ShainRyoritsu.M_NkyShainRyoritsu.RemoveM_NkyShainRyoritsuRow(shainRow)
                            kanriRows(i + 1).StartYmd = "00000000"
                        Else
                            kanriRows(i - 1).EndYmd = shainRow.EndYmd
                            HokenRirekiDataHolder.ShainRyoritsu.M_NkyShainRyoritsu.RemoveM_NkyShainRyoritsuRow(shainRow)
                        End If
                        ' Set once, so the holder records that employee rates changed.
                        If Not HokenRirekiDataHolder.IsShainRyoritsuUpDate Then
                            HokenRirekiDataHolder.IsShainRyoritsuUpDate = True
                        End If
                        ' Each matched row is handled once, then the search moves on to the next
                        ' shainRow.
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' 履歴が残り１件か判定する
    ''' </summary>
    ''' <returns>残り１件以下の場合 True</returns>
    ''' <remarks></remarks>
    Private Function IsLastData() As Boolean
        Dim dataCount As Integer = 0
        For i As Integer = 0 To shtRireki.Rows.Count - 1
            If NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STR_STARTYMD, i))).Length > 0 Then
                dataCount += 1
            End If
        Next
        ' Returns True for zero or one filled rows, so deleting is allowed only when at least two
        ' periods are shown.
        If 1 < dataCount Then
            Return False
        End If
        Return True
    End Function

#End Region

#Region "データコピー"

    ''' <summary>
    ''' 保険データのコピー
    ''' </summary>
    ''' <param name="saki">コピー先</param>
    ''' <param name="moto">コピー元</param>
    ''' <remarks></remarks>
    Private Sub CopyHokeInfo(ByVal saki As NkyHokenData.M_NkyHokenRow, ByVal moto As NkyHokenData.M_NkyHokenRow)
        ' Copies every listed column, including start and end, which callers overwrite right
        ' after. The last-update user is the current user, not the source row's.
        saki.NJimushoID = moto.NJimushoID
        saki.NNaibuID = moto.NNaibuID
        saki.NJigyoshoID = moto.NJigyoshoID
        saki.NStartYmd = moto.NStartYmd
        saki.NEndYmd = moto.NEndYmd
        saki.NKenpoKanyuKbn = moto.NKenpoKanyuKbn
        saki.NKenpoKbn = moto.NKenpoKbn
        saki.NKenpoJimushoCode = moto.NKenpoJimushoCode
        saki.NKenpoSeiriCode1 = moto.NKenpoSeiriCode1
        saki.NKenpoSeiriCode2 = moto.NKenpoSeiriCode2
        saki.NKenpoHasuShori = moto.NKenpoHasuShori
        saki.NKaigoShiteiKbn = moto.NKaigoShiteiKbn
        saki.NKounenKanyuKbn = moto.NKounenKanyuKbn
        saki.NKounenSeiriCode1 = moto.NKounenSeiriCode1
        saki.NKounenSeiriCode2 = moto.NKounenSeiriCode2
        saki.NKounenHasuShori = moto.NKounenHasuShori
        saki.NKikinKanyuKbn = moto.NKikinKanyuKbn
        saki.NKikinCode = moto.NKikinCode
        saki.NKikinJimushoCode = moto.NKikinJimushoCode
        saki.NKikinSetsuritsuYmd = moto.NKikinSetsuritsuYmd
        saki.NKikinHasuShori = moto.NKikinHasuShori
        saki.NRouhoKanyuKbn = moto.NRouhoKanyuKbn
        saki.NRouhoJimushoCode1 = moto.NRouhoJimushoCode1
        saki.NRouhoJimushoCode2 = moto.NRouhoJimushoCode2
        saki.NRouhoJimushoCode3 = moto.NRouhoJimushoCode3
        saki.NRouhoJigyoshoKbn = moto.NRouhoJigyoshoKbn
        saki.NRouhoHasuShori = moto.NRouhoHasuShori
        saki.NLastUpdateUserID = HokenRirekiDataHolder.ParentForm.UserContext.User.UserID
    End Sub

    ''' <summary>
    ''' 料率データのコピー
    ''' </summary>
    ''' <param name="saki">コピー先</param>
    ''' <param name="moto">コピー元</param>
    ''' <remarks></remarks>
    Private Sub CopyRyoritsuInfo(ByVal saki As NkyRyoritsuData.M_NkyRyoritsuRow, ByVal moto As NkyRyoritsuData.M_NkyRyoritsuRow)
        ' Copies every listed rate column, start and end included, for callers to adjust. The
        ' last-update user is set to the current user.
        saki.NJimushoID = moto.NJimushoID
        saki.NNaibuID = moto.NNaibuID
        saki.NHokenShubetsu = moto.NHokenShubetsu
        saki.NJigyoshoID = moto.NJigyoshoID
        saki.NShahoToukyu = moto.NShahoToukyu
        saki.NStartYmd = moto.NStartYmd
        saki.NEndYmd = moto.NEndYmd
        saki.NZentaiRyoritsu = moto.NZentaiRyoritsu
        saki.NRyoritsu = moto.NRyoritsu
        saki.NShoyoJyogen = moto.NShoyoJyogen
        saki.NComment = moto.NComment
        saki.NLastUpdateUserID = HokenRirekiDataHolder.ParentForm.UserContext.User.UserID
    End Sub

#End Region

#Region "ボタン制御"

    ''' <summary>
    ''' 保険履歴追加ボタンの使用可否を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetEnabledbtnRirekiAdd()
        Dim komonsaki As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow = HokenRirekiDataHolder.CmmKomonsakiInfoData.M_CmmKomonsakiInfo.Item(0)
        Dim hokenInfos As NkyHokenData = HokenRirekiDataHolder.HokenInfo
        '保険情報が0件の場合ボタンを押下不能とする
        'データが存在する場合のみ設定を行う
        Dim detalutRows() As System.Data.DataRow
        Dim selectedHokenInfoRow As NkyHokenData.M_NkyHokenRow
        Dim todofukuKenpoTekiyoInfo As NkyCommonTodofukenData.M_NkyCommonTodofukenRow     '適用開始ymd最大の都道府県TBL行
        detalutRows = hokenInfos.M_NkyHoken.Select("JigyoshoID = " & CONST_JIGYOSHOID_0, "StartYmd DESC")
        ' The button starts enabled only if some JigyoshoID 0 record exists. Each check after this
        ' can only disable it, so a failure in any one of them is enough.
        If 0 < detalutRows.Length Then
            btnRirekiAdd.Enabled = True
        Else
            btnRirekiAdd.Enabled = False
        End If
        '現在の保険情報が存在しないか健保区分が"1"の場合
        selectedHokenInfoRow = CType(hokenInfos.M_NkyHoken.Select("JigyoshoID = 0 And EndYmd = '99999999'").FirstOrDefault, NkyHokenData.M_NkyHokenRow)
        If selectedHokenInfoRow Is Nothing OrElse selectedHokenInfoRow.KenpoKbn = "1" Then
            btnRirekiAdd.Enabled = False
        End If

        ' The open-ended prefecture row for the komonsaki prefecture, with no HokenShubetsu
        ' filter, unlike the lookup in btnRirekiAdd_Click.
        todofukuKenpoTekiyoInfo = HokenRirekiDataHolder.NkyCommonTodofukenData.M_NkyCommonTodofuken.Where(Function(r) r.EndYmd = "99999999" _
                                 AndAlso r.TodofukenName = komonsaki.Todofuken).FirstOrDefault

        ' The loop reuses selectedHokenInfoRow. A record that already starts on the prefecture's
        ' start date disables the button, as does a missing prefecture row.
        For Each selectedHokenInfoRow In detalutRows
            '都道府県の適用開始日の履歴が既に存在する場合
            If todofukuKenpoTekiyoInfo Is Nothing OrElse todofukuKenpoTekiyoInfo.StartYmd = selectedHokenInfoRow.StartYmd Then
                btnRirekiAdd.Enabled = False
                Exit For
            End If
        Next
        '都道府県の適用開始日が事業年度開始日以前の場合
        If todofukuKenpoTekiyoInfo Is Nothing OrElse todofukuKenpoTekiyoInfo.StartYmd <= CType(UserContext, UserContextData).Komonsaki.FromJigyoNendo.ToString("yyyyMMdd").ToString Then
            btnRirekiAdd.Enabled = False
        End If

    End Sub

#End Region

#Region "保険履歴追加ボタン押下"

    ''' <summary>
    ''' 保険履歴追加
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnRirekiAdd_Click(sender As Object, e As EventArgs) Handles btnRirekiAdd.Click
        Try
            Dim dateUtility As DateUtil
            Dim jpCalendar As JapaneseEra

            Dim selectedHokenInfo As NkyHokenData.M_NkyHokenRow
            Dim selectedRyoritsuInfo As NkyRyoritsuData.M_NkyRyoritsuRow
            Dim todofukuKenpoTekiyoInfo As NkyCommonTodofukenData.M_NkyCommonTodofukenRow '適用開始ymd最大の都道府県TBL行
            Dim todofukuKaigoTekiyoInfo As NkyCommonTodofukenData.M_NkyCommonTodofukenRow '適用開始ymd最大の都道府県TBL行

            dateUtility = New DateUtil

            '最新保険情報取得
            selectedHokenInfo = CType(HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = 0 And EndYmd = '99999999'").FirstOrDefault, NkyHokenData.M_NkyHokenRow)

            '最新料率情報取得
            selectedRyoritsuInfo = CType(HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.Select("EndYmd = '99999999'And HokenShubetsu = 1").FirstOrDefault, _
                                         NkyRyoritsuData.M_NkyRyoritsuRow)

            '適用開始ymd最大の都道府県TBL行
            todofukuKenpoTekiyoInfo = HokenRirekiDataHolder.NkyCommonTodofukenData.M_NkyCommonTodofuken.Where(Function(r) r.HokenShubetsu = NullReplace.NInt("1") _
                                                            AndAlso r.EndYmd = "99999999" _
                                                            AndAlso r.TodofukenName = HokenRirekiDataHolder.CmmKomonsakiInfoData.M_CmmKomonsakiInfo.Item(0).Todofuken).FirstOrDefault
            ' The first open-ended type 2 row, with no prefecture filter; it supplies the type 2
            ' rate and the message's care rate.
            todofukuKaigoTekiyoInfo = HokenRirekiDataHolder.NkyCommonTodofukenData.M_NkyCommonTodofuken.Where(Function(r) r.HokenShubetsu = NullReplace.NInt("2") _
                                                            AndAlso r.EndYmd = "99999999").FirstOrDefault

            '追加する履歴の開始日を保持
            HokenInfoStartYmd = todofukuKenpoTekiyoInfo.StartYmd
            ' Confirmations run only on a manual click; the automatic run from Load skips them.
            If HokenRirekiDataHolder.IsOpenHistoryRegistr = False Then

                jpCalendar = dateUtility.ToJapaneseEra(Date.ParseExact(todofukuKenpoTekiyoInfo.StartYmd, "yyyyMMdd", Nothing))

                ' VB array bounds are inclusive, so params(3) has four elements, 0 to 3, one per
                ' message placeholder.
                Dim params(3) As MessageParameter
                params(0) = New MessageParameter
                params(0).Parameter = "TekiyoYMD"
                ' StrConv with Wide turns the era date text into full-width characters for the
                ' message.
                params(0).ChangeString = StrConv(jpCalendar.Text, VbStrConv.Wide, 0)

                params(1) = New MessageParameter
                params(1).Parameter = "KenkoHokenRyo"
                params(1).ChangeString = NullReplace.NStr(todofukuKenpoTekiyoInfo.Ryoritsu)

                params(2) = New MessageParameter
                params(2).Parameter = "Todofuken"
                params(2).ChangeString = todofukuKenpoTekiyoInfo.TodofukenName

                params(3) = New MessageParameter
                params(3).Parameter = "KaigoHokenRyo"
                params(3).ChangeString = NullReplace.NStr(todofukuKaigoTekiyoInfo.Ryoritsu)

                ' Shows the prefecture, start date and both rates in a large confirmation; No
                ' exits before anything changes.
                If UIUtil.ShowBigMessage(CType(Me.UserContext, Framework.Data.UserContextData), _
                                         "Nky_Con_TodofukenRitsuRireki", _
                                         params) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

                If UIUtil.ShowMessage(Me.HokenRirekiDataHolder.ParentForm.UserContext, "Nky_Con_HokenRirekiUpdate", "", "", "", "", "", "") = DialogResult.No Then
                    Exit Sub
                End If
            End If

            Call SheetEditStrat(Nothing, shtRireki)

            DirectCast(Me.HokenRirekiDataHolder.ParentForm, frmNkyBasicInfoEntry).ShainHokenFlg = 1

            Dim updHokenRows As NkyHokenData.M_NkyHokenRow = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.NewM_NkyHokenRow
            Dim detalutRows() As System.Data.DataRow '共通処理

            '適用開始ymdが最新の場合
            If todofukuKenpoTekiyoInfo.StartYmd.CompareTo(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, 0))) > 0 Then
                detalutRows = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, 0))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, 0))) & "'")
                If 0 < detalutRows.Length Then
                    'DataRow を内部的に格納している DataTable が同 じ場合は別の DataRow 配列にコピー
                    CopyHokeInfo(updHokenRows, detalutRows(0))
                    updHokenRows.NStartYmd = todofukuKenpoTekiyoInfo.StartYmd
                    updHokenRows.NEndYmd = "99999999"
                    HokenRirekiDataHolder.HokenInfo.M_NkyHoken.AddM_NkyHokenRow(updHokenRows)
                    ' The prefecture start is parsed exactly as yyyyMMdd, and the day before it
                    ' becomes the old newest record's end, e.g. "20240301" gives "20240229".
                    CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd = Date.ParseExact(todofukuKenpoTekiyoInfo.StartYmd, "yyyyMMdd", Nothing).AddDays(-1).ToShortDateString().Replace("/", "")

                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, 0), FromatString2Era(NullReplace.NStr(CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd)))
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, 0), NullReplace.NStr(CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd))

                    shtRireki.Focus()
                    shtRireki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(3, 0)
                    'Ｘシートに行追加
                    Call InsertFlexibleRow(Nothing, shtRireki, 1)

                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_STARTYMD, 0), FromatString2Era(NullReplace.NStr(updHokenRows.NStartYmd)))
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_MARK, 0), "～")

                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_JIGYOSHOID, 0), updHokenRows.NJigyoshoID)
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STARTYMD, 0), updHokenRows.NStartYmd)
                    shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_ENDYMD, 0), updHokenRows.NEndYmd)

                End If

                Dim ryoritsuDetalutRows() As System.Data.DataRow = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, 1))) & "'")
                For Each oldRyoritsuRow As System.Data.DataRow In ryoritsuDetalutRows
                    'DataRow を内部的に格納している DataTable が同 じ場合は別の DataRow 配列にコピー
                    CType(oldRyoritsuRow, NkyRyoritsuData.M_NkyRyoritsuRow).NEndYmd = Date.ParseExact(todofukuKenpoTekiyoInfo.StartYmd, "yyyyMMdd", Nothing).AddDays(-1).ToShortDateString().Replace("/", "")
                    Dim updRyoritsuRows As NkyRyoritsuData.M_NkyRyoritsuRow = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.NewM_NkyRyoritsuRow
                    CopyRyoritsuInfo(updRyoritsuRows, oldRyoritsuRow)
                    ' NInt("1") and NInt("2") are compared with HokenShubetsu to choose which
                    ' prefecture rate replaces the copied one.
                    If updRyoritsuRows.HokenShubetsu = NullReplace.NInt("1") Then
                        updRyoritsuRows.NRyoritsu = todofukuKenpoTekiyoInfo.NRyoritsu
                    ElseIf updRyoritsuRows.HokenShubetsu = NullReplace.NInt("2") Then
                        updRyoritsuRows.NRyoritsu = todofukuKaigoTekiyoInfo.NRyoritsu
                    End If
                    updRyoritsuRows.NStartYmd = todofukuKenpoTekiyoInfo.NStartYmd
                    updRyoritsuRows.NEndYmd = "99999999"
                    HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.AddM_NkyRyoritsuRow(updRyoritsuRows)
                Next
            Else
                Dim i As Integer = 0
                For i = 0 To shtRireki.MaxRows - 1
                    ' Finds the first row older than the prefecture start; row i-1 below is then
                    ' the next newer period, whose start fixes the new period's end.
                    If todofukuKenpoTekiyoInfo.StartYmd.CompareTo(shtRireki.Controller.GetDBValue(New Position(CONST_IDX_STARTYMD, i))) > 0 Then
                        Exit For
                    End If
                Next
                If i < shtRireki.MaxRows Then
                    detalutRows = HokenRirekiDataHolder.HokenInfo.M_NkyHoken.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, i))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, i))) & "'")
                    If 0 < detalutRows.Length Then
                        '保険データフォーマットコピー
                        CopyHokeInfo(updHokenRows, detalutRows(0))
                        updHokenRows.NStartYmd = todofukuKenpoTekiyoInfo.StartYmd
                        updHokenRows.NEndYmd = ConvertString2Date(NullReplace.NStr(shtRireki.Controller.GetDBValue(New Position(CONST_IDX_STARTYMD, i - 1)))).AddDays(-1).ToShortDateString().Replace("/", "")
                        HokenRirekiDataHolder.HokenInfo.M_NkyHoken.AddM_NkyHokenRow(updHokenRows)
                        '保険データ更新
                        CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd = Date.ParseExact(todofukuKenpoTekiyoInfo.StartYmd, "yyyyMMdd", Nothing).AddDays(-1).ToShortDateString().Replace("/", "")
                        'Ｘシート編集
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), FromatString2Era(NullReplace.NStr(CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd)))
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, i), NullReplace.NStr(CType(detalutRows(0), NkyHokenData.M_NkyHokenRow).NEndYmd))

                        shtRireki.Focus()
                        shtRireki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(3, i)
                        'Ｘシートに行追加
                        Call InsertFlexibleRow(Nothing, shtRireki, 1)

                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_STARTYMD, i), FromatString2Era(NullReplace.NStr(updHokenRows.NStartYmd)))
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_MARK, i), "～")
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STR_ENDYMD, i), FromatString2Era(NullReplace.NStr(updHokenRows.NEndYmd)))
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_JIGYOSHOID, i), updHokenRows.NJigyoshoID)
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_STARTYMD, i), updHokenRows.NStartYmd)
                        shtRireki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CONST_IDX_ENDYMD, i), updHokenRows.NEndYmd)
                    End If
                    '料率データフォーマットコピー
                    Dim ryoritsuDetalutRows() As System.Data.DataRow = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.Select("JigyoshoID = " & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_JIGYOSHOID, i + 1))) & " AND StartYmd = '" & NullReplace.NStr(shtRireki.GetDBValue(New Position(CONST_IDX_STARTYMD, i + 1))) & "'")
                    For Each oldRyoritsuRow As System.Data.DataRow In ryoritsuDetalutRows
                        'DataRow を内部的に格納している DataTable が同 じ場合は別の DataRow 配列にコピー
                        CType(oldRyoritsuRow, NkyRyoritsuData.M_NkyRyoritsuRow).NEndYmd = Date.ParseExact(todofukuKenpoTekiyoInfo.StartYmd, "yyyyMMdd", Nothing).AddDays(-1).ToShortDateString().Replace("/", "")

                        Dim updRyoritsuRows As NkyRyoritsuData.M_NkyRyoritsuRow = HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.NewM_NkyRyoritsuRow
                        CopyRyoritsuInfo(updRyoritsuRows, oldRyoritsuRow)
                        If updRyoritsuRows.HokenShubetsu = NullReplace.NInt("1") Then
                            updRyoritsuRows.NRyoritsu = todofukuKenpoTekiyoInfo.NRyoritsu
                        ElseIf updRyoritsuRows.HokenShubetsu = NullReplace.NInt("2") Then
                            updRyoritsuRows.NRyoritsu = todofukuKaigoTekiyoInfo.NRyoritsu
                        End If
                        updRyoritsuRows.NStartYmd = todofukuKenpoTekiyoInfo.NStartYmd
                        updRyoritsuRows.NEndYmd = updHokenRows.NEndYmd
                        HokenRirekiDataHolder.RyoritsuInfo.M_NkyRyoritsu.AddM_NkyRyoritsuRow(updRyoritsuRows)
                    Next
                End If

                '介護料率最新化
                Dim komonsaki As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow = HokenRirekiDataHolder.CmmKomonsakiInfoData.M_CmmKomonsakiInfo.Item(0)
                Dim nkyCommonTodofuken As NkyCommonTodofukenData = HokenRirekiDataHolder.NkyCommonTodofukenData
                Dim todofukenInfo As NkyCommonTodofukenData.M_NkyCommonTodofukenRow
                todofukenInfo = HokenRirekiDataHolder.NkyCommonTodofukenData.M_NkyCommonTodofuken.
                                Where(Function(r) r.EndYmd = "99999999" _
                                                  AndAlso r.TodofukenName = komonsaki.Todofuken).FirstOrDefault
                HokenRirekiDataHolder.NkyBasicInfoData.M_NkyBasicInfo.Item(0).UpdateRyoritsu = todofukenInfo.GetFileVersion
            End If

            '履歴追加ボタンの状態制御
            SetEnabledbtnRirekiAdd()
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        Finally
            ' Always cleared, so later manual clicks show the confirmations again, and sheet
            ' editing always ends.
            HokenRirekiDataHolder.IsOpenHistoryRegistr = False
            Call SheetEditEnd(shtRireki, False)
        End Try
    End Sub

#End Region

#Region "キー制御"

    ''' <summary>
    ''' 直前に押されたキーをクリアする
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub ClearLastKey()
        ' Cleared after each sheet Enter, so the next entry that has no recorded key sees
        ' Keys.None.
        mLastKeyData = Keys.None
    End Sub

#End Region

#Region "API"

    ''' <summary>yyyyMMdd形式の日付文字列を和暦表記に変換する</summary>
    Private Function FromatString2Era(ByVal value As String) As String
        ' Turns yyyyMMdd into era text through ConvertString2Date. Callers pass real dates only;
        ' InitForm handles the "00000000" and "99999999" values itself.
        Return (New DateUtil).ToJapaneseEra(ConvertString2Date(value)).Text
    End Function

    Private Function ConvertString2Date(ByVal value As String) As Date
        ' Inserts slashes at 6 and then at 4, e.g. "20240930" to "2024/09/30", and CDate parses
        ' that with the current culture.
        Return CDate(value.Insert(6, "/").Insert(4, "/"))
    End Function

#End Region

#Region "その他"

    ''' <summary>
    ''' ･履歴シートのエンター
    ''' </summary>
    ''' <param name="sender">呼出元コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub shtFreeKoumokuName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtRireki.Enter

        Try
            ' Shift+Tabで最終行の削除ボタン列に移動
            If LastKeyData = (Keys.Shift Or Keys.Tab) Then

                shtRireki.ActivePosition = New Position(4, 9)
                ' キーが設定されていないか、[Alt]または[Tab]の場合は先頭行の参照ボタン列のセルをアクティブとする
            ElseIf LastKeyData = Keys.Tab OrElse _
                   LastKeyData = (Keys.Alt Or Keys.Menu) OrElse _
                   LastKeyData = Keys.None _
                Then
                ' Tab, Alt (read as Alt with Menu), or no recorded key, such as a mouse entry
                ' after ClearLastKey, all start at row 0's reference button.
                shtRireki.ActivePosition = New Position(3, 0)
            End If
            Call ClearLastKey()

        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 押されたキーを一時保存する
    ''' </summary>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDialogKey(keyData As System.Windows.Forms.Keys) As Boolean


        'キー押下状況を退避
        mLastKeyData = keyData

        ' Every dialog key is recorded before the base form handles it, so the sheet Enter handler
        ' can tell how focus arrived.
        Return MyBase.ProcessDialogKey(keyData)

    End Function

    ''' <summary>
    ''' 押されたキー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property LastKeyData() As Keys
        Get
            ' Holds the last key seen by ProcessDialogKey until ClearLastKey resets it.
            Return mLastKeyData
        End Get
    End Property


#End Region

End Class
