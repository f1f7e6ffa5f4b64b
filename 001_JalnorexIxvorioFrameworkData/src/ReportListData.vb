''' <summary>
''' 原票ＩＤマスタの値を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class ReportListData
    ''' <summary>
    ''' ClassName, FormName and AssemblyFile are plain strings stored as assigned. Nothing here
    ''' checks that the assembly file exists or that the class and form names resolve.
    ''' </summary>
    Private m_ClassName As String
    ''' <summary>
    ''' Held as an Integer rather than text, so an unset version reads 0 and versions compare
    ''' numerically.
    ''' </summary>
    Private m_SubSystemVersion As Integer
    Private m_FormName As String
    Private m_AssemblyFile As String
    ''' <summary>
    ''' Stored as given with no case folding, unlike the lookups in ShoriKbnCollection, which
    ''' compare subsystem IDs in upper case.
    ''' </summary>
    Private m_SubSystemID As String
    ''' <summary>
    ''' DynamicDrawing and IsSystem both default to False. An instance whose producer never sets
    ''' them therefore reads as neither dynamically drawn nor a shared report.
    ''' </summary>
    Private m_DynamicDrawing As Boolean
    Private m_IsSystem As Boolean

    ''' <summary>
    ''' クラス名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ClassName() As String
        Get
            Return Me.m_ClassName
        End Get
        Set(ByVal Value As String)
            Me.m_ClassName = Value
        End Set
    End Property

    ''' <summary>
    ''' バージョンプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemVersion() As Integer
        Get
            Return Me.m_SubSystemVersion
        End Get
        Set(ByVal Value As Integer)
            Me.m_SubSystemVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' フォーム名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FormName() As String
        Get
            Return Me.m_FormName
        End Get
        Set(ByVal Value As String)
            Me.m_FormName = Value
        End Set
    End Property

    ''' <summary>
    ''' アセンブリファイル名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AssemblyFile() As String
        Get
            Return Me.m_AssemblyFile
        End Get
        Set(ByVal Value As String)
            Me.m_AssemblyFile = Value
        End Set
    End Property

    ''' <summary>
    ''' サブシステムIDプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemID() As String
        Get
            Return Me.m_SubSystemID
        End Get
        Set(ByVal Value As String)
            Me.m_SubSystemID = Value
        End Set
    End Property

    ''' <summary>
    ''' 動的描画有無プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DynamicDrawing() As Boolean
        Get
            Return Me.m_DynamicDrawing
        End Get
        Set(ByVal Value As Boolean)
            Me.m_DynamicDrawing = Value
        End Set
    End Property

    ''' <summary>
    ''' 共用帳票かプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsSystem() As Boolean
        Get
            Return Me.m_IsSystem
        End Get
        Set(ByVal Value As Boolean)
            ' The setter stores the flag unchanged; no other property of this class depends on it.
            Me.m_IsSystem = value
        End Set
    End Property
End Class
