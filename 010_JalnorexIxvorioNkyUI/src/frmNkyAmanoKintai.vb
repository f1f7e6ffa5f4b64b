' Lets the user choose, for each employment category, which columns of an imported attendance CSV
' feed each layout item. Column 0 of the sheet shows the item name, and columns 1 to 5 each hold a
' pick from one shared drop-down of CSV column entries. On load, SetCommonData fills the category
' combo and builds that drop-down before the selected category's layout is fetched and drawn,
' because the sheet cells store positions in the drop-down and not item IDs. GetData turns those
' positions back into IDs, and the gateway saves the result before the category changes and when
' the form closes. F6 and F7 pass the shared data to a dialog and redraw on OK, and F8 renames the
' drop-down entries from the first row of the chosen CSV.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Framework.Library.CSV

Public Class frmNkyAmanoKintai

    '雇用区分ID
    Private m_KoyouKbnID As Integer = 0

    'データホルダー
    Private m_AmanoKintaiData As NkyKyuyoAmanoKintaiResultData

    ''' <summary>
    ''' Number of rows in the current layout table. Rows at or past this count cannot be activated,
    ''' GetData writes back only this many rows, and keyboard routing sends focus into the sheet
    ''' only while it is above zero.
    ''' </summary>
    Private m_LayoutCount As Integer = 0

    '読み込み処理中フラグ
    Private m_LoadFlg As Boolean = False

    'セルコンボボックスVA
    Private m_Combo As GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyAmanoKintai_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Stays Nothing unless the sheet had focus. The Finally passes SheetEditEnd whether focus
        ' was moved away before the sheet was rebuilt.
        Dim newFocus As System.Windows.Forms.Control = Nothing

        Try
            ' Set before SetCommonData selects the first category, which raises
            ' SelectedIndexChanged; the flag makes that handler return at once.
            m_LoadFlg = True

            'サービスゲートウェイ宣言
            Dim blGw As New NkyKyuyoAmanoKintaiBusinessLogicGW

            '下記の設定をしないと先頭の行、列が２重で表示されます。
            shtAmanoKoumoku.Controller.IsFocusMoveOnEnter = True
            shtAmanoKoumoku.Controller.IsCellMoveOnTab = True
            shtAmanoKoumoku.Controller.IsMoveOnTab = True

            'データ取得処理を呼ぶ
            m_AmanoKintaiData = blGw.GetCommonData(Me.UserContext)

            'シートにフォーカスがある場合、フォーカスを移しておく
            If Me.ActiveControl Is shtAmanoKoumoku Then
                ' The sheet is about to be cleared and redrawn, so focus moves to the file box if
                ' the sheet holds it. The same pattern guards every redraw in this form.
                newFocus = txtAmanoImportFile
            End If

            'シートの編集開始処理
            NkyCommon.SheetEditStrat(newFocus, shtAmanoKoumoku)

            '取得データを画面にセット
            SetCommonData()

            'レイアウトデータ取得処理を呼ぶ
            m_AmanoKintaiData.NkyAmanoLayoutData = blGw.GetLayoutData(Me.UserContext, m_KoyouKbnID)

            'レイアウトデータを画面にセット
            SetLayautData()

            m_LoadFlg = False

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            'シートの編集終了処理
            NkyCommon.SheetEditEnd(shtAmanoKoumoku, Not IsNothing(newFocus))
            ' Cleared here as well, so an exception part-way through loading cannot leave the
            ' category handler returning early for the rest of the session.
            m_LoadFlg = False

        End Try

    End Sub

    ''' <summary>
    ''' Frame消滅前処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyAmanoKintai_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Writes the on-screen layout and file path into the shared data and saves them under the
        ' category currently shown. An error is reported, but e.Cancel is not set, so the form
        ' still closes.
        Try
            'サービスゲートウェイ宣言
            Dim blGw As New NkyKyuyoAmanoKintaiBusinessLogicGW

            'データをデータホルダーに格納し更新処理を行う
            GetData()

            'サービスゲートウェイ経由でデータ更新処理を呼ぶ
            blGw.SetData(Me.UserContext, m_KoyouKbnID, m_AmanoKintaiData, True)

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    '''  雇用区分コンボボックスの値が変更された際の処理
    ''' </summary>
    Private Sub cboKoyouKbn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboKoyouKbn.SelectedIndexChanged

        Dim newFocus As System.Windows.Forms.Control = Nothing

        Try
            ' Skipped during load because no layout has been fetched yet and m_KoyouKbnID is still
            ' 0, so GetData and SetData have nothing valid to save.
            If m_LoadFlg Then
                Return
            End If

            'サービスゲートウェイ宣言
            Dim blGw As New NkyKyuyoAmanoKintaiBusinessLogicGW
            'データをデータホルダーに格納し更新処理を行う
            GetData()

            'サービスゲートウェイ経由でデータ更新処理を呼ぶ
            blGw.SetData(Me.UserContext, m_KoyouKbnID, m_AmanoKintaiData, False)

            ' Assigned only after SetData, so the save above is keyed by the category that was on
            ' screen, and the new ID is used only for the fetch. Example: switching from category
            ' 1 to 2 saves category 1's layout, then loads category 2's.
            m_KoyouKbnID = NullReplace.NInt(CType(cboKoyouKbn.SelectedItem, GrapeCity.Win.Input.ComboItem).Value)

            'データ取得処理を呼ぶ
            m_AmanoKintaiData.NkyAmanoLayoutData = blGw.GetLayoutData(Me.UserContext, m_KoyouKbnID)

            'シートにフォーカスがある場合、フォーカスを移しておく
            If Me.ActiveControl Is shtAmanoKoumoku Then
                newFocus = txtAmanoImportFile
            End If

            'シートの編集開始処理
            NkyCommon.SheetEditStrat(newFocus, shtAmanoKoumoku)

            'レイアウトデータを画面にセット
            SetLayautData()

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            'シートの編集終了処理
            NkyCommon.SheetEditEnd(shtAmanoKoumoku, Not IsNothing(newFocus))

        End Try
    End Sub


    ''' <summary>
    ''' 参照ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnSansho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSansho.Click
        ' Only puts the chosen path into txtAmanoImportFile; the file is read later by F8.
        ' Cancelling either dialog leaves the text unchanged.
        Try

            '受入データのCSVファイルを選択します。
            Dim jalnorexFileDialog As JalnorexOpenFileDialog
            ' A remote advisory user gets JalnorexOpenFileDialog, and everyone else gets the
            ' standard OpenFileDialog. Both write only the chosen path.
            If UserContext.User.IsKomonsakiUser AndAlso AccessController.Instance.isRemote Then
                jalnorexFileDialog = New JalnorexOpenFileDialog
                ' Exceptions from the custom dialog are caught and dropped here, so they never
                ' reach the outer message handler. Close runs in every case.
                Try
                    jalnorexFileDialog.Filter = "勤怠データファイル(*.csv)|*.csv"
                    If jalnorexFileDialog.ShowDialog = DialogResult.OK Then
                        txtAmanoImportFile.Text = jalnorexFileDialog.FileName
                    End If
                Catch ex As Exception

                Finally
                    jalnorexFileDialog.Close()

                End Try
            Else
                Dim _openFileDialog As New OpenFileDialog
                _openFileDialog.Filter = "勤怠データファイル(*.csv)|*.csv"
                If _openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    txtAmanoImportFile.Text = _openFileDialog.FileName
                End If
            End If

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 選択項目表示チェックボックスのチェックが変化した際の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub chkViewColNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewColNumber.CheckedChanged

        ' Rebuilds only the drop-down editor, which switches each entry's label between the CSV
        ' title and its column number. Cell values are not cleared here.
        Dim newFocus As System.Windows.Forms.Control = Nothing

        Try

            'シートにフォーカスがある場合、フォーカスを移しておく
            If Me.ActiveControl Is shtAmanoKoumoku Then
                newFocus = txtAmanoImportFile
            End If

            'シートの編集開始処理
            NkyCommon.SheetEditStrat(newFocus, shtAmanoKoumoku)

            SetSheetCombo()

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            'シートの編集終了処理
            NkyCommon.SheetEditEnd(shtAmanoKoumoku, Not IsNothing(newFocus))

        End Try
    End Sub

#Region "ファンクションキー"


    ''' <summary>
    ''' (F6)初期値セット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyAmanoKintai_F6KeyDown() Handles MyBase.F6KeyDown

        ' Opens the default-value dialog with this form, the current category and the shared data
        ' object. Only on OK is the holder's data taken back and the sheet redrawn, so Cancel
        ' leaves the screen as it was.
        Dim newFocus As System.Windows.Forms.Control = Nothing

        Try
            ' The handler checks the function button's state itself, so a disabled F6 does
            ' nothing.
            If Not uclBaseFunction.F6Enabled Then Return

            'DataHolderインスタンス生成
            Dim dataHolder As New NkyAmanoKintaiDataHolder
            dataHolder.ParentForm = Me
            dataHolder.KoyouKbnID = m_KoyouKbnID
            dataHolder.AmanoKintaiData = m_AmanoKintaiData


            If FormController.Instance.ShowDialog(New frmNkyAmanoDefaultSet(), Me, dataHolder) = System.Windows.Forms.DialogResult.OK Then
                ' The dialog's result replaces the form's data object before SetLayautData reads
                ' the AmanoLayout table from it.
                m_AmanoKintaiData = dataHolder.AmanoKintaiData

                'シートにフォーカスがある場合、フォーカスを移しておく
                If Me.ActiveControl Is shtAmanoKoumoku Then
                    newFocus = txtAmanoImportFile
                End If

                'シートの編集開始処理
                NkyCommon.SheetEditStrat(newFocus, shtAmanoKoumoku)

                'レイアウトデータを画面にセット
                SetLayautData()

            End If

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            'シートの編集終了処理
            NkyCommon.SheetEditEnd(shtAmanoKoumoku, Not IsNothing(newFocus))

        End Try

    End Sub

    ''' <summary>
    ''' (F7)雇用区分設定複写処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyAmanoKintai_F7KeyDown() Handles MyBase.F7KeyDown

        ' Follows the same flow as F6 but with the category-copy dialog. SetCommonData disables F7
        ' when only one category is listed, and the check below then makes the key do nothing.
        Dim newFocus As System.Windows.Forms.Control = Nothing

        Try
            If Not uclBaseFunction.F7Enabled Then Return

            'DataHolderインスタンス生成
            Dim dataHolder As New NkyAmanoKintaiDataHolder
            dataHolder.ParentForm = Me
            dataHolder.KoyouKbnID = m_KoyouKbnID
            dataHolder.AmanoKintaiData = m_AmanoKintaiData

            If FormController.Instance.ShowDialog(New frmNkyAmanoKoyoFukusha(), Me, dataHolder) = System.Windows.Forms.DialogResult.OK Then
                m_AmanoKintaiData = dataHolder.AmanoKintaiData

                'シートにフォーカスがある場合、フォーカスを移しておく
                If Me.ActiveControl Is shtAmanoKoumoku Then
                    newFocus = txtAmanoImportFile
                End If

                'シートの編集開始処理
                NkyCommon.SheetEditStrat(newFocus, shtAmanoKoumoku)

                'レイアウトデータを画面にセット
                SetLayautData()

            End If

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            'シートの編集終了処理
            NkyCommon.SheetEditEnd(shtAmanoKoumoku, Not IsNothing(newFocus))

        End Try

    End Sub

    ''' <summary>
    ''' (F8)アマノ勤怠タイトル取込処理
    ''' </summary>
    Private Sub frmNkyAmanoKintai_F8KeyDown() Handles MyBase.F8KeyDown

        ' Reads the file named in txtAmanoImportFile and uses row 0 of the loaded table to rename
        ' every entry of the CSV column list. The layout mapping itself is not changed; only the
        ' drop-down labels are rebuilt. Nothing happens unless the user answers Yes to the
        ' confirmation.
        Dim newFocus As System.Windows.Forms.Control = Nothing

        Try

            If Not uclBaseFunction.F8Enabled Then Return

            'アマノ受入データCSVファイル格納変数
            Dim _amanoDatapath As String = Me.txtAmanoImportFile.Text

            'CSVユーティリティ生成
            Dim _csvUtil As New CsvUtility
            Dim _csvLoadResult As CsvLoadResultData

            'CSV設定情報生成
            Dim _csvFmt As New CsvFormat
            _csvFmt.Delimiter = ","
            _csvFmt.Enclosing = String.Empty

            '確認メッセージ
            If UIUtil.ShowMessage(UserContext, "Nky_Con_AmanoTitleSet", "", "", "", "", "", "") = DialogResult.Yes Then
                'シートにフォーカスがある場合、フォーカスを移しておく
                If Me.ActiveControl Is shtAmanoKoumoku Then
                    newFocus = txtAmanoImportFile
                End If

                'シートの編集開始処理
                NkyCommon.SheetEditStrat(newFocus, shtAmanoKoumoku)

                'アマノ勤怠データCSVファイル名が未入力の場合
                If _amanoDatapath.Equals(String.Empty) OrElse Not System.IO.File.Exists(_amanoDatapath) Then
                    UIUtil.ShowMessage(UserContext, "Nky_Err_AmanoImportPathErr", "", "", "", "", "", "")
                    ' Returning inside Try still runs Finally, so SheetEditEnd is still paired
                    ' with the SheetEditStrat call above.
                    Return
                End If


                'CSV読み込み
                _csvLoadResult = _csvUtil.LoadCsv(_amanoDatapath, True, _csvFmt)
                'データが一行空白の場合
                If _csvLoadResult.Result = False OrElse
                   _csvLoadResult.CsvData.Rows.Count < 1 OrElse
                    _csvLoadResult.CsvData.Columns.Count < m_AmanoKintaiData.MaxCsvColumn Then
                    ' The file is rejected when loading failed, the table has no rows, or it has
                    ' fewer columns than MaxCsvColumn. Example: with MaxCsvColumn 40, a 38-column
                    ' file is refused before any name is touched.
                    UIUtil.ShowMessage(UserContext, "Nky_Err_AmanoImportFile", "", "", "", "", "", "")
                    Return
                End If

                '列数確認（一行目）
                For _indexColInfo As Integer = 0 To m_AmanoKintaiData.MaxCsvColumn - 1
                    ' Each of the first MaxCsvColumn cells of row 0 must be non-blank after
                    ' trimming, so a file with one empty title cell changes no name at all.
                    If NullReplace.NStr(_csvLoadResult.CsvData.Rows(0).Item(_indexColInfo)).Trim() = String.Empty Then
                        UIUtil.ShowMessage(UserContext, "Nky_Err_AmanoImportFile", "", "", "", "", "", "")
                        Return
                    End If
                Next

                'タイトルを格納して前処理

                For Each drList As NkyKyuyoAmanoListData.M_NkyKyuyoAmanoListRow In m_AmanoKintaiData.NkyKyuyoAmanoListData.M_NkyKyuyoAmanoList
                    ' AmanoFileColumn is 1-based, hence the -1. An entry with AmanoFileColumn 3
                    ' takes the text of cell index 2.
                    drList.AmanoListName = NullReplace.NStr(_csvLoadResult.CsvData.Rows(0).Item(drList.AmanoFileColumn - 1))
                Next

                '値の格納時に比較されるので、明示的に受理したことを登録する
                m_AmanoKintaiData.NkyKyuyoAmanoListData.AcceptChanges()

                '空白が発生する可能性があるのでコンボを更新
                SetSheetCombo()

            End If
        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            'シートの編集終了処理
            NkyCommon.SheetEditEnd(shtAmanoKoumoku, Not IsNothing(newFocus))

        End Try

    End Sub

