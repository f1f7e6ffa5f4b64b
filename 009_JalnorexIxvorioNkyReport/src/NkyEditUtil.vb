' Shared helpers for the report edit classes: they normalise half-width katakana furigana, convert
' between an hours.minutes decimal and a minute count, look up an item's input-kind code in a
' DataTable, shift a pay month, and count Shift_JIS bytes. None of them keep state, and each works
' only on its arguments. The two item lookups return "0" when the table is Nothing or has no
' matching row. The two time conversions strip the sign first and restore it at the end.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
'''  <para>タイトル: ユーティリティークラス</para>
'''  <para>説    明: </para>
'''  <para>著    作: </para>
'''  <para>変更日付: </para>
''' </summary>
<ClassVersion("10.1.0")> _
Public Class NkyEditUtil

    ''' <summary>
    ''' ゃゅょｬゅょ→やゆよャュョ変換
    ''' </summary>
    ''' <param name="YouonString"></param>
    ''' <returns>ゃゅょ→やゆよ</returns>
    ''' <remarks></remarks>
    Friend Shared Function ChangeYouon(ByVal YouonString As String) As String

        ' Only half-width katakana small letters are replaced, each by its full-size half-width
        ' form, so ｷｬｯｼｭ becomes ｷﾔﾂｼﾕ. Full-width hiragana and katakana pass through unchanged. A
        ' Nothing argument throws NullReferenceException at the first Replace.
        YouonString = YouonString.Replace("ｬ"c, "ﾔ"c)
        YouonString = YouonString.Replace("ｭ"c, "ﾕ"c)
        YouonString = YouonString.Replace("ｮ"c, "ﾖ"c)

        ' Small vowels and small tsu are handled the same way, so the result holds no small
        ' half-width kana.
        YouonString = YouonString.Replace("ｧ"c, "ｱ"c)
        YouonString = YouonString.Replace("ｨ"c, "ｲ"c)
        YouonString = YouonString.Replace("ｩ"c, "ｳ"c)
        YouonString = YouonString.Replace("ｪ"c, "ｴ"c)
        YouonString = YouonString.Replace("ｫ"c, "ｵ"c)
        YouonString = YouonString.Replace("ｯ"c, "ﾂ"c)

        ' 長音マークで出力されていたら
        YouonString = YouonString.Replace("ｰ"c, "-"c)

        Return YouonString

    End Function

    ''' <summary>
    ''' 時分を分単位に変換
    ''' </summary>
    ''' <param name="p_Time">時分(9.99)</param>
    ''' <returns>分単位(639)</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Friend Shared Function ConvertTimeToMinute(ByVal p_Time As Decimal) As Decimal
        ' The sign is removed before converting because Int rounds toward negative infinity:
        ' Int(-9.3) is -10, which would give a wrong hour part.
        Dim lMinusFlag As Boolean = False
        ' The digits after the point are read as minutes, not as a fraction of an hour. 9.99 gives
        ' 9 × 60 + 0.99 × 100 = 639, and -1.30 gives -(60 + 30) = -90.
        Dim lMinutes As Decimal = NullReplace.NDec("0.000")

        ' A negative input is converted as positive and negated again just before the return.
        If p_Time < 0 Then
            lMinusFlag = True
            p_Time = -p_Time
        End If

        '分単位に変換
        lMinutes = NullReplace.NDec(Int(p_Time) * 60 + (p_Time - Int(p_Time)) * 100)

        If lMinusFlag = True Then
            lMinutes = -lMinutes
        End If
        Return lMinutes
    End Function

    ''' <summary>
    ''' 分単位を時分に変換
    ''' </summary>
    ''' <param name="p_Time">分単位</param>
    ''' <returns>時分</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Friend Shared Function ConvertMinuteToTime(ByVal p_Time As Decimal, ByVal p_shosu As Integer) As Decimal
        ' Whole hours come from Int(minutes / 60). The leftover minutes, divided by 100, become
        ' the digits after the point and are cut by Math.RoundDown to p_shosu places. So 639
        ' minutes with p_shosu 2 gives 10 + 39 / 100 = 10.39.
        Dim lMinusFlag As Boolean = False
        Dim lTime As Decimal = NullReplace.NDec("0.000")

        ' The sign is stripped first because Int and Mod would otherwise work on a negative value;
        ' for example, Int(-639 / 60) is -11.
        If p_Time < 0 Then
            lMinusFlag = True
            p_Time = -p_Time
        End If

        '時分に変換
        lTime = NullReplace.NDec(Int(p_Time / 60) * NullReplace.NDec("1.000") + Math.RoundDown(((p_Time Mod 60) / 100), p_shosu))

        If lMinusFlag = True Then
            lTime = -lTime
        End If
        ConvertMinuteToTime = lTime

    End Function


    ''' <summary>
    ''' 勤怠項目歴（時間）区分
    ''' </summary>
    ''' <param name="p_KintaiKoumoku">勤怠項目データテーブル</param>
    ''' <param name="p_KoumokuKbnId">項目区分ID</param>
    ''' <returns>勤怠項目歴（時間）区分</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Friend Shared Function GetKintaiKoumokuJikanKbn(ByVal p_KintaiKoumoku As DataTable, ByVal p_KoumokuKbnId As String) As String
        ' Stays "0" when the table is Nothing or no row matches.
        Dim lKoumokuJikanKbn As String = "0"

        If p_KintaiKoumoku IsNot Nothing Then
            'KoumokuID
            Dim lDataRow As DataRow()
            ' p_KoumokuKbnId is appended unquoted, so the filter compares KoumokuID with it as a
            ' literal. A value that does not form a valid expression makes Select throw. Only the
            ' first matching row is read.
            lDataRow = p_KintaiKoumoku.Select("KoumokuID = " & p_KoumokuKbnId)
            If 0 < lDataRow.Length Then
                lKoumokuJikanKbn = NullReplace.NStr(lDataRow(0)("KintaiInputKbn"))
            End If
        End If

        Return lKoumokuJikanKbn
    End Function


    ''' <summary>
    ''' 有休項目歴（時間）区分
    ''' </summary>
    ''' <param name="p_KintaiKoumoku">勤怠項目データテーブル</param>
    ''' <param name="p_KoumokuKbnId">項目区分ID</param>
    ''' <returns>有休項目歴（時間）区分</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Friend Shared Function GetYuukyuKoumokuJikanKbn(ByVal p_KintaiKoumoku As DataTable, ByVal p_KoumokuKbnId As String) As String
        Dim lKoumokuJikanKbn As String = "0"

        If p_KintaiKoumoku IsNot Nothing Then
            'KoumokuID
            Dim lDataRow As DataRow()
            ' Same lookup as GetKintaiKoumokuJikanKbn, but reads YuukyuInputKbn from the first
            ' match.
            lDataRow = p_KintaiKoumoku.Select("KoumokuID = " & p_KoumokuKbnId)
            If 0 < lDataRow.Length Then
                lKoumokuJikanKbn = NullReplace.NStr(lDataRow(0)("YuukyuInputKbn"))
            End If
        End If

        Return lKoumokuJikanKbn
    End Function

    ''' <summary>
    ''' 給与月
    ''' </summary>
    ''' <param name="month">給与月</param>
    ''' <param name="kyuyoShiharaiKbn">給与支払区分</param>
    ''' <returns>給与月</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Friend Shared Function GetKyuyoShiharaiMonth(ByVal month As String, ByVal kyuyoShiharaiKbn As String) As String
        ' Kind "0" keeps the month, passed through NInt, so "04" becomes "4". Any other kind gives
        ' the previous month, and January wraps to "12" because 1 - 1 is not above zero.
        If "0".Equals(kyuyoShiharaiKbn) Then
            Return NullReplace.NInt(month).ToString()
        Else
            ' IIf evaluates both branches and returns Object, which NStr turns back into a string;
            ' month "05" with kind "1" gives "4".
            Return NullReplace.NStr(IIf(NullReplace.NInt(month) - 1 > 0, NullReplace.NInt(month) - 1, "12"))
        End If
    End Function

    ''' <summary>
    ''' 文字列の全角半角判定
    ''' </summary>
    ''' <param name="stTarget">値</param>
    ''' <returns>stTargetのバイト数</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Friend Shared Function LenB(ByVal stTarget As String) As Integer
        ' Counts bytes in Shift_JIS, where ASCII and half-width katakana take one byte and
        ' full-width characters take two, so "ｱA" gives 2 and "あい" gives 4.
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function

End Class
