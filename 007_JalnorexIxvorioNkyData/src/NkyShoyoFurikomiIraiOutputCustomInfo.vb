' Carries a single string, KomonsakiTel1, as a ResultData subclass; it holds no datasets, has no
' methods, and reads Nothing until a caller assigns it.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class NkyShoyoFurikomiIraiOutputCustomInfo
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData
#Region "Member"


#End Region

#Region "property"
    Private m_KomonsakiTel1 As String
    Public Property KomonsakiTel1() As String
        Get
            Return m_KomonsakiTel1
        End Get
        Set(ByVal value As String)
            m_KomonsakiTel1 = value
        End Set
    End Property
#End Region

#Region "method"


#End Region

End Class
