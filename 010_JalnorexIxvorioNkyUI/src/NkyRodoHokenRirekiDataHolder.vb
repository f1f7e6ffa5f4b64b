' Holds four values as plain properties over private fields, with no logic beyond get and set: a
' form reference, a string, a data object and an update flag. There is no constructor of its own,
' so every field starts at its language default (Nothing, or False for the flag) until a caller
' assigns it.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 労働保険履歴の引数クラス
''' </summary>
<ClassVersion("1.2.1")>
Public Class NkyRodoHokenRirekiDataHolder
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
    ''' Starts as Nothing rather than String.Empty, so a reader should test for Nothing before
    ''' calling string methods; the setter stores any string without checking its format.
    ''' </summary>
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

    ''' <summary>選択された雇用率情報</summary>
    Private m_KoyouRyoritsu As NkyKoyouRyoritsuData
    Public Property KoyouRyoritsu() As NkyKoyouRyoritsuData
        Get
            Return m_KoyouRyoritsu
        End Get
        Set(value As NkyKoyouRyoritsuData)
            m_KoyouRyoritsu = value
        End Set
    End Property

    ''' <summary>雇用率の更新フラグ</summary>
    Private m_IsKoyouRyoritsuUpDate As Boolean = False
    Public Property IsKoyouRyoritsuUpDate() As Boolean
        Get
            Return m_IsKoyouRyoritsuUpDate
        End Get
        Set(ByVal value As Boolean)
            m_IsKoyouRyoritsuUpDate = value
        End Set
    End Property

End Class
