' Holds the data sets for the 給与天野勤怠 result: basic info, employment category, item master, layout
' master, a plain layout-search DataSet, and a maximum CSV column count. Each data set is created
' with the object, so the properties return an empty instance until a caller assigns one.
' FindDataset gives string-keyed access to four of them, and Dispose releases all five at once.
Option Strict On
Option Explicit On
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
'''  給与天野勤怠情報データ格納クラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.5.1")> _
Public Class NkyKyuyoAmanoKintaiResultData
    Inherits Framework.Data.ResultData
    Implements IDisposable

    ''' <summary>
    ''' Every data-set field is created when the object is, so no property returns Nothing unless a
    ''' caller assigns Nothing.
    ''' </summary>
    Dim m_NkyBasicInfo As New NkyBasicInfoData '基本情報データ
    Dim m_NkyKoyouKbn As New NkyKoyouKbnData '雇用区分データ
    Dim m_NkyKyuyoAmanoList As New NkyKyuyoAmanoListData '項目マスタ
    Dim m_NkyKyuyoAmanoLayout As New NkyKyuyoAmanoLayoutData 'レイアウトマスタ
    ''' <summary>
    ''' This plain DataSet is reached only through NkyAmanoLayoutData; FindDataset has no case for
    ''' it.
    ''' </summary>
    Dim m_NkyAmanoLayout As New DataSet 'レイアウトマスタ検索用DataSet
    ''' <summary>
    ''' Stays 0 until a caller sets MaxCsvColumn; nothing here computes it.
    ''' </summary>
    Private m_MaxCsvColumn As Integer = 0


    ''' <summary>
    ''' データセットについては子クラスを参照してください。
    ''' </summary>
    ''' <param name="TypeDataSetId">テーブル名称</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' The key is the type name of the wanted data set, such as "NkyKoyouKbnData", and the
        ' result is the live field, not a copy.
        Select Case TypeDataSetId
            Case "NkyBasicInfoData"
                Return Me.m_NkyBasicInfo
            Case "NkyKoyouKbnData"
                Return Me.m_NkyKoyouKbn
            Case "NkyKyuyoAmanoListData"
                Return Me.m_NkyKyuyoAmanoList
            Case "NkyKyuyoAmanoLayoutData"
                Return Me.m_NkyKyuyoAmanoLayout
            ' Any other key, including the name of the layout-search DataSet, gives Nothing, so
            ' callers must check the result.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' パラメータセットの破棄を行います。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposes whichever instances the properties hold now, including ones a caller assigned
        ' from outside.
        Me.m_NkyBasicInfo.Dispose()
        Me.m_NkyKoyouKbn.Dispose()
        Me.m_NkyKyuyoAmanoList.Dispose()
        Me.m_NkyKyuyoAmanoLayout.Dispose()
        Me.m_NkyAmanoLayout.Dispose()
    End Sub

    ''' <summary>
    ''' 基本情報データ(nkybasicinfo)
    ''' </summary>
    ''' <value>基本情報データ</value>
    ''' <returns>基本情報データ</returns>
    ''' <remarks></remarks>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return Me.m_NkyBasicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            ' The setters swap the reference and do not dispose the instance they replace.
            Me.m_NkyBasicInfo = value
        End Set
    End Property

    ''' <summary>
    ''' 雇用区分データ(Nkykoyoukbn)
    ''' </summary>
    ''' <value>雇用区分データ</value>
    ''' <returns>雇用区分データ</returns>
    ''' <remarks></remarks>
    Public Property NkyKoyouKbnData() As NkyKoyouKbnData
        Get
            Return Me.m_NkyKoyouKbn
        End Get
        Set(ByVal value As NkyKoyouKbnData)
            Me.m_NkyKoyouKbn = value
        End Set
    End Property

    ''' <summary>
    ''' 項目マスタ(nkykyuyoamanolist)
    ''' </summary>
    ''' <value>項目マスタ</value>
    ''' <returns>項目マスタ</returns>
    ''' <remarks></remarks>
    Public Property NkyKyuyoAmanoListData() As NkyKyuyoAmanoListData
        Get
            Return Me.m_NkyKyuyoAmanoList
        End Get
        Set(ByVal value As NkyKyuyoAmanoListData)
            Me.m_NkyKyuyoAmanoList = value
        End Set
    End Property

    ''' <summary>
    ''' レイアウトマスタ(Nkykyuyoamanolayout)
    ''' </summary>
    ''' <value>レイアウトマスタ</value>
    ''' <returns>レイアウトマスタ</returns>
    ''' <remarks></remarks>
    Public Property NkyKyuyoAmanoLayoutData() As NkyKyuyoAmanoLayoutData
        Get
            Return Me.m_NkyKyuyoAmanoLayout
        End Get
        Set(ByVal value As NkyKyuyoAmanoLayoutData)
            Me.m_NkyKyuyoAmanoLayout = value
        End Set
    End Property

    ''' <summary>
    ''' レイアウトマスタ(Nkykyuyoamanolayout)
    ''' </summary>
    ''' <value>レイアウトマスタ</value>
    ''' <returns>レイアウトマスタ</returns>
    ''' <remarks></remarks>
    Public Property NkyAmanoLayoutData() As DataSet
        Get
            Return Me.m_NkyAmanoLayout
        End Get
        Set(ByVal value As DataSet)
            Me.m_NkyAmanoLayout = value
        End Set
    End Property

    ''' <summary>
    ''' CSVの最大列数
    ''' </summary>
    ''' <value>CSVの最大列数</value>
    ''' <returns>CSVの最大列数</returns>
    ''' <remarks></remarks>
    Public Property MaxCsvColumn() As Integer
        Get
            Return m_MaxCsvColumn
        End Get
        Set(ByVal value As Integer)
            m_MaxCsvColumn = value
        End Set
    End Property

End Class
