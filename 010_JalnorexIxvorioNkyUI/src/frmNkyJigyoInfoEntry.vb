' Lets the user maintain the list of offices kept for the current client, using two grids. The
' left grid, shtJigyoInfoMoto, lists the client's master offices; the right grid,
' shtJigyoInfoSaki, holds the offices being registered, with code, name, display name and a rate
' column. Rows reach the right grid from the left one through the Add button or F5, or by hand
' through F6 to F8, and F9 previews them. Before the form closes or the insurance dialog opens,
' duplicate codes are rejected. GetDataJigyo then rebuilds the office table from the grid, keeping
' each known code's ID through the code-to-ID map m_PreJigyoID and aligning insurance and rate
' rows, and the gateway saves the result. All handlers share the one loaded result object, the ID
' map, the captured pre-edit code and name, and F8Flag, which pauses the LeaveCell logic while
' rows are deleted.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Utility
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

''' <summary>
''' The load, save, close and grid handlers all read and write the same cached gateway result, so
''' any new handler that edits offices should go through GetDataJigyo and FormSave rather than
''' writing the tables directly.
''' </summary>
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("10.0.0")> _
Public Class frmNkyJigyoInfoEntry
    Inherits frmNkyBase

#Region "定数・変数宣言"

    '顧問先事業所情報
    Private m_CmmKomonsakiJigyoshoInfoData As CmmKomonsakiJigyoshoInfoData
    '事業所情報
    Private m_NkyJigyoshoData As NkyJigyoshoData
    '取得データ
    Private m_NkyJigyoResultData As NkyJigyoResultData
    '保険データ
    Private m_NkyHokenData As NkyHokenData
    '料率データ
    Private m_NkyRyoritsuData As NkyRyoritsuData
    '最終処理を確認する
    Private m_IsLeavingCell As Boolean = False
    ''' <summary>
    ''' Code and name of the active right-grid row, captured when the grid is entered or a row is
    ''' inserted; UpdateJigyo compares the row's current values against these when focus leaves the
    ''' grid.
    ''' </summary>
    Private m_PreJigyoCode As String
    Private m_PreJigyoName As String
    ''' <summary>
    ''' Maps each office code to its office ID. It is filled from the loaded office table, loses
    ''' entries on row deletion and bulk replacement, and gains entries in GetDataJigyo for new
    ''' codes; no new code is given any ID that is still a value in it.
    ''' </summary>
    Private m_PreJigyoID As Hashtable
    '事業所別保険情報
    Private m_NkyJigyoHokenResultData As NkyJigyoHokenResultData
    ''' <summary>
    ''' Set True only after the insurance dialog returns and the form reloads; the close handler
    ''' uses it to choose between asking about recalculation and saving directly.
    ''' </summary>
    Private m_IsFrmNkyJigyoHokenOpened As Boolean = False
    ''' <summary>
    ''' Cleared during F8 deletion so that shtJigyoInfoSaki_LeaveCell does not recolor the left grid
    ''' or reset Modified while rows are being removed.
    ''' </summary>
    Private F8Flag As Boolean = True
    ''' <summary>
    ''' Employee count taken on the first load only; the close handler shows its recalculation
    ''' notice only when this is above zero.
    ''' </summary>
    Private m_ShainCount As Integer
    ''' <summary>
    ''' Copy of the office table as it was on the first load; DataUpdateCheck compares the saved
    ''' table against it when the form closes.
    ''' </summary>
    Private m_InitialJigyoshoData As NkyJigyoshoData
    Private m_RecalculationFlag As Boolean = False
    ''' <summary>
    ''' The load handler runs again after the insurance dialog; this flag keeps that second run from
    ''' overwriting the first-load snapshot and employee count.
    ''' </summary>
    Private m_FirstLoadFlag As Boolean = False

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

#Region "プロパティー"

    '社員数
    Public Property ShainCount() As Integer
        Get
            Return m_ShainCount
        End Get
        Set(ByVal value As Integer)
            m_ShainCount = value
        End Set
    End Property

    '初期事業所情報
    Public Property InitialJigyoshoData() As NkyJigyoshoData
        Get
            Return m_InitialJigyoshoData
        End Get
        Set(ByVal value As NkyJigyoshoData)
            m_InitialJigyoshoData = value
        End Set
    End Property

    '再計算フラグ
    ''' <remarks><c>True</c>の場合、料率、保険情報の内容、または、初期に計算が実施されたため再計算を行う</remarks>
    Public Property IsRecalculation() As Boolean
        Get
            Return m_RecalculationFlag
        End Get

        Set(ByVal value As Boolean)
            m_RecalculationFlag = value
        End Set
    End Property

#End Region

