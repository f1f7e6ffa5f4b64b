' Copies a monthly amount entered in one of twelve numeric boxes forward into the following
' months, and keeps a running total current. One Leave handler serves all twelve boxes and picks
' its branch by the control's Name. Months 1 to 4 copy forward no further than month 5, and months
' 7 to 11 copy forward through month 12, which is then copied into the five Yoku boxes. Each step
' runs only while the next month's jyuminzeiNKbn field equals "0", and the text being overwritten
' is first kept in the matching jyuminzeiNVal field. Most paths for months 6 to 12 end in sumZei,
' which adds months 6 to 12 and the Yoku boxes into txtJyuminzeiYokuCount.
Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.Input

Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region "場所 2018年1月～変更"

    '20171004 住民税
    ''' <summary>
    ''' 住民税1～12月のいずれかのリーブ時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txtJyuminzei_Leave(sender As Object, e As EventArgs) Handles txtJyuminzei1.Leave,
                                                                    txtJyuminzei2.Leave,
                                                                    txtJyuminzei3.Leave,
                                                                    txtJyuminzei4.Leave,
                                                                    txtJyuminzei5.Leave,
                                                                    txtJyuminzei6.Leave,
                                                                    txtJyuminzei7.Leave,
                                                                    txtJyuminzei8.Leave,
                                                                    txtJyuminzei9.Leave,
                                                                    txtJyuminzei10.Leave,
                                                                    txtJyuminzei11.Leave,
                                                                    txtJyuminzei12.Leave

        ' With Option Strict Off the Object sender is converted implicitly, so a sender that is
        ' not a JalnorexNumericEditor raises a cast exception here at run time.
        Dim txt As JalnorexNumericEditor = sender

        ' The branch is chosen by the Name string, so renaming any of the twelve boxes drops it
        ' out of every case below without an error.
        Select Case txt.Name
            Case "txtJyuminzei1"
                'id = 3のレコードに文字を表示する
                If "0".Equals(jyuminzei2Kbn) Then
                    ' Month 1 does not test its own jyuminzei1Kbn, so it always tries to push its
                    ' value forward. Each nested level copies the previous month into the next
                    ' only while that next month's Kbn is "0". A month with any other Kbn stops
                    ' the chain there, and later months keep their values. The chain ends at month
                    ' 5, so month 6 is never changed from here.
                    jyuminzei2Val = NullReplace.NStr(txtJyuminzei2.DBValue).TrimEnd
                    txtJyuminzei2.DBValue = txtJyuminzei1.DBValue

                    'id = 4のレコードに文字を表示する
                    If "0".Equals(jyuminzei3Kbn) Then
                        jyuminzei3Val = NullReplace.NStr(txtJyuminzei3.DBValue).TrimEnd
                        txtJyuminzei3.DBValue = txtJyuminzei2.DBValue

                        'id = 5のレコードに文字を表示する
                        If "0".Equals(jyuminzei4Kbn) Then
                            jyuminzei4Val = NullReplace.NStr(txtJyuminzei4.DBValue).TrimEnd
                            txtJyuminzei4.DBValue = txtJyuminzei3.DBValue
                            'id = 6のレコードに文字を表示する
                            If "0".Equals(jyuminzei5Kbn) Then
                                jyuminzei5Val = NullReplace.NStr(txtJyuminzei5.DBValue).TrimEnd
                                txtJyuminzei5.DBValue = txtJyuminzei4.DBValue
                            End If
                        End If
                    End If
                End If
            ' SetFunctionKey(False) runs before the Kbn check, so it happens even when no copying
            ' follows.
            Case "txtJyuminzei2"

                SetFunctionKey(False) 'F12名前を戻す
                ' Unlike month 1, months 2 to 4 and 8 to 11 return at once when their own Kbn is
                ' "0", so such a month starts no cascade. Example: with jyuminzei2Kbn and
                ' jyuminzei3Kbn both "0", leaving month 2 leaves month 3 unchanged.
                If "0".Equals(jyuminzei2Kbn) Then
                    Return
                End If

                'id = 3のレコードに文字を表示する
                If "0".Equals(jyuminzei3Kbn) Then
                    jyuminzei3Val = NullReplace.NStr(txtJyuminzei3.DBValue).TrimEnd
                    txtJyuminzei3.DBValue = txtJyuminzei2.DBValue
                    'id = 4のレコードに文字を表示する
                    If "0".Equals(jyuminzei4Kbn) Then
                        jyuminzei4Val = NullReplace.NStr(txtJyuminzei4.DBValue).TrimEnd
                        txtJyuminzei4.DBValue = txtJyuminzei3.DBValue
                        'id = 5のレコードに文字を表示する
                        If "0".Equals(jyuminzei5Kbn) Then
                            jyuminzei5Val = NullReplace.NStr(txtJyuminzei5.DBValue).TrimEnd
                            txtJyuminzei5.DBValue = txtJyuminzei4.DBValue
                        End If
                    End If
                End If
            Case "txtJyuminzei3"
                SetFunctionKey(False)
                'id = 4のレコードに文字を表示する

                If "0".Equals(jyuminzei3Kbn) Then
                    Return
                End If

                ' Same pattern as month 2, one step shorter: only months 4 and 5 can be reached.
                If "0".Equals(jyuminzei4Kbn) Then


                    jyuminzei4Val = NullReplace.NStr(txtJyuminzei4.DBValue).TrimEnd
                    txtJyuminzei4.DBValue = txtJyuminzei3.DBValue
                    'id = 5のレコードに文字を表示する
                    If "0".Equals(jyuminzei5Kbn) Then
                        jyuminzei5Val = NullReplace.NStr(txtJyuminzei5.DBValue).TrimEnd
                        txtJyuminzei5.DBValue = txtJyuminzei4.DBValue
                    End If
                End If
            Case "txtJyuminzei4"
                SetFunctionKey(False)

                If "0".Equals(jyuminzei4Kbn) Then
                    Return
                End If
                'id = 5のレコードに文字を表示する
                If "0".Equals(jyuminzei5Kbn) Then

                    ' Month 4 can reach only month 5. None of the paths for months 1 to 5 call
                    ' sumZei, because the total covers month 6 onward only.
                    jyuminzei5Val = NullReplace.NStr(txtJyuminzei5.DBValue).TrimEnd
                    txtJyuminzei5.DBValue = txtJyuminzei4.DBValue
                End If
            Case "txtJyuminzei5"
                ' Month 5 has no following month in its chain, so only the function key is reset.
                SetFunctionKey(False)

            Case "txtJyuminzei6"
                ' Month 6 keeps its own value in jyuminzei6Val and starts no cascade, but its
                ' amount still counts in the total.
                jyuminzei6Val = NullReplace.NStr(txtJyuminzei6.DBValue).TrimEnd
                sumZei()
            Case "txtJyuminzei7"

                ' ItemModified decides what happens when a later month's Kbn is not "0". While it
                ' is True, the cascade stops at that month and the total is recalculated. Once the
                ' confirmation below is accepted it becomes False, and such months are stepped
                ' over instead.
                Dim ItemModified As Boolean
                ItemModified = True
                If txtJyuminzei7.Modified = True Then
                    If nkyBasicInfo.M_NkyBasicInfo(0).JyuminzeiChoshuStartKbn = "1" Then
                        ' The prompt appears only when month 7 was edited, JyuminzeiChoshuStartKbn
                        ' of the first basic-info row is "1", and month 12 is flagged as
                        ' overwritten.
                        If txtJyuminzei12.IsOverWrite = True Then
                            ' 上書きされている値にデータがある場合、上書きしてもいいか確認する
                            If UIUtil.ShowBigMessage(UserContext, _
                                               "Nky_Con_12MonthJuminzei", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then
                                ' Accepting clears month 12's overwrite flag and sets
                                ' jyuminzei12Kbn to "0", so the cascade below reaches month 12 and
                                ' refreshes the Yoku boxes. Month 12 then receives whatever month
                                ' 11 holds at that moment. Declining leaves month 12 and its flag
                                ' as they were.
                                txtJyuminzei12.IsOverWrite = False
                                jyuminzei12Kbn = "0"
                                ItemModified = False

                            End If
                        End If
                    End If
                End If

                ' Modified is reset here whether or not the prompt was shown or accepted.
                txtJyuminzei7.Modified = False

                'id = 8のレコードに文字を表示する

                If "0".Equals(jyuminzei8Kbn) Then

                    ' Each step saves the target's old text in its Val field, then copies the
                    ' month before it. Example: with months 8 to 12 all at Kbn "0", entering 30000
                    ' in month 7 puts 30000 in months 8 to 12 and in all five Yoku boxes. The
                    ' total then counts 30000 eleven times, plus month 6.
                    jyuminzei8Val = NullReplace.NStr(txtJyuminzei8.DBValue).TrimEnd
                    txtJyuminzei8.DBValue = txtJyuminzei7.DBValue

                ElseIf ItemModified = True Then
                    ' A month whose Kbn is not "0" ends the cascade here, and it and all later
                    ' months stay unchanged, but the total is still recalculated.
                    sumZei()
                    Return
                End If
                If "0".Equals(jyuminzei9Kbn) Then

                    jyuminzei9Val = NullReplace.NStr(txtJyuminzei9.DBValue).TrimEnd
                    txtJyuminzei9.DBValue = txtJyuminzei8.DBValue

                ElseIf ItemModified = True Then
                    sumZei()
                    Return
                End If

                If "0".Equals(jyuminzei10Kbn) Then

                    jyuminzei10Val = NullReplace.NStr(txtJyuminzei10.DBValue).TrimEnd
                    txtJyuminzei10.DBValue = txtJyuminzei9.DBValue

                ElseIf ItemModified = True Then
                    sumZei()
                    Return
                End If

                If "0".Equals(jyuminzei11Kbn) Then

                    jyuminzei11Val = NullReplace.NStr(txtJyuminzei11.DBValue).TrimEnd
                    txtJyuminzei11.DBValue = txtJyuminzei10.DBValue



                ElseIf ItemModified = True Then
                    sumZei()
                    Return
                End If
                ' Month 12 is the last step. When its Kbn is not "0" the handler sums and returns
                ' whatever ItemModified holds, since only the Yoku boxes lie beyond it.
                If "0".Equals(jyuminzei12Kbn) Then

                    jyuminzei12Val = NullReplace.NStr(txtJyuminzei12.DBValue).TrimEnd
                    txtJyuminzei12.DBValue = txtJyuminzei11.DBValue

                    ' In this handler the Yoku boxes are filled only from month 12, after month 12
                    ' itself has been written.
                    txtJyuminzeiYoku1.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku2.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku3.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku4.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku5.DBValue = txtJyuminzei12.DBValue


                Else
                    sumZei()
                    Return
                End If

                ' The total is taken only after the whole chain has run, so it includes every
                ' copied value.
                sumZei()

            Case "txtJyuminzei8"
                SetFunctionKey(False)

                ' Months 8 to 11 follow month 7's chain without the confirmation step, so a later
                ' month whose Kbn is not "0" always stops the cascade there.
                If "0".Equals(jyuminzei8Kbn) Then
                    Return
                End If

                If "0".Equals(jyuminzei9Kbn) Then


                    jyuminzei9Val = NullReplace.NStr(txtJyuminzei9.DBValue).TrimEnd
                    txtJyuminzei9.DBValue = txtJyuminzei8.DBValue
                Else
                    sumZei()
                    Return
                End If
                If "0".Equals(jyuminzei10Kbn) Then


                    jyuminzei10Val = NullReplace.NStr(txtJyuminzei10.DBValue).TrimEnd
                    txtJyuminzei10.DBValue = txtJyuminzei9.DBValue
                Else
                    sumZei()
                    Return
                End If
                If "0".Equals(jyuminzei11Kbn) Then


                    jyuminzei11Val = NullReplace.NStr(txtJyuminzei11.DBValue).TrimEnd
                    txtJyuminzei11.DBValue = txtJyuminzei10.DBValue
                Else
                    sumZei()
                    Return
                End If
                If "0".Equals(jyuminzei12Kbn) Then


                    jyuminzei12Val = NullReplace.NStr(txtJyuminzei12.DBValue).TrimEnd
                    txtJyuminzei12.DBValue = txtJyuminzei11.DBValue

                    txtJyuminzeiYoku1.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku2.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku3.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku4.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku5.DBValue = txtJyuminzei12.DBValue
                Else
                    sumZei()
                    Return
                End If

                sumZei()

            ' Months 9, 10 and 11 repeat month 8's chain from their own position, with fewer
            ' copies left before month 12 and the Yoku boxes.
            Case "txtJyuminzei9"
                SetFunctionKey(False)
                If "0".Equals(jyuminzei9Kbn) Then
                    Return
                End If

                If "0".Equals(jyuminzei10Kbn) Then

                    jyuminzei10Val = NullReplace.NStr(txtJyuminzei10.DBValue).TrimEnd
                    txtJyuminzei10.DBValue = txtJyuminzei9.DBValue
                Else
                    sumZei()
                    Return
                End If
                If "0".Equals(jyuminzei11Kbn) Then


                    jyuminzei11Val = NullReplace.NStr(txtJyuminzei11.DBValue).TrimEnd
                    txtJyuminzei11.DBValue = txtJyuminzei10.DBValue
                Else
                    sumZei()
                    Return
                End If
                If "0".Equals(jyuminzei12Kbn) Then


                    jyuminzei12Val = NullReplace.NStr(txtJyuminzei12.DBValue).TrimEnd
                    txtJyuminzei12.DBValue = txtJyuminzei11.DBValue

                    txtJyuminzeiYoku1.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku2.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku3.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku4.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku5.DBValue = txtJyuminzei12.DBValue
                Else
                    sumZei()
                    Return
                End If
                sumZei()

            Case "txtJyuminzei10"
                SetFunctionKey(False)
                If "0".Equals(jyuminzei10Kbn) Then
                    Return
                End If
                If "0".Equals(jyuminzei11Kbn) Then
                    jyuminzei11Val = NullReplace.NStr(txtJyuminzei11.DBValue).TrimEnd
                    txtJyuminzei11.DBValue = txtJyuminzei10.DBValue
                Else
                    sumZei()
                    Return
                End If
                If "0".Equals(jyuminzei12Kbn) Then
                    jyuminzei12Val = NullReplace.NStr(txtJyuminzei12.DBValue).TrimEnd
                    txtJyuminzei12.DBValue = txtJyuminzei11.DBValue

                    txtJyuminzeiYoku1.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku2.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku3.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku4.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku5.DBValue = txtJyuminzei12.DBValue
                Else
                    sumZei()
                    Return
                End If
                sumZei()
            Case "txtJyuminzei11"
                SetFunctionKey(False)
                If "0".Equals(jyuminzei11Kbn) Then
                    Return
                End If
                If "0".Equals(jyuminzei12Kbn) Then
                    jyuminzei12Val = NullReplace.NStr(txtJyuminzei12.DBValue).TrimEnd
                    txtJyuminzei12.DBValue = txtJyuminzei11.DBValue

                    txtJyuminzeiYoku1.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku2.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku3.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku4.DBValue = txtJyuminzei12.DBValue
                    txtJyuminzeiYoku5.DBValue = txtJyuminzei12.DBValue
                Else
                    sumZei()
                    Return
                End If
                sumZei()
            Case "txtJyuminzei12"
                SetFunctionKey(False)

                ' Month 12 has no Kbn check of its own. Leaving it always overwrites all five Yoku
                ' boxes with its value, even when jyuminzei12Kbn is not "0".
                txtJyuminzeiYoku1.DBValue = txtJyuminzei12.DBValue
                txtJyuminzeiYoku2.DBValue = txtJyuminzei12.DBValue
                txtJyuminzeiYoku3.DBValue = txtJyuminzei12.DBValue
                txtJyuminzeiYoku4.DBValue = txtJyuminzei12.DBValue
                txtJyuminzeiYoku5.DBValue = txtJyuminzei12.DBValue

                sumZei()

        End Select

    End Sub

    ''' <summary>
    ''' Recalculates the total shown in txtJyuminzeiYokuCount from twelve boxes, months 6 to 12 and
    ''' the five Yoku boxes. Months 1 to 5 are not included.
    ''' </summary>
    Private Sub sumZei()
        Dim RzeiSum As New Decimal(0)

        ' Each box's DBValue goes through NullReplace.NDec and is added as a Decimal, so nothing
        ' is rounded before formatting.
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzei6.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzei7.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzei8.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzei9.DBValue)

        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzei10.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzei11.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzei12.DBValue)

        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzeiYoku1.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzeiYoku2.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzeiYoku3.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzeiYoku4.DBValue)
        RzeiSum = RzeiSum + NullReplace.NDec(txtJyuminzeiYoku5.DBValue)
        ' The total is written as text with thousands separators and no decimal places. Example:
        ' month 6 at 20000 and the other eleven boxes at 30000 give 350000, shown as "350,000". A
        ' zero total shows as "0".
        txtJyuminzeiYokuCount.DBValue = Format(RzeiSum, "##,###,##0")
    End Sub

#End Region


End Class
