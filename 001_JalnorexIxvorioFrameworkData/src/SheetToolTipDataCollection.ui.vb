Partial Public Class SheetToolTipDataCollection

    ''' <summary>The tool tips of the sheet's cells as the sheet designer keeps them (a ToolTipCellCollection of the sheet).</summary>
    Public Property TooltipForSpreadsheet As Object

    ''' <summary>The tool tips of the sheet's islands as the sheet designer keeps them (a ToolTipIslandCollection of the sheet).</summary>
    Public Property TooltipForIslands As Object

End Class