#Region "画面ロード"
    '画面ロード
    Private Sub frmNkyJigyoInfoEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each step here also acts as a reload, because btnJigyouHoken_Click calls this handler
        ' again: the lock is registered again, both grids are reinitialized, the data is fetched
        ' again, and the ID map is rebuilt from the server's current office rows.
        Try
            '排他処理
            Me.ExclusionRegist()
            '初期化
            shtJigyoInfoMoto.Controller.InitSheet()
            shtJigyoInfoSaki.Controller.InitSheet()

            'タブ挙動
            shtJigyoInfoMoto.Controller.IsCellMoveOnTab = True
            shtJigyoInfoMoto.Controller.IsMoveOnTab = True
            shtJigyoInfoSaki.Controller.IsCellMoveOnTab = True
            shtJigyoInfoSaki.Controller.IsMoveOnTab = True

            '事業所情報登録・訂正情報を取得する処理
            Dim jigyoInfoGW As New ServiceGateway.NkyJigyoInfoBussinessLogicGW
            ' One gateway call returns the client master offices, the registered offices, and the
            ' insurance and rate data; the four fields keep references to its parts for later use.
            m_NkyJigyoResultData = jigyoInfoGW.GetData(Me.UserContext)
            m_CmmKomonsakiJigyoshoInfoData = m_NkyJigyoResultData.CmmjigyoshoInfoData
            m_NkyJigyoshoData = m_NkyJigyoResultData.JigyoshoInfoData
            m_NkyHokenData = m_NkyJigyoResultData.HokenData
            m_NkyRyoritsuData = m_NkyJigyoResultData.RyoritsuData
            If Not m_FirstLoadFlag Then
                ' A Copy is stored so that the Clear and Merge calls in GetDataJigyo, which change
                ' the live office table, leave this snapshot as it was.
                Me.InitialJigyoshoData = CType(m_NkyJigyoResultData.JigyoshoInfoData.Copy, NkyJigyoshoData)
                Me.ShainCount = m_NkyJigyoResultData.ShainCount
            End If

            '事業所別保険情報をデータ有無で取り出す情報になる為、事業所別保険情報のロードも行う
            '取得料率情報を取得する処理
            Dim jigyoHokenGW As New ServiceGateway.NkyJigyoHokenBusinessLogicGW
            ' The per-office insurance result is used only by SetDataNenJigyo, where it is the
            ' first place searched for each office's column-3 value.
            m_NkyJigyoHokenResultData = jigyoHokenGW.GetData(Me.UserContext)

            '事業所を事業所IDで紐付ける
            m_PreJigyoID = New Hashtable
            ' Hashtable.Add throws on a repeated key, so two loaded office rows with the same code
            ' would stop the load here, and the catch would show the error.
            For Each oJigyoRow As NkyJigyoshoData.M_NkyJigyoshoRow In m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.Select
                m_PreJigyoID.Add(oJigyoRow.JigyoshoCode, oJigyoRow.JigyoshoID)
            Next

            '行見出し、列見出しを非表示
            shtJigyoInfoMoto.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            shtJigyoInfoSaki.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            'データセット
            Me.SetData()

            '機能ボタン設定
            DisabledFunction()

            'フォーム：事業所別保険情報を開いたフラグをFalseに設定する
            Me.m_IsFrmNkyJigyoHokenOpened = False

            'フォームロード済み
            m_FirstLoadFlag = True


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "ボタンイベント"

    '事業所追加処理
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' The right grid is put into edit state for the whole operation, and the Finally block
            ' ends it even when the copy throws.
            NkyCommon.SheetEditStrat(Nothing, shtJigyoInfoSaki)

            ' Mode 1 replaces the whole right grid with every master office after a confirmation;
            ' any other mode copies only the rows selected in the left grid.
            If optShoriMode1.Checked = True Then
                SetAllDataJigyo()
            Else
                Call GetJigyo()
            End If

            ' F5 is shown again after the copy because the button still has focus, so F5 keeps
            ' acting as the Add command.
            EnabledFunction_shtKouYakushokuInfo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtJigyoInfoSaki, False)
        End Try

    End Sub

    ''' <summary>
    ''' While the button has focus only F5 is offered, which lets the F5 key stand in for clicking
    ''' it; losing focus hides F5 again.
    ''' </summary>
    Private Sub btnAdd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.GotFocus
        Try
            Call DisabledFunction()
            Call EnabledFunction_shtKouYakushokuInfo()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.LostFocus
        Try
            Call DisabledFunction_shtKouYakushokuInfo()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnJigyouHoken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJigyouHoken.Click

        ' Validation and save both have to pass before the lock is released and the dialog opens.
        ' A False result sets returnError, so the Finally block keeps the lock and the Exit Sub
        ' ends the handler. If one of them throws instead, the error is shown, returnError stays
        ' False, and the lock is released and the dialog opens anyway.
        Try
            Dim returnError As Boolean
            Try
                'shtJigyoinfosakiをValidate
                If ValidatedShtJigyoInfoSaki() = False Then
                    returnError = True
                    Exit Sub
                End If


                '事業所情報登録・訂正情報を保存する処理
                If Me.FormSave(True) = False Then
                    returnError = True
                    Exit Sub
                End If
            Catch ex As Exception
                NkyCommon.ShowExceptionMessage(ex)
            Finally
                If Not returnError Then
                    '排他解除
                    Me.ExclusionRelease()
                End If
            End Try

            ' DirectCast throws if the parent form is not frmNkyBasicInfoEntry; the outer catch
            ' then shows the error and the dialog does not open.
            Dim formHoken As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)
            '事業所情報登録・訂正情報を取得する処理
            '2011/01/21 SCREEN項目移行
            Dim hokenData1 As NkyHokenData = Me.m_NkyJigyoResultData.HokenData
            Dim ryoritsuInfo1 As NkyRyoritsuData = Me.m_NkyJigyoResultData.RyoritsuData
            ' The holder passes the current insurance and rate data sets and the parent form into
            ' the modal dialog, and its properties are read back after the dialog closes.
            Dim formData1 As New NkyJigyoHokenDataHolder
            formData1.ParentForm = formHoken
            formData1.HokenInfo = hokenData1
            formData1.RyoritsuInfo = ryoritsuInfo1

            '2011/01/21 SCREEN項目移行
            FormController.Instance.ShowDialog(New frmNkyJigyoHoken, Me, formData1)

            Me.m_NkyJigyoResultData.HokenData = formData1.HokenInfo
            Me.m_NkyJigyoResultData.RyoritsuData = formData1.RyoritsuInfo
            ' Running the load handler again fetches everything from the server again, registers
            ' the lock released above, and rebuilds both grids and the ID map.
            frmNkyJigyoInfoEntry_Load(sender, e)

            'フォーム：事業所別保険情報を開いたフラグをTrueに設定する
            Me.m_IsFrmNkyJigyoHokenOpened = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "機能ボタン処理"

    'ガイドより追加処理
    Private Sub frmNkyJigyoInfoEntry_F5KeyDown() Handles Me.F5KeyDown
        Try
            ' Redraw is switched off before the enabled check, so the Finally block is what turns
            ' it back on when the key is disabled as well.
            shtJigyoInfoSaki.Redraw = False
            If uclBaseFunction.F5Enabled = False Then Exit Sub

            'エラークリア
            For C As Integer = 0 To shtJigyoInfoSaki.MaxRows - 1
                shtJigyoInfoSaki.Controller.ClearCellError(New Position(0, C))
            Next

            If optShoriMode1.Checked Then
                SetAllDataJigyo()
            Else
                Call GetJigyo()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtJigyoInfoSaki.Redraw = True
        End Try
    End Sub

    '行追加処理
    Private Sub frmNkyJigyoInfoEntry_F6KeyDown() Handles Me.F6KeyDown
        Try
            If uclBaseFunction.F6Enabled = False Then Exit Sub

            'エラークリア
            For C As Integer = 0 To shtJigyoInfoSaki.MaxRows - 1
                shtJigyoInfoSaki.Controller.ClearCellError(New Position(0, C))
            Next

            ' AddFlexibleRow returns the new row's index, or a negative value when nothing was
            ' added, and the cursor moves only in the first case.
            Dim addRowIndexNo As Integer = NkyCommon.AddFlexibleRow(Me.btnAffirmation, shtJigyoInfoSaki, 1)

            If 0 <= addRowIndexNo Then
                'カーソルを新規行に移動
                shtJigyoInfoSaki.ActivePosition = New Position(0, addRowIndexNo)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '行挿入処理
    Private Sub frmNkyJigyoInfoEntry_F7KeyDown() Handles Me.F7KeyDown
        Try
            If uclBaseFunction.F7Enabled = False Then Exit Sub
            'エラークリア
            For C As Integer = 0 To shtJigyoInfoSaki.MaxRows - 1
                shtJigyoInfoSaki.Controller.ClearCellError(New Position(0, C))
            Next

            Dim insartRowIndexNo As Integer = NkyCommon.InsertFlexibleRow(Me.btnAffirmation, shtJigyoInfoSaki, 1)

            ' The inserted row becomes the baseline for UpdateJigyo, so filling it in is treated
            ' as a change from empty to filled.
            SetPreJigyoData()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '行削除処理
    Private Sub frmNkyJigyoInfoEntry_F8KeyDown() Handles Me.F8KeyDown
        Try
            If uclBaseFunction.F8Enabled = False Then Exit Sub

            NkyCommon.SheetEditStrat(Nothing, shtJigyoInfoSaki)

            '初期化
            For C As Integer = 0 To shtJigyoInfoSaki.MaxRows - 1
                shtJigyoInfoSaki.Controller.ClearCellError(New Position(0, C))
            Next
            Dim startRowIndexNo As Integer
            Dim i As Integer = 0

            Dim arr_StartRowIndexNo As New ArrayList
            Dim iCnt As Integer = 0
            ' The selected blocks are read before the confirmation message, so the rows deleted
            ' are those selected when F8 was pressed.
            Dim ranges As Range() = shtJigyoInfoSaki.GetBlocks(BlocksType.Normal)
            '確認メッセージ
            '「データの削除を行いますが、よろしいですか？」
            If UIUtil.ShowMessage(Me.UserContext, "Nky_Con_SelectedRowDelete", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            Me.F8Flag = False

            ' Overlapping selections would list a row twice; keying a Hashtable by the row number
            ' keeps each row once. For example, blocks covering rows 2-4 and 3-5 give 2, 3, 4 and
            ' 5.
            Dim hs As New Hashtable
            '配列生成(重複排除)
            For Each ran As Range In ranges
                For R As Integer = ran.TopRow To ran.BottomRow

                    If Not hs.ContainsKey(R.ToString) Then
                        hs.Add(R.ToString, DBNull.Value)
                        i = NullReplace.NInt(R)
                        arr_StartRowIndexNo.Add(i)
                    End If
                Next
            Next

            '降順にソート
            Dim sf1, sf2 As Integer
            ' An exchange sort puts the row numbers in descending order, so deleting a lower row
            ' never shifts one still waiting to be deleted. For example, [2, 5, 3] becomes [5, 3,
            ' 2].
            iCnt = 0
            For sf1 = 0 To arr_StartRowIndexNo.Count - 2
                For sf2 = sf1 + 1 To arr_StartRowIndexNo.Count - 1
                    If NullReplace.NInt(arr_StartRowIndexNo(sf1)) < NullReplace.NInt(arr_StartRowIndexNo(sf2)) Then
                        iCnt = NullReplace.NInt(arr_StartRowIndexNo(sf1))
                        arr_StartRowIndexNo(sf1) = NullReplace.NInt(arr_StartRowIndexNo(sf2))
                        arr_StartRowIndexNo(sf2) = iCnt
                    End If
                Next
            Next

            '保持されている全事業所IDから削除対象行の事業所コードを削除する
            'そうすることで、残った事業所IDがフォーム保存されるときに
            'データのないものとして、選択可能になる

            For s5 As Integer = 0 To arr_StartRowIndexNo.Count - 1
                ' DeleteRows works on the active row, so each target is made active first, and its
                ' code is read before the row disappears.
                shtJigyoInfoSaki.ActivePosition = New Position(0, NullReplace.NInt(arr_StartRowIndexNo(s5)))
                Dim ItemNo5 As Integer = NullReplace.NInt(shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, NullReplace.NInt(arr_StartRowIndexNo(s5)))))
                ' Dropping the code from the ID map means GetDataJigyo no longer reserves that ID,
                ' and a different code added later can receive it.
                If Me.m_PreJigyoID.Contains(ItemNo5) Then Me.m_PreJigyoID.Remove(ItemNo5)

                'データの削除処理
                startRowIndexNo = NkyCommon.DeleteRows(False, btnAffirmation, shtJigyoInfoSaki, 1, 18, True)
            Next


            Me.F8Flag = True

            '「データがなくなった時」を考慮し、データがなくなればフォーマットをかける
            If startRowIndexNo = 0 Then
                shtJigyoInfoSaki.Controller.InitSheet()
            End If

            If 0 <= startRowIndexNo Then
                Call IsAdditionColor()
                'カーソルを削除された行の一つ下の行に移動
                shtJigyoInfoSaki.ActivePosition = New Position(0, startRowIndexNo)
                shtJigyoInfoSaki.Focus()
            End If

            Dim Ipos As Position = shtJigyoInfoSaki.ActivePosition
            'A列へ移動時、エラー情報が残る事があったため追加
            If Ipos.Column = 0 Or shtJigyoInfoSaki.ActivePosition.Column = 3 Then
                Call ShtErrorClear()
            End If

            '行削除後、新しいカーソルセルへ移動する
            shtJigyoInfoSaki.KeyAction(KeyAction.NextCellByTabKey)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtJigyoInfoSaki, False)
        End Try
    End Sub

    'プレビュー処理
    Private Sub frmNkyJigyoInfoEntry_F9KeyDown() Handles Me.F9KeyDown
        Dim reportCtrl As New ReportController(Me)
        Dim rdf As New OutputInfoCollection
        Dim NkyJigyoResultDataWork As New DataSet
        Dim iCnt As Integer
        Dim dr As DataRow
        Try
            ' Focus moves to btnAffirmation first; if the right grid had focus, its Leave handler
            ' runs before any grid values are read.
            btnAffirmation.Focus()
            'シートの編集状態を開始
            NkyCommon.SheetEditStrat(Nothing, shtJigyoInfoSaki)

            ' An early exit here still passes through Finally, which ends grid editing and
            ' disposes the work data set.
            If uclBaseFunction.F9Enabled = False Then Exit Sub

            'すべての項目に入力チェック
            If Me.ValidatedShtJigyoInfoSaki = False Then Exit Sub

            With m_NkyJigyoResultData

                ' With no common rows, the data comes from GetDataJigyo, which rebuilds the live
                ' office table, renumbers IDs and aligns insurance and rate rows in memory before
                ' the copy. An empty ZentaiRyoritsu column is then added for the report.
                If .CommonData.Tables(0).Rows.Count = 0 Then
                    '事業所情報取得
                    Me.GetDataJigyo()
                    '事業所情報登録・訂正情報を取得する処理
                    NkyJigyoResultDataWork = Me.m_NkyJigyoResultData.JigyoshoInfoData.Copy
                    '全体料率をつくる

                    NkyJigyoResultDataWork.Tables(0).Columns.Add("ZentaiRyoritsu")

                Else
                    '表示されている事業所情報をつくる
                    NkyJigyoResultDataWork.Tables.Add(.CommonData.Tables(0).Copy)
                    ' Only the schema of the common table is kept; its rows are replaced with what
                    ' the grid shows. Rows with an empty code are skipped because
                    ' beforeRowJigyoCode is always empty, and column 3 is converted with NDec.
                    NkyJigyoResultDataWork.Tables(0).Clear()
                    For iCnt = 0 To shtJigyoInfoSaki.Rows.Count - 1
                        Dim beforeRowJigyoCode As String = String.Empty
                        If beforeRowJigyoCode.Equals(NullReplace.NStr(shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, iCnt)))) = True Then
                            Continue For
                        End If
                        dr = NkyJigyoResultDataWork.Tables(0).NewRow
                        dr.Item("JigyoshoCode") = shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, iCnt))
                        dr.Item("JigyoshoName") = shtJigyoInfoSaki.Controller.GetDBValue(New Position(1, iCnt))
                        dr.Item("JigyoshoHyojiName") = shtJigyoInfoSaki.Controller.GetDBValue(New Position(2, iCnt))
                        dr.Item("ZentaiRyoritsu") = NullReplace.NDec(shtJigyoInfoSaki.Controller.GetDBValue(New Position(3, iCnt)))
                        NkyJigyoResultDataWork.Tables(0).Rows.Add(dr)
                    Next iCnt

                End If
            End With

            '事業所情報プレビュー
            rdf.add(UserContext, "NkyJigyoEdit", 1, ReportSyurui.Preview, NkyJigyoResultDataWork, Nothing)

            ' The report is sent to preview only; the work data set is disposed in Finally once
            ' ReportStart returns.
            reportCtrl.ReportStart(UserContext, OutputSyurui.Preview, PrintSyurui.Skin, False, rdf, False, False)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtJigyoInfoSaki, False)

            NkyJigyoResultDataWork.Dispose()
            NkyJigyoResultDataWork = Nothing

            reportCtrl = Nothing
            rdf = Nothing
        End Try
    End Sub

