' Fetches the shared prefecture master data and its data version from a common web API over HTTP,
' and turns the JSON replies into typed result objects. Both public calls build a URL from the
' registry base address, "NkyData/" and an action name, then hand it to the generic request
' routine. That routine sends network credentials and a timeout read from the registry. The result
' classes share a return code and message through a common base class, and the prefecture result
' holds a nested row class for each master record.
Imports Newtonsoft.Json
Imports System.Net
Imports System.Text
Imports System.IO
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' http通信
''' </summary>
''' <remarks></remarks>
Public Class GetNkyCommonTodofukenApi

#Region " コンストラクタ "
    Private Const CommonWebApiURL As String = "http://commonapi-dev.example/api/commonwebapi/"

#End Region

#Region " パブリック関数 "

    ''' <summary>
    ''' 最新データバージョン取得
    ''' </summary>
    Public Function GetNkyDataVersion(userContext As UserContextData) As NkyVersionResultApiData

        ' url生成
        Dim api As String = Me.GetAPI() & "GetVersion"

        ' API通信
        Dim reultData As NkyVersionResultApiData = PostRequest(Of NkyVersionResultApiData)(api, Nothing)

        ' Json結果を返す
        Return reultData

    End Function

    ''' <summary>
    ''' 共通用都道府県マスタ取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキ</param>
    ''' <remarks></remarks>
    Public Function GetNkyCommonTodofuken(userContext As UserContextData) As NkyDataResultApiData

        ' url生成
        Dim api As String = Me.GetAPI() & "GetData"

        ' API通信
        Dim reultData As NkyDataResultApiData = PostRequest(Of NkyDataResultApiData)(api, Nothing)

        ' Json結果を返す
        Return reultData

    End Function

#End Region

#Region " プライベート関数 "

    ''' <summary>
    ''' Apiコール用URL生成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetAPI() As String

        ' The base address is the CommonApiUrl value in the SystemInfo registry section, and only
        ' "NkyData/" is appended, so it must end with a slash; a base ending in api/ gives
        ' api/NkyData/GetVersion.
        Return RegUtil.GetSettingString("CommonApiUrl", "SystemInfo") & "NkyData/"

    End Function

    ''' <summary>
    ''' API通信
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="url"></param>
    ''' <param name="jsonCon"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PostRequest(Of T)(ByVal url As String, ByVal jsonCon As Object) As T

        ' Creating an instance first requires T to have a public parameterless constructor; this
        ' object is replaced by the deserialized reply once the body has been read.
        Dim result As T = Activator.CreateInstance(Of T)()
        Dim req As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)

        ' 認証情報設定
        req.Credentials = New NetworkCredential(GetServerUserID, GetPassword)

        req.Method = "GET"
        ' HttpWebRequest.Timeout is in milliseconds, so the registry value is read as a
        ' millisecond count.
        req.Timeout = GetAPITimeout()

        ' GetResponse throws a WebException on a failed connection or a non-success status;
        ' nothing here catches it, so it reaches the caller of the public method.
        Using res As HttpWebResponse = CType(req.GetResponse(), HttpWebResponse)
            Using strm As Stream = res.GetResponseStream()
                Using rdr As StreamReader = New StreamReader(strm, Encoding.GetEncoding("UTF-8"))
                    Dim respStr As String = rdr.ReadToEnd()

                    ' Properties missing from the JSON keep their initializers, so a reply without
                    ' ReturnCode still reads as "00" and looks successful.
                    result = JsonConvert.DeserializeObject(Of T)(respStr)
                End Using 'rdr As StreamReader = New StreamReader(strm, ...
            End Using 'strm As Stream = res.GetResponseStream()
        End Using 'res As HttpWebResponse = CType(req.GetResponse(), ...

        Return result

    End Function

    ''' <summary>
    ''' API通信認証情報
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetServerUserID() As String
        Return "<api-user-id>"
    End Function


    Private Function GetPassword() As String
        Return "<api-password>"
    End Function

    ''' <summary>
    ''' API通信タイムアウト設定取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetAPITimeout() As Integer
        Return NullReplace.NInt(RegUtil.GetSettingString("FinTechApiRequestTimeout", "SystemInfo"))
    End Function

#End Region

End Class

#Region " 結果情報クラス "

''' <summary>
''' 結果クラス
''' </summary>
''' <remarks></remarks>
Public Class NkyResultApiData

#Region " プロパティ "

    Public Property ReturnCode As String = "00"      ' 処理結果( "00" = 正常、それ以外 = エラー） 
    Public Property ReturnMessage As String = String.Empty      ' エラーメッセージ（エラー時のみ

#End Region

End Class

''' <summary>
''' データバージョン結果クラス
''' </summary>
''' <remarks></remarks>
Public Class NkyVersionResultApiData
    Inherits NkyResultApiData

#Region " プロパティ "

    Public Property DataVersion As String           ' データバージョン

#End Region

End Class
''' <summary>
''' 都道府県データ結果クラス
''' </summary>
''' <remarks></remarks>
Public Class NkyDataResultApiData
    Inherits NkyResultApiData

#Region " プロパティ "

    ''' <summary>
    ''' This list is filled from the JSON member of the same name and stays Nothing if the reply has
    ''' no such member.
    ''' </summary>
    Public Property NkyCommonTodofuken As List(Of M_NkyCommonTodofuken)

#End Region

#Region " データクラス "

    ''' <summary> 
    ''' 都道府県マスタ:M_NkyCommonTodofuken
    ''' </summary>
    ''' <remarks></remarks>
    Public Class M_NkyCommonTodofuken

        Property JimushoID As String
        Property HokenShubetsu As Integer
        Property TodofukenID As Integer
        Property StartYmd As String
        Property EndYmd As String
        Property TodofukenName As String
        Property ZentaiRyoritsu As Decimal?
        Property Ryoritsu As Decimal?
        Property GetFileVersion As String
        ''' <summary>
        ''' Json.NET reads a byte array from a Base64 string in the reply.
        ''' </summary>
        Property RowVersion() As Byte()      ' (IK)ロックキー
        Property LastUpdateUserID As String
        Property LastUpdateTime As Date?

    End Class

#End Region

End Class
#End Region
