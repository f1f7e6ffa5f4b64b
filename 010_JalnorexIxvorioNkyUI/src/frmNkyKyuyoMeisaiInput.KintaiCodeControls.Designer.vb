Partial Class frmNkyKyuyoMeisaiInput
    Inherits frmNkyBase
#Region " Windows フォーム デザイナにより生成されたコード "

    Friend WithEvents txtKintaiCode14 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode15 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode19 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode20 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode21 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode32 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode34 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode35 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode29 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode28 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaiCode25 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode9 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode5 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode3 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode2 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode13 As Framework.UI.JalnorexResultTextEditor
#End Region

End Class
