' Passes position data straight through to NkyYakushokuResultDac. GetData returns what SelectData
' reads for the user context, and SetData hands the result data to DeleteInsertData. Each call
' creates its own data access object, so no state is kept between calls.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
''' <summary>役職情報用ロジックです。</summary>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyYakushokuInfoEntryBusinessLogic
    Inherits BusinessLogicBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Function GetData(userContext As Jalnorex.Ixvorio.Nky.Data.NkyUserContextData) As Jalnorex.Ixvorio.Nky.Data.NkyYakushokuResultData
        Dim dac As New Jalnorex.Ixvorio.Nky.DataAccess.NkyYakushokuResultDac

        Return dac.SelectData(userContext)
    End Function

    Public Sub SetData(userContext As Jalnorex.Ixvorio.Nky.Data.NkyUserContextData, resultData As Jalnorex.Ixvorio.Nky.Data.NkyYakushokuResultData)
        Dim dac As New Jalnorex.Ixvorio.Nky.DataAccess.NkyYakushokuResultDac

        dac.DeleteInsertData(userContext, resultData)
    End Sub

End Class
