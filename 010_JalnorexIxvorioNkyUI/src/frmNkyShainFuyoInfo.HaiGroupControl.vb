' Drives the spouse section of an employee dependents form and validates the dependents page.
' SetHaiGroupControl reacts to the spouse radio buttons: it clears and disables the spouse fields
' after confirmation, or enables them with defaults, then saves through PageSave and
' UpdateSpecialKojo. It relies on class state: savedHaiFlg marks whether the spouse fields are
' active, savedHaiSelectedValue holds the option to restore when a change is refused, and
' isSetPageData marks programmatic updates so saves are skipped. WhenLeaveHaiBirthday refreshes
' the age box, and ValidatedShainFuyoInfo checks the dependents grid and counts.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Common
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.Input.Data

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region " 定数 "

#End Region

#Region "プライベート変数"

#End Region


#Region "コントロール変数"
#End Region

    ''' <summary>
    ''' Handles both directions of the spouse choice. With optHaiKbn1 checked, a stored spouse
    ''' MyNumber ID while CanUseMyNumberInput is False rejects the change outright; otherwise active
    ''' fields are cleared only after confirmation. ret True means rejected, and the earlier
    ''' selection is put back.
    ''' </summary>
    Private Sub SetHaiGroupControl()
        If Me.optHaiKbn1.Checked Then
            Dim ret As Boolean = False

            If ShainHaigushaData(0).IsHaiMyNumberIDNull = False Then
                If CanUseMyNumberInput = False Then
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Err_DeleteMyNumber", "Name", "配偶者")
                    ret = True
                End If
            End If
            If ret = False Then
                If savedHaiFlg Then
                    If UIUtil.ShowMessage(Me.UserContext, ERR_NKY_CON_HAIGUSHADELETE) = Windows.Forms.DialogResult.Yes Then
                        '先にpnlGensenKojoTaishoからセットする
                        isSetPageData = True
                        'controlをdisableにする
                        pnlGensenKojoTaisho.Enabled = False
                        'optHaiKbn3をchecked
                        Me.optHaiKbn3.Checked = True
                        'pnlHaiDoitsuSeikeiKbnをdisableにする
                        pnlHaiDoitsuSeikeiKbn.Enabled = False
                        'optHaiDoitsuSeikeiKbn0をchecked
                        Me.optHaiDoitsuSeikeiKbn0.Checked = True
                        '氏名をEmpty
                        Me.txtHaiName.Text = String.Empty
                        '氏名をdisableにする
                        Me.txtHaiName.Enabled = False
                        '氏名(フリガナ)をEmpty
                        Me.txtHaiNameFurigana.Text = String.Empty
                        '氏名(フリガナ)をdisableにする
                        Me.txtHaiNameFurigana.Enabled = False
                        '生年月日(和暦)をNull
                        Me.txtHaiBirthday.DBValue = DBNull.Value
                        'ラベル生年月日(西暦)とtxt生年月日(和暦)ともにdisableにする
                        Me.txtHaiBirthday.Enabled = False
                        UIUtil.SetEnable(Me.lblChristianEraHaiBirthday, False)
                        '生年月日(西暦)をNull
                        Me.txtChristianEraHaiBirthday.DBValue = DBNull.Value
                        'txt生年月日(西暦)をdisableにする
                        Me.txtChristianEraHaiBirthday.Enabled = False
                        '現在の年齢をEmpty
                        Me.txtHaiAge.Text = String.Empty
                        '現在の年齢をdisableにする
                        Me.txtHaiAge.Enabled = False
                        '国外居住をEmpty
                        Me.cboHaiKokugaiFuyoKbn.SelectedIndex = -1
                        '国外居住をdisableにする
                        Me.cboHaiKokugaiFuyoKbn.Enabled = False
                        '障害者区分をEmpty
                        Me.cboHaiShogaiKbn.SelectedIndex = -1
                        '障害者区分をdisableにする
                        Me.cboHaiShogaiKbn.Enabled = False
                        '老人扶養区分をEmpty
                        Me.cboHaiRojinKbn.SelectedIndex = -1
                        '老人扶養区分をdisableにする
                        Me.cboHaiRojinKbn.Enabled = False
                        'ShainHaigushaData(0).HaiMyNumberID　＝　Null
                        ShainHaigushaData(0).SetHaiMyNumberIDNull()
                        'lblHaiMyNumberStatus =""
                        SetMyNumberStatus(lblHaiMyNumberStatus, False)
                        'マイナンバー入力（配偶者）をdisableする
                        Me.btnHaiMyNumberInput.Enabled = False
                        'マイナンバー削除（配偶者）をdisableする
                        Me.btnHaiMyNumberClear.Enabled = False
                        'lblHaiMyNumber、lblHaiMyNumberColon、lblHaiMyNumberStatusをdisableにする
                        UIUtil.SetEnable(Me.lblHaiMyNumber, False)
                        UIUtil.SetEnable(Me.lblHaiMyNumberColon, False)
                        UIUtil.SetEnable(Me.lblHaiMyNumberStatus, False)
                        ' The flag was held True through the control changes above and is dropped
                        ' here, so the save check further down always passes after a confirmed
                        ' clear.
                        isSetPageData = False
                        savedHaiFlg = False
                        ' Value 1 records the cleared state; the restore branch below acts only on
                        ' 2 or 3, so a later rejected change leaves the radios untouched.
                        savedHaiSelectedValue = 1
                    Else
                        ret = True
                    End If
                End If
            End If
            ' Re-checking optHaigushaAri here also lets the enabling block at the end run, but
            ' that block only acts when savedHaiFlg is False.
            If ret Then
                If savedHaiSelectedValue = 2 Then
                    'savedHaiSelectedValue = 2 の時 元の状態に戻す
                    Me.optHaiKbn2.Checked = True
                    ActiveControl = optHaiKbn2
                    '配偶者ありのラジオボタンにチェックを入れる
                    optHaigushaAri.Checked = True
                ElseIf savedHaiSelectedValue = 3 Then
                    'savedHaiSelectedValue = 3 の時 元の状態に戻す
                    Me.optHaiKbn3.Checked = True
                    ActiveControl = optHaiKbn3
                    '配偶者ありのラジオボタンにチェックを入れる
                    optHaigushaAri.Checked = True
                End If
            Else
                'ページデータ設定中でなければ保存する
                If Not isSetPageData Then
                    ' If the confirmation block did not run, isSetPageData still holds the
                    ' caller's value, so a call made while page data is being set does not save.
                    Call PageSave()
                    UpdateSpecialKojo()
                End If
            End If
        End If
        ' savedHaiFlg False means the fields are currently cleared; with them already active this
        ' block changes nothing.
        If optHaigushaAri.Checked Then
            If savedHaiFlg = False Then
                isSetPageData = True
                'pnlGensenKojoTaishoをEnabledにする
                pnlGensenKojoTaisho.Enabled = True
                'optHaiKbn2をchecked
                Me.optHaiKbn2.Checked = True
                'pnlHaiDoitsuSeikeiKbnをEnabledにする
                pnlHaiDoitsuSeikeiKbn.Enabled = True
                'optHaiDoitsuSeikeiKbn1をchecked
                Me.optHaiDoitsuSeikeiKbn1.Checked = True
                '氏名をEnabledにする
                Me.txtHaiName.Enabled = True
                '氏名(フリガナ)をEnabledにする
                Me.txtHaiNameFurigana.Enabled = True
                'ラベル生年月日(西暦)とtxt生年月日(和暦)をEnabledにする
                Me.txtHaiBirthday.Enabled = True
                UIUtil.SetEnable(Me.lblChristianEraHaiBirthday, True)
                'txt生年月日(西暦)をEnabledにする
                Me.txtChristianEraHaiBirthday.Enabled = True
                '現在の年齢をEnabledにする
                Me.txtHaiAge.Enabled = True
                '国外居住をEnabledにする
                Me.cboHaiKokugaiFuyoKbn.SelectedIndex = 0
                Me.cboHaiKokugaiFuyoKbn.Enabled = True
                '障害者区分をEnabledにする
                Me.cboHaiShogaiKbn.SelectedIndex = 0
                Me.cboHaiShogaiKbn.Enabled = True
                '老人扶養区分をEnabledにする
                Me.cboHaiRojinKbn.SelectedIndex = 2
                Me.cboHaiRojinKbn.Enabled = True
                'マイナンバー入力（配偶者）をEnabledにする
                Me.btnHaiMyNumberInput.Enabled = numberButtonEnabled
                'マイナンバー削除（配偶者）をEnabledにする
                Me.btnHaiMyNumberClear.Enabled = numberButtonEnabled
                'lblHaiMyNumber、lblHaiMyNumberColon、lblHaiMyNumberStatusをEnabledにする
                UIUtil.SetEnable(Me.lblHaiMyNumber, numberLabelEnabled)
                ' The MyNumber buttons and labels follow numberButtonEnabled and
                ' numberLabelEnabled instead of being forced on.
                UIUtil.SetEnable(Me.lblHaiMyNumberColon, numberLabelEnabled)
                UIUtil.SetEnable(Me.lblHaiMyNumberStatus, numberLabelEnabled)
                ' Clearing the flag just before the check means this path always saves once the
                ' defaults are set.
                isSetPageData = False
                'ページデータ設定中でなければ保存する
                If Not isSetPageData Then
                    Call PageSave()
                    UpdateSpecialKojo()
                End If
                ' Set only after saving, so the next optHaiKbn1 change asks for confirmation.
                savedHaiFlg = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty birthday blanks the age; otherwise the date is formatted with STR_FORMATYMD,
    ''' converted by NullReplace.NInt and passed to AgeCalc.
    ''' </summary>
    Private Sub WhenLeaveHaiBirthday()
        If txtHaiBirthday.DBValue Is DBNull.Value Then
            txtHaiAge.Text = String.Empty
        Else
            Dim age As Integer = AgeCalc(NullReplace.NInt(Format(txtHaiBirthday.Value, STR_FORMATYMD)))
            txtHaiAge.Text = NullReplace.NStr(age)
        End If
    End Sub

    ''' <summary>
    ''' Rules run in a fixed order and the first failure shows its message and returns False; the
    ''' gender and widow check only warns, and the final question fails only on No.
    ''' </summary>
    Private Function ValidatedShainFuyoInfo() As Boolean
        Dim col As MeisaiColumn
        Dim row As Integer = 0
        For row = 0 To Me.shtFuyoSha.MaxRows - 1
            ' Column 17 holding 1 or 2 together with column 18 holding 3 is rejected; rows are
            ' scanned in order and the first offending row ends validation.
            If NullReplace.NInt(Me.shtFuyoSha(17, row).Value) = 1 OrElse NullReplace.NInt(Me.shtFuyoSha(17, row).Value) = 2 Then
                If NullReplace.NInt(Me.shtFuyoSha(18, row).Value) = 3 Then
                    UIUtil.ShowMessage(UserContext, NKY_ERR_DOKYOROJIN)
                    Return False
                End If
            End If
            If NullReplace.NInt(Me.shtFuyoSha(17, row).Value) = 3 AndAlso
               NullReplace.NInt(Me.shtFuyoSha(18, row).Value) = 4 Then
                UIUtil.ShowMessage(UserContext, NKY_ERR_DOKYOSPECIALSHOGAISHA)
                Return False
            End If
            ' A row with nothing in column 0 must carry no other data: each MeisaiColumn is
            ' checked and the first one holding data returns SetCellErrorFuyoName for that row.
            If NullReplace.NStr(Me.shtFuyoSha(0, row).Value) = String.Empty Then
                For Each col In [Enum].GetValues(GetType(MeisaiColumn))
                    Select Case col
                        '障害者・老人を一般から特定へ変更
                        Case MeisaiColumn.Shogaisha_kbn, MeisaiColumn.Haigusya_kbn, MeisaiColumn.Rojin_kbn
                            ' 0 and 1 are tolerated on a nameless row; a Rojin_kbn of 2, for
                            ' example, counts as entered data and fails.
                            If NullReplace.NInt(Me.shtFuyoSha(col, row).Value) <> 0 AndAlso _
                                NullReplace.NInt(Me.shtFuyoSha(col, row).Value) <> 1 Then

                                Return SetCellErrorFuyoName(row)
                            End If

                        Case MeisaiColumn.Kokugai_kyoju
                            If NullReplace.NInt(Me.shtFuyoSha(col, row).Value) <> 0 Then
                                Return SetCellErrorFuyoName(row)
                            End If

                        Case MeisaiColumn.Dokyo_kbn
                            If NullReplace.NInt(Me.shtFuyoSha(col, row).Value) <> 0 Then
                                Return SetCellErrorFuyoName(row)
                            End If

                        ' The two Miseki_Kaigo columns are skipped, so any value there passes; all
                        ' remaining columns must convert to an empty string.
                        Case MeisaiColumn.Toku_Miseki_Kaigo_kbn, MeisaiColumn.Miseki_Kaigo_kbn
                        Case Else
                            If NullReplace.NStr(Me.shtFuyoSha(col, row).Value) <> String.Empty Then
                                Return SetCellErrorFuyoName(row)
                            End If

                    End Select
                Next
            End If
        Next

        ' Total dependents must cover the Tokutei and Rojin counts together; e.g. total 2 with 1
        ' and 2 gives 2 < 3 and fails.
        If NullReplace.NInt(Me.txtFuyoTotal.Text) < (NullReplace.NInt(Me.txtFuyoTokuteisu.Text) + NullReplace.NInt(Me.txtFuyoRojinsu.Text)) Then
            UIUtil.ShowMessage(UserContext, NKY_ERR_FUYONINZUUCOMPARE)
            Return False
        End If

        ' Likewise the Rojin count must cover Roshin plus Roshingai; 3 against 2 + 2 fails.
        If NullReplace.NInt(Me.txtFuyoRojinsu.Text) < (NullReplace.NInt(Me.txtFuyoRoshinsu.Text) + NullReplace.NInt(Me.txtFuyoRoshingaisu.Text)) Then
            UIUtil.ShowMessage(UserContext, NKY_ERR_ROUJINSUUCOMPARE)
            Return False
        End If
        ' Applies only when FromJigyoNendo is before 2011; from 2011 on the disabled total may
        ' exceed txtFuyoTotal.
        If UserContext.Komonsaki.FromJigyoNendo.Year < 2011 AndAlso
           NullReplace.NInt(Me.txtFuyoTotal.Text) < NullReplace.NInt(Me.txtFuyoShogaiTotal.Text) Then
            UIUtil.ShowMessage(UserContext, NKY_ERR_SHOGAISHACOMPARE)
            Return False
        End If
        ' The disabled counts must nest, ShogaiTotal ≥ ShogaiTokuSu ≥ ShogaiDotokuSu, checked as
        ' two comparisons.
        If NullReplace.NInt(Me.txtFuyoShogaiTotal.Text) < NullReplace.NInt(Me.txtFuyoShogaiTokuSu.Text) Then
            UIUtil.ShowMessage(UserContext, NKY_ERR_TOKUBETSUSHOGAICOMPARE)
            Return False
        End If
        If NullReplace.NInt(Me.txtFuyoShogaiTokuSu.Text) < NullReplace.NInt(Me.txtFuyoShogaiDotokuSu.Text) Then
            UIUtil.ShowMessage(UserContext, NKY_ERR_DOUKYOCOMPARE)
            Return False
        End If
        '性別をもとに寡婦区分の選択内容のチェックを行います
        Dim _frmInput As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
        ' The cast above requires ParentForm to be a frmNkyShainInfoInput, since CType throws for
        ' other form types; without a first ShainInfoInfo row the gender and widow checks are
        ' skipped.
        Dim _ShainInfoData As NkyShainInfoData.M_NkyShainInfoRow = ShainInfoInfo(0)

        If Not _ShainInfoData Is Nothing Then
            Dim _ErrMsgWrn As String = Nothing

            ' The 2020 message key is used from year 2020 on; either key is only shown and never
            ' fails validation.
            If 2020 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                _ErrMsgWrn = "Nky_Wrn_SeibetsuKafuMismatch2020"
            Else
                _ErrMsgWrn = "Nky_Wrn_SeibetsuKafuMismatch"
            End If
            ' Seibetsu "0" warns on widow values "1" or "2", "1" warns on "3", and other values
            ' are not checked.
            Select Case _ShainInfoData.Seibetsu
                Case "0"    '性別が男
                    If NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value).Equals("1") OrElse
                       NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value).Equals("2") Then
                        UIUtil.ShowMessage(_frmInput.UserContext, _ErrMsgWrn)
                    End If
                Case "1"    '性別が女
                    If NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value).Equals("3") Then
                        UIUtil.ShowMessage(_frmInput.UserContext, _ErrMsgWrn)
                    End If
                Case Else
                    '未チェック
            End Select
            ' Regardless of gender, widow values "2", "3" or "4" with zero in both txtFuyoTotal
            ' and lblNensyoNinzu2 ask for confirmation; No fails validation, any other answer
            ' continues.
            If NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value).Equals("2") OrElse
                NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value).Equals("3") OrElse
                NullReplace.NStr(Me.cboHonKafuKbn.SelectedItem.Value).Equals("4") Then

                If NullReplace.NInt(Me.txtFuyoTotal.DBValue) = 0 AndAlso
                    NullReplace.NInt(lblNensyoNinzu2.Text) = 0 Then
                    If UIUtil.ShowMessage(_frmInput.UserContext, "Nky_Con_SingleParentFuyo") = Windows.Forms.DialogResult.No Then
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function

End Class
