Partial Public Class FwkConst

    ''' <summary>Key actions of the sheets that the screens ask for by name.</summary>
    Public Enum KeyAction
        ''' <summary>Commits the edit of the current cell (the sheet's Enter action).</summary>
        RecentCellModify = 9
    End Enum

End Class
