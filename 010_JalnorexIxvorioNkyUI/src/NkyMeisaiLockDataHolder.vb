Imports Nky.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI


''' <summary>
''' 明細ロック処理のデータホルダ
''' </summary>
''' <remarks></remarks>
Public Class NkyMeisaiLockDataHolder
    Inherits DataHolder
    ''' <summary>
    ''' 給与/賞与フラグを取得/設定する。
    ''' </summary>
    ''' <value></value>
    ''' <returns>給与の場合true,賞与の場合false</returns>
    ''' <remarks></remarks>
    Public Property IsKyuyo() As Boolean = True

End Class
