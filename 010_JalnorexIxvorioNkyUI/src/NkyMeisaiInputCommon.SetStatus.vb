' Sets up the salary/bonus detail input screen's function keys, screen mode and field reset,
' working on the form passed in and on shared fields of the class. SetShainFunctionKey reads the
' employee list in m_shainList, the lock checkbox and the MeisaiMakingKbn of the first detail row
' in m_meisaiInputResultData, then enables or blanks F6–F9, SF6 and SF8 and shows the employee
' code for m_kanriId. SetStatus stores a mode code in m_curStatus and applies mode "A", "B", "C"
' or a fallback. Mode "B" calls SetShainFunctionKey(0, ...), ClearForm and SetControls in that
' order. ClearForm empties the salary or bonus fields according to m_kinoKbn.
Option Strict On
Option Explicit On
Option Infer Off

Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.Input
Imports Infragistics.Win.UltraWinEditors
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region "権限制御"

    ''' <summary>
    ''' FunctionKey設定
    ''' </summary>
    ''' <param name="kanriId">管理ID</param>
    ''' <param name="frm">返し値</param>
    ''' <remarks></remarks>
    Public Sub SetShainFunctionKey(ByVal kanriId As Integer, ByVal frm As frmNkyBase)
        '社員リストが有る場合
        If kanriId > 0 AndAlso m_shainList.M_NkyShainInfo.Rows.Count > 0 Then

            '明細作成区分戻り値
            Dim meisaiMakingKbn As Boolean

            '初期値は True（片方向Flag off）にする
            meisaiMakingKbn = True

            ' When MeisaiTorokuHoshiki is True the detail rows are not read and meisaiMakingKbn
            ' stays True, so F6 then depends only on the lock checkbox and SF8 is always enabled.
            If Not MeisaiTorokuHoshiki Then
                Dim kyuyoResultData As Data.NkyKyuyoMeisaiInputResultData
                Dim shoyoResultData As Data.NkyShoyoMeisaiInputResultData

                '給与入力時
                If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
                    ' DirectCast throws InvalidCastException if the stored result is not the
                    ' salary type, so m_kinoKbn and the type of m_meisaiInputResultData must
                    ' agree.
                    kyuyoResultData = DirectCast(m_meisaiInputResultData, Data.NkyKyuyoMeisaiInputResultData)

                    'レコードの件数が０より大きい場合(新規時0件)
                    If kyuyoResultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Count > 0 Then
                        '給与データを取得する
                        meisaiMakingKbn = kyuyoResultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).MeisaiMakingKbn
                    End If
                Else
                    ' Any m_kinoKbn other than NKY_FUNC_KYUYO is handled as bonus, and the stored
                    ' result must then be the bonus type.
                    shoyoResultData = DirectCast(m_meisaiInputResultData, Data.NkyShoyoMeisaiInputResultData)

                    'レコードの件数が０より大きい場合(新規時0件)
                    If shoyoResultData.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Count > 0 Then
                        '賞与データを取得する
                        meisaiMakingKbn = shoyoResultData.NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).MeisaiMakingKbn
                    End If
                End If
            End If

            'デフォルト社員の時もしくはロックが【１：ON】時
            If DirectCast(Me.chkLockFlg, UltraCheckEditor).Checked _
                OrElse Not meisaiMakingKbn Then

                ' F6 is disabled when the lock checkbox is checked or the first row's
                ' MeisaiMakingKbn is False. For example, with the checkbox unchecked and a flag of
                ' True, F6 is enabled with the 再計算 caption.
                frm.UclBaseFunctionControl.F6Enabled = False
                frm.UclBaseFunctionControl.F6KeyText = String.Empty
            Else
                frm.UclBaseFunctionControl.F6Enabled = True
                frm.UclBaseFunctionControl.F6KeyText = "再計算"
            End If

            '先頭の管理ＩＤの場合
            If kanriId = NInt(DirectCast(Me.m_shainList.M_NkyShainInfo.Rows(0), _
                                         Data.NkyShainInfoData.M_NkyShainInfoRow).NKanriID) Then

                '前社員キーを使用不可能にする。
                frm.UclBaseFunctionControl.F7Enabled = False
                ' Each key that is disabled here also gets an empty caption, and each key that is
                ' enabled gets its label, so both properties must be changed together.
                frm.UclBaseFunctionControl.F7KeyText = String.Empty
            Else

                '前社員キーを使用可能にする
                frm.UclBaseFunctionControl.F7Enabled = True
                ' F7 is enabled for every employee except the one whose NKanriID matches row 0 of
                ' the list.
                frm.UclBaseFunctionControl.F7KeyText = "前社員"

            End If

            '最後の管理ＩＤの場合
            If kanriId = NInt(DirectCast(Me.m_shainList.M_NkyShainInfo.Rows(Me.m_shainList.M_NkyShainInfo.Rows.Count - 1), _
                                         Data.NkyShainInfoData.M_NkyShainInfoRow).NKanriID) Then

                '次社員キーを使用不可能にする。
                frm.UclBaseFunctionControl.F8Enabled = False
                ' The test uses the last row. With a one-row list, kanriId matches both row 0 and
                ' the last row, so F7 and F8 are both disabled. With three rows and the middle
                ' row's ID, both keys are enabled.
                frm.UclBaseFunctionControl.F8KeyText = String.Empty
            Else

                '次社員キーを使用可能にする。
                frm.UclBaseFunctionControl.F8Enabled = True
                frm.UclBaseFunctionControl.F8KeyText = "次社員"

            End If

            'プレビュー使用可能にする。
            frm.UclBaseFunctionControl.F9Enabled = True
            ' F9 is enabled whenever this branch runs, whatever the lock or the MeisaiMakingKbn
            ' flag.
            frm.UclBaseFunctionControl.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"

            '削除可能な明細でない時
            If Not meisaiMakingKbn Then
                '削除を使用不可能にする
                frm.UclBaseFunctionControl.SF8Enabled = False
                ' Unlike F6, SF8 ignores the lock checkbox and follows only the MeisaiMakingKbn
                ' flag.
                frm.UclBaseFunctionControl.SF8KeyText = String.Empty
            Else
                '削除を使用可能にする
                frm.UclBaseFunctionControl.SF8Enabled = True
                frm.UclBaseFunctionControl.SF8KeyText = "削除"
            End If

            '入力区分が給与の時、又は給与（更新）で開いている時
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                ' SF6 is set only in salary mode. In bonus mode this branch leaves SF6 untouched,
                ' and only the Else branch below disables it.
                frm.UclBaseFunctionControl.SF6Enabled = True
                frm.UclBaseFunctionControl.SF6KeyText = "社保対象"
            End If

            '社員コードを表示する
            Me.txtShainCode.DBValue = DirectCast(Me.m_shainList.M_NkyShainInfo.Select(String.Format("kanriID = {0:D}", m_kanriId))(0), _
                                                 Data.NkyShainInfoData.M_NkyShainInfoRow).NShainCode
        Else
            ' This branch runs when kanriId is zero or negative, or when the employee list is
            ' empty. Each key this method manages is disabled and blanked, and the employee code
            ' is cleared. SetStatus "B" passes 0 to reach this branch.
            frm.UclBaseFunctionControl.F6Enabled = False
            frm.UclBaseFunctionControl.F6KeyText = String.Empty
            frm.UclBaseFunctionControl.F7Enabled = False
            frm.UclBaseFunctionControl.F7KeyText = String.Empty
            frm.UclBaseFunctionControl.F8Enabled = False
            frm.UclBaseFunctionControl.F8KeyText = String.Empty
            frm.UclBaseFunctionControl.F9Enabled = False
            frm.UclBaseFunctionControl.F9KeyText = String.Empty
            frm.UclBaseFunctionControl.SF6Enabled = False
            frm.UclBaseFunctionControl.SF6KeyText = String.Empty
            frm.UclBaseFunctionControl.SF8Enabled = False
            frm.UclBaseFunctionControl.SF8KeyText = String.Empty

            '社員コードを表示する
            Me.txtShainCode.DBValue = String.Empty
        End If
    End Sub
