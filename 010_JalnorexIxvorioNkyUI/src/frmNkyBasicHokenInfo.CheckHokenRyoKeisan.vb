' Returns True when the insurance settings on this page differ from the stored settings in effect
' on StartYmd. It first checks that employee data exists for StartYmd. It then compares the stored
' insurance row for office CONST_JIGYOSHOID_0 with the combo boxes, and the stored rate rows for
' each insurance type code with the text boxes. Last, it compares the per-grade and other-office
' rate rows in the parent frmNkyBasicInfoEntry with MotoRitsuData. MotoHokenData and MotoRitsuData
' are only read here, so they must be filled before the call.
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class frmNkyBasicHokenInfo
    Inherits frmNkyTreePageBase

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

#Region "Privateメソッド"
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first mismatch. False means either that there is
    ''' no employee data or that every comparison matched.
    ''' </summary>
    Private Function CheckHokenRyoKeisan() As Boolean
        Dim serviceGW As NkyShainSearchBusinessLogicGW = New NkyShainSearchBusinessLogicGW

        Dim dsMoto As DataSet
        Dim dsMotoData As NkyShainInfoData

        ' Employee data for the current user context and StartYmd comes from the service gateway,
        ' and only its row count is used.
        dsMoto = serviceGW.GetShainInfoData(CType(UserContext, UserContextData), StartYmd)
        dsMotoData = CType(dsMoto, NkyShainInfoData)

        Dim nMotoCount As Integer = dsMotoData.M_NkyShainInfo.Rows.Count

        ' 過去データなし　戻り値：False
        If nMotoCount = 0 Then
            ' Without employee rows nothing is compared, so False is returned even if the screen
            ' values differ.
            Return False
        End If

        Dim oldRows() As DataRow = Nothing

        '保険
        oldRows = MotoHokenData.M_NkyHoken.Select("JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd  AND '" & StartYmd & "' <= EndYmd ")
        ' Each period filter keeps rows whose StartYmd–EndYmd range contains StartYmd, with both
        ' ends inclusive.
        If oldRows.Length = 0 Then
            ' A missing stored insurance row counts as a change, while the missing rate rows
            ' further down are simply skipped.
            Return True
        End If

        ' If several rows match, only the first one is compared.
        Dim oldRow As NkyHokenData.M_NkyHokenRow = CType(oldRows(0), NkyHokenData.M_NkyHokenRow)
        ' Stored codes pass through NStr and are compared with Equals against the selected item's
        ' Value. For example, a stored "1" against a selected "2" returns True.
        If Not NStr(oldRow.NKenpoKbn).Equals(CType(Me.cboKenpoKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
            Return True
        End If

        If Not NStr(oldRow.NKenpoHasuShori).Equals(CType(Me.cboKenpoHasuShori.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
            Return True
        End If

        If Not NStr(oldRow.NKounenHasuShori).Equals(CType(Me.cboKounenHasuShori.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
            Return True
        End If

        ' A blank stored value here skips the combo box check entirely, and any other value must
        ' match.
        If Not NStr(oldRow.NKikinHasuShori).Equals("") Then
            If Not NStr(oldRow.NKikinHasuShori).Equals(CType(Me.cboKikinHasuShori.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
                Return True
            End If
        End If

        If Not NStr(oldRow.NRouhoJigyoshoKbn).Equals(CType(Me.cboRouhoJigyoshoKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
            Return True
        End If

        If Not NStr(oldRow.NRouhoHasuShori).Equals(CType(Me.cboRouhoHasuShori.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value) Then
            Return True
        End If

        '健保の現在の加入者の料率
        oldRows = MotoRitsuData.M_NkyRyoritsu.Select("HokenShubetsu = 1 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd  AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        ' Rate rows are looked up by HokenShubetsu code for grade CONST_SHAKAIHOKENTOKYU_0. When
        ' none exists, the check is skipped rather than treated as a change.
        If oldRows.Length > 0 Then
            ' Both sides pass through NDec before the <> comparison, for the bonus cap first and
            ' then the rate.
            Dim oldRitsuRow As NkyRyoritsuData.M_NkyRyoritsuRow = CType(oldRows(0), NkyRyoritsuData.M_NkyRyoritsuRow)
            '健保の下現在の加入者の上億計等の料率
            If NDec(oldRitsuRow.NShoyoJyogen) <> NDec(txtKenpoShoyoJyogen.DBValue) Then
                Return True
            End If

            If NDec(oldRitsuRow.NRyoritsu) <> NDec(txtKenpoRyoritsu.DBValue) Then
                Return True
            End If
        End If

        '子育て支援料率
        oldRows = MotoRitsuData.M_NkyRyoritsu.Select("HokenShubetsu = 8 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd  AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        If oldRows.Length > 0 Then
            ' Code 8 compares only the rate field.
            Dim oldRitsuRow As NkyRyoritsuData.M_NkyRyoritsuRow = CType(oldRows(0), NkyRyoritsuData.M_NkyRyoritsuRow)
            '子育て支援料率
            If NDec(oldRitsuRow.NRyoritsu) <> NDec(txtKosodateRyoritsu.DBValue) Then
                Return True
            End If
        End If

        '介護の現在の加入者の料率
        oldRows = MotoRitsuData.M_NkyRyoritsu.Select("HokenShubetsu = 2 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd  AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        If oldRows.Length > 0 Then
            ' Code 2 also compares only the rate.
            Dim oldRitsuRow As NkyRyoritsuData.M_NkyRyoritsuRow = CType(oldRows(0), NkyRyoritsuData.M_NkyRyoritsuRow)
            '介護の料率
            If NDec(oldRitsuRow.NRyoritsu) <> NDec(txtKaigoRyoritsu.DBValue) Then
                Return True
            End If
        End If

        '年金の現在の加入者の上億計等の料率
        oldRows = MotoRitsuData.M_NkyRyoritsu.Select("HokenShubetsu = 3 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd  AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        If oldRows.Length > 0 Then
            ' Code 3 compares both the bonus cap and the rate, as code 1 does.
            Dim oldRitsuRow As NkyRyoritsuData.M_NkyRyoritsuRow = CType(oldRows(0), NkyRyoritsuData.M_NkyRyoritsuRow)
            If NDec(oldRitsuRow.NShoyoJyogen) <> NDec(txtKounenShoyoJyogen.DBValue) Then
                Return True
            End If

            If NDec(oldRitsuRow.NRyoritsu) <> NDec(txtKounenRyoritsu.DBValue) Then
                Return True
            End If
        End If

        '更生年金保険の現在の加入者の料率
        oldRows = MotoRitsuData.M_NkyRyoritsu.Select("HokenShubetsu = 4 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd  AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        If oldRows.Length > 0 Then
            ' Code 4 is compared against txtKounaiSenninRitsu.
            Dim oldRitsuRow As NkyRyoritsuData.M_NkyRyoritsuRow = CType(oldRows(0), NkyRyoritsuData.M_NkyRyoritsuRow)
            '更生年金保険料率
            If NDec(oldRitsuRow.NRyoritsu) <> NDec(txtKounaiSenninRitsu.DBValue) Then
                Return True
            End If
        End If



        '労働の現在の加入者の料率
        oldRows = MotoRitsuData.M_NkyRyoritsu.Select("HokenShubetsu = 5 AND JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & StartYmd & "' >= StartYmd  AND '" & StartYmd & "' <= EndYmd " & " AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0)
        If oldRows.Length > 0 Then
            ' Code 5 is compared with the txtKikin fields.
            Dim oldRitsuRow As NkyRyoritsuData.M_NkyRyoritsuRow = CType(oldRows(0), NkyRyoritsuData.M_NkyRyoritsuRow)
            '労災の上億計等の料率
            If NDec(oldRitsuRow.NShoyoJyogen) <> NDec(txtKikinShoyoJyogen.DBValue) Then
                Return True
            End If
            '労災の料率
            If NDec(oldRitsuRow.NRyoritsu) <> NDec(txtKikinRyoritsu.DBValue) Then
                Return True
            End If

        End If

        ' A parent of any other form type makes this cast throw. Its NkyBasicInfoResultData holds
        ' the current rate rows compared below.
        Dim mainForm As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)


        '加入者の料率
        Dim kanyushaRows() As DataRow

        ' The rows GetTokyuRyoritsu returns for -1 from the parent's rate data are the current
        ' side of this comparison.
        kanyushaRows = GetTokyuRyoritsu(mainForm.NkyBasicInfoResultData.NkyRyoritsuData, -1)
        Dim tokyuRows() As DataRow
        For Each currentRow As DataRow In kanyushaRows
            Dim currentRitsuRow As NkyRyoritsuData.M_NkyRyoritsuRow = CType(currentRow, NkyRyoritsuData.M_NkyRyoritsuRow)
            ' For each grade, the stored rows with the same ShahoToukyu are fetched from
            ' MotoRitsuData. Only the first is compared, and a grade with no stored row is
            ' skipped.
            tokyuRows = GetTokyuRyoritsu(MotoRitsuData, NInt(currentRitsuRow.NShahoToukyu))

            If tokyuRows.Length > 0 Then
                If NDec(currentRitsuRow.NRyoritsu) <> NDec(CType(tokyuRows(0), NkyRyoritsuData.M_NkyRyoritsuRow).NRyoritsu) Then
                    Return True
                End If
            End If

        Next

        ' The filter picks parent rate rows for offices other than CONST_JIGYOSHOID_0, with
        ' HokenShubetsu 1, in effect on StartYmd, and with ShahoToukyu equal to
        ' CONST_JIGYOSHOID_0.
        Dim strBuilder As StringBuilder = New StringBuilder
        strBuilder.Append(" JigyoshoID <>  " & CONST_JIGYOSHOID_0)
        strBuilder.Append(" AND ShahoToukyu = " & CONST_JIGYOSHOID_0)
        strBuilder.Append(" AND HokenShubetsu = 1")
        strBuilder.Append(" AND '" & StartYmd & "' >= StartYmd ")
        strBuilder.Append(" AND '" & StartYmd & "' <= EndYmd ")
        Dim customRows() As DataRow = mainForm.NkyBasicInfoResultData.NkyRyoritsuData.M_NkyRyoritsu.Select(strBuilder.ToString())

        '他の事業所の料率
        For Each currentRow As DataRow In customRows
            Dim currentRitsuRow As NkyRyoritsuData.M_NkyRyoritsuRow = CType(currentRow, NkyRyoritsuData.M_NkyRyoritsuRow)
            ' Each row is matched in MotoRitsuData by office, grade and insurance type through the
            ' four-argument overload.
            tokyuRows = GetTokyuRyoritsu(MotoRitsuData, NInt(currentRitsuRow.NJigyoshoID), NInt(currentRitsuRow.NShahoToukyu), NInt(currentRitsuRow.NHokenShubetsu))
            If tokyuRows.Length > 0 Then
                If NDec(currentRitsuRow.NRyoritsu) <> NDec(CType(tokyuRows(0), NkyRyoritsuData.M_NkyRyoritsuRow).NRyoritsu) Then
                    Return True
                End If
            End If
        Next

        ' Reaching here means every comparison that had stored data matched.
        Return False

    End Function
#End Region

End Class
