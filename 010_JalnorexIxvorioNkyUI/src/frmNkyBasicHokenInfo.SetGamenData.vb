' Moves social and labour insurance settings between the shared company data sets and this page's
' controls, in both directions. SetGamenData picks the health-insurance row and the rate rows
' whose StartYmd..EndYmd period covers the page's StartYmd and fills the option buttons, combo
' boxes and text boxes. DataSave reads the same controls back into the matching rows held by the
' parent entry form, so both methods must keep the same filters to address the same rows.
' GetTokyuRyoritsu builds a related rate query for one grade, or for all grades but the page's
' own.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyBasicHokenInfo
    Inherits frmNkyTreePageBase

#Region "メソッド"

    ''' <summary>
    ''' 画面データセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetGamenData(ByVal kaishaHoken As NkyHokenData, ByVal kaishaRyoritsu As NkyRyoritsuData, ByVal jigyoshoData As NkyJigyoshoData)
        '保険
        Dim dsHoken As NkyHokenData.M_NkyHokenDataTable = kaishaHoken.M_NkyHoken
        ' Dates are yyyyMMdd strings, so comparing them as text matches date order: with StartYmd
        ' "20240401", a row for "20240101".."20241231" matches and one for "20250101".."20251231"
        ' does not.
        Dim selectRows() As DataRow = dsHoken.Select("JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd ")
        Dim hokenRow As NkyHokenData.M_NkyHokenRow
        ' When no row covers the period, a new row that is not added to the table supplies the
        ' column defaults, so the page still shows empty or default values.
        If 0 = selectRows.Length Then
            hokenRow = kaishaHoken.M_NkyHoken.NewM_NkyHokenRow
        Else
            hokenRow = selectRows(0)
        End If

        Dim dateUtil As New DateUtil
        Dim dateData As Date
        Dim jpDate As JapaneseEra

        ' An eight-zero start date is handled as unset: the period start then comes from the
        ' client's fiscal-year start, and RirekiStartYmd is rebuilt in the same yyyyMMdd form.
        If "00000000".Equals(hokenRow.NStartYmd) Then
            dateData = UserContext.Komonsaki.FromJigyoNendo
            Me.RirekiStartYmd = UserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")
        Else
            ' Inserting at index 6 before index 4 keeps the second index valid: "20240401" becomes
            ' "202404/01" and then "2024/04/01", which CDate parses.
            dateData = CDate(hokenRow.StartYmd.Insert(6, "/").Insert(4, "/"))
            Me.RirekiStartYmd = hokenRow.StartYmd
        End If

        ' The period start is shown on the label as a Japanese era date, not as yyyyMMdd.
        jpDate = dateUtil.ToJapaneseEra(dateData)
        lblStartYmd.Text = jpDate.Text

        '会社の保健データから画面にセット
        If Not NullReplace.NBool(hokenRow.NKenpoKanyuKbn) Then
            optKenpoKanyuKbn2.Checked = True
        Else
            optKenpoKanyuKbn1.Checked = True
        End If

        ' Only the number of office rows is kept, for use elsewhere on the page.
        JigyoshoInfoCount = jigyoshoData.M_NkyJigyosho.Rows.Count

        NkyCommon.SetComboxSelectItem(cboKenpoKbn, NullReplace.NStr(hokenRow.NKenpoKbn))

        txtKenpoJimushoNumber.DBValue = hokenRow.NKenpoJimushoCode

        txtKenpoSeiriCode1.DBValue = hokenRow.NKenpoSeiriCode1

        txtKenpoSeiriCode2.DBValue = hokenRow.NKenpoSeiriCode2

        NkyCommon.SetComboxSelectItem(cboKenpoHasuShori, hokenRow.NKenpoHasuShori)

        If Not NullReplace.NBool(hokenRow.NKounenKanyuKbn) Then
            optKounenKanyuKbn2.Checked = True
        Else
            optKounenKanyuKbn1.Checked = True
        End If

        txtKounenSeiriCode1.DBValue = hokenRow.NKounenSeiriCode1

        txtKounenSeiriCode2.DBValue = hokenRow.NKounenSeiriCode2

        NkyCommon.SetComboxSelectItem(cboKounenHasuShori, hokenRow.NKounenHasuShori)

        If Not NullReplace.NBool(hokenRow.NKikinKanyuKbn) Then
            optKikinKanyuKbn2.Checked = True
        Else
            optKikinKanyuKbn1.Checked = True
        End If

        txtKikinNumber.DBValue = hokenRow.NKikinCode

        txtKikinJimushoNumber.DBValue = hokenRow.NKikinJimushoCode

        txtKikinSetsuritsuYmd.DBValue = hokenRow.NKikinSetsuritsuYmd

        NkyCommon.SetComboxSelectItem(cboKikinHasuShori, hokenRow.NKikinHasuShori)

        If Not NullReplace.NBool(hokenRow.NRouhoKanyuKbn) Then
            optRouhoKanyuKbn2.Checked = True
        Else
            optRouhoKanyuKbn1.Checked = True
        End If

        txtRouhoJimushoCode1.DBValue = hokenRow.NRouhoJimushoCode1

        txtRouhoJimushoCode2.DBValue = hokenRow.NRouhoJimushoCode2

        txtRouhoJimushoCode3.DBValue = hokenRow.NRouhoJimushoCode3

        NkyCommon.SetComboxSelectItem(cboRouhoJigyoshoKbn, hokenRow.NRouhoJigyoshoKbn)

        NkyCommon.SetComboxSelectItem(cboRouhoHasuShori, hokenRow.NRouhoHasuShori)

        '会社の保険料率マスターから、上限、率をセット

        ' 健保一般
        Dim dsRyoritsu As NkyRyoritsuData.M_NkyRyoritsuDataTable = kaishaRyoritsu.M_NkyRyoritsu
        ' Each rate block filters the same table by one HokenShubetsu code (1, 2, 8, 3, 4, 5), the
        ' fixed office ID, the covering period and the fixed grade CONST_SHAKAIHOKENTOKYU_0; only
        ' the first match is shown.
        selectRows = dsRyoritsu.Select("HokenShubetsu = 1 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        Dim ryoritsuRow As NkyRyoritsuData.M_NkyRyoritsuRow
        ' A missing rate row falls back to a detached new row, and NullReplace.NDec then turns its
        ' empty columns into decimal values for display.
        If 0 < selectRows.Length Then
            ryoritsuRow = selectRows(0)
        Else
            ryoritsuRow = kaishaRyoritsu.M_NkyRyoritsu.NewM_NkyRyoritsuRow
        End If

        txtKenpoShoyoJyogen.DBValue = NullReplace.NDec(ryoritsuRow.NShoyoJyogen)
        txtKenpoRyoritsu.DBValue = NullReplace.NDec(ryoritsuRow.NRyoritsu)

        ' 介護
        Dim dsRyoritsu2 As NkyRyoritsuData.M_NkyRyoritsuDataTable = kaishaRyoritsu.M_NkyRyoritsu
        selectRows = dsRyoritsu2.Select(" HokenShubetsu = 2 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        If 0 < selectRows.Length Then
            ryoritsuRow = selectRows(0)
        Else
            ryoritsuRow = kaishaRyoritsu.M_NkyRyoritsu.NewM_NkyRyoritsuRow
        End If

        ' Only the rate is shown for code 2; DataSave stores the health-insurance bonus ceiling
        ' into these rows.
        txtKaigoRyoritsu.DBValue = NullReplace.NDec(ryoritsuRow.NRyoritsu)

        ' 子育て
        Dim dsRyoritsu8 As NkyRyoritsuData.M_NkyRyoritsuDataTable = kaishaRyoritsu.M_NkyRyoritsu
        selectRows = dsRyoritsu8.Select(" HokenShubetsu = 8 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        If 0 < selectRows.Length Then
            ryoritsuRow = selectRows(0)
        Else
            ryoritsuRow = kaishaRyoritsu.M_NkyRyoritsu.NewM_NkyRyoritsuRow
        End If

        txtKosodateRyoritsu.DBValue = NullReplace.NDec(ryoritsuRow.NRyoritsu)

        '厚生年金保険
        Dim dsRyoritsu3 As NkyRyoritsuData.M_NkyRyoritsuDataTable = kaishaRyoritsu.M_NkyRyoritsu
        selectRows = dsRyoritsu3.Select("HokenShubetsu = 3 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        If 0 < selectRows.Length Then
            ryoritsuRow = selectRows(0)
        Else
            ryoritsuRow = kaishaRyoritsu.M_NkyRyoritsu.NewM_NkyRyoritsuRow
        End If

        txtKounenShoyoJyogen.DBValue = NullReplace.NDec(ryoritsuRow.NShoyoJyogen)
        txtKounenRyoritsu.DBValue = NullReplace.NDec(ryoritsuRow.NRyoritsu)

        '労災保険
        Dim dsRyoritsu4 As NkyRyoritsuData.M_NkyRyoritsuDataTable = kaishaRyoritsu.M_NkyRyoritsu
        selectRows = dsRyoritsu4.Select("HokenShubetsu = 4 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        If 0 < selectRows.Length Then
            ryoritsuRow = selectRows(0)
        Else
            ryoritsuRow = kaishaRyoritsu.M_NkyRyoritsu.NewM_NkyRyoritsuRow
        End If

        ' Code 4 fills the field named for the in-house selection rate, not a ceiling.
        txtKounaiSenninRitsu.DBValue = NullReplace.NDec(ryoritsuRow.NRyoritsu)

        '雇用保険
        Dim dsRyoritsu5 As NkyRyoritsuData.M_NkyRyoritsuDataTable = kaishaRyoritsu.M_NkyRyoritsu
        selectRows = dsRyoritsu5.Select("HokenShubetsu = 5 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        If 0 < selectRows.Length Then
            ryoritsuRow = selectRows(0)
        Else
            ryoritsuRow = kaishaRyoritsu.M_NkyRyoritsu.NewM_NkyRyoritsuRow
        End If

        txtKikinShoyoJyogen.DBValue = NullReplace.NDec(ryoritsuRow.NShoyoJyogen)
        txtKikinRyoritsu.DBValue = NullReplace.NDec(ryoritsuRow.NRyoritsu)

        ' Both employment-rate routines run only after every field above has been loaded from the
        ' data sets.
        SetKoyouRyoritsu()
        setSakiKoyoRyoritsu()

    End Sub

    ''' <summary>
    ''' データの保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSave()

        ' The cast throws InvalidCastException if the page is hosted by any other form; the data
        ' sets it returns belong to the parent and are changed in place.
        Dim mainFrm As frmNkyBasicInfoEntry = CType(ParentForm, frmNkyBasicInfoEntry)

        Dim kaishaHoken As NkyHokenData = mainFrm.NkyBasicInfoResultData.NkyHokenData
        '保険料率
        Dim kaishaRyoritsu As NkyRyoritsuData = mainFrm.NkyBasicInfoResultData.NkyRyoritsuData

        '画面から会社保険データにセット
        Dim dsHoken As NkyHokenData.M_NkyHokenDataTable = kaishaHoken.M_NkyHoken
        ' Same filter as in SetGamenData, so the row that was shown is the row that is written.
        Dim selectRows() As DataRow = dsHoken.Select("JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd ")

        Dim dr As DataRow
        Dim dRow As NkyHokenData.M_NkyHokenRow = Nothing

        ' Every matching row gets the same values; with no match nothing is written and dRow stays
        ' Nothing.
        For Each dr In selectRows

            dRow = CType(dr, NkyHokenData.M_NkyHokenRow)

            If optKenpoKanyuKbn1.Checked Then
                dRow.NKenpoKanyuKbn = True
            Else
                dRow.NKenpoKanyuKbn = False
            End If


            dRow.NKenpoKbn = cboKenpoKbn.SelectedItem.Value

            dRow.NKenpoJimushoCode = txtKenpoJimushoNumber.DBValue

            dRow.NKenpoSeiriCode1 = txtKenpoSeiriCode1.DBValue
            dRow.NKenpoSeiriCode2 = txtKenpoSeiriCode2.DBValue
            dRow.NKenpoHasuShori = cboKenpoHasuShori.SelectedItem.Value

            ' The care designation code is written only when TokyuHokenFlg is set; otherwise the
            ' row keeps its stored value.
            If TokyuHokenFlg = True Then
                dRow.NKaigoShiteiKbn = KaigoShiteiKbn
            End If

            If optKounenKanyuKbn1.Checked Then
                dRow.NKounenKanyuKbn = True
            Else
                dRow.NKounenKanyuKbn = False
            End If

            dRow.NKounenSeiriCode1 = txtKounenSeiriCode1.DBValue
            dRow.NKounenSeiriCode2 = txtKounenSeiriCode2.DBValue
            dRow.NKounenHasuShori = cboKounenHasuShori.SelectedItem.Value

            If optKikinKanyuKbn1.Checked Then
                dRow.NKikinKanyuKbn = True
            Else
                dRow.NKikinKanyuKbn = False
            End If

            dRow.NKikinCode = txtKikinNumber.DBValue
            dRow.NKikinJimushoCode = txtKikinJimushoNumber.DBValue
            dRow.NKikinSetsuritsuYmd = txtKikinSetsuritsuYmd.DBValue
            dRow.NKikinHasuShori = cboKikinHasuShori.SelectedItem.Value

            If optRouhoKanyuKbn1.Checked Then
                dRow.NRouhoKanyuKbn = True
            Else
                dRow.NRouhoKanyuKbn = False
            End If

            dRow.NRouhoJimushoCode1 = txtRouhoJimushoCode1.DBValue
            dRow.NRouhoJimushoCode2 = txtRouhoJimushoCode2.DBValue
            dRow.NRouhoJimushoCode3 = txtRouhoJimushoCode3.DBValue
            dRow.NRouhoJigyoshoKbn = cboRouhoJigyoshoKbn.SelectedItem.Value
            dRow.NRouhoHasuShori = cboRouhoHasuShori.SelectedItem.Value

            ' Each written row is stamped with the signed-in user's ID.
            dRow.NLastUpdateUserID = mainFrm.UserContext.User.UserID

        Next


        '上記のデータは必ず存在するが、保険料率データはない場合があるため、存在チェックを行っている
        '会社保険料率マスターから上限、率をセット

        Dim selectRows2() As DataRow = kaishaRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu = 1 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        Dim drRyoritsu As DataRow
        Dim drwRyoritsu As NkyRyoritsuData.M_NkyRyoritsuRow

        ' 健康保険一般の値設定
        For Each drRyoritsu In selectRows2
            drwRyoritsu = CType(drRyoritsu, NkyRyoritsuData.M_NkyRyoritsuRow)


            drwRyoritsu.NShoyoJyogen = txtKenpoShoyoJyogen.DBValue

            drwRyoritsu.NRyoritsu = txtKenpoRyoritsu.DBValue

        Next

        ' 介護保険の値設定　ただし徳島包括の場合は自事業所の社保等級で代用する
        If ((0 = NullReplace.NInt(KaigoShiteiKbn)) AndAlso (0 = NullReplace.NInt(dRow.NKaigoShiteiKbn))) _
        OrElse (((0 = NullReplace.NInt(KaigoShiteiKbn))) AndAlso (TokyuHokenFlg)) Then

            selectRows2 = kaishaRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu = 2 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd ")
        Else
            selectRows2 = kaishaRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu = 2 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        End If
        For Each drRyoritsu In selectRows2
            drwRyoritsu = CType(drRyoritsu, NkyRyoritsuData.M_NkyRyoritsuRow)

            ' Care rows take the bonus ceiling from the health-insurance field, because the page
            ' has no ceiling field for care.
            drwRyoritsu.NShoyoJyogen = txtKenpoShoyoJyogen.DBValue

            drwRyoritsu.NRyoritsu = txtKaigoRyoritsu.DBValue

        Next

        ' Code 8 rows get only a rate, from the child-rearing field.
        selectRows2 = kaishaRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu = 8 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        For Each drRyoritsu In selectRows2
            drwRyoritsu = CType(drRyoritsu, NkyRyoritsuData.M_NkyRyoritsuRow)

            drwRyoritsu.NRyoritsu = txtKosodateRyoritsu.DBValue

        Next

        '厚生年金保険
        selectRows2 = kaishaRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu = 3 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        For Each drRyoritsu In selectRows2
            drwRyoritsu = CType(drRyoritsu, NkyRyoritsuData.M_NkyRyoritsuRow)

            drwRyoritsu.NShoyoJyogen = txtKounenShoyoJyogen.DBValue

            drwRyoritsu.NRyoritsu = txtKounenRyoritsu.DBValue
        Next

        '労災保険
        selectRows2 = kaishaRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu = 4 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        For Each drRyoritsu In selectRows2
            drwRyoritsu = CType(drRyoritsu, NkyRyoritsuData.M_NkyRyoritsuRow)

            ' Code 4 rows get only the rate, from the in-house selection field.
            drwRyoritsu.NRyoritsu = txtKounaiSenninRitsu.DBValue
        Next

        '雇用保険
        selectRows2 = kaishaRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu = 5 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd " & " AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)

        For Each drRyoritsu In selectRows2
            drwRyoritsu = CType(drRyoritsu, NkyRyoritsuData.M_NkyRyoritsuRow)

            ' Code 5 rows take both ceiling and rate from the fields grouped with the fund
            ' settings.
            drwRyoritsu.NShoyoJyogen = txtKikinShoyoJyogen.DBValue

            drwRyoritsu.NRyoritsu = txtKikinRyoritsu.DBValue
        Next

        Dim kaishaBasicInfo As NkyBasicInfoData = mainFrm.NkyBasicInfoResultData.NkyBasicInfoData
        ' Only the first basic-info row is written, so that table must hold at least one row.
        Dim drBasicInfo As NkyBasicInfoData.M_NkyBasicInfoRow = kaishaBasicInfo.M_NkyBasicInfo(0)

        ' The employment rate is normalised with NDec, and IsOverWrite is stored with it as the
        ' flag for a typed-over value.
        drBasicInfo.KoyoRyoritsu = NullReplace.NDec(txtKoyoRyoritsu.DBValue)
        drBasicInfo.KoyoRyoritsuKbn = txtKoyoRyoritsu.IsOverWrite

    End Sub

    ''' <summary>
    ''' 介護保険を除く徳島包括用社会保険料率マスターの検索
    ''' </summary>
    ''' <param name="data">社保料率データ</param>
    ''' <param name="shahoToukyu">検索したい社保等級(省略可能)</param>
    ''' <returns>社会保険料率検索結果データローテーブル配列</returns>
    ''' <remarks>検索条件により設定されます</remarks>
    Private Function GetTokyuRyoritsu(ByVal data As NkyRyoritsuData, Optional ByVal shahoToukyu As Integer = -1) As DataRow()

        ' The filter always uses HokenShubetsu = 2 with the fixed office ID and the covering
        ' period; only the grade condition depends on shahoToukyu.
        Dim whereString As String

        ' 社保等級の指定がない場合は、自事業所社保等級を除くクエリを返す
        If -1 = shahoToukyu Then
            ' With no grade given, every row except the page's own grade CONST_SHAKAIHOKENTOKYU_0
            ' is returned.
            whereString =
                "JigyoshoID = " & CONST_JIGYOSHOID_0 _
                & " AND HokenShubetsu = 2 AND ShahoToukyu <> " & CONST_SHAKAIHOKENTOKYU_0 _
                & " AND '" & StartYmd & "' >= StartYmd " _
                & " AND '" & StartYmd & "' <= EndYmd "

        Else
            ' The grade is turned into text with NullReplace.NStr before it goes into the filter,
            ' e.g. 5 gives "ShahoToukyu = 5".
            whereString =
                "JigyoshoID = " & CONST_JIGYOSHOID_0 _
                & " AND HokenShubetsu = 2 AND ShahoToukyu = " & NullReplace.NStr(shahoToukyu) _
                & " AND '" & StartYmd & "' >= StartYmd " _
                & " AND '" & StartYmd & "' <= EndYmd "
        End If

        ' Returns the matching rows as a DataRow array, empty when none match; callers cast each
        ' to M_NkyRyoritsuRow.
        Return data.M_NkyRyoritsu.Select(whereString)

    End Function

#End Region


End Class
