' Fills this user control's text boxes and combos from the data sets held in
' ParentNofushoResultData. SetDataNofusho copies the dates, counts, amounts and remarks of one
' M_NkyNofusho row into the monthly input boxes. SetDataOverWrite fills the remaining fields, from
' txtJigyoNendo through txtTel and the Miseisan amounts. For each field it shows the stored value
' with TextState.Init when that field's Kbn column is set, and otherwise derives a value from the
' M_CmmKomonsakiInfo row with TextState.Over. SetDataRendo applies the same derivation rules, but
' only to the control that currently has focus and only when that control's IsOverWrite is False.
' Both derivations read cboShukeiTsuki, cboNofushoInyoDataKbn1 and cboNofushoInyoDataKbn2, so
' those combos must already hold their values.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.CmmKomonsakiInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyNofushoData

Partial Public Class NkyNofushoMaitsuki
    Inherits UserControl
    Implements INkyNofushoInputControl

#Region "当月データを画面にセット"
    ''' <summary>
    ''' 当月データコントロールへのSET
    ''' </summary>
    Private Sub SetDataNofusho(ByVal idx As Integer)
        ' An empty M_NkyNofusho table leaves every control unchanged; when rows exist, idx picks
        ' the row by position, so the caller must pass an index inside the table.
        If (ParentNofushoResultData.NofushoData.M_NkyNofusho.Count <= 0) Then
            Return
        End If
        ' Each N-prefixed property is read here instead of the raw column, in the same way the
        ' header fields use them elsewhere in this class.
        Dim nofusho As M_NkyNofushoRow = ParentNofushoResultData.NofushoData.M_NkyNofusho(idx)

        ' 以下、データのSET
        txtShiharaiDate.DBValue = nofusho.NKyuyoDateTo
        txtKyuyoJinin.DBValue = nofusho.NKyuyoJinin
        txtKyuyoShikyu.DBValue = nofusho.NKyuyoShikyu
        txtKyuyoZei.DBValue = nofusho.NKyuyoZei
        txtShoyoDate.DBValue = nofusho.NShoyoDateTo
        txtShoyoJinin.DBValue = nofusho.NShoyoJinin
        txtShoyoShikyu.DBValue = nofusho.NShoyoShikyu
        txtShoyoZei.DBValue = nofusho.NShoyoZei
        txtHiyatoiJinin.DBValue = nofusho.NHiyatoiJinin
        txtHiyatoiShikyu.DBValue = nofusho.NHiyatoiShikyu
        txtHiyatoiZei.DBValue = nofusho.NHiyatoiZei
        txtTaishokuDate.DBValue = nofusho.NTaishokuDateTo
        txtTaishokuJinin.DBValue = nofusho.NTaishokuJinin
        txtTaishokuShikyu.DBValue = nofusho.NTaishokuShikyu
        txtTaishokuZei.DBValue = nofusho.NTaishokuZei
        txtZeiriDate.DBValue = nofusho.NZeiriDateTo
        txtZeiriJinin.DBValue = nofusho.NZeiriJinin
        txtZeiriShikyu.DBValue = nofusho.NZeiriShikyu
        txtZeiriZei.DBValue = nofusho.NZeiriZei
        txtYakuinShoyoDate.DBValue = nofusho.NYakuinShoyoDateTo
        txtYakuinShoyoJinin.DBValue = nofusho.NYakuinShoyoJinin
        txtYakuinShoyoShikyu.DBValue = nofusho.NYakuinShoyoShikyu
        txtYakuinShoyoZei.DBValue = nofusho.NYakuinShoyoZei
        txtYakuinShoyoKakuteiDate.DBValue = nofusho.NYakuinShoyoKakuteiDate
        txtChoseiFusokuZei.DBValue = nofusho.NChoseiFusokuZei
        txtChoseiChokaZei.DBValue = nofusho.NChoseiChokaZei
        txtHonzei.DBValue = nofusho.NHonzei
        txtEntaizei.DBValue = nofusho.NEntaizei
        txtTotal.DBValue = nofusho.NTotal
        txtTekiyo.DBValue = nofusho.NTekiyo

        ' コンボボックス
        NkyCommon.SetNValueCombo(cboYoshiSofuYohiKbn, nofusho.NYoshiSofuYohiKbn)

    End Sub
#End Region
#Region "あらかじめ画面にセットするデータをセット"
    ''' <summary>
    ''' あらかじめセットするコントロールへのSET
    ''' </summary>
    Private Sub SetDataOverWrite()
        ' The key is the current user's JimushoID, the Komonsaki NaibuID, the literal
        ' KyuyoShoyoKbn "0" and the month from cboShukeiTsuki. No match leaves nofusho as Nothing,
        ' and the fiscal-year block below then falls back to the derived year.
        Dim nofusho As M_NkyNofushoRow = ParentNofushoResultData.NofushoData.M_NkyNofusho.FindByJimushoIDNaibuIDKyuyoShoyoKbnMonthIndex(CType(ParentNofushoInputForm.UserContext, UserContextData).JimushoID, CType(ParentNofushoInputForm.UserContext, UserContextData).Komonsaki.NaibuID, "0", NullReplace.NInt(cboShukeiTsuki.DBValue))

        Dim basicInfo As M_NkyBasicInfoRow
        With ParentNofushoResultData.BasicInfoData
            ' 表示
            If (.M_NkyBasicInfo.Count <= 0) Then
                ' When the table is empty, a new typed row is created only as a source of column
                ' defaults. The Is...Null guards below then treat every Kbn flag as unset, so
                ' every field takes the derived value.
                basicInfo = .M_NkyBasicInfo.NewM_NkyBasicInfoRow()
            Else
                basicInfo = .M_NkyBasicInfo(0)
            End If
        End With

        Dim komonsakiInfo As M_CmmKomonsakiInfoRow
        With ParentNofushoResultData.KomonsakiInfoData
            ' 表示
            If (.M_CmmKomonsakiInfo.Count <= 0) Then
                ' The same fallback applies to the Komonsaki info: with no row, every derived
                ' value comes from a blank row.
                komonsakiInfo = .M_CmmKomonsakiInfo.NewM_CmmKomonsakiInfoRow()
            Else
                komonsakiInfo = .M_CmmKomonsakiInfo(0)
            End If
        End With
        ' 事業年度
        If nofusho IsNot Nothing AndAlso nofusho.NendoKbn Then
            ' The stored Nendo is used only when a row was found and its NendoKbn flag is True.
            UIUtil.SetResultTextState(txtJigyoNendo, UIUtil.TextState.Init)
            txtJigyoNendo.DBValue = nofusho.Nendo
        Else
            UIUtil.SetResultTextState(txtJigyoNendo, UIUtil.TextState.Over)
            ' Derived year: for example, cboShukeiTsuki = 2 falls in Case 1, 2, 3, so the value is
            ' GetJigyouNendo(…, 0) minus 1. For cboShukeiTsuki = 4 it is GetJigyouNendo(…, 0)
            ' unchanged. A blank month becomes 0 through NullReplace.NInt and lands in Case Else.
            Select Case NullReplace.NInt(cboShukeiTsuki.DBValue)
                Case 1, 2, 3    ' 1～3月の場合は前年度
                    txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(ParentNofushoInputForm.UserContext, 0) - 1
                Case Else       ' それ以外は当年度
                    txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(ParentNofushoInputForm.UserContext, 0)
            End Select
        End If

        ' Both print-data combos are set first because the name, address, postal code and phone
        ' derivations below read their SelectedItem. Setting them later would make those
        ' derivations use the previous selection.
        With basicInfo
            ' 納付書印字データ有無区分
            NkyCommon.SetNValueCombo(cboNofushoInyoDataKbn1, .NNofushoInyoDataAddressKbn)

            ' 納付書印字データ有無区分
            NkyCommon.SetNValueCombo(cboNofushoInyoDataKbn2, .NNofushoInyoDataKbn)
            txtZeimushoNumber.DBValue = .NNofushoZeimushoNumber

            ' Each field below repeats one pattern: a non-null, True Kbn flag in basicInfo means
            ' the stored value is shown with TextState.Init; otherwise TextState.Over is set and
            ' the value is derived from komonsakiInfo.
            If (Not .IsNofushoZeimushoNameKbnNull() AndAlso .NofushoZeimushoNameKbn) Then
                UIUtil.SetResultTextState(txtZeimushoName, UIUtil.TextState.Init)

                txtZeimushoName.DBValue = .NNofushoZeimushoName
            Else
                UIUtil.SetResultTextState(txtZeimushoName, UIUtil.TextState.Over)
                ' The value is assigned to Text rather than DBValue, as the MidB slice from
                ' position 1 with length 10 of TeishutsusakiZeimushoName. SetDataRendo uses the
                ' identical call, so both paths give the same default.
                txtZeimushoName.Text = Global.Jalnorex.Ixvorio.Framework.Library.Strings.MidB(komonsakiInfo.TeishutsusakiZeimushoName, 1, 10)
            End If

            If (Not .IsNofushoNumberKbnNull() AndAlso .NofushoNumberKbn) Then
                UIUtil.SetResultTextState(txtNofushoNumber, UIUtil.TextState.Init)

                txtNofushoNumber.DBValue = .NNofushoNumber
            Else
                UIUtil.SetResultTextState(txtNofushoNumber, UIUtil.TextState.Over)
                ' The derived value for txtNofushoNumber is the Komonsaki NSeiriCode.
                txtNofushoNumber.DBValue = komonsakiInfo.NSeiriCode
            End If

            If (Not .IsNofushoNameKbnNull() AndAlso .NofushoNameKbn) Then
                UIUtil.SetResultTextState(txtShainName, UIUtil.TextState.Init)

                txtShainName.DBValue = .NNofushoName
            Else
                UIUtil.SetResultTextState(txtShainName, UIUtil.TextState.Over)
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    If ("2".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString)) Then
                        txtShainName.DBValue = komonsakiInfo.NYago
                    ElseIf ("1".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString)) Then
                        txtShainName.DBValue = komonsakiInfo.NDaihyoshaName
                    ElseIf ("3".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString)) Then
                        ' This uses the N-prefixed NYago and NDaihyoshaName properties, as the
                        ' other branches do, so a null part prints as empty.
                        txtShainName.DBValue = komonsakiInfo.NYago & vbNewLine & komonsakiInfo.NDaihyoshaName
                    Else
                        txtShainName.DBValue = komonsakiInfo.NKomonsakiName
                    End If
                Else
                    txtShainName.DBValue = komonsakiInfo.NKomonsakiName
                End If
            End If

            If (Not .IsNofushoAddress1KbnNull() AndAlso .NofushoAddress1Kbn) Then
                UIUtil.SetResultTextState(txtAddress1, UIUtil.TextState.Init)

                txtAddress1.DBValue = .NNofushoAddress1
            Else
                UIUtil.SetResultTextState(txtAddress1, UIUtil.TextState.Over)
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    ' Here the test is on cboNofushoInyoDataKbn1's item value. "1" switches to the
                    ' Daihyosha address, and every other value keeps the Komonsaki address.
                    If (Not "1".Equals(cboNofushoInyoDataKbn1.SelectedItem.Value.ToString)) Then
                        txtAddress1.DBValue = komonsakiInfo.NAddress1
                    Else
                        txtAddress1.DBValue = komonsakiInfo.NDaihyoshaAddress1
                    End If
                Else
                    txtAddress1.DBValue = komonsakiInfo.NAddress1
                End If

            End If
            If (Not .IsNofushoAddress2KbnNull() AndAlso .NofushoAddress2Kbn) Then
                UIUtil.SetResultTextState(txtAddress2, UIUtil.TextState.Init)

                txtAddress2.DBValue = .NNofushoAddress2

            Else
                UIUtil.SetResultTextState(txtAddress2, UIUtil.TextState.Over)
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    ' Address2 follows the same "1" rule on cboNofushoInyoDataKbn1 as Address1.
                    If (Not "1".Equals(cboNofushoInyoDataKbn1.SelectedItem.Value.ToString)) Then
                        txtAddress2.DBValue = komonsakiInfo.NAddress2
                    Else
                        txtAddress2.DBValue = komonsakiInfo.NDaihyoshaAddress2
                    End If
                Else
                    txtAddress2.DBValue = komonsakiInfo.NAddress2
                End If

            End If
            ' クリアしてから再表示
            txtYubinNumber.Clear()
            ' The box was cleared just above because every branch assigns Text only when its
            ' source is non-null and not blank after Trim. Without the Clear, a blank source would
            ' leave the previous postal code in place.
            If (Not .IsNofushoZipcodeKbnNull() AndAlso .NofushoZipcodeKbn) Then
                UIUtil.SetResultTextState(txtYubinNumber, UIUtil.TextState.Init)

                If (Not .IsNofushoZipcodeNull() AndAlso .NofushoZipcode.Trim.Length <> 0) Then
                    txtYubinNumber.Text = .NofushoZipcode
                End If
            Else
                UIUtil.SetResultTextState(txtYubinNumber, UIUtil.TextState.Over)
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    ' When HojinKojinKbn is True, the postal code comes from ZipCode unless
                    ' cboNofushoInyoDataKbn1's value is "1", in which case it comes from
                    ' DaihyoshaZipCode. Both apply the same blank check.
                    If (Not "1".Equals(cboNofushoInyoDataKbn1.SelectedItem.Value.ToString)) Then

                        If (Not komonsakiInfo.IsZipCodeNull AndAlso komonsakiInfo.ZipCode.Trim.Length <> 0) Then
                            txtYubinNumber.Text = komonsakiInfo.ZipCode
                        End If
                    Else

                        If (Not komonsakiInfo.IsDaihyoshaZipCodeNull AndAlso komonsakiInfo.DaihyoshaZipCode.Trim.Length <> 0) Then
                            txtYubinNumber.Text = komonsakiInfo.DaihyoshaZipCode
                        End If
                    End If

                Else

                    If (Not komonsakiInfo.IsZipCodeNull AndAlso komonsakiInfo.ZipCode.Trim.Length <> 0) Then
                        txtYubinNumber.Text = komonsakiInfo.ZipCode
                    End If
                End If

            End If
            ' txtTel is not cleared first, so a null stored or derived phone number leaves
            ' whatever text the box already holds.
            If (Not .IsNofushoTelKbnNull AndAlso .NofushoTelKbn) Then
                UIUtil.SetResultTextState(txtTel, UIUtil.TextState.Init)
                ' The stored NofushoTel is assigned as is. The derived numbers below pass through
                ' UIUtil.SetTelText before assignment.
                If (Not .IsNofushoTelNull) Then
                    txtTel.DBValue = .NofushoTel
                End If
            Else
                UIUtil.SetResultTextState(txtTel, UIUtil.TextState.Over)
                ' The phone source follows the same choice as the address fields: Tel1 for an
                ' individual, and for HojinKojinKbn True, DaihyoshaTel only when
                ' cboNofushoInyoDataKbn1's value is "1".
                If (Not komonsakiInfo.HojinKojinKbn) Then
                    ' 個人の場合
                    ' 空じゃないなら表示
                    If (Not komonsakiInfo.IsTel1Null) Then
                        txtTel.DBValue = UIUtil.SetTelText(komonsakiInfo.Tel1)
                    End If
                Else
                    ' 法人の場合
                    If (Not "1".Equals(cboNofushoInyoDataKbn1.SelectedItem.Value.ToString)) Then
                        ' 空じゃないなら表示
                        If (Not komonsakiInfo.IsTel1Null) Then
                            txtTel.DBValue = UIUtil.SetTelText(komonsakiInfo.Tel1)
                        End If
                    Else
                        ' 空じゃないなら表示
                        If (Not komonsakiInfo.IsDaihyoshaTelNull) Then
                            txtTel.DBValue = UIUtil.SetTelText(komonsakiInfo.DaihyoshaTel)
                        End If
                    End If


                End If

            End If
        End With

        ' The area is hidden first so that it stays hidden unless one of the branches below shows
        ' it again.
        SetVisibleMiseisanArea(False)
        ' The amount is loaded only when IsMatchMiseisanGakuMonth returns True. With the Kbn flag
        ' True, the area is shown regardless of the amount. With the flag False, it is shown only
        ' for a positive amount: for example, Kbn False with an amount of 0 keeps the area hidden.
        If IsMatchMiseisanGakuMonth() Then
            txtMiseisan.Value = basicInfo.NofushoMiseisanGaku
            If (basicInfo.NofushoMiseisanGakuKbn) Then
                UIUtil.SetResultTextState(txtMiseisan, UIUtil.TextState.Init)
                SetVisibleMiseisanArea(True)
            Else
                UIUtil.SetResultTextState(txtMiseisan, UIUtil.TextState.Over)
                If (basicInfo.NofushoMiseisanGaku > 0) Then
                    SetVisibleMiseisanArea(True)
                End If
            End If
        End If
        ' txtZenMiseisan is filled in every case; only the visibility of its area depends on the
        ' month check and the amount.
        txtZenMiseisan.DBValue = basicInfo.NofushoZennenMiseisanGaku

        ' The Zennen area is shown only when IsZenNenMatchMiseisanGakuMonth is True and
        ' NofushoZennenMiseisanGaku is above 0. A value of 0, or a month that does not match,
        ' hides it.
        If IsZenNenMatchMiseisanGakuMonth() Then
            If (basicInfo.NofushoZennenMiseisanGaku > 0) Then
                SetVisibleZenNenMiseisanArea(True)
            Else
                SetVisibleZenNenMiseisanArea(False)
            End If
        Else
            SetVisibleZenNenMiseisanArea(False)
        End If

    End Sub
