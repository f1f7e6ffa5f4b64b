' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyYukyuListOutputData
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyYukyuListOutputData = CType(MyBase.Clone(), NkyYukyuListOutputData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyYukyuListOutputData"
    End Sub

End Class
