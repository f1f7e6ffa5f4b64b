' Partial class exposing a constant string identical to its own class name.
Partial Public Class NkyNofushoData

    Public Const TypeDataSetId As String = "NkyNofushoData"
End Class
