' Holds the values a screen passes along through the Framework.UI.DataHolder base: a system
' category, a file path, a processing year, the parent form and a set of exclusion parameters.
' Each property reads and writes its own private field directly, with no checks, conversion or
' side effects.
Imports Jalnorex.Ixvorio.Framework.Data.ExclusionResultData

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.47")> _
Public Class NkyDataIkoDataHolder
    Inherits Framework.UI.DataHolder

    ''' <summary>
    ''' These fields stay Nothing until set. Year is kept as text and is never parsed here.
    ''' </summary>
    Private m_System As String
    Private m_Path As String
    Private m_Year As String

    ''' <summary>
    ''' This holds a reference to the form; the holder neither creates nor closes it.
    ''' </summary>
    Private m_Parent As Framework.UI.FormBase
    Private m_ExParam As ExclusionParameters

    ''' <summary>
    ''' システム区分
    ''' </summary>
    Public Property System() As String
        Get
            Return m_System
        End Get
        Set(ByVal value As String)
            m_System = value
        End Set
    End Property
    ''' <summary>
    ''' ファイルパス
    ''' </summary>
    Public Property Path() As String
        Get
            Return m_Path
        End Get
        Set(ByVal value As String)
            m_Path = value
        End Set
    End Property
    ''' <summary>
    ''' 処理年
    ''' </summary>
    Public Property Year() As String
        Get
            Return m_Year
        End Get
        Set(ByVal value As String)
            m_Year = value
        End Set
    End Property

    ''' <summary>
    ''' 親画面
    ''' </summary>
    Public Property Parent() As Framework.UI.FormBase
        Get
            Return m_Parent
        End Get
        Set(ByVal value As Framework.UI.FormBase)
            m_Parent = value
        End Set
    End Property
    ''' <summary>
    ''' Exclusion parameters travel with the other values. The setter accepts any value, Nothing
    ''' included.
    ''' </summary>
    Public Property ExParam() As ExclusionParameters
        Get
            Return m_ExParam
        End Get
        Set(ByVal value As ExclusionParameters)
            m_ExParam = value
        End Set
    End Property

End Class
