''' <summary>
''' Zip codes (table M_CmmZipCode).
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkCmmZipCodeLogic
    Inherits BusinessLogicBase

    ''' <summary>Gives the code of the zip code even when the municipality master lacks it.</summary>
    Private Const GetKbnZipCodeOnly As String = "1"

    ''' <summary>
    ''' The municipality code of a zip code. With getKbn "1" the code comes from the zip code
    ''' alone; otherwise only a code that the municipality master (M_CmmShikuchosonCode) holds
    ''' is given. No code gives an empty string.
    ''' </summary>
    Public Function GetZipCodeToShikuchosonCode(ByVal userContext As UserContextData, ByVal zipCode As String, ByVal getKbn As String) As String
        Dim params As New DacBase.ParameterCollection
        params.Add("@ZipCode", zipCode)
        Dim sql As String
        If GetKbnZipCodeOnly.Equals(getKbn) Then
            sql = "SELECT TOP 1 AddressCode FROM M_CmmZipCode WHERE ZipCode = @ZipCode AND AddressCode IS NOT NULL ORDER BY Renban"
        Else
            sql = "SELECT TOP 1 Z.AddressCode FROM M_CmmZipCode Z INNER JOIN M_CmmShikuchosonCode S ON S.ShikuchosonCode = Z.AddressCode " & _
                  "WHERE Z.ZipCode = @ZipCode ORDER BY Z.Renban"
        End If
        Dim value As Object = New FwkSettingDac().ExecScalar(sql, params, userContext.SubSystemVersion)
        Return If(NStr(value), String.Empty)
    End Function

End Class
