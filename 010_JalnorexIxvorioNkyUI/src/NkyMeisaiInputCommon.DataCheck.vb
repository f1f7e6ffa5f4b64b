' Validates the per-item attendance text boxes of the detail-entry screen, formats a box's value
' for editing and for display, and passes screen data to a business-logic gateway for saving. The
' one-argument DataCheck walks txtKintaiCode and picks each box's rules from columns 7, 12 and 13
' of its layout rows. It marks failing boxes with SetError, keeps the first failing box in the
' shared field m_ErrorObject, shows one message per error kind and moves focus there; ClearErr
' removes a mark. The two-argument DataCheck runs a table-wide transfer check for a given message
' ID, and both checks only act when m_kinoKbn is NKY_FUNC_KYUYO. SetUwagaki strips units for
' editing when given a caption; with an empty caption it writes the value back with units, runs
' Saikeisan if the box changed and no error is pending, and drops m_ErrorObject once that box has
' focus.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.Input

Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region "メンバー変数"


    ' ---------------------------------------------------
    ''' <summary>数値型書式の文字列</summary>
    ' ---------------------------------------------------


#End Region

#Region "パブリック変数宣言"
#End Region

#Region "非表示項目の検索"
#End Region


#Region "データチェック ☆勤怠年休付与情報項目編集(txt)"


    ' ---------------------------------------------------
    ''' <summary>入力チェックを行います。</summary>
    ''' <param name="frm">BaseForm情報</param>
    ''' <returns>チェック結果(true:OK, false:NG)</returns>
    ''' <remarks>
    ''' Name:DataCheck
    ''' </remarks>
    ' ---------------------------------------------------
    Private Function DataCheck(ByVal frm As frmNkyBase) As Boolean


        ' One flag per message kind, so a box failing several rules, or many boxes failing one
        ' rule, still produce each message only once after the loop.
        Dim errKyuyoMinuteFormat As Boolean = False             '分単位
        Dim errKyuyoDateFormat As Boolean = False     '時間
        Dim errKyuyoJikanShoka As Boolean = False     '時間消化
        Dim errKyuyoFurikaeShoka As Boolean = False     '転給
        Dim errKyuyoZenyukyuzanjiCompare As Boolean = False     '転終
        Dim errKyuyoFurikaeCompare As Boolean = False
        Dim drSelect() As DataRow

        ' kekkinJikanBase holds the first code 002 or 004 value met, and hasKekkinJikanBase tells
        ' a real zero baseline apart from no baseline yet.
        Dim kekkinJikanBase As Decimal = Nothing '合計
        Dim dm2 As Decimal = Nothing '振替
        Dim dm3 As Decimal = Nothing '欠勤
        Dim hasKekkinJikanBase As Boolean = False '合計フラグ
        Dim dm4 As Decimal = Nothing '休暇


        ' Outside the NKY_FUNC_KYUYO function no rule is applied and the method returns True.
        If (NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn)) Then

            ' The cast requires m_meisaiInputResultData to be the NKY_FUNC_KYUYO result type; any
            ' other type throws InvalidCastException here.
            Dim input As NkyKyuyoMeisaiInputResultData = DirectCast(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData)
            For i As Integer = 0 To txtKintaiCode.Length - 1
                ' Box i is tied to layout ID 1 followed by i+1 in two digits, so index 0 reads
                ' "KoumokuLayoutID = 101" and index 11 reads 112; a box with no matching row is
                ' skipped.
                drSelect = input.NkyShainKyuyoInfoData.Tables(0).Select(String.Format("KoumokuLayoutID = 1{0:D2}", i + 1))

                For Each dr As DataRow In drSelect

                    ' The rules below are independent Ifs, not an ElseIf chain, so one row can
                    ' trip several of them and set several flags for the same box.
                    If ("1".Equals(NullReplace.NStr(dr.Item(7))) _
                        AndAlso ("2".Equals(NullReplace.NStr(dr.Item(13))) AndAlso "1".Equals(NullReplace.NStr(input.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).NJikanKbn)))) Then

                        ' The fraction of the absolute value must stay below .6, so 7.59 and -7.59
                        ' pass while 7.60 and 7.75 fail; the whole part is not limited.
                        If (System.Math.Abs(NullReplace.NDec(DirectCast(txtKintaiCode(i), JalnorexTextEditor).DBValue)) - System.Math.Floor(System.Math.Abs(NullReplace.NDec(DirectCast(txtKintaiCode(i), JalnorexTextEditor).DBValue))) >= 0.6) Then

                            DirectCast(txtKintaiCode(i), JalnorexTextEditor).SetError()
                            errKyuyoMinuteFormat = True
                            If m_ErrorObject Is Nothing Then
                                m_ErrorObject = txtKintaiCode(i)
                            End If
                        End If

                    End If

                    '振替時間の分チェック
                    If ("6".Equals(NullReplace.NStr(dr.Item(7))) _
                        AndAlso ("2".Equals(NullReplace.NStr(dr.Item(13))) AndAlso "1".Equals(NullReplace.NStr(input.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).NJikanKbn))) _
                        AndAlso (Not "1".Equals(NullReplace.NStr(dr.Item(13))) And (Not "004".Equals(NullReplace.NStr(dr.Item(12))) And Not "009".Equals(NullReplace.NStr(dr.Item(12)))))) Then

                        ' Same .6 fraction rule as above, but the value is read through
                        ' FormatValue instead of DBValue, and codes 004 and 009 are left to their
                        ' own rules further down.
                        If (System.Math.Abs(NullReplace.NDec(FormatValue(txtKintaiCode(i)))) - System.Math.Floor(System.Math.Abs(NullReplace.NDec(FormatValue(txtKintaiCode(i))))) >= 0.6) Then

                            DirectCast(txtKintaiCode(i), JalnorexTextEditor).SetError()
                            errKyuyoMinuteFormat = True
                            If m_ErrorObject Is Nothing Then
                                m_ErrorObject = txtKintaiCode(i)
                            End If
                        End If

                    End If


                    ' The 007 and 010 exclusion is tested on the first selected row's column 12,
                    ' not on the current row's.
                    If ("1".Equals(NullReplace.NStr(dr.Item(7))) _
                        AndAlso "1".Equals(NullReplace.NStr(dr.Item(13))) AndAlso (Not "007".Equals(NullReplace.NStr(drSelect(0).Item(12))) AndAlso Not "010".Equals(NullReplace.NStr(drSelect(0).Item(12))))) Then

                        ' Only whole or half steps pass: 2.5 and 3 are accepted, 2.25 fails.
                        ' Without Abs, -2.5 floors to -3, leaving 0.5, so it passes, while -2.25
                        ' leaves 0.75 and fails.
                        If (NullReplace.NDec(DirectCast(txtKintaiCode(i), JalnorexTextEditor).DBValue) - Math.Floor(NullReplace.NDec(DirectCast(txtKintaiCode(i), JalnorexTextEditor).DBValue)) <> 0.5 AndAlso _
                            NullReplace.NDec(DirectCast(txtKintaiCode(i), JalnorexTextEditor).DBValue) - Math.Floor(NullReplace.NDec(DirectCast(txtKintaiCode(i), JalnorexTextEditor).DBValue)) <> 0 _
                            ) Then
                            DirectCast(txtKintaiCode(i), JalnorexTextEditor).SetError()
                            errKyuyoDateFormat = True
                            If m_ErrorObject Is Nothing Then
                                m_ErrorObject = txtKintaiCode(i)
                            End If
                        End If
                    End If

                    '時間消化の分項目チェック
                    If ("6".Equals(NullReplace.NStr(dr.Item(7))) _
                        AndAlso "1".Equals(NullReplace.NStr(dr.Item(13))) AndAlso Not "005".Equals(NullReplace.NStr(dr.Item(12))) _
                        ) Then

                        ' Same whole-or-half rule as above for category 6 rows, read through
                        ' FormatValue and skipping code 005.
                        If (NullReplace.NDec(FormatValue(txtKintaiCode(i))) - Math.Floor(NullReplace.NDec(FormatValue(txtKintaiCode(i)))) <> 0.5 AndAlso _
                    NullReplace.NDec(FormatValue(txtKintaiCode(i))) - Math.Floor(NullReplace.NDec(FormatValue(txtKintaiCode(i)))) <> 0 _
                        ) Then
                            DirectCast(txtKintaiCode(i), JalnorexTextEditor).SetError()
                            errKyuyoDateFormat = True
                            If m_ErrorObject Is Nothing Then
                                m_ErrorObject = txtKintaiCode(i)
                            End If
                        End If
                    End If

                    ' 合計欠勤時間チェック
                    If ("6".Equals(NullReplace.NStr(dr.Item(7))) _
                        AndAlso "002".Equals(NullReplace.NStr(dr.Item(12))) _
                    ) Then
                        ' The first category 6 row with code 002 or 004 sets the baseline in
                        ' kekkinJikanBase; later rows are compared with it, so the order of
                        ' layout IDs decides which value is the baseline. The rule kept is that
                        ' the 002 total is never below the 004 value.
                        If hasKekkinJikanBase = True Then
                            If NullReplace.NDec(FormatValue(txtKintaiCode(i))) - kekkinJikanBase < 0 Then
                                DirectCast(txtKintaiCode(i), JalnorexTextEditor).SetError()
                                errKyuyoZenyukyuzanjiCompare = True
                                If m_ErrorObject Is Nothing Then
                                    m_ErrorObject = txtKintaiCode(i)
                                End If
                            End If
                        Else
                            ' No earlier 002 or 004 value exists, so this one becomes the baseline
                            ' and is not compared.
                            kekkinJikanBase = NullReplace.NDec(FormatValue(txtKintaiCode(i)))
                            hasKekkinJikanBase = True
                        End If
                    End If

                    '内振欠勤時間チェック
                    If ("6".Equals(NullReplace.NStr(dr.Item(7))) _
                        AndAlso "004".Equals(NullReplace.NStr(dr.Item(12))) _
                    ) Then
                        ' A code 004 value must be a whole number, so 3 passes and 3.5 fails; this
                        ' is checked before the comparison, and both errors can be raised for one
                        ' box.
                        If NullReplace.NDec(FormatValue(txtKintaiCode(i))) - Math.Floor(NullReplace.NDec(FormatValue(txtKintaiCode(i)))) <> 0 Then
                            DirectCast(txtKintaiCode(i), JalnorexTextEditor).SetError()
                            errKyuyoJikanShoka = True
                            If m_ErrorObject Is Nothing Then
                                m_ErrorObject = txtKintaiCode(i)
                            End If
                        End If
                        If hasKekkinJikanBase = True Then
                            ' A 004 value above the baseline fails: a baseline of 10 set by code
                            ' 002 with 12 here gives -2 and raises the comparison error, while 8
                            ' passes.
                            If kekkinJikanBase - NullReplace.NDec(FormatValue(txtKintaiCode(i))) < 0 Then
                                DirectCast(txtKintaiCode(i), JalnorexTextEditor).SetError()
                                errKyuyoZenyukyuzanjiCompare = True
                                If m_ErrorObject Is Nothing Then
                                    m_ErrorObject = txtKintaiCode(i)
                                End If
                            End If
                        Else
                            kekkinJikanBase = NullReplace.NDec(FormatValue(txtKintaiCode(i)))
                            hasKekkinJikanBase = True
                        End If
                    End If

                    '転入給与計分項目チェック
                    If ("6".Equals(NullReplace.NStr(dr.Item(7))) _
                        AndAlso "009".Equals(NullReplace.NStr(dr.Item(12))) _
                        ) Then
                        ' A code 009 value must be whole, so 4 passes and 4.5 fails.
                        If NullReplace.NDec(FormatValue(txtKintaiCode(i))) - Math.Floor(NullReplace.NDec(FormatValue(txtKintaiCode(i)))) <> 0 Then
                            DirectCast(txtKintaiCode(i), JalnorexTextEditor).SetError()
                            errKyuyoFurikaeShoka = True
                            If m_ErrorObject Is Nothing Then
                                m_ErrorObject = txtKintaiCode(i)
                            End If
                        End If
                    End If
                Next
            Next

            ' Messages are shown one after another in this fixed order, one for each flag that was
            ' set.
            If errKyuyoMinuteFormat Then
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoMinuteFormat")
            End If
            If errKyuyoDateFormat Then
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoDateFormat")
            End If
            If errKyuyoJikanShoka Then
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoJikanShoka")
            End If
            If errKyuyoZenyukyuzanjiCompare Then
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoZenyukyuzanjiCompare")
            End If
            If errKyuyoFurikaeShoka Then
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoFurikaeShoka")
            End If
            If errKyuyoFurikaeCompare Then
                UIUtil.ShowMessage(frm.UserContext, "Nky_Err_KyuyoFurikaeCompare")
            End If

            ' m_ErrorObject is never Nothing when a flag is set, because each flagging step fills
            ' it if it was empty. A box left there from an earlier call keeps precedence over this
            ' call's first failure.
            If errKyuyoMinuteFormat = True OrElse _
                errKyuyoDateFormat = True OrElse _
                errKyuyoJikanShoka = True OrElse _
                errKyuyoFurikaeShoka = True OrElse _
                errKyuyoZenyukyuzanjiCompare = True OrElse _
                errKyuyoFurikaeCompare = True Then
                m_ErrorObject.Focus()
                Return False
            End If
        End If
        ' Reached both when every rule passes and when m_kinoKbn is not NKY_FUNC_KYUYO.
        Return True
    End Function

#End Region

#Region "データチェック"

    ''' <summary>
    ''' Runs a transfer check only when MessageID is "Nky_Err_KyuyoFurikaeCompare"; for any other ID
    ''' no error is raised and True is returned.
    ''' </summary>
    Private Function DataCheck(ByVal frm As frmNkyBase, ByVal MessageID As String) As Boolean

        Dim errKyuyoFurikaeCompare As Boolean = False     '転振


        Dim drSelect() As DataRow

        If (NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn)) Then

            Dim input As NkyKyuyoMeisaiInputResultData = DirectCast(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData)
            ' The loop runs one index past the last box, covering layout IDs 101 through 1 plus
            ' (Length+1), but i only builds the filter and never indexes txtKintaiCode.
            For i As Integer = 0 To txtKintaiCode.Length
                drSelect = input.NkyShainKyuyoInfoData.Tables(0).Select(String.Format("KoumokuLayoutID = 1{0:D2}", i + 1))

                For Each dr As DataRow In drSelect
                    '転入給与計
                    If ("6".Equals(NullReplace.NStr(dr.Item(7))) _
                        AndAlso "009".Equals(NullReplace.NStr(dr.Item(12))) _
                        AndAlso MessageID.Equals("Nky_Err_KyuyoFurikaeCompare")) Then
                        ' The test reads the whole table through GetKoumokuSetteichi for category
                        ' 6 with code 010 or 009, not the current row. Every matching row
                        ' therefore gives the same result, and MessageID must not be Nothing once
                        ' such a row is reached.
                        If GetKoumokuSetteichi(input.NkyShainKyuyoInfoData.Tables(0), "6", "010") < 0 Then
                            errKyuyoFurikaeCompare = True
                        ElseIf m_YuukyuFurikaeKbn = False AndAlso GetKoumokuSetteichi(input.NkyShainKyuyoInfoData.Tables(0), "6", "009") <> 0 Then
                            errKyuyoFurikaeCompare = True
                        End If
                    End If
                Next
            Next

            '勤怠年休転振チェック
            If errKyuyoFurikaeCompare Then
                ' The message shown is the caller's MessageID, not a fixed ID.
                UIUtil.ShowMessage(frm.UserContext, MessageID)
            End If
        End If
        ' The result is the inverse of the single flag, so True also covers the case where no
        ' category 6 code 009 row exists.
        Return Not errKyuyoFurikaeCompare
    End Function
#End Region

#Region "データ更新 "

    ''' <summary>
    ''' The gateway and the cast target are chosen by m_kinoKbn, so data must be the NKY_FUNC_KYUYO
    ''' result type when that function is active and the bonus result type otherwise, or the cast
    ''' throws.
    ''' </summary>
    Private Sub DataUpdate(ByVal frm As frmNkyBase, ByVal data As ResultData)

        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            '給与勤怠入力情報データのアクセス
            Dim gw = New NkyKyuyoMeisaiInputBusinessLogicGW()
            gw.SetData(frm.UserContext, DirectCast(data, NkyKyuyoMeisaiInputResultData))

        Else
            '賞与勤怠入力情報データのアクセス
            Dim gw = New NkyShoyoMeisaiInputBusinessLogicGW()
            gw.SetData(frm.UserContext, DirectCast(data, NkyShoyoMeisaiInputResultData))

        End If


    End Sub

