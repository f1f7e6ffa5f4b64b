' Checks the check digit of a 12-digit individual number or a 13-digit corporate number, and
' passes such numbers through AesString and AesDecryptString with the class key constant.
' IsCheckDigitCalcErr rejects non-digit and wrong-length input first. It then builds a weighted
' sum over the non-check digits, lowest digit first, and compares the derived digit as a string
' with the stored one. NumberDecoder runs its input through NullReplace.NStr before decoding, and
' NumberEncoder passes its input straight on.
Imports System.Text.RegularExpressions

Imports Jalnorex.Ixvorio.Framework.Data.FwkConst

<Attribute.ClassVersion("11.1.2")> Public Class MyNumber
    Private Const conMyNumKey As String = "YOUR_ENCRYPTION_KEY"

    ''' -----------------------------------------------
    ''' <summary>
    ''' チェックデジットエラーフラグ判定
    ''' </summary>
    ''' <param name="MyNumber">マイナンバー値</param>
    ''' <param name="isHojinKbn">法人種別区分</param>
    ''' <returns>チェックデジットエラーフラグ</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------
    Public Shared Function IsCheckDigitCalcErr _
     (ByVal MyNumber As String, _
      ByVal isHojinKbn As Boolean _
      ) As CheckDigitKbn
        Dim iCheckDigit() As Integer
        Dim sCheckDigit As String
        Dim iMyNumber As New ArrayList
        Dim iCheckSum As Integer
        Dim iCntDgt As Integer
        Dim iLoop As Integer
        Dim iCheckCalc As String
        Dim iMod As Integer

        '''''''''''''''''''''''''''''''''''
        ' 形式チェック
        '''''''''''''''''''''''''''''''''''
        If Regex.IsMatch(MyNumber, "^[0-9]+$") = False Then
            ' The pattern rejects empty strings and any non-digit character, including signs and
            ' spaces, before the length is checked.
            Return CheckDigitKbn.NonNumeric
        End If

        '''''''''''''''''''''''''''''''''''
        ' 桁数チェック
        '''''''''''''''''''''''''''''''''''
        If isHojinKbn Then
            iCntDgt = 13
        Else
            iCntDgt = 12
        End If

        If MyNumber.Length <> iCntDgt Then
            Return CheckDigitKbn.CancelCharSize
        End If

        If isHojinKbn Then
            '''''''''''''''''''''''''''''''''''
            ' 法人の場合
            '''''''''''''''''''''''''''''''''''
            ' 先頭の一桁をチェックデジットとして保持＆取得
            sCheckDigit = Left(MyNumber, 1)

            ' チェックデジット計算用数値を取得
            iCheckDigit = {1, 2, 1, 2, 1, 2, 1, 2, 1, 2, 1, 2}

            ' マイナンバーを下位桁から上位桁にArrayListに格納
            For iLoop = 0 To MyNumber.Length - 2
                ' Mid positions 13 down to 2 fill the list with the twelve digits after the
                ' leading check digit, lowest first, matching the alternating 1, 2 weights.
                iMyNumber.Add(CInt(Mid(MyNumber, (MyNumber.Length - iLoop), 1)))
            Next
        Else
            '''''''''''''''''''''''''''''''''''
            ' 個人の場合
            '''''''''''''''''''''''''''''''''''
            ' 末尾の一桁をチェックデジットとして保持＆取得
            sCheckDigit = Right(MyNumber, 1)

            ' チェックデジット計算用数値を取得
            iCheckDigit = {2, 3, 4, 5, 6, 7, 2, 3, 4, 5, 6}

            ' マイナンバーを下位桁から上位桁にArrayListに格納
            For iLoop = 1 To MyNumber.Length - 1
                ' Mid positions 11 down to 1 fill the list with the eleven digits before the
                ' trailing check digit, lowest first.
                iMyNumber.Add(CInt(Mid(MyNumber, (MyNumber.Length - iLoop), 1)))
            Next
        End If

        '''''''''''''''''''''''''''''''''''
        ' チェックデジットの計算
        '''''''''''''''''''''''''''''''''''
        iCheckSum = 0

        ' iCntDgt - 2 is the last index of the weight array: 11 for corporate numbers and 10 for
        ' individual ones.
        For iLoop = 0 To iCntDgt - 2
            iCheckSum = iCheckSum + iCheckDigit(iLoop) * CInt(iMyNumber.Item(iLoop))
        Next

        If isHojinKbn Then
            ' For a corporate sum of 20, 20 Mod 9 = 2 gives check digit 7; a sum divisible by 9
            ' gives 9.
            iCheckCalc = CStr(9 - (iCheckSum Mod 9))
        Else
            iMod = iCheckSum Mod 11

            ' For 123456789018 the weighted sum is 212, and 212 Mod 11 = 3, so the check digit is
            ' 11 - 3 = 8, which matches the last digit. Remainders 0 and 1 both map to 0.
            If iMod <= 1 Then
                iCheckCalc = "0"
            Else
                iCheckCalc = CStr(11 - iMod)

            End If
        End If
        '''''''''''''''''''''''''''''''''''
        ' チェックデジット判定
        '''''''''''''''''''''''''''''''''''
        If sCheckDigit.Equals(iCheckCalc) Then
            Return CheckDigitKbn.OK
        Else
            Return CheckDigitKbn.NG
        End If

    End Function

    ''' <summary>
    ''' マイナンバー暗号化
    ''' </summary>
    Public Shared Function NumberEncoder(ByVal NumValue As String) As String
        Return AesString(NumValue, conMyNumKey)
    End Function

    ''' <summary>
    ''' マイナンバー復号化
    ''' </summary>
    Public Shared Function NumberDecoder(ByVal NumValue) As String
        ' NStr turns DBNull into an empty string before decoding. The parameter is untyped, so
        ' database field values can be passed directly.
        Dim wNum As String = NullReplace.NStr(NumValue)

        Return AesDecryptString(wNum, conMyNumKey)
    End Function
End Class
