Partial Class frmNkyZeiritsuShahoInfo
    Inherits frmNkyTreePageBase

    Friend WithEvents txtIpanJimusyoRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblSeizouGyoZentaiRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtSeizouGyoZentaiRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblSeizouGyoRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtSeizouGyoRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents gpbKenSetuGyo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblKenSetuGyoZentaiRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtKenSetuGyoZentaiRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKenSetuGyoRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents lblStartYmd1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblStartYmd2 As Framework.UI.JalnorexLabel
    Friend WithEvents gpbKosodateShienkin As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblSen12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon15 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKosodateRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtKosodateRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKosodateInfo As Framework.UI.JalnorexLabel
    Friend WithEvents txtKenSetuGyoRyoritsu As Framework.UI.JalnorexNumericEditor
End Class
