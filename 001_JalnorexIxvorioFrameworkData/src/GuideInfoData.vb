''' <summary>
''' ガイダンス情報クラス
''' </summary>
''' <remarks></remarks>
Public Class GuideInfoData

#Region "メンバ変数"

    ''' <summary>
    ''' None of these fields has an initializer, so the strings and arrays start as Nothing and the
    ''' four Integer geometry values start at 0 until a caller sets them.
    ''' </summary>
    Private m_FormID As String
    Private m_HelpID As String
    Private m_Control As String
    Private m_Left As Integer
    Private m_Top As Integer
    Private m_Width As Integer
    Private m_Height As Integer
    ''' <summary>
    ''' ColumnName and ColumnWidth are separate arrays, and the class never checks that they have
    ''' the same length, so code that pairs them by index must guard against a mismatch itself.
    ''' </summary>
    Private m_ColumnName() As String
    Private m_ColumnWidth() As Integer

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' FormID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FormID() As String
        Get
            Return Me.m_FormID
        End Get
        Set(ByVal value As String)
            Me.m_FormID = value
        End Set
    End Property

    ''' <summary>
    ''' HelpID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HelpID() As String
        Get
            Return Me.m_HelpID
        End Get
        Set(ByVal value As String)
            Me.m_HelpID = value
        End Set
    End Property

    ''' <summary>
    ''' Control
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Control() As String
        Get
            ' Holds a control name as text only; nothing here resolves it to an actual control.
            Return Me.m_Control
        End Get
        Set(ByVal value As String)
            Me.m_Control = value
        End Set
    End Property

    ''' <summary>
    ''' Left
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Left() As Integer
        Get
            ' Plain stored value with no range check; zero and negative numbers are kept
            ' unchanged.
            Return Me.m_Left
        End Get
        Set(ByVal value As Integer)
            Me.m_Left = value
        End Set
    End Property

    ''' <summary>
    ''' Top
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Top() As Integer
        Get
            Return Me.m_Top
        End Get
        Set(ByVal value As Integer)
            Me.m_Top = value
        End Set
    End Property


    ''' <summary>
    ''' Width
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Width() As Integer
        Get
            ' Width and Height accept any Integer, including 0 or negative values, so consumers
            ' must validate sizes before use.
            Return Me.m_Width
        End Get
        Set(ByVal value As Integer)
            Me.m_Width = value
        End Set
    End Property

    ''' <summary>
    ''' Height
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Height() As Integer
        Get
            Return Me.m_Height
        End Get
        Set(ByVal value As Integer)
            Me.m_Height = value
        End Set
    End Property

    ''' <summary>
    ''' ColumnName
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ColumnName() As String()
        Get
            ' Returns the stored array itself, not a copy, so changing an element through this
            ' getter changes this object's data.
            Return Me.m_ColumnName
        End Get
        Set(ByVal value As String())
            Me.m_ColumnName = value
        End Set
    End Property

    ''' <summary>
    ''' ColumnWidth
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ColumnWidth() As Integer()
        Get
            Return Me.m_ColumnWidth
        End Get
        Set(ByVal value As Integer())
            ' Stores the caller's array reference as it is, so later edits the caller makes to
            ' that array show through here.
            Me.m_ColumnWidth = value
        End Set
    End Property

#End Region

End Class
