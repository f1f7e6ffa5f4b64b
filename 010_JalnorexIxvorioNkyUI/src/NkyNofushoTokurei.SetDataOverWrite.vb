' Fills the payment-slip input control's fields from three sources: the slip master row looked up
' for the current office and internal ID, the first basic-info row and the first submission-target
' (komonsaki) row. On load, SetDataOverWrite sets every field. Each field shows either the value
' stored on basicRow, when that field's flag is set, with Athena text state, or a value imported
' from the komonsaki row with Overwrite state. For imported values, the corporate/individual kind
' and the two slip-data combos choose the source column. SetDataRendo later re-imports only the
' field that currently has focus and is not in overwrite mode. Load sets the combos from basicRow
' before the name and address branches read them, so that order must be kept.
Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl
    Implements INkyNofushoInputControl

#Region "プロパティ/メソッド"
    ''' <summary>
    ''' 読込時にデータのセットを行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataOverWrite()
        ' Key values for the slip master lookup: a checked optShukeiKknKami gives 1, and any other
        ' state gives 2, so the lookup only ever receives one of these two.
        Const NOFUSHO_KBN_KAMI As Integer = 1
        Const NOFUSHO_KBN_SHIMO As Integer = 2

        Dim nofushoKbn As Integer
        If optShukeiKknKami.Checked = True Then
            nofushoKbn = NOFUSHO_KBN_KAMI
        Else
            nofushoKbn = NOFUSHO_KBN_SHIMO
        End If

        ' Neither row variable is left Nothing. When its table is empty, each falls back to a new
        ' row, so the field code below runs even with no stored data.
        Dim basicRow As NkyBasicInfoData.M_NkyBasicInfoRow
        Dim komonsakiRow As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow

        '納付書マスタを取得する
        Dim nofushoRow As NkyNofushoData.M_NkyNofushoRow = ParentNofushoResultData.NofushoData.M_NkyNofusho.FindByJimushoIDNaibuIDKyuyoShoyoKbnMonthIndex( _
                      CType(ParentNofushoInputForm.UserContext, UserContextData).JimushoID, _
                      CType(ParentNofushoInputForm.UserContext, UserContextData).Komonsaki.NaibuID, _
                      "1", nofushoKbn)

        '提出先情報を取得する
        If ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo.Count <= 0 Then
            ' A row from NewM_CmmKomonsakiInfoRow is detached, not added to the table, so its
            ' columns hold only their defaults and nothing is written back through it.
            komonsakiRow = ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo.NewM_CmmKomonsakiInfoRow()
        Else
            ' Only the first submission-target row is used; any further rows are ignored, and the
            ' same holds for the basic-info table below.
            komonsakiRow = ParentNofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo.Item(0)
        End If

        '基本情報を取得する
        With ParentNofushoResultData.BasicInfoData
            If .M_NkyBasicInfo.Count <= 0 Then
                basicRow = .M_NkyBasicInfo.NewM_NkyBasicInfoRow()
            Else
                basicRow = .M_NkyBasicInfo(0)
            End If
        End With

        '納付事業年度を取得する
        If nofushoRow IsNot Nothing AndAlso nofushoRow.NendoKbn = True Then
            '事業年度区分が"反映する"の場合、差異を反映する
            UIUtil.SetResultTextState(txtJigyoNendo, UIUtil.TextState.Athena)
            ' This branch runs only when a master row exists and its NendoKbn is true. A missing
            ' master row falls through to the computed year below.
            txtJigyoNendo.DBValue = nofushoRow.Nendo
        Else
            '事業年度区分が"反映しない"の場合、取込処理を行う
            '集計区間（到）の値が1月(1)・2月(2)・3月(3)の場合、当年-1を取得
            UIUtil.SetResultTextState(txtJigyoNendo, UIUtil.TextState.Overwrite)
            ' Example: if GetJigyouNendo returns N and cboShukeiKknTo holds 2, the year shown is
            ' N-1. Any value other than 1, 2 or 3 gives N.
            Select Case NullReplace.NInt(cboShukeiKknTo.DBValue)
                Case 1, 2, 3
                    txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(Me.ParentNofushoInputForm.UserContext, 0) - 1
                Case Else
                    txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(Me.ParentNofushoInputForm.UserContext, 0)
            End Select
        End If

        With basicRow

            '納付書用データ提出表示区分
            NkyCommon.SetNValueCombo(cboNofushoInyoDataKbn1, .NNofushoInyoDataAddressKbn)
            ' These combos must be set before the name, address, zip and phone branches, because
            ' those branches read their SelectedItem to choose which komonsaki column to import.
            NkyCommon.SetNValueCombo(cboNofushoInyoDataKbn2, .NNofushoInyoDataKbn)

            '税務署コード（管轄税務署）
            txtZeimushoNumber.DBValue = .NNofushoZeimushoNumber

            '税務署名称
            If Not .IsNofushoZeimushoNameKbnNull AndAlso .NofushoZeimushoNameKbn = True Then
                '納付書用時個別設定フラグが1の場合は、納付書用設定欄に手入力された数値を反映する
                UIUtil.SetResultTextState(txtZeimushoName, UIUtil.TextState.Athena)
                ' Every field in this block follows the same rule. A non-null, true flag on
                ' basicRow shows the stored value with Athena state. A null or false flag imports
                ' from komonsakiRow with Overwrite state.
                txtZeimushoName.DBValue = .NNofushoZeimushoName
            Else
                '納付書用時個別設定フラグが0の場合は、取込値を反映する
                UIUtil.SetResultTextState(txtZeimushoName, UIUtil.TextState.Overwrite)
                ' The office name is written to Text rather than DBValue, after being cut by MidB
                ' starting at position 1 with length 10.
                txtZeimushoName.Text = Framework.Library.Strings.MidB(komonsakiRow.TeishutsusakiZeimushoName, 1, 10)
            End If

            '整理コード
            If Not .IsNofushoNumberKbnNull AndAlso .NofushoNumberKbn = True Then
                '納付書用時個別設定フラグが1の場合は、納付書用設定欄に手入力された数値を反映する
                UIUtil.SetResultTextState(txtNofushoNumber, UIUtil.TextState.Athena)
                txtNofushoNumber.DBValue = .NNofushoNumber
            Else
                '納付書用時個別設定フラグが0の場合は、取込値を反映する
                UIUtil.SetResultTextState(txtNofushoNumber, UIUtil.TextState.Overwrite)
                txtNofushoNumber.DBValue = komonsakiRow.NSeiriCode
            End If

            '氏名
            If Not .IsNofushoNameKbnNull AndAlso .NofushoNameKbn = True Then
                '納付書用時個別設定フラグが1の場合は、納付書用設定欄に手入力された数値を反映する
                UIUtil.SetResultTextState(txtShainName, UIUtil.TextState.Athena)
                txtShainName.DBValue = .NNofushoName
            Else
                '代表者の個別設定フラグが0の場合は、取込値を反映する

                'データ復元の為、データ汚れする前のコードにもどす
                UIUtil.SetResultTextState(txtShainName, UIUtil.TextState.Overwrite)
                ' A False HojinKojinKbn takes the corporate path. For individuals, combo 2's value
                ' picks the name: "2" uses NYago, "1" the representative name, and "3" both joined
                ' by a line break (Yago "A" and name "B" give "A", newline, "B"). Any other value
                ' uses NKomonsakiName.
                If komonsakiRow.HojinKojinKbn = False Then
                    '○法人の場合　納税者名称を取込
                    txtShainName.DBValue = komonsakiRow.NKomonsakiName
                Else
                    '○個人の場合
                    If "2".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString()) Then
                        '納税者名称を取得
                        txtShainName.DBValue = komonsakiRow.NYago
                    ElseIf "1".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString()) Then
                        '納税者代表者を取得
                        txtShainName.DBValue = komonsakiRow.NDaihyoshaName
                    ElseIf "3".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString()) Then
                        '屋号 + 代表者名を取得
                        txtShainName.DBValue = komonsakiRow.NYago + vbNewLine + komonsakiRow.NDaihyoshaName
                    Else
                        '納税者名称を取得
                        txtShainName.DBValue = komonsakiRow.NKomonsakiName
                    End If
                End If
            End If

            '住所１
            If Not .IsNofushoAddress1KbnNull AndAlso .NofushoAddress1Kbn = True Then
                '納付書用時個別設定フラグが1の場合は、納付書用設定欄に手入力された数値を反映する
                UIUtil.SetResultTextState(txtAddress1, UIUtil.TextState.Athena)
                txtAddress1.DBValue = .NNofushoAddress1
            Else
                '納付書用時個別設定フラグが0の場合は、取込値を反映する
                'データ復元の為、データ汚れする前のコードにもどす
                UIUtil.SetResultTextState(txtAddress1, UIUtil.TextState.Overwrite)
                ' For individuals, a combo 1 value of "1" selects the representative's address;
                ' any other value takes NAddress1, the same column used for corporations. The zip
                ' and phone blocks below make the same choice.
                If komonsakiRow.HojinKojinKbn = False Then
                    '○法人の場合　１に納税者の会社住所を取込
                    txtAddress1.DBValue = komonsakiRow.NAddress1
                Else
                    '○個人の場合
                    If Not "1".Equals(cboNofushoInyoDataKbn1.SelectedItem.Value.ToString()) Then
                        '１に納税者の個人住所を取込
                        txtAddress1.DBValue = komonsakiRow.NAddress1
                    Else
                        '１に納税者の代表者住所を取込
                        txtAddress1.DBValue = komonsakiRow.NDaihyoshaAddress1
                    End If
                End If
            End If

            '住所２
            If Not .IsNofushoAddress2KbnNull AndAlso .NofushoAddress2Kbn = True Then
                '納付書用時個別設定フラグが1の場合は、納付書用設定欄に手入力された数値を反映する
                UIUtil.SetResultTextState(txtAddress2, UIUtil.TextState.Athena)
                txtAddress2.DBValue = .NNofushoAddress2
            Else
                '納付書用時個別設定フラグが0の場合は、取込値を反映する
                'データ復元の為、データ汚れする前のコードにもどす
                UIUtil.SetResultTextState(txtAddress2, UIUtil.TextState.Overwrite)
                ' Same selection as address 1, using the second-line columns.
                If komonsakiRow.HojinKojinKbn = False Then
                    '○法人の場合　会社住所２を取込
                    txtAddress2.DBValue = komonsakiRow.NAddress2
                Else
                    '○個人の場合
                    If Not "1".Equals(cboNofushoInyoDataKbn1.SelectedItem.Value.ToString()) Then
                        '○自宅住所を会社住所２として取込
                        txtAddress2.DBValue = komonsakiRow.NAddress2
                    Else
                        '○代表者住所をセット
                        txtAddress2.DBValue = komonsakiRow.NDaihyoshaAddress2
                    End If
                End If
            End If

            '郵便番号
            Me.txtYubinNumber.Clear()
            ' The zip box is cleared first because every branch below assigns only when its source
            ' is non-null and non-blank after trimming. Without the Clear, an earlier zip would
            ' stay on screen.
            If Not .IsNofushoZipcodeKbnNull AndAlso .NofushoZipcodeKbn = True Then
                '納付書用時個別設定フラグが1の場合は、納付書用設定欄に手入力された数値を反映する
                UIUtil.SetResultTextState(txtYubinNumber, UIUtil.TextState.Athena)
                ' A stored zip that is null, empty or only spaces leaves the box blank, even with
                ' the manual flag set.
                If Not .IsNofushoZipcodeNull AndAlso .NofushoZipcode.Trim().Length <> 0 Then
                    Me.txtYubinNumber.Text = .NofushoZipcode
                End If
            Else
                '納付書用時個別設定フラグが0の場合は、取込値を反映する
                'データ復元の為、データ汚れする前のコードにもどす
                UIUtil.SetResultTextState(txtYubinNumber, UIUtil.TextState.Overwrite)
                If komonsakiRow.HojinKojinKbn = False Then
                    '●法人の場合　納税者の会社の郵便番号を取込
                    If Not komonsakiRow.IsZipCodeNull AndAlso komonsakiRow.ZipCode.Trim().Length <> 0 Then
                        Me.txtYubinNumber.Text = komonsakiRow.ZipCode
                    End If
                Else
                    '○個人の場合
                    If Not "1".Equals(cboNofushoInyoDataKbn1.SelectedItem.Value.ToString()) Then
                        '納税者の個人の郵便番号を取込
                        If Not komonsakiRow.IsZipCodeNull AndAlso komonsakiRow.ZipCode.Trim().Length <> 0 Then
                            Me.txtYubinNumber.Text = komonsakiRow.ZipCode
                        End If
                    Else
                        '納税者の代表者の郵便番号を取込
                        If Not komonsakiRow.IsDaihyoshaZipCodeNull AndAlso komonsakiRow.DaihyoshaZipCode.Trim().Length <> 0 Then
                            Me.txtYubinNumber.Text = komonsakiRow.DaihyoshaZipCode
                        End If
                    End If
                End If
            End If

            '電話番号
            If Not .IsNofushoTelKbnNull AndAlso .NofushoTelKbn = True Then
                '納付書用時個別設定フラグが1の場合は、納付書用設定欄に手入力された数値を反映する
                UIUtil.SetResultTextState(txtTel, UIUtil.TextState.Athena)
                ' The phone box is not cleared beforehand, so when the chosen source column is
                ' null, txtTel keeps whatever it already held.
                If Not .IsNofushoTelNull Then
                    Me.txtTel.DBValue = .NofushoTel
                End If
            Else
                '納付書用時個別設定フラグが0の場合は、取込値を反映する
                'データ復元の為、データ汚れする前のコードにもどす
                UIUtil.SetResultTextState(txtTel, UIUtil.TextState.Overwrite)
                If komonsakiRow.HojinKojinKbn = False Then
                    '○法人の場合　納税者の電話１
                    If Not komonsakiRow.IsTel1Null Then
                        ' Imported numbers pass through UIUtil.SetTelText before assignment, while
                        ' the manually stored NofushoTel above is assigned as it is.
                        Me.txtTel.DBValue = UIUtil.SetTelText(komonsakiRow.Tel1)
                    End If
                Else
                    '○個人の場合
                    If Not "1".Equals(cboNofushoInyoDataKbn1.SelectedItem.Value.ToString()) Then
                        '納税者の個人の電話１を取込
                        If Not komonsakiRow.IsTel1Null Then
                            Me.txtTel.DBValue = UIUtil.SetTelText(komonsakiRow.Tel1)
                        End If
                    Else
                        '納税者の代表者の電話を取込
                        If Not komonsakiRow.IsDaihyoshaTelNull Then
                            Me.txtTel.DBValue = UIUtil.SetTelText(komonsakiRow.DaihyoshaTel)
                        End If
                    End If
                End If
            End If

        End With

        ' The area is hidden first so that only the branches below can show it; when the month
        ' check fails it stays hidden.
        Me.SetVisibleMiseisanArea(False) '未生産額エリアを非表示に設定しておく

        '作成年月の指定月と集計区間（到）の指定年月が合致するかどうかをチェックする
        If IsMatchMiseisanGakuMonth() Then
            ' With NofushoMiseisanGakuKbn true, the area is shown whatever the amount. Otherwise
            ' an amount of 0 keeps it hidden and, for example, 1500 shows it.
            txtMiseisan.DBValue = basicRow.NofushoMiseisanGaku '未生産額
            If basicRow.NofushoMiseisanGakuKbn Then
                UIUtil.SetResultTextState(txtMiseisan, UIUtil.TextState.Athena)
                SetVisibleMiseisanArea(True)
            Else
                UIUtil.SetResultTextState(txtMiseisan, UIUtil.TextState.Overwrite)
                If 0 < basicRow.NofushoMiseisanGaku Then
                    '数値が入っている場合のみエリアを表示する
                    SetVisibleMiseisanArea(True)
                End If
            End If
        End If

        '前年未生産額
        txtZenMiseisan.DBValue = basicRow.NofushoZennenMiseisanGaku
        '作成年月の指定月と集計区間（到）の指定年月が合致するかどうかをチェックする
        If Me.IsZenNenMatchMiseisanGakuMonth() Then
            ' The previous-year amount was already written to txtZenMiseisan above, so the box
            ' holds it even while hidden. The area shows only when the month check passes and the
            ' amount is above 0.
            If 0 < basicRow.NofushoZennenMiseisanGaku Then
                '数値が入っている場合のみエリアを表示する
                Me.SetVisibleZenNenMiseisanArea(True)
            Else
                Me.SetVisibleZenNenMiseisanArea(False)
            End If
        Else
            Me.SetVisibleZenNenMiseisanArea(False)
        End If
    End Sub

    ''' <summary>
    ''' 連動時にデータのセットを行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataRendo()
        '提出先情報を取得する
        Dim komonsakiRow As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow
        ' Uses the same empty-table fallback as load. SetDataRendo touches no text states and
        ' never reads basicRow, so stored manual values play no part here.
        With ParentNofushoResultData.KomonsakiInfoData
            If .M_CmmKomonsakiInfo.Count <= 0 Then
                komonsakiRow = .M_CmmKomonsakiInfo.NewM_CmmKomonsakiInfoRow()
            Else
                komonsakiRow = .M_CmmKomonsakiInfo.Item(0)
            End If
        End With

        'アクティブコントロールがフォーカスを持っていた場合、該当項目のみデータセットを行う
        If Me.ActiveControl Is txtJigyoNendo AndAlso Not txtJigyoNendo.IsOverWrite Then
            '納付事業年度を取得する
            '集計区間（到）の値が1月(1)・2月(2)・3月(3)の場合、当年-1を取得
            Select Case NullReplace.NInt(cboShukeiKknTo.DBValue)
                ' Same month rule as on load: 1 to 3 give the business year minus one.
                Case 1, 2, 3
                    txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(Me.ParentNofushoInputForm.UserContext, 0) - 1
                Case Else
                    txtJigyoNendo.DBValue = NkyCommon.GetJigyouNendo(Me.ParentNofushoInputForm.UserContext, 0)
            End Select
        End If

        '１行目
        '税務署名称
        If Me.ActiveControl Is txtZeimushoName AndAlso Not txtZeimushoName.IsOverWrite Then
            '納付書用時個別設定フラグが0の場合は、取込値を反映する
            txtZeimushoName.Text = Framework.Library.Strings.MidB(komonsakiRow.TeishutsusakiZeimushoName, 1, 10)
        End If
        '整理コード
        If Me.ActiveControl Is txtNofushoNumber AndAlso Not txtNofushoNumber.IsOverWrite Then
            '納付書用時個別設定フラグが0の場合は、取込値を反映する
            txtNofushoNumber.DBValue = komonsakiRow.NSeiriCode
        End If
        '氏名
        If Me.ActiveControl Is txtShainName AndAlso Not txtShainName.IsOverWrite Then
            '代表者の個別設定フラグが0の場合は、取込値を反映する

            'データ復元の為、データ汚れする前のコードにもどす
            If komonsakiRow.HojinKojinKbn = False Then
                '○法人の場合　納税者名称を取込
                txtShainName.DBValue = komonsakiRow.NKomonsakiName
            Else
                '○個人の場合
                If "2".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString()) Then
                    '納税者名称を取得
                    txtShainName.DBValue = komonsakiRow.NYago
                ElseIf "1".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString()) Then
                    '納税者代表者を取得
                    txtShainName.DBValue = komonsakiRow.NDaihyoshaName
                ElseIf "3".Equals(cboNofushoInyoDataKbn2.SelectedItem.Value.ToString()) Then
                    '屋号 + 代表者名を取得
                    txtShainName.DBValue = komonsakiRow.Yago + vbNewLine + komonsakiRow.DaihyoshaName
                Else
                    '納税者名称を取得
                    txtShainName.DBValue = komonsakiRow.NKomonsakiName
                End If
            End If
        End If
        '住所１
        If Me.ActiveControl Is txtAddress1 AndAlso Not txtAddress1.IsOverWrite Then
            '納付書用時個別設定フラグが0の場合は、取込値を反映する
            'データ復元の為、データ汚れする前のコードにもどす
            If komonsakiRow.HojinKojinKbn = False Then
                '○法人の場合　１に納税者の会社住所を取込
                txtAddress1.DBValue = komonsakiRow.NAddress1
            Else
                '○個人の場合
                Dim XAddressKbn As String = "1"
                ' Unlike load, this test compares combo 1's SelectedIndex, turned into a string,
                ' with "1". The representative address is therefore chosen by the position of the
                ' selected entry (the second one), not by its value.
                If XAddressKbn.Equals(cboNofushoInyoDataKbn1.SelectedIndex.ToString()) = False Then
                    '１に納税者の個人住所を取込
                    txtAddress1.DBValue = komonsakiRow.NAddress1
                Else
                    '１に納税者の代表者住所を取込
                    txtAddress1.DBValue = komonsakiRow.NDaihyoshaAddress1
                End If
            End If
        End If
        '住所２
        If Me.ActiveControl Is txtAddress2 AndAlso Not txtAddress2.IsOverWrite Then
            '納付書用時個別設定フラグが0の場合は、取込値を反映する
            'データ復元の為、データ汚れする前のコードにもどす
            If komonsakiRow.HojinKojinKbn = False Then
                '○法人の場合　会社住所２を取込
                txtAddress2.DBValue = komonsakiRow.NAddress2
            Else
                '○個人の場合
                Dim XAddressKbn As String = "1"
                ' Same index-based choice as address 1, for the second address line.
                If XAddressKbn.Equals(cboNofushoInyoDataKbn1.SelectedIndex.ToString()) = False Then
                    '○自宅住所を会社住所２として取込
                    txtAddress2.DBValue = komonsakiRow.NAddress2
                Else
                    '○代表者住所をセット
                    txtAddress2.DBValue = komonsakiRow.NDaihyoshaAddress2
                End If
            End If
        End If
        '郵便番号
        If Me.ActiveControl Is txtYubinNumber AndAlso Not txtYubinNumber.IsOverWrite Then
            '納付書用時個別設定フラグが0の場合は、取込値を反映する
            Me.txtYubinNumber.Clear()
            'データ復元の為、データ汚れする前のコードにもどす
            If komonsakiRow.HojinKojinKbn = False Then
                '●法人の場合　納税者の会社の郵便番号を取込
                If Not komonsakiRow.IsZipCodeNull AndAlso komonsakiRow.ZipCode.Trim().Length <> 0 Then
                    Me.txtYubinNumber.Text = komonsakiRow.ZipCode
                End If
            Else
                '○個人の場合
                Dim XAddressKbn As String = "1"
                ' Index 1 of combo 1 selects the representative's zip; any other index takes
                ' ZipCode.
                If XAddressKbn.Equals(cboNofushoInyoDataKbn1.SelectedIndex.ToString()) = False Then
                    '納税者の個人の郵便番号を取込
                    If Not komonsakiRow.IsZipCodeNull AndAlso komonsakiRow.ZipCode.Trim().Length <> 0 Then
                        Me.txtYubinNumber.Text = komonsakiRow.ZipCode
                    End If
                Else
                    '納税者の代表者の郵便番号を取込
                    If Not komonsakiRow.IsDaihyoshaZipCodeNull AndAlso komonsakiRow.DaihyoshaZipCode.Trim().Length <> 0 Then
                        Me.txtYubinNumber.Text = komonsakiRow.DaihyoshaZipCode
                    End If
                End If
            End If
        End If
        '電話番号
        If Me.ActiveControl Is txtTel AndAlso Not txtTel.IsOverWrite Then
            '納付書用時個別設定フラグが0の場合は、取込値を反映する
            'データ復元の為、データ汚れする前のコードにもどす
            If komonsakiRow.HojinKojinKbn = False Then
                '○法人の場合　納税者の電話１
                If Not komonsakiRow.IsTel1Null Then
                    Me.txtTel.DBValue = UIUtil.SetTelText(komonsakiRow.Tel1)
                End If
            Else
                '○個人の場合
                Dim XAddressKbn As String = "1"
                ' The same index test as the address blocks picks between Tel1 and DaihyoshaTel,
                ' each formatted through UIUtil.SetTelText.
                If XAddressKbn.Equals(cboNofushoInyoDataKbn1.SelectedIndex.ToString()) = False Then
                    '納税者の個人の電話１を取込
                    If Not komonsakiRow.IsTel1Null Then
                        Me.txtTel.DBValue = UIUtil.SetTelText(komonsakiRow.Tel1)
                    End If
                Else
                    '納税者の代表者の電話を取込
                    If Not komonsakiRow.IsDaihyoshaTelNull Then
                        Me.txtTel.DBValue = UIUtil.SetTelText(komonsakiRow.DaihyoshaTel)
                    End If
                End If
            End If
        End If

    End Sub

#End Region

End Class
