' Edits a tax table held in the parent frmNkyZeiritsuInfo's dataset. It covers three threshold
' rows shown in text boxes, one deduction amount, and a grid of bands whose columns 0, 1 and 2
' hold a lower bound, an upper bound and an amount. PageAfterSelect copies the parent's tables
' into the controls. PageBeforeSelect runs CheckHoushuGetugaku and, only if it finds no error,
' calls SaveHoushuKenpoData to write the controls back into those tables. The parent's F6, F7 and
' F8 keys add, insert and delete grid rows, but only while their Enabled flags are on, and
' SetFunctionKey turns those flags on and off as the grid gains or loses focus.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("12.1.0")> _
Partial Public Class frmNkyZeiritsuOtsuKyuyoInfo
    Inherits frmNkyTreePageBase

    '給与源泉徴収税額表乙欄
    Private nkyKyuyoGensenOtsuranData As NkyKyuyoGensenOtsuranData
    '所得税額表乙欄控除額
    Private nkyKyuyoGensenOtsuranKojoData As NkyKyuyoGensenOtsuranKojoData
    '所得税額表乙欄別表
    Private mkyKyuyoGensenOtsuranBetsuData As NkyKyuyoGensenOtsuranBetsuData
    '呼出・更新用住民税設定別情報
    Private nkyZeiritsuInfoResultData As NkyZeiritsuInfoResultData

