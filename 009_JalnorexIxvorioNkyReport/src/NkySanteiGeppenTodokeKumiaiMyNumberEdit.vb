' Produces this report variant by passing all output to a fresh NkySanteiGeppenTodokeMyNumberEdit
' with IsKumiaiKenpo set to True.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Public Class NkySanteiGeppenTodokeKumiaiMyNumberEdit
    Inherits EditBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overloads Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        Dim editHokensha As New NkySanteiGeppenTodokeMyNumberEdit
        ' Shares this edit's UserContext so the delegate runs with the same context before
        ' OutputEdit is called.
        editHokensha.UserContext = UserContext
        editHokensha.IsKumiaiKenpo = True
        editHokensha.OutputEdit(Report, info)

    End Sub
End Class
