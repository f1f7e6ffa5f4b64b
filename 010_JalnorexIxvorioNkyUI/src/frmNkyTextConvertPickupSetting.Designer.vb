Partial Class frmNkyTextConvertPickupSetting
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Friend WithEvents shtShainMst As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents shtKyuyoData As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents shtDataItem As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents shtShoyoData As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
End Class
