Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' メッセージダイアログ結果クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("3.50.0")> _
Public Class MessageInfoResultData

#Region "メンバー"

    ''' <summary>
    ''' メッセージダイアログの戻り値
    ''' </summary>
    ''' <remarks></remarks>
    Private m_DialogResult As Integer

    ''' <summary>
    ''' メッセージダイアログのチェックボックス状態
    ''' </summary>
    ''' <remarks></remarks>
    Private m_IsCheckBox As Boolean

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' These match the type defaults but are set here explicitly. A caller that reads
        ' before the dialog writes back gets 0 and an unchecked box.
        m_DialogResult = 0
        m_IsCheckBox = False
    End Sub

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' メッセージダイアログの戻り値
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DialogResult() As Integer
        Get
            ' Held as a plain Integer, not an enum, so callers compare raw numbers and any
            ' value is accepted.
            Return Me.m_DialogResult
        End Get
        Set(ByVal value As Integer)
            Me.m_DialogResult = value
        End Set
    End Property

    ''' <summary>
    ''' メッセージダイアログのチェックボックス状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsCheckBox() As Boolean
        Get
            Return Me.m_IsCheckBox
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsCheckBox = value
        End Set
    End Property

#End Region

End Class