#Region " プロパティ "
    ''' <summary>
    ''' Each read runs Select with an empty filter, returning a new array of every row in the
    ''' threshold table that nkyKyuyoGensenOtsuranData currently references; that field is assigned
    ''' only in PageAfterSelect.
    ''' </summary>
    Private ReadOnly Property OtsuranInfo() As NkyKyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuranRow()
        Get
            Return nkyKyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuran.Select(String.Empty)
        End Get
    End Property

    ''' <summary>
    ''' Read by both PageAfterSelect and SaveHoushuKenpoData, so it depends on PageAfterSelect
    ''' having assigned nkyKyuyoGensenOtsuranKojoData before any save.
    ''' </summary>
    Private ReadOnly Property OtsuranKojoInfo() As NkyKyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojoRow()
        Get
            Return nkyKyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojo.Select(String.Empty)
        End Get
    End Property

    ''' <summary>
    ''' Used only while filling the grid; SaveHoushuKenpoData works on the band table directly
    ''' instead.
    ''' </summary>
    Private ReadOnly Property OtsuranBetsuInfo() As NkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsuRow()
        Get
            Return mkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu.Select(String.Empty)
        End Get
    End Property
#End Region

#Region " コンストラクタ "
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " イベント定義 "
    Private Sub uclBaseFunction_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            'フレーム
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            ' The parent's flag is the gate. SetFunctionKey turns it on only when the grid gains
            ' focus or a cell is left, so the key does nothing while a text box is active.
            If (frm.UclBaseFunctionControl.F6Enabled) = False Then
                'F6ボタンが有効で無い
                Return
            End If

            ' AddFlexibleRow returns the index of the new row, and that index is used to place the
            ' cursor on the new row's lower-bound column.
            Dim addRow As Integer = NkyCommon.AddFlexibleRow(btnAffirmation, shtOtsuKyuyoInfo, 1)

            'フォーカスの移動
            shtOtsuKyuyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, addRow)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub uclBaseFunction_F7KeyDown() Handles MyBase.F7KeyDown
        Try
            'フレーム
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            If (frm.UclBaseFunctionControl.F7Enabled) = False Then
                'F7ボタンが有効で無い
                Return
            End If

            ' Like F6, this acts only when the parent's F7 flag is on. No focus change follows, so
            ' the cursor stays where InsertFlexibleRow leaves it.
            NkyCommon.InsertFlexibleRow(btnAffirmation, shtOtsuKyuyoInfo, 1)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub uclBaseFunction_F8KeyDown() Handles MyBase.F8KeyDown
        Try
            'フレーム
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            'F8ボタンが無効で無い
            If (frm.UclBaseFunctionControl.F8Enabled) = False Then
                Return
            End If

            ' Any reply other than Yes leaves the grid untouched.
            If (UIUtil.ShowMessage(frm.UserContext, "Nky_Con_SelectedRowDelete", String.Empty) <> DialogResult.Yes) Then
                Exit Sub
            End If

            ' A result of -1 means no row was removed, so neither the cursor nor the error marks
            ' are changed; any other result is the row the cursor moves to.
            Dim deleteRow As Integer = NkyCommon.DeleteFlexibleRow(btnAffirmation, shtOtsuKyuyoInfo, 1, 20, True)
            If deleteRow = -1 Then
                Return
            End If

            'フォーカスの移動
            shtOtsuKyuyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, deleteRow)

            shtOtsuKyuyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.DeleteCellValue)

            'エラーチェック処理
            With shtOtsuKyuyoInfo.ActivePosition
                ' Removing a row can break the chain between neighbouring bounds, so ErrorChange
                ' clears any bound-column error marks left by an earlier check.
                If (.Column = 0 Or shtOtsuKyuyoInfo.ActivePosition.Column = 3) Then
                    Call ErrorChange()
                End If
            End With

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps neighbouring bands linked when the cursor leaves a cell. A blank bound is filled from
    ''' the adjacent row, so the user types each boundary only once.
    ''' </summary>
    Private Sub shtOtsuKyuyoInfo_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtOtsuKyuyoInfo.LeaveCell
        Try
            Dim gyoNo As Integer = shtOtsuKyuyoInfo.ActivePosition.Row
            Dim strVal As String = String.Empty
            ' A blank lower bound on any row but the first takes the upper bound of the row above.
            ' For example, if row 0 spans 88000 to 89000 and row 1's lower bound is empty, leaving
            ' a cell in row 1 sets that lower bound to 89000.
            If (strVal.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, gyoNo))).TrimEnd())) Then
                If Not (gyoNo = 0) Then

                    shtOtsuKyuyoInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, gyoNo), _
                          NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, gyoNo - 1))))

                End If
            End If

            strVal = String.Empty
            ' In the same way, a blank upper bound takes the next row's lower bound. The
            ' Rows.Count test keeps gyoNo + 1 inside the sheet, so the last row's upper bound is
            ' never filled this way.
            If (strVal.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, gyoNo))).TrimEnd())) _
               AndAlso (gyoNo + 1 < shtOtsuKyuyoInfo.Rows.Count) Then

                shtOtsuKyuyoInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, gyoNo), _
                      NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, gyoNo + 1))).TrimEnd())

            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " オーバーライド定義 "

    Protected Overrides Function PageBeforeSelect() As Boolean

        ' Moving focus to the button first fires Leave on whatever control is being edited. That
        ' way the label updates in txtShakaiHokenKojogoMiman_Leave and
        ' txtShakaiHokenKojogoOver_Leave, and the grid's LostFocus, run before any value is
        ' checked.
        Try
            '移動元フォーカスの更新
            Me.btnAffirmation.Focus()

            '入力チェック
            If CheckHoushuGetugaku() = True Then
                ' Returns True as soon as CheckHoushuGetugaku reports an error, and nothing is
                ' saved. Otherwise the function ends with no Return and yields False, the Boolean
                ' default; the same happens after an exception is caught and shown.
                Return True
            End If

            'データ更新
            Call SaveHoushuKenpoData()

            'ファンクションキーの設定
            SetFunctionKey(False)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' Refills every control from the parent's dataset each time the page is shown. SheetEditStrat
    ''' opens a sheet edit, and the Finally block always closes it with SheetEditEnd, even when a
    ''' load step throws.
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()

        Try

            '移動先フォーカスの更新
            Me.btnAffirmation.Focus()

            'ファンクションキーの設定
            SetFunctionKey(False)

            'シート編集開始
            NkyCommon.SheetEditStrat(Nothing, shtOtsuKyuyoInfo)

            'オブジェクト取得
            Dim NkyZeiritsuInfoDlg As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)

            '給与源泉徴収税額表乙欄
            nkyKyuyoGensenOtsuranData = NkyZeiritsuInfoDlg.NkyZeiritsuInfoData.NkyKyuyoGensenOtsuranData
            'シートの初期化
            shtOtsuKyuyoInfo.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, shtOtsuKyuyoInfo.MaxColumns - 1, shtOtsuKyuyoInfo.MaxRows - 1))
            '給与源泉徴収税額表乙欄情報
            Dim NkyKyuyoGensenOtsuran As NkyKyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuranRow()
            'フレームの件数
            Dim OtsuranCnt As Integer = OtsuranInfo.Length
            ' Rows are matched by GyoID. ID 1 fills the Miman boxes and lblMiman, 2 fills the Over
            ' boxes and lblOver, and 3 fills the Over2 boxes, which have no label. Other IDs are
            ' ignored, and if two rows share an ID the later one in the array wins.
            If Not (OtsuranCnt = 0) Then
                For i As Integer = 0 To OtsuranCnt - 1
                    ' OtsuranInfo is re-read on each pass and so builds a fresh array each time.
                    ' Indexing it with i stays consistent because the table does not change inside
                    ' the loop.
                    NkyKyuyoGensenOtsuran = OtsuranInfo

                    If (NkyKyuyoGensenOtsuran(i).GyoID = 1) Then
                        '社会保険控除後の給与等の金額
                        Me.txtShakaiHokenKojogoMiman.DBValue = NkyKyuyoGensenOtsuran(i).NShahoKojo
                        'テキストの値を代入
                        Me.lblMiman.Text = Me.txtShakaiHokenKojogoMiman.Text
                        '金額に相当する割合
                        Me.txtKingakuWariaiMiman.DBValue = NkyKyuyoGensenOtsuran(i).NRitsu
                        '加算税額
                        Me.txtKasanZeigakuMiman.DBValue = NkyKyuyoGensenOtsuran(i).NKasan

                    ElseIf (NkyKyuyoGensenOtsuran(i).GyoID = 2) Then
                        '社会保険控除後の給与等の金額(以下の2行)
                        Me.txtShakaiHokenKojogoOver.DBValue = NkyKyuyoGensenOtsuran(i).NShahoKojo
                        'ラベルにテキストの値を代入
                        Me.lblOver.Text = Me.txtShakaiHokenKojogoOver.Text
                        '金額に相当する割合
                        Me.txtKingakuWariaiOver.DBValue = NkyKyuyoGensenOtsuran(i).NRitsu
                        '加算税額
                        Me.txtKasanZeigakuOver.DBValue = NkyKyuyoGensenOtsuran(i).NKasan

                    ElseIf (NkyKyuyoGensenOtsuran(i).GyoID = 3) Then
                        '社会保険控除後の給与等の金額(以下の2行)
                        Me.txtShakaiHokenKojogoOver2.DBValue = NkyKyuyoGensenOtsuran(i).NShahoKojo
                        '金額に相当する割合
                        Me.txtKingakuWariaiOver2.DBValue = NkyKyuyoGensenOtsuran(i).NRitsu
                        '加算税額
                        Me.txtKasanZeigakuOver2.DBValue = NkyKyuyoGensenOtsuran(i).NKasan
                    End If
                Next
            End If

            '所得税額表乙欄控除額
            nkyKyuyoGensenOtsuranKojoData = NkyZeiritsuInfoDlg.NkyZeiritsuInfoData.NkyKyuyoGensenOtsuranKojoData
            'フレームの件数
            Dim OtsuranKojoCnt As Integer = OtsuranKojoInfo.Length
            ' Only the first row's NKojo is shown. If the table is empty, txtFuyoKojo keeps
            ' whatever it held before, since the sheet Clear above does not touch it.
            If Not (OtsuranKojoCnt = 0) Then
                '扶養の控除額
                Me.txtFuyoKojo.Value = OtsuranKojoInfo(0).NKojo.ToString
            End If

            '所得税額表乙欄別表
            mkyKyuyoGensenOtsuranBetsuData = NkyZeiritsuInfoDlg.NkyZeiritsuInfoData.NkyKyuyoGensenOtsuranBetsuData
            Dim OtsuranBetsuCnt As Integer = OtsuranBetsuInfo.Length
            ' The sheet only grows. With 30 rows on screen and 45 stored bands, MaxRows becomes 45
            ' and InitSheet re-prepares the sheet. With 10 bands the sheet keeps its 30 rows, and
            ' rows 10 to 29 stay blank after the earlier Clear.
            If Not (shtOtsuKyuyoInfo.MaxRows >= OtsuranBetsuCnt) Then
                '元データの行数よりも、現在のシートの行数が少なければ、表示を整える為に行を追加する。
                shtOtsuKyuyoInfo.MaxRows = OtsuranBetsuCnt
                shtOtsuKyuyoInfo.Controller.InitSheet()
            End If

            If Not (OtsuranBetsuCnt = 0) Then
                For j As Integer = 0 To OtsuranBetsuCnt - 1
                    ' Columns 0, 1 and 2 receive the lower bound, upper bound and amount of band
                    ' j, in the order Select returned the rows.
                    shtOtsuKyuyoInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, j), OtsuranBetsuInfo(j).NShahoKojoKagen)
                    shtOtsuKyuyoInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, j), OtsuranBetsuInfo(j).NShahoKojoJyogen)
                    shtOtsuKyuyoInfo.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, j), OtsuranBetsuInfo(j).NGensen)

                Next
                ' Every row, including any added when MaxRows grew, is set to row 0's height.
                shtOtsuKyuyoInfo.Rows.SetAllRowsHeight(shtOtsuKyuyoInfo.Rows(0).Height)
            End If

            'フォーカスの移動
            shtOtsuKyuyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)

            ' Focusing the grid and then the text box runs the grid's GotFocus and then its
            ' LostFocus. The function keys therefore end up off, and editing starts in
            ' txtShakaiHokenKojogoMiman.
            shtOtsuKyuyoInfo.Focus()

            Me.txtShakaiHokenKojogoMiman.Focus()

            '適用日表示
            If (nkyKyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuran.Count >= 1 _
            OrElse mkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu.Count >= 1) Then

                Dim dt As New DateUtil

                Dim startYmdStr As String
                ' The threshold table's first row supplies the date; the band table's first row is
                ' used only when the threshold table is empty.
                If (nkyKyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuran.Count > 0) Then
                    startYmdStr = nkyKyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuran(0).StartYmd
                Else
                    startYmdStr = mkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu(0).StartYmd
                End If
                ' StartYmd must be an eight-digit yyyyMMdd string; any other text throws here and
                ' is shown by the Catch. Both that case and two empty tables leave lblTekiyoDate
                ' with its previous text.
                Dim startYmd1 As Date = DateTime.ParseExact(startYmdStr, "yyyyMMdd", Nothing)
                lblTekiyoDate.Text = String.Format("【{0}以後適用分】", dt.ToJapaneseEra(startYmd1).Text)

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            'シート編集・終了
            NkyCommon.SheetEditEnd(shtOtsuKyuyoInfo)
        End Try

    End Sub

#End Region

#Region " プライベートメソッド定義 "

    ''' <summary>
    ''' InitSheet prepares the grid once, before any data is loaded into it. The two Tab settings
    ''' govern how the Tab key moves the cursor within the grid and out of it.
    ''' </summary>
    Private Sub frmNkyZeiritsuOtsuKyuyoInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'シートの初期化
            shtOtsuKyuyoInfo.Controller.InitSheet()
            shtOtsuKyuyoInfo.Controller.IsCellMoveOnTab = True
            shtOtsuKyuyoInfo.Controller.IsMoveOnTab = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' シートからレストア時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtOtsuKyuyoInfo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtOtsuKyuyoInfo.LostFocus
        'ファンクションキーの設定
        SetFunctionKey(False)
    End Sub

    ''' <summary>
    ''' シートにフォーカス時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtOtsuKyuyoInfo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtOtsuKyuyoInfo.GotFocus
        'ファンクションキーの設定
        SetFunctionKey(True)
    End Sub

    ''' <summary>
    ''' 社会保険控除後賃金_未満貼り付け処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShakaiHokenKojogoMiman_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShakaiHokenKojogoMiman.Leave

        ' The label copies the text only when it parses as a number of zero or more. Blank,
        ' non-numeric or negative input such as -5 leaves lblMiman showing the last value it
        ' accepted.
        If IsNumeric(Me.txtShakaiHokenKojogoMiman.Text) Then
            If (Decimal.Parse(Me.txtShakaiHokenKojogoMiman.Text) >= 0) Then
                'ラベルにテキストの値を代入
                Me.lblMiman.Text = Me.txtShakaiHokenKojogoMiman.Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' 社会保険控除後賃金_超貼り付け処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShakaiHokenKojogoOver_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShakaiHokenKojogoOver.Leave

        ' Same rule as for the Miman box: lblOver changes only for numeric text that is not
        ' negative.
        If IsNumeric(Me.txtShakaiHokenKojogoOver.Text) Then
            If (Decimal.Parse(Me.txtShakaiHokenKojogoOver.Text) >= 0) Then
                'ラベルにテキストの値を代入
                Me.lblOver.Text = Me.txtShakaiHokenKojogoOver.Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' ファンクションキーの設定
    ''' </summary>
    ''' <param name="flg">F6〜7キーの有効無効</param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        Try
            'フレーム
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            Dim countGyoNo As Integer = 0
            ' When flg is True, F6 and F7 are always offered and F8 depends on the count below.
            ' When flg is False, all three keys are blanked and disabled, which makes the key
            ' handlers return at their Enabled checks.
            If (flg = True) Then
                'F6〜8用テキストを設定
                frm.UclBaseFunctionControl.F6KeyText = "行追加"
                frm.UclBaseFunctionControl.F6Enabled = True
                frm.UclBaseFunctionControl.F7KeyText = "行挿入"
                frm.UclBaseFunctionControl.F7Enabled = True
                '現在の件数を調べる。
                For i As Integer = 0 To shtOtsuKyuyoInfo.MaxRows - 1

                    ' A row counts only when its lower bound, upper bound and amount all hold
                    ' non-blank text after trimming.
                    If Not String.Empty.Equals(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i)).ToString.TrimEnd) _
                      AndAlso Not String.Empty.Equals(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i)).ToString.TrimEnd) _
                      AndAlso Not String.Empty.Equals(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i)).ToString.TrimEnd) Then
                        countGyoNo += 1
                    End If

                Next
                ' F8 is offered only when there are at least two complete rows; for example, one
                ' complete row plus three partial ones leaves F8 off.
                If (countGyoNo > 1) Then
                    frm.UclBaseFunctionControl.F8KeyText = "行削除"
                    frm.UclBaseFunctionControl.F8Enabled = True
                Else
                    frm.UclBaseFunctionControl.F8KeyText = String.Empty
                    frm.UclBaseFunctionControl.F8Enabled = False
                End If
            Else
                frm.UclBaseFunctionControl.F6KeyText = String.Empty
                frm.UclBaseFunctionControl.F6Enabled = False
                frm.UclBaseFunctionControl.F7KeyText = String.Empty
                frm.UclBaseFunctionControl.F7Enabled = False
                frm.UclBaseFunctionControl.F8KeyText = String.Empty
                frm.UclBaseFunctionControl.F8Enabled = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the text boxes and the grid and returns True at the first failure, after marking the
    ''' failing controls or cells, moving focus there and showing a message. False means every check
    ''' passed. Marks from an earlier run are cleared first, so only the current failure is shown.
    ''' </summary>
    Private Function CheckHoushuGetugaku() As Boolean

        Me.txtShakaiHokenKojogoOver.ClearError()
        Me.txtShakaiHokenKojogoOver2.ClearError()
        Me.txtShakaiHokenKojogoMiman.ClearError()

        Dim nkyZeiritsuInfoDlg As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
        ' The yen and Man arrays are declared with upper bound sheetEditBetsuhyoRows. Because VB
        ' array bounds are inclusive, each holds one slot more than the number of rows read.
        Dim sheetEditBetsuhyoRows As Integer = shtOtsuKyuyoInfo.Rows.Count
        Dim nid As Integer
        Dim nstr As Integer
        Dim mid As Integer
        Dim mstr1 As Integer

        '上から超の行を調べる。
        Dim yen(sheetEditBetsuhyoRows) As Integer

        ' This pass finds nid, the smallest lower bound in column 0, and nstr, the row holding it.
        ' For example, lower bounds of 89000, 88000 and 90000 give nid = 88000 and nstr = 1. Blank
        ' rows are skipped, and nstr stays 0 when row 0 holds the minimum.
        For i As Integer = 0 To sheetEditBetsuhyoRows - 1
            shtOtsuKyuyoInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
            shtOtsuKyuyoInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
            shtOtsuKyuyoInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(2, i))

            Dim oId As String = String.Empty
            Dim ostr As String

            If Not (oId.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd)) Then
                '行NOを取得する。
                ostr = NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd
                If (String.Empty.Equals(ostr)) Then
                    Exit For
                End If
                '円を表示。
                yen(i) = NullReplace.NInt(ostr)
                If (i = 0) Then
                    nid = NullReplace.NInt(yen(i))
                Else
                    If (yen(i) < nid) Then
                        nid = NullReplace.NInt(yen(i))
                        nstr = i
                    End If
                End If
            End If
        Next

        '以下を調べる。
        Dim Man(sheetEditBetsuhyoRows) As Integer
        ' This pass finds mid, the largest upper bound in column 1, and mstr1, the row holding it.
        ' Upper bounds of 89000, 95000 and 90000 give mid = 95000 and mstr1 = 1.
        For i As Integer = 0 To sheetEditBetsuhyoRows - 1
            If Not (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd)) Then
                '行NOを取得する。
                Dim mstr = NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd
                If (String.Empty.Equals(mstr)) Then
                    Exit For
                End If
                '円を表示。
                Man(i) = NullReplace.NInt(mstr)
                If (i = 0) Then
                    mid = NullReplace.NInt(Man(i))
                Else
                    If (mid < Man(i)) Then
                        mid = NullReplace.NInt(Man(i))
                        mstr1 = i
                    End If
                End If
            End If
        Next

        If Not (String.Empty.Equals(Me.txtShakaiHokenKojogoMiman.Text) _
         OrElse String.Empty.Equals(Me.txtShakaiHokenKojogoOver.Text)) Then

            ' Passes when the Over threshold is 0 or is not below Miman. With Miman at 88000, an
            ' Over of 88000 passes and an Over of 87000 fails. The check is skipped when either
            ' box is blank.
            If (CDec(0) = Me.txtShakaiHokenKojogoOver.CalculateValue OrElse Me.txtShakaiHokenKojogoOver.CalculateValue >= Me.txtShakaiHokenKojogoMiman.CalculateValue) Then

            Else
                'エラーマーク表示
                Me.txtShakaiHokenKojogoMiman.SetError()
                Me.txtShakaiHokenKojogoMiman.Focus()
                Me.txtShakaiHokenKojogoOver.SetError()
                'エラーメッセージを表示して処理中止
                UIUtil.ShowMessage(nkyZeiritsuInfoDlg.UserContext, "Nky_Err_ShahoKojoCompare")
                Return True
            End If

        End If


        If Not (String.Empty.Equals(Me.txtShakaiHokenKojogoOver.Text) _
             OrElse String.Empty.Equals(Me.txtShakaiHokenKojogoOver2.Text)) Then

            ' Over2 must be strictly greater than Over, so equal values fail. The check is skipped
            ' when either box is blank.
            If Not (Me.txtShakaiHokenKojogoOver2.CalculateValue > Me.txtShakaiHokenKojogoOver.CalculateValue) Then
                'エラーマーク表示
                Me.txtShakaiHokenKojogoOver2.SetError()
                Me.txtShakaiHokenKojogoOver2.Focus()
                'エラーメッセージを表示して処理中止
                UIUtil.ShowMessage(nkyZeiritsuInfoDlg.UserContext, "Nky_Err_ShahoKojoCompare2")
                Return True
            End If

        End If

        '上から未満の入力を調べる。
        If Not (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, nstr))).TrimEnd)) Then
            ' The grid's smallest lower bound must equal the Miman threshold unless that box is
            ' blank. With nid = 88000, a Miman of 88000 passes, while 87000 marks both the box and
            ' cell (0, nstr).
            If Not (String.Empty.Equals(Me.txtShakaiHokenKojogoMiman.Text) _
             OrElse nid = Me.txtShakaiHokenKojogoMiman.CalculateValue) Then
                Me.txtShakaiHokenKojogoMiman.SetError()
                Me.txtShakaiHokenKojogoMiman.Focus()
                shtOtsuKyuyoInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, nstr))
                'エラーメッセージを表示して処理中止
                Call UIUtil.ShowMessage(nkyZeiritsuInfoDlg.UserContext, "Nky_Err_ShahoKojoBetsuhyoCompare")
                Return True
            End If
        End If
        '上から超の入力を調べる。
        If Not (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, mstr1))).TrimEnd)) Then
            ' Mirrors the check above for the top of the table: the grid's largest upper bound
            ' must equal the Over threshold unless that box is blank.
            If Not (String.Empty.Equals(Me.txtShakaiHokenKojogoOver.Text) _
                 OrElse mid = Me.txtShakaiHokenKojogoOver.CalculateValue) Then
                Me.txtShakaiHokenKojogoOver.SetError()
                Me.txtShakaiHokenKojogoOver.Focus()
                shtOtsuKyuyoInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(1, mstr1))
                'エラーメッセージを表示して処理中止
                Call UIUtil.ShowMessage(nkyZeiritsuInfoDlg.UserContext, "Nky_Err_ShahoKojoBetsuhyoCompare")
                Return True
            End If
        End If
        ' No band may run backwards. A lower bound equal to the upper bound is allowed, but 90000
        ' to 89000 is not. Both values are converted before the blank test, but they are compared
        ' only once both cells are known to be filled.
        For i As Integer = 0 To sheetEditBetsuhyoRows - 1
            Dim weekko As Double
            Dim weekmo As Double
            weekko = Convert.ToDouble(NullReplace.NDec(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))))
            weekmo = Convert.ToDouble(NullReplace.NDec(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))))

            If Not (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd)) Then
                If Not (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd)) Then
                    If weekko > weekmo Then
                        '社会保険控除後の給与等の金額の超が未満より小さい場合
                        shtOtsuKyuyoInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                        'LeaveCellイベント
                        shtOtsuKyuyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LeaveCell)
                        shtOtsuKyuyoInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
                        'LeaveCellイベント
                        shtOtsuKyuyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LeaveCell)
                        ' The cursor is placed on the failing band's lower bound before the
                        ' message appears.
                        shtOtsuKyuyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, i)
                        shtOtsuKyuyoInfo.Focus()
                        'エラーメッセージを表示して処理中止
                        Call UIUtil.ShowMessage(nkyZeiritsuInfoDlg.UserContext, "Nky_Err_BetsuhyoCompare")
                        Return True
                    End If
                End If
            End If
        Next

        ' Adjacent rows must chain: when row i + 1 has a lower bound, row i's upper bound must
        ' match it as trimmed text. Rows of 88000 to 89000 and 89000 to 90000 pass, while a blank
        ' upper bound above a filled lower bound fails. Rows are compared in their on-screen
        ' order, because sorting happens only while saving.
        For i As Integer = 0 To sheetEditBetsuhyoRows - 1
            If i < sheetEditBetsuhyoRows - 1 Then
                If Not (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i + 1))).TrimEnd)) Then
                    If Not NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i + 1))).TrimEnd) Then
                        '社会保険控除後の給与等の超の前の行と超の行が違っている場合
                        shtOtsuKyuyoInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
                        'LeaveCellイベント
                        shtOtsuKyuyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LeaveCell)
                        shtOtsuKyuyoInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(0, i + 1))
                        'LeaveCellイベント
                        shtOtsuKyuyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LeaveCell)
                        shtOtsuKyuyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, i)
                        shtOtsuKyuyoInfo.Focus()
                        'エラーメッセージを表示して処理中止
                        Call UIUtil.ShowMessage(nkyZeiritsuInfoDlg.UserContext, "Nky_Err_Betsuhyo2Compare")
                        Return True
                    End If
                End If
            End If
        Next

        ' A band with both bounds filled must also have an amount in column 2, and the cursor is
        ' placed on the empty amount cell.
        For i As Integer = 0 To sheetEditBetsuhyoRows - 1
            If Not (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd)) Then
                If Not (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd)) Then
                    If (String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd)) Then
                        '所得税額が空の場合
                        shtOtsuKyuyoInfo.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(2, i))
                        'LeaveCellイベント
                        shtOtsuKyuyoInfo.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LeaveCell)
                        shtOtsuKyuyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(2, i)
                        shtOtsuKyuyoInfo.Focus()
                        'エラーメッセージを表示して処理中止
                        Call UIUtil.ShowMessage(nkyZeiritsuInfoDlg.UserContext, "Nky_Err_ShahoZeigakuRequired")
                        Return True
                    End If
                End If
            End If
        Next

        ' Reached only when none of the checks above has returned.
        Return False

    End Function

    '給与源泉徴収税額表乙欄情報保存
    Private Sub SaveHoushuKenpoData()

        ' Writes the controls back into the parent's dataset. The threshold and band tables are
        ' cleared and rebuilt, while the deduction table's existing rows are updated in place. It
        ' runs only after CheckHoushuGetugaku has returned False.
        Dim nkyKyuyoGensenOtsuranBetsu As NkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsuRow
        Dim nkyKyuyoGensenOtsuranRow As NkyKyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuranRow
        Dim nkyKyuyoGensenOtsuran As NkyKyuyoGensenOtsuranData

        Try
            'フレーム
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            'シート編集データセット取得(ポイント10)
            Dim jimushoId As String = DirectCast(frm.UserContext, UserContextData).JimushoID

            nkyKyuyoGensenOtsuran = frm.NkyZeiritsuInfoData.NkyKyuyoGensenOtsuranData
            ' The start date must be read before Clear empties the table. With no rows, the
            ' rows typed take the start of the business year.
            Dim startYmdTxt As String = frm.UserContext.JigyoStartYmd
            If (nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.Rows.Count > 0) Then
                startYmdTxt = CStr(nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.Rows(0)("StartYmd"))
            End If
            nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.Clear()

            ' GyoID 1 and 2 are written only when all three of their boxes are filled, so a partly
            ' blank row is dropped rather than saved. GyoID 3 is always written from the Over2
            ' boxes' CalculateValue, whether or not they hold text.
            For i As Integer = 1 To 3
                If (i = 1) AndAlso Not (String.Empty.Equals(Me.txtShakaiHokenKojogoMiman.Text)) _
                 AndAlso Not (String.Empty.Equals(Me.txtKingakuWariaiMiman.Text)) _
                 AndAlso Not (String.Empty.Equals(Me.txtKasanZeigakuMiman.Text)) Then

                    nkyKyuyoGensenOtsuranRow = nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.NewM_NkyKyuyoGensenOtsuranRow
                    nkyKyuyoGensenOtsuranRow.NJimushoID = jimushoId
                    nkyKyuyoGensenOtsuranRow.NGyoID = i
                    nkyKyuyoGensenOtsuranRow.NStartYmd = startYmdTxt
                    ' Every rebuilt row gets the open end date 99999999 and the start date chosen
                    ' above.
                    nkyKyuyoGensenOtsuranRow.NEndYmd = "99999999"
                    If Not (String.Empty.Equals(Me.txtShakaiHokenKojogoMiman.Text)) Then
                        nkyKyuyoGensenOtsuranRow.NShahoKojo = Me.txtShakaiHokenKojogoMiman.CalculateValue
                    Else
                        nkyKyuyoGensenOtsuranRow.NShahoKojo = Nothing
                    End If

                    If Not (String.Empty.Equals(Me.txtKingakuWariaiMiman.Text)) Then
                        nkyKyuyoGensenOtsuranRow.NRitsu = Me.txtKingakuWariaiMiman.CalculateValue
                    Else
                        nkyKyuyoGensenOtsuranRow.NRitsu = Nothing
                    End If

                    If Not (String.Empty.Equals(Me.txtKasanZeigakuMiman.Text)) Then
                        nkyKyuyoGensenOtsuranRow.NKasan = Me.txtKasanZeigakuMiman.CalculateValue
                    Else
                        nkyKyuyoGensenOtsuranRow.NKasan = Nothing
                    End If
                    nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.AddM_NkyKyuyoGensenOtsuranRow(nkyKyuyoGensenOtsuranRow)

                ElseIf (i = 2) AndAlso Not (String.Empty.Equals(Me.txtShakaiHokenKojogoOver.Text)) _
                 AndAlso Not (String.Empty.Equals(Me.txtKingakuWariaiOver.Text)) _
                 AndAlso Not (String.Empty.Equals(Me.txtKasanZeigakuOver.Text)) Then

                    nkyKyuyoGensenOtsuranRow = nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.NewM_NkyKyuyoGensenOtsuranRow
                    nkyKyuyoGensenOtsuranRow.NJimushoID = jimushoId
                    nkyKyuyoGensenOtsuranRow.NGyoID = i
                    nkyKyuyoGensenOtsuranRow.NStartYmd = startYmdTxt
                    nkyKyuyoGensenOtsuranRow.NEndYmd = "99999999"

                    If Not (String.Empty.Equals(Me.txtShakaiHokenKojogoOver.Text)) Then
                        nkyKyuyoGensenOtsuranRow.NShahoKojo = Me.txtShakaiHokenKojogoOver.CalculateValue
                    Else
                        nkyKyuyoGensenOtsuranRow.NShahoKojo = Nothing
                    End If

                    If Not (String.Empty.Equals(Me.txtKingakuWariaiOver.Text)) Then
                        nkyKyuyoGensenOtsuranRow.NRitsu = Me.txtKingakuWariaiOver.CalculateValue
                    Else
                        nkyKyuyoGensenOtsuranRow.NRitsu = Nothing
                    End If

                    If Not (String.Empty.Equals(Me.txtKasanZeigakuOver.Text)) Then
                        nkyKyuyoGensenOtsuranRow.NKasan = Me.txtKasanZeigakuOver.CalculateValue
                    Else
                        nkyKyuyoGensenOtsuranRow.NKasan = Nothing
                    End If
                    nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.AddM_NkyKyuyoGensenOtsuranRow(nkyKyuyoGensenOtsuranRow)

                ElseIf (i = 3) Then

                    nkyKyuyoGensenOtsuranRow = nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.NewM_NkyKyuyoGensenOtsuranRow
                    nkyKyuyoGensenOtsuranRow.NJimushoID = jimushoId
                    nkyKyuyoGensenOtsuranRow.NGyoID = i
                    nkyKyuyoGensenOtsuranRow.NStartYmd = startYmdTxt
                    nkyKyuyoGensenOtsuranRow.NEndYmd = "99999999"
                    nkyKyuyoGensenOtsuranRow.NShahoKojo = Me.txtShakaiHokenKojogoOver2.CalculateValue
                    nkyKyuyoGensenOtsuranRow.NRitsu = Me.txtKingakuWariaiOver2.CalculateValue
                    nkyKyuyoGensenOtsuranRow.NKasan = Me.txtKasanZeigakuOver2.CalculateValue
                    nkyKyuyoGensenOtsuran.M_NkyKyuyoGensenOtsuran.AddM_NkyKyuyoGensenOtsuranRow(nkyKyuyoGensenOtsuranRow)

                End If
            Next

            'フレームの件数
            Dim OtsuranKojoCnt As Integer = OtsuranKojoInfo.Length
            ' The deduction rows are not cleared. Each existing row gets the current jimushoId,
            ' the open end date and txtFuyoKojo's value, so two rows receive the same amount, and
            ' with no rows the box's value is not stored anywhere.
            If Not (OtsuranKojoCnt = 0) Then
                Dim nkyKyuyoGensenOtsuranKojoRow As NkyKyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojoRow
                For j As Integer = 0 To OtsuranKojoCnt - 1
                    nkyKyuyoGensenOtsuranKojoRow = OtsuranKojoInfo(j)
                    nkyKyuyoGensenOtsuranKojoRow.NJimushoID = jimushoId
                    nkyKyuyoGensenOtsuranKojoRow.NEndYmd = "99999999"
                    nkyKyuyoGensenOtsuranKojoRow.NKojo = Me.txtFuyoKojo.CalculateValue
                    nkyKyuyoGensenOtsuranKojoRow = Nothing
                Next
            End If


            ' The sub-table follows the same order: the date is taken from row 0 before its
            ' rows are cleared and rebuilt. With no rows, the threshold table's date is kept.
            If (mkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu.Rows.Count > 0) Then
                startYmdTxt = CStr(mkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu.Rows(0)("StartYmd"))
            End If
            mkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu.Clear()

            'シートのソート
            Dim sort1 As New GrapeCity.Win.ElTabelle.SortItem(0, False, GrapeCity.Win.ElTabelle.SortOrder.Ascending)
            Dim sorts() As GrapeCity.Win.ElTabelle.SortItem = {sort1}
            ' Sorting by column 0 in ascending order before the rows are read puts bands in
            ' lower-bound order, and the saved GyoIDs follow that order.
            shtOtsuKyuyoInfo.Sort(sorts)

            Dim sheetEditBetsuhyoRows As Integer = shtOtsuKyuyoInfo.Rows.Count

            '件数の確認
            Dim ListCount As Integer = 0
            ' ListCount only decides whether any band is written. With no complete row, the band
            ' table stays empty after the Clear above.
            For i As Integer = 0 To sheetEditBetsuhyoRows - 1
                If Not String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd) _
                     AndAlso Not String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd) _
                     AndAlso Not String.Empty.Equals(NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd) Then

                    ListCount = ListCount + 1

                End If
            Next

            If Not (ListCount = 0) Then
                Dim KagenStr As String
                Dim JyogenStr As String
                Dim GensenStr As String
                For i As Integer = 0 To sheetEditBetsuhyoRows - 1
                    KagenStr = NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd
                    JyogenStr = NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i))).TrimEnd
                    GensenStr = NullReplace.NStr(shtOtsuKyuyoInfo.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd
                    ' Only rows with all three values are saved, and GyoID is the sheet position
                    ' plus 1, so skipped rows leave gaps. For example, complete rows at positions
                    ' 0 and 2 are stored as GyoID 1 and 3. The values are stored as the trimmed
                    ' text taken from the cells.
                    If Not (String.Empty.Equals(KagenStr)) AndAlso Not (String.Empty.Equals(JyogenStr)) AndAlso Not (String.Empty.Equals(GensenStr)) Then

                        nkyKyuyoGensenOtsuranBetsu = mkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu.NewM_NkyKyuyoGensenOtsuranBetsuRow
                        nkyKyuyoGensenOtsuranBetsu.NJimushoID = jimushoId
                        nkyKyuyoGensenOtsuranBetsu.NGyoID = i + 1
                        nkyKyuyoGensenOtsuranBetsu.NStartYmd = startYmdTxt
                        nkyKyuyoGensenOtsuranBetsu.NEndYmd = "99999999"

                        nkyKyuyoGensenOtsuranBetsu.NShahoKojoKagen = KagenStr
                        nkyKyuyoGensenOtsuranBetsu.NShahoKojoJyogen = JyogenStr
                        nkyKyuyoGensenOtsuranBetsu.NGensen = GensenStr

                        mkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu.AddM_NkyKyuyoGensenOtsuranBetsuRow(nkyKyuyoGensenOtsuranBetsu)
                    End If
                Next
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            'シート編集終了
            NkyCommon.SheetEditEnd(shtOtsuKyuyoInfo)
        End Try

    End Sub

    ''' <summary>
    ''' An edit in either bound column clears bound-column marks across the grid, so a corrected
    ''' value does not keep a stale mark; edits in column 2 leave the marks alone.
    ''' </summary>
    Private Sub shtOtsuKyuyoInfo_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles shtOtsuKyuyoInfo.ValueChanged
        If (shtOtsuKyuyoInfo.ActivePosition.Column = 0 Or shtOtsuKyuyoInfo.ActivePosition.Column = 1) Then
            Call ErrorChange()
        End If
    End Sub

    ''' <summary>
    ''' Clears the marks on columns 0 and 1 of every row where either one is marked. Marks on column
    ''' 2, which the required-amount check sets, are not touched.
    ''' </summary>
    Protected Sub ErrorChange()

        'シートの行番号を取得
        For i As Integer = 0 To shtOtsuKyuyoInfo.MaxRows - 1
            '行に設定されているエラー情報が存在する場合
            If shtOtsuKyuyoInfo.Controller.IsCellError(New GrapeCity.Win.ElTabelle.Position(0, i)) _
                Or shtOtsuKyuyoInfo.Controller.IsCellError(New GrapeCity.Win.ElTabelle.Position(1, i)) Then
                'エラー情報をクリア
                shtOtsuKyuyoInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(0, i))
                shtOtsuKyuyoInfo.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(1, i))
            End If
        Next

    End Sub

