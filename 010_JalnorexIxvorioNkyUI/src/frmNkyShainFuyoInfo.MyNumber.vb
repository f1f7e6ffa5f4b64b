' Handles the My Number, employee-code check and birthday-layout parts of the dependant page form.
' SetNumberState rebuilds fuyoNumberIDList from ShainFuyoshaData, one entry per sheet row, and
' SetCellMyNumberStatus paints each row's status cell; the spouse label and the dialog path
' through MyNumberOpen rely on the same lookups. CheckFuyoshaNameChange reads fuyoNumberIDList by
' row and compares against saveName, which SetLastCellPosition records, so both need
' SetNumberState to have run. Button and label availability follows the start fiscal year and the
' CanUseMyNumberLockStatus and CanUseMyNumberInput flags, which also decide the status text.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors
Imports System.ComponentModel
Imports System.Drawing


Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

#Region "定数定義"
#End Region

#Region "変数定義"

    'フラグを持つ
#End Region

#Region "コントロール定義"
#End Region

#Region "列挙定数定義"

    ''' <summary>シートの列対応</summary>
    Private Enum MeisaiColumn
        ''' <summary>
        ''' Sheet column indexes; Month and Day skip to 10 and 12, so indexes 9, 11 and 13 have no
        ''' name here, and ChangeBirthdayDisplay addresses columns 7 and 8 (era and year) by number.
        ''' </summary>
        FuyoName = 0
        FuyoshaBiko
        FuyoNameFurigana
        FuyoMyNumberState
        FuyoMyNumberClear
        FuyoZokugaraGuide
        FuyoZokugara
        FuyoBirthday_Era
        FuyoBirthday_Year
        FuyoBirthday_Month = 10
        FuyoBirthday_Day = 12
        FuyoNenrei = 14
        FuyoAutoKbn
        FuyoTokuteiSpecialKojo
        FuyoDoKyoKbn
        FuyoShogaiKbn
        FuyoKokugaiFuyoKbn
        ' The names that the row check of ValidatedShainFuyoInfo gives these columns, by what a
        ' row without a name holds as SetPageData fills it: 0 in 16 and 17, 1 ("none") in 18 and
        ' 19, and in 3 and 15 the My Number state and the automatic category of every row.
        Dokyo_kbn = FuyoDoKyoKbn
        Shogaisha_kbn = FuyoShogaiKbn
        Kokugai_kyoju = FuyoTokuteiSpecialKojo
        Haigusya_kbn = FuyoKokugaiFuyoKbn
        Rojin_kbn = FuyoKokugaiFuyoKbn
        Toku_Miseki_Kaigo_kbn = FuyoMyNumberState
        Miseki_Kaigo_kbn = FuyoAutoKbn
    End Enum

#End Region

#Region "部品定義"
    ''' <summary>更新するキー</summary>
    Private Enum KeyType As Long
        ''' <summary>
        ''' Meisai and Kyuyo are both set to Override, so all three equal 1 and a comparison cannot
        ''' tell them apart.
        ''' </summary>
        All = 0
        [Override] = 1
        Fuyo = 2
        Meisai = [Override]
        Kyuyo = [Override]
    End Enum
#End Region

#Region "デリゲート定義"
#End Region

