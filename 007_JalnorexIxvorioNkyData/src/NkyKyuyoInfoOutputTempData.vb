' Carries temporary values for an output run: a code string, a date and a user context object,
' each stored and returned unchanged by its property.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoInfoOutputTempData
    Inherits ResultData

    Private nkyShainCode As String = String.Empty
    Public Property ShainCode() As String
        Set(ByVal Value As String)
            nkyShainCode = Value
        End Set
        Get
            Return nkyShainCode
        End Get
    End Property

    ''' <summary>
    ''' With no initializer, this holds Date's default value until the setter is called.
    ''' </summary>
    Private TekiyoYMD As Date
    Public Property TekiyoYYYYMMDD() As Date
        Set(ByVal Value As Date)
            TekiyoYMD = Value
        End Set
        Get
            Return TekiyoYMD
        End Get
    End Property

    Private koyouKbnID As String = String.Empty
    ''' <summary>
    ''' Unlike the string fields, this starts as Nothing, so UserContextTemp returns Nothing until a
    ''' value is assigned.
    ''' </summary>
    Private UserContext As NkyUserContextData
    Public Property UserContextTemp() As NkyUserContextData
        Set(ByVal Value As NkyUserContextData)
            UserContext = Value
        End Set
        Get
            Return UserContext
        End Get
    End Property

End Class
