' Builds and returns a new DataSet holding one table named NkyShahoShutokuOutputTbl9, which
' callers must look up by that exact name.
Imports Jalnorex.Ixvorio.Framework.DataAccess

Partial Public Class NkyShahoShutokuOutputDac
    Inherits DacBase


#Region "Private Methods"
    ''' <summary>
    ''' No.9用データセットを取得する
    ''' </summary>
    ''' <returns>No.9用データセット</returns>
    Private Function GetNkyShahoShutokuOutput9() As DataSet
        Dim dataSet As New DataSet

        ' The added table starts with no columns or rows, so a caller must define its columns
        ' before adding data.
        dataSet.Tables.Add("NkyShahoShutokuOutputTbl9")

        Return dataSet
    End Function
#End Region
End Class
