' Checks Decimal values against a range and forces out-of-range values back into it. CheckDecimal
' only reports which bound was crossed. Both CutDecimal overloads pass an over-range value's text
' to CutString, which keeps as many trailing integer digits, and leading fraction digits, as the
' bound or the digit mask has. The trimmed text is then turned back into a Decimal by
' NullReplace.NDec. Values below a negative minimum are trimmed on their absolute value and
' negated again.
Imports System.Text
Imports System.Globalization

''' <summary>
''' Decimal型にまつわる操作
''' </summary>
''' <remarks></remarks>
Public Class DecimalUtil

#Region "operation"
    Enum checkInfo
        MaxValueOver
        MinValueOver
        NormalValue
    End Enum

    ''' <summary>
    ''' Decimal値チェック(有効範囲のみ)
    ''' ・小数点以下、整数部の桁数は指定できない
    ''' </summary>
    ''' <param name="val">チェック値</param>
    ''' <param name="maxValue">有効範囲：最大値</param>
    ''' <param name="minValue">有効範囲：最小値</param>
    ''' <returns>checkInfo</returns>
    ''' <remarks>
    ''' 履歴
    ''' 　作成・・・2007/8/15
    ''' </remarks>
    Public Shared Function CheckDecimal( _
                ByVal val As Decimal, _
                ByVal maxValue As Decimal, _
                ByVal minValue As Decimal) As checkInfo
        ' Both bounds are inclusive. maxValue is tested first, so when min exceeds max, a value
        ' above max reports MaxValueOver.
        If val > maxValue Then
            Return checkInfo.MaxValueOver
        ElseIf val < minValue Then
            Return checkInfo.MinValueOver
        Else
            Return checkInfo.NormalValue
        End If
    End Function

    ''' <summary>
    ''' Decimal値修正
    ''' </summary>
    ''' <param name="val">チェック値</param>
    ''' <param name="maxValue">(小数点以下を含む)最大値</param>
    ''' <param name="minValue">(小数点以下を含む)最小値</param>
    ''' <returns>修正値</returns>
    ''' <remarks>
    ''' 履歴
    ''' 　作成・・・2007/8/15
    ''' </remarks>
    Public Shared Function CutDecimal( _
                ByVal val As Decimal, _
                ByVal maxValue As Decimal, _
                ByVal minValue As Decimal) As Decimal
        '上限超過
        If val > maxValue Then
            Dim returnDecimal As Decimal = _
                    NullReplace.NDec(CutString(val.ToString(), maxValue.ToString(), maxValue.ToString))
            ' Digit trimming can leave a value below minValue, in which case minValue is returned.
            If returnDecimal < minValue Then
                Return minValue
            Else
                Return returnDecimal
            End If
            '下限超過
        ElseIf val < minValue Then
            ' With a non-negative minimum, an undershoot becomes minValue directly. Only negative
            ' minimums are digit-trimmed: val -12345 with min -999 trims "-12345" against "999" to
            ' 345 and returns -345.
            If minValue < 0 Then
                '負数表現のため処理する
                Return ( _
                    -NullReplace.NDec(CutString( _
                        val.ToString(), (-minValue).ToString, (-minValue).ToString)))
            Else
                Return minValue
            End If
        Else
            Return val
        End If
    End Function

    ''' <summary>
    ''' Decimal値修正
    ''' ・ 下数点以下の有効桁数を指示し、min,max がDecimal.MaxValueである場合使用。
    ''' </summary>
    ''' <param name="val">値</param>
    ''' <param name="maxValue">最大値</param>
    ''' <param name="minValue">最小値</param>
    ''' <param name="digit">下数点以下の有効桁数を指示</param>
    ''' <returns>修正値</returns>
    ''' <remarks>
    ''' 履歴
    ''' 　作成・・・2007/8/15
    ''' </remarks>
    Public Shared Function CutDecimal( _
                ByVal val As Decimal, _
                ByVal maxValue As Decimal, _
                ByVal minValue As Decimal, _
                ByVal digit As String) As Decimal
        If val > maxValue Then
            Dim returnDecimal As Decimal = _
                    NullReplace.NDec(CutString(val.ToString(), maxValue.ToString(), digit))
            If returnDecimal < minValue Then
                Return minValue
            Else
                Return returnDecimal
            End If
        ElseIf val < minValue Then
            If minValue < 0 Then
                '負数表現のため処理する。
                '下側の処理では表現できない場合(-.5等)がある
                Return ( _
                    -NullReplace.NDec(CutString( _
                        val.ToString(), (-minValue).ToString(), digit)))
            Else
                Return minValue
            End If
        Else
            Return val
        End If
    End Function

    ''' <summary>
    ''' Trims the value's text digit-wise. With the separator "." and digit 99.9, valStr 123.456
    ''' becomes 23 from the integer part and 4 from the fraction, giving 23.4.
    ''' </summary>
    Private Shared Function CutString( _
                            ByVal valStr As String, _
                            ByVal maxStr As String, _
                            ByVal digit As String) As String
        Dim sb As New StringBuilder
        Dim sep As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' Without a decimal separator in digit, only the integer part is kept, as its rightmost
        ' Len(maxStr) characters.
        If Not IsNothing(digit) AndAlso digit.IndexOf(sep) <> -1 Then
            '下数点以下の有効桁数を指示していれば
            '小数点を中心に分け、左側と右側それぞれのデータを後ろから有効桁数分取ります。
            Dim parseMax() As String = digit.Split(New String() {sep}, StringSplitOptions.None)
            Dim parse() As String = valStr.Split(New String() {sep}, StringSplitOptions.None)
            ' Padding to three elements makes index 1 exist as Nothing when there is no separator.
            ReDim Preserve parseMax(2)
            ReDim Preserve parse(2)
            If Not IsNothing(parse(0)) AndAlso Not IsNothing(parseMax(0)) AndAlso _
                                        parse(0).Length >= parseMax(0).Length Then
                ' Keeps the rightmost integer digits, as many as the mask's integer part has.
                ' Shorter integer parts are kept whole.
                sb.Append(parse(0).Substring(parse(0).Length - parseMax(0).Length, parseMax(0).Length))
            Else
                sb.Append(parse(0))
            End If
            sb.Append(sep)
            If Not IsNothing(parse(1)) AndAlso Not IsNothing(parseMax(1)) AndAlso _
                                        parse(1).Length >= parseMax(1).Length Then
                sb.Append(parse(1).Substring(0, parseMax(1).Length))
            ElseIf Not IsNothing(parse(1)) Then
                sb.Append(parse(1))
            Else
                ' An integral value gets a 0 fraction, so 123 with mask 99.9 becomes 23.0.
                sb.Append("0")
            End If
        Else
            valStr = valStr.Split(New String() {sep}, StringSplitOptions.None)(0)
            ' Keeps the rightmost Len(maxStr) characters, so 12345 against 999 becomes 345.
            sb.Append(Right(valStr, Len(maxStr)))
        End If

        ' This is a culture string comparison, not a numeric one. If the kept text sorts after
        ' maxStr, its first character is dropped once, so maxStr 500 with kept text 999 gives 99.
        If maxStr.CompareTo(sb.ToString()) = -1 Then
            sb.Remove(0, 1)
        End If
        Return sb.ToString()
    End Function
#End Region
End Class
