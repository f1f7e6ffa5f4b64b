' Event handlers for the basic-information tab page of a tree-page form: they wire tab navigation,
' two ElTabelle grids and several inputs to checks and saves. Leaving the page runs PageCheck and
' PageSave and clears loadFlag; entering it runs InitData, refreshes the resident-tax option state
' and then sets loadFlag, which gates the resident-tax prompt. The two grid LeaveEdit handlers
' guard against removing category names still used by employee rows. They remember each row's
' accepted name in m_deleteMaeKoyoKbnName or m_deleteMaeShikyuKbnName, restore it on refusal, and
' record accepted removals in per-row delete flags on the parent frmNkyBasicInfoEntry.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyBasicInfo
    Inherits frmNkyTreePageBase

#Region "変数"

#End Region

#Region "タブ操作関連など"

    ''' <summary>
    ''' タブが別ページに変わるとき
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' When PageCheck returns True, True is returned at once and nothing is saved; otherwise
        ' the page is saved and the function ends with the default False, which is also returned
        ' after an exception.
        Try
            '入力チェック
            If PageCheck() Then
                Return True
            End If

            '保存処理
            PageSave()
            ' Cleared so that check changes made while the page is reloaded do not trigger the
            ' resident-tax prompt in optJuminzeiNouhuKbn_CheckedChanged.
            loadFlag = False
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' タブが別ページから変わったあと
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        Try
            InitData()
            '住民税納付区分
            SetoptJyuminChoshuKbnEnabled()
            ' Set only after InitData and the enable refresh, so their programmatic option changes
            ' run while loadFlag is still False.
            loadFlag = True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

    Private Sub frmNkyBasicInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '対象シートの初期化
            shtKoyouKbn.Controller.InitSheet()
            shtKoyouKbn.Controller.IsCellMoveOnTab = True
            shtKoyouKbn.Controller.IsMoveOnTab = True

            ' Both grids get the same setup so that Tab moves between cells and out of each grid
            ' in the same way.
            shtSikyu.Controller.InitSheet()
            shtSikyu.Controller.IsCellMoveOnTab = True
            shtSikyu.Controller.IsMoveOnTab = True

            ' Both values are read once, when the form loads, using the form's UserContext cast to
            ' UserContextData.
            nenchoAutoRendoKbn = (New NkyNenchoRendoSettingBusinessLogicGW).GetNkyNenchoAutoRendoKbn(CType(Me.UserContext, UserContextData))
            nenUserContext = FwkKomonsakiUtil.GetSubSystemUserContextbyJigyoNendoisMatch(CType(Me.UserContext, UserContextData), "Nen")
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub cboKyuyoShiharaiKbn_SelectedIndexChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles cboKyuyoShiharaiKbn.SelectedIndexChanged
        Try
            '住民税納付区分
            SetoptJyuminChoshuKbnEnabled()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtKoyouKbn_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles shtKoyouKbn.KeyDown
        Try
            NkyCommon.SheetDeleteKeyDown(shtKoyouKbn, e)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtSikyu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles shtSikyu.KeyDown
        Try
            NkyCommon.SheetDeleteKeyDown(shtSikyu, e)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtKoyouKbn_LeaveEdit(sender As Object, e As LeaveEditEventArgs) Handles shtKoyouKbn.LeaveEdit
        Try
            ' The edit is committed first, so GetDBValue below reads the value just typed;
            ' m_hasErr is reset so it reflects only this edit.
            shtKoyouKbn.KeyAction(KeyAction.LeaveEdit)
            m_hasErr = False

            Dim frm As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)

            '雇用区分設定行目(0,1)で編集モードに入って雇用区分設定行目(0,2)をチェック中の場合（別の行にフォーカス移動中の場合）には処理を行わない
            If 1 = shtKoyouKbn.ActivePosition.Column Then
                Return
            End If

            '雇用区分設定行目の元の名称が空の場合には処理を行わない
            If String.Empty.Equals(NullReplace.NStr(m_deleteMaeKoyoKbnName(shtKoyouKbn.ActivePosition.Row)).Trim) Then
                Return
            End If

            '雇用区分設定行目の名称が空の場合
            If shtKoyouKbn.Controller.GetDBValue(shtKoyouKbn.ActivePosition) Is DBNull.Value _
                OrElse String.Empty.Equals(NullReplace.NStr(shtKoyouKbn.Controller.GetDBValue(shtKoyouKbn.ActivePosition)).Trim) Then
                Dim nkyData As NkyShainInfoData = frm.NkyBasicInfoResultData.NkyShainInfoData
                '雇用区分IDは区分値なので0未入力や0はなく必ず1から始まるので+1します
                Dim findSt As String = "KoyouKbnID = " & NullReplace.NStr(shtKoyouKbn.ActivePosition.Row + 1)
                '社員情報に設定されていないか確認する
                If nkyData.M_NkyShainInfo.Select(findSt).Length > 0 Then
                    '設定されている場合
                    '削除できないメッセージを表示
                    UIUtil.ShowMessage(CType(DirectCast(Me.ParentForm, frmNkyBasicInfoEntry).UserContext, UserContextData), "Nky_Err_KoyouKbnDelete", "", "", "", "", "", "")
                    ' Each refusal writes the remembered name back into the cell and sets
                    ' m_hasErr, and the early return also skips the page advance below.
                    shtKoyouKbn.Controller.SetDBValue(shtKoyouKbn.ActivePosition, m_deleteMaeKoyoKbnName(shtKoyouKbn.ActivePosition.Row))
                    m_hasErr = True
                    Return
                End If

                '全部消して削除しようとしている場合か調べる
                Dim isAllDeleted As Boolean = True
                Dim ss As Integer
                For ss = 0 To shtKoyouKbn.MaxRows - 1
                    If shtKoyouKbn.Controller.GetDBValue(New Position(0, ss)) IsNot DBNull.Value Then
                        If Not String.Empty.Equals(NullReplace.NStr(shtKoyouKbn.Controller.GetDBValue(
                                                                        New Position(0, ss))).Trim) Then
                            isAllDeleted = False
                            Exit For
                        End If
                    End If
                Next
                If isAllDeleted Then
                    '削除できないメッセージを表示
                    UIUtil.ShowMessage(CType(DirectCast(Me.ParentForm, frmNkyBasicInfoEntry).UserContext, UserContextData), "Nky_Err_KoyouKbnAllDelete", "", "", "", "", "", "")
                    shtKoyouKbn.Controller.SetDBValue(shtKoyouKbn.ActivePosition, m_deleteMaeKoyoKbnName(shtKoyouKbn.ActivePosition.Row))
                    m_hasErr = True
                    Return
                End If

                ' A row already flagged for deletion is not asked about again.
                If frm.KoyoKbnDeleteFlg(shtKoyouKbn.ActivePosition.Row) = 1 Then
                    'すでに削除済の場合は何もしない
                    Return
                End If

                '削除してよいか聞く
                If UIUtil.ShowMessage(CType(DirectCast(Me.ParentForm, frmNkyBasicInfoEntry).UserContext, UserContextData), "Nky_Con_KoyouKbnDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.No Then
                    '消さない場合は戻す
                    shtKoyouKbn.Controller.SetDBValue(shtKoyouKbn.ActivePosition, m_deleteMaeKoyoKbnName(shtKoyouKbn.ActivePosition.Row))
                    m_hasErr = True
                Else
                    ' Only the flag is recorded here; the remembered name is kept, so a later
                    ' blank entry on this row hits the check above.
                    frm.KoyoKbnDeleteFlg(shtKoyouKbn.ActivePosition.Row) = 1
                End If
            '雇用区分設定行目の名称が元の名称から変更された場合
            Else
                '名称を記憶
                m_deleteMaeKoyoKbnName(shtKoyouKbn.ActivePosition.Row) = NullReplace.NStr(shtKoyouKbn.Controller.GetDBValue(shtKoyouKbn.ActivePosition))
            End If

            ' If focus has already reached AffermButton when the edit ends, the parent form moves
            ' on to the next page.
            If AffermButton.ContainsFocus Then
                frm.MoveNextPage()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    Private Sub shtKoyouKbn_Enter(sender As Object, e As EventArgs) Handles shtKoyouKbn.Enter
        Try
            ' On entry by Tab, both grids are reset to column 0, row 0, and shtSikyu's active cell
            ' is painted white.
            If LastKeyData = Keys.Tab Then
                shtSikyu.ActivePosition = New Position(0, 0)
                shtKoyouKbn.ActivePosition = New Position(0, 0)
                shtSikyu.ActiveCell.BackColor = Color.White
            End If
            ' The recorded key is cleared so that a later entry by mouse is not taken for a
            ' keyboard entry.
            ClearLastKey()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtSikyu_Enter(sender As Object, e As EventArgs) Handles shtSikyu.Enter
        Try
            ' LButton (1) Or Back (8) equals Tab (9), so this matches Shift with Tab; both grids
            ' then move to column 0 of their last row.
            If LastKeyData = (Keys.LButton Or Keys.Back Or Keys.Shift) Then
                shtSikyu.ActivePosition = New Position(0, shtSikyu.MaxRows - 1)
                shtKoyouKbn.ActivePosition = New Position(0, shtKoyouKbn.MaxRows - 1)
                shtKoyouKbn.ActiveCell.BackColor = Color.White
            End If
            ClearLastKey()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub shtSikyu_LeaveEdit(sender As Object, e As LeaveEditEventArgs) Handles shtSikyu.LeaveEdit
        Try
            shtSikyu.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LeaveEdit)
            m_hasErr = False

            Dim frm As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)

            '支給区分設定名（0,0）列以外を編集した場合には処理を行わない
            If 0 <> shtSikyu.ActivePosition.Column Then
                Return
            End If

            ' A row already flagged for deletion is not prompted again.
            If 1 = frm.ShikyuKbnDeleteFlg(shtSikyu.ActivePosition.Row) Then
                '削除フラグが1の場合は処理を行わない（"Nky_Con_ShikyuKbnDelete"を発生させない）
                Return
            End If

            '支給区分設定行目の元の名称が空の場合には処理を行わない
            If String.Empty.Equals(NullReplace.NStr(m_deleteMaeShikyuKbnName(shtSikyu.ActivePosition.Row)).Trim) Then
                Return
            End If

            '支給区分設定行目の名称が空の場合
            If shtSikyu.Controller.GetDBValue(shtSikyu.ActivePosition) Is DBNull.Value _
                OrElse String.Empty.Equals(NullReplace.NStr(shtSikyu.Controller.GetDBValue(shtSikyu.ActivePosition)).Trim) Then
                Dim nkyData As NkyShainInfoData = frm.NkyBasicInfoResultData.NkyShainInfoData
                '支給区分IDは1から始まるので+1します
                Dim findSt As String = "ShikyuKbnID = " & NullReplace.NStr(shtSikyu.ActivePosition.Row + 1)
                '社員情報に設定されていないか確認する
                If nkyData.M_NkyShainInfo.Select(findSt).Length > 0 Then
                    '設定されている場合
                    '削除してよいか聞く
                    If UIUtil.ShowMessage(CType(DirectCast(Me.ParentForm, frmNkyBasicInfoEntry).UserContext, UserContextData), "Nky_Con_ShikyuKbnDelete", "", "", "", "", "", "") = Windows.Forms.DialogResult.No Then
                        '消さない場合は戻す
                        shtSikyu.Controller.SetDBValue(shtSikyu.ActivePosition, m_deleteMaeShikyuKbnName(shtSikyu.ActivePosition.Row))
                        m_hasErr = True
                    Else
                        frm.ShikyuKbnDeleteFlg(shtSikyu.ActivePosition.Row) = 1
                        ' Besides the row flag, accepting a removal also sets the parent's
                        ' KyuyoShikyuBiFlg.
                        frm.KyuyoShikyuBiFlg = 1
                    End If
                End If
            Else
                '名称を記憶
                m_deleteMaeShikyuKbnName(shtSikyu.ActivePosition.Row) = NullReplace.NStr(shtSikyu.Controller.GetDBValue(shtSikyu.ActivePosition))
            End If

            If AffermButton.ContainsFocus Then
                frm.MoveNextPage()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    Private Sub txtShoyoKiteiKaisu_ValueChanged(sender As Object, e As EventArgs) Handles txtShoyoKiteiKaisu.ValueChanged
        Try
            ' Nothing and any value below 4 hide the bonus-count group and the bonus
            ' social-insurance selector; for example 3 hides them and 4 shows them.
            If txtShoyoKiteiKaisu.Value IsNot Nothing _
                AndAlso 4 <= CType(txtShoyoKiteiKaisu.Value, Integer) Then
                '賞与規定回数が4回以上の場合は表示する
                grbShoyoKaisuInfo.Visible = True
                lblShoyoShahoChoshu.Visible = True
                cboShoyoShahoChoshuKbn.Visible = True
            Else
                grbShoyoKaisuInfo.Visible = False
                lblShoyoShahoChoshu.Visible = False
                cboShoyoShahoChoshuKbn.Visible = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub optJuminzeiNouhuKbn_CheckedChanged(sender As Object, e As EventArgs) Handles optJuminzeiNouhuKbn2.CheckedChanged
        Try
            ' While loadFlag is False the page is loading or being left, so programmatic changes
            ' show no prompt.
            If loadFlag = False Then
                Exit Sub
            End If

            ' The handler also runs when option 2 is unchecked; only the checked state opens the
            ' dialog.
            If optJuminzeiNouhuKbn2.Checked Then
                Dim gw As New NkyBasicInfoBussinessLogicGW

                Select Case UIUtil.ShowMessage2(CType(UserContext, UserContextData), "Nky_Con_AutoSetShichoson", "", "", "", "", "", "")
                    Case Framework.Data.MessageDialogResult2.Button1
                        '住民税市町村自動セット
                        gw.ResetShainJyuminzeiShichosonCode(CType(UserContext, UserContextData), 0)
                    Case Framework.Data.MessageDialogResult2.Button2
                        'セットしない
                    Case Framework.Data.MessageDialogResult2.Button3
                        '社員リストにて行単位でセット/セットしない
                        gw.ResetShainJyuminzeiShichosonCode(CType(UserContext, UserContextData), 1)
                    Case Framework.Data.MessageDialogResult2.Button4
                        '選択した納付区分を消してこの操作を無効にする
                        optJuminzeiNouhuKbn1.Checked = True
                        optJuminzeiNouhuKbn1.Focus()
                End Select

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '住民税納付区分
    Private Sub txtKyuyoShiharaiDay_Validated(sender As Object, e As EventArgs) Handles txtKyuyoShiharaiDay.Validated
        Try
            ' The resident-tax option state is refreshed after a payment-day edit, as it is after
            ' a payment-category change and on page entry.
            SetoptJyuminChoshuKbnEnabled()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
