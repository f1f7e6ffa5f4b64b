' Handles leaving the employee-code box: it rejects an empty code, zero-pads numeric codes, runs
' the regulation checks when the code changed since focus was gained, and switches the page to
' another employee when the code differs from the loaded record. The Leave handler does the checks
' and then hands the switch to TxtShainCode_GotFocus4_8. That method looks up the management ID,
' asks the user to confirm according to processMode, saves the current page and employee, then
' reloads the list, the employee data and the page. Both methods read and write state shared with
' the parent form frmNkyShainInfoInput, notably Code, kanriID and parKanriID.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase

#Region "private variables"

#End Region

    ''' <summary>
    ''' Any exception raised by the steps below is shown through NkyCommon.ShowExceptionMessage
    ''' instead of propagating out of the Leave event.
    ''' </summary>
    Private Sub txtShainCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShainCode.Leave
        Try


            Dim Frm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Dim datas As NkyShainInfoData
            Dim row As NkyShainInfoData.M_NkyShainInfoRow

            ' 社員コードなしの場合、エラーメッセージを表示し、社員コードを戻します。
            If String.Empty.Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd()) Then
                txtShainCode.SetError()
                ' When the user acknowledges with OK, the box is reset to Code, the value it held
                ' before editing, and focus returns to it.
                If UIUtil.ShowMessage(DirectCast(Frm.UserContext, UserContextData), "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                End If
                Exit Sub
            End If

            '----------------------------------------------------------------------
            ' 3.社員コードの数値化
            '
            '  処理概要：
            '   社員コードのゼロ付加を行う.
            ' ・社員コード入力方式が"1"または"2"ならば6桁まで数字コードを"0"で前埋し、再設定する。
            '----------------------------------------------------------------------
            Dim ScanCode As String = NullReplace.NStr(txtShainCode.DBValue).TrimEnd()
            ' For example, "123" has length 3, so the loop runs for index 3, 4 and 5 and yields
            ' "000123". The loop bound is fixed on entry, so the growing ScanCode does not change
            ' the count. Codes of 6 or more characters are left as they are.
            If "1".Equals(syaYinNyuyokuKodoHosiki) OrElse "2".Equals(syaYinNyuyokuKodoHosiki) Then
                'If キーが社員コードの場合
                If ScanCode.Length < 6 Then
                    '入力された値が5桁以下の場合、無条件で6桁になるまで頭に0を付ける
                    For index As Integer = ScanCode.Length To 5
                        ScanCode = "0" & ScanCode
                    Next
                    ' The padded code is written back only when padding happened, so later reads
                    ' of DBValue see the padded value.
                    txtShainCode.DBValue = ScanCode
                End If
            End If

            ' When KomokuChk fails, the page keeps its current employee and no lookup follows.
            If Not KomokuChk() Then
                Exit Sub
            End If

            '社員コード前回値のNULLガード
            ' 初期化時は、Codeがnullでセットされていないため不問にする。
            If Code <> Nothing Then

                '「フォーカス取得時」の値と「フォーカス消失時」の値で差がある場合、規程チェック処理を実行します。
                'ただし、Requestで規程チェックスキップ対象条件が設定されている場合、規程チェックスキップします。
                'どちらも等しければ、処理を実行しません
                If Not (m_IsSkipNofusakiCheck) AndAlso Not (Code.Equals(txtShainCode.Text)) Then

                    ' If either check returns True, the typed code is discarded in favour of Code
                    ' and focus moves to a related field. The Leave handler is detached around
                    ' Focus so the focus change cannot re-enter this method, then attached again.
                    If (CheckNofusaki(True)) Then
                        txtShainCode.Text = Code
                        RemoveHandler txtShainCode.Leave, New EventHandler(AddressOf txtShainCode_Leave)
                        txtShichosonCode.Focus()
                        AddHandler txtShainCode.Leave, New EventHandler(AddressOf txtShainCode_Leave)
                        Exit Sub
                    ElseIf (CheckTenkyo(True)) Then
                        txtShainCode.Text = Code
                        RemoveHandler txtShainCode.Leave, New EventHandler(AddressOf txtShainCode_Leave)
                        chkShichosonCodeChangeKbn.Focus()
                        AddHandler txtShainCode.Leave, New EventHandler(AddressOf txtShainCode_Leave)
                        Exit Sub
                    End If
                End If
            End If

            ' The currently loaded employee is read from the first row of the first table, so that
            ' row must exist.
            datas = Frm.NkyShainInfoInputData.NkyShainInfoData
            row = DirectCast(datas.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

            ' Only a code that differs from the loaded record's NShainCode triggers the employee
            ' switch; re-entering the same code leaves the page untouched.
            If NullReplace.NStr(row.NShainCode).TrimEnd().Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) = False Then
                TxtShainCode_GotFocus4_8()
            End If

            ' This runs after any switch, so both IDs come from the possibly updated kanriID and
            ' the current selection options.
            cugiKanriID = Frm.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            '前社員の管理ID取得
            maeKanriID = Frm.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub TxtShainCode_GotFocus4_8()
        Dim dr As DataRow
        Dim Frm = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

        '2016/12 年調対応
        Dim datas = New NkyShainInfoInputBusinessLogicGW().GetData(DirectCast(Frm.UserContext, UserContextData), 5, kanriID)
        Dim newDataset = datas.ShainInfoInputData
        Dim shainstatusFilter As String = String.Empty
        ' Option 2 filters on status 1 and option 3 on status 3; option 1 applies no status filter
        ' below.
        If optShainSentaku2.Checked Then
            shainstatusFilter = "1"
        ElseIf optShainSentaku3.Checked Then
            shainstatusFilter = "3"
        End If
        Dim shainRow() As DataRow
        If optShainSentaku1.Checked Then
            ' Single quotes are doubled so the code forms a valid string literal in the DataTable
            ' Select expression.
            shainRow = newDataset.Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "'")
        Else
            shainRow = newDataset.Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "' and ShainStatus=" & shainstatusFilter)
        End If

        ' A value of 0 means no matching employee; when several rows match, only the first row's
        ' KanriID is used.
        Dim newKanriID = 0
        If shainRow.Length > 0 Then
            dr = shainRow(0)
            newKanriID = NullReplace.NInt(dr.Item("KanriID"))
        End If

        ' In processMode 1 an existing match is the error (duplicate code); in other modes a
        ' missing match is the error (code not found). In both cases only a Yes answer lets
        ' processing continue.
        If processMode = 1 Then

            If String.Empty.Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd()) Then
                txtShainCode.Focus()
                Exit Sub
            ElseIf newKanriID <> 0 Then
                '検索対象の対象管理IDがある場合、エラーとする 
                If (UIUtil.ShowMessage(DirectCast(Frm.UserContext, UserContextData), "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes) Then
                    txtShainCode.Focus()
                    Exit Sub
                End If
            End If

            'If キーが社員コードの場合
            If "1".Equals(syaYinNyuyokuKodoHosiki) Or "2".Equals(syaYinNyuyokuKodoHosiki) Then
                ' Because AndAlso short-circuits, the message appears only for a code that is not
                ' a valid numeric code.
                If Not NkyCommon.IsValidNumericShainCode(NullReplace.NStr(txtShainCode.DBValue).TrimEnd()) AndAlso (UIUtil.ShowMessage(DirectCast(Frm.UserContext, UserContextData), "Nky_Err_ShainCodeInput", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes) Then
                    txtShainCode.Focus()
                    Exit Sub
                End If
            End If
        Else
            If String.Empty.Equals(NullReplace.NStr(txtShainCode.DBValue).TrimEnd()) Then
                txtShainCode.Focus()
                Exit Sub
            ElseIf newKanriID = 0 Then
                '対象の社員が登録されていなかった場合の処理を追記します
                txtShainCode.SetError()
                '検索対象の管理IDがない場合、エラーとする
                If (UIUtil.ShowMessage(DirectCast(Frm.UserContext, UserContextData), "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") <> Windows.Forms.DialogResult.Yes) Then
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                    Exit Sub
                End If
            End If
        End If
        '2016/12 年調対応
        '現在の画面情報を一時保存する。
        If Not PageSave() Then
            Return
        End If

        'それまで表示していた社員を一旦セーブする。
        Dim shainInfoInputGW As New NkyShainInfoInputBusinessLogicGW
        shainInfoInputGW.SetData(DirectCast(UserContext, UserContextData), Frm.NkyShainInfoInputData, Frm.parKanriID, False)

        '社員選択状態を保持する
        If (optShainSentaku1.Checked) Then
            ' The selection is stored as 0, 1 or 2 for options 1, 2 and 3 and handed to the form
            ' before the list is reloaded.
            lastShainSentaku = 0
        ElseIf (optShainSentaku2.Checked) Then
            lastShainSentaku = 1
        Else
            lastShainSentaku = 2
        End If
        Frm.shainStatus = lastShainSentaku
        Frm.GetShainListData(0)

        ' In processMode 1, newKanriID can still be 0 when the code is unused, and that 0 is what
        ' gets loaded.
        kanriID = newKanriID
        Frm.parKanriID = kanriID
        Frm.GetShainData(kanriID, True)

        ' The page fields are refreshed from the newly loaded employee before focus moves to
        ' txtShichosonName.
        InitData()

        txtShichosonName.Select()
    End Sub

End Class
