' Returns the state of limited-period subsystem sales: a Status integer and a DataTable of the
' limited subsystems. The property's own doc gives 0 as invalid and 1 as valid, but the setter
' accepts any Integer. LimitDateList stays Nothing until assigned.
Imports System
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' サブシステム期間限定販売のデータを返すクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("3.15.1")> _
Public Class SubSystemLisenceLimitData
    Private m_Status As Integer
    Private m_LimitDateList As DataTable

    ''' <summary>
    ''' 状態：0…無効、1…有効
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Status() As Integer
        Get
            Return Me.m_Status
        End Get
        Set(ByVal value As Integer)
            Me.m_Status = value
        End Set
    End Property

    ''' <summary>
    ''' 期間限定サブシステムリスト
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LimitDateList() As DataTable
        Get
            Return Me.m_LimitDateList
        End Get
        Set(ByVal value As DataTable)
            Me.m_LimitDateList = value
        End Set
    End Property
End Class
