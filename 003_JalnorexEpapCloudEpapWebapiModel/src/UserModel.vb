''' <summary>
''' ユーザーのモデル
''' </summary>
''' <remarks></remarks>
Public Class UserModel
    Inherits ResultModel

    ''' <summary>
    ''' ユーザID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserID As String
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
    ''' グループ会社のシステム区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GroupKbn As String
    ''' <summary>
    ''' ユーザー名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserName As String

    ''' <summary>
    ''' 代理申請できるかどうか
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Represent As Boolean
    ''' <summary>
    ''' 代理操作可否
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RepresentPermission As Boolean

    ''' <summary>
    ''' ユーザー名（略称）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserNameRyakusyo As String

    ''' <summary>
    ''' 管理者権限
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AdminiPermission As Boolean
    ''' <summary>
    ''' 機能権限フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FuncPermissionFlg As Boolean
    ''' <summary>
    ''' 顧問先操作権限フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiPermissionFlg As Boolean
    ''' <summary>
    ''' 顧問先ユーザー区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiUserKbn As Boolean


    ''' <summary>
    ''' 経理システム区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KeiriSystemKbn As String
End Class