#Region "内部処理"
#Region "入力チェック"

    ''' <summary>
    ''' Key入力項目のチェックを行います。ただし新規モードの重複チェック以外。
    ''' </summary>
    Private Function KomokuChk() As Boolean
        ' Returns True only when every check for the current mode passes; each failure marks
        ' txtShainCode, shows its message, puts Code back in the box, focuses it and returns
        ' False, and any exception also gives False.
        Dim ParentForm As frmNkyShainInfoInput

        ParentForm = CType(Me.ParentForm, frmNkyShainInfoInput)

        Try

            'コード重複チェック
            If 1 = processMode Then
                '入力されたコードが、すでに存在しないかチェックする
                Dim dr() As DataRow = _
                    ParentForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Select(
                    "ShainCode ='" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "'")
                ' The filter doubles single quotes so a code like A'B stays one string literal; in
                ' mode 1 the check passes only when a row with the trailing-trimmed code already
                ' exists in table 0.
                If 0 < dr.Length Then
                    'エラーなし（すでに登録済み）
                Else
                    txtShainCode.SetError()
                    UIUtil.ShowMessage(ParentForm.UserContext, _
                                    "Nky_Err_ShainCodeDuplicate")
                    ' Restoring Code discards the rejected entry so the box shows the last
                    ' accepted code again.
                    txtShainCode.Text = Code
                    txtShainCode.Focus()    'Add 2021/06/03 ﾌｫｰｶｽ追加
                    Return False
                End If
            Else
                'ADD 2021/06/03 スペースのみの箇所は登録不可とする
                If String.Empty.Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                    'エラーメッセージ「コードを入力してください」
                    txtShainCode.SetError()
                    UIUtil.ShowMessage(ParentForm.UserContext, _
                                    "Nky_Err_ShainCodeNotExist")
                    txtShainCode.Text = Code
                    txtShainCode.Focus()    'Add 2021/06/03 ﾌｫｰｶｽ追加
                    Return False
                End If
            End If
            'ADD 2021/08/23 社員コード採番方式対応
            'コード採番方式が"数字"の場合、入力された数値が整数値6桁以内かをチェック
            'モードは編集、登録状態
            If "1".Equals(syaYinNyuyokuKodoHosiki) AndAlso
                    999999 _
                    < NullReplace.NInt(
                                RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                'コードが"数字"の場合、入力された数値が整数値1?6桁以内ではない場合
                'エラーメッセージ「社員コードが規定の桁を超えるため、採番が行えません」
                txtShainCode.SetError()
                ' Example: with method "1" and code 1234567, NInt gives 1234567, which exceeds
                ' 999999, so this message is shown and the later numeric-format check is never
                ' reached.
                UIUtil.ShowMessage(ParentForm.UserContext, _
                                "Nky_Err_ShainCodeNumbering")
                txtShainCode.Text = Code
                txtShainCode.Focus()    'Add 2021/08/23 ﾌｫｰｶｽ追加
                Return False
            End If

            'コードが"数字"or"数値"の場合に、6桁以内の整数のチェックを行う
            If ("1".Equals(syaYinNyuyokuKodoHosiki) Or "2".Equals(syaYinNyuyokuKodoHosiki)) AndAlso
                    Not NkyCommon.IsValidNumericShainCode(
                                RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                'エラーメッセージ「社員コードに指定する数字が不正です。」
                txtShainCode.SetError()
                UIUtil.ShowMessage(ParentForm.UserContext, _
                                "Nky_Err_ShainCodeInput")
                txtShainCode.Text = Code
                txtShainCode.Focus()    'Add 2021/08/23 ﾌｫｰｶｽ追加
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region


#Region "グリッドメソッド"
    ''' <summary>
    ''' エラーセルをクリアする
    ''' </summary>
    Private Sub ClearSheetErr()
        ' Only the name column is cleared, for every row up to MaxRows, matching the only column
        ' SetCellErrorFuyoName marks.
        For rowIndex As Integer = 0 To shtFuyoSha.MaxRows - 1
            '2021-10-12 海外対応
            If shtFuyoSha.Controller.IsCellError(New Position(MeisaiColumn.FuyoName, rowIndex)) Then
                shtFuyoSha.Controller.ClearCellError(New Position(MeisaiColumn.FuyoName, rowIndex))
            End If
        Next
    End Sub

    ''' <summary>
    ''' 受給者氏名セルエラーを設定する
    ''' </summary>
    ''' <param name="rowIndex">行インデックス</param>
    Private Function SetCellErrorFuyoName(ByVal rowIndex As Integer) As Boolean
        ' Always returns False so a validating caller can return this call's result directly;
        ' focus moves to the sheet before the active cell is set to the error cell.
        Dim errorCellPosition As Position = New Position(MeisaiColumn.FuyoName, rowIndex)

        '受給者名エラー
        UIUtil.ShowMessage(Me.UserContext, NKY_ERR_FUYOREQUIRED)
        shtFuyoSha.Controller.SetCellError(errorCellPosition)
        shtFuyoSha.Focus()
        '2021-10-12 海外対応
        shtFuyoSha.ActivePosition = errorCellPosition

        Return False
    End Function

    ''' <summary>
    ''' 子ども名セル末尾へ移動する
    ''' </summary>
    Private Sub SetLastCellPosition()
        Dim cellPosition As Position

        ' The name is remembered only when the active cell is in the name column, giving
        ' CheckFuyoshaNameChange a value to compare against; the cursor then jumps to the
        ' bottom-right cell.
        cellPosition = shtFuyoSha.ActivePosition
        If cellPosition.Column = MeisaiColumn.FuyoName Then
            saveName = NullReplace.NStr(shtFuyoSha.Controller.GetDBValue(cellPosition))
        End If
        shtFuyoSha.ActivePosition = New Position(shtFuyoSha.MaxColumns - 1, shtFuyoSha.MaxRows - 1)
        shtFuyoSha.Focus()
    End Sub

    ''' <summary>
    ''' 子ども名が変更されていた場合、メッセージを表示する
    ''' </summary>
    Private Sub CheckFuyoshaNameChange()
        Dim cellPosition As Position

        cellPosition = shtFuyoSha.ActivePosition
        ' The warning appears only for a row whose entry in fuyoNumberIDList is nonzero, so the
        ' list must already hold an entry for the active row.
        If cellPosition.Column = MeisaiColumn.FuyoName _
            AndAlso fuyoNumberIDList(cellPosition.Row) <> 0 _
            AndAlso Not Framework.Library.Strings.Equals(NullReplace.NStr(shtFuyoSha.Controller.GetDBValue(cellPosition)), saveName) Then
            ShowMeisaiHenkoMessage()
        End If
        ' Clearing saveName every time means a later check without a fresh SetLastCellPosition
        ' compares against an empty name.
        saveName = String.Empty
    End Sub

    ''' <summary>
    ''' 明細変更メッセージを表示する
    ''' </summary>
    Private Sub ShowMeisaiHenkoMessage()
        UIUtil.ShowBigMessage(UserContext, "Nky_Wrn_MeishoHenko", "Name", "配偶者名または扶養者名")
    End Sub

    ''' <summary>
    ''' 見開き内の「マイナンバー状態」を設定する
    ''' </summary>
    Private Sub SetNumberState()
        ' The spouse status comes from the first spouse row's My Number ID, so ShainHaigushaData
        ' must contain at least one row.
        SetMyNumberStatus(lblHaiMyNumberStatus, IsExistMyNumber(ShainHaigushaData(0).HaiMyNumberID))

        Try
            Dim row As Integer = 0
            ' The list is rebuilt in ShainFuyoshaData order, so index N is both the dependant row
            ' and sheet row N that CheckFuyoshaNameChange looks up.
            fuyoNumberIDList = New List(Of Integer)(ShainFuyoshaData.Length)
            shtFuyoSha.Redraw = False
            For Each info As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In ShainFuyoshaData
                fuyoNumberIDList.Add(info.FuyoMyNumberID)
                SetCellMyNumberStatus(row, IsExistMyNumber(fuyoNumberIDList(row)))
                row += 1
            Next
        Finally
            ' Restoring Redraw in Finally keeps the sheet repainting even if a status call throws
            ' partway through.
            shtFuyoSha.Redraw = True
        End Try
    End Sub