#End Region


    '2010/09/02 正常ログ処理　begin
#Region "終了イベント"
    Private Sub frmNkyJigyoInfoEntry_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Any failing step sets e.Cancel, which keeps the form open and also keeps the lock,
        ' because the Finally block releases the lock only when the close goes ahead.
        Try

            '画面の全項目をチェック
            'すべての項目に入力チェック
            If Me.ValidatedShtJigyoInfoSaki = False Then
                e.Cancel = True
                Exit Sub
            End If

            ' The recalculation question is asked only if the insurance dialog was opened in this
            ' session. A No answer saves without recalculation; any other answer saves with it and
            ' sets IsRecalculation. With no dialog opened, the save includes recalculation and
            ' IsRecalculation is False.
            If m_IsFrmNkyJigyoHokenOpened = True Then
                '2011/01/24 フラグに関する修正 begin
                '確認メッセージ
                '「事業所別保険情報を変更した為、複数事業所ガイドにて再計算を行う必要があります。」
                '「前回の試算結果を排除する場合は、複数事業所ガイドにて再計賞を行って下さい。」
                '「事業所別保険情報ガイドへ遷移しますか？」
                If UIUtil.ShowMessage(Me.UserContext, "Nky_Con_RyoritsuUpdate", "", "", "", "", "", "") = Windows.Forms.DialogResult.No Then
                    If Me.FormSave(False) = False Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    IsRecalculation = False
                Else
                    IsRecalculation = True
                    '保存処理
                    If Me.FormSave(True) = False Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If

            Else
                IsRecalculation = False
                '保存処理
                If Me.FormSave(True) = False Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If


            '事業所情報登録・訂正情報か、事業所別保険情報、料率情報に変更があった場合は再計算を促す
            If Me.DataUpdateCheck OrElse Me.IsRecalculation Then
                '情報メッセージ
                '「複数事業所ガイドにて全事業所に対して計算を行って下さい。」
                If Me.ShainCount > 0 Then
                    ' DataUpdateCheck runs after FormSave, so it compares the first-load snapshot
                    ' with the table just rebuilt from the grid. The notice appears only when
                    ' something changed or recalculation was requested, and only if the employee
                    ' count is above zero.
                    Call UIUtil.ShowMessage(Me.UserContext, "Nky_Inf_ReCalculate", "", "", "", "", "", "")
                End If
            End If


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' This also runs after a caught exception, because e.Cancel is still False then, so an
            ' error during close releases the lock and the form closes.
            If e.Cancel = False Then
                'フォームクローズによる排他解除
                Me.ExclusionRelease()
            End If
        End Try

    End Sub
#End Region

