' Handles the events of a dialog that edits twelve salary (給与) day/month pairs and five bonus (賞与)
' day/month pairs, each pair with its own calendar control. On load it takes its datasets from the
' owning frmNkyShainInfoInput. When m_TeigakuGenzeiKbn is True it also fetches salary and bonus
' detail data through NkyShainInfoInputBusinessLogicGW, and on close it runs ChkErr, saves, and
' writes that detail data back. Focusing a calendar seeds it from its row's day and month fields
' under the m_isHenkou guard, and changing a calendar copies its day and month back into those
' fields. Entering a date field turns F5 into the overwrite toggle; leaving it turns F5 off and
' refills an empty field with its default.
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData
Imports GrapeCity.Win.Input

Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

#Region "イベント"

    ''' <summary>
    ''' フォームロード時に呼ばれます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShainShikyuDateInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception raised inside FormLoad is caught here and shown as a message instead of
        ' stopping the load, for example a failed cast of Owner or an empty employee table.
        Try
            'フォームロード
            FormLoad()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 上書切替キー表示時のF5キーが押された時に呼ばれます。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainShikyuDateInfo_F5KeyDown() Handles Me.F5KeyDown
        ' In this file F5 is enabled by the Enter handler of the date fields and disabled by their
        ' Leave handler, so this normally runs while a date field has focus. It passes False to
        ' UwakagiChange, whereas the overwrite-checkbox handler passes True.
        Try
            '上書き切り替え処理
            UwakagiChange(False)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub


    ''' <summary>
    ''' テキストにフォーカスがあたった時に呼ばれます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShikyubi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShikyubiDay1.GotFocus,
                                                                                                  txtShikyubiDay2.GotFocus,
                                                                                                  txtShikyubiDay3.GotFocus,
                                                                                                  txtShikyubiDay4.GotFocus,
                                                                                                  txtShikyubiDay5.GotFocus,
                                                                                                  txtShikyubiDay6.GotFocus,
                                                                                                  txtShikyubiDay7.GotFocus,
                                                                                                  txtShikyubiDay8.GotFocus,
                                                                                                  txtShikyubiDay9.GotFocus,
                                                                                                  txtShikyubiDay10.GotFocus,
                                                                                                  txtShikyubiDay11.GotFocus,
                                                                                                  txtShikyubiDay12.GotFocus,
                                                                                                  txtShikyubiMonth1.GotFocus,
                                                                                                  txtShikyubiMonth2.GotFocus,
                                                                                                  txtShikyubiMonth3.GotFocus,
                                                                                                  txtShikyubiMonth4.GotFocus,
                                                                                                  txtShikyubiMonth5.GotFocus,
                                                                                                  txtShikyubiMonth6.GotFocus,
                                                                                                  txtShikyubiMonth7.GotFocus,
                                                                                                  txtShikyubiMonth8.GotFocus,
                                                                                                  txtShikyubiMonth9.GotFocus,
                                                                                                  txtShikyubiMonth10.GotFocus,
                                                                                                  txtShikyubiMonth11.GotFocus,
                                                                                                  txtShikyubiMonth12.GotFocus
        ' The name and text are read from Me.ActiveControl, not from sender.
        Try
            ' Clearing first leaves only one entry: the name and text of the most recently focused
            ' salary field as they were when focus arrived. An earlier field's value is never
            ' carried over.
            delKyuyoShikyubiData.Clear()
            delKyuyoShikyubiData.Add(Me.ActiveControl.Name, Me.ActiveControl.Text)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' テキストにフォーカスがあたった時に呼ばれます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShoyobiD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShoyobiDay1.GotFocus,
                                                                       txtShoyobiDay2.GotFocus,
                                                                       txtShoyobiDay3.GotFocus,
                                                                       txtShoyobiDay4.GotFocus,
                                                                       txtShoyobiDay5.GotFocus,
                                                                       txtShoyobiMonth1.GotFocus,
                                                                       txtShoyobiMonth2.GotFocus,
                                                                       txtShoyobiMonth3.GotFocus,
                                                                       txtShoyobiMonth4.GotFocus,
                                                                       txtShoyobiMonth5.GotFocus
        Try
            ' Bonus fields keep their own record in delShoyoShikyubiData, so focusing a bonus
            ' field does not disturb the salary record, and the reverse also holds.
            delShoyoShikyubiData.Clear()
            delShoyoShikyubiData.Add(Me.ActiveControl.Name, Me.ActiveControl.Text)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' テキストからフォーカスがはずれたときに呼ばれます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShikyubiDay1.Leave,
                                                               txtShikyubiDay2.Leave,
                                                               txtShikyubiDay3.Leave,
                                                               txtShikyubiDay4.Leave,
                                                               txtShikyubiDay5.Leave,
                                                               txtShikyubiDay6.Leave,
                                                               txtShikyubiDay7.Leave,
                                                               txtShikyubiDay8.Leave,
                                                               txtShikyubiDay9.Leave,
                                                               txtShikyubiDay10.Leave,
                                                               txtShikyubiDay11.Leave,
                                                               txtShikyubiDay12.Leave,
                                                               txtShikyubiMonth1.Leave,
                                                               txtShikyubiMonth2.Leave,
                                                               txtShikyubiMonth3.Leave,
                                                               txtShikyubiMonth4.Leave,
                                                               txtShikyubiMonth5.Leave,
                                                               txtShikyubiMonth6.Leave,
                                                               txtShikyubiMonth7.Leave,
                                                               txtShikyubiMonth8.Leave,
                                                               txtShikyubiMonth9.Leave,
                                                               txtShikyubiMonth10.Leave,
                                                               txtShikyubiMonth11.Leave,
                                                               txtShikyubiMonth12.Leave,
                                                               txtShoyobiDay1.Leave,
                                                               txtShoyobiDay2.Leave,
                                                               txtShoyobiDay3.Leave,
                                                               txtShoyobiDay4.Leave,
                                                               txtShoyobiDay5.Leave,
                                                               txtShoyobiMonth1.Leave,
                                                               txtShoyobiMonth2.Leave,
                                                               txtShoyobiMonth3.Leave,
                                                               txtShoyobiMonth4.Leave,
                                                               txtShoyobiMonth5.Leave

        ' This handler is wired to the same Leave events as txtShikyubi_Leave, which turns F5 off.
        ' This one only refills fields that were left empty.
        Try

            '未入力の場合に以下の処理を行う
            If String.Empty.Equals(Me.ActiveControl.Text.TrimEnd) = True Then
                ' This point is reached only for blank text. TrimEnd makes a field holding only
                ' spaces count as empty: "  " becomes "" and is refilled, while " 5" is left as it
                ' is. The branch uses the active control's name, not sender.
                Dim aName As String = Me.ActiveControl.Name
                'コントロール名で分岐
                Select Case aName
                    'キーが給与
                    Case "txtShikyubiDay1"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay1, 0)

                    ' The second argument is the zero-based row index, so field N passes N − 1.
                    ' For example, txtShikyubiDay2 passes 1.
                    Case "txtShikyubiDay2"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay2, 1)

                    Case "txtShikyubiDay3"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay3, 2)

                    Case "txtShikyubiDay4"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay4, 3)

                    Case "txtShikyubiDay5"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay5, 4)

                    Case "txtShikyubiDay6"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay6, 5)

                    Case "txtShikyubiDay7"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay7, 6)

                    Case "txtShikyubiDay8"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay8, 7)

                    Case "txtShikyubiDay9"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay9, 8)

                    Case "txtShikyubiDay10"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay10, 9)

                    Case "txtShikyubiDay11"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay11, 10)

                    Case "txtShikyubiDay12"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiDay12, 11)

                    ' Month fields use the same indexes 0 to 11 as the day fields of their row.
                    ' For example, txtShikyubiMonth1 and txtShikyubiDay1 both pass 0.
                    Case "txtShikyubiMonth1"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth1, 0)

                    Case "txtShikyubiMonth2"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth2, 1)

                    Case "txtShikyubiMonth3"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth3, 2)

                    Case "txtShikyubiMonth4"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth4, 3)

                    Case "txtShikyubiMonth5"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth5, 4)

                    Case "txtShikyubiMonth6"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth6, 5)

                    Case "txtShikyubiMonth7"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth7, 6)

                    Case "txtShikyubiMonth8"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth8, 7)

                    Case "txtShikyubiMonth9"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth9, 8)

                    Case "txtShikyubiMonth10"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth10, 9)

                    Case "txtShikyubiMonth11"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth11, 10)

                    Case "txtShikyubiMonth12"
                        'デフォルトの支給日をセット
                        SetTxtShikyubi(txtShikyubiMonth12, 11)

                        'キーが賞与
                    Case "txtShoyobiDay1"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiDay1, 0)

                    ' Bonus fields call SetTxtShoyobi with indexes 0 to 4. This is the same
                    ' numbering btnCalendar_GotFocus gets by subtracting 12 from the calendar
                    ' indexes 12 to 16.
                    Case "txtShoyobiDay2"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiDay2, 1)

                    Case "txtShoyobiDay3"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiDay3, 2)

                    Case "txtShoyobiDay4"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiDay4, 3)

                    Case "txtShoyobiDay5"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiDay5, 4)

                    Case "txtShoyobiMonth1"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiMonth1, 0)

                    Case "txtShoyobiMonth2"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiMonth2, 1)

                    Case "txtShoyobiMonth3"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiMonth3, 2)

                    Case "txtShoyobiMonth4"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiMonth4, 3)

                    ' Any other active-control name matches no case, and nothing is filled.
                    Case "txtShoyobiMonth5"
                        'デフォルトの支給日をセット
                        SetTxtShoyobi(txtShoyobiMonth5, 4)

                End Select
            End If


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' カレンダーの値が変更されたときに呼ばれます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCalendar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalendar1.ValueChanged,
                                                                           btnCalendar2.ValueChanged,
                                                                           btnCalendar3.ValueChanged,
                                                                           btnCalendar4.ValueChanged,
                                                                           btnCalendar5.ValueChanged,
                                                                           btnCalendar6.ValueChanged,
                                                                           btnCalendar7.ValueChanged,
                                                                           btnCalendar8.ValueChanged,
                                                                           btnCalendar9.ValueChanged,
                                                                           btnCalendar10.ValueChanged,
                                                                           btnCalendar11.ValueChanged,
                                                                           btnCalendar12.ValueChanged,
                                                                           btnCalendar13.ValueChanged,
                                                                           btnCalendar14.ValueChanged,
                                                                           btnCalendar15.ValueChanged,
                                                                           btnCalendar16.ValueChanged,
                                                                           btnCalendar17.ValueChanged
        ' Each calendar drives one day/month pair. Calendars 1 to 12 go to salary rows 1 to 12,
        ' and calendars 13 to 17 go to bonus rows 1 to 5.
        Try

            ' Changes made while m_isHenkou is True are programmatic and are not copied.
            If m_isHenkou Then
                ' This exit is taken while btnCalendar_GotFocus seeds a calendar from its fields.
                ' For an empty salary row 3 the seed is day 1, month 3, and without this exit
                ' those defaults would be written into the still-empty fields.
                Exit Sub
            End If

            ' The branch uses the active control, not sender. Any other change to a calendar's
            ' value while that calendar has focus is copied into its fields.
            Dim aName As String = Me.ActiveControl.Name
            'コントロール名で分岐
            Select Case aName
                'キーが給与
                Case "btnCalendar1"
                    ' Only the day and month are copied, and the calendar's year is dropped. For
                    ' example, the 25th of March in any year writes 25 into the day field and 3
                    ' into the month field.
                    txtShikyubiDay1.DBValue = CType(btnCalendar1.Value, Date).Day
                    txtShikyubiMonth1.DBValue = CType(btnCalendar1.Value, Date).Month
                Case "btnCalendar2"
                    txtShikyubiDay2.DBValue = CType(btnCalendar2.Value, Date).Day
                    txtShikyubiMonth2.DBValue = CType(btnCalendar2.Value, Date).Month
                Case "btnCalendar3"
                    txtShikyubiDay3.DBValue = CType(btnCalendar3.Value, Date).Day
                    txtShikyubiMonth3.DBValue = CType(btnCalendar3.Value, Date).Month
                Case "btnCalendar4"
                    txtShikyubiDay4.DBValue = CType(btnCalendar4.Value, Date).Day
                    txtShikyubiMonth4.DBValue = CType(btnCalendar4.Value, Date).Month
                Case "btnCalendar5"
                    txtShikyubiDay5.DBValue = CType(btnCalendar5.Value, Date).Day
                    txtShikyubiMonth5.DBValue = CType(btnCalendar5.Value, Date).Month
                Case "btnCalendar6"
                    txtShikyubiDay6.DBValue = CType(btnCalendar6.Value, Date).Day
                    txtShikyubiMonth6.DBValue = CType(btnCalendar6.Value, Date).Month
                Case "btnCalendar7"
                    txtShikyubiDay7.DBValue = CType(btnCalendar7.Value, Date).Day
                    txtShikyubiMonth7.DBValue = CType(btnCalendar7.Value, Date).Month
                Case "btnCalendar8"
                    txtShikyubiDay8.DBValue = CType(btnCalendar8.Value, Date).Day
                    txtShikyubiMonth8.DBValue = CType(btnCalendar8.Value, Date).Month
                Case "btnCalendar9"
                    txtShikyubiDay9.DBValue = CType(btnCalendar9.Value, Date).Day
                    txtShikyubiMonth9.DBValue = CType(btnCalendar9.Value, Date).Month
                Case "btnCalendar10"
                    txtShikyubiDay10.DBValue = CType(btnCalendar10.Value, Date).Day
                    txtShikyubiMonth10.DBValue = CType(btnCalendar10.Value, Date).Month
                Case "btnCalendar11"
                    txtShikyubiDay11.DBValue = CType(btnCalendar11.Value, Date).Day
                    txtShikyubiMonth11.DBValue = CType(btnCalendar11.Value, Date).Month
                Case "btnCalendar12"
                    txtShikyubiDay12.DBValue = CType(btnCalendar12.Value, Date).Day
                    txtShikyubiMonth12.DBValue = CType(btnCalendar12.Value, Date).Month

                    'キーが賞与
                Case "btnCalendar13"
                    ' Calendar 13 maps to bonus row 1, matching index 12 − 12 = 0 in
                    ' btnCalendar_GotFocus.
                    txtShoyobiDay1.DBValue = CType(btnCalendar13.Value, Date).Day
                    txtShoyobiMonth1.DBValue = CType(btnCalendar13.Value, Date).Month
                Case "btnCalendar14"
                    txtShoyobiDay2.DBValue = CType(btnCalendar14.Value, Date).Day
                    txtShoyobiMonth2.DBValue = CType(btnCalendar14.Value, Date).Month
                Case "btnCalendar15"
                    txtShoyobiDay3.DBValue = CType(btnCalendar15.Value, Date).Day
                    txtShoyobiMonth3.DBValue = CType(btnCalendar15.Value, Date).Month
                Case "btnCalendar16"
                    txtShoyobiDay4.DBValue = CType(btnCalendar16.Value, Date).Day
                    txtShoyobiMonth4.DBValue = CType(btnCalendar16.Value, Date).Month
                Case "btnCalendar17"
                    txtShoyobiDay5.DBValue = CType(btnCalendar17.Value, Date).Day
                    txtShoyobiMonth5.DBValue = CType(btnCalendar17.Value, Date).Month

            End Select

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 画面を閉じるとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShainShikyuDateInfo_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The close runs the check, the save and the detail update in that order, and the dialog
        ' stays open when the check fails.
        Try
            '   送り時にフォーカスを確定ボタンに移す
            btnAffirmation.Focus()

            ' Moving focus first lets the Leave handlers of a date field that still has focus run
            ' before ChkErr reads the values. That refills an empty field with its default and
            ' turns F5 off.
            If ChkErr() = True Then
                'データ保存
                SaveData()
            Else
                ' Cancelling keeps the dialog open with nothing saved.
                e.Cancel = True
                ' Leaving here also skips the detail update below, so nothing is written when the
                ' check fails.
                Exit Sub
            End If

            '特別徴収をしない場合 特別徴収額を更新
            If m_TeigakuGenzeiKbn Then
                ' This runs only when m_TeigakuGenzeiKbn is True, the same condition under which
                ' FormLoad fetched m_KyuyoMeisaiData and m_ShoyoMeisaiData, so both were fetched
                ' during load.
                With New NkyShainInfoInputBusinessLogicGW
                    ' The update is keyed by the KanriID of the first employee row, the same key
                    ' used to fetch the detail data.
                    .UpdateMeisaiData(UserContext, m_KyuyoMeisaiData, m_ShoyoMeisaiData, nkyShainInfo(0).KanriID)
                End With
            End If

        Catch ex As Exception
            ' An exception from ChkErr, SaveData or the update is shown here. e.Cancel is not set
            ' on this path, so after the message the dialog still closes.
            NkyCommon.ShowExceptionMessage(ex)

        Finally

        End Try
    End Sub


    ''' <summary>
    ''' 上書切替チェックボックスの値が変更された時に呼ばれます。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtShikyubiDay1_OverWriteCheckedChanged() Handles txtShikyubiDay1.OverWriteCheckedChanged,
                                                               txtShikyubiDay2.OverWriteCheckedChanged,
                                                               txtShikyubiDay3.OverWriteCheckedChanged,
                                                               txtShikyubiDay4.OverWriteCheckedChanged,
                                                               txtShikyubiDay5.OverWriteCheckedChanged,
                                                               txtShikyubiDay6.OverWriteCheckedChanged,
                                                               txtShikyubiDay7.OverWriteCheckedChanged,
                                                               txtShikyubiDay8.OverWriteCheckedChanged,
                                                               txtShikyubiDay9.OverWriteCheckedChanged,
                                                               txtShikyubiDay10.OverWriteCheckedChanged,
                                                               txtShikyubiDay11.OverWriteCheckedChanged,
                                                               txtShikyubiDay12.OverWriteCheckedChanged,
                                                               txtShikyubiMonth1.OverWriteCheckedChanged,
                                                               txtShikyubiMonth2.OverWriteCheckedChanged,
                                                               txtShikyubiMonth3.OverWriteCheckedChanged,
                                                               txtShikyubiMonth4.OverWriteCheckedChanged,
                                                               txtShikyubiMonth5.OverWriteCheckedChanged,
                                                               txtShikyubiMonth6.OverWriteCheckedChanged,
                                                               txtShikyubiMonth7.OverWriteCheckedChanged,
                                                               txtShikyubiMonth8.OverWriteCheckedChanged,
                                                               txtShikyubiMonth9.OverWriteCheckedChanged,
                                                               txtShikyubiMonth10.OverWriteCheckedChanged,
                                                               txtShikyubiMonth11.OverWriteCheckedChanged,
                                                               txtShikyubiMonth12.OverWriteCheckedChanged,
                                                               txtShoyobiDay1.OverWriteCheckedChanged,
                                                               txtShoyobiDay2.OverWriteCheckedChanged,
                                                               txtShoyobiDay3.OverWriteCheckedChanged,
                                                               txtShoyobiDay4.OverWriteCheckedChanged,
                                                               txtShoyobiDay5.OverWriteCheckedChanged,
                                                               txtShoyobiMonth1.OverWriteCheckedChanged,
                                                               txtShoyobiMonth2.OverWriteCheckedChanged,
                                                               txtShoyobiMonth3.OverWriteCheckedChanged,
                                                               txtShoyobiMonth4.OverWriteCheckedChanged,
                                                               txtShoyobiMonth5.OverWriteCheckedChanged

        ' When m_changeFlg is True the checkbox change is ignored. Otherwise the overwrite switch
        ' runs with True, where the F5 path passes False.
        Try
            '上書き切り替え処理
            If m_changeFlg Then
                Return
            Else
                UwakagiChange(True)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 給与、賞与の支給日テキストにフォーカスが当たった時に呼ばれます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShikyubi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShikyubiDay1.Enter,
                                                                txtShikyubiDay2.Enter,
                                                                txtShikyubiDay3.Enter,
                                                                txtShikyubiDay4.Enter,
                                                                txtShikyubiDay5.Enter,
                                                                txtShikyubiDay6.Enter,
                                                                txtShikyubiDay7.Enter,
                                                                txtShikyubiDay8.Enter,
                                                                txtShikyubiDay9.Enter,
                                                                txtShikyubiDay10.Enter,
                                                                txtShikyubiDay11.Enter,
                                                                txtShikyubiDay12.Enter,
                                                                txtShoyobiDay1.Enter,
                                                                txtShoyobiDay2.Enter,
                                                                txtShoyobiDay3.Enter,
                                                                txtShoyobiDay4.Enter,
                                                                txtShoyobiDay5.Enter,
                                                                txtShikyubiMonth1.Enter,
                                                                txtShikyubiMonth2.Enter,
                                                                txtShikyubiMonth3.Enter,
                                                                txtShikyubiMonth4.Enter,
                                                                txtShikyubiMonth5.Enter,
                                                                txtShikyubiMonth6.Enter,
                                                                txtShikyubiMonth7.Enter,
                                                                txtShikyubiMonth8.Enter,
                                                                txtShikyubiMonth9.Enter,
                                                                txtShikyubiMonth10.Enter,
                                                                txtShikyubiMonth11.Enter,
                                                                txtShikyubiMonth12.Enter,
                                                                txtShoyobiMonth1.Enter,
                                                                txtShoyobiMonth2.Enter,
                                                                txtShoyobiMonth3.Enter,
                                                                txtShoyobiMonth4.Enter,
                                                                txtShoyobiMonth5.Enter

        'F5キーに上書切換をセットする
        SetFunctionKey(True)

    End Sub

    ''' <summary>
    ''' 給与、賞与の支給日テキストからフォーカスが離れた時に呼ばれます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtShikyubi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShikyubiDay1.Leave,
                                                    txtShikyubiDay2.Leave,
                                                    txtShikyubiDay3.Leave,
                                                    txtShikyubiDay4.Leave,
                                                    txtShikyubiDay5.Leave,
                                                    txtShikyubiDay6.Leave,
                                                    txtShikyubiDay7.Leave,
                                                    txtShikyubiDay8.Leave,
                                                    txtShikyubiDay9.Leave,
                                                    txtShikyubiDay10.Leave,
                                                    txtShikyubiDay11.Leave,
                                                    txtShikyubiDay12.Leave,
                                                    txtShoyobiDay1.Leave,
                                                    txtShoyobiDay2.Leave,
                                                    txtShoyobiDay3.Leave,
                                                    txtShoyobiDay4.Leave,
                                                    txtShoyobiDay5.Leave,
                                                    txtShikyubiMonth1.Leave,
                                                    txtShikyubiMonth2.Leave,
                                                    txtShikyubiMonth3.Leave,
                                                    txtShikyubiMonth4.Leave,
                                                    txtShikyubiMonth5.Leave,
                                                    txtShikyubiMonth6.Leave,
                                                    txtShikyubiMonth7.Leave,
                                                    txtShikyubiMonth8.Leave,
                                                    txtShikyubiMonth9.Leave,
                                                    txtShikyubiMonth10.Leave,
                                                    txtShikyubiMonth11.Leave,
                                                    txtShikyubiMonth12.Leave,
                                                    txtShoyobiMonth1.Leave,
                                                    txtShoyobiMonth2.Leave,
                                                    txtShoyobiMonth3.Leave,
                                                    txtShoyobiMonth4.Leave,
                                                    txtShoyobiMonth5.Leave


        'F5キーの上書切換を解除する
        SetFunctionKey(False)

    End Sub

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 社員情報マスタを取得します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property nkyShainInfo As M_NkyShainInfoRow()
        Get
            ' An empty filter expression selects every row of M_NkyShainInfo. Code in this file
            ' reads only element 0, so an empty table makes nkyShainInfo(0) throw
            ' IndexOutOfRangeException.
            Return CType(shainInfoData.M_NkyShainInfo.Select(String.Empty), M_NkyShainInfoRow())
        End Get
    End Property

    ''' <summary>
    ''' 社員給与支給日を取得します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property nkyShainKyuyoShikyubi As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow()
        Get
            ' Keeps only rows whose KAI is '1' and orders them by the Tsuki column.
            Return CType(shainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Select("KAI = '1'", "Tsuki"), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow())
        End Get
    End Property

    ''' <summary>
    ''' 社員賞与支給日を取得します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property nkyShainShoyoShikyubi As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow()
        Get
            ' Keeps only rows whose TSUKI is '0'.
            Return CType(shainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Select("TSUKI = '0'", "Tsuki"), NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow())
        End Get
    End Property

    ''' <summary>
    ''' デフォルト給与支給日を取得します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property nkyKyuyoShikyubi As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow()
        Get
            ' KbnID must not be Nothing here, because Equals is called on it and Nothing would
            ' throw NullReferenceException.
            If KbnID.Equals(String.Empty) Then
                ' An empty KbnID falls back to ShikyuKbnID '0'.
                Return CType(kyuyoShikyubiData.M_NkyKyuyoShikyubi.Select("ShikyuKbnID = '0' AND KAI = '1'", "Tsuki"), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())
            Else
                ' KbnID is placed between quotes in the filter. For example, KbnID "3" gives
                ' ShikyuKbnID = '3' AND KAI = '1', ordered by Tsuki.
                Return CType(kyuyoShikyubiData.M_NkyKyuyoShikyubi.Select("ShikyuKbnID = '" & KbnID & "' AND KAI = '1'", "Tsuki"), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())
            End If

        End Get
    End Property

    ''' <summary>
    ''' デフォルト賞与支給日を取得します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property nkyShoyoShikyubi As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow()
        Get
            ' This uses the same fallback as nkyKyuyoShikyubi, but filters on TSUKI = '0' and
            ' orders by Kai instead of Tsuki.
            If KbnID.Equals(String.Empty) Then
                Return CType(shoyoShikyubiData.M_NkyShoyoShikyubi.Select("ShikyuKbnID = '0' AND TSUKI = '0'", "Kai"), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
            Else
                ' For example, KbnID "2" gives ShikyuKbnID = '2' AND TSUKI = '0', ordered by Kai.
                Return CType(shoyoShikyubiData.M_NkyShoyoShikyubi.Select("ShikyuKbnID = '" & KbnID & "' AND TSUKI = '0'", "Kai"), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
            End If
        End Get
    End Property

    ''' <summary>
    ''' 支給日区分IDを取得します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KbnID() As String
        Get
            ' Backed by prmShikyuKbnID, which nkyKyuyoShikyubi and nkyShoyoShikyubi read through
            ' this property.
            Return prmShikyuKbnID
        End Get
        Set(ByVal value As String)
            prmShikyuKbnID = value
        End Set
    End Property

    Private ReadOnly Property nkyBuka As NkyBukaData.M_NkyBukaRow()
        Get
            ' Filters on prmBukaCode, not on prmBukaName. ShainBuka sets prmBukaName and does not
            ' change prmBukaCode, so setting ShainBuka does not change which rows this returns.
            Return CType(bukaData.M_NkyBuka.Select("BukaCode = '" & prmBukaCode & "'"), NkyBukaData.M_NkyBukaRow())
        End Get
    End Property

    Private ReadOnly Property nkyBasicInfo As NkyBasicInfoData.M_NkyBasicInfoRow()
        Get
            ' Returns every row of M_NkyBasicInfo, using the same empty filter as nkyShainInfo.
            Return CType(basicInfoData.M_NkyBasicInfo.Select(String.Empty), NkyBasicInfoData.M_NkyBasicInfoRow())
        End Get
    End Property

    ''' <summary>
    ''' 社員コードを取得・設定します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>該当社員</remarks>
    Public Property ShainCode As String
        Get
            ' Plain wrapper over prmShainCode; the setter stores the value without any check.
            Return prmShainCode
        End Get
        Set(ByVal value As String)
            prmShainCode = value
        End Set
    End Property

    ''' <summary>
    ''' 社員漢字氏名を取得・設定します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>該当社員</remarks>
    Public Property ShainName As String
        Get
            Return prmShainName
        End Get
        Set(ByVal value As String)
            prmShainName = value
        End Set
    End Property

    ''' <summary>
    ''' 社員部課名を取得・設定します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>該当社員</remarks>
    Public Property ShainBuka As String
        Get
            ' Reads and writes prmBukaName, which nkyBuka does not use.
            Return prmBukaName
        End Get
        Set(ByVal value As String)
            prmBukaName = value
        End Set
    End Property

#End Region

#Region "非公開プロシージャ"

    ''' <summary>
    ''' F5キーに上書切換をセットする
    ''' </summary>
    ''' <param name="flg">True:セットする False:非表示</param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)

        ' The label and the enabled state are set together. Through this method F5 is enabled only
        ' with the overwrite label and disabled only with an empty label.
        Try

            'フォーカスがある場合上書切換をセットする
            If flg Then
                UclBaseFunctionControl.F5KeyText = "上書切替"
            Else
                UclBaseFunctionControl.F5KeyText = String.Empty
            End If
            UclBaseFunctionControl.F5Enabled = flg

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormLoad()
        'DataSet取得
        With CType(Me.Owner, frmNkyShainInfoInput)
            ' CType throws InvalidCastException when Owner is a different form type. A missing
            ' Owner casts to Nothing and then fails on the member access. The Load handler shows
            ' either failure as a message.
            shainInfoData = .NkyShainInfoInputData.NkyShainInfoData
            shainKyuyoShikyubiData = .NkyShainInfoInputData.NkyShainKyuyoShikyubiData
            shainShoyoShikyubiData = .NkyShainInfoInputData.NkyShainShoyoShikyubiData
            kyuyoShikyubiData = .NkyShainInfoInputData.NkyKyuyoShikyubiData
            shoyoShikyubiData = .NkyShainInfoInputData.NkyShoyoShikyubiData
            basicInfoData = .NkyShainInfoInputData.NkyBasicInfoData
            bukaData = .NkyShainInfoInputData.NkyBukaData
        End With

        '所得税額特別徴収をする
        m_TeigakuGenzeiKbn = (From buf In basicInfoData.M_NkyBasicInfo
                   Select buf.TeigakuGenzeiKbn).FirstOrDefault

        '入力項目制御
        If m_TeigakuGenzeiKbn = False Then
            '特別徴収をしない場合
            lblGenzei.Visible = False
            ' Only the first basic-info row's TeigakuGenzeiKbn counts. With no rows,
            ' FirstOrDefault yields the element type's default, which is False for a Boolean.
            gpbKyuyoGenzei.Visible = False
            gpbShoyoGenzei.Visible = False
            lblGenzeiCaution1.Visible = False
            lblGenzeiCaution2.Visible = False
            lblGenzeiCaution3.Visible = False
        Else
            '特別徴収をする場合

            'データ取得
            With New NkyShainInfoInputBusinessLogicGW
                ' Both fetches use the KanriID of the first employee row. The results are what
                ' UpdateMeisaiData writes back when the dialog closes.
                m_KyuyoMeisaiData = .GetKyuyoMeisaiData(UserContext, nkyShainInfo(0).KanriID)
                ' InitData runs after this branch, so the datasets, m_TeigakuGenzeiKbn and any
                ' detail data are all assigned by the time it runs.
                m_ShoyoMeisaiData = .GetShoyoMeisaiData(UserContext, nkyShainInfo(0).KanriID)
            End With
        End If


        '初期設定
        InitData()
    End Sub

    ''' <summary>
    ''' 給与賞与日付コントロールにフォーカスが当たった時に呼ばれます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCalendar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalendar1.GotFocus,
                                                                           btnCalendar2.GotFocus,
                                                                           btnCalendar3.GotFocus,
                                                                           btnCalendar4.GotFocus,
                                                                           btnCalendar5.GotFocus,
                                                                           btnCalendar6.GotFocus,
                                                                           btnCalendar7.GotFocus,
                                                                           btnCalendar8.GotFocus,
                                                                           btnCalendar9.GotFocus,
                                                                           btnCalendar10.GotFocus,
                                                                           btnCalendar11.GotFocus,
                                                                           btnCalendar12.GotFocus,
                                                                           btnCalendar13.GotFocus,
                                                                           btnCalendar14.GotFocus,
                                                                           btnCalendar15.GotFocus,
                                                                           btnCalendar16.GotFocus,
                                                                           btnCalendar17.GotFocus

        ' Seeds the focused calendar from its row's day and month fields. An empty or zero field
        ' is replaced by a default, so the calendar opens on a valid date.
        Try
            Dim cnt As Integer

            '該当するコントロールを検索
            For cnt = 0 To 16

                ' The calendar is matched by reference against m_btnCalendar, whose order must
                ' follow the rows: indexes 0 to 11 for salary rows 1 to 12, and 12 to 16 for bonus
                ' rows 1 to 5.
                If sender Is m_btnCalendar(cnt) Then

                    Dim tmpYear As Integer
                    Dim tmpMonth As Integer
                    Dim tmpDay As Integer

                    ' The year always comes from UserContext.Komonsaki.FromJigyoNendo, whatever
                    ' year the calendar showed before.
                    tmpYear = UserContext.Komonsaki.FromJigyoNendo.Year

                    ' Indexes below 12 use the same index into m_txtShikyubiMonth and
                    ' m_txtShikyubiDay. Indexes 12 to 16 subtract 12 to reach the bonus arrays.
                    If cnt < 12 Then
                        If NullReplace.NInt(m_txtShikyubiMonth(cnt).DBValue) = 0 Then
                            ' A salary row with no month defaults to its own position. For
                            ' example, index 4 (row 5) gives month 5.
                            tmpMonth = cnt + 1
                        Else
                            tmpMonth = NullReplace.NInt(m_txtShikyubiMonth(cnt).DBValue)
                        End If

                        If NullReplace.NInt(m_txtShikyubiDay(cnt).DBValue) = 0 Then
                            ' A missing salary day defaults to the 1st.
                            tmpDay = 1
                        Else
                            tmpDay = NullReplace.NInt(m_txtShikyubiDay(cnt).DBValue)
                        End If
                    Else
                        '賞与の場合
                        If NullReplace.NInt(m_txtShoyobiMonth(cnt - 12).DBValue) = 0 Then
                            ' A bonus row has no fixed month, so an empty month uses the current
                            ' month from the system clock. An empty day below likewise uses the
                            ' current day.
                            tmpMonth = Date.Now.Month
                        Else
                            tmpMonth = NullReplace.NInt(m_txtShoyobiMonth(cnt - 12).DBValue)
                        End If

                        If NullReplace.NInt(m_txtShoyobiDay(cnt - 12).DBValue) = 0 Then
                            ' The current day paired with a stored month can exceed that month's
                            ' length, for example day 31 with a stored month 4. The clamp below
                            ' then reduces it to 30.
                            tmpDay = Date.Now.Day
                        Else
                            tmpDay = NullReplace.NInt(m_txtShoyobiDay(cnt - 12).DBValue)
                        End If

                    End If

                    ' m_isHenkou is True only while the calendar value below is being set
                    ' programmatically. It is also reset in the catch below when DaysInMonth
                    ' or Date.Parse throws.
                    m_isHenkou = True
                    ' The day is clamped to the month's length in tmpYear, so day 31 in month 2
                    ' becomes 28, or 29 in a leap year. A stored month outside 1 to 12 makes
                    ' DaysInMonth throw ArgumentOutOfRangeException.
                    If Date.DaysInMonth(tmpYear, tmpMonth) < tmpDay Then
                        tmpDay = Date.DaysInMonth(tmpYear, tmpMonth)
                    End If

                    '月日が設定されていない場合既定の日付をカレンダーにセットする
                    m_btnCalendar(cnt).DBValue = Date.Parse(String.Format("{0:D2}/{1:D2}/{2:D2} 00:00:00.000", _
                                                            tmpYear, tmpMonth, tmpDay))
                    ' The parsed text uses D2 padding: month 3 and day 7 become 03 and 07, and D2
                    ' never shortens a four-digit year. The flag is cleared only after DBValue is
                    ' assigned, so any ValueChanged raised by that assignment sees True and does
                    ' not write back into the fields.
                    m_isHenkou = False

                    ' Only one calendar can match sender, so the loop stops at the first hit. If
                    ' none matches, nothing changes.
                    Exit For
                End If
            Next


        Catch ex As Exception
            ' If the flag stayed True, btnCalendar_ValueChanged would ignore every later change
            ' the user makes to any calendar.
            m_isHenkou = False
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region


End Class
