' Copies the monthly salary-and-bonus payment slip screen into the parent's result datasets, runs
' the slip calculation through a service gateway, and works out the tax totals shown on screen.
' SaveData calls GetNofushoData, which finds or creates the M_NkyNofusho row for the chosen month
' and also writes the shared basic-info row. NofushoCalc sends copies of the parent's tables to
' the gateway and replaces the slip table with the result. ShowGoukeiCalcResult adds up the tax
' boxes, shows a negative total as zero, and shows the carry-over box only for month "12". The
' m_IsSettingData flag stops GetNofushoData from writing while SetStartFocusControl moves focus.
Imports Jalnorex.Ixvorio.Nky.Data.NkyNofushoOutputCustomInfo
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports GrapeCity.Win.Input

Partial Public Class NkyNofushoMaitsuki
    Inherits System.Windows.Forms.UserControl
    Implements INkyNofushoInputControl

    ''' <summary>
    ''' Chooses which control supplies the month: OldMonth reads txtMonth and NewMonth reads
    ''' cboShukeiTsuki.
    ''' </summary>
    Private Enum GetDataMonth
        ''' <summary>旧月のデータを取得する</summary>
        OldMonth
        ''' <summary>新月のデータを取得する</summary>
        NewMonth
    End Enum

#Region " 旧コード参照 "
#Region "取得の方"

    ''' <summary>納付書【給与、賞与計】に入力された情報をデータセットに展開します。</summary>
    ''' <param name="flg">新月・旧月のデータ取得フラグ</param>
    Private Sub GetNofushoData(ByVal flg As GetDataMonth)
        ' SetStartFocusControl raises m_IsSettingData around a focus change, so any call that
        ' arrives during that change returns without copying the screen.
        If m_IsSettingData Then Exit Sub
        If Me.ParentNofushoResultData Is Nothing Then Exit Sub

        Dim outputMonth As Integer
        If flg = NkyNofushoMaitsuki.GetDataMonth.OldMonth Then
            ' An empty month writes nothing. Integer.Parse throws on any other text that is not a
            ' number.
            If txtMonth.Text = String.Empty Then
                Exit Sub
            End If
            outputMonth = Integer.Parse(txtMonth.Text)
        Else
            If cboShukeiTsuki.Value = String.Empty Then
                Exit Sub
            End If
            outputMonth = Integer.Parse(cboShukeiTsuki.Value)

        End If
        'サマリデータにデータがあるか調べる（年調訂正？）
        Dim xNewData As Boolean = True
        ' Scans the rows in order and reuses the first row with KyuyoShoyoKbn "0" and the same
        ' MonthIndex. For example, if a "0"/12 row exists and the month is 12, that row is updated
        ' in place and no row is added.
        Dim nofushoCount = ParentNofushoResultData.NofushoData.M_NkyNofusho.Count
        Dim outputSummaryrow As Nky.Data.NkyNofushoData.M_NkyNofushoRow
        For i As Integer = 0 To nofushoCount - 1
            outputSummaryrow = ParentNofushoResultData.NofushoData.M_NkyNofusho.Item(i)
            If outputSummaryrow.KyuyoShoyoKbn = "0" AndAlso outputSummaryrow.MonthIndex = outputMonth Then
                xNewData = False
                Exit For
            End If
        Next

        '存在しない場合は新規作成
        If xNewData = True Then
            ' The new row stays detached until every field below is filled. It is added to the
            ' table only at the end of the method.
            outputSummaryrow = ParentNofushoResultData.NofushoData.M_NkyNofusho.NewM_NkyNofushoRow
            outputSummaryrow.JimushoID = ParentNofushoInputForm.UserContext.JimushoID
            outputSummaryrow.NaibuID = ParentNofushoInputForm.UserContext.Komonsaki.NaibuID
            outputSummaryrow.KyuyoShoyoKbn = "0"
            outputSummaryrow.MonthIndex = outputMonth
        End If
        With ParentNofushoResultData.BasicInfoData
            Dim basicrow As Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow

            ' Uses the first basic-info row. When that table is empty, a fresh row is built here
            ' and the code below fills that row.
            If .M_NkyBasicInfo.Count <= 0 Then
                basicrow = .M_NkyBasicInfo.NewM_NkyBasicInfoRow
            Else
                basicrow = .M_NkyBasicInfo.Item(0)
            End If
            With outputSummaryrow
                ' The purpose-from/to and period-from/to fields all take the same month, so each
                ' slip row covers exactly one month.
                .NNofuMokutekiYear = txtYear.DBValue
                .NofuMokutekiFrom = outputMonth
                .NofuMokutekiTo = outputMonth
                .KikanFrom = outputMonth
                .KikanTo = outputMonth
                .NNendo = txtJigyoNendo.DBValue
                ' Each Kbn field stores the box's IsOverWrite flag next to the value it goes with.
                ' This pairing repeats for every field below.
                .NNendoKbn = txtJigyoNendo.IsOverWrite
                basicrow.NofushoZeimushoNameKbn = txtZeimushoName.IsOverWrite
                basicrow.NNofushoZeimushoName = txtZeimushoName.DBValue
                basicrow.NNofushoZeimushoNumber = txtZeimushoNumber.DBValue
                basicrow.NofushoNumberKbn = txtNofushoNumber.IsOverWrite
                basicrow.NNofushoNumber = txtNofushoNumber.DBValue
                ' The two combo values are read through NkyCommon.GetNValueCombo rather than
                ' SelectedItem.
                basicrow.NNofushoInyoDataAddressKbn = NkyCommon.GetNValueCombo(cboNofushoInyoDataKbn1)
                basicrow.NNofushoInyoDataKbn = NkyCommon.GetNValueCombo(cboNofushoInyoDataKbn2)


                .NKyuyoDateTo = txtShiharaiDate.DBValue
                .NKyuyoJinin = txtKyuyoJinin.DBValue
                .NKyuyoShikyu = txtKyuyoShikyu.DBValue
                .NKyuyoZei = txtKyuyoZei.DBValue
                .NShoyoDateTo = txtShoyoDate.DBValue
                .NShoyoJinin = txtShoyoJinin.DBValue
                .NShoyoShikyu = txtShoyoShikyu.DBValue
                .NShoyoZei = txtShoyoZei.DBValue
                .NHiyatoiJinin = txtHiyatoiJinin.DBValue
                .NHiyatoiShikyu = txtHiyatoiShikyu.DBValue
                .NHiyatoiZei = txtHiyatoiZei.DBValue
                .NTaishokuDateTo = txtTaishokuDate.DBValue
                .NTaishokuJinin = txtTaishokuJinin.DBValue
                .NTaishokuShikyu = txtTaishokuShikyu.DBValue
                .NTaishokuZei = txtTaishokuZei.DBValue
                .NZeiriDateTo = txtZeiriDate.DBValue
                .NZeiriJinin = txtZeiriJinin.DBValue
                .NZeiriShikyu = txtZeiriShikyu.DBValue
                .NZeiriZei = txtZeiriZei.DBValue
                .NYakuinShoyoDateTo = txtYakuinShoyoDate.DBValue
                .NYakuinShoyoJinin = txtYakuinShoyoJinin.DBValue
                .NYakuinShoyoShikyu = txtYakuinShoyoShikyu.DBValue
                .NYakuinShoyoZei = txtYakuinShoyoZei.DBValue
                .NYakuinShoyoKakuteiDate = txtYakuinShoyoKakuteiDate.DBValue
                .NChoseiFusokuZei = txtChoseiFusokuZei.DBValue
                .NChoseiChokaZei = txtChoseiChokaZei.DBValue
                .NHonzei = txtHonzei.DBValue
                .NEntaizei = txtEntaizei.DBValue
                .NTotal = txtTotal.DBValue
                .NTekiyo = txtTekiyo.DBValue
                ' With no item selected, the code stores "0" instead of failing on a Nothing item.
                If cboYoshiSofuYohiKbn.SelectedItem Is Nothing Then
                    .NYoshiSofuYohiKbn = "0"
                Else
                    .NYoshiSofuYohiKbn = cboYoshiSofuYohiKbn.SelectedItem.Value
                End If

                'ver1.2で追加した項目
                basicrow.NofushoNameKbn = txtShainName.IsOverWrite
                basicrow.NNofushoName = txtShainName.DBValue
                basicrow.NofushoAddress1Kbn = txtAddress1.IsOverWrite
                basicrow.NNofushoAddress1 = txtAddress1.DBValue
                basicrow.NofushoAddress2Kbn = txtAddress2.IsOverWrite
                basicrow.NNofushoAddress2 = txtAddress2.DBValue
                basicrow.NofushoZipcodeKbn = txtYubinNumber.IsOverWrite
                ' The postal code is stored from Text, not DBValue. A Nothing Value sets the
                ' column to null instead of an empty string. The phone number below follows the
                ' same null rule.
                If txtYubinNumber.Value Is Nothing Then
                    basicrow.SetNofushoZipcodeNull()
                Else
                    basicrow.NNofushoZipcode = txtYubinNumber.Text
                End If
                basicrow.NofushoTelKbn = txtTel.IsOverWrite
                If txtTel.Value Is Nothing Then
                    basicrow.SetNofushoTelNull()
                Else
                    basicrow.NNofushoTel = txtTel.DBValue
                End If

                '12月指定の場合は、納付未済額が表示・計算されるため
                If IsMatchMiseisanGakuMonth(outputMonth.ToString) Then
                    basicrow.NofushoMiseisanGakuKbn = txtMiseisan.IsOverWrite
                    basicrow.NofushoMiseisanGaku = NullReplace.NDec(txtMiseisan.Value)
                End If
            End With
        End With
        ' Only a newly built row is added. A row found by the scan was already changed in place.
        If xNewData Then
            ParentNofushoResultData.NofushoData.M_NkyNofusho.AddM_NkyNofushoRow(outputSummaryrow)
        End If
    End Sub