#End Region

#Region "KeyDown制御"
    ''' <summary>
    ''' 選択項目表示チェックボックスでキーが押された際の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub chkViewColNumber_KeyDown(ByVal sender As System.Object, _
                                         ByVal e As System.Windows.Forms.KeyEventArgs) _
                                         Handles chkViewColNumber.KeyDown

        ' Tab or Enter from the check box moves to column 1 of the first layout row, the first
        ' drop-down cell, or to the file box when there are no layout rows. ProcessDialogKey
        ' applies the same routing.
        Try

            If (e.KeyData = Keys.Tab OrElse e.KeyData = Keys.Enter) Then

                'レイアウトがある場合にタイトル行にフォーカス
                If 0 < m_LayoutCount Then
                    shtAmanoKoumoku.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, 0)
                    shtAmanoKoumoku.Focus()
                Else
                    txtAmanoImportFile.Focus()
                End If

            End If

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' アマノ受入データのTextExit処理
    ''' </summary>
    ''' <param name="sender">イベント送信元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub txtAmanoImportFile_KeyExit(sender As Object, e As GrapeCity.Win.Input.KeyExitEventArgs) Handles txtAmanoImportFile.KeyExit

        ' Enter or Tab leaving the file box moves to the last column of the last layout row, e.g.
        ' Position(5, 7) with 8 layout rows and MaxColumns of 6. With no layout, focus goes to the
        ' check box.
        Try
            'Enterキー又はTabキーが押されテキスト編集モードの終了実行の場合
            If e.Key = GrapeCity.Win.Input.ExitKeys.Enter OrElse _
                e.Key = GrapeCity.Win.Input.ExitKeys.Tab Then

                '項目が１件以上の場合
                If 0 < m_LayoutCount Then
                    'シートの最終行へフォーカス
                    shtAmanoKoumoku.ActivePosition = New GrapeCity.Win.ElTabelle.Position(shtAmanoKoumoku.MaxColumns - 1, m_LayoutCount - 1)
                    shtAmanoKoumoku.Focus()
                Else
                    '選択項目表示へフォーカス
                    chkViewColNumber.Focus()
                End If

            End If

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' テキストカーソルの移動制御
    ''' </summary>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDialogKey(keyData As System.Windows.Forms.Keys) As Boolean

        ' Routes dialog keys before the controls see them. From the check box, Tab or Enter goes
        ' forward into the sheet; from the file box, Shift+Tab or Shift+Enter goes back to the
        ' sheet's last editable cell. Returning True consumes the key. If an exception is caught,
        ' the function ends without a Return and yields False.
        Try

            '選択項目が選択されているとき
            If Me.ActiveControl.Name.Equals(chkViewColNumber.Name) Then

                'Tabキー又はEnterキーが押された場合
                If keyData = Keys.Tab OrElse keyData = Keys.Enter Then
                    'レイアウトがある場合にタイトル行にフォーカス
                    If 0 < m_LayoutCount Then
                        shtAmanoKoumoku.ActivePosition = New GrapeCity.Win.ElTabelle.Position(1, 0)
                        shtAmanoKoumoku.Focus()
                    Else
                        txtAmanoImportFile.Focus()
                    End If
                    Return True
                End If
            End If

            '取込ファイル名がフォーカスを持つ場合
            If Me.ActiveControl.Name.Equals(txtAmanoImportFile.Name) Then

                'ShiftキーとTabキー又はShiftキーとEnterキーが同時に押された場合
                If keyData = (Keys.Shift Or Keys.Tab) OrElse
                    keyData = (Keys.Shift Or Keys.Enter) Then

                    'レイアウトがある場合にタイトル行にフォーカス
                    If 0 < m_LayoutCount Then
                        shtAmanoKoumoku.ActivePosition = New GrapeCity.Win.ElTabelle.Position(shtAmanoKoumoku.MaxColumns - 1, m_LayoutCount - 1)
                        shtAmanoKoumoku.Focus()
                    Else
                        chkViewColNumber.Focus()
                    End If
                    Return True
                End If
            End If

            ' Other keys, and these keys from other controls, get the default dialog-key
            ' processing.
            Return MyBase.ProcessDialogKey(keyData)

        Catch ex As Exception
            'エラー処理
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Function
#End Region

#Region "内部メソッド"
    ''' <summary>
    ''' 画面に共通情報をセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCommonData()

        'セット前処理

        'データホルダーの情報を加工コンボボックス表示情報に変換
        Dim drsKoyouKbn As DataRow() = _
            m_AmanoKintaiData.NkyKoyouKbnData.M_NkyKoyouKbn.Select(String.Empty, "KoyouKbnID")

        'コンボボックスをクリア
        cboKoyouKbn.Items.Clear()
        ' Fills the category combo from the category table sorted by KoyouKbnID and skips entries
        ' with a blank name. It turns F7 off when only one category remains, selects the first
        ' entry, records its ID, shows the saved import path from the first basic-info row, and
        ' then builds the drop-down. It must run before SetLayautData, whose index lookups use
        ' m_Combo.
        Dim drKoyouKbn As NkyKoyouKbnData.M_NkyKoyouKbnRow

        For Each dr As DataRow In drsKoyouKbn
            drKoyouKbn = dr

            '雇用区分名が空の場合は表示しない
            If String.Empty.Equals(NullReplace.NStr(drKoyouKbn.NKoyouKbnName)) Then
                Continue For
            End If

            'コンボボックスアイテム生成
            Dim item As New GrapeCity.Win.Input.ComboItem

            '値・表示文字設定
            item.Value = drKoyouKbn.NKoyouKbnID
            item.Content = drKoyouKbn.NKoyouKbnName

            'コンボアイテム追加
            cboKoyouKbn.Items.Add(item)

        Next

        '雇用区分が１件の場合
        If cboKoyouKbn.Items.Count = 1 Then
            '雇用区分複写ボタンを押下不可にする
            uclBaseFunction.F7Enabled = False
            '雇用区分複写ボタン表示無し
            uclBaseFunction.F7KeyText = String.Empty
        End If

        '先頭項目を選択状態に設定　
        cboKoyouKbn.SelectedIndex = 0

        '選択されている雇用区分IDを取得
        m_KoyouKbnID = NullReplace.NInt(CType(cboKoyouKbn.SelectedItem, GrapeCity.Win.Input.ComboItem).Value)

        'アマノ受入データ
        txtAmanoImportFile.DBValue = m_AmanoKintaiData.NkyBasicInfoData.M_NkyBasicInfo(0).NAmanoImportFile

        ' The drop-down list is the same for every category; a category change reloads only the
        ' layout table, not the list.
        SetSheetCombo()

    End Sub


    ''' <summary>
    ''' 画面に雇用区分毎情報をセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetSheetCombo()

        'コンボの値を作成
        m_Combo = New GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor
        ' Creates a new editor on each call and attaches it to columns 1 to 5 of every sheet row.
        ' Entry 0 is blank and means "no column"; entry i+1 is list row i. A cell's value is
        ' therefore a position in this list, which ConvertValueToIndex and ConvertIndexToValue
        ' translate to and from AmanoKoumokuID.
        m_Combo.ItemHeight = 15
        ' Typing is off, so a cell can hold only one of the listed entries.
        m_Combo.Editable = False
        m_Combo.MaxDropDownItems = 20
        m_Combo.DropDownItemsStyle = GrapeCity.Win.ElTabelle.Editors.DropDownItemsStyle.ItemIndent
        m_Combo.DropDownWidth = 200
        m_Combo.DescriptionWidth = 60

        '初期値として
        m_Combo.Items.Add(New GrapeCity.Win.ElTabelle.Editors.ComboItem(0, Nothing, String.Empty, Nothing, Nothing))

        For _amanoListRowCnt As Integer = 0 To m_AmanoKintaiData.NkyKyuyoAmanoListData.M_NkyKyuyoAmanoList.Count - 1

            Dim _newRowAmanoList As NkyKyuyoAmanoListData.M_NkyKyuyoAmanoListRow = _
                        m_AmanoKintaiData.NkyKyuyoAmanoListData.M_NkyKyuyoAmanoList.Item(_amanoListRowCnt)

            ' Unchecked shows the title read from the CSV, and checked shows "<n>列目" built from
            ' AmanoFileColumn. In both branches the description is the category label and the
            ' value is AmanoKoumokuID.
            If Not chkViewColNumber.Checked Then
                m_Combo.Items.Add(New GrapeCity.Win.ElTabelle.Editors.ComboItem(0, _
                                                                             Nothing, _
                                                                             _newRowAmanoList.AmanoListName, _
                                                                             GetAmanoListKoyoKbnText(_newRowAmanoList.AmanoListKoyoKbn), _
                                                                             _newRowAmanoList.AmanoKoumokuID))
            Else
                m_Combo.Items.Add(New GrapeCity.Win.ElTabelle.Editors.ComboItem(0, _
                                                                             Nothing, _
                                                                             NullReplace.NStr(_newRowAmanoList.AmanoFileColumn) & "列目", _
                                                                             GetAmanoListKoyoKbnText(_newRowAmanoList.AmanoListKoyoKbn), _
                                                                             _newRowAmanoList.AmanoKoumokuID))

            End If

        Next

        'シートにコンボを設定
        For _shtRowIdx As Integer = 0 To shtAmanoKoumoku.Rows.Count - 1

            ' Applies to the rows the sheet has now; rows beyond 15 added later by SetLayautData
            ' take row 0's style by copy.
            shtAmanoKoumoku(1, _shtRowIdx).Editor = m_Combo
            shtAmanoKoumoku(2, _shtRowIdx).Editor = m_Combo
            shtAmanoKoumoku(3, _shtRowIdx).Editor = m_Combo
            shtAmanoKoumoku(4, _shtRowIdx).Editor = m_Combo
            shtAmanoKoumoku(5, _shtRowIdx).Editor = m_Combo

        Next

        shtAmanoKoumoku.Controller.InitCell()

    End Sub


    ''' <summary>
    ''' シートに情報をセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLayautData()

        ' Clears the values in columns 0 to 5 of every row, sizes the sheet to at least 15 rows,
        ' and allows activation only in rows backed by layout data. It then writes each layout
        ' row's name into column 0 and its five stored item IDs, as editor positions, into columns
        ' 1 to 5. Sheet row i always matches table row i, which GetData relies on.
        shtAmanoKoumoku.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, 5, shtAmanoKoumoku.Rows.Count - 1), GrapeCity.Win.ElTabelle.DataTransferMode.ValueOnly)

        Dim _layoutdt As DataTable = m_AmanoKintaiData.NkyAmanoLayoutData.Tables("AmanoLayout")

        m_LayoutCount = _layoutdt.Rows.Count

        ' Example: 8 layout rows give 15 sheet rows, with rows 8 to 14 inactive. 20 layout rows
        ' grow the sheet to 20, and rows 15 to 19 receive row 0's style and height.
        If m_LayoutCount < 15 Then
            shtAmanoKoumoku.MaxRows = 15
        Else
            '対象データの行数がシートの行数より多い場合シートの行数を再設定する
            shtAmanoKoumoku.MaxRows = m_LayoutCount
            '対象データの行数がシートの行数よりた多い場合1行目からコピーする

            Dim _range As New GrapeCity.Win.ElTabelle.Range(0, 0, shtAmanoKoumoku.MaxColumns - 1, 0)

            ' Starts at 15 because rows 0 to 14 always exist after the minimum size.
            For _index As Integer = 15 To _layoutdt.Rows.Count - 1
                shtAmanoKoumoku.Copy(_range, New GrapeCity.Win.ElTabelle.Position(0, _index), GrapeCity.Win.ElTabelle.DataTransferMode.StyleOnly)
                '行の高さが変わらないため
                shtAmanoKoumoku.Rows(_index).Height = shtAmanoKoumoku.Rows(0).Height
            Next
        End If

        For _shtRowIdx As Integer = 0 To shtAmanoKoumoku.MaxRows - 1

            ' A cell can be activated only when its row index is below m_LayoutCount, so padding
            ' rows cannot be edited.
            shtAmanoKoumoku(1, _shtRowIdx).CanActivate = _shtRowIdx < m_LayoutCount
            shtAmanoKoumoku(2, _shtRowIdx).CanActivate = _shtRowIdx < m_LayoutCount
            shtAmanoKoumoku(3, _shtRowIdx).CanActivate = _shtRowIdx < m_LayoutCount
            shtAmanoKoumoku(4, _shtRowIdx).CanActivate = _shtRowIdx < m_LayoutCount
            shtAmanoKoumoku(5, _shtRowIdx).CanActivate = _shtRowIdx < m_LayoutCount
        Next

        shtAmanoKoumoku.Controller.InitCell()

        'レイアウトデータを画面にセット
        For _layoutRowCnt As Integer = 0 To m_LayoutCount - 1
            NkyCommon.SetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(0, _layoutRowCnt), _layoutdt.Rows(_layoutRowCnt).Item("KoumokuName"))
            ' Needs m_Combo to be built already. DBNull, or an ID not found in the editor, shows
            ' as the blank entry 0.
            NkyCommon.SetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(1, _layoutRowCnt), ConvertValueToIndex(_layoutdt.Rows(_layoutRowCnt).Item("AmanoKoumokuID1")))
            NkyCommon.SetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(2, _layoutRowCnt), ConvertValueToIndex(_layoutdt.Rows(_layoutRowCnt).Item("AmanoKoumokuID2")))
            NkyCommon.SetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(3, _layoutRowCnt), ConvertValueToIndex(_layoutdt.Rows(_layoutRowCnt).Item("AmanoKoumokuID3")))
            NkyCommon.SetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(4, _layoutRowCnt), ConvertValueToIndex(_layoutdt.Rows(_layoutRowCnt).Item("AmanoKoumokuID4")))
            NkyCommon.SetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(5, _layoutRowCnt), ConvertValueToIndex(_layoutdt.Rows(_layoutRowCnt).Item("AmanoKoumokuID5")))
        Next

        _layoutdt = Nothing

    End Sub

    ''' <summary>
    ''' データ格納処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetData()

        'シートを確定
        shtAmanoKoumoku.KeyAction(16)

        'アマノ受入データを格納
        m_AmanoKintaiData.NkyBasicInfoData.M_NkyBasicInfo(0).NAmanoImportFile = txtAmanoImportFile.DBValue

        ' Copies the path, then turns the five cell positions of each of the m_LayoutCount rows
        ' back into item IDs in the same row of the AmanoLayout table. It must run while m_Combo
        ' and the layout table still match the sheet, which is why callers run it before SetData
        ' and before any new layout is loaded.
        For _layoutRowCnt As Integer = 0 To m_LayoutCount - 1

            With m_AmanoKintaiData.NkyAmanoLayoutData.Tables("AmanoLayout").Rows(_layoutRowCnt)
                ' The blank entry 0 is written as DBNull, so clearing a cell removes the mapping
                ' instead of storing a number.
                .Item("AmanoKoumokuID1") = ConvertIndexToValue(NkyCommon.GetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(1, _layoutRowCnt)))
                .Item("AmanoKoumokuID2") = ConvertIndexToValue(NkyCommon.GetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(2, _layoutRowCnt)))
                .Item("AmanoKoumokuID3") = ConvertIndexToValue(NkyCommon.GetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(3, _layoutRowCnt)))
                .Item("AmanoKoumokuID4") = ConvertIndexToValue(NkyCommon.GetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(4, _layoutRowCnt)))
                .Item("AmanoKoumokuID5") = ConvertIndexToValue(NkyCommon.GetNValue(shtAmanoKoumoku, New GrapeCity.Win.ElTabelle.Position(5, _layoutRowCnt)))
            End With

        Next

    End Sub

    ''' <summary>
    ''' コンボで格納されている値を格納するインデックスに変換
    ''' </summary>
    ''' <param name="value">コンボの値</param>
    ''' <returns>格納するコンボのインデックス</returns>
    ''' <remarks></remarks>
    Private Function ConvertValueToIndex(value As Object) As Integer

        ' Searches the editor's entries in order, comparing values as integers, and returns the
        ' first matching position. Example: entries [blank, 101, 105] map 105 to 2, while DBNull
        ' or an absent ID maps to 0.
        If IsDBNull(value) Then
            Return 0
        End If

        For _comboCount As Integer = 0 To m_Combo.Items.Count - 1
            If NullReplace.NInt(m_Combo.Items(_comboCount).Value) = NullReplace.NInt(value) Then
                Return _comboCount
            End If
        Next

        Return 0

    End Function


    ''' <summary>
    ''' 値を格納するインデックスからコンボ内の値に変換
    ''' </summary>
    ''' <param name="index">格納するコンボのインデックス</param>
    ''' <returns>コンボの値</returns>
    ''' <remarks></remarks>
    Private Function ConvertIndexToValue(index As Object) As Object

        ' Reverses ConvertValueToIndex. Position 0 becomes DBNull, and any other position returns
        ' that entry's AmanoKoumokuID, so with entries [blank, 101, 105] position 2 gives 105.
        If NullReplace.NInt(index) = 0 Then
            Return DBNull.Value
        End If

        Return m_Combo.Items(NullReplace.NInt(index)).Value

    End Function

    ''' <summary>
    ''' アマノ受入リストの雇用区分テキストを取得
    ''' </summary>
    ''' <param name="amanoListKoyoKbn">アマノ受入リスト雇用区分</param>
    ''' <returns>アマノ受入リストの雇用区分テキスト</returns>
    ''' <remarks></remarks>
    Private Function GetAmanoListKoyoKbnText(ByVal amanoListKoyoKbn As String) As String

        ' Maps a list entry's category code to the label in the drop-down's description column.
        ' Any code other than "0" to "3" shows nothing; for example, "2" gives パート.
        Select Case amanoListKoyoKbn
            Case "0"
                Return "共通"
            Case "1"
                Return "正社員"
            Case "2"
                Return "パート"
            Case "3"
                Return "ｱﾙﾊﾞｲﾄ"
            Case Else
                Return String.Empty
        End Select
    End Function

#End Region

End Class
