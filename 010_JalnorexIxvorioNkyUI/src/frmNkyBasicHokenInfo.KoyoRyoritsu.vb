' Handles the employment-insurance rate field on the insurance page, along with the F5, F7 and F8
' actions that fill in rates from master data. When the rate is not overwritten, the field takes
' the rate from the master row whose date range covers the page's start date, or the fiscal-year
' start if that date is "00000000". The next-rate label then shows a later rate for the same
' category starting the day after the current row ends. F5 switches overwrite mode on and off, but
' only while the field has focus. F7 and F8 copy the open-ended prefecture and child-support rates
' after the user confirms.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.NkyCommon
Imports Newtonsoft.Json
Imports GrapeCity.Win.BaseGrid.Design
Imports GrapeCity.Win.Input
Imports Infragistics.Win
Imports GrapeCity.Win.MultiRow
Imports System.Data
Imports System.Data.Common

Partial Public Class frmNkyBasicHokenInfo
    Inherits frmNkyTreePageBase


    ''' <summary>
    ''' Returns every M_NkyRyoritsu row for the given office, insurance type and grade whose date
    ''' range covers the form's StartYmd. It returns an empty array when none match.
    ''' </summary>
    Private Function GetTokyuRyoritsu(data As NkyRyoritsuData, jigyoshoID As Integer, shahoToukyu As Integer, hokenShubetsu As Integer) As DataRow()


        ' Dates are compared as quoted yyyyMMdd strings. Because the width is fixed, the text
        ' order matches the date order: for example, "20240401" falls between "20240301" and
        ' "20250228".
        Dim FindString As String = "JigyoshoID = " & jigyoshoID & _
                                   " AND HokenShubetsu = " & hokenShubetsu & _
                                   " AND ShahoToukyu = " & shahoToukyu & _
                                   " AND '" & StartYmd & "' >= StartYmd " & _
                                   " AND '" & StartYmd & "' <= EndYmd "

        Return data.M_NkyRyoritsu.Select(FindString)


    End Function

    ''' <summary>
    ''' 労働者の事業所区分が変わった時の更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKoyouRyoritsu()

        ' Sets the rate field from the saved worker record when KoyoRyoritsuKbn is True. Otherwise
        ' it recalculates the field from the master table.
        Try

            Dim parent As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)
            Dim data As NkyBasicInfoData = parent.NkyBasicInfoResultData.NkyBasicInfoData
            ' Only the first basic-info row is read, so the parent form must already hold at least
            ' one row.
            Dim row As NkyBasicInfoData.M_NkyBasicInfoRow = data.M_NkyBasicInfo(0)


            If row.KoyoRyoritsuKbn = False Then
                txtKoyoRyoritsu.IsOverWrite = False
                ' Called directly so that the master lookup and the next-rate display run after
                ' overwrite mode is turned off.
                txtKoyoRyoritsu_OverWriteCheckedChanged()

            Else
                'データ上書き
                txtKoyoRyoritsu.DBValue = row.KoyoRyoritsu
                ' The saved value is written before overwrite mode is turned on, so the field
                ' keeps the stored rate and no master lookup replaces it.
                txtKoyoRyoritsu.IsOverWrite = True
            End If

        Catch ex As Exception
            'エラーメッセージの表示
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' A new office category can match a different master row, so the rate and next-rate display
    ''' are worked out again. In overwrite mode, only the next-rate display is refreshed.
    ''' </summary>
    Private Sub CboRouhoJigyoshoKbn_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboRouhoJigyoshoKbn.SelectedIndexChanged

        Try
            'データ上書き
            txtKoyoRyoritsu_OverWriteCheckedChanged()
         

        Catch ex As Exception
            'エラーメッセージの表示
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' F5 is enabled only while the rate field has focus. Leaving the field disables it again.
    ''' </summary>
    Private Sub txtKoyoRyoritsu_Enter(sender As Object, e As System.EventArgs) Handles txtKoyoRyoritsu.Enter
        Try
            SetF5FunctionKey(True)

        Catch ex As Exception
            'エラーメッセージの表示
            ShowExceptionMessage(ex)
        End Try
    End Sub
    Private Sub txtKoyoRyoritsu_Leave(sender As Object, e As System.EventArgs) Handles txtKoyoRyoritsu.Leave
        Try
            SetF5FunctionKey(False)

        Catch ex As Exception
            'エラーメッセージの表示
            ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F5キーイベント
    ''' 編集するにする又は、編集しないにする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBasicHokenInfo_F5KeyDown() Handles Me.F5KeyDown


        Try

            Dim parent As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)

            ' The parent's function-key state gates the toggle, so pressing F5 outside the rate
            ' field does nothing.
            If parent.UclBaseFunctionControl.F5Enabled = False Then
                Exit Sub
            Else

                txtKoyoRyoritsu.IsOverWrite = Not txtKoyoRyoritsu.IsOverWrite

            End If


        Catch ex As Exception
            'エラーメッセージの表示
            ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' In non-overwrite mode, this loads the category's rate that is valid on the check date. In
    ''' either mode, it then updates the next-rate display.
    ''' </summary>
    Private Sub txtKoyoRyoritsu_OverWriteCheckedChanged() Handles txtKoyoRyoritsu.OverWriteCheckedChanged

        If txtKoyoRyoritsu.IsOverWrite = False Then

            ' The category value is placed unquoted in the filter, so it must be numeric text.
            Dim jigyoshokbn As String = NStr(DirectCast(cboRouhoJigyoshoKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)

            Dim chkDate As String = ""

            ' "00000000" means no start date is set, so the client's fiscal-year start is used
            ' instead.
            If "00000000".Equals(Me.StartYmd) = False Then
                chkDate = Me.StartYmd
            Else
                chkDate = UserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")
            End If
            Dim row As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow
            Dim dra() As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow = DirectCast(Me.KoyouRyoritsuData.M_NkyKoyouRyoritsu.Select("JigyoshoKbn = " & jigyoshokbn & _
                                                                                                                                 " AND '" & chkDate & "' >= StartYmd " & _
                                                                                                                                " AND '" & chkDate & "' <= EndYmd "), NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow())


            If dra.Length > 0 Then

                row = dra(0)


            Else

                ' If no master row covers the date, an unattached new row is used, and the field
                ' shows whatever NDec gives for its default rate.
                row = Me.KoyouRyoritsuData.M_NkyKoyouRyoritsu.NewM_NkyKoyouRyoritsuRow()

            End If


            txtKoyoRyoritsu.DBValue = NDec(row.NRyoritsu)

        End If
        ' This has no Try of its own, so exceptions reach the calling handler.
        setSakiKoyoRyoritsu()

    End Sub

    ''' <summary>
    ''' 次の労働率を取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setSakiKoyoRyoritsu()

        Dim ChkDate As String = ""
        Dim sakiRow As DataRow
        Dim sakiRow2 As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow
        Dim jigyoshKbn As String
        Dim sakiStartYmd2 As Date

        Dim visibleFlg As Boolean = True


        ' All three next-rate controls are hidden in overwrite mode and are otherwise shown until
        ' a check below hides them.
        SakiKoyoRyoritsu2.Visible = Not txtKoyoRyoritsu.IsOverWrite
        lblSakiKoyoRyoritsu1.Visible = Not txtKoyoRyoritsu.IsOverWrite
        txtSakiKoyoRyoritsu.Visible = Not txtKoyoRyoritsu.IsOverWrite

        If "00000000".Equals(Me.StartYmd) = False Then
            ChkDate = Me.StartYmd
        Else
            ChkDate = UserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")
        End If

        If txtKoyoRyoritsu.IsOverWrite = False Then

            ' This looks for any row, in any category, that starts later in the same calendar year
            ' as the check date. With ChkDate "20240401", a row starting "20241001" matches
            ' because the years are equal and "20240401" < "20241001".
            sakiRow = (From r As DataRow In Me.KoyouRyoritsuData.M_NkyKoyouRyoritsu
                    Where Strings.Left(NStr(r.Item("StartYmd")), 4) = Strings.Left(ChkDate, 4) AndAlso NStr(ChkDate) < NStr(r.Item("StartYmd"))).FirstOrDefault()


            If sakiRow Is Nothing Then


                visibleFlg = False
                lblSakiKoyoRyoritsu1.Visible = False
                txtSakiKoyoRyoritsu.Visible = False
                SakiKoyoRyoritsu2.Visible = False

            End If

        End If


        If txtKoyoRyoritsu.IsOverWrite = False Then

            If visibleFlg = True Then

                jigyoshKbn = NStr(DirectCast(cboRouhoJigyoshoKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)

                ' This repeats the current-rate lookup so that the current row's EndYmd can be
                ' used.
                Dim sakiRow2s() As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow = DirectCast(Me.KoyouRyoritsuData.M_NkyKoyouRyoritsu.Select("JigyoshoKbn = " & jigyoshKbn & _
                                                                                                                                                  " AND '" & ChkDate & "' >= StartYmd " & _
                                                                                                                                                " AND '" & ChkDate & "' <= EndYmd "), NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow())

                If sakiRow2s.Length > 0 Then
                    sakiRow2 = sakiRow2s(0)
                Else
                    sakiRow2 = Me.KoyouRyoritsuData.M_NkyKoyouRyoritsu.NewM_NkyKoyouRyoritsuRow()
                End If

                ' The slashes turn yyyyMMdd into a parseable date. For example, "20240331" becomes
                ' "2024/03/31", and adding one day gives 2024-04-01.
                sakiStartYmd2 = CDate(sakiRow2.EndYmd.Insert(6, "/").Insert(4, "/")).AddDays(1)

                ' Only a row of the same category that starts exactly the day after the current
                ' one ends counts as the next rate.
                sakiRow2s = DirectCast(Me.KoyouRyoritsuData.M_NkyKoyouRyoritsu.Select("JigyoshoKbn = " & jigyoshKbn & _
                                                       " AND '" & sakiStartYmd2.ToString("yyyyMMdd") & "' = StartYmd "), NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow())


                If sakiRow2s.Length > 0 Then
                    ' The month comes from StartYmd and is shown without a leading zero:
                    ' "20241001" gives "(10月以降" and "20240401" gives "(4月以降".
                    lblSakiKoyoRyoritsu1.Text = "(" & NInt(sakiRow2s(0).StartYmd.Substring(4, 2)).ToString("##") & "月以降"

                    txtSakiKoyoRyoritsu.Value = sakiRow2s(0).NRyoritsu
                Else
                    lblSakiKoyoRyoritsu1.Visible = False
                    txtSakiKoyoRyoritsu.Visible = False
                    SakiKoyoRyoritsu2.Visible = False
                End If
            End If

        End If
    End Sub

    Private Sub frmNkyBasicHokenInfo_F7KeyDown() Handles Me.F7KeyDown

        Try

            Dim parent As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)

            If parent.UclBaseFunctionControl.F7Enabled = False Then
                Exit Sub
            End If

            Dim dtUtil As New DateUtil()
            ' An EndYmd of "99999999" marks rows with no end date, meaning the rates in effect
            ' now.
            Dim maxdataAll() As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = (From row As NkyCommonTodofukenData.M_NkyCommonTodofukenRow In parent.NkyBasicInfoResultData.NkyCommonTodofukenData.M_NkyCommonTodofuken
                                      Where row.EndYmd = "99999999").ToArray()

            ' Health-insurance rows (type 1) are further limited to the prefecture stored on the
            ' client's first info row.
            Dim maxdataKenpo() As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = (From row As NkyCommonTodofukenData.M_NkyCommonTodofukenRow In parent.NkyBasicInfoResultData.NkyCommonTodofukenData.M_NkyCommonTodofuken
                                      Where row.HokenShubetsu = NInt("1") AndAlso
                                            row.EndYmd = "99999999" AndAlso
                                            row.TodofukenName = parent.NkyBasicInfoResultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).Todofuken).ToArray()

            ' Nursing-care rows (type 2) are not filtered by prefecture, so the first open-ended
            ' one is used.
            Dim maxdataKaigo() As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = (From row As NkyCommonTodofukenData.M_NkyCommonTodofukenRow In parent.NkyBasicInfoResultData.NkyCommonTodofukenData.M_NkyCommonTodofuken
                                      Where row.HokenShubetsu = NInt("2") AndAlso
                                            row.EndYmd = "99999999").ToArray()
            Dim dataAll As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = maxdataAll.FirstOrDefault()
            Dim dataKenpo As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = maxdataKenpo.FirstOrDefault()
            Dim dataKaigo As NkyCommonTodofukenData.M_NkyCommonTodofukenRow = maxdataKaigo.FirstOrDefault()

            ' When the client's prefecture has no open-ended health rate, the user is told the
            ' effective date of the first open-ended row as a full-width Japanese-era string.
            If dataKenpo Is Nothing Then
                Dim startEra As JapaneseEra = dtUtil.ToJapaneseEra(DateTime.ParseExact(dataAll.StartYmd, "yyyyMMdd", Nothing))
                Dim parameters(0) As MessageParameter
                parameters(0) = New MessageParameter()
                parameters(0).Parameter = "TekiyoYMD"
                parameters(0).ChangeString = NStr(StrConv(startEra.Text, VbStrConv.Wide, 0))

                UIUtil.ShowBigMessage(UserContext, "Nky_Inf_TodofukenNoInputMenu", parameters)

            Else

                Dim result As DialogResult
                Dim startEra As JapaneseEra = dtUtil.ToJapaneseEra(DateTime.ParseExact(dataKenpo.StartYmd, "yyyyMMdd", Nothing))

                Dim parameters(2) As MessageParameter

                parameters(0) = New MessageParameter()
                parameters(0).Parameter = "KenkoHokenRyo"
                parameters(0).ChangeString = NStr(dataKenpo.Ryoritsu)

                parameters(1) = New MessageParameter()
                parameters(1).Parameter = "Todofuken"
                parameters(1).ChangeString = NStr(dataKenpo.TodofukenName)

                parameters(2) = New MessageParameter()
                parameters(2).Parameter = "KaigoHokenRyo"
                parameters(2).ChangeString = NStr(dataKaigo.Ryoritsu)

                ' The message shows the Ryoritsu values, but a Yes answer copies the NRyoritsu
                ' values into the two fields.
                result = UIUtil.ShowBigMessage(UserContext, "Nky_Con_TodofukenRitsu", parameters)

                If result = System.Windows.Forms.DialogResult.Yes Then
                    Me.txtKenpoRyoritsu.DBValue = dataKenpo.NRyoritsu
                    Me.txtKaigoRyoritsu.DBValue = dataKaigo.NRyoritsu
                End If

            End If


        Catch ex As Exception
            'エラーメッセージの表示
            ShowExceptionMessage(ex)

        End Try

    End Sub

    Private Sub frmNkyBasicHokenInfo_F8KeyDown() Handles Me.F8KeyDown

        Try

            Dim parent As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)

            If parent.UclBaseFunctionControl.F8Enabled = False Then
                Exit Sub
            End If

            ' This finds the first open-ended common rate row of insurance type 8. The lookup runs
            ' before the user is asked to confirm.
            Dim chotatsuIformation As DataRow =
                (From row As DataRow In parent.NkyBasicInfoResultData.NkyCommonRyoritsuData.Tables("M_NkyCommonRyoritsu")
                 Where row.Field(Of Integer)("HokenShubetsu") = NInt("8") AndAlso
                    row.Field(Of String)("EndYmd") = "99999999").FirstOrDefault()

            Dim result As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Con_KosodateRyoritsuUpdate", "", "", "", "", "", "")

            If result = System.Windows.Forms.DialogResult.Yes Then

                ' The raw Ryoritsu column is assigned to the child-support rate field only after
                ' the user confirms.
                Me.txtKosodateRyoritsu.DBValue = chotatsuIformation("Ryoritsu")

            End If


        Catch ex As Exception
            'エラーメッセージの表示
            ShowExceptionMessage(ex)

        End Try

    End Sub


End Class
