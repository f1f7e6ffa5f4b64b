' Wraps one untyped DataSet for a print output. It is created empty at construction, can be
' replaced through its property, and is released by Dispose.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員面談カード結果クラス
''' </summary>
<ClassVersionAttribute("10.1.0")> _
Public Class NkyKoyoMenjoOutputResultData
    Inherits Framework.Data.ResultData
#Region " 変数宣言 "

    ''' <summary>社員面談カード：パターンデータ一覧</summary>
    Private m_KoyoMenjoOutputDataForPrint As New System.Data.DataSet
#End Region

#Region " プロパティ "

    ''' <summary>
    ''' 社員面談カード：パターンデータ一覧Proパティ
    ''' </summary>
    Public Property KoyoMenjoOutputDataForPrint() As System.Data.DataSet
        Get
            Return m_KoyoMenjoOutputDataForPrint
        End Get
        Set(ByVal Value As System.Data.DataSet)
            ' Whatever DataSet is assigned here is the one Dispose releases. Assigning Nothing
            ' makes a later Dispose call throw NullReferenceException.
            m_KoyoMenjoOutputDataForPrint = Value
        End Set
    End Property

#End Region

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Sub Dispose()
        ' DisposeするメソッドはDataSetなので、プロパティから呼ぶ必要がある
        Me.m_KoyoMenjoOutputDataForPrint.Dispose()
    End Sub
End Class
