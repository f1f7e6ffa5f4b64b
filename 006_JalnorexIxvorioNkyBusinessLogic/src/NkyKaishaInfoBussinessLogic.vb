' Reads and saves NkyKaishaInfoData through NkyKaishaInfoDac. Each call uses a fresh DAC, so the
' class keeps no state.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")> _
Public Class NkyKaishaInfoBussinessLogic : Inherits BusinessLogicBase

    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyKaishaInfoData

        Dim dac As New NkyKaishaInfoDac()
        Return dac.SelectData(userContext)

    End Function

    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal kaisyaInfo As NkyKaishaInfoData)
        Dim dac As New NkyKaishaInfoDac()

        ' The data is passed through unchanged. Any checking of kaisyaInfo is left to the DAC.
        dac.DeleteInsertData(userContext, kaisyaInfo)
    End Sub
End Class