#End Region

#Region "その他"

    ''' <summary>
    ''' ＣＥＬＬのマイナンバー状態に状態を設定する
    ''' </summary>
    ''' <param name="row">行</param>
    ''' <param name="isInputSumi">入力済情報あり：true　なし：false</param>
    ''' <remarks></remarks>
    Private Sub SetCellMyNumberStatus(ByVal row As Integer, ByVal isInputSumi As Boolean)
        Dim current As Boolean

        ' Status priority: when CanUseMyNumberLockStatus is False the cell shows 保管中 whatever
        ' isInputSumi is; otherwise isInputSumi True gives 入力済 on sky blue, and False keeps 未入力 on
        ' pink.
        Dim status As String = "未入力"
        Dim backColor As Color = System.Drawing.Color.Pink

        '保管されているデータがある
        If Not CanUseMyNumberLockStatus Then
            status = "保管中"
            backColor = System.Drawing.Color.FromArgb(&HFF, &HC0, 0)
            '通常の入力状態を確認
        ElseIf isInputSumi Then
            status = "入力済"
            backColor = System.Drawing.Color.SkyBlue
        End If

        ' Redraw is switched off only if it was on and restored only in that case, so calls made
        ' inside SetNumberState's suspended loop leave repainting off for the whole batch.
        current = shtFuyoSha.Redraw
        Try
            If shtFuyoSha.Redraw Then
                shtFuyoSha.Redraw = False
            End If
            shtFuyoSha.Controller.SetDBValue(New Position(MeisaiColumn.FuyoMyNumberState, row), status)
            shtFuyoSha.Controller.SetCellBackColor(New Position(MeisaiColumn.FuyoMyNumberState, row), backColor)
        Finally
            If current Then
                shtFuyoSha.Redraw = True
            End If
        End Try

    End Sub

    'Add Start 2021/06/15　新規入力パーツの制御
    Private Sub MyNumberSetEnabale()

        ' Example: a start fiscal year of 2014 takes this branch and disables labels and buttons
        ' even if the lock and input flags would allow them.
        If UserContext.Komonsaki.FromJigyoNendo.Year <= 2014 Then
            UIUtil.SetEnable(lblHaiMyNumber, False)
            UIUtil.SetEnable(lblHaiMyNumberColon, False)
            UIUtil.SetEnable(lblHaiMyNumberStatus, False)

            btnHaiMyNumberInput.Enabled = False
            btnHaiMyNumberClear.Enabled = False
            btnFuyoMyNumberInput.Enabled = False
            btnFuyoMyNumberAllClear.Enabled = False
            numberButtonEnabled = False
            numberLabelEnabled = False
        ElseIf Not CanUseMyNumberLockStatus Then
            '保管されているデータがある場合、ラベルの使用許可、操作は禁止
            btnHaiMyNumberInput.Enabled = False
            btnHaiMyNumberClear.Enabled = False
            btnFuyoMyNumberInput.Enabled = False
            btnFuyoMyNumberAllClear.Enabled = False
            numberButtonEnabled = False
            numberLabelEnabled = True
            '全てOK
        Else
            ' Here labels are usable and all four buttons, plus numberButtonEnabled, follow
            ' CanUseMyNumberInput.
            btnHaiMyNumberInput.Enabled = CanUseMyNumberInput
            btnHaiMyNumberClear.Enabled = CanUseMyNumberInput
            btnFuyoMyNumberInput.Enabled = CanUseMyNumberInput
            btnFuyoMyNumberAllClear.Enabled = CanUseMyNumberInput
            numberButtonEnabled = CanUseMyNumberInput
            numberLabelEnabled = True
        End If
    End Sub

    Private Sub MyNumberOpen()
        ' A name made only of spaces counts as empty after RemoveSpace, so the dialog is refused.
        If "" = Framework.Library.Strings.RemoveSpace(ShainInfoInfo(0).ShainName) Then
            UIUtil.ShowMessage(Me.UserContext, "Nky_Err_MeishoNashi")  '見開き基本情報に名称がない
            Return
        End If
        ' PageSave runs before the dialog, and only an OK result triggers SetNumberState, which
        ' rebuilds fuyoNumberIDList and repaints every status cell.
        PageSave()
        If ShowMyNumberInput() = DialogResult.OK Then
            SetNumberState()
        End If
    End Sub

    'Add End 2021/06/15 


