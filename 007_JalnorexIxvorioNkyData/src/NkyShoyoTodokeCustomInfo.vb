''' <summary>
''' Carries the choices of the bonus payment report output screen to the report: the office
''' range and office, the payment month and day, the months chosen, the submission date, the
''' output order and instruction, and the personal numbers by employee.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyShoyoTodokeCustomInfo
    Inherits ResultData

    Public Property JigyoshoFrom As String = String.Empty
    Public Property JigyoshoTo As String = String.Empty
    Public Property JigyosyoCode As String = String.Empty
    Public Property ShikyuGetu As String = String.Empty
    Public Property ShikyuBi As String = String.Empty
    Public Property ShikyuYesOrNo As String = String.Empty
    Public Property SelectMonthValue As String()
    Public Property TeishutsuBiEra As String = String.Empty
    Public Property TeishutsuBiYear As String = String.Empty
    Public Property TeishutsuBiMonth As String = String.Empty
    Public Property TeishutsuBiDay As String = String.Empty
    Public Property OutputOrderJigyosyo As String = String.Empty
    Public Property OutputShiji As Integer
    Public Property komonsakiInfoFlgValue As Integer
    Public Property MyNumberKbn As Integer
    Public Property MyNumberList As Generic.Dictionary(Of Integer, String)
End Class
