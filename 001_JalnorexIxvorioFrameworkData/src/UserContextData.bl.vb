Partial Public Class UserContextData

    ''' <summary>
    ''' システム日付: today's date of this machine as yyyyMMdd (read by the version conversions of
    ''' the salary part, e.g. to compare a retirement month with the current month).
    ''' </summary>
    Public ReadOnly Property SysDate() As String
        Get
            Return Date.Today.ToString("yyyyMMdd")
        End Get
    End Property

End Class
