Imports System.IO
Imports System.Text

Namespace Global.Framework.Library.CSV

    ''' <summary>
    ''' CSV ファイルの読み書き(Shift_JIS、改行は CR+LF)。形式は CsvFormat で指定する。
    ''' </summary>
    Public Class CsvUtility

        ''' <summary>
        ''' Shared by loading and saving so that files round-trip in the same encoding; GetEncoding
        ''' throws if the runtime has no Shift_JIS code page.
        ''' </summary>
        Private Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift_JIS")

        ''' <summary>
        ''' format.StartRow 行目から format.EndRow 行目(0 は最後)までを読み込む。
        ''' skipEmptyLine が True なら空の行は読み飛ばす。
        ''' </summary>
        Public Function LoadCsv(ByVal filePath As String, ByVal skipEmptyLine As Boolean, ByVal format As CsvFormat) As CsvLoadResultData
            Dim result As New CsvLoadResultData
            Try
                Dim rows As New List(Of List(Of String))
                Dim columnCount As Integer = 0
                ' Reads the whole file into memory at once; the line endings are removed from each
                ' line.
                Dim lines As String() = File.ReadAllLines(filePath, ShiftJis)
                Dim lastRow As Integer = If(format.EndRow > 0, System.Math.Min(format.EndRow, lines.Length), lines.Length)
                ' A StartRow below 1 is raised to 1. A StartRow past lastRow runs the loop zero
                ' times, which gives a table with no rows or columns and Result True.
                For lineNo As Integer = System.Math.Max(format.StartRow, 1) To lastRow
                    Dim line As String = lines(lineNo - 1)
                    ' Only zero-length lines are skipped; a line of spaces or of delimiters only
                    ' still becomes a row.
                    If skipEmptyLine AndAlso line.Length = 0 Then
                        Continue For
                    End If
                    Dim fields As List(Of String) = SplitLine(line, format)
                    ' Rows may have different field counts; the widest row sets the column count.
                    columnCount = System.Math.Max(columnCount, fields.Count)
                    rows.Add(fields)
                Next

                Dim table As New DataTable
                For col As Integer = 1 To columnCount
                    ' Columns are named Column1, Column2 and so on, in field order.
                    table.Columns.Add("Column" & col, GetType(String))
                Next
                For Each fields As List(Of String) In rows
                    Dim row As DataRow = table.NewRow()
                    For col As Integer = 0 To columnCount - 1
                        ' Short rows are padded with empty strings. For example, rows of 3 and 5
                        ' fields give 5 columns, and the 3-field row gets two empty cells.
                        row(col) = If(col < fields.Count, fields(col), String.Empty)
                    Next
                    table.Rows.Add(row)
                Next
                result.CsvData = table
                result.Result = True
            Catch ex As Exception
                result.Result = False
                result.Err = ex
            End Try
            Return result
        End Function

        ''' <summary>
        ''' 表の行を CSV で書き込む(見出し行は書かない。既存のファイルは上書き)。
        ''' 値は format.Enclosing で囲み、値の中の囲み文字は 2 つ重ねる。DBNull は空。
        ''' </summary>
        Public Function SaveCsv(ByVal filePath As String, ByVal format As CsvFormat, ByVal table As DataTable) As CsvSaveResultData
            Dim result As New CsvSaveResultData
            Try
                ' A Nothing Enclosing is treated as no enclosing.
                Dim enclosing As String = If(format.Enclosing, String.Empty)
                ' Passing False as the second argument truncates an existing file instead of
                ' appending to it.
                Using writer As New StreamWriter(filePath, False, ShiftJis)
                    For Each row As DataRow In table.Rows
                        ' Deleted rows are skipped because reading their ItemArray throws.
                        If row.RowState = DataRowState.Deleted Then
                            Continue For
                        End If
                        Dim fields As New List(Of String)
                        For Each value As Object In row.ItemArray
                            ' DBNull and Nothing become empty; other values use ToString, so
                            ' numbers and dates follow the current culture.
                            Dim text As String = If(IsDBNull(value) OrElse value Is Nothing, String.Empty, value.ToString())
                            If enclosing.Length > 0 Then
                                ' With enclosing " the value a"b is written as "a""b", which
                                ' SplitLine reads back as a"b.
                                text = enclosing & text.Replace(enclosing, enclosing & enclosing) & enclosing
                            End If
                            fields.Add(text)
                        Next
                        ' Every row, including the last, ends with CR+LF.
                        writer.Write(String.Join(format.Delimiter, fields) & ControlChars.CrLf)
                    Next
                End Using
                result.Result = True
            Catch ex As Exception
                result.Result = False
                result.Err = ex
            End Try
            Return result
        End Function

        ''' <summary>SaveCsv と同じく書き込み、書き込めなければ例外を投げる。</summary>
        Public Sub SaveCsvEx(ByVal filePath As String, ByVal format As CsvFormat, ByVal table As DataTable)
            Dim result As CsvSaveResultData = SaveCsv(filePath, format, table)
            If Not result.Result Then
                ' Throws the same exception object that SaveCsv caught, so callers can catch its
                ' original type.
                Throw result.Err
            End If
        End Sub

        ''' <summary>1 行を項目に分ける。囲み文字で囲まれた項目は区切り文字を含められ、囲み文字 2 つは 1 つになる。</summary>
        Private Shared Function SplitLine(ByVal line As String, ByVal format As CsvFormat) As List(Of String)
            Dim fields As New List(Of String)
            Dim delimiter As String = format.Delimiter
            Dim enclosing As String = If(format.Enclosing, String.Empty)
            Dim pos As Integer = 0
            Do
                Dim field As New StringBuilder
                ' A field counts as enclosed only when the enclosing string starts exactly at the
                ' field's first character; a leading space makes it an ordinary field.
                If enclosing.Length > 0 AndAlso String.CompareOrdinal(line, pos, enclosing, 0, enclosing.Length) = 0 Then
                    pos += enclosing.Length
                    ' Inside an enclosed field, a doubled enclosing adds one enclosing to the
                    ' value and a single one ends the enclosed part. For example, "a""b",c gives
                    ' a"b and leaves pos at the comma.
                    Do While pos < line.Length
                        If String.CompareOrdinal(line, pos, enclosing, 0, enclosing.Length) = 0 Then
                            If String.CompareOrdinal(line, pos + enclosing.Length, enclosing, 0, enclosing.Length) = 0 Then
                                field.Append(enclosing)
                                pos += enclosing.Length * 2
                            Else
                                pos += enclosing.Length
                                Exit Do
                            End If
                        Else
                            field.Append(line(pos))
                            pos += 1
                        End If
                    Loop
                End If
                ' After an enclosed part, any text up to the next delimiter is appended as is, so
                ' "ab"x,c gives abx. An enclosing that is never closed runs to the end of the line
                ' and makes this the last field.
                Dim nextDelimiter As Integer = line.IndexOf(delimiter, pos, StringComparison.Ordinal)
                ' When no delimiter is left, this is the last field. A trailing delimiter
                ' therefore adds an empty final field: "a,b," gives three fields, and an empty
                ' line gives one empty field.
                If nextDelimiter < 0 Then
                    field.Append(line.Substring(pos))
                    fields.Add(field.ToString())
                    Exit Do
                End If
                field.Append(line.Substring(pos, nextDelimiter - pos))
                fields.Add(field.ToString())
                ' Skips the whole delimiter, so delimiters longer than one character work.
                pos = nextDelimiter + delimiter.Length
            Loop
            Return fields
        End Function

    End Class

End Namespace
