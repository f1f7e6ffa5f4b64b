''' <summary>
''' ライセンス結果情報クラス
''' </summary>
''' <remarks></remarks>
Public Class LicenseResultData
    Inherits ResultData

#Region "メンバー"

    ''' <summary>
    ''' Starts as Nothing, not as an empty array, so callers must check it before enumerating; the
    ''' remaining result fields come from ResultData.
    ''' </summary>
    Private m_LicenseDatas As LicenseData()

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' ライセンス情報一覧
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LicenseDatas() As LicenseData()
        Get
            Return Me.m_LicenseDatas
        End Get
        Set(ByVal Value As LicenseData())
            Me.m_LicenseDatas = Value
        End Set
    End Property

#End Region

End Class
