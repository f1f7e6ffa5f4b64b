' Reads and rewrites the whole employee master for the context's office and client; GetData
' returns the set that SetData later writes back.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

<Framework.Library.Attribute.ClassVersion("10.0.0")> _
Public Class NkyShainInputCheckBusinessLogic
    Inherits BusinessLogicBase

    Public Function GetData(ByVal userContext As NkyUserContextData) As DataSet
        Dim targetDac As New DataAccess.NkyShainInfoDac
        Return targetDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

    End Function

    Public Function SetData(ByVal userContext As NkyUserContextData, _
                            ByVal ds As DataSet) As Integer
        Dim targetDac As New DataAccess.NkyShainInfoDac
        ' All employee rows for the office and client are deleted before the insert; both calls
        ' get Nothing for connection and transaction, so no caller transaction joins them.
        targetDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)
        targetDac.InsertInfo(ds, Nothing, Nothing, 0, "")
        ' The result is always 0; failures surface only as exceptions.
        Return 0 '正常終了

    End Function
End Class
