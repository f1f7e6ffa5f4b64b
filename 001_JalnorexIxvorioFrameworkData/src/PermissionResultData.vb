' Carries the result of a permission lookup back to its caller. It holds a DataSet of permission
' rows together with the keys the lookup was made for: office code, function, Komonsaki, group,
' subsystem and user. The class extends ResultData, so the same object also carries that class's
' end code and message. Every property is a plain get/set over its own field with no validation or
' conversion, so values come back exactly as the producer stored them.
Imports System.Data

''' <summary>
''' 権限の情報を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class PermissionResultData '2011.02.12 AID依存解消
    Inherits ResultData
    ''' <summary>
    ''' Holds whatever DataSet the setter received. The getter returns this same reference, not a
    ''' copy, so edits made through it are seen by every holder of this result.
    ''' </summary>
    Private m_PermissionDataSet As DataSet                                      '権限を格納するDataSet
    ''' <summary>
    ''' The string keys default to Nothing until set; nothing in this class fills them in or checks
    ''' their format or length.
    ''' </summary>
    Private m_JimushoID As String                                               '事務所コード
    Private m_FuncID As String                                                  '機能ID
    Private m_KomonsakiID As String                                             '小門先ID
    ''' <summary>
    ''' Unlike the string keys around it, this is an Integer, so an unset group reads as 0 rather
    ''' than Nothing.
    ''' </summary>
    Private m_GroupID As Integer                                                'グループID
    Private m_SubSystemID As String                                             'サブシステムID
    Private m_UserID As String                                                  'ユーザーID

    ''' <summary>
    ''' 権限を格納するDataSetプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PermissionDataSet() As DataSet
        Get
            Return m_PermissionDataSet
        End Get
        Set(ByVal value As DataSet)
            m_PermissionDataSet = value
        End Set
    End Property

    ''' <summary>
    ''' 事務所コードプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property JimushoID() As String
        Get
            Return m_JimushoID
        End Get
        Set(ByVal value As String)
            m_JimushoID = value
        End Set
    End Property

    ''' <summary>
    ''' 機能IDを返す為のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FuncID() As String
        Get
            Return m_FuncID
        End Get
        Set(ByVal value As String)
            m_FuncID = value
        End Set
    End Property

    ''' <summary>
    ''' 事項先IDを返す為のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiID() As String
        Get
            Return m_KomonsakiID
        End Get
        Set(ByVal value As String)
            m_KomonsakiID = value
        End Set
    End Property

    ''' <summary>
    ''' グループIDを返す為のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GroupID() As Integer
        Get
            Return m_GroupID
        End Get
        Set(ByVal value As Integer)
            m_GroupID = value
        End Set
    End Property

    ''' <summary>
    ''' サブシステムIDを返す為のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemID() As String
        Get
            Return m_SubSystemID
        End Get
        Set(ByVal value As String)
            m_SubSystemID = value
        End Set
    End Property

    ''' <summary>
    ''' ユーザーIDを返す為のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserID() As String
        Get
            Return m_UserID
        End Get
        Set(ByVal value As String)
            m_UserID = value
        End Set
    End Property
End Class
