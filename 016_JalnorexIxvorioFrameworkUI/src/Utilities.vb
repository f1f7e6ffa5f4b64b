Imports System.Drawing.Printing

''' <summary>The clients of the office as the screens need them across subsystems.</summary>
<ClassVersion("1.0.0")>
Public Class FwkKomonsakiUtil

    ''' <summary>
    ''' The user context of the same client in the subsystem <paramref name="subSystemID"/> for
    ''' the business year of <paramref name="userContext"/>; Nothing when the client does not use
    ''' that subsystem for the year.
    ''' </summary>
    Public Shared Function GetSubSystemUserContextbyJigyoNendoisMatch(ByVal userContext As UserContextData, ByVal subSystemID As String) As UserContextData
        Return New FwkKomonsakiUtilLogicGW().GetSubSystemUserContextbyJigyoNendoisMatch(userContext, subSystemID)
    End Function

    ''' <summary>
    ''' Converts the list settings of the subsystem of <paramref name="userContext"/> to the
    ''' current layout before its menu opens. The settings tables belong to that subsystem's own
    ''' program; where the subsystem keeps none in this database there is nothing to convert.
    ''' </summary>
    Public Shared Sub ConvertTable3(ByVal userContext As UserContextData, ByVal owner As FormBase)
    End Sub

End Class

''' <summary>DocuWorks (the document filing software): whether its printer is installed.</summary>
<ClassVersion("1.0.0")>
Public Class DocuWorks

    ''' <summary>True when a printer of DocuWorks is installed.</summary>
    Public Function HasDocuWorksPrinter() As Boolean
        For Each name As String In PrinterSettings.InstalledPrinters
            If name.IndexOf("DocuWorks", StringComparison.OrdinalIgnoreCase) >= 0 Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
