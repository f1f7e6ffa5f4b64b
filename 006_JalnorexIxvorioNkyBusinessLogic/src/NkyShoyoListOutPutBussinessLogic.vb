' Gets report data by passing the user context, a parameter hashtable and an optional custom info
' object straight to NkyShoyoListOutPutResultDac.SelectData. The hashtable is not read or checked
' here, and the data access result goes back to the caller as it is.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 商品証憑帳票情報取得クラス
''' </summary>
<Framework.Library.Attribute.ClassVersion("1.0.0")> _
Public Class NkyShoyoListOutPutBussinessLogic
    Inherits BusinessLogicBase

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region "データ取得処理(GetData)"

    ''' <summary>
    ''' 商品証憑帳票情報取得を
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="paramList">パラメータデータ</param>
    ''' <param name="nkyCommonSelectCustomInfo">共通タグ用カスタムデータ</param>
    ''' <returns>データセット</returns>
    Public Function GetData(ByVal userContext As Data.NkyUserContextData, _
                            ByVal paramList As Hashtable, _
                            Optional ByVal nkyCommonSelectCustomInfo As NkyShoyoListOutputCustomInfo = Nothing) As Data.NkyShoyoListOutPutResultData

        ' A new data access object is made on each call, so this class holds no state between
        ' requests.
        Dim dac As New NkyShoyoListOutPutResultDac

        'データの取得を行う
        Dim dt As Data.NkyShoyoListOutPutResultData = dac.SelectData(userContext, paramList, nkyCommonSelectCustomInfo)

        ' When the caller leaves out nkyCommonSelectCustomInfo, the call above passes Nothing to
        ' SelectData, and its result is still returned without change.
        Return dt

    End Function

#End Region

End Class
