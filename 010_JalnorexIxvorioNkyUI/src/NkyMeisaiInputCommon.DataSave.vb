' Saves and recalculates one employee's pay-detail entry, and shows that employee's
' social-insurance message, for the detail input screen. Affirmation runs when the employee
' changes or the screen ends. When m_curStatus is "C" or "D" it calls DataSave, and when moving to
' the next employee it calls ShainChange, RefreshForm, SetShainFunctionKey and TxtShainCodeEnter.
' DataSave validates with DataCheck and pulls form values with UpdateDataFromForm. It then adjusts
' the precomputed salary or bonus calculation rows, chosen by m_kinoKbn, before handing everything
' to DataUpdate. All methods share m_kanriId, m_shikyubi and m_meisaiInputResultData, which must
' already hold the current employee's loaded data.
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface



    ''' <summary>
    ''' Builds the gateway parameters from the employee id, month index, payment-date string and the
    ''' payment class of the first basic-info row. The CType requires m_meisaiInputResultData to
    ''' hold the salary result type, or it throws InvalidCastException.
    ''' </summary>
    Private Function GetShahoMsg(kanriId As Integer, index As Integer, shikyubi As String, frm As frmNkyBase) As String
        '社保メッセージ情報を取得
        Dim logic As New NkyKyuyoMeisaiInputBusinessLogicGW
        Dim mpd As New NkyMeisaiInputParametersData()
        mpd.KanriID = kanriId
        mpd.Shikyubi = shikyubi

        mpd.SelectedTsuki = index
        mpd.CreateMeisai = createMeisai
        ' Reads row 0 of the basic-info table, so that table must hold at least one row.
        mpd.KyuyoShiharaiKbn = m_basicList.M_NkyBasicInfo(0).KyuyoShiharaiKbn
        Return logic.GetShahoMsg(frm.UserContext, mpd, CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).KyuyoCalcResultData)
    End Function

    ''' <summary>
    ''' 社保メッセージを表示する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowShahoMsg(frm As frmNkyBase)
        ' When the SF6 function key is disabled, nothing is shown, so the dialog appears only
        ' while that key is enabled.
        If Not frm.UclBaseFunctionControl.SF6Enabled Then
            Return
        End If

        '計上年月を取得する
        Dim shikyubi = m_shikyubi.ToShortDateString.Replace("/", "")
        Dim kanriId As Integer = m_kanriId

        '社保メッセージ情報を取得
        Dim strMsg = GetShahoMsg(kanriId, 0, shikyubi, frm)
        ' An empty gateway result falls back to the framework message stored under the not-found
        ' key. Either way, m_shahoMessage keeps the text last shown.
        If strMsg.Length = 0 Then
            Dim misg = New Framework.UI.ServiceGateway.FwkMessageInfoLogicGW()
            m_shahoMessage = misg.GetMessageInfo(frm.UserContext, "Nky_Err_ShahoInfoNotFound", "", "", "", "", "", "").MessageContents

        Else
            m_shahoMessage = strMsg
        End If

        '社保メッセージを表示する
        Dim shahoMessageForm = New frmFwkMessageInfo("社保情報", m_shahoMessage, MessageBoxButtons.OK, _
                                        MessageBoxIcon.Asterisk, False, Nothing)
        shahoMessageForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' 社員変更/終了時に社員毎の再計算または明細の作成を行う。
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="nextShain">社員変更で呼ばれた場合にTrue</param>
    ''' <returns>True:社員変更処理を継続
    ''' False:社員変更処理を終了する</returns>
    ''' <remarks></remarks>
    Public Function Affirmation(frm As frmNkyBase, Optional nextShain As Boolean = False) As Boolean

        ' When the list failed to load, there is nothing to save, so the caller may always
        ' proceed.
        If m_isLoadFailed Then
            '上位メッセージにより一覧が表示されなかったので、常にTrueを返す。
            Return True
        End If

        '追加またはコードの入替が行われた場合に再計算を行う
        If "C".Equals(m_curStatus) OrElse "D".Equals(m_curStatus) Then
            ' A failed save returns False, so the employee change stops and the current employee
            ' stays on screen.
            If DataSave(frm) = False Then
                Return False
            End If
        End If

        If nextShain = True Then
            ' Moves on only when an employee is loaded and it is not the last row of the employee
            ' list. ShainChange is called with 1 from here.
            If 0 < m_kanriId AndAlso m_kanriId <> NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(m_shainList.M_NkyShainInfo.Rows.Count - 1), NkyShainInfoData.M_NkyShainInfoRow).NKanriID) Then
                ' The id is kept so the code can tell afterwards whether ShainChange actually
                ' replaced m_kanriId.
                Dim curKanriID As Integer = m_kanriId
                ShainChange(1, frm, False)
                If Not frm.IsClosed AndAlso Not MeisaiTorokuHoshiki AndAlso curKanriID <> m_kanriId Then
                    TxtShainCodeEnter(frm)
                End If

                ' In detail-registration mode, or once another employee is loaded, the remaining
                ' refresh steps are skipped.
                If MeisaiTorokuHoshiki OrElse curKanriID <> m_kanriId Then
                    '明細作成星区分の時とExcel一括ダウンロードを行った場合
                    '再計算後に呼ばれた場合は次の処理は行わない
                    Return False
                End If
            End If


            ' Reached when nextShain is True but no other employee was loaded: the current
            ' employee is redisplayed with the recalculated values and the change ends with False.
            If Not MeisaiTorokuHoshiki Then
                'イベント済オプションのリセット
                EventGenerationSource = EnumEventGenerationSource.Non
                '再計算後、画面の表示を更新
                RefreshForm(m_shikyubi.ToShortDateString.Replace("/", ""), m_kanriId, m_KoyouKbnID, m_selOpt, 2, frm, False)

                SetShainFunctionKey(m_kanriId, frm)
                '窶処理入れないとエラー　社員コード移動処理を設定
                m_shainDlgFlg = False
                txtShainCode.Focus()
                m_shainDlgFlg = True
                TxtShainCodeEnter(frm)
                Return False
            End If
        End If

        ' When nextShain is False (screen ending), a successful save lets the caller continue.
        Return True
    End Function


    ''' <summary>
    ''' データの整合性チェック、集計、保存
    ''' </summary>
    ''' <param name="frm">Form</param>
    ''' <remarks></remarks>
    Private Function DataSave(frm As frmNkyBase) As Boolean

        'データチェック
        If DataCheck(frm, "Nky_Err_KyuyoFurikaeCompare") = False Then
            ' Validation failure blocks the save, and Affirmation then returns False.
            Return False
        End If

        'データ更新フラグが更新状態でない場合は、保存しない
        If screenModified = False Then
            ' An unmodified screen counts as a successful save without writing anything.
            Return True
        End If

        '社員が存在しない時は保存しない
        If 0 = m_kanriId Then
            ' A kanri id of 0 means no employee is loaded, so nothing is written and the save
            ' still succeeds.
            Return True
        End If

        ' フォームから取得した内容で更新       
        If UpdateDataFromForm(frm) = False Then
            Return False
        End If

        ' m_kinoKbn selects the salary or bonus branch. Each branch casts m_meisaiInputResultData
        ' to its own result type.
        If NkyKyoutuConst.NKY_FUNC_KYUYO = m_kinoKbn Then
            '基本情報更新
            With CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData)
                If 0 < .NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Count Then
                    ' Only the first detail row is flagged as having its detail made.
                    .NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).MeisaiMakingKbn = True
                End If

                'あらかじめ計算されているデータがある場合、前月末残を
                '再計算する
                If Not .KyuyoCalcResultData Is Nothing Then

                    ' The employee and the payment-date row are matched by id, and the dates are
                    ' compared as short-date text, so any time of day is ignored.
                    Dim shain As NkyShainInfoData.M_NkyShainInfoRow = .KyuyoCalcResultData.ShainInfoData.M_NkyShainInfo.Where(Function(x) x.NKanriID = m_kanriId).FirstOrDefault()
                    Dim kyuyoShikyubi As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow = .KyuyoCalcResultData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Where(Function(x) x.NKanriID = m_kanriId AndAlso x.Shikyubi.ToShortDateString() = .NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).Shikyubi.ToShortDateString()).FirstOrDefault()

                    Dim prev As Decimal = 0
                    ' Copies the first detail row's monthly reduction amount into the matching
                    ' payment-date row.
                    kyuyoShikyubi.Genzeigaku = .NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).GetsujiGenzeiGaku


                    ' IDNo:705 対応Ver12.11 2014/08/19 start
                    '前月末残額があれば集計する
                    'これを行わないと、同じ前月末残を発生日に数回支給していた場合に
                    'オーバーする
                    .KyuyoCalcResultData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Where(Function(x) x.NKanriID = m_kanriId AndAlso x.Zengetsuzangaku <> 0 AndAlso x.Shikyubi < kyuyoShikyubi.Shikyubi).ToList().ForEach(
                    Sub(x)
                        ' Earlier rows' carried-over balances are summed into prev and zeroed so
                        ' that each amount is counted once.
                        prev += x.Zengetsuzangaku
                        x.Zengetsuzangaku = 0
                    End Sub)
                    ' IDNo:705 対応Ver12.11 2014/08/19 end

                    .KyuyoCalcResultData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Where(Function(x) x.NKanriID = m_kanriId AndAlso x.Zengetsuzangaku <> 0 AndAlso x.Shikyubi < kyuyoShikyubi.Shikyubi).ToList().ForEach(
                    Sub(x)
                        ' Earlier bonus rows are zeroed too, but their balances are not added to
                        ' prev.
                        x.Zengetsuzangaku = 0
                    End Sub)

                    ' Worked example: earlier balances of 3000 and 2000 give prev = 5000 and zero
                    ' both rows. A SpecialKojoGaku of 30000 then leaves SpecialKojoZan = 25000.
                    shain.SpecialKojoZan = shain.SpecialKojoGaku - prev

                    '支給日が,2024/6/1~2024/12/31までだったら特別控除額区分をTrueにセット.
                    '２）対応
                    If (New DateTime(2024, 6, 1) <= .NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).Shikyubi _
                        AndAlso .NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).Shikyubi <= New DateTime(2024, 12, 31)) Then
                        ' Set only when the first detail row's payment date lies inside the fixed
                        ' range in the condition. Outside that range the flag keeps its value.
                        shain.SpecialKojoGakuKbn = True
                    End If
                    '----------------------------------------------------------------------------------------------------
                End If
            End With
        Else
            '基本情報更新
            With CType(m_meisaiInputResultData, NkyShoyoMeisaiInputResultData)
                If 0 < .NkyShoyoMeisaiData.T_NkyShoyoMeisai.Count Then
                    .NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).MeisaiMakingKbn = True
                End If

                'あらかじめ計算されているデータがある場合、前月末残を
                '再計算する
                If Not .ShoyoCalcResultData Is Nothing Then
                    Dim shain As NkyShainInfoData.M_NkyShainInfoRow = .ShoyoCalcResultData.ShainInfoData.M_NkyShainInfo.Where(Function(x) x.NKanriID = m_kanriId).FirstOrDefault()
                    Dim kyuyoShikyubi As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow = .ShoyoCalcResultData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Where(Function(x) x.NKanriID = m_kanriId AndAlso x.Shikyubi.ToShortDateString() = .NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).Shikyubi.ToShortDateString()).FirstOrDefault()
                    ' The bonus path keeps two payment-date tables, the single-row data and the
                    ' MultiRow data, and both receive the same reduction amount.
                    Dim shoyoKyuyoShikyubi As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow = .ShoyoCalcResultData.ShainShoyoShikyubiDataMultiRow.M_NkyShainShoyoShikyubi.Where(Function(x) x.NKanriID = m_kanriId AndAlso x.Shikyubi.ToShortDateString() = .NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).Shikyubi.ToShortDateString()).FirstOrDefault()

                    Dim prev As Decimal = 0
                    shoyoKyuyoShikyubi.Genzeigaku = .NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).GetsujiGenzeiGaku
                    kyuyoShikyubi.Genzeigaku = .NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).GetsujiGenzeiGaku

                    ' Salary rows earlier than the bonus payment date feed prev here, the same way
                    ' as in the salary branch.
                    .ShoyoCalcResultData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Where(Function(x) x.NKanriID = m_kanriId AndAlso x.Zengetsuzangaku <> 0 AndAlso x.Shikyubi < kyuyoShikyubi.Shikyubi).ToList().ForEach(
                    Sub(x)
                        prev += x.Zengetsuzangaku
                        x.Zengetsuzangaku = 0
                    End Sub)

                    ' Multi-row bonus rows are compared against their own matched row's date and
                    ' are zeroed without adding to prev.
                    .ShoyoCalcResultData.ShainShoyoShikyubiDataMultiRow.M_NkyShainShoyoShikyubi.Where(Function(x) x.NKanriID = m_kanriId AndAlso x.Zengetsuzangaku <> 0 AndAlso x.Shikyubi < shoyoKyuyoShikyubi.Shikyubi).ToList().ForEach(
                    Sub(x)
                        x.Zengetsuzangaku = 0
                    End Sub)
                    ' Same formula as the salary branch: the total deduction minus the earlier
                    ' balances summed from the salary rows.
                    shain.SpecialKojoZan = shain.SpecialKojoGaku - prev

                    '支給日が,2024/6/1~2024/12/31までだったら特別控除額区分をTrueにセット.
                    '２）対応
                    If (New DateTime(2024, 6, 1) <= .NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).Shikyubi _
                        AndAlso .NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).Shikyubi <= New DateTime(2024, 12, 31)) Then
                        shain.SpecialKojoGakuKbn = True
                    End If
                    '----------------------------------------------------------------------------------------------------
                End If
            End With
        End If

        '更新フラグをON
        If (NkyKyoutuConst.NKY_FUNC_KYUYO = m_kinoKbn) Then
            ' Only salary mode sets this flag, before DataUpdate receives the result data.
            CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).IsKoteikyuHendoCalc = True
        End If
        ' 基本情報をセット後、更新処理（DllExecuteで個別更新が走る）へ
        DataUpdate(frm, m_meisaiInputResultData)

        ' Reports success once DataUpdate has been called.
        Return True

    End Function

End Class
