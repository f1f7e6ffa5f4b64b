' Lets the user change the company pay date of each pay category for one month (KyuyoShoyoKbn "0")
' or one round ("1"). When the employee panel is shown, it also edits that employee's own pay date
' for the same month or round. Initiarize loads the data through the gateway, fills the category
' combo and records every starting date in m_DefaultShikyubi. The combo handler and the Closing
' handler write the edited month and day back into the loaded rows. Only the OK button sets
' m_SaveFlg; the Closing handler then validates, compares the rows with m_DefaultShikyubi, saves
' through the gateway and asks how the detail rows should be updated. While overwrite mode is off,
' the employee date follows the company date of the employee's own category.
Option Strict On
Option Explicit On
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Infragistics.Win
''' <summary>
''' 【frmNkyShikyubiInput】支給日インプットシートフォームクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.1.0")> _
Partial Public Class frmNkyShikyubiInput
    Inherits FormBase

#Region "定数定義"
    ''' <summary>給与</summary>
    Private Const KYUYO As String = "0"
    ''' <summary>賞与</summary>
    Private Const SHOYO As String = "1"
    ''' <summary>個別支給日</summary>
    Private Const Kobetsu As String = "KobetsuShikyubi"
    ''' <summary>個別支給日区分</summary>
    Private Const KobetsuKbn As String = "KobetsuShikyubiKbn"
    ''' <summary>給与支給月</summary>
    Private Const KyuyoShikyuTsuki As String = "給与支給月"
    ''' <summary>賞与支給回</summary>
    Private Const ShoyoShikyuKai As String = "賞与支給回"
#End Region

