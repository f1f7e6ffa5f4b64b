Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

Partial Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    Friend WithEvents JalnorexLine33 As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine34 As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents lblShikyukaiR5 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyukaiR4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyukaiR3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyukaiR2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyukaiR1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblGenzei As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKyuyoGenzeiGaku11 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiGaku9 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiGaku12 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiGaku7 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiGaku10 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiGaku8 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiGaku6 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiGaku4 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiGaku5 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiGaku2 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiGaku3 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiGaku1 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiZan6 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents JalnorexLine35 As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine36 As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents txtKyuyoGenzeiZan12 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiZan11 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiZan10 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiZan9 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiZan8 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoGenzeiZan7 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiZan1 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiZan2 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiZan3 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiZan4 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShoyoGenzeiZan5 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblGenzeiCaution1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblGenzeiCaution2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblGenzeiCaution3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoGenzeiZanRetsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoGenzeiGakuRetsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLine37 As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents lblShoyoGenzeiZanRetsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoGenzeiGakuRetsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLine38 As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents btnCalendar2 As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
End Class
