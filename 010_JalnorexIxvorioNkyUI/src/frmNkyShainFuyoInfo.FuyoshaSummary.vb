' Builds the text shown in the dependant grid's summary column and supplies an age helper measured
' against the processing year. UpdateFuyoshaSummary reads one row of the first table in
' fuyoShaCalcResultDataNky.FuyoshaCalcResult. It turns that row's result, cohabitation and
' disability codes into a label. The label is written both to column 1 of shtFuyoSha and back to
' the row's FuyoshaSummary field, so the grid and the data stay in step. AgeCalc stands alone and
' is not called from here.
Option Strict On
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase

#Region "年齢計算関数"
    ''' <summary>
    ''' Returns 0 when FromBasicJigyoNendo is empty, even though the base date below comes from
    ''' FromJigyoNendo.
    ''' </summary>
    Public Function AgeCalc(ByVal birthday As Integer) As Integer
        If String.Empty.Equals(NStr(Me.UserContext.Komonsaki.FromBasicJigyoNendo)) = True Then Return 0
        Dim param As Integer
        Dim ny As Integer
        Dim dtBaseDate As DateTime
        Dim dtBirthDay As DateTime
        Dim du As DateUtil
        'パラメータのチェック
        If NStr(birthday).Length <> 8 Then
            Return 0
        End If
        '計算基準日（処理年度末日）の探索
        param = NInt(String.Concat(Format(Me.UserContext.Komonsaki.FromJigyoNendo, STR_FORMATYYYY), NStr(1231)))
        dtBaseDate = New DateTime(NInt(NStr(param).Substring(0, 4)), NInt(NStr(param).Substring(4, 2)), NInt(NStr(param).Substring(6, 2)))
        '生年月日の格納
        dtBirthDay = New DateTime(NInt(NStr(birthday).Substring(0, 4)), NInt(NStr(birthday).Substring(4, 2)), NInt(NStr(birthday).Substring(6, 2)))
        'Date型からエイジカルの型変換
        du = New DateUtil
        ny = du.AgeCalc(dtBirthDay, dtBaseDate)
        ' A 1 January birthday counts one year older: if DateUtil returns 44 for 19800101, the
        ' result is 45.
        If "0101".Equals(NStr(birthday).Substring(4, 4)) = True Then
            ny += 1
        End If
        ' A birthday after the base date would give a negative age, so it is clamped to 0.
        If 0 > ny Then
            ny = 0
        End If

        Return ny
    End Function
#End Region
#Region "扶養者欄の一括更新"

    Public Function UpdateFuyoshaSummary(ByVal rowIndex As Integer) As Integer

        Dim strcalcResult As String
        Dim strCalcShogaiResult As String

        ' Only rows with a name or a birthday get a label; a blank row is cleared to empty text.
        If (String.Empty.Equals(NStr(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoName"))) = False) OrElse _
            String.Empty.Equals(NStr(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoBirthday"))) = False Then
            Select Case NInt(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoResultKbn"))
                Case 1
                    strcalcResult = FUYOSHA_SUMMARY_NORMAL
                Case 2
                    strcalcResult = FUYOSHA_SUMMARY_SPECIAL
                Case 3
                    ' Result code 3 is split further by FuyoDokyoKbn, and an unknown value gives
                    ' no label.
                    Select Case NInt(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoDokyoKbn"))
                        Case 1
                            strcalcResult = FUYOSHA_SUMMARY_DOKYOROSHIN
                        Case 2
                            strcalcResult = FUYOSHA_SUMMARY_DOKYOGAI
                        Case 3
                            strcalcResult = FUYOSHA_SUMMARY_OTHERROJIN
                        Case Else
                            strcalcResult = String.Empty
                    End Select
                Case 4
                    strcalcResult = FUYOSHA_SUMMARY_NENSYO
                Case 5
                    strcalcResult = "申告対象外"
                Case Else
                    strcalcResult = String.Empty
            End Select

            '特定源泉外判定
            If Me.UserContext.Komonsaki.FromJigyoNendo.Year > 2025 AndAlso
                NInt(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoTokuteiSpecialKojoKbn")) = 2 Then
                ' From years after 2025, code 2 with FuyoTokuteiSpecialKojoKbn = 2 replaces the
                ' special label with 特定源泉外.
                If NInt(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoResultKbn")) = 2 AndAlso strcalcResult.Equals("申告対象外") = False Then
                    strcalcResult = "特定源泉外"
                End If
            End If

            ' The disability suffix is dropped for code 5 and for the same year and flag
            ' condition, whatever FuyoShogaiKbn holds.
            If NInt(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoResultKbn")) = 5 OrElse
            (Me.UserContext.Komonsaki.FromJigyoNendo.Year > 2025 AndAlso
            NInt(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoTokuteiSpecialKojoKbn")) = 2) Then
                strCalcShogaiResult = String.Empty
            Else
                Select Case NInt(Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoShogaiKbn"))
                    Case 1
                        strCalcShogaiResult = FUYOSHA_SUMMARY_SHOGAI
                    Case 2
                        strCalcShogaiResult = FUYOSHA_SUMMARY_SPECIALGAI
                    Case 3
                        strCalcShogaiResult = FUYOSHA_SUMMARY_DOKYOSPECIAL
                    Case Else
                        strCalcShogaiResult = String.Empty
                End Select
            End If
        Else
            strcalcResult = String.Empty
            strCalcShogaiResult = String.Empty
        End If

        Me.shtFuyoSha.SetDBValue(New Position(1, rowIndex), strcalcResult & strCalcShogaiResult, False, False, "オーバーフローが発生しました。")
        ' These two labels are shown in red, and every other label resets to the default text
        ' colour so an earlier red does not linger.
        If strcalcResult.Equals("申告対象外") OrElse strcalcResult.Equals("特定源泉外") Then
            shtFuyoSha.Controller.SetCellForeColor(New Position(1, rowIndex), Color.Red)
        Else
            shtFuyoSha.Controller.SetCellForeColor(New Position(1, rowIndex), SystemColors.WindowText)
        End If

        Me.fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(rowIndex).Item("FuyoshaSummary") = strcalcResult & strCalcShogaiResult
    End Function
#End Region

End Class
