Partial Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase

    Friend WithEvents lblColon12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon13 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon14 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon15 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon16 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon17 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon18 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon19 As Framework.UI.JalnorexLabel
    Friend WithEvents optSeibetsuGroup As Framework.UI.JalnorexGroupBox
    Friend WithEvents optShainSentaku2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbTsudoi As Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexCheckEditor1 As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkCloudKyuyo As Framework.UI.JalnorexCheckEditor
    Friend WithEvents JalnorexGroupBox1 As Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexCheckEditor2 As Framework.UI.JalnorexCheckEditor
    Friend WithEvents txtTel As Framework.UI.JalnorexTelEditor
    Friend WithEvents btnAddressSearch As Framework.UI.JalnorexButton
    Friend WithEvents lblColonMyNumber As Framework.UI.JalnorexLabel
    Friend WithEvents lblMyNumberStatus As Framework.UI.JalnorexLabel
    Friend WithEvents btnShainMyNumberClear As Framework.UI.JalnorexButton
    Friend WithEvents btnShainMyNumberInput As Framework.UI.JalnorexButton
    Friend WithEvents lblMyNumber As Framework.UI.JalnorexLabel
    Friend WithEvents chkShortTimeWork As Framework.UI.JalnorexCheckEditor
    Friend WithEvents lblShortTimeWork As Framework.UI.JalnorexLinkLabel
    Friend WithEvents lblTsudoiRiyoshaIDColon As Framework.UI.JalnorexLabel
    Friend WithEvents txtTsudoiRiyoshaID As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblTsudoiRiyoshaID As Framework.UI.JalnorexLabel
    Friend WithEvents txtChristianEraBirthday As Framework.UI.JalnorexDateTimeEditor5
    Friend WithEvents chkBirthdayInputKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents optShainSentaku3 As Framework.UI.JalnorexRadioButton
End Class