#Region "保存処理"

    ''' <summary>
    ''' Returns False when GetDataJigyo, the server save or the recalculation throws. The error is
    ''' shown here.
    ''' </summary>
    Private Function FormSave(Optional ByVal keisanFlg As Boolean = True) As Boolean
        ' The in-memory tables are rebuilt before anything is sent. An exception in GetDataJigyo,
        ' such as a code that Convert.ToInt32 cannot parse, therefore stops the save before the
        ' gateway is called, but the tables may already be partly rebuilt.
        Try


            '事業所情報を取得
            Me.GetDataJigyo()
            '事業所情報登録・訂正情報を保存する処理
            Me.SetDataNkyJigyoInfoBusinessLogic(keisanFlg)
            Return True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds the office table from the right grid, then gives each office its ID. A code already
    ''' in the map keeps its ID together with its existing insurance and rate rows; any other code
    ''' receives the lowest free ID and default rows. Insurance and rate rows with a non-zero ID
    ''' that matches no office are dropped.
    ''' </summary>
    Private Sub GetDataJigyo()
        Dim m_NkyHokenData As NkyHokenData
        Dim m_Err_NoSaveDrs() As DataRow
        Dim m_NkyRyoritsuData As NkyRyoritsuData
        Dim ItemNo1 As String
        Dim ItemNo2 As String
        Dim ItemNo3 As String
        Dim i As Integer
        Dim b_JigyoNo As Integer = 1
        Dim b_RowCnt As Integer
        Dim m_HokenData As NkyHokenData.M_NkyHokenRow()
        Dim m_RyoritsuData As NkyRyoritsuData.M_NkyRyoritsuRow()

        ' The table is rebuilt from scratch, with provisional IDs 1, 2, 3 and so on in grid order.
        ' Rows whose code is blank are skipped and do not use up a number.
        Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.Clear()

        For i = 0 To shtJigyoInfoSaki.Rows.Count - 1
            ItemNo1 = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd
            ItemNo2 = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd
            ItemNo3 = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd

            Dim objJijyoshoRow As NkyJigyoshoData.M_NkyJigyoshoRow
            If String.Empty.Equals(ItemNo1.Trim) = False Then
                objJijyoshoRow = Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.NewM_NkyJigyoshoRow

                With objJijyoshoRow
                    .NJimushoID = Me.UserContext.JimushoID
                    .NNaibuID = Me.UserContext.Komonsaki.NaibuID
                    .NJigyoshoID = b_JigyoNo
                    .NStartYmd = "00000000"
                    .NEndYmd = "99999999"
                    ' The code is stored as an integer, so a value that is not numeric throws
                    ' FormatException here, and FormSave reports it.
                    .NJigyoshoCode = Convert.ToInt32(ItemNo1)
                    If String.Empty.Equals(ItemNo2) = True Then
                        .NJigyoshoName = DBNull.Value
                    Else
                        .NJigyoshoName = ItemNo2
                    End If
                    If String.Empty.Equals(ItemNo3) = True Then
                        .NJigyoshoHyojiName = DBNull.Value
                    Else
                        .NJigyoshoHyojiName = ItemNo3
                    End If
                End With

                Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.AddM_NkyJigyoshoRow(objJijyoshoRow)

                b_JigyoNo = b_JigyoNo + 1

            End If

        Next i


        Dim m_OkNoSaveDs As New DataSet

        '事業所DTを退避
        m_OkNoSaveDs.Merge(Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho)
        '事業所DTをクリア
        Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.Clear()
        '事業所IDでソートして再インポート
        Me.m_NkyJigyoResultData.JigyoshoInfoData.Merge(m_OkNoSaveDs.Tables(0).Select(String.Empty, "JigyoshoID"))
        '↑バグ回避の為に一度鍵外し↓　これは不味い
        Dim bw_OldPrim As DataColumn() = Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.PrimaryKey
        ' The key is taken off while IDs are rewritten in the loop below and put back at the end.
        ' If the key includes JigyoshoID, this stops a row that takes an ID still held
        ' provisionally by another row from breaking the constraint partway.
        Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.PrimaryKey = Nothing

        '事業所IDループ用変数を初期化
        b_RowCnt = 1

        '事業所DTが整ったので矛盾がない状態を保つためIDを再採番する

        '保険・料率データも事業所同様の整理を行う

        '事業所コード以外のデータを残しておく（上記の問題回避のため）
        m_NkyHokenData = CType(Me.m_NkyJigyoResultData.HokenData.Copy, NkyHokenData)
        m_NkyRyoritsuData = CType(Me.m_NkyJigyoResultData.RyoritsuData.Copy, NkyRyoritsuData)

        m_NkyHokenData.M_NkyHoken.PrimaryKey = Nothing
        m_NkyRyoritsuData.M_NkyRyoritsu.PrimaryKey = Nothing

        ' Select returns an array, so rows can be removed from the table while looping over it;
        ' rows with JigyoshoID 0 are left in place.
        For Each HokenRowWK As NkyHokenData.M_NkyHokenRow In Me.m_NkyJigyoResultData.HokenData.M_NkyHoken.Select("JigyoshoID <> '0'")
            Me.m_NkyJigyoResultData.HokenData.M_NkyHoken.RemoveM_NkyHokenRow(HokenRowWK)
        Next
        For Each RyoritsuRowWK As NkyRyoritsuData.M_NkyRyoritsuRow In Me.m_NkyJigyoResultData.RyoritsuData.M_NkyRyoritsu.Select("JigyoshoID <> '0'")
            Me.m_NkyJigyoResultData.RyoritsuData.M_NkyRyoritsu.RemoveM_NkyRyoritsuRow(RyoritsuRowWK)
        Next

        For Each JigyoRowWK As NkyJigyoshoData.M_NkyJigyoshoRow In Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho

            '前に出力された事業所IDは使用しない
            While Me.m_PreJigyoID.ContainsValue(b_RowCnt)
                b_RowCnt = b_RowCnt + 1
            End While

            If Me.m_PreJigyoID.Contains(JigyoRowWK.JigyoshoCode) Then
                '前に出力された事業所コードが存在する場合
                '事業所IDを再割り当てする
                JigyoRowWK.JigyoshoID = NullReplace.NInt(Me.m_PreJigyoID.Item(JigyoRowWK.JigyoshoCode))

                '保険、料率データも取得する
                m_HokenData = CType(m_NkyHokenData.M_NkyHoken.Select(String.Format("JigyoshoID = {0}", JigyoRowWK.JigyoshoID)), NkyHokenData.M_NkyHokenRow())
                m_RyoritsuData = CType(m_NkyRyoritsuData.M_NkyRyoritsu.Select(String.Format("JigyoshoID = {0}", JigyoRowWK.JigyoshoID)), NkyRyoritsuData.M_NkyRyoritsuRow())

                If m_HokenData.Length > 0 Then
                    '保険データがある場合は引き継ぐ
                    Me.m_NkyJigyoResultData.HokenData.M_NkyHoken.ImportRow(m_HokenData(0))
                Else
                    Me.m_NkyJigyoResultData.HokenData = CreateHoken(Me.UserContext, JigyoRowWK.JigyoshoID, Me.m_NkyJigyoResultData.HokenData)
                End If

                If m_RyoritsuData.Length > 0 Then
                    '料率データがある場合は引き継ぐ
                    Me.m_NkyJigyoResultData.RyoritsuData.M_NkyRyoritsu.ImportRow(m_RyoritsuData(0))
                Else
                    Me.m_NkyJigyoResultData.RyoritsuData = CreateRyoritsu(Me.UserContext, JigyoRowWK.JigyoshoID, Me.m_NkyJigyoResultData.RyoritsuData)
                End If

            Else
                '前に出力された事業所コードが存在しない場合
                JigyoRowWK.JigyoshoID = b_RowCnt
                '保険データ、料率データを事業所IDで新規作成する
                Me.m_NkyJigyoResultData.HokenData = CreateHoken(Me.UserContext, b_RowCnt, Me.m_NkyJigyoResultData.HokenData)
                Me.m_NkyJigyoResultData.RyoritsuData = CreateRyoritsu(Me.UserContext, b_RowCnt, Me.m_NkyJigyoResultData.RyoritsuData)
                ' Recording the new code here is what makes the while loop above skip this ID for
                ' the offices that come later.
                Me.m_PreJigyoID.Add(JigyoRowWK.JigyoshoCode, b_RowCnt)
            End If
        Next

        ' A last pass drops any non-zero-ID insurance or rate row whose ID has no office row,
        ' which leaves every non-zero row tied to an office.
        For Each HokenRowWK As NkyHokenData.M_NkyHokenRow In Me.m_NkyJigyoResultData.HokenData.M_NkyHoken.Select
            m_Err_NoSaveDrs = Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.Select(String.Format("JigyoshoID = {0}", HokenRowWK.JigyoshoID))
            If HokenRowWK.JigyoshoID <> 0 AndAlso m_Err_NoSaveDrs.Length <= 0 Then
                Me.m_NkyJigyoResultData.HokenData.M_NkyHoken.RemoveM_NkyHokenRow(HokenRowWK)
            End If
        Next

        For Each RyoritsuRowWK As NkyRyoritsuData.M_NkyRyoritsuRow In Me.m_NkyJigyoResultData.RyoritsuData.M_NkyRyoritsu.Select
            m_Err_NoSaveDrs = Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.Select(String.Format("JigyoshoID = {0}", RyoritsuRowWK.JigyoshoID))
            If RyoritsuRowWK.JigyoshoID <> 0 AndAlso m_Err_NoSaveDrs.Length <= 0 Then
                Me.m_NkyJigyoResultData.RyoritsuData.M_NkyRyoritsu.RemoveM_NkyRyoritsuRow(RyoritsuRowWK)
            End If
        Next

        ' The saved key is set again; DataTable refuses a key whose values are not unique, so
        ' duplicate IDs would throw here.
        Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.PrimaryKey = bw_OldPrim
    End Sub

    Private Sub SetDataNkyJigyoInfoBusinessLogic(ByVal keisanFlg As Boolean)
        Try
            Dim nkyjigyoGW As New ServiceGateway.NkyJigyoInfoBussinessLogicGW
            '画面から取得したデータを設定する
            nkyjigyoGW.SetData(Me.UserContext, Me.m_NkyJigyoResultData)
            nkyjigyoGW = Nothing

            If keisanFlg Then
                '全てが保存された後に計算が実行されないと「複数事業所ガイドで改めて計算を実施して、保険選択を行って下さい」のメッセージが表れる為该当ケース以外にも抑止する
                Dim calcRyoritsu As New ServiceGateway.NkyShahoCalcLogicGW '事業所情報更新後の料率再計算

                calcRyoritsu.CalcRyoritsu(Me.UserContext, 0)

                calcRyoritsu = Nothing

            End If


        Catch ex As Exception
            ' Errors are thrown again to FormSave, which shows them and returns False, so its
            ' callers can cancel the close or skip the dialog.
            Throw
        End Try
    End Sub

#End Region

