' Handles three screen actions for the shared detail-input class: checking the employee code when
' its text box loses focus, recalculating on F5, and building and starting the payslip report.
' LostFocus pads the typed code and looks it up in m_shainList. For a different employee it
' reloads the form through RefreshForm, and commits m_kanriId and m_KoyouKbnID only when that
' succeeds. Saikeisan pushes form values into data, stores Keisan's result in
' m_meisaiInputResultData and redraws. Preview prints from that same m_meisaiInputResultData,
' chooses the Kyuyo or Shoyo report by m_kinoKbn, and maps positional output-style rows onto print
' columns and custom-info switches.
Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.CSV

Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region " フィールド "


    '================================================================================
    '　変数
    '================================================================================

    ' メイン処理
    ' 給与・賞与処理メニュー初期処理より開始

#Region "計算結果"
#End Region

#Region "選択されている社員情報"
#End Region

#End Region


#Region "社員コード処理関連（西暦）"
#Region " フィールド "


#End Region


#Region " フォーカスイベント（社員コードテキストボックス）"
    ''' <summary>
    ''' 社員コードテキストボックスフォーカスロスト処理
    ''' </summary>
    ''' <returns>True : 正常にフォーカスを移動した場合　False ： 
    '''          入力エラーなどの原因によりフォーカスの移動に失敗した場合</returns>
    Public Function LostFocus(frm As frmNkyBase, Optional ByVal focusFlg As Boolean = True) As Boolean
        ' Returns False only when no row of m_shainList matches the padded code. A match returns
        ' True even if RefreshForm fails, and in that case m_kanriId still holds the previous
        ' employee.
        Dim shainCode As String
        Dim i As Integer
        Dim mFlg As Boolean


        ' And binds tighter than Or, so padding applies when ShainKbn is "1" at any length, or
        ' when it is "2" and the code is under six characters. ShainKbn is read from the first
        ' basic-info row.
        shainCode = NStr(txtShainCode.DBValue)
        'コード登録が６桁（０のゼロ埋め）未満の場合
        If shainCode.Length < 6 AndAlso "2".Equals(m_basicList.M_NkyBasicInfo(0).Item("ShainKbn")) _
            Or "1".Equals(m_basicList.M_NkyBasicInfo(0).Item("ShainKbn")) Then
            ' Prepends one zero for each i from the current length to 5. For "123" the loop runs
            ' for 3, 4 and 5 and gives "000123"; a code of six or more characters is left as it
            ' is.
            For i = shainCode.Length To 5
                shainCode = "0" & shainCode
            Next
            ' Written back so the box shows the padded code and the lookup below compares against
            ' it.
            txtShainCode.DBValue = shainCode
        End If


        ' mFlg records whether any employee row matched. It decides the result when the loop ends
        ' without an early return.
        mFlg = False
        For i = 0 To m_shainList.M_NkyShainInfo.Rows.Count - 1
            ' Compares the text-box value with each row's ShainCode as strings, in row order.
            If NStr(txtShainCode.DBValue).Equals(NStr(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).ShainCode)) Then
                '該当する社員コードが存在する場合

                mFlg = True

                '管理ID、雇用区分名を設定
                m_refKanriId = CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).KanriID
                ' Candidate IDs go into the m_ref fields first; they are copied into m_kanriId and
                ' m_KoyouKbnID only after a successful refresh.
                m_refKoyouKbnID = CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).KoyouKbnID

                ' For the employee already shown nothing is reloaded, and the loop carries on,
                ' ending with True through mFlg.
                If m_kanriId <> m_refKanriId Then
                    '異なる社員の場合

                    '表示を更新する
                    If RefreshForm(m_shikyubi.ToShortDateString.Replace("/", ""), m_refKanriId, _
                                   m_refKoyouKbnID, m_selOpt, 1, frm, False) = True Then

                        ' Commit only when RefreshForm succeeds. Its date argument is the pay
                        ' date's short date string with slashes removed. On failure the old IDs
                        ' stay.
                        m_kanriId = m_refKanriId
                        m_KoyouKbnID = m_refKoyouKbnID
                    End If
                    'ファンクションキーリセット
                    SetShainFunctionKey(m_kanriId, m_form)

                    ' Returns at the first match for a different employee, after resetting
                    ' function keys for whichever ID m_kanriId now holds, old or new.
                    Return True
                End If
            End If
        Next

        '該当する社員コードが存在しない場合
        If Not mFlg Then
            ' No row carried the code, so the focus move counts as failed under the return
            ' contract above.
            Return False
        Else
            Return True
        End If
    End Function
#End Region


#Region "ファンクション処理（社員コードテキストボックス）"
#Region "ファンクション処理（F5再計算）"
    ''' <summary>
    ''' 再計算実行処理
    ''' </summary>
    ''' <returns>True：正常に終了した場合  False：エラーが発生した場合</returns>
    Public Function Saikeisan(frm As frmNkyBase, Optional ByVal focusFlg As Boolean = True) As Boolean
        ' Form values are pushed into the data first. If that fails, nothing is recalculated and
        ' the screen is left unchanged.
        If Not UpdateDataFromForm(frm) Then
            Return False
        End If
        ' Keisan receives the current result data, and its return replaces
        ' m_meisaiInputResultData, which Preview later prints from.
        m_meisaiInputResultData = Keisan(frm, m_meisaiInputResultData)

        If focusFlg Then
            ' m_shainDlgFlg is False only while focus moves to the code box, so handlers run by
            ' that focus change see it cleared. Afterwards it is set to True regardless of its
            ' earlier value.
            m_shainDlgFlg = False

            txtShainCode.Focus()

            m_shainDlgFlg = True
        End If

        '画面項目へのデータの移し変え処理を実行
        SetGamenItem(m_shainRow, m_meisaiInputResultData, True)

        Return True
    End Function
#End Region
#End Region


    ''' <summary>
    ''' 印刷プレビュー処理
    ''' </summary>
    ''' <param name="frm">起動元フォーム</param>
    ''' <remarks></remarks>
    Public Sub Preview(frm As frmNkyBase)

        Dim i As Integer
        Dim mfocusCon As Control

        ' F9のファンクションキーが有効じゃない場合
        If Not frm.UclBaseFunctionControl.F9Enabled Then
            ' Preview does nothing unless F9 is enabled on the calling form's function bar.
            Return
        End If

        ' The active control is remembered so focus can return to it after the detour to
        ' btnAffirmation.
        mfocusCon = CType(frm, ContainerControl).ActiveControl

        'フォーカスを移す
        btnAffirmation.Focus()

        ' Moving focus to btnAffirmation and back makes the previously active control lose focus,
        ' so its leave and validation handling runs before the print data is read. With no active
        ' control, focus stays on the button.
        If IsNothing(mfocusCon) = False Then
            mfocusCon.Focus()
        End If

        ' NKY_FUNC_KYUYO selects the Kyuyo report. Any other m_kinoKbn takes the Shoyo branch,
        ' which uses a different gateway, report name and style-row positions.
        If m_kinoKbn = NkyKyoutuConst.NKY_FUNC_KYUYO Then

            Dim mBusinessLogicGateWay As New NkyKyuyoMeisaiInputBusinessLogicGW
            Dim mResultData As NkyKyuyoMeisaiInputResultData
            ' Style rows are addressed by position, so the table needs at least eleven rows
            ' (indices 0 to 10) in the expected order, or the indexing below fails.
            mResultData = mBusinessLogicGateWay.GetOutputStyle(frm.UserContext)

            '印刷データセットの生成
            Dim printDs As New DataSet

            ' CreatePrintData gets row 4's value (also TypeBComment), row 2's Kbn (also
            ' TankaInsatu), row 5's Kbn and an empty fourth argument. Its table becomes Tables(0),
            ' whose first row takes the later edits.
            printDs.Tables.Add(CreatePrintData(frm, NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(4), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleValue), NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(2), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleKbn), NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(5), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleKbn), String.Empty))

            ' An empty M_NkyKinshu table becomes Tables(1), which the denomination loop reads
            ' after CreateKinshuData has run.
            printDs.Tables.Add(New DataTable("M_NkyKinshu"))
            'カスタム情報の設定(4)
            Dim customInfo As New NkyKyuyoMeisaiOutputCustomInfo
            '累計額印刷
            If "0".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(3)("OutputStyleKbn"))) Then
                ' A row 3 Kbn of "0" or "1" sets the running-total switch; any other value leaves
                ' RuikeigakuInsatu unset.
                customInfo.RuikeigakuInsatu = "しない"
            ElseIf "1".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(3)("OutputStyleKbn"))) Then
                customInfo.RuikeigakuInsatu = "する"
            End If

            '印刷種類
            If "1".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(0)("OutputStyleKbn"))) Then
                ' A row 0 Kbn of "1", "2" or "3" picks the print type; other values set nothing.
                customInfo.InsatuSyurui = "タイプＡ（控無）"
            ElseIf "2".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(0)("OutputStyleKbn"))) Then
                customInfo.InsatuSyurui = "タイプＡ"
            ElseIf "3".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(0)("OutputStyleKbn"))) Then
                customInfo.InsatuSyurui = "タイプＢ"
            End If

            '金種表印刷
            If "1".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(1)("OutputStyleKbn"))) Then
                ' The denomination table is printed only when style row 1 is "1" and the first
                ' detail row's NShiharaiKbn is "2"; every other combination gives しない. The amount
                ' passed is NSashihikiShikyu converted to an integer.
                If "2".Equals(NStr(CType(CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow).NShiharaiKbn)) Then
                    customInfo.KinsyuhyouInsatu = "する"
                    CreateKinshuData(printDs, mResultData.NkyKinshuData, NInt(NStr(CType(CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow).NSashihikiShikyu)))
                    '表に値が入っている場合
                    If Not printDs.Tables(1).Rows.Count = 0 Then
                        ' Copies each breakdown row into numbered columns of the single print row:
                        ' column 0 to KinshuN and column 1 to MaisuuN. Three rows set Kinshu1..3
                        ' and Maisuu1..3, so Tables(0) needs a column pair for every row produced.
                        For i = 1 To printDs.Tables(1).Rows.Count
                            printDs.Tables(0).Rows(0)("Kinshu" & i) = printDs.Tables(1).Rows(i - 1)(0)
                            printDs.Tables(0).Rows(0)("Maisuu" & i) = printDs.Tables(1).Rows(i - 1)(1)
                        Next
                    End If
                Else
                    customInfo.KinsyuhyouInsatu = "しない"
                End If
            Else
                customInfo.KinsyuhyouInsatu = "しない"
            End If

            '単価印刷
            customInfo.TankaInsatu = NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(2), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleKbn)

            'タイプBコメント
            customInfo.TypeBComment = NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(4), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleValue)

            '2011/03 特殊校対応

            customInfo.FromJigyoNendo = CType(frm.UserContext, UserContextData).Komonsaki.FromJigyoNendo

            ' 職名の印刷 
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(6), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                ' A row 6 Kbn of "0" blanks the title column on the print row; any other value
                ' leaves it.
                printDs.Tables(0).Rows(0).Item("YakushokuName") = DBNull.Value
            End If

            '部課の印刷 
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(7), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                ' A row 7 Kbn of "0" blanks both department columns and also turns off
                ' department-name printing in the custom info.
                printDs.Tables(0).Rows(0).Item("BukaCode") = DBNull.Value
                printDs.Tables(0).Rows(0).Item("BukaName") = DBNull.Value
                customInfo.BukaNameInsatu = "しない"
            Else
                customInfo.BukaNameInsatu = "する"
            End If

            '敬称の印刷 
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(8), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                ' Rows 8 to 10 follow the same rule, with "0" meaning off and anything else on.
                ' KojinComment and IchimaiHitori take Booleans rather than the する/しない strings.
                customInfo.KeishoInsatu = "しない"
            Else
                customInfo.KeishoInsatu = "する"
            End If

            '個人コメントの印刷
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(9), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                customInfo.KojinComment = False
            Else
                customInfo.KojinComment = True
            End If

            '一枚一人の印刷 
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(10), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                customInfo.IchimaiHitori = False
            Else
                customInfo.IchimaiHitori = True
            End If

            ' 給与支払方式
            Dim mKyuyoShiharaiKbn As String
            mKyuyoShiharaiKbn = String.Empty
            ' The pay method comes from the first basic-info row when there is one; otherwise it
            ' stays an empty string.
            If mResultData.NkyBasicInfoData.M_NkyBasicInfo.Rows.Count > 0 Then


                Dim mBasicRow As NkyBasicInfoData.M_NkyBasicInfoRow
                mBasicRow = mResultData.NkyBasicInfoData.M_NkyBasicInfo.Rows(0)
                mKyuyoShiharaiKbn = NStr(mBasicRow("KyuyoShiharaiKbn"))
            End If
            customInfo.KyuyoShiharaiKbn = mKyuyoShiharaiKbn

            '簡易給与明細書の出力様式(帳票）区分の取得処理
            customInfo.KaniYoshikiKbnChohyo = mBusinessLogicGateWay.GetChohyoYoshiki(frm.UserContext, m_selOpt)

            '印刷処理 プレビュー
            Dim reportController As New ReportController(frm)

            Dim outputinfos As New OutputInfoCollection

            ' A single output entry named NkyKyuyoMeisaiEdit carries the dataset and custom info
            ' into ReportStart.
            outputinfos.add(frm.UserContext, "NkyKyuyoMeisaiEdit", 1, ReportSyurui.PaperBT, printDs, customInfo)
            reportController.ReportStart(frm.UserContext,
                                         OutputSyurui.Print,
                                         PrintSyurui.Mishu,
                                         False, outputinfos, False, False)


            ' The dataset is disposed as soon as ReportStart returns, so the report run must be
            ' finished with it by then.
            printDs.Dispose()
            printDs = Nothing
            reportController = Nothing
            outputinfos = Nothing

        Else
            Dim mBusinessLogicGateWay As New NkyShoyoMeisaiInputBusinessLogicGW
            Dim mResultData As NkyShoyoMeisaiInputResultData
            mResultData = mBusinessLogicGateWay.GetOutputStyle(frm.UserContext)

            '印刷データセットの生成
            Dim printDs As New DataSet
            ' Positions differ from the Kyuyo branch: row 3's value is the first argument and
            ' TypeBComment, the second argument is empty, and rows 4 and 5 give the last two Kbn
            ' arguments.
            printDs.Tables.Add(CreatePrintData(frm, NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(3), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleValue), String.Empty, NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(4), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleKbn), NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(5), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleKbn)))

            printDs.Tables.Add(New DataTable("M_NkyKinshu"))
            'カスタム情報の設定(4)
            Dim customInfo As New NkyShoyoMeisaiOutputCustomInfo
            '累計額印刷
            If "0".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(2)("OutputStyleKbn"))) Then
                ' The running-total switch is read from row 2 here, not row 3.
                customInfo.RuikeigakuInsatu = "しない"
            ElseIf "1".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(2)("OutputStyleKbn"))) Then
                customInfo.RuikeigakuInsatu = "する"
            End If

            '印刷種類
            If "1".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(0)("OutputStyleKbn"))) Then
                customInfo.InsatuSyurui = "タイプＡ（控無）"
            ElseIf "2".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(0)("OutputStyleKbn"))) Then
                customInfo.InsatuSyurui = "タイプＡ"
            ElseIf "3".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(0)("OutputStyleKbn"))) Then
                customInfo.InsatuSyurui = "タイプＢ"
            End If

            '金種表印刷
            If "1".Equals(NStr(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(1)("OutputStyleKbn"))) Then
                ' Same denomination rule, with NShiharaiKbn and the net pay read from the first
                ' Shoyo detail row.
                If "2".Equals(NStr(CType(CType(m_meisaiInputResultData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiData.T_NkyShoyoMeisai.Rows(0), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow).NShiharaiKbn)) Then
                    customInfo.KinsyuhyouInsatu = "する"
                    CreateKinshuData(printDs, mResultData.NkyKinshuData, NInt(NStr(CType(CType(m_meisaiInputResultData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiData.T_NkyShoyoMeisai.Rows(0), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow).NSashihikiShikyu)))
                    '表に値が入っている場合
                    If Not printDs.Tables(1).Rows.Count = 0 Then
                        For i = 1 To printDs.Tables(1).Rows.Count
                            printDs.Tables(0).Rows(0)("Kinshu" & i) = printDs.Tables(1).Rows(i - 1)(0)
                            printDs.Tables(0).Rows(0)("Maisuu" & i) = printDs.Tables(1).Rows(i - 1)(1)
                        Next
                    End If
                Else
                    customInfo.KinsyuhyouInsatu = "しない"
                End If
            Else
                customInfo.KinsyuhyouInsatu = "しない"
            End If

            'タイプBコメント
            customInfo.TypeBComment = NStr(CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(3), NkyOutputStyleData.M_NkyOutputStyleRow).NOutputStyleValue)

            ' 職名の印刷 
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(6), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                ' Rows 6 to 10 mean the same as in the Kyuyo branch. This report gets no
                ' TankaInsatu, FromJigyoNendo, KyuyoShiharaiKbn or KaniYoshikiKbnChohyo.
                printDs.Tables(0).Rows(0).Item("YakushokuName") = DBNull.Value
            End If

            '部課の印刷 
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(7), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                printDs.Tables(0).Rows(0).Item("BukaCode") = DBNull.Value
                printDs.Tables(0).Rows(0).Item("BukaName") = DBNull.Value
                customInfo.BukaNameInsatu = "しない"
            Else
                customInfo.BukaNameInsatu = "する"
            End If

            '敬称の印刷 
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(8), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                customInfo.KeishoInsatu = "しない"
            Else
                customInfo.KeishoInsatu = "する"
            End If

            '個人コメントの印刷
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(9), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                customInfo.KojinComment = False
            Else
                customInfo.KojinComment = True
            End If

            '一枚一人の印刷 
            If CType(mResultData.NkyOutputStyleData.M_NkyOutputStyle.Rows(10), NkyOutputStyleData.M_NkyOutputStyleRow).OutputStyleKbn.Equals("0") Then
                customInfo.IchimaiHitori = False
            Else
                customInfo.IchimaiHitori = True
            End If

            Dim reportController As New ReportController(frm)

            Dim outputinfos As New OutputInfoCollection

            ' The entry is named NkyShoyoMeisaiEdit; the ReportStart call and the disposal
            ' afterwards match the Kyuyo branch.
            outputinfos.add(frm.UserContext, "NkyShoyoMeisaiEdit", 1, ReportSyurui.PaperBT, printDs, customInfo)
            reportController.ReportStart(frm.UserContext,
                                         OutputSyurui.Print,
                                         PrintSyurui.Mishu,
                                         False, outputinfos, False, False)


            printDs.Dispose()
            printDs = Nothing
            reportController = Nothing
            outputinfos = Nothing

        End If


    End Sub

#End Region

End Class
