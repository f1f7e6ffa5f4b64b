' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CNkyShoyoCalcHanteiData
    Partial Public Class C_NkyShoyoCalcHanteiRow
        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoCalcHantei.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableC_NkyShoyoCalcHantei.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
