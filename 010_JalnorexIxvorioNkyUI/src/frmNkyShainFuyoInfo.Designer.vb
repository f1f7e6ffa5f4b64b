Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Partial Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase


    Friend WithEvents lblTeiseiMode As JalnorexLabel
    Friend WithEvents txtShainCode As JalnorexTextEditor
    Friend WithEvents lblColon1 As JalnorexLabel
    Friend WithEvents lblShainCode As JalnorexLabel
    Friend WithEvents lblMainTitle As JalnorexLabel
    Friend WithEvents lblColon2 As JalnorexLabel
    Friend WithEvents linRight As JalnorexLine
    Friend WithEvents linLeft As JalnorexLine
    Friend WithEvents linBottom As JalnorexLine
    Friend WithEvents linTop As JalnorexLine
    Friend WithEvents pnlFuyoInfo As JalnorexPanel
    Friend WithEvents txtFuyoRoshinsu As JalnorexResultNumericEditor
    Friend WithEvents txtFuyoShogaiTotal As JalnorexResultNumericEditor
    Friend WithEvents txtFuyoShogaiTokuSu As JalnorexResultNumericEditor
    Friend WithEvents txtFuyoShogaiDotokuSu As JalnorexResultNumericEditor
    Friend WithEvents txtFuyoRoshingaisu As JalnorexResultNumericEditor
    Friend WithEvents txtFuyoRojinsu As JalnorexResultNumericEditor
    Friend WithEvents txtFuyoTokuteisu As JalnorexResultNumericEditor
    Friend WithEvents lblFuyoShogaiDotokuSu As JalnorexLabel
    Friend WithEvents lblFuyoShogaiTokuSu As JalnorexLabel
    Friend WithEvents lblFuyoShogaiTotal As JalnorexLabel
    Friend WithEvents lblFuyoRojinsu As JalnorexLabel
    Friend WithEvents lblFuyoTokuteisu As JalnorexLabel
    Friend WithEvents lblUchi3 As JalnorexLabel
    Friend WithEvents lblUchi2 As JalnorexLabel
    Friend WithEvents lblUchi1 As JalnorexLabel
    Friend WithEvents lblFuyoRoshinsu As JalnorexLabel
    Friend WithEvents lblFuyoRoshingaisu As JalnorexLabel
    Friend WithEvents lblFuyoTotal As JalnorexLabel
    Friend WithEvents txtFuyoTotal As JalnorexResultNumericEditor
    Friend WithEvents lblColon3 As JalnorexLabel
    Friend WithEvents lblColon6 As JalnorexLabel
    Friend WithEvents lblColon5 As JalnorexLabel
    Friend WithEvents lblColon4 As JalnorexLabel
    Friend WithEvents lblColon10 As JalnorexLabel
    Friend WithEvents lblColon9 As JalnorexLabel
    Friend WithEvents lblColon8 As JalnorexLabel
    Friend WithEvents lblColon7 As JalnorexLabel
    Friend WithEvents txtFuyosu As JalnorexResultNumericEditor
    Friend WithEvents txtGensenFuyosu As JalnorexResultNumericEditor
    Friend WithEvents cboHonKafuKbn As JalnorexComboEditor
    Friend WithEvents cboHonShogaiKbn As JalnorexComboEditor
    Friend WithEvents cboHonGakuseiKbn As JalnorexComboEditor
End Class
