Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
''' 顧問先ライセンス情報クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("2.70.0")> _
Public Class KomonsakiLicenseData

#Region "メンバー"

    ''' <summary>
    ''' 顧問先ライセンス
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiLicense As Integer = 0

    ''' <summary>
    ''' 顧問先ライセンス開始期限
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiFromKigen As DateTime = DateTime.MinValue

    ''' <summary>
    ''' 顧問先ライセンス終了期限
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiToKigen As DateTime = DateTime.MinValue

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 顧問先ライセンス
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiLicense() As Integer
        Get
            ' Starts at 0. Both dates below are set to DateTime.MinValue on purpose, so an
            ' unfilled licence can be detected.
            Return Me.m_KomonsakiLicense
        End Get
        Set(ByVal Value As Integer)
            Me.m_KomonsakiLicense = Value
        End Set
    End Property

    ''' <summary>
    ''' 顧問先ライセンス開始期限
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiFromKigen() As DateTime
        Get
            ' Compare with DateTime.MinValue to tell whether a start was ever set.
            Return Me.m_KomonsakiFromKigen
        End Get
        Set(ByVal Value As DateTime)
            Me.m_KomonsakiFromKigen = Value
        End Set
    End Property

    ''' <summary>
    ''' 顧問先ライセンス終了期限
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiToKigen() As DateTime
        Get
            ' The order of From and To is never checked, so an end earlier than the start is
            ' accepted.
            Return Me.m_KomonsakiToKigen
        End Get
        Set(ByVal Value As DateTime)
            Me.m_KomonsakiToKigen = Value
        End Set
    End Property

#End Region

End Class
