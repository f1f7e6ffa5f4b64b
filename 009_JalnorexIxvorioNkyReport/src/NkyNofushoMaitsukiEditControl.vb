' Narrows the monthly report's source data before it is edited. On the first output call, the
' control filters the M_NkyNofusho table in info.Data to rows with KyuyoShoyoKbn '0' and an
' optional MonthIndex range, then swaps the filtered copy in. Every call then passes to
' NkyNofushoMaitsukiEdit.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyNofushoMaitsukiEditControl
    Inherits EditBase

    Public Overrides Sub OutputEdit(ByVal report As Jalnorex.Ixvorio.Framework.Report.Engine.EngineBase, ByVal info As Jalnorex.Ixvorio.Framework.Report.Engine.OutputInfoItem)

        Dim cus As NkyNofushoOutputCustomInfo = CType(info.Customize, NkyNofushoOutputCustomInfo)

        ' Clearing OnceFlag keeps later calls from filtering the already replaced table again.
        If cus.OnceFlag Then
            DataEdit(info)
            cus.OnceFlag = False
        End If

        Dim edit As New NkyNofushoMaitsukiEdit
        edit.UserContext = Me.UserContext
        edit.OutputEdit(report, info)
    End Sub

    Private Sub DataEdit(ByVal info As Jalnorex.Ixvorio.Framework.Report.Engine.OutputInfoItem)

        Dim data As New NkyNofushoData
        Dim note As String = data.M_NkyNofusho.TableName

        data.Merge(info.Data.Tables(note))

        Dim cus As NkyNofushoOutputCustomInfo = CType(info.Customize, NkyNofushoOutputCustomInfo)


        Dim fromMonth As Integer = cus.RangeFrom
        Dim toMonth As Integer = cus.RangeTo

        Dim filter As String = String.Empty

        ' A zero bound leaves that side open; for example, RangeFrom 4 and RangeTo 0 give
        ' "KyuyoShoyoKbn = '0' AND 4 <= MonthIndex".
        If fromMonth <> 0 AndAlso toMonth <> 0 Then
            filter = String.Format("KyuyoShoyoKbn = '0' AND {0} <= MonthIndex AND MonthIndex <= {1}", fromMonth, toMonth)

        ElseIf fromMonth <> 0 Then
            filter = String.Format("KyuyoShoyoKbn = '0' AND {0} <= MonthIndex", fromMonth)

        ElseIf toMonth <> 0 Then
            filter = String.Format("KyuyoShoyoKbn = '0' AND MonthIndex <= {0}", toMonth)

        Else
            filter = "KyuyoShoyoKbn = '0'"

        End If

        Dim rows As NkyNofushoData.M_NkyNofushoRow() = CType(data.M_NkyNofusho.Select(filter), NkyNofushoData.M_NkyNofushoRow())

        ' The rows are imported into a fresh table because the selected rows still belong to the
        ' merged dataset.
        Dim temp As New NkyNofushoData.M_NkyNofushoDataTable

        For i As Integer = 0 To rows.Length - 1
            temp.ImportRow(rows(i))
        Next

        info.Data.Tables.Remove(note)

        info.Data.Tables.Add(temp)

    End Sub

End Class
