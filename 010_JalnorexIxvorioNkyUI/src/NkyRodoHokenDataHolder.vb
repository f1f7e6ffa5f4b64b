''' <summary>
''' 労働保険概算　年末データホルダー
''' </summary>
''' <remarks></remarks>
Public Class NkyRodoHokenDataHolder : Inherits Framework.UI.DataHolder

    'フィールド定義
    ''' <summary>一般率</summary>
    Private m_IppanRitsu As Decimal = 0D

    ''' <summary>
    ''' 一般率を取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IppanRitsu() As Decimal
        Get
            ' Defaults to 0D. The setter accepts any decimal, including negatives, without
            ' checking.
            Return m_IppanRitsu
        End Get
        Set(ByVal Value As Decimal)
            m_IppanRitsu = Value
        End Set
    End Property

End Class