#End Region

#Region "画面制御関連"

    ''' <summary>
    ''' 状態の設定
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="status">状態</param>
    ''' <remarks></remarks>
    Private Sub SetStatus(ByVal frm As frmNkyBase, _
                          ByVal status As String, _
                          Optional ByVal lockFlg As Boolean = True)

        ' The code is stored before any branch runs, so m_curStatus holds whatever was passed,
        ' including codes that fall to the final Else.
        Me.m_curStatus = status

        ' Calling Equals on the literal means a Nothing status does not throw. Nothing, and any
        ' code other than A, B or C, takes the final Else branch.
        If "A".Equals(status) Then

            'キー項目のコントロール
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                ' Mode "A" hides the key-area controls. The salary and bonus screens have
                ' different sets: salary adds the payday and input-kind labels, the attendance
                ' group, the taxable, non-taxable and commuting fields and deduction 33, while
                ' bonus adds deduction 18, the withholding-rate group and the count and message
                ' labels.
                Me.lblShikyubiLabel.Visible = False
                Me.lblShikyubi.Visible = False
                Me.lbl1.Visible = False
                Me.gpbShainCode.Visible = False
                Me.lblShainCode.Visible = False
                Me.txtShainCode.Visible = False
                Me.lblShainName.Visible = False
                Me.lblBukaName.Visible = False
                Me.lblKoyouKbnIDLabel.Visible = False
                Me.lblKoyouKbn.Visible = False
                Me.lblTorokuMeisai.Visible = False
                Me.lblInputKbnLabel.Visible = False
                Me.lblInputKbn.Visible = False
                Me.chkLockFlg.Visible = False
                Me.chkJidoTaishogaiFlg.Visible = False
                Me.lblComment.Visible = False
                Me.txtComment.Visible = False
                Me.txtKojoName33.Visible = False
                Me.txtKojoCode33.Visible = False
                Me.gpbKintai.Visible = False
                Me.gpbShikyu.Visible = False
                Me.gpbKojo.Visible = False
                Me.gpbChosei.Visible = False
                Me.txtKazeiTaishoName.Visible = False
                Me.txtKazeiTaishoCode.Visible = False
                Me.txtHikazeiTaishoName.Visible = False
                Me.txtHikazeiTaishoCode.Visible = False
                Me.txtTsukinhiName.Visible = False
                Me.txtTsukinhiCode.Visible = False
                Me.gpbSashihikiShikyu.Visible = False
            Else
                Me.gpbShainCode.Visible = False
                Me.txtShainCode.Visible = False
                Me.lblShainCode.Visible = False
                Me.lblShainName.Visible = False
                Me.lblBukaName.Visible = False
                Me.lblKoyouKbnIDLabel.Visible = False
                Me.lblKoyouKbn.Visible = False
                Me.lblTorokuMeisai.Visible = False
                Me.chkLockFlg.Visible = False
                Me.chkJidoTaishogaiFlg.Visible = False
                Me.lblComment.Visible = False
                Me.txtComment.Visible = False
                Me.txtKojoName18.Visible = False
                Me.txtKojoCode18.Visible = False
                Me.gpbGensenZeiRitsu.Visible = False
                Me.gpbShikyu.Visible = False
                Me.gpbKojo.Visible = False
                Me.gpbChosei.Visible = False
                Me.lblShoyoCount.Visible = False
                Me.lblShoyoMessage.Visible = False
                Me.gpbSashihikiShikyu.Visible = False
            End If

            ' Mode "A" blanks F3 and SF7. It does not call SetControls and does not touch F6–F9 or
            ' SF8.
            frm.UclBaseFunctionControl.F3KeyText = ""
            frm.UclBaseFunctionControl.F3Enabled = False

            frm.UclBaseFunctionControl.SF7KeyText = String.Empty
            frm.UclBaseFunctionControl.SF7Enabled = False

        ElseIf "B".Equals(status) Then

            'キー項目のコントロール
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                ' Mode "B" makes visible exactly the controls that mode "A" hides, branch by
                ' branch, so a control added to one list must also be added to the other.
                Me.lblShikyubiLabel.Visible = True
                Me.lblShikyubi.Visible = True
                Me.lbl1.Visible = True
                Me.gpbShainCode.Visible = True
                Me.lblShainCode.Visible = True
                Me.txtShainCode.Visible = True
                Me.lblShainName.Visible = True
                Me.lblBukaName.Visible = True
                Me.lblKoyouKbnIDLabel.Visible = True
                Me.lblKoyouKbn.Visible = True
                Me.lblTorokuMeisai.Visible = True
                Me.lblInputKbnLabel.Visible = True
                Me.lblInputKbn.Visible = True
                Me.chkLockFlg.Visible = True
                Me.chkJidoTaishogaiFlg.Visible = True
                Me.lblComment.Visible = True
                Me.txtComment.Visible = True
                Me.txtKojoName33.Visible = True
                Me.txtKojoCode33.Visible = True
                Me.gpbKintai.Visible = True
                Me.gpbShikyu.Visible = True
                Me.gpbKojo.Visible = True
                Me.gpbChosei.Visible = True
                Me.txtKazeiTaishoName.Visible = True
                Me.txtKazeiTaishoCode.Visible = True
                Me.txtHikazeiTaishoName.Visible = True
                Me.txtHikazeiTaishoCode.Visible = True
                Me.txtTsukinhiName.Visible = True
                Me.txtTsukinhiCode.Visible = True
                Me.gpbSashihikiShikyu.Visible = True
            Else
                Me.gpbShainCode.Visible = True
                Me.txtShainCode.Visible = True
                Me.lblShainCode.Visible = True
                Me.lblShainName.Visible = True
                Me.lblBukaName.Visible = True
                Me.lblKoyouKbnIDLabel.Visible = True
                Me.lblKoyouKbn.Visible = True
                Me.lblTorokuMeisai.Visible = True
                Me.chkLockFlg.Visible = True
                Me.chkJidoTaishogaiFlg.Visible = True
                Me.lblComment.Visible = True
                Me.txtComment.Visible = True
                Me.txtKojoName18.Visible = True
                Me.txtKojoCode18.Visible = True
                Me.gpbGensenZeiRitsu.Visible = True
                Me.gpbShikyu.Visible = True
                Me.gpbKojo.Visible = True
                Me.gpbChosei.Visible = True
                Me.lblShoyoCount.Visible = True
                Me.lblShoyoMessage.Visible = True
                Me.gpbSashihikiShikyu.Visible = True
            End If

            ' vbCrLf splits the F3 caption over two lines. The same caption is used in modes B, C
            ' and the fallback.
            frm.UclBaseFunctionControl.F3KeyText = "支給日" & vbCrLf & "変　更"
            frm.UclBaseFunctionControl.F3Enabled = True

            ' SF7 stays disabled in mode "B". Only mode "C" and the fallback enable it.
            frm.UclBaseFunctionControl.SF7KeyText = String.Empty
            frm.UclBaseFunctionControl.SF7Enabled = False

            '初期表示時、ナビゲーションがない状態では社員番号が空の状態なので
            '社員ボタンをすべてFalseにする
            SetShainFunctionKey(0, frm)

            ' 初期値設定
            ClearForm(False)

            ' 初期状態は変更不可能にする
            SetControls(False, True)

            ' The order above matters. SetShainFunctionKey(0) disables the employee keys because 0
            ' fails its >0 test, ClearForm(False) empties the fields and hides lblMitoroku, and
            ' SetControls(False, True) then locks input. The modified flag is reset only after all
            ' of this.
            screenModifiedForMessage = False

        ElseIf "C".Equals(status) Then

            ' 変更モード（フォームロック解除）
            SetControls(True, lockFlg)

            'ロックフラグ【１：ON】時
            If Me.m_lockInfoFlg Then
                '明細作成区分戻り値
                Dim meisaiMakingKbn As Boolean

                ' Mode "C" first unlocks input with SetControls(True, lockFlg). Then, only when
                ' m_lockInfoFlg is True, it recomputes F6 and SF8 from the MeisaiMakingKbn flag;
                ' the lock checkbox is not consulted.
                Dim kyuyoResultData As Data.NkyKyuyoMeisaiInputResultData
                Dim shoyoResultData As Data.NkyShoyoMeisaiInputResultData

                '初期値は True（片方向Flag off）にする
                meisaiMakingKbn = True

                ' This uses the same default of True and the same MeisaiTorokuHoshiki skip as
                ' SetShainFunctionKey, so the two copies must be changed together.
                If Not MeisaiTorokuHoshiki Then
                    '給与入力時
                    If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then
                        ' As in SetShainFunctionKey, the cast requires the stored result to match
                        ' m_kinoKbn.
                        kyuyoResultData = DirectCast(m_meisaiInputResultData, Data.NkyKyuyoMeisaiInputResultData)

                        'レコードの件数が０より大きい場合
                        If kyuyoResultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Count > 0 Then

                            '給与データ行を取得し区分を取得
                            meisaiMakingKbn = kyuyoResultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).MeisaiMakingKbn
                        End If
                    Else
                        ' In bonus mode the first bonus detail row supplies the flag, and an empty
                        ' table keeps the default of True.
                        shoyoResultData = DirectCast(m_meisaiInputResultData, Data.NkyShoyoMeisaiInputResultData)

                        'レコードの件数が０より大きい場合
                        If shoyoResultData.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Count > 0 Then

                            '賞与データ行を取得し区分を取得
                            meisaiMakingKbn = shoyoResultData.NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).MeisaiMakingKbn
                        End If
                    End If
                End If

                '片方向Flag on の時
                If Not meisaiMakingKbn Then
                    '再計算を使用不可能にする
                    frm.UclBaseFunctionControl.F6Enabled = False
                    ' A flag of False disables and blanks both F6 and SF8. When m_lockInfoFlg is
                    ' False, neither key is touched and each keeps its earlier state.
                    frm.UclBaseFunctionControl.F6KeyText = String.Empty
                    '削除を使用不可能にする
                    frm.UclBaseFunctionControl.SF8Enabled = False
                    frm.UclBaseFunctionControl.SF8KeyText = String.Empty
                Else
                    '再計算を使用可能にする
                    frm.UclBaseFunctionControl.F6Enabled = True
                    ' A flag of True, or an empty table, or MeisaiTorokuHoshiki being True,
                    ' enables both keys with captions.
                    frm.UclBaseFunctionControl.F6KeyText = "再計算"
                    '削除を使用可能にする
                    frm.UclBaseFunctionControl.SF8Enabled = True
                    frm.UclBaseFunctionControl.SF8KeyText = "削除"
                End If
            End If

            ' F3 is enabled in mode "C" whatever the lock flag.
            frm.UclBaseFunctionControl.F3KeyText = "支給日" & vbCrLf & "変　更"
            frm.UclBaseFunctionControl.F3Enabled = True

            ' SF7 gets its two-line caption and is enabled only in mode "C" and the fallback.
            frm.UclBaseFunctionControl.SF7KeyText = "労働保険" & vbCrLf & "情　　報"
            frm.UclBaseFunctionControl.SF7Enabled = True

        Else
            '変更不可能モード
            SetControls(False, lockFlg)

            '再計算を使用不可能にする
            frm.UclBaseFunctionControl.F6Enabled = False
            ' The fallback locks input with SetControls(False, lockFlg) and always disables F6 and
            ' SF8, whatever the MeisaiMakingKbn flag.
            frm.UclBaseFunctionControl.F6KeyText = String.Empty

            '削除を使用不可能にする
            frm.UclBaseFunctionControl.SF8Enabled = False
            frm.UclBaseFunctionControl.SF8KeyText = String.Empty

            ' The fallback sets F3 exactly as mode "C" does.
            frm.UclBaseFunctionControl.F3KeyText = "支給日" & vbCrLf & "変　更"
            frm.UclBaseFunctionControl.F3Enabled = True

            ' The fallback sets SF7 exactly as mode "C" does.
            frm.UclBaseFunctionControl.SF7KeyText = "労働保険" & vbCrLf & "情　　報"
            frm.UclBaseFunctionControl.SF7Enabled = True

        End If

    End Sub


    ''' <summary>
    ''' 画面のクリアを行います。
    ''' </summary>
    ''' <param name="isSaikeisan">再計算フラグ</param>
    ''' <remarks></remarks>
    Private Sub ClearForm(ByVal isSaikeisan As Boolean)

        'For文用インデックス
        Dim i As Integer

        ' ClearForm branches on m_kinoKbn in the same way as SetStatus, so the control arrays it
        ' touches must exist for the active mode.
        If Me.m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
            '給与
            Me.txtShainCode.DBValue = DBNull.Value
            Me.lblShainName.Text = String.Empty
            Me.lblBukaName.Text = String.Empty
            Me.lblKoyouKbn.Text = String.Empty
            Me.lblInputKbn.Text = String.Empty
            Me.lblTorokuMeisai.Text = String.Empty
            ' isUserAction is False only while the checkbox is changed in code, and it is set back
            ' to True straight afterward. The same pattern appears in the bonus branch and at the
            ' end.
            Me.isUserAction = False
            Me.chkJidoTaishogaiFlg.Checked = False
            Me.isUserAction = True
            Me.txtComment.DBValue = DBNull.Value
            Me.txtKazeiTaishoName.DBValue = DBNull.Value
            Me.txtKazeiTaishoCode.DBValue = DBNull.Value
            Me.txtHikazeiTaishoName.DBValue = DBNull.Value
            Me.txtHikazeiTaishoCode.DBValue = DBNull.Value
            Me.txtTsukinhiName.DBValue = DBNull.Value
            Me.txtTsukinhiCode.DBValue = DBNull.Value
            ' For each attendance field the value is cleared, and IsOverWrite is reset while
            ' UseOverWrite is True; UseOverWrite is then left False. The loop indexes
            ' txtKintaiName with the same i, so that array must be at least as long as
            ' txtKintaiCode.
            For i = 0 To Me.txtKintaiCode.Length - 1
                Me.txtKintaiCode(i).DBValue = DBNull.Value
                Me.txtKintaiCode(i).UseOverWrite = True
                Me.txtKintaiCode(i).IsOverWrite = False
                Me.txtKintaiCode(i).UseOverWrite = False
                Me.txtKintaiName(i).DBValue = DBNull.Value
                ' 237,242,242 is the default background. Specific indexes are recoloured after the
                ' loops.
                Me.txtKintaiName(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
                Me.txtKintaiCode(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            Next
            For i = 0 To Me.txtShikyuCode.Length - 1
                Me.txtShikyuCode(i).DBValue = DBNull.Value
                Me.txtShikyuCode(i).UseOverWrite = True
                Me.txtShikyuCode(i).IsOverWrite = False
                Me.txtShikyuCode(i).UseOverWrite = False
                Me.txtShikyuName(i).DBValue = DBNull.Value
                Me.txtShikyuName(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
                Me.txtShikyuCode(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            Next
            ' Index 23 is recoloured after the loop has reset every entry. Moving this above the
            ' loop would lose the highlight.
            Me.txtShikyuCode(23).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtShikyuName(23).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            For i = 0 To Me.txtKojoCode.Length - 1
                Me.txtKojoCode(i).DBValue = DBNull.Value
                Me.txtKojoCode(i).UseOverWrite = True
                Me.txtKojoCode(i).IsOverWrite = False
                Me.txtKojoCode(i).UseOverWrite = False
                Me.txtKojoName(i).DBValue = DBNull.Value
                Me.txtKojoName(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
                Me.txtKojoCode(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            Next
            Me.txtGetsujiGenzeiGakuName.DBValue = DBNull.Value
            Me.txtGetsujiGenzeiGakuCode.DBValue = DBNull.Value
            Me.txtGetsujiGenzeiZanName.DBValue = DBNull.Value
            Me.txtGetsujiGenzeiZanCode.DBValue = DBNull.Value
            ' Deduction 30 is made read-only and dropped from the tab order through a CType to the
            ' GrapeCity Edit type. The fixed indexes up to 33 require txtKojoCode to have at least
            ' 34 entries in salary mode.
            Me.txtKojoCode(30).UseOverWrite = False
            CType(Me.txtKojoCode(30), Edit).ReadOnly = True
            Me.txtKojoCode(30).TabStop = False
            Me.txtKojoCode(30).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            ' Deductions 6, 9, 31 and 33 get the highlight colour after the loop's reset.
            Me.txtKojoCode(6).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(6).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoCode(9).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(9).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoCode(31).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(31).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoCode(33).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(33).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            ' The adjustment fields follow the same clear-and-overwrite-reset pattern as the other
            ' arrays.
            For i = 0 To Me.txtChoseiCode.Length - 1
                Me.txtChoseiCode(i).DBValue = DBNull.Value
                Me.txtChoseiCode(i).UseOverWrite = True
                Me.txtChoseiCode(i).IsOverWrite = False
                Me.txtChoseiCode(i).UseOverWrite = False
                Me.txtChoseiName(i).DBValue = DBNull.Value
                Me.txtChoseiName(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
                Me.txtChoseiCode(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            Next
            ' The name is set to String.Empty while the code is set to DBNull.Value.
            Me.txtSashihikiShikyuName.DBValue = String.Empty
            Me.txtSashihikiShikyuCode.DBValue = DBNull.Value
            ' The six carried-over attendance values are cleared only in salary mode. The bonus
            ' branch leaves them as they are.
            Me.m_objZengetsuYukyuZan = Nothing
            Me.m_objZengetsuJikanZan = Nothing
            Me.m_objTogetsuShoka = Nothing
            Me.m_objJikanShoka = Nothing
            Me.m_objTogetsuYukyuZan = Nothing
            Me.m_objTogetsuJikanZan = Nothing
        Else
            '賞与
            Me.txtShainCode.DBValue = DBNull.Value
            ' The bonus branch also clears the two withholding-rate labels and lblShoyoKikan,
            ' which the salary branch does not touch.
            Me.lblShainName.Text = String.Empty
            Me.lblBukaName.Text = String.Empty
            Me.lblKoyouKbn.Text = String.Empty
            Me.lblTorokuMeisai.Text = String.Empty
            Me.lblGensenZeiRitsu1.Text = String.Empty
            Me.lblGensenZeiRitsu2.Text = String.Empty
            Me.lblShoyoKikan.Text = String.Empty
            Me.isUserAction = False
            Me.chkJidoTaishogaiFlg.Checked = False
            Me.isUserAction = True
            Me.txtComment.DBValue = DBNull.Value
            For i = 0 To Me.txtShikyuCode.Length - 1
                Me.txtShikyuCode(i).DBValue = DBNull.Value
                Me.txtShikyuCode(i).UseOverWrite = True
                Me.txtShikyuCode(i).IsOverWrite = False
                Me.txtShikyuCode(i).UseOverWrite = False
                Me.txtShikyuName(i).DBValue = DBNull.Value
                Me.txtShikyuName(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
                Me.txtShikyuCode(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            Next
            ' In bonus mode index 10 is the highlighted payment field, where salary mode uses
            ' index 23.
            Me.txtShikyuName(10).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtShikyuCode(10).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            For i = 0 To Me.txtKojoCode.Length - 1
                Me.txtKojoCode(i).DBValue = DBNull.Value
                Me.txtKojoCode(i).UseOverWrite = True
                Me.txtKojoCode(i).IsOverWrite = False
                Me.txtKojoCode(i).UseOverWrite = False
                Me.txtKojoName(i).DBValue = DBNull.Value
                Me.txtKojoName(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
                Me.txtKojoCode(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            Next
            Me.txtGetsujiGenzeiGakuName.DBValue = DBNull.Value
            Me.txtGetsujiGenzeiGakuCode.DBValue = DBNull.Value
            Me.txtGetsujiGenzeiZanName.DBValue = DBNull.Value
            Me.txtGetsujiGenzeiZanCode.DBValue = DBNull.Value
            ' In bonus mode deduction 15 is the read-only field, and both its code and its name
            ' get the default colour.
            Me.txtKojoCode(15).UseOverWrite = False
            CType(Me.txtKojoCode(15), Edit).ReadOnly = True
            Me.txtKojoCode(15).TabStop = False
            Me.txtKojoCode(15).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            Me.txtKojoName(15).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            ' Deductions 6, 8, 9, 16 and 18 get the highlight colour after the loop's reset.
            Me.txtKojoCode(6).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoCode(8).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoCode(9).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(6).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(8).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(9).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoCode(16).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(16).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoCode(18).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            Me.txtKojoName(18).BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
            For i = 0 To Me.txtChoseiCode.Length - 1
                Me.txtChoseiCode(i).DBValue = DBNull.Value
                Me.txtChoseiCode(i).UseOverWrite = True
                Me.txtChoseiCode(i).IsOverWrite = False
                Me.txtChoseiCode(i).UseOverWrite = False
                Me.txtChoseiName(i).DBValue = DBNull.Value
                Me.txtChoseiName(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
                Me.txtChoseiCode(i).BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
            Next
            ' The bonus count label is cleared here, while SetStatus "A" and "B" handle its
            ' visibility.
            Me.lblShoyoCount.Text = String.Empty
            Me.txtSashihikiShikyuName.DBValue = String.Empty
            Me.txtSashihikiShikyuCode.DBValue = DBNull.Value
        End If
        ' Both flags are False while the lock checkbox is unchecked in code. m_lockInfoFlg then
        ' ends True whatever it held before, so a later SetStatus "C" recomputes F6 and SF8.
        m_lockInfoFlg = False
        Me.isUserAction = False
        Me.chkLockFlg.Checked = False
        m_lockInfoFlg = True
        ' After this, lblMitoroku is hidden only when isSaikeisan is False. SetStatus "B" passes
        ' False.
        Me.isUserAction = True

        '再計算でない場合メッセージの非表示
        If Not isSaikeisan Then
            ' 未作成メッセージ
            Me.lblMitoroku.Visible = False
        End If

    End Sub

#End Region

End Class
