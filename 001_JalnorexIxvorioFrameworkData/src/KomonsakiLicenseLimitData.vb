Imports Jalnorex.Ixvorio.Framework.Library.Attribute
#Region "顧問先ライセンス制限機能(データ系)"

''' <summary>
''' 顧問先ライセンス制限データ
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("3.15.0")> _
Public Class KomonsakiLicenseLimitData

#Region "メンバー"

    ''' <summary>
    ''' ステータス
    ''' </summary>
    ''' <remarks></remarks>
    Private m_Status As Integer

    ''' <summary>
    ''' ライセンス有効期限
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ToKigen As DateTime

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' ステータス
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Status() As Integer
        Get
            ' Held as a raw Integer starting at 0. No range of values is enforced here.
            Return Me.m_Status
        End Get
        Set(ByVal value As Integer)
            Me.m_Status = value
        End Set
    End Property

    ''' <summary>
    ''' ライセンス有効期限
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ToKigen() As DateTime
        Get
            ' DateTime.MinValue until set. No comparison with the current date is made in this
            ' class.
            Return Me.m_ToKigen
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToKigen = Value
        End Set
    End Property

#End Region

End Class

#End Region