#End Region

#Region "ダイアログ"


    'Change Start 2021/11/15　ダイアログの表示内容変更
    'Add Start 2021/06/21
    ''' <summary>
    ''' 「夫：本人、妻：家族の父・母・祖父・祖母　かつ　配偶者の有無が「あり」
    ''' 扶助区分と配偶者が整合性が一致しない場合にメッセージを表示する
    ''' </summary>
    Private Sub KafuKbnAndHaigushaCheck()
        ' Only shows warnings and never blocks input; it returns silently unless the spouse option
        ' is あり and a category other than "0" is selected.
        Dim ParentForm As frmNkyShainInfoInput
        ParentForm = CType(Me.ParentForm, frmNkyShainInfoInput)

        '「あり」以外の場合抜ける
        If Not optHaigushaAri.Checked Then
            Exit Sub
        End If

        '選択が無い場合抜ける - 2022/01/09
        If IsNothing(cboHonKafuKbn.SelectedItem) Then
            Exit Sub
        End If

        '選択値がない場合を考慮したコーディング - 2022/01/09
        If Not cboHonKafuKbn.SelectedItem Is Nothing Then
            '「0：被扶養者」の場合抜ける
            If NullReplace.NStr(cboHonKafuKbn.SelectedItem.Value).Equals("0") Then
                Exit Sub
            End If

            '「4：一人親世帯の子供」の場合
            If NullReplace.NStr(cboHonKafuKbn.SelectedItem.Value).Equals("4") Then
                UIUtil.ShowMessage(ParentForm.UserContext, "Nky_Wrn_HitorioyaHaiguCheck")
            Else
                '2020年度以降
                If 2020 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                    ' Example: category "1" with a start fiscal year of 2021 shows
                    ' Nky_Wrn_HitorioyaCheck, while the same category in 2019 shows
                    ' Nky_Wrn_KafuCheck; "4" ignores the year.
                    UIUtil.ShowMessage(ParentForm.UserContext, "Nky_Wrn_HitorioyaCheck")
                    Exit Sub
                Else
                    UIUtil.ShowMessage(ParentForm.UserContext, "Nky_Wrn_KafuCheck")
                End If
            End If
        End If
    End Sub
    'Change End 2021/11/15

