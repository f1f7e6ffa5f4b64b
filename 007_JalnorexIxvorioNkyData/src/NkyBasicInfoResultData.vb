' Carries the result of a basic-information request: sixteen typed Nky DataSets, plus client,
' prefecture and rate-master data, and Integer and Boolean flags that other code sets and reads
' during updates. Callers reach each Nky DataSet either through its typed property or by name
' through FindDataset. Both paths hand out the same instance held in the field. Fourteen of those
' DataSets are created with the object, while nkyShainToukyuRireki and nkyShainRyoritsu start as
' Nothing until a setter fills them. Dispose releases the sixteen Nky DataSets but not the client,
' prefecture or rate-master data, so it belongs after the caller is done with every reference it
' was handed.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.2.3")> _
Public Class NkyBasicInfoResultData
    Inherits ResultData
    Implements IDisposable


    'private DataSet member 
    Private nkyBaseicInfo As New NkyBasicInfoData
    Private nkyKoyouKbn As New NkyKoyouKbnData
    Private nkyShikyuKbn As New NkyShikyuKbnData
    Private nkyHoken As New NkyHokenData
    Private nkyRyoritsu As New NkyRyoritsuData
    Private nkyShainInfo As New NkyShainInfoData
    Private nkyJigyosho As New NkyJigyoshoData
    Private nkyFreeMidashi As New NkyFreeMidashiData
    Private nkyFreeKoumoku As New NkyFreeKoumokuData
    Private nkyCalender As New NkyCalenderData
    Private nkyKyuyoShikyubi As New NkyKyuyoShikyubiData
    Private nkyShoyoShikyubi As New NkyShoyoShikyubiData
    Private nkyKoyouRyoritsu As New NkyKoyouRyoritsuData
    Private nkyKoyouKbnCalender As New NkyKoyouKbnCalenderData
    ''' <summary>
    ''' Unlike the fourteen fields above, nkyShainToukyuRireki and nkyShainRyoritsu have no New, so
    ''' they hold Nothing until their setters run; FindDataset can therefore return Nothing for
    ''' them, and Dispose has to check them first.
    ''' </summary>
    Private nkyShainToukyuRireki As NkyShainToukyuRirekiData
    Private nkyShainRyoritsu As NkyShainRyoritsuData

    ''' <summary>
    ''' 顧問先情報
    ''' </summary>
    Private komonsakiInfoData As New CmmKomonsakiInfoData

    ''' <summary>
    ''' 共通の都道府県データ
    ''' </summary>
    Private commonTodofukenData As New NkyCommonTodofukenData

    ''' <summary>
    ''' 保険料率マスタデータ
    ''' </summary>
    ''' <remarks>社会保険計算を特例として扱うときに利用する</remarks>
    Private commonRyoritsuData As DataSet

#Region "メンバー変数"

    ''' <summary>
    ''' 社員コードが重複していないかのフラグ
    ''' </summary>
    ''' <remarks>更新時などに使用する</remarks>
    Private m_shainCodeFlg As New Integer

    ''' <summary>
    ''' 雇用区分コードの削除フラグ
    ''' </summary>
    ''' <remarks>更新時などに使用する</remarks>
    Private m_koyoKbnDeleteFlg(7) As Integer

    ''' <summary>
    ''' 支給区分コードの削除フラグ
    ''' </summary>
    ''' <remarks>更新時などに使用する</remarks>
    Private m_shikyuKbnDeleteFlg(3) As Integer

    ''' <summary>
    ''' 社員保険の重複している日付が対象データ内にあるかなのフラグ
    ''' </summary>
    ''' <remarks>更新時などに使用する</remarks>
    Private m_shainHokenFlg As New Integer

    ''' <summary>
    ''' 給与支給日の重複している日付が対象データ内にあるかなのフラグ
    ''' </summary>
    Private m_kyuyoShikyuBiFlg As New Integer

    ''' <summary>
    ''' 賞与支給日の重複している日付が対象データ内にあるかなのフラグ
    ''' </summary>
    Private m_shoyoShikyuBiFlg As New Integer

    ''' <summary>
    ''' 社員料率の重複している日付が対象データ内にあるかなのフラグ
    ''' </summary>
    ''' <remarks>更新時などに使用する</remarks>
    Private m_ShainRyoritsuFlg As Boolean

    ''' <summary>
    ''' 社保特定計算フラグ
    ''' </summary>
    ''' <remarks>社会保険計算を特例として扱うときに利用する</remarks>
    Private m_ShahoCalcTokusoFlg As Boolean

    ''' <summary>
    ''' 短時間のフラグを更新する
    ''' </summary>
    Private _IsNeedShortTimeWorkKubunInitialize As Boolean = False

    ''' <summary>
    ''' 入社月に自動で年調プラグインを連動するかのオンオフスイッチ
    ''' </summary>
    Private _IsNkyNenchoAutoRendoEnable As Boolean = False

#End Region


    ''' <summary>
    ''' DataTableの取得
    ''' </summary>
    ''' <param name="TypeDataSetId">取得したい型のデータ名称を指定</param>
    ''' <returns>指定された型のデータ</returns>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Maps a DataSet name to the field that holds it and returns that same instance, typed as
        ' the DataSet base so callers cast it back; for example "NkyHokenData" yields nkyHoken,
        ' and edits made through the result show up through the NkyHokenData property too. Only
        ' the sixteen Nky fields are reachable here, not the client, prefecture or rate-master
        ' data.
        Select Case TypeDataSetId
            Case "NkyBasicInfoData"
                Return nkyBaseicInfo
            Case "NkyKoyouKbnData"
                Return nkyKoyouKbn
            Case "NkyShikyuKbnData"
                Return nkyShikyuKbn
            Case "NkyHokenData"
                Return nkyHoken
            Case "NkyRyoritsuData"
                Return nkyRyoritsu
            Case "NkyShainInfoData"
                Return nkyShainInfo
            Case "NkyJigyoshoData"
                Return nkyJigyosho
            Case "NkyFreeMidashiData"
                Return nkyFreeMidashi
            Case "NkyFreeKoumokuData"
                Return nkyFreeKoumoku
            Case "NkyCalenderData"
                Return nkyCalender
            Case "NkyKyuyoShikyubiData"
                Return nkyKyuyoShikyubi
            Case "NkyShoyoShikyubiData"
                Return nkyShoyoShikyubi
            ' The key is the type name NkyKoyouRyoritsuData, even though the matching property is
            ' named KoyouRyoritsuData.
            Case "NkyKoyouRyoritsuData"
                Return nkyKoyouRyoritsu
            Case "NkyKoyouKbnCalenderData"
                Return nkyKoyouKbnCalender
            ' This case and the next can return Nothing for a listed name when the field has never
            ' been assigned.
            Case "NkyShainToukyuRirekiData"
                Return nkyShainToukyuRireki
            Case "NkyShainRyoritsuData"
                Return nkyShainRyoritsu
        End Select
        ' Any name not listed above falls through to here, so callers must check for Nothing
        ' before using the result.
        Return Nothing
    End Function

    ''' <summary>
    ''' Dispose()の実装
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        '保持しているDataSetをDisposeする
        nkyBaseicInfo.Dispose()
        ' The fourteen DataSets created at construction, from nkyBaseicInfo down to
        ' nkyKoyouKbnCalender, are disposed without a Nothing check, so each must still hold an
        ' object when Dispose runs; assigning Nothing to one of them through its setter would make
        ' this call throw.
        nkyKoyouKbn.Dispose()
        nkyShikyuKbn.Dispose()
        nkyHoken.Dispose()
        nkyRyoritsu.Dispose()
        nkyShainInfo.Dispose()
        nkyJigyosho.Dispose()
        nkyFreeMidashi.Dispose()
        nkyFreeKoumoku.Dispose()
        nkyCalender.Dispose()
        nkyKyuyoShikyubi.Dispose()
        nkyShoyoShikyubi.Dispose()
        nkyKoyouRyoritsu.Dispose()
        nkyKoyouKbnCalender.Dispose()
        ' Only these two fields can be Nothing here without any setter being involved, because the
        ' class never creates them itself.
        If nkyShainToukyuRireki IsNot Nothing Then
            nkyShainToukyuRireki.Dispose()
        End If
        If nkyShainRyoritsu IsNot Nothing Then
            nkyShainRyoritsu.Dispose()
        End If
    End Sub

