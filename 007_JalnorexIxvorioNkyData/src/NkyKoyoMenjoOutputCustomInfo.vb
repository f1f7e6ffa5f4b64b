' Carries two string options for one output request as a ResultData, each stored unchanged in its
' own field and read back through its property. Neither field is initialised, so both read as
' Nothing until set, and neither setter checks its input.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員面談カードカスタム情報クラス
''' </summary>
<ClassVersionAttribute("10.1.0")> _
Public Class NkyKoyoMenjoOutputCustomInfo
    Inherits Framework.Data.ResultData

#Region "内部変数"

    ''' <summary>対象</summary>
    Private m_outputTaisho As String
    ''' <summary>順序</summary>
    Private m_outputJunjo As String
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 対象
    ''' </summary>
    Public Property OutputTaisho() As String
        Get
            Return m_outputTaisho
        End Get
        Set(ByVal Value As String)
            m_outputTaisho = Value
        End Set
    End Property

    ''' <summary>
    ''' 順序
    ''' </summary>
    Public Property OutputJunjo() As String
        Get
            Return m_outputJunjo
        End Get
        Set(ByVal Value As String)
            m_outputJunjo = Value
        End Set
    End Property

#End Region

End Class
