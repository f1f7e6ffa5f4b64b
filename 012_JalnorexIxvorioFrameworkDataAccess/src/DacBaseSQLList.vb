''' <summary>
''' One statement of a batch for DacBase.ExecBatchSelect: the SQL text and the name of the
''' table that its rows are read into.
''' </summary>
<ClassVersion("1.0.0")>
Public Class DacBaseSQLList

    ''' <summary>Name of the result table in the DataSet that ExecBatchSelect returns.</summary>
    Public Property datasetID As String

    ''' <summary>The SELECT statement.</summary>
    Public Property sql As String

End Class