#End Region ' 取得の方

#End Region ' 旧コード参照

#Region " 計算 "

    ''' <summary>適用年月から、納付書（給与、賞与計）計算を実行します。</summary>
    Private Sub NofushoCalc()
        ' Without a selected month, no calculation runs and the datasets are left unchanged.
        If String.Empty = cboShukeiTsuki.Value Then Exit Sub

        ' Eight tables are copied into a separate DataSet, so the gateway works on copies. The
        ' parent's tables do not change until the merge below.
        Dim dsCalc As New DataSet
        dsCalc.Tables.Add(ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo.Copy())
        dsCalc.Tables.Add(ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo.Copy())
        dsCalc.Tables.Add(ParentNofushoResultData.ShainInfoData.M_NkyShainInfo.Copy())
        dsCalc.Tables.Add(ParentNofushoResultData.NofushoData.M_NkyNofusho.Copy())
        dsCalc.Tables.Add(ParentNofushoResultData.KyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Copy())
        dsCalc.Tables.Add(ParentNofushoResultData.ShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Copy())
        dsCalc.Tables.Add(ParentNofushoResultData.KyuyoMeisaiData.T_NkyKyuyoMeisai.Copy())
        dsCalc.Tables.Add(ParentNofushoResultData.ShoyoMeisaiData.T_NkyShoyoMeisai.Copy())
        Dim dgw As New ServiceGateway.NkyNofushoInputBusinessLogicGW
        ' The selected month is passed as both the start month and the end month, so one month is
        ' calculated.
        dsCalc = dgw.Calc(ParentNofushoInputForm.UserContext, dsCalc, _
                Integer.Parse(cboShukeiTsuki.Value), Integer.Parse(cboShukeiTsuki.Value))
        '結果をデータセットに戻す
        ParentNofushoResultData.FindDataset("NkyNofushoData").Tables(ParentNofushoResultData.NofushoData.M_NkyNofusho.TableName).Clear()
        ParentNofushoResultData.FindDataset("NkyNofushoData").Merge(dsCalc.Tables(ParentNofushoResultData.NofushoData.M_NkyNofusho.TableName))
        ' Only the temporary DataSet is disposed. The merged rows now belong to the parent's
        ' dataset.
        dsCalc.Dispose()
    End Sub

    ''' <summary>本税欄の計算を行います</summary>
    Private Function CalcHonzei() As Decimal
        ' Adds the eight tax boxes, with each Value passed through NullReplace.NDec first. Because
        ' the excess-adjustment box is kept at zero or below, it lowers the total. For example,
        ' salary 50000 plus excess -80000 gives -30000.
        Dim result As Decimal = 0
        result += NullReplace.NDec(txtKyuyoZei.Value)
        result += NullReplace.NDec(txtShoyoZei.Value)
        result += NullReplace.NDec(txtHiyatoiZei.Value)
        result += NullReplace.NDec(txtTaishokuZei.Value)
        result += NullReplace.NDec(txtZeiriZei.Value)
        result += NullReplace.NDec(txtYakuinShoyoZei.Value)
        result += NullReplace.NDec(txtChoseiFusokuZei.Value)
        result += NullReplace.NDec(txtChoseiChokaZei.Value)
        Return result
    End Function

    ''' <summary>
    ''' 画面の各種金額欄の値を確定し、
    ''' それらに依存する金額も計算して
    ''' 画面に反映します。
    ''' </summary>
    Private Sub ShowGoukeiCalcResult()
        ' 画面の金額がマイナス値の場合は[-]を外す
        If NullReplace.NDec(txtChoseiFusokuZei.Value) < 0 Then
            ' Normalises signs: the shortfall box is kept at zero or above and the excess box at
            ' zero or below. For example, a shortfall of -3000 becomes 3000, and an excess of 5000
            ' becomes -5000.
            txtChoseiFusokuZei.DBValue = NullReplace.NDec(txtChoseiFusokuZei.Value) * -1
        End If
        If 0 < NullReplace.NDec(txtChoseiChokaZei.Value) Then
            txtChoseiChokaZei.DBValue = NullReplace.NDec(txtChoseiChokaZei.Value) * -1
        End If

        '本税金額画面表示前の本税金額は適格カット＆0以上整えの補正前の、仮本税金額を使用する

        Dim dblHonzei As Decimal = Me.CalcHonzei()

        '0以上に設定してある場合の本税金額は0で表示する
        Dim dblHonzeiVisible As Decimal = 0

        ' A negative total is displayed as 0. The unclamped value is still used below for the
        ' carry-over amount and the total-box logic.
        If dblHonzei < 0 Then
            dblHonzeiVisible = 0
        Else
            dblHonzeiVisible = dblHonzei
        End If

        txtHonzei.DBValue = dblHonzeiVisible

        '----------------------------------
        '2012/06/27 項目(未精算)追加
        If IsMatchMiseisanGakuMonth() Then
            ' The carry-over box is recalculated only in month 12, and only when
            ' GetResultTextState returns TextState.Maker. Otherwise the box's value and visibility
            ' stay as they were. For example, a total of -30000 gives a carry-over of 30000, and
            ' the box is shown.
            If UIUtil.TextState.Maker = UIUtil.GetResultTextState(txtMiseisan) Then
                txtMiseisan.DBValue = CalcMiseisanKurikoshiGaku(dblHonzei)
                If dblHonzei < 0 Then
                    Me.SetVisibleMiseisanArea(True)
                Else
                    Me.SetVisibleMiseisanArea(False)
                End If
            End If
        Else
            ' In every month except 12, the carry-over area is hidden.
            Me.SetVisibleMiseisanArea(False)
        End If

        '----------------------------------
        txtTotal.DBValue = dblHonzeiVisible + NullReplace.NDec(txtEntaizei.Value)

        '------------------------------------------'
        '超過調整税額の表示対応
        Dim dblChoseiChokaZei As Decimal
        ' Worked example: a total of -30000 with an excess of -80000 gives -30000 - (-80000) =
        ' 50000, and the box displays -50000. The label, the box and the note are shown only while
        ' the total is below zero.
        dblChoseiChokaZei = Me.CalcHonzei - NullReplace.NDec(txtChoseiChokaZei.Value)
        txtChoseiChokaZeiOut.DBValue = dblChoseiChokaZei * -1
        If Me.CalcHonzei() < 0 Then
            lblChoseiChokaZeiOut.Visible = True
            txtChoseiChokaZeiOut.Visible = True
            lblChoseiChokaZeiOutHosoku.Visible = True
        Else
            lblChoseiChokaZeiOut.Visible = False
            txtChoseiChokaZeiOut.Visible = False
            lblChoseiChokaZeiOutHosoku.Visible = False
        End If

    End Sub
    '----------------------------------
    ''' <summary>
    ''' 選択された月から処理を行うか判断します。
    ''' </summary>
    ''' <returns>処理を行う場合はTrue、そうでないならFalse</returns>
    Private Function IsMatchMiseisanGakuMonth() As Boolean
        Return IsMatchMiseisanGakuMonth(cboShukeiTsuki.Value)
    End Function

    ''' <summary>
    ''' 選択された月から処理を行うか判断します。
    ''' </summary>
    ''' <returns>処理を行う場合はTrue、そうでないならFalse</returns>
    Private Function IsMatchMiseisanGakuMonth(ByVal month As String) As Boolean
        ' This is an exact string match, so " 12" or "012" does not count as December.
        Return "12".Equals(month)

    End Function
    ''' <summary>
    ''' Returns true only when the trimmed combo value is "1". Unlike the December check,
    ''' surrounding spaces are ignored.
    ''' </summary>
    Private Function IsZenNenMatchMiseisanGakuMonth() As Boolean

        Return "1".Equals(cboShukeiTsuki.Value.Trim)

    End Function

    ''' <summary>
    ''' Shows or hides the label and the box together, so they never get out of step.
    ''' </summary>
    Private Sub SetVisibleMiseisanArea(ByVal isShow As Boolean)
        lblMiseisan.Visible = isShow
        txtMiseisan.Visible = isShow

    End Sub

    ''' <summary>
    ''' 画面の前年未精算欄の表示設定をします
    ''' </summary>
    ''' <param name="isShow">True:表示、False:非表示</param>
    Private Sub SetVisibleZenNenMiseisanArea(ByVal isShow As Boolean)
        lblZenMiseisan.Visible = isShow
        txtZenMiseisan.Visible = isShow
    End Sub

    ''' <summary>本税がマイナスの場合、その時の未精算額を計算します。</summary>
    Private Function CalcMiseisanKurikoshiGaku(ByVal honzeiGaku As Decimal) As Decimal
        ' Nothing for a Decimal is 0, so a total of zero or above gives 0.
        Dim mise As Decimal = Nothing
        If 0 > honzeiGaku Then
            ' Negates the negative total, so -30000 becomes 30000. The result is then passed to
            ' DecimalUtil.CutDecimal with bounds of 9999999999 and -9999999999.
            mise = DecimalUtil.CutDecimal(-1 * honzeiGaku, 9999999999D, -9999999999D)
        End If
        Return mise
    End Function


#End Region ' 計算

#Region "INkyNofushoInputControl Members"

    ''' <summary>入力された納付書情報をデータセットに展開します。</summary>
    Friend Function SaveData() As Boolean Implements INkyNofushoInputControl.SaveData

        ' Before loading has finished, nothing is written and the caller gets False.
        If Not m_HasLoaded Then Return False

        ' NewMonth makes the combo month the key, which is the same month stored just below.
        GetNofushoData(GetDataMonth.NewMonth)

        Dim kShukeiTsuki As String = cboShukeiTsuki.Value
        If String.Empty.Equals(kShukeiTsuki) Then
            ' An empty month stores DBNull through the N-prefixed property. Any other value is
            ' converted with Convert.ToInt32, which throws on text that is not a number.
            ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo.Item(0).NNofushoEntryMonth = DBNull.Value
        Else
            ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo.Item(0).NofushoEntryMonth = Convert.ToInt32(kShukeiTsuki)
        End If

        Return True

    End Function

    ''' <summary>帳票出力用データホルダーを生成し、そこに帳票出力のために必要な情報を格納します。</summary>
    ''' <returns>帳票出力用データホルダーオブジェクト</returns>
    Friend Function GetPrintDataHolder() As NkyNofushoOutputDataHolder Implements INkyNofushoInputControl.GetPrintDataHolder
        ' The holder always carries the salary-and-bonus slip kind. Its month is 0 when no month
        ' is selected.
        Dim holder As New NkyNofushoOutputDataHolder
        holder.NofusyoKbn = Nky.Data.NkyNofushoOutputCustomInfo.NofusyoKubun.KyuyoShoyoKei
        If String.IsNullOrEmpty(cboShukeiTsuki.Value) Then
            holder.MonthIndex = 0
        Else
            holder.MonthIndex = Integer.Parse(cboShukeiTsuki.Value)
        End If

        Return holder
    End Function

    Private Sub SetStartFocusControl()
        If Not m_HasLoaded Then Exit Sub

        ' The flag stays raised across Select, so GetNofushoData exits if focus events call it
        ' while focus moves to txtZeimushoNumber.
        m_IsSettingData = True

        txtZeimushoNumber.Select()
        m_IsSettingData = False

    End Sub

#End Region

End Class



'帳票出力用データホルダークラス
Public Class NkyNofushoOutputDataHolder
    Inherits DataHolder


#Region " 帳票出力用プロパティ "

    ''' <summary>
    ''' 納付書区分
    ''' </summary>
    ''' <value>設定したい納付書区分</value>
    ''' <returns>納付書区分</returns>
    ''' <remarks>
    ''' 帳票出力に必要なデータを取得するために必要な情報を管理します。
    ''' </remarks>
    Public Property NofusyoKbn() As Nky.Data.NkyNofushoOutputCustomInfo.NofusyoKubun

    ''' <summary>
    ''' 根拠月(税目)
    ''' </summary>
    ''' <value>設定したい根拠月(税目)</value>
    ''' <returns>根拠月(税目)</returns>
    ''' <remarks>
    ''' 帳票出力に必要なデータを取得するために必要な情報を管理します。
    ''' </remarks>
    Public Property MonthIndex() As Integer

#End Region ' 帳票出力用プロパティ

End Class
