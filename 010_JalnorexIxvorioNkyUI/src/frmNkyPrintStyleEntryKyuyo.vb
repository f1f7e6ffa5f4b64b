' Loads and saves the rows of the output-style table whose OUTPUTSTYLETYPE is '1', moving them to
' and from the controls of one tab page hosted in frmNkyPrintStyleEntry. When the page is
' selected, PageAfterSelect calls InitData, which takes the shared NkyOutputStyle table from the
' parent form and maps each row's OutputStyleCode to a control, reading OutputStyleKbn or
' OutputStyleValue. When the page is left, PageBeforeSelect calls PageCheck, which measures both
' comment boxes in Shift_JIS bytes; if both fit, PageSave writes the control states back into the
' same rows. Event handlers keep dependent controls enabled or disabled in step with the current
' selections.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
<Framework.Library.Attribute.ClassVersionAttribute("11.3.1")> _
Public Class frmNkyPrintStyleEntryKyuyo
    Inherits frmNkyTreePageBase

    ''' <summary>
    ''' Table set taken from the parent form. InitData and PageSave both reassign it before anything
    ''' else, because NkyKyuyoShoyoInfo filters it and would find Nothing if it were read first.
    ''' </summary>
    Private nkyOutputStyle As NkyOutputStyleData

    ''' <summary>
    ''' 給与コメント文字数長さオーバー
    ''' </summary>
    ''' <remarks>給与コメント文字数長さオーバー時のエラーメッセージコード</remarks>
    Private Const KYUYO_COMMENT_MAX_LENGTH_MSG As String = "Nky_Err_KyuyoCommentMaxLength"

    ''' <summary>
    ''' 給与コメント文字数MAX
    ''' </summary>
    ''' <remarks>給与コメント文字数の最大値</remarks>
    Private Const KYUYO_COMMENT_MAX_LENGTH As Integer = 256

    ''' <summary>
    ''' 賞与コメント文字数長さオーバー
    ''' </summary>
    ''' <remarks>賞与コメント文字数長さオーバー時のエラーメッセージコード</remarks>
    Private Const SHOYO_COMMENT_MAX_LENGTH_MSG As String = "Nky_Err_ShoyoCommentMaxLength"

    ''' <summary>
    ''' 賞与コメント文字数MAX
    ''' </summary>
    ''' <remarks>賞与コメント文字数の最大値</remarks>
    Private Const SHOYO_COMMENT_MAX_LENGTH As Integer = 256

    ''' <summary>
    ''' Only builds the controls here; the data is loaded later, each time the page is selected.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 給賞出力様式Rowを取得する。
    ''' </summary>
    Private ReadOnly Property NkyKyuyoShoyoInfo() As NkyOutputStyleData.M_NkyOutputStyleRow()
        Get
            '検索条件
            Dim strWhere As String = _
                 "OUTPUTSTYLETYPE = '1' "

            ' DataTable.Select with this filter and an empty sort string returns the matching
            ' rows, cast to the typed row array. Each access to the property runs the filter
            ' again, so the loops below re-filter every time they index it.
            Return CType(Me.nkyOutputStyle.M_NkyOutputStyle.Select(strWhere, ""), NkyOutputStyleData.M_NkyOutputStyleRow())
        End Get
    End Property

    ''' <summary>
    ''' データ設定
    ''' </summary>
    ''' <remarks>出力様式データより画面を設定する。</remarks>
    Private Sub InitData()
        Dim frmParent As frmNkyPrintStyleEntry
        Try

            ' CType throws if the page sits in any other parent form; the Catch below then shows
            ' the exception and nothing is loaded.
            frmParent = CType(Me.ParentForm, frmNkyPrintStyleEntry)
            nkyOutputStyle = frmParent.NkyOutputStyleData.NkyOutputStyle
            '給賞出力様式がなかったら抜ける      
            If Me.NkyKyuyoShoyoInfo.Length = 0 Then
                ' With no matching rows, every control keeps its designer default and the
                ' list-style lock further down is skipped as well.
                Exit Sub
            End If


            ' Each row is handled on its own. A code not listed below, such as "013", is ignored,
            ' and a Kbn value not listed leaves that control unchanged.
            For i As Integer = 0 To Me.NkyKyuyoShoyoInfo.Length - 1
                With CType(Me.NkyKyuyoShoyoInfo(i), NkyOutputStyleData.M_NkyOutputStyleRow)
                    Select Case .OutputStyleCode
                        Case "001"
                            Select Case .OutputStyleKbn
                                Case "1"
                                    ' The index is Kbn minus one, so "2" selects index 1. Changing
                                    ' SelectedIndex raises cboMeisaiType_SelectedIndexChanged,
                                    ' which updates which of the three checkboxes are enabled.
                                    Me.cboMeisaiType.SelectedIndex = 0
                                Case "2"
                                    Me.cboMeisaiType.SelectedIndex = 1
                                Case "3"
                                    Me.cboMeisaiType.SelectedIndex = 2
                            End Select

                        Case "002"
                            ' The box is checked only for "1"; any other value, including "0",
                            ' unchecks it.
                            Me.chkKinshu.Checked = .OutputStyleKbn.Equals("1")

                        Case "003"
                            Me.chkTanka.Checked = .OutputStyleKbn.Equals("1")

                        Case "004"
                            Me.chkCount.Checked = .OutputStyleKbn.Equals("1")

                        Case "005"
                            ' The comment rows carry their text in OutputStyleValue, not in
                            ' OutputStyleKbn.
                            Me.txtComment1.DBValue = .OutputStyleValue

                        Case "006"
                            Me.txtComment2.DBValue = .OutputStyleValue

                        Case "007"
                            Select Case .OutputStyleKbn
                                Case "1"
                                    ' Here "1" selects the first option and "0" the second. Code
                                    ' 019 uses the opposite order.
                                    Me.optZengin0D0A1.Checked = True
                                Case "0"
                                    Me.optZengin0D0A2.Checked = True
                            End Select

                        Case "008"
                            Select Case .OutputStyleKbn
                                Case "1"
                                    Me.optZengin0A1.Checked = True
                                Case "0"
                                    Me.optZengin0A2.Checked = True
                            End Select

                        Case "009"
                            Select Case .OutputStyleKbn
                                Case "0"
                                    ' The index equals Kbn directly, so "3" selects index 3.
                                    Me.cboChinginTanni.SelectedIndex = 0
                                Case "1"
                                    Me.cboChinginTanni.SelectedIndex = 1
                                Case "2"
                                    Me.cboChinginTanni.SelectedIndex = 2
                                Case "3"
                                    Me.cboChinginTanni.SelectedIndex = 3
                                Case "4"
                                    Me.cboChinginTanni.SelectedIndex = 4
                            End Select

                        Case "010"
                            Select Case .OutputStyleKbn
                                Case "1"
                                    Me.optChinginOutput1.Checked = True
                                Case "0"
                                    Me.optChinginOutput2.Checked = True
                            End Select

                        Case "011"
                            Select Case .OutputStyleKbn
                                Case "1"
                                    Me.optChinginPage1.Checked = True
                                Case "0"
                                    Me.optChinginPage2.Checked = True
                            End Select

                        Case "012"
                            Select Case .OutputStyleKbn
                                Case "1"
                                    Me.optCountRow1.Checked = True
                                Case "0"
                                    Me.optCountRow2.Checked = True
                            End Select

                        Case "016"
                            Select Case .OutputStyleKbn
                                Case "1"
                                    Me.optChigin0D0A1.Checked = True
                                Case "0"
                                    Me.optChigin0D0A2.Checked = True
                            End Select

                        Case "017"
                            Select Case .OutputStyleKbn
                                Case "1"
                                    Me.optChigin0A1.Checked = True
                                Case "0"
                                    Me.optChigin0A2.Checked = True
                            End Select

                        Case "019"
                            Select Case .OutputStyleKbn
                                Case "0"
                                    Me.optListOutputStyle1.Checked = True
                                Case "1"
                                    Me.optListOutputStyle2.Checked = True
                            End Select
                            ' Setting Checked from code does not raise the Click event, so the
                            ' group box is updated here to match the loaded value.
                            SetFormEnable()

                        Case "020"
                            '顧問先区分が事業所連携の場合表示しない
                            If CType(Me.UserContext, UserContextData).Komonsaki.Kubun = 1 Then
                                ' The three controls are shown only when Komonsaki.Kubun is 1. In
                                ' any other case they are hidden and the index is forced to 0,
                                ' which PageSave then writes back as "0".
                                Me.lblShiharaishaName.Visible = True
                                Me.lblColon16.Visible = True
                                Me.cboShiharaishaName.Visible = True
                                Select Case .OutputStyleKbn
                                    Case "0"
                                        Me.cboShiharaishaName.SelectedIndex = 0
                                    Case "1"
                                        Me.cboShiharaishaName.SelectedIndex = 1
                                    Case "2"
                                        Me.cboShiharaishaName.SelectedIndex = 2
                                    Case "3"
                                        Me.cboShiharaishaName.SelectedIndex = 3
                                End Select
                            Else
                                Me.lblShiharaishaName.Visible = False
                                Me.lblColon16.Visible = False
                                Me.cboShiharaishaName.Visible = False
                                Me.cboShiharaishaName.SelectedIndex = 0
                            End If

                        Case "023"
                            Select Case .OutputStyleKbn
                                Case "0"
                                    ' The index equals Kbn for "0" to "2".
                                    Me.cboShoyoShikyukai.SelectedIndex = 0
                                Case "1"
                                    Me.cboShoyoShikyukai.SelectedIndex = 1
                                Case "2"
                                    Me.cboShoyoShikyukai.SelectedIndex = 2
                            End Select


                        Case "026"
                            Me.chkYakushokuName.Checked = .OutputStyleKbn.Equals("1")

                        Case "027"
                            Me.chkBukaName.Checked = .OutputStyleKbn.Equals("1")


                        Case "028"
                            Me.chkKeisho.Checked = .OutputStyleKbn.Equals("1")

                        Case "029"
                            Me.chkKojinComment.Checked = .OutputStyleKbn.Equals("1")

                        Case "030"
                            Me.chkOneOnOne.Checked = .OutputStyleKbn.Equals("1")

                    End Select
                End With
            Next


            '事業所連携の場合 レイアウト指定を設定不能とする
            If NullReplace.NStr(frmParent.NkyOutputStyleData.NkyBasicInfo.M_NkyBasicInfo(0).KaniYoshikiKbn).Equals("1") Then
                ' After the loop, both list-style options are disabled whenever the first
                ' basic-info row's KaniYoshikiKbn is "1", whatever value 019 loaded. Reading index
                ' 0 requires that table to have at least one row.
                Me.optListOutputStyle1.Enabled = False
                Me.optListOutputStyle2.Enabled = False
            End If

        Catch ex As Exception
            ' An exception shows a message and stops the loop, so rows after the failing one leave
            ' their controls as they were.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 集計改ページ、合計行網掛けの使用不能制御
    ''' </summary>
    Private Sub SetFormEnable()
        ' If neither option is checked, the group box keeps its current enabled state.
        If Me.optListOutputStyle1.Checked Then
            Me.JalnorexGroupBox5.Enabled = False
        ElseIf Me.optListOutputStyle2.Checked Then
            Me.JalnorexGroupBox5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' データ保存
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean
        ' Mirrors InitData: it writes the state of each control back into the same filtered rows,
        ' so the mappings here must stay the inverse of those above.
        Dim frmParent As frmNkyPrintStyleEntry
        Dim drNkyOutput As NkyOutputStyleData.M_NkyOutputStyleRow

        Try
            frmParent = CType(Me.ParentForm, frmNkyPrintStyleEntry)
            nkyOutputStyle = frmParent.NkyOutputStyleData.NkyOutputStyle

            If Me.NkyKyuyoShoyoInfo.Length = 0 Then
                ' Exit Try skips straight past the loop, so an empty filter changes nothing.
                Exit Try
            End If


            For i As Integer = 0 To Me.NkyKyuyoShoyoInfo.Length - 1
                ' Both drNkyOutput and the With target refer to the same row. Reads use the With
                ' properties, and writes go through the N-prefixed setters, which also take
                ' DBNull.Value.
                drNkyOutput = Me.NkyKyuyoShoyoInfo(i)
                With CType(Me.NkyKyuyoShoyoInfo(i), NkyOutputStyleData.M_NkyOutputStyleRow)

                    Select Case .OutputStyleCode
                        Case "001"
                            ' Index 0 gives "1" and index 1 gives "2". Every other index,
                            ' including -1 when nothing is selected, gives "3".
                            If Me.cboMeisaiType.SelectedIndex = 0 Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            ElseIf Me.cboMeisaiType.SelectedIndex = 1 Then
                                drNkyOutput.NOutputStyleKbn = "2"
                            Else
                                drNkyOutput.NOutputStyleKbn = "3"
                            End If

                        Case "002"
                            If Me.chkKinshu.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "003"
                            If Me.chkTanka.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "004"
                            If Me.chkCount.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "005"
                            ' Kbn is cleared and the trimmed text is stored when it is not blank.
                            ' For example, "abc  " is stored as "abc", while "   " trims to empty,
                            ' so DBValue is stored instead. Leading spaces are kept.
                            drNkyOutput.NOutputStyleKbn = DBNull.Value
                            If String.Empty.Equals(Me.txtComment1.Text.TrimEnd()) = False Then
                                drNkyOutput.NOutputStyleValue = Me.txtComment1.Text.TrimEnd()
                            Else
                                drNkyOutput.NOutputStyleValue = Me.txtComment1.DBValue
                            End If
                        Case "006"
                            drNkyOutput.NOutputStyleKbn = DBNull.Value
                            If String.Empty.Equals(Me.txtComment2.Text.TrimEnd()) = False Then
                                drNkyOutput.NOutputStyleValue = Me.txtComment2.Text.TrimEnd()
                            Else
                                drNkyOutput.NOutputStyleValue = Me.txtComment2.DBValue
                            End If


                        Case "007"
                            If Me.optZengin0D0A1.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If
                        Case "008"
                            If Me.optZengin0A1.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If
                        Case "009"
                            ' If SelectedIndex is -1, no case matches and the row keeps its
                            ' previous Kbn. The same holds for 020 and 023.
                            Select Case Me.cboChinginTanni.SelectedIndex
                                Case 0
                                    drNkyOutput.NOutputStyleKbn = "0"
                                Case 1
                                    drNkyOutput.NOutputStyleKbn = "1"
                                Case 2
                                    drNkyOutput.NOutputStyleKbn = "2"
                                Case 3
                                    drNkyOutput.NOutputStyleKbn = "3"
                                Case 4
                                    drNkyOutput.NOutputStyleKbn = "4"
                            End Select
                        Case "010"
                            If Me.optChinginOutput1.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If
                        Case "011"
                            If Me.optChinginPage1.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If
                        Case "012"
                            If Me.optCountRow1.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "016"
                            If Me.optChigin0D0A1.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If
                        Case "017"
                            If Me.optChigin0A1.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "019"
                            If Me.optListOutputStyle1.Checked Then
                                ' The first option saves "0", matching the reversed mapping
                                ' InitData uses for 019.
                                drNkyOutput.NOutputStyleKbn = "0"
                            Else
                                drNkyOutput.NOutputStyleKbn = "1"
                            End If

                        Case "020"
                            '顧問先区分が事業所連携の場合表示しない
                            If CType(Me.UserContext, UserContextData).Komonsaki.Kubun = 1 Then
                                ' This runs only when Kubun is 1, the same condition under which
                                ' InitData shows the combo. Otherwise the row is forced to "0".
                                Select Case Me.cboShiharaishaName.SelectedIndex
                                    Case 0
                                        drNkyOutput.NOutputStyleKbn = "0"
                                    Case 1
                                        drNkyOutput.NOutputStyleKbn = "1"
                                    Case 2
                                        drNkyOutput.NOutputStyleKbn = "2"
                                    Case 3
                                        drNkyOutput.NOutputStyleKbn = "3"
                                End Select
                            Else
                                'deafultは顧問先名
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "023"
                            Select Case Me.cboShoyoShikyukai.SelectedIndex
                                Case 0
                                    drNkyOutput.NOutputStyleKbn = "0"
                                Case 1
                                    drNkyOutput.NOutputStyleKbn = "1"
                                Case 2
                                    drNkyOutput.NOutputStyleKbn = "2"
                            End Select

                        Case "026"
                            If Me.chkYakushokuName.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "027"
                            If Me.chkBukaName.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "028"
                            If Me.chkKeisho.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "029"
                            If Me.chkKojinComment.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                        Case "030"
                            If Me.chkOneOnOne.Checked Then
                                drNkyOutput.NOutputStyleKbn = "1"
                            Else
                                drNkyOutput.NOutputStyleKbn = "0"
                            End If

                    End Select

                    ' After the Select, every row gets type "1" and the fixed start and end
                    ' values, including rows whose code matched no case.
                    drNkyOutput.NOutputStyleType = "1"                                  '出力様式区分:1(給与賞与)
                    drNkyOutput.NStartYmd = "00000000"
                    drNkyOutput.NEndYmd = "99999999"
                End With
            Next


        Catch ex As Exception
            ' An exception stops the loop, so rows already updated keep their new values and the
            ' rest keep their old ones.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

    Public Shared Function LenB(ByVal stTarget As String) As Integer
        ' Byte count under Shift_JIS: "abc" gives 3, and each full-width Japanese character adds
        ' 2.
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function

    ''' <summary>
    ''' 給与コメント文字数長さオーバー時のチェック処理
    ''' </summary>
    Private Sub txtComment1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComment1.Leave
        ' Over the limit, focus goes back to the box, the error mark is set and the message is
        ' shown. Otherwise any earlier mark is cleared.
        If LenB(Me.txtComment1.Text) > KYUYO_COMMENT_MAX_LENGTH Then
            Me.txtComment1.Focus()
            Me.txtComment1.SetError()
            UIUtil.ShowMessage(Me.UserContext, KYUYO_COMMENT_MAX_LENGTH_MSG, _
                               "", "", "", "", "", "")
        Else
            Me.txtComment1.ClearError()
        End If
    End Sub

    ''' <summary>
    ''' 賞与コメント文字数長さオーバー時のチェック処理
    ''' </summary>
    Private Sub txtComment2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComment2.Leave
        ' Same check as txtComment1_Leave, but for the second comment with its own limit and
        ' message code.
        If LenB(Me.txtComment2.Text) > SHOYO_COMMENT_MAX_LENGTH Then
            Me.txtComment2.Focus()
            Me.txtComment2.SetError()
            UIUtil.ShowMessage(Me.UserContext, SHOYO_COMMENT_MAX_LENGTH_MSG, _
                               "", "", "", "", "", "")
        Else
            Me.txtComment2.ClearError()
        End If
    End Sub

    Private Sub cboMeisaiType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMeisaiType.SelectedIndexChanged
        Try

            ' Index 0 enables chkKojinComment and chkOneOnOne. Index 1 enables only
            ' chkKojinComment. Index 2 enables only chkKeisho. Index -1 leaves all three as they
            ' are. Only Enabled changes here; Checked stays as it was, so PageSave still saves
            ' disabled boxes.
            Select Case Me.cboMeisaiType.SelectedIndex
                Case 0
                    Me.chkKojinComment.Enabled = True
                    Me.chkOneOnOne.Enabled = True
                    Me.chkKeisho.Enabled = False
                Case 1
                    Me.chkKojinComment.Enabled = True
                    Me.chkOneOnOne.Enabled = False
                    Me.chkKeisho.Enabled = False
                Case 2
                    Me.chkKojinComment.Enabled = False
                    Me.chkOneOnOne.Enabled = False
                    Me.chkKeisho.Enabled = True
            End Select

        Catch ex As Exception
            ' Unlike the other handlers, errors here use UIUtil.ShowErrorMessage with a fixed text
            ' instead of NkyCommon.ShowExceptionMessage.
            UIUtil.ShowErrorMessage("明細タイプコンボボックスの値変更イベントでエラーが発生しました。", ex, _
                              MessageBoxButtons.OK, MessageBoxIcon.Error, False)
        End Try
    End Sub

    ''' <summary>
    ''' フォーカス移動時の変更があるか
    ''' </summary>
    Protected Overrides Function PageCheck() As Boolean

        ' True means a limit was exceeded. The first comment is checked first, so only one message
        ' appears even when both are too long.
        If LenB(Me.txtComment1.Text) > KYUYO_COMMENT_MAX_LENGTH Then
            Me.txtComment1.Focus()
            Me.txtComment1.SetError()
            UIUtil.ShowMessage(Me.UserContext, KYUYO_COMMENT_MAX_LENGTH_MSG, _
                               "", "", "", "", "", "")
            Return True
        End If


        If LenB(Me.txtComment2.Text) > SHOYO_COMMENT_MAX_LENGTH Then
            Me.txtComment2.Focus()
            Me.txtComment2.SetError()
            UIUtil.ShowMessage(Me.UserContext, SHOYO_COMMENT_MAX_LENGTH_MSG, _
                               "", "", "", "", "", "")
            Return True
        End If

        ' Both comments fit within their byte limits.
        Return False

    End Function

    ''' <summary>
    ''' タブ押下直後の操作を行う。（データ設定とか）
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        Try

            ' The rows are re-read each time the tab is selected, so values that PageSave stored
            ' when the page was left show up again.
            Call InitData()

            If Me.cboMeisaiType.SelectedIndex = 2 Then
                ' When index 2 is selected, chkKojinComment is disabled by the combo handler, so
                ' focus goes to chkKeisho instead.
                Me.chkKeisho.Select()
            Else
                Me.chkKojinComment.Select()     '個人コメント付にフォーカス

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' タブ押下直前の操作を行う。（データチェックとか）
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try

            ' A failed check returns True and skips saving. Otherwise PageSave runs and the
            ' function ends without a Return, giving the default False; an exception also yields
            ' False.
            If PageCheck() Then
                Return True
            Else
                PageSave()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' 一覧表出力様式のラベル制御
    ''' </summary>
    Private Sub optListOutputStyle_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                        Handles optListOutputStyle1.Click, optListOutputStyle2.Click
        Try
            ' Both options share this handler, so a user click on either keeps JalnorexGroupBox5
            ' in step with the selection.
            SetFormEnable()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
