' Reports limit-check results back to the common processing. It tells whether the maximum has been
' reached, whether the limit is exceeded, and whether a preferential low-cost rule applies, plus
' two Komonsaki counts. It extends ResultData, so the same object also carries an end code and
' message. No property computes anything. isMax, isOver and LowCostFlg are therefore independent
' of the counts and of each other unless the producer sets them consistently. Only
' CurrentKomonsakiCount has an explicit initial value; the other fields start at False or 0.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' パンチャー制限数を共通処理へ返す為のClass
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("10.0.1")> _
Public Class RestrictionResultData
    Inherits ResultData
    Private m_isMax As Boolean                  '上限を超えているか？
    Private m_isOver As Boolean                 '超えているか？
    Private m_LowCostFlg As Boolean             '優遇対象か？
    Private m_LowCostKomonsakiCount As Integer  '優遇対象の審査事項先数
    ''' <summary>
    ''' The explicit = 0 matches the Integer default, so it changes nothing at run time.
    ''' </summary>
    Private m_CurrentKomonsakiCount As Integer = 0    'システムで保有している審査事項先の数

    ''' <summary>
    ''' 上限数を超えているかフラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property isMax() As Boolean
        Get
            Return Me.m_isMax
        End Get
        Set(ByVal Value As Boolean)
            Me.m_isMax = Value
        End Set
    End Property

    ''' <summary>
    ''' 数超えているかフラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property isOver() As Boolean
        Get
            Return Me.m_isOver
        End Get
        Set(ByVal Value As Boolean)
            Me.m_isOver = Value
        End Set
    End Property

    ''' <summary>
    ''' 優遇対象フラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LowCostFlg() As Boolean
        Get
            Return m_LowCostFlg
        End Get
        Set(ByVal Value As Boolean)
            m_LowCostFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' 優遇対象の審査事項先数プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LowCostKomonsakiCount() As Integer
        Get
            Return m_LowCostKomonsakiCount
        End Get
        Set(ByVal Value As Integer)
            m_LowCostKomonsakiCount = Value
        End Set
    End Property

    ''' <summary>
    ''' 現在審査事項先の数プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CurrentKomonsakiCount() As Integer
        Get
            Return m_CurrentKomonsakiCount
        End Get
        Set(ByVal Value As Integer)
            m_CurrentKomonsakiCount = Value
        End Set
    End Property

End Class
