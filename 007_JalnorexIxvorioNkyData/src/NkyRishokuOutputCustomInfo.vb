''' <summary>
''' Carries the employee the leaving-certificate output is made for: the employee and the
''' previous year's employee IDs, the leaving date, the employment insurance join and loss
''' dates ("yyyyMMdd" or empty) and the pay closing day.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyRishokuOutputCustomInfo
    Inherits ResultData

    Public Property KanriID As Integer
    Public Property ZennenKanriID As Integer
    Public Property TaishokuYmd As Date
    Public Property KoyouShutokuYmd As String = String.Empty
    Public Property KoyouSoshitsuYmd As String = String.Empty
    Public Property KyuyoShimebi As Integer
End Class
