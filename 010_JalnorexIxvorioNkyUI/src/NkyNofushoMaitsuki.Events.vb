' Provides the monthly payment-slip input control hosted inside frmNkyNofushoInput, reading and
' writing the parent form's NkyNofushoResultData instead of keeping its own data. Load wires the
' parent's F5 key, clears the fields and picks the starting month; changing the month stores the
' old month's values, clears the controls and refills them through SetData. The recalculation
' button stores the screen, calculates, refills and shows totals. The m_IsSettingData flag makes
' flag-checking handlers ignore changes the code makes itself, and m_HasLoaded stops
' VisibleChanged from acting before Load has finished.
Imports Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.Attribute.IniFile
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Log
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.CSV

Partial Public Class NkyNofushoMaitsuki
    Inherits System.Windows.Forms.UserControl
    Implements INkyNofushoInputControl


#Region "プロパティ"

    ''' <summary>
    ''' 納付書作成画面
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property ParentNofushoInputForm() As frmNkyNofushoInput
        Get
            ' CType throws if the parent form is of another type, and any member access fails
            ' while the control has no parent form, so these properties only work once the control
            ' is placed on frmNkyNofushoInput.
            Return CType(Me.ParentForm, frmNkyNofushoInput)
        End Get
    End Property

    ''' <summary>
    ''' 納付書用データクラス
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property ParentNofushoResultData() As NkyNofushoResultData
        Get
            ' Evaluated on every access, so the data always comes from the parent form's current
            ' result data and this control holds no reference of its own.
            Return ParentNofushoInputForm.NofushoResultData
        End Get
    End Property

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' コントロール初期化処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MyLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A failure at any step is only shown as a message, so m_HasLoaded then stays False and
        ' MyVisibleChanged does nothing afterwards.
        Try
            ' MyF5KeyDown checks F5Enabled itself, so the handler can stay attached while F5 is
            ' disabled.
            AddHandler ParentNofushoInputForm.UclBaseFunctionControl.F5KeyDown, AddressOf MyF5KeyDown

            'データクリア
            ClearDataNofusho()

            '再計算までは非表示
            SetVisibleMiseisanArea(False)
            ' The unsettled-amount areas start hidden whatever month is selected.
            SetVisibleZenNenMiseisanArea(False)

            ' Reads row 0 without a count check, so an empty table throws here and the error is
            ' shown instead.
            If ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo(0).HojinKojinKbn = True Then
                gpbNofushoInyoDataKbn.Visible = True
            Else
                gpbNofushoInyoDataKbn.Visible = False
            End If

            '通常単月納付
            Dim SelectNengetsu As Integer = ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoEntryMonth

            ' The stored entry month is used directly as a combo index, e.g. 4 selects the fifth
            ' item. This change is not guarded by m_IsSettingData, so the SelectedIndexChanged
            ' handler runs in full and loads that month.
            If SelectNengetsu <> 0 Then
                '選択月の納付書を取っていた場合
                '基本情報登録月をコンボボックスの初期値(納付書作成対象月)にする
                cboShukeiTsuki.SelectedIndex = SelectNengetsu
            Else
                '選択月の納付書を取っていない場合
                '０月を初期値にする
                m_IsSettingData = True
                ' The flag makes the SelectedIndexChanged handler exit early, so with month 0
                ' nothing is stored or loaded.
                cboShukeiTsuki.SelectedIndex = 0
                m_IsSettingData = False
            End If

            'ロード済みとする

            m_HasLoaded = True


            ' Guards the focus change so that handlers checking m_IsSettingData ignore events it
            ' triggers.
            m_IsSettingData = True

            'フォーカス設定
            SetStartFocusControl()
            m_IsSettingData = False

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' このコントロールが可視状態になったときに呼び出されます
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MyVisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Try

            'ロード前は何もしない
            If m_HasLoaded = False Then Exit Sub

            'F5キーを押した後にdelキーを使用する暴走を抑止するため
            'この分岐処理は、VisibleChangedイベントとする。
            If Me.Visible = False Then
                ' On hiding, the screen values are stored as the current month's data; on showing,
                ' SetData refills the controls from the stored data.
                GetNofushoData(GetDataMonth.NewMonth)
                Exit Sub
            Else

                'フォーカスを設定する
                SetStartFocusControl()

                'データのセットを行う
                SetData()

            End If

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 納付書備考項目フォーカスイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub UwagakiKoumoku_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtJigyoNendo.Enter, _
        txtZeimushoName.Enter, _
        txtNofushoNumber.Enter, _
        txtAddress1.Enter, _
        txtAddress2.Enter, _
        txtShainName.Enter, _
        txtYubinNumber.Enter, _
        txtTel.Enter, _
        txtMiseisan.Enter

        ' With the matching Leave handler, this keeps F5 enabled only while one of these nine
        ' editors has focus.
        Try

            'F5キーを使用可能とする
            ParentNofushoInputForm.SetF5Enabled(True)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try


    End Sub

    ''' <summary>
    ''' 納付書備考項目フォーカスアウトイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub UwagakiKoumoku_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtJigyoNendo.Leave, _
        txtZeimushoName.Leave, _
        txtNofushoNumber.Leave, _
        txtAddress1.Leave, _
        txtAddress2.Leave, _
        txtShainName.Leave, _
        txtYubinNumber.Leave, _
        txtTel.Leave, _
        txtMiseisan.Leave

        Try

            'F5キーを使用不能とする
            ParentNofushoInputForm.SetF5Enabled(False)

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try


    End Sub

    ''' <summary>
    ''' エディタの上書きフラグ変更イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UwagakiKoumoku_OverWriteCheckedChanged() Handles _
        txtJigyoNendo.OverWriteCheckedChanged, _
        txtZeimushoName.OverWriteCheckedChanged, _
        txtNofushoNumber.OverWriteCheckedChanged, _
        txtAddress1.OverWriteCheckedChanged, _
        txtAddress2.OverWriteCheckedChanged, _
        txtShainName.OverWriteCheckedChanged, _
        txtYubinNumber.OverWriteCheckedChanged, _
        txtTel.OverWriteCheckedChanged

        ' Covers eight editors. txtMiseisan has its own handler below because it recalculates its
        ' value.
        Try

            'データ設定中は何もしない
            If m_IsSettingData Then Exit Sub

            'アクティブコントロールが次のどれかであればデータ操作を行う
            If TypeOf ActiveControl Is JalnorexResultTextEditor OrElse _
               TypeOf ActiveControl Is JalnorexResultNumericEditor OrElse _
               TypeOf ActiveControl Is JalnorexResultMaskedEdit OrElse _
               TypeOf ActiveControl Is JalnorexTelEditor Then

                ' SetDataRendo runs only when the editor's state is 代入値; any other state changes
                ' nothing.
                If UIUtil.GetResultTextState(ActiveControl) = UIUtil.TextState.代入値 Then
                    '代入値が入っているときは代入処理を行う
                    SetDataRendo()
                End If

            End If

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub
    ''' <summary>
    ''' エディタの上書きフラグ変更イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtMiseisan_OverWriteCheckedChanged() Handles txtMiseisan.OverWriteCheckedChanged


        If m_IsSettingData Then Exit Sub
        ' Miseisan stays 0 unless the main tax is negative. For example, a main tax of -5000
        ' passes -5000 to CalcMiseisanKurikoshiGaku.
        Dim Honzei As Decimal = CalcHonzei()
        Dim Miseisan As Decimal
        If Honzei < 0 Then
            Miseisan = CalcMiseisanKurikoshiGaku(Honzei)
        End If

        ' txtMiseisan must be a JalnorexNumericEditor, or this cast throws.
        CType(txtMiseisan, JalnorexNumericEditor).DBValue = Miseisan

        '上書き処理後　かつ　本税が0または0より大きい場合に、未清算額がある場合は非表示とする
        If UIUtil.GetResultTextState(txtMiseisan) = UIUtil.TextState.代入値 Then
            ' A zero or positive main tax means nothing is left to carry, so focus moves on before
            ' the area is hidden.
            If 0 <= Honzei Then
                Me.SelectNextControl(txtMiseisan, True, True, True, True)
                SetVisibleMiseisanArea(False)
            End If

        End If


    End Sub

    ''' <summary>
    ''' F5キーを押した時に呼ばれる
    ''' </summary>
    ''' <remarks>上書きフラグを反転させる</remarks>
    Private Sub MyF5KeyDown()
        ' Only the first focused editor in this order is toggled. The phone editor is tested
        ' through its three inner boxes because focus sits on one of them.
        Try

            'F5キーが使用不能なときは何もしない
            If ParentNofushoInputForm.UclBaseFunctionControl.F5Enabled = False Then Exit Sub

            'F5キーを押したエディタのOverWriteCheckedを反転する
            If txtJigyoNendo.Focused Then
                txtJigyoNendo.IsOverWrite = Not txtJigyoNendo.IsOverWrite
            ElseIf txtZeimushoName.Focused Then
                txtZeimushoName.IsOverWrite = Not txtZeimushoName.IsOverWrite
            ElseIf txtNofushoNumber.Focused Then
                txtNofushoNumber.IsOverWrite = Not txtNofushoNumber.IsOverWrite
            ElseIf txtAddress1.Focused Then
                txtAddress1.IsOverWrite = Not txtAddress1.IsOverWrite
            ElseIf txtAddress2.Focused Then
                txtAddress2.IsOverWrite = Not txtAddress2.IsOverWrite
            ElseIf txtShainName.Focused Then
                txtShainName.IsOverWrite = Not txtShainName.IsOverWrite
            ElseIf txtYubinNumber.Focused Then
                txtYubinNumber.IsOverWrite = Not txtYubinNumber.IsOverWrite
            ElseIf txtTel.txtTel1.Focused OrElse txtTel.txtTel2.Focused OrElse txtTel.txtTel3.Focused Then
                txtTel.IsOverWrite = Not txtTel.IsOverWrite
            ElseIf txtMiseisan.Focused Then
                txtMiseisan.IsOverWrite = Not txtMiseisan.IsOverWrite
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub


