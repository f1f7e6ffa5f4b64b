' Gathers DataSet-based holders for one screen's processing, including a separate calendar for the
' previous month. Each holder starts as a new, empty instance and is exposed through a read/write
' property. FindDataset resolves type-name keys to current-month holders, FindPrevDataset resolves
' the calendar key to the previous-month holder, and Dispose releases all six.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>社保情報画面処理用結果データ</summary>
<ClassVersion("1.1.0")> _
Public Class NkyShahoInfoResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

    ''' <summary>基本情報データ保持オブジェクト</summary>
    Private m_BasicInfoData As New NkyBasicInfoData
    ''' <summary>カレンダーデータ保持オブジェクト</summary>
    Private m_CalenderData As New NkyCalenderData
    ''' <summary>前月カレンダーデータ保持オブジェクト</summary>
    Private m_PrevCalenderData As New NkyCalenderData
    ''' <summary>給与支給日データオブジェクト</summary>
    Private m_KyuyoShikyu As New NkyKyuyoShikyuData
    ''' <summary>社保算定データオブジェクト</summary>
    Private t_ShahoSantei As New NkyShahoSanteiData
    ''' <summary>給与支給日データ保持オブジェクト</summary>
    Private m_KyuyoShikyubiData As New NkyKyuyoShikyubiData

    ''' <summary>基本情報データ保持オブジェクト</summary>
    Public Property BasicInfoData() As NkyBasicInfoData
        Get
            BasicInfoData = Me.m_BasicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            ' Assigning does not dispose the object it replaces, so the caller keeps
            ' responsibility for that one.
            Me.m_BasicInfoData = value
        End Set
    End Property

    ''' <summary>カレンダーデータ保持オブジェクト</summary>
    Public Property CalenderData() As NkyCalenderData
        Get
            CalenderData = Me.m_CalenderData
        End Get
        Set(ByVal value As NkyCalenderData)
            Me.m_CalenderData = value
        End Set
    End Property

    ''' <summary>前月カレンダーデータ保持オブジェクト</summary>
    Public Property PrevCalenderData() As NkyCalenderData
        Get
            PrevCalenderData = Me.m_PrevCalenderData
        End Get
        Set(ByVal value As NkyCalenderData)
            Me.m_PrevCalenderData = value
        End Set
    End Property

    ''' <summary>給与支給日データオブジェクト</summary>
    Public Property KyuyoShikyuData() As NkyKyuyoShikyuData
        Get
            KyuyoShikyuData = Me.m_KyuyoShikyu
        End Get
        Set(ByVal value As NkyKyuyoShikyuData)
            Me.m_KyuyoShikyu = value
        End Set
    End Property

    ''' <summary>社保算定データオブジェクト</summary>
    Public Property ShahoSanteiData() As NkyShahoSanteiData
        Get
            ShahoSanteiData = Me.t_ShahoSantei
        End Get
        Set(ByVal value As NkyShahoSanteiData)
            Me.t_ShahoSantei = value
        End Set
    End Property

    ''' <summary>
    ''' 給与支給日データ保持オブジェクト
    ''' </summary>
    Public Property KyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return Me.m_KyuyoShikyubiData
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            Me.m_KyuyoShikyubiData = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the current-month holder for a type-name key, or Nothing for any other key. The
    ''' previous-month calendar is never returned here.
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        Select Case TypeDataSetId
            Case "NkyBasicInfoData" : Return Me.m_BasicInfoData
            ' FindPrevDataset takes the same key: "NkyCalenderData" here yields m_CalenderData,
            ' and there it yields m_PrevCalenderData.
            Case "NkyCalenderData" : Return Me.m_CalenderData
            ' NkyKyuyoShikyuData and NkyKyuyoShikyubiData differ by two letters and map to
            ' different holders, so a misspelled key silently picks the other set or Nothing.
            Case "NkyKyuyoShikyuData" : Return Me.m_KyuyoShikyu
            Case "NkyShahoSanteiData" : Return Me.t_ShahoSantei
            Case "NkyKyuyoShikyubiData" : Return Me.m_KyuyoShikyubiData
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Only the calendar has a previous-month copy, so every key except "NkyCalenderData" returns
    ''' Nothing.
    ''' </summary>
    Public Function FindPrevDataset(ByVal TypeDataSetId As String) As DataSet

        Select Case TypeDataSetId
            Case "NkyCalenderData" : Return Me.m_PrevCalenderData
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    Public Sub Dispose()

        ' Each holder must still be non-Nothing here. One set to Nothing throws
        ' NullReferenceException and stops the remaining disposals.
        Me.m_BasicInfoData.Dispose()
        Me.m_CalenderData.Dispose()
        Me.m_PrevCalenderData.Dispose()
        Me.m_KyuyoShikyu.Dispose()
        Me.t_ShahoSantei.Dispose()
        Me.m_KyuyoShikyubiData.Dispose()
    End Sub

End Class
