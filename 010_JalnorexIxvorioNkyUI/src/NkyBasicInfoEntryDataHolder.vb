Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' Data holder of the company information screen (frmNkyBasicInfoEntry): the menu button hands
''' on whether the insurance page opens with its rate history shown.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyBasicInfoEntryDataHolder
    Inherits DataHolder

    ''' <summary>True when the screen opens with the insurance rate history.</summary>
    Public Property IsHokenDisplay As Boolean

End Class
