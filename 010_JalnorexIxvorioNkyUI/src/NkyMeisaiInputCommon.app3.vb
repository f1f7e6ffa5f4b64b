Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Infragistics.Win.UltraWinEditors
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

''' <summary>
''' The function keys of the salary and bonus slip screens that the forms hand to the common
''' slip logic: F3 (支給日変更), F5 (上書切替), F6 (再計算), Shift+F7 (労働保険), the checks
''' before another period or employee is shown, and the clean-up when the screen closes.
''' </summary>
Partial Public Class NkyMeisaiInputCommon

#Region "pay date (F3)"

    ''' <summary>
    ''' F3: opens the pay-date dialog for the chosen month (salary) or round (bonus) and the
    ''' employee on the screen; when a date was changed, the pay date is read again and the slip
    ''' is shown with it.
    ''' </summary>
    Public Sub ShikyubiChange(ByVal frm As frmNkyBase)
        Dim dataHolder As New NkyShikyubiInputDataHolder
        dataHolder.ParentForm = frm
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            dataHolder.KyuyoShoyoKbn = "0"
            dataHolder.Tsuki = m_selOpt
            dataHolder.Kai = 1
        Else
            dataHolder.KyuyoShoyoKbn = "1"
            dataHolder.Tsuki = 0
            dataHolder.Kai = m_selOpt
        End If
        dataHolder.NkyShainInfo = Nothing
        If 0 < m_kanriId Then
            Dim shainInfo As New NkyShainInfoData
            For Each row As DataRow In m_shainList.M_NkyShainInfo.Select(String.Format("KanriID = {0:D}", m_kanriId))
                shainInfo.M_NkyShainInfo.ImportRow(row)
            Next
            If 0 < shainInfo.M_NkyShainInfo.Rows.Count Then
                dataHolder.NkyShainInfo = shainInfo
            End If
        End If
        dataHolder.IsLocked = DirectCast(Me.chkLockFlg, UltraCheckEditor).Checked
        dataHolder.DisprayType = "0"

        FormController.Instance.ShowDialog(New frmNkyShikyubiInput, frm, dataHolder)

        If dataHolder.IsShikyubiChanged Then
            Dim shikyubiRow As DataRow = GetShikyubi(m_selOpt, frm)
            If shikyubiRow IsNot Nothing AndAlso Not IsDBNull(shikyubiRow("Shikyubi")) Then
                m_shikyubi = CDate(shikyubiRow("Shikyubi"))
            End If
            If 0 < m_kanriId Then
                RefreshForm(m_shikyubi.ToShortDateString.Replace("/", ""), m_kanriId, m_KoyouKbnID, m_selOpt, 2, frm, False)
                SetShainFunctionKey(m_kanriId, frm)
            End If
        End If
    End Sub

#End Region

#Region "overwrite (F5) and recalculation (F6)"

    ''' <summary>
    ''' F5 or the overwrite check of a result box: the box switches between its calculated value
    ''' and the value written over it (by F5 the box that has the focus; by its check the box has
    ''' already switched), and the slip is calculated again.
    ''' </summary>
    Public Sub Uwagaki(ByVal frm As frmNkyBase, ByVal fromCheck As Boolean)
        ' 精算済・未選択の明細は切り替えない
        If "A".Equals(m_curStatus) OrElse "B".Equals(m_curStatus) Then
            Exit Sub
        End If
        If Not fromCheck Then
            If Not frm.UclBaseFunctionControl.F5Enabled Then
                Exit Sub
            End If
            Dim target As JalnorexResultTextEditor = TryCast(frm.ActiveControl, JalnorexResultTextEditor)
            If target Is Nothing OrElse Not target.UseOverWrite Then
                Exit Sub
            End If
            Dim wasChanged As Boolean = chengedFlg
            chengedFlg = True
            Try
                target.IsOverWrite = Not target.IsOverWrite
            Finally
                chengedFlg = wasChanged
            End Try
        End If
        UpdateScreenModified()
        Saikeisan(frm, False)
    End Sub

    ''' <summary>F6 (再計算): calculates the slip again from the screen.</summary>
    Public Sub SaikeisanBtn(ByVal frm As frmNkyBase, ByVal focusFlg As Boolean)
        If Not frm.UclBaseFunctionControl.F6Enabled Then
            Exit Sub
        End If
        If Saikeisan(frm, focusFlg) Then
            UpdateScreenModified()
        End If
    End Sub

    ''' <summary>Keeps the attendance values that the screen shows before a recalculation.</summary>
    Private Sub setOldKintai(ByVal shainRow As DataRow)
        oldKintai.Clear()
        oldKintaiKbn.Clear()
        For i As Integer = 0 To Me.txtKintaiCode.Length - 1
            If Me.txtKintaiCode(i) IsNot Nothing Then
                oldKintai(i) = Me.txtKintaiCode(i).DBValue
                oldKintaiKbn(i) = Me.txtKintaiCode(i).IsOverWrite
            End If
        Next
    End Sub

    ''' <summary>Keeps the payment and deduction values that the bonus screen shows before a recalculation.</summary>
    Private Sub ShoyoSetOldDisplayValue()
        oldShikyu.Clear()
        oldShikyuKbn.Clear()
        oldKojo.Clear()
        oldKojoKbn.Clear()
        For i As Integer = 0 To Me.txtShikyuCode.Length - 1
            If Me.txtShikyuCode(i) IsNot Nothing Then
                oldShikyu(i) = Me.txtShikyuCode(i).DBValue
                oldShikyuKbn(i) = Me.txtShikyuCode(i).IsOverWrite
            End If
        Next
        For i As Integer = 0 To Me.txtKojoCode.Length - 1
            If Me.txtKojoCode(i) IsNot Nothing Then
                oldKojo(i) = Me.txtKojoCode(i).DBValue
                oldKojoKbn(i) = Me.txtKojoCode(i).IsOverWrite
            End If
        Next
    End Sub

