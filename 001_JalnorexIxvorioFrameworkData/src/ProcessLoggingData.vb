' Holds one process-log entry: its log number, a calling log number, and its start time. All three
' are value types, so an unset instance reads 0, 0 and DateTime.MinValue; nothing here assigns or
' validates them.
Imports System

''' <summary>
''' 処理ログマスタの値を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class ProcessLoggingData
    Private m_LogNumber As Integer
    ''' <summary>
    ''' Stored separately from LogNumber, with no check that the two differ.
    ''' </summary>
    Private m_CallLogNumber As Integer
    Private m_StartTime As DateTime

    ''' <summary>
    ''' ログ番号プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LogNumber() As Integer
        Get
            Return Me.m_LogNumber
        End Get
        Set(ByVal Value As Integer)
            Me.m_LogNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' 呼出ログ番号プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CallLogNumber() As Integer
        Get
            Return Me.m_CallLogNumber
        End Get
        Set(ByVal Value As Integer)
            Me.m_CallLogNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' 開始日時プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property StartTime() As DateTime
        Get
            Return Me.m_StartTime
        End Get
        Set(ByVal Value As DateTime)
            Me.m_StartTime = value
        End Set
    End Property
End Class
