' Holds three DataSets for a report-output step and hands them out through read/write properties.
' Each starts as an empty DataSet, callers fill or replace them, and Dispose then releases two of
' them.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>取込帳票作成処理用結果データ</summary>
<ClassVersion("1.0.0")> _
Public Class NkySanteiGeppenOutputResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

    ''' <summary>給与項目出力スタイルデータ保持オブジェクト</summary>
    Private m_NkyOutputStyleData As New DataSet
    ''' <summary>酸定月変データプリント保持オブジェクト</summary>
    Private m_SanteiGeppenDataForPrint As New DataSet
    ''' <summary>基本情報データ保持オブジェクト</summary>
    Private m_NkyBasicInfoData As New DataSet

    ''' <summary>
    ''' 基本情報データ
    ''' </summary>
    Public Property NkyBasicInfoData() As DataSet
        Get
            ' Returns the held reference itself, so rows a caller adds land in this object's
            ' DataSet.
            Return Me.m_NkyBasicInfoData
        End Get
        Set(ByVal value As DataSet)
            ' Swaps in the caller's DataSet without disposing the previous one, and Nothing is
            ' accepted here.
            Me.m_NkyBasicInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' 酸定月変データ出力スタイルデータ
    ''' </summary>
    Public Property NkyOutputStyleData() As DataSet
        Get
            Return Me.m_NkyOutputStyleData
        End Get
        Set(ByVal value As DataSet)
            ' A Nothing assigned here makes Dispose throw NullReferenceException at its first
            ' call.
            Me.m_NkyOutputStyleData = value
        End Set
    End Property

    ''' <summary>
    ''' 酸定月変データプリント
    ''' </summary>
    Public Property SanteiGeppenDataForPrint() As DataSet
        Get
            Return Me.m_SanteiGeppenDataForPrint
        End Get
        Set(ByVal value As DataSet)
            Me.m_SanteiGeppenDataForPrint = value
        End Set
    End Property

    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    Public Sub Dispose()

        ' Disposes in field order. If either field was set to Nothing, the call throws and the
        ' later field stays undisposed.
        Me.m_NkyOutputStyleData.Dispose()
        Me.m_SanteiGeppenDataForPrint.Dispose()

    End Sub
End Class