#Region "シートイベント"
    Private Sub shtJigyoInfoMoto_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtJigyoInfoMoto.Enter
        Try

            ' Shift+Tabキーの時
            If Me.LastKeyData = (Keys.Shift Or Keys.Tab) Then
                ' 表示されている部分の最右列にカーソルを移動する。
                Dim MaxCol As Integer = shtJigyoInfoMoto.MaxColumns - 1
                While shtJigyoInfoMoto.Columns(MaxCol).Hidden = True
                    MaxCol = MaxCol - 1
                End While
                shtJigyoInfoMoto.ActivePosition = New Position(MaxCol, shtJigyoInfoMoto.MaxRows - 1)

            Else
                ' Tabキーの時
                If Me.LastKeyData = Keys.Tab Then
                    ' 表示されている部分の最左上列にカーソルを移動する。
                    shtJigyoInfoMoto.ActivePosition = New Position(0, 0)
                End If

            End If

            Call Me.ClearLastKey()

            ' Entering the left grid offers F5 only, since copying from the master is its only
            ' function-key action.
            EnabledFunction_shtKouYakushokuInfo()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtJigyoInfoSaki_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtJigyoInfoSaki.Enter
        Try
            ' Shift+Tabキーの時
            If Me.LastKeyData = (Keys.Shift Or Keys.Tab) Then
                ' 表示されている部分の最右列にカーソルを移動する。
                Dim MaxCol As Integer = shtJigyoInfoSaki.MaxColumns - 1
                While shtJigyoInfoSaki.Columns(MaxCol).Hidden = True
                    MaxCol = MaxCol - 1
                End While
                shtJigyoInfoSaki.ActivePosition = New Position(MaxCol, shtJigyoInfoSaki.MaxRows - 1)
            Else
                ' Tabキーの時
                If Me.LastKeyData = Keys.Tab Then
                    ' 表示されている部分の最左上列にカーソルを移動する。
                    shtJigyoInfoSaki.ActivePosition = New Position(0, 0)
                End If
            End If

            Call Me.ClearLastKey()
            ' Clearing every key and then enabling F6 to F8 leaves F5 off while the right grid has
            ' focus.
            Call Me.DisabledFunction()
            Call Me.EnabledFunction()
            'F5の為事前に事業所コードを取得する
            SetPreJigyoData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' TAB1が離れた時の処理
    ''' </summary>
    Private Sub shtJigyoInfoMoto_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles shtJigyoInfoMoto.Leave
        Try
            Call Me.DisabledFunction()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtJigyoInfoSaki_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles shtJigyoInfoSaki.Leave
        Try
            shtJigyoInfoMoto.Redraw = False
            shtJigyoInfoSaki.Redraw = False
            ' When the grid was edited, the left grid's highlights are recomputed and Modified is
            ' reset, so the same edit is not handled twice by LeaveCell or by this handler.
            If shtJigyoInfoSaki.Modified Then
                '2010/10/23　追加ボタン押下時のシートの編集状態を開始の制御処理を追加 begin
                NkyCommon.SheetEditStrat(Nothing, shtJigyoInfoMoto)
                '2010/10/23 end
                Call Me.IsAdditionColor()
                'データが変わったのを通知
                shtJigyoInfoSaki.Modified = False
            End If
            Call DisabledFunction()

            'shtJigyoinfomotoに選択した情報を入力
            UpdateJigyo()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '2010/08/20　正常ログ処理　end
            NkyCommon.SheetEditEnd(shtJigyoInfoMoto, False)
            shtJigyoInfoMoto.Redraw = True
            shtJigyoInfoSaki.Redraw = True
        End Try
    End Sub

    Private Sub shtJigyoInfoSaki_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtJigyoInfoSaki.LeaveCell
        ' F8Flag is False during deletion, and then this handler does nothing. Otherwise only
        ' column-0 edits cause the left grid to be recolored.
        If Me.F8Flag Then
            Select Case shtJigyoInfoSaki.ActivePosition.Column
                Case 0
                    If shtJigyoInfoSaki.Modified = True Then
                        shtJigyoInfoMoto.Redraw = False
                        Call Me.IsAdditionColor()
                        shtJigyoInfoMoto.Redraw = True
                        'データが変わったのを通知
                        shtJigyoInfoSaki.Modified = False
                    End If
            End Select
        End If
    End Sub

    Private ReadOnly Property KomonsakiJigyoshoInfo() As CmmKomonsakiJigyoshoInfoData.M_CmmKomonsakiJigyoshoInfoRow()
        Get
            ' Each access runs a new Select sorted by code, so an index into the result means
            ' position in code order, not table order.
            Return CType(m_CmmKomonsakiJigyoshoInfoData.M_CmmKomonsakiJigyoshoInfo.Select(String.Empty, "JigyoshoCode"), CmmKomonsakiJigyoshoInfoData.M_CmmKomonsakiJigyoshoInfoRow())
        End Get
    End Property

    Private ReadOnly Property JigyoshoData() As NkyJigyoshoData.M_NkyJigyoshoRow()
        Get
            ' Returns rows sorted by code, so SetDataNenJigyo fills the right grid in code order.
            Return CType(m_NkyJigyoshoData.M_NkyJigyosho.Select(String.Empty, "JigyoshoCode"), NkyJigyoshoData.M_NkyJigyoshoRow())
        End Get
    End Property

#End Region

#Region "機能ボタン制御"

    Private Sub EnabledFunction()
        ' Every key helper does nothing when the function bar is not present.
        If Not IsNothing(uclBaseFunction) Then

            ' F6
            uclBaseFunction.F6KeyText = "行追加"
            uclBaseFunction.F6Enabled = True
            ' F7
            uclBaseFunction.F7KeyText = "行挿入"
            uclBaseFunction.F7Enabled = True
            ' F8
            uclBaseFunction.F8KeyText = "行削除"
            uclBaseFunction.F8Enabled = True
        End If
    End Sub

    Private Sub EnabledFunction_shtKouYakushokuInfo()
        If Not IsNothing(uclBaseFunction) Then
            uclBaseFunction.F5KeyText = "ガイドより追加"
            uclBaseFunction.F5Enabled = True
        End If
    End Sub

    Private Sub DisabledFunction()
        ' Clears the labels and turns off all of F5 to F8; the Enter handlers call this first and
        ' then turn on the keys they need.
        If Not IsNothing(uclBaseFunction) Then
            ' F5
            uclBaseFunction.F5KeyText = String.Empty
            uclBaseFunction.F5Enabled = False
            ' F6
            uclBaseFunction.F6KeyText = String.Empty
            uclBaseFunction.F6Enabled = False
            ' F7
            uclBaseFunction.F7KeyText = String.Empty
            uclBaseFunction.F7Enabled = False
            ' F8
            uclBaseFunction.F8KeyText = String.Empty
            uclBaseFunction.F8Enabled = False
        End If
    End Sub

    Private Sub DisabledFunction_shtKouYakushokuInfo()
        If Not IsNothing(uclBaseFunction) Then
            uclBaseFunction.F5KeyText = String.Empty
            uclBaseFunction.F5Enabled = False
        End If
    End Sub

#End Region

#Region "データの設定処理"

    Private Sub SetData()
        ' Left grid first: IsAdditionColor at the end of SetDataNenJigyo matches right-grid codes
        ' against left-grid codes.
        Me.SetDataKomonBumon()
        Me.SetDataNenJigyo()
    End Sub
#End Region

#Region "顧問事業所データ"
    Private Sub SetDataKomonBumon()
        Dim i As Integer
        Dim GridLen As Integer
        GridLen = Me.KomonsakiJigyoshoInfo.Length
        ' With no master rows the method returns before clearing, so the left grid keeps whatever
        ' it held before.
        If GridLen <= 0 Then Exit Sub
        Call NkyCommon.SheetEditStrat(Nothing, shtJigyoInfoMoto)
        shtJigyoInfoMoto.Clear(New Range(0, 0, shtJigyoInfoMoto.MaxColumns - 1, shtJigyoInfoMoto.MaxRows - 1), DataTransferMode.Value)

        ' The grid grows only when it is too short. Rows from index 18 up receive row 0's formulas
        ' and height, and the sheet is then initialized again.
        If shtJigyoInfoMoto.MaxRows < GridLen Then
            shtJigyoInfoMoto.MaxRows = GridLen
            For CopyRow As Integer = 18 To shtJigyoInfoMoto.MaxRows - 1
                'コピー元貼付先
                shtJigyoInfoMoto.Copy(New Range(0, 0, 0, 0), New Position(0, CopyRow), DataTransferMode.Formula)
                shtJigyoInfoMoto.Copy(New Range(0, 0, 1, 0), New Position(0, CopyRow), DataTransferMode.Formula)
                shtJigyoInfoMoto.Rows(CopyRow).Height = shtJigyoInfoMoto.Rows(0).Height
            Next
            Call shtJigyoInfoMoto.Controller.InitSheet()
        End If


        If 0 < GridLen Then
            For i = 0 To GridLen - 1
                ' Values are written in code order, the same order that SetAllDataJigyo and
                ' GetJigyo rely on when they pair left-grid rows with master rows.
                shtJigyoInfoMoto.Controller.SetDBValue(New Position(0, i), Me.KomonsakiJigyoshoInfo(i).NJigyoshoCode)
                shtJigyoInfoMoto.Controller.SetDBValue(New Position(1, i), Me.KomonsakiJigyoshoInfo(i).NJigyoshoName)
            Next
        End If

        Call NkyCommon.SheetEditEnd(shtJigyoInfoMoto, False)
    End Sub
#End Region

#Region "年度事業所"
    Private Sub SetDataNenJigyo()
        Dim i As Integer
        Dim ItemNo1 As String

        '2011/01/19 「プレビューエラーが発生する」の問題の修正 begin
        NkyCommon.ChangeSheetMaxRowStrat(shtJigyoInfoSaki, Me.m_NkyJigyoshoData.M_NkyJigyosho.Count, 18)
        '2011/01/19 「プレビューエラーが発生する」の問題の修正 end

        If 0 < Me.m_NkyJigyoshoData.M_NkyJigyosho.Count Then
            For i = 0 To Me.m_NkyJigyoshoData.M_NkyJigyosho.Count - 1

                ItemNo1 = NullReplace.NStr(JigyoshoData(i).NJigyoshoCode)

                With JigyoshoData(i)
                    shtJigyoInfoSaki.Controller.SetDBValue(New Position(0, i), .NJigyoshoCode)
                    shtJigyoInfoSaki.Controller.SetDBValue(New Position(1, i), .NJigyoshoName)
                    shtJigyoInfoSaki.Controller.SetDBValue(New Position(2, i), .NJigyoshoHyojiName)

                    '料率テーブルに事業所があればデータを表示
                    If m_NkyJigyoshoData.Tables(0).Select("JigyoshoCode = " & ItemNo1).Length > 0 Then
                        Dim NkyJigyoId As String = NullReplace.NStr(m_NkyJigyoshoData.Tables(0).Select("JigyoshoCode = " & ItemNo1)(0).Item(2))

                        If m_NkyJigyoHokenResultData.CommonData.Tables(0).Select("JigyoshoID = " & NkyJigyoId).Length > 0 Then

                            Dim NkyJigyoshoprintname As String = NullReplace.NStr(Me.m_NkyJigyoHokenResultData.CommonData.Tables(0).Select("JigyoshoID = " & NkyJigyoId)(0).Item(48))
                            shtJigyoInfoSaki.Controller.SetDBValue(New Position(3, i), NkyJigyoshoprintname)

                        ElseIf Me.m_NkyJigyoResultData.RyoritsuData.Tables(0).Select("JigyoshoID = " & NkyJigyoId).Length > 0 Then
                            shtJigyoInfoSaki.Controller.SetDBValue(New Position(3, i), Me.m_NkyJigyoResultData.RyoritsuData.Tables(0).Select("JigyoshoID = " & NkyJigyoId)(0).Item(8))
                        End If
                    End If
                End With
            Next
        End If
        ' Marks the left-grid offices that are now on the right grid.
        Call IsAdditionColor()

        '2011/01/19 「プレビューエラーが発生する」の問題の修正 begin
        NkyCommon.ChangeSheetMaxRowEnd(shtJigyoInfoSaki)
        '2011/01/19 「プレビューエラーが発生する」の問題の修正 end

    End Sub
#End Region

#Region "複数事業所ガイド処理"
    ''' <summary>
    ''' Copies every non-empty row in the left grid's selected blocks to the right grid,
    ''' highlighting each one, and skips any pair whose code and name are already there.
    ''' </summary>
    Private Sub GetJigyo()
        Dim blocks As Range()
        Dim ItemNo1 As String
        Dim ItemNo2 As String
        Dim INum As Integer
        Dim startRowIndexNo As Integer

        blocks = Me.shtJigyoInfoMoto.GetBlocks(BlocksType.Normal)

        '行追加の始まる位置を初期化
        startRowIndexNo = 20


        'アクティブなブロックを取り出す
        For Each blockWK As Range In blocks

            'アクティブブロック内の全ての行を操作対象とする
            For INum = blockWK.TopRow To blockWK.BottomRow

                ItemNo1 = NullReplace.NStr(Me.shtJigyoInfoMoto.Controller.GetDBValue(New Position(0, INum))).TrimEnd
                If String.Empty.Equals(ItemNo1) = False Then

                    'データがあれば色を付ける
                    AddColor(INum)

                    ItemNo1 = NullReplace.NStr(Me.shtJigyoInfoMoto.Controller.GetDBValue(New Position(0, INum))).TrimEnd
                    ItemNo2 = NullReplace.NStr(Me.shtJigyoInfoMoto.Controller.GetDBValue(New Position(1, INum))).TrimEnd
                    If AssignJigyo(ItemNo1, ItemNo2, False) Then
                        '設定
                        Call SetJigyoSheet(ItemNo1, ItemNo2)
                    End If
                End If


            Next INum

        Next blockWK

        ' startRowIndexNo is fixed at 20, so the right grid is reinitialized whenever it has more
        ' than 20 rows after the copy.
        If startRowIndexNo < shtJigyoInfoSaki.MaxRows Then
            shtJigyoInfoSaki.Controller.InitSheet()
        End If

    End Sub

    Private Function AssignJigyo(ByVal jigyoCode As String, ByVal jigyoName As String, ByVal ismanual As Boolean) As Boolean

        ' Returns False only for a non-manual call whose code and name pair is already on the
        ' right grid; every other call returns True.
        If ismanual = False AndAlso Me.IsAssignJigyo(jigyoCode, jigyoName) = True Then
            Return False
        End If

        '選択した行を取得
        Dim rowno As Integer = Me.FindRowByJigyo(jigyoCode, jigyoName)

        Return True

    End Function

    ''' <summary>
    ''' Compares the displayed text of the right grid, trimmed at the end, and needs both code and
    ''' name to match the same row.
    ''' </summary>
    Private Function IsAssignJigyo(ByVal jigyoCode As String, ByVal jigyoName As String) As Boolean
        Dim sakiCode As String
        Dim sakiName As String
        Dim iRow As Integer

        For iRow = 0 To shtJigyoInfoSaki.MaxRows - 1
            sakiCode = shtJigyoInfoSaki(0, iRow).Text.TrimEnd
            sakiName = shtJigyoInfoSaki(1, iRow).Text.TrimEnd

            If jigyoCode.Equals(sakiCode) AndAlso jigyoName.Equals(sakiName) Then
                Return True
            End If
        Next iRow

        Return False

    End Function

    ''' <summary>
    ''' Checks by code only, using the stored values, so a code already present with another name
    ''' still counts as assigned.
    ''' </summary>
    Private Function IsAssignJigyo(ByVal jigyoCode As String) As Boolean
        Dim sakiCode As String
        Dim iRow As Integer

        For iRow = 0 To shtJigyoInfoSaki.MaxRows - 1
            sakiCode = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, iRow))).TrimEnd

            If jigyoCode.TrimEnd.Equals(sakiCode) Then
                Return True
            End If
        Next iRow

        Return False

    End Function

    ''' <summary>
    ''' Background color for left-grid rows whose code appears on the right grid.
    ''' </summary>
    Private ReadOnly Property assignColor() As Color
        Get
            Return Color.FromArgb(204, 255, 255)
        End Get
    End Property

    ''' <summary>
    ''' Returns the first left-grid row matching both code and name, or -1 when none does.
    ''' </summary>
    Private Function FindRowByJigyo(ByVal jigyoCode As String, ByVal jigyoName As String) As Integer

        Dim motoCode, motoName As String
        Dim iRow As Integer

        For iRow = 0 To shtJigyoInfoMoto.MaxRows - 1
            motoCode = NullReplace.NStr(Me.shtJigyoInfoMoto.Controller.GetDBValue(New Position(0, iRow))).TrimEnd
            motoName = NullReplace.NStr(Me.shtJigyoInfoMoto.Controller.GetDBValue(New Position(1, iRow))).TrimEnd
            If motoCode.Equals(jigyoCode) AndAlso motoName.Equals(jigyoName) Then
                Return iRow
            End If
        Next iRow
        Return -1
    End Function

    Private Sub SetJigyoSheet(ByVal jigyoCode As String, ByVal jigyoName As String)

        Dim blankRowIndex As Integer
        Dim blankIndex As Integer
        Dim removeRowIndex As Integer

        ' A new code goes into the first blank row, or into a newly added row at the end; a code
        ' already present only has its name overwritten in place. For example, with 20 full rows
        ' MaxRows becomes 21 and the values go to row 20.
        If False = Me.IsAssignJigyo(jigyoCode) Then
            '未使用行に記入する

            '未使用の行があるか
            blankRowIndex = GetBlankJigyoRow()

            blankIndex = 0
            If (-1 = blankRowIndex) Then
                '未使用の行がなければ行を追加
                shtJigyoInfoSaki.MaxRows += 1

                ' The grid is initialized after MaxRows grows and before row 0's formulas and
                ' height are copied to the new last row.
                Call shtJigyoInfoSaki.Controller.InitSheet()
                blankIndex = shtJigyoInfoSaki.MaxRows
                '行追加直後のデータコピー解除 (リセットの為に追加)
                shtJigyoInfoSaki.Copy(New Range(0, 0, 1, 0), New Position(0, blankIndex - 1), DataTransferMode.Formula)
                shtJigyoInfoSaki.Rows(blankIndex - 1).Height = shtJigyoInfoSaki.Rows(0).Height

                shtJigyoInfoSaki.Controller.SetDBValue(New Position(0, blankIndex - 1), jigyoCode)
                shtJigyoInfoSaki.Controller.SetDBValue(New Position(1, blankIndex - 1), jigyoName)
            Else
                '空き行に記入する
                shtJigyoInfoSaki.Controller.SetDBValue(New Position(0, blankRowIndex), jigyoCode)
                shtJigyoInfoSaki.Controller.SetDBValue(New Position(1, blankRowIndex), jigyoName)
            End If

        Else
            removeRowIndex = Me.GetJigyoRow(jigyoCode)
            shtJigyoInfoSaki.Controller.SetDBValue(New Position(1, removeRowIndex), jigyoName)

        End If
    End Sub

    ''' <summary>
    ''' Scans from the top and returns the first row whose code and name text are both empty, or -1
    ''' when there is none.
    ''' </summary>
    Private Function GetBlankJigyoRow() As Integer
        Dim iRow As Integer
        Dim sakiCode As String
        Dim sakiName As String

        For iRow = 0 To shtJigyoInfoSaki.Rows.Count - 1
            sakiCode = shtJigyoInfoSaki(0, iRow).Text.TrimEnd
            sakiName = shtJigyoInfoSaki(1, iRow).Text.TrimEnd
            '空白があれば上から順に返した後終了
            If String.Empty.Equals(sakiCode) AndAlso String.Empty.Equals(sakiName) Then
                Return iRow
            End If
        Next iRow
        Return -1
    End Function

    ''' <summary>
    ''' Returns the first right-grid row whose stored code matches, or -1; SetJigyoSheet calls this
    ''' only after the code has been found on the grid.
    ''' </summary>
    Private Function GetJigyoRow(ByVal jigyoCode As String) As Integer
        Dim sakiCode As String
        Dim iRow As Integer

        For iRow = 0 To shtJigyoInfoSaki.Rows.Count - 1
            sakiCode = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, iRow))).TrimEnd
            If jigyoCode.Equals(sakiCode) Then
                Return iRow
            End If
        Next iRow
        Return -1
    End Function


    ''' <summary>
    ''' Reads the active row, so the caller has to set the active position before calling.
    ''' </summary>
    Private Sub SetPreJigyoData()
        'コードと名称を取得する
        Me.m_PreJigyoCode = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, Me.shtJigyoInfoSaki.ActivePosition.Row))).TrimEnd
        Me.m_PreJigyoName = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(1, Me.shtJigyoInfoSaki.ActivePosition.Row))).TrimEnd

    End Sub

    ''' <summary>
    ''' Counts right-grid rows matching both code and name over all MaxRows rows; UpdateJigyo uses a
    ''' count of zero to tell that the old pair is gone.
    ''' </summary>
    Private Function CountExistsJigyo(ByVal jigyoCode As String, ByVal jigyoName As String) As Integer
        Dim sakiCode As String
        Dim sakiName As String
        Dim iExistsCount As Integer
        Dim iRow As Integer

        iExistsCount = 0

        For iRow = 0 To shtJigyoInfoSaki.MaxRows - 1
            sakiCode = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, iRow))).TrimEnd
            sakiName = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(1, iRow))).TrimEnd
            If jigyoCode.Equals(sakiCode) AndAlso jigyoName.Equals(sakiName) Then
                iExistsCount = iExistsCount + 1
            End If
        Next iRow

        Return iExistsCount

    End Function

    Private Function UnAssignJigyo(ByVal jigyoCode As String, ByVal jigyoName As String, ByVal isManual As Boolean) As Boolean


        '対象があるか検索
        Dim rowno As Integer = Me.FindRowByJigyo(jigyoCode, jigyoName)

        ' Returns False when the pair is not on the left grid; a non-manual call also needs the
        ' pair on the right grid, and otherwise the result is True.
        If (-1 = rowno) Then
            Return False
        End If


        If False = isManual Then
            If Me.IsAssignJigyo(jigyoCode, jigyoName) = False Then
                Return False
            End If
        End If

        If False = isManual Then
            If Me.IsAssignJigyo(jigyoCode, jigyoName) = False Then
                Return False
            End If
        End If


        Return True
    End Function

    '複数事業所ガイドの選択から、事業所情報訂正シートに情報をかける
    Private Sub UpdateJigyo()

        ' Compares the active row with the captured baseline, and only three changes are acted on:
        ' empty to filled, filled to other filled values, and filled to empty. If only one of code
        ' and name is empty, none of the cases match. For example, ("101","A") to ("102","B")
        ' checks that no row still holds ("101","A") before assigning ("102","B").
        Dim preJigyoCode As String
        Dim preJigyoName As String
        Dim jigyoCode As String
        Dim jigyoName As String

        '現在選択されているコードと名称を取得する
        jigyoCode = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, Me.shtJigyoInfoSaki.ActivePosition.Row))).TrimEnd
        jigyoName = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(1, Me.shtJigyoInfoSaki.ActivePosition.Row))).TrimEnd


        If String.Empty.Equals(jigyoCode) AndAlso String.Empty.Equals(jigyoName) Then
            preJigyoCode = String.Empty
            preJigyoName = String.Empty

        Else
            preJigyoCode = jigyoCode
            preJigyoName = jigyoName

        End If

        'コードと名称が元のコードと名称と同じ時は何もしない
        If Me.m_PreJigyoCode.Equals(preJigyoCode) AndAlso Me.m_PreJigyoName.Equals(preJigyoName) Then Exit Sub

        'コードと名称が空からデータに変わったとき
        If String.Empty.Equals(Me.m_PreJigyoCode) AndAlso _
                Not String.Empty.Equals(preJigyoCode) AndAlso _
                String.Empty.Equals(Me.m_PreJigyoName) AndAlso _
                Not String.Empty.Equals(preJigyoName) Then
            'コードと名称を置く処理
            Call AssignJigyo(preJigyoCode, preJigyoName, True)

            'コードと名称ともに変わった場合
        ElseIf Not String.Empty.Equals(Me.m_PreJigyoCode) AndAlso _
                Not String.Empty.Equals(preJigyoCode) AndAlso _
                Not String.Empty.Equals(Me.m_PreJigyoName) AndAlso _
                Not String.Empty.Equals(preJigyoName) Then
            'コードと名称を外す処理
            If Me.CountExistsJigyo(Me.m_PreJigyoCode, Me.m_PreJigyoName) = 0 Then
                ' The old pair is released only when no other row still holds it.
                Call UnAssignJigyo(Me.m_PreJigyoCode, Me.m_PreJigyoName, True)
            End If

            'コードと名称を置く処理
            Call AssignJigyo(preJigyoCode, preJigyoName, True)

            'コードと名称がデータから空になったとき
        ElseIf Not String.Empty.Equals(Me.m_PreJigyoCode) AndAlso _
                String.Empty.Equals(preJigyoCode) AndAlso _
                Not String.Empty.Equals(Me.m_PreJigyoName) AndAlso _
                String.Empty.Equals(preJigyoName) AndAlso _
                Me.CountExistsJigyo(Me.m_PreJigyoCode, Me.m_PreJigyoName) = 0 Then
            'コードと名称を外す処理
            Call UnAssignJigyo(Me.m_PreJigyoCode, Me.m_PreJigyoName, True)

        End If
    End Sub

    '一括処理 2010/11/15
    Private Sub SetAllDataJigyo()

        '2011/01/08 削除顧問先事業所コード
        Dim JIgyoCode As Integer

        ' On Yes, the codes already on the grid are removed from the ID map. GetDataJigyo then
        ' treats them as new, so they receive the lowest free IDs and default insurance and rate
        ' rows rather than their saved ones.
        If UIUtil.ShowMessage(Me.UserContext, "Nky_Con_AllDataClear", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
            '全ての登録済み顧問先事業所コードをデータの存在しない行として扱う

            For i3 As Integer = 0 To shtJigyoInfoSaki.Rows.Count - 1
                ' Rows with an empty code are skipped because they have no entry in the map.
                If String.Empty.Equals(NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, i3)))) Then
                    Continue For
                End If

                JIgyoCode = NullReplace.NInt(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, i3)))
                If Me.m_PreJigyoID.Contains(JIgyoCode) Then Me.m_PreJigyoID.Remove(JIgyoCode)
            Next i3

            '顧問先からガイドの情報をカラムに追加する
            If m_CmmKomonsakiJigyoshoInfoData.M_CmmKomonsakiJigyoshoInfo.Count > 0 Then
                '2011/01/0 ③管理区分で長いデータの事業所を指定した場合にエラー発生する対応 begin
                NkyCommon.ChangeSheetMaxRowStrat(shtJigyoInfoSaki, m_CmmKomonsakiJigyoshoInfoData.M_CmmKomonsakiJigyoshoInfo.Count, 18)
                '2011/01/0 ③管理区分で長いデータの事業所を指定した場合にエラー発生する対応 end

                For i As Integer = 0 To m_CmmKomonsakiJigyoshoInfoData.M_CmmKomonsakiJigyoshoInfo.Count - 1
                    ' Left-grid rows and the master rows both come in code order, so index i
                    ' highlights the left-grid row of the office written to right-grid row i.
                    Call AddColor(i)
                    With KomonsakiJigyoshoInfo(i)
                        shtJigyoInfoSaki.Controller.SetDBValue(New Position(0, i), .NJigyoshoCode)
                        shtJigyoInfoSaki.Controller.SetDBValue(New Position(1, i), .NJigyoshoName)
                    End With
                Next i
            Else
                '2011/01/0 ③管理区分で長いデータの事業所を指定した場合にエラー発生する対応 begin
                NkyCommon.ChangeSheetMaxRowStrat(shtJigyoInfoSaki, 0, 18)
                '2011/01/0 ③管理区分で長いデータの事業所を指定した場合にエラー発生する対応 end
            End If

            '2011/01/0 ③管理区分で長いデータの事業所を指定した場合にエラー発生する対応 begin
            NkyCommon.ChangeSheetMaxRowEnd(shtJigyoInfoSaki)
            '2011/01/0 ③管理区分で長いデータの事業所を指定した場合にエラー発生する対応 end
        End If

    End Sub