#End Region

#Region "連動するコントロールへのSET"
    ''' <summary>
    ''' 連動するコントロールSET
    ''' </summary>
    Private Sub SetDataRendo()
        ' The Komonsaki row is chosen the same way as in SetDataOverWrite, with an unattached
        ' blank row when the table is empty.
        Dim komonsakiInfo As M_CmmKomonsakiInfoRow
        ' 表示
        If (ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo.Count <= 0) Then
            komonsakiInfo = ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo.NewM_CmmKomonsakiInfoRow()
        Else
            komonsakiInfo = ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo(0)
        End If

        ' 事業年度
        If (ActiveControl Is txtJigyoNendo) Then
            ' 上書きフラグが立っていない時にフォーカスが当たった場合
            If (Not txtJigyoNendo.IsOverWrite) Then
                ' This uses the same month rule as SetDataOverWrite: months 1 to 3 take
                ' GetJigyouNendo minus 1, and every other month, including blank (0), takes
                ' GetJigyouNendo unchanged.
                Select Case NullReplace.NInt(cboShukeiTsuki.DBValue)
                    Case 1, 2, 3    ' 1～3月の場合は前年度
                        txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(ParentNofushoInputForm.UserContext, 0) - 1
                    Case Else       ' それ以外は当年度
                        txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(ParentNofushoInputForm.UserContext, 0)
                End Select
            End If
        End If

        ' The default here is the same MidB slice assigned to Text as in SetDataOverWrite, so the
        ' refilled value matches the initial one.
        If (ActiveControl Is txtZeimushoName) Then
            ' 上書きフラグが立っていない時にフォーカスが当たった場合
            If (Not txtZeimushoName.IsOverWrite) Then
                ' あらかじめセットされているものを格納する
                txtZeimushoName.Text = Global.Jalnorex.Ixvorio.Framework.Library.Strings.MidB(komonsakiInfo.TeishutsusakiZeimushoName, 1, 10)
            End If
        End If

        ' The default for txtNofushoNumber is again the Komonsaki NSeiriCode.
        If (ActiveControl Is txtNofushoNumber) Then
            ' 上書きフラグが立っていない時にフォーカスが当たった場合
            If (Not txtNofushoNumber.IsOverWrite) Then
                ' あらかじめセットされているものを格納する
                txtNofushoNumber.DBValue = komonsakiInfo.NSeiriCode
            End If
        End If
        ' The name is chosen by the same value rules on cboNofushoInyoDataKbn2 as in
        ' SetDataOverWrite ("2", "1", "3", or anything else).
        If (ActiveControl Is txtShainName) Then
            ' 上書きフラグが立っていない時にフォーカスが当たった場合
            If (Not txtShainName.IsOverWrite) Then
                ' あらかじめセットされているものを格納する
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    If ("2".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString)) Then
                        txtShainName.DBValue = komonsakiInfo.NYago
                    ElseIf ("1".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString)) Then
                        txtShainName.DBValue = komonsakiInfo.NDaihyoshaName
                    ElseIf ("3".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString)) Then
                        txtShainName.DBValue = komonsakiInfo.NYago & vbNewLine & komonsakiInfo.NDaihyoshaName
                    Else
                        txtShainName.DBValue = komonsakiInfo.NKomonsakiName
                    End If
                Else
                    txtShainName.DBValue = komonsakiInfo.NKomonsakiName
                End If

            End If
        End If
        ' NAddress1 is assigned first, and the branches below then pick the final value.
        If (ActiveControl Is txtAddress1) Then
            ' 上書きフラグが立っていない時にフォーカスが当たった場合
            If (Not txtAddress1.IsOverWrite) Then
                ' あらかじめセットされているものを格納する
                txtAddress1.DBValue = komonsakiInfo.NAddress1
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    ' 法人の場合
                    Dim daihyoshaOnly As String = "1"
                    ' daihyoshaOnly is compared with the selected index of cboNofushoInyoDataKbn1
                    ' converted to text. Index 1, the second entry, selects the Daihyosha address,
                    ' and every other index keeps NAddress1.
                    If (Not daihyoshaOnly.Equals(cboNofushoInyoDataKbn1.SelectedIndex.ToString)) Then
                        ' 顧問先データを印字する
                        txtAddress1.DBValue = komonsakiInfo.NAddress1
                    Else
                        ' 代表者データのみ印字する
                        txtAddress1.DBValue = komonsakiInfo.NDaihyoshaAddress1
                    End If
                Else
                    ' 個人の場合
                    txtAddress1.DBValue = komonsakiInfo.NAddress1
                End If
            End If
        End If
        If (ActiveControl Is txtAddress2) Then
            ' 上書きフラグが立っていない時にフォーカスが当たった場合
            If (Not txtAddress2.IsOverWrite) Then
                ' あらかじめセットされているものを格納する
                txtAddress2.DBValue = komonsakiInfo.NAddress2
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    ' 法人の場合
                    Dim daihyoshaOnly As String = "1"
                    ' Address2 uses the same index test as Address1: index 1 gives
                    ' NDaihyoshaAddress2.
                    If (Not daihyoshaOnly.Equals(cboNofushoInyoDataKbn1.SelectedIndex.ToString)) Then
                        ' 顧問先データを印字する
                        txtAddress2.DBValue = komonsakiInfo.NAddress2
                    Else
                        ' 代表者データのみ印字する
                        txtAddress2.DBValue = komonsakiInfo.NDaihyoshaAddress2
                    End If
                Else
                    ' 個人の場合
                    txtAddress2.DBValue = komonsakiInfo.NAddress2
                End If
            End If
        End If
        ' The postal code is cleared before it is refilled, for the same reason as in
        ' SetDataOverWrite: only non-blank sources are written, so a blank source leaves the box
        ' empty.
        If (ActiveControl Is txtYubinNumber) Then
            ' 上書きフラグが立っていない時にフォーカスが当たった場合
            If (Not txtYubinNumber.IsOverWrite) Then
                ' クリアしてから再表示
                txtYubinNumber.Clear()
                ' あらかじめセットされているものを格納する
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    ' 法人の場合
                    Dim daihyoshaOnly As String = "1"
                    ' Index 1 of cboNofushoInyoDataKbn1 takes DaihyoshaZipCode, and any other
                    ' index takes ZipCode. Both are skipped when null or blank after Trim.
                    If (Not daihyoshaOnly.Equals(cboNofushoInyoDataKbn1.SelectedIndex.ToString)) Then
                        ' 空じゃないなら表示
                        ' 顧問先データを印字する
                        If (Not komonsakiInfo.IsZipCodeNull AndAlso komonsakiInfo.ZipCode.Trim.Length <> 0) Then
                            txtYubinNumber.Text = komonsakiInfo.ZipCode
                        End If
                    Else
                        ' 代表者データのみ印字する
                        If (Not komonsakiInfo.IsDaihyoshaZipCodeNull AndAlso komonsakiInfo.DaihyoshaZipCode.Trim.Length <> 0) Then
                            txtYubinNumber.Text = komonsakiInfo.DaihyoshaZipCode
                        End If
                    End If
                Else
                    ' 個人の場合
                    ' 空じゃないなら表示
                    If (Not komonsakiInfo.IsZipCodeNull AndAlso komonsakiInfo.ZipCode.Trim.Length <> 0) Then
                        txtYubinNumber.Text = komonsakiInfo.ZipCode
                    End If
                End If
            End If
        End If
        ' As in SetDataOverWrite, txtTel is not cleared here, so a null Tel1 or DaihyoshaTel
        ' leaves the current text in place.
        If (ActiveControl Is txtTel) Then
            ' 上書きフラグが立っていない時にフォーカスが当たった場合
            If (Not txtTel.IsOverWrite) Then
                ' あらかじめセットされているものを格納する
                ' 法人個人区分
                If (komonsakiInfo.HojinKojinKbn) Then
                    ' 法人の場合
                    Dim daihyoshaOnly As String = "1"
                    ' Index 1 of cboNofushoInyoDataKbn1 uses DaihyoshaTel and any other index uses
                    ' Tel1. Each is formatted through UIUtil.SetTelText.
                    If (Not daihyoshaOnly.Equals(cboNofushoInyoDataKbn1.SelectedIndex.ToString)) Then
                        ' 空じゃないなら表示
                        ' 顧問先データを印字する
                        If (Not komonsakiInfo.IsTel1Null) Then
                            txtTel.DBValue = UIUtil.SetTelText(komonsakiInfo.Tel1)
                        End If
                    Else
                        ' 空じゃないなら表示
                        ' 代表者データのみ印字する
                        If (Not komonsakiInfo.IsDaihyoshaTelNull) Then
                            txtTel.DBValue = UIUtil.SetTelText(komonsakiInfo.DaihyoshaTel)
                        End If
                    End If
                Else
                    ' 個人の場合
                    ' 空じゃないなら表示
                    If (Not komonsakiInfo.IsTel1Null) Then
                        txtTel.DBValue = UIUtil.SetTelText(komonsakiInfo.Tel1)
                    End If
                End If
            End If
        End If

    End Sub
#End Region
End Class
