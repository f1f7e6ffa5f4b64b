' Carries values between screens as a DataHolder subclass: the calling form and control, an
' application-date string, several typed datasets and two boolean flags. Each property reads or
' writes its private backing field directly, with no checks and no side effects. A caller that
' sets a dataset and a screen that reads it therefore work on the same instance. The holder itself
' never enforces which properties must be set or in what order.
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 保険、料率データホルダー(SND)
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.2.1")> _
Public Class NkyHokenRirekiDataHolder
    Inherits Framework.UI.DataHolder

#Region "変数宣言・・・"

    ''' <summary>
    ''' 呼び出し元フォームの変数宣言
    ''' </summary>
    ''' <remarks></remarks>
    Private m_parentForm As FormBase

    ''' <summary>
    ''' 呼び出し元の制御の変数宣言
    ''' </summary>
    ''' <remarks></remarks>
    Private m_targetControl As Control

    ''' <summary>
    ''' 適用日
    ''' </summary>
    ''' <remarks></remarks>
    Private m_tekiyoDay As String

    ''' <summary>
    ''' 保険データ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_hokenInfo As NkyHokenData

    ''' <summary>
    ''' 料率データ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ryoritsuInfo As NkyRyoritsuData

    ''' <summary>
    ''' 顧問先データ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_cmmKomonsakiInfoData As CmmKomonsakiInfoData

    ''' <summary>
    ''' 基本情報
    ''' </summary>
    ''' <remarks></remarks>
    Private m_basicInfoData As NkyBasicInfoData

    ''' <summary>
    ''' 都道府県データ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_commonTodofukenData As NkyCommonTodofukenData

    ''' <summary>
    ''' 社員等級履歴データ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ShainToukyuRireki As NkyShainToukyuRirekiData

    ''' <summary>
    ''' 社員料率履歴データ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ShainRyoritsu As NkyShainRyoritsuData

    ''' <summary>
    ''' 社員料率履歴データの更新判定
    ''' </summary>
    ''' <remarks></remarks>
    Private m_IsShainRyoritsuUpDate As Boolean

    ''' <summary>
    ''' 履歴登録画面の表示判定
    ''' </summary>
    ''' <remarks></remarks>
    Private m_IsOpenHistoryRegistr As Boolean

#End Region

#Region "HokenRirekiDataHolderプロパティ"
    '-- 2013/01/18 半角→全角　作業　------>>>>
    ''' <summary>呼び出し元フォーム</summary>
    Public Property ParentForm() As FormBase
        Get
            ' The value stays Nothing until a caller sets it, because the field has no
            ' initializer.
            Return m_parentForm
        End Get
        Set(value As FormBase)
            ' Only the reference is kept, so the holder's lifetime does not control the form's.
            m_parentForm = value
        End Set
    End Property

    ''' <summary>呼び出し元コントロール</summary>
    Public Property TargetControl() As Control
        Get
            ' Returns whatever control was stored, which may be Nothing if the caller never set
            ' one.
            Return m_targetControl
        End Get
        Set(value As Control)
            m_targetControl = value
        End Set
    End Property

    ''' <summary>適用日</summary>
    Public Property TekiyoDay() As String
        Get
            ' The date is held as plain text, so its format is whatever the setter supplied.
            Return m_tekiyoDay
        End Get
        Set(value As String)
            ' No parse or range check happens here, so an empty or malformed date is stored as
            ' given.
            m_tekiyoDay = value
        End Set
    End Property

    ''' <summary>保険料率情報</summary>
    Public Property HokenInfo() As NkyHokenData
        Get
            ' Hands back the stored instance itself, so row edits made through it show up for
            ' every other holder user.
            Return m_hokenInfo
        End Get
        Set(value As NkyHokenData)
            ' Assigning replaces the reference. Code that still holds the old dataset will not see
            ' the new one.
            m_hokenInfo = value
        End Set
    End Property

    ''' <summary>料率情報</summary>
    Public Property RyoritsuInfo() As NkyRyoritsuData
        Get
            ' Like HokenInfo, this returns the shared instance rather than a copy.
            Return m_ryoritsuInfo
        End Get
        Set(value As NkyRyoritsuData)
            m_ryoritsuInfo = value
        End Set
    End Property

    ''' <summary>社員等級履歴情報</summary>
    Public Property ShainToukyuRireki() As NkyShainToukyuRirekiData
        Get
            ' Stays Nothing until assigned, so readers should expect an unset value.
            Return m_ShainToukyuRireki
        End Get
        Set(value As NkyShainToukyuRirekiData)
            m_ShainToukyuRireki = value
        End Set
    End Property

    ''' <summary>社員料率履歴情報</summary>
    Public Property ShainRyoritsu() As NkyShainRyoritsuData
        Get
            ' Returns the same shared instance whose change status the IsShainRyoritsuUpDate flag
            ' records.
            Return m_ShainRyoritsu
        End Get
        Set(value As NkyShainRyoritsuData)
            m_ShainRyoritsu = value
        End Set
    End Property

    ''' <summary>社員料率履歴更新判定</summary>
    Public Property IsShainRyoritsuUpDate() As Boolean
        Get
            ' Defaults to False because Boolean fields start False, so nothing counts as changed
            ' until a caller sets it.
            Return m_IsShainRyoritsuUpDate
        End Get
        Set(value As Boolean)
            ' Setting the flag only records the state and does not touch the ShainRyoritsu
            ' dataset.
            m_IsShainRyoritsuUpDate = value
        End Set
    End Property

    ''' <summary>顧問先情報</summary>
    Public Property CmmKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            ' The property shares its name with its own type, so inside this class a bare
            ' CmmKomonsakiInfoData can refer to either.
            Return m_cmmKomonsakiInfoData
        End Get
        Set(value As CmmKomonsakiInfoData)
            m_cmmKomonsakiInfoData = value
        End Set
    End Property

    ''' <summary>基本情報</summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            ' Returns the m_basicInfoData field, even though the property itself is named after
            ' the type.
            Return m_basicInfoData
        End Get
        Set(value As NkyBasicInfoData)
            m_basicInfoData = value
        End Set
    End Property

    ''' <summary>都道府県データ</summary>
    Public Property NkyCommonTodofukenData() As NkyCommonTodofukenData
        Get
            ' The same name-equals-type pattern as the basic-info property applies here.
            Return m_commonTodofukenData
        End Get
        Set(value As NkyCommonTodofukenData)
            m_commonTodofukenData = value
        End Set
    End Property
    '-- 2013/01/18 半角→全角　作業　<<<<<----

    ''' <summary>履歴登録画面表示判定</summary>
    Public Property IsOpenHistoryRegistr() As Boolean
        Get
            ' Defaults to False until a caller sets it.
            Return m_IsOpenHistoryRegistr
        End Get
        Set(value As Boolean)
            ' Only stores the flag, and this class never reads it itself.
            m_IsOpenHistoryRegistr = value
        End Set
    End Property

#End Region

End Class
