''' <summary>
''' Gateway to the report list logic. The screens create it but call no method of it.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkReportListLogicGW
    Inherits ServiceGatewayBase

End Class
