' Backs the resident-tax page of the employee input screen. When a municipality code field loses
' focus, the code is looked up in the parent form's municipality table and the matching name is
' shown, or the code is cleared. A checkbox turns the relocation group on or off, entering the
' after-change code field opens a guide, and arrow keys move focus between the tax editors. Every
' lookup casts ParentForm to frmNkyShainInfoInput and reads the data it holds, so that parent and
' its data must be in place first. InitGamenData reads kanriID from that parent, and the checkbox
' handler and GetShainInfo later rely on it.
#Region "Imports"

Imports GrapeCity.Win.Input
Imports GrapeCity.Win.Input.Internal
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library

#End Region

''' <summary>
''' 社員情報入力画面のを表すクラス
''' </summary>
Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

    Implements NkyJalnorexGuide2Interface

    '社員候補保持


#Region "イベントハンドラ"


    ''' <summary>
    ''' Fills the municipality name from the code: a blank code clears the name, the first row that
    ''' matches supplies it, and a code with no match is cleared along with the name.
    ''' </summary>
    Private Sub txtShichosonCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShichosonCode.Leave

        Try
            ' Trim turns a code made only of spaces into an empty string, so it counts as blank
            ' and skips the lookup.
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShichosonCode.DBValue))) Then
                txtShichosonName.DBValue = String.Empty
                Exit Try
            End If

            Dim shichosonCodeRows() As System.Data.DataRow

            ' If the parent is not a frmNkyShainInfoInput, this cast throws, and the Catch below
            ' shows the message.
            Dim tmpNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            With tmpNkyShainInfoInput.NkyShainInfoInputData.NkyShichosonData
                ' Single quotes are doubled so the value stays inside the filter literal, e.g. A'B
                ' becomes ShichosonCode = 'A''B'. The filter uses Text, while the blank check
                ' above uses DBValue.
                shichosonCodeRows = .Tables(0).Select("ShichosonCode = '" & NullReplace.NStr(txtShichosonCode.Text).Replace("'", "''") & "'")
            End With

            ' If several rows share the code, only the first row's name is used.
            If shichosonCodeRows.Length > 0 Then
                Dim data As NkyShichosonData.M_NkyShichosonRow = CType(shichosonCodeRows(0), NkyShichosonData.M_NkyShichosonRow)

                txtShichosonName.DBValue = data.NShichosonName
            Else
                ' Clearing an unknown code means the field never keeps a code that has no name
                ' shown beside it.
                txtShichosonCode.Text = String.Empty
                txtShichosonName.DBValue = String.Empty
            End If


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box enables the relocation group and, when kanriID is nonzero, selects the
    ''' second entry of cboToneYokunenKbn. Unchecking clears the after-change fields and sets the
    ''' combo to no selection (-1) before the group is disabled.
    ''' </summary>
    Private Sub chkShichosonCodeChangeKbn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkShichosonCodeChangeKbn.CheckedChanged
        Try
            If chkShichosonCodeChangeKbn.Checked Then
                gpbTenkyo.Enabled = True
                If Me.kanriID <> 0 Then
                    cboToneYokunenKbn.SelectedIndex = 1
                End If
            Else
                txtShichosonCodeAfter6.Text = String.Empty
                txtShichosonNameAfter6.Text = String.Empty
                txtJyuminzeiKojinCodeAfter6.Text = String.Empty
                cboToneYokunenKbn.SelectedIndex = -1
                gpbTenkyo.Enabled = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Copies the municipality data into a new DataSet with Merge and gives that copy to a new
    ''' guide, so the guide works on its own DataSet instance and not on the parent's.
    ''' </summary>
    Private Sub txtShichosonCodeAfter6_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtShichosonCodeAfter6.Enter
        Try
            Dim data As DataSet
            Dim tmpNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            With tmpNkyShainInfoInput.NkyShainInfoInputData
                data = New DataSet()
                data.Merge(.NkyShichosonData)
            End With


            ' A new guide is built on every entry into the field and replaces the one held in
            ' guiJalnorex.
            guiJalnorex = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Jyuminzei, data)
            guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder

            ' This page implements NkyJalnorexGuide2Interface, which is what lets it be passed
            ' as ParmInterface.
            guiJalnorex.MyDataHolder.ParmInterface = Me
            ' The guide's target is whichever control raised Enter, here txtShichosonCodeAfter6.
            guiJalnorex.TargetControl = CType(sender, Control)
            guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same lookup as txtShichosonCode_Leave, but for the after-change code and name
    ''' fields.
    ''' </summary>
    Private Sub txtShichosonCodeAfter6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShichosonCodeAfter6.Leave

        Try
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShichosonCodeAfter6.DBValue))) Then
                txtShichosonNameAfter6.DBValue = String.Empty
                Exit Try
            End If

            Dim shichosonCodeRows() As System.Data.DataRow

            Dim tmpNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            With tmpNkyShainInfoInput.NkyShainInfoInputData.NkyShichosonData
                shichosonCodeRows = .Tables(0).Select("ShichosonCode = '" & NullReplace.NStr(txtShichosonCodeAfter6.Text).Replace("'", "''") & "'")
            End With

            If shichosonCodeRows.Length > 0 Then
                Dim data As NkyShichosonData.M_NkyShichosonRow = CType(shichosonCodeRows(0), NkyShichosonData.M_NkyShichosonRow)

                txtShichosonNameAfter6.DBValue = data.NShichosonName
            Else
                txtShichosonCodeAfter6.Text = String.Empty
                txtShichosonNameAfter6.DBValue = String.Empty
            End If


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus with the arrow keys: Down from field 1 goes to field 6, Down from field 7 goes
    ''' to the confirm button, and Up from field 6 goes back to field 1.
    ''' </summary>
    Private Sub txtJyuminzei_KeyExit(ByVal sender As System.Object, ByVal e As GrapeCity.Win.Input.KeyExitEventArgs) Handles txtJyuminzei7.KeyExit, txtJyuminzei6.KeyExit, txtJyuminzei1.KeyExit
        Try
            ' The cast assumes the sender is a JalnorexNumericEditor; only the three tax
            ' editors are wired to this handler.
            Dim SenderName As String = CType(sender, Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor).Name

            If SenderName = Me.txtJyuminzei1.Name OrElse _
                SenderName = Me.txtJyuminzei7.Name Then

                ' Exit keys other than the ones checked here are not handled, so the editor's
                ' default behavior applies.
                If e.Key = ExitKeys.Down Then
                    Select Case SenderName
                        Case Me.txtJyuminzei1.Name
                            Me.txtJyuminzei6.Select()
                        Case Me.txtJyuminzei7.Name
                            Me.btnAffirmation.Select()
                    End Select
                End If

            ElseIf SenderName = Me.txtJyuminzei6.Name Then
                If e.Key = ExitKeys.Up Then
                    Me.txtJyuminzei1.Select()
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "内部処理"

    ''' <summary>
    ''' Scans the rows in order and shows the code, name and department of the first row whose
    ''' kanriID equals Me.kanriID, with trailing spaces trimmed. If no row matches, the controls
    ''' keep their values. The parameter is never reassigned, even though it is passed ByRef.
    ''' </summary>
    Private Sub GetShainInfo(ByRef data As System.Data.DataSet)
        Dim index As Integer


        For index = 0 To data.Tables(0).Rows.Count - 1
            If Me.kanriID = NullReplace.NInt(data.Tables(0).Rows(index).Item("kanriID")) Then
                Me.txtShainCode.Text = NullReplace.NStr(data.Tables(0).Rows(index).Item("ShainCode")).TrimEnd
                Me.lblShainName.Text = NullReplace.NStr(data.Tables(0).Rows(index).Item("ShainName")).TrimEnd
                Me.lblBukaName.Text = NullReplace.NStr(data.Tables(0).Rows(index).Item("BukaName")).TrimEnd
                Exit For

            End If
        Next

    End Sub

    ''' <summary>
    ''' 初期処理(新規、訂正、欠番編集モードの設定）
    ''' </summary>
    Private Sub InitGamenData()
        ' Reads the first row of the employee info table, so an empty table throws here and the
        ' Catch shows the error.
        Try

            Dim TmpNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            With TmpNkyShainInfoInput
                Me.kanriID = NullReplace.NInt(.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID"))
                Me.jimushoID = NullReplace.NStr(CType(.UserContext, Framework.Data.UserContextData).JimushoID).TrimEnd
                Me.naibuID = NullReplace.NInt(CType(.UserContext, Framework.Data.UserContextData).Komonsaki.NaibuID)


                '新規モードの場合
                If TmpNkyShainInfoInput.shainMode = 1 Then

                    ' A shainMode of 1 selects add mode; any other value takes the Else branch.
                    Me.lblTeiseiMode.Text = STR_ADDMODE
                    Me.lblTeiseiMode.BackColor = System.Drawing.Color.SpringGreen

                    Me.txtShainCode.BackColor = Color.FromArgb(220, 210, 255)
                    optShainSentaku1.Enabled = False
                    optShainSentaku2.Enabled = False
                    optShainSentaku3.Enabled = False
                    .UclBaseFunctionControl.F7Enabled = False
                    .UclBaseFunctionControl.F8Enabled = False
                    lblTeiseiMode.Text = STR_ADDMODE

                    ' 0:訂正モード 1:新規モード　2:欠番編集モード　3:再登録モード
                    processMode = 1

                    ' In add mode the employee code cannot be edited, and the employee selector
                    ' buttons and F7/F8 stay disabled.
                    Me.txtShainCode.ReadOnly = True

                    '画面表示時の初期化処理
                    InitGamen()

                    '-------------------------------------
                    '訂正モードの場合
                    '-------------------------------------
                Else

                    '表示更新
                    Me.lblTeiseiMode.Text = STR_TEISEIMODE
                    ' The Else branch sets processMode to 2 and makes the employee code editable.
                    Me.lblTeiseiMode.BackColor = System.Drawing.Color.Yellow
                    ' 0:訂正モード 1:新規モード　2:欠番編集モード　3:再登録モード
                    processMode = 2

                    Me.txtShainCode.BackColor = Color.FromArgb(255, 255, 192)
                    Me.txtShainCode.ReadOnly = False

                    Dim checkedNum As Integer
                    If optShainSentaku1.Checked = True Then
                        checkedNum = 0
                    ElseIf optShainSentaku2.Checked = True Then
                        checkedNum = 1
                    Else
                        checkedNum = 2
                    End If
                    '前後自動切換える

                    .UclBaseFunctionControl.F7Enabled = True
                    .UclBaseFunctionControl.F8Enabled = True
                    ' The selector buttons are enabled before they are passed to the parent's
                    ' ProcessMaeShain and ProcessCigiShain together with kanriID.
                    optShainSentaku1.Enabled = True
                    optShainSentaku2.Enabled = True
                    optShainSentaku3.Enabled = True
                    .ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

                    .ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
                    ' InitData runs only after both parent calls have finished with the current
                    ' kanriID.
                    InitData()

                End If

            End With
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

End Class
