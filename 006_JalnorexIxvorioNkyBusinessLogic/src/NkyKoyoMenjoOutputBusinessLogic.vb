' Returns NkyKoyoMenjoOutputResultData straight from a new NkyKoyoMenjoOutputResultDac, with the
' user context as the only input.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersionAttribute("10.1.0")> _
Public Class NkyKoyoMenjoOutputBusinessLogic : Inherits BusinessLogicBase

    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyKoyoMenjoOutputResultData

        Dim dac As New NkyKoyoMenjoOutputResultDac()
        Return dac.SelectData(userContext)

    End Function

End Class
