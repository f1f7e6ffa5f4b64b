Imports System

''' <summary>
''' スプレッドシート汎用での返り値を表すClass
''' </summary>
''' <remarks></remarks>
Public Class SheetUtilResultData
    ''' <summary>
    ''' ErrCode is a Boolean, not a numeric code like ResultData.Code. It starts False.
    ''' </summary>
    Private m_ErrCode As Boolean                        'エラーコード
    ''' <summary>
    ''' An unset date reads as DateTime.MinValue.
    ''' </summary>
    Private m_ReturnDate As DateTime                      '返り値(Date型)	

    ''' <summary>
    ''' エラーコードプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ErrCode() As Boolean
        Get
            Return Me.m_ErrCode
        End Get
        Set(ByVal Value As Boolean)
            Me.m_ErrCode = Value
        End Set
    End Property

    ''' <summary>
    ''' 日付返り値プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReturnDate() As DateTime
        Get
            Return Me.m_ReturnDate
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ReturnDate = Value
        End Set
    End Property

End Class
