' Installs a Creator9Kumiai creator on the engine, then hands the whole output to
' NkySanteiKisoTodokeMyNumberEdit with IsKumiaiKenpo set.
Imports Jalnorex.Ixvorio.Framework.Report.Engine

Public class NkySanteiKisoTodokeKumiaiMyNumberEdit
 Inherits EditBase

    Public Sub New()
    End Sub

    Public Overrides Sub OutputEdit(Report As Jalnorex.Ixvorio.Framework.Report.Engine.EngineBase, info As Jalnorex.Ixvorio.Framework.Report.Engine.OutputInfoItem)

        ' DirectCast throws InvalidCastException unless Report is a CoReports2Engine; the creator
        ' is set before delegating.
        DirectCast(Report, CoReports2Engine).SetCreator(New Creator9Kumiai(Report))
        
        With New NkySanteiKisoTodokeMyNumberEdit
            .UserContext = UserContext
            .IsKumiaiKenpo = True
            .OutputEdit(Report, info)
            
        End With
    End Sub

End Class
