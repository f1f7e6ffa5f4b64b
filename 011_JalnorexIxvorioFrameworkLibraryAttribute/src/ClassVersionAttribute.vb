''' =========================================================
''' <summary>クラスのバージョンを示す属性</summary>
''' =========================================================
<AttributeUsage(AttributeTargets.All, AllowMultiple:=False, Inherited:=False)>
Public NotInheritable Class ClassVersionAttribute
    Inherits System.Attribute

    ''' <summary>
    ''' Set only by the constructor and ReadOnly, so an attribute instance keeps one version string
    ''' for its lifetime.
    ''' </summary>
    Private ReadOnly m_version As String

    ''' <summary>
    ''' Receives the attribute argument, e.g. "1.0.0" from &lt;ClassVersion("1.0.0")&gt; on
    ''' Connection and DacBase, and stores it unchanged.
    ''' </summary>
    Public Sub New(ByVal version As String)
        m_version = version
    End Sub

    ''' <summary>バージョン</summary>
    Public ReadOnly Property Version() As String
        Get
            Return m_version
        End Get
    End Property

End Class
