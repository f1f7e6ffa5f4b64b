' Decimal rounding helpers and fixed-precision arithmetic. RoundUp, RoundDown and ToHalfAjust
' scale the value by a power of ten, apply Floor, Ceiling or Fix, and then scale it back. Add,
' Substract, Multiply and Divide each truncate both operands to a given number of fractional
' digits through RoundDownAfterPoint, apply the operator, and truncate the result the same way.
' RoundDownAfterPoint calls RoundDown only when GetAfterPointLength reports more fractional digits
' than allowed, so values that are already short enough come back unchanged.
Imports System.Math
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst

''' =========================================================
''' <summary>数学系ユーティリティークラス</summary>
''' =========================================================
Public Class Math

    ''' -----------------------------------------------
    ''' <summary>
    ''' 切り上げ(小数点以下)
    ''' </summary>
    ''' <param name="value">入力値</param>
    ''' <param name="digits">小数点以下桁数</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------
    Public Shared Function RoundUp(ByVal value As Decimal, _
                                   Optional ByVal digits As Integer = 0) As Decimal
        Dim basis As Decimal  '基準
        Dim middle As Decimal '最終判定用の中間値 
        Dim new_value As Decimal

        '基準を決定
        basis = CDec(Pow(10, digits))

        '判定用中間値
        new_value = value * basis
        middle = Fix(new_value)

        ' Fix truncates toward zero, so the difference is zero only when the value has no digits
        ' past the requested position; the scaled value is then already whole, and Floor returns
        ' it unchanged.
        If new_value - middle = 0 Then
            Return System.Math.Floor(value * basis) / basis
        Else
            If value < 0 Then
                ' For negatives Floor moves away from zero: -1.21 at 1 digit scales to -12.1,
                ' floors to -13 and returns -1.3.
                Return System.Math.Floor(value * basis) / basis
            Else
                ' For positives, Floor plus one also moves away from zero: 1.21 scales to 12.1,
                ' floors to 12, becomes 13 and returns 1.3. If value times basis exceeds the
                ' Decimal range, an OverflowException is thrown.
                Return (System.Math.Floor(value * basis) + 1) / basis
            End If
        End If
    End Function


    ''' -----------------------------------------------
    ''' <summary>
    ''' 小数点以下を桁数指定で切捨て
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="digits"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------
    Public Shared Function RoundDown(ByVal value As Decimal, _
                              Optional ByVal digits As Integer = 0) As Decimal
        Dim basis As Decimal

        '基準を決定
        basis = CDec(Pow(10, digits))

        ' Fix truncates toward zero for both signs: 1.29 at 1 digit gives 1.2, and -1.29 gives
        ' -1.2.
        Return (Fix(value * basis) / basis)

    End Function

    ''' -----------------------------------------------
    ''' <summary>
    ''' 四捨五入
    ''' </summary>
    ''' <remarks>
    ''' Math.Roundはデフォルトで偶数丸めの機能が設定されているため
    ''' 単純な四捨五入を行うメソッドを追加
    ''' </remarks>
    ''' -----------------------------------------------
    Public Shared Function ToHalfAjust _
        (ByVal dValue As Decimal _
       , ByVal iDigits As Integer _
        ) As Decimal
        Dim iDig As Decimal

        ' Pow works in Double before CDec converts the result; a negative iDigits gives a fraction
        ' such as 0.1, which makes the method round to tens.
        iDig = CDec(System.Math.Pow(10, iDigits))

        ' Halves move away from zero: 1.25 at 1 digit gives 1.3, and -1.25 gives -1.3. Zero takes
        ' the Else branch and stays 0. The arithmetic runs in Decimal.
        If dValue > 0 Then
            Return System.Math.Floor(dValue * iDig + 0.5D) / iDig
        Else
            Return System.Math.Ceiling(dValue * iDig - 0.5D) / iDig
        End If

    End Function

    ''' <summary>
    ''' 足し算
    ''' </summary>
    ''' <param name="value1">値1</param>
    ''' <param name="value2">値2</param>
    ''' <param name="remainDigits">残す桁数</param>
    ''' <returns>value1とvalue2を足して、小数部remainDigits桁へ丸めた</returns>
    Public Shared Function Add(ByVal value1 As Decimal, _
                                  ByVal value2 As Decimal, _
                                  Optional ByVal remainDigits As Integer = 10) As Decimal

        ' Each operand is truncated before adding, and the sum is truncated again. With 2 digits,
        ' 1.239 + 2.119 becomes 1.23 + 2.11 = 3.34, not 3.358 cut to 3.35.
        Return RoundDownAfterPoint(RoundDownAfterPoint(value1, remainDigits) _
                                + RoundDownAfterPoint(value2, remainDigits), remainDigits)

    End Function

    ''' <summary>
    ''' 引き算
    ''' </summary>
    ''' <param name="value1">値1</param>
    ''' <param name="value2">値2</param>
    ''' <param name="remainDigits">残す桁数</param>
    ''' <returns>value1とvalue2を引いて、小数部remainDigits桁へ丸めた</returns>
    Public Shared Function Substract(ByVal value1 As Decimal, _
                                  ByVal value2 As Decimal, _
                                  Optional ByVal remainDigits As Integer = 10) As Decimal

        Return RoundDownAfterPoint(RoundDownAfterPoint(value1, remainDigits) _
                                - RoundDownAfterPoint(value2, remainDigits), remainDigits)

    End Function

    ''' <summary>
    ''' 掛け算
    ''' </summary>
    ''' <param name="value1">値1</param>
    ''' <param name="value2">値2</param>
    ''' <param name="remainDigits">残す桁数</param>
    ''' <returns>value1とvalue2を掛けて、小数部remainDigits桁へ丸めた</returns>
    Public Shared Function Multiply(ByVal value1 As Decimal, _
                                  ByVal value2 As Decimal, _
                                  Optional ByVal remainDigits As Integer = 10) As Decimal

        ' Multiply(1.23456, 2.005, 2) multiplies 1.23 by 2.00 and returns 2.46, not 2.475 cut to
        ' 2.47.
        Return RoundDownAfterPoint(RoundDownAfterPoint(value1, remainDigits) _
                                * RoundDownAfterPoint(value2, remainDigits), remainDigits)

    End Function

    ''' <summary>
    ''' 割り算
    ''' </summary>
    ''' <param name="value1">値1</param>
    ''' <param name="value2">値2</param>
    ''' <param name="remainDigits">残す桁数</param>
    ''' <returns>value1とvalue2を割って、小数部remainDigits桁へ丸めた</returns>
    Public Shared Function Divide(ByVal value1 As Decimal, _
                                  ByVal value2 As Decimal, _
                                  Optional ByVal remainDigits As Integer = 10) As Decimal

        ' A divisor that truncates to zero, such as 0.004 with 2 digits, raises
        ' DivideByZeroException. Otherwise the Decimal quotient is cut back, so Divide(1, 3, 2)
        ' gives 0.33.
        Return RoundDownAfterPoint(RoundDownAfterPoint(value1, remainDigits) _
                                / RoundDownAfterPoint(value2, remainDigits), remainDigits)

    End Function

    ''' <summary>
    ''' 小数部指定桁で切り捨て
    ''' </summary>
    ''' <param name="value">値</param>
    ''' <param name="remainDigits">残す桁数</param>
    ''' <returns>小数部remainDigits桁へ丸めた</returns>
    Public Shared Function RoundDownAfterPoint(ByVal value As Decimal, ByVal remainDigits As Integer) As Decimal
        '実際の小数部桁数が残す桁数を超える時、
        'RoundDownメソッドで切り捨てる

        If remainDigits < 0 Then
            ' Negative counts are rejected here, although RoundDown itself accepts them.
            Throw New Framework.Library.Pap05ArgumentException("小数部の桁数は0以上を指定してください。")
        End If

        ' The count comes from the string form, so a Decimal's stored scale matters: 1.2300
        ' reports 4 digits even though its value needs only 2.
        Dim afterPointLength As Integer = GetAfterPointLength(value)

        ' Only values with more fractional digits than allowed go through RoundDown; the rest are
        ' returned as given and keep their scale.
        If afterPointLength > remainDigits Then
            Return RoundDown(value, remainDigits)
        Else
            Return value
        End If

    End Function

    ''' <summary>
    ''' 実際の小数部のサイズをを算出する
    ''' </summary>
    ''' <param name="value">値</param>
    ''' <returns>小数の実際のサイズ</returns>
    Private Shared Function GetAfterPointLength(ByVal value As Decimal) As Integer

        Dim valueString As String = value.ToString()
        ' ToString uses the current culture, and Split cuts at each period, so element 1 holds the
        ' digits after the first one.
        Dim valueArray() As String = Split(valueString, ".")
        '小数部がない場合
        If valueArray.Length <= 1 Then
            ' Integers, and any value whose string has no period, report zero fractional digits.
            Return 0
            '小さい小数の時の処理
        ElseIf valueString.IndexOf("D") <> -1 Then
            Return valueString.Length - 1
        Else
            ' Characters after the period are counted with trailing zeros included, so 3.140 gives
            ' 3.
            Return valueArray(1).Length
        End If

    End Function

End Class
