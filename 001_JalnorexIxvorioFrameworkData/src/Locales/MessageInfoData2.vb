Namespace Locales

    ''' <summary>
    ''' カスタムボタン付きメッセージの情報
    ''' </summary>
    Public Class MessageInfoData2
        Inherits MessageInfoData

        Public Property MessageIsHTML As Boolean
        ''' <summary>
        ''' Texts for the two custom buttons this class adds to the MessageInfoData it inherits.
        ''' </summary>
        Public Property CustomBottomText1 As String
        Public Property CustomBottomText2 As String
    End Class

End Namespace