#End Region

#Region "FocusEnterハンドラ内の共通処理"

    ''' <summary>
    ''' obj must be a JalnorexTextEditor; frm is not used.
    ''' </summary>
    Public Sub ClearErr(ByVal frm As frmNkyBase, ByVal obj As Object)
        ' Removes the mark that SetError placed during DataCheck.
        DirectCast(obj, JalnorexTextEditor).ClearError()
    End Sub

#Region "ポップアップメッセージ"

    ''' <summary>
    ''' A non-empty caption prepares the box for editing; an empty caption formats the edited value
    ''' back for display. The cast to JalnorexResultTextEditor requires obj to be of that type.
    ''' </summary>
    Public Sub SetUwagaki(ByVal frm As frmNkyBase, ByVal obj As Object, ByVal caption As String, Optional ByVal shosuFlg As Boolean = False)
        Dim shosuData As Object

        ' 精算済または支給済のときは何もしない
        ' （Modify 保留換金、支給済換金に対応）
        If "A".Equals(m_curStatus) Then
            ' Under status A or B the box is neither reformatted nor recalculated, and the F5 key
            ' is left unchanged.
            Exit Sub
        ElseIf "B".Equals(m_curStatus) Then
            Exit Sub
        End If

        ' 選択されている項目へキャスト
        Dim targetControl As JalnorexResultTextEditor = DirectCast(obj, JalnorexResultTextEditor)

        ' With a caption the F5 key is offered only when an employee code is entered and the box
        ' allows overwrite; otherwise it is cleared and disabled.
        If 0 < caption.Length Then
            ' キャプション設定されている場合
            If 0 < NullReplace.NStr(txtShainCode.DBValue).Length AndAlso targetControl.UseOverWrite Then
                ' 本処理の説明書き込み
                frm.UclBaseFunctionControl.F5KeyText = caption
                frm.UclBaseFunctionControl.F5Enabled = True
            Else
                ' 本処理の説明クリア
                frm.UclBaseFunctionControl.F5KeyText = String.Empty
                frm.UclBaseFunctionControl.F5Enabled = False
            End If
            If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                If m_objZengetsuYukyuZan IsNot Nothing AndAlso targetControl.Name.Equals(m_objZengetsuYukyuZan.Name) _
                    OrElse (m_objTogetsuShoka IsNot Nothing AndAlso targetControl.Name.Equals(m_objTogetsuShoka.Name)) _
                OrElse (m_objTogetsuYukyuZan IsNot Nothing AndAlso targetControl.Name.Equals(m_objTogetsuYukyuZan.Name)) Then

                    ' The unit suffix is stripped so Convert2Kingaku receives a bare number:
                    ' "3.5日" becomes "3.5".
                    shosuData = NullReplace.NStr(DirectCast(targetControl, JalnorexTextEditor).DBValue).Replace("日", String.Empty)

                ElseIf m_objZengetsuJikanZan IsNot Nothing AndAlso targetControl.Name.Equals(m_objZengetsuJikanZan.Name) OrElse _
                   m_objJikanShoka IsNot Nothing AndAlso targetControl.Name.Equals(m_objJikanShoka.Name) Then

                    ' Hour boxes drop the "H" suffix the same way.
                    shosuData = NullReplace.NStr(DirectCast(targetControl, JalnorexTextEditor).DBValue).Replace("H", String.Empty)

                ElseIf m_objTogetsuJikanZan IsNot Nothing AndAlso targetControl.Name.Equals(m_objTogetsuJikanZan.Name) Then

                    '当月時間残の「５（４日４H）」対応
                    If NullReplace.NStr(DirectCast(targetControl, JalnorexTextEditor).DBValue).IndexOf("("c) = -1 Then
                        '括弧なし
                        shosuData = NullReplace.NStr(DirectCast(targetControl, JalnorexTextEditor).DBValue)
                    Else
                        '括弧あり
                        shosuData = NullReplace.NStr(DirectCast(targetControl, JalnorexTextEditor).DBValue).Substring(0, NullReplace.NStr(DirectCast(targetControl, JalnorexTextEditor).DBValue).IndexOf("("c))
                    End If
                Else
                    ' Boxes not matched above pass their DBValue through unchanged.
                    shosuData = DirectCast(targetControl, JalnorexTextEditor).DBValue
                End If
            Else
                shosuData = DirectCast(targetControl, JalnorexTextEditor).DBValue
            End If

            ' MaxLength during editing is 13 with decimals allowed and 9 without.
            If shosuFlg Then
                DirectCast(targetControl, JalnorexTextEditor).MaxLength = 13
            Else
                DirectCast(targetControl, JalnorexTextEditor).MaxLength = 9
            End If

            DirectCast(targetControl, JalnorexTextEditor).DBValue = Convert2Kingaku(shosuData)
            targetControl.SelectAll()
            ' Text is selected before the "9#" format is applied, so the first keystroke replaces
            ' the whole value.
            DirectCast(targetControl, Edit).Format = "9#"
        Else
            ' 本処理の説明クリア
            frm.UclBaseFunctionControl.F5KeyText = String.Empty
            frm.UclBaseFunctionControl.F5Enabled = False

            ' FormatKingakuValue turns the edited value back into a number string, and an empty
            ' result leads to DBNull further down.
            shosuData = NullReplace.NStr(FormatKingakuValue(DirectCast(targetControl, JalnorexTextEditor).DBValue, shosuFlg))
            ' The format is cleared before the values below are written back, since they may carry
            ' 日, H, 人, ％ or brackets.
            DirectCast(targetControl, Edit).Format = String.Empty
            If 0 < NullReplace.NStr(shosuData).Length Then
                If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                    If m_objZengetsuYukyuZan IsNot Nothing AndAlso targetControl.Name.Equals(m_objZengetsuYukyuZan.Name) _
                        OrElse (m_objTogetsuShoka IsNot Nothing AndAlso targetControl.Name.Equals(m_objTogetsuShoka.Name)) _
                    OrElse (m_objTogetsuYukyuZan IsNot Nothing AndAlso targetControl.Name.Equals(m_objTogetsuYukyuZan.Name)) Then

                        DirectCast(targetControl, JalnorexTextEditor).MaxLength = 17
                        ' A day box gets the decimal format plus "日", with MaxLength widened to 17
                        ' to hold the suffix.
                        DirectCast(targetControl, JalnorexTextEditor).DBValue = Format(CDec(shosuData), CONST_FORMAT_SHOSU_STRING) & "日"

                    ElseIf m_objZengetsuJikanZan IsNot Nothing AndAlso targetControl.Name.Equals(m_objZengetsuJikanZan.Name) OrElse _
                   m_objJikanShoka IsNot Nothing AndAlso targetControl.Name.Equals(m_objJikanShoka.Name) Then

                        DirectCast(targetControl, JalnorexTextEditor).MaxLength = 16
                        DirectCast(targetControl, JalnorexTextEditor).DBValue = Format(CDec(shosuData), CONST_FORMAT_SHOSU_STRING) & "H"

                    ElseIf m_objTogetsuJikanZan IsNot Nothing AndAlso targetControl.Name.Equals(m_objTogetsuJikanZan.Name) Then
                        ' The wide MaxLength leaves room for the "total(days日hoursH)" form built
                        ' below.
                        DirectCast(targetControl, JalnorexTextEditor).MaxLength = 100
                        '当月時間残の「５（４日４H）」対応
                        If m_YuukyuKanzanJikan = 0 Then
                            shosuData = "0"
                            ' A conversion rate of zero writes "0" instead of the bracket form,
                            ' because the division and Mod below would throw on a zero divisor.
                            DirectCast(targetControl, JalnorexTextEditor).DBValue = Format(CDec(shosuData), CONST_FORMAT_SHOSU_STRING)
                        Else
                            ' With 37.5 and a rate of 8: floor 37, 37.5/8 is 4.6875 and floors to
                            ' 4 days, 37.5 Mod 8 is 5.5 and floors to 5 hours, giving "37(4日5H)".
                            shosuData = String.Format("{0}({1}日{2}H)", _
                                   Math.Floor(CDec(shosuData)), Math.Floor(CDec(shosuData) / m_YuukyuKanzanJikan), Math.Floor(CDec(shosuData) Mod m_YuukyuKanzanJikan))
                            DirectCast(targetControl, JalnorexTextEditor).DBValue = shosuData
                        End If
                    Else
                        ' Under NKY_FUNC_KYUYO, txtKojoCode(9) is shown as a count with "人".
                        If targetControl.Name.Equals(txtKojoCode(9).Name) Then
                            '勤怠項目（人数）
                            DirectCast(targetControl, JalnorexTextEditor).DBValue = NullReplace.NStr(FormatValue(shosuData, CONST_FORMAT_STRING)) & "人"
                        Else
                            If shosuFlg Then
                                DirectCast(targetControl, JalnorexTextEditor).MaxLength = 15
                                ' Other boxes use the decimal or whole-number format chosen by
                                ' shosuFlg, with MaxLength 15 or 11.
                                DirectCast(targetControl, JalnorexTextEditor).DBValue = Format(CDec(shosuData), CONST_FORMAT_SHOSU_STRING)
                            Else
                                DirectCast(targetControl, JalnorexTextEditor).MaxLength = 11
                                DirectCast(targetControl, JalnorexTextEditor).DBValue = Format(CDec(shosuData), CONST_FORMAT_STRING)
                            End If
                        End If
                    End If
                Else
                    '当月計画分
                    If targetControl.Name.Equals(txtKojoCode(8).Name) Then
                        '勤怠項目（人数）
                        DirectCast(targetControl, JalnorexTextEditor).DBValue = NullReplace.NStr(FormatValue(shosuData, CONST_FORMAT_STRING)) & "人"
                    ElseIf targetControl.Name.Equals(txtKojoCode(9).Name) Then
                        '勤怠項目（％）
                        DirectCast(targetControl, JalnorexTextEditor).DBValue = NullReplace.NStr(FormatValue(shosuData, "##.###")) & "％"
                    Else
                        ' Outside NKY_FUNC_KYUYO, txtKojoCode(8) is a count and txtKojoCode(9) a
                        ' percentage; the rest are shown whole with MaxLength 11.
                        DirectCast(targetControl, JalnorexTextEditor).MaxLength = 11
                        '計画時間はfloorしない。71.5分は計画時間行う
                        DirectCast(targetControl, JalnorexTextEditor).DBValue = Format(CDec(shosuData), CONST_FORMAT_STRING)
                    End If
                End If
            Else
                ' An empty entry is stored as DBNull rather than zero.
                DirectCast(targetControl, JalnorexTextEditor).MaxLength = 11
                DirectCast(targetControl, JalnorexTextEditor).DBValue = System.DBNull.Value
            End If

            ' EDIT修正が必要な場合
            If m_ErrorObject Is Nothing AndAlso targetControl.Modified Then
                ' フォーカスをはずされた時か、
                ' 一覧が選択された時に再計算はおこなわれる
                ' 再計算処理を起動
                Saikeisan(frm, False)
                ' Modified is reset after Saikeisan, so leaving the box again without a new edit
                ' does not recalculate; a pending error in m_ErrorObject skips both steps.
                targetControl.Modified = False

                screenModified = True
                screenModifiedForMessage = True
            End If

            ' Once the user is back in the flagged box the error is released, so the next change
            ' can recalculate and the next DataCheck picks a new first error.
            If m_ErrorObject IsNot Nothing AndAlso m_ErrorObject.Focused Then
                m_ErrorObject = Nothing
            End If
        End If
    End Sub

#End Region

#End Region

End Class
