Partial Public Class NkyNofushoTokurei

    ''' <summary>True when <paramref name="row"/> is deleted (its values are no longer read).</summary>
    Private Function CheckDeleteRow(ByVal row As DataRow) As Boolean
        Return row.RowState = DataRowState.Deleted OrElse row.RowState = DataRowState.Detached
    End Function

End Class
