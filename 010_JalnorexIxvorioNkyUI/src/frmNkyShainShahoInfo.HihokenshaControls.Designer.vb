Partial Class frmNkyShainShahoInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

#Region "Windows Form デザイナで必要です。"
    
    Friend WithEvents lblColon11 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon13 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon12 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKenpoHoushu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKenpoToukyu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKounenToukyu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKigo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbShainSentaku As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optShainSentaku1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optShainSentaku3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optShainSentaku2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents txtKenpoHoushu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKoyouHihokenshaCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKoyouHihokenshaCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents JalnorexLabel1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbKounaiin As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optKenpoHihokenshagrp As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optKounenHihokenshaKbngrp As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optKikinHihokenshaKbngrp As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optKoyouHihokenshaKbngrp As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexLabel2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKoyouHihokenshaCode3 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents JalnorexLabel3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboKoyouRoudouHokenKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKosodateShienkinGaku As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKosodateShienkin As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouRoudouHokenKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
#End Region

End Class
