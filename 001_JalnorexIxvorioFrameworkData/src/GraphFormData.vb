''' <summary>
''' 共通情報の結果作成機能(データ系)
''' </summary>
''' <remarks></remarks>
Public MustInherit Class GraphFormData

End Class
