''' <summary>
''' Web API の結果モデルの基底クラス。UserModel、UserSetteiListModel、UserSetteiModel が継承する。
''' </summary>
Public Class ResultModel

End Class
