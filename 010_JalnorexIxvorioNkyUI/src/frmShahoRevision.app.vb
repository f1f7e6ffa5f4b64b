Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

''' <summary>
''' The social-insurance revision screen (J52): the remuneration and grade steps that calcToukyu
''' uses, the redisplay by the display filters and order, and the handlers of those filters and of
''' F8 (行削除), F9 (一覧出力) and Shift+F8 (従前改定一括削除).
''' </summary>
''' <remarks>
''' Each employee takes three grid rows from index * 3. Health insurance: current grade in
''' column 3, kind in 4, new grade in 5; pension: current 6, kind 7, new 8 (second row the
''' standard remuneration, third row the grade). Columns 10 to 14 hold the days, the cash and
''' in-kind pay, the month totals and the total, average and corrected average.
''' </remarks>
Partial Public Class frmShahoRevision

#Region "remuneration and grades"

    ''' <summary>
    ''' Calculates the remuneration of employee block <paramref name="index"/> from its three
    ''' months on the grid: the month totals of cash and in-kind pay, the total and the average of
    ''' the months with enough days, and then the grades from the corrected average when one is
    ''' entered, otherwise from the average.
    ''' </summary>
    Private Sub calcHoushu(ByVal index As Integer)
        Dim kanriID As String = Me.dgdHokenSantei(18, index * 3).Text
        Dim santeiRows() As DataRow = Me.t_NkyShahoSantei.T_NkyShahoSantei.Select("KanriID = " & kanriID)
        If santeiRows.Length = 0 Then
            Exit Sub
        End If
        Dim santeiRow As NkyShahoSanteiData.T_NkyShahoSanteiRow = DirectCast(santeiRows(0), NkyShahoSanteiData.T_NkyShahoSanteiRow)

        Dim shortTimeWork As Boolean = False
        Dim revisionRows() As DataRow = Me.t_NkyRevision.Tables(0).Select(String.Format("shain_KanriID = {0}", kanriID))
        If revisionRows.Length > 0 Then
            shortTimeWork = NBool(revisionRows(0)("shain_ShortTimeWorkKbn"))
        End If
        Dim nissuKantei As Integer = If(shortTimeWork, SANTEI_KISONISSU_TANJIKAN, KISAN_NISSU)

        Dim goukei As Int64 = 0
        Dim months As Integer = 0
        For m As Integer = 0 To 2
            Dim nissu As Integer = NInt(Me.dgdHokenSantei(10, index * 3 + m).Text)
            Dim kinsen As Int64 = CLng(NDec(Me.dgdHokenSantei(11, index * 3 + m).Text))
            Dim genbutsu As Int64 = CLng(NDec(Me.dgdHokenSantei(12, index * 3 + m).Text))
            Dim gakuKei As Int64 = kinsen + genbutsu
            Me.dgdHokenSantei(13, index * 3 + m).Text = CStr(gakuKei)

            santeiRow("ShiharaiKisoNissu" & (m + 1)) = nissu
            santeiRow("KinsenShiharai" & (m + 1)) = kinsen
            santeiRow("GenbutsuShiharai" & (m + 1)) = genbutsu
            santeiRow("ShiharaiGakuKei" & (m + 1)) = gakuKei

            If nissu >= nissuKantei Then
                goukei += gakuKei
                months += 1
            End If
        Next

        Dim heikin As Int64 = 0
        If months > 0 Then
            heikin = goukei \ months
        End If
        Me.dgdHokenSantei(14, index * 3).Text = CStr(goukei)
        Me.dgdHokenSantei(14, index * 3 + 1).Text = If(months > 0, CStr(heikin), String.Empty)
        santeiRow.ShikyuGoukei = goukei
        santeiRow.ShikyuHeikin = heikin

        Dim houshu As Int64 = heikin
        If Me.dgdHokenSantei(14, index * 3 + 2).Text.Equals(String.Empty) Then
            santeiRow("ShuseiHeikin") = DBNull.Value
        Else
            houshu = CLng(NDec(Me.dgdHokenSantei(14, index * 3 + 2).Text))
        End If
        If houshu > MAX_HOUSHU Then
            houshu = MAX_HOUSHU
        End If
        calcToukyu(index, houshu)
    End Sub

    ''' <summary>The health grade stays as it is (同等): the new grade is the current one.</summary>
    Private Sub kenpoDoutou(ByVal index As Integer)
        KeepToukyu(index, 3, 5, "JyuzenKenpoHoushu", "JyuzenKenpoToukyu", "KetteiKenpoHoushu", "KetteiKenpoToukyu")
    End Sub

    ''' <summary>The pension grade stays as it is (同等): the new grade is the current one.</summary>
    Private Sub kounenDoutou(ByVal index As Integer)
        KeepToukyu(index, 6, 8, "JyuzenKounenHoushu", "JyuzenKounenToukyu", "KetteiKounenHoushu", "KetteiKounenToukyu")
    End Sub

    ''' <summary>The employee has no health grade to decide (not insured on the date): the new grade is empty.</summary>
    Private Sub kenpo(ByVal index As Integer)
        ClearToukyu(index, 5, "KetteiKenpoHoushu", "KetteiKenpoToukyu")
    End Sub

    ''' <summary>The employee has no pension grade to decide (not insured on the date): the new grade is empty.</summary>
    Private Sub kounen(ByVal index As Integer)
        ClearToukyu(index, 8, "KetteiKounenHoushu", "KetteiKounenToukyu")
    End Sub

    Private Function SanteiRowOf(ByVal index As Integer) As DataRow
        Dim rows() As DataRow = Me.t_NkyShahoSantei.T_NkyShahoSantei.Select("KanriID = " & Me.dgdHokenSantei(18, index * 3).Text)
        Return If(rows.Length > 0, rows(0), Nothing)
    End Function

    Private Sub KeepToukyu(ByVal index As Integer, ByVal currentColumn As Integer, ByVal newColumn As Integer, _
                           ByVal jyuzenHoushu As String, ByVal jyuzenToukyu As String, ByVal ketteiHoushu As String, ByVal ketteiToukyu As String)
        Me.dgdHokenSantei(newColumn, index * 3 + 1).Text = Me.dgdHokenSantei(currentColumn, index * 3 + 1).Text
        Me.dgdHokenSantei(newColumn, index * 3 + 2).Text = Me.dgdHokenSantei(currentColumn, index * 3 + 2).Text
        Dim row As DataRow = SanteiRowOf(index)
        If row IsNot Nothing Then
            row(ketteiHoushu) = row(jyuzenHoushu)
            row(ketteiToukyu) = row(jyuzenToukyu)
        End If
    End Sub

    Private Sub ClearToukyu(ByVal index As Integer, ByVal newColumn As Integer, ByVal ketteiHoushu As String, ByVal ketteiToukyu As String)
        Me.dgdHokenSantei(newColumn, index * 3 + 1).Text = String.Empty
        Me.dgdHokenSantei(newColumn, index * 3 + 2).Text = String.Empty
        Dim row As DataRow = SanteiRowOf(index)
        If row IsNot Nothing Then
            row(ketteiHoushu) = DBNull.Value
            row(ketteiToukyu) = DBNull.Value
        End If
    End Sub

#End Region

#Region "display"

    ''' <summary>
    ''' Shows the employees again by the display filter (hyojiShain) and order (sort), from the
    ''' revision data as it is now.
    ''' </summary>
    Private Sub SaiHyoji()
        Dim loaded As Integer = Me.loadFlg
        Me.loadFlg = 0
        Try
            Me.dgdHokenSantei.Redraw = False
            Dim selectRows() As DataRow = Me.t_NkyShahoSantei.T_NkyShahoSantei.Select(hyojiShain, sort)
            Me.setGuiInfo(selectRows.Length.ToString)
            For ix As Integer = 0 To selectRows.Length - 1
                setSanteiData(ix, DirectCast(selectRows(ix), NkyShahoSanteiData.T_NkyShahoSanteiRow))
                calcShahoSyubetu(ix)
                calcHoushu(ix)
            Next
        Finally
            Me.dgdHokenSantei.Redraw = True
            Me.loadFlg = loaded
        End Try
    End Sub

    ''' <summary>The display filter: everyone, the annual determinations (SanteiKbn 0) or the changes (SanteiKbn 1).</summary>
    Private Sub optHyouziSyain_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        optHyouziSyain1.CheckedChanged, optHyouziSyain2.CheckedChanged, optHyouziSyain3.CheckedChanged
        Try
            If Not sender.Checked Then
                Exit Sub
            End If
            If sender Is optHyouziSyain2 Then
                hyojiShain = "SanteiKbn = 0"
            ElseIf sender Is optHyouziSyain3 Then
                hyojiShain = "SanteiKbn = 1"
            Else
                hyojiShain = String.Empty
            End If
            Redisplay()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>The display order: health-insurance code, department and employee code, or employee code.</summary>
    Private Sub optHyouzizyun_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        optHyouzizyun1.CheckedChanged, optHyouzizyun2.CheckedChanged, optHyouzizyun3.CheckedChanged
        Try
            If Not sender.Checked Then
                Exit Sub
            End If
            If sender Is optHyouzizyun2 Then
                sortShaho = "BukaCode ASC, ShainCode ASC"
            ElseIf sender Is optHyouzizyun3 Then
                sortShaho = "ShainCode ASC"
            Else
                sortShaho = "IntKenpoCode ASC, BukaCode ASC, ShainCode ASC"
            End If
            Redisplay()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Whether the order starts with the establishment (はい) or not (いいえ).</summary>
    Private Sub optZigyou_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        optZigyou1.CheckedChanged, optZigyou2.CheckedChanged
        Try
            If Not sender.Checked Then
                Exit Sub
            End If
            sortZigyou = If(sender Is optZigyou1, "JigyoshoCode ASC", String.Empty)
            Redisplay()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Joins the order parts and shows the employees again once the screen is loaded.</summary>
    Private Sub Redisplay()
        If sortShaho.Equals(String.Empty) Then
            sortShaho = "IntKenpoCode ASC, BukaCode ASC, ShainCode ASC"
        End If
        sort = If(sortZigyou.Equals(String.Empty), sortShaho, sortZigyou & ", " & sortShaho)
        If Me.loadFlg = 1 Then
            SaiHyoji()
        End If
    End Sub

#End Region

#Region "function keys"

    ''' <summary>F8 (行削除): takes the employee at the cursor out of the revision after a confirmation.</summary>
    Private Sub frmShahoRevision_F8KeyDown() Handles Me.F8KeyDown
        Try
            If Not uclBaseFunction.F8Enabled OrElse dgdHokenSantei.MaxRows = 0 Then
                Exit Sub
            End If
            If UIUtil.ShowMessage(UserContext, NkyConst.NKY_CON_SELECTEDROWDELETE, "", "", "", "", "", "") <> DialogResult.Yes Then
                Exit Sub
            End If
            Dim row As DataRow = SanteiRowOf(dgdHokenSantei.ActivePosition.Row \ 3)
            If row IsNot Nothing Then
                row.Delete()
            End If
            SaiHyoji()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9 (一覧出力): saves the revision for printing and opens the determination and change list
    ''' for its start month with the screen's order and filter.
    ''' </summary>
    Private Sub frmShahoRevision_F9KeyDown() Handles Me.F9KeyDown
        Try
            If Not uclBaseFunction.F9Enabled Then
                Exit Sub
            End If
            btnAffirmation.Focus()
            Me.printBtnFlg = True
            Try
                FormSave()
            Finally
                Me.printBtnFlg = False
            End Try

            Dim holder As New NkySanteiOutputDataHolder
            holder.ParentForm = Me
            holder.SanteiKaishiYm = Me.m_SanteiKaishiYm
            holder.OutputSortJigyosyo = If(sortZigyou.Equals(String.Empty), "0", "1")
            holder.OutputSelect = If(hyojiShain.Equals("SanteiKbn = 0"), "1", If(hyojiShain.Equals("SanteiKbn = 1"), "2", "0"))
            FormController.Instance.ShowDialog(FormController.Instance.CreateForm("frmSanteiGeppenOutput"), Me, holder)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>Shift+F8 (従前改定一括削除): clears the month of the previous revision of every employee after a confirmation ("000000", which the page and the 算定月変一覧表 read as no month).</summary>
    Private Sub frmShahoRevision_SF8KeyDown() Handles Me.SF8KeyDown
        Try
            If Not uclBaseFunction.SF8Enabled Then
                Exit Sub
            End If
            If UIUtil.ShowMessage(UserContext, NkyConst.NKY_CON_LASTTIMESANTEIDELETE, "", "", "", "", "", "") <> DialogResult.Yes Then
                Exit Sub
            End If
            For Each row As NkyShahoSanteiData.T_NkyShahoSanteiRow In Me.t_NkyShahoSantei.T_NkyShahoSantei.Select()
                row("JyuzenKaiteiTsuki") = "000000"
            Next
            SaiHyoji()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
