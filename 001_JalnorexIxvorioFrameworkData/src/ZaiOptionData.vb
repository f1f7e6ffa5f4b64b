' Holds whether an option is licensed and when it expires. The license status is an Integer rather
' than a Boolean, so callers decide which values mean licensed.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("3.15.0")> _
Public Class ZaiOptionData
    Private m_HasOptionLicense As Integer
    ''' <summary>
    ''' Until it is assigned, this holds DateTime.MinValue, the default for DateTime.
    ''' </summary>
    Private m_OptionToKigen As DateTime

    Public Property HasOptionLicense() As Integer
        Get
            Return m_HasOptionLicense
        End Get
        Set(ByVal value As Integer)
            m_HasOptionLicense = value
        End Set
    End Property
    Public Property OptionToKigen() As DateTime
        Get
            Return m_OptionToKigen
        End Get
        Set(ByVal value As DateTime)
            m_OptionToKigen = value
        End Set
    End Property

End Class
