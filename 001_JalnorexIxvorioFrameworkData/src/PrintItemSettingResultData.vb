' Returns print-item settings as DataSets and answers, per item, whether that item should be
' printed. PrintItem holds the tables that the two indexers query by name. PrintItemGeneral is
' keyed only by ItemID. PrintItem is keyed by report class name and ItemID, with separate flags
' for the submitted copy and the retained copy. Both lookups return False rather than throwing
' when the DataSet, the table or a matching row is absent. PrintItemDefault is stored alongside
' but is not read anywhere in this class.
Option Strict On

Imports System
Imports System.Data

''' <summary>
''' 印字項目設定の値を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class PrintItemSettingResultData
    Inherits ResultData
    Private m_PrintItem As DataSet                                              '印字項目
    Private m_PrintItemDefault As DataSet                                       '印字項目デフォルト値


    ''' <summary>
    ''' 印字項目プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PrintItem() As DataSet
        Get
            Return Me.m_PrintItem
        End Get
        Set(ByVal Value As DataSet)
            Me.m_PrintItem = Value
        End Set
    End Property

    ''' <summary>
    ''' 印字項目デフォルト値プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PrintItemDefault() As DataSet
        Get
            Return Me.m_PrintItemDefault
        End Get
        Set(ByVal Value As DataSet)
            Me.m_PrintItemDefault = Value
        End Set
    End Property

    ''' <summary>
    ''' 汎用印刷項目用indexerプロパティ
    ''' </summary>
    ''' <param name="itemID">項目ID</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property PrintUmuGeneral(ByVal itemID As String) As Boolean
        Get
            If Me.PrintItem IsNot Nothing AndAlso Me.PrintItem.Tables("PrintItemGeneral") IsNot Nothing Then
                ' The itemID is placed between single quotes in a DataTable.Select filter, so A01
                ' becomes ItemID = 'A01'. If several rows match, only the first returned row is
                ' used.
                Dim result As DataRow() = Me.PrintItem.Tables("PrintItemGeneral").Select("ItemID = '" & itemID & "'")
                If result.Length = 0 Then
                    Return False
                End If
                ' Convert.ToBoolean turns the column value into the answer; a DBNull value in
                ' PrintUmu would make it throw InvalidCastException instead of returning False.
                Return Convert.ToBoolean(result(0)!PrintUmu)
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' 項目毎の印刷項目を取得するためのindexerプロパティ
    ''' </summary>
    ''' <param name="reportClassName">帳票クラス名</param>
    ''' <param name="itemID">項目ID</param>
    ''' <param name="teishutsu">規定項目区分</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PrintUmu(ByVal reportClassName As String, ByVal itemID As String, ByVal teishutsu As Boolean) As Boolean
        Get
            If Me.PrintItem IsNot Nothing AndAlso Me.PrintItem.Tables("PrintItem") IsNot Nothing Then
                Dim dt As DataTable = Me.PrintItem.Tables("PrintItem")

                ' Both keys must match. For example, class R1 and item A01 give the filter
                ' ClassName = 'R1' and ItemID = 'A01'.
                Dim result As DataRow() = dt.Select("ClassName = '" & reportClassName _
                                                        & "' and ItemID = '" & itemID & "'")
                If result.Length = 0 Then
                    Return False
                End If

                ' A True teishutsu reads TeishutsuPrintUmu and a False one reads HikaePrintUmu, so
                ' one row answers for both copies of the same item.
                If teishutsu Then
                    Return Convert.ToBoolean(result(0)!TeishutsuPrintUmu)
                Else
                    Return Convert.ToBoolean(result(0)!HikaePrintUmu)
                End If
            Else
                Return False
            End If
        End Get
    End Property

End Class
