' Holds the inputs and results of a salary-revision step as DataSet-based holders, split into
' current-month and previous-month copies of calendar, pay slip, attendance, unit price, basic
' info and employment-type calendar. Each holder starts as a new, empty instance behind a
' read/write property. FindDataset resolves type-name keys to a subset of current-month holders,
' FindPrevDataset returns only the previous-month calendar, and Dispose releases every holder.
' Generic code that loads data by type name can therefore reach only the sets listed in the two
' lookups, and the others must be used through their properties.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>給与改訂処理用結果データ</summary>
<ClassVersion("1.2.0")> _
Public Class NkyShahoRevisionResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

    ''' <summary>給与改訂データコレクション</summary>
    Private m_ShahoRevisionData As New DataSet
    ''' <summary>標準報酬データ（健保）</summary>
    Private m_HyojunHoushuKenpoData As New NkyHyojunHoushuKenpoData
    ''' <summary>標準報酬データ（厚年）</summary>
    Private m_HyojunHoushuKounenData As New NkyHyojunHoushuKounenData
    ''' <summary>カレンダーデータ</summary>
    Private m_CalenderData As New NkyCalenderData
    ''' <summary>給与明細データ保持オブジェクト</summary>
    Private t_KyuyoMeisaiData As New NkyKyuyoMeisaiData
    ''' <summary>社員等級履歴データオブジェクト</summary>
    Private m_ShainToukyuData As New NkyShainToukyuRirekiData
    ''' <summary>社員等級履歴データ改訂用コピーオブジェクト</summary>
    Private m_ShainKaiteiData As New NkyShainToukyuRirekiData
    ''' <summary>社員保険加入履歴データオブジェクト</summary>
    Private m_ShainHokenKanyuData As New NkyShainKanyuRirekiData
    ''' <summary>給与明細勤怠データ保持オブジェクト</summary>
    Private t_KyuyoMeisaiKintaiData As New NkyKyuyoMeisaiKintaiData
    ''' <summary>社員給与単価データ</summary>
    Private m_ShainKyuyoTankaData As New NkyShainKyuyoTankaData
    ''' <summary>該当月基本情報</summary>
    Private m_BasicInfoData As New NkyBasicInfoData
    ''' <summary>該当月雇用区分カレンダーデータ</summary>
    Private m_KoyouKbnCalenderData As New NkyKoyouKbnCalenderData

    ''' <summary>前月カレンダーデータ保持オブジェクト</summary>
    Private m_PrevCalenderData As New NkyCalenderData
    ''' <summary>前月給与明細データ保持オブジェクト</summary>
    Private t_PrevKyuyoMeisaiData As New NkyKyuyoMeisaiData
    ''' <summary>前月給与明細勤怠データ保持オブジェクト</summary>
    Private t_PrevKyuyoMeisaiKintaiData As New NkyKyuyoMeisaiKintaiData
    ''' <summary>前月社員給与単価データ</summary>
    Private m_PrevShainKyuyoTankaData As New NkyShainKyuyoTankaData
    ''' <summary>前月基本情報</summary>
    Private m_PrevBasicInfoData As New NkyBasicInfoData
    ''' <summary>前月雇用区分カレンダーデータ</summary>
    Private m_PrevKoyouKbnCalenderData As New NkyKoyouKbnCalenderData

    ''' <summary>給与改訂データコレクション</summary>
    Public Property ShahoRevisionData() As DataSet
        Get
            ' A plain, untyped DataSet, unlike the typed holders around it. FindDataset has no key
            ' for it, so it is reached only through this property.
            ShahoRevisionData = Me.m_ShahoRevisionData
        End Get
        Set(ByVal value As DataSet)
            ' Replacing a holder leaves the old instance undisposed, so the caller that supplied
            ' or removed it handles that.
            Me.m_ShahoRevisionData = value
        End Set
    End Property

    ''' <summary>標準報酬データ（健保）</summary>
    Public Property HyojunHoushuKenpoData() As NkyHyojunHoushuKenpoData
        Get
            ' Health-insurance and pension standard-remuneration data are kept in separate holders
            ' of separate types, each with its own lookup key.
            HyojunHoushuKenpoData = Me.m_HyojunHoushuKenpoData
        End Get
        Set(ByVal value As NkyHyojunHoushuKenpoData)
            Me.m_HyojunHoushuKenpoData = value
        End Set
    End Property

    ''' <summary>標準報酬データ（厚年）</summary>
    Public Property HyojunHoushuKounenData() As NkyHyojunHoushuKounenData
        Get
            HyojunHoushuKounenData = Me.m_HyojunHoushuKounenData
        End Get
        Set(ByVal value As NkyHyojunHoushuKounenData)
            Me.m_HyojunHoushuKounenData = value
        End Set
    End Property

    ''' <summary>カレンダーデータ</summary>
    Public Property CalenderData() As NkyCalenderData
        Get
            ' Current-month calendar, returned by FindDataset for "NkyCalenderData". The
            ' previous-month one comes from FindPrevDataset with the same key.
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

    ''' <summary>給与明細データ保持オブジェクト</summary>
    Public Property KyuyoMeisaiData() As NkyKyuyoMeisaiData
        Get
            ' The getter returns the held instance itself, so rows added through it are what
            ' FindDataset("NkyKyuyoMeisaiData") later returns.
            KyuyoMeisaiData = Me.t_KyuyoMeisaiData
        End Get
        Set(ByVal value As NkyKyuyoMeisaiData)
            Me.t_KyuyoMeisaiData = value
        End Set
    End Property

    ''' <summary>前月給与明細データ保持オブジェクト</summary>
    Public Property PrevKyuyoMeisaiData() As NkyKyuyoMeisaiData
        Get
            ' Previous-month pay slips, which no lookup key reaches.
            PrevKyuyoMeisaiData = Me.t_PrevKyuyoMeisaiData
        End Get
        Set(ByVal value As NkyKyuyoMeisaiData)
            Me.t_PrevKyuyoMeisaiData = value
        End Set
    End Property

    ''' <summary>社員等級履歴データオブジェクト</summary>
    Public Property ShainToukyuRirekiData() As NkyShainToukyuRirekiData
        Get
            ' The current history and its revision copy are two separate instances of the same
            ' type, so assigning one does not affect the other.
            ShainToukyuRirekiData = Me.m_ShainToukyuData
        End Get
        Set(ByVal value As NkyShainToukyuRirekiData)
            Me.m_ShainToukyuData = value
        End Set
    End Property

    ''' <summary>社員等級履歴データ改訂用コピーオブジェクト</summary>
    Public Property ShainToukyuRirekiKaiteiData() As NkyShainToukyuRirekiData
        Get
            ' The revision copy starts empty rather than as a copy of the history, and nothing
            ' here copies the history into it.
            ShainToukyuRirekiKaiteiData = Me.m_ShainKaiteiData
        End Get
        Set(ByVal value As NkyShainToukyuRirekiData)
            Me.m_ShainKaiteiData = value
        End Set
    End Property

    ''' <summary>社員保険加入履歴データオブジェクト</summary>
    Public Property ShainHokenKanyuRirekiData() As NkyShainKanyuRirekiData
        Get
            ' Not reachable through either lookup, only through this property.
            ShainHokenKanyuRirekiData = Me.m_ShainHokenKanyuData
        End Get
        Set(ByVal value As NkyShainKanyuRirekiData)
            Me.m_ShainHokenKanyuData = value
        End Set
    End Property

    ''' <summary>
    ''' 給与明細勤怠データ保持オブジェクト
    ''' </summary>
    Public Property KyuyoMeisaiKintaiData() As NkyKyuyoMeisaiKintaiData
        Get
            KyuyoMeisaiKintaiData = Me.t_KyuyoMeisaiKintaiData
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKintaiData)
            ' If this is set to Nothing, FindDataset returns Nothing for its key and Dispose
            ' throws NullReferenceException.
            Me.t_KyuyoMeisaiKintaiData = value
        End Set
    End Property

    ''' <summary>
    ''' 前月給与明細勤怠データ保持オブジェクト
    ''' </summary>
    Public Property PrevKyuyoMeisaiKintaiData() As NkyKyuyoMeisaiKintaiData
        Get
            ' Previous-month attendance is reachable only through this property, since
            ' FindPrevDataset returns only the calendar.
            PrevKyuyoMeisaiKintaiData = Me.t_PrevKyuyoMeisaiKintaiData
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKintaiData)
            Me.t_PrevKyuyoMeisaiKintaiData = value
        End Set
    End Property

    ''' <summary>
    ''' 社員給与単価データ
    ''' </summary>
    Public Property ShainKyuyoTankaData() As NkyShainKyuyoTankaData
        Get
            ' Current-month unit prices, reachable by the key "NkyShainKyuyoTankaData". The
            ' previous-month holder of the same type has no key.
            ShainKyuyoTankaData = Me.m_ShainKyuyoTankaData
        End Get
        Set(ByVal value As NkyShainKyuyoTankaData)
            Me.m_ShainKyuyoTankaData = value
        End Set
    End Property

    ''' <summary>
    ''' 前月社員給与単価データ
    ''' </summary>
    Public Property PrevShainKyuyoTankaData() As NkyShainKyuyoTankaData
        Get
            PrevShainKyuyoTankaData = Me.m_PrevShainKyuyoTankaData
        End Get
        Set(ByVal value As NkyShainKyuyoTankaData)
            Me.m_PrevShainKyuyoTankaData = value
        End Set
    End Property

    ''' <summary>
    ''' 該当月基本情報
    ''' </summary>
    Public Property BasicInfoData() As NkyBasicInfoData
        Get
            BasicInfoData = Me.m_BasicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            Me.m_BasicInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' 前月基本情報
    ''' </summary>
    Public Property PrevBasicInfoData() As NkyBasicInfoData
        Get
            ' BasicInfoData and PrevBasicInfoData share the type NkyBasicInfoData, so the key
            ' "NkyBasicInfoData" resolves only to the current-month one.
            PrevBasicInfoData = Me.m_PrevBasicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            Me.m_PrevBasicInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' 該当月雇用区分カレンダーデータ
    ''' </summary>
    Public Property KoyouKbnCalenderData() As NkyKoyouKbnCalenderData
        Get
            ' Current-month employment-type calendar, reachable by the key
            ' "NkyKoyouKbnCalenderData".
            KoyouKbnCalenderData = Me.m_KoyouKbnCalenderData
        End Get
        Set(ByVal value As NkyKoyouKbnCalenderData)
            Me.m_KoyouKbnCalenderData = value
        End Set
    End Property

    ''' <summary>
    ''' 前月雇用区分カレンダーデータ
    ''' </summary>
    Public Property PrevKoyouKbnCalenderData() As NkyKoyouKbnCalenderData
        Get
            ' Previous-month employment-type calendar. Like every previous-month holder except the
            ' calendar, it has no lookup key.
            PrevKoyouKbnCalenderData = Me.m_PrevKoyouKbnCalenderData
        End Get
        Set(ByVal value As NkyKoyouKbnCalenderData)
            Me.m_PrevKoyouKbnCalenderData = value
        End Set
    End Property

    ''' <summary>
    ''' 給与改訂データコレクション
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Maps a type-name key to a current-month holder, or to Nothing for any unlisted key. For
        ' example, "NkyKyuyoMeisaiData" returns t_KyuyoMeisaiData, never the previous-month
        ' t_PrevKyuyoMeisaiData.
        Select Case TypeDataSetId
            Case "NkyCalenderData" : Return Me.m_CalenderData
            Case "NkyKyuyoMeisaiData" : Return Me.t_KyuyoMeisaiData
            Case "NkyHyojunHoushuKounenData" : Return Me.m_HyojunHoushuKounenData
            Case "NkyHyojunHoushuKenpoData" : Return Me.m_HyojunHoushuKenpoData
            Case "NkyShainToukyuRirekiData" : Return Me.m_ShainToukyuData
            Case "NkyShainToukyuRirekiData" : Return Me.m_ShainKaiteiData
            Case "NkyKyuyoMeisaiKintaiData" : Return Me.t_KyuyoMeisaiKintaiData
            Case "NkyShainKyuyoTankaData" : Return Me.m_ShainKyuyoTankaData
            Case "NkyBasicInfoData" : Return Me.m_BasicInfoData
            Case "NkyKoyouKbnCalenderData" : Return Me.m_KoyouKbnCalenderData
            ' NkyShainKanyuRirekiData has no Case, so the enrolment history comes back as Nothing
            ' here, as does any misspelled key.
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' 給与改訂データコレクション
    ''' </summary>
    Public Function FindPrevDataset(ByVal TypeDataSetId As String) As DataSet

        ' Only the calendar has a previous-month lookup, so passing "NkyKyuyoMeisaiData" here
        ' returns Nothing even though a previous-month pay slip holder exists.
        Select Case TypeDataSetId
            Case "NkyCalenderData" : Return Me.m_PrevCalenderData
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    Public Sub Dispose()

        ' Disposes the first group of holders, then the second. Each must be non-Nothing, or
        ' NullReferenceException stops the sequence and leaves later holders undisposed.
        Me.m_ShahoRevisionData.Dispose()
        Me.m_CalenderData.Dispose()
        Me.m_HyojunHoushuKenpoData.Dispose()
        Me.m_HyojunHoushuKounenData.Dispose()
        Me.m_ShainToukyuData.Dispose()
        Me.m_ShainKaiteiData.Dispose()
        Me.t_KyuyoMeisaiData.Dispose()
        Me.m_ShainHokenKanyuData.Dispose()
        Me.t_KyuyoMeisaiKintaiData.Dispose()
        Me.m_ShainKyuyoTankaData.Dispose()

        ' The current-month basic info and employment-type calendar are disposed in this second
        ' group, so every holder is covered across both groups.
        Me.m_PrevCalenderData.Dispose()
        Me.t_PrevKyuyoMeisaiData.Dispose()
        Me.t_PrevKyuyoMeisaiKintaiData.Dispose()
        Me.m_BasicInfoData.Dispose()
        Me.m_KoyouKbnCalenderData.Dispose()
        Me.m_PrevShainKyuyoTankaData.Dispose()
        Me.m_PrevBasicInfoData.Dispose()
        Me.m_PrevKoyouKbnCalenderData.Dispose()

    End Sub
End Class
