' Narrows the M_NkyNofusho table in the output data once, then hands rendering to
' NkyNofushoTokureiEdit. The filter runs only while the custom info's OnceFlag is True, and the
' flag is cleared afterwards. Later calls with the same info therefore render the table that was
' already filtered.
Imports Jalnorex.Ixvorio.Framework.Report.Engine

Public Class NkyNofushoTokureiEditControl
    Inherits EditBase

    Public Overrides Sub OutputEdit(report As Framework.Report.Engine.EngineBase, info As Framework.Report.Engine.OutputInfoItem)
        Dim customizeInfo As Nky.Data.NkyNofushoOutputCustomInfo = CType(info.Customize, Nky.Data.NkyNofushoOutputCustomInfo)
        If customizeInfo.OnceFlag() = True Then
            DataEdit(info)
            customizeInfo.OnceFlag = False
        End If

        Dim nefushotokureiEdit As New NkyNofushoTokureiEdit()
        nefushotokureiEdit.UserContext = Me.UserContext
        nefushotokureiEdit.OutputEdit(report, info)
    End Sub
    Private Sub DataEdit(info As OutputInfoItem)
        'dataset作成
        Dim monthIndex As Integer
        Dim dataset As New Data.NkyNofushoData
        Dim wherestring As String
        Dim DataTable As Data.NkyNofushoData.M_NkyNofushoDataTable
        Dim selectRow As Data.NkyNofushoData.M_NkyNofushoRow()
        Dim tablename As String = dataset.M_NkyNofusho.TableName
        ' Merging into a typed dataset lets Select return typed M_NkyNofushoRow objects. ImportRow
        ' below copies them because they belong to that dataset's table.
        dataset.Merge(info.Data.Tables(tablename))

        monthIndex = CType(info.Customize(), Nky.Data.NkyNofushoOutputCustomInfo).MonthIndex

        'dataset加工
        wherestring = String.Empty
        ' MonthIndex 0 means all months. For example, MonthIndex 3 yields the filter KyuyoShoyoKbn
        ' = '1' AND MonthIndex = 3.
        If monthIndex <> 0 Then
            wherestring = String.Format("KyuyoShoyoKbn = '1' AND MonthIndex = {0}", monthIndex)
        Else
            wherestring = "KyuyoShoyoKbn = '1'"
        End If
        selectRow = CType(dataset.M_NkyNofusho.Select(wherestring), Data.NkyNofushoData.M_NkyNofushoRow())
        DataTable = New Data.NkyNofushoData.M_NkyNofushoDataTable
        For i As Integer = 0 To selectRow.Length - 1
            DataTable.ImportRow(selectRow(i))
        Next
        ' The new typed table carries the same table name. Removing the original first avoids a
        ' duplicate-name clash on Add, and the filtered rows are then found under the old name.
        info.Data.Tables.Remove(tablename)
        info.Data.Tables.Add(DataTable)
    End Sub
End Class
