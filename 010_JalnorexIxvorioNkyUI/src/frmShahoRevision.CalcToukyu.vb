' Recomputes one employee's health and pension grades on the revision grid and records the outcome
' in that employee's T_NkyShahoSantei row. The grid keeps each employee on three consecutive rows
' starting at index*3, and calcToukyu reads and writes cells across all three. For each insurance
' it either fills the new grade straight from a standard pay table or hands the work to kenpo,
' kenpoDoutou, kounen or kounenDoutou. It then compares the new grade with the current one to set
' the result marks. Both insurance results must be in the grid before the closing step merges them
' into SanteiKbn and derives TekiyoKaishiYm.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Data
Imports Jalnorex.Ixvorio.Framework.Library.Extensions
Imports Jalnorex.Ixvorio.Framework.Library.List
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.StringUtil
Imports Jalnorex.Ixvorio.Framework.Report.Engine.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine.FileOutput
Imports Jalnorex.Ixvorio.Framework.Report.Shared
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

#Region "frmShahoRevision"
Partial Public Class frmShahoRevision
    Inherits frmNkyBase

    ''' <summary>
    ''' index picks the employee's three-row block. Houshu is the pay looked up in the grade tables
    ''' and compared with the MAX_ and MIN_ thresholds. The method returns nothing; its results are
    ''' the grid cells and the santei row it writes.
    ''' </summary>
    Private Sub calcToukyu(ByVal index As Integer, ByVal Houshu As Int64)

        ' Column 18 of the block's first row holds KanriID, which is pasted straight into the
        ' filter, so it must be a numeric literal. A row must match, or dr(0) below raises an
        ' exception.
        Dim dr() As DataRow = Me.t_NkyShahoSantei.T_NkyShahoSantei.Select("KanriID = " & Me.dgdHokenSantei(18, index * 3).Text)
        Dim drTekiyoKaishiYm As NkyShahoSanteiData.T_NkyShahoSanteiRow
        ' This typed row collects the results: corrected average, decided grades, grade
        ' differences, result codes, SanteiKbn and TekiyoKaishiYm.
        drTekiyoKaishiYm = DirectCast(dr(0), NkyShahoSanteiData.T_NkyShahoSanteiRow)
        Dim nissuKantei As Integer
        Dim shortTimeWork As Boolean

        ' The revision table must hold a row for the same KanriID, since element (0) is read
        ' directly. A true short-time flag swaps in SANTEI_KISONISSU_TANJIKAN as the day-count
        ' threshold used by every day-count check further down.
        shortTimeWork = NBool(Me.t_NkyRevision.Tables(0).Select(String.Format("shain_KanriID = {0}", Me.dgdHokenSantei(18, index * 3).Text))(0)("shain_ShortTimeWorkKbn"))
        If shortTimeWork = True Then
            nissuKantei = SANTEI_KISONISSU_TANJIKAN
        Else
            nissuKantei = KISAN_NISSU
        End If

        ' The corrected average in column 14 of the third row is copied only when something was
        ' entered. An empty cell leaves ShuseiHeikin as it was, and text that is not a number
        ' makes CDec fail.
        If Me.dgdHokenSantei(14, index * 3 + 2).Text.Equals(String.Empty) = False Then
            drTekiyoKaishiYm.ShuseiHeikin = CDec(Me.dgdHokenSantei(14, index * 3 + 2).Text)
        End If

        Dim shahoKaishiYmd As String
        Dim shahoSoshitsuYmd As String
        Dim drHanteiKenpoHoukenTekiyoZen() As DataRow
        Dim drHanteiKenpoHoukenTekiyoJyogai() As DataRow
        Dim drHanteiKounenHoukenTekiyoZen() As DataRow
        Dim drHanteiKounenHoukenTekiyoJyogai() As DataRow
        Dim drHanteiKenpoDoutouFusaiTekiyoZen() As DataRow
        Dim drHanteiKounenDoutouFusaiTekiyoZen() As DataRow
        Dim drowKenpoHyojunHoushu() As DataRow
        Dim drowKounenHyojunHoushu() As DataRow
        Dim toukyuSaNoJyuzen, heikinHoushu, kenpoToukyuDiff, kounenToukyuDiff As Integer
        ' tmpGyomuDate1 and tmpGyomuDate2 must each be at least eight characters in yyyyMMdd
        ' order. They become yyyy/MM/dd strings, which the filters below wrap in # as date
        ' literals.
        shahoKaishiYmd = Me.tmpGyomuDate1.Substring(0, 4) & "/" & Me.tmpGyomuDate1.Substring(4, 2) & "/" & Me.tmpGyomuDate1.Substring(6, 2)
        shahoSoshitsuYmd = Me.tmpGyomuDate2.Substring(0, 4) & "/" & Me.tmpGyomuDate2.Substring(4, 2) & "/" & Me.tmpGyomuDate2.Substring(6, 2)
        ' Coverage is in effect when it was acquired on or before shahoKaishiYmd and lost after
        ' shahoSoshitsuYmd. A missing acquisition date counts as 1800/01/01 and a missing loss
        ' date as 9999/12/31, so coverage with no end date still matches.
        drHanteiKenpoHoukenTekiyoZen = Me.t_NkyRevision.Tables(0).Select("shain_KanriID = " & Me.dgdHokenSantei(18, index * 3).Text & " AND  ISNULL(shainHoken_KenpoShutokuYmd, '1800/01/01') <= #" & shahoKaishiYmd _
                                                 & "# AND ISNULL(shainHoken_KenpoSoshitsuYmd, '9999/12/31') > #" & shahoSoshitsuYmd & "#")
        ' Pension coverage also counts when either age-70 flag is the string 'True', whatever the
        ' acquisition and loss dates say.
        drHanteiKounenHoukenTekiyoZen = Me.t_NkyRevision.Tables(0).Select("shain_KanriID = " & Me.dgdHokenSantei(18, index * 3).Text & " AND ((SanteiAge70 = 'True' OR GeppenAge70 = 'True') OR (ISNULL(shainHoken_KounenShutokuYmd, '1800/01/01') <= #" & shahoKaishiYmd _
                                                & "# AND ISNULL(shainHoken_KounenSoshitsuYmd, '9999/12/31') > #" & shahoSoshitsuYmd & "#))")
        ' The four history lookups differ only in HokenShubetsu and ShikakuShutokuKbn:
        ' HokenShubetsu 1 feeds the kenpo decisions and 3 the kounen ones. All four require
        ' HihokenshaKbn true.
        drHanteiKenpoHoukenTekiyoJyogai = Me.m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select("KanriID = " & Me.dgdHokenSantei(18, index * 3).Text & " AND HokenShubetsu = 1" & " AND HihokenshaKbn = true" & " AND ShikakuShutokuKbn =1")
        drHanteiKounenHoukenTekiyoJyogai = Me.m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select("KanriID = " & Me.dgdHokenSantei(18, index * 3).Text & " AND HokenShubetsu = 3" & " AND HihokenshaKbn = true" & " AND ShikakuShutokuKbn =1")
        drHanteiKenpoDoutouFusaiTekiyoZen = Me.m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select("KanriID = " & Me.dgdHokenSantei(18, index * 3).Text & " AND HokenShubetsu = 1" & " AND HihokenshaKbn = true" & " AND ShikakuShutokuKbn =2")
        drHanteiKounenDoutouFusaiTekiyoZen = Me.m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select("KanriID = " & Me.dgdHokenSantei(18, index * 3).Text & " AND HokenShubetsu = 3" & " AND HihokenshaKbn = true" & " AND ShikakuShutokuKbn =2")

        ' With positive pay, a matching ShikakuShutokuKbn 2 row sends health to kenpoDoutou first;
        ' otherwise the standard pay band is looked up. With zero or negative pay no band lookup
        ' happens at all, and the choice rests on the history rows alone.
        If Houshu > 0 Then
            If drHanteiKenpoDoutouFusaiTekiyoZen.Length > 0 Then
                Call kenpoDoutou(index)
            Else
                ' A band matches when HoushuKagen <= Houshu < HoushuJyogen. For example, Houshu
                ' 300000 falls in a band with HoushuKagen 290000 and HoushuJyogen 310000, but not
                ' in one whose HoushuJyogen is 300000. Only the first match is used. If none
                ' matches, neither the grid nor the row is touched for health.
                drowKenpoHyojunHoushu = m_NkyHoushuKenpo.M_NkyHyojunHoushuKenpo.Select(Houshu & ">= HoushuKagen AND HoushuJyogen > " & Houshu)
                If drowKenpoHyojunHoushu.Length > 0 Then
                    ' The table values go straight into column 5 and the row only when both a
                    ' ShikakuShutokuKbn 1 history row and a date-range match exist. If either is
                    ' missing, the work goes to kenpo(index) instead.
                    If drHanteiKenpoHoukenTekiyoJyogai.Length > 0 Then
                        If drHanteiKenpoHoukenTekiyoZen.Length > 0 Then
                            Me.dgdHokenSantei(5, index * 3 + 1).Text = CStr(drowKenpoHyojunHoushu(0)("HyojunHoushu"))
                            Me.dgdHokenSantei(5, index * 3 + 2).Text = CStr(drowKenpoHyojunHoushu(0)("KenpoToukyu"))

                            drTekiyoKaishiYm.KetteiKenpoHoushu = CDec(drowKenpoHyojunHoushu(0)("HyojunHoushu"))
                            drTekiyoKaishiYm.KetteiKenpoToukyu = CInt(drowKenpoHyojunHoushu(0)("KenpoToukyu"))
                        Else
                            Call kenpo(index)
                        End If
                    Else
                        Call kenpo(index)
                    End If
                End If
            End If

            ' The pension decision runs on its own and mirrors the health one, using column 8 and
            ' the kounen table. One insurance can therefore take the direct path while the other
            ' calls its helper.
            If drHanteiKounenDoutouFusaiTekiyoZen.Length > 0 Then
                Call kounenDoutou(index)
            Else
                ' This is the same half-open band test on the kounen table. A miss leaves column 8
                ' and the Kounen fields untouched.
                drowKounenHyojunHoushu = m_NkyHoushuKounen.M_NkyHyojunHoushuKounen.Select(Houshu & ">= HoushuKagen AND HoushuJyogen > " & Houshu)
                If drowKounenHyojunHoushu.Length > 0 Then
                    If drHanteiKounenHoukenTekiyoJyogai.Length > 0 Then
                        If drHanteiKounenHoukenTekiyoZen.Length > 0 Then
                            Me.dgdHokenSantei(8, index * 3 + 1).Text = CStr(drowKounenHyojunHoushu(0)("HyojunHoushu"))
                            Me.dgdHokenSantei(8, index * 3 + 2).Text = CStr(drowKounenHyojunHoushu(0)("KounenToukyu"))

                            drTekiyoKaishiYm.KetteiKounenHoushu = CDec(drowKounenHyojunHoushu(0)("HyojunHoushu"))
                            drTekiyoKaishiYm.KetteiKounenToukyu = CInt(drowKounenHyojunHoushu(0)("KounenToukyu"))
                        Else
                            Call kounen(index)
                        End If
                    Else
                        Call kounen(index)
                    End If
                End If
            End If
        Else
            ' Without positive pay, kenpoDoutou is chosen when there is a ShikakuShutokuKbn 2
            ' history row, or when a ShikakuShutokuKbn 1 history row and a date-range match both
            ' exist. Anything else falls to kenpo.
            If drHanteiKenpoDoutouFusaiTekiyoZen.Length > 0 Then
                Call kenpoDoutou(index)
            ElseIf drHanteiKenpoHoukenTekiyoJyogai.Length > 0 Then
                If drHanteiKenpoHoukenTekiyoZen.Length > 0 Then
                    Call kenpoDoutou(index)
                Else
                    Call kenpo(index)
                End If
            Else
                Call kenpo(index)
            End If
            ' The same choice is made for pension, between kounenDoutou and kounen.
            If drHanteiKounenDoutouFusaiTekiyoZen.Length > 0 Then
                Call kounenDoutou(index)
            ElseIf drHanteiKounenHoukenTekiyoJyogai.Length > 0 Then
                If drHanteiKounenHoukenTekiyoZen.Length > 0 Then
                    Call kounenDoutou(index)
                Else
                    Call kounen(index)
                End If
            Else
                Call kounen(index)
            End If
        End If

        ' heikinHoushu is HeikinHoushu from the first history row. With no row, or with a zero
        ' average, it stays 0, and the rules below read 0 as "no average known".
        Dim Heikin() As DataRow = Me.m_NkyShainToukyu.M_NkyShainToukyuRireki.Select("KanriID = " & CType(drTekiyoKaishiYm.KanriID, String))
        ' Only the first history row returned for the KanriID is consulted.
        If Heikin.Length > 0 Then
            If NInt(Heikin(0)("HeikinHoushu")) <> 0 Then
                heikinHoushu = NInt(Heikin(0)("HeikinHoushu"))
            Else
                heikinHoushu = 0
            End If
        End If
        '健保等級
        If (Me.dgdHokenSantei(5, index * 3 + 2).Text.Equals(String.Empty) = False And Me.dgdHokenSantei(3, index * 3 + 2).Text.Equals(String.Empty) = True) Then
            If Me.santeiKbn = 1 Then
                ' Subtracting 0 makes the difference the new grade itself, so a new grade of 5
                ' stores KenpoToukyuSa 5. When santeiKbn is not 1, only the first-row mark is
                ' cleared; the arrow, the second row and KenpoToukyuKekka keep their earlier
                ' contents.
                toukyuSaNoJyuzen = CInt(Me.dgdHokenSantei(5, index * 3 + 2).Text) - 0
                drTekiyoKaishiYm.KenpoToukyuSa = Math.Abs(toukyuSaNoJyuzen)
                Me.dgdHokenSantei(4, index * 3).Text = SHAHO_SANTEI
                Me.dgdHokenSantei(4, index * 3 + 1).Text = String.Empty
                Me.dgdHokenSantei(4, index * 3 + 2).Text = "↑"
                drTekiyoKaishiYm.KenpoToukyuKekka = "1"
            Else
                Me.dgdHokenSantei(4, index * 3).Text = String.Empty
            End If
        ElseIf Me.dgdHokenSantei(5, index * 3 + 2).Text.Equals(String.Empty) = True Then
            Me.dgdHokenSantei(4, index * 3).Text = String.Empty
            Me.dgdHokenSantei(4, index * 3 + 2).Text = String.Empty
            Me.dgdHokenSantei(4, index * 3 + 1).Text = String.Empty
            drTekiyoKaishiYm.KenpoToukyuKekka = ""
        ElseIf (Me.dgdHokenSantei(5, index * 3 + 2).Text.Equals(String.Empty) = False And Me.dgdHokenSantei(3, index * 3 + 2).Text.Equals(String.Empty) = False) Then
            ' kenpoToukyuDiff is the new grade minus the current grade, and the row's KenpoToukyuSa
            ' holds its size. For example, new 22 and current 20 give 2 and KenpoToukyuSa 2.
            kenpoToukyuDiff = CInt(Me.dgdHokenSantei(5, index * 3 + 2).Text) - CInt(Me.dgdHokenSantei(3, index * 3 + 2).Text)
            ' The size is stored before classification, so the edge rules below can only overwrite
            ' it with 2.
            drTekiyoKaishiYm.KenpoToukyuSa = Math.Abs(kenpoToukyuDiff)
            ' santeiKbn 1 and any other value run the same rules. They differ only in what a
            ' non-change becomes: SHAHO_SANTEI here and an empty string in the Else branch.
            If Me.santeiKbn = 1 Then
                ' A move of zero or one grade is not normally a change. The branches below
                ' count a one-grade move as two at the ends of the table: a rise when Houshu
                ' is MAX_KENPO_HOUSYU or more; a rise into grade "2" when the average
                ' heikinHoushu is below MIN_KENPO_HOUSYU or is 0; a fall when Houshu is under
                ' MIN_KENPO_HOUSYU; a fall into grade "49" when heikinHoushu is at or above
                ' MAX_KENPO_HOUSYU or is 0. A move of two or more grades in either direction
                ' always starts as SHAHO_GEPPEN.
                If kenpoToukyuDiff >= 0 And kenpoToukyuDiff < 2 Then
                    If kenpoToukyuDiff = 1 And Houshu >= MAX_KENPO_HOUSYU Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kenpoToukyuDiff = 1 And heikinHoushu <> 0 And heikinHoushu < MIN_KENPO_HOUSYU And Me.dgdHokenSantei(5, index * 3 + 2).Text = "2" Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kenpoToukyuDiff = 1 And heikinHoushu = 0 And Me.dgdHokenSantei(5, index * 3 + 2).Text = "2" Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    Else
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_SANTEI
                    End If
                ElseIf kenpoToukyuDiff < 0 And kenpoToukyuDiff > -2 Then
                    If kenpoToukyuDiff = -1 And Houshu < MIN_KENPO_HOUSYU Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kenpoToukyuDiff = -1 And heikinHoushu <> 0 And heikinHoushu >= MAX_KENPO_HOUSYU And Me.dgdHokenSantei(5, index * 3 + 2).Text = "49" Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kenpoToukyuDiff = -1 And heikinHoushu = 0 And Me.dgdHokenSantei(5, index * 3 + 2).Text = "49" Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    Else
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_SANTEI
                    End If
                Else
                    Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                End If


                ' A SHAHO_GEPPEN result survives only when KoteikyuHendouKbn agrees with its
                ' direction: "1" with a rise, or "2" with a fall. The two empty branches keep the
                ' mark, and every other case demotes it to SHAHO_SANTEI. A demotion leaves any
                ' KenpoToukyuSa of 2 set above in place.
                If Me.dgdHokenSantei(4, index * 3).Text.Equals(SHAHO_GEPPEN) Then
                    If (NStr(drTekiyoKaishiYm("KoteikyuHendouKbn")) = "1" And kenpoToukyuDiff > 0) Then
                    ElseIf (NStr(drTekiyoKaishiYm("KoteikyuHendouKbn")) = "2" And kenpoToukyuDiff < 0) Then
                    Else
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_SANTEI
                    End If
                    ' Each of the three day counts in column 10 must reach nissuKantei. One short
                    ' row is enough to demote the mark to SHAHO_SANTEI, even after it passed the
                    ' KoteikyuHendouKbn test.
                    If (NInt(Me.dgdHokenSantei(10, index * 3).Text) >= nissuKantei And NInt(Me.dgdHokenSantei(10, index * 3 + 1).Text) >= nissuKantei And NInt(Me.dgdHokenSantei(10, index * 3 + 2).Text) >= nissuKantei) = False Then Me.dgdHokenSantei(4, index * 3).Text = SHAHO_SANTEI
                End If

            Else
                ' These are the same rules as the santeiKbn 1 branch, except that every non-change
                ' and every demotion leaves the first-row mark empty instead of SHAHO_SANTEI.
                If kenpoToukyuDiff >= 0 And kenpoToukyuDiff < 2 Then
                    If kenpoToukyuDiff = 1 And Houshu >= MAX_KENPO_HOUSYU Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kenpoToukyuDiff = 1 And heikinHoushu <> 0 And heikinHoushu < MIN_KENPO_HOUSYU And Me.dgdHokenSantei(5, index * 3 + 2).Text = "2" Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kenpoToukyuDiff = 1 And heikinHoushu = 0 And Me.dgdHokenSantei(5, index * 3 + 2).Text = "2" Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    Else
                        Me.dgdHokenSantei(4, index * 3).Text = String.Empty
                    End If
                ElseIf kenpoToukyuDiff < 0 And kenpoToukyuDiff > -2 Then
                    If kenpoToukyuDiff = -1 And Houshu < MIN_KENPO_HOUSYU Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kenpoToukyuDiff = -1 And heikinHoushu <> 0 And heikinHoushu >= MAX_KENPO_HOUSYU And Me.dgdHokenSantei(5, index * 3 + 2).Text = "49" Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kenpoToukyuDiff = -1 And heikinHoushu = 0 And Me.dgdHokenSantei(5, index * 3 + 2).Text = "49" Then
                        drTekiyoKaishiYm.KenpoToukyuSa = 2
                        Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                    Else
                        Me.dgdHokenSantei(4, index * 3).Text = String.Empty
                    End If
                Else
                    Me.dgdHokenSantei(4, index * 3).Text = SHAHO_GEPPEN
                End If

                If Me.dgdHokenSantei(4, index * 3).Text.Equals(SHAHO_GEPPEN) Then
                    If (NStr(drTekiyoKaishiYm("KoteikyuHendouKbn")) = "1" And kenpoToukyuDiff > 0) Then
                    ElseIf (NStr(drTekiyoKaishiYm("KoteikyuHendouKbn")) = "2" And kenpoToukyuDiff < 0) Then
                    Else
                        Me.dgdHokenSantei(4, index * 3).Text = String.Empty
                    End If
                    If (NInt(Me.dgdHokenSantei(10, index * 3).Text) >= nissuKantei And NInt(Me.dgdHokenSantei(10, index * 3 + 1).Text) >= nissuKantei And NInt(Me.dgdHokenSantei(10, index * 3 + 2).Text) >= nissuKantei) = False Then Me.dgdHokenSantei(4, index * 3).Text = String.Empty
                End If
            End If
            ''改定ランク
            If CInt(Me.dgdHokenSantei(5, index * 3 + 2).Text) = CInt(Me.dgdHokenSantei(3, index * 3 + 2).Text) Then
                Me.dgdHokenSantei(4, index * 3 + 1).Text = SHAHO_DOUTOU
                Me.dgdHokenSantei(4, index * 3 + 2).Text = "→"
                drTekiyoKaishiYm.KenpoToukyuKekka = "0"
            ElseIf CInt(Me.dgdHokenSantei(5, index * 3 + 2).Text) > CInt(Me.dgdHokenSantei(3, index * 3 + 2).Text) Then
                Me.dgdHokenSantei(4, index * 3 + 2).Text = "↑"
                Me.dgdHokenSantei(4, index * 3 + 1).Text = String.Empty
                drTekiyoKaishiYm.KenpoToukyuKekka = "1"

            ElseIf CInt(Me.dgdHokenSantei(5, index * 3 + 2).Text) < CInt(Me.dgdHokenSantei(3, index * 3 + 2).Text) Then
                Me.dgdHokenSantei(4, index * 3 + 2).Text = "↓"
                Me.dgdHokenSantei(4, index * 3 + 1).Text = String.Empty
                drTekiyoKaishiYm.KenpoToukyuKekka = "2"
            Else
                Me.dgdHokenSantei(4, index * 3 + 2).Text = String.Empty
                Me.dgdHokenSantei(4, index * 3 + 1).Text = String.Empty
                drTekiyoKaishiYm.KenpoToukyuKekka = ""
            End If
        End If

        '厚生年金
        If (Me.dgdHokenSantei(8, index * 3 + 2).Text.Equals(String.Empty) = False And Me.dgdHokenSantei(6, index * 3 + 2).Text.Equals(String.Empty) = True) Then
            If Me.santeiKbn = 1 Then
                ' With a new pension grade and no current one, the difference is the new grade
                ' itself, as with health.
                toukyuSaNoJyuzen = CInt(Me.dgdHokenSantei(8, index * 3 + 2).Text) - 0
                drTekiyoKaishiYm.KounenToukyuSa = Math.Abs(toukyuSaNoJyuzen)
                Me.dgdHokenSantei(7, index * 3).Text = SHAHO_SANTEI
                Me.dgdHokenSantei(7, index * 3 + 1).Text = String.Empty
                Me.dgdHokenSantei(7, index * 3 + 2).Text = "↑"

                drTekiyoKaishiYm.KounenToukyuKekka = "1"
            Else
                Me.dgdHokenSantei(7, index * 3).Text = String.Empty
            End If
        ElseIf Me.dgdHokenSantei(8, index * 3 + 2).Text.Equals(String.Empty) = True Then
            Me.dgdHokenSantei(7, index * 3).Text = String.Empty
            Me.dgdHokenSantei(7, index * 3 + 2).Text = String.Empty
            Me.dgdHokenSantei(7, index * 3 + 1).Text = String.Empty
            drTekiyoKaishiYm.KounenToukyuKekka = ""
        ElseIf (Me.dgdHokenSantei(8, index * 3 + 2).Text.Equals(String.Empty) = False And Me.dgdHokenSantei(6, index * 3 + 2).Text.Equals(String.Empty) = False) Then
            ' kounenToukyuDiff is the new pension grade minus the current one, and the row's
            ' KounenToukyuSa holds its size.
            kounenToukyuDiff = CInt(Me.dgdHokenSantei(8, index * 3 + 2).Text) - CInt(Me.dgdHokenSantei(6, index * 3 + 2).Text)
            drTekiyoKaishiYm.KounenToukyuSa = Math.Abs(kounenToukyuDiff)
            ' As with health, the santeiKbn 1 branch turns non-changes and demotions into
            ' SHAHO_SANTEI, and the Else branch turns them into an empty string.
            If Me.santeiKbn = 1 Then
                ' These are the pension rules, built like the health ones. The thresholds are
                ' MAX_KOUNEN_HOUSYU and MIN_KOUNEN_HOUSYU, and the end grades are "2" and
                ' KOUNEN_SECOND_GRADE.
                If kounenToukyuDiff >= 0 And kounenToukyuDiff < 2 Then
                    If kounenToukyuDiff = 1 And Houshu >= MAX_KOUNEN_HOUSYU Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kounenToukyuDiff = 1 And heikinHoushu <> 0 And heikinHoushu < MIN_KOUNEN_HOUSYU And Me.dgdHokenSantei(8, index * 3 + 2).Text = "2" Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kounenToukyuDiff = 1 And heikinHoushu = 0 And Me.dgdHokenSantei(8, index * 3 + 2).Text = "2" Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    Else
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_SANTEI
                    End If
                ElseIf kounenToukyuDiff < 0 And kounenToukyuDiff > -2 Then
                    If kounenToukyuDiff = -1 And Houshu < MIN_KOUNEN_HOUSYU Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kounenToukyuDiff = -1 And heikinHoushu <> 0 And heikinHoushu >= MAX_KOUNEN_HOUSYU And Me.dgdHokenSantei(8, index * 3 + 2).Text = KOUNEN_SECOND_GRADE Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kounenToukyuDiff = -1 And heikinHoushu = 0 And Me.dgdHokenSantei(8, index * 3 + 2).Text = KOUNEN_SECOND_GRADE Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    Else
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_SANTEI
                    End If
                Else
                    Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                End If
                ' These are the direction test against KoteikyuHendouKbn and the three-row
                ' day-count test, as for health, and both fall back to SHAHO_SANTEI.
                If Me.dgdHokenSantei(7, index * 3).Text.Equals(SHAHO_GEPPEN) Then
                    If (NStr(drTekiyoKaishiYm("KoteikyuHendouKbn")) = "1" And kounenToukyuDiff > 0) Then
                    ElseIf (NStr(drTekiyoKaishiYm("KoteikyuHendouKbn")) = "2" And kounenToukyuDiff < 0) Then
                    Else
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_SANTEI
                    End If
                    If (NInt(Me.dgdHokenSantei(10, index * 3).Text) >= nissuKantei And NInt(Me.dgdHokenSantei(10, index * 3 + 1).Text) >= nissuKantei And NInt(Me.dgdHokenSantei(10, index * 3 + 2).Text) >= nissuKantei) = False Then Me.dgdHokenSantei(7, index * 3).Text = SHAHO_SANTEI
                End If
            Else
                If kounenToukyuDiff >= 0 And kounenToukyuDiff < 2 Then
                    If kounenToukyuDiff = 1 And Houshu >= MAX_KOUNEN_HOUSYU Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kounenToukyuDiff = 1 And heikinHoushu <> 0 And heikinHoushu < MIN_KOUNEN_HOUSYU And Me.dgdHokenSantei(8, index * 3 + 2).Text = "2" Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kounenToukyuDiff = 1 And heikinHoushu = 0 And Me.dgdHokenSantei(8, index * 3 + 2).Text = "2" Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    Else
                        Me.dgdHokenSantei(7, index * 3).Text = String.Empty
                    End If
                ElseIf kounenToukyuDiff < 0 And kounenToukyuDiff > -2 Then
                    If kounenToukyuDiff = -1 And Houshu < MIN_KOUNEN_HOUSYU Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kounenToukyuDiff = -1 And heikinHoushu <> 0 And heikinHoushu >= MAX_KOUNEN_HOUSYU And Me.dgdHokenSantei(8, index * 3 + 2).Text = KOUNEN_SECOND_GRADE Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    ElseIf kounenToukyuDiff = -1 And heikinHoushu = 0 And Me.dgdHokenSantei(8, index * 3 + 2).Text = KOUNEN_SECOND_GRADE Then
                        drTekiyoKaishiYm.KounenToukyuSa = 2
                        Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                    Else
                        Me.dgdHokenSantei(7, index * 3).Text = String.Empty
                    End If
                Else
                    Me.dgdHokenSantei(7, index * 3).Text = SHAHO_GEPPEN
                End If
                ' These are the same two tests, but they fall back to an empty mark.
                If Me.dgdHokenSantei(7, index * 3).Text.Equals(SHAHO_GEPPEN) Then
                    If (NStr(drTekiyoKaishiYm("KoteikyuHendouKbn")) = "1" And kounenToukyuDiff > 0) Then
                    ElseIf (NStr(drTekiyoKaishiYm("KoteikyuHendouKbn")) = "2" And kounenToukyuDiff < 0) Then
                    Else
                        Me.dgdHokenSantei(7, index * 3).Text = String.Empty
                    End If
                    If (NInt(Me.dgdHokenSantei(10, index * 3).Text) >= nissuKantei And NInt(Me.dgdHokenSantei(10, index * 3 + 1).Text) >= nissuKantei And NInt(Me.dgdHokenSantei(10, index * 3 + 2).Text) >= nissuKantei) = False Then Me.dgdHokenSantei(7, index * 3).Text = String.Empty
                End If
            End If
            ''改定ランク
            If CInt(Me.dgdHokenSantei(8, index * 3 + 2).Text) = CInt(Me.dgdHokenSantei(6, index * 3 + 2).Text) Then
                Me.dgdHokenSantei(7, index * 3 + 1).Text = SHAHO_DOUTOU
                Me.dgdHokenSantei(7, index * 3 + 2).Text = "→"
                drTekiyoKaishiYm.KounenToukyuKekka = "0"

            ElseIf CInt(Me.dgdHokenSantei(8, index * 3 + 2).Text) > CInt(Me.dgdHokenSantei(6, index * 3 + 2).Text) Then
                Me.dgdHokenSantei(7, index * 3 + 2).Text = "↑"
                Me.dgdHokenSantei(7, index * 3 + 1).Text = String.Empty
                drTekiyoKaishiYm.KounenToukyuKekka = "1"
            ElseIf CInt(Me.dgdHokenSantei(8, index * 3 + 2).Text) < CInt(Me.dgdHokenSantei(6, index * 3 + 2).Text) Then
                Me.dgdHokenSantei(7, index * 3 + 2).Text = "↓"
                Me.dgdHokenSantei(7, index * 3 + 1).Text = String.Empty
                drTekiyoKaishiYm.KounenToukyuKekka = "2"
            Else
                Me.dgdHokenSantei(7, index * 3 + 2).Text = String.Empty
                Me.dgdHokenSantei(7, index * 3 + 1).Text = String.Empty
                drTekiyoKaishiYm.KounenToukyuKekka = ""
            End If
        End If

        ' The two first-row marks are combined. SHAHO_GEPPEN in either column wins and stores
        ' SanteiKbn 1; both empty shows nothing and stores 2; any other mix shows SHAHO_SANTEI and
        ' stores 0. For example, health SHAHO_SANTEI with pension empty gives SanteiKbn 0.
        If Me.dgdHokenSantei(4, index * 3).Text.Equals(SHAHO_GEPPEN) Or Me.dgdHokenSantei(7, index * 3).Text.Equals(SHAHO_GEPPEN) Then
            Me.dgdHokenSantei(0, index * 3).Text = SHAHO_GEPPEN
            drTekiyoKaishiYm.SanteiKbn = Int32.Parse("1")

        ElseIf Me.dgdHokenSantei(4, index * 3).Text.Equals(String.Empty) And Me.dgdHokenSantei(7, index * 3).Text.Equals(String.Empty) Then
            Me.dgdHokenSantei(0, index * 3).Text = String.Empty
            drTekiyoKaishiYm.SanteiKbn = Int32.Parse("2")
        Else
            Me.dgdHokenSantei(0, index * 3).Text = SHAHO_SANTEI
            drTekiyoKaishiYm.SanteiKbn = Int32.Parse("0")
        End If

        Dim tekiyoMonth As Integer
        Dim tekiyoYear As Integer

        ' m_SanteiKaishiYm is read as a four-character year followed by the month from the fifth
        ' character on. SanteiKbn 0 moves the month forward by five, and SanteiKbn 1 or 2 moves it
        ' by three.
        tekiyoYear = Int32.Parse(Me.m_SanteiKaishiYm.Substring(0, 4))
        If drTekiyoKaishiYm.SanteiKbn = 0 Then
            tekiyoMonth = Int32.Parse(Me.m_SanteiKaishiYm.Substring(4)) + 5

        Else
            tekiyoMonth = Int32.Parse(Me.m_SanteiKaishiYm.Substring(4)) + 3
        End If
        '特例用
        If Me.isTokureiYokugetsu Then
            ' isTokureiYokugetsu pushes the start one month further.
            tekiyoMonth = tekiyoMonth + 1
        End If
        ' The largest possible sum is 12 + 5 + 1 = 18, so one subtraction of 12 is enough when the
        ' starting month is 1 to 12. For example, month 10 with SanteiKbn 0 gives 15, which
        ' becomes month 3 of the next year.
        If tekiyoMonth > 12 Then
            tekiyoMonth = tekiyoMonth - 12
            tekiyoYear = tekiyoYear + 1
        End If

        ' The grid shows the year and the zero-padded month, followed by 年 and 月, in column
        ' PART_NISSU of the block's third row. The row stores the same value as a six-character
        ' yyyyMM string.
        Me.dgdHokenSantei(PART_NISSU, index * 3 + 2).Text = tekiyoYear.ToString() & "年" & tekiyoMonth.ToString().PadLeft(2, "0"c) & "月"
        drTekiyoKaishiYm.TekiyoKaishiYm = tekiyoYear.ToString() & tekiyoMonth.ToString().PadLeft(2, "0"c)
    End Sub

End Class
#End Region
