' Manages a group of eighteen tax input fields on the employee form: twelve numbered fields, five
' Yoku fields and a Yoku count field. SetZeiSiyou and SetZeiSiyouText act on the whole group at
' once, setting whether the fields are enabled or clearing their text. SetZeiKbn toggles a
' per-field Kbn flag for fields 2 to 5 and 8 to 12. When a flag goes from "1" to "0", that field
' takes its predecessor's value. The value then flows forward through each later field whose flag
' is already "0", and the matching Val strings are updated before sumZei is called. Fields 2 to 5
' chain from field 1, fields 8 to 12 chain from field 7, and field 12 also feeds all five Yoku
' fields.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway.Data

Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region "メンバー"

#End Region

    ''' <summary>
    ''' 税使用不使用制御
    ''' </summary>
    ''' <param name="flg">使用状態</param>
    Private Sub SetZeiSiyou(ByVal flg As Boolean)
        ' Every field in the group gets the same Enabled value, and their contents stay as they
        ' are; clearing the contents is done separately by SetZeiSiyouText.
        Me.txtJyuminzei1.Enabled = flg
        Me.txtJyuminzei2.Enabled = flg
        Me.txtJyuminzei3.Enabled = flg
        Me.txtJyuminzei4.Enabled = flg
        Me.txtJyuminzei5.Enabled = flg
        Me.txtJyuminzei6.Enabled = flg
        Me.txtJyuminzei7.Enabled = flg
        Me.txtJyuminzei8.Enabled = flg
        Me.txtJyuminzei9.Enabled = flg
        Me.txtJyuminzei10.Enabled = flg
        Me.txtJyuminzei11.Enabled = flg
        Me.txtJyuminzei12.Enabled = flg
        Me.txtJyuminzeiYoku1.Enabled = flg
        Me.txtJyuminzeiYoku2.Enabled = flg
        Me.txtJyuminzeiYoku3.Enabled = flg
        Me.txtJyuminzeiYoku4.Enabled = flg
        Me.txtJyuminzeiYoku5.Enabled = flg
        Me.txtJyuminzeiYokuCount.Enabled = flg
    End Sub

    ''' <summary>
    ''' 税入力値クリア
    ''' </summary>
    Private Sub SetZeiSiyouText()
        ' Empties the Text of the same eighteen fields that SetZeiSiyou enables or disables. The
        ' Kbn flags and the Val strings kept by SetZeiKbn are not reset here.
        Me.txtJyuminzei1.Text = String.Empty
        Me.txtJyuminzei2.Text = String.Empty
        Me.txtJyuminzei3.Text = String.Empty
        Me.txtJyuminzei4.Text = String.Empty
        Me.txtJyuminzei5.Text = String.Empty
        Me.txtJyuminzei6.Text = String.Empty
        Me.txtJyuminzei7.Text = String.Empty
        Me.txtJyuminzei8.Text = String.Empty
        Me.txtJyuminzei9.Text = String.Empty
        Me.txtJyuminzei10.Text = String.Empty
        Me.txtJyuminzei11.Text = String.Empty
        Me.txtJyuminzei12.Text = String.Empty
        Me.txtJyuminzeiYoku1.Text = String.Empty
        Me.txtJyuminzeiYoku2.Text = String.Empty
        Me.txtJyuminzeiYoku3.Text = String.Empty
        Me.txtJyuminzeiYoku4.Text = String.Empty
        Me.txtJyuminzeiYoku5.Text = String.Empty
        Me.txtJyuminzeiYokuCount.Text = String.Empty
    End Sub

    ''' <summary>
    ''' 個別区分設定処理
    ''' </summary>
    ''' <param name="index">インデックス</param>
    Private Sub SetZeiKbn(ByVal index As Integer)
        ' Only indexes 2 to 5 and 8 to 12 have cases, so any other index, including 1, 6 and 7,
        ' changes nothing. In each case a flag of "1" becomes "0" and values are copied. Any other
        ' flag value, including Nothing, becomes "1" with nothing copied and no sum.
        Select Case index
            Case 2

                ' The field first takes its predecessor's value, then each later field in the 2 to
                ' 5 group whose flag is "0" copies from the field just before it. A field flagged
                ' "1" is not overwritten but still serves as the source for the next field.
                ' Example: with flags 2="1", 3="0", 4="1" and 5="0", SetZeiKbn(2) sets fields 2
                ' and 3 to field 1's value, leaves field 4 alone, and sets field 5 to field 4's
                ' own value.
                If "1".Equals(Me.jyuminzei2Kbn) Then
                    Me.jyuminzei2Kbn = "0"
                    Me.txtJyuminzei2.DBValue = txtJyuminzei1.DBValue
                    ' Keeps the Val string in step with the box: the new DBValue passed through
                    ' NStr with trailing spaces removed. Each later copy does the same for its own
                    ' field.
                    jyuminzei2Val = NStr(Me.txtJyuminzei2.DBValue).TrimEnd()
                    If "0".Equals(Me.jyuminzei3Kbn) Then
                        Me.txtJyuminzei3.DBValue = Me.txtJyuminzei2.DBValue
                        jyuminzei3Val = NStr(Me.txtJyuminzei3.DBValue).TrimEnd()
                    End If
                    ' This check does not depend on the one for field 3, so field 4 can still be
                    ' refreshed when field 3 was flagged "1".
                    If "0".Equals(Me.jyuminzei4Kbn) Then
                        Me.txtJyuminzei4.DBValue = Me.txtJyuminzei3.DBValue
                        jyuminzei4Val = NStr(Me.txtJyuminzei4.DBValue).TrimEnd()
                    End If
                    If "0".Equals(Me.jyuminzei5Kbn) Then
                        Me.txtJyuminzei5.DBValue = Me.txtJyuminzei4.DBValue
                        jyuminzei5Val = NStr(Me.txtJyuminzei5.DBValue).TrimEnd()
                    End If

                    ' Called once, after every copy in the chain has been made. The branch that
                    ' only sets the flag to "1" does not call it.
                    Me.sumZei()
                Else
                    ' Switching to "1" leaves both the displayed value and the Val string
                    ' untouched, so the field keeps whatever it already holds.
                    Me.jyuminzei2Kbn = "1"
                End If

            Case 3

                ' Same pattern as case 2, but the chain starts with field 3 copying from field 2,
                ' and field 2 itself is not changed.
                If "1".Equals(Me.jyuminzei3Kbn) Then
                    Me.jyuminzei3Kbn = "0"
                    Me.txtJyuminzei3.DBValue = Me.txtJyuminzei2.DBValue
                    jyuminzei3Val = NStr(Me.txtJyuminzei3.DBValue).TrimEnd()
                    If "0".Equals(Me.jyuminzei4Kbn) Then
                        Me.txtJyuminzei4.DBValue = Me.txtJyuminzei3.DBValue
                        jyuminzei4Val = NStr(Me.txtJyuminzei4.DBValue).TrimEnd()
                    End If
                    If "0".Equals(Me.jyuminzei5Kbn) Then
                        Me.txtJyuminzei5.DBValue = Me.txtJyuminzei4.DBValue
                        jyuminzei5Val = NStr(Me.txtJyuminzei5.DBValue).TrimEnd()
                    End If

                    Me.sumZei()
                Else
                    Me.jyuminzei3Kbn = "1"
                End If

            Case 4

                ' The chain starts at field 4 and can reach only field 5.
                If "1".Equals(Me.jyuminzei4Kbn) Then
                    Me.jyuminzei4Kbn = "0"
                    Me.txtJyuminzei4.DBValue = Me.txtJyuminzei3.DBValue
                    jyuminzei4Val = NStr(Me.txtJyuminzei4.DBValue).TrimEnd()
                    If "0".Equals(Me.jyuminzei5Kbn) Then
                        Me.txtJyuminzei5.DBValue = Me.txtJyuminzei4.DBValue
                        jyuminzei5Val = NStr(Me.txtJyuminzei5.DBValue).TrimEnd()
                    End If

                    Me.sumZei()
                Else
                    Me.jyuminzei4Kbn = "1"
                End If

            Case 5

                ' Field 5 ends the first group, so only its own value is copied, from field 4.
                ' Fields 6 and 7 are never touched by this method.
                If "1".Equals(Me.jyuminzei5Kbn) Then
                    Me.jyuminzei5Kbn = "0"
                    Me.txtJyuminzei5.DBValue = Me.txtJyuminzei4.DBValue
                    jyuminzei5Val = NStr(Me.txtJyuminzei5.DBValue).TrimEnd()

                    Me.sumZei()
                Else
                    Me.jyuminzei5Kbn = "1"
                End If

            Case 8
                ' Second group: field 8 takes field 7's value, and fields 9 to 12 then follow
                ' under the same "0" rule as the first group.
                If "1".Equals(Me.jyuminzei8Kbn) Then
                    Me.jyuminzei8Kbn = "0"
                    Me.txtJyuminzei8.DBValue = txtJyuminzei7.DBValue
                    jyuminzei8Val = NStr(Me.txtJyuminzei8.DBValue).TrimEnd()
                    If "0".Equals(Me.jyuminzei9Kbn) Then
                        Me.txtJyuminzei9.DBValue = Me.txtJyuminzei8.DBValue
                        jyuminzei9Val = NStr(Me.txtJyuminzei9.DBValue).TrimEnd()
                    End If
                    If "0".Equals(Me.jyuminzei10Kbn) Then
                        Me.txtJyuminzei10.DBValue = Me.txtJyuminzei9.DBValue
                        jyuminzei10Val = NStr(Me.txtJyuminzei10.DBValue).TrimEnd()
                    End If
                    If "0".Equals(Me.jyuminzei11Kbn) Then
                        Me.txtJyuminzei11.DBValue = Me.txtJyuminzei10.DBValue
                        jyuminzei11Val = NStr(Me.txtJyuminzei11.DBValue).TrimEnd()
                    End If
                    ' When field 12 is refreshed, all five Yoku fields take its value too. They
                    ' receive only DBValue, with no Val string stored for them, and
                    ' txtJyuminzeiYokuCount is left alone. If field 12 is flagged "1", the Yoku
                    ' fields keep their current values.
                    If "0".Equals(Me.jyuminzei12Kbn) Then
                        Me.txtJyuminzei12.DBValue = Me.txtJyuminzei11.DBValue
                        jyuminzei12Val = NStr(Me.txtJyuminzei12.DBValue).TrimEnd()
                        Me.txtJyuminzeiYoku1.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku2.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku3.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku4.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku5.DBValue = Me.txtJyuminzei12.DBValue
                    End If

                    Me.sumZei()
                Else
                    Me.jyuminzei8Kbn = "1"
                End If

            Case 9

                ' Same chain as case 8, starting with field 9 copying from field 8.
                If "1".Equals(Me.jyuminzei9Kbn) Then
                    Me.jyuminzei9Kbn = "0"
                    Me.txtJyuminzei9.DBValue = Me.txtJyuminzei8.DBValue
                    jyuminzei9Val = NStr(Me.txtJyuminzei9.DBValue).TrimEnd()
                    If "0".Equals(Me.jyuminzei10Kbn) Then
                        Me.txtJyuminzei10.DBValue = Me.txtJyuminzei9.DBValue
                        jyuminzei10Val = NStr(Me.txtJyuminzei10.DBValue).TrimEnd()
                    End If
                    If "0".Equals(Me.jyuminzei11Kbn) Then
                        Me.txtJyuminzei11.DBValue = Me.txtJyuminzei10.DBValue
                        jyuminzei11Val = NStr(Me.txtJyuminzei11.DBValue).TrimEnd()
                    End If
                    If "0".Equals(Me.jyuminzei12Kbn) Then
                        Me.txtJyuminzei12.DBValue = Me.txtJyuminzei11.DBValue
                        jyuminzei12Val = NStr(Me.txtJyuminzei12.DBValue).TrimEnd()
                        Me.txtJyuminzeiYoku1.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku2.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku3.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku4.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku5.DBValue = Me.txtJyuminzei12.DBValue
                    End If

                    Me.sumZei()
                Else
                    Me.jyuminzei9Kbn = "1"
                End If

            Case 10

                ' The chain starts at field 10, copying from field 9, and continues through 11 and
                ' 12 under the "0" rule.
                If "1".Equals(Me.jyuminzei10Kbn) Then
                    Me.jyuminzei10Kbn = "0"
                    Me.txtJyuminzei10.DBValue = Me.txtJyuminzei9.DBValue
                    jyuminzei10Val = NStr(Me.txtJyuminzei10.DBValue).TrimEnd()
                    If "0".Equals(Me.jyuminzei11Kbn) Then
                        Me.txtJyuminzei11.DBValue = Me.txtJyuminzei10.DBValue
                        jyuminzei11Val = NStr(Me.txtJyuminzei11.DBValue).TrimEnd()
                    End If
                    If "0".Equals(Me.jyuminzei12Kbn) Then
                        Me.txtJyuminzei12.DBValue = Me.txtJyuminzei11.DBValue
                        jyuminzei12Val = NStr(Me.txtJyuminzei12.DBValue).TrimEnd()
                        Me.txtJyuminzeiYoku1.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku2.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku3.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku4.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku5.DBValue = Me.txtJyuminzei12.DBValue
                    End If

                    Me.sumZei()
                Else
                    Me.jyuminzei10Kbn = "1"
                End If

            Case 11

                ' Field 11 copies from field 10, and only field 12, with the Yoku fields behind
                ' it, can follow.
                If "1".Equals(Me.jyuminzei11Kbn) Then
                    Me.jyuminzei11Kbn = "0"
                    Me.txtJyuminzei11.DBValue = Me.txtJyuminzei10.DBValue
                    jyuminzei11Val = NStr(Me.txtJyuminzei11.DBValue).TrimEnd()
                    If "0".Equals(Me.jyuminzei12Kbn) Then
                        Me.txtJyuminzei12.DBValue = Me.txtJyuminzei11.DBValue
                        jyuminzei12Val = NStr(Me.txtJyuminzei12.DBValue).TrimEnd()
                        Me.txtJyuminzeiYoku1.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku2.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku3.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku4.DBValue = Me.txtJyuminzei12.DBValue
                        Me.txtJyuminzeiYoku5.DBValue = Me.txtJyuminzei12.DBValue
                    End If

                    Me.sumZei()
                Else
                    Me.jyuminzei11Kbn = "1"
                End If

            Case 12

                ' Field 12 has no later numbered field, so switching it to "0" copies field 11 and
                ' passes that value straight on to the Yoku fields.
                If "1".Equals(Me.jyuminzei12Kbn) Then
                    Me.jyuminzei12Kbn = "0"
                    Me.txtJyuminzei12.DBValue = Me.txtJyuminzei11.DBValue
                    jyuminzei12Val = NStr(Me.txtJyuminzei12.DBValue).TrimEnd()
                    ' No Kbn flag is checked for the Yoku fields, so they always follow field 12
                    ' on this path.
                    Me.txtJyuminzeiYoku1.DBValue = Me.txtJyuminzei12.DBValue
                    Me.txtJyuminzeiYoku2.DBValue = Me.txtJyuminzei12.DBValue
                    Me.txtJyuminzeiYoku3.DBValue = Me.txtJyuminzei12.DBValue
                    Me.txtJyuminzeiYoku4.DBValue = Me.txtJyuminzei12.DBValue
                    Me.txtJyuminzeiYoku5.DBValue = Me.txtJyuminzei12.DBValue
                    Me.sumZei()
                Else
                    ' As in every other case, this branch only records the flag, and sumZei is not
                    ' called.
                    Me.jyuminzei12Kbn = "1"
                End If

        End Select
    End Sub

End Class