#Region " BasicInfoへのアクセサ "

    ''' <summary>
    ''' Each setter swaps the held reference without disposing the previous DataSet, and Dispose
    ''' later releases whichever instance is held at that time, so a DataSet that has been replaced
    ''' stays the caller's to dispose.
    ''' </summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return Me.nkyBaseicInfo
        End Get
        Set(ByVal Value As NkyBasicInfoData)
            Me.nkyBaseicInfo = Value
        End Set
    End Property

    Public Property NkyKoyouKbnData() As NkyKoyouKbnData
        Get
            Return Me.nkyKoyouKbn
        End Get
        Set(ByVal Value As NkyKoyouKbnData)
            Me.nkyKoyouKbn = Value
        End Set
    End Property

    Public Property NkyShikyuKbnData() As NkyShikyuKbnData
        Get
            Return Me.nkyShikyuKbn
        End Get
        Set(ByVal Value As NkyShikyuKbnData)
            Me.nkyShikyuKbn = Value
        End Set
    End Property

    Public Property NkyHokenData() As NkyHokenData
        Get
            Return Me.nkyHoken
        End Get
        Set(ByVal Value As NkyHokenData)
            Me.nkyHoken = Value
        End Set
    End Property

    Public Property NkyRyoritsuData() As NkyRyoritsuData
        Get
            Return Me.nkyRyoritsu
        End Get
        Set(ByVal Value As NkyRyoritsuData)
            Me.nkyRyoritsu = Value
        End Set
    End Property

    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            Return Me.nkyShainInfo
        End Get
        Set(ByVal Value As NkyShainInfoData)
            Me.nkyShainInfo = Value
        End Set
    End Property

    Public Property NkyJigyoshoData() As NkyJigyoshoData
        Get
            Return Me.nkyJigyosho
        End Get
        Set(ByVal Value As NkyJigyoshoData)
            Me.nkyJigyosho = Value
        End Set
    End Property

    Public Property NkyFreeMidashiData() As NkyFreeMidashiData
        Get
            Return Me.nkyFreeMidashi
        End Get
        Set(ByVal Value As NkyFreeMidashiData)
            Me.nkyFreeMidashi = Value
        End Set
    End Property

    Public Property NkyFreeKoumokuData() As NkyFreeKoumokuData
        Get
            Return Me.nkyFreeKoumoku
        End Get
        Set(ByVal Value As NkyFreeKoumokuData)
            Me.nkyFreeKoumoku = Value
        End Set
    End Property

    Public Property NkyCalenderData() As NkyCalenderData
        Get
            Return Me.nkyCalender
        End Get
        Set(ByVal Value As NkyCalenderData)
            Me.nkyCalender = Value
        End Set
    End Property

    Public Property NkyKyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return Me.nkyKyuyoShikyubi
        End Get
        Set(ByVal Value As NkyKyuyoShikyubiData)
            Me.nkyKyuyoShikyubi = Value
        End Set
    End Property

    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return Me.nkyShoyoShikyubi
        End Get
        Set(ByVal Value As NkyShoyoShikyubiData)
            Me.nkyShoyoShikyubi = Value
        End Set
    End Property

    ''' <summary>
    ''' ShainCodeFlg, ShainHokenFlg, KyuyoShikyuBiFlg and ShoyoShikyuBiFlg are plain Integers that
    ''' start at 0, since New Integer gives the default value; this class only stores them and
    ''' attaches no meaning to particular numbers.
    ''' </summary>
    Public Property ShainCodeFlg() As Integer
        Get
            Return Me.m_shainCodeFlg
        End Get
        Set(ByVal Value As Integer)
            Me.m_shainCodeFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the array itself, so callers can write single elements in place. By
    ''' default it has eight slots, indexes 0 through 7, because VB array bounds are inclusive. A
    ''' setter call replaces the whole array and may change its length.
    ''' </summary>
    Public Property KoyoKbnDeleteFlg() As Integer()
        Get
            Return Me.m_koyoKbnDeleteFlg
        End Get
        Set(ByVal Value As Integer())
            Me.m_koyoKbnDeleteFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as KoyoKbnDeleteFlg, but the default array has four slots, indexes 0 through 3.
    ''' </summary>
    Public Property ShikyuKbnDeleteFlg() As Integer()
        Get
            Return Me.m_shikyuKbnDeleteFlg
        End Get
        Set(ByVal Value As Integer())
            Me.m_shikyuKbnDeleteFlg = Value
        End Set
    End Property

    Public Property ShainHokenFlg() As Integer
        Get
            Return Me.m_shainHokenFlg
        End Get
        Set(ByVal Value As Integer)
            Me.m_shainHokenFlg = Value
        End Set
    End Property

    Public Property KyuyoShikyuBiFlg() As Integer
        Get
            Return Me.m_kyuyoShikyuBiFlg
        End Get
        Set(ByVal Value As Integer)
            Me.m_kyuyoShikyuBiFlg = Value
        End Set
    End Property

    Public Property ShoyoShikyuBiFlg() As Integer
        Get
            Return Me.m_shoyoShikyuBiFlg
        End Get
        Set(ByVal Value As Integer)
            Me.m_shoyoShikyuBiFlg = Value
        End Set
    End Property

    Public Property KoyouRyoritsuData() As NkyKoyouRyoritsuData
        Get
            Return nkyKoyouRyoritsu
        End Get
        Set(ByVal Value As NkyKoyouRyoritsuData)
            nkyKoyouRyoritsu = Value
        End Set
    End Property

    Public Property NkyKoyouKbnCalenderData() As NkyKoyouKbnCalenderData
        Get
            Return Me.nkyKoyouKbnCalender
        End Get
        Set(ByVal Value As NkyKoyouKbnCalenderData)
            Me.nkyKoyouKbnCalender = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing until a value has been set, since the backing field has no initializer.
    ''' </summary>
    Public Property NkyShainToukyuRirekiData() As NkyShainToukyuRirekiData
        Get
            Return Me.nkyShainToukyuRireki
        End Get
        Set(ByVal Value As NkyShainToukyuRirekiData)
            Me.nkyShainToukyuRireki = Value
        End Set
    End Property

    Public Property NkyShainRyoritsuData() As NkyShainRyoritsuData
        Get
            ' Same as NkyShainToukyuRirekiData: Nothing until assigned, and Dispose skips it in
            ' that case.
            Return Me.nkyShainRyoritsu
        End Get
        Set(ByVal Value As NkyShainRyoritsuData)
            Me.nkyShainRyoritsu = Value
        End Set
    End Property

    '''<summary>社員料率の重複している日付が対象データ内にあるかのフラグの取得と更新</summary>
    Public Property ShainRyoritsuFlg() As Boolean
        Get
            ' Starts False, and unlike the Integer flags above it holds only two states.
            Return m_ShainRyoritsuFlg
        End Get
        Set(ByVal Value As Boolean)
            m_ShainRyoritsuFlg = Value
        End Set
    End Property

    '''<summary>特例フラグの取得、設定</summary>
    Public Property ShahoCalcTokusoFlg() As Boolean
        Get
            ' Starts False and is stored on its own, so setting it neither loads nor checks
            ' NkyCommonRyoritsuData.
            Return m_ShahoCalcTokusoFlg
        End Get
        Set(ByVal Value As Boolean)
            m_ShahoCalcTokusoFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' 短時間のフラグを更新する
    ''' </summary>
    Public Property IsNeedShortTimeWorkKubunInitialize As Boolean
        Get
            ' This flag and IsNkyNenchoAutoRendoEnable default to False through their field
            ' initializers, and their setters have no side effects.
            Return _IsNeedShortTimeWorkKubunInitialize
        End Get
        Set(value As Boolean)
            _IsNeedShortTimeWorkKubunInitialize = value
        End Set
    End Property

    ''' <summary>
    ''' 入社月に自動で年調計算を連動させる
    ''' </summary>
    Public Property IsNkyNenchoAutoRendoEnable As Boolean
        Get
            Return _IsNkyNenchoAutoRendoEnable
        End Get
        Set(value As Boolean)
            _IsNkyNenchoAutoRendoEnable = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' 顧問先情報
    ''' </summary>
    ''' <returns>CmmKomonsakiInfoDataオブジェクト</returns>
    Public Property CmmKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            ' The client data is created with the object but is not released by Dispose.
            Return Me.komonsakiInfoData
        End Get
        Set(ByVal Value As CmmKomonsakiInfoData)
            Me.komonsakiInfoData = Value
        End Set
    End Property

    ''' <summary>
    ''' 共通の都道府県データを返します。
    ''' </summary>
    ''' <value>NkyCommonTodofukenDataオブジェクト</value>
    Public Property NkyCommonTodofukenData() As NkyCommonTodofukenData
        Get
            ' Like the client data, this prefecture DataSet is created eagerly and is left out of
            ' both Dispose and FindDataset.
            Return Me.commonTodofukenData
        End Get
        Set(ByVal value As NkyCommonTodofukenData)
            Me.commonTodofukenData = value
        End Set
    End Property

    ''' <summary>
    ''' 保険料率マスタを返します。
    ''' </summary>
    ''' <value>DataSetオブジェクト</value>
    ''' <remarks>社会保険計算を特例として扱うときに利用する</remarks>
    Public Property NkyCommonRyoritsuData() As DataSet
        Get
            ' Holds Nothing until assigned, since commonRyoritsuData has no initializer, and it is
            ' neither disposed here nor reachable through FindDataset.
            Return Me.commonRyoritsuData
        End Get
        Set(ByVal value As DataSet)
            Me.commonRyoritsuData = value
        End Set
    End Property
End Class
