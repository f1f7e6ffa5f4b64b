Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' フレームワークの機能の権限判定処理の処理結果データ
''' </summary>
<ClassVersionAttribute("11.0.0")> _
Public Class FwkHasAllPermissionData
    ''' <summary>
    ''' ユーザー情報データを取得または設定します。
    ''' </summary>
    Public Property UserInfo() As UserInfoResultData

    ''' <summary>
    ''' システム情報データを取得または設定します。
    ''' </summary>
    Public Property SystemInfo() As SystemInfoResultData

    ''' <summary>
    ''' サブシステムの利用権限があるかを取得または設定します。
    ''' </summary>
    Public Property HasSubSystemPermission() As Boolean

    ''' <summary>
    ''' 顧問先ユーザ区分を取得または設定します。
    ''' </summary>
    Public Property KomonsakiUserKbn() As Boolean

    ''' <summary>
    ''' Funcリストを取得または設定します。
    ''' </summary>
    Public Property FuncList() As System.Data.DataSet

    ''' <summary>
    ''' Func権限情報を取得または設定します。
    ''' </summary>
    Public Property FuncPermissionInfo() As System.Data.DataSet

End Class