#End Region

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <remarks>空白以外で重複する行に対してエラーを行う</remarks>
    Private Function ValidatedShtJigyoInfoSaki() As Boolean

        Dim i As Integer
        Dim j As Integer
        Dim jigyo_code As String
        Dim jigyo_code_rep_flag As Integer
        Dim jigyo_code_rep As String
        jigyo_code_rep_flag = 0

        ' Each row's error mark is cleared before the check. The first code found to repeat is
        ' reported: its later copies and the row itself are marked, the cursor moves there, and
        ' False is returned. For example, codes 101, 102, 101 mark rows 2 and 0.
        For i = 0 To shtJigyoInfoSaki.MaxRows - 1
            'エラーのクリア
            shtJigyoInfoSaki.Controller.ClearCellError(New Position(0, i))

            jigyo_code = NullReplace.NStr(shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, i))).TrimEnd
            '指定行を基準に重複行がある場合
            If String.Empty.Equals(jigyo_code) = False Then
                For j = i + 1 To shtJigyoInfoSaki.MaxRows - 1
                    jigyo_code_rep = NullReplace.NStr(shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, j))).TrimEnd
                    If jigyo_code.Equals(jigyo_code_rep) Then
                        shtJigyoInfoSaki.Controller.SetCellError(New Position(0, j))
                        jigyo_code_rep_flag = 1
                    End If
                Next j
            End If

            '行のエラー処理
            If 1 = jigyo_code_rep_flag Then
                Me.shtJigyoInfoSaki.Focus()
                shtJigyoInfoSaki.ActivePosition = New Position(0, i)
                shtJigyoInfoSaki.Controller.SetCellError(New Position(0, i))
                shtJigyoInfoSaki.KeyAction(KeyAction.NextCellByTabKey)
                Call UIUtil.ShowMessage(Me.UserContext, "Nky_Err_JigyoshoCodeDuplicate", "", "", "", "", "", "")
                Return False
            End If

        Next i

        Return True
    End Function

