Imports Jalnorex.Ixvorio.Framework

Partial Class CNkyShoyoZeiCalcData


End Class
