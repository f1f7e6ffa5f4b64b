' Reading and saving NkyJigyoHokenResultData both go through a new NkyJigyoHokenResultDac for each
' call, so no state is shared between calls.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' Unlike the other classes in this project, this one does not inherit BusinessLogicBase.
''' </summary>
<ClassVersionAttribute("1.0.0")> _
    Public Class NkyJigyoHokenBusinessLogic

    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyJigyoHokenResultData

        Dim dac As New NkyJigyoHokenResultDac()
        Return dac.SelectData(userContext)

    End Function

    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyJigyoHokenResultData)
        Dim dac As New NkyJigyoHokenResultDac()

        dac.DeleteInsertData(userContext, resultData)
    End Sub


End Class
