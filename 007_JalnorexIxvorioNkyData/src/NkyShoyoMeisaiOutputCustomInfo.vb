' Carries a set of print options as a ResultData object: six string options and two Boolean
' options, each exposed through a property that only reads and writes its own private backing
' field. The string options have no initializer and read as Nothing until assigned, while
' KojinComment and IchimaiHitori start as False, so an untouched instance reports "unset" for the
' strings and "off" for the Booleans. No property reads or changes another, so callers may set
' them in any order.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' NkyShoyoMeisaiOutputCustomInfoクラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShoyoMeisaiOutputCustomInfo
    Inherits ResultData
    ''' <summary>
    ''' 累計額を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Private ruikeigakuInsatuField As String

    ''' <summary>
    ''' 印刷書類を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Private insatuSyuruiField As String

    ''' <summary>
    ''' 金種表を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Private kinsyuhyouInsatuField As String

    ''' <summary>
    ''' 所属名を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Private _BukaNameInsatu As String

    ''' <summary>
    ''' 敬称を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Private _KeishoInsatu As String

    ''' <summary>
    ''' TypeBコメントを印字するかどうか
    ''' </summary>
    Private typeBCommentField As String

    ''' <summary>
    ''' コメントを印字するかどうか
    ''' </summary>
    Private _KojinComment As Boolean = False

    ''' <summary>
    ''' 一枚一人を設定するかどうか
    ''' </summary>
    Private _IchimaiHitori As Boolean = False

    ''' <summary>
    ''' 累計額を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Public Property RuikeigakuInsatu() As String
        Get
            ' Returns Nothing if the setter has never been called, so callers comparing this with
            ' "Y" or "N" should treat Nothing as a third case.
            Return Me.ruikeigakuInsatuField
        End Get
        Set(ByVal value As String)
            ' Stores the string exactly as passed; the Y/N convention in the summary is not
            ' enforced here, so lowercase letters, other text or Nothing are kept as they are.
            Me.ruikeigakuInsatuField = value
        End Set
    End Property

    ''' <summary>
    ''' 印刷書類を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Public Property InsatuSyurui() As String
        Get
            Return Me.insatuSyuruiField
        End Get
        Set(ByVal value As String)
            ' Same pattern as RuikeigakuInsatu: the value is kept as given and reads back
            ' unchanged.
            Me.insatuSyuruiField = value
        End Set
    End Property

    ''' <summary>
    ''' 金種表を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Public Property KinsyuhyouInsatu() As String
        Get
            ' Reads Nothing until assigned, like the other string options.
            Return Me.kinsyuhyouInsatuField
        End Get
        Set(ByVal value As String)
            Me.kinsyuhyouInsatuField = value
        End Set
    End Property

    ''' <summary>
    ''' 所属名を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Public Property BukaNameInsatu() As String
        Get
            Return Me._BukaNameInsatu
        End Get
        Set(ByVal value As String)
            ' Setting this has no effect on KeishoInsatu or any other option.
            Me._BukaNameInsatu = value
        End Set
    End Property

    ''' <summary>
    ''' 敬称を印字するかどうか(Y:印字する/N:印字しない)
    ''' </summary>
    Public Property KeishoInsatu() As String
        Get
            Return Me._KeishoInsatu
        End Get
        Set(ByVal value As String)
            Me._KeishoInsatu = value
        End Set
    End Property

    ''' <summary>
    ''' TypeBコメントを印字するかどうか
    ''' </summary>
    Public Property TypeBComment() As String
        Get
            ' No value convention is documented for this string, unlike the Y/N options, so its
            ' contents are entirely up to the caller.
            Return Me.typeBCommentField
        End Get
        Set(ByVal value As String)
            Me.typeBCommentField = value
        End Set
    End Property

    ''' <summary>
    ''' コメントを印字するかどうか
    ''' </summary>
    Public Property KojinComment() As Boolean
        Get
            ' Reads False until set, because the backing field is initialized to False.
            Return Me._KojinComment
        End Get
        Set(ByVal value As Boolean)
            Me._KojinComment = value
        End Set
    End Property

    ''' <summary>
    ''' 一枚一人を設定するかどうか
    ''' </summary>
    Public Property IchimaiHitori() As Boolean
        Get
            Return Me._IchimaiHitori
        End Get
        Set(ByVal value As Boolean)
            ' Stores the Boolean as given; no other option changes when this one is set.
            Me._IchimaiHitori = value
        End Set
    End Property

End Class
