' Trims over-long values in a report DataSet in place so that they fit fixed widths. AllLimitCheck
' sends each table, by name, to its own routine; tables with other names pass through unchanged.
' Each routine maps column names, or the Decimal column type, to a width and rewrites every row
' through one of three helpers. Numbers keep only their rightmost characters, with the sign put
' back. Strings go to MidB2 when their Shift_JIS byte count exceeds the width. DBNull is returned
' untouched throughout.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Collections
Imports System.Text

''' <summary>
''' 帳票出力用データ桁超えチェック
''' </summary>
''' <history>
''' 11.12.22 11月給与　大桁チェック(ND3W030501ReportUsingProgram.vbの部分) </history>
Public Class NkyLimitCheckLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' Rows are changed directly in ds, and the same instance is returned, so a caller holding ds
    ''' sees the trimmed values even without using the return value.
    ''' </summary>
    Public Function AllLimitCheck(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet
        Dim tableName As String = String.Empty
        For Each targetTable As DataTable In ds.Tables
            tableName = targetTable.TableName
            Select Case tableName
                Case "M_NkyBasicInfo" '基本情報(住所１・地方公共団体名・住所２・所属名称)
                    BasicInfoLimitCheck(ds.Tables(tableName))
                Case "M_NkyGensen" '源泉徴収票(給与額・賞与額・控除額)
                    GensenLimitCheck(ds.Tables(tableName))
                Case "M_NkyNofushoMeisai" '納付書(過不足事由)
                    NofushoLimitCheck(ds.Tables(tableName))
            End Select
        Next
        Return ds
    End Function

    ''' <summary>
    ''' String widths are Shift_JIS byte counts, so 31 * 2 allows 31 two-byte characters. Decimal
    ''' widths count the characters of the integer part.
    ''' </summary>
    Private Sub BasicInfoLimitCheck(ByVal targetTable As DataTable)
        Dim stringTable As New Hashtable(4)
        stringTable.Add("NofushoZeimushoName", 10)
        stringTable.Add("NofushoAddress1", 40)
        stringTable.Add("NofushoAddress2", 40)
        stringTable.Add("NofushoName", 31 * 2)
        Dim decimalTable As New Hashtable(2)
        decimalTable.Add("NofushoMiseisanGaku", 11)
        decimalTable.Add("NofushoZennenMiseisanGaku", 11)

        Dim colName As String = String.Empty
        For Each col As DataColumn In targetTable.Columns
            colName = col.ColumnName
            ' Because of the ElseIf, a column listed as a string is never also trimmed as a
            ' decimal.
            If stringTable.Contains(colName) Then
                For Each row As DataRow In targetTable.Rows
                    row(col) = StringLimitCheck(row(col), CInt(stringTable(colName)))
                Next
            ElseIf decimalTable.Contains(colName) Then
                For Each row As DataRow In targetTable.Rows
                    row(col) = DecimalLimitCheck(row(col), CInt(decimalTable(colName)))
                Next
            End If

        Next
    End Sub

    Private Sub GensenLimitCheck(ByVal targetTable As DataTable)
        Dim colName As String = String.Empty
        For Each col As DataColumn In targetTable.Columns
            colName = col.ColumnName
            ' Every Decimal-typed column is capped at 9 integer characters, whatever its name.
            If "DECIMAL".Equals(col.DataType.Name.ToUpper) Then
                For Each row As DataRow In targetTable.Rows
                    row(col) = DecimalLimitCheck(row(col), 9)
                Next
            End If
        Next
    End Sub

    Private Sub NofushoLimitCheck(ByVal targetTable As DataTable)
        Dim stringTable As New Hashtable(1)
        stringTable.Add("Tekiyo", 41 * 2)
        Dim intTable As New Hashtable(6)
        intTable.Add("KyuyoJinin", 5)
        intTable.Add("ShoyoJinin", 5)
        intTable.Add("HiyatoiJinin", 5)
        intTable.Add("TaishokuJinin", 5)
        intTable.Add("ZeiriJinin", 5)
        intTable.Add("YakuinShoyoJinin", 5)
        Dim decimalTable As New Hashtable(1)
        decimalTable.Add("Total", 12)

        Dim colName As String = String.Empty
        For Each col As DataColumn In targetTable.Columns
            colName = col.ColumnName
            If stringTable.Contains(colName) Then
                For Each row As DataRow In targetTable.Rows
                    row(col) = StringLimitCheck(row(col), CInt(stringTable(colName)))
                Next
            ElseIf intTable.Contains(colName) Then
                For Each row As DataRow In targetTable.Rows
                    row(col) = IntegerLimitCheck(row(col), CInt(intTable(colName)))
                Next
            ElseIf decimalTable.Contains(colName) Then
                For Each row As DataRow In targetTable.Rows
                    row(col) = DecimalLimitCheck(row(col), CInt(decimalTable(colName)))
                Next
            ElseIf "DECIMAL".Equals(col.DataType.Name.ToUpper) Then
                For Each row As DataRow In targetTable.Rows
                    row(col) = DecimalLimitCheck(row(col), 11)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps the rightmost limitDigit characters of the value's text, and the minus sign counts
    ''' toward the length. With limitDigit 5, 123456 becomes 23456. The value -12345 is 6 characters
    ''' long, so it is cut to 12345 and then negated back to -12345.
    ''' </summary>
    Private Function IntegerLimitCheck(ByVal value As Object, ByVal limitDigit As Integer) As Object
        If IsDBNull(value) = True Then
            Return value
        End If
        Dim value2 As Integer = CInt(value)
        Dim svalue As String = value.ToString
        If limitDigit < svalue.Length Then
            Dim tmp As Integer
            tmp = value2
            value2 = CInt(Jalnorex.Ixvorio.Framework.Library.Strings.Right(svalue, limitDigit))
            ' Right drops the sign when it cuts a negative value, so the sign is applied again
            ' here; a cut result of 0 stays 0.
            If tmp < 0 AndAlso 0 < value2 Then
                value2 *= -1
            End If
        End If
        Return value2
    End Function

    ''' <summary>
    ''' Applies the same right-hand cut to the integer part only, then adds the fraction back. With
    ''' limitDigit 9, 1234567890.5 has a 10-character integer part, which becomes 234567890, so the
    ''' result is 234567890.5. For -1234567890.5 the text "-1234567890" is cut to 234567890,
    ''' negated, and -0.5 is added, giving -234567890.5.
    ''' </summary>
    Private Function DecimalLimitCheck(ByVal value As Object, ByVal limitDigit As Integer) As Object
        If IsDBNull(value) = True Then
            Return value
        End If
        Dim value2 As Decimal = CDec(value)
        Dim fix As Decimal = Conversion.Fix(value2)
        Dim decicmalPoint As Decimal = value2 - fix
        Dim fixs As String = fix.ToString
        If limitDigit < fixs.Length Then
            Dim tmp As Decimal
            tmp = value2
            fix = CDec(Jalnorex.Ixvorio.Framework.Library.Strings.Right(fixs, limitDigit))
            If tmp < 0 AndAlso 0 < fix Then
                fix *= -1
            End If
            value2 = fix + decicmalPoint
        End If
        Return value2
    End Function

    Private Function StringLimitCheck(ByVal value As Object, ByVal limitDigit As Integer) As Object
        If IsDBNull(value) = True Then
            Return value
        End If
        Dim svalue As String = CStr(value)
        ' Shift_JIS needs at most two bytes per character, so Length * 2 is a cheap pre-check.
        ' AndAlso skips the byte count when the string cannot exceed the limit. With limit 10, a
        ' 5-character string is never measured. An 11-letter ASCII string is 11 bytes, so it is
        ' passed to MidB2.
        If limitDigit < svalue.Length * 2 AndAlso limitDigit < Encoding.GetEncoding("Shift_Jis").GetByteCount(svalue) Then
            svalue = Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(svalue, 1, limitDigit).Value
        End If
        Return svalue
    End Function

End Class
