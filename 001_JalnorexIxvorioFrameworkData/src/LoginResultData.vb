Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' ログイン処理の結果作成機能(データ系)
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("2.70.0")> _
Public Class LoginResultData
    Inherits ResultData

#Region "メンバ"

    ''' <summary>
    ''' ユーザー情報
    ''' </summary>
    ''' <remarks></remarks>
    Private m_UserInfo As DataSet

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="code"></param>
    ''' <param name="message"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal code As Integer, ByVal message As String)
        ' Code and Message live in the ResultData base class. Declaring this constructor
        ' removes the parameterless one, so both values must be given.
        Me.Code = code
        Me.Message = message

    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' ユーザー情報の取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserInfo() As DataSet
        Get
            ' Nothing until set, not an empty DataSet.
            Return m_UserInfo
        End Get
        Set(ByVal value As DataSet)
            m_UserInfo = value
        End Set
    End Property

#End Region

End Class
