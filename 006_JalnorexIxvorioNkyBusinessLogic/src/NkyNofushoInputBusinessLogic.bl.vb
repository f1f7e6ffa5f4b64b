Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyNofushoInputBusinessLogic

    ''' <summary>
    ''' 納付書（所得税徴収高計算書）の計算: totals the salary and bonus payslips paid in months
    ''' fromTsuki..toTsuki into the client's slip row, and returns ds (the screen's copies of
    ''' M_CmmKomonsakiInfo, M_NkyBasicInfo, M_NkyShainInfo, M_NkyNofusho and the payslip tables).
    ''' The slip row is the monthly row (KyuyoShoyoKbn "0", MonthIndex = fromTsuki) or, when the
    ''' client pays under the special rule (M_NkyBasicInfo.NofushoKbn "1"), the half-year row
    ''' (KyuyoShoyoKbn "1", MonthIndex 1 for a period starting in January-June, else 2).
    ''' Per kind: 人員 = employees paid, 支給額 = their total pay (TotalShikyu), 税額 = the income tax
    ''' withheld (deduction items of kind "4", attribute "007"), and the first and last pay dates.
    ''' 本税 is the sum of all the kinds' taxes and the year-end adjustments (the excess is kept as a
    ''' negative amount), 合計 is 本税 plus the late-payment tax.
    ''' </summary>
    Public Function Calc(ByVal userContext As NkyUserContextData, ByVal ds As DataSet, ByVal fromTsuki As Integer, ByVal toTsuki As Integer) As DataSet

        Dim basicInfo As DataTable = ds.Tables("M_NkyBasicInfo")
        Dim kubun As String = NofushoKubunMaitsuki
        If basicInfo IsNot Nothing AndAlso basicInfo.Rows.Count > 0 AndAlso NofushoKubunTokurei.Equals(NStr(basicInfo.Rows(0)("NofushoKbn"))) Then
            kubun = NofushoKubunTokurei
        End If
        Dim monthIndex As Integer = fromTsuki
        If kubun = NofushoKubunTokurei Then
            monthIndex = If(fromTsuki <= 6, MonthIndexHankiKamiki, MonthIndexHankiShimoki)
        End If

        Dim nofusho As DataTable = ds.Tables("M_NkyNofusho")
        Dim row As DataRow = nofusho.AsEnumerable().FirstOrDefault( _
            Function(r) r.RowState <> DataRowState.Deleted AndAlso kubun.Equals(NStr(r("KyuyoShoyoKbn"))) AndAlso NInt(r("MonthIndex")) = monthIndex)
        Dim isNew As Boolean = (row Is Nothing)
        If isNew Then
            row = nofusho.NewRow()
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("KyuyoShoyoKbn") = kubun
            row("MonthIndex") = monthIndex
        End If
        row("KikanFrom") = fromTsuki
        row("KikanTo") = toTsuki

        SetTotals(row, "Kyuyo", ds.Tables("T_NkyKyuyoMeisai"), ds.Tables("T_NkyKyuyoMeisaiKojo"), fromTsuki, toTsuki)
        SetTotals(row, "Shoyo", ds.Tables("T_NkyShoyoMeisai"), ds.Tables("T_NkyShoyoMeisaiKojo"), fromTsuki, toTsuki)

        Dim honzei As Decimal = 0D
        For Each zei As String In New String() {"KyuyoZei", "ShoyoZei", "HiyatoiZei", "TaishokuZei", "ZeiriZei", "YakuinShoyoZei", "ChoseiFusokuZei", "ChoseiChokaZei"}
            honzei += NDec(row(zei))
        Next
        row("Honzei") = honzei
        row("Total") = honzei + NDec(row("Entaizei"))
        row("LastUpdateUserID") = userContext.User.UserID
        row("LastUpdateTime") = Date.Now

        If isNew Then
            nofusho.Rows.Add(row)
        End If
        Return ds
    End Function

    ''' <summary>Sets prefix + Jinin/Shikyu/Zei/DateFrom/DateTo from the payslips paid in the months.</summary>
    Private Shared Sub SetTotals(ByVal row As DataRow, ByVal prefix As String, ByVal meisai As DataTable, ByVal kojo As DataTable, ByVal fromTsuki As Integer, ByVal toTsuki As Integer)
        Dim paid As List(Of DataRow) = New List(Of DataRow)
        If meisai IsNot Nothing Then
            paid = meisai.AsEnumerable().Where( _
                Function(r) r.RowState <> DataRowState.Deleted AndAlso r("Shikyubi") IsNot DBNull.Value AndAlso _
                            fromTsuki <= CDate(r("Shikyubi")).Month AndAlso CDate(r("Shikyubi")).Month <= toTsuki).ToList()
        End If

        Dim keys As New HashSet(Of String)(paid.Select(Function(r) String.Format("{0}/{1}/{2}", NInt(r("KanriID")), NInt(r("Tsuki")), NInt(r("Kai")))))
        Dim zei As Decimal = 0D
        If kojo IsNot Nothing Then
            zei = kojo.AsEnumerable().Where( _
                Function(k) k.RowState <> DataRowState.Deleted AndAlso "4".Equals(NStr(k("KoumokuKbn"))) AndAlso "007".Equals(NStr(k("KoumokuZokuseiCode"))) AndAlso _
                            keys.Contains(String.Format("{0}/{1}/{2}", NInt(k("KanriID")), NInt(k("Tsuki")), NInt(k("Kai"))))) _
                .Sum(Function(k) NDec(k("KoumokuSetteichi")))
        End If

        row(prefix & "Jinin") = paid.Select(Function(r) NInt(r("KanriID"))).Distinct().Count()
        row(prefix & "Shikyu") = paid.Sum(Function(r) NDec(r("TotalShikyu")))
        row(prefix & "Zei") = zei
        If paid.Count = 0 Then
            row(prefix & "DateFrom") = DBNull.Value
            row(prefix & "DateTo") = DBNull.Value
        Else
            row(prefix & "DateFrom") = paid.Min(Function(r) CDate(r("Shikyubi")))
            row(prefix & "DateTo") = paid.Max(Function(r) CDate(r("Shikyubi")))
        End If
    End Sub

End Class
