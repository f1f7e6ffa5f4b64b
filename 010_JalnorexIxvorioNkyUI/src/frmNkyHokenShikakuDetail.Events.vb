' Event handlers for a detail dialog that shows and edits one insurance category's qualification
' data, held in a shared NkyShainShahoDataHolder. ParmTitle picks the category: Load copies that
' category's acquisition and loss dates into the shared txtShutoku/txtSoshitsu controls, and the
' close button and Closing copy them back under the same title switch. Closing also runs
' GetShahoKbnData to store the tab data loaded by SetShahoKbnData. The check box handlers enable,
' clear or fill dependent inputs, and all of them except the date Validated handlers do nothing
' while m_IsSetData is True. txtSoshitsuFugaitoDate is kept read-only and is unlocked only around
' writes made in code.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyHokenShikakuDetail
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

#Region "定数定義"

    '資格情報（資格取得区分）

#End Region


    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyHokenShikakuDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The caption and the heading both start with ParmTitle, so one dialog serves every
        ' category.
        MyBase.Text = MyDataHolder.ParmTitle & "資格詳細情報"

        lblMainTitle.Text = MyDataHolder.ParmTitle & "資格詳細情報"

        Me.txtShainCode.Text = MyDataHolder.ParmShainCode              ' 社員番号
        Me.lblShainName.Text = MyDataHolder.ParmShainName              ' 社員氏名
        Me.lblBukaName.Text = MyDataHolder.ParmBukaName                ' 部課名

        ' 資格取得区分
        If Me.CONST_1.Equals(MyDataHolder.ParmShikakuShutokuKbn) Then
            ' If ParmShikakuShutokuKbn matches none of CONST_1 to CONST_3, the text box keeps its
            ' previous text. For TITLE_2 the choice made here is replaced again further down.
            Me.txtShikakuShutokuKbn.Text = Me.SHIKAKUSHUTOKUKBN_1
        ElseIf Me.CONST_2.Equals(MyDataHolder.ParmShikakuShutokuKbn) Then
            Me.txtShikakuShutokuKbn.Text = Me.SHIKAKUSHUTOKUKBN_2
        ElseIf Me.CONST_3.Equals(MyDataHolder.ParmShikakuShutokuKbn) Then
            Me.txtShikakuShutokuKbn.Text = Me.SHIKAKUSHUTOKUKBN_3
        End If

        Dim strTitle As String

        strTitle = MyDataHolder.ParmTitle

        ' ParmTitle decides which pair of Parm...Ymd values fills the two shared date controls. An
        ' unmatched title leaves both controls as they were. Each value goes through EditDate, so
        ' a blank string shows as an empty date.
        If Me.TITLE_1.Equals(strTitle) Then
            ' 健保情報
            Me.txtShutoku.DBValue = EditDate(MyDataHolder.ParmKenpoShutokuYmd)
            Me.txtSoshitsu.DBValue = EditDate(MyDataHolder.ParmKenpoSoshitsuYmd)
        ElseIf Me.TITLE_2.Equals(strTitle) Then
            ' 介護情報
            Me.txtShutoku.DBValue = EditDate(MyDataHolder.ParmKaigoShutokuYmd)
            Me.txtSoshitsu.DBValue = EditDate(MyDataHolder.ParmKaigoSoshitsuYmd)

            ' For TITLE_2 the classification text is chosen again. CONST_1 maps to STR_JDOUHANDAN
            ' and CONST_3 maps to STR_CHISHILYUU instead of the values set above, while CONST_2
            ' keeps SHIKAKUSHUTOKUKBN_2.
            If Me.CONST_1.Equals(MyDataHolder.ParmShikakuShutokuKbn) Then
                Me.txtShikakuShutokuKbn.Text = STR_JDOUHANDAN
            ElseIf Me.CONST_2.Equals(MyDataHolder.ParmShikakuShutokuKbn) Then
                Me.txtShikakuShutokuKbn.Text = Me.SHIKAKUSHUTOKUKBN_2
            ElseIf Me.CONST_3.Equals(MyDataHolder.ParmShikakuShutokuKbn) Then
                Me.txtShikakuShutokuKbn.Text = STR_CHISHILYUU
            End If

            ' Only TITLE_2 relabels the two date captions; every other title keeps the labels set
            ' in the designer.
            Me.lblShutoku.Text = Me.LABEL_1
            Me.lblSoshitsu.Text = Me.LABEL_2

        ElseIf Me.TITLE_3.Equals(strTitle) Then
            ' 厚年情報
            Me.txtShutoku.DBValue = EditDate(MyDataHolder.ParmKounenShutokuYmd)
            Me.txtSoshitsu.DBValue = EditDate(MyDataHolder.ParmKounenSoshitsuYmd)
        ElseIf Me.TITLE_4.Equals(strTitle) Then
            ' 基金情報
            Me.txtShutoku.DBValue = EditDate(MyDataHolder.ParmKikinShutokuYmd)
            Me.txtSoshitsu.DBValue = EditDate(MyDataHolder.ParmKikinSoshitsuYmd)
        ElseIf Me.TITLE_5.Equals(strTitle) Then
            ' 雇用保険情報
            Me.txtShutoku.DBValue = EditDate(MyDataHolder.ParmKoyouShutokuYmd)
            Me.txtSoshitsu.DBValue = EditDate(MyDataHolder.ParmKoyouSoshitsuYmd)
        End If

        ' The three lblKoyoSoshitsu labels show only for TITLE_5 when the start year of
        ' FromJigyoNendo is 2020 or earlier. For example, 2020 shows them and 2021 hides them.
        ' Every other title always hides them.
        If Me.TITLE_5.Equals(strTitle) Then
            If (UserContext.Komonsaki.FromJigyoNendo.Year <= 2020) Then
                Me.lblKoyoSoshitsu1.Visible = True
                Me.lblKoyoSoshitsu2.Visible = True
                Me.lblKoyoSoshitsu3.Visible = True
            Else
                Me.lblKoyoSoshitsu1.Visible = False
                Me.lblKoyoSoshitsu2.Visible = False
                Me.lblKoyoSoshitsu3.Visible = False
            End If
            ' mstShahoKbn is hidden only for TITLE_5; this method does not change its visibility
            ' for the other titles.
            Me.mstShahoKbn.Visible = False
        Else
            Me.lblKoyoSoshitsu1.Visible = False
            Me.lblKoyoSoshitsu2.Visible = False
            Me.lblKoyoSoshitsu3.Visible = False
        End If

        '社会保険区分取得タブ情報設定
        SetShahoKbnData()

        'タブ毎に区分によるReadOnly設定を行う
        ' 詳細情報入力画面上部_資格喪失年月日（資格不該当日)
        Me.txtSoshitsuFugaitoDate.cmbEra.BackColor = Color.FromArgb(220, 210, 255)
        Me.txtSoshitsuFugaitoDate.cmbYear.BackColor = Color.FromArgb(220, 210, 255)
        Me.txtSoshitsuFugaitoDate.cmbMonth.BackColor = Color.FromArgb(220, 210, 255)
        Me.txtSoshitsuFugaitoDate.cmbDay.BackColor = Color.FromArgb(220, 210, 255)

        ' とじるボタンへフォーカスを設定する
        Me.btnClose.Select()
    End Sub

    ''' <summary>
    ''' とじる処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' The write-back follows the same title switch as Load, so each title updates only its own
        ' pair of fields in the holder.
        Try
            Dim strTitle As String

            strTitle = MyDataHolder.ParmTitle

            If Me.TITLE_1.Equals(strTitle) Then
                MyDataHolder.ParmKenpoShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKenpoSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            ElseIf Me.TITLE_2.Equals(strTitle) Then
                MyDataHolder.ParmKaigoShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKaigoSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            ElseIf Me.TITLE_3.Equals(strTitle) Then
                MyDataHolder.ParmKounenShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKounenSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            ElseIf Me.TITLE_4.Equals(strTitle) Then
                MyDataHolder.ParmKikinShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKikinSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            ElseIf Me.TITLE_5.Equals(strTitle) Then
                MyDataHolder.ParmKoyouShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKoyouSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            End If

            ' Close raises Closing, which validates, stores the same date pair again and then runs
            ' GetShahoKbnData. The holder is therefore completed there as well.
            Me.Close()
        Catch ex As Exception
            ' If the write-back throws, the error is shown and Close is skipped, so the dialog
            ' stays open.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォーム終了処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyHokenShikakuDetail_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Try
            ' Validate forces the focused control's validation first. Pending Validated handlers,
            ' such as the copy into txtSoshitsuFugaitoDate, then run, and DBValue reflects the
            ' last edit before it is read.
            Me.Validate()

            Dim strTitle As String

            strTitle = MyDataHolder.ParmTitle

            If Me.TITLE_1.Equals(strTitle) Then
                MyDataHolder.ParmKenpoShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKenpoSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            ElseIf Me.TITLE_2.Equals(strTitle) Then
                MyDataHolder.ParmKaigoShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKaigoSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            ElseIf Me.TITLE_3.Equals(strTitle) Then
                MyDataHolder.ParmKounenShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKounenSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            ElseIf Me.TITLE_4.Equals(strTitle) Then
                MyDataHolder.ParmKikinShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKikinSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            ElseIf Me.TITLE_5.Equals(strTitle) Then
                MyDataHolder.ParmKoyouShutokuYmd = NStr(Me.txtShutoku.DBValue)        ' 取得年月日
                MyDataHolder.ParmKoyouSoshitsuYmd = NStr(Me.txtSoshitsu.DBValue)      ' 資格喪失年月日
            End If
            'タグに紐づく情報をDataholderに再設定する
            GetShahoKbnData()
        Catch ex As Exception
            ' Errors are only reported and e.Cancel is never set, so the form still closes.
            ' Whatever was written to the holder before the exception stays there.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' DataHolder
    ''' </summary>
    ''' <remarks></remarks>
    Private Shadows Property MyDataHolder As NkyShainShahoDataHolder
        Get
            ' The base DataHolder is cast on every access and throws InvalidCastException if it
            ' holds another type. The setter writes through to the base property, so both names
            ' refer to one object.
            Return CType(DataHolder, NkyShainShahoDataHolder)
        End Get

        Set(value As NkyShainShahoDataHolder)
            DataHolder = value
        End Set
    End Property

    ''' <summary>
    ''' 日付設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Function EditDate(dte As String) As Object
        ' A blank or whitespace-only string becomes DBNull so the date control shows empty; for
        ' example "   " gives DBNull. Any other string is returned exactly as given, including
        ' trailing spaces.
        If String.Empty.Equals(dte.TrimEnd) Then
            Return DBNull.Value
        End If

        Return dte
    End Function

    ''' <summary>
    ''' （任意）短時間勤労者フラグ チェックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkShutokuShortTimeKbn_CheckedChanged(sender As Object, e As EventArgs) Handles chkGeppenShortTimeKbn.CheckedChanged, chkSanteiShortTimeKbn.CheckedChanged, chkShutokuShortTimeKbn.CheckedChanged
        ' One handler serves three check boxes. While m_IsSetData is True, changes made by code
        ' are ignored, so loading data does not trigger SetShortTimeKbn.
        If m_IsSetData Then
            Return
        End If

        Try
            ' sender is whichever of the three boxes changed, and its own Checked state is passed
            ' to SetShortTimeKbn.
            Dim blnChk As Boolean = (CType(sender, JalnorexCheckEditor)).Checked
            SetShortTimeKbn(blnChk)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#Region "資格変更イベント - 喪失情報"

    ''' <summary>
    ''' 喪失情報_退職　チェック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkSoshitsuTaishokuKbn_CheckedChanged(sender As Object, e As EventArgs) Handles chkSoshitsuTaishokuKbn.CheckedChanged
        ' Skipped while m_IsSetData is True, so setting the box from data neither clears dates nor
        ' unchecks the death box.
        If m_IsSetData Then
            Return
        End If

        Try
            If chkSoshitsuTaishokuKbn.Checked Then
                'チェック場合、入力項目をEnableとする
                Me.txtSoshitsuTaishokuDate.Enabled = True       ' 喪失(退職)年月日

                ' 死亡にチェックがある場合は外す
                If chkSoshitsuShiboKbn.Checked Then
                    ' Unchecking here raises chkSoshitsuShiboKbn_CheckedChanged with Checked
                    ' False. That handler clears and disables the death date and clears
                    ' txtSoshitsuFugaitoDate, so retirement and death are never both left checked
                    ' by user action.
                    chkSoshitsuShiboKbn.Checked = False
                End If
            Else
                ' 退職時に入力した年月日クリア
                Me.txtSoshitsuTaishokuDate.DBValue = DBNull.Value
                ' The date is cleared before it is disabled, so no stale retirement date stays
                ' stored in a control the user can no longer edit.
                Me.txtSoshitsuTaishokuDate.Enabled = False

                'ReadOnly解除して、資格喪失（該当）クリア
                Call Me.SetSoshitsuFugaitoDateReadOnly(False)
                ' txtSoshitsuFugaitoDate is normally read-only. Its lock is lifted only for this
                ' clearing write and set again straight after.
                Me.txtSoshitsuFugaitoDate.DBValue = DBNull.Value
                Call Me.SetSoshitsuFugaitoDateReadOnly(True)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 喪失情報_死亡　チェック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkSoshitsuShiboKbn_CheckedChanged(sender As Object, e As EventArgs) Handles chkSoshitsuShiboKbn.CheckedChanged

        Try
            If m_IsSetData Then
                Return
            End If

            If Me.chkSoshitsuShiboKbn.Checked Then
                'チェックされる場合、入力項目をEnableとする
                Me.txtSoshitsuShiboDate.Enabled = True      ' 喪失(死亡)年月日

                ' 退職にチェックがある場合は外す
                If Me.chkSoshitsuTaishokuKbn.Checked Then
                    ' This mirrors the retirement handler: unchecking retirement runs its handler,
                    ' which clears the retirement date and txtSoshitsuFugaitoDate.
                    Me.chkSoshitsuTaishokuKbn.Checked = False
                End If
            Else
                ' 死亡時に入力した年月日クリア
                Me.txtSoshitsuShiboDate.DBValue = DBNull.Value
                ' The death date is cleared and then disabled, in the same order as in the
                ' retirement handler.
                Me.txtSoshitsuShiboDate.Enabled = False

                'ReadOnly解除して、資格喪失（該当）クリア
                Call Me.SetSoshitsuFugaitoDateReadOnly(False)
                Me.txtSoshitsuFugaitoDate.DBValue = DBNull.Value
                Call Me.SetSoshitsuFugaitoDateReadOnly(True)

            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 喪失情報_退職（年月日)　イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSoshitsuTaishokuDate_Validated(sender As Object, e As EventArgs) Handles txtSoshitsuTaishokuDate.Validated

        ' 資格喪失(該当)に反映するのは 退職(70歳)・退職の日付が変わったときだけ
        If Not Me.chkSoshitsuAge70Kbn.Checked Then
            ' The loss date follows the retirement date only while chkSoshitsuAge70Kbn is checked.
            ' Otherwise an edit stays in the retirement field alone.
            Return
        End If

        Try
            'ReadOnly解除して、資格喪失（該当）に値を代入する
            Call Me.SetSoshitsuFugaitoDateReadOnly(False)
            ' This copies the value as it stands after validation, so an empty retirement date
            ' also empties the loss date.
            Me.txtSoshitsuFugaitoDate.DBValue = Me.txtSoshitsuTaishokuDate.DBValue

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Finally restores read-only even if the assignment throws, so the loss date never
            ' stays editable.
            Call Me.SetSoshitsuFugaitoDateReadOnly(True)
        End Try

    End Sub

    ''' <summary>
    ''' 喪失情報_死亡（年月日)　イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSoshitsuShiboDate_Validated(sender As Object, e As EventArgs) Handles txtSoshitsuShiboDate.Validated

        ' 資格喪失(該当)に反映するのは 死亡(70歳)・死亡の日付が変わったときだけ
        If Not Me.chkSoshitsuAge70Kbn.Checked Then
            Return
        End If

        Try
            'ReadOnly解除して、資格喪失（該当）に値を代入する
            Call Me.SetSoshitsuFugaitoDateReadOnly(False)
            ' This has the same rule as the retirement date, but the loss date is taken from the
            ' death date.
            Me.txtSoshitsuFugaitoDate.DBValue = Me.txtSoshitsuShiboDate.DBValue

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Finally relocks the loss date on success and on failure alike.
            Call Me.SetSoshitsuFugaitoDateReadOnly(True)
        End Try
    End Sub

    ''' <summary>
    ''' 資格喪失_70歳到達　チェック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkSoshitsuAge70Kbn_CheckedChanged(sender As Object, e As EventArgs) Handles chkSoshitsuAge70Kbn.CheckedChanged
        If m_IsSetData Then
            Return
        End If

        Try
            'ReadOnly解除して、資格喪失（該当）に退職・死亡のどちらかの年月日を設定
            Call Me.SetSoshitsuFugaitoDateReadOnly(False)
            ' Each Return inside this Try still runs Finally, so the loss date is relocked on
            ' every exit. With neither retirement nor death checked, the loss date is emptied
            ' whatever the state of the 70 box.
            If Not Me.chkSoshitsuTaishokuKbn.Checked AndAlso Me.chkSoshitsuShiboKbn.Checked = False Then
                '退職・死亡区分のいずれもチェックされていない場合は年月日をクリアして処理を抜ける
                Me.txtSoshitsuFugaitoDate.DBValue = DBNull.Value
                Return
            End If
            If chkSoshitsuAge70Kbn.Checked = False Then
                '退職・死亡年月日をクリアして処理終了
                Me.txtSoshitsuFugaitoDate.DBValue = DBNull.Value
                Return
            End If
            '資格喪失(70歳到達）区分にチェックが入ってたら
            If Me.chkSoshitsuAge70Kbn.Checked = True Then
                ' Example: retirement checked with date D, then the 70 box is checked, so the loss
                ' date becomes D. Retirement is tested first. The handlers keep only one of the
                ' two boxes checked, so normally just one branch applies.
                If Me.chkSoshitsuTaishokuKbn.Checked Then
                    Me.txtSoshitsuFugaitoDate.DBValue = Me.txtSoshitsuTaishokuDate.DBValue
                ElseIf Me.chkSoshitsuShiboKbn.Checked Then
                    Me.txtSoshitsuFugaitoDate.DBValue = Me.txtSoshitsuShiboDate.DBValue
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '喪失(該当日)をReadOnlyにする
            Call Me.SetSoshitsuFugaitoDateReadOnly(True)
        End Try
    End Sub

