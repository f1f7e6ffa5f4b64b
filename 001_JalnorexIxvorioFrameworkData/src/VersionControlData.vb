''' <summary>
''' バージョン管理の情報を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class VersionControlData
    ''' <summary>
    ''' An Integer, so versions compare numerically. VersionControlDataCollection uses this value
    ''' alone to track its largest and smallest entries.
    ''' </summary>
    Private m_DataVersion As Integer                              'データ適用年月
    ''' <summary>
    ''' Revision and DisplayVersion are plain strings with no link to DataVersion. Two entries with
    ''' equal DataVersion may carry different revisions.
    ''' </summary>
    Private m_Revision As String                                  'リビジョン
    ''' <summary>
    ''' Stored as given; nothing formats it from DataVersion.
    ''' </summary>
    Private m_DisplayVersion As String                            '表示バージョン

    ''' <summary>
    ''' データバージョンプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DataVersion() As Integer
        Get
            Return Me.m_DataVersion
        End Get
        Set(ByVal Value As Integer)
            Me.m_DataVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' リビジョンプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Revision() As String
        Get
            Return Me.m_Revision
        End Get
        Set(ByVal Value As String)
            Me.m_Revision = value
        End Set
    End Property

    ''' <summary>
    ''' 表示バージョンプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DisplayVersion() As String
        Get
            Return Me.m_DisplayVersion
        End Get
        Set(ByVal Value As String)
            Me.m_DisplayVersion = Value
        End Set
    End Property
End Class
