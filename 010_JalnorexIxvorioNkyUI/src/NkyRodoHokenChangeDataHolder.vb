' Carries settings between a labor insurance update dialog and its caller as plain get/set
' properties over private fields. Values go in and come out unchanged, with no validation or
' events, so a reader sees exactly what was last assigned. The defaults are "0" for both
' KyuyoShoyoKbn and the rate code, 0 for the month index and 1 for the round index, with every
' flag False.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 労働保険更新ダイアログデータホルダー
''' </summary>
''' <remarks></remarks>
<ClassVersion("10.2.0")> _
Public Class NkyRodoHokenChangeDataHolder : Inherits DataHolder

    'フィールド定義
    ''' <summary>親フォーム</summary>
    Private m_ParentForm As frmNkyBase

    ''' <summary>給与賞与区分</summary>
    Private m_KyuyoShoyoKbn As String = "0"
    ''' <summary>月index</summary>
    Private m_Tsuki As Integer = 0
    ''' <summary>回index</summary>
    Private m_Kai As Integer = 1
    ''' <summary>社員情報</summary>
    Private m_NkyShainInfo As NkyShainInfoData = Nothing

    '項目定義
    ''' <summary>雇用保険区分</summary>
    Private m_KoyoHokenKbn As Boolean = False
    ''' <summary>労働保険概算率区分</summary>
    Private m_RodoHokenKbn As String = "0"
    ''' <summary>労災保険区分</summary>
    Private m_RosaiHokenKbn As Boolean = False
    ''' <summary>ロック中フラグ</summary>
    Private m_IsLocked As Boolean = False
    ''' <summary>労働保険の更新を行ったかどうかのフラグ</summary>
    Private m_IsRodoHokenChanged As Boolean = False

    ''' <summary>労働保険再計算フラグ</summary>
    Private m_IsRecalcRodoHoken As Boolean = False
    ''' <summary>
    ''' 親コントロールプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ParentForm() As frmNkyBase
        Get
            ' The parent form is held as assigned and is Nothing until set.
            Return Me.m_ParentForm
        End Get
        Set(ByVal value As frmNkyBase)
            Me.m_ParentForm = value
        End Set
    End Property
    ''' <summary>
    ''' 給与賞与区分を取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KyuyoShoyoKbn() As String
        Get
            ' Defaults to "0" when never assigned.
            Return m_KyuyoShoyoKbn
        End Get
        Set(ByVal Value As String)
            m_KyuyoShoyoKbn = Value
        End Set
    End Property
    ''' <summary>
    ''' 月indexを取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Tsuki() As Integer
        Get
            ' Starts at 0 while Kai starts at 1. Neither setter checks ranges, so negative indexes
            ' are accepted.
            Return m_Tsuki
        End Get
        Set(ByVal Value As Integer)
            m_Tsuki = Value
        End Set
    End Property
    ''' <summary>
    ''' 回indexを取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Kai() As Integer
        Get
            Return m_Kai
        End Get
        Set(ByVal Value As Integer)
            m_Kai = Value
        End Set
    End Property
    ''' <summary>
    ''' 社員情報を取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NkyShainInfo() As NkyShainInfoData
        Get
            ' Stays Nothing until the caller assigns employee data.
            Return m_NkyShainInfo
        End Get
        Set(ByVal Value As NkyShainInfoData)
            m_NkyShainInfo = Value
        End Set
    End Property
    ''' <summary>
    ''' 雇用保険区分を取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KoyoHokenKbn() As Boolean
        Get
            Return m_KoyoHokenKbn
        End Get
        Set(ByVal value As Boolean)
            m_KoyoHokenKbn = value
        End Set
    End Property
    ''' <summary>
    ''' 労働保険概算率区分を取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RodoHokeKbn() As String
        Get
            ' The field is exposed under the property name RodoHokeKbn, and its default is "0".
            Return m_RodoHokenKbn
        End Get
        Set(ByVal value As String)
            m_RodoHokenKbn = value
        End Set
    End Property
    ''' <summary>
    ''' 労災保険区分を取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RosaiHokenKbn() As Boolean
        Get
            Return m_RosaiHokenKbn
        End Get
        Set(ByVal value As Boolean)
            m_RosaiHokenKbn = value
        End Set
    End Property
    ''' <summary>
    ''' ロック中フラグを取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsLocked() As Boolean
        Get
            ' The lock state is only recorded here; nothing in the holder acts on it.
            Return Me.m_IsLocked
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsLocked = value
        End Set
    End Property
    ''' <summary>
    ''' 労働保険更新済フラグを取得/設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsRodoHokenChanged() As Boolean
        Get
            ' Starts False, and the holder never changes it itself, so only a caller's assignment
            ' sets it.
            Return Me.m_IsRodoHokenChanged
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsRodoHokenChanged = value
        End Set
    End Property

    ''' <summary>
    ''' 労働保険の再計算を行うかどうかのフラグ値を取得・設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsRecalcRodoHoken() As Boolean
        Get
            ' Independent of IsRodoHokenChanged; setting one flag leaves the other as it was.
            Return Me.m_IsRecalcRodoHoken
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsRecalcRodoHoken = value
        End Set
    End Property

End Class
