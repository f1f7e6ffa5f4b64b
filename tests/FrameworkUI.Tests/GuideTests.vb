''' <summary>
''' The guides of the screens (NkyJalnorexGuide2) fill their column formats element by element,
''' one per column of the guide's data in order, the Name being the heading.
''' </summary>
Public Class GuideTests

    <Fact>
    Public Sub GuideShowsTheVisibleColumnsUnderTheHeadingsOfTheirFormats()
        Dim formats(1) As JalnorexGuide2.GuideColumnFormat
        formats(0).ColumnWidth = 60
        formats(0).Name = "雇用区分"
        formats(0).Visible = True
        formats(1).Name = "内部キー"
        formats(1).Visible = False
        Dim data As New DataSet()
        Dim table As DataTable = data.Tables.Add()
        table.Columns.Add("KoyouKbnName")
        table.Columns.Add("KoyouKbnID")
        table.Rows.Add("日給月給", "1")

        Using guide As New JalnorexGuide2()
            guide.ColumnFormats = formats
            guide.DisplayGuide(data)
            Assert.Equal(1, guide.DgdGuide.MaxColumns)
            Assert.Equal("雇用区分", guide.DgdGuide.ColumnHeaders(0).Caption)
            Assert.Equal("日給月給", guide.DgdGuide.Cell(0, 0).Value)
            guide.DeleteGuide()
        End Using
    End Sub

End Class
