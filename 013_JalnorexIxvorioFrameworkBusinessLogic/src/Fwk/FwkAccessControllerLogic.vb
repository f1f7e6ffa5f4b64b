''' <summary>
''' Option licences of the subsystems.
''' </summary>
''' <remarks>
''' Option licences are granted by the maker's licence service, which this installation does
''' not reach; like the licence server stand-in, every option is answered as not licensed.
''' </remarks>
<ClassVersion("1.0.0")>
Public Class FwkAccessControllerLogic
    Inherits BusinessLogicBase

    Public Function HasOptionLicence(ByVal userContext As UserContextData, ByVal subSystemID As String, ByVal optionID As String) As OptionLicenceData
        Dim result As New OptionLicenceData
        result.LicenceState = FwkConst.OptionLicenceKbn.Inactive
        Return result
    End Function

End Class
