''' <summary>
''' ライセンス情報クラス
''' </summary>
''' <remarks></remarks>
Public Class LicenseData

#Region "メンバー"

    ''' <summary>
    ''' FuncID is Nothing and Valid is False until set, so a default entry reads as not valid.
    ''' </summary>
    Private m_FuncID As String
    Private m_Valid As Boolean

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 機能ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FuncID() As String
        Get
            Return Me.m_FuncID
        End Get
        Set(ByVal Value As String)
            Me.m_FuncID = Value
        End Set
    End Property

    ''' <summary>
    ''' 有効フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Valid() As Boolean
        Get
            Return Me.m_Valid
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Valid = Value
        End Set
    End Property

#End Region

End Class
