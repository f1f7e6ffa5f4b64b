''' <summary>
''' The field order of the data migration CSV files (Iko_0_Nky_&lt;client&gt;_&lt;name&gt;.CSV, which
''' NkyDataIkoSelectBusinessLogic.PutCSV_&lt;name&gt; writes), whose fields the import reads into
''' the columns of the NkyDataIko&lt;name&gt;Data tables by position.
''' </summary>
Friend Module NkyDataIkoCsvLayout

    ''' <summary>Puts the table's columns in the order of the CSV's fields (their names joined by commas), adding a text column for a field the table has none for.</summary>
    Friend Sub Arrange(ByVal table As DataTable, ByVal fields As String)
        Dim names() As String = fields.Split(","c)
        For i As Integer = 0 To names.Length - 1
            If Not table.Columns.Contains(names(i)) Then
                table.Columns.Add(names(i), GetType(String))
            End If
            table.Columns(names(i)).SetOrdinal(i)
        Next
    End Sub

End Module
