' Handles results from the employee search form for this page: it fills the code box and the name
' and lblBukaName labels, and it reloads the parent input form's data for the chosen employee.
' TxtShainCodeCallBack and SearchFormCloseing keep lastShainSentaku and the parent's shainStatus
' in step with the three optShainSentaku radio buttons. When a search is cancelled, both restore
' the previous radio choice. TxtShainCode_GotFocus4_8 turns the typed code into a KanriID, drives
' the parent's GetShainListData and GetShainData, and then runs InitData. DoAffirmation saves the
' parent's data and then, depending on processMode, resets for another addition or moves to the
' next ID.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyShainTankaInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase
    Implements NkyShainInfoInterface

    'パラメータ(処理区分(0:参照,追加,1:追加のみ  2:参照・更新のみ）)
#Region "Field"
#End Region

#Region "社員検索画面未呼び出し処理"
    ''' <summary>
    ''' 社員検索画面へ戻った時の処理
    ''' </summary>
    ''' <param name="holder"></param>
    ''' <remarks></remarks>
    Public Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        Try
            ''社員検索 マネージャー
            nkyShainSearchDataHolder = holder

            ' This local kanriId is separate from the Me.kanriId field, which the later calls name
            ' explicitly. It holds only the ID returned by the search.
            Dim kanriId As Int32 = 0
            Dim result As DialogResult = Windows.Forms.DialogResult.None

            ' A Nothing holder leaves kanriId at 0, so the callback then does nothing.
            If Not nkyShainSearchDataHolder Is Nothing Then
                'パラメータ.戻り管理ID
                kanriId = nkyShainSearchDataHolder.ParmKanriId
                'パラメータ.処理結果
                result = nkyShainSearchDataHolder.ParmResult
            End If

            If Not kanriId = 0 Then
                '処理結果=true？
                If result = Windows.Forms.DialogResult.OK Then
                    ' Looks for the row whose column 0 equals the returned ID: column 1 is the
                    ' code, column 2 the name and column 5 the lblBukaName text. If no row
                    ' matches, the controls keep their values.
                    For cnt As Int32 = 0 To nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows.Count - 1
                        If NullReplace.NInt(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(cnt)(0)) = nkyShainSearchDataHolder.ParmKanriId Then
                            '社員コード
                            txtShainCode.DBValue = nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(cnt)(1)
                            lblShainName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(cnt)(2))
                            lblBukaName.Text = NullReplace.NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(cnt)(5))
                            Exit For
                        End If
                    Next
                    'クリア
                    nkyShainSearchDataHolder.ParmKanriId = 0

                    '検索することによって社員コードが等しくならなくなるため
                    If Me.ActiveControl Is txtShainCode Then
                        optKyuyoShoyo1.Focus()
                    Else
                        Dim form As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                        Dim data As NkyShainInfoData = form.NkyShainInfoInputData.NkyShainInfoData
                        Dim row As NkyShainInfoData.M_NkyShainInfoRow = DirectCast(data.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)

                        ' Reloads only when the parent's current row holds a different code. The
                        ' box value is right-trimmed before the comparison, but the stored code is
                        ' not.
                        If Not NullReplace.NStr(row.NShainCode).Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                            Me.TxtShainCode_GotFocus4_8()
                        End If

                        '次の社員を取得し、M_NkyShainInfoテーブルへセットする
                        Me.nextKanriId = form.ProcessCigiShain(Me.kanriId, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)

                        '前の社員を取得し、M_NkyShainInfoテーブルへセットする
                        Me.befKanriId = form.ProcessMaeShain(Me.kanriId, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)
                    End If

                    ' Records the confirmed radio choice as 0, 1 or 2, so a later cancel can put
                    ' it back.
                    If optShainSentaku1.Checked Then
                        lastShainSentaku = 0
                    ElseIf optShainSentaku2.Checked Then
                        lastShainSentaku = 1
                    Else
                        lastShainSentaku = 2
                    End If
                Else
                    ' Cancelled: puts back the radio choice from before the search and reloads
                    ' using the code now in the box.
                    Select Case lastShainSentaku
                        Case 0
                            optShainSentaku1.Checked = True
                        Case 1
                            optShainSentaku2.Checked = True
                        Case 2
                            optShainSentaku3.Checked = True
                    End Select

                    Dim form As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
                    form.shainStatus = lastShainSentaku

                    Me.TxtShainCode_GotFocus4_8()
                End If

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub


    ''' <summary>
    ''' 社員検索画面close時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing

        ' Or evaluates both conditions, so nkyShainSearchDataHolder must not be Nothing here. If
        ' TxtShainCodeCallBack has already handled an OK result, it cleared ParmKanriId to 0, so
        ' the first branch runs and re-applies the lastShainSentaku it recorded.
        Try
            ''親としてのフォーム
            Dim parentForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            'OKボタンを押されていない？または戻り管理IDが0
            If form.okButtonFlg = False Or nkyShainSearchDataHolder.ParmKanriId.Equals(0) Then

                Select Case lastShainSentaku
                    Case 0
                        optShainSentaku1.Checked = True
                        parentForm.shainStatus = 0
                    Case 1
                        optShainSentaku2.Checked = True
                        parentForm.shainStatus = 1
                    Case 2
                        parentForm.shainStatus = 2
                        optShainSentaku3.Checked = True
                End Select
            Else

                If optShainSentaku1.Checked Then
                    lastShainSentaku = 0
                    parentForm.shainStatus = 0
                ElseIf optShainSentaku2.Checked Then
                    lastShainSentaku = 1
                    parentForm.shainStatus = 1
                Else
                    lastShainSentaku = 2
                    parentForm.shainStatus = 2
                End If

            End If

            '「次の社員を取得し、M_NkyShainInfoテーブルへセットする」処理
            Me.nextKanriId = parentForm.ProcessCigiShain(Me.kanriId, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)

            '「前の社員を取得し、M_NkyShainInfoテーブルへセットする」処理
            Me.befKanriId = parentForm.ProcessMaeShain(Me.kanriId, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)

            '社員検索
            '画面をclose.
            form.Dispose()
            ' Here form is the search form field. It is disposed and released, and the holder is
            ' cleared, so neither is used again after closing.
            form = Nothing

            'マネージャーをクリア
            nkyShainSearchDataHolder = Nothing

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region

#Region "表示情報編集"

    ''' <summary>
    '''社員コード テキストボックスに入力し、改行キーを押す時（Set 4、8）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TxtShainCode_GotFocus4_8()

        Dim form As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        Dim logic As NkyShainInfoInputBusinessLogicGW = New NkyShainInfoInputBusinessLogicGW
        Dim resultData As NkyShainInfoInputResultData = logic.GetData(DirectCast(form.UserContext, UserContextData), 5, kanriId)
        Dim resultRow As DataRow
        Dim ds As DataSet = resultData.ShainInfoInputData
        ' Radio 1 applies no status filter, radio 2 filters ShainStatus=1 and radio 3 filters
        ' ShainStatus=3. These differ from the 0/1/2 values stored in lastShainSentaku.
        Dim Shainstatus As String = String.Empty
        If optShainSentaku2.Checked = True Then
            Shainstatus = "1"
        ElseIf optShainSentaku3.Checked = True Then
            Shainstatus = "3"
        End If
        Dim rows() As DataRow
        If optShainSentaku1.Checked = True Then
            ' The code is right-trimmed and its single quotes are doubled for the DataTable
            ' filter. For example, AB'1 followed by a space, with radio 2, gives ShainCode =
            ' 'AB''1' and ShainStatus=1.
            rows = ds.Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "'")
        Else
            rows = ds.Tables(0).Select("ShainCode = '" & NullReplace.NStr(txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "' and ShainStatus=" & Shainstatus)
        End If
        ' kanri stays 0 when no row matches. Only the first match is used.
        Dim kanri As Integer = 0
        If 0 < rows.Length Then
            resultRow = rows(0)
            kanri = NullReplace.NInt(resultRow("KanriID"))
        End If

        ' Both branches stop on a blank code. An unknown code is rejected only outside mode 1, so
        ' in add-only mode a new code carries on with kanri 0.
        If processMode = 1 Then '追加のみ
            '社員コードがブランク？
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                '社員コードにフォーカス
                txtShainCode.Focus()
                Exit Sub
            End If
        Else '参照、追加の場合
            '社員コードがブランク？
            If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
                '社員コードにフォーカス
                txtShainCode.Focus()
                Exit Sub
            End If

            If kanri = 0 Then
                Me.txtShainCode.SetError()
                ' If the message returns anything other than OK, execution continues and the load
                ' goes ahead with kanri 0.
                Dim result As DialogResult = UIUtil.ShowMessage(DirectCast(form.UserContext, UserContextData), "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                If result = Windows.Forms.DialogResult.OK Then
                    ' Puts the box text back from Code before refocusing.
                    Me.txtShainCode.Text = Code
                    Me.txtShainCode.Focus()
                    Exit Sub
                End If
            End If
        End If

        '前回の選択を更新
        If optShainSentaku1.Checked Then
            lastShainSentaku = 0
        ElseIf optShainSentaku2.Checked Then
            lastShainSentaku = 1
        Else
            lastShainSentaku = 2
        End If

        form.shainStatus = lastShainSentaku


        ' The list is refreshed before kanriId changes. The new ID then goes to the parent's
        ' parKanriID and to GetShainData, and InitData refreshes this page from it.
        form.GetShainListData(0)
        kanriId = kanri
        form.parKanriID = kanriId
        form.GetShainData(kanriId, True)

        Me.InitData()

        ' Resets the optKyuyoShoyo choice to its first option after each load.
        Me.optKyuyoShoyo1.Checked = True

    End Sub

#End Region

#Region "パラメータ"

    Private Sub DoAffirmation()

        Dim form As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        Dim logic As NkyShainInfoInputBusinessLogicGW = New NkyShainInfoInputBusinessLogicGW


        ' Saves the parent's whole input data, under the KanriID taken from row 0 of its first
        ' table, before any navigation.
        logic.SetData(DirectCast(UserContext, UserContextData), form.NkyShainInfoInputData, NullReplace.NInt(form.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID")), False)

        Dim shainSentaku As Integer
        ' Mode 1 clears the ID and sets isLoopAddMode, leaving the parent ready for another
        ' addition. Mode 2 moves to the next ID. Other modes only save.
        If processMode = 1 Then

            form.isLoopAddMode = True
            kanriId = 0
            form.parKanriID = kanriId

        ElseIf processMode = 2 Then

            ' If no radio is checked, shainSentaku stays 0.
            If optShainSentaku1.Checked = True Then
                shainSentaku = 0
            ElseIf optShainSentaku2.Checked = True Then
                shainSentaku = 1
            ElseIf optShainSentaku3.Checked = True Then
                shainSentaku = 2
            End If

            Me.nextKanriId = form.GetNextKanriID(kanriId, shainSentaku)

            ' When GetNextKanriID returns 0, nothing moves and kanriId is unchanged. Otherwise the
            ' parent's F8 handler moves to the next record, and kanriId is read back from
            ' parKanriID.
            If Not nextKanriId = 0 Then
                form.NkyShainInfo_F8KeyDown(form.GetShainSentaku(optShainSentaku1, optShainSentaku2, optShainSentaku3))
                kanriId = form.parKanriID
            End If

        End If
    End Sub

#End Region

End Class
