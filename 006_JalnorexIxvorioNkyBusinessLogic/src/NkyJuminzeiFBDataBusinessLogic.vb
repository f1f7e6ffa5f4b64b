' Fetches one NkyJuminzeiFBDataResultData by passing the user context, tsuki, hurikomibi,
' tekiyobi, the shichosonCodeFrom–shichosonCodeTo bounds and actionKbn to a new
' NkyJuminzeiFBDataResultDac.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersionAttribute("1.0.0")> _
Public Class NkyJuminzeiFBDataBusinessLogic : Inherits BusinessLogicBase


    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal tsuki As String, _
                            ByVal hurikomibi As String, ByVal tekiyobi As String, ByVal shichosonCodeFrom As String, _
                            ByVal shichosonCodeTo As String, ByVal actionKbn As Integer) As NkyJuminzeiFBDataResultData
        Dim dac As New NkyJuminzeiFBDataResultDac()
        ' No argument is checked or converted here, so the bounds and actionKbn are read only by
        ' the DAC.
        Return dac.SelectData(userContext, tsuki, hurikomibi, tekiyobi, shichosonCodeFrom, shichosonCodeTo, actionKbn)
    End Function

End Class
