' Edits the attendance items of a pay setup in the shtKintai sheet, as one page hosted in a
' frmNkyKyuyoInfoEntry parent form. When the page is selected, InitData copies rows from the
' parent's data into the sheet: first the rows that have an attribute code, then the rows without
' one. PageSave writes the sheet back into the same rows when the page is left, and also before F6
' and F9 run. PageCheck guards against blanking an item name; when it puts the name back it
' returns True, which stops the page change, the cell move or the key action. The filtering
' properties read key fields such as koumokuId that must be set just before each read, and F9
' fetches nine result tables through a gateway and previews them as one report.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.RefTableManager
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.SharedLogic


''' <summary>
''' Column layout shared by InitData, PageSave and PageCheck: column 0 is the item name, 1 the
''' attendance input kind, 2 KagenKbn shown inverted, and 3 TitlePrintKbn shown one lower.
''' </summary>
<ClassVersionAttribute("11.3.0")> Public Class frmNkyKyuyoKintaiInfo
    Inherits frmNkyTreePageBase

#Region " メンバー変数 "

    ''' <summary>帳票処理用データ</summary>
    Private kintaiShikyuKojoKeisanOutputResultData As Data.NkyKintaiShikyuKojoKeisanOutputResultData
    ''' <summary>
    ''' Created empty here and passed unchanged as the selection condition of the F9 report query.
    ''' </summary>
    Private commonSelectCustomInfo As New Data.NkyCommonSelectCustomInfo
    ''' <summary>
    ''' Assigned from the parent entry's data in InitData, like the four fields after it; the
    ''' filtering properties below read them, so they are unset until the page has been selected
    ''' once.
    ''' </summary>
    Private nkyKyuyoKintaiData As NkyKyuyoKintaiData
    Private nkyKyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData
    Private nkyKyuyoKeisanShikiData As NkyKyuyoKeisanShikiData
    Private nkyKyuyoLayoutData As NkyKyuyoLayoutData
    Private nkyKyuyoKeisanData As NkyKyuyoKeisanTableData
    ''' <summary>
    ''' Filter key for NkyKyuyoKintaiThreeInfo, NkyKyuyoKeisanShikiInfo and NkyKyuyoLayoutInfo;
    ''' Shift+F6 and SetKyuyoLayoutData assign it just before reading them.
    ''' </summary>
    Private koumokuId As Integer
    ''' <summary>
    ''' Filter key for NkyKyuyoKoumokuZokuseiInfo, set per row in InitData with trailing blanks
    ''' removed.
    ''' </summary>
    Private koumokuZokuseiCode As String
    ''' <summary>
    ''' Filter key for NkyKyuyoKeisanShikiCheckInfo, as the next field is for
    ''' NkyKyuyoKeisanTableInfo; both are set only inside hasSelectCheckErr.
    ''' </summary>
    Private parameterKoumokuId As Integer
    Private kisoKoumokuId As Integer
    ''' <summary>
    ''' Sheet row that PageCheck last flagged: PageCheck clears that row's error first, and
    ''' LeaveCell sends focus back to column 0 of it. Starts at 0.
    ''' </summary>
    Private row As Integer

#End Region

#Region " 初期処理 "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後で追加します。

    End Sub

#End Region

#Region " TreePageBase2オーバーライド "

    ''' <summary>
    ''' 選択中の処理条件項目からフォーカスが離れる前に行う処理を記述します。
    ''' </summary>
    ''' <returns>選択操作を終了する場合、Trueを返します。</returns>
    ''' <remarks>
    ''' 処理条件項目の選択が終了した場合に行う処理を記述します。<br/>
    ''' 選択操作を終了する場合、Trueを返します。
    ''' </remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' Returns True without saving when PageCheck has just restored a blanked name; every other
        ' path saves and falls through to the Boolean default False.
        Try
            ' Takes focus off the sheet before PageCheck and PageSave read its cells.
            Me.btnAffirmation.Focus()
            '入力チェック
            If PageCheck() Then
                Return True
            End If

            'データの保持
            PageSave()

            '画面を閉じていない時
            If Not isPageClose Then
                ' Function keys are cleared only while the page stays open; PageAfterSelect turns
                ' them back on.
                SetFunctionKey(False)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' 選択中の処理条件項目に移ってから行う処理を記述します。
    ''' </summary>
    ''' <remarks>
    ''' 処理条件項目を選択を行った場合の後処理を記述します。<br/>
    ''' 通常この後に、セカンドペインの初期化(DisplayPane2プロパティへの設定)を行います。
    ''' </remarks>
    Protected Overrides Sub PageAfterSelect()
        ' Order matters here: InitData must fill the sheet before focus lands on its first cell
        ' and before the keys that act on its data are offered.
        Try
            'データのセット
            InitData()

            'フォーカスのセット
            SetFocus()

            SetFunctionKey(True)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォームのロード処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub frmNkyKyuyoKintaiInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'シートの初期化
            Me.shtKintai.Controller.InitSheet()
            ' Tab and Shift+Tab move between cells inside the sheet; shtKintai_Enter handles
            ' entering the sheet by Tab from outside.
            Me.shtKintai.Controller.IsCellMoveOnTab = True
            Me.shtKintai.Controller.IsMoveOnTab = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyKyuyoKintaiInfo_F6KeyDown() Handles MyBase.F6KeyDown
        ' The formula dialog is shown modally over the parent form only after PageCheck passes and
        ' PageSave has written the sheet back.
        Try
            Me.btnAffirmation.Focus()

            Dim entry As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)

            '入力チェック
            If PageCheck() Then
                Exit Sub
            End If

            Me.btnAffirmation.Focus()
            PageSave()

            '計算式入力を起動
            FormController.Instance.ShowDialog(New frmNkyKyuyoKintaiKeisan(),
                                               ParentForm,
                                               Nothing)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyKyuyoKintaiInfo_SF6KeyDown() Handles MyBase.SF6KeyDown
        ' After a Yes confirmation, resets the formula of the item on the active row: its formula
        ' rows lose their parameters, and the item's formula flag is cleared with its level set to
        ' 1.
        Try
            Dim entry As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)

            ' Any answer other than Yes leaves everything unchanged.
            If UIUtil.ShowMessage(entry.UserContext, "Nky_Con_KyuyoKintaiShikiDelete", "", "", "", "", "", "") <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            ' The active row maps first onto the coded rows and then onto the user rows. For
            ' example, with 3 coded rows, row 4 gives userRow 2, which is user index 1. A row past
            ' the last user row does nothing.
            If NkyKyuyoKintaiInfo.Length >= Me.shtKintai.ActivePosition.Row + 1 Then
                koumokuId = NullReplace.NInt(NkyKyuyoKintaiInfo(Me.shtKintai.ActivePosition.Row).NKoumokuID)
            Else
                Dim userRow As Integer = Me.shtKintai.ActivePosition.Row - NkyKyuyoKintaiInfo.Length + 1
                If NkyKyuyoKintaiUserInfo.Length < userRow Then
                    Exit Sub
                End If
                koumokuId = NullReplace.NInt(NkyKyuyoKintaiUserInfo(userRow - 1).NKoumokuID)
            End If

            ' Both arrays are filtered by the koumokuId just assigned; when neither has a match
            ' there is nothing to reset.
            If 0 = NkyKyuyoKeisanShikiInfo.Length AndAlso 0 = NkyKyuyoKintaiThreeInfo.Length Then
                Exit Sub
            End If
            ' The fields changed here are not part of the KOUMOKUKBN/KOUMOKUID filter, so each
            ' re-run of the property inside the loop returns the same rows.
            For i As Integer = 0 To NkyKyuyoKeisanShikiInfo.Length - 1
                With NkyKyuyoKeisanShikiInfo(i)
                    If 1 = NullReplace.NInt(.NKeisanShikiID) Then
                        .NParameterEnzanshiKbn = Nothing
                    Else
                        .NParameterEnzanshiKbn = "1"
                    End If
                    .NParameterKbn = "0"              'パラメータ入力区分
                    .NParameterKoteichi = DBNull.Value
                    .NParameterKoumokuKbn = Nothing   'パラメータ項目区分
                    .NParameterKoumokuID = DBNull.Value
                End With
            Next

            ' Level 1 is the same value PageSave gives a used item whose level is 0.
            For i As Integer = 0 To NkyKyuyoKintaiThreeInfo.Length - 1
                With NkyKyuyoKintaiThreeInfo(i)
                    .NKeisanShikiUseFlg = False   '計算式利用有無
                    .NKeisanLevel = 1             '算出レベル
                End With
            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyKyuyoKintaiInfo_F9KeyDown() Handles MyBase.F9KeyDown
        ' The wait dialog is disposed on each exit path: the PageCheck stop, before the preview,
        ' and in the Catch.
        Dim dlg As New JalnorexProgressDialog
        Try
            dlg.UseWaitMessage = True
            dlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dlg.Show()

            Dim entry As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)

            Me.btnAffirmation.Focus()
            If PageCheck() Then
                dlg.Close()
                dlg.Dispose()
                Exit Sub
            End If

            PageSave()
            ' Called after PageSave, so the entry data passed on already holds the sheet's values.
            Dim kyuyoInfoEntryDataGW As New NkyKyuyoInfoEntryBussinessLogicGW
            kyuyoInfoEntryDataGW.SetData(UserContext, entry.NkyKyuyoInfoEntryData)

            Dim tekiyo_YYYYMMDD As String = String.Empty
            Dim gyomuDate As String = String.Empty
            Dim strIsEndKbn As String() = New String(0) {}

            ' The apply date is fetched with no explicit date and used both as the yyyyMMdd query
            ' key and as the report's date.
            Dim applydate As Date = NkyCommon.GetApplyDate(DBNull.Value)
            tekiyo_YYYYMMDD = applydate.ToString("yyyyMMdd")
            gyomuDate = Me.UserContext.GyomuDate.ToString("yyyyMMdd")

            ' Keys "1" to "9" name the nine result tables requested from the gateway; ds2 below
            ' takes their first tables in the same order.
            Dim tblList As New System.Collections.Hashtable
            tblList.Add("1", "KintaiInfoTbl")
            tblList.Add("2", "KintaiKeisanTbl")
            tblList.Add("3", "ShikyuInfoTbl")
            tblList.Add("4", "ShikyuKeisanTbl")
            tblList.Add("5", "ShikyuKeisanHyoTbl")
            tblList.Add("6", "ShikyuKeisanUchiwakeTbl")
            tblList.Add("7", "KojoInfoTbl")
            tblList.Add("8", "KojoKeisanTbl")
            tblList.Add("9", "KojoKeisanUchiwakeTbl")

            Dim businessLogic As New NkyKintaiShikyuKojoKeisanOutputBusinessLogicGW
            Me.kintaiShikyuKojoKeisanOutputResultData = businessLogic.GetData(Me.UserContext, tekiyo_YYYYMMDD, Me.commonSelectCustomInfo, tblList)

            ' Copy is needed because a DataTable that already belongs to another DataSet cannot be
            ' added to a second one; the tables enter ds2 in the order 1 to 9.
            Dim ds2 As New DataSet
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.KintaiInfoData.Tables(0).Copy)
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.KintaiKeisanData.Tables(0).Copy)
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.ShikyuInfoData.Tables(0).Copy)
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.ShikyuKeisanData.Tables(0).Copy)
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.ShikyuKeisanHyoData.Tables(0).Copy)
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.ShikyuKeisanUchiwakeData.Tables(0).Copy)
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.KojoInfoData.Tables(0).Copy)
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.KojoKeisanData.Tables(0).Copy)
            ds2.Tables.Add(Me.kintaiShikyuKojoKeisanOutputResultData.KojoKeisanUchiwakeData.Tables(0).Copy)

            ' Side data for the report: the apply date and the current user context.
            Dim tempData As New NkyKintaiShikyuKojoKeisanOutputTempData
            tempData.TekiyoYYYYMMDD = applydate
            tempData.UserContextTemp = Me.UserContext

            Dim report As New ReportController(ParentForm)
            Dim outputInfoList As New OutputInfoCollection
            ' One output entry for the NkyKeisanEdit layout, as a multi-report over all nine
            ' tables.
            outputInfoList.Add(UserContext,
             "NkyKeisanEdit",
             1,
             ReportSyurui.MultiReport,
             ds2,
             tempData)

            ''集計表編集一覧帳票
            ''データの出力
            dlg.Close()
            ' The wait dialog is removed before ReportStart opens the preview.
            dlg.Dispose()
            report.ReportStart(UserContext, OutputSyurui.Preview, PrintSyurui.PrevDisp, False, outputInfoList, False, False)

            ds2.Dispose()
            ds2 = Nothing
            report = Nothing
            outputInfoList = Nothing

        Catch ex As Exception
            dlg.Dispose()
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' シートのEnterイベント
    ''' </summary>
    ''' <param name="sender">イベントオブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>
    ''' Tab移動により入ってきた場合は左上のセルにフォーカスを移す
    ''' </remarks>
    Private Sub shtKintai_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKintai.Enter
        'Tab移動の場合には最上行に移動する
        If Me.LastKeyData = (Keys.Shift + Keys.Tab) Then
            '非表示の列がある場合は、一つ手前の列でフォーカスをセットする
            Dim i As Integer = shtKintai.MaxColumns - 1
            ' Walks left from the last column past hidden ones, so Shift+Tab lands on the last
            ' visible cell of the last row. For example, with 6 columns and column 5 hidden, focus
            ' goes to column 4.
            Do While shtKintai.Columns(i).Hidden
                i -= 1
            Loop
            shtKintai.ActivePosition = New GrapeCity.Win.ElTabelle.Position(i, shtKintai.MaxRows - 1)

        ElseIf Me.LastKeyData = Keys.Tab Then
            ' A plain Tab starts at the top-left cell.
            shtKintai.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
        End If

        ' Clearing the recorded key stops a later Enter, such as a mouse click, from reusing this
        ' Tab.
        Me.ClearLastKey()
    End Sub

    Private Sub shtKintai_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtKintai.LeaveCell
        ' A True from PageCheck means a blanked name was restored; the move is then redirected to
        ' column 0 of the row PageCheck stored. Otherwise the move goes ahead.
        Try
            If Not PageCheck() Then
                Exit Sub
            End If

            'フォーカス設定
            e.NewPosition = New GrapeCity.Win.ElTabelle.Position(0, row)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#Region "プロパティ"
    ''' <summary>
    ''' Attribute-coded attendance rows of item kind '1', sorted by attribute code; these fill the
    ''' sheet's first rows. Each read re-runs Select and returns the table's own rows, so edits
    ''' through the array change the table.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKintaiInfo() As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' フィルター条件
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            Return DirectCast(nkyKyuyoKintaiData.M_NkyKyuyoKintai.Select(filter, "KOUMOKUZOKUSEICODE"), Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    ''' <summary>
    ''' Rows without an attribute code, sorted by display order; they follow the coded rows in the
    ''' sheet.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKintaiUserInfo() As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' フィルター条件
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NULL"
            Return DirectCast(nkyKyuyoKintaiData.M_NkyKyuyoKintai.Select(filter, "HYOJIJUNJO"), Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    ''' <summary>
    ''' Attendance rows for koumokuId, which must be set before this is read.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKintaiThreeInfo() As Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' フィルター条件
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUID = '" & koumokuId & "'"
            Return DirectCast(nkyKyuyoKintaiData.M_NkyKyuyoKintai.Select(filter), Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
        End Get
    End Property

    ''' <summary>
    ''' Attribute master rows for koumokuZokuseiCode; InitData uses the first one's name as the row
    ''' header.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKoumokuZokuseiInfo() As Data.NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow()
        Get
            ' フィルター条件
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE = '" & koumokuZokuseiCode & "'"
            Return DirectCast(nkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokusei.Select(filter), Data.NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow())
        End Get
    End Property


    ''' <summary>
    ''' Formula rows of item koumokuId; Shift+F6 clears their parameters.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKeisanShikiInfo() As Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' フィルター条件
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUID = '" & koumokuId & "'"
            Return DirectCast(nkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(filter), Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        End Get
    End Property

    ''' <summary>
    ''' Layout slots holding item koumokuId.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoLayoutInfo() As Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow()
        Get
            ' フィルター条件
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUID = '" & koumokuId & "'"
            Return DirectCast(nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(filter), Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())
        End Get
    End Property

    ''' <summary>
    ''' Formula rows that use parameterKoumokuId as an item-kind '1' parameter; any match means the
    ''' item is still referenced.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKeisanShikiCheckInfo() As Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' フィルター条件
            Dim filter As String = "PARAMETERKOUMOKUKBN = '1' AND PARAMETERKOUMOKUID = '" & parameterKoumokuId & "'"
            Return DirectCast(nkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(filter), Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        End Get
    End Property

    ''' <summary>
    ''' Calculation table rows whose base item is kisoKoumokuId.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKeisanTableInfo() As Data.NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow()
        Get
            ' フィルター条件
            Dim filter As String = "KISOKOUMOKUKBN = '1' AND KISOKOUMOKUID = '" & kisoKoumokuId & "'"
            Return DirectCast(nkyKyuyoKeisanData.M_NkyKyuyoKeisanTable.Select(filter), Data.NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow())
        End Get
    End Property
#End Region
    ''' <summary>
    ''' データセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()
        Try
            ' Edit mode starts here and ends in Finally, which also runs after the early Exit Sub
            ' and after an exception.
            NkyCommon.SheetEditStrat(Nothing, Me.shtKintai)
            Dim entry As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)
            ' All five data sets come from the parent entry; the filter properties used below read
            ' them.
            nkyKyuyoKintaiData = entry.NkyKyuyoInfoEntryData.NkyKyuyoKintaiData
            nkyKyuyoKoumokuZokuseiData = entry.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
            nkyKyuyoKeisanShikiData = entry.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData
            nkyKyuyoKeisanData = entry.NkyKyuyoInfoEntryData.NkyKyuyoKeisanTableData
            nkyKyuyoLayoutData = entry.NkyKyuyoInfoEntryData.NkyKyuyoLayoutData
            ' With no attendance rows of either kind, the sheet is left unfilled.
            If 0 = NkyKyuyoKintaiInfo.Length AndAlso 0 = NkyKyuyoKintaiUserInfo.Length Then
                Exit Sub
            End If
            Dim n As Integer = 0
            For i As Integer = 0 To NkyKyuyoKintaiInfo.Length - 1
                With NkyKyuyoKintaiInfo(i)
                    koumokuZokuseiCode = .KoumokuZokuseiCode.TrimEnd
                    ' The row header shows the attribute name only when the master has a matching
                    ' row; otherwise the header is left as it was.
                    If 0 <> NkyKyuyoKoumokuZokuseiInfo.Length Then
                        shtKintai.RowHeaders(i).Caption = NkyKyuyoKoumokuZokuseiInfo(0).KoumokuZokuseiName
                    End If
                    shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), .KoumokuName)
                    shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), .KintaiInputKbn)
                    ' Column 2 holds KagenKbn inverted: "1" shows 0 and "0" shows 1, and any other
                    ' value leaves the cell untouched. PageSave maps it back.
                    If "1".Equals(NkyKyuyoKintaiInfo(i).KagenKbn) Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), 0)

                    ElseIf "0".Equals(NkyKyuyoKintaiInfo(i).KagenKbn) Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), 1)
                    End If
                    ' Column 3 holds TitlePrintKbn minus one: "1" shows 0 and "2" shows 1.
                    If "1".Equals(.TitlePrintKbn) Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i), 0)

                    ElseIf "2".Equals(.TitlePrintKbn) Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i), 1)
                    End If
                End With
            Next
            ' User rows start right after the coded rows, at sheet row n + i.
            n = NkyKyuyoKintaiInfo.Length
            For i As Integer = 0 To NkyKyuyoKintaiUserInfo.Length - 1
                With NkyKyuyoKintaiUserInfo(i)
                    ' The header is 勤怠 plus the display order padded to two digits; for example, 3
                    ' gives 勤怠03 and 12 stays 勤怠12.
                    shtKintai.RowHeaders(n + i).Caption = "勤怠" + .HyojiJunjo.ToString.PadLeft(2, "0"c)
                    shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, n + i), .KoumokuName)
                    shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, n + i), .KintaiInputKbn)
                    If "1".Equals(.KagenKbn) Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, n + i), 0)

                    ElseIf "0".Equals(.KagenKbn) Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, n + i), 1)
                    End If
                    If "1".Equals(.TitlePrintKbn) Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, n + i), 0)

                    ElseIf "2".Equals(.TitlePrintKbn) Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, n + i), 1)
                    End If
                End With
            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtKintai, False)
        End Try
    End Sub

    ''' <summary>
    ''' 初期フォーカスのセット
    ''' </summary>
    Private Sub SetFocus()
        Try
            ' Focus goes to the first name cell, row 0 and column 0, after InitData has filled it.
            shtKintai.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            Me.shtKintai.Focus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub SetFunctionKey(ByVal flg As Boolean)
        Try
            Dim entry As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)

            ' True labels and enables F6 (formula), Shift+F6 (formula delete) and F9 (preview) on
            ' the parent's function bar; False blanks and disables the same three keys.
            If flg Then
                entry.UclBaseFunctionControl.F6KeyText = "計算式"
                entry.UclBaseFunctionControl.F6Enabled = True
                entry.UclBaseFunctionControl.SF6KeyText = "式削除"
                entry.UclBaseFunctionControl.SF6Enabled = True
                entry.UclBaseFunctionControl.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
                entry.UclBaseFunctionControl.F9Enabled = True

            Else
                entry.UclBaseFunctionControl.F6KeyText = String.Empty
                entry.UclBaseFunctionControl.F6Enabled = False
                entry.UclBaseFunctionControl.SF6KeyText = String.Empty
                entry.UclBaseFunctionControl.SF6Enabled = False
                entry.UclBaseFunctionControl.F9KeyText = String.Empty
                entry.UclBaseFunctionControl.F9Enabled = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Function hasSelectCheckErr(ByVal selectId As Integer) As Boolean
        ' Returns True when the item is still in use, first as a formula parameter and then as a
        ' calculation table base item. Each key field is set just before its property is read.
        ' After an exception the message is shown and the Boolean default False is returned.
        Try
            parameterKoumokuId = selectId
            If 1 <= NkyKyuyoKeisanShikiCheckInfo.Length Then
                Return True
            End If
            kisoKoumokuId = selectId
            If 1 <= NkyKyuyoKeisanTableInfo.Length Then
                Return True
            End If
            Return False
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' データの保持
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean
        ' Writes each sheet row back into its data row. No path returns a value, so the result is
        ' always the Boolean default False.
        Try
            Dim entry As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)

            ' Same empty case as InitData: nothing was placed in the sheet, so nothing is read
            ' back.
            If 0 = NkyKyuyoKintaiInfo.Length AndAlso 0 = NkyKyuyoKintaiUserInfo.Length Then
                Exit Function
            End If
            For i As Integer = 0 To NkyKyuyoKintaiInfo.Length - 1
                With NkyKyuyoKintaiInfo(i)
                    ' A non-blank name marks the item as used; a blank name resets it to unused
                    ' defaults.
                    If Not String.Empty.Equals(shtKintai(0, i).Text.TrimEnd()) Then
                        .NKoumokuName = shtKintai(0, i).Text.TrimEnd()
                        .NKoumokuUseFlg = True
                        .NKintaiInputKbn = NullReplace.NStr(shtKintai(1, i).Value)
                        ' Reverses InitData's mappings: column 2 value 1 stores KagenKbn "0" and
                        ' value 0 stores "1"; column 3 value 0 stores TitlePrintKbn "1" and value
                        ' 1 stores "2".
                        If "1".Equals(NullReplace.NStr(shtKintai(2, i).Value)) Then
                            .NKagenKbn = "0"
                        ElseIf "0".Equals(NullReplace.NStr(shtKintai(2, i).Value)) Then
                            .NKagenKbn = "1"
                        End If
                        If "0".Equals(NullReplace.NStr(shtKintai(3, i).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "1"
                        ElseIf "1".Equals(NullReplace.NStr(shtKintai(3, i).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "2"
                        End If
                        ' A used item never keeps level 0; for example, an item just named in a
                        ' blank row gets level 1.
                        If 0 = NullReplace.NInt(.NKeisanLevel) Then
                            .NKeisanLevel = 1
                        End If
                        ' The filter has no quotes, so KoumokuKbn and KoumokuID are compared as
                        ' numbers, for example "KoumokuKbn = 1 AND KoumokuID = 25".
                        Dim filter As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}",
                                                             .NKoumokuKbn,
                                                             .NKoumokuID)
                        ' Layout slots whose name-display flag is False take the item name as
                        ' their display name; slots with the flag set keep their own text.
                        For Each rowLayout As Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow In DirectCast(nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(filter), Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())
                            'レイアウトに表示されている時のデータを更新
                            If Not rowLayout.KoumokuHyojiNameKbn Then
                                rowLayout.NKoumokuDisplayName = .NKoumokuName
                            End If
                        Next
                    Else
                        ' Blanking an item keeps its title print setting from column 3 but resets
                        ' the rest, including level 0 and no formula.
                        .NKoumokuName = Nothing                    '項目名
                        .NKoumokuUseFlg = False                    '項目使用フラグ
                        .NKintaiInputKbn = "0"                     '勤怠入力区分
                        .NKagenKbn = "1"                           '下限区分
                        If "0".Equals(NullReplace.NStr(shtKintai(3, i).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "1"
                        ElseIf "1".Equals(NullReplace.NStr(shtKintai(3, i).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "2"
                        End If                                     '見出し印字区分
                        .NKeisanShikiUseFlg = False                '計算式利用有無
                        .NKeisanLevel = 0                          '算出レベル
                    End If
                End With
            Next i

            ' User rows are read from sheet row n + k, matching InitData.
            Dim n As Integer = NkyKyuyoKintaiInfo.Length

            For k As Integer = 0 To NkyKyuyoKintaiUserInfo.Length - 1
                With NkyKyuyoKintaiUserInfo(k)
                    If Not String.Empty.Equals(shtKintai(0, n + k).Text.TrimEnd()) Then
                        .NKoumokuName = shtKintai(0, n + k).Text.TrimEnd()
                        .NKoumokuUseFlg = True
                        .NKintaiInputKbn = NullReplace.NStr(shtKintai(1, n + k).Value)
                        If "1".Equals(NullReplace.NStr(shtKintai(2, n + k).Value)) Then
                            .NKagenKbn = "0"
                        ElseIf "0".Equals(NullReplace.NStr(shtKintai(2, n + k).Value)) Then
                            .NKagenKbn = "1"
                        End If
                        If "0".Equals(NullReplace.NStr(shtKintai(3, n + k).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "1"
                        ElseIf "1".Equals(NullReplace.NStr(shtKintai(3, n + k).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "2"
                        End If
                        If 0 = NullReplace.NInt(.NKeisanLevel) Then
                            .NKeisanLevel = 1
                        End If
                        Dim filter As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}",
                                                              .NKoumokuKbn,
                                                              .NKoumokuID)
                        For Each rowLayout As Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow In DirectCast(nkyKyuyoLayoutData.M_NkyKyuyoLayout.Select(filter), Data.NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow())
                            'レイアウトに表示されている時のデータを更新
                            If Not rowLayout.KoumokuHyojiNameKbn Then
                                rowLayout.NKoumokuDisplayName = .NKoumokuName
                            End If
                        Next
                    Else
                        ' Besides the same reset as the coded rows, a blanked user item loses its
                        ' attribute code and is removed from every layout slot.
                        .NKoumokuName = Nothing                    '項目名
                        .NKoumokuUseFlg = False                    '項目使用フラグ
                        .NKoumokuZokuseiCode = Nothing             '項目属性コード
                        .NKintaiInputKbn = "0"                     '勤怠入力区分
                        .NKagenKbn = "1"                           '下限区分
                        If "0".Equals(NullReplace.NStr(shtKintai(3, n + k).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "1"
                        ElseIf "1".Equals(NullReplace.NStr(shtKintai(3, n + k).Value).TrimEnd()) Then
                            .NTitlePrintKbn = "2"
                        End If                                     '見出し印字区分
                        .NKeisanShikiUseFlg = False                '計算式利用有無
                        .NKeisanLevel = 0                          '算出レベル
                        SetKyuyoLayoutData(NullReplace.NInt(.NKoumokuID))
                    End If
                End With
            Next k

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' Empties each layout slot that holds the given item. NkyKyuyoLayoutInfo re-runs its filter on
    ''' each access, so counting down keeps index i valid if a cleared slot drops out: with 3
    ''' matches, slot 2 is cleared first, and the 2 that remain are indexed 1 and 0.
    ''' </summary>
    Private Sub SetKyuyoLayoutData(ByVal intKoumokuId As Integer)
        Try
            ' Must be set before NkyKyuyoLayoutInfo is read, because it is that property's filter
            ' key.
            koumokuId = intKoumokuId
            'レイアウトから選択項目を削除する
            For i As Integer = NkyKyuyoLayoutInfo.Length - 1 To 0 Step -1
                With NkyKyuyoLayoutInfo(i)
                    ' BeginEdit and EndEdit commit the four changes together, so each cleared slot
                    ' is final before the next access.
                    .BeginEdit()
                    .NKoumokuKbn = Nothing               '項目区分
                    .NKoumokuID = DBNull.Value           '項目ID
                    .NKoumokuDisplayName = Nothing
                    .NKoumokuHyojiNameKbn = False
                    .EndEdit()
                End With
            Next
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <returns></returns>
    Protected Overrides Function PageCheck() As Boolean
        ' Clears the error mark left on the previously flagged row before row may be reassigned
        ' below.
        shtKintai.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, row))
        Dim entry As frmNkyKyuyoInfoEntry = DirectCast(ParentForm, frmNkyKyuyoInfoEntry)
        ' Only the active cell is checked, and only when it is in column 0.
        Dim i As Integer = shtKintai.ActivePosition.Row
        Dim koumokuName As String
        Dim j As Integer = 0
        j = i
        ' Coded rows: clearing a name that is set in the data is refused. After the OK message the
        ' name is put back and True stops the move; every other case returns False.
        If NkyKyuyoKintaiInfo.Length > j Then
            If 0 = shtKintai.ActivePosition.Column AndAlso Not String.Empty.Equals(NullReplace.NStr(NkyKyuyoKintaiInfo(j).NKoumokuName).TrimEnd()) Then
                koumokuName = NullReplace.NStr(NkyKyuyoKintaiInfo(j).NKoumokuName).TrimEnd()
                If String.Empty.Equals(shtKintai(0, i).Text.TrimEnd()) Then
                    If UIUtil.ShowMessage(entry.UserContext, "Nky_Err_YoyakuKoumokuDelete", "", "", "", "", "", "") = System.Windows.Forms.DialogResult.OK Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, j), koumokuName)
                        row = i
                        Return True
                    End If
                End If
            End If
            Return False
        End If
        ' User row number counted from 1. For example, with 3 coded rows, sheet row 3 gives j = 1,
        ' which is user index 0.
        j = i - NkyKyuyoKintaiInfo.Length + 1
        Dim userKoumokuName As String
        ' j is at least 1 here, because this point is reached only when the active row is past the
        ' coded rows.
        If 0 <> NkyKyuyoKintaiUserInfo.Length AndAlso j <= NkyKyuyoKintaiUserInfo.Length AndAlso 0 = shtKintai.ActivePosition.Column AndAlso Not String.Empty.Equals(NullReplace.NStr(NkyKyuyoKintaiUserInfo(j - 1).NKoumokuName).TrimEnd()) Then
            userKoumokuName = NullReplace.NStr(NkyKyuyoKintaiUserInfo(j - 1).NKoumokuName).TrimEnd()
            If String.Empty.Equals(shtKintai(0, i).Text.TrimEnd()) Then
                ' A blanked user item is refused when its formula flag is set; after OK the name
                ' is restored, the cell is marked as an error and focus returns to it.
                If NullReplace.NBool(NkyKyuyoKintaiUserInfo(j - 1).KeisanShikiUseFlg) AndAlso UIUtil.ShowMessage(entry.UserContext, "Nky_Err_KyuyoKintaiShikiDelete", "", "", "", "", "", "") = System.Windows.Forms.DialogResult.OK Then
                    shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), userKoumokuName)
                    shtKintai.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                    shtKintai.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                    row = i
                    Me.shtKintai.Focus()
                    Return True
                End If
                ' Reached when the formula flag is off or its message was not answered OK. A
                ' still-referenced item is refused the same way; if nothing stops the change, End
                ' Function returns False and PageSave later resets the item.
                If hasSelectCheckErr(NullReplace.NInt(NkyKyuyoKintaiUserInfo(j - 1).NKoumokuID)) Then
                    If UIUtil.ShowMessage(entry.UserContext, "Nky_Err_KyuyoKintaiDelete", "", "", "", "", "", "") = System.Windows.Forms.DialogResult.OK Then
                        shtKintai.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), userKoumokuName)
                        shtKintai.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                        shtKintai.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                        row = i
                        Me.shtKintai.Focus()
                        Return True
                    End If
                End If
            End If
        End If
    End Function
#End Region

End Class
