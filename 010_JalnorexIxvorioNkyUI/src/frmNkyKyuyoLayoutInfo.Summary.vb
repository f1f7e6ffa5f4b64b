Imports Jalnorex.Ixvorio.Framework.UI.Utility
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Common.Iko.Data

''' <summary>
''' 画面を表現するクラス(給与レイアウト情報)
''' </summary>
''' <remarks>給与レイアウト情報の表示・編集を行う</remarks>
Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

#Region "デザイナー生成コード"

#End Region

End Class
