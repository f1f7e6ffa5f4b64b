' Handles the period option buttons of a detail input screen and moving from one employee to
' another. OptCheckedChanged turns the checked optMonth (12 buttons) or optKai (5 buttons) into a
' 1-based index. It then branches on m_curStatus ("A", "B" or any other value): it reads that
' period's payment date row, may ask for confirmations before data is created for a later period,
' updates lock flags, reloads m_shainList and recolours the buttons. ShainChange and
' ShainChangeDelete find m_kanriId in that m_shainList and pick another row. They call RefreshForm
' first and change m_kanriId and m_KoyouKbnID only if it succeeds. Both clear m_shainDlgFlg around
' txtShainCode.Focus so that TxtShainCodeEnter does not open the employee dialog during that move.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class NkyMeisaiInputCommon

#Region "メンバ変数"
    '現在のステータス
    '給与賞与区分
    '現在のオプション位置
    '初期表示時のオプション位置
    '現在の支給日
    'メッセージID
    '初期表示時かを判定する
    '対象コード
    '雇用区分ID
    'Basicリスト
    '社員リスト
    '社員ダイアログを開く事ができるかフラグ
#End Region

#Region "コントロール"
    '給与月選択用コントロール
    '賞与回選択用コントロール
    '仮データ削除用コントロール
    '支給日
    '社員コード
    '処理確認
#End Region

#Region "参照用メンバ変数"
    '賞与名称
    '対象の変更中フラグ
    '参照中の管理ID
    '参照中の雇用区分ID
#End Region