#Region "保険・料率データ作成"
    '事業所の保険データがなければ新規作成する
    Friend Function CreateHoken(ByVal contextData As UserContextData, ByVal jigyoshoID As Integer, ByVal ds As NkyHokenData) As NkyHokenData
        ' A default row is added only when the data set has no row for the ID; the same data set
        ' is returned, so callers can assign the result back unchanged.
        Dim condition As String = String.Format("JigyoshoID = {0}", jigyoshoID)
        Dim hokenRow As NkyHokenData.M_NkyHokenRow
        Dim existRows As NkyHokenData.M_NkyHokenRow() = CType(ds.M_NkyHoken.Select(condition), NkyHokenData.M_NkyHokenRow())
        If existRows.Length <= 0 Then
            hokenRow = ds.M_NkyHoken.NewM_NkyHokenRow
            hokenRow.JimushoID = contextData.JimushoID
            hokenRow.NaibuID = contextData.Komonsaki.NaibuID
            hokenRow.JigyoshoID = jigyoshoID
            hokenRow.StartYmd = "00000000"
            hokenRow.EndYmd = "99999999"
            hokenRow.KenpoKanyuKbn = True
            hokenRow.KenpoKbn = "0"
            hokenRow.SetKenpoJimushoCodeNull()
            hokenRow.SetKenpoSeiriCode1Null()
            hokenRow.SetKenpoSeiriCode2Null()
            hokenRow.KenpoHasuShori = "3"
            hokenRow.KaigoShiteiKbn = "0"
            hokenRow.KounenKanyuKbn = True
            hokenRow.SetKounenSeiriCode1Null()
            hokenRow.SetKounenSeiriCode2Null()
            hokenRow.KounenHasuShori = "3"
            hokenRow.KikinKanyuKbn = False
            hokenRow.SetKikinCodeNull()
            hokenRow.SetKikinJimushoCodeNull()
            hokenRow.SetKikinSetsuritsuYmdNull()
            hokenRow.KounenHasuShori = "3"
            hokenRow.RouhoKanyuKbn = True
            hokenRow.SetRouhoJimushoCode1Null()
            hokenRow.SetRouhoJimushoCode2Null()
            hokenRow.RouhoJigyoshoKbn = "1"
            hokenRow.RouhoHasuShori = "3"
            hokenRow.LastUpdateUserID = contextData.User.UserID
            hokenRow.LastUpdateTime = DateTime.Now
            ds.M_NkyHoken.AddM_NkyHokenRow(hokenRow)
        End If
        Return ds
    End Function

    '事業所の料率データがなければ新規作成する
    Friend Function CreateRyoritsu(ByVal contextData As UserContextData, ByVal jigyoshoID As Integer, ByVal ds As NkyRyoritsuData) As NkyRyoritsuData
        ' Works like CreateHoken for the rate table, with zero amounts for the new row.
        Dim condition As String = String.Format("JigyoshoID = {0}", jigyoshoID)
        Dim ryoritsuRow As NkyRyoritsuData.M_NkyRyoritsuRow
        Dim existRows As NkyRyoritsuData.M_NkyRyoritsuRow() = CType(ds.M_NkyRyoritsu.Select(condition), NkyRyoritsuData.M_NkyRyoritsuRow())
        If existRows.Length <= 0 Then
            ryoritsuRow = ds.M_NkyRyoritsu.NewM_NkyRyoritsuRow
            ryoritsuRow.JimushoID = contextData.JimushoID
            ryoritsuRow.NaibuID = contextData.Komonsaki.NaibuID
            ryoritsuRow.HokenShubetsu = 1
            ryoritsuRow.JigyoshoID = jigyoshoID
            ryoritsuRow.ShahoToukyu = 0
            ryoritsuRow.StartYmd = "00000000"
            ryoritsuRow.EndYmd = "99999999"
            ryoritsuRow.ZentaiRyoritsu = Decimal.Zero
            ryoritsuRow.Ryoritsu = Decimal.Zero
            ryoritsuRow.ShoyoJyogen = Decimal.Zero
            ryoritsuRow.SetCommentNull()
            ryoritsuRow.LastUpdateUserID = contextData.User.UserID
            ryoritsuRow.LastUpdateTime = DateTime.Now
            ds.M_NkyRyoritsu.AddM_NkyRyoritsuRow(ryoritsuRow)
        End If
        Return ds
    End Function
