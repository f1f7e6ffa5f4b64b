' Returns user-settings data as two DataSets: the settings themselves, and the subsystems that
' cannot be used as a user. It also carries the end code and message from ResultData. Both
' DataSets are held by reference and stay Nothing until assigned.
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' ユーザー設定用のResultClass
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.0.0")>
Public Class UserSetteiResultData
    Inherits ResultData
    Private m_UserSetteiDs As DataSet       'ユーザー設定のDsを格納する用
    ''' <summary>
    ''' Kept apart from UserSetteiDs; nothing here merges the two sets.
    ''' </summary>
    Private m_NotUsableSubSystemData As DataSet

    ''' <summary>
    ''' ユーザー設定ds格納用のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserSetteiDs() As DataSet
        Get
            Return Me.m_UserSetteiDs
        End Get
        Set(ByVal Value As DataSet)
            Me.m_UserSetteiDs = Value
        End Set
    End Property

    ''' <summary>
    ''' ユーザーとしては使用できないサブシステム情報格納する為のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NotUsableSubSystemData() As DataSet
        Get
            Return m_NotUsableSubSystemData
        End Get
        Set(ByVal Value As DataSet)
            m_NotUsableSubSystemData = Value
        End Set
    End Property
End Class
