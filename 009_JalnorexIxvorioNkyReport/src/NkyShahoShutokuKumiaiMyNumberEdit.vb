' Renders its report section by handing the engine and output item unchanged to a
' NkyShahoShutokuMyNumberEdit whose IsKumiaiKenpo flag is on.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' 組合会社保 取得 PDF版.
''' </summary>
Public Class NkyShahoShutokuKumiaiMyNumberEdit
    Inherits Framework.Report.Engine.EditBase

    Public Sub New()

    End Sub

    ''' <summary>
    ''' 組合会社保 取得部分の出力処理
    ''' </summary>
    ''' <param name="Report">Jalnorex エンジンオブジェクト</param>
    ''' <param name="info">出力アイテム情報</param>
    Public Overrides Sub OutputEdit(ByVal Report As Framework.Report.Engine.EngineBase, ByVal info As Framework.Report.Engine.OutputInfoItem)

        Dim w As New NkyShahoShutokuMyNumberEdit
        ' The delegate gets this instance's UserContext, and both properties are set before its
        ' OutputEdit call so they are in place while it runs.
        w.UserContext = UserContext
        w.IsKumiaiKenpo = True
        w.OutputEdit(Report, info)

    End Sub

End Class
