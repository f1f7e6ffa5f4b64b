' Fills the employee Jyuminzei page from data sets held by the parent input form. InitGamen takes
' the employee, Jyuminzei, Shichoson and basic-info sets from the parent. It keeps deep copies of
' the employee and Jyuminzei sets as the initial state, and stores the live sets and their first
' rows in class fields shared with the rest of the page. It then resolves Shichoson names for the
' current and the After6 codes and sets the choshu option through its click handler. Last, it
' writes the amount fields and records the shown amounts and the selected employee option as
' baseline values.
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.BaseGrid
Imports GrapeCity.Win.MultiRow

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region "初期化[InitGamen]"
    ''' <summary>
    ''' Runs once per load of this page and only reads the parent's data. The row fields it leaves
    ''' behind (syainRow, jyuminzeiRow, shichosonRow) are the After6-side rows by the end, because
    ''' the second lookup overwrites the first.
    ''' </summary>
    Private Sub InitGamen()
        ' The page must be hosted in frmNkyShainInfoInput. Any other parent makes the CType throw
        ' before anything is shown.
        With CType(ParentForm, frmNkyShainInfoInput)
            'データコピー
            Dim shainInfoData As New NkyShainInfoData
            ' The New instance is replaced at once, so shainInfoData refers to the parent's data
            ' set itself, not a copy.
            shainInfoData = .NkyShainInfoInputData.NkyShainInfoData
            '-- 社員の情報を入れる
            dtShainInfoData = .NkyShainInfoInputData.NkyShainInfoData
            '初期表示
            m_InitialShainInfoData = CType(dtShainInfoData.Copy(), NkyShainInfoData)
            ' Same pattern for the Jyuminzei set: the live reference goes to the field and a deep
            ' copy to the initial snapshot.
            dtShainJyuminZeiShainData = .NkyShainInfoInputData.NkyShainJyuminzeiData
            '初期表示
            m_InitialShainJyuminZeiData = CType(dtShainJyuminZeiShainData.Copy(), NkyShainJyuminzeiData)
            ' Only read here, to resolve names for the two Shichoson codes.
            dtShichosonData = .NkyShainInfoInputData.NkyShichosonData
            'データコピー
            dtNkyShainInfoList = .NkyShainInfoInputData.ShainInfoInputData
            'データコピー
            nkyBasicInfo = .NkyShainInfoInputData.NkyBasicInfoData
            'データコピー
            shainStates = .shainStatus
            ' Select with an empty filter returns every row of the table, so these arrays hold all
            ' employee and Jyuminzei rows, and only element 0 is used below.
            syainRows = dtShainInfoData.M_NkyShainInfo.Select(String.Empty)
            jyuminZeiRows = dtShainJyuminZeiShainData.M_NkyShainJyuminzei.Select(String.Empty)
            ' Cleared first so that a blank current code leaves no name from an earlier load in
            ' the field.
            shichosonRow = Nothing

            '-- 初期化

            txtShainCode.Text = NStr(shainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("ShainCode")).TrimEnd
            lblShainName.Text = NStr(shainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("ShainName")).TrimEnd
            lblBukaName.Text = .GetBukaName(NStr(shainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("BukaCode")).TrimEnd)

            ' Writes the same three header values again from dtShainInfoData.
            txtShainCode.Text = NStr(dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("ShainCode")).TrimEnd
            lblShainName.Text = NStr(dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("ShainName")).TrimEnd
            lblBukaName.Text = .GetBukaName(NStr(dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("BukaCode")).TrimEnd)


            ' Guards only the combo boxes; the header lines above have already required a row.
            If syainRows.Length > 0 Then
                syainRow = CType(syainRows(0), Data.NkyShainInfoData.M_NkyShainInfoRow)
                txtShainCode.DBValue = NStr(syainRow.ShainCode).TrimEnd
                ' Maps the stored code to combo order: "1" selects index 0, "2" index 1 and "0"
                ' index 2. Any other value leaves the current selection as it was.
                Select Case NStr(syainRow.ZeigakuhyoKbn).TrimEnd

                Case "0" : cboZeigakuhyoKbn.SelectedIndex = 2
                Case "1" : cboZeigakuhyoKbn.SelectedIndex = 0
                Case "2" : cboZeigakuhyoKbn.SelectedIndex = 1

                End Select
                ' FindStringExact returns -1 when no item text matches the stored value exactly.
                cboKisetsuHiyatoiKbn.SelectedIndex = cboKisetsuHiyatoiKbn.FindStringExact(syainRow.KisetsuHiyatoiKbn)
            End If


            ' First lookup resolves the name for the current ShichosonCode.
            If jyuminZeiRows.Length > 0 Then
                jyuminzeiRow = CType(jyuminZeiRows(0), Data.NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow)
                If String.Empty.Equals(NStr(jyuminzeiRow.ShichosonCode).TrimEnd) = False Then
                    ' Single quotes are doubled because DataTable.Select parses the filter as an
                    ' expression. A code such as A'B becomes ShichosonCode = 'A''B'.
                    whereSql = ("ShichosonCode = '" + NStr(jyuminzeiRow.ShichosonCode).Replace("'", "''") + "' ")
                    shichosonRows = dtShichosonData.M_NkyShichoson.Select(whereSql, String.Empty)
                    If shichosonRows.Length > 0 Then
                        shichosonRow = CType(shichosonRows(0), Data.NkyShichosonData.M_NkyShichosonRow)
                    Else
                        ' A code with no matching Shichoson row shows a blank name rather than an
                        ' error.
                        shichosonRow = Nothing
                    End If
                End If

            Else
                jyuminzeiRow = Nothing
                shichosonRow = Nothing
            End If

            ' Only the first basic-info row is read. With no rows, "0" is used as the default.
            If nkyBasicInfo.Tables(0).Rows.Count > 0 Then
                Dim basicInfoRow As Data.NkyBasicInfoData.M_NkyBasicInfoRow = CType(nkyBasicInfo.Tables(0).Rows(0), Data.NkyBasicInfoData.M_NkyBasicInfoRow)
                syaYinNyuyokuKodoHosiki = NStr(basicInfoRow.NShainKbn).TrimEnd
            Else
                syaYinNyuyokuKodoHosiki = "0"
            End If

            ' Each field gets DBNull when its source row is missing, so the control shows empty
            ' instead of a stale value.
            If jyuminzeiRow IsNot Nothing Then txtShichosonCode.DBValue = NStr(jyuminzeiRow.ShichosonCode).TrimEnd Else txtShichosonCode.DBValue = DBNull.Value
            If shichosonRow IsNot Nothing Then txtShichosonName.DBValue = NStr(shichosonRow.ShichosonName).TrimEnd Else txtShichosonName.DBValue = DBNull.Value
            '-- 住民税個人コードセット

            If jyuminzeiRow IsNot Nothing Then txtJyuminzeiKojinCode.DBValue = NStr(jyuminzeiRow.JyuminzeiKojinCode).TrimEnd Else txtJyuminzeiKojinCode.DBValue = DBNull.Value


            '-- 初期表示を設定
            ' 住民税徴収区分

            If jyuminzeiRow IsNot Nothing Then
                ' Calling the click handler directly with Nothing arguments applies the same
                ' screen state a user click would. savedChoshuKbnFlg records which option was
                ' loaded. Any value other than "0" or "1" sets neither option and leaves the flag
                ' unchanged.
                Select Case NStr(jyuminzeiRow.JyuminzeiChoshuKbn).TrimEnd
                    Case "0"    ' Nystemで徴収
                        optJyuminzeiChoshuKbn2.Checked = True
                        optJyuminzeiChoshuKbn2_Click(Nothing, Nothing)
                        savedChoshuKbnFlg = False

                    Case "1"    '市町村で徴収
                        ' SetZeiSiyouText runs before the option is checked and its handler runs.
                        SetZeiSiyouText()
                        optJyuminzeiChoshuKbn1.Checked = True
                        optJyuminzeiChoshuKbn1_Click(Nothing, Nothing)
                        savedChoshuKbnFlg = True

                End Select
            Else
                '現在すべてNysTemで徴収としているため、　市町村で徴収へ変更したため、ブランクセットとする必要有り(2017.08.07)
            End If

            ' Second lookup for ShichosonCodeAfter6. It re-reads the same first Jyuminzei row and
            ' reuses jyuminzeiRow and shichosonRow.
            If jyuminZeiRows.Length > 0 Then
                jyuminzeiRow = CType(jyuminZeiRows(0), Data.NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow)
                If String.Empty.Equals(NStr(jyuminzeiRow.ShichosonCodeAfter6).TrimEnd) = False Then
                    whereSql = ("ShichosonCode = '" + NStr(jyuminzeiRow.ShichosonCodeAfter6).Replace("'", "''") + "' ")
                    shichosonRows = dtShichosonData.M_NkyShichoson.Select(whereSql, String.Empty)
                    If shichosonRows.Length > 0 Then
                        shichosonRow = CType(shichosonRows(0), Data.NkyShichosonData.M_NkyShichosonRow)
                    Else
                        shichosonRow = Nothing
                    End If
                Else
                    ' Unlike the first lookup, a blank code must reset shichosonRow here.
                    ' Otherwise the current Shichoson name from the first lookup would appear as
                    ' the After6 name.
                    shichosonRow = Nothing
                End If
            Else
                jyuminzeiRow = Nothing
                shichosonRow = Nothing
            End If

            ' With no Jyuminzei row the checkbox is left in whatever state it already had.
            If jyuminzeiRow IsNot Nothing Then chkShichosonCodeChangeKbn.Checked = NBool(jyuminzeiRow.NShichosonCodeChangeKbn)
            If jyuminzeiRow IsNot Nothing Then txtShichosonCodeAfter6.DBValue = NStr(jyuminzeiRow.ShichosonCodeAfter6).TrimEnd Else txtShichosonCodeAfter6.DBValue = DBNull.Value
            If shichosonRow IsNot Nothing Then txtShichosonNameAfter6.DBValue = NStr(shichosonRow.ShichosonName).TrimEnd Else txtShichosonNameAfter6.DBValue = DBNull.Value
            If jyuminzeiRow IsNot Nothing Then txtJyuminzeiKojinCodeAfter6.DBValue = NStr(jyuminzeiRow.JyuminzeiKojinCodeAfter6).TrimEnd Else txtJyuminzeiKojinCodeAfter6.DBValue = DBNull.Value
            ' The addresses again rely on the first employee row existing.
            txtJusho1.Text = NStr(dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("Address1")).TrimEnd
            txtJusho2.Text = NStr(dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("Address2")).TrimEnd

            ' Both address labels are shown only when the loaded choshu value was "1". If the
            ' value was neither "0" nor "1", the flag keeps its prior value.
            If savedChoshuKbnFlg = True Then
                lblJushochui1.Visible = True
                lblJushochui2.Visible = True
            Else
                lblJushochui1.Visible = False
                lblJushochui2.Visible = False
            End If
            ' Stays 0 when there is no Jyuminzei row, so the count field then shows zero.
            Dim tmpJyuminzeiYokuCount As Decimal = 0


            If jyuminzeiRow IsNot Nothing Then
                ' Blank test is on the string form, and non-blank values are formatted with
                ' grouping and at least one digit. For example, 12345 becomes "12,345" and 0
                ' becomes "0".
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei1).TrimEnd) Then txtJyuminzei1.DBValue = DBNull.Value Else txtJyuminzei1.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei1), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei2).TrimEnd) Then txtJyuminzei2.DBValue = DBNull.Value Else txtJyuminzei2.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei2), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei3).TrimEnd) Then txtJyuminzei3.DBValue = DBNull.Value Else txtJyuminzei3.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei3), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei4).TrimEnd) Then txtJyuminzei4.DBValue = DBNull.Value Else txtJyuminzei4.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei4), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei5).TrimEnd) Then txtJyuminzei5.DBValue = DBNull.Value Else txtJyuminzei5.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei5), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei6).TrimEnd) Then txtJyuminzei6.DBValue = DBNull.Value Else txtJyuminzei6.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei6), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei7).TrimEnd) Then txtJyuminzei7.DBValue = DBNull.Value Else txtJyuminzei7.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei7), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei8).TrimEnd) Then txtJyuminzei8.DBValue = DBNull.Value Else txtJyuminzei8.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei8), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei9).TrimEnd) Then txtJyuminzei9.DBValue = DBNull.Value Else txtJyuminzei9.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei9), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei10).TrimEnd) Then txtJyuminzei10.DBValue = DBNull.Value Else txtJyuminzei10.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei10), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei11).TrimEnd) Then txtJyuminzei11.DBValue = DBNull.Value Else txtJyuminzei11.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei11), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei12).TrimEnd) Then txtJyuminzei12.DBValue = DBNull.Value Else txtJyuminzei12.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")

                ' All five Yoku fields take their value from NJyuminzei12, not from separate
                ' columns.
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei12).TrimEnd) Then txtJyuminzeiYoku1.DBValue = DBNull.Value Else txtJyuminzeiYoku1.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei12).TrimEnd) Then txtJyuminzeiYoku2.DBValue = DBNull.Value Else txtJyuminzeiYoku2.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei12).TrimEnd) Then txtJyuminzeiYoku3.DBValue = DBNull.Value Else txtJyuminzeiYoku3.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei12).TrimEnd) Then txtJyuminzeiYoku4.DBValue = DBNull.Value Else txtJyuminzeiYoku4.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                If String.Empty.Equals(NStr(jyuminzeiRow.NJyuminzei12).TrimEnd) Then txtJyuminzeiYoku5.DBValue = DBNull.Value Else txtJyuminzeiYoku5.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")

                ' Sums Jyuminzei6 through Jyuminzei11 once each plus Jyuminzei12 six times. For
                ' example, six values of 1000 and a 12 value of 1100 give 6000 + 6600 = 12600.
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei6
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei7
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei8
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei9
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei10
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei11
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei12
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei12
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei12
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei12
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei12
                tmpJyuminzeiYokuCount = tmpJyuminzeiYokuCount + jyuminzeiRow.Jyuminzei12

                ' 特別徴収区分
                jyuminzei2Kbn = SetFlg(jyuminzeiRow.Jyuminzei2Kbn)
                ' Each flag is stored twice: converted by SetFlg into a page field, and passed
                ' as-is to the text box's IsOverWrite. Items 1, 6 and 7 get neither.
                txtJyuminzei2.IsOverWrite = jyuminzeiRow.Jyuminzei2Kbn
                jyuminzei3Kbn = SetFlg(jyuminzeiRow.Jyuminzei3Kbn)
                txtJyuminzei3.IsOverWrite = jyuminzeiRow.Jyuminzei3Kbn
                jyuminzei4Kbn = SetFlg(jyuminzeiRow.Jyuminzei4Kbn)
                txtJyuminzei4.IsOverWrite = jyuminzeiRow.Jyuminzei4Kbn
                jyuminzei5Kbn = SetFlg(jyuminzeiRow.Jyuminzei5Kbn)
                txtJyuminzei5.IsOverWrite = jyuminzeiRow.Jyuminzei5Kbn
                jyuminzei8Kbn = SetFlg(jyuminzeiRow.Jyuminzei8Kbn)
                txtJyuminzei8.IsOverWrite = jyuminzeiRow.Jyuminzei8Kbn
                jyuminzei9Kbn = SetFlg(jyuminzeiRow.Jyuminzei9Kbn)
                txtJyuminzei9.IsOverWrite = jyuminzeiRow.Jyuminzei9Kbn
                jyuminzei10Kbn = SetFlg(jyuminzeiRow.Jyuminzei10Kbn)
                txtJyuminzei10.IsOverWrite = jyuminzeiRow.Jyuminzei10Kbn
                jyuminzei11Kbn = SetFlg(jyuminzeiRow.Jyuminzei11Kbn)
                txtJyuminzei11.IsOverWrite = jyuminzeiRow.Jyuminzei11Kbn
                jyuminzei12Kbn = SetFlg(jyuminzeiRow.Jyuminzei12Kbn)
                txtJyuminzei12.IsOverWrite = jyuminzeiRow.Jyuminzei12Kbn
            Else
                ' With no Jyuminzei row every amount field is cleared, including 6 and 7, and no
                ' override flags are touched.
                txtJyuminzei1.DBValue = DBNull.Value
                txtJyuminzei2.DBValue = DBNull.Value
                txtJyuminzei3.DBValue = DBNull.Value
                txtJyuminzei4.DBValue = DBNull.Value
                txtJyuminzei5.DBValue = DBNull.Value
                txtJyuminzei6.DBValue = DBNull.Value
                txtJyuminzei7.DBValue = DBNull.Value
                txtJyuminzei8.DBValue = DBNull.Value
                txtJyuminzei9.DBValue = DBNull.Value
                txtJyuminzei10.DBValue = DBNull.Value
                txtJyuminzei11.DBValue = DBNull.Value
                txtJyuminzei12.DBValue = DBNull.Value

                txtJyuminzeiYoku1.DBValue = DBNull.Value
                txtJyuminzeiYoku2.DBValue = DBNull.Value
                txtJyuminzeiYoku3.DBValue = DBNull.Value
                txtJyuminzeiYoku4.DBValue = DBNull.Value
                txtJyuminzeiYoku5.DBValue = DBNull.Value
            End If
            ' No number format is applied to the count, unlike the individual amount fields.
            txtJyuminzeiYokuCount.DBValue = NStr(tmpJyuminzeiYokuCount).TrimEnd

            ' Captured after formatting, so these hold the displayed text, such as "12,345". Any
            ' comparison against them must use that same form.
            jyuminzei1Val = NStr(txtJyuminzei1.DBValue).TrimEnd
            jyuminzei2Val = NStr(txtJyuminzei2.DBValue).TrimEnd
            jyuminzei3Val = NStr(txtJyuminzei3.DBValue).TrimEnd
            jyuminzei4Val = NStr(txtJyuminzei4.DBValue).TrimEnd
            jyuminzei5Val = NStr(txtJyuminzei5.DBValue).TrimEnd
            jyuminzei6Val = NStr(txtJyuminzei6.DBValue).TrimEnd
            jyuminzei7Val = NStr(txtJyuminzei7.DBValue).TrimEnd
            jyuminzei8Val = NStr(txtJyuminzei8.DBValue).TrimEnd
            jyuminzei9Val = NStr(txtJyuminzei9.DBValue).TrimEnd
            jyuminzei10Val = NStr(txtJyuminzei10.DBValue).TrimEnd
            jyuminzei11Val = NStr(txtJyuminzei11.DBValue).TrimEnd
            jyuminzei12Val = NStr(txtJyuminzei12.DBValue).TrimEnd

            ' Checked in order, so if several options were checked the last one wins. If none is
            ' checked, oldShainSentaku keeps its earlier value.
            If optShainSentaku1.Checked = True Then
                oldShainSentaku = STR_SHAINALL
            End If
            If optShainSentaku2.Checked = True Then
                oldShainSentaku = STR_SHAINZAISYOKU
            End If
            If optShainSentaku3.Checked = True Then
                oldShainSentaku = STR_SHAINTAISYOKU
            End If

        End With

    End Sub
#End Region

End Class