#End Region

    Private Sub shtOtsuKyuyoInfo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtOtsuKyuyoInfo.Enter

        Try
            ' Back Or LButton equals Tab's key value of 9, so this condition matches Shift+Tab.
            ' Focus arriving backwards lands on the last visible column of the last row, while
            ' plain Tab lands on the first cell.
            If LastKeyData = (Keys.Back Or Keys.Shift Or Keys.LButton) Then
                Dim col As Integer = shtOtsuKyuyoInfo.MaxColumns - 1
                ' Hidden trailing columns are skipped by walking left from the last column until a
                ' visible one is found.
                Do While (shtOtsuKyuyoInfo.Columns(col).Hidden)
                    col = col - 1
                Loop
                shtOtsuKyuyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(col, shtOtsuKyuyoInfo.MaxRows - 1)
            ElseIf LastKeyData = Keys.Tab Then
                shtOtsuKyuyoInfo.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If

            ' The recorded key is cleared so that a later Enter not caused by a key does not
            ' repeat this placement.
            ClearLastKey()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A second handler on the same LeaveCell event. It recounts complete rows through
    ''' SetFunctionKey, so F8's availability follows the edits as the cursor moves.
    ''' </summary>
    Private Sub shtOtsuKyuyoInfo_LeaveCell(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtOtsuKyuyoInfo.LeaveCell
        Try
            'ファンクションキーの設定
            SetFunctionKey(True)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
