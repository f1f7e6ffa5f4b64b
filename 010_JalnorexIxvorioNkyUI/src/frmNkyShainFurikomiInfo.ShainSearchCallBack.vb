' Handles the result of the employee search for the bank-transfer account page, and sets the page
' up when it loads. TxtShainCodeCallBack stores the search holder and saves the page. When the
' result is OK, it copies the chosen employee's code, name and department from the holder's table,
' then either reloads the parent list or works out the next and previous management IDs. When it
' is not OK, it restores the last radio option. SearchFormCloseing also restores or accepts that
' option, recomputes the neighbour IDs and disposes the search form. lastShainSentaku, kanriID and
' the stored holder are shared across these steps, and ParentForm must be a frmNkyShainInfoInput.
#Region "Imports"
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

Imports Jalnorex.Ixvorio.Nky.Data

#End Region

#Region "NameSpace"

#End Region

''' <summary>
''' 社員情報登録(銀行振込口座画面)
''' </summary>
''' <remarks></remarks>
Partial Public Class frmNkyShainFurikomiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region "Member"

#End Region

#Region "コントロール処理"

    ''' <summary>
    ''' 社員コードコールバック
    ''' チェック処理を追加するため社員コードと社員氏名表示も処理実行
    ''' </summary>
    ''' <param name="holder"></param>
    ''' <remarks></remarks>
    Public Sub TxtShainCodeCallBack(holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack

        Try
            ' SearchFormCloseing reads ParmKanriId from this stored holder, so it must be set
            ' before that method runs.
            nkyShainSearchDataHolder = holder        'holderをメンバー変数に格納

            Dim returnId As Integer = 0
            Dim dResult As DialogResult = DialogResult.None

            ' A Nothing holder leaves returnId at 0, so only PageSave runs below.
            If nkyShainSearchDataHolder Is Nothing = False Then
                returnId = nkyShainSearchDataHolder.ParmKanriId
                dResult = nkyShainSearchDataHolder.ParmResult

            End If

            ' PageSave runs before any branch, even when no management ID came back.
            Me.PageSave()
            If returnId <> 0 Then

                If dResult = DialogResult.OK Then
                    'コードが選択された場合のみ処理（キャンセルされた場合何もしない）

                    '選択した社員・管理№を画面にセット
                    For i As Integer = 0 To nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows.Count - 1
                        ' Column 0 of table 0 holds the management ID. The first matching row
                        ' supplies the code (column 1), name (column 2) and department (column 5).
                        If NInt(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(0)) = _
                            nkyShainSearchDataHolder.ParmKanriId Then

                            txtShainCode.DBValue = nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(1)
                            lblShainName.Text = NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(2))
                            lblBukaName.Text = NStr(nkyShainSearchDataHolder.ParmShainInfoList.Tables(0).Rows(i).Item(5))

                            Exit For
                        End If
                    Next

                    ' After a selection is applied the ID is reset to 0. SearchFormCloseing treats
                    ' 0 like a close without selection and re-applies lastShainSentaku, which this
                    ' method updates just afterwards, so the current option stays in place.
                    nkyShainSearchDataHolder.ParmKanriId = 0        '選択し終わったら0に

                    ' If focus is still on the code textbox, the parent list is reloaded with
                    ' GetShainListData(0). Otherwise txtShainCode_Leave runs first, then the
                    ' neighbour IDs are computed from kanriID.
                    If ActiveControl Is txtShainCode Then
                        'フォームを閉じる際の処理
                        Dim nkyShainInfoInput As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)
                        nkyShainInfoInput.GetShainListData(0)
                        'ラジオボタンをが押された際にテキストがフォーカスを取得しないようにする
                        txtShitenName.Focus()
                    Else
                        '選択された社員に遷移するための所得
                        Dim nkyShainInfoInput As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)
                        '前後の値をセット
                        '次の社員
                        txtShainCode_Leave(Nothing, Nothing)

                        ' The next and previous management IDs both depend on kanriID and on which
                        ' of the three options is checked.
                        cugiKanriID = nkyShainInfoInput.ProcessCigiShain(kanriID, _
                                                                         optShainSentaku1, _
                                                                         optShainSentaku2, _
                                                                         optShainSentaku3)
                        '前の社員

                        maeKanriID = nkyShainInfoInput.ProcessMaeShain(kanriID, _
                                                                       optShainSentaku1, _
                                                                       optShainSentaku2, _
                                                                       optShainSentaku3)

                    End If

                    '保持している前回のラジオボタンの値を更新
                    If optShainSentaku1.Checked = True Then
                        ' The encoding is 0, 1 and 2 for options 1, 2 and 3. Option 3 is also the
                        ' fallback when neither of the first two is checked.
                        lastShainSentaku = 0
                    ElseIf optShainSentaku2.Checked = True Then
                        lastShainSentaku = 1
                    Else
                        lastShainSentaku = 2
                    End If
                Else

                    '前回のラジオボタンの値をコントロールにセット
                    Select Case lastShainSentaku
                        ' With no Case Else, a stored value outside 0 to 2 leaves the options
                        ' unchanged.
                        Case 0
                            optShainSentaku1.Checked = True
                        Case 1
                            optShainSentaku2.Checked = True
                        Case 2
                            optShainSentaku3.Checked = True
                    End Select

                    'ラジオボタンの値を更新
                    Dim nkyShainInfoInput As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)
                    ' The parent's shainStatus uses the same 0 to 2 encoding as lastShainSentaku.
                    nkyShainInfoInput.shainStatus = lastShainSentaku
                    'データ取得
                    Me.TxtShainCode_GotFocus4_8()

                End If
            End If

        Catch ex As Exception
            ' Exceptions are shown to the user and not rethrown, so the callback always returns
            ' normally.
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try


    End Sub

    ''' <summary>
    ''' 社員コード検索ボタン
    ''' 選択画面で閉じるボタンを押された時、デフォルト表示を呼び出す
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing
        Try

            Dim nkyShainInfoInput As frmNkyShainInfoInput = DirectCast(ParentForm, frmNkyShainInfoInput)

            'クローズボタンを押してた場合の処理
            If form.okButtonFlg = False Or nkyShainSearchDataHolder.ParmKanriId.Equals(0) Then
                ' On close without OK, or with no ID, the previous option and the parent status
                ' are restored together.
                Select Case lastShainSentaku
                    Case Is = 0
                        optShainSentaku1.Checked = True
                        nkyShainInfoInput.shainStatus = 0
                    Case Is = 1
                        optShainSentaku2.Checked = True
                        nkyShainInfoInput.shainStatus = 1
                    Case Is = 2
                        nkyShainInfoInput.shainStatus = 2
                        optShainSentaku3.Checked = True
                End Select
            Else
                '保持している前回のラジオボタンの値を更新
                If optShainSentaku1.Checked = True Then
                    lastShainSentaku = 0
                    nkyShainInfoInput.shainStatus = 0

                ElseIf optShainSentaku2.Checked = True Then
                    lastShainSentaku = 1
                    nkyShainInfoInput.shainStatus = 1
                Else
                    lastShainSentaku = 2
                    nkyShainInfoInput.shainStatus = 2
                End If
            End If

            '前後の値をセット
            '次の管理№ を取得
            cugiKanriID = nkyShainInfoInput.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            '前の管理№ を取得
            maeKanriID = nkyShainInfoInput.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            ' Disposing the form and clearing the holder means the next search starts with no
            ' leftover result.
            form.Dispose()
            form = Nothing
            nkyShainSearchDataHolder = Nothing

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "画面表示"

    ''' <summary>
    ''' フォームロード時の処理
    ''' </summary>
    Private Sub FormLoad()

        '"Shown"イベントを処理するためのフラグをセット
        popFlag = 1

        Dim nkyShainInfoInput As frmNkyShainInfoInput = _
            DirectCast(ParentForm, frmNkyShainInfoInput)

        ' KanriID is read from the first row of table 0, so that table must have at least one row.
        kanriID = NInt(nkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID"))
        processMode = nkyShainInfoInput.shainMode
        shainInfoData = nkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData
        shainFurikomiKozaData = nkyShainInfoInput.NkyShainInfoInputData.NkyShainFurikomiKozaData
        furikomiBankData = nkyShainInfoInput.NkyShainInfoInputData.NkyFurikomiBankData
        bankShitenData = nkyShainInfoInput.NkyShainInfoInputData.NkyBankShitenData

        '画面クリア
        ClearInfo()
        ' Runs after the data members above are assigned from the parent form, and before
        ' InitData.
        SetTeiseiMode()
        InitData()
        'フォーカス制御
        ActiveControl = txtShitenName
    End Sub

#End Region

End Class
