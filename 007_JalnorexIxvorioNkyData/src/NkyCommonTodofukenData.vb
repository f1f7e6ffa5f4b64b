Partial Public Class NkyCommonTodofukenData
    Inherits DataSet

    ''' <summary>
    ''' データセットの識別名
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyCommonTodofukenData"

End Class