#Region "隠し机公開メソッド"
    ''' <summary>
    '''　月をクリックする時の処理
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub OptCheckedChanged(ByVal frm As frmNkyBase)

        ' index is the 1-based position of the checked option and stays 0 when none of the scanned
        ' options is checked.
        Dim index As Integer = 0
        ' createId is the message ID for the confirmation asked when CheckKakoMeisai returns True;
        ' it differs only by m_kinoKbn.
        Dim createId As String
        ' dao is used only to call UpdateShainJyuminzei after the Nky_Con_KyuyoRockBeforeMonth5
        ' prompt is accepted.
        Dim dao As New NkyKyuyoMeisaiInputBusinessLogicGW

        '給与の時
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            ' The first checked button wins; for example, if optMonth(3) is checked, index becomes
            ' 4.
            For i As Integer = 0 To 11
                If optMonth(i).Checked Then
                    index = i + 1
                    Exit For
                End If
            Next
            '作成IDセット
            createId = "Nky_Con_KyuyoNextDataCreate"
        Else
            ' The same scan over the five optKai buttons, so index falls in the range 1 to 5.
            For i As Integer = 0 To 4
                If optKai(i).Checked Then
                    index = i + 1
                    Exit For
                End If
            Next
            '作成IDセット
            createId = "Nky_Con_ShoyoNextDataCreate"
        End If

        ' Status "A" is the first selection. Here both m_selOpt and m_initOpt take the new index,
        ' and the status moves to "B".
        If ("A").Equals(m_curStatus) Then

            'Aの時
            '支給日を設定
            Dim shikyuRow As DataRow = GetShikyubi(index, frm)
            Dim dateUtil As New DateUtil
            Dim jEra As JapaneseEra
            If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                ' GetShikyubi returns a plain DataRow, and it is cast to the kyuyo or shoyo row
                ' type to match m_kinoKbn. A missing NShikyubi stops the selection before Shikyubi
                ' is read. m_messageId is kept only while m_isLoadFlg is True, and optInvalidated
                ' is checked in place of the chosen period.
                If CType(shikyuRow, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NShikyubi Is DBNull.Value Then
                    If m_isLoadFlg = True Then
                        m_messageId = "Nky_Err_KyuyoShikyubiRequired"
                    End If
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoShikyubiRequired", "", "", "", "", "", "")
                    optInvalidated.Checked = True
                    Exit Sub
                End If
                ' In the kyuyo case only, the payment date label is refreshed; the shoyo case
                ' below keeps the name in m_shoyoName instead.
                m_shikyubi = CType(shikyuRow, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).Shikyubi
                lblShikyubi.Text = ConvertDate2StringWithWeekDay(m_shikyubi)
            Else
                If CType(shikyuRow, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShikyubi Is DBNull.Value Then
                    If m_isLoadFlg = True Then
                        m_messageId = "Nky_Err_ShoyoShikyubiRequired"
                    End If
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShoyoShikyubiRequired", "", "", "", "", "", "")
                    optInvalidated.Checked = True
                    Exit Sub
                End If
                m_shikyubi = CType(shikyuRow, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).Shikyubi
                ' NullReplace.NStr is applied to NShoyoName, so a null name is not read straight
                ' into m_shoyoName.
                m_shoyoName = NullReplace.NStr(CType(shikyuRow, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShoyoName)
            End If
            'ロックフラグ更新
            UpdLockFlg(index, frm)

            '社員リストを取得
            m_shainList = GetShainList(m_shikyubi.ToShortDateString().Replace("/", ""), index, frm)
            ' Runs after m_shikyubi and m_shainList are set, so the employee entry starts from the
            ' list for the new payment date.
            txtShainCode.Focus()
            ' After SetStatus to "B", the next option click takes the "B" branch instead of this
            ' one.
            SetStatus(frm, "B", True)
            ' Because m_selOpt equals m_initOpt, the recolouring at the end gives no button the
            ' separate selected colour.
            m_selOpt = index
            m_initOpt = index

            '起動可能機能キーを設定
            SetShainFunctionKey(m_kanriId, frm)
        ElseIf ("B").Equals(m_curStatus) Then

            'Bの時
            If m_selOpt = index Then
                ' Clicking the period already shown does nothing, and the recolouring is skipped
                ' as well.
                Exit Sub
            End If

            ' If the confirmation is not answered Yes, the button at m_initOpt is checked again
            ' (m_initOpt - 1 is its zero-based slot) and the method ends with the period state
            ' unchanged.
            If CheckKakoMeisai(index, frm) Then
                If UIUtil.ShowMessage(frm.UserContext, createId, "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                    If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                        optMonth(m_initOpt - 1).Checked = True
                        optMonth(m_initOpt - 1).Focus()
                    Else
                        optKai(m_initOpt - 1).Checked = True
                        optKai(m_initOpt - 1).Focus()
                    End If
                    Exit Sub
                End If
            End If
            '過去データ作成時処理
            If index > m_initOpt Then
                ' Only a period later than m_initOpt that has no detail data yet goes through the
                ' creation prompts below; earlier periods, or periods that already have data, skip
                ' to the payment date reread.
                If Not IsExistMeisaiData(index, frm) Then
                    If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                        Dim isUpdJyuminzei6 As Boolean = False
                        ' Always period 1, whatever index is, because the check below looks at the
                        ' first period's payment date.
                        Dim midRow As DataRow = GetShikyubi(1, frm) '初回月のデータ取得
                        Dim invalidateData As New NkyKyuyoShikyubiData
                        Dim kyuShikyuRow As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = midRow
                        'すでに対象月2月データが一度でも作成されている場合は、住民税徴収開始区分の更新を行わない
                        If Not kyuShikyuRow.IsShikyubiNull Then
                            '支給日の月が2月であるか確認
                            If kyuShikyuRow.Shikyubi.Month = 2 Then
                                '支払日が31か30でない時
                                If Not m_basicList.M_NkyBasicInfo(0).IsKyuyoShiharaibiNull AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShiharaibi <> 30 AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShiharaibi <> 31 Then
                                    ' Set only when period 1 has a date, that date falls in
                                    ' February, and KyuyoShiharaibi is present and is neither 30
                                    ' nor 31. For example, a 25 February date with KyuyoShiharaibi
                                    ' 25 gives True, while KyuyoShiharaibi 31 leaves it False.
                                    isUpdJyuminzei6 = True
                                End If
                            End If
                        End If

                        '子育て負担額率児童数チェック
                        If CheckKosodateRyoritsu(frm) Then
                            ' When CheckKosodateRyoritsu returns True, the selection stops here;
                            ' unlike the other exits, no option button is checked again.
                            Exit Sub
                        End If

                        '抑止月を追加
                        '2月を選択した場合
                        '住民税徴収開始区分が6月＆データがない場合
                        If "0".Equals(m_basicList.M_NkyBasicInfo(0).Item("JyuminzeiChoshuStartKbn")) AndAlso index = 6 AndAlso isUpdJyuminzei6 = False Then
                        ElseIf ("1".Equals(m_basicList.M_NkyBasicInfo(0).Item("JyuminzeiChoshuStartKbn")) AndAlso index = 7) OrElse ("0".Equals(m_basicList.M_NkyBasicInfo(0).Item("JyuminzeiChoshuStartKbn")) AndAlso index = 5 AndAlso isUpdJyuminzei6 = True) Then
                            ' Reached when JyuminzeiChoshuStartKbn is "1" and index is 7, or when
                            ' it is "0", index is 5 and isUpdJyuminzei6 is True. The empty branch
                            ' above lets "0" with index 6 and isUpdJyuminzei6 False go on with no
                            ' prompt. Any other later period falls to the standard prompt.
                            Dim msgRtn As Windows.Forms.DialogResult
                            msgRtn = UIUtil.ShowBigMessage(frm.UserContext, "Nky_Con_KyuyoRockBeforeMonth5", "", "", "", "", "", "")
                            If msgRtn <> Windows.Forms.DialogResult.Yes Then
                                ' Declining puts the check back on the m_initOpt button, and
                                ' nothing has been written to dao yet.
                                optMonth(m_initOpt - 1).Checked = True
                                optMonth(m_initOpt - 1).Focus()
                                Exit Sub
                            Else
                                ' This update runs before the new period's payment date is reread,
                                ' so it is made only when that date is there.
                                If CType(GetShikyubi(index, frm), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NShikyubi IsNot DBNull.Value Then dao.UpdateShainJyuminzei(frm.UserContext)
                            End If
                        Else
                            ' All remaining kyuyo cases get the standard prompt; anything but Yes
                            ' cancels.
                            If UIUtil.ShowMessage(frm.UserContext, "Nky_Con_KyuyoRockBeforeMonth", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                                optMonth(m_initOpt - 1).Checked = True
                                optMonth(m_initOpt - 1).Focus()
                                Exit Sub
                            End If
                        End If
                    Else
                        '子育て負担額率児童数チェック
                        If CheckKosodateRyoritsu(frm) Then
                            Exit Sub
                        End If
                        '抑止月を追加
                        If UIUtil.ShowMessage(frm.UserContext, "Nky_Con_ShoyoRockBeforeMonth", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                            ' Shoyo periods get one prompt with no start-category rules, and a
                            ' refusal restores the optKai button at m_initOpt.
                            optKai(m_initOpt - 1).Checked = True
                            optKai(m_initOpt - 1).Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If
            '支給年月日を再設定
            Dim shikyuRowA As DataRow = GetShikyubi(index, frm)
            ' The row is read again after the prompts. A date still missing here restores the
            ' m_initOpt button instead of checking optInvalidated as the "A" branch does, and
            ' m_messageId is left alone.
            If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                If CType(shikyuRowA, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NShikyubi Is DBNull.Value Then
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoShikyubiRequired", "", "", "", "", "", "")
                    optMonth(m_initOpt - 1).Checked = True
                    optMonth(m_initOpt - 1).Focus()
                    Exit Sub
                End If
                ' m_shikyubi has to be updated before UpdLockFlg and GetShainList, because the
                ' employee list is fetched with its slash-free short date string.
                m_shikyubi = CType(shikyuRowA, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).Shikyubi
                lblShikyubi.Text = ConvertDate2StringWithWeekDay(m_shikyubi)
            Else
                If CType(shikyuRowA, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShikyubi Is DBNull.Value Then
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShoyoShikyubiRequired", "", "", "", "", "", "")
                    optKai(m_initOpt - 1).Checked = True
                    optKai(m_initOpt - 1).Focus()
                    Exit Sub
                End If
                m_shikyubi = CType(shikyuRowA, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).Shikyubi
                m_shoyoName = NullReplace.NStr(CType(shikyuRowA, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShoyoName)
            End If

            'ロックフラグ更新
            UpdLockFlg(index, frm)

            '社員リストを取得
            m_shainList = GetShainList(m_shikyubi.ToShortDateString().Replace("/", ""), index, frm)

            ' m_initOpt only grows. For example, with m_initOpt 4, choosing 6 makes both values 6;
            ' choosing 2 afterwards leaves m_initOpt at 6 and sets m_selOpt to 2.
            If index > m_initOpt Then
                m_initOpt = index
            End If
            m_selOpt = index
            txtShainCode.Focus()
            '起動可能機能キーを設定
            SetShainFunctionKey(m_kanriId, frm)
        Else
            '確認中の時
            If m_selOpt = index Then
                Exit Sub
            End If
            ' When CheckKakuninModeScreenModified returns True, the click is undone and nothing
            ' else in this branch runs.
            If CheckKakuninModeScreenModified(frm) Then
                If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                    optMonth(m_initOpt - 1).Checked = True
                    optMonth(m_initOpt - 1).Focus()
                Else
                    optKai(m_initOpt - 1).Checked = True
                    optKai(m_initOpt - 1).Focus()
                End If
                Exit Sub
            End If

            ' The same confirmation and later-period creation rules as the "B" branch follow, with
            ' the same restores of the m_initOpt button when a prompt is declined.
            If CheckKakoMeisai(index, frm) Then
                If UIUtil.ShowMessage(frm.UserContext, createId, "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                    If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                        optMonth(m_initOpt - 1).Checked = True
                        optMonth(m_initOpt - 1).Focus()
                    Else
                        optKai(m_initOpt - 1).Checked = True
                        optKai(m_initOpt - 1).Focus()
                    End If
                    Exit Sub
                End If
            End If
            '過去データ作成時処理
            If index > m_initOpt Then
                ' The creation prompts are asked only for a later period that has no detail data,
                ' as in the "B" branch.
                If Not IsExistMeisaiData(index, frm) Then
                    If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                        Dim isUpdJyuminzei6 As Boolean = False
                        Dim midRow As DataRow = GetShikyubi(1, frm) '初回月のデータ取得
                        Dim invalidateData As New NkyKyuyoShikyubiData
                        'すでに対象月2月データが一度でも作成されている場合は、住民税徴収開始区分の更新を行わない
                        Dim kyuShikyuRow As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = midRow
                        If Not kyuShikyuRow.IsShikyubiNull Then
                            '支給日の月が2月であるか確認
                            If kyuShikyuRow.Shikyubi.Month = 2 Then
                                '支払日が31か30でない時
                                If Not m_basicList.M_NkyBasicInfo(0).IsKyuyoShiharaibiNull AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShiharaibi <> 30 AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShiharaibi <> 31 Then
                                    isUpdJyuminzei6 = True
                                End If
                            End If
                        End If

                        '子育て負担額率児童数チェック
                        If CheckKosodateRyoritsu(frm) Then
                            Exit Sub
                        End If

                        '抑止月を追加
                        '2月を選択した場合
                        '住民税徴収開始区分が6月＆データがない場合
                        If "0".Equals(m_basicList.M_NkyBasicInfo(0).Item("JyuminzeiChoshuStartKbn")) AndAlso index = 6 AndAlso isUpdJyuminzei6 = False Then
                        ElseIf ("1".Equals(m_basicList.M_NkyBasicInfo(0).Item("JyuminzeiChoshuStartKbn")) AndAlso index = 7) OrElse ("0".Equals(m_basicList.M_NkyBasicInfo(0).Item("JyuminzeiChoshuStartKbn")) AndAlso index = 5 AndAlso isUpdJyuminzei6 = True) Then
                            Dim msgRtn As Windows.Forms.DialogResult
                            msgRtn = UIUtil.ShowBigMessage(frm.UserContext, "Nky_Con_KyuyoRockBeforeMonth5", "", "", "", "", "", "")
                            If msgRtn <> Windows.Forms.DialogResult.Yes Then
                                optMonth(m_initOpt - 1).Checked = True
                                optMonth(m_initOpt - 1).Focus()
                                Exit Sub
                            Else
                                If CType(GetShikyubi(index, frm), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NShikyubi IsNot DBNull.Value Then dao.UpdateShainJyuminzei(frm.UserContext)
                            End If
                        Else
                            If UIUtil.ShowMessage(frm.UserContext, "Nky_Con_KyuyoRockBeforeMonth", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                                optMonth(m_initOpt - 1).Checked = True
                                optMonth(m_initOpt - 1).Focus()
                                Exit Sub
                            End If
                        End If
                    Else
                        '子育て負担額率児童数チェック
                        If CheckKosodateRyoritsu(frm) Then
                            Exit Sub
                        End If
                        '抑止月を追加
                        If UIUtil.ShowMessage(frm.UserContext, "Nky_Con_ShoyoRockBeforeMonth", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes Then
                            optKai(m_initOpt - 1).Checked = True
                            optKai(m_initOpt - 1).Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            '支給年月日を再設定
            Dim shikyuRowC As DataRow = GetShikyubi(index, frm)
            ' The new date and name are held in locals, so m_shikyubi and m_shoyoName stay as they
            ' were if RefreshForm fails. newShoyoName starts from the current name, so the kyuyo
            ' path keeps it unchanged.
            Dim newShikyubi As Date
            Dim newShoyoName As String = m_shoyoName
            If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                If CType(shikyuRowC, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NShikyubi Is DBNull.Value Then
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoShikyubiRequired", "", "", "", "", "", "")
                    optMonth(m_initOpt - 1).Checked = True
                    optMonth(m_initOpt - 1).Focus()
                    Exit Sub
                End If
                newShikyubi = CType(shikyuRowC, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).Shikyubi
            Else
                If CType(shikyuRowC, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShikyubi Is DBNull.Value Then
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShoyoShikyubiRequired", "", "", "", "", "", "")
                    optKai(m_initOpt - 1).Checked = True
                    optKai(m_initOpt - 1).Focus()
                    Exit Sub
                End If
                newShikyubi = CType(shikyuRowC, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).Shikyubi
                newShoyoName = NullReplace.NStr(CType(shikyuRowC, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShoyoName)
            End If

            '確認済フラグ更新を行う
            If Not RefreshForm(newShikyubi.ToShortDateString().Replace("/", ""), m_kanriId, m_KoyouKbnID,
                               index, 1, frm, False) Then
                ' A failed RefreshForm restores the m_initOpt button and leaves m_selOpt,
                ' m_shikyubi and the IDs untouched.
                If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                    optMonth(m_initOpt - 1).Checked = True
                    optMonth(m_initOpt - 1).Focus()
                Else
                    optKai(m_initOpt - 1).Checked = True
                    optKai(m_initOpt - 1).Focus()
                End If
                target = True '対象の変更中フラグを更新
                Exit Sub
            End If
            ' The date and name are committed only after RefreshForm succeeded with the new date.
            m_shikyubi = newShikyubi
            m_shoyoName = newShoyoName
            ' Only the kyuyo case shows the date in lblShikyubi.
            If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                lblShikyubi.Text = ConvertDate2StringWithWeekDay(m_shikyubi)
            End If
            ' m_refKanriId and m_refKoyouKbnID replace the current IDs only when an employee is
            ' already set (m_kanriId is not 0).
            If m_kanriId <> 0 Then
                m_kanriId = m_refKanriId
                m_KoyouKbnID = m_refKoyouKbnID
            End If
            '社員リストを取得
            m_shainList = GetShainList(m_shikyubi.ToShortDateString().Replace("/", ""), index, frm)

            'ロックフラグ更新
            UpdLockFlg(index, frm)
            ' This branch never changes m_initOpt, so a later period chosen here is coloured as
            ' the selection, not as the base period.
            m_selOpt = index
            '起動可能機能キーを設定
            SetShainFunctionKey(m_kanriId, frm)
        End If


        '背景色を変更
        Dim j As Integer
        ' Reached only when no branch exited early. Buttons before m_initOpt, the m_initOpt button
        ' and the ones after it get three fixed colours, and m_selOpt gets a fourth if it differs.
        ' For example, with m_initOpt 4 and m_selOpt 2, optMonth(0) to (2) get (238,220,239),
        ' optMonth(3) gets (255,196,136), optMonth(4) to (11) get (254,241,180), and then
        ' optMonth(1) is repainted (179,179,255).
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            For j = 0 To m_initOpt - 2
                optMonth(j).BackColor = Color.FromArgb(238, 220, 239)  '確定済みの色
            Next
            optMonth(m_initOpt - 1).BackColor = Color.FromArgb(255, 196, 136)
            For j = m_initOpt To optMonth.Length - 1
                optMonth(j).BackColor = Color.FromArgb(254, 241, 180)
            Next
            If m_selOpt <> m_initOpt Then
                optMonth(m_selOpt - 1).BackColor = Color.FromArgb(179, 179, 255)
            End If
        Else
            ' The same colouring is applied to optKai, with the upper bound taken from
            ' optKai.Length.
            For j = 0 To m_initOpt - 2
                optKai(j).BackColor = Color.FromArgb(238, 220, 239)  '確定済みの色
            Next
            optKai(m_initOpt - 1).BackColor = Color.FromArgb(255, 196, 136)
            For j = m_initOpt To optKai.Length - 1
                optKai(j).BackColor = Color.FromArgb(254, 241, 180)
            Next
            If m_selOpt <> m_initOpt Then
                optKai(m_selOpt - 1).BackColor = Color.FromArgb(179, 179, 255)
            End If
        End If

    End Sub

    ''' <summary>
    ''' 社員コードテキストのエンターイベント
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub TxtShainCodeEnter(ByVal frm As frmNkyBase)
        ' ShainChange and ShainChangeDelete clear m_shainDlgFlg before they call
        ' txtShainCode.Focus and set it back afterwards. If this runs during that focus move, it
        ' does not open the dialog.
        If m_shainDlgFlg = True Then
            ShowShainDlg(frm)
        End If
    End Sub

    ''' <summary>
    ''' 社員変更共通処理
    ''' </summary>
    ''' <param name="offset">社員変更時のオフセット</param>
    ''' <param name="frm"></param>
    ''' <param name="isLoop">最後の人の次は最初のデータに遷移するフラグ</param>
    ''' <remarks></remarks>
    Public Sub ShainChange(ByVal offset As Integer, ByVal frm As frmNkyBase, Optional ByVal isLoop As Boolean = False)

        ' When the call does not come from Kakunin, focus is moved to btnAffirmation and straight
        ' back, so the focused control's leave handling runs before CheckKakuninModeScreenModified
        ' is consulted.
        If EventGenerationSource <> EnumEventGenerationSource.Kakunin Then
            If frm.ActiveControl IsNot txtShainCode Then
                '他の箇所から社員が変更された時
                '現在のフォーカスコントロールを格納する
                Dim ctl As Control = frm.ActiveControl
                'コントロールからフォーカスを移動する
                btnAffirmation.Focus()
                'すぐフォーカスをもとに戻し(イベントは発生)、入力した値を元に戻す
                ctl.Focus()
            End If
            If CheckKakuninModeScreenModified(frm) Then
                Exit Sub
            End If
        End If

        ' With isLoop False, offset 1 needs F8Enabled and offset -1 needs F7Enabled; any other
        ' offset is not checked. With isLoop True, both key checks are skipped.
        If Not isLoop Then
            '「次の人」処理
            If 1 = offset Then
                'Ｆ８が無効であればなにもしない
                If frm.UclBaseFunctionControl.F8Enabled = False Then
                    Exit Sub
                End If
            ElseIf -1 = offset Then
                '「前の人」処理
                'Ｆ７が無効であればなにもしない
                If frm.UclBaseFunctionControl.F7Enabled = False Then
                    Exit Sub
                End If
            End If
        End If

        Dim i As Integer = 0
        ' A linear search for the current m_kanriId. If it is not found, the loop completes and i
        ' ends one past the last row, at Rows.Count.
        For i = 0 To m_shainList.M_NkyShainInfo.Rows.Count - 1
            If m_kanriId = NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKanriID) Then
                Exit For
            End If
        Next
        m_shainDlgFlg = False
        txtShainCode.Focus()
        ' Wraps to row 0 only from the last row with isLoop True, whatever offset is. Otherwise it
        ' steps by offset; for example, with 5 rows and the current one at row 2, offset 1 gives
        ' row 3 and offset -1 gives row 1.
        If i = m_shainList.M_NkyShainInfo.Rows.Count - 1 AndAlso isLoop = True Then
            i = 0
        Else
            i = i + offset
        End If
        ' The reference IDs are set before RefreshForm runs, so they hold the target employee even
        ' when RefreshForm fails and m_kanriId stays unchanged.
        m_refKanriId = NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKanriID)
        m_refKoyouKbnID = NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKoyouKbnID)

        '確認済フラグ更新を行う
        If Not RefreshForm(m_shikyubi.ToShortDateString().Replace("/", ""), m_refKanriId, _
                           NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKoyouKbnID), _
                           m_selOpt, 2, frm, False) Then
            ' m_shainDlgFlg is set back to True on both paths, so entering txtShainCode can open
            ' the dialog again.
            m_shainDlgFlg = True
            Exit Sub
        Else
            m_kanriId = m_refKanriId
            m_KoyouKbnID = m_refKoyouKbnID
            m_shainDlgFlg = True
            '起動可能機能キーを設定
            SetShainFunctionKey(m_kanriId, frm)
        End If

    End Sub

    ''' <summary>
    '''　削除後の社員変更処理
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="meisaiRows">削除された明細</param>
    ''' <returns>trueの時は正常終了、falseの時は異常終了</returns>
    ''' <remarks></remarks>
    Public Function ShainChangeDelete(ByVal frm As frmNkyBase, ByVal meisaiRows() As DataRow) As Boolean
        ' Returns False when meisaiRows is empty, when no row of m_shainList has a KanriID from
        ' meisaiRows, or when RefreshForm fails; it returns True only after switching to the
        ' employee it found.
        Dim isFind As Boolean = False
        Dim i As Integer
        Dim j As Integer = 0
        ' Only the keys are used, and the values are empty strings. Hashtable.Add throws on a
        ' duplicate key, so each row in meisaiRows must carry a different KanriID.
        Dim kanriIdList As New Hashtable
        If meisaiRows.Length = 0 Then
            Return False
        End If
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            For i = 0 To meisaiRows.Length - 1
                kanriIdList.Add(NullReplace.NInt(CType(meisaiRows(i), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow).NKanriID), String.Empty)
            Next
        Else
            For i = 0 To meisaiRows.Length - 1
                kanriIdList.Add(NullReplace.NInt(CType(meisaiRows(i), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow).NKanriID), String.Empty)
            Next
        End If

        '現在の人より後ろをチェック
        For i = 0 To m_shainList.M_NkyShainInfo.Rows.Count - 1
            ' Finds the current employee's row. If it is not found, i ends at Rows.Count, the
            ' forward search below is empty, and the backward search scans the whole list.
            If m_kanriId = NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKanriID) Then
                Exit For
            End If
        Next
        ' The search runs forward from the row after the current one, then backward from the row
        ' before it, and never matches the current row itself. For example, with list IDs 10, 20,
        ' 30, 40, current 20 and the set {20, 40}, it picks 40; with the set {10}, the forward
        ' search fails and the backward search picks 10.
        Dim idx As Integer = i + 1
        For j = idx To m_shainList.M_NkyShainInfo.Rows.Count - 1
            If kanriIdList.Contains(NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(j), NkyShainInfoData.M_NkyShainInfoRow).NKanriID)) Then
                isFind = True
                i = j
                Exit For
            End If
        Next
        If Not isFind Then
            For j = i - 1 To 0 Step -1
                If kanriIdList.Contains(NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(j), NkyShainInfoData.M_NkyShainInfoRow).NKanriID)) Then
                    isFind = True
                    i = j
                    Exit For
                End If
            Next
        End If
        If isFind Then
            Dim nextKanriId As Integer = NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKanriID)
            Dim nextKoyouKbnID As Integer = NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKoyouKbnID)
            '確認済フラグ更新を行う
            If Not RefreshForm(m_shikyubi.ToShortDateString().Replace("/", ""), nextKanriId, _
                               NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKoyouKbnID), _
                               m_selOpt, 2, frm, False) Then
                Return False
            End If
            ' The IDs change only after RefreshForm succeeded. The focus move that follows runs
            ' with m_shainDlgFlg cleared, as in ShainChange.
            m_KoyouKbnID = nextKoyouKbnID
            m_kanriId = nextKanriId
            m_shainDlgFlg = False
            txtShainCode.Focus()
            m_shainDlgFlg = True
            '起動可能機能キーを設定
            SetShainFunctionKey(m_kanriId, frm)
            Return True
        Else
            Return False
        End If

    End Function
#End Region


End Class
