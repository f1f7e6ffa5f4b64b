' Loads the employee's deduction datasets from the parent input form and shows them on this page.
' GetPageData takes the parent's datasets, keeps a copy of each as its initial state, builds the
' dependent calculation input and runs the calculation. SetPageData fills the employee, spouse and
' dependent controls from those rows, and sets isSetPageData only while it does so. SetPageControl
' and SetTeiseiMode read processMode, which GetPageData assigns from the parent form, so
' GetPageData must run before them. EditFuyoshaCalcLogicPara rebuilds the calculation input
' whenever the dependent data changes.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmNkyShainFuyoInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

#Region "定数定義"
    '日付フォーマットYYYYMMDD

    '処理モード

#End Region

#Region "プライベート変数"

#End Region

#Region "計算前初期値"


#End Region


#Region "ページデータ取得"

    ''' <summary>
    ''' ページデータ取得
    ''' </summary>
    Private Sub GetPageData()
        ' Clears every cell from (0,0) to the last column and row index, so nothing from an
        ' earlier load stays on the grid.
        Me.shtFuyoSha.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, Me.shtFuyoSha.MaxColumns - 1, Me.shtFuyoSha.MaxRows - 1))
        ' DirectCast throws if this page is hosted by any other form type, so every method here
        ' assumes frmNkyShainInfoInput as the parent.
        Dim parentFm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

        'データセットの取得
        shainInfoDataNky = parentFm.NkyShainInfoInputData.NkyShainInfoData
        ' The working field refers to the parent's own dataset, so edits made through it reach the
        ' parent. Copy() makes a separate snapshot of the loaded values, and CType restores the
        ' typed dataset class.
        m_InitialShainInfoData = CType(shainInfoDataNky.Copy(), Nky.Data.NkyShainInfoData)


        'データセットの取得
        shainHaigushaDataNky = parentFm.NkyShainInfoInputData.NkyShainHaigushaData
        ' The spouse data follows the same pattern: the working object is shared with the parent
        ' and the initial copy is kept apart.
        m_InitialShainHaigushaData = CType(shainHaigushaDataNky.Copy(), Nky.Data.NkyShainHaigushaData)

        ' The dependent list and the dependent-count data are also kept as shared working objects
        ' with separate initial copies.
        shainFuyoshaDataNky = parentFm.NkyShainInfoInputData.NkyShainFuyoshaData
        m_InitialShainFuyosha = CType(shainFuyoshaDataNky.Copy(), Nky.Data.NkyShainFuyoshaData)

        shainFuyoNinzuDataNky = parentFm.NkyShainInfoInputData.NkyShainFuyoNinzuData
        m_InitialShainFuyoNinzu = CType(shainFuyoNinzuDataNky.Copy(), Nky.Data.NkyShainFuyoNinzuData)

        cmmKomokuGuide = parentFm.NkyShainInfoInputData.CmmKomokuGuideData
        ' Action 1 fills a new calculation result dataset from the current dependent rows. It must
        ' run before FuyoShaCalc below, which works on that dataset.
        Call Me.EditFuyoshaCalcLogicPara(1, 0, 0)

        Call FuyoShaCalc(False, 0)

        ' Reads KanriID from the first row of the first table, so the employee dataset must hold
        ' at least one row or this line throws.
        kanriID = NullReplace.NInt(parentFm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID"))
        processMode = parentFm.shainMode

        syaYinNyuyokuKodoHosiki = parentFm.GetSyaYinNyuyokuKodoHosiki()

    End Sub

    ''' <summary>
    ''' ページデータセット
    ''' </summary>
    Private Sub SetPageData()
        ' Stays True while the controls are filled and is reset to False at the end of the method.
        isSetPageData = True

        Dim parentFm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

        '社員コード
        Me.txtShainCode.Text = Framework.Library.NullReplace.NStr(Me.ShainInfoInfo(0).NShainCode)
        Code = Framework.Library.NullReplace.NStr(Me.ShainInfoInfo(0).NShainCode)

        '社員氏名
        Me.lblShainName.Text = NullReplace.NStr(Me.ShainInfoInfo(0).NShainName)

        '部署名
        Me.lblBukaName.Text = parentFm.GetBukaName(Framework.Library.NullReplace.NStr(Me.ShainInfoInfo(0).NBukaCode))


        ' Status values 0, 1 and 2 each check one of the three status radio buttons. Any other
        ' value leaves all three unchanged.
        Select Case parentFm.shainStatus
            Case 0
                '通常
                optShainSentaku1.Checked = True

            Case 1
                '休職
                optShainSentaku2.Checked = True

            Case 2
                '中途入社
                optShainSentaku3.Checked = True

        End Select

        '本人_特定支出控除対象者
        chkSpecialKojoTaishoKbn.Checked = Me.ShainInfoInfo(0).SpecialKojoTaishoKbn
        '本人_特定支出金額ボタンの制御
        If chkSpecialKojoTaishoKbn.Checked = True Then
            Me.txtSpecialKojoGaku.UseOverWrite = False
            UIUtil.SetEnable(Me.txtSpecialKojoGaku, False)

        ElseIf Me.ShainInfoInfo(0).SpecialKojoGakuKbn = True Then
            UIUtil.SetEnable(Me.txtSpecialKojoGaku, True, UIUtil.TextState.Input)

        Else
            UIUtil.SetEnable(Me.txtSpecialKojoGaku, True, UIUtil.TextState.Disabled)

        End If
        '本人_特定支出標準控除額
        txtSpecialKojoGaku.DBValue = Me.ShainInfoInfo(0).NSpecialKojoGaku
        '本人_特定支出控除残額使用区分
        txtSpecialKojoZan.DBValue = Me.ShainInfoInfo(0).NSpecialKojoZan

        ' The three combos start with no selection before the stored values are applied.
        Me.cboHonShogaiKbn.SelectedIndex = -1
        Me.cboHonKafuKbn.SelectedIndex = -1
        Me.cboHonGakuseiKbn.SelectedIndex = -1

        '本人_障害者区分
        SetNValueCombo(Me.cboHonShogaiKbn, NullReplace.NStr(Me.ShainInfoInfo(0).NHonShogaiKbn))
        ' From fiscal year 2023, a stored code of "2" or "3" is rewritten to "4" in the row
        ' itself, and reCalcFlg records the change. Example: year 2023 with code "3" shows "4" in
        ' the combo, while year 2022 keeps "3".
        If 2023 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
            If Me.ShainInfoInfo(0).HonKafuKbn = "2" OrElse
                    Me.ShainInfoInfo(0).HonKafuKbn = "3" Then
                Me.ShainInfoInfo(0).HonKafuKbn = "4"

                Me.reCalcFlg = True
            End If
        End If

        '本人_寡婦区分
        SetNValueCombo(Me.cboHonKafuKbn, NullReplace.NStr(Me.ShainInfoInfo(0).NHonKafuKbn))

        '本人_勤労学生
        If NullReplace.NBool(Me.ShainInfoInfo(0).HonGakuseiKbn) = True Then
            Me.SetNValueCombo(Me.cboHonGakuseiKbn, "1")
        Else
            Me.SetNValueCombo(Me.cboHonGakuseiKbn, "0")
        End If

        Me.cboHaiRojinKbn.SelectedIndex = -1
        Me.cboHaiShogaiKbn.SelectedIndex = -1
        Me.cboHaiKokugaiFuyoKbn.SelectedIndex = -1

        ' If a spouse is present, all spouse fields are filled and enabled. If not, they are
        ' cleared, disabled and given default selections.
        If NullReplace.NBool(Me.ShainHaigushaData(0).NHaiKbn) = True Then
            Me.optHaigushaAri.Checked = True
            pnlGensenKojoTaisho.Enabled = True
            If "1".Equals(Me.ShainHaigushaData(0).HaiKojoKbn) Then
                '配偶者控除
                Me.optHaiKbn2.Checked = True
                ' savedHaiSelectedValue is 2 when HaiKojoKbn is "1" and 3 for any other code. The
                ' no-spouse branch sets it to 1, and savedHaiFlg records whether a spouse is
                ' present.
                savedHaiSelectedValue = 2
            Else
                '配偶者特別控除
                Me.optHaiKbn3.Checked = True
                savedHaiSelectedValue = 3
            End If
            savedHaiFlg = True
            '配偶者区分を保持
            pnlHaiDoitsuSeikeiKbn.Enabled = True
            ' The two radio buttons always take opposite values of HaiDoitsuSeikeiKbn.
            Me.optHaiDoitsuSeikeiKbn0.Checked = Not Me.ShainHaigushaData(0).HaiDoitsuSeikeiKbn
            Me.optHaiDoitsuSeikeiKbn1.Checked = Me.ShainHaigushaData(0).HaiDoitsuSeikeiKbn
            '配偶者氏名
            txtHaiName.DBValue = NullReplace.NStr(Me.ShainHaigushaData(0).NHaiName)
            '配偶者フリガナ
            txtHaiNameFurigana.DBValue = Me.ShainHaigushaData(0).NHaiNameFurigana
            '配偶者生年月日
            '生年月日入力区分
            If (Me.ShainInfoInfo(0).BirthdayInputKbn = False) Then
                ' BirthdayInputKbn selects the box: False uses txtHaiBirthday and True uses
                ' txtChristianEraHaiBirthday. A null birthday sets DBNull only in the box that was
                ' selected.
                If Me.ShainHaigushaData(0).NHaiBirthday IsNot DBNull.Value Then
                    Me.txtHaiBirthday.Value = CDate(Me.ShainHaigushaData(0).NHaiBirthday)
                Else
                    Me.txtHaiBirthday.DBValue = DBNull.Value
                End If
            ElseIf Me.ShainHaigushaData(0).NHaiBirthday IsNot DBNull.Value Then
                Me.txtChristianEraHaiBirthday.Value = CDate(Me.ShainHaigushaData(0).NHaiBirthday)
            Else
                Me.txtChristianEraHaiBirthday.DBValue = DBNull.Value
            End If
            '配偶者年齢
            If Me.ShainHaigushaData(0).NHaiBirthday IsNot DBNull.Value Then
                ' The age comes from the birthday, formatted with STR_FORMATYMD and converted to
                ' an integer, then passed to AgeCalc. A null birthday gives an empty age.
                Me.txtHaiAge.Text = NullReplace.NStr(AgeCalc(NullReplace.NInt(Format(CDate(Me.ShainHaigushaData(0).NHaiBirthday), STR_FORMATYMD))))
            Else
                Me.txtHaiAge.Text = String.Empty
            End If

            '配偶者_老人区分
            SetNValueCombo(Me.cboHaiRojinKbn, Framework.Library.NullReplace.NStr(Me.ShainHaigushaData(0).NHaiRojinKbn))

            '配偶者_障害者区分
            SetNValueCombo(Me.cboHaiShogaiKbn, Framework.Library.NullReplace.NStr(Me.ShainHaigushaData(0).NHaiShogaiKbn))

            '配偶者_国外同居
            If Me.ShainHaigushaData(0).HaiKokugaiFuyoKbn = True Then
                SetNValueCombo(Me.cboHaiKokugaiFuyoKbn, "1")
            Else
                SetNValueCombo(Me.cboHaiKokugaiFuyoKbn, "0")
            End If
            ' フォーカス対応
            Me.txtHaiName.Enabled = True
            Me.txtHaiNameFurigana.Enabled = True
            Me.txtHaiBirthday.Enabled = True
            UIUtil.SetEnable(Me.lblChristianEraHaiBirthday, True, UIUtil.TextState.Value)
            Me.txtChristianEraHaiBirthday.Enabled = True
            Me.txtHaiAge.Enabled = True
            Me.cboHaiKokugaiFuyoKbn.Enabled = True
            Me.cboHaiShogaiKbn.Enabled = True
            Me.cboHaiRojinKbn.Enabled = True
            ' The individual-number buttons and labels follow numberButtonEnabled and
            ' numberLabelEnabled instead of being switched on with the other spouse fields.
            Me.btnHaiMyNumberInput.Enabled = numberButtonEnabled
            Me.btnHaiMyNumberClear.Enabled = numberButtonEnabled
            UIUtil.SetEnable(Me.lblHaiMyNumber, numberLabelEnabled, UIUtil.TextState.Value)
            UIUtil.SetEnable(Me.lblHaiMyNumberColon, numberLabelEnabled, UIUtil.TextState.Value)
            UIUtil.SetEnable(Me.lblHaiMyNumberStatus, numberLabelEnabled, UIUtil.TextState.Value)
        Else
            ' In the no-spouse branch, optHaiKbn3 is checked before optHaiKbn1 is checked.
            Me.pnlGensenKojoTaisho.Enabled = False
            Me.optHaiKbn3.Checked = True
            Me.pnlHaiDoitsuSeikeiKbn.Enabled = False
            Me.optHaiDoitsuSeikeiKbn0.Checked = True
            Me.optHaiKbn1.Checked = True
            '配偶者区分を保持
            txtHaiName.Text = String.Empty
            Me.txtHaiName.Enabled = False
            txtHaiNameFurigana.Text = String.Empty
            Me.txtHaiNameFurigana.Enabled = False
            txtHaiBirthday.DBValue = DBNull.Value
            Me.txtHaiBirthday.Enabled = False
            UIUtil.SetEnable(Me.lblChristianEraHaiBirthday, False)
            txtChristianEraHaiBirthday.DBValue = DBNull.Value
            Me.txtChristianEraHaiBirthday.Enabled = False
            txtHaiAge.Text = String.Empty
            Me.txtHaiAge.Enabled = False
            Me.cboHaiKokugaiFuyoKbn.Enabled = False
            Me.cboHaiShogaiKbn.Enabled = False
            Me.cboHaiRojinKbn.Enabled = False
            Me.btnHaiMyNumberInput.Enabled = False
            Me.btnHaiMyNumberClear.Enabled = False
            UIUtil.SetEnable(Me.lblHaiMyNumber, False)
            UIUtil.SetEnable(Me.lblHaiMyNumberColon, False)
            UIUtil.SetEnable(Me.lblHaiMyNumberStatus, False)
            savedHaiFlg = False
            savedHaiSelectedValue = 1
        End If
        ' The dependent area is filled using the current display checkbox, and the number state is
        ' refreshed afterwards. Both steps still run while isSetPageData is True.
        Call SetFuyoInfo(Me.chkFuyosuHyoji.Checked, True)

        Call Me.SetNumberState()

        isSetPageData = False
    End Sub


    ''' <summary>
    ''' ページのコントロールセット
    ''' </summary>
    Private Sub SetPageControl()
        Dim parentFm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        ' Add mode makes the code box read-only, turns F7 and F8 off and disables the status
        ' radios. Change mode enables them again. Any other mode changes none of these, but the
        ' mode label is still set.
        If 1 = Me.processMode Then
            '追加モード
            Me.txtShainCode.ReadOnly = True
            'Enable属性変更
            parentFm.UclBaseFunctionControl.F7Enabled = False
            parentFm.UclBaseFunctionControl.F8Enabled = False

            Me.optShainSentaku1.Enabled = False
            Me.optShainSentaku2.Enabled = False
            Me.optShainSentaku3.Enabled = False
        ElseIf 2 = Me.processMode Then
            '訂正モード
            Me.txtShainCode.ReadOnly = False
            'Enable属性変更
            parentFm.UclBaseFunctionControl.F7Enabled = True
            parentFm.UclBaseFunctionControl.F8Enabled = True

            Me.optShainSentaku1.Enabled = True
            Me.optShainSentaku2.Enabled = True
            Me.optShainSentaku3.Enabled = True

            ' The parent methods receive the three radio buttons after they have been enabled, so
            ' any change they make is not overwritten here.
            parentFm.ProcessMaeShain(kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)
            parentFm.ProcessCigiShain(kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)

        End If

        SetTeiseiMode()
    End Sub

    ''' <summary>
    ''' 訂正モードラベル設定
    ''' </summary>
    Private Sub SetTeiseiMode()
        ' Only modes 1 and 2 set the label text and colour. Any other value leaves the label as it
        ' was.
        If 1 = Me.processMode Then
            Me.lblTeiseiMode.Text = PROCESS_MODE_ADD
            Me.lblTeiseiMode.BackColor = Color.SpringGreen
        ElseIf 2 = Me.processMode Then
            Me.lblTeiseiMode.Text = PROCESS_MODE_CHANGE
            Me.lblTeiseiMode.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' 初期値作成
    ''' </summary>
    ''' <param name="action"></param>
    ''' <param name="nowYear"></param>
    ''' <remarks></remarks>
    Private Sub EditFuyoshaCalcLogicPara(action As Integer, colIndex As Integer, rowIndex As Integer, Optional nowYear As Integer = 0)
        ' Action 1 builds the calculation input. Action 2 saves the edited cell and rebuilds only
        ' for the listed columns. Action 3 saves and rebuilds without a specific cell. Any other
        ' action does nothing.
        Dim dr As DataRow
        If action = 1 Then

            ' A new dataset is created on every call, so rows from an earlier build never carry
            ' over.
            fuyoShaCalcResultDataNky = New Nky.Data.NkyFuyoShaCalcResultData
            For Each shainFuyoSha As Nky.Data.NkyShainFuyoshaData.M_NkyShainFuyoshaRow In Me.ShainFuyoshaData
                dr = fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).NewRow

                dr.Item("FuyoID") = shainFuyoSha.NFuyoID
                dr.Item("FuyoName") = shainFuyoSha.NFuyoName
                dr.Item("FuyoBirthday") = shainFuyoSha.NFuyoBirthday
                dr.Item("FuyoKbn") = NullReplace.NStr(shainFuyoSha.NFuyoKbn).TrimEnd
                dr.Item("FuyoDokyoKbn") = NullReplace.NStr(shainFuyoSha.NFuyoDokyoKbn).TrimEnd
                dr.Item("FuyoShogaiKbn") = NullReplace.NStr(shainFuyoSha.NFuyoShogaiKbn).TrimEnd
                dr.Item("FuyoKokugaiFuyoKbn") = NullReplace.NStr(shainFuyoSha.NFuyoKokugaiFuyoKbn)

                ' The calculation flag is "2" when the result code is 2 and the special flag is
                ' True. It is "1" when the result code is 2 and the flag is False, and "0" for any
                ' other result code. Example: result 2 with a False flag gives "1", and result 1
                ' gives "0".
                If NullReplace.NInt(shainFuyoSha.NFuyoResultKbn) = 2 Then
                    If NullReplace.NBool(shainFuyoSha.NFuyoTokuteiSpecialKojoKbn) = True Then
                        dr.Item("FuyoTokuteiSpecialKojoKbn") = "2"
                    Else
                        dr.Item("FuyoTokuteiSpecialKojoKbn") = "1"
                    End If
                Else
                    dr.Item("FuyoTokuteiSpecialKojoKbn") = "0"
                End If
                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows.Add(dr)
            Next

            ' A single empty row is added so the count calculation has one row to write into.
            dr = fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).NewRow
            fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows.Add(dr)

        ElseIf action = 2 Then

            Dim uti As New Framework.Library.DateUtil
            Select Case colIndex
                ' Only edits in these column indices trigger a save and rebuild. Edits in other
                ' columns leave the calculation input unchanged.
                Case 0, 7, 8, 10, 12, 15, 17, 18, 19

                    SaveFuyoshaInfo(nowYear, rowIndex)

                    fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows.Clear()
                    fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows.Clear()

                    ' The input is rebuilt from the dependent data just saved by SaveFuyoshaInfo.
                    Call EditFuyoshaCalcLogicPara(1, 0, 0)
            End Select

        ElseIf action = 3 Then

            ' SaveFuyoshaInfo is called with year 0 and row -1 instead of a specific cell, and the
            ' input is then rebuilt the same way as for action 2.
            Call SaveFuyoshaInfo(0, -1)

            fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows.Clear()
            fuyoShaCalcResultDataNky.FuyoninzuCalcResult.Tables(0).Rows.Clear()

            Call EditFuyoshaCalcLogicPara(1, 0, 0)
        End If

    End Sub

#End Region


End Class
