' Carries values for a DataHolder subclass: a calling form, a target control, an apply date, an
' insurance record, a rate record and a public company flag that defaults to False. Each property
' is a plain get/set over its own private field with no checks, so any value, Nothing included, is
' returned exactly as it was last assigned.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 事業所保険データを保持するクラス
''' </summary>
<ClassVersionAttribute("1.0.18")> _
Public Class NkyJigyoHokenDataHolder
    Inherits DataHolder

    ''' <summary>自身を呼び出した画面</summary>
    Private m_parentForm As FormBase
    ''' <summary>自身に表示させたい値のコントロール</summary>
    Private m_targetControl As Control
    ''' <summary>表示させたい適用日</summary>
    Private m_tekiyoDay As String
    ''' <summary>表示対象の保険</summary>
    Private m_hokenInfo As NkyHokenData
    ''' <summary>表示対象の利率</summary>
    Private m_ryoritsuInfo As NkyRyoritsuData

    ''' <summary>会社を表す場合、True</summary>
    Public IsKaisha As Boolean = False

    ''' <summary>
    ''' 自身を呼び出した画面
    ''' </summary>
    Public Property ParentForm() As FormBase
        Get
            Return Me.m_parentForm
        End Get
        Set(ByVal value As FormBase)
            Me.m_parentForm = value
        End Set
    End Property

    ''' <summary>
    ''' 自身に表示させたい値のコントロール
    ''' </summary>
    Public Property TargetControl() As Control
        Get
            Return Me.m_targetControl
        End Get
        Set(ByVal value As Control)
            Me.m_targetControl = value
        End Set
    End Property

    ''' <summary>
    ''' 表示させたい適用日
    ''' </summary>
    Public Property TekiyoDay() As String
        Get
            Return Me.m_tekiyoDay
        End Get
        Set(ByVal value As String)
            ' The date stays a String as given; no format or range check is made here, so any
            ' parsing is left to whoever reads it.
            Me.m_tekiyoDay = value
        End Set
    End Property

    ''' <summary>
    ''' 表示させたい保険
    ''' </summary>
    Public Property HokenInfo() As NkyHokenData
        Get
            Return Me.m_hokenInfo
        End Get
        Set(ByVal value As NkyHokenData)
            ' HokenInfo and RyoritsuInfo are assigned independently, so nothing here keeps the two
            ' records consistent with each other.
            Me.m_hokenInfo = value
        End Set
    End Property

    ''' <summary>
    ''' 表示させたい利率
    ''' </summary>
    Public Property RyoritsuInfo() As NkyRyoritsuData
        Get
            Return Me.m_ryoritsuInfo
        End Get
        Set(ByVal value As NkyRyoritsuData)
            Me.m_ryoritsuInfo = value
        End Set
    End Property

End Class
