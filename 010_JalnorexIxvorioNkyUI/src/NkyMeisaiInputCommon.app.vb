Partial Public Class NkyMeisaiInputCommon

    ''' <summary>
    ''' Where the event that the slip-input logic is reacting to came from (the screens set it
    ''' before they hand on a key or a field change).
    ''' </summary>
    Public Enum EnumEventGenerationSource
        ''' <summary>no particular source</summary>
        Non
        ''' <summary>the payment count (回) field</summary>
        Kai
        ''' <summary>the month (月) field</summary>
        Tuki
        ''' <summary>the confirm button</summary>
        Kakunin
        ''' <summary>F7 key</summary>
        F7
        ''' <summary>F8 key</summary>
        F8
        ''' <summary>Shift+F8 key</summary>
        SF8
        ''' <summary>the employee search</summary>
        ShainSearch
    End Enum

End Class
