' Handles the input-sheet screen's events for salary or bonus entry: choosing a month (12 buttons)
' or bonus period (5 buttons), changing the employment category, and loading, importing, clearing
' and printing detail data. m_curStatus steers each handler. "B" is set once a selection is
' accepted or data is cleared, and "C" once detail data has been loaded and displayed; in "C",
' handlers that would discard that data ask for confirmation first. m_SelOpt holds the current
' 1-based selection and m_InitOpt the furthest one reached, and both index the radio array as
' value minus one. That index restores the previous button when the user declines and drives the
' button colours. Loading handlers always run SetStatus("B"), GetMeisaiDataForDB, a loader, then
' SetStatus("C") and MeisaiDataHyoji, in that order.
Imports GrapeCity.Win.BaseGrid
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class NkyInputSheetCommon

#Region "フィールド"

#End Region

#Region "プロパティ"

#End Region

#Region "ラジオボタン制御"
    ''' <summary>
    ''' 処理選択変更
    ''' </summary>
    ''' <remarks>処理選択変更</remarks>
    Public Sub OptCheckedChanged(ByVal frm As frmNkyBase)

        '変数宣言
        Dim intKaiTsuki As Integer = 0      '回・月選択値
        ' These three message IDs are picked per mode so the later confirmation dialogs work for
        ' both salary and bonus without further branching.
        Dim strNextData As String           '次データ作成処理メッセージID
        Dim strDataClear As String          'データクリア処理メッセージID
        Dim strFutureData As String         '未来データ作成処理メッセージID
        ' Holds whichever button array matches the mode, so restoring a selection and colouring
        ' use one index rule: button for value n is rdoAry(n - 1).
        Dim rdoAry As JalnorexRadioButton()    'ラジオボタン配列
        Dim i As Integer                    'カウント

        '給与・賞与別変数設定
        If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then

            '月までカウント
            For i = 0 To 11
                ' Button index i maps to value i + 1, so optMonth(3) checked gives 4; if no button
                ' is checked intKaiTsuki stays 0 and fails the payment-date checks below.
                If optMonth(i).Checked Then
                    '月数値をセット
                    intKaiTsuki = i + 1
                    Exit For
                End If
            Next i

            'ラジオボタン配列セット
            rdoAry = optMonth

            strNextData = "Nky_Con_KyuyoNextDataCreate"
            strDataClear = "Nky_Con_KyuyoListClear"
            strFutureData = "Nky_Con_KyuyoFutureDataCreate"

        Else
            'ラジオボタン制御

            '回までカウント
            For i = 0 To 4
                ' Bonus mode has five periods, so intKaiTsuki ranges 1 to 5 here and never reaches
                ' 12.
                If optKai(i).Checked Then
                    '回値をセット
                    intKaiTsuki = i + 1
                    Exit For
                End If
            Next i

            'ラジオボタン配列(賞与)
            rdoAry = optKai

            strNextData = "Nky_Con_ShoyoNextDataCreate"
            strDataClear = "Nky_Con_ShoyoListClear"
            strFutureData = "Nky_Con_ShoyoFutureDataCreate"

        End If

        ' Status "A" only requires a payment date for the chosen value; none of the data-creation
        ' or clear confirmations below apply.
        If "A".Equals(m_curStatus) Then
            If 0 >= GetShikyubi(intKaiTsuki, frm) Then
                If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                    ' During load the error ID is also kept in m_messageId, which Activated later
                    ' reads to close the form.
                    If m_isLoadFlg Then
                        m_messageId = "Nky_Err_KyuyoShikyubiRequired"
                    End If

                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoShikyubiRequired")
                    ' In this state the selection moves to optInvalidated instead of back to
                    ' rdoAry(m_SelOpt - 1).
                    Me.optInvalidated.Checked = True
                    Exit Sub
                Else
                    If m_isLoadFlg Then
                        m_messageId = "Nky_Err_ShoyoShikyubiRequired"
                    End If
                    UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShoyoShikyubiRequired")
                    Me.optInvalidated.Checked = True
                    Exit Sub
                End If
            End If
        ElseIf "B".Equals(m_curStatus) Then
            '前選択選択項目と同一の場合
            If m_SelOpt.Equals(intKaiTsuki) Then
                ' Picking the value already stored in m_SelOpt ends here without dialogs, status
                ' change or recolouring.
                Exit Sub
            End If
            '◆前選択オプションより大きい場合
            If intKaiTsuki > m_InitOpt Then

                '次新期データ作成確認
                If False = Me.CheckKakoTsukiMeisai(intKaiTsuki, frm) Then
                    ' The next-data prompt appears only when CheckKakoTsukiMeisai returns False;
                    ' declining reselects the previous button, e.g. m_SelOpt 3 reselects
                    ' rdoAry(2).
                    If UIUtil.ShowMessage(frm.UserContext, strNextData) <> DialogResult.Yes Then
                        rdoAry(m_SelOpt - 1).Checked = True
                        Exit Sub
                    End If
                End If

                If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then

                    ' The salary result type is cast here; this branch is only entered in salary
                    ' mode, where m_inputSheetResultData holds that type.
                    Dim nkybasic As NkyBasicInfoData = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyBasicInfoData
                    Dim isTsuki As Boolean = False
                    ' Period 1's payment date is read regardless of the chosen value, and it feeds
                    ' only the isTsuki flag.
                    Dim sikyubi As Integer = Me.GetShikyubi(1, frm)
                    If NullReplace.NStr(sikyubi).Length >= 6 Then
                        ' This takes the fifth and sixth digits of the payment date of period 1. A
                        ' value with fewer than six digits is skipped. isTsuki needs
                        ' those digits to be 2 and a set KyuyoShiharaibi other than 30 or 31.
                        If NullReplace.NInt(NullReplace.NStr(sikyubi).Substring(4, 2)) = 2 Then
                            If Not nkybasic.M_NkyBasicInfo(0).IsKyuyoShiharaibiNull AndAlso nkybasic.M_NkyBasicInfo(0).KyuyoShiharaibi <> 30 AndAlso nkybasic.M_NkyBasicInfo(0).KyuyoShiharaibi <> 31 Then
                                isTsuki = True
                            End If
                        End If
                    End If

                    ' When CheckKosodateRyoritsu returns True the handler ends at once: the new
                    ' button stays checked but m_SelOpt, status and colours are not updated.
                    If Me.CheckKosodateRyoritsu(frm) Then
                        Exit Sub
                    End If

                    ' Three cases raise the lump-sum month prompt: "0" with value 6 and isTsuki
                    ' False, "1" with value 7, or "0" with value 5 and isTsuki True; e.g. "1" with
                    ' value 6 matches none and jumps to CHECK_SHIKYUBI.
                    If ("0").Equals(nkybasic.M_NkyBasicInfo(0)("JyuminzeiChoshuStartKbn")) AndAlso intKaiTsuki = 6 AndAlso isTsuki = False Then
                        '一括控除月：6月/3月指定(0)
                        'intKaiTsuki = 06/03月できる'
                        'IsTsuki = 16/30月の対象者ではない'
                    ElseIf ("1").Equals(nkybasic.M_NkyBasicInfo(0)("JyuminzeiChoshuStartKbn")) AndAlso intKaiTsuki = 7 Then
                        '一括控除月：7月指定(1)
                        'intKaiTsuki = 07月できる'
                    ElseIf ("0").Equals(nkybasic.M_NkyBasicInfo(0)("JyuminzeiChoshuStartKbn")) AndAlso intKaiTsuki = 5 AndAlso isTsuki = True Then
                        '一括控除月：6月/3月指定(0)
                        'intKaiTsuki = 06/03月できる'
                        'IsTsuki = 16/30月の対象者'
                    Else
                        'それ以外の場合はメッセージは出力しない'
                        GoTo CHECK_SHIKYUBI
                    End If

                    ' Declining this prompt restores the previous button before any employee
                    ' update is made.
                    If Not UIUtil.ShowMessage(frm.UserContext, "Nky_Con_KyuyoIkkatsuMonth6") = DialogResult.Yes Then
                        rdoAry(m_SelOpt - 1).Checked = True
                        Exit Sub
                    End If

                    'その場合は、社員テーブルの住民税の一括控除月を
                    '"6月/3月指定"に変更するようにしてください
                    Dim gw As NkyKyuyoInputSheetBusinessLogicGW
                    gw = New NkyKyuyoInputSheetBusinessLogicGW
                    ' This runs as soon as the user answers Yes, before CHECK_SHIKYUBI, and only
                    ' when the chosen period has a payment date, so the payment-date check there
                    ' does not restore the previous button after the employee update.
                    If 0 < GetShikyubi(intKaiTsuki, frm) Then gw.UpdateShainJyuminzei(frm.UserContext)
                Else

                    'BL>>
                    'Logic_008 未来データがあるか、過去データがあるか
                    'Logic_009 社員の過去データがあるかどうか
                    '存在しない場合は、エラーで制御終了する
                    '次新期データ作成確認
                    If Me.CheckKosodateRyoritsu(frm) Then
                        '子育て料率がない場合
                        Exit Sub
                    End If

                End If

                '◆前選択オプションより小さい場合
            Else
                ' Moving to an earlier value skips the future-data check only for 12, which only a
                ' salary month can reach.
                If intKaiTsuki <> 12 Then
                    '未来データ作成処理確認
                    If False = Me.CheckMiraiTsukiMeisai(intKaiTsuki, frm) Then
                        ' Declining the future-data prompt reselects the previous button and keeps
                        ' the stored state.
                        If UIUtil.ShowMessage(frm.UserContext, strFutureData) <> DialogResult.Yes Then
                            rdoAry(m_SelOpt - 1).Checked = True
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Else
            '前選択選択項目と同一の場合
            If m_SelOpt.Equals(intKaiTsuki) Then
                ' As in status "B", reselecting the stored value does nothing, so the clear prompt
                ' below appears only for a real change.
                Exit Sub
            End If

            '２コード目以降の制御
            'データクリア処理確認
            If UIUtil.ShowMessage(frm.UserContext, strDataClear) <> DialogResult.Yes Then
                ' With sheet data loaded, every change of selection first asks to discard it;
                ' declining restores the previous button.
                rdoAry(m_SelOpt - 1).Checked = True
                Exit Sub

                '◆前選択オプションより大きい場合
            ElseIf intKaiTsuki > m_InitOpt Then

                '次新期データ作成確認
                If False = Me.CheckKakoTsukiMeisai(intKaiTsuki, frm) Then
                    ' Same next-data confirmation as in status "B", reached only after the user
                    ' agreed to clear the sheet.
                    If UIUtil.ShowMessage(frm.UserContext, strNextData) <> DialogResult.Yes Then
                        rdoAry(m_SelOpt - 1).Checked = True
                        Exit Sub
                    End If
                End If

                ' Same lump-sum month logic as in status "B", except that an unmatched case jumps
                ' to END_PROCEDURE instead of CHECK_SHIKYUBI.
                If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then

                    Dim nkybasic As NkyBasicInfoData = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyBasicInfoData
                    Dim isTsuki As Boolean = False
                    Dim sikyubi As Integer = Me.GetShikyubi(1, frm)
                    If NullReplace.NStr(sikyubi).Length >= 6 Then
                        If NullReplace.NInt(NullReplace.NStr(sikyubi).Substring(4, 2)) = 2 Then
                            If Not nkybasic.M_NkyBasicInfo(0).IsKyuyoShiharaibiNull AndAlso nkybasic.M_NkyBasicInfo(0).KyuyoShiharaibi <> 30 AndAlso nkybasic.M_NkyBasicInfo(0).KyuyoShiharaibi <> 31 Then
                                isTsuki = True
                            End If
                        End If
                    End If

                    If Me.CheckKosodateRyoritsu(frm) Then
                        Exit Sub
                    End If

                    If ("0").Equals(nkybasic.M_NkyBasicInfo(0)("JyuminzeiChoshuStartKbn")) AndAlso intKaiTsuki = 6 AndAlso isTsuki = False Then
                        '一括控除月：6月/3月指定(0)
                        'intKaiTsuki = 06/03月できる'
                        'IsTsuki = 16/30月の対象者ではない'
                    ElseIf ("1").Equals(nkybasic.M_NkyBasicInfo(0)("JyuminzeiChoshuStartKbn")) AndAlso intKaiTsuki = 7 Then
                        '一括控除月：7月指定(1)
                        'intKaiTsuki = 07月できる'
                    ElseIf ("0").Equals(nkybasic.M_NkyBasicInfo(0)("JyuminzeiChoshuStartKbn")) AndAlso intKaiTsuki = 5 AndAlso isTsuki = True Then
                        '一括控除月：6月/3月指定(0)
                        'intKaiTsuki = 06/03月できる'
                        'IsTsuki = 16/30月の対象者'
                    Else
                        'それ以外の場合はメッセージは出力しない'
                        GoTo END_PROCEDURE
                    End If

                    ' Declining reselects the previous button; the clear already confirmed above
                    ' has not changed any stored state yet.
                    If Not UIUtil.ShowMessage(frm.UserContext, "Nky_Con_KyuyoIkkatsuMonth6") = DialogResult.Yes Then
                        rdoAry(m_SelOpt - 1).Checked = True
                        Exit Sub
                    End If

                    'その場合は、社員テーブルの住民税の一括控除月を
                    '"6月/3月指定"に変更するようにしてください
                    Dim gw As NkyKyuyoInputSheetBusinessLogicGW
                    gw = New NkyKyuyoInputSheetBusinessLogicGW
                    If 0 < GetShikyubi(intKaiTsuki, frm) Then gw.UpdateShainJyuminzei(frm.UserContext)

                Else

                    'BL>>
                    'Logic_008 未来データがあるか、過去データがあるか
                    'Logic_009 社員の過去データがあるかどうか
                    '存在しない場合は、エラーで制御終了する
                    '次新期データ作成確認
                    If Me.CheckKosodateRyoritsu(frm) Then
                        '子育て料率がない場合
                        Exit Sub
                    End If

                End If

