''' <summary>
''' オプションライセンス情報クラス
''' </summary>
''' <remarks></remarks>
Public Class OptionLicenceData

#Region "メンバ"

    ''' <summary>
    ''' ライセンス認証状態
    ''' </summary>
    ''' <remarks></remarks>
    Private m_LicenceState As FwkConst.OptionLicenceKbn
    ''' <summary>
    ''' ライセンス有効期限
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ToKigen As DateTime

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' ライセンス認証状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LicenceState() As FwkConst.OptionLicenceKbn
        Get
            ' Starts at the enum's zero value until set. Nothing here checks the state against
            ' ToKigen.
            Return Me.m_LicenceState
        End Get
        Set(ByVal Value As FwkConst.OptionLicenceKbn)
            Me.m_LicenceState = Value
        End Set
    End Property

    ''' <summary>
    ''' ライセンス有効期限
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ToKigen() As DateTime
        Get
            ' Starts at DateTime.MinValue until set. No comparison with the current date is
            ' made in this class.
            Return Me.m_ToKigen
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToKigen = Value
        End Set
    End Property

#End Region

End Class