#End Region


#Region "資格変更イベント - 算定情報"

    ''' <summary>
    ''' 算定情報_70才到達　イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkSanteiAge70Kbn_CheckedChanged(sender As Object, e As EventArgs) Handles chkSanteiAge70Kbn.CheckedChanged
        If m_IsSetData Then
            Return
        End If

        Try
            ' The two base-calculation month fields are usable only while the 70 box in this tab
            ' is checked.
            If chkSanteiAge70Kbn.Checked Then
                'チェックされる場合、算定基礎対象月をEnableとする
                Me.txtSanteiSanteiMonth1.Enabled = True
                Me.txtSanteiSanteiMonth2.Enabled = True

            Else
                ' 算定基礎対象月をクリア
                Me.txtSanteiSanteiMonth1.DBValue = DBNull.Value
                ' Both months are cleared before being disabled, so unchecking leaves no months
                ' behind.
                Me.txtSanteiSanteiMonth2.DBValue = DBNull.Value
                Me.txtSanteiSanteiMonth1.Enabled = False
                Me.txtSanteiSanteiMonth2.Enabled = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 算定情報_算定基礎対象月１　イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSanteiSanteiMonth1_Validated(sender As Object, e As EventArgs) Handles txtSanteiSanteiMonth1.Validated
        Try
            ' If month 1 becomes 5, month 2 is set to 6. Any other value, for example 7, clears
            ' month 2, which overwrites whatever the user had entered there.
            If Decimal.Compare(Me.txtSanteiSanteiMonth1.CalculateValue, 5D) = 0 Then
                Me.txtSanteiSanteiMonth2.DBValue = 6D
            Else
                Me.txtSanteiSanteiMonth2.DBValue = DBNull.Value
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region



