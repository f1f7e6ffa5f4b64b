' Holds the inputs for one output run as plain properties: a form reference, a target control, the
' SanteiKaishiYm string and two option strings. There is no constructor of its own, so every field
' is Nothing until set. The setters store values without checking them.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 算定結果出力で、出力関連社保修正での引数を定義するクラス
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkySanteiOutputDataHolder
    Inherits DataHolder

    Private m_parentForm As FormBase
    ''' <summary>の遷移元</summary>
    Public Property ParentForm() As FormBase
        Get
            Return m_parentForm
        End Get
        Set(ByVal value As FormBase)
            m_parentForm = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps a reference to an existing control rather than a copy, so anything a reader does
    ''' through it acts on the live control.
    ''' </summary>
    Private m_targetControl As Windows.Forms.Control
    Public Property TargetControl() As Windows.Forms.Control
        Get
            Return m_targetControl
        End Get
        Set(ByVal value As Windows.Forms.Control)
            m_targetControl = value
        End Set
    End Property

    Private m_SanteiKaishiYm As String
    Public Property SanteiKaishiYm() As String
        Get
            Return m_SanteiKaishiYm
        End Get
        Set(ByVal value As String)
            m_SanteiKaishiYm = value
        End Set
    End Property

    ''' <summary>
    ''' This field and m_OutputSelect accept any string; the class defines no allowed codes, so the
    ''' meaning of each value lives with the code that sets and reads it.
    ''' </summary>
    Private m_OutputSortJigyosyo As String
    ''' <summary>
    ''' 出力順(個人,事業所)
    ''' </summary>
    Public Property OutputSortJigyosyo() As String
        Get
            Return m_OutputSortJigyosyo
        End Get
        Set(ByVal value As String)
            m_OutputSortJigyosyo = value
        End Set
    End Property

    Private m_OutputSelect As String
    ''' <summary>
    ''' 出力対象(全件、確定)
    ''' </summary>
    Public Property OutputSelect() As String
        Get
            Return m_OutputSelect
        End Get
        Set(ByVal value As String)
            m_OutputSelect = value
        End Set
    End Property

End Class
