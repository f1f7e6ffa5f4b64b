Imports System.Text

''' <summary>
''' 文字列の操作。バイト数で数える関数は Shift_JIS のバイト数(全角 2、半角 1)で数える。
''' Imports Jalnorex.Ixvorio.Framework.Library のあるファイルでは Strings.X がこのクラスを指すので、
''' それらのファイルが呼ぶ Right、Left もここに置く(Microsoft.VisualBasic.Strings に渡す)。
''' </summary>
Public NotInheritable Class Strings

    ''' <summary>
    ''' The class holds only Shared members, so it is never instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' One Shift_JIS instance serves every byte count in this class.
    ''' </summary>
    Private Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift_JIS")

    ''' <summary>MidB2 の結果</summary>
    Public Class MidB2Result
        ''' <summary>切り出した文字列</summary>
        Public Property Value As String
        ''' <summary>切り出した部分の次のバイト位置(1 から)。続きを切り出すときの開始位置。</summary>
        Public Property NextByte As Integer
    End Class

    ''' <summary>
    ''' start バイト目(1 から)から length バイトを、全角文字を途中で切らずに切り出す。
    ''' 範囲に収まらない全角文字は含めない。length が 0 以下なら最後まで。
    ''' 例: "あいう" を 1 から 3 バイトは "あ" で、NextByte は 3。
    ''' </summary>
    Public Shared Function MidB2(ByVal value As String, ByVal start As Integer, Optional ByVal length As Integer = 0) As MidB2Result
        ' Walks the characters, counting each one's Shift_JIS bytes, and keeps those that lie
        ' wholly inside start to lastByte.
        Dim result As New MidB2Result
        Dim text As String = If(value, String.Empty)
        If start < 1 Then
            start = 1
        End If
        ' A length of 0 or less reads to the end; otherwise the last byte is start+length-1, so
        ' start 2 with length 3 covers bytes 2 to 4.
        Dim lastByte As Integer = If(length > 0, start + length - 1, Integer.MaxValue)

        Dim sb As New StringBuilder
        Dim bytePos As Integer = 1
        result.NextByte = start
        For Each c As Char In text
            Dim size As Integer = ShiftJis.GetByteCount(c.ToString())
            ' A full-width character that begins before start is skipped whole; "あい" from byte 2
            ' begins at い on byte 3, and NextByte becomes 5.
            If bytePos >= start Then
                ' Stops at the first character that would cross lastByte, so the result may be
                ' shorter than length.
                If bytePos + size - 1 > lastByte Then
                    Exit For
                End If
                sb.Append(c)
                result.NextByte = bytePos + size
            End If
            bytePos += size
        Next
        ' NextByte is never below start, and it equals start when nothing was taken, for example
        ' when start lies past the end of the text.
        If result.NextByte < start Then
            result.NextByte = start
        End If
        result.Value = sb.ToString()
        Return result
    End Function

    ''' <summary>MidB2 の切り出した文字列を返す。</summary>
    Public Shared Function MidB(ByVal value As String, ByVal start As Integer, ByVal length As Integer) As String
        ' Returns only Value; the next byte position is dropped.
        Return MidB2(value, start, length).Value
    End Function

    ''' <summary>
    ''' 数値を format で書式化し、length 文字の右詰め(左を空白で埋める)にする。
    ''' 書式化した文字列が length より長いときは RSet と同じく左から length 文字。
    ''' </summary>
    Public Shared Function RSetFormat(ByVal value As Decimal, ByVal format As String, ByVal length As Integer) As String
        Dim text As String = value.ToString(format)
        ' Longer text is cut from the left, so the high digits stay; for example, "12345" in 3
        ' gives "123".
        If text.Length >= length Then
            Return text.Substring(0, length)
        End If
        Return text.PadLeft(length)
    End Function

    ''' <summary>半角と全角の空白をすべて除く。Nothing は空文字列。</summary>
    Public Shared Function RemoveSpace(ByVal value As String) As String
        If value Is Nothing Then
            Return String.Empty
        End If
        ' Only U+0020 and U+3000 are removed; tabs and other white space stay.
        Return value.Replace(" ", String.Empty).Replace("　", String.Empty)
    End Function

    ''' <summary>半角または全角の空白を含むか</summary>
    Public Shared Function IsExistSpace(ByVal value As String) As Boolean
        If value Is Nothing Then
            Return False
        End If
        Return value.IndexOf(" "c) >= 0 OrElse value.IndexOf("　"c) >= 0
    End Function

    ''' <summary>
    ''' 氏名を最初の空白(半角または全角)で姓と名に分ける。戻り値は {姓, 名}。
    ''' 空白がなければ {氏名, ""}。名の前の空白は除く。
    ''' </summary>
    Public Shared Function GetSeimei(ByVal name As String) As String()
        ' Both kinds of space are trimmed from the ends first, so a leading space does not give an
        ' empty family name.
        Dim text As String = If(name, String.Empty).Trim(" "c, "　"c)
        Dim pos As Integer = text.IndexOfAny(New Char() {" "c, "　"c})
        If pos < 0 Then
            Return New String() {text, String.Empty}
        End If
        ' Only the first space splits the name; later spaces stay in the given name, so "A B C"
        ' gives A and "B C".
        Return New String() {text.Substring(0, pos), text.Substring(pos + 1).TrimStart(" "c, "　"c)}
    End Function

    ''' <summary>
    ''' DataTable.Select の条件式の文字列リテラルに入れるため、' を '' にする。
    ''' isLike が True のときは LIKE のワイルドカード文字 * % [ ] も [ ] で囲む。
    ''' </summary>
    Public Shared Function EscapeQ(ByVal value As String, ByVal isLike As Boolean) As String
        If value Is Nothing Then
            Return String.Empty
        End If
        Dim sb As New StringBuilder
        For Each c As Char In value
            If c = "'"c Then
                sb.Append("''")
            ElseIf isLike AndAlso (c = "*"c OrElse c = "%"c OrElse c = "["c OrElse c = "]"c) Then
                ' In DataTable expressions, a wildcard inside brackets matches itself; for
                ' example, 50% with isLike becomes 50[%].
                sb.Append("[").Append(c).Append("]")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' 均等割付: 文字の間に全角空白を均等に入れて、Shift_JIS で width バイトにする。
    ''' 割り切れない分は前の間から 1 つずつ多く入れる。1 文字以下、または既に width バイト以上ならそのまま。
    ''' 例: "山田太郎" を 14 バイトにすると "山　田　太　郎"。
    ''' </summary>
    Public Shared Function EqualizeText(ByVal value As String, ByVal width As Integer) As String
        If value Is Nothing OrElse value.Length <= 1 Then
            Return value
        End If
        ' The byte shortfall is halved because each full-width space takes 2 bytes, and an odd
        ' leftover byte is dropped; for example, 8 bytes to width 15 gives 3 spaces.
        Dim spaces As Integer = (width - ShiftJis.GetByteCount(value)) \ 2
        If spaces <= 0 Then
            Return value
        End If
        Dim gaps As Integer = value.Length - 1
        Dim sb As New StringBuilder
        For i As Integer = 0 To value.Length - 1
            sb.Append(value(i))
            If i < gaps Then
                ' Every gap gets spaces \ gaps, and the first spaces Mod gaps gaps get one more;
                ' for example, 5 spaces over 3 gaps gives 2, 2 and 1.
                sb.Append("　"c, spaces \ gaps + If(i < spaces Mod gaps, 1, 0))
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>Microsoft.VisualBasic.Strings.Right と同じ。</summary>
    Public Shared Function Right(ByVal value As String, ByVal length As Integer) As String
        ' Right returns an empty string for Nothing and the whole string when length exceeds it; a
        ' negative length throws.
        Return Microsoft.VisualBasic.Strings.Right(value, length)
    End Function

    ''' <summary>Microsoft.VisualBasic.Strings.Left と同じ。</summary>
    Public Shared Function Left(ByVal value As String, ByVal length As Integer) As String
        ' Same Nothing and length rules as Right, counted from the start.
        Return Microsoft.VisualBasic.Strings.Left(value, length)
    End Function

End Class
