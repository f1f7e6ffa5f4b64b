''' <summary>
''' ユーザー設定リストのモデル
''' </summary>
''' <remarks></remarks>
Public Class UserSetteiListModel
    Inherits ResultModel

    ''' <summary>
    ''' ログインユーザーのグループID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LoginGroupID As String
    ''' <summary>
    ''' ユーザー設定のリスト
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Users As List(Of UserSetteiModel)

    ''' <summary>
    ''' Every new instance starts with an empty user list, so a result with no matching users holds
    ''' zero entries rather than Nothing.
    ''' </summary>
    Public Sub New()
        ' Callers can add to Users right after construction without a null check. The property is
        ' still publicly settable, so later code can replace it with Nothing; only this
        ' constructor guarantees a list.
        Me.Users = New List(Of UserSetteiModel)
    End Sub
End Class

''' <summary>
''' ユーザー設定のモデル
''' </summary>
''' <remarks></remarks>
Public Class UserSetteiModel
    Inherits ResultModel

    ''' <summary>
    ''' 内部ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property InternalID As Integer
    ''' <summary>
    ''' グループ会社ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GroupID As String
    ''' <summary>
    ''' ログイン許可フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LoginFlg As Boolean
    ''' <summary>
    ''' ユーザー名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserName As String
    ''' <summary>
    ''' ユーザー名（略称）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserNameRyakusyo As String
    ''' <summary>
    ''' 管理者権限フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns>管理者権限が付与されていたら、trueを返します。</returns>
    ''' <remarks></remarks>
    Public Property AdminiPermission As Boolean
    ''' <summary>
    ''' 顧問先権限フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiUser As Boolean
    ''' <summary>
    ''' 経理システム区分
    ''' </summary>
    ''' <value></value>
    ''' <returns>経理システムの基準を表す区分を返します。</returns>
    ''' <remarks></remarks>
    Public Property KeiriKbn As String

End Class
