Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiIraiOutputCustomInfo
    Inherits ResultData

#Region "メンバー"
    ''' <summary>
    ''' Both values stay Nothing until assigned.
    ''' </summary>
    Private m_KomonsakiTel1 As String
    ''' <summary>
    ''' The flag is kept as text, not Boolean, so its values are whatever callers store, and nothing
    ''' here checks them.
    ''' </summary>
    Private m_kyuyoshoyoflg As String
#End Region

    ''' <summary>
    ''' Both properties pass values straight through, Nothing included, with no trimming or format
    ''' check.
    ''' </summary>
    Public Property KomonsakiTel1() As String
        Get
            Return m_KomonsakiTel1
        End Get
        Set(ByVal Value As String)
            m_KomonsakiTel1 = Value
        End Set
    End Property

    Public Property Kyuyoshoyoflg() As String
        Get
            Return m_kyuyoshoyoflg
        End Get
        Set(ByVal Value As String)
            m_kyuyoshoyoflg = Value
        End Set
    End Property

End Class
