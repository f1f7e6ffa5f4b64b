' Applies one CaseSensitive value to a DataSet and to every table it holds, so that sorting,
' filtering and lookups compare strings the same way throughout.
Option Strict On
Imports System.Data
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
''' DataSet操作の支援
''' </summary>
''' <remarks></remarks>
''' <history>
''' 2017/06/17
''' 新規作成
''' </history>
<ClassVersion("3.1.0")>
Public Class DataSetUtil
    ''' <summary>
    ''' 対象DataSet内の全てのDataTableに対し、CaseSensitiveの設定を行います。
    ''' </summary>
    ''' <param name="target">対象のDataSet</param>
    ''' <param name="value">CaseSensitive(大文字小文字を判別するか否か)</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2016/08/16
    ''' バージョンアップ検収試験修正依頼による作成
    ''' 対応内容を新規作成
    ''' </history>
    <Description("対象DataSet内の全てのDataTableに対し、CaseSensitiveの設定を行います。")>
    Public Shared Sub SetCaseSensitive(ByVal target As DataSet,
                                       ByVal value As Boolean)
        ' A Nothing DataSet is ignored rather than raising an error.
        If target Is Nothing Then
            Return
        End If

        With target
            Dim cTable As DataTable
            ' Each table is set directly before the DataSet itself is set. With no tables, only
            ' the DataSet's own flag changes.
            For Each cTable In .Tables
                cTable.CaseSensitive = value
            Next
            .CaseSensitive = value
        End With

    End Sub
End Class
