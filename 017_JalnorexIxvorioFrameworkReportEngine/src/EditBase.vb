''' <summary>
''' The base of every report editor: ReportController makes the editor named in the
''' OutputInfoCollection, gives it the user context, and calls OutputEdit with the engine and the
''' report's data.
''' </summary>
<ClassVersion("1.0.0")>
Public MustInherit Class EditBase

    ''' <summary>The user context of the report run.</summary>
    Public Property UserContext() As UserContextData

    ''' <summary>Fills the engine's pages from info.Data (and info.Customize).</summary>
    Public MustOverride Sub OutputEdit(ByVal engine As EngineBase, ByVal info As OutputInfoItem)

    ''' <summary>Hands the print position correction of the report to the engine for the page just opened.</summary>
    Public Sub PositionSetting(ByVal engine As EngineBase, ByVal info As OutputInfoItem)
        engine.OffsetX = info.PositionX
        engine.OffsetY = info.PositionY
    End Sub
End Class
