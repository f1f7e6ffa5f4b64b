''' <summary>
''' Fwkパッケージで使用される定数
''' </summary>
Public Enum MessageLevel
    Clitical = 0
    Exciamation = 1
    Question = 2
    Infomation = 3
    ''' <summary>
    ''' The values are explicit and 4 is skipped, so reordering members does not change stored
    ''' numbers.
    ''' </summary>
    QuestionCancel = 5
End Enum

Public Interface IReportResultData
    Property ReportData() As DataSet
End Interface
