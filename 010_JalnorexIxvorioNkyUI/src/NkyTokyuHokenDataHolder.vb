' Holds a form reference, a control reference, two strings, and insurance and rate data objects as
' plain properties. There is no constructor of its own, so every field starts as Nothing. Each
' setter stores its value without checks.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 社保情報設定と月次社保情報設定の引数定義クラス
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyTokyuHokenDataHolder
    Inherits DataHolder

    Private m_parentForm As FormBase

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

    Private m_tekiyoDay As String

    ''' <summary>適用年月日</summary>
    Public Property TekiyoDay() As String
        Get
            Return m_tekiyoDay
        End Get
        Set(ByVal value As String)
            m_tekiyoDay = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as Nothing, like m_tekiyoDay, so both string properties need a Nothing check before
    ''' string methods are called on them.
    ''' </summary>
    Private m_kaigoShiteiKbn As String

    ''' <summary>介護区分Ｆｒｏｍ</summary>
    Public Property KaigoShiteiKbn() As String
        Get
            Return m_kaigoShiteiKbn
        End Get
        Set(ByVal value As String)
            m_kaigoShiteiKbn = value
        End Set
    End Property

    Private m_hokenInfo As NkyHokenData

    ''' <summary>保険情報</summary>
    Public Property HokenInfo() As NkyHokenData
        Get
            Return m_hokenInfo
        End Get
        Set(ByVal value As NkyHokenData)
            m_hokenInfo = value
        End Set
    End Property

    Private m_ryoritsuInfo As NkyRyoritsuData

    ''' <summary>料率情報</summary>
    Public Property RyoritsuInfo() As NkyRyoritsuData
        Get
            Return m_ryoritsuInfo
        End Get
        Set(ByVal value As NkyRyoritsuData)
            m_ryoritsuInfo = value
        End Set
    End Property

End Class