#End Region

#Region "labour insurance (Shift+F7)"

    ''' <summary>
    ''' Shift+F7 (労働保険情報): shows the employment, labour-category and accident insurance of the
    ''' slip in the labour-insurance dialog; what is changed there goes into the slip, and the slip
    ''' is calculated again when the dialog asks for it (a changed employment insurance).
    ''' </summary>
    Public Sub RodoHokenInfoChange(ByVal frm As frmNkyBase)
        If Not frm.UclBaseFunctionControl.SF7Enabled OrElse m_meisaiInputResultData Is Nothing Then
            Exit Sub
        End If
        Dim meisaiTable As DataTable
        Dim dataHolder As New NkyRodoHokenChangeDataHolder
        dataHolder.ParentForm = frm
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            meisaiTable = CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai
            dataHolder.KyuyoShoyoKbn = "0"
            dataHolder.Tsuki = m_selOpt
            dataHolder.Kai = 1
        Else
            meisaiTable = CType(m_meisaiInputResultData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiData.T_NkyShoyoMeisai
            dataHolder.KyuyoShoyoKbn = "1"
            dataHolder.Tsuki = 0
            dataHolder.Kai = m_selOpt
        End If
        If meisaiTable.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim meisaiRow As DataRow = meisaiTable.Rows(0)
        Dim shainInfo As New NkyShainInfoData
        For Each row As DataRow In m_shainList.M_NkyShainInfo.Select(String.Format("KanriID = {0:D}", m_kanriId))
            shainInfo.M_NkyShainInfo.ImportRow(row)
        Next
        dataHolder.NkyShainInfo = If(shainInfo.M_NkyShainInfo.Rows.Count > 0, shainInfo, Nothing)
        dataHolder.KoyoHokenKbn = NullReplace.NBool(meisaiRow("KoyoHokenKbn"))
        dataHolder.RodoHokeKbn = NullReplace.NStr(meisaiRow("RodoHokenKbn"))
        dataHolder.RosaiHokenKbn = NullReplace.NBool(meisaiRow("RosaiHokenKbn"))
        dataHolder.IsLocked = DirectCast(Me.chkLockFlg, UltraCheckEditor).Checked

        FormController.Instance.ShowDialog(New frmNkyRodoHokenChange, frm, dataHolder)

        If dataHolder.IsRodoHokenChanged Then
            meisaiRow("KoyoHokenKbn") = dataHolder.KoyoHokenKbn
            meisaiRow("RodoHokenKbn") = dataHolder.RodoHokeKbn
            meisaiRow("RosaiHokenKbn") = dataHolder.RosaiHokenKbn
            IsRodoHokenChange = True
            UpdateScreenModified()
            If dataHolder.IsRecalcRodoHoken Then
                Saikeisan(frm, False)
            End If
        End If
    End Sub

#End Region

#Region "checks"

    ''' <summary>
    ''' In the registration mode of the slips (MeisaiTorokuHoshiki, status "C" or "D"), changes
    ''' on the screen are saved before another employee or period is shown, as RefreshForm does;
    ''' returns True when they could not be saved and the screen must stay as it is.
    ''' </summary>
    Public Function CheckKakuninModeScreenModified(ByVal frm As frmNkyBase) As Boolean
        If Not MeisaiTorokuHoshiki OrElse Not screenModifiedForMessage Then
            Return False
        End If
        If Not ("C".Equals(m_curStatus) OrElse "D".Equals(m_curStatus)) Then
            Return False
        End If
        If Not DataSave(frm) Then
            Return True
        End If
        screenModifiedForMessage = False
        Return False
    End Function

    ''' <summary>
    ''' The child-support levy (子ども・子育て支援金, rate kind 8) has no rate for the pay date of
    ''' the chosen month in 2026: tells so and, when answered Yes, closes the slip screen for the
    ''' insurance information (returns True). The month of salaries whose levy starts follows the
    ''' insurance collection (HokenChoshuKbn) and a first payment in February; bonuses from April.
    ''' </summary>
    Public Function CheckKosodateRyoritsu(ByVal frm As frmNkyBase) As Boolean
        Dim selMonth As Integer = GetSelectedMonthKai()
        Dim targetYmd As Integer = ShikyubiYmd(selMonth, frm)
        If targetYmd = -1 OrElse NullReplace.NInt(NullReplace.NStr(targetYmd).Substring(0, 4)) <> 2026 Then
            Return False
        End If
        If m_Ryoritsu Is Nothing OrElse Not m_Ryoritsu.Tables.Contains("M_NkyRyoritsu") Then
            Return False
        End If
        Dim ryoritsu As DataRow = m_Ryoritsu.Tables("M_NkyRyoritsu").AsEnumerable().Where(Function(r) _
            NullReplace.NInt(r("HokenShubetsu")) = 8 AndAlso _
            NullReplace.NStr(r("StartYmd")) <= NullReplace.NStr(targetYmd) AndAlso _
            NullReplace.NStr(r("EndYmd")) >= NullReplace.NStr(targetYmd)).FirstOrDefault()
        If ryoritsu IsNot Nothing AndAlso NullReplace.NDec(ryoritsu("Ryoritsu")) <> 0 Then
            Return False
        End If

        Dim ask As Boolean
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim basic As NkyBasicInfoData.M_NkyBasicInfoRow = m_basicList.M_NkyBasicInfo(0)
            Dim startYmd As Integer = ShikyubiYmd(1, frm)
            Dim isNengetuHajime As Boolean = startYmd <> -1 _
                AndAlso NullReplace.NInt(NullReplace.NStr(startYmd).Substring(4, 2)) = 2 _
                AndAlso Not basic.IsKyuyoShiharaibiNull AndAlso basic.KyuyoShiharaibi <> 30 AndAlso basic.KyuyoShiharaibi <> 31
            Dim choshuKbn As String = NullReplace.NStr(basic.Item("HokenChoshuKbn"))
            ask = (CONST_HOKENCHOSHUKBN_0.Equals(choshuKbn) AndAlso ((selMonth = 3 AndAlso isNengetuHajime) OrElse (selMonth = 4 AndAlso Not isNengetuHajime))) _
                OrElse (CONST_HOKENCHOSHUKBN_1.Equals(choshuKbn) AndAlso ((selMonth = 4 AndAlso isNengetuHajime) OrElse (selMonth = 5 AndAlso Not isNengetuHajime)))
        Else
            ask = NullReplace.NInt(NullReplace.NStr(targetYmd).Substring(4, 2)) = 4
        End If

        If ask AndAlso UIUtil.ShowBigMessage(frm.UserContext, "Nky_Con_KosodateRyoritsuNoEntry", "", "", "", "", "", "") = DialogResult.Yes Then
            frm.IsHokenInfoDisplay = True
            frm.Close()
            frm.IsHokenInfoDisplay = False
            Return True
        End If
        Return False
    End Function

    ''' <summary>The pay date of month or round <paramref name="index"/> as yyyyMMdd, or -1 when it has none.</summary>
    Private Function ShikyubiYmd(ByVal index As Integer, ByVal frm As frmNkyBase) As Integer
        If index < 1 Then
            Return -1
        End If
        Dim row As DataRow = GetShikyubi(index, frm)
        If row Is Nothing OrElse IsDBNull(row("Shikyubi")) Then
            Return -1
        End If
        Return CInt(CDate(row("Shikyubi")).ToString("yyyyMMdd"))
    End Function

#End Region

#Region "closing"

    ''' <summary>
    ''' When the slip screen closes: the slips that were made on the screen but never registered
    ''' (未登録) are deleted again.
    ''' </summary>
    Public Sub DeleteMitorokuMeisaiData(ByVal frm As frmNkyBase)
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            Dim gw As New NkyKyuyoMeisaiInputBusinessLogicGW
            gw.DeleteMitorokuMeisai(frm.UserContext)
        Else
            Dim gw As New NkyShoyoMeisaiInputBusinessLogicGW
            gw.DeleteMitorokuMeisai(frm.UserContext)
        End If
    End Sub

#End Region

End Class
