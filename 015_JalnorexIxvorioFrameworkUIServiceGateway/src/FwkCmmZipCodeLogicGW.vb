''' <summary>
''' Gateway to FwkCmmZipCodeLogic: zip codes.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkCmmZipCodeLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' The municipality code of a zip code.
    ''' </summary>
    Public Function GetZipCodeToShikuchosonCode(ByVal userContext As UserContextData, ByVal zipCode As String, ByVal getKbn As String) As String
        Return CStr(Me.Invoke(userContext, "GetZipCodeToShikuchosonCode", New Object() {zipCode, getKbn}))
    End Function

End Class
