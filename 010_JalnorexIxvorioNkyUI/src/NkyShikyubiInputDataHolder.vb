' Holds the inputs and working state for entering a payment date. These are the calling form, a
' salary-or-bonus code, month, count, the selected employee, a lock flag, a display type code, the
' date with its own change flag, and four payment date data objects. Each property only stores and
' returns its field, so the callers must keep the flags, codes and objects consistent with one
' another.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 支給日入力の引数クラス
''' </summary>
<ClassVersion("10.1.0")>
Public Class NkyShikyubiInputDataHolder
    Inherits DataHolder

    ''' <summary>入力の遷移元</summary>
    Public Property ParentForm As frmNkyBase


    ''' <summary>給与賞与区分</summary>
    Private m_KyuyoShoyoKbn As String = "0"    ''給与:0　　賞与:1
    ''' <summary>
    ''' Defaults to the string "0"; the setter accepts any string, so codes other than those in the
    ''' trailing comment pass through unchanged.
    ''' </summary>
    Public Property KyuyoShoyoKbn As String
        Get
            Return Me.m_KyuyoShoyoKbn
        End Get
        Set(ByVal Value As String)
            Me.m_KyuyoShoyoKbn = Value
        End Set
    End Property


    ''' <summary>処理月</summary>
    Private m_Tsuki As Integer = 0
    Public Property Tsuki As Integer
        Get
            Return Me.m_Tsuki
        End Get
        Set(ByVal Value As Integer)
            Me.m_Tsuki = Value
        End Set
    End Property


    ''' <summary>回数</summary>
    Private m_Kai As Integer = 1
    ''' <summary>
    ''' Kai starts at 1 while Tsuki starts at 0, so a fresh instance reads month 0 and count 1.
    ''' </summary>
    Public Property Kai() As Integer
        Get
            Return Me.m_Kai
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kai = Value
        End Set
    End Property


    ''' <summary>選択された社員情報</summary>
    Private m_NkyShainInfo As NkyShainInfoData = Nothing
    Public Property NkyShainInfo() As NkyShainInfoData
        Get
            Return Me.m_NkyShainInfo
        End Get
        Set(ByVal Value As NkyShainInfoData)
            Me.m_NkyShainInfo = Value
        End Set
    End Property


    ''' <summary>ロック制御フラグ</summary>
    Private m_IsLocked As Boolean = False
    Public Property IsLocked() As Boolean
        Get
            Return Me.m_IsLocked
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsLocked = Value
        End Set
    End Property


    ''' <summary>表示区分</summary>
    Private m_DisprayType As String = "0"     ''計算　3：手入力　2 ： 参照　0：新規
    ''' <summary>
    ''' Stored as a string code with default "0" and restricted by no Enum, so comparisons must
    ''' match the exact text.
    ''' </summary>
    Public Property DisprayType() As String
        Get
            Return Me.m_DisprayType
        End Get
        Set(ByVal Value As String)
            Me.m_DisprayType = Value
        End Set
    End Property


    ''' <summary>支給日</summary>
    Private m_Shikyubi As Date
    ''' <summary>
    ''' With no initializer this Date starts at Date.MinValue, so a reader should compare against
    ''' that value to detect an unset date.
    ''' </summary>
    Public Property Shikyubi() As Date
        Get
            Return Me.m_Shikyubi
        End Get
        Set(ByVal Value As Date)
            Me.m_Shikyubi = Value
        End Set
    End Property


    Private m_IsShikyubiChanged As Boolean = False
    ''' <summary>
    ''' The Shikyubi setter does not touch this flag, so a caller that changes the date must set
    ''' IsShikyubiChanged itself for readers to notice the change.
    ''' </summary>
    Public Property IsShikyubiChanged() As Boolean
        Get
            Return Me.m_IsShikyubiChanged
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsShikyubiChanged = Value
        End Set
    End Property

    Private _KyuyoShikyubiDataCalc As NkyKyuyoShikyubiData = Nothing
    ''' <summary>給与支給日情報</summary>
    Public Property KyuyoShikyubiDataCalc() As NkyKyuyoShikyubiData
        Get
            ' These four objects all start as Nothing and are independent of KyuyoShoyoKbn;
            ' nothing here ensures that only the salary pair or only the bonus pair is filled.
            Return Me._KyuyoShikyubiDataCalc
        End Get
        Set(ByVal Value As NkyKyuyoShikyubiData)
            Me._KyuyoShikyubiDataCalc = Value
        End Set
    End Property

    Private _ShainKyuyoShikyubiDataCalc As NkyShainKyuyoShikyubiData = Nothing
    ''' <summary>社員給与支給日情報</summary>
    Public Property ShainKyuyoShikyubiDataCalc() As NkyShainKyuyoShikyubiData
        Get
            Return Me._ShainKyuyoShikyubiDataCalc
        End Get
        Set(ByVal Value As NkyShainKyuyoShikyubiData)
            Me._ShainKyuyoShikyubiDataCalc = Value
        End Set
    End Property

    Private _ShoyoShikyubiDataCalc As NkyShoyoShikyubiData = Nothing
    ''' <summary>賞与支給日情報</summary>
    Public Property ShoyoShikyubiDataCalc() As NkyShoyoShikyubiData
        Get
            Return Me._ShoyoShikyubiDataCalc
        End Get
        Set(ByVal Value As NkyShoyoShikyubiData)
            Me._ShoyoShikyubiDataCalc = Value
        End Set
    End Property

    Private _ShainShoyoShikyubiDataCalc As NkyShainShoyoShikyubiData = Nothing
    ''' <summary>社員賞与支給日情報</summary>
    Public Property ShainShoyoShikyubiDataCalc() As NkyShainShoyoShikyubiData
        Get
            Return Me._ShainShoyoShikyubiDataCalc
        End Get
        Set(ByVal Value As NkyShainShoyoShikyubiData)
            Me._ShainShoyoShikyubiDataCalc = Value
        End Set
    End Property

End Class