#End Region

#Region "DB更新処理"

    ''' <summary>
    ''' 特定の特別控除額を即時更新します
    ''' </summary>
    Public Sub UpdateSpecialKojo()
        ' The gateway call receives the parent form's input data and this page's kanriID, and its
        ' result is kept only in the local variable.
        Dim BusinessLogic As New NkyShainInfoInputBusinessLogicGW
        Dim pNkyShainInfoInputData As NkyShainInfoInputResultData
        pNkyShainInfoInputData = CType(Me.ParentForm, frmNkyShainInfoInput).NkyShainInfoInputData
        pNkyShainInfoInputData = _
         BusinessLogic.UpdateSpecialKojo(UserContext, pNkyShainInfoInputData, Me.kanriID)

        ' The two text boxes are refilled from ShainInfoInfo(0)'s special deduction amount and
        ' remainder.
        txtSpecialKojoGaku.DBValue = ShainInfoInfo(0).NSpecialKojoGaku
        txtSpecialKojoZan.DBValue = ShainInfoInfo(0).NSpecialKojoZan
    End Sub
#End Region

#Region "その他の機能"
#Region "生年月日(詳細)に関する表示制御"
    ''' <summary>
    ''' 生年月日の表示を切り替えます
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeBirthdayDisplay()
        ' BirthdayInputKbn True means western-year input: the spouse's era box is hidden and the
        ' western label and box are shown, and the sheet switches the same way.
        txtHaiBirthday.Visible = Not ShainInfoInfo(0).BirthdayInputKbn
        lblChristianEraHaiBirthday.Visible = ShainInfoInfo(0).BirthdayInputKbn
        txtChristianEraHaiBirthday.Visible = ShainInfoInfo(0).BirthdayInputKbn

        ' Column 8 is the birth-year column and column 7 the era column of the dependant sheet.
        Dim numberEditor As Editors.NumberEditor = _
                CType(shtFuyoSha.Columns(8).Editor, GrapeCity.Win.ElTabelle.Editors.NumberEditor)
        Dim numberFormat As GrapeCity.Win.ElTabelle.Editors.NumberFormat
        If Not ShainInfoInfo(0).BirthdayInputKbn Then
            '平成
            shtFuyoSha.ColumnHeaders(7).Caption = "生年月日"
            shtFuyoSha.Columns(7).Hidden = False
            shtFuyoSha.Columns(7).CanActivate = True
            shtFuyoSha.Columns(8).Width = 27
            numberEditor.MaxValue = 99
            numberFormat = New Editors.NumberFormat("#0", "", "", "-", "", "", "")
        Else
            '西暦
            shtFuyoSha.ColumnHeaders(7).Caption = "生年月日(西暦)"
            ' Era values are cleared before the column is hidden so no era stays attached to a
            ' four-digit year; in western mode a year such as 1985 needs the 9999 limit and wider
            ' column.
            shtFuyoSha.Columns(7).Clear(DataTransferMode.Values)
            shtFuyoSha.Columns(7).Hidden = True
            shtFuyoSha.Columns(7).CanActivate = False
            shtFuyoSha.Columns(8).Width = 43
            numberEditor.MaxValue = 9999
            numberFormat = New Editors.NumberFormat("###0", "", "", "-", "", "", "")
        End If
        ' The changed editor is set back on column 8 and InitSheet is called so both the input and
        ' display formats take effect.
        numberEditor.Format = numberFormat
        numberEditor.DisplayFormat = numberFormat
        shtFuyoSha.Columns(8).Editor = numberEditor
        shtFuyoSha.Controller.InitSheet()
    End Sub
#End Region

#End Region
#End Region

End Class
