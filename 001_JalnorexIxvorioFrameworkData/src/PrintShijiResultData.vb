' Returns a report list as a DataSet, together with the end code and message inherited from
' ResultData. The DataSet is kept and returned as the same reference, without checks.
Imports System
Imports System.Data.SqlClient
Imports System.Data

''' <summary>
''' 帳票指示マスタの情報を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class PrintShijiResultData
    Inherits ResultData
    Private m_ReportList As DataSet

    ''' <summary>
    ''' 実行可能な帳票一覧を格納するためのプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReportList() As DataSet
        Get
            Return Me.m_ReportList
        End Get
        Set(ByVal Value As DataSet)
            Me.m_ReportList = value
        End Set
    End Property

End Class
