' Fetches NkyJuminzeiOutputResultData by forwarding the user context, actionKbn, Tsuki and the
' shichoson code bounds to a new NkyJuminzeiOutputResultDac.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersionAttribute("1.0.0")> _
Public Class NkyJuminzeiOutputBusinessLogic : Inherits BusinessLogicBase

    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal Tsuki As String, _
                            ByVal ShichosonCodeFrom As String, ByVal ShichosonCodeTo As String) As NkyJuminzeiOutputResultData

        Dim dac As New NkyJuminzeiOutputResultDac()
        ' In this class actionKbn comes second, before Tsuki, while the FB-data class passes it
        ' last.
        Return dac.SelectData(userContext, actionKbn, Tsuki, ShichosonCodeFrom, ShichosonCodeTo)

    End Function

End Class
