' Fills the employee tax-information page from data held by its parent input form and records the
' starting values that later change checks compare against. InitData pulls the employee,
' resident-tax, municipality and basic-info data sets from the parent and picks the employee's
' rows by KanriID. It then writes the header fields, tax-table and seasonal selections, the
' municipality and personal codes for both the current and the after-June settings, and twelve
' monthly resident-tax amounts. Both municipality lookups share the shichosonRow field, so each
' name must be shown before the next lookup replaces it. Finally it saves the displayed amounts
' and the employee-selection option for later comparison.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Nky.Data
Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase

#Region "メソッド"
#Region "社員情報の初期化"
    ''' <summary>
    ''' 社員情報の初期化
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2012/08/31
    ''' 新規作成
    ''' </history>
    Private Sub InitData()

        ' The local shadows the ParentForm property; the implicit conversion throws
        ' InvalidCastException if the parent is not a frmNkyShainInfoInput.
        Dim ParentForm As frmNkyShainInfoInput = Me.ParentForm

        '社員情報データ
        Me.dtShainInfoData = ParentForm.NkyShainInfoInputData.NkyShainInfoData
        '初期データ比較用に保持
        Me.m_InitialShainInfoData = Me.dtShainInfoData.Copy
        ' This value is replaced further down from the basic-info row, or with "0" when that table
        ' has no rows.
        Me.syaYinNyuyokuKodoHosiki = ParentForm.GetSyaYinNyuyokuKodoHosiki
        '社員住民税情報データ
        Me.dtShainJyuminZeiShainData = ParentForm.NkyShainInfoInputData.NkyShainJyuminzeiData
        '初期データ比較用に保持
        Me.m_InitialShainJyuminZeiData = Me.dtShainJyuminZeiShainData.Copy
        '市町村データ
        Me.dtShichosonData = ParentForm.NkyShainInfoInputData.NkyShichosonData
        '社員マスター一覧データ
        Me.dtNkyShainInfoList = ParentForm.NkyShainInfoInputData.ShainInfoInputData
        'n.基本情報マスタのデータを取得
        Me.nkyBasicInfo = ParentForm.NkyShainInfoInputData.NkyBasicInfoData
        ' Drives which of the three employee-selection option buttons is checked, and through that
        ' the oldShainSentaku value set at the end.
        Me.shainStates = ParentForm.shainStatus
        ' kanriID is quoted into a DataTable filter expression, and the same whereSql string
        ' selects both the employee and resident-tax rows; it is reused later for municipality
        ' lookups.
        whereSql = "KanriID = '" & kanriID & "' "
        '社員情報Row取得
        Me.syainRows = dtShainInfoData.M_NkyShainInfo.Select(whereSql, String.Empty)
        '住民税情報Row取得
        Me.jyuminZeiRows = dtShainJyuminZeiShainData.M_NkyShainJyuminzei.Select(whereSql, String.Empty)
        '市町村情報Row取得
        Me.shichosonRow = Nothing

        ' These header fields read row 0 of the whole employee table with an empty filter, not the
        ' KanriID row, so the table must hold at least one row or the array index fails.
        Me.txtShainCode.Text = NStr(Me.dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0)("ShainCode")).TrimEnd
        Me.Code = NStr(Me.dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0)("ShainCode")).TrimEnd
        Me.lblShainName.Text = NStr(Me.dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0)("ShainName")).TrimEnd
        ' The department name comes from the parent form's GetBukaName, keyed by the trimmed
        ' BukaCode of that same first row.
        Me.lblBukaName.Text = ParentForm.GetBukaName(NStr(Me.dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0)("BukaCode")).TrimEnd)

        '社員区分
        If syainRows.Length > 0 Then
            ' Only the first row matching KanriID is used; when none match, the code box's DBValue
            ' and both combo boxes keep whatever they held.
            Me.syainRow = DirectCast(Me.syainRows(0), NkyShainInfoData.M_NkyShainInfoRow)
            ' DBValue is set from the KanriID row, while Text above came from the table's first
            ' row.
            Me.txtShainCode.DBValue = NStr(Me.syainRow.ShainCode).TrimEnd
            '税額表区分
            Dim zeigakuhyoKbnStr As String = NStr(Me.syainRow.ZeigakuhyoKbn).TrimEnd
            ' Stored codes map to combo positions out of order: "0" selects index 2, "1" selects
            ' index 0, "2" selects index 1; any other code leaves the selection unchanged.
            If "0".Equals(zeigakuhyoKbnStr) Then
                Me.cboZeigakuhyoKbn.SelectedIndex = 2
            ElseIf "1".Equals(zeigakuhyoKbnStr) Then
                Me.cboZeigakuhyoKbn.SelectedIndex = 0
            ElseIf "2".Equals(zeigakuhyoKbnStr) Then
                Me.cboZeigakuhyoKbn.SelectedIndex = 1
            End If
            '季節日雇区分
            Me.cboKisetsuHiyatoiKbn.SelectedIndex = Me.cboKisetsuHiyatoiKbn.FindStringExact(Me.syainRow.KisetsuHiyatoiKbn, -1, GrapeCity.Win.Input.TargetMember.Value)
        End If

        '住民税契情報
        '基本情報住民税区分（徴収方法）
        If jyuminZeiRows.Length > 0 Then
            ' First pass uses the current municipality code; the name found here is shown before
            ' the second pass reuses shichosonRow for the after-June code.
            jyuminzeiRow = DirectCast(Me.jyuminZeiRows(0), NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow)

            '市町村コード
            If Not String.Empty.Equals(NStr(jyuminzeiRow.ShichosonCode).TrimEnd) Then

                '市町村名称
                whereSql = "ShichosonCode = '" & jyuminzeiRow.ShichosonCode & "' "
                ' The municipality name is looked up by exact code match in the municipality
                ' table; no match leaves shichosonRow Nothing and the name box blank.
                Me.shichosonRows = dtShichosonData.M_NkyShichoson.Select(whereSql, String.Empty)
                If shichosonRows.Length > 0 Then
                    shichosonRow = DirectCast(Me.shichosonRows(0), NkyShichosonData.M_NkyShichosonRow)
                Else
                    shichosonRow = Nothing
                End If
            Else
                ' A blank or space-only code is written back to the row as DBNull so later reads
                ' of ShichosonCode see a null rather than spaces.
                jyuminzeiRow("ShichosonCode") = DBNull.Value
                shichosonRow = Nothing
            End If
        Else
            ' With no resident-tax row, every dependent field below is cleared to DBNull and the
            ' monthly total stays zero.
            jyuminzeiRow = Nothing
            shichosonRow = Nothing
        End If

        '基本情報住民税区分（所在地　）
        If Me.nkyBasicInfo.Tables(0).Rows.Count > 0 Then
            Dim basicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow
            basicInfoRow = DirectCast(Me.nkyBasicInfo.Tables(0).Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)
            ' The trimmed NShainKbn of the first basic-info row replaces the value taken from the
            ' parent form.
            Me.syaYinNyuyokuKodoHosiki = NStr(basicInfoRow.NShainKbn).TrimEnd
        Else
            Me.syaYinNyuyokuKodoHosiki = "0"
        End If

        '社員選択
        If Me.shainStates = 0 Then
            ' 0 and 1 choose the first two options; any other state, negative values included,
            ' falls to the third.
            Me.optShainSentaku1.Checked = True
        ElseIf Me.shainStates = 1 Then
            Me.optShainSentaku2.Checked = True
        Else
            Me.optShainSentaku3.Checked = True
        End If

        '市町村コード
        If Me.jyuminzeiRow IsNot Nothing Then
            Me.txtShichosonCode.DBValue = NStr(Me.jyuminzeiRow.NShichosonCode).TrimEnd
        Else
            Me.txtShichosonCode.DBValue = DBNull.Value
        End If

        '市町村名称
        If Me.shichosonRow IsNot Nothing Then
            Me.txtShichosonName.DBValue = NStr(Me.shichosonRow.NShichosonName).TrimEnd
        Else
            Me.txtShichosonName.DBValue = DBNull.Value
        End If

        '個人コード
        If Me.jyuminzeiRow IsNot Nothing Then
            Me.txtJyuminzeiKojinCode.DBValue = NStr(Me.jyuminzeiRow.NJyuminzeiKojinCode).TrimEnd
        Else
            Me.txtJyuminzeiKojinCode.DBValue = DBNull.Value
        End If

        '徴収方法
        If Me.jyuminzeiRow IsNot Nothing Then
            ' "1" checks option 1 and sets savedChoshuKbnFlg; "0" checks option 2 and clears it;
            ' any other code changes neither button nor flag, so the branch below follows whatever
            ' button state was already there.
            If "0".Equals(NStr(Me.jyuminzeiRow.NJyuminzeiChoshuKbn).TrimEnd) Then
                Me.optJyuminzeiChoshuKbn2.Checked = True
                savedChoshuKbnFlg = False
            ElseIf "1".Equals(NStr(Me.jyuminzeiRow.NJyuminzeiChoshuKbn).TrimEnd) Then
                Me.optJyuminzeiChoshuKbn1.Checked = True
                savedChoshuKbnFlg = True
            End If

            If Me.optJyuminzeiChoshuKbn1.Checked = True Then
                ' SetZeiSiyou is called with True only for option 1; for option 2, SetZeiSiyouText
                ' runs first and then SetZeiSiyou(False).
                Call Me.SetZeiSiyou(True)
            ElseIf Me.optJyuminzeiChoshuKbn2.Checked = True Then
                Call Me.SetZeiSiyouText()
                Call Me.SetZeiSiyou(False)
            End If
        Else
            ' Without a resident-tax row the flag is cleared, so the two address notice labels
            ' further down end up hidden.
            Call Me.SetZeiSiyou(False)
            savedChoshuKbnFlg = False
        End If

        '**************************2017追加
        '2017町村コード
        If jyuminZeiRows.Length > 0 Then
            ' Second pass repeats the lookup for ShichosonCodeAfter6; from here on shichosonRow
            ' refers to the after-June municipality, which is why the current name was written
            ' above first.
            jyuminzeiRow = DirectCast(Me.jyuminZeiRows(0), NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow)

            '市町村コード
            If Not String.Empty.Equals(NStr(jyuminzeiRow.ShichosonCodeAfter6).TrimEnd) Then

                '市町村名称
                whereSql = "ShichosonCode = '" & jyuminzeiRow.ShichosonCodeAfter6 & "' "
                Me.shichosonRows = dtShichosonData.M_NkyShichoson.Select(whereSql, String.Empty)
                If shichosonRows.Length > 0 Then
                    shichosonRow = DirectCast(Me.shichosonRows(0), NkyShichosonData.M_NkyShichosonRow)
                Else
                    shichosonRow = Nothing
                End If
            Else
                ' Same blank normalisation as for the current code, applied to the after-June
                ' column.
                jyuminzeiRow("ShichosonCodeAfter6") = DBNull.Value
                shichosonRow = Nothing
            End If
        Else
            jyuminzeiRow = Nothing
            shichosonRow = Nothing
        End If

        '変更後市町村コード変更区分
        If Me.jyuminzeiRow IsNot Nothing Then
            ' Only set when a row exists; without one the checkbox keeps its prior state.
            Me.chkShichosonCodeChangeKbn.Checked = NBool(Me.jyuminzeiRow.NShichosonCodeChangeKbn)
        End If

        '徴収方法（６月）
        If Me.jyuminzeiRow IsNot Nothing Then
            If NBool(Me.jyuminzeiRow.NShichosonCodeChangeKbn) Then
                ' The stored after-June collection code is used directly as the combo index, e.g.
                ' code 1 selects the second item; when the change flag is off the selection is
                ' cleared with -1.
                Me.cboToneYokunenKbn.SelectedIndex = NInt(Me.jyuminzeiRow.NJyuminzeiChoshuKbnAfter6)
            Else
                Me.cboToneYokunenKbn.SelectedIndex = -1
            End If
        End If

        '変更後市町村コード
        If Me.jyuminzeiRow IsNot Nothing Then
            ' Code and personal code come from the row, while the name below comes from the second
            ' lookup.
            Me.txtShichosonCodeAfter6.DBValue = NStr(Me.jyuminzeiRow.NShichosonCodeAfter6).TrimEnd
        Else
            Me.txtShichosonCodeAfter6.DBValue = DBNull.Value
        End If

        '変更後市町村名
        If Me.shichosonRow IsNot Nothing Then
            ' Nothing here means either no row, a blank after-June code, or a code missing from
            ' the municipality table.
            Me.txtShichosonNameAfter6.DBValue = NStr(Me.shichosonRow.NShichosonName).TrimEnd
        Else
            Me.txtShichosonNameAfter6.DBValue = DBNull.Value
        End If

        '変更後特別徴収個人コード
        If Me.jyuminzeiRow IsNot Nothing Then
            ' Cleared to DBNull only when no resident-tax row was found.
            Me.txtJyuminzeiKojinCodeAfter6.DBValue = NStr(Me.jyuminzeiRow.NJyuminzeiKojinCodeAfter6).TrimEnd
        Else
            Me.txtJyuminzeiKojinCodeAfter6.DBValue = DBNull.Value
        End If

        '国語住所1
        Me.txtJusho1.Text = NStr(dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0)("Address1")).TrimEnd
        '国語住所2
        Me.txtJusho2.Text = NStr(dtShainInfoData.M_NkyShainInfo.Select(String.Empty)(0)("Address2")).TrimEnd


        ' The notice labels follow the collection method read from the row, not the current option
        ' button state.
        If savedChoshuKbnFlg = True Then
            Me.lblJushochui1.Visible = True
            Me.lblJushochui2.Visible = True
        Else
            Me.lblJushochui1.Visible = False
            Me.lblJushochui2.Visible = False
        End If

        ''住民税
        '' 10/11/25　保存した市町村の区分を見てから表示、非表示を切り替える
        Dim jyuminzeiYoku As Decimal = New Decimal(0)
        ' Months 6 and 7 always show their own stored amount; each other month shows its own
        ' amount only when its Kbn flag is True and IsOverWrite is set, otherwise it copies the
        ' box before it. Example: amounts 12000, 9000, 9000... with Jyuminzei2Kbn False and 3Kbn
        ' True show "12,000", "12,000", "9,000".
        If Me.jyuminzeiRow IsNot Nothing Then
            ' The blank test uses Jyuminzei1 while the shown value comes from NJyuminzei1; a blank
            ' amount leaves box 1 empty, and any chained later boxes copy that empty value.
            If String.Empty.Equals(NStr(jyuminzeiRow.Jyuminzei1).TrimEnd) Then
                Me.txtJyuminzei1.DBValue = DBNull.Value
            Else
                ' The "##,###,##0" pattern groups thousands and keeps one zero digit, so 1234567
                ' shows "1,234,567" and 0 shows "0".
                Me.txtJyuminzei1.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei1), "##,###,##0")
            End If

            ' Copying the previous box's DBValue rather than the row value means a chain of False
            ' flags carries month 1's display through months 2 to 5.
            If jyuminzeiRow.Jyuminzei2Kbn = False Then
                Me.txtJyuminzei2.DBValue = Me.txtJyuminzei1.DBValue
                Me.txtJyuminzei2.IsOverWrite = False
            Else
                Me.txtJyuminzei2.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei2), "##,###,##0")
                Me.txtJyuminzei2.IsOverWrite = True
            End If

            If jyuminzeiRow.Jyuminzei3Kbn = False Then
                Me.txtJyuminzei3.DBValue = Me.txtJyuminzei2.DBValue
                Me.txtJyuminzei3.IsOverWrite = False
            Else
                Me.txtJyuminzei3.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei3), "##,###,##0")
                Me.txtJyuminzei3.IsOverWrite = True
            End If

            If jyuminzeiRow.Jyuminzei4Kbn = False Then
                Me.txtJyuminzei4.DBValue = Me.txtJyuminzei3.DBValue
                Me.txtJyuminzei4.IsOverWrite = False
            Else
                Me.txtJyuminzei4.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei4), "##,###,##0")
                Me.txtJyuminzei4.IsOverWrite = True
            End If

            If jyuminzeiRow.Jyuminzei5Kbn = False Then
                Me.txtJyuminzei5.DBValue = Me.txtJyuminzei4.DBValue
                Me.txtJyuminzei5.IsOverWrite = False
            Else
                Me.txtJyuminzei5.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei5), "##,###,##0")
                Me.txtJyuminzei5.IsOverWrite = True
            End If

            ' Months 6 and 7 have no Kbn check and start a fresh chain for months 8 to 12.
            Me.txtJyuminzei6.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei6), "##,###,##0")

            Me.txtJyuminzei7.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei7), "##,###,##0")

            If jyuminzeiRow.Jyuminzei8Kbn = False Then
                ' Month 8 chains from month 7, not from month 5.
                Me.txtJyuminzei8.DBValue = Me.txtJyuminzei7.DBValue
                Me.txtJyuminzei8.IsOverWrite = False
            Else
                Me.txtJyuminzei8.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei8), "##,###,##0")
                Me.txtJyuminzei8.IsOverWrite = True
            End If

            If jyuminzeiRow.Jyuminzei9Kbn = False Then
                Me.txtJyuminzei9.DBValue = Me.txtJyuminzei8.DBValue
                Me.txtJyuminzei9.IsOverWrite = False
            Else
                Me.txtJyuminzei9.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei9), "##,###,##0")
                Me.txtJyuminzei9.IsOverWrite = True
            End If

            If jyuminzeiRow.Jyuminzei10Kbn = False Then
                Me.txtJyuminzei10.DBValue = Me.txtJyuminzei9.DBValue
                Me.txtJyuminzei10.IsOverWrite = False
            Else
                Me.txtJyuminzei10.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei10), "##,###,##0")
                Me.txtJyuminzei10.IsOverWrite = True
            End If

            If jyuminzeiRow.Jyuminzei11Kbn = False Then
                Me.txtJyuminzei11.DBValue = Me.txtJyuminzei10.DBValue
                Me.txtJyuminzei11.IsOverWrite = False
            Else
                Me.txtJyuminzei11.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei11), "##,###,##0")
                Me.txtJyuminzei11.IsOverWrite = True
            End If

            If jyuminzeiRow.Jyuminzei12Kbn = False Then
                Me.txtJyuminzei12.DBValue = Me.txtJyuminzei11.DBValue
                Me.txtJyuminzei12.IsOverWrite = False
            Else
                Me.txtJyuminzei12.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                Me.txtJyuminzei12.IsOverWrite = True
            End If

            ' All five following-year boxes show the month-12 value; when its flag is off they
            ' copy the month-12 box, which may itself be chained from month 11.
            If jyuminzeiRow.Jyuminzei12Kbn = False Then
                Me.txtJyuminzeiYoku1.DBValue = Me.txtJyuminzei12.DBValue
                Me.txtJyuminzeiYoku2.DBValue = Me.txtJyuminzei12.DBValue
                Me.txtJyuminzeiYoku3.DBValue = Me.txtJyuminzei12.DBValue
                Me.txtJyuminzeiYoku4.DBValue = Me.txtJyuminzei12.DBValue
                Me.txtJyuminzeiYoku5.DBValue = Me.txtJyuminzei12.DBValue
            Else
                Me.txtJyuminzeiYoku1.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                Me.txtJyuminzeiYoku2.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                Me.txtJyuminzeiYoku3.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                Me.txtJyuminzeiYoku4.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
                Me.txtJyuminzeiYoku5.DBValue = Format(NDec(jyuminzeiRow.NJyuminzei12), "##,###,##0")
            End If

            ' The total adds months 6 to 11 once and month 12 seven times, straight from the row
            ' fields. Example: 6 to 11 at 1,000 each and 12 at 900 give 6,000 + 6,300 = 12,300.
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei6
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei7
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei8
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei9
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei10
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei11
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei12
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei12
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei12
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei12
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei12
            jyuminzeiYoku = jyuminzeiYoku + jyuminzeiRow.Jyuminzei12

            '10/11/25　保存した市町村の区分を見てから表示、非表示を切り替える
            jyuminzei2Kbn = SetFlg(jyuminzeiRow.Jyuminzei2Kbn)
            ' The flags are converted through SetFlg into form fields; months 1, 6 and 7 have
            ' none, matching the display rules above.
            jyuminzei3Kbn = SetFlg(jyuminzeiRow.Jyuminzei3Kbn)
            jyuminzei4Kbn = SetFlg(jyuminzeiRow.Jyuminzei4Kbn)
            jyuminzei5Kbn = SetFlg(jyuminzeiRow.Jyuminzei5Kbn)
            jyuminzei8Kbn = SetFlg(jyuminzeiRow.Jyuminzei8Kbn)
            jyuminzei9Kbn = SetFlg(jyuminzeiRow.Jyuminzei9Kbn)
            jyuminzei10Kbn = SetFlg(jyuminzeiRow.Jyuminzei10Kbn)
            jyuminzei11Kbn = SetFlg(jyuminzeiRow.Jyuminzei11Kbn)
            jyuminzei12Kbn = SetFlg(jyuminzeiRow.Jyuminzei12Kbn)
        Else
            ' Every monthly and following-year box is cleared so no values from an earlier record
            ' stay visible.
            Me.txtJyuminzei1.DBValue = DBNull.Value
            Me.txtJyuminzei2.DBValue = DBNull.Value
            Me.txtJyuminzei3.DBValue = DBNull.Value
            Me.txtJyuminzei4.DBValue = DBNull.Value
            Me.txtJyuminzei5.DBValue = DBNull.Value
            Me.txtJyuminzei6.DBValue = DBNull.Value
            Me.txtJyuminzei7.DBValue = DBNull.Value
            Me.txtJyuminzei8.DBValue = DBNull.Value
            Me.txtJyuminzei9.DBValue = DBNull.Value
            Me.txtJyuminzei10.DBValue = DBNull.Value
            Me.txtJyuminzei11.DBValue = DBNull.Value
            Me.txtJyuminzei12.DBValue = DBNull.Value
            Me.txtJyuminzeiYoku1.DBValue = DBNull.Value
            Me.txtJyuminzeiYoku2.DBValue = DBNull.Value
            Me.txtJyuminzeiYoku3.DBValue = DBNull.Value
            Me.txtJyuminzeiYoku4.DBValue = DBNull.Value
            Me.txtJyuminzeiYoku5.DBValue = DBNull.Value
        End If

        ' The total is written unformatted as a string, unlike the monthly boxes.
        Me.txtJyuminzeiYokuCount.DBValue = NStr(jyuminzeiYoku).TrimEnd

        'チェックで使用
        Me.jyuminzei1Val = NStr(txtJyuminzei1.DBValue).TrimEnd
        ' These are the trimmed displayed strings, taken after formatting and chaining, so a later
        ' check compares text such as "12,000" rather than raw amounts.
        Me.jyuminzei2Val = NStr(txtJyuminzei2.DBValue).TrimEnd
        Me.jyuminzei3Val = NStr(txtJyuminzei3.DBValue).TrimEnd
        Me.jyuminzei4Val = NStr(txtJyuminzei4.DBValue).TrimEnd
        Me.jyuminzei5Val = NStr(txtJyuminzei5.DBValue).TrimEnd
        Me.jyuminzei6Val = NStr(txtJyuminzei6.DBValue).TrimEnd
        Me.jyuminzei7Val = NStr(txtJyuminzei7.DBValue).TrimEnd
        Me.jyuminzei8Val = NStr(txtJyuminzei8.DBValue).TrimEnd
        Me.jyuminzei9Val = NStr(txtJyuminzei9.DBValue).TrimEnd
        Me.jyuminzei10Val = NStr(txtJyuminzei10.DBValue).TrimEnd
        Me.jyuminzei11Val = NStr(txtJyuminzei11.DBValue).TrimEnd
        Me.jyuminzei12Val = NStr(txtJyuminzei12.DBValue).TrimEnd

        '更新チェックに使用
        If Me.optShainSentaku1.Checked = True Then
            ' Each check is independent, so the last checked option among the three decides the
            ' recorded selection.
            Me.oldShainSentaku = STR_SHAINALL
        End If
        If Me.optShainSentaku2.Checked = True Then
            ' Stored as the selection the page opened with, for comparison when updating.
            Me.oldShainSentaku = STR_SHAINZAISYOKU
        End If
        If Me.optShainSentaku3.Checked = True Then
            ' Set when the third option was checked above, which covers every shainStates value
            ' other than 0 and 1.
            Me.oldShainSentaku = STR_SHAINTAISYOKU
        End If

    End Sub
#End Region

#End Region
End Class
