' Carries the selection conditions for one output request as a ResultData, with each value in a
' private field exposed unchanged by its own property. Three From/To string pairs bound the
' selection, a string array lists the chosen output items, and two further strings carry extra
' options. No field is initialised and no setter checks its input, so every value starts as
' Nothing. The ordering of the bounds and the format of each value are left to the code that reads
' them.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 勤怠明細出力情報クラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKintaiMeisaiOutputCustomInfo
    Inherits ResultData

#Region " 変数宣言 "
    Private jigyoshoCode_From As String
    Private jigyoshoCode_To As String
    Private bukaCode_From As String
    Private bukaCode_To As String
    Private shainCode_From As String
    Private shainCode_To As String
    Private select_List() As String
    Private shikyu_Getu As String
    Private jikan_Kubun As String
#End Region

#Region " プロパティ "

    Public Property JigyoshoFrom() As String
        Get
            Return jigyoshoCode_From
        End Get
        Set(ByVal value As String)
            jigyoshoCode_From = value
        End Set
    End Property

    Public Property JigyoshoTo() As String
        Get
            Return jigyoshoCode_To
        End Get
        Set(ByVal value As String)
            jigyoshoCode_To = value
        End Set
    End Property

    Public Property BukaCodeFrom() As String
        Get
            Return bukaCode_From
        End Get
        Set(ByVal value As String)
            bukaCode_From = value
        End Set
    End Property

    Public Property BukaCodeTo() As String
        Get
            Return bukaCode_To
        End Get
        Set(ByVal value As String)
            bukaCode_To = value
        End Set
    End Property

    ''' <summary>
    ''' ShainFrom and ShainTo store into shainCode_From and shainCode_To. Their property names lack
    ''' the Code part that the sibling Buka pair keeps.
    ''' </summary>
    Public Property ShainFrom() As String
        Get
            Return shainCode_From
        End Get
        Set(ByVal value As String)
            shainCode_From = value
        End Set
    End Property

    Public Property ShainTo() As String
        Get
            Return shainCode_To
        End Get
        Set(ByVal value As String)
            shainCode_To = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored array itself, so any holder that changes its elements changes it for this
    ''' object too.
    ''' </summary>
    Public Property SelectList() As String()
        Get
            Return select_List
        End Get
        Set(ByVal value As String())
            select_List = value
        End Set
    End Property

    Public Property ShikyuGetu() As String
        Get
            Return shikyu_Getu
        End Get
        Set(ByVal value As String)
            shikyu_Getu = value
        End Set
    End Property

    ''' <summary>
    ''' ShikyuGetu and JikanKbn are plain strings, and nothing here restricts them to a set of
    ''' codes.
    ''' </summary>
    Public Property JikanKbn() As String
        Get
            Return jikan_Kubun
        End Get
        Set(ByVal value As String)
            jikan_Kubun = value
        End Set
    End Property
#End Region

End Class