#Region "メンバ変数"
    ''' <summary>支給日入力データ</summary>
    Private m_NkyShikyubiInputData As New NkyShikyubiInputResultData

    ''' <summary>管理ID</summary>
    Private m_KanriID As Integer = 0
    ''' <summary>デフォルト支給日</summary>
    ''' <remarks>一括変更の際に使用。</remarks>
    Private m_DefaultShikyubi As New Hashtable

    ''' <summary>ロードフラグ</summary>
    Private m_LoadFlg As Boolean = False

    ''' <summary>個別支給日上書きフラグ</summary>
    Private m_IsKobetsuShikyubiOverWrite As Boolean = False

    ''' <summary>
    ''' Date the employee boxes fall back to whenever overwrite is off. It is the company date of
    ''' the employee's category, or the stored employee date when the employee has a TaishokuYmd,
    ''' and TenkiShikyubi refreshes it from the company boxes.
    ''' </summary>
    Private m_RendoKobetsuShikyubi As Date
    ''' <summary>
    ''' ShikyuKbnID whose dates are in the company boxes. Only SetKaishaShikyubi sets it, so during
    ''' a combo change it still names the category being left when GetKaishaShikyubi runs.
    ''' </summary>
    Private m_CurrentShikyuKbn As Integer
    ''' <summary>
    ''' Raised while CheckDate puts the combo back to m_CurrentShikyuKbn, so the
    ''' SelectedIndexChanged handler ignores that reset.
    ''' </summary>
    Private m_ModoshiFlg As Boolean = False
    ''' <summary>
    ''' Set only by the OK button. The Closing handler saves nothing unless it is True, and clears
    ''' it when validation keeps the form open.
    ''' </summary>
    Private m_SaveFlg As Boolean = False
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' [プロパティ]支給日入力ホルダー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property ShikyubiInputDataHolder As NkyShikyubiInputDataHolder
        Get
            ' Casts the framework holder on every use, so the caller must supply an
            ' NkyShikyubiInputDataHolder or each access throws.
            Return CType(DataHolder, NkyShikyubiInputDataHolder)
        End Get
    End Property

    ''' <summary>
    ''' [プロパティ]親ユーザーコンテキストデータ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property ParentUserContext As NkyUserContextData
        Get
            ' User context of the opening form; every gateway call and message on this form is
            ' made with it.
            Return CType(DataHolder, NkyShikyubiInputDataHolder).ParentForm.UserContext
        End Get
    End Property

    ''' <summary>
    ''' [プロパティ]個別支給日上書きフラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property IsKobetsuShikyubiOverWrite() As Boolean
        Get
            Return m_IsKobetsuShikyubiOverWrite
        End Get
        Set(ByVal value As Boolean)
            ' Keeps the flag, both employee boxes and the employee calendar button in one state.
            ' Turning it off also snaps the boxes back to m_RendoKobetsuShikyubi: a typed 6/30
            ' becomes 5/25 again when the linked date is 25 May.
            m_IsKobetsuShikyubiOverWrite = value
            ' 上書き可否
            Me.txtShainShikyubiMonth.IsOverWrite = value
            Me.txtShainShikyubiDay.IsOverWrite = value
            Me.btnShainShikyubiCalendar.Enabled = value
            ' 上書き不能で値の変更があった場合は値を元に戻す
            If Not value Then
                Me.txtShainShikyubiMonth.DBValue = m_RendoKobetsuShikyubi.Month
                Me.txtShainShikyubiDay.DBValue = m_RendoKobetsuShikyubi.Day
            End If
        End Set
    End Property
#End Region

#Region "イベントプロシージャ"
    ''' <summary>
    ''' Loadイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShikyubiInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' While m_LoadFlg is True, the combo handler only fills the company boxes from the
            ' selected category, because they hold nothing to write back yet.
            m_LoadFlg = True
            Initiarize()
            m_LoadFlg = False
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロースイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShikyubiInput_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            Dim sv As New NkyShikyubiInputBusinessLogicGW

            Dim shikyubiFlg As Boolean = False
            Dim shainshikyubiFlg As Boolean = False
            Dim kobetsuShikyubi As Date = Nothing

            ' Cancel, and any close not started by OK, leaves without validating or saving.
            If Not m_SaveFlg Then
                Return
            End If
            ' A failed check cancels the close and clears m_SaveFlg, so the user stays on the form
            ' and must press OK again. CheckDate has already shown the message and marked the
            ' boxes.
            If Not CheckDate(Me.txtShikyubiMonth, Me.txtShikyubiDay) Then
                m_SaveFlg = False
                e.Cancel = True
                Return
            End If
            If Me.pnlShainInfo.Visible Then
                If Not CheckDate(Me.txtShainShikyubiMonth, Me.txtShainShikyubiDay) Then
                    m_SaveFlg = False
                    e.Cancel = True
                    Return
                End If
            End If
            ' Writes the company boxes into the row of the current category. Rows of categories
            ' left earlier were written when the combo changed, so every company row now holds its
            ' edited date.
            Call GetKaishaShikyubi()

            If Me.pnlShainInfo.Visible Then
                ' kobetsuShikyubi keeps the default Date value when no employee panel is shown,
                ' and that value is still stored in the holder if the user answers Yes.
                kobetsuShikyubi = GetKobetsuShikyubi()
            End If

            ' 会社支給日変更フラグ
            shikyubiFlg = CheckShikyubiChange(False)

            ' Company dates are saved, then the matching Ikkatsu call for the same month (給与) or
            ' round (賞与) runs. Both happen before the question below, so the answer only decides
            ' how the detail rows are updated.
            If shikyubiFlg Then
                sv.SetShikyubiData(ParentUserContext, m_NkyShikyubiInputData, ShikyubiInputDataHolder.KyuyoShoyoKbn)
                'データの更新
                If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then         '給与
                    '同一月の給与一括更新
                    sv.IkkatsuUpdateShainKyuyoShikyubi(ParentUserContext, ShikyubiInputDataHolder.Tsuki, m_KanriID)
                ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then     '賞与
                    '同一回の賞与一括更新
                    sv.IkkatsuUpdateShainShoyoShikyubi(ParentUserContext, ShikyubiInputDataHolder.Kai, m_KanriID)
                End If
            End If

            If Me.pnlShainInfo.Visible Then
                shainshikyubiFlg = CheckShikyubiChange(True)
            Else
                shainshikyubiFlg = False
            End If

            ' The employee row is saved when its date changed or when the overwrite flag differs
            ' from the loaded ShikyubiKbn, so toggling overwrite alone is still stored.
            If shainshikyubiFlg OrElse
                ((Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(m_DefaultShikyubi(KobetsuKbn)) <> Me.IsKobetsuShikyubiOverWrite)) Then
                sv.SetShainShikyubiData(ParentUserContext, m_NkyShikyubiInputData, ShikyubiInputDataHolder.KyuyoShoyoKbn, m_KanriID)
            End If

            If shikyubiFlg OrElse shainshikyubiFlg Then
                ' sid keeps its default, DialogResult.None, when DisprayType is neither "0" nor
                ' "1", and that case takes the No branch.
                Dim sid As DialogResult
                If ShikyubiInputDataHolder.DisprayType.Equals("0") Then
                    sid = ShowMessage(ParentUserContext, "Nky_Con_ShikyubiChange")
                ElseIf ShikyubiInputDataHolder.DisprayType.Equals("1") Then
                    sid = ShowMessage(ParentUserContext, "Nky_Con_ShikyubiChange2")
                End If
                'メニュー画面へ戻る
                If sid = Windows.Forms.DialogResult.Yes Then

                    ' Yes marks the holder as changed and passes False as the last argument of the
                    ' company detail update. Detail rows of this employee then get the new
                    ' individual date.
                    ShikyubiInputDataHolder.IsShikyubiChanged = True

                    If shikyubiFlg Then
                        '同一月(回)の給与(賞与)明細支給日一括更新
                        If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then         '給与                               
                            sv.IkkatsuUpdateKyuyoMeisaiShikyubi(ParentUserContext, ShikyubiInputDataHolder.Tsuki, m_KanriID, False)
                        ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then     '賞与
                            sv.IkkatsuUpdateShoyoMeisaiShikyubi(ParentUserContext, ShikyubiInputDataHolder.Kai, m_KanriID, False)
                        End If
                    End If

                    '日付変更適用部分別途 
                    If shainshikyubiFlg Then
                        sv.UpdateMeisaiShikyubi(ParentUserContext, ShikyubiInputDataHolder.KyuyoShoyoKbn, ShikyubiInputDataHolder.Tsuki, ShikyubiInputDataHolder.Kai, m_KanriID, kobetsuShikyubi)
                    End If
                    ' The holder receives the employee date of this edit, or the default Date
                    ' value when no employee was shown.
                    ShikyubiInputDataHolder.Shikyubi = kobetsuShikyubi
                Else
                    ' Any answer other than Yes marks the holder unchanged. The company detail
                    ' update still runs, now with True as last argument, and no employee detail
                    ' update is made.
                    ShikyubiInputDataHolder.IsShikyubiChanged = False
                    If shikyubiFlg Then
                        '同一月(回)の給与(賞与)明細支給日一括更新
                        If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then         '給与                               
                            sv.IkkatsuUpdateKyuyoMeisaiShikyubi(ParentUserContext, ShikyubiInputDataHolder.Tsuki, m_KanriID, True)
                        ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then     '賞与
                            sv.IkkatsuUpdateShoyoMeisaiShikyubi(ParentUserContext, ShikyubiInputDataHolder.Kai, m_KanriID, True)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' キャンセルボタンClickイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Closes without setting m_SaveFlg, so the Closing handler returns at once.
            Call CloseMe()
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Saving happens only in the Closing handler, which checks this flag, so the flag must
            ' be set before closing.
            m_SaveFlg = True
            CloseMe()
        Catch ex As Exception
            ShowErrorMessage("OKボタン押下時の処理でエラーが発生しました。")
        End Try
    End Sub

    ''' <summary>
    ''' 支給区分コンボボックスインデックス変更イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub cboShikyuKbn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShikyuKbn.SelectedIndexChanged
        Try
            ' Ignores the reset made by CheckDate itself.
            If m_ModoshiFlg Then
                Return
            End If
            ' Outside loading, the dates of the category being left are checked and written to its
            ' row before the new category is shown. GetKaishaShikyubi still sees the old
            ' m_CurrentShikyuKbn because SetKaishaShikyubi changes it afterwards. On a failed
            ' check this returns, and CheckDate has already put the combo back.
            If Not m_LoadFlg Then
                If Not CheckDate(Me.txtShikyubiMonth, Me.txtShikyubiDay) Then
                    Return
                End If
                Call GetKaishaShikyubi()
            End If
            Call SetKaishaShikyubi()
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 会社支給日Validateイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub txtKaishaShikyubi_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShikyubiMonth.Validated, txtShikyubiDay.Validated
        Try
            ' Each edit of the company month or day may carry over to the employee boxes through
            ' TenkiShikyubi.
            Call Me.TenkiShikyubi()
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーボタンClickイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnShikyubiCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShikyubiCalendar.Click
        Try
            ' Copies only the picked month and day. The picked year is dropped because every save
            ' rebuilds the date with the start year of FromJigyoNendo.
            Me.txtShikyubiMonth.DBValue = Me.btnShikyubiCalendar.Value.Month
            Me.txtShikyubiDay.DBValue = Me.btnShikyubiCalendar.Value.Day
            Call Me.TenkiShikyubi()
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーボタンValueChangedイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnShikyubiCalendar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShikyubiCalendar.ValueChanged
        Try
            ' Repeats the Click handler's copy and carry-over on every value change.
            Me.txtShikyubiMonth.DBValue = Me.btnShikyubiCalendar.Value.Month
            Me.txtShikyubiDay.DBValue = Me.btnShikyubiCalendar.Value.Day
            Call Me.TenkiShikyubi()
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーボタンGotFocusイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnShikyubiCalendar_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShikyubiCalendar.GotFocus
        Try
            ' Seeds the calendar before use. The year is always the start year of FromJigyoNendo,
            ' and a month or day that reads 0 is taken from the selected category's starting date.
            Dim year As Integer = CType(ParentUserContext, NkyUserContextData).Komonsaki.FromJigyoNendo.Year
            Dim month As Integer = NullReplace.NInt(Me.txtShikyubiMonth.DBValue)
            Dim day As Integer = NullReplace.NInt(Me.txtShikyubiDay.DBValue)
            If month = 0 Then
                month = CDate(Me.m_DefaultShikyubi(NullReplace.NStr(CType(Me.cboShikyuKbn.SelectedItem, ComboItem).Value))).Month
            End If
            If day = 0 Then
                day = CDate(Me.m_DefaultShikyubi(NullReplace.NStr(CType(Me.cboShikyuKbn.SelectedItem, ComboItem).Value))).Day
            End If
            ' Clamps the day to the month's length: year 2023, month 2, day 31 gives DaysInMonth
            ' 28, so the calendar shows 2023/2/28.
            If DateTime.DaysInMonth(year, month) < day Then
                day = DateTime.DaysInMonth(year, month)
            End If
            Me.btnShikyubiCalendar.DBValue = DateValue(String.Format("{0}/{1}/{2}", year, month, day))
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 個別支給日カレンダーボタンClickイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnShainShikyubiCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShainShikyubiCalendar.Click
        Try
            ' Only the employee boxes change; unlike the company calendar, nothing is carried on.
            Me.txtShainShikyubiMonth.DBValue = Me.btnShainShikyubiCalendar.Value.Month
            Me.txtShainShikyubiDay.DBValue = Me.btnShainShikyubiCalendar.Value.Day
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 個別支給日カレンダーボタンValueChangedイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnShainShikyubiCalendar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShainShikyubiCalendar.ValueChanged
        Try
            Me.txtShainShikyubiMonth.DBValue = Me.btnShainShikyubiCalendar.Value.Month
            Me.txtShainShikyubiDay.DBValue = Me.btnShainShikyubiCalendar.Value.Day
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 個別支給日カレンダーボタンGotFocusイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnShainShikyubiCalendar_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShainShikyubiCalendar.GotFocus
        Try
            ' Same seeding as the company calendar, but it uses the employee boxes and the
            ' employee starting date stored under Kobetsu.
            Dim year As Integer = CType(ParentUserContext, NkyUserContextData).Komonsaki.FromJigyoNendo.Year
            Dim month As Integer = NullReplace.NInt(Me.txtShainShikyubiMonth.DBValue)
            Dim day As Integer = NullReplace.NInt(Me.txtShainShikyubiDay.DBValue)
            If month = 0 Then
                month = CDate(Me.m_DefaultShikyubi(Kobetsu)).Month
            End If
            If day = 0 Then
                day = CDate(Me.m_DefaultShikyubi(Kobetsu)).Day
            End If
            If DateTime.DaysInMonth(year, month) < day Then
                day = DateTime.DaysInMonth(year, month)
            End If
            Me.btnShainShikyubiCalendar.DBValue = DateValue(String.Format("{0}/{1}/{2}", year, month, day))
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' frmNkyShikyubiInputのKeyDownイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub frmNkyShikyubiInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' F5 in either employee box flips overwrite mode for both boxes through the property
            ' setter.
            If e.KeyCode = Keys.F5 Then
                Select Case Me.ActiveControl.Name
                    Case Me.txtShainShikyubiMonth.Name, Me.txtShainShikyubiDay.Name
                        '上書/挿入モード切り替え
                        Me.IsKobetsuShikyubiOverWrite = Not Me.IsKobetsuShikyubiOverWrite
                End Select
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 上書き可　月コントロール
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtShainShikyubiMonth_OverWriteCheckedChanged() Handles txtShainShikyubiMonth.OverWriteCheckedChanged
        Try
            ' The setter writes IsOverWrite on both boxes, which can raise this event again.
            ' Returning when the values already match ends that loop.
            If Me.txtShainShikyubiMonth.IsOverWrite = Me.IsKobetsuShikyubiOverWrite Then
                Return
            End If
            '上書きフラグの変更
            Me.IsKobetsuShikyubiOverWrite = Me.txtShainShikyubiMonth.IsOverWrite
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 上書き可　日コントロール
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtShainShikyubiDay_OverWriteCheckedChanged() Handles txtShainShikyubiDay.OverWriteCheckedChanged
        Try
            ' Mirror of the month handler, for the day box.
            If Me.txtShainShikyubiDay.IsOverWrite = Me.IsKobetsuShikyubiOverWrite Then
                Return
            End If
            '上書きフラグの変更
            Me.IsKobetsuShikyubiOverWrite = Me.txtShainShikyubiDay.IsOverWrite
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "privateメソッド"

    ''' <summary>
    ''' 画面初期処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initiarize()
        Dim sv As New NkyShikyubiInputBusinessLogicGW
        Dim cbi As ComboItem
        Dim filterString As String
        Dim orgData() As DataRow

        ' Stays -1 when no editable employee is shown. The combo loop sets m_RendoKobetsuShikyubi
        ' only for the category ID equal to it.
        Dim shainShikyuKbnID As Integer = -1

        ' The labels show the month for 給与 or the round for 賞与, padded to two characters, so 4
        ' becomes " 4月".
        If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
            lblShikyuTsukiTitle.Text = KyuyoShikyuTsuki
            lblShikyuTsuki.Text = String.Format("{0}月", ShikyubiInputDataHolder.Tsuki.ToString.PadLeft(2))
        ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
            lblShikyuTsukiTitle.Text = ShoyoShikyuKai
            lblShikyuTsuki.Text = String.Format("{0}回", ShikyubiInputDataHolder.Kai.ToString.PadLeft(2))
        End If
        ' From here on, the panel's visibility decides whether an employee date is edited. It is
        ' hidden when there is no employee, and also hidden when the holder is locked, though the
        ' KanriID is then kept.
        If IsNothing(ShikyubiInputDataHolder.NkyShainInfo) Then
            Me.pnlShainInfo.Visible = False
            m_KanriID = 0
        Else
            If ShikyubiInputDataHolder.IsLocked Then
                Me.pnlShainInfo.Visible = False
                m_KanriID = ShikyubiInputDataHolder.NkyShainInfo.M_NkyShainInfo(0).KanriID
            Else
                With ShikyubiInputDataHolder.NkyShainInfo.M_NkyShainInfo(0)
                    Me.m_KanriID = .KanriID
                    Me.txtShainCode.DBValue = .ShainCode
                    Me.lblShainName.Text = .ShainName
                    shainShikyuKbnID = .ShikyuKbnID
                End With
            End If
        End If

        '画面表示データ取得
        Me.m_NkyShikyubiInputData = sv.GetData(ParentUserContext, ShikyubiInputDataHolder.KyuyoShoyoKbn, pnlShainInfo.Visible, m_KanriID)

        ' コンボクリア      
        Me.cboShikyuKbn.Clear()

        '支給区分コンボセット
        For Each shikyukbn As NkyShikyuKbnData.M_NkyShikyuKbnRow In m_NkyShikyubiInputData.NkyShikyuKbnData.M_NkyShikyuKbn.Select("TRIM(ISNULL(ShikyuKbnName,'')) <> ''")
            ' Only categories with a non-blank name are offered, each matched to its company date
            ' row for this month and round. The first match is used, so one must exist.
            filterString = String.Format("ShikyuKbnID = {0} AND Tsuki = {1} AND Kai = {2}", shikyukbn.ShikyuKbnID, ShikyubiInputDataHolder.Tsuki, ShikyubiInputDataHolder.Kai)
            'フィルターの設定
            If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
                '給与
                orgData = m_NkyShikyubiInputData.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(filterString)
            ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
                '賞与
                orgData = m_NkyShikyubiInputData.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(filterString)
            End If

            ' A category whose date is null gets no combo item and no m_DefaultShikyubi entry.
            ' Every later lookup by category ID relies on the category having been added here.
            If Not IsDBNull(orgData(0).Item("Shikyubi")) Then

                ' コンボボックスアイテム生成      
                cbi = New ComboItem()

                cbi.Content = shikyukbn.ShikyuKbnName
                cbi.Value = shikyukbn.ShikyuKbnID
                Me.cboShikyuKbn.Items.Add(cbi)

                ' Starting dates are keyed by the ID as a string, the same form CheckDate and the
                ' calendar handlers use to read them. Hashtable.Add throws on a repeated key.
                m_DefaultShikyubi.Add(NullReplace.NStr(shikyukbn.ShikyuKbnID), CDate(orgData(0).Item("Shikyubi")))
                ' The company date of the employee's own category becomes the linked date used
                ' when overwrite is off.
                If shainShikyuKbnID = shikyukbn.ShikyuKbnID Then
                    m_RendoKobetsuShikyubi = CDate(orgData(0).Item("Shikyubi"))
                End If
            End If
        Next
        ' 最初のアイテムを選択
        Me.cboShikyuKbn.SelectedIndex = 0

        ' Employee rows are filtered by month and round only, with no category.
        If Me.pnlShainInfo.Visible Then
            filterString = String.Format("Tsuki = {0} AND Kai = {1}", ShikyubiInputDataHolder.Tsuki, ShikyubiInputDataHolder.Kai)

            'フィルターの設定
            If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
                '給与
                orgData = m_NkyShikyubiInputData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Select(filterString)
            ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
                '賞与
                orgData = m_NkyShikyubiInputData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Select(filterString)
            End If

            ' Kobetsu holds the loaded employee date and KobetsuKbn the loaded overwrite flag; the
            ' Closing handler compares against both.
            m_DefaultShikyubi.Add(Kobetsu, CDate(orgData(0).Item("Shikyubi")))
            m_DefaultShikyubi.Add(KobetsuKbn, NullReplace.NBool(orgData(0).Item("ShikyubiKbn")))

            ' For an employee with a TaishokuYmd, the linked date is the stored employee date.
            ' TenkiShikyubi never changes it, because CheckTenkiJoken is False for such an
            ' employee.
            If Not ShikyubiInputDataHolder.NkyShainInfo.M_NkyShainInfo(0).IsTaishokuYmdNull Then
                m_RendoKobetsuShikyubi = CDate(orgData(0).Item("Shikyubi"))
            End If

            Me.txtShainShikyubiMonth.DBValue = CDate(orgData(0).Item("Shikyubi")).Month
            Me.txtShainShikyubiDay.DBValue = CDate(orgData(0).Item("Shikyubi")).Day

            ' Applied after the boxes are filled. With the flag off, the setter replaces them with
            ' m_RendoKobetsuShikyubi, so the linked date is shown rather than the stored one.
            Me.IsKobetsuShikyubiOverWrite = NullReplace.NBool(orgData(0).Item("ShikyubiKbn"))
        Else
            ' With no editable employee, one warning label is shown, chosen by the opener's
            ' FormID; other IDs leave the labels unchanged.
            Select Case ShikyubiInputDataHolder.ParentForm.FormID
                Case "frmNkyInputSheet"
                    Me.lblKyuyoWarning.Visible = True
                    Me.lblShoyoWarning.Visible = False
                    Me.lblAmanoWarning.Visible = False
                Case "frmNkyShoyoInputSheet"
                    Me.lblKyuyoWarning.Visible = False
                    Me.lblShoyoWarning.Visible = True
                    Me.lblAmanoWarning.Visible = False
                Case "frmNkyAmanoImport"
                    Me.lblKyuyoWarning.Visible = False
                    Me.lblShoyoWarning.Visible = False
                    Me.lblAmanoWarning.Visible = True
            End Select
        End If
        Me.txtShikyubiMonth.Select()
    End Sub

    ''' <summary>
    ''' 会社支給日をセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKaishaShikyubi()
        Dim orgData() As DataRow
        Dim filterString As String
        Dim kaishaShikyubi As Date
        ' Records the newly selected category before loading its row; GetKaishaShikyubi later
        ' writes to the row this value names.
        m_CurrentShikyuKbn = NullReplace.NInt(CType(cboShikyuKbn.SelectedItem, ComboItem).Value)
        filterString = String.Format("ShikyuKbnID = '{0}' AND Tsuki = {1} AND Kai = {2}", m_CurrentShikyuKbn, ShikyubiInputDataHolder.Tsuki, ShikyubiInputDataHolder.Kai)

        If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
            orgData = m_NkyShikyubiInputData.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(filterString)
        ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
            orgData = m_NkyShikyubiInputData.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(filterString)
        End If
        kaishaShikyubi = CDate(orgData(0).Item("Shikyubi"))
        Me.txtShikyubiMonth.DBValue = kaishaShikyubi.Month
        Me.txtShikyubiDay.DBValue = kaishaShikyubi.Day
    End Sub

    ''' <summary>
    ''' 会社支給日を取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetKaishaShikyubi()
        Dim orgData() As DataRow
        Dim filterString As String
        filterString = String.Format("ShikyuKbnID = '{0}' AND Tsuki = {1} AND Kai = {2}", m_CurrentShikyuKbn, ShikyubiInputDataHolder.Tsuki, ShikyubiInputDataHolder.Kai)
        If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
            orgData = m_NkyShikyubiInputData.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(filterString)
        ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
            orgData = m_NkyShikyubiInputData.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(filterString)
        End If
        ' Rebuilds the date from the start year of FromJigyoNendo and the two boxes, so year 2024,
        ' month 4, day 25 gives "2024/4/25". The boxes must hold a valid date, or DateValue
        ' throws.
        orgData(0).Item("Shikyubi") = DateValue(String.Format("{0}/{1}/{2}",
                                       CType(ParentUserContext, NkyUserContextData).Komonsaki.FromJigyoNendo.Year,
                                       NullReplace.NStr(Me.txtShikyubiMonth.DBValue),
                                       NullReplace.NStr(Me.txtShikyubiDay.DBValue)))

        '決算３日後フラグ＝Trueの場合、明細3日後支給日も同時に変更
        If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
            ' When the holder carries a Calc copy of the company dates, its matching row gets the
            ' same date so the two stay equal.
            If Not ShikyubiInputDataHolder.KyuyoShikyubiDataCalc Is Nothing Then
                Dim kyuyoDatas() As DataRow
                kyuyoDatas = ShikyubiInputDataHolder.KyuyoShikyubiDataCalc.M_NkyKyuyoShikyubi.Select(filterString)
                kyuyoDatas(0).Item("Shikyubi") = CDate(orgData(0).Item("Shikyubi"))
            End If
        ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
            If Not ShikyubiInputDataHolder.ShoyoShikyubiDataCalc Is Nothing Then
                Dim shoyoDatas() As DataRow
                shoyoDatas = ShikyubiInputDataHolder.ShoyoShikyubiDataCalc.M_NkyShoyoShikyubi.Select(filterString)
                shoyoDatas(0).Item("Shikyubi") = CDate(orgData(0).Item("Shikyubi"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' 個別支給日を挿入または上書き処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetKobetsuShikyubi() As Date
        Dim orgData() As DataRow
        Dim filterString As String
        filterString = String.Format("Tsuki = {0} AND Kai = {1}", ShikyubiInputDataHolder.Tsuki, ShikyubiInputDataHolder.Kai)

        'フィルターの設定
        If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
            '給与
            orgData = m_NkyShikyubiInputData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Select(filterString)
        ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
            '賞与
            orgData = m_NkyShikyubiInputData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Select(filterString)
        End If

        ' Uses the same year rule as the company date, and the row also receives the current
        ' overwrite flag as ShikyubiKbn.
        Dim kobetsuShikyubi As Date = DateValue(String.Format("{0}/{1}/{2}",
                                               CType(ParentUserContext, NkyUserContextData).Komonsaki.FromJigyoNendo.Year,
                                               NullReplace.NStr(Me.txtShainShikyubiMonth.DBValue),
                                               NullReplace.NStr(Me.txtShainShikyubiDay.DBValue)))
        orgData(0).Item("Shikyubi") = kobetsuShikyubi
        orgData(0).Item("ShikyubiKbn") = Me.IsKobetsuShikyubiOverWrite

        '決算３日後フラグ＝Trueの場合、明細3日後支給日も同時に変更
        If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
            ' Mirrors the date and flag into the holder's Calc copy when one is present.
            If Not ShikyubiInputDataHolder.ShainKyuyoShikyubiDataCalc Is Nothing Then
                Dim shainKyuyoDatas() As DataRow
                shainKyuyoDatas = ShikyubiInputDataHolder.ShainKyuyoShikyubiDataCalc.M_NkyShainKyuyoShikyubi.Select(filterString)
                shainKyuyoDatas(0).Item("Shikyubi") = kobetsuShikyubi
                shainKyuyoDatas(0).Item("ShikyubiKbn") = Me.IsKobetsuShikyubiOverWrite
            End If
        ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
            If Not ShikyubiInputDataHolder.ShainShoyoShikyubiDataCalc Is Nothing Then
                Dim shainShoyoDatas() As DataRow
                shainShoyoDatas = ShikyubiInputDataHolder.ShainShoyoShikyubiDataCalc.M_NkyShainShoyoShikyubi.Select(filterString)
                shainShoyoDatas(0).Item("Shikyubi") = kobetsuShikyubi
                shainShoyoDatas(0).Item("ShikyubiKbn") = Me.IsKobetsuShikyubiOverWrite
            End If
        End If

        ' Returned to the Closing handler, which passes it to UpdateMeisaiShikyubi and to the
        ' holder.
        Return kobetsuShikyubi
    End Function

#Region "連動処理"

    ''' <summary>
    ''' 連動条件チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckTenkiJoken() As Boolean
        ' True only when the employee panel is shown, the employee has no TaishokuYmd and the
        ' selected category is the employee's own.
        If Me.pnlShainInfo.Visible Then         '社員が存在
            If ShikyubiInputDataHolder.NkyShainInfo.M_NkyShainInfo(0).IsTaishokuYmdNull Then     '退職済みでなければ
                If ShikyubiInputDataHolder.NkyShainInfo.M_NkyShainInfo(0).ShikyuKbnID.Equals(m_CurrentShikyuKbn) Then
                    '退職済みでない社員が存在　かつ　現在選択されている支給区分が社員の支給区分と一致するとき
                    Return True
                End If
            End If
        End If
        Return False
    End Function


    ''' <summary>
    ''' 摘要会社支給日入力の連動
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TenkiShikyubi()
        If CheckTenkiJoken() Then
            ' Parses the company boxes into m_RendoKobetsuShikyubi, so the linked date follows the
            ' company date even in overwrite mode. In that mode the employee boxes are left alone;
            ' turning overwrite off later applies the date through the setter.
            If Date.TryParse(String.Format("{0}/{1}/{2}", CType(ParentUserContext, NkyUserContextData).Komonsaki.FromJigyoNendo.Year, _
                                           NullReplace.NStr(Me.txtShikyubiMonth.DBValue), _
                                           NullReplace.NStr(Me.txtShikyubiDay.DBValue)), m_RendoKobetsuShikyubi) Then
                '上書き不能で値の変更があった場合は値を元に戻す
                If Not Me.IsKobetsuShikyubiOverWrite Then
                    Me.txtShainShikyubiMonth.DBValue = m_RendoKobetsuShikyubi.Month
                    Me.txtShainShikyubiDay.DBValue = m_RendoKobetsuShikyubi.Day
                End If
            End If
        End If
    End Sub


#End Region

#Region "チェック処理"

    ''' <summary>
    ''' Validates one month/day pair against the starting date of its side: the current category for
    ''' the company boxes, or Kobetsu for the employee boxes.
    ''' </summary>
    Private Function CheckDate(ByVal txtMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor, ByVal txtDay As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor) As Boolean
        Dim defaultdate As Date
        Dim rtn As Boolean = True
        txtMonth.ClearError()
        txtDay.ClearError()

        If txtMonth Is Me.txtShikyubiMonth Then
            '会社支給日の場合
            defaultdate = CDate(m_DefaultShikyubi(NullReplace.NStr(m_CurrentShikyuKbn)))
        Else
            '個別支給日の場合
            defaultdate = CDate(m_DefaultShikyubi(Kobetsu))
        End If
        '初期と変更後が同じなら、チェックを行わない
        If Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtMonth.DBValue) = defaultdate.Month AndAlso _
            Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtDay.DBValue) = defaultdate.Day Then
            ' An unchanged date passes without any check, even one outside the month window below.
            Return True
        End If
        '存在する日：月の判定
        If Not NkyCommon.IsExistsDate(CType(ParentUserContext, NkyUserContextData).Komonsaki.FromJigyoNendo.Year, _
            Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtMonth.DBValue), Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtDay.DBValue)) Then
            'エラーメッセージ　支給日を正しく設定してください
            ShowMessage(ParentUserContext, "Nky_Err_ShikyuDateInput")
            ' The date must exist in the start year of FromJigyoNendo.
            rtn = False
        End If
        If rtn Then
            If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then '給与
                ' 給与 allows only month Tsuki or Tsuki+1: for Tsuki 4, 3 fails, 4 and 5 pass, and 6
                ' fails. Tsuki+1 also fails for the employee box of an employee with a
                ' TaishokuYmd. The company boxes skip that test, so M_NkyShainInfo is not read for
                ' them.
                If Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtMonth.DBValue) <= ShikyubiInputDataHolder.Tsuki - 1 Then
                    '月　≦　入力月-1　
                    ShowMessage(ParentUserContext, "Nky_Err_BeforeLastMonthChange")
                    rtn = False
                ElseIf ShikyubiInputDataHolder.Tsuki + 1 <= Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtMonth.DBValue) AndAlso txtMonth Is Me.txtShainShikyubiMonth AndAlso
                                Not ShikyubiInputDataHolder.NkyShainInfo.M_NkyShainInfo(0).IsTaishokuYmdNull Then
                    '月　≧　入力月+1　かつ、「社員退職日YMD」が"Null"でない
                    ShowMessage(ParentUserContext, "Nky_Err_TaishokuShainMonthChange")
                    rtn = False
                ElseIf ShikyubiInputDataHolder.Tsuki + 2 <= Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtMonth.DBValue) Then
                    '月　≧　入力月+2
                    ShowMessage(ParentUserContext, "Nky_Err_TwoMonthsLaterChange")
                    rtn = False
                End If
            ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then     '賞与
                ' 賞与 uses the same window around the loaded month instead of Tsuki: for a loaded
                ' month of 7, 6 fails, 7 and 8 pass, and 9 fails.
                If Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtMonth.DBValue) <= defaultdate.Month - 1 Then
                    '月　≦　初期月-1　
                    ShowMessage(ParentUserContext, "Nky_Err_BeforeLastMonthChange")
                    rtn = False
                ElseIf defaultdate.Month + 1 <= Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtMonth.DBValue) AndAlso txtMonth Is Me.txtShainShikyubiMonth AndAlso
                             Not ShikyubiInputDataHolder.NkyShainInfo.M_NkyShainInfo(0).IsTaishokuYmdNull Then
                    '月　≧　初期月+1　かつ、「社員退職日YMD」が"Null"でない
                    ShowMessage(ParentUserContext, "Nky_Err_TaishokuShainMonthChange")
                    rtn = False
                ElseIf defaultdate.Month + 2 <= Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(txtMonth.DBValue) Then
                    '月　≧　初期月+2
                    ShowMessage(ParentUserContext, "Nky_Err_TwoMonthsLaterChange")
                    rtn = False
                End If

            End If
        End If
        If rtn = False Then
            'モドシフラグ使って対応
            m_ModoshiFlg = True
            ' On failure the combo returns to the category whose dates are still in the boxes,
            ' with m_ModoshiFlg blocking the handler. Both boxes are then marked and the month box
            ' takes focus.
            NkyCommon.SetComboxSelectItem(Me.cboShikyuKbn, m_CurrentShikyuKbn)
            m_ModoshiFlg = False
            txtMonth.SetError()
            txtDay.SetError()
            txtMonth.Focus()
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' 支給日が変わっているかどうか調べる
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CheckShikyubiChange(ByVal kbn As Boolean) As Boolean
        Dim orgData() As DataRow
        Dim filterString As String
        Dim rtn As Boolean = False
        If kbn = False Then
            ' False checks company dates: each category key, skipping the two employee keys, is
            ' compared with its row, and the first difference returns True.
            For Each key As String In m_DefaultShikyubi.Keys
                If Not key.Equals(Kobetsu) AndAlso Not key.Equals(KobetsuKbn) Then
                    filterString = String.Format("ShikyuKbnID = '{0}' AND Tsuki = {1} AND Kai = {2}", key, ShikyubiInputDataHolder.Tsuki, ShikyubiInputDataHolder.Kai)

                    If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
                        orgData = m_NkyShikyubiInputData.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(filterString)
                    ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
                        orgData = m_NkyShikyubiInputData.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(filterString)
                    End If
                    If Date.Compare(CDate(m_DefaultShikyubi(key)), CDate(orgData(0).Item("Shikyubi"))) <> 0 Then
                        rtn = True
                        Exit For
                    End If
                End If
            Next
        Else
            ' True checks only the employee row against the date stored under Kobetsu.
            filterString = String.Format("Tsuki = {0} AND Kai = {1}", ShikyubiInputDataHolder.Tsuki, ShikyubiInputDataHolder.Kai)
            If ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(KYUYO) Then
                orgData = m_NkyShikyubiInputData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Select(filterString)
            ElseIf ShikyubiInputDataHolder.KyuyoShoyoKbn.Equals(SHOYO) Then
                orgData = m_NkyShikyubiInputData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Select(filterString)
            End If
            If Date.Compare(CDate(m_DefaultShikyubi(Kobetsu)), CDate(orgData(0).Item("Shikyubi"))) <> 0 Then
                rtn = True
            End If
        End If


        Return rtn
    End Function

#End Region

#End Region

End Class
