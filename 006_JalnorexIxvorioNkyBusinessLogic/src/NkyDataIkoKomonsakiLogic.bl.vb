Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' Formats of the old salary program's export files.
    ''' </summary>
    Friend NotInheritable Class Format
        ''' <summary>元号: the era of the year fields (e.g. ESCNAME2.YEAR) of the old program, Heisei.</summary>
        Public Const GengoUmu As Integer = DateUtil.EraNumber.Heisei
    End Class

End Class