#Region "集計月"

    ''' <summary>
    '''    集計月選択してデータセット 
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub cboShukeiTsuki_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShukeiTsuki.SelectedIndexChanged
        '集計月
        If m_IsSettingData Then
            ' Makes changes made by code, such as the load-time reset to 0, skip the store, clear
            ' and reload steps.
            Exit Sub
        End If

        ' Storing must come before ClearDataNofusho. Otherwise the old month's edits would be read
        ' back from the already emptied controls.
        Try

            '変更前のデータを格納
            GetNofushoData(GetDataMonth.OldMonth)

            'データクリア
            ClearDataNofusho()

            '選択した集計月のデータがある場合
            If Not String.Empty.Equals(cboShukeiTsuki.Value) Then

                ' The year comes from GetJigyouNendo with offset 0 and the month from the combo's
                ' own value.
                Dim intYear As Integer = GetJigyouNendo(ParentNofushoInputForm.UserContext, 0)

                '年, 月にデータを入れる
                txtYear.DBValue = intYear
                txtMonth.DBValue = cboShukeiTsuki.DBValue

            Else
                ' With no month selected, SetData below exits at once, so the controls stay empty.
                txtJigyoNendo.Clear()
                txtYear.Clear()
                txtMonth.Clear()

                '未清算を非表示にする
                SetVisibleMiseisanArea(False)

                SetVisibleZenNenMiseisanArea(False)

            End If

            'データセット
            SetData()


        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "再計算"

    ''' <summary>
    ''' 再計算ボタンをクリック
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btnShukeiTsuki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShukeiTsuki.Click


        ' The dialog is created once and reused; Finally closes it whether the calculation
        ' succeeds or fails.
        Try

            'プログレスダイアログがまだ未生成の場合
            If frmProgress Is Nothing Then
                frmProgress = New JalnorexProgressDialog()

                frmProgress.Title = "再計算中.....　"
                frmProgress.Message = "ただいま処理中です。" & vbCrLf & "しばらくお待ちください。"
                frmProgress.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
                frmProgress.UseWaitMessage = True
            End If

            'ダイアログ表示
            frmProgress.Show()

            '最新のデータを格納
            GetNofushoData(GetDataMonth.NewMonth)

            ' Calculates on the values just stored, then redisplays them before the message check
            ' reads the salary fields.
            NofushoCalc()
            SetData()
            '支給日未入力の場合はメッセージを表示する
            If cboShukeiTsuki.SelectedIndex > 0 AndAlso
                ParentNofushoResultData.KyuyoShikyubiData.M_NkyKyuyoShikyubi.AsEnumerable.Where(Function(r) r.NengetsuSe = "1").Any = False _
                AndAlso _
                NInt(txtKyuyoJinin.DBValue) = 0 AndAlso _
                NDec(txtKyuyoShikyu.DBValue) = 0 AndAlso _
                NDec(txtKyuyoZei.DBValue) = 0 Then
                UIUtil.ShowMessage(ParentNofushoInputForm.UserContext, "Nky_Inf_ShikyubiInput", "", "", "", "", "", "")
            End If
            ShowGoukeiCalcResult()

        Catch ex As Exception

            ShowExceptionMessage(ex)

        Finally
            frmProgress.Close()

        End Try

    End Sub

    ''' <summary>
    ''' 税額入力後に合計を再計算して表示する
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub Zeigaku_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChoseiChokaZei.Validated, _
            txtEntaizei.Validated, _
            txtKyuyoZei.Validated, _
            txtShoyoZei.Validated, _
            txtChoseiFusokuZei.Validated, _
            txtYakuinShoyoZei.Validated, _
            txtZeiriZei.Validated, _
            txtTaishokuZei.Validated, _
            txtHiyatoiZei.Validated

        Try

            ' Assumes every sender is a JalnorexNumericEditor; any other sender throws and the
            ' error is shown.
            Dim ctrl As JalnorexNumericEditor = CType(sender, JalnorexNumericEditor)

            ' Resetting Modified means leaving an editor without a further edit does not recompute
            ' the totals again.
            If ctrl.Modified = True Then

                ctrl.Modified = False
                ShowGoukeiCalcResult()


            End If

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try


    End Sub

    ''' <summary>
    ''' 納付書用備考データを表示
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">EventArgsオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub cboNofushoInyoDataKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNofushoInyoDataKbn1.SelectedIndexChanged, cboNofushoInyoDataKbn2.SelectedIndexChanged
        ' Either remark-source combo stores the screen first, so edits survive the redisplay.
        Try


            '最新のデータを格納
            GetNofushoData(GetDataMonth.NewMonth)

            '納付書用データを表示
            SetData()

        Catch ex As Exception

            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 納付書用データをセットする（月別）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetData()

        '集計月Noを取得
        If cboShukeiTsuki.Value = String.Empty Then Exit Sub
        ' Integer.Parse throws on a non-numeric value; each shown caller catches it and shows the
        ' message.
        Dim intShukeiTsukiNo As Integer = Integer.Parse(cboShukeiTsuki.Value)

        Dim intCount As Integer

        'ロード中
        m_IsSettingData = True


        ' Loads the first salary row (KyuyoShoyoKbn "0") whose MonthIndex matches the selection.
        ' If no row matches, the controls keep their earlier contents.
        intCount = ParentNofushoResultData.NofushoData.M_NkyNofusho.Count

        For i As Integer = 0 To intCount - 1

            Dim NofushoData As NkyNofushoData.M_NkyNofushoRow = ParentNofushoResultData.NofushoData.M_NkyNofusho(i)

            If NofushoData.KyuyoShoyoKbn = "0" AndAlso NofushoData.MonthIndex = intShukeiTsukiNo Then
                '選択した集計月の納付書データをセット
                SetDataNofusho(i)
                Exit For
            End If

        Next


        '各項目手入力（上書きフラグ関連）
        SetDataOverWrite()

        Dim Sa As Decimal

        ' Example: a main tax of -3000 with 2000 in the excess adjustment gives Sa = -5000, shown
        ' as 5000.
        Sa = CalcHonzei() - NDec(txtChoseiChokaZei.Value) '今回前納分には含めず、納付額から減額する

        txtChoseiChokaZeiOut.DBValue = Sa * -1


        '本税がマイナス
        If 0 > CalcHonzei() Then
            lblChoseiChokaZeiOut.Visible = True
            txtChoseiChokaZeiOut.Visible = True
            lblChoseiChokaZeiOutHosoku.Visible = True
        Else
            lblChoseiChokaZeiOut.Visible = False
            txtChoseiChokaZeiOut.Visible = False
            lblChoseiChokaZeiOutHosoku.Visible = False
        End If

        'ロード中解除
        m_IsSettingData = False

    End Sub

    ''' <summary>
    ''' 納付書データのクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearDataNofusho()

        ' Only the overwrite flags of these five editors are reset. txtJigyoNendo, txtYubinNumber,
        ' txtTel and txtMiseisan keep theirs.
        txtZeimushoName.IsOverWrite = False
        txtZeimushoName.Clear()

        txtZeimushoNumber.Clear()

        txtNofushoNumber.IsOverWrite = False
        txtNofushoNumber.Clear()

        txtShainName.IsOverWrite = False
        txtShainName.Clear()

        txtAddress1.IsOverWrite = False
        txtAddress1.Clear()

        txtAddress2.IsOverWrite = False
        txtAddress2.Clear()

        txtKyuyoJinin.Clear()
        txtKyuyoShikyu.Clear()
        txtKyuyoZei.Clear()
        txtShoyoJinin.Clear()
        txtShoyoShikyu.Clear()
        txtShoyoZei.Clear()
        txtHiyatoiJinin.Clear()
        txtHiyatoiShikyu.Clear()
        txtHiyatoiZei.Clear()
        txtTaishokuJinin.Clear()
        txtTaishokuShikyu.Clear()
        txtTaishokuZei.Clear()
        txtZeiriJinin.Clear()
        txtZeiriShikyu.Clear()
        txtZeiriZei.Clear()
        txtYakuinShoyoJinin.Clear()
        txtYakuinShoyoShikyu.Clear()
        txtYakuinShoyoZei.Clear()
        txtChoseiFusokuZei.Clear()
        txtChoseiChokaZei.Clear()

        txtYubinNumber.Clear()

        txtTel.DBValue = String.Empty

        txtEntaizei.Clear()

        txtTekiyo.Clear()
        ' The combo is reset to its first item rather than left without a selection.
        cboYoshiSofuYohiKbn.SelectedIndex = 0
        txtHonzei.Clear()
        txtTotal.Clear()

    End Sub

#End Region

#End Region

End Class
