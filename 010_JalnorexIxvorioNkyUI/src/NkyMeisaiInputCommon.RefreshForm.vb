' Reloads the meisai input screen for one employee and one pay date. It returns True when the
' screen was redrawn, or when the form was closed or cleared at the end of a walk through
' employees, and False when it stopped. It first saves pending edits, re-reads the selected
' pay-date row and checks its month or round option. It then loops over employees, loading shain
' and meisai data and, for navigation events, offering to skip employees hired after or retired
' well before the pay date. Once an employee is settled it fetches or creates the meisai, may
' recalculate it with Keisan, sets status C and fills the screen.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.MultiRow

''' <summary>
''' 給与賞与　共通部品
''' </summary>
''' <remarks></remarks>
Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region "クラス変数定義"


    '現在登録されている明細数

    '賞与名を保持する

    '初期表示か否かを判定

    '明細入力画面クレア時に1度のみ計算を行うフラグ

    'ターゲット社員か否かを判定

#End Region

    ''' <summary>
    ''' 再表示
    ''' </summary>
    Public Function RefreshForm(ByVal shikyubi As String,
                                ByVal kanriId As Integer,
                                ByVal koyouKbnId As Integer,
                                ByVal index As Integer,
                                ByVal shoriKbn As Integer,
                                ByVal frm As frmNkyBase,
                                Optional ByVal isF6 As Boolean = False) As Boolean

        ' In the MeisaiTorokuHoshiki layout, a screen in status C or D is saved before the refresh
        ' replaces it; a failed save aborts the refresh and leaves the current data on screen.
        If MeisaiTorokuHoshiki Then
            If ("C".Equals(m_curStatus) OrElse "D".Equals(m_curStatus)) Then
                If Not DataSave(frm) Then
                    Return False
                End If
            End If
        End If
        '支給日の再選択

        '選択されていた賞与時を再設定する
        Dim shikyubiRow = GetShikyubi(index, frm)
        ' When no pay-date row comes back, the shikyubi argument is kept as passed in and the
        ' option buttons are left unchanged.
        If shikyubiRow IsNot Nothing Then
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                If DBNull.Value Is CType(shikyubiRow, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NShikyubi Then
                    ShowMessage(frm.UserContext, "Nky_Err_KyuyoShikyubiRequired")
                    Return False
                End If
                ' NTsuki is 1-based and the option array is 0-based, so month 1 checks optMonth(0)
                ' and month 12 checks optMonth(11).
                optMonth(NInt(CType(shikyubiRow, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NTsuki) - 1).Checked = True
                m_shikyubi = CType(shikyubiRow, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NShikyubi
                ' The caller's shikyubi is replaced by the stored pay date with its slashes
                ' removed, so later queries use the row's date rather than the argument.
                shikyubi = m_shikyubi.ToShortDateString.Replace("/", "")
            Else
                If DBNull.Value Is CType(shikyubiRow, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShikyubi Then
                    ShowMessage(frm.UserContext, "Nky_Err_ShoyoShikyubiRequired")
                    Return False
                End If
                ' NKai is also 1-based: round 2 checks optKai(1).
                optKai(NInt(CType(shikyubiRow, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NKai) - 1).Checked = True
                m_shikyubi = CType(shikyubiRow, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShikyubi
                m_shoyoName = NStr(CType(shikyubiRow, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NShoyoName)
                shikyubi = m_shikyubi.ToShortDateString.Replace("/", "")
            End If
        End If
        '支給日の再選択終わり

        Dim tmpResultData As ResultData
        Dim meisaiCnt As Integer
        Dim tmpParameters As New NkyMeisaiInputParametersData()
        Dim setKanriID As Integer
        Dim setKoyouKbnID As Integer

        ' Snapshot of the current ids, written back to the fields when the user declines creating
        ' data for an unselected month further down.
        setKanriID = Me.m_kanriId
        setKoyouKbnID = Me.m_KoyouKbnID

        Dim NkyShainInfoRows() As NkyShainInfoData.M_NkyShainInfoRow
        Dim toujituNyuushaYmd As Date
        Dim KyuyoTaishokuMsgId As String
        Dim isLoopFlg As Boolean = False
        Dim shainDs As DataSet
        Dim meisaiDs As DataSet
        ' Each pass evaluates one employee; a pass that skips an employee moves kanriId to the
        ' previous or next one and runs again, while accepting an employee sets isLoopFlg and ends
        ' the loop.
        While isLoopFlg = False
            shainDs = SelectShainData(kanriId, shikyubi, index, frm)
            ' No shain row means the employee is not a target for this pay date; the not-target
            ' message is shown only while target is True and kanriId is positive, and clearing
            ' target stops it from repeating on later calls.
            If 0 = shainDs.Tables(0).Rows.Count Then
                If target = True AndAlso 0 < kanriId Then
                    If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                        ShowMessage(frm.UserContext, "Nky_Err_KyuyoNotTargetShain")
                    Else
                        ShowMessage(frm.UserContext, "Nky_Err_ShoyoNotTargetShain")
                    End If
                    target = False
                End If
                Return False
            End If
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                ' These settings are read by column position (26 and 24), so the column order of
                ' the query behind SelectShainData must stay fixed.
                m_YuukyuKanzanJikan = NInt(shainDs.Tables(0).Rows(0).Item(26))
                m_YuukyuFurikaeKbn = NBool(shainDs.Tables(0).Rows(0).Item(24))
            Else

                m_ShoyoKikan = NStr(shainDs.Tables(0).Rows(0).Item(24))
            End If
            m_shainList = GetShainList(shikyubi, index, frm)
            meisaiDs = GetMeisaiData(kanriId, index, frm)
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                meisaiCnt = CType(meisaiDs, NkyKyuyoMeisaiData).T_NkyKyuyoMeisai.Rows.Count
                tmpResultData = New NkyKyuyoMeisaiInputResultData
            Else
                meisaiCnt = CType(meisaiDs, NkyShoyoMeisaiData).T_NkyShoyoMeisai.Rows.Count
                tmpResultData = New NkyShoyoMeisaiInputResultData
            End If
            ' Hire-date and retirement checks run only for navigation-driven refreshes; with Non
            ' or SF8 the first employee loaded is accepted at once.
            If EventGenerationSource <> EnumEventGenerationSource.Non AndAlso EventGenerationSource <> EnumEventGenerationSource.SF8 Then

                '管理ID取得関数が引数で支給日を求めていたため社員情報リストから抽出した締め日を基に
                '現在表示中の支給日を求めます。
                '締め日から現在の支給日を抽出
                toujituNyuushaYmd = GetShainKyuyoShoyoShikyuubi(frm, index, kanriId)

                '現在表示中の支給日が存在しない場合のエラー処理をいれる
                If toujituNyuushaYmd = #1/1/1900# Then
                    KyuyoTaishokuMsgId = "Nky_Err_KyuyoShikyubiRequired"
                    ' A function code of 1 switches to the Shoyo message key.
                    If m_kinoKbn.Equals(1) Then
                        KyuyoTaishokuMsgId = "Nky_Err_ShoyoShikyubiRequired"
                    End If
                    ShowMessage(frm.UserContext, KyuyoTaishokuMsgId)
                    Return False
                End If
                ' Only the first matching row is used; if none match, the hire and retirement
                ' checks both fail and the final Else accepts the employee, indexing row 0 of the
                ' empty selection.
                NkyShainInfoRows = CType(m_shainList.M_NkyShainInfo.Select("KanriID = " & kanriId), NkyShainInfoData.M_NkyShainInfoRow())


                '存在する場合入社日との比較を行う
                If (NkyShainInfoRows.Length > 0 AndAlso DBNull.Value IsNot NkyShainInfoRows(0).NNyushaYmd AndAlso _
                    toujituNyuushaYmd < NkyShainInfoRows(0).NyushaYmd) AndAlso meisaiCnt = 0 Then
                    ' Yes means skip this employee: F7 steps back to the previous employee, any
                    ' other source steps forward. No accepts the employee and ends the loop. After
                    ' a skip the loop runs again with the new kanriId, even without Continue
                    ' While, because isLoopFlg stays False.
                    If ShowMessage(frm.UserContext, "Nky_Con_NyushamaeShainNotDisplay", "ShainCode", NkyShainInfoRows(0).ShainCode, "ShainName", NkyShainInfoRows(0).ShainName) = Windows.Forms.DialogResult.Yes Then
                        If EventGenerationSource = EnumEventGenerationSource.F7 Then
                            ' At the first employee there is nobody to step back to, so focus
                            ' returns to the code box and the employee dialog opens instead.
                            If IsStartShain(kanriId) Then
                                EventGenerationSource = EnumEventGenerationSource.Non
                                Me.txtShainCode.Focus()
                                ShowShainDlg(frm)
                                Return False
                            Else
                                kanriId = GetBeforeShainKanriId(kanriId)
                            End If
                        Else
                            If IsEndShain(kanriId) Then
                                ' At the last employee a Kakunin refresh closes the form in the
                                ' MeisaiTorokuHoshiki layout and returns True; otherwise it just
                                ' stops.
                                If EventGenerationSource = EnumEventGenerationSource.Kakunin Then
                                    If MeisaiTorokuHoshiki Then
                                        frm.Close()
                                        Return True
                                    Else
                                        Return False
                                    End If
                                Else
                                    If EventGenerationSource = EnumEventGenerationSource.Tuki OrElse _
                                    EventGenerationSource = EnumEventGenerationSource.Kai Then
                                        ' For Tuki and Kai the screen is cleared and set to status
                                        ' B with no employee before the dialog opens, and the
                                        ' method reports True because the view changed.
                                        ClearForm(False)
                                        m_curStatus = "B"
                                        m_kanriId = 0
                                    End If
                                    Me.txtShainCode.Focus()
                                    ShowShainDlg(frm)
                                    If EventGenerationSource = EnumEventGenerationSource.Tuki OrElse _
                                    EventGenerationSource = EnumEventGenerationSource.Kai Then
                                        EventGenerationSource = EnumEventGenerationSource.Non
                                        Return True
                                    End If
                                    EventGenerationSource = EnumEventGenerationSource.Non
                                    Return False
                                End If
                            Else
                                kanriId = GetNextShainKanriId(kanriId)
                            End If
                        End If
                    Else
                        m_refKanriId = kanriId
                        m_refKoyouKbnID = NkyShainInfoRows(0).KoyouKbnID
                        koyouKbnId = NkyShainInfoRows(0).KoyouKbnID
                        isLoopFlg = True
                    End If
                ElseIf NkyShainInfoRows.Length > 0 AndAlso DBNull.Value IsNot NkyShainInfoRows(0).NTaishokuYmd Then
                    '基本情報マスタの給与支払区分の設定に応じて退職するかのチェックを行う
                    If (m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShiharaiKbn = "0" AndAlso meisaiCnt = 0 AndAlso _
                       (NInt(toujituNyuushaYmd.ToString("yyyyMM")) > NInt(NkyShainInfoRows(0).TaishokuYmd.ToString("yyyyMM")) _
                       AndAlso ((NInt(toujituNyuushaYmd.ToString("yyyyMM")) > NInt(NkyShainInfoRows(0).TaishokuYmd.AddMonths(0).ToString("yyyyMM")) AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShimebi >= NkyShainInfoRows(0).TaishokuYmd.Day) _
                       OrElse (NInt(toujituNyuushaYmd.ToString("yyyyMM")) > NInt(NkyShainInfoRows(0).TaishokuYmd.AddMonths(1).ToString("yyyyMM")) AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShimebi < NkyShainInfoRows(0).TaishokuYmd.Day)))) _
                       OrElse (m_basicList.M_NkyBasicInfo(0).KyuyoShiharaiKbn = "1" AndAlso meisaiCnt = 0 AndAlso _
                       ((NInt(toujituNyuushaYmd.ToString("yyyyMM")) > NInt(NkyShainInfoRows(0).TaishokuYmd.AddMonths(1).ToString("yyyyMM")) AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShimebi >= NkyShainInfoRows(0).TaishokuYmd.Day) _
                       OrElse (NInt(toujituNyuushaYmd.ToString("yyyyMM")) > NInt(NkyShainInfoRows(0).TaishokuYmd.AddMonths(2).ToString("yyyyMM")) AndAlso m_basicList.M_NkyBasicInfo(0).KyuyoShimebi < NkyShainInfoRows(0).TaishokuYmd.Day)) _
                       OrElse m_kinoKbn.Equals(1) AndAlso _
                       NInt(toujituNyuushaYmd.ToString("yyyyMM")) > NInt(NkyShainInfoRows(0).TaishokuYmd.AddMonths(1).ToString("yyyyMM")) AndAlso meisaiCnt = 0) Then
                        ' Same choices as the hire-date prompt, but here each skip jumps straight
                        ' to the next pass with Continue While.
                        If ShowMessage(frm.UserContext, "Nky_Con_TaishokuShainNotDisplay", "ShainCode", NkyShainInfoRows(0).ShainCode, "ShainName", NkyShainInfoRows(0).ShainName) = Windows.Forms.DialogResult.Yes Then
                            If EventGenerationSource = EnumEventGenerationSource.F7 Then
                                If IsStartShain(kanriId) Then
                                    EventGenerationSource = EnumEventGenerationSource.Non
                                    Me.txtShainCode.Focus()
                                    ShowShainDlg(frm)
                                    Return False
                                Else
                                    kanriId = GetBeforeShainKanriId(kanriId)
                                    Continue While
                                End If
                            Else
                                If IsEndShain(kanriId) Then
                                    If EventGenerationSource = EnumEventGenerationSource.Kakunin Then
                                        If MeisaiTorokuHoshiki Then
                                            frm.Close()
                                            Return True
                                        Else
                                            Return False
                                        End If
                                    Else
                                        If EventGenerationSource = EnumEventGenerationSource.Tuki OrElse _
                                        EventGenerationSource = EnumEventGenerationSource.Kai Then
                                            ClearForm(False)
                                            m_curStatus = "B"
                                            m_kanriId = 0
                                        End If
                                        Me.txtShainCode.Focus()
                                        ShowShainDlg(frm)
                                        If EventGenerationSource = EnumEventGenerationSource.Tuki OrElse _
                                        EventGenerationSource = EnumEventGenerationSource.Kai Then
                                            EventGenerationSource = EnumEventGenerationSource.Non
                                            Return True
                                        End If
                                        EventGenerationSource = EnumEventGenerationSource.Non
                                        Return False
                                    End If
                                Else
                                    kanriId = GetNextShainKanriId(kanriId)
                                    Continue While
                                End If
                            End If
                        Else
                            m_refKanriId = kanriId
                            m_refKoyouKbnID = NkyShainInfoRows(0).KoyouKbnID
                            koyouKbnId = NkyShainInfoRows(0).KoyouKbnID
                            isLoopFlg = True
                        End If

                    Else
                        m_refKanriId = kanriId
                        m_refKoyouKbnID = NkyShainInfoRows(0).KoyouKbnID
                        koyouKbnId = NkyShainInfoRows(0).KoyouKbnID
                        isLoopFlg = True
                    End If
                Else
                    m_refKanriId = kanriId
                    m_refKoyouKbnID = NkyShainInfoRows(0).KoyouKbnID
                    koyouKbnId = NkyShainInfoRows(0).KoyouKbnID
                    isLoopFlg = True
                End If
            Else
                isLoopFlg = True
            End If
        End While

        ' Zero from GetShainMeisaiData means success; any other value aborts the refresh further
        ' down.
        Dim getMeisaiResult As Integer
        If meisaiCnt = 0 Then
            ' An index below m_initOpt has options already created but not yet selected, so the
            ' user is asked before data is created; shoriKbn 1 selects the wording for future
            ' data.
            If index < Me.m_initOpt Then '初期処理で回数が作成されている場合表示は可能だが選択されていない月であった場合にメッセージを表示する
                '選択されていない月へのアクセスの場合
                Dim confirmRes As Windows.Forms.DialogResult
                If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                    If 1 = shoriKbn Then
                        confirmRes = ShowMessage(frm.UserContext, "Nky_Con_KyuyoFutureDataCreate")
                    Else
                        confirmRes = ShowMessage(frm.UserContext, "Nky_Con_KyuyoDataCreate")
                    End If
                Else
                    If 1 = shoriKbn Then
                        confirmRes = ShowMessage(frm.UserContext, "Nky_Con_ShoyoFutureDataCreate")
                    Else
                        confirmRes = ShowMessage(frm.UserContext, "Nky_Con_ShoyoDataCreate")
                    End If
                End If
                ' Any answer other than No, including Cancel, continues to the data fetch; only No
                ' restores the saved ids and aborts.
                If Not Windows.Forms.DialogResult.No = confirmRes Then
                    GoTo labelYes
                End If
                Me.m_kanriId = setKanriID
                Me.m_KoyouKbnID = setKoyouKbnID

                Return False
            End If
            ' Opening a later index records it as the highest option created, so later refreshes
            ' of indexes up to it skip the confirmation.
            If index > Me.m_initOpt Then
                '登録 
                Me.m_initOpt = index
            End If
labelYes:
            ' With no saved meisai the fetch is told to build new data; the last argument is True
            ' in the MeisaiTorokuHoshiki layout or on an F6 refresh.
            getMeisaiResult = GetShainMeisaiData(shikyubi, kanriId, koyouKbnId, index, tmpResultData, frm, True, MeisaiTorokuHoshiki OrElse isF6)

        Else
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                ' When meisai already exists, its stored employment category overrides the one
                ' passed in or taken from the shain list.
                koyouKbnId = NInt(CType(CType(meisaiDs, NkyKyuyoMeisaiData).T_NkyKyuyoMeisai.Rows(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow).NKoyouKbnID)
            Else
                koyouKbnId = NInt(CType(CType(meisaiDs, NkyShoyoMeisaiData).T_NkyShoyoMeisai.Rows(0), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow).NKoyouKbnID)
            End If

            getMeisaiResult = GetShainMeisaiData(shikyubi, kanriId, koyouKbnId, index, tmpResultData, frm, False, True)
        End If

        'コメントへの追加
        Dim shahoMsg As String

        If 0 <> getMeisaiResult Then
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                ' In Kyuyo mode a result of -3 means a calendar is required and shows its message;
                ' every other non-zero result returns False without a message.
                Select Case getMeisaiResult
                    Case -3
                        ShowMessage(frm.UserContext, "Nky_Err_KyuyoCalenderRequired")
                        Return False
                End Select
            End If

            Return False
        End If

        ' From here the refresh is committed: the selected option and the fetched result become
        ' the screen's state.
        Me.m_selOpt = index
        Me.m_meisaiInputResultData = tmpResultData

        '再計算フラグの状態に応じて処理を行う
        If saikeisanFlg Then
            ' Earlier attendance values are restored from the shain row only while the
            ' recalculation flag is set.
            setOldKintai(shainDs.Tables(0).Rows(0))
        End If
        '賞与 再計算フラグ状態に応じて処理を行う
        If shoyoSaikeisanFlg Then
            ShoyoSetOldDisplayValue()
        End If
        ' These flags are cleared first and set again below only if the meisai is recalculated.
        Me.createMeisai = False
        Me.screenModified = False
        Me.screenModifiedForMessage = False

        Dim MeisaiMakingKbn As Boolean = True
        Dim unlockFlg As Boolean = False
        ' Outside the MeisaiTorokuHoshiki layout, a saved meisai with MeisaiMakingKbn False and
        ' LockFlg set has its lock cleared for the recalculation and set back afterwards via
        ' unlockFlg.
        If Not Me.MeisaiTorokuHoshiki Then
            'ロック解除のチェック
            If NkyKyoutuConst.NKY_FUNC_KYUYO = Me.m_kinoKbn Then
                Dim ruzlt As NkyKyuyoMeisaiInputResultData
                ruzlt = CType(Me.m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData)

                If 0 < ruzlt.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Count Then
                    MeisaiMakingKbn = ruzlt.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).MeisaiMakingKbn
                    If Not MeisaiMakingKbn AndAlso ruzlt.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).LockFlg Then
                        unlockFlg = True
                        ruzlt.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).LockFlg = False
                    End If

                End If
            Else
                Dim rslt As NkyShoyoMeisaiInputResultData
                rslt = CType(Me.m_meisaiInputResultData, NkyShoyoMeisaiInputResultData)

                If 0 < rslt.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Count Then
                    MeisaiMakingKbn = rslt.NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).MeisaiMakingKbn
                    If Not MeisaiMakingKbn AndAlso rslt.NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).LockFlg Then
                        unlockFlg = True
                        rslt.NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).LockFlg = False
                    End If
                End If
            End If
        End If

        ' Recalculation runs when the one-time flag is set, when no meisai was saved, or when
        ' MeisaiMakingKbn is False. Because Or evaluates both sides, a True flag is combined with
        ' the OrElse terms in the same way.
        If Me.saikeisanOnlyOneTimeFlg Or meisaiCnt = 0 OrElse Not MeisaiMakingKbn Then
            m_meisaiInputResultData = Keisan(frm, m_meisaiInputResultData)
            If Me.saikeisanOnlyOneTimeFlg Then
                ' With the one-time flag and a saved meisai whose MeisaiMakingKbn is True, the
                ' Keisan output is replaced by a fresh reload of the saved data, so only the flag
                ' reset and the modified markers below remain from the recalculation.
                If 0 < meisaiCnt Then
                    If MeisaiMakingKbn Then
                        If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                            tmpResultData = New NkyKyuyoMeisaiInputResultData
                        Else
                            tmpResultData = New NkyShoyoMeisaiInputResultData
                        End If
                        GetShainMeisaiData(shikyubi, kanriId, koyouKbnId, index, tmpResultData, frm, False, True)
                        Me.m_meisaiInputResultData = tmpResultData
                    End If
                End If
            End If

            Me.createMeisai = True
            Me.saikeisanOnlyOneTimeFlg = False
            ' Marking the screen modified makes a recalculated meisai count as an unsaved change.
            Me.screenModified = True

        End If
        ' Puts back the lock that was cleared before Keisan, on whichever result object is now
        ' current.
        If unlockFlg Then
            If NkyKyoutuConst.NKY_FUNC_KYUYO = Me.m_kinoKbn Then
                CType(Me.m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).LockFlg = True
            Else
                CType(Me.m_meisaiInputResultData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).LockFlg = True

            End If
        End If
        SetStatus(frm, "C", True)

        ' The count is read after the status change so it reflects the state just set.
        m_torokuMeisaiCount = GetTorokuMeisaiCount(index, frm)

        '初期パラメータ表示
        Me.m_shainRow = shainDs.Tables(0).Rows(0)
        ' The first shain row is kept in m_shainRow and passed with the result to SetGamenItem,
        ' which fills the screen fields.
        SetGamenItem(shainDs.Tables(0).Rows(0), Me.m_meisaiInputResultData, False)

        '共済メッセージを表示します。
        If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
            shahoMsg = GetShahoMsg(kanriId, index, shikyubi, frm)
            If 0 <> shahoMsg.Length Then
                ' The message is written into the comment box only for new meisai or
                ' MeisaiMakingKbn False, and not on F6, so a saved comment is not overwritten.
                If 0 = meisaiCnt OrElse Not MeisaiMakingKbn Then
                    If Not isF6 Then
                        Me.txtComment.Text = shahoMsg
                    End If
                End If
            End If
        End If
        ' A successful refresh always ends with the event source reset to Non, so the next refresh
        ' starts without navigation-driven skipping.
        EventGenerationSource = EnumEventGenerationSource.Non
        Return True
    End Function
End Class
