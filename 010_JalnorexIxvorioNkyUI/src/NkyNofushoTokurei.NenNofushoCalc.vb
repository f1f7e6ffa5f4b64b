' Turns the year-end adjustment payment-slip inputs into data and back, working on the datasets in
' ParentNofushoResultData. NenNofushoCalc sends copies of the parent's tables to the business
' gateway and replaces the slip table with its result. ShowGoukeiCalcResult normalises the
' adjustment signs, then fills the tax, total and refund fields and sets which areas are visible.
' GetDataNofusho writes the controls back into a slip row and the basic-info row. SaveData checks
' the period, collects every row through GetData(-1) and records the period on the basic-info row.
' The upper and lower option buttons choose month index 1 or 2, and every part of this code
' follows that choice.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.Input
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 年末調整特例計算（搭載用）
''' </summary>
''' <remarks></remarks>
Partial Public Class NkyNofushoTokurei
    Inherits UserControl
    Implements INkyNofushoInputControl


#Region "メソッド"

    ''' <summary>
    ''' 納付書データに値をセットし納付書データを作成する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetDataNofusho(ByVal tsukiIdx As Integer)

        Dim row As NkyNofushoData.M_NkyNofushoRow
        Dim isNew As Boolean = True

        Dim inputTsukiIdx As Integer
        ' A tsukiIdx of 1 or 2 picks that month index directly. A value of -1 follows whichever
        ' option button is checked: upper gives 1 and lower gives 2. Any other value, or -1 with
        ' neither button checked, leaves both datasets untouched.
        If (tsukiIdx = 1) OrElse (tsukiIdx = -1 AndAlso Me.optShukeiKknKami.Checked) Then
            '上段をチェックするか、tsukiIdx=1指定の場合
            inputTsukiIdx = 1
        ElseIf (tsukiIdx = 2) OrElse (tsukiIdx = -1 AndAlso Me.optShukeiKknShimo.Checked = True) Then
            '下段をチェックするか、tsukiIdx=2指定の場合 
            inputTsukiIdx = 2
        Else
            Exit Sub
        End If

        ' Looks for a row with KyuyoShoyoKbn "1" and the chosen month index, and edits the first
        ' match in place. When nothing matches, row still points at the last row scanned, but
        ' isNew stays True, so a fresh row replaces it below.
        For i As Integer = 0 To Me.ParentNofushoResultData.NofushoData.M_NkyNofusho.Count - 1
            row = Me.ParentNofushoResultData.NofushoData.M_NkyNofusho(i)
            If row.KyuyoShoyoKbn = "1" AndAlso (row.MonthIndex = inputTsukiIdx) Then
                isNew = False
                Exit For
            End If
        Next

        If isNew = True Then
            ' The office ID and client ID for a new row come from the user context.
            row = Me.ParentNofushoResultData.NofushoData.M_NkyNofusho.NewM_NkyNofushoRow
            row.NJimushoID = CType(Me.ParentNofushoInputForm.UserContext, UserContextData).JimushoID
            row.NNaibuID = CType(Me.ParentNofushoInputForm.UserContext, UserContextData).Komonsaki.NaibuID
            row.NKyuyoShoyoKbn = "1"
            row.NMonthIndex = inputTsukiIdx
        End If

        Dim row_Basic As NkyBasicInfoData.M_NkyBasicInfoRow
        With Me.ParentNofushoResultData.BasicInfoData
            ' Header fields such as tax office, slip number, name and address go to the first
            ' basic-info row, or to a newly created row when that table is empty.
            If .M_NkyBasicInfo.Count <= 0 Then
                row_Basic = .M_NkyBasicInfo.NewM_NkyBasicInfoRow
            Else
                row_Basic = .M_NkyBasicInfo(0)
            End If
        End With

        With row
            .NNofuMokutekiYear = txtYearFrom.DBValue
            .NNofuMokutekiFrom = txtMonthFrom.DBValue
            .NNofuMokutekiTo = txtMonthTo.DBValue
            .NKikanFrom = txtMonthFrom.DBValue
            .NKikanTo = txtMonthTo.DBValue
            .NNendo = txtJigyoNendo.DBValue
            .NNendoKbn = txtJigyoNendo.IsOverWrite
            row_Basic.NofushoZeimushoNameKbn = txtZeimushoName.IsOverWrite
            row_Basic.NNofushoZeimushoName = txtZeimushoName.DBValue
            row_Basic.NNofushoZeimushoNumber = txtZeimushoNumber.DBValue
            row_Basic.NofushoNumberKbn = txtNofushoNumber.IsOverWrite
            row_Basic.NNofushoNumber = txtNofushoNumber.DBValue
            row_Basic.NNofushoInyoDataAddressKbn = NkyCommon.GetNValueCombo(Me.cboNofushoInyoDataKbn1)
            row_Basic.NNofushoInyoDataKbn = NkyCommon.GetNValueCombo(Me.cboNofushoInyoDataKbn2)
            .NKyuyoDateFrom = Me.txtKyuyoDateFrom.DBValue
            ' Every period end date passes through GetDateYearHonkan, so its year becomes the
            ' business-year start year, while start dates keep the year that was entered.
            .NKyuyoDateTo = Me.GetDateYearHonkan(Me.txtKyuyoDateTo.DBValue)
            .NKyuyoJinin = Me.txtKyuyoJinin.DBValue
            .NKyuyoShikyu = Me.txtKyuyoShikyu.DBValue
            .NKyuyoZei = Me.txtKyuyoZei.DBValue
            .NShoyoDateFrom = Me.txtShoyoDateFrom.DBValue
            .NShoyoDateTo = Me.GetDateYearHonkan(Me.txtShoyoDateTo.DBValue)
            .NShoyoJinin = Me.txtShoyoJinin.DBValue
            .NShoyoShikyu = Me.txtShoyoShikyu.DBValue
            .NShoyoZei = Me.txtShoyoZei.DBValue
            .NHiyatoiJinin = Me.txtHiyatoiJinin.DBValue
            .NHiyatoiShikyu = Me.txtHiyatoiShikyu.DBValue
            .NHiyatoiZei = Me.txtHiyatoiZei.DBValue
            .NTaishokuDateFrom = Me.txtTaishokuDateFrom.DBValue
            .NTaishokuDateTo = Me.GetDateYearHonkan(Me.txtTaishokuDateTo.DBValue)
            .NTaishokuJinin = Me.txtTaishokuJinin.DBValue
            .NTaishokuShikyu = Me.txtTaishokuShikyu.DBValue
            .NTaishokuZei = Me.txtTaishokuZei.DBValue
            .NZeiriDateFrom = Me.txtZeiriDateFrom.DBValue
            .NZeiriDateTo = Me.GetDateYearHonkan(Me.txtZeiriDateTo.DBValue)
            .NZeiriJinin = Me.txtZeiriJinin.DBValue
            .NZeiriShikyu = Me.txtZeiriShikyu.DBValue
            .NZeiriZei = Me.txtZeiriZei.DBValue
            .NYakuinShoyoDateFrom = Me.txtYakuinShoyoDateFrom.DBValue
            .NYakuinShoyoDateTo = Me.GetDateYearHonkan(Me.txtYakuinShoyoDateTo.DBValue)
            .NYakuinShoyoJinin = Me.txtYakuinShoyoJinin.DBValue
            .NYakuinShoyoShikyu = Me.txtYakuinShoyoShikyu.DBValue
            .NYakuinShoyoZei = Me.txtYakuinShoyoZei.DBValue
            .NYakuinShoyoKakuteiDate = Me.txtYakuinShoyoKakuteiDate.DBValue
            .NChoseiFusokuZei = Me.txtChoseiFusokuZei.DBValue
            .NChoseiChokaZei = Me.txtChoseiChokaZei.DBValue
            .NHonzei = Me.txtHonzei.DBValue
            .NEntaizei = Me.txtEntaizei.DBValue
            .NTotal = Me.txtTotal.DBValue
            .NTekiyo = Me.txtTekiyo.DBValue
            ' When no sending option is selected, the stored value defaults to "0".
            If Me.cboYoshiSofuYohiKbn.SelectedItem Is Nothing Then
                .NYoshiSofuYohiKbn = "0"
            Else
                .NYoshiSofuYohiKbn = Me.cboYoshiSofuYohiKbn.SelectedItem.Value
            End If
            row_Basic.NofushoNameKbn = Me.txtShainName.IsOverWrite
            row_Basic.NNofushoName = Me.txtShainName.DBValue
            row_Basic.NofushoAddress1Kbn = Me.txtAddress1.IsOverWrite
            row_Basic.NNofushoAddress1 = Me.txtAddress1.DBValue
            row_Basic.NofushoAddress2Kbn = Me.txtAddress2.IsOverWrite
            row_Basic.NNofushoAddress2 = Me.txtAddress2.DBValue
            row_Basic.NofushoZipcodeKbn = Me.txtYubinNumber.IsOverWrite
            ' The zip code is stored from the control's Text, while the telephone uses DBValue. An
            ' empty Value in either control sets the column to null instead.
            If Me.txtYubinNumber.Value Is Nothing Then
                row_Basic.SetNofushoZipcodeNull()
            Else
                row_Basic.NNofushoZipcode = Me.txtYubinNumber.Text
            End If
            row_Basic.NofushoTelKbn = Me.txtTel.IsOverWrite
            If Me.txtTel.Value Is Nothing Then
                row_Basic.SetNofushoTelNull()
            Else
                row_Basic.NNofushoTel = Me.txtTel.DBValue
            End If

        End With

        '下段の場合のみ、未精算額が対象
        If inputTsukiIdx = 2 Then
            ' Only month index 2 stores the unsettled amount. This matches
            ' IsMatchMiseisanGakuMonth, under which ShowGoukeiCalcResult computes it only for the
            ' lower option.
            With row_Basic
                .NofushoMiseisanGakuKbn = Me.txtMiseisan.IsOverWrite
                .NofushoMiseisanGaku = NullReplace.NDec(Me.txtMiseisan.Value)
            End With
        End If

        ' A new row is added only after all its columns have been filled, so it enters the table
        ' once, already complete.
        If isNew = True Then
            Me.ParentNofushoResultData.NofushoData.M_NkyNofusho.AddM_NkyNofushoRow(row)
        End If
    End Sub

    ''' <summary>
    ''' 集計期間FROM～集計期間TOの妥当性のチェックを行う。
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2012/11/14 PM初期対応
    ''' </history>
    Private Function CheckDate() As Boolean
        ' Error marks are cleared first, so a corrected range shows no stale error.
        cboShukeiKknFrom.ClearError()
        cboShukeiKknTo.ClearError()

        ' An empty bound skips the check and counts as valid. Values are compared as integers:
        ' From 4 with To 3 fails, flags both combos and shows Nky_Err_Range, while From 3 with To
        ' 3 passes. Integer.Parse throws on text that is not numeric.
        If (cboShukeiKknFrom.Value <> String.Empty) AndAlso _
            (cboShukeiKknTo.Value <> String.Empty) Then

            If Integer.Parse(cboShukeiKknTo.Value) < Integer.Parse(cboShukeiKknFrom.Value) Then
                cboShukeiKknFrom.SetError()
                cboShukeiKknTo.SetError()

                ' 集計期間指定が不正です。
                UIUtil.ShowMessage(Me.ParentNofushoInputForm.UserContext, "Nky_Err_Range", "", "", "", "", "", "")
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' 事業年度をセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNendo()

        Dim JigyoNendo As Integer

        ' One business year from GetJigyouNendo fills both year boxes, and the month boxes copy
        ' the period combos.
        JigyoNendo = NkyCommon.GetJigyouNendo(Me.ParentNofushoInputForm.UserContext, 0)

        ' 旧納付書 年
        txtYearFrom.DBValue = JigyoNendo

        ' 旧年調納付書 期間From
        txtMonthFrom.DBValue = Me.cboShukeiKknFrom.DBValue

        ' 旧年調納付書 年
        txtYearTo.DBValue = JigyoNendo

        ' 旧年調納付書 期間To
        txtMonthTo.DBValue = Me.cboShukeiKknTo.DBValue

        ' 事業年度
        Select Case Me.cboShukeiKknTo.Text
            ' Matches the combo's display Text including its leading space. With business year
            ' 2024, a To of " 2" gives 2023 and a To of "12" gives 2024.
            Case " 1", " 2", " 3" '1月～3月
                Me.txtJigyoNendo.DBValue = JigyoNendo - 1
            Case Else 'それ以外の年
                Me.txtJigyoNendo.DBValue = JigyoNendo
        End Select

    End Sub


#Region "年末調整納付書関連処理"

    ''' <summary>
    ''' 年末調整の費目で計算し、納付書を表示する。
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2012/09/14 PM初期対応
    ''' </history>
    Private Sub NenNofushoCalc()
        ' Nothing is calculated unless both period bounds are chosen.
        If String.IsNullOrEmpty(cboShukeiKknFrom.Value) Then Exit Sub
        If String.IsNullOrEmpty(cboShukeiKknTo.Value) Then Exit Sub

        ' 親コントロールにて納付書フィルタ
        ' 費目が[年末調整]の納付書が対象となる。
        Dim dts As DataSet = New DataSet()

        ' Each table is copied because a DataTable can belong to only one DataSet. Changes the
        ' gateway makes to these copies do not reach the parent's tables.
        dts.Tables.Add(Me.ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo.Copy())
        dts.Tables.Add(Me.ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo.Copy())
        dts.Tables.Add(Me.ParentNofushoResultData.ShainInfoData.M_NkyShainInfo.Copy())
        dts.Tables.Add(Me.ParentNofushoResultData.NofushoData.M_NkyNofusho.Copy())
        dts.Tables.Add(Me.ParentNofushoResultData.KyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Copy())
        dts.Tables.Add(Me.ParentNofushoResultData.ShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Copy())
        dts.Tables.Add(Me.ParentNofushoResultData.KyuyoMeisaiData.T_NkyKyuyoMeisai.Copy())
        dts.Tables.Add(Me.ParentNofushoResultData.ShoyoMeisaiData.T_NkyShoyoMeisai.Copy())

        Dim biz As NkyNofushoInputBusinessLogicGW = New NkyNofushoInputBusinessLogicGW()

        ' Both bounds are passed as integers, and only the slip table of the returned DataSet is
        ' taken back.
        dts = biz.Calc(Me.ParentNofushoInputForm.UserContext, dts, Integer.Parse(cboShukeiKknFrom.Value), Integer.Parse(cboShukeiKknTo.Value))

        ' 納付書データ
        ' 当画面の納付書タブ表示用データに取り込む。
        ParentNofushoResultData.FindDataset("NkyNofushoData").Tables(Me.ParentNofushoResultData.NofushoData.M_NkyNofusho.TableName).Clear()
        ParentNofushoResultData.FindDataset("NkyNofushoData").Merge(dts.Tables(Me.ParentNofushoResultData.NofushoData.M_NkyNofusho.TableName))

        ' The temporary DataSet of copies is released once its slip table has been merged.
        dts.Dispose()

    End Sub


    ''' <summary>
    ''' 年を事業年度開始年に置き換えた日付を返す。
    ''' </summary>
    ''' <param name="obj">変換元年月日</param>
    ''' <returns>年を事業年度開始年に置き換えた日付</returns>
    ''' <remarks></remarks>
    Private Function GetDateYearHonkan(ByVal obj As Object) As Object
        ' DBNull passes through unchanged. Any other value must be a Date, or DirectCast throws.
        If obj Is DBNull.Value Then
            Return DBNull.Value
        End If

        Dim dt As Date = DirectCast(obj, Date)

        ' Keeps the month and day but takes the year from FromJigyoNendo; a day past the month's
        ' end in that year becomes its last day. Example: a start of 2023-04-01 turns 2024-01-15
        ' into 2023-01-15.
        Dim startYear As Integer = CType(Me.ParentNofushoInputForm.UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year
        Dim strDate As String = String.Format("{0}/{1}/{2}", _
                            startYear, _
                            dt.Month, Math.Min(dt.Day, Date.DaysInMonth(startYear, dt.Month)))

        Return Date.Parse(strDate)

    End Function

    ''' <summary>
    ''' 未精算額関連エリアの表示/非表示設定
    ''' </summary>
    ''' <param name="isShow">設定フラグ(True:表示 False:非表示)</param>
    ''' <remarks></remarks>
    Private Sub SetVisibleMiseisanArea(ByVal isShow As Boolean)

        ' The label and the box always share one visibility.
        Me.lblMiseisan.Visible = isShow
        Me.txtMiseisan.Visible = isShow

    End Sub

    ''' <summary>
    ''' 前年度未精算額関連エリアの表示/非表示設定
    ''' </summary>
    ''' <param name="isShow">設定フラグ(True:表示 False:非表示)</param>
    ''' <remarks></remarks>
    Private Sub SetVisibleZenNenMiseisanArea(ByVal isShow As Boolean)

        Me.lblZenMiseisan.Visible = isShow
        Me.txtZenMiseisan.Visible = isShow

    End Sub

    ''' <summary>
    ''' 未精算額を表示する月かを返す
    ''' (下段をチェックしている場合：true それ以外の場合:false)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsMatchMiseisanGakuMonth() As Boolean

        ' The lower option means month index 2, the only month that computes and stores the
        ' unsettled amount.
        Return Me.optShukeiKknShimo.Checked

    End Function

    ''' <summary>
    ''' 前年度未精算額を表示する月かを返す
    ''' (上段をチェックしている場合：true それ以外の場合:false)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsZenNenMatchMiseisanGakuMonth() As Boolean

        ' The counterpart of IsMatchMiseisanGakuMonth for the upper option, month index 1.
        Return Me.optShukeiKknKami.Checked

    End Function


    ''' <summary>
    ''' 本税額の足しこみ額を計算する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2012/10/30 PM初期対応
    ''' </history>
    Private Function CalcHonzei() As Decimal

        ' 対象の所得区分ごとに所得税額を足しこんでいく。

        Dim hoseiGaku As Decimal
        ' Adds the six income-type taxes and both adjustment fields, so the result can be
        ' negative. When called from ShowGoukeiCalcResult, the excess field has already been made
        ' non-positive, so adding it lowers the sum.
        hoseiGaku = 0

        '-----------------------------
        ' 給与 賞与 日雇 退職 税理士報酬 役員賞与
        '-----------------------------

        ' 所得税額（給与）
        hoseiGaku = hoseiGaku + NullReplace.NDec(Me.txtKyuyoZei.Value)

        ' 所得税額（賞与）
        hoseiGaku = hoseiGaku + NullReplace.NDec(Me.txtShoyoZei.Value)

        ' 所得税額（日雇労務者の賃金）
        hoseiGaku = hoseiGaku + NullReplace.NDec(Me.txtHiyatoiZei.Value)

        ' 所得税額（退職手当）
        hoseiGaku = hoseiGaku + NullReplace.NDec(Me.txtTaishokuZei.Value)

        ' 所得税額（税理士等の報酬）
        hoseiGaku = hoseiGaku + NullReplace.NDec(Me.txtZeiriZei.Value)

        ' 所得税額（役員賞与）
        hoseiGaku = hoseiGaku + NullReplace.NDec(Me.txtYakuinShoyoZei.Value)

        '------------------------------------------------------------------------------------
        ' 年末調整による不足税額 超過税額
        '------------------------------------------------------------------------------------

        ' 所得税額（調整不足額）
        hoseiGaku = hoseiGaku + NullReplace.NDec(Me.txtChoseiFusokuZei.Value)
        ' 所得税額（調整超過額）※減
        hoseiGaku = hoseiGaku + NullReplace.NDec(Me.txtChoseiChokaZei.Value)

        Return hoseiGaku
    End Function

    ''' <summary>
    ''' 注意：フレームワークの「合計」プロパティとは別処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2012/10/30 PM初期対応
    ''' </history>
    Private Sub ShowGoukeiCalcResult()

        ' 調整額の符号を補正
        '　調整不足額
        If NullReplace.NDec(Me.txtChoseiFusokuZei.Value) < 0 Then
            'マイナスをかけてプラスに。
            Me.txtChoseiFusokuZei.DBValue = NullReplace.NDec(Me.txtChoseiFusokuZei.Value) * -1
        End If

        '　調整超過額
        If 0 < NullReplace.NDec(Me.txtChoseiChokaZei.Value) Then
            'マイナスをかけてマイナスに。
            Me.txtChoseiChokaZei.DBValue = NullReplace.NDec(Me.txtChoseiChokaZei.Value) * -1
        End If

        ' 本税額を算出
        Dim honzeiGaku, HonzeiTorimae As Decimal
        ' The sign fixes above run first, so the shortfall is non-negative and the excess
        ' non-positive. Example: salary tax 10000 and shortfall 2000, with the excess entered as
        ' 15000 and turned into -15000, gives a sum of -3000.
        honzeiGaku = Me.CalcHonzei()
        HonzeiTorimae = 0            '取り前額

        ' A negative sum shows a tax of 0. In the example, -3000 displays 0, and the total becomes
        ' 0 plus the delinquency tax.
        If honzeiGaku < 0 Then
            '取り前額
            HonzeiTorimae = 0
        Else
            ' マイナスでない場合は取り前額 = 本税額
            HonzeiTorimae = honzeiGaku
        End If

        ' 取り前額 本税額
        Me.txtHonzei.DBValue = HonzeiTorimae

        ' 本税額がマイナスの場合のみ、未精算額を表示
        If IsMatchMiseisanGakuMonth() Then

            ' 未精算額が入力可能な場合のみ算出する
            If UIUtil.GetResultTextState(Me.txtMiseisan) = UIUtil.TextState.INPUTABLE Then

                ' Runs only with the lower option checked and the field inputable. The example
                ' stores 3000 and shows the area; a sum of zero or more stores 0 and hides it.
                Me.txtMiseisan.DBValue = CalcMiseisanKurikoshiGaku(honzeiGaku)

                If honzeiGaku < 0 Then
                    Me.SetVisibleMiseisanArea(True)
                Else
                    Me.SetVisibleMiseisanArea(False)
                End If
            End If
        Else
            ' With the upper option checked, the unsettled area is always hidden.
            Me.SetVisibleMiseisanArea(False)
        End If

        ' 年税額合計 納税額合計
        Me.txtTotal.DBValue = HonzeiTorimae + NullReplace.NDec(Me.txtEntaizei.Value)


        ' 特別徴収の所得税額計 調整超過額（還付額）
        Dim Tokucho As Decimal
        ' Taking the excess back out of the sum leaves the other taxes plus the shortfall. The
        ' example gives -3000 - (-15000) = 12000, which is stored negated as -12000.
        Tokucho = Me.CalcHonzei() - NullReplace.NDec(Me.txtChoseiChokaZei.Value)

        '金額をセット
        Me.txtChoseiChokaZeiOut.DBValue = Tokucho * -1

        '------------------------------------------------------------
        '＜調整超過額（還付額）＞について
        '　○＜本税額＞がマイナスの場合のみ表示する。
        '------------------------------------------------------------

        If Me.CalcHonzei() < 0 Then
            ' The refund row and its note are shown only while the recomputed sum is negative, as
            ' with -3000 in the example.
            Me.lblChoseiChokaZeiOut.Visible = True
            Me.txtChoseiChokaZeiOut.Visible = True
            Me.lblChoseiChokaZeiOutHosoku.Visible = True
        Else
            Me.lblChoseiChokaZeiOut.Visible = False
            Me.txtChoseiChokaZeiOut.Visible = False
            Me.lblChoseiChokaZeiOutHosoku.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' 未精算繰越額（還付額）を取得
    ''' </summary>
    ''' <param name="honzeiGaku">本税額</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CalcMiseisanKurikoshiGaku(ByVal honzeiGaku As Decimal) As Decimal

        Dim miseisanKurikoshiGaku As Decimal

        miseisanKurikoshiGaku = 0 '算出額

        ' A sum of -3000 becomes 3000; a sum of zero or more gives 0.
        If honzeiGaku < 0 Then
            '足しこみ額がマイナスだった場合、未精算繰越額にセット
            miseisanKurikoshiGaku = -1 * honzeiGaku
        End If

        Return miseisanKurikoshiGaku

    End Function

#End Region

#End Region

#Region "インターフェース実装"
    ''' <summary>
    ''' 保存ボタンのクリックに伴う処理を表す関数
    ''' </summary>
    ''' <returns>正常保存/異常終了を表す、boolean値</returns>
    ''' <remarks></remarks>
    ''' <histroy>
    ''' 2012/08/30 PM初期対応
    ''' </histroy>
    Friend Overloads Function SaveData() As Boolean Implements INkyNofushoInputControl.SaveData
        ' Saving is refused before the control has finished loading.
        If Not m_HasLoaded Then Return False

        ' Saving is blocked while either period combo is still marked in error, as CheckDate
        ' leaves it.
        If Me.cboShukeiKknFrom.IsError _
        OrElse Me.cboShukeiKknTo.IsError Then

            ' 警告エラー発生時
            Return False
        End If

        '入力データの整合性チェック
        If Not (Me.Validate()) Then
            ' Saving fails when control validation reports an invalid value.
            Return False
        End If

        'データの取得
        '全データをコントロールより取得する
        Me.GetData(-1) '-1全データ


        ' The period details go on the first basic-info row, so that row must exist by this point.
        Dim BasicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow = Me.ParentNofushoResultData.BasicInfoData.M_NkyBasicInfo(0)
        Dim NofushoEntryKikanFrom As String
        Dim NofushoEntryKikanTo As String


        '2011/07/11追加 begin
        Dim shukeiKikanValue As Object = DBNull.Value
        ' Stores "1" for the upper option, "2" for the lower, and null when neither is checked.
        If optShukeiKknKami.Checked = True Then
            shukeiKikanValue = "1"
        ElseIf optShukeiKknShimo.Checked = True Then
            shukeiKikanValue = "2"
        End If
        '集計期間区分を設定
        BasicInfoRow.NNofushoEntryKikan = shukeiKikanValue

        'FROM 集計期間
        NofushoEntryKikanFrom = Me.cboShukeiKknFrom.Value.Trim
        ' A trimmed blank bound is saved as null; any other value goes through Convert.ToInt32, so
        ' "04" is saved as 4.
        If String.Empty.Equals(NofushoEntryKikanFrom) Then
            '空文字の場合（NULL)を設定
            BasicInfoRow.NNofushoEntryFromMonth = DBNull.Value
        Else
            '整数値の場合
            BasicInfoRow.NofushoEntryFromMonth = Convert.ToInt32(NofushoEntryKikanFrom)
        End If

        'TO 集計期間
        NofushoEntryKikanTo = Me.cboShukeiKknTo.Value.Trim
        If String.Empty.Equals(NofushoEntryKikanTo) Then
            '空文字の場合（NULL)を設定
            BasicInfoRow.NNofushoEntryToMonth = DBNull.Value
        Else
            '整数値の場合
            BasicInfoRow.NofushoEntryToMonth = Convert.ToInt32(NofushoEntryKikanTo)
        End If
        '2011/07/11追加 end
        BasicInfoRow.AcceptChanges()
        ' AcceptChanges has just marked the basic-info row unchanged, so row-state tracking no
        ' longer reports these period edits as pending.
        Return True
    End Function

    ''' <summary>
    ''' 納付書印刷データを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Overloads Function GetPrintDataHolder() As NkyNofushoOutputDataHolder Implements INkyNofushoInputControl.GetPrintDataHolder

        ' Describes a salary/bonus slip print. MonthIndex follows the option buttons as in
        ' GetDataNofusho and is left unset when neither is checked.
        Dim holder As NkyNofushoOutputDataHolder = New NkyNofushoOutputDataHolder()
        holder.NofusyoKbn = NkyNofushoOutputCustomInfo.NofusyoKubun.KyuyoShoyoNofusho
        If Me.optShukeiKknKami.Checked = True Then
            '上段チェック時、MonthIndex=1をセットする
            holder.MonthIndex = 1
        ElseIf Me.optShukeiKknShimo.Checked = True Then
            '下段チェック時、MonthIndex=2をセットする
            holder.MonthIndex = 2

        End If

        Return holder


    End Function
#End Region

#Region "Setフォーカス"
    ''' <summary>
    ''' 最初のフォーカスコントロールを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetStartFocusControl()

        ' Does nothing before loading completes. m_IsSettingData is True only while focus moves to
        ' the tax office number box.
        If Not m_HasLoaded Then Exit Sub

        ' ロード中フラグを立てる
        m_IsSettingData = True

        ' 税務署番号にフォーカスをセットする。
        txtZeimushoNumber.Select()

        ' ロード中フラグを落とす
        m_IsSettingData = False

    End Sub

#End Region
End Class
