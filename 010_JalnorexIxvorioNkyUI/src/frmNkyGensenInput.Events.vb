' Drives the withholding-slip input screen, which steps through the employees whose KanriID is in
' KanriIDList. The employee code box picks the employee: it is padded and checked in Validating,
' and the switch happens in Validated through ChangeShain. ChangeShain always runs ValidateData,
' then GetData, then SetCurrentShain, which reloads the Current* fields and the F7/F8 keys. Edits
' to result editors, amounts, dates and the death-retirement checkbox all end in CallCalc, and
' skip it while IsSettingData is set. F6 opens the year-end adjustment input on the shared
' ResultData, and F9 previews a PDF of the current employee only.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.Input

Partial Public Class frmNkyGensenInput
    Inherits frmNkyBase
    Implements NkyShainInfoInterface

#Region "コントロール"

#End Region

#Region "社員コード"

    ''' <summary>
    ''' 社員コードEnter
    ''' </summary>
    Private Sub txtShainCode_Enter(sender As Object, e As System.EventArgs) Handles txtShainCode.Enter

        ' Opens the employee search form and passes itself as the NkyShainInfoInterface, so the
        ' chosen employee comes back through TxtShainCodeCallBack rather than through a return
        ' value.
        Try
            '呼出し画面へ連絡するためのDataHolderを取得
            Dim parmHolder As New NkyShainSearchDataHolder

            '設定を行う。
            parmHolder.ParmyobiMotoGamenId = Me.Name       '格納先：リターン値
            parmHolder.ParmSentakuKahi = "1"      '格納先：リターン値
            parmHolder.ParmYobiMotoTyp = "10"               '条件としてセットに必要な値

            'インターフェースのインスタンスを渡す。
            parmHolder.ParmInterface = Me

            '直接コードを入力して検索を行う場合、検索後ここに戻る必要がるため
            'テキストボックスコントロールを渡す
            parmHolder.ParmTxtShainCode = txtShainCode

            '親フォームも渡しておく
            parmHolder.ParmFrmParent = Me

            'フォームを呼び出す
            Dim SearchForm As New frmNkyShainSearch
            ' The search form uses its own name as form and help ID, and gets a copy of this
            ' form's user context.
            SearchForm.FormID = SearchForm.Name
            SearchForm.HelpID = SearchForm.Name
            SearchForm.DataHolder = parmHolder
            SearchForm.IsModalDialog = True
            SearchForm.SetFormOpenMode(FwkConst.FormOpenMode.ModalShow)
            SearchForm.UserContext = FormController.Instance.Copy2NewUserContext(UserContext)

            '呼び出し元画面の中央にこの画面を表示
            SearchForm.StartPosition = FormStartPosition.CenterScreen

            SearchForm.Show()
            ' After showing the search form, this form is brought back to the front, and
            ' ShainInfoSelect is then called with the same holder so that the search runs straight
            ' away.
            Me.BringToFront()

            '呼出先の直接呼出し処理を実行させる。
            SearchForm.ShainInfoSelect(parmHolder)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 社員コード検証
    ''' </summary>
    Private Sub txtShainCode_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtShainCode.Validating

        ' Both the empty-input case and the error case put back the code of the employee currently
        ' shown, so the box never ends up holding an unchecked code.
        Try
            '元の社員コードを保存
            Dim internalShainCode As String = Me.CurrentShainInfo.ShainCode

            ' An empty box is accepted, not rejected, and the current employee's code is
            ' redisplayed.
            If String.IsNullOrEmpty(Me.txtShainCode.Text) Then
                '空の場合、元の値を表示
                Me.txtShainCode.DBValue = internalShainCode
                Return
            End If

            '設定された社員区分を取得
            Dim setShainKbn As String = ResultData.NkyBasicInfo.M_NkyBasicInfo(0).ShainKbn

            '社員区分が「1:一般」「2:パート」の場合、コードをゼロ詰めする
            If "1".Equals(setShainKbn) OrElse "2".Equals(setShainKbn) Then
                ' For employee kind 1 or 2, short codes are left-padded with zeros to MaxLength,
                ' so with MaxLength 6 an entry of "123" becomes "000123". Codes that already fill
                ' MaxLength are left as they are.
                If Me.txtShainCode.Text.Length <> Me.txtShainCode.MaxLength Then
                    Me.txtShainCode.Text = Me.txtShainCode.Text.PadLeft(Me.txtShainCode.MaxLength, "0"c)
                End If
            End If


            ' The lookup runs only when the code differs from the current employee's ShainCode.
            ' Re-entering the same code needs no check.
            If Not internalShainCode.Equals(Me.txtShainCode.Text) Then
                '変更ならチェック
                Dim shainInfo As NkyShainInfoData.M_NkyShainInfoRow = _
                    ResultData.NkyShainInfo.M_NkyShainInfo.Where(Function(row) row.ShainCode = txtShainCode.Text).FirstOrDefault
                ' The code must exist in the employee table, and its KanriID must also be one of
                ' the employees handled by this screen.
                If shainInfo Is Nothing OrElse Not Me.KanriIDList.Contains(shainInfo.KanriID) Then
                    '存在しない場合エラー
                    Me.txtShainCode.SetError()
                    UIUtil.ShowMessage(UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                    Me.txtShainCode.DBValue = internalShainCode
                    ' Cancelling keeps focus in the box, and WinForms then skips the Validated
                    ' event, so txtShainCode_Validated only runs for codes that passed this check.
                    e.Cancel = True
                End If

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 社員コードバリデート処理
    ''' </summary>
    Private Sub txtShainCode_Validated(sender As Object, e As System.EventArgs) Handles txtShainCode.Validated

        ' Runs after a successful Validating. The employee row is found by NShainCode, and its
        ' KanriID's position in KanriIDList becomes the target index for ChangeShain.
        Try
            Dim internalShainCode As String = Me.CurrentShainInfo.ShainCode
            If Not internalShainCode.Equals(Me.txtShainCode.Text) Then
                Dim shainInfo As NkyShainInfoData.M_NkyShainInfoRow = _
                    ResultData.NkyShainInfo.M_NkyShainInfo.Where(Function(row) row.NShainCode = Me.txtShainCode.Text).FirstOrDefault
                ' ChangeShain returns False when ValidateData rejects the current employee's
                ' input. The box is then reset so that it matches the employee still shown.
                If Not ChangeShain(KanriIDList.IndexOf(shainInfo.KanriID)) Then
                    Me.txtShainCode.DBValue = internalShainCode   ' コードを元に戻す

                End If

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "NkyShainInfoInterface"

    ''' <summary>
    ''' 戻る時に呼ばれる
    ''' </summary>
    Private Sub TxtShainCodeCallBack(holder As NkyShainSearchDataHolder) Implements NkyShainInfoInterface.TxtShainCodeCallBack
        ' Runs only when the search ended with OK. The code of the selected KanriID is put into
        ' the box, and focus then moves on.
        If holder.ParmResult = Windows.Forms.DialogResult.OK Then
            '選択された社員の社員コードを設定
            Dim shainInfo As NkyShainInfoData.M_NkyShainInfoRow = _
                ResultData.NkyShainInfo.M_NkyShainInfo.Where(Function(row) row.KanriID = holder.ParmKanriID).FirstOrDefault
            If Not shainInfo Is Nothing Then
                Me.txtShainCode.DBValue = shainInfo.NShainCode
            End If
            ' Moving focus out of txtShainCode lets its Validating and Validated handlers run, and
            ' those do the actual employee switch for the returned code.
            Me.SelectNextControl(txtShainCode, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' 検索画面消去時
    ''' </summary>
    Private Sub SearchFormCloseing() Implements NkyShainInfoInterface.SearchFormCloseing

    End Sub

#End Region

#Region "結果欄イベント"

    ''' <summary>
    ''' 結果欄のEnter
    ''' </summary>
    Private Sub ResultEditor_Enter(sender As System.Object, e As System.EventArgs) Handles _
        txtHiKyojushaSu.Enter, _
        txtNenshoSu.Enter, _
        txtShogaiOtherSu.Enter, _
        txtShogaiTokubetsuSu.Enter, _
        txtShogaiTokubetsuSuUchi.Enter, _
        txtShiharaiKingaku.Enter, _
        txtTekiyo.Enter, _
        txtShakaiHokenryoUchi.Enter, _
        txtShakaiHokenryo.Enter, _
        txtJutakuKariireKinTokubetsuKojoTekiyoSu.Enter

        ' F5 is enabled and labelled for overwrite toggling only while one of these result editors
        ' has focus. Any new result editor must also be added to the Leave and
        ' OverWriteCheckedChanged handler lists.
        Try
            Me.uclBaseFunction.F5Enabled = True
            Me.uclBaseFunction.F5KeyText = "上書切替"
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 結果欄のLeave
    ''' </summary>
    Private Sub ResultEditor_Leave(sender As System.Object, e As System.EventArgs) Handles _
        txtHiKyojushaSu.Leave, _
        txtNenshoSu.Leave, _
        txtShogaiOtherSu.Leave, _
        txtShogaiTokubetsuSu.Leave, _
        txtShogaiTokubetsuSuUchi.Leave, _
        txtShiharaiKingaku.Leave, _
        txtTekiyo.Leave, _
        txtShakaiHokenryoUchi.Leave, _
        txtShakaiHokenryo.Leave, _
        txtJutakuKariireKinTokubetsuKojoTekiyoSu.Leave

        ' Disables and clears F5 again, so MyF5KeyDown is reachable only from within a result
        ' editor.
        Try
            Me.uclBaseFunction.F5Enabled = False
            Me.uclBaseFunction.F5KeyText = String.Empty
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 上書きチェック変更イベント
    ''' </summary>
    Private Sub ResultEditor_OverWriteCheckedChanged() Handles _
        txtHiKyojushaSu.OverWriteCheckedChanged, _
        txtNenshoSu.OverWriteCheckedChanged, _
        txtShogaiOtherSu.OverWriteCheckedChanged, _
        txtShogaiTokubetsuSu.OverWriteCheckedChanged, _
        txtShogaiTokubetsuSuUchi.OverWriteCheckedChanged, _
        txtShiharaiKingaku.OverWriteCheckedChanged, _
        txtTekiyo.OverWriteCheckedChanged, _
        txtShakaiHokenryoUchi.OverWriteCheckedChanged, _
        txtShakaiHokenryo.OverWriteCheckedChanged, _
        txtJutakuKariireKinTokubetsuKojoTekiyoSu.OverWriteCheckedChanged
        ' The event gives no sender, so the flag is read from ActiveControl. If the active control
        ' is neither result type, overWrite stays False and the recalculation still runs.
        Dim overWrite As Boolean
        Try
            ' While IsSettingData is True the handler does nothing, so loading values into the
            ' controls does not trigger CallCalc.
            If Not IsSettingData Then
                If TypeOf Me.ActiveControl Is JalnorexResultMultiLineTextBox Then
                    overWrite = CType(Me.ActiveControl, JalnorexResultMultiLineTextBox).IsOverWrite
                ElseIf TypeOf Me.ActiveControl Is JalnorexResultNumericEditor Then
                    overWrite = CType(Me.ActiveControl, JalnorexResultNumericEditor).IsOverWrite
                End If

                If Not overWrite Then
                    '上書1→0なら、計算を行う
                    CallCalc()
                End If

            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 金額用検証
    ''' </summary>
    '''<remarks>従業員情報、DB管理の印字項目は別途処理</remarks>
    Private Sub NumEditor_Validated(sender As Object, e As System.EventArgs) Handles _
        txtHiKyojushaSu.Validated, _
        txtNenshoSu.Validated, _
        txtShogaiOtherSu.Validated, _
        txtShogaiTokubetsuSu.Validated, _
        txtShogaiTokubetsuSuUchi.Validated, _
        txtGensenChoshuZeiUchi.Validated, _
        txtShiharaiKingaku.Validated, _
        txtShiharaiKingakuUchi.Validated, _
        txtShakaiHokenryoUchi.Validated, _
        txtJutakuKariireKinTokubetsuKojo.Validated, _
        txtJishinHokenKojo.Validated, _
        txtSeimeiHokenKojo.Validated, _
        txtShakaiHokenryo.Validated, _
        txtJutakuKariireKinTokubetsuKojoKanogaku.Validated, _
        txtJutakuKariireKinTokubetsuKojoTekiyoSu.Validated, _
        txtKojinNenkinHokenryoOld.Validated, _
        txtKojinNenkinHokenryoNew.Validated, _
        txtKaigoIryoHokenryo.Validated, _
        txtSeimeiHokenryoOld.Validated, _
        txtSeimeiHokenryoNew.Validated, _
        txtJutakuKariireKinNenmatsuZandaka2.Validated, _
        txtJutakuKariireKinNenmatsuZandaka1.Validated, _
        txtKyuChokiSongaiHokenryo.Validated, _
        txtKokuminNenkinHokenryo.Validated, _
        txtHaiGokeiShotoku.Validated


        Try
            Dim p As GrapeCity.Win.Input.EditBase = CType(sender, GrapeCity.Win.Input.EditBase)
            ' Recalculates only when the user actually changed the value. Modified is then reset,
            ' so leaving the field again without an edit does not recalculate a second time.
            If p.Modified Then
                CallCalc()
                p.Modified = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 日付検証処理
    ''' </summary>
    Private Sub DateEditor_Validated(sender As Object, e As System.EventArgs) Handles _
        txtKyojuKaishiYmd1.Validated, _
        txtKyojuKaishiYmd2.Validated

        Try
            ' Date fields recalculate on every Validated event, with no check of whether the value
            ' changed.
            CallCalc()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "死亡者チェックボックス"

    ''' <summary>
    ''' 死亡退職チェックボックス変換処理
    ''' </summary>
    Private Sub CheckEditor_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkShiboTaishokuKbn.CheckedChanged
        Try
            ' The IsSettingData check stops the recalculation when the checkbox is set from loaded
            ' data.
            If Not IsSettingData Then
                '再計算
                CallCalc()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "年調ボタン"

    ''' <summary>
    ''' 年調入力ボタン押下
    ''' </summary>
    Private Sub NenchoInput_Click(sender As Object, e As System.EventArgs) Handles _
        btnZenshoku.Click, _
        btnUchiwake.Click

        Try
            ' Both buttons share the F6 path, so they get the same code-change check, validation
            ' and recalculation.
            MyF6KeyDown()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "ボタン表示上のクリック、ファンクション"


    ''' <summary>
    ''' 確定ボタンクリック
    ''' </summary>
    Friend Overrides Sub btnAffirmation_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' F7 is enabled only when a next employee exists. Confirm therefore moves to the next
            ' employee, and on the last employee it closes the form.
            If Me.uclBaseFunction.F7Enabled Then
                ChangeShain(CurrentIndex + 1)
            Else
                Me.Close()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F5キー処理
    ''' </summary>
    Private Sub MyF5KeyDown() Handles Me.F5KeyDown

        Try
            ' Flips IsOverWrite on the focused result editor. For any other control the key is
            ' ignored.
            If TypeOf Me.ActiveControl Is JalnorexResultMultiLineTextBox Then
                With CType(Me.ActiveControl, JalnorexResultMultiLineTextBox)
                    .IsOverWrite = Not .IsOverWrite
                End With
            ElseIf TypeOf Me.ActiveControl Is JalnorexResultNumericEditor Then
                With CType(Me.ActiveControl, JalnorexResultNumericEditor)
                    .IsOverWrite = Not .IsOverWrite
                End With
            Else
                Return
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F6キー処理
    ''' </summary>
    Private Sub MyF6KeyDown() Handles Me.F6KeyDown

        Try
            ' Stops here if CheckShainCodeChange returns False. Validate then makes sure pending
            ' control validation has run before the dialog shares ResultData.
            If Not CheckShainCodeChange() Then
                Exit Sub
            End If
            Validate()
            ' The year-end adjustment dialog works on the same ResultData and the current KanriID.
            ' The Using block disposes it once ShowDialog returns.
            Using inputForm As New frmNkyNenchoInput
                inputForm.ResultData = Me.ResultData
                inputForm.KanriID = Me.CurrentKanriID

                FormController.Instance.ShowDialog(inputForm, Me, Nothing)
            End Using
            ' Recalculates after the dialog closes, so that values changed there reach this
            ' screen.
            CallCalc()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F7キー処理
    ''' </summary>
    Private Sub MyF7KeyDown() Handles Me.F7KeyDown
        Try
            ' Moves to the next position in KanriIDList. The index is not range-checked here, and
            ' the move happens only if ValidateData passes.
            ChangeShain(CurrentIndex + 1)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F8キー処理
    ''' </summary>
    Private Sub MyF8KeyDown() Handles Me.F8KeyDown

        Try
            ' Moves to the previous position in KanriIDList, with the same validation as moving
            ' forward.
            ChangeShain(CurrentIndex - 1)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9キー処理
    ''' </summary>
    Private Sub MyF9KeyDown() Handles Me.F9KeyDown
        Try

            ' The preview goes ahead only after the code-change check and ValidateData both pass.
            If Not CheckShainCodeChange() Then
                Exit Sub
            End If
            If Not ValidateData() Then
                Exit Sub
            End If
            ' The data sets below are copied after GetData, so whatever GetData writes into
            ' ResultData is included in the report.
            GetData()
            Dim nkyBasicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow

            Dim customInfo As NkyGensenOutputCustomInfo

            Dim printDataSet As New DataSet()
            Dim outputInfoCollection As New OutputInfoCollection
            Dim reportController As New ReportController(Me)

            ' The report options come from the first row of the basic-info table.
            nkyBasicInfoRow = ResultData.NkyBasicInfo.M_NkyBasicInfo(0)

            'データセットにマージを行う
            printDataSet.Merge(ResultData.CmmKomonsakiInfo.Copy)
            ' Tables are merged as copies, so the report's data set does not share rows with
            ' ResultData.
            printDataSet.Merge(ResultData.NkyYakushoku.Copy)
            printDataSet.Merge(ResultData.NkyGensen.Copy)
            printDataSet.Merge(ResultData.NkyShainFuyosha.Copy)

            ' 画面データセットに選択された社員を追加
            Dim shainInfo As New NkyShainInfoData
            ' ImportRow puts only the current employee's row into a fresh employee table, so the
            ' preview contains just this one employee.
            shainInfo.M_NkyShainInfo.ImportRow(Me.CurrentShainInfo)
            printDataSet.Merge(shainInfo)

            customInfo = New NkyGensenOutputCustomInfo

            ' Output order is set to kana order.
            customInfo.OutputJunjoKbn = NkyGensenOutputCustomInfo.OutputJunjo.KanaKijun

            ' A value of "0" gives 2 recipient entries per page and "1" gives 1. Any other value
            ' leaves the property at its default.
            If nkyBasicInfoRow.GensenHokokuKbn.Equals("0") Then
                customInfo.JyukyushaKofuMaxDataPerPage = 2
            ElseIf nkyBasicInfoRow.GensenHokokuKbn.Equals("1") Then
                customInfo.JyukyushaKofuMaxDataPerPage = 1
            End If
            ' Each of these flags is True only when its setting equals "1".
            customInfo.IsKafusokuOutput = nkyBasicInfoRow.GensenShiharaiKafusokuKbn.Equals("1")
            customInfo.IsKisaiFuyoOutput = nkyBasicInfoRow.GensenFuyoKomokuOutputKbn.Equals("1")
            customInfo.IsShiharaiNumberOutput = nkyBasicInfoRow.GensenJukyushaNumberKbn.Equals("1")
            customInfo.NameInyoKbn = nkyBasicInfoRow.GensenNameInyoKbn
            customInfo.AddressInyoKbn = nkyBasicInfoRow.GensenAddressInyoKbn

            ' Registers one output entry of the "NkyGensenEditControl" report as a PDF, built from
            ' the merged data set and the custom options.
            outputInfoCollection.add(UserContext, _
                                     "NkyGensenEditControl", _
                                     1, _
                                     ReportSyurui.PDF, _
                                     printDataSet, _
                                     customInfo)

            '汎用帳票呼出 （画面、出力先、サイレント、他のプレビューを閉じるか)
            reportController.ReportStart(UserContext, OutputSyurui.PREVIEW, PrintSyurui.SAIHAKKOU, False, outputInfoCollection, False, False)

            ' The temporary data set is disposed once ReportStart has been called.
            printDataSet.Dispose()
            printDataSet = Nothing
            outputInfoCollection = Nothing
            reportController = Nothing
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "社員変更処理"

    ''' <summary>
    ''' バリデート処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>他の画面呼び出し、終了時にはコントロールの１つのバリデートだけになるため、全部チェック</remarks>
    Private Function Validate() As Boolean
        ' While the code box has focus, validation is skipped and True is returned. Otherwise the
        ' base form's Validate result is returned.
        If Me.ActiveControl Is Me.txtShainCode Then
            'バリデートをかけると、他の画面から戻る設定になっている場合、正常に動作しないため
            Return True
        End If

        Return MyBase.Validate
    End Function

    ''' <summary>
    ''' 対象社員の変更
    ''' </summary>
    ''' <param name="listIndex"></param>
    ''' <returns>変更に成功した場合True</returns>
    Private Function ChangeShain(listIndex As Integer) As Boolean

        ' Steps run in a fixed order: validate, then GetData, then switch. A failed validation
        ' leaves the current employee and its data untouched.
        If Not ValidateData() Then
            Return False
        End If

        ' GetData runs while CurrentIndex, CurrentKanriID, CurrentShainInfo and CurrentGensen
        ' still point to the employee being left.
        GetData()

        SetCurrentShain(listIndex)
        Return True

    End Function

    ''' <summary>
    ''' 入力データの検証
    ''' </summary>
    ''' <returns>正常な場合True</returns>
    Private Function ValidateData() As Boolean
        Validate()

        ' Clears the error marks from earlier runs, so only the field that fails this time is
        ' marked.
        Me.txtJutakuKariireKinTokubetsuKojo.ClearError()
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.ClearError()

        ' The two checks against the computed income tax apply only when NenchoCalcResultKbn is
        ' True. Example: with a computed tax of 200,000, a special deduction of 250,000 fails the
        ' first check.
        If Me.CurrentShainInfo.NenchoCalcResultKbn Then
            '住宅借入金等特別控除額が算出所得税額を超える場合エラー
            If Me.CurrentGensen.SanshutsuShotokuzeigaku < Me.txtJutakuKariireKinTokubetsuKojo.CalculateValue Then
                Me.txtJutakuKariireKinTokubetsuKojo.SetError()
                ' On every failure the code box is reset to the current employee's code, which
                ' undoes a pending code change before the error is shown.
                Me.txtShainCode.DBValue = Me.CurrentShainInfo.ShainCode
                UIUtil.ShowMessage(UserContext, "Nky_Err_JutakuKariireKinTokubetsuKojoOver", "SanshutsuShotokuzeigaku", Me.CurrentGensen.SanshutsuShotokuzeigaku.ToString("#,0"), "", "", "", "")
                Me.txtJutakuKariireKinTokubetsuKojo.Focus()
                Return False
            End If

            '住宅借入金等特別控除可能額が算出所得税額以下の場合エラー
            If Me.txtJutakuKariireKinTokubetsuKojoKanogaku.CalculateValue <> 0D AndAlso _
                Me.txtJutakuKariireKinTokubetsuKojoKanogaku.CalculateValue <= Me.CurrentGensen.SanshutsuShotokuzeigaku Then
                ' A possible amount of 0 skips this check. With a computed tax of 200,000, a
                ' possible amount of 150,000 fails and 250,000 passes.
                Me.txtJutakuKariireKinTokubetsuKojoKanogaku.SetError()
                Me.txtShainCode.DBValue = Me.CurrentShainInfo.ShainCode
                UIUtil.ShowMessage(UserContext, "Nky_Err_JutakuKariireKinTokubetsuKojoKanogakuInput", "SanshutsuShotokuzeigaku", Me.CurrentGensen.SanshutsuShotokuzeigaku.ToString("#,0"), "", "", "", "")
                Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Focus()
                Return False
            End If
        End If

        '100円未満の端数がある場合エラー
        If 0D < Me.txtJutakuKariireKinTokubetsuKojoKanogaku.CalculateValue Mod 100D Then
            ' Example: 123,450 Mod 100 is 50, which is greater than 0 and fails. 123,400 passes.
            Me.txtJutakuKariireKinTokubetsuKojoKanogaku.SetError()
            Me.txtShainCode.DBValue = Me.CurrentShainInfo.ShainCode
            UIUtil.ShowMessage(UserContext, "Nky_Err_Under100Kirisute", "", "", "", "", "", "")
            Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Focus()
            Return False
        End If

        '60万円を超える場合エラー
        If 600000D < Me.txtJutakuKariireKinTokubetsuKojoKanogaku.CalculateValue Then
            ' Example: 600,000 passes and 600,100 fails.
            Me.txtJutakuKariireKinTokubetsuKojoKanogaku.SetError()
            Me.txtShainCode.DBValue = Me.CurrentShainInfo.ShainCode
            UIUtil.ShowMessage(UserContext, "Nky_Err_JutakuKariirekin60", "", "", "", "", "", "")
            Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Focus()
            Return False
        End If

        ' True is returned only after every check has passed.
        Return True
    End Function

    ''' <summary>
    ''' 対象社員の設定
    ''' </summary>
    ''' <param name="listIndex"></param>
    Private Sub SetCurrentShain(listIndex As Integer)
        ' Asking for the current index does nothing, so ChangeShain to the same position only
        ' validates and runs GetData.
        If Me.CurrentIndex = listIndex Then
            Return
        End If

        Me.CurrentIndex = listIndex
        ' First throws if no shain-info or gensen row has this KanriID, so each entry in
        ' KanriIDList needs a row in both tables.
        Me.CurrentKanriID = Me.KanriIDList(listIndex)
        Me.CurrentShainInfo = ResultData.NkyShainInfo.M_NkyShainInfo.Where(Function(row) row.KanriID = Me.CurrentKanriID).First
        Me.CurrentGensen = ResultData.NkyGensen.M_NkyGensen.Where(Function(row) row.KanriID = Me.CurrentKanriID).First

        ' The box shows NShainCode. Validating, by contrast, compares against ShainCode.
        Me.txtShainCode.DBValue = Me.CurrentShainInfo.NShainCode

        '部課名の取得
        Dim bukaName As String = String.Empty
        ' Single quotes in the department code are doubled for the DataTable.Select filter, so a
        ' code A'1 is filtered as 'A''1'. With no matching department, the suffix stays empty.
        If Not Me.CurrentShainInfo.IsBukaCodeNull Then
            Dim bukaRows As NkyBukaData.M_NkyBukaRow() = _
                CType(ResultData.NkyBuka.M_NkyBuka.Select(String.Format("BukaCode = '{0}'", Me.CurrentShainInfo.BukaCode.Replace("'", "''"))), NkyBukaData.M_NkyBukaRow())
            If 0 < bukaRows.Length Then
                bukaName = String.Format("({0})", bukaRows(0).BukaName)
            End If
        End If
        ' The label becomes the name followed by the department in parentheses, for example
        ' "Name(Sales)", or just the name.
        Me.lblShainName.Text = String.Format("{0}{1}", Me.CurrentShainInfo.ShainName, bukaName)

        ' SetData loads the new employee's values after all Current* fields have been switched.
        SetData()

        ' With 5 employees, index 4 disables F7 and any smaller index enables it as "次社員".
        If Me.CurrentIndex < Me.KanriIDList.Count - 1 Then
            Me.uclBaseFunction.F7Enabled = True
            Me.uclBaseFunction.F7KeyText = "次社員"
        Else
            Me.uclBaseFunction.F7Enabled = False
            Me.uclBaseFunction.F7KeyText = String.Empty
        End If

        ' Index 0 disables F8, and any other index enables it as "前社員".
        If Me.CurrentIndex <> 0 Then
            Me.uclBaseFunction.F8Enabled = True
            Me.uclBaseFunction.F8KeyText = "前社員"
        Else
            Me.uclBaseFunction.F8Enabled = False
            Me.uclBaseFunction.F8KeyText = String.Empty
        End If
    End Sub

#End Region

End Class
