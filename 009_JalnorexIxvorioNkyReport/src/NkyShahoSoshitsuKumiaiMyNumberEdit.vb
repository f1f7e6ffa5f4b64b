' Delegates report output to a new NkyShahoSoshitsuMyNumberEdit, setting IsKumiaiKenpo to True
' before calling its OutputEdit with the same report and info.
Imports Jalnorex.Ixvorio.Framework.Report.Engine

Public Class NkyShahoSoshitsuKumiaiMyNumberEdit
    Inherits EditBase

    Public Sub New()
        Return
    End Sub

    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        Dim shoshitsu As New NkyShahoSoshitsuMyNumberEdit
        ' Assigned before OutputEdit so the delegate runs with this editor's user context.
        shoshitsu.UserContext = Me.UserContext
        shoshitsu.IsKumiaiKenpo = True
        shoshitsu.OutputEdit(Report, info)
    End Sub
End Class