' Reached by fall-through or by the jump above, and only from the greater-than branch of status
' "C".
END_PROCEDURE:
                ' In status C the furthest period is raised here, before the payment-date check at
                ' CHECK_SHIKYUBI, but only when the chosen period has a payment date; status B
                ' raises it only after that check passes.
                If 0 < GetShikyubi(intKaiTsuki, frm) Then m_InitOpt = intKaiTsuki
            Else
                '◆前選択オプションより小さい場合
                If intKaiTsuki <> 12 Then
                    '未来データ作成処理確認
                    If False = Me.CheckMiraiTsukiMeisai(intKaiTsuki, frm) Then
                        ' Declining the future-data prompt reselects the previous button.
                        If UIUtil.ShowMessage(frm.UserContext, strFutureData) <> DialogResult.Yes Then
                            rdoAry(m_SelOpt - 1).Checked = True
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If

CHECK_SHIKYUBI:
        ' All three statuses meet here unless they exited earlier; a payment date of 0 or less
        ' shows the mode's required-date error.
        If 0 >= GetShikyubi(intKaiTsuki, frm) Then
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoShikyubiRequired")
            Else
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ShoyoShikyubiRequired")
            End If

            ' The previous button is restored, so a value without a payment date is never stored
            ' in m_SelOpt.
            rdoAry(m_SelOpt - 1).Checked = True
            Exit Sub

        End If
        'END<<
        'コード値格納
        m_SelOpt = intKaiTsuki
        ' Only status "B" raises m_InitOpt here, after the payment date has passed; status "C"
        ' already did so at END_PROCEDURE.
        If intKaiTsuki > m_InitOpt Then
            If "B".Equals(m_curStatus) Then
                m_InitOpt = intKaiTsuki
            End If
        End If

        'ステータスの更新（未表示）
        SetStatus("B", frm)

        'コンボボックス制御
        SetCboShainInfo(Me.GetShikyubi(intKaiTsuki, frm), NullReplace.NInt(Me.cboKoyouKbn.SelectedItem.Value), frm)

        ' After SetCboShainInfo runs with the new payment date and employment category, every
        ' range combo is reset to its first entry.
        Me.cboJigyoshoCodeFrom.SelectedIndex = 0
        Me.cboJigyoshoCodeTo.SelectedIndex = 0
        Me.cboBukaCodeFrom.SelectedIndex = 0
        Me.cboBukaCodeTo.SelectedIndex = 0
        Me.cboShainCodeFrom.SelectedIndex = 0
        Me.cboShainCodeTo.SelectedIndex = 0

        '変数宣言"
        Dim idxBegin As Integer = 0
        ' Colouring: buttons before m_InitOpt get the first colour, m_InitOpt's own button the
        ' second, and buttons from m_InitOpt onward the third; then m_SelOpt is recoloured if it
        ' differs. E.g. 12 months, m_InitOpt 4, m_SelOpt 2: indices 0-2 first colour, 3 second,
        ' 4-11 third, then index 1 the selection colour.
        Dim iVal As Integer

        '迄年月を含む迄回・月を菱形でオレンジ
        '迄年月の１つ前迄含む迄年月より前の回・月を白色
        '迄年月以降の回・月を黄色


        ' 迄年月の１つ前迄含む迄年月より前の回・月を白色
        For iVal = idxBegin To m_InitOpt - 2
            rdoAry(iVal).BackColor = Color.FromArgb(238, 220, 239)
        Next iVal

        ' 迄年月を含む迄回・月を菱形でオレンジ
        If m_InitOpt > 0 Then
            ' When m_InitOpt is 0 no button gets this colour and the loop below colours every
            ' button from index 0.
            rdoAry(m_InitOpt - 1).BackColor = Color.FromArgb(255, 196, 136)
        End If
        ' 迄年月以降の回・月を黄色
        For iVal = m_InitOpt To (rdoAry.Length - 1)
            rdoAry(iVal).BackColor = Color.FromArgb(254, 241, 180)
        Next iVal

        '選択データを青色
        If m_SelOpt <> m_InitOpt Then
            ' When the selection equals m_InitOpt, that button keeps the m_InitOpt colour.
            rdoAry(m_SelOpt - 1).BackColor = Color.FromArgb(179, 179, 255)
        End If

    End Sub

