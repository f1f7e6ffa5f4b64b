Partial Class frmNkyHokenShikakuDetail
    Inherits Framework.UI.FormBase

    Friend WithEvents chkGeppenShortTimeKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkGeppenMoreThanTwoKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkGeppenAge70Kbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents lblGeppenBiko As Framework.UI.JalnorexLabel
    Friend WithEvents txtGeppenSonotaComment As Framework.UI.JalnorexTextEditor
    Friend WithEvents chkGeppenSonotaKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkGeppenKenpoGeppenKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents pnlShoyoKbn As Framework.UI.JalnorexPanel
    Friend WithEvents txtShoyoFirstDate As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblShoyoFirstDate As Framework.UI.JalnorexLabel
    Friend WithEvents chkShoyoShoyoGassanKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkShoyoMoreThanTwoKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkShoyoAge70Kbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents lblShoyoBiko As Framework.UI.JalnorexLabel
    Friend WithEvents chkShutokuShortTimeKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkSoshitsuShakaiHosho As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkSoshitsuShogaiKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkShutokuKakuninsho As Framework.UI.JalnorexCheckEditor
    Friend WithEvents lblShutokuKakuninsho As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyoSoshitsu3 As Framework.UI.JalnorexLabel

End Class
