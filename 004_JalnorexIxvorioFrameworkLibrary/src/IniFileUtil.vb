Imports System.IO
Imports System.Text

''' <summary>
''' INI ファイル([セクション] と キー=値 の行)を読む。セクション名とキー名は大文字小文字を区別しない。
''' ファイルは Shift_JIS(BOM があればその符号化)で読む。
''' </summary>
Public Class IniFileUtil

    ''' <summary>
    ''' セクションのキーの値を返す。ファイル、セクション、キーのいずれかがなければ defaultValue。
    ''' 値の前後の空白と、値全体を囲む引用符(" または ')は除く。; で始まる行は注釈。
    ''' </summary>
    Public Shared Function GetIni(ByVal section As String, ByVal key As String, ByVal defaultValue As String, ByVal filePath As String) As String
        ' A missing file is not an error; the default comes back.
        If Not File.Exists(filePath) Then
            Return defaultValue
        End If

        Dim inSection As Boolean = False
        ' Each call reads the file again, so edits show on the next call.
        For Each rawLine As String In File.ReadAllLines(filePath, Encoding.GetEncoding("Shift_JIS"))
            Dim line As String = rawLine.Trim()
            ' Lines are trimmed first, so indented sections, keys and ; notes are still
            ' recognised.
            If line.Length = 0 OrElse line.StartsWith(";") Then
                Continue For
            End If
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                ' Each header line resets inSection, so a key is found only between its section's
                ' header and the next header; a repeated section name turns matching back on.
                inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                Continue For
            End If
            ' Keys before the first header belong to no section and are never matched.
            If Not inSection Then
                Continue For
            End If
            ' The line is split at the first =, so a value may contain = itself; for example,
            ' Path=a=b gives a=b.
            Dim pos As Integer = line.IndexOf("="c)
            If pos < 0 Then
                Continue For
            End If
            ' The first matching key wins; later duplicates are ignored.
            If String.Equals(line.Substring(0, pos).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                Dim value As String = line.Substring(pos + 1).Trim()
                ' Quotes are removed only in matching pairs: "x" gives x, 'x" stays as it is, and
                ' "" gives an empty string.
                If value.Length >= 2 AndAlso (value(0) = """"c OrElse value(0) = "'"c) AndAlso value(value.Length - 1) = value(0) Then
                    value = value.Substring(1, value.Length - 2)
                End If
                Return value
            End If
        Next

        Return defaultValue
    End Function

End Class
