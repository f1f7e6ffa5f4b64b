' Keeps version-control records in insertion order and tracks which index holds the largest
' DataVersion and which holds the smallest. MaxVersion and MinimumVersion are therefore read
' without scanning. Add is the only way in and there is no removal, so the recorded indexes stay
' valid once set. With no entries, both indexes are -1. MaxVersion and MinimumVersion then report
' 0, but MinimumVersionData and MaxVersionData pass -1 to ArrayList.Item, which throws
' ArgumentOutOfRangeException.
Imports System.Collections

''' <summary>
''' バージョン管理データコレクション
''' </summary>
''' <remarks>
''' バージョン管理マスタのデータコレクション。バージョンの最大値・最小値を記録する
''' </remarks>
Public Class VersionControlDataCollection
    Private m_VersionControlData As New ArrayList
    Private m_MaxVersionIndex As Integer = -1
    Private m_MinimumVersionIndex As Integer = -1

    ''' <summary>
    ''' 	バージョン番号の最小値
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MinimumVersion() As Integer
        Get
            If m_MinimumVersionIndex = -1 Then
                Return 0
            End If
            Return CType(m_VersionControlData.Item(m_MinimumVersionIndex), VersionControlData).DataVersion
        End Get
    End Property

    ''' <summary>
    ''' バージョン番号の最大値
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MaxVersion() As Integer
        Get
            If m_MaxVersionIndex = -1 Then
                Return 0
            End If
            Return CType(m_VersionControlData.Item(m_MaxVersionIndex), VersionControlData).DataVersion
        End Get
    End Property

    ''' <summary>
    ''' バージョン番号最小時のリビジョン
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MinimumVersionData() As VersionControlData
        Get
            Return CType(m_VersionControlData.Item(m_MinimumVersionIndex), VersionControlData)
        End Get
    End Property
    ''' <summary>
    ''' バージョン番号最大時のリビジョン
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MaxVersionData() As VersionControlData
        Get
            Return CType(m_VersionControlData.Item(m_MaxVersionIndex), VersionControlData)
        End Get
    End Property

    ''' <summary>
    ''' インデックスに対するバージョン・リビジョンデータ
    ''' </summary>
    ''' <param name="Index">インデックス</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property Item(ByVal index As Integer) As VersionControlData
        Get
            ' No range check is made: an index outside 0 to Count - 1 makes ArrayList.Item throw
            ' ArgumentOutOfRangeException.
            Return CType(m_VersionControlData.Item(index), VersionControlData)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return m_VersionControlData.Count
        End Get
    End Property


    ''' <summary>
    ''' バージョン、リビジョンデータコレクションへの追加メソッド
    ''' </summary>
    ''' <param name="Value">バージョン、リビジョンデータ</param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal value As VersionControlData)
        m_VersionControlData.Add(value)
        ' The first Add sets both indexes to 0, since a single entry is both the largest and the
        ' smallest.
        If m_MaxVersionIndex = -1 Then
            m_MaxVersionIndex = 0
            m_MinimumVersionIndex = 0
        Else
            ' Strict comparisons keep the earliest entry on ties. Adding versions 5, 3, 8 and then
            ' 8 again gives a maximum index of 2 and a minimum index of 1.
            If value.DataVersion > Me.MaxVersion Then
                m_MaxVersionIndex = m_VersionControlData.Count - 1
            End If
            If value.DataVersion < Me.MinimumVersion Then
                m_MinimumVersionIndex = m_VersionControlData.Count - 1
            End If
        End If
    End Sub

End Class
