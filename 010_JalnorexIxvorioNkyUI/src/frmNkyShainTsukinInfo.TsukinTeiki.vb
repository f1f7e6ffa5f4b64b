' Drives the commuting-allowance part of an employee screen: the commuter-pass sheet, the
' commuting category combos and the allowance text fields. SetTeikiIgaiValue loads the first
' ShainInfoData row into the controls. SetTsukinhiInputAreaEnabled then enables or clears fields
' from the two calculation radio buttons and the variable-input checkbox. CboTsukinKbnSelect picks
' a category from the category master by distance, parking fee and business date and copies it
' into the combo and into completed sheet rows. Sheet category cells store a combo item index, so
' every read or write goes through the two conversion functions. m_IsSettingValue is raised while
' values are set from code.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyShainTsukinInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

#Region " メンバー定数 "

    ''' <summary>
    ''' シートの列インデックス（「定期」シート）
    ''' </summary>
    Private Enum SheetColumnIndexTsukinTeiki
        ''' <summary>通月数</summary>
        Tsukisu = 0
        ''' <summary>支給月</summary>
        ShikyuTsuki = 1
        ''' <summary>支給額</summary>
        ShikyuGaku = 3
        ''' <summary>通勤区分</summary>
        TsukinKubun = 4
        ''' <summary>支給区分</summary>
        ShikyuKubun = 5
        ''' <summary>備考</summary>
        Biko = 6
    End Enum

#End Region

#Region "メンバー変数"

#End Region

#Region "privateメソッド"
    ''' <summary>
    ''' Places the active cell by the last recorded key, so a keyboard user entering the grid starts
    ''' at the edge they arrived from.
    ''' </summary>
    Private Sub shtTsukinTeiki_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtTsukinTeiki.Enter
        Try

            '------------------------------------------------------------------------
            ' シートがアクティブになったとき、（Shift+)Tab/Returnキーで遷移した場合は
            ' アクティブセルをシートの再右下/左上に移動する。
            ' それ以外の場合（マウスでシートに入った場合）は移動しない。
            '------------------------------------------------------------------------
            Dim lastColumn As Integer
            ' Keys.Back Or Keys.LButton has the same numeric value as Keys.Tab (8 Or 1 = 9), so
            ' the first comparison is Shift+Tab.
            If LastKeyData = (Keys.Back Or Keys.LButton Or Keys.Shift) OrElse _
               LastKeyData = (Keys.ShiftKey Or Keys.Shift) Then
                ' Shift+Tabでシートに入った場合

                ' 最終列を取得する（非表示の列を除く（ループでtheCellが使用できないため、手動ループ））
                lastColumn = shtTsukinTeiki.MaxColumns - 1
                ' Hidden columns are skipped so the active cell lands on the last visible column.
                ' At least one column must be visible; otherwise lastColumn drops below zero and
                ' the error is reported by the Catch below.
                Do While shtTsukinTeiki.Columns(lastColumn).Hidden = True
                    ' Example: with 7 columns where column 6 is hidden and column 5 is visible,
                    ' the loop stops at 5.
                    lastColumn -= 1
                Loop

                ' アクティブセルを設定する
                shtTsukinTeiki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(lastColumn, shtTsukinTeiki.MaxRows - 1)
            ElseIf LastKeyData = Keys.Tab OrElse LastKeyData = Keys.Enter Then
                ' Tab/Returnでシートに入った場合

                ' アクティブセルを設定する
                shtTsukinTeiki.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
            End If
            ' Tab/Enter以外のキーでシートに入った場合、何もしない

            ClearLastKey()

        Catch ex As Exception
            ' Any exception, including an out-of-range column index from the loop above, is
            ' reported here and the sheet keeps its current active cell.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 通勤費計算区分のチェックをいたします
    ''' </summary>
    ''' <returns>True:処理実行可(更新をしないこと)  False:処理実行不可(更新をすること)</returns>
    ''' <remarks>管理マスタ1で通勤費計算区分を｢1:自社基準｣で使用し
    ''' 画面の通勤区分で｢1:自転車｣または｢2:原付｣を使用するが、
    ''' 通勤費計算区分で｢1:定期額｣を使用している場合、破棄するかの確認メッセージを表示</remarks>
    Private Function CheckTsukinhiKbn() As Boolean

        '****************************************
        'チェックを行う
        '****************************************

        '-----------------------------------------------------------------------
        '処理対象データの取得
        '-----------------------------------------------------------------------
        ' 管理マスタ1で通勤費計算区分を｢1:自社基準｣で使用し、
        ' 画面の通勤区分で｢1:自転車｣または｢2:原付｣を使用するが、
        ' 通勤費計算区分で｢1:定期額｣を使用しているかをチェックする
        If HoushuShukeiKbn.Equals("2") Then
            ' Checked only when HoushuShukeiKbn is "2"; any other value skips every prompt and
            ' reaches the final Return True.
            If optTsukinhiKeisanKbn1.Checked Then
                '自社基準の現物通勤費・原付を設定した場合、確認メッセージ、｢はい｣を選択された場合のみ更新
                If UIUtil.ShowMessage(CType(UserContext, Framework.Data.UserContextData), "Nky_Con_GenbutsuTsukinhi", "", "", "", "", "", "") = System.Windows.Forms.DialogResult.Yes Then
                    ' On Yes the focus returns to the radio button and False is returned.
                    optTsukinhiKeisanKbn1.Focus()
                    Return False
                Else
                    ' Any answer other than Yes returns True.
                    Return True
                End If
            ElseIf optTsukinhiKeisanKbn2.Checked Then
                '集計区分が税務で通勤費計算区分が支払基準の通勤費を設定した場合、確認メッセージ、｢はい｣を選択された場合のみ更新
                If UIUtil.ShowMessage(CType(UserContext, Framework.Data.UserContextData), "Nky_Con_GenbutsuTsukinhi", "", "", "", "", "", "") = System.Windows.Forms.DialogResult.Yes Then
                    ' Same message key and the same Yes/other handling as the first branch,
                    ' applied to the second radio button.
                    optTsukinhiKeisanKbn2.Focus()
                    Return False
                Else
                    Return True
                End If
            End If
        End If

        ' Also reached when HoushuShukeiKbn is "2" but neither radio button is checked.
        Return True

    End Function

    ''' <summary>
    ''' シートの通勤区分データベース値から通勤区分ＩＤへ変換する
    ''' </summary>
    ''' <param name="cellDBValue">シートの通勤区分データベース値</param>
    ''' <returns>通勤区分ＩＤ</returns>
    ''' <remarks></remarks>
    Private Function ConvertSheetTsukinKubunCellDBValueToKubunID( _
                                                             ByVal cellDBValue As Object) As String
        'セルのデータベース値からコンボボックスのインデックスを取得する
        Dim selIndex As Integer
        ' The sheet cell holds the position of an item in cboHendoTsukinKbnID, not the category ID
        ' itself.
        selIndex = NInt(cellDBValue)

        '通勤区分ＩＤを取得する
        Dim tsuknKbnID As String
        ' The item's Description carries the ID. Passing it through NInt and back to text gives an
        ' integer string; for example, a cell value of 2 reads item 2 and, if its Description is
        ' "5", returns "5".
        tsuknKbnID = NInt(cboHendoTsukinKbnID.Items(selIndex).Description).ToString

        Return tsuknKbnID
    End Function

    ''' <summary>
    ''' シートの通勤区分名からキャピタルステート変換テーブル数値へ変換する
    ''' </summary>
    ''' <param name="cellDBValue">通勤区分データベース値</param>
    ''' <returns>キャピタルステート変換テーブル数値(通勤区分名)</returns>
    ''' <remarks></remarks>
    Private Function ConvertSheetTsukinKubunCellDBValueTsukinKbnName( _
                                                             ByVal cellDBValue As Object) As String
        'セルのデータベース値からコンボボックスのインデックスを取得する
        Dim selIndex As Integer
        ' Uses the same index lookup as the ID conversion but returns the item's Content text
        ' instead of its Description.
        selIndex = NInt(cellDBValue)

        '通勤区分ＩＤを取得する
        Dim tsuknKbnCpSTbleValue As String
        tsuknKbnCpSTbleValue = NStr(cboHendoTsukinKbnID.Items(selIndex).Content)

        Return tsuknKbnCpSTbleValue
    End Function

    ''' <summary>
    ''' 通勤区分ＩＤからシートの通勤区分データベース値へ変換する
    ''' </summary>
    ''' <param name="kubunID">通勤区分ＩＤ</param>
    ''' <returns>シートの項目区分データベース値（リストの項目区分に一致する項目区分データベース値が存在しない場合、空文字列）</returns>
    ''' <remarks></remarks>
    Private Function ConvertKubunIDToSheetTsukinKubunCellDBValue( _
                                                             ByVal kubunID As String) As String
        ' Stays empty when no item matches, and that empty string is then stored in the cell.
        Dim cellDBValue As String = String.Empty

        'すべてのアイテムに対してIDを比較する
        For i As Integer = 0 To cboHendoTsukinKbnID.Items.Count - 1
            ' Compares as integers, so the ID text and the Description need not match character
            ' for character. Exit For keeps the first matching index; for example, ID "1" found at
            ' item 0 yields "0". This reverses ConvertSheetTsukinKubunCellDBValueToKubunID.
            If NStr(cboHendoTsukinKbnID.Items(i).Description) IsNot Nothing AndAlso _
               NInt(cboHendoTsukinKbnID.Items(i).Description) = NInt(kubunID) Then
                'ＩＤが一致
                cellDBValue = i.ToString
                Exit For
            End If
        Next
        Return cellDBValue
    End Function

    ''' <summary>
    ''' 通勤費の入力項目について、使用可能にする項目と使用不可にする項目を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTsukinhiInputAreaEnabled()

        ' The flag is lowered in Finally, so an exception part-way through still leaves it False.
        Try
            m_IsSettingValue = True

            ' Every flag starts True, and exactly one of the three branches below turns a subset
            ' off.
            Dim isChushajoEnabled As Boolean = True

            Dim isTsukinKbnEnabled As Boolean = True
            Dim isHendoTsukinKbnEnabled As Boolean = True
            Dim isKotoTsukinhiEnabled As Boolean = True
            Dim isKotsuTsukinhiKotumokuEnabled As Boolean = True
            Dim isTsukinhiKotumokuEnabled As Boolean = True
            Dim isKotsuTsukinhiJyogenEnabled As Boolean = True
            Dim isTsukinhiJyogenEnabled As Boolean = True
            Dim ishendoTsukinhiInputKbn As Boolean = True

            Dim isSheetTsukinTeikiEnabled As Boolean = True

            ' First radio button: the variable-input checkbox, the variable category combo, both
            ' item combos, the transport cap and the commuting cap are disabled. The regular
            ' category combo, transport and commuting amounts and the sheet stay enabled.
            If optTsukinhiKeisanKbn1.Checked Then
                isChushajoEnabled = False

                isHendoTsukinKbnEnabled = False
                isKotsuTsukinhiKotumokuEnabled = False
                isTsukinhiKotumokuEnabled = False
                isKotsuTsukinhiJyogenEnabled = False

                ishendoTsukinhiInputKbn = False

            ElseIf chkHendoTsukinhiInputKbn.Checked = False Then
                isHendoTsukinKbnEnabled = False
            Else
                'チェックがある場合
                isTsukinKbnEnabled = False
                ' Checkbox on: the regular combo, both amount fields, both item combos, both cap
                ' fields and the pass sheet are disabled.
                isKotoTsukinhiEnabled = False
                isKotsuTsukinhiKotumokuEnabled = False
                isTsukinhiKotumokuEnabled = False
                isKotsuTsukinhiJyogenEnabled = False
                isTsukinhiJyogenEnabled = False

                ishendoTsukinhiInputKbn = False

                isSheetTsukinTeikiEnabled = False
            End If

            ' The checkbox is unchecked only after the branch above has run, so this call's layout
            ' follows the checkbox state from before the call.
            chkHendoTsukinhiInputKbn.Enabled = isChushajoEnabled
            If isChushajoEnabled = False Then
                chkHendoTsukinhiInputKbn.Checked = False
            End If

            '通勤区分コンボの使用可否を設定する
            UIUtil.SetEnable(cboTsukinKbnID, isTsukinKbnEnabled, Framework.UI.UIUtil.TextState.No)

            '使用不可の場合、「8」の項目を設定する
            If isTsukinKbnEnabled = False Then
                ' A disabled combo is set to the item whose text is exactly "8", not left blank.
                cboTsukinKbnID.SelectedIndex = cboTsukinKbnID.FindStringExact("8")
            End If

            '変動通勤費通勤区分ＩＤコンボの使用可否を設定する
            UIUtil.SetEnable(cboHendoTsukinKbnID, isHendoTsukinKbnEnabled, Framework.UI.UIUtil.TextState.No)

            '使用不可の場合、「8」の項目を設定する
            If isHendoTsukinKbnEnabled = False Then
                cboHendoTsukinKbnID.SelectedIndex = cboHendoTsukinKbnID.FindStringExact("8")
            End If

            '交通費欄の使用可否を設定する
            UIUtil.SetEnable(txtKotsuTsukinhi, isKotoTsukinhiEnabled, Framework.UI.UIUtil.TextState.No)

            '使用不可の場合、空白
            If isKotoTsukinhiEnabled = False Then
                txtKotsuTsukinhi.Clear()
            End If


            '通勤費欄の使用可否を設定する
            UIUtil.SetEnable(txtTsukinhi, isTsukinhiJyogenEnabled, Framework.UI.UIUtil.TextState.No)

            '使用不可の場合、空白
            If isTsukinhiJyogenEnabled = False Then
                txtTsukinhi.Clear()
            End If

            '交通費項目コンボの使用可否を設定する
            UIUtil.SetEnable(cboKotsuTsukinhiKoumoku, isKotsuTsukinhiKotumokuEnabled, Framework.UI.UIUtil.TextState.No)

            '使用不可の場合、選択を解除する
            If isKotsuTsukinhiKotumokuEnabled = False Then
                cboKotsuTsukinhiKoumoku.SelectedIndex = -1
            End If

            '通勤費項目コンボの使用可否を設定する
            UIUtil.SetEnable(cboTsukinhiKoumoku, isTsukinhiKotumokuEnabled, Framework.UI.UIUtil.TextState.No)

            '使用不可の場合、選択を解除する
            If isTsukinhiKotumokuEnabled = False Then
                cboTsukinhiKoumoku.SelectedIndex = -1
            End If

            '交通費上限欄の使用可否を設定する
            UIUtil.SetEnable(txtKotsuTsukinhiJyogen, isKotsuTsukinhiJyogenEnabled, Framework.UI.UIUtil.TextState.No)

            '使用不可の場合、空白
            If isKotsuTsukinhiJyogenEnabled = False Then
                txtKotsuTsukinhiJyogen.Clear()
            End If

            '通勤費上限欄の使用可否を設定する
            UIUtil.SetEnable(txtTsukinhiJyogen, ishendoTsukinhiInputKbn, Framework.UI.UIUtil.TextState.No)

            '使用不可の場合、空白
            If ishendoTsukinhiInputKbn = False Then
                txtTsukinhiJyogen.Clear()
            End If

            'シート（定期）の使用可否を設定する
            shtTsukinTeiki.Enabled = isSheetTsukinTeikiEnabled

            '使用不可の場合、クリアする
            If isSheetTsukinTeikiEnabled = False Then
                ' Clearing also resets each row's category cell to the ID "1" index through
                ' SetSheetDBValueTsukinKubun.
                Call ClearTsukinTeikiSheet()
            End If
        Finally
            m_IsSettingValue = False
        End Try
    End Sub


    ''' <summary>
    ''' 通勤費計算区分が｢２：支払基準｣の場合の値の設定を行ないます
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTeikiIgaiValue()
        '各種コントロールをDBのデータでセット
        Try
            ' Reads only row 0 of ShainInfoData, so that row must exist before this is called.
            m_IsSettingValue = True

            ' A stored value of "1" selects the second radio button; every other value, including
            ' Nothing, selects the first.
            If "1".Equals(ShainInfoData(0).TsukinhiKeisanKbn) Then
                optTsukinhiKeisanKbn2.Checked = True
            Else
                optTsukinhiKeisanKbn1.Checked = True
            End If

            txtKotsuTsukinhi.DBValue = ShainInfoData(0).NKotsuTsukinhi
            txtTsukinhi.DBValue = ShainInfoData(0).NTsukinhi

            Dim tmpKoumoku As String

            ' Item combo texts are the calculation value followed by the item ID; for example,
            ' value "1" with ID 23 searches for the text "123".
            tmpKoumoku = ShainInfoData(0).TsukinhiKeisanKbn & NStr(ShainInfoData(0).NKotsuTsukinhiKoumokuID)
            cboKotsuTsukinhiKoumoku.SelectedIndex = cboKotsuTsukinhiKoumoku.FindStringExact(tmpKoumoku)
            tmpKoumoku = ShainInfoData(0).TsukinhiKeisanKbn & NStr(ShainInfoData(0).NTsukinhiKoumokuID)
            cboTsukinhiKoumoku.SelectedIndex = cboTsukinhiKoumoku.FindStringExact(tmpKoumoku)

            txtKotsuTsukinhiJyogen.DBValue = ShainInfoData(0).NKotsuTsukinhiJyogen
            txtTsukinhiJyogen.DBValue = ShainInfoData(0).NTsukinhiJyogen

            ' Setting the checkbox here happens while m_IsSettingValue is True, as do all other
            ' assignments in this method.
            chkHendoTsukinhiInputKbn.Checked = ShainInfoData(0).HendoTsukinhiInputKbn

            Dim TsukinComboEditor As JalnorexComboEditor = Nothing

            ' The variable category combo gets the stored category only when the value is "1" and
            ' the variable-input flag is set; every other case uses the regular combo.
            If "1".Equals(ShainInfoData(0).TsukinhiKeisanKbn) Then
                If ShainInfoData(0).HendoTsukinhiInputKbn = True Then
                    TsukinComboEditor = cboHendoTsukinKbnID
                Else
                    TsukinComboEditor = cboTsukinKbnID
                End If
            Else
                TsukinComboEditor = cboTsukinKbnID
            End If

            ' Only one of the two category combos is positioned from the stored ID; the other
            ' keeps its current selection.
            TsukinComboEditor.SelectedIndex = TsukinComboEditor.FindStringExact(NStr(ShainInfoData(0).NTsukinKbnID))

            TsukinComboEditor = Nothing
        Finally
            m_IsSettingValue = False
        End Try
    End Sub

    ''' <summary>
    ''' 通勤費・定期シートをクリアする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearTsukinTeikiSheet()
        Try
            ' Repainting is suspended while every row is rewritten and restored in Finally even if
            ' a cell write throws.
            shtTsukinTeiki.Redraw = False

            For rowIndex As Integer = 0 To shtTsukinTeiki.Rows.Count - 1
                shtTsukinTeiki(SheetColumnIndexTsukinTeiki.Tsukisu, rowIndex).Text = String.Empty
                shtTsukinTeiki(SheetColumnIndexTsukinTeiki.ShikyuTsuki, rowIndex).Text = String.Empty
                shtTsukinTeiki(SheetColumnIndexTsukinTeiki.ShikyuGaku, rowIndex).Text = String.Empty
                shtTsukinTeiki(SheetColumnIndexTsukinTeiki.TsukinKubun, rowIndex).Text = String.Empty
                ' After the text is cleared, the category cell's stored value is set to the index
                ' of ID "1", so a cleared row still carries a category.
                SetSheetDBValueTsukinKubun(rowIndex, "1")
                shtTsukinTeiki(SheetColumnIndexTsukinTeiki.ShikyuKubun, rowIndex).Text = String.Empty
                shtTsukinTeiki(SheetColumnIndexTsukinTeiki.Biko, rowIndex).Text = String.Empty
            Next rowIndex
        Finally
            shtTsukinTeiki.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' シートの通勤区分データベース値へ変換し設定を行う
    ''' </summary>
    ''' <param name="rowIndex">設定する行インデックス</param>
    ''' <param name="komokuKubunID">通勤区分</param>
    ''' <remarks></remarks>
    Private Sub SetSheetDBValueTsukinKubun(ByVal rowIndex As Integer, _
                                           ByVal komokuKubunID As String)
        ' Always targets the category column of the given row.
        Dim cellPosition As New GrapeCity.Win.ElTabelle.Position(SheetColumnIndexTsukinTeiki.TsukinKubun, rowIndex)

        '通勤区分ＩＤをデータベース値へ変換する
        Dim cellDBValue As String
        ' An ID with no matching item gives an empty string, which is stored as is.
        cellDBValue = Me.ConvertKubunIDToSheetTsukinKubunCellDBValue(komokuKubunID)
        '保存値を設定
        shtTsukinTeiki.Controller.SetDBValue(cellPosition, cellDBValue)
    End Sub
    ''' <summary>
    ''' Shared by both category combos, so the explanatory label shows while either one has focus.
    ''' </summary>
    Private Sub CboTsukinKbnID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTsukinKbnID.Enter, cboHendoTsukinKbnID.Enter
        Try
            lblTsukinKbnComment.Visible = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the label again when either combo loses focus.
    ''' </summary>
    Private Sub CboTsukinKbnID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTsukinKbnID.Leave, cboHendoTsukinKbnID.Leave
        Try
            lblTsukinKbnComment.Visible = False

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses one category from nkyTsukinKbn for the current distance and parking fee, puts it in
    ''' the regular combo and copies it into completed pass rows.
    ''' </summary>
    Private Sub CboTsukinKbnSelect()
        '通勤区分ＩＤにレコードが無い場合の通勤区分は、キャピタルステート辞書の駐車場判定でなされる。
        '管理マスタの名称で｢駐｣の含まれる文字で判定しているため、コンボの｢駐｣なし記号の表示からは選択できないため、
        '駐車場がらみで通勤区分ＩＤにレコードが無い場合コンボの駐車場は選択できない。
        Dim TsukinRows() As Data.NkyTsukinKbnData.M_NkyTsukinKbnRow
        ' A parking fee above zero restricts the search to categories whose name contains 駐; zero
        ' or blank excludes them.
        If 0 < NInt(Me.txtChushajoDai.DBValue) Then
            '駐車場代がある場合、駐車場の通勤区分のみを取得する
            TsukinRows = DirectCast(nkyTsukinKbn.M_NkyTsukinKbn.Select( _
                                                      "TsukinKyoriKagen <= " & NInt(Me.txtTsukinKyori.DBValue) _
                                                   & " AND " & NInt(Me.txtTsukinKyori.DBValue) & " < TsukinKyoriJyogen" _
                                                   & " AND TsukinKbnName like '%駐%'" _
                                                   & " AND StartYmd <= '" & gyomuDate & "'" _
                                                   & " AND EndYmd >= '" & gyomuDate & "'", _
                                                   "TsukinKbnID"), Data.NkyTsukinKbnData.M_NkyTsukinKbnRow())
        Else    '駐車場代がない場合、駐車場以外の通勤区分のみを取得する
            TsukinRows = DirectCast(nkyTsukinKbn.M_NkyTsukinKbn.Select( _
                                                      "TsukinKyoriKagen <= " & NInt(Me.txtTsukinKyori.DBValue) _
                                                   & " AND " & NInt(Me.txtTsukinKyori.DBValue) & " < TsukinKyoriJyogen" _
                                                   & " AND NOT(TsukinKbnName like '%駐%')" _
                                                   & " AND StartYmd <= '" & gyomuDate & "'" _
                                                   & " AND EndYmd >= '" & gyomuDate & "'", _
                                                   "TsukinKbnID"), Data.NkyTsukinKbnData.M_NkyTsukinKbnRow())
        End If
        ' With no matching master row, neither the combo nor the sheet is touched.
        If 0 <> TsukinRows.Length Then
            ' The combo is only updated while it is a tab stop.
            If cboTsukinKbnID.TabStop = True Then
                '通勤区分を設定（コンボ）
                For i As Integer = 0 To cboTsukinKbnID.Items.Count - 1
                    ' The loop has no Exit For, so if several items share the ID, the last one
                    ' stays selected.
                    If NStr(cboTsukinKbnID.Items(i).Description) IsNot Nothing AndAlso _
                       NInt(cboTsukinKbnID.Items(i).Description) = NInt(TsukinRows(0).NTsukinKbnID) Then
                        'ＩＤが一致
                        cboTsukinKbnID.SelectedIndex = i
                    End If
                Next
            End If


            '通勤区分を設定（シート）
            Dim sType As String = NStr(TsukinRows(0).NTsukinKbnID)    '単月適用にも設定
            ' Sheet rows are updated only when there is no parking fee and the sheet is enabled,
            ' that is, outside the checked-checkbox layout.
            If 0 = NInt(Me.txtChushajoDai.DBValue) AndAlso _
               True = shtTsukinTeiki.Enabled Then
                '乗車場代がない場合、定期シートの通勤区分もセットする（通月数・支給月・支給額が入力済みの行のみ処理対象）
                Dim judge As Boolean = True
                Dim tsukinkubun As New GrapeCity.Win.ElTabelle.Position
                Dim sKubun As String = String.Empty

                For rowIdx As Integer = 0 To shtTsukinTeiki.Rows.Count - 1
                    judge = True

                    For Each sheetColumn As frmNkyShainTsukinInfo.SheetColumnIndexTsukinTeiki _
                         In New frmNkyShainTsukinInfo.SheetColumnIndexTsukinTeiki() _
                           {SheetColumnIndexTsukinTeiki.Tsukisu, _
                            SheetColumnIndexTsukinTeiki.ShikyuTsuki, _
                            SheetColumnIndexTsukinTeiki.ShikyuGaku}

                        ' Month count, payment month and payment amount must all be non-blank
                        ' after trimming trailing spaces; the first blank one skips the row.
                        If String.IsNullOrEmpty(NStr(shtTsukinTeiki.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(sheetColumn, rowIdx))).TrimEnd) = True Then
                            judge = False
                            Exit For
                        End If
                    Next

                    If judge = True Then
                        tsukinkubun = New GrapeCity.Win.ElTabelle.Position(SheetColumnIndexTsukinTeiki.TsukinKubun, rowIdx)

                        'シートの通勤区分データベース値から通勤区分ＩＤへ変換する
                        sKubun = Me.ConvertSheetTsukinKubunCellDBValueToKubunID( _
                                            shtTsukinTeiki.Controller.GetDBValue(tsukinkubun))


                        '通勤区分ＩＤが「1」の場合は処理を行わない
                        If "1".Equals(sKubun) = False Then
                            ' Rows whose current category converts to "1" keep it; every other
                            ' completed row takes the master category.
                            Call SetSheetDBValueTsukinKubun(tsukinkubun.Row, sType)
                        End If

                    End If

                Next rowIdx
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the category explanation only while the active cell is in the category column.
    ''' </summary>
    Private Sub shtTsukinTeiki_EnteredCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtTsukinTeiki.EnteredCell
        Dim tsukinkubun As GrapeCity.Win.ElTabelle.Position = shtTsukinTeiki.ActivePosition

        Try
            If tsukinkubun.Column = SheetColumnIndexTsukinTeiki.TsukinKubun Then
                lblTsukinKbnComment.Visible = True
            Else
                lblTsukinKbnComment.Visible = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the sheet always hides the label, whichever cell was active.
    ''' </summary>
    Private Sub shtTsukinTeiki_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtTsukinTeiki.Leave
        Try
            lblTsukinKbnComment.Visible = False

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 文字列を２０バイトの長さに編集する
    ''' </summary>
    ''' <param name="strSrc">編集元の文字列</param>
    ''' <returns>空白で埋めて２０バイトに切り詰めた文字列</returns>
    ''' <remarks></remarks>
    Private Function TsukinKbnNameEdit( _
                        ByVal strSrc As String) As String
        ' Produces a fixed 20-byte field: the text is padded, encoded as Shift_JIS and cut to the
        ' first 20 bytes.
        Dim byteSrc As Byte()
        Dim strDest As String

        ' Padding with 20 spaces guarantees at least 20 bytes, so GetString never reads past the
        ' array even for an empty input.
        strSrc = strSrc & Space(20)
        byteSrc = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(strSrc)
        ' The bytes are decoded with Encoding.Default rather than Shift_JIS; for example, "ABC"
        ' yields "ABC" followed by 17 spaces.
        strDest = System.Text.Encoding.Default.GetString(byteSrc, 0, 20)

        Return strDest
    End Function

#End Region

End Class
