Partial Class frmNkyShainFurikomiInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

#Region " 旧デザイナコード "

    Friend WithEvents txtShitenCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtBankNameFurigana2 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKozaNameFurigana2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKozaName2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKozaCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtBankCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShitenNameFurigana1 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShitenName1 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShitenCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtBankNameFurigana1 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKozaNameFurigana1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKozaName1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKozaCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtBankCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShoyoShitenName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShoyoKoza As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents btnShoyoSet As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents optShoyoKoza2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optShoyoKoza1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblFurikomiBank As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon20 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon19 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon15 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon13 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon17 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon18 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon16 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon14 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon12 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon11 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon7 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon5 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon9 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon8 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoza As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaNameFurigana2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShitenNameFurigana2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBankNameFurigana2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaShubetsu2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShitenCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBankCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaNameFurigana1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShitenNameFurigana1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBankNameFurigana1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaShubetsu1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShitenCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBankCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblFurikomi2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaName2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaName1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboKozaShubetsu1 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKozaShubetsu2 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblShainName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbShainSentaku As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optShainSentaku1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
#End Region

End Class