#Region "資格変更イベント - 所得登録"

    ''' <summary>
    ''' 所得情報登録_昇降給月変有　チェック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkShoyoShoyoGassanKbn_CheckedChanged(sender As Object, e As EventArgs) Handles chkShoyoShoyoGassanKbn.CheckedChanged
        If m_IsSetData Then
            Return
        End If

        Try
            If chkShoyoShoyoGassanKbn.Checked Then
                'チェックされる場合、所得情報登録_支払基礎開始年月日をEnableとする
                Me.txtShoyoFirstDate.Enabled = True      ' 所得情報登録_支払基礎開始年月日

                ' 第１回の支給日が存在する場合に、その「支給日」を転記する
                Dim rowNkyShainShoyoShikyubi() As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow = DirectCast( _
                    MyDataHolder.ParmNkyShainShoyoShikyubi.M_NkyShainShoyoShikyubi.Select("Kai = 1"), _
                    NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow())

                ' Select("Kai = 1") returns the schedule rows for the first payment. When there
                ' are none, the date field stays enabled but unfilled. When there are several,
                ' only the first row is used.
                If Not (0 < rowNkyShainShoyoShikyubi.Length) Then
                    Return
                End If

                ' The payment date of the first matching row is copied into the start date; the
                ' user can still change it because the field is now enabled.
                txtShoyoFirstDate.DBValue = rowNkyShainShoyoShikyubi(0).NShikyubi
            Else
                ' 年月日をクリア、入力項目を非Enableとする
                Me.txtShoyoFirstDate.DBValue = DBNull.Value
                ' The date is cleared first, then disabled, so unchecking the box removes any
                ' copied or typed start date.
                Me.txtShoyoFirstDate.Enabled = False      ' 所得情報登録_支払基礎開始年月日
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

End Class
