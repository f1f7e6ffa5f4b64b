''' <summary>
'''  ガイダンスのパラメータとインターフェース
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyJalnorexGuide2DataHolder
    Inherits Framework.UI.DataHolder


#Region "DataHolderプロパティ"
    '選択コード用変数
    Private selectCode As String = String.Empty

    '選択名称用変数
    Private selectName As String = String.Empty

    'インターフェース用変数
    Private parInterface As NkyJalnorexGuide2Interface

    ''選択用データ取得用
    Private selectList As New ArrayList

    ''' <summary>
    ''' 選択コード
    ''' </summary>
    Public Property RetSelectCode() As String
        Get
            ' Reads never return Nothing before a first set, because the field starts as
            ' String.Empty.
            Return Me.selectCode
        End Get
        Set(ByVal value As String)
            ' A Nothing passed in is stored as is, replacing the initial empty value.
            Me.selectCode = value
        End Set
    End Property


    ''' <summary>
    ''' 選択名称
    ''' </summary>
    Public Property RetSelectName() As String
        Get
            ' Starts as String.Empty, like the selected code.
            Return Me.selectName
        End Get
        Set(ByVal value As String)
            Me.selectName = value
        End Set
    End Property


    ''' <summary>
    ''' インターフェース
    ''' </summary>
    Public Property ParmInterface() As NkyJalnorexGuide2Interface
        Get
            ' Nothing until assigned, because this field has no initializer.
            Return Me.parInterface
        End Get
        Set(ByVal value As NkyJalnorexGuide2Interface)
            Me.parInterface = value
        End Set
    End Property

    ''' <summary>
    ''' 選択リスト
    ''' </summary>
    Public Property RetDataArrayList() As ArrayList
        Get
            ' An empty ArrayList exists from construction, so readers can add to it without
            ' creating one first.
            Return Me.selectList
        End Get
        Set(ByVal value As ArrayList)
            ' Replacing the list swaps the instance, and references taken earlier keep pointing at
            ' the old list.
            Me.selectList = value
        End Set
    End Property

#End Region
End Class