#End Region

#Region "イベント"
    ''' <summary>
    ''' 「雇用区分」選択変更
    ''' </summary>
    ''' <param name="frm">操作対象フォーム</param>
    ''' <remarks>雇用区分選択した場合のイベント</remarks>
    Public Sub KoyouKbnSelectedIndexChanged(ByVal frm As frmNkyBase)

        '前回選択値と同一の場合は処理を抜ける
        If Me.m_SelKoyoKBN = NullReplace.NInt(Me.cboKoyouKbn.SelectedItem.Value) Then
            ' Comparing with m_SelKoyoKBN means that putting the combo back to the stored value,
            ' as done after FormSave returns True below, changes nothing further.
            Return
        End If

        '入力シートデータがある場合
        If "C".Equals(m_curStatus) Then

            'データクリア処理メッセージ
            Dim neDialog As New JalnorexProgressDialog
            Try
                neDialog.UseWaitMessage = True
                neDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

                ' The progress dialog is shown before FormSave, and the Finally block closes and
                ' disposes it even on an exception or on the Exit Sub below.
                neDialog.Show(frm)
                'データクリア処理メッセージID
                Dim strDataClear As String
                '入力シートデータ給与・賞与判定
                If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                    strDataClear = "Nky_Con_KyuyoListClear"
                Else
                    strDataClear = "Nky_Con_ShoyoListClear"
                End If

                '一時保存の結果により処理を抜ける
                If FormSave(frm) Then
                    ' When FormSave returns True the combo goes back to the previous category and
                    ' neither status nor stored category changes.
                    NkyCommon.SetComboxSelectItem(cboKoyouKbn, Me.m_SelKoyoKBN)
                    Exit Sub
                End If

            Finally
                neDialog.Close()
                neDialog.Dispose()
            End Try

        End If

        'ステータスの更新（未表示）
        Me.m_SelKoyoKBN = NullReplace.NInt(Me.cboKoyouKbn.SelectedItem.Value)
        SetStatus("B", frm)

        Me.SetCboShainInfo(Me.GetShikyubi(m_SelOpt, frm), NullReplace.NInt(Me.cboKoyouKbn.SelectedItem.Value), frm)

    End Sub

    ''' <summary>
    ''' 「明細表示」クリック
    ''' </summary>
    ''' <param name="frm">操作対象フォーム</param>
    ''' <remarks>明細表示ボタンクリックした場合のイベント</remarks>
    Public Sub MeisaiHyojiClick(ByVal frm As frmNkyBase)

        Dim neDialog As JalnorexProgressDialog

        '入力シートデータがある場合
        If "C".Equals(m_curStatus) Then

            'データクリア処理メッセージ、メッセージID
            Dim strDataClear As String

            '入力シートデータ給与・賞与判定
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                strDataClear = "Nky_Con_KyuyoListClear"
            Else
                strDataClear = "Nky_Con_ShoyoListClear"
            End If

            'データクリア処理
            If UIUtil.ShowMessage(frm.UserContext, strDataClear) <> DialogResult.Yes Then
                ' Declining leaves the loaded data and status "C" as they are, and no progress
                ' dialog is shown.
                Exit Sub
            End If

        End If

        neDialog = New JalnorexProgressDialog
        neDialog.UseWaitMessage = True
        neDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

        ' The dialog is shown before Try, so Finally only covers the status-B, DB-fetch, status-C
        ' and display sequence, which must keep this order.
        neDialog.Show(frm)
        Try
            'ステータスの更新（明細記録情報配列生成中）
            SetStatus("B", frm)

            '明細情報をDBから取得
            GetMeisaiDataForDB(frm)

            'ステータスの更新（入力シート情報格納）
            SetStatus("C", frm)

            'データの表示
            MeisaiDataHyoji(frm)
        Finally
            neDialog.Close()
            neDialog.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' 「/まで」クリック
    ''' </summary>
    ''' <param name="maxRow">シートの行数</param>
    ''' <param name="maxColumns">シートの列数</param>
    ''' <param name="frm">操作対象フォーム</param>
    ''' <remarks>「/まで」をクリックした場合のイベント</remarks>
    Public Sub AllClear(ByVal maxRow As Integer, ByVal maxColumns As Integer, ByVal frm As frmNkyBase)

        '入力シートデータがある場合
        If "C".Equals(m_curStatus) Then

            'データクリア処理メッセージ、メッセージID
            Dim strDataClear As String

            '入力シートデータ給与・賞与判定
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                strDataClear = "Nky_Con_KyuyoListClear"
            Else
                strDataClear = "Nky_Con_ShoyoListClear"
            End If

            'データクリア処理
            If UIUtil.ShowMessage(frm.UserContext, strDataClear) <> DialogResult.Yes Then
                ' Declining leaves status "C"; otherwise the only action is SetStatus("B"), so all
                ' clearing is done by that call.
                Exit Sub
            End If

        End If

        'すべてクリアを行う
        'ステータスの更新（未表示）
        SetStatus("B", frm)

    End Sub

    ''' <summary>
    ''' 「印刷」クリック
    ''' </summary>
    ''' <param name="frm">操作対象フォーム</param>
    ''' <remarks></remarks>
    Public Sub Print(ByVal frm As frmNkyBase)

        '変数宣言"
        Dim filter() As DataRow

        '入力シートパラメータデータ取得
        Dim inputSheetParam As NkyInputSheetParametersData = GetInputSheetParametersData(frm)

        '入力シートデータ給与賞与により判定

        '明細情報をDBから取得
        GetMeisaiDataForDB(frm)

        'タイトルデータ、入力データ、社員データ取得
        Dim titleData As DataSet
        ' GetMeisaiDataForDB runs first so the four data sets read below come from
        ' m_inputSheetResultData after that fetch.
        Dim numTashokuShain As NkyTashokuShainInfoData
        Dim inputSheetData As DataSet
        Dim numNyusha As NkyNyushaMaeShainInfoData
        If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
            ' Salary and bonus result types are cast separately, but both expose the same four
            ' members, so the rest of the method is shared.
            titleData = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyTitleData
            inputSheetData = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyInputSheetData
            numTashokuShain = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).TashokuShainInfoData
            numNyusha = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NyushaMaeShainInfoData
        Else
            titleData = CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyTitleData
            inputSheetData = CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyInputSheetData
            numTashokuShain = CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).TashokuShainInfoData
            numNyusha = CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).NyushaMaeShainInfoData
        End If

        '対象者を除外処理
        Dim filterDelTashokuShain() As NkyTashokuShainInfoData.C_NkyTashokuShainInfoRow = CType(numTashokuShain.C_NkyTashokuShainInfo.Select("MeisaiCount = 0"), NkyTashokuShainInfoData.C_NkyTashokuShainInfoRow())
        If filterDelTashokuShain.Length > 0 Then
            For Each row As NkyTashokuShainInfoData.C_NkyTashokuShainInfoRow In filterDelTashokuShain

                ' KanriID is joined into the Select expression as text; a KanriID with no matching
                ' row is simply skipped.
                filter = inputSheetData.Tables(0).Select("KanriID = " & row.KanriID)
                If filter.Length > 0 Then
                    inputSheetData.Tables(0).Rows.Remove(filter(0))
                End If
            Next row
        End If
        ' Pre-hire employees with MeisaiCount = 0 are dropped the same way.
        Dim filterDelNyuShain() As NkyNyushaMaeShainInfoData.C_NkyNyushaMaeShainInfoRow = CType(numNyusha.C_NkyNyushaMaeShainInfo.Select("MeisaiCount = 0"), NkyNyushaMaeShainInfoData.C_NkyNyushaMaeShainInfoRow())
        If filterDelNyuShain.Length > 0 Then
            For Each row As NkyNyushaMaeShainInfoData.C_NkyNyushaMaeShainInfoRow In filterDelNyuShain
                filter = inputSheetData.Tables(0).Select("KanriID = " & row.KanriID)
                If filter.Length > 0 Then
                    inputSheetData.Tables(0).Rows.Remove(filter(0))
                End If
            Next row
        End If
        ' Only rows whose LockFlg is null or 0 count as printable; if none remain the error shows
        ' and no report starts.
        filter = inputSheetData.Tables(0).Select("LockFlg is null or LockFlg = 0")

        If (0 = filter.Length) Then
            UIUtil.ShowMessage(frm.UserContext, "Nky_Err_ConvertDataNotExist")
            Exit Sub
        Else
            If filterDelTashokuShain.Length > 0 Then
                ' The retired-employee notice appears only when retired rows were dropped, not
                ' pre-hire rows, with sheet redraw turned on only while it shows.
                Me.shtInfo.Redraw = True
                UIUtil.ShowMessage(frm.UserContext, "Nky_Inf_TaishokuShainNotOutput")
                Me.shtInfo.Redraw = False
            End If
        End If

        Dim nkyReport As New ReportController(frm)

        Dim outputInfo As New OutputInfoCollection
        'ユーザコントロールのデータセットに値をセットする
        Dim inputSheetDataSet As New DataSet

        'タイトルデータ
        titleData.Tables(0).TableName = "titleData"
        ' Each table is renamed, then added as a Copy, because a DataTable that already belongs to
        ' one DataSet cannot be added to another.
        inputSheetDataSet.Tables.Add(titleData.Tables(0).Copy)
        '入力データ
        inputSheetData.Tables(0).TableName = "inputSheetData"
        inputSheetDataSet.Tables.Add(inputSheetData.Tables(0).Copy)
        ' One output entry is queued with the report ID, the input-report kind, the two-table set
        ' and the parameters read at the start.
        outputInfo.add(frm.UserContext, "NkyInputSheetEdit", 1, ReportSyurui.Nyuryoku, inputSheetDataSet, inputSheetParam)

        ' The report opens as a preview.
        nkyReport.ReportStart(frm.UserContext, OutputSyurui.Preview, PrintSyurui.Kanmatsu, False, outputInfo, False, False)

        ' The temporary DataSet holds only copies, so disposing it leaves the screen's own data
        ' sets intact.
        inputSheetDataSet.Dispose()
        inputSheetDataSet = Nothing
        nkyReport = Nothing
        outputInfo = Nothing

    End Sub

    ''' <summary>
    ''' 「読み込み」クリック
    ''' </summary>
    ''' <param name="frm">操作対象フォーム</param>
    ''' <remarks>読み込み処理</remarks>
    Public Sub Read(ByVal frm As frmNkyBase)

        '入力シートデータがある場合
        If "C".Equals(m_curStatus) Then

            'データクリア処理メッセージ、メッセージID
            Dim strDataClear As String

            '入力シートデータ給与・賞与判定
            If m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO) Then
                strDataClear = "Nky_Con_KyuyoListClear"
            Else
                strDataClear = "Nky_Con_ShoyoListClear"
            End If

            'データクリア処理
            If UIUtil.ShowMessage(frm.UserContext, strDataClear) <> DialogResult.Yes Then
                ' Declining keeps status "C"; otherwise status drops to "B", DB detail is fetched,
                ' and status moves to "C" with redisplay only when GetMeisaiDataForExecel returns
                ' True.
                Exit Sub
            End If

        End If

        'ステータスの更新（未表示）
        SetStatus("B", frm)

        '明細情報をDBから取得
        GetMeisaiDataForDB(frm)

        'エクセルファイル呼ばれる
        If False = GetMeisaiDataForExecel(frm) Then
        Else
            'ステータスの更新（入力シート情報格納）
            SetStatus("C", frm)

            'データの表示
            MeisaiDataHyoji(frm)
        End If

    End Sub

    ''' <summary>
    ''' 「給与計算ソフトから」クリック
    ''' </summary>
    ''' <param name="frm">操作対象フォーム</param>
    ''' <remarks>給与計算ソフトから処理</remarks>
    Public Sub ImportAmanoCSV(ByVal frm As frmNkyBase)

        'ステータスの更新（未表示）
        SetStatus("B", frm)

        '明細情報をDBから取得
        GetMeisaiDataForDB(frm)

        ' Unlike Read, no clear confirmation is asked even in status "C"; a False result from the
        ' CSV loader leaves the screen in status "B" with nothing displayed.
        If False = GetMeisaiDataForCSV(frm) Then
        Else
            'ステータスの更新（入力シート情報格納）
            SetStatus("C", frm)

            'データの表示
            MeisaiDataHyoji(frm)
        End If

    End Sub

#End Region

#Region "Activated"
    ''' <summary>
    ''' A message ID stored during load, set by OptCheckedChanged in status "A", closes the form on
    ''' activation; clearing it first means a later activation does not repeat this, and
    ''' m_isLoadFailed records the outcome.
    ''' </summary>
    Public Sub Activated(ByVal frm As frmNkyBase)
        'エラーは存在した場合
        If m_messageId.Length > 0 Then
            Dim msgid As String = m_messageId
            m_messageId = String.Empty
            m_isLoadFailed = True
            frm.Close()
        End If
    End Sub

#End Region

#Region "SelectionText"
    Public Sub SelectionText(ByVal frm As frmNkyBase, ByVal sht As JalnorexSheetEx)
        ' Only a TextEditor has its whole text selected; other editor types in the active cell are
        ' left as they are.
        If TypeOf sht.ActiveCell.Editor Is Editors.TextEditor Then
            CType(sht.ActiveCell.Editor, Editors.TextEditor).SelectAll()
        End If
    End Sub
#End Region

End Class
