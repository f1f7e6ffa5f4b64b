Partial Class frmNkyBasicYukyuInfo
    Inherits frmNkyTreePageBase

End Class