#End Region

#Region "2010/11/04作成途中"
    Private Sub shtJigyoInfoSaki_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtJigyoInfoSaki.ValueChanged

        '初期化
        If shtJigyoInfoSaki.ActivePosition.Column = 0 Then
            Call ShtErrorClear()
        End If

    End Sub
#End Region

#Region "エラー削除処理"
    ''' <summary>
    ''' Clears the column-0 error mark on every row that has one; it always returns True.
    ''' </summary>
    Private Function ShtErrorClear() As Boolean
        Dim i As Integer
        For i = 0 To shtJigyoInfoSaki.MaxRows - 1
            If shtJigyoInfoSaki.Controller.IsCellError(New Position(0, i)) = True Then
                shtJigyoInfoSaki.Controller.ClearCellError(New Position(0, i))
            End If
        Next i
        Return True
    End Function
#End Region

    Private Sub IsAdditionColor()
        Dim i As Integer, ii As Integer
        Dim sakiCode As String
        Dim motoCode As String
        ' All highlights are reset first, then each non-empty right-grid code highlights the first
        ' left-grid row with the same trimmed code. The cost grows with the product of the two
        ' grids' row counts.
        For i = 0 To shtJigyoInfoMoto.MaxRows - 1
            Me.shtJigyoInfoMoto.Controller.SetCellBackColor(New Position(0, i), Color.Empty)
            Me.shtJigyoInfoMoto.Controller.SetCellBackColor(New Position(1, i), Color.Empty)
        Next i
        For i = 0 To shtJigyoInfoSaki.MaxRows - 1
            sakiCode = NullReplace.NStr(Me.shtJigyoInfoSaki.Controller.GetDBValue(New Position(0, i))).Trim
            If String.Empty.Equals(sakiCode) = False Then
                For ii = 0 To shtJigyoInfoMoto.MaxRows - 1
                    motoCode = NullReplace.NStr(Me.shtJigyoInfoMoto.Controller.GetDBValue(New Position(0, ii))).Trim
                    If String.Empty.Equals(motoCode) = False Then
                        If sakiCode.Equals(motoCode) Then
                            Me.shtJigyoInfoMoto.Controller.SetCellBackColor(New Position(0, ii), Me.assignColor)
                            Me.shtJigyoInfoMoto.Controller.SetCellBackColor(New Position(1, ii), Me.assignColor)
                            Exit For
                        End If
                    End If
                Next ii
            End If
        Next i
    End Sub

    Private Sub AddColor(ByVal row As Integer)
        ' Highlights one left-grid row without checking the right grid; IsAdditionColor later
        ' recomputes every highlight from scratch.
        Me.shtJigyoInfoMoto.Controller.SetCellBackColor(New Position(0, row), Me.assignColor)
        Me.shtJigyoInfoMoto.Controller.SetCellBackColor(New Position(1, row), Me.assignColor)
    End Sub

    ''' <summary>
    ''' Compares each office in the first-load snapshot with the current table by code. A missing
    ''' code, a changed name or display name, or an added office counts as a change.
    ''' </summary>
    Private Function DataUpdateCheck() As Boolean
        ' Rows are matched by code through a quoted filter literal, so a row that moved or
        ' received a new ID is not counted as a change. The row-count check below catches offices
        ' that were added.
        For Each infoRow As NkyJigyoshoData.M_NkyJigyoshoRow In Me.InitialJigyoshoData.M_NkyJigyosho.Rows
            Dim selectCollection As NkyJigyoshoData.M_NkyJigyoshoRow() = DirectCast(Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.Select("JigyoshoCode = '" & infoRow.JigyoshoCode & "'"), NkyJigyoshoData.M_NkyJigyoshoRow())
            '存在しない＝新規作成
            If selectCollection.Length = 0 Then
                Return True
            End If

            '事業所名称比較
            If Not infoRow.JigyoshoName.Equals(selectCollection(0).JigyoshoName) Then
                Return True
            End If

            '事業所表示用名称比較
            If Not infoRow.JigyoshoHyojiName.Equals(selectCollection(0).JigyoshoHyojiName) Then
                Return True
            End If
        Next

        If Me.m_NkyJigyoResultData.JigyoshoInfoData.M_NkyJigyosho.Rows.Count <> Me.InitialJigyoshoData.M_NkyJigyosho.Rows.Count Then
            Return True
        End If

        Return False

    End Function

End Class
