' Handles the premium fields of the employee insurance page: switching a premium box between
' manual overwrite and automatic calculation, computing the lblKosodateShienkinGaku amount next to
' a premium, and checking the employee code. UwakagiChange acts on whichever premium textbox has
' focus and recalculates it from the txtKenpoHoushu amount through GetRyoritsu. kosodateGakuCalc
' adds extra rates to the premium rate, runs the shared NkyCommon premium calculation and writes
' the label amount. KomokuChk checks the code against the parent input form's data and the
' syaYinNyuyokuKodoHosiki mode. All three expect the parent form to be a frmNkyShainInfoInput.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Windows.Forms
Imports GrapeCity.Win.MultiRow
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Win
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.BaseGrid
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.WorkBook
Partial Public Class frmNkyShainShahoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    'STR FORMAT

#Region "ｺﾝﾎﾟｰﾈﾝﾄ"
#End Region

    ''' <summary>
    ''' With selfFlg True the box keeps its current IsOverWrite state and is only recalculated; with
    ''' False the state is flipped first. m_changeFlg stays True for the whole call and is cleared
    ''' in Finally, including on the early exits, so other handlers can tell that values are being
    ''' set by code.
    ''' </summary>
    Private Sub UwakagiChange(Optional ByVal selfFlg As Boolean = False)

        Try
            m_changeFlg = True
            Dim inputForm As frmNkyShainInfoInput
            inputForm = CType(Me.ParentForm, frmNkyShainInfoInput)
            '訂正モード以外では処理しない
            If Not inputForm.UclBaseFunctionControl.F5Enabled Then
                Exit Sub
            End If
            's Validatingイベントと二重に補助機能処理を行っていたため修正
            Select Case True
                Case txtKenpoHokenryo.Focused   '健康保険料
                    If selfFlg = False Then txtKenpoHokenryo.IsOverWrite = Not txtKenpoHokenryo.IsOverWrite
                    txtKenpoHokenryo.IsOverWrite = txtKenpoHokenryo.IsOverWrite

                    ' Automatic mode applies rate code "1" to the txtKenpoHoushu amount, with an
                    ' empty value taken as 0 by NDec. The two lblKosodateShienkin labels are shown
                    ' here only when the business date's year is after 2025, and they are hidden
                    ' whenever this box is in overwrite mode.
                    If Not txtKenpoHokenryo.IsOverWrite Then

                        txtKenpoHokenryo.DBValue = GetRyoritsu("1", NullReplace.NDec(txtKenpoHoushu.Value))
                        If UserContext.GyomuDate.Year > 2025 Then
                            lblKosodateShienkin.Visible = True
                            lblKosodateShienkinGaku.Visible = True
                        End If

                    Else

                        lblKosodateShienkin.Visible = False
                        lblKosodateShienkinGaku.Visible = False
                    End If
                    Exit Sub
                Case txtKaigoHokenryo.Focused   '介護保険料
                    If selfFlg = False Then txtKaigoHokenryo.IsOverWrite = Not txtKaigoHokenryo.IsOverWrite
                    txtKaigoHokenryo.IsOverWrite = txtKaigoHokenryo.IsOverWrite

                    If Not txtKaigoHokenryo.IsOverWrite Then
                        ' Uses the same amount as the health premium, with rate code "2".
                        txtKaigoHokenryo.DBValue = GetRyoritsu("2", NullReplace.NDec(txtKenpoHoushu.Value))
                    End If

                Case txtKounenHokenryo.Focused  '厚生年金保険料
                    If selfFlg = False Then txtKounenHokenryo.IsOverWrite = Not txtKounenHokenryo.IsOverWrite
                    txtKounenHokenryo.IsOverWrite = txtKounenHokenryo.IsOverWrite

                    If Not txtKounenHokenryo.IsOverWrite Then
                        ' A zero or empty amount sets the premium to 0 directly and skips
                        ' makeHokenryou and GetRyoritsu with code "3". The fund box below follows
                        ' the same pattern with code "4".
                        If NullReplace.NDec(txtKenpoHoushu.Value) <> 0 Then
                            txtKounenHokenryo.DBValue = GetRyoritsu("3", makeHokenryou(NullReplace.NDec(txtKenpoHoushu.Value)))
                        Else
                            txtKounenHokenryo.DBValue = 0
                        End If
                    End If

                Case txtKikinKakekin.Focused    '基金加入金
                    If selfFlg = False Then txtKikinKakekin.IsOverWrite = Not txtKikinKakekin.IsOverWrite
                    txtKikinKakekin.IsOverWrite = txtKikinKakekin.IsOverWrite

                    If Not txtKikinKakekin.IsOverWrite Then
                        If NullReplace.NDec(txtKenpoHoushu.Value) <> 0 Then
                            txtKikinKakekin.DBValue = GetRyoritsu("4", makeHokenryou(NullReplace.NDec(txtKenpoHoushu.Value)))
                        Else
                            txtKikinKakekin.DBValue = 0
                        End If
                    End If

            End Select
        Finally
            m_changeFlg = False
        End Try

    End Sub

    ''' <summary>
    ''' Adds every rate from NkyRyoritsuInfo("8", "0") to ryoritsu and recalculates the premium with
    ''' the combined rate through EditShahoHokenCalcDs and NkyCommon.HokenryoGet. It returns the
    ''' first result row's Hokenryo. When there are no such rates, the label is left as it is and
    ''' hokenryoA is returned unchanged.
    ''' </summary>
    Private Function kosodateGakuCalc(ByVal hokenryoA As Decimal,
                  ByVal ryoritsu As Decimal, ByVal hokenSyubtuParam As String, ByVal kenpoHoushuParam As Decimal) As Decimal
        Dim ryoritsuB As Decimal = 0
        If NkyRyoritsuInfo("8", "0").Length > 0 Then
            Dim i As Integer = 0
            For i = 0 To NkyRyoritsuInfo("8", "0").Length - 1
                With NkyRyoritsuInfo("8", "0")(i)
                    ' After the loop, ryoritsuB holds only the last entry's rate, and only that
                    ' rate drives the label amount below.
                    ryoritsuB = NullReplace.NDec(.NRyoritsu)
                    ryoritsu = ryoritsu + ryoritsuB
                End With
            Next

            ' The dataset is fetched again, filled with the combined rate, and then replaced by
            ' HokenryoGet's result before the premium is read.
            ShahoHokenCalcDs = NkyCommon.GetShahoHokenCalcDs
            EditShahoHokenCalcDs(kanriID, hokenSyubtuParam, kenpoHoushuParam, ryoritsu)
            '保険料計算処理
            ShahoHokenCalcDs = NkyCommon.HokenryoGet(ShahoHokenCalcDs, kyuyoKojoData, hokenData, tempDate)
            hokenryoA = NullReplace.NDec(ShahoHokenCalcDs.Tables(0).Rows(0)("Hokenryo"))

            ' The rate is per mille; for example, ryoritsuB 2.35 and an amount of 150000 give
            ' 352.5.
            Dim HokenryouKosodateGakuTotal As Decimal = (ryoritsuB * kenpoHoushuParam) / 1000

            ' Rounding follows KenpoHasuShori in the first M_NkyHoken row. For 352.5, mode 0 gives
            ' 353 (first cut to 2 places, then half away from zero), 1 gives 352, 2 gives 353, and
            ' 3 gives 352 because a fraction of exactly .5 goes down. Any other value leaves the
            ' amount unrounded.
            Select Case NullReplace.NInt(hokenData.M_NkyHoken.Rows(0).Item("KenpoHasuShori"))
                Case 0  '四捨五入
                    HokenryouKosodateGakuTotal = Math.Round(decRound(HokenryouKosodateGakuTotal, 2), MidpointRounding.AwayFromZero)
                Case 1  '切捨て
                    HokenryouKosodateGakuTotal = Math.Floor(HokenryouKosodateGakuTotal)
                Case 2  '切上げ
                    HokenryouKosodateGakuTotal = Math.Ceiling(HokenryouKosodateGakuTotal)
                Case 3  '五捨五超入
                    If (HokenryouKosodateGakuTotal - Math.Floor(HokenryouKosodateGakuTotal)) <= 0.5 Then
                        HokenryouKosodateGakuTotal = Math.Floor(HokenryouKosodateGakuTotal)
                    Else
                        HokenryouKosodateGakuTotal = Math.Ceiling(HokenryouKosodateGakuTotal)
                    End If
            End Select

            Me.lblKosodateShienkinGaku.Text = NullReplace.NStr(Format(HokenryouKosodateGakuTotal, STR_FORMAT)) & "円"
        End If
        Return hokenryoA
    End Function
    ''' <summary>
    ''' Returns True only when the code passes every check. The first failing check flags
    ''' txtShainCode, shows its message, restores the text to Code, refocuses the box and returns
    ''' False.
    ''' </summary>
    Private Function KomokuChk() As Boolean

        Dim shainInfoForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
        Try
            '社員コード有無チェック
            If processMode = 1 Then
                Dim rows() As DataRow = shainInfoForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Select("ShainCode ='" & NullReplace.NStr(Me.txtShainCode.DBValue).TrimEnd & "'")
                If 0 = rows.Length Then
                    txtShainCode.SetError()
                    Call UIUtil.ShowMessage(shainInfoForm.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "")
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                    Return False
                End If
            Else
                If String.Empty.Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                    txtShainCode.SetError()
                    Call UIUtil.ShowMessage(shainInfoForm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                    txtShainCode.Text = Code
                    txtShainCode.Focus()
                    Return False
                End If
            End If
            '社員ｺｰﾄﾞ入力方式 1:自動採番 999999以上:採番の場合は999999を越えてはいけない
            If "1".Equals(syaYinNyuyokuKodoHosiki) AndAlso 999999 < NullReplace.NInt(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                txtShainCode.SetError()
                Call UIUtil.ShowMessage(shainInfoForm.UserContext, "Nky_Err_ShainCodeNumbering", "", "", "", "", "", "")
                txtShainCode.Text = Code
                txtShainCode.Focus()
                Return False
            End If
            '入力の場合 数値のみ
            If ("1".Equals(syaYinNyuyokuKodoHosiki) _
            Or "2".Equals(syaYinNyuyokuKodoHosiki)) _
            AndAlso Not NkyCommon.IsValidNumericShainCode(RTrim(NullReplace.NStr(txtShainCode.DBValue))) Then
                txtShainCode.SetError()
                Call UIUtil.ShowMessage(shainInfoForm.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "")
                txtShainCode.Text = Code
                txtShainCode.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function
End Class
